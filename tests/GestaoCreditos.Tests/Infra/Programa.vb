Imports System.IO
Imports System.Net
Imports System.Net.Sockets

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program as a user starts it: the SQL Server stand-in on a free port with a fresh database
''' from src/Catalogo/GestaoCreditos.sql, the .isi settings in a folder of PUBLIC, and a login
''' through FrmLogin. Shared by every test class of the "Programa" collection.
''' </summary>
Public Class Programa
    Implements IDisposable

    Public Const SqlUtilizador As String = "sa"
    Public Const SqlPalavraPasse As String = "Teste.2026"
    Public Const BaseDeDados As String = "GestaoCreditos"

    Public ReadOnly Porta As Integer
    Public ReadOnly Pasta As String
    Private ReadOnly myServidor As Process

    Public Shared ReadOnly Property Raiz As String
        Get
            Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            Do Until File.Exists(Path.Combine(d.FullName, "GestaoCreditos.sln"))
                d = d.Parent
            Loop
            Return d.FullName
        End Get
    End Property

    Public Sub New()
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Porta = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Pasta = Path.Combine(Path.GetTempPath(), "gc-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Pasta)
        ' Mono's file dialog starts on the desktop and refuses to open a file while that folder is missing.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Pasta)

#If DEBUG Then
        Const sConfiguracao As String = "Debug"
#Else
        Const sConfiguracao As String = "Release"
#End If
        Dim psi As New ProcessStartInfo("dotnet", String.Format("""{1}/stubs/SqlServer/bin/{0}/net10.0/SqlServer.dll"" --port {2} --db ""{3}/gc.db"" --user {4} --password {5} --script ""{1}/src/Catalogo/GestaoCreditos.sql""",
                                                            sConfiguracao, Raiz, Porta, Pasta, SqlUtilizador, SqlPalavraPasse))
        psi.UseShellExecute = False
        myServidor = Process.Start(psi)
        Dim fim = DateTime.Now.AddSeconds(90)
        Do
            Try
                Using c As New TcpClient("127.0.0.1", Porta)
                End Using
                Exit Do
            Catch ex As SocketException
                If DateTime.Now > fim OrElse myServidor.HasExited Then Throw New Exception("O SQL Server de teste não arrancou.")
                Threading.Thread.Sleep(200)
            End Try
        Loop

        ' cl_email reads its templates from the "email" folder beside the running program, here the test host.
        Dim sModelos = Path.Combine(Application.StartupPath, "email")
        Directory.CreateDirectory(sModelos)
        For Each sModelo In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "email"))
            File.Copy(sModelo, Path.Combine(sModelos, Path.GetFileName(sModelo)), True)
        Next

        UsaPasta(Pasta)
        EscreveIsi(Porta)
        Entra("admin", "admin")
    End Sub

    ''' <summary>PUBLIC, where the program keeps LORVENO\*.isi.</summary>
    Public Shared Sub UsaPasta(ByVal sPasta As String)
        Environment.SetEnvironmentVariable("PUBLIC", sPasta)
    End Sub

    Public Shared Sub EscreveIsi(ByVal iPorta As Integer)
        Dim oGeral As New cl_Geral
        oGeral.ini_Escrever("SQL", "Servidor", "127.0.0.1," & iPorta)
        oGeral.ini_Escrever("Sql", "Username", SqlUtilizador)
        oGeral.ini_Escrever("Sql", "Password", oGeral.Encripta(SqlPalavraPasse))
        oGeral.ini_Escrever("Sql", "Empresa", BaseDeDados)
    End Sub

    ''' <summary>Logs in through FrmLogin as a user would; returns the closed login form.</summary>
    Public Shared Function Entra(ByVal sUtilizador As String, ByVal sPalavraPasse As String) As FrmLogin
        Dim f As FrmLogin = Ui.Run(Function() New FrmLogin())
        Ui.Run(Sub() f.Show())
        Dim fim = DateTime.Now.AddSeconds(30)
        Do Until Ui.Run(Function() mySession IsNot Nothing AndAlso mySession.LicenciadoA <> "") OrElse DateTime.Now > fim
            Ui.Espera(50)
        Loop
        Ui.Run(Sub()
                   f.tb_Utilizador.Text = sUtilizador
                   f.tb_PalavraPasse.Text = sPalavraPasse
                   f.BtConfirmar.PerformClick()
               End Sub)
        Return f
    End Function

    ''' <summary>Runs a query on the test database (for checks only).</summary>
    Public Shared Function Consulta(ByVal sSql As String) As DataTable
        Return Ui.Run(Function() New AcessoDados().DataTable_Get(sSql))
    End Function

    Public Shared Function Valor(ByVal sSql As String) As Object
        Dim dt = Consulta(sSql)
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)(0)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not myServidor.HasExited Then myServidor.Kill()
        Catch
        End Try
    End Sub

End Class

<CollectionDefinition("Programa")>
Public Class ProgramaColeccao
    Implements ICollectionFixture(Of Programa)
End Class
