' Maintains the velvovo_Angariador table, keyed by Angariador_Id: it deletes a row, saves through
' a one-row SELECT, reads one row and lists all rows. Deletion errors are reported through the
' Mensagem event with level 16 instead of being thrown.
Imports Geral
Public Class cl_Angariadores

    Public Event Mensagem(ByVal sTitulo As String, ByVal sMensagem As String, ByVal iNivel As Integer)

    Public Function Apagar(ByVal sCodigo As String) As Boolean
        ' Apaga a linha indicada

        Dim sSql As String = String.Empty
        Dim oRes As New DataTable
        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString
        Try
            ' The N prefix makes the key a Unicode literal, and any single quotes inside the code
            ' are doubled.
            sSql = "DELETE FROM velvovo_Angariador WHERE  (Angariador_Id = N'" & Replace(sCodigo, "'", "''") & "')"
            Return oDb.ExecutaSql(sSql)
        Catch ex As Exception
            RaiseEvent Mensagem("Apagar Angariadorl", ex.Message.ToString, 16)
            Return False
        Finally
            oDb = Nothing
        End Try

    End Function

    ''' <summary>
    ''' The SELECT picks the row for sCodigo with the same Código and Nome aliases as Ler, so a
    ''' table read by Ler has matching columns. The Boolean result of DataTable_Set is returned.
    ''' </summary>
    Public Function escrever(ByVal dt As DataTable, ByVal sCodigo As String) As Boolean
        Dim sSql As String = String.Empty
      
        sSql = "SELECT Angariador_Id as Código,"
        sSql += " Angariador_Nome as Nome"
        sSql += " From  velvovo_Angariador "
        sSql += " WHERE        (Angariador_Id = N'" & Replace(sCodigo, "'", "''") & "')"


        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString
        Return oDb.DataTable_Set(dt, sSql)
    End Function

    Public Function Ler(ByVal sCodigo As String) As DataTable

        Dim sSql As String = String.Empty
        
        sSql = "SELECT Angariador_Id as Código,"
        sSql += " Angariador_Nome as Nome"
        sSql += " From  velvovo_Angariador "
        sSql += " WHERE        (Angariador_Id = N'" & Replace(sCodigo, "'", "''") & "')"

        Return New AcessoDados().DataTable_Get(sSql.ToString)
    End Function
    ''' <summary>
    ''' Returns every angariador, with no filter and no ordering.
    ''' </summary>
    Public Function Lista() As DataTable

        Dim sSql As String = "SELECT  Angariador_Id AS Código, Angariador_Nome AS Nome FROM  velvovo_Angariador"


        Return New AcessoDados().DataTable_Get(sSql)
    End Function
End Class
