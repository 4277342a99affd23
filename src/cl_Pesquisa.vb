''' <summary>
''' Runs contains-searches over agents, entities, financeira codes and vehicle registrations. Each
''' search is capped at MaxReg rows and returned as a DataTable with display headings. Every method
''' wraps the key in % wildcards and escapes quotes through its own SqlTexto. It then runs the query
''' on a new Geral.AcessoDados using mySession's connection string. The methods share no state
''' besides MaxReg.
''' </summary>
Public Class cl_Pesquisa
    ''' <summary>
    ''' Row cap written into every SELECT here as TOP (20).
    ''' </summary>
    Const MaxReg As Integer = 20
    ''' <summary>
    ''' iTipo picks the field: 0 agent name, 1 process CodAgente, 2 agent NIF. Any other value adds
    ''' no WHERE or ORDER BY, so 20 rows of the unfiltered join come back. The RIGHT OUTER JOIN
    ''' keeps agents with no process; their process columns are NULL.
    ''' </summary>
    Public Function dt_Agente(iTipo As Integer, sChave As String) As DataTable
        Dim sSql As String = String.Empty
        sSql = "SELECT TOP (" & MaxReg & ") " _
                & " isi_Sectores.Sector_Nome AS Setor, " _
                & " isi_processo.NumeroProcesso AS Proposta, " _
                & " isi_agente.Nome AS [Nome Agente]," _
                & " isi_processo.ValorCredito AS [Valor Crédito]," _
                & " Case Estado " _
                & " WHEN 0 THEN 'Criação' " _
                & " WHEN 10 THEN 'Aberto' " _
                & " WHEN 20 THEN 'Em Análise' " _
                & " WHEN 30 THEN 'Pedido Elementos' " _
                & " WHEN 40 THEN 'Aprovação Condicional' " _
                & " WHEN 50 THEN 'Aprovado' " _
                & " WHEN 60 THEN 'Suspenso' " _
                & " WHEN 70 THEN 'Envio para Assinatura' " _
                & " WHEN 80 THEN 'Envio Financeira' " _
                & " WHEN 90 THEN 'Recepção Pagamento' " _
                & " WHEN 100 THEN 'Concluído' " _
                & " WHEN 110 THEN 'Recusado' " _
                & " WHEN 120 THEN 'Anulado' " _
                & " WHEN 130 THEN 'Desistência Cliente'" _
                & " Else 'Não Classificado' " _
                & " END AS Estado, " _
                & " isi_processo.matricula AS Matrícula, " _
                & " isi_processo.Marca, " _
                & " isi_processo.ModeloCarro AS Modelo" _
                & " From isi_processo RIGHT OUTER JOIN isi_agente ON isi_processo.CodAgente = isi_agente.CodAgente LEFT OUTER JOIN isi_Sectores ON isi_processo.Sector_id = isi_Sectores.Sector_Id"
        Select Case iTipo
            Case 0 'Nome Agente
                sSql += " WHERE (isi_agente.Nome LIKE '%" & SqlTexto(sChave) & "%')"
                ' Highest proposal numbers come first, so the 20-row cap keeps the newest
                ' NumeroProcesso values.
                sSql += " ORDER BY isi_processo.NumeroProcesso DESC"
            Case 1
                ' CodAgente is matched as text, so key 5 also finds codes 15 and 50.
                sSql += " WHERE (isi_processo.CodAgente LIKE '%" & SqlTexto(sChave) & "%')"
                sSql += " ORDER BY isi_processo.NumeroProcesso DESC"
            Case 2
                sSql += " WHERE (isi_agente.NIF LIKE '%" & SqlTexto(sChave) & "%')"
                sSql += " ORDER BY isi_processo.NumeroProcesso DESC"
        End Select

        Dim ada As Geral.AcessoDados = New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return ada.DataTable_Get(sSql)
    End Function
    Public Function dt_Entidades(iTipo As Integer, sChave As String) As DataTable
        ' 0-Nome
        ' 1-Bi
        ' 2-Nif
        ' 3-Telefone
        ' 4-Movel
        ' 5-FAX
        ' 6-Email
        ' 7-CodPostal
        ' 8-NIF Empresa
        Dim sSql As String = String.Empty

        ' Entities reach their processes through isi_ProcessosNif. An entity with three proposals
        ' fills three of the 20 rows, and one with none still appears with empty Proposta and
        ' Setor.
        sSql = "SELECT TOP (" & MaxReg & ") isi_entidades.NIF AS Contribuinte, " _
                & " isi_entidades.Nome, " _
                & " isi_ProcessosNif.NumeroProcesso As Proposta, " _
                & " isi_Sectores.Sector_Nome As Setor" _
                & " FROM isi_Sectores RIGHT OUTER JOIN isi_ProcessosNif ON isi_Sectores.Sector_Id = isi_ProcessosNif.Sector_Id RIGHT OUTER JOIN isi_entidades ON isi_ProcessosNif.Nif = isi_entidades.NIF "

        ' Each case filters and sorts on the same column. An iTipo outside 0 to 8 leaves the query
        ' unfiltered and unsorted.
        Select Case iTipo
            Case 0
                sSql += " Where (isi_entidades.Nome Like '%" & SqlTexto(sChave) & "%') order by isi_entidades.Nome"
            Case 1
                sSql += " WHERE ( isi_entidades.Bi LIKE '%" & SqlTexto(sChave) & "%') order by isi_entidades.Bi"
            Case 2
                sSql += "  WHERE ( isi_entidades.NIF LIKE '%" & SqlTexto(sChave) & "%') order by isi_entidades.NIF"
            Case 3
                sSql += "  WHERE ( isi_entidades.Telefone LIKE '%" & SqlTexto(sChave) & "%') order by isi_entidades.Telefone"
            Case 4
                sSql += " WHERE ( isi_entidades.Movel LIKE '%" & SqlTexto(sChave) & "%') order by isi_entidades.Movel"
            Case 5
                sSql += " WHERE ( isi_entidades.Fax LIKE '%" & SqlTexto(sChave) & "%') order by isi_entidades.fax"
            Case 6
                sSql += " WHERE ( isi_entidades.Email LIKE '%" & SqlTexto(sChave) & "%') order by isi_entidades.Email "

            Case 7

                sSql += " WHERE  (isi_entidades.CodPostal LIKE N'%" & SqlTexto(sChave) & "%') ORDER BY isi_entidades.CodPostal"
            Case 8
                sSql += " WHERE  (isi_entidades.NIF_Empresa LIKE '%" & SqlTexto(sChave) & "%') order by isi_entidades.NIF_Empresa"
        End Select

        Dim ada As Geral.AcessoDados = New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return ada.DataTable_Get(sSql)

    End Function
    Function dt_Financeira(sChave As String) As DataTable
        Dim sSql As String = String.Empty

        ' Starts from isi_processo INNER JOINed to its sector, so processes without a matching
        ' sector are left out. It then attaches the request named in PedidoSeleccionado and, where
        ' present, its financing type and financeira name. With no ORDER BY, which 20 matches come
        ' back is left to the server.
        sSql = "SELECT TOP (" & MaxReg & ") " _
               & " isi_Sectores.Sector_Nome AS Setor, " _
               & " isi_processo.NumeroProcesso AS Proposta, " _
               & " isi_processo.CodFinanceira AS [Cod. Financeira], " _
               & " isi_processo.TipoProcesso As Tipo," _
                & " isi_tipoFinanciamento.Descricao As Financiamento, " _
               & " isi_financeiras.Nome AS Financeira " _
                & " From            isi_financeiras RIGHT OUTER JOIN " _
                & " isi_pedidos ON isi_financeiras.CodFinanceira = isi_pedidos.CodFinanceira LEFT OUTER JOIN" _
                & " isi_tipoFinanciamento ON isi_pedidos.TipoFinac = isi_tipoFinanciamento.TipoFinac RIGHT OUTER JOIN" _
                & " isi_processo INNER JOIN" _
                & " isi_Sectores ON isi_processo.Sector_id = isi_Sectores.Sector_Id ON isi_pedidos.Reg_id = isi_processo.PedidoSeleccionado" _
                & " WHERE        (isi_processo.CodFinanceira LIKE N'%" & SqlTexto(sChave) & "%')"

        Dim ada As Geral.AcessoDados = New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return ada.DataTable_Get(sSql)

    End Function
    Function dt_Matricula(sChave As String) As DataTable
        Dim sSql As String = String.Empty

        ' The LEFT OUTER JOIN keeps processes without a sector, with Setor empty. An empty key
        ' becomes LIKE N'%%', which matches every non-null matricula, so up to 20 processes
        ' return.
        sSql = "SELECT TOP (" & MaxReg & ") isi_Sectores.Sector_Nome AS Setor, " _
               & " isi_processo.NumeroProcesso AS Proposta, " _
               & " isi_processo.matricula AS Matricula, " _
               & " isi_processo.Marca, " _
               & " isi_processo.ModeloCarro AS Modelo" _
               & " From isi_processo LEFT OUTER JOIN isi_Sectores ON isi_processo.Sector_id = isi_Sectores.Sector_Id " _
               & " WHERE  (isi_processo.matricula LIKE N'%" & SqlTexto(sChave) & "%')"

        Dim ada As Geral.AcessoDados = New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Dim dt As DataTable = ada.DataTable_Get(sSql)
        Return dt
    End Function

    ''' <summary>
    ''' Doubles single quotes as in Cl_Preponentes.SqlTexto, so a'b becomes a''b. The % and _
    ''' characters pass through untouched and act as LIKE wildcards inside the key.
    ''' </summary>
    Private Shared Function SqlTexto(sValor As String) As String
        If sValor Is Nothing Then Return sValor
        Return sValor.Replace("'", "''")
    End Function
End Class
