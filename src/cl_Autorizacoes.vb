''' <summary>
''' Grants a taxpayer number a one-hour authorisation in velvovo_Autorizacoes and checks whether it
''' is still valid. Autorizar replaces any earlier row for the NIF with a new expiry one hour ahead
''' and keeps that expiry in Autorizado. EstaAutorizado compares the current time with the stored
''' expiry.
''' </summary>
Public Class cl_Autorizacoes
    Dim myDataAutorizacao As DateTime
    Public ReadOnly Property Autorizado() As DateTime
        Get
            Return myDataAutorizacao
        End Get
    End Property
    Public Function Autorizar(ByVal sNif As String) As Boolean
        ' Autoriza este numero de contribuinte por 1 Hora

        Dim sSql As String = String.Empty

        Try
            ' The old row is deleted first, so a new grant replaces the earlier one instead of
            ' adding a second row for the same NIF.
            sSql = "DELETE FROM velvovo_Autorizacoes WHERE        (Nif = N'" & Replace(sNif, "'", "''") & "')"

            Dim oDb As New Geral.AcessoDados
            oDb.ConectionString = mySession.ConnectionString.ToString
            oDb.ExecutaSql(sSql)

            myDataAutorizacao = DateAdd(DateInterval.Hour, 1, Now)

            sSql = "INSERT INTO velvovo_Autorizacoes (Nif, Autorizado) "
            ' The expiry is written as yyyy-MM-dd HH:mm:ss text and converted with style 102. A
            ' call at 14:05:00 stores 15:05:00 on the same day.
            sSql = sSql & " VALUES (N'" & Replace(sNif, "'", "''") & "', " &
                " CONVERT(DATETIME, '" & Format(myDataAutorizacao, "yyyy-MM-dd HH:mm:ss") & "', 102))"

            oDb.ExecutaSql(sSql)
            oDb = Nothing
            Return True
        Catch ex As Exception
            ' On failure the expiry resets to the default Date, so Autorizado does not report a
            ' grant that was not stored.
            myDataAutorizacao = New Date
            Return False
        End Try

    End Function

    Public Function EstaAutorizado(ByVal sNif As String) As Boolean
        Dim sSql As String = String.Empty

        EstaAutorizado = False
        Try

            sSql = "SELECT Nif, Autorizado FROM  velvovo_Autorizacoes "
            sSql = sSql & " WHERE        (Nif = N'" & Replace(sNif, "'", "''") & "') "
            ' The authorisation is valid while the current time is at or before the stored expiry,
            ' so at exactly the expiry second it still counts.
            sSql = sSql & " And (CONVERT(DATETIME, '" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "', 102) " & "<= Autorizado)"

            Dim oDb As New Geral.AcessoDados
            oDb.ConectionString = mySession.ConnectionString.ToString
            Dim oRS As DataTable
            oRS = oDb.DataTable_Get(sSql)

            If oRS.Rows.Count = 0 Then
                EstaAutorizado = False
            Else
                EstaAutorizado = True
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

End Class
