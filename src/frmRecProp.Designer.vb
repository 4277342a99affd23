<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecProp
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
        Me.components = New System.ComponentModel.Container
        Me.btSair = New System.Windows.Forms.Button
        Me.btCancelar = New System.Windows.Forms.Button
        Me.BtConfirmar = New System.Windows.Forms.Button
        Me.Painel = New Syncfusion.Windows.Forms.Tools.GradientPanel
        Me.cb_Setores = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv
        Me.bt_Proposta = New Syncfusion.Windows.Forms.ButtonAdv
        Me.tb_Processo = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        Me.Lb_Proposta = New System.Windows.Forms.Label
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        CType(Me.cb_Setores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Processo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(290, 135)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 20
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'btCancelar
        '
        Me.btCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btCancelar.Location = New System.Drawing.Point(119, 135)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btCancelar.TabIndex = 19
        Me.btCancelar.Text = "Ca&ncelar"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'BtConfirmar
        '
        Me.BtConfirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtConfirmar.Location = New System.Drawing.Point(38, 135)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(75, 23)
        Me.BtConfirmar.TabIndex = 18
        Me.BtConfirmar.Text = "&Confirmar"
        Me.BtConfirmar.UseVisualStyleBackColor = True
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.cb_Setores)
        Me.Painel.Controls.Add(Me.bt_Proposta)
        Me.Painel.Controls.Add(Me.tb_Processo)
        Me.Painel.Controls.Add(Me.Lb_Proposta)
        Me.Painel.Location = New System.Drawing.Point(12, 25)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(512, 104)
        Me.Painel.TabIndex = 21
        '
        'cb_Setores
        '
        Me.cb_Setores.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cb_Setores.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_Setores.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_Setores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_Setores.Location = New System.Drawing.Point(26, 18)
        Me.cb_Setores.Name = "cb_Setores"
        Me.cb_Setores.Size = New System.Drawing.Size(121, 21)
        Me.cb_Setores.Style = Syncfusion.Windows.Forms.VisualStyle.WindowsVista
        Me.cb_Setores.TabIndex = 7
        Me.cb_Setores.Text = "ComboBoxAdv1"
        '
        'bt_Proposta
        '
        Me.bt_Proposta.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Proposta.CausesValidation = False
        Me.bt_Proposta.IsBackStageButton = False
        Me.bt_Proposta.Location = New System.Drawing.Point(179, 66)
        Me.bt_Proposta.Name = "bt_Proposta"
        Me.bt_Proposta.Size = New System.Drawing.Size(23, 23)
        Me.bt_Proposta.TabIndex = 6
        Me.bt_Proposta.TabStop = False
        Me.bt_Proposta.Text = "..."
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
        Me.tb_Processo.Location = New System.Drawing.Point(94, 66)
        Me.tb_Processo.MaxLength = 10
        Me.tb_Processo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Processo.Name = "tb_Processo"
        Me.tb_Processo.Size = New System.Drawing.Size(78, 20)
        Me.tb_Processo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.[Default]
        Me.tb_Processo.TabIndex = 0
        Me.tb_Processo.UseBorderColorOnFocus = True
        '
        'Lb_Proposta
        '
        Me.Lb_Proposta.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Proposta.Location = New System.Drawing.Point(20, 67)
        Me.Lb_Proposta.Name = "Lb_Proposta"
        Me.Lb_Proposta.Size = New System.Drawing.Size(57, 19)
        Me.Lb_Proposta.TabIndex = 0
        Me.Lb_Proposta.Text = "Proposta"
        '
        'frmRecProp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 163)
        Me.Controls.Add(Me.Painel)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Name = "frmRecProp"
        Me.Text = "frmRecProp"
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        CType(Me.cb_Setores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Processo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents btCancelar As System.Windows.Forms.Button
    Friend WithEvents BtConfirmar As System.Windows.Forms.Button
    Friend WithEvents Painel As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents bt_Proposta As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents tb_Processo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Lb_Proposta As System.Windows.Forms.Label
    Friend WithEvents cb_Setores As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
End Class
