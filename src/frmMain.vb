' Acts as the MDI main window. On load it paints a background and fills the status bar from the
' shared session. It then disables menus for read-only users and opens the alerts panel as the
' first child. Most menu handlers do one of two things: they open a new child form with this
' window as MdiParent (and as myParent where the child is given it), or they pass a numeric report
' id to ExtrairMapa, which configures a Geral.Cristal2013 from the session and extracts the
' report. The child-window region hooks the MdiClient so each added child gets activation tracking
' and Leave handling, with its state kept in myFilhoActivo and myCaixasSuspensas; it relies on the
' handlers being attached in Load before any child is added.
Imports Geral

Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private m_ChildFormNumber As Integer


    ''' <summary>
    ''' Load order matters. Menu permissions are set before any child appears. The MdiClient
    ''' handlers are attached before the alerts panel gets its MdiParent: setting MdiParent adds the
    ''' form to the MdiClient's Controls and raises ControlAdded, so a child added earlier would get
    ''' no activation tracking or Leave hooks.
    ''' </summary>
    Private Sub MDIParent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The picture is looked up in the process's current directory, which can differ from the
        ' Application.StartupPath used for the report folder in ExtrairMapa. When the file is
        ' absent, the form keeps its designer background.
        Dim _fundos = IO.Directory.GetCurrentDirectory & "\fundo.jpeg"
        Dim _imgBack As Image

        If My.Computer.FileSystem.FileExists(_fundos) Then
            _imgBack = Image.FromFile(_fundos)
            Me.BackgroundImage = _imgBack

            Me.BackgroundImageLayout = ImageLayout.Stretch
        End If


        ' The four labels are shown one after another, so every label after the first carries its
        ' own " - " separator.
        StatusBarServidor.Text = "Servidor: " & mySession.Servidor.ToString

        StatusBarBaseDados.Text = " - Base de dados: " & mySession.NomeBaseDados.ToString

        StatusBarUserName.Text = " - Utilizador: " & mySession.User_Name.ToString

        StatusBarVersao.Text = " - Versão: " & My.Application.Info.Version.ToString

        st_lb_licenciamento.Text = "Licenciado a: " & mySession.LicenciadoA


        ActivaPermissoes()


        ' First throws InvalidOperationException when the form has no MdiClient, that is, when it
        ' is not an MDI container. Layout events on this MdiClient are what drive
        ' ConfirmaActivacao.
        Dim oMdi = Controls.OfType(Of MdiClient)().First()
        AddHandler oMdi.ControlAdded, AddressOf FilhoAdicionado
        AddHandler oMdi.Layout, AddressOf FilhosReordenados

        ' The alerts panel is the first child. AlertasToolStripMenuItem opens another instance
        ' rather than looking for this one.
        Dim _painelAlertas = New frmPainelAlertas
        _painelAlertas.MdiParent = Me

        _painelAlertas.Show()


    End Sub


    ''' <summary>
    ''' Opens a new process window on each call and never reuses an open one. MdiParent and myParent
    ''' are set before MostraProposta, so the form is already parented when it receives the proposal
    ''' and sector. Show is not called here.
    ''' </summary>
    Sub ChamaProposta(iProposta As Integer, sSector As String)
        Dim FormasAbertas = New frmProcesso

        FormasAbertas.MdiParent = Me
        FormasAbertas.myParent = Me

        FormasAbertas.MostraProposta(iProposta, sSector)

    End Sub

    ''' <summary>
    ''' Builds one report request. The report name comes from cl_DataAcess.Mapa_Get for the id, the
    ''' server, database, credentials and connection string come from mySession, and report files
    ''' are looked for in the Mapas folder under the executable's directory.
    ''' </summary>
    Sub ExtrairMapa(ByVal iMapa_Id As Integer)
        Dim NomeMapa As String = cl_DataAcess.Mapa_Get(iMapa_Id)

        Dim cMapa = New Geral.Cristal2013

        cMapa.NomeDoMapa = NomeMapa.ToString
        cMapa.SqlServidor = mySession.Servidor.ToString
        cMapa.SqlNomeBaseDados = mySession.NomeBaseDados
        cMapa.SqlUser = mySession.SqlUser.ToString
        cMapa.SqlPassword = mySession.SqlPassword.ToString
        cMapa.PercursoMapa = Application.StartupPath & "\Mapas\"

        cMapa.Connection = mySession.ConnectionString.ToString

        cMapa.JanelaMae = Me

        ' Only some ids receive free parameters, added in order. Id 20 gets an empty string and
        ' then the user id (two entries). Ids 60, 61 and 63 get four empty strings and then the
        ' user id (five entries). For example, ExtrairMapa(61) sends {"", "", "", "", user id},
        ' while ExtrairMapa(12) falls through the Select and sends none. In both lists the user id
        ' sits in the last position.
        Select Case iMapa_Id
            Case Is = 20
                cMapa.ParametrosLIvres.Add("")
                cMapa.ParametrosLIvres.Add(mySession.User_Id.ToString)
            Case Is = 60, 61, 63
                cMapa.ParametrosLIvres.Add("")
                cMapa.ParametrosLIvres.Add("")
                cMapa.ParametrosLIvres.Add("")
                cMapa.ParametrosLIvres.Add("")
                cMapa.ParametrosLIvres.Add(mySession.User_Id.ToString)

        End Select

        ' Extraction runs with this window as JanelaMae. The object is released right after, so
        ' nothing about the report is kept on this form.
        cMapa.ExtraiMapa()

        cMapa = Nothing

    End Sub

    ''' <summary>
    ''' Like the other maintenance openers, this creates a new instance per call. Only some of them
    ''' also set myParent.
    ''' </summary>
    Sub Manutencao_Agentes()
        Dim _manAgente = New FrmAgentes
        _manAgente.MdiParent = Me
        _manAgente.myParent = Me
        _manAgente.Show()
    End Sub


    Sub manutencao_Angariadores()
        Dim _manAngariador = New frmAngariadores
        _manAngariador.MdiParent = Me
        _manAngariador.Show()
    End Sub
    Sub Manutencao_CodigosPostais()
        Dim _manCP = New frmCodPostal
        _manCP.MdiParent = Me
        _manCP.Show()
    End Sub

    Sub manutencao_Configuracao()
        Dim _manConfiguracao = New frmConfiguracoes
        _manConfiguracao.MdiParent = Me
        _manConfiguracao.Show()
    End Sub


    ''' <summary>
    ''' sNif defaults to an empty string and is handed over unchanged as sEntraCodigo. The menu
    ''' handler calls this without an argument.
    ''' </summary>
    Sub Manutencao_Proponentes(Optional ByVal sNif As String = "")

        Dim _manProponentes = New FrmProponentes
        _manProponentes.MdiParent = Me
        _manProponentes.myParent = Me
        _manProponentes.sEntraCodigo = sNif
        _manProponentes.Show()


    End Sub

#Region "Ativar Permissões"

    ''' <summary>
    ''' Only level 0 is handled. It disables configuration, the objectives, agents and client
    ''' panels, utilities, four report menus, commissions and current accounts. Every other level
    ''' leaves the items as the designer set them, and nothing here enables items again.
    ''' </summary>
    Private Sub ActivaPermissoes()
        Select Case mySession.User_Nivel
            Case Is = 0 'Apenas Leitura
                Me.Menu_Configuração.Enabled = False
                PainelDeObjectivosToolStripMenuItem.Enabled = False
                Me.PainelDeAgentesToolStripMenuItem.Enabled = False
                Me.PainelDeClienteToolStripMenuItem.Enabled = False
                Me.menu_Utilitários.Enabled = False


                Me.menu_mapas_Comerciais.Enabled = False
                menu_mapas_Financeiras.Enabled = False
                menu_mapas_Comissoes.Enabled = False
                Me.menu_mapas_Agentes.Enabled = False

                Me.ComissoesToolStripMenuItem.Enabled = False
                Me.ContasCorrentesToolStripMenuItem.Enabled = False

        End Select


    End Sub

#End Region


    Private Sub AnáliseATRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnáliseATRToolStripMenuItem.Click
        ExtrairMapa(12)
    End Sub

    Private Sub AngariadoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AngariadoresToolStripMenuItem.Click
        Call manutencao_Angariadores()
    End Sub

    Private Sub AprovaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AprovaçãoToolStripMenuItem.Click
        ExtrairMapa(44)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        Call LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub ATRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATRToolStripMenuItem.Click
        Dim _frmAtr = New frmATR
        _frmAtr.MdiParent = Me
        _frmAtr.Show()
    End Sub

    Private Sub CapasDePropostaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CapasDePropostaToolStripMenuItem.Click
        ExtrairMapa(43)
    End Sub

    Private Sub CartaDeResponsabilidadeAgenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CartaDeResponsabilidadeAgenteToolStripMenuItem.Click
        ExtrairMapa(46)
    End Sub

    Private Sub CartaDeResponsabilidadeClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CartaDeResponsabilidadeClienteToolStripMenuItem.Click
        ExtrairMapa(47)
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Call LayoutMdi(MdiLayout.Cascade)
    End Sub

    ''' <summary>
    ''' MdiChildren returns an array copy, so closing children inside the loop does not disturb the
    ''' iteration. A child whose FormClosing cancels the close stays open.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Close all child forms of the parent.
        Dim ChildForm As Form
        For Each ChildForm In MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub ComerciaisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComerciaisToolStripMenuItem.Click
        Dim _frmComerciais = New FrmComerciais
        _frmComerciais.MdiParent = Me
        _frmComerciais.Show()
    End Sub

    ''' <summary>
    ''' Goes through the id 20 branch of ExtrairMapa, which adds the user id as the second free
    ''' parameter.
    ''' </summary>
    Private Sub ComerciaisToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_mapas_Comerciais.Click
        ExtrairMapa(20)
    End Sub

    Private Sub ComissõesComerciaisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComissõesComerciaisToolStripMenuItem.Click
        ExtrairMapa(53)
    End Sub

    Private Sub ComissõesDeAgenteDetalhadasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComissõesDeAgenteDetalhadasToolStripMenuItem.Click
        ExtrairMapa(52)
    End Sub

    Private Sub ComissõesDeAgenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComissõesDeAgenteToolStripMenuItem.Click
        ExtrairMapa(51)
    End Sub

    ''' <summary>
    ''' The three commission handlers differ only in ccTipo. It is set before Show, so the form
    ''' already has its type when it loads.
    ''' </summary>
    Private Sub ComissõesDeAgenteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComissõesDeAgenteToolStripMenuItem1.Click
        Dim _frmCom As New frmProcComissoes
        _frmCom.MdiParent = Me
        _frmCom.myParent = Me
        _frmCom.ccTipo = frmProcComissoes.tipo.Agentes
        _frmCom.Show()


    End Sub

    Private Sub ComissõesDeComerciaisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComissõesDeComerciaisToolStripMenuItem.Click
        Dim _frmCom As New frmProcComissoes
        _frmCom.MdiParent = Me
        _frmCom.myParent = Me
        _frmCom.ccTipo = frmProcComissoes.tipo.Comerciais

        _frmCom.Show()


    End Sub

    Private Sub ComissõesDeEmpresaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComissõesDeEmpresaToolStripMenuItem.Click
        Dim _frmCom As New frmProcComissoes
        _frmCom.MdiParent = Me
        _frmCom.myParent = Me
        _frmCom.ccTipo = frmProcComissoes.tipo.Empresa

        _frmCom.Show()

    End Sub

    Private Sub ConfiguraçõesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraçõesToolStripMenuItem.Click
        manutencao_Configuracao()
    End Sub

    Private Sub ContratoDePrestaçãoDeServiçõsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContratoDePrestaçãoDeServiçõsToolStripMenuItem.Click
        ExtrairMapa(48)
    End Sub

    Private Sub ControleDeAcessosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControleDeAcessosToolStripMenuItem.Click
        Dim _frmCon As New frmConsultaLog
        _frmCon.MdiParent = Me
        _frmCon.Show()
    End Sub

    ''' <summary>
    ''' Each click opens another alerts panel, even while the one opened at load is still present.
    ''' </summary>
    Private Sub AlertasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlertasToolStripMenuItem.Click
        Dim _painelAlertas = New frmPainelAlertas
        _painelAlertas.MdiParent = Me
        _painelAlertas.Show()
    End Sub
    Private Sub SQLServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SQLServerToolStripMenuItem.Click
        ' Shown modally with ShowDialog, so it is not an MDI child and FilhoAdicionado never hooks
        ' it.
        Dim _frmSql As New frmSqlServer
        _frmSql.ShowDialog(Me)
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub EMailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EMailToolStripMenuItem.Click

        ' Mail setup reads its settings from the session's configuration file path, and Configurar
        ' runs right away on that new object.
        Dim _mail As New Geral.Mail
        _mail.PercursoFicheiroConfiguracao = mySession.FicheiroIni.ToString
        _mail.Configurar()

    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same pattern as the commission handlers: frmContasCorrentes with ccTipo set before Show,
    ''' here for agents, then commercials and financial entities below.
    ''' </summary>
    Private Sub ExtractoDeContaDeAgentesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtractoDeContaDeAgentesToolStripMenuItem.Click

        Dim _ccAgente As New frmContasCorrentes
        _ccAgente.MdiParent = Me
        _ccAgente.myParent = Me
        _ccAgente.ccTipo = frmContasCorrentes.tipo.Agentes
        _ccAgente.Show()

    End Sub

    Private Sub ExtractoDeContaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtractoDeContaToolStripMenuItem.Click
        ExtrairMapa(10)
    End Sub

    Private Sub ExtratoDeContaDeComerciaisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtratoDeContaDeComerciaisToolStripMenuItem.Click

        Dim _ccAgente As New frmContasCorrentes
        _ccAgente.MdiParent = Me
        _ccAgente.myParent = Me
        _ccAgente.ccTipo = frmContasCorrentes.tipo.Comerciais
        _ccAgente.Show()

    End Sub

    Private Sub ExtratoDeContaDeFinanceirasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtratoDeContaDeFinanceirasToolStripMenuItem.Click
        Dim _ccAgente As New frmContasCorrentes
        _ccAgente.MdiParent = Me
        _ccAgente.myParent = Me
        _ccAgente.ccTipo = frmContasCorrentes.tipo.Financeiras

        _ccAgente.Show()

    End Sub

    Private Sub FichaDeAgenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FichaDeAgenteToolStripMenuItem.Click
        ExtrairMapa(11)
    End Sub

    Private Sub FinanceirasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinanceirasToolStripMenuItem.Click
        Dim _frmFinanceiras = New FrmFinanceiras
        _frmFinanceiras.MdiParent = Me
        _frmFinanceiras.Show()
    End Sub

    Private Sub FinanceirasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_mapas_Financeiras.Click
        ExtrairMapa(30)
    End Sub

    Private Sub FinanciamentosATerminarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinanciamentosATerminarToolStripMenuItem.Click
        ExtrairMapa(70)
    End Sub

    ''' <summary>
    ''' During a drag the background is centred at its own size. It is stretched again only at
    ''' ResizeEnd, so the picture is fitted to the window once per resize rather than at each
    ''' intermediate size.
    ''' </summary>
    Private Sub FrmMain_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        Me.BackgroundImageLayout = ImageLayout.Center
    End Sub

    Private Sub FrmMain_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Me.BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    Private Sub GeraçãoDeSenhaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeraçãoDeSenhaToolStripMenuItem.Click
        Dim _frmGeraKey As New FrmGeraKey
        _frmGeraKey.MdiParent = Me
        _frmGeraKey.Show()
    End Sub

    ''' <summary>
    ''' Any dialog result other than Cancel continues. The chosen file path and the fixed argument 5
    ''' go to Logotipo_Add, on a new AcessoDados built from the session connection string.
    ''' </summary>
    Private Sub InserirLogotipoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InserirLogotipoToolStripMenuItem.Click
        Dim fd As OpenFileDialog = New OpenFileDialog()

        fd.Filter = "JPEG|*.jpg|PNG|*.png"

        If fd.ShowDialog() <> DialogResult.Cancel Then

            Dim p_Acessos As New Geral.AcessoDados
            p_Acessos.ConectionString = mySession.ConnectionString.ToString

            p_Acessos.Logotipo_Add(fd.FileName, 5)

        End If
    End Sub

    Private Sub LiquidaçõesAntecipadasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiquidaçõesAntecipadasToolStripMenuItem.Click
        ExtrairMapa(64)
    End Sub

    Private Sub mapa_Perc_Lid_Antecidadas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mapa_Perc_Lid_Antecidadas.Click
        ExtrairMapa(65)
    End Sub

    Private Sub MapaDeProduçãoFinanciadaPorComercialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeProduçãoFinanciadaPorComercialToolStripMenuItem.Click
        ExtrairMapa(62)
    End Sub

    Private Sub MapaDeProduçãoFinanciadaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeProduçãoFinanciadaToolStripMenuItem.Click
        ExtrairMapa(61)
    End Sub

    Private Sub MapaDeProducaoLiquidadaAntecipadamente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeProducaoLiquidadaAntecipadamente.Click
        ExtrairMapa(63)
    End Sub

    Private Sub MapaDeProduçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeProduçãoToolStripMenuItem.Click
        ' Id 60, like 61 and 63 in the handlers above, takes the five-parameter branch of
        ' ExtrairMapa.
        ExtrairMapa(60)
    End Sub

    Private Sub Menu_Agentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Agentes.Click
        Manutencao_Agentes()
    End Sub

    Private Sub menu_CódigosPostais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_CódigosPostais.Click
        Manutencao_CodigosPostais()
    End Sub

    ''' <summary>
    ''' Menu_Mapa_Propostas and PropostasToolStripMenuItem both request report id 40.
    ''' </summary>
    Private Sub Menu_Mapa_Propostas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Mapa_Propostas.Click
        ExtrairMapa(40)
    End Sub

    Private Sub Menu_Pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Pesquisa.Click

        Dim _pesquisa = New frmPesquisa
        _pesquisa.MdiParent = Me
        _pesquisa.myParent = Me
        _pesquisa.Show()

    End Sub

    Private Sub Menu_proposta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_proposta.Click
        ' Opens an empty process window, unlike ChamaProposta, which passes a proposal to
        ' MostraProposta.
        Dim _processo As New frmProcesso
        _processo.MdiParent = Me
        _processo.myParent = Me

        _processo.Show()
    End Sub

    Private Sub MovimentosFinanceirosSemNúmeroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MovimentosFinanceirosSemNúmeroToolStripMenuItem.Click
        ExtrairMapa(71)
    End Sub

    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click

        Dim OpenFileDialog As OpenFileDialog = New OpenFileDialog()
        Dim strFileName As String

        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

        If OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            strFileName = OpenFileDialog.FileName


        End If
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Dim _frmPainelBordo = New frmPainelBordo
        _frmPainelBordo.MdiParent = Me
        _frmPainelBordo.Show()
    End Sub

    Private Sub PainelDeAgentesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PainelDeAgentesToolStripMenuItem.Click
        Dim _frmPainel = New frmPainelAgentes
        _frmPainel.MdiParent = Me
        _frmPainel.Show()
    End Sub

    Private Sub PainelDeClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PainelDeClienteToolStripMenuItem.Click
        Dim _frmPainel = New frmPainelCliente
        _frmPainel.MdiParent = Me
        _frmPainel.Show()
    End Sub

    Private Sub PainelDeObjectivosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PainelDeObjectivosToolStripMenuItem.Click

        Dim _frmObjectivos = New frmPainelObjectivos
        _frmObjectivos.MdiParent = Me
        _frmObjectivos.Show()

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ProcessosParaProcessamentoDeComissõesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessosParaProcessamentoDeComissõesToolStripMenuItem.Click
        ExtrairMapa(50)
    End Sub

    Private Sub PropornentesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropornentesToolStripMenuItem.Click
        Call Manutencao_Proponentes()


    End Sub

    Private Sub PropostasComercialAgenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropostasComercialAgenteToolStripMenuItem.Click
        ExtrairMapa(41)
    End Sub

    Private Sub PropostasRecusadasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropostasRecusadasToolStripMenuItem.Click
        ExtrairMapa(42)
    End Sub

    Private Sub PropostasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropostasToolStripMenuItem.Click
        ExtrairMapa(40)
    End Sub


    Private Sub RecToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecToolStripMenuItem.Click
        Dim _frmrec = New frmRec
        _frmrec.MdiParent = Me
        _frmrec.Show()
    End Sub

    Private Sub RecuperaçãoDePropostaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecuperaçãoDePropostaToolStripMenuItem.Click
        Dim _frm = New frmRecProp
        _frm.MdiParent = Me
        _frm.myParent = Me
        _frm.Show()
    End Sub

    Private Sub RecusaDePropostaFinanciadaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecusaDePropostaFinanciadaToolStripMenuItem.Click
        Dim _frm = New frmRecusaPropostaFinanciada
        _frm.MdiParent = Me
        _frm.myParent = Me
        _frm.Show()
    End Sub

    Private Sub RecusaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecusaToolStripMenuItem.Click
        ExtrairMapa(45)
    End Sub

    Private Sub RepartiçãoDeComissõesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepartiçãoDeComissõesToolStripMenuItem.Click
        ExtrairMapa(54)
    End Sub

    Private Sub RepartoçãoDeComissõesFornecedoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepartoçãoDeComissõesFornecedoresToolStripMenuItem.Click
        ExtrairMapa(55)
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SaveFileDialog As SaveFileDialog = New SaveFileDialog()

        SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

        If SaveFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim fileName = SaveFileDialog.FileName

        End If
    End Sub

    Private Sub SectorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectorToolStripMenuItem.Click
        Dim _frmSector = New frmSector
        _frmSector.MdiParent = Me
        _frmSector.Show()
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_mapas_Agentes.Click
        StatusStrip.Visible = menu_mapas_Agentes.Checked
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Call LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Call LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TipoDeFinanciamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoDeFinanciamentoToolStripMenuItem.Click
        Dim _frm = New FrmTipoFinanciamento
        _frm.MdiParent = Me
        _frm.Show()
    End Sub

    Private Sub TipoDeProcessoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoDeProcessoToolStripMenuItem.Click
        Dim _frm = New FrmTipoProcesso
        _frm.MdiParent = Me
        _frm.Show()
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ExtrairMapa(1)
    End Sub


    Private Sub UtilizadoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UtilizadoresToolStripMenuItem.Click
        Dim _frm = New frmUtilizadores
        _frm.MdiParent = Me
        _frm.Show()
    End Sub

    Private Sub ProponentesFraudeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ProponentesFraudeToolStripMenuItem.Click
        Call ExtrairMapa(3)
    End Sub


    Private Sub HelpMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click, AboutToolStripMenuItem.Click
        ' frmAjuda is shown without MdiParent, so it is a top-level window outside the MdiClient
        ' hooks and activation tracking.
        Dim f = New frmAjuda

        f.Show()
    End Sub

#Region "Janelas filhas sob Mono"

    ' The child that last raised Activated and has not raised Deactivate since.
    Private myFilhoActivo As Form

    ''' <summary>
    ''' Runs for each form added to the MdiClient; assigning e.Control to a Form relies on the
    ''' MdiClient holding only forms. The lambdas capture oFilho, so each child updates the tracking
    ''' for itself. The Deactivate check keeps a late Deactivate from an older child from clearing
    ''' the entry of a child that has already raised Activated.
    ''' </summary>
    Private Sub FilhoAdicionado(ByVal sender As Object, ByVal e As ControlEventArgs)
        Dim oFilho As Form = e.Control
        AddHandler oFilho.Activated, Sub() myFilhoActivo = oFilho
        AddHandler oFilho.Deactivate, Sub() If myFilhoActivo Is oFilho Then myFilhoActivo = Nothing
        ' Leave hooks reach only the controls present when the child is added. Controls created
        ' later inside the child get no Filho_Leave.
        LigaSaidas(oFilho)
    End Sub

    ''' <summary>
    ''' Mono brings a child to the front (Windows menu, a click on it, another closed) without its
    ''' Activated, nor the Deactivate of the one it leaves, when this window already names it as its
    ''' ActiveControl. Once the activation is over, the front child that did not raise Activated
    ''' gets the pair, as on Windows.
    ''' </summary>
    Private Sub FilhosReordenados(ByVal sender As Object, ByVal e As LayoutEventArgs)
        ' Layout can fire several times while children reorder. BeginInvoke defers the check until
        ' the activation messages are processed, and the handle test keeps BeginInvoke from being
        ' called before the handle exists or after disposal. Surplus deferred calls find nothing
        ' to do in ConfirmaActivacao.
        If IsHandleCreated AndAlso Not IsDisposed Then BeginInvoke(New MethodInvoker(AddressOf ConfirmaActivacao))
    End Sub

    ''' <summary>
    ''' Compares the child actually in front with the one tracked through events. When they are the
    ''' same, or there is no child, nothing is raised.
    ''' </summary>
    Private Sub ConfirmaActivacao()
        Dim oFrente = ActiveMdiChild
        If oFrente Is Nothing OrElse oFrente Is myFilhoActivo Then Exit Sub
        ' The protected Form.OnDeactivate and OnActivated are called through reflection. This
        ' raises the events for every subscriber, including the FilhoAdicionado handlers that
        ' update myFilhoActivo.
        Dim Dispara = Sub(f As Form, sEvento As String) GetType(Form).GetMethod(sEvento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
        ' Deactivate goes first, as on Windows. Suppose A is tracked and B is brought forward
        ' silently: A.OnDeactivate clears myFilhoActivo, then B.OnActivated sets it to B, and the
        ' next Layout exits at the earlier check. A former child that is already disposed is
        ' skipped.
        If myFilhoActivo IsNot Nothing AndAlso Not myFilhoActivo.IsDisposed Then Dispara(myFilhoActivo, "OnDeactivate")
        Dispara(oFrente, "OnActivated")
    End Sub

    ''' <summary>
    ''' Mono leaves the box that holds the focus in an MDI child, and runs its Validating, whenever
    ''' this window activates that child again (the child shown, this window activated after a
    ''' message box). Windows checks a box only when the user leaves it. A move inside the child
    ''' names its new ActiveControl before the Leave, so a Leave while the child still names the box
    ''' comes from here: the box causes no validation until this activation is over, or until the
    ''' user really leaves it, whichever comes first.
    ''' </summary>
    Private Sub LigaSaidas(ByVal oControlo As Control)
        ' The recursion hooks the child form itself and every nested control, so containers raise
        ' Filho_Leave too. For a container, the ActiveControl walk ends at a control inside it, so
        ' it only ever takes the restoring branch.
        AddHandler oControlo.Leave, AddressOf Filho_Leave
        For Each c As Control In oControlo.Controls
            LigaSaidas(c)
        Next
    End Sub

    ''' <summary>
    ''' Holds exactly the controls whose CausesValidation this code turned off and has not yet
    ''' restored. Removing a control from the set is what triggers its restore, so each suspension
    ''' is undone once.
    ''' </summary>
    Private ReadOnly myCaixasSuspensas As New HashSet(Of Control)

    Private Sub Filho_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Dim oCaixa As Control = sender
        ' Starts at the control's form and follows ActiveControl through nested containers down to
        ' the innermost control the form still names as focused.
        Dim oActivo As Control = oCaixa.FindForm()
        Do While TypeOf oActivo Is ContainerControl AndAlso CType(oActivo, ContainerControl).ActiveControl IsNot Nothing
            oActivo = CType(oActivo, ContainerControl).ActiveControl
        Loop
        ' A different innermost control means the user really moved away. A suspended box is
        ' restored at once; a box not in the set is left as it is.
        If oActivo IsNot oCaixa Then
            If myCaixasSuspensas.Remove(oCaixa) Then oCaixa.CausesValidation = True
        ElseIf oCaixa.CausesValidation Then
            oCaixa.CausesValidation = False
            myCaixasSuspensas.Add(oCaixa)
            ' The deferred call restores the box once the activation is over, unless the
            ' real-leave branch already removed it. In that case Remove returns False and this
            ' call does nothing.
            BeginInvoke(New MethodInvoker(Sub() If myCaixasSuspensas.Remove(oCaixa) Then oCaixa.CausesValidation = True))
        End If
    End Sub

#End Region

End Class
