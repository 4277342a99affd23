''' <summary>
''' The entry: connects to the database named in the .isi file (asking for the SQL Server settings
''' when they are missing or fail), checks the licence and the user, and fills mySession.
''' PodeSeguir is True only after a good login.
''' </summary>
Public Class FrmLogin

    Public PodeSeguir As Boolean = False

    Private Sub FrmLogin_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        mySession = New cl_sessao
        mySession.FicheiroIni = System.Environment.GetEnvironmentVariable("PUBLIC") & "\LORVENO\" & Application.ProductName & ".isi"

        ' Until the connection works the settings are asked again; giving them up ends the program.
        Do Until LigaBaseDados()
            If New frmSqlServer().ShowDialog(Me) <> DialogResult.OK Then
                Me.Close()
                Exit Sub
            End If
        Loop

        Dim sLicenca As String = String.Empty
        mySession.Licenciado = New cl_Geral().VerificaLicenca(sLicenca)
        mySession.LicenciadoA = sLicenca
        If Not mySession.Licenciado Then
            MsgBox(sLicenca, MsgBoxStyle.Critical, Me.Text)
            Me.Close()
            Exit Sub
        End If

        tb_Utilizador.Select()
    End Sub

    Private Function LigaBaseDados() As Boolean
        Try
            Return New cl_Geral().LigacaoBaseDados(mySession.ConnectionString, mySession.Servidor, mySession.SqlUser, mySession.SqlPassword, mySession.NomeBaseDados)
        Catch ex As Exception
            ' The .isi file is missing or incomplete.
            Return False
        End Try
    End Function

    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click
        Dim sNome As String = String.Empty
        Dim iNivel As Integer = 0

        If Not cl_DataAcess.Utilizadore_ValidarPassword(tb_Utilizador.Text.Trim, tb_PalavraPasse.Text, sNome, iNivel) Then
            MsgBox("Utilizador ou palavra-passe incorrectos !", MsgBoxStyle.Exclamation, Me.Text)
            tb_PalavraPasse.Text = String.Empty
            tb_PalavraPasse.Select()
            Exit Sub
        End If

        mySession.User_Id = tb_Utilizador.Text.Trim
        mySession.User_Name = sNome
        mySession.User_Nivel = iNivel
        mySession.AcessoSectores = New cl_Utilizadores().Acede(mySession.User_Id)

        Call New cl_DataBaseUpdate().dbUpdate()
        Call New cl_Logs().Log_inserir("Entrada no programa")

        PodeSeguir = True
        Me.Close()
    End Sub

    Private Sub bt_SqlServer_Click(sender As Object, e As EventArgs) Handles bt_SqlServer.Click
        If New frmSqlServer().ShowDialog(Me) = DialogResult.OK AndAlso Not LigaBaseDados() Then
            MsgBox("Não foi possivel ligar ao SQL Server !", MsgBoxStyle.Exclamation, Me.Text)
        End If
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

End Class
