''' <summary>
''' The SQL Server connection settings, kept in the .isi file that cl_Geral.LigacaoBaseDados reads;
''' the password is stored with Encripta.
''' </summary>
Public Class frmSqlServer

    Private Sub frmSqlServer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim oGeral As New cl_Geral
        tb_Servidor.Text = oGeral.ini_Ler("SQL", "Servidor")
        tb_Utilizador.Text = oGeral.ini_Ler("Sql", "Username")
        tb_PalavraPasse.Text = oGeral.Desencripta(oGeral.ini_Ler("Sql", "Password"))
        tb_BaseDados.Text = oGeral.ini_Ler("Sql", "Empresa")
    End Sub

    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click
        Dim oGeral As New cl_Geral
        oGeral.ini_Escrever("SQL", "Servidor", tb_Servidor.Text.Trim)
        oGeral.ini_Escrever("Sql", "Username", tb_Utilizador.Text.Trim)
        oGeral.ini_Escrever("Sql", "Password", oGeral.Encripta(tb_PalavraPasse.Text))
        oGeral.ini_Escrever("Sql", "Empresa", tb_BaseDados.Text.Trim)
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
