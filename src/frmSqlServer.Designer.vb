<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSqlServer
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
        Me.lb_Utilizador = New System.Windows.Forms.Label()
        Me.tb_Utilizador = New System.Windows.Forms.TextBox()
        Me.lb_PalavraPasse = New System.Windows.Forms.Label()
        Me.tb_PalavraPasse = New System.Windows.Forms.TextBox()
        Me.lb_BaseDados = New System.Windows.Forms.Label()
        Me.tb_BaseDados = New System.Windows.Forms.TextBox()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        Me.btSair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lb_Servidor
        '
        Me.lb_Servidor.AutoSize = True
        Me.lb_Servidor.Location = New System.Drawing.Point(20, 23)
        Me.lb_Servidor.Name = "lb_Servidor"
        Me.lb_Servidor.Text = "Servidor"
        '
        'tb_Servidor
        '
        Me.tb_Servidor.Location = New System.Drawing.Point(120, 20)
        Me.tb_Servidor.Name = "tb_Servidor"
        Me.tb_Servidor.Size = New System.Drawing.Size(200, 20)
        Me.tb_Servidor.TabIndex = 0
        '
        'lb_Utilizador
        '
        Me.lb_Utilizador.AutoSize = True
        Me.lb_Utilizador.Location = New System.Drawing.Point(20, 53)
        Me.lb_Utilizador.Name = "lb_Utilizador"
        Me.lb_Utilizador.Text = "Utilizador SQL"
        '
        'tb_Utilizador
        '
        Me.tb_Utilizador.Location = New System.Drawing.Point(120, 50)
        Me.tb_Utilizador.Name = "tb_Utilizador"
        Me.tb_Utilizador.Size = New System.Drawing.Size(200, 20)
        Me.tb_Utilizador.TabIndex = 1
        '
        'lb_PalavraPasse
        '
        Me.lb_PalavraPasse.AutoSize = True
        Me.lb_PalavraPasse.Location = New System.Drawing.Point(20, 83)
        Me.lb_PalavraPasse.Name = "lb_PalavraPasse"
        Me.lb_PalavraPasse.Text = "Palavra-passe"
        '
        'tb_PalavraPasse
        '
        Me.tb_PalavraPasse.Location = New System.Drawing.Point(120, 80)
        Me.tb_PalavraPasse.Name = "tb_PalavraPasse"
        Me.tb_PalavraPasse.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_PalavraPasse.Size = New System.Drawing.Size(200, 20)
        Me.tb_PalavraPasse.TabIndex = 2
        '
        'lb_BaseDados
        '
        Me.lb_BaseDados.AutoSize = True
        Me.lb_BaseDados.Location = New System.Drawing.Point(20, 113)
        Me.lb_BaseDados.Name = "lb_BaseDados"
        Me.lb_BaseDados.Text = "Base de dados"
        '
        'tb_BaseDados
        '
        Me.tb_BaseDados.Location = New System.Drawing.Point(120, 110)
        Me.tb_BaseDados.Name = "tb_BaseDados"
        Me.tb_BaseDados.Size = New System.Drawing.Size(200, 20)
        Me.tb_BaseDados.TabIndex = 3
        '
        'BtConfirmar
        '
        Me.BtConfirmar.Location = New System.Drawing.Point(150, 145)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(80, 25)
        Me.BtConfirmar.TabIndex = 4
        Me.BtConfirmar.Text = "Gravar"
        '
        'btSair
        '
        Me.btSair.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btSair.Location = New System.Drawing.Point(240, 145)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(80, 25)
        Me.btSair.TabIndex = 5
        Me.btSair.Text = "Sair"
        '
        'frmSqlServer
        '
        Me.AcceptButton = Me.BtConfirmar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btSair
        Me.ClientSize = New System.Drawing.Size(340, 185)
        Me.Controls.Add(Me.lb_Servidor)
        Me.Controls.Add(Me.tb_Servidor)
        Me.Controls.Add(Me.lb_Utilizador)
        Me.Controls.Add(Me.tb_Utilizador)
        Me.Controls.Add(Me.lb_PalavraPasse)
        Me.Controls.Add(Me.tb_PalavraPasse)
        Me.Controls.Add(Me.lb_BaseDados)
        Me.Controls.Add(Me.tb_BaseDados)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.btSair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSqlServer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ligação ao SQL Server"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lb_Servidor As System.Windows.Forms.Label
    Friend WithEvents tb_Servidor As System.Windows.Forms.TextBox
    Friend WithEvents lb_Utilizador As System.Windows.Forms.Label
    Friend WithEvents tb_Utilizador As System.Windows.Forms.TextBox
    Friend WithEvents lb_PalavraPasse As System.Windows.Forms.Label
    Friend WithEvents tb_PalavraPasse As System.Windows.Forms.TextBox
    Friend WithEvents lb_BaseDados As System.Windows.Forms.Label
    Friend WithEvents tb_BaseDados As System.Windows.Forms.TextBox
    Friend WithEvents BtConfirmar As System.Windows.Forms.Button
    Friend WithEvents btSair As System.Windows.Forms.Button
End Class
