''' <summary>The proposal form (frmProcesso): open, new, load, validate, save, and its workflow.</summary>
<Collection("Programa")>
Public Class ProcessoTests
    Implements IDisposable

    Private Const Titular As String = "123456789"
    Private Const Titular2 As String = "100000010"
    Private Const Fiador As String = "500000000"
    Private Shared myDados As Boolean
    Private myMain As FrmMain

    Public Sub New(ByVal oPrograma As Programa)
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
        Ui.Run(Sub() Assert.True(New AcessoDados().ExecutaSql(sSql), sSql))
    End Sub

    ''' <summary>Processamento › Proposta, as the user opens it.</summary>
    Private Function AbreProposta() As frmProcesso
        myMain = Ui.Run(Function() New FrmMain())
        Ui.Run(Sub() myMain.Show())
        Ui.Run(Sub() myMain.Menu_proposta.PerformClick())
        Return Ui.Run(Function() myMain.MdiChildren.OfType(Of frmProcesso)().Last())
    End Function

    ''' <summary>The Tab the program sends (SendKeys) after a pick: leaves the active field.</summary>
    Private Shared Sub Tab(ByVal f As frmProcesso)
        Ui.Run(Sub() f.SelectNextControl(f.ActiveControl, True, True, True, True))
    End Sub

    ''' <summary>Types into a field and leaves it, which runs its Validating.</summary>
    Private Shared Sub Escreve(ByVal f As frmProcesso, ByVal oCampo As Control, ByVal sTexto As String)
        Ui.Run(Sub()
                   oCampo.Select()
                   oCampo.Text = sTexto
               End Sub)
        Tab(f)
    End Sub

    ''' <summary>Nova Proposta, then the Tab that loads it; returns its number.</summary>
    Private Shared Function NovaProposta(ByVal f As frmProcesso) As Integer
        Ui.Run(Sub() f.Toolbar_Novo.PerformClick())
        Tab(f)
        Return CInt(Ui.Run(Function() f.tb_numero.Text))
    End Function

    ''' <summary>A new car-credit proposal with holder, agent, vehicle and values, saved.</summary>
    Private Shared Function PropostaGravada(ByVal f As frmProcesso) As Integer
        Dim n = NovaProposta(f)
        Escreve(f, f.tb_Titular_1, Titular)
        Escreve(f, f.tb_Agente, "A1")
        Ui.Run(Sub()
                   f.tb_Marca.Text = "Renault"
                   f.tb_Modelo.Text = "Clio"
                   f.mtb_Matricula.Text = "AA-00-BB"
                   f.tb_ValorPvp.DecimalValue = 25000
                   f.tb_ano.Text = "2024"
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

    Private Shared Function Estado(ByVal n As Integer, Optional ByVal iSector As Integer = 1) As Integer
        Return CInt(Programa.Valor("SELECT Estado FROM isi_processo WHERE Sector_Id = " & iSector & " AND NumeroProcesso = " & n))
    End Function

    Private Shared Function Visivel(ByVal oBotao As ToolStripItem) As Boolean
        Return Ui.Run(Function() oBotao.Available)
    End Function

    <Fact>
    Public Sub NovaProposta_GravadaEReaberta_PorNumeroEPeloSector()
        Dim f = AbreProposta()
        Dim n = PropostaGravada(f)
        Dim dt = Programa.Consulta("SELECT Estado, Nif, CodAgente, CodVen, Marca, matricula, ValorCredito, NumeroMeses, Ano FROM isi_processo WHERE Sector_Id = 1 AND NumeroProcesso = " & n)
        Assert.Equal(10, CInt(dt.Rows(0)("Estado")))
        Assert.Equal(Titular, dt.Rows(0)("Nif"))
        Assert.Equal("A1", dt.Rows(0)("CodAgente"))
        ' The agent's sales person is proposed.
        Assert.Equal("V1", dt.Rows(0)("CodVen"))
        Assert.Equal("AA-00-BB", dt.Rows(0)("matricula"))
        Assert.Equal(20000D, CDec(dt.Rows(0)("ValorCredito")))
        Assert.Equal(1, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_ProcessosNif WHERE Sector_Id = 1 AND NumeroProcesso = " & n)))
        ' Saved, the screen is cleared; typing the number reads it again.
        Assert.Equal("0", Ui.Run(Function() f.tb_numero.Text))
        Le(f, n)
        Assert.Equal("Titular Um", Ui.Run(Function() f.desc_Titular1.Text))
        Assert.Equal("Comercial Um", Ui.Run(Function() f.desc_Comercial.Text))
        Assert.Equal("Processo aberto", Ui.Run(Function() f.lb_Estado.Text))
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
            Programa.Entra("admin", "admin")
            Ui.Run(Sub() myMain.ChamaProposta(n, "Norte"))
            Dim g = Ui.Run(Function() myMain.MdiChildren.OfType(Of frmProcesso)().Last())
            Tab(g)
            Assert.Equal("Norte", Ui.Run(Function() g.cb_Setor.Text))
            Assert.Equal("Titular Dois", Ui.Run(Function() g.desc_Titular1.Text))
        Finally
            Executa("DELETE FROM isi_Utilizador_Sector WHERE Sector_Id = 2")
            Programa.Entra("admin", "admin")
        End Try
    End Sub

    <Fact>
    Public Sub Titulares_ObrigatorioInexistenteRepetidoOuFraude_SaoRecusados()
        Dim f = AbreProposta()
        NovaProposta(f)
        Escreve(f, f.tb_Titular_1, "")
        Assert.Equal("Deve indicar o primeiro titular !", Ui.UltimaMensagem())
        Assert.Same(f.tb_Titular_1, Ui.Run(Function() f.ActiveControl))
        Escreve(f, f.tb_Titular_1, "999999990")
        Assert.Equal("Entidade indicada não existe !", Ui.UltimaMensagem())
        Escreve(f, f.tb_Titular_1, Titular)
        Assert.Equal("Titular Um", Ui.Run(Function() f.desc_Titular1.Text))
        Escreve(f, f.tb_Fia1, Titular)
        Assert.Equal("Cada entidade só pode ser indicada uma vez !", Ui.UltimaMensagem())
        Assert.Equal("", Ui.Run(Function() f.desc_Fia1.Text))
        ' An entity reported as fraud is taken only when the user accepts it.
        Executa("INSERT INTO isi_Fraude (NIF, QuemReportou, Obs) VALUES (N'" & Fiador & "', N'Banco X', N'')")
        Ui.Respostas.Enqueue(DialogResult.No)
        Escreve(f, f.tb_Fia1, Fiador)
        Assert.StartsWith("Este contribuinte foi reportado como fraude.", Ui.UltimaMensagem())
        Assert.Equal("", Ui.Run(Function() f.desc_Fia1.Text))
        Ui.Respostas.Enqueue(DialogResult.Yes)
        Escreve(f, f.tb_Fia1, Fiador)
        Assert.Equal("Fiador Um", Ui.Run(Function() f.desc_Fia1.Text))
        Escreve(f, f.tb_Agente, "X9")
        Assert.Equal("O Agente indicado não existe !", Ui.UltimaMensagem())
        Executa("DELETE FROM isi_Fraude WHERE NIF = N'" & Fiador & "'")
    End Sub

    <Fact>
    Public Sub CreditoPessoal_MensalidadeEDespesas_DasTabelas()
        Dim f = AbreProposta()
        Dim n = NovaProposta(f)
        Ui.Run(Sub() f.cb_Processo.SelectedValue = "PES")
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
        Ui.Run(Sub() f.tb_valorCredito.DecimalValue = 1000)
        Escreve(f, f.tb_numeroMeses, "84")
        Assert.Equal("O valor de crédito não indicado não pode ser liquidado no número de meses indicado !", Ui.UltimaMensagem())
        ' Outside the fee bands the amount is refused.
        Escreve(f, f.tb_numeroMeses, "12")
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
        Assert.Equal(323D, CDec(dt.Rows(0)("Mensalidade")))
        Assert.Equal(150D, CDec(dt.Rows(0)("Cp_ValDes")))
        Assert.Equal(34.5D, CDec(dt.Rows(0)("Cp_ValIva")))
    End Sub

End Class
