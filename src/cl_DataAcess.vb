Imports System.Data.SqlClient

''' <summary>
''' Gives the rest of the program shared, stateless functions that read and write SQL Server tables
''' for users, access levels, sectors, financing types, salespeople, process types, finance
''' companies, entities, lookup lists, a log and stored report texts. Each public call opens its own
''' SqlConnection from Variaveis.mySession.ConnectionString and closes or disposes it before
''' returning, so no connection or transaction is kept between calls. Reads come back as new
''' DataTables, and most writes take a DataTable whose first row supplies the values. Many catch
''' blocks call Log_inserir, which inserts into isi_Log under the session user id and machine name.
''' Financeiras_Gravar goes through InsertUpdate, which chooses between inserting and updating.
''' Error handling differs by method: some rethrow, some return False, and some show a dialog first.
''' </summary>
Public Class cl_DataAcess

#Region "Nivel Acesso"
    ''' <summary>
    ''' Returns every access level as columns id and nome, sorted by Id. Failures go straight back
    ''' to the caller without being logged.
    ''' </summary>
    Public Shared Function Nivel_Lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT AcessLevel_Id AS id, "
        sSql += " AcessLevel_Name AS nome "
        sSql += " FROM isi_NivelAcesso "
        sSql += " ORDER BY Id"
        Try
            ' The Using block disposes the connection even when Fill throws, so the explicit Close
            ' below matters only on the success path.
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                ' The connection is already open here, so Fill leaves it open and the Close after
                ' this block shuts it.
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "Utilizadores"
    ''' <summary>
    ''' Lists every user as Código and Nome. The accented alias is the column name the caller must
    ''' use, unlike the Codigo alias used by the single-user reads.
    ''' </summary>
    Public Shared Function Utilizadores_Lista() As DataTable
        Dim dt As New DataTable

        Dim sSql As String = String.Empty

        sSql = "SELECT CodigoUtil AS Código, "
        sSql += " Nome "
        sSql += " FROM isi_utilizadores"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try

    End Function

#Region "Util"

    ''' <summary>
    ''' Fetches one user by code, including the stored palavrapasse value under the alias PassWord.
    ''' A Nothing code is sent as an empty string. An unknown code gives an empty table rather than
    ''' an error.
    ''' </summary>
    Public Shared Function Utilizadore_Get_Light(ByVal sCodigo As String) As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "Select CodigoUtil As Codigo, "
        sSql += " Nome, "
        sSql += " Nivel, "
        sSql += " palavrapasse As PassWord "
        sSql += " From isi_utilizadores "
        sSql += " Where (CodigoUtil = @CodigoUtil)"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.SelectCommand.Parameters.AddWithValue("@CodigoUtil", If(sCodigo, String.Empty))
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            ' The error text is written to isi_Log before the exception goes back to the caller.
            Log_inserir(ex.Message.ToString)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Checks a login in three steps: it finds the user by code, fills sNome and iNivel from that
    ''' row, then compares the decrypted stored password with sPassword. It returns True only on a
    ''' match. An unknown user, a wrong password or any exception gives False, and the caller never
    ''' sees the exception. sNome and iNivel are set as soon as a row is found, so they hold the
    ''' user's values even when the password check then fails.
    ''' </summary>
    Public Shared Function Utilizadore_ValidarPassword(ByVal sUser As String, ByVal sPassword As String, ByRef sNome As String, ByRef iNivel As Integer) As Boolean
        Dim dt As New DataTable
        Dim sSql As String = String.Empty
        ' cl_Geral supplies Desencripta, used below to turn the stored palavrapasse value back
        ' into text that can be compared with the typed password.
        Dim cuStringManipulation As New cl_Geral

        sSql = "Select "
        sSql += " Nome, "
        sSql += " Nivel, "
        sSql += " palavrapasse As PassWord "
        sSql += " From isi_utilizadores "
        sSql += " Where (CodigoUtil = @CodigoUtil)"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.SelectCommand.Parameters.AddWithValue("@CodigoUtil", If(sUser, String.Empty))
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
                If dt.Rows.Count > 0 Then
                    sNome = dt.Rows(0).Item("Nome").ToString
                    ' Nivel goes through ToString before CInt, so a NULL level becomes an empty
                    ' string that CInt rejects. The resulting exception is logged and the login
                    ' returns False.
                    iNivel = CInt(dt.Rows(0).Item("Nivel").ToString)
                    ' The column is read as "Password" although the query alias is PassWord. A
                    ' DataTable column lookup falls back to a case-insensitive match, so the same
                    ' column is found.
                    If cuStringManipulation.Desencripta(dt.Rows(0).Item("Password").ToString) = sPassword Then
                        Return True
                    Else
                        ' Only the wrong-password branch writes a log entry. A missing user
                        ' returns False without logging.
                        Log_inserir("Password não validada (<" & sUser.Trim & ">)")
                        Return False
                    End If
                Else
                    ' No row matches the code, so the method returns False and leaves sNome and
                    ' iNivel as the caller passed them.
                    Return False
                End If
            End Using
        Catch ex As Exception
            ' Any failure, including a database error, is logged and reported to the caller as a
            ' rejected login.
            Log_inserir(ex.Message.ToString)
            Return False
        End Try
    End Function


#End Region

    ''' <summary>
    ''' Reads one user into the returned table. Over the same open connection, it also reads the
    ''' user's sector links from isi_AcessosUtilizador into dt_Acessos. That second result reaches
    ''' the caller only through the DataTable object the caller passed in. When the caller passes
    ''' Nothing, the replacement table is local to this method and its rows are lost. Fill appends,
    ''' so rows already in the caller's table stay next to the new ones.
    ''' </summary>
    Public Shared Function Utilizadores_Ler(ByVal sCodigo As String, ByVal dt_Acessos As DataTable) As DataTable
        Dim dt As New DataTable
        If dt_Acessos Is Nothing Then dt_Acessos = New DataTable
        Dim sSql As String = String.Empty

        sSql = "Select CodigoUtil As Codigo, "
        sSql += " Nome, "
        sSql += " Nivel, "
        sSql += " palavrapasse As PassWord "
        sSql += " From isi_utilizadores "
        sSql += " Where (CodigoUtil = @CodigoUtil)"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                '#Casos com Join, sem datatable do DataAcess, nao msirar. tem de ser neste formato.
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.SelectCommand.Parameters.AddWithValue("@CodigoUtil", If(sCodigo, String.Empty))
                    oDataAdapter.Fill(dt)
                End Using
                '#Sectores Associados
                sSql = "SELECT CodigoUtil as Codigo, "
                sSql += " Sector_Id "
                sSql += " From isi_AcessosUtilizador "
                sSql += " WHERE (CodigoUtil = @CodigoUtil)"
                ' The sector query reuses the still-open connection. Each result row holds Codigo
                ' and Sector_Id, one row per sector linked to the user.
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.SelectCommand.Parameters.AddWithValue("@CodigoUtil", If(sCodigo, String.Empty))
                    oDataAdapter.Fill(dt_Acessos)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Deletes the user row, then the user's rows in isi_AcessosUtilizador, using the CodigoUtil
    ''' column of dt_Registo's first row. It returns True once both commands have run, whether or
    ''' not any row matched, and False on any exception.
    ''' </summary>
    Public Shared Function Utilizadores_Apagar(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        ' This read is outside the Try, so an empty dt_Registo, or one without a CodigoUtil
        ' column, throws straight to the caller instead of returning False.
        Dim sCodigoUtil As String = dt_Registo.Rows(0).Item("CodigoUtil").ToString
        'Apaga Utilizador
        sSql = "DELETE FROM isi_utilizadores "
        sSql += "WHERE (CodigoUtil = @CodigoUtil)"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@CodigoUtil", sCodigoUtil)
                    ' Each command opens and then closes the same connection. A closed
                    ' SqlConnection can be opened again, which lets the second delete reuse it.
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
                'Apaga Acessos
                sSql = "DELETE FROM isi_AcessosUtilizador "
                sSql += "WHERE (CodigoUtil = @CodigoUtil)"
                ' The two deletes are separate commands with no shared transaction. If this one
                ' fails, the user row deleted above is already gone and the method returns False.
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@CodigoUtil", sCodigoUtil)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
                Return True
            End Using
        Catch ex As Exception
            ' Both paths out of the catch give False. The inner-exception branch returns it, and
            ' otherwise the Boolean function reaches its end and returns its default value, False.
            If IsNothing(ex.InnerException) Then
                Return False
            End If
        End Try

    End Function

#End Region

#Region "Sectores"
    ''' <summary>
    ''' Lists sectors as Código and Descrição, in whatever order the server returns, since there is
    ''' no ORDER BY.
    ''' </summary>
    Public Shared Function Sectores_Lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT  Sector_Id as Código, "
        sSql += " Sector_Nome as Descrição"
        sSql += " FROM    isi_Sectores"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads one sector by id. The Integer is concatenated into the WHERE text, so only digits and
    ''' an optional minus sign can reach it. For example, 7 gives "WHERE (Sector_Id =7)".
    ''' </summary>
    Public Shared Function Sectores_Ler(ByVal iSector_id As Integer) As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT  Sector_Id, "
        sSql += " Sector_Nome"
        sSql += " FROM    isi_Sectores"
        sSql += " WHERE   (Sector_Id =" & iSector_id & ")"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql.ToString, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Renames the sector whose Sector_id is in dt_Registo's first row. Both values are sent as
    ''' string parameters, and the server converts the id to the column type. It returns True even
    ''' when no row had that id, because the affected-row count from ExecuteNonQuery is not checked.
    ''' Any exception gives False.
    ''' </summary>
    Public Shared Function Sectores_Update(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sSector_Nome As String = dt_Registo.Rows(0).Item("Sector_Nome").ToString
        ' "Sector_id" differs in case from the Sector_Id column the read query produces. The
        ' DataTable lookup matches it case-insensitively.
        Dim sSector_Id As String = dt_Registo.Rows(0).Item("Sector_id").ToString

        sSql = "UPDATE isi_Sectores "
        sSql += " Set  Sector_Nome = @Sector_Nome"
        sSql += " WHERE        (Sector_Id = @Sector_Id)"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@Sector_Nome", sSector_Nome)
                    oComm.Parameters.AddWithValue("@Sector_Id", sSector_Id)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
                Return True
            End Using
        Catch ex As Exception
            ' As in Utilizadores_Apagar, every exception ends in False and nothing is logged.
            If IsNothing(ex.InnerException) Then
                Return False
            End If
        End Try
    End Function

    ''' <summary>
    ''' Inserts a sector using the id and name from dt_Registo's first row. The id comes from the
    ''' caller and is not generated here. If the server rejects the row, the method returns False
    ''' without logging.
    ''' </summary>
    Public Shared Function Sectores_Insert(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sSector_Id As String = dt_Registo.Rows(0).Item("Sector_id").ToString
        Dim sSector_Nome As String = dt_Registo.Rows(0).Item("Sector_Nome").ToString

        sSql = "INSERT INTO isi_Sectores"
        sSql += " ("
        sSql += " Sector_Id, Sector_Nome"
        sSql += " )"
        sSql += " VALUES "
        sSql += " ("
        sSql += "@Sector_Id,"
        sSql += "@Sector_Nome"
        sSql += ")"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql.ToString)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@Sector_Id", sSector_Id)
                    oComm.Parameters.AddWithValue("@Sector_Nome", sSector_Nome)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
                Return True
            End Using
        Catch ex As Exception
            If IsNothing(ex.InnerException) Then
                Return False
            End If
        End Try

    End Function

    ''' <summary>
    ''' Deletes a sector by id. It returns True after the command runs, including when nothing
    ''' matched, and False on any exception. The result depends only on whether an exception
    ''' occurred.
    ''' </summary>
    Public Shared Function Sectores_Apagar(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sSector_Id As String = dt_Registo.Rows(0).Item("Sector_id").ToString
        sSql = "DELETE FROM isi_Sectores "
        sSql += " WHERE        (Sector_Id = @Sector_Id)"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@Sector_Id", sSector_Id)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
            End Using
        Catch ex As Exception
            If IsNothing(ex.InnerException) Then
            End If
            Return False
        End Try
        Return True
    End Function
#End Region

#Region "TipoFinanciamento"
    ''' <summary>
    ''' Lists financing types as Código and Descrição. Errors are logged, then rethrown.
    ''' </summary>
    Public Shared Function TipoFinanciamento_Lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT  TipoFinac As Código, "
        sSql += " Descricao As Descrição"
        sSql += " FROM    isi_tipoFinanciamento"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using

                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Log_inserir(ex.Message.ToString)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads one financing type by TipoFinac. A Nothing id is sent as an empty string.
    ''' </summary>
    Public Shared Function TipoFinanciamento_Ler(ByVal sTipo_id As String) As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT  TipoFinac, "
        sSql += " Descricao"
        sSql += " FROM    isi_tipoFinanciamento"
        sSql += " WHERE   (TipoFinac = @TipoFinac)"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.SelectCommand.Parameters.AddWithValue("@TipoFinac", If(sTipo_id, String.Empty))
                    oDataAdapter.Fill(dt)
                End Using

                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Log_inserir(ex.Message.ToString)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Updates the description of one financing type, then logs "Alterou registo Tipo
    ''' Financiamento" followed by the new description. Unlike the sector methods, a failure is
    ''' logged and rethrown rather than turned into False, so callers need their own Try.
    ''' </summary>
    Public Shared Function TipoFinanciamento_Update(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sDescricao As String = dt_Registo.Rows(0).Item("Descricao").ToString
        Dim sTipoFinac As String = dt_Registo.Rows(0).Item("TipoFinac").ToString
        sSql = "UPDATE isi_tipoFinanciamento "
        sSql += " Set  Descricao = @Descricao"
        sSql += " WHERE        (TipoFinac = @TipoFinac)"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@Descricao", sDescricao)
                    oComm.Parameters.AddWithValue("@TipoFinac", sTipoFinac)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
            End Using
            ' The log entry is written only after the update succeeds. Log_inserir catches its own
            ' database errors, so a failed log write neither undoes the update nor reaches this
            ' catch.
            Log_inserir("Alterou registo Tipo Financiamento " + dt_Registo.Rows(0).Item("Descricao").ToString)
            Return True
        Catch ex As Exception
            Log_inserir(ex.Message.ToString)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Inserts a financing type and logs it. Any exception, including a rejected row, returns False
    ''' and nothing is logged. This differs from TipoFinanciamento_Update, which rethrows.
    ''' </summary>
    Public Shared Function TipoFinanciamento_Insert(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sTipoFinac As String = dt_Registo.Rows(0).Item("TipoFinac").ToString
        Dim sDescricao As String = dt_Registo.Rows(0).Item("Descricao").ToString
        sSql = "INSERT INTO isi_tipoFinanciamento"
        sSql += " ("
        sSql += " TipoFinac, Descricao"
        sSql += " )"
        sSql += " VALUES "
        sSql += " ("
        sSql += "@TipoFinac,"
        sSql += "@Descricao"
        sSql += ")"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@TipoFinac", sTipoFinac)
                    oComm.Parameters.AddWithValue("@Descricao", sDescricao)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
            End Using
            Log_inserir("Criou registo Tipo Financiamento " + dt_Registo.Rows(0).Item("Descricao").ToString)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes a financing type by TipoFinac, then logs the deletion with the row's Descricao.
    ''' dt_Registo must therefore hold both columns. The Descricao lookup happens after the delete
    ''' has run, so if that column is missing the row is deleted but the method returns False.
    ''' </summary>
    Public Shared Function TipoFinanciamento_Apagar(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sTipoFinac As String = dt_Registo.Rows(0).Item("TipoFinac").ToString
        sSql = "DELETE FROM isi_tipoFinanciamento "
        sSql += " WHERE        (TipoFinac = @TipoFinac)"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@TipoFinac", sTipoFinac)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
            End Using
            Log_inserir("Apagou registo Tipo Financiamento " + dt_Registo.Rows(0).Item("Descricao").ToString)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
#End Region

#Region "Comerciais"
    ''' <summary>
    ''' Lists salespeople from isi_vendedor as Codigo and Nome. On error it shows a dialog and then
    ''' rethrows, so the caller gets both the dialog and the exception.
    ''' </summary>
    Public Shared Function Comerciais_Lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "Select  CodVen as Codigo ,"
        sSql += " NomeVendedor as Nome "
        sSql += " FROM isi_vendedor "

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using

                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads one salesperson by CodVen. sCodigo.ToString runs before the Try, so a Nothing code
    ''' throws NullReferenceException to the caller and no dialog appears.
    ''' </summary>
    Public Shared Function Comerciais_Ler(ByVal sCodigo As String) As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty
        Dim sCodVen As String = sCodigo.ToString

        sSql = "Select  CodVen as Codigo ,"
        sSql += " NomeVendedor as Nome "
        sSql += " FROM isi_vendedor "
        sSql += " WHERE (CodVen = @CodVen )"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql.ToString, oConn)
                    oDataAdapter.SelectCommand.Parameters.AddWithValue("@CodVen", sCodVen)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using

            Return dt
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Deletes one salesperson by code. It returns True once the command runs, whether or not a row
    ''' matched. Errors show a dialog and return False.
    ''' </summary>
    Public Shared Function Comerciais_Apagar(ByVal sCodigo As String) As Boolean
        Dim sSql As String = String.Empty
        Dim sCodVen As String = sCodigo.ToString
        sSql = "DELETE FROM isi_vendedor "
        sSql += " WHERE (CodVen = @CodVen )"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@CodVen", sCodVen)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
            End Using
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        End Try
    End Function

#End Region

#Region "Log"
    ''' <summary>
    ''' Appends one row to isi_Log with the session user id, the action text, the current local time
    ''' and this computer's name. Many methods here call it from their catch blocks, so it handles
    ''' its own failures with a message box and returns False instead of rethrowing or calling
    ''' itself. All values are concatenated into the SQL text rather than sent as parameters.
    ''' </summary>
    Public Shared Function Log_inserir(sAccao As String) As Boolean
        Dim sSql As String = String.Empty
        Dim dNow As Date = Date.Now
        ' The current time is formatted as year-month-day plus 24-hour time to the second, then
        ' wrapped in CONVERT(DATETIME, ..., 102) so the server turns the text into a datetime.
        ' Fractions of a second are dropped.
        Dim sDateToUpdate As String = "CONVERT(DATETIME, '" & dNow.ToString("yyyy-MM-dd HH:mm:ss") + "', 102)"
        sSql = "INSERT INTO isi_Log"
        sSql += " ("
        sSql += " CodigoUtil, Accao, Data, Maquina"
        sSql += " )"
        sSql += " VALUES "
        sSql += " ("
        sSql += "'" + Variaveis.mySession.User_Id.ToString + "' ,"
        ' TrataSql replaces each apostrophe with an acute accent so an apostrophe in the action
        ' text does not close the quoted literal. The stored text therefore shows ´ wherever the
        ' original had '.
        sSql += "'" + TrataSql(sAccao) + "', "
        sSql += sDateToUpdate + ", "
        ' My.Computer.Name records the machine the action came from.
        sSql += "'" & My.Computer.Name & "'"
        sSql += ")"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
            End Using
            Return True
        Catch ex As Exception
            ' Reports the failure straight to the user. Calling Log_inserir here would recurse
            ' whenever the log table itself cannot be reached.
            MsgBox(ex.Message.ToString)
            If IsNothing(ex.InnerException) Then
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the whole log, newest entries first by Data.
    ''' </summary>
    Public Shared Function log_lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT  CodigoUtil, Accao, Data, Maquina "
        sSql += " FROM    isi_Log"
        sSql += " ORDER BY Data DESC"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using

                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try

    End Function

#End Region

#Region "Tipo Processo"
    ''' <summary>
    ''' Lists process types as Código and Descrição. Errors are logged, then rethrown.
    ''' </summary>
    Public Shared Function TipoProcesso_Lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT TipoProcesso AS Código, "
        sSql += " Descricao AS Descrição "
        sSql += " FROM isi_tipoProcesso"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using

                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Log_inserir(ex.Message.ToString)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads one process type, including its automovel column, which the update and insert below do
    ''' not write.
    ''' </summary>
    Public Shared Function TipoProcesso_Ler(ByVal sTipoProcesso As String) As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT  TipoProcesso, "
        sSql += " Descricao, automovel "
        sSql += " From isi_tipoProcesso "
        sSql += " WHERE (TipoProcesso = @TipoProcesso)"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.SelectCommand.Parameters.AddWithValue("@TipoProcesso", If(sTipoProcesso, String.Empty))
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using

            Return dt
        Catch ex As Exception
            Log_inserir(ex.Message.ToString)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Updates the description of a process type, then logs "Foi alterado o registo" followed by
    ''' its code. The column is looked up as "tipoProcesso", which matches TipoProcesso
    ''' case-insensitively. Errors are logged, then rethrown.
    ''' </summary>
    Public Shared Function TipoProcesso_Update(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sDescricao As String = dt_Registo.Rows(0).Item("Descricao").ToString
        Dim sTipoProcesso As String = dt_Registo.Rows(0).Item("tipoProcesso").ToString
        sSql = "UPDATE isi_tipoProcesso "
        sSql += " Set  Descricao = @Descricao"
        sSql += " WHERE        (TipoProcesso = @TipoProcesso)"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@Descricao", sDescricao)
                    oComm.Parameters.AddWithValue("@TipoProcesso", sTipoProcesso)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
            End Using

            Log_inserir("Foi alterado o registo " & dt_Registo.Rows(0).Item("tipoProcesso").ToString)

            Return True
        Catch ex As Exception
            Log_inserir(ex.Message.ToString)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Inserts a process type with its code and description only, so automovel gets whatever the
    ''' table gives an omitted column. The new code is then logged. Errors are logged, then
    ''' rethrown.
    ''' </summary>
    Public Shared Function TipoProcesso_Insert(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sTipoProcesso As String = dt_Registo.Rows(0).Item("tipoProcesso").ToString
        Dim sDescricao As String = dt_Registo.Rows(0).Item("Descricao").ToString

        sSql = "INSERT INTO isi_tipoProcesso"
        sSql += " ("
        sSql += " TipoProcesso, Descricao"
        sSql += " )"
        sSql += " VALUES "
        sSql += " ("
        sSql += "@TipoProcesso,"
        sSql += "@Descricao"
        sSql += ")"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@TipoProcesso", sTipoProcesso)
                    oComm.Parameters.AddWithValue("@Descricao", sDescricao)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
            End Using

            Log_inserir("Foi adicionado o registo " & dt_Registo.Rows(0).Item("tipoProcesso").ToString)

            Return True
        Catch ex As Exception
            Log_inserir(ex.Message.ToString)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Deletes a process type by code and logs the removed code. Errors are logged, then rethrown.
    ''' </summary>
    Public Shared Function TipoProcesso_Apagar(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sTipoProcesso As String = dt_Registo.Rows(0).Item("tipoProcesso").ToString

        sSql = "DELETE FROM isi_tipoProcesso"

        sSql += " WHERE(TipoProcesso = @TipoProcesso)"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@TipoProcesso", sTipoProcesso)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
            End Using

            Log_inserir("Foi apagado o registo " & dt_Registo.Rows(0).Item("tipoProcesso").ToString)

            Return True
        Catch ex As Exception
            Log_inserir(ex.Message.ToString)
            Throw ex
        End Try
    End Function
#End Region

#Region "Financeiras"
    ''' <summary>
    ''' Lists finance companies as Código and Financeira.
    ''' </summary>
    Public Shared Function Financeiras_Lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty
        sSql = "SELECT CodFinanceira AS [Código], "
        sSql += " Nome AS [Financeira] "
        sSql += " From isi_financeiras "

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads one finance company by CodFinanceira. A Nothing code is sent as an empty string.
    ''' </summary>
    Public Shared Function Financeiras_Ler(ByVal Codigo_id As String) As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT  CodFinanceira, "
        sSql += " Nome"
        sSql += " FROM    isi_financeiras"
        sSql += " WHERE   (CodFinanceira = @CodFinanceira)"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql.ToString, oConn)
                    oDataAdapter.SelectCommand.Parameters.AddWithValue("@CodFinanceira", If(Codigo_id, String.Empty))
                    oDataAdapter.Fill(dt)
                End Using

                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Saves one finance company through InsertUpdate. The SELECT picks the existing row for sKey;
    ''' InsertUpdate updates that row when it is found, or adds dt_Registo's values as a new row
    ''' when it is not. For example, sKey "F1" with no row inserts, and a second call with "F1"
    ''' updates Nome. sKey is placed inline with its apostrophes doubled, so O'NEIL becomes O''NEIL
    ''' inside the quotes.
    ''' </summary>
    Public Shared Function Financeiras_Gravar(ByVal dt_Registo As DataTable, ByVal sKey As String) As Boolean
        Dim sSql As String = String.Empty

        sSql = "SELECT  CodFinanceira, " _
        & " Nome" _
        & " FROM    isi_financeiras" _
        & " WHERE   (CodFinanceira ='" & sKey.ToString.Replace("'", "''") & "')"


        ' The SELECT returns only CodFinanceira and Nome. dt_Registo may carry only those column
        ' names, or the copy inside InsertUpdate fails and this returns False.
        Return InsertUpdate(sSql, dt_Registo)

    End Function

    ''' <summary>
    ''' Deletes one finance company by code. On failure it takes the inner exception's message when
    ''' there is one, logs it, shows it in a dialog titled "Financeiras Apagar", and returns False.
    ''' </summary>
    Public Shared Function Financeiras_Apagar(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sCodFinanceira As String = dt_Registo.Rows(0).Item("CodFinanceira").ToString
        sSql = "DELETE FROM isi_financeiras "
        sSql += " WHERE        (CodFinanceira = @CodFinanceira)"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@CodFinanceira", sCodFinanceira)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
            End Using
            Return True
        Catch ex As Exception
            Dim sErro As String = If(IsNothing(ex.InnerException), ex.Message, ex.InnerException.Message)
            Log_inserir(sErro.ToString)
            MsgBox(sErro, vbOKOnly + vbCritical, "Financeiras Apagar")
            Return False
        End Try


    End Function

#End Region

#Region "Preponente"
    ''' <summary>
    ''' Lists entities from isi_entidades as Código, which holds the NIF, and Nome, sorted by NIF.
    ''' </summary>
    Public Shared Function Preponente_Lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty


        sSql = "Select  NIF As [Código], "
        sSql += " Nome As [Nome] "
        sSql += " FROM isi_entidades"
        sSql += " Order by NIF"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads the full record of one entity by NIF, trimming the input first so " 123 " matches
    ''' "123". The LEFT OUTER JOIN keeps the entity even when isi_codpostal has no matching row; in
    ''' that case [Descricao Postal] is null. The Trim runs before the Try, so a Nothing NIF throws
    ''' to the caller.
    ''' </summary>
    Public Shared Function Preponente_Ler(ByVal sNif As String) As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty
        Dim sNifTrim As String = sNif.Trim.ToString

        sSql = "SELECT isi_entidades.NIF, "
        sSql += " isi_entidades.Nome, "
        sSql += " isi_entidades.Morada, "
        sSql += " isi_entidades.Localidade, "
        sSql += " isi_entidades.CodPostal, isi_codpostal.Descricao AS [Descricao Postal], "
        sSql += " isi_entidades.Telefone, "
        sSql += " isi_entidades.Movel, "
        sSql += " isi_entidades.Fax, "
        sSql += " isi_entidades.Email, "
        sSql += " isi_entidades.dtNascimento, "
        sSql += " isi_entidades.Naturalidade, "
        sSql += " isi_entidades.Nacionalidade, "
        sSql += " isi_entidades.BI, "
        sSql += " isi_entidades.EstadoCivil, "
        sSql += " isi_entidades.Habitacao, "
        sSql += " isi_entidades.dtMorada, "
        sSql += " isi_entidades.RendNaoComprov, "
        sSql += " isi_entidades.DataCriacaoConta, "
        sSql += " isi_entidades.Nib, "
        sSql += " isi_entidades.SitProfissional, "
        sSql += " isi_entidades.Profissao, "
        sSql += " isi_entidades.SituacaoNaEmpresa, "
        sSql += " isi_entidades.dtFimContrato, "
        sSql += " isi_entidades.ActivEmpresa, "
        sSql += " isi_entidades.AntigEmpresa, "
        sSql += " isi_entidades.Vencimento, "
        sSql += " isi_entidades.NomeEmpresa, "
        sSql += " isi_entidades.MoradaEmpresa, "
        sSql += " isi_entidades.Telef1Empresa, "
        sSql += " isi_entidades.Telef2Empresa, "
        sSql += " isi_entidades.Codigo_Cae, "
        sSql += " isi_entidades.Obs, "
        sSql += " isi_entidades.TipoDocumento, "
        sSql += " isi_entidades.LocalizacaoFicheiro, "
        sSql += " isi_entidades.FichaBloqueada "
        sSql += " From isi_entidades LEFT OUTER JOIN isi_codpostal ON isi_entidades.CodPostal = isi_codpostal.CodPostal"
        sSql += " WHERE (isi_entidades.NIF = @NIF)"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql.ToString, oConn)
                    oDataAdapter.SelectCommand.Parameters.AddWithValue("@NIF", sNifTrim)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function Preponente_Update(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sSector_Nome As String = dt_Registo.Rows(0).Item("Sector_Nome").ToString
        Dim sSector_Id As String = dt_Registo.Rows(0).Item("Sector_id").ToString

        sSql = "UPDATE isi_Sectores "
        sSql += " Set  Sector_Nome = @Sector_Nome"
        sSql += " WHERE        (Sector_Id = @Sector_Id)"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@Sector_Nome", sSector_Nome)
                    oComm.Parameters.AddWithValue("@Sector_Id", sSector_Id)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
                Return True
            End Using
        Catch ex As Exception
            Log_inserir(ex.Message.ToString)
            Return False
        End Try
    End Function

    Public Shared Function Preponente_Insert(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sSector_Id As String = dt_Registo.Rows(0).Item("Sector_id").ToString
        Dim sSector_Nome As String = dt_Registo.Rows(0).Item("Sector_Nome").ToString

        sSql = "INSERT INTO isi_Sectores"
        sSql += " ("
        sSql += " Sector_Id, Sector_Nome"
        sSql += " )"
        sSql += " VALUES "
        sSql += " ("
        sSql += "@Sector_Id,"
        sSql += "@Sector_Nome"
        sSql += ")"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql.ToString)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@Sector_Id", sSector_Id)
                    oComm.Parameters.AddWithValue("@Sector_Nome", sSector_Nome)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
                Return True
            End Using
        Catch ex As Exception
            If IsNothing(ex.InnerException) Then
                Return False
            End If
        End Try
    End Function

    ''' <summary>
    ''' Deletes the entity whose NIF is in dt_Registo's first row. It returns True after the command
    ''' runs and False on any exception.
    ''' </summary>
    Public Shared Function Prepomente_Apagar(ByVal dt_Registo As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim sNif As String = dt_Registo.Rows(0).Item("NIF").ToString
        sSql = "DELETE FROM isi_entidades "
        sSql += " WHERE        (NIF = @NIF)"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                Using oComm As New SqlCommand(sSql)
                    oComm.Connection = oConn
                    oComm.Parameters.AddWithValue("@NIF", sNif)
                    oConn.Open()
                    oComm.ExecuteNonQuery()
                    oConn.Close()
                End Using
            End Using
        Catch ex As Exception
            If IsNothing(ex.InnerException) Then
            End If
            Return False
        End Try
        Return True
    End Function


#End Region

#Region "Funções Apoio"
    ''' <summary>
    ''' Returns every marital-status row as Id and Designacao.
    ''' </summary>
    Public Shared Function EstadoCivil_Lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT Id, Designacao FROM isi_EstadoCivil"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Renames TituloResidencia_id and TituloResidencia to Id and Designacao, giving this list the
    ''' same columns as the other lookup lists here.
    ''' </summary>
    Public Shared Function TituloResidencia_lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT TituloResidencia_id AS Id, "
        sSql += " TituloResidencia AS Designacao "
        sSql += " FROM            isi_TituloResidencia"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns housing types as Id and Designacao.
    ''' </summary>
    Public Shared Function Habitacao_Lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT Id, Designacao FROM isi_Habitacao"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns company-situation entries as Id and Designacao.
    ''' </summary>
    Public Shared Function SituacaoEmpresa_Lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT Id, Designacao FROM isi_SituacaoEmpresa"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns professional-situation entries as Id and Designacao.
    ''' </summary>
    Public Shared Function SituacaoProfissional_Lista() As DataTable
        Dim dt As New DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT Id, Designacao FROM isi_SituacaoProfissional"
        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                oConn.Close()
            End Using
            Return dt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Replaces every apostrophe with an acute accent, for text that is concatenated into a quoted
    ''' SQL literal. For example, "d'Ouro" becomes "d´Ouro". A Nothing argument makes Replace throw.
    ''' </summary>
    Public Shared Function TrataSql(ByVal sTexto As String) As String
        Dim sFinalText As String = String.Empty
        sFinalText = sTexto.Replace("'", "´")
        Return sFinalText
    End Function

    ''' <summary>
    ''' Writes dtUpdate's first row into the table that sSql selects. It inserts a new row when the
    ''' SELECT returns nothing, and otherwise overwrites the first row returned. SqlCommandBuilder
    ''' generates the INSERT or UPDATE from the SELECT, and Update sends the change. Any failure,
    ''' including a dtUpdate column the SELECT does not return, is logged and reported as False. The
    ''' connection is disposed in Finally.
    ''' </summary>
    Public Shared Function InsertUpdate(ByVal sSql As String, ByVal dtUpdate As DataTable) As Boolean
        Dim sNomeDataSet As String = "NomeDataSet"
        Dim sConnStr As String = Variaveis.mySession.ConnectionString.ToString
        Dim oConn As New SqlConnection(sConnStr)
        Try
            oConn.Open()

            Dim oDataAdapter As New SqlDataAdapter(sSql, oConn)

            Dim ds As New DataSet(sNomeDataSet)
            ' This runs before Fill so the table gets its primary key and column types from the
            ' source. Without key columns, the builder cannot produce an UPDATE.
            oDataAdapter.FillSchema(ds, SchemaType.Source, sNomeDataSet)
            ' Loads the current row, if there is one, into the same schema-typed table, so edits
            ' are made against its original values.
            oDataAdapter.Fill(ds, sNomeDataSet)
            Dim dtTabela As DataTable = ds.Tables(sNomeDataSet)

            Dim dRow As DataRow

            ' Zero rows means the key is new. A fresh row is built and added in the Added state,
            ' which Update turns into an INSERT.
            If dtTabela.Rows.Count = 0 Then
                dRow = dtTabela.NewRow()
                ' Columns are matched by name, so only the columns present in dtUpdate are set.
                ' Other columns in the new row keep their schema defaults.
                For Each oRef As DataColumn In dtUpdate.Columns
                    dRow(oRef.ColumnName.ToString) = dtUpdate.Rows(0).Item(oRef.ColumnName.ToString)
                Next
                dtTabela.Rows.Add(dRow)
            Else
                ' Only the first matched row changes. If the SELECT returns several rows, the rest
                ' are left as they are.
                dRow = dtTabela.Rows(0)
                ' BeginEdit and EndEdit group the assignments so the row becomes Modified once,
                ' which Update turns into an UPDATE.
                dRow.BeginEdit()
                For Each oRef As DataColumn In dtUpdate.Columns
                    dRow(oRef.ColumnName.ToString) = dtUpdate.Rows(0).Item(oRef.ColumnName.ToString)
                Next

                dRow.EndEdit()
            End If

            ' The builder attaches itself to the adapter and generates its commands from the
            ' SELECT when Update runs, so it must exist before that call.
            Dim objBuilder As New SqlCommandBuilder(oDataAdapter)

            'Sempre a primeira coluna será a PrimaryKey.
            oDataAdapter.Update(ds, sNomeDataSet)
            Return True
        Catch ex As Exception
            Log_inserir(ex.Message.ToString)
            Return False
        Finally
            ' Runs on both the success and the failure path, releasing the connection opened at
            ' the start.
            oConn.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Serializes a table, schema included, to an XML string. Unlike the rest of the class, this is
    ''' an instance method rather than Shared.
    ''' </summary>
    Private Function dtToString(ByVal dt As DataTable) As String
        Dim sw As New System.IO.StringWriter

        dt.WriteXml(sw, XmlWriteMode.WriteSchema, False)

        Return sw.ToString

    End Function

#End Region

#Region "Mapas"

    ''' <summary>
    ''' Returns the Report text of the isi_Dicionario_Mapas row with the given id. It returns an
    ''' empty string when there is no such row, and also when the value is NULL, since ToString of a
    ''' null field is empty. The Integer id is concatenated, so for example 3 gives "WHERE (id =3)".
    ''' ByRef has no visible effect, because Mapa_Id is never assigned.
    ''' </summary>
    Public Shared Function Mapa_Get(ByRef Mapa_Id As Integer) As String
        Dim dt As New DataTable
        Dim sSql As String = String.Empty
        Dim sRet As String = String.Empty

        sSql = "SELECT Report FROM isi_Dicionario_Mapas WHERE (id =" & Mapa_Id & ")"

        Try
            Using oConn As New SqlConnection(Variaveis.mySession.ConnectionString.ToString)
                oConn.Open()
                Using oDataAdapter As New SqlDataAdapter(sSql, oConn)
                    oDataAdapter.Fill(dt)
                End Using
                ' If several rows share the id, only the first row's Report is used.
                If dt.Rows.Count > 0 Then
                    sRet = dt.Rows(0).Item("Report").ToString
                End If
                dt = Nothing
                oConn.Close()
            End Using
        Catch ex As Exception
            Throw ex
        End Try

        Return sRet
    End Function
#End Region

End Class
