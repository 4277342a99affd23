''' <summary>
''' A Windows form for keeping financing types, each a code and a description. Leaving the code box
''' runs its validation, which reads the matching rows into myDataTable and sets rsMode to update
''' when rows come back or to new when none do. Confirm then adds a row or edits the first row and
''' hands the table to oTF.Escrever, while Annul passes the same table to TipoFinanciamento_Apagar.
''' myDataTable and rsMode are set only during that validation, so both buttons act on the last code
''' that was validated. Resize lays out the panel and the buttons around the client area.
''' </summary>
Public Class FrmTipoFinanciamento
#Region "Variavéis"
    Dim myDataTable As DataTable  ' Instance Of DataTable
    ''' <summary>
    ''' Set True by Sair and by closing so that validation does not hold focus in an empty code box.
    ''' It is reset after a successful lookup.
    ''' </summary>
    Dim myQueroSair As Boolean = False
    Dim oTF As New cl_TipoFinanciamento
    Enum rsTipo
        NewRecord = 1
        UpdateRecord = 2
    End Enum
    Dim rsMode As rsTipo
#End Region

    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista.Click
        Dim codigo As String = String.Empty
        Dim oListas As New Cl_Listas()
        codigo = oListas.TiposFinanciamento()
        ' The comparison is true for any non-empty code, so an empty result just puts focus back
        ' in the code box.
        If codigo > "" Then
            tb_Codigo.Text = codigo.ToString()
            tb_Codigo.Select()
            ' The Tab moves focus out of tb_Codigo, which raises its Validating event and so loads
            ' the chosen record.
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()
        End If
    End Sub
    Private Sub btAnular_Click(sender As Object, e As EventArgs) Handles btAnular.Click
        Dim res As DialogResult = MessageBox.Show("Confirma a anulação do registo", "Anulação de Registo",
                                               MessageBoxButtons.YesNo,
                                               MessageBoxIcon.Question,
                                               MessageBoxDefaultButton.Button2)
        If res <> DialogResult.Yes Then Exit Sub
        Try

            ' Deletes through the table loaded at the last validation, not through the text boxes.
            cl_DataAcess.TipoFinanciamento_Apagar(myDataTable)
            LimpaForm()
        Catch ex As Exception
            ' Shows the inner exception's message when there is one, otherwise the outer one.
            If Not IsNothing(ex.InnerException) Then
                MessageBox.Show(ex.InnerException.Message, "ERRO",
                                     MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
            Else
                MessageBox.Show(ex.Message, "ERRO",
                                     MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
            End If
        End Try
    End Sub
    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        LimpaForm()
    End Sub
    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click

        Try
            ' In new mode a row is built from both text boxes and appended before the write. The
            ' code is also passed on its own.
            If rsMode = rsTipo.NewRecord Then
                Dim MyRow As DataRow 'Add new Row to myDataTable 
                MyRow = myDataTable.NewRow()
                MyRow("TipoFinac") = tb_Codigo.Text.ToString()
                MyRow("Descricao") = tb_Nome.Text.ToString()
                myDataTable.Rows.Add(MyRow)
                oTF.Escrever(myDataTable, tb_Codigo.Text.ToString())

            Else  'edit mode
                ' Only the description of the first loaded row changes, and TipoFinac keeps its
                ' stored value.
                myDataTable.Rows(0).Item("Descricao") = tb_Nome.Text
                oTF.Escrever(myDataTable, tb_Codigo.Text.ToString())
            End If
            ' Clearing and reselecting the code box means the next record also goes through
            ' validation.
            LimpaForm()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERRO",
                                 MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        myQueroSair = True
        Me.Close()
    End Sub
    Private Sub FrmTipoFinanciamento_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        myQueroSair = True
        e.Cancel = False
    End Sub
    Private Sub FrmTipoFinanciamento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyData
            Case Keys.Enter
                ' Enter acts as Tab. KeyPreview, set in Load, lets the form see the key first, and
                ' SuppressKeyPress keeps it from the focused control.
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
        End Select
    End Sub
    Private Sub FrmTipoFinanciamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Tipo de Financiamento"
        Me.KeyPreview = True
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        FrmTipoFinanciamento_Resize(Me, EventArgs.Empty)

    End Sub

    Private Sub FrmTipoFinanciamento_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        With Me.Painel
            ' The second + is unary, so the panel starts 10 pixels below the ribbon.
            .Top = Ribbon.Height + +10
            .Left = 10
            .Width = Me.ClientSize.Width - 20
            ' With Ribbon.Height 35 and button height 23, the panel is the client height - 88 tall, starting
            ' at 45.
            .Height = Me.ClientSize.Height - (Ribbon.Height + 30 + BtConfirmar.Height)
        End With

        With Me.BtConfirmar
            ' With a client height of 400 and a button height of 23, Top is 367, leaving 10 pixels
            ' below.
            .Top = Me.ClientSize.Height - (.Height + 10)
            .Left = Me.Painel.Left
        End With


        With Me.btCancelar
            .Top = Me.BtConfirmar.Top
            ' The buttons are chained left to right with gaps of 10 pixels.
            .Left = BtConfirmar.Left + BtConfirmar.Width + 10
        End With
        With Me.btAnular
            .Top = Me.btCancelar.Top
            .Left = btCancelar.Left + btCancelar.Width + 10
        End With

        With Me.btSair
            .Top = Me.BtConfirmar.Top
            ' Sair is right-aligned with a 10-pixel margin.
            .Left = Me.ClientSize.Width - (btSair.Width + 10)
        End With

    End Sub

    Private Sub LimpaForm()
        tb_Codigo.Text = ""
        tb_Nome.Text = ""
        Me.tb_Codigo.Select()
    End Sub

    Private Sub tb_Codigo_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles tb_Codigo.Validating
        If myQueroSair = True Then
            e.Cancel = False              ' The validation succeeds.
            Exit Sub
        End If
        ' A blank code fails validation, so focus stays in the box.
        If tb_Codigo.Text.Trim = "" Then
            e.Cancel = True ' The validation fails.
            Exit Sub
        End If
        Try
            myDataTable = cl_DataAcess.TipoFinanciamento_Ler(tb_Codigo.Text)
            ' When rows are found, the boxes are filled with the stored values and the form
            ' switches to update. Otherwise the code is treated as new.
            If myDataTable.Rows.Count > 0 Then
                tb_Codigo.Text = myDataTable.Rows(0).Item("TipoFinac").ToString
                tb_Nome.Text = myDataTable.Rows(0).Item("Descricao").ToString
                rsMode = rsTipo.UpdateRecord
            Else
                rsMode = rsTipo.NewRecord
            End If
            myQueroSair = False
            e.Cancel = False              ' The validation succeeds.

        Catch ex As Exception
            ' If the read fails, the table is cleared and validation still passes, so the user can
            ' leave the field.
            myDataTable = Nothing
            MsgBox(ex.Message)
            e.Cancel = False
        End Try
    End Sub
End Class
