' Drives a proposal/process screen on a Syncfusion ribbon form, and this part holds its main
' screen logic. Contract reports are produced by filling a Geral.Cristal2013 viewer with the
' report name from cl_DataAcess.Mapa_Get, the connection data from mySession, and process-number
' and sector parameter rows before running it. Approval emails go through cl_email, and
' configuration entry 2 decides whether the commercial or the first holder's address is used.
' Payments and costs are written through the shared oProc object from dtProveito and the cost
' grid. On load, oProc gets the session, preparaEcran creates the helpers, and LimpaEcran rebinds
' the combos, resets every field, sets myEstado to -1 and refreshes the toolbar.
Partial Public Class frmProcesso
    Inherits Syncfusion.Windows.Forms.Tools.RibbonForm

#Region "Emitir Contratos"

    ''' <summary>
    ''' Looks up report code 48, points the viewer at the session's server, database and
    ''' credentials, adds the two parameter rows, then runs the report. It returns True whatever
    ''' happens.
    ''' </summary>
    Private Function EmissaoContratos_Pessoal() As Boolean
        Dim myQuery As String = String.Empty
        '----
        Dim MinhaReportViewer As Geral.Cristal2013
        Dim oRow As DataRow
        ' The report code passed to Mapa_Get. The three contract methods in this region differ in
        ' the codes 46, 47 and 48, and in how they pass the process number.
        Dim mycodigo As Integer = 48
        myQuery = cl_DataAcess.Mapa_Get(mycodigo)

        '-----------------------------
        'Definir os parametros do mapa que vai ser chamado.
        MinhaReportViewer = New Geral.Cristal2013
        '----------------------- Definir os caminhos para acesso ao servidor dos dados
        With MinhaReportViewer
            '--parametros de acesso ao servidor
            .NomeDoMapa = myQuery.ToString
            .SqlServidor = mySession.Servidor.ToString
            .SqlNomeBaseDados = mySession.NomeBaseDados.ToString
            .SqlUser = mySession.SqlUser.ToString
            .SqlPassword = mySession.SqlPassword.ToString
            ' Report files are looked up in a Mapas folder next to the executable. The trailing
            ' backslash is part of the path.
            .PercursoMapa = Application.StartupPath + "\Mapas\"
            .Connection = mySession.ConnectionString.ToString
        End With
        '----adiciona os parametros a serem utilizados na query
        With MinhaReportViewer.Parametros
            '--parametros do mapa
            '--numero de processo
            oRow = .NewRow
            ' The parameter name is stored upper-cased, so the viewer receives the key
            ' "01NUMEROPROCESSO".
            oRow.Item("Parametro") = "01NumeroProcesso".ToUpper
            ' CInt makes the process number an integer here, and non-numeric text in tb_numero
            ' throws an InvalidCastException. After LimpaEcran the text is "0", which gives 0.
            oRow.Item("vNumero") = CInt(tb_numero.Text)
            .Rows.Add(oRow)

            oRow = Nothing
            '--Sector
            oRow = .NewRow
            oRow.Item("Parametro") = "02Sector".ToUpper
            ' SelectedValue is the "Código" column of the sector list that LimpaEcran binds to
            ' cb_Setor.
            oRow.Item("vNumero") = cb_Setor.SelectedValue
            .Rows.Add(oRow)

        End With

        ' Runs only after both parameter rows are in Parametros, so the report sees the process
        ' number and the sector.
        MinhaReportViewer.ExecutaMapa()

        Return True
    End Function

    ''' <summary>
    ''' Same steps as the personal contract, but with report code 47. The process number goes in as
    ''' the raw text of tb_numero, not converted with CInt.
    ''' </summary>
    Private Function EmissaoContratos_Responsabilidade_Agente() As Boolean
        Dim myQuery As String = String.Empty
        '----
        Dim MinhaReportViewer As Geral.Cristal2013
        Dim oRow As DataRow
        Dim mycodigo As Integer = 47
        myQuery = cl_DataAcess.Mapa_Get(mycodigo)

        '-----------------------------
        'Definir os parametros do mapa que vai ser chamado.
        MinhaReportViewer = New Geral.Cristal2013
        '----------------------- Definir os caminhos para acesso ao servidor dos dados
        With MinhaReportViewer
            '--parametros de acesso ao servidor
            .NomeDoMapa = myQuery.ToString
            .SqlServidor = mySession.Servidor.ToString
            .SqlNomeBaseDados = mySession.NomeBaseDados.ToString
            .SqlUser = mySession.SqlUser.ToString
            .SqlPassword = mySession.SqlPassword.ToString
            .PercursoMapa = Application.StartupPath + "\Mapas\"
            .Connection = mySession.ConnectionString.ToString
        End With
        '----adiciona os parametros a serem utilizados na query
        With MinhaReportViewer.Parametros
            '--parametros do mapa
            '--numero de processo
            oRow = .NewRow
            oRow.Item("Parametro") = "01NumeroProcesso".ToUpper
            ' The text is stored as it stands, so any conversion is left to the DataRow column
            ' type.
            oRow.Item("vNumero") = tb_numero.Text
            .Rows.Add(oRow)

            oRow = Nothing
            '--Sector
            oRow = .NewRow
            oRow.Item("Parametro") = "02Sector".ToUpper
            oRow.Item("vNumero") = cb_Setor.SelectedValue
            .Rows.Add(oRow)

        End With

        MinhaReportViewer.ExecutaMapa()

        Return True
    End Function

    ''' <summary>
    ''' Same steps as the agent version with report code 46. The two are called back to back for
    ''' non-personal processes.
    ''' </summary>
    Private Function EmissaoContratos_Responsabilidade_Cliente() As Boolean
        Dim myQuery As String = String.Empty
        '----
        Dim MinhaReportViewer As Geral.Cristal2013
        Dim oRow As DataRow
        Dim mycodigo As Integer = 46
        myQuery = cl_DataAcess.Mapa_Get(mycodigo)

        '-----------------------------
        'Definir os parametros do mapa que vai ser chamado.
        MinhaReportViewer = New Geral.Cristal2013
        '----------------------- Definir os caminhos para acesso ao servidor dos dados
        With MinhaReportViewer
            '--parametros de acesso ao servidor
            .NomeDoMapa = myQuery.ToString
            .SqlServidor = mySession.Servidor.ToString
            .SqlNomeBaseDados = mySession.NomeBaseDados.ToString
            .SqlUser = mySession.SqlUser.ToString
            .SqlPassword = mySession.SqlPassword.ToString
            .PercursoMapa = Application.StartupPath + "\Mapas\"
            .Connection = mySession.ConnectionString.ToString
        End With
        '----adiciona os parametros a serem utilizados na query
        With MinhaReportViewer.Parametros
            '--parametros do mapa
            '--numero de processo
            oRow = .NewRow
            oRow.Item("Parametro") = "01NumeroProcesso".ToUpper
            oRow.Item("vNumero") = tb_numero.Text
            .Rows.Add(oRow)

            oRow = Nothing
            '--Sector
            oRow = .NewRow
            oRow.Item("Parametro") = "02Sector".ToUpper
            oRow.Item("vNumero") = cb_Setor.SelectedValue
            .Rows.Add(oRow)

        End With

        MinhaReportViewer.ExecutaMapa()

        Return True
    End Function

    ''' <summary>
    ''' Picks the contract reports from the process type. "PES" prints the single personal contract,
    ''' and any other code prints the agent contract and then the client contract. The called
    ''' methods' results are ignored, and this method always returns True.
    ''' </summary>
    Private Function EmissaoDeContratos() As Boolean
        '--Definir a query a envar ao servidor

        Dim myQuery As String = String.Empty
        '---------------------------------------
        If cb_Processo.SelectedValue = "PES" Then
            EmissaoContratos_Pessoal()
        Else
            EmissaoContratos_Responsabilidade_Agente()
            EmissaoContratos_Responsabilidade_Cliente()
        End If

        Return True
    End Function

#End Region

#Region "Envio Emails"

    ''' <summary>
    ''' Sends the approval email. The recipient depends on configuration entry 2, a blank address
    ''' stops with a critical message, and the outcome of eMail_Enviar is reported to the user.
    ''' </summary>
    Private Sub EnviarEmail_Aprovacao()
        Dim mymensagem As String = String.Empty
        Dim myEmail As String = String.Empty


        '----------------------------------------------------
        If tb_CondicaoAprovacao.Text.Trim > "" Then
            mymensagem = ""
        End If

        Dim oMail As New cl_email

        Dim oCfg As New cl_Configuracao
        ' Ler(2) reads configuration entry 2. Only the exact string "1" selects the commercial
        ' address, and every other value, including blank, falls to the first holder's personal
        ' address.
        Dim mybookMark As String = oCfg.Ler(2)  'Mail program.
        'Comercial----------------------
        If mybookMark = "1" Then
            myEmail = oProc.eMailComercial_Get(tb_Comercial.Text.ToString)
        Else
            myEmail = oProc.eMailPessoal_Get(tb_Titular_1.Text.ToString)
        End If
        ' Stops before any send attempt when no address was found, so eMail_Enviar is never called
        ' with a blank recipient.
        If myEmail.Trim = "" Then
            MsgBox("Não existe endereço de email", MsgBoxStyle.Critical, "Envio de email")
            Exit Sub
        End If
        ' The subject-like argument joins the sector shown and the process number with a slash, so
        ' a sector displayed as X and number 125 give "X/125". The 3 and the "Aprovação" label are
        ' what set this call apart from the conditional one, which passes 2.
        If oMail.eMail_Enviar(myEmail, "", desc_Titular1.Text.ToString, cb_Setor.Text.ToString & "/" & tb_numero.Text, mymensagem, 3, "Aprovação") = True Then
            MsgBox("eMail enviado com suceso !", MsgBoxStyle.Information, "")
        Else
            MsgBox("Não foi possivel enviar o email!", MsgBoxStyle.Critical, "Envio de email")
        End If
    End Sub

    ''' <summary>
    ''' Conditional-approval counterpart of EnviarEmail_Aprovacao, with the same recipient choice
    ''' and the same blank-address exit. It differs in the message body, the numeric argument 2 and
    ''' its label.
    ''' </summary>
    Private Sub EnviarEmail_AprovacaoTemporaria()
        Dim mymensagem As String = String.Empty
        Dim myEmail As String = String.Empty

        '----------------------------------------------------
        If tb_CondicaoAprovacao.Text.Trim > "" Then
            ' The conditions typed in tb_CondicaoAprovacao become the message body, trimmed. For
            ' example, "  entrada 20%  " is sent as "Condições de aprovação: entrada 20%".
            mymensagem = "Condições de aprovação: " & tb_CondicaoAprovacao.Text.Trim
        End If

        Dim oMail As New cl_email

        Dim oCfg As New cl_Configuracao
        Dim mybookMark As String = oCfg.Ler(2)  'Mail program.
        'Comercial----------------------
        If mybookMark = "1" Then
            myEmail = oProc.eMailComercial_Get(tb_Comercial.Text.ToString)
        Else
            myEmail = oProc.eMailPessoal_Get(tb_Titular_1.Text.ToString)
        End If
        If myEmail.Trim = "" Then
            MsgBox("Não existe endereço de email", MsgBoxStyle.Critical, "Envio de email")
            Exit Sub
        End If
        If oMail.eMail_Enviar(myEmail, "", desc_Titular1.Text.ToString, cb_Setor.Text.ToString & "/" & tb_numero.Text, mymensagem, 2, "Aprovação Condicional") = True Then
            MsgBox("eMail enviado com suceso !", MsgBoxStyle.Information, "")
        Else
            MsgBox("Não foi possivel enviar o email!", MsgBoxStyle.Critical, "Envio de email")
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Persists the payment received and the cost grid. A payment above zero goes into dtProveito
    ''' and is written with Custos_Proveitos_Escrever, and the grid's table is then written with
    ''' Custos_Escrever when it has rows.
    ''' </summary>
    Private Sub EscreverCustos()
#Region " Escrever Proveitos "
        ' With a received value of zero or less, dtProveito is neither changed nor written.
        If tbcu_ValorRecebido.DecimalValue > 0 Then
            Dim oRowP As DataRow
            ' An empty table gets one new row that carries Reg_Id 0, the process number and the
            ' sector. When rows already exist, each one is overwritten with the payment fields,
            ' and its Reg_Id, Processo and Sector_Id stay as loaded.
            If dtProveito.Rows.Count = 0 Then
                oRowP = dtProveito.NewRow
                oRowP.Item("Reg_Id") = 0
                ' CInt throws if tb_numero does not hold a number.
                oRowP.Item("Processo") = CInt(tb_numero.Text)

                oRowP.Item("Sector_Id") = cb_Setor.SelectedValue
                oRowP.Item("Data") = dt_RecepcaoPagamento.Value
                oRowP.Item("Documento") = cb_TipoDoc.Text
                oRowP.Item("NumDoc") = Tb_NumeroDocumento.Text
                oRowP.Item("Descrição") = "Pagamento recebido"
                oRowP.Item("Valor") = tbcu_ValorRecebido.DecimalValue
                ' Both branches mark the entry with Sentido "C", so the stored direction is the
                ' same for new and updated rows.
                oRowP.Item("Sentido") = "C"
                dtProveito.Rows.Add(oRowP)
            Else
                For Each oRowP In dtProveito.Rows
                    oRowP.Item("Data") = dt_RecepcaoPagamento.Value
                    oRowP.Item("Documento") = cb_TipoDoc.Text
                    oRowP.Item("NumDoc") = Tb_NumeroDocumento.Text
                    oRowP.Item("Descrição") = "Pagamento recebido"
                    oRowP.Item("Valor") = tbcu_ValorRecebido.DecimalValue
                    oRowP.Item("Sentido") = "C"
                Next
            End If
            oProc.Custos_Proveitos_Escrever(dtProveito)
        End If

#End Region
        '-------------------------------------------------
        'Escrever custos
        dtCusto = gr_Custos.DataSource
        ' Custos_Escrever is called only when the grid table has rows. An empty grid causes no
        ' cost write.
        If dtCusto.Rows.Count > 0 Then
            oProc.Custos_Escrever(dtCusto)
        End If

    End Sub

    ''' <summary>
    ''' Activated clears myQueroSair, and Deactivate and Closing set it. The flag therefore reflects
    ''' whether the form has just lost focus or is closing.
    ''' </summary>
    Private Sub frmProcesso_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        myQueroSair = False
    End Sub

    Private Sub frmProcesso_Closed(sender As Object, e As EventArgs) Handles Me.Closed
    End Sub

    Private Sub frmProcesso_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        myQueroSair = True
        ' Leaving Cancel False lets every close request go through.
        e.Cancel = False
    End Sub

    Private Sub frmProcesso_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        myQueroSair = True
    End Sub

    ''' <summary>
    ''' Turns Enter into Tab so Enter moves to the next control. It relies on KeyPreview being set
    ''' in Load, and SuppressKeyPress stops the Enter from reaching the focused control.
    ''' </summary>
    Private Sub frmProcesso_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' KeyData must equal Keys.Enter exactly, so Shift+Enter or Ctrl+Enter pass through
        ' unchanged.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmProcesso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The width is the designer's (font 6 wide), scaled as the font scaled the controls.
        Me.Width = 1000 * CurrentAutoScaleDimensions.Width / 6
        Me.Height = 718

        ' Centres the form in the primary working area. With 1366 and 1167, the left is (1366 −
        ' 1167) / 2 = 99.5, and VB's conversion to Integer rounds that to 100.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2

        Me.Text = "Propostas"
        Me.WindowState = FormWindowState.Normal
        ' Required for frmProcesso_KeyDown to see Enter before the focused control does.
        Me.KeyPreview = True

        '--------- Trabalha sempre a mesma instanca  --------------------
        oProc.Sessao = mySession

        '------------------------------------------------------------------------------
        Call preparaEcran()
        ' Runs after oProc.Sessao is set and the helpers exist, because LimpaEcran stores the
        ' first sector in oProc.Sector_Id and binds lists that rely on mySession.
        Call LimpaEcran()

    End Sub

    ''' <summary>
    ''' Styles the ribbon and creates the list and validation helpers used by the screen.
    ''' </summary>
    Private Sub preparaEcran()
        FormataRibbon(Ribbon)
        oLista = New Cl_Listas
        oValida = New Cl_validacoes
    End Sub

    ''' <summary>
    ''' Lays out the screen. The panel sits under the ribbon with 10-pixel margins, and the button
    ''' row is along the bottom. Confirmar, Cancelar, Anular, the reference-date label and the date
    ''' control run left to right 10 apart, and Sair is right-aligned.
    ''' </summary>
    Private Sub frmProcesso_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        With Painel
            .Top = Me.Ribbon.Height + 10
            .Left = 10
            .Width = Me.Width - 20
            ' Leaves room for the ribbon, the button row and three 10-pixel gaps. With a client
            ' height of 680, a ribbon of 150 and a button of 30, the panel height is 680 − 210 =
            ' 470, so it ends at 160 + 470 = 630.
            .Height = Me.ClientSize.Height - (Me.Ribbon.Height + 30 + BtConfirmar.Height)
        End With

        '-----------------------------
        With BtConfirmar
            ' In the same example, the buttons start at 680 − 40 = 640, which leaves 10 pixels
            ' below the panel and 10 below the buttons.
            .Top = Me.ClientSize.Height - (.Height + 10)
            .Left = Me.Painel.Left
        End With
        With btCancelar
            .Top = Me.BtConfirmar.Top
            .Left = Me.BtConfirmar.Left + Me.BtConfirmar.Width + 10
        End With
        '----------------
        With btAnular
            .Top = Me.btCancelar.Top
            .Left = Me.btCancelar.Left + Me.btCancelar.Width + 10
        End With
        '----------------
        With lb_dataReferencia
            .Top = Me.btCancelar.Top
            .Left = Me.btAnular.Left + Me.btAnular.Width + 10
        End With
        '----------------
        With dt_DataReferencia
            .Top = Me.btCancelar.Top
            .Left = Me.lb_dataReferencia.Left + Me.lb_dataReferencia.Width + 10
        End With
        '-------------------
        With btSair
            .Top = Me.BtConfirmar.Top
            .Left = Me.ClientSize.Width - (Me.btSair.Width + 10)
        End With

        With TabControl
            ' Keeps the tab control's left offset as its right margin inside the panel too.
            .Width = Painel.Width - (2 * TabControl.Left)
            .Height = Painel.Height - (.Top + 10)
        End With
        With gr_Custos
            ' The cost grid stops 10 pixels short of PainelPagamento, which LimpaEcran docks to
            ' the right.
            .Width = Me.PainelPagamento.Left - 10
        End With
    End Sub

    Private Sub Resumo_Resize(sender As Object, e As EventArgs) Handles Resumo.Resize
        ' The approval on the right. On the left, on top the reason (refusal or withdrawal, one at
        ' a time) and the personal-credit payment; below them the notes.
        Dim iAltura As Integer = (Resumo.ClientSize.Height - 30) \ 2
        With gb_Aprovacao
            .Top = 10
            .Left = Resumo.ClientSize.Width - (.Width + 10)
            .Height = Resumo.ClientSize.Height - 20
        End With
        ' The personal-payment box keeps its own width and sits 10 pixels left of the approval
        ' box.
        gb_PagamentoPessoal.SetBounds(gb_Aprovacao.Left - (gb_PagamentoPessoal.Width + 10), 10, gb_PagamentoPessoal.Width, iAltura)
        ' The refusal and withdrawal boxes get identical bounds and overlap. Their visibility
        ' decides which one is seen.
        For Each oGrupo As GroupBox In {gb_ProcessoResusado, gb_DesistenciaTitular}
            oGrupo.SetBounds(10, 10, gb_PagamentoPessoal.Left - 20, iAltura)
        Next
        ' The notes box spans the full width left of the approval box, under the top row.
        gb_Observacoes.SetBounds(10, iAltura + 20, gb_Aprovacao.Left - 20, iAltura)
        ' Each of these holds only its text box (reason or notes), which fills it.
        For Each oGrupo As GroupBox In {gb_ProcessoResusado, gb_DesistenciaTitular, gb_Observacoes}
            For Each oTexto As Control In oGrupo.Controls
                ' Each child is sized so its left offset is repeated on the right and 7 pixels
                ' remain below it. A 300×180 client area with a text box at (6, 20) gives a box of
                ' 288×153.
                oTexto.Size = New Size(oGrupo.ClientSize.Width - 2 * oTexto.Left, oGrupo.ClientSize.Height - (oTexto.Top + 7))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Computes the company commission for the chosen financing request and saves it. It returns
    ''' the Long that Comissoes_Empresa_Gravar gives back.
    ''' </summary>
    Private Function GravaComissoes(ByVal ipedidoAprovado As Integer) As Long
        Dim oComissoes As New cl_Comissoes
        Dim totalCredito As Double
        Dim myTabelaFinanceira As String = String.Empty
        Dim dtTabela As DataTable = oProc.PedidoFinanciamento_Escolhido(ipedidoAprovado)

        ' Only the first row is read, and an empty result throws on Rows(0). The value is the
        ' percentage resTabela applied to ValorAprovado, so 5 and 10000 give 5 × 10000 / 100 =
        ' 500.
        totalCredito = (TransformaEmDouble(dtTabela.Rows(0).Item("resTabela")) * dtTabela.Rows(0).Item("ValorAprovado")) / 100
        myTabelaFinanceira = dtTabela.Rows(0).Item("CodFinanceira")

        ' Passes 0 as the first argument, the sector converted to an integer, the process number
        ' as text, the computed total and the financing table code.
        GravaComissoes = oComissoes.Comissoes_Empresa_Gravar(0, TransformaEmInteiro(cb_Setor.SelectedValue.ToString), tb_numero.Text, totalCredito, myTabelaFinanceira)
        dtTabela = Nothing
    End Function

    ''' <summary>
    ''' Puts the screen back to a new, empty process. It rebinds every combo to its list, clears or
    ''' zeroes every field, hides the approval, reason and payment boxes and the extra tabs, and
    ''' sets myEstado to -1 before refreshing the toolbar.
    ''' </summary>
    Private Sub LimpaEcran()
        Dim oSector As New cl_Sectores

        lb_Estado.Text = ""
        FichaTipoCredito = myTipoCredito.Normal
        '=========================  Setor =================================================
        With cb_Setor
            ' Only the sectors allowed by mySession.AcessoSectores are listed. Selecting index 0
            ' throws when that list is empty, and the same applies to the other combos below.
            .DataSource = oSector.Lista(mySession.AcessoSectores)
            .DisplayMember = "Descrição"
            .ValueMember = "Código"
            .SelectedIndex = 0
        End With
        ' Read right after index 0 is selected, so oProc starts on the first allowed sector.
        oProc.Sector_Id = cb_Setor.SelectedValue
        oSector = Nothing


        '==================== Tipo Processo ===========================
        Dim oSeg As New cl_TipoProcesso
        With cb_Processo
            .DataSource = oSeg.Lista
            .DisplayMember = "Descrição"
            .ValueMember = "Código"
            .SelectedIndex = 0
        End With
        oSeg = Nothing
        '-- Seguro----------------------------------------------------------------------
        Dim oSeguro As New cl_seguro
        With cb_seguro
            .DataSource = oSeguro.Lista
            .DisplayMember = "Descrição"
            .ValueMember = "Código"
            .SelectedIndex = 0
        End With
        oSeguro = Nothing
        '-- Combustivel-----------------------------------------------------------------
        Dim oBeneficio As New cl_Combustivel
        With cb_tipoCombunstivel
            .DataSource = oBeneficio.Lista
            .DisplayMember = "Descrição"
            .ValueMember = "Código"
            .SelectedIndex = 0
        End With
        oBeneficio = Nothing

        '----------------------------
        With Me.TabControl
            .Alignment = TabAlignment.Top
            .TabPanelBackColor = Color.White
            .BorderStyle = BorderStyle.FixedSingle
        End With
        With PainelPagamento
            .Top = 0
            .Dock = DockStyle.Right
            .BorderStyle = BorderStyle.None
        End With
        Lb_Setor.BorderStyle = BorderStyle.None


        lb_TipoProc.BorderStyle = BorderStyle.None

        '------- Numero e Data processo
        lb_Numero.BorderStyle = BorderStyle.None
        tb_numero.Text = "0"

        lb_DataAbertura.BorderStyle = BorderStyle.None


        With dt_DataAbertura
            .AllowNull = False
            .ShowUpDown = True
            .MonthCalendar.ShowFooter = False
            .Value = Now
        End With

        '-----------------
        lb_Comercial.BorderStyle = BorderStyle.None
        tb_Comercial.Text = ""
        desc_Comercial.Text = ""

        '-- Angariador-----------------------------------------------------------------
        lb_Angariador.BorderStyle = BorderStyle.None
        tb_Angariador.Text = ""
        desc_Angariador.Text = ""

        '--- Agente ------------------------------------------------------------------
        lb_Agente.BorderStyle = BorderStyle.None
        tb_Agente.Text = ""
        desc_Agente.Text = ""

        '------ marca
        lb_Marca.BorderStyle = BorderStyle.None
        tb_Marca.Text = ""

        lb_EntradaInicial.BorderStyle = BorderStyle.None
        tb_EntradaInicial.Text = 0

        '---
        lb_Tit1.BorderStyle = BorderStyle.None
        tb_Titular_1.Text = ""
        desc_Titular1.Text = ""

        lb_modelo.BorderStyle = BorderStyle.None
        tb_Modelo.Text = ""

        lb_valorCredito.BorderStyle = BorderStyle.None
        tb_valorCredito.Text = 0

        '----
        lb_Tit2.BorderStyle = BorderStyle.None
        tb_Titular_2.Text = ""
        desc_Titular2.Text = ""

        lb_matricula.BorderStyle = BorderStyle.None
        With mtb_Matricula
            .Text = ""
            .TextAlign = HorizontalAlignment.Center
            ' Three pairs of characters separated by two literal dashes make eight characters,
            ' which matches MaxLength 8.
            .Mask = ">AA->AA->AA"
            .MaxLength = 8
        End With

        lb_NumeroMeses.BorderStyle = BorderStyle.None
        tb_numeroMeses.Value = 0

        '---- 
        lb_Tit3.BorderStyle = BorderStyle.None
        tb_Titular_3.Text = ""
        desc_Titular3.Text = ""


        lb_ValorPvp.BorderStyle = BorderStyle.None
        tb_ValorPvp.Text = ""

        lb_mensalidade.BorderStyle = BorderStyle.None
        tb_Mensalidade.Text = ""

        '-- garantias e fiador
        lb_Fia1.BorderStyle = BorderStyle.None
        tb_Fia1.Text = ""
        desc_Fia1.Text = ""

        lb_ano.BorderStyle = BorderStyle.None
        tb_ano.Text = ""

        lb_fia2.BorderStyle = BorderStyle.None
        tb_Fia2.Text = ""
        desc_fia2.Text = ""
        '-------------------------------------------------------------------------------------------------------------------------
        lb_NumeroChassis.BorderStyle = BorderStyle.None
        tb_numerochassis.Text = ""
        lb_cilindadra.BorderStyle = BorderStyle.None
        tb_cilindrada.Text = ""
        lb_potencia.BorderStyle = BorderStyle.None
        tb_Potencia.Text = ""

        lb_subvencao.BorderStyle = BorderStyle.None
        tb_subvencao.DecimalValue = 0


        gb_ProcessoResusado.Visible = False
        gb_DesistenciaTitular.Visible = False


        tb_Observacoes.Text = ""
        lb_PedidoAprovado.BorderStyle = BorderStyle.None
        tb_PedidoAprovado.Text = ""
        desc_PedidoAprovado.Text = ""
        lb_CondicaoAprovacao.BorderStyle = BorderStyle.None
        tb_CondicaoAprovacao.Text = ""

        '----sem Borda-----------
        lb_DataAprovacao.BorderStyle = BorderStyle.None
        desc_DataAprovacao.BorderStyle = BorderStyle.None
        desc_DataAprovacao.Text = ""

        lb_Financeira.BorderStyle = BorderStyle.None
        desc_financeira.BorderStyle = BorderStyle.None
        desc_financeira.Text = ""

        lb_TipoFinanciamento.BorderStyle = BorderStyle.None
        desc_TipoFinanciamento.BorderStyle = BorderStyle.None
        desc_TipoFinanciamento.Text = ""

        lb_Tabela.BorderStyle = BorderStyle.None
        desc_tabela.BorderStyle = BorderStyle.None
        desc_tabela.Text = ""

        lb_ValorCreditoAprovado.BorderStyle = BorderStyle.None
        desc_ValorCreditoAprovado.BorderStyle = BorderStyle.None
        desc_ValorCreditoAprovado.Text = ""
        lb_ValorPvpAprovado.BorderStyle = BorderStyle.None
        tb_ComissaoAgente.IntegerValue = 0

        lb_EntradaAprovada.BorderStyle = BorderStyle.None
        desc_EntradaAprovada.BorderStyle = BorderStyle.None
        desc_EntradaAprovada.Text = ""

        lb_NumeroMesesAprovados.BorderStyle = BorderStyle.None
        desc_NumeroMesesAprovados.BorderStyle = BorderStyle.None
        desc_NumeroMesesAprovados.Text = ""

        tb_NumeroProcessoFinanceira.Text = ""


        lb_MensalidadeAprovada.BorderStyle = BorderStyle.None
        desc_MensalidadeAprovada.BorderStyle = BorderStyle.None
        desc_MensalidadeAprovada.Text = ""

        lb_DataFimProcesso.BorderStyle = BorderStyle.None
        With dt_DataFimProcesso
            .AllowNull = True
            .ShowUpDown = True
            .MonthCalendar.ShowFooter = False
        End With

        '------------------------------------------------------
        With dtRecMapa
            .AllowNull = True
            .Format = 2
            .ShowUpDown = True
        End With
        gb_Aprovacao.Visible = False


        lb_dataReferencia.BorderStyle = BorderStyle.None
        dt_DataReferencia.Value = Now
        'Frame Iva e servicos-------------
        lb_vIva.BorderStyle = BorderStyle.None
        ctb_Iva.DecimalValue = 0
        lb_vServico.BorderStyle = BorderStyle.None
        ctb_Servico.DecimalValue = 0
        lb_vTotal.BorderStyle = BorderStyle.None
        ctb_vTotal.DecimalValue = 0

        ' Set before ActivaToolbar so that the toolbar is refreshed with the reset state of -1.
        myEstado = -1
        Call ActivaToolbar()

        TabPage_Financiamento.TabVisible = False
        TabPage_Documentos.TabVisible = False
        TabPage_Custos.TabVisible = False

        gb_Aprovacao.Visible = False
        gb_ProcessoResusado.Visible = False
        gb_DesistenciaTitular.Visible = False
        gb_PagamentoPessoal.Visible = False

        lb_PedidoAprovado.ForeColor = Color.Black
        lb_CondicaoAprovacao.ForeColor = Color.Black
        lb_DataAprovacao.ForeColor = Color.Black
        lb_TipoFinanciamento.ForeColor = Color.Black
        lb_ValorCreditoAprovado.ForeColor = Color.Black
        lb_EntradaAprovada.ForeColor = Color.Black
        lb_NumeroMesesAprovados.ForeColor = Color.Black
        lb_MensalidadeAprovada.ForeColor = Color.Black
        lb_Financeira.ForeColor = Color.Black
        lb_Tabela.ForeColor = Color.Black
        lb_ValorPvpAprovado.ForeColor = Color.Black
        lb_NumeroProcessoFinanceira.ForeColor = Color.Black
        lb_DataFimProcesso.ForeColor = Color.Black
        ' With a single allowed sector there is nothing to choose, so the combo is locked and
        ' focus goes straight to the process number.
        If cb_Setor.Items.Count = 1 Then
            cb_Setor.Enabled = False
            tb_numero.Select()
        Else
            cb_Setor.Enabled = True
            cb_Setor.Select()
        End If

        Dim Comboadv As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
        Comboadv = cb_TipoDoc
        With Comboadv
            ' Clearing first keeps repeated calls from adding the four document types again.
            .Items.Clear()
            .Items.Add("Transferência")
            .Items.Add("Cheque")
            .Items.Add("Déb. Conta")
            .Items.Add("Créd. Conta")
            .SelectedIndex = 0
        End With
        dt_RecepcaoPagamento.Value = Date.Now
        Tb_NumeroDocumento.Text = ""
        tbcu_ValorRecebido.DecimalValue = 0

        DocTabStrip.Enabled = True

    End Sub

    ''' <summary>
    ''' Asks Cl_Listas.Agentes for an agent. When something comes back, it fills tb_Agente, focuses
    ''' it and sends Tab, so focus moves on as if the user had tabbed out. An empty result just
    ''' leaves focus on the box.
    ''' </summary>
    Private Sub Lista_Agente()
        Dim oAgent As New Cl_Listas
        Dim myName As String = oAgent.Agentes
        ' The test is true for any non-empty string, so a result of spaces still counts as a
        ' choice.
        If myName > "" Then
            tb_Agente.Text = myName.ToString
            tb_Agente.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Agente.Select()
        End If

    End Sub


End Class
