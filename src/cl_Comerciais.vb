' Maintains salespeople in velvovo_vendedor and their objectives in velvovo_objectivos. sSqlBase
' supplies the shared column list, so Escrever and Ler address the same row shape. Apagar removes
' a salesperson and then their type 1 objectives. Ler logs failures through cl_Logs and returns
' Nothing. Lista can hide inactive salespeople.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Geral
Public Class cl_Comerciais

    Public Event Mensagem(ByVal sTitulo As String, ByVal sMensagem As String, ByVal iNivel As Integer)
    ''' <summary>
    ''' The Código and Nome aliases are shared by Ler, Escrever and the full Lista.
    ''' </summary>
    Const sSqlBase As String = "SELECT  CodVen as Código, NomeVendedor as Nome , Inactivo, eMail FROM  velvovo_vendedor"

    Public Function Apagar(ByVal sCodigo As String) As Boolean
        ' Apaga a linha indicada

        Dim sSql As String = "delete FROM velvovo_vendedor where (Codven='" & Replace(sCodigo, "'", "''") & "')"

        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString
        ' The objectives are deleted only when the sales person was, so Apagar returns True only
        ' when both deletes succeed.
        Apagar = oDb.ExecutaSql(sSql)

        ' Apaga os objectivos
        sSql = "DELETE FROM velvovo_objectivos WHERE (Tipo = 1) AND (Codigo = N'" & Replace(sCodigo, "'", "''") & "')"
        If Apagar Then Apagar = oDb.ExecutaSql(sSql)

    End Function

    Public Function Escrever(ByVal dt As DataTable, ByVal sCodigo As String) As Boolean

        Dim sSql As String = sSqlBase
        ' Escrever's filter has no N prefix, unlike Ler's, and both double any apostrophes in the
        ' code.
        sSql = sSql & " WHERE   (CodVen ='" & Replace(sCodigo, "'", "''") & "')"

        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString
        Return oDb.DataTable_Set(dt, sSql)
    End Function

    Public Function Ler(ByVal sCodigo As String) As DataTable
        Dim oClogs As cl_Logs
        Dim oDt As New DataTable
        Dim sSql As String = String.Empty

        sSql = sSqlBase
        sSql = sSql & " WHERE (CodVen = N'" & Replace(sCodigo, "'", "''") & "')"

        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString
        Try
            ' On any query error the caller gets Nothing instead of an empty table, after the code
            ' and message are logged.
            oDt = oDb.DataTable_Get(sSql)
        Catch ex As Exception
            oClogs = New cl_Logs
            oClogs.Log_inserir("Ler Vendedor - " & sCodigo & " -" & ex.Message.ToString)
            Return Nothing
        Finally
            oDb = Nothing
        End Try

        Return oDt
    End Function
    ''' <summary>
    ''' bTodos defaults to True, which returns all four columns. False keeps only rows with Inactivo
    ''' = 0 and drops Inactivo and eMail from the result. Both queries are ordered by name.
    ''' </summary>
    Public Function Lista(Optional ByVal bTodos As Boolean = True) As DataTable

        Dim sSql As String = "SELECT  CodVen as Código, NomeVendedor as Nome , Inactivo, eMail FROM  velvovo_vendedor order by NomeVendedor"
        If bTodos = False Then
            sSql = "SELECT  CodVen as Código, NomeVendedor as Nome FROM  velvovo_vendedor where Inactivo= 0 order by NomeVendedor"
        End If

        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString
        Return oDb.DataTable_Get(sSql)
    End Function


End Class
