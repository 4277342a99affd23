' Returns every row of isi_Seguros as a two-column table, with Seguros_Id and Seguros_Descricao
' renamed Código and Descrição.
Imports System.Data.SqlClient

Public Class cl_seguro
    Public Function Lista() As DataTable
        Dim sSql As String

        sSql = "SELECT        Seguros_Id AS Código, Seguros_Descricao AS Descrição FROM   isi_Seguros"

        Dim odbBase As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}

        Return odbBase.DataTable_Get(sSql)


    End Function
End Class
