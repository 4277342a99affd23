''' <summary>
''' Turns a code into its display text by delegating to a lookup class. Each method creates the
''' matching class, calls its Ler with the code, and returns the Nome column of the first row, or
''' Descricao for process types. No rows gives an empty string, and rows past the first are ignored.
''' Every call creates a new lookup object and calls Ler again.
''' </summary>
Public Class Cl_validacoes
    Public Function DescricaoPostal_Get(ByVal sCodigo As String) As String
        Dim local As New cl_CodigosPostais
        Dim dt As DataTable
        Dim sRet As String
        ' ToString on a Nothing code throws before Ler runs.
        dt = local.Ler(sCodigo.ToString)
        If dt.Rows.Count = 0 Then
            sRet = ""
        Else
            sRet = dt.Rows(0)("Nome").ToString
        End If
        Return sRet
    End Function

    ''' <summary>
    ''' Both DescricaoVendedor_Get and DescricaoComercial_Get read cl_Comerciais, so they return the
    ''' same name for the same code.
    ''' </summary>
    Public Function DescricaoVendedor_Get(ByVal sCodigo As String) As String
        Dim local As New cl_Comerciais
        Dim dt As DataTable
        Dim sRet As String
        dt = local.Ler(sCodigo.ToString)
        If dt.Rows.Count = 0 Then
            sRet = ""
        Else
            sRet = dt.Rows(0)("Nome").ToString
        End If
        Return sRet
    End Function
    ''' <summary>
    ''' No return type is declared, so the result is Object, though the value is still the Nome
    ''' string or an empty string.
    ''' </summary>
    Public Function DescricaoAgente_Get(ByVal sCodigo As String)
        Dim local As New cl_Agentes
        Dim dt As DataTable
        Dim sRet As Object
        dt = local.Ler(sCodigo.ToString)
        If dt.Rows.Count = 0 Then
            sRet = ""
        Else
            sRet = dt.Rows(0)("Nome").ToString
        End If
        Return sRet
    End Function
    Public Function DescricaoComercial_Get(ByVal sCodigo As String)
        Dim local As New cl_Comerciais
        Dim dt As DataTable
        Dim sRet As Object
        dt = local.Ler(sCodigo.ToString)
        If dt.Rows.Count = 0 Then
            sRet = ""
        Else
            sRet = dt.Rows(0)("Nome").ToString
        End If
        Return sRet
    End Function
    Public Function DescricaoAngariador_Get(ByVal sCodigo As String)
        Dim local As New cl_Angariadores
        Dim dt As DataTable
        Dim sRet As Object
        dt = local.Ler(sCodigo.ToString)
        If dt.Rows.Count = 0 Then
            sRet = ""
        Else
            sRet = dt.Rows(0)("Nome").ToString
        End If
        Return sRet
    End Function
    Public Function DescricaoTipoProcesso_Get(ByVal sCodigo As String) As String
        Dim local As New cl_TipoProcesso
        Dim dt As DataTable
        Dim sRet As String
        dt = local.Ler(sCodigo.ToString)
        If dt.Rows.Count = 0 Then
            sRet = ""
        Else
            ' Process types are read from Descricao rather than Nome.
            sRet = dt.Rows(0)("Descricao").ToString
        End If
        Return sRet
    End Function
    Public Function DescricaoEntidade_Get(ByVal sCodigo As String) As String
        Dim local As New Cl_Preponentes
        Dim dt As DataTable
        Dim sRet As String
        dt = local.Ler(sCodigo.ToString)
        If dt.Rows.Count = 0 Then
            sRet = ""
        Else
            sRet = dt.Rows(0)("Nome").ToString
        End If
        Return sRet
    End Function
    Public Function DescricaoFinanceiras_Get(ByVal sCodigo As String)
        Dim local As New cl_Financeiras
        Dim dt As DataTable
        Dim sRet As Object
        dt = local.Ler(sCodigo.ToString)
        If dt.Rows.Count = 0 Then
            sRet = ""
        Else
            sRet = dt.Rows(0)("Nome").ToString
        End If
        Return sRet
    End Function
End Class
