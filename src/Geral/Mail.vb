Imports System.Net
Imports System.Net.Mail

' The maker's library "Geral": its e-mail class, written from the callers (FrmMain's Configuração › eMail,
' cl_email).
Namespace Global.Geral

    ''' <summary>
    ''' Sends e-mail through the SMTP server of the settings kept in section [eMail] of the file
    ''' PercursoFicheiroConfiguracao (the session's .isi): Servidor, Porta, Utilizador, Password (written
    ''' with Encripta, as the SQL password) and Remetente. Configurar lets the user set them.
    ''' </summary>
    Public Class Mail

        Private Declare Unicode Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringW" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

        Private Declare Unicode Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringW" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

        Private Const Seccao As String = "eMail"

        Public PercursoFicheiroConfiguracao As String = String.Empty

        Public Sub Configurar()
            Dim fConfigurar As New frmConfigurarMail
            fConfigurar.myMail = Me
            fConfigurar.ShowDialog()
        End Sub

        ''' <summary>
        ''' sPara, sCC and sAnexos may hold several addresses / files separated by ";" or ",".
        ''' False when the message can't be sent (settings missing, server unreachable or refusing).
        ''' </summary>
        Public Function Enviar(ByVal sPara As String, ByVal sCC As String, ByVal sAnexos As String, ByVal sAssunto As String, ByVal sCorpo As String, ByVal bHtml As Boolean) As Boolean
            Try
                Using oMensagem As New MailMessage
                    oMensagem.From = New MailAddress(Ler("Remetente"))
                    For Each s In Separa(sPara)
                        oMensagem.To.Add(s)
                    Next
                    For Each s In Separa(sCC)
                        oMensagem.CC.Add(s)
                    Next
                    For Each s In Separa(sAnexos)
                        oMensagem.Attachments.Add(New Attachment(s))
                    Next
                    oMensagem.Subject = sAssunto
                    oMensagem.SubjectEncoding = Text.Encoding.UTF8
                    oMensagem.Body = sCorpo
                    oMensagem.BodyEncoding = Text.Encoding.UTF8
                    oMensagem.IsBodyHtml = bHtml

                    Dim iPorta As Integer = CInt(Val(Ler("Porta")))
                    Using oSmtp As New SmtpClient(Ler("Servidor"), If(iPorta = 0, 25, iPorta))
                        If Ler("Utilizador") <> "" Then
                            oSmtp.Credentials = New NetworkCredential(Ler("Utilizador"), New Base().Desencripta(Ler("Password")))
                        End If
                        oSmtp.Send(oMensagem)
                    End Using
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Friend Function Ler(ByVal sChave As String) As String
            Dim sTemp As String = Space$(1024)
            Dim iResp As Integer = GetPrivateProfileString(Seccao, sChave, "", sTemp, Len(sTemp), PercursoFicheiroConfiguracao)
            Return Left$(sTemp, iResp)
        End Function

        Friend Sub Escrever(ByVal sChave As String, ByVal sValor As String)
            WritePrivateProfileString(Seccao, sChave, sValor, PercursoFicheiroConfiguracao)
        End Sub

        Private Shared Function Separa(ByVal sLista As String) As String()
            Return (If(sLista, "")).Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim()).Where(Function(s) s <> "").ToArray()
        End Function

    End Class

End Namespace
