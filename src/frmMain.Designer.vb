<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropornentesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Agentes = New System.Windows.Forms.ToolStripMenuItem()
        Me.AngariadoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.menu_CódigosPostais = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Propostas = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_proposta = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContasCorrentesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtratoDeContaDeFinanceirasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtractoDeContaDeAgentesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtratoDeContaDeComerciaisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComissoesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComissõesDeEmpresaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComissõesDeAgenteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComissõesDeComerciaisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MovimentosFinanceirosSemNúmeroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ATRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MaillingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Pesquisa = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProponentesFraudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.menu_mapas_Agentes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtractoDeContaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.FichaDeAgenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.AnáliseATRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_mapas_Comerciais = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.menu_mapas_Financeiras = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropostasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Mapa_Propostas = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropostasComercialAgenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropostasRecusadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.CapasDePropostaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.AprovaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecusaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.CartaDeResponsabilidadeAgenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CartaDeResponsabilidadeClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContratoDePrestaçãoDeServiçõsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.PropostasLiquidadasAntecipadamenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LiquidaçõesAntecipadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.mapa_Perc_Lid_Antecidadas = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.menu_mapas_Comissoes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessosParaProcessamentoDeComissõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ComissõesDeAgenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComissõesDeAgenteDetalhadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ComissõesComerciaisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepartiçãoDeComissõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepartoçãoDeComissõesFornecedoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProduçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapaDeProduçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapaDeProduçãoFinanciadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapaDeProduçãoFinanciadaPorComercialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.MapaDeProducaoLiquidadaAntecipadamente = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.FinanciamentosATerminarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.PainelDeObjectivosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PainelDeAgentesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.PainelDeClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlertasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_Utilitários = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlteraçãoDeDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecuperaçãoDePropostaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecusaDePropostaFinanciadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisualizarProponenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CorriguirComissõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Configuração = New System.Windows.Forms.ToolStripMenuItem()
        Me.SectorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilizadoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TipoDeProcessoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoDeFinanciamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.FinanceirasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComerciaisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ControleDeAcessosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeraçãoDeSenhaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.EMailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SQLServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConfiguraçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InserirLogotipoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StatusServidor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusBarServidor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusBarBaseDados = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusBarUserName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusBarVersao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.st_lb_licenciamento = New Syncfusion.Windows.Forms.Tools.StatusStripLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.Menu_Propostas, Me.Menu_Pesquisa, Me.ViewMenu, Me.ToolsMenu, Me.menu_Utilitários, Me.Menu_Configuração, Me.WindowsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1370, 55)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PropornentesToolStripMenuItem, Me.Menu_Agentes, Me.AngariadoresToolStripMenuItem, Me.ToolStripSeparator3, Me.menu_CódigosPostais, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.FileMenu.Image = My.Resources.Resources.Documentacao_32x32
        Me.FileMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(66, 51)
        Me.FileMenu.Text = "&Ficheiros"
        Me.FileMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PropornentesToolStripMenuItem
        '
        Me.PropornentesToolStripMenuItem.Name = "PropornentesToolStripMenuItem"
        Me.PropornentesToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PropornentesToolStripMenuItem.Text = "Proponentes"
        '
        'Menu_Agentes
        '
        Me.Menu_Agentes.Name = "Menu_Agentes"
        Me.Menu_Agentes.Size = New System.Drawing.Size(162, 22)
        Me.Menu_Agentes.Text = "Pontos de Venda"
        '
        'AngariadoresToolStripMenuItem
        '
        Me.AngariadoresToolStripMenuItem.Name = "AngariadoresToolStripMenuItem"
        Me.AngariadoresToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.AngariadoresToolStripMenuItem.Text = "Angariadores"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(159, 6)
        '
        'menu_CódigosPostais
        '
        Me.menu_CódigosPostais.Name = "menu_CódigosPostais"
        Me.menu_CódigosPostais.Size = New System.Drawing.Size(162, 22)
        Me.menu_CódigosPostais.Text = "Códigos Postais"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(159, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'Menu_Propostas
        '
        Me.Menu_Propostas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_proposta, Me.ToolStripSeparator25, Me.ContasCorrentesToolStripMenuItem, Me.ComissoesToolStripMenuItem, Me.ToolStripSeparator26, Me.ATRToolStripMenuItem, Me.ToolStripSeparator27, Me.MaillingToolStripMenuItem})
        Me.Menu_Propostas.Image = CType(resources.GetObject("Menu_Propostas.Image"), System.Drawing.Image)
        Me.Menu_Propostas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Propostas.Name = "Menu_Propostas"
        Me.Menu_Propostas.Size = New System.Drawing.Size(100, 51)
        Me.Menu_Propostas.Text = "&Processamento"
        Me.Menu_Propostas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Menu_proposta
        '
        Me.Menu_proposta.Image = CType(resources.GetObject("Menu_proposta.Image"), System.Drawing.Image)
        Me.Menu_proposta.ImageTransparentColor = System.Drawing.Color.Black
        Me.Menu_proposta.Name = "Menu_proposta"
        Me.Menu_proposta.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.Menu_proposta.ShowShortcutKeys = False
        Me.Menu_proposta.Size = New System.Drawing.Size(165, 22)
        Me.Menu_proposta.Text = "Proposta"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(162, 6)
        '
        'ContasCorrentesToolStripMenuItem
        '
        Me.ContasCorrentesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExtratoDeContaDeFinanceirasToolStripMenuItem, Me.ExtractoDeContaDeAgentesToolStripMenuItem, Me.ExtratoDeContaDeComerciaisToolStripMenuItem})
        Me.ContasCorrentesToolStripMenuItem.Image = My.Resources.Resources.Custos_32x32
        Me.ContasCorrentesToolStripMenuItem.Name = "ContasCorrentesToolStripMenuItem"
        Me.ContasCorrentesToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ContasCorrentesToolStripMenuItem.Text = "Contas Correntes"
        '
        'ExtratoDeContaDeFinanceirasToolStripMenuItem
        '
        Me.ExtratoDeContaDeFinanceirasToolStripMenuItem.Name = "ExtratoDeContaDeFinanceirasToolStripMenuItem"
        Me.ExtratoDeContaDeFinanceirasToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ExtratoDeContaDeFinanceirasToolStripMenuItem.Text = "Extrato de Conta de Financeiras"
        '
        'ExtractoDeContaDeAgentesToolStripMenuItem
        '
        Me.ExtractoDeContaDeAgentesToolStripMenuItem.Name = "ExtractoDeContaDeAgentesToolStripMenuItem"
        Me.ExtractoDeContaDeAgentesToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ExtractoDeContaDeAgentesToolStripMenuItem.Text = "Extracto de Conta de Pontos de Venda"
        '
        'ExtratoDeContaDeComerciaisToolStripMenuItem
        '
        Me.ExtratoDeContaDeComerciaisToolStripMenuItem.Name = "ExtratoDeContaDeComerciaisToolStripMenuItem"
        Me.ExtratoDeContaDeComerciaisToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ExtratoDeContaDeComerciaisToolStripMenuItem.Text = "Extrato de Conta de Comerciais"
        '
        'ComissoesToolStripMenuItem
        '
        Me.ComissoesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComissõesDeEmpresaToolStripMenuItem, Me.ComissõesDeAgenteToolStripMenuItem1, Me.ComissõesDeComerciaisToolStripMenuItem, Me.ToolStripMenuItem1, Me.MovimentosFinanceirosSemNúmeroToolStripMenuItem})
        Me.ComissoesToolStripMenuItem.Image = My.Resources.Resources.budget_light
        Me.ComissoesToolStripMenuItem.Name = "ComissoesToolStripMenuItem"
        Me.ComissoesToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ComissoesToolStripMenuItem.Text = "Comissoes"
        '
        'ComissõesDeEmpresaToolStripMenuItem
        '
        Me.ComissõesDeEmpresaToolStripMenuItem.Image = My.Resources.Resources.Financiamento_32x321
        Me.ComissõesDeEmpresaToolStripMenuItem.Name = "ComissõesDeEmpresaToolStripMenuItem"
        Me.ComissõesDeEmpresaToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ComissõesDeEmpresaToolStripMenuItem.Text = "Comissões de Empresa"
        '
        'ComissõesDeAgenteToolStripMenuItem1
        '
        Me.ComissõesDeAgenteToolStripMenuItem1.Image = My.Resources.Resources.Financiamento_32x32
        Me.ComissõesDeAgenteToolStripMenuItem1.Name = "ComissõesDeAgenteToolStripMenuItem1"
        Me.ComissõesDeAgenteToolStripMenuItem1.Size = New System.Drawing.Size(272, 22)
        Me.ComissõesDeAgenteToolStripMenuItem1.Text = "Comissões de Ponto de Venda"
        '
        'ComissõesDeComerciaisToolStripMenuItem
        '
        Me.ComissõesDeComerciaisToolStripMenuItem.Image = My.Resources.Resources.Financiamento_32x32
        Me.ComissõesDeComerciaisToolStripMenuItem.Name = "ComissõesDeComerciaisToolStripMenuItem"
        Me.ComissõesDeComerciaisToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ComissõesDeComerciaisToolStripMenuItem.Text = "Comissões de Comerciais"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(269, 6)
        '
        'MovimentosFinanceirosSemNúmeroToolStripMenuItem
        '
        Me.MovimentosFinanceirosSemNúmeroToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.MovimentosFinanceirosSemNúmeroToolStripMenuItem.Name = "MovimentosFinanceirosSemNúmeroToolStripMenuItem"
        Me.MovimentosFinanceirosSemNúmeroToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.MovimentosFinanceirosSemNúmeroToolStripMenuItem.Text = "Movimentos financeiros sem número"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(162, 6)
        '
        'ATRToolStripMenuItem
        '
        Me.ATRToolStripMenuItem.Name = "ATRToolStripMenuItem"
        Me.ATRToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ATRToolStripMenuItem.Text = "ATR"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(162, 6)
        '
        'MaillingToolStripMenuItem
        '
        Me.MaillingToolStripMenuItem.Name = "MaillingToolStripMenuItem"
        Me.MaillingToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MaillingToolStripMenuItem.Text = "Mailling"
        Me.MaillingToolStripMenuItem.Visible = False
        '
        'Menu_Pesquisa
        '
        Me.Menu_Pesquisa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Menu_Pesquisa.Image = My.Resources.Resources.Procurar_32x32
        Me.Menu_Pesquisa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Pesquisa.Name = "Menu_Pesquisa"
        Me.Menu_Pesquisa.Size = New System.Drawing.Size(65, 51)
        Me.Menu_Pesquisa.Text = "&Pesquisa"
        Me.Menu_Pesquisa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.ProponentesFraudeToolStripMenuItem, Me.ToolStripSeparator13, Me.menu_mapas_Agentes, Me.menu_mapas_Comerciais, Me.ToolStripSeparator14, Me.menu_mapas_Financeiras, Me.PropostasToolStripMenuItem, Me.ToolStripSeparator15, Me.menu_mapas_Comissoes, Me.ProduçãoToolStripMenuItem, Me.ToolStripSeparator16, Me.FinanciamentosATerminarToolStripMenuItem})
        Me.ViewMenu.Image = My.Resources.Resources.Mapas_32x322
        Me.ViewMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(54, 51)
        Me.ViewMenu.Text = "&Mapas"
        Me.ViewMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Image = CType(resources.GetObject("ToolBarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ToolBarToolStripMenuItem.Text = "Proponentes"
        '
        'ProponentesFraudeToolStripMenuItem
        '
        Me.ProponentesFraudeToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.ProponentesFraudeToolStripMenuItem.Name = "ProponentesFraudeToolStripMenuItem"
        Me.ProponentesFraudeToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ProponentesFraudeToolStripMenuItem.Text = "Proponentes - Fraude"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(212, 6)
        '
        'menu_mapas_Agentes
        '
        Me.menu_mapas_Agentes.Checked = True
        Me.menu_mapas_Agentes.CheckOnClick = True
        Me.menu_mapas_Agentes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu_mapas_Agentes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExtractoDeContaToolStripMenuItem, Me.ToolStripSeparator17, Me.FichaDeAgenteToolStripMenuItem, Me.ToolStripSeparator18, Me.AnáliseATRToolStripMenuItem})
        Me.menu_mapas_Agentes.Image = CType(resources.GetObject("menu_mapas_Agentes.Image"), System.Drawing.Image)
        Me.menu_mapas_Agentes.Name = "menu_mapas_Agentes"
        Me.menu_mapas_Agentes.Size = New System.Drawing.Size(215, 22)
        Me.menu_mapas_Agentes.Text = "Pontos de Venda"
        '
        'ExtractoDeContaToolStripMenuItem
        '
        Me.ExtractoDeContaToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.ExtractoDeContaToolStripMenuItem.Name = "ExtractoDeContaToolStripMenuItem"
        Me.ExtractoDeContaToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ExtractoDeContaToolStripMenuItem.Text = "Extracto de Conta"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(201, 6)
        '
        'FichaDeAgenteToolStripMenuItem
        '
        Me.FichaDeAgenteToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.FichaDeAgenteToolStripMenuItem.Name = "FichaDeAgenteToolStripMenuItem"
        Me.FichaDeAgenteToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.FichaDeAgenteToolStripMenuItem.Text = "Ficha de Ponto de Venda"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(201, 6)
        '
        'AnáliseATRToolStripMenuItem
        '
        Me.AnáliseATRToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.AnáliseATRToolStripMenuItem.Name = "AnáliseATRToolStripMenuItem"
        Me.AnáliseATRToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AnáliseATRToolStripMenuItem.Text = "Análise ATR"
        '
        'menu_mapas_Comerciais
        '
        Me.menu_mapas_Comerciais.Image = My.Resources.Resources.Mapas_32x32
        Me.menu_mapas_Comerciais.Name = "menu_mapas_Comerciais"
        Me.menu_mapas_Comerciais.Size = New System.Drawing.Size(215, 22)
        Me.menu_mapas_Comerciais.Text = "Comerciais"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(212, 6)
        '
        'menu_mapas_Financeiras
        '
        Me.menu_mapas_Financeiras.Image = My.Resources.Resources.Mapas_32x32
        Me.menu_mapas_Financeiras.Name = "menu_mapas_Financeiras"
        Me.menu_mapas_Financeiras.Size = New System.Drawing.Size(215, 22)
        Me.menu_mapas_Financeiras.Text = "Financeiras"
        '
        'PropostasToolStripMenuItem
        '
        Me.PropostasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Mapa_Propostas, Me.PropostasComercialAgenteToolStripMenuItem, Me.PropostasRecusadasToolStripMenuItem, Me.ToolStripSeparator19, Me.CapasDePropostaToolStripMenuItem, Me.ToolStripSeparator20, Me.AprovaçãoToolStripMenuItem, Me.RecusaToolStripMenuItem, Me.ToolStripSeparator21, Me.CartaDeResponsabilidadeAgenteToolStripMenuItem, Me.CartaDeResponsabilidadeClienteToolStripMenuItem, Me.ToolStripSeparator22, Me.ContratoDePrestaçãoDeServiçõsToolStripMenuItem, Me.ToolStripSeparator29, Me.PropostasLiquidadasAntecipadamenteToolStripMenuItem})
        Me.PropostasToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.PropostasToolStripMenuItem.Name = "PropostasToolStripMenuItem"
        Me.PropostasToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.PropostasToolStripMenuItem.Text = "Propostas"
        '
        'Menu_Mapa_Propostas
        '
        Me.Menu_Mapa_Propostas.Image = My.Resources.Resources.Mapas_32x32
        Me.Menu_Mapa_Propostas.Name = "Menu_Mapa_Propostas"
        Me.Menu_Mapa_Propostas.Size = New System.Drawing.Size(283, 22)
        Me.Menu_Mapa_Propostas.Text = "Propostas"
        '
        'PropostasComercialAgenteToolStripMenuItem
        '
        Me.PropostasComercialAgenteToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.PropostasComercialAgenteToolStripMenuItem.Name = "PropostasComercialAgenteToolStripMenuItem"
        Me.PropostasComercialAgenteToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.PropostasComercialAgenteToolStripMenuItem.Text = "Propostas Comercial/Agente"
        '
        'PropostasRecusadasToolStripMenuItem
        '
        Me.PropostasRecusadasToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.PropostasRecusadasToolStripMenuItem.Name = "PropostasRecusadasToolStripMenuItem"
        Me.PropostasRecusadasToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.PropostasRecusadasToolStripMenuItem.Text = "Propostas Recusadas"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(280, 6)
        '
        'CapasDePropostaToolStripMenuItem
        '
        Me.CapasDePropostaToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.CapasDePropostaToolStripMenuItem.Name = "CapasDePropostaToolStripMenuItem"
        Me.CapasDePropostaToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.CapasDePropostaToolStripMenuItem.Text = "Capas de Proposta"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(280, 6)
        '
        'AprovaçãoToolStripMenuItem
        '
        Me.AprovaçãoToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.AprovaçãoToolStripMenuItem.Name = "AprovaçãoToolStripMenuItem"
        Me.AprovaçãoToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.AprovaçãoToolStripMenuItem.Text = "Fax Aprovação"
        '
        'RecusaToolStripMenuItem
        '
        Me.RecusaToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.RecusaToolStripMenuItem.Name = "RecusaToolStripMenuItem"
        Me.RecusaToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.RecusaToolStripMenuItem.Text = "Fax Recusa"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(280, 6)
        '
        'CartaDeResponsabilidadeAgenteToolStripMenuItem
        '
        Me.CartaDeResponsabilidadeAgenteToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.CartaDeResponsabilidadeAgenteToolStripMenuItem.Name = "CartaDeResponsabilidadeAgenteToolStripMenuItem"
        Me.CartaDeResponsabilidadeAgenteToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.CartaDeResponsabilidadeAgenteToolStripMenuItem.Text = "Carta de Responsabilidade Agente"
        '
        'CartaDeResponsabilidadeClienteToolStripMenuItem
        '
        Me.CartaDeResponsabilidadeClienteToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.CartaDeResponsabilidadeClienteToolStripMenuItem.Name = "CartaDeResponsabilidadeClienteToolStripMenuItem"
        Me.CartaDeResponsabilidadeClienteToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.CartaDeResponsabilidadeClienteToolStripMenuItem.Text = "Carta de Responsabilidade Cliente"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(280, 6)
        '
        'ContratoDePrestaçãoDeServiçõsToolStripMenuItem
        '
        Me.ContratoDePrestaçãoDeServiçõsToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.ContratoDePrestaçãoDeServiçõsToolStripMenuItem.Name = "ContratoDePrestaçãoDeServiçõsToolStripMenuItem"
        Me.ContratoDePrestaçãoDeServiçõsToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.ContratoDePrestaçãoDeServiçõsToolStripMenuItem.Text = "Contrato de Prestação de Serviços"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(280, 6)
        '
        'PropostasLiquidadasAntecipadamenteToolStripMenuItem
        '
        Me.PropostasLiquidadasAntecipadamenteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LiquidaçõesAntecipadasToolStripMenuItem, Me.ToolStripSeparator30, Me.mapa_Perc_Lid_Antecidadas})
        Me.PropostasLiquidadasAntecipadamenteToolStripMenuItem.Name = "PropostasLiquidadasAntecipadamenteToolStripMenuItem"
        Me.PropostasLiquidadasAntecipadamenteToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.PropostasLiquidadasAntecipadamenteToolStripMenuItem.Text = "Propostas Liquidadas Antecipadamente"
        '
        'LiquidaçõesAntecipadasToolStripMenuItem
        '
        Me.LiquidaçõesAntecipadasToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.LiquidaçõesAntecipadasToolStripMenuItem.Name = "LiquidaçõesAntecipadasToolStripMenuItem"
        Me.LiquidaçõesAntecipadasToolStripMenuItem.Size = New System.Drawing.Size(310, 22)
        Me.LiquidaçõesAntecipadasToolStripMenuItem.Text = "Liquidações Antecipadas"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(307, 6)
        '
        'mapa_Perc_Lid_Antecidadas
        '
        Me.mapa_Perc_Lid_Antecidadas.Image = My.Resources.Resources.Mapas_32x32
        Me.mapa_Perc_Lid_Antecidadas.Name = "mapa_Perc_Lid_Antecidadas"
        Me.mapa_Perc_Lid_Antecidadas.Size = New System.Drawing.Size(310, 22)
        Me.mapa_Perc_Lid_Antecidadas.Text = "% de Liquidações antecipadas por Financeira"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(212, 6)
        '
        'menu_mapas_Comissoes
        '
        Me.menu_mapas_Comissoes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProcessosParaProcessamentoDeComissõesToolStripMenuItem, Me.ToolStripSeparator23, Me.ComissõesDeAgenteToolStripMenuItem, Me.ComissõesDeAgenteDetalhadasToolStripMenuItem, Me.ToolStripSeparator24, Me.ComissõesComerciaisToolStripMenuItem, Me.RepartiçãoDeComissõesToolStripMenuItem, Me.RepartoçãoDeComissõesFornecedoresToolStripMenuItem})
        Me.menu_mapas_Comissoes.Image = My.Resources.Resources.Mapas_32x32
        Me.menu_mapas_Comissoes.Name = "menu_mapas_Comissoes"
        Me.menu_mapas_Comissoes.Size = New System.Drawing.Size(215, 22)
        Me.menu_mapas_Comissoes.Text = "Comissões"
        '
        'ProcessosParaProcessamentoDeComissõesToolStripMenuItem
        '
        Me.ProcessosParaProcessamentoDeComissõesToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.ProcessosParaProcessamentoDeComissõesToolStripMenuItem.Name = "ProcessosParaProcessamentoDeComissõesToolStripMenuItem"
        Me.ProcessosParaProcessamentoDeComissõesToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.ProcessosParaProcessamentoDeComissõesToolStripMenuItem.Text = "Processos para processamento de Comissões"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(309, 6)
        '
        'ComissõesDeAgenteToolStripMenuItem
        '
        Me.ComissõesDeAgenteToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.ComissõesDeAgenteToolStripMenuItem.Name = "ComissõesDeAgenteToolStripMenuItem"
        Me.ComissõesDeAgenteToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.ComissõesDeAgenteToolStripMenuItem.Text = "Comissões de Agente"
        '
        'ComissõesDeAgenteDetalhadasToolStripMenuItem
        '
        Me.ComissõesDeAgenteDetalhadasToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.ComissõesDeAgenteDetalhadasToolStripMenuItem.Name = "ComissõesDeAgenteDetalhadasToolStripMenuItem"
        Me.ComissõesDeAgenteDetalhadasToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.ComissõesDeAgenteDetalhadasToolStripMenuItem.Text = "Comissões de Agente ( detalhadas)"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(309, 6)
        '
        'ComissõesComerciaisToolStripMenuItem
        '
        Me.ComissõesComerciaisToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.ComissõesComerciaisToolStripMenuItem.Name = "ComissõesComerciaisToolStripMenuItem"
        Me.ComissõesComerciaisToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.ComissõesComerciaisToolStripMenuItem.Text = "Comissões Comerciais"
        '
        'RepartiçãoDeComissõesToolStripMenuItem
        '
        Me.RepartiçãoDeComissõesToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.RepartiçãoDeComissõesToolStripMenuItem.Name = "RepartiçãoDeComissõesToolStripMenuItem"
        Me.RepartiçãoDeComissõesToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.RepartiçãoDeComissõesToolStripMenuItem.Text = "Repartição de Comissões"
        '
        'RepartoçãoDeComissõesFornecedoresToolStripMenuItem
        '
        Me.RepartoçãoDeComissõesFornecedoresToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.RepartoçãoDeComissõesFornecedoresToolStripMenuItem.Name = "RepartoçãoDeComissõesFornecedoresToolStripMenuItem"
        Me.RepartoçãoDeComissõesFornecedoresToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.RepartoçãoDeComissõesFornecedoresToolStripMenuItem.Text = "Repartição de Comissões (Fornecedores)"
        '
        'ProduçãoToolStripMenuItem
        '
        Me.ProduçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MapaDeProduçãoToolStripMenuItem, Me.MapaDeProduçãoFinanciadaToolStripMenuItem, Me.MapaDeProduçãoFinanciadaPorComercialToolStripMenuItem, Me.ToolStripSeparator28, Me.MapaDeProducaoLiquidadaAntecipadamente})
        Me.ProduçãoToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.ProduçãoToolStripMenuItem.Name = "ProduçãoToolStripMenuItem"
        Me.ProduçãoToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ProduçãoToolStripMenuItem.Text = "Produção"
        '
        'MapaDeProduçãoToolStripMenuItem
        '
        Me.MapaDeProduçãoToolStripMenuItem.Name = "MapaDeProduçãoToolStripMenuItem"
        Me.MapaDeProduçãoToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.MapaDeProduçãoToolStripMenuItem.Text = "Mapa de Produção geral"
        '
        'MapaDeProduçãoFinanciadaToolStripMenuItem
        '
        Me.MapaDeProduçãoFinanciadaToolStripMenuItem.Name = "MapaDeProduçãoFinanciadaToolStripMenuItem"
        Me.MapaDeProduçãoFinanciadaToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.MapaDeProduçãoFinanciadaToolStripMenuItem.Text = "Mapa de Produção financiada"
        '
        'MapaDeProduçãoFinanciadaPorComercialToolStripMenuItem
        '
        Me.MapaDeProduçãoFinanciadaPorComercialToolStripMenuItem.Name = "MapaDeProduçãoFinanciadaPorComercialToolStripMenuItem"
        Me.MapaDeProduçãoFinanciadaPorComercialToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.MapaDeProduçãoFinanciadaPorComercialToolStripMenuItem.Text = "Mapa de Produção financiada por comercial"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(323, 6)
        '
        'MapaDeProducaoLiquidadaAntecipadamente
        '
        Me.MapaDeProducaoLiquidadaAntecipadamente.Name = "MapaDeProducaoLiquidadaAntecipadamente"
        Me.MapaDeProducaoLiquidadaAntecipadamente.Size = New System.Drawing.Size(326, 22)
        Me.MapaDeProducaoLiquidadaAntecipadamente.Text = "Mapa de Produção Liquidada Antecipadamente"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(212, 6)
        '
        'FinanciamentosATerminarToolStripMenuItem
        '
        Me.FinanciamentosATerminarToolStripMenuItem.Image = My.Resources.Resources.Mapas_32x32
        Me.FinanciamentosATerminarToolStripMenuItem.Name = "FinanciamentosATerminarToolStripMenuItem"
        Me.FinanciamentosATerminarToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.FinanciamentosATerminarToolStripMenuItem.Text = "Financiamentos a terminar"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.ToolStripSeparator5, Me.PainelDeObjectivosToolStripMenuItem, Me.PainelDeAgentesToolStripMenuItem, Me.ToolStripSeparator6, Me.PainelDeClienteToolStripMenuItem, Me.AlertasToolStripMenuItem})
        Me.ToolsMenu.Image = My.Resources.Resources.Procurar_32x32
        Me.ToolsMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(71, 51)
        Me.ToolsMenu.Text = "&Consultas"
        Me.ToolsMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = CType(resources.GetObject("OptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.OptionsToolStripMenuItem.Text = "Painel de &Bordo"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(210, 6)
        '
        'PainelDeObjectivosToolStripMenuItem
        '
        Me.PainelDeObjectivosToolStripMenuItem.Image = CType(resources.GetObject("PainelDeObjectivosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PainelDeObjectivosToolStripMenuItem.Name = "PainelDeObjectivosToolStripMenuItem"
        Me.PainelDeObjectivosToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.PainelDeObjectivosToolStripMenuItem.Text = "Painel de &Objectivos"
        '
        'PainelDeAgentesToolStripMenuItem
        '
        Me.PainelDeAgentesToolStripMenuItem.Image = CType(resources.GetObject("PainelDeAgentesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PainelDeAgentesToolStripMenuItem.Name = "PainelDeAgentesToolStripMenuItem"
        Me.PainelDeAgentesToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.PainelDeAgentesToolStripMenuItem.Text = "Painel de &Pontos de Venda"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(210, 6)
        '
        'PainelDeClienteToolStripMenuItem
        '
        Me.PainelDeClienteToolStripMenuItem.Image = CType(resources.GetObject("PainelDeClienteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PainelDeClienteToolStripMenuItem.Name = "PainelDeClienteToolStripMenuItem"
        Me.PainelDeClienteToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.PainelDeClienteToolStripMenuItem.Text = "Painel de &Cliente"
        '
        'AlertasToolStripMenuItem
        '
        Me.AlertasToolStripMenuItem.Image = CType(resources.GetObject("AlertasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AlertasToolStripMenuItem.Name = "AlertasToolStripMenuItem"
        Me.AlertasToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.AlertasToolStripMenuItem.Text = "Alertas"
        '
        'menu_Utilitários
        '
        Me.menu_Utilitários.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlteraçãoDeDataToolStripMenuItem, Me.RecuperaçãoDePropostaToolStripMenuItem, Me.RecusaDePropostaFinanciadaToolStripMenuItem, Me.VisualizarProponenteToolStripMenuItem, Me.CorriguirComissõesToolStripMenuItem})
        Me.menu_Utilitários.Image = CType(resources.GetObject("menu_Utilitários.Image"), System.Drawing.Image)
        Me.menu_Utilitários.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu_Utilitários.Name = "menu_Utilitários"
        Me.menu_Utilitários.Size = New System.Drawing.Size(69, 51)
        Me.menu_Utilitários.Text = "Utilitários"
        Me.menu_Utilitários.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AlteraçãoDeDataToolStripMenuItem
        '
        Me.AlteraçãoDeDataToolStripMenuItem.Image = CType(resources.GetObject("AlteraçãoDeDataToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AlteraçãoDeDataToolStripMenuItem.Name = "AlteraçãoDeDataToolStripMenuItem"
        Me.AlteraçãoDeDataToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.AlteraçãoDeDataToolStripMenuItem.Text = "Alteração de Data"
        '
        'RecuperaçãoDePropostaToolStripMenuItem
        '
        Me.RecuperaçãoDePropostaToolStripMenuItem.Image = CType(resources.GetObject("RecuperaçãoDePropostaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecuperaçãoDePropostaToolStripMenuItem.Name = "RecuperaçãoDePropostaToolStripMenuItem"
        Me.RecuperaçãoDePropostaToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.RecuperaçãoDePropostaToolStripMenuItem.Text = "Recuperação de Proposta"
        '
        'RecusaDePropostaFinanciadaToolStripMenuItem
        '
        Me.RecusaDePropostaFinanciadaToolStripMenuItem.Image = CType(resources.GetObject("RecusaDePropostaFinanciadaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecusaDePropostaFinanciadaToolStripMenuItem.Name = "RecusaDePropostaFinanciadaToolStripMenuItem"
        Me.RecusaDePropostaFinanciadaToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.RecusaDePropostaFinanciadaToolStripMenuItem.Text = "Recusa de proposta financiada"
        '
        'VisualizarProponenteToolStripMenuItem
        '
        Me.VisualizarProponenteToolStripMenuItem.Image = CType(resources.GetObject("VisualizarProponenteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VisualizarProponenteToolStripMenuItem.Name = "VisualizarProponenteToolStripMenuItem"
        Me.VisualizarProponenteToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.VisualizarProponenteToolStripMenuItem.Text = "Visualizar Proponente"
        '
        'CorriguirComissõesToolStripMenuItem
        '
        Me.CorriguirComissõesToolStripMenuItem.Image = CType(resources.GetObject("CorriguirComissõesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CorriguirComissõesToolStripMenuItem.Name = "CorriguirComissõesToolStripMenuItem"
        Me.CorriguirComissõesToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.CorriguirComissõesToolStripMenuItem.Text = "Corriguir Comissões"
        '
        'Menu_Configuração
        '
        Me.Menu_Configuração.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SectorToolStripMenuItem, Me.UtilizadoresToolStripMenuItem, Me.ToolStripSeparator7, Me.TipoDeProcessoToolStripMenuItem, Me.TipoDeFinanciamentoToolStripMenuItem, Me.ToolStripSeparator9, Me.FinanceirasToolStripMenuItem, Me.ComerciaisToolStripMenuItem, Me.ToolStripSeparator10, Me.ControleDeAcessosToolStripMenuItem, Me.GeraçãoDeSenhaToolStripMenuItem, Me.ToolStripSeparator11, Me.EMailToolStripMenuItem, Me.SQLServerToolStripMenuItem, Me.ToolStripSeparator12, Me.ConfiguraçõesToolStripMenuItem, Me.RecToolStripMenuItem, Me.InserirLogotipoToolStripMenuItem})
        Me.Menu_Configuração.Image = CType(resources.GetObject("Menu_Configuração.Image"), System.Drawing.Image)
        Me.Menu_Configuração.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Configuração.Name = "Menu_Configuração"
        Me.Menu_Configuração.Size = New System.Drawing.Size(91, 51)
        Me.Menu_Configuração.Text = "Configuração"
        Me.Menu_Configuração.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SectorToolStripMenuItem
        '
        Me.SectorToolStripMenuItem.Image = CType(resources.GetObject("SectorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SectorToolStripMenuItem.Name = "SectorToolStripMenuItem"
        Me.SectorToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.SectorToolStripMenuItem.Text = "Sector"
        '
        'UtilizadoresToolStripMenuItem
        '
        Me.UtilizadoresToolStripMenuItem.Image = CType(resources.GetObject("UtilizadoresToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UtilizadoresToolStripMenuItem.Name = "UtilizadoresToolStripMenuItem"
        Me.UtilizadoresToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.UtilizadoresToolStripMenuItem.Text = "Utilizadores"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(192, 6)
        '
        'TipoDeProcessoToolStripMenuItem
        '
        Me.TipoDeProcessoToolStripMenuItem.Image = CType(resources.GetObject("TipoDeProcessoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TipoDeProcessoToolStripMenuItem.Name = "TipoDeProcessoToolStripMenuItem"
        Me.TipoDeProcessoToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.TipoDeProcessoToolStripMenuItem.Text = "Tipo de Processo"
        '
        'TipoDeFinanciamentoToolStripMenuItem
        '
        Me.TipoDeFinanciamentoToolStripMenuItem.Image = CType(resources.GetObject("TipoDeFinanciamentoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TipoDeFinanciamentoToolStripMenuItem.Name = "TipoDeFinanciamentoToolStripMenuItem"
        Me.TipoDeFinanciamentoToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.TipoDeFinanciamentoToolStripMenuItem.Text = "Tipo de Financiamento"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(192, 6)
        '
        'FinanceirasToolStripMenuItem
        '
        Me.FinanceirasToolStripMenuItem.Image = CType(resources.GetObject("FinanceirasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FinanceirasToolStripMenuItem.Name = "FinanceirasToolStripMenuItem"
        Me.FinanceirasToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.FinanceirasToolStripMenuItem.Text = "Financeiras"
        '
        'ComerciaisToolStripMenuItem
        '
        Me.ComerciaisToolStripMenuItem.Image = CType(resources.GetObject("ComerciaisToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ComerciaisToolStripMenuItem.Name = "ComerciaisToolStripMenuItem"
        Me.ComerciaisToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.ComerciaisToolStripMenuItem.Text = "Comerciais"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(192, 6)
        '
        'ControleDeAcessosToolStripMenuItem
        '
        Me.ControleDeAcessosToolStripMenuItem.Image = CType(resources.GetObject("ControleDeAcessosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ControleDeAcessosToolStripMenuItem.Name = "ControleDeAcessosToolStripMenuItem"
        Me.ControleDeAcessosToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.ControleDeAcessosToolStripMenuItem.Text = "Controle de Acessos"
        '
        'GeraçãoDeSenhaToolStripMenuItem
        '
        Me.GeraçãoDeSenhaToolStripMenuItem.Image = CType(resources.GetObject("GeraçãoDeSenhaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GeraçãoDeSenhaToolStripMenuItem.Name = "GeraçãoDeSenhaToolStripMenuItem"
        Me.GeraçãoDeSenhaToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.GeraçãoDeSenhaToolStripMenuItem.Text = "Geração de Senha"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(192, 6)
        '
        'EMailToolStripMenuItem
        '
        Me.EMailToolStripMenuItem.Image = CType(resources.GetObject("EMailToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EMailToolStripMenuItem.Name = "EMailToolStripMenuItem"
        Me.EMailToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.EMailToolStripMenuItem.Text = "eMail"
        '
        'SQLServerToolStripMenuItem
        '
        Me.SQLServerToolStripMenuItem.Image = CType(resources.GetObject("SQLServerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SQLServerToolStripMenuItem.Name = "SQLServerToolStripMenuItem"
        Me.SQLServerToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.SQLServerToolStripMenuItem.Text = "SQL Server"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(192, 6)
        '
        'ConfiguraçõesToolStripMenuItem
        '
        Me.ConfiguraçõesToolStripMenuItem.Image = CType(resources.GetObject("ConfiguraçõesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConfiguraçõesToolStripMenuItem.Name = "ConfiguraçõesToolStripMenuItem"
        Me.ConfiguraçõesToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.ConfiguraçõesToolStripMenuItem.Text = "Configurações"
        '
        'RecToolStripMenuItem
        '
        Me.RecToolStripMenuItem.Name = "RecToolStripMenuItem"
        Me.RecToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.RecToolStripMenuItem.Text = "Rec"
        '
        'InserirLogotipoToolStripMenuItem
        '
        Me.InserirLogotipoToolStripMenuItem.Name = "InserirLogotipoToolStripMenuItem"
        Me.InserirLogotipoToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.InserirLogotipoToolStripMenuItem.Text = "Inserir Logotipo"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu.Image = CType(resources.GetObject("WindowsMenu.Image"), System.Drawing.Image)
        Me.WindowsMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(68, 51)
        Me.WindowsMenu.Text = "&Windows"
        Me.WindowsMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "&Arrange Icons"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Image = CType(resources.GetObject("HelpMenu.Image"), System.Drawing.Image)
        Me.HelpMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(50, 51)
        Me.HelpMenu.Text = "&Ajuda"
        Me.HelpMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = My.Resources.Resources.Info_32x32
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SearchToolStripMenuItem.Text = "Licenciamento"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(149, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "A cerca &de..."
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(632, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        Me.ToolStrip.Visible = False
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "Print"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStripButton.Image = CType(resources.GetObject("PrintPreviewToolStripButton.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintPreviewToolStripButton.Text = "Print Preview"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "Help"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusServidor, Me.StatusBarServidor, Me.StatusBarBaseDados, Me.StatusBarUserName, Me.StatusBarVersao, Me.st_lb_licenciamento})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 718)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1370, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'StatusServidor
        '
        Me.StatusServidor.Name = "StatusServidor"
        Me.StatusServidor.Size = New System.Drawing.Size(0, 17)
        '
        'StatusBarServidor
        '
        Me.StatusBarServidor.Name = "StatusBarServidor"
        Me.StatusBarServidor.Size = New System.Drawing.Size(119, 17)
        Me.StatusBarServidor.Text = "ToolStripStatusLabel1"
        '
        'StatusBarBaseDados
        '
        Me.StatusBarBaseDados.Name = "StatusBarBaseDados"
        Me.StatusBarBaseDados.Size = New System.Drawing.Size(119, 17)
        Me.StatusBarBaseDados.Text = "ToolStripStatusLabel2"
        '
        'StatusBarUserName
        '
        Me.StatusBarUserName.Name = "StatusBarUserName"
        Me.StatusBarUserName.Size = New System.Drawing.Size(119, 17)
        Me.StatusBarUserName.Text = "ToolStripStatusLabel3"
        '
        'StatusBarVersao
        '
        Me.StatusBarVersao.Name = "StatusBarVersao"
        Me.StatusBarVersao.Size = New System.Drawing.Size(119, 17)
        Me.StatusBarVersao.Text = "ToolStripStatusLabel4"
        '
        'st_lb_licenciamento
        '
        Me.st_lb_licenciamento.Margin = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.st_lb_licenciamento.Name = "st_lb_licenciamento"
        Me.st_lb_licenciamento.Size = New System.Drawing.Size(79, 17)
        Me.st_lb_licenciamento.Text = "Licenciado a :"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1370, 740)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "FrmMain"
        Me.Text = "Gestão de Créditos"
        Me.TransparencyKey = System.Drawing.Color.Black
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusServidor As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents Menu_Propostas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_proposta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_mapas_Agentes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropornentesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Agentes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_CódigosPostais As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_Utilitários As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Configuração As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PainelDeObjectivosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PainelDeAgentesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PainelDeClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AlertasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SectorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilizadoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TipoDeProcessoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TipoDeFinanciamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FinanceirasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComerciaisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ControleDeAcessosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeraçãoDeSenhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EMailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SQLServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConfiguraçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlteraçãoDeDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecuperaçãoDePropostaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecusaDePropostaFinanciadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualizarProponenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CorriguirComissõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_mapas_Comerciais As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_mapas_Financeiras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PropostasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_mapas_Comissoes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProduçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FinanciamentosATerminarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtractoDeContaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FichaDeAgenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AnáliseATRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Mapa_Propostas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropostasComercialAgenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropostasRecusadasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CapasDePropostaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AprovaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecusaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CartaDeResponsabilidadeAgenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CartaDeResponsabilidadeClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContratoDePrestaçãoDeServiçõsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcessosParaProcessamentoDeComissõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ComissõesDeAgenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComissõesDeAgenteDetalhadasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ComissõesComerciaisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepartiçãoDeComissõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepartoçãoDeComissõesFornecedoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeProduçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeProduçãoFinanciadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeProduçãoFinanciadaPorComercialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarServidor As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusBarBaseDados As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusBarUserName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusBarVersao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Pesquisa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContasCorrentesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtratoDeContaDeFinanceirasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtractoDeContaDeAgentesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtratoDeContaDeComerciaisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComissoesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComissõesDeEmpresaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComissõesDeAgenteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComissõesDeComerciaisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ATRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MaillingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InserirLogotipoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AngariadoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents st_lb_licenciamento As Syncfusion.Windows.Forms.Tools.StatusStripLabel
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PropostasLiquidadasAntecipadamenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LiquidaçõesAntecipadasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mapa_Perc_Lid_Antecidadas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeProducaoLiquidadaAntecipadamente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MovimentosFinanceirosSemNúmeroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProponentesFraudeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
