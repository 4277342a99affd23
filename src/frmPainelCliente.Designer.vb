<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPainelCliente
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
        Me.Tb_Codigo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.bt_Lista = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.Lb_Codigo = New System.Windows.Forms.Label()
        Me.p_Morada = New System.Windows.Forms.Panel()
        Me.tb_codigoPostal = New System.Windows.Forms.TextBox()
        Me.tb_Localidade = New System.Windows.Forms.TextBox()
        Me.tb_Morada = New System.Windows.Forms.TextBox()
        Me.tb_Nome = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lb_nome = New System.Windows.Forms.Label()
        Me.Grelha = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.bt_Sair = New System.Windows.Forms.Button()
        CType(Me.Tb_Codigo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_Morada.SuspendLayout()
        CType(Me.Grelha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tb_Codigo
        '
        Me.Tb_Codigo.AcceptsReturn = True
        Me.Tb_Codigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tb_Codigo.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.Tb_Codigo.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Tb_Codigo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.Tb_Codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tb_Codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Tb_Codigo.Location = New System.Drawing.Point(94, 12)
        Me.Tb_Codigo.MaxLength = 9
        Me.Tb_Codigo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Tb_Codigo.Name = "Tb_Codigo"
        Me.Tb_Codigo.Size = New System.Drawing.Size(78, 20)
        Me.Tb_Codigo.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.Tb_Codigo.TabIndex = 0
        Me.Tb_Codigo.UseBorderColorOnFocus = True
        '
        'bt_Lista
        '
        Me.bt_Lista.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista.CausesValidation = False
        Me.bt_Lista.IsBackStageButton = False
        Me.bt_Lista.Location = New System.Drawing.Point(179, 9)
        Me.bt_Lista.Name = "bt_Lista"
        Me.bt_Lista.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista.TabIndex = 41
        Me.bt_Lista.TabStop = False
        Me.bt_Lista.Text = "..."
        '
        'Lb_Codigo
        '
        Me.Lb_Codigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Codigo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Codigo.Location = New System.Drawing.Point(12, 12)
        Me.Lb_Codigo.Name = "Lb_Codigo"
        Me.Lb_Codigo.Size = New System.Drawing.Size(79, 19)
        Me.Lb_Codigo.TabIndex = 40
        Me.Lb_Codigo.Text = "Contribuinte:"
        '
        'p_Morada
        '
        Me.p_Morada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_Morada.Controls.Add(Me.tb_codigoPostal)
        Me.p_Morada.Controls.Add(Me.tb_Localidade)
        Me.p_Morada.Controls.Add(Me.tb_Morada)
        Me.p_Morada.Controls.Add(Me.tb_Nome)
        Me.p_Morada.Controls.Add(Me.Label3)
        Me.p_Morada.Controls.Add(Me.Label2)
        Me.p_Morada.Controls.Add(Me.Label1)
        Me.p_Morada.Controls.Add(Me.lb_nome)
        Me.p_Morada.Location = New System.Drawing.Point(13, 49)
        Me.p_Morada.Name = "p_Morada"
        Me.p_Morada.Size = New System.Drawing.Size(742, 126)
        Me.p_Morada.TabIndex = 42
        '
        'tb_codigoPostal
        '
        Me.tb_codigoPostal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_codigoPostal.Enabled = False
        Me.tb_codigoPostal.Location = New System.Drawing.Point(111, 100)
        Me.tb_codigoPostal.Name = "tb_codigoPostal"
        Me.tb_codigoPostal.Size = New System.Drawing.Size(397, 13)
        Me.tb_codigoPostal.TabIndex = 7
        '
        'tb_Localidade
        '
        Me.tb_Localidade.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Localidade.Enabled = False
        Me.tb_Localidade.Location = New System.Drawing.Point(111, 70)
        Me.tb_Localidade.Name = "tb_Localidade"
        Me.tb_Localidade.Size = New System.Drawing.Size(397, 13)
        Me.tb_Localidade.TabIndex = 6
        '
        'tb_Morada
        '
        Me.tb_Morada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Morada.Enabled = False
        Me.tb_Morada.Location = New System.Drawing.Point(111, 40)
        Me.tb_Morada.Name = "tb_Morada"
        Me.tb_Morada.Size = New System.Drawing.Size(397, 13)
        Me.tb_Morada.TabIndex = 5
        '
        'tb_Nome
        '
        Me.tb_Nome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Nome.Enabled = False
        Me.tb_Nome.Location = New System.Drawing.Point(111, 10)
        Me.tb_Nome.Name = "tb_Nome"
        Me.tb_Nome.Size = New System.Drawing.Size(397, 13)
        Me.tb_Nome.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Codigo Postal:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Localidade:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Morada:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_nome
        '
        Me.lb_nome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_nome.Location = New System.Drawing.Point(5, 5)
        Me.lb_nome.Name = "lb_nome"
        Me.lb_nome.Size = New System.Drawing.Size(100, 23)
        Me.lb_nome.TabIndex = 0
        Me.lb_nome.Text = "Nome:"
        Me.lb_nome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Grelha
        '
        Me.Grelha.AllowedOptimizations = CType(1, Syncfusion.Grouping.EngineOptimizations)
        Me.Grelha.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Grelha.BackColor = System.Drawing.SystemColors.Window
        Me.Grelha.ChildGroupOptions.ShowCaption = False
        Me.Grelha.ChildGroupOptions.ShowSummaries = False
        Me.Grelha.ColorStyles = CType(11, Syncfusion.Windows.Forms.ColorStyles)
        Me.Grelha.GridOfficeScrollBars = CType(3, Syncfusion.Windows.Forms.OfficeScrollBars)
        Me.Grelha.GridVisualStyles = CType(9, Syncfusion.Windows.Forms.GridVisualStyles)
        Me.Grelha.Location = New System.Drawing.Point(17, 307)
        Me.Grelha.Name = "Grelha"
        Me.Grelha.NestedTableGroupOptions.ShowCaption = False
        Me.Grelha.NestedTableGroupOptions.ShowSummaries = False
        Me.Grelha.ShowCurrentCellBorderBehavior = CType(4, Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder)
        Me.Grelha.Size = New System.Drawing.Size(235, 68)
        Me.Grelha.TabIndex = 1
        Me.Grelha.TableDescriptor.AllowNew = False
        Me.Grelha.TableDescriptor.AllowRemove = False
        Me.Grelha.TableDescriptor.TableOptions.CaptionRowHeight = 32
        Me.Grelha.TableDescriptor.TableOptions.ColumnHeaderRowHeight = 28
        Me.Grelha.TableDescriptor.TableOptions.RecordRowHeight = 28
        Me.Grelha.TableOptions.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Grelha.TableOptions.SelectionTextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Grelha.Text = "GridGroupingControl1"
        Me.Grelha.TopLevelGroupOptions.CaptionText = "{TableName}: {RecordCount} Items é este"
        Me.Grelha.UseRightToLeftCompatibleTextBox = True
        Me.Grelha.VersionInfo = "16.2460.0.41"
        '
        'bt_Sair
        '
        Me.bt_Sair.Location = New System.Drawing.Point(713, 415)
        Me.bt_Sair.Name = "bt_Sair"
        Me.bt_Sair.Size = New System.Drawing.Size(75, 23)
        Me.bt_Sair.TabIndex = 48
        Me.bt_Sair.Text = "&Sair"
        Me.bt_Sair.UseVisualStyleBackColor = True
        '
        'frmPainelCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.bt_Sair)
        Me.Controls.Add(Me.Grelha)
        Me.Controls.Add(Me.p_Morada)
        Me.Controls.Add(Me.Tb_Codigo)
        Me.Controls.Add(Me.bt_Lista)
        Me.Controls.Add(Me.Lb_Codigo)
        Me.Name = "frmPainelCliente"
        Me.Text = "Painel de Cliente"
        CType(Me.Tb_Codigo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_Morada.ResumeLayout(False)
        Me.p_Morada.PerformLayout()
        CType(Me.Grelha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Tb_Codigo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents bt_Lista As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents Lb_Codigo As System.Windows.Forms.Label
    Friend WithEvents p_Morada As System.Windows.Forms.Panel
    Friend WithEvents Grelha As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents bt_Sair As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb_nome As System.Windows.Forms.Label
    Friend WithEvents tb_codigoPostal As System.Windows.Forms.TextBox
    Friend WithEvents tb_Localidade As System.Windows.Forms.TextBox
    Friend WithEvents tb_Morada As System.Windows.Forms.TextBox
    Friend WithEvents tb_Nome As System.Windows.Forms.TextBox
End Class
