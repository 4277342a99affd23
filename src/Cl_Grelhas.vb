' Builds fixed SQL Server queries over the isi_processo tables and returns each result as a
' DataTable. Every method works the same way: it concatenates a query string, creates a new
' AcessoDados from the imported Geral namespace, and passes the text to DataTable_Get. No state is
' kept between calls, so the methods can be called in any order. The Alertas_ methods select
' processes or document requests that meet an overdue or incomplete condition. The Processos_
' methods share one column list and join chain and differ only in the isi_processo.Estado code
' they filter on, and no query takes parameters.
Imports Geral

''' <summary>
''' Holds no fields; each function is independent and builds its own data-access object on every
''' call.
''' </summary>
Public Class cl_Grelhas

    'Retorna um datatable ?
    Public Function Alertas_AprovadoCondicionalmente_20Dias() As DataTable

        ' Returns processes that received a conditional approval at least 20 days ago and still
        ' have no final approval date. Both dates are rendered with CONVERT style 111
        ' (yyyy/mm/dd), which fits exactly in VARCHAR(10), so the table holds text rather than
        ' date values for those columns.
        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

        SQL = "SELECT NumeroProcesso as [Número],"
        SQL &= " Convert(VARCHAR(10), data, 111) As Data, "
        SQL &= " Convert(VARCHAR(10), dtAprovCondicional, 111) As  [Data Aprovação Condicional],"
        ' DATEDIFF with day counts midnight boundaries crossed, not elapsed 24-hour periods. With
        ' dtAprovCondicional at 23:00 on the 1st and GETDATE() at 01:00 on the 21st, the result is
        ' 20, so that row already passes the >= 20 test below although only about 19 days and 2
        ' hours have passed.
        SQL &= " DATEDIFF([day], dtAprovCondicional, GETDATE()) AS [Quantos Dias] "
        SQL &= " FROM          dbo.isi_processo "
        ' A process with no conditional approval date is excluded here; DATEDIFF on a NULL date
        ' would yield NULL anyway, and that fails the comparison.
        SQL &= " WHERE      (dtAprovCondicional IS NOT NULL) "
        ' Once DataAprovacao is filled in, the process drops out of this alert however old the
        ' conditional approval is.
        SQL &= " AND 		(DataAprovacao IS NULL) "
        SQL &= " AND 		(DATEDIFF([day], dtAprovCondicional, GETDATE()) >= 20)"
        ' Only Estado 40 processes are listed. A conditional approval on a process in any other
        ' status never raises this alert.
        SQL &= " and		(estado=40)"


        ' The returned table's columns are named by the aliases above, including the bracketed
        ' ones that contain spaces and accents.
        Return oADO.DataTable_Get(SQL)

    End Function


    'Retorna um datatable ?
    Public Function Alertas_DocumentosPedidos() As DataTable

        ' Lists document requests not yet delivered (DataEntrega NULL), with the agent's
        ' telephone, mobile and fax. Both joins are INNER, so a request whose process is missing,
        ' or whose process has a CodAgente with no isi_agente row, is left out entirely.
        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

        SQL = "Select  "
        SQL &= " isi_pedidosDocumentos.NumeroProcesso as Processo, "
        SQL &= " isi_pedidosDocumentos.DocumentoPedido As [Documento], "
        SQL &= " isi_agente.Nome as [Nome Agente], "
        SQL &= " isi_processo.CodAgente As [Cod.Agente], "
        SQL &= " Convert(VARCHAR(10),isi_pedidosDocumentos.Data, 111) as [Dt.Pedido], "
        ' Dias is the day-boundary count from the request date to now, so a request made late
        ' yesterday shows 1 even if fewer than 24 hours have passed.
        SQL &= " DateDiff([Day], isi_pedidosDocumentos.Data, GETDATE()) As [Dias], "
        SQL &= " isi_agente.Telefone as [Telefone], "
        SQL &= " isi_agente.Movel As [Movel], "
        SQL &= " isi_agente.Fax as [Fax], "
        SQL &= " isi_pedidosDocumentos.observacoes as [Observações] "
        SQL &= " FROM isi_pedidosDocumentos INNER JOIN isi_processo ON isi_pedidosDocumentos.NumeroProcesso = isi_processo.NumeroProcesso INNER JOIN isi_agente ON isi_processo.CodAgente = isi_agente.CodAgente "
        SQL &= " WHERE(isi_pedidosDocumentos.DataEntrega Is NULL) "
        ' Sorting by the raw Data column rather than the text [Dt.Pedido] alias keeps the order
        ' chronological, oldest pending request first.
        SQL &= " ORDER BY isi_pedidosDocumentos.Data"

        Return oADO.DataTable_Get(SQL)

    End Function

    'Retorna um datatable ?
    Public Function Alertas_Comissoes() As DataTable

        ' Counts processes per year and month of dtRecPagamento and per financeira, keeping only
        ' those that have a payment date, have ProntoParaComissoes 0 and have Estado at most 100.
        ' For example, three such processes paid in March of one year through the same financeira
        ' produce one row with Numero Processos 3.
        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

        ' TOP (100) PERCENT returns every grouped row; the ORDER BY at the end is what sorts the
        ' result.
        SQL = "SELECT     TOP (100) PERCENT "
        SQL &= " YEAR(dbo.isi_processo.dtRecPagamento) AS Ano, "
        SQL &= " MONTH(dbo.isi_processo.dtRecPagamento) AS Mes, "
        SQL &= " dbo.isi_pedidos.CodFinanceira as [Cód. Financeira],"
        SQL &= " dbo.isi_financeiras.Nome as [Financeira],"
        SQL &= " COUNT(dbo.isi_processo.NumeroProcesso) AS [Numero Processos] "
        SQL &= " FROM         dbo.isi_processo INNER JOIN"
        ' The financeira comes from the selected request (PedidoSeleccionado matched to
        ' isi_pedidos.Reg_id), not from isi_processo.CodFinanceira. A process whose selected
        ' request or whose financeira has no matching row is dropped by these INNER joins.
        SQL &= " dbo.isi_pedidos ON dbo.isi_processo.PedidoSeleccionado = dbo.isi_pedidos.Reg_id INNER JOIN"
        SQL &= " dbo.isi_financeiras ON dbo.isi_pedidos.CodFinanceira = dbo.isi_financeiras.CodFinanceira"
        SQL &= " Where (dbo.isi_processo.ProntoParaComissoes = 0) "
        SQL &= " And (Not (dbo.isi_processo.dtRecPagamento Is Null))"
        ' Estado <= 100 keeps codes 10 through 100, the codes filtered by Processos_Abertos up to
        ' Processos_Financiado. It leaves out 110, 120 and 130, which Processos_Recusado,
        ' Processos__Anulado and Processos_DesistenciaTitular use.
        SQL &= " AND (isi_processo.Estado <= 100)"
        ' The GROUP BY repeats the YEAR and MONTH expressions because the Ano and Mes aliases
        ' cannot be referenced there. Nome is grouped too so that it can be selected alongside
        ' CodFinanceira.
        SQL &= " GROUP BY YEAR(dbo.isi_processo.dtRecPagamento), MONTH(dbo.isi_processo.dtRecPagamento), dbo.isi_pedidos.CodFinanceira, dbo.isi_financeiras.Nome"
        ' ORDER BY can use the aliases Ano and Mes, so rows come out by payment year and month,
        ' then by financeira code.
        SQL &= " ORDER BY Ano, Mes, dbo.isi_pedidos.CodFinanceira"

        Return oADO.DataTable_Get(SQL)

    End Function

    'Retorna um datatable ?
    Public Function Alertas_ProcessosSemTitulares() As DataTable

        ' Lists each NIF stored on a process in the Nif, NifFiador, Nif2 or Nif2Fiador column that
        ' has no row in isi_entidades, together with the process number. Each branch uses a LEFT
        ' OUTER JOIN and keeps only rows where the entity side is NULL, so a row appears only when
        ' no entity matches.
        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados


        SQL = "Select DISTINCT isi_processo.Nif As NIF,isi_processo.NumeroProcesso  As Processo "
        SQL &= " From isi_processo LEFT OUTER Join "
        SQL &= " isi_entidades On isi_processo.Nif = isi_entidades.NIF "
        ' This branch has no test on isi_processo.Nif itself, so a process whose Nif is NULL finds
        ' no entity and is listed with a NULL NIF.
        SQL &= " Where (isi_entidades.Nif Is Null)     "

        ' UNION ALL keeps duplicates across branches. If Nif and Nif2 of one process hold the same
        ' unregistered value, that NIF and process appear twice. DISTINCT inside each branch only
        ' collapses repeats within that branch.
        SQL &= " Union all "
        SQL &= " Select DISTINCT isi_processo.NifFiador As Nif ,isi_processo.NumeroProcesso As Processo "
        SQL &= " From isi_processo LEFT OUTER Join "
        SQL &= " isi_entidades On isi_processo.NifFiador = isi_entidades.NIF "
        ' A NULL compared with > '' is unknown and the row is dropped, so the > '' test alone
        ' already excludes both NULL and empty guarantor NIFs. The Nif2 and Nif2Fiador branches
        ' rely on that test alone.
        SQL &= " Where (isi_entidades.NIF Is NULL) And (Not (isi_processo.NifFiador Is NULL)) And (isi_processo.NifFiador > '')  "

        SQL &= " Union all "
        SQL &= " Select DISTINCT isi_processo.Nif2 As Nif,isi_processo.NumeroProcesso As Processo "
        SQL &= " From isi_processo LEFT OUTER Join "
        SQL &= " isi_entidades On isi_processo.Nif2 = isi_entidades.NIF "
        ' N'' is the Unicode form of the empty literal; the comparison filters the same way as the
        ' '' test in the guarantor branch.
        SQL &= " Where (isi_processo.Nif2 > N'') AND (isi_entidades.NIF IS NULL) "

        SQL &= " Union all "
        SQL &= " Select DISTINCT isi_processo.Nif2Fiador As Nif ,isi_processo.NumeroProcesso As Processo "
        SQL &= " From isi_processo LEFT OUTER Join "
        SQL &= " isi_entidades On isi_processo.Nif2Fiador = isi_entidades.NIF "
        SQL &= " Where (isi_entidades.NIF Is NULL) And (isi_processo.Nif2Fiador > N'') "


        ' The combined result takes its column names, NIF and Processo, from the first SELECT of
        ' the union.
        Return oADO.DataTable_Get(SQL)

    End Function

    ''' <summary>
    ''' Lists processes with Estado 10. This is the only Processos_ method that selects no
    ''' Financeira column, so its table has eleven columns while the others have twelve, even though
    ''' isi_financeiras is still joined.
    ''' </summary>
    Public Function Processos_Abertos() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

        SQL = "Select isi_Sectores.Sector_Nome As Setor, "
        SQL &= "isi_processo.NumeroProcesso As Processo, "
        ' Data is text in yyyy/mm/dd form; because the year comes first and the width is fixed,
        ' sorting it as text still gives date order.
        SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data, "
        SQL &= "isi_entidades_1.Nome As Entidade, "
        SQL &= "isi_agente.Nome As Agente, "
        SQL &= "isi_processo.Marca,"
        SQL &= "isi_processo.ModeloCarro As Modelo, "
        SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
        SQL &= "isi_processo.matricula As Matricula, "
        SQL &= "isi_processo.observacoes As Observações,"
        SQL &= "isi_processo.valor AS Valor "
        SQL &= "From isi_processo INNER Join "
        ' The INNER JOIN on NifFiador means a process appears only if its guarantor NIF matches an
        ' isi_entidades row, so a process with no guarantor or an unregistered one is not listed.
        ' No column of this join is selected; Entidade comes from the isi_entidades_1 join on Nif.
        SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
        SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
        SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
        SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
        ' The RIGHT OUTER JOIN adds entities with no matching process. Those rows have NULL
        ' isi_processo columns and are removed by the Estado filter in the WHERE clause, so the
        ' result holds only matched processes.
        SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
        SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        ' Only this Estado value distinguishes this list. The same columns and joins are copied
        ' into every Processos_ method below, so a change to them must be repeated in each copy.
        SQL &= "where  isi_processo.Estado=10"

        Return oADO.DataTable_Get(SQL)

    End Function
    ''' <summary>
    ''' Same joins as Processos_Abertos plus the Financeira column, filtered to Estado 20.
    ''' </summary>
    Public Function Processos_EmAnalise() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data, "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
' The join chain is identical to Processos_Abertos, including the guarantor INNER JOIN, so
' processes without a registered NifFiador are excluded here as well.
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=20"

    Return oADO.DataTable_Get(SQL)

End Function
''' <summary>
''' Lists Estado 30 processes; apart from the WHERE value the query matches Processos_EmAnalise
''' character for character.
''' </summary>
Public Function Processos_PedidoDocumentos() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data, "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=30"

    Return oADO.DataTable_Get(SQL)

End Function
''' <summary>
''' Lists Estado 40 processes, the same Estado that Alertas_AprovadoCondicionalmente_20Dias
''' requires. This list shows all of them, not only those whose conditional approval is 20 or more
''' days old.
''' </summary>
Public Function Processos_AprovacaoCondicional() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data, "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=40"

    Return oADO.DataTable_Get(SQL)

End Function
''' <summary>
''' Lists Estado 50 processes with the shared column list and joins.
''' </summary>
Public Function Processos_Aprovado() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data, "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=50"

    Return oADO.DataTable_Get(SQL)

End Function
''' <summary>
''' Lists Estado 60 processes with the shared column list and joins.
''' </summary>
Public Function Processos_Suspenso() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data, "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=60"

    Return oADO.DataTable_Get(SQL)

End Function
''' <summary>
''' Lists Estado 130 processes. Being above 100, these are never counted by Alertas_Comissoes.
''' </summary>
Public Function Processos_DesistenciaTitular() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data, "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=130"

    Return oADO.DataTable_Get(SQL)

End Function
''' <summary>
''' Lists Estado 120 processes, a code that Alertas_Comissoes also leaves out.
''' </summary>
Public Function Processos__Anulado() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data , "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=120"

    Return oADO.DataTable_Get(SQL)

End Function
''' <summary>
''' Lists Estado 110 processes, the lowest code excluded by the Estado &lt;= 100 filter in
''' Alertas_Comissoes.
''' </summary>
Public Function Processos_Recusado() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data , "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=110"

    Return oADO.DataTable_Get(SQL)

End Function
''' <summary>
''' Lists Estado 100 processes, the highest code still counted by Alertas_Comissoes when a payment
''' date is present.
''' </summary>
Public Function Processos_Financiado() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data, "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=100"

    Return oADO.DataTable_Get(SQL)

End Function
''' <summary>
''' Lists Estado 90 processes with the shared column list and joins.
''' </summary>
Public Function Processos_PagamentoRececionado() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data, "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=90"

    Return oADO.DataTable_Get(SQL)

End Function
''' <summary>
''' Lists Estado 80 processes with the shared column list and joins.
''' </summary>
Public Function Processos_EnviadoFinanceira() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as Data, "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=80"

    Return oADO.DataTable_Get(SQL)

End Function
''' <summary>
''' Lists Estado 70 processes with the shared column list and joins.
''' </summary>
Public Function Processos_ParaAssinatura() As DataTable 'retorna um datatable

        Dim SQL As String = String.Empty
        Dim oADO = New AcessoDados

    SQL = "Select isi_Sectores.Sector_Nome As Setor, "
    SQL &= "isi_processo.NumeroProcesso As Processo, "
    ' The date column is aliased data in lowercase here, unlike Data in the other Processos_
    ' methods. A caller that matches column names case-sensitively sees a different name for this
    ' list.
    SQL &= "Convert(VARCHAR(10),isi_processo.Data, 111) as data, "
    SQL &= "isi_entidades_1.Nome As Entidade, "
    SQL &= "isi_agente.Nome As Agente, "
    SQL &= "isi_processo.Marca,"
    SQL &= "isi_processo.ModeloCarro As Modelo, "
    SQL &= "isi_tipoProcesso.Descricao As [Tipo Processo], "
    SQL &= "isi_financeiras.Nome As Financeira, "
    SQL &= "isi_processo.matricula As Matricula, "
    SQL &= "isi_processo.observacoes As Observações,"
    SQL &= "isi_processo.valor AS Valor "
SQL &= "From isi_processo INNER Join "
SQL &= "isi_entidades On isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER Join "
SQL &= "isi_financeiras On isi_processo.CodFinanceira = isi_financeiras.CodFinanceira LEFT OUTER Join "
SQL &= "isi_tipoProcesso On isi_processo.TipoProcesso = isi_tipoProcesso.TipoProcesso LEFT OUTER Join "
    SQL &= "isi_agente On isi_processo.CodAgente = isi_agente.CodAgente RIGHT OUTER Join "
    SQL &= "isi_entidades As isi_entidades_1 On isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER Join "
SQL &= "isi_Sectores On isi_processo.Sector_Id = isi_Sectores.Sector_Id "
        SQL &= "where  isi_processo.Estado=70"

    Return oADO.DataTable_Get(SQL)

End Function

End Class
