<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmUtilizadores
    Inherits Syncfusion.Windows.Forms.Tools.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUtilizadores))
        Me.Ribbon = New Syncfusion.Windows.Forms.Tools.RibbonControlAdv()
        Me.Painel = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.cb_Inactivo = New System.Windows.Forms.CheckBox()
        Me.bt_Lista = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.cb_Nivel = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.tb_password = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Nome = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Codigo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_Acesso = New System.Windows.Forms.Label()
        Me.lb_Nivel = New System.Windows.Forms.Label()
        Me.lb_Password = New System.Windows.Forms.Label()
        Me.lb_Nome = New System.Windows.Forms.Label()
        Me.Lb_Codigo = New System.Windows.Forms.Label()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        Me.btCancelar = New System.Windows.Forms.Button()
        Me.btAnular = New System.Windows.Forms.Button()
        Me.btSair = New System.Windows.Forms.Button()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_Nivel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_password, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Nome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Ribbon
        '
        Me.Ribbon.CaptionFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ribbon.DefaultMinimumSize = True
        Me.Ribbon.Dock = Syncfusion.Windows.Forms.Tools.DockStyleEx.Top
        Me.Ribbon.EnableRibbonCustomization = False
        Me.Ribbon.EnableRibbonStateAccelerator = False
        resources.ApplyResources(Me.Ribbon, "Ribbon")
        Me.Ribbon.MenuButtonFont = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Ribbon.MenuButtonText = ""
        Me.Ribbon.MenuButtonWidth = 56
        Me.Ribbon.MenuColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.OfficeColorScheme = CType(1, Syncfusion.Windows.Forms.Tools.ToolStripEx.ColorScheme)
        '
        '
        '
        Me.Ribbon.OfficeMenu.Name = "OfficeMenu"
        Me.Ribbon.OfficeMenu.ShowItemToolTips = True
        resources.ApplyResources(Me.Ribbon.OfficeMenu, "Ribbon.OfficeMenu")
        Me.Ribbon.QuickPanelImageLayout = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ribbon.RibbonHeaderImage = Syncfusion.Windows.Forms.Tools.RibbonHeaderImage.None
        Me.Ribbon.RibbonStyle = Syncfusion.Windows.Forms.Tools.RibbonStyle.Office2016
        Me.Ribbon.SelectedTab = Nothing
        Me.Ribbon.ShowContextMenu = False
        Me.Ribbon.ShowLauncher = False
        Me.Ribbon.ShowRibbonDisplayOptionButton = False
        Me.Ribbon.SystemText.QuickAccessDialogDropDownName = "Start menu"
        Me.Ribbon.SystemText.RenameDisplayLabelText = "&Display Name:"
        Me.Ribbon.TitleColor = System.Drawing.Color.Black
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.DataGrid)
        Me.Painel.Controls.Add(Me.cb_Inactivo)
        Me.Painel.Controls.Add(Me.bt_Lista)
        Me.Painel.Controls.Add(Me.cb_Nivel)
        Me.Painel.Controls.Add(Me.tb_password)
        Me.Painel.Controls.Add(Me.tb_Nome)
        Me.Painel.Controls.Add(Me.tb_Codigo)
        Me.Painel.Controls.Add(Me.lb_Acesso)
        Me.Painel.Controls.Add(Me.lb_Nivel)
        Me.Painel.Controls.Add(Me.lb_Password)
        Me.Painel.Controls.Add(Me.lb_Nome)
        Me.Painel.Controls.Add(Me.Lb_Codigo)
        resources.ApplyResources(Me.Painel, "Painel")
        Me.Painel.Name = "Painel"
        '
        'DataGrid
        '
        Me.DataGrid.AllowUserToAddRows = False
        Me.DataGrid.AllowUserToDeleteRows = False
        Me.DataGrid.AllowUserToResizeColumns = False
        Me.DataGrid.AllowUserToResizeRows = False
        Me.DataGrid.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGrid.GridColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DataGrid, "DataGrid")
        Me.DataGrid.MultiSelect = False
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGrid.RowHeadersVisible = False
        Me.ToolTip.SetToolTip(Me.DataGrid, resources.GetString("DataGrid.ToolTip"))
        '
        'cb_Inactivo
        '
        resources.ApplyResources(Me.cb_Inactivo, "cb_Inactivo")
        Me.cb_Inactivo.Name = "cb_Inactivo"
        Me.ToolTip.SetToolTip(Me.cb_Inactivo, resources.GetString("cb_Inactivo.ToolTip"))
        Me.cb_Inactivo.UseVisualStyleBackColor = True
        '
        'bt_Lista
        '
        Me.bt_Lista.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista.CausesValidation = False
        Me.bt_Lista.IsBackStageButton = False
        resources.ApplyResources(Me.bt_Lista, "bt_Lista")
        Me.bt_Lista.Name = "bt_Lista"
        Me.bt_Lista.TabStop = False
        '
        'cb_Nivel
        '
        Me.cb_Nivel.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_Nivel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        resources.ApplyResources(Me.cb_Nivel, "cb_Nivel")
        Me.cb_Nivel.Name = "cb_Nivel"
        Me.ToolTip.SetToolTip(Me.cb_Nivel, resources.GetString("cb_Nivel.ToolTip"))
        '
        'tb_password
        '
        Me.tb_password.AcceptsReturn = True
        Me.tb_password.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_password.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_password.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_password.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_password.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        resources.ApplyResources(Me.tb_password, "tb_password")
        Me.tb_password.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_password.Name = "tb_password"
        Me.tb_password.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.ToolTip.SetToolTip(Me.tb_password, resources.GetString("tb_password.ToolTip"))
        Me.tb_password.UseBorderColorOnFocus = True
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
        resources.ApplyResources(Me.tb_Nome, "tb_Nome")
        Me.tb_Nome.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Nome.Name = "tb_Nome"
        Me.tb_Nome.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.ToolTip.SetToolTip(Me.tb_Nome, resources.GetString("tb_Nome.ToolTip"))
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
        resources.ApplyResources(Me.tb_Codigo, "tb_Codigo")
        Me.tb_Codigo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Codigo.Name = "tb_Codigo"
        Me.tb_Codigo.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.ToolTip.SetToolTip(Me.tb_Codigo, resources.GetString("tb_Codigo.ToolTip"))
        Me.tb_Codigo.UseBorderColorOnFocus = True
        '
        'lb_Acesso
        '
        resources.ApplyResources(Me.lb_Acesso, "lb_Acesso")
        Me.lb_Acesso.Name = "lb_Acesso"
        '
        'lb_Nivel
        '
        resources.ApplyResources(Me.lb_Nivel, "lb_Nivel")
        Me.lb_Nivel.Name = "lb_Nivel"
        '
        'lb_Password
        '
        resources.ApplyResources(Me.lb_Password, "lb_Password")
        Me.lb_Password.Name = "lb_Password"
        '
        'lb_Nome
        '
        resources.ApplyResources(Me.lb_Nome, "lb_Nome")
        Me.lb_Nome.Name = "lb_Nome"
        '
        'Lb_Codigo
        '
        resources.ApplyResources(Me.Lb_Codigo, "Lb_Codigo")
        Me.Lb_Codigo.Name = "Lb_Codigo"
        '
        'BtConfirmar
        '
        resources.ApplyResources(Me.BtConfirmar, "BtConfirmar")
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.UseVisualStyleBackColor = True
        '
        'btCancelar
        '
        resources.ApplyResources(Me.btCancelar, "btCancelar")
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'btAnular
        '
        resources.ApplyResources(Me.btAnular, "btAnular")
        Me.btAnular.Name = "btAnular"
        Me.btAnular.UseVisualStyleBackColor = True
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        resources.ApplyResources(Me.btSair, "btSair")
        Me.btSair.Name = "btSair"
        Me.ToolTip.SetToolTip(Me.btSair, resources.GetString("btSair.ToolTip"))
        Me.btSair.UseVisualStyleBackColor = True
        '
        'ToolTip
        '
        Me.ToolTip.ShowAlways = True
        '
        'frmUtilizadores
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.btAnular)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.Painel)
        Me.Controls.Add(Me.Ribbon)
        Me.KeyPreview = True
        Me.Name = "frmUtilizadores"
        Me.ShowApplicationIcon = False
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_Nivel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_password, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Nome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Ribbon As Syncfusion.Windows.Forms.Tools.RibbonControlAdv
    Friend WithEvents Painel As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents BtConfirmar As Button
    Friend WithEvents btCancelar As Button
    Friend WithEvents btAnular As Button
    Friend WithEvents btSair As Button
    Friend WithEvents lb_Nivel As Label
    Friend WithEvents lb_Password As Label
    Friend WithEvents lb_Nome As Label
    Friend WithEvents Lb_Codigo As Label
    Friend WithEvents lb_Acesso As Label
    Friend WithEvents cb_Nivel As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents tb_password As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Nome As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Codigo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents bt_Lista As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents cb_Inactivo As CheckBox
    Friend WithEvents DataGrid As DataGridView
    Friend WithEvents ToolTip As ToolTip
End Class
