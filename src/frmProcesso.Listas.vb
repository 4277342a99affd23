' Binds the proposal form's three grids (financing requests, requested documents and costs) to
' tables read through oProc and sets up their columns. It also fills the text boxes from lookup
' pickers, switches the screen between the vehicle-credit layout and the personal-credit layout,
' and shows the approved financing with its end date. The form-level oProc, oLista,
' FichaTipoCredito, myEstado and dtProveito carry state between these methods and the other parts
' of frmProcesso. Two steps depend on order: cb_Processo must set FichaTipoCredito before
' ActivaTipoCreditoEcran reads it, and myEstado is set before PodeGravar runs when a proposal is
' annulled. Many pickers end by moving focus out of the filled box, so that box's own leave
' handling runs with the new value.
Imports Geral
Imports Syncfusion.Grouping
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports Syncfusion.WinForms.Input.Events

Partial Public Class frmProcesso
    Inherits Syncfusion.Windows.Forms.Tools.RibbonForm

    ''' <summary>
    ''' Prepara as grelhas para aceitar pedidos de
    ''' financiamentos e documentação
    ''' </summary>
    Sub CarregaGrelhas()

        ' Each grid is formatted by FormataGrelha before it gets its data source, and every grid
        ' uses the same three flags. The column names used below must match the columns of the
        ' table that oProc returns.
        Call FormataGrelha(gr_Pedidos, True, True, True)
        With gr_Pedidos
            .DataSource = oProc.PedidosFinanciamento_Ler
            ' Removing a column from VisibleColumns only hides it. The key columns stay in the
            ' bound table, so each record still carries its id and process number.
            .TableDescriptor.VisibleColumns.Remove("Reg_id")
            .TableDescriptor.VisibleColumns.Remove("NumeroProcesso")
            .TableDescriptor.VisibleColumns.Remove("Sector_Id")

            ' Configura Coluna Financeira
            .TableDescriptor.Columns("Financeira").Width = 120
            ' The cell stores the Código of the chosen financier and shows its Nome. With
            ' AutoComplete the user can type the start of a name instead of opening the list.
            .TableDescriptor.Columns("Financeira").Appearance.AnyRecordFieldCell.CellType = GridCellTypeName.ComboBox
            DirectCast(.TableDescriptor.Columns("Financeira").Appearance.AnyRecordFieldCell, GridStyleInfo).DataSource = oProc.Financeiras_Get(False)
            DirectCast(.TableDescriptor.Columns("Financeira").Appearance.AnyRecordFieldCell, GridStyleInfo).DisplayMember = "Nome"
            DirectCast(.TableDescriptor.Columns("Financeira").Appearance.AnyRecordFieldCell, GridStyleInfo).ValueMember = "Código"
            DirectCast(.TableDescriptor.Columns("Financeira").Appearance.AnyRecordFieldCell, GridStyleInfo).DropDownStyle = GridDropDownStyle.AutoComplete


            ' Configura Coluna Tipo Financiamento
            .TableDescriptor.Columns("Financiamento").Width = 120
            .TableDescriptor.Columns("Financiamento").Appearance.AnyRecordFieldCell.CellType = GridCellTypeName.ComboBox
            ' Uses the same combo pattern as Financeira: the cell stores Código and shows the text
            ' column.
            DirectCast(.TableDescriptor.Columns("Financiamento").Appearance.AnyRecordFieldCell, GridStyleInfo).DataSource = oProc.TipoFinanciamento_Get
            ' The financing types' list names its text column Descrição (cl_TipoFinanciamento.Lista).
            DirectCast(.TableDescriptor.Columns("Financiamento").Appearance.AnyRecordFieldCell, GridStyleInfo).DisplayMember = "Descrição"
            DirectCast(.TableDescriptor.Columns("Financiamento").Appearance.AnyRecordFieldCell, GridStyleInfo).ValueMember = "Código"
            DirectCast(.TableDescriptor.Columns("Financiamento").Appearance.AnyRecordFieldCell, GridStyleInfo).DropDownStyle = GridDropDownStyle.AutoComplete

            .TableDescriptor.Columns("Data").Width = 100
            ' This format only changes how the date is shown. The stored value keeps its date
            ' type.
            DirectCast(.TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "dd-MM-yyyy"
            DirectCast(.TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell, GridStyleInfo).HorizontalAlignment = GridHorizontalAlignment.Center
            DirectCast(.TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell, GridStyleInfo).VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns("Tabela").Width = 80
            DirectCast(.TableDescriptor.Columns("Tabela").Appearance.AnyRecordFieldCell, GridStyleInfo).HorizontalAlignment = GridHorizontalAlignment.Center
            DirectCast(.TableDescriptor.Columns("Tabela").Appearance.AnyRecordFieldCell, GridStyleInfo).VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns("Valor").Width = 80
            ' The '#' placeholders use the current culture's separators and never show a
            ' non-significant zero. For example, 1234.567 shows as 1,234.57 in an English culture,
            ' and 0 shows as an empty cell.
            DirectCast(.TableDescriptor.Columns("Valor").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###,###.##"

            .TableDescriptor.Columns("Aprovado").Width = 100

            .TableDescriptor.Columns("Vl.Crédito").Width = 80
            DirectCast(.TableDescriptor.Columns("Vl.Crédito").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###,###.##"

            .TableDescriptor.Columns("Entrada").Width = 80
            DirectCast(.TableDescriptor.Columns("Entrada").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###,###.##"

            .TableDescriptor.Columns("Meses").Width = 50
            DirectCast(.TableDescriptor.Columns("Meses").Appearance.AnyRecordFieldCell, GridStyleInfo).HorizontalAlignment = GridHorizontalAlignment.Center
            DirectCast(.TableDescriptor.Columns("Meses").Appearance.AnyRecordFieldCell, GridStyleInfo).VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns("Ap.Tab").Width = 50
            DirectCast(.TableDescriptor.Columns("Ap.Tab").Appearance.AnyRecordFieldCell, GridStyleInfo).HorizontalAlignment = GridHorizontalAlignment.Center
            DirectCast(.TableDescriptor.Columns("Ap.Tab").Appearance.AnyRecordFieldCell, GridStyleInfo).VerticalAlignment = GridVerticalAlignment.Middle
            ' This format has no group separator, so a rate such as 1.5 shows as 1.5 and a zero
            ' rate shows as empty.
            DirectCast(.TableDescriptor.Columns("Ap.Tab").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###.##"

            .TableDescriptor.Columns("Mensalidade").Width = 90
            DirectCast(.TableDescriptor.Columns("Mensalidade").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###,###.##"

            .TableDescriptor.Columns("Motivo Recusa").Width = 180


        End With
        Call FormataGrelha(gr_Documentos, True, True, True)
        With gr_Documentos
            ' The documents table names its key column RegId, while the other two tables use
            ' Reg_id and Reg_Id. Each name must match its own table exactly.
            .DataSource = oProc.PedDocumentos_ler()
            .TableDescriptor.VisibleColumns.Remove("RegId")
            .TableDescriptor.VisibleColumns.Remove("NumeroProcesso")
            .TableDescriptor.VisibleColumns.Remove("Sector_Id")

            .TableDescriptor.Columns("Data Pedido").Width = 100
            DirectCast(.TableDescriptor.Columns("Data Pedido").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "dd-MM-yyyy"
            DirectCast(.TableDescriptor.Columns("Data Pedido").Appearance.AnyRecordFieldCell, GridStyleInfo).HorizontalAlignment = GridHorizontalAlignment.Center
            DirectCast(.TableDescriptor.Columns("Data Pedido").Appearance.AnyRecordFieldCell, GridStyleInfo).VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns("Documento").Width = 100

            .TableDescriptor.Columns("Observações").Width = 410

            .TableDescriptor.Columns("Data Entrega").Width = 100
            DirectCast(.TableDescriptor.Columns("Data Entrega").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "dd-MM-yyyy"
            DirectCast(.TableDescriptor.Columns("Data Entrega").Appearance.AnyRecordFieldCell, GridStyleInfo).HorizontalAlignment = GridHorizontalAlignment.Center
            DirectCast(.TableDescriptor.Columns("Data Entrega").Appearance.AnyRecordFieldCell, GridStyleInfo).VerticalAlignment = GridVerticalAlignment.Middle

        End With
        Call FormataGrelha(gr_Custos, True, True, True)
        With gr_Custos
            .DataSource = oProc.Custos_Ler()
            .TableDescriptor.VisibleColumns.Remove("Reg_Id")
            .TableDescriptor.VisibleColumns.Remove("Processo")
            .TableDescriptor.VisibleColumns.Remove("Sector_Id")
            ' The costs grid also hides Sentido. Custos_Carregar reads its 'C' movement
            ' separately.
            .TableDescriptor.VisibleColumns.Remove("Sentido")

            .TableDescriptor.Columns("Data").Width = 100
            DirectCast(.TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "dd-MM-yyyy"
            DirectCast(.TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell, GridStyleInfo).HorizontalAlignment = GridHorizontalAlignment.Center
            DirectCast(.TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell, GridStyleInfo).VerticalAlignment = GridVerticalAlignment.Middle

            .TableDescriptor.Columns("Documento").Width = 100

            ' Configura Coluna Documento
            .TableDescriptor.Columns("Documento").Appearance.AnyRecordFieldCell.CellType = GridCellTypeName.ComboBox
            ' Unlike the other combos, this column uses a fixed list of texts rather than a bound
            ' table. The cell therefore stores the chosen text itself.
            Dim oLista As New Specialized.StringCollection From {"Transferência", "Cheque", "Déb. Conta", "Créd. Conta"}
            DirectCast(.TableDescriptor.Columns("Documento").Appearance.AnyRecordFieldCell, GridStyleInfo).ChoiceList = oLista

            .TableDescriptor.Columns("NumDoc").Width = 100

            .TableDescriptor.Columns("Descrição").Width = 280

            .TableDescriptor.Columns("Valor").Width = 90
            DirectCast(.TableDescriptor.Columns("Valor").Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###,###.##"


        End With

    End Sub
    ''' <summary>
    ''' Opens the agent picker. A non-empty result is written into tb_Angariador, and then a Tab
    ''' moves focus on so the box's leave handling runs with the new value.
    ''' </summary>
    Sub lista_Angariador()
        Dim oLista As New Cl_Listas
        Dim sTmp As String

        sTmp = oLista.Angariadores
        ' The string comparison treats both Nothing and "" as not greater than "". A cancelled
        ' picker therefore only returns focus to the box and leaves its text untouched.
        If sTmp > "" Then
            tb_Angariador.Text = sTmp.ToString
            tb_Angariador.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Angariador.Select()
        End If

    End Sub
    Sub Lista_Comercial()
        Dim oLista As New Cl_Listas
        Dim sTmp As String


        ' Follows the same pick, fill and Tab pattern as lista_Angariador, using the Comerciais
        ' list.
        sTmp = oLista.Comerciais(True)

        If sTmp > "" Then
            tb_Comercial.Text = sTmp.ToString
            tb_Comercial.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Comercial.Select()
        End If
    End Sub
    Sub Lista_Marcas()
        Dim oLista As New Cl_Listas
        Dim sTmp As String

        ' Follows the same pick, fill and Tab pattern, using the brand list.
        sTmp = oLista.Marcas
        If sTmp > "" Then
            tb_Marca.Text = sTmp.ToString
            tb_Marca.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Marca.Select()
        End If

    End Sub
    Sub Lista_Modelos()
        Dim oLista As New Cl_Listas
        Dim sTmp As String

        ' The model list is filtered by the brand currently typed in tb_Marca. The brand should
        ' therefore be chosen first; an empty brand passes "" to Modelos.
        sTmp = oLista.Modelos(tb_Marca.Text.ToString)
        If sTmp > "" Then
            tb_Modelo.Text = sTmp.ToString
            tb_Modelo.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Modelo.Select()
        End If

    End Sub
    ''' <summary>
    ''' Mostra a proposta indicada
    ''' </summary>
    Public Sub MostraProposta(iProposta As Integer, sSector As String)

        ' The form is shown first because Select and SelectNextControl only move focus to controls
        ' on a visible form.
        Me.Show()
        ' The callers pass the sector's name, as shown in cb_Setor.
        If cb_Setor.FindStringExact(sSector) >= 0 Then cb_Setor.SelectedIndex = cb_Setor.FindStringExact(sSector)
        ' The sector is set before the number, so the right sector is already selected when the
        ' number box is left and processed.
        tb_numero.Text = iProposta.ToString
        tb_numero.Select()
        ' The Tab leaves tb_numero, raising its Leave and Validating events with the new number.
        ' It is made here: Mono's SendKeys fails (InvalidCastException) while an MDI window is active.
        Me.SelectNextControl(tb_numero, True, True, True, True)

    End Sub
    ''' <summary>
    ''' Switches between the two screen layouts. Pessoal hides the vehicle fields and the vehicle
    ''' tab and shows the service, IVA and total boxes that CalcularCustosPes fills. Any other value
    ''' shows the vehicle fields and hides those cost boxes. Both branches set every control listed,
    ''' so switching back and forth leaves no control in the wrong state.
    ''' </summary>
    Private Sub ActivaTipoCreditoEcran()

        Select Case FichaTipoCredito

            Case myTipoCredito.Pessoal
                lb_Marca.Visible = False
                lb_modelo.Visible = False
                lb_matricula.Visible = False
                lb_ValorPvp.Visible = False
                lb_ano.Visible = False
                lb_EntradaInicial.Visible = False

                tb_Marca.Visible = False
                tb_Modelo.Visible = False
                mtb_Matricula.Visible = False
                tb_ValorPvp.Visible = False
                tb_ano.Visible = False
                tb_EntradaInicial.Visible = False

                ctb_Servico.Visible = True
                ctb_Iva.Visible = True
                ctb_vTotal.Visible = True
                lb_vIva.Visible = True
                lb_vServico.Visible = True
                lb_vTotal.Visible = True

                tab_Viatura.TabVisible = False
            Case Else

                lb_Marca.Visible = True
                lb_modelo.Visible = True
                lb_matricula.Visible = True
                lb_ValorPvp.Visible = True
                lb_ano.Visible = True
                lb_EntradaInicial.Visible = True

                tb_Marca.Visible = True
                tb_Modelo.Visible = True
                mtb_Matricula.Visible = True
                tb_ValorPvp.Visible = True
                tb_ano.Visible = True
                tb_EntradaInicial.Visible = True

                ctb_Servico.Visible = False
                ctb_Iva.Visible = False
                ctb_vTotal.Visible = False
                lb_vIva.Visible = False
                lb_vServico.Visible = False
                lb_vTotal.Visible = False

                tab_Viatura.TabVisible = True
        End Select

    End Sub
    Private Sub ApagarProposta()

        ' DefaultButton2 makes No the default answer, so pressing Enter does not annul the
        ' proposal.
        If MsgBox("Confirma a anulação da proposta  ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Apagar Proposta") = vbYes Then

            Call oProc.Anular()
            ' The annulled state is set before PodeGravar, so that call runs with it. Its result
            ' is not checked here, and the screen is cleared after a confirmed annulment either
            ' way.
            myEstado = cl_Processo.sitProc.Processo_anulado
            Call PodeGravar()

            LimpaEcran()
        End If

    End Sub
    ''' <summary>
    ''' iTmp is the financing request id passed to PedidosFinanciamento_Existe. When that id returns
    ''' a row, only the first row fills the approval panel, and tb_PedidoAprovado is locked so the
    ''' id can be changed only through bt_PedidoAprovado. When it returns no rows, only the desc_
    ''' labels are cleared; gb_Aprovacao, tb_PedidoAprovado and dt_DataFimProcesso keep their
    ''' current state.
    ''' </summary>
    Private Sub Aprovacao_PreencheCampos(iTmp As Integer)

        Dim iCodigoAprovacao As String = String.Empty
        Dim sDataAprovacao As String = String.Empty
        Dim sFIanceira As String = String.Empty
        Dim sTipoFinanciamento As String = String.Empty
        Dim sValorCreditoAprovado As String = String.Empty
        Dim sEntradaAprovada As String = String.Empty
        Dim sNumeroMesesAprovados As String = String.Empty
        Dim sTabela As String = String.Empty
        Dim sMensalidadeAprovada As String = String.Empty

        Dim dtAprovacao As DataTable

        ' Existe Aprovação lançada para esta ficha de processo
        dtAprovacao = oProc.PedidosFinanciamento_Existe(iTmp)

        If dtAprovacao.Rows.Count > 0 Then
            tb_PedidoAprovado.Text = iTmp
            tb_PedidoAprovado.Enabled = False
            gb_Aprovacao.Visible = True
            ' The process end date is the approval date plus the approved months plus one more
            ' month: approval on day 15 with 36 months ends on day 15, 37 months later. DateAdd
            ' clamps to the last valid day, so a 31st can end on the 30th or on the 28th/29th. The
            ' dtRecMapa handlers use the same rule, so change all three together. The date is read
            ' back in the "dd/MM/yyyy" form PedidosFinanciamento_Existe writes it in.
            dt_DataFimProcesso.Value = DateAdd("M", TransformaEmInteiro(dtAprovacao.Rows(0).Item("sMeses")) + 1, Date.ParseExact(dtAprovacao.Rows(0).Item("sDataAprovacao"), "dd/MM/yyyy", Nothing))
            ' Only this field goes through TransformaEmString. The fields below are assigned
            ' directly, so they must not be DBNull, because converting DBNull to String throws.
            desc_financeira.Text = TransformaEmString(dtAprovacao.Rows(0).Item("sFInanceira"))
            desc_TipoFinanciamento.Text = dtAprovacao.Rows(0).Item("sTipoFinanciamento")
            desc_ValorCreditoAprovado.Text = dtAprovacao.Rows(0).Item("sValorFinanciado")
            desc_EntradaAprovada.Text = dtAprovacao.Rows(0).Item("sEntrada")
            desc_NumeroMesesAprovados.Text = dtAprovacao.Rows(0).Item("sMeses")
            desc_tabela.Text = dtAprovacao.Rows(0).Item("sTabela")
            desc_MensalidadeAprovada.Text = dtAprovacao.Rows(0).Item("sMensalidade")
            desc_PedidoAprovado.Text = dtAprovacao.Rows(0).Item("sCodigoFinanceira")
            desc_DataAprovacao.Text = dtAprovacao.Rows(0).Item("sDataAprovacao")
        Else
            desc_DataAprovacao.Text = ""
            desc_financeira.Text = ""
            desc_TipoFinanciamento.Text = ""
            desc_ValorCreditoAprovado.Text = ""
            desc_EntradaAprovada.Text = ""
            desc_NumeroMesesAprovados.Text = ""
            desc_tabela.Text = ""
            desc_MensalidadeAprovada.Text = ""
            desc_PedidoAprovado.Text = ""
        End If

        ' Repaints the form at once so the newly filled panel appears without waiting for the
        ' message loop.
        Me.Refresh()

    End Sub
    Private Sub bt_Angariador_Click(sender As Object, e As EventArgs) Handles bt_Angariador.Click

        lista_Angariador()

    End Sub
    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista_Processos.Click

        Dim sTmp As String = String.Empty

        ' Uses the form-level oLista, filtered by the id of the selected sector. The chosen number
        ' is then entered with the same fill and Tab pattern as the other pickers.
        sTmp = oLista.ProcessosSector(TransformaEmInteiro(cb_Setor.SelectedValue))
        If sTmp > "" Then
            tb_numero.Text = sTmp.ToString
            tb_numero.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_numero.Select()
        End If

    End Sub
    Private Sub bt_Lista_Comercial_Click(sender As Object, e As EventArgs) Handles bt_Lista_Comercial.Click

        Lista_Comercial()

    End Sub
    Private Sub bt_Marcas_Click(sender As Object, e As EventArgs) Handles bt_Marcas.Click

        Lista_Marcas()

    End Sub
    ''' <summary>
    ''' Lets the user pick an approved financing request for this process. The chosen Reg_id is
    ''' placed in tb_PedidoAprovado and processed by tabbing out of the box.
    ''' </summary>
    Private Sub bt_PedidoAprovado_Click(sender As Object, e As EventArgs) Handles bt_PedidoAprovado.Click

        Dim oLista As New Lista
        Dim oDados As DataTable
        Dim oReg As Record
        Dim dProcesso As Double = 0

        oDados = oProc.dtListaPedidosAprovadosPorProcesso

        oLista.Titulo = "Lista de Aprovações"
        oLista.LarguraDaJanela = 1650
        oLista.Lista_Prepara(oDados)
        oLista.Grelha.TableDescriptor.VisibleColumns.Remove("Reg_id")

        ' These columns are addressed by their position in TableDescriptor.Columns, which still
        ' includes the hidden Reg_id. Hiding Reg_id does not shift the indexes, but a change in
        ' the column order of dtListaPedidosAprovadosPorProcesso would format the wrong columns.
        oLista.Grelha.TableDescriptor.Columns(1).Width = 200
        oLista.Grelha.TableDescriptor.Columns(2).Width = 200
        oLista.Grelha.TableDescriptor.Columns(3).Width = 50
        DirectCast(oLista.Grelha.TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell, GridStyleInfo).HorizontalAlignment = GridHorizontalAlignment.Center
        DirectCast(oLista.Grelha.TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "dd-MM-yyyy"
        oLista.Grelha.TableDescriptor.Columns(4).Width = 100
        DirectCast(oLista.Grelha.TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell, GridStyleInfo).HorizontalAlignment = GridHorizontalAlignment.Center
        DirectCast(oLista.Grelha.TableDescriptor.Columns(5).Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###,###.##"
        oLista.Grelha.TableDescriptor.Columns(5).Width = 100
        DirectCast(oLista.Grelha.TableDescriptor.Columns(6).Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###,###.##"
        oLista.Grelha.TableDescriptor.Columns(6).Width = 100
        DirectCast(oLista.Grelha.TableDescriptor.Columns(7).Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###"
        oLista.Grelha.TableDescriptor.Columns(7).Width = 50
        DirectCast(oLista.Grelha.TableDescriptor.Columns(7).Appearance.AnyRecordFieldCell, GridStyleInfo).HorizontalAlignment = GridHorizontalAlignment.Center
        DirectCast(oLista.Grelha.TableDescriptor.Columns(8).Appearance.AnyRecordFieldCell, GridStyleInfo).Format = "###,###.##"
        oLista.Grelha.TableDescriptor.Columns(8).Width = 100
        ' If no usable record comes back, or reading Reg_id fails for any other reason, the empty
        ' Catch ends the handler without touching tb_PedidoAprovado.
        oReg = oLista.Lista_Mostra
        Try
            ' The Reg_id text is converted implicitly to Double. An id of zero or below is
            ' ignored.
            dProcesso = oReg.GetValue("Reg_id").ToString
            If dProcesso > 0 Then
                With tb_PedidoAprovado
                    .Text = dProcesso

                    MsgBox("Caso proceda a alteração do pedido de financiamento deve " & vbCrLf & _
                           "também proceder a alteração do número de processo " & vbCrLf & _
                           "da financeira", MsgBoxStyle.Information, "Alteração de Financiamento")

                    ' Select needs the box enabled, so it is enabled only around the focus and
                    ' Tab. It is then disabled again, the same state Aprovacao_PreencheCampos
                    ' leaves it in.
                    .Enabled = True
                    .Select()
                    SendKeys.Send("{TAB}")
                    .Enabled = False
                End With
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The form button and the toolbar button share this handler.
    ''' </summary>
    Private Sub btAnular_Click(sender As Object, e As EventArgs) Handles btAnular.Click, ToolBar_Anular1.Click

        ' With no proposal on screen, oProc and dtProc still hold the last one loaded.
        If TransformaEmInteiro(tb_numero.Text) = 0 Then Exit Sub
        ApagarProposta()

    End Sub
    Private Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click

        LimpaEcran()

    End Sub
    Private Sub BtConfirmar_Click(sender As Object, e As EventArgs) Handles BtConfirmar.Click

        ' With no proposal on screen, dtProc still holds the last one loaded.
        If TransformaEmInteiro(tb_numero.Text) = 0 Then Exit Sub
        ' The screen is cleared only when PodeGravar returns True. On False, the entered data
        ' stays on screen for correction.
        If PodeGravar() Then
            LimpaEcran()
        End If

    End Sub
    Private Sub btListaAgente_Click(sender As Object, e As EventArgs) Handles bt_Lista_Agente.Click

        Lista_Agente()

    End Sub
    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click

        ' The flag is set before Close, so it is already True when the form's closing events run.
        myQueroSair = True
        Me.Close()

    End Sub
    Private Sub bt_Lista_Titular1_Click(sender As Object, e As EventArgs) Handles bt_Lista_Titular1.Click

        ' The picker slot numbers follow the buttons: 1 to 3 for the three titular buttons and 4
        ' and 5 for the two fiador buttons.
        lista_preponente(1)

    End Sub
    Private Sub bt_Modelos_Click(sender As Object, e As EventArgs) Handles bt_Modelos.Click

        Lista_Modelos()

    End Sub
    Private Sub bt_Lista_Titular2_Click(sender As Object, e As EventArgs) Handles bt_Lista_Titular2.Click

        lista_preponente(2)

    End Sub
    Private Sub bt_Lista_Titular3_Click(sender As Object, e As EventArgs) Handles bt_Lista_Titular3.Click

        lista_preponente(3)

    End Sub
    Private Sub bt_Lista_Fiador1_Click(sender As Object, e As EventArgs) Handles bt_Lista_Fiador1.Click

        lista_preponente(4)

    End Sub
    Private Sub bt_Lista_Fiador2_Click(sender As Object, e As EventArgs) Handles bt_Lista_Fiador2.Click

        lista_preponente(5)

    End Sub
    ''' <summary>
    ''' Reads the processing expenses for the credit amount and fills the personal-credit cost
    ''' boxes. It returns False and zeros the boxes when Despesas_get finds no row. For example,
    ''' Despesas 150 and txIva 0.2 give IVA 30 and a total of 180.
    ''' </summary>
    Private Function CalcularCustosPes() As Boolean

        Dim dDespesas As DataTable
        Dim dProposta As Double
        dProposta = TransformaEmDouble(tb_valorCredito.DecimalValue)

        ' Despesas de processamento
        dDespesas = oProc.Despesas_get(dProposta)
        If dDespesas.Rows.Count > 0 Then
            ctb_Servico.DecimalValue = dDespesas.Rows(0).Item("Despesas")
            ' txIva multiplies the amount directly, so it is a fraction. Math.Round uses banker's
            ' rounding by default, so an IVA of exactly 10.125 becomes 10.12.
            ctb_Iva.DecimalValue = Math.Round(dDespesas.Rows(0).Item("Despesas") * dDespesas.Rows(0).Item("txIva"), 2)
            ' The total is built from the already rounded box values, so it always equals the two
            ' amounts as shown.
            ctb_vTotal.DecimalValue = Math.Round(TransformaEmDouble(ctb_Servico.DecimalValue) + TransformaEmDouble(ctb_Iva.DecimalValue), 2)
            Return True
        Else
            ctb_Servico.DecimalValue = 0
            ctb_Iva.DecimalValue = 0
            ctb_vTotal.DecimalValue = 0
            Return False
        End If

    End Function
    Private Sub cb_Processo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_Processo.SelectedIndexChanged

        Dim oCl As cl_TipoProcesso
        Dim iRet As cl_TipoProcesso.TipoDeCredito
        Dim iTipoProc As String

        oCl = New cl_TipoProcesso

        ' LimpaEcran binds the list again, which raises this event before a value is chosen.
        If cb_Processo.SelectedValue Is Nothing Then Exit Sub
        iTipoProc = cb_Processo.SelectedValue.ToString
        ' Only CreditoAuto gives the vehicle layout. Every other process type, including one
        ' QualTipoCredito does not recognise, falls to Pessoal.
        iRet = oCl.QualTipoCredito(iTipoProc)

        If iRet = cl_TipoProcesso.TipoDeCredito.CreditoAuto Then
            FichaTipoCredito = myTipoCredito.Normal
        Else
            FichaTipoCredito = myTipoCredito.Pessoal
        End If

        ' This must follow the assignment above, because ActivaTipoCreditoEcran reads
        ' FichaTipoCredito.
        ActivaTipoCreditoEcran()

    End Sub
    ''' <summary>
    ''' Reads the payment received (the 'C' movement) into dtProveito, which EscreverCustos writes,
    ''' and shows it in PainelPagamento. The costs grid is bound by CarregaGrelhas.
    ''' </summary>
    Private Sub Custos_Carregar()

        dtProveito = oProc.Custos_Proveitos_Ler()
        ' Only the first row is shown. With no row, the panel is reset to today's date, the first
        ' document type, an empty number and 0.
        If dtProveito.Rows.Count > 0 Then
            With dtProveito.Rows(0)
                dt_RecepcaoPagamento.Value = TransformaEmdata(.Item("Data"))
                ' FindStringExact returns -1 when the stored text is not in the list, and setting
                ' SelectedIndex to -1 leaves no document type selected.
                cb_TipoDoc.SelectedIndex = cb_TipoDoc.FindStringExact(TransformaEmString(.Item("Documento")))
                Tb_NumeroDocumento.Text = TransformaEmString(.Item("NumDoc"))
                tbcu_ValorRecebido.DecimalValue = TransformaEmDouble(.Item("Valor"))
            End With
        Else
            dt_RecepcaoPagamento.Value = Date.Now
            cb_TipoDoc.SelectedIndex = 0
            Tb_NumeroDocumento.Text = ""
            tbcu_ValorRecebido.DecimalValue = 0
        End If

    End Sub
    Private Sub Custos_Gravar()


    End Sub
    Private Sub desc_DataAprovacao_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Recomputes the end date from dtRecMapa instead of the approval date, using the same approved
    ''' months plus one rule. For example, 10 March with 24 approved months gives 10 April two years
    ''' later.
    ''' </summary>
    Private Sub dtRecMapa_LostFocus(sender As Object, e As EventArgs) Handles dtRecMapa.LostFocus

        Try
            dt_DataFimProcesso.Value = DateAdd("M", TransformaEmInteiro(desc_NumeroMesesAprovados.Text.ToString) + 1, dtRecMapa.Value)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Repeats the LostFocus calculation when validation runs. In both handlers, a failed
    ''' calculation leaves dt_DataFimProcesso unchanged.
    ''' </summary>
    Private Sub dtRecMapa_Validating(sender As Syncfusion.WinForms.Input.SfDateTimeEdit, e As ValidatingEventArgs) Handles dtRecMapa.Validating

        Try
            dt_DataFimProcesso.Value = DateAdd("M", TransformaEmInteiro(desc_NumeroMesesAprovados.Text.ToString) + 1, dtRecMapa.Value)
        Catch ex As Exception

        End Try

    End Sub

End Class
