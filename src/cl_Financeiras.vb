Imports Geral
Public Class cl_Financeiras
    ''' <summary>
    ''' Column list and aliases shared by Ler and Escrever. The code column is returned under the
    ''' alias Código, so callers see that name rather than CodFinanceira.
    ''' </summary>
    Private Const sSqlBase As String = "SELECT CodFinanceira as Código, Nome, Inactiva FROM isi_financeiras "


    Public Event Mensagem(sTitulo As String, sMensagem As String, iNivel As Integer)


    ''' <summary>
    ''' Doubles each single quote so a value stays inside its SQL string literal: a'b becomes a''b.
    ''' </summary>
    Private Shared Function SqlTexto(ByVal sValor As String) As String
        Return Replace(sValor, "'", "''")
    End Function

    'apagar
    Public Function Apagar(ByVal sCodigo As String) As Boolean

        Dim myAcesso As AcessoDados
        Dim sql As String = String.Empty


        sql = "delete FROM isi_financeiras" & _
             " where (CodFinanceira='" & SqlTexto(sCodigo) & "')"
        myAcesso = New AcessoDados
        myAcesso.ConectionString = mySession.ConnectionString.ToString
        Apagar = myAcesso.ExecutaSql(sql)
        ''apaga os objectivos associado
        sql = "DELETE FROM isi_objectivos WHERE (Tipo = 0) AND (Codigo = N'" & SqlTexto(sCodigo) & "')"
        If Apagar Then Apagar = myAcesso.ExecutaSql(sql)

    End Function
    'actualiza 
    Public Function Escrever(ByVal dt As DataTable, ByVal sCodigo As String) As Boolean
        Dim sql As String = sSqlBase
        sql = sql & " WHERE   (CodFinanceira ='" & SqlTexto(sCodigo) & "')"
        Dim myAcesso As AcessoDados
        myAcesso = New AcessoDados
        myAcesso.ConectionString = mySession.ConnectionString.ToString
        ' The SELECT narrowed to this code is passed to DataTable_Set together with dt, so dt
        ' should carry the same columns and aliases that Ler returns.
        Escrever = myAcesso.DataTable_Set(dt, sql)
    End Function
    'ler
    Public Function Ler(ByVal sCodigo As String) As DataTable

        Dim dt As New DataTable
        Dim sSql As String = String.Empty
        Dim myAcesso As AcessoDados
        sSql = sSqlBase

        sSql = sSql & " WHERE (CodFinanceira = N'" & SqlTexto(sCodigo) & "')"

        myAcesso = New AcessoDados
        myAcesso.ConectionString = mySession.ConnectionString.ToString

        Try
            ' On a failed read the error is logged with the code and Nothing is returned, so
            ' callers must test for Nothing rather than for an empty table.
            dt = myAcesso.DataTable_Get(sSql)
            myAcesso = Nothing
            Return dt
        Catch ex As Exception
            Dim myLog As cl_Logs = New cl_Logs()
            myLog.Log_inserir("Ler Tipos de Processo - " & sCodigo & " -" & ex.Message.ToString)
            Return Nothing
        Finally
            myAcesso = Nothing
        End Try

    End Function

    ''' <summary>
    ''' With bTodas False only active entities are listed, and COALESCE counts a null Inactiva as
    ''' active. Both lists are ordered by Nome.
    ''' </summary>
    Public Function Lista(Optional bTodas As Boolean = True) As DataTable
        Dim sSql As String = String.Empty
        If bTodas = True Then
            sSql = "SELECT CodFinanceira as Código, Nome, Inactiva FROM isi_financeiras  order by Nome"
        Else
            sSql = "SELECT CodFinanceira as Código, Nome, Inactiva FROM isi_financeiras " & _
              " WHERE        (COALESCE (Inactiva, 0) = 0) order by Nome"
        End If


        Dim myAcesso As AcessoDados
        myAcesso = New AcessoDados
        myAcesso.ConectionString = mySession.ConnectionString.ToString
        Lista = myAcesso.DataTable_Get(sSql)

    End Function


End Class
