''' <summary>
''' The pick lists: each shows the list that its data class builds in a Lista window and returns the
''' code (first column) of the chosen row, or "" when the window is closed without a choice.
''' </summary>
Public Class Cl_Listas

    ''' <summary>
    ''' Every pick list goes through here. A new Lista window is built for each call, titled and
    ''' sized, then shown with the table. Callers that give no width get 500. Marcas and Modelos ask
    ''' for 300, and the process and proponent lists for 600 to 800.
    ''' </summary>
    Private Function Escolhe(ByVal dt As DataTable, ByVal sTitulo As String, Optional ByVal iLargura As Integer = 500) As String
        Dim oLista As New Lista
        oLista.Titulo = sTitulo
        oLista.LarguraDaJanela = iLargura
        oLista.Lista_Prepara(dt)
        Dim oRecord As Syncfusion.Grouping.Record = oLista.Lista_Mostra()
        If oRecord Is Nothing Then Return String.Empty
        ' The value is read by the name of column 0 of the table passed in, so each list returns
        ' whatever column its data class puts first. For ProcessosNaoLiquidados that is the
        ' caller's own first column.
        Return oRecord.GetValue(dt.Columns(0).ColumnName).ToString()
    End Function

    Public Function Agentes() As String
        Return Escolhe(New cl_Agentes().Lista_Get(), "Pontos de Venda")
    End Function

    Public Function Angariadores() As String
        Return Escolhe(New cl_Angariadores().Lista(), "Angariadores")
    End Function

    Public Function CodigoPostal() As String
        Return Escolhe(New cl_CodigosPostais().Lista(), "Códigos Postais")
    End Function

    ''' <summary>
    ''' bTodos goes to cl_Comerciais.Lista unchanged, and FrmComerciais always passes True.
    ''' </summary>
    Public Function Comerciais(ByVal bTodos As Boolean) As String
        Return Escolhe(New cl_Comerciais().Lista(bTodos), "Comerciais")
    End Function

    Public Function Financeiras(ByVal bTodas As Boolean) As String
        Return Escolhe(New cl_Financeiras().Lista(bTodas), "Financeiras")
    End Function

    Public Function Marcas() As String
        Return Escolhe(New cl_Marcas().Lista(), "Marcas", 300)
    End Function

    Public Function Modelos(ByVal sMarca As String) As String
        Return Escolhe(New cl_Modelos().Lista(sMarca), "Modelos", 300)
    End Function

    Public Function ProcessosNaoLiquidados(ByVal dt As DataTable) As String
        ' Only this list receives a ready-built table from the caller instead of building its own.
        ' A Nothing table therefore returns "" at once, and no window opens.
        If dt Is Nothing Then Return String.Empty
        Return Escolhe(dt, "Propostas não liquidadas", 600)
    End Function

    Public Function ProcessosSector(ByVal iSector As Integer) As String
        Return Escolhe(New cl_Processo().Lista(iSector), "Propostas", 800)
    End Function

    Public Function Proponentes(ByVal bVip As Boolean) As String
        Return Escolhe(New Cl_Preponentes().Lista(bVip), "Proponentes", 600)
    End Function

    Public Function RecusasPreponentes(ByVal sNif As String) As String
        Return Escolhe(New Cl_Preponentes().Recusas(sNif), "Recusas do proponente", 700)
    End Function

    Public Function Sectores() As String
        Return Escolhe(New cl_Sectores().Lista(), "Sectores")
    End Function

    Public Function TiposFinanciamento() As String
        Return Escolhe(New cl_TipoFinanciamento().Lista(), "Tipos de Financiamento")
    End Function

    Public Function TiposProcesso() As String
        Return Escolhe(New cl_TipoProcesso().Lista(), "Tipos de Processo")
    End Function

    Public Function Utilizadores(ByVal bInactivos As Boolean) As String
        Return Escolhe(New cl_Utilizadores().Lista(bInactivos), "Utilizadores")
    End Function

End Class
