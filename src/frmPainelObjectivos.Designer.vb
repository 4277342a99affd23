<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPainelObjectivos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPainelObjectivos))
        Me.lb_Titulo = New System.Windows.Forms.Label()
        Me.bt_Sair = New System.Windows.Forms.Button()
        Me.p_AnaliseMensal = New System.Windows.Forms.Panel()
        Me.tb_variacao1 = New System.Windows.Forms.TextBox()
        Me.tb_Realizado1 = New System.Windows.Forms.TextBox()
        Me.tb_Objectivo1 = New System.Windows.Forms.TextBox()
        Me.lb_Variacao1 = New System.Windows.Forms.Label()
        Me.lb_realizado1 = New System.Windows.Forms.Label()
        Me.lb_Objectivo1 = New System.Windows.Forms.Label()
        Me.lb_T1 = New System.Windows.Forms.Label()
        Me.p_AnaliseAcumulada = New System.Windows.Forms.Panel()
        Me.tb_variacao2 = New System.Windows.Forms.TextBox()
        Me.tb_realizado2 = New System.Windows.Forms.TextBox()
        Me.tb_objectivo2 = New System.Windows.Forms.TextBox()
        Me.lb_variacao2 = New System.Windows.Forms.Label()
        Me.lb_realizado2 = New System.Windows.Forms.Label()
        Me.lb_objectivo2 = New System.Windows.Forms.Label()
        Me.lb_t2 = New System.Windows.Forms.Label()
        Me.p_AnaliseAnual = New System.Windows.Forms.Panel()
        Me.tb_variacao3 = New System.Windows.Forms.TextBox()
        Me.tb_realizado3 = New System.Windows.Forms.TextBox()
        Me.tb_objectivo3 = New System.Windows.Forms.TextBox()
        Me.Lb_variacao3 = New System.Windows.Forms.Label()
        Me.lb_realizado3 = New System.Windows.Forms.Label()
        Me.lb_objectivo3 = New System.Windows.Forms.Label()
        Me.lb_t3 = New System.Windows.Forms.Label()
        Me.gr_ObjectivosComerciais = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.gr_ObjectivosFinanceiras = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.lb_ObjectivosComerciais = New System.Windows.Forms.Label()
        Me.lb_ObjectivosFinanceiros = New System.Windows.Forms.Label()
        Me.cb_mes = New System.Windows.Forms.ComboBox()
        Me.Cb_ano = New System.Windows.Forms.ComboBox()
        Me.cb_Data = New System.Windows.Forms.ComboBox()
        Me.bt_Actualizar = New System.Windows.Forms.Button()
        Me.p_AnaliseMensal.SuspendLayout()
        Me.p_AnaliseAcumulada.SuspendLayout()
        Me.p_AnaliseAnual.SuspendLayout()
        CType(Me.gr_ObjectivosComerciais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_ObjectivosFinanceiras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lb_Titulo
        '
        Me.lb_Titulo.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lb_Titulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Titulo.ForeColor = System.Drawing.Color.White
        Me.lb_Titulo.Location = New System.Drawing.Point(12, 9)
        Me.lb_Titulo.Name = "lb_Titulo"
        Me.lb_Titulo.Size = New System.Drawing.Size(100, 23)
        Me.lb_Titulo.TabIndex = 0
        Me.lb_Titulo.Text = "Painel de Objectivos"
        Me.lb_Titulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bt_Sair
        '
        Me.bt_Sair.Location = New System.Drawing.Point(695, 411)
        Me.bt_Sair.Name = "bt_Sair"
        Me.bt_Sair.Size = New System.Drawing.Size(75, 23)
        Me.bt_Sair.TabIndex = 1
        Me.bt_Sair.Text = "&Sair"
        Me.bt_Sair.UseVisualStyleBackColor = True
        '
        'p_AnaliseMensal
        '
        Me.p_AnaliseMensal.BackColor = System.Drawing.Color.White
        Me.p_AnaliseMensal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_AnaliseMensal.Controls.Add(Me.tb_variacao1)
        Me.p_AnaliseMensal.Controls.Add(Me.tb_Realizado1)
        Me.p_AnaliseMensal.Controls.Add(Me.tb_Objectivo1)
        Me.p_AnaliseMensal.Controls.Add(Me.lb_Variacao1)
        Me.p_AnaliseMensal.Controls.Add(Me.lb_realizado1)
        Me.p_AnaliseMensal.Controls.Add(Me.lb_Objectivo1)
        Me.p_AnaliseMensal.Controls.Add(Me.lb_T1)
        Me.p_AnaliseMensal.Location = New System.Drawing.Point(46, 35)
        Me.p_AnaliseMensal.Name = "p_AnaliseMensal"
        Me.p_AnaliseMensal.Size = New System.Drawing.Size(200, 100)
        Me.p_AnaliseMensal.TabIndex = 2
        '
        'tb_variacao1
        '
        Me.tb_variacao1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_variacao1.Location = New System.Drawing.Point(95, 63)
        Me.tb_variacao1.Name = "tb_variacao1"
        Me.tb_variacao1.Size = New System.Drawing.Size(100, 20)
        Me.tb_variacao1.TabIndex = 6
        Me.tb_variacao1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Realizado1
        '
        Me.tb_Realizado1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Realizado1.Location = New System.Drawing.Point(95, 41)
        Me.tb_Realizado1.Name = "tb_Realizado1"
        Me.tb_Realizado1.Size = New System.Drawing.Size(100, 20)
        Me.tb_Realizado1.TabIndex = 5
        Me.tb_Realizado1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Objectivo1
        '
        Me.tb_Objectivo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Objectivo1.Location = New System.Drawing.Point(95, 19)
        Me.tb_Objectivo1.Name = "tb_Objectivo1"
        Me.tb_Objectivo1.Size = New System.Drawing.Size(100, 20)
        Me.tb_Objectivo1.TabIndex = 4
        Me.tb_Objectivo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_Variacao1
        '
        Me.lb_Variacao1.Location = New System.Drawing.Point(6, 63)
        Me.lb_Variacao1.Name = "lb_Variacao1"
        Me.lb_Variacao1.Size = New System.Drawing.Size(59, 16)
        Me.lb_Variacao1.TabIndex = 3
        Me.lb_Variacao1.Text = "Variação:"
        '
        'lb_realizado1
        '
        Me.lb_realizado1.Location = New System.Drawing.Point(3, 41)
        Me.lb_realizado1.Name = "lb_realizado1"
        Me.lb_realizado1.Size = New System.Drawing.Size(59, 16)
        Me.lb_realizado1.TabIndex = 2
        Me.lb_realizado1.Text = "Realizado:"
        '
        'lb_Objectivo1
        '
        Me.lb_Objectivo1.Location = New System.Drawing.Point(6, 19)
        Me.lb_Objectivo1.Name = "lb_Objectivo1"
        Me.lb_Objectivo1.Size = New System.Drawing.Size(55, 16)
        Me.lb_Objectivo1.TabIndex = 1
        Me.lb_Objectivo1.Text = "Objectivo:"
        '
        'lb_T1
        '
        Me.lb_T1.BackColor = System.Drawing.Color.Blue
        Me.lb_T1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_T1.ForeColor = System.Drawing.Color.White
        Me.lb_T1.Location = New System.Drawing.Point(3, 0)
        Me.lb_T1.Name = "lb_T1"
        Me.lb_T1.Size = New System.Drawing.Size(162, 15)
        Me.lb_T1.TabIndex = 0
        Me.lb_T1.Text = "Análise Mensal da Empresa"
        Me.lb_T1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p_AnaliseAcumulada
        '
        Me.p_AnaliseAcumulada.BackColor = System.Drawing.Color.White
        Me.p_AnaliseAcumulada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_AnaliseAcumulada.Controls.Add(Me.tb_variacao2)
        Me.p_AnaliseAcumulada.Controls.Add(Me.tb_realizado2)
        Me.p_AnaliseAcumulada.Controls.Add(Me.tb_objectivo2)
        Me.p_AnaliseAcumulada.Controls.Add(Me.lb_variacao2)
        Me.p_AnaliseAcumulada.Controls.Add(Me.lb_realizado2)
        Me.p_AnaliseAcumulada.Controls.Add(Me.lb_objectivo2)
        Me.p_AnaliseAcumulada.Controls.Add(Me.lb_t2)
        Me.p_AnaliseAcumulada.Location = New System.Drawing.Point(297, 35)
        Me.p_AnaliseAcumulada.Name = "p_AnaliseAcumulada"
        Me.p_AnaliseAcumulada.Size = New System.Drawing.Size(200, 100)
        Me.p_AnaliseAcumulada.TabIndex = 3
        '
        'tb_variacao2
        '
        Me.tb_variacao2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_variacao2.Location = New System.Drawing.Point(95, 63)
        Me.tb_variacao2.Name = "tb_variacao2"
        Me.tb_variacao2.Size = New System.Drawing.Size(100, 20)
        Me.tb_variacao2.TabIndex = 9
        Me.tb_variacao2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_realizado2
        '
        Me.tb_realizado2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_realizado2.Location = New System.Drawing.Point(95, 41)
        Me.tb_realizado2.Name = "tb_realizado2"
        Me.tb_realizado2.Size = New System.Drawing.Size(100, 20)
        Me.tb_realizado2.TabIndex = 8
        Me.tb_realizado2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_objectivo2
        '
        Me.tb_objectivo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_objectivo2.Location = New System.Drawing.Point(95, 19)
        Me.tb_objectivo2.Name = "tb_objectivo2"
        Me.tb_objectivo2.Size = New System.Drawing.Size(100, 20)
        Me.tb_objectivo2.TabIndex = 7
        Me.tb_objectivo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_variacao2
        '
        Me.lb_variacao2.Location = New System.Drawing.Point(6, 63)
        Me.lb_variacao2.Name = "lb_variacao2"
        Me.lb_variacao2.Size = New System.Drawing.Size(59, 16)
        Me.lb_variacao2.TabIndex = 4
        Me.lb_variacao2.Text = "Variação:"
        '
        'lb_realizado2
        '
        Me.lb_realizado2.Location = New System.Drawing.Point(3, 41)
        Me.lb_realizado2.Name = "lb_realizado2"
        Me.lb_realizado2.Size = New System.Drawing.Size(59, 16)
        Me.lb_realizado2.TabIndex = 3
        Me.lb_realizado2.Text = "Realizado:"
        '
        'lb_objectivo2
        '
        Me.lb_objectivo2.Location = New System.Drawing.Point(6, 19)
        Me.lb_objectivo2.Name = "lb_objectivo2"
        Me.lb_objectivo2.Size = New System.Drawing.Size(55, 16)
        Me.lb_objectivo2.TabIndex = 2
        Me.lb_objectivo2.Text = "Objectivo:"
        '
        'lb_t2
        '
        Me.lb_t2.BackColor = System.Drawing.Color.Blue
        Me.lb_t2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_t2.ForeColor = System.Drawing.Color.White
        Me.lb_t2.Location = New System.Drawing.Point(0, 0)
        Me.lb_t2.Name = "lb_t2"
        Me.lb_t2.Size = New System.Drawing.Size(137, 15)
        Me.lb_t2.TabIndex = 1
        Me.lb_t2.Text = "Análise Acumulada da Empresa"
        Me.lb_t2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'p_AnaliseAnual
        '
        Me.p_AnaliseAnual.BackColor = System.Drawing.Color.White
        Me.p_AnaliseAnual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_AnaliseAnual.Controls.Add(Me.tb_variacao3)
        Me.p_AnaliseAnual.Controls.Add(Me.tb_realizado3)
        Me.p_AnaliseAnual.Controls.Add(Me.tb_objectivo3)
        Me.p_AnaliseAnual.Controls.Add(Me.Lb_variacao3)
        Me.p_AnaliseAnual.Controls.Add(Me.lb_realizado3)
        Me.p_AnaliseAnual.Controls.Add(Me.lb_objectivo3)
        Me.p_AnaliseAnual.Controls.Add(Me.lb_t3)
        Me.p_AnaliseAnual.Location = New System.Drawing.Point(549, 35)
        Me.p_AnaliseAnual.Name = "p_AnaliseAnual"
        Me.p_AnaliseAnual.Size = New System.Drawing.Size(200, 100)
        Me.p_AnaliseAnual.TabIndex = 4
        '
        'tb_variacao3
        '
        Me.tb_variacao3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_variacao3.Location = New System.Drawing.Point(95, 63)
        Me.tb_variacao3.Name = "tb_variacao3"
        Me.tb_variacao3.Size = New System.Drawing.Size(100, 20)
        Me.tb_variacao3.TabIndex = 9
        Me.tb_variacao3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_realizado3
        '
        Me.tb_realizado3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_realizado3.Location = New System.Drawing.Point(95, 41)
        Me.tb_realizado3.Name = "tb_realizado3"
        Me.tb_realizado3.Size = New System.Drawing.Size(100, 20)
        Me.tb_realizado3.TabIndex = 8
        Me.tb_realizado3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_objectivo3
        '
        Me.tb_objectivo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_objectivo3.Location = New System.Drawing.Point(95, 19)
        Me.tb_objectivo3.Name = "tb_objectivo3"
        Me.tb_objectivo3.Size = New System.Drawing.Size(100, 20)
        Me.tb_objectivo3.TabIndex = 7
        Me.tb_objectivo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lb_variacao3
        '
        Me.Lb_variacao3.Location = New System.Drawing.Point(6, 63)
        Me.Lb_variacao3.Name = "Lb_variacao3"
        Me.Lb_variacao3.Size = New System.Drawing.Size(59, 16)
        Me.Lb_variacao3.TabIndex = 5
        Me.Lb_variacao3.Text = "Variação:"
        '
        'lb_realizado3
        '
        Me.lb_realizado3.Location = New System.Drawing.Point(3, 41)
        Me.lb_realizado3.Name = "lb_realizado3"
        Me.lb_realizado3.Size = New System.Drawing.Size(59, 16)
        Me.lb_realizado3.TabIndex = 4
        Me.lb_realizado3.Text = "Realizado:"
        '
        'lb_objectivo3
        '
        Me.lb_objectivo3.Location = New System.Drawing.Point(6, 19)
        Me.lb_objectivo3.Name = "lb_objectivo3"
        Me.lb_objectivo3.Size = New System.Drawing.Size(55, 16)
        Me.lb_objectivo3.TabIndex = 3
        Me.lb_objectivo3.Text = "Objectivo:"
        '
        'lb_t3
        '
        Me.lb_t3.BackColor = System.Drawing.Color.Blue
        Me.lb_t3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_t3.ForeColor = System.Drawing.Color.White
        Me.lb_t3.Location = New System.Drawing.Point(3, 0)
        Me.lb_t3.Name = "lb_t3"
        Me.lb_t3.Size = New System.Drawing.Size(154, 15)
        Me.lb_t3.TabIndex = 1
        Me.lb_t3.Text = "Análise Anual da Empresa"
        Me.lb_t3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gr_ObjectivosComerciais
        '
        Me.gr_ObjectivosComerciais.AllowedOptimizations = CType(1, Syncfusion.Grouping.EngineOptimizations)
        Me.gr_ObjectivosComerciais.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_ObjectivosComerciais.BackColor = System.Drawing.SystemColors.Window
        Me.gr_ObjectivosComerciais.ChildGroupOptions.ShowCaption = False
        Me.gr_ObjectivosComerciais.ChildGroupOptions.ShowSummaries = False
        Me.gr_ObjectivosComerciais.ColorStyles = CType(11, Syncfusion.Windows.Forms.ColorStyles)
        Me.gr_ObjectivosComerciais.GridOfficeScrollBars = CType(3, Syncfusion.Windows.Forms.OfficeScrollBars)
        Me.gr_ObjectivosComerciais.GridVisualStyles = CType(9, Syncfusion.Windows.Forms.GridVisualStyles)
        Me.gr_ObjectivosComerciais.Location = New System.Drawing.Point(46, 164)
        Me.gr_ObjectivosComerciais.Name = "gr_ObjectivosComerciais"
        Me.gr_ObjectivosComerciais.NestedTableGroupOptions.ShowCaption = False
        Me.gr_ObjectivosComerciais.NestedTableGroupOptions.ShowSummaries = False
        Me.gr_ObjectivosComerciais.ShowCurrentCellBorderBehavior = CType(4, Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder)
        Me.gr_ObjectivosComerciais.Size = New System.Drawing.Size(703, 68)
        Me.gr_ObjectivosComerciais.TabIndex = 5
        Me.gr_ObjectivosComerciais.TableDescriptor.AllowNew = False
        Me.gr_ObjectivosComerciais.TableDescriptor.AllowRemove = False
        Me.gr_ObjectivosComerciais.TableDescriptor.TableOptions.CaptionRowHeight = 32
        Me.gr_ObjectivosComerciais.TableDescriptor.TableOptions.ColumnHeaderRowHeight = 28
        Me.gr_ObjectivosComerciais.TableDescriptor.TableOptions.RecordRowHeight = 28
        Me.gr_ObjectivosComerciais.TableOptions.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_ObjectivosComerciais.TableOptions.SelectionTextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.gr_ObjectivosComerciais.Text = "GridGroupingControl1"
        Me.gr_ObjectivosComerciais.TopLevelGroupOptions.CaptionText = "{TableName}: {RecordCount} Items é este"
        Me.gr_ObjectivosComerciais.UseRightToLeftCompatibleTextBox = True
        Me.gr_ObjectivosComerciais.VersionInfo = "16.2460.0.41"
        '
        'gr_ObjectivosFinanceiras
        '
        Me.gr_ObjectivosFinanceiras.AllowedOptimizations = CType(1, Syncfusion.Grouping.EngineOptimizations)
        Me.gr_ObjectivosFinanceiras.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_ObjectivosFinanceiras.BackColor = System.Drawing.SystemColors.Window
        Me.gr_ObjectivosFinanceiras.ChildGroupOptions.ShowCaption = False
        Me.gr_ObjectivosFinanceiras.ChildGroupOptions.ShowSummaries = False
        Me.gr_ObjectivosFinanceiras.ColorStyles = CType(11, Syncfusion.Windows.Forms.ColorStyles)
        Me.gr_ObjectivosFinanceiras.GridOfficeScrollBars = CType(3, Syncfusion.Windows.Forms.OfficeScrollBars)
        Me.gr_ObjectivosFinanceiras.GridVisualStyles = CType(9, Syncfusion.Windows.Forms.GridVisualStyles)
        Me.gr_ObjectivosFinanceiras.Location = New System.Drawing.Point(46, 278)
        Me.gr_ObjectivosFinanceiras.Name = "gr_ObjectivosFinanceiras"
        Me.gr_ObjectivosFinanceiras.NestedTableGroupOptions.ShowCaption = False
        Me.gr_ObjectivosFinanceiras.NestedTableGroupOptions.ShowSummaries = False
        Me.gr_ObjectivosFinanceiras.ShowCurrentCellBorderBehavior = CType(4, Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder)
        Me.gr_ObjectivosFinanceiras.Size = New System.Drawing.Size(703, 68)
        Me.gr_ObjectivosFinanceiras.TabIndex = 6
        Me.gr_ObjectivosFinanceiras.TableDescriptor.AllowNew = False
        Me.gr_ObjectivosFinanceiras.TableDescriptor.AllowRemove = False
        Me.gr_ObjectivosFinanceiras.TableDescriptor.TableOptions.CaptionRowHeight = 32
        Me.gr_ObjectivosFinanceiras.TableDescriptor.TableOptions.ColumnHeaderRowHeight = 28
        Me.gr_ObjectivosFinanceiras.TableDescriptor.TableOptions.RecordRowHeight = 28
        Me.gr_ObjectivosFinanceiras.TableOptions.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_ObjectivosFinanceiras.TableOptions.SelectionTextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.gr_ObjectivosFinanceiras.Text = "GridGroupingControl1"
        Me.gr_ObjectivosFinanceiras.TopLevelGroupOptions.CaptionText = "{TableName}: {RecordCount} Items é este"
        Me.gr_ObjectivosFinanceiras.UseRightToLeftCompatibleTextBox = True
        Me.gr_ObjectivosFinanceiras.VersionInfo = "16.2460.0.41"
        '
        'lb_ObjectivosComerciais
        '
        Me.lb_ObjectivosComerciais.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lb_ObjectivosComerciais.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_ObjectivosComerciais.ForeColor = System.Drawing.Color.White
        Me.lb_ObjectivosComerciais.Location = New System.Drawing.Point(46, 138)
        Me.lb_ObjectivosComerciais.Name = "lb_ObjectivosComerciais"
        Me.lb_ObjectivosComerciais.Size = New System.Drawing.Size(315, 23)
        Me.lb_ObjectivosComerciais.TabIndex = 7
        Me.lb_ObjectivosComerciais.Text = "Objectivos Comerciais"
        Me.lb_ObjectivosComerciais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_ObjectivosFinanceiros
        '
        Me.lb_ObjectivosFinanceiros.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lb_ObjectivosFinanceiros.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_ObjectivosFinanceiros.ForeColor = System.Drawing.Color.White
        Me.lb_ObjectivosFinanceiros.Location = New System.Drawing.Point(46, 235)
        Me.lb_ObjectivosFinanceiros.Name = "lb_ObjectivosFinanceiros"
        Me.lb_ObjectivosFinanceiros.Size = New System.Drawing.Size(427, 23)
        Me.lb_ObjectivosFinanceiros.TabIndex = 8
        Me.lb_ObjectivosFinanceiros.Text = "Objectivos Financeiras"
        Me.lb_ObjectivosFinanceiros.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cb_mes
        '
        Me.cb_mes.FormattingEnabled = True
        Me.cb_mes.Location = New System.Drawing.Point(173, 413)
        Me.cb_mes.Name = "cb_mes"
        Me.cb_mes.Size = New System.Drawing.Size(121, 21)
        Me.cb_mes.TabIndex = 10
        '
        'Cb_ano
        '
        Me.Cb_ano.FormattingEnabled = True
        Me.Cb_ano.Location = New System.Drawing.Point(300, 415)
        Me.Cb_ano.Name = "Cb_ano"
        Me.Cb_ano.Size = New System.Drawing.Size(121, 21)
        Me.Cb_ano.TabIndex = 11
        '
        'cb_Data
        '
        Me.cb_Data.FormattingEnabled = True
        Me.cb_Data.Location = New System.Drawing.Point(427, 415)
        Me.cb_Data.Name = "cb_Data"
        Me.cb_Data.Size = New System.Drawing.Size(121, 21)
        Me.cb_Data.TabIndex = 12
        '
        'bt_Actualizar
        '
        Me.bt_Actualizar.Location = New System.Drawing.Point(554, 411)
        Me.bt_Actualizar.Name = "bt_Actualizar"
        Me.bt_Actualizar.Size = New System.Drawing.Size(75, 23)
        Me.bt_Actualizar.TabIndex = 13
        Me.bt_Actualizar.Text = "&Actualizar"
        Me.bt_Actualizar.UseVisualStyleBackColor = True
        '
        'frmPainelObjectivos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.bt_Actualizar)
        Me.Controls.Add(Me.cb_Data)
        Me.Controls.Add(Me.Cb_ano)
        Me.Controls.Add(Me.cb_mes)
        Me.Controls.Add(Me.lb_ObjectivosFinanceiros)
        Me.Controls.Add(Me.lb_ObjectivosComerciais)
        Me.Controls.Add(Me.gr_ObjectivosFinanceiras)
        Me.Controls.Add(Me.gr_ObjectivosComerciais)
        Me.Controls.Add(Me.p_AnaliseAnual)
        Me.Controls.Add(Me.p_AnaliseAcumulada)
        Me.Controls.Add(Me.p_AnaliseMensal)
        Me.Controls.Add(Me.bt_Sair)
        Me.Controls.Add(Me.lb_Titulo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmPainelObjectivos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Painel de Objectivos"
        Me.p_AnaliseMensal.ResumeLayout(False)
        Me.p_AnaliseMensal.PerformLayout()
        Me.p_AnaliseAcumulada.ResumeLayout(False)
        Me.p_AnaliseAcumulada.PerformLayout()
        Me.p_AnaliseAnual.ResumeLayout(False)
        Me.p_AnaliseAnual.PerformLayout()
        CType(Me.gr_ObjectivosComerciais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_ObjectivosFinanceiras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bt_Actualizar As System.Windows.Forms.Button
    Friend WithEvents bt_Sair As System.Windows.Forms.Button
    Friend WithEvents Cb_ano As System.Windows.Forms.ComboBox
    Friend WithEvents cb_Data As System.Windows.Forms.ComboBox
    Friend WithEvents cb_mes As System.Windows.Forms.ComboBox
    Friend WithEvents gr_ObjectivosComerciais As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gr_ObjectivosFinanceiras As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents lb_Objectivo1 As System.Windows.Forms.Label
    Friend WithEvents lb_objectivo2 As System.Windows.Forms.Label
    Friend WithEvents lb_objectivo3 As System.Windows.Forms.Label
    Friend WithEvents lb_ObjectivosComerciais As System.Windows.Forms.Label
    Friend WithEvents lb_ObjectivosFinanceiros As System.Windows.Forms.Label
    Friend WithEvents lb_realizado1 As System.Windows.Forms.Label
    Friend WithEvents lb_realizado2 As System.Windows.Forms.Label
    Friend WithEvents lb_realizado3 As System.Windows.Forms.Label
    Friend WithEvents lb_T1 As System.Windows.Forms.Label
    Friend WithEvents lb_t2 As System.Windows.Forms.Label
    Friend WithEvents lb_t3 As System.Windows.Forms.Label
    Friend WithEvents lb_Titulo As System.Windows.Forms.Label
    Friend WithEvents lb_Variacao1 As System.Windows.Forms.Label
    Friend WithEvents lb_variacao2 As System.Windows.Forms.Label
    Friend WithEvents Lb_variacao3 As System.Windows.Forms.Label
    Friend WithEvents p_AnaliseAcumulada As System.Windows.Forms.Panel
    Friend WithEvents p_AnaliseAnual As System.Windows.Forms.Panel
    Friend WithEvents p_AnaliseMensal As System.Windows.Forms.Panel
    Friend WithEvents tb_Objectivo1 As System.Windows.Forms.TextBox
    Friend WithEvents tb_objectivo2 As System.Windows.Forms.TextBox
    Friend WithEvents tb_objectivo3 As System.Windows.Forms.TextBox
    Friend WithEvents tb_Realizado1 As System.Windows.Forms.TextBox
    Friend WithEvents tb_realizado2 As System.Windows.Forms.TextBox
    Friend WithEvents tb_realizado3 As System.Windows.Forms.TextBox
    Friend WithEvents tb_variacao1 As System.Windows.Forms.TextBox
    Friend WithEvents tb_variacao2 As System.Windows.Forms.TextBox
    Friend WithEvents tb_variacao3 As System.Windows.Forms.TextBox
End Class
