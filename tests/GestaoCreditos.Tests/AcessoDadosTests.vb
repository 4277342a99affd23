Imports System.IO

''' <summary>The shared data classes: AcessoDados (= Geral.AcessoDados), cl_Logs, Cl_Listas.</summary>
<Collection("Programa")>
Public Class AcessoDadosTests

    ''' <summary>
    ''' The body is empty because the Programa argument is the "Programa" collection's shared
    ''' fixture, which xUnit creates once and passes to each test class in that collection, and
    ''' nothing more is needed from it here.
    ''' </summary>
    Public Sub New(ByVal oPrograma As Programa)
    End Sub

    <Fact>
    Public Sub ExecutaSqlEmTransacao_NaoDeixaNadaQuandoUmaInstrucaoFalha()
        Dim oDados As New Geral.AcessoDados With {.ConectionString = mySession.ConnectionString}
        ' The second statement targets a table that does not exist, so it fails after the first
        ' insert has run; the zero count below shows the first insert was undone along with it.
        Dim bOk = Ui.Run(Function() oDados.ExecutaSqlEmTransacao(New List(Of String) From {
            "INSERT INTO isi_Marcas (Marca) VALUES (N'Transaccao')",
            "INSERT INTO tabela_que_nao_existe (x) VALUES (1)"}))
        Assert.False(bOk)
        Assert.Equal(0, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_Marcas WHERE Marca = N'Transaccao'")))
        ' The same insert on its own then succeeds and is counted exactly once, so the earlier
        ' zero came from the rollback and not from an insert that could never work.
        Assert.True(Ui.Run(Function() oDados.ExecutaSqlEmTransacao(New List(Of String) From {"INSERT INTO isi_Marcas (Marca) VALUES (N'Transaccao')"})))
        Assert.Equal(1, CInt(Programa.Valor("SELECT COUNT(*) FROM isi_Marcas WHERE Marca = N'Transaccao'")))
    End Sub

    <Fact>
    Public Sub LogInserir_GravaUtilizadorEMaquina()
        Ui.Run(Sub() Call New cl_Logs().Log_inserir("Teste de registo 'x'"))
        Dim dt = Programa.Consulta("SELECT CodigoUtil, Maquina, Accao FROM isi_Log WHERE Accao LIKE N'Teste de registo%'")
        Assert.Equal("admin", dt.Rows(0)("CodigoUtil"))
        Assert.Equal(My.Computer.Name, dt.Rows(0)("Maquina"))
        ' The single quotes passed in come back as acute accents (´), so Log_inserir rewrites them
        ' before the text is stored.
        Assert.Equal("Teste de registo ´x´", dt.Rows(0)("Accao"))
    End Sub

    <Fact>
    Public Sub InserirLogotipo_GuardaOsBytesDoFicheiro()
        Dim sFicheiro = Path.GetTempFileName() & ".png"
        ' Arbitrary bytes under a .png name; the assertion compares the stored value byte for
        ' byte, so the content need not be a valid image.
        Dim bytes As Byte() = {137, 80, 78, 71, 1, 2, 3}
        File.WriteAllBytes(sFicheiro, bytes)
        Dim f As FrmMain = Ui.Run(Function() New FrmMain())
        Ui.Run(Sub() f.Show())
        ' Called before PerformClick, so the chosen file is already in place when the menu item
        ' asks for one.
        Ui.EscolheFicheiro(sFicheiro)
        Ui.Run(Sub() f.InserirLogotipoToolStripMenuItem.PerformClick())
        Ui.Run(Sub() f.Close())
        ' Reads back the row filtered on Aplicacao = 5 and compares it with the bytes written to
        ' the file.
        Assert.Equal(bytes, DirectCast(Programa.Valor("SELECT Logotipo FROM isi_Logotipo WHERE Aplicacao = 5"), Byte()))
    End Sub

    <Fact>
    Public Sub ListaDeSectores_DevolveOCodigoEscolhido_OuNadaAoFechar()
        Dim f As frmSector = Ui.Run(Function() New frmSector())
        Ui.Run(Sub() f.Show())
        Ui.EscolheNaLista("1")
        Ui.Run(Sub() f.bt_Lista.PerformClick())
        Assert.Equal("1", Ui.Run(Function() f.tb_Codigo.Text))
        Ui.Run(Sub() f.tb_Codigo.Text = "")
        ' Passing Nothing makes the list return no choice, as when it is closed, and tb_Codigo
        ' must then stay empty.
        Ui.EscolheNaLista(Nothing)
        Ui.Run(Sub() f.bt_Lista.PerformClick())
        Assert.Equal("", Ui.Run(Function() f.tb_Codigo.Text))
        Ui.Run(Sub() f.Close())
    End Sub

End Class
