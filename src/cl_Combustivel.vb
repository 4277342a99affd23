' Returns every fuel type as code and description columns, queried through AcessoDados with the
' session connection string.
Imports Geral
Public Class cl_Combustivel
 

    Public Function Lista() As DataTable

        Dim sSql As String = "SELECT TipoCombustivel_Id AS Código, TipoCombustivel_Nome AS Descrição FROM velvovo_TipoCombustivel"

        Dim oDb As New AcessoDados
        oDb.ConectionString = mySession.ConnectionString.ToString
        Return oDb.DataTable_Get(sSql)
    End Function


End Class
