<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPainelBordo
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
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend7 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPainelBordo))
        Me.cb_Mes = New System.Windows.Forms.ComboBox()
        Me.cb_Ano = New System.Windows.Forms.ComboBox()
        Me.btSair = New System.Windows.Forms.Button()
        Me.bt_actualizar = New System.Windows.Forms.Button()
        Me.Tabulador = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.TabSituacaoMensal = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gr_SituacaoMensal = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.Graf_vendasAno = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Graf_vendasPorVendedor = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Painel_1 = New System.Windows.Forms.Panel()
        Me.Painel_Quantidade = New System.Windows.Forms.Panel()
        Me.lb_Propostas_Quantidade = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Painel_Valor = New System.Windows.Forms.Panel()
        Me.lb_Propostas_Valor = New System.Windows.Forms.Label()
        Me.lb_Creditos = New System.Windows.Forms.Label()
        Me.TabAprovacao = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gr_topFinanceiras = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.gr_topAgente = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.gr_TopComercial = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.TabRecusas = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gr_TopRec_Financeiras = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.gr_TopRec_Agente = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.gr_TopRec_Comercial = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.cb_TipoData = New System.Windows.Forms.ComboBox()
        CType(Me.Tabulador, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tabulador.SuspendLayout()
        Me.TabSituacaoMensal.SuspendLayout()
        CType(Me.gr_SituacaoMensal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Graf_vendasAno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Graf_vendasPorVendedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel_1.SuspendLayout()
        Me.Painel_Quantidade.SuspendLayout()
        Me.Painel_Valor.SuspendLayout()
        Me.TabAprovacao.SuspendLayout()
        CType(Me.gr_topFinanceiras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_topAgente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_TopComercial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRecusas.SuspendLayout()
        CType(Me.gr_TopRec_Financeiras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_TopRec_Agente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_TopRec_Comercial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cb_Mes
        '
        Me.cb_Mes.FormattingEnabled = True
        Me.cb_Mes.Location = New System.Drawing.Point(140, 412)
        Me.cb_Mes.Name = "cb_Mes"
        Me.cb_Mes.Size = New System.Drawing.Size(121, 21)
        Me.cb_Mes.TabIndex = 1
        '
        'cb_Ano
        '
        Me.cb_Ano.FormattingEnabled = True
        Me.cb_Ano.Location = New System.Drawing.Point(267, 412)
        Me.cb_Ano.Name = "cb_Ano"
        Me.cb_Ano.Size = New System.Drawing.Size(121, 21)
        Me.cb_Ano.TabIndex = 2
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(713, 415)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 34
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'bt_actualizar
        '
        Me.bt_actualizar.CausesValidation = False
        Me.bt_actualizar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bt_actualizar.Location = New System.Drawing.Point(394, 410)
        Me.bt_actualizar.Name = "bt_actualizar"
        Me.bt_actualizar.Size = New System.Drawing.Size(75, 23)
        Me.bt_actualizar.TabIndex = 35
        Me.bt_actualizar.Text = "Actualizar"
        Me.bt_actualizar.UseVisualStyleBackColor = True
        '
        'Tabulador
        '
        Me.Tabulador.ActiveTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Tabulador.ActiveTabForeColor = System.Drawing.Color.Empty
        Me.Tabulador.BeforeTouchSize = New System.Drawing.Size(775, 335)
        Me.Tabulador.CloseButtonForeColor = System.Drawing.Color.Empty
        Me.Tabulador.CloseButtonHoverForeColor = System.Drawing.Color.Empty
        Me.Tabulador.CloseButtonPressedForeColor = System.Drawing.Color.Empty
        Me.Tabulador.Controls.Add(Me.TabSituacaoMensal)
        Me.Tabulador.Controls.Add(Me.TabAprovacao)
        Me.Tabulador.Controls.Add(Me.TabRecusas)
        Me.Tabulador.InActiveTabForeColor = System.Drawing.Color.Empty
        Me.Tabulador.Location = New System.Drawing.Point(13, 57)
        Me.Tabulador.Name = "Tabulador"
        Me.Tabulador.PersistTabState = True
        Me.Tabulador.SeparatorColor = System.Drawing.SystemColors.ControlDark
        Me.Tabulador.ShowSeparator = False
        Me.Tabulador.Size = New System.Drawing.Size(775, 335)
        Me.Tabulador.TabIndex = 36
        Me.Tabulador.TabStyle = GetType(Syncfusion.Windows.Forms.Tools.TabRendererOffice2016Colorful)
        Me.Tabulador.ThemesEnabled = True
        '
        'TabSituacaoMensal
        '
        Me.TabSituacaoMensal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabSituacaoMensal.Controls.Add(Me.gr_SituacaoMensal)
        Me.TabSituacaoMensal.Controls.Add(Me.Graf_vendasAno)
        Me.TabSituacaoMensal.Controls.Add(Me.Graf_vendasPorVendedor)
        Me.TabSituacaoMensal.Controls.Add(Me.Painel_1)
        Me.TabSituacaoMensal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabSituacaoMensal.Image = Nothing
        Me.TabSituacaoMensal.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabSituacaoMensal.Location = New System.Drawing.Point(3, 24)
        Me.TabSituacaoMensal.Name = "TabSituacaoMensal"
        Me.TabSituacaoMensal.ShowCloseButton = True
        Me.TabSituacaoMensal.Size = New System.Drawing.Size(768, 307)
        Me.TabSituacaoMensal.TabIndex = 1
        Me.TabSituacaoMensal.Text = "Situação Mensal"
        Me.TabSituacaoMensal.ThemesEnabled = True
        '
        'gr_SituacaoMensal
        '
        Me.gr_SituacaoMensal.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gr_SituacaoMensal.BackColor = System.Drawing.SystemColors.Window
        Me.gr_SituacaoMensal.Location = New System.Drawing.Point(31, 39)
        Me.gr_SituacaoMensal.Name = "gr_SituacaoMensal"
        Me.gr_SituacaoMensal.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.GrayWhenLostFocus
        Me.gr_SituacaoMensal.Size = New System.Drawing.Size(130, 80)
        Me.gr_SituacaoMensal.TabIndex = 16
        Me.gr_SituacaoMensal.Text = "GridGroupingControl1"
        Me.gr_SituacaoMensal.UseRightToLeftCompatibleTextBox = True
        Me.gr_SituacaoMensal.VersionInfo = "16.4460.0.42"
        '
        'Graf_vendasAno
        '
        ChartArea7.Name = "ChartArea1"
        Me.Graf_vendasAno.ChartAreas.Add(ChartArea7)
        Legend7.Name = "Legend1"
        Me.Graf_vendasAno.Legends.Add(Legend7)
        Me.Graf_vendasAno.Location = New System.Drawing.Point(218, 180)
        Me.Graf_vendasAno.Name = "Graf_vendasAno"
        Series7.ChartArea = "ChartArea1"
        Series7.Legend = "Legend1"
        Series7.Name = "Series1"
        Me.Graf_vendasAno.Series.Add(Series7)
        Me.Graf_vendasAno.Size = New System.Drawing.Size(131, 78)
        Me.Graf_vendasAno.TabIndex = 15
        Me.Graf_vendasAno.Text = "Chart2"
        '
        'Graf_vendasPorVendedor
        '
        ChartArea8.Name = "ChartArea1"
        Me.Graf_vendasPorVendedor.ChartAreas.Add(ChartArea8)
        Legend8.Name = "Legend1"
        Me.Graf_vendasPorVendedor.Legends.Add(Legend8)
        Me.Graf_vendasPorVendedor.Location = New System.Drawing.Point(209, 63)
        Me.Graf_vendasPorVendedor.Name = "Graf_vendasPorVendedor"
        Series8.ChartArea = "ChartArea1"
        Series8.CustomProperties = "DrawingStyle=Cylinder"
        Series8.Legend = "Legend1"
        Series8.Name = "Series1"
        Me.Graf_vendasPorVendedor.Series.Add(Series8)
        Me.Graf_vendasPorVendedor.Size = New System.Drawing.Size(131, 78)
        Me.Graf_vendasPorVendedor.TabIndex = 14
        Me.Graf_vendasPorVendedor.Text = "Chart1"
        '
        'Painel_1
        '
        Me.Painel_1.BackColor = System.Drawing.Color.White
        Me.Painel_1.Controls.Add(Me.Painel_Quantidade)
        Me.Painel_1.Controls.Add(Me.Painel_Valor)
        Me.Painel_1.Location = New System.Drawing.Point(364, 3)
        Me.Painel_1.Name = "Painel_1"
        Me.Painel_1.Size = New System.Drawing.Size(220, 200)
        Me.Painel_1.TabIndex = 13
        '
        'Painel_Quantidade
        '
        Me.Painel_Quantidade.BackColor = System.Drawing.Color.Blue
        Me.Painel_Quantidade.Controls.Add(Me.lb_Propostas_Quantidade)
        Me.Painel_Quantidade.Controls.Add(Me.Label1)
        Me.Painel_Quantidade.Location = New System.Drawing.Point(10, 100)
        Me.Painel_Quantidade.Name = "Painel_Quantidade"
        Me.Painel_Quantidade.Size = New System.Drawing.Size(200, 80)
        Me.Painel_Quantidade.TabIndex = 1
        '
        'lb_Propostas_Quantidade
        '
        Me.lb_Propostas_Quantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Propostas_Quantidade.ForeColor = System.Drawing.Color.White
        Me.lb_Propostas_Quantidade.Location = New System.Drawing.Point(3, 38)
        Me.lb_Propostas_Quantidade.Name = "lb_Propostas_Quantidade"
        Me.lb_Propostas_Quantidade.Size = New System.Drawing.Size(190, 40)
        Me.lb_Propostas_Quantidade.TabIndex = 2
        Me.lb_Propostas_Quantidade.Text = "Label2"
        Me.lb_Propostas_Quantidade.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Propostas:"
        '
        'Painel_Valor
        '
        Me.Painel_Valor.BackColor = System.Drawing.Color.Blue
        Me.Painel_Valor.Controls.Add(Me.lb_Propostas_Valor)
        Me.Painel_Valor.Controls.Add(Me.lb_Creditos)
        Me.Painel_Valor.Location = New System.Drawing.Point(10, 10)
        Me.Painel_Valor.Name = "Painel_Valor"
        Me.Painel_Valor.Size = New System.Drawing.Size(200, 80)
        Me.Painel_Valor.TabIndex = 0
        '
        'lb_Propostas_Valor
        '
        Me.lb_Propostas_Valor.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Propostas_Valor.ForeColor = System.Drawing.Color.White
        Me.lb_Propostas_Valor.Location = New System.Drawing.Point(3, 38)
        Me.lb_Propostas_Valor.Name = "lb_Propostas_Valor"
        Me.lb_Propostas_Valor.Size = New System.Drawing.Size(190, 40)
        Me.lb_Propostas_Valor.TabIndex = 1
        Me.lb_Propostas_Valor.Text = "Label2"
        Me.lb_Propostas_Valor.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lb_Creditos
        '
        Me.lb_Creditos.AutoSize = True
        Me.lb_Creditos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Creditos.ForeColor = System.Drawing.Color.White
        Me.lb_Creditos.Location = New System.Drawing.Point(10, 10)
        Me.lb_Creditos.Name = "lb_Creditos"
        Me.lb_Creditos.Size = New System.Drawing.Size(81, 20)
        Me.lb_Creditos.TabIndex = 0
        Me.lb_Creditos.Text = "Créditos:"
        '
        'TabAprovacao
        '
        Me.TabAprovacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabAprovacao.Controls.Add(Me.gr_topFinanceiras)
        Me.TabAprovacao.Controls.Add(Me.gr_topAgente)
        Me.TabAprovacao.Controls.Add(Me.gr_TopComercial)
        Me.TabAprovacao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabAprovacao.Image = Nothing
        Me.TabAprovacao.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabAprovacao.Location = New System.Drawing.Point(3, 24)
        Me.TabAprovacao.Name = "TabAprovacao"
        Me.TabAprovacao.ShowCloseButton = True
        Me.TabAprovacao.Size = New System.Drawing.Size(768, 307)
        Me.TabAprovacao.TabIndex = 2
        Me.TabAprovacao.Text = "Top Aprovações"
        Me.TabAprovacao.ThemesEnabled = True
        '
        'gr_topFinanceiras
        '
        Me.gr_topFinanceiras.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gr_topFinanceiras.BackColor = System.Drawing.SystemColors.Window
        Me.gr_topFinanceiras.Location = New System.Drawing.Point(292, 15)
        Me.gr_topFinanceiras.Name = "gr_topFinanceiras"
        Me.gr_topFinanceiras.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.GrayWhenLostFocus
        Me.gr_topFinanceiras.Size = New System.Drawing.Size(130, 80)
        Me.gr_topFinanceiras.TabIndex = 7
        Me.gr_topFinanceiras.Text = "GridGroupingControl1"
        Me.gr_topFinanceiras.UseRightToLeftCompatibleTextBox = True
        Me.gr_topFinanceiras.VersionInfo = "16.4460.0.42"
        '
        'gr_topAgente
        '
        Me.gr_topAgente.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gr_topAgente.BackColor = System.Drawing.SystemColors.Window
        Me.gr_topAgente.Location = New System.Drawing.Point(156, 15)
        Me.gr_topAgente.Name = "gr_topAgente"
        Me.gr_topAgente.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.GrayWhenLostFocus
        Me.gr_topAgente.Size = New System.Drawing.Size(130, 80)
        Me.gr_topAgente.TabIndex = 6
        Me.gr_topAgente.Text = "GridGroupingControl1"
        Me.gr_topAgente.UseRightToLeftCompatibleTextBox = True
        Me.gr_topAgente.VersionInfo = "16.4460.0.42"
        '
        'gr_TopComercial
        '
        Me.gr_TopComercial.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gr_TopComercial.BackColor = System.Drawing.SystemColors.Window
        Me.gr_TopComercial.Location = New System.Drawing.Point(20, 15)
        Me.gr_TopComercial.Name = "gr_TopComercial"
        Me.gr_TopComercial.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.GrayWhenLostFocus
        Me.gr_TopComercial.Size = New System.Drawing.Size(130, 80)
        Me.gr_TopComercial.TabIndex = 5
        Me.gr_TopComercial.Text = "GridGroupingControl1"
        Me.gr_TopComercial.UseRightToLeftCompatibleTextBox = True
        Me.gr_TopComercial.VersionInfo = "16.4460.0.42"
        '
        'TabRecusas
        '
        Me.TabRecusas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabRecusas.Controls.Add(Me.gr_TopRec_Financeiras)
        Me.TabRecusas.Controls.Add(Me.gr_TopRec_Agente)
        Me.TabRecusas.Controls.Add(Me.gr_TopRec_Comercial)
        Me.TabRecusas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.TabRecusas.Image = Nothing
        Me.TabRecusas.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabRecusas.Location = New System.Drawing.Point(3, 24)
        Me.TabRecusas.Name = "TabRecusas"
        Me.TabRecusas.ShowCloseButton = True
        Me.TabRecusas.Size = New System.Drawing.Size(768, 307)
        Me.TabRecusas.TabIndex = 3
        Me.TabRecusas.Text = "Top Recusas"
        Me.TabRecusas.ThemesEnabled = True
        '
        'gr_TopRec_Financeiras
        '
        Me.gr_TopRec_Financeiras.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gr_TopRec_Financeiras.BackColor = System.Drawing.SystemColors.Window
        Me.gr_TopRec_Financeiras.Location = New System.Drawing.Point(387, 98)
        Me.gr_TopRec_Financeiras.Name = "gr_TopRec_Financeiras"
        Me.gr_TopRec_Financeiras.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.GrayWhenLostFocus
        Me.gr_TopRec_Financeiras.Size = New System.Drawing.Size(130, 80)
        Me.gr_TopRec_Financeiras.TabIndex = 11
        Me.gr_TopRec_Financeiras.Text = "gr_RecTopFinanceiras"
        Me.gr_TopRec_Financeiras.UseRightToLeftCompatibleTextBox = True
        Me.gr_TopRec_Financeiras.VersionInfo = "16.4460.0.42"
        '
        'gr_TopRec_Agente
        '
        Me.gr_TopRec_Agente.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gr_TopRec_Agente.BackColor = System.Drawing.SystemColors.Window
        Me.gr_TopRec_Agente.Location = New System.Drawing.Point(251, 98)
        Me.gr_TopRec_Agente.Name = "gr_TopRec_Agente"
        Me.gr_TopRec_Agente.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.GrayWhenLostFocus
        Me.gr_TopRec_Agente.Size = New System.Drawing.Size(130, 80)
        Me.gr_TopRec_Agente.TabIndex = 10
        Me.gr_TopRec_Agente.Text = "gr_RecTopAgente"
        Me.gr_TopRec_Agente.UseRightToLeftCompatibleTextBox = True
        Me.gr_TopRec_Agente.VersionInfo = "16.4460.0.42"
        '
        'gr_TopRec_Comercial
        '
        Me.gr_TopRec_Comercial.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gr_TopRec_Comercial.BackColor = System.Drawing.SystemColors.Window
        Me.gr_TopRec_Comercial.Location = New System.Drawing.Point(115, 98)
        Me.gr_TopRec_Comercial.Name = "gr_TopRec_Comercial"
        Me.gr_TopRec_Comercial.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.GrayWhenLostFocus
        Me.gr_TopRec_Comercial.Size = New System.Drawing.Size(130, 80)
        Me.gr_TopRec_Comercial.TabIndex = 9
        Me.gr_TopRec_Comercial.Text = "gr_RecTopComercial"
        Me.gr_TopRec_Comercial.UseRightToLeftCompatibleTextBox = True
        Me.gr_TopRec_Comercial.VersionInfo = "16.4460.0.42"
        '
        'cb_TipoData
        '
        Me.cb_TipoData.FormattingEnabled = True
        Me.cb_TipoData.Location = New System.Drawing.Point(475, 412)
        Me.cb_TipoData.Name = "cb_TipoData"
        Me.cb_TipoData.Size = New System.Drawing.Size(121, 21)
        Me.cb_TipoData.TabIndex = 37
        '
        'frmPainelBordo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 444)
        Me.Controls.Add(Me.cb_TipoData)
        Me.Controls.Add(Me.Tabulador)
        Me.Controls.Add(Me.bt_actualizar)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.cb_Ano)
        Me.Controls.Add(Me.cb_Mes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPainelBordo"
        Me.Text = "Painel de Bordo"
        CType(Me.Tabulador, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tabulador.ResumeLayout(False)
        Me.TabSituacaoMensal.ResumeLayout(False)
        CType(Me.gr_SituacaoMensal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Graf_vendasAno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Graf_vendasPorVendedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel_1.ResumeLayout(False)
        Me.Painel_Quantidade.ResumeLayout(False)
        Me.Painel_Quantidade.PerformLayout()
        Me.Painel_Valor.ResumeLayout(False)
        Me.Painel_Valor.PerformLayout()
        Me.TabAprovacao.ResumeLayout(False)
        CType(Me.gr_topFinanceiras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_topAgente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_TopComercial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRecusas.ResumeLayout(False)
        CType(Me.gr_TopRec_Financeiras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_TopRec_Agente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_TopRec_Comercial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cb_Mes As System.Windows.Forms.ComboBox
    Friend WithEvents cb_Ano As System.Windows.Forms.ComboBox
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents bt_actualizar As System.Windows.Forms.Button
    Friend WithEvents Tabulador As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabSituacaoMensal As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents TabAprovacao As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents TabRecusas As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents Painel_1 As System.Windows.Forms.Panel
    Friend WithEvents Painel_Quantidade As System.Windows.Forms.Panel
    Friend WithEvents lb_Propostas_Quantidade As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Painel_Valor As System.Windows.Forms.Panel
    Friend WithEvents lb_Propostas_Valor As System.Windows.Forms.Label
    Friend WithEvents lb_Creditos As System.Windows.Forms.Label
    Friend WithEvents Graf_vendasAno As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Graf_vendasPorVendedor As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents gr_SituacaoMensal As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_TopComercial As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_topFinanceiras As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_topAgente As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_TopRec_Financeiras As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_TopRec_Agente As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_TopRec_Comercial As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents cb_TipoData As ComboBox
End Class
