''' <summary>
''' Reads, writes and deletes user records and the sectors each user may access, with every method
''' building its own SQL text and creating a fresh Geral.AcessoDados object for that call. Ler and
''' Escrever share the sqltxt projection of isi_utilizadores. Ler_Sectores and Sectores_Lista
''' produce a three-column Id/Acesso/Sector table, and Escrever_Acessos reads the Id and Acesso
''' columns of such a table to rebuild a user's rows in isi_Utilizador_Sector. Acede reduces the
''' same access rows to a parenthesised list of sector ids. User codes are embedded as string
''' literals with single quotes doubled.
''' </summary>
Public Class cl_Utilizadores
    ''' <summary>
    ''' The aliases fix the column names callers see, so the Activo column reaches them under the
    ''' name Inactivo.
    ''' </summary>
    Private Const sqltxt As String = "SELECT CodigoUtil AS Codigo, Nome, Nivel, palavrapasse AS PassWord, Activo AS Inactivo FROM isi_utilizadores "
    Private Const sSqlAcesso As String = "SELECT CodigoUtil, Sector_Id FROM isi_Utilizador_Sector "

    Public Event Mensagem(ByVal sTitulo As String, ByVal sMensagem As String, ByVal iNivel As Integer)

    Public Function Apagar(ByVal sCodigo As String) As Boolean

        Dim sSql As String = String.Empty
        sSql = "DELETE FROM isi_utilizadores "
        ' Doubling the apostrophe keeps a code such as O'Neil inside the literal as O''Neil.
        sSql = sSql & "WHERE (CodigoUtil = '" & Replace(sCodigo, "'", "''") & "')"

        Dim oData As New Geral.AcessoDados
        oData.ConectionString = mySession.ConnectionString.ToString
        Try
            ' Access rows are deleted only after the user delete reports success, and the result
            ' of that second delete is not checked before True is returned.
            If oData.ExecutaSql(sSql) Then
                sSql = "DELETE FROM isi_AcessosUtilizador "
                sSql = sSql & "WHERE (CodigoUtil = '" & Replace(sCodigo, "'", "''") & "')"
                oData.ExecutaSql(sSql)
            Else
                Return False
            End If
            ' Returns False when the user row is not deleted or when an exception is thrown.
            Return True

        Catch ex As Exception
            Return False
        Finally
            oData = Nothing
        End Try
    End Function

    Public Function Escrever(ByVal dt As DataTable, ByVal sCodigo As String) As Boolean

        Dim sSql As String = String.Empty
        sSql = sqltxt
        sSql = sSql & " WHERE   (CodigoUtil ='" & Replace(sCodigo, "'", "''") & "')"
        Dim oData As New Geral.AcessoDados
        oData.ConectionString = mySession.ConnectionString.ToString
        ' No Try block here, so exceptions from DataTable_Set reach the caller; the select limits
        ' the write to the one user's row.
        Return oData.DataTable_Set(dt, sSql)

    End Function

    Public Function Escrever_Acessos(ByVal dt As DataTable, ByVal sCodigo As String) As Boolean

        Dim sSql As String = String.Empty
        Dim bRes As Boolean
        Dim oData As New Geral.AcessoDados
        oData.ConectionString = mySession.ConnectionString.ToString

        sSql = "DELETE FROM isi_Utilizador_Sector WHERE (CodigoUtil = N'" & Replace(sCodigo, "'", "''") & "')"
        ' Deleting first and then inserting only the checked rows replaces the user's access set
        ' completely rather than merging it.
        bRes = oData.ExecutaSql(sSql)

        ' bRes is overwritten by each call, so only the last ExecutaSql decides the result; if the
        ' delete fails but one later insert succeeds, True is returned.
        For iRecno As Integer = 0 To (dt.Rows.Count - 1)
            ' CType throws if Acesso holds DBNull, so every row must carry a Boolean there.
            If CType(dt.Rows(iRecno)("Acesso"), Boolean) = True Then
                ' Id is appended without quotes, so it must be numeric, as in the Id column that
                ' Ler_Sectores builds.
                sSql = "INSERT INTO isi_Utilizador_Sector (CodigoUtil, Sector_Id) VALUES(N'" & Replace(sCodigo, "'", "''") & "'," & dt.Rows(iRecno)("Id") & ")"
                bRes = oData.ExecutaSql(sSql)
            End If
        Next iRecno
        oData = Nothing
        Escrever_Acessos = bRes

    End Function

    Public Function Ler(ByVal sCodigo As String) As DataTable

        Dim dt As New DataTable
        Dim sSql As String = String.Empty
        Dim Oaccess As Geral.AcessoDados
        sSql = sqltxt
        sSql = sSql & " Where (CodigoUtil = N'" & Replace(sCodigo, "'", "''") & "')"

        Oaccess = New Geral.AcessoDados
        Oaccess.ConectionString = mySession.ConnectionString.ToString

        Try
            dt = Oaccess.DataTable_Get(sSql)

        Catch ex As Exception
            Dim oLog As New cl_Logs
            oLog.Log_inserir("Ler Utilizador - " & sCodigo & " -" & ex.Message.ToString)
            ' The failure is logged with the user code and then rethrown, so callers still see the
            ' exception.
            Throw ex

        Finally
            Oaccess = Nothing
        End Try

        Ler = dt

    End Function

    'Esta rotina é semelhante à anterior porem foi criada para facilitar a vida no form UtilizadoresP
    Public Function Ler_Sectores(ByVal sCodigo As String) As DataTable

        Dim dtSRC As DataTable 'Lista dos Sectores que o util já acede
        dtSRC = New DataTable
        Dim dt As DataTable 'Lista de todos os sectores da Aplicação
        dt = New DataTable
        Dim sSql As String = String.Empty
        Dim oData As Geral.AcessoDados

        'Obtem os sectores a que o Utilizador acede
        sSql = sSqlAcesso
        sSql = sSql & " Where (CodigoUtil = N'" & Replace(sCodigo, "'", "''") & "')"

        oData = New Geral.AcessoDados
        oData.ConectionString = mySession.ConnectionString.ToString

        Try
            ' Unlike Ler, a failure here is logged and swallowed, and dtSRC stays the empty table
            ' created above.
            dtSRC = oData.DataTable_Get(sSql)

        Catch ex As Exception
            Dim oLog As New cl_Logs
            oLog.Log_inserir("Ler Utilizador - " & sCodigo & " -" & ex.Message.ToString)
        Finally
            oData = Nothing
        End Try


        'Varre a tabela dos sectores a que o Utilizador acede para ir marcando a coluna Acesso


        'Obtem os Dados dos sectores
        Dim dtTemp As DataTable 'Lista de todos os sectoresda aplicação
        dtTemp = New DataTable
        dtTemp.Columns.Add("Id", Type.GetType("System.Int32"))
        dtTemp.Columns.Add("Acesso", Type.GetType("System.Boolean"))
        dtTemp.Columns.Add("Sector", Type.GetType("System.String"))
        sSql = "SELECT  Sector_Id as Código, "
        sSql += " Sector_Nome as Descrição"
        sSql += " FROM    isi_Sectores"
        oData = New Geral.AcessoDados
        oData.ConectionString = mySession.ConnectionString.ToString

        Try
            ' Any error is ignored, and dt stays an empty table, so the result then has no rows.
            dt = oData.DataTable_Get(sSql)
        Catch ex As Exception
        Finally
            oData = Nothing
        End Try

        Try
            'Carrega a tabela para preencher a coluana acesso
            For Each rowT As DataRow In dt.Rows
                Dim strCriterio As String
                ' For sector 3 the filter is "Sector_Id = 3"; any matching access row marks that
                ' sector's Acesso as True.
                strCriterio = "Sector_Id = " & rowT.Item("Código")
                With dtSRC.Select(strCriterio)
                    If .Length = 0 Then
                        ' The array order Id, Acesso, Sector must match the column order added to
                        ' dtTemp.
                        dtTemp.Rows.Add(New Object() {rowT.Item("Código"), False, rowT.Item("Descrição")})
                    Else
                        dtTemp.Rows.Add(New Object() {rowT.Item("Código"), True, rowT.Item("Descrição")})
                    End If
                End With

            Next
        Catch ex As Exception
        End Try

        ' Exceptions in the loop are swallowed, so rows added before the error are still returned.
        Return dtTemp

    End Function

    Public Function Lista(Optional ByVal bInactivos As Boolean = False) As DataTable

        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT CodigoUtil as Código, "
        sSql = sSql & " Nome, "
        sSql = sSql & " Activo as Inactivo"
        sSql = sSql & " From isi_utilizadores "

        Dim oData As New AcessoDados

        Try
            dt = oData.DataTable_Get(sSql)
        Catch ex As Exception
            ' A failed query returns Nothing instead of an empty table, so callers must test for
            ' it.
            dt = Nothing
        Finally
            oData = Nothing
        End Try
        oData = Nothing
        Lista = dt

    End Function

    Public Function Nivel_Lista() As DataTable

        Dim r_dt As Object = New DataTable
        Dim sSql As String = String.Empty
        sSql = "SELECT AcessLevel_Id AS id, "
        sSql += " AcessLevel_Name AS nome "
        sSql += " FROM isi_NivelAcesso "
        ' The rows are sorted by the aliased id column.
        sSql += " ORDER BY Id"

        Dim oData As New Geral.AcessoDados
        oData.ConectionString = mySession.ConnectionString.ToString

        Try
            r_dt = oData.DataTable_Get(sSql)

        Catch ex As Exception
            ' On failure Nothing is returned through the Object-typed variable.
            r_dt = Nothing
        Finally
            oData = Nothing
        End Try


        Return r_dt

    End Function

    Public Function Sectores_Lista() As DataTable

        Dim r_dt As Object = New DataTable
        Dim sSql As String = String.Empty
        Dim dtTemp As DataTable 'Lista de todos os sectoresda aplicação
        dtTemp = New DataTable
        ' This is the same shape as Ler_Sectores, but every sector starts with Acesso False, which
        ' gives a blank access table that Escrever_Acessos can consume.
        dtTemp.Columns.Add("Id", Type.GetType("System.Int32"))
        dtTemp.Columns.Add("Acesso", Type.GetType("System.Boolean"))
        dtTemp.Columns.Add("Sector", Type.GetType("System.String"))
        sSql = "SELECT  Sector_Id as Código, "
        sSql += " Sector_Nome as Descrição"
        sSql += " FROM    isi_Sectores"

        Dim oData As New Geral.AcessoDados
        oData.ConectionString = mySession.ConnectionString.ToString

        Try
            r_dt = oData.DataTable_Get(sSql)

        Catch ex As Exception
            r_dt = Nothing
        Finally
            oData = Nothing
        End Try

        ' r_dt is typed Object, so Rows is resolved at run time.
        For Each rowT As DataRow In r_dt.Rows
            dtTemp.Rows.Add(New Object() {rowT.Item("Código"), False, rowT.Item("Descrição")})
        Next

        Return dtTemp

    End Function

    'Devolve uma String com o ID dos Sectores a que o Utilizador Acede
    Public Function Acede(ByVal sUserCodigo As String) As String

        Dim r_dt As DataTable
        r_dt = New DataTable

        Dim sSql As String = String.Empty
        sSql = "SELECT Sector_Id FROM   isi_Utilizador_Sector WHERE  (CodigoUtil = N'" & Replace(sUserCodigo, "'", "''") & "')"

        Dim oData As New Geral.AcessoDados
        oData.ConectionString = mySession.ConnectionString.ToString

        Try
            r_dt = oData.DataTable_Get(sSql)

        Catch ex As Exception
            r_dt = Nothing
        Finally
            oData = Nothing
        End Try

        Dim sValues As String = ""

        ' With sectors 2, 5 and 9 the loop builds "(2" then "(2,5" then "(2,5,9", and the closing
        ' bracket gives "(2,5,9)"; with no rows the empty string is returned.
        If r_dt.Rows.Count > 0 Then
            For Each dr As DataRow In r_dt.Rows
                If sValues = "" Then
                    sValues = "(" & dr("Sector_Id")
                Else
                    sValues = sValues & "," & dr("Sector_Id")
                End If
            Next
            sValues = sValues & ")"

        End If

        Return sValues


    End Function


End Class
