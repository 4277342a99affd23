' Reads and adds brand names and brand/model pairs in isi_Marcas and isi_Modelos through
' AcessoDados. Each add first queries for the trimmed value. Only when no row comes back does it
' add a row to that result table, save it with the same query and log the creation. Both adds
' return True whether or not a row was added.
Imports Geral
Public Class cl_Marcas

    Public Function Lista() As DataTable
        Dim sSql As String = "SELECT Marca FROM isi_Marcas "
        Dim ad As New AcessoDados
        Return ad.DataTable_Get(sSql)

    End Function

    Public Function Add(ByVal sMarca As String) As Boolean

        Dim sSql As String
        sSql = String.Empty
        ' Doubling quotes keeps O'Neil inside the literal as N'O''Neil'; the N prefix makes it a
        ' Unicode string.
        sSql = "SELECT  Marca FROM isi_Marcas WHERE (Marca = N'" & sMarca.Trim.Replace("'", "''") & "')"
        Dim dt As DataTable
        Dim dr As DataRow
        Dim ad As New AcessoDados With {.ConectionString = Variaveis.mySession.ConnectionString.ToString}
        dt = ad.DataTable_Get(sSql)
        If dt.Rows.Count = 0 Then
            dr = dt.NewRow
            dr("Marca") = sMarca.Trim
            dt.Rows.Add(dr)
            ' The row is saved using the same query text that loaded the table.
            ad.DataTable_Set(dt, sSql)
            Dim log As New cl_Logs
            log.Log_inserir("Criada a Marca " & sMarca.Trim)

        End If
        dt = Nothing
        ad = Nothing

        Return True
    End Function
End Class
Public Class cl_Modelos

    Public Function Lista(ByVal sMarca As String) As DataTable
        ' If() turns a Nothing brand into an empty string so Replace cannot fail, matching rows
        ' with an empty Marca.
        Dim sSql As String = "SELECT  Modelo FROM isi_Modelos WHERE (Marca = N'" & If(sMarca, String.Empty).Replace("'", "''") & "')"
        Dim ad As New AcessoDados
        Return ad.DataTable_Get(sSql)
    End Function

    Public Function add(ByVal sMarca As String, ByVal sModelo As String) As Boolean

        Dim sSql As String
        sSql = String.Empty
        sSql = "SELECT Marca, Modelo FROM isi_Modelos WHERE (Marca = N'" & sMarca.Trim.Replace("'", "''") & "') AND (Modelo = N'" & sModelo.Trim.Replace("'", "''") & "')"
        Dim dt As DataTable
        Dim dr As DataRow
        Dim ad As New AcessoDados With {.ConectionString = Variaveis.mySession.ConnectionString.ToString}
        Dim log As cl_Logs
        dt = ad.DataTable_Get(sSql)
        ' A duplicate is the exact brand and model pair, so one model name may exist under several
        ' brands.
        If dt.Rows.Count = 0 Then
            dr = dt.NewRow
            dr("Marca") = sMarca.Trim
            dr("Modelo") = sModelo.Trim
            dt.Rows.Add(dr)
            ad.DataTable_Set(dt, sSql)
            log = New cl_Logs
            log.Log_inserir("Criada o modelo  " & sModelo.Trim & " da marca " & sMarca.Trim)

        End If
        dt = Nothing
        ad = Nothing

        Return True
    End Function
End Class
