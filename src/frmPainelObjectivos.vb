' Shows a company's objectives against what was achieved for a chosen month and year. On load, the
' month, year and date-type lists are filled, the data is loaded and the form is laid out. The
' refresh button reloads the data from the same selections. Loading asks the shared cl_Objectivos
' instance for three target/achieved/variation sets, which go into text boxes coloured by whether
' the target was beaten, and binds two grids for commercial and financial objectives. Resize
' places everything from the client size: the title on top, three equal panels below it, the
' selector row and exit button at the bottom, and the two grids sharing the height between.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing


''' <summary>
''' All data access goes through the single oObjectivos instance, which is created with the form and
''' reused by every reload.
''' </summary>
Friend Class frmPainelObjectivos

    'Declaração das Class
    Private oObjectivos As New cl_Objectivos

    Private Sub bt_Actualizar_Click(sender As System.Object, e As System.EventArgs) Handles bt_Actualizar.Click
        ' Re-reads the month, year and date type from the combos on each click.
        CarregaObjectivos()

    End Sub

    Private Sub bt_Sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_Sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Queries three summary sets (third argument 0, 1 and 2) and two grids for the selected
    ''' period. The combos must already hold selections, otherwise mes becomes 0 and the date type
    ''' becomes -1.
    ''' </summary>
    Private Sub CarregaObjectivos()
        Dim mes As Integer
        Dim ano As Integer
        Dim resultados As List(Of String)

        ' The items are the months in calendar order, so index 0 (Janeiro) gives 1 and index 11
        ' gives 12.
        mes = cb_mes.SelectedIndex + 1
        ' Val reads the leading number of the text, so "2015" gives 2015, and text that does not
        ' start with a number gives 0.
        ano = Val(Cb_ano.Text)

        resultados = New List(Of String)
        ' Each call returns the target, achieved and variation as strings at indices 0, 1 and 2.
        ' The last argument is the date-type index: 0 for Data Abertura and 1 for Data
        ' Financiamento.
        resultados = oObjectivos.Empresa_Objectivos(mes, ano, 0, Val(cb_Data.SelectedIndex))
        tb_Objectivo1.Text = resultados(0)
        tb_Realizado1.Text = resultados(1)


        ' Green only when the achieved value strictly exceeds the target. A tie such as 1000
        ' against 1000 is shown in red, as is anything lower.
        If TransformaEmDouble(resultados(1)) > TransformaEmDouble(resultados(0)) Then

            tb_Realizado1.ForeColor = Color.Green

            tb_variacao1.ForeColor = Color.Green
        Else
            tb_Realizado1.ForeColor = Color.Red
            tb_variacao1.ForeColor = Color.Red

        End If

        tb_variacao1.Text = resultados(2)


        ' The second set uses the same period and date type; only the third argument changes.
        resultados = oObjectivos.Empresa_Objectivos(mes, ano, 1, Val(cb_Data.SelectedIndex))
        tb_objectivo2.Text = resultados(0)
        tb_realizado2.Text = resultados(1)
        tb_variacao2.Text = resultados(2)


        If TransformaEmDouble(resultados(1)) > TransformaEmDouble(resultados(0)) Then

            tb_realizado2.ForeColor = Color.Green

            tb_variacao2.ForeColor = Color.Green
        Else
            tb_realizado2.ForeColor = Color.Red
            tb_variacao2.ForeColor = Color.Red

        End If


        resultados = oObjectivos.Empresa_Objectivos(mes, ano, 2, Val(cb_Data.SelectedIndex))

        tb_objectivo3.Text = resultados(0)
        tb_realizado3.Text = resultados(1)
        tb_variacao3.Text = resultados(2)

        If TransformaEmDouble(resultados(1)) > TransformaEmDouble(resultados(0)) Then

            tb_realizado3.ForeColor = Color.Green

            tb_variacao3.ForeColor = Color.Green
        Else
            tb_realizado3.ForeColor = Color.Red
            tb_variacao3.ForeColor = Color.Red

        End If

        'Objectivos comerciais
        With gr_ObjectivosComerciais
            ' Hidden while the data source and columns are replaced, and shown again only once
            ' every column is formatted.
            .Visible = False


            ' The third argument is fixed at 0 here, and this call is not given the date-type
            ' selection.
            .DataSource = oObjectivos.Empresa_Objectivos_Comerciais(mes, ano, 0)
            FormataGrelha(gr_ObjectivosComerciais, False, False, False)
            .ShowGroupDropArea = False

            ' Columns are looked up by the names the bound data returns, so these strings, accents
            ' included, must match it exactly.
            .TableDescriptor.Columns("Objectivo").Width = 100
            ' Uses a thousands separator and at most two decimals, so 1234567.891 shows as
            ' 1,234,567.89 in an English culture.
            .TableDescriptor.Columns("Objectivo").Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns("Realizado").Width = 100
            .TableDescriptor.Columns("Realizado").Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns("Variação").Width = 80
            ' The percent sign multiplies by 100, so a variation stored as 0.1234 shows as 12.34%.
            .TableDescriptor.Columns("Variação").Appearance.AnyRecordFieldCell.Format = "###.##%"

            .TableDescriptor.Columns("Ac.Objectivo").Width = 100
            .TableDescriptor.Columns("Ac.Objectivo").Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns("Ac.Realizado").Width = 100
            .TableDescriptor.Columns("Ac.Realizado").Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns("Ac.Variação").Width = 80
            .TableDescriptor.Columns("Ac.Variação").Appearance.AnyRecordFieldCell.Format = "###.##%"

            .TableDescriptor.Columns("Obj. Anual").Width = 100
            .TableDescriptor.Columns("Obj. Anual").Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns("Rea. Anual").Width = 100
            .TableDescriptor.Columns("Rea. Anual").Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns("Var. Anual").Width = 80
            .TableDescriptor.Columns("Var. Anual").Appearance.AnyRecordFieldCell.Format = "###.##%"


            .Visible = True
        End With

        'Objectivos financeiros
        With gr_ObjectivosFinanceiras
            .Visible = False


            ' This is the same date-independent call as for the commercial grid, also with a fixed
            ' 0.
            .DataSource = oObjectivos.Empresa_Objectivos_Financeiras(mes, ano, 0)
            FormataGrelha(gr_ObjectivosFinanceiras, False, False, False)
            .ShowGroupDropArea = False

            .TableDescriptor.Columns("Objectivo").Width = 100
            .TableDescriptor.Columns("Objectivo").Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns("Realizado").Width = 100
            .TableDescriptor.Columns("Realizado").Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns("Variação").Width = 80
            .TableDescriptor.Columns("Variação").Appearance.AnyRecordFieldCell.Format = "###.##%"

            ' No Ac.Objectivo column is set in this grid, so that column keeps whatever
            ' FormataGrelha leaves.
            .TableDescriptor.Columns("Ac.Realizado").Width = 100
            .TableDescriptor.Columns("Ac.Realizado").Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns("Ac.Variação").Width = 80
            .TableDescriptor.Columns("Ac.Variação").Appearance.AnyRecordFieldCell.Format = "###.##%"

            .TableDescriptor.Columns("Obj. Anual").Width = 100
            .TableDescriptor.Columns("Obj. Anual").Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns("Rea. Anual").Width = 100
            .TableDescriptor.Columns("Rea. Anual").Appearance.AnyRecordFieldCell.Format = "###,###.##"

            .TableDescriptor.Columns("Var. Anual").Width = 80
            .TableDescriptor.Columns("Var. Anual").Appearance.AnyRecordFieldCell.Format = "###.##%"

            .Visible = True
        End With

    End Sub

    Private Sub frmPainelObjectivos_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' PreparaEcra must run first, because CarregaObjectivos reads the combo selections it
        ' sets.
        PreparaEcra()
        CarregaObjectivos()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmPainelObjectivos_Resize(Me, EventArgs.Empty)
    End Sub

    Private Sub frmPainelObjectivos_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        Dim alt As Integer
        Dim zero As Integer
        Dim largura As Integer

        'Definição título
        With lb_Titulo
            .Left = 10
            .Top = 10
            .Width = Me.ClientSize.Width - 20
        End With
        'Define painel estatistico
        largura = (Me.ClientSize.Width - 40) / 3

        ' largura is the client width minus 40 (10-pixel margins on both sides plus two 10-pixel
        ' gaps) split three ways. For example, 1000 gives 320, and 1001 gives 961/3, which is
        ' rounded to 320 on assignment to Integer.
        With p_AnaliseMensal
            .Top = lb_Titulo.Top + lb_Titulo.Height + 10
            .Left = 10
            .Width = largura
        End With

        ' Each panel's title label sits at the panel's own origin and spans its full width.
        With lb_T1
            .Left = 0
            .Top = 0
            .Width = largura
        End With

        With p_AnaliseAcumulada
            .Top = p_AnaliseMensal.Top
            .Left = p_AnaliseMensal.Left + p_AnaliseMensal.Width + 10
            .Width = largura
        End With

        With lb_t2
            .Left = 0
            .Top = 0
            .Width = largura
        End With


        With p_AnaliseAnual
            .Top = p_AnaliseMensal.Top
            .Left = p_AnaliseAcumulada.Left + p_AnaliseAcumulada.Width + 10
            .Width = largura
        End With

        With lb_t3
            .Left = 0
            .Top = 0
            .Width = largura
        End With

        'Butoes Maximo minimo e sair
        With bt_Sair
            ' Anchored to the bottom-right corner with a 10-pixel margin. The selector row takes
            ' its Top from this button, so it must be placed first.
            .Top = Me.ClientSize.Height - (.Height + 10)
            .Left = Me.ClientSize.Width - (.Width + 10)

        End With


        ' Definicao datas
        With cb_mes

            .Left = 10
            .Top = bt_Sair.Top
        End With

        With Cb_ano
            ' Each selector starts 10 pixels right of the previous one, in the order month, year,
            ' date type, refresh.
            .Left = cb_mes.Left + cb_mes.Width + 10
            .Top = cb_mes.Top
        End With

        With cb_Data
            .Left = Cb_ano.Left + Cb_ano.Width + 10
            .Top = cb_mes.Top
        End With

        With bt_Actualizar
            .Left = cb_Data.Left + cb_Data.Width + 10
            .Top = cb_mes.Top
        End With


        ' zero is the lower edge of the grid area, 10 pixels above the bottom row.
        zero = bt_Sair.Top - 10
        alt = zero - (p_AnaliseMensal.Top + p_AnaliseMensal.Height + 10) / 2

        With lb_ObjectivosComerciais
            .Left = 10
            .Top = p_AnaliseMensal.Top + p_AnaliseMensal.Height + 10
            .Width = Me.ClientSize.Width - 20
        End With

        With lb_ObjectivosFinanceiros
            .Left = 10
            ' Placed halfway down the region that runs from just below the panels to zero. For
            ' example, panels ending at 200 give a start of 210, and with zero at 590 this label
            ' lands at 210 + 380/2 = 400.
            .Top = lb_ObjectivosComerciais.Top + (zero - (p_AnaliseMensal.Top + p_AnaliseMensal.Height + 10)) / 2
            .Width = Me.ClientSize.Width - 20
        End With

        With gr_ObjectivosComerciais
            .Top = lb_ObjectivosComerciais.Top + lb_ObjectivosComerciais.Height
            .Left = 10
            .Width = Me.ClientSize.Width - 20
            ' Fills from below its label down to the financial label; with 20-pixel labels that is
            ' 400 - 230 = 170.
            .Height = lb_ObjectivosFinanceiros.Top - (lb_ObjectivosComerciais.Top + lb_ObjectivosComerciais.Height)
        End With

        With gr_ObjectivosFinanceiras
            .Top = lb_ObjectivosFinanceiros.Top + lb_ObjectivosFinanceiros.Height
            .Left = 10
            .Width = Me.ClientSize.Width - 20
            ' Given the same height, so with equal label heights it ends at zero: 420 + 170 = 590.
            .Height = gr_ObjectivosComerciais.Height
        End With
    End Sub

    Private Sub PreparaEcra()
        ' Define Meses

        With cb_mes
            ' Cleared first so that a repeated call does not duplicate the items.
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

            ' Starts on the current month; index = month - 1 matches the +1 in CarregaObjectivos.
            .SelectedIndex = Now.Month - 1

        End With

        'Define anos
        With Cb_ano
            .Items.Clear()
            ' Lists the newest year first down to 2007, so index 0 below is the current year.
            For i As Integer = Now.Year To 2007 Step -1
                .Items.Add(i)
            Next

        End With
        Cb_ano.SelectedIndex = 0

        'Definie tipo data 
        With cb_Data
            .Items.Clear()
            ' Each item's position is the value passed to Empresa_Objectivos, so reordering the
            ' items changes which date is queried.
            .Items.Add("Data Abertura")
            .Items.Add("Data Financiamento")
            cb_Data.SelectedIndex = 0
        End With

    End Sub


    Private Sub tb_Realizado1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_Realizado1.TextChanged

    End Sub

    Private Sub cb_Data_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Data.SelectedIndexChanged

    End Sub
End Class
