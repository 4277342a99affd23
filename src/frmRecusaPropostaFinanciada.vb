' Records the refusal of a financed proposal. The user picks a sector, enters or fetches a process
' number, and gives a date and a reason, then submits them through
' oProp.RecusarProcessoFinanciado. Load centres the form on myParent, fills and resets the fields
' through LimpaForm, and then reruns the Resize layout. Resize places the controls in a chain
' where each position is taken from controls placed before it, so the order of its blocks matters.
' myParent must be assigned before the form loads, because Load reads its Icon and ClientSize.
Imports Geral.RotinasBase

Public Class frmRecusaPropostaFinanciada

    ''' <summary>
    ''' Both helpers are created once with the form and reused by every Confirm and fetch click.
    ''' </summary>
    Dim oProp As New cl_Processo
    Dim oLista As New Cl_Listas
    Public myParent As FrmMain

    Private Sub frmRecusaPropostaFinanciada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = myParent.Icon
        Me.Text = "Recuperação de Propostas"

        ' Centralizar no centro do parent
        Left = CInt((myParent.ClientSize.Width - Width) / 2)
        ' Example: a parent client area of 1000x700 and a 600x400 form give Left 200 and Top 150.
        ' A form larger than the parent gets negative values.
        Top = CInt((myParent.ClientSize.Height - Height) / 2)

        LimpaForm()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmRecusaPropostaFinanciada_Resize(Me, EventArgs.Empty)

    End Sub

    Private Sub frmRecusaPropostaFinanciada_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        '///////////////////////////////////////////
        '// Dimensiona os botões de acção
        '///////////////////////////////////////////
        With btSair
            ' The exit button is anchored bottom-right. With a client width of 800 and a button
            ' width of 75, Left becomes 715, and the other buttons copy its Top.
            .Left = ClientSize.Width - (.Width + 10)
            .Top = ClientSize.Height - (.Height + 10)
        End With

        With BtConfirmar
            .Left = 10
            .Top = btSair.Top
        End With

        With btCancelar
            .Left = BtConfirmar.Left + BtConfirmar.Width + 10
            .Top = btSair.Top
        End With

        '///////////////////////////////////////////
        '// Dimensiona o Painel Principal
        '///////////////////////////////////////////
        With Me.Painel
            .Top = 10
            .Left = 10
            .Width = ClientSize.Width - 20

            ' The panel stops 10 pixels above the button row.
            .Height = btSair.Top - 20
        End With

        '///////////////////////////////////////////////////////////////
        '// Dimensiona componentes dentro do Painel
        '///////////////////////////////////////////////////////////////

        '###########################################################################
        '# Lista dos Sectores
        '###########################################################################
        '///////////////////////////////////////////
        With cb_Setores
            .Top = 10
            .Left = 10
        End With


        '///////////////////////////////////////////
        '///////////////////////////////////////////
        With Lb_Proposta
            .Top = cb_Setores.Top + cb_Setores.Height + 10
            .Left = 10
        End With
        '///////////////////////////////////////////
        '// CAIXA EDIÇÃO -> PROCESSO
        '///////////////////////////////////////////
        With tb_Processo
            .Top = Lb_Proposta.Top
            .Left = Lb_Proposta.Left + Lb_Proposta.Width + 10
        End With
        '///////////////////////////////////////////
        '// BOTÃO -> bt_Proposta
        '///////////////////////////////////////////
        With bt_Proposta
            .Top = Lb_Proposta.Top
            .Left = tb_Processo.Left + tb_Processo.Width + 10
        End With
        '///////////////////////////////////////////
        '// cb_Setores
        '///////////////////////////////////////////
        With cb_Setores
            ' This must come after bt_Proposta is placed. Since Left is 10, subtracting 10 puts
            ' the combo's right edge in line with the button's right edge.
            .Width = bt_Proposta.Left + bt_Proposta.Width - 10
        End With
        '///////////////////////////////////////////
        '// dt_Data
        '///////////////////////////////////////////
        With lb_DataRecusa
            .Left = bt_Proposta.Left + bt_Proposta.Width + 10
            .Top = Lb_Proposta.Top
        End With
        With dt_Data
            .Left = lb_DataRecusa.Left + lb_DataRecusa.Width + 10
            .Top = tb_Processo.Top
        End With
        '///////////////////////////////////////////
        '// MOTIVO
        '///////////////////////////////////////////
        '///////////////////////////////////////////
        With lb_Motivo
            .Left = 10
            .Top = Lb_Proposta.Top + Lb_Proposta.Height + 10
        End With
        '///////////////////////////////////////////
        With tb_Motivo
            .Top = lb_Motivo.Top
            .Left = tb_Processo.Left
            ' This uses the Left set just above, so the box fills the panel width minus a 10-pixel
            ' margin. A panel 700 wide with Left 120 gives a width of 570.
            .Width = Painel.Width - (tb_Motivo.Left + 10)
            ' The height runs from the label's Top down to 10 pixels above the panel's bottom.
            .Height = Painel.Height - (lb_Motivo.Top + 10)
        End With
    End Sub

    Public Sub LimpaForm()

        Dim mySectores As New cl_Sectores

        With cb_Setores
            ' The sector list is limited to mySession.AcessoSectores. The display and value
            ' members name the list's columns.
            .DataSource = mySectores.Lista(mySession.AcessoSectores)
            .DisplayMember = "Descrição"
            .ValueMember = "Código"

            ' Setting index 0 needs at least one sector. With exactly one sector the combo is
            ' locked, so that sector is always used.
            .SelectedIndex = 0
            If .Items.Count = 1 Then
                .Enabled = False
            Else
                .Enabled = True
            End If
        End With

        mySectores = Nothing

        '///////////////////////////////////////////
        '// CAIXA EDIÇÃO -> Processo
        '///////////////////////////////////////////
        tb_Processo.Text = ""
        tb_Processo.Select()
        '///////////////////////////////////////////
        '// CAIXA EDIÇÃO -> DATA
        '///////////////////////////////////////////
        dt_Data.Value = Now
        '///////////////////////////////////////////
        '// CAIXA EDIÇÃO -> MOTIVO
        '///////////////////////////////////////////
        tb_Motivo.Text = ""
    End Sub

    Private Sub bt_Proposta_Click(sender As Object, e As EventArgs) Handles bt_Proposta.Click

        Dim rProposta As String = String.Empty

        ' Asks for a process number for the selected sector. TransformaEmInteiro converts the
        ' bound value first.
        rProposta = oLista.ProcessosSector(TransformaEmInteiro(cb_Setores.SelectedValue))

        ' Any non-empty result is greater than "". Val keeps only the leading number, so "123abc"
        ' becomes 123, and TAB then moves focus on from the process box.
        If rProposta > "" Then
            tb_Processo.Text = Val(rProposta.ToString)
            tb_Processo.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Processo.Select()
        End If

    End Sub

    Private Sub tb_Processo_TextChanged(sender As Object, e As EventArgs) Handles tb_Processo.TextChanged

    End Sub

    Private Sub tb_Processo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_Processo.KeyPress
        ' Codes of 31 and below, such as Backspace (8), pass through. Any printable non-digit is
        ' discarded, so only digits can be typed.
        If AscW(e.KeyChar) > 31 And (e.KeyChar < "0" Or e.KeyChar > "9" Or
                             e.KeyChar = "-") Then
            e.Handled = True
        End If
    End Sub

    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click
        ' The sector value is passed unconverted, while the process text goes through
        ' TransformaEmInteiro. On a False result nothing is cleared, so the user can correct the
        ' entry.
        If oProp.RecusarProcessoFinanciado(cb_Setores.SelectedValue, TransformaEmInteiro(tb_Processo.Text), dt_Data.Value, tb_Motivo.Text.ToString) Then
            MessageBox.Show("Proposta recusada com sucesso")
            LimpaForm()
            tb_Processo.Select()
        End If
    End Sub

    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        ' Cancel discards the entries by reloading the sectors and clearing the fields, then
        ' focuses the process box again.
        LimpaForm()
        tb_Processo.Select()
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        Me.Close()
    End Sub
End Class
