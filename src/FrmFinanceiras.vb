Imports System.ComponentModel

''' <summary>
''' Lenders (isi_financeiras) and their monthly objectives (isi_objectivos, Tipo 0).
''' </summary>
Public Class FrmFinanceiras

    ''' <summary>
    ''' rsMode holds 1 or 2 once a code is validated, and 0 after LimpaForm, a value outside this
    ''' enum meaning nothing is loaded.
    ''' </summary>
    Enum rsTipo
        NewRecord = 1
        UpdateRecord = 2
    End Enum

    Private oFinanceira As New cl_Financeiras()
    Private oObj As New cl_Objectivos()

    ''' <summary>
    ''' The table Ler returned for the current code. In NewRecord mode it has no rows, but its
    ''' columns are used for the row Confirmar adds.
    ''' </summary>
    Private myDataTable As DataTable
    ''' <summary>
    ''' Tells tb_Codigo_Validating that the form is closing. Sair and Closing set it, while
    ''' LimpaForm and each successful load clear it.
    ''' </summary>
    Private myQueroSair As Boolean = False
    Private rsMode As rsTipo

#Region "** Eventos dos controlos"

    Private Sub bt_AddObjectivos_Click(sender As Object, e As EventArgs) Handles bt_AddObjectivos.Click
        ' Only a lender already stored (UpdateRecord) can get objectives, and an empty value in
        ' tb_Valor is refused next.
        If rsMode <> rsTipo.UpdateRecord Then
            MsgBox("Deve gravar primeiro a ficha, antes de definir objectivos", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If Not tb_Valor.Value.HasValue Then
            MostraErro(200)
            Exit Sub
        End If

        ' Month 0 ("Todos os meses") spreads the value over the twelve months of the year.
        If oObj.Financeira_Objectivos_Escrever(TransformaEmInteiro(cb_Ano.Text), cb_meses.SelectedIndex,
                                               tb_Valor.Value.Value, tb_Codigo.Text.ToString) Then
            ' Showing the year just written and then reloading explicitly refreshes the grid even
            ' if that year was already selected.
            cb_MostraAno.Text = cb_Ano.Text
            CarregaObjectivos()
        End If
    End Sub

    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista.Click
        PedeLista()
    End Sub

    Private Sub btAnular_Click(sender As Object, e As EventArgs) Handles btAnular.Click

        If MessageBox.Show("Confirma a anulação do registo", "Apagar registo", MessageBoxButtons.YesNo,
        MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub

        Dim oLog As New cl_Logs()
        ' This is logged before Apagar runs, so the attempt is recorded whether or not the delete
        ' succeeds.
        oLog.Log_inserir("Apagar Financeira - " & tb_Codigo.Text.ToString())

        ' Apagar also deletes the lender's objectives.
        If oFinanceira.Apagar(tb_Codigo.Text.ToString()) Then
            LimpaForm()
        Else
            MostraErro(8)
        End If

    End Sub

    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        LimpaForm()
    End Sub

    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click

        Dim oLog As New cl_Logs()
        Try
            ' Any other mode, including the 0 that LimpaForm sets, edits row 0 and so depends on a
            ' prior load. Código is written only for new rows.
            If rsMode = rsTipo.NewRecord Then
                Dim myRow As DataRow = myDataTable.NewRow()
                myRow("Código") = tb_Codigo.Text.ToString()
                myRow("Nome") = tb_Nome.Text
                myRow("Inactiva") = cb_Inactiva.Checked
                myDataTable.Rows.Add(myRow)
                oLog.Log_inserir("Criar Financeira - " & tb_Codigo.Text.ToString())
            Else
                myDataTable.Rows(0)("Nome") = tb_Nome.Text
                myDataTable.Rows(0)("Inactiva") = cb_Inactiva.Checked
                oLog.Log_inserir("Alterar Financeira - " & tb_Codigo.Text.ToString())
            End If

            ' The code is passed beside the table. The form is cleared only when Escrever reports
            ' success, and the log line above is already written either way.
            If oFinanceira.Escrever(myDataTable, tb_Codigo.Text.ToString()) Then LimpaForm()

        Catch ex As Exception
            If Not IsNothing(ex.InnerException) Then
                MsgBox(ex.InnerException.Message & ex.Message.ToString)
            Else
                MsgBox(ex.Message.ToString)
            End If
        End Try
        oLog = Nothing
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        ' Setting the flag before Close stops tb_Codigo_Validating from cancelling and holding the
        ' form open.
        myQueroSair = True
        Me.Close()
    End Sub

    Private Sub cb_MostraAno_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_MostraAno.SelectedIndexChanged
        If rsMode = rsTipo.UpdateRecord Then CarregaObjectivos()
    End Sub

#End Region
#Region "Form"

    Private Sub FrmFinanceiras_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        myQueroSair = True
        e.Cancel = False
    End Sub

    Private Sub FrmFinanceiras_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' With KeyPreview on, Enter is swallowed and sent as Tab, so it advances through the
        ' fields and triggers the code box's validation.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FrmFinanceiras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormataRibbon(Ribbon)
        Me.Text = "Financeiras"
        Me.KeyPreview = True
        LimpaForm()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        FrmFinanceiras_Resize(Me, EventArgs.Empty)
    End Sub

    Private Sub FrmFinanceiras_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        With Painel
            ' The panel fills the space between the ribbon and the button row, with 10 margins.
            ' Example: a client area 500 high, a ribbon 80 high and buttons 25 high give top 90
            ' and height 500 - 135 = 365, so it ends at 455 and the buttons sit at 465.
            .Top = Ribbon.Height + 10
            .Left = 10
            .Width = Me.ClientSize.Width - 20
            .Height = Me.ClientSize.Height - (Ribbon.Height + 30 + BtConfirmar.Height)
        End With

        With BtConfirmar
            .Top = Me.ClientSize.Height - (.Height + 10)
            .Left = Painel.Left
        End With

        With btCancelar
            .Top = BtConfirmar.Top
            .Left = BtConfirmar.Left + BtConfirmar.Width + 10
        End With

        With btAnular
            .Top = btCancelar.Top
            .Left = btCancelar.Left + btCancelar.Width + 10
        End With

        With btSair
            .Top = BtConfirmar.Top
            .Left = Me.ClientSize.Width - (btSair.Width + 10)
        End With

    End Sub

    Private Function CarregaObjectivos() As Boolean

        ' Each reload reformats the grid and sets widths by column position. This assumes
        ' Financeira_Objectivos_Ler returns at least three columns, with the amount third.
        FormataGrelha(grid_Objectivos, False, False, False)
        With grid_Objectivos
            .DataSource = oObj.Financeira_Objectivos_Ler(tb_Codigo.Text.ToString, cb_MostraAno.Text)
            .TableDescriptor.Columns(0).Width = 100
            .TableDescriptor.Columns(1).Width = 200
            .TableDescriptor.Columns(2).Width = 100
            ' With only # placeholders, 0 displays as blank and 2500 as 2,500, with separators
            ' following the current culture.
            .TableDescriptor.Columns(2).Appearance.AnyRecordFieldCell.Format = "###,###.##"
        End With

        Return True
    End Function

    Private Sub LimpaForm()
        tb_Codigo.Text = ""
        tb_Nome.Text = ""
        cb_Inactiva.Checked = False
        ' 0 is neither NewRecord nor UpdateRecord, so objectives and year reloads stay disabled
        ' after a clear.
        rsMode = 0

        grid_Objectivos.DataSource = Nothing
        tb_Valor.Value = Nothing

        cb_Ano.Items.Clear()
        ' Six target years are offered, the current one first and selected.
        For i As Integer = Year(Now) To Year(Now) + 5
            cb_Ano.Items.Add(i.ToString)
        Next
        cb_Ano.SelectedIndex = 0

        With cb_meses
            .Items.Clear()
            .Items.AddRange(New String() {"Todos os meses", "Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho",
                            "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"})
            .SelectedIndex = 0
        End With

        With cb_MostraAno
            .Items.Clear()
            ' Years to view go from five ahead down to 2005, newest first, and Text lands on the
            ' current year.
            For Ano As Integer = Year(Now) + 5 To 2005 Step -1
                .Items.Add(Ano.ToString)
            Next
            .Text = Year(Now).ToString
        End With

        myQueroSair = False
        tb_Codigo.Select()
    End Sub

    Private Sub PedeLista()
        Dim oLista As New Cl_Listas()
        Dim sResposta As String = oLista.Financeiras(True)

        If sResposta > "" Then
            tb_Codigo.Text = sResposta
            tb_Codigo.Select()
            ' Tabbing out of the code box fires its Validating, which loads the chosen lender.
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()
        End If
    End Sub

#End Region

#Region "eventos de texto"

    Private Sub tb_Codigo_KeyDown(sender As Object, e As KeyEventArgs) Handles tb_Codigo.KeyDown
        If (e.KeyCode And Keys.KeyCode) = Keys.L AndAlso e.Modifiers = Keys.Control Then
            PedeLista()
        End If
    End Sub

    ''' <summary>
    ''' Loads the lender of the typed code into myDataTable and sets rsMode, which Confirmar, Anular
    ''' and the objectives rely on. An empty code keeps focus in the box.
    ''' </summary>
    Private Sub tb_Codigo_Validating(sender As Object, e As CancelEventArgs) Handles tb_Codigo.Validating

        If myQueroSair = True Then e.Cancel = False : Exit Sub

        ' A blank code is rejected, which keeps focus in the box until a code is typed or the form
        ' closes.
        If tb_Codigo.Text.Trim = "" Then e.Cancel = True : Exit Sub

        Try
            myDataTable = oFinanceira.Ler(tb_Codigo.Text.ToString())
            If myDataTable.Rows.Count > 0 Then
                tb_Codigo.Text = myDataTable.Rows(0)("Código").ToString()
                tb_Nome.Text = myDataTable.Rows(0)("Nome").ToString()
                cb_Inactiva.Checked = TransformaEmBoolean(myDataTable.Rows(0)("Inactiva"))
                rsMode = rsTipo.UpdateRecord
                CarregaObjectivos()
            Else
                ' For an unknown code, the name, checkbox and grid keep whatever was shown before,
                ' and Confirmar saves those fields under the new code.
                rsMode = rsTipo.NewRecord
            End If
            myQueroSair = False
            e.Cancel = False
        Catch ex As Exception
            MsgBox(ex.Message)
            e.Cancel = True
        End Try

    End Sub

#End Region

End Class
