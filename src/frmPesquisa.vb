''' <summary>
''' A search form where four input boxes (entity, registration plate, financing number and agent)
''' each run a query through oPes as the user types, and the returned table is bound to the one
''' shared grid gr_Grelha. myParent must be assigned before the form loads, because Load takes the
''' parent's icon and centres the form within the parent's client area. A double-click on a grid row
''' passes that record's Proposta and Setor back to the parent through ChamaProposta. LimpaForm
''' fills the criteria combos and hides the grid, and Resize places four equal group boxes across
''' the top with the grid filling the space below.
''' </summary>
Public Class frmPesquisa
    Public myParent As FrmMain
    ''' <summary>
    ''' This one query object serves all four Grelha methods for the life of the form.
    ''' </summary>
    Dim oPes As New cl_Pesquisa

    Public Sub GrelhaAgente()
        ' The raw combo index is passed on, so it depends on the item order set in LimpaForm: 0 is
        ' Nome, 1 is Código and 2 is Contribuinte. Reordering those items changes the index
        ' dt_Agente receives for the same caption.
        Dim codigo = cb_Agentes.SelectedIndex
        Dim agente As String = tb_Agente.Text.ToString

        FormataGrelha(gr_Grelha, False, False, False)

        With gr_Grelha
            ' Each qualifying keystroke replaces the grid's DataSource with a new result table.
            .DataSource = Me.oPes.dt_Agente(codigo, agente)
            .Visible = True
        End With

    End Sub

    Public Sub GrelhaEntidade()
        ' The index follows LimpaForm's item order, from 0 (Nome) to 8 (Contribuinte Empresa). For
        ' example, choosing Email sends 6.
        Dim codigo = cb_Entidades.SelectedIndex
        Dim entidade As String = tb_Entidade.Text.ToString

        FormataGrelha(gr_Grelha, False, False, False)

        With gr_Grelha
            .DataSource = Me.oPes.dt_Entidades(codigo, entidade)
            .Visible = True
        End With

    End Sub

    Public Sub GrelhaFinanceira()
        Dim financeira As String = tb_Financeira.Text.ToString

        FormataGrelha(gr_Grelha, False, False, False)

        With gr_Grelha
            .DataSource = Me.oPes.dt_Financeira(financeira)
            .Visible = True
        End With

    End Sub

    Public Sub GrelhaMatricula()
        Dim matricula As String = tb_Matricula.Text.ToString

        FormataGrelha(gr_Grelha, False, False, False)

        With gr_Grelha
            ' Only the plate search sets these options. The other searches do not set them, so
            ' they remain on the shared grid after a plate search.
            .ActivateCurrentCellBehavior = Syncfusion.Windows.Forms.Grid.GridCellActivateAction.None
            .TableOptions.ListBoxSelectionMode = SelectionMode.One
            .DataSource = Me.oPes.dt_Matricula(matricula)
            .Visible = True
        End With

    End Sub

    Public Sub LimpaForm()
        ' The items are cleared first so that repeated calls do not add the entries again.
        cb_Entidades.Items.Clear()
        cb_Entidades.Items.Add("Nome")
        cb_Entidades.Items.Add("CC")
        cb_Entidades.Items.Add("Contribuinte")
        cb_Entidades.Items.Add("Telefone")
        cb_Entidades.Items.Add("Móvel")
        cb_Entidades.Items.Add("Fax")
        cb_Entidades.Items.Add("Email")
        cb_Entidades.Items.Add("Cod.Postal")
        cb_Entidades.Items.Add("Contribuinte Empresa")
        ' Selecting index 0 leaves a criterion chosen, so the -1 check in tb_Entidade_TextChanged
        ' passes.
        cb_Entidades.SelectedIndex = 0

        ' Clearing these boxes raises TextChanged, but each handler skips blank text, so no query
        ' runs.
        tb_Entidade.Text = ""
        tb_Matricula.Text = ""
        tb_Financeira.Text = ""

        cb_Agentes.Items.Clear()
        cb_Agentes.Items.Add("Nome")
        cb_Agentes.Items.Add("Código")
        cb_Agentes.Items.Add("Contribuinte")
        cb_Agentes.SelectedIndex = 0

        tb_Agente.Text = ""

        gr_Grelha.Visible = False

    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub frmPesquisa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A NullReferenceException is thrown here if myParent was not set before Show.
        Me.Icon = myParent.Icon
        Me.Text = "Pesquisa"

        ' The division gives a Double that is converted to Integer. For example, a client width of
        ' 1000 and a form width of 601 give 199.5, which becomes 200.
        Me.Left = (myParent.ClientSize.Width - Me.Width) / 2
        Me.Top = (myParent.ClientSize.Height - Me.Height) / 2

        Call LimpaForm()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmPesquisa_Resize(Me, EventArgs.Empty)

    End Sub

    Private Sub frmPesquisa_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Select Case True with Case True always runs its body.
        Select Case True
            Case True
                With btSair
                    .Left = Me.ClientSize.Width - (.Width + 10)
                    .Top = Me.ClientSize.Height - (.Height + 10)
                End With

                With Painel
                    .Top = 10
                    .Left = 10
                    .Width = Me.ClientSize.Width - 20
                    ' The panel's bottom edge ends up 10 pixels above btSair.
                    .Height = btSair.Top - 20
                End With

                ' 50 covers five 10-pixel gutters. For example, a panel width of 850 gives (850 -
                ' 50) / 4 = 200, so the boxes start at 10, 220, 430 and 640 and leave a 10-pixel
                ' margin on the right.
                Dim NovoWidth As Integer = (Painel.Width - 50) / 4
                With gb_Entidade
                    .Top = 10
                    .Left = 10
                    .Width = NovoWidth

                    ' The entity box's controls act as the template, and the other boxes copy
                    ' their Left, Top and Width.
                    cb_Entidades.Left = 10
                    cb_Entidades.Top = 20
                    cb_Entidades.Width = .Width - 20

                    tb_Entidade.Left = 10
                    tb_Entidade.Top = cb_Entidades.Top + cb_Entidades.Height + 10
                    tb_Entidade.Width = cb_Entidades.Width

                    .Height = tb_Entidade.Top + tb_Entidade.Height + 10
                End With

                With gb_Matricula
                    .Top = 10
                    .Left = NovoWidth + 20
                    .Width = NovoWidth

                    tb_Matricula.Left = tb_Entidade.Left
                    ' tb_Matricula shares tb_Entidade's Top even without a combo above it, so this
                    ' box matches the entity box's height. The last two boxes copy that height,
                    ' which keeps all four the same.
                    tb_Matricula.Top = tb_Entidade.Top
                    tb_Matricula.Width = tb_Entidade.Width

                    .Height = tb_Matricula.Top + tb_Matricula.Height + 10

                End With

                With gb_NumeroFinanceira
                    .Top = 10
                    .Left = (2 * NovoWidth) + 30
                    .Width = NovoWidth

                    tb_Financeira.Left = tb_Entidade.Left
                    tb_Financeira.Top = tb_Entidade.Top
                    tb_Financeira.Width = tb_Entidade.Width

                    .Height = gb_Matricula.Height

                End With

                With gb_Agente
                    .Top = 10
                    .Left = (3 * NovoWidth) + 40
                    .Width = NovoWidth

                    cb_Agentes.Left = cb_Entidades.Left
                    cb_Agentes.Top = cb_Entidades.Top
                    cb_Agentes.Width = cb_Entidades.Width

                    tb_Agente.Left = tb_Entidade.Left
                    tb_Agente.Top = tb_Entidade.Top
                    tb_Agente.Width = tb_Entidade.Width

                    .Height = gb_Matricula.Height
                End With

                With gr_Grelha
                    .Top = gb_Agente.Top + gb_Agente.Height + 10
                    .Left = 10

                    .Width = Painel.Width - 20
                    ' The grid starts 10 pixels below the boxes and ends 10 pixels above the
                    ' panel's bottom.
                    .Height = Painel.Height - (gb_Agente.Top + gb_Agente.Height + 20)
                End With

        End Select
    End Sub

    Private Sub tb_Agente_TextChanged(sender As Object, e As EventArgs) Handles tb_Agente.TextChanged
        ' Text that is blank after trimming runs no query and leaves the previous results showing.
        If tb_Agente.Text.Trim <> "" Then GrelhaAgente()
    End Sub

    Private Sub tb_Entidade_TextChanged(sender As Object, e As EventArgs) Handles tb_Entidade.TextChanged
        If tb_Entidade.Text.Trim = "" Or cb_Entidades.SelectedIndex = -1 Then Exit Sub
        GrelhaEntidade()
    End Sub

    Private Sub tb_Financeira_TextChanged(sender As Object, e As EventArgs) Handles tb_Financeira.TextChanged
        If tb_Financeira.Text.Trim <> "" Then GrelhaFinanceira()
    End Sub

    Private Sub tb_Matricula_TextChanged(sender As Object, e As EventArgs) Handles tb_Matricula.TextChanged
        If tb_Matricula.Text.Trim <> "" Then GrelhaMatricula()
    End Sub

    Private Sub gr_Grelha_TableControlCellDoubleClick(sender As Object, e As Syncfusion.Windows.Forms.Grid.Grouping.GridTableControlCellClickEventArgs) Handles gr_Grelha.TableControlCellDoubleClick
        ' This assumes every result table has Proposta and Setor columns. The value is implicitly
        ' converted to Integer.
        Dim proposta As Integer = gr_Grelha.Table.CurrentRecord("Proposta")
        Dim Setor As String = gr_Grelha.Table.CurrentRecord("Setor")
        myParent.ChamaProposta(proposta, Setor)
    End Sub

    Private Sub cb_Entidades_Click(sender As Object, e As EventArgs) Handles cb_Entidades.Click

    End Sub
End Class
