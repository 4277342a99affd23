' Deletes, saves, reads and lists agents in isi_agente, each method building SQL text and running
' it through a new Geral.AcessoDados bound to the session connection string. Agent codes are
' spliced into the SQL with every single quote doubled. Apagar first counts the isi_processo rows
' that name the agent and refuses to delete while any exist.
Imports System.Data.SqlClient
Public Class cl_Agentes
    Const sqlBase As String = "SELECT CodAgente, Nome, Morada, Localidade, CodPostal, NIF, Telefone, Movel, Fax, Email, Site, " & _
                              "TipoPagamento, Percentagem, PalavraPasse, Socio1, Socio2, Socio3, Socio4, telfS1, telfS2, " & _
"telfS3, telfS4, CodVen, NIfS1, NIfS2, NIfS3, NIfS4, Inactivo FROM isi_agente"

    Public Function Apagar(ByVal sCodigo As String) As Boolean
        Dim sSql As String = String.Empty
        ' Doubling each quote keeps a code such as O'Neil inside the literal as N'O''Neil', so it
        ' cannot close the string early.
        sSql = "SELECT  COUNT(CodAgente) AS Quantos From isi_processo Where (CodAgente = N'" & Replace(sCodigo, "'", "''") & "')"
        Dim dt As DataTable
        Dim DL As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}

        dt = DL.DataTable_Get(sSql)

        ' When the count query yields no rows, Apagar is never assigned, so the function returns
        ' False and nothing is deleted.
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                ' A count above zero means processes still reference this agent, so the error is
                ' shown and the row is kept.
                If TransformaEmInteiro(.Item("Quantos")) > 0 Then
                    MostraErro(4, 0)
                    Apagar = False
                Else
                    Apagar = DL.ExecutaSql("DELETE FROM isi_agente WHERE (CodAgente = N'" & Replace(sCodigo, "'", "''") & "')")
                    ' The log entry is written whatever ExecutaSql returned, so it also records
                    ' failed deletes.
                    Dim log As New cl_Logs
                    log.Log_inserir("Apagar agente " & sCodigo)
                End If
            End With
        End If

        dt = Nothing
        DL = Nothing
        Return Apagar

    End Function

    Public Function Escrever(ByVal dt_Dtin As DataTable, ByVal sChave As String) As Boolean
        Dim sSql As String = String.Empty
        Dim DL As New Geral.AcessoDados
        DL.ConectionString = mySession.ConnectionString

        sSql = "SELECT CodAgente, Nome, Morada, Localidade, CodPostal, NIF, Telefone, Movel, Fax, Email, Site, " & _
                              "TipoPagamento, Percentagem, PalavraPasse, Socio1, Socio2, Socio3, Socio4, telfS1, telfS2, " & _
                                "telfS3, telfS4, CodVen, NIfS1, NIfS2, NIfS3, NIfS4, Inactivo FROM isi_agente where (CodAgente = '" & Replace(sChave, "'", "''") & "')"

        ' DataTable_Set receives the row selected by sChave together with the caller's table and
        ' reports success as a Boolean.
        Escrever = DL.DataTable_Set(dt_Dtin, sSql)

        sSql = Nothing

    End Function

    Public Function Ler(ByVal sCodigo As String) As DataTable
        Dim sSql As String = String.Empty
        Dim dt_Dados As Object = New DataTable
        sSql = sqlBase

        sSql = sSql & " WHERE        (CodAgente = N'" & Replace(sCodigo, "'", "''") & "')"

        Dim DL As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString}
        Try
            dt_Dados = DL.DataTable_Get(sSql)
        Catch ex As Exception
            ' The code and message are logged before the exception is rethrown to the caller.
            Dim log As New cl_Logs
            log.Log_inserir("Ler Agentes - " & sCodigo & " -" & ex.Message.ToString)
            Throw ex
        End Try
        DL = Nothing
        Return dt_Dados
    End Function

    Public Function Lista_Get() As DataTable
        Dim sSql As String = String.Empty
        sSql = "SELECT CodAgente AS Código, "
        sSql &= " Nome "
        sSql &= " FROM isi_agente "
        ' Comparing with N'' drops agents whose code is empty or NULL from the list.
        sSql &= " WHERE (CodAgente > N'')"
        Dim DL As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString}

        Return DL.DataTable_Get(sSql)
    End Function


End Class
