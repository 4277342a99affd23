Imports Geral
Public Class cl_DataBaseUpdate
    ''' <summary>
    ''' Reads the catalogue version from the isi_sistema row with Numero 5 and runs the script for
    ''' that version. Only version 0 has a step: it runs 20_01_002.sql from the Catalogo folder
    ''' beside the executable and then records version 1. Any other version falls through and still
    ''' returns True.
    ''' </summary>
    Public Function dbUpdate() As Boolean
        Dim sqls = String.Empty

        sqls = "SELECT VersaoCatalogo FROM  isi_sistema WHERE  (Numero = " & 5 & ")"

        Dim myAcesso As AcessoDados = New AcessoDados
        myAcesso.ConectionString = mySession.ConnectionString.ToString
        Dim myDt As DataTable
        myDt = myAcesso.DataTable_Get(sqls)

        Dim sFile As String
        Dim sBatchCategoria As String
        Try

            ' If the query returns no row, Rows(0) throws, and the Catch shows the error with the
            ' query text and returns False.
            With myDt.Rows(0)
                Dim iver As Integer = TransformaEmInteiro(.Item("VersaoCatalogo"))
                Select Case iver
                    Case 0
                        sBatchCategoria = "20_01_002.sql"
                        sFile = My.Application.Info.DirectoryPath & "\Catalogo\" & sBatchCategoria

                        ' The version is raised only when every batch of the script succeeded, so
                        ' a failed script is run again on the next call.
                        If Update(sFile, 1) Then Call Updatecatalogo(1)


                End Select

            End With


            Return True
        Catch d As Exception

            MsgBox(d.Message.ToString & vbCrLf & sqls)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Splits the script into batches at lines whose trimmed text is GO. For example, the lines
    ''' CREATE…, a blank line, GO, INSERT… give two batches, and the second is sent after the loop.
    ''' A failing batch sets the result to False, but later batches still run.
    ''' </summary>
    Private Function Update(ByVal sFile As String, ByVal iCatalogo As Integer) As Boolean
        Dim sCr As String
        Dim s As String = String.Empty
        Dim myAcesso As AcessoDados = New AcessoDados
        myAcesso.ConectionString = mySession.ConnectionString.ToString
        Try
            Update = True
            FileOpen(1, sFile, OpenMode.Input)
            Do While Not EOF(1)
                sCr = LineInput(1)
                'trabalhar com os registos
                Select Case Trim$(sCr)
                    Case "GO"
                        If Not myAcesso.ExecutaSql(s) Then Update = False
                        s = ""
                    Case ""

                    Case Else
                        s = s & sCr & vbCrLf

                End Select
            Loop
            If Trim$(s) <> "" Then
                If Not myAcesso.ExecutaSql(s) Then Update = False
            End If
            FileClose(1)

        Catch d As Exception
            MsgBox(d.Message.ToString)
            Update = False
        End Try

        myAcesso = Nothing
    End Function

    ''' <summary>
    ''' Stores iVersao as the catalogue version in the same Numero 5 row that dbUpdate reads, and
    ''' returns ExecutaSql's result.
    ''' </summary>
    Private Function Updatecatalogo(ByVal iVersao As Integer) As Boolean
        Dim s = String.Empty


        s = "UPDATE  isi_sistema SET " & _
                "VersaoCatalogo =" & iVersao & _
                " WHERE  (Numero = " & 5 & ")"

        Dim myAcesso As AcessoDados = New AcessoDados
        myAcesso.ConectionString = mySession.ConnectionString.ToString
        Return myAcesso.ExecutaSql(s)
    End Function
End Class
