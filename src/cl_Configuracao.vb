Imports System.Data.SqlClient
''' <summary>
''' The program's settings, one value per key (isi_Configuracao). Key 2: who receives the approval
''' e-mails ("1" the sales person, otherwise the first holder).
''' </summary>
Public Class cl_Configuracao

    Public Function Ler(ByVal iChave As Integer) As String
        Using cn As New SqlConnection(mySession.ConnectionString)
            Using cmd As New SqlCommand("SELECT Valor FROM isi_Configuracao WHERE Chave = @Chave", cn)
                cmd.Parameters.AddWithValue("@Chave", iChave)
                cn.Open()
                Dim oValor As Object = cmd.ExecuteScalar()
                If oValor Is Nothing OrElse IsDBNull(oValor) Then Return String.Empty
                Return oValor.ToString
            End Using
        End Using
    End Function

    Public Function Escrever(ByVal iChave As Integer, ByVal sValor As String) As Boolean
        Dim dt As New DataTable
        dt.Columns.Add("Chave", GetType(Integer))
        dt.Columns.Add("Valor", GetType(String))
        dt.Rows.Add(iChave, sValor)
        Return New AcessoDados().DataTable_Set(dt, "SELECT Chave, Valor FROM isi_Configuracao WHERE Chave = " & iChave)
    End Function

End Class
