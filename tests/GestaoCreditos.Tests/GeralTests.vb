''' <summary>
''' Checks cl_Geral's NIF check-digit test and the round trip of Encripta and Desencripta, including
''' that Geral.Base encrypts to the same text.
''' </summary>
Public Class GeralTests

    <Fact>
    Public Sub VerificaNIF_AceitaSoODigitoDeControloCerto()
        Dim oGeral As New cl_Geral
        ' For 123456789, the first eight digits weighted 9 down to 2 sum to 156, and 156 mod 11 =
        ' 2, so the check digit is 11 - 2 = 9.
        Assert.True(oGeral.VerificaNIF("123456789"))
        Assert.False(oGeral.VerificaNIF("123456788"))
        ' Soma mod 11 <= 1 gives a check digit of 0.
        Assert.True(oGeral.VerificaNIF("100000010"))
    End Sub

    <Fact>
    Public Sub VerificaNIF_RecusaPrimeiroDigitoOuTamanhoErrado()
        Dim oGeral As New cl_Geral
        Assert.False(oGeral.VerificaNIF("323456789"))
        Assert.False(oGeral.VerificaNIF("12345678"))
        Assert.False(oGeral.VerificaNIF("12345678X"))
        Assert.False(oGeral.VerificaNIF(""))
    End Sub

    <Fact>
    Public Sub Encripta_Desencripta_DevolveOTexto()
        Dim oGeral As New cl_Geral
        Dim sCifra As String = oGeral.Encripta("Segredo 1")
        Assert.NotEqual("Segredo 1", sCifra)
        Assert.Equal("Segredo 1", oGeral.Desencripta(sCifra))
        ' Geral.Base is the same class: what frmUtilizadores stores, the login reads back.
        Assert.Equal(sCifra, New Geral.Base().Encripta("Segredo 1"))
    End Sub

End Class
