Option Explicit On
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports Syncfusion.Grouping
Imports System.Data
Imports System.Data.SqlClient
Imports Syncfusion.Windows.Forms.Tools
Imports System.ComponentModel
Imports Syncfusion.WinForms.Input
Imports Geral
''' <summary>
''' Edits one agent record at a time, keyed by the code typed in tb_Codigo. Leaving that box reads
''' the record into myDataTable and sets rsMode. Gravar writes the boxes back into that same table
''' and hands it to oAgentes.Escrever. The Objectivos tab lists and adds the monthly objectives of
''' the loaded agent.
''' </summary>
Public Class FrmAgentes

    ''' <summary>
    ''' Assigned only in tb_Codigo_Validating from oAgentes.Ler. Gravar either adds a new row to it
    ''' or edits Rows(0), then passes the whole table to Escrever, so a code must have been
    ''' validated before saving.
    ''' </summary>
    Private myDataTable As DataTable

    ''' <summary>
    ''' True while the form is being left, set by btSair and Closing, so tb_Codigo_Validating lets
    ''' focus go even with an empty code. Ecran_Limpa and a successful code validation put it back
    ''' to False.
    ''' </summary>
    Private myQueroSair As Boolean = False
    ''' <summary>
    ''' rsMode also takes the value 0, which is neither member; Ecran_Limpa sets it to mean no code
    ''' has been validated yet.
    ''' </summary>
    Enum rsTipo
        NewRecord = 1
        UpdateRecord = 2
    End Enum

    Dim oAgentes As cl_Agentes = New cl_Agentes
    Dim oLista As Cl_Listas = New Cl_Listas
    Dim oObj As cl_Objectivos = New cl_Objectivos
    Dim oVal As Cl_validacoes = New Cl_validacoes
    Dim rsMode As rsTipo
    ''' <summary>
    ''' Used by the Ctrl+F shortcuts: it opens postal-code maintenance and becomes the MDI parent of
    ''' FrmComerciais, so the caller has to set it before those keys are used.
    ''' </summary>
    Public myParent As FrmMain

    Private Sub bt_AddObjectivos_Click(sender As System.Object, e As System.EventArgs) Handles bt_AddObjectivos.Click
        Dim ano As Integer
        Dim Linha As Integer
        Dim valor As Double
        Dim Codigo_AG As String
        ano = TransformaEmInteiro(cb_Ano.Text)
        Linha = cb_meses.SelectedIndex
        valor = tb_Valor.Value.Value
        Codigo_AG = tb_Codigo.Text.ToString
        If rsMode <> rsTipo.UpdateRecord Then
            MsgBox("Deve gravar primeiro a ficha, antes de definir objectivos", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If oObj.Agentes_Objectivos_Escrever(ano, Linha, valor, Codigo_AG) Then
            CarregaObjectivos()
        End If

    End Sub

    Private Sub bt_Lista_Click(sender As System.Object, e As System.EventArgs) Handles bt_Lista.Click
        Pedelista()
    End Sub

    ''' <summary>
    ''' The picker returns a code, or an empty string. `resp &gt; ""` is a string comparison that is
    ''' true for any non-empty result. After a pick, the queued TAB moves focus out of tb_Comercial
    ''' so its Validating fills Descricao_Comercial. Also reached through Ctrl+L in
    ''' tb_Comercial_KeyDown.
    ''' </summary>
    Private Sub bt_ListaComerciais_Click(sender As System.Object, e As System.EventArgs) Handles bt_ListaComerciais.Click
        Dim resp As String = String.Empty
        resp = oLista.Comerciais(True)
        If resp > "" Then
            tb_Comercial.Text = resp.ToString
            tb_Comercial.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Comercial.Select()
        End If
    End Sub

    ''' <summary>
    ''' Deletes by the code currently in the box; the screen is cleared only when Apagar returns
    ''' True, otherwise the record stays on screen.
    ''' </summary>
    Private Sub btAnular_Click(sender As System.Object, e As System.EventArgs) Handles btAnular.Click
        Dim bResp As Boolean = False

        bResp = oAgentes.Apagar(tb_Codigo.Text.ToString)
        If bResp = True Then
            Ecran_Limpa()
        End If

    End Sub

    Private Sub btCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btCancelar.Click
        Ecran_Limpa()

    End Sub

    Private Sub BtConfirmar_Click(sender As System.Object, e As System.EventArgs) Handles BtConfirmar.Click
        Gravar()
    End Sub

    ''' <summary>
    ''' The flag is raised before Close so tb_Codigo_Validating does not cancel the focus change
    ''' when the code box is empty.
    ''' </summary>
    Private Sub btSair_Click(sender As System.Object, e As System.EventArgs) Handles btSair.Click
        myQueroSair = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Binds the grid to the objectives of the current code for the year chosen in cb_MostraAno.
    ''' Only the third column is editable. Always returns True; errors from the read are not caught
    ''' here.
    ''' </summary>
    Private Function CarregaObjectivos() As Boolean

        FormataGrelha(grid_Objectivos, False, False, True)
        With grid_Objectivos
            .DataSource = oObj.Agentes_Objectivos_Ler(tb_Codigo.Text.ToString, cb_MostraAno.Text.ToString)
            .BackColor = Painel.BackColor
            .BorderStyle = BorderStyle.None
            .TableDescriptor.Columns(0).Width = 100
            .TableDescriptor.Columns(0).ReadOnly = True
            .TableDescriptor.Columns(1).Width = 200
            .TableDescriptor.Columns(1).ReadOnly = True
            .TableDescriptor.Columns(2).Width = 100
            .TableDescriptor.Columns(2).ReadOnly = False
            ' With the invariant culture, 12345.5 shows as "12,345.5"; because every digit is a #
            ' placeholder, a zero value shows as a blank cell.
            .TableDescriptor.Columns(2).Appearance.AnyRecordFieldCell.Format = "###,###.##"

        End With

        Return True
    End Function

    ''' <summary>
    ''' Ecran_Limpa sets SelectedIndex and so fires this handler. tb_Codigo has already been cleared
    ''' by then, so the empty-code test stops a reload even if rsMode is still UpdateRecord.
    ''' </summary>
    Private Sub cb_MostraAno_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cb_MostraAno.SelectedIndexChanged
        If rsMode = rsTipo.UpdateRecord AndAlso Trim(tb_Codigo.Text) <> "" Then CarregaObjectivos()
    End Sub

    ''' <summary>
    ''' Closing raises the exit flag so field validation does not hold the form open, and never
    ''' cancels the close itself.
    ''' </summary>
    Private Sub FrmAgentes_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        myQueroSair = True
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' KeyPreview, set in Load, lets the form see Enter before the focused control. Suppressing the
    ''' key and sending TAB makes Enter move to the next field, which runs that field's Validating.
    ''' KeyData equals Keys.Enter only when no modifier is held.
    ''' </summary>
    Private Sub FrmAgentes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Ecran_Limpa runs here so the year and month combos are filled before the user can reach
    ''' them.
    ''' </summary>
    Private Sub FrmAgentes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Pontos de Venda"

        Me.WindowState = FormWindowState.Normal
        ' Centres on the primary screen's working area: a working width of 1920 and a form width
        ' of 1000 give Left = 460; an odd difference yields a Double that VB rounds when storing
        ' it in Left.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        Me.KeyPreview = True

        Ecran_Limpa()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        FrmAgentes_Resize(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Stacks the panel below the ribbon and the buttons along the bottom. For example,
    ''' ClientSize.Height 600, Ribbon 100 and button height 30 give Painel.Top 110 and Height
    ''' 600-(100+30+30)=440, so the panel ends at 550, and BtConfirmar.Top is 600-40=560, leaving a
    ''' 10 px gap.
    ''' </summary>
    Private Sub FrmAgentes_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        With Painel
            .Top = Ribbon.Height + 10
            .Left = 10
            .Width = Me.ClientSize.Width - 20
            .Height = Me.ClientSize.Height - (Ribbon.Height + 30 + BtConfirmar.Height)
        End With

        With TabControl
            .Left = 10
            .Width = Painel.Width - 20
            ' TabControl.Top is not changed here, so its height is measured from wherever the
            ' designer placed it, with 20 px left below.
            .Height = Painel.Height - (.Top + 20)

            cb_Ano.Left = 10
            ' The objective entry row sits 30 px above the tab control's bottom edge. The grid
            ' starts at 10 and is cb_Ano.Top-20 tall, so it ends 10 px above that row.
            cb_Ano.Top = .Height - (cb_Ano.Height + 30)
            cb_meses.Left = cb_Ano.Left + cb_Ano.Width + 10
            cb_meses.Top = cb_Ano.Top
            tb_Valor.Left = cb_meses.Left + cb_meses.Width + 10
            tb_Valor.Top = cb_Ano.Top
            bt_AddObjectivos.Top = cb_Ano.Top
            bt_AddObjectivos.Left = tb_Valor.Left + tb_Valor.Width + 10

            grid_Objectivos.Left = 10
            grid_Objectivos.Top = 10
            grid_Objectivos.Width = .Width - 20
            grid_Objectivos.Height = cb_Ano.Top - 20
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
            ' Sair is right-aligned, while Confirmar, Cancelar and Anular chain left to right,
            ' each 10 px after the previous one.
            .Left = Me.ClientSize.Width - (btSair.Width + 10)
        End With
    End Sub

    ''' <summary>
    ''' Returns the form to its empty state: blanks every text box, unbinds the objectives grid,
    ''' refills the three combos and resets rsMode to 0 and myQueroSair to False. It is called from
    ''' Load, Cancelar, a successful delete and a successful save.
    ''' </summary>
    Public Sub Ecran_Limpa()
        Dim i As Integer

        tb_Codigo.Text = ""
        Tb_CodigoPostal.Text = ""
        Descricao_CodigoPostal.Text = ""

        tb_Comercial.Text = ""
        Descricao_Comercial.Text = ""

        tb_Contactos_Socio1.Text = ""
        tb_Contactos_Socio2.Text = ""
        tb_Contactos_Socio3.Text = ""
        tb_Contactos_Socio4.Text = ""
        tb_Email.Text = ""
        tb_Fax.Text = ""
        Tb_Localidade.Text = ""
        tb_Morada.Text = ""
        tb_Movel.Text = ""
        tb_Nif.Text = ""
        tb_Nome.Text = ""
        tb_Password.Text = ""
        tb_Percentagem.Text = ""
        tb_Site.Text = ""
        tb_sNif1.Text = ""
        tb_sNif2.Text = ""
        tb_sNif3.Text = ""
        tb_sNif4.Text = ""
        tb_Socio1.Text = ""
        tb_Socio2.Text = ""
        tb_Socio3.Text = ""
        tb_Socio4.Text = ""
        tb_Telefone.Text = ""

        '-----------------------------------------------------
        'objectivos
        '-----------------------------------------------------
        grid_Objectivos.BorderStyle = BorderStyle.None
        grid_Objectivos.DataSource = Nothing

        cb_Ano.Items.Clear()
        ' Six entries, from the current year to five years ahead; index 0 selects the current
        ' year.
        For i = Year(Now) To Year(Now) + 5
            cb_Ano.Items.Add(i)
        Next
        cb_Ano.SelectedIndex = 0

        With cb_meses
            .Items.Clear()
            ' The item order makes SelectedIndex equal to the month number, with 0 for all months;
            ' bt_AddObjectivos_Click relies on this.
            .Items.Add("Todos os meses")
            .Items.Add("Janeiro")
            .Items.Add("Fevereiro")
            .Items.Add("Março")
            .Items.Add("Abril")
            .Items.Add("Maio")
            .Items.Add("Junho")
            .Items.Add("Julho")
            .Items.Add("Agosto")
            .Items.Add("Setembro")
            .Items.Add("Outubro")
            .Items.Add("Novembro")
            .Items.Add("Dezembro")
            .SelectedIndex = 0
        End With
        '----------------------
        'Combo dos objectivos
        '----------------------
        With cb_MostraAno
            .Items.Clear()
            ' Years in descending order down to the loop's fixed lower bound, so index 0 is the
            ' current year and the grid shows that year first.
            For Ano As Integer = Now.Year To 2005 Step -1
                .Items.Add(Ano.ToString)
            Next
            .SelectedIndex = 0
        End With

        '-----------------------------------------------------

        rsMode = 0
        myQueroSair = False
    End Sub

    ''' <summary>
    ''' In NewRecord mode a fresh row is built from the boxes and added; in any other mode the first
    ''' row of the loaded table is overwritten. Logging and clearing happen only when Escrever
    ''' returns True. It returns True whenever no exception is raised, whatever Escrever returned;
    ''' exceptions are shown and give False.
    ''' </summary>
    Private Function Gravar() As Boolean

        Try

            If rsMode = rsTipo.NewRecord Then
                ' Codigo para a criacao de uma nova linha 
                Dim newRow As DataRow = myDataTable.NewRow()
                ' Escreve os dados para o newrow
                newRow.Item("CodAgente") = tb_Codigo.Text.ToString
                newRow.Item("Nome") = tb_Nome.Text.ToString
                newRow.Item("Morada") = tb_Morada.Text.ToString
                newRow.Item("Localidade") = Tb_Localidade.Text.ToString
                newRow.Item("CodPostal") = Tb_CodigoPostal.Text.ToString
                newRow.Item("Telefone") = tb_Telefone.Text.ToString
                newRow.Item("Movel") = tb_Movel.Text.ToString
                newRow.Item("Fax") = tb_Fax.Text.ToString
                newRow.Item("Email") = tb_Email.Text.ToString
                newRow.Item("Site") = tb_Site.Text.ToString
                newRow.Item("Percentagem") = tb_Percentagem.Text
                newRow.Item("PalavraPasse") = tb_Password.Text.ToString
                newRow.Item("CodVen") = tb_Comercial.Text.ToString

                newRow.Item("NIF") = tb_Nif.Text.ToString
                newRow.Item("Socio1") = tb_Socio1.Text.ToString
                newRow.Item("telfS1") = tb_Contactos_Socio1.Text.ToString
                newRow.Item("NIFS1") = tb_sNif1.Text.ToString
                newRow.Item("Socio2") = tb_Socio2.Text.ToString
                newRow.Item("telfS2") = tb_Contactos_Socio2.Text.ToString
                newRow.Item("NIFS2") = tb_sNif2.Text.ToString
                newRow.Item("Socio3") = tb_Socio3.Text.ToString
                newRow.Item("telfS3") = tb_Contactos_Socio3.Text.ToString
                newRow.Item("NIFS3") = tb_sNif3.Text.ToString
                newRow.Item("Socio4") = tb_Socio4.Text.ToString
                newRow.Item("telfS4") = tb_Contactos_Socio4.Text.ToString
                newRow.Item("NIFS4") = tb_sNif4.Text.ToString


                ' The row must be added to the table for Escrever to receive it with myDataTable.
                myDataTable.Rows.Add(newRow)

            Else
                'Modo de actualizar uma linha (registo)

                myDataTable.Rows(0)("CodAgente") = tb_Codigo.Text.ToString
                myDataTable.Rows(0)("Nome") = tb_Nome.Text.ToString
                myDataTable.Rows(0)("Morada") = tb_Morada.Text.ToString
                myDataTable.Rows(0)("Localidade") = Tb_Localidade.Text.ToString
                myDataTable.Rows(0)("CodPostal") = Tb_CodigoPostal.Text.ToString
                myDataTable.Rows(0)("Telefone") = tb_Telefone.Text.ToString
                myDataTable.Rows(0)("Movel") = tb_Movel.Text.ToString
                myDataTable.Rows(0)("Fax") = tb_Fax.Text.ToString
                myDataTable.Rows(0)("Email") = tb_Email.Text.ToString
                myDataTable.Rows(0)("Site") = tb_Site.Text.ToString
                myDataTable.Rows(0)("Percentagem") = tb_Percentagem.Text
                myDataTable.Rows(0)("PalavraPasse") = tb_Password.Text.ToString
                myDataTable.Rows(0)("CodVen") = tb_Comercial.Text.ToString
                myDataTable.Rows(0)("NIF") = tb_Nif.Text.ToString
                myDataTable.Rows(0)("Socio1") = tb_Socio1.Text.ToString
                myDataTable.Rows(0)("telfS1") = tb_Contactos_Socio1.Text.ToString
                myDataTable.Rows(0)("NIFS1") = tb_sNif1.Text.ToString
                myDataTable.Rows(0)("Socio2") = tb_Socio2.Text.ToString
                myDataTable.Rows(0)("telfS2") = tb_Contactos_Socio2.Text.ToString
                myDataTable.Rows(0)("NIFS2") = tb_sNif2.Text.ToString
                myDataTable.Rows(0)("Socio3") = tb_Socio3.Text.ToString
                myDataTable.Rows(0)("telfS3") = tb_Contactos_Socio3.Text.ToString
                myDataTable.Rows(0)("NIFS3") = tb_sNif3.Text.ToString
                myDataTable.Rows(0)("Socio4") = tb_Socio4.Text.ToString
                myDataTable.Rows(0)("telfS4") = tb_Contactos_Socio4.Text.ToString
                myDataTable.Rows(0)("NIFS4") = tb_sNif4.Text.ToString


            End If

            ' On a False result nothing is logged and the filled screen stays as it is, so the
            ' user can correct it and confirm again.
            If oAgentes.Escrever(myDataTable, tb_Codigo.Text) Then
                Dim oLog As cl_Logs = New cl_Logs

                If rsMode = rsTipo.NewRecord Then
                    oLog.Log_inserir("Agente adicionado - " + tb_Codigo.Text.ToString)
                Else
                    oLog.Log_inserir("Agente alterado - " + tb_Codigo.Text.ToString)
                End If
                oLog = Nothing

                ' Clearing after the log is written uses tb_Codigo.Text, which must still hold the
                ' code at that point.
                Ecran_Limpa()
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Copies the first row of myDataTable into the boxes and looks up the postal and vendor
    ''' descriptions through oVal. It then loads the objectives grid for the code just placed in
    ''' tb_Codigo. Called only when Ler returned at least one row.
    ''' </summary>
    Private Sub PreencheEcran()
        Dim resp As String = String.Empty

        tb_Codigo.Text = myDataTable.Rows(0)("CodAgente").ToString
        tb_Nome.Text = myDataTable.Rows(0)("CodAgente").ToString
        tb_Nome.Text = myDataTable.Rows(0)("Nome").ToString
        tb_Morada.Text = myDataTable.Rows(0)("Morada").ToString
        Tb_Localidade.Text = myDataTable.Rows(0)("Localidade").ToString
        Tb_CodigoPostal.Text = myDataTable.Rows(0)("CodPostal").ToString
        Descricao_CodigoPostal.Text = oVal.DescricaoPostal_Get(Tb_CodigoPostal.Text.ToString)
        tb_Telefone.Text = myDataTable.Rows(0)("Telefone").ToString
        tb_Movel.Text = myDataTable.Rows(0)("Movel").ToString
        tb_Fax.Text = myDataTable.Rows(0)("Fax").ToString
        tb_Email.Text = myDataTable.Rows(0)("Email").ToString
        tb_Site.Text = myDataTable.Rows(0)("Site").ToString
        tb_Percentagem.Text = myDataTable.Rows(0)("Percentagem").ToString
        tb_Password.Text = myDataTable.Rows(0)("PalavraPasse").ToString
        tb_Comercial.Text = myDataTable.Rows(0)("CodVen").ToString
        Descricao_Comercial.Text = oVal.DescricaoVendedor_Get(tb_Comercial.Text.ToString)
        tb_Nif.Text = myDataTable.Rows(0)("NIF").ToString
        tb_Socio1.Text = myDataTable.Rows(0)("Socio1").ToString
        tb_Contactos_Socio1.Text = myDataTable.Rows(0)("telfS1").ToString
        tb_sNif1.Text = myDataTable.Rows(0)("NIFS1").ToString
        tb_Socio2.Text = myDataTable.Rows(0)("Socio2").ToString
        tb_Contactos_Socio2.Text = myDataTable.Rows(0)("telfS2").ToString
        tb_sNif2.Text = myDataTable.Rows(0)("NIFS2").ToString
        tb_Socio3.Text = myDataTable.Rows(0)("Socio3").ToString
        tb_Contactos_Socio3.Text = myDataTable.Rows(0)("telfS3").ToString
        tb_sNif3.Text = myDataTable.Rows(0)("NIFS3").ToString
        tb_Socio4.Text = myDataTable.Rows(0)("Socio4").ToString
        tb_Contactos_Socio4.Text = myDataTable.Rows(0)("telfS4").ToString
        tb_sNif4.Text = myDataTable.Rows(0)("NIFS4").ToString

        ' Runs before tb_Codigo_Validating sets UpdateRecord; CarregaObjectivos does not look at
        ' rsMode, so the order does not matter to it.
        CarregaObjectivos()

    End Sub


    Private Sub tb_Codigo_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tb_Codigo.Validating
        '-------------------------------------------------------------------------------------
        'Vai ao servidor ler o conteudo do Código do agente e se existir carrega o ecran
        '-Caso não exista coloca o rsMode a NewRecord e avança no TAB
        '-------------------------------------------------------------------------------------
        If myQueroSair = True Then
            e.Cancel = False
            Exit Sub
        End If

        If tb_Codigo.Text.Trim = "" Then
            ' An empty code keeps focus in the box unless the form is being left.
            e.Cancel = True
            Exit Sub
        End If
        Try
            myDataTable = oAgentes.Ler(tb_Codigo.Text.ToString)
            'Se existir actualiza o ecran, caso contrário coloca o mode a newrecord
            If myDataTable.Rows.Count > 0 Then
                PreencheEcran()
                rsMode = rsTipo.UpdateRecord
                tb_Nome.Select()   'Coloca o foccus no primeiro campo do ecran

            Else

                ' Only rsMode changes for an unknown code: the other boxes keep whatever they
                ' held, and focus moves on normally.
                rsMode = rsTipo.NewRecord
            End If
            myQueroSair = False
            e.Cancel = False
        Catch ex As Exception
            MsgBox(ex.Message)
            ' A failed read keeps focus in the code box after showing the message.
            e.Cancel = True
        End Try


    End Sub
    ''' <summary>
    ''' The old error icon is cleared first. An empty postal code is accepted and blanks the
    ''' description. A code without a description is rejected with an error icon and focus kept.
    ''' When the exit flag is set, this handler cancels rather than allowing the change.
    ''' </summary>
    Private Sub Tb_CodigoPostal_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Tb_CodigoPostal.Validating
        Dim resp As String = String.Empty

        GestorErros.SetError(Tb_CodigoPostal, "")
        If myQueroSair = True Then
            e.Cancel = True
            Exit Sub
        End If

        If Trim(Tb_CodigoPostal.Text.ToString) = "" Then
            e.Cancel = False
            Descricao_CodigoPostal.Text = ""

        Else
            resp = oVal.DescricaoPostal_Get(Tb_CodigoPostal.Text.ToString)
            If resp = "" Then
                Descricao_CodigoPostal.Text = ""
                MostraErro(1, 0)
                GestorErros.SetError(Tb_CodigoPostal, "Código postal não existe !")
                e.Cancel = True
            Else
                GestorErros.SetError(Tb_CodigoPostal, "")
                Descricao_CodigoPostal.Text = resp
                e.Cancel = False
            End If

        End If


        resp = Nothing
    End Sub
    ''' <summary>
    ''' Same scheme as the postal code: blank is accepted, an unknown vendor code is rejected and
    ''' focus kept. This handler does not consult myQueroSair.
    ''' </summary>
    Private Sub tb_Comercial_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tb_Comercial.Validating
        Dim resp As String = String.Empty


        If Trim(tb_Comercial.Text.ToString) = "" Then
            e.Cancel = False
            Descricao_Comercial.Text = ""

        Else
            resp = oVal.DescricaoVendedor_Get(tb_Comercial.Text.ToString)
            If resp = "" Then
                Descricao_Comercial.Text = ""


                MostraErro(2, 0)

                GestorErros.SetError(tb_Comercial, "Comercial não existe !")
                e.Cancel = True

            Else
                GestorErros.SetError(tb_Comercial, "")

                Descricao_Comercial.Text = resp
                e.Cancel = False
            End If

        End If


        resp = Nothing
    End Sub
    ''' <summary>
    ''' Shared by the company NIF box and the four partner NIF boxes; sender identifies which box
    ''' gets the error icon. A blank NIF is accepted.
    ''' </summary>
    Private Sub ValidarNif(sender As Object, e As CancelEventArgs) Handles tb_Nif.Validating, tb_sNif1.Validating, tb_sNif2.Validating, tb_sNif3.Validating, tb_sNif4.Validating
        Dim x As Control
        x = sender

        If Not Trim(x.Text.ToString) = "" Then
            Dim meuNif As Geral.Base = New Geral.Base
            If meuNif.VerificaNIF(x.Text.ToString) = True Then
                GestorErros.SetError(x, "")
                e.Cancel = False
            Else
                MostraErro(3, 0)
                GestorErros.SetError(x, "Número de contribuinte errado!")
                e.Cancel = True
            End If
            ' The final e.Cancel comes from this second VerificaNIF call, after the branch above
            ' has already set the error icon and message.
            e.Cancel = Not meuNif.VerificaNIF(x.Text.ToString)
        Else
            e.Cancel = False
        End If
        x = Nothing
    End Sub
    Private Sub bt_ListaCodigoPostal_Click(sender As Object, e As System.EventArgs) Handles bt_ListaCodigoPostal.Click
        PedeListaPostal()
    End Sub

    Private Sub Tb_CodigoPostal_TextChanged(sender As System.Object, e As System.EventArgs) Handles Tb_CodigoPostal.TextChanged

    End Sub

    ''' <summary>
    ''' Masking with Keys.KeyCode removes the modifier bits from the key. Modifiers must equal
    ''' exactly Keys.Control, so Ctrl+Shift+L does not match. Ctrl+F opens postal-code maintenance
    ''' through myParent, and Ctrl+L opens the picker.
    ''' </summary>
    Private Sub Tb_CodigoPostal_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Tb_CodigoPostal.KeyDown
        If (e.KeyCode And Keys.KeyCode) = Keys.F AndAlso e.Modifiers = Keys.Control Then
            myParent.Manutencao_CodigosPostais()
            Exit Sub
        End If
        If (e.KeyCode And Keys.KeyCode) = Keys.L AndAlso e.Modifiers = Keys.Control Then
            PedeListaPostal()
            Exit Sub
        End If
    End Sub
    Private Sub tb_Codigo_TextChanged(sender As System.Object, e As System.EventArgs) Handles tb_Codigo.TextChanged

    End Sub

    ''' <summary>
    ''' Ctrl+L on the code box opens the same agent picker as bt_Lista.
    ''' </summary>
    Private Sub tb_Codigo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles tb_Codigo.KeyDown
        If (e.KeyCode And Keys.KeyCode) = Keys.L AndAlso e.Modifiers = Keys.Control Then
            Pedelista()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' A picked postal code is written to the box and a TAB is queued, so
    ''' Tb_CodigoPostal_Validating fills the description. With no pick, focus simply returns to the
    ''' box.
    ''' </summary>
    Private Sub PedeListaPostal()
        Dim resp As String = String.Empty

        resp = oLista.CodigoPostal
        If resp > "" Then
            Tb_CodigoPostal.Text = resp.ToString
            Tb_CodigoPostal.Select()
            SendKeys.Send("{TAB}")
        Else
            Tb_CodigoPostal.Select()
        End If
    End Sub
    ''' <summary>
    ''' A picked agent code is written to tb_Codigo and a TAB is queued; leaving the box then runs
    ''' tb_Codigo_Validating, which reads the record and fills the screen.
    ''' </summary>
    Private Sub Pedelista()
        Dim resp As String = String.Empty

        resp = oLista.Agentes
        If resp > "" Then
            tb_Codigo.Text = resp.ToString
            tb_Codigo.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()
        End If
    End Sub

    Private Sub tb_Comercial_TextChanged(sender As System.Object, e As System.EventArgs) Handles tb_Comercial.TextChanged

    End Sub

    ''' <summary>
    ''' Ctrl+F opens the vendor form non-modally as an MDI child of myParent. Ctrl+L reuses the list
    ''' button handler, passing the KeyEventArgs as its EventArgs.
    ''' </summary>
    Private Sub tb_Comercial_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles tb_Comercial.KeyDown
        If (e.KeyCode And Keys.KeyCode) = Keys.F AndAlso e.Modifiers = Keys.Control Then
            Dim _frmComerciais = New FrmComerciais
            _frmComerciais.MdiParent = myParent
            _frmComerciais.Show()
            Exit Sub
        End If
        If (e.KeyCode And Keys.KeyCode) = Keys.L AndAlso e.Modifiers = Keys.Control Then
            bt_ListaComerciais_Click(sender, e)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Opens the digital archive only when a code is present, with sector and process set to 0. The
    ''' point of sale is "PV" followed by the code, so code 123 gives "PV123". The form is shown
    ''' non-modally.
    ''' </summary>
    Private Sub pb_Anexar_Click(sender As System.Object, e As System.EventArgs) Handles pb_Anexar.Click
        If Trim(tb_Codigo.Text) <> "" Then
            Dim frm As frmArquivoDigital = New frmArquivoDigital
            frm.iNumeroSector = 0
            frm.iNumeroProcesso = 0
            frm.sPontoVenda = "PV" + tb_Codigo.Text.ToString
            frm.Show()
        End If
    End Sub

End Class
