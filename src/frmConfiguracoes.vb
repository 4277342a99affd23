''' <summary>
''' The program's settings (isi_Configuracao through cl_Configuracao).
''' </summary>
Public Class frmConfiguracoes

    ''' <summary>Key 2: who receives the approval e-mails ("1" the sales person, otherwise the
    ''' first holder), read by frmProcesso.</summary>
    Private Const iChaveEMailAprovacao As Integer = 2

    ''' <summary>
    ''' Reads and writes the stored settings by numeric key.
    ''' </summary>
    Private oConfiguracao As New cl_Configuracao()

    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        LimpaForm()
    End Sub

    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click
        ' Index 0 (Comercial) stores "1". Primeiro titular, or no selection (-1), stores "0".
        Dim sValor As String = If(cb_eMailAprovacao.SelectedIndex = 0, "1", "0")

        ' Only on success is the change logged and the form reloaded from storage.
        If oConfiguracao.Escrever(iChaveEMailAprovacao, sValor) Then
            Dim oLog As New cl_Logs()
            oLog.Log_inserir("Alterar configuração - " & iChaveEMailAprovacao & " = " & sValor)
            LimpaForm()
        Else
            MsgBox("Não foi possivel gravar a configuração !", MsgBoxStyle.Critical, "Gestão de Créditos")
        End If
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub frmConfiguracoes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        Text = "Configurações"

        With cb_eMailAprovacao
            ' The items are added before LimpaForm, which sets SelectedIndex and needs them in
            ' place.
            .Items.Clear()
            .Items.Add("Comercial")
            .Items.Add("Primeiro titular")
        End With
        ' Shows the stored value.
        LimpaForm()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmConfiguracoes_Resize(Me, EventArgs.Empty)
    End Sub

    Private Sub frmConfiguracoes_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        With BtConfirmar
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

    ''' <summary>Shows the stored settings.</summary>
    Private Sub LimpaForm()
        ' Reverses Confirmar's mapping: "1" selects Comercial, and any other stored value, a
        ' missing one included, selects Primeiro titular. Cancelar therefore reverts to what is
        ' stored.
        cb_eMailAprovacao.SelectedIndex = If(oConfiguracao.Ler(iChaveEMailAprovacao) = "1", 0, 1)
    End Sub

End Class
