Imports Geral
''' <summary>
''' Edits one user at a time: leaving the code field runs tb_Codigo_Validating, which loads
''' myDataTable and myDtAcessos and sets rsMode, then BtConfirmar_Click writes them back through
''' oUtilizador and LimpaForm returns the form to its blank state.
''' </summary>
Public Class frmUtilizadores

    ''' <summary>
    ''' Clears the inputs and rebinds the level combo and the sector grid from oUtilizador. Setting
    ''' DataSource to Nothing first drops the old binding before the new list is attached. The grid
    ''' is expected to have at least three columns, because column 0 is hidden and columns 1 and 2
    ''' get fixed widths.
    ''' </summary>
    Public Sub LimpaForm()

        Try
            tb_Codigo.Text = ""
            tb_Nome.Text = ""
            tb_password.Text = ""

            cb_Nivel.DataSource = Nothing
            cb_Nivel.DataSource = oUtilizador.Nivel_Lista
            cb_Nivel.DisplayMember = "nome"
            cb_Nivel.ValueMember = "id"
            cb_Nivel.SelectedIndex = 0

            cb_Inactivo.Checked = False

            DataGrid.DataSource = Nothing
            DataGrid.DataSource = oUtilizador.Sectores_Lista
            DataGrid.ColumnHeadersVisible = False
            DataGrid.Columns(0).Visible = False
            DataGrid.Columns(1).Width = 25
            DataGrid.Columns(2).Width = 100

        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "LimpaForm")
        End Try
        ' Runs even after an exception, because the Catch does not exit. The next Validating of
        ' the code field will therefore require a non-empty code again.
        myQueroSair = False
    End Sub

    ''' <summary>
    ''' Relays messages raised by oUtilizador. iNivel is passed as the MsgBox style, so whatever
    ''' raises the event chooses the icon and buttons.
    ''' </summary>
    Protected Sub Mensagem(ByVal sTitulo As String, ByVal sMensagem As String, ByVal iNivel As Integer) _
                Handles oUtilizador.Mensagem

        MsgBox(sMensagem, iNivel, sTitulo)

    End Sub

    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista.Click
        Dim CodigoUtilizador As String
        Dim oLista As Cl_Listas

        oLista = New Cl_Listas
        ' Opens a picker and returns the chosen user code.
        CodigoUtilizador = oLista.Utilizadores(False)

        ' A VB string comparison puts any non-empty code after "", so this tests whether a code
        ' was chosen. Sending TAB moves focus out of tb_Codigo, which fires tb_Codigo_Validating
        ' and loads that user.
        If CodigoUtilizador > "" Then
            tb_Codigo.Text = CodigoUtilizador.ToString
            tb_Codigo.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()
        End If
    End Sub

    Private Sub btAnular_Click(sender As Object, e As EventArgs) Handles btAnular.Click
        Dim oLogs As cl_Logs

        ' No is the default button, and every answer except No goes ahead. The log line is written
        ' before Apagar runs, so it is recorded whether or not the delete succeeds.
        If MessageBox.Show("Confirma a anulação do registo", "Apagar registo", _
                                  MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.No Then
            oLogs = New cl_Logs
            oLogs.Log_inserir("Apagar utilizador - " & tb_Codigo.Text.ToString)
            If oUtilizador.Apagar(tb_Codigo.Text.ToString) Then
                LimpaForm()
            End If
        End If
    End Sub

    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        myQueroSair = True
        LimpaForm()
        tb_Codigo.Select()
    End Sub

    ''' <summary>
    ''' Copies the form into myDataTable. In NewRecord mode it adds a new row built from that
    ''' table's schema; otherwise it overwrites row 0 as loaded by Validating. The plain-text
    ''' password is encrypted again on every save. If anything throws, it exits before LimpaForm, so
    ''' the entered values stay on screen.
    ''' </summary>
    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click

        Dim oRow As DataRow
        Dim oLogs As cl_Logs
        Dim oBase As Geral.Base

        oLogs = New cl_Logs
        oBase = New Geral.Base
        Try

            ' rsMode is set only by tb_Codigo_Validating, so this branch depends on that handler
            ' having run for the current code.
            If rsMode = rsTipo.NewRecord Then
                oLogs.Log_inserir("Adicionar utilizador - " & tb_Codigo.Text.ToString)

                oRow = myDataTable.NewRow()
                oRow("Codigo") = tb_Codigo.Text.ToString
                oRow("Nome") = tb_Nome.Text.ToString
                oRow("Nivel") = cb_Nivel.SelectedValue
                oRow("PassWord") = oBase.Encripta(tb_password.Text.ToString)
                oRow("Inactivo") = cb_Inactivo.Checked
                myDataTable.Rows.Add(oRow)
            Else
                oLogs.Log_inserir("actualizar utilizador - " & tb_Codigo.Text.ToString)

                myDataTable.Rows(0).Item("Nome") = tb_Nome.Text.ToString
                myDataTable.Rows(0).Item("Nivel") = cb_Nivel.SelectedValue
                myDataTable.Rows(0).Item("PassWord") = oBase.Encripta(tb_password.Text.ToString)
                myDataTable.Rows(0).Item("Inactivo") = cb_Inactivo.Checked
            End If

            oUtilizador.Escrever(myDataTable, tb_Codigo.Text.ToString)

            ' The grid's DataSource is either Sectores_Lista, bound by LimpaForm, or the table
            ' from Ler_Sectores. Edits made in the grid are therefore what gets saved as this
            ' user's accesses.
            myDtAcessos = DataGrid.DataSource
            oUtilizador.Escrever_Acessos(myDtAcessos, tb_Codigo.Text.ToString)

        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Confirmar")
            Exit Sub
        Finally
            oLogs = Nothing
        End Try
        oBase = Nothing

        LimpaForm()

    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        myQueroSair = True
        Me.Close()
    End Sub

    Private Sub frmUtilizadores_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Marks the form as leaving, so a pending validation of the code field cannot hold it
        ' open. The close itself is never cancelled.
        myQueroSair = True
        e.Cancel = False
    End Sub

    Private Sub frmUtilizadores_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Stops Enter from reaching the focused control, so the key acts only as a Tab.
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmUtilizadores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormataRibbon(Me.Ribbon)

        Me.Text = "Utilizadores"

        Call LimpaForm()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmUtilizadores_Resize(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Example: with a client height of 600, a ribbon height of 100 and a button height of 30, the
    ''' panel spans 110 to 550 and the buttons sit at 560. Confirmar, Cancelar and Anular run left
    ''' to right with 10px gaps, and Sair is right-aligned.
    ''' </summary>
    Private Sub frmUtilizadores_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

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

    Private Sub tb_Codigo_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tb_Codigo.Validating
        Dim Base As cl_Geral
        Dim mySectores As DataTable

        Base = New cl_Geral

        ' While leaving, the code field is not checked. Otherwise an empty code keeps the focus in
        ' place.
        If myQueroSair Then
            e.Cancel = False
            Exit Sub
        End If
        If tb_Codigo.Text.Trim = "" Then
            e.Cancel = True
            Exit Sub
        End If
        Try

            myDataTable = oUtilizador.Ler(tb_Codigo.Text)
            If myDataTable.Rows.Count > 0 Then

                tb_Codigo.Text = myDataTable.Rows(0).Item("Codigo").ToString
                tb_Nome.Text = myDataTable.Rows(0).Item("Nome").ToString
                tb_password.Text = Base.Desencripta(myDataTable.Rows(0).Item("PassWord").ToString)
                ' Matches against the "id" ValueMember bound in LimpaForm.
                cb_Nivel.SelectedValue = myDataTable.Rows(0).Item("Nivel")
                cb_Inactivo.Checked = TransformaEmBoolean(myDataTable.Rows(0).Item("Inactivo"))

                rsMode = rsTipo.UpdateRecord

                ' Carrega sectores
                myDtAcessos = oUtilizador.Ler_Sectores(tb_Codigo.Text.ToString)
                DataGrid.DataSource = Nothing
                DataGrid.DataSource = myDtAcessos

                DataGrid.ColumnHeadersVisible = False
                DataGrid.Columns(0).Visible = False
                DataGrid.Columns(1).Width = 25
                DataGrid.Columns(2).Width = 100

            Else
                ' When no user is found, the fields and grid keep their current contents, so a new
                ' user starts from whatever was typed or bound by LimpaForm.
                rsMode = rsTipo.NewRecord
            End If

            myQueroSair = False

            e.Cancel = False
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Keeps focus in the code field after a read error.
            e.Cancel = True
        End Try

        Base = Nothing
    End Sub

    Private Sub ToolTip1_Popup(sender As Object, e As PopupEventArgs) Handles ToolTip.Popup

    End Sub
    Private Sub tb_Nome_TextChanged(sender As Object, e As EventArgs) Handles tb_Nome.TextChanged

    End Sub

#Region "Variáveis Private"
    ''' <summary>
    ''' Holds the result of Ler. Its schema is reused by NewRow when a user is added.
    ''' </summary>
    Private myDataTable As DataTable
    Private myDtAcessos As DataTable
    Private myQueroSair As Boolean = False
#End Region
#Region "Property"
    ''' <summary>
    ''' Declared WithEvents so that Mensagem can handle this object's messages.
    ''' </summary>
    Private WithEvents oUtilizador As cl_Utilizadores = New cl_Utilizadores
#End Region

#Region "Structure"
    Enum rsTipo As Integer
        NewRecord = 1
        UpdateRecord = 2
    End Enum
    Private rsMode As rsTipo
#End Region
End Class
