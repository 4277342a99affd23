''' <summary>
''' Reads, saves, deletes and lists rows of isi_tipoFinanciamento, keyed by the text code TipoFinac.
''' Each code is placed inside a quoted SQL literal after its apostrophes are doubled. Ler and
''' Escrever share the sSqlBase column list, so they work on rows of the same shape.
''' </summary>
Public Class cl_TipoFinanciamento

    ''' <summary>
    ''' Shared select for Ler and Escrever. Adding a column here changes both the table that is read
    ''' and the one DataTable_Set works against.
    ''' </summary>
    Private Const sSqlBase = "SELECT TipoFinac, Descricao FROM isi_tipoFinanciamento"

    Public Function Apagar(ByVal sCodigo As String) As Boolean
        Dim sSql As String
        ' Doubling each apostrophe keeps a code inside one literal; for example A'B becomes
        ' 'A''B'.
        sSql = "delete FROM isi_tipoFinanciamento where (TipoFinac='" & Replace(sCodigo, "'", "''") & "')"
        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Apagar = odbBase.ExecutaSql(sSql)
    End Function

    Public Function Escrever(ByVal dt As DataTable, ByVal sCodigo As String) As Boolean
        Dim sSql As String
        sSql = sSqlBase
        sSql = sSql & " WHERE   (TipoFinac ='" & Replace(sCodigo, "'", "''") & "')"

        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return odbBase.DataTable_Set(dt, sSql)
    End Function

    Public Function Ler(ByVal sCodigo As String) As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = sSqlBase
        ' The N prefix makes the code a Unicode literal, so accented codes compare as typed.
        sSql = sSql & " WHERE (TipoFinac = N'" & Replace(sCodigo, "'", "''") & "')"

        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Try
            dt = odbBase.DataTable_Get(sSql)
        Catch ex As Exception
            Dim crLog As New cl_Logs
            crLog.Log_inserir("Ler Tipos de Processo - " & sCodigo & " -" & ex.Message.ToString)
            ' Unlike the sector reader, a failure here returns Nothing rather than an empty table,
            ' so callers must test for Nothing.
            Return Nothing
        Finally
            odbBase = Nothing
        End Try
        odbBase = Nothing
        Return dt
    End Function

    Public Function Lista() As DataTable
        Dim sSql As String
        sSql = "SELECT TipoFinac as Código, Descricao as Descrição FROM isi_tipoFinanciamento"
        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return odbBase.DataTable_Get(sSql)
    End Function


    Public Event Mensagem(sTitulo As String, sMensagem As String, iNivel As Integer)


End Class
