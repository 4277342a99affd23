' Back-fills company commissions from a button. It selects processes from 2019 that have a
' selected request but no commission record, creates a commission for each through cl_Comissoes
' and stores the returned id on the process.
Imports Geral.RotinasBase
Imports Syncfusion.Windows.Forms

Public Class frmRec

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim sql As String
        Dim Nproc As Integer
        Dim Sector As Integer
        Dim Regcomissao As Integer
        Dim ValComissao As Double
        Dim CodFinanceira As String
        Dim DT As DataTable
        Dim oAcesso As Geral.AcessoDados

        sql = String.Empty

        sql = "SELECT        isi_processo.Sector_id, "
        sql += " isi_processo.NumeroProcesso, "
        sql += " isi_pedidos.ValorAprovado, "
        sql += " isi_pedidos.ResTabela, "
        sql += " isi_pedidos.CodFinanceira "
        sql += " FROM            isi_processo INNER JOIN                          isi_pedidos ON isi_processo.PedidoSeleccionado = isi_pedidos.Reg_id "
        ' Picks only processes in state 90 or 100 that are not of type 'pes'. A rerun skips
        ' processes already handled, because their commission reference is no longer null or 0.
        sql += " WHERE        (isi_processo.Estado = 90 OR                         isi_processo.Estado = 100)  "

        sql += " AND (isi_processo.TipoProcesso <> N'pes')  "
        sql += " And (YEAR(isi_processo.Data) = 2019) "

        sql += " And (isi_processo.comissaoFinanceira_reg Is NULL Or                          isi_processo.comissaoFinanceira_reg = 0)  "
        sql += " And (isi_processo.PedidoSeleccionado > 0)"

        oAcesso = New Geral.AcessoDados
        oAcesso.ConectionString = mySession.ConnectionString.ToString
        DT = oAcesso.DataTable_Get(sql)

        ' The progress bar's maximum is the row count, and it advances once per row.
        If DT.Rows.Count > 0 Then
            PB.Minimum = 0
            PB.Value = 0
            PB.Maximum = DT.Rows.Count
            Dim Comissoes As New cl_Comissoes
            For Each Row As DataRow In DT.Rows
                PB.Value += 1
                Sector = Row("Sector_id")
                Nproc = Row("NumeroProcesso")
                ' The commission is ResTabela percent of the approved value; for example,
                ' ResTabela 2.5 on ValorAprovado 10000 gives 250.
                ValComissao = TransformaEmDouble(Row("resTabela") * Row("ValorAprovado") / 100)
                CodFinanceira = Row("CodFinanceira")
                ' The id returned by Comissoes_Empresa_Gravar is written back to the process
                ' identified by NumeroProcesso and Sector_id, which removes it from the selection
                ' above.
                Regcomissao = Comissoes.Comissoes_Empresa_Gravar(0, Sector, Nproc, ValComissao, CodFinanceira)
                sql = "UPDATE  isi_processo "
                sql += " SET   comissaoFinanceira_reg = " & Regcomissao
                sql += "  WHERE        (NumeroProcesso = " & Nproc & ") "
                sql += " AND (Sector_id = " & Sector & ")"
                oAcesso.ExecutaSql(sql)
            Next
            ' The completion message appears only when at least one row was found.
            MsgBox("Acabou")
        End If
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        Me.Close()
    End Sub
End Class
