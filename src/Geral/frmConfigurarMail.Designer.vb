Namespace Global.Geral

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmConfigurarMail
        Inherits System.Windows.Forms.Form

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

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.lb_Servidor = New System.Windows.Forms.Label()
            Me.tb_Servidor = New System.Windows.Forms.TextBox()
            Me.lb_Porta = New System.Windows.Forms.Label()
            Me.tb_Porta = New System.Windows.Forms.TextBox()
            Me.lb_Utilizador = New System.Windows.Forms.Label()
            Me.tb_Utilizador = New System.Windows.Forms.TextBox()
            Me.lb_PalavraPasse = New System.Windows.Forms.Label()
            Me.tb_PalavraPasse = New System.Windows.Forms.TextBox()
            Me.lb_Remetente = New System.Windows.Forms.Label()
            Me.tb_Remetente = New System.Windows.Forms.TextBox()
            Me.BtConfirmar = New System.Windows.Forms.Button()
            Me.btSair = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'lb_Servidor
            '
            Me.lb_Servidor.AutoSize = True
            Me.lb_Servidor.Location = New System.Drawing.Point(20, 23)
            Me.lb_Servidor.Name = "lb_Servidor"
            Me.lb_Servidor.Text = "Servidor SMTP"
            '
            'tb_Servidor
            '
            Me.tb_Servidor.Location = New System.Drawing.Point(120, 20)
            Me.tb_Servidor.Name = "tb_Servidor"
            Me.tb_Servidor.Size = New System.Drawing.Size(200, 20)
            Me.tb_Servidor.TabIndex = 0
            '
            'lb_Porta
            '
            Me.lb_Porta.AutoSize = True
            Me.lb_Porta.Location = New System.Drawing.Point(20, 53)
            Me.lb_Porta.Name = "lb_Porta"
            Me.lb_Porta.Text = "Porta"
            '
            'tb_Porta
            '
            Me.tb_Porta.Location = New System.Drawing.Point(120, 50)
            Me.tb_Porta.Name = "tb_Porta"
            Me.tb_Porta.Size = New System.Drawing.Size(60, 20)
            Me.tb_Porta.TabIndex = 1
            '
            'lb_Utilizador
            '
            Me.lb_Utilizador.AutoSize = True
            Me.lb_Utilizador.Location = New System.Drawing.Point(20, 83)
            Me.lb_Utilizador.Name = "lb_Utilizador"
            Me.lb_Utilizador.Text = "Utilizador"
            '
            'tb_Utilizador
            '
            Me.tb_Utilizador.Location = New System.Drawing.Point(120, 80)
            Me.tb_Utilizador.Name = "tb_Utilizador"
            Me.tb_Utilizador.Size = New System.Drawing.Size(200, 20)
            Me.tb_Utilizador.TabIndex = 2
            '
            'lb_PalavraPasse
            '
            Me.lb_PalavraPasse.AutoSize = True
            Me.lb_PalavraPasse.Location = New System.Drawing.Point(20, 113)
            Me.lb_PalavraPasse.Name = "lb_PalavraPasse"
            Me.lb_PalavraPasse.Text = "Palavra-passe"
            '
            'tb_PalavraPasse
            '
            Me.tb_PalavraPasse.Location = New System.Drawing.Point(120, 110)
            Me.tb_PalavraPasse.Name = "tb_PalavraPasse"
            Me.tb_PalavraPasse.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.tb_PalavraPasse.Size = New System.Drawing.Size(200, 20)
            Me.tb_PalavraPasse.TabIndex = 3
            '
            'lb_Remetente
            '
            Me.lb_Remetente.AutoSize = True
            Me.lb_Remetente.Location = New System.Drawing.Point(20, 143)
            Me.lb_Remetente.Name = "lb_Remetente"
            Me.lb_Remetente.Text = "Remetente"
            '
            'tb_Remetente
            '
            Me.tb_Remetente.Location = New System.Drawing.Point(120, 140)
            Me.tb_Remetente.Name = "tb_Remetente"
            Me.tb_Remetente.Size = New System.Drawing.Size(200, 20)
            Me.tb_Remetente.TabIndex = 4
            '
            'BtConfirmar
            '
            Me.BtConfirmar.Location = New System.Drawing.Point(150, 175)
            Me.BtConfirmar.Name = "BtConfirmar"
            Me.BtConfirmar.Size = New System.Drawing.Size(80, 25)
            Me.BtConfirmar.TabIndex = 5
            Me.BtConfirmar.Text = "Gravar"
            '
            'btSair
            '
            Me.btSair.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btSair.Location = New System.Drawing.Point(240, 175)
            Me.btSair.Name = "btSair"
            Me.btSair.Size = New System.Drawing.Size(80, 25)
            Me.btSair.TabIndex = 6
            Me.btSair.Text = "Sair"
            '
            'frmConfigurarMail
            '
            Me.AcceptButton = Me.BtConfirmar
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btSair
            Me.ClientSize = New System.Drawing.Size(340, 215)
            Me.Controls.Add(Me.lb_Servidor)
            Me.Controls.Add(Me.tb_Servidor)
            Me.Controls.Add(Me.lb_Porta)
            Me.Controls.Add(Me.tb_Porta)
            Me.Controls.Add(Me.lb_Utilizador)
            Me.Controls.Add(Me.tb_Utilizador)
            Me.Controls.Add(Me.lb_PalavraPasse)
            Me.Controls.Add(Me.tb_PalavraPasse)
            Me.Controls.Add(Me.lb_Remetente)
            Me.Controls.Add(Me.tb_Remetente)
            Me.Controls.Add(Me.BtConfirmar)
            Me.Controls.Add(Me.btSair)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmConfigurarMail"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Configuração do eMail"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents lb_Servidor As System.Windows.Forms.Label
        Friend WithEvents tb_Servidor As System.Windows.Forms.TextBox
        Friend WithEvents lb_Porta As System.Windows.Forms.Label
        Friend WithEvents tb_Porta As System.Windows.Forms.TextBox
        Friend WithEvents lb_Utilizador As System.Windows.Forms.Label
        Friend WithEvents tb_Utilizador As System.Windows.Forms.TextBox
        Friend WithEvents lb_PalavraPasse As System.Windows.Forms.Label
        Friend WithEvents tb_PalavraPasse As System.Windows.Forms.TextBox
        Friend WithEvents lb_Remetente As System.Windows.Forms.Label
        Friend WithEvents tb_Remetente As System.Windows.Forms.TextBox
        Friend WithEvents BtConfirmar As System.Windows.Forms.Button
        Friend WithEvents btSair As System.Windows.Forms.Button
    End Class

End Namespace
