' A Windows Forms screen for keeping process-type records, each with a code, a description and an
' automobile flag. When focus leaves the code box, its Validating handler reads the record into
' the shared myDataTable and sets rsMode. Confirm relies on that earlier read: it appends a row or
' edits row 0 of the same table and hands it to oTipoProc.Escrever. Annul deletes by the typed
' code. The myQueroSair flag lets Cancel, Exit and closing get past the check that blocks an empty
' code.
Imports System.ComponentModel
Imports Syncfusion.Windows.Forms
Public Class FrmTipoProcesso

    Dim myDataTable As DataTable
    ''' <summary>
    ''' Set only by code validation, and used by Confirm to choose between appending a row and
    ''' editing the loaded one.
    ''' </summary>
    Public Enum rsTipo
        NewRecord = 1
        UpdateRecord = 2
    End Enum

    ''' <summary>
    ''' While True, code validation lets focus leave without checking or loading anything.
    ''' </summary>
    Private myQueroSair As Boolean = False

    Dim oTipoProc As New cl_TipoProcesso
    Dim rsMode As rsTipo

#Region "Botões...."
    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista.Click
        Dim myCodigo As String = String.Empty
        Dim oListas As New Cl_Listas
        myCodigo = oListas.TiposProcesso()
        ' When the list returns a code, the sent TAB moves focus away from the code box, which
        ' raises tb_Codigo_Validating to load that record.
        If myCodigo > "" Then
            tb_Codigo.Text = myCodigo.ToString
            tb_Codigo.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()
        End If
    End Sub

    Private Sub btAnular_Click(sender As Object, e As EventArgs) Handles btAnular.Click
        Dim myResposta As DialogResult
        myResposta = MessageBox.Show("Confirma a anulação do registo", "Anulação de Registo", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        ' Any answer other than Yes exits, and No is the default button.
        If myResposta <> DialogResult.Yes = True Then
            Exit Sub
        End If

        Try
            ' The form is cleared only if the delete doesn't throw.
            oTipoProc.Apagar(tb_Codigo.Text.ToString)
            Call LimpaForm()
        Catch ex As Exception
            cl_DataAcess.Log_inserir(ex.Message.ToString)
            MessageBox.Show("Não foi possível anular o registo." & vbCrLf & ex.Message, "Anulação de Registo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        myQueroSair = True
        ' LimpaForm sets the flag back to False at its end.
        Call LimpaForm()
    End Sub

    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click
        Dim oLogs As New cl_Logs

        Try
            ' For a new code the lookup returned an empty table, so NewRow carries its columns.
            ' For an existing code, row 0 is edited in place.
            If rsMode = rsTipo.NewRecord Then
                Dim myDatarow As DataRow
                myDatarow = myDataTable.NewRow
                myDatarow("TipoProcesso") = tb_Codigo.Text.ToString
                myDatarow("Descricao") = tb_Nome.Text.ToString
                myDatarow("Automovel") = cb_ProcessoAuto.Checked
                myDataTable.Rows.Add(myDatarow)
                oTipoProc.Escrever(myDataTable, tb_Codigo.Text.ToString)
            Else
                myDataTable.Rows(0).Item("Descricao") = tb_Nome.Text.ToString
                myDataTable.Rows(0).Item("Automovel") = cb_ProcessoAuto.Checked
                oTipoProc.Escrever(myDataTable, tb_Codigo.Text.ToString)
            End If

            ' On failure nothing is cleared, so the typed values remain for another try.
            Call LimpaForm()
        Catch ex As Exception
            cl_DataAcess.Log_inserir(ex.Message.ToString)
            MessageBox.Show("Não foi possível gravar o registo." & vbCrLf & ex.Message, "Gravação de Registo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        myQueroSair = True
        Me.Close()
    End Sub

    Private Sub FrmTipoProcesso_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        myQueroSair = True
        e.Cancel = False
    End Sub
#End Region

    Private Sub FrmTipoProcesso_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' This works because Load sets KeyPreview, so the form sees Enter before the focused
        ' control. Enter becomes TAB.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FrmTipoProcesso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Tipo de processo"
        Me.KeyPreview = True
        tb_Codigo.Select()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        FrmTipoProcesso_Resize(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Example: with a client height of 400, a Ribbon of 100 and buttons 30 high, the panel spans
    ''' 110 to 350 and the buttons start at 360, leaving 10-pixel gaps.
    ''' </summary>
    Private Sub FrmTipoProcesso_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        With Painel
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

    Private Sub LimpaForm()
        tb_Codigo.Text = ""
        tb_Nome.Text = ""
        cb_ProcessoAuto.Checked = False
        tb_Codigo.Select()
        ' Cleared so that the next code entered is validated again.
        myQueroSair = False
    End Sub

    Private Sub tb_Codigo_Validating(sender As Object, e As CancelEventArgs) Handles tb_Codigo.Validating
        If myQueroSair = True Then
            e.Cancel = False
            Exit Sub
        End If

        ' Cancelling keeps focus in the box until a code is typed.
        If tb_Codigo.Text.Trim = "" Then
            e.Cancel = True
            Exit Sub
        End If

        Try
            ' The lookup fills myDataTable, which Confirm later writes back.
            myDataTable = cl_DataAcess.TipoProcesso_Ler(tb_Codigo.Text)
            If myDataTable.Rows.Count > 0 Then
                tb_Codigo.Text = myDataTable.Rows(0).Item("TipoProcesso").ToString
                tb_Nome.Text = myDataTable.Rows(0).Item("Descricao").ToString
                cb_ProcessoAuto.Checked = CBool(myDataTable.Rows(0).Item("Automovel"))
                rsMode = rsTipo.UpdateRecord
            Else
                rsMode = rsTipo.NewRecord
            End If

            myQueroSair = False
            e.Cancel = False
        Catch ex As Exception
            cl_DataAcess.Log_inserir(ex.Message.ToString)
            ' A failed read is logged, and focus stays in the code box.
            e.Cancel = True
        End Try
    End Sub

End Class
