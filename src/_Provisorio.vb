' PROVISIONAL (lead's scaffolding, removed as the issues land): compile-only placeholders for classes
' that other work items write. Every member throws: nothing here is a working implementation.
Public Class cl_Paineis
    Public Function SituacaoMensal(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Vendas_Ano(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Vendas_Vendedor(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function ValorCreditosNoMes(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function NumeroProcessosTerminados(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Vendedores_Top(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Agentes_Top(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Financeiras_Top(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Vendedores_Top_Recusado(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Agentes_Top_Recusados(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Financeiras_Top_Recusados(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
    Public Function Cliente_Propostas(ParamArray a() As Object) As Object
        Throw New NotImplementedException()
    End Function
End Class
