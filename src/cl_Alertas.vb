' Builds three alert queries over velvovo_processo and returns each result as a DataTable, each
' through a fresh AcessoDados on the session connection string. The first lists conditionally
' approved proposals that still have no final approval. The second counts paid proposals not yet
' ready for commissions, per month and lender. The third lists outstanding document requests with
' the agent's contact numbers. The methods share no state and can be called in any order.
Imports Geral

Public Class cl_Alertas
    Function PropostasAprovadasCondicionalmente() As DataTable
        Dim sSql As String = String.Empty
       
        sSql = "SELECT velvovo_Sectores.Sector_Nome AS Setor, "
        sSql += " velvovo_processo.NumeroProcesso AS Proposta, "
        sSql += " velvovo_processo.Data, "
        sSql += " velvovo_processo.dtAprovCondicional AS [Aprovação Condicional], "
        ' Dias is the number of whole days since conditional approval. DATEDIFF counts day
        ' boundaries, so 23:59 on one day to 00:01 on the next counts as 1.
        sSql += " DATEDIFF(day, velvovo_processo.dtAprovCondicional, GETDATE())  AS Dias "
        sSql += " FROM  velvovo_processo INNER JOIN velvovo_Sectores ON velvovo_processo.Sector_id = velvovo_Sectores.Sector_Id "
        sSql += " WHERE   (velvovo_processo.dtAprovCondicional IS NOT NULL) "
        sSql += " And (velvovo_processo.DataAprovacao Is NULL) "
        ' The same expression filters the rows: a proposal conditionally approved 19 days ago is
        ' left out, and one approved 20 days ago appears. Only rows in state 40 with no
        ' DataAprovacao qualify.
        sSql += " And (DATEDIFF(day, velvovo_processo.dtAprovCondicional, GETDATE()) >= 20) "
        sSql += " AND (velvovo_processo.Estado = 40)"


        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString

        Return oDb.DataTable_Get(sSql)
    End Function
    Function PropostasparaComissoes() As DataTable
        Dim sSql As String = String.Empty
      
        sSql = "SELECT velvovo_Sectores.Sector_Nome AS Setor, "
        ' Year and month come from the payment receipt date. The GROUP BY repeats these
        ' expressions because column aliases cannot be used there.
        sSql += " YEAR(velvovo_processo.dtRecPagamento) AS Ano, "
        sSql += " MONTH(velvovo_processo.dtRecPagamento) AS Mes, "
        sSql += " velvovo_pedidos.CodFinanceira AS [Cód. Financeira], "
        sSql += " velvovo_financeiras.Nome AS Financeira, "
        ' Counts proposals per sector, year, month and lender. For example, three paid proposals
        ' from one lender in the same sector and month give one row with Propostas 3.
        sSql += " COUNT(velvovo_processo.NumeroProcesso) AS Propostas"
        sSql += " FROM   velvovo_processo INNER JOIN velvovo_pedidos ON velvovo_processo.PedidoSeleccionado = velvovo_pedidos.Reg_id INNER JOIN "
        sSql += " velvovo_financeiras ON velvovo_pedidos.CodFinanceira = velvovo_financeiras.CodFinanceira INNER JOIN velvovo_Sectores ON velvovo_processo.Sector_id = velvovo_Sectores.Sector_Id"
        sSql += " WHERE        (velvovo_processo.ProntoParaComissoes = 0) "
        sSql += " And (Not (velvovo_processo.dtRecPagamento Is NULL)) "
        sSql += " AND (velvovo_processo.Estado <= 100) "
        sSql += " GROUP BY YEAR(velvovo_processo.dtRecPagamento), MONTH(velvovo_processo.dtRecPagamento), velvovo_pedidos.CodFinanceira, velvovo_financeiras.Nome, velvovo_Sectores.Sector_Nome "
        sSql += " ORDER BY Ano, Mes, [Cód. Financeira]"

        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString

        Return oDb.DataTable_Get(sSql)
    End Function
    Function PropostasEsperaDocumentos() As DataTable
        Dim sSql As String = String.Empty
        
        sSql = "SELECT velvovo_Sectores.Sector_Nome AS Setor, "
        sSql += " velvovo_pedidosDocumentos.NumeroProcesso AS Proposta, "
        sSql += " velvovo_pedidosDocumentos.DocumentoPedido AS Documento, "
        sSql += " velvovo_processo.CodAgente AS [Cod.Agente], "
        sSql += " velvovo_agente.Nome AS [Agente], "
        sSql += " velvovo_pedidosDocumentos.Data AS [Dt.Pedido], "
        sSql += "DATEDIFF(day, velvovo_pedidosDocumentos.Data, GETDATE()) AS Dias, "
        sSql += " velvovo_agente.Telefone, "
        sSql += " velvovo_agente.Movel, "
        sSql += " velvovo_agente.Fax, "
        sSql += " velvovo_pedidosDocumentos.observacoes AS Observações  "
        ' Documents are matched to processes on both number and sector. The inner join to
        ' velvovo_agente drops requests whose process has no matching agent row.
        sSql += " FROM velvovo_pedidosDocumentos INNER JOIN velvovo_processo ON velvovo_pedidosDocumentos.NumeroProcesso = velvovo_processo.NumeroProcesso AND velvovo_pedidosDocumentos.Sector_Id = velvovo_processo.Sector_id INNER JOIN "
        sSql += " velvovo_agente ON velvovo_processo.CodAgente = velvovo_agente.CodAgente INNER JOIN velvovo_Sectores ON velvovo_processo.Sector_id = velvovo_Sectores.Sector_Id"
        sSql += " WHERE        (velvovo_processo.Estado <= 100) "
        ' A request stays listed until DataEntrega is filled in, and the oldest request comes
        ' first.
        sSql += " AND (velvovo_pedidosDocumentos.DataEntrega IS NULL) "
        sSql += "ORDER BY [Dt.Pedido]"

        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString

        Return oDb.DataTable_Get(sSql)
    End Function

End Class
