<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPesquisa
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
        Me.btSair = New System.Windows.Forms.Button()
        Me.Painel = New System.Windows.Forms.Panel()
        Me.gr_Grelha = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.gb_Agente = New System.Windows.Forms.GroupBox()
        Me.tb_Agente = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cb_Agentes = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.gb_NumeroFinanceira = New System.Windows.Forms.GroupBox()
        Me.tb_Financeira = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gb_Matricula = New System.Windows.Forms.GroupBox()
        Me.tb_Matricula = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gb_Entidade = New System.Windows.Forms.GroupBox()
        Me.tb_Entidade = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cb_Entidades = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.Painel.SuspendLayout()
        CType(Me.gr_Grelha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Agente.SuspendLayout()
        CType(Me.tb_Agente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_Agentes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_NumeroFinanceira.SuspendLayout()
        CType(Me.tb_Financeira, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Matricula.SuspendLayout()
        CType(Me.tb_Matricula, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Entidade.SuspendLayout()
        CType(Me.tb_Entidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_Entidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(713, 415)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 42
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Controls.Add(Me.gr_Grelha)
        Me.Painel.Controls.Add(Me.gb_Agente)
        Me.Painel.Controls.Add(Me.gb_NumeroFinanceira)
        Me.Painel.Controls.Add(Me.gb_Matricula)
        Me.Painel.Controls.Add(Me.gb_Entidade)
        Me.Painel.Location = New System.Drawing.Point(13, 13)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(775, 396)
        Me.Painel.TabIndex = 43
        '
        'gr_Grelha
        '
        Me.gr_Grelha.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gr_Grelha.BackColor = System.Drawing.SystemColors.Window
        Me.gr_Grelha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gr_Grelha.BrowseOnly = True
        Me.gr_Grelha.Location = New System.Drawing.Point(4, 142)
        Me.gr_Grelha.Name = "gr_Grelha"
        Me.gr_Grelha.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.FlickeringVisualStudioBehavior
        Me.gr_Grelha.Size = New System.Drawing.Size(758, 233)
        Me.gr_Grelha.TabIndex = 4
        Me.gr_Grelha.TableDescriptor.AllowEdit = False
        Me.gr_Grelha.Text = "GridGroupingControl1"
        Me.gr_Grelha.UseRightToLeftCompatibleTextBox = True
        Me.gr_Grelha.VersionInfo = "16.4460.0.42"
        '
        'gb_Agente
        '
        Me.gb_Agente.Controls.Add(Me.tb_Agente)
        Me.gb_Agente.Controls.Add(Me.cb_Agentes)
        Me.gb_Agente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Agente.Location = New System.Drawing.Point(604, 18)
        Me.gb_Agente.Name = "gb_Agente"
        Me.gb_Agente.Size = New System.Drawing.Size(158, 93)
        Me.gb_Agente.TabIndex = 3
        Me.gb_Agente.TabStop = False
        Me.gb_Agente.Text = "Por Agente"
        '
        'tb_Agente
        '
        Me.tb_Agente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Agente.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Agente.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Agente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Agente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Agente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Agente.Location = New System.Drawing.Point(40, 67)
        Me.tb_Agente.Name = "tb_Agente"
        Me.tb_Agente.Size = New System.Drawing.Size(100, 20)
        Me.tb_Agente.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Agente.TabIndex = 3
        Me.tb_Agente.Text = "TextBoxExt1"
        Me.tb_Agente.ThemeName = "Office2016Colorful"
        '
        'cb_Agentes
        '
        Me.cb_Agentes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cb_Agentes.BeforeTouchSize = New System.Drawing.Size(121, 19)
        Me.cb_Agentes.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_Agentes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_Agentes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.cb_Agentes.Location = New System.Drawing.Point(19, 36)
        Me.cb_Agentes.Name = "cb_Agentes"
        Me.cb_Agentes.Size = New System.Drawing.Size(121, 19)
        Me.cb_Agentes.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.cb_Agentes.TabIndex = 1
        Me.cb_Agentes.Text = "ComboBoxAdv1"
        Me.cb_Agentes.ThemeName = "Office2016Colorful"
        '
        'gb_NumeroFinanceira
        '
        Me.gb_NumeroFinanceira.Controls.Add(Me.tb_Financeira)
        Me.gb_NumeroFinanceira.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_NumeroFinanceira.Location = New System.Drawing.Point(400, 12)
        Me.gb_NumeroFinanceira.Name = "gb_NumeroFinanceira"
        Me.gb_NumeroFinanceira.Size = New System.Drawing.Size(200, 100)
        Me.gb_NumeroFinanceira.TabIndex = 2
        Me.gb_NumeroFinanceira.TabStop = False
        Me.gb_NumeroFinanceira.Text = "Por Número de Financeira"
        '
        'tb_Financeira
        '
        Me.tb_Financeira.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Financeira.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Financeira.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Financeira.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Financeira.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Financeira.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Financeira.Location = New System.Drawing.Point(50, 40)
        Me.tb_Financeira.Name = "tb_Financeira"
        Me.tb_Financeira.Size = New System.Drawing.Size(100, 20)
        Me.tb_Financeira.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Financeira.TabIndex = 3
        Me.tb_Financeira.Text = "TextBoxExt1"
        Me.tb_Financeira.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Financeira.ThemeName = "Office2016Colorful"
        '
        'gb_Matricula
        '
        Me.gb_Matricula.Controls.Add(Me.tb_Matricula)
        Me.gb_Matricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Matricula.Location = New System.Drawing.Point(193, 12)
        Me.gb_Matricula.Name = "gb_Matricula"
        Me.gb_Matricula.Size = New System.Drawing.Size(200, 124)
        Me.gb_Matricula.TabIndex = 1
        Me.gb_Matricula.TabStop = False
        Me.gb_Matricula.Text = "Por Matricula"
        '
        'tb_Matricula
        '
        Me.tb_Matricula.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Matricula.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Matricula.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Matricula.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Matricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Matricula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Matricula.Location = New System.Drawing.Point(50, 52)
        Me.tb_Matricula.Name = "tb_Matricula"
        Me.tb_Matricula.Size = New System.Drawing.Size(100, 20)
        Me.tb_Matricula.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Matricula.TabIndex = 3
        Me.tb_Matricula.Text = "TextBoxExt1"
        Me.tb_Matricula.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_Matricula.ThemeName = "Office2016Colorful"
        '
        'gb_Entidade
        '
        Me.gb_Entidade.Controls.Add(Me.tb_Entidade)
        Me.gb_Entidade.Controls.Add(Me.cb_Entidades)
        Me.gb_Entidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Entidade.Location = New System.Drawing.Point(26, 12)
        Me.gb_Entidade.Name = "gb_Entidade"
        Me.gb_Entidade.Size = New System.Drawing.Size(160, 124)
        Me.gb_Entidade.TabIndex = 0
        Me.gb_Entidade.TabStop = False
        Me.gb_Entidade.Text = "Por Entidade"
        '
        'tb_Entidade
        '
        Me.tb_Entidade.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Entidade.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Entidade.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Entidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Entidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Entidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Entidade.Location = New System.Drawing.Point(20, 46)
        Me.tb_Entidade.Name = "tb_Entidade"
        Me.tb_Entidade.Size = New System.Drawing.Size(100, 20)
        Me.tb_Entidade.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Entidade.TabIndex = 2
        Me.tb_Entidade.Text = "TextBoxExt1"
        Me.tb_Entidade.ThemeName = "Office2016Colorful"
        '
        'cb_Entidades
        '
        Me.cb_Entidades.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cb_Entidades.BeforeTouchSize = New System.Drawing.Size(121, 19)
        Me.cb_Entidades.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_Entidades.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_Entidades.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.cb_Entidades.Location = New System.Drawing.Point(20, 19)
        Me.cb_Entidades.Name = "cb_Entidades"
        Me.cb_Entidades.Size = New System.Drawing.Size(121, 19)
        Me.cb_Entidades.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.cb_Entidades.TabIndex = 1
        Me.cb_Entidades.Text = "ComboBoxAdv1"
        Me.cb_Entidades.ThemeName = "Office2016Colorful"
        '
        'frmPesquisa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Painel)
        Me.Controls.Add(Me.btSair)
        Me.Name = "frmPesquisa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPesquisa"
        Me.Painel.ResumeLayout(False)
        CType(Me.gr_Grelha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Agente.ResumeLayout(False)
        Me.gb_Agente.PerformLayout()
        CType(Me.tb_Agente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_Agentes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_NumeroFinanceira.ResumeLayout(False)
        Me.gb_NumeroFinanceira.PerformLayout()
        CType(Me.tb_Financeira, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Matricula.ResumeLayout(False)
        Me.gb_Matricula.PerformLayout()
        CType(Me.tb_Matricula, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Entidade.ResumeLayout(False)
        Me.gb_Entidade.PerformLayout()
        CType(Me.tb_Entidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_Entidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btSair As Button
    Friend WithEvents Painel As Panel
    Friend WithEvents gr_Grelha As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gb_Agente As GroupBox
    Friend WithEvents gb_NumeroFinanceira As GroupBox
    Friend WithEvents gb_Matricula As GroupBox
    Friend WithEvents gb_Entidade As GroupBox
    Friend WithEvents cb_Agentes As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents cb_Entidades As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents tb_Entidade As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Agente As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Financeira As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Matricula As Syncfusion.Windows.Forms.Tools.TextBoxExt
End Class
