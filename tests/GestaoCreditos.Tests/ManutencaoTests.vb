Imports System.Reflection

''' <summary>
''' The maintenance jobs (Ficheiros and Configuração menus), each opened from FrmMain's menu and
''' driven through its own form: codes are typed and focus moves on (the Tab the program sends),
''' so each box's Validating runs as it does for a user.
''' </summary>
<Collection("Programa")>
Public Class ManutencaoTests
    Implements IDisposable

    Private ReadOnly myMain As FrmMain

    ''' <summary>
    ''' Taking the shared Programa fixture means the test SQL Server is running and the login is
    ''' done before any test builds its form. xUnit creates a new instance of this class for each
    ''' test, so every test gets its own FrmMain.
    ''' </summary>
    Public Sub New(p As Programa)
        myMain = Ui.AbreMain()
    End Sub

    ''' <summary>
    ''' Dispose runs after each test. Closing the main window here stops forms from one test staying
    ''' open into the next, since Vigia and the Dialogos queue serve the whole process.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub() myMain.Close())
    End Sub

    ''' <summary>
    ''' Clicks the menu item and picks the form from myMain's MdiChildren, so the item must open its
    ''' form as an MDI child of this window. If no child of type T is there, Last throws inside
    ''' Ui.Run, and that exception reaches the test.
    ''' </summary>
    Private Function Abre(Of T As Form)(ByVal item As Func(Of FrmMain, ToolStripItem)) As T
        Return Ui.Run(Function()
                          item(myMain).PerformClick()
                          Return myMain.MdiChildren.OfType(Of T)().Last()
                      End Function)
    End Function

    ''' <summary>Types into the box and moves focus on, so the box's Validating runs (a refusal keeps the
    ''' box as the form's ActiveControl).</summary>
    Private Shared Sub Escreve(ByVal caixa As Control, ByVal sTexto As String, ByVal proximo As Control)
        ' All three steps run in one UI call. The box gets focus first so that moving focus to
        ' proximo is a real exit from it. Without that first Focus, setting Text and focusing
        ' proximo would not raise the box's Validating.
        Ui.Run(Sub()
                   caixa.Focus()
                   caixa.Text = sTexto
                   proximo.Focus()
               End Sub)
    End Sub

    ''' <summary>Raises a control's event as the control itself does (OnKeyDown, OnClick...).</summary>
    Private Shared Sub Levanta(ByVal c As Control, ByVal sMetodo As String, ByVal e As EventArgs)
        ' The method is found by name and by the runtime type of e, so a KeyEventArgs selects
        ' OnKeyDown(KeyEventArgs). If no match exists, GetMethod returns Nothing and the Invoke
        ' call throws, which Ui.Run passes on to the test.
        Ui.Run(Sub() c.GetType().GetMethod(sMetodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e}))
    End Sub

    Private Shared Sub Executa(ByVal sSql As String)
        ' The SQL text is the failure message, so a rejected statement names itself in the test
        ' output.
        Assert.True(Ui.Run(Function() New AcessoDados().ExecutaSql(sSql)), sSql)
    End Sub

    Private Shared Function Conta(ByVal sSql As String) As Integer
        ' The argument is everything after FROM. For example, Conta("isi_agente WHERE CodAgente =
        ' N'A92'") runs SELECT COUNT(*) FROM isi_agente WHERE CodAgente = N'A92'.
        Return CInt(Programa.Valor("SELECT COUNT(*) FROM " & sSql))
    End Function

    ''' <summary>
    ''' Takes the same lock Vigia uses to add texts. After clearing, UltimaMensagem returns "" until
    ''' a new message box appears, so a later check sees only messages raised after this point.
    ''' </summary>
    Private Shared Sub LimpaMensagens()
        SyncLock Ui.Mensagens
            Ui.Mensagens.Clear()
        End SyncLock
    End Sub

    <Fact>
    Public Sub Proponentes_CriaComFraudeAlteraEApaga()
        Dim f = Abre(Of FrmProponentes)(Function(m) m.PropornentesToolStripMenuItem)
        ' The NIF is not yet in isi_entidades, and the test goes on filling it as a new proponent.
        Escreve(f.Tb_Codigo, "210000007", f.tb_Nome)
        Ui.Run(Sub()
                   f.tb_Nome.Text = "Ana Proponente"
                   f.cbFraude.Checked = True
                   f.TabControl.SelectedIndex = 1
               End Sub)
        ' Leaving the IBAN goes on to the professional tab.
        Escreve(f.tb_Iban, "PT50000000000000000000000", f.dt_DataCriacaoContaBancaria)
        Assert.Equal(2, Ui.Run(Function() f.TabControl.SelectedIndex))
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
        Assert.Equal("Ana Proponente", Programa.Valor("SELECT Nome FROM isi_entidades WHERE NIF = N'210000007'"))
        ' The fraud row records who reported it: the session's LicenciadoA, the value
        ' Programa.Entra waited for before logging in.
        Assert.Equal(mySession.LicenciadoA, Programa.Valor("SELECT QuemReportou FROM isi_Fraude WHERE NIF = N'210000007'"))

        ' Read back: the fraud report is told, and the fields are filled.
        LimpaMensagens()
        ' Typing the same NIF again reads the saved proponent back. Because the messages were just
        ' cleared, the fraud warning checked next can only come from this read.
        Escreve(f.Tb_Codigo, "210000007", f.tb_Nome)
        Assert.Contains("reportado como fraude", Ui.UltimaMensagem())
        Assert.Equal("Ana Proponente", Ui.Run(Function() f.tb_Nome.Text))
        Ui.Run(Sub()
                   f.tb_Nome.Text = "Ana Alterada"
                   f.cbFraude.Checked = False
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("Ana Alterada", Programa.Valor("SELECT Nome FROM isi_entidades WHERE NIF = N'210000007'"))
        ' Unchecking cbFraude and confirming removes the proponent's isi_Fraude row, not only the
        ' flag on the form.
        Assert.Equal(0, Conta("isi_Fraude WHERE NIF = N'210000007'"))

        ' The record is loaded again before Anular, so the delete acts on a loaded proponent.
        Escreve(f.Tb_Codigo, "210000007", f.tb_Nome)
        Ui.Run(Sub() f.btAnular.PerformClick())
        Assert.Equal(0, Conta("isi_entidades WHERE NIF = N'210000007'"))
    End Sub

    <Fact>
    Public Sub Proponentes_RecusaApagarComPropostasNifInvalidoECodigoPostalDesconhecido()
        ' Only NIF, Nome and Profissao are given, so every other column takes its default. This is
        ' the blank-fields case the form must read and save back.
        Executa("INSERT INTO isi_entidades (NIF, Nome, Profissao) VALUES (N'210000015', N'Com Proposta', N'Mecânico')")
        ' A process that points at this NIF is what makes the later delete refused.
        Executa("INSERT INTO isi_processo (Sector_Id, NumeroProcesso, Nif) VALUES (1, 9101, N'210000015')")
        Dim f = Abre(Of FrmProponentes)(Function(m) m.PropornentesToolStripMenuItem)
        Escreve(f.Tb_Codigo, "210000015", f.tb_Nome)
        ' Its blank lists and amounts are read and saved without losing the fields after them.
        Assert.Equal("Mecânico", Ui.Run(Function() f.tb_Profissao.Text))
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
        Assert.Equal("Mecânico", Programa.Valor("SELECT Profissao FROM isi_entidades WHERE NIF = N'210000015'"))
        ' CDbl throws on a DBNull, so this also checks that Vencimento was saved as a number (0)
        ' and not left null.
        Assert.Equal(0, CDbl(Programa.Valor("SELECT Vencimento FROM isi_entidades WHERE NIF = N'210000015'")))
        Escreve(f.Tb_Codigo, "210000015", f.tb_Nome)
        Ui.Run(Sub() f.btAnular.PerformClick())
        ' Vigia answers this message box with Yes by default. The text is compared exactly,
        ' including its spelling and spacing.
        Assert.Equal("Não é possivel apagar o preponente porque tem processos !", Ui.UltimaMensagem())
        Assert.Equal(1, Conta("isi_entidades WHERE NIF = N'210000015'"))

        ' The refusals of its proposals, listed from the picture beside the NIF.
        Executa("INSERT INTO isi_pedidos (Sector_Id, NumeroProcesso, CodFinanceira, MotRecusa, Resultado) VALUES (1, 9101, N'FIN01', N'Taxa de esforço', 0)")
        Dim sRecusa As String = Nothing
        ' The action must be queued before the click: Vigia hands the next modal window to it.
        ' OnClick blocks while that window is shown, so sRecusa is already set when Levanta
        ' returns.
        Ui.Dialogos.Enqueue(Sub(d)
                                sRecusa = DirectCast(DirectCast(d, FrmGrelha).Grid.DataSource, DataTable).Rows(0)("Motivo Recusa").ToString
                                d.Close()
                            End Sub)
        Levanta(f.PictureBox1, "OnClick", EventArgs.Empty)
        Assert.Equal("Taxa de esforço", sRecusa)

        ' An invalid NIF refused by the user keeps the focus in the box.
        Ui.Run(Sub() f.btCancelar.PerformClick())
        ' This No answers the invalid-NIF message box. The test then expects the refusal to cancel
        ' the focus move.
        Ui.Respostas.Enqueue(DialogResult.No)
        Escreve(f.Tb_Codigo, "210000016", f.tb_Nome)
        Assert.StartsWith("Número de contribuinte inválido!", Ui.UltimaMensagem())
        ' When Validating cancels, focus cannot leave the box, so it stays the form's
        ' ActiveControl.
        Assert.Same(f.Tb_Codigo, Ui.Run(Function() f.ActiveControl))

        ' An unknown postal code keeps the focus; Ctrl+F there opens the postal codes.
        Escreve(f.Tb_Codigo, "210000023", f.tb_Nome)
        ' The postal code is expected not to exist in the fresh database, so validation keeps
        ' focus in the box.
        Escreve(f.Tb_CodigoPostal, "9999-999", f.tb_Telefone)
        Assert.Same(f.Tb_CodigoPostal, Ui.Run(Function() f.ActiveControl))
        ' Keys.Control Or Keys.F builds the KeyData a real Ctrl+F produces.
        Levanta(f.Tb_CodigoPostal, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.F))
        Assert.NotEmpty(Ui.Run(Function() myMain.MdiChildren.OfType(Of frmCodPostal)().ToList()))
    End Sub

    <Fact>
    Public Sub GeracaoDeSenha_ChaveDeUmaHoraAbreOProponenteVip()
        Executa("INSERT INTO isi_entidades (NIF, Nome, ClienteVip) VALUES (N'210000031', N'Cliente Vip', 1)")
        ' mySession is shared by every test in the collection. The level is saved here and
        ' restored in Finally, so a failing assert cannot leave later tests running at level 0.
        Dim iNivel As Integer = mySession.User_Nivel
        Try
            mySession.User_Nivel = 0
            Dim f = Abre(Of FrmProponentes)(Function(m) m.PropornentesToolStripMenuItem)
            Escreve(f.Tb_Codigo, "210000031", f.tb_Nome)
            ' At level 0 a ClienteVip proponent is refused, and its name is not loaded.
            Assert.Equal("Não tem acesso este proponente!", Ui.UltimaMensagem())
            Assert.Equal("", Ui.Run(Function() f.tb_Nome.Text))

            Dim k = Abre(Of FrmGeraKey)(Function(m) m.GeraçãoDeSenhaToolStripMenuItem)
            Escreve(k.tb_Codigo, "210000031", k.Button1)
            Assert.Equal("Cliente Vip", Ui.Run(Function() k.tb_Nome.Text))
            Ui.Run(Sub() k.Button1.PerformClick())
            Assert.StartsWith("Acesso autorizado até as ", Ui.UltimaMensagem())
            ' The stored authorization time is expected about one hour ahead. The one-minute
            ' margin on each side absorbs the time the test itself takes: a key made at 10:00
            ' stores about 11:00, and the check accepts 10:59 to 11:01 when measured.
            Assert.InRange(CDate(Programa.Valor("SELECT Autorizado FROM velvovo_Autorizacoes WHERE Nif = N'210000031'")),
                           Now.AddMinutes(59), Now.AddMinutes(61))

            ' After the key is generated, the same level-0 session can now open the proponent.
            Escreve(f.Tb_Codigo, "210000031", f.tb_Nome)
            Assert.Equal("Cliente Vip", Ui.Run(Function() f.tb_Nome.Text))
        Finally
            mySession.User_Nivel = iNivel
        End Try
    End Sub

    <Fact>
    Public Sub PontosDeVenda_FichaObjectivosEArquivoDigital()
        ' The sales person is inserted first so that validating tb_Comercial can find it and fill
        ' Descricao_Comercial.
        Executa("INSERT INTO isi_vendedor (CodVen, NomeVendedor, Inactivo) VALUES (N'V91', N'Vendedor Teste', 0)")
        Dim f = Abre(Of FrmAgentes)(Function(m) m.Menu_Agentes)
        Escreve(f.tb_Codigo, "A91", f.tb_Nome)
        Ui.Run(Sub()
                   f.tb_Nome.Text = "Ponto Teste"
                   f.tb_Percentagem.Text = "5"
               End Sub)
        Escreve(f.tb_Nif, "510000002", f.tb_Morada)
        Escreve(f.tb_Comercial, "V91", f.tb_Morada)
        Assert.Equal("Vendedor Teste", Ui.Run(Function() f.Descricao_Comercial.Text))
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
        Assert.Equal("V91", Programa.Valor("SELECT CodVen FROM isi_agente WHERE CodAgente = N'A91'"))

        ' Objectives: a year's value spread over the months, shown for the year chosen.
        Escreve(f.tb_Codigo, "A91", f.tb_Nome)
        Ui.Run(Sub()
                   f.TabControl.SelectedTab = f.TabPageAdv1
                   f.cb_meses.SelectedIndex = 0
                   f.tb_Valor.Text = "1200"
                   f.bt_AddObjectivos.PerformClick()
               End Sub)
        ' A single 1200 entered for the first month is stored for the current year. The expected
        ' result is rows summing to 1200, which the grid shows as twelve records.
        Assert.Equal(1200, CDbl(Programa.Valor("SELECT SUM(Valor) FROM isi_objectivos WHERE Tipo = 2 AND Codigo = N'A91' AND Ano = " & Now.Year)))
        Assert.Equal(12, Ui.Run(Function() f.grid_Objectivos.Table.Records.Count))
        Ui.Run(Sub() f.cb_MostraAno.SelectedIndex = 1)
        ' With the other year chosen in cb_MostraAno, the grid shows none of those rows.
        Assert.Equal(0, Ui.Run(Function() f.grid_Objectivos.Table.Records.Count))
        ' Saved and cleared, the form waits for a point of sale before taking objectives.
        Ui.Run(Sub()
                   ' After Confirmar the code is cleared. Adding objectives then must store
                   ' nothing, which the next check confirms by counting rows with an empty Codigo.
                   f.BtConfirmar.PerformClick()
                   f.tb_Valor.Text = "600"
                   f.bt_AddObjectivos.PerformClick()
               End Sub)
        Assert.Equal(0, Conta("isi_objectivos WHERE Codigo = N''"))
        ' The point of sale is loaded again so the archive opens for A91.
        Escreve(f.tb_Codigo, "A91", f.tb_Nome)

        ' Attachments: the digital archive of "PV" & code.
        Levanta(f.pb_Anexar, "OnClick", EventArgs.Empty)
        ' Levanta came back, so the archive window is not modal. It is looked up in
        ' Application.OpenForms, and the last one is taken.
        Dim a = Ui.Run(Function() Application.OpenForms.OfType(Of frmArquivoDigital)().Last())
        Dim sFicheiro = IO.Path.Combine(IO.Path.GetTempPath(), "contrato-a91.txt")
        IO.File.WriteAllText(sFicheiro, "contrato")
        ' Queued before Adicionar so the file dialog it opens receives this path. That dialog
        ' starts in the desktop folder, which Programa points at its temporary folder.
        Ui.EscolheFicheiro(sFicheiro)
        Ui.Run(Sub() a.btAdicionar.PerformClick())
        ' The archive keys the file by "PV" plus the point-of-sale code, so A91 is stored as
        ' PVA91, with only the file name kept.
        Assert.Equal("contrato-a91.txt", Programa.Valor("SELECT Ficheiro FROM isi_ArquivoDigital WHERE PontoVenda = N'PVA91'"))
        Assert.Equal(1, Ui.Run(Function() a.Grelha.Table.Records.Count))
        Dim iId = CInt(Programa.Valor("SELECT Id FROM isi_ArquivoDigital WHERE PontoVenda = N'PVA91'"))
        Ui.Run(Sub() a.btAbrir.PerformClick())
        ' Abrir writes the stored content to the temp folder as Id & "_" & name. With Id 5, for
        ' example, the file is 5_contrato-a91.txt.
        Assert.Equal("contrato", IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath(), iId & "_contrato-a91.txt")))
        Ui.Run(Sub() a.btRemover.PerformClick())
        Assert.Equal(0, Conta("isi_ArquivoDigital WHERE PontoVenda = N'PVA91'"))
    End Sub

    <Fact>
    Public Sub PontosDeVenda_NifErradoTeclasDoComercialEApagarComPropostas()
        Executa("INSERT INTO isi_agente (CodAgente, Nome) VALUES (N'A92', N'Com Propostas')")
        ' The process linked through CodAgente is what blocks deleting the agent.
        Executa("INSERT INTO isi_processo (Sector_Id, NumeroProcesso, CodAgente) VALUES (1, 9201, N'A92')")
        Dim f = Abre(Of FrmAgentes)(Function(m) m.Menu_Agentes)
        Escreve(f.tb_Codigo, "A92", f.tb_Nome)
        Ui.Run(Sub() f.btAnular.PerformClick())
        Assert.Equal("Não é possivel apagar o agente. Existem processos deste agente!", Ui.UltimaMensagem())
        Assert.Equal(1, Conta("isi_agente WHERE CodAgente = N'A92'"))

        ' This NIF is expected to fail the check. The message box takes the default Yes, and focus
        ' is still expected to stay in tb_Nif.
        Escreve(f.tb_Nif, "510000003", f.tb_Morada)
        Assert.Equal("o NIF está incorrecto !", Ui.UltimaMensagem())
        Assert.Same(f.tb_Nif, Ui.Run(Function() f.ActiveControl))

        ' Ctrl+F opens the sales staff, Ctrl+L their list, as in the other code boxes.
        Levanta(f.tb_Comercial, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.F))
        Assert.NotEmpty(Ui.Run(Function() myMain.MdiChildren.OfType(Of FrmComerciais)().ToList()))
        ' The sales person must exist before the list opens, because the queued pick searches the
        ' list's rows for V92.
        Executa("INSERT INTO isi_vendedor (CodVen, NomeVendedor, Inactivo) VALUES (N'V92', N'Vendedor Lista', 0)")
        ' Queued before Ctrl+L so the modal FrmGrelha it opens is handled: the row whose first
        ' column is V92 is double-clicked, which writes the code back into tb_Comercial.
        Ui.EscolheNaLista("V92")
        Levanta(f.tb_Comercial, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.L))
        Assert.Equal("V92", Ui.Run(Function() f.tb_Comercial.Text))
    End Sub

    <Fact>
    Public Sub Angariadores_CriaEscolheNaListaAlteraEApaga()
        Dim f = Abre(Of frmAngariadores)(Function(m) m.AngariadoresToolStripMenuItem)
        Escreve(f.tb_Codigo, "AN1", f.tb_Nome)
        Ui.Run(Sub()
                   f.tb_Nome.Text = "Angariador Um"
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("Angariador Um", Programa.Valor("SELECT Angariador_Nome FROM velvovo_Angariador WHERE Angariador_Id = N'AN1'"))

        ' Queued before bt_Lista so the pick window it opens chooses AN1.
        Ui.EscolheNaLista("AN1")
        ' After the pick, focus moves to tb_Nome, the same last step Escreve takes, before the
        ' loaded name is checked.
        Ui.Run(Sub()
                   f.bt_Lista.PerformClick()
                   f.tb_Nome.Focus()
               End Sub)
        Assert.Equal("Angariador Um", Ui.Run(Function() f.tb_Nome.Text))
        Ui.Run(Sub()
                   f.tb_Nome.Text = "Angariador Alterado"
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("Angariador Alterado", Programa.Valor("SELECT Angariador_Nome FROM velvovo_Angariador WHERE Angariador_Id = N'AN1'"))

        Escreve(f.tb_Codigo, "AN1", f.tb_Nome)
        Ui.Run(Sub() f.btAnular.PerformClick())
        Assert.Equal(0, Conta("velvovo_Angariador WHERE Angariador_Id = N'AN1'"))
    End Sub

    <Fact>
    Public Sub CodigosPostais_CriaERecusaApagarEmUso()
        Dim f = Abre(Of frmCodPostal)(Function(m) m.menu_CódigosPostais)
        Escreve(f.tb_Codigo, "1000-001", f.tb_Nome)
        Ui.Run(Sub()
                   f.tb_Nome.Text = "Lisboa"
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("Lisboa", Programa.Valor("SELECT Descricao FROM isi_codpostal WHERE CodPostal = N'1000-001'"))

        ' A proponent using the postal code is what makes the delete refused.
        Executa("INSERT INTO isi_entidades (NIF, Nome, CodPostal) VALUES (N'210000040', N'Em Lisboa', N'1000-001')")
        Escreve(f.tb_Codigo, "1000-001", f.tb_Nome)
        Ui.Run(Sub() f.btAnular.PerformClick())
        Assert.StartsWith("Existem proponentes com este código postal!", Ui.UltimaMensagem())
        Assert.Equal(1, Conta("isi_codpostal WHERE CodPostal = N'1000-001'"))

        Executa("DELETE FROM isi_entidades WHERE NIF = N'210000040'")
        ' Anular runs again without reloading. The code loaded before the refusal is still on the
        ' form, and with no proponent left it is now deleted.
        Ui.Run(Sub() f.btAnular.PerformClick())
        Assert.Equal(0, Conta("isi_codpostal WHERE CodPostal = N'1000-001'"))
    End Sub

    <Fact>
    Public Sub Sectores_CriaERecusaApagarComPropostas()
        Dim f = Abre(Of frmSector)(Function(m) m.SectorToolStripMenuItem)
        ' Codes such as 97, AN1 and u91 differ between tests because all of them share one
        ' database for the whole collection, and not every test deletes its rows.
        Escreve(f.tb_Codigo, "97", f.tb_Nome)
        Ui.Run(Sub()
                   f.tb_Nome.Text = "Sector Teste"
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("Sector Teste", Programa.Valor("SELECT Sector_Nome FROM isi_Sectores WHERE Sector_Id = 97"))

        Executa("INSERT INTO isi_processo (Sector_Id, NumeroProcesso) VALUES (97, 1)")
        Escreve(f.tb_Codigo, "97", f.tb_Nome)
        Ui.Run(Sub() f.btAnular.PerformClick())
        Assert.StartsWith("Existem processos neste sector!", Ui.UltimaMensagem())
        Assert.Equal(1, Conta("isi_Sectores WHERE Sector_Id = 97"))
    End Sub

    <Fact>
    Public Sub Utilizadores_CriaComSectoresEApaga()
        Dim f = Abre(Of frmUtilizadores)(Function(m) m.UtilizadoresToolStripMenuItem)
        Escreve(f.tb_Codigo, "u91", f.tb_Nome)
        Ui.Run(Sub()
                   f.tb_Nome.Text = "Utilizador Teste"
                   f.tb_password.Text = "segredo"
                   f.cb_Nivel.SelectedIndex = 1
                   ' Setting Acesso on the first row of the grid's table grants that sector. The
                   ' saved check expects Sector_Id 1 for it.
                   DirectCast(f.DataGrid.DataSource, DataTable).Rows(0)("Acesso") = True
                   f.BtConfirmar.PerformClick()
               End Sub)
        Dim dt = Programa.Consulta("SELECT Nome, Nivel, palavrapasse FROM isi_utilizadores WHERE CodigoUtil = N'u91'")
        Assert.Equal("Utilizador Teste", dt.Rows(0)("Nome"))
        Assert.Equal(1, CInt(dt.Rows(0)("Nivel")))
        ' The stored password is encrypted; decrypting it with cl_Geral must give back the text
        ' typed in tb_password.
        Assert.Equal("segredo", New cl_Geral().Desencripta(dt.Rows(0)("palavrapasse").ToString))
        Assert.Equal(1, Conta("isi_Utilizador_Sector WHERE CodigoUtil = N'u91' AND Sector_Id = 1"))

        Escreve(f.tb_Codigo, "u91", f.tb_Nome)
        Assert.True(Ui.Run(Function() CBool(DirectCast(f.DataGrid.DataSource, DataTable).Rows(0)("Acesso"))))
        Ui.Run(Sub() f.btAnular.PerformClick())
        Assert.Equal(0, Conta("isi_utilizadores WHERE CodigoUtil = N'u91'"))
        ' Deleting the user also removes its isi_Utilizador_Sector rows.
        Assert.Equal(0, Conta("isi_Utilizador_Sector WHERE CodigoUtil = N'u91'"))
    End Sub

    <Fact>
    Public Sub Utilizadores_AlteradoGuardaNomeNivelESectores()
        ' The password is encrypted with the same cl_Geral.Encripta the program uses, so the form
        ' reads this row as one it saved itself.
        Executa("INSERT INTO isi_utilizadores (CodigoUtil, Nome, Nivel, palavrapasse) VALUES (N'u92', N'Antes', 2, N'" & New cl_Geral().Encripta("segredo") & "')")
        Dim f = Abre(Of frmUtilizadores)(Function(m) m.UtilizadoresToolStripMenuItem)
        Escreve(f.tb_Codigo, "u92", f.tb_Nome)
        ' The stored level is shown; the name and a sector are changed, the level kept.
        Assert.Equal(2, Ui.Run(Function() CInt(f.cb_Nivel.SelectedValue)))
        Ui.Run(Sub()
                   f.tb_Nome.Text = "Depois"
                   DirectCast(f.DataGrid.DataSource, DataTable).Rows(0)("Acesso") = True
                   f.BtConfirmar.PerformClick()
               End Sub)
        Dim dt = Programa.Consulta("SELECT Nome, Nivel FROM isi_utilizadores WHERE CodigoUtil = N'u92'")
        Assert.Equal("Depois", dt.Rows(0)("Nome"))
        ' Only the name and a sector were changed, so the level saved must stay at 2.
        Assert.Equal(2, CInt(dt.Rows(0)("Nivel")))
        Assert.Equal(1, Conta("isi_Utilizador_Sector WHERE CodigoUtil = N'u92' AND Sector_Id = 1"))
        Escreve(f.tb_Codigo, "u92", f.tb_Nome)
        Assert.Equal("Depois", Ui.Run(Function() f.tb_Nome.Text))
        Assert.Equal(2, Ui.Run(Function() CInt(f.cb_Nivel.SelectedValue)))
        Assert.True(Ui.Run(Function() CBool(DirectCast(f.DataGrid.DataSource, DataTable).Rows(0)("Acesso"))))
        Ui.Run(Sub() f.btAnular.PerformClick())
    End Sub

    <Fact>
    Public Sub TiposDeProcesso_CriaEApaga()
        Dim f = Abre(Of FrmTipoProcesso)(Function(m) m.TipoDeProcessoToolStripMenuItem)
        Escreve(f.tb_Codigo, "TP9", f.tb_Nome)
        Ui.Run(Sub()
                   f.tb_Nome.Text = "Tipo Teste"
                   f.cb_ProcessoAuto.Checked = True
                   f.BtConfirmar.PerformClick()
               End Sub)
        ' cb_ProcessoAuto is stored in the Automovel column.
        Assert.True(CBool(Programa.Valor("SELECT Automovel FROM isi_tipoProcesso WHERE TipoProcesso = N'TP9'")))
        Escreve(f.tb_Codigo, "TP9", f.tb_Nome)
        Ui.Run(Sub() f.btAnular.PerformClick())
        Assert.Equal(0, Conta("isi_tipoProcesso WHERE TipoProcesso = N'TP9'"))
    End Sub

    <Fact>
    Public Sub TiposDeFinanciamento_CriaEApaga()
        Dim f = Abre(Of FrmTipoFinanciamento)(Function(m) m.TipoDeFinanciamentoToolStripMenuItem)
        Escreve(f.tb_Codigo, "TF9", f.tb_Nome)
        Ui.Run(Sub()
                   f.tb_Nome.Text = "Financiamento Teste"
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal("Financiamento Teste", Programa.Valor("SELECT Descricao FROM isi_tipoFinanciamento WHERE TipoFinac = N'TF9'"))
        Escreve(f.tb_Codigo, "TF9", f.tb_Nome)
        Ui.Run(Sub() f.btAnular.PerformClick())
        Assert.Equal(0, Conta("isi_tipoFinanciamento WHERE TipoFinac = N'TF9'"))
    End Sub

End Class
