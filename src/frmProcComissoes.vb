' Lets a user pick a sector, month, year and one code, then load commission rows for one of three
' kinds chosen by ccTipo. The rows appear in a Syncfusion grouping grid, where the user can adjust
' them and save them. Load sets the title, width and oproc, then LimpaEcran resets the filters.
' bt_Pesquisar dispatches to one of three loaders, each binding a DataTable from oproc and
' formatting its columns by position. Edits to percentage or value cells are cross-recalculated in
' the cell-validated handler, and bt_Confirmar walks the bound table, writing each row back
' through oproc. The code box keeps focus until its code validates, except when leaving through
' btSair.
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping


Public Class frmProcComissoes
    ''' <summary>
    ''' Selects which loader, lookup, validator and save path every handler uses; the numeric values
    ''' are only compared, never stored.
    ''' </summary>
    Public Enum tipo
        Empresa = 0
        Agentes = 1
        Comerciais = 2
    End Enum
    ''' <summary>
    ''' Must be assigned by the caller before the form loads, because Load picks the title and width
    ''' from it and LimpaEcran shows or hides controls by it.
    ''' </summary>
    Public ccTipo As tipo
    ''' <summary>
    ''' Also needed before Load, which copies its Icon, and again on double click, where
    ''' ChamaProposta is called on it.
    ''' </summary>
    Public myParent As FrmMain


    ''' <summary>
    ''' Set only by btSair just before Close, so tb_Codigo_Validating stops cancelling and the form
    ''' can close even with an empty or unknown code.
    ''' </summary>
    Private bPodeSair As Boolean = False
    ''' <summary>
    ''' Created in Load; the loaders, validators and bt_Confirmar all call it, so none of them works
    ''' before Load has run.
    ''' </summary>
    Private oproc As cl_Comissoes

    Public Sub Agentes_CarregaGrelha()

        Dim dr As DataTable
        Dim CodSector As Integer
        Dim CodAgente As String
        Dim Mes As Integer
        Dim Ano As Integer
        Dim cl_DataAbertura As Boolean

        ' Val turns a missing or non-numeric SelectedValue into 0 instead of raising.
        CodSector = Val(DirectCast(cb_SetorGrelha, ComboBoxAdv).SelectedValue)

        cl_DataAbertura = cb_DataAbertura.Checked

        ' cb_Mes holds the twelve months in order, so index 0 (Janeiro) gives month 1 and index 11
        ' gives 12.
        Mes = Val(DirectCast(cb_Mes, ComboBoxAdv).SelectedIndex) + 1
        ' The year comes from the item text, e.g. "2024" gives 2024; the list is filled by
        ' LimpaEcran.
        Ano = Val(DirectCast(cb_Ano, ComboBoxAdv).Text.ToString())

        CodAgente = tb_Codigo.Text.ToString

        dr = oproc.Comissoes_Agente_Ler(CodSector, CodAgente, Mes, Ano)

        ' Formatting is applied before binding, so the per-column settings below override whatever
        ' it sets.
        FormataGrelha(Grelha, False, False, True)

        With Grelha

            .DataSource = dr

            ' Columns are addressed by position, so every index here depends on the column order
            ' returned by Comissoes_Agente_Ler; reordering that result shifts these settings onto
            ' other columns.
            .TableDescriptor.Columns(0).ReadOnly = True
            .TableDescriptor.Columns(0).Width = 85

            ' Hiding a column only removes it from display; the values stay in the bound
            ' DataTable.
            .TableDescriptor.VisibleColumns.Remove("CodAgente")
            .TableDescriptor.VisibleColumns.Remove("Nome")

            .TableDescriptor.Columns(3).ReadOnly = True
            .TableDescriptor.Columns(3).Width = 110
            .TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.Format = "dd/MM/yyyy"
            .TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center

            .TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
            .TableDescriptor.Columns(4).ReadOnly = True
            .TableDescriptor.Columns(4).Width = 110
            .TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell.Format = "###,##0.00"

            .TableDescriptor.Columns(5).ReadOnly = True
            .TableDescriptor.Columns(5).Width = 60
            .TableDescriptor.Columns(5).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns(5).Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns(6).ReadOnly = True
            .TableDescriptor.Columns(6).Width = 110
            .TableDescriptor.Columns(6).Appearance.AnyRecordFieldCell.Format = "###,##0.00"

            ' Only columns 7 and 8 accept edits in this layout; every other column is read-only.
            .TableDescriptor.Columns(7).ReadOnly = False
            .TableDescriptor.Columns(7).Width = 60
            .TableDescriptor.Columns(7).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns(7).Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
            .TableDescriptor.Columns(7).Appearance.AnyRecordFieldCell.Format = "###,##0.00"

            .TableDescriptor.Columns(8).ReadOnly = False
            .TableDescriptor.Columns(8).Width = 110
            .TableDescriptor.Columns(8).Appearance.AnyRecordFieldCell.Format = "###,##0.00"


            .TableDescriptor.Columns(9).ReadOnly = True
            .TableDescriptor.Columns(9).Width = 110
            .TableDescriptor.Columns(9).Appearance.AnyRecordFieldCell.Format = "###,##0.00"

            ' Titular is hidden here, but bt_Confirmar still reads it from the DataRow to build
            ' the movement description.
            .TableDescriptor.VisibleColumns.Remove("Titular")

        End With

    End Sub

    ''' <summary>
    ''' Resets every filter and hides the grid. It runs on Load, after a confirmation and on cancel,
    ''' so any state shown must be rebuilt from here.
    ''' </summary>
    Public Sub LimpaEcran()
        Dim o As New cl_Sectores
        With cb_SetorGrelha
            ' The sector list is limited by mySession.AcessoSectores, and index 0 preselects its
            ' first entry.
            .DataSource = o.Lista(mySession.AcessoSectores)
            .DisplayMember = "Descrição"
            .ValueMember = "Código"
            .SelectedIndex = 0
        End With
        o = Nothing

        cb_DataAbertura.Checked = False

        Dim i As Integer

        With cb_Mes
            .Items.Clear()
            .Items.Add("Janeiro")
            .Items.Add("Fevereiro")
            .Items.Add("Março")
            .Items.Add("Abril")
            .Items.Add("Maio")
            .Items.Add("Junho")
            .Items.Add("Julho")
            .Items.Add("Agosto")
            .Items.Add("Setembro")
            .Items.Add("Outubro")
            .Items.Add("Novembro")
            .Items.Add("Dezembro")
            ' Now.Month is 1 to 12, so subtracting 1 selects the current month, e.g. March gives
            ' index 2.
            .SelectedIndex = Now.Month - 1
        End With

        With cb_Ano
            .Items.Clear()
            ' Years run from the current year down to 2006, so index 0 below is always the current
            ' year.
            For i = Now.Year To 2006 Step -1
                .Items.Add(CStr(i))
            Next
            .SelectedIndex = 0
        End With

        ' The grid stays hidden until bt_Pesquisar loads and shows it.
        Grelha.Visible = False

        Lb_Setor.BorderStyle = BorderStyle.None
        lb_Nome.BorderStyle = BorderStyle.None
        lb_Nome.Text = ""

        Pb.Visible = False

        ' The checkbox feeds only the Empresa query, so it is shown just for that kind.
        If ccTipo = tipo.Empresa Then
            cb_DataAbertura.Visible = True
        Else
            cb_DataAbertura.Visible = False
        End If

        ' The six boxes are filled by Comerciais_carregaGrelha; for other kinds they keep their
        ' designer visibility.
        If ccTipo = tipo.Comerciais Then

            lb_ObjectivosMensais.BorderStyle = BorderStyle.None
            lb_ObjectivosMensais.Visible = True

            lb_ObjectivosAcumulados.BorderStyle = BorderStyle.None
            lb_ObjectivosAcumulados.Visible = True

            tb_OMP.Visible = True
            tb_OMP.Text = Format(0, "###,###.##")

            tb_OMR.Visible = True
            tb_OMR.Text = Format(0, "###,###.##")

            tb_OMD.Visible = True
            tb_OMD.Text = Format(0, "###,###.##")

            tb_OAP.Visible = True
            tb_OAP.Text = Format(0, "###,###.##")

            tb_OAR.Visible = True
            tb_OAR.Text = Format(0, "###,###.##")

            tb_OAD.Visible = True
            tb_OAD.Text = Format(0, "###,###.##")

        End If

    End Sub

    ''' <summary>
    ''' Saves every loaded row through oproc, by kind, then clears the grid and filters. The table
    ''' is read by column name, so each kind depends on its loader returning those exact names:
    ''' "Comissão", "Vl. Comissão" with a space, and "Vl.Comissão" without.
    ''' </summary>
    Private Sub bt_Confirmar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Confirmar.Click

        Dim DtGr As DataTable
        Dim Prop As Integer
        Dim Cod As String
        Dim CodSector As Integer
        Dim Valor As Double
        Dim DataAbertura As Date = Now.Date
        Dim descr As String

        ' The typed code is reused as the reference passed with each movement or commission saved
        ' below.
        Dim RefAgendamento As String = tb_Codigo.Text.ToString
        Dim minhaLOG As cl_Logs
        minhaLOG = New cl_Logs

        Grelha.Update()
        DtGr = DirectCast(Grelha.DataSource, DataTable)
        ' Nothing is bound before the first search or after a previous confirmation, so the click
        ' does nothing then.
        If DtGr Is Nothing Then Exit Sub

        CodSector = CType(DirectCast(cb_SetorGrelha, ComboBoxAdv).SelectedValue, Integer)

        Pb.Minimum = 0
        ' Maximum equals the row count, so the per-row increment ends exactly at Maximum; with no
        ' rows the loop never runs.
        Pb.Maximum = DtGr.Rows.Count
        Pb.Value = 0
        Pb.Visible = True

        For Each dRow As DataRow In DtGr.Rows

            Pb.Value += 1

            Select Case ccTipo

                Case tipo.Empresa

                    ' For Empresa only rows whose Ok cell is checked are logged and saved; the
                    ' other two kinds save every row.
                    If dRow.Item("Ok") = True Then

                        minhaLOG.Log_inserir("Comissão da proposta - " & dRow.Item("Proposta"))

                        Prop = dRow.Item("Proposta")
                        Valor = dRow.Item("Comissão")

                        oproc.Comissoes_Empresa_Gravar(CodSector, Prop, Valor)

                    End If


                Case tipo.Agentes

                    Prop = dRow.Item("Proposta")
                    Valor = dRow.Item("Vl. Comissão")

                    ' Mid with start 1 and length 50 caps the description at 50 characters, e.g. a
                    ' long holder name is cut off.
                    descr = Mid("Com. Proposta " & Prop & " - " & dRow.Item("Titular"), 1, 50)
                    minhaLOG.Log_inserir("Agente - " & descr)

                    ' Each agent row first adds a movement dated today, marked "C" and tagged with
                    ' the typed code, then records the commission for the same proposal.
                    oproc.MovimentosFinanceiros_Adicionar(0, DataAbertura, "", "", CodSector, Prop, descr, Valor, "C", RefAgendamento, "")

                    oproc.Comissoes_Agente_Gravar(CodSector, Prop, Valor)


                Case tipo.Comerciais

                    Prop = dRow.Item("Proposta")

                    ' This kind converts through TransformaEmDouble, while the agent branch relies
                    ' on implicit conversion of the cell value.
                    Valor = TransformaEmDouble(dRow.Item("Vl.Comissão"))


                    descr = Mid("Com. Proposta " & Prop & " - " & TransformaEmString(dRow.Item("Cliente")), 1, 50)
                    minhaLOG.Log_inserir("Comercial - " & descr)

                    oproc.Comissoes_Comerciais_Gravar(CodSector, Prop, Valor, descr, RefAgendamento)

            End Select

        Next

        minhaLOG = Nothing

        Pb.Visible = False
        ' Unbinding before LimpaEcran means a second click exits at the Nothing check above
        ' instead of saving the same rows again.
        Grelha.DataSource = Nothing
        LimpaEcran()
        cb_SetorGrelha.Select()

    End Sub

    ''' <summary>
    ''' Opens the lookup list matching the kind and, if a code is chosen, puts it in tb_Codigo.
    ''' </summary>
    Private Sub bt_Lista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Lista.Click

        Dim procura As New Cl_Listas

        Dim Obj As String = String.Empty

        Select Case ccTipo
            Case tipo.Empresa
                Obj = procura.Financeiras(False)

            Case tipo.Agentes
                Obj = procura.Agentes()

            Case tipo.Comerciais
                Obj = procura.Comerciais(False)

        End Select

        ' A string compare with "" is true for any non-empty result, so a cancelled lookup leaves
        ' the box untouched.
        If Obj > "" Then
            tb_Codigo.Text = Obj.ToString
            tb_Codigo.Select()
            ' Tabbing away from the box triggers tb_Codigo_Validating, which checks the chosen
            ' code and fills lb_Nome.
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()

        End If

        procura = Nothing

    End Sub

    ''' <summary>
    ''' Dispatches to the loader of the current kind and only then shows the grid.
    ''' </summary>
    Private Sub bt_Pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Pesquisar.Click

        Select Case ccTipo
            Case tipo.Empresa
                Empresa_carregaGrelha()

            Case tipo.Agentes
                Agentes_CarregaGrelha()

            Case tipo.Comerciais
                Comerciais_carregaGrelha()

        End Select

        Grelha.Visible = True

    End Sub

    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click

        ' The flag is raised before Close so the code box's Validating handler cannot block
        ' leaving the form.
        bPodeSair = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Loads company commission rows for the sector, code, month and year, passing the checkbox
    ''' state to the query as well.
    ''' </summary>
    Private Sub Empresa_carregaGrelha()

        Dim dr As DataTable
        Dim CodSector As Integer
        Dim OK As Boolean
        Dim mes As Integer
        Dim ano As Integer

        CodSector = Val(DirectCast(cb_SetorGrelha, ComboBoxAdv).SelectedValue)

        OK = cb_DataAbertura.Checked

        mes = Val(DirectCast(cb_Mes, ComboBoxAdv).SelectedIndex) + 1
        ano = Val(DirectCast(cb_Ano, ComboBoxAdv).Text.ToString())

        dr = oproc.Comissoes_Empresa_Ler(CodSector, tb_Codigo.Text.ToString, OK, mes, ano)

        FormataGrelha(Grelha, False, False, True)


        With Grelha

            .DataSource = dr

            ' As in the other loaders, indexes follow the column order of Comissoes_Empresa_Ler;
            ' only columns 3 and 4 are editable here.
            .TableDescriptor.Columns(0).ReadOnly = True
            .TableDescriptor.Columns(0).Width = 75

            .TableDescriptor.Columns(1).ReadOnly = True
            .TableDescriptor.Columns(1).Width = 150
            .TableDescriptor.Columns(1).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns(1).Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns(2).ReadOnly = True
            .TableDescriptor.Columns(2).Width = 400

            .TableDescriptor.Columns(3).ReadOnly = False
            .TableDescriptor.Columns(3).Width = 80
            .TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.Format = "###,##0.00"

            .TableDescriptor.Columns(4).ReadOnly = False
            .TableDescriptor.Columns(4).Width = 30
            .TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle

        End With

    End Sub

    Private Sub frmProcComissoes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' Works because Load sets KeyPreview, so the form sees Enter before the focused control;
        ' suppressing it stops the control from handling it too.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    ''' <summary>
    ''' Places the buttons along the bottom edge and stretches the group box and grid to the width.
    ''' For example, a 1000x600 client area with a 75x23 btSair puts it at Top 567 and Left 915.
    ''' </summary>
    Private Sub frmProcComissoes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        With btSair
            .Top = Me.ClientSize.Height - (.Height + 10)
            .Left = Me.ClientSize.Width - (.Width + 10)
        End With

        With bt_Confirmar
            .Left = 10
            .Top = btSair.Top
        End With
        With bt_cancelar
            .Top = btSair.Top
            .Left = bt_Confirmar.Left + bt_Confirmar.Width + 10
        End With
        With bt_ExportarExcell
            .Top = btSair.Top
            .Left = bt_cancelar.Left + bt_cancelar.Width + 10
        End With
        With Pb
            .Top = btSair.Top
            .Left = bt_ExportarExcell.Left + bt_ExportarExcell.Width + 10
            ' The width leaves a 10 pixel gap after bt_ExportarExcell and before btSair.
            .Width = btSair.Left - (bt_ExportarExcell.Left + bt_ExportarExcell.Width + 20)
        End With
        With gb_1
            .Top = 20
            .Left = 10
            .Width = Me.ClientSize.Width - 20
        End With
        With Grelha
            .Left = 10
            .Width = Me.ClientSize.Width - 20

            'calcular a partir de Gb e antes Btsair

            .Top = gb_1.Top + gb_1.Height + 10
            ' Together with Top, this keeps 10 pixels between the grid and gb_1 above and btSair
            ' below.
            .Height = btSair.Top - (gb_1.Top + gb_1.Height + 20)
        End With

    End Sub

    Private Sub frmProcComissoesvb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Needed so frmProcComissoes_KeyDown receives Enter from any child control.
        KeyPreview = True
        ' The widths are the designer's (font 6 wide), scaled as the font scaled the controls.
        Select Case ccTipo
            Case tipo.Empresa
                Me.Text = "Comissões de Empresa"
                ' The result is assigned to an Integer property, so it is rounded; at a font width
                ' of 7, 830 * 7 / 6 is about 968.3, which gives 968.
                Me.Width = 830 * CurrentAutoScaleDimensions.Width / 6
            Case tipo.Agentes
                Me.Text = "Comissões de Ponto de Venda"
                Me.Width = 830 * CurrentAutoScaleDimensions.Width / 6
            Case tipo.Comerciais
                Me.Text = "Comissões de  Comerciais"
                Me.Width = 1235 * CurrentAutoScaleDimensions.Width / 6
            Case Else
                Me.Text = ""
        End Select
        Icon = myParent.Icon
        oproc = New cl_Comissoes

        ' Centres the form on the primary screen's working area; a 1920 wide area and a 968 wide
        ' form give Left 476.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2

        ' Runs after oproc is created and ccTipo is known, since the reset shows or hides controls
        ' by kind.
        LimpaEcran()

    End Sub

    Private Sub gb_1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gb_1.Enter

    End Sub

    ''' <summary>
    ''' Keeps focus in tb_Codigo until it holds a code the current kind's validator recognises, and
    ''' shows the returned text in lb_Nome.
    ''' </summary>
    Private Sub tb_Codigo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tb_Codigo.Validating

        If bPodeSair = True Then
            e.Cancel = False

            Exit Sub
        End If

        Dim oObj As String = String.Empty

        ' A blank or all-space entry is rejected without calling oproc.
        If tb_Codigo.Text.Trim = "" Then
            e.Cancel = True
            Exit Sub
        End If

        Select Case ccTipo

            Case tipo.Empresa
                oObj = oproc.Financeiras_Validar(tb_Codigo.Text.Trim)

            Case tipo.Agentes
                oObj = oproc.Agentes_Validar(tb_Codigo.Text.Trim)

            Case tipo.Comerciais
                oObj = oproc.Comerciais_Validar(tb_Codigo.Text.Trim)

        End Select

        ' An empty result from the validator counts as an unknown code and keeps focus in the box.
        If oObj = "" Then

            e.Cancel = True

        Else
            lb_Nome.Text = oObj
            e.Cancel = False

        End If

    End Sub

    ''' <summary>
    ''' Loads the sales commission rows, then fills the six summary boxes from cl_Objectivos for the
    ''' same year, month and code.
    ''' </summary>
    Private Sub Comerciais_carregaGrelha()

        Dim dr As DataTable
        Dim CodSector As Integer
        Dim Mes As Integer
        Dim Ano As Integer

        CodSector = Val(DirectCast(cb_SetorGrelha, ComboBoxAdv).SelectedValue)

        Mes = Val(DirectCast(cb_Mes, ComboBoxAdv).SelectedIndex) + 1
        Ano = Val(DirectCast(cb_Ano, ComboBoxAdv).Text.ToString())

        dr = oproc.Comissoes_Comerciais_ler(CodSector, tb_Codigo.Text.ToString, Mes, Ano)

        ' Only columns 10 and 11 are editable in this layout; the indexes follow the column order
        ' of Comissoes_Comerciais_ler.
        FormataGrelha(Grelha, False, False, True)


        With Grelha

            .DataSource = dr

            .TableDescriptor.Columns(0).ReadOnly = True
            .TableDescriptor.Columns(0).Width = 75

            .TableDescriptor.Columns(1).ReadOnly = True
            .TableDescriptor.Columns(1).Width = 150

            .TableDescriptor.Columns(2).ReadOnly = True
            .TableDescriptor.Columns(2).Width = 150
            .TableDescriptor.Columns(2).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Left
            .TableDescriptor.Columns(2).Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns(3).ReadOnly = True
            .TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.Format = "dd/MM/yyyy"
            .TableDescriptor.Columns(3).Width = 90
            .TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns(4).ReadOnly = True
            .TableDescriptor.Columns(4).Width = 60
            .TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns(5).ReadOnly = True
            .TableDescriptor.Columns(5).Width = 90
            .TableDescriptor.Columns(5).Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns(6).ReadOnly = True
            .TableDescriptor.Columns(6).Width = 75
            .TableDescriptor.Columns(6).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns(6).Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns(7).ReadOnly = True
            .TableDescriptor.Columns(7).Width = 90
            .TableDescriptor.Columns(7).Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns(8).ReadOnly = True
            .TableDescriptor.Columns(8).Width = 90
            .TableDescriptor.Columns(8).Appearance.AnyRecordFieldCell.Format = "###,###.##"


            .TableDescriptor.Columns(9).ReadOnly = True
            .TableDescriptor.Columns(9).Width = 90
            .TableDescriptor.Columns(9).Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns(10).ReadOnly = False
            .TableDescriptor.Columns(10).Width = 40
            .TableDescriptor.Columns(10).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns(10).Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns(11).ReadOnly = False
            .TableDescriptor.Columns(11).Width = 90
            .TableDescriptor.Columns(11).Appearance.AnyRecordFieldCell.Format = "###,###.##"


            .TableDescriptor.Columns(12).ReadOnly = True
            .TableDescriptor.Columns(12).Width = 90
            .TableDescriptor.Columns(12).Appearance.AnyRecordFieldCell.Format = "###,###.##"
        End With

        ' The nine locals start at zero and are handed to lerObjectivosComerciais; whatever they
        ' hold after the call is what gets shown below.
        Dim ms As New cl_Objectivos
        Dim oMP As Double = 0
        Dim oMR As Double = 0
        Dim oMD As Double = 0
        Dim oAP As Double = 0
        Dim oAR As Double = 0
        Dim oAD As Double = 0
        Dim oTP As Double = 0
        Dim oTR As Double = 0
        Dim oTD As Double = 0

        ms.lerObjectivosComerciais(Ano, Mes, tb_Codigo.Text.ToString, oMP, oMR, oMD, oAP, oAR, oAD, oTP, oTR, oTD, 0)
        ' Values above 0.99 turn the box green; anything else, including zero, turns it red.
        If oMD > 0.99 Then
            tb_OMD.ForeColor = Color.Green
        Else
            tb_OMD.ForeColor = Color.Red
        End If
        tb_OMP.Text = Format(oMP, "###,###.##")
        tb_OMR.Text = Format(oMR, "###,###.##")
        ' The value is divided by 100 because the percent format multiplies by 100 again, e.g. 85
        ' becomes 0.85 and shows as "85%".
        tb_OMD.Text = Format((oMD / 100), "###.##%")
        If oAD > 0.99 Then
            tb_OAD.ForeColor = Color.Green
        Else
            tb_OAD.ForeColor = Color.Red
        End If
        tb_OAP.Text = Format(oAP, "###,###.##")
        tb_OAR.Text = Format(oAR, "###,###.##")
        tb_OAD.Text = Format((oAD / 100), "###.##%")
    End Sub


    ''' <summary>
    ''' Keeps the percentage and the commission value in step after an edit, and recomputes what
    ''' remains, for agents and sales only. Values are written back into the bound record, so
    ''' bt_Confirmar later reads the recomputed amounts.
    ''' </summary>
    Private Sub Grelha_TableControlCurrentCellValidated(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.Grouping.GridTableControlEventArgs) Handles Grelha.TableControlCurrentCellValidated

        Select Case ccTipo
            Case tipo.Agentes

                With CType(Grelha.TableControl, GridControlBase)

                    Dim currentCell As GridCurrentCell = .CurrentCell

                    Dim style As GridTableCellStyleInfo = e.TableControl.GetTableViewStyleInfo(currentCell.RowIndex, currentCell.ColIndex)

                    ' Cells outside a data column have no Column, so they are skipped.
                    If Not IsNothing(style.TableCellIdentity.Column) Then

                        ' Access the current record within the cell.
                        Dim record As Syncfusion.Grouping.Record = Grelha.Table.CurrentRecord

                        Select Case style.TableCellIdentity.Column.Name

                            Case "Perc."

                                Dim perc As Double = currentCell.Renderer.ControlValue
                                Dim VlEmp As Double = record.GetValue("Com. Empresa")
                                Dim valApr As Double = record.GetValue("Vl. Aprovado")

                                ' Commission is approved value times percentage over 100;
                                ' approving 10,000 at 2 gives 200, and a company commission of 350
                                ' then leaves 150.
                                Dim VlComV As Double = valApr * perc / 100

                                Dim vlostante As Double = VlEmp - VlComV

                                record.SetValue("Vl. Comissão", VlComV)
                                record.SetValue("Vl.Restante", vlostante)


                            Case "Vl. Comissão"
                                Dim VlCom As Double = currentCell.Renderer.ControlValue
                                Dim VlEmp As Double = record.GetValue("Com. Empresa")
                                Dim valApr As Double = record.GetValue("Vl. Aprovado")

                                ' This is the reverse of the Perc. case: 200 over 10,000 times 100
                                ' gives 2. An approved value of zero makes the Double division
                                ' give infinity or NaN, and no exception is raised.
                                Dim perc As Double = (VlCom / valApr) * 100

                                Dim vlRestante As Double = VlEmp - VlCom

                                record.SetValue("Perc.", perc)
                                record.SetValue("Vl.Restante", vlRestante)
                        End Select

                    End If

                End With


            Case tipo.Comerciais

                With CType(Grelha.TableControl, GridControlBase)

                    Dim currentCell As GridCurrentCell = .CurrentCell

                    Dim style As GridTableCellStyleInfo = e.TableControl.GetTableViewStyleInfo(currentCell.RowIndex, currentCell.ColIndex)

                    If Not IsNothing(style.TableCellIdentity.Column) Then


                        ' Access the current record within the cell.
                        Dim record As Syncfusion.Grouping.Record = Grelha.Table.CurrentRecord

                        Select Case style.TableCellIdentity.Column.Name

                            Case "Perc."

                                Dim perc As Double = TransformaEmDouble(currentCell.Renderer.ControlValue)
                                ' Sales rows take the remaining amount from Vl.Disponível instead
                                ' of Com. Empresa, and the edited value goes through
                                ' TransformaEmDouble.
                                Dim VlEmp As Double = record.GetValue("Vl.Disponível")
                                Dim valApr As Double = record.GetValue("Vl. Aprovado")

                                Dim VlComV As Double = valApr * perc / 100
                                Dim vlostante As Double = VlEmp - VlComV

                                record.SetValue("Vl.Comissão", VlComV)
                                record.SetValue("Vl.Restante", vlostante)


                            ' The name has no space, unlike the agent column, and must match the
                            ' name the sales query returns.
                            Case "Vl.Comissão"

                                Dim VlCom As Double = TransformaEmDouble(currentCell.Renderer.ControlValue)
                                Dim VlEmp As Double = record.GetValue("Vl.Disponível")
                                Dim valApr As Double = record.GetValue("Vl. Aprovado")

                                Dim perc As Double = (VlCom / valApr) * 100

                                Dim vlRestante As Double = VlEmp - VlCom

                                record.SetValue("Perc.", perc)
                                record.SetValue("Vl.Restante", vlRestante)

                        End Select

                    End If

                End With

        End Select

    End Sub

    Private Sub bt_ExportarExcell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ExportarExcell.Click

        Dim excelUtil As New Syncfusion.GroupingGridExcelConverter.GroupingGridExcelConverterControl

        ' The suggested name is built from the window title, e.g. "CC_Comissões de Empresa.xls".
        Dialogo.FileName = "CC_" & Me.Text.ToString & ".xls"
        Dialogo.Filter = "xls Excel (*.xls*)|*.xls"

        If Dialogo.ShowDialog() = Windows.Forms.DialogResult.OK Then

            excelUtil.ExportStyle = True
            ' ExportStyle keeps the grid's formatting, and ConverterOptions.Visible is passed to
            ' the export.
            excelUtil.GroupingGridToExcel(Grelha, Dialogo.FileName, Syncfusion.GridExcelConverter.ConverterOptions.Visible)
            Dim processo As System.Diagnostics.Process = New Process

            With processo.StartInfo
                .FileName = Dialogo.FileName
                .UseShellExecute = True
                .Verb = "open"
            End With

            ' The exported file is opened with the program associated with its extension. Where none
            ' starts (Mono hands no document to the desktop's opener), the file stays written and the
            ' reason is shown.
            Try
                processo.Start()
            Catch ex As Exception
                MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, Me.Text)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Resets the filters and returns focus to the code box, where the usual validation applies
    ''' again.
    ''' </summary>
    Private Sub bt_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cancelar.Click
        LimpaEcran()
        tb_Codigo.Select()
    End Sub

    Private Sub Grelha_TableControlCellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.Grouping.GridTableControlCellClickEventArgs) Handles Grelha.TableControlCellClick

    End Sub

    ''' <summary>
    ''' Opens the proposal of the double-clicked row in the parent window, passing the sector
    ''' description shown in the combo box.
    ''' </summary>
    Private Sub gr_Grelha_TableControlCellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.Grouping.GridTableControlCellClickEventArgs) Handles Grelha.TableControlCellDoubleClick
        Dim prop As Integer

        ' A double click with no current record, such as on an empty grid, does nothing.
        If Grelha.Table.CurrentRecord Is Nothing Then Exit Sub
        prop = CType(Grelha.Table.CurrentRecord.Item("Proposta"), Integer)

        Dim DescEmpresa As String = DirectCast(cb_SetorGrelha, ComboBoxAdv).Text.ToString

        myParent.ChamaProposta(prop, DescEmpresa)

    End Sub

End Class
