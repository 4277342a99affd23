<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAjuda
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
        Me.lb_Programa = New System.Windows.Forms.Label()
        Me.lb_Versao = New System.Windows.Forms.Label()
        Me.lb_Licenciado = New System.Windows.Forms.Label()
        Me.btSair = New System.Windows.Forms.Button()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.lb_Programa)
        Me.Painel.Controls.Add(Me.lb_Versao)
        Me.Painel.Controls.Add(Me.lb_Licenciado)
        Me.Painel.Location = New System.Drawing.Point(12, 12)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(376, 100)
        Me.Painel.TabIndex = 0
        '
        'lb_Programa
        '
        Me.lb_Programa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lb_Programa.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Programa.Location = New System.Drawing.Point(26, 18)
        Me.lb_Programa.Name = "lb_Programa"
        Me.lb_Programa.Size = New System.Drawing.Size(330, 19)
        Me.lb_Programa.TabIndex = 0
        Me.lb_Programa.Text = "Gestão de Créditos"
        '
        'lb_Versao
        '
        Me.lb_Versao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Versao.Location = New System.Drawing.Point(26, 44)
        Me.lb_Versao.Name = "lb_Versao"
        Me.lb_Versao.Size = New System.Drawing.Size(330, 19)
        Me.lb_Versao.TabIndex = 1
        Me.lb_Versao.Text = ""
        '
        'lb_Licenciado
        '
        Me.lb_Licenciado.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Licenciado.Location = New System.Drawing.Point(26, 70)
        Me.lb_Licenciado.Name = "lb_Licenciado"
        Me.lb_Licenciado.Size = New System.Drawing.Size(330, 19)
        Me.lb_Licenciado.TabIndex = 2
        Me.lb_Licenciado.Text = ""
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(313, 124)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 3
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'frmAjuda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 157)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.Painel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAjuda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAjuda"
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Painel As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents lb_Programa As System.Windows.Forms.Label
    Friend WithEvents lb_Versao As System.Windows.Forms.Label
    Friend WithEvents lb_Licenciado As System.Windows.Forms.Label
    Friend WithEvents btSair As System.Windows.Forms.Button
End Class
