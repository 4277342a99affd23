<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfiguracoes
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
        Me.cb_eMailAprovacao = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.lb_eMailAprovacao = New System.Windows.Forms.Label()
        Me.btSair = New System.Windows.Forms.Button()
        Me.btCancelar = New System.Windows.Forms.Button()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        CType(Me.cb_eMailAprovacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.cb_eMailAprovacao)
        Me.Painel.Controls.Add(Me.lb_eMailAprovacao)
        Me.Painel.Location = New System.Drawing.Point(12, 12)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(531, 80)
        Me.Painel.TabIndex = 0
        '
        'cb_eMailAprovacao
        '
        Me.cb_eMailAprovacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cb_eMailAprovacao.BeforeTouchSize = New System.Drawing.Size(200, 21)
        Me.cb_eMailAprovacao.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_eMailAprovacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_eMailAprovacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_eMailAprovacao.Location = New System.Drawing.Point(260, 17)
        Me.cb_eMailAprovacao.Name = "cb_eMailAprovacao"
        Me.cb_eMailAprovacao.Size = New System.Drawing.Size(200, 21)
        Me.cb_eMailAprovacao.Style = Syncfusion.Windows.Forms.VisualStyle.WindowsVista
        Me.cb_eMailAprovacao.TabIndex = 0
        '
        'lb_eMailAprovacao
        '
        Me.lb_eMailAprovacao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_eMailAprovacao.Location = New System.Drawing.Point(26, 20)
        Me.lb_eMailAprovacao.Name = "lb_eMailAprovacao"
        Me.lb_eMailAprovacao.Size = New System.Drawing.Size(230, 19)
        Me.lb_eMailAprovacao.TabIndex = 1
        Me.lb_eMailAprovacao.Text = "Enviar os e-mails de aprovação ao"
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(468, 104)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 12
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'btCancelar
        '
        Me.btCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btCancelar.Location = New System.Drawing.Point(93, 104)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btCancelar.TabIndex = 11
        Me.btCancelar.Text = "Ca&ncelar"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'BtConfirmar
        '
        Me.BtConfirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtConfirmar.Location = New System.Drawing.Point(12, 104)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(75, 23)
        Me.BtConfirmar.TabIndex = 10
        Me.BtConfirmar.Text = "&Confirmar"
        Me.BtConfirmar.UseVisualStyleBackColor = True
        '
        'frmConfiguracoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 137)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.Painel)
        Me.Name = "frmConfiguracoes"
        Me.Text = "frmConfiguracoes"
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        CType(Me.cb_eMailAprovacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Painel As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents cb_eMailAprovacao As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents lb_eMailAprovacao As System.Windows.Forms.Label
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents btCancelar As System.Windows.Forms.Button
    Friend WithEvents BtConfirmar As System.Windows.Forms.Button
End Class
