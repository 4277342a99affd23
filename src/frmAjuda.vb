''' <summary>
''' The program's version and to whom it is licensed.
''' </summary>
Public Class frmAjuda

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub frmAjuda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Gestão de Créditos"
        lb_Versao.Text = Versao()
        lb_Licenciado.Text = "Licenciado a: " & mySession.LicenciadoA
    End Sub

End Class
