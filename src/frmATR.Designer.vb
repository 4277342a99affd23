<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmATR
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
        Me.Painel = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.bt_Lista = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.tb_Financeira = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Processo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_ATR = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Lb_Financeira = New System.Windows.Forms.Label()
        Me.Descricao_Financeira = New System.Windows.Forms.Label()
        Me.Lb_Processo = New System.Windows.Forms.Label()
        Me.Lb_ATR = New System.Windows.Forms.Label()
        Me.gr_Grelha = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.btSair = New System.Windows.Forms.Button()
        Me.btCancelar = New System.Windows.Forms.Button()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        CType(Me.tb_Financeira, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Processo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_ATR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr_Grelha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.bt_Lista)
        Me.Painel.Controls.Add(Me.tb_Financeira)
        Me.Painel.Controls.Add(Me.tb_Processo)
        Me.Painel.Controls.Add(Me.gr_Grelha)
        Me.Painel.Controls.Add(Me.tb_ATR)
        Me.Painel.Controls.Add(Me.Lb_Financeira)
        Me.Painel.Controls.Add(Me.Descricao_Financeira)
        Me.Painel.Controls.Add(Me.Lb_Processo)
        Me.Painel.Controls.Add(Me.Lb_ATR)
        Me.Painel.Location = New System.Drawing.Point(12, 12)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(531, 240)
        Me.Painel.TabIndex = 0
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
        'tb_Financeira
        '
        Me.tb_Financeira.AcceptsReturn = True
        Me.tb_Financeira.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Financeira.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Financeira.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Financeira.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Financeira.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Financeira.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Financeira.Location = New System.Drawing.Point(100, 17)
        Me.tb_Financeira.MaxLength = 20
        Me.tb_Financeira.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Financeira.Name = "tb_Financeira"
        Me.tb_Financeira.Size = New System.Drawing.Size(78, 20)
        Me.tb_Financeira.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_Financeira.TabIndex = 0
        Me.tb_Financeira.UseBorderColorOnFocus = True
        '
        'tb_Processo
        '
        Me.tb_Processo.AcceptsReturn = True
        Me.tb_Processo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Processo.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Processo.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Processo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Processo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Processo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Processo.Location = New System.Drawing.Point(100, 43)
        Me.tb_Processo.MaxLength = 50
        Me.tb_Processo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Processo.Name = "tb_Processo"
        Me.tb_Processo.Size = New System.Drawing.Size(150, 20)
        Me.tb_Processo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_Processo.TabIndex = 1
        Me.tb_Processo.UseBorderColorOnFocus = True
        '
        'tb_ATR
        '
        Me.tb_ATR.AcceptsReturn = True
        Me.tb_ATR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tb_ATR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_ATR.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_ATR.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_ATR.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_ATR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_ATR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_ATR.Location = New System.Drawing.Point(100, 207)
        Me.tb_ATR.MaxLength = 50
        Me.tb_ATR.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_ATR.Name = "tb_ATR"
        Me.tb_ATR.Size = New System.Drawing.Size(150, 20)
        Me.tb_ATR.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_ATR.TabIndex = 3
        Me.tb_ATR.UseBorderColorOnFocus = True
        '
        'Lb_Financeira
        '
        Me.Lb_Financeira.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Financeira.Location = New System.Drawing.Point(26, 18)
        Me.Lb_Financeira.Name = "Lb_Financeira"
        Me.Lb_Financeira.Size = New System.Drawing.Size(70, 19)
        Me.Lb_Financeira.TabIndex = 21
        Me.Lb_Financeira.Text = "Financeira"
        '
        'Descricao_Financeira
        '
        Me.Descricao_Financeira.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Descricao_Financeira.Location = New System.Drawing.Point(215, 18)
        Me.Descricao_Financeira.Name = "Descricao_Financeira"
        Me.Descricao_Financeira.Size = New System.Drawing.Size(294, 19)
        Me.Descricao_Financeira.TabIndex = 22
        Me.Descricao_Financeira.Text = ""
        '
        'Lb_Processo
        '
        Me.Lb_Processo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Processo.Location = New System.Drawing.Point(26, 44)
        Me.Lb_Processo.Name = "Lb_Processo"
        Me.Lb_Processo.Size = New System.Drawing.Size(70, 19)
        Me.Lb_Processo.TabIndex = 23
        Me.Lb_Processo.Text = "N.º Processo"
        '
        'Lb_ATR
        '
        Me.Lb_ATR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_ATR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_ATR.Location = New System.Drawing.Point(26, 208)
        Me.Lb_ATR.Name = "Lb_ATR"
        Me.Lb_ATR.Size = New System.Drawing.Size(70, 19)
        Me.Lb_ATR.TabIndex = 24
        Me.Lb_ATR.Text = "Código ATR"
        '
        'gr_Grelha
        '
        Me.gr_Grelha.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.gr_Grelha.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gr_Grelha.BackColor = System.Drawing.SystemColors.Window
        Me.gr_Grelha.Location = New System.Drawing.Point(26, 72)
        Me.gr_Grelha.Name = "gr_Grelha"
        Me.gr_Grelha.ShowCurrentCellBorderBehavior = CType(4, Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder)
        Me.gr_Grelha.Size = New System.Drawing.Size(483, 125)
        Me.gr_Grelha.TabIndex = 2
        Me.gr_Grelha.Text = "GridGroupingControl1"
        Me.gr_Grelha.UseRightToLeftCompatibleTextBox = True
        Me.gr_Grelha.VersionInfo = "16.4460.0.42"
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(468, 264)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 12
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'btCancelar
        '
        Me.btCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btCancelar.Location = New System.Drawing.Point(93, 264)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btCancelar.TabIndex = 11
        Me.btCancelar.Text = "Ca&ncelar"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'BtConfirmar
        '
        Me.BtConfirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtConfirmar.Location = New System.Drawing.Point(12, 264)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(75, 23)
        Me.BtConfirmar.TabIndex = 10
        Me.BtConfirmar.Text = "&Confirmar"
        Me.BtConfirmar.UseVisualStyleBackColor = True
        '
        'frmATR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 297)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.Painel)
        Me.Name = "frmATR"
        Me.Text = "frmATR"
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        CType(Me.tb_Financeira, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Processo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_ATR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr_Grelha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Painel As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents bt_Lista As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents tb_Financeira As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Processo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_ATR As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Lb_Financeira As System.Windows.Forms.Label
    Friend WithEvents Descricao_Financeira As System.Windows.Forms.Label
    Friend WithEvents Lb_Processo As System.Windows.Forms.Label
    Friend WithEvents Lb_ATR As System.Windows.Forms.Label
    Friend WithEvents gr_Grelha As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents btCancelar As System.Windows.Forms.Button
    Friend WithEvents BtConfirmar As System.Windows.Forms.Button
End Class
