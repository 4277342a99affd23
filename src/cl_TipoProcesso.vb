' Manages process types in isi_tipoProcesso, keyed by the text code TipoProcesso. It offers the
' same read, save, delete and list operations as the financing types. It also has a query that
' maps a type to one of the two TipoDeCredito values from its Automovel flag. Codes go into quoted
' SQL literals with doubled apostrophes. Ler, Escrever and QualTipoCredito all build on the
' sSqlBase select.
Imports System.Data.SqlClient

Public Class cl_TipoProcesso

    ''' <summary>
    ''' The values are fixed at 1 and 2, so any code that stores them as integers depends on these
    ''' numbers.
    ''' </summary>
    Public Enum TipoDeCredito
        CreditoAuto = 1
        CreditoPessoal = 2

    End Enum


    ''' <summary>
    ''' Automovel is selected here so QualTipoCredito can read it; Ler and Escrever carry the column
    ''' as well.
    ''' </summary>
    Private Const sSqlBase = "SELECT TipoProcesso, Descricao, Automovel FROM isi_tipoProcesso"
    Public Function Apagar(ByVal sCodigo As String) As Boolean
        Dim sSql As String
        sSql = "delete FROM isi_tipoProcesso where (TipoProcesso='" & Replace(sCodigo, "'", "''") & "')"
        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Apagar = odbBase.ExecutaSql(sSql)
    End Function

    Public Function Escrever(ByVal dt As DataTable, ByVal sCodigo As String) As Boolean
        Dim sSql As String
        sSql = sSqlBase
        sSql = sSql & " WHERE   (TipoProcesso ='" & Replace(sCodigo, "'", "''") & "')"

        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return odbBase.DataTable_Set(dt, sSql)
    End Function

    Public Function Ler(ByVal sCodigo As String) As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = sSqlBase
        sSql = sSql & " WHERE (TipoProcesso = N'" & Replace(sCodigo, "'", "''") & "')"

        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Try
            dt = odbBase.DataTable_Get(sSql)
        Catch ex As Exception
            Dim crLog As New cl_Logs
            crLog.Log_inserir("Ler Tipos de Processo - " & sCodigo & " -" & ex.Message.ToString)
            ' A failed read is logged and Nothing is returned, so callers must check for Nothing
            ' before using Rows.
            Return Nothing
        Finally
            odbBase = Nothing
        End Try
        odbBase = Nothing
        Return dt
    End Function
    Public Function Lista() As DataTable
        Dim sSql As String
        sSql = "SELECT TipoProcesso as Código, Descricao as Descrição FROM isi_tipoProcesso"
        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return odbBase.DataTable_Get(sSql)
    End Function

    ''' <summary>
    ''' Decides the credit kind from the Automovel column of the matching row: True gives
    ''' CreditoAuto, and False gives CreditoPessoal. An unknown code or any exception also yields
    ''' CreditoAuto, so the caller cannot tell a missing type from a real car-credit type.
    ''' </summary>
    Public Function QualTipoCredito(sCodigo As String) As TipoDeCredito
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = sSqlBase
        sSql = sSql & " WHERE (TipoProcesso = N'" & Replace(sCodigo, "'", "''") & "')"

        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Try
            dt = odbBase.DataTable_Get(sSql)
            If dt.Rows.Count = 0 Then
                Return TipoDeCredito.CreditoAuto
            End If
            If dt.Rows(0)("Automovel") = True Then
                Return TipoDeCredito.CreditoAuto
            Else
                Return TipoDeCredito.CreditoPessoal
            End If


        Catch ex As Exception

            Return TipoDeCredito.CreditoAuto
        End Try

    End Function


    Public Event Mensagem(sTitulo As String, sMensagem As String, iNivel As Integer)


End Class
