Imports System.ComponentModel

''' <summary>
''' Postal codes (Ficheiros › Códigos Postais), in the shape of frmAngariadores: the code loads its
''' record, Confirmar writes it and Anular deletes it unless applicants use the code.
''' </summary>
Public Class frmCodPostal

    ''' <summary>
    ''' WithEvents lets Mensagem below receive the class's Mensagem event.
    ''' </summary>
    Private WithEvents oCP As New cl_CodigosPostais

    ''' <summary>
    ''' Holds the table Ler returned for the current code. Confirmar edits it and hands it back to
    ''' escrever, so the code must have been validated first.
    ''' </summary>
    Dim myDataTable As DataTable
    Dim myQueroSair As Boolean = False
    ''' <summary>
    ''' Chosen in tb_Codigo_Validating: UpdateRecord when Ler found the code, NewRecord otherwise.
    ''' </summary>
    Private rsMode As rsTipo

    Enum rsTipo
        NewRecord = 1
        UpdateRecord = 2
    End Enum

    Protected Sub Mensagem(ByVal sTitulo As String, ByVal sMensagem As String, ByVal iNivel As Integer) _
        Handles oCP.Mensagem

        ' iNivel is used as the MsgBox style, so the class chooses the buttons and icon.
        MsgBox(sMensagem, iNivel, sTitulo)

    End Sub

    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista.Click
        PedeLista()
    End Sub

    Private Sub btAnular_Click(sender As Object, e As EventArgs) Handles btAnular.Click

        If (MessageBox.Show("Confirma a anulação do registo", "Apagar registo", MessageBoxButtons.YesNo,
                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No) Then Exit Sub

        Dim oLOG As New cl_Logs
        ' The log entry is written before Apagar runs, so it is recorded even when the deletion is
        ' refused.
        oLOG.Log_inserir("Apagar Código Postal - " & tb_Codigo.Text.ToString())

        ' The form is cleared only on success, so the code stays on screen when the delete fails.
        If (oCP.Apagar(tb_Codigo.Text.ToString)) Then
            LimpaForm()
        End If

    End Sub

    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        LimpaForm()
    End Sub

    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click
        Dim oLOG As New cl_Logs

        Try
            If (rsMode = rsTipo.NewRecord) Then
                Dim myDataRow As DataRow
                ' The new row comes from the empty table Ler returned, so it has the same columns
                ' as a stored record.
                myDataRow = myDataTable.NewRow()
                myDataRow.Item("Código") = tb_Codigo.Text.ToString()
                myDataRow.Item("Nome") = tb_Nome.Text
                myDataTable.Rows.Add(myDataRow)
                oLOG.Log_inserir("Criar Código Postal - " & tb_Codigo.Text.ToString())
            Else
                ' On update only the name changes; the code stays as stored.
                myDataTable.Rows(0)("Nome") = tb_Nome.Text
                oLOG.Log_inserir("Alterar Código Postal - " & tb_Codigo.Text.ToString())
            End If
            ' Hands over the whole table together with the code. The form is cleared only after it
            ' returns without error.
            oCP.escrever(myDataTable, tb_Codigo.Text.ToString())
            LimpaForm()

        Catch ex As Exception
            ' Any error, one from escrever included, is shown, and the form keeps its contents.
            MsgBox(ex.Message.ToString)
        End Try
        oLOG = Nothing
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        myQueroSair = True
        Close()
    End Sub

    Private Sub frmCodPostal_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Closing by the title bar also sets the flag, so tb_Codigo_Validating cannot hold the
        ' form open.
        myQueroSair = True
        e.Cancel = False
    End Sub

    Private Sub frmCodPostal_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmCodPostal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2

        ' Reads MdiParent.Icon, so the form must be shown as a child of an MDI window.
        Icon = MdiParent.Icon
        Text = "Códigos Postais"
        KeyPreview = True
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmCodPostal_Resize(Me, EventArgs.Empty)
    End Sub

    Private Sub frmCodPostal_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        With BtConfirmar
            .Top = ClientSize.Height - (.Height + 10)
            .Left = Painel.Left
        End With

        With btCancelar
            .Top = BtConfirmar.Top
            .Left = BtConfirmar.Left + BtConfirmar.Width + 10
        End With

        ' Anular sits to the right of Cancelar, on the same row as BtConfirmar.
        With btAnular
            .Top = btCancelar.Top
            .Left = btCancelar.Left + btCancelar.Width + 10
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
        tb_Codigo.Text = ""
        tb_Nome.Text = ""
        ' Resetting the flag re-enables validation after an exit that did not complete.
        myQueroSair = False
        tb_Codigo.Select()
    End Sub

    Private Sub PedeLista()
        ' The postal code picker returns the chosen code, or an empty string when nothing was
        ' chosen.
        Dim myEscolha As String = New Cl_Listas().CodigoPostal()
        If (myEscolha > "") Then
            tb_Codigo.Text = myEscolha.ToString
            tb_Codigo.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()
        End If
    End Sub

    Private Sub tb_Codigo_KeyDown(sender As Object, e As KeyEventArgs) Handles tb_Codigo.KeyDown
        If (e.KeyCode And Keys.KeyCode) = Keys.L AndAlso e.Modifiers = Keys.Control Then
            PedeLista()
        End If
    End Sub

    Private Sub tb_Codigo_Validating(sender As Object, e As CancelEventArgs) Handles tb_Codigo.Validating

        ' While closing, the box is not checked.
        If myQueroSair Then
            e.Cancel = False : Exit Sub
        End If

        If tb_Codigo.Text.Trim = "" Then
            e.Cancel = True : Exit Sub
        End If

        Try
            ' If reading fails, the Catch below keeps focus in the box.
            myDataTable = oCP.Ler(tb_Codigo.Text.ToString())
            If (myDataTable.Rows.Count > 0) Then
                ' The box takes the code as stored, replacing what was typed.
                tb_Codigo.Text = myDataTable.Rows(0)("Código").ToString()
                tb_Nome.Text = myDataTable.Rows(0)("Nome").ToString
                rsMode = rsTipo.UpdateRecord
            Else
                ' No record found, so Confirmar will add one with this code and the typed name.
                rsMode = rsTipo.NewRecord
            End If
            myQueroSair = False
            e.Cancel = False

        Catch ex As Exception
            MsgBox(ex.Message)
            e.Cancel = True
        End Try
    End Sub

End Class
