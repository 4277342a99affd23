' Lets the user look up, create, change and delete a sector by its numeric code. Leaving the code
' box runs its Validating handler, which reads the sector through oSector into myDataTable and
' sets rsMode to UpdateRecord if a row came back or NewRecord if none did. Confirm and delete then
' work on that same table and code, so Validating must have succeeded first. The myQueroSair flag
' lets closing the form get past that validation.
Imports Syncfusion.Windows.Forms

Public Class frmSector

    Enum rsTipo
        NewRecord = 1
        UpdateRecord = 2
    End Enum

    ''' <summary>
    ''' Declared WithEvents so that Mensagem can handle the object's Mensagem event.
    ''' </summary>
    Private WithEvents oSector As New cl_Sectores()

    ''' <summary>
    ''' Holds the result of the last Ler call, which both Confirm and delete reuse.
    ''' </summary>
    Private myDataTable As DataTable
    Private myQueroSair As Boolean = False
    Private rsMode As rsTipo

    Protected Sub Mensagem(ByVal sTitulo As String, ByVal sMensagem As String, ByVal iNivel As Integer) _
        Handles oSector.Mensagem

        ' The level is passed as the MsgBox style, so it picks the buttons and icon.
        MsgBox(sMensagem, iNivel, sTitulo)

    End Sub
#Region "** Eventos dos controlos"


    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista.Click
        Dim iResposta As String = String.Empty

        Dim oLista As New Cl_Listas()
        iResposta = oLista.Sectores()
        ' Any non-empty string compares greater than "". Sending Tab then moves focus away, so the
        ' picked code is validated and loaded.
        If iResposta > "" Then
            tb_Codigo.Text = (iResposta.ToString())
            tb_Codigo.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()
        End If

    End Sub


    Private Sub btAnular_Click(sender As Object, e As EventArgs) Handles btAnular.Click

        If MessageBox.Show("Confirma a anulação do registo", "Apagar registo", MessageBoxButtons.YesNo,
        MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub

        Dim oLog As New cl_Logs()
        oLog.Log_inserir("Apagar sector - " & tb_Codigo.Text.ToString())

        ' If Apagar returns False, nothing more happens, but the log line above has already been
        ' written.
        If Not oSector.Apagar(Convert.ToInt32(tb_Codigo.Text.ToString())) Then Exit Sub

        Try
            cl_DataAcess.Sectores_Apagar(myDataTable)
            LimpaForm()
        Catch ex As Exception
            If Not IsNothing(ex.InnerException) Then MsgBox(ex.InnerException.Message) Else MsgBox(ex.Message)
        End Try


    End Sub
    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        LimpaForm()
    End Sub
    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click

        Dim oLog As New cl_Logs()
        Try
            If rsMode = rsTipo.NewRecord Then
                Dim myRow As DataRow = myDataTable.NewRow()
                myRow("Sector_id") = Convert.ToInt32(tb_Codigo.Text.ToString())
                myRow("Sector_Nome") = tb_Nome.Text
                myDataTable.Rows.Add(myRow)
                oLog.Log_inserir("Criar sector - " & tb_Codigo.Text.ToString())
            Else
                ' In update mode, row 0 is the row that Validating loaded for this code.
                myDataTable.Rows(0)("Sector_Nome") = tb_Nome.Text

                oLog.Log_inserir("Alterar sector - " & tb_Codigo.Text.ToString())
            End If

            oSector.Escrever(myDataTable, Convert.ToInt32(tb_Codigo.Text.ToString()))
            LimpaForm()

        Catch ex As Exception
            ' RejectChanges drops the row added above, so a failed insert does not leave a stray
            ' new row for the next try.
            If rsMode = rsTipo.NewRecord Then myDataTable.RejectChanges()
            If Not IsNothing(ex.InnerException) Then
                MsgBox(ex.InnerException.Message & ex.Message.ToString)
            Else
                MsgBox(ex.Message.ToString)
            End If
        End Try
        oLog = Nothing
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        myQueroSair = True
        Me.Close()

    End Sub

#End Region
#Region "Form"

    ''' <summary>
    ''' Forces the flag so that the code box's Validating does not cancel and block the close.
    ''' </summary>
    Private Sub frmSector_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        myQueroSair = True
        e.Cancel = False
    End Sub


    Private Sub frmSector_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' This fires only because Load sets KeyPreview. SuppressKeyPress stops the text box from
        ' also handling Enter, which is then turned into a Tab.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmSector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormataRibbon(Ribbon)
        Me.Text = "Setores"
        Me.KeyPreview = True
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmSector_Resize(Me, EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' Example: with a client height of 500, a ribbon of 100 and buttons of 30, the panel runs from
    ''' 110 to 450 and the buttons from 460 to 490.
    ''' </summary>
    Private Sub frmSector_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        With Painel
            .Top = Ribbon.Height + 10
            .Left = 10
            .Width = Me.ClientSize.Width - 20
            .Height = Me.ClientSize.Height - (Ribbon.Height + 30 +
                        BtConfirmar.Height)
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

    ''' <summary>
    ''' rsMode and myDataTable are left unchanged because the next Validating sets them again.
    ''' </summary>
    Private Sub LimpaForm()
        tb_Codigo.Text = ""
        tb_Nome.Text = ""
        myQueroSair = False
        tb_Codigo.Select()
    End Sub

#End Region

#Region "eventos de texto"

    Private Sub tb_Codigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles tb_Codigo.KeyPress
        ' Characters below 32 are control keys such as backspace (8), so they still get through.
        ' Printable non-digits such as "a" (97) are dropped.
        If AscW(e.KeyChar) > 31 And (e.KeyChar < "0" Or e.KeyChar > "9") Then
            e.Handled = True
        End If
    End Sub

    Private Sub tb_Codigo_TextChanged(sender As Object, e As EventArgs) Handles tb_Codigo.TextChanged

    End Sub

    Private Sub tb_Codigo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles tb_Codigo.Validating

        ' This lets focus leave when the user is exiting, even if the box is empty or holds an
        ' invalid code.
        If myQueroSair = True Then e.Cancel = False : Exit Sub

        ' Cancelling keeps focus in the empty box, so a blank code can never reach Confirm.
        If tb_Codigo.Text.Trim = "" Then e.Cancel = True : Exit Sub

        Try
            Dim iCodigo As Integer
            ' Digit-only text can still be too large for Int32. The exception is shown below, and
            ' focus stays in the box.
            iCodigo = Convert.ToInt32(tb_Codigo.Text.ToString())

            myDataTable = oSector.Ler(iCodigo)
            If myDataTable.Rows.Count > 0 Then
                tb_Codigo.Text = myDataTable.Rows(0)("Sector_id").ToString()
                tb_Nome.Text = myDataTable.Rows(0)("Sector_Nome").ToString()
                rsMode = rsTipo.UpdateRecord
            Else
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
