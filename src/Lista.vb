Imports Syncfusion.Grouping
Imports Syncfusion.Windows.Forms.Grid.Grouping

''' <summary>
''' Generic pick window: Lista_Prepara fills its grid (FrmGrelha), the caller may shape the columns
''' through Grelha, and Lista_Mostra shows it modally and returns the record chosen with a
''' double-click or Enter (Nothing when the window is closed).
''' </summary>
Public Class Lista

    Public Titulo As String = String.Empty
    Public LarguraDaJanela As Integer = 300

    Private ReadOnly myJanela As New FrmGrelha

    Public ReadOnly Property Grelha As GridGroupingControl
        Get
            Return myJanela.Grid
        End Get
    End Property

    Public Sub Lista_Prepara(ByVal dt As DataTable)
        FormataGrelha(myJanela.Grid, False, False, False)
        myJanela.Grid.DataSource = dt
    End Sub

    Public Function Lista_Mostra() As Record
        myJanela.Text = Titulo
        myJanela.Width = LarguraDaJanela
        myJanela.StartPosition = FormStartPosition.CenterScreen
        myJanela.ShowDialog()
        Return myJanela.Escolha
    End Function

End Class
