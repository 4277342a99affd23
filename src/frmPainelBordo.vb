' A dashboard form shows monthly figures for credit proposals. The month, year and date-type
' pickers at the bottom drive Update, which reads them, queries a fresh cl_Paineis and fills a
' summary grid, two charts, two labels and six ranking grids across three tabs. Load fills the
' pickers through PreparaEcran before it first calls Update, because Update reads their text and
' selected indices. The Actualizar button reruns Update with the current picks. Resize keeps the
' picker row at the bottom and lays out every tab from the tab page sizes. PrepGrelhas gives each
' grid the same captioned, read-only setup after its data source is set.
Option Strict Off
Option Explicit On 
Imports Syncfusion
Imports Syncfusion.Grouping
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping

Public Class frmPainelBordo


#Region "Ciclo de Vida do Painel"
    Private Sub frmPainelBordo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form expects to be opened as an MDI child: with no MdiParent this line throws a
        ' NullReferenceException.
        Me.Icon = Me.MdiParent.Icon
        Me.BackColor = Color.White
        ' Centres the form in the primary screen's working area. With Option Strict Off, the
        ' Double quotient is converted implicitly and rounded, so a 1920 width and a 1001 form
        ' give 459.5, which becomes 460.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        Me.KeyPreview = True
        ' Starting on the first page means Resize takes its Case 0 path on the first layout.
        Tabulador.SelectedIndex = 0
        Call PreparaEcran()
        Call Update(True)
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmPainelBordo_Resize(Me, EventArgs.Empty)
    End Sub
    Private Sub Tabulador_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tabulador.SelectedIndexChanged
    End Sub

    Private Sub frmPainelBordo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'Controlos Principais
        With btSair
            ' Pins the exit button 10 px from the bottom-right corner. Every other control in the
            ' bottom row copies its Top, and the tab control's height depends on it.
            .Top = Me.ClientSize.Height - (.Height + 10)
            .Left = Me.ClientSize.Width - (.Width + 10)
        End With
        With cb_Mes
            .Top = btSair.Top
            .Left = 10
        End With
        With cb_Ano
            .Top = btSair.Top
            ' Each picker and the refresh button sit 10 px to the right of the previous control,
            ' so a width change on one shifts all those after it.
            .Left = cb_Mes.Left + cb_Mes.Width + 10
        End With

        With cb_TipoData
            .Top = btSair.Top
            .Left = cb_Ano.Left + cb_Ano.Width + 10
        End With
        With bt_actualizar
            .Top = btSair.Top
            .Left = cb_TipoData.Left + cb_TipoData.Width + 10
        End With
        With Tabulador
            .Left = 10
            .Top = 10
            .Width = Me.ClientSize.Width - 20
            ' Leaves a 10 px margin above the button row: Top 10 plus a height of btSair.Top - 20
            ' ends 10 px above the buttons.
            .Height = btSair.Top - 20
        End With


        With gr_SituacaoMensal
            .Top = 10
            .Left = 10
            .Height = TabSituacaoMensal.Height - 20
            .Width = 260
        End With
        With Graf_vendasPorVendedor
            .Top = 10
            .Left = gr_SituacaoMensal.Left + gr_SituacaoMensal.Width + 10
            ' The two charts stack on the monthly page with 10 px above, between and below. A 530
            ' px page gives each chart 250 px, and the second starts at 270.
            .Height = (TabSituacaoMensal.Height - 30) / 2
            ' The width leaves room for the 280 px taken by the left grid and its margins and the
            ' 210 px panel on the right. A page width W gives charts ending at W-220, 10 px before
            ' Painel_1 at W-210.
            .Width = TabSituacaoMensal.Width - 500
        End With
        With Graf_vendasAno
            .Top = Graf_vendasPorVendedor.Top + Graf_vendasPorVendedor.Height + 10
            .Left = gr_SituacaoMensal.Left + gr_SituacaoMensal.Width + 10
            .Height = (TabSituacaoMensal.Height - 30) / 2
            .Width = TabSituacaoMensal.Width - 500
        End With
        With Painel_1
            .Top = 10
            .Height = TabSituacaoMensal.Height - 20
            .Width = 200
            .Left = TabSituacaoMensal.Width - 210
        End With


        ' Copies the selected page's size to the other two pages, so the grid layout below reads
        ' matching sizes whichever tab is shown. Index 0 is Situação Mensal, 1 is Aprovação and 2
        ' is Recusas.
        Select Case Tabulador.SelectedIndex
            Case 0
                TabAprovacao.Height = TabSituacaoMensal.Height
                TabAprovacao.Width = TabSituacaoMensal.Width
                TabRecusas.Height = TabSituacaoMensal.Height
                TabRecusas.Width = TabSituacaoMensal.Width
            Case 1
                TabSituacaoMensal.Height = TabAprovacao.Height
                TabSituacaoMensal.Width = TabAprovacao.Width
                TabRecusas.Height = TabAprovacao.Height
                TabRecusas.Width = TabAprovacao.Width
            Case 2
                TabSituacaoMensal.Height = TabRecusas.Height
                TabSituacaoMensal.Width = TabRecusas.Width
                TabAprovacao.Height = TabRecusas.Height
                TabAprovacao.Width = TabRecusas.Width
        End Select

        'Tab Aprovacao
        With gr_TopComercial
            .Left = 10
            .Top = 10
            .Height = TabAprovacao.Height - 20
            ' Three equal columns share the page width less 40 px for two outer margins and two
            ' gaps. A 940 px page gives three 300 px grids.
            .Width = (TabAprovacao.Width - 40) / 3
        End With
        With gr_topAgente
            .Left = gr_TopComercial.Left + gr_TopComercial.Width + 10
            .Top = 10
            .Height = TabAprovacao.Height - 20
            .Width = gr_TopComercial.Width
        End With
        With gr_topFinanceiras
            .Left = gr_topAgente.Left + gr_topAgente.Width + 10
            .Top = 10
            .Height = TabAprovacao.Height - 20
            .Width = gr_TopComercial.Width
        End With

        'Tab Recusas
        With gr_TopRec_Comercial
            .Left = 10
            .Top = 10
            .Height = TabRecusas.Height - 20
            .Width = (TabRecusas.Width - 40) / 3
        End With
        With gr_TopRec_Agente
            .Left = gr_TopRec_Comercial.Left + gr_TopRec_Comercial.Width + 10
            .Top = 10
            ' The other two refusal grids copy the first one's size, so only this first one is
            ' computed from the page.
            .Height = gr_TopRec_Comercial.Height
            .Width = gr_TopRec_Comercial.Width
        End With
        With gr_TopRec_Financeiras
            .Left = gr_TopRec_Agente.Left + gr_TopRec_Agente.Width + 10
            .Top = 10
            .Height = gr_TopRec_Comercial.Height
            .Width = gr_TopRec_Comercial.Width
        End With

    End Sub
#End Region

    Private Sub btSair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btSair.Click
        Me.Close()
    End Sub
    Private Sub PreparaEcran()
        cb_Mes.Items.Clear()
        With cb_Mes.Items
            .Add("Janeiro")
            .Add("Fevereiro")
            .Add("Março")
            .Add("Abril")
            .Add("Maio")
            .Add("Junho")
            .Add("Julho")
            .Add("Agosto")
            .Add("Setembro")
            .Add("Outubro")
            .Add("Novembro")
            .Add("Dezembro")
        End With
        ' Month index 0 is January, and Update adds 1 back to get the month number.
        cb_Mes.SelectedIndex = Now.Month - 1
        With cb_Ano.Items
            .Clear()
            ' Years run downwards from the current one, so index 0 preselects the current year.
            For iPos As Integer = Now.Year To 2007 Step -1
                .Add(iPos)
            Next
        End With
        cb_Ano.SelectedIndex = 0

        'prepara a combo de Tipo de data'
        '-------------------------------'

        With cb_TipoData.Items
            .Clear()
            ' The selected index, 0 or 1, is passed as the date-type argument to every cl_Paineis
            ' query that takes one.
            .Add("Data Abertura")
            .Add("Data Financiamento")
        End With
        cb_TipoData.SelectedIndex = 0

        Me.Painel_Quantidade.BackColor = System.Drawing.Color.FromArgb(0, 115, 198)
        Me.Painel_Valor.BackColor = System.Drawing.Color.FromArgb(0, 115, 198)

    End Sub
    Private Sub Update(ByVal bUpdate As Boolean)
        Dim iAno As Integer = 0
        Dim iMes As Integer = 0
        Dim iTipoData As Integer
        Dim I As Integer
        Dim VendasAno As List(Of Double)
        Dim VendasVendedor As Data.DataTable
        Dim MaxValor As Double = 0

        ' The year comes from the combo's text rather than its index. The text must parse as an
        ' integer, which it does for the years PreparaEcran adds.
        iAno = Convert.ToInt32(cb_Ano.Text)
        iMes = cb_Mes.SelectedIndex + 1
        iTipoData = cb_TipoData.SelectedIndex
        Dim oPainel As New cl_Paineis
        ' The monthly situation query takes none of the picked values. The returned table must
        ' have columns named "Situação" and "Propostas" for the width lines below.
        Me.gr_SituacaoMensal.DataSource = oPainel.SituacaoMensal
        PrepGrelhas(gr_SituacaoMensal, "Situação Mensal")
        gr_SituacaoMensal.TableDescriptor.Columns("Situação").Width = 130
        gr_SituacaoMensal.TableDescriptor.Columns("Propostas").Width = 80

        '-----------------------------------------------------------------------------------------
        ' Vendas Ano
        VendasAno = oPainel.Vendas_Ano(iAno, iTipoData)
        ' The list is read at positions 1 to 12, so it needs at least 13 items and position 0 is
        ' not used. The largest monthly value becomes the Y axis maximum.
        For I = 1 To 12
            If RotinasBase.TransformaEmDouble(VendasAno.Item(I)) > MaxValor Then
                MaxValor = RotinasBase.TransformaEmDouble(VendasAno.Item(I))
            End If
        Next
        With Me.Graf_vendasAno
            .Titles.Clear()
            .Titles.Add("Valor de Créditos em " & iAno)
            For iRef = 0 To .Series.Count - 1
                .Series.RemoveAt(iRef)
            Next
            .Series.Add("Créditos")
            .Series("Créditos").CustomProperties = "DrawingStyle = Cylinder"
            ' Points are placed in the order they are added, so the month names act as category
            ' labels and are not numeric X values.
            .Series("Créditos").IsXValueIndexed = True
            If MaxValor > 0 Then
                .ChartAreas(0).AxisY.Maximum = MaxValor
            Else
                ' When every month is zero or less, NaN hands the axis maximum back to the chart's
                ' automatic scaling.
                .ChartAreas(0).AxisY.Maximum = Double.NaN
            End If

            .Series("Créditos").Points.AddXY("Janeiro", VendasAno.Item(1))
            .Series("Créditos").Points.AddXY("Fevereiro", VendasAno.Item(2))
            .Series("Créditos").Points.AddXY("Março", VendasAno.Item(3))
            .Series("Créditos").Points.AddXY("Abril", VendasAno.Item(4))
            .Series("Créditos").Points.AddXY("Maio", VendasAno.Item(5))
            .Series("Créditos").Points.AddXY("Junho", VendasAno.Item(6))
            .Series("Créditos").Points.AddXY("Julho", VendasAno.Item(7))
            .Series("Créditos").Points.AddXY("Agosto", VendasAno.Item(8))
            .Series("Créditos").Points.AddXY("Setembro", VendasAno.Item(9))
            .Series("Créditos").Points.AddXY("Outubro", VendasAno.Item(10))
            .Series("Créditos").Points.AddXY("Novembro", VendasAno.Item(11))
            .Series("Créditos").Points.AddXY("Dezembro", VendasAno.Item(12))
        End With
        '-----------------------------------------------------------------------------------------
        ' Vendas por Vendedor
        VendasVendedor = oPainel.Vendas_Vendedor(iAno, iMes, iTipoData)

        With Me.Graf_vendasPorVendedor

            .Titles.Clear()
            ' MonthName returns the full month name in the current culture, for example the name
            ' for month 3.
            .Titles.Add("Vendas por Vendedor  em " & MonthName(iMes, False))
            For iRef = 0 To .Series.Count - 1
                .Series.RemoveAt(iRef)
            Next
            .Series.Add("Comerciais")
            .Series("Comerciais").CustomProperties = "DrawingStyle = Cylinder"
            For Each Vrow As DataRow In VendasVendedor.Rows
                ' Each row of the returned table must have "Vendedor" and "Valor" columns, and
                ' each row becomes one bar.
                .Series("Comerciais").Points.AddXY(Vrow("Vendedor"), Vrow("Valor"))
            Next
        End With

        '-----------------------------------------------------------------------------------------
        'LABELS de Propostas'
        Me.lb_Propostas_Valor.Text = Format(oPainel.ValorCreditosNoMes(iAno, iMes, iTipoData), "###,##0.00")
        Me.lb_Propostas_Quantidade.Text = Format(oPainel.NumeroProcessosTerminados(iAno, iMes, iTipoData), "###,##0")


        'Preenche os dados relativos ao Top 5 Comerciais / Top 10 Agentes / Top 5 Entidade Financiadora
        Me.gr_TopComercial.DataSource = oPainel.Vendedores_Top(iAno, iMes, 5, iTipoData)
        PrepGrelhas(gr_TopComercial, "Top 5 Comerciais")
        Me.gr_TopComercial.TableDescriptor.Columns("valor").Width = 100
        ' This format drops trailing zero decimals, so 1234.5 shows as 1,234.5, unlike the fixed
        ' two decimals of the labels.
        CType(gr_TopComercial.TableDescriptor.Columns("valor").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###,###.##"

        Me.gr_topAgente.DataSource = oPainel.Agentes_Top(iAno, iMes, 10, iTipoData)
        PrepGrelhas(gr_topAgente, "Top 10 Agentes")
        Me.gr_topAgente.TableDescriptor.Columns("valor").Width = 100
        CType(gr_topAgente.TableDescriptor.Columns("valor").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###,###.##"

        Me.gr_topFinanceiras.DataSource = oPainel.Financeiras_Top(iAno, iMes, 5, iTipoData)
        PrepGrelhas(gr_topFinanceiras, "Top 5 Financeiras")
        Me.gr_topFinanceiras.TableDescriptor.Columns("valor").Width = 100
        CType(gr_topFinanceiras.TableDescriptor.Columns("valor").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###,###.##"

        'Preenche no separador Recusas Top 5 Comerciais com Recusadas'
        Me.gr_TopRec_Comercial.DataSource = oPainel.Vendedores_Top_Recusado(iAno, iMes, 5)
        PrepGrelhas(gr_TopRec_Comercial, "Top 5 Comerciais com Recusadas")

        'Preenche Top 10 Agentes com Recusadas'
        Me.gr_TopRec_Agente.DataSource = oPainel.Agentes_Top_Recusados(iAno, iMes, 10)
        PrepGrelhas(gr_TopRec_Agente, "Top 10 Agentes com Recusadas")

        'Preenche Top 5 Financeiras com Recusas'
        Me.gr_TopRec_Financeiras.DataSource = oPainel.Financeiras_Top_Recusados(iAno, iMes, 5)
        PrepGrelhas(gr_TopRec_Financeiras, "Top 5 Financeiras com Recusas")
        oPainel = Nothing

        iAno = Nothing
        iMes = Nothing
        iTipoData = Nothing
    End Sub
    Private Sub bt_actualizar_Click(sender As Object, e As EventArgs) Handles bt_actualizar.Click
        ' Refreshes every view with whatever month, year and date type are picked at the moment of
        ' the click.
        Call Update(True)
    End Sub


    ''' <summary>
    ''' Called only after a grid's DataSource is assigned. Update sets column widths and formats
    ''' afterwards, so those settings are applied to the bound columns.
    ''' </summary>
    Sub PrepGrelhas(ByVal Grid As GridGroupingControl, ByVal sTitulo As String)
        ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Preparação de visualização de grelha de dados para Consulta
        ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Aspecto Visual
        Grid.GridVisualStyles = CType(9, Syncfusion.Windows.Forms.GridVisualStyles)
        Grid.EnableAutoSize = True

        With Grid
            ' Propriedades dos Registos (Linhas)
            .Table.DefaultRecordRowHeight = 20
            ' Turns off the grouping engine's counters.
            .AllowedOptimizations = EngineOptimizations.DisableCounters
            .ShowGroupDropArea = False
            .GridGroupDropArea.Visible = False

            ' Operação da Grelha de dados
            .TableOptions.AllowSortColumns = False
            ' The grids are for viewing only: one row can be selected, and sorting, editing,
            ' adding and removing are all disabled.
            .TableOptions.ListBoxSelectionMode = SelectionMode.One
            .TableDescriptor.AllowEdit = False
            .TableDescriptor.AllowNew = False
            .TableDescriptor.AllowRemove = False

            ' Titulo
            .TopLevelGroupOptions.CaptionText = sTitulo
            .TopLevelGroupOptions.ShowCaption = True

            ' Propriedades de Visualização da Grelha de Dados
            .GridGroupDropArea.Visible = False
            .BorderStyle = System.Windows.Forms.BorderStyle.None
        End With

    End Sub
End Class
