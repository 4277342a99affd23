Imports System.Data.SqlClient
''' <summary>
''' Data access against the connection string held in mySession. Each call opens and closes its own
''' connection.
''' </summary>
Public Class AcessoDados

    Private ReadOnly my_DataSetName As String
    Private ReadOnly my_SqlAdapter As SqlDataAdapter

    Public Sub New()
        ' This one name is used both for the DataSet and for the table inside it in DataTable_Set.
        my_DataSetName = "NomeDataSet"
    End Sub

    Private my_ConectionString As String = String.Empty

    ''' <summary>
    ''' The connection used by every call; callers that leave it empty use the session's.
    ''' </summary>
    Public Property ConectionString As String
        Get
            If my_ConectionString = "" Then Return mySession.ConnectionString
            Return my_ConectionString
        End Get
        Set(value As String)
            my_ConectionString = value
        End Set
    End Property

    ''' <summary>
    ''' Runs every statement in one transaction: all of them are kept, or none when one fails.
    ''' </summary>
    Public Function ExecutaSqlEmTransacao(ByVal lSql As List(Of String)) As Boolean
        Using cn As SqlConnection = New SqlConnection(ConectionString)
            cn.Open()
            Dim tr As SqlTransaction = cn.BeginTransaction()
            Try
                For Each sSql As String In lSql
                    Using cmd As SqlCommand = New SqlCommand(sSql, cn, tr)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
                tr.Commit()
                Return True
            Catch ex As Exception
                tr.Rollback()
                Return False
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Stores the picture file as the logo of application iAplicacao, replacing the one before.
    ''' </summary>
    Public Function Logotipo_Add(ByVal sFicheiro As String, ByVal iAplicacao As Integer) As Boolean
        Try
            Using cn As SqlConnection = New SqlConnection(ConectionString)
                cn.Open()
                Using cmd As SqlCommand = New SqlCommand("DELETE FROM isi_Logotipo WHERE Aplicacao = @Aplicacao", cn)
                    cmd.Parameters.AddWithValue("@Aplicacao", iAplicacao)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "INSERT INTO isi_Logotipo (Aplicacao, Logotipo) VALUES (@Aplicacao, @Logotipo)"
                    cmd.Parameters.AddWithValue("@Logotipo", IO.File.ReadAllBytes(sFicheiro))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Logotipo")
            Return False
        End Try
    End Function

    Public Function DataTable_Get(ByRef sSql As String) As DataTable
        Dim oDataTable As Object = New DataTable

        Try

            Dim cn As SqlClient.SqlConnection = New SqlClient.SqlConnection(ConectionString)
            cn.Open()
            Using da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(sSql.ToString(), cn)
                da.Fill(oDataTable)
            End Using
            cn.Close()
            cn = Nothing

        Catch ex As Exception
            ' The error is shown and logged, and an empty table is returned, so callers cannot
            ' tell a failure from a lookup with no rows.
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Função DataTable_Get")
            Log_inserir("Erro em DataTable_Get - " & ex.Message.ToString)
        End Try
        Return oDataTable
    End Function

    ''' <summary>
    ''' Inserts or updates one record. sSql must select only that record. If no row is found, a new
    ''' row is added; otherwise the first row found is updated. Any error returns False with no
    ''' message or log entry.
    ''' </summary>
    Public Function DataTable_Set(ByVal oDataTable As DataTable, ByVal sSql As String) As Boolean

        ' Cria uma SqlConnection para se conectar ao bando de dados SQL Server
        ' com a cadeia de caracteres connectionString.
        Dim cn As SqlConnection = New SqlConnection(ConectionString)

        Try
            cn.Open()

            ' Cria um SqlDataAdapter para recuperar dados e arquivar na mesma
            ' cadeia de caracteres selecionada.
            Dim dataAdapter As SqlDataAdapter = New SqlDataAdapter(sSql, cn)

            ' Cria um DataSet
            Dim dataSet As DataSet = New DataSet(my_DataSetName)

            ' FillSchema with SchemaType.Source loads the key columns. SqlCommandBuilder needs
            ' them to generate the UPDATE, so the selected table must have a primary key for
            ' updates to work.
            dataAdapter.FillSchema(dataSet, SchemaType.Source, my_DataSetName)

            ' Preenche o DataSet arquivando a DataSet.Table
            dataAdapter.Fill(dataSet, my_DataSetName)

            ' Obtém a DataTable que contém o registro no DataSet
            Dim dataTable As DataTable = dataSet.Tables(my_DataSetName)

            ' Verifica se foi puxado um registro.
            ' Se sim, atualiza o registro, se não, adiciona um registro.
            If (dataTable.Rows.Count = 0) Then
                ' Adiciona o registro
                Dim dataRow As DataRow = dataTable.NewRow()
                ' Only the first row of oDataTable is copied. Every column it carries must also
                ' exist in the selected table, or the assignment throws and the method returns
                ' False.
                For Each col As DataColumn In oDataTable.Columns
                    dataRow(col.ColumnName.ToString()) = oDataTable.Rows(0).Item(col.ColumnName.ToString())
                Next
                dataTable.Rows.Add(dataRow)
            Else
                ' Atualizar o registro
                Dim dataRow As DataRow = dataTable.Rows(0)
                dataRow.BeginEdit()
                For Each col As DataColumn In oDataTable.Columns
                    dataRow(col.ColumnName.ToString()) = oDataTable.Rows(0).Item(col.ColumnName.ToString())
                Next
                dataRow.EndEdit()
            End If

            ' Gera o Insert, Update e Delete SQL no Commandbuilder.  Isso requer uma CommandBuilder para gerar o SQL automaticamente.
            '
            ' Note: Não é preciso associar o CommandBuilder para uma variável local.
            Dim commandBuilder As SqlCommandBuilder = New SqlCommandBuilder(dataAdapter)

            ' Esta chamada para Update executa as Instruções Update, Insert, or Delete
            ' no banco de dados.
            dataAdapter.Update(dataSet, my_DataSetName)
            Return True
        Catch ex As Exception

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Any error returns False without a message. The caller only sees the Boolean.
    ''' </summary>
    Public Function ExecutaSql(ByRef sSql As String) As Boolean
        Try
            Using cn As SqlConnection = New SqlConnection(ConectionString)
                Using cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sSql)
                    cmd.Connection = cn
                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                End Using
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function Log_inserir(ByVal sAccao As String) As Boolean
        Dim sSql As String = String.Empty
        Dim dDataLog As Date = Date.Now
        ' The time comes from the workstation clock, not the server. It is written into the SQL
        ' text rather than passed as a parameter.
        Dim sDataLog As String = "CONVERT(DATETIME, '" & dDataLog.ToString("yyyy-MM-dd HH:mm:ss") & "', 102)"

        sSql = "INSERT INTO isi_Log"
        sSql &= " ("
        sSql &= " CodigoUtil, Accao, Data, Maquina"
        sSql &= " )"
        sSql &= " VALUES "
        sSql &= " ("
        sSql &= "@CodigoUtil ,"
        sSql &= "@Accao, "
        sSql &= sDataLog & ", "
        sSql &= "@Maquina"
        sSql &= ")"

        Dim sCodigoUtil As String = mySession.User_Id.ToString
        ' Apostrophes are replaced with acute accents, so stored log text never contains a single
        ' quote.
        Dim sAccaoTratada As String = TrataSql(sAccao)
        Dim sMaquina As String = My.Computer.Name

        Try
            Using cn As SqlConnection = New SqlConnection(ConectionString)
                Using cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sSql)
                    cmd.Parameters.AddWithValue("@CodigoUtil", sCodigoUtil)
                    cmd.Parameters.AddWithValue("@Accao", sAccaoTratada)
                    cmd.Parameters.AddWithValue("@Maquina", sMaquina)
                    cmd.Connection = cn
                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                End Using
            End Using
            Return True
        Catch ex As Exception
            ' A failure shows a message and returns False. The logged action itself is not undone.
            MsgBox(ex.Message.ToString)
            Return False
        End Try
    End Function

    Public Function log_lista() As DataTable
        Dim dt_Dados As Object = New DataTable
        Dim sSql As String = String.Empty

        ' Style 111 gives yyyy/mm/dd. Style 108 gives hh:mi:ss, for example 14:07:09.
        sSql = "Select Convert(VARCHAR(10), isi_Log.Data, 111) As Data, "
        sSql &= " CONVERT(VARCHAR(8), isi_Log.Data, 108) As Hora, "
        sSql &= " isi_utilizadores.Nome As Utilizador,"
        sSql &= " isi_Log.Maquina,"
        sSql &= " isi_Log.Accao "
        ' The LEFT join keeps log rows whose user code matches no user. For those rows Utilizador
        ' is null.
        sSql &= " From isi_Log LEFT OUTER Join "
        sSql &= " isi_utilizadores On isi_Log.CodigoUtil = isi_utilizadores.CodigoUtil  "
        ' Here Data resolves to the yyyy/mm/dd text alias, so rows sort newest day first. The
        ' order within one day is not fixed.
        sSql &= " Order By Data DESC "

        Try

            Using cn As SqlConnection = New SqlConnection(ConectionString)
                cn.Open()
                Using da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(sSql, cn)
                    da.Fill(dt_Dados)
                End Using
                cn.Close()
            End Using
        Catch ex As Exception
            ' Unlike DataTable_Get, errors here reach the caller.
            Throw ex
        End Try
        Return dt_Dados
    End Function

    Private Function TrataSql(ByVal sTexto As String) As String
        Dim sResultado As String = String.Empty

        sResultado = sTexto.Replace("'", "´")
        Return sResultado
    End Function

End Class
