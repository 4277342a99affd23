Imports Geral
Imports GestaoCreditos.RotinasBase
Imports GestaoCreditos.Variaveis
Public Class cl_Processo

    ''' <summary>
    ''' Shared SELECT for movements; callers append their own WHERE. Descricao is aliased to
    ''' "Descrição", and Custos_Escrever and Custos_Proveitos_Escrever read the column back under
    ''' that name, so renaming the alias means changing both writers.
    ''' </summary>
    Private Const cSqlCustos As String = "SELECT Reg_Id, Processo, Sector_Id, Data,  Documento, NumDoc, Descricao as Descrição , Valor, Sentido From isi_movFinanceiros "
    ''' <summary>
    ''' Shared SELECT for requested documents; the aliases ("Data Pedido", "Documento",
    ''' "Observações", "Pedido Enviado", "Data Entrega") are the exact column names
    ''' PedDocumentos_Escrever reads, while NumeroProcesso and Sector_Id keep their names because
    ''' its insert branch takes them from the row.
    ''' </summary>
    Private Const cSqlDoc As String = "SELECT RegId, NumeroProcesso, Sector_Id , Data AS [Data Pedido], DocumentoPedido AS Documento, observacoes AS Observações, EnviouPedido AS [Pedido Enviado], DataEntrega As [Data Entrega] from isi_pedidosDocumentos "
    Private ReadOnly EstadoProcesso As sitProc
    ''' <summary>
    ''' Key of the current proposal, set through processo_Numero and Sector_Id; both are 0 until
    ''' set, and every query that filters on them then looks for process 0 in sector 0.
    ''' </summary>
    Private myProcessoNumero As Integer, mySector As Integer
    ''' <summary>
    ''' Nothing for a DateTime is DateTime.MinValue; only Ler assigns this, so it stays MinValue
    ''' until Ler finds a concluded proposal.
    ''' </summary>
    Private myDataTerminoCredito As DateTime = Nothing
    ''' <summary>
    ''' Only Ler assigns this, and only when it finds a concluded proposal; when none is found Ler
    ''' leaves the previous value in place.
    ''' </summary>
    Private myJaFoiLiquidado As Boolean = False

    ''' <summary>
    ''' Write-only key part; there is no getter, so the number can be read back only through query
    ''' results.
    ''' </summary>
    Public WriteOnly Property processo_Numero As Integer
        Set(value As Integer)
            myProcessoNumero = value
        End Set
    End Property

    Public WriteOnly Property Sector_Id As Integer
        Set(value As Integer)
            mySector = value

        End Set
    End Property

    ''' <summary>
    ''' Supplies mySession, whose ConnectionString every query uses and whose User_Id is stamped as
    ''' creator or editor in Criar and RecusarProcessoFinanciado; set it before calling any method
    ''' that touches the database.
    ''' </summary>
    Public WriteOnly Property Sessao As cl_sessao
        Set(value As cl_sessao)
            mySession = value
        End Set
    End Property

    ''' <summary>
    ''' End date of the credit as computed by Ler: the early liquidation date or the planned end
    ''' date, truncated to the day.
    ''' </summary>
    Public ReadOnly Property DataTerminoCredito As DateTime
        Get
            Return myDataTerminoCredito
        End Get
    End Property

    Public ReadOnly Property JaFoiLiquidado As Boolean
        Get
            Return myJaFoiLiquidado
        End Get
    End Property

    ''' <summary>
    ''' Looks up the seller code (CodVen) linked to an agent code; single quotes are doubled so the
    ''' code can sit inside the N'...' literal, the first matching row wins, and an unknown agent
    ''' gives an empty string.
    ''' </summary>
    Public Function AgenteGetComercial(sCodigo As String) As String
        Dim sCodigoComercial As String = String.Empty, sSql As String = String.Empty
        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Dim dT As DataTable
        sSql = "SELECT CodVen  FROM isi_agente WHERE(CodAgente = N'" & Replace(sCodigo, "'", "''") & "')"
        dT = dbDados.DataTable_Get(sSql)
        If dT.Rows.Count > 0 Then
            sCodigoComercial = dT.Rows(0)("CodVen")
        Else
            sCodigoComercial = ""
        End If
        Return sCodigoComercial
    End Function

    ''' <summary>
    ''' Allocates the next process number within mySector as MAX(NumeroProcesso) + 1, e.g. sector 3
    ''' whose highest number is 41 gets 42, then stores a minimal isi_processo row for it and
    ''' returns the number.
    ''' </summary>
    Public Function Criar() As Integer
        Dim sSql As String = String.Empty
        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Dim dTProcesso As DataTable
        Dim myProcesso As Integer = 0

        sSql = "SELECT MAX(NumeroProcesso) as Total FROM isi_processo WHERE (Sector_Id = " & mySector.ToString & ")"
        Dim dTTotal As DataTable = dbDados.DataTable_Get(sSql)
        ' An aggregate without GROUP BY returns one row even for a sector with no processes, so
        ' TransformaEmInteiro receives a NULL Total in that case; the Else branch runs only when
        ' the query returns no row at all.
        If dTTotal.Rows.Count > 0 Then
            myProcesso = TransformaEmInteiro(dTTotal.Rows(0).Item("Total")) + 1
        Else
            myProcesso = 1
        End If
        ' This SELECT reads nothing here; it filters on the new key and is passed to DataTable_Set
        ' as the target that the hand-built table below is saved through.
        sSql = "SELECT Sector_Id, NumeroProcesso,Data, QuemCriou, DataCriacao, Estado "
        sSql = sSql & " FROM isi_processo "
        sSql = sSql & " WHERE (Sector_Id = " & mySector.ToString & ")  "
        sSql = sSql & " AND (NumeroProcesso = " & myProcesso.ToString & ")"
        ' Builds the row locally instead of reading it; the column names must match those in the
        ' SELECT above so DataTable_Set can map them.
        dTProcesso = New DataTable
        dTProcesso.Columns.Add("Sector_Id", GetType(Integer))
        dTProcesso.Columns.Add("NumeroProcesso", GetType(Integer))
        dTProcesso.Columns.Add("Estado", GetType(Integer))
        dTProcesso.Columns.Add("QuemCriou", GetType(String))
        dTProcesso.Columns.Add("DataCriacao", GetType(DateTime))
        dTProcesso.Columns.Add("Data", GetType(DateTime))

        ' Values follow the order in which the columns were added above (sector, number, Estado,
        ' QuemCriou, DataCriacao, Data), not the SELECT order; Estado 0 is sitProc.pCriacao, shown
        ' as 'Criação' by InformacaoEntidade.
        dTProcesso.Rows.Add({mySector, myProcesso, 0, mySession.User_Id, Date.Now, Date.Now})
        ' The log entry is written only when DataTable_Set reports success, but the new number is
        ' returned in either case.
        If dbDados.DataTable_Set(dTProcesso, sSql) Then
            Dim dBLog As New cl_Logs
            dBLog.Log_inserir("Foir criado o processo " & mySector.ToString & "/" & myProcesso)
        End If

        dTProcesso = Nothing
        dTTotal = Nothing
        dbDados = Nothing
        Return myProcesso
    End Function

    ''' <summary>
    ''' Saves debit movements ('D') from a table shaped like Custos_Ler's result; each row with a
    ''' positive Reg_Id becomes an UPDATE of that record, and any other row becomes an INSERT. Any
    ''' exception returns False, and statements already run for earlier rows are not rolled back
    ''' here.
    ''' </summary>
    Public Function Custos_Escrever(dT As DataTable) As Boolean
        Dim iSinal As Double
        Dim sSql As String = String.Empty
        Dim sSql_Ins As String = String.Empty
        Dim sSql_Up As String = String.Empty
        sSql_Ins = "INSERT INTO isi_movFinanceiros  (Processo, Data, Valor, Descricao, Sentido, Documento, NumDoc,  Sector_Id) VALUES ("
        sSql_Up = "UPDATE isi_movFinanceiros SET "
        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Try
            For Each Linha As DataRow In dT.Rows
                ' A NULL or 0 Reg_Id marks a row not yet in the database; e.g. Reg_Id 57 produces
                ' UPDATE ... WHERE (Reg_Id = 57), while a blank Reg_Id produces an INSERT.
                iSinal = TransformaEmDouble(Linha.Item("Reg_Id"))

                If iSinal > 0 Then
                    sSql = sSql_Up
                    ' Updates take Processo and Sector_Id from the row itself, so an edited row
                    ' can be moved to another process; Sentido is forced back to 'D'.
                    sSql = sSql & "Processo = " & Linha.Item("Processo") & ", "
                    sSql = sSql & "Sector_Id = " & Linha.Item("Sector_Id") & ", "
                    sSql = sSql & "Data = " & sqlFD(Linha.Item("Data")) & ", "
                    sSql = sSql & "Documento = '" & SqlF(Linha.Item("Documento")) & "', "
                    sSql = sSql & "NumDoc = '" & SqlF(Linha.Item("NumDoc")) & "', "
                    sSql = sSql & "Descricao = '" & SqlF(Linha.Item("Descrição")) & "', "
                    sSql = sSql & "Valor = " & sqlFN(Linha.Item("Valor")) & ", "
                    sSql = sSql & "Sentido = 'D' "
                    sSql = sSql & " WHERE (Reg_Id = " & Linha.Item("Reg_Id") & ")"
                Else
                    ' Inserts ignore the row's Processo and Sector_Id and use the stored
                    ' myProcessoNumero and mySector, so the key properties must be set before
                    ' saving new rows.
                    sSql = sSql_Ins & myProcessoNumero & ","
                    sSql = sSql & sqlFD(Linha.Item("Data")) & ", "
                    sSql = sSql & sqlFN(Linha.Item("Valor")) & ", "
                    sSql = sSql & "'" & SqlF(Linha.Item("Descrição")) & "', "
                    sSql = sSql & "'D', "
                    sSql = sSql & "'" & SqlF(Linha.Item("Documento")) & "', "
                    sSql = sSql & "'" & SqlF(Linha.Item("NumDoc")) & "', "
                    sSql = sSql & mySector & ")"
                End If

                ' One statement per row, run immediately; the order of rows in dT is the order of
                ' execution.
                dbDados.ExecutaSql(sSql)
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns only this proposal's debit movements, oldest first; the column set is the one
    ''' Custos_Escrever expects back.
    ''' </summary>
    Public Function Custos_Ler() As DataTable
        Dim sSql As String = cSqlCustos
        sSql = sSql & " WHERE (Processo = " & myProcessoNumero & ") AND (Sector_Id = " & mySector.ToString & " ) and (sentido='D')"
        sSql = sSql & " order by data "
        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return dbDados.DataTable_Get(sSql)
    End Function


    ''' <summary>
    ''' Saves a single credit movement ('C') from row 0 of dT only, so further rows are ignored and
    ''' an empty table throws on dT.Rows(0) before the Try is reached; a Reg_id of 0 inserts,
    ''' anything else updates that Reg_Id.
    ''' </summary>
    Public Function Custos_Proveitos_Escrever(dT As DataTable) As Boolean
        Dim dBDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Dim sSql As String = String.Empty
        Dim dValor As Double = TransformaEmDouble(dT.Rows(0).Item("Reg_id"))
        If dValor = 0 Then
            ' Both branches take processo and Sector_Id from the row rather than from the stored
            ' key, and escape text by doubling single quotes instead of calling SqlF.
            sSql = "INSERT INTO isi_movFinanceiros(Processo, Data, Valor, Descricao, Sentido, Documento, NumDoc,  Sector_Id)"
            sSql = sSql & " VALUES("
            sSql = sSql & dT.Rows(0).Item("processo") & " ,"
            sSql = sSql & sqlFD(dT.Rows(0).Item("Data")) & " ,"
            sSql = sSql & sqlFN(dT.Rows(0).Item("VALOR")) & " ,"
            sSql = sSql & "'" & dT.Rows(0).Item("Descrição").ToString.Replace("'", "''") & "' ,"
            sSql = sSql & "'C',"
            sSql = sSql & "'" & dT.Rows(0).Item("Documento").ToString.Replace("'", "''") & "' ,"
            sSql = sSql & "'" & dT.Rows(0).Item("NumDoc").ToString.Replace("'", "''") & "' ,"
            sSql = sSql & dT.Rows(0).Item("Sector_Id") & " )"
        Else
            sSql = "UPDATE isi_movFinanceiros "
            sSql = sSql & " SET  "
            sSql = sSql & "  Processo =" & dT.Rows(0).Item("processo")
            sSql = sSql & ", Data =" & sqlFD(dT.Rows(0).Item("Data"))
            sSql = sSql & ", Valor =" & sqlFN(dT.Rows(0).Item("VALOR"))
            sSql = sSql & ", Descricao = '" & dT.Rows(0).Item("Descrição").ToString.Replace("'", "''") & "'"
            sSql = sSql & ", Sentido ='C'"
            sSql = sSql & ", Documento ='" & dT.Rows(0).Item("Documento").ToString.Replace("'", "''") & "' "
            sSql = sSql & ", NumDoc ='" & dT.Rows(0).Item("NumDoc").ToString.Replace("'", "''") & "'"
            sSql = sSql & ", Sector_Id =" & dT.Rows(0).Item("Sector_Id")
            ' The key is reformatted through TransformaEmDouble, so a Reg_id of 57 is written as
            ' 57 whatever type the column holds.
            sSql = sSql & "  WHERE        (Reg_Id = " & TransformaEmDouble(dT.Rows(0).Item("Reg_id")) & ")"
        End If

        ' Only the execution is guarded; a failure while building the statement above, such as a
        ' missing column, propagates to the caller.
        Try
            dBDados.ExecutaSql(sSql)
            Return True
        Catch ex As Exception
            Return False
        Finally
            dBDados = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns this proposal's credit movements in no particular order, with the same columns as
    ''' Custos_Ler so one grid layout serves both.
    ''' </summary>
    Public Function Custos_Proveitos_Ler() As DataTable
        Dim sSql As String = cSqlCustos
        sSql = sSql & " where Processo=" & myProcessoNumero & " And Sector_Id=" & mySector & " And sentido = 'C' "
        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return dbDados.DataTable_Get(sSql)
    End Function

    ''' <summary>
    ''' Finds the expense band that contains an integer amount, e.g. 5000 matches a band with minimo
    ''' &lt;= 5000 &lt;= maximo; if bands overlap, the one with the largest maximo comes first.
    ''' </summary>
    Public Function Despesas_Ler(dValor As Integer) As DataTable
        Dim sSql As String = String.Empty
        sSql = "SELECT     txIva, minimo, maximo, despesas"
        sSql = sSql & " From isi_DespesasDossier"
        sSql = sSql & " Where (Maximo >= " & dValor & " ) And (minimo <= " & dValor & ")"
        sSql = sSql & " ORDER BY maximo DESC"

        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return dbDados.DataTable_Get(sSql)
    End Function

    ''' <summary>
    ''' Returns the holder's personal Email from the first Cl_Preponentes row for the NIF, or an
    ''' empty string when none is found.
    ''' </summary>
    Public Function eMailPessoal_Get(sNif As String) As String
        Dim oPreponente As New Cl_Preponentes
        Dim dTPreponente As DataTable = oPreponente.Ler(sNif)

        If dTPreponente.Rows.Count = 0 Then
            Return ""
        End If

        eMailPessoal_Get = TransformaEmString(dTPreponente.Rows(0).Item("Email"))

        dTPreponente = Nothing
        eMailPessoal_Get = eMailPessoal_Get

    End Function

    ''' <summary>
    ''' Returns the Email of the first cl_Comerciais row for the given seller code, or an empty
    ''' string when the code is unknown.
    ''' </summary>
    Public Function eMailComercial_Get(sCodigo As String) As String
        Dim oComercial As New cl_Comerciais
        Dim dTComercial As DataTable = oComercial.Ler(sCodigo)

        If dTComercial.Rows.Count = 0 Then
            Return ""
        End If

        eMailComercial_Get = TransformaEmString(dTComercial.Rows(0).Item("Email"))

        dTComercial = Nothing
        eMailComercial_Get = eMailComercial_Get

    End Function

    ''' <summary>
    ''' Same lookup as eMailPessoal_Get but returns Email_Empresa, the work address, instead of
    ''' Email.
    ''' </summary>
    Public Function eMailTrabalho_get(sNif As String) As String
        Dim oPreponente As New Cl_Preponentes
        Dim dTPreponente As DataTable = oPreponente.Ler(sNif)

        If dTPreponente.Rows.Count = 0 Then
            Return ""
        End If

        eMailTrabalho_get = TransformaEmString(dTPreponente.Rows(0).Item("Email_Empresa"))

        dTPreponente = Nothing
        eMailTrabalho_get = eMailTrabalho_get

    End Function

    ''' <summary>
    ''' Lists this proposal's requests that already have an answer: Resultado not 0, DataResposta
    ''' set and ValorAprovado above 0. The outer joins keep a request even when its lender or
    ''' financing type has no matching name, which then shows as NULL.
    ''' </summary>
    Public Function dtListaPedidosAprovadosPorProcesso() As DataTable
        Dim dBDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Dim sSql As String = String.Empty

        sSql = "SELECT  isi_pedidos.Reg_id,  "
        sSql = sSql & " isi_financeiras.Nome AS Financeira,  "
        sSql = sSql & " isi_tipoFinanciamento.Descricao AS Financiamento,  "
        sSql = sSql & " isi_pedidos.Restabela as [Tabela], "
        sSql = sSql & " isi_pedidos.DataResposta as [Dt. Resposta],  "
        sSql = sSql & " isi_pedidos.ValorAprovado as [Vl. Aprovado],  "
        sSql = sSql & " isi_pedidos.EntradaInicial as [Ent. Inicial], "
        sSql = sSql & " isi_pedidos.NumeroMeses as [Meses], "
        sSql = sSql & " isi_pedidos.resMensalidade as [Mensalidade]  "
        sSql = sSql & " FROM isi_pedidos LEFT OUTER JOIN isi_tipoFinanciamento ON isi_pedidos.TipoFinac = isi_tipoFinanciamento.TipoFinac LEFT OUTER JOIN isi_financeiras ON isi_pedidos.CodFinanceira = isi_financeiras.CodFinanceira "
        sSql = sSql & " WHERE (isi_pedidos.NumeroProcesso = " & myProcessoNumero & ")  "
        sSql = sSql & " AND (isi_pedidos.Sector_Id = " & mySector & ")"
        sSql = sSql & " AND (isi_pedidos.Resultado <> 0) "
        sSql = sSql & " AND (NOT (isi_pedidos.DataResposta IS NULL))  "
        sSql = sSql & " AND (isi_pedidos.ValorAprovado > 0)  "

        Return dBDados.DataTable_Get(sSql)

    End Function

    ''' <summary>
    ''' Saves a table shaped like Ler's first result back to isi_processo through DataTable_Set,
    ''' using the SqlBase column list filtered on the stored key as the target; the return value is
    ''' DataTable_Set's own result.
    ''' </summary>
    Public Function Escrever(dt As DataTable) As Boolean
        Dim sSql As String = String.Empty
        Dim dBDados As New AcessoDados
        dBDados.ConectionString = mySession.ConnectionString
        sSql = SqlBase() & " where (Sector_Id = " & mySector.ToString & ")"
        sSql = sSql & " and (NumeroProcesso = " & myProcessoNumero & ")"

        Dim lRes As Boolean = dBDados.DataTable_Set(dt, sSql)
        sSql = Nothing
        Return lRes
    End Function

    ''' <summary>
    ''' Delegates to cl_Financeiras.Lista; bTodas is passed through unchanged, defaulting to True.
    ''' </summary>
    Public Function Financeiras_Get(Optional bTodas As Boolean = True) As DataTable

        Dim myFinanceiras As New cl_Financeiras
        Return myFinanceiras.Lista(bTodas)

    End Function

    ''' <summary>
    ''' Lists every other proposal in which the NIF appears as 1st, 2nd or 3rd holder, excluding the
    ''' one named by iSector and iNumero. Those two arrive as strings and are converted with Val, so
    ''' "12" gives 12 and text with no leading digits gives 0, which excludes nothing real.
    ''' </summary>
    Public Function InformacaoEntidade(sEntidade As String, iSector As String, iNumero As String) As DataTable
        Dim dbDados As AcessoDados
        Dim sSql As String = String.Empty
        Dim sEntidadeSql As String = Replace(sEntidade, "'", "''")

        sSql = "SELECT isi_processo.Nif AS [1º Titular], "
        sSql = sSql & " isi_entidades_1.Nome AS [1º Titluar Nome], "
        sSql = sSql & " isi_processo.NumeroProcesso AS Processo, "
        sSql = sSql & " isi_Sectores.Sector_Nome AS Setor, "
        sSql = sSql & " isi_processo.Data AS [Data Abertura], "
        ' Translates the numeric Estado into a label; the codes are the same values as the sitProc
        ' enum below, and any other code shows as 'Não Classificado'.
        sSql = sSql & " CASE estado "
        sSql = sSql & " WHEN 0 THEN 'Criação' "
        sSql = sSql & " WHEN 10 THEN 'Aberto' "
        sSql = sSql & " WHEN 20 THEN 'Em Análise' "
        sSql = sSql & " WHEN 30 THEN 'Pedido Elementos' "
        sSql = sSql & " WHEN 40 THEN 'Aprovação condicional' "
        sSql = sSql & " WHEN 50 THEN 'Aprovado' "
        sSql = sSql & " WHEN 60 THEN 'Suspenso' "
        sSql = sSql & " WHEN 70 THEN 'Envio para Assinatura' "
        sSql = sSql & " WHEN 80 THEN 'Envio Financeira' "
        sSql = sSql & " WHEN 90 THEN 'Recepção Pagamento' "
        sSql = sSql & " WHEN 100 THEN 'Concluido' "
        sSql = sSql & " WHEN 110 THEN 'Recusado' "
        sSql = sSql & " WHEN 120 THEN 'Anulado' "
        sSql = sSql & " WHEN 130 THEN 'Desistencia Cliente' "
        sSql = sSql & " ELSE 'Não Classificado' END AS Status, "
        sSql = sSql & " isi_financeiras.Nome AS Financeira, "
        sSql = sSql & " isi_pedidos.resTabela AS [Cod. Tabela], "
        sSql = sSql & " isi_pedidos.ValorAprovado AS [Valor Credito], "
        sSql = sSql & " isi_processo.DataFim AS [Data Final], "
        sSql = sSql & " isi_processo.codATR AS [Codigo ATR], "
        sSql = sSql & " isi_processo.Nif2 AS [2º Titular], "
        sSql = sSql & " isi_entidades.Nome AS [2º Titular Nome], "
        sSql = sSql & " isi_processo.Nif3 AS [3º Titular], "
        sSql = sSql & " isi_entidades_2.Nome AS [3º Titular Nome] ,"
        sSql = sSql & " isi_processo.Seguros_Id"
        sSql = sSql & " FROM isi_Sectores RIGHT OUTER JOIN "
        sSql = sSql & "  isi_processo ON isi_Sectores.Sector_Id = isi_processo.Sector_id LEFT OUTER JOIN "
        sSql = sSql & "  isi_entidades AS isi_entidades_2 ON isi_processo.Nif3 = isi_entidades_2.NIF LEFT OUTER JOIN "
        sSql = sSql & " isi_entidades ON isi_processo.Nif2 = isi_entidades.NIF LEFT OUTER JOIN "
        ' Nested join: lenders are right-joined to requests first, and that pair is left-joined to
        ' the proposal through PedidoSeleccionado, so Financeira, Cod. Tabela and Valor Credito
        ' come only from the selected request and are NULL when none is selected.
        sSql = sSql & " isi_financeiras RIGHT OUTER JOIN "
        sSql = sSql & " isi_pedidos ON isi_financeiras.CodFinanceira = isi_pedidos.CodFinanceira ON isi_processo.PedidoSeleccionado = isi_pedidos.Reg_id LEFT OUTER JOIN "
        sSql = sSql & " isi_entidades AS isi_entidades_1 ON isi_processo.Nif = isi_entidades_1.NIF "
        sSql = sSql & " where (NOT (isi_processo.NumeroProcesso = " & Val(iNumero) & " AND isi_processo.Sector_id = " & Val(iSector) & "))  And "
        sSql = sSql & "((isi_processo.Nif = N'" & sEntidadeSql & "') OR (isi_processo.Nif2 = N'" & sEntidadeSql & "') OR (isi_processo.Nif3 = N'" & sEntidadeSql & "')) "

        dbDados = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return dbDados.DataTable_Get(sSql)
    End Function

    ''' <summary>
    ''' Returns the isi_processo row for the stored key, and as a side effect recomputes
    ''' DataTerminoCredito and JaFoiLiquidado from a second query. The order matters: the returned
    ''' table is assigned first, then the state fields are filled.
    ''' </summary>
    Public Function Ler() As DataTable
        Dim sSql As String = SqlBase()
        Dim dBDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}

        sSql = sSql & " where (Sector_Id = " & mySector.ToString & ")"
        sSql = sSql & " and (NumeroProcesso = " & myProcessoNumero & ")"
        Ler = dBDados.DataTable_Get(sSql)

        ' Only concluded proposals (Estado 100, sitProc.Processo_concluido) that have a selected
        ' request (inner join) yield a row here; every other proposal resets the end date.
        sSql = "SELECT isi_processo.PropostaLiquidadaAntecipadamente, "
        ' Planned end is NumeroMeses + 1 months after the request's answer date, e.g. an answer on
        ' the 15th of a month with NumeroMeses 24 ends on the 15th of the month 25 months later.
        sSql = sSql & " DATEADD(month, isi_processo.NumeroMeses + 1, isi_pedidos.DataResposta) AS DataPrevistaDeFim, "
        sSql = sSql & " isi_processo.DataLiquidacaoAntecipada"
        sSql = sSql & " From isi_processo INNER JOIN isi_pedidos ON isi_processo.PedidoSeleccionado = isi_pedidos.Reg_id"
        sSql = sSql & " WHERE        (isi_processo.NumeroProcesso =" & myProcessoNumero & ")"
        sSql = sSql & " And (isi_processo.Sector_id = " & mySector.ToString & ")"
        sSql = sSql & " And (isi_processo.Estado = 100)"

        Dim dT = dBDados.DataTable_Get(sSql)
        ' With no concluded row the date goes back to MinValue, while JaFoiLiquidado keeps
        ' whatever an earlier call left in it.
        If dT.Rows.Count = 0 Then
            myDataTerminoCredito = Nothing
        Else
            ' When the early-liquidation flag is true, the liquidation date must be filled in,
            ' since CDate cannot convert DBNull; otherwise the planned end date is used. Both are
            ' cut to the date part.
            If TransformaEmBoolean(dT.Rows(0).Item("PropostaLiquidadaAntecipadamente")) Then
                myJaFoiLiquidado = True
                myDataTerminoCredito = CDate(dT.Rows(0).Item("DataLiquidacaoAntecipada")).Date
            Else
                myJaFoiLiquidado = False
                myDataTerminoCredito = CDate(dT.Rows(0).Item("DataPrevistaDeFim")).Date
            End If

        End If
        dBDados = Nothing


    End Function

    ''' <summary>
    ''' Saves requested-document rows shaped like PedDocumentos_ler's result; a positive RegId
    ''' updates that record, and any other value inserts. Any exception returns False without
    ''' undoing earlier rows.
    ''' </summary>
    Public Function PedDocumentos_Escrever(dt As DataTable) As Boolean
        Dim iDoc As Double
        Dim sSql As String = String.Empty
        Dim sSql_Ins As String = String.Empty
        Dim sSql_Up As String = String.Empty

        sSql_Ins = "INSERT INTO isi_pedidosDocumentos  (NumeroProcesso, Data, DocumentoPedido, DataEntrega, observacoes, EnviouPedido, Sector_Id) VALUES ("
        sSql_Up = "UPDATE isi_pedidosDocumentos SET "

        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Try
            For Each Linha As DataRow In dt.Rows
                iDoc = TransformaEmDouble(Linha.Item("RegId"))

                ' Updates never change NumeroProcesso or Sector_Id, so an existing document stays
                ' attached to its proposal.
                If iDoc > 0 Then
                    sSql = sSql_Up
                    sSql = sSql & "Data = " & sqlFD(Linha.Item("Data Pedido")) & ", "
                    sSql = sSql & "DocumentoPedido = N'" & SqlF(Linha.Item("Documento")) & "', "
                    sSql = sSql & "observacoes = N'" & SqlF(Linha.Item("Observações")) & "', "
                    sSql = sSql & "EnviouPedido = " & sqlFB(Linha.Item("Pedido Enviado")) & ", "
                    sSql = sSql & "DataEntrega = " & sqlFD(Linha.Item("Data Entrega")) & " "
                    sSql = sSql & " WHERE (RegId = " & Linha.Item("RegId") & ")"
                Else
                    ' Inserts take NumeroProcesso and Sector_Id from the row, so new rows added in
                    ' a grid must have them filled in by the caller.
                    sSql = sSql_Ins & Linha.Item("NumeroProcesso") & ", "
                    sSql = sSql & sqlFD(Linha.Item("Data Pedido")) & ", "
                    sSql = sSql & "'" & SqlF(Linha.Item("Documento")) & "', "
                    sSql = sSql & sqlFD(Linha.Item("Data Entrega")) & " , "
                    sSql = sSql & "'" & SqlF(Linha.Item("Observações")) & "', "
                    sSql = sSql & sqlFB(Linha.Item("Pedido Enviado")) & ", "
                    sSql = sSql & Linha.Item("Sector_Id") & ") "
                End If
                dbDados.ExecutaSql(sSql)
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns this proposal's requested documents under the display aliases from cSqlDoc, in no
    ''' particular order.
    ''' </summary>
    Public Function PedDocumentos_ler() As DataTable
        Dim sSql As String = cSqlDoc
        sSql = sSql & " WHERE (NumeroProcesso = " & myProcessoNumero & ") AND (Sector_Id = " & mySector & ")"
        Dim dbdados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return dbdados.DataTable_Get(sSql)
    End Function


    Public Function ListaAprovados(Optional iSector As Integer = 0) As DataTable
        Return Nothing
    End Function

    ''' <summary>
    ''' Lists proposals with agent, holder and guarantor names, newest number first; iSector 0 (the
    ''' default) lists every sector, and any other value restricts to that sector. Each role joins
    ''' isi_entidades under its own alias, so a missing NIF gives NULL only for that column.
    ''' </summary>
    Public Function Lista(Optional iSector As Integer = 0) As DataTable

        Dim sSql As String = String.Empty

        sSql = "SELECT isi_processo.NumeroProcesso AS Número, "
        sSql = sSql & " isi_processo.Data, "
        sSql = sSql & " isi_agente.Nome AS Agente, "
        sSql = sSql & " isi_entidades_1.Nome AS [1 Titular], "
        sSql = sSql & " isi_entidades_2.Nome AS [2 Titular], "
        sSql = sSql & " isi_entidades_3.Nome AS [3 Titular], "
        sSql = sSql & " isi_entidades.Nome AS [1 Fiador], "
        sSql = sSql & " isi_entidades_4.Nome AS [2 Fiador] "
        sSql = sSql & " FROM            isi_processo LEFT OUTER JOIN "
        sSql = sSql & " isi_entidades AS isi_entidades_4 ON isi_processo.Nif2Fiador = isi_entidades_4.NIF LEFT OUTER JOIN "
        sSql = sSql & " isi_entidades ON isi_processo.NifFiador = isi_entidades.NIF LEFT OUTER JOIN "
        sSql = sSql & " isi_entidades AS isi_entidades_3 ON isi_processo.Nif3 = isi_entidades_3.NIF LEFT OUTER JOIN "
        sSql = sSql & " isi_entidades AS isi_entidades_2 ON isi_processo.Nif2 = isi_entidades_2.NIF LEFT OUTER JOIN "
        sSql = sSql & " isi_entidades AS isi_entidades_1 ON isi_processo.Nif = isi_entidades_1.NIF LEFT OUTER JOIN "
        sSql = sSql & " isi_agente ON isi_processo.CodAgente = isi_agente.CodAgente "
        If iSector <> 0 Then
            sSql = sSql & " Where(isi_processo.Sector_Id = " & iSector & ")"
        End If
        sSql = sSql & " ORDER BY Número DESC "


        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return dbDados.DataTable_Get(sSql)

    End Function

    ''' <summary>
    ''' Returns the term-to-coefficient table with its minimum value per term, ordered by number of
    ''' months.
    ''' </summary>
    Public Function MesesCoeficientes_get() As DataTable
        Dim sSql As String = String.Empty
        sSql = "SELECT Meses, Coeficiente,ValorMinimo From isi_PrazoCoef ORDER BY Meses"

        Dim dBDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return dBDados.DataTable_Get(sSql)
    End Function

    ''' <summary>
    ''' Counts requests with Resultado = 1 for the given sector and number; COUNT(CodFinanceira)
    ''' skips rows whose CodFinanceira is NULL. The stored key is not used.
    ''' </summary>
    Public Function PedidosdFinanciamento_Aprovados_Quantos(iSector As Integer, iNumero As Integer) As Integer
        Dim DBDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Dim sSql As String = "SELECT COUNT(CodFinanceira) As Quantos FROM isi_pedidos WHERE (Sector_Id = " & iSector & ") And (NumeroProcesso = " & iNumero & ") And (Resultado = 1)"
        Dim dT As DataTable = DBDados.DataTable_Get(sSql)
        If dT.Rows.Count = 0 Then
            PedidosdFinanciamento_Aprovados_Quantos = 0
        Else
            PedidosdFinanciamento_Aprovados_Quantos = TransformaEmInteiro(dT.Rows(0).Item("Quantos"))
        End If
        dT = Nothing
        DBDados = Nothing
        PedidosdFinanciamento_Aprovados_Quantos = PedidosdFinanciamento_Aprovados_Quantos
    End Function

    ''' <summary>
    ''' Lists requests with Resultado = 1 for the given sector and number. Unlike
    ''' dtListaPedidosAprovadosPorProcesso, the inner joins drop requests whose lender or financing
    ''' type has no match, and Resultado must equal 1 rather than differ from 0.
    ''' </summary>
    Public Function PedidosFinanciamento_Aprovados(iSector As Integer, iNumero As Integer) As DataTable
        Dim DBDados As AcessoDados
        Dim sSql As String = String.Empty

        sSql = "Select isi_pedidos.Reg_id As Id, "
        sSql = sSql & " isi_financeiras.Nome As Financeira, "
        sSql = sSql & " isi_tipoFinanciamento.Descricao As [Tipo Financiamento], "
        sSql = sSql & " isi_pedidos.DataResposta As [Data Resposta], "
        sSql = sSql & " isi_pedidos.ValorAprovado As [Valor Aprovado], "
        sSql = sSql & " isi_pedidos.EntradaInicial As [Entrada Inicial], "
        sSql = sSql & " isi_pedidos.NumeroMeses As [Meses] "
        sSql = sSql & " From isi_pedidos INNER JOIN "
        sSql = sSql & " isi_financeiras On isi_pedidos.CodFinanceira = isi_financeiras.CodFinanceira INNER JOIN "
        sSql = sSql & " isi_tipoFinanciamento On isi_pedidos.TipoFinac = isi_tipoFinanciamento.TipoFinac "
        sSql = sSql & " WHERE (isi_pedidos.Sector_Id = " & iSector & ") "
        sSql = sSql & " And (isi_pedidos.NumeroProcesso = " & iNumero & ")"
        sSql = sSql & " And (isi_pedidos.Resultado = 1)"

        DBDados = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return DBDados.DataTable_Get(sSql)

    End Function

    ''' <summary>
    ''' Saves request rows shaped like PedidosFinanciamento_Ler's result; a positive Reg_id updates
    ''' and any other value inserts, one statement per row, with any exception returning False. The
    ''' column names read here are the aliases from that reader.
    ''' </summary>
    Public Function PedidosFinanciamento_Escrever(dt As DataTable) As Boolean
        Dim iPedido As Double
        Dim sSql As String = String.Empty
        Dim sSql_Ins As String = String.Empty
        Dim sSql_Up As String = String.Empty
        sSql_Ins = "INSERT INTO isi_pedidos (Sector_Id, NumeroProcesso, CodFinanceira, TipoFinac, DataEnvio, TabelaAplicada, ValorFinanciado, DataResposta, ValorAprovado, EntradaInicial, NumeroMeses, resTabela, resMensalidade, MotRecusa,Resultado) VALUES ("
        sSql_Up = "UPDATE isi_pedidos Set "

        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Try
            For Each Linha As DataRow In dt.Rows
                iPedido = TransformaEmDouble(Linha.Item("Reg_id"))

                If iPedido > 0 Then
                    sSql = sSql_Up
                    sSql = sSql & "CodFinanceira = N'" & SqlF(Linha.Item("Financeira")) & "', "
                    sSql = sSql & "DataEnvio = " & sqlFD(Linha.Item("Data")) & ", "
                    sSql = sSql & "TabelaAplicada = N'" & SqlF(Linha.Item("Tabela")) & "', "
                    sSql = sSql & "ValorFinanciado = " & sqlFN(Linha.Item("Valor")) & ", "
                    sSql = sSql & "Resultado = " & sqlFB(Linha.Item("Aprovado")) & ", "
                    ' ADO.NET looks up column names without regard to case when the name is
                    ' unique, so "dt.Resposta" finds the reader's "Dt.Resposta" alias.
                    sSql = sSql & "DataResposta = " & sqlFD(Linha.Item("dt.Resposta")) & ", "
                    sSql = sSql & "ValorAprovado = " & sqlFN(Linha.Item("Vl.Crédito")) & ", "
                    sSql = sSql & "TipoFinac = N'" & SqlF(Linha.Item("Financiamento")) & "', "
                    sSql = sSql & "EntradaInicial = " & sqlFN(Linha.Item("Entrada")) & ", "
                    sSql = sSql & "NumeroMeses = " & sqlFN(Linha.Item("Meses")) & ", "
                    sSql = sSql & "resTabela = " & sqlFN(Linha.Item("Ap.Tab")) & ", "
                    sSql = sSql & "resMensalidade = " & sqlFN(Linha.Item("Mensalidade")) & ", "
                    sSql = sSql & "MotRecusa = N'" & SqlF(Linha.Item("Motivo Recusa")) & "' "
                    sSql = sSql & " WHERE (Reg_id = " & Linha.Item("Reg_id") & ")"

                Else
                    ' Inserts take Sector_Id and NumeroProcesso from the row, and Resultado is
                    ' written last, matching its position at the end of the INSERT column list.
                    sSql = sSql_Ins & Linha.Item("Sector_Id") & ", "
                    sSql = sSql & Linha.Item("NumeroProcesso") & ", "
                    sSql = sSql & "'" & SqlF(Linha.Item("Financeira")) & "', "
                    sSql = sSql & "'" & SqlF(Linha.Item("Financiamento")) & "', "
                    sSql = sSql & sqlFD(Linha.Item("Data")) & ", "
                    sSql = sSql & "'" & SqlF(Linha.Item("Tabela")) & "', "
                    sSql = sSql & sqlFN(Linha.Item("Valor")) & ", "
                    sSql = sSql & sqlFD(Linha.Item("dt.Resposta")) & ", "
                    sSql = sSql & sqlFN(Linha.Item("Vl.Crédito")) & ", "
                    sSql = sSql & sqlFN(Linha.Item("Entrada")) & ", "
                    sSql = sSql & sqlFN(Linha.Item("Meses")) & ", "
                    sSql = sSql & sqlFN(Linha.Item("Ap.Tab")) & ", "
                    sSql = sSql & sqlFN(Linha.Item("Mensalidade")) & ", "
                    sSql = sSql & "'" & SqlF(Linha.Item("Motivo Recusa")) & "', "
                    sSql = sSql & sqlFB(Linha.Item("Aprovado")) & ")"
                End If

                If sSql > "" Then
                    dbDados.ExecutaSql(sSql)
                End If

            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns a one-row table of display strings for an answered request, or the empty table when
    ''' the Reg_id is unknown, DataResposta or ValorAprovado is NULL, or ValorAprovado is 0. The
    ''' ByRef argument is only read.
    ''' </summary>
    Public Function PedidosFinanciamento_Existe(ByRef iNumeroPedido As Integer) As DataTable
        Dim sSql As String = String.Empty

        Dim rDataTable As New DataTable("TableName")
        Dim dCol As New DataColumn("sDataAprovacao", System.Type.GetType("System.String"))
        rDataTable.Columns.Add(dCol)
        dCol = New DataColumn("sCodigoFinanceira", System.Type.GetType("System.String"))
        rDataTable.Columns.Add(dCol)
        dCol = New DataColumn("sFinanceira", System.Type.GetType("System.String"))
        rDataTable.Columns.Add(dCol)
        dCol = New DataColumn("sTipoFinanciamento", System.Type.GetType("System.String"))
        rDataTable.Columns.Add(dCol)
        dCol = New DataColumn("sValorFinanciado", System.Type.GetType("System.String"))
        rDataTable.Columns.Add(dCol)
        dCol = New DataColumn("sEntrada", System.Type.GetType("System.String"))
        rDataTable.Columns.Add(dCol)
        dCol = New DataColumn("sMeses", System.Type.GetType("System.String"))
        rDataTable.Columns.Add(dCol)
        dCol = New DataColumn("sTabela", System.Type.GetType("System.String"))
        rDataTable.Columns.Add(dCol)
        dCol = New DataColumn("sMensalidade", System.Type.GetType("System.String"))
        rDataTable.Columns.Add(dCol)

        sSql = "SELECT isi_pedidos.CodFinanceira, "
        sSql = sSql & " isi_financeiras.Nome, "
        sSql = sSql & " isi_pedidos.TipoFinac, "
        sSql = sSql & " isi_tipoFinanciamento.Descricao, "
        sSql = sSql & " isi_pedidos.DataResposta, "
        sSql = sSql & " isi_pedidos.ValorAprovado, "
        sSql = sSql & " isi_pedidos.EntradaInicial, "
        sSql = sSql & " isi_pedidos.NumeroMeses, "
        sSql = sSql & " isi_pedidos.NumeroProcesso, "
        sSql = sSql & " isi_pedidos.resTabela, "
        sSql = sSql & " isi_pedidos.resMensalidade "
        sSql = sSql & " From isi_pedidos LEFT OUTER JOIN "
        sSql = sSql & " isi_tipoFinanciamento ON isi_pedidos.TipoFinac = isi_tipoFinanciamento.TipoFinac LEFT OUTER JOIN "
        sSql = sSql & " isi_financeiras ON isi_pedidos.CodFinanceira = isi_financeiras.CodFinanceira "
        sSql = sSql & " WHERE (isi_pedidos.Reg_id = " & iNumeroPedido & ")"

        Dim xdt As DataTable
        Dim xdbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        xdt = xdbDados.DataTable_Get(sSql)
        If xdt.Rows.Count = 0 Then
            Return rDataTable
        Else
            ' Or evaluates both IsDBNull calls, which is harmless because neither can throw.
            If IsDBNull(xdt.Rows(0).Item("DataResposta")) Or IsDBNull(xdt.Rows(0).Item("ValorAprovado")) Then
                Return rDataTable
            End If
            If xdt.Rows(0).Item("ValorAprovado") = 0 Then
                Return rDataTable
            End If

            Dim rDataRow As DataRow = rDataTable.NewRow

            ' Format applies the current culture, so the date separator in dd/MM/yyyy and the
            ' separators in ###,##0.00 follow it, e.g. 12345.6 is shown as 12,345.60 with comma
            ' grouping.
            rDataRow("sDataAprovacao") = Format(xdt.Rows(0).Item("DataResposta"), "dd/MM/yyyy")
            rDataRow("sCodigoFinanceira") = xdt.Rows(0).Item("CodFinanceira")
            rDataRow("sFinanceira") = xdt.Rows(0).Item("Nome")
            rDataRow("sTipoFinanciamento") = xdt.Rows(0).Item("Descricao")
            rDataRow("sValorFinanciado") = Format(xdt.Rows(0).Item("ValorAprovado"), "###,##0.00")
            rDataRow("sEntrada") = Format(xdt.Rows(0).Item("EntradaInicial"), "###,##0.00")
            rDataRow("sMeses") = Format(xdt.Rows(0).Item("NumeroMeses"), "##0")
            ' resTabela goes through TransformaEmInteiro before formatting, unlike the other
            ' numeric fields.
            rDataRow("sTabela") = Format(TransformaEmInteiro(xdt.Rows(0).Item("resTabela")), "##0")
            rDataRow("sMensalidade") = Format(xdt.Rows(0).Item("resMensalidade"), "###,##0.00")

            rDataTable.Rows.Add(rDataRow)

        End If
        xdt = Nothing
        Return rDataTable
    End Function

    ''' <summary>
    ''' Returns this proposal's financing requests; the aliases here are the column names
    ''' PedidosFinanciamento_Escrever reads, so changing one side requires changing the other.
    ''' </summary>
    Public Function PedidosFinanciamento_Ler() As DataTable
        Dim sSql As String = String.Empty

        sSql = "SELECT Reg_id, "
        sSql = sSql & " Sector_Id ,"
        sSql = sSql & " NumeroProcesso, "
        sSql = sSql & " CodFinanceira as Financeira, "
        sSql = sSql & " TipoFinac as Financiamento, "
        sSql = sSql & " DataEnvio as [Data], "
        sSql = sSql & " TabelaAplicada as [Tabela], "
        sSql = sSql & " ValorFinanciado as [Valor], "
        ' Casting Resultado to bit makes Aprovado a Boolean column in the returned table, which
        ' the writer turns back into a value through sqlFB.
        sSql = sSql & "  CAST(Resultado AS bit) as Aprovado, "
        sSql = sSql & " DataResposta as [Dt.Resposta], "
        sSql = sSql & " ValorAprovado as [Vl.Crédito], "
        sSql = sSql & " EntradaInicial as [Entrada], "
        sSql = sSql & " NumeroMeses as Meses, "
        sSql = sSql & " resTabela as [Ap.Tab], "
        sSql = sSql & " resMensalidade as Mensalidade, "
        sSql = sSql & " MotRecusa as [Motivo Recusa]"
        sSql = sSql & " FROM  isi_pedidos "
        sSql = sSql & " WHERE (NumeroProcesso = " & myProcessoNumero & ") and (Sector_Id = " & mySector.ToString & ")"


        Dim DBDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return DBDados.DataTable_Get(sSql)

    End Function

    ''' <summary>
    ''' Delegates to cl_TipoFinanciamento.Lista for the financing types.
    ''' </summary>
    Public Function TipoFinanciamento_Get() As DataTable
        Dim OTiposFinanciamento As New cl_TipoFinanciamento
        Return OTiposFinanciamento.Lista()
    End Function

    ''' <summary>
    ''' Accepts an amount inside the overall range of the expense table, from its smallest minimo to
    ''' its largest maximo, both inclusive. E.g. bands 1000–5000 and 5001–30000 accept 1000 through
    ''' 30000. Out of range, a message box naming the limits is shown and False is returned.
    ''' </summary>
    Public Function ValidaCreditoPessoal(dValor As Double) As Boolean
        Dim sSql As String = String.Empty
        Dim dT As DataTable

        ' Only the overall extremes are read, so an amount between two bands that do not touch
        ' still passes here even though Despesas_get would find no band for it.
        sSql = "SELECT MIN(minimo) AS ValorMinimo, "
        sSql = sSql & " MAX(maximo) AS ValorMaximo "
        sSql = sSql & " From isi_DespesasDossier"

        Dim dBdados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        dT = dBdados.DataTable_Get(sSql)

        Dim dValorMinimo As Double = 0
        Dim dValorMaximo As Double = 0
        ' An aggregate without GROUP BY still returns one row, so this check fails only if the
        ' query itself returns nothing.
        If dT.Rows.Count = 0 Then
            Return False
        End If
        dValorMinimo = TransformaEmDouble(dT.Rows(0).Item("ValorMinimo"))
        dValorMaximo = TransformaEmDouble(dT.Rows(0).Item("ValorMaximo"))

        If dValor >= dValorMinimo And dValor <= dValorMaximo Then
            Return True
        Else
            ValidaCreditoPessoal = False
            MsgBox("O valor do crédito deve estar compreendido entre " & dValorMinimo & " e " & dValorMaximo, MsgBoxStyle.Critical, "Gestão de Créditos")
        End If

        dT = Nothing
        dBdados = Nothing

        ValidaCreditoPessoal = ValidaCreditoPessoal

    End Function

    ''' <summary>
    ''' Column list of isi_processo shared by Ler and Escrever, which both append the key filter; a
    ''' column added here is read by Ler and becomes part of the table Escrever saves.
    ''' </summary>
    Private Function SqlBase() As String
        Dim sSql As String = String.Empty

        sSql = "SELECT Sector_Id, NumeroProcesso, Data, Nif, NifFiador, CodAgente, CodBem, Marca, ModeloCarro, TipoFinac, " & _
                                " TipoProcesso, Estado, ValorFinanciado, DataFinanciamento, DataFim, CodFinanceira, observacoes, matricula, " & _
                                    " valor, Suspenso, DataSuspensao, UserSuspenso, Anulado, DataAnulacao, UserAnulacao, CondicaoAprovacao, " & _
                                        " CodVen, Ano, EntradaInicial, ValorCredito, NumeroMeses, PedidoSeleccionado, Mensalidade, MotRecusa, Nif2, " & _
                                            " Nif2Fiador, TabComAgente, comissaoFinanceira_reg, Cp_ExtensoMes, Cp_ValDes, Cp_ValIva, Cp_ImpSelo," & _
                                                " Cp_Cheque, Cp_Banco, Nif3, QuemAlterou, DataAlteracao, " & _
                                                    " CodigoUtil, DataAprovacao, UserAprovacao, " & _
                                                        " dtEnvioAssinatura, UserDtEnvioAssinatura, dtEnvioFinanceira, userDtEnvioFinanceira, dtRecPagamento, userdtRecPagamento, dtConclusao, userdtConclusao, vlComissaoAg, dtProcComissao, dtAprovCondicional, " & _
                                                            " userAprovCondicional, dtRecusa, userRecusa, dtDesCliente, userDesCliente, QuemCriou, DataCriacao , Seguros_Id , PropostaLiquidadaAntecipadamente, " & _
                                                            " Angariador_Id, Cilindrada, Potencia, NumChassis, TipoCombustivel_Id, Subvencao " & _
                                                                " FROM  isi_processo "

        SqlBase = sSql

    End Function

    ''' <summary>
    ''' Same band lookup as Despesas_Ler but for a Double amount formatted by sqlFN, so fractional
    ''' amounts such as 4999.5 are compared exactly.
    ''' </summary>
    Public Function Despesas_get(dValor As Double) As DataTable
        Dim sSql As String = String.Empty
        sSql = "SELECT     txIva, minimo, maximo, despesas"
        sSql = sSql & " From isi_DespesasDossier"
        sSql = sSql & " Where (Maximo >= " & sqlFN(dValor) & " ) And (minimo <= " & sqlFN(dValor) & ")"
        sSql = sSql & " ORDER BY maximo DESC"

        Dim dBDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return dBDados.DataTable_Get(sSql)

    End Function

    ''' <summary>
    ''' Deletes the stored proposal's movements, financing requests and requested documents, in that
    ''' order; the isi_processo row itself and its Estado are left as they are. True is returned
    ''' whenever no exception occurs.
    ''' </summary>
    Public Function Anular() As Boolean
        Dim sSql As String = String.Empty
        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}

        sSql = "DELETE FROM isi_movFinanceiros WHERE (Processo = " & myProcessoNumero & ") And (Sector_Id = " & mySector & ")"
        dbDados.ExecutaSql(sSql)

        sSql = "DELETE FROM  isi_pedidos WHERE (NumeroProcesso = " & myProcessoNumero & ") And (Sector_Id = " & mySector & ")"
        dbDados.ExecutaSql(sSql)

        sSql = "DELETE From isi_pedidosDocumentos Where (NumeroProcesso = " & myProcessoNumero & ") And (Sector_Id = " & mySector & ")"
        dbDados.ExecutaSql(sSql)

        Return True

    End Function

    ''' <summary>
    ''' Reopens a proposal given by sector and number. When exactly one row matches, its Estado is
    ''' reset to sitProc.Envio_de_pedidos (20), every lifecycle date, user, commission and selection
    ''' field is cleared, the row is saved through DataTable_Set with the same SELECT, and the
    ''' action is logged. True is returned even when no row matches.
    ''' </summary>
    Public Function RecuperaProcesso(iSetor As Integer, lProcesso As Integer) As Boolean

        Dim sSql As String = String.Empty
        Dim dt As New DataTable

        sSql = "SELECT NumeroProcesso, sector_id,"
        sSql = sSql & " Data, "
        sSql = sSql & " estado , "
        sSql = sSql & " DataFinanciamento, "
        sSql = sSql & " DataFim, "
        sSql = sSql & " ValorFinanciado, "
        sSql = sSql & " CodFinanceira, "
        sSql = sSql & " Suspenso, "
        sSql = sSql & " DataSuspensao, "
        sSql = sSql & " UserSuspenso, "
        sSql = sSql & " Anulado, "
        sSql = sSql & " DataAnulacao, "
        sSql = sSql & " UserAnulacao, "
        sSql = sSql & " CondicaoAprovacao, "
        sSql = sSql & " EsperaDoc, "
        sSql = sSql & " PedidoSeleccionado, "
        sSql = sSql & " DataAprovacao, "
        sSql = sSql & " UserAprovacao, "
        sSql = sSql & " dtEnvioAssinatura,"
        sSql = sSql & " UserDtEnvioAssinatura, "
        sSql = sSql & " dtEnvioFinanceira, "
        sSql = sSql & " userDtEnvioFinanceira, "
        sSql = sSql & " dtRecPagamento, "
        sSql = sSql & " userdtRecPagamento, "
        sSql = sSql & " dtConclusao, "
        sSql = sSql & " userdtConclusao,"
        sSql = sSql & " vlComissaoAg, "
        sSql = sSql & " dtProcComissao, "
        sSql = sSql & " dtAprovCondicional, "
        sSql = sSql & " userAprovCondicional, "
        sSql = sSql & " dtRecusa, "
        sSql = sSql & " userRecusa, "
        sSql = sSql & " MotRecusa, "
        sSql = sSql & " dtDesCliente, "
        sSql = sSql & " userDesCliente,"
        sSql = sSql & " ComVend , "
        sSql = sSql & " dtComVend, "
        sSql = sSql & " percentComAgente"
        sSql = sSql & " From isi_processo"
        sSql = sSql & " where (NumeroProcesso =" & lProcesso & ") and (sector_id=" & iSetor & ")"

        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        dt = dbDados.DataTable_Get(sSql)

        If dt.Rows.Count = 1 Then
            ' Text columns (CodFinanceira, CondicaoAprovacao, MotRecusa) are set to empty strings
            ' and PedidoSeleccionado to 0, rather than NULL like the other fields, so a selected
            ' request is cleared by the value 0.
            dt.Rows(0)("estado") = CInt(sitProc.Envio_de_pedidos)
            dt.Rows(0)("DataFinanciamento") = DBNull.Value
            dt.Rows(0)("DataFim") = DBNull.Value
            dt.Rows(0)("ValorFinanciado") = DBNull.Value
            dt.Rows(0)("CodFinanceira") = ""
            dt.Rows(0)("Suspenso") = DBNull.Value
            dt.Rows(0)("DataSuspensao") = DBNull.Value
            dt.Rows(0)("UserSuspenso") = DBNull.Value
            dt.Rows(0)("Anulado") = DBNull.Value
            dt.Rows(0)("DataAnulacao") = DBNull.Value
            dt.Rows(0)("UserAnulacao") = DBNull.Value
            dt.Rows(0)("CondicaoAprovacao") = ""
            dt.Rows(0)("EsperaDoc") = DBNull.Value
            dt.Rows(0)("PedidoSeleccionado") = 0
            dt.Rows(0)("DataAprovacao") = DBNull.Value
            dt.Rows(0)("UserAprovacao") = DBNull.Value
            dt.Rows(0)("dtEnvioAssinatura") = DBNull.Value
            dt.Rows(0)("UserDtEnvioAssinatura") = DBNull.Value
            dt.Rows(0)("dtEnvioFinanceira") = DBNull.Value
            dt.Rows(0)("userDtEnvioFinanceira") = DBNull.Value
            dt.Rows(0)("dtRecPagamento") = DBNull.Value
            dt.Rows(0)("userdtRecPagamento") = DBNull.Value
            dt.Rows(0)("dtConclusao") = DBNull.Value
            dt.Rows(0)("userdtConclusao") = DBNull.Value
            dt.Rows(0)("vlComissaoAg") = DBNull.Value
            dt.Rows(0)("dtProcComissao") = DBNull.Value
            dt.Rows(0)("dtAprovCondicional") = DBNull.Value
            dt.Rows(0)("userAprovCondicional") = DBNull.Value
            dt.Rows(0)("dtRecusa") = DBNull.Value
            dt.Rows(0)("userRecusa") = DBNull.Value
            dt.Rows(0)("MotRecusa") = ""
            dt.Rows(0)("dtDesCliente") = DBNull.Value
            dt.Rows(0)("userDesCliente") = DBNull.Value

            dt.Rows(0)("ComVend") = DBNull.Value
            dt.Rows(0)("dtComVend") = DBNull.Value
            dt.Rows(0)("percentComAgente") = DBNull.Value

            dbDados.DataTable_Set(dt, sSql)

            Dim oLog As New cl_Logs
            oLog.Log_inserir("Recuperou o processo nº" & lProcesso & " do sector " & iSetor)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the raw request row with lender and type names for one Reg_id;
    ''' PedidosFinanciamento_Existe runs the same query but formats it and rejects unanswered
    ''' requests.
    ''' </summary>
    Public Function PedidoFinanciamento_Escolhido(iNumeroPedido As Integer) As DataTable

        Dim sSql As String = String.Empty

        sSql = "SELECT isi_pedidos.CodFinanceira, "
        sSql = sSql & " isi_financeiras.Nome, "
        sSql = sSql & " isi_pedidos.TipoFinac, "
        sSql = sSql & " isi_tipoFinanciamento.Descricao, "
        sSql = sSql & " isi_pedidos.DataResposta, "
        sSql = sSql & " isi_pedidos.ValorAprovado, "
        sSql = sSql & " isi_pedidos.EntradaInicial, "
        sSql = sSql & " isi_pedidos.NumeroMeses, "
        sSql = sSql & " isi_pedidos.NumeroProcesso, "
        sSql = sSql & " isi_pedidos.resTabela, "
        sSql = sSql & " isi_pedidos.resMensalidade "
        sSql = sSql & " From isi_pedidos LEFT OUTER JOIN "
        sSql = sSql & " isi_tipoFinanciamento ON isi_pedidos.TipoFinac = isi_tipoFinanciamento.TipoFinac LEFT OUTER JOIN "
        sSql = sSql & " isi_financeiras ON isi_pedidos.CodFinanceira = isi_financeiras.CodFinanceira "
        sSql = sSql & " WHERE (isi_pedidos.Reg_id = " & iNumeroPedido & ")"

        Dim dBDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
        Return dBDados.DataTable_Get(sSql)

    End Function

    ''' <summary>
    ''' Marks the given proposal as refused: Estado becomes sitProc.Processo_recusado (110), with
    ''' the refusal date, reason and current user recorded, and QuemAlterou and DataAlteracao
    ''' stamped. A missing proposal or any exception returns False.
    ''' </summary>
    Public Function RecusarProcessoFinanciado(iSector As Integer, lProposta As Int64, dDataAlteracao As DateTime, sMotivoRecusa As String) As Boolean

        Dim dTProcesso As DataTable
        Dim sSql As String = String.Empty

        Try
            ' The SELECT lists only the columns this method edits, and the same text is passed to
            ' DataTable_Set as the target of the save.
            sSql = "SELECT  NumeroProcesso, Sector_Id, Estado, "
            sSql = sSql & " dtRecusa, "
            sSql = sSql & " userRecusa, "
            sSql = sSql & " MotRecusa, "
            sSql = sSql & " QuemAlterou, "
            sSql = sSql & " DataAlteracao "
            sSql = sSql & " FROM            isi_processo "
            sSql = sSql & " WHERE  (NumeroProcesso = " & lProposta & ") AND (Sector_id = " & iSector & ")"

            Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
            dTProcesso = dbDados.DataTable_Get(sSql)
            If dTProcesso.Rows.Count = 0 Then
                Return False
            End If
            dTProcesso.Rows(0).Item("Estado") = CInt(sitProc.Processo_recusado)
            dTProcesso.Rows(0).Item("dtRecusa") = dDataAlteracao
            dTProcesso.Rows(0).Item("UserRecusa") = mySession.User_Id
            dTProcesso.Rows(0).Item("MotRecusa") = sMotivoRecusa
            dTProcesso.Rows(0).Item("QuemAlterou") = mySession.User_Id
            dTProcesso.Rows(0).Item("DataAlteracao") = Date.Now

            dTProcesso.Rows(0).AcceptChanges()
            dbDados.DataTable_Set(dTProcesso, sSql)

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Counts the concluded, still-running proposals for up to three NIFs in a sector; when all
    ''' NIFs are blank the helper returns Nothing, reading Rows then throws, and the Catch turns
    ''' that into 0.
    ''' </summary>
    Public Function ExistemPropostasFinanciadas(sNif1 As String, sNif2 As String, sNif3 As String, isector As Integer) As Integer

        Dim dtRet As DataTable, sSql As String = String.Empty
        ExistemPropostasFinanciadas = 0

        dtRet = myPropostasDentroDoPrazo(sNif1, sNif2, sNif3, isector)
        Try
            ExistemPropostasFinanciadas = dtRet.Rows.Count

        Catch ex As Exception
            ExistemPropostasFinanciadas = 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the same list that ExistemPropostasFinanciadas counts; callers get Nothing when all
    ''' three NIFs are blank or the query fails.
    ''' </summary>
    Public Function PropostasEmCurso(sNif1 As String, sNif2 As String, sNif3 As String, isector As Integer) As DataTable
        Return myPropostasDentroDoPrazo(sNif1, sNif2, sNif3, isector)
    End Function

    ''' <summary>
    ''' Finds proposals in the sector where any given NIF is a holder, the proposal is concluded
    ''' (Estado 100), it has not been liquidated early, and its planned end is still in the future.
    ''' </summary>
    Private Function myPropostasDentroDoPrazo(sNif1 As String, sNif2 As String, sNif3 As String, isector As Integer) As DataTable


        Dim dtRet As DataTable
        Dim sSql As String = String.Empty
        Dim sNifs As String = String.Empty

        ' Builds a quoted, comma-separated list from the non-blank NIFs, e.g. "123", "" and "456"
        ' give '123','456'; the If(...) adds a comma only when something is already in the list.
        If Trim(sNif1) > "" Then
            sNifs = "'" & Replace(sNif1, "'", "''") & "'"
        End If
        If Trim(sNif2) > "" Then
            sNifs = sNifs & If(sNifs > "", ",", "") & "'" & Replace(sNif2, "'", "''") & "'"
        End If
        If Trim(sNif3) > "" Then
            sNifs = sNifs & If(sNifs > "", ",", "") & "'" & Replace(sNif3, "'", "''") & "'"
        End If
        ' Trim treats Nothing as an empty string, so all-blank or Nothing input returns Nothing
        ' instead of running a query with an empty IN list.
        If Trim(sNif1) & Trim(sNif2) & Trim(sNif3) = "" Then
            Return Nothing
        End If

        Try
            sSql = "SELECT  isi_processo.NumeroProcesso as Proposta, "
            ' Same end-date formula as Ler, but the month count comes from
            ' isi_pedidos.NumeroMeses, while Ler uses isi_processo.NumeroMeses.
            sSql = sSql & " DATEADD(month, (isi_pedidos.NumeroMeses + 1), isi_pedidos.DataResposta) AS [Data Prevista Fim] ,"
            sSql = sSql & " isi_financeiras.Nome AS Financeira, "
            sSql = sSql & " isi_processo.CodFinanceira AS [N.Financeira] "
            sSql = sSql & " FROM  isi_processo INNER JOIN isi_pedidos ON isi_processo.PedidoSeleccionado = isi_pedidos.Reg_id INNER JOIN isi_financeiras ON isi_pedidos.CodFinanceira = isi_financeiras.CodFinanceira "
            sSql = sSql & " WHERE        (isi_processo.Estado = 100) "
            ' Only a NULL flag qualifies, so a proposal whose PropostaLiquidadaAntecipadamente
            ' holds False is excluded along with those holding True.
            sSql = sSql & " AND (isi_processo.PropostaLiquidadaAntecipadamente IS NULL) "
            sSql = sSql & " AND (DATEADD(month, (isi_pedidos.NumeroMeses + 1), isi_pedidos.DataResposta)  > GETDATE())"
            sSql = sSql & " and ( isi_processo.Nif in (" & sNifs & ") or isi_processo.Nif2 in (" & sNifs & ") or isi_processo.Nif3 in (" & sNifs & "))"
            sSql = sSql & " and (isi_processo.Sector_id =" & isector & ")"

            Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}
            dtRet = dbDados.DataTable_Get(sSql)

        Catch ex As Exception
            dtRet = Nothing
        End Try
        myPropostasDentroDoPrazo = dtRet


    End Function

    ''' <summary>
    ''' Gathers the names needed to liquidate one proposal. All joins are inner, so no row comes
    ''' back if the sector, first holder, agent, selected request, its lender or the seller has no
    ''' match.
    ''' </summary>
    Public Function InfoParaLiquidacao(iSector As Integer, iNumero As Integer) As DataTable

        Dim sSql As String = String.Empty

        sSql = "SELECT isi_processo.Sector_id, "
        sSql = sSql & " isi_Sectores.Sector_Nome, "
        sSql = sSql & " isi_processo.NumeroProcesso AS Proposta, "
        sSql = sSql & " isi_processo.Data, "
        sSql = sSql & " isi_processo.Nif AS Titular, "
        sSql = sSql & " isi_entidades.Nome AS Titular_Nome, "
        sSql = sSql & " isi_processo.CodAgente AS Agente_Codigo, "
        sSql = sSql & " isi_agente.Nome AS Agente_Nome, "
        sSql = sSql & " isi_pedidos.DataResposta, "
        sSql = sSql & " isi_pedidos.CodFinanceira AS Financeira_Codigo, "
        sSql = sSql & " isi_financeiras.Nome AS Financeira_Nome, "
        sSql = sSql & " isi_processo.CodVen AS Comercial_Codigo, "
        sSql = sSql & " isi_vendedor.NomeVendedor AS Comercial_Nome "
        sSql = sSql & " FROM isi_processo INNER JOIN isi_Sectores ON isi_processo.Sector_id = isi_Sectores.Sector_Id INNER JOIN isi_entidades ON isi_processo.Nif = isi_entidades.NIF INNER JOIN isi_agente ON isi_processo.CodAgente = isi_agente.CodAgente INNER JOIN isi_pedidos ON isi_processo.PedidoSeleccionado = isi_pedidos.Reg_id INNER JOIN isi_financeiras ON isi_pedidos.CodFinanceira = isi_financeiras.CodFinanceira INNER JOIN isi_vendedor ON isi_processo.CodVen = isi_vendedor.CodVen"
        sSql = sSql & " WHERE        (isi_processo.NumeroProcesso = " & iNumero & ") "
        sSql = sSql & " AND (isi_processo.Sector_id =" & iSector & ")"

        Dim dBdados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}

        Return dBdados.DataTable_Get(sSql)


    End Function

    ''' <summary>
    ''' Links up to five NIFs to the proposal in isi_ProcessosNif, adding a link only when that
    ''' (process, sector, NIF) triple is absent. Each NIF is checked and saved before the next one,
    ''' so a NIF repeated in two arguments is stored once. Blank NIFs are skipped; a Nothing
    ''' argument throws, because .Trim is called on it as a method. True is returned when no
    ''' exception occurs.
    ''' </summary>
    Public Function GravaNifProcesso(iSector As Integer, lProposta As Int64, sNif1 As String, sNif2 As String, sNif3 As String, sNif4 As String, sNif5 As String) As Boolean
        Dim sSql As String = String.Empty, dtProcessosNif As DataTable
        Dim dbDados As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString}

        If sNif1.Trim > "" Then
            sSql = "SELECT Nif, NumeroProcesso, Sector_Id "
            sSql = sSql & " From            isi_ProcessosNif "
            sSql = sSql & " WHERE   (NumeroProcesso = " & lProposta & ") AND (Sector_Id = " & iSector & ") AND (Nif = N'" & Replace(sNif1, "'", "''") & "')"

            ' The lookup doubles as the target for saving: an empty result gives a table with the
            ' right schema, into which the new link row is added.
            dtProcessosNif = dbDados.DataTable_Get(sSql)
            If dtProcessosNif.Rows.Count = 0 Then
                ' NewRow comes from the query result, so the row has exactly the three selected
                ' columns before DataTable_Set saves it with the same SELECT.
                Dim dR As DataRow = dtProcessosNif.NewRow
                dR.Item("Nif") = sNif1
                dR.Item("NumeroProcesso") = lProposta
                dR.Item("Sector_Id") = iSector
                dtProcessosNif.Rows.Add(dR)
                dbDados.DataTable_Set(dtProcessosNif, sSql)
            End If
        End If

        If sNif2.Trim > "" Then
            sSql = "SELECT Nif, NumeroProcesso, Sector_Id "
            sSql = sSql & " From            isi_ProcessosNif "
            sSql = sSql & " WHERE   (NumeroProcesso = " & lProposta & ") AND (Sector_Id = " & iSector & ") AND (Nif = N'" & Replace(sNif2, "'", "''") & "')"
            dtProcessosNif = dbDados.DataTable_Get(sSql)
            If dtProcessosNif.Rows.Count = 0 Then
                Dim dR As DataRow = dtProcessosNif.NewRow
                dR.Item("Nif") = sNif2
                dR.Item("NumeroProcesso") = lProposta
                dR.Item("Sector_Id") = iSector
                dtProcessosNif.Rows.Add(dR)
                dbDados.DataTable_Set(dtProcessosNif, sSql)
            End If
        End If

        If sNif3.Trim > "" Then
            sSql = "SELECT Nif, NumeroProcesso, Sector_Id "
            sSql = sSql & " From            isi_ProcessosNif "
            sSql = sSql & " WHERE   (NumeroProcesso = " & lProposta & ") AND (Sector_Id = " & iSector & ") AND (Nif = N'" & Replace(sNif3, "'", "''") & "')"
            dtProcessosNif = dbDados.DataTable_Get(sSql)
            If dtProcessosNif.Rows.Count = 0 Then
                Dim dR As DataRow = dtProcessosNif.NewRow
                dR.Item("Nif") = sNif3
                dR.Item("NumeroProcesso") = lProposta
                dR.Item("Sector_Id") = iSector
                dtProcessosNif.Rows.Add(dR)
                dbDados.DataTable_Set(dtProcessosNif, sSql)
            End If
        End If

        If sNif4.Trim > "" Then
            sSql = "SELECT Nif, NumeroProcesso, Sector_Id "
            sSql = sSql & " From            isi_ProcessosNif "
            sSql = sSql & " WHERE   (NumeroProcesso = " & lProposta & ") AND (Sector_Id = " & iSector & ") AND (Nif = N'" & Replace(sNif4, "'", "''") & "')"
            dtProcessosNif = dbDados.DataTable_Get(sSql)
            If dtProcessosNif.Rows.Count = 0 Then
                Dim dR As DataRow = dtProcessosNif.NewRow
                dR.Item("Nif") = sNif4
                dR.Item("NumeroProcesso") = lProposta
                dR.Item("Sector_Id") = iSector
                dtProcessosNif.Rows.Add(dR)
                dbDados.DataTable_Set(dtProcessosNif, sSql)
            End If
        End If

        If sNif5.Trim > "" Then
            sSql = "SELECT Nif, NumeroProcesso, Sector_Id "
            sSql = sSql & " From            isi_ProcessosNif "
            sSql = sSql & " WHERE   (NumeroProcesso = " & lProposta & ") AND (Sector_Id = " & iSector & ") AND (Nif = N'" & Replace(sNif5, "'", "''") & "')"
            dtProcessosNif = dbDados.DataTable_Get(sSql)
            If dtProcessosNif.Rows.Count = 0 Then
                Dim dR As DataRow = dtProcessosNif.NewRow
                dR.Item("Nif") = sNif5
                dR.Item("NumeroProcesso") = lProposta
                dR.Item("Sector_Id") = iSector
                dtProcessosNif.Rows.Add(dR)
                dbDados.DataTable_Set(dtProcessosNif, sSql)
            End If
        End If

        dbDados = Nothing
        dtProcessosNif = Nothing

        Return True


    End Function

    ''' <summary>
    ''' Proposal states as stored in isi_processo.Estado, in steps of 10; the same codes are
    ''' labelled in InformacaoEntidade's CASE, and the literal 100 used by Ler and
    ''' myPropostasDentroDoPrazo is Processo_concluido.
    ''' </summary>
    Public Enum sitProc

        pCriacao = 0
        Aberto = 10
        Envio_de_pedidos = 20
        Pedido_de_elementos = 30
        Aprovação_condicional = 40
        Aprovado = 50
        Suspenso = 60
        Envio_de_contracto_para_assinatura = 70
        Envio_Do_processo_a_financeira = 80
        Recepção_Do_pagamento = 90
        Processo_concluido = 100
        Processo_recusado = 110
        Processo_anulado = 120
        Desistencia_do_cliente = 130

    End Enum

End Class
