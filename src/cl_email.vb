Imports System.IO
Imports Geral
Public Class cl_email
    Public Function eMail_Enviar(ByVal sPara As String, ByVal sCC As String, ByVal sNome1Titular As String, ByVal sNumeroProcesso As String, ByVal sMensagem As String, ByVal iModelo As Integer, ByVal sAssunto As String) As Boolean
        Dim sModelo As String = String.Empty
        Dim sHtml As String = String.Empty

        sModelo = Modelos_get(iModelo)
        If File.Exists(Application.StartupPath & "\email\" & sModelo) = False Then
            MsgBox("Arquivo não encontrado!", MsgBoxStyle.Critical, "Envio de email")
            Return False
        Else


            sHtml = File.ReadAllText(Application.StartupPath & "\email\" & sModelo)
            sHtml = Replace(sHtml, "@Nome1Titular@", sNome1Titular)
            sHtml = Replace(sHtml, "@NumeroProcesso@", sNumeroProcesso)
            sHtml = Replace(sHtml, "@UserName@", Variaveis.mySession.User_Name.ToString)
            sHtml = Replace(sHtml, "@DocumentoObservacoes@", sMensagem)

        End If
        Return enviar(sPara, sCC, sAssunto, sHtml)
    End Function

    ''' <summary>
    ''' Only types 1 to 3 are queried; any other value returns an empty name without touching the
    ''' database. When several rows share a type, the first row's modelo is used, and no row also
    ''' gives an empty name.
    ''' </summary>
    Private Function Modelos_get(ByVal iQual As Integer) As String
        Dim s = String.Empty

        Dim sModelo As String = String.Empty
        s = "SELECT Titulo, modelo" & _
            " FROM isi_Dicionario_eMail"
        Select Case iQual
            Case 1
                s = s & " WHERE (Tipo = 1)"
            Case 2
                s = s & " WHERE (Tipo = 2)"
            Case 3
                s = s & " WHERE (Tipo = 3)"
            Case Else
                Return ""
        End Select



        Dim myAcesso As AcessoDados = New AcessoDados
        myAcesso.ConectionString = Variaveis.mySession.ConnectionString.ToString
        Dim dt As DataTable = myAcesso.DataTable_Get(s)


        If dt.Rows.Count = 0 Then
            Return ""
        End If

        With dt.Rows(0)
            sModelo = TransformaEmString(.Item("modelo"))
        End With

        Modelos_get = sModelo

        dt = Nothing
        Return sModelo
    End Function

    ''' <summary>
    ''' Sends with no attachments, using the mail settings file recorded in the session; any
    ''' exception becomes False.
    ''' </summary>
    Private Function enviar(ByVal sPara As String, ByVal sCC As String, ByVal sAssunto As String, ByVal sHtml As String) As Boolean
        Dim myMail As New Geral.Mail
        Dim bOK As Boolean = False
        Dim sAnexos As String = ""

        myMail.PercursoFicheiroConfiguracao = mySession.FicheiroIni.ToString
        Try
            bOK = myMail.Enviar(sPara, sCC, sAnexos, sAssunto, sHtml, True)
        Catch ex As Exception
            bOK = False
        End Try

        myMail = Nothing

        Return bOK
    End Function

End Class
