' Reads and records the ATR code held on velvovo_processo rows. Ler builds a SELECT joining the
' process, request, sector, agent and entity tables and returns the result table. Escrever writes
' a new codATR onto one process identified by proposal number and sector. Both methods open their
' own AcessoDados with the session connection string.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Geral
Imports Geral.Tools
Public Class cl_ATR


    Function Ler(ByVal sFinanceira As String, ByVal sNumeroProcessoFinanceira As String) As DataTable

        Dim sSql As String = String.Empty
        sSql = "SELECT velvovo_processo.CodFinanceira AS [Código Financeira], "
        sSql += " velvovo_processo.NumeroProcesso AS [Número Processo], "
        sSql += " velvovo_processo.Data AS [Data Processo], "
        sSql += " velvovo_entidades.Nome AS [Nome Cliente], "
        sSql += " velvovo_agente.Nome AS [Nome Agente], "
        sSql += " velvovo_processo.DataFim AS [Data Fim], "
        sSql += " velvovo_pedidos.ValorAprovado AS [Valor Crédito], "
        sSql += " velvovo_pedidos.Sector_id, "
        sSql += " velvovo_processo.codATR AS ATR, "
        sSql += " velvovo_Sectores.Sector_Nome "
        ' The inner joins drop processes with no matching request or sector. Agent and entity use
        ' left joins, so a process without them still appears, with null names.
        sSql += " FROM velvovo_processo INNER JOIN velvovo_pedidos ON velvovo_processo.PedidoSeleccionado = velvovo_pedidos.Reg_id INNER JOIN "
        sSql += " velvovo_Sectores ON velvovo_processo.Sector_id = velvovo_Sectores.Sector_Id LEFT OUTER JOIN "
        sSql += " velvovo_agente ON velvovo_processo.CodAgente = velvovo_agente.CodAgente LEFT OUTER JOIN velvovo_entidades ON velvovo_processo.Nif = velvovo_entidades.NIF "
        ' Apostrophes are doubled so the value stays inside the quoted literal; for example, O'X
        ' becomes O''X.
        sSql += " where(velvovo_processo.CodFinanceira ='" & Replace(sNumeroProcessoFinanceira, "'", "''") & "' )"
        sSql += " And  (velvovo_pedidos.CodFinanceira = '" & Replace(sFinanceira, "'", "''") & "' )"

        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString

        Return oDb.DataTable_Get(sSql)

    End Function

    Function Escrever(ByVal iSector As Integer, _
                        ByVal iProposta As Integer, _
                        ByVal sCodigoATR As String) As Boolean

        Dim sSql As String = String.Empty
        Dim sd As Boolean = False

        ' A zero or negative sector or proposal skips the update, so the initial False is
        ' returned.
        If iSector > 0 And iProposta > 0 Then
            sSql = "UPDATE  velvovo_processo SET   codATR = '" & Replace(sCodigoATR, "'", "''") & "' "
            sSql = sSql & "WHERE  (NumeroProcesso = " & iProposta & ") and (Sector_Id=" & iSector & ")"

            Dim oDB As New AcessoDados
            oDB.ConectionString = mySession.ConnectionString.ToString

            sd = oDB.ExecutaSql(sSql)

        End If

        Return sd

    End Function

End Class
