Imports System.IO

''' <summary>The start (FrmLogin, settings, FrmMain) and the shared classes every job uses.</summary>
<Collection("Programa")>
Public Class ArranqueTests

    ''' <summary>
    ''' Collection fixture: Pasta is the folder the tests run the program from, and Porta is the
    ''' port of the test SQL Server.
    ''' </summary>
    Private ReadOnly myPrograma As Programa

    Public Sub New(ByVal oPrograma As Programa)
        myPrograma = oPrograma
    End Sub

    <Fact>
    Public Sub Login_ComAPalavraPasseCerta_PreencheASessao()
        Dim f = Programa.Entra("admin", "admin")
        Assert.True(f.PodeSeguir)
        Assert.Equal("Administrador", mySession.User_Name)
        Assert.Equal(2, mySession.User_Nivel)
        Assert.Equal("(1)", mySession.AcessoSectores)
        Assert.Equal("GestaoCreditos", mySession.NomeBaseDados)
        Assert.NotEqual("", mySession.LicenciadoA)
        Assert.EndsWith(".isi", mySession.FicheiroIni)
        ' The entry is logged with the user and the machine.
        Dim dt = Programa.Consulta("SELECT CodigoUtil, Maquina FROM isi_Log WHERE Accao = N'Entrada no programa'")
        Assert.True(dt.Rows.Count > 0)
        Assert.Equal("admin", dt.Rows(0)("CodigoUtil"))
        Assert.Equal(My.Computer.Name, dt.Rows(0)("Maquina"))
    End Sub

    <Fact>
    Public Sub Login_ComAPalavraPasseErrada_ERecusado()
        ' The Finally logs admin back in even when an assert fails, because later tests in the
        ' collection assert on the Administrador session.
        Try
            Dim f = Programa.Entra("admin", "errada")
            Assert.False(f.PodeSeguir)
            Assert.Contains("incorrectos", Ui.UltimaMensagem())
            Ui.Run(Sub() f.Close())
        Finally
            Programa.Entra("admin", "admin")
        End Try
    End Sub

    <Fact>
    Public Sub SemFicheiroIsi_PedeAsDefinicoes_EOLoginSeguinteLeAs()
        ' A subfolder of the fixture's folder that has no settings file yet, so the first Entra
        ' there has to ask for the SQL Server settings.
        Dim sPasta = Path.Combine(myPrograma.Pasta, "novo")
        Try
            Programa.UsaPasta(sPasta)
            ' Queued before Entra: the handler takes the dialog as frmSqlServer, fills a
            ' "host,port" server address with the fixture's SQL login and database, and confirms.
            Ui.Dialogos.Enqueue(Sub(d)
                                    Dim s = DirectCast(d, frmSqlServer)
                                    s.tb_Servidor.Text = "127.0.0.1," & myPrograma.Porta
                                    s.tb_Utilizador.Text = Programa.SqlUtilizador
                                    s.tb_PalavraPasse.Text = Programa.SqlPalavraPasse
                                    s.tb_BaseDados.Text = Programa.BaseDeDados
                                    s.BtConfirmar.PerformClick()
                                End Sub)
            Assert.True(Programa.Entra("admin", "admin").PodeSeguir)
            ' The settings are read back from the first file in the LORVENO subfolder. The next
            ' asserts check that the server address was written and that the SQL password does not
            ' appear in plain text.
            Dim sIsi = File.ReadAllText(Directory.GetFiles(Path.Combine(sPasta, "LORVENO"))(0))
            Assert.Contains("Servidor=127.0.0.1," & myPrograma.Porta, sIsi)
            Assert.DoesNotContain(Programa.SqlPalavraPasse, sIsi)
            ' The next start reads them without asking.
            Assert.True(Programa.Entra("admin", "admin").PodeSeguir)
            Assert.Empty(Ui.Dialogos)
        Finally
            ' Restores the fixture folder so later tests use its settings file again.
            Programa.UsaPasta(myPrograma.Pasta)
        End Try
    End Sub

    <Fact>
    Public Sub UtilizadorDeNivelZero_TemOsMenusRestritos()
        Dim oGeral As New cl_Geral
        ' User leitor gets Nivel 0 and the encrypted form of its password, since Entra below must
        ' accept "leitor" as its password.
        Ui.Run(Sub() Call New AcessoDados().ExecutaSql("INSERT INTO isi_utilizadores (CodigoUtil, Nome, Nivel, palavrapasse, Activo) VALUES (N'leitor', N'Leitor', 0, N'" & oGeral.Encripta("leitor") & "', 0)"))
        Try
            Assert.True(Programa.Entra("leitor", "leitor").PodeSeguir)
            Dim f = Ui.AbreMain()
        Ui.Espera()
            Assert.False(f.Menu_Configuração.Enabled)
            Assert.False(f.menu_Utilitários.Enabled)
            Assert.False(f.ComissoesToolStripMenuItem.Enabled)
            Assert.Contains("Leitor", f.StatusBarUserName.Text)
            Ui.Run(Sub() f.Close())
        Finally
            Programa.Entra("admin", "admin")
        End Try
    End Sub

    <Fact>
    Public Sub PainelDeAlertas_MostraAPropostaCondicionalHaMaisDe20Dias()
        ' In SQL Server, GETDATE() - n subtracts n days, so dtAprovCondicional lies 25 days back,
        ' past the 20 days in the test's name.
        Ui.Run(Sub() Call New AcessoDados().ExecutaSql("INSERT INTO isi_processo (Sector_Id, NumeroProcesso, Data, Estado, dtAprovCondicional) VALUES (1, 9001, GETDATE() - 30, 40, GETDATE() - 25)"))
        Dim f = Ui.AbreMain()
        Ui.Espera()
        ' The panel is found among FrmMain's MDI children without any click, and Single requires
        ' exactly one to be open.
        Dim p = Ui.Run(Function() f.MdiChildren.OfType(Of frmPainelAlertas)().Single())
        Assert.Contains(p.gr_Condicionados.Table.Records, Function(r) CInt(r.GetValue("Proposta")) = 9001)
        ' The Alertas menu opens it again.
        Ui.Run(Sub() f.AlertasToolStripMenuItem.PerformClick())
        ' Two panels after the click: the menu opens a new one rather than reusing the open panel.
        Assert.Equal(2, Ui.Run(Function() f.MdiChildren.OfType(Of frmPainelAlertas)().Count()))
        Ui.Run(Sub() f.Close())
    End Sub

End Class
