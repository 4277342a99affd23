<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAgentes
    Inherits Syncfusion.Windows.Forms.Tools.RibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAgentes))
        Me.Ribbon = New Syncfusion.Windows.Forms.Tools.RibbonControlAdv()
        Me.Painel = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.pb_Anexar = New System.Windows.Forms.PictureBox()
        Me.tb_Codigo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.TabControl = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.TabIdentificacao = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.Descricao_Comercial = New System.Windows.Forms.Label()
        Me.Descricao_CodigoPostal = New System.Windows.Forms.Label()
        Me.tb_Nif = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bt_ListaComerciais = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.tb_Comercial = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tb_Password = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_Site = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_Percentagem = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tb_Email = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tb_Fax = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tb_Movel = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tb_Telefone = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.bt_ListaCodigoPostal = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.Tb_CodigoPostal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Tb_Localidade = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tb_Morada = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabContactos = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.tb_sNif4 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_sNif3 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_sNif2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_sNif1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tb_Contactos_Socio4 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Contactos_Socio3 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Contactos_Socio2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Contactos_Socio1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tb_Socio4 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Socio3 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Socio2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Socio1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPageAdv1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.grid_Objectivos = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.bt_AddObjectivos = New System.Windows.Forms.Button()
        Me.tb_Valor = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.cb_meses = New System.Windows.Forms.ComboBox()
        Me.cb_Ano = New System.Windows.Forms.ComboBox()
        Me.bt_Lista = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.tb_Nome = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_Nome = New System.Windows.Forms.Label()
        Me.Lb_Codigo = New System.Windows.Forms.Label()
        Me.cb_SituacaoEmpresa = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.cb_SituacaoProfissional = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.btSair = New System.Windows.Forms.Button()
        Me.btAnular = New System.Windows.Forms.Button()
        Me.btCancelar = New System.Windows.Forms.Button()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        Me.GestorErros = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cb_MostraAno = New System.Windows.Forms.ComboBox()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        CType(Me.pb_Anexar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabIdentificacao.SuspendLayout()
        CType(Me.tb_Nif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Comercial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Password, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Site, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Email, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Fax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Movel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Telefone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tb_CodigoPostal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tb_Localidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Morada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabContactos.SuspendLayout()
        CType(Me.tb_sNif4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_sNif3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_sNif2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_sNif1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Contactos_Socio4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Contactos_Socio3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Contactos_Socio2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Contactos_Socio1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Socio4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Socio3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Socio2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Socio1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageAdv1.SuspendLayout()
        CType(Me.grid_Objectivos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Nome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_SituacaoEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_SituacaoProfissional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GestorErros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Ribbon
        '
        Me.Ribbon.Font = New System.Drawing.Font("Segoe UI", 8.25!)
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
        Me.Ribbon.SelectedTab = Nothing
        Me.Ribbon.ShowRibbonDisplayOptionButton = True
        Me.Ribbon.Size = New System.Drawing.Size(723, 37)
        Me.Ribbon.SystemText.QuickAccessDialogDropDownName = "Start menu"
        Me.Ribbon.SystemText.RenameDisplayLabelText = "&Display Name:"
        Me.Ribbon.TabIndex = 0
        Me.Ribbon.Text = "RibbonControlAdv1"
        Me.Ribbon.ThemeName = "Office2016"
        Me.Ribbon.TitleColor = System.Drawing.Color.Black
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.pb_Anexar)
        Me.Painel.Controls.Add(Me.tb_Codigo)
        Me.Painel.Controls.Add(Me.TabControl)
        Me.Painel.Controls.Add(Me.bt_Lista)
        Me.Painel.Controls.Add(Me.tb_Nome)
        Me.Painel.Controls.Add(Me.lb_Nome)
        Me.Painel.Controls.Add(Me.Lb_Codigo)
        Me.Painel.Location = New System.Drawing.Point(19, 41)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(678, 372)
        Me.Painel.TabIndex = 2
        '
        'pb_Anexar
        '
        Me.pb_Anexar.Image = CType(resources.GetObject("pb_Anexar.Image"), System.Drawing.Image)
        Me.pb_Anexar.Location = New System.Drawing.Point(629, 31)
        Me.pb_Anexar.Name = "pb_Anexar"
        Me.pb_Anexar.Size = New System.Drawing.Size(32, 32)
        Me.pb_Anexar.TabIndex = 39
        Me.pb_Anexar.TabStop = False
        '
        'tb_Codigo
        '
        Me.tb_Codigo.AcceptsReturn = True
        Me.tb_Codigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Codigo.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Codigo.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Codigo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Codigo.Location = New System.Drawing.Point(101, 20)
        Me.tb_Codigo.MaxLength = 6
        Me.tb_Codigo.Name = "tb_Codigo"
        Me.tb_Codigo.Size = New System.Drawing.Size(78, 20)
        Me.tb_Codigo.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Codigo.TabIndex = 0
        Me.tb_Codigo.ThemeName = "Office2016Colorful"
        Me.tb_Codigo.UseBorderColorOnFocus = True
        '
        'TabControl
        '
        Me.TabControl.ActiveTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabControl.BeforeTouchSize = New System.Drawing.Size(634, 278)
        Me.TabControl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TabControl.Controls.Add(Me.TabIdentificacao)
        Me.TabControl.Controls.Add(Me.TabContactos)
        Me.TabControl.Controls.Add(Me.TabPageAdv1)
        Me.TabControl.Location = New System.Drawing.Point(29, 79)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.Size = New System.Drawing.Size(634, 278)
        Me.TabControl.TabIndex = 2
        Me.TabControl.TabStop = False
        Me.TabControl.TabStyle = GetType(Syncfusion.Windows.Forms.Tools.TabRendererOffice2016Colorful)
        Me.TabControl.ThemeName = "TabRendererOffice2016Colorful"
        Me.TabControl.ThemesEnabled = True
        '
        'TabIdentificacao
        '
        Me.TabIdentificacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabIdentificacao.Controls.Add(Me.Descricao_Comercial)
        Me.TabIdentificacao.Controls.Add(Me.Descricao_CodigoPostal)
        Me.TabIdentificacao.Controls.Add(Me.tb_Nif)
        Me.TabIdentificacao.Controls.Add(Me.Label6)
        Me.TabIdentificacao.Controls.Add(Me.bt_ListaComerciais)
        Me.TabIdentificacao.Controls.Add(Me.tb_Comercial)
        Me.TabIdentificacao.Controls.Add(Me.Label3)
        Me.TabIdentificacao.Controls.Add(Me.tb_Password)
        Me.TabIdentificacao.Controls.Add(Me.Label2)
        Me.TabIdentificacao.Controls.Add(Me.tb_Site)
        Me.TabIdentificacao.Controls.Add(Me.Label1)
        Me.TabIdentificacao.Controls.Add(Me.tb_Percentagem)
        Me.TabIdentificacao.Controls.Add(Me.Label26)
        Me.TabIdentificacao.Controls.Add(Me.tb_Email)
        Me.TabIdentificacao.Controls.Add(Me.Label17)
        Me.TabIdentificacao.Controls.Add(Me.tb_Fax)
        Me.TabIdentificacao.Controls.Add(Me.Label16)
        Me.TabIdentificacao.Controls.Add(Me.tb_Movel)
        Me.TabIdentificacao.Controls.Add(Me.Label15)
        Me.TabIdentificacao.Controls.Add(Me.tb_Telefone)
        Me.TabIdentificacao.Controls.Add(Me.Label14)
        Me.TabIdentificacao.Controls.Add(Me.bt_ListaCodigoPostal)
        Me.TabIdentificacao.Controls.Add(Me.Tb_CodigoPostal)
        Me.TabIdentificacao.Controls.Add(Me.Label13)
        Me.TabIdentificacao.Controls.Add(Me.Tb_Localidade)
        Me.TabIdentificacao.Controls.Add(Me.Label12)
        Me.TabIdentificacao.Controls.Add(Me.tb_Morada)
        Me.TabIdentificacao.Controls.Add(Me.Label11)
        Me.TabIdentificacao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabIdentificacao.Image = Nothing
        Me.TabIdentificacao.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabIdentificacao.Location = New System.Drawing.Point(2, 23)
        Me.TabIdentificacao.Name = "TabIdentificacao"
        Me.TabIdentificacao.ShowCloseButton = True
        Me.TabIdentificacao.Size = New System.Drawing.Size(630, 253)
        Me.TabIdentificacao.TabIndex = 5
        Me.TabIdentificacao.Text = "Identificação"
        Me.TabIdentificacao.ThemesEnabled = True
        '
        'Descricao_Comercial
        '
        Me.Descricao_Comercial.Location = New System.Drawing.Point(212, 199)
        Me.Descricao_Comercial.Name = "Descricao_Comercial"
        Me.Descricao_Comercial.Size = New System.Drawing.Size(254, 16)
        Me.Descricao_Comercial.TabIndex = 41
        Me.Descricao_Comercial.Text = "Descricao Comercial"
        '
        'Descricao_CodigoPostal
        '
        Me.Descricao_CodigoPostal.Location = New System.Drawing.Point(212, 68)
        Me.Descricao_CodigoPostal.Name = "Descricao_CodigoPostal"
        Me.Descricao_CodigoPostal.Size = New System.Drawing.Size(254, 16)
        Me.Descricao_CodigoPostal.TabIndex = 40
        Me.Descricao_CodigoPostal.Text = "Descricao Codigo Postal"
        '
        'tb_Nif
        '
        Me.tb_Nif.AcceptsReturn = True
        Me.tb_Nif.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Nif.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Nif.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Nif.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Nif.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Nif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Nif.Location = New System.Drawing.Point(99, 222)
        Me.tb_Nif.MaxLength = 20
        Me.tb_Nif.Name = "tb_Nif"
        Me.tb_Nif.Size = New System.Drawing.Size(91, 20)
        Me.tb_Nif.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Nif.TabIndex = 13
        Me.tb_Nif.ThemeName = "Office2016Colorful"
        Me.tb_Nif.UseBorderColorOnFocus = True
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(7, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 19)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Nif"
        '
        'bt_ListaComerciais
        '
        Me.bt_ListaComerciais.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_ListaComerciais.CausesValidation = False
        Me.bt_ListaComerciais.Location = New System.Drawing.Point(182, 196)
        Me.bt_ListaComerciais.Name = "bt_ListaComerciais"
        Me.bt_ListaComerciais.Size = New System.Drawing.Size(23, 23)
        Me.bt_ListaComerciais.TabIndex = 37
        Me.bt_ListaComerciais.TabStop = False
        Me.bt_ListaComerciais.Text = "..."
        '
        'tb_Comercial
        '
        Me.tb_Comercial.AcceptsReturn = True
        Me.tb_Comercial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Comercial.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Comercial.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Comercial.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Comercial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Comercial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Comercial.Location = New System.Drawing.Point(98, 196)
        Me.tb_Comercial.MaxLength = 8
        Me.tb_Comercial.Name = "tb_Comercial"
        Me.tb_Comercial.Size = New System.Drawing.Size(78, 20)
        Me.tb_Comercial.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Comercial.TabIndex = 12
        Me.tb_Comercial.ThemeName = "Office2016Colorful"
        Me.tb_Comercial.UseBorderColorOnFocus = True
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(6, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 19)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Comercial"
        '
        'tb_Password
        '
        Me.tb_Password.AcceptsReturn = True
        Me.tb_Password.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Password.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Password.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Password.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Password.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Password.Location = New System.Drawing.Point(285, 170)
        Me.tb_Password.MaxLength = 20
        Me.tb_Password.Name = "tb_Password"
        Me.tb_Password.Size = New System.Drawing.Size(91, 20)
        Me.tb_Password.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Password.TabIndex = 11
        Me.tb_Password.ThemeName = "Office2016Colorful"
        Me.tb_Password.UseBorderColorOnFocus = True
        '
        'Label2
        '
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(193, 171)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 19)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Password"
        '
        'tb_Site
        '
        Me.tb_Site.AcceptsReturn = True
        Me.tb_Site.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Site.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Site.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Site.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Site.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Site.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Site.Location = New System.Drawing.Point(99, 145)
        Me.tb_Site.MaxLength = 50
        Me.tb_Site.Name = "tb_Site"
        Me.tb_Site.Size = New System.Drawing.Size(371, 20)
        Me.tb_Site.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Site.TabIndex = 9
        Me.tb_Site.ThemeName = "Office2016Colorful"
        Me.tb_Site.UseBorderColorOnFocus = True
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(7, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 19)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Site"
        '
        'tb_Percentagem
        '
        Me.tb_Percentagem.AccessibilityEnabled = False
        Me.tb_Percentagem.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.tb_Percentagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Percentagem.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_Percentagem.HideTrailingZeros = True
        Me.tb_Percentagem.Location = New System.Drawing.Point(98, 170)
        Me.tb_Percentagem.MaxLength = 5
        Me.tb_Percentagem.MaxValue = 99.99R
        Me.tb_Percentagem.MinValue = 0R
        Me.tb_Percentagem.Name = "tb_Percentagem"
        Me.tb_Percentagem.Size = New System.Drawing.Size(78, 20)
        Me.tb_Percentagem.Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tb_Percentagem.TabIndex = 10
        Me.tb_Percentagem.Text = "0"
        Me.tb_Percentagem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_Percentagem.WordWrap = False
        '
        'Label26
        '
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(6, 171)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(89, 19)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "Percentagem"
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
        Me.tb_Email.Name = "tb_Email"
        Me.tb_Email.Size = New System.Drawing.Size(371, 20)
        Me.tb_Email.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Email.TabIndex = 8
        Me.tb_Email.ThemeName = "Office2016Colorful"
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
        Me.tb_Fax.Name = "tb_Fax"
        Me.tb_Fax.Size = New System.Drawing.Size(91, 20)
        Me.tb_Fax.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Fax.TabIndex = 7
        Me.tb_Fax.ThemeName = "Office2016Colorful"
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
        Me.tb_Movel.Name = "tb_Movel"
        Me.tb_Movel.Size = New System.Drawing.Size(91, 20)
        Me.tb_Movel.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Movel.TabIndex = 6
        Me.tb_Movel.ThemeName = "Office2016Colorful"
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
        Me.tb_Telefone.Name = "tb_Telefone"
        Me.tb_Telefone.Size = New System.Drawing.Size(91, 20)
        Me.tb_Telefone.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Telefone.TabIndex = 5
        Me.tb_Telefone.ThemeName = "Office2016Colorful"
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
        'bt_ListaCodigoPostal
        '
        Me.bt_ListaCodigoPostal.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_ListaCodigoPostal.CausesValidation = False
        Me.bt_ListaCodigoPostal.Location = New System.Drawing.Point(182, 65)
        Me.bt_ListaCodigoPostal.Name = "bt_ListaCodigoPostal"
        Me.bt_ListaCodigoPostal.Size = New System.Drawing.Size(23, 23)
        Me.bt_ListaCodigoPostal.TabIndex = 18
        Me.bt_ListaCodigoPostal.TabStop = False
        Me.bt_ListaCodigoPostal.Text = "..."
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
        Me.Tb_CodigoPostal.Name = "Tb_CodigoPostal"
        Me.Tb_CodigoPostal.Size = New System.Drawing.Size(78, 20)
        Me.Tb_CodigoPostal.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.Tb_CodigoPostal.TabIndex = 4
        Me.Tb_CodigoPostal.ThemeName = "Office2016Colorful"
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
        Me.Tb_Localidade.Name = "Tb_Localidade"
        Me.Tb_Localidade.Size = New System.Drawing.Size(371, 20)
        Me.Tb_Localidade.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.Tb_Localidade.TabIndex = 3
        Me.Tb_Localidade.ThemeName = "Office2016Colorful"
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
        Me.tb_Morada.Name = "tb_Morada"
        Me.tb_Morada.Size = New System.Drawing.Size(371, 20)
        Me.tb_Morada.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Morada.TabIndex = 2
        Me.tb_Morada.ThemeName = "Office2016Colorful"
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
        'TabContactos
        '
        Me.TabContactos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabContactos.Controls.Add(Me.tb_sNif4)
        Me.TabContactos.Controls.Add(Me.tb_sNif3)
        Me.TabContactos.Controls.Add(Me.tb_sNif2)
        Me.TabContactos.Controls.Add(Me.tb_sNif1)
        Me.TabContactos.Controls.Add(Me.Label5)
        Me.TabContactos.Controls.Add(Me.tb_Contactos_Socio4)
        Me.TabContactos.Controls.Add(Me.tb_Contactos_Socio3)
        Me.TabContactos.Controls.Add(Me.tb_Contactos_Socio2)
        Me.TabContactos.Controls.Add(Me.tb_Contactos_Socio1)
        Me.TabContactos.Controls.Add(Me.Label4)
        Me.TabContactos.Controls.Add(Me.tb_Socio4)
        Me.TabContactos.Controls.Add(Me.tb_Socio3)
        Me.TabContactos.Controls.Add(Me.tb_Socio2)
        Me.TabContactos.Controls.Add(Me.tb_Socio1)
        Me.TabContactos.Controls.Add(Me.Label22)
        Me.TabContactos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabContactos.Image = Nothing
        Me.TabContactos.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabContactos.Location = New System.Drawing.Point(2, 23)
        Me.TabContactos.Name = "TabContactos"
        Me.TabContactos.ShowCloseButton = True
        Me.TabContactos.Size = New System.Drawing.Size(630, 253)
        Me.TabContactos.TabIndex = 9
        Me.TabContactos.Text = "Contactos"
        Me.TabContactos.ThemesEnabled = True
        '
        'tb_sNif4
        '
        Me.tb_sNif4.AcceptsReturn = True
        Me.tb_sNif4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_sNif4.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_sNif4.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_sNif4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_sNif4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_sNif4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_sNif4.Location = New System.Drawing.Point(476, 114)
        Me.tb_sNif4.MaxLength = 25
        Me.tb_sNif4.Name = "tb_sNif4"
        Me.tb_sNif4.Size = New System.Drawing.Size(147, 20)
        Me.tb_sNif4.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_sNif4.TabIndex = 25
        Me.tb_sNif4.ThemeName = "Office2016Colorful"
        Me.tb_sNif4.UseBorderColorOnFocus = True
        '
        'tb_sNif3
        '
        Me.tb_sNif3.AcceptsReturn = True
        Me.tb_sNif3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_sNif3.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_sNif3.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_sNif3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_sNif3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_sNif3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_sNif3.Location = New System.Drawing.Point(476, 88)
        Me.tb_sNif3.MaxLength = 25
        Me.tb_sNif3.Name = "tb_sNif3"
        Me.tb_sNif3.Size = New System.Drawing.Size(147, 20)
        Me.tb_sNif3.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_sNif3.TabIndex = 22
        Me.tb_sNif3.ThemeName = "Office2016Colorful"
        Me.tb_sNif3.UseBorderColorOnFocus = True
        '
        'tb_sNif2
        '
        Me.tb_sNif2.AcceptsReturn = True
        Me.tb_sNif2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_sNif2.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_sNif2.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_sNif2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_sNif2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_sNif2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_sNif2.Location = New System.Drawing.Point(476, 62)
        Me.tb_sNif2.MaxLength = 25
        Me.tb_sNif2.Name = "tb_sNif2"
        Me.tb_sNif2.Size = New System.Drawing.Size(147, 20)
        Me.tb_sNif2.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_sNif2.TabIndex = 19
        Me.tb_sNif2.ThemeName = "Office2016Colorful"
        Me.tb_sNif2.UseBorderColorOnFocus = True
        '
        'tb_sNif1
        '
        Me.tb_sNif1.AcceptsReturn = True
        Me.tb_sNif1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_sNif1.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_sNif1.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_sNif1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_sNif1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_sNif1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_sNif1.Location = New System.Drawing.Point(476, 36)
        Me.tb_sNif1.MaxLength = 25
        Me.tb_sNif1.Name = "tb_sNif1"
        Me.tb_sNif1.Size = New System.Drawing.Size(147, 20)
        Me.tb_sNif1.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_sNif1.TabIndex = 16
        Me.tb_sNif1.ThemeName = "Office2016Colorful"
        Me.tb_sNif1.UseBorderColorOnFocus = True
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(476, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(147, 19)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "NIF"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb_Contactos_Socio4
        '
        Me.tb_Contactos_Socio4.AcceptsReturn = True
        Me.tb_Contactos_Socio4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Contactos_Socio4.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Contactos_Socio4.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Contactos_Socio4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Contactos_Socio4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Contactos_Socio4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Contactos_Socio4.Location = New System.Drawing.Point(293, 114)
        Me.tb_Contactos_Socio4.MaxLength = 25
        Me.tb_Contactos_Socio4.Name = "tb_Contactos_Socio4"
        Me.tb_Contactos_Socio4.Size = New System.Drawing.Size(177, 20)
        Me.tb_Contactos_Socio4.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Contactos_Socio4.TabIndex = 24
        Me.tb_Contactos_Socio4.ThemeName = "Office2016Colorful"
        Me.tb_Contactos_Socio4.UseBorderColorOnFocus = True
        '
        'tb_Contactos_Socio3
        '
        Me.tb_Contactos_Socio3.AcceptsReturn = True
        Me.tb_Contactos_Socio3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Contactos_Socio3.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Contactos_Socio3.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Contactos_Socio3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Contactos_Socio3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Contactos_Socio3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Contactos_Socio3.Location = New System.Drawing.Point(293, 88)
        Me.tb_Contactos_Socio3.MaxLength = 25
        Me.tb_Contactos_Socio3.Name = "tb_Contactos_Socio3"
        Me.tb_Contactos_Socio3.Size = New System.Drawing.Size(177, 20)
        Me.tb_Contactos_Socio3.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Contactos_Socio3.TabIndex = 21
        Me.tb_Contactos_Socio3.ThemeName = "Office2016Colorful"
        Me.tb_Contactos_Socio3.UseBorderColorOnFocus = True
        '
        'tb_Contactos_Socio2
        '
        Me.tb_Contactos_Socio2.AcceptsReturn = True
        Me.tb_Contactos_Socio2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Contactos_Socio2.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Contactos_Socio2.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Contactos_Socio2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Contactos_Socio2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Contactos_Socio2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Contactos_Socio2.Location = New System.Drawing.Point(293, 62)
        Me.tb_Contactos_Socio2.MaxLength = 25
        Me.tb_Contactos_Socio2.Name = "tb_Contactos_Socio2"
        Me.tb_Contactos_Socio2.Size = New System.Drawing.Size(177, 20)
        Me.tb_Contactos_Socio2.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Contactos_Socio2.TabIndex = 18
        Me.tb_Contactos_Socio2.ThemeName = "Office2016Colorful"
        Me.tb_Contactos_Socio2.UseBorderColorOnFocus = True
        '
        'tb_Contactos_Socio1
        '
        Me.tb_Contactos_Socio1.AcceptsReturn = True
        Me.tb_Contactos_Socio1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Contactos_Socio1.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Contactos_Socio1.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Contactos_Socio1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Contactos_Socio1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Contactos_Socio1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Contactos_Socio1.Location = New System.Drawing.Point(293, 36)
        Me.tb_Contactos_Socio1.MaxLength = 25
        Me.tb_Contactos_Socio1.Name = "tb_Contactos_Socio1"
        Me.tb_Contactos_Socio1.Size = New System.Drawing.Size(177, 20)
        Me.tb_Contactos_Socio1.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Contactos_Socio1.TabIndex = 15
        Me.tb_Contactos_Socio1.ThemeName = "Office2016Colorful"
        Me.tb_Contactos_Socio1.UseBorderColorOnFocus = True
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(293, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(177, 19)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Contactos"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb_Socio4
        '
        Me.tb_Socio4.AcceptsReturn = True
        Me.tb_Socio4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Socio4.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Socio4.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Socio4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Socio4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Socio4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Socio4.Location = New System.Drawing.Point(12, 114)
        Me.tb_Socio4.MaxLength = 50
        Me.tb_Socio4.Name = "tb_Socio4"
        Me.tb_Socio4.Size = New System.Drawing.Size(275, 20)
        Me.tb_Socio4.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Socio4.TabIndex = 23
        Me.tb_Socio4.ThemeName = "Office2016Colorful"
        Me.tb_Socio4.UseBorderColorOnFocus = True
        '
        'tb_Socio3
        '
        Me.tb_Socio3.AcceptsReturn = True
        Me.tb_Socio3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Socio3.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Socio3.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Socio3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Socio3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Socio3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Socio3.Location = New System.Drawing.Point(12, 88)
        Me.tb_Socio3.MaxLength = 50
        Me.tb_Socio3.Name = "tb_Socio3"
        Me.tb_Socio3.Size = New System.Drawing.Size(275, 20)
        Me.tb_Socio3.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Socio3.TabIndex = 20
        Me.tb_Socio3.ThemeName = "Office2016Colorful"
        Me.tb_Socio3.UseBorderColorOnFocus = True
        '
        'tb_Socio2
        '
        Me.tb_Socio2.AcceptsReturn = True
        Me.tb_Socio2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Socio2.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Socio2.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Socio2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Socio2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Socio2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Socio2.Location = New System.Drawing.Point(12, 62)
        Me.tb_Socio2.MaxLength = 50
        Me.tb_Socio2.Name = "tb_Socio2"
        Me.tb_Socio2.Size = New System.Drawing.Size(275, 20)
        Me.tb_Socio2.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Socio2.TabIndex = 17
        Me.tb_Socio2.ThemeName = "Office2016Colorful"
        Me.tb_Socio2.UseBorderColorOnFocus = True
        '
        'tb_Socio1
        '
        Me.tb_Socio1.AcceptsReturn = True
        Me.tb_Socio1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Socio1.BeforeTouchSize = New System.Drawing.Size(409, 20)
        Me.tb_Socio1.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Socio1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Socio1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Socio1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Socio1.Location = New System.Drawing.Point(12, 36)
        Me.tb_Socio1.MaxLength = 50
        Me.tb_Socio1.Name = "tb_Socio1"
        Me.tb_Socio1.Size = New System.Drawing.Size(275, 20)
        Me.tb_Socio1.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Socio1.TabIndex = 14
        Me.tb_Socio1.ThemeName = "Office2016Colorful"
        Me.tb_Socio1.UseBorderColorOnFocus = True
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(12, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(275, 19)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Socios"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPageAdv1
        '
        Me.TabPageAdv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv1.Controls.Add(Me.cb_MostraAno)
        Me.TabPageAdv1.Controls.Add(Me.grid_Objectivos)
        Me.TabPageAdv1.Controls.Add(Me.bt_AddObjectivos)
        Me.TabPageAdv1.Controls.Add(Me.tb_Valor)
        Me.TabPageAdv1.Controls.Add(Me.cb_meses)
        Me.TabPageAdv1.Controls.Add(Me.cb_Ano)
        Me.TabPageAdv1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabPageAdv1.Image = Nothing
        Me.TabPageAdv1.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabPageAdv1.Location = New System.Drawing.Point(2, 23)
        Me.TabPageAdv1.Name = "TabPageAdv1"
        Me.TabPageAdv1.ShowCloseButton = True
        Me.TabPageAdv1.Size = New System.Drawing.Size(630, 253)
        Me.TabPageAdv1.TabIndex = 10
        Me.TabPageAdv1.Text = "Objectivos"
        Me.TabPageAdv1.ThemesEnabled = True
        '
        'grid_Objectivos
        '
        Me.grid_Objectivos.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.grid_Objectivos.BackColor = System.Drawing.SystemColors.Window
        Me.grid_Objectivos.Location = New System.Drawing.Point(87, 86)
        Me.grid_Objectivos.Name = "grid_Objectivos"
        Me.grid_Objectivos.ShowCurrentCellBorderBehavior = CType(4, Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder)
        Me.grid_Objectivos.Size = New System.Drawing.Size(457, 80)
        Me.grid_Objectivos.TabIndex = 15
        Me.grid_Objectivos.Text = "GridGroupingControl1"
        Me.grid_Objectivos.UseRightToLeftCompatibleTextBox = True
        Me.grid_Objectivos.VersionInfo = "16.4460.0.42"
        '
        'bt_AddObjectivos
        '
        Me.bt_AddObjectivos.Location = New System.Drawing.Point(434, 227)
        Me.bt_AddObjectivos.Name = "bt_AddObjectivos"
        Me.bt_AddObjectivos.Size = New System.Drawing.Size(115, 23)
        Me.bt_AddObjectivos.TabIndex = 13
        Me.bt_AddObjectivos.Text = "Adicionar objectivos"
        Me.bt_AddObjectivos.UseVisualStyleBackColor = True
        '
        'tb_Valor
        '
        Me.tb_Valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Valor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_Valor.Location = New System.Drawing.Point(281, 230)
        Me.tb_Valor.Name = "tb_Valor"
        Me.tb_Valor.Size = New System.Drawing.Size(100, 20)
        Me.tb_Valor.Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tb_Valor.TabIndex = 14
        Me.tb_Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cb_meses
        '
        Me.cb_meses.FormattingEnabled = True
        Me.cb_meses.Location = New System.Drawing.Point(154, 229)
        Me.cb_meses.Name = "cb_meses"
        Me.cb_meses.Size = New System.Drawing.Size(121, 21)
        Me.cb_meses.TabIndex = 12
        '
        'cb_Ano
        '
        Me.cb_Ano.FormattingEnabled = True
        Me.cb_Ano.Location = New System.Drawing.Point(82, 230)
        Me.cb_Ano.Name = "cb_Ano"
        Me.cb_Ano.Size = New System.Drawing.Size(66, 21)
        Me.cb_Ano.TabIndex = 11
        '
        'bt_Lista
        '
        Me.bt_Lista.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista.CausesValidation = False
        Me.bt_Lista.Location = New System.Drawing.Point(187, 20)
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
        Me.tb_Nome.Name = "tb_Nome"
        Me.tb_Nome.Size = New System.Drawing.Size(409, 20)
        Me.tb_Nome.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Nome.TabIndex = 1
        Me.tb_Nome.ThemeName = "Office2016Colorful"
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
        'cb_SituacaoEmpresa
        '
        Me.cb_SituacaoEmpresa.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_SituacaoEmpresa.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_SituacaoEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_SituacaoEmpresa.Location = New System.Drawing.Point(125, 65)
        Me.cb_SituacaoEmpresa.Name = "cb_SituacaoEmpresa"
        Me.cb_SituacaoEmpresa.Size = New System.Drawing.Size(121, 21)
        Me.cb_SituacaoEmpresa.TabIndex = 21
        Me.cb_SituacaoEmpresa.Text = "ComboBoxAdv1"
        '
        'cb_SituacaoProfissional
        '
        Me.cb_SituacaoProfissional.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_SituacaoProfissional.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_SituacaoProfissional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_SituacaoProfissional.Location = New System.Drawing.Point(125, 12)
        Me.cb_SituacaoProfissional.Name = "cb_SituacaoProfissional"
        Me.cb_SituacaoProfissional.Size = New System.Drawing.Size(121, 21)
        Me.cb_SituacaoProfissional.TabIndex = 19
        Me.cb_SituacaoProfissional.Text = "ComboBoxAdv1"
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(377, 466)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 29
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'btAnular
        '
        Me.btAnular.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btAnular.Location = New System.Drawing.Point(287, 466)
        Me.btAnular.Name = "btAnular"
        Me.btAnular.Size = New System.Drawing.Size(75, 23)
        Me.btAnular.TabIndex = 28
        Me.btAnular.Text = "&Anular"
        Me.btAnular.UseVisualStyleBackColor = True
        '
        'btCancelar
        '
        Me.btCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btCancelar.Location = New System.Drawing.Point(206, 466)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btCancelar.TabIndex = 27
        Me.btCancelar.Text = "Ca&ncelar"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'BtConfirmar
        '
        Me.BtConfirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtConfirmar.Location = New System.Drawing.Point(125, 466)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(75, 23)
        Me.BtConfirmar.TabIndex = 26
        Me.BtConfirmar.Text = "&Confirmar"
        Me.BtConfirmar.UseVisualStyleBackColor = True
        '
        'GestorErros
        '
        Me.GestorErros.ContainerControl = Me
        '
        'cb_MostraAno
        '
        Me.cb_MostraAno.FormattingEnabled = True
        Me.cb_MostraAno.Location = New System.Drawing.Point(3, 3)
        Me.cb_MostraAno.Name = "cb_MostraAno"
        Me.cb_MostraAno.Size = New System.Drawing.Size(121, 21)
        Me.cb_MostraAno.TabIndex = 16
        '
        'FrmAgentes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 492)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.btAnular)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.Painel)
        Me.Controls.Add(Me.Ribbon)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Name = "FrmAgentes"
        Me.Padding = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.ShowApplicationIcon = False
        Me.Text = "Form2"
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        CType(Me.pb_Anexar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabIdentificacao.ResumeLayout(False)
        Me.TabIdentificacao.PerformLayout()
        CType(Me.tb_Nif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Comercial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Password, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Site, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Email, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Fax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Movel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Telefone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tb_CodigoPostal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tb_Localidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Morada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabContactos.ResumeLayout(False)
        Me.TabContactos.PerformLayout()
        CType(Me.tb_sNif4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_sNif3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_sNif2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_sNif1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Contactos_Socio4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Contactos_Socio3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Contactos_Socio2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Contactos_Socio1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Socio4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Socio3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Socio2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Socio1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageAdv1.ResumeLayout(False)
        Me.TabPageAdv1.PerformLayout()
        CType(Me.grid_Objectivos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Nome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_SituacaoEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_SituacaoProfissional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GestorErros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ribbon As Syncfusion.Windows.Forms.Tools.RibbonControlAdv
    Friend WithEvents Painel As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents TabControl As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabIdentificacao As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents tb_Percentagem As Syncfusion.WinForms.Input.SfNumericTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents tb_Email As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tb_Fax As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tb_Movel As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tb_Telefone As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents bt_ListaCodigoPostal As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents Tb_CodigoPostal As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Tb_Localidade As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tb_Morada As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabContactos As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents tb_Socio1 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cb_SituacaoEmpresa As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents cb_SituacaoProfissional As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents bt_Lista As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents tb_Nome As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_Nome As System.Windows.Forms.Label
    Friend WithEvents Lb_Codigo As System.Windows.Forms.Label
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents btAnular As System.Windows.Forms.Button
    Friend WithEvents btCancelar As System.Windows.Forms.Button
    Friend WithEvents BtConfirmar As System.Windows.Forms.Button
    Friend WithEvents tb_Codigo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Site As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_Password As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bt_ListaComerciais As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents tb_Comercial As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_Contactos_Socio4 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Contactos_Socio3 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Contactos_Socio2 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Contactos_Socio1 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tb_Socio4 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Socio3 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Socio2 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Nif As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tb_sNif4 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_sNif3 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_sNif2 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_sNif1 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Descricao_CodigoPostal As System.Windows.Forms.Label
    Friend WithEvents Descricao_Comercial As System.Windows.Forms.Label
    Friend WithEvents GestorErros As System.Windows.Forms.ErrorProvider
    Friend WithEvents TabPageAdv1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents grid_Objectivos As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents bt_AddObjectivos As System.Windows.Forms.Button
    Friend WithEvents tb_Valor As Syncfusion.WinForms.Input.SfNumericTextBox
    Friend WithEvents cb_meses As System.Windows.Forms.ComboBox
    Friend WithEvents cb_Ano As System.Windows.Forms.ComboBox
    Friend WithEvents pb_Anexar As System.Windows.Forms.PictureBox
    Friend WithEvents cb_MostraAno As System.Windows.Forms.ComboBox
End Class
