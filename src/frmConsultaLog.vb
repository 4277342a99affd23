''' <summary>
''' The access log (isi_Log): who did what, on which machine, newest day first.
''' </summary>
Public Class frmConsultaLog

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        Me.Close()
    End Sub

    Private Sub frmConsultaLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        Text = "Controle de Acessos"

        FormataGrelha(gr_Grelha, False, False, False)
        Try
            gr_Grelha.DataSource = New AcessoDados().log_lista()
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Controle de Acessos")
        End Try
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmConsultaLog_Resize(Me, EventArgs.Empty)
    End Sub

    Private Sub frmConsultaLog_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        With btSair
            .Top = ClientSize.Height - (.Height + 10)
            .Left = ClientSize.Width - (.Width + 10)
        End With

        With Painel
            .Top = 10
            .Left = 10
            .Width = ClientSize.Width - 20
            .Height = btSair.Top - 20
        End With
    End Sub

End Class
