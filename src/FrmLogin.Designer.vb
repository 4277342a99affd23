<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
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
        Me.lb_Utilizador = New System.Windows.Forms.Label()
        Me.tb_Utilizador = New System.Windows.Forms.TextBox()
        Me.lb_PalavraPasse = New System.Windows.Forms.Label()
        Me.tb_PalavraPasse = New System.Windows.Forms.TextBox()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        Me.btSair = New System.Windows.Forms.Button()
        Me.bt_SqlServer = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lb_Utilizador
        '
        Me.lb_Utilizador.AutoSize = True
        Me.lb_Utilizador.Location = New System.Drawing.Point(20, 23)
        Me.lb_Utilizador.Name = "lb_Utilizador"
        Me.lb_Utilizador.Text = "Utilizador"
        '
        'tb_Utilizador
        '
        Me.tb_Utilizador.Location = New System.Drawing.Point(110, 20)
        Me.tb_Utilizador.Name = "tb_Utilizador"
        Me.tb_Utilizador.Size = New System.Drawing.Size(170, 20)
        Me.tb_Utilizador.TabIndex = 0
        '
        'lb_PalavraPasse
        '
        Me.lb_PalavraPasse.AutoSize = True
        Me.lb_PalavraPasse.Location = New System.Drawing.Point(20, 53)
        Me.lb_PalavraPasse.Name = "lb_PalavraPasse"
        Me.lb_PalavraPasse.Text = "Palavra-passe"
        '
        'tb_PalavraPasse
        '
        Me.tb_PalavraPasse.Location = New System.Drawing.Point(110, 50)
        Me.tb_PalavraPasse.Name = "tb_PalavraPasse"
        Me.tb_PalavraPasse.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_PalavraPasse.Size = New System.Drawing.Size(170, 20)
        Me.tb_PalavraPasse.TabIndex = 1
        '
        'BtConfirmar
        '
        Me.BtConfirmar.Location = New System.Drawing.Point(110, 85)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(80, 25)
        Me.BtConfirmar.TabIndex = 2
        Me.BtConfirmar.Text = "Entrar"
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btSair.Location = New System.Drawing.Point(200, 85)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(80, 25)
        Me.btSair.TabIndex = 3
        Me.btSair.Text = "Sair"
        '
        'bt_SqlServer
        '
        Me.bt_SqlServer.CausesValidation = False
        Me.bt_SqlServer.Location = New System.Drawing.Point(20, 85)
        Me.bt_SqlServer.Name = "bt_SqlServer"
        Me.bt_SqlServer.Size = New System.Drawing.Size(80, 25)
        Me.bt_SqlServer.TabIndex = 4
        Me.bt_SqlServer.Text = "SQL Server"
        '
        'FrmLogin
        '
        Me.AcceptButton = Me.BtConfirmar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btSair
        Me.ClientSize = New System.Drawing.Size(300, 125)
        Me.Controls.Add(Me.lb_Utilizador)
        Me.Controls.Add(Me.tb_Utilizador)
        Me.Controls.Add(Me.lb_PalavraPasse)
        Me.Controls.Add(Me.tb_PalavraPasse)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.bt_SqlServer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestão de Créditos - Entrada"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lb_Utilizador As System.Windows.Forms.Label
    Friend WithEvents tb_Utilizador As System.Windows.Forms.TextBox
    Friend WithEvents lb_PalavraPasse As System.Windows.Forms.Label
    Friend WithEvents tb_PalavraPasse As System.Windows.Forms.TextBox
    Friend WithEvents BtConfirmar As System.Windows.Forms.Button
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents bt_SqlServer As System.Windows.Forms.Button
End Class
