Partial Class frmProcesso
    Inherits Syncfusion.Windows.Forms.Tools.RibbonForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProcesso))
        Me.Ribbon = New Syncfusion.Windows.Forms.Tools.RibbonControlAdv()
        Me.ToolStripTabItem1 = New Syncfusion.Windows.Forms.Tools.ToolStripTabItem()
        Me.DocTabStrip = New Syncfusion.Windows.Forms.Tools.ToolStripEx()
        Me.Toolbar_Novo = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_PedirFinanciamento = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_PedirDocumentacao = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_ApCondicional = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_Aprovar = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_Suspender = New System.Windows.Forms.ToolStripButton()
        Me.ts_Liquidar = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_Assinar = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_EnvioFinanceira1 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_RecProcesso1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_Concluir1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_Recusar1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_Anular1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_Custos1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_Desistir = New System.Windows.Forms.ToolStripButton()
        Me.ToolBar_LiquidarAntecipadamente = New System.Windows.Forms.ToolStripButton()
        Me.stb_Anexar = New System.Windows.Forms.ToolStripButton()
        Me.ToolResumoFinanceiro = New System.Windows.Forms.ToolStripButton()
        Me.Painel = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.desc_Angariador = New System.Windows.Forms.Label()
        Me.bt_Angariador = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.lb_Angariador = New System.Windows.Forms.Label()
        Me.tb_Angariador = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.TabControlAdv1 = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.tab_Viatura = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.cb_tipoCombunstivel = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.lb_potencia = New System.Windows.Forms.Label()
        Me.tb_Potencia = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_cilindadra = New System.Windows.Forms.Label()
        Me.tb_cilindrada = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_numerochassis = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_NumeroChassis = New System.Windows.Forms.Label()
        Me.tb_ano = New System.Windows.Forms.TextBox()
        Me.lb_ano = New System.Windows.Forms.Label()
        Me.lb_ValorPvp = New System.Windows.Forms.Label()
        Me.tb_ValorPvp = New Syncfusion.Windows.Forms.Tools.CurrencyTextBox()
        Me.lb_matricula = New System.Windows.Forms.Label()
        Me.mtb_Matricula = New Syncfusion.Windows.Forms.Tools.MaskedEditBox()
        Me.bt_Modelos = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.lb_modelo = New System.Windows.Forms.Label()
        Me.tb_Modelo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.bt_Marcas = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.lb_Marca = New System.Windows.Forms.Label()
        Me.tb_Marca = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tab_Valores = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.lb_subvencao = New System.Windows.Forms.Label()
        Me.tb_subvencao = New Syncfusion.Windows.Forms.Tools.CurrencyTextBox()
        Me.lb_mensalidade = New System.Windows.Forms.Label()
        Me.tb_Mensalidade = New Syncfusion.Windows.Forms.Tools.CurrencyTextBox()
        Me.tb_numeroMeses = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.lb_NumeroMeses = New System.Windows.Forms.Label()
        Me.lb_valorCredito = New System.Windows.Forms.Label()
        Me.tb_valorCredito = New Syncfusion.Windows.Forms.Tools.CurrencyTextBox()
        Me.lb_EntradaInicial = New System.Windows.Forms.Label()
        Me.tb_EntradaInicial = New Syncfusion.Windows.Forms.Tools.CurrencyTextBox()
        Me.tb_numero = New System.Windows.Forms.TextBox()
        Me.lb_vTotal = New System.Windows.Forms.Label()
        Me.ctb_vTotal = New Syncfusion.Windows.Forms.Tools.CurrencyTextBox()
        Me.lb_vIva = New System.Windows.Forms.Label()
        Me.ctb_Iva = New Syncfusion.Windows.Forms.Tools.CurrencyTextBox()
        Me.lb_vServico = New System.Windows.Forms.Label()
        Me.ctb_Servico = New Syncfusion.Windows.Forms.Tools.CurrencyTextBox()
        Me.lb_Estado = New System.Windows.Forms.Label()
        Me.cb_Processo = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.lb_TipoProc = New System.Windows.Forms.Label()
        Me.TabControl = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.Resumo = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gb_PagamentoPessoal = New System.Windows.Forms.GroupBox()
        Me.tb_Banco = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_NumeroCheque = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_banco = New System.Windows.Forms.Label()
        Me.lb_NumeroCheque = New System.Windows.Forms.Label()
        Me.gb_DesistenciaTitular = New System.Windows.Forms.GroupBox()
        Me.tb_MotivoDesistencia = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gb_ProcessoResusado = New System.Windows.Forms.GroupBox()
        Me.tb_MotivoRecusa = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gb_Aprovacao = New System.Windows.Forms.GroupBox()
        Me.cb_seguro = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.lb_Seguro = New System.Windows.Forms.Label()
        Me.tb_ComissaoAgente = New Syncfusion.Windows.Forms.Tools.IntegerTextBox()
        Me.tb_PedidoAprovado = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_DataFimProcesso = New System.Windows.Forms.Label()
        Me.dt_DataFimProcesso = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.tb_NumeroProcessoFinanceira = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_NumeroProcessoFinanceira = New System.Windows.Forms.Label()
        Me.lb_ValorPvpAprovado = New System.Windows.Forms.Label()
        Me.desc_tabela = New System.Windows.Forms.Label()
        Me.lb_Tabela = New System.Windows.Forms.Label()
        Me.desc_financeira = New System.Windows.Forms.Label()
        Me.lb_Financeira = New System.Windows.Forms.Label()
        Me.desc_MensalidadeAprovada = New System.Windows.Forms.Label()
        Me.desc_NumeroMesesAprovados = New System.Windows.Forms.Label()
        Me.desc_EntradaAprovada = New System.Windows.Forms.Label()
        Me.desc_ValorCreditoAprovado = New System.Windows.Forms.Label()
        Me.desc_TipoFinanciamento = New System.Windows.Forms.Label()
        Me.desc_DataAprovacao = New System.Windows.Forms.Label()
        Me.lb_MensalidadeAprovada = New System.Windows.Forms.Label()
        Me.lb_NumeroMesesAprovados = New System.Windows.Forms.Label()
        Me.lb_EntradaAprovada = New System.Windows.Forms.Label()
        Me.lb_ValorCreditoAprovado = New System.Windows.Forms.Label()
        Me.lb_TipoFinanciamento = New System.Windows.Forms.Label()
        Me.lb_DataAprovacao = New System.Windows.Forms.Label()
        Me.tb_CondicaoAprovacao = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_CondicaoAprovacao = New System.Windows.Forms.Label()
        Me.desc_PedidoAprovado = New System.Windows.Forms.Label()
        Me.bt_PedidoAprovado = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.lb_PedidoAprovado = New System.Windows.Forms.Label()
        Me.gb_Observacoes = New System.Windows.Forms.GroupBox()
        Me.tb_Observacoes = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.TabPage_Financiamento = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gr_Pedidos = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.TabPage_Documentos = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gr_Documentos = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.TabPage_Custos = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.PainelPagamento = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.dtRecMapa = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.tbcu_ValorRecebido = New Syncfusion.Windows.Forms.Tools.CurrencyTextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Tb_NumeroDocumento = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cb_TipoDoc = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.dt_RecepcaoPagamento = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.gr_Custos = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.desc_Comercial = New System.Windows.Forms.Label()
        Me.bt_Lista_Comercial = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.lb_Comercial = New System.Windows.Forms.Label()
        Me.tb_Comercial = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.desc_fia2 = New System.Windows.Forms.Label()
        Me.bt_Lista_Fiador2 = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.lb_fia2 = New System.Windows.Forms.Label()
        Me.tb_Fia2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.desc_Fia1 = New System.Windows.Forms.Label()
        Me.bt_Lista_Fiador1 = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.lb_Fia1 = New System.Windows.Forms.Label()
        Me.tb_Fia1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.desc_Titular3 = New System.Windows.Forms.Label()
        Me.bt_Lista_Titular3 = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.lb_Tit3 = New System.Windows.Forms.Label()
        Me.tb_Titular_3 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.desc_Titular2 = New System.Windows.Forms.Label()
        Me.bt_Lista_Titular2 = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.lb_Tit2 = New System.Windows.Forms.Label()
        Me.tb_Titular_2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.desc_Titular1 = New System.Windows.Forms.Label()
        Me.bt_Lista_Titular1 = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.lb_Tit1 = New System.Windows.Forms.Label()
        Me.tb_Titular_1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.desc_Agente = New System.Windows.Forms.Label()
        Me.bt_Lista_Agente = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.lb_Agente = New System.Windows.Forms.Label()
        Me.lb_DataAbertura = New System.Windows.Forms.Label()
        Me.dt_DataAbertura = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.cb_Setor = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.bt_Lista_Processos = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.tb_Agente = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_Numero = New System.Windows.Forms.Label()
        Me.Lb_Setor = New System.Windows.Forms.Label()
        Me.btSair = New System.Windows.Forms.Button()
        Me.btAnular = New System.Windows.Forms.Button()
        Me.btCancelar = New System.Windows.Forms.Button()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        Me.GestorErros = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lb_dataReferencia = New System.Windows.Forms.Label()
        Me.dt_DataReferencia = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ComboBoxAdv1 = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ribbon.SuspendLayout()
        Me.ToolStripTabItem1.Panel.SuspendLayout()
        Me.DocTabStrip.SuspendLayout()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        CType(Me.tb_Angariador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlAdv1.SuspendLayout()
        Me.tab_Viatura.SuspendLayout()
        CType(Me.cb_tipoCombunstivel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Potencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_cilindrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_numerochassis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_ValorPvp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mtb_Matricula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Modelo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Marca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_Valores.SuspendLayout()
        CType(Me.tb_subvencao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Mensalidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_valorCredito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_EntradaInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctb_vTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctb_Iva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctb_Servico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_Processo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.Resumo.SuspendLayout()
        Me.gb_PagamentoPessoal.SuspendLayout()
        CType(Me.tb_Banco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_NumeroCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_DesistenciaTitular.SuspendLayout()
        CType(Me.tb_MotivoDesistencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_ProcessoResusado.SuspendLayout()
        CType(Me.tb_MotivoRecusa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Aprovacao.SuspendLayout()
        CType(Me.cb_seguro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_ComissaoAgente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_PedidoAprovado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_NumeroProcessoFinanceira, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_CondicaoAprovacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Observacoes.SuspendLayout()
        CType(Me.tb_Observacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Financiamento.SuspendLayout()
        CType(Me.gr_Pedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Documentos.SuspendLayout()
        CType(Me.gr_Documentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Custos.SuspendLayout()
        CType(Me.PainelPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PainelPagamento.SuspendLayout()
        CType(Me.tbcu_ValorRecebido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tb_NumeroDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_TipoDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_Custos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Comercial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Fia2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Fia1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Titular_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Titular_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Titular_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_Setor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Agente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GestorErros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Ribbon
        '
        Me.Ribbon.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Ribbon.Header.AddMainItem(Me.ToolStripTabItem1)
        Me.Ribbon.Location = New System.Drawing.Point(1, 0)
        Me.Ribbon.MenuButtonFont = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Ribbon.MenuButtonText = ""
        Me.Ribbon.MenuButtonWidth = 56
        Me.Ribbon.MenuColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.OfficeColorScheme = Syncfusion.Windows.Forms.Tools.ToolStripEx.ColorScheme.Silver
        '
        '
        '
        Me.Ribbon.OfficeMenu.Name = "OfficeMenu"
        Me.Ribbon.OfficeMenu.ShowItemToolTips = True
        Me.Ribbon.OfficeMenu.Size = New System.Drawing.Size(12, 65)
        Me.Ribbon.QuickPanelImageLayout = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ribbon.RibbonHeaderImage = Syncfusion.Windows.Forms.Tools.RibbonHeaderImage.None
        Me.Ribbon.RibbonStyle = Syncfusion.Windows.Forms.Tools.RibbonStyle.Office2016
        Me.Ribbon.SelectedTab = Me.ToolStripTabItem1
        Me.Ribbon.ShowRibbonDisplayOptionButton = True
        Me.Ribbon.Size = New System.Drawing.Size(978, 133)
        Me.Ribbon.SystemText.QuickAccessDialogDropDownName = "Start menu"
        Me.Ribbon.SystemText.RenameDisplayLabelText = "&Display Name:"
        Me.Ribbon.TabIndex = 1
        Me.Ribbon.ThemeName = "Office2016"
        Me.Ribbon.TitleColor = System.Drawing.Color.Black
        '
        'ToolStripTabItem1
        '
        Me.ToolStripTabItem1.Name = "ToolStripTabItem1"
        '
        'ToolStripTabItem1.Panel
        '
        Me.ToolStripTabItem1.Panel.Controls.Add(Me.DocTabStrip)
        Me.ToolStripTabItem1.Panel.Name = "RibbonPanel1"
        Me.ToolStripTabItem1.Panel.ScrollPosition = 0
        Me.ToolStripTabItem1.Panel.TabIndex = 2
        Me.ToolStripTabItem1.Panel.Text = "Estados da Proposta"
        Me.ToolStripTabItem1.Position = 0
        Me.ToolStripTabItem1.Size = New System.Drawing.Size(128, 30)
        Me.ToolStripTabItem1.Tag = "1"
        Me.ToolStripTabItem1.Text = "Estados da Proposta"
        '
        'DocTabStrip
        '
        Me.DocTabStrip.AutoSize = False
        Me.DocTabStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.DocTabStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.DocTabStrip.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DocTabStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.DocTabStrip.Image = Nothing
        Me.DocTabStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Toolbar_Novo, Me.ToolBar_PedirFinanciamento, Me.ToolBar_PedirDocumentacao, Me.ToolBar_ApCondicional, Me.ToolBar_Aprovar, Me.ToolBar_Suspender, Me.ts_Liquidar, Me.ToolBar_Assinar, Me.ToolBar_EnvioFinanceira1, Me.Toolbar_RecProcesso1, Me.ToolBar_Concluir1, Me.ToolBar_Recusar1, Me.ToolBar_Anular1, Me.ToolBar_Custos1, Me.ToolBar_Desistir, Me.ToolBar_LiquidarAntecipadamente, Me.stb_Anexar, Me.ToolResumoFinanceiro})
        Me.DocTabStrip.Location = New System.Drawing.Point(0, 1)
        Me.DocTabStrip.Name = "DocTabStrip"
        Me.DocTabStrip.Office12Mode = False
        Me.DocTabStrip.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.DocTabStrip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DocTabStrip.Size = New System.Drawing.Size(803, 64)
        Me.DocTabStrip.TabIndex = 0
        '
        'Toolbar_Novo
        '
        Me.Toolbar_Novo.Image = CType(resources.GetObject("Toolbar_Novo.Image"), System.Drawing.Image)
        Me.Toolbar_Novo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Novo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Toolbar_Novo.Name = "Toolbar_Novo"
        Me.Toolbar_Novo.Size = New System.Drawing.Size(86, 47)
        Me.Toolbar_Novo.Text = "Nova Proposta"
        Me.Toolbar_Novo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolBar_PedirFinanciamento
        '
        Me.ToolBar_PedirFinanciamento.Image = Global.GestaoCreditos.My.Resources.Resources.Financeiras_32x32
        Me.ToolBar_PedirFinanciamento.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_PedirFinanciamento.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBar_PedirFinanciamento.Name = "ToolBar_PedirFinanciamento"
        Me.ToolBar_PedirFinanciamento.Size = New System.Drawing.Size(87, 47)
        Me.ToolBar_PedirFinanciamento.Text = "Financiamento"
        Me.ToolBar_PedirFinanciamento.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolBar_PedirFinanciamento.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolBar_PedirFinanciamento.ToolTipText = "Pedir Financiamento"
        '
        'ToolBar_PedirDocumentacao
        '
        Me.ToolBar_PedirDocumentacao.Image = Global.GestaoCreditos.My.Resources.Resources.Documentacao_32x32
        Me.ToolBar_PedirDocumentacao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_PedirDocumentacao.Name = "ToolBar_PedirDocumentacao"
        Me.ToolBar_PedirDocumentacao.Size = New System.Drawing.Size(88, 47)
        Me.ToolBar_PedirDocumentacao.Text = "Documentação"
        Me.ToolBar_PedirDocumentacao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolBar_PedirDocumentacao.ToolTipText = "Pedir Documentação"
        '
        'ToolBar_ApCondicional
        '
        Me.ToolBar_ApCondicional.Image = Global.GestaoCreditos.My.Resources.Resources.condicional_32x32
        Me.ToolBar_ApCondicional.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_ApCondicional.Name = "ToolBar_ApCondicional"
        Me.ToolBar_ApCondicional.Size = New System.Drawing.Size(93, 47)
        Me.ToolBar_ApCondicional.Text = "Ap. Condicional"
        Me.ToolBar_ApCondicional.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolBar_ApCondicional.ToolTipText = "Aprovação. Condicional"
        '
        'ToolBar_Aprovar
        '
        Me.ToolBar_Aprovar.Image = Global.GestaoCreditos.My.Resources.Resources.Aprovado_32x32
        Me.ToolBar_Aprovar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_Aprovar.Name = "ToolBar_Aprovar"
        Me.ToolBar_Aprovar.Size = New System.Drawing.Size(51, 47)
        Me.ToolBar_Aprovar.Text = "Aprovar"
        Me.ToolBar_Aprovar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolBar_Suspender
        '
        Me.ToolBar_Suspender.Image = Global.GestaoCreditos.My.Resources.Resources.Suspender_32x32
        Me.ToolBar_Suspender.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_Suspender.Name = "ToolBar_Suspender"
        Me.ToolBar_Suspender.Size = New System.Drawing.Size(66, 47)
        Me.ToolBar_Suspender.Text = "Suspender"
        Me.ToolBar_Suspender.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ts_Liquidar
        '
        Me.ts_Liquidar.Image = CType(resources.GetObject("ts_Liquidar.Image"), System.Drawing.Image)
        Me.ts_Liquidar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Liquidar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Liquidar.Name = "ts_Liquidar"
        Me.ts_Liquidar.Size = New System.Drawing.Size(98, 47)
        Me.ts_Liquidar.Text = "Liquidar Anterior"
        Me.ts_Liquidar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ts_Liquidar.Visible = False
        '
        'ToolBar_Assinar
        '
        Me.ToolBar_Assinar.Image = Global.GestaoCreditos.My.Resources.Resources.Assinar_32x321
        Me.ToolBar_Assinar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_Assinar.Name = "ToolBar_Assinar"
        Me.ToolBar_Assinar.Size = New System.Drawing.Size(48, 47)
        Me.ToolBar_Assinar.Text = "Assinar"
        Me.ToolBar_Assinar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolBar_EnvioFinanceira1
        '
        Me.ToolBar_EnvioFinanceira1.Image = Global.GestaoCreditos.My.Resources.Resources.enviar_32x32
        Me.ToolBar_EnvioFinanceira1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_EnvioFinanceira1.Name = "ToolBar_EnvioFinanceira1"
        Me.ToolBar_EnvioFinanceira1.Size = New System.Drawing.Size(95, 47)
        Me.ToolBar_EnvioFinanceira1.Text = "Envio Financeira"
        Me.ToolBar_EnvioFinanceira1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Ribbon.SetUseInCustomQuickAccessDialog(Me.ToolBar_EnvioFinanceira1, False)
        '
        'Toolbar_RecProcesso1
        '
        Me.Toolbar_RecProcesso1.Image = Global.GestaoCreditos.My.Resources.Resources.Receber_32x32
        Me.Toolbar_RecProcesso1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_RecProcesso1.Name = "Toolbar_RecProcesso1"
        Me.Toolbar_RecProcesso1.Size = New System.Drawing.Size(116, 47)
        Me.Toolbar_RecProcesso1.Text = "Processo Financiado"
        Me.Toolbar_RecProcesso1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolBar_Concluir1
        '
        Me.ToolBar_Concluir1.Image = Global.GestaoCreditos.My.Resources.Resources.Concluir_32x32
        Me.ToolBar_Concluir1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_Concluir1.Name = "ToolBar_Concluir1"
        Me.ToolBar_Concluir1.Size = New System.Drawing.Size(54, 49)
        Me.ToolBar_Concluir1.Text = "Concluir"
        Me.ToolBar_Concluir1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolBar_Recusar1
        '
        Me.ToolBar_Recusar1.Image = Global.GestaoCreditos.My.Resources.Resources.recusar_32x32
        Me.ToolBar_Recusar1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_Recusar1.Name = "ToolBar_Recusar1"
        Me.ToolBar_Recusar1.Size = New System.Drawing.Size(51, 49)
        Me.ToolBar_Recusar1.Text = "Recusar"
        Me.ToolBar_Recusar1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolBar_Anular1
        '
        Me.ToolBar_Anular1.Image = Global.GestaoCreditos.My.Resources.Resources.Anular_32x32
        Me.ToolBar_Anular1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_Anular1.Name = "ToolBar_Anular1"
        Me.ToolBar_Anular1.Size = New System.Drawing.Size(45, 49)
        Me.ToolBar_Anular1.Text = "Anular"
        Me.ToolBar_Anular1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolBar_Custos1
        '
        Me.ToolBar_Custos1.Image = Global.GestaoCreditos.My.Resources.Resources.Custos_32x32
        Me.ToolBar_Custos1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_Custos1.Name = "ToolBar_Custos1"
        Me.ToolBar_Custos1.Size = New System.Drawing.Size(46, 49)
        Me.ToolBar_Custos1.Text = "Custos"
        Me.ToolBar_Custos1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolBar_Desistir
        '
        Me.ToolBar_Desistir.Image = Global.GestaoCreditos.My.Resources.Resources.Desistir_32x32
        Me.ToolBar_Desistir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_Desistir.Name = "ToolBar_Desistir"
        Me.ToolBar_Desistir.Size = New System.Drawing.Size(49, 49)
        Me.ToolBar_Desistir.Text = "Desistir"
        Me.ToolBar_Desistir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolBar_LiquidarAntecipadamente
        '
        Me.ToolBar_LiquidarAntecipadamente.Image = Global.GestaoCreditos.My.Resources.Resources.Liquidar_32x32
        Me.ToolBar_LiquidarAntecipadamente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolBar_LiquidarAntecipadamente.Name = "ToolBar_LiquidarAntecipadamente"
        Me.ToolBar_LiquidarAntecipadamente.Size = New System.Drawing.Size(146, 49)
        Me.ToolBar_LiquidarAntecipadamente.Text = "Liquidar Antecipadamente"
        Me.ToolBar_LiquidarAntecipadamente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'stb_Anexar
        '
        Me.stb_Anexar.AutoSize = False
        Me.stb_Anexar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.stb_Anexar.Image = CType(resources.GetObject("stb_Anexar.Image"), System.Drawing.Image)
        Me.stb_Anexar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.stb_Anexar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stb_Anexar.Name = "stb_Anexar"
        Me.stb_Anexar.Size = New System.Drawing.Size(48, 50)
        Me.stb_Anexar.Text = "Anexos"
        Me.stb_Anexar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.stb_Anexar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolResumoFinanceiro
        '
        Me.ToolResumoFinanceiro.Image = CType(resources.GetObject("ToolResumoFinanceiro.Image"), System.Drawing.Image)
        Me.ToolResumoFinanceiro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolResumoFinanceiro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolResumoFinanceiro.Name = "ToolResumoFinanceiro"
        Me.ToolResumoFinanceiro.Size = New System.Drawing.Size(52, 49)
        Me.ToolResumoFinanceiro.Text = "Resumo"
        Me.ToolResumoFinanceiro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolResumoFinanceiro.ToolTipText = "Resumo Financeiro"
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.desc_Angariador)
        Me.Painel.Controls.Add(Me.bt_Angariador)
        Me.Painel.Controls.Add(Me.lb_Angariador)
        Me.Painel.Controls.Add(Me.tb_Angariador)
        Me.Painel.Controls.Add(Me.TabControlAdv1)
        Me.Painel.Controls.Add(Me.tb_numero)
        Me.Painel.Controls.Add(Me.lb_Estado)
        Me.Painel.Controls.Add(Me.cb_Processo)
        Me.Painel.Controls.Add(Me.lb_TipoProc)
        Me.Painel.Controls.Add(Me.TabControl)
        Me.Painel.Controls.Add(Me.desc_Comercial)
        Me.Painel.Controls.Add(Me.bt_Lista_Comercial)
        Me.Painel.Controls.Add(Me.lb_Comercial)
        Me.Painel.Controls.Add(Me.tb_Comercial)
        Me.Painel.Controls.Add(Me.desc_fia2)
        Me.Painel.Controls.Add(Me.bt_Lista_Fiador2)
        Me.Painel.Controls.Add(Me.lb_fia2)
        Me.Painel.Controls.Add(Me.tb_Fia2)
        Me.Painel.Controls.Add(Me.desc_Fia1)
        Me.Painel.Controls.Add(Me.bt_Lista_Fiador1)
        Me.Painel.Controls.Add(Me.lb_Fia1)
        Me.Painel.Controls.Add(Me.tb_Fia1)
        Me.Painel.Controls.Add(Me.desc_Titular3)
        Me.Painel.Controls.Add(Me.bt_Lista_Titular3)
        Me.Painel.Controls.Add(Me.lb_Tit3)
        Me.Painel.Controls.Add(Me.tb_Titular_3)
        Me.Painel.Controls.Add(Me.desc_Titular2)
        Me.Painel.Controls.Add(Me.bt_Lista_Titular2)
        Me.Painel.Controls.Add(Me.lb_Tit2)
        Me.Painel.Controls.Add(Me.tb_Titular_2)
        Me.Painel.Controls.Add(Me.desc_Titular1)
        Me.Painel.Controls.Add(Me.bt_Lista_Titular1)
        Me.Painel.Controls.Add(Me.lb_Tit1)
        Me.Painel.Controls.Add(Me.tb_Titular_1)
        Me.Painel.Controls.Add(Me.desc_Agente)
        Me.Painel.Controls.Add(Me.bt_Lista_Agente)
        Me.Painel.Controls.Add(Me.lb_Agente)
        Me.Painel.Controls.Add(Me.lb_DataAbertura)
        Me.Painel.Controls.Add(Me.dt_DataAbertura)
        Me.Painel.Controls.Add(Me.cb_Setor)
        Me.Painel.Controls.Add(Me.bt_Lista_Processos)
        Me.Painel.Controls.Add(Me.tb_Agente)
        Me.Painel.Controls.Add(Me.lb_Numero)
        Me.Painel.Controls.Add(Me.Lb_Setor)
        Me.Painel.Location = New System.Drawing.Point(8, 149)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(952, 523)
        Me.Painel.TabIndex = 3
        '
        'desc_Angariador
        '
        Me.desc_Angariador.AutoSize = True
        Me.desc_Angariador.Location = New System.Drawing.Point(655, 71)
        Me.desc_Angariador.Name = "desc_Angariador"
        Me.desc_Angariador.Size = New System.Drawing.Size(84, 13)
        Me.desc_Angariador.TabIndex = 74
        Me.desc_Angariador.Text = "desc Angariador"
        '
        'bt_Angariador
        '
        Me.bt_Angariador.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Angariador.CausesValidation = False
        Me.bt_Angariador.Location = New System.Drawing.Point(618, 68)
        Me.bt_Angariador.Name = "bt_Angariador"
        Me.bt_Angariador.Size = New System.Drawing.Size(23, 23)
        Me.bt_Angariador.TabIndex = 73
        Me.bt_Angariador.TabStop = False
        Me.bt_Angariador.Text = "..."
        '
        'lb_Angariador
        '
        Me.lb_Angariador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Angariador.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Angariador.Location = New System.Drawing.Point(457, 70)
        Me.lb_Angariador.Name = "lb_Angariador"
        Me.lb_Angariador.Size = New System.Drawing.Size(57, 19)
        Me.lb_Angariador.TabIndex = 72
        Me.lb_Angariador.Text = "Angariador"
        '
        'tb_Angariador
        '
        Me.tb_Angariador.AcceptsReturn = True
        Me.tb_Angariador.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Angariador.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Angariador.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Angariador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Angariador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Angariador.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Angariador.Location = New System.Drawing.Point(520, 68)
        Me.tb_Angariador.MaxLength = 10
        Me.tb_Angariador.Name = "tb_Angariador"
        Me.tb_Angariador.Size = New System.Drawing.Size(92, 20)
        Me.tb_Angariador.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Angariador.TabIndex = 11
        Me.tb_Angariador.Text = "Abc"
        Me.tb_Angariador.ThemeName = "Office2016Colorful"
        Me.tb_Angariador.UseBorderColorOnFocus = True
        '
        'TabControlAdv1
        '
        Me.TabControlAdv1.ActiveTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabControlAdv1.BeforeTouchSize = New System.Drawing.Size(473, 129)
        Me.TabControlAdv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabControlAdv1.Controls.Add(Me.tab_Viatura)
        Me.TabControlAdv1.Controls.Add(Me.tab_Valores)
        Me.TabControlAdv1.Location = New System.Drawing.Point(458, 93)
        Me.TabControlAdv1.Name = "TabControlAdv1"
        Me.TabControlAdv1.Size = New System.Drawing.Size(473, 129)
        Me.TabControlAdv1.TabIndex = 70
        Me.TabControlAdv1.TabStyle = GetType(Syncfusion.Windows.Forms.Tools.TabRendererOffice2016Colorful)
        Me.TabControlAdv1.ThemeName = "TabRendererOffice2016Colorful"
        '
        'tab_Viatura
        '
        Me.tab_Viatura.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tab_Viatura.Controls.Add(Me.cb_tipoCombunstivel)
        Me.tab_Viatura.Controls.Add(Me.lb_potencia)
        Me.tab_Viatura.Controls.Add(Me.tb_Potencia)
        Me.tab_Viatura.Controls.Add(Me.lb_cilindadra)
        Me.tab_Viatura.Controls.Add(Me.tb_cilindrada)
        Me.tab_Viatura.Controls.Add(Me.tb_numerochassis)
        Me.tab_Viatura.Controls.Add(Me.lb_NumeroChassis)
        Me.tab_Viatura.Controls.Add(Me.tb_ano)
        Me.tab_Viatura.Controls.Add(Me.lb_ano)
        Me.tab_Viatura.Controls.Add(Me.lb_ValorPvp)
        Me.tab_Viatura.Controls.Add(Me.tb_ValorPvp)
        Me.tab_Viatura.Controls.Add(Me.lb_matricula)
        Me.tab_Viatura.Controls.Add(Me.mtb_Matricula)
        Me.tab_Viatura.Controls.Add(Me.bt_Modelos)
        Me.tab_Viatura.Controls.Add(Me.lb_modelo)
        Me.tab_Viatura.Controls.Add(Me.tb_Modelo)
        Me.tab_Viatura.Controls.Add(Me.bt_Marcas)
        Me.tab_Viatura.Controls.Add(Me.lb_Marca)
        Me.tab_Viatura.Controls.Add(Me.tb_Marca)
        Me.tab_Viatura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.tab_Viatura.Image = Nothing
        Me.tab_Viatura.ImageSize = New System.Drawing.Size(16, 16)
        Me.tab_Viatura.Location = New System.Drawing.Point(1, 22)
        Me.tab_Viatura.Name = "tab_Viatura"
        Me.tab_Viatura.ShowCloseButton = True
        Me.tab_Viatura.Size = New System.Drawing.Size(471, 106)
        Me.tab_Viatura.TabIndex = 9
        Me.tab_Viatura.Text = "Viatura"
        Me.tab_Viatura.ThemesEnabled = False
        '
        'cb_tipoCombunstivel
        '
        Me.cb_tipoCombunstivel.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_tipoCombunstivel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_tipoCombunstivel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_tipoCombunstivel.Location = New System.Drawing.Point(301, 57)
        Me.cb_tipoCombunstivel.Name = "cb_tipoCombunstivel"
        Me.cb_tipoCombunstivel.Size = New System.Drawing.Size(121, 21)
        Me.cb_tipoCombunstivel.TabIndex = 18
        Me.cb_tipoCombunstivel.Text = "ComboBoxAdv1"
        '
        'lb_potencia
        '
        Me.lb_potencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_potencia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_potencia.Location = New System.Drawing.Point(151, 57)
        Me.lb_potencia.Name = "lb_potencia"
        Me.lb_potencia.Size = New System.Drawing.Size(74, 19)
        Me.lb_potencia.TabIndex = 86
        Me.lb_potencia.Text = "Potencia"
        '
        'tb_Potencia
        '
        Me.tb_Potencia.AcceptsReturn = True
        Me.tb_Potencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Potencia.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Potencia.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Potencia.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Potencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Potencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Potencia.Location = New System.Drawing.Point(231, 57)
        Me.tb_Potencia.MaxLength = 20
        Me.tb_Potencia.Name = "tb_Potencia"
        Me.tb_Potencia.Size = New System.Drawing.Size(55, 20)
        Me.tb_Potencia.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Potencia.TabIndex = 17
        Me.tb_Potencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_Potencia.ThemeName = "Office2016Colorful"
        Me.tb_Potencia.UseBorderColorOnFocus = True
        '
        'lb_cilindadra
        '
        Me.lb_cilindadra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_cilindadra.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_cilindadra.Location = New System.Drawing.Point(3, 57)
        Me.lb_cilindadra.Name = "lb_cilindadra"
        Me.lb_cilindadra.Size = New System.Drawing.Size(60, 19)
        Me.lb_cilindadra.TabIndex = 84
        Me.lb_cilindadra.Text = "Cilindrada"
        '
        'tb_cilindrada
        '
        Me.tb_cilindrada.AcceptsReturn = True
        Me.tb_cilindrada.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_cilindrada.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_cilindrada.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_cilindrada.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_cilindrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_cilindrada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_cilindrada.Location = New System.Drawing.Point(66, 57)
        Me.tb_cilindrada.MaxLength = 20
        Me.tb_cilindrada.Name = "tb_cilindrada"
        Me.tb_cilindrada.Size = New System.Drawing.Size(58, 20)
        Me.tb_cilindrada.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_cilindrada.TabIndex = 16
        Me.tb_cilindrada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_cilindrada.ThemeName = "Office2016Colorful"
        Me.tb_cilindrada.UseBorderColorOnFocus = True
        '
        'tb_numerochassis
        '
        Me.tb_numerochassis.AcceptsReturn = True
        Me.tb_numerochassis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_numerochassis.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_numerochassis.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_numerochassis.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_numerochassis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_numerochassis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_numerochassis.Location = New System.Drawing.Point(301, 30)
        Me.tb_numerochassis.MaxLength = 25
        Me.tb_numerochassis.Name = "tb_numerochassis"
        Me.tb_numerochassis.Size = New System.Drawing.Size(128, 20)
        Me.tb_numerochassis.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_numerochassis.TabIndex = 15
        Me.tb_numerochassis.ThemeName = "Office2016Colorful"
        Me.tb_numerochassis.UseBorderColorOnFocus = True
        '
        'lb_NumeroChassis
        '
        Me.lb_NumeroChassis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_NumeroChassis.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_NumeroChassis.Location = New System.Drawing.Point(207, 31)
        Me.lb_NumeroChassis.Name = "lb_NumeroChassis"
        Me.lb_NumeroChassis.Size = New System.Drawing.Size(88, 19)
        Me.lb_NumeroChassis.TabIndex = 81
        Me.lb_NumeroChassis.Text = "Num. Chassis"
        '
        'tb_ano
        '
        Me.tb_ano.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_ano.Location = New System.Drawing.Point(302, 83)
        Me.tb_ano.Name = "tb_ano"
        Me.tb_ano.Size = New System.Drawing.Size(91, 20)
        Me.tb_ano.TabIndex = 20
        '
        'lb_ano
        '
        Me.lb_ano.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_ano.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_ano.Location = New System.Drawing.Point(239, 83)
        Me.lb_ano.Name = "lb_ano"
        Me.lb_ano.Size = New System.Drawing.Size(57, 19)
        Me.lb_ano.TabIndex = 80
        Me.lb_ano.Text = "Ano"
        '
        'lb_ValorPvp
        '
        Me.lb_ValorPvp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_ValorPvp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_ValorPvp.Location = New System.Drawing.Point(3, 83)
        Me.lb_ValorPvp.Name = "lb_ValorPvp"
        Me.lb_ValorPvp.Size = New System.Drawing.Size(57, 19)
        Me.lb_ValorPvp.TabIndex = 78
        Me.lb_ValorPvp.Text = "Valor PVP"
        '
        'tb_ValorPvp
        '
        Me.tb_ValorPvp.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_ValorPvp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_ValorPvp.CurrencyGroupSeparator = ChrW(160) & "."
        Me.tb_ValorPvp.DecimalValue = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.tb_ValorPvp.Location = New System.Drawing.Point(66, 83)
        Me.tb_ValorPvp.Name = "tb_ValorPvp"
        Me.tb_ValorPvp.Size = New System.Drawing.Size(92, 20)
        Me.tb_ValorPvp.TabIndex = 19
        Me.tb_ValorPvp.Text = "1,00 €"
        Me.tb_ValorPvp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_matricula
        '
        Me.lb_matricula.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_matricula.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_matricula.Location = New System.Drawing.Point(3, 33)
        Me.lb_matricula.Name = "lb_matricula"
        Me.lb_matricula.Size = New System.Drawing.Size(57, 19)
        Me.lb_matricula.TabIndex = 76
        Me.lb_matricula.Text = "Matricula"
        '
        'mtb_Matricula
        '
        Me.mtb_Matricula.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.mtb_Matricula.Location = New System.Drawing.Point(66, 31)
        Me.mtb_Matricula.Name = "mtb_Matricula"
        Me.mtb_Matricula.Size = New System.Drawing.Size(55, 20)
        Me.mtb_Matricula.TabIndex = 14
        '
        'bt_Modelos
        '
        Me.bt_Modelos.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Modelos.CausesValidation = False
        Me.bt_Modelos.Location = New System.Drawing.Point(435, 6)
        Me.bt_Modelos.Name = "bt_Modelos"
        Me.bt_Modelos.Size = New System.Drawing.Size(23, 23)
        Me.bt_Modelos.TabIndex = 74
        Me.bt_Modelos.TabStop = False
        Me.bt_Modelos.Text = "..."
        '
        'lb_modelo
        '
        Me.lb_modelo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_modelo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_modelo.Location = New System.Drawing.Point(238, 6)
        Me.lb_modelo.Name = "lb_modelo"
        Me.lb_modelo.Size = New System.Drawing.Size(57, 19)
        Me.lb_modelo.TabIndex = 73
        Me.lb_modelo.Text = "Modelo"
        '
        'tb_Modelo
        '
        Me.tb_Modelo.AcceptsReturn = True
        Me.tb_Modelo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Modelo.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Modelo.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Modelo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Modelo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Modelo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Modelo.Location = New System.Drawing.Point(301, 6)
        Me.tb_Modelo.MaxLength = 40
        Me.tb_Modelo.Name = "tb_Modelo"
        Me.tb_Modelo.Size = New System.Drawing.Size(128, 20)
        Me.tb_Modelo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Modelo.TabIndex = 13
        Me.tb_Modelo.ThemeName = "Office2016Colorful"
        Me.tb_Modelo.UseBorderColorOnFocus = True
        '
        'bt_Marcas
        '
        Me.bt_Marcas.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Marcas.CausesValidation = False
        Me.bt_Marcas.Location = New System.Drawing.Point(202, 6)
        Me.bt_Marcas.Name = "bt_Marcas"
        Me.bt_Marcas.Size = New System.Drawing.Size(23, 23)
        Me.bt_Marcas.TabIndex = 71
        Me.bt_Marcas.TabStop = False
        Me.bt_Marcas.Text = "..."
        '
        'lb_Marca
        '
        Me.lb_Marca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Marca.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Marca.Location = New System.Drawing.Point(3, 6)
        Me.lb_Marca.Name = "lb_Marca"
        Me.lb_Marca.Size = New System.Drawing.Size(57, 19)
        Me.lb_Marca.TabIndex = 70
        Me.lb_Marca.Text = "Marca"
        '
        'tb_Marca
        '
        Me.tb_Marca.AcceptsReturn = True
        Me.tb_Marca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Marca.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Marca.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Marca.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Marca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Marca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Marca.Location = New System.Drawing.Point(66, 6)
        Me.tb_Marca.MaxLength = 20
        Me.tb_Marca.Name = "tb_Marca"
        Me.tb_Marca.Size = New System.Drawing.Size(128, 20)
        Me.tb_Marca.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Marca.TabIndex = 12
        Me.tb_Marca.ThemeName = "Office2016Colorful"
        Me.tb_Marca.UseBorderColorOnFocus = True
        '
        'tab_Valores
        '
        Me.tab_Valores.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tab_Valores.Controls.Add(Me.lb_subvencao)
        Me.tab_Valores.Controls.Add(Me.tb_subvencao)
        Me.tab_Valores.Controls.Add(Me.lb_mensalidade)
        Me.tab_Valores.Controls.Add(Me.tb_Mensalidade)
        Me.tab_Valores.Controls.Add(Me.tb_numeroMeses)
        Me.tab_Valores.Controls.Add(Me.lb_NumeroMeses)
        Me.tab_Valores.Controls.Add(Me.lb_valorCredito)
        Me.tab_Valores.Controls.Add(Me.tb_valorCredito)
        Me.tab_Valores.Controls.Add(Me.lb_EntradaInicial)
        Me.tab_Valores.Controls.Add(Me.tb_EntradaInicial)
        Me.tab_Valores.Controls.Add(Me.lb_vTotal)
        Me.tab_Valores.Controls.Add(Me.ctb_vTotal)
        Me.tab_Valores.Controls.Add(Me.lb_vIva)
        Me.tab_Valores.Controls.Add(Me.ctb_Iva)
        Me.tab_Valores.Controls.Add(Me.lb_vServico)
        Me.tab_Valores.Controls.Add(Me.ctb_Servico)
        Me.tab_Valores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.tab_Valores.Image = Nothing
        Me.tab_Valores.ImageSize = New System.Drawing.Size(16, 16)
        Me.tab_Valores.Location = New System.Drawing.Point(1, 22)
        Me.tab_Valores.Name = "tab_Valores"
        Me.tab_Valores.ShowCloseButton = True
        Me.tab_Valores.Size = New System.Drawing.Size(471, 106)
        Me.tab_Valores.TabIndex = 10
        Me.tab_Valores.Text = "Valores"
        Me.tab_Valores.ThemesEnabled = False
        '
        'lb_subvencao
        '
        Me.lb_subvencao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_subvencao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_subvencao.Location = New System.Drawing.Point(61, 84)
        Me.lb_subvencao.Name = "lb_subvencao"
        Me.lb_subvencao.Size = New System.Drawing.Size(93, 19)
        Me.lb_subvencao.TabIndex = 61
        Me.lb_subvencao.Text = "Subvenção"
        '
        'tb_subvencao
        '
        Me.tb_subvencao.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_subvencao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_subvencao.CurrencyGroupSeparator = ChrW(160) & "."
        Me.tb_subvencao.DecimalValue = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.tb_subvencao.Location = New System.Drawing.Point(160, 83)
        Me.tb_subvencao.Name = "tb_subvencao"
        Me.tb_subvencao.Size = New System.Drawing.Size(92, 20)
        Me.tb_subvencao.TabIndex = 25
        Me.tb_subvencao.Text = "1,00 €"
        Me.tb_subvencao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_mensalidade
        '
        Me.lb_mensalidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_mensalidade.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_mensalidade.Location = New System.Drawing.Point(269, 84)
        Me.lb_mensalidade.Name = "lb_mensalidade"
        Me.lb_mensalidade.Size = New System.Drawing.Size(93, 19)
        Me.lb_mensalidade.TabIndex = 59
        Me.lb_mensalidade.Text = "Mensalidade"
        '
        'tb_Mensalidade
        '
        Me.tb_Mensalidade.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Mensalidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Mensalidade.CurrencyGroupSeparator = ChrW(160) & "."
        Me.tb_Mensalidade.DecimalValue = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.tb_Mensalidade.Location = New System.Drawing.Point(368, 83)
        Me.tb_Mensalidade.Name = "tb_Mensalidade"
        Me.tb_Mensalidade.Size = New System.Drawing.Size(92, 20)
        Me.tb_Mensalidade.TabIndex = 24
        Me.tb_Mensalidade.Text = "1,00 €"
        Me.tb_Mensalidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_numeroMeses
        '
        Me.tb_numeroMeses.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_numeroMeses.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_numeroMeses.HideTrailingZeros = True
        Me.tb_numeroMeses.Location = New System.Drawing.Point(368, 57)
        Me.tb_numeroMeses.MaxLength = 8
        Me.tb_numeroMeses.MaxValue = 99999999.0R
        Me.tb_numeroMeses.MinValue = 0.0R
        Me.tb_numeroMeses.Name = "tb_numeroMeses"
        Me.tb_numeroMeses.Size = New System.Drawing.Size(92, 20)
        Me.tb_numeroMeses.Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tb_numeroMeses.TabIndex = 23
        Me.tb_numeroMeses.Text = "0"
        Me.tb_numeroMeses.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_NumeroMeses
        '
        Me.lb_NumeroMeses.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_NumeroMeses.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_NumeroMeses.Location = New System.Drawing.Point(269, 58)
        Me.lb_NumeroMeses.Name = "lb_NumeroMeses"
        Me.lb_NumeroMeses.Size = New System.Drawing.Size(93, 19)
        Me.lb_NumeroMeses.TabIndex = 57
        Me.lb_NumeroMeses.Text = "Número Meses"
        '
        'lb_valorCredito
        '
        Me.lb_valorCredito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_valorCredito.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_valorCredito.Location = New System.Drawing.Point(269, 32)
        Me.lb_valorCredito.Name = "lb_valorCredito"
        Me.lb_valorCredito.Size = New System.Drawing.Size(93, 19)
        Me.lb_valorCredito.TabIndex = 54
        Me.lb_valorCredito.Text = "Valor de Crédito"
        '
        'tb_valorCredito
        '
        Me.tb_valorCredito.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_valorCredito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_valorCredito.CurrencyGroupSeparator = ChrW(160) & "."
        Me.tb_valorCredito.DecimalValue = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.tb_valorCredito.Location = New System.Drawing.Point(368, 31)
        Me.tb_valorCredito.Name = "tb_valorCredito"
        Me.tb_valorCredito.Size = New System.Drawing.Size(92, 20)
        Me.tb_valorCredito.TabIndex = 22
        Me.tb_valorCredito.Text = "1,00 €"
        Me.tb_valorCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_EntradaInicial
        '
        Me.lb_EntradaInicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_EntradaInicial.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_EntradaInicial.Location = New System.Drawing.Point(269, 6)
        Me.lb_EntradaInicial.Name = "lb_EntradaInicial"
        Me.lb_EntradaInicial.Size = New System.Drawing.Size(93, 19)
        Me.lb_EntradaInicial.TabIndex = 52
        Me.lb_EntradaInicial.Text = "Entrada Inicial"
        '
        'tb_EntradaInicial
        '
        Me.tb_EntradaInicial.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_EntradaInicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_EntradaInicial.CurrencyGroupSeparator = ChrW(160) & "."
        Me.tb_EntradaInicial.DecimalValue = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.tb_EntradaInicial.Location = New System.Drawing.Point(368, 5)
        Me.tb_EntradaInicial.Name = "tb_EntradaInicial"
        Me.tb_EntradaInicial.Size = New System.Drawing.Size(92, 20)
        Me.tb_EntradaInicial.TabIndex = 21
        Me.tb_EntradaInicial.Text = "1,00 €"
        Me.tb_EntradaInicial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_numero
        '
        Me.tb_numero.Location = New System.Drawing.Point(290, 19)
        Me.tb_numero.Name = "tb_numero"
        Me.tb_numero.Size = New System.Drawing.Size(92, 20)
        Me.tb_numero.TabIndex = 1
        Me.tb_numero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_vTotal
        '
        Me.lb_vTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_vTotal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_vTotal.Location = New System.Drawing.Point(61, 58)
        Me.lb_vTotal.Name = "lb_vTotal"
        Me.lb_vTotal.Size = New System.Drawing.Size(93, 19)
        Me.lb_vTotal.TabIndex = 67
        Me.lb_vTotal.Text = "Vl. Total"
        Me.lb_vTotal.Visible = False
        '
        'ctb_vTotal
        '
        Me.ctb_vTotal.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.ctb_vTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctb_vTotal.CurrencyGroupSeparator = ChrW(160) & "."
        Me.ctb_vTotal.DecimalValue = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.ctb_vTotal.Enabled = False
        Me.ctb_vTotal.Location = New System.Drawing.Point(160, 57)
        Me.ctb_vTotal.Name = "ctb_vTotal"
        Me.ctb_vTotal.Size = New System.Drawing.Size(92, 20)
        Me.ctb_vTotal.TabIndex = 66
        Me.ctb_vTotal.Text = "1,00 €"
        Me.ctb_vTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctb_vTotal.Visible = False
        '
        'lb_vIva
        '
        Me.lb_vIva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_vIva.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_vIva.Location = New System.Drawing.Point(61, 32)
        Me.lb_vIva.Name = "lb_vIva"
        Me.lb_vIva.Size = New System.Drawing.Size(57, 19)
        Me.lb_vIva.TabIndex = 65
        Me.lb_vIva.Text = "Vl. Iva"
        Me.lb_vIva.Visible = False
        '
        'ctb_Iva
        '
        Me.ctb_Iva.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.ctb_Iva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctb_Iva.CurrencyGroupSeparator = ChrW(160) & "."
        Me.ctb_Iva.DecimalValue = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.ctb_Iva.Enabled = False
        Me.ctb_Iva.Location = New System.Drawing.Point(160, 31)
        Me.ctb_Iva.Name = "ctb_Iva"
        Me.ctb_Iva.Size = New System.Drawing.Size(92, 20)
        Me.ctb_Iva.TabIndex = 64
        Me.ctb_Iva.Text = "1,00 €"
        Me.ctb_Iva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctb_Iva.Visible = False
        '
        'lb_vServico
        '
        Me.lb_vServico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_vServico.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_vServico.Location = New System.Drawing.Point(61, 6)
        Me.lb_vServico.Name = "lb_vServico"
        Me.lb_vServico.Size = New System.Drawing.Size(93, 19)
        Me.lb_vServico.TabIndex = 63
        Me.lb_vServico.Text = "Vl. Serviço"
        Me.lb_vServico.Visible = False
        '
        'ctb_Servico
        '
        Me.ctb_Servico.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.ctb_Servico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctb_Servico.CurrencyGroupSeparator = ChrW(160) & "."
        Me.ctb_Servico.DecimalValue = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.ctb_Servico.Enabled = False
        Me.ctb_Servico.Location = New System.Drawing.Point(160, 5)
        Me.ctb_Servico.Name = "ctb_Servico"
        Me.ctb_Servico.Size = New System.Drawing.Size(92, 20)
        Me.ctb_Servico.TabIndex = 62
        Me.ctb_Servico.Text = "1,00 €"
        Me.ctb_Servico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctb_Servico.Visible = False
        '
        'lb_Estado
        '
        Me.lb_Estado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Estado.ForeColor = System.Drawing.Color.Red
        Me.lb_Estado.Location = New System.Drawing.Point(664, 18)
        Me.lb_Estado.Name = "lb_Estado"
        Me.lb_Estado.Size = New System.Drawing.Size(271, 19)
        Me.lb_Estado.TabIndex = 61
        Me.lb_Estado.Text = "Label1"
        Me.lb_Estado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cb_Processo
        '
        Me.cb_Processo.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_Processo.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_Processo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_Processo.Location = New System.Drawing.Point(89, 42)
        Me.cb_Processo.Name = "cb_Processo"
        Me.cb_Processo.Size = New System.Drawing.Size(121, 21)
        Me.cb_Processo.TabIndex = 3
        Me.cb_Processo.Text = "ComboBoxAdv1"
        '
        'lb_TipoProc
        '
        Me.lb_TipoProc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_TipoProc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_TipoProc.Location = New System.Drawing.Point(26, 44)
        Me.lb_TipoProc.Name = "lb_TipoProc"
        Me.lb_TipoProc.Size = New System.Drawing.Size(57, 19)
        Me.lb_TipoProc.TabIndex = 59
        Me.lb_TipoProc.Text = "Processo"
        '
        'TabControl
        '
        Me.TabControl.ActiveTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabControl.BeforeTouchSize = New System.Drawing.Size(906, 284)
        Me.TabControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabControl.Controls.Add(Me.Resumo)
        Me.TabControl.Controls.Add(Me.TabPage_Financiamento)
        Me.TabControl.Controls.Add(Me.TabPage_Documentos)
        Me.TabControl.Controls.Add(Me.TabPage_Custos)
        Me.TabControl.Location = New System.Drawing.Point(25, 227)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.Size = New System.Drawing.Size(906, 284)
        Me.TabControl.TabIndex = 57
        Me.TabControl.TabStyle = GetType(Syncfusion.Windows.Forms.Tools.TabRendererOffice2016Colorful)
        Me.TabControl.ThemeName = "TabRendererOffice2016Colorful"
        '
        'Resumo
        '
        Me.Resumo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Resumo.Controls.Add(Me.gb_PagamentoPessoal)
        Me.Resumo.Controls.Add(Me.gb_DesistenciaTitular)
        Me.Resumo.Controls.Add(Me.gb_ProcessoResusado)
        Me.Resumo.Controls.Add(Me.gb_Aprovacao)
        Me.Resumo.Controls.Add(Me.gb_Observacoes)
        Me.Resumo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Resumo.Image = Nothing
        Me.Resumo.ImageSize = New System.Drawing.Size(16, 16)
        Me.Resumo.Location = New System.Drawing.Point(1, 22)
        Me.Resumo.Name = "Resumo"
        Me.Resumo.ShowCloseButton = True
        Me.Resumo.Size = New System.Drawing.Size(904, 261)
        Me.Resumo.TabIndex = 5
        Me.Resumo.Text = "Resumo da Situação"
        Me.Resumo.ThemesEnabled = False
        '
        'gb_PagamentoPessoal
        '
        Me.gb_PagamentoPessoal.Controls.Add(Me.tb_Banco)
        Me.gb_PagamentoPessoal.Controls.Add(Me.tb_NumeroCheque)
        Me.gb_PagamentoPessoal.Controls.Add(Me.lb_banco)
        Me.gb_PagamentoPessoal.Controls.Add(Me.lb_NumeroCheque)
        Me.gb_PagamentoPessoal.Location = New System.Drawing.Point(243, 108)
        Me.gb_PagamentoPessoal.Name = "gb_PagamentoPessoal"
        Me.gb_PagamentoPessoal.Size = New System.Drawing.Size(200, 100)
        Me.gb_PagamentoPessoal.TabIndex = 4
        Me.gb_PagamentoPessoal.TabStop = False
        Me.gb_PagamentoPessoal.Text = "Pagamento Dossier Pessoal"
        Me.gb_PagamentoPessoal.Visible = False
        '
        'tb_Banco
        '
        Me.tb_Banco.AcceptsReturn = True
        Me.tb_Banco.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Banco.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Banco.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Banco.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Banco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Banco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Banco.Location = New System.Drawing.Point(106, 46)
        Me.tb_Banco.MaxLength = 6
        Me.tb_Banco.Name = "tb_Banco"
        Me.tb_Banco.Size = New System.Drawing.Size(84, 20)
        Me.tb_Banco.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Banco.TabIndex = 55
        Me.tb_Banco.ThemeName = "Office2016Colorful"
        Me.tb_Banco.UseBorderColorOnFocus = True
        '
        'tb_NumeroCheque
        '
        Me.tb_NumeroCheque.AcceptsReturn = True
        Me.tb_NumeroCheque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_NumeroCheque.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_NumeroCheque.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_NumeroCheque.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_NumeroCheque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_NumeroCheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_NumeroCheque.Location = New System.Drawing.Point(106, 18)
        Me.tb_NumeroCheque.MaxLength = 6
        Me.tb_NumeroCheque.Name = "tb_NumeroCheque"
        Me.tb_NumeroCheque.Size = New System.Drawing.Size(84, 20)
        Me.tb_NumeroCheque.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_NumeroCheque.TabIndex = 54
        Me.tb_NumeroCheque.ThemeName = "Office2016Colorful"
        Me.tb_NumeroCheque.UseBorderColorOnFocus = True
        '
        'lb_banco
        '
        Me.lb_banco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_banco.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_banco.Location = New System.Drawing.Point(6, 46)
        Me.lb_banco.Name = "lb_banco"
        Me.lb_banco.Size = New System.Drawing.Size(93, 19)
        Me.lb_banco.TabIndex = 51
        Me.lb_banco.Text = "Banco"
        '
        'lb_NumeroCheque
        '
        Me.lb_NumeroCheque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_NumeroCheque.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_NumeroCheque.Location = New System.Drawing.Point(7, 20)
        Me.lb_NumeroCheque.Name = "lb_NumeroCheque"
        Me.lb_NumeroCheque.Size = New System.Drawing.Size(93, 19)
        Me.lb_NumeroCheque.TabIndex = 50
        Me.lb_NumeroCheque.Text = "Número Cheque"
        '
        'gb_DesistenciaTitular
        '
        Me.gb_DesistenciaTitular.Controls.Add(Me.tb_MotivoDesistencia)
        Me.gb_DesistenciaTitular.Location = New System.Drawing.Point(243, 3)
        Me.gb_DesistenciaTitular.Name = "gb_DesistenciaTitular"
        Me.gb_DesistenciaTitular.Size = New System.Drawing.Size(200, 100)
        Me.gb_DesistenciaTitular.TabIndex = 3
        Me.gb_DesistenciaTitular.TabStop = False
        Me.gb_DesistenciaTitular.Text = "Motivo da desistência"
        '
        'tb_MotivoDesistencia
        '
        Me.tb_MotivoDesistencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_MotivoDesistencia.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_MotivoDesistencia.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_MotivoDesistencia.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_MotivoDesistencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_MotivoDesistencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_MotivoDesistencia.Location = New System.Drawing.Point(7, 20)
        Me.tb_MotivoDesistencia.Multiline = True
        Me.tb_MotivoDesistencia.Name = "tb_MotivoDesistencia"
        Me.tb_MotivoDesistencia.Size = New System.Drawing.Size(187, 74)
        Me.tb_MotivoDesistencia.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_MotivoDesistencia.TabIndex = 0
        Me.tb_MotivoDesistencia.Text = "observaçoes"
        Me.tb_MotivoDesistencia.ThemeName = "Office2016Colorful"
        Me.tb_MotivoDesistencia.UseBorderColorOnFocus = True
        '
        'gb_ProcessoResusado
        '
        Me.gb_ProcessoResusado.Controls.Add(Me.tb_MotivoRecusa)
        Me.gb_ProcessoResusado.Location = New System.Drawing.Point(37, 3)
        Me.gb_ProcessoResusado.Name = "gb_ProcessoResusado"
        Me.gb_ProcessoResusado.Size = New System.Drawing.Size(200, 100)
        Me.gb_ProcessoResusado.TabIndex = 2
        Me.gb_ProcessoResusado.TabStop = False
        Me.gb_ProcessoResusado.Text = "Motivo da recusa"
        '
        'tb_MotivoRecusa
        '
        Me.tb_MotivoRecusa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_MotivoRecusa.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_MotivoRecusa.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_MotivoRecusa.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_MotivoRecusa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_MotivoRecusa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_MotivoRecusa.Location = New System.Drawing.Point(7, 20)
        Me.tb_MotivoRecusa.MaxLength = 0
        Me.tb_MotivoRecusa.Multiline = True
        Me.tb_MotivoRecusa.Name = "tb_MotivoRecusa"
        Me.tb_MotivoRecusa.Size = New System.Drawing.Size(187, 74)
        Me.tb_MotivoRecusa.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_MotivoRecusa.TabIndex = 0
        Me.tb_MotivoRecusa.Text = "observaçoes"
        Me.tb_MotivoRecusa.ThemeName = "Office2016Colorful"
        Me.tb_MotivoRecusa.UseBorderColorOnFocus = True
        '
        'gb_Aprovacao
        '
        Me.gb_Aprovacao.Controls.Add(Me.cb_seguro)
        Me.gb_Aprovacao.Controls.Add(Me.lb_Seguro)
        Me.gb_Aprovacao.Controls.Add(Me.tb_ComissaoAgente)
        Me.gb_Aprovacao.Controls.Add(Me.tb_PedidoAprovado)
        Me.gb_Aprovacao.Controls.Add(Me.lb_DataFimProcesso)
        Me.gb_Aprovacao.Controls.Add(Me.dt_DataFimProcesso)
        Me.gb_Aprovacao.Controls.Add(Me.tb_NumeroProcessoFinanceira)
        Me.gb_Aprovacao.Controls.Add(Me.lb_NumeroProcessoFinanceira)
        Me.gb_Aprovacao.Controls.Add(Me.lb_ValorPvpAprovado)
        Me.gb_Aprovacao.Controls.Add(Me.desc_tabela)
        Me.gb_Aprovacao.Controls.Add(Me.lb_Tabela)
        Me.gb_Aprovacao.Controls.Add(Me.desc_financeira)
        Me.gb_Aprovacao.Controls.Add(Me.lb_Financeira)
        Me.gb_Aprovacao.Controls.Add(Me.desc_MensalidadeAprovada)
        Me.gb_Aprovacao.Controls.Add(Me.desc_NumeroMesesAprovados)
        Me.gb_Aprovacao.Controls.Add(Me.desc_EntradaAprovada)
        Me.gb_Aprovacao.Controls.Add(Me.desc_ValorCreditoAprovado)
        Me.gb_Aprovacao.Controls.Add(Me.desc_TipoFinanciamento)
        Me.gb_Aprovacao.Controls.Add(Me.desc_DataAprovacao)
        Me.gb_Aprovacao.Controls.Add(Me.lb_MensalidadeAprovada)
        Me.gb_Aprovacao.Controls.Add(Me.lb_NumeroMesesAprovados)
        Me.gb_Aprovacao.Controls.Add(Me.lb_EntradaAprovada)
        Me.gb_Aprovacao.Controls.Add(Me.lb_ValorCreditoAprovado)
        Me.gb_Aprovacao.Controls.Add(Me.lb_TipoFinanciamento)
        Me.gb_Aprovacao.Controls.Add(Me.lb_DataAprovacao)
        Me.gb_Aprovacao.Controls.Add(Me.tb_CondicaoAprovacao)
        Me.gb_Aprovacao.Controls.Add(Me.lb_CondicaoAprovacao)
        Me.gb_Aprovacao.Controls.Add(Me.desc_PedidoAprovado)
        Me.gb_Aprovacao.Controls.Add(Me.bt_PedidoAprovado)
        Me.gb_Aprovacao.Controls.Add(Me.lb_PedidoAprovado)
        Me.gb_Aprovacao.Location = New System.Drawing.Point(458, 3)
        Me.gb_Aprovacao.Name = "gb_Aprovacao"
        Me.gb_Aprovacao.Size = New System.Drawing.Size(443, 253)
        Me.gb_Aprovacao.TabIndex = 1
        Me.gb_Aprovacao.TabStop = False
        Me.gb_Aprovacao.Text = "Aprovação"
        '
        'cb_seguro
        '
        Me.cb_seguro.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_seguro.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_seguro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_seguro.Location = New System.Drawing.Point(126, 226)
        Me.cb_seguro.Name = "cb_seguro"
        Me.cb_seguro.Size = New System.Drawing.Size(121, 21)
        Me.cb_seguro.TabIndex = 78
        Me.cb_seguro.Text = "ComboBoxAdv1"
        '
        'lb_Seguro
        '
        Me.lb_Seguro.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Seguro.Location = New System.Drawing.Point(11, 226)
        Me.lb_Seguro.Name = "lb_Seguro"
        Me.lb_Seguro.Size = New System.Drawing.Size(109, 19)
        Me.lb_Seguro.TabIndex = 79
        Me.lb_Seguro.Text = "Seguro"
        '
        'tb_ComissaoAgente
        '
        Me.tb_ComissaoAgente.BackGroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_ComissaoAgente.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_ComissaoAgente.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_ComissaoAgente.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_ComissaoAgente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_ComissaoAgente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_ComissaoAgente.IntegerValue = CType(0, Long)
        Me.tb_ComissaoAgente.Location = New System.Drawing.Point(343, 123)
        Me.tb_ComissaoAgente.Name = "tb_ComissaoAgente"
        Me.tb_ComissaoAgente.PositiveColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_ComissaoAgente.Size = New System.Drawing.Size(92, 20)
        Me.tb_ComissaoAgente.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_ComissaoAgente.TabIndex = 71
        Me.tb_ComissaoAgente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_ComissaoAgente.ThemeName = "Office2016Colorful"
        Me.tb_ComissaoAgente.ZeroColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        '
        'tb_PedidoAprovado
        '
        Me.tb_PedidoAprovado.AcceptsReturn = True
        Me.tb_PedidoAprovado.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_PedidoAprovado.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_PedidoAprovado.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_PedidoAprovado.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_PedidoAprovado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_PedidoAprovado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_PedidoAprovado.Location = New System.Drawing.Point(126, 23)
        Me.tb_PedidoAprovado.MaxLength = 6
        Me.tb_PedidoAprovado.Name = "tb_PedidoAprovado"
        Me.tb_PedidoAprovado.Size = New System.Drawing.Size(94, 20)
        Me.tb_PedidoAprovado.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_PedidoAprovado.TabIndex = 77
        Me.tb_PedidoAprovado.ThemeName = "Office2016Colorful"
        Me.tb_PedidoAprovado.UseBorderColorOnFocus = True
        '
        'lb_DataFimProcesso
        '
        Me.lb_DataFimProcesso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_DataFimProcesso.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_DataFimProcesso.Location = New System.Drawing.Point(223, 201)
        Me.lb_DataFimProcesso.Name = "lb_DataFimProcesso"
        Me.lb_DataFimProcesso.Size = New System.Drawing.Size(114, 19)
        Me.lb_DataFimProcesso.TabIndex = 76
        Me.lb_DataFimProcesso.Text = "Data de Fim Processo"
        Me.lb_DataFimProcesso.Visible = False
        '
        'dt_DataFimProcesso
        '
        Me.dt_DataFimProcesso.AccessibilityEnabled = False
        Me.dt_DataFimProcesso.Location = New System.Drawing.Point(343, 199)
        Me.dt_DataFimProcesso.Name = "dt_DataFimProcesso"
        Me.dt_DataFimProcesso.ShowDropDown = False
        Me.dt_DataFimProcesso.Size = New System.Drawing.Size(94, 23)
        Me.dt_DataFimProcesso.TabIndex = 75
        Me.dt_DataFimProcesso.Value = New Date(2018, 11, 13, 0, 0, 0, 0)
        Me.dt_DataFimProcesso.Visible = False
        '
        'tb_NumeroProcessoFinanceira
        '
        Me.tb_NumeroProcessoFinanceira.AcceptsReturn = True
        Me.tb_NumeroProcessoFinanceira.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_NumeroProcessoFinanceira.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_NumeroProcessoFinanceira.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_NumeroProcessoFinanceira.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_NumeroProcessoFinanceira.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_NumeroProcessoFinanceira.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_NumeroProcessoFinanceira.Location = New System.Drawing.Point(223, 175)
        Me.tb_NumeroProcessoFinanceira.MaxLength = 20
        Me.tb_NumeroProcessoFinanceira.Name = "tb_NumeroProcessoFinanceira"
        Me.tb_NumeroProcessoFinanceira.Size = New System.Drawing.Size(214, 20)
        Me.tb_NumeroProcessoFinanceira.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_NumeroProcessoFinanceira.TabIndex = 74
        Me.tb_NumeroProcessoFinanceira.ThemeName = "Office2016Colorful"
        Me.tb_NumeroProcessoFinanceira.UseBorderColorOnFocus = True
        '
        'lb_NumeroProcessoFinanceira
        '
        Me.lb_NumeroProcessoFinanceira.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_NumeroProcessoFinanceira.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_NumeroProcessoFinanceira.Location = New System.Drawing.Point(223, 150)
        Me.lb_NumeroProcessoFinanceira.Name = "lb_NumeroProcessoFinanceira"
        Me.lb_NumeroProcessoFinanceira.Size = New System.Drawing.Size(213, 19)
        Me.lb_NumeroProcessoFinanceira.TabIndex = 73
        Me.lb_NumeroProcessoFinanceira.Text = "Número de processo na financeira"
        Me.lb_NumeroProcessoFinanceira.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_ValorPvpAprovado
        '
        Me.lb_ValorPvpAprovado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_ValorPvpAprovado.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_ValorPvpAprovado.Location = New System.Drawing.Point(223, 124)
        Me.lb_ValorPvpAprovado.Name = "lb_ValorPvpAprovado"
        Me.lb_ValorPvpAprovado.Size = New System.Drawing.Size(114, 19)
        Me.lb_ValorPvpAprovado.TabIndex = 72
        Me.lb_ValorPvpAprovado.Text = "Comissão P. Venda"
        '
        'desc_tabela
        '
        Me.desc_tabela.AutoSize = True
        Me.desc_tabela.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.desc_tabela.Location = New System.Drawing.Point(294, 100)
        Me.desc_tabela.Name = "desc_tabela"
        Me.desc_tabela.Size = New System.Drawing.Size(74, 15)
        Me.desc_tabela.TabIndex = 70
        Me.desc_tabela.Text = "Nome Agente"
        '
        'lb_Tabela
        '
        Me.lb_Tabela.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Tabela.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Tabela.Location = New System.Drawing.Point(223, 101)
        Me.lb_Tabela.Name = "lb_Tabela"
        Me.lb_Tabela.Size = New System.Drawing.Size(65, 19)
        Me.lb_Tabela.TabIndex = 69
        Me.lb_Tabela.Text = "Tabela"
        '
        'desc_financeira
        '
        Me.desc_financeira.AutoSize = True
        Me.desc_financeira.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.desc_financeira.Location = New System.Drawing.Point(292, 76)
        Me.desc_financeira.Name = "desc_financeira"
        Me.desc_financeira.Size = New System.Drawing.Size(74, 15)
        Me.desc_financeira.TabIndex = 68
        Me.desc_financeira.Text = "Nome Agente"
        '
        'lb_Financeira
        '
        Me.lb_Financeira.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Financeira.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Financeira.Location = New System.Drawing.Point(223, 75)
        Me.lb_Financeira.Name = "lb_Financeira"
        Me.lb_Financeira.Size = New System.Drawing.Size(63, 19)
        Me.lb_Financeira.TabIndex = 67
        Me.lb_Financeira.Text = "Financeira"
        '
        'desc_MensalidadeAprovada
        '
        Me.desc_MensalidadeAprovada.AutoSize = True
        Me.desc_MensalidadeAprovada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.desc_MensalidadeAprovada.Location = New System.Drawing.Point(126, 201)
        Me.desc_MensalidadeAprovada.Name = "desc_MensalidadeAprovada"
        Me.desc_MensalidadeAprovada.Size = New System.Drawing.Size(74, 15)
        Me.desc_MensalidadeAprovada.TabIndex = 66
        Me.desc_MensalidadeAprovada.Text = "Nome Agente"
        '
        'desc_NumeroMesesAprovados
        '
        Me.desc_NumeroMesesAprovados.AutoSize = True
        Me.desc_NumeroMesesAprovados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.desc_NumeroMesesAprovados.Location = New System.Drawing.Point(128, 176)
        Me.desc_NumeroMesesAprovados.Name = "desc_NumeroMesesAprovados"
        Me.desc_NumeroMesesAprovados.Size = New System.Drawing.Size(74, 15)
        Me.desc_NumeroMesesAprovados.TabIndex = 65
        Me.desc_NumeroMesesAprovados.Text = "Nome Agente"
        '
        'desc_EntradaAprovada
        '
        Me.desc_EntradaAprovada.AutoSize = True
        Me.desc_EntradaAprovada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.desc_EntradaAprovada.Location = New System.Drawing.Point(126, 151)
        Me.desc_EntradaAprovada.Name = "desc_EntradaAprovada"
        Me.desc_EntradaAprovada.Size = New System.Drawing.Size(74, 15)
        Me.desc_EntradaAprovada.TabIndex = 64
        Me.desc_EntradaAprovada.Text = "Nome Agente"
        '
        'desc_ValorCreditoAprovado
        '
        Me.desc_ValorCreditoAprovado.AutoSize = True
        Me.desc_ValorCreditoAprovado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.desc_ValorCreditoAprovado.Location = New System.Drawing.Point(126, 125)
        Me.desc_ValorCreditoAprovado.Name = "desc_ValorCreditoAprovado"
        Me.desc_ValorCreditoAprovado.Size = New System.Drawing.Size(74, 15)
        Me.desc_ValorCreditoAprovado.TabIndex = 63
        Me.desc_ValorCreditoAprovado.Text = "Nome Agente"
        '
        'desc_TipoFinanciamento
        '
        Me.desc_TipoFinanciamento.AutoSize = True
        Me.desc_TipoFinanciamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.desc_TipoFinanciamento.Location = New System.Drawing.Point(126, 102)
        Me.desc_TipoFinanciamento.Name = "desc_TipoFinanciamento"
        Me.desc_TipoFinanciamento.Size = New System.Drawing.Size(74, 15)
        Me.desc_TipoFinanciamento.TabIndex = 62
        Me.desc_TipoFinanciamento.Text = "Nome Agente"
        '
        'desc_DataAprovacao
        '
        Me.desc_DataAprovacao.AutoSize = True
        Me.desc_DataAprovacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.desc_DataAprovacao.Location = New System.Drawing.Point(126, 76)
        Me.desc_DataAprovacao.Name = "desc_DataAprovacao"
        Me.desc_DataAprovacao.Size = New System.Drawing.Size(113, 15)
        Me.desc_DataAprovacao.TabIndex = 61
        Me.desc_DataAprovacao.Text = "desc_DataAprovacao"
        '
        'lb_MensalidadeAprovada
        '
        Me.lb_MensalidadeAprovada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_MensalidadeAprovada.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_MensalidadeAprovada.Location = New System.Drawing.Point(11, 200)
        Me.lb_MensalidadeAprovada.Name = "lb_MensalidadeAprovada"
        Me.lb_MensalidadeAprovada.Size = New System.Drawing.Size(109, 19)
        Me.lb_MensalidadeAprovada.TabIndex = 59
        Me.lb_MensalidadeAprovada.Text = "Mensalidade"
        '
        'lb_NumeroMesesAprovados
        '
        Me.lb_NumeroMesesAprovados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_NumeroMesesAprovados.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_NumeroMesesAprovados.Location = New System.Drawing.Point(11, 175)
        Me.lb_NumeroMesesAprovados.Name = "lb_NumeroMesesAprovados"
        Me.lb_NumeroMesesAprovados.Size = New System.Drawing.Size(109, 19)
        Me.lb_NumeroMesesAprovados.TabIndex = 58
        Me.lb_NumeroMesesAprovados.Text = "Número de Meses"
        '
        'lb_EntradaAprovada
        '
        Me.lb_EntradaAprovada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_EntradaAprovada.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_EntradaAprovada.Location = New System.Drawing.Point(11, 150)
        Me.lb_EntradaAprovada.Name = "lb_EntradaAprovada"
        Me.lb_EntradaAprovada.Size = New System.Drawing.Size(109, 19)
        Me.lb_EntradaAprovada.TabIndex = 57
        Me.lb_EntradaAprovada.Text = "Entrada"
        '
        'lb_ValorCreditoAprovado
        '
        Me.lb_ValorCreditoAprovado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_ValorCreditoAprovado.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_ValorCreditoAprovado.Location = New System.Drawing.Point(11, 124)
        Me.lb_ValorCreditoAprovado.Name = "lb_ValorCreditoAprovado"
        Me.lb_ValorCreditoAprovado.Size = New System.Drawing.Size(109, 19)
        Me.lb_ValorCreditoAprovado.TabIndex = 56
        Me.lb_ValorCreditoAprovado.Text = "Valor Crédito"
        '
        'lb_TipoFinanciamento
        '
        Me.lb_TipoFinanciamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_TipoFinanciamento.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_TipoFinanciamento.Location = New System.Drawing.Point(11, 99)
        Me.lb_TipoFinanciamento.Name = "lb_TipoFinanciamento"
        Me.lb_TipoFinanciamento.Size = New System.Drawing.Size(109, 19)
        Me.lb_TipoFinanciamento.TabIndex = 55
        Me.lb_TipoFinanciamento.Text = "Tipo Financiamento"
        '
        'lb_DataAprovacao
        '
        Me.lb_DataAprovacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_DataAprovacao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_DataAprovacao.Location = New System.Drawing.Point(11, 74)
        Me.lb_DataAprovacao.Name = "lb_DataAprovacao"
        Me.lb_DataAprovacao.Size = New System.Drawing.Size(109, 19)
        Me.lb_DataAprovacao.TabIndex = 54
        Me.lb_DataAprovacao.Text = "Data de Aprovação"
        '
        'tb_CondicaoAprovacao
        '
        Me.tb_CondicaoAprovacao.AcceptsReturn = True
        Me.tb_CondicaoAprovacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_CondicaoAprovacao.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_CondicaoAprovacao.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_CondicaoAprovacao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_CondicaoAprovacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_CondicaoAprovacao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_CondicaoAprovacao.Location = New System.Drawing.Point(126, 50)
        Me.tb_CondicaoAprovacao.MaxLength = 100
        Me.tb_CondicaoAprovacao.Name = "tb_CondicaoAprovacao"
        Me.tb_CondicaoAprovacao.Size = New System.Drawing.Size(309, 20)
        Me.tb_CondicaoAprovacao.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_CondicaoAprovacao.TabIndex = 53
        Me.tb_CondicaoAprovacao.ThemeName = "Office2016Colorful"
        Me.tb_CondicaoAprovacao.UseBorderColorOnFocus = True
        '
        'lb_CondicaoAprovacao
        '
        Me.lb_CondicaoAprovacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_CondicaoAprovacao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_CondicaoAprovacao.Location = New System.Drawing.Point(11, 49)
        Me.lb_CondicaoAprovacao.Name = "lb_CondicaoAprovacao"
        Me.lb_CondicaoAprovacao.Size = New System.Drawing.Size(109, 19)
        Me.lb_CondicaoAprovacao.TabIndex = 52
        Me.lb_CondicaoAprovacao.Text = "Condição Aprovação"
        '
        'desc_PedidoAprovado
        '
        Me.desc_PedidoAprovado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.desc_PedidoAprovado.Location = New System.Drawing.Point(253, 25)
        Me.desc_PedidoAprovado.Name = "desc_PedidoAprovado"
        Me.desc_PedidoAprovado.Size = New System.Drawing.Size(182, 18)
        Me.desc_PedidoAprovado.TabIndex = 51
        Me.desc_PedidoAprovado.Text = "Nome Agente"
        '
        'bt_PedidoAprovado
        '
        Me.bt_PedidoAprovado.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_PedidoAprovado.CausesValidation = False
        Me.bt_PedidoAprovado.Location = New System.Drawing.Point(224, 24)
        Me.bt_PedidoAprovado.Name = "bt_PedidoAprovado"
        Me.bt_PedidoAprovado.Size = New System.Drawing.Size(23, 23)
        Me.bt_PedidoAprovado.TabIndex = 50
        Me.bt_PedidoAprovado.TabStop = False
        Me.bt_PedidoAprovado.Text = "..."
        '
        'lb_PedidoAprovado
        '
        Me.lb_PedidoAprovado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_PedidoAprovado.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_PedidoAprovado.Location = New System.Drawing.Point(11, 24)
        Me.lb_PedidoAprovado.Name = "lb_PedidoAprovado"
        Me.lb_PedidoAprovado.Size = New System.Drawing.Size(109, 19)
        Me.lb_PedidoAprovado.TabIndex = 49
        Me.lb_PedidoAprovado.Text = "Pedido aprovado"
        '
        'gb_Observacoes
        '
        Me.gb_Observacoes.Controls.Add(Me.tb_Observacoes)
        Me.gb_Observacoes.Location = New System.Drawing.Point(37, 104)
        Me.gb_Observacoes.Name = "gb_Observacoes"
        Me.gb_Observacoes.Size = New System.Drawing.Size(200, 100)
        Me.gb_Observacoes.TabIndex = 0
        Me.gb_Observacoes.TabStop = False
        Me.gb_Observacoes.Text = "Observações"
        '
        'tb_Observacoes
        '
        Me.tb_Observacoes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Observacoes.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Observacoes.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Observacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Observacoes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Observacoes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Observacoes.Location = New System.Drawing.Point(7, 16)
        Me.tb_Observacoes.MaxLength = 0
        Me.tb_Observacoes.Multiline = True
        Me.tb_Observacoes.Name = "tb_Observacoes"
        Me.tb_Observacoes.Size = New System.Drawing.Size(187, 74)
        Me.tb_Observacoes.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Observacoes.TabIndex = 0
        Me.tb_Observacoes.Text = "observaçoes"
        Me.tb_Observacoes.ThemeName = "Office2016Colorful"
        Me.tb_Observacoes.UseBorderColorOnFocus = True
        Me.tb_Observacoes.WordWrap = False
        '
        'TabPage_Financiamento
        '
        Me.TabPage_Financiamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage_Financiamento.Controls.Add(Me.gr_Pedidos)
        Me.TabPage_Financiamento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabPage_Financiamento.Image = Nothing
        Me.TabPage_Financiamento.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabPage_Financiamento.Location = New System.Drawing.Point(1, 22)
        Me.TabPage_Financiamento.Name = "TabPage_Financiamento"
        Me.TabPage_Financiamento.ShowCloseButton = True
        Me.TabPage_Financiamento.Size = New System.Drawing.Size(904, 261)
        Me.TabPage_Financiamento.TabIndex = 6
        Me.TabPage_Financiamento.Text = "Pedidos de Financiamento"
        Me.TabPage_Financiamento.ThemesEnabled = False
        '
        'gr_Pedidos
        '
        Me.gr_Pedidos.AllowedOptimizations = Syncfusion.Grouping.EngineOptimizations.DisableCounters
        Me.gr_Pedidos.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_Pedidos.BackColor = System.Drawing.SystemColors.Window
        Me.gr_Pedidos.ChildGroupOptions.ShowCaption = False
        Me.gr_Pedidos.ChildGroupOptions.ShowSummaries = False
        Me.gr_Pedidos.ColorStyles = Syncfusion.Windows.Forms.ColorStyles.Office2010Blue
        Me.gr_Pedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gr_Pedidos.GridOfficeScrollBars = Syncfusion.Windows.Forms.OfficeScrollBars.Metro
        Me.gr_Pedidos.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2016Colorful
        Me.gr_Pedidos.Location = New System.Drawing.Point(0, 0)
        Me.gr_Pedidos.Name = "gr_Pedidos"
        Me.gr_Pedidos.NestedTableGroupOptions.ShowCaption = False
        Me.gr_Pedidos.NestedTableGroupOptions.ShowSummaries = False
        Me.gr_Pedidos.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.SolidAndPersistent
        Me.gr_Pedidos.Size = New System.Drawing.Size(904, 261)
        Me.gr_Pedidos.TabIndex = 3
        Me.gr_Pedidos.TableDescriptor.AllowNew = False
        Me.gr_Pedidos.TableDescriptor.AllowRemove = False
        Me.gr_Pedidos.TableDescriptor.TableOptions.CaptionRowHeight = 32
        Me.gr_Pedidos.TableDescriptor.TableOptions.ColumnHeaderRowHeight = 28
        Me.gr_Pedidos.TableDescriptor.TableOptions.RecordRowHeight = 28
        Me.gr_Pedidos.TableOptions.AllowSelection = Syncfusion.Windows.Forms.Grid.GridSelectionFlags.None
        Me.gr_Pedidos.TableOptions.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_Pedidos.TableOptions.SelectionTextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.gr_Pedidos.Text = "GridGroupingControl1"
        Me.gr_Pedidos.TopLevelGroupOptions.CaptionText = "{TableName}: {RecordCount} Items é este"
        Me.gr_Pedidos.UseRightToLeftCompatibleTextBox = True
        Me.gr_Pedidos.VersionInfo = "16.2460.0.41"
        '
        'TabPage_Documentos
        '
        Me.TabPage_Documentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage_Documentos.Controls.Add(Me.gr_Documentos)
        Me.TabPage_Documentos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabPage_Documentos.Image = Nothing
        Me.TabPage_Documentos.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabPage_Documentos.Location = New System.Drawing.Point(1, 22)
        Me.TabPage_Documentos.Name = "TabPage_Documentos"
        Me.TabPage_Documentos.ShowCloseButton = True
        Me.TabPage_Documentos.Size = New System.Drawing.Size(904, 261)
        Me.TabPage_Documentos.TabIndex = 7
        Me.TabPage_Documentos.Text = "Pedido de Documentos"
        Me.TabPage_Documentos.ThemesEnabled = False
        '
        'gr_Documentos
        '
        Me.gr_Documentos.AllowedOptimizations = Syncfusion.Grouping.EngineOptimizations.DisableCounters
        Me.gr_Documentos.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_Documentos.BackColor = System.Drawing.SystemColors.Window
        Me.gr_Documentos.ChildGroupOptions.ShowCaption = False
        Me.gr_Documentos.ChildGroupOptions.ShowSummaries = False
        Me.gr_Documentos.ColorStyles = Syncfusion.Windows.Forms.ColorStyles.Office2010Blue
        Me.gr_Documentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gr_Documentos.GridOfficeScrollBars = Syncfusion.Windows.Forms.OfficeScrollBars.Metro
        Me.gr_Documentos.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2016Colorful
        Me.gr_Documentos.Location = New System.Drawing.Point(0, 0)
        Me.gr_Documentos.Name = "gr_Documentos"
        Me.gr_Documentos.NestedTableGroupOptions.ShowCaption = False
        Me.gr_Documentos.NestedTableGroupOptions.ShowSummaries = False
        Me.gr_Documentos.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.SolidAndPersistent
        Me.gr_Documentos.Size = New System.Drawing.Size(904, 261)
        Me.gr_Documentos.TabIndex = 4
        Me.gr_Documentos.TableDescriptor.AllowNew = False
        Me.gr_Documentos.TableDescriptor.AllowRemove = False
        Me.gr_Documentos.TableDescriptor.TableOptions.CaptionRowHeight = 32
        Me.gr_Documentos.TableDescriptor.TableOptions.ColumnHeaderRowHeight = 28
        Me.gr_Documentos.TableDescriptor.TableOptions.RecordRowHeight = 28
        Me.gr_Documentos.TableOptions.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_Documentos.TableOptions.SelectionTextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.gr_Documentos.Text = "GridGroupingControl1"
        Me.gr_Documentos.TopLevelGroupOptions.CaptionText = "{TableName}: {RecordCount} Items é este"
        Me.gr_Documentos.UseRightToLeftCompatibleTextBox = True
        Me.gr_Documentos.VersionInfo = "16.2460.0.41"
        '
        'TabPage_Custos
        '
        Me.TabPage_Custos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage_Custos.Controls.Add(Me.PainelPagamento)
        Me.TabPage_Custos.Controls.Add(Me.gr_Custos)
        Me.TabPage_Custos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabPage_Custos.Image = Nothing
        Me.TabPage_Custos.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabPage_Custos.Location = New System.Drawing.Point(1, 22)
        Me.TabPage_Custos.Name = "TabPage_Custos"
        Me.TabPage_Custos.ShowCloseButton = True
        Me.TabPage_Custos.Size = New System.Drawing.Size(904, 261)
        Me.TabPage_Custos.TabIndex = 8
        Me.TabPage_Custos.Text = "Introdução de Custos"
        Me.TabPage_Custos.ThemesEnabled = False
        '
        'PainelPagamento
        '
        Me.PainelPagamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PainelPagamento.Controls.Add(Me.dtRecMapa)
        Me.PainelPagamento.Controls.Add(Me.Label1)
        Me.PainelPagamento.Controls.Add(Me.Label27)
        Me.PainelPagamento.Controls.Add(Me.tbcu_ValorRecebido)
        Me.PainelPagamento.Controls.Add(Me.Label26)
        Me.PainelPagamento.Controls.Add(Me.Tb_NumeroDocumento)
        Me.PainelPagamento.Controls.Add(Me.cb_TipoDoc)
        Me.PainelPagamento.Controls.Add(Me.Label25)
        Me.PainelPagamento.Controls.Add(Me.Label24)
        Me.PainelPagamento.Controls.Add(Me.dt_RecepcaoPagamento)
        Me.PainelPagamento.Controls.Add(Me.Label23)
        Me.PainelPagamento.Dock = System.Windows.Forms.DockStyle.Right
        Me.PainelPagamento.Location = New System.Drawing.Point(725, 0)
        Me.PainelPagamento.Name = "PainelPagamento"
        Me.PainelPagamento.Size = New System.Drawing.Size(179, 261)
        Me.PainelPagamento.TabIndex = 6
        '
        'dtRecMapa
        '
        Me.dtRecMapa.Location = New System.Drawing.Point(8, 23)
        Me.dtRecMapa.Name = "dtRecMapa"
        Me.dtRecMapa.ShowDropDown = False
        Me.dtRecMapa.Size = New System.Drawing.Size(166, 23)
        Me.dtRecMapa.TabIndex = 55
        Me.dtRecMapa.TabStop = False
        Me.dtRecMapa.Value = New Date(2018, 11, 13, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(6, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 19)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Pagamento efectuado em"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(5, 214)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(169, 19)
        Me.Label27.TabIndex = 52
        Me.Label27.Text = "Valor Recebido"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbcu_ValorRecebido
        '
        Me.tbcu_ValorRecebido.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tbcu_ValorRecebido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbcu_ValorRecebido.CurrencyGroupSeparator = ChrW(160) & "."
        Me.tbcu_ValorRecebido.DecimalValue = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.tbcu_ValorRecebido.Location = New System.Drawing.Point(5, 236)
        Me.tbcu_ValorRecebido.Name = "tbcu_ValorRecebido"
        Me.tbcu_ValorRecebido.Size = New System.Drawing.Size(169, 20)
        Me.tbcu_ValorRecebido.TabIndex = 51
        Me.tbcu_ValorRecebido.Text = "1,00 €"
        Me.tbcu_ValorRecebido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(5, 169)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(169, 19)
        Me.Label26.TabIndex = 43
        Me.Label26.Text = "Número do documento"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tb_NumeroDocumento
        '
        Me.Tb_NumeroDocumento.AcceptsReturn = True
        Me.Tb_NumeroDocumento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tb_NumeroDocumento.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.Tb_NumeroDocumento.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Tb_NumeroDocumento.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.Tb_NumeroDocumento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tb_NumeroDocumento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Tb_NumeroDocumento.Location = New System.Drawing.Point(5, 191)
        Me.Tb_NumeroDocumento.MaxLength = 20
        Me.Tb_NumeroDocumento.Name = "Tb_NumeroDocumento"
        Me.Tb_NumeroDocumento.Size = New System.Drawing.Size(169, 20)
        Me.Tb_NumeroDocumento.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.Tb_NumeroDocumento.TabIndex = 42
        Me.Tb_NumeroDocumento.ThemeName = "Office2016Colorful"
        Me.Tb_NumeroDocumento.UseBorderColorOnFocus = True
        '
        'cb_TipoDoc
        '
        Me.cb_TipoDoc.BeforeTouchSize = New System.Drawing.Size(169, 21)
        Me.cb_TipoDoc.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_TipoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_TipoDoc.Location = New System.Drawing.Point(5, 145)
        Me.cb_TipoDoc.Name = "cb_TipoDoc"
        Me.cb_TipoDoc.Size = New System.Drawing.Size(169, 21)
        Me.cb_TipoDoc.TabIndex = 41
        Me.cb_TipoDoc.Text = "ComboBoxAdv1"
        '
        'Label25
        '
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(5, 123)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(169, 19)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "Tipo de Documento"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(5, 75)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(169, 19)
        Me.Label24.TabIndex = 39
        Me.Label24.Text = "Data de recepção do pagamento"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dt_RecepcaoPagamento
        '
        Me.dt_RecepcaoPagamento.Location = New System.Drawing.Point(5, 97)
        Me.dt_RecepcaoPagamento.Name = "dt_RecepcaoPagamento"
        Me.dt_RecepcaoPagamento.ShowDropDown = False
        Me.dt_RecepcaoPagamento.Size = New System.Drawing.Size(169, 19)
        Me.dt_RecepcaoPagamento.TabIndex = 38
        Me.dt_RecepcaoPagamento.Value = New Date(2018, 11, 13, 0, 0, 0, 0)
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(5, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(169, 19)
        Me.Label23.TabIndex = 37
        Me.Label23.Text = "Recepção de Pagamento"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gr_Custos
        '
        Me.gr_Custos.AllowedOptimizations = Syncfusion.Grouping.EngineOptimizations.DisableCounters
        Me.gr_Custos.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_Custos.BackColor = System.Drawing.SystemColors.Window
        Me.gr_Custos.ChildGroupOptions.ShowCaption = False
        Me.gr_Custos.ChildGroupOptions.ShowSummaries = False
        Me.gr_Custos.ColorStyles = Syncfusion.Windows.Forms.ColorStyles.Office2010Blue
        Me.gr_Custos.Dock = System.Windows.Forms.DockStyle.Left
        Me.gr_Custos.GridOfficeScrollBars = Syncfusion.Windows.Forms.OfficeScrollBars.Metro
        Me.gr_Custos.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2016Colorful
        Me.gr_Custos.Location = New System.Drawing.Point(0, 0)
        Me.gr_Custos.Name = "gr_Custos"
        Me.gr_Custos.NestedTableGroupOptions.ShowCaption = False
        Me.gr_Custos.NestedTableGroupOptions.ShowSummaries = False
        Me.gr_Custos.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.SolidAndPersistent
        Me.gr_Custos.Size = New System.Drawing.Size(582, 261)
        Me.gr_Custos.TabIndex = 5
        Me.gr_Custos.TableDescriptor.AllowNew = False
        Me.gr_Custos.TableDescriptor.AllowRemove = False
        Me.gr_Custos.TableDescriptor.TableOptions.CaptionRowHeight = 32
        Me.gr_Custos.TableDescriptor.TableOptions.ColumnHeaderRowHeight = 28
        Me.gr_Custos.TableDescriptor.TableOptions.RecordRowHeight = 28
        Me.gr_Custos.TableOptions.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_Custos.TableOptions.SelectionTextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.gr_Custos.Text = "GridGroupingControl1"
        Me.gr_Custos.TopLevelGroupOptions.CaptionText = "{TableName}: {RecordCount} Items é este"
        Me.gr_Custos.UseRightToLeftCompatibleTextBox = True
        Me.gr_Custos.VersionInfo = "16.2460.0.41"
        '
        'desc_Comercial
        '
        Me.desc_Comercial.AutoSize = True
        Me.desc_Comercial.Location = New System.Drawing.Point(656, 46)
        Me.desc_Comercial.Name = "desc_Comercial"
        Me.desc_Comercial.Size = New System.Drawing.Size(39, 13)
        Me.desc_Comercial.TabIndex = 38
        Me.desc_Comercial.Text = "Label3"
        '
        'bt_Lista_Comercial
        '
        Me.bt_Lista_Comercial.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Comercial.CausesValidation = False
        Me.bt_Lista_Comercial.Location = New System.Drawing.Point(619, 43)
        Me.bt_Lista_Comercial.Name = "bt_Lista_Comercial"
        Me.bt_Lista_Comercial.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Comercial.TabIndex = 37
        Me.bt_Lista_Comercial.TabStop = False
        Me.bt_Lista_Comercial.Text = "..."
        '
        'lb_Comercial
        '
        Me.lb_Comercial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Comercial.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Comercial.Location = New System.Drawing.Point(458, 45)
        Me.lb_Comercial.Name = "lb_Comercial"
        Me.lb_Comercial.Size = New System.Drawing.Size(57, 19)
        Me.lb_Comercial.TabIndex = 36
        Me.lb_Comercial.Text = "Comercial"
        '
        'tb_Comercial
        '
        Me.tb_Comercial.AcceptsReturn = True
        Me.tb_Comercial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Comercial.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Comercial.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Comercial.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Comercial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Comercial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Comercial.Location = New System.Drawing.Point(521, 43)
        Me.tb_Comercial.MaxLength = 6
        Me.tb_Comercial.Name = "tb_Comercial"
        Me.tb_Comercial.Size = New System.Drawing.Size(92, 20)
        Me.tb_Comercial.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Comercial.TabIndex = 10
        Me.tb_Comercial.Text = "Abc"
        Me.tb_Comercial.ThemeName = "Office2016Colorful"
        Me.tb_Comercial.UseBorderColorOnFocus = True
        '
        'desc_fia2
        '
        Me.desc_fia2.AutoSize = True
        Me.desc_fia2.Location = New System.Drawing.Point(224, 201)
        Me.desc_fia2.Name = "desc_fia2"
        Me.desc_fia2.Size = New System.Drawing.Size(39, 13)
        Me.desc_fia2.TabIndex = 34
        Me.desc_fia2.Text = "Label3"
        '
        'bt_Lista_Fiador2
        '
        Me.bt_Lista_Fiador2.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Fiador2.CausesValidation = False
        Me.bt_Lista_Fiador2.Location = New System.Drawing.Point(187, 198)
        Me.bt_Lista_Fiador2.Name = "bt_Lista_Fiador2"
        Me.bt_Lista_Fiador2.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Fiador2.TabIndex = 33
        Me.bt_Lista_Fiador2.TabStop = False
        Me.bt_Lista_Fiador2.Text = "..."
        '
        'lb_fia2
        '
        Me.lb_fia2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_fia2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_fia2.Location = New System.Drawing.Point(26, 200)
        Me.lb_fia2.Name = "lb_fia2"
        Me.lb_fia2.Size = New System.Drawing.Size(57, 19)
        Me.lb_fia2.TabIndex = 32
        Me.lb_fia2.Text = "2º Fiador"
        '
        'tb_Fia2
        '
        Me.tb_Fia2.AcceptsReturn = True
        Me.tb_Fia2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Fia2.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Fia2.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Fia2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Fia2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Fia2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Fia2.Location = New System.Drawing.Point(89, 198)
        Me.tb_Fia2.MaxLength = 10
        Me.tb_Fia2.Name = "tb_Fia2"
        Me.tb_Fia2.Size = New System.Drawing.Size(92, 20)
        Me.tb_Fia2.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Fia2.TabIndex = 9
        Me.tb_Fia2.ThemeName = "Office2016Colorful"
        Me.tb_Fia2.UseBorderColorOnFocus = True
        '
        'desc_Fia1
        '
        Me.desc_Fia1.AutoSize = True
        Me.desc_Fia1.Location = New System.Drawing.Point(224, 175)
        Me.desc_Fia1.Name = "desc_Fia1"
        Me.desc_Fia1.Size = New System.Drawing.Size(39, 13)
        Me.desc_Fia1.TabIndex = 30
        Me.desc_Fia1.Text = "Label3"
        '
        'bt_Lista_Fiador1
        '
        Me.bt_Lista_Fiador1.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Fiador1.CausesValidation = False
        Me.bt_Lista_Fiador1.Location = New System.Drawing.Point(187, 172)
        Me.bt_Lista_Fiador1.Name = "bt_Lista_Fiador1"
        Me.bt_Lista_Fiador1.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Fiador1.TabIndex = 29
        Me.bt_Lista_Fiador1.TabStop = False
        Me.bt_Lista_Fiador1.Text = "..."
        '
        'lb_Fia1
        '
        Me.lb_Fia1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Fia1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Fia1.Location = New System.Drawing.Point(26, 174)
        Me.lb_Fia1.Name = "lb_Fia1"
        Me.lb_Fia1.Size = New System.Drawing.Size(57, 19)
        Me.lb_Fia1.TabIndex = 28
        Me.lb_Fia1.Text = "1º Fiador"
        '
        'tb_Fia1
        '
        Me.tb_Fia1.AcceptsReturn = True
        Me.tb_Fia1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Fia1.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Fia1.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Fia1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Fia1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Fia1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Fia1.Location = New System.Drawing.Point(89, 172)
        Me.tb_Fia1.MaxLength = 10
        Me.tb_Fia1.Name = "tb_Fia1"
        Me.tb_Fia1.Size = New System.Drawing.Size(92, 20)
        Me.tb_Fia1.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Fia1.TabIndex = 8
        Me.tb_Fia1.ThemeName = "Office2016Colorful"
        Me.tb_Fia1.UseBorderColorOnFocus = True
        '
        'desc_Titular3
        '
        Me.desc_Titular3.AutoSize = True
        Me.desc_Titular3.Location = New System.Drawing.Point(224, 149)
        Me.desc_Titular3.Name = "desc_Titular3"
        Me.desc_Titular3.Size = New System.Drawing.Size(39, 13)
        Me.desc_Titular3.TabIndex = 26
        Me.desc_Titular3.Text = "Label3"
        '
        'bt_Lista_Titular3
        '
        Me.bt_Lista_Titular3.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Titular3.CausesValidation = False
        Me.bt_Lista_Titular3.Location = New System.Drawing.Point(187, 146)
        Me.bt_Lista_Titular3.Name = "bt_Lista_Titular3"
        Me.bt_Lista_Titular3.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Titular3.TabIndex = 25
        Me.bt_Lista_Titular3.TabStop = False
        Me.bt_Lista_Titular3.Text = "..."
        '
        'lb_Tit3
        '
        Me.lb_Tit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Tit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Tit3.Location = New System.Drawing.Point(26, 148)
        Me.lb_Tit3.Name = "lb_Tit3"
        Me.lb_Tit3.Size = New System.Drawing.Size(57, 19)
        Me.lb_Tit3.TabIndex = 24
        Me.lb_Tit3.Text = "3º Titular"
        '
        'tb_Titular_3
        '
        Me.tb_Titular_3.AcceptsReturn = True
        Me.tb_Titular_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Titular_3.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Titular_3.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Titular_3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Titular_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Titular_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Titular_3.Location = New System.Drawing.Point(89, 146)
        Me.tb_Titular_3.MaxLength = 10
        Me.tb_Titular_3.Name = "tb_Titular_3"
        Me.tb_Titular_3.Size = New System.Drawing.Size(92, 20)
        Me.tb_Titular_3.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Titular_3.TabIndex = 7
        Me.tb_Titular_3.ThemeName = "Office2016Colorful"
        Me.tb_Titular_3.UseBorderColorOnFocus = True
        '
        'desc_Titular2
        '
        Me.desc_Titular2.AutoSize = True
        Me.desc_Titular2.Location = New System.Drawing.Point(224, 123)
        Me.desc_Titular2.Name = "desc_Titular2"
        Me.desc_Titular2.Size = New System.Drawing.Size(39, 13)
        Me.desc_Titular2.TabIndex = 22
        Me.desc_Titular2.Text = "Label3"
        '
        'bt_Lista_Titular2
        '
        Me.bt_Lista_Titular2.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Titular2.CausesValidation = False
        Me.bt_Lista_Titular2.Location = New System.Drawing.Point(187, 120)
        Me.bt_Lista_Titular2.Name = "bt_Lista_Titular2"
        Me.bt_Lista_Titular2.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Titular2.TabIndex = 21
        Me.bt_Lista_Titular2.TabStop = False
        Me.bt_Lista_Titular2.Text = "..."
        '
        'lb_Tit2
        '
        Me.lb_Tit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Tit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Tit2.Location = New System.Drawing.Point(26, 122)
        Me.lb_Tit2.Name = "lb_Tit2"
        Me.lb_Tit2.Size = New System.Drawing.Size(57, 19)
        Me.lb_Tit2.TabIndex = 20
        Me.lb_Tit2.Text = "2º Titular"
        '
        'tb_Titular_2
        '
        Me.tb_Titular_2.AcceptsReturn = True
        Me.tb_Titular_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Titular_2.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Titular_2.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Titular_2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Titular_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Titular_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Titular_2.Location = New System.Drawing.Point(89, 120)
        Me.tb_Titular_2.MaxLength = 10
        Me.tb_Titular_2.Name = "tb_Titular_2"
        Me.tb_Titular_2.Size = New System.Drawing.Size(92, 20)
        Me.tb_Titular_2.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Titular_2.TabIndex = 6
        Me.tb_Titular_2.ThemeName = "Office2016Colorful"
        Me.tb_Titular_2.UseBorderColorOnFocus = True
        '
        'desc_Titular1
        '
        Me.desc_Titular1.AutoSize = True
        Me.desc_Titular1.Location = New System.Drawing.Point(224, 97)
        Me.desc_Titular1.Name = "desc_Titular1"
        Me.desc_Titular1.Size = New System.Drawing.Size(39, 13)
        Me.desc_Titular1.TabIndex = 18
        Me.desc_Titular1.Text = "Label3"
        '
        'bt_Lista_Titular1
        '
        Me.bt_Lista_Titular1.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Titular1.CausesValidation = False
        Me.bt_Lista_Titular1.Location = New System.Drawing.Point(187, 94)
        Me.bt_Lista_Titular1.Name = "bt_Lista_Titular1"
        Me.bt_Lista_Titular1.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Titular1.TabIndex = 17
        Me.bt_Lista_Titular1.TabStop = False
        Me.bt_Lista_Titular1.Text = "..."
        '
        'lb_Tit1
        '
        Me.lb_Tit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Tit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Tit1.Location = New System.Drawing.Point(26, 96)
        Me.lb_Tit1.Name = "lb_Tit1"
        Me.lb_Tit1.Size = New System.Drawing.Size(57, 19)
        Me.lb_Tit1.TabIndex = 16
        Me.lb_Tit1.Text = "1º Titular"
        '
        'tb_Titular_1
        '
        Me.tb_Titular_1.AcceptsReturn = True
        Me.tb_Titular_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Titular_1.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Titular_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Titular_1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Titular_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Titular_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Titular_1.Location = New System.Drawing.Point(89, 94)
        Me.tb_Titular_1.MaxLength = 10
        Me.tb_Titular_1.Name = "tb_Titular_1"
        Me.tb_Titular_1.Size = New System.Drawing.Size(92, 20)
        Me.tb_Titular_1.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Titular_1.TabIndex = 5
        Me.tb_Titular_1.ThemeName = "Office2016Colorful"
        Me.tb_Titular_1.UseBorderColorOnFocus = True
        '
        'desc_Agente
        '
        Me.desc_Agente.AutoSize = True
        Me.desc_Agente.Location = New System.Drawing.Point(224, 71)
        Me.desc_Agente.Name = "desc_Agente"
        Me.desc_Agente.Size = New System.Drawing.Size(72, 13)
        Me.desc_Agente.TabIndex = 14
        Me.desc_Agente.Text = "Nome Agente"
        '
        'bt_Lista_Agente
        '
        Me.bt_Lista_Agente.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Agente.CausesValidation = False
        Me.bt_Lista_Agente.Location = New System.Drawing.Point(187, 68)
        Me.bt_Lista_Agente.Name = "bt_Lista_Agente"
        Me.bt_Lista_Agente.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Agente.TabIndex = 13
        Me.bt_Lista_Agente.TabStop = False
        Me.bt_Lista_Agente.Text = "..."
        '
        'lb_Agente
        '
        Me.lb_Agente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Agente.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Agente.Location = New System.Drawing.Point(26, 70)
        Me.lb_Agente.Name = "lb_Agente"
        Me.lb_Agente.Size = New System.Drawing.Size(57, 19)
        Me.lb_Agente.TabIndex = 12
        Me.lb_Agente.Text = "P. Venda"
        '
        'lb_DataAbertura
        '
        Me.lb_DataAbertura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_DataAbertura.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_DataAbertura.Location = New System.Drawing.Point(458, 20)
        Me.lb_DataAbertura.Name = "lb_DataAbertura"
        Me.lb_DataAbertura.Size = New System.Drawing.Size(96, 19)
        Me.lb_DataAbertura.TabIndex = 11
        Me.lb_DataAbertura.Text = "Data de Abertura"
        '
        'dt_DataAbertura
        '
        Me.dt_DataAbertura.Location = New System.Drawing.Point(555, 18)
        Me.dt_DataAbertura.Name = "dt_DataAbertura"
        Me.dt_DataAbertura.Size = New System.Drawing.Size(94, 23)
        Me.dt_DataAbertura.TabIndex = 2
        Me.dt_DataAbertura.TabStop = False
        Me.dt_DataAbertura.Value = New Date(2018, 11, 13, 0, 0, 0, 0)
        '
        'cb_Setor
        '
        Me.cb_Setor.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_Setor.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_Setor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_Setor.Location = New System.Drawing.Point(89, 18)
        Me.cb_Setor.Name = "cb_Setor"
        Me.cb_Setor.Size = New System.Drawing.Size(121, 21)
        Me.cb_Setor.TabIndex = 0
        Me.cb_Setor.Text = "ComboBoxAdv1"
        '
        'bt_Lista_Processos
        '
        Me.bt_Lista_Processos.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Processos.CausesValidation = False
        Me.bt_Lista_Processos.Location = New System.Drawing.Point(388, 18)
        Me.bt_Lista_Processos.Name = "bt_Lista_Processos"
        Me.bt_Lista_Processos.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista_Processos.TabIndex = 6
        Me.bt_Lista_Processos.TabStop = False
        Me.bt_Lista_Processos.Text = "..."
        '
        'tb_Agente
        '
        Me.tb_Agente.AcceptsReturn = True
        Me.tb_Agente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Agente.BeforeTouchSize = New System.Drawing.Size(92, 20)
        Me.tb_Agente.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Agente.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Agente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Agente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Agente.Location = New System.Drawing.Point(89, 68)
        Me.tb_Agente.MaxLength = 6
        Me.tb_Agente.Name = "tb_Agente"
        Me.tb_Agente.Size = New System.Drawing.Size(92, 20)
        Me.tb_Agente.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Agente.TabIndex = 4
        Me.tb_Agente.ThemeName = "Office2016Colorful"
        Me.tb_Agente.UseBorderColorOnFocus = True
        '
        'lb_Numero
        '
        Me.lb_Numero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Numero.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Numero.Location = New System.Drawing.Point(227, 20)
        Me.lb_Numero.Name = "lb_Numero"
        Me.lb_Numero.Size = New System.Drawing.Size(57, 19)
        Me.lb_Numero.TabIndex = 1
        Me.lb_Numero.Text = "Número"
        '
        'Lb_Setor
        '
        Me.Lb_Setor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_Setor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Setor.Location = New System.Drawing.Point(26, 18)
        Me.Lb_Setor.Name = "Lb_Setor"
        Me.Lb_Setor.Size = New System.Drawing.Size(57, 19)
        Me.Lb_Setor.TabIndex = 0
        Me.Lb_Setor.Text = "Setor"
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(296, 678)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 13
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'btAnular
        '
        Me.btAnular.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btAnular.Location = New System.Drawing.Point(199, 678)
        Me.btAnular.Name = "btAnular"
        Me.btAnular.Size = New System.Drawing.Size(75, 23)
        Me.btAnular.TabIndex = 12
        Me.btAnular.Text = "&Anular"
        Me.btAnular.UseVisualStyleBackColor = True
        '
        'btCancelar
        '
        Me.btCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btCancelar.Location = New System.Drawing.Point(118, 678)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btCancelar.TabIndex = 11
        Me.btCancelar.Text = "Ca&ncelar"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'BtConfirmar
        '
        Me.BtConfirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtConfirmar.Location = New System.Drawing.Point(37, 678)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(75, 23)
        Me.BtConfirmar.TabIndex = 10
        Me.BtConfirmar.Text = "&Confirmar"
        Me.BtConfirmar.UseVisualStyleBackColor = True
        '
        'GestorErros
        '
        Me.GestorErros.ContainerControl = Me
        '
        'lb_dataReferencia
        '
        Me.lb_dataReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_dataReferencia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_dataReferencia.Location = New System.Drawing.Point(383, 678)
        Me.lb_dataReferencia.Name = "lb_dataReferencia"
        Me.lb_dataReferencia.Size = New System.Drawing.Size(114, 19)
        Me.lb_dataReferencia.TabIndex = 50
        Me.lb_dataReferencia.Text = "Data de Referência"
        '
        'dt_DataReferencia
        '
        Me.dt_DataReferencia.Location = New System.Drawing.Point(503, 678)
        Me.dt_DataReferencia.Name = "dt_DataReferencia"
        Me.dt_DataReferencia.Size = New System.Drawing.Size(94, 23)
        Me.dt_DataReferencia.TabIndex = 51
        Me.dt_DataReferencia.Value = New Date(2018, 11, 13, 0, 0, 0, 0)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 23)
        '
        'ComboBoxAdv1
        '
        Me.ComboBoxAdv1.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.ComboBoxAdv1.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.ComboBoxAdv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxAdv1.Location = New System.Drawing.Point(126, 226)
        Me.ComboBoxAdv1.Name = "ComboBoxAdv1"
        Me.ComboBoxAdv1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxAdv1.TabIndex = 78
        '
        'frmProcesso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(976, 728)
        Me.Controls.Add(Me.dt_DataReferencia)
        Me.Controls.Add(Me.lb_dataReferencia)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.btAnular)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.Painel)
        Me.Controls.Add(Me.Ribbon)
        Me.Name = "frmProcesso"
        Me.Padding = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.ShowApplicationIcon = False
        Me.Text = "Form2"
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ribbon.ResumeLayout(False)
        Me.Ribbon.PerformLayout()
        Me.ToolStripTabItem1.Panel.ResumeLayout(False)
        Me.DocTabStrip.ResumeLayout(False)
        Me.DocTabStrip.PerformLayout()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        CType(Me.tb_Angariador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlAdv1.ResumeLayout(False)
        Me.tab_Viatura.ResumeLayout(False)
        Me.tab_Viatura.PerformLayout()
        CType(Me.cb_tipoCombunstivel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Potencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_cilindrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_numerochassis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_ValorPvp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mtb_Matricula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Modelo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Marca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_Valores.ResumeLayout(False)
        Me.tab_Valores.PerformLayout()
        CType(Me.tb_subvencao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Mensalidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_valorCredito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_EntradaInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctb_vTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctb_Iva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctb_Servico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_Processo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.Resumo.ResumeLayout(False)
        Me.gb_PagamentoPessoal.ResumeLayout(False)
        Me.gb_PagamentoPessoal.PerformLayout()
        CType(Me.tb_Banco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_NumeroCheque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_DesistenciaTitular.ResumeLayout(False)
        Me.gb_DesistenciaTitular.PerformLayout()
        CType(Me.tb_MotivoDesistencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_ProcessoResusado.ResumeLayout(False)
        Me.gb_ProcessoResusado.PerformLayout()
        CType(Me.tb_MotivoRecusa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Aprovacao.ResumeLayout(False)
        Me.gb_Aprovacao.PerformLayout()
        CType(Me.cb_seguro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_ComissaoAgente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_PedidoAprovado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_NumeroProcessoFinanceira, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_CondicaoAprovacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Observacoes.ResumeLayout(False)
        Me.gb_Observacoes.PerformLayout()
        CType(Me.tb_Observacoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Financiamento.ResumeLayout(False)
        CType(Me.gr_Pedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Documentos.ResumeLayout(False)
        CType(Me.gr_Documentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Custos.ResumeLayout(False)
        CType(Me.PainelPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PainelPagamento.ResumeLayout(False)
        Me.PainelPagamento.PerformLayout()
        CType(Me.tbcu_ValorRecebido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tb_NumeroDocumento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_TipoDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_Custos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Comercial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Fia2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Fia1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Titular_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Titular_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Titular_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_Setor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Agente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GestorErros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
