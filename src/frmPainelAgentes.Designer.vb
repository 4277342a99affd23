<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPainelAgentes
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
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.tb_Codigo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.bt_Lista = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.Lb_Codigo = New System.Windows.Forms.Label()
        Me.p_Comissoes = New System.Windows.Forms.Panel()
        Me.tb_recusadas = New System.Windows.Forms.TextBox()
        Me.tb_nATR = New System.Windows.Forms.TextBox()
        Me.tb_CreditosConcedidos = New System.Windows.Forms.TextBox()
        Me.tb_ComissoesPagas = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lb_TotalComissoesPagas = New System.Windows.Forms.Label()
        Me.bt_Sair = New System.Windows.Forms.Button()
        Me.gr_Propostas = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.lb_NomeAgente = New System.Windows.Forms.Label()
        Me.Graf = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_Comissoes.SuspendLayout()
        CType(Me.gr_Propostas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Graf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.tb_Codigo.Location = New System.Drawing.Point(105, 10)
        Me.tb_Codigo.MaxLength = 6
        Me.tb_Codigo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Codigo.Name = "tb_Codigo"
        Me.tb_Codigo.Size = New System.Drawing.Size(78, 20)
        Me.tb_Codigo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_Codigo.TabIndex = 0
        Me.tb_Codigo.UseBorderColorOnFocus = True
        '
        'bt_Lista
        '
        Me.bt_Lista.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista.CausesValidation = False
        Me.bt_Lista.IsBackStageButton = False
        Me.bt_Lista.Location = New System.Drawing.Point(189, 9)
        Me.bt_Lista.Name = "bt_Lista"
        Me.bt_Lista.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista.TabIndex = 41
        Me.bt_Lista.TabStop = False
        Me.bt_Lista.Text = "..."
        '
        'Lb_Codigo
        '
        Me.Lb_Codigo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Codigo.Location = New System.Drawing.Point(30, 10)
        Me.Lb_Codigo.Name = "Lb_Codigo"
        Me.Lb_Codigo.Size = New System.Drawing.Size(57, 19)
        Me.Lb_Codigo.TabIndex = 40
        Me.Lb_Codigo.Text = "Código"
        '
        'p_Comissoes
        '
        Me.p_Comissoes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_Comissoes.Controls.Add(Me.tb_recusadas)
        Me.p_Comissoes.Controls.Add(Me.tb_nATR)
        Me.p_Comissoes.Controls.Add(Me.tb_CreditosConcedidos)
        Me.p_Comissoes.Controls.Add(Me.tb_ComissoesPagas)
        Me.p_Comissoes.Controls.Add(Me.Label3)
        Me.p_Comissoes.Controls.Add(Me.Label2)
        Me.p_Comissoes.Controls.Add(Me.Label1)
        Me.p_Comissoes.Controls.Add(Me.lb_TotalComissoesPagas)
        Me.p_Comissoes.Location = New System.Drawing.Point(351, 41)
        Me.p_Comissoes.Name = "p_Comissoes"
        Me.p_Comissoes.Size = New System.Drawing.Size(409, 153)
        Me.p_Comissoes.TabIndex = 2
        '
        'tb_recusadas
        '
        Me.tb_recusadas.BackColor = System.Drawing.Color.White
        Me.tb_recusadas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_recusadas.Enabled = False
        Me.tb_recusadas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_recusadas.Location = New System.Drawing.Point(192, 108)
        Me.tb_recusadas.Name = "tb_recusadas"
        Me.tb_recusadas.Size = New System.Drawing.Size(100, 13)
        Me.tb_recusadas.TabIndex = 7
        Me.tb_recusadas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_nATR
        '
        Me.tb_nATR.BackColor = System.Drawing.Color.White
        Me.tb_nATR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_nATR.Enabled = False
        Me.tb_nATR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_nATR.Location = New System.Drawing.Point(191, 73)
        Me.tb_nATR.Name = "tb_nATR"
        Me.tb_nATR.Size = New System.Drawing.Size(100, 13)
        Me.tb_nATR.TabIndex = 6
        Me.tb_nATR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_CreditosConcedidos
        '
        Me.tb_CreditosConcedidos.BackColor = System.Drawing.Color.White
        Me.tb_CreditosConcedidos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_CreditosConcedidos.Enabled = False
        Me.tb_CreditosConcedidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_CreditosConcedidos.Location = New System.Drawing.Point(192, 38)
        Me.tb_CreditosConcedidos.Name = "tb_CreditosConcedidos"
        Me.tb_CreditosConcedidos.Size = New System.Drawing.Size(100, 13)
        Me.tb_CreditosConcedidos.TabIndex = 5
        Me.tb_CreditosConcedidos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_ComissoesPagas
        '
        Me.tb_ComissoesPagas.BackColor = System.Drawing.Color.White
        Me.tb_ComissoesPagas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_ComissoesPagas.Enabled = False
        Me.tb_ComissoesPagas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_ComissoesPagas.Location = New System.Drawing.Point(191, 3)
        Me.tb_ComissoesPagas.Name = "tb_ComissoesPagas"
        Me.tb_ComissoesPagas.Size = New System.Drawing.Size(100, 13)
        Me.tb_ComissoesPagas.TabIndex = 4
        Me.tb_ComissoesPagas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Propostas Recusadas:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Número de ATR:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Créditos Concedidos:"
        '
        'lb_TotalComissoesPagas
        '
        Me.lb_TotalComissoesPagas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_TotalComissoesPagas.Location = New System.Drawing.Point(5, 5)
        Me.lb_TotalComissoesPagas.Name = "lb_TotalComissoesPagas"
        Me.lb_TotalComissoesPagas.Size = New System.Drawing.Size(180, 23)
        Me.lb_TotalComissoesPagas.TabIndex = 0
        Me.lb_TotalComissoesPagas.Text = "Total de Comissões Pagas:"
        '
        'bt_Sair
        '
        Me.bt_Sair.CausesValidation = False
        Me.bt_Sair.Location = New System.Drawing.Point(685, 415)
        Me.bt_Sair.Name = "bt_Sair"
        Me.bt_Sair.Size = New System.Drawing.Size(75, 23)
        Me.bt_Sair.TabIndex = 4
        Me.bt_Sair.Text = "&Sair"
        Me.bt_Sair.UseVisualStyleBackColor = True
        '
        'gr_Propostas
        '
        Me.gr_Propostas.AllowedOptimizations = Syncfusion.Grouping.EngineOptimizations.DisableCounters
        Me.gr_Propostas.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_Propostas.BackColor = System.Drawing.SystemColors.Window
        Me.gr_Propostas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gr_Propostas.ChildGroupOptions.ShowCaption = False
        Me.gr_Propostas.ChildGroupOptions.ShowSummaries = False
        Me.gr_Propostas.ColorStyles = Syncfusion.Windows.Forms.ColorStyles.Office2010
        Me.gr_Propostas.GridOfficeScrollBars = Syncfusion.Windows.Forms.OfficeScrollBars.Metro
        Me.gr_Propostas.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.MetroTouch
        Me.gr_Propostas.Location = New System.Drawing.Point(57, 44)
        Me.gr_Propostas.Name = "gr_Propostas"
        Me.gr_Propostas.NestedTableGroupOptions.ShowCaption = False
        Me.gr_Propostas.NestedTableGroupOptions.ShowSummaries = False
        Me.gr_Propostas.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.VisibleAlways
        Me.gr_Propostas.Size = New System.Drawing.Size(235, 68)
        Me.gr_Propostas.TabIndex = 1
        Me.gr_Propostas.TableDescriptor.AllowNew = False
        Me.gr_Propostas.TableDescriptor.AllowRemove = False
        Me.gr_Propostas.TableDescriptor.TableOptions.CaptionRowHeight = 32
        Me.gr_Propostas.TableDescriptor.TableOptions.ColumnHeaderRowHeight = 28
        Me.gr_Propostas.TableDescriptor.TableOptions.RecordRowHeight = 28
        Me.gr_Propostas.TableOptions.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.gr_Propostas.TableOptions.SelectionTextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.gr_Propostas.Text = "GridGroupingControl1"
        Me.gr_Propostas.TopLevelGroupOptions.CaptionText = "{TableName}: {RecordCount} Items é este"
        Me.gr_Propostas.UseRightToLeftCompatibleTextBox = True
        Me.gr_Propostas.VersionInfo = "16.2460.0.41"
        '
        'lb_NomeAgente
        '
        Me.lb_NomeAgente.Location = New System.Drawing.Point(219, 9)
        Me.lb_NomeAgente.Name = "lb_NomeAgente"
        Me.lb_NomeAgente.Size = New System.Drawing.Size(541, 23)
        Me.lb_NomeAgente.TabIndex = 48
        Me.lb_NomeAgente.Text = "Label1"
        '
        'Graf
        '
        ChartArea2.Name = "ChartArea1"
        Me.Graf.ChartAreas.Add(ChartArea2)
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend2.Name = "Legend1"
        Me.Graf.Legends.Add(Legend2)
        Me.Graf.Location = New System.Drawing.Point(351, 200)
        Me.Graf.Name = "Graf"
        Series2.ChartArea = "ChartArea1"
        Series2.CustomProperties = "DrawingStyle=Cylinder, LabelStyle=Center"
        Series2.Legend = "Legend1"
        Series2.Name = "Créditos"
        Me.Graf.Series.Add(Series2)
        Me.Graf.Size = New System.Drawing.Size(409, 168)
        Me.Graf.TabIndex = 3
        Me.Graf.Text = "Chart1"
        Title2.Name = "Titulo"
        Me.Graf.Titles.Add(Title2)
        Me.Graf.Visible = False
        '
        'frmPainelAgentes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Graf)
        Me.Controls.Add(Me.lb_NomeAgente)
        Me.Controls.Add(Me.gr_Propostas)
        Me.Controls.Add(Me.bt_Sair)
        Me.Controls.Add(Me.p_Comissoes)
        Me.Controls.Add(Me.tb_Codigo)
        Me.Controls.Add(Me.bt_Lista)
        Me.Controls.Add(Me.Lb_Codigo)
        Me.Name = "frmPainelAgentes"
        Me.Text = "Painel de Agentes"
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_Comissoes.ResumeLayout(False)
        Me.p_Comissoes.PerformLayout()
        CType(Me.gr_Propostas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Graf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_Codigo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents bt_Lista As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents Lb_Codigo As System.Windows.Forms.Label
    Friend WithEvents p_Comissoes As System.Windows.Forms.Panel
    Friend WithEvents bt_Sair As System.Windows.Forms.Button
    Friend WithEvents gr_Propostas As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents lb_NomeAgente As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb_TotalComissoesPagas As System.Windows.Forms.Label
    Friend WithEvents tb_recusadas As System.Windows.Forms.TextBox
    Friend WithEvents tb_nATR As System.Windows.Forms.TextBox
    Friend WithEvents tb_CreditosConcedidos As System.Windows.Forms.TextBox
    Friend WithEvents tb_ComissoesPagas As System.Windows.Forms.TextBox
    Friend WithEvents Graf As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
