''' <summary>
''' A panel form for looking up a client record by code and listing that code's proposals. The user
''' types a code or picks one from a list. When the code box loses focus, its Validating handler
''' reads the record, fills the name and address boxes and then binds the grid. If no row is found,
''' validation is cancelled and focus stays in the code box. Load centres the form and runs the same
''' layout as Resize, which positions every control from the current client size. With KeyPreview
''' on, Enter acts as Tab, so each field is confirmed by moving on.
''' </summary>
Public Class frmPainelCliente

    ''' <summary>
    ''' oVal supplies the postal-code description, oLista the code picker, and oPreponente the
    ''' record lookup.
    ''' </summary>
    Dim oVal As New Cl_validacoes
    Dim oLista As New Cl_Listas
    Dim oPainel As New cl_Paineis
    Dim oPreponente As New Cl_Preponentes


    Private Sub frmPainelCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = Me.MdiParent.Icon
        Me.BackColor = Color.White
        ' The form is centred in the working area, so an 800-wide form on a 1920-wide area gets
        ' Left = (1920 - 800) / 2 = 560.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        ' The form receives keys before the focused control, which lets KeyDown turn Enter into
        ' Tab.
        Me.KeyPreview = True
        LimpaForm()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmPainelCliente_Resize(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Sair is pinned 10 px from the bottom-right corner, and the code row sits top-left. The
    ''' address panel and grid stretch to the full width minus 10 px on each side.
    ''' </summary>
    Private Sub frmPainelCliente_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        With bt_Sair
            .Top = Me.ClientSize.Height - (.Height + 10)
            .Left = Me.ClientSize.Width - (.Width + 10)
        End With
        With Lb_Codigo
            .Top = 10
            .Left = 10
        End With
        With Tb_Codigo
            .Top = Lb_Codigo.Top
            .Left = Lb_Codigo.Left + Lb_Codigo.Width + 5
        End With
        With CType(bt_Lista, Control)
            .Top = Lb_Codigo.Top
            .Left = Tb_Codigo.Left + Tb_Codigo.Width + 5
        End With
        With p_Morada
            .Top = (Lb_Codigo.Top + Lb_Codigo.Height) + 10
            .Left = 10

            .Width = Me.ClientSize.Width - 20
        End With
        With Grelha
            .Top = p_Morada.Top + p_Morada.Height + 10
            .Left = 10
            .Width = Me.ClientSize.Width - 20
            ' The grid starts 10 px below the panel, and the extra 10 px leaves a 10 px gap above
            ' Sair. With Sair at Top 567 and the panel ending at 200, the height is 567 - 220 =
            ' 347.
            .Height = bt_Sair.Top - ((p_Morada.Top + p_Morada.Height) + 20)
        End With
    End Sub

    Private Sub LimpaForm()
    End Sub

    Private Sub frmPainelCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Only a plain Enter matches, because KeyData includes modifiers, so Shift+Enter passes
        ' through. Suppressing the key stops Enter from also reaching the focused control.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_Lista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Lista.Click
        Dim Codigo As String = String.Empty

        ' An empty string from the picker means nothing was chosen, and focus then simply returns
        ' to the code box.
        Codigo = oLista.Proponentes(False)

        If Codigo > "" Then
            Tb_Codigo.Text = Codigo.ToString
            Tb_Codigo.Select()
            ' Tabbing out of the code box fires its Validating handler, which loads the chosen
            ' record and the grid.
            SendKeys.Send("{TAB}")
        Else
            Tb_Codigo.Select()
        End If
    End Sub

    Private Sub Tb_Codigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tb_Codigo.TextChanged

    End Sub

    Private Sub Tb_Codigo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tb_Codigo.Validating
        Dim dt As DataTable
        dt = oPreponente.Ler(Tb_Codigo.Text.ToString)

        ' Only the first returned row is used.
        If dt.Rows.Count > 0 Then
            tb_Nome.Text = dt.Rows(0).Item("Nome")
            tb_Morada.Text = dt.Rows(0).Item("Morada")
            tb_Localidade.Text = dt.Rows(0).Item("Localidade")
            If Trim(dt.Rows(0).Item("CodPostal")) > "" Then
                ' The box shows the code followed by its description, for example "1000-001 - "
                ' plus whatever DescricaoPostal_Get returns.
                tb_codigoPostal.Text = dt.Rows(0).Item("CodPostal") & " - " & oVal.DescricaoPostal_Get(dt.Rows(0).Item("CodPostal"))
            Else
                tb_codigoPostal.Text = ""
            End If

            e.Cancel = False
            CarregaGrelha()
        Else
            MostraErro(101, 0)
            ' Cancelling keeps focus in the code box, so the user cannot move on with a code that
            ' has no record.
            e.Cancel = True
        End If
        dt = Nothing
    End Sub

    Private Sub CarregaGrelha()

        ' The grid is bound to the proposals for the code now in the box.
        Dim oPainel As New cl_Paineis
        FormataGrelha(Grelha, False, False, False)

        With Grelha
            .DataSource = oPainel.Cliente_Propostas(Tb_Codigo.Text.ToString)

            '-------------------------------------------------------
            ' Proposta       
            '-------------------------------------------------------
            .TableDescriptor.Columns(0).ReadOnly = True
            .TableDescriptor.Columns(0).Width = 100

            '-------------------------------------------------------
            ' Detalhe       
            '-------------------------------------------------------
            .TableDescriptor.Columns(1).ReadOnly = True
            .TableDescriptor.Columns(1).Width = 100

            '-------------------------------------------------------
            ' Data       
            '-------------------------------------------------------
            .TableDescriptor.Columns(2).ReadOnly = True
            .TableDescriptor.Columns(2).Width = 100
            .TableDescriptor.Columns(2).Appearance.AnyRecordFieldCell.Format = "dd/MM/yyyy"
            .TableDescriptor.Columns(2).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Center

            '-------------------------------------------------------
            ' Linha       
            '-------------------------------------------------------
            .TableDescriptor.Columns(3).ReadOnly = True
            .TableDescriptor.Columns(3).Width = 100
            .TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Center

            '-------------------------------------------------------
            ' Montante       
            '-------------------------------------------------------
            .TableDescriptor.Columns(4).ReadOnly = True
            .TableDescriptor.Columns(4).Width = 80
            ' With only # placeholders, a zero amount shows as an empty cell, and 1234.567 shows
            ' as 1,234.57, using the current culture's separators.
            .TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell.Format = "###,###.##"
            .TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Right

            '-------------------------------------------------------
            ' Operador       
            '-------------------------------------------------------
            .TableDescriptor.Columns(5).ReadOnly = True
            .TableDescriptor.Columns(5).Width = 100
            .TableDescriptor.Columns(5).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Center

            '-------------------------------------------------------
            ' Estado       
            '-------------------------------------------------------
            .TableDescriptor.Columns(6).ReadOnly = True
            .TableDescriptor.Columns(6).Width = 100
            .TableDescriptor.Columns(6).Appearance.AnyRecordFieldCell.HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Center
        End With
    End Sub


    Private Sub bt_Sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Sair.Click
        ' Closing the form discards the lookups and the grid contents.
        Me.Close()
    End Sub
End Class
