''' <summary>
''' Configuração › Financeiras, Comerciais, Controle de Acessos, Configurações; Processamento › ATR;
''' Ajuda: each form opened from FrmMain's menu and driven through its own controls.
''' </summary>
<Collection("Programa")>
Public Class ConfiguracaoTests

    Private ReadOnly myPrograma As Programa

    Public Sub New(ByVal oPrograma As Programa)
        myPrograma = oPrograma
    End Sub

    ''' <summary>Clicks the menu item of a new FrmMain and returns the window it opened.</summary>
    Private Shared Function Abre(Of T As Form)(ByVal item As Func(Of FrmMain, ToolStripMenuItem)) As T
        ' Unlike Menu in ComissoesTests, the FrmMain is not kept. The form is taken from
        ' Application.OpenForms rather than ActiveMdiChild, and Last takes the latest entry when
        ' earlier calls left other T windows open.
        Return Ui.Run(Function()
                          Dim m As New FrmMain()
                          m.Show()
                          item(m).PerformClick()
                          Return Application.OpenForms.OfType(Of T)().Last()
                      End Function)
    End Function

    ''' <summary>Types into a box and tabs out of it, so its Validating runs.</summary>
    Private Shared Sub Escreve(ByVal caixa As Control, ByVal sTexto As String)
        ' Focus comes first, then the text, then SelectNextControl moves focus onward, so the
        ' box's Validating runs on the new text. The window must already be shown for Focus to
        ' take.
        caixa.Focus()
        caixa.Text = sTexto
        caixa.FindForm().SelectNextControl(caixa, True, True, True, True)
    End Sub

    Private Shared Sub Executa(ByVal sSql As String)
        Assert.True(Ui.Run(Function() New AcessoDados().ExecutaSql(sSql)))
    End Sub

    Private Shared Function Conta(ByVal sSql As String) As Integer
        ' CInt of the scalar, meant for COUNT queries.
        Return CInt(Programa.Valor(sSql))
    End Function

    <Fact>
    Public Sub Financeiras_CriaAlteraEApagaComObjectivos()
        Dim f = Abre(Of FrmFinanceiras)(Function(m) m.FinanceirasToolStripMenuItem)
        Ui.Run(Sub()
                   ' The code goes through Escreve so that its Validating runs; the name only
                   ' needs its text before BtConfirmar saves the new financeira.
                   Escreve(f.tb_Codigo, "FT1")
                   f.tb_Nome.Text = "Financeira de Teste"
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("Financeira de Teste", Programa.Valor("SELECT Nome FROM isi_financeiras WHERE CodFinanceira = 'FT1'"))

        ' Read back, changed, and given 1200 for the whole year: 100 a month.
        Ui.Run(Sub()
                   Escreve(f.tb_Codigo, "FT1")
                   Assert.Equal("Financeira de Teste", f.tb_Nome.Text)
                   f.tb_Nome.Text = "Financeira Alterada"
                   f.cb_Inactiva.Checked = True
                   ' Month index 0 spreads the value over the year: 1200 becomes 12 grid rows of
                   ' 100, saved as 12 isi_objectivos rows of Tipo 0.
                   f.cb_meses.SelectedIndex = 0
                   f.tb_Valor.Text = "1200"
                   f.bt_AddObjectivos.PerformClick()
                   Assert.Equal(12, DirectCast(f.grid_Objectivos.DataSource, DataTable).Rows.Count)
                   f.BtConfirmar.PerformClick()
               End Sub)
        Dim ano = Now.Year
        Assert.Equal(12, Conta("SELECT COUNT(*) FROM isi_objectivos WHERE Tipo = 0 AND Codigo = 'FT1' AND Ano = " & ano & " AND Valor = 100"))
        ' Inactiva comes back as Boolean True from the checked box.
        Assert.Equal(True, Programa.Valor("SELECT Inactiva FROM isi_financeiras WHERE CodFinanceira = 'FT1'"))
        Assert.Equal("Financeira Alterada", Programa.Valor("SELECT Nome FROM isi_financeiras WHERE CodFinanceira = 'FT1'"))

        Ui.Run(Sub()
                   Escreve(f.tb_Codigo, "FT1")
                   ' Anular removes the financeira and, as the two counts check, its objectives
                   ' too.
                   f.btAnular.PerformClick()
               End Sub)
        Assert.Equal(0, Conta("SELECT COUNT(*) FROM isi_financeiras WHERE CodFinanceira = 'FT1'"))
        Assert.Equal(0, Conta("SELECT COUNT(*) FROM isi_objectivos WHERE Tipo = 0 AND Codigo = 'FT1'"))
    End Sub

    <Fact>
    Public Sub Financeiras_ObjectivosPedemFichaGravadaEValor()
        Dim f = Abre(Of FrmFinanceiras)(Function(m) m.FinanceirasToolStripMenuItem)
        Ui.Run(Sub()
                   ' FT2 is not saved, so objectives are refused until the record exists.
                   Escreve(f.tb_Codigo, "FT2")
                   f.tb_Valor.Text = "500"
                   f.bt_AddObjectivos.PerformClick()
               End Sub)
        Assert.Equal("Deve gravar primeiro a ficha, antes de definir objectivos", Ui.UltimaMensagem())

        Ui.Run(Sub()
                   Escreve(f.tb_Codigo, "FIN01")
                   ' FIN01 exists but no value is given; neither case writes objectives, as the
                   ' count below checks.
                   f.tb_Valor.Text = ""
                   f.bt_AddObjectivos.PerformClick()
               End Sub)
        Assert.Equal("Não foi indicado qualquer valor!", Ui.UltimaMensagem())
        Assert.Equal(0, Conta("SELECT COUNT(*) FROM isi_objectivos WHERE Codigo IN ('FT2', 'FIN01')"))
    End Sub

    <Fact>
    Public Sub Comerciais_CriaAlteraEApagaComObjectivoDeUmMes()
        Dim f = Abre(Of FrmComerciais)(Function(m) m.ComerciaisToolStripMenuItem)
        Ui.Run(Sub()
                   Escreve(f.tb_Codigo, "CT1")
                   f.tb_Nome.Text = "Comercial de Teste"
                   f.tb_Email.Text = "ct1@teste.pt"
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("ct1@teste.pt", Programa.Valor("SELECT eMail FROM isi_vendedor WHERE CodVen = 'CT1'"))
        ' Lista(False) lists CT1 while it is active; once it is made inactive, it is left out.
        Assert.Equal(1, Ui.Run(Function() New cl_Comerciais().Lista(False).Select("Código = 'CT1'").Length))

        ' March only; made inactive, the sales person leaves the list of active ones.
        Ui.Run(Sub()
                   Escreve(f.tb_Codigo, "CT1")
                   Assert.Equal("ct1@teste.pt", f.tb_Email.Text)
                   f.cb_Inactivo.Checked = True
                   ' Index 3 stores a single objective with Mes = 3, unlike index 0, which writes
                   ' all 12 months.
                   f.cb_meses.SelectedIndex = 3
                   f.tb_Valor.Text = "750"
                   f.bt_AddObjectivos.PerformClick()
                   f.BtConfirmar.PerformClick()
               End Sub)
        ' Converted with the invariant culture so the expected 750 does not depend on the
        ' machine's decimal separator.
        Assert.Equal(750D, Convert.ToDecimal(Programa.Valor("SELECT Valor FROM isi_objectivos WHERE Tipo = 1 AND Codigo = 'CT1' AND Mes = 3"), Globalization.CultureInfo.InvariantCulture))
        Assert.Equal(1, Conta("SELECT COUNT(*) FROM isi_objectivos WHERE Tipo = 1 AND Codigo = 'CT1'"))
        Assert.Equal(0, Ui.Run(Function() New cl_Comerciais().Lista(False).Select("Código = 'CT1'").Length))

        Ui.Run(Sub()
                   Escreve(f.tb_Codigo, "CT1")
                   ' Anular deletes the commercial together with its objectives.
                   f.btAnular.PerformClick()
               End Sub)
        Assert.Equal(0, Conta("SELECT COUNT(*) FROM isi_vendedor WHERE CodVen = 'CT1'"))
        Assert.Equal(0, Conta("SELECT COUNT(*) FROM isi_objectivos WHERE Codigo = 'CT1'"))
    End Sub

    <Fact>
    Public Sub ATR_GravaELeOCodigoDaProposta()
        ' A pedido of FIN01 and a proposal whose CodFinanceira holds the text LP-77; INSERT ...
        ' SELECT MAX(Reg_id) links the proposal to the pedido just added.
        Executa("INSERT INTO isi_pedidos (Sector_Id, NumeroProcesso, CodFinanceira, ValorAprovado) VALUES (1, 901, 'FIN01', 5000)")
        Executa("INSERT INTO isi_processo (Sector_Id, NumeroProcesso, Data, Estado, CodFinanceira, PedidoSeleccionado) " &
                "SELECT 1, 901, GETDATE(), 100, 'LP-77', MAX(Reg_id) FROM isi_pedidos")
        Dim f = Abre(Of frmATR)(Function(m) m.ATRToolStripMenuItem)
        Ui.Run(Sub()
                   ' The lender is typed first: its Validating fills Descricao_Financeira, which
                   ' shows Financeira for FIN01, and tb_Processo is typed after it.
                   Escreve(f.tb_Financeira, "FIN01")
                   Assert.Equal("Financeira", f.Descricao_Financeira.Text)
                   Escreve(f.tb_Processo, "LP-77")
                   f.tb_ATR.Text = "ATR-123"
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("ATR-123", Programa.Valor("SELECT codATR FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = 901"))

        Ui.Run(Sub()
                   Escreve(f.tb_Financeira, "FIN01")
                   Escreve(f.tb_Processo, "LP-77")
                   ' Typing both codes again loads the saved ATR into tb_ATR.
                   Assert.Equal("ATR-123", f.tb_ATR.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ATR_RecusaFinanceiraInexistenteEPropostaNaoEncontrada()
        Dim f = Abre(Of frmATR)(Function(m) m.ATRToolStripMenuItem)
        Ui.Run(Sub() Escreve(f.tb_Financeira, "NAOHA"))
        ' An unknown lender gives this message and leaves the description blank.
        Assert.Equal("A financeira não existe !", Ui.UltimaMensagem())
        Assert.Equal("", Ui.Run(Function() f.Descricao_Financeira.Text))

        Ui.Run(Sub()
                   Escreve(f.tb_Financeira, "FIN01")
                   Escreve(f.tb_Processo, "NAOHA")
                   f.tb_ATR.Text = "X"
                   f.BtConfirmar.PerformClick()
               End Sub)
        ' With a proposal code that is not found, saving fails with this message.
        Assert.Equal("Não foi possivel gravar codigo ATR !", Ui.UltimaMensagem())
    End Sub

    <Fact>
    Public Sub ConsultaLog_MostraALinhaEscrita()
        ' A new Guid in the text makes the action unique, so Assert.Single counts only the row
        ' this test wrote.
        Dim sAccao = "Teste do registo " & Guid.NewGuid().ToString("N")
        Ui.Run(Sub() Call New cl_Logs().Log_inserir(sAccao))
        Dim f = Abre(Of frmConsultaLog)(Function(m) m.ControleDeAcessosToolStripMenuItem)
        Dim linhas = Ui.Run(Function() DirectCast(f.gr_Grelha.DataSource, DataTable).Select("Accao = '" & sAccao & "'"))
        Assert.Single(linhas)
        ' The log shows the session user's name, not the code admin, and the day as yyyy/MM/dd
        ' text.
        Assert.Equal("Administrador", linhas(0)("Utilizador"))
        Assert.Equal(Now.ToString("yyyy/MM/dd"), linhas(0)("Data"))
    End Sub

    <Fact>
    Public Sub Configuracoes_GravaQuemRecebeOsEmailsDeAprovacao()
        Dim f = Abre(Of frmConfiguracoes)(Function(m) m.ConfiguraçõesToolStripMenuItem)
        Ui.Run(Sub()
                   ' Index 0 is saved as "1" under configuration key 2, and index 1 as "0".
                   f.cb_eMailAprovacao.SelectedIndex = 0
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("1", Ui.Run(Function() New cl_Configuracao().Ler(2)))

        Ui.Run(Sub()
                   f.cb_eMailAprovacao.SelectedIndex = 1
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("0", Ui.Run(Function() New cl_Configuracao().Ler(2)))

        ' Any stored value other than "1" means the first holder.
        Executa("UPDATE isi_Configuracao SET Valor = N'' WHERE Chave = 2")
        ' A new window reads the stored empty value back and shows the first holder's entry,
        ' Primeiro titular.
        f = Abre(Of frmConfiguracoes)(Function(m) m.ConfiguraçõesToolStripMenuItem)
        Assert.Equal("Primeiro titular", Ui.Run(Function() f.cb_eMailAprovacao.Text))
    End Sub

    <Fact>
    Public Sub Ajuda_MostraVersaoELicenca()
        ' About and Search both open frmAjuda; each is checked for version and licence, then
        ' closed through btSair.
        For Each item As Func(Of FrmMain, ToolStripMenuItem) In {Function(m As FrmMain) m.AboutToolStripMenuItem,
                                                                 Function(m As FrmMain) m.SearchToolStripMenuItem}
            Dim f = Abre(Of frmAjuda)(item)
            Ui.Run(Sub()
                       Assert.Equal(Versao(), f.lb_Versao.Text)
                       Assert.Equal("Licenciado a: " & mySession.LicenciadoA, f.lb_Licenciado.Text)
                       f.btSair.PerformClick()
                   End Sub)
        Next
    End Sub

End Class
