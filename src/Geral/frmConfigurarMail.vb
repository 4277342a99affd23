Namespace Global.Geral

    ''' <summary>
    ''' Geral.Mail.Configurar's dialog: the SMTP settings kept in the [eMail] section of the Mail's
    ''' configuration file; the password is stored with Encripta.
    ''' </summary>
    Public Class frmConfigurarMail

        Friend myMail As Mail

        Private Sub frmConfigurarMail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            tb_Servidor.Text = myMail.Ler("Servidor")
            tb_Porta.Text = myMail.Ler("Porta")
            tb_Utilizador.Text = myMail.Ler("Utilizador")
            tb_PalavraPasse.Text = New Base().Desencripta(myMail.Ler("Password"))
            tb_Remetente.Text = myMail.Ler("Remetente")
        End Sub

        Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click
            myMail.Escrever("Servidor", tb_Servidor.Text.Trim)
            myMail.Escrever("Porta", tb_Porta.Text.Trim)
            myMail.Escrever("Utilizador", tb_Utilizador.Text.Trim)
            myMail.Escrever("Password", New Base().Encripta(tb_PalavraPasse.Text))
            myMail.Escrever("Remetente", tb_Remetente.Text.Trim)
            Me.DialogResult = DialogResult.OK
        End Sub

    End Class

End Namespace
