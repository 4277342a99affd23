' An agent panel in which the user enters or picks an agent code, and the code box is validated
' against the agent description lookup. Only a code that resolves to a description fills a
' proposals grid, four summary totals and a monthly credit chart for the current year. The text of
' tb_Codigo is the single key every lookup reads. The systemPodeSair flag lets the form close
' without that validation blocking it.
Imports Geral.RotinasBase

Public Class frmPainelAgentes
    'CLASSES
    Dim oLista As New Cl_Listas
    Dim Oval As New Cl_validacoes
    Dim oObj As New cl_Objectivos

    'VARIÁVEL DE CONTROLO FECHO FORM
    Dim systemPodeSair As Boolean = False

    ''' <summary>
    ''' Reads MdiParent.Icon, so the form must be opened as an MDI child. The size is fixed first so
    ''' the centring below can use it.
    ''' </summary>
    Private Sub frmPainelAgentes_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = MdiParent.Icon
        Me.BackColor = Color.White

        Me.Width = 1100
        Me.Height = 600

        ' Dividing with / gives a Double that is rounded into Left. For example, a 1920 px working
        ' area gives (1920 - 1100) / 2 = 410.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2

        Me.KeyPreview = True

        limpaForm()

    End Sub

    ''' <summary>
    ''' Clears only the code and the agent name. The grid, totals and chart keep whatever the last
    ''' lookup loaded.
    ''' </summary>
    Public Sub limpaForm()
        tb_Codigo.Text = ""
        lb_NomeAgente.Text = ""

    End Sub

    ''' <summary>
    ''' Lays out the controls from the corners. Everything hangs off Lb_Codigo at top-left and
    ''' bt_Sair at bottom-right, so those two are placed first.
    ''' </summary>
    Private Sub frmPainelAgentes_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        With bt_Sair
            .Top = (Me.ClientSize.Height - (.Height + 10))
            .Left = Me.ClientSize.Width - (.Width + 10)
        End With

        With Lb_Codigo
            .Top = 10
            .Left = 10
        End With

        With tb_Codigo
            .Top = Lb_Codigo.Top
            .Left = Lb_Codigo.Left + Lb_Codigo.Width + 5
        End With

        With bt_Lista
            .Top = Lb_Codigo.Top
            .Left = tb_Codigo.Left + tb_Codigo.Width + 5
        End With

        ' Space between the code row and the exit button, less margins. For example, with a client
        ' height of 561, a 23 px button and a 13 px label: button Top 528, height 528 - 43 = 485.
        Dim VtamanhoGrid As Integer = bt_Sair.Top - (20 + Lb_Codigo.Top + Lb_Codigo.Height)
        With gr_Propostas
            .Top = Lb_Codigo.Top + Lb_Codigo.Height + 10
            .Left = 10
            ' The grid takes 66% of the width left after three 10 px margins. For example, a
            ' client width of 1084 gives 1054 * 0.66 = 696 px, and the right-hand column then
            ' starts at 716.
            .Width = (Me.ClientSize.Width - 30) * 0.66
            .Height = VtamanhoGrid
        End With

        With p_Comissoes
            .Top = gr_Propostas.Top
            .Left = gr_Propostas.Left + gr_Propostas.Width + 10
            .Width = gr_Propostas.Width / 2
            ' The totals panel gets a third and the chart half of the grid height. With the 10 px
            ' gap between them, the pair ends above the grid's bottom.
            .Height = (bt_Sair.Top - (20 + Lb_Codigo.Top + Lb_Codigo.Height)) / 3
        End With

        With Graf
            .Top = p_Comissoes.Top + p_Comissoes.Height + 10
            .Left = p_Comissoes.Left
            .Width = gr_Propostas.Width / 2
            .Height = (bt_Sair.Top - (20 + Lb_Codigo.Top + Lb_Codigo.Height)) / 2
        End With

    End Sub

    Private Sub bt_Sair_Click(sender As Object, e As EventArgs) Handles bt_Sair.Click
        ' Set before Close so the validation fired as focus leaves the code box cannot cancel the
        ' exit.
        systemPodeSair = True
        Me.Close()
    End Sub

    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista.Click
        Dim Codigo As String = String.Empty

        Codigo = oLista.Agentes()

        ' Any non-empty string compares greater than "", so this is true only when a code came
        ' back from the list.
        If Codigo > "" Then 'Se foi seleccionado um agente.

            tb_Codigo.Text = Codigo.ToString
            tb_Codigo.Select()
            ' Tabbing away from the code box raises its Validating event, which is what actually
            ' loads the panel for the picked code.
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()
        End If
    End Sub

    Private Sub tb_Codigo_TextChanged(sender As Object, e As EventArgs) Handles tb_Codigo.TextChanged
    End Sub

    Private Sub tb_Codigo_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tb_Codigo.Validating

        Dim Resultvalidacao As String = String.Empty

        ' While exiting, validation always passes, so an empty or unknown code does not trap the
        ' user on the form.
        If systemPodeSair = True Then
            e.Cancel = False
            Exit Sub
        End If

        If Trim(tb_Codigo.Text.ToString) = "" Then
            MostraErro(103, 0)
            e.Cancel = True
            Exit Sub
        End If

        ' An empty description means the code was not found. Focus stays in the box until a valid
        ' code is entered.
        Resultvalidacao = Oval.DescricaoAgente_Get(tb_Codigo.Text.ToString)

        If Resultvalidacao = "" Then 'Código intruduzido não existe.
            MostraErro(101, 0)
            e.Cancel = True
            Exit Sub
        Else
            lb_NomeAgente.Text = Resultvalidacao
        End If

        carregaInfo()

    End Sub

    Private Sub frmPainelAgentes_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview lets the form see Enter first. It becomes a Tab, so pressing Enter in the
        ' code box also triggers its validation.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Public Sub carregaInfo()
        FormataGrelha(gr_Propostas, False, False, False)

        With gr_Propostas

            ' The column settings below assume the source returns at least nine columns in this
            ' order. Columns 2 and 8 are dates, and 3 and 6 are amounts.
            .DataSource = oObj.Painel_Agente(tb_Codigo.Text.ToString)

            .TableDescriptor.Columns(0).Width = 50
            .TableDescriptor.Columns(1).Width = 60
            .TableDescriptor.Columns(2).Width = 100
            .TableDescriptor.Columns(2).Appearance.AnyRecordFieldCell.Format = "dd/MM/yyyy"
            .TableDescriptor.Columns(2).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Center

            .TableDescriptor.Columns(3).Width = 80
            ' Group separators and up to two decimals. For example, 1234.5 shows as 1,234.5 under
            ' a dot-decimal culture.
            .TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.Format = "###,###.##"
            .TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Right

            .TableDescriptor.Columns(4).Width = 60
            .TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Center

            .TableDescriptor.Columns(5).Width = 50
            .TableDescriptor.Columns(5).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Center

            .TableDescriptor.Columns(6).Width = 80
            .TableDescriptor.Columns(6).Appearance.AnyRecordFieldCell.Format = "###,###.##"
            .TableDescriptor.Columns(6).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Right

            .TableDescriptor.Columns(7).Width = 60
            .TableDescriptor.Columns(7).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Center

            .TableDescriptor.Columns(8).Width = 100
            .TableDescriptor.Columns(8).Appearance.AnyRecordFieldCell.Format = "dd/MM/yyyy"
            .TableDescriptor.Columns(8).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Center

            .Visible = True
        End With

        ' Expects at least four values, in the order of the four boxes they fill.
        Dim ta_aux As List(Of String) = oObj.Painel_Agente_propriedades(tb_Codigo.Text.ToString)

        tb_ComissoesPagas.Text = ta_aux(0)
        tb_CreditosConcedidos.Text = ta_aux(1)
        tb_nATR.Text = ta_aux(2)
        tb_recusadas.Text = ta_aux(3)

        Gráfico()

    End Sub

    ''' <summary>
    ''' Also covers closing through the window's own close button, not just bt_Sair.
    ''' </summary>
    Private Sub frmPainelAgentes_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        systemPodeSair = True
        e.Cancel = False
    End Sub

    Private Sub Gráfico()

        ' Expects twelve values, with index 0 for January and index 11 for December.
        Dim ta_graf As List(Of Double) = oObj.Painel_Agente_Gráfico(Now.Year, tb_Codigo.Text.ToString)

        With Graf
            .Titles.Clear()
            .Titles.Add("Valor de Créditos em " & Now.Year)
        End With
        ' The points are cleared first so that each new agent lookup replaces the series instead
        ' of appending twelve more points.
        Me.Graf.Series.Item("Créditos").Points.Clear()
        Me.Graf.Series.Item("Créditos").Points.AddXY("Janeiro", ta_graf(0))
        Me.Graf.Series.Item("Créditos").Points.AddXY("Fevereiro", ta_graf(1))
        Me.Graf.Series.Item("Créditos").Points.AddXY("Março", ta_graf(2))
        Me.Graf.Series.Item("Créditos").Points.AddXY("Abril", ta_graf(3))
        Me.Graf.Series.Item("Créditos").Points.AddXY("Maio", ta_graf(4))
        Me.Graf.Series.Item("Créditos").Points.AddXY("Junho", ta_graf(5))
        Me.Graf.Series.Item("Créditos").Points.AddXY("Julho", ta_graf(6))
        Me.Graf.Series.Item("Créditos").Points.AddXY("Agosto", ta_graf(7))
        Me.Graf.Series.Item("Créditos").Points.AddXY("Setembro", ta_graf(8))
        Me.Graf.Series.Item("Créditos").Points.AddXY("Outubro", ta_graf(9))
        Me.Graf.Series.Item("Créditos").Points.AddXY("Novembro", ta_graf(10))
        Me.Graf.Series.Item("Créditos").Points.AddXY("Dezembro", ta_graf(11))

        Me.Graf.Visible = True

    End Sub

End Class
