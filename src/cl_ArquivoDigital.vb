Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' The digital archive (isi_ArquivoDigital): files kept in the database for a sales point
''' (PontoVenda "PV…", sector and proposal 0) or for a sector and proposal (PontoVenda "").
''' </summary>
Public Class cl_ArquivoDigital

    ''' <summary>
    ''' Entries are filtered by sector, proposal and sales point, oldest first (Data, then Id); a
    ''' Nothing sales point becomes "", which matches the sector and proposal entries.
    ''' </summary>
    Public Function Lista(ByVal iSector As Integer, ByVal iProcesso As Integer, ByVal sPontoVenda As String) As DataTable
        Return Executa("SELECT Id, Ficheiro, Data FROM isi_ArquivoDigital " &
                       "WHERE Sector_Id = @Sector_Id AND NumeroProcesso = @NumeroProcesso AND PontoVenda = @PontoVenda ORDER BY Data, Id",
                       "@Sector_Id", iSector, "@NumeroProcesso", iProcesso, "@PontoVenda", If(sPontoVenda, ""))
    End Function

    ''' <summary>
    ''' Only the file name is stored, with the whole file read into memory; ReadAllBytes runs before
    ''' Executa, so an unreadable file throws to the caller instead of showing a message.
    ''' </summary>
    Public Function Adicionar(ByVal iSector As Integer, ByVal iProcesso As Integer, ByVal sPontoVenda As String, ByVal sFicheiro As String) As Boolean
        ' Data is set by the server's clock (GETDATE). True means only that the statement ran
        ' without error.
        Return Executa("INSERT INTO isi_ArquivoDigital (Sector_Id, NumeroProcesso, PontoVenda, Ficheiro, Conteudo, Data) " &
                       "VALUES (@Sector_Id, @NumeroProcesso, @PontoVenda, @Ficheiro, @Conteudo, GETDATE())",
                       "@Sector_Id", iSector, "@NumeroProcesso", iProcesso, "@PontoVenda", If(sPontoVenda, ""),
                       "@Ficheiro", Path.GetFileName(sFicheiro), "@Conteudo", File.ReadAllBytes(sFicheiro)) IsNot Nothing
    End Function

    Public Function Ler(ByVal iId As Integer) As Byte()
        Dim dt As DataTable = Executa("SELECT Conteudo FROM isi_ArquivoDigital WHERE Id = @Id", "@Id", iId)
        ' Nothing both when the query fails and when no entry has that Id.
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)("Conteudo")
    End Function

    Public Function Apagar(ByVal iId As Integer) As Boolean
        ' True even when no entry matched, since a DELETE returns an empty, non-Nothing table.
        Return Executa("DELETE FROM isi_ArquivoDigital WHERE Id = @Id", "@Id", iId) IsNot Nothing
    End Function

    ''' <summary>Runs sSql with the (name, value) pairs; Nothing after an error, which is shown.</summary>
    Private Function Executa(ByVal sSql As String, ByVal ParamArray aParametros() As Object) As DataTable
        Dim dt As New DataTable
        Try
            Using cn As New SqlConnection(mySession.ConnectionString)
                Using cmd As New SqlCommand(sSql, cn)
                    ' aParametros alternates name, value: ("@Id", 5) adds @Id = 5.
                    For i As Integer = 0 To aParametros.Length - 1 Step 2
                        cmd.Parameters.AddWithValue(aParametros(i), aParametros(i + 1))
                    Next
                    cn.Open()
                    ' Only text starting with "SELECT" (case-sensitive) fills dt; other statements
                    ' leave it empty, which callers read as success.
                    If sSql.StartsWith("SELECT") Then dt.Load(cmd.ExecuteReader()) Else cmd.ExecuteNonQuery()
                End Using
            End Using
            Return dt
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Arquivo Digital")
            Return Nothing
        End Try
    End Function

End Class
