' The maker's library "Geral", of which the program uses these classes. Where the project already
' holds the class, the Geral name reaches that same class.
Namespace Global.Geral

    ''' <summary>Geral.AcessoDados is the project's AcessoDados.</summary>
    Public Class AcessoDados
        Inherits Global.GestaoCreditos.AcessoDados
    End Class

    ''' <summary>Geral.Base is the project's cl_Geral (VerificaNIF, Encripta...).</summary>
    Public Class Base
        Inherits Global.GestaoCreditos.cl_Geral
    End Class

End Namespace
