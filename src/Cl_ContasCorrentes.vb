' Reads and writes movement records for three account ledgers, each held in its own table:
' isi_movFinanceiros filtered by CodAgente, isi_ccVendedor by CodVen and isi_ccfinanceiras by
' CodFinac. Each ledger has an _Escrever method that appends one movement, an _Ler method that
' returns a statement with a running Saldo, and a Record _Get/_Put pair that loads and updates a
' single movement by Reg_Id. Every method opens its own AcessoDados with the session connection
' string, so no connection or table is shared between calls. A Put expects the table shape its
' matching Get returns, with the date in a column named dtMov.
Imports Geral
Public Class Cl_ContasCorrentes

    Public Enum tipo
        Financeiras
        Agentes
        Comerciais
    End Enum
    Public ccTipo As tipo

    ''' <summary>
    ''' Appends one movement for an agent code. Querying with Reg_Id = -1 gives a table with these
    ''' nine columns, so NewRow has the right shape. The row is added with Sector_Id and Processo
    ''' forced to 0. The same query text is then passed to DataTable_Set along with the table, and
    ''' its Boolean result is returned. Sentido is stored as given, but the _Ler statements count
    ''' only 'C' as credit and 'D' as debit.
    ''' </summary>
    Public Function Extracto_Agentes_Escrever(ByVal dData As Date, ByVal sDocumento As String, ByVal sNumeroDoc As String,
                                               ByVal sDescricao As String, ByVal dValor As Double, ByVal sSentido As String, ByVal sCodAgente As String) As Boolean
        Dim tSql = "SELECT  data, Documento, NumDoc, Descricao, Valor, Sentido, Sector_Id, Processo, CodAgente From isi_movFinanceiros Where (Reg_Id = -1)"
        Dim myAcesso As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Dim dt As DataTable = myAcesso.DataTable_Get(tSql)
        Dim dtr As DataRow = dt.NewRow
        dtr("data") = dData
        dtr("Documento") = sDocumento
        dtr("NumDoc") = sNumeroDoc
        dtr("Descricao") = sDescricao
        dtr("Valor") = dValor
        dtr("Sentido") = sSentido
        dtr("Sector_Id") = 0
        dtr("Processo") = 0
        dtr("CodAgente") = sCodAgente
        dt.Rows.Add(dtr)
        Return myAcesso.DataTable_Set(dt, tSql)
    End Function

    Public Function Extracto_Agentes_Ler(ByVal sCodigo As String) As DataTable
        Dim myAcesso As AcessoDados
        Dim tSql As String = String.Empty
        Dim dtCc As DataTable
        Dim dSaldo As Double = 0

        ' Crédito and Débito are split from the single Valor column by Sentido: Sentido 'C' with
        ' Valor 100 shows Crédito 100 and Débito 0, and any other Sentido shows 0 in both. The
        ' left outer join keeps movements whose Sector_Id has no sector row, with a null Setor.
        ' Single quotes in the code are doubled so the value stays inside its string literal.
        tSql = "Select isi_movFinanceiros.Data, " _
                               & " isi_movFinanceiros.Documento, " _
                               & " isi_movFinanceiros.NumDoc As [N.Doc], " _
                               & " isi_Sectores.Sector_Nome As Setor, " _
                               & " isi_movFinanceiros.Processo As Proposta, " _
                               & " isi_movFinanceiros.Descricao As Descrição, " _
                               & " Case WHEN Sentido = 'C' THEN Valor ELSE 0 END AS Crédito, " _
                               & " CASE WHEN Sentido = 'D' THEN Valor ELSE 0 END AS Débito, " _
                               & " isi_movFinanceiros.Reg_Id" _
                               & " From isi_movFinanceiros left outer Join isi_Sectores On isi_movFinanceiros.Sector_Id = isi_Sectores.Sector_Id" _
                               & " Where (isi_movFinanceiros.CodAgente = '" & Replace(sCodigo, "'", "''") & "')" _
                               & " Order By isi_movFinanceiros.Data"
        myAcesso = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        dtCc = myAcesso.DataTable_Get(tSql)
        ' Saldo is computed here rather than in SQL: it starts as an empty column and is filled in
        ' the order the query returned the rows, which is by date.
        dtCc.Columns.Add("Saldo", GetType(Double))
        For Each dtrCc As DataRow In dtCc.Rows
            ' Running balance, e.g. rows C 100, D 30, C 50 give Saldo 100, 70, 120. The cells come
            ' back as Object and are combined by late binding.
            dSaldo = dSaldo + dtrCc("Crédito") - dtrCc("Débito")
            ' DataTable column lookup falls back to case-insensitive matching, so "saldo" reaches
            ' the Saldo column.
            dtrCc("saldo") = dSaldo
            ' Resetting each row to Unchanged keeps the computed Saldo from appearing as a pending
            ' edit in the returned table.
            dtrCc.AcceptChanges()
        Next
        Return dtCc
    End Function
    ''' <summary>
    ''' Same steps as Extracto_Agentes_Escrever, but for isi_ccVendedor, where the date column is
    ''' dtMov and the code column is CodVen.
    ''' </summary>
    Public Function Extracto_Comerciais_Escrever(ByVal dData As Date, ByVal sDocumento As String, ByVal sNumeroDoc As String,
                                              ByVal sDescricao As String, ByVal dValor As Double, ByVal sSentido As String, ByVal sCodComercial As String) As Boolean
        Dim tSql = "SELECT  dtMov, Documento, NumDoc, Descricao, Valor, Sentido, Sector_Id, Processo, CodVen From isi_ccVendedor  Where (Reg_Id = -1)"
        Dim myAcesso As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Dim dt As DataTable = myAcesso.DataTable_Get(tSql)
        Dim dtr As DataRow = dt.NewRow
        dtr("dtMov") = dData
        dtr("Documento") = sDocumento
        dtr("NumDoc") = sNumeroDoc
        dtr("Descricao") = sDescricao
        dtr("Valor") = dValor
        dtr("Sentido") = sSentido
        dtr("Sector_Id") = 0
        dtr("Processo") = 0
        dtr("CodVen") = sCodComercial
        dt.Rows.Add(dtr)
        Return myAcesso.DataTable_Set(dt, tSql)
    End Function
    Public Function Extracto_Comerciais_Ler(ByVal sCodigo As String) As DataTable
        Dim myAcesso As AcessoDados
        Dim tSql As String = String.Empty
        Dim dtCc As DataTable
        Dim dSaldo As Double = 0

        ' Same statement as the agent one; DtMov is aliased to Data so that ORDER BY Data and the
        ' returned column names match the other statements.
        tSql = "Select isi_ccVendedor.DtMov As Data, " _
                               & " isi_ccVendedor.Documento, " _
                               & " isi_ccVendedor.NumDoc As [N.Doc], " _
                               & " isi_Sectores.Sector_Nome As Setor, " _
                               & " isi_ccVendedor.Processo As Proposta," _
                               & " isi_ccVendedor.Descricao AS Descrição, " _
                               & " CASE WHEN Sentido = 'C' THEN Valor ELSE 0 END AS Crédito, " _
                               & " CASE WHEN Sentido = 'D' THEN Valor ELSE 0 END AS Débito, " _
                               & " isi_ccVendedor.Reg_Id" _
                               & " From isi_ccVendedor left outer Join isi_Sectores On isi_ccVendedor.Sector_Id = isi_Sectores.Sector_Id" _
                               & " Where (isi_ccVendedor.CodVen = '" & Replace(sCodigo, "'", "''") & "')" _
                               & " ORDER BY Data"
        myAcesso = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        dtCc = myAcesso.DataTable_Get(tSql)
        ' Running Saldo is built the same way as in Extracto_Agentes_Ler.
        dtCc.Columns.Add("Saldo", GetType(Double))
        For Each dtrCc As DataRow In dtCc.Rows
            dSaldo = dSaldo + dtrCc("Crédito") - dtrCc("Débito")
            dtrCc("saldo") = dSaldo
            dtrCc.AcceptChanges()
        Next

        Return dtCc
    End Function
    ''' <summary>
    ''' Same steps as the other _Escrever methods, writing to isi_ccfinanceiras with the code in
    ''' CodFinac.
    ''' </summary>
    Public Function Extracto_Financeiras_Escrever(ByVal dData As Date, ByVal sDocumento As String, ByVal sNumeroDoc As String,
                                             ByVal sDescricao As String, ByVal dValor As Double, ByVal sSentido As String, ByVal sCodFinanceira As String) As Boolean

        Dim tSql = "SELECT  dtMov, Documento, NumDoc, Descricao, Valor, Sentido, Sector_Id, Processo, CodFinac From isi_ccfinanceiras Where (Reg_Id = -1)"
        Dim myAcesso As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}

        Dim dt As DataTable = myAcesso.DataTable_Get(tSql)
        Dim dtr As DataRow = dt.NewRow
        dtr("dtMov") = dData
        dtr("Documento") = sDocumento
        dtr("NumDoc") = sNumeroDoc
        dtr("Descricao") = sDescricao
        dtr("Valor") = dValor
        dtr("Sentido") = sSentido
        dtr("Sector_Id") = 0
        dtr("Processo") = 0
        dtr("CodFinac") = sCodFinanceira
        dt.Rows.Add(dtr)
        Return myAcesso.DataTable_Set(dt, tSql)
    End Function
    Public Function Extracto_Financeiras_Ler(ByVal sCodigo As String) As DataTable
        Dim myAcesso As AcessoDados
        Dim tSql As String = String.Empty
        Dim dtCc As DataTable
        Dim dSaldo As Double = 0

        ' Same column layout and Sentido split as the other statements, filtered on CodFinac.
        tSql = "SELECT isi_ccfinanceiras.dtMov AS Data, " _
             & " isi_ccfinanceiras.Documento, " _
             & " isi_ccfinanceiras.NumDoc As [N.Doc], " _
               & " isi_Sectores.Sector_Nome As Setor, " _
               & " isi_ccfinanceiras.Processo As Proposta, " _
               & " isi_ccfinanceiras.Descricao as Descrição," _
               & " Case WHEN Sentido = 'C' THEN Valor ELSE 0 END AS Crédito, " _
             & " CASE WHEN Sentido = 'D' THEN Valor ELSE 0 END AS Débito, " _
             & " isi_ccfinanceiras.Reg_Id" _
             & " From   isi_ccfinanceiras left outer JOIN  isi_Sectores ON isi_ccfinanceiras.Sector_Id = isi_Sectores.Sector_Id " _
             & " WHERE        (isi_ccfinanceiras.CodFinac = '" & Replace(sCodigo, "'", "''") & "')" _
             & " ORDER BY Data"

        myAcesso = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        dtCc = myAcesso.DataTable_Get(tSql)

        dtCc.Columns.Add("Saldo", GetType(Double))
        For Each dtrCc As DataRow In dtCc.Rows
            dSaldo = dSaldo + dtrCc("Crédito") - dtrCc("Débito")
            dtrCc("saldo") = dSaldo
            dtrCc.AcceptChanges()
        Next

        Return dtCc
    End Function
    ''' <summary>
    ''' Builds a statement for the fixed CodFinac '321CRD' into the typed table from CriaDataTable,
    ''' instead of adding Saldo to the query result. Unlike the _Ler methods, it uses an inner join.
    ''' A movement whose Sector_Id matches no isi_Sectores row is therefore left out of both the
    ''' rows and the balance.
    ''' </summary>
    Public Function Extrato() As DataTable

        Dim tSql As String = String.Empty
        Dim dSaldo As Double = 0
        Dim dtCc As DataTable = CriaDataTable()

        tSql = "SELECT  isi_ccfinanceiras.dtMov AS Data, " _
             & " isi_ccfinanceiras.Documento, " _
             & " isi_ccfinanceiras.NumDoc AS [Numero Documento], " _
             & " isi_Sectores.Sector_Nome AS Sector, " _
             & " isi_ccfinanceiras.Processo AS Proposta, " _
             & " isi_ccfinanceiras.Descricao AS Descrição, " _
             & "CASE WHEN Sentido = 'C' THEN Valor ELSE 0 END AS Crédito, " _
             & "CASE WHEN Sentido = 'D' THEN Valor ELSE 0 END AS Débito, " _
             & " isi_ccfinanceiras.Reg_Id" _
             & " FROM  isi_ccfinanceiras INNER JOIN  isi_Sectores ON isi_ccfinanceiras.Sector_Id = isi_Sectores.Sector_Id" _
                & " WHERE (isi_ccfinanceiras.CodFinac = '321CRD')" _
             & "ORDER BY Data"

        Dim myAcesso As AcessoDados = New AcessoDados()
        myAcesso.ConectionString = mySession.ConnectionString.ToString
        Dim dtDados As DataTable = myAcesso.DataTable_Get(tSql)
        ' Each source row is copied field by field, with [Numero Documento] renamed to NumeroDoc,
        ' Sector to Setor and Reg_Id to Id. The copies stay in the Added state because
        ' AcceptChanges is not called on them.
        For Each dtrCc As DataRow In dtDados.Rows

            ' The balance is updated before the copy, so each row's Saldo includes its own
            ' movement.
            dSaldo += dtrCc("Crédito") - dtrCc("Débito")

            Dim dtrDt As DataRow = dtCc.NewRow

            dtrDt("Data") = dtrCc("Data")
            dtrDt("Documento") = dtrCc("Documento")
            dtrDt("NumeroDoc") = dtrCc("Numero Documento")
            dtrDt("Setor") = dtrCc("Sector")
            dtrDt("Proposta") = dtrCc("Proposta")
            dtrDt("Descrição") = dtrCc("Descrição")
            dtrDt("Crédito") = dtrCc("Crédito")
            dtrDt("Débito") = dtrCc("Débito")
            dtrDt("Saldo") = dSaldo
            dtrDt("Id") = dtrCc("Reg_Id")
            dtCc.Rows.Add(dtrDt)
        Next

        Return dtCc
    End Function

    ''' <summary>
    ''' Loads one agent movement by Reg_Id. Data is aliased to dtMov so this table uses the same
    ''' date column name as the other ledgers and can be passed to Record_Agentes_Put. Any exception
    ''' from the query yields Nothing rather than propagating, so callers must check for it.
    ''' </summary>
    Public Function Record_Agentes_Get(ByVal iReg_Id As Integer) As DataTable
        Dim dt As DataTable
        Dim tSql As String = String.Empty

        tSql = "SELECT  Data AS dtMov, " _
             & " Documento, " _
             & " NumDoc, " _
             & " Descricao, " _
             & " Sentido, " _
             & " Valor" _
             & " From  isi_movFinanceiros " _
             & " WHERE        (Reg_Id = " & iReg_Id & ")"
        Try
            Dim myAcesso As AcessoDados = New AcessoDados()
            myAcesso.ConectionString = mySession.ConnectionString.ToString
            dt = myAcesso.DataTable_Get(tSql)
        Catch ex As Exception
            dt = Nothing
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Writes row 0 of dt over the movement with the given Reg_Id. Other rows are ignored, and the
    ''' key comes from the argument, not the table. The date is parsed before the Try, so a missing
    ''' or unparseable dtMov throws to the caller instead of returning False.
    ''' </summary>
    Public Function Record_Agentes_Put(ByVal dt As DataTable, ByVal iReg_Id As Integer) As Boolean
        Dim result As Boolean
        Dim tSql As String = String.Empty
        Dim tcamposValores As String = String.Empty
        Dim d As DateTime = CDate(dt.Rows(0)("dtMov").ToString)
        ' Rewriting the date as yyyy-MM-dd keeps the SQL text independent of the current culture's
        ' date format.
        Dim dataFormatoSql As String = d.ToString("yyyy-MM-dd")
        tSql = " UPDATE  isi_movFinanceiros SET "
        tSql += " Data = Convert(DateTime, '" & dataFormatoSql & "', 102)  , "
        ' Text values become N'' literals with embedded single quotes doubled, e.g. it's becomes
        ' N'it''s'.
        tSql += " Documento = N'" & Replace(dt.Rows(0)("Documento").ToString, "'", "''") & "', "
        tSql += " NumDoc = N'" & Replace(dt.Rows(0)("NumDoc").ToString, "'", "''") & "', "
        tSql += " Descricao = N'" & Replace(dt.Rows(0)("Descricao").ToString, "'", "''") & "', "
        tSql += " Sentido = N'" & Replace(dt.Rows(0)("Sentido").ToString, "'", "''") & "', "
        ' Valor is embedded as text. Replacing the comma turns a decimal-comma culture's output
        ' into a SQL number, e.g. 12,5 becomes 12.5.
        tSql += " Valor =" & Replace(dt.Rows(0)("Valor").ToString, ",", ".")
        tSql += " WHERE (Reg_Id =" & iReg_Id & ")"
        ' ExecutaSql's result is returned as is, and any exception it raises becomes False.
        Try
            Dim myAcesso As AcessoDados = New AcessoDados()
            myAcesso.ConectionString = mySession.ConnectionString.ToString
            result = myAcesso.ExecutaSql(tSql)
        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same as Record_Agentes_Get, but for isi_ccVendedor, whose date column is already named
    ''' dtMov.
    ''' </summary>
    Public Function Record_Comerciais_Get(ByVal iReg_Id As Integer) As DataTable
        Dim dt As DataTable
        Dim tSql As String = String.Empty

        tSql = "SELECT  dtMov, " _
             & " Documento, " _
             & " NumDoc, " _
             & " Descricao, " _
             & " Sentido, " _
             & " Valor" _
             & " From  isi_ccVendedor " _
             & " WHERE        (Reg_Id = " & iReg_Id & ")"
        Try
            Dim myAcesso As AcessoDados = New AcessoDados()
            myAcesso.ConectionString = mySession.ConnectionString.ToString
            dt = myAcesso.DataTable_Get(tSql)
        Catch ex As Exception
            dt = Nothing
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Same UPDATE as Record_Agentes_Put, run against isi_ccVendedor and setting dtMov instead of
    ''' Data.
    ''' </summary>
    Public Function Record_Comerciais_Put(ByVal dt As DataTable, ByVal iReg_Id As Integer) As Boolean
        Dim result As Boolean
        Dim tSql As String = String.Empty
        Dim tcamposValores As String = String.Empty
        Dim d As DateTime = CDate(dt.Rows(0)("dtMov").ToString)
        Dim dataFormatoSql As String = d.ToString("yyyy-MM-dd")
        tSql = " UPDATE  isi_ccVendedor SET "
        tSql += " dtMov = Convert(DateTime, '" & dataFormatoSql & "', 102)  , "
        tSql += " Documento = N'" & Replace(dt.Rows(0)("Documento").ToString, "'", "''") & "', "
        tSql += " NumDoc = N'" & Replace(dt.Rows(0)("NumDoc").ToString, "'", "''") & "', "
        tSql += " Descricao = N'" & Replace(dt.Rows(0)("Descricao").ToString, "'", "''") & "', "
        tSql += " Sentido = N'" & Replace(dt.Rows(0)("Sentido").ToString, "'", "''") & "', "
        tSql += " Valor =" & Replace(dt.Rows(0)("Valor").ToString, ",", ".")
        tSql += " WHERE (Reg_Id =" & iReg_Id & ")"
        Try
            Dim myAcesso As AcessoDados = New AcessoDados()
            myAcesso.ConectionString = mySession.ConnectionString.ToString
            result = myAcesso.ExecutaSql(tSql)
        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Like the other Record _Get methods, but the result also includes Reg_Id.
    ''' </summary>
    Public Function Record_Financeiras_Get(ByVal iReg_Id As Integer) As DataTable
        Dim dt As DataTable
        Dim tSql As String = String.Empty

        tSql = "SELECT  dtMov, " _
             & " Documento, " _
             & " NumDoc, " _
             & " Descricao, " _
             & " Sentido, " _
             & " Valor," _
             & " Reg_Id " _
             & " From  isi_ccfinanceiras " _
             & " WHERE        (Reg_Id = " & iReg_Id & ")"
        Try
            Dim myAcesso As AcessoDados = New AcessoDados()
            myAcesso.ConectionString = mySession.ConnectionString.ToString
            dt = myAcesso.DataTable_Get(tSql)
        Catch ex As Exception
            dt = Nothing
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Same UPDATE as the other _Put methods, run against isi_ccfinanceiras.
    ''' </summary>
    Public Function Record_Financeiras_Put(ByVal dt As DataTable, ByVal iReg_Id As Integer) As Boolean
        Dim result As Boolean
        Dim tSql As String = String.Empty
        Dim tcamposValores As String = String.Empty
        Dim d As DateTime = CDate(dt.Rows(0)("dtMov").ToString)
        Dim dataFormatoSql As String = d.ToString("yyyy-MM-dd")
        tSql = " UPDATE  isi_ccfinanceiras SET "
        tSql += " dtMov = Convert(DateTime, '" & dataFormatoSql & "', 102)  , "
        tSql += " Documento = N'" & Replace(dt.Rows(0)("Documento").ToString, "'", "''") & "', "
        tSql += " NumDoc = N'" & Replace(dt.Rows(0)("NumDoc").ToString, "'", "''") & "', "
        tSql += " Descricao = N'" & Replace(dt.Rows(0)("Descricao").ToString, "'", "''") & "', "
        tSql += " Sentido = N'" & Replace(dt.Rows(0)("Sentido").ToString, "'", "''") & "', "
        tSql += " Valor =" & Replace(dt.Rows(0)("Valor").ToString, ",", ".")
        tSql += " WHERE (Reg_Id =" & iReg_Id & ")"
        Try
            Dim myAcesso As AcessoDados = New AcessoDados()
            myAcesso.ConectionString = mySession.ConnectionString.ToString
            result = myAcesso.ExecutaSql(tSql)
        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function


    ''' <summary>
    ''' Defines the fixed column layout that Extrato fills. Id is Int64, so each copied Reg_Id must
    ''' convert to a 64-bit integer.
    ''' </summary>
    Private Function CriaDataTable() As DataTable

        Dim dt As New DataTable
        dt.Columns.Add("Data", GetType(Date))
        dt.Columns.Add("Documento", GetType(String))
        dt.Columns.Add("NumeroDoc", GetType(String))
        dt.Columns.Add("Setor", GetType(String))
        dt.Columns.Add("Proposta", GetType(String))
        dt.Columns.Add("Descrição", GetType(String))
        dt.Columns.Add("Crédito", GetType(Double))
        dt.Columns.Add("Débito", GetType(Double))
        dt.Columns.Add("Saldo", GetType(Double))
        dt.Columns.Add("Id", GetType(Int64))

        Return dt

    End Function
End Class
