Imports System.ComponentModel

''' <summary>
''' Stores the ATR code of a proposal, found by its lender and the lender's process number.
''' </summary>
Public Class frmATR

    Private oATR As New cl_ATR()
    Private oVal As New Cl_validacoes()
    ''' <summary>
    ''' True while the form is closing, so the Validating handlers let focus leave blank or invalid
    ''' boxes. LimpaForm sets it back to False.
    ''' </summary>
    Private myQueroSair As Boolean = False

    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista.Click
        PedeLista()
    End Sub

    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        LimpaForm()
    End Sub

    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click
        Dim iSector As Integer = 0
        Dim iProposta As Integer = 0

        ' The proposal is the grid's current row; with none, Escrever writes nothing and fails.
        Dim oRegisto As Syncfusion.Grouping.Record = gr_Grelha.Table.CurrentRecord
        If oRegisto IsNot Nothing Then
            ' The sector and proposal come from the row under the grid cursor, which need not be
            ' the first row whose ATR tb_Processo_Validating put in the box.
            iSector = TransformaEmInteiro(oRegisto.GetValue("Sector_id"))
            iProposta = TransformaEmInteiro(oRegisto.GetValue("Número Processo"))
        End If

        If oATR.Escrever(iSector, iProposta, tb_ATR.Text.ToString) Then
            Dim oLog As New cl_Logs()
            ' Logged only after a successful write, as sector/proposal followed by the code.
            oLog.Log_inserir("Código ATR - " & iSector & "/" & iProposta & " - " & tb_ATR.Text.ToString)
            LimpaForm()
        Else
            MostraErro(300)
        End If
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        myQueroSair = True
        Me.Close()
    End Sub

    Private Sub frmATR_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Closing by any means, the title bar included, sets the flag before validation could
        ' cancel the close.
        myQueroSair = True
        e.Cancel = False
    End Sub

    Private Sub frmATR_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' With KeyPreview on, Enter in any control moves focus on like Tab, which also runs the
        ' Validating handlers. SuppressKeyPress keeps the Enter from reaching the control.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmATR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres the form on the primary screen's working area; the Double from / is rounded into
        ' the Integer property.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        Text = "ATR"
        KeyPreview = True
        FormataGrelha(gr_Grelha, False, False, False)
        LimpaForm()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmATR_Resize(Me, EventArgs.Empty)
    End Sub

    Private Sub frmATR_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        With BtConfirmar
            ' BtConfirmar is placed first because the other buttons take their Top and Left from
            ' it. Its Left reads Painel.Left before Painel is moved further down; after the first
            ' layout that value is 10.
            .Top = ClientSize.Height - (.Height + 10)
            .Left = Painel.Left
        End With

        With btCancelar
            .Top = BtConfirmar.Top
            .Left = BtConfirmar.Left + BtConfirmar.Width + 10
        End With

        With btSair
            .Top = BtConfirmar.Top
            .Left = ClientSize.Width - (btSair.Width + 10)
        End With

        With Painel
            .Top = 10
            .Left = 10
            .Width = ClientSize.Width - 20
            .Height = BtConfirmar.Top - 20
        End With
    End Sub

    Private Sub LimpaForm()
        tb_Financeira.Text = ""
        Descricao_Financeira.Text = ""
        tb_Processo.Text = ""
        tb_ATR.Text = ""
        gr_Grelha.DataSource = Nothing
        ' Clearing re-enables validation, and focus goes back to the lender box so each entry
        ' starts from the lender.
        myQueroSair = False
        tb_Financeira.Select()
    End Sub

    Private Sub PedeLista()
        Dim oLista As New Cl_Listas()
        ' Opens the lender picker; an empty answer means nothing was chosen.
        Dim sResposta As String = oLista.Financeiras(True)

        ' With strings, > "" is true for any non-empty value.
        If sResposta > "" Then
            tb_Financeira.Text = sResposta
            tb_Financeira.Select()
            ' Tabbing out of the lender box fires its Validating, which shows the lender's name.
            SendKeys.Send("{TAB}")
        Else
            tb_Financeira.Select()
        End If
    End Sub

    Private Sub tb_Financeira_KeyDown(sender As Object, e As KeyEventArgs) Handles tb_Financeira.KeyDown
        ' Masking with Keys.KeyCode drops the modifier bits. Modifiers must be exactly Control, so
        ' Ctrl+Shift+L does not open the list.
        If (e.KeyCode And Keys.KeyCode) = Keys.L AndAlso e.Modifiers = Keys.Control Then
            PedeLista()
        End If
    End Sub

    Private Sub tb_Financeira_Validating(sender As Object, e As CancelEventArgs) Handles tb_Financeira.Validating
        If myQueroSair Then e.Cancel = False : Exit Sub
        ' A blank lender is refused and focus stays in the box.
        If tb_Financeira.Text.Trim = "" Then e.Cancel = True : Exit Sub

        ' An unknown code gives an empty description, which the next test catches.
        Descricao_Financeira.Text = oVal.DescricaoFinanceiras_Get(tb_Financeira.Text.ToString)
        If Descricao_Financeira.Text = "" Then
            MostraErro(7)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the proposals of this lender with this lender's process number, and the ATR code of
    ''' the first.
    ''' </summary>
    Private Sub tb_Processo_Validating(sender As Object, e As CancelEventArgs) Handles tb_Processo.Validating
        If myQueroSair Then e.Cancel = False : Exit Sub
        If tb_Processo.Text.Trim = "" Then e.Cancel = True : Exit Sub

        ' Looks up by lender code and the lender's own process number, as typed. The grid shows
        ' every match.
        Dim dt As DataTable = oATR.Ler(tb_Financeira.Text.ToString, tb_Processo.Text.ToString)
        gr_Grelha.DataSource = dt
        If dt.Rows.Count > 0 Then
            ' Only the first match's ATR goes into the box. With no match, the box is cleared for
            ' a new code.
            tb_ATR.Text = dt.Rows(0)("ATR").ToString
        Else
            tb_ATR.Text = ""
        End If
    End Sub

End Class
