Imports System.Data.SqlClient
''' <summary>
''' Commissions of the financed proposals (isi_processo with its chosen request in isi_pedidos, payment
''' received, Estado up to 100). The lender commission (resTabela % of the approved amount) is a "C"
''' movement in isi_ccfinanceiras, referenced by isi_processo.comissaoFinanceira_reg; confirming it sets
''' ProntoParaComissoes, which makes the proposal ready for the sales point's commission (a "C" movement
''' in isi_movFinanceiros plus vlComissaoAg/dtProcComissao) and the commercial's (a "C" movement in
''' isi_ccVendedor plus ComVend/dtComVend). A proposal leaves each list once that commission is written.
''' </summary>
Public Class cl_Comissoes

    ''' <summary>
    ''' Lender commissions still to confirm: Proposta, Nº Financeira, Cliente, Comissão, Ok (False).
    ''' The month is that of the payment, or of the opening when bDataAbertura is set.
    ''' </summary>
    Public Function Comissoes_Empresa_Ler(ByVal iSector As Integer, ByVal sCodFinanceira As String, ByVal bDataAbertura As Boolean,
                                          ByVal iMes As Integer, ByVal iAno As Integer) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Proposta", GetType(Integer))
        dt.Columns.Add("Nº Financeira", GetType(String))
        dt.Columns.Add("Cliente", GetType(String))
        dt.Columns.Add("Comissão", GetType(Double))
        dt.Columns.Add("Ok", GetType(Boolean))

        For Each r As DataRow In Propostas(iSector, If(bDataAbertura, "Data", "dtRecPagamento"), iMes, iAno,
                                           "d.CodFinanceira = @Codigo AND p.ProntoParaComissoes = 0", sCodFinanceira).Rows
            dt.Rows.Add(r("NumeroProcesso"), r("CodFinanceira").ToString, r("NomeTitular").ToString, ComissaoEmpresa(r), False)
        Next
        dt.AcceptChanges()
        Return dt
    End Function

    ''' <summary>
    ''' Sales-point commissions still to pay: Proposta, CodAgente, Nome, Dt. Pagamento, Vl. Aprovado, Tabela,
    ''' Com. Empresa, Perc. (the agent's Percentagem), Vl. Comissão, Vl.Restante, Titular.
    ''' </summary>
    Public Function Comissoes_Agente_Ler(ByVal iSector As Integer, ByVal sCodAgente As String, ByVal iMes As Integer, ByVal iAno As Integer) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Proposta", GetType(Integer))
        dt.Columns.Add("CodAgente", GetType(String))
        dt.Columns.Add("Nome", GetType(String))
        dt.Columns.Add("Dt. Pagamento", GetType(Date))
        dt.Columns.Add("Vl. Aprovado", GetType(Double))
        dt.Columns.Add("Tabela", GetType(Double))
        dt.Columns.Add("Com. Empresa", GetType(Double))
        dt.Columns.Add("Perc.", GetType(Double))
        dt.Columns.Add("Vl. Comissão", GetType(Double))
        dt.Columns.Add("Vl.Restante", GetType(Double))
        dt.Columns.Add("Titular", GetType(String))

        For Each r As DataRow In Propostas(iSector, "dtRecPagamento", iMes, iAno,
                                           "p.CodAgente = @Codigo AND p.ProntoParaComissoes = 1 AND p.dtProcComissao IS NULL", sCodAgente).Rows
            Dim dAprovado As Double = TransformaEmDouble(r("ValorAprovado"))
            Dim dEmpresa As Double = ComissaoEmpresa(r)
            Dim dPerc As Double = TransformaEmDouble(r("Percentagem"))
            Dim dComissao As Double = dAprovado * dPerc / 100
            dt.Rows.Add(r("NumeroProcesso"), r("CodAgente").ToString, r("NomeAgente").ToString, r("dtRecPagamento"), dAprovado,
                        TransformaEmDouble(r("resTabela")), dEmpresa, dPerc, dComissao, dEmpresa - dComissao, r("NomeTitular").ToString)
        Next
        dt.AcceptChanges()
        Return dt
    End Function

    ''' <summary>
    ''' Commercial commissions still to pay: Proposta, Cliente, Ponto de Venda, Dt. Pagamento, Tabela,
    ''' Vl. Aprovado, Perc. PV, Com. Empresa, Com. PV, Vl.Disponível (lender commission less the sales
    ''' point's), Perc., Vl.Comissão, Vl.Restante.
    ''' </summary>
    Public Function Comissoes_Comerciais_ler(ByVal iSector As Integer, ByVal sCodVen As String, ByVal iMes As Integer, ByVal iAno As Integer) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Proposta", GetType(Integer))
        dt.Columns.Add("Cliente", GetType(String))
        dt.Columns.Add("Ponto de Venda", GetType(String))
        dt.Columns.Add("Dt. Pagamento", GetType(Date))
        dt.Columns.Add("Tabela", GetType(Double))
        dt.Columns.Add("Vl. Aprovado", GetType(Double))
        dt.Columns.Add("Perc. PV", GetType(Double))
        dt.Columns.Add("Com. Empresa", GetType(Double))
        dt.Columns.Add("Com. PV", GetType(Double))
        dt.Columns.Add("Vl.Disponível", GetType(Double))
        dt.Columns.Add("Perc.", GetType(Double))
        dt.Columns.Add("Vl.Comissão", GetType(Double))
        dt.Columns.Add("Vl.Restante", GetType(Double))

        For Each r As DataRow In Propostas(iSector, "dtRecPagamento", iMes, iAno,
                                           "p.CodVen = @Codigo AND p.ProntoParaComissoes = 1 AND p.dtComVend IS NULL", sCodVen).Rows
            Dim dAprovado As Double = TransformaEmDouble(r("ValorAprovado"))
            Dim dEmpresa As Double = ComissaoEmpresa(r)
            Dim dAgente As Double = TransformaEmDouble(r("vlComissaoAg"))
            Dim dPercAgente As Double = If(dAprovado = 0, 0, dAgente * 100 / dAprovado)
            dt.Rows.Add(r("NumeroProcesso"), r("NomeTitular").ToString, r("NomeAgente").ToString, r("dtRecPagamento"),
                        TransformaEmDouble(r("resTabela")), dAprovado, dPercAgente, dEmpresa, dAgente, dEmpresa - dAgente,
                        0, 0, dEmpresa - dAgente)
        Next
        dt.AcceptChanges()
        Return dt
    End Function

    ''' <summary>
    ''' Confirms the lender commission of a proposal at dValor: its isi_ccfinanceiras movement is
    ''' corrected (or written, when it has none) and the proposal is marked ready for commissions.
    ''' </summary>
    Public Sub Comissoes_Empresa_Gravar(ByVal iSector As Integer, ByVal iProposta As Integer, ByVal dValor As Double)
        Dim dt As DataTable = Consulta("SELECT p.comissaoFinanceira_reg, d.CodFinanceira FROM isi_processo p INNER JOIN isi_pedidos d ON p.PedidoSeleccionado = d.Reg_id" _
                                       & " WHERE (p.Sector_Id = @Sector) AND (p.NumeroProcesso = @Proposta)", "@Sector", iSector, "@Proposta", iProposta)
        If dt.Rows.Count = 0 Then Exit Sub

        Dim iReg As Integer = Comissoes_Empresa_Gravar(TransformaEmInteiro(dt.Rows(0)("comissaoFinanceira_reg")), iSector, iProposta, dValor,
                                                       dt.Rows(0)("CodFinanceira").ToString)
        Executa("UPDATE isi_processo SET comissaoFinanceira_reg = @Reg, ProntoParaComissoes = 1 WHERE (Sector_Id = @Sector) AND (NumeroProcesso = @Proposta)",
                "@Reg", iReg, "@Sector", iSector, "@Proposta", iProposta)
    End Sub

    ''' <summary>
    ''' Writes the lender commission movement ("C" in isi_ccfinanceiras): a new one when iReg is 0, else
    ''' movement iReg gets the new value. Returns its Reg_Id (0 when it could not be written).
    ''' </summary>
    Public Function Comissoes_Empresa_Gravar(ByVal iReg As Integer, ByVal iSector As Integer, ByVal iProposta As Integer,
                                             ByVal dValor As Double, ByVal sCodFinanceira As String) As Integer
        If iReg <> 0 Then
            Executa("UPDATE isi_ccfinanceiras SET Valor = @Valor WHERE (Reg_Id = @Reg)", "@Valor", dValor, "@Reg", iReg)
            Return iReg
        End If
        Return TransformaEmInteiro(Executa("INSERT INTO isi_ccfinanceiras (Sector_Id, Processo, dtMov, Documento, NumDoc, Descricao, Valor, Sentido, CodFinac)" _
                                           & " VALUES (@Sector, @Proposta, @Data, N'Comissão', N'', @Descricao, @Valor, N'C', @CodFinac); SELECT SCOPE_IDENTITY()",
                                           "@Sector", iSector, "@Proposta", iProposta, "@Data", Now.Date,
                                           "@Descricao", "Comissão da proposta " & iProposta, "@Valor", dValor, "@CodFinac", sCodFinanceira))
    End Function

    ''' <summary>Records the sales point's commission on the proposal (its movement is written apart).</summary>
    Public Sub Comissoes_Agente_Gravar(ByVal iSector As Integer, ByVal iProposta As Integer, ByVal dValor As Double)
        Executa("UPDATE isi_processo SET vlComissaoAg = @Valor, dtProcComissao = @Data WHERE (Sector_Id = @Sector) AND (NumeroProcesso = @Proposta)",
                "@Valor", dValor, "@Data", Now.Date, "@Sector", iSector, "@Proposta", iProposta)
    End Sub

    ''' <summary>
    ''' Records the commercial's commission on the proposal and its "C" movement in isi_ccVendedor; a
    ''' proposal whose commercial commission is already recorded is left as it is.
    ''' </summary>
    Public Sub Comissoes_Comerciais_Gravar(ByVal iSector As Integer, ByVal iProposta As Integer, ByVal dValor As Double,
                                           ByVal sDescricao As String, ByVal sCodVen As String)
        Dim dt As DataTable = Consulta("SELECT dtComVend FROM isi_processo WHERE (Sector_Id = @Sector) AND (NumeroProcesso = @Proposta)",
                                       "@Sector", iSector, "@Proposta", iProposta)
        If dt.Rows.Count = 0 OrElse Not IsDBNull(dt.Rows(0)("dtComVend")) Then Exit Sub

        Executa("UPDATE isi_processo SET ComVend = @Valor, dtComVend = @Data WHERE (Sector_Id = @Sector) AND (NumeroProcesso = @Proposta)",
                "@Valor", dValor, "@Data", Now.Date, "@Sector", iSector, "@Proposta", iProposta)
        Executa("INSERT INTO isi_ccVendedor (Sector_Id, Processo, dtMov, Documento, NumDoc, Descricao, Valor, Sentido, CodVen)" _
                & " VALUES (@Sector, @Proposta, @Data, N'', N'', @Descricao, @Valor, N'C', @CodVen)",
                "@Sector", iSector, "@Proposta", iProposta, "@Data", Now.Date, "@Descricao", sDescricao, "@Valor", dValor, "@CodVen", sCodVen)
    End Sub

    ''' <summary>
    ''' Writes a sales-point movement in isi_movFinanceiros: a new one when iReg is 0, else movement iReg is
    ''' overwritten. Returns its Reg_Id.
    ''' </summary>
    Public Function MovimentosFinanceiros_Adicionar(ByVal iReg As Integer, ByVal dData As Date, ByVal sDocumento As String, ByVal sNumDoc As String,
                                                    ByVal iSector As Integer, ByVal iProcesso As Integer, ByVal sDescricao As String, ByVal dValor As Double,
                                                    ByVal sSentido As String, ByVal sCodAgente As String, ByVal sCodFinac As String) As Integer
        Dim aParametros() As Object = {"@Reg", iReg, "@Data", dData, "@Documento", sDocumento, "@NumDoc", sNumDoc, "@Sector", iSector,
                                       "@Processo", iProcesso, "@Descricao", sDescricao, "@Valor", dValor, "@Sentido", sSentido,
                                       "@CodAgente", sCodAgente, "@CodFinac", sCodFinac}
        If iReg <> 0 Then
            Executa("UPDATE isi_movFinanceiros SET Data = @Data, Documento = @Documento, NumDoc = @NumDoc, Sector_Id = @Sector, Processo = @Processo," _
                    & " Descricao = @Descricao, Valor = @Valor, Sentido = @Sentido, CodAgente = @CodAgente, CodFinac = @CodFinac WHERE (Reg_Id = @Reg)", aParametros)
            Return iReg
        End If
        Return TransformaEmInteiro(Executa("INSERT INTO isi_movFinanceiros (Data, Documento, NumDoc, Sector_Id, Processo, Descricao, Valor, Sentido, CodAgente, CodFinac)" _
                                           & " VALUES (@Data, @Documento, @NumDoc, @Sector, @Processo, @Descricao, @Valor, @Sentido, @CodAgente, @CodFinac); SELECT SCOPE_IDENTITY()",
                                           aParametros))
    End Function

    ''' <summary>The lender's name, or "" when the code does not exist.</summary>
    Public Function Financeiras_Validar(ByVal sCodigo As String) As String
        Return New Cl_validacoes().DescricaoFinanceiras_Get(sCodigo).ToString
    End Function

    ''' <summary>The sales point's name, or "" when the code does not exist.</summary>
    Public Function Agentes_Validar(ByVal sCodigo As String) As String
        Return New Cl_validacoes().DescricaoAgente_Get(sCodigo).ToString
    End Function

    ''' <summary>The commercial's name, or "" when the code does not exist.</summary>
    Public Function Comerciais_Validar(ByVal sCodigo As String) As String
        Return New Cl_validacoes().DescricaoComercial_Get(sCodigo).ToString
    End Function

    ''' <summary>
    ''' The proposals of a sector with payment received and Estado up to 100, whose date column sCampo
    ''' falls in the month, narrowed by sFiltro (which may use @Codigo).
    ''' </summary>
    Private Function Propostas(ByVal iSector As Integer, ByVal sCampo As String, ByVal iMes As Integer, ByVal iAno As Integer,
                               ByVal sFiltro As String, ByVal sCodigo As String) As DataTable
        Return Consulta("SELECT p.NumeroProcesso, p.CodFinanceira, p.CodAgente, p.dtRecPagamento, p.vlComissaoAg, d.ValorAprovado, d.resTabela," _
                        & " cf.Valor AS ComissaoEmpresa, e.Nome AS NomeTitular, a.Nome AS NomeAgente, a.Percentagem" _
                        & " FROM isi_processo p INNER JOIN isi_pedidos d ON p.PedidoSeleccionado = d.Reg_id" _
                        & " LEFT OUTER JOIN isi_ccfinanceiras cf ON p.comissaoFinanceira_reg = cf.Reg_Id" _
                        & " LEFT OUTER JOIN isi_entidades e ON p.Nif = e.NIF" _
                        & " LEFT OUTER JOIN isi_agente a ON p.CodAgente = a.CodAgente" _
                        & " WHERE (p.Sector_Id = @Sector) AND (p.Estado <= 100) AND NOT (p.dtRecPagamento IS NULL)" _
                        & " AND (MONTH(p." & sCampo & ") = @Mes) AND (YEAR(p." & sCampo & ") = @Ano) AND " & sFiltro _
                        & " ORDER BY p.NumeroProcesso",
                        "@Sector", iSector, "@Mes", iMes, "@Ano", iAno, "@Codigo", sCodigo)
    End Function

    ''' <summary>The lender commission: its movement's value, or resTabela % of the approved amount.</summary>
    Private Function ComissaoEmpresa(ByVal r As DataRow) As Double
        If Not IsDBNull(r("ComissaoEmpresa")) Then Return TransformaEmDouble(r("ComissaoEmpresa"))
        Return TransformaEmDouble(r("resTabela")) * TransformaEmDouble(r("ValorAprovado")) / 100
    End Function

    Private Function Comando(ByVal cn As SqlConnection, ByVal sSql As String, ByVal aParametros() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sSql, cn)
        For i As Integer = 0 To aParametros.Length - 2 Step 2
            cmd.Parameters.AddWithValue(CStr(aParametros(i)), If(aParametros(i + 1), DBNull.Value))
        Next
        Return cmd
    End Function

    Private Function Consulta(ByVal sSql As String, ByVal ParamArray aParametros() As Object) As DataTable
        Dim dt As New DataTable
        Try
            Using cn As New SqlConnection(mySession.ConnectionString), da As New SqlDataAdapter(Comando(cn, sSql, aParametros))
                da.Fill(dt)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Comissões")
            Call New cl_Logs().Log_inserir("Erro em Comissões - " & ex.Message.ToString)
        End Try
        Return dt
    End Function

    ''' <summary>Runs the statement; returns the first value it selects (Nothing when it selects none or fails).</summary>
    Private Function Executa(ByVal sSql As String, ByVal ParamArray aParametros() As Object) As Object
        Try
            Using cn As New SqlConnection(mySession.ConnectionString)
                cn.Open()
                Return Comando(cn, sSql, aParametros).ExecuteScalar()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Comissões")
            Call New cl_Logs().Log_inserir("Erro em Comissões - " & ex.Message.ToString)
            Return Nothing
        End Try
    End Function

End Class
