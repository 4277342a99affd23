Namespace GestaoCreditos
Friend NotInheritable Class Program

    Private Sub New()
    End Sub
    ''' <summary>
    ''' The main entry point for the application.
    ''' </summary>
    <STAThread>
    Public Shared Sub Main()

        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        Dim F As FrmLogin = New FrmLogin()
        ' Reset before showing the dialog so that closing the login without success ends the
        ' program.
        F.PodeSeguir = False
        F.ShowDialog()

        ' Only a successful login opens the main form; otherwise End stops the process at once.
        If F.PodeSeguir = True Then
            Application.Run(New FrmMain())
            My.Forms.FrmMain = Nothing

        Else
            End

        End If

    End Sub

End Class
End Namespace
