Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports Geral
Imports Syncfusion.Grouping
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping
Partial Public Class frmProcesso
    Inherits Syncfusion.Windows.Forms.Tools.RibbonForm

    ''' <summary>
    ''' Recomputes the toolbar, the approval panel and some tabs from myEstado. Every
    ''' state-dependent button is hidden first, so each Case only lists what that stage shows. Label
    ''' colours and tab visibility are not part of that reset, so any Case that depends on them sets
    ''' them itself.
    ''' </summary>
    Public Sub ActivaToolbar()
        Toolbar_Novo.Enabled = True
        ToolBar_PedirFinanciamento.Visible = False
        ToolBar_PedirDocumentacao.Visible = False
        ToolBar_ApCondicional.Visible = False
        ToolBar_Aprovar.Visible = False
        ToolBar_Suspender.Visible = False
        ToolBar_Assinar.Visible = False
        ToolBar_EnvioFinanceira1.Visible = False
        Toolbar_RecProcesso1.Visible = False
        ToolBar_Concluir1.Visible = False
        ToolBar_Recusar1.Visible = False
        ToolBar_Anular1.Visible = False
        ToolBar_Custos1.Visible = False
        ToolBar_Suspender.Visible = False
        ToolBar_Desistir.Visible = False
        ToolBar_LiquidarAntecipadamente.Visible = False
        ts_Liquidar.Visible = False
        gb_ProcessoResusado.Visible = False
        ' A concluded proposal (100) locks these; the next one shown in this window gets them back.
        gb_ProcessoResusado.Enabled = True
        gr_Pedidos.TableModel.ReadOnly = False
        Me.ToolResumoFinanceiro.Visible = False
        ' Each Case is a stage of cl_Processo.sitProc, or -1 when no proposal is loaded. Stages with
        ' no Case keep only the hidden defaults from the reset above.
        Select Case myEstado
            'processo criado sem pedidos
            Case -1, cl_Processo.sitProc.pCriacao
                Toolbar_Novo.Enabled = True
                'Envio dos pedidos de financiamento
            Case cl_Processo.sitProc.Aberto
                Toolbar_Novo.Enabled = False
                ToolBar_PedirFinanciamento.Visible = True
                ToolBar_PedirDocumentacao.Visible = True
                ToolBar_Recusar1.Visible = True
                ToolBar_Desistir.Visible = True
                ToolBar_Anular1.Visible = True
                ToolBar_Custos1.Visible = True
                ToolBar_Suspender.Visible = True
                'Pedido de elementos
            Case cl_Processo.sitProc.Envio_de_pedidos
                Toolbar_Novo.Enabled = False
                ToolBar_PedirDocumentacao.Visible = True
                ToolBar_ApCondicional.Visible = True
                ToolBar_Aprovar.Visible = True
                ToolBar_Recusar1.Visible = True
                ToolBar_Desistir.Visible = True
                ToolBar_Anular1.Visible = True
                ToolBar_Custos1.Visible = True
                ToolBar_Suspender.Visible = True
                'Aprovação condicional
            Case cl_Processo.sitProc.Pedido_de_elementos
                ToolBar_ApCondicional.Visible = True
                ToolBar_Aprovar.Visible = True
                ToolBar_Recusar1.Visible = True
                ToolBar_Desistir.Visible = True
                ToolBar_Anular1.Visible = True
                ToolBar_Custos1.Visible = True
                ToolBar_Suspender.Visible = True
                'Processo aprovado
            Case cl_Processo.sitProc.Aprovação_condicional
                Toolbar_Novo.Enabled = False
                ToolBar_PedirDocumentacao.Visible = False
                ToolBar_Aprovar.Visible = True
                ToolBar_Recusar1.Visible = True
                ToolBar_Desistir.Visible = True
                ToolBar_Anular1.Visible = True
                ToolBar_Custos1.Visible = True
                ToolBar_Suspender.Visible = True
                gb_ProcessoResusado.Visible = False
                gb_Aprovacao.Visible = True
                ' In this stage the approval fields are shown in red. Stages 50 and 70 set them
                ' back to black, because the reset at the top never touches colours.
                lb_PedidoAprovado.ForeColor = Color.Red
                lb_CondicaoAprovacao.ForeColor = Color.Red
                lb_DataAprovacao.ForeColor = Color.Red
                lb_TipoFinanciamento.ForeColor = Color.Red
                lb_ValorCreditoAprovado.ForeColor = Color.Red
                lb_EntradaAprovada.ForeColor = Color.Red
                lb_NumeroMesesAprovados.ForeColor = Color.Red
                lb_MensalidadeAprovada.ForeColor = Color.Red
                lb_Financeira.ForeColor = Color.Red
                lb_Tabela.ForeColor = Color.Red
                lb_ValorPvpAprovado.ForeColor = Color.Red
                lb_NumeroProcessoFinanceira.ForeColor = Color.Red
                lb_DataFimProcesso.ForeColor = Color.Red

                'processo Assinado
            Case cl_Processo.sitProc.Aprovado

                Toolbar_Novo.Enabled = False
                ToolBar_PedirDocumentacao.Visible = False
                ToolBar_Assinar.Visible = True
                ToolBar_Recusar1.Visible = True
                ToolBar_Desistir.Visible = True
                ToolBar_Anular1.Visible = True
                ToolBar_Custos1.Visible = True
                ToolBar_Suspender.Visible = True
                gb_ProcessoResusado.Visible = False
                gb_Aprovacao.Visible = True
                lb_PedidoAprovado.ForeColor = Color.Black
                lb_CondicaoAprovacao.ForeColor = Color.Black
                lb_DataAprovacao.ForeColor = Color.Black
                lb_TipoFinanciamento.ForeColor = Color.Black
                lb_ValorCreditoAprovado.ForeColor = Color.Black
                lb_EntradaAprovada.ForeColor = Color.Black
                lb_NumeroMesesAprovados.ForeColor = Color.Black
                lb_MensalidadeAprovada.ForeColor = Color.Black
                lb_Financeira.ForeColor = Color.Black
                lb_Tabela.ForeColor = Color.Black
                lb_ValorPvpAprovado.ForeColor = Color.Black
                lb_NumeroProcessoFinanceira.ForeColor = Color.Black
                lb_DataFimProcesso.ForeColor = Color.Black

                'Processo enviado a financeira
            Case cl_Processo.sitProc.Envio_de_contracto_para_assinatura
                Toolbar_Novo.Enabled = False
                ToolBar_PedirDocumentacao.Visible = False
                ToolBar_EnvioFinanceira1.Visible = True
                Toolbar_RecProcesso1.Visible = False
                ToolBar_Recusar1.Visible = True
                ToolBar_Desistir.Visible = True
                ToolBar_Anular1.Visible = True
                ToolBar_Custos1.Visible = True
                ToolBar_Suspender.Visible = True
                gb_ProcessoResusado.Visible = False
                gb_Aprovacao.Visible = True
                lb_PedidoAprovado.ForeColor = Color.Black
                lb_CondicaoAprovacao.ForeColor = Color.Black
                lb_DataAprovacao.ForeColor = Color.Black
                lb_TipoFinanciamento.ForeColor = Color.Black
                lb_ValorCreditoAprovado.ForeColor = Color.Black
                lb_EntradaAprovada.ForeColor = Color.Black
                lb_NumeroMesesAprovados.ForeColor = Color.Black
                lb_MensalidadeAprovada.ForeColor = Color.Black
                lb_Financeira.ForeColor = Color.Black
                lb_Tabela.ForeColor = Color.Black
                lb_ValorPvpAprovado.ForeColor = Color.Black
                lb_NumeroProcessoFinanceira.ForeColor = Color.Black
                lb_DataFimProcesso.ForeColor = Color.Black

            Case cl_Processo.sitProc.Envio_Do_processo_a_financeira
                ' Early settlement is offered only when the same holders in the same sector
                ' already have financed proposals.
                If (oProc.ExistemPropostasFinanciadas(tb_Titular_1.Text.ToString, tb_Titular_2.Text.ToString, tb_Titular_3.Text.ToString, TransformaEmInteiro(cb_Setor.SelectedValue)) > 0) Then
                    ts_Liquidar.Visible = True
                Else
                    ts_Liquidar.Visible = False
                End If
                Toolbar_Novo.Enabled = False
                ToolBar_PedirDocumentacao.Visible = False
                Toolbar_RecProcesso1.Visible = True
                ToolBar_Recusar1.Visible = True
                ToolBar_Desistir.Visible = True
                ToolBar_Anular1.Visible = True
                ToolBar_Custos1.Visible = True


                'Processo concluido
            Case cl_Processo.sitProc.Recepção_Do_pagamento

                Toolbar_Novo.Enabled = False
                ToolBar_PedirDocumentacao.Visible = False
                ToolBar_Concluir1.Visible = True
                ToolBar_Recusar1.Visible = True
                ToolBar_Desistir.Visible = True
                ToolBar_Anular1.Visible = True
                ToolBar_Custos1.Visible = False
                TabPage_Custos.TabVisible = True
                TabPage_Documentos.TabVisible = True

            Case cl_Processo.sitProc.Processo_concluido
                gb_ProcessoResusado.Visible = False

                gr_Pedidos.TableModel.ReadOnly = True
                gb_ProcessoResusado.Enabled = False
                TabPage_Custos.TabVisible = True
                TabPage_Documentos.TabVisible = True
                ToolBar_PedirDocumentacao.Visible = False
                ToolBar_Custos1.Visible = False
                lb_DataFimProcesso.Visible = True
                dt_DataFimProcesso.Visible = True
                ' This overwrites the status text that ActualizaEstados has just set. It works
                ' only because ActualizaEstados calls this method after setting lb_Estado.
                If oProc.JaFoiLiquidado Then
                    lb_Estado.Text = "Liquidado Antecipadamente"
                    ToolBar_LiquidarAntecipadamente.Visible = False
                Else
                    ' Early settlement is offered only while the credit end date is still in the
                    ' future. A credit ending today hides the button.
                    If oProc.DataTerminoCredito > Now.Date Then
                        ToolBar_LiquidarAntecipadamente.Visible = True
                    End If
                End If
                ' The financial summary is shown only to users whose level is above 0.
                If mySession.User_Nivel > 0 Then
                    ToolResumoFinanceiro.Visible = True
                Else
                    ToolResumoFinanceiro.Visible = False
                End If

                'processo recusado
            Case cl_Processo.sitProc.Processo_recusado
                Toolbar_Novo.Enabled = False
                ToolBar_Anular1.Visible = True
                gb_ProcessoResusado.Visible = True
                ' A refused case hides these tabs. Only ActualizaEstados or stages 90 and 100 show
                ' them again.
                TabPage_Custos.TabVisible = False
                TabPage_Documentos.TabVisible = False
                TabPage_Financiamento.TabVisible = False

            Case cl_Processo.sitProc.Processo_anulado
                TabPage_Custos.TabVisible = False
                TabPage_Documentos.TabVisible = False
                TabPage_Financiamento.TabVisible = False


            Case cl_Processo.sitProc.Desistencia_do_cliente
                ToolBar_Anular1.Visible = True


        End Select
        ' This runs after the Select, so it decides the final visibility of New and Attach in
        ' every stage. A case number of 0 shows New and hides Attach.
        If TransformaEmInteiro(tb_numero.Text) = 0 Then
            stb_Anexar.Visible = False
            Toolbar_Novo.Visible = True
        Else
            stb_Anexar.Visible = True
            Toolbar_Novo.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Sets the status text and shows the tabs for the current stage, then rebuilds the toolbar.
    ''' Tabs are only ever shown here, never hidden. States with no Case leave lb_Estado unchanged.
    ''' </summary>
    Public Sub ActualizaEstados()

        Select Case myEstado
            Case cl_Processo.sitProc.pCriacao
                lb_Estado.Text = "Processo em criação"

            Case cl_Processo.sitProc.Aberto
                lb_Estado.Text = "Processo aberto"

            Case cl_Processo.sitProc.Envio_de_pedidos
                lb_Estado.Text = "Pedido em análise"
                TabPage_Financiamento.TabVisible = True
            Case cl_Processo.sitProc.Pedido_de_elementos
                lb_Estado.Text = "Pedido de documentos"
                TabPage_Financiamento.TabVisible = True
                TabPage_Documentos.TabVisible = True
            Case cl_Processo.sitProc.Aprovação_condicional
                lb_Estado.Text = "Aprovado condicionalmente"
                TabPage_Financiamento.TabVisible = True
                TabPage_Documentos.TabVisible = True
            Case cl_Processo.sitProc.Aprovado
                lb_Estado.Text = "Processo aprovado"
                TabPage_Financiamento.TabVisible = True
                TabPage_Documentos.TabVisible = True
            Case cl_Processo.sitProc.Suspenso
                lb_Estado.Text = "Processo suspenso"
            Case cl_Processo.sitProc.Envio_de_contracto_para_assinatura
                TabPage_Financiamento.TabVisible = True
                TabPage_Documentos.TabVisible = True
                lb_Estado.Text = "Envio de contrato para assinatura"
            Case cl_Processo.sitProc.Envio_Do_processo_a_financeira
                TabPage_Financiamento.TabVisible = True
                TabPage_Documentos.TabVisible = True
                lb_Estado.Text = "Foi enviado para a financeira"
            Case cl_Processo.sitProc.Recepção_Do_pagamento
                TabPage_Financiamento.TabVisible = True
                TabPage_Documentos.TabVisible = True
                lb_Estado.Text = "Pagamento recepcionado"
            Case cl_Processo.sitProc.Processo_concluido
                TabPage_Financiamento.TabVisible = True
                TabPage_Documentos.TabVisible = True
                lb_Estado.Text = "Processo Financiado"
                gb_Aprovacao.Visible = True
                gb_Aprovacao.Enabled = False
            Case cl_Processo.sitProc.Processo_recusado
                lb_Estado.Text = "Processo recusado"
            Case cl_Processo.sitProc.Processo_anulado
                lb_Estado.Text = "Processo anulado"
            Case cl_Processo.sitProc.Desistencia_do_cliente
                lb_Estado.Text = "Desistência do titular"
        End Select
        ' Must stay last: ActivaToolbar can override lb_Estado for a liquidated case.
        ActivaToolbar()
    End Sub


    ''' <summary>
    ''' iTipoAprovacao 0 approves with conditions, 1 approves fully. Returns False when PodeGravar
    ''' fails, when no approved request exists, or when the user closes the list without choosing.
    ''' </summary>
    Public Function AprovarProcesso(ByVal iTipoAprovacao As Integer) As Boolean
        Dim bPodeGravar As Boolean = False
        If PodeGravar() Then
            ' This is a text comparison, not a numeric one. A field that already holds a request
            ' id skips the list of approved requests.
            If tb_PedidoAprovado.Text.Trim > "0" Then
                bPodeGravar = True
            Else
                bPodeGravar = False
            End If
            If Not bPodeGravar Then
                ' Error 117 is shown and nothing changes when the case has no approved financing
                ' request.
                If oProc.PedidosdFinanciamento_Aprovados_Quantos(cb_Setor.SelectedValue, tb_numero.Text) = 0 Then
                    MostraErro(117, 2)
                    Return False
                End If

                Dim oLista As New Lista
                Dim tabela As DataTable
                tabela = oProc.PedidosFinanciamento_Aprovados(cb_Setor.SelectedValue, tb_numero.Text)
                oLista.Titulo = "Lista de financiamentos aprovados"
                oLista.LarguraDaJanela = 725
                oLista.Lista_Prepara(tabela)
                ' Id is removed only from the visible columns, so it can still be read from the
                ' chosen record below.
                oLista.Grelha.TableDescriptor.VisibleColumns.Remove("Id")
                oLista.Grelha.TableDescriptor.Columns(1).Width = 150
                oLista.Grelha.TableDescriptor.Columns(2).Width = 150
                oLista.Grelha.TableDescriptor.Columns(3).Width = 100
                ' Column 3 holds a date, and columns 4 and 5 hold amounts shown with two decimals,
                ' e.g. 12,500.00.
                oLista.Grelha.TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.Format = "dd-MM-yyyy"
                oLista.Grelha.TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Right
                oLista.Grelha.TableDescriptor.Columns(3).Appearance.AnyRecordFieldCell.VerticalAlignment = GridVerticalAlignment.Middle
                oLista.Grelha.TableDescriptor.Columns(4).Appearance.AnyRecordFieldCell.Format = "###,##0.00"
                oLista.Grelha.TableDescriptor.Columns(5).Appearance.AnyRecordFieldCell.Format = "###,##0.00"

                ' The returned record identifies the approved request the user picked.
                Dim oRecord As Record = oLista.Lista_Mostra()
                Dim iId As Integer
                Try
                    ' Closing the list without a choice makes GetValue fail. The Catch turns that
                    ' into 0, which ends the approval with False.
                    iId = oRecord.GetValue("Id").ToString
                Catch ex As Exception
                    iId = 0
                End Try
                If iId = 0 Then Return False

                Aprovacao_PreencheCampos(iId)

                Select Case iTipoAprovacao

                    Case 0 'Pedido aprovado condicionalmente

                        ' The state only moves forward. A case at stage 40 or below becomes
                        ' conditionally approved, and a later stage keeps its state.
                        If myEstado <= cl_Processo.sitProc.Aprovação_condicional Then
                            myEstado = cl_Processo.sitProc.Aprovação_condicional
                        End If


                    Case 1 'Pedido Aprovado

                        ' The same forward-only rule applies: stages up to 50 become approved, and
                        ' later ones are left as they are.
                        If myEstado <= cl_Processo.sitProc.Aprovado Then
                            myEstado = cl_Processo.sitProc.Aprovado
                        End If

                End Select

                ActualizaEstados()
                ActivaToolbar()

            End If
        Else
            Return False
        End If

        ' This Select runs both after a choice from the list and when a request was already filled
        ' in. That way the focus and field setup below always happen.
        Select Case iTipoAprovacao
            Case 0 'Pedido aprovado condicionalmente

                If myEstado <= cl_Processo.sitProc.Aprovação_condicional Then
                    myEstado = cl_Processo.sitProc.Aprovação_condicional
                End If

                ' A conditional approval needs its condition text, so the field is enabled and
                ' receives focus.
                tb_CondicaoAprovacao.Enabled = True
                tb_CondicaoAprovacao.Visible = True
                tb_CondicaoAprovacao.Select()


            Case 1 'Pedido Aprovado

                If myEstado <= cl_Processo.sitProc.Aprovado Then
                    myEstado = cl_Processo.sitProc.Aprovado
                End If

                ' Refills the approval fields from the request id already held in
                ' tb_PedidoAprovado.
                Aprovacao_PreencheCampos(TransformaEmInteiro(tb_PedidoAprovado.Text))

                lb_DataFimProcesso.Visible = True
                dt_DataFimProcesso.Visible = True

                ' A full approval carries no condition, so editing moves on to the agent
                ' commission.
                tb_CondicaoAprovacao.Enabled = False

                tb_ComissaoAgente.Select()

        End Select
        Return True
    End Function

#Region "Estados da proposta"

    ''' <summary>
    ''' Moves the proposal on screen to iEstado and shows its toolbar; PodeGravar stamps the date
    ''' and user of the new state when the proposal is saved.
    ''' </summary>
    Private Sub MudaEstado(ByVal iEstado As cl_Processo.sitProc, Optional ByVal oPagina As Syncfusion.Windows.Forms.Tools.TabPageAdv = Nothing)
        myEstado = iEstado
        ActualizaEstados()
        If oPagina IsNot Nothing Then TabControl.SelectedTab = oPagina
    End Sub

    Private Sub ToolBar_PedirFinanciamento_Click(sender As Object, e As EventArgs) Handles ToolBar_PedirFinanciamento.Click
        MudaEstado(cl_Processo.sitProc.Envio_de_pedidos, TabPage_Financiamento)
    End Sub

    Private Sub ToolBar_PedirDocumentacao_Click(sender As Object, e As EventArgs) Handles ToolBar_PedirDocumentacao.Click
        MudaEstado(cl_Processo.sitProc.Pedido_de_elementos, TabPage_Documentos)
    End Sub

    Private Sub ToolBar_ApCondicional_Click(sender As Object, e As EventArgs) Handles ToolBar_ApCondicional.Click
        TabControl.SelectedTab = Resumo
        AprovarProcesso(0)
    End Sub

    Private Sub ToolBar_Aprovar_Click(sender As Object, e As EventArgs) Handles ToolBar_Aprovar.Click
        TabControl.SelectedTab = Resumo
        AprovarProcesso(1)
    End Sub

    Private Sub ToolBar_Suspender_Click(sender As Object, e As EventArgs) Handles ToolBar_Suspender.Click
        MudaEstado(cl_Processo.sitProc.Suspenso)
    End Sub

    Private Sub ToolBar_Assinar_Click(sender As Object, e As EventArgs) Handles ToolBar_Assinar.Click
        ' The contracts are issued when the proposal is saved (PodeGravar).
        MudaEstado(cl_Processo.sitProc.Envio_de_contracto_para_assinatura)
    End Sub

    Private Sub ToolBar_EnvioFinanceira1_Click(sender As Object, e As EventArgs) Handles ToolBar_EnvioFinanceira1.Click
        MudaEstado(cl_Processo.sitProc.Envio_Do_processo_a_financeira)
    End Sub

    Private Sub Toolbar_RecProcesso1_Click(sender As Object, e As EventArgs) Handles Toolbar_RecProcesso1.Click
        ' The company commission is recorded when the proposal is saved (PodeGravar).
        MudaEstado(cl_Processo.sitProc.Recepção_Do_pagamento, TabPage_Custos)
    End Sub

    Private Sub ToolBar_Concluir1_Click(sender As Object, e As EventArgs) Handles ToolBar_Concluir1.Click
        MudaEstado(cl_Processo.sitProc.Processo_concluido)
    End Sub

    Private Sub ToolBar_Recusar1_Click(sender As Object, e As EventArgs) Handles ToolBar_Recusar1.Click
        tb_MotivoRecusa.Text = ""
        MudaEstado(cl_Processo.sitProc.Processo_recusado, Resumo)
        tb_MotivoRecusa.Select()
    End Sub

    Private Sub ToolBar_Desistir_Click(sender As Object, e As EventArgs) Handles ToolBar_Desistir.Click
        tb_MotivoDesistencia.Text = ""
        MudaEstado(cl_Processo.sitProc.Desistencia_do_cliente, Resumo)
        gb_DesistenciaTitular.Visible = True
        tb_MotivoDesistencia.Select()
    End Sub

    Private Sub ToolBar_Custos1_Click(sender As Object, e As EventArgs) Handles ToolBar_Custos1.Click
        TabPage_Custos.TabVisible = True
        TabControl.SelectedTab = TabPage_Custos
        ' Cheque and bank of the personal credit (Cp_Cheque, Cp_Banco).
        gb_PagamentoPessoal.Visible = (FichaTipoCredito = myTipoCredito.Pessoal)
    End Sub

    Private Sub stb_Anexar_Click(sender As Object, e As EventArgs) Handles stb_Anexar.Click
        If TransformaEmInteiro(tb_numero.Text) <> 0 Then
            Dim frm As frmArquivoDigital = New frmArquivoDigital
            frm.iNumeroSector = TransformaEmInteiro(cb_Setor.SelectedValue)
            frm.iNumeroProcesso = TransformaEmInteiro(tb_numero.Text)
            frm.sPontoVenda = ""
            frm.Show()
        End If
    End Sub

    ''' <summary>
    ''' The statements of the proposal's accounts (lender, sales point, sales person), one list
    ''' window after the other.
    ''' </summary>
    Private Sub ToolResumoFinanceiro_Click(sender As Object, e As EventArgs) Handles ToolResumoFinanceiro.Click
        Dim oResumo As New cl_PropostaResumo
        oResumo.Sector_Id = TransformaEmInteiro(cb_Setor.SelectedValue)
        oResumo.Numero = TransformaEmInteiro(tb_numero.Text)
        MostraExtracto("Extracto da financeira", oResumo.Extracto_Financeira)
        MostraExtracto("Extracto do ponto de venda", oResumo.Extracto_Agente)
        MostraExtracto("Extracto do comercial", oResumo.Extracto_Comercial)
    End Sub

    Private Sub MostraExtracto(ByVal sTitulo As String, ByVal dtExtracto As DataTable)
        Dim oLista As New Lista
        oLista.Titulo = sTitulo & " - proposta " & tb_numero.Text
        oLista.LarguraDaJanela = 800
        oLista.Lista_Prepara(dtExtracto)
        oLista.Grelha.TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell.Format = "dd-MM-yyyy"
        oLista.Grelha.TableDescriptor.Columns("Descrição").Width = 250
        For Each sColuna As String In {"Crédito", "Débito", "Saldo"}
            oLista.Grelha.TableDescriptor.Columns(sColuna).Appearance.AnyRecordFieldCell.Format = "###,##0.00"
        Next
        oLista.Lista_Mostra()
    End Sub

#End Region
End Class
