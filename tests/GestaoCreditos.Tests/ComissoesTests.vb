''' <summary>
''' Commissions (Processamento › Comissões), account statements (Processamento › Contas Correntes)
''' and the lender-commission recovery (Configuração › Rec), each opened from FrmMain's menu.
''' </summary>
<Collection("Programa")>
Public Class ComissoesTests
    Implements IDisposable

    ''' <summary>
    ''' Shared because xUnit builds a new instance for each test; Proposta adds 1 before each use,
    ''' so the first proposal is 501 and no two proposals share a NumeroProcesso.
    ''' </summary>
    Private Shared iProposta As Integer = 500
    Private ReadOnly myJanelas As New List(Of FrmMain)

    Public Sub New(p As Programa)
    End Sub

    ''' <summary>Leaves as the user does (Sair), so no code box left invalid holds the focus later.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' For each MDI child, btSair is searched for through the whole control tree and clicked
        ' before its main window is closed.
        Ui.Run(Sub()
                   For Each m In myJanelas
                       For Each c In m.MdiChildren
                           Dim b = c.Controls.Find("btSair", True).FirstOrDefault()
                           If b IsNot Nothing Then DirectCast(b, Button).PerformClick()
                       Next
                       m.Close()
                   Next
               End Sub)
    End Sub

    Private Shared Sub Sql(ByVal sSql As String)
        Assert.True(Ui.Run(Function() New AcessoDados().ExecutaSql(sSql)), sSql)
    End Sub

    ''' <summary>
    ''' A financed proposal of sector 1 opened and paid today (or on sData): lender FIN01 approved 10000
    ''' at 2.5 %, sales point sAgente (1 %), commercial sVendedor. Returns its number.
    ''' </summary>
    Private Shared Function Proposta(ByVal sAgente As String, ByVal sVendedor As String, ByVal sExtra As String, ByVal sValores As String,
                                     Optional ByVal sTipo As String = "AUT", Optional ByVal sData As String = Nothing) As Integer
        ' sQuando is a SQL expression, not a value: either GETDATE() or sData converted with style
        ' 102. The same expression dates the pedido's reply and the proposal's opening and
        ' payment.
        Dim sQuando As String = If(sData Is Nothing, "GETDATE()", "CONVERT(DATETIME, '" & sData & "', 102)")
        iProposta += 1
        ' Cria skips codes that already exist, so several proposals may share an agent, a
        ' commercial or the one client NIF without inserting the same code twice.
        Cria("isi_agente", "CodAgente", sAgente, "Nome, Percentagem", "N'Stand " & sAgente & "', 1")
        Cria("isi_vendedor", "CodVen", sVendedor, "NomeVendedor", "N'Vendedor " & sVendedor & "'")
        Cria("isi_entidades", "NIF", "123456789", "Nome", "N'Ana Cliente'")
        ' The pedido holds FIN01 and the figures behind the expected commissions: 10000 approved
        ' at resTabela 2.5, and 2.5 % of 10000 is the 250 the searches expect.
        Sql("INSERT INTO isi_pedidos (Sector_Id, NumeroProcesso, CodFinanceira, TipoFinac, ValorFinanciado, ValorAprovado, EntradaInicial, NumeroMeses, resTabela, resMensalidade, Resultado, DataResposta)" _
            & " VALUES (1, " & iProposta & ", N'FIN01', N'CRD', 10000, 10000, 0, 48, 2.5, 250, 1, " & sQuando & ")")
        ' MAX(Reg_id) is taken as the row just inserted; tests of one xUnit collection run one at
        ' a time, so no other insert comes in between.
        Dim iPedido As Integer = Programa.Valor("SELECT MAX(Reg_id) FROM isi_pedidos")
        ' sExtra and sValores must each start with a comma and pair column with value, e.g. ",
        ' ProntoParaComissoes" with ", 1". The proposal's CodFinanceira gets the text LX-<number>,
        ' while FIN01 sits on the linked pedido.
        Sql("INSERT INTO isi_processo (Sector_Id, NumeroProcesso, Data, Estado, NumeroMeses, TipoProcesso, Nif, CodAgente, CodVen, CodFinanceira, PedidoSeleccionado, dtRecPagamento" & sExtra & ")" _
            & " VALUES (1, " & iProposta & ", " & sQuando & ", 100, 48, N'" & sTipo & "', N'123456789', N'" & sAgente & "', N'" & sVendedor & "', N'LX-" & iProposta & "', " & iPedido & ", " & sQuando & sValores & ")")
        Return iProposta
    End Function

    Private Shared Sub Cria(ByVal sTabela As String, ByVal sChave As String, ByVal sCodigo As String, ByVal sCampos As String, ByVal sValores As String)
        If CInt(Programa.Valor("SELECT COUNT(*) FROM " & sTabela & " WHERE " & sChave & " = N'" & sCodigo & "'")) = 0 Then
            Sql("INSERT INTO " & sTabela & " (" & sChave & ", " & sCampos & ") VALUES (N'" & sCodigo & "', " & sValores & ")")
        End If
    End Sub

    ''' <summary>Clicks the menu item of a new FrmMain and returns the window it opened.</summary>
    Private Function Menu(ByVal item As Func(Of FrmMain, ToolStripMenuItem)) As Form
        Return Ui.Run(Function()
                          ' A fresh FrmMain is made per call and shown before the click. The
                          ' window returned is its ActiveMdiChild, which is Nothing if no MDI
                          ' child opened, and the callers' DirectCast then gives Nothing.
                          Dim m As New FrmMain
                          myJanelas.Add(m)
                          m.Show()
                          item(m).PerformClick()
                          Return m.ActiveMdiChild
                      End Function)
    End Function

    ''' <summary>Searches this month's commissions of the code and returns the grid's table.</summary>
    Private Shared Function Pesquisa(ByVal f As frmProcComissoes, ByVal sCodigo As String) As DataTable
        Return Ui.Run(Function()
                          ' The month index is Now.Month - 1, so index 0 must be January. Year
                          ' index 0 must be the current year for the search to reach proposals
                          ' dated by GETDATE().
                          f.cb_Mes.SelectedIndex = Now.Month - 1
                          f.cb_Ano.SelectedIndex = 0
                          f.tb_Codigo.Text = sCodigo
                          ' ValidateChildren runs tb_Codigo's validation; an unknown code makes it
                          ' return False, as CodigoDesconhecido_ERecusado checks.
                          Assert.True(f.ValidateChildren())
                          f.bt_Pesquisar.PerformClick()
                          ' The grid's DataTable itself is returned, so rows read from it are the
                          ' rows the form confirms and later updates.
                          Return DirectCast(f.Grelha.DataSource, DataTable)
                      End Function)
    End Function

    <Fact>
    Public Sub Empresa_ConfirmaAComissaoDaFinanceiraUmaVez()
        Dim iProp = Proposta("PVE", "VE", "", "")
        Dim f = DirectCast(Menu(Function(m) m.ComissõesDeEmpresaToolStripMenuItem), frmProcComissoes)
        Dim dt = Pesquisa(f, "FIN01")
        Dim r = dt.Select("Proposta = " & iProp).Single()
        Assert.Equal(250.0, CDbl(r("Comissão")))
        Assert.Equal("Ana Cliente", r("Cliente"))
        Ui.Run(Sub()
                   ' The row is changed in the DataTable directly, without the grid's edit events:
                   ' commission 240 and Ok ticked, so the database entry must then hold 240.
                   r("Comissão") = 240
                   r("Ok") = True
                   f.bt_Confirmar.PerformClick()
                   ' The same rows confirmed again: the proposal's commission entry is corrected, not doubled.
                   f.bt_Confirmar.PerformClick()
               End Sub)

        ' comissaoFinanceira_reg on the proposal holds the Reg_Id of its isi_ccfinanceiras entry.
        Dim iReg As Integer = Programa.Valor("SELECT comissaoFinanceira_reg FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & iProp)
        Dim mov = Programa.Consulta("SELECT Valor, Sentido, CodFinac, Processo FROM isi_ccfinanceiras WHERE Reg_Id = " & iReg).Rows(0)
        Assert.Equal(240D, CDec(mov("Valor")))
        Assert.Equal("C", mov("Sentido"))
        Assert.Equal("FIN01", mov("CodFinac"))
        Assert.True(CBool(Programa.Valor("SELECT ProntoParaComissoes FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & iProp)))

        ' Counted by Processo rather than by Reg_Id, so a second entry written by the repeated
        ' confirm would show up here.
        Assert.Equal(1, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_ccfinanceiras WHERE Processo = " & iProp)))
        Assert.Empty(Pesquisa(f, "FIN01").Select("Proposta = " & iProp))
    End Sub

    ''' <summary>Types a value into a grid cell as a user would, so the form's cell handler runs.</summary>
    Private Shared Sub EditaCelula(ByVal g As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl, ByVal iLinha As Integer,
                                   ByVal sColuna As String, ByVal sValor As String)
        ' The grouping grid's TableControl is used as a DataGridView, and the column is found by
        ' its DataPropertyName, the DataTable column such as "Perc.".
        Dim dgv As DataGridView = g.TableControl
        Dim col = dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = sColuna)
        dgv.CurrentCell = dgv.Rows(iLinha).Cells(col.Index)
        ' BeginEdit, a change to the editing control's text and EndEdit raise the grid's edit
        ' events. Writing to the DataRow, as the lender test does, raises none of them.
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = sValor
        dgv.EndEdit()
    End Sub

    <Fact>
    Public Sub Agentes_PagaAComissaoDoPontoDeVendaUmaVez()
        ' ProntoParaComissoes is set to 1 here, the flag that the lender confirmation sets in
        ' Empresa_ConfirmaAComissaoDaFinanceiraUmaVez.
        Dim iProp = Proposta("PVA", "VA", ", ProntoParaComissoes", ", 1")
        Dim f = DirectCast(Menu(Function(m) m.ComissõesDeAgenteToolStripMenuItem1), frmProcComissoes)
        Dim dt = Pesquisa(f, "PVA")
        Dim r = dt.Select("Proposta = " & iProp).Single()
        ' Expected figures: the agent's 1 % of 10000 gives Vl. Comissão 100, and the lender's 250
        ' less that leaves Vl.Restante 150.
        Assert.Equal(10000.0, CDbl(r("Vl. Aprovado")))
        Assert.Equal(250.0, CDbl(r("Com. Empresa")))
        Assert.Equal(100.0, CDbl(r("Vl. Comissão")))
        Assert.Equal(150.0, CDbl(r("Vl.Restante")))
        Ui.Run(Sub()
                   ' dt.Rows.IndexOf(r) serves as the grid row index, which holds only while the
                   ' grid shows the table's rows in their own order.
                   EditaCelula(f.Grelha, dt.Rows.IndexOf(r), "Perc.", "2")
                   f.bt_Confirmar.PerformClick()
               End Sub)
        ' r is the same DataRow the grid edits, so the 2 % typed in shows here as 200, which is 2
        ' % of 10000.
        Assert.Equal(200.0, CDbl(r("Vl. Comissão")))

        Dim mov = Programa.Consulta("SELECT Valor, Sentido, Descricao, Sector_Id FROM isi_movFinanceiros WHERE CodAgente = N'PVA' AND Processo = " & iProp)
        Assert.Equal(1, mov.Rows.Count)
        Assert.Equal(200D, CDec(mov.Rows(0)("Valor")))
        Assert.Equal("C", mov.Rows(0)("Sentido"))
        Assert.Equal("Com. Proposta " & iProp & " - Ana Cliente", mov.Rows(0)("Descricao"))
        Dim proc = Programa.Consulta("SELECT vlComissaoAg, dtProcComissao FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & iProp).Rows(0)
        Assert.Equal(200D, CDec(proc("vlComissaoAg")))
        Assert.Equal(Now.Date, CDate(proc("dtProcComissao")).Date)

        ' Paid: a new search no longer lists it, so confirming that search pays nothing.
        Assert.Empty(Pesquisa(f, "PVA").Select("Proposta = " & iProp))
        ' The last search listed nothing for this proposal, so confirming pays nothing more and
        ' its movement count stays at 1.
        Ui.Run(Sub() f.bt_Confirmar.PerformClick())
        Assert.Equal(1, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_movFinanceiros WHERE Processo = " & iProp)))
    End Sub

    <Fact>
    Public Sub Comerciais_PagaOQueSobraDoPontoDeVendaUmaVez()
        ' vlComissaoAg 100 stands for the sales point's commission, which Com. PV then shows; 250
        ' less 100 gives the 150 available.
        Dim iProp = Proposta("PVB", "VB", ", ProntoParaComissoes, vlComissaoAg", ", 1, 100")
        Dim f = DirectCast(Menu(Function(m) m.ComissõesDeComerciaisToolStripMenuItem), frmProcComissoes)
        Dim dt = Pesquisa(f, "VB")
        Dim r = dt.Select("Proposta = " & iProp).Single()
        Assert.Equal("Ana Cliente", r("Cliente"))
        Assert.Equal(100.0, CDbl(r("Com. PV")))
        Assert.Equal(150.0, CDbl(r("Vl.Disponível")))
        Ui.Run(Sub()
                   EditaCelula(f.Grelha, dt.Rows.IndexOf(r), "Perc.", "1")
                   f.bt_Confirmar.PerformClick()
                   ' The same rows confirmed again: the commission is already recorded.
                   f.bt_Confirmar.PerformClick()
               End Sub)
        ' 1 % of 10000 gives the commercial 100, leaving 50 of the 150 available.
        Assert.Equal(50.0, CDbl(r("Vl.Restante")))

        Dim mov = Programa.Consulta("SELECT Valor, Sentido, Descricao FROM isi_ccVendedor WHERE CodVen = N'VB' AND Processo = " & iProp)
        Assert.Equal(1, mov.Rows.Count)
        Assert.Equal(100D, CDec(mov.Rows(0)("Valor")))
        Assert.Equal("C", mov.Rows(0)("Sentido"))
        Assert.Equal(100D, CDec(Programa.Valor("SELECT ComVend FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & iProp)))
        Assert.Empty(Pesquisa(f, "VB").Select("Proposta = " & iProp))
    End Sub

    <Fact>
    Public Sub ContaCorrente_MovimentoManualEAlteradoMudamOSaldo()
        ' Only the agent is created; the count of 2 at the end expects its account to hold only
        ' this test's movements.
        Cria("isi_agente", "CodAgente", "PVC", "Nome, Percentagem", "N'Stand PVC', 1")
        Dim f = DirectCast(Menu(Function(m) m.ExtractoDeContaDeAgentesToolStripMenuItem), frmContasCorrentes)
        Ui.Run(Sub()
                   f.tb_Codigo.Text = "PVC"
                   Assert.True(f.ValidateChildren())
                   Assert.Equal("Stand PVC", f.lb_Nome.Text)
                   ' A credit of 300, then a debit of 120, each confirmed as a new movement: 300 -
                   ' 120 = 180.
                   For Each m In {New With {.Valor = "300", .Sentido = "C"}, New With {.Valor = "120", .Sentido = "D"}}
                       f.tb_Descricao.Text = "Acerto"
                       f.tb_Valor.Text = m.Valor
                       f.cb_Sentido.SelectedItem = m.Sentido
                       f.bt_Confirmar.PerformClick()
                   Next
               End Sub)
        Dim dt = Ui.Run(Function() DirectCast(f.Grelha.DataSource, DataTable))
        Assert.Equal(180.0, CDbl(dt.Rows(dt.Rows.Count - 1)("Saldo")))
        Assert.Equal("Saldo: " & Format(180, "###,##0.00"), f.lb_Saldo.Text)

        ' A click on the debit brings it into the movement box; its new value changes the balance.
        Ui.Run(Sub()
                   Dim dgv As DataGridView = f.Grelha.TableControl
                   dgv.CurrentCell = dgv.Rows(1).Cells(0)
                   ' OnCellClick is protected, so it is called by reflection, because setting
                   ' CurrentCell alone raises no CellClick. Row 1 is the second movement, the
                   ' debit of 120.
                   dgv.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {New DataGridViewCellEventArgs(0, 1)})
                   Assert.Equal("D", f.cb_Sentido.Text)
                   ' Changing the loaded debit to 20 gives 300 - 20 = 280. The count staying at 2
                   ' shows the confirm altered that movement rather than adding one.
                   f.tb_Valor.Text = "20"
                   f.bt_Confirmar.PerformClick()
               End Sub)
        Assert.Equal(280D, CDec(Programa.Valor("SELECT SUM(CASE WHEN Sentido = 'C' THEN Valor ELSE -Valor END) FROM isi_movFinanceiros WHERE CodAgente = N'PVC'")))
        Assert.Equal(2, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_movFinanceiros WHERE CodAgente = N'PVC'")))
        Assert.Equal("Saldo: " & Format(280, "###,##0.00"), f.lb_Saldo.Text)
    End Sub

    <Fact>
    Public Sub ContaCorrente_DuploCliqueAbreAPropostaDoMovimento()
        Dim iProp = Proposta("PVF", "VF", "", "")
        ' The lender entry is written straight through cl_Comissoes, whose return value is the
        ' Reg_Id looked up in the grid below.
        Dim iReg As Integer = Ui.Run(Function() New cl_Comissoes().Comissoes_Empresa_Gravar(0, 1, iProp, 250, "FIN01"))
        Dim f = DirectCast(Menu(Function(m) m.ExtratoDeContaDeFinanceirasToolStripMenuItem), frmContasCorrentes)
        Dim sAberta = Ui.Run(Function()
                                 f.tb_Codigo.Text = "FIN01"
                                 Assert.True(f.ValidateChildren())
                                 Dim dt = DirectCast(f.Grelha.DataSource, DataTable)
                                 ' The grid row is found by Reg_Id, so other FIN01 movements left
                                 ' by earlier tests don't matter.
                                 Ui.DuploClique(f.Grelha, dt.Rows.IndexOf(dt.Select("Reg_Id = " & iReg).Single()))
                                 ' The double click must leave exactly one frmProcesso among the
                                 ' children of the form's myParent, and its tb_numero shows the
                                 ' proposal opened.
                                 Return f.myParent.MdiChildren.OfType(Of frmProcesso)().Single().tb_numero.Text
                             End Function)
        Assert.Equal(CStr(iProp), sAberta)
    End Sub

    <Fact>
    Public Sub Rec_RecriaAsComissoesDasFinanceirasEmFalta()
        ' Two proposals of the same day, one of type AUT and one of type PES, both created without
        ' a lender commission entry.
        Dim iProp = Proposta("PVD", "VD", "", "", "AUT", "2019-05-10")
        Dim iPes = Proposta("PVD", "VD", "", "", "PES", "2019-05-10")
        Dim f = DirectCast(Menu(Function(m) m.RecToolStripMenuItem), frmRec)
        Ui.Run(Sub() f.Button1.PerformClick())
        Assert.Equal("Acabou", Ui.UltimaMensagem())

        Dim iReg As Integer = Programa.Valor("SELECT comissaoFinanceira_reg FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & iProp)
        Dim mov = Programa.Consulta("SELECT Valor, Sentido, CodFinac, Processo, Sector_Id FROM isi_ccfinanceiras WHERE Reg_Id = " & iReg).Rows(0)
        Assert.Equal(250D, CDec(mov("Valor")))
        Assert.Equal("FIN01", mov("CodFinac"))
        Assert.Equal(iProp, CInt(mov("Processo")))
        ' Personal credit has no lender commission; a second run finds nothing left to do.
        Assert.True(IsDBNull(Programa.Valor("SELECT comissaoFinanceira_reg FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & iPes)))
        Ui.Run(Sub() f.Button1.PerformClick())
        Assert.Equal(1, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_ccfinanceiras WHERE Processo IN (" & iProp & ", " & iPes & ")")))
    End Sub

    <Fact>
    Public Sub CodigoDesconhecido_ERecusado()
        Dim f = DirectCast(Menu(Function(m) m.ComissõesDeAgenteToolStripMenuItem1), frmProcComissoes)
        Ui.Run(Sub()
                   f.tb_Codigo.Text = "NAOEXISTE"
                   Assert.False(f.ValidateChildren())
                   Assert.Equal("", f.lb_Nome.Text)
               End Sub)
        Dim c = DirectCast(Menu(Function(m) m.ExtratoDeContaDeFinanceirasToolStripMenuItem), frmContasCorrentes)
        Ui.Run(Sub()
                   c.tb_Codigo.Text = "NAOEXISTE"
                   Assert.False(c.ValidateChildren())
                   ' On the account form the grid also stays hidden; the last message shown is the
                   ' lender one.
                   Assert.False(c.Grelha.Visible)
               End Sub)
        Assert.Equal("A financeira não existe !", Ui.UltimaMensagem())
    End Sub

End Class
