Imports System.IO
Imports System.Data.SqlClient
Imports Geral
Public Class cl_Geral

    ''' <summary>
    ''' Windows API calls that read and write key values in INI-format files; ini_Ler and
    ''' ini_Escrever use them.
    ''' </summary>
    Private Declare Unicode Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringW" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    Private Declare Unicode Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringW" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Shifts each character code up by 5 and then by 8, 13 in all, so A (65) becomes N (78);
    ''' Desencripta reverses this. If a shifted code is outside the range Chr accepts, the error is
    ''' shown in a message box and only the characters processed so far are returned.
    ''' </summary>
    Public Function Encripta(ByVal Valor As String) As String

        Dim sValor As String
        Dim sHigh As String
        Dim iLen As Integer
        Dim iInt As Integer
        Dim cResult As String
        iLen = Len(Valor)
        cResult = ""

        sHigh = Valor

        Try

            For iInt = 1 To iLen


                sValor = Mid$(sHigh, iInt, 1)
                sValor = Asc(sValor)
                sValor = CDbl(sValor) + 10 - 5
                sValor = Chr(sValor)
                'segunda etapa
                'fim da 1º
                sValor = Asc(sValor)
                sValor = CDbl(sValor) + 10 - 2
                sValor = Chr(sValor)

                'fim da 2º
                cResult = cResult & sValor
            Next iInt
        Catch x As Exception
            MsgBox(x.Message.ToString, vbCritical, "Desencripta")
        End Try

        Encripta = cResult

    End Function

    ''' <summary>
    ''' Reverses Encripta by subtracting 5 and then 8 from each character code, so N (78) returns to
    ''' A (65). LigacaoBaseDados applies it to the stored password, so a password written to the
    ''' settings file must first pass through Encripta.
    ''' </summary>
    Public Function Desencripta(ByVal Texto As String) As String
        Dim sTexto As String = String.Empty
        Dim sNewtext As String = String.Empty
        Dim cResult As String = String.Empty


        sTexto = Texto
        Dim iLen As Integer = Len(Texto)
        Try
            For i As Integer = 1 To iLen

                sNewtext = Mid$(sTexto, i, 1)
                sNewtext = Asc(sNewtext)
                sNewtext = CDbl(sNewtext) - 10 + 5
                sNewtext = Chr(sNewtext)
                'primeira fase
                sNewtext = Asc(sNewtext)
                sNewtext = CDbl(sNewtext) - 10 + 2
                sNewtext = Chr(sNewtext)

                cResult = cResult & sNewtext
            Next i

        Catch x As Exception
            MsgBox(x.Message.ToString, vbCritical, "Encripta")

        End Try

        Desencripta = cResult

    End Function


    ''' <summary>
    ''' Reads a key from the .isi settings file named after the application, inside a fixed folder
    ''' under the PUBLIC environment folder, and creates that folder if it is missing. A missing key
    ''' yields the empty default.
    ''' </summary>
    Public Function ini_Ler(ByVal Seccao As String, ByVal Parametro As String) As String

        Dim sDados As String

        Dim iResp As Long, sTemp As String

        sTemp = Space$(1024)

        Dim sIni As String
        sIni = System.Environment.GetEnvironmentVariable("PUBLIC") & "\LORVENO\" & Application.ProductName & ".isi"
        If (Directory.Exists(System.Environment.GetEnvironmentVariable("PUBLIC") & "\LORVENO") = False) Then
            Directory.CreateDirectory(System.Environment.GetEnvironmentVariable("PUBLIC") & "\LORVENO")
        End If

        Try
            ' The API copies at most 1024 characters into the space-filled buffer and returns how
            ' many it copied, so Left$ drops the padding; longer values come back cut short.
            iResp = GetPrivateProfileString(Seccao, Parametro, "", sTemp, Len(sTemp), sIni)

            sDados = Left$(sTemp, iResp)

            Return sDados
        Catch ex As Exception
            cl_DataAcess.Log_inserir(ex.Message.ToString)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Writes a key to the same file that ini_Ler reads. True reports only that no exception was
    ''' raised; the API result held in iRet is not checked.
    ''' </summary>
    Public Function ini_Escrever(ByVal Seccao As String, ByVal Parametro As String, ByVal Valor As String) As Boolean

        Dim iRet As Long

        Dim sIni As String
        sIni = System.Environment.GetEnvironmentVariable("PUBLIC") & "\LORVENO\" & Application.ProductName & ".isi"
        If (Directory.Exists(System.Environment.GetEnvironmentVariable("PUBLIC") & "\LORVENO") = False) Then
            Directory.CreateDirectory(System.Environment.GetEnvironmentVariable("PUBLIC") & "\LORVENO")
        End If
        Try
            iRet = WritePrivateProfileString(Seccao, Parametro, Valor, sIni)

            Return True
        Catch ex As Exception
            cl_DataAcess.Log_inserir(ex.Message.ToString)
            Return False
        End Try


    End Function


    ''' <summary>
    ''' Always fills sNomeDaLicenca with a fixed demonstration text and returns True, with no other
    ''' check.
    ''' </summary>
    Public Function VerificaLicenca(ByRef sNomeDaLicenca As String) As Boolean

        sNomeDaLicenca = "Licenciado a versão de demonstração LorveNo"

        Return True
    End Function

    ''' <summary>
    ''' Builds the connection string from the Servidor, Username, Password and Empresa keys, with
    ''' the password decrypted by Desencripta. An empty value throws rather than returning False.
    ''' The ByRef outputs are filled before the connection test, so they hold the values even when
    ''' the test fails.
    ''' </summary>
    Public Function LigacaoBaseDados(ByRef myConnectionString As String, ByRef SqlServer As String, ByRef SqlUser As String, ByRef sqlPassword As String, ByRef sqlDatabase As String) As Boolean

        Dim sServidor As String = String.Empty, sDb As String = String.Empty, sUser As String = String.Empty, sPw As String = String.Empty, sPws As String = String.Empty

        sServidor = ini_Ler("SQL", "Servidor")
        sUser = ini_Ler("Sql", "Username")
        sPws = ini_Ler("Sql", "Password")
        sPw = Desencripta(sPws)

        sDb = ini_Ler("Sql", "Empresa")
        If sServidor = "" Or sUser = "" Or sPw = "" Or sDb = "" Then
            Throw New Exception("Erro no preenchimento da configuração de ligação ao SQL")



        End If

        myConnectionString = ConstruirConnectionString(sServidor, sUser, sPw, sDb)
        SqlServer = sServidor
        SqlUser = sUser
        sqlPassword = sPw
        sqlDatabase = sDb

        Try
            ' Opening and closing a connection shows that the server, credentials and database can
            ' be reached; any failure returns False.
            Using conn As New SqlConnection(myConnectionString)
                conn.Open()
                conn.Close()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Function ConstruirConnectionString(ByVal sServidor As String, ByVal sUser As String, ByVal sPassword As String, ByVal sEmpresa As String) As String
        Dim sLigacao As String = String.Empty
        ConstruirConnectionString = String.Empty

        ' Each part is trimmed, so spaces around the INI values do not reach the connection
        ' string.
        ConstruirConnectionString = "Data Source=" & sServidor.Trim & ";Initial Catalog=" & sEmpresa.Trim & ";Persist Security Info=True;User ID=" & sUser.Trim & ";Password=" & sPassword.Trim


    End Function

    ''' <summary>
    ''' Accepts nine characters starting with 1, 2, 5, 6, 8 or 9 whose last digit matches a mod-11
    ''' check digit. The first eight digits are weighted 9 down to 2. For example, 123456789 sums to
    ''' 156; 156 mod 11 is 2, and 11 − 2 gives 9, which matches the last digit. A remainder of 0 or
    ''' 1 gives check digit 0. Each early exit returns False.
    ''' </summary>
    Public Function VerificaNIF(ByVal sNIF As String) As Boolean
        Dim i, Soma As Integer
        Dim Ok As Boolean
        Soma = 0
        Ok = False


        If Len(sNIF) = 0 Then
            Exit Function
        End If

        If sNIF.Length() <> 9 Then
            Exit Function
        End If

        If InStr("125689", Left(sNIF.ToString, 1)) = 0 Then
            Exit Function
        End If

        For i = 1 To 8
            Soma = Soma + Val(Mid(sNIF.ToString, i, 1)) * (10 - i)
        Next

        Soma = Soma Mod 11
        If Soma <= 1 Then
            Soma = 0
        Else
            Soma = 11 - Soma
        End If

        If CStr(Soma) = Right(sNIF.ToString, 1) Then
            Ok = True
        End If

        VerificaNIF = Ok

    End Function
End Class
