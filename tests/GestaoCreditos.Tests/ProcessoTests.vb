''' <summary>The proposal form (frmProcesso): open, new, load, validate, save, and its workflow.</summary>
<Collection("Programa")>
Public Class ProcessoTests
    Implements IDisposable

    ''' <summary>
    ''' The three NIFs are seeded once as entities. Titular has an e-mail address, so mail tests can
    ''' check the recipient.
    ''' </summary>
    Private Const Titular As String = "250000001"
    Private Const Titular2 As String = "250000002"
    Private Const Fiador As String = "250000003"
    ''' <summary>
    ''' Shared across instances, so the seed inserts run only for the first test of the run. The
    ''' rows are never deleted, and a second insert would fail on duplicate keys.
    ''' </summary>
    Private Shared myDados As Boolean
    ''' <summary>
    ''' Set by AbreProposta; stays Nothing in a test that never opens the form, which Dispose checks
    ''' for.
    ''' </summary>
    Private myMain As FrmMain
    ''' <summary>
    ''' Program folder, where the gc.db file is written to directly by ExecutaSqlite.
    ''' </summary>
    Private ReadOnly myPasta As String

    Public Sub New(ByVal oPrograma As Programa)
        myPasta = oPrograma.Pasta
        If myDados Then Exit Sub
        Executa("INSERT INTO isi_vendedor (CodVen, NomeVendedor, Inactivo, eMail) VALUES (N'V1', N'Comercial Um', 0, N'comercial@exemplo.pt')")
        Executa("INSERT INTO isi_agente (CodAgente, Nome, CodVen, Inactivo) VALUES (N'A1', N'Agente Um', N'V1', 0)")
        Executa("INSERT INTO velvovo_Angariador (Angariador_Id, Angariador_Nome) VALUES (N'AN1', N'Angariador Um')")
        Executa("INSERT INTO isi_entidades (NIF, Nome, Email) VALUES (N'" & Titular & "', N'Titular Um', N'titular@exemplo.pt'), (N'" & Titular2 & "', N'Titular Dois', NULL), (N'" & Fiador & "', N'Fiador Um', NULL)")
        myDados = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If myMain IsNot Nothing Then Ui.Run(Sub() myMain.Close())
    End Sub

    Private Shared Sub Executa(ByVal sSql As String)
        ' The assertion runs inside the UI thread call, so a failing statement fails the test with
        ' its SQL as the message.
        Ui.Run(Sub() Assert.True(New AcessoDados().ExecutaSql(sSql), sSql))
    End Sub

    ''' <summary>Runs SQLite's own SQL on the stand-in's database file (python3's sqlite3).</summary>
    Private Sub ExecutaSqlite(ByVal sSql As String)
        ' The SQL goes through python3's sqlite3 straight to gc.db, bypassing AcessoDados. It
        ' travels as a command-line argument in double quotes, so it must contain none.
        Using p = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-c ""import sqlite3,sys; sqlite3.connect(sys.argv[1]).executescript(sys.argv[2])"" """ & myPasta & "/gc.db"" """ & sSql & """") With {.UseShellExecute = False})
            p.WaitForExit()
            ' A non-zero exit means the script raised, for example on a syntax error or a missing
            ' trigger.
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    ''' <summary>Processamento › Proposta, as the user opens it.</summary>
    Private Function AbreProposta() As frmProcesso
        ' Each call builds and shows a new main window and replaces myMain, so Dispose closes only
        ' the last one.
        myMain = Ui.Run(Function() New FrmMain())
        Ui.Run(Sub() myMain.Show())
        Ui.Run(Sub() myMain.Menu_proposta.PerformClick())
        ' The proposal window just opened from the menu is the last frmProcesso among the MDI
        ' children.
        Return Ui.Run(Function() myMain.MdiChildren.OfType(Of frmProcesso)().Last())
    End Function

    ''' <summary>Types into a field and leaves it with Tab, which runs its Validating.</summary>
    Private Shared Sub Escreve(ByVal f As frmProcesso, ByVal oCampo As Control, ByVal sTexto As String)
        Ui.Run(Sub()
                   ' Selecting the field first makes it the active control, so the move below
                   ' leaves this field and runs its Validating.
                   oCampo.Select()
                   oCampo.Text = sTexto
               End Sub)
        ' Moving on from the active control is what the user's Tab does; a cancelled validation
        ' leaves focus on the field.
        Ui.Run(Sub() f.SelectNextControl(f.ActiveControl, True, True, True, True))
    End Sub

    ''' <summary>Nova Proposta, which loads the proposal it creates; returns its number.</summary>
    Private Shared Function NovaProposta(ByVal f As frmProcesso) As Integer
        Ui.Run(Sub() f.Toolbar_Novo.PerformClick())
        ' The new proposal is loaded at once, so its number is already shown in tb_numero.
        Return CInt(Ui.Run(Function() f.tb_numero.Text))
    End Function

    ''' <summary>A new car-credit proposal with holder, agent, vehicle and values, saved.</summary>
    Private Shared Function PropostaGravada(ByVal f As frmProcesso) As Integer
        Dim n = NovaProposta(f)
        Escreve(f, f.tb_Titular_1, Titular)
        ' The agent is validated before saving because that fills in its sales person. This is how
        ' CodVen becomes V1 without being typed.
        Escreve(f, f.tb_Agente, "A1")
        Ui.Run(Sub()
                   f.tb_Marca.Text = "Renault"
                   f.tb_Modelo.Text = "Clio"
                   f.mtb_Matricula.Text = "AA-00-BB"
                   f.tb_ValorPvp.DecimalValue = 25000
                   f.tb_ano.Text = "2024"
                   ' 20000 over 36 months at 600 a month; 2.5% of this credit is the 500
                   ' commission checked in the workflow test.
                   f.tb_valorCredito.DecimalValue = 20000
                   f.tb_numeroMeses.Value = 36
                   f.tb_Mensalidade.DecimalValue = 600
                   f.BtConfirmar.PerformClick()
               End Sub)
        Return n
    End Function

    ''' <summary>Types the number of a saved proposal, which loads it.</summary>
    Private Shared Sub Le(ByVal f As frmProcesso, ByVal n As Integer)
        Escreve(f, f.tb_numero, n.ToString)
    End Sub

    Private Shared Function Estado(ByVal n As Integer) As Integer
        ' Reads the state from sector 1 only, the sector of every proposal these tests create.
        Return CInt(Programa.Valor("SELECT Estado FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n))
    End Function

    Private Shared Function Visivel(ByVal oBotao As ToolStripItem) As Boolean
        ' Available is used because ToolStripItem.Visible also returns False while the toolbar
        ' itself is not shown; Available reports the item's own setting.
        Return Ui.Run(Function() oBotao.Available)
    End Function

    <Fact>
    Public Sub NovaProposta_GravadaEReaberta_PorNumeroEPeloSector()
        Dim f = AbreProposta()
        Dim n = PropostaGravada(f)
        Dim dt = Programa.Consulta("SELECT Estado, Nif, CodAgente, CodVen, matricula, ValorCredito FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n)
        Assert.Equal(10, CInt(dt.Rows(0)("Estado")))
        Assert.Equal(Titular, dt.Rows(0)("Nif"))
        Assert.Equal("A1", dt.Rows(0)("CodAgente"))
        ' The agent's sales person is proposed.
        Assert.Equal("V1", dt.Rows(0)("CodVen"))
        Assert.Equal("AA-00-BB", dt.Rows(0)("matricula"))
        Assert.Equal(20000D, CDec(dt.Rows(0)("ValorCredito")))
        ' One linked holder row (isi_ProcessosNif) is written, for the single holder entered.
        Assert.Equal(1, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_ProcessosNif WHERE Sector_Id = 1 AND NumeroProcesso = " & n)))
        ' Saved, the screen is cleared; typing the number reads it again.
        Assert.Equal("0", Ui.Run(Function() f.tb_numero.Text))
        Le(f, n)
        Assert.Equal("Titular Um", Ui.Run(Function() f.desc_Titular1.Text))
        Assert.Equal("Comercial Um", Ui.Run(Function() f.desc_Comercial.Text))
        Assert.Equal("Processo aberto", Ui.Run(Function() f.lb_Estado.Text))
        ' A process row that cannot be written is not reported as saved: the screen keeps it.
        ExecutaSqlite("CREATE TRIGGER SemEscrita BEFORE UPDATE ON isi_processo BEGIN SELECT RAISE(ABORT, 'bloqueada'); END")
        Try
            Ui.Run(Sub() f.BtConfirmar.PerformClick())
        Finally
            ' Dropped in Finally, so a failing click cannot leave the table unwritable for later
            ' tests.
            ExecutaSqlite("DROP TRIGGER SemEscrita")
        End Try
        ' A failed save leaves the number and its workflow buttons on screen instead of clearing
        ' the form as a successful save does.
        Assert.Equal(n.ToString, Ui.Run(Function() f.tb_numero.Text))
        Assert.True(Visivel(f.ToolBar_PedirFinanciamento))
        Assert.True(Visivel(f.ToolBar_Desistir))
        ' Anexar opens the digital archive of this proposal.
        Ui.Run(Sub() f.stb_Anexar.PerformClick())
        Dim a = Ui.Run(Function() Application.OpenForms.OfType(Of frmArquivoDigital)().Last())
        Assert.Equal(n, a.iNumeroProcesso)
        Assert.Equal(1, a.iNumeroSector)
        Ui.Run(Sub() a.Close())

        ' The same number in another sector: ChamaProposta opens the one of the sector it names.
        Executa("INSERT INTO isi_Sectores (Sector_Id, Sector_Nome) VALUES (2, N'Norte')")
        Executa("INSERT INTO isi_Utilizador_Sector (CodigoUtil, Sector_Id) VALUES (N'admin', 2)")
        Executa("INSERT INTO isi_processo (Sector_Id, NumeroProcesso, Data, Estado, Nif) VALUES (2, " & n & ", GETDATE(), 10, N'" & Titular2 & "')")
        Try
            ' Logs in again after granting admin access to sector 2, before ChamaProposta is asked
            ' for it.
            Programa.Entra("admin", "admin")
            Ui.Run(Sub() myMain.ChamaProposta(n, "Norte"))
            Dim g = Ui.Run(Function() myMain.MdiChildren.OfType(Of frmProcesso)().Last())
            Assert.Equal("Norte", Ui.Run(Function() g.cb_Setor.Text))
            Assert.Equal("Titular Dois", Ui.Run(Function() g.desc_Titular1.Text))
        Finally
            Executa("DELETE FROM isi_Utilizador_Sector WHERE Sector_Id = 2")
            ' Logs in again once the access is removed, so later tests run with admin's sectors as
            ' before.
            Programa.Entra("admin", "admin")
        End Try
    End Sub

    <Fact>
    Public Sub Titulares_ObrigatorioInexistenteRepetidoOuFraude_SaoRecusados()
        Dim f = AbreProposta()
        NovaProposta(f)
        ' An empty first holder is refused, and focus stays on the field.
        Escreve(f, f.tb_Titular_1, "")
        Assert.Equal("Deve indicar o primeiro titular !", Ui.UltimaMensagem())
        Assert.Same(f.tb_Titular_1, Ui.Run(Function() f.ActiveControl))
        Escreve(f, f.tb_Titular_1, "999999990")
        Assert.Equal("Entidade indicada não existe !", Ui.UltimaMensagem())
        Escreve(f, f.tb_Titular_1, Titular)
        Assert.Equal("Titular Um", Ui.Run(Function() f.desc_Titular1.Text))
        ' Ctrl+F on a holder opens Proponentes in front, with that NIF read.
        Ui.Run(Sub()
                   f.tb_Titular_1.Select()
                   ' OnKeyDown is protected, so Ctrl+F is raised through reflection on the
                   ' selected holder field.
                   GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.tb_Titular_1, {New KeyEventArgs(Keys.Control Or Keys.F)})
               End Sub)
        ' Waits for Proponentes to open and become the active MDI child.
        Ui.Espera()
        Dim p = Ui.Run(Function() TryCast(myMain.ActiveMdiChild, FrmProponentes))
        Assert.NotNull(p)
        Assert.Equal("Titular Um", Ui.Run(Function() p.tb_Nome.Text))
        Ui.Run(Sub() p.Close())
        Escreve(f, f.tb_Fia1, Titular)
        ' The first holder's NIF typed as guarantor is refused and the guarantor's name box stays
        ' empty.
        Assert.Equal("Cada entidade só pode ser indicada uma vez !", Ui.UltimaMensagem())
        Assert.Equal("", Ui.Run(Function() f.desc_Fia1.Text))
        ' An entity reported as fraud is taken only when the user accepts it.
        Executa("INSERT INTO isi_Fraude (NIF, QuemReportou, Obs) VALUES (N'" & Fiador & "', N'Banco X', N'')")
        ' Ui.Respostas answers the next yes/no question. No rejects the entity reported as fraud;
        ' Yes below accepts it.
        Ui.Respostas.Enqueue(DialogResult.No)
        Escreve(f, f.tb_Fia1, Fiador)
        Assert.StartsWith("Este contribuinte foi reportado como fraude.", Ui.UltimaMensagem())
        Assert.Equal("", Ui.Run(Function() f.desc_Fia1.Text))
        Ui.Respostas.Enqueue(DialogResult.Yes)
        Escreve(f, f.tb_Fia1, Fiador)
        Assert.Equal("Fiador Um", Ui.Run(Function() f.desc_Fia1.Text))
        Escreve(f, f.tb_Agente, "X9")
        Assert.Equal("O Agente indicado não existe !", Ui.UltimaMensagem())
        Escreve(f, f.tb_Agente, "A1")
        Escreve(f, f.tb_Angariador, "X9")
        Assert.Equal("Angariador não existe !", Ui.UltimaMensagem())
        Escreve(f, f.tb_Angariador, "AN1")
        Assert.Equal("Angariador Um", Ui.Run(Function() f.desc_Angariador.Text))
        ' The fraud row is removed only when the test reaches this line.
        Executa("DELETE FROM isi_Fraude WHERE NIF = N'" & Fiador & "'")
    End Sub

    <Fact>
    Public Sub CreditoPessoal_MensalidadeEDespesas_DasTabelas()
        Dim f = AbreProposta()
        Dim n = NovaProposta(f)
        Ui.Run(Sub() f.cb_Processo.SelectedValue = "PES")
        ' Choosing personal credit hides the vehicle fields.
        Assert.False(Ui.Run(Function() f.tb_Marca.Visible))
        ' 10000 x 0.0323 (36 months); fee band 10000-75000: 150 + 23% IVA.
        Ui.Run(Sub() f.tb_numeroMeses.Value = 36)
        Escreve(f, f.tb_valorCredito, "10000")
        Assert.Equal(323D, Ui.Run(Function() f.tb_Mensalidade.DecimalValue))
        Assert.Equal(150D, Ui.Run(Function() f.ctb_Servico.DecimalValue))
        Assert.Equal(34.5D, Ui.Run(Function() f.ctb_Iva.DecimalValue))
        Assert.Equal(184.5D, Ui.Run(Function() f.ctb_vTotal.DecimalValue))
        ' No row for 30 months; 1000 in 84 months is below the minimum instalment of 50.
        Escreve(f, f.tb_numeroMeses, "30")
        Assert.Equal("O número de meses indicado não é permitido !", Ui.UltimaMensagem())
        Assert.Same(f.tb_numeroMeses, Ui.Run(Function() f.ActiveControl))
        ' Set directly, without leaving the field, so the value is not validated. The 84-month
        ' check below then works on 1000.
        Ui.Run(Sub() f.tb_valorCredito.DecimalValue = 1000)
        Escreve(f, f.tb_numeroMeses, "84")
        Assert.Equal("O valor de crédito não indicado não pode ser liquidado no número de meses indicado !", Ui.UltimaMensagem())
        ' Outside the fee bands the amount is refused.
        Escreve(f, f.tb_numeroMeses, "12")
        ' 500 is below the lowest fee band (1000 to 75000), so the amount is refused.
        Escreve(f, f.tb_valorCredito, "500")
        Assert.Equal("O valor do crédito deve estar compreendido entre 1000 e 75000", Ui.UltimaMensagem())
        ' Saved with the fees and the instalment (no vehicle, so no year).
        Escreve(f, f.tb_valorCredito, "10000")
        Escreve(f, f.tb_numeroMeses, "36")
        Escreve(f, f.tb_Agente, "A1")
        Escreve(f, f.tb_Titular_1, Titular)
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
        Dim dt = Programa.Consulta("SELECT TipoProcesso, Mensalidade, Cp_ValDes, Cp_ValIva FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n)
        Assert.Equal("PES", dt.Rows(0)("TipoProcesso"))
        ' The stored fees are the service fee and its IVA (150 and 34.5). The total of 184.5
        ' appears only on screen.
        Assert.Equal(323D, CDec(dt.Rows(0)("Mensalidade")))
        Assert.Equal(150D, CDec(dt.Rows(0)("Cp_ValDes")))
        Assert.Equal(34.5D, CDec(dt.Rows(0)("Cp_ValIva")))
    End Sub

    <Fact>
    Public Sub CreditoPessoal_EscolhidoELido_MostraOsValoresComAsDespesas()
        Dim f = AbreProposta()
        Dim n = NovaProposta(f)
        ' Chosen while the vehicle page is showing.
        Ui.Run(Sub() f.cb_Processo.SelectedValue = "PES")
        ' The values page must be the one shown once personal credit is chosen, even though the
        ' vehicle page was showing.
        VeValores(f)
        Ui.Run(Sub() f.tb_numeroMeses.Value = 36)
        Escreve(f, f.tb_valorCredito, "10000")
        Escreve(f, f.tb_Agente, "A1")
        Escreve(f, f.tb_Titular_1, Titular)
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
        ' Read into a new window, which opens on the vehicle page.
        Ui.Run(Sub() myMain.Menu_proposta.PerformClick())
        Dim g = Ui.Run(Function() myMain.MdiChildren.OfType(Of frmProcesso)().Last())
        Le(g, n)
        ' Reading the saved proposal into a new window must also move to the values page and work
        ' out the fees again.
        VeValores(g)
        Assert.Equal(184.5D, Ui.Run(Function() g.ctb_vTotal.DecimalValue))
    End Sub

    ''' <summary>The values page is the one shown, and each fee box is what the user sees at its place.</summary>
    Private Shared Sub VeValores(ByVal f As frmProcesso)
        Ui.Run(Sub()
                   Assert.Same(f.tab_Valores, f.TabControlAdv1.SelectedTab)
                   ' For each fee box, its centre in screen coordinates is followed down the
                   ' control tree. GetChildAtPoint returns only direct children, hence the loop,
                   ' and skipping invisible controls means the deepest control found is the one
                   ' actually shown there. The box itself must be found, so no visible control
                   ' covers it.
                   For Each c As Control In {f.ctb_Servico, f.ctb_Iva, f.ctb_vTotal}
                       Dim p = c.PointToScreen(New Drawing.Point(c.Width \ 2, c.Height \ 2))
                       Dim o As Control = f
                       Dim k = o.GetChildAtPoint(o.PointToClient(p), GetChildAtPointSkip.Invisible)
                       Do While k IsNot Nothing
                           o = k
                           k = o.GetChildAtPoint(o.PointToClient(p), GetChildAtPointSkip.Invisible)
                       Loop
                       Assert.Same(c, o)
                   Next
               End Sub)
    End Sub

    ''' <summary>A new line in a grid, with its values.</summary>
    Private Shared Sub NovaLinha(ByVal g As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl, ByVal ParamArray oValores() As Object)
        Ui.Run(Sub()
                   Dim dt = DirectCast(g.DataSource, DataTable)
                   Dim oLinha = dt.NewRow()
                   ' Takes column-name/value pairs and adds the row straight to the bound
                   ' DataTable, bypassing cell editing. An odd number of arguments runs past the
                   ' end of the array.
                   For i = 0 To oValores.Length - 1 Step 2
                       oLinha(CStr(oValores(i))) = oValores(i + 1)
                   Next
                   dt.Rows.Add(oLinha)
               End Sub)
    End Sub

    ''' <summary>Types the grid's empty last line as a user does: each cell made the current one,
    ''' its editing box given the text (a list's item by its name), and left as Tab leaves it.</summary>
    Private Shared Sub EscreveLinha(ByVal g As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl, ByVal ParamArray sCampos() As String)
        Ui.Run(Sub()
                   Dim d As DataGridView = g.TableControl
                   ' The grid's last row is its empty new-row line. Typing into it adds a row, and
                   ' a new empty line appears after it.
                   Dim oLinha = d.Rows(d.Rows.Count - 1)
                   For i = 0 To sCampos.Length - 1 Step 2
                       d.CurrentCell = oLinha.Cells(sCampos(i))
                       ' Moving to the next cell commits the edit of the previous one; the final
                       ' EndEdit commits the last cell.
                       d.BeginEdit(True)
                       d.EditingControl.Text = sCampos(i + 1)
                   Next
                   d.EndEdit()
               End Sub)
    End Sub

    ''' <summary>The lender's answer: 20000 approved over 36 months at table 2.5.</summary>
    Private Shared Sub PedidoAprovado(ByVal f As frmProcesso, ByVal dResposta As Date)
        ' The send date is five days before the answer. The row is marked approved with the table
        ' 2.5 and 600 a month.
        NovaLinha(f.gr_Pedidos, "Financeira", "FIN01", "Financiamento", "CRD", "Data", dResposta.AddDays(-5), "Tabela", "T1",
                  "Valor", 20000, "Aprovado", True, "Dt.Resposta", dResposta, "Vl.Crédito", 20000, "Entrada", 0, "Meses", 36,
                  "Ap.Tab", 2.5, "Mensalidade", 600)
    End Sub

    ''' <summary>Reads the proposal, presses the state button and saves.</summary>
    Private Shared Sub Avanca(ByVal f As frmProcesso, ByVal n As Integer, ByVal oBotao As ToolStripItem)
        Le(f, n)
        ' Fails with the button's text if that state button is not available for the proposal just
        ' read.
        Assert.True(Visivel(oBotao), oBotao.Text)
        Ui.Run(Sub() oBotao.PerformClick())
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
    End Sub

    ''' <summary>Reads the proposal, presses Recusar, and saves it with the reason typed in
    ''' its box, which is shown and can take the focus.</summary>
    Private Shared Sub Recusa(ByVal f As frmProcesso, ByVal n As Integer, ByVal sMotivo As String)
        Le(f, n)
        Ui.Run(Sub() f.ToolBar_Recusar1.PerformClick())
        ' The refusal box must be visible and its reason field selectable, so the reason is typed
        ' where the user can reach it.
        Assert.True(Ui.Run(Function() f.gb_ProcessoResusado.Visible))
        Assert.True(Ui.Run(Function() f.tb_MotivoRecusa.CanSelect))
        Ui.Run(Sub()
                   f.tb_MotivoRecusa.Text = sMotivo
                   f.BtConfirmar.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Runs acao with the mail settings pointing at a local SMTP server (Debian's
    ''' python3-aiosmtpd); returns what the server received, with the subject decoded.</summary>
    Private Shared Function Correio(ByVal acao As Action) As String
        ' Binding port 0 lets the system pick a free port. The listener is stopped at once, so the
        ' SMTP server can bind the same port.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim iPorta = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        ' -u keeps python's output unbuffered, so each received line reaches the handler while the
        ' server runs. aiosmtpd's -n skips dropping privileges, and -l sets the listening address.
        Dim psi As New ProcessStartInfo("/usr/bin/python3", "-u -m aiosmtpd -n -l 127.0.0.1:" & iPorta) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim sRecebido As New Text.StringBuilder
        Using oServidor = Process.Start(psi)
            AddHandler oServidor.OutputDataReceived, Sub(o, e)
                                                          ' Output arrives on another thread, so appends are
                                                          ' locked and the builder is only read after the
                                                          ' process is killed.
                                                          SyncLock sRecebido
                                                              sRecebido.AppendLine(e.Data)
                                                          End SyncLock
                                                      End Sub
            oServidor.BeginOutputReadLine()
            ' Gives the server a second to start listening before anything sends.
            Threading.Thread.Sleep(1000)
            Dim oGeral As New cl_Geral
            ' The mail server, port and sender are written to the program's ini settings, which
            ' the program uses when it sends.
            oGeral.ini_Escrever("eMail", "Servidor", "127.0.0.1")
            oGeral.ini_Escrever("eMail", "Porta", iPorta.ToString)
            oGeral.ini_Escrever("eMail", "Remetente", "gestao@exemplo.pt")
            Ui.Run(acao)
            ' Half a second for the message to be printed before the server is killed.
            Threading.Thread.Sleep(500)
            oServidor.Kill()
        End Using
        ' The subject is an encoded word: "=?utf-8?Q?...?=" (Mono) or "=?utf-8?B?...?=".
        Dim m = Text.RegularExpressions.Regex.Match(sRecebido.ToString, "Subject: =\?utf-8\?([BQ])\?(.*?)\?=", Text.RegularExpressions.RegexOptions.IgnoreCase)
        Dim bAssunto As Byte()
        If m.Groups(1).Value.ToUpper = "B" Then
            bAssunto = Convert.FromBase64String(m.Groups(2).Value)
        Else
            ' Q encoding writes spaces as underscores and each byte as =XX. The split keeps the
            ' =XX tokens because the pattern captures them, and each becomes one byte while plain
            ' text stays as ASCII. For example "Aprova=C3=A7=C3=A3o" becomes bytes that UTF-8
            ' reads as "Aprovação".
            bAssunto = Text.RegularExpressions.Regex.Split(m.Groups(2).Value.Replace("_", " "), "(=[0-9A-F]{2})").SelectMany(
                Function(x) If(x.StartsWith("="), {Convert.ToByte(x.Substring(1), 16)}, Text.Encoding.ASCII.GetBytes(x))).ToArray()
        End If
        Return sRecebido.ToString & vbLf & "Assunto: " & Text.Encoding.UTF8.GetString(bAssunto)
    End Function

    <Fact>
    Public Sub Proposta_DoPedidoAoFinanciamento_EConclusao()
        Dim f = AbreProposta()
        Dim n = PropostaGravada(f)
        Le(f, n)
        Ui.Run(Sub() f.ToolBar_PedirFinanciamento.PerformClick())
        ' Pedir financiamento changes the state text and moves to the financing page.
        Assert.Equal("Pedido em análise", Ui.Run(Function() f.lb_Estado.Text))
        Assert.Same(f.TabPage_Financiamento, Ui.Run(Function() f.TabControl.SelectedTab))
        ' The answer typed, then Aprovar straight away: it saves, offers the approved requests, and
        ' the end date is the answer + 37 months (31 Jan 2026 + 37 = 28 Feb 2029).
        PedidoAprovado(f, New Date(2026, 1, 31))
        ' The approved requests are offered in a grid dialog, and double-clicking its first row
        ' chooses the only one.
        Ui.Dialogos.Enqueue(Sub(d) Ui.DuploClique(DirectCast(d, FrmGrelha).Grid, 0))
        Ui.Run(Sub() f.ToolBar_Aprovar.PerformClick())
        ' The request saved by Aprovar has the highest Reg_id, and it must become the proposal's
        ' selected request.
        Dim iPedido = CInt(Programa.Valor("SELECT MAX(Reg_id) FROM isi_pedidos WHERE Sector_Id = 1 AND NumeroProcesso = " & n))
        Assert.Equal("Processo aprovado", Ui.Run(Function() f.lb_Estado.Text))
        Assert.Equal("31/01/2026", Ui.Run(Function() f.desc_DataAprovacao.Text))
        ' Saved, the approval is e-mailed to the first holder (cl_Configuracao key 2 is not "1").
        Dim sCorreio = Correio(Sub() f.BtConfirmar.PerformClick())
        Assert.Contains("To: titular@exemplo.pt", sCorreio)
        Assert.Contains("Assunto: Aprovação", sCorreio)
        Dim dt = Programa.Consulta("SELECT Estado, DataFim, PedidoSeleccionado, DataAprovacao, UserAprovacao FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n)
        Assert.Equal(50, CInt(dt.Rows(0)("Estado")))
        Assert.Equal(New Date(2029, 2, 28), CDate(dt.Rows(0)("DataFim")).Date)
        Assert.Equal(iPedido, CInt(dt.Rows(0)("PedidoSeleccionado")))
        Assert.Equal(Date.Today, CDate(dt.Rows(0)("DataAprovacao")).Date)
        Assert.Equal("admin", dt.Rows(0)("UserAprovacao"))
        ' Only one request row exists, so the approval saved the typed row once and did not insert
        ' it again on the later save.
        Assert.Equal(1, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_pedidos WHERE Sector_Id = 1 AND NumeroProcesso = " & n)))

        ' Signed: the two contracts of a car credit (reports 47, 46) get its number and sector.
        Avanca(f, n, f.ToolBar_Assinar)
        Assert.Equal(70, Estado(n))
        For Each sMapa In {"CartaResponsabilidadeAgente.rpt", "CartaResponsabilidadeCliente.rpt"}
            ' Each report window is titled with its report file name. Its first control lists the
            ' parameters passed, one per line as "index: value".
            Dim oJanela = Ui.Run(Function() Application.OpenForms.OfType(Of Form)().Last(Function(j) j.Text = sMapa))
            Dim sVisor = Ui.Run(Function() oJanela.Controls(0).Text)
            Assert.Matches("(?m)^\s*0: " & n & "\s*$", sVisor)
            ' Parameter 1 is the sector, 1 for these proposals.
            Assert.Matches("(?m)^\s*1: 1\s*$", sVisor)
            Ui.Run(Sub() oJanela.Close())
        Next
        Avanca(f, n, f.ToolBar_EnvioFinanceira1)
        Assert.Equal(80, Estado(n))
        ' Financed: the company commission, 2.5% of 20000, is recorded once.
        Avanca(f, n, f.Toolbar_RecProcesso1)
        Assert.Equal(90, Estado(n))
        Dim iComissao = CInt(Programa.Valor("SELECT comissaoFinanceira_reg FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n))
        Assert.Equal(500D, CDec(Programa.Valor("SELECT Valor FROM isi_ccfinanceiras WHERE Reg_Id = " & iComissao)))
        Avanca(f, n, f.ToolBar_Concluir1)
        Assert.Equal(100, Estado(n))
        ' Concluding after financing adds no second commission row.
        Assert.Equal(1, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_ccfinanceiras WHERE Sector_Id = 1 AND Processo = " & n)))
        Le(f, n)
        Assert.Equal("Processo Financiado", Ui.Run(Function() f.lb_Estado.Text))
        Assert.True(Visivel(f.ToolBar_LiquidarAntecipadamente))
        Assert.True(Visivel(f.ToolResumoFinanceiro))
    End Sub

    <Fact>
    Public Sub PedidosDeFinanciamento_EscritosNaGrelha_GravadosSemLinhasVazias()
        Dim f = AbreProposta()
        Dim n = PropostaGravada(f)
        Le(f, n)
        Ui.Run(Sub() f.ToolBar_PedirFinanciamento.PerformClick())
        ' The lender and the financing type are picked by name; each typed line opens the next.
        EscreveLinha(f.gr_Pedidos, "Financeira", "Financeira", "Financiamento", "Crédito", "Data", "15-12-2026", "Tabela", "T1", "Valor", "20,000")
        EscreveLinha(f.gr_Pedidos, "Financeira", "Financeira", "Financiamento", "Leasing", "Data", "16-12-2026", "Tabela", "T2", "Valor", "18000")
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
        ' Saving with requests typed leaves the proposal in state 20, with both lines stored in
        ' typing order.
        Assert.Equal(20, Estado(n))
        Dim dt = Programa.Consulta("SELECT CodFinanceira, TipoFinac, DataEnvio, TabelaAplicada, ValorFinanciado FROM isi_pedidos WHERE Sector_Id = 1 AND NumeroProcesso = " & n & " ORDER BY Reg_id")
        Assert.Equal({"FIN01 CRD 2026-12-15 T1 20000", "FIN01 LEA 2026-12-16 T2 18000"},
                     dt.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r(0), r(1), CDate(r(2)).ToString("yyyy-MM-dd"), r(3), CDbl(r(4)))).ToArray())
    End Sub

    <Fact>
    Public Sub DepoisDeUmaConcluida_AProximaAceitaPedidosERecusa()
        ' A financed proposal, read first, leaves the requests grid read-only. The next proposal
        ' read into the same window must accept typing again.
        Dim p = CriaFinanciada(-1, -2)
        Dim f = AbreProposta()
        Le(f, p)
        Assert.True(Ui.Run(Function() f.gr_Pedidos.TableModel.ReadOnly))
        ' In the same window, the next proposal takes its requests typed in the grid...
        Dim n = PropostaGravada(f)
        Le(f, n)
        Ui.Run(Sub() f.ToolBar_PedirFinanciamento.PerformClick())
        EscreveLinha(f.gr_Pedidos, "Financeira", "Financeira", "Financiamento", "Crédito", "Data", "15-12-2026", "Tabela", "T1", "Valor", "20000")
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
        Assert.Equal(1, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_pedidos WHERE CodFinanceira = 'FIN01' AND Sector_Id = 1 AND NumeroProcesso = " & n)))
        ' ...and a refusal with its reason typed in the box.
        Recusa(f, n, "Sem rendimentos")
        Dim dt = Programa.Consulta("SELECT Estado, MotRecusa, TipoProcesso FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n)
        ' Refusing keeps the proposal's car-credit type; only the state and reason change.
        Assert.Equal({"110", "Sem rendimentos", "AUT"}, {dt.Rows(0)(0).ToString, dt.Rows(0)(1).ToString, dt.Rows(0)(2).ToString})
        Le(f, p)
        ' Reading the financed proposal again makes the grid read-only once more.
        Assert.True(Ui.Run(Function() f.gr_Pedidos.TableModel.ReadOnly))
    End Sub

    <Fact>
    Public Sub PedirDocumentacao_PedidosPorEnviar_SaoEnviadosAoGravar()
        Dim f = AbreProposta()
        Dim n = PropostaGravada(f)
        Le(f, n)
        Ui.Run(Sub() f.ToolBar_PedirDocumentacao.PerformClick())
        Assert.Same(f.TabPage_Documentos, Ui.Run(Function() f.TabControl.SelectedTab))
        NovaLinha(f.gr_Documentos, "Data Pedido", Date.Today, "Documento", "IRS", "Observações", "Último ano")
        ' No mail server answers: the request is saved as not sent, and asked about again.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim oGeral As New cl_Geral
        oGeral.ini_Escrever("eMail", "Servidor", "127.0.0.1")
        oGeral.ini_Escrever("eMail", "Porta", CType(l.LocalEndpoint, Net.IPEndPoint).Port.ToString)
        l.Stop()
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
        Assert.Equal("Não foi possivel enviar o email!", Ui.UltimaMensagem())
        ' The document request is stored with EnviouPedido false, so the next save asks about it
        ' again.
        Assert.False(TransformaEmBoolean(Programa.Valor("SELECT EnviouPedido FROM isi_pedidosDocumentos WHERE Sector_Id = 1 AND NumeroProcesso = " & n)))
        Le(f, n)
        ' Saving asks whether to send the requests (Yes): the first holder gets them.
        Dim sCorreio = Correio(Sub() f.BtConfirmar.PerformClick())
        ' The question about sending pending requests must be among all messages shown; it is
        ' answered Yes.
        Assert.Contains("Deseja envia-los agora ?", String.Join("|", Ui.Mensagens))
        Assert.Contains("To: titular@exemplo.pt", sCorreio)
        Assert.Contains("Assunto: Solicitação de Documentos", sCorreio)
        ' Sending the document requests moves the proposal to state 30.
        Assert.Equal(30, Estado(n))
        Assert.True(CBool(Programa.Valor("SELECT EnviouPedido FROM isi_pedidosDocumentos WHERE Sector_Id = 1 AND NumeroProcesso = " & n)))
        ' Suspended before any approval: no end date and no approved request are written.
        Avanca(f, n, f.ToolBar_Suspender)
        Dim dt = Programa.Consulta("SELECT Estado, DataFim, PedidoSeleccionado FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n)
        Assert.Equal(60, CInt(dt.Rows(0)("Estado")))
        Assert.True(IsDBNull(dt.Rows(0)("DataFim")))
        ' PedidoSeleccionado may be NULL or 0; both read as 0.
        Assert.Equal(0, TransformaEmInteiro(dt.Rows(0)("PedidoSeleccionado")))
    End Sub

    <Fact>
    Public Sub Recusa_Desistencia_EAnulacao_GuardamOMotivoEOEstado()
        Dim f = AbreProposta()
        Dim n = PropostaGravada(f)
        Recusa(f, n, "Taxa de esforço elevada")
        Dim dt = Programa.Consulta("SELECT Estado, MotRecusa, dtRecusa FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n)
        Assert.Equal(110, CInt(dt.Rows(0)("Estado")))
        Assert.Equal("Taxa de esforço elevada", dt.Rows(0)("MotRecusa"))
        ' The refusal date is today's date, and reading the proposal shows the stored reason.
        Assert.Equal(Date.Today, CDate(dt.Rows(0)("dtRecusa")).Date)
        Le(f, n)
        Assert.Equal("Taxa de esforço elevada", Ui.Run(Function() f.tb_MotivoRecusa.Text))
        Assert.False(Visivel(f.ToolBar_Desistir))
        ' A refused proposal can only be cancelled.
        Ui.Run(Sub() f.ToolBar_Anular1.PerformClick())
        ' Cancelling a refused proposal sets state 120 and the Anulado flag, and keeps the refusal
        ' reason.
        Assert.Equal(120, Estado(n))
        Assert.True(CBool(Programa.Valor("SELECT Anulado FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n)))
        Assert.Equal("Taxa de esforço elevada", Programa.Valor("SELECT MotRecusa FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n))

        Dim n2 = PropostaGravada(f)
        Le(f, n2)
        Ui.Run(Sub() f.ToolBar_Desistir.PerformClick())
        Ui.Run(Sub()
                   f.tb_MotivoDesistencia.Text = "Comprou a pronto"
                   f.BtConfirmar.PerformClick()
               End Sub)
        Assert.Equal(130, Estado(n2))
        ' The withdrawal reason is stored in the same MotRecusa column as a refusal reason.
        Assert.Equal("Comprou a pronto", Programa.Valor("SELECT MotRecusa FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n2))
        ' With the screen cleared, Anular touches nothing (the last proposal stays as it was).
        Ui.Run(Sub() f.btAnular.PerformClick())
        Assert.Equal(130, Estado(n2))
    End Sub

    <Fact>
    Public Sub Custos_EPagamento_GravadosComAProposta_SemRepetir()
        Dim f = AbreProposta()
        Dim n = PropostaGravada(f)
        Le(f, n)
        Ui.Run(Sub() f.ToolBar_Custos1.PerformClick())
        Assert.Same(f.TabPage_Custos, Ui.Run(Function() f.TabControl.SelectedTab))
        ' One cost line of 75, and a payment of 1000 entered in the payment fields of the same
        ' page.
        NovaLinha(f.gr_Custos, "Data", Date.Today, "Documento", "Cheque", "NumDoc", "123", "Descrição", "Registo automóvel", "Valor", 75)
        Ui.Run(Sub()
                   f.cb_TipoDoc.Text = "Cheque"
                   f.Tb_NumeroDocumento.Text = "CH9"
                   f.tbcu_ValorRecebido.DecimalValue = 1000
                   f.BtConfirmar.PerformClick()
               End Sub)
        ' Read and saved again: still one of each.
        Le(f, n)
        Assert.Equal(1000D, Ui.Run(Function() f.tbcu_ValorRecebido.DecimalValue))
        Assert.Equal("CH9", Ui.Run(Function() f.Tb_NumeroDocumento.Text))
        ' A second save of the reloaded proposal must not add the movements again.
        Ui.Run(Sub() f.BtConfirmar.PerformClick())
        ' Ordered by Sentido, so the payment (C) comes before the cost (D).
        Dim dt2 = Programa.Consulta("SELECT Sentido, Descricao, Valor, NumDoc FROM isi_movFinanceiros WHERE Sector_Id = 1 AND Processo = " & n & " ORDER BY Sentido")
        Assert.Equal(2, dt2.Rows.Count)
        Assert.Equal("C", dt2.Rows(0)("Sentido"))
        Assert.Equal("Pagamento recebido", dt2.Rows(0)("Descricao"))
        Assert.Equal(1000D, CDec(dt2.Rows(0)("Valor")))
        Assert.Equal("D", dt2.Rows(1)("Sentido"))
        Assert.Equal(75D, CDec(dt2.Rows(1)("Valor")))
    End Sub

    <Fact>
    Public Sub LiquidacaoAntecipada_Ate14Meses_EstornaAsComissoes_DepoisSoMarca()
        ' Two financed proposals of the same holder: commission paid a month ago, and 20 months ago.
        Dim p1 = CriaFinanciada(-1, -2)
        Dim p2 = CriaFinanciada(-20, -21)
        Dim f = AbreProposta()
        ' ChamaProposta opens p1 in a new window, so f is taken again as the last proposal window.
        Ui.Run(Sub() myMain.ChamaProposta(p1, "Sede"))
        f = Ui.Run(Function() myMain.MdiChildren.OfType(Of frmProcesso)().Last())
        Assert.True(Visivel(f.ToolBar_LiquidarAntecipadamente))
        ' The queued handler fills the early-settlement dialog with the amounts to reverse: 500
        ' for the company, 100 for the agent, 50 for the sales person. These match the seeded
        ' commissions.
        Ui.Dialogos.Enqueue(Sub(d)
                                Dim l = DirectCast(d, frmLiqAntecipada)
                                l.tb_EmpresaEmpresa.Text = "500"
                                l.tb_AgenteComissao.Text = "100"
                                l.tb_ComercialComissao.Text = "50"
                                l.BtConfirmar.PerformClick()
                            End Sub)
        Ui.Run(Sub() f.ToolBar_LiquidarAntecipadamente.PerformClick())
        Dim dt = Programa.Consulta("SELECT PropostaLiquidadaAntecipadamente, LiquidacaoComNovoContrato FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & p1)
        Assert.True(CBool(dt.Rows(0)(0)))
        Assert.False(CBool(dt.Rows(0)(1)))
        ' Each reversal is a debit (D) in the ledger of its party: the lender, the agent's
        ' movements and the sales person's account.
        Assert.Equal(500D, CDec(Programa.Valor("SELECT Valor FROM isi_ccfinanceiras WHERE Sentido = 'D' AND Processo = " & p1)))
        Assert.Equal(100D, CDec(Programa.Valor("SELECT Valor FROM isi_movFinanceiros WHERE Sentido = 'D' AND CodAgente = 'A1' AND Processo = " & p1)))
        Assert.Equal(50D, CDec(Programa.Valor("SELECT Valor FROM isi_ccVendedor WHERE Sentido = 'D' AND CodVen = 'V1' AND Processo = " & p1)))
        Assert.Equal("Liquidado Antecipadamente", Ui.Run(Function() f.lb_Estado.Text))
        ' The lender's statement: the commission, then its reversal.
        Dim dtExtracto As DataTable = Nothing
        ' Resumo financeiro opens three dialogs in turn. Only the first, the lender statement, is
        ' captured; the other two are just closed.
        Ui.Dialogos.Enqueue(Sub(d)
                                dtExtracto = DirectCast(DirectCast(d, FrmGrelha).Grid.DataSource, DataTable)
                                d.Close()
                            End Sub)
        Ui.Dialogos.Enqueue(Sub(d) d.Close())
        Ui.Dialogos.Enqueue(Sub(d) d.Close())
        Ui.Run(Sub() f.ToolResumoFinanceiro.PerformClick())
        ' The running balance is 500 after the commission and 0 after the reversal.
        Assert.Equal({500.0, 0.0}, dtExtracto.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r("Saldo"))).ToArray())

        ' A new proposal of the same holder, sent to the lender, settles the old one: past 14
        ' months nothing is reversed, the proposal is only marked (with a new contract).
        Ui.Run(Sub() f.btCancelar.PerformClick())
        Dim n = PropostaGravada(f)
        ' The state is set directly to 80 (sent to the lender) because that is the state in which
        ' ts_Liquidar is offered.
        Executa("UPDATE isi_processo SET Estado = 80 WHERE Sector_Id = 1 AND NumeroProcesso = " & n)
        Le(f, n)
        Assert.True(Visivel(f.ts_Liquidar))
        ' Ui.EscolheNaLista picks p2 in the list that settling the old proposal opens.
        Ui.EscolheNaLista(p2.ToString)
        Ui.Run(Sub() f.ts_Liquidar.PerformClick())
        dt = Programa.Consulta("SELECT PropostaLiquidadaAntecipadamente, LiquidacaoComNovoContrato FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & p2)
        Assert.True(CBool(dt.Rows(0)(0)))
        Assert.True(CBool(dt.Rows(0)(1)))
        ' Beyond 14 months only the flags are set, and no debit reverses p2's commission.
        Assert.Equal(0, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_ccfinanceiras WHERE Sentido = 'D' AND Processo = " & p2)))
    End Sub

    ''' <summary>A financed proposal (state 100) of Titular, with its request answered and the
    ''' company commission paid the given months ago; returns its number.</summary>
    Private Shared Function CriaFinanciada(ByVal iMesesComissao As Integer, ByVal iMesesResposta As Integer) As Integer
        ' Next free number in sector 1, or 1 when the sector has no process yet.
        Dim n = CInt(Programa.Valor("SELECT COALESCE(MAX(NumeroProcesso), 0) FROM isi_processo WHERE Sector_Id = 1")) + 1
        ' Negative month offsets place the answer and the commission in the past, relative to the
        ' current date on the database.
        Executa("INSERT INTO isi_pedidos (Sector_Id, NumeroProcesso, CodFinanceira, TipoFinac, DataResposta, ValorAprovado, EntradaInicial, NumeroMeses, resTabela, resMensalidade, Resultado) VALUES (1, " & n & ", N'FIN01', N'CRD', DATEADD(month, " & iMesesResposta & ", GETDATE()), 20000, 0, 60, 2.5, 400, 1)")
        Executa("INSERT INTO isi_ccfinanceiras (Sector_Id, Processo, dtMov, Documento, NumDoc, Descricao, Valor, Sentido, CodFinac) VALUES (1, " & n & ", DATEADD(month, " & iMesesComissao & ", GETDATE()), N'Comissão', N'1', N'Comissão', 500, N'C', N'FIN01')")
        ' The latest Reg_id of the whole table is taken as the row just inserted, so nothing else
        ' may insert in between.
        Dim iPedido = Programa.Valor("SELECT MAX(Reg_id) FROM isi_pedidos")
        Dim iComissao = Programa.Valor("SELECT MAX(Reg_Id) FROM isi_ccfinanceiras")
        ' The process is linked to its request and commission rows, and it carries the agent (100)
        ' and sales person (50) commissions that early settlement can reverse.
        Executa("INSERT INTO isi_processo (Sector_Id, NumeroProcesso, Data, Estado, Nif, CodAgente, CodVen, TipoProcesso, PedidoSeleccionado, NumeroMeses, comissaoFinanceira_reg, vlComissaoAg, dtProcComissao, ComVend, dtComVend) VALUES (1, " & n & ", GETDATE(), 100, N'" & Titular & "', N'A1', N'V1', N'AUT', " & iPedido & ", 60, " & iComissao & ", 100, GETDATE(), 50, GETDATE())")
        Return n
    End Function

End Class
