<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmComerciais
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
        Me.Ribbon = New Syncfusion.Windows.Forms.Tools.RibbonControlAdv()
        Me.Painel = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.bt_Lista = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.tb_Nome = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Codigo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Email = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cb_Inactivo = New System.Windows.Forms.CheckBox()
        Me.lb_Nome = New System.Windows.Forms.Label()
        Me.Lb_Codigo = New System.Windows.Forms.Label()
        Me.lb_Email = New System.Windows.Forms.Label()
        Me.lb_Objectivos = New System.Windows.Forms.Label()
        Me.cb_MostraAno = New System.Windows.Forms.ComboBox()
        Me.grid_Objectivos = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.cb_Ano = New System.Windows.Forms.ComboBox()
        Me.cb_meses = New System.Windows.Forms.ComboBox()
        Me.tb_Valor = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.bt_AddObjectivos = New System.Windows.Forms.Button()
        Me.btSair = New System.Windows.Forms.Button()
        Me.btAnular = New System.Windows.Forms.Button()
        Me.btCancelar = New System.Windows.Forms.Button()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        CType(Me.tb_Nome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Email, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid_Objectivos, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Ribbon.ShowContextMenu = False
        Me.Ribbon.ShowRibbonDisplayOptionButton = False
        Me.Ribbon.Size = New System.Drawing.Size(558, 35)
        Me.Ribbon.SystemText.QuickAccessDialogDropDownName = "Start menu"
        Me.Ribbon.SystemText.RenameDisplayLabelText = "&Display Name:"
        Me.Ribbon.TabIndex = 0
        Me.Ribbon.Text = "RibbonControlAdv1"
        Me.Ribbon.TitleColor = System.Drawing.Color.Black
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.bt_Lista)
        Me.Painel.Controls.Add(Me.tb_Nome)
        Me.Painel.Controls.Add(Me.tb_Codigo)
        Me.Painel.Controls.Add(Me.tb_Email)
        Me.Painel.Controls.Add(Me.cb_Inactivo)
        Me.Painel.Controls.Add(Me.lb_Nome)
        Me.Painel.Controls.Add(Me.Lb_Codigo)
        Me.Painel.Controls.Add(Me.lb_Email)
        Me.Painel.Controls.Add(Me.lb_Objectivos)
        Me.Painel.Controls.Add(Me.cb_MostraAno)
        Me.Painel.Controls.Add(Me.grid_Objectivos)
        Me.Painel.Controls.Add(Me.cb_Ano)
        Me.Painel.Controls.Add(Me.cb_meses)
        Me.Painel.Controls.Add(Me.tb_Valor)
        Me.Painel.Controls.Add(Me.bt_AddObjectivos)
        Me.Painel.Location = New System.Drawing.Point(10, 45)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(540, 338)
        Me.Painel.TabIndex = 2
        '
        'bt_Lista
        '
        Me.bt_Lista.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista.CausesValidation = False
        Me.bt_Lista.IsBackStageButton = False
        Me.bt_Lista.Location = New System.Drawing.Point(185, 17)
        Me.bt_Lista.Name = "bt_Lista"
        Me.bt_Lista.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista.TabIndex = 20
        Me.bt_Lista.TabStop = False
        Me.bt_Lista.Text = "..."
        '
        'tb_Nome
        '
        Me.tb_Nome.AcceptsReturn = True
        Me.tb_Nome.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Nome.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Nome.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Nome.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Nome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Nome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Nome.Location = New System.Drawing.Point(100, 43)
        Me.tb_Nome.MaxLength = 100
        Me.tb_Nome.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Nome.Name = "tb_Nome"
        Me.tb_Nome.Size = New System.Drawing.Size(409, 20)
        Me.tb_Nome.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_Nome.TabIndex = 1
        Me.tb_Nome.UseBorderColorOnFocus = True
        '
        'tb_Codigo
        '
        Me.tb_Codigo.AcceptsReturn = True
        Me.tb_Codigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Codigo.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Codigo.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Codigo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Codigo.Location = New System.Drawing.Point(100, 17)
        Me.tb_Codigo.MaxLength = 20
        Me.tb_Codigo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Codigo.Name = "tb_Codigo"
        Me.tb_Codigo.Size = New System.Drawing.Size(78, 20)
        Me.tb_Codigo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_Codigo.TabIndex = 0
        Me.tb_Codigo.UseBorderColorOnFocus = True
        '
        'tb_Email
        '
        Me.tb_Email.AcceptsReturn = True
        Me.tb_Email.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Email.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Email.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Email.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Email.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Email.Location = New System.Drawing.Point(100, 69)
        Me.tb_Email.MaxLength = 100
        Me.tb_Email.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Email.Name = "tb_Email"
        Me.tb_Email.Size = New System.Drawing.Size(409, 20)
        Me.tb_Email.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_Email.TabIndex = 2
        Me.tb_Email.UseBorderColorOnFocus = True
        '
        'cb_Inactivo
        '
        Me.cb_Inactivo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_Inactivo.Location = New System.Drawing.Point(100, 95)
        Me.cb_Inactivo.Name = "cb_Inactivo"
        Me.cb_Inactivo.Size = New System.Drawing.Size(150, 19)
        Me.cb_Inactivo.TabIndex = 3
        Me.cb_Inactivo.Text = "Inactivo"
        Me.cb_Inactivo.UseVisualStyleBackColor = True
        '
        'lb_Nome
        '
        Me.lb_Nome.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Nome.Location = New System.Drawing.Point(26, 44)
        Me.lb_Nome.Name = "lb_Nome"
        Me.lb_Nome.Size = New System.Drawing.Size(57, 19)
        Me.lb_Nome.TabIndex = 21
        Me.lb_Nome.Text = "Nome"
        '
        'Lb_Codigo
        '
        Me.Lb_Codigo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Codigo.Location = New System.Drawing.Point(26, 18)
        Me.Lb_Codigo.Name = "Lb_Codigo"
        Me.Lb_Codigo.Size = New System.Drawing.Size(57, 19)
        Me.Lb_Codigo.TabIndex = 22
        Me.Lb_Codigo.Text = "Código"
        '
        'lb_Email
        '
        Me.lb_Email.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Email.Location = New System.Drawing.Point(26, 70)
        Me.lb_Email.Name = "lb_Email"
        Me.lb_Email.Size = New System.Drawing.Size(57, 19)
        Me.lb_Email.TabIndex = 23
        Me.lb_Email.Text = "eMail"
        '
        'lb_Objectivos
        '
        Me.lb_Objectivos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Objectivos.Location = New System.Drawing.Point(26, 126)
        Me.lb_Objectivos.Name = "lb_Objectivos"
        Me.lb_Objectivos.Size = New System.Drawing.Size(70, 19)
        Me.lb_Objectivos.TabIndex = 24
        Me.lb_Objectivos.Text = "Objectivos"
        '
        'cb_MostraAno
        '
        Me.cb_MostraAno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_MostraAno.FormattingEnabled = True
        Me.cb_MostraAno.Location = New System.Drawing.Point(100, 123)
        Me.cb_MostraAno.Name = "cb_MostraAno"
        Me.cb_MostraAno.Size = New System.Drawing.Size(80, 21)
        Me.cb_MostraAno.TabIndex = 4
        '
        'grid_Objectivos
        '
        Me.grid_Objectivos.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.grid_Objectivos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grid_Objectivos.BackColor = System.Drawing.SystemColors.Window
        Me.grid_Objectivos.Location = New System.Drawing.Point(26, 150)
        Me.grid_Objectivos.Name = "grid_Objectivos"
        Me.grid_Objectivos.ShowCurrentCellBorderBehavior = CType(4, Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder)
        Me.grid_Objectivos.Size = New System.Drawing.Size(483, 140)
        Me.grid_Objectivos.TabIndex = 5
        Me.grid_Objectivos.Text = "GridGroupingControl1"
        Me.grid_Objectivos.UseRightToLeftCompatibleTextBox = True
        Me.grid_Objectivos.VersionInfo = "16.4460.0.42"
        '
        'cb_Ano
        '
        Me.cb_Ano.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cb_Ano.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_Ano.FormattingEnabled = True
        Me.cb_Ano.Location = New System.Drawing.Point(26, 300)
        Me.cb_Ano.Name = "cb_Ano"
        Me.cb_Ano.Size = New System.Drawing.Size(66, 21)
        Me.cb_Ano.TabIndex = 6
        '
        'cb_meses
        '
        Me.cb_meses.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cb_meses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_meses.FormattingEnabled = True
        Me.cb_meses.Location = New System.Drawing.Point(98, 300)
        Me.cb_meses.Name = "cb_meses"
        Me.cb_meses.Size = New System.Drawing.Size(121, 21)
        Me.cb_meses.TabIndex = 7
        '
        'tb_Valor
        '
        Me.tb_Valor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tb_Valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Valor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb_Valor.Location = New System.Drawing.Point(225, 300)
        Me.tb_Valor.Name = "tb_Valor"
        Me.tb_Valor.Size = New System.Drawing.Size(100, 20)
        Me.tb_Valor.Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tb_Valor.TabIndex = 8
        Me.tb_Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'bt_AddObjectivos
        '
        Me.bt_AddObjectivos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bt_AddObjectivos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bt_AddObjectivos.Location = New System.Drawing.Point(331, 299)
        Me.bt_AddObjectivos.Name = "bt_AddObjectivos"
        Me.bt_AddObjectivos.Size = New System.Drawing.Size(130, 23)
        Me.bt_AddObjectivos.TabIndex = 9
        Me.bt_AddObjectivos.Text = "Adicionar objectivos"
        Me.bt_AddObjectivos.UseVisualStyleBackColor = True
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(475, 393)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 13
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'btAnular
        '
        Me.btAnular.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btAnular.Location = New System.Drawing.Point(172, 393)
        Me.btAnular.Name = "btAnular"
        Me.btAnular.Size = New System.Drawing.Size(75, 23)
        Me.btAnular.TabIndex = 12
        Me.btAnular.Text = "&Anular"
        Me.btAnular.UseVisualStyleBackColor = True
        '
        'btCancelar
        '
        Me.btCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btCancelar.Location = New System.Drawing.Point(91, 393)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btCancelar.TabIndex = 11
        Me.btCancelar.Text = "Ca&ncelar"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'BtConfirmar
        '
        Me.BtConfirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtConfirmar.Location = New System.Drawing.Point(10, 393)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(75, 23)
        Me.BtConfirmar.TabIndex = 10
        Me.BtConfirmar.Text = "&Confirmar"
        Me.BtConfirmar.UseVisualStyleBackColor = True
        '
        'FrmComerciais
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 426)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.btAnular)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.Painel)
        Me.Controls.Add(Me.Ribbon)
        Me.KeyPreview = True
        Me.Name = "FrmComerciais"
        Me.Padding = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.ShowApplicationIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comerciais"
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        CType(Me.tb_Nome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Email, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid_Objectivos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ribbon As Syncfusion.Windows.Forms.Tools.RibbonControlAdv
    Friend WithEvents Painel As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents bt_Lista As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents tb_Nome As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Codigo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Email As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents cb_Inactivo As System.Windows.Forms.CheckBox
    Friend WithEvents lb_Nome As System.Windows.Forms.Label
    Friend WithEvents Lb_Codigo As System.Windows.Forms.Label
    Friend WithEvents lb_Email As System.Windows.Forms.Label
    Friend WithEvents lb_Objectivos As System.Windows.Forms.Label
    Friend WithEvents cb_MostraAno As System.Windows.Forms.ComboBox
    Friend WithEvents grid_Objectivos As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents cb_Ano As System.Windows.Forms.ComboBox
    Friend WithEvents cb_meses As System.Windows.Forms.ComboBox
    Friend WithEvents tb_Valor As Syncfusion.WinForms.Input.SfNumericTextBox
    Friend WithEvents bt_AddObjectivos As System.Windows.Forms.Button
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents btAnular As System.Windows.Forms.Button
    Friend WithEvents btCancelar As System.Windows.Forms.Button
    Friend WithEvents BtConfirmar As System.Windows.Forms.Button
End Class
