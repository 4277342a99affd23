' A dashboard form that loads one month of figures into six grids, two total labels and two
' charts. Load formats the ribbon, fills the year, month and date-type toolbar lists, maximizes
' the form, then calls CarregaPaineis(False). That routine reads the selected filters and fills
' every control from a new cl_Paineis instance. The refresh button calls it again with True, so
' the charts reuse their existing series. PreparaEcran must run before CarregaPaineis, because the
' latter reads the list selections. Resize arranges the controls as a three-by-three layout of
' equal cells below the ribbon.
Imports System.ComponentModel
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports Syncfusion.Windows.Forms.Chart

Public Class frmOld_PainelBordo

#Region " Definição Gráfico "
    ''' <summary>
    ''' Row object for chart binding. The models find its values through the strings "Mes" and
    ''' "Total", so renaming either property silently breaks the charts. In Graf_1 the Mes property
    ''' carries a salesperson name, not a month.
    ''' </summary>
    Class GrafData
        Private mes_Renamed As String
        Private total_Renamed As Double
        Public Property Mes() As String
            Get
                Return mes_Renamed
            End Get
            Set(ByVal value As String)
                mes_Renamed = value
            End Set
        End Property
        Public Property Total() As Double
            Get
                Return total_Renamed
            End Get
            Set(ByVal value As Double)
                total_Renamed = value
            End Set
        End Property
        ''' <summary>
        ''' Assigns through the properties rather than the backing fields, so any logic added to the
        ''' setters also runs here.
        ''' </summary>
        Public Sub New(ByVal mes As String, ByVal total As Double)
            Me.Mes = mes
            Me.Total = total
        End Sub
    End Class
#End Region

#Region " Evento - Form "

    ''' <summary>
    ''' The order matters: PreparaEcran fills and selects the toolbar lists that CarregaPaineis
    ''' reads right after.
    ''' </summary>
    Private Sub FrmPainelBordo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '------------------------------------------------------------------------
        ' Acerta Estilo Base
        '------------------------------------------------------------------------

        ' Formatação Ribbonform
        RotinasBase.FormataRibbon(Ribbon)

        ' Prepara Form
        PreparaEcran()

        ' Maximizar
        Me.WindowState = Windows.Forms.FormWindowState.Maximized

        ' Inicializa Painéis
        CarregaPaineis(False)

    End Sub

    ''' <summary>
    ''' With bUpdate False the charts get their legend, axes and a first series. With True only
    ''' series 0 gets a new data model and the chart is redrawn. Calling with False a second time
    ''' would add an extra series to each chart.
    ''' </summary>
    Private Sub CarregaPaineis(ByVal bUpdate As Boolean)
        Dim iAno As Integer = 0
        Dim iMes As Integer = 0
        Dim iTipoData As Integer = 0
        ' ------------------------------
        ' Variaveis Ecran
        ' ----------------------------
        iAno = CInt(ToolStripcbAnos.Text)
        ' The list index is zero-based and months are numbered from 1, so picking Março (index 2)
        ' gives month 3. The year above comes from the list text, which must convert with CInt.
        iMes = ToolStripcbMeses.SelectedIndex + 1
        ' Follows the item order set in PreparaEcran: 0 is Data Abertura and 1 is Data
        ' Financiamento.
        iTipoData = ToolStripcbData.SelectedIndex
        '--------------------------------------
        ' Carrega Painel de Producao
        '--------------------------------------
        Dim MotorPaineis As New cl_Paineis

        'Carrega situação Corrente
        Me.gr_1.DataSource = MotorPaineis.SituacaoMensal
        ' This grid gets no year, month or date type, so the filters do not change it.
        PrepGrelhas(gr_1, "Situação Mensal")

        'Carrega Vendedores Top
        Me.gr_2.DataSource = MotorPaineis.Vendedores_Top_Recusado(iAno, iMes, 5)
        ' The two refused-proposal rankings take year, month and a limit of 5, but no date type.
        PrepGrelhas(gr_2, "Top 5 Comerciais com Recusadas")

        'Carrega Agentes Top
        Me.gr_3.DataSource = MotorPaineis.Agentes_Top_Recusados(iAno, iMes, 5)
        PrepGrelhas(gr_3, "Top 5 Agentes com Recusadas")

        'Carrega Vendedores Top
        Me.gr_4.DataSource = MotorPaineis.Vendedores_Top(iAno, iMes, 5, iTipoData)
        ' The rankings below also pass the date type, so switching between the two dates changes
        ' them.
        PrepGrelhas(gr_4, "Top 5 Comercial")

        'Carrega Agentes Top
        Me.gr_5.DataSource = MotorPaineis.Agentes_Top(iAno, iMes, 5, iTipoData)
        PrepGrelhas(gr_5, "Top 5 Agentes")

        'Carrega Financeiras Top
        Me.gr_6.DataSource = MotorPaineis.Financeiras_Top(iAno, iMes, 5, iTipoData)
        PrepGrelhas(gr_6, "Top 5 Financeiras")

        ' Format applies the current culture's separators with two fixed decimals, so 1234567.5
        ' shows as 1,234,567.50 under an English culture.
        Me.lb_Propostas_Valor.Text = CStr(Format(MotorPaineis.ValorCreditosNoMes(iAno, iMes, iTipoData), "###,##0.00"))
        ' No decimals are shown, and zero shows as "0" because the last digit placeholder is 0.
        Me.lb_Propostas_Quantidade.Text = CStr(Format(MotorPaineis.NumeroProcessosTerminados(iAno, iMes, iTipoData), "###,##0"))

#Region " Grafico - Gestão de Créditos - Produção comercial"
        With Me.Graf_1

            '------------------------------------------------------------------------
            ' Carrega Dados
            '------------------------------------------------------------------------
            Dim dtDados As New BindingList(Of GrafData)
            ' The returned table must have columns "Vendedor" and "valor". CDbl throws on a DBNull
            ' value, so each row needs a number.
            Dim dt_Ag As Data.DataTable = MotorPaineis.Vendas_Vendedor(iAno, iMes, iTipoData)
            For Each dr As DataRow In dt_Ag.Rows
                ' The salesperson name becomes the category, one bar per returned row.
                dtDados.Add(New GrafData(dr("Vendedor").ToString, CDbl(dr("valor"))))
            Next

            '------------------------------------------------------------------------
            ' Configura Series e Dados
            '------------------------------------------------------------------------
            Dim columnArea1 As CategoryAxisDataBindModel

            Dim Serie1 As ChartSeries

            ' A fresh binding model is built on every call. On refresh it replaces the old one on
            ' the existing series.
            columnArea1 = New CategoryAxisDataBindModel(dtDados)
            columnArea1.CategoryName = "Mes"
            columnArea1.YNames = New String() {"Total"}

            Serie1 = New ChartSeries("Valor")
            Serie1.CategoryModel = columnArea1

            .PrimaryXAxis.ValueType = ChartValueType.Category
            .Skins = Skins.Office2010            ' Opcoes = Default, Office2007, Office2010, Metro, Black, Gray, BiColors, BlueOrange, BlueRed, BrightPastel, Berry 
            .Title.Text = "Produção por Comercial"

            ' First load only: legend, axis titles and the series are set once, so refreshes do
            ' not duplicate them.
            If bUpdate = False Then

                .Legend.Visible = True
                .LegendAlignment = ChartAlignment.Center    ' Opcoes = Near, Far, Center
                .Legend.Position = ChartDock.Bottom      ' Opcoes = Bottom, Top, Left, Right
                .LegendsPlacement = ChartPlacement.Outside

                ' PrimaryXAxis
                .PrimaryXAxis.ValueType = ChartValueType.Category
                .PrimaryXAxis.Title = "Vendedores"
                .PrimaryYAxis.Title = "Valor"
                .PrimaryYAxis.Format = "###,###"

                ' Serie1
                .Series.Add(Serie1)

            Else
                ' Relies on the series that the first load added at index 0.
                .Series(0).CategoryModel = columnArea1
                .Redraw(True)
            End If

        End With
#End Region

#Region " Evolução Ao Longo do ano "
        ' Same pattern as Graf_1: a GrafData list bound through Mes and Total. The first load adds
        ' the series, and a refresh swaps its model.
        With Me.Graf_3

            '------------------------------------------------------------------------
            ' Carrega Dados
            '------------------------------------------------------------------------
            Dim dtDados As New BindingList(Of GrafData)

            '------------------------------------------------------------------------
            ' Configura Series e Dados
            '------------------------------------------------------------------------
            Dim columnArea1 As CategoryAxisDataBindModel = New CategoryAxisDataBindModel(dtDados)
            columnArea1.CategoryName = "Mes"
            columnArea1.YNames = New String() {"Total"}

            Dim Serie1 As ChartSeries = New ChartSeries("Total")
            Serie1.CategoryModel = columnArea1

            .PrimaryXAxis.ValueType = ChartValueType.Category
            .Skins = Skins.Office2010            ' Opcoes = Default, Office2007, Office2010, Metro, Black, Gray, BiColors, BlueOrange, BlueRed, BrightPastel, Berry 
            .Title.Text = "Produção Ano"

            If bUpdate = False Then
                .Legend.Visible = True
                .LegendAlignment = ChartAlignment.Center    ' Opcoes = Near, Far, Center
                .Legend.Position = ChartDock.Bottom      ' Opcoes = Bottom, Top, Left, Right
                .LegendsPlacement = ChartPlacement.Outside

                ' PrimaryXAxis
                .PrimaryXAxis.ValueType = ChartValueType.Category
                .PrimaryXAxis.Title = "Meses"
                .PrimaryYAxis.Title = "Valor"
                .PrimaryYAxis.Format = "###,###"

                ' Serie1
                .Series.Add(Serie1)
            Else
                ' Same reliance on series 0 from the first load as in Graf_1.
                .Series(0).CategoryModel = columnArea1
                .Redraw(True)
            End If
        End With
#End Region

        ' Limpa Memoria
        MotorPaineis = Nothing
        iAno = 0
        iMes = 0
        iTipoData = 0
    End Sub

    ''' <summary>
    ''' Splits the client area into three columns and three rows of equal size. The 30 pixels cover
    ''' a 10 pixel margin on each side plus two 5 pixel gaps.
    ''' </summary>
    Private Sub FrmPainelBordo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        'Adaptar o posicionamento e tamanho dos graficos ao Resize do Form
        Dim iLargura As Integer = Me.ClientSize.Width - 30
        Dim iAltura As Integer = Me.ClientSize.Height - Ribbon.Height - 30
        ' CInt rounds to the nearest integer. For example, a client width of 1230 leaves 1200,
        ' giving 400 per column.
        Dim iLarguraGraf As Integer = CInt(iLargura / 3)
        Dim iAlturaGraf As Integer = CInt(iAltura / 3)

        'gr_1
        With Me.gr_1
            ' The first row starts 10 pixels under the ribbon, so the ribbon height must already
            ' be known here.
            .Top = 10 + Me.Ribbon.Height
            .Left = 10
            .Width = iLarguraGraf
            .Height = iAlturaGraf
        End With

        'gr_2
        With Me.gr_2
            ' Each cell below stacks under the one above with a 5 pixel gap.
            .Top = Me.gr_1.Top + Me.gr_1.Height + 5
            .Left = 10
            .Width = iLarguraGraf
            .Height = iAlturaGraf
        End With

        'Painel_Valor
        With Me.Painel_Valor
            .Left = 10
            .Top = 10
            ' The two figure panels share gr_2's width side by side. A gr_2 width of 400 gives
            ' each panel (400 - 30) / 2 = 185.
            .Width = CInt((Me.gr_2.Width - 30) / 2)
            .Height = Me.gr_2.Height - 20
        End With

        lb_Propostas_Valor.Left = 10
        ' Keeps the label 10 pixels above the panel's bottom edge, with 10 pixels of padding on
        ' each side.
        lb_Propostas_Valor.Top = Painel_Valor.Height - 10 - lb_Propostas_Valor.Height
        lb_Propostas_Valor.Width = Painel_Valor.Width - 20

        'Painel_Quantidade
        With Me.Painel_Quantidade
            ' Places this panel 10 pixels to the right of Painel_Valor, which itself starts at 10.
            .Left = Me.Painel_Valor.Width + 20
            .Top = 10
            .Width = Painel_Valor.Width
            .Height = Painel_Valor.Height
        End With

        lb_Propostas_Quantidade.Left = 10
        lb_Propostas_Quantidade.Top = Painel_Quantidade.Height - 10 - lb_Propostas_Quantidade.Height
        lb_Propostas_Quantidade.Width = Painel_Quantidade.Width - 20

        'gr_3
        With Me.gr_3
            .Top = Me.gr_2.Top + Me.gr_2.Height + 5
            .Left = 10
            .Width = iLarguraGraf
            .Height = iAlturaGraf
        End With

        'Graf_1
        With Me.Graf_1
            .Top = 10 + Me.Ribbon.Height
            ' The middle column starts after the first column's width plus a 5 pixel gap.
            .Left = 10 + Me.gr_1.Width + 5
            .Width = iLarguraGraf
            .Height = iAlturaGraf
        End With

        'Graf_2
        With Me.Graf_2
            .Top = Me.Graf_1.Top + Me.Graf_1.Height + 5
            .Left = Me.Graf_1.Left
            .Width = iLarguraGraf
            .Height = iAlturaGraf
        End With

        'Graf_3
        With Me.Graf_3
            .Top = Me.Graf_2.Top + Me.Graf_2.Height + 5
            .Left = Me.Graf_2.Left
            .Width = iLarguraGraf
            .Height = iAlturaGraf
        End With

        'gr_4
        With Me.gr_4
            .Top = 10 + Me.Ribbon.Height
            ' The third column is measured from Graf_1, so moving the middle column moves it too.
            .Left = Me.Graf_1.Left + Me.Graf_1.Width + 5
            .Width = iLarguraGraf
            .Height = iAlturaGraf
        End With

        'gr_5
        With Me.gr_5
            .Top = Me.gr_4.Top + Me.gr_4.Height + 5
            .Left = Me.gr_4.Left
            .Width = iLarguraGraf
            .Height = iAlturaGraf
        End With

        'gr_6
        With Me.gr_6
            .Top = Me.gr_5.Top + Me.gr_5.Height + 5
            .Left = Me.gr_4.Left
            .Width = iLarguraGraf
            .Height = iAlturaGraf
        End With

    End Sub

    ''' <summary>
    ''' Passes True so the charts keep their series and only their data is swapped.
    ''' </summary>
    Private Sub Ts_Actualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Actualizar.Click
        ' Actualizar dados no ecrã
        CarregaPaineis(True)
    End Sub

#End Region

#Region " Rotinas de Inicialização "

    ''' <summary>
    ''' Must run before the first CarregaPaineis call, which reads these selections and converts the
    ''' year text to a number.
    ''' </summary>
    Public Sub PreparaEcran()

        ' -----------------------------------------
        ' Carrega Lista de meses/anos
        ' -----------------------------------------
        With Me.ToolStripcbMeses.Items
            .Clear()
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
            ' Preselects the current month, so the dashboard opens on today's month.
            Me.ToolStripcbMeses.SelectedIndex = Now.Month - 1
        End With

        With Me.ToolStripcbAnos.Items
            .Clear()
            ' Years are listed newest first, so index 0, selected below, is the current year.
            For i As Integer = Now.Year To 2007 Step -1
                .Add(i)
            Next
        End With
        Me.ToolStripcbAnos.SelectedIndex = 0

        ' The item order fixes the iTipoData values that CarregaPaineis passes on.
        With Me.ToolStripcbData.Items
            .Clear()
            .Add("Data Abertura")
            .Add("Data Financiamento")
        End With
        Me.ToolStripcbData.SelectedIndex = 0

        ' Both figure panels use the same background color.
        Me.Painel_Quantidade.BackColor = Color.FromArgb(0, 115, 198)
        Me.Painel_Valor.BackColor = Color.FromArgb(0, 115, 198)
    End Sub

    ''' <summary>
    ''' Makes a grid read-only and unsortable, with a caption title. It runs after each DataSource
    ''' assignment, so refreshes apply it again.
    ''' </summary>
    Public Sub PrepGrelhas(ByVal Grid As GridGroupingControl, ByVal sTitulo As String)
        Grid.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2016Colorful

        Grid.EnableAutoSize = True

        With Grid

            ' Works with EnableAutoSize set above, using a fixed record row height of 20 pixels.
            .Table.DefaultRecordRowHeight = 20

            .AllowedOptimizations = Syncfusion.Grouping.EngineOptimizations.DisableCounters

            'Esconde as areas de Drag And Drop
            .ShowGroupDropArea = False
            .GridGroupDropArea.Visible = False

            .TableOptions.AllowSortColumns = False

            'Definir seleccao faixa completa
            .TableOptions.ListBoxSelectionMode = SelectionMode.One

            'Readonly
            .TableDescriptor.AllowEdit = False
            .TableDescriptor.AllowNew = False
            .TableDescriptor.AllowRemove = False

            '### Titulo da Top Level Para o Grelha n
            .TopLevelGroupOptions.CaptionText = sTitulo
            ' The caption only appears when ShowCaption is set along with CaptionText.
            .TopLevelGroupOptions.ShowCaption = True

            'Ocultar campo de GroupBy
            .GridGroupDropArea.Visible = False

            .BorderStyle = Windows.Forms.BorderStyle.None
        End With
    End Sub

#End Region

End Class
