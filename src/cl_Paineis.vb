Imports System.Data.SqlClient

''' <summary>
''' Figures of the dashboards (frmPainelBordo, frmPainelCliente). iTipoData picks the date that
''' places a proposal in a period: 0 = "Data Abertura" (isi_processo.Data), 1 = "Data
''' Financiamento" (isi_processo.dtRecPagamento), as cl_Objectivos.Empresa_Objectivos does. Sales
''' are the financed proposals (Estado 100) at the ValorAprovado of their chosen request
''' (PedidoSeleccionado); refusals are refused proposals (Estado 110, dtRecusa) and, for the lenders,
''' refused requests (isi_pedidos.Resultado = 0, DataResposta).
''' </summary>
Public Class cl_Paineis

    ''' <summary>
    ''' Shared FROM clause of every sales figure. The inner join keeps only proposals whose
    ''' PedidoSeleccionado matches a request, and that request's ValorAprovado is what gets summed,
    ''' so a proposal with no chosen request never counts as a sale.
    ''' </summary>
    Private Const myFinanciadas As String = " FROM isi_processo INNER JOIN isi_pedidos ON isi_processo.PedidoSeleccionado = isi_pedidos.Reg_id "

    ''' <summary>Proposals opened in the current month, counted by state.</summary>
    Public Function SituacaoMensal() As DataTable
        ' Groups by the numeric Estado and orders by it, so rows follow the state codes in
        ' ascending order while Situação shows the label built by Estado(). A state with no
        ' proposal in the month gives no row.
        Dim sSql As String = "SELECT " & Estado() & " AS Situação, COUNT(NumeroProcesso) AS Propostas FROM isi_processo" _
                           & " WHERE (YEAR(Data) = @Ano) AND (MONTH(Data) = @Mes) GROUP BY Estado ORDER BY Estado"
        ' The month comes from the machine clock. The filter always uses the opening date (Data),
        ' whatever date the other figures use.
        Return Consulta(sSql, "@Ano", Now.Year, "@Mes", Now.Month)
    End Function

    ''' <summary>Financed value per month of iAno: items 1 to 12 (item 0 is not used).</summary>
    Public Function Vendas_Ano(ByVal iAno As Integer, ByVal iTipoData As Integer) As List(Of Double)
        ' New Double(12) has upper bound 12, so the list holds 13 zeros. A month with no financed
        ' proposal keeps its 0.
        Dim Valores As New List(Of Double)(New Double(12) {})
        ' DataDe is inserted three times so that the year filter, the grouping and the returned
        ' month all use the same date column.
        Dim sSql As String = "SELECT MONTH(" & DataDe(iTipoData) & ") AS Mes, SUM(isi_pedidos.ValorAprovado) AS Valor" & myFinanciadas _
                           & " WHERE (isi_processo.Estado = 100) AND (YEAR(" & DataDe(iTipoData) & ") = @Ano) GROUP BY MONTH(" & DataDe(iTipoData) & ")"
        For Each Linha As DataRow In Consulta(sSql, "@Ano", iAno).Rows
            ' Mes is 1 to 12 and indexes the list directly. For example, a row with Mes 3 and
            ' Valor 1500 sets item 3 to 1500.
            Valores(Linha("Mes")) = TransformaEmDouble(Linha("Valor"))
        Next
        Return Valores
    End Function

    ''' <summary>
    ''' Financed value per sales person in the month, with no limit (iTop 0). The code is shown when
    ''' the sales person has no record in isi_vendedor.
    ''' </summary>
    Public Function Vendas_Vendedor(ByVal iAno As Integer, ByVal iMes As Integer, ByVal iTipoData As Integer) As DataTable
        Return Vendas("COALESCE(isi_vendedor.NomeVendedor, isi_processo.CodVen)", "Vendedor", "Valor",
                      " LEFT OUTER JOIN isi_vendedor ON isi_processo.CodVen = isi_vendedor.CodVen", "isi_processo.CodVen, isi_vendedor.NomeVendedor",
                      iAno, iMes, 0, iTipoData)
    End Function

    Public Function ValorCreditosNoMes(ByVal iAno As Integer, ByVal iMes As Integer, ByVal iTipoData As Integer) As Double
        ' NoMes restricts the sum to financed proposals whose chosen date falls in the given
        ' month.
        Dim sSql As String = "SELECT SUM(isi_pedidos.ValorAprovado) AS Valor" & myFinanciadas & NoMes(iTipoData)
        ' SUM without GROUP BY yields one row even when nothing matches, with Valor NULL, so
        ' Rows(0) exists whenever the query runs.
        Return TransformaEmDouble(Consulta(sSql, "@Ano", iAno, "@Mes", iMes).Rows(0)("Valor"))
    End Function

    ''' <summary>Number of proposals financed (concluded, Estado 100) in the month.</summary>
    Public Function NumeroProcessosTerminados(ByVal iAno As Integer, ByVal iMes As Integer, ByVal iTipoData As Integer) As Integer
        Dim sSql As String = "SELECT COUNT(isi_processo.NumeroProcesso) AS Quantos" & myFinanciadas & NoMes(iTipoData)
        ' COUNT without GROUP BY always yields exactly one row, and Quantos is 0 when no proposal
        ' matches.
        Return TransformaEmInteiro(Consulta(sSql, "@Ano", iAno, "@Mes", iMes).Rows(0)("Quantos"))
    End Function

    ''' <summary>
    ''' Same figures as Vendas_Vendedor, limited to the iTop largest values and with the column
    ''' named Comercial.
    ''' </summary>
    Public Function Vendedores_Top(ByVal iAno As Integer, ByVal iMes As Integer, ByVal iTop As Integer, ByVal iTipoData As Integer) As DataTable
        Return Vendas("COALESCE(isi_vendedor.NomeVendedor, isi_processo.CodVen)", "Comercial", "valor",
                      " LEFT OUTER JOIN isi_vendedor ON isi_processo.CodVen = isi_vendedor.CodVen", "isi_processo.CodVen, isi_vendedor.NomeVendedor",
                      iAno, iMes, iTop, iTipoData)
    End Function

    ''' <summary>
    ''' The iTop points of sale with the largest financed value in the month. The code stands in for
    ''' the name when isi_agente has no match.
    ''' </summary>
    Public Function Agentes_Top(ByVal iAno As Integer, ByVal iMes As Integer, ByVal iTop As Integer, ByVal iTipoData As Integer) As DataTable
        Return Vendas("COALESCE(isi_agente.Nome, isi_processo.CodAgente)", "Agente", "valor",
                      " LEFT OUTER JOIN isi_agente ON isi_processo.CodAgente = isi_agente.CodAgente", "isi_processo.CodAgente, isi_agente.Nome",
                      iAno, iMes, iTop, iTipoData)
    End Function

    ''' <summary>
    ''' The lender is taken from the chosen request (isi_pedidos.CodFinanceira), not from the
    ''' proposal, so each sale counts for the lender whose request was chosen.
    ''' </summary>
    Public Function Financeiras_Top(ByVal iAno As Integer, ByVal iMes As Integer, ByVal iTop As Integer, ByVal iTipoData As Integer) As DataTable
        Return Vendas("COALESCE(isi_financeiras.Nome, isi_pedidos.CodFinanceira)", "Financeira", "valor",
                      " LEFT OUTER JOIN isi_financeiras ON isi_pedidos.CodFinanceira = isi_financeiras.CodFinanceira", "isi_pedidos.CodFinanceira, isi_financeiras.Nome",
                      iAno, iMes, iTop, iTipoData)
    End Function

    ''' <summary>
    ''' Recusadas always applies TOP, so iTop must be positive for any row to come back.
    ''' </summary>
    Public Function Vendedores_Top_Recusado(ByVal iAno As Integer, ByVal iMes As Integer, ByVal iTop As Integer) As DataTable
        Return Recusadas("COALESCE(isi_vendedor.NomeVendedor, isi_processo.CodVen)", "Comercial",
                         " LEFT OUTER JOIN isi_vendedor ON isi_processo.CodVen = isi_vendedor.CodVen", "isi_processo.CodVen, isi_vendedor.NomeVendedor",
                         iAno, iMes, iTop)
    End Function

    ''' <summary>
    ''' Refused proposals per point of sale. The month is dated by dtRecusa, whatever date the sales
    ''' figures use.
    ''' </summary>
    Public Function Agentes_Top_Recusados(ByVal iAno As Integer, ByVal iMes As Integer, ByVal iTop As Integer) As DataTable
        Return Recusadas("COALESCE(isi_agente.Nome, isi_processo.CodAgente)", "Agente",
                         " LEFT OUTER JOIN isi_agente ON isi_processo.CodAgente = isi_agente.CodAgente", "isi_processo.CodAgente, isi_agente.Nome",
                         iAno, iMes, iTop)
    End Function

    ''' <summary>The lenders that refused most requests in the month.</summary>
    Public Function Financeiras_Top_Recusados(ByVal iAno As Integer, ByVal iMes As Integer, ByVal iTop As Integer) As DataTable
        ' Counts refused requests, not proposals, so a proposal refused by several lenders counts
        ' once for each. The month is taken from DataResposta.
        Dim sSql As String = "SELECT TOP (@Top) COALESCE(isi_financeiras.Nome, isi_pedidos.CodFinanceira) AS Financeira, COUNT(isi_pedidos.Reg_id) AS Recusadas" _
                           & " FROM isi_pedidos LEFT OUTER JOIN isi_financeiras ON isi_pedidos.CodFinanceira = isi_financeiras.CodFinanceira" _
                           & " WHERE (isi_pedidos.Resultado = 0) AND (YEAR(isi_pedidos.DataResposta) = @Ano) AND (MONTH(isi_pedidos.DataResposta) = @Mes)" _
                           & " GROUP BY isi_pedidos.CodFinanceira, isi_financeiras.Nome ORDER BY COUNT(isi_pedidos.Reg_id) DESC"
        Return Consulta(sSql, "@Top", iTop, "@Ano", iAno, "@Mes", iMes)
    End Function

    ''' <summary>
    ''' The proposals of an applicant, as holder or guarantor: Proposta, Detalhe (the applicant's
    ''' part), Data, Linha (type of proposal), Montante, Operador (who opened it), Estado.
    ''' </summary>
    Public Function Cliente_Propostas(ByVal sNif As String) As DataTable
        ' The CASE tests the roles in the order 1st, 2nd and 3rd holder, then 1st guarantor, so an
        ' applicant in several roles shows only the first match. ELSE can say '2º Fiador' because
        ' the WHERE admits only rows where one of the five columns matched.
        Dim sSql As String = "SELECT isi_processo.NumeroProcesso AS Proposta," _
                           & " CASE WHEN isi_processo.Nif = @Nif THEN '1º Titular' WHEN isi_processo.Nif2 = @Nif THEN '2º Titular'" _
                           & " WHEN isi_processo.Nif3 = @Nif THEN '3º Titular' WHEN isi_processo.NifFiador = @Nif THEN '1º Fiador' ELSE '2º Fiador' END AS Detalhe," _
                           & " isi_processo.Data, isi_tipoProcesso.Descricao AS Linha, isi_processo.ValorCredito AS Montante," _
                           & " isi_processo.QuemCriou AS Operador, " & Estado() & " AS Estado" _
                           & " FROM isi_processo LEFT OUTER JOIN isi_tipoProcesso ON isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso" _
                           & " WHERE (isi_processo.Nif = @Nif) OR (isi_processo.Nif2 = @Nif) OR (isi_processo.Nif3 = @Nif)" _
                           & " OR (isi_processo.NifFiador = @Nif) OR (isi_processo.Nif2Fiador = @Nif)" _
                           & " ORDER BY isi_processo.Data DESC"
        ' The NIF is trimmed so blanks around the typed value do not stop it matching. Newest
        ' proposals come first.
        Return Consulta(sSql, "@Nif", sNif.Trim)
    End Function

#Region "Rotinas Privadas"

    ''' <summary>
    ''' Any value other than 0 selects the financing date; for example, iTipoData 1 or 2 both give
    ''' isi_processo.dtRecPagamento.
    ''' </summary>
    Private Function DataDe(ByVal iTipoData As Integer) As String
        If iTipoData = 0 Then Return "isi_processo.Data"
        Return "isi_processo.dtRecPagamento"
    End Function

    Private Function NoMes(ByVal iTipoData As Integer) As String
        ' Shared filter of the monthly sales figures: financed proposals (Estado 100) whose chosen
        ' date falls in @Mes of @Ano. Rows where that date is NULL never match, since YEAR of NULL
        ' equals nothing.
        Return " WHERE (isi_processo.Estado = 100) AND (YEAR(" & DataDe(iTipoData) & ") = @Ano) AND (MONTH(" & DataDe(iTipoData) & ") = @Mes)"
    End Function

    ''' <summary>Financed value of the month per sSeleccao (iTop 0 = all), largest first.</summary>
    Private Function Vendas(ByVal sSeleccao As String, ByVal sNome As String, ByVal sValor As String, ByVal sJuncao As String, ByVal sGrupo As String,
                            ByVal iAno As Integer, ByVal iMes As Integer, ByVal iTop As Integer, ByVal iTipoData As Integer) As DataTable
        ' sSeleccao, sJuncao and sGrupo are SQL fragments pasted in as they are, so sGrupo must
        ' list every non-aggregated column used in sSeleccao. Grouping by code and name gives one
        ' row per code. TOP is added only when iTop > 0.
        Dim sSql As String = "SELECT " & If(iTop > 0, "TOP (@Top) ", "") & sSeleccao & " AS [" & sNome & "], SUM(isi_pedidos.ValorAprovado) AS " & sValor _
                           & myFinanciadas & sJuncao & NoMes(iTipoData) & " GROUP BY " & sGrupo & " ORDER BY SUM(isi_pedidos.ValorAprovado) DESC"
        ' @Top is always passed; when the SQL has no TOP, the parameter is simply never
        ' referenced.
        Return Consulta(sSql, "@Top", iTop, "@Ano", iAno, "@Mes", iMes)
    End Function

    ''' <summary>Proposals refused in the month per sSeleccao, most first.</summary>
    Private Function Recusadas(ByVal sSeleccao As String, ByVal sNome As String, ByVal sJuncao As String, ByVal sGrupo As String,
                               ByVal iAno As Integer, ByVal iMes As Integer, ByVal iTop As Integer) As DataTable
        ' Refusals are selected by Estado 110 and dated by dtRecusa. Grouping works as in Vendas,
        ' but here TOP is always present.
        Dim sSql As String = "SELECT TOP (@Top) " & sSeleccao & " AS [" & sNome & "], COUNT(isi_processo.NumeroProcesso) AS Recusadas FROM isi_processo" & sJuncao _
                           & " WHERE (isi_processo.Estado = 110) AND (YEAR(isi_processo.dtRecusa) = @Ano) AND (MONTH(isi_processo.dtRecusa) = @Mes)" _
                           & " GROUP BY " & sGrupo & " ORDER BY COUNT(isi_processo.NumeroProcesso) DESC"
        Return Consulta(sSql, "@Top", iTop, "@Ano", iAno, "@Mes", iMes)
    End Function

    ''' <summary>
    ''' Returns a SQL CASE expression to embed in a SELECT, not a value. Any state code not listed,
    ''' NULL included, shows as 'Não Classificado'.
    ''' </summary>
    Private Function Estado() As String
        Return "CASE isi_processo.Estado WHEN 0 THEN 'Criação' WHEN 10 THEN 'Aberto' WHEN 20 THEN 'Em Análise' WHEN 30 THEN 'Pedido Elementos'" _
             & " WHEN 40 THEN 'Aprovação Condicional' WHEN 50 THEN 'Aprovado' WHEN 60 THEN 'Suspenso' WHEN 70 THEN 'Envio para Assinatura'" _
             & " WHEN 80 THEN 'Envio Financeira' WHEN 90 THEN 'Recepção Pagamento' WHEN 100 THEN 'Financiado' WHEN 110 THEN 'Recusado'" _
             & " WHEN 120 THEN 'Anulado' WHEN 130 THEN 'Desistência Cliente' ELSE 'Não Classificado' END"
    End Function

    ''' <summary>Runs sSql with its parameters given as name, value pairs; an error is shown and gives an empty table.</summary>
    Private Function Consulta(ByVal sSql As String, ByVal ParamArray aParametros() As Object) As DataTable
        ' Created outside the Try, so a failing query still returns this table, empty and without
        ' columns.
        Dim dt As New DataTable
        Try
            ' The Using blocks dispose the adapter and connection even when Fill throws. Fill
            ' opens and closes the connection by itself.
            Using cn As New SqlConnection(mySession.ConnectionString)
                Using da As New SqlDataAdapter(sSql, cn)
                    ' Parameters arrive as name, value pairs: index i is the name and i + 1 its
                    ' value. For example, ("@Top", 5, "@Ano", iAno) adds @Top = 5 and @Ano.
                    ' AddWithValue takes the SQL type from the .NET type of the value.
                    For i As Integer = 0 To aParametros.Length - 1 Step 2
                        da.SelectCommand.Parameters.AddWithValue(aParametros(i), aParametros(i + 1))
                    Next
                    da.Fill(dt)
                End Using
            End Using
        Catch ex As Exception
            ' The error is shown here and not rethrown, so callers receive the empty table instead
            ' of an exception.
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Painéis")
        End Try
        Return dt
    End Function

#End Region

End Class
