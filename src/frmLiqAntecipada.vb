''' <summary>
''' A modal dialog that shows commission limits in labels and takes amounts in three text boxes,
''' refusing to let focus leave a box whose value exceeds its label's. The confirm button sets
''' iSaida to 1 and the exit button sets it to -1, then each closes the window, so the caller reads
''' iSaida and the boxes after ShowDialog returns. On load it turns on key preview, so Enter moves
''' to the next field like Tab, and it removes label borders and whitens the backgrounds.
''' </summary>
Public Class frmLiqAntecipada
    ''' <summary>
    ''' Stays -1 unless the confirm button was clicked, including when the window is closed from its
    ''' title bar.
    ''' </summary>
    Public iSaida As Integer = -1

    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click

        iSaida = 1
        ' A window shown with ShowDialog is not disposed when closed, so the caller reads iSaida
        ' and the boxes afterward. (Hiding it would leave, under Mono, the program disabled.)
        Me.Close()
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click

        iSaida = -1
        Me.Close()
    End Sub
    Private Sub frmLiqAntecipada_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' This works only because Load sets KeyPreview, so the form sees the key before the
        ' focused box. Enter is swallowed and replaced by a Tab, which also raises Validating on
        ' the box being left.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmLiqAntecipada_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.StartPosition = FormStartPosition.CenterScreen
        Me.KeyPreview = True
        ' Runs before the window first appears, so the cleared borders and white backgrounds are
        ' all the user ever sees.
        Call LimpaForm()


    End Sub

    Private Sub lb_titulo2_Click(sender As Object, e As EventArgs) Handles lb_titulo2.Click

    End Sub

    Private Sub LimpaForm()

        Me.BackColor = Color.White
        lb_Agente.BorderStyle = BorderStyle.None
        lb_AgenteComissao.BorderStyle = BorderStyle.None
        lb_Comercial.BorderStyle = BorderStyle.None
        lb_ComercialComissao.BorderStyle = BorderStyle.None
        lb_Data.BorderStyle = BorderStyle.None
        lb_empresa.BorderStyle = BorderStyle.None
        lb_empresaComissao.BorderStyle = BorderStyle.None
        lb_financeira.BorderStyle = BorderStyle.None
        lb_Preponente.BorderStyle = BorderStyle.None
        lb_Proposta.BorderStyle = BorderStyle.None
        lb_Sector.BorderStyle = BorderStyle.None
        lb_comissoesAgente.BorderStyle = BorderStyle.None
        lb_comissoesComercial.BorderStyle = BorderStyle.None
        lb_titulo1.BorderStyle = BorderStyle.None
        lb_titulo2.BorderStyle = BorderStyle.None
        gb_Comissões.BackColor = Color.White
        gb_Info.BackColor = Color.White

    End Sub

    Private Sub tb_AgenteComissao_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tb_AgenteComissao.Validating

        ' Both texts go through TransformaEmDouble, so typing 150 against a label limit of 100
        ' cancels and keeps focus here.
        If TransformaEmDouble(tb_AgenteComissao.Text.ToString) > TransformaEmDouble(lb_AgenteComissao.Text.ToString) Then
            e.Cancel = True
        End If

    End Sub

    Private Sub tb_ComercialComissao_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tb_ComercialComissao.Validating

        ' Same limit rule, applied to the commercial commission box and its label.
        If TransformaEmDouble(tb_ComercialComissao.Text.ToString) > TransformaEmDouble(lb_ComercialComissao.Text.ToString) Then
            e.Cancel = True
        End If

    End Sub

    Private Sub tb_EmpresaEmpresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_EmpresaEmpresa.KeyPress, tb_ComercialComissao.KeyPress, tb_AgenteComissao.KeyPress

        ' Control keys such as backspace do not pass the first test, so they still reach the box,
        ' and the decimal comma is let through for the cents.
        If AscW(e.KeyChar) > 31 And (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ","c Then
            ' A letter such as "a" (code 97) is above 31, outside the digits and not a comma, so
            ' it is dropped.
            e.Handled = True
        End If
    End Sub

    Private Sub tb_EmpresaEmpresa_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tb_EmpresaEmpresa.Validating

        ' Same limit rule, comparing this box with lb_empresaComissao.
        If TransformaEmDouble(tb_EmpresaEmpresa.Text.ToString) > TransformaEmDouble(lb_empresaComissao.Text.ToString) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub tb_EmpresaEmpresa_TextChanged(sender As Object, e As EventArgs) Handles tb_EmpresaEmpresa.TextChanged

    End Sub
End Class
