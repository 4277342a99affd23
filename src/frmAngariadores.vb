' Runs a lookup-and-edit form for records holding a code and a name, using cl_Angariadores for
' reading, writing and deleting. Typing or picking a code and leaving the code box fires
' Validating, which loads the matching rows into myDataTable and sets rsMode. Confirm then either
' appends a new row or edits the loaded one and writes the table back. Anular deletes by code
' after confirmation. myQueroSair lets Sair close the form without the code box blocking focus.
Imports System.ComponentModel

Public Class frmAngariadores

    ''' <summary>
    ''' WithEvents routes the object's Mensagem event to the Mensagem handler below.
    ''' </summary>
    Private WithEvents oAnga As New cl_Angariadores

    ''' <summary>
    ''' Holds the rows from the last lookup in Validating; Confirm edits and writes this same table,
    ''' so a lookup has to happen first.
    ''' </summary>
    Dim myDataTable As DataTable
    ''' <summary>
    ''' Set only by Sair so that Validating lets focus leave; LimpaForm and each lookup reset it.
    ''' </summary>
    Dim myQueroSair As Boolean = False
    ''' <summary>
    ''' Validating sets this to NewRecord when the lookup returns no rows, otherwise to
    ''' UpdateRecord.
    ''' </summary>
    Private rsMode As rsTipo

    Enum rsTipo
        NewRecord = 1
        UpdateRecord = 2
    End Enum

    ''' <summary>
    ''' iNivel is passed straight through as the MsgBox style.
    ''' </summary>
    Protected Sub Mensagem(ByVal sTitulo As String, ByVal sMensagem As String, ByVal iNivel As Integer) _
        Handles oAnga.Mensagem

        MsgBox(sMensagem, iNivel, sTitulo)

    End Sub

    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista.Click
        PedeLista()
    End Sub

    Private Sub btAnular_Click(sender As Object, e As EventArgs) Handles btAnular.Click

        ' Button2 is the default, so pressing Enter answers No.
        If (MessageBox.Show("Confirma a anulação do registo", "Apagar registo", MessageBoxButtons.YesNo,
                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No) Then Exit Sub

        Dim oLOG As New cl_Logs
        ' The log entry is written before the delete is attempted, so it is recorded even when the
        ' delete fails.
        oLOG.Log_inserir("Apagar Angariador - " & tb_Codigo.Text.ToString())


        If (oAnga.Apagar(tb_Codigo.Text.ToString)) Then
            LimpaForm()
        Else
            'Se não apagou alguma coisa falhou
        End If

    End Sub

    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        LimpaForm()
    End Sub

    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click
        Dim oLOG As New cl_Logs

        Try

            ' A new record gets a fresh row with code and name; an update only overwrites Nome on
            ' the first loaded row, leaving the code unchanged.
            If (rsMode = rsTipo.NewRecord) Then
                Dim myDataRow As DataRow
                myDataRow = myDataTable.NewRow()
                myDataRow.Item("Código") = tb_Codigo.Text.ToString()
                myDataRow.Item("Nome") = tb_Nome.Text
                myDataTable.Rows.Add(myDataRow)

                oLOG.Log_inserir("Criar Angariador - " & tb_Codigo.Text.ToString())

            Else
                myDataTable.Rows(0)("Nome") = tb_Nome.Text
                oLOG.Log_inserir("Alterar Angariador - " & tb_Codigo.Text.ToString())

            End If
            oAnga.escrever(myDataTable, tb_Codigo.Text.ToString())
            LimpaForm()

        Catch ex As Exception
            ' When there is an inner exception, its message is shown ahead of the outer one.
            If ex.InnerException IsNot Nothing Then
                MsgBox(ex.InnerException.Message & ex.Message.ToString)
            Else
                MsgBox(ex.Message.ToString)
            End If
        End Try
        oLOG = Nothing
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        myQueroSair = True
        Close()
    End Sub

    Private Sub frmAngariadores_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview, set in Load, lets Enter in any control move focus like Tab.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmAngariadores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres the form in the working area; for example, a width of 1000 and a form of 400
        ' gives Left 300.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2

        ' This needs MdiParent, so the form has to be opened as an MDI child.
        Icon = MdiParent.Icon
        Text = "Angariadores"
        KeyPreview = True
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmAngariadores_Resize(Me, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Buttons are pinned 10 pixels above the bottom and the panel fills the space above them; for
    ''' example, a client height of 400 and a button height of 30 give Top 360 and panel height 340.
    ''' BtConfirmar takes Painel.Left as it was before this pass.
    ''' </summary>
    Private Sub frmAngariadores_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        With BtConfirmar
            .Top = ClientSize.Height - (.Height + 10)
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
        myQueroSair = False
        ' Focus returns to the code box, ready for the next lookup.
        tb_Codigo.Select()
    End Sub

    Private Sub PedeLista()
        Dim myEscolha As String = String.Empty
        Dim oL As Cl_Listas = New Cl_Listas


        myEscolha = oL.Angariadores()
        ' A non-empty choice is placed in the code box, and Tab then moves focus away, which fires
        ' Validating and loads the record.
        If (myEscolha > "") Then
            tb_Codigo.Text = myEscolha.ToString
            tb_Codigo.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()
        End If

    End Sub

    Private Sub tb_Codigo_KeyDown(sender As Object, e As KeyEventArgs) Handles tb_Codigo.KeyDown

        ' Ctrl+L opens the same list as the list button; the mask strips modifier bits from the
        ' key.
        If (e.KeyCode And Keys.KeyCode) = Keys.L AndAlso e.Modifiers = Keys.Control Then
            PedeLista()
        End If

    End Sub

    Private Sub tb_Codigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_Codigo.KeyPress

    End Sub

    Private Sub tb_Codigo_TextChanged(sender As Object, e As EventArgs) Handles tb_Codigo.TextChanged
    End Sub

    Private Sub tb_Codigo_Validating(sender As Object, e As CancelEventArgs) Handles tb_Codigo.Validating

        If myQueroSair Then
            e.Cancel = False : Exit Sub
        End If

        ' A blank code keeps focus in the box.
        If tb_Codigo.Text.Trim = "" Then
            e.Cancel = True : Exit Sub
        End If

        Try
            myDataTable = oAnga.Ler(tb_Codigo.Text.ToString())
            If (myDataTable.Rows.Count > 0) Then

                ' The code box is rewritten with the stored value.
                tb_Codigo.Text = myDataTable.Rows(0)("Código").ToString()
                tb_Nome.Text = myDataTable.Rows(0)("Nome").ToString
                rsMode = rsTipo.UpdateRecord

            Else
                rsMode = rsTipo.NewRecord

            End If
            myQueroSair = False
            e.Cancel = False

        Catch ex As Exception
            MsgBox(ex.Message)
            ' A failed read keeps focus in the code box.
            e.Cancel = True
        End Try
    End Sub


End Class
