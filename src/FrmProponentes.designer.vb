Partial Class FrmProponentes
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GestorErros = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Painel = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.cbFraude = New Syncfusion.Windows.Forms.Tools.CheckBoxAdv()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Tb_Codigo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cb_Vip = New Syncfusion.Windows.Forms.Tools.CheckBoxAdv()
        Me.TabControl = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.TabPreponente = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.tb_numSegSocial = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_segSocial = New System.Windows.Forms.Label()
        Me.dt_dataValidadeCC = New Syncfusion.Windows.Forms.Tools.DateTimePickerAdv()
        Me.lb_dataValidadeCC = New System.Windows.Forms.Label()
        Me.cb_TituloResidencia = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.lb_TituloResidencia = New System.Windows.Forms.Label()
        Me.tb_CodigoValidacaoIrs = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_codigoValidacaoIrs = New System.Windows.Forms.Label()
        Me.tb_NumeroDependentes = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_NumeroDependentes = New System.Windows.Forms.Label()
        Me.tb_MoradaDesde = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Titulo_CP = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cb_Habitacao = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cb_EstadoCivil = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tb_CartaoCidadao = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tb_Nacionalidade = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tb_Naturalidade = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dt_DataNascimento = New Syncfusion.Windows.Forms.Tools.DateTimePickerAdv()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tb_Email = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tb_Fax = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tb_Movel = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tb_Telefone = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.bt_codigoPostal = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.Tb_CodigoPostal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Tb_Localidade = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tb_Morada = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SituacaoBancaria = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.tb_Iban = New System.Windows.Forms.MaskedTextBox()
        Me.dt_DataCriacaoContaBancaria = New Syncfusion.Windows.Forms.Tools.DateTimePickerAdv()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lb_iban = New System.Windows.Forms.Label()
        Me.SituacaoProfissional = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.tb_RendimentosNao = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tb_NifEmpresa = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_NifEmpresa = New System.Windows.Forms.Label()
        Me.dt_DataInicioContrato = New Syncfusion.Windows.Forms.Tools.DateTimePickerAdv()
        Me.lbDataInicioContrato = New System.Windows.Forms.Label()
        Me.tb_emailTrabalho = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_EmailTrabalho = New System.Windows.Forms.Label()
        Me.tb_CodigoCae = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tb_TelefoneEmpresa2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tb_TelefoneEmpresa1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tb_MoradaEmpresa = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tb_NomeEmpresa = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tb_VencimentoMensal = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.tb_AntiguidadeEmpresa = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tb_ActividadeEmpresa = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt_DataFimContrato = New Syncfusion.Windows.Forms.Tools.DateTimePickerAdv()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cb_SituacaoEmpresa = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_Profissao = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cb_SituacaoProfissional = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.lb_Nivel = New System.Windows.Forms.Label()
        Me.Observacoes = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.tb_Observacoes = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Empresa = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.tb_CapitalSocial = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.dt_DataConstituicao = New Syncfusion.Windows.Forms.Tools.DateTimePickerAdv()
        Me.Lb_dataConstituicao = New System.Windows.Forms.Label()
        Me.lb_capitalSocial = New System.Windows.Forms.Label()
        Me.tb_certidaoIRC = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_certidaoIRC = New System.Windows.Forms.Label()
        Me.tb_CertidaoIES = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_CertidaoIES = New System.Windows.Forms.Label()
        Me.tb_certidaocomercial = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_CertidaoComercial = New System.Windows.Forms.Label()
        Me.bt_Lista = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.tb_Nome = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_Nome = New System.Windows.Forms.Label()
        Me.Lb_Codigo = New System.Windows.Forms.Label()
        Me.btSair = New System.Windows.Forms.Button()
        Me.btAnular = New System.Windows.Forms.Button()
        Me.btCancelar = New System.Windows.Forms.Button()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.GestorErros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        CType(Me.cbFraude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tb_Codigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_Vip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPreponente.SuspendLayout()
        CType(Me.tb_numSegSocial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_dataValidadeCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_TituloResidencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_CodigoValidacaoIrs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_NumeroDependentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_MoradaDesde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_Habitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_EstadoCivil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_CartaoCidadao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Nacionalidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Naturalidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_DataNascimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Email, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Fax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Movel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Telefone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tb_CodigoPostal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tb_Localidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Morada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SituacaoBancaria.SuspendLayout()
        CType(Me.dt_DataCriacaoContaBancaria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SituacaoProfissional.SuspendLayout()
        CType(Me.tb_NifEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_DataInicioContrato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_emailTrabalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_CodigoCae, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_TelefoneEmpresa2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_TelefoneEmpresa1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_MoradaEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_NomeEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_ActividadeEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_DataFimContrato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_SituacaoEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Profissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_SituacaoProfissional, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Observacoes.SuspendLayout()
        CType(Me.tb_Observacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Empresa.SuspendLayout()
        CType(Me.dt_DataConstituicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_certidaoIRC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_CertidaoIES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_certidaocomercial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Nome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GestorErros
        '
        Me.GestorErros.ContainerControl = Me
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.cbFraude)
        Me.Painel.Controls.Add(Me.PictureBox1)
        Me.Painel.Controls.Add(Me.Tb_Codigo)
        Me.Painel.Controls.Add(Me.cb_Vip)
        Me.Painel.Controls.Add(Me.TabControl)
        Me.Painel.Controls.Add(Me.bt_Lista)
        Me.Painel.Controls.Add(Me.tb_Nome)
        Me.Painel.Controls.Add(Me.lb_Nome)
        Me.Painel.Controls.Add(Me.Lb_Codigo)
        Me.Painel.Location = New System.Drawing.Point(26, 12)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(537, 461)
        Me.Painel.TabIndex = 2
        '
        'cbFraude
        '
        Me.cbFraude.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cbFraude.BeforeTouchSize = New System.Drawing.Size(91, 21)
        Me.cbFraude.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cbFraude.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.cbFraude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.cbFraude.HotBorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.cbFraude.Location = New System.Drawing.Point(248, 17)
        Me.cbFraude.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.cbFraude.Name = "cbFraude"
        Me.cbFraude.Size = New System.Drawing.Size(91, 21)
        Me.cbFraude.Style = Syncfusion.Windows.Forms.Tools.CheckBoxAdvStyle.Office2016Colorful
        Me.cbFraude.TabIndex = 40
        Me.cbFraude.Text = "Fraude"
        Me.cbFraude.ThemesEnabled = False
        Me.ToolTip.SetToolTip(Me.cbFraude, "Proponente Vip")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.Info_32x32
        Me.PictureBox1.Location = New System.Drawing.Point(461, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 39
        Me.PictureBox1.TabStop = False
        Me.ToolTip.SetToolTip(Me.PictureBox1, "Consultar Recusas")
        '
        'Tb_Codigo
        '
        Me.Tb_Codigo.AcceptsReturn = True
        Me.Tb_Codigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tb_Codigo.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.Tb_Codigo.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Tb_Codigo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.Tb_Codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tb_Codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Tb_Codigo.Location = New System.Drawing.Point(100, 20)
        Me.Tb_Codigo.MaxLength = 9
        Me.Tb_Codigo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Tb_Codigo.Name = "Tb_Codigo"
        Me.Tb_Codigo.Size = New System.Drawing.Size(78, 20)
        Me.Tb_Codigo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.Tb_Codigo.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.Tb_Codigo, "Número de contribuinte")
        Me.Tb_Codigo.UseBorderColorOnFocus = True
        '
        'cb_Vip
        '
        Me.cb_Vip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cb_Vip.BeforeTouchSize = New System.Drawing.Size(91, 21)
        Me.cb_Vip.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_Vip.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.cb_Vip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.cb_Vip.HotBorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.cb_Vip.Location = New System.Drawing.Point(350, 17)
        Me.cb_Vip.MetroColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.cb_Vip.Name = "cb_Vip"
        Me.cb_Vip.Size = New System.Drawing.Size(91, 21)
        Me.cb_Vip.Style = Syncfusion.Windows.Forms.Tools.CheckBoxAdvStyle.Office2016Colorful
        Me.cb_Vip.TabIndex = 1
        Me.cb_Vip.Text = "Cliente Vip"
        Me.cb_Vip.ThemesEnabled = False
        Me.ToolTip.SetToolTip(Me.cb_Vip, "Proponente Vip")
        '
        'TabControl
        '
        Me.TabControl.ActiveTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabControl.ActiveTabForeColor = System.Drawing.Color.Empty
        Me.TabControl.BeforeTouchSize = New System.Drawing.Size(480, 384)
        Me.TabControl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TabControl.CloseButtonForeColor = System.Drawing.Color.Empty
        Me.TabControl.CloseButtonHoverForeColor = System.Drawing.Color.Empty
        Me.TabControl.CloseButtonPressedForeColor = System.Drawing.Color.Empty
        Me.TabControl.Controls.Add(Me.TabPreponente)
        Me.TabControl.Controls.Add(Me.SituacaoBancaria)
        Me.TabControl.Controls.Add(Me.SituacaoProfissional)
        Me.TabControl.Controls.Add(Me.Observacoes)
        Me.TabControl.Controls.Add(Me.Empresa)
        Me.TabControl.InActiveTabForeColor = System.Drawing.Color.Empty
        Me.TabControl.Location = New System.Drawing.Point(29, 69)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SeparatorColor = System.Drawing.SystemColors.ControlDark
        Me.TabControl.ShowSeparator = False
        Me.TabControl.Size = New System.Drawing.Size(480, 384)
        Me.TabControl.TabIndex = 5
        Me.TabControl.TabStop = False
        Me.TabControl.TabStyle = GetType(Syncfusion.Windows.Forms.Tools.TabRendererOffice2016Colorful)
        Me.TabControl.ThemesEnabled = True
        '
        'TabPreponente
        '
        Me.TabPreponente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPreponente.Controls.Add(Me.tb_numSegSocial)
        Me.TabPreponente.Controls.Add(Me.lb_segSocial)
        Me.TabPreponente.Controls.Add(Me.dt_dataValidadeCC)
        Me.TabPreponente.Controls.Add(Me.lb_dataValidadeCC)
        Me.TabPreponente.Controls.Add(Me.cb_TituloResidencia)
        Me.TabPreponente.Controls.Add(Me.lb_TituloResidencia)
        Me.TabPreponente.Controls.Add(Me.tb_CodigoValidacaoIrs)
        Me.TabPreponente.Controls.Add(Me.lb_codigoValidacaoIrs)
        Me.TabPreponente.Controls.Add(Me.tb_NumeroDependentes)
        Me.TabPreponente.Controls.Add(Me.lb_NumeroDependentes)
        Me.TabPreponente.Controls.Add(Me.tb_MoradaDesde)
        Me.TabPreponente.Controls.Add(Me.Titulo_CP)
        Me.TabPreponente.Controls.Add(Me.Label28)
        Me.TabPreponente.Controls.Add(Me.cb_Habitacao)
        Me.TabPreponente.Controls.Add(Me.Label25)
        Me.TabPreponente.Controls.Add(Me.cb_EstadoCivil)
        Me.TabPreponente.Controls.Add(Me.Label24)
        Me.TabPreponente.Controls.Add(Me.tb_CartaoCidadao)
        Me.TabPreponente.Controls.Add(Me.Label21)
        Me.TabPreponente.Controls.Add(Me.tb_Nacionalidade)
        Me.TabPreponente.Controls.Add(Me.Label20)
        Me.TabPreponente.Controls.Add(Me.tb_Naturalidade)
        Me.TabPreponente.Controls.Add(Me.Label19)
        Me.TabPreponente.Controls.Add(Me.dt_DataNascimento)
        Me.TabPreponente.Controls.Add(Me.Label18)
        Me.TabPreponente.Controls.Add(Me.tb_Email)
        Me.TabPreponente.Controls.Add(Me.Label17)
        Me.TabPreponente.Controls.Add(Me.tb_Fax)
        Me.TabPreponente.Controls.Add(Me.Label16)
        Me.TabPreponente.Controls.Add(Me.tb_Movel)
        Me.TabPreponente.Controls.Add(Me.Label15)
        Me.TabPreponente.Controls.Add(Me.tb_Telefone)
        Me.TabPreponente.Controls.Add(Me.Label14)
        Me.TabPreponente.Controls.Add(Me.bt_codigoPostal)
        Me.TabPreponente.Controls.Add(Me.Tb_CodigoPostal)
        Me.TabPreponente.Controls.Add(Me.Label13)
        Me.TabPreponente.Controls.Add(Me.Tb_Localidade)
        Me.TabPreponente.Controls.Add(Me.Label12)
        Me.TabPreponente.Controls.Add(Me.tb_Morada)
        Me.TabPreponente.Controls.Add(Me.Label11)
        Me.TabPreponente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabPreponente.Image = Nothing
        Me.TabPreponente.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabPreponente.Location = New System.Drawing.Point(2, 23)
        Me.TabPreponente.Name = "TabPreponente"
        Me.TabPreponente.ShowCloseButton = True
        Me.TabPreponente.Size = New System.Drawing.Size(476, 359)
        Me.TabPreponente.TabIndex = 5
        Me.TabPreponente.Text = " Informação"
        Me.TabPreponente.ThemesEnabled = True
        '
        'tb_numSegSocial
        '
        Me.tb_numSegSocial.AcceptsReturn = True
        Me.tb_numSegSocial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_numSegSocial.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_numSegSocial.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_numSegSocial.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_numSegSocial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_numSegSocial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_numSegSocial.Location = New System.Drawing.Point(98, 250)
        Me.tb_numSegSocial.MaxLength = 25
        Me.tb_numSegSocial.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_numSegSocial.Name = "tb_numSegSocial"
        Me.tb_numSegSocial.Size = New System.Drawing.Size(121, 20)
        Me.tb_numSegSocial.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_numSegSocial.TabIndex = 13
        Me.ToolTip.SetToolTip(Me.tb_numSegSocial, "Número de segurança social")
        Me.tb_numSegSocial.UseBorderColorOnFocus = True
        '
        'lb_segSocial
        '
        Me.lb_segSocial.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_segSocial.Location = New System.Drawing.Point(6, 250)
        Me.lb_segSocial.Name = "lb_segSocial"
        Me.lb_segSocial.Size = New System.Drawing.Size(89, 19)
        Me.lb_segSocial.TabIndex = 42
        Me.lb_segSocial.Text = "N. Seg. Social"
        Me.ToolTip.SetToolTip(Me.lb_segSocial, "Número de segurança social")
        '
        'dt_dataValidadeCC
        '
        Me.dt_dataValidadeCC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_dataValidadeCC.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.dt_dataValidadeCC.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.dt_dataValidadeCC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt_dataValidadeCC.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_dataValidadeCC.CalendarSize = New System.Drawing.Size(189, 176)
        Me.dt_dataValidadeCC.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dt_dataValidadeCC.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_dataValidadeCC.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_dataValidadeCC.Culture = New System.Globalization.CultureInfo("pt-PT")
        Me.dt_dataValidadeCC.DropDownImage = Nothing
        Me.dt_dataValidadeCC.DropDownNormalColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_dataValidadeCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_dataValidadeCC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_dataValidadeCC.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_dataValidadeCC.Location = New System.Drawing.Point(348, 223)
        Me.dt_dataValidadeCC.MetroColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dt_dataValidadeCC.MinValue = New Date(CType(0, Long))
        Me.dt_dataValidadeCC.Name = "dt_dataValidadeCC"
        Me.dt_dataValidadeCC.Size = New System.Drawing.Size(96, 20)
        Me.dt_dataValidadeCC.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.dt_dataValidadeCC.TabIndex = 12
        Me.dt_dataValidadeCC.Value = New Date(2018, 8, 14, 15, 37, 54, 19)
        '
        'lb_dataValidadeCC
        '
        Me.lb_dataValidadeCC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_dataValidadeCC.Location = New System.Drawing.Point(225, 224)
        Me.lb_dataValidadeCC.Name = "lb_dataValidadeCC"
        Me.lb_dataValidadeCC.Size = New System.Drawing.Size(89, 19)
        Me.lb_dataValidadeCC.TabIndex = 40
        Me.lb_dataValidadeCC.Text = "Válido até"
        '
        'cb_TituloResidencia
        '
        Me.cb_TituloResidencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cb_TituloResidencia.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_TituloResidencia.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_TituloResidencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_TituloResidencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_TituloResidencia.Location = New System.Drawing.Point(98, 332)
        Me.cb_TituloResidencia.Name = "cb_TituloResidencia"
        Me.cb_TituloResidencia.Size = New System.Drawing.Size(121, 21)
        Me.cb_TituloResidencia.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.cb_TituloResidencia.TabIndex = 19
        '
        'lb_TituloResidencia
        '
        Me.lb_TituloResidencia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_TituloResidencia.Location = New System.Drawing.Point(6, 332)
        Me.lb_TituloResidencia.Name = "lb_TituloResidencia"
        Me.lb_TituloResidencia.Size = New System.Drawing.Size(89, 19)
        Me.lb_TituloResidencia.TabIndex = 38
        Me.lb_TituloResidencia.Text = "Titulo Residência"
        '
        'tb_CodigoValidacaoIrs
        '
        Me.tb_CodigoValidacaoIrs.AcceptsReturn = True
        Me.tb_CodigoValidacaoIrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_CodigoValidacaoIrs.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_CodigoValidacaoIrs.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_CodigoValidacaoIrs.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_CodigoValidacaoIrs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_CodigoValidacaoIrs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_CodigoValidacaoIrs.Location = New System.Drawing.Point(348, 249)
        Me.tb_CodigoValidacaoIrs.MaxLength = 25
        Me.tb_CodigoValidacaoIrs.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_CodigoValidacaoIrs.Name = "tb_CodigoValidacaoIrs"
        Me.tb_CodigoValidacaoIrs.Size = New System.Drawing.Size(120, 20)
        Me.tb_CodigoValidacaoIrs.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_CodigoValidacaoIrs.TabIndex = 14
        Me.tb_CodigoValidacaoIrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_CodigoValidacaoIrs.UseBorderColorOnFocus = True
        '
        'lb_codigoValidacaoIrs
        '
        Me.lb_codigoValidacaoIrs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_codigoValidacaoIrs.Location = New System.Drawing.Point(225, 250)
        Me.lb_codigoValidacaoIrs.Name = "lb_codigoValidacaoIrs"
        Me.lb_codigoValidacaoIrs.Size = New System.Drawing.Size(121, 19)
        Me.lb_codigoValidacaoIrs.TabIndex = 36
        Me.lb_codigoValidacaoIrs.Text = "Código Validação IRS"
        '
        'tb_NumeroDependentes
        '
        Me.tb_NumeroDependentes.AcceptsReturn = True
        Me.tb_NumeroDependentes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_NumeroDependentes.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_NumeroDependentes.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_NumeroDependentes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_NumeroDependentes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_NumeroDependentes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_NumeroDependentes.Location = New System.Drawing.Point(348, 275)
        Me.tb_NumeroDependentes.MaxLength = 10
        Me.tb_NumeroDependentes.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_NumeroDependentes.Name = "tb_NumeroDependentes"
        Me.tb_NumeroDependentes.Size = New System.Drawing.Size(28, 20)
        Me.tb_NumeroDependentes.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_NumeroDependentes.TabIndex = 16
        Me.tb_NumeroDependentes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_NumeroDependentes.UseBorderColorOnFocus = True
        '
        'lb_NumeroDependentes
        '
        Me.lb_NumeroDependentes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_NumeroDependentes.Location = New System.Drawing.Point(225, 278)
        Me.lb_NumeroDependentes.Name = "lb_NumeroDependentes"
        Me.lb_NumeroDependentes.Size = New System.Drawing.Size(117, 19)
        Me.lb_NumeroDependentes.TabIndex = 34
        Me.lb_NumeroDependentes.Text = "Número Dependentes"
        '
        'tb_MoradaDesde
        '
        Me.tb_MoradaDesde.AcceptsReturn = True
        Me.tb_MoradaDesde.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_MoradaDesde.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_MoradaDesde.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_MoradaDesde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_MoradaDesde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_MoradaDesde.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_MoradaDesde.Location = New System.Drawing.Point(348, 306)
        Me.tb_MoradaDesde.MaxLength = 10
        Me.tb_MoradaDesde.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_MoradaDesde.Name = "tb_MoradaDesde"
        Me.tb_MoradaDesde.Size = New System.Drawing.Size(62, 20)
        Me.tb_MoradaDesde.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_MoradaDesde.TabIndex = 18
        Me.tb_MoradaDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_MoradaDesde.UseBorderColorOnFocus = True
        '
        'Titulo_CP
        '
        Me.Titulo_CP.Location = New System.Drawing.Point(211, 65)
        Me.Titulo_CP.Name = "Titulo_CP"
        Me.Titulo_CP.Size = New System.Drawing.Size(258, 19)
        Me.Titulo_CP.TabIndex = 3
        Me.Titulo_CP.Text = "Label27"
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(225, 308)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(83, 19)
        Me.Label28.TabIndex = 29
        Me.Label28.Text = "Morada desde"
        '
        'cb_Habitacao
        '
        Me.cb_Habitacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cb_Habitacao.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_Habitacao.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_Habitacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_Habitacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_Habitacao.Location = New System.Drawing.Point(98, 305)
        Me.cb_Habitacao.Name = "cb_Habitacao"
        Me.cb_Habitacao.Size = New System.Drawing.Size(121, 21)
        Me.cb_Habitacao.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.cb_Habitacao.TabIndex = 17
        '
        'Label25
        '
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(6, 305)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 19)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "Habitação"
        '
        'cb_EstadoCivil
        '
        Me.cb_EstadoCivil.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cb_EstadoCivil.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_EstadoCivil.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_EstadoCivil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_EstadoCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_EstadoCivil.Location = New System.Drawing.Point(98, 278)
        Me.cb_EstadoCivil.Name = "cb_EstadoCivil"
        Me.cb_EstadoCivil.Size = New System.Drawing.Size(121, 21)
        Me.cb_EstadoCivil.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.cb_EstadoCivil.TabIndex = 15
        '
        'Label24
        '
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(6, 278)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(89, 19)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "Estado Civil"
        '
        'tb_CartaoCidadao
        '
        Me.tb_CartaoCidadao.AcceptsReturn = True
        Me.tb_CartaoCidadao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_CartaoCidadao.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_CartaoCidadao.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_CartaoCidadao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_CartaoCidadao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_CartaoCidadao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_CartaoCidadao.Location = New System.Drawing.Point(98, 224)
        Me.tb_CartaoCidadao.MaxLength = 15
        Me.tb_CartaoCidadao.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_CartaoCidadao.Name = "tb_CartaoCidadao"
        Me.tb_CartaoCidadao.Size = New System.Drawing.Size(91, 20)
        Me.tb_CartaoCidadao.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_CartaoCidadao.TabIndex = 11
        Me.tb_CartaoCidadao.UseBorderColorOnFocus = True
        '
        'Label21
        '
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(6, 224)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 19)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "C.  Cidadão / BI"
        '
        'tb_Nacionalidade
        '
        Me.tb_Nacionalidade.AcceptsReturn = True
        Me.tb_Nacionalidade.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Nacionalidade.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Nacionalidade.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Nacionalidade.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Nacionalidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Nacionalidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Nacionalidade.Location = New System.Drawing.Point(98, 198)
        Me.tb_Nacionalidade.MaxLength = 25
        Me.tb_Nacionalidade.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Nacionalidade.Name = "tb_Nacionalidade"
        Me.tb_Nacionalidade.Size = New System.Drawing.Size(371, 20)
        Me.tb_Nacionalidade.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Nacionalidade.TabIndex = 10
        Me.tb_Nacionalidade.UseBorderColorOnFocus = True
        '
        'Label20
        '
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(6, 198)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 19)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Nacionalidade"
        '
        'tb_Naturalidade
        '
        Me.tb_Naturalidade.AcceptsReturn = True
        Me.tb_Naturalidade.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Naturalidade.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Naturalidade.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Naturalidade.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Naturalidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Naturalidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Naturalidade.Location = New System.Drawing.Point(98, 172)
        Me.tb_Naturalidade.MaxLength = 25
        Me.tb_Naturalidade.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Naturalidade.Name = "tb_Naturalidade"
        Me.tb_Naturalidade.Size = New System.Drawing.Size(371, 20)
        Me.tb_Naturalidade.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Naturalidade.TabIndex = 9
        Me.tb_Naturalidade.UseBorderColorOnFocus = True
        '
        'Label19
        '
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(6, 172)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 19)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Naturalidade"
        '
        'dt_DataNascimento
        '
        Me.dt_DataNascimento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataNascimento.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.dt_DataNascimento.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.dt_DataNascimento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt_DataNascimento.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataNascimento.CalendarSize = New System.Drawing.Size(189, 176)
        Me.dt_DataNascimento.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dt_DataNascimento.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataNascimento.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataNascimento.Culture = New System.Globalization.CultureInfo("pt-PT")
        Me.dt_DataNascimento.DropDownImage = Nothing
        Me.dt_DataNascimento.DropDownNormalColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataNascimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_DataNascimento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataNascimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_DataNascimento.Location = New System.Drawing.Point(98, 146)
        Me.dt_DataNascimento.MetroColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dt_DataNascimento.MinValue = New Date(CType(0, Long))
        Me.dt_DataNascimento.Name = "dt_DataNascimento"
        Me.dt_DataNascimento.Size = New System.Drawing.Size(96, 20)
        Me.dt_DataNascimento.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.dt_DataNascimento.TabIndex = 8
        Me.dt_DataNascimento.Value = New Date(2018, 8, 14, 15, 37, 54, 19)
        '
        'Label18
        '
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(6, 146)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 19)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "Data Nascimento"
        '
        'tb_Email
        '
        Me.tb_Email.AcceptsReturn = True
        Me.tb_Email.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Email.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Email.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Email.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Email.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Email.Location = New System.Drawing.Point(98, 120)
        Me.tb_Email.MaxLength = 50
        Me.tb_Email.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Email.Name = "tb_Email"
        Me.tb_Email.Size = New System.Drawing.Size(371, 20)
        Me.tb_Email.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Email.TabIndex = 7
        Me.tb_Email.UseBorderColorOnFocus = True
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(6, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 19)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "eMail"
        '
        'tb_Fax
        '
        Me.tb_Fax.AcceptsReturn = True
        Me.tb_Fax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Fax.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Fax.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Fax.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Fax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Fax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Fax.Location = New System.Drawing.Point(378, 93)
        Me.tb_Fax.MaxLength = 20
        Me.tb_Fax.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Fax.Name = "tb_Fax"
        Me.tb_Fax.Size = New System.Drawing.Size(91, 20)
        Me.tb_Fax.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Fax.TabIndex = 6
        Me.tb_Fax.UseBorderColorOnFocus = True
        '
        'Label16
        '
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(345, 95)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 19)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "Fax"
        '
        'tb_Movel
        '
        Me.tb_Movel.AcceptsReturn = True
        Me.tb_Movel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Movel.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Movel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Movel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Movel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Movel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Movel.Location = New System.Drawing.Point(239, 93)
        Me.tb_Movel.MaxLength = 20
        Me.tb_Movel.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Movel.Name = "tb_Movel"
        Me.tb_Movel.Size = New System.Drawing.Size(91, 20)
        Me.tb_Movel.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Movel.TabIndex = 5
        Me.tb_Movel.UseBorderColorOnFocus = True
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(195, 95)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 19)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Móvel"
        '
        'tb_Telefone
        '
        Me.tb_Telefone.AcceptsReturn = True
        Me.tb_Telefone.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Telefone.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Telefone.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Telefone.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Telefone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Telefone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Telefone.Location = New System.Drawing.Point(98, 94)
        Me.tb_Telefone.MaxLength = 20
        Me.tb_Telefone.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Telefone.Name = "tb_Telefone"
        Me.tb_Telefone.Size = New System.Drawing.Size(91, 20)
        Me.tb_Telefone.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Telefone.TabIndex = 4
        Me.tb_Telefone.UseBorderColorOnFocus = True
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(6, 95)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 19)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Telefone"
        '
        'bt_codigoPostal
        '
        Me.bt_codigoPostal.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_codigoPostal.CausesValidation = False
        Me.bt_codigoPostal.IsBackStageButton = False
        Me.bt_codigoPostal.Location = New System.Drawing.Point(182, 65)
        Me.bt_codigoPostal.Name = "bt_codigoPostal"
        Me.bt_codigoPostal.Size = New System.Drawing.Size(23, 23)
        Me.bt_codigoPostal.TabIndex = 18
        Me.bt_codigoPostal.TabStop = False
        Me.bt_codigoPostal.Text = "..."
        '
        'Tb_CodigoPostal
        '
        Me.Tb_CodigoPostal.AcceptsReturn = True
        Me.Tb_CodigoPostal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tb_CodigoPostal.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.Tb_CodigoPostal.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Tb_CodigoPostal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.Tb_CodigoPostal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tb_CodigoPostal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Tb_CodigoPostal.Location = New System.Drawing.Point(98, 65)
        Me.Tb_CodigoPostal.MaxLength = 8
        Me.Tb_CodigoPostal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Tb_CodigoPostal.Name = "Tb_CodigoPostal"
        Me.Tb_CodigoPostal.Size = New System.Drawing.Size(78, 20)
        Me.Tb_CodigoPostal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.Tb_CodigoPostal.TabIndex = 2
        Me.Tb_CodigoPostal.UseBorderColorOnFocus = True
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(6, 65)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 19)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Código Postal"
        '
        'Tb_Localidade
        '
        Me.Tb_Localidade.AcceptsReturn = True
        Me.Tb_Localidade.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tb_Localidade.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.Tb_Localidade.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Tb_Localidade.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.Tb_Localidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tb_Localidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Tb_Localidade.Location = New System.Drawing.Point(98, 39)
        Me.Tb_Localidade.MaxLength = 50
        Me.Tb_Localidade.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Tb_Localidade.Name = "Tb_Localidade"
        Me.Tb_Localidade.Size = New System.Drawing.Size(371, 20)
        Me.Tb_Localidade.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.Tb_Localidade.TabIndex = 1
        Me.Tb_Localidade.UseBorderColorOnFocus = True
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(6, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 19)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Localidade"
        '
        'tb_Morada
        '
        Me.tb_Morada.AcceptsReturn = True
        Me.tb_Morada.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Morada.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Morada.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Morada.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Morada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Morada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Morada.Location = New System.Drawing.Point(98, 13)
        Me.tb_Morada.MaxLength = 50
        Me.tb_Morada.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Morada.Name = "tb_Morada"
        Me.tb_Morada.Size = New System.Drawing.Size(371, 20)
        Me.tb_Morada.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Morada.TabIndex = 0
        Me.tb_Morada.UseBorderColorOnFocus = True
        '
        'Label11
        '
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(6, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 19)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Morada"
        '
        'SituacaoBancaria
        '
        Me.SituacaoBancaria.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SituacaoBancaria.Controls.Add(Me.tb_Iban)
        Me.SituacaoBancaria.Controls.Add(Me.dt_DataCriacaoContaBancaria)
        Me.SituacaoBancaria.Controls.Add(Me.Label23)
        Me.SituacaoBancaria.Controls.Add(Me.lb_iban)
        Me.SituacaoBancaria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.SituacaoBancaria.Image = Nothing
        Me.SituacaoBancaria.ImageSize = New System.Drawing.Size(16, 16)
        Me.SituacaoBancaria.Location = New System.Drawing.Point(2, 23)
        Me.SituacaoBancaria.Name = "SituacaoBancaria"
        Me.SituacaoBancaria.ShowCloseButton = True
        Me.SituacaoBancaria.Size = New System.Drawing.Size(476, 359)
        Me.SituacaoBancaria.TabIndex = 9
        Me.SituacaoBancaria.Text = "Situação Bancária"
        Me.SituacaoBancaria.ThemesEnabled = True
        '
        'tb_Iban
        '
        Me.tb_Iban.Location = New System.Drawing.Point(183, 33)
        Me.tb_Iban.Mask = "AA## #### #### #### #### #### #"
        Me.tb_Iban.Name = "tb_Iban"
        Me.tb_Iban.Size = New System.Drawing.Size(275, 20)
        Me.tb_Iban.TabIndex = 1
        '
        'dt_DataCriacaoContaBancaria
        '
        Me.dt_DataCriacaoContaBancaria.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataCriacaoContaBancaria.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.dt_DataCriacaoContaBancaria.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.dt_DataCriacaoContaBancaria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt_DataCriacaoContaBancaria.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataCriacaoContaBancaria.CalendarSize = New System.Drawing.Size(189, 176)
        Me.dt_DataCriacaoContaBancaria.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dt_DataCriacaoContaBancaria.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataCriacaoContaBancaria.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataCriacaoContaBancaria.Culture = New System.Globalization.CultureInfo("pt-PT")
        Me.dt_DataCriacaoContaBancaria.DropDownImage = Nothing
        Me.dt_DataCriacaoContaBancaria.DropDownNormalColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataCriacaoContaBancaria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_DataCriacaoContaBancaria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataCriacaoContaBancaria.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_DataCriacaoContaBancaria.Location = New System.Drawing.Point(183, 10)
        Me.dt_DataCriacaoContaBancaria.MetroColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dt_DataCriacaoContaBancaria.MinValue = New Date(CType(0, Long))
        Me.dt_DataCriacaoContaBancaria.Name = "dt_DataCriacaoContaBancaria"
        Me.dt_DataCriacaoContaBancaria.Size = New System.Drawing.Size(114, 20)
        Me.dt_DataCriacaoContaBancaria.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.dt_DataCriacaoContaBancaria.TabIndex = 0
        Me.dt_DataCriacaoContaBancaria.Value = New Date(2018, 8, 14, 15, 37, 54, 19)
        '
        'Label23
        '
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(3, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(174, 19)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Data Criação da conta Bancária"
        '
        'lb_iban
        '
        Me.lb_iban.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_iban.Location = New System.Drawing.Point(3, 36)
        Me.lb_iban.Name = "lb_iban"
        Me.lb_iban.Size = New System.Drawing.Size(174, 19)
        Me.lb_iban.TabIndex = 3
        Me.lb_iban.Text = "IBAN"
        '
        'SituacaoProfissional
        '
        Me.SituacaoProfissional.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SituacaoProfissional.Controls.Add(Me.tb_RendimentosNao)
        Me.SituacaoProfissional.Controls.Add(Me.Label26)
        Me.SituacaoProfissional.Controls.Add(Me.tb_NifEmpresa)
        Me.SituacaoProfissional.Controls.Add(Me.lb_NifEmpresa)
        Me.SituacaoProfissional.Controls.Add(Me.dt_DataInicioContrato)
        Me.SituacaoProfissional.Controls.Add(Me.lbDataInicioContrato)
        Me.SituacaoProfissional.Controls.Add(Me.tb_emailTrabalho)
        Me.SituacaoProfissional.Controls.Add(Me.lb_EmailTrabalho)
        Me.SituacaoProfissional.Controls.Add(Me.tb_CodigoCae)
        Me.SituacaoProfissional.Controls.Add(Me.Label29)
        Me.SituacaoProfissional.Controls.Add(Me.Label6)
        Me.SituacaoProfissional.Controls.Add(Me.tb_TelefoneEmpresa2)
        Me.SituacaoProfissional.Controls.Add(Me.Label10)
        Me.SituacaoProfissional.Controls.Add(Me.tb_TelefoneEmpresa1)
        Me.SituacaoProfissional.Controls.Add(Me.Label9)
        Me.SituacaoProfissional.Controls.Add(Me.tb_MoradaEmpresa)
        Me.SituacaoProfissional.Controls.Add(Me.Label8)
        Me.SituacaoProfissional.Controls.Add(Me.tb_NomeEmpresa)
        Me.SituacaoProfissional.Controls.Add(Me.Label7)
        Me.SituacaoProfissional.Controls.Add(Me.tb_VencimentoMensal)
        Me.SituacaoProfissional.Controls.Add(Me.tb_AntiguidadeEmpresa)
        Me.SituacaoProfissional.Controls.Add(Me.Label5)
        Me.SituacaoProfissional.Controls.Add(Me.tb_ActividadeEmpresa)
        Me.SituacaoProfissional.Controls.Add(Me.Label4)
        Me.SituacaoProfissional.Controls.Add(Me.dt_DataFimContrato)
        Me.SituacaoProfissional.Controls.Add(Me.Label3)
        Me.SituacaoProfissional.Controls.Add(Me.cb_SituacaoEmpresa)
        Me.SituacaoProfissional.Controls.Add(Me.Label2)
        Me.SituacaoProfissional.Controls.Add(Me.tb_Profissao)
        Me.SituacaoProfissional.Controls.Add(Me.Label1)
        Me.SituacaoProfissional.Controls.Add(Me.cb_SituacaoProfissional)
        Me.SituacaoProfissional.Controls.Add(Me.lb_Nivel)
        Me.SituacaoProfissional.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.SituacaoProfissional.Image = Nothing
        Me.SituacaoProfissional.ImageSize = New System.Drawing.Size(16, 16)
        Me.SituacaoProfissional.Location = New System.Drawing.Point(2, 23)
        Me.SituacaoProfissional.Name = "SituacaoProfissional"
        Me.SituacaoProfissional.ShowCloseButton = True
        Me.SituacaoProfissional.Size = New System.Drawing.Size(476, 359)
        Me.SituacaoProfissional.TabIndex = 6
        Me.SituacaoProfissional.Text = "Situação Profissional"
        Me.SituacaoProfissional.ThemesEnabled = True
        '
        'tb_RendimentosNao
        '
        Me.tb_RendimentosNao.AccessibilityEnabled = False
        Me.tb_RendimentosNao.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.tb_RendimentosNao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_RendimentosNao.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_RendimentosNao.HideTrailingZeros = True
        Me.tb_RendimentosNao.Location = New System.Drawing.Point(382, 300)
        Me.tb_RendimentosNao.MaxLength = 9
        Me.tb_RendimentosNao.Name = "tb_RendimentosNao"
        Me.tb_RendimentosNao.Size = New System.Drawing.Size(78, 20)
        Me.tb_RendimentosNao.TabIndex = 15
        Me.tb_RendimentosNao.Text = "0"
        Me.tb_RendimentosNao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_RendimentosNao.ThemeName = Nothing
        Me.tb_RendimentosNao.WordWrap = False
        '
        'Label26
        '
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(214, 301)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(212, 19)
        Me.Label26.TabIndex = 38
        Me.Label26.Text = "Rendimentos não comprovaveis"
        '
        'tb_NifEmpresa
        '
        Me.tb_NifEmpresa.AcceptsReturn = True
        Me.tb_NifEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_NifEmpresa.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_NifEmpresa.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_NifEmpresa.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_NifEmpresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_NifEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_NifEmpresa.Location = New System.Drawing.Point(355, 248)
        Me.tb_NifEmpresa.MaxLength = 20
        Me.tb_NifEmpresa.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_NifEmpresa.Name = "tb_NifEmpresa"
        Me.tb_NifEmpresa.Size = New System.Drawing.Size(91, 20)
        Me.tb_NifEmpresa.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_NifEmpresa.TabIndex = 13
        Me.tb_NifEmpresa.UseBorderColorOnFocus = True
        '
        'lb_NifEmpresa
        '
        Me.lb_NifEmpresa.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_NifEmpresa.Location = New System.Drawing.Point(239, 248)
        Me.lb_NifEmpresa.Name = "lb_NifEmpresa"
        Me.lb_NifEmpresa.Size = New System.Drawing.Size(110, 19)
        Me.lb_NifEmpresa.TabIndex = 35
        Me.lb_NifEmpresa.Text = "Nif da Empresa"
        '
        'dt_DataInicioContrato
        '
        Me.dt_DataInicioContrato.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataInicioContrato.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.dt_DataInicioContrato.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.dt_DataInicioContrato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt_DataInicioContrato.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataInicioContrato.CalendarSize = New System.Drawing.Size(189, 176)
        Me.dt_DataInicioContrato.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dt_DataInicioContrato.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataInicioContrato.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataInicioContrato.Culture = New System.Globalization.CultureInfo("pt-PT")
        Me.dt_DataInicioContrato.DropDownImage = Nothing
        Me.dt_DataInicioContrato.DropDownNormalColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataInicioContrato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_DataInicioContrato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataInicioContrato.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_DataInicioContrato.Location = New System.Drawing.Point(120, 92)
        Me.dt_DataInicioContrato.MetroColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dt_DataInicioContrato.MinValue = New Date(CType(0, Long))
        Me.dt_DataInicioContrato.Name = "dt_DataInicioContrato"
        Me.dt_DataInicioContrato.Size = New System.Drawing.Size(96, 20)
        Me.dt_DataInicioContrato.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.dt_DataInicioContrato.TabIndex = 3
        Me.dt_DataInicioContrato.Value = New Date(2018, 8, 14, 15, 37, 54, 19)
        '
        'lbDataInicioContrato
        '
        Me.lbDataInicioContrato.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDataInicioContrato.Location = New System.Drawing.Point(15, 92)
        Me.lbDataInicioContrato.Name = "lbDataInicioContrato"
        Me.lbDataInicioContrato.Size = New System.Drawing.Size(110, 19)
        Me.lbDataInicioContrato.TabIndex = 33
        Me.lbDataInicioContrato.Text = "Data inicio contrato"
        '
        'tb_emailTrabalho
        '
        Me.tb_emailTrabalho.AcceptsReturn = True
        Me.tb_emailTrabalho.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_emailTrabalho.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_emailTrabalho.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_emailTrabalho.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_emailTrabalho.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_emailTrabalho.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_emailTrabalho.Location = New System.Drawing.Point(125, 274)
        Me.tb_emailTrabalho.MaxLength = 50
        Me.tb_emailTrabalho.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_emailTrabalho.Name = "tb_emailTrabalho"
        Me.tb_emailTrabalho.Size = New System.Drawing.Size(335, 20)
        Me.tb_emailTrabalho.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_emailTrabalho.TabIndex = 14
        Me.tb_emailTrabalho.UseBorderColorOnFocus = True
        '
        'lb_EmailTrabalho
        '
        Me.lb_EmailTrabalho.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_EmailTrabalho.Location = New System.Drawing.Point(10, 274)
        Me.lb_EmailTrabalho.Name = "lb_EmailTrabalho"
        Me.lb_EmailTrabalho.Size = New System.Drawing.Size(89, 19)
        Me.lb_EmailTrabalho.TabIndex = 32
        Me.lb_EmailTrabalho.Text = "eMail Trabalho"
        '
        'tb_CodigoCae
        '
        Me.tb_CodigoCae.AcceptsReturn = True
        Me.tb_CodigoCae.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_CodigoCae.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_CodigoCae.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_CodigoCae.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_CodigoCae.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_CodigoCae.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_CodigoCae.Location = New System.Drawing.Point(125, 248)
        Me.tb_CodigoCae.MaxLength = 20
        Me.tb_CodigoCae.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_CodigoCae.Name = "tb_CodigoCae"
        Me.tb_CodigoCae.Size = New System.Drawing.Size(91, 20)
        Me.tb_CodigoCae.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_CodigoCae.TabIndex = 12
        Me.tb_CodigoCae.UseBorderColorOnFocus = True
        '
        'Label29
        '
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(9, 248)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 19)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "Código Cae"
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(214, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 19)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Vencimento mensal líquido"
        '
        'tb_TelefoneEmpresa2
        '
        Me.tb_TelefoneEmpresa2.AcceptsReturn = True
        Me.tb_TelefoneEmpresa2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_TelefoneEmpresa2.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_TelefoneEmpresa2.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_TelefoneEmpresa2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_TelefoneEmpresa2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_TelefoneEmpresa2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_TelefoneEmpresa2.Location = New System.Drawing.Point(355, 222)
        Me.tb_TelefoneEmpresa2.MaxLength = 20
        Me.tb_TelefoneEmpresa2.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_TelefoneEmpresa2.Name = "tb_TelefoneEmpresa2"
        Me.tb_TelefoneEmpresa2.Size = New System.Drawing.Size(91, 20)
        Me.tb_TelefoneEmpresa2.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_TelefoneEmpresa2.TabIndex = 11
        Me.tb_TelefoneEmpresa2.UseBorderColorOnFocus = True
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(239, 222)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 19)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Telefone (2)"
        '
        'tb_TelefoneEmpresa1
        '
        Me.tb_TelefoneEmpresa1.AcceptsReturn = True
        Me.tb_TelefoneEmpresa1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_TelefoneEmpresa1.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_TelefoneEmpresa1.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_TelefoneEmpresa1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_TelefoneEmpresa1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_TelefoneEmpresa1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_TelefoneEmpresa1.Location = New System.Drawing.Point(125, 222)
        Me.tb_TelefoneEmpresa1.MaxLength = 20
        Me.tb_TelefoneEmpresa1.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_TelefoneEmpresa1.Name = "tb_TelefoneEmpresa1"
        Me.tb_TelefoneEmpresa1.Size = New System.Drawing.Size(91, 20)
        Me.tb_TelefoneEmpresa1.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_TelefoneEmpresa1.TabIndex = 10
        Me.tb_TelefoneEmpresa1.UseBorderColorOnFocus = True
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(9, 222)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 19)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Telefone (1)"
        '
        'tb_MoradaEmpresa
        '
        Me.tb_MoradaEmpresa.AcceptsReturn = True
        Me.tb_MoradaEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_MoradaEmpresa.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_MoradaEmpresa.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_MoradaEmpresa.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_MoradaEmpresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_MoradaEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_MoradaEmpresa.Location = New System.Drawing.Point(125, 196)
        Me.tb_MoradaEmpresa.MaxLength = 50
        Me.tb_MoradaEmpresa.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_MoradaEmpresa.Name = "tb_MoradaEmpresa"
        Me.tb_MoradaEmpresa.Size = New System.Drawing.Size(335, 20)
        Me.tb_MoradaEmpresa.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_MoradaEmpresa.TabIndex = 9
        Me.tb_MoradaEmpresa.UseBorderColorOnFocus = True
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(9, 196)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 19)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Morada da Empresa"
        '
        'tb_NomeEmpresa
        '
        Me.tb_NomeEmpresa.AcceptsReturn = True
        Me.tb_NomeEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_NomeEmpresa.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_NomeEmpresa.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_NomeEmpresa.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_NomeEmpresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_NomeEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_NomeEmpresa.Location = New System.Drawing.Point(126, 170)
        Me.tb_NomeEmpresa.MaxLength = 50
        Me.tb_NomeEmpresa.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_NomeEmpresa.Name = "tb_NomeEmpresa"
        Me.tb_NomeEmpresa.Size = New System.Drawing.Size(334, 20)
        Me.tb_NomeEmpresa.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_NomeEmpresa.TabIndex = 8
        Me.tb_NomeEmpresa.UseBorderColorOnFocus = True
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(10, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 19)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Nome da Empresa"
        '
        'tb_VencimentoMensal
        '
        Me.tb_VencimentoMensal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_VencimentoMensal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_VencimentoMensal.Location = New System.Drawing.Point(355, 144)
        Me.tb_VencimentoMensal.Name = "tb_VencimentoMensal"
        Me.tb_VencimentoMensal.Size = New System.Drawing.Size(81, 20)
        Me.tb_VencimentoMensal.TabIndex = 7
        Me.tb_VencimentoMensal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_VencimentoMensal.ThemeName = Nothing
        '
        'tb_AntiguidadeEmpresa
        '
        Me.tb_AntiguidadeEmpresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_AntiguidadeEmpresa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_AntiguidadeEmpresa.HideTrailingZeros = True
        Me.tb_AntiguidadeEmpresa.Location = New System.Drawing.Point(126, 141)
        Me.tb_AntiguidadeEmpresa.MaxLength = 3
        Me.tb_AntiguidadeEmpresa.MaxValue = 999.0R
        Me.tb_AntiguidadeEmpresa.MinValue = 0R
        Me.tb_AntiguidadeEmpresa.Name = "tb_AntiguidadeEmpresa"
        Me.tb_AntiguidadeEmpresa.Size = New System.Drawing.Size(49, 20)
        Me.tb_AntiguidadeEmpresa.TabIndex = 6
        Me.tb_AntiguidadeEmpresa.Text = "0"
        Me.tb_AntiguidadeEmpresa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_AntiguidadeEmpresa.ThemeName = Nothing
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(9, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 19)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Antiguidade empresa"
        '
        'tb_ActividadeEmpresa
        '
        Me.tb_ActividadeEmpresa.AcceptsReturn = True
        Me.tb_ActividadeEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_ActividadeEmpresa.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_ActividadeEmpresa.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_ActividadeEmpresa.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_ActividadeEmpresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_ActividadeEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_ActividadeEmpresa.Location = New System.Drawing.Point(125, 118)
        Me.tb_ActividadeEmpresa.MaxLength = 50
        Me.tb_ActividadeEmpresa.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_ActividadeEmpresa.Name = "tb_ActividadeEmpresa"
        Me.tb_ActividadeEmpresa.Size = New System.Drawing.Size(335, 20)
        Me.tb_ActividadeEmpresa.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_ActividadeEmpresa.TabIndex = 5
        Me.tb_ActividadeEmpresa.UseBorderColorOnFocus = True
        '
        'Label4
        '
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(9, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 19)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Actividade empresa"
        '
        'dt_DataFimContrato
        '
        Me.dt_DataFimContrato.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataFimContrato.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.dt_DataFimContrato.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.dt_DataFimContrato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt_DataFimContrato.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataFimContrato.CalendarSize = New System.Drawing.Size(189, 176)
        Me.dt_DataFimContrato.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dt_DataFimContrato.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataFimContrato.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataFimContrato.Culture = New System.Globalization.CultureInfo("pt-PT")
        Me.dt_DataFimContrato.DropDownImage = Nothing
        Me.dt_DataFimContrato.DropDownNormalColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataFimContrato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_DataFimContrato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataFimContrato.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_DataFimContrato.Location = New System.Drawing.Point(350, 92)
        Me.dt_DataFimContrato.MetroColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dt_DataFimContrato.MinValue = New Date(CType(0, Long))
        Me.dt_DataFimContrato.Name = "dt_DataFimContrato"
        Me.dt_DataFimContrato.Size = New System.Drawing.Size(96, 20)
        Me.dt_DataFimContrato.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.dt_DataFimContrato.TabIndex = 4
        Me.dt_DataFimContrato.Value = New Date(2018, 8, 14, 15, 37, 54, 19)
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(262, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 19)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Data fim contrato"
        '
        'cb_SituacaoEmpresa
        '
        Me.cb_SituacaoEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cb_SituacaoEmpresa.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_SituacaoEmpresa.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_SituacaoEmpresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_SituacaoEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_SituacaoEmpresa.Location = New System.Drawing.Point(125, 65)
        Me.cb_SituacaoEmpresa.Name = "cb_SituacaoEmpresa"
        Me.cb_SituacaoEmpresa.Size = New System.Drawing.Size(121, 21)
        Me.cb_SituacaoEmpresa.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.cb_SituacaoEmpresa.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(9, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 19)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Situação Empresa"
        '
        'tb_Profissao
        '
        Me.tb_Profissao.AcceptsReturn = True
        Me.tb_Profissao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Profissao.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Profissao.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Profissao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Profissao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Profissao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Profissao.Location = New System.Drawing.Point(125, 39)
        Me.tb_Profissao.MaxLength = 50
        Me.tb_Profissao.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Profissao.Name = "tb_Profissao"
        Me.tb_Profissao.Size = New System.Drawing.Size(335, 20)
        Me.tb_Profissao.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Profissao.TabIndex = 1
        Me.tb_Profissao.UseBorderColorOnFocus = True
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(9, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 19)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Profissão"
        '
        'cb_SituacaoProfissional
        '
        Me.cb_SituacaoProfissional.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cb_SituacaoProfissional.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_SituacaoProfissional.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_SituacaoProfissional.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_SituacaoProfissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_SituacaoProfissional.Location = New System.Drawing.Point(125, 12)
        Me.cb_SituacaoProfissional.Name = "cb_SituacaoProfissional"
        Me.cb_SituacaoProfissional.Size = New System.Drawing.Size(121, 21)
        Me.cb_SituacaoProfissional.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.cb_SituacaoProfissional.TabIndex = 0
        '
        'lb_Nivel
        '
        Me.lb_Nivel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Nivel.Location = New System.Drawing.Point(9, 12)
        Me.lb_Nivel.Name = "lb_Nivel"
        Me.lb_Nivel.Size = New System.Drawing.Size(110, 19)
        Me.lb_Nivel.TabIndex = 12
        Me.lb_Nivel.Text = "Situação Profissional"
        '
        'Observacoes
        '
        Me.Observacoes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Observacoes.Controls.Add(Me.tb_Observacoes)
        Me.Observacoes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Observacoes.Image = Nothing
        Me.Observacoes.ImageSize = New System.Drawing.Size(16, 16)
        Me.Observacoes.Location = New System.Drawing.Point(2, 23)
        Me.Observacoes.Name = "Observacoes"
        Me.Observacoes.ShowCloseButton = True
        Me.Observacoes.Size = New System.Drawing.Size(476, 359)
        Me.Observacoes.TabIndex = 7
        Me.Observacoes.Text = "Observações"
        Me.Observacoes.ThemesEnabled = True
        '
        'tb_Observacoes
        '
        Me.tb_Observacoes.AcceptsReturn = True
        Me.tb_Observacoes.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Observacoes.Location = New System.Drawing.Point(3, 3)
        Me.tb_Observacoes.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Observacoes.Multiline = True
        Me.tb_Observacoes.Name = "tb_Observacoes"
        Me.tb_Observacoes.Size = New System.Drawing.Size(470, 325)
        Me.tb_Observacoes.TabIndex = 0
        Me.tb_Observacoes.Text = "TextBoxExt19"
        '
        'Empresa
        '
        Me.Empresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Empresa.Controls.Add(Me.tb_CapitalSocial)
        Me.Empresa.Controls.Add(Me.dt_DataConstituicao)
        Me.Empresa.Controls.Add(Me.Lb_dataConstituicao)
        Me.Empresa.Controls.Add(Me.lb_capitalSocial)
        Me.Empresa.Controls.Add(Me.tb_certidaoIRC)
        Me.Empresa.Controls.Add(Me.lb_certidaoIRC)
        Me.Empresa.Controls.Add(Me.tb_CertidaoIES)
        Me.Empresa.Controls.Add(Me.lb_CertidaoIES)
        Me.Empresa.Controls.Add(Me.tb_certidaocomercial)
        Me.Empresa.Controls.Add(Me.lb_CertidaoComercial)
        Me.Empresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Empresa.Image = Nothing
        Me.Empresa.ImageSize = New System.Drawing.Size(16, 16)
        Me.Empresa.Location = New System.Drawing.Point(2, 23)
        Me.Empresa.Name = "Empresa"
        Me.Empresa.ShowCloseButton = True
        Me.Empresa.Size = New System.Drawing.Size(476, 359)
        Me.Empresa.TabIndex = 10
        Me.Empresa.Text = "Empresa"
        Me.Empresa.ThemesEnabled = True
        '
        'tb_CapitalSocial
        '
        Me.tb_CapitalSocial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_CapitalSocial.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_CapitalSocial.Location = New System.Drawing.Point(119, 88)
        Me.tb_CapitalSocial.Name = "tb_CapitalSocial"
        Me.tb_CapitalSocial.Size = New System.Drawing.Size(81, 20)
        Me.tb_CapitalSocial.TabIndex = 3
        Me.tb_CapitalSocial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_CapitalSocial.ThemeName = Nothing
        Me.ToolTip.SetToolTip(Me.tb_CapitalSocial, "Capital social da empresa")
        '
        'dt_DataConstituicao
        '
        Me.dt_DataConstituicao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataConstituicao.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.dt_DataConstituicao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.dt_DataConstituicao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt_DataConstituicao.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataConstituicao.CalendarSize = New System.Drawing.Size(189, 176)
        Me.dt_DataConstituicao.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dt_DataConstituicao.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataConstituicao.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataConstituicao.Culture = New System.Globalization.CultureInfo("pt-PT")
        Me.dt_DataConstituicao.DropDownImage = Nothing
        Me.dt_DataConstituicao.DropDownNormalColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_DataConstituicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_DataConstituicao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_DataConstituicao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_DataConstituicao.Location = New System.Drawing.Point(119, 114)
        Me.dt_DataConstituicao.MetroColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dt_DataConstituicao.MinValue = New Date(CType(0, Long))
        Me.dt_DataConstituicao.Name = "dt_DataConstituicao"
        Me.dt_DataConstituicao.Size = New System.Drawing.Size(96, 20)
        Me.dt_DataConstituicao.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.dt_DataConstituicao.TabIndex = 4
        Me.ToolTip.SetToolTip(Me.dt_DataConstituicao, "Data de constituição da empresa")
        Me.dt_DataConstituicao.Value = New Date(2018, 8, 14, 15, 37, 54, 19)
        '
        'Lb_dataConstituicao
        '
        Me.Lb_dataConstituicao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_dataConstituicao.Location = New System.Drawing.Point(3, 114)
        Me.Lb_dataConstituicao.Name = "Lb_dataConstituicao"
        Me.Lb_dataConstituicao.Size = New System.Drawing.Size(110, 19)
        Me.Lb_dataConstituicao.TabIndex = 36
        Me.Lb_dataConstituicao.Text = "Data da Constituição"
        '
        'lb_capitalSocial
        '
        Me.lb_capitalSocial.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_capitalSocial.Location = New System.Drawing.Point(3, 88)
        Me.lb_capitalSocial.Name = "lb_capitalSocial"
        Me.lb_capitalSocial.Size = New System.Drawing.Size(110, 19)
        Me.lb_capitalSocial.TabIndex = 33
        Me.lb_capitalSocial.Text = "Capital Social"
        '
        'tb_certidaoIRC
        '
        Me.tb_certidaoIRC.AcceptsReturn = True
        Me.tb_certidaoIRC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_certidaoIRC.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_certidaoIRC.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_certidaoIRC.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_certidaoIRC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_certidaoIRC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_certidaoIRC.Location = New System.Drawing.Point(119, 62)
        Me.tb_certidaoIRC.MaxLength = 25
        Me.tb_certidaoIRC.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_certidaoIRC.Name = "tb_certidaoIRC"
        Me.tb_certidaoIRC.Size = New System.Drawing.Size(335, 20)
        Me.tb_certidaoIRC.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_certidaoIRC.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.tb_certidaoIRC, "Certidão IES")
        Me.tb_certidaoIRC.UseBorderColorOnFocus = True
        '
        'lb_certidaoIRC
        '
        Me.lb_certidaoIRC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_certidaoIRC.Location = New System.Drawing.Point(3, 62)
        Me.lb_certidaoIRC.Name = "lb_certidaoIRC"
        Me.lb_certidaoIRC.Size = New System.Drawing.Size(110, 19)
        Me.lb_certidaoIRC.TabIndex = 31
        Me.lb_certidaoIRC.Text = "Certidão IRC"
        '
        'tb_CertidaoIES
        '
        Me.tb_CertidaoIES.AcceptsReturn = True
        Me.tb_CertidaoIES.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_CertidaoIES.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_CertidaoIES.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_CertidaoIES.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_CertidaoIES.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_CertidaoIES.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_CertidaoIES.Location = New System.Drawing.Point(119, 36)
        Me.tb_CertidaoIES.MaxLength = 25
        Me.tb_CertidaoIES.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_CertidaoIES.Name = "tb_CertidaoIES"
        Me.tb_CertidaoIES.Size = New System.Drawing.Size(335, 20)
        Me.tb_CertidaoIES.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_CertidaoIES.TabIndex = 1
        Me.ToolTip.SetToolTip(Me.tb_CertidaoIES, "Certidão IES")
        Me.tb_CertidaoIES.UseBorderColorOnFocus = True
        '
        'lb_CertidaoIES
        '
        Me.lb_CertidaoIES.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_CertidaoIES.Location = New System.Drawing.Point(3, 36)
        Me.lb_CertidaoIES.Name = "lb_CertidaoIES"
        Me.lb_CertidaoIES.Size = New System.Drawing.Size(110, 19)
        Me.lb_CertidaoIES.TabIndex = 29
        Me.lb_CertidaoIES.Text = "Certidão do IES"
        '
        'tb_certidaocomercial
        '
        Me.tb_certidaocomercial.AcceptsReturn = True
        Me.tb_certidaocomercial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_certidaocomercial.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_certidaocomercial.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_certidaocomercial.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_certidaocomercial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_certidaocomercial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_certidaocomercial.Location = New System.Drawing.Point(119, 10)
        Me.tb_certidaocomercial.MaxLength = 25
        Me.tb_certidaocomercial.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_certidaocomercial.Name = "tb_certidaocomercial"
        Me.tb_certidaocomercial.Size = New System.Drawing.Size(335, 20)
        Me.tb_certidaocomercial.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_certidaocomercial.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.tb_certidaocomercial, "Número da certidao comercial")
        Me.tb_certidaocomercial.UseBorderColorOnFocus = True
        '
        'lb_CertidaoComercial
        '
        Me.lb_CertidaoComercial.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_CertidaoComercial.Location = New System.Drawing.Point(3, 10)
        Me.lb_CertidaoComercial.Name = "lb_CertidaoComercial"
        Me.lb_CertidaoComercial.Size = New System.Drawing.Size(110, 19)
        Me.lb_CertidaoComercial.TabIndex = 27
        Me.lb_CertidaoComercial.Text = "N. Certidão Comercial"
        '
        'bt_Lista
        '
        Me.bt_Lista.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista.CausesValidation = False
        Me.bt_Lista.IsBackStageButton = False
        Me.bt_Lista.Location = New System.Drawing.Point(185, 17)
        Me.bt_Lista.Name = "bt_Lista"
        Me.bt_Lista.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista.TabIndex = 38
        Me.bt_Lista.TabStop = False
        Me.bt_Lista.Text = "..."
        '
        'tb_Nome
        '
        Me.tb_Nome.AcceptsReturn = True
        Me.tb_Nome.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Nome.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Nome.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Nome.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Nome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Nome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Nome.Location = New System.Drawing.Point(100, 43)
        Me.tb_Nome.MaxLength = 50
        Me.tb_Nome.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Nome.Name = "tb_Nome"
        Me.tb_Nome.Size = New System.Drawing.Size(409, 20)
        Me.tb_Nome.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Nome.TabIndex = 1
        Me.tb_Nome.UseBorderColorOnFocus = True
        '
        'lb_Nome
        '
        Me.lb_Nome.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Nome.Location = New System.Drawing.Point(26, 44)
        Me.lb_Nome.Name = "lb_Nome"
        Me.lb_Nome.Size = New System.Drawing.Size(57, 19)
        Me.lb_Nome.TabIndex = 5
        Me.lb_Nome.Text = "Nome"
        '
        'Lb_Codigo
        '
        Me.Lb_Codigo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Codigo.Location = New System.Drawing.Point(26, 18)
        Me.Lb_Codigo.Name = "Lb_Codigo"
        Me.Lb_Codigo.Size = New System.Drawing.Size(57, 19)
        Me.Lb_Codigo.TabIndex = 3
        Me.Lb_Codigo.Text = "Código"
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(278, 466)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 7
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'btAnular
        '
        Me.btAnular.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btAnular.Location = New System.Drawing.Point(188, 466)
        Me.btAnular.Name = "btAnular"
        Me.btAnular.Size = New System.Drawing.Size(75, 23)
        Me.btAnular.TabIndex = 6
        Me.btAnular.Text = "&Anular"
        Me.btAnular.UseVisualStyleBackColor = True
        '
        'btCancelar
        '
        Me.btCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btCancelar.Location = New System.Drawing.Point(107, 466)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btCancelar.TabIndex = 5
        Me.btCancelar.Text = "Ca&ncelar"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'BtConfirmar
        '
        Me.BtConfirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtConfirmar.Location = New System.Drawing.Point(26, 466)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(75, 23)
        Me.BtConfirmar.TabIndex = 4
        Me.BtConfirmar.Text = "&Confirmar"
        Me.BtConfirmar.UseVisualStyleBackColor = True
        '
        'FrmProponentes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(585, 552)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.btAnular)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.Painel)
        Me.Name = "FrmProponentes"
        Me.Text = "Proponentes"
        CType(Me.GestorErros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        CType(Me.cbFraude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tb_Codigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_Vip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPreponente.ResumeLayout(False)
        Me.TabPreponente.PerformLayout()
        CType(Me.tb_numSegSocial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_dataValidadeCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_TituloResidencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_CodigoValidacaoIrs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_NumeroDependentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_MoradaDesde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_Habitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_EstadoCivil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_CartaoCidadao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Nacionalidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Naturalidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_DataNascimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Email, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Fax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Movel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Telefone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tb_CodigoPostal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tb_Localidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Morada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SituacaoBancaria.ResumeLayout(False)
        Me.SituacaoBancaria.PerformLayout()
        CType(Me.dt_DataCriacaoContaBancaria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SituacaoProfissional.ResumeLayout(False)
        Me.SituacaoProfissional.PerformLayout()
        CType(Me.tb_NifEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_DataInicioContrato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_emailTrabalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_CodigoCae, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_TelefoneEmpresa2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_TelefoneEmpresa1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_MoradaEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_NomeEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_ActividadeEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_DataFimContrato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_SituacaoEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Profissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_SituacaoProfissional, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Observacoes.ResumeLayout(False)
        Me.Observacoes.PerformLayout()
        CType(Me.tb_Observacoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Empresa.ResumeLayout(False)
        Me.Empresa.PerformLayout()
        CType(Me.dt_DataConstituicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_certidaoIRC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_CertidaoIES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_certidaocomercial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Nome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
