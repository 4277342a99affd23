Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports CrystalDecisions.Windows.Forms

''' <summary>Reports (FrmMain.ExtrairMapa → Geral.Cristal2013) and e-mail (Geral.Mail, cl_email).</summary>
<Collection("Programa")>
Public Class RelatoriosEmailTests

    ''' <summary>
    ''' Fixture shared by the "Programa" collection; its port appears in the expected server line of
    ''' the report and its folder holds the test mailbox.
    ''' </summary>
    Private ReadOnly myPrograma As Programa

    Public Sub New(ByVal oPrograma As Programa)
        myPrograma = oPrograma
    End Sub

    <Fact>
    Public Sub MapaDeProducao_ChegaAoVisorComOMapaALigacaoEOsParametrosPorOrdem()
        Dim f = Ui.AbreMain()
        Try
            ' The menu click goes through to ExtrairMapa; the viewer is then looked up among
            ' FrmMain's MDI children by Visor.
            Ui.Run(Sub() f.MapaDeProduçãoToolStripMenuItem.PerformClick())
            Dim s As String = Ui.Run(Function() Visor(f).Text)
            Dim nl = Environment.NewLine
            Assert.Contains("\Mapas\Producao.rpt", s)
            Assert.Contains("Servidor: 127.0.0.1," & myPrograma.Porta & nl & "Base de dados: " & Programa.BaseDeDados & nl &
                            "Utilizador: " & Programa.SqlUtilizador & nl, s)
            ' The parameters are expected in index order 0 to 4: the first four empty, the fifth
            ' the session user id, followed by a blank line.
            Assert.Contains("  0: " & nl & "  1: " & nl & "  2: " & nl & "  3: " & nl & "  4: " & mySession.User_Id & nl & nl, s)
        Finally
            Ui.Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub MapaSemLinhaNoDicionario_AvisaENaoAbreOVisor()
        Dim f = Ui.AbreMain()
        Try
            ' The test expects map 2 to have no dictionary row, so a warning is shown and no
            ' viewer form is created.
            Ui.Run(Sub() f.ExtrairMapa(2))
            Assert.StartsWith("Não foi possível abrir o mapa", Ui.UltimaMensagem())
            Assert.Null(Ui.Run(Function() Visor(f)))
        Finally
            Ui.Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub EmailDeAprovacao_ChegaAoServidorSmtpDaConfiguracao()
        ' A free loopback port is chosen so the SMTP server started next does not collide with
        ' anything already listening.
        Dim iPorta = PortaLivre()
        Dim sCaixa = Path.Combine(myPrograma.Pasta, "caixa")
        ' aiosmtpd's Mailbox handler stores each received message as a Maildir file under the
        ' fixture folder; delivered messages land in its "new" subfolder.
        Dim oSmtp = Process.Start(New ProcessStartInfo("/usr/bin/python3", String.Format("-m aiosmtpd -n -l 127.0.0.1:{0} -c aiosmtpd.handlers.Mailbox ""{1}""", iPorta, sCaixa)) With {.UseShellExecute = False})
        Try
            Configura(iPorta)
            ' Backslashes become forward slashes because the file is read on the Unix-like host
            ' that runs /usr/bin/python3.
            Dim sIsi = File.ReadAllText(mySession.FicheiroIni.Replace("\", "/"))
            Assert.Contains("Remetente=creditos@exemplo.pt", sIsi)
            Assert.DoesNotContain("Segredo.1", sIsi)

            ' The server needs time to bind; the loop polls every 200 ms for up to 20 seconds and
            ' then continues, leaving the send assertion to fail if it never started.
            Dim fim = DateTime.Now.AddSeconds(20)
            Do Until Ligado(iPorta) OrElse DateTime.Now > fim
                Threading.Thread.Sleep(200)
            Loop
            Assert.True(Ui.Run(Function() New cl_email().eMail_Enviar("cliente@exemplo.pt", "", "Maria Silva", "1/20", "", 3, "Aprovação")))

            ' Single() fails unless exactly one message reached the mailbox.
            Dim sMensagem = File.ReadAllText(Directory.GetFiles(Path.Combine(sCaixa, "new")).Single())
            Assert.Matches("(?m)^To: <?cliente@exemplo\.pt>?\r?$", sMensagem)
            Assert.Matches("(?m)^From: <?creditos@exemplo\.pt>?\r?$", sMensagem)
            ' The subject contains a non-ASCII character and may arrive encoded, so it is decoded
            ' before comparing.
            Assert.Equal("Aprovação", Descodifica(Regex.Match(sMensagem, "(?m)^Subject: (.*?)\r?$").Groups(1).Value))
        Finally
            ' Kill runs in Finally so the server process does not outlive the test when an
            ' assertion fails.
            oSmtp.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Enviar_ServidorInacessivel_DevolveFalse()
        ' No listener is on the freshly freed port, so the connection is refused and Enviar is
        ' expected to return False.
        Configura(PortaLivre())
        Dim oMail As New Geral.Mail With {.PercursoFicheiroConfiguracao = mySession.FicheiroIni}
        Assert.False(Ui.Run(Function() oMail.Enviar("cliente@exemplo.pt", "", "", "Teste", "Corpo", False)))
    End Sub

    ''' <summary>Configuração › eMail, as a user fills the dialog.</summary>
    Private Shared Sub Configura(ByVal iPorta As Integer)
        Dim f = Ui.AbreMain()
        ' The handler is queued before the menu click so it is ready when the configuration dialog
        ' opens.
        Ui.Dialogos.Enqueue(Sub(d)
                                Dim c = DirectCast(d, Geral.frmConfigurarMail)
                                c.tb_Servidor.Text = "127.0.0.1"
                                c.tb_Porta.Text = iPorta.ToString
                                c.tb_Utilizador.Text = "comercial"
                                c.tb_PalavraPasse.Text = "Segredo.1"
                                c.tb_Remetente.Text = "creditos@exemplo.pt"
                                c.BtConfirmar.PerformClick()
                            End Sub)
        Ui.Run(Sub()
                   f.EMailToolStripMenuItem.PerformClick()
                   f.Close()
               End Sub)
    End Sub

    Private Shared Function Visor(ByVal f As FrmMain) As CrystalReportViewer
        ' Returns Nothing when no MDI child holds a viewer, which the warning test relies on.
        Return f.MdiChildren.SelectMany(Function(c) c.Controls.OfType(Of CrystalReportViewer)()).FirstOrDefault()
    End Function

    Private Shared Function PortaLivre() As Integer
        ' Port 0 lets the operating system pick an unused port; stopping the listener releases it
        ' for the caller.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        PortaLivre = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    Private Shared Function Ligado(ByVal iPorta As Integer) As Boolean
        Try
            ' Connecting and immediately disposing only checks that something accepts on the port;
            ' a refusal raises SocketException.
            Using c As New TcpClient("127.0.0.1", iPorta)
            End Using
            Return True
        Catch ex As SocketException
            Return False
        End Try
    End Function

    ''' <summary>An RFC 2047 header: "=?utf-8?B?...?=" or "=?utf-8?Q?...?=" words, or plain text.</summary>
    Private Shared Function Descodifica(ByVal s As String) As String
        ' Each encoded word and the whitespace after it are replaced, so adjacent words join
        ' without spaces.
        Return Regex.Replace(s, "=\?utf-8\?([BQ])\?([^?]*)\?=\s*",
                             Function(m)
                                 If m.Groups(1).Value.ToUpper() = "B" Then Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups(2).Value))
                                 ' For Q encoding, underscores become spaces and each =XX pair
                                 ' becomes one char with that byte value, e.g. "=C3=A7" gives
                                 ' chars 0xC3 and 0xA7.
                                 Dim q = Regex.Replace(m.Groups(2).Value.Replace("_", " "), "=([0-9A-F]{2})", Function(h) ChrW(Convert.ToInt32(h.Groups(1).Value, 16)).ToString())
                                 ' Those chars are turned back into bytes and decoded as UTF-8, so
                                 ' "=C3=A7" becomes "ç".
                                 Return Text.Encoding.UTF8.GetString(q.Select(Function(c) CByte(AscW(c))).ToArray())
                             End Function, RegexOptions.IgnoreCase)
    End Function

End Class
