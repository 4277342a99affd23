''' <summary>
''' Holds application-wide state and helpers. It has a session object shared through a public field,
''' a version label read from the assembly, a grid setup routine, and fixed name, number and alert
''' colours. Nothing here assigns the session, so it stays Nothing until other code sets it.
''' </summary>
Module Variaveis
    Public mySession As cl_sessao
    Public Function Versao() As String
        Dim bVer() As String = Split(My.Application.Info.Version.ToString(), ".")
        Versao = "Versão: " + bVer(0) + "." + bVer(1) + "." + bVer(2) + " Build: " + bVer(3)

        Return Versao

    End Function

    ''' <summary>
    ''' The three flags set AllowNew, AllowRemove and AllowEdit on the table descriptor, while the
    ''' look, sorting, grouping and selection are the same for every grid.
    ''' </summary>
    Public Sub FormataGrelha(Grid As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl, bPodeAdicionar As Boolean, bPodeApagar As Boolean, bPodeEditar As Boolean)
        Grid.GridVisualStyles = CType(9, Syncfusion.Windows.Forms.GridVisualStyles)
        Grid.EnableAutoSize = True
        With Grid
            .Table.DefaultRecordRowHeight = 20
            .AllowedOptimizations = CType(1, Syncfusion.Grouping.EngineOptimizations)
            .ShowGroupDropArea = True
            .TableOptions.AllowSortColumns = True
            ' Together with row selection below, this limits the grid to one whole row selected at
            ' a time.
            .TableOptions.ListBoxSelectionMode = SelectionMode.One
            .TableOptions.AllowSelection = Syncfusion.Windows.Forms.Grid.GridSelectionFlags.Row Or Syncfusion.Windows.Forms.Grid.GridSelectionFlags.AlphaBlend
            .TableDescriptor.AllowEdit = bPodeEditar
            .TableDescriptor.AllowNew = bPodeAdicionar
            .TableDescriptor.AllowRemove = bPodeApagar
            .TopLevelGroupOptions.ShowCaption = False
            .GridGroupDropArea.DragColumnHeaderText = "Arraste para aqui para ordenar..."
            ' The new-record row appears only after the existing records, never before them.
            .TopLevelGroupOptions.ShowAddNewRecordAfterDetails = True
            .TopLevelGroupOptions.ShowAddNewRecordBeforeDetails = False
            .BorderStyle = BorderStyle.None

        End With

    End Sub

    Public Const sNomeAplicacao As String = "galteRel"
    Public Const iNumeroAplicacao As Integer = 5


    Public myboxAlertBackColor As Color = Drawing.Color.FromArgb(0, 115, 198)
    Public myboxAlertForekColor As Color = Drawing.Color.White


End Module
