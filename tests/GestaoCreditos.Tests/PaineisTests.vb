Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' Consultas (Painel de Bordo, Objectivos, Pontos de Venda, Cliente, Pesquisa) and Utilitários
''' (Recuperação, Recusa de proposta financiada), from FrmMain's menu, over known proposals: sector 9
''' (March 2015, no access for admin) for the panels, sector 1 numbers 9001/9002 for the utilities.
''' </summary>
<Collection("Programa")>
Public Class PaineisTests
    Implements IDisposable

    ''' <summary>
    ''' NIF of the only seeded client entity; it is the first holder of proposal 1 and the second
    ''' holder (Nif2) of proposal 2, so the client panel finds it under both holder columns.
    ''' </summary>
    Private Const Cliente As String = "987654321"
    ''' <summary>
    ''' One main window per test instance; the constructor opens it after seeding and Dispose closes
    ''' it.
    ''' </summary>
    Private ReadOnly myMain As FrmMain

    ''' <summary>
    ''' Cleanup run both before seeding and after each test, so rows left by a run that stopped
    ''' midway cannot collide with the inserts. Child request rows are deleted before their
    ''' processes. The sector 1 filter removes every process numbered 9001 or above, not only the
    ''' two seeded ones.
    ''' </summary>
    Private Shared ReadOnly Limpeza As String() = {
        "DELETE FROM isi_pedidos WHERE Sector_Id = 9 OR (Sector_Id = 1 AND NumeroProcesso >= 9001)",
        "DELETE FROM isi_processo WHERE Sector_Id = 9 OR (Sector_Id = 1 AND NumeroProcesso >= 9001)",
        "DELETE FROM isi_Sectores WHERE Sector_Id = 9",
        "DELETE FROM isi_objectivos WHERE Ano = 2015",
        "DELETE FROM isi_vendedor WHERE CodVen IN ('PV1', 'PV2')",
        "DELETE FROM isi_agente WHERE CodAgente IN ('PA1', 'PA2')",
        "DELETE FROM isi_financeiras WHERE CodFinanceira = 'PF2'",
        "DELETE FROM isi_entidades WHERE NIF = '" & Cliente & "'"}

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from freshly seeded sector 9
    ''' and sector 1 rows.
    ''' </summary>
    Public Sub New(p As Programa)
        ' Proposals 7 and 8 take the current timestamp, so they always fall in the current month's
        ' "Situação Mensal", whatever month is chosen for the other figures.
        Dim sAgora As String = Now.ToString("yyyy-MM-dd HH:mm:ss")
        ' The conclusion date of proposal 1 is built from the current year's December, which makes
        ' the agent panel's chart run to month 12.
        Dim sFimAno As String = Now.Year & "-12-15 00:00:00"
        Executa(Limpeza)
        ' Of the sector 9 proposals, only 1, 2, 3 and 5 are financed (state 100), and only 1, 2
        ' and 3 are opened in the month the panels select. Their payment dates move 1 out of that
        ' month and bring 5 in, which gives the two totals of 17500 (10000+5000+2500) and 14500
        ' (5000+2500+7000). Proposal 4 is the only refusal, and both of its lender requests have
        ' Resultado 0.
        Executa("INSERT INTO isi_Sectores (Sector_Id, Sector_Nome) VALUES (9, 'Painéis')",
                "INSERT INTO isi_vendedor (CodVen, NomeVendedor, Inactivo) VALUES ('PV1', 'Ana Vendas', 0), ('PV2', 'Bruno Vendas', 0)",
                "INSERT INTO isi_agente (CodAgente, Nome) VALUES ('PA1', 'Auto Sul'), ('PA2', 'Stand Norte')",
                "INSERT INTO isi_financeiras (CodFinanceira, Nome, Inactiva) VALUES ('PF2', 'Banco Dois', 0)",
                "INSERT INTO isi_entidades (NIF, Nome, Morada, Localidade, CodPostal) VALUES ('" & Cliente & "', 'Cliente Painel', 'Rua A', 'Lisboa', '')",
                "INSERT INTO isi_objectivos (Tipo, Codigo, Ano, Mes, Valor) VALUES (0, 'FIN01', 2015, 3, 20000), (1, 'PV1', 2015, 3, 10000)",
                "INSERT INTO isi_processo (Sector_Id, NumeroProcesso, Data, Estado, CodVen, CodAgente, Nif, Nif2, TipoProcesso, ValorCredito, dtRecPagamento, dtConclusao, dtRecusa, QuemCriou, matricula) VALUES " &
                "(9, 1, '2015-03-05 10:00:00', 100, 'PV1', 'PA1', '" & Cliente & "', '', 'AUT', 10000, '2015-04-10 00:00:00', '" & sFimAno & "', NULL, 'admin', NULL), " &
                "(9, 2, '2015-03-20 10:00:00', 100, 'PV2', 'PA1', '111111111', '" & Cliente & "', 'PES', 5000, '2015-03-25 00:00:00', NULL, NULL, 'ana', NULL), " &
                "(9, 3, '2015-03-12 10:00:00', 100, 'PV1', 'PA2', '111111111', '', 'PES', 2500, '2015-03-30 00:00:00', NULL, NULL, 'ana', NULL), " &
                "(9, 4, '2015-03-15 10:00:00', 110, 'PV2', 'PA2', '111111111', '', 'PES', 3000, NULL, NULL, '2015-03-18 00:00:00', 'ana', NULL), " &
                "(9, 5, '2015-02-10 10:00:00', 100, 'PV2', 'PA1', '111111111', '', 'PES', 7000, '2015-03-02 00:00:00', NULL, NULL, 'ana', NULL), " &
                "(9, 6, '2015-03-22 10:00:00', 50, 'PV1', 'PA1', '111111111', '', 'PES', 900, NULL, NULL, NULL, 'ana', NULL), " &
                "(9, 7, '" & sAgora & "', 130, 'PV1', 'PA2', '111111111', '', 'PES', 100, NULL, NULL, NULL, 'ana', NULL), " &
                "(9, 8, '" & sAgora & "', 130, 'PV1', 'PA2', '111111111', '', 'PES', 100, NULL, NULL, NULL, 'ana', NULL)",
                "INSERT INTO isi_pedidos (Sector_Id, NumeroProcesso, CodFinanceira, ValorAprovado, Resultado, DataResposta) VALUES " &
                "(9, 1, 'FIN01', 10000, 1, '2015-03-08 00:00:00'), (9, 2, 'PF2', 5000, 1, '2015-03-21 00:00:00'), (9, 3, 'PF2', 2500, 1, '2015-03-13 00:00:00'), " &
                "(9, 4, 'FIN01', NULL, 0, '2015-03-17 00:00:00'), (9, 4, 'PF2', NULL, 0, '2015-03-18 00:00:00'), (9, 5, 'FIN01', 7000, 1, '2015-02-12 00:00:00')",
                "UPDATE isi_processo SET PedidoSeleccionado = (SELECT MAX(Reg_id) FROM isi_pedidos WHERE isi_pedidos.Sector_Id = 9 AND isi_pedidos.NumeroProcesso = isi_processo.NumeroProcesso AND isi_pedidos.Resultado = 1) WHERE Sector_Id = 9",
                "INSERT INTO isi_processo (Sector_Id, NumeroProcesso, Data, Estado, Nif, DataFinanciamento, CodFinanceira, PedidoSeleccionado, Anulado, DataAnulacao, UserAnulacao, matricula) VALUES " &
                "(1, 9001, '2015-05-01 00:00:00', 100, '111111111', '2015-05-20 00:00:00', 'C-77', 0, NULL, NULL, NULL, 'PN-15-01'), " &
                "(1, 9002, '2015-05-02 00:00:00', 120, '111111111', '2015-05-21 00:00:00', 'C-78', 5, 1, '2015-06-01 00:00:00', 'ana', NULL)")
        ' The main window is opened only after the data exists, so forms opened from its menus
        ' read the seeded rows.
        myMain = Ui.AbreMain()
    End Sub

    ''' <summary>
    ''' Closes the window on the UI thread before cleanup, so no open form still holds the rows
    ''' being deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub() myMain.Close())
        Executa(Limpeza)
    End Sub

    <Fact>
    Public Sub PainelDeBordo_MostraOMesEscolhidoPorDataDeAberturaEDeFinanciamento()
        ' Desistências are counted in the database rather than fixed, because rows of other tests
        ' opened this month can also have state 130. The seeded 7 and 8 guarantee at least two.
        Dim f = Abre(Of frmPainelBordo)(myMain.OptionsToolStripMenuItem)
        ' The month's situation: proposals opened this month, by state.
        Dim iDesistencias = CInt(Programa.Valor("SELECT COUNT(*) FROM isi_processo WHERE Estado = 130 AND Data >= '" & Format(Now, "yyyy-MM-01") & "'"))
        ' The panel's count for "Desistência Cliente" must match the query exactly, not merely
        ' reach two.
        Assert.True(iDesistencias >= 2)
        Assert.Equal(iDesistencias, CInt(Linhas(f.gr_SituacaoMensal).First(Function(r) r("Situação") = "Desistência Cliente")("Propostas")))

        ' Opening-date mode: proposals 1, 2 and 3 give 3 proposals worth 17500. The chart's Y
        ' maximum equals that month's total, and the two sales people and two agents split it (Ana
        ' 10000+2500, Auto Sul 10000+5000).
        Actualiza(f, 0)
        Assert.Equal(Format(17500, "###,##0.00"), f.lb_Propostas_Valor.Text)
        Assert.Equal("3", f.lb_Propostas_Quantidade.Text)
        Assert.Equal(17500.0, f.Graf_vendasAno.ChartAreas(0).AxisY.Maximum)
        Assert.Equal(2, f.Graf_vendasPorVendedor.Series("Comerciais").Points.Count)
        Assert.Equal({"Ana Vendas=12500", "Bruno Vendas=5000"}, Pares(f.gr_TopComercial))
        Assert.Equal({"Auto Sul=15000", "Stand Norte=2500"}, Pares(f.gr_topAgente))
        ' "Financeira" is the name shown for code FIN01, which this class does not insert; Banco
        ' Dois is PF2 with 5000+2500.
        Assert.Equal({"Financeira=10000", "Banco Dois=7500"}, Pares(f.gr_topFinanceiras))
        ' Refusals: refused proposals by dtRecusa, refused lender requests by their answer date.
        Assert.Equal({"Bruno Vendas=1"}, Pares(f.gr_TopRec_Comercial))
        Assert.Equal({"Stand Norte=1"}, Pares(f.gr_TopRec_Agente))
        ' Both rows come from proposal 4's two refused lender requests, one for each lender.
        Assert.Equal(2, Linhas(f.gr_TopRec_Financeiras).Count)

        ' "Data Financiamento": the month of the payment (dtRecPagamento) instead of the opening.
        Actualiza(f, 1)
        ' Payment-date mode drops proposal 1, whose payment falls in the following month, and adds
        ' 5, opened a month earlier: 5000+2500+7000 = 14500. Bruno now leads with 5000+7000.
        Assert.Equal(Format(14500, "###,##0.00"), f.lb_Propostas_Valor.Text)
        Assert.Equal(14500.0, f.Graf_vendasAno.ChartAreas(0).AxisY.Maximum)
        Assert.Equal({"Bruno Vendas=12000", "Ana Vendas=2500"}, Pares(f.gr_TopComercial))
    End Sub

    <Fact>
    Public Sub PainelDeObjectivos_ComparaObjectivoERealizado()
        ' Same month as the dashboard: the lender objective of 20000 against the 17500 realised
        ' gives 0.875. Ana's 10000 objective is compared with her 12500.
        Dim f = Abre(Of frmPainelObjectivos)(myMain.PainelDeObjectivosToolStripMenuItem)
        Ui.Run(Sub()
                   f.cb_mes.SelectedIndex = 2
                   f.Cb_ano.SelectedItem = 2015
                   f.bt_Actualizar.PerformClick()
               End Sub)
        Assert.Equal(Format(20000, "###,###.#0"), f.tb_Objectivo1.Text)
        Assert.Equal(Format(17500, "###,###.#0"), f.tb_Realizado1.Text)
        Assert.Equal(Format(0.875, "###.#0%"), f.tb_variacao1.Text)
        Dim ana = Linhas(f.gr_ObjectivosComerciais).First(Function(r) r("Comercial") = "Ana Vendas")
        Assert.Equal(10000.0, ana("Objectivo"))
        Assert.Equal(12500.0, ana("Realizado"))
    End Sub

    <Fact>
    Public Sub PainelDePontosDeVenda_MostraAsPropostasDoAgente()
        ' Agent PA1 has proposals 1, 2, 5 and 6. Proposal 6 is in state 50, so only three count as
        ' credits granted.
        Dim f = Abre(Of frmPainelAgentes)(myMain.PainelDeAgentesToolStripMenuItem)
        Ui.Run(Sub()
                   f.tb_Codigo.Text = "PA1"
                   ' Validating is raised directly on the field, which loads the agent as leaving
                   ' the field would.
                   Valida(f.tb_Codigo)
               End Sub)
        Assert.Equal("Auto Sul", f.lb_NomeAgente.Text)
        Assert.Equal(4, Linhas(f.gr_Propostas).Count)
        Assert.Equal("3", f.tb_CreditosConcedidos.Text)
        ' Proposal 1 was concluded in December of this year: the chart's last month.
        Assert.Equal(12, f.Graf.Series("Créditos").Points.Count)
    End Sub

    <Fact>
    Public Sub PainelDeCliente_ListaAsPropostasDoProponente()
        ' Opening checks nothing; an unknown code left with Tab says so once, and keeps the focus.
        Dim iMensagens = Ui.Mensagens.Count
        Dim f = Abre(Of frmPainelCliente)(myMain.PainelDeClienteToolStripMenuItem)
        ' The wait lets any message the form could raise on opening arrive before the count is
        ' compared.
        Ui.Espera(1000)
        Assert.Equal(iMensagens, Ui.Mensagens.Count)
        Ui.Run(Sub()
                   f.Tb_Codigo.Text = "000000000"
                   ' SelectNextControl moves focus as Tab does, which runs the code field's
                   ' Validating.
                   f.SelectNextControl(f.Tb_Codigo, True, True, True, True)
               End Sub)
        Ui.Espera(1500)
        Assert.Equal({"Entidade indicada não existe !"}, Ui.Mensagens.Skip(iMensagens))
        ' Focus stays on the code field because the validation of an unknown entity cancels
        ' leaving it.
        Assert.Same(f.Tb_Codigo, Ui.Run(Function() f.ActiveControl))

        Ui.Run(Sub()
                   f.Tb_Codigo.Text = Cliente
                   Valida(f.Tb_Codigo)
               End Sub)
        Assert.Equal("Cliente Painel", f.tb_Nome.Text)
        Dim propostas = Linhas(f.Grelha)
        ' Proposal 2 (second holder, opened later) is listed before proposal 1 (first holder).
        Assert.Equal({2, 1}, propostas.Select(Function(r) CInt(r("Proposta"))))
        Dim p0 = propostas(0)
        Assert.Equal({"2º Titular", "Crédito Pessoal", "ana", "Financiado"}, {CStr(p0("Detalhe")), CStr(p0("Linha")), CStr(p0("Operador")), CStr(p0("Estado"))})
        Assert.Equal(New Date(2015, 3, 20, 10, 0, 0), p0("Data"))
        Assert.Equal(5000.0, CDbl(p0("Montante")))
        Assert.Equal("1º Titular", propostas(1)("Detalhe"))
    End Sub

    <Fact>
    Public Sub Pesquisa_PorMatriculaEDuploCliqueAbreAProposta()
        Dim f = Abre(Of frmPesquisa)(myMain.Menu_Pesquisa)
        Ui.Run(Sub() f.tb_Matricula.Text = "ZZ-99")
        ' The plate filter matches part of the plate: "PN-15" finds 9001's "PN-15-01", while 9002
        ' has no plate.
        Assert.Empty(Linhas(f.gr_Grelha))

        Ui.Run(Sub() f.tb_Matricula.Text = "PN-15")
        Dim achadas = Linhas(f.gr_Grelha)
        Assert.Equal({"Sede/9001"}, achadas.Select(Function(r) CStr(r("Setor")) & "/" & CStr(r("Proposta"))))
        ' The double-click opens the proposal in frmProcesso (FrmMain.ChamaProposta), in its sector.
        Dim aAberta = Ui.Run(Function()
                                 Ui.DuploClique(f.gr_Grelha, 0)
                                 ' The double-click must open exactly one proposal window. Its
                                 ' lender process number C-77 proves the sector 1 row was read.
                                 Dim p = myMain.MdiChildren.OfType(Of frmProcesso)().Single()
                                 Return {p.cb_Setor.Text, p.tb_numero.Text, p.tb_NumeroProcessoFinanceira.Text}
                             End Function)
        Assert.Equal({"Sede", "9001", "C-77"}, aAberta)
    End Sub

    <Fact>
    Public Sub Recuperacao_ReabreAPropostaDoSectorDoUtilizador()
        Dim f = Abre(Of frmRecProp)(myMain.RecuperaçãoDePropostaToolStripMenuItem)
        ' Only the sectors the user has access to (admin: sector 1, not 9).
        Assert.Equal({"Sede"}, Ui.Run(Function() CType(f.cb_Setores.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Descrição"))).ToArray()))
        ' Confirming with no number asks for one.
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
        Assert.Equal("Indique o número do processo", Ui.UltimaMensagem())
        ' The pick list holds the sector's proposals.
        Dim lista As List(Of Integer) = Nothing
        ' The queued handler answers the pick list dialog opened by bt_Proposta. It records every
        ' number listed and double-clicks the row of 9002.
        Ui.Dialogos.Enqueue(Sub(j)
                                Dim g = CType(j, FrmGrelha).Grid
                                lista = g.Table.Records.Select(Function(r) CInt(r("Número"))).ToList()
                                Ui.DuploClique(g, lista.IndexOf(9002))
                            End Sub)
        Ui.Run(Sub() f.bt_Proposta.PerformClick())
        ' 9002 comes before 9001 in the list. The list must also hold every sector 1 proposal,
        ' which the COUNT below checks.
        Assert.Equal({9002, 9001}, lista.Where(Function(n) n >= 9001))
        Assert.Equal(CInt(Programa.Valor("SELECT COUNT(*) FROM isi_processo WHERE Sector_Id = 1")), lista.Count)
        Assert.Equal("9002", f.tb_Processo.Text)
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
        Assert.Equal("Proposta recuperada com sucesso", Ui.UltimaMensagem())
        ' Recovery takes 9002 from cancelled (120) back to state 20. It clears the cancellation,
        ' financing date, selected request and lender code, and writes a log line naming the
        ' proposal and its sector.
        Dim r0 = Programa.Consulta("SELECT Estado, Anulado, PedidoSeleccionado, CodFinanceira, DataFinanciamento FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = 9002").Rows(0)
        Assert.Equal(20, CInt(r0("Estado")))
        Assert.True(IsDBNull(r0("Anulado")) AndAlso IsDBNull(r0("DataFinanciamento")))
        Assert.Equal(0, CInt(r0("PedidoSeleccionado")))
        Assert.Equal("", r0("CodFinanceira"))
        Assert.NotNull(Programa.Valor("SELECT Id FROM isi_Log WHERE Accao = 'Recuperou o processo nº9002 do sector 1'"))
    End Sub

    <Fact>
    Public Sub RecusaDePropostaFinanciada_GravaARecusa()
        ' 9001 is financed (state 100) in sector 1; refusing it records state 110, the date chosen
        ' in the picker, the reason and the logged-in user.
        Dim f = Abre(Of frmRecusaPropostaFinanciada)(myMain.RecusaDePropostaFinanciadaToolStripMenuItem)
        Ui.Run(Sub()
                   f.tb_Processo.Text = "9001"
                   f.dt_Data.Value = New Date(2015, 6, 3)
                   f.tb_Motivo.Text = "Contrato anulado pela financeira"
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("Proposta recusada com sucesso", Ui.UltimaMensagem())
        ' A proposal that does not exist is not refused (no message).
        Dim iMensagens = Ui.Mensagens.Count
        Ui.Run(Sub()
                   f.tb_Processo.Text = "9999"
                   f.BtConfirmar.PerformClick()
               End Sub)
        ' An unknown number shows no message at all, so the count is unchanged.
        Assert.Equal(iMensagens, Ui.Mensagens.Count)
        Dim r0 = Programa.Consulta("SELECT Estado, dtRecusa, userRecusa, MotRecusa, QuemAlterou FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = 9001").Rows(0)
        Assert.Equal(110, CInt(r0("Estado")))
        Assert.Equal(New Date(2015, 6, 3), CDate(r0("dtRecusa")).Date)
        Assert.Equal("admin", r0("userRecusa"))
        Assert.Equal("Contrato anulado pela financeira", r0("MotRecusa"))
    End Sub

    ' ---- helpers ----

    Private Shared Sub Executa(ParamArray aSql As String())
        ' Each statement runs on the UI thread through AcessoDados. A False result fails the test
        ' with the SQL itself as the message.
        For Each s In aSql
            Assert.True(Ui.Run(Function() New AcessoDados().ExecutaSql(s)), s)
        Next
    End Sub

    ''' <summary>
    ''' The menu item is clicked and the last MDI child of type T is returned, which is the window
    ''' that click just opened.
    ''' </summary>
    Private Function Abre(Of T As Form)(item As ToolStripItem) As T
        Return Ui.Run(Function()
                          item.PerformClick()
                          Return myMain.MdiChildren.OfType(Of T)().Last()
                      End Function)
    End Function

    ''' <summary>
    ''' Index 2 is the third entry of the month list. iTipoData 0 selects by opening date, 1 by
    ''' financing date.
    ''' </summary>
    Private Shared Sub Actualiza(f As frmPainelBordo, iTipoData As Integer)
        Ui.Run(Sub()
                   f.cb_Mes.SelectedIndex = 2
                   f.cb_Ano.SelectedItem = 2015
                   f.cb_TipoData.SelectedIndex = iTipoData
                   f.bt_actualizar.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Raises the control's Validating as leaving it does; True when it was cancelled.</summary>
    Private Shared Function Valida(c As Control) As Boolean
        ' OnValidating is protected, so it is called through reflection. Any handler that sets
        ' Cancel on the shared args is seen by the caller.
        Dim e As New CancelEventArgs
        GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
        Return e.Cancel
    End Function

    Private Shared Function Linhas(g As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl) As List(Of DataRow)
        ' Reads the rows of the grid's bound DataTable, not the cells on screen, so grouping or
        ' sorting in the grid does not change the result.
        Return Ui.Run(Function() CType(g.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList())
    End Function

    ''' <summary>"name=value" of a two-column list.</summary>
    Private Shared Function Pares(g As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl) As String()
        ' The second column goes through CDbl, so a whole amount prints without decimals, giving
        ' "Ana Vendas=12500".
        Return Linhas(g).Select(Function(r) CStr(r(0)) & "=" & CDbl(r(1))).ToArray()
    End Function

End Class
