' Reads and writes monthly sales objectives for salespeople, finance companies and agents, and
' builds dashboard figures that compare each objective with what was achieved. Objectives are rows
' of isi_objectivos keyed by type, code, year and month; the public Ler and Escrever wrappers only
' fix the type and pass through to the private ler and Escrever routines. The company report
' methods loop over active salespeople or finance companies and call lerObjectivosComerciais or
' lerObjectivosFinanceiras once per row. Each of those runs three queries (the month, the months
' up to it, and the whole year). Every method opens its own AcessoDados from
' mySession.ConnectionString, so the session must hold a connection string before any call.
Imports Geral

Public Class cl_Objectivos

    ''' <summary>
    ''' Tipo de Objectivos
    ''' </summary>
    Private Enum myTipoObjectivo
        ''' <summary>
        ''' The numeric value of each member is written to and filtered on the Tipo column of
        ''' isi_objectivos, so renumbering a member would break the link to rows already stored.
        ''' </summary>
        Financeira = 0
        Comercial = 1
        Agentes = 2
    End Enum
    ''' <summary>
    ''' Ano is a string here; ler converts it with Val, so text with no leading digits becomes year
    ''' 0 and returns no rows.
    ''' </summary>
    Public Function Comercial_Objectivos_Ler(ByVal sCodigoComercial As String, ByVal Ano As String) As DataTable

        Comercial_Objectivos_Ler = ler(myTipoObjectivo.Comercial, sCodigoComercial, Ano)

    End Function
    Public Function Agentes_Objectivos_Ler(ByVal sCodigoAgente As String, ByVal Ano As String) As DataTable

        Agentes_Objectivos_Ler = ler(myTipoObjectivo.Agentes, sCodigoAgente, Ano)

    End Function
    Public Function Financeira_Objectivos_Ler(ByVal sCodigoFinanceira As String, ByVal Ano As String) As DataTable

        Financeira_Objectivos_Ler = ler(myTipoObjectivo.Financeira, sCodigoFinanceira, Ano)

    End Function
    ''' <summary>
    ''' iMes = 0 means the whole year: Escrever splits cvalor evenly across months 1 to 12 instead
    ''' of writing a single month.
    ''' </summary>
    Public Function Comercial_Objectivos_Escrever(ByVal iAno As Integer, ByVal iMes As Integer, ByVal cvalor As Double, ByVal sCodigoComercial As String) As Boolean

        Comercial_Objectivos_Escrever = Escrever(myTipoObjectivo.Comercial, iAno, iMes, cvalor, sCodigoComercial)

    End Function
    Public Function Agentes_Objectivos_Escrever(ByVal iAno As Integer, ByVal iMes As Integer, ByVal cvalor As Double, ByVal sCodigoAgentes As String) As Boolean

        Agentes_Objectivos_Escrever = Escrever(myTipoObjectivo.Agentes, iAno, iMes, cvalor, sCodigoAgentes)

    End Function
    Public Function Financeira_Objectivos_Escrever(ByVal iAno As Integer, ByVal iMes As Integer, ByVal cvalor As Double, ByVal sCodigoFinanceira As String) As Boolean

        Financeira_Objectivos_Escrever = Escrever(myTipoObjectivo.Financeira, iAno, iMes, cvalor, sCodigoFinanceira)

    End Function
    ''' <summary>
    ''' Builds one row per active salesperson, ordered by name, with the month, cumulative and
    ''' annual objective, realised value and variation; iTipo only chooses which database view
    ''' lerObjectivosComerciais reads.
    ''' </summary>
    Public Function Empresa_Objectivos_Comerciais(ByVal iMes As Integer, ByVal iAno As Integer, ByVal iTipo As Integer) As DataTable
        Dim myDtqry As New DataTable

        Dim sSql As String = String.Empty
        Dim sNomeVendedor As String = String.Empty
        Dim sCodVendedor As String = String.Empty

        Dim iObjectivo As Double = 0
        Dim iRealizado As Double = 0
        Dim iVariacao As Double = 0
        Dim iObjectivoAcumulado As Double = 0
        Dim iRealizadoAcumulado As Double = 0
        Dim iVariacaoAcumulado As Double = 0
        Dim iObjectivoAno As Double = 0
        Dim iRealizadoAno As Double = 0
        Dim iVariacaoAno As Double = 0

        ' The column order must match the argument order of Rows.Add below, because rows are added
        ' by position and not by name.
        myDtqry.Columns.Add("Comercial", GetType(String))
        myDtqry.Columns.Add("Objectivo", GetType(Double))
        myDtqry.Columns.Add("Realizado", GetType(Double))
        myDtqry.Columns.Add("Variação", GetType(Double))
        myDtqry.Columns.Add("Ac.Objectivo", GetType(Double))
        myDtqry.Columns.Add("Ac.Realizado", GetType(Double))
        myDtqry.Columns.Add("Ac.Variação", GetType(Double))
        myDtqry.Columns.Add("Obj. Anual", GetType(Double))
        myDtqry.Columns.Add("Rea. Anual", GetType(Double))
        myDtqry.Columns.Add("Var. Anual", GetType(Double))

        ' Only salespeople with Inactivo = 0 are listed; any objectives held by inactive
        ' salespeople are left out of the report.
        sSql = "SELECT  CodVen, NomeVendedor FROM  isi_vendedor WHERE (Inactivo = 0) ORDER BY NomeVendedor"
        Dim myDt As DataTable = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString()}.DataTable_Get(sSql)

        For Each rssql As DataRow In myDt.Rows
            sNomeVendedor = rssql("NomeVendedor")
            sCodVendedor = rssql("CodVen")

            ' The nine Double variables are passed ByRef and reassigned on every call, because
            ' each branch of lerObjectivosComerciais sets all three values of its section, so no
            ' figures carry over from the previous salesperson.
            lerObjectivosComerciais(iAno, iMes, sCodVendedor, iObjectivo, iRealizado, iVariacao, iObjectivoAcumulado, iRealizadoAcumulado, iVariacaoAcumulado, iObjectivoAno, iRealizadoAno, iVariacaoAno,
                                    iTipo)

            ' The variation values are ratios (realised divided by objective), not differences, so
            ' 1.25 means the objective was exceeded by 25%.
            myDtqry.Rows.Add(sNomeVendedor, iObjectivo, iRealizado, iVariacao, iObjectivoAcumulado, iRealizadoAcumulado, iVariacaoAcumulado, iObjectivoAno, iRealizadoAno, iVariacaoAno)

        Next

        myDt = Nothing

        Empresa_Objectivos_Comerciais = myDtqry

    End Function
    ''' <summary>
    ''' Returns three formatted strings in a fixed order: the total objective, the approved amount
    ''' of financed processes, and approved divided by objective as a percentage. iTipo selects the
    ''' period (0 for month iMes only, 1 for months 1 to iMes, 2 for the whole year) and Imodo
    ''' selects which process date is tested against it.
    ''' </summary>
    Public Function Empresa_Objectivos(ByVal iMes As Integer, ByVal iAno As Integer, ByVal iTipo As Integer, ByVal Imodo As Integer) As List(Of String)

        Dim Detalhe As New List(Of String)
        Dim sSql As String = String.Empty
        Dim iAprovados As Double = 0
        Dim iObjectivo As Double = 0
        Dim dpercentagem As Double = 0

        ' Only rows with tipo = 0 are summed, which is the value of myTipoObjectivo.Financeira, so
        ' the company objective is the sum of the finance company objectives.
        sSql = "SELECT     SUM(Valor) AS Total"
        sSql = sSql & " From isi_objectivos"
        sSql = sSql & " Where (tipo = 0) "

        ' Case 2 adds no month condition, so the sum covers every month of iAno.
        Select Case iTipo
            Case 0
                sSql = sSql & " And (Mes = " & iMes & ")"
            Case 1
                sSql = sSql & " And (Mes <= " & iMes & ")"
            Case 2

        End Select
        sSql = sSql & " And (Ano = " & iAno & ") "

        Dim mydados As AcessoDados = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString()}
        Dim myDt As DataTable = mydados.DataTable_Get(sSql)


        ' A SUM with no GROUP BY returns one row even when nothing matches, so the zero branch
        ' rarely runs; a null total is passed to TransformaEmDouble.
        If myDt.Rows.Count = 0 Then
            iObjectivo = 0
        Else
            iObjectivo = TransformaEmDouble(myDt.Rows(0).Item("Total"))
        End If

        myDt = Nothing

        'buscar os valores dos pedidos financiados
        sSql = "SELECT     SUM(isi_pedidos.ValorAprovado) AS Total"
        ' The join goes through PedidoSeleccionado, so each process counts only the approved value
        ' of its selected request, and Estado = 100 limits the sum to processes shown as
        ' 'Financiado' in Painel_Agente.
        sSql = sSql & " FROM         isi_processo INNER JOIN"
        sSql = sSql & " isi_pedidos ON isi_processo.PedidoSeleccionado = isi_pedidos.Reg_id"
        sSql = sSql & " where isi_processo.Estado=100 and "

        ' The opening parenthesis and Month(...) are added here, while the comparison that closes
        ' the parenthesis is added by the Select Case below, so both steps must cover the same
        ' iTipo values or the SQL becomes unbalanced.
        If iTipo < 2 Then
            If Imodo = 0 Then
                sSql = sSql & "  (Month(isi_processo.Data)  "
            Else
                sSql = sSql & "  (Month(isi_processo.dtRecPagamento)  "
            End If
        End If

        ' For iTipo 2 neither the month test nor its trailing "and" is added, so the text goes
        ' straight from "Estado=100 and" to the year condition.
        Select Case iTipo
            Case 0
                sSql = sSql & " = " & iMes & ") and "
            Case 1
                sSql = sSql & " <= " & iMes & ") and "
            Case 2

        End Select

        ' Imodo 0 filters by the process date Data and any other value filters by the payment
        ' receipt date dtRecPagamento, so the same iMes and iAno can cover different processes.
        If Imodo = 0 Then
            sSql = sSql & "   (Year(isi_processo.data) = " & iAno & ") "
        Else
            sSql = sSql & "   (Year(isi_processo.dtRecPagamento) = " & iAno & ") "
        End If


        myDt = mydados.DataTable_Get(sSql)

        If myDt.Rows.Count = 0 Then
            iAprovados = 0
        Else
            iAprovados = TransformaEmDouble(myDt.Rows(0).Item("Total"))
        End If

        myDt = Nothing

        ' A zero objective gives 0% instead of a division by zero; for example an objective of
        ' 50,000 with 40,000 approved gives 0.8, which the % format shows as a percentage.
        If iObjectivo = 0 Then
            dpercentagem = 0
        Else
            dpercentagem = iAprovados / iObjectivo
        End If

        Detalhe.Add(Format(iObjectivo, "###,###.#0"))
        Detalhe.Add(Format(iAprovados, "###,###.#0"))
        Detalhe.Add(Format(dpercentagem, "###.#0%"))

        Empresa_Objectivos = Detalhe

    End Function

    ''' <summary>
    ''' Same layout as Empresa_Objectivos_Comerciais, with one row per active finance company
    ''' ordered by name; the nine figures come back as a list instead of ByRef arguments.
    ''' </summary>
    Public Function Empresa_Objectivos_Financeiras(ByVal iMes As Integer, ByVal iAno As Integer, ByVal iTipo As Integer) As DataTable
        Dim myDtqry As New DataTable
        Dim sSql As String = String.Empty
        Dim sDescricao As String = String.Empty
        Dim sCodFin As String = String.Empty

        myDtqry.Columns.Add("Financeira", GetType(String))
        myDtqry.Columns.Add("Objectivo", GetType(Double))
        myDtqry.Columns.Add("Realizado", GetType(Double))
        myDtqry.Columns.Add("Variação", GetType(Double))
        myDtqry.Columns.Add("Ac.Objectivo", GetType(Double))
        myDtqry.Columns.Add("Ac.Realizado", GetType(Double))
        myDtqry.Columns.Add("Ac.Variação", GetType(Double))
        myDtqry.Columns.Add("Obj. Anual", GetType(Double))
        myDtqry.Columns.Add("Rea. Anual", GetType(Double))
        myDtqry.Columns.Add("Var. Anual", GetType(Double))

        ' The alias Cod is what the loop reads, so the alias must stay the same if the query is
        ' changed.
        sSql = "Select CodFinanceira As Cod, Nome From isi_financeiras Where (Inactiva = 0) Order By Nome"
        Dim myDt As DataTable = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString()}.DataTable_Get(sSql)

        For Each rssql As DataRow In myDt.Rows
            sDescricao = rssql("Nome")
            sCodFin = rssql("Cod")

            Dim valores As List(Of Double) = lerObjectivosFinanceiras(iAno, iMes, sCodFin, iTipo)

            ' valores(0) to valores(8) must follow the order in which lerObjectivosFinanceiras
            ' adds its values: month, cumulative and annual, each as objective, realised and
            ' variation.
            myDtqry.Rows.Add(sDescricao,
                             valores(0),
                             valores(1),
                             valores(2),
                             valores(3),
                             valores(4),
                             valores(5),
                             valores(6),
                             valores(7),
                             valores(8))


        Next

        myDt = Nothing
        Empresa_Objectivos_Financeiras = myDtqry

    End Function
    ''' <summary>
    ''' Fills nine ByRef outputs for one salesperson from three queries on the same view: the single
    ''' month iMes, months 1 to iMes summed, and all months of iAno summed. Each variation is
    ''' realised divided by objective, and it is 0 when the objective is 0.
    ''' </summary>
    Public Sub lerObjectivosComerciais(ByVal iAno As Integer, ByVal iMes As Integer, ByVal sCodVen As String, ByRef dObjectivoMensal As Double, ByRef dRealizadoMensal As Double, ByRef dVariacaoMensal As Double, ByRef dObjectivoAcumulado As Double, ByRef dRealizadoAcumulado As Double, ByRef dVariacaoAcumulado As Double, ByRef dObjectivoAnual As Double, ByRef dRealizadoAnual As Double, ByRef dVariacaoAnual As Double, ByVal iTipo As Integer)

        Dim sSql As String = String.Empty
        Dim myDt As DataTable

        '-----------------------------------------------
        'OBTENCAO DO OBJECTIVO E DO REALIZADO DO MES
        '-----------------------------------------------

        sSql = "SELECT     Codigo, Nome, Ano, Mes, Previsto, Realizado, Variacao"

        ' iTipo 0 reads the view with "Abertura" in its name and any other value reads
        ' isi_view_ObjectivosAlcancadosVendedores; the same choice is repeated in all three
        ' sections, so a change here must be made in each one.
        If iTipo = 0 Then
            sSql = sSql & " From isi_view_ObjectivosAlcancadosVendedorAbertura"
        Else
            sSql = sSql & " From isi_view_ObjectivosAlcancadosVendedores"
        End If

        ' Single quotes in the code are doubled so that the value stays inside the SQL string
        ' literal.
        sSql = sSql & " WHERE     (Codigo = '" & Replace(sCodVen, "'", "''") & "') "

        sSql = sSql & " AND (Ano =" & iAno & " ) "

        sSql = sSql & " and  (Mes = " & iMes & ")"


        Dim mydados As AcessoDados = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString()}

        myDt = mydados.DataTable_Get(sSql)

        ' When there is no row for that month, all three monthly outputs are set to zero, so the
        ' caller never sees values left from an earlier salesperson.
        If myDt.Rows.Count = 0 Then
            dObjectivoMensal = 0
            dRealizadoMensal = 0
            dVariacaoMensal = 0
        Else
            dObjectivoMensal = TransformaEmDouble(myDt.Rows(0).Item("Previsto"))
            dRealizadoMensal = TransformaEmDouble(myDt.Rows(0).Item("Realizado"))
            ' For example Previsto 2,000 and Realizado 2,500 give 2,500 / 2,000 = 1.25.
            If dObjectivoMensal = 0 Then
                dVariacaoMensal = 0
            Else
                dVariacaoMensal = dRealizadoMensal / dObjectivoMensal
            End If
        End If

        myDt = Nothing

        '-----------------------------------------------------------
        '-----------------------------------------------------------
        'OBTENCAO DO OBJECTIVO E REALIZADO  ACUMULADO
        '-----------------------------------------------------------

        sSql = "SELECT     Codigo, Nome, Ano, SUM(Previsto) AS AcPrevisto, SUM(Realizado) AS AcRealizado"

        If iTipo = 0 Then
            sSql = sSql & " From isi_view_ObjectivosAlcancadosVendedorAbertura"
        Else
            sSql = sSql & " From isi_view_ObjectivosAlcancadosVendedores"
        End If

        sSql = sSql & " WHERE     (Codigo = '" & Replace(sCodVen, "'", "''") & "') "

        sSql = sSql & " AND (Ano =" & iAno & " ) "

        ' Mes <= iMes makes a year-to-date total: for iMes = 3 the sums cover January to March of
        ' iAno.
        sSql = sSql & " and  (Mes <= " & iMes & ")"

        sSql = sSql & " GROUP BY Codigo, Nome, Ano"


        myDt = mydados.DataTable_Get(sSql)

        ' The aliases are read as acPrevisto and acRealizado while the query defines AcPrevisto
        ' and AcRealizado; DataRow lookup by column name ignores case, so both spellings find the
        ' column.
        If myDt.Rows.Count = 0 Then
            dObjectivoAcumulado = 0
            dRealizadoAcumulado = 0
            dVariacaoAcumulado = 0
        Else
            dObjectivoAcumulado = TransformaEmDouble(myDt.Rows(0).Item("acPrevisto"))
            dRealizadoAcumulado = TransformaEmDouble(myDt.Rows(0).Item("acRealizado"))
            If dObjectivoAcumulado = 0 Then
                dVariacaoAcumulado = 0
            Else
                dVariacaoAcumulado = dRealizadoAcumulado / dObjectivoAcumulado
            End If
        End If

        myDt = Nothing

        '--------------------------------------------------
        'OBTENCAO DOS VALORES ANUAIS
        '--------------------------------------------------
        sSql = "SELECT     Codigo, Nome, Ano, SUM(Previsto) AS AnPrevisto, SUM(Realizado) AS AnRealizado"

        If iTipo = 0 Then
            sSql = sSql & " From isi_view_ObjectivosAlcancadosVendedorAbertura"
        Else
            sSql = sSql & " From isi_view_ObjectivosAlcancadosVendedores"
        End If

        sSql = sSql & " WHERE     (Codigo = '" & Replace(sCodVen, "'", "''") & "') "

        sSql = sSql & " AND (Ano =" & iAno & " ) "

        ' Without a month condition the annual totals sum all months of iAno, so they do not
        ' depend on iMes.
        sSql = sSql & " GROUP BY Codigo, Nome, Ano"


        myDt = mydados.DataTable_Get(sSql)

        If myDt.Rows.Count = 0 Then
            dObjectivoAnual = 0
            dRealizadoAnual = 0
            dVariacaoAnual = 0
        Else
            dObjectivoAnual = TransformaEmDouble(myDt.Rows(0).Item("anPrevisto"))
            dRealizadoAnual = TransformaEmDouble(myDt.Rows(0).Item("anRealizado"))
            If dObjectivoAnual = 0 Then
                dVariacaoAnual = 0
            Else
                dVariacaoAnual = dRealizadoAnual / dObjectivoAnual
            End If
        End If

        myDt = Nothing


    End Sub

    ''' <summary>
    ''' Same three-period calculation as lerObjectivosComerciais, but on the finance company views,
    ''' and it returns a list of nine Doubles in a fixed order instead of filling ByRef arguments.
    ''' sCodVen holds the finance company code.
    ''' </summary>
    Public Function lerObjectivosFinanceiras(ByVal iAno As Integer, ByVal iMes As Integer, ByVal sCodVen As String, ByVal iTipo As Integer) As List(Of Double)

        Dim Linha As New List(Of Double)
        Dim sSql As String = String.Empty
        Dim myDt As DataTable

        Dim dObjectivoMensal As Double = 0
        Dim dRealizadoMensal As Double = 0
        Dim dVariacaoMensal As Double = 0
        Dim dObjectivoAcumulado As Double = 0
        Dim dRealizadoAcumulado As Double = 0
        Dim dVariacaoAcumulado As Double = 0
        Dim dObjectivoANual As Double = 0
        Dim dRealizadoANual As Double = 0
        Dim dVariacaoANual As Double = 0


        '-----------------------------------------------
        'OBTENCAO DO OBJECTIVO E DO REALIZADO DO MES
        '-----------------------------------------------

        sSql = "SELECT     Codigo, Nome, Ano, Mes, Previsto, Realizado, Variacao"

        ' iTipo 0 selects the "Abertura" finance company view; the three sections must make the
        ' same choice so that the monthly, cumulative and annual figures come from the same
        ' source.
        If iTipo = 0 Then
            sSql = sSql & " From isi_view_ObjectivosAlcancadosFinanceirasAbertura"
        Else
            sSql = sSql & " From isi_view_ObjectivosAlcancadosFinanceiras"
        End If

        sSql = sSql & " WHERE     (Codigo = '" & Replace(sCodVen, "'", "''") & "') "

        sSql = sSql & " AND (Ano =" & iAno & " ) "

        sSql = sSql & " and  (Mes = " & iMes & ")"


        Dim mydados As AcessoDados = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString()}

        myDt = mydados.DataTable_Get(sSql)

        If myDt.Rows.Count = 0 Then
            dObjectivoMensal = 0
            dRealizadoMensal = 0
            dVariacaoMensal = 0
        Else
            dObjectivoMensal = TransformaEmDouble(myDt.Rows(0).Item("Previsto"))
            dRealizadoMensal = TransformaEmDouble(myDt.Rows(0).Item("Realizado"))
            If dObjectivoMensal = 0 Then
                dVariacaoMensal = 0
            Else
                dVariacaoMensal = dRealizadoMensal / dObjectivoMensal
            End If
        End If

        ' The order in which values are added is the contract with Empresa_Objectivos_Financeiras,
        ' which reads them by index.
        Linha.Add(dObjectivoMensal)
        Linha.Add(dRealizadoMensal)
        Linha.Add(dVariacaoMensal)

        '-----------------------------------------------------------
        '-----------------------------------------------------------
        'OBTENCAO DO OBJECTIVO E REALIZADO  ACUMULADO
        '-----------------------------------------------------------

        sSql = "Select     Codigo, Nome, Ano, SUM(Previsto) As AcPrevisto, SUM(Realizado) AS AcRealizado"

        If iTipo = 0 Then
            sSql = sSql & " From isi_view_ObjectivosAlcancadosFinanceirasAbertura"
        Else
            sSql = sSql & " From isi_view_ObjectivosAlcancadosFinanceiras"
        End If

        sSql = sSql & " WHERE     (Codigo = '" & Replace(sCodVen, "'", "''") & "') "

        sSql = sSql & " AND (Ano =" & iAno & " ) "

        sSql = sSql & " and  (Mes <= " & iMes & ")"

        sSql = sSql & " GROUP BY Codigo, Nome, Ano"


        myDt = mydados.DataTable_Get(sSql)

        If myDt.Rows.Count = 0 Then
            dObjectivoAcumulado = 0
            dRealizadoAcumulado = 0
            dVariacaoAcumulado = 0
        Else

            dObjectivoAcumulado = TransformaEmDouble(myDt.Rows(0).Item("AcPrevisto"))
            dRealizadoAcumulado = TransformaEmDouble(myDt.Rows(0).Item("AcRealizado"))

            If dObjectivoAcumulado = 0 Then
                dVariacaoAcumulado = 0
            Else
                dVariacaoAcumulado = dRealizadoAcumulado / dObjectivoAcumulado
            End If

        End If

        ' Indexes 3 to 5 are the cumulative objective, realised value and variation for months 1
        ' to iMes.
        Linha.Add(dObjectivoAcumulado)
        Linha.Add(dRealizadoAcumulado)
        Linha.Add(dVariacaoAcumulado)

        '--------------------------------------------------
        'OBTENCAO DOS VALORES ANUAIS
        '--------------------------------------------------
        sSql = "SELECT     Codigo, Nome, Ano, SUM(Previsto) AS AnPrevisto, SUM(Realizado) AS AnRealizado"

        If iTipo = 0 Then
            sSql = sSql & " From isi_view_ObjectivosAlcancadosFinanceirasAbertura"
        Else
            sSql = sSql & " From isi_view_ObjectivosAlcancadosFinanceiras"
        End If

        sSql = sSql & " WHERE     (Codigo = '" & Replace(sCodVen, "'", "''") & "') "

        sSql = sSql & " AND (Ano =" & iAno & " ) "

        sSql = sSql & " GROUP BY Codigo, Nome, Ano"


        myDt = mydados.DataTable_Get(sSql)

        If myDt.Rows.Count = 0 Then
            dObjectivoANual = 0
            dRealizadoANual = 0
            dVariacaoANual = 0
        Else
            dObjectivoANual = TransformaEmDouble(myDt.Rows(0).Item("anPrevisto"))
            dRealizadoANual = TransformaEmDouble(myDt.Rows(0).Item("anRealizado"))

            If dObjectivoANual = 0 Then
                dVariacaoANual = 0
            Else
                dVariacaoANual = dRealizadoANual / dObjectivoANual

            End If

        End If

        ' Indexes 6 to 8 are the annual figures; the list always holds exactly nine entries
        ' because every branch adds three values per section.
        Linha.Add(dObjectivoANual)
        Linha.Add(dRealizadoANual)
        Linha.Add(dVariacaoANual)

        myDt = Nothing

        Return Linha

    End Function

#Region "Rotinas Funções Privadas"

    ''' <summary>
    ''' Inserts or updates the objective rows for one type, code and year. For iMes = 0 it writes
    ''' months 1 to 12, each with cvalor divided by 12; otherwise it writes only month iMes with
    ''' cvalor. Each month is read, changed in the DataTable and handed back to DataTable_Set. The
    ''' function returns True after the loop in every case.
    ''' </summary>
    Private Function Escrever(ByVal iTipo As myTipoObjectivo, _
                              ByVal iAno As Integer, _
                              ByVal iMes As Integer, _
                              ByVal cvalor As Double, _
                              ByVal sCodigo As String) As Boolean

        Dim sSql As String = String.Empty

        Dim iini As Integer = 1
        Dim iFim As Integer = 12
        Dim vValor As Decimal
        Dim vRs As DataTable
        Dim mydados As AcessoDados = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString()}

        ' iMes = 0 is the whole-year case and any other value is treated as a single month number;
        ' the month is not range checked.
        If iMes = 0 Then
            iini = 1
            iFim = 12
            ' The yearly value is divided before rounding, so 1,000 becomes 83.33 per month and
            ' the twelve rows add up to 999.96, not 1,000.
            vValor = cvalor / 12
            vValor = Decimal.Round(vValor, 2)

        Else
            iini = iMes
            iFim = iMes
            vValor = Decimal.Round(Convert.ToDecimal(cvalor), 2)

        End If

        ' Each month uses its own SELECT, so the update touches only the row for that Tipo,
        ' Codigo, Ano and Mes.
        For i As Integer = iini To iFim

            sSql = "SELECT Tipo, "
            sSql = sSql & " Codigo, "
            sSql = sSql & " Ano, "
            sSql = sSql & "  Mes, "
            sSql = sSql & " Valor "
            sSql = sSql & " From  isi_objectivos "
            sSql = sSql & " WHERE (Tipo = " & iTipo & ") "
            sSql = sSql & " And (Codigo = N'" & Replace(sCodigo, "'", "''") & "')  "
            sSql = sSql & " AND (Ano = " & iAno & ") "
            sSql = sSql & " And (Mes = " & i & ")"

            vRs = mydados.DataTable_Get(sSql)

            'criar um registo caso não exista
            If vRs.Rows.Count = 0 Then
                ' The row is created from the schema returned by the empty SELECT, so every column
                ' set here must be one of the selected columns.
                Dim newRow As DataRow = vRs.NewRow()
                newRow.Item("Tipo") = iTipo
                newRow.Item("Codigo") = sCodigo
                newRow.Item("Ano") = iAno
                newRow.Item("Mes") = i
                newRow.Item("Valor") = vValor

                vRs.Rows.Add(newRow)

            Else
                ' When the month already has a row, only its Valor is overwritten; when there are
                ' duplicate rows for the same key, only the first is changed.
                vRs.Rows(0).Item("Valor") = vValor

            End If

            ' The same SELECT text is passed back with the table, so the update is applied to the
            ' rows that this query returned.
            mydados.DataTable_Set(vRs, sSql)

        Next

        ' No result from DataTable_Set is checked, so True does not show that anything was
        ' written.
        Escrever = True

    End Function

    ''' <summary>
    ''' Returns the year, month name and value of each stored objective for one type and code in one
    ''' year.
    ''' </summary>
    Private Function ler(ByVal iTipo As myTipoObjectivo, ByVal sCodigo As String, ByVal sAno As String) As DataTable

        Dim sSql As String = String.Empty

        sSql = mySql_Ler()
        sSql = sSql & " Where (Tipo = " & iTipo & ") "
        sSql = sSql & "And (Codigo = N'" & Replace(sCodigo, "'", "''") & "')"
        ' Val reads leading digits only, so "2024" gives 2024 and non-numeric text gives 0.
        sSql = sSql & "And (Ano = " & Val(sAno) & ")"
        ' With a single year in the filter, the sort by Ano DESC has no effect and the rows come
        ' back in month order 1 to 12.
        sSql = sSql & " Order By Ano DESC, Mes "


        ler = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString()}.DataTable_Get(sSql)

        sSql = Nothing

    End Function


    ''' <summary>
    ''' Builds the SELECT used by ler, turning month numbers 1 to 12 into Portuguese month names in
    ''' the Meses column; any other value gives an empty name.
    ''' </summary>
    Private Function mySql_Ler() As String

        Dim sSql As String = String.Empty

        mySql_Ler = "Select Ano, " & _
                    " Case Mes " & _
                    " When 1 Then 'Janeiro' " & _
                    " WHEN 2 THEN 'Fevereiro' " & _
                    " WHEN 3 THEN 'Março' " & _
                    " WHEN 4 THEN 'Abril' " & _
                    " WHEN 5 THEN 'Maio' " & _
                    " WHEN 6 THEN 'Junho' " & _
                    " WHEN 7 THEN 'Julho' " & _
                    " WHEN 8 THEN 'Agosto' " & _
                    " WHEN 9 THEN 'Setembro' " & _
                    " WHEN 10 THEN 'Outubro' " & _
                    " WHEN 11 THEN 'Novembro' " & _
                    " WHEN 12 THEN 'Dezembro' " & _
                    " ELSE '' END AS Meses, " & _
                    " Valor " & _
                    " From isi_objectivos "

    End Function
#End Region
    ''' <summary>
    ''' Lists every process of one agent, newest first, with its sector, the approved value of its
    ''' selected request, a readable status, the table, the commission and the ATR and refusal
    ''' details.
    ''' </summary>
    Public Function Painel_Agente(ByVal sCodAgente As String) As DataTable


        Dim sSql As String = String.Empty

        ' The CASE turns numeric Estado codes into Portuguese labels; any code not listed appears
        ' as 'Não Classificado'.
        sSql = "SELECT isi_Sectores.Sector_Nome AS Sector, "
        sSql = sSql & " isi_processo.NumeroProcesso AS Proposta,"
        sSql = sSql & " isi_processo.Data, "
        sSql = sSql & " isi_pedidos.ValorAprovado AS  Aprovado, "
        sSql = sSql & " CASE Estado WHEN 0 THEN 'Criação' WHEN 10 THEN 'Aberto' "
        sSql = sSql & " WHEN 20 THEN 'Em Análise' "
        sSql = sSql & " WHEN 30 THEN 'Pedido Elementos' "
        sSql = sSql & " WHEN 40 THEN 'Aprovação Condicional' "
        sSql = sSql & " WHEN 50 THEN 'Aprovado' "
        sSql = sSql & " WHEN 60 THEN 'Suspenso' "
        sSql = sSql & " WHEN 70 THEN 'Envio para Assinatura'"
        sSql = sSql & " WHEN 80 THEN 'Envio Financeira'"
        sSql = sSql & " WHEN 90 THEN 'Recepção Pagamento' "
        sSql = sSql & " WHEN 100 THEN 'Financiado' "
        sSql = sSql & " WHEN 110 THEN 'Recusado' "
        sSql = sSql & " WHEN 120 THEN 'Anulado' "
        sSql = sSql & " WHEN 130 THEN 'Desistência Cliente'"
        sSql = sSql & "  ELSE 'Não Classificado' END AS Status, "
        sSql = sSql & " isi_pedidos.resTabela AS Tabela, "
        sSql = sSql & " COALESCE (isi_processo.vlComissaoAg, 0) AS Comissão, "
        sSql = sSql & " isi_processo.codATR AS ATR, "
        sSql = sSql & " isi_processo.dtRecusa AS [Data Recusa] "

        ' LEFT OUTER JOINs keep processes that have no sector or no selected request; in that case
        ' their Sector, Aprovado and Tabela values are null.
        sSql = sSql & " FROM    isi_processo LEFT OUTER JOIN isi_Sectores ON isi_processo.Sector_id = isi_Sectores.Sector_Id LEFT OUTER JOIN isi_pedidos ON isi_processo.PedidoSeleccionado = isi_pedidos.Reg_id"

        ' The WHERE clause filters on CodAgente only, so processes in every state, including
        ' refused or cancelled ones, are returned.
        sSql = sSql & " WHERE        (isi_processo.CodAgente = '" & Replace(sCodAgente, "'", "''") & "')"
        sSql = sSql & " ORDER BY isi_processo.Data DESC"


        Painel_Agente = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString()}.DataTable_Get(sSql)

    End Function

    ''' <summary>
    ''' Returns four formatted strings in a fixed order: total commission, number of financed
    ''' processes (Estado 100), number with an ATR code and number with a refusal date, all for the
    ''' agent's processes.
    ''' </summary>
    Public Function Painel_Agente_propriedades(ByVal sCodAgente As String) As List(Of String)
        Dim resultados As New List(Of String)

        Dim sSql As String = String.Empty


        Dim myacesso As New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString()}

        ' COALESCE inside SUM counts a missing commission as 0 for each process.
        sSql = "SELECT sum(COALESCE (isi_processo.vlComissaoAg, 0) ) AS Comissões FROM isi_processo " _
                & " WHERE (isi_processo.CodAgente = '" & Replace(sCodAgente, "'", "''") & "')"

        Dim myDt As DataTable = myacesso.DataTable_Get(sSql)


        ' Each branch adds exactly one entry, so the list keeps its four positions even when a
        ' query returns no row.
        If myDt.Rows.Count = 0 Then

            resultados.Add(Format(0, "###,##0.00"))

        Else

            resultados.Add(Format(TransformaEmDouble(myDt.Rows(0).Item("Comissões")), "###,##0.00"))

        End If


        ' Counts only processes with Estado = 100, the code that Painel_Agente labels
        ' 'Financiado'.
        sSql = "SELECT count(isi_processo.NumeroProcesso) AS créditosConcedidos FROM  isi_processo " _
            & " WHERE  (isi_processo.CodAgente = '" & Replace(sCodAgente, "'", "''") & "') AND (isi_processo.Estado = 100)"

        myDt = myacesso.DataTable_Get(sSql)


        If myDt.Rows.Count = 0 Then

            resultados.Add(Format(0, "###,##0"))

        Else

            resultados.Add(Format(TransformaEmInteiro(myDt.Rows(0).Item("créditosConcedidos")), "###,##0"))

        End If

        ' A process is counted when codATR is not null, whatever its state.
        sSql = "SELECT count( isi_processo.NumeroProcesso) AS NumeroATR FROM isi_processo" _
            & " WHERE  (isi_processo.CodAgente = '" & Replace(sCodAgente, "'", "''") & "') AND (NOT (isi_processo.codATR IS NULL))"

        myDt = myacesso.DataTable_Get(sSql)

        If myDt.Rows.Count = 0 Then

            resultados.Add(Format(0, "###,##0"))

        Else

            resultados.Add(Format(TransformaEmInteiro(myDt.Rows(0).Item("NumeroATR")), "###,##0"))

        End If

        ' Refusals are counted by the presence of dtRecusa, not by the Estado code.
        sSql = "SELECT count( isi_processo.NumeroProcesso) AS NumeroRecusas " _
            & "From isi_processo " _
            & "Where (isi_processo.CodAgente = '" & Replace(sCodAgente, "'", "''") & "') AND (NOT (isi_processo.dtRecusa IS NULL))"

        myDt = myacesso.DataTable_Get(sSql)

        If myDt.Rows.Count = 0 Then

            resultados.Add(Format(0, "###,##0"))

        Else

            resultados.Add(Format(TransformaEmInteiro(myDt.Rows(0).Item("NumeroRecusas")), "###,##0"))


        End If

        myDt = Nothing

        Painel_Agente_propriedades = resultados


    End Function


    ''' <summary>
    ''' Returns twelve monthly totals of approved value for one agent in iAno, with January at index
    ''' 0, ready for a chart.
    ''' </summary>
    Public Function Painel_Agente_Gráfico(ByVal iAno As Integer, ByVal sCodigo As String) As List(Of Double)
        Dim resultados As New List(Of Double)

        Dim sSql As String = String.Empty

        ' All twelve slots start at zero, so months with no financed process still appear.
        For i As Integer = 0 To 11
            resultados.Add(0)
        Next

        ' Months come from dtConclusao, and only financed processes (Estado 100) are counted, so
        ' processes with no conclusion date fail the YEAR test and are left out.
        sSql = "SELECT SUM(isi_pedidos.ValorAprovado) AS valor, "
        sSql = sSql & " Month(isi_processo.dtConclusao) AS Mes "
        sSql = sSql & " From  isi_processo INNER JOIN isi_pedidos ON isi_processo.PedidoSeleccionado = isi_pedidos.Reg_id "
        sSql = sSql & " WHERE     (isi_processo.CodAgente = '" & Replace(sCodigo, "'", "''") & "') "
        sSql = sSql & " and (YEAR(isi_processo.dtConclusao)=" & iAno & ") "
        sSql = sSql & " And (isi_processo.Estado = 100) "
        sSql = sSql & " GROUP BY MONTH(isi_processo.dtConclusao) "
        sSql = sSql & " order by MONTH(isi_processo.dtConclusao) DESC"
        Dim myDt As DataTable = New AcessoDados With {.ConectionString = mySession.ConnectionString.ToString()}.DataTable_Get(sSql)

        ' Rows are placed by their month number, so the DESC order of the query has no effect on
        ' the result.
        For Each rssql As DataRow In myDt.Rows
            If TransformaEmDouble(rssql("valor")) <> 0 Then
                ' The month number is shifted to a zero-based index: Mes 3 (March) is written to
                ' resultados(2).
                resultados(rssql("Mes") - 1) = TransformaEmDouble(rssql("valor"))
            End If
        Next

        Painel_Agente_Gráfico = resultados

        myDt = Nothing


    End Function

End Class
