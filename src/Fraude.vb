Imports System.Data.SqlClient
''' <summary>
''' The fraud registry: who reported a NIF as fraud, and when (isi_Fraude). A reporter holds at
''' most one report per NIF.
''' </summary>
Public Class Fraude

    ''' <summary>
    ''' Reports come oldest first, ordered by Data. A NIF never reported gives an empty table.
    ''' </summary>
    Public Function Verificar(ByVal sNif As String) As DataTable
        Return Executa("SELECT QuemReportou, Data, Obs FROM isi_Fraude WHERE NIF = @NIF ORDER BY Data", sNif, "", "", True)
    End Function

    Public Sub Registar(ByVal sNif As String, ByVal sQuemReportou As String, ByVal sObs As String)
        ' The NOT EXISTS guard makes a repeat report by the same reporter for the same NIF insert
        ' nothing, so the first report's date and Obs stay. Data comes from the server clock.
        Executa("INSERT INTO isi_Fraude (NIF, QuemReportou, Data, Obs) SELECT @NIF, @QuemReportou, GETDATE(), @Obs " &
                "WHERE NOT EXISTS (SELECT 1 FROM isi_Fraude WHERE NIF = @NIF AND QuemReportou = @QuemReportou)", sNif, sQuemReportou, sObs, False)
    End Sub

    Public Sub Anular(ByVal sNif As String, ByVal sQuemReportou As String)
        Executa("DELETE FROM isi_Fraude WHERE NIF = @NIF AND QuemReportou = @QuemReportou", sNif, sQuemReportou, "", False)
    End Sub

    ''' <summary>
    ''' Each statement gets all three parameters, whether it uses them or not, and runs on its own
    ''' connection. bLer chooses between loading a reader into the table and a plain execute, which
    ''' returns the table empty.
    ''' </summary>
    Private Function Executa(ByVal sSql As String, ByVal sNif As String, ByVal sQuemReportou As String, ByVal sObs As String, ByVal bLer As Boolean) As DataTable
        Dim dt As New DataTable
        Using cn As New SqlConnection(mySession.ConnectionString)
            Using cmd As New SqlCommand(sSql, cn)
                ' Only the NIF is trimmed, so " 123" and "123" match, but reporter names must
                ' match exactly.
                cmd.Parameters.AddWithValue("@NIF", sNif.Trim)
                cmd.Parameters.AddWithValue("@QuemReportou", sQuemReportou)
                cmd.Parameters.AddWithValue("@Obs", sObs)
                cn.Open()
                If bLer Then
                    dt.Load(cmd.ExecuteReader())
                Else
                    cmd.ExecuteNonQuery()
                End If
            End Using
        End Using
        Return dt
    End Function

End Class
