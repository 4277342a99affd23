<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOld_PainelBordo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOld_PainelBordo))
        Me.Ribbon = New Syncfusion.Windows.Forms.Tools.RibbonControlAdv
        Me.ToolStripTabItem1 = New Syncfusion.Windows.Forms.Tools.ToolStripTabItem
        Me.ToolStripEx1 = New Syncfusion.Windows.Forms.Tools.ToolStripEx
        Me.ToolStripcbMeses = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripcbAnos = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripcbData = New System.Windows.Forms.ToolStripComboBox
        Me.ts_Actualizar = New System.Windows.Forms.ToolStripButton
        Me.gr_1 = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
        Me.gr_2 = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
        Me.gr_3 = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
        Me.gr_4 = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
        Me.gr_5 = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
        Me.gr_6 = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
        Me.Graf_3 = New Syncfusion.Windows.Forms.Chart.ChartControl
        Me.Graf_1 = New Syncfusion.Windows.Forms.Chart.ChartControl
        Me.Graf_2 = New System.Windows.Forms.Panel
        Me.Painel_Valor = New System.Windows.Forms.Panel
        Me.Painel_Quantidade = New System.Windows.Forms.Panel
        Me.lb_Creditos = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lb_Propostas_Valor = New System.Windows.Forms.Label
        Me.lb_Propostas_Quantidade = New System.Windows.Forms.Label
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ribbon.SuspendLayout()
        Me.ToolStripTabItem1.Panel.SuspendLayout()
        Me.ToolStripEx1.SuspendLayout()
        CType(Me.gr_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Graf_2.SuspendLayout()
        Me.Painel_Valor.SuspendLayout()
        Me.Painel_Quantidade.SuspendLayout()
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
        Me.Ribbon.Size = New System.Drawing.Size(868, 125)
        Me.Ribbon.SystemText.QuickAccessDialogDropDownName = "Start menu"
        Me.Ribbon.SystemText.RenameDisplayLabelText = "&Display Name:"
        Me.Ribbon.TabIndex = 0
        Me.Ribbon.Text = "RibbonControlAdv1"
        Me.Ribbon.TitleColor = System.Drawing.Color.Black
        '
        'ToolStripTabItem1
        '
        Me.ToolStripTabItem1.Name = "ToolStripTabItem1"
        '
        'ToolStripTabItem1.Panel
        '
        Me.ToolStripTabItem1.Panel.Controls.Add(Me.ToolStripEx1)
        Me.ToolStripTabItem1.Panel.Name = "RibbonPanel1"
        Me.ToolStripTabItem1.Panel.ScrollPosition = 0
        Me.ToolStripTabItem1.Panel.TabIndex = 2
        Me.ToolStripTabItem1.Panel.Text = "Painel de Bordo"
        Me.ToolStripTabItem1.Position = 0
        Me.ToolStripTabItem1.Size = New System.Drawing.Size(105, 30)
        Me.ToolStripTabItem1.Tag = "1"
        Me.ToolStripTabItem1.Text = "Painel de Bordo"
        '
        'ToolStripEx1
        '
        Me.ToolStripEx1.AutoSize = False
        Me.ToolStripEx1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripEx1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStripEx1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ToolStripEx1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripEx1.Image = Nothing
        Me.ToolStripEx1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripcbMeses, Me.ToolStripcbAnos, Me.ToolStripcbData, Me.ts_Actualizar})
        Me.ToolStripEx1.Location = New System.Drawing.Point(0, 1)
        Me.ToolStripEx1.Name = "ToolStripEx1"
        Me.ToolStripEx1.Office12Mode = False
        Me.ToolStripEx1.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStripEx1.Size = New System.Drawing.Size(471, 59)
        Me.ToolStripEx1.TabIndex = 0
        '
        'ToolStripcbMeses
        '
        Me.ToolStripcbMeses.Name = "ToolStripcbMeses"
        Me.ToolStripcbMeses.Size = New System.Drawing.Size(121, 45)
        '
        'ToolStripcbAnos
        '
        Me.ToolStripcbAnos.Name = "ToolStripcbAnos"
        Me.ToolStripcbAnos.Size = New System.Drawing.Size(121, 45)
        '
        'ToolStripcbData
        '
        Me.ToolStripcbData.Name = "ToolStripcbData"
        Me.ToolStripcbData.Size = New System.Drawing.Size(121, 45)
        '
        'ts_Actualizar
        '
        Me.ts_Actualizar.Image = CType(resources.GetObject("ts_Actualizar.Image"), System.Drawing.Image)
        Me.ts_Actualizar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ts_Actualizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_Actualizar.Name = "ts_Actualizar"
        Me.ts_Actualizar.Size = New System.Drawing.Size(61, 42)
        Me.ts_Actualizar.Text = "Actualizar"
        Me.ts_Actualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'gr_1
        '
        Me.gr_1.BackColor = System.Drawing.SystemColors.Window
        Me.gr_1.Location = New System.Drawing.Point(21, 151)
        Me.gr_1.Name = "gr_1"
        Me.gr_1.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.VisualStyle
        Me.gr_1.Size = New System.Drawing.Size(130, 80)
        Me.gr_1.TabIndex = 4
        Me.gr_1.Text = "GridGroupingControl1"
        Me.gr_1.UseRightToLeftCompatibleTextBox = True
        Me.gr_1.VersionInfo = "16.4460.0.42"
        '
        'gr_2
        '
        Me.gr_2.BackColor = System.Drawing.SystemColors.Window
        Me.gr_2.Location = New System.Drawing.Point(21, 237)
        Me.gr_2.Name = "gr_2"
        Me.gr_2.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.VisualStyle
        Me.gr_2.Size = New System.Drawing.Size(130, 80)
        Me.gr_2.TabIndex = 5
        Me.gr_2.Text = "GridGroupingControl2"
        Me.gr_2.UseRightToLeftCompatibleTextBox = True
        Me.gr_2.VersionInfo = "16.4460.0.42"
        '
        'gr_3
        '
        Me.gr_3.BackColor = System.Drawing.SystemColors.Window
        Me.gr_3.Location = New System.Drawing.Point(21, 323)
        Me.gr_3.Name = "gr_3"
        Me.gr_3.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.VisualStyle
        Me.gr_3.Size = New System.Drawing.Size(130, 80)
        Me.gr_3.TabIndex = 6
        Me.gr_3.Text = "GridGroupingControl3"
        Me.gr_3.UseRightToLeftCompatibleTextBox = True
        Me.gr_3.VersionInfo = "16.4460.0.42"
        '
        'gr_4
        '
        Me.gr_4.BackColor = System.Drawing.SystemColors.Window
        Me.gr_4.Location = New System.Drawing.Point(342, 151)
        Me.gr_4.Name = "gr_4"
        Me.gr_4.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.VisualStyle
        Me.gr_4.Size = New System.Drawing.Size(130, 80)
        Me.gr_4.TabIndex = 7
        Me.gr_4.Text = "GridGroupingControl4"
        Me.gr_4.UseRightToLeftCompatibleTextBox = True
        Me.gr_4.VersionInfo = "16.4460.0.42"
        '
        'gr_5
        '
        Me.gr_5.BackColor = System.Drawing.SystemColors.Window
        Me.gr_5.Location = New System.Drawing.Point(342, 237)
        Me.gr_5.Name = "gr_5"
        Me.gr_5.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.VisualStyle
        Me.gr_5.Size = New System.Drawing.Size(130, 80)
        Me.gr_5.TabIndex = 8
        Me.gr_5.Text = "GridGroupingControl5"
        Me.gr_5.UseRightToLeftCompatibleTextBox = True
        Me.gr_5.VersionInfo = "16.4460.0.42"
        '
        'gr_6
        '
        Me.gr_6.BackColor = System.Drawing.SystemColors.Window
        Me.gr_6.Location = New System.Drawing.Point(342, 323)
        Me.gr_6.Name = "gr_6"
        Me.gr_6.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.VisualStyle
        Me.gr_6.Size = New System.Drawing.Size(130, 80)
        Me.gr_6.TabIndex = 9
        Me.gr_6.Text = "GridGroupingControl6"
        Me.gr_6.UseRightToLeftCompatibleTextBox = True
        Me.gr_6.VersionInfo = "16.4460.0.42"
        '
        'Graf_3
        '
        Me.Graf_3.ChartArea.CursorLocation = New System.Drawing.Point(0, 0)
        Me.Graf_3.ChartArea.CursorReDraw = False
        Me.Graf_3.DataSourceName = "[none]"
        Me.Graf_3.IsWindowLess = False
        Me.Graf_3.Legend.Location = New System.Drawing.Point(72, 46)
        Me.Graf_3.Localize = Nothing
        Me.Graf_3.Location = New System.Drawing.Point(168, 328)
        Me.Graf_3.Name = "Graf_3"
        Me.Graf_3.PrimaryXAxis.LogLabelsDisplayMode = Syncfusion.Windows.Forms.Chart.LogLabelsDisplayMode.Default
        Me.Graf_3.PrimaryXAxis.Margin = True
        Me.Graf_3.PrimaryYAxis.LogLabelsDisplayMode = Syncfusion.Windows.Forms.Chart.LogLabelsDisplayMode.Default
        Me.Graf_3.PrimaryYAxis.Margin = True
        Me.Graf_3.Size = New System.Drawing.Size(118, 75)
        Me.Graf_3.TabIndex = 10
        Me.Graf_3.Text = "ChartControl1"
        Me.Graf_3.Title.Name = "Default"
        Me.Graf_3.Titles.Add(Me.Graf_3.Title)
        Me.Graf_3.VisualTheme = ""
        '
        'Graf_1
        '
        Me.Graf_1.ChartArea.CursorLocation = New System.Drawing.Point(0, 0)
        Me.Graf_1.ChartArea.CursorReDraw = False
        Me.Graf_1.DataSourceName = "[none]"
        Me.Graf_1.IsWindowLess = False
        Me.Graf_1.Legend.Location = New System.Drawing.Point(72, 41)
        Me.Graf_1.Localize = Nothing
        Me.Graf_1.Location = New System.Drawing.Point(168, 151)
        Me.Graf_1.Name = "Graf_1"
        Me.Graf_1.PrimaryXAxis.LogLabelsDisplayMode = Syncfusion.Windows.Forms.Chart.LogLabelsDisplayMode.Default
        Me.Graf_1.PrimaryXAxis.Margin = True
        Me.Graf_1.PrimaryYAxis.LogLabelsDisplayMode = Syncfusion.Windows.Forms.Chart.LogLabelsDisplayMode.Default
        Me.Graf_1.PrimaryYAxis.Margin = True
        Me.Graf_1.Size = New System.Drawing.Size(118, 70)
        Me.Graf_1.TabIndex = 11
        Me.Graf_1.Text = "ChartControl1"
        Me.Graf_1.Title.Name = "Default"
        Me.Graf_1.Titles.Add(Me.Graf_1.Title)
        Me.Graf_1.VisualTheme = ""
        '
        'Graf_2
        '
        Me.Graf_2.BackColor = System.Drawing.Color.White
        Me.Graf_2.Controls.Add(Me.Painel_Quantidade)
        Me.Graf_2.Controls.Add(Me.Painel_Valor)
        Me.Graf_2.Location = New System.Drawing.Point(478, 131)
        Me.Graf_2.Name = "Graf_2"
        Me.Graf_2.Size = New System.Drawing.Size(384, 328)
        Me.Graf_2.TabIndex = 12
        '
        'Painel_Valor
        '
        Me.Painel_Valor.BackColor = System.Drawing.Color.Blue
        Me.Painel_Valor.Controls.Add(Me.lb_Propostas_Valor)
        Me.Painel_Valor.Controls.Add(Me.lb_Creditos)
        Me.Painel_Valor.Location = New System.Drawing.Point(18, 22)
        Me.Painel_Valor.Name = "Painel_Valor"
        Me.Painel_Valor.Size = New System.Drawing.Size(329, 123)
        Me.Painel_Valor.TabIndex = 0
        '
        'Painel_Quantidade
        '
        Me.Painel_Quantidade.BackColor = System.Drawing.Color.Blue
        Me.Painel_Quantidade.Controls.Add(Me.lb_Propostas_Quantidade)
        Me.Painel_Quantidade.Controls.Add(Me.Label1)
        Me.Painel_Quantidade.Location = New System.Drawing.Point(18, 163)
        Me.Painel_Quantidade.Name = "Painel_Quantidade"
        Me.Painel_Quantidade.Size = New System.Drawing.Size(342, 128)
        Me.Painel_Quantidade.TabIndex = 1
        '
        'lb_Creditos
        '
        Me.lb_Creditos.AutoSize = True
        Me.lb_Creditos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Creditos.ForeColor = System.Drawing.Color.White
        Me.lb_Creditos.Location = New System.Drawing.Point(17, 14)
        Me.lb_Creditos.Name = "lb_Creditos"
        Me.lb_Creditos.Size = New System.Drawing.Size(81, 20)
        Me.lb_Creditos.TabIndex = 0
        Me.lb_Creditos.Text = "Créditos:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(17, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Propostas:"
        '
        'lb_Propostas_Valor
        '
        Me.lb_Propostas_Valor.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Propostas_Valor.ForeColor = System.Drawing.Color.White
        Me.lb_Propostas_Valor.Location = New System.Drawing.Point(243, 38)
        Me.lb_Propostas_Valor.Name = "lb_Propostas_Valor"
        Me.lb_Propostas_Valor.Size = New System.Drawing.Size(80, 40)
        Me.lb_Propostas_Valor.TabIndex = 1
        Me.lb_Propostas_Valor.Text = "Label2"
        Me.lb_Propostas_Valor.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lb_Propostas_Quantidade
        '
        Me.lb_Propostas_Quantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Propostas_Quantidade.ForeColor = System.Drawing.Color.White
        Me.lb_Propostas_Quantidade.Location = New System.Drawing.Point(243, 85)
        Me.lb_Propostas_Quantidade.Name = "lb_Propostas_Quantidade"
        Me.lb_Propostas_Quantidade.Size = New System.Drawing.Size(80, 40)
        Me.lb_Propostas_Quantidade.TabIndex = 2
        Me.lb_Propostas_Quantidade.Text = "Label2"
        Me.lb_Propostas_Quantidade.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'frmPainelBordo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(866, 551)
        Me.Controls.Add(Me.Graf_2)
        Me.Controls.Add(Me.Graf_1)
        Me.Controls.Add(Me.Graf_3)
        Me.Controls.Add(Me.gr_6)
        Me.Controls.Add(Me.gr_5)
        Me.Controls.Add(Me.gr_4)
        Me.Controls.Add(Me.gr_3)
        Me.Controls.Add(Me.gr_2)
        Me.Controls.Add(Me.gr_1)
        Me.Controls.Add(Me.Ribbon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPainelBordo"
        Me.Padding = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.ShowInTaskbar = False
        Me.Text = "Painel de Bordo - Data Hoje"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ribbon.ResumeLayout(False)
        Me.Ribbon.PerformLayout()
        Me.ToolStripTabItem1.Panel.ResumeLayout(False)
        Me.ToolStripEx1.ResumeLayout(False)
        Me.ToolStripEx1.PerformLayout()
        CType(Me.gr_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Graf_2.ResumeLayout(False)
        Me.Painel_Valor.ResumeLayout(False)
        Me.Painel_Valor.PerformLayout()
        Me.Painel_Quantidade.ResumeLayout(False)
        Me.Painel_Quantidade.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ribbon As Syncfusion.Windows.Forms.Tools.RibbonControlAdv
    Friend WithEvents ToolStripTabItem1 As Syncfusion.Windows.Forms.Tools.ToolStripTabItem
    Friend WithEvents ToolStripEx1 As Syncfusion.Windows.Forms.Tools.ToolStripEx
    Friend WithEvents ToolStripcbMeses As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripcbAnos As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripcbData As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ts_Actualizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents gr_1 As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_2 As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_3 As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_4 As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_5 As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_6 As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents Graf_3 As Syncfusion.Windows.Forms.Chart.ChartControl
    Friend WithEvents Graf_1 As Syncfusion.Windows.Forms.Chart.ChartControl
    Friend WithEvents Graf_2 As System.Windows.Forms.Panel
    Friend WithEvents Painel_Quantidade As System.Windows.Forms.Panel
    Friend WithEvents Painel_Valor As System.Windows.Forms.Panel
    Friend WithEvents lb_Propostas_Quantidade As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb_Propostas_Valor As System.Windows.Forms.Label
    Friend WithEvents lb_Creditos As System.Windows.Forms.Label
End Class
