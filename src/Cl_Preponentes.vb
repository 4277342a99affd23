''' <summary>
''' Reads, lists, saves and deletes entity records in isi_entidades keyed by NIF, and looks up the
''' processes and refused requests that reference a NIF. Each method builds its SQL by concatenation
''' and passes every caller value through SqlTexto. It runs the query on a new Geral.AcessoDados
''' bound to mySession's connection string. Ler and Gravar share the column list from SqlPreponente,
''' so the table Ler returns has the shape Gravar writes back.
''' </summary>
Public Class Cl_Preponentes

    ''' <summary>
    ''' Deletes every isi_entidades row whose NIF equals sCodigo and returns what ExecutaSql
    ''' reports. It does not check isi_processo first; TemProcessos answers whether any process
    ''' still uses the NIF.
    ''' </summary>
    Public Function Apagar(sCodigo As String) As Boolean
        Dim sSql As String = String.Empty
        sSql = "DELETE FROM isi_entidades WHERE (NIF = N'" & SqlTexto(sCodigo) & "')"
        Dim ada As Geral.AcessoDados = New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return ada.ExecutaSql(sSql)
    End Function
    ''' <summary>
    ''' Expects dt to hold at least one row with a Fraude column, such as the table returned by Ler;
    ''' only the first row's flag is read.
    ''' </summary>
    Public Function Gravar(dt As DataTable, sCodigo As String) As Boolean
        Dim sSql As String = String.Empty
        ' The SELECT narrowed to this NIF goes to DataTable_Set together with dt, so the save
        ' works on the same columns Ler produced.
        sSql = SqlPreponente() _
                & " where ( NIF='" & SqlTexto(sCodigo) & "')"
        Dim oCl As Fraude = New Fraude
        ' A True flag calls Registar with the code, the licensee from mySession and an empty third
        ' argument; any other value calls Anular. This runs before the save, so it happens even
        ' when DataTable_Set then returns False.
        If (dt.Rows(0).Item("Fraude") = True) Then
            oCl.Registar(sCodigo, mySession.LicenciadoA.ToString, "")
        Else
            oCl.Anular(sCodigo, mySession.LicenciadoA.ToString)
        End If

        Dim ada As Geral.AcessoDados = New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return ada.DataTable_Set(dt, sSql)

    End Function
    ''' <summary>
    ''' sNif must not be Nothing, because Trim is called on it before escaping. Surrounding spaces
    ''' are dropped, so " 123 " looks up NIF 123.
    ''' </summary>
    Public Function Ler(sNif As String) As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = SqlPreponente()
        sSql += " WHERE (isi_entidades.NIF = N'" & SqlTexto(sNif.Trim.ToString) & "')"

        Dim ada As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}

        Dim Log As New cl_Logs
        Return ada.DataTable_Get(sSql)
    End Function
    ''' <summary>
    ''' Returns code, name and citizen-card columns under display headings, sorted by name. With
    ''' bVip True only rows with ClienteVip = 1 are kept.
    ''' </summary>
    Public Function Lista(Optional bVip As Boolean = False) As DataTable
        Dim sSql As String = String.Empty

        sSql = "Select NIF As [Cód] , " _
                & " Nome, " _
                & " BI As [C.Cidadão]" _
                & " From isi_entidades "

        If bVip Then
            sSql += " where ClienteVip = 1"
        End If

        sSql += " order by Nome"
        Dim ada As Geral.AcessoDados = New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return ada.DataTable_Get(sSql)
    End Function

    Public Function Recusas(sNif As String) As DataTable
        'Retorna as recusas deste pre
        Dim sSql As String = String.Empty
        ' Estado codes run in steps of ten from 0 to 130; any other value, NULL included, shows as
        ' 'Não Classificado'.
        sSql = "SELECT isi_financeiras.Nome AS Financeira, " _
                & " isi_pedidos.MotRecusa AS [Motivo Recusa], " _
                & " isi_processo.NumeroProcesso AS Processo, " _
                & " CASE isi_processo.Estado " _
                & " WHEN 0 THEN 'Criação' " _
                & " WHEN 10 THEN 'Aberto' " _
                & " WHEN 20 THEN 'Em Análise' " _
                & " WHEN 30 THEN 'Pedido Elementos' " _
                & " WHEN 40 THEN 'Aprovação condicional' " _
                & " WHEN 50 THEN 'Aprovado' " _
                & " WHEN 60 THEN 'Suspenso' " _
                & " WHEN 70 THEN 'Envio para Assinatura' " _
                & " When 80 Then 'Envio Financeira' " _
                & " WHEN 90 THEN 'Recepção Pagamento' " _
                & " WHEN 100 THEN 'Concluido' " _
                & " WHEN 110 THEN 'Recusado' " _
                & " WHEN 120 THEN 'Anulado' " _
                & "  WHEN 130 THEN 'Desistencia Cliente' " _
                & " ELSE 'Não Classificado' END AS Estado " _
                & " FROM isi_pedidos INNER JOIN isi_financeiras ON isi_pedidos.CodFinanceira = isi_financeiras.CodFinanceira INNER JOIN " _
                & " isi_processo ON isi_pedidos.NumeroProcesso = isi_processo.NumeroProcesso "

        ' AND binds tighter than OR, so each line reads (Resultado = 0 AND one NIF column
        ' matches). A request qualifies when the NIF sits in any of Nif, NifFiador, Nif2, Nif3 or
        ' Nif2Fiador of its process.
        sSql += " WHERE  (isi_pedidos.Resultado = 0) AND (isi_processo.Nif = N'" & SqlTexto(sNif) & "') "
        sSql += " or (isi_pedidos.Resultado = 0) And (isi_processo.NifFiador = N'" & SqlTexto(sNif) & "') "
        sSql += " Or (isi_pedidos.Resultado = 0) And (isi_processo.Nif2 = N'" & SqlTexto(sNif) & "') "
        sSql += " or (isi_pedidos.Resultado = 0) AND (isi_processo.Nif3 = N'" & SqlTexto(sNif) & "') "
        sSql += " Or (isi_pedidos.Resultado = 0) And (isi_processo.Nif2Fiador = N'" & SqlTexto(sNif) & "')"

        Dim ada As Geral.AcessoDados = New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return ada.DataTable_Get(sSql)
    End Function

    ''' <summary>
    ''' Checks the same five NIF columns as Recusas, but over all processes regardless of any
    ''' request result. A count of 2 gives True; a count of 0, or no row at all, gives False.
    ''' </summary>
    Public Function TemProcessos(sNif As String) As Boolean
        Dim ada As Geral.AcessoDados = New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Dim sSql As String = "SELECT COUNT(Nif) AS Quantos FROM isi_processo WHERE (Nif = N'" & SqlTexto(sNif) & "') " _
                & " OR (NifFiador = N'" & SqlTexto(sNif) & "') OR (Nif2 = N'" & SqlTexto(sNif) & "') OR (Nif3 = N'" & SqlTexto(sNif) & "')" _
                & " OR (Nif2Fiador = N'" & SqlTexto(sNif) & "')"

        Dim dt As DataTable = ada.DataTable_Get(sSql)
        If dt.Rows.Count = 0 Then
            Return False
        Else
            If dt.Rows(0).Item("Quantos") > 0 Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns the fixed isi_entidades column list with no WHERE clause, so callers append their
    ''' own filter. A column added here appears both in Ler's result and in Gravar's save query.
    ''' </summary>
    Private Function SqlPreponente() As String
        Dim Rtn As String = String.Empty
        Rtn = "Select  NIF, " _
               & " Nome,  " _
               & " Morada,  " _
               & " Localidade,  " _
               & " CodPostal,  " _
               & " Telefone,  " _
               & " Movel,  " _
               & " Fax,  " _
               & " Email,  " _
               & " dtNascimento,  " _
               & " Naturalidade,  " _
               & " Nacionalidade,  " _
               & " BI,  " _
               & " EstadoCivil,  " _
               & " Habitacao,  " _
               & " dtMorada,  " _
               & " RendNaoComprov,  " _
               & " DataCriacaoConta,  " _
               & " Nib,  " _
               & " SitProfissional,  " _
               & " Profissao, " _
               & " SituacaoNaEmpresa,  " _
               & " dtFimContrato,  " _
               & " ActivEmpresa,  " _
               & " AntigEmpresa,  " _
               & " Vencimento,  " _
               & " NomeEmpresa,  " _
               & " MoradaEmpresa,  " _
               & " Telef1Empresa,  " _
               & " Telef2Empresa,  " _
               & " Codigo_Cae,  " _
               & " Obs,  " _
               & " TipoDocumento,  " _
               & " LocalizacaoFicheiro,  " _
               & " FichaBloqueada, " _
               & " ClienteVip,  " _
               & " Email_Empresa,  " _
               & " DataAdmissao, " _
               & " NIF_Empresa, " _
               & " CodValIRS, " _
               & " NDependentes, " _
               & " TituloResidencia_id, " _
               & " NumSegSocial, " _
               & " DataValidadeCC, " _
               & " NumCertidaoComercial, " _
               & " NumCertidaoIES, " _
               & " NumCertidaoIRC, " _
               & " CapitalSocial, " _
               & " DataConstituicao , " _
               & " Fraude " _
               & " From isi_entidades  "
        Return Rtn

    End Function

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its quoted literal; for example, a'b
    ''' becomes a''b. Nothing is returned as is, and &amp; then joins it as an empty string.
    ''' </summary>
    Private Shared Function SqlTexto(sValor As String) As String
        If sValor Is Nothing Then Return sValor
        Return sValor.Replace("'", "''")
    End Function

End Class
