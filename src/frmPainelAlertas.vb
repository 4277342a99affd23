' Builds an alerts panel that centres itself on the primary screen, fills Syncfusion grouping
' grids from one cl_Alertas instance and lays out its controls. On load, CarregaGrelhas binds and
' formats each grid, then the Resize handler runs once more to redo the layout. Resize keeps the
' label at the top left, the exit button at the bottom right and the tab control in the space
' between them. The commissions grid is filled only when the session user level is nonzero;
' otherwise its tab and grid are hidden.
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports Syncfusion.Windows.Forms.Grid

Public Class frmPainelAlertas

    Private Sub frmPainelAlertas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form must be opened as an MDI child: reading Icon from a Nothing MdiParent throws
        ' NullReferenceException.
        Icon = MdiParent.Icon
        BackColor = Color.White

        'Centrar form
        Left = (Screen.PrimaryScreen.WorkingArea.Width - Width) / 2
        ' With a 1920x1040 working area and an 800x600 form, Left becomes 560 and Top 220. The /
        ' operator yields a Double, which is rounded back to Integer on assignment.
        Top = (Screen.PrimaryScreen.WorkingArea.Height - Height) / 2
        KeyPreview = True
        'CarregaGrelhas
        CarregaGrelhas()
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        frmPainelAlertas_Resize(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The button is placed first because the tab control's height is measured from bt_Sair.Top, so
    ''' changing this order would size the tab from a stale button position.
    ''' </summary>
    Private Sub frmPainelAlertas_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        With bt_Sair
            .Top = Me.ClientSize.Height - (.Height + 10)
            .Left = Me.ClientSize.Width - (.Width + 10)
        End With

        With lb_Alertas
            .Left = 10
            .Top = 10
        End With

        ' The tab starts 10 pixels under the label and ends 10 pixels above the button. For
        ' example, with the label at 10 and 20 high and the button at 460, Top is 40 and Height is
        ' 460-10-40 = 410.
        With Tab
            .Top = lb_Alertas.Top + lb_Alertas.Height + 10
            .Left = 10
            .Width = Me.ClientSize.Width - 20
            .Height = bt_Sair.Top - 10 - (lb_Alertas.Top + lb_Alertas.Height + 10)
        End With

    End Sub

    Private Sub bt_Sair_Click(sender As Object, e As EventArgs) Handles bt_Sair.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' One cl_Alertas supplies every grid. Each grid is formatted by FormataGrelha before binding,
    ''' and its columns are tuned after DataSource is set. The names passed to Columns must match
    ''' the column captions of the returned data.
    ''' </summary>
    Sub CarregaGrelhas()

        Dim F As New cl_Alertas

        '------------------------------------------Propostas aprovadas condicionalmente ha mas de 20 dias 
        FormataGrelha(gr_Condicionados, False, False, False)
        With gr_Condicionados
            ' The Setor, Proposta, Data, Dias and Aprovação Condicional columns are expected in
            ' this source. Both date columns are shown as day-month-year and centred.
            .DataSource = F.PropostasAprovadasCondicionalmente
            .TableDescriptor.Columns("Setor").Width = 50
            .TableDescriptor.Columns("Proposta").Width = 75
            .TableDescriptor.Columns("Data").Width = 100
            .TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell.Format = "dd-MM-yyyy"
            .TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
            .TableDescriptor.Columns("Dias").Width = 50
            .TableDescriptor.Columns("Aprovação Condicional").Width = 150
            .TableDescriptor.Columns("Aprovação Condicional").Appearance.AnyRecordFieldCell.Format = "dd-MM-yyyy"
            .TableDescriptor.Columns("Aprovação Condicional").Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns("Aprovação Condicional").Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
            .TableDescriptor.Columns("Dias").Width = 50
            ' The custom format "####" shows whole numbers without padding, so 12 displays as "12"
            ' and a value of 0 displays as an empty cell.
            .TableDescriptor.Columns("Dias").Appearance.AnyRecordFieldCell.Format = "####"
        End With

        '------------------------------------------Proposta a aguardar documentos
        FormataGrelha(gr_documentos, False, False, False)
        With gr_documentos
            ' This grid holds the Setor, Proposta, Documento, agent and contact columns plus
            ' Observações. The request date is formatted like the other grids, and the phone,
            ' mobile and fax cells are centred.
            .DataSource = F.PropostasEsperaDocumentos
            .TableDescriptor.Columns("Setor").Width = 50
            .TableDescriptor.Columns("Proposta").Width = 75
            .TableDescriptor.Columns("Documento").Width = 75
            .TableDescriptor.Columns("Cod.Agente").Width = 80
            .TableDescriptor.Columns("Agente").Width = 300
            .TableDescriptor.Columns("Dt.Pedido").Width = 100
            .TableDescriptor.Columns("Dt.Pedido").Appearance.AnyRecordFieldCell.Format = "dd-MM-yyyy"
            .TableDescriptor.Columns("Dt.Pedido").Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns("Dt.Pedido").Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
            .TableDescriptor.Columns("Dias").Width = 50
            .TableDescriptor.Columns("Dias").Appearance.AnyRecordFieldCell.Format = "####"
            .TableDescriptor.Columns("Telefone").Width = 80
            .TableDescriptor.Columns("Telefone").Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns("Telefone").Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
            .TableDescriptor.Columns("Movel").Width = 80
            .TableDescriptor.Columns("Movel").Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns("Movel").Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
            .TableDescriptor.Columns("Fax").Width = 80
            .TableDescriptor.Columns("Fax").Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns("Fax").Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
            .TableDescriptor.Columns("Observações").Width = 300
        End With

        ' A user level of 0 skips both the query and the formatting for the commissions data.
        If mySession.User_Nivel <> 0 Then
            '------------------------------------------Propostas para processamento de comissões
            FormataGrelha(gr_comissoes, False, False, False)
            With gr_comissoes
                .DataSource = F.PropostasparaComissoes
                .TableDescriptor.Columns("Setor").Width = 50
                .TableDescriptor.Columns("Ano").Width = 50
                .TableDescriptor.Columns("Ano").Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
                .TableDescriptor.Columns("Ano").Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
                .TableDescriptor.Columns("Mes").Width = 50
                .TableDescriptor.Columns("Mes").Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
                .TableDescriptor.Columns("Mes").Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
                .TableDescriptor.Columns("Cód. Financeira").Width = 100
                .TableDescriptor.Columns("Cód. Financeira").Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
                .TableDescriptor.Columns("Cód. Financeira").Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
                .TableDescriptor.Columns("Financeira").Width = 200
            End With
        Else
            ' Hiding the tab header and the grid leaves gr_comissoes unbound for level-0 users.
            tab_Com.TabVisible = False
            gr_comissoes.Visible = False

        End If

    End Sub

End Class
