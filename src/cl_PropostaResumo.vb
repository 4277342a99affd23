' Builds three statements of movements for one proposal within one sector, each as a DataTable
' with a running balance. The caller sets Sector_Id and Numero first. Both are write-only and
' default to 0, and every Extracto_ method embeds them in its query. Each method reads dated
' movements from its own table and splits Valor into Crédito or Débito by the Sentido flag. It
' then appends a Saldo column, accumulated row by row in date order.
Imports System.Data.SqlClient

Public Class cl_PropostaResumo

    ''' <summary>
    ''' Proposal number, filled only through Numero and used as the Processo filter in all three
    ''' queries.
    ''' </summary>
    Private myiProposta As Integer
    Private myiSector As Integer

    Public Sub New()


    End Sub

    WriteOnly Property Sector_Id As Integer
        Set(value As Integer)
            myiSector = value
        End Set
    End Property

    WriteOnly Property Numero As Integer
        Set(value As Integer)
            myiProposta = value
        End Set
    End Property


    ''' <summary>
    ''' Reads from isi_ccfinanceiras, whose date column dtMov is renamed Data, so ORDER BY and the
    ''' caller see the same column name as in Extracto_Agente.
    ''' </summary>
    Public Function Extracto_Financeira() As DataTable
        Dim dtDados As DataTable
        Dim sSql As String = String.Empty
        Dim dblSaldo As Double = 0
        ''Extracto referente apenas ao financiado
        sSql = "SELECT dtMov AS Data, "
        sSql &= " Documento, "
        sSql &= " NumDoc AS [N.Doc], "
        sSql &= "  Descricao AS Descrição, "
        ' A row whose Sentido is neither 'C' nor 'D' gets 0 in both columns, so it still appears
        ' but leaves the balance unchanged.
        sSql &= " CASE WHEN Sentido = 'C' THEN Valor ELSE 0 END AS Crédito, "
        sSql &= " CASE WHEN Sentido = 'D' THEN Valor ELSE 0 END AS Débito "
        sSql &= " FROM            isi_ccfinanceiras "
        sSql &= " WHERE        (Sector_Id = " & myiSector & " ) AND (Processo = " & myiProposta & ")"
        sSql &= " ORDER BY Data"

        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        dtDados = odbBase.DataTable_Get(sSql)

        ' Saldo is not part of the query; it is added afterwards so it can be computed in the
        ' order the rows came back, which is by date.
        dtDados.Columns.Add("Saldo", System.Type.GetType("System.Double"))

        ' Running balance: rows of credit 100, then debit 30, then credit 50 give Saldo values of
        ' 100, 70 and 120. An empty result skips the loop and returns the table with an empty
        ' Saldo column.
        For Each dr As DataRow In dtDados.Rows
            dblSaldo = dblSaldo + dr("Crédito") - dr("Débito")
            dr("saldo") = dblSaldo
            ' AcceptChanges stops the computed Saldo from marking the row as modified, so the
            ' table is returned with no pending edits.
            dr.AcceptChanges()
        Next

        Return dtDados
    End Function
    ''' <summary>
    ''' Same statement layout, built from isi_movFinanceiros, whose date column is already named
    ''' Data.
    ''' </summary>
    Public Function Extracto_Agente() As DataTable
        Dim dtDados As DataTable
        Dim sSql As String = String.Empty
        Dim dblSaldo As Double = 0
        ' movimentos efectuados para o Agente do Credito
        sSql = "Select Data, "
        sSql &= " Documento, "
        sSql &= " NumDoc As [N.Doc], "
        sSql &= " Descricao As Descrição, "
        sSql &= " Case When Sentido = 'C' THEN Valor ELSE 0 END AS Crédito, "
        sSql &= " CASE WHEN Sentido = 'D' THEN Valor ELSE 0 END AS Débito "
        sSql &= " From isi_movFinanceiros "
        sSql &= " Where (Processo = " & myiProposta & ") And (Sector_Id = " & myiSector & ")"
        sSql &= " Order By Data"


        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        dtDados = odbBase.DataTable_Get(sSql)

        dtDados.Columns.Add("Saldo", System.Type.GetType("System.Double"))

        For Each dr As DataRow In dtDados.Rows
            dblSaldo = dblSaldo + dr("Crédito") - dr("Débito")
            dr("saldo") = dblSaldo
            dr.AcceptChanges()
        Next

        Return dtDados
    End Function
    ''' <summary>
    ''' Same layout, built from isi_ccVendedor. The balance loop below repeats the one in
    ''' Extracto_Financeira.
    ''' </summary>
    Public Function Extracto_Comercial() As DataTable
        Dim dtDados As DataTable
        Dim sSql As String = String.Empty
        Dim dblSaldo As Double = 0
        ' movimentos efectuados para o comercial
        sSql = "Select DtMov As Data, "
        sSql &= " Documento, "
        sSql &= " NumDoc As [N.Doc], "
        sSql &= " Descricao As Descrição, "
        sSql &= " Case When Sentido = 'C' THEN Valor ELSE 0 END AS Crédito, "
        sSql &= " CASE WHEN Sentido = 'D' THEN Valor ELSE 0 END AS Débito "
        sSql &= " From isi_ccVendedor "
        sSql &= " Where (Processo = " & myiProposta & ") And (Sector_Id = " & myiSector & ")"
        sSql &= " Order By Data   "

        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        dtDados = odbBase.DataTable_Get(sSql)

        dtDados.Columns.Add("Saldo", System.Type.GetType("System.Double"))

        For Each dr As DataRow In dtDados.Rows
            dblSaldo = dblSaldo + dr("Crédito") - dr("Débito")
            dr("saldo") = dblSaldo
            dr.AcceptChanges()
        Next
        Return dtDados
    End Function


End Class
