''' <summary>
''' Form for recovering a proposal from a chosen sector and process number. On load it takes
''' myParent's icon, centres itself on myParent's client area, fills the sector list and runs the
''' Resize layout; myParent must therefore be set before the form is shown. The lookup button can
''' fill the number from a list of the sector's processes. Confirm passes the sector and number to
''' oProp.RecuperaProcesso and resets the form when that returns True.
''' </summary>
Public Class frmRecProp

    Public myParent As FrmMain

    Private Sub frmRecProp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = Me.myParent.Icon
        Me.Text = "Recuperação de Propostas"

        ' Centred within the parent's client area, e.g. parent 1000 wide and form 400 wide gives
        ' Left = 300.
        Me.Left = (myParent.ClientSize.Width - Me.Width) / 2
        Me.Top = (myParent.ClientSize.Height - Me.Height) / 2

        LimpaForm()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmRecProp_Resize(Me, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' btSair is placed first because the other buttons and the panel take their positions from its
    ''' Top.
    ''' </summary>
    Private Sub frmRecProp_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        'Painel do ecra
        With Me.btSair
            .Left = Me.ClientSize.Width - (.Width + 10)
            .Top = Me.ClientSize.Height - (.Height + 10)
        End With

        With Me.BtConfirmar
            .Left = 10
            .Top = Me.btSair.Top
        End With

        With Me.btCancelar
            .Left = Me.BtConfirmar.Left + Me.BtConfirmar.Width + 10
            .Top = Me.btSair.Top
        End With

        With Me.Painel
            .Top = 10
            .Left = 10
            .Width = Me.ClientSize.Width - 20
            ' Leaves a 10-pixel gap between the panel's bottom and the button row.
            .Height = Me.btSair.Top - 20
        End With

        With Me.cb_Setores
            .Top = 10
            .Left = 10
        End With

        With Me.Lb_Proposta
            .Top = (Me.cb_Setores.Top + Me.cb_Setores.Height) + 10
            .Left = 10
        End With
        With Me.tb_Processo
            .Top = Me.Lb_Proposta.Top
            .Left = Me.Lb_Proposta.Left + Me.Lb_Proposta.Width + 10
        End With

        With Me.bt_Proposta
            .Top = Me.Lb_Proposta.Top
            .Left = Me.tb_Processo.Left + Me.tb_Processo.Width + 10
        End With

        ' Runs last so bt_Proposta is already placed; with Left = 10, the combo's right edge lines
        ' up with bt_Proposta's right edge.
        Me.cb_Setores.Width = Me.bt_Proposta.Left + Me.bt_Proposta.Width - 10

    End Sub

    Public Sub LimpaForm()

        Dim oSector As cl_Sectores = New cl_Sectores
        With Me.cb_Setores
            .DataSource = oSector.Lista(mySession.AcessoSectores)
            .DisplayMember = "Descrição"
            .ValueMember = "Código"
            .SelectedIndex = 0
            ' With only one accessible sector the combo is disabled, since there is nothing to
            ' choose.
            If .Items.Count = 1 Then
                .Enabled = False
            Else
                .Enabled = True
            End If

        End With
        oSector = Nothing

        Me.tb_Processo.Text = ""
        Me.tb_Processo.Select()


    End Sub

    Private Sub bt_Proposta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Proposta.Click
        Dim Row As String = String.Empty 'Created new string to store the return value of function.
        ' The selected sector code is turned into an integer before asking for that sector's
        ' processes.
        Row = oLista.ProcessosSector(RotinasBase.TransformaEmInteiro(Me.cb_Setores.SelectedValue))
        If Row > "" Then
            ' Val keeps only the leading number, e.g. "123 x" becomes 123.
            Me.tb_Processo.Text = Val(Row.ToString)
            Me.tb_Processo.Select()
            ' TAB moves focus past the filled number box.
            SendKeys.Send("{TAB}")
        Else
            Me.tb_Processo.Select()
        End If
    End Sub


    Private Sub tb_Processo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_Processo.TextChanged

    End Sub

    Private Sub tb_Processo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_Processo.KeyPress
        ' Control keys (code 31 or below, such as Backspace) pass; any other key outside 0–9,
        ' including '-', is discarded.
        If AscW(e.KeyChar) > 31 And (e.KeyChar < "0" Or e.KeyChar > "9" Or e.KeyChar = "-") Then e.Handled = True

    End Sub
    Private Sub BtConfirmar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtConfirmar.Click
        ' Blank input is stopped here, before Convert.ToInt64.
        If Me.tb_Processo.Text = "" Then
            MessageBox.Show("Indique o número do processo")
            Me.tb_Processo.Select()
            Exit Sub
        End If
        If oProp.RecuperaProcesso(Me.cb_Setores.SelectedValue, Convert.ToInt64(Me.tb_Processo.Text)) Then
            MessageBox.Show("Proposta recuperada com sucesso")
            LimpaForm()
            Me.tb_Processo.Select()
        End If

    End Sub
    Dim oProp As New cl_Processo
    Dim oLista As New Cl_Listas

    Private Sub btCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancelar.Click
        LimpaForm()
        Me.tb_Processo.Select()

    End Sub

    Private Sub btSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSair.Click

        Me.Close()

    End Sub

End Class
