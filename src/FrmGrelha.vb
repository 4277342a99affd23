''' <summary>
''' Grid setup lives entirely in the designer file. The window of Lista: a double-click or Enter
''' on a row chooses it.
''' </summary>
Public Class FrmGrelha

    Public Escolha As Syncfusion.Grouping.Record

    Private Sub Grid_TableControlCellDoubleClick(sender As Object, e As Syncfusion.Windows.Forms.Grid.Grouping.GridTableControlCellClickEventArgs) Handles Grid.TableControlCellDoubleClick
        Escolher()
    End Sub

    Private Sub FrmGrelha_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then Escolher()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub Escolher()
        Escolha = Grid.Table.CurrentRecord
        If Escolha IsNot Nothing Then Me.Close()
    End Sub

    Private Sub FrmGrelha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.KeyPreview = True
    End Sub

End Class
