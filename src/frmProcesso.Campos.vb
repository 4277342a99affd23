' Holds the part of the credit proposal screen that reads a proposal into the controls, checks
' each field as the user leaves it, and writes the screen back with the side effects of a change
' of state. CarregaProposta fills the single row of dtProc, myEstado and rsMode from oProc after
' setting its sector and number, and PodeGravar later writes into that same row, so a proposal
' must be read before it can be saved. The Validating handlers all step aside when myQueroSair is
' set or SemProposta holds, so closing the form or clearing the screen never stops on a field.
' Ctrl+L opens a pick list and Ctrl+F a maintenance screen from the code boxes, and a value picked
' from a list goes through the same Validating handler as a typed one.
Imports GestaoCreditos.RotinasBase
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Grouping
Imports Syncfusion.Windows.Forms
Imports System.ComponentModel

Partial Public Class frmProcesso
    Inherits Syncfusion.Windows.Forms.Tools.RibbonForm

    ''' <summary>
    ''' Opens the proponent list and puts the chosen tax number into the box given by iQual,
    ''' numbered as in Entidades (1 to 3 holders, 4 and 5 guarantors); any other number does
    ''' nothing.
    ''' </summary>
    Private Sub lista_preponente(iQual As Integer)
        Dim oFrm As New Cl_Listas, strProponentes As String, iResult As Integer

        strProponentes = oFrm.Proponentes(False)

        ' A result that is empty or Nothing compares as not greater than "", so it takes the
        ' second branch and only gives focus back to the box.
        If strProponentes > "" Then
            Select Case iQual
                Case 1
                    tb_Titular_1.Text = strProponentes.ToString
                    tb_Titular_1.Select()
                Case 2
                    tb_Titular_2.Text = strProponentes.ToString
                    tb_Titular_2.Select()
                Case 3
                    tb_Titular_3.Text = strProponentes.ToString
                    tb_Titular_3.Select()
                Case 4
                    tb_Fia1.Text = strProponentes.ToString
                    tb_Fia1.Select()
                Case 5
                    tb_Fia2.Text = strProponentes.ToString
                    tb_Fia2.Select()
            End Select
            ' The box was just selected, so this Tab leaves it and runs its Validating handler,
            ' which looks up the name just as for a typed number.
            SendKeys.Send("{TAB}")
        Else
            Select Case iQual
                Case 1
                    tb_Titular_1.Select()
                Case 2
                    tb_Titular_2.Select()
                Case 3
                    tb_Titular_3.Select()
                Case 4
                    tb_Fia1.Select()
                Case 5
                    tb_Fia2.Select()
            End Select

        End If
    End Sub

    Private Sub mtb_Matricula_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles mtb_Matricula.Validating
        ' Only lets the form close; otherwise e.Cancel keeps its default and the registration
        ' number is not checked here.
        If myQueroSair Then
            e.Cancel = False
        End If
    End Sub

    Private Sub Painel_Paint(sender As Object, e As PaintEventArgs) Handles Painel.Paint

    End Sub

    ''' <summary>
    ''' Builds one HTML paragraph per pending document, mails them to the first holder's personal
    ''' address, and marks the rows as requested only when the send succeeds.
    ''' </summary>
    Private Sub PedeDocumentos(dt As DataTable)
        Dim myDOc As String, dr As DataRow
        Dim mstrPedido As String
        Dim myPorEnviar As New List(Of DataRow)

        mstrPedido = String.Empty

        ' A null or False flag means the document has not been requested. Each such row is added
        ' as one paragraph, and flagged True only once the e-mail has been sent.
        For Each dr In dt.Rows
            If IsDBNull(dr("Pedido Enviado")) = True Then
                mstrPedido &= "<p>" & dr("Documento") & " - " & dr("Observações") & "</p>"
                myPorEnviar.Add(dr)
            ElseIf dr("Pedido Enviado") = False Then
                mstrPedido &= "<p>" & dr("Documento") & " - " & dr("Observações") & "</p>"
                myPorEnviar.Add(dr)
            End If
        Next

        ' On failure the rows keep a null or False flag, so PodeGravar asks again on the next
        ' save. Called from PodeGravar before the write, the True flags reach the database in that
        ' same save.
        Dim mymail As New cl_email
        If mymail.eMail_Enviar(oProc.eMailPessoal_Get(tb_Titular_1.Text.ToString), "", desc_Titular1.Text.ToString, cb_Setor.Text.ToString & "/" & tb_numero.Text, mstrPedido, 2, "Solicitação de Documentos") Then
            For Each dr In myPorEnviar
                dr("Pedido Enviado") = True
            Next
            MsgBox("eMail enviado com suceso !", vbOKOnly + vbInformation, "")
        Else
            MsgBox("Não foi possivel enviar o email!", vbOKOnly + vbCritical, "Envio de email")
        End If

    End Sub

    ''' <summary>
    ''' Copies the screen into dtProc.Rows(0) and writes the proposal, its financing requests,
    ''' document requests, holders and costs, returning False when a check fails or the proposal row
    ''' is not written.
    ''' </summary>
    Private Function PodeGravar() As Boolean
        '   variaveis de maberto
        Dim myDt As DataTable,
            dr As DataRow
        Dim myDtDocumentos As DataTable
        Dim SelectProduct As String
        Dim SelectVendedor As String
        Dim mybol As Boolean = False
        Dim mybol3 As Boolean = False

        ' A proposal is never saved below the open state.
        If myEstado < cl_Processo.sitProc.Aberto Then
            myEstado = cl_Processo.sitProc.Aberto
        End If

        '   verifica anomalias no encerramento do processo
        If Me.rsMode <> rsTipo.NewRecord Then
            ' The e-mails and contract emission run only on a forward move, when the chosen state
            ' code is greater than the one stored. Saving again in the same state, or moving back,
            ' repeats none of them.
            If TransformaEmInteiro(myEstado) > dtProc.Rows(0).Item("Estado") Then
                If dtProc.Rows(0).Item("Estado") = cl_Processo.sitProc.Pedido_de_elementos Then

                End If
                ' Contract emission is offered only on entering the sending-for-signature state,
                ' and the user may decline it.
                If myEstado = cl_Processo.sitProc.Envio_de_contracto_para_assinatura Then
                    If MsgBox("Deseja proceder a emissão dos documentos para assinar ?", vbQuestion + vbYesNo, "") = MsgBoxResult.Yes Then
                        EmissaoDeContratos()
                    End If
                End If
                ' The approval is sent by e-mail on the move into it, with the conditions typed.
                If myEstado = cl_Processo.sitProc.Aprovação_condicional Then EnviarEmail_AprovacaoTemporaria()
                If myEstado = cl_Processo.sitProc.Aprovado Then EnviarEmail_Aprovacao()
            End If

            ' At most one branch runs: the date (Now.Date, without time) and user of the state
            ' just entered are recorded, and only when the state differs from the stored one, so
            ' they keep the first time it was reached.
            If myEstado = cl_Processo.sitProc.Aprovação_condicional And myEstado <> dtProc.Rows(0).Item("Estado") Then
                dtProc.Rows(0).Item("dtAprovCondicional") = Now.Date
                dtProc.Rows(0).Item("userAprovCondicional") = mySession.User_Id
            ElseIf myEstado = cl_Processo.sitProc.Aprovado And myEstado <> dtProc.Rows(0).Item("Estado") Then
                dtProc.Rows(0).Item("DataAprovacao") = Now.Date
                dtProc.Rows(0).Item("UserAprovacao") = mySession.User_Id
            ElseIf myEstado = cl_Processo.sitProc.Suspenso And myEstado <> dtProc.Rows(0).Item("Estado") Then
                dtProc.Rows(0).Item("DataSuspensao") = Now.Date
                dtProc.Rows(0).Item("UserSuspenso") = mySession.User_Id
            ElseIf myEstado = cl_Processo.sitProc.Envio_de_contracto_para_assinatura And myEstado <> dtProc.Rows(0).Item("Estado") Then
                dtProc.Rows(0).Item("dtEnvioAssinatura") = Now.Date
                dtProc.Rows(0).Item("UserDtEnvioAssinatura") = mySession.User_Id
            ElseIf myEstado = cl_Processo.sitProc.Envio_Do_processo_a_financeira And myEstado <> dtProc.Rows(0).Item("Estado") Then
                dtProc.Rows(0).Item("dtEnvioFinanceira") = Now.Date
                dtProc.Rows(0).Item("userDtEnvioFinanceira") = mySession.User_Id
            ElseIf myEstado = cl_Processo.sitProc.Recepção_Do_pagamento And myEstado <> dtProc.Rows(0).Item("Estado") Then
                dtProc.Rows(0).Item("DataFinanciamento") = Now.Date
                dtProc.Rows(0).Item("dtRecPagamento") = Now.Date
                dtProc.Rows(0).Item("userdtRecPagamento") = mySession.User_Id
            ElseIf myEstado = cl_Processo.sitProc.Processo_concluido And myEstado <> dtProc.Rows(0).Item("Estado") Then
                dtProc.Rows(0).Item("dtConclusao") = Now.Date
                dtProc.Rows(0).Item("userdtConclusao") = mySession.User_Id
            ElseIf myEstado = cl_Processo.sitProc.Processo_recusado And myEstado <> dtProc.Rows(0).Item("Estado") Then
                dtProc.Rows(0).Item("dtRecusa") = Now.Date
                dtProc.Rows(0).Item("userRecusa") = mySession.User_Id
            ElseIf myEstado = cl_Processo.sitProc.Processo_anulado And myEstado <> dtProc.Rows(0).Item("Estado") Then
                dtProc.Rows(0).Item("Anulado") = True
                dtProc.Rows(0).Item("DataAnulacao") = Now.Date
                dtProc.Rows(0).Item("UserAnulacao") = mySession.User_Id
            ElseIf myEstado = cl_Processo.sitProc.Desistencia_do_cliente And myEstado <> dtProc.Rows(0).Item("Estado") Then
                dtProc.Rows(0).Item("dtDesCliente") = Now.Date
                dtProc.Rows(0).Item("userDesCliente") = mySession.User_Id
            End If

            ' Estado is overwritten only here, after every comparison above has read the stored
            ' state; writing it earlier would make each of those tests see no change.
            dtProc.Rows(0).Item("Estado") = TransformaEmInteiro(myEstado)
            dtProc.Rows(0).Item("Data") = dt_DataAbertura.Value
            dtProc.Rows(0).Item("CodVen") = tb_Comercial.Text.ToString
            dtProc.Rows(0).Item("Angariador_Id") = tb_Angariador.Text.ToString
            dtProc.Rows(0).Item("CodAgente") = tb_Agente.Text.ToString
            dtProc.Rows(0).Item("TipoProcesso") = cb_Processo.SelectedValue()
            dtProc.Rows(0).Item("Seguros_Id") = cb_seguro.SelectedValue
            dtProc.Rows(0).Item("Nif") = tb_Titular_1.Text.ToString
            dtProc.Rows(0).Item("Nif2") = tb_Titular_2.Text.ToString
            dtProc.Rows(0).Item("Nif3") = tb_Titular_3.Text.ToString
            dtProc.Rows(0).Item("NifFiador") = tb_Fia1.Text.ToString
            dtProc.Rows(0).Item("Nif2Fiador") = tb_Fia2.Text.ToString
            dtProc.Rows(0).Item("Marca") = tb_Marca.Text.ToString
            dtProc.Rows(0).Item("ModeloCarro") = tb_Modelo.Text.ToString
            dtProc.Rows(0).Item("Matricula") = mtb_Matricula.Text.ToString
            dtProc.Rows(0).Item("NumChassis") = tb_numerochassis.Text.ToString
            dtProc.Rows(0).Item("Cilindrada") = TransformaEmInteiro(tb_cilindrada.Text.ToString)
            dtProc.Rows(0).Item("Potencia") = TransformaEmInteiro(tb_Potencia.Text.ToString)
            dtProc.Rows(0).Item("TipoCombustivel_Id") = cb_tipoCombunstivel.SelectedValue()
            dtProc.Rows(0).Item("valor") = tb_ValorPvp.DecimalValue
            dtProc.Rows(0).Item("Ano") = TransformaEmInteiro(tb_ano.Text)
            dtProc.Rows(0).Item("EntradaInicial") = tb_EntradaInicial.DecimalValue
            dtProc.Rows(0).Item("ValorCredito") = tb_valorCredito.DecimalValue
            dtProc.Rows(0).Item("NumeroMeses") = TransformaEmInteiro(tb_numeroMeses.Text.ToString)
            dtProc.Rows(0).Item("mensalidade") = tb_Mensalidade.DecimalValue
            dtProc.Rows(0).Item("Subvencao") = tb_subvencao.DecimalValue
            dtProc.Rows(0).Item("Observacoes") = tb_Observacoes.Text.ToString
            dtProc.Rows(0).Item("Cp_valDes") = ctb_Servico.DecimalValue
            dtProc.Rows(0).Item("cp_ValIva") = ctb_Iva.DecimalValue
            dtProc.Rows(0).Item("Cp_Cheque") = tb_NumeroCheque.Text.ToString
            dtProc.Rows(0).Item("Cp_Banco") = tb_Banco.Text.ToString
            ' Financing result fields are saved only for state codes 31 to 100, once a request is
            ' approved (a proposal suspended before its approval has none).
            If dtProc.Rows(0).Item("Estado") > cl_Processo.sitProc.Pedido_de_elementos And dtProc.Rows(0).Item("Estado") < 101 And tb_PedidoAprovado.Text <> "" Then
                dtProc.Rows(0).Item("DataFim") = dt_DataFimProcesso.Value
                dtProc.Rows(0).Item("CodFinanceira") = tb_NumeroProcessoFinanceira.Text.ToString
                dtProc.Rows(0).Item("CondicaoAprovacao") = tb_CondicaoAprovacao.Text
                dtProc.Rows(0).Item("PedidoSeleccionado") = tb_PedidoAprovado.Text.ToString
                dtProc.Rows(0).Item("tabComAgente") = tb_ComissaoAgente.IntegerValue
            End If

            ' One column holds both reasons: the refusal text when refused, the withdrawal text
            ' when withdrawn; any other state (a cancellation) keeps the reason it had.
            If myEstado = cl_Processo.sitProc.Processo_recusado Then
                dtProc.Rows(0).Item("MotRecusa") = tb_MotivoRecusa.Text
            ElseIf myEstado = cl_Processo.sitProc.Desistencia_do_cliente Then
                dtProc.Rows(0).Item("MotRecusa") = tb_MotivoDesistencia.Text
            End If
        End If

        ' Runs for new and existing records alike, and a date on screen wins over the date set for
        ' receipt of payment.
        If dtRecMapa.Value IsNot Nothing Then dtProc.Rows(0).Item("DataFinanciamento") = dtRecMapa.Value

        ' Every save stamps the user and time of the last change, even when nothing else changed.
        dtProc.Rows(0).Item("QuemAlterou") = mySession.User_Id
        dtProc.Rows(0).Item("DataAlteracao") = Now()

        '********* Actualiza Pedidos Financiamento.
        myDt = gr_Pedidos.DataSource
        For Each dr In myDt.Rows
            ' Items of a deleted DataRow cannot be read, so deleted requests are skipped. They
            ' stay in the table for the write to remove.
            If dr.rowState <> DataRowState.Deleted Then
                ' Each request is tied to this proposal's sector and number, which new lines added
                ' in the grid do not yet have.
                dr.Item("Sector_Id") = TransformaEmInteiro(cb_Setor.SelectedValue.ToString)
                dr.Item("NumeroProcesso") = CType(tb_numero.Text, Integer)
                If IsDBNull(dr("Motivo Recusa")) Then
                    dr("Motivo Recusa") = ""
                End If
                ' An approved request must be complete. A missing response date or entry, or a
                ' credit amount, term or instalment of zero, blocks the save. An entry of 0
                ' passes, since it is only tested for null. For example, an approved line with 48
                ' months and a 0 instalment stops the save.
                If TransformaEmBoolean(dr.Item("Aprovado")) = True Then
                    If IsDBNull(dr.Item("Dt.Resposta")) Then mybol = True
                    If TransformaEmDouble(dr.Item("Vl.Crédito")) = 0 Then mybol = True
                    If IsDBNull(dr.Item("Entrada")) Then mybol = True
                    If TransformaEmDouble(dr.Item("Meses")) = 0 Then mybol = True
                    If TransformaEmDouble(dr.Item("Mensalidade")) = 0 Then mybol = True
                End If
            End If
        Next

        If mybol Then
            ' The save stops before anything is written, although the proposal row above has
            ' already been changed in memory.
            MostraErro(118, 2)
            PodeGravar = False
            Exit Function
        End If

        myDtDocumentos = gr_Documentos.DataSource

        ' Document requests get the same sector and number. A null or False flag counts as
        ' pending, as in PedeDocumentos.
        For Each dr In myDtDocumentos.Rows
            dr.Item("Sector_Id") = TransformaEmInteiro(cb_Setor.SelectedValue.ToString)
            dr.Item("NumeroProcesso") = CType(tb_numero.Text, Integer)
            '   detectou algum documento pendente
            If IsDBNull(dr("Pedido Enviado")) = True Then
                mybol3 = True
            ElseIf dr("Pedido Enviado") = False Then
                mybol3 = True
            End If
        Next

        If mybol3 Then
            ' No is the default button, so pressing Enter leaves the requests unsent and the save
            ' goes on.
            If MsgBox("Existem pedidos de documentos que não foram enviados." & vbCrLf & "Deseja envia-los agora ?", vbYesNo + MsgBoxStyle.DefaultButton2 + vbQuestion, "Gestão de Créditos") = vbYes Then
                PedeDocumentos(myDtDocumentos)
            End If
        End If

        '   verifica se falta alguma comissao
        If myEstado = cl_Processo.sitProc.Recepção_Do_pagamento And cb_Processo.SelectedValue <> "PES" Then
            If TransformaEmInteiro(dtProc.Rows(0).Item("comissaoFinanceira_reg")) = 0 Then
                dtProc.Rows(0).Item("comissaoFinanceira_reg") = GravaComissoes(Convert.ToInt32(tb_PedidoAprovado.Text.ToString))
            End If
        End If

        '   escreve o processo original.
        If oProc.Escrever(dtProc) Then

            '  grava os pedidos de financiamento
            oProc.PedidosFinanciamento_Escrever(myDt)
            '   actualiza a lista de documentos do processo
            oProc.PedDocumentos_Escrever(myDtDocumentos)

            ' The holders and guarantors are passed as their own rows keyed by sector and number,
            ' apart from the five Nif columns of the proposal row.
            oProc.GravaNifProcesso(TransformaEmInteiro(cb_Setor.SelectedValue), TransformaEmInteiro(tb_numero.Text), tb_Titular_1.Text.ToString, tb_Titular_2.Text.ToString, tb_Titular_3.Text.ToString, tb_Fia1.Text.ToString, tb_Fia2.Text.ToString)

            '   Actualiza custos
            EscreverCustos()

            '   grava Log
            Dim myLog As New cl_Logs()
            ' The log tells a new proposal from a change by rsMode, which CarregaProposta sets to
            ' UpdateRecord.
            If rsMode = rsTipo.NewRecord Then
                myLog.Log_inserir("Processo adicionado - " & tb_numero.Text.ToString)
            Else
                myLog.Log_inserir("Processo alterado - " & tb_numero.Text.ToString)
            End If
            myLog = Nothing

            ' The brand and model typed are passed on to their catalogues, the model under its
            ' brand.
            Dim myObj As New cl_Marcas()
            myObj.Add(tb_Marca.Text)
            Dim myObj2 As New cl_Modelos
            myObj2.add(tb_Marca.Text, tb_Modelo.Text)

            ' Read again, so that the lines just inserted are updated, not inserted twice, when the
            ' proposal is saved once more without being read (AprovarProcesso saves first).
            CarregaGrelhas()
            Custos_Carregar()
        Else
            ' Nothing else is written when the process row is not.
            Return False
        End If

        Return True

    End Function

#Region "Proposta: leitura e campos"

    ''' <summary>
    ''' The sector must be set before Criar, which returns the new proposal's number for that
    ''' sector.
    ''' </summary>
    Private Sub Toolbar_Novo_Click(sender As Object, e As EventArgs) Handles Toolbar_Novo.Click
        oProc.Sector_Id = TransformaEmInteiro(cb_Setor.SelectedValue)
        tb_numero.Text = oProc.Criar().ToString
        ' The Tab runs tb_numero's Validating, which loads the proposal just created (made here,
        ' as in MostraProposta, not with SendKeys).
        tb_numero.Select()
        ' Moving focus forward fires tb_numero_Validating, which reads the new proposal through
        ' CarregaProposta.
        Me.SelectNextControl(tb_numero, True, True, True, True)
    End Sub

    Private Sub tb_numero_Validating(sender As Object, e As CancelEventArgs) Handles tb_numero.Validating
        ' Closing the form must not stop on an unknown number.
        If myQueroSair Then
            e.Cancel = False
            Exit Sub
        End If
        ' 0 or empty leaves the screen free for a new proposal.
        If TransformaEmInteiro(tb_numero.Text) = 0 Then Exit Sub
        ' Cancelling keeps focus in the number box until it names a proposal of the chosen sector.
        If Not CarregaProposta() Then
            MsgBox("A proposta " & tb_numero.Text & " não existe neste sector !", MsgBoxStyle.Information, "Gestão de Créditos")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Reads the proposal of tb_numero in the sector of cb_Setor and fills the screen, the reverse
    ''' of PodeGravar. False when it does not exist.
    ''' </summary>
    Private Function CarregaProposta() As Boolean
        ' Sector and number must be on oProc before Ler, which returns an empty table when no
        ' proposal matches.
        oProc.Sector_Id = TransformaEmInteiro(cb_Setor.SelectedValue)
        oProc.processo_Numero = TransformaEmInteiro(tb_numero.Text)
        dtProc = oProc.Ler()
        If dtProc.Rows.Count = 0 Then Return False

        Dim oEntidades() As TextBoxExt = Entidades()
        Dim oNomes() As Label = {desc_Titular1, desc_Titular2, desc_Titular3, desc_Fia1, desc_fia2}
        Dim sCampos() As String = {"Nif", "Nif2", "Nif3", "NifFiador", "Nif2Fiador"}
        With dtProc.Rows(0)
            ' myEstado holds the stored state and is what PodeGravar compares and saves.
            myEstado = TransformaEmInteiro(.Item("Estado"))
            ' A null opening date leaves the date already on screen.
            If Not IsDBNull(.Item("Data")) Then dt_DataAbertura.Value = .Item("Data")
            tb_Comercial.Text = TransformaEmString(.Item("CodVen"))
            desc_Comercial.Text = oValida.DescricaoComercial_Get(tb_Comercial.Text)
            tb_Angariador.Text = TransformaEmString(.Item("Angariador_Id"))
            desc_Angariador.Text = oValida.DescricaoAngariador_Get(tb_Angariador.Text)
            tb_Agente.Text = TransformaEmString(.Item("CodAgente"))
            desc_Agente.Text = oValida.DescricaoAgente_Get(tb_Agente.Text)
            ' Choosing the type runs cb_Processo_SelectedIndexChanged (credit type and layout).
            If TransformaEmString(.Item("TipoProcesso")) > "" Then cb_Processo.SelectedValue = .Item("TipoProcesso")
            If Not IsDBNull(.Item("Seguros_Id")) Then cb_seguro.SelectedValue = .Item("Seguros_Id")
            ' The three arrays share their order, so index i holds the box, name label and column
            ' of the same person, and errors left by a proposal read before are cleared.
            For i As Integer = 0 To 4
                oEntidades(i).Text = TransformaEmString(.Item(sCampos(i)))
                oNomes(i).Text = oValida.DescricaoEntidade_Get(oEntidades(i).Text)
                GestorErros.SetError(oEntidades(i), "")
            Next
            tb_Marca.Text = TransformaEmString(.Item("Marca"))
            tb_Modelo.Text = TransformaEmString(.Item("ModeloCarro"))
            mtb_Matricula.Text = TransformaEmString(.Item("Matricula"))
            tb_numerochassis.Text = TransformaEmString(.Item("NumChassis"))
            tb_cilindrada.Text = TransformaEmString(.Item("Cilindrada"))
            tb_Potencia.Text = TransformaEmString(.Item("Potencia"))
            If Not IsDBNull(.Item("TipoCombustivel_Id")) Then cb_tipoCombunstivel.SelectedValue = .Item("TipoCombustivel_Id")
            tb_ValorPvp.DecimalValue = TransformaEmDouble(.Item("valor"))
            tb_ano.Text = TransformaEmString(.Item("Ano"))
            tb_EntradaInicial.DecimalValue = TransformaEmDouble(.Item("EntradaInicial"))
            tb_valorCredito.DecimalValue = TransformaEmDouble(.Item("ValorCredito"))
            tb_numeroMeses.Value = TransformaEmInteiro(.Item("NumeroMeses"))
            tb_Mensalidade.DecimalValue = TransformaEmDouble(.Item("Mensalidade"))
            tb_subvencao.DecimalValue = TransformaEmDouble(.Item("Subvencao"))
            tb_Observacoes.Text = TransformaEmString(.Item("observacoes"))
            ctb_Servico.DecimalValue = TransformaEmDouble(.Item("Cp_ValDes"))
            ctb_Iva.DecimalValue = TransformaEmDouble(.Item("Cp_ValIva"))
            ' The total is worked out on screen, not read; for example a service of 100 and VAT of
            ' 23 show 123. PodeGravar stores only the two parts.
            ctb_vTotal.DecimalValue = ctb_Servico.DecimalValue + ctb_Iva.DecimalValue
            tb_NumeroCheque.Text = TransformaEmString(.Item("Cp_Cheque"))
            tb_Banco.Text = TransformaEmString(.Item("Cp_Banco"))
            tb_NumeroProcessoFinanceira.Text = TransformaEmString(.Item("CodFinanceira"))
            tb_CondicaoAprovacao.Text = TransformaEmString(.Item("CondicaoAprovacao"))
            tb_ComissaoAgente.IntegerValue = TransformaEmInteiro(.Item("TabComAgente"))

            ' The approval fills the end date from the request; a stored end date wins.
            tb_PedidoAprovado.Text = ""
            gb_Aprovacao.Visible = False
            dt_DataFimProcesso.Value = Nothing
            Aprovacao_PreencheCampos(TransformaEmInteiro(.Item("PedidoSeleccionado")))
            If Not IsDBNull(.Item("DataFim")) Then dt_DataFimProcesso.Value = .Item("DataFim")
            If IsDBNull(.Item("DataFinanciamento")) Then dtRecMapa.Value = Nothing Else dtRecMapa.Value = .Item("DataFinanciamento")

            ' MotRecusa holds the refusal or the withdrawal reason (PodeGravar).
            tb_MotivoRecusa.Text = ""
            tb_MotivoDesistencia.Text = ""
            If myEstado = cl_Processo.sitProc.Processo_recusado Then tb_MotivoRecusa.Text = TransformaEmString(.Item("MotRecusa"))
            If myEstado = cl_Processo.sitProc.Desistencia_do_cliente Then tb_MotivoDesistencia.Text = TransformaEmString(.Item("MotRecusa"))
            ' The withdrawal group is shown only for a withdrawn proposal.
            gb_DesistenciaTitular.Visible = (myEstado = cl_Processo.sitProc.Desistencia_do_cliente)
        End With

        CarregaGrelhas()
        Custos_Carregar()
        ' From here PodeGravar takes the path for an existing proposal.
        rsMode = rsTipo.UpdateRecord
        ' ActualizaEstados only shows tabs, so those of a proposal read before are hidden first.
        TabPage_Financiamento.TabVisible = False
        TabPage_Documentos.TabVisible = False
        TabPage_Custos.TabVisible = False
        ActualizaEstados()
        Return True
    End Function

    ''' <summary>
    ''' No proposal on screen (the number is 0, as LimpaEcran leaves it): its fields are not
    ''' checked, so clearing the screen does not stop on a required field.
    ''' </summary>
    Private Function SemProposta() As Boolean
        ' Used by every field check in this file, so an empty or non-numeric number also counts as
        ' no proposal.
        Return TransformaEmInteiro(tb_numero.Text) = 0
    End Function

    Private Sub tb_numero_TextChanged(sender As Object, e As EventArgs) Handles tb_numero.TextChanged

    End Sub

    ''' <summary>
    ''' Keys whose code is above 31 must be digits. Control keys such as Backspace (8) still pass,
    ''' so '5' is accepted, 'a' is dropped and Backspace still deletes.
    ''' </summary>
    Private Sub SoDigitos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_numero.KeyPress, tb_Potencia.KeyPress, tb_cilindrada.KeyPress
        If AscW(e.KeyChar) > 31 And (e.KeyChar < "0" Or e.KeyChar > "9") Then
            e.Handled = True
        End If
    End Sub

    Private Sub tb_Potencia_TextChanged(sender As Object, e As EventArgs) Handles tb_Potencia.TextChanged

    End Sub

    Private Sub tb_Agente_KeyDown(sender As Object, e As KeyEventArgs) Handles tb_Agente.KeyDown
        ' Ctrl+F opens agent maintenance and stops; Ctrl+L opens the agent list.
        If (e.KeyCode And Keys.KeyCode) = Keys.F AndAlso e.Modifiers = Keys.Control Then
            myParent.Manutencao_Agentes()
            Exit Sub
        End If
        If (e.KeyCode And Keys.KeyCode) = Keys.L AndAlso e.Modifiers = Keys.Control Then
            Lista_Agente()
        End If
    End Sub

    Private Sub tb_Agente_Validating(sender As Object, e As CancelEventArgs) Handles tb_Agente.Validating
        Dim sNome As String
        If myQueroSair Or SemProposta() Then
            e.Cancel = False
            Exit Sub
        End If
        ' The name is cleared first, so a failed check shows no stale name.
        desc_Agente.Text = ""
        If tb_Agente.Text.Trim = "" Then
            MostraErro(103, 0)
            GestorErros.SetError(tb_Agente, "Deve indicar o agente !")
            e.Cancel = True
            Exit Sub
        End If
        ' An unknown code gives an empty name, and the check then fails.
        sNome = oValida.DescricaoAgente_Get(tb_Agente.Text.Trim)
        If sNome = "" Then
            MostraErro(104, 0)
            GestorErros.SetError(tb_Agente, "O Agente indicado não existe !")
            e.Cancel = True
            Exit Sub
        End If
        GestorErros.SetError(tb_Agente, "")
        desc_Agente.Text = sNome
        ' The sales person of the agent is proposed when none is given yet.
        If tb_Comercial.Text.Trim = "" Then
            ' The sales person linked to the agent is proposed only when the sales box is empty,
            ' so a typed one is kept.
            tb_Comercial.Text = oProc.AgenteGetComercial(tb_Agente.Text.Trim)
            desc_Comercial.Text = oValida.DescricaoComercial_Get(tb_Comercial.Text)
        End If
    End Sub

    Private Sub tb_Angariador_KeyDown(sender As Object, e As KeyEventArgs) Handles tb_Angariador.KeyDown
        ' Ctrl+F opens referrer maintenance and Ctrl+L the referrer list.
        If (e.KeyCode And Keys.KeyCode) = Keys.F AndAlso e.Modifiers = Keys.Control Then
            myParent.manutencao_Angariadores()
            Exit Sub
        End If
        If (e.KeyCode And Keys.KeyCode) = Keys.L AndAlso e.Modifiers = Keys.Control Then
            lista_Angariador()
        End If
    End Sub

    Private Sub tb_Angariador_TextChanged(sender As Object, e As EventArgs) Handles tb_Angariador.TextChanged
        ' Any edit clears the name, so it shows again only after a code has been found on leaving
        ' the box.
        desc_Angariador.Text = ""
    End Sub

    Private Sub tb_Angariador_Validating(sender As Object, e As CancelEventArgs) Handles tb_Angariador.Validating
        Dim sNome As String
        If myQueroSair Or SemProposta() Then
            e.Cancel = False
            Exit Sub
        End If
        ' The referrer is optional.
        GestorErros.SetError(tb_Angariador, "")
        If tb_Angariador.Text.Trim = "" Then Exit Sub
        sNome = oValida.DescricaoAngariador_Get(tb_Angariador.Text.Trim)
        If sNome = "" Then
            MostraErro(119, 0)
            GestorErros.SetError(tb_Angariador, "Angariador não existe !")
            e.Cancel = True
        Else
            desc_Angariador.Text = sNome
        End If
    End Sub

    Private Sub tb_Comercial_KeyDown(sender As Object, e As KeyEventArgs) Handles tb_Comercial.KeyDown
        ' Ctrl+L opens the sales person list.
        If (e.KeyCode And Keys.KeyCode) = Keys.L AndAlso e.Modifiers = Keys.Control Then
            Lista_Comercial()
        End If
    End Sub

    Private Sub tb_Comercial_TextChanged(sender As Object, e As EventArgs) Handles tb_Comercial.TextChanged
        ' Cleared on any edit, as for the referrer; a valid code fills it again on leaving the
        ' box.
        desc_Comercial.Text = ""
    End Sub

    ''' <summary>
    ''' The sales person is required: an empty box gives error 105 and an unknown code error 2, both
    ''' keeping focus here.
    ''' </summary>
    Private Sub tb_Comercial_Validating(sender As Object, e As CancelEventArgs) Handles tb_Comercial.Validating
        Dim sNome As String
        If myQueroSair Or SemProposta() Then
            e.Cancel = False
            Exit Sub
        End If
        If tb_Comercial.Text.Trim = "" Then
            MostraErro(105, 0)
            GestorErros.SetError(tb_Comercial, "Deve indicar o comercial !")
            e.Cancel = True
            Exit Sub
        End If
        sNome = oValida.DescricaoComercial_Get(tb_Comercial.Text.Trim)
        If sNome = "" Then
            MostraErro(2, 0)
            GestorErros.SetError(tb_Comercial, "Comercial não existe !")
            e.Cancel = True
        Else
            GestorErros.SetError(tb_Comercial, "")
            desc_Comercial.Text = sNome
        End If
    End Sub

    ''' <summary>Holders 1 to 3, then guarantors 1 and 2: the numbering of lista_preponente.</summary>
    Private Function Entidades() As TextBoxExt()
        Return {tb_Titular_1, tb_Titular_2, tb_Titular_3, tb_Fia1, tb_Fia2}
    End Function

    Private Sub tb_Entidade_KeyDown(sender As Object, e As KeyEventArgs) Handles tb_Titular_1.KeyDown, tb_Titular_2.KeyDown, tb_Titular_3.KeyDown, tb_Fia1.KeyDown, tb_Fia2.KeyDown
        If (e.KeyCode And Keys.KeyCode) = Keys.F AndAlso e.Modifiers = Keys.Control Then
            ' Ctrl+F opens proponent maintenance with the number typed in this box.
            myParent.Manutencao_Proponentes(sender.Text.ToString)
            Exit Sub
        End If
        If (e.KeyCode And Keys.KeyCode) = Keys.L AndAlso e.Modifiers = Keys.Control Then
            ' The box's place in Entidades plus one gives lista_preponente its number; for example
            ' tb_Fia1 is at index 3 and so is 4.
            lista_preponente(Array.IndexOf(Entidades(), sender) + 1)
        End If
    End Sub

    Private Sub tb_Entidade_Validating(sender As Object, e As CancelEventArgs) Handles tb_Titular_1.Validating, tb_Titular_2.Validating, tb_Titular_3.Validating, tb_Fia1.Validating, tb_Fia2.Validating
        Dim oCaixas() As TextBoxExt = Entidades()
        Dim oNomes() As Label = {desc_Titular1, desc_Titular2, desc_Titular3, desc_Fia1, desc_fia2}
        ' Every box handled is in Entidades, so iQual is 0 to 4 and indexes both arrays.
        Dim iQual As Integer = Array.IndexOf(oCaixas, sender)
        Dim sNif As String = oCaixas(iQual).Text.Trim
        Dim sNome As String

        If myQueroSair Or SemProposta() Then
            e.Cancel = False
            Exit Sub
        End If
        GestorErros.SetError(oCaixas(iQual), "")
        ' Only the first holder is required.
        If sNif = "" Then
            oNomes(iQual).Text = ""
            If iQual = 0 Then
                MostraErro(100, 0)
                GestorErros.SetError(oCaixas(iQual), "Deve indicar o primeiro titular !")
                e.Cancel = True
            End If
            Exit Sub
        End If
        sNome = oValida.DescricaoEntidade_Get(sNif)
        If sNome = "" Then
            oNomes(iQual).Text = ""
            MostraErro(101, 0)
            GestorErros.SetError(oCaixas(iQual), "Entidade indicada não existe !")
            e.Cancel = True
            Exit Sub
        End If
        ' The same tax number may appear only once among holders and guarantors; for example
        ' tb_Fia1 equal to tb_Titular_1 gives error 102.
        For i As Integer = 0 To oCaixas.Length - 1
            If i <> iQual AndAlso oCaixas(i).Text.Trim = sNif Then
                MostraErro(102, 0)
                GestorErros.SetError(oCaixas(iQual), "Cada entidade só pode ser indicada uma vez !")
                e.Cancel = True
                Exit Sub
            End If
        Next
        ' An entity reported as fraud must be accepted by the user, once (its name is then shown).
        If oNomes(iQual).Text <> sNome AndAlso New Fraude().Verificar(sNif).Rows.Count > 0 AndAlso Not PreponenteEFraude(sNif) Then
            GestorErros.SetError(oCaixas(iQual), "Contribuinte reportado como fraude !")
            e.Cancel = True
            Exit Sub
        End If
        oNomes(iQual).Text = sNome
    End Sub

    ''' <summary>
    ''' Personal credit: the amount must lie within the fee bands, and the months and amount give the
    ''' instalment and the fees (ValidarNumeroMesesCreditoPessoal, CalcularCustosPes).
    ''' </summary>
    Private Sub tb_CreditoPessoal_Validating(sender As Object, e As CancelEventArgs) Handles tb_valorCredito.Validating, tb_numeroMeses.Validating
        ' Only personal credit is checked here, and a refused check stops only the box being left.
        If myQueroSair OrElse SemProposta() OrElse FichaTipoCredito <> myTipoCredito.Pessoal Then Exit Sub
        ' The amount is checked only when leaving the amount box.
        If sender Is tb_valorCredito AndAlso Not oProc.ValidaCreditoPessoal(TransformaEmDouble(tb_valorCredito.DecimalValue)) Then
            e.Cancel = True
            Exit Sub
        End If
        ' With no months yet there is no term to check.
        If TransformaEmInteiro(tb_numeroMeses.Value) = 0 Then Exit Sub
        ' A term that is refused is corrected in the months box.
        If Not ValidarNumeroMesesCreditoPessoal() AndAlso sender Is tb_numeroMeses Then e.Cancel = True
    End Sub

#End Region

End Class
