''' <summary>
''' Performs early settlement of one proposal, identified by sector and number. The caller sets the
''' write-only properties first and then calls Liquidar. Liquidar reads the proposal's commission
''' row through GetComissoesPagas. If that commission is recent, it shows frmLiqAntecipada so the
''' user can confirm the amounts to reverse. AplicarExtornos then gathers one UPDATE and up to three
''' debit INSERTs into a list and runs them in a single transaction. Sector_Id and Numero must be
''' set before Liquidar, because the lookup, the update and every insert filter or key on them.
''' </summary>
Public Class cl_LiquidacaoAntecipada
    'propriedades para controlse de erros
    Public Event Errro As EventHandler
    'private integer
    Private myiSector As Integer
    Private myiNumero As Integer
    'private string
    Private mysNomeSector As String
    Private mysNomePreponente As String
    Private mysNomeAgente As String
    Private mysNomeComercial As String
    ''' <summary>
    ''' Both codes start empty, so if they are never set, the agent and salesperson debit rows are
    ''' written with an empty code.
    ''' </summary>
    Private mysAgenteCodigo As String = String.Empty
    Private mysComercialCodigo As String = String.Empty

    Public WriteOnly Property AgenteCodigo() As String
        Set(ByVal Value As String)
            mysAgenteCodigo = Value
        End Set
    End Property
    Public WriteOnly Property ComercialCodigo() As String
        Set(ByVal Value As String)
            mysComercialCodigo = Value
        End Set
    End Property

    Public WriteOnly Property Sector_Id() As Integer
        Set(ByVal Value As Integer)
            myiSector = Value
        End Set
    End Property
    Public WriteOnly Property Numero() As Integer
        Set(ByVal Value As Integer)
            myiNumero = Value
        End Set
    End Property
    'propriedades Strings
    Public WriteOnly Property Sector_Nome() As String
        Set(ByVal Value As String)
            mysNomeSector = Value
        End Set
    End Property
    Public WriteOnly Property preponente_Nome() As String
        Set(ByVal Value As String)
            mysNomePreponente = Value
        End Set
    End Property
    Public WriteOnly Property Agente_Nome() As String
        Set(ByVal Value As String)
            mysNomeAgente = Value
        End Set
    End Property
    Public WriteOnly Property Comercial_Nome() As String
        Set(ByVal Value As String)
            mysNomeComercial = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns True only when the transactional write succeeds. It returns False when no commission
    ''' row exists (nothing is written at all) or when the form is closed without confirming.
    ''' bDeOutroProcesso is passed through unchanged to set LiquidacaoComNovoContrato.
    ''' </summary>
    Public Function Liquidar(Optional ByVal bDeOutroProcesso As Boolean = False) As Boolean
        Dim tbEmpresaComissao As DataTable
        tbEmpresaComissao = GetComissoesPagas()
        Dim bResposta As Boolean = False
        Dim FrmLiquidacao As frmLiqAntecipada

        FrmLiquidacao = New frmLiqAntecipada

        ' GetComissoesPagas yields either zero or one row. With zero rows the process is not
        ' marked as settled, and the method returns False.
        If tbEmpresaComissao.Rows.Count = 1 Then
            ' DateDiff with DateInterval.Month counts calendar month boundaries crossed, not full
            ' elapsed months. A commission dated on the last day of a month, checked on the first
            ' day of the month after next, gives 2, even though barely more than one month has
            ' passed.
            Dim Prazo As Long = DateDiff(DateInterval.Month, CDate(tbEmpresaComissao.Rows(0).Item("EmpresaDataComissao")), Now.Date)
            ' Below 14 the user decides on reversals through the form. At 14 or more, the else
            ' branch settles the proposal with no reversal entries.
            If Prazo < 14 Then
                With FrmLiquidacao
                    .lb_Sector.Text = mysNomeSector
                    ' "###,###" inserts group separators, so number 12345 shows as 12,345 with the
                    ' separator of the current culture.
                    .lb_Proposta.Text = Format(CInt(myiNumero), "###,###")
                    .lb_Data.Text = Format(tbEmpresaComissao.Rows(0).Item("EmpresaDataComissao"), "dd/MM/yyyy")
                    .lb_Preponente.Text = mysNomePreponente
                    .lb_Agente.Text = mysNomeAgente
                    .lb_Comercial.Text = mysNomeComercial
                    .lb_financeira.Text = CStr(tbEmpresaComissao.Rows(0).Item("Financeira"))
                    ' The current commissions are shown with two decimals, for example 1500
                    ' becomes 1,500.00.
                    .lb_empresaComissao.Text = Format(TransformaEmDouble(tbEmpresaComissao.Rows(0).Item("EmpresaComissao")), "###,##0.00")
                    .lb_AgenteComissao.Text = Format(TransformaEmDouble(tbEmpresaComissao.Rows(0).Item("AgenteComissao")), "###,##0.00")
                    .lb_ComercialComissao.Text = Format(TransformaEmDouble(tbEmpresaComissao.Rows(0).Item("ComercialComissao")), "###,##0.00")
                    .ShowDialog()
                    ' Only iSaida = 1 counts as confirmation. Any other value leaves bResposta
                    ' False and writes nothing.
                    If .iSaida = 1 Then

                        ' Amounts come from the editable text boxes rather than the query, so the
                        ' user can change them. An amount of zero or less skips that debit entry
                        ' in AplicarExtornos.
                        Dim dEmpresa As Double = TransformaEmDouble(.tb_EmpresaEmpresa.Text)
                        Dim dAgente As Double = TransformaEmDouble(.tb_AgenteComissao.Text)
                        Dim dComercial As Double = TransformaEmDouble(.tb_ComercialComissao.Text)

                        ' The financeira code comes from the query row, while the agent and
                        ' salesperson codes come from the properties set by the caller.
                        bResposta = AplicarExtornos(dEmpresa, dAgente, dComercial, mysAgenteCodigo, CStr(tbEmpresaComissao.Rows(0).Item("Financeiracodigo")), mysComercialCodigo, bDeOutroProcesso)
                    End If
                End With
            Else
                ' All amounts are zero, so only the settlement UPDATE is queued. The empty codes
                ' are never used because no insert is built.
                bResposta = AplicarExtornos(0, 0, 0, "", "", "", bDeOutroProcesso)
            End If

        End If

        ' Disposed on every path, including when no row was found and the form was never shown.
        FrmLiquidacao.Dispose()
        Return bResposta
    End Function

    ''' <summary>
    ''' Joins isi_processo to the isi_ccfinanceiras entry referenced by comissaoFinanceira_reg for
    ''' the same sector and process, then to isi_financeiras for the name. It copies only the first
    ''' result row into a table with a fixed schema.
    ''' </summary>
    Private Function GetComissoesPagas() As DataTable
        Dim lstDouValores As New List(Of Double)
        Dim sSql As String = String.Empty
        Dim tbEmpresaComissao As DataTable
        Dim tbRetorno As New DataTable
        ' The columns are defined up front, so the names Liquidar reads exist even when the query
        ' returns nothing.
        tbRetorno.Columns.Add("DataFinanciamento", GetType(DateTime))
        tbRetorno.Columns.Add("Financeira", GetType(String))
        tbRetorno.Columns.Add("Financeiracodigo", GetType(String))
        tbRetorno.Columns.Add("EmpresaComissao", GetType(Double))
        tbRetorno.Columns.Add("EmpresaDataComissao", GetType(DateTime))
        tbRetorno.Columns.Add("AgenteComissao", GetType(Double))
        tbRetorno.Columns.Add("AgenteDataComissao", GetType(DateTime))
        tbRetorno.Columns.Add("ComercialComissao", GetType(Double))
        tbRetorno.Columns.Add("ComercialDataComissao", GetType(DateTime))

        sSql = "Select  isi_processo.Sector_id As Sector, "
        sSql &= " isi_processo.NumeroProcesso As Numero, "
        sSql &= "isi_processo.vlComissaoAg As ComissaoAgente, "
        sSql &= "isi_processo.dtProcComissao As DataComissaoAgente,"
        sSql &= " isi_processo.ComVend AS ComissaoComercial, "
        sSql &= " isi_processo.dtComVend As DataComissaoComercial, "
        sSql &= " isi_ccfinanceiras.Valor As ComissaoEmpresa, "
        sSql &= " isi_ccfinanceiras.dtMov As DataComissaoEmpresa,"
        sSql &= " isi_ccfinanceiras.CodFinac, "
        sSql &= "isi_financeiras.Nome,  "
        sSql &= " isi_processo.DataFinanciamento"
        sSql &= " From isi_processo INNER Join isi_ccfinanceiras On isi_processo.comissaoFinanceira_reg = isi_ccfinanceiras.Reg_Id And isi_processo.Sector_id = isi_ccfinanceiras.Sector_Id And isi_processo.NumeroProcesso = isi_ccfinanceiras.Processo INNER Join isi_financeiras On isi_ccfinanceiras.CodFinac = isi_financeiras.CodFinanceira "
        ' myiNumero and myiSector are Integers, so concatenating them produces plain numeric
        ' literals in the SQL.
        sSql &= " Where (isi_processo.NumeroProcesso = " & myiNumero & ") "
        sSql &= " And (isi_processo.Sector_id = " & myiSector & ")"
        tbEmpresaComissao = New Geral.AcessoDados With {.ConectionString = Variaveis.mySession.ConnectionString.ToString}.DataTable_Get(sSql)
        If tbEmpresaComissao.Rows.Count > 0 Then
            Dim Linha As DataRow
            Linha = tbRetorno.NewRow

            ' Only the first matching row is copied, and any further join matches are ignored.
            ' DBNull values are carried over as they are.
            Linha("DataFinanciamento") = tbEmpresaComissao.Rows(0).Item("DataFinanciamento")
            Linha("Financeira") = tbEmpresaComissao.Rows(0).Item("Nome")
            Linha("Financeiracodigo") = tbEmpresaComissao.Rows(0).Item("CodFinac")
            Linha("EmpresaComissao") = tbEmpresaComissao.Rows(0).Item("ComissaoEmpresa")
            Linha("EmpresaDataComissao") = tbEmpresaComissao.Rows(0).Item("DataComissaoEmpresa")
            Linha("AgenteComissao") = tbEmpresaComissao.Rows(0).Item("ComissaoAgente")
            Linha("AgenteDataComissao") = tbEmpresaComissao.Rows(0).Item("DataComissaoAgente")
            Linha("ComercialComissao") = tbEmpresaComissao.Rows(0).Item("ComissaoComercial")
            Linha("ComercialDataComissao") = tbEmpresaComissao.Rows(0).Item("DataComissaoComercial")
            tbRetorno.Rows.Add(Linha)

        End If

        Return tbRetorno
    End Function
    ''' <summary>
    ''' Builds every statement first and executes them together, so either all of them apply or none
    ''' do.
    ''' </summary>
    Private Function AplicarExtornos(ByVal dValorEmpresa As Double, ByVal dValorAgente As Double, _
                                     ByVal dValorComercial As Double, sAgenteCodigo As String, sFinanceiraCodigo As String,
                                     sComercialCodigo As String,
                                     bDeOutroProcesso As Boolean) As Boolean

        Dim sSql As String = String.Empty
        Dim sVal As String = "0"
        ' The same description and document text are used on every debit row, which ties them to
        ' this proposal number.
        Dim sDesc As String = "Estorno da proposta " & myiNumero
        Dim sDoc As String = "Estorno"
        Dim lstSql As New List(Of String)
        Dim AcDados As New Geral.AcessoDados With {.ConectionString = Variaveis.mySession.ConnectionString.ToString}

        ' liquidar o processo
        sSql = "UPDATE   isi_processo "
        ' GETDATE() takes the database server's clock, not the client's.
        sSql &= " SET  PropostaLiquidadaAntecipadamente =1, "
        sSql &= " DataLiquidacaoAntecipada = GETDATE(), "
        If bDeOutroProcesso Then
            sSql &= " LiquidacaoComNovoContrato = 1 "
        Else
            sSql &= " LiquidacaoComNovoContrato = 0 "
        End If

        sSql &= " WHERE        (NumeroProcesso = " & myiNumero & ") "
        sSql &= " And (Sector_Id = " & myiSector & ")"
        lstSql.Add(sSql)

        ' tirar a comissão da empresa
        sVal = Replace(Str(dValorEmpresa), ",", ".")
        ' Str always uses a period and a leading space for positive values: 1234.5 becomes "
        ' 1234.5", and Val reads it back as 1234.5, so the insert is queued.
        If Val(sVal) > 0 Then
            sSql = "INSERT INTO isi_ccfinanceiras"
            sSql &= "(Sector_Id, Processo, Valor, Descricao, CodFinac, Sentido, Documento, NumDoc, dtMov)"
            ' Sentido 'D' records a debit against the financeira. Single quotes in the code are
            ' doubled so they stay inside the N'' literal.
            sSql &= "VALUES  (" & myiSector & "," & myiNumero & ", " & sVal & ", N'" & sDesc & "', N'" & Replace(sFinanceiraCodigo, "'", "''") & "', N'D', N'" & sDoc & "', N'0', GETDATE())"
            lstSql.Add(sSql)
        End If

        'aplicar o extorno da comissão do agente

        If dValorAgente > 0 Then
            ' Same Str conversion as above. The positivity test here is made on the Double itself
            ' before conversion.
            sVal = Replace(Str(dValorAgente), ",", ".")
            ' The agent reversal row carries both the agent code and the financeira code.
            sSql = "INSERT INTO isi_movFinanceiros"
            sSql &= " (Sector_Id, Processo, Data, Valor, Descricao, CodAgente, CodFinac, Sentido, Documento, NumDoc)"
            sSql &= " VALUES  (" & myiSector & "," & myiNumero & ", GETDATE(), " & sVal & ", N'" & sDesc & "', N'" & Replace(sAgenteCodigo, "'", "''") & "', N'" & Replace(sFinanceiraCodigo, "'", "''") & "', N'D', N'" & sDoc & "', N'0')"
            lstSql.Add(sSql)
        End If

        If dValorComercial > 0 Then
            'aplicar o extorno da comissão do Comercial
            sVal = Replace(Str(dValorComercial), ",", ".")
            ' The salesperson reversal goes to its own current-account table, with CodVen set from
            ' the salesperson code.
            sSql = "INSERT INTO isi_ccVendedor"
            sSql &= " (Sector_Id, Processo, DtMov, Valor, Descricao, CodVen, Sentido, Documento, NumDoc)"
            sSql &= "VALUES(" & myiSector & "," & myiNumero & ", GETDATE()," & sVal & ", N'" & sDesc & "', N'" & Replace(sComercialCodigo, "'", "''") & "', N'D', N'" & sDoc & "', N'0')"
            lstSql.Add(sSql)
        End If
        ' The list always holds at least the UPDATE, which is always first. The transaction result
        ' becomes the function's return value.
        AplicarExtornos = AcDados.ExecutaSqlEmTransacao(lstSql)
        AcDados = Nothing
    End Function
End Class
