' Handles two ways of settling a credit proposal early, plus two checks used while a proposal is
' entered. Both settlement handlers read the holder, sector, agent and commercial names and codes
' from oProc.InfoParaLiquidacao, copy them into a cl_LiquidacaoAntecipada and call Liquidar.
' ts_liquidar_click first asks oLista for an unsettled proposal among those in progress for the
' holders on screen, passes True and clears the form on success; the other handler settles the
' number shown, passes False and reloads it. ValidarNumeroMesesCreditoPessoal checks a month count
' against a coefficient table and fills the instalment, and PreponenteEFraude lets the user accept
' a taxpayer number reported as fraud.
Imports GestaoCreditos.RotinasBase
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports System.ComponentModel
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Grouping
Imports System.Drawing.Printing
Partial Public Class frmProcesso
	Inherits Syncfusion.Windows.Forms.Tools.RibbonForm

#Region " Windows Form Designer generated code "

#End Region

    Public Enum rsTipo
        NewRecord = 1                     'Criação do registo 
        UpdateRecord = 2                  'Edição do registo 
    End Enum


    Public Enum myTipoCredito
        Normal = 1
        Pessoal = 2
    End Enum


#Region "Liquidacao"
    Private Sub ts_liquidar_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_Liquidar.Click
        Dim tabela As System.Data.DataTable
        Dim sProcessosEncontrados As String = ""

        With oProc
            tabela = .PropostasEmCurso(tb_Titular_1.Text.ToString, tb_Titular_2.Text.ToString, tb_Titular_3.Text.ToString, TransformaEmInteiro(Me.cb_Setor.SelectedValue))
            sProcessosEncontrados = oLista.ProcessosNaoLiquidados(tabela)
        End With
        ' Any non-empty result passes this test, since every non-empty string sorts after the
        ' empty one; Val then takes its leading digits as the proposal number, so "123" gives 123.
        If sProcessosEncontrados > "" Then
            With oProc
                tabela = .InfoParaLiquidacao(TransformaEmInteiro(Me.cb_Setor.SelectedValue), Val(sProcessosEncontrados))
            End With
            Dim oLiquidar As New cl_LiquidacaoAntecipada
            With oLiquidar
                .Numero = Val(sProcessosEncontrados)
                .Sector_Id = TransformaEmInteiro(Me.cb_Setor.SelectedValue)
                ' Only the first row returned is read; each field is assigned through Visual
                ' Basic's implicit conversion.
                .preponente_Nome = tabela.Rows(0)("Titular_Nome")
                .Sector_Nome = tabela.Rows(0)("Sector_Nome")
                .Agente_Nome = tabela.Rows(0)("Agente_Nome")
                .Comercial_Nome = tabela.Rows(0)("Comercial_Nome")
                .AgenteCodigo = tabela.Rows(0)("Agente_Codigo")
                .ComercialCodigo = tabela.Rows(0)("Comercial_Codigo")
                ' Only a True result from Liquidar clears the screen; otherwise the entered data
                ' stays.
                If .Liquidar(True) Then
                    LimpaEcran()
                End If
            End With

        End If
    End Sub

    ''' <summary>
    ''' Settles the proposal on screen before its end (the sibling of ts_liquidar_click, which
    ''' settles an earlier proposal of the same holders), then reads it again.
    ''' </summary>
    Private Sub ToolBar_LiquidarAntecipadamente_Click(sender As Object, e As EventArgs) Handles ToolBar_LiquidarAntecipadamente.Click
        Dim tabela As System.Data.DataTable
        tabela = oProc.InfoParaLiquidacao(TransformaEmInteiro(Me.cb_Setor.SelectedValue), TransformaEmInteiro(tb_numero.Text))
        ' With no row for that sector and number there is nothing to settle, so the handler
        ' returns without a message.
        If tabela.Rows.Count = 0 Then Exit Sub
        Dim oLiquidar As New cl_LiquidacaoAntecipada
        With oLiquidar
            .Numero = TransformaEmInteiro(tb_numero.Text)
            .Sector_Id = TransformaEmInteiro(Me.cb_Setor.SelectedValue)
            .preponente_Nome = tabela.Rows(0)("Titular_Nome")
            .Sector_Nome = tabela.Rows(0)("Sector_Nome")
            .Agente_Nome = tabela.Rows(0)("Agente_Nome")
            .Comercial_Nome = tabela.Rows(0)("Comercial_Nome")
            .AgenteCodigo = tabela.Rows(0)("Agente_Codigo")
            .ComercialCodigo = tabela.Rows(0)("Comercial_Codigo")
            If .Liquidar(False) Then
                ' The proposal is read again so the form shows its state after settlement.
                CarregaProposta()
            End If
        End With
    End Sub


#End Region
    Private Function ValidarNumeroMesesCreditoPessoal() As Boolean
        Dim igualMeses As Boolean = False
        Dim encontrouGrupoSalarial As Boolean = False
        Dim mensalidade As Double = 0
        ' Rows carry Meses, Coeficiente and ValorMinimo; those whose Meses equals the typed month
        ' count are tried in table order.
        Dim tabelaLocal As DataTable = oProc.MesesCoeficientes_get
        For Each row As DataRow In tabelaLocal.Rows
            If row("Meses") = TransformaEmInteiro(tb_numeroMeses.Text.ToString) Then
                Dim aux As Double = TransformaEmDouble(tb_valorCredito.DecimalValue)
                ' For example, a credit of 1000 with coefficient 0.05 gives an instalment of 50,
                ' accepted only if that row's ValorMinimo is 50 or less.
                mensalidade = aux * row("Coeficiente")
                If mensalidade >= row("ValorMinimo") Then
                    Me.tb_Mensalidade.Text = mensalidade
                    encontrouGrupoSalarial = True
                    igualMeses = True
                    ' Costs are computed from the first accepted row only, after the instalment is
                    ' shown; Exit For keeps later rows from overwriting it.
                    CalcularCustosPes()
                    ValidarNumeroMesesCreditoPessoal = True
                    Exit For
                Else
                    ' A row below its minimum still marks the month count as found, and the loop
                    ' goes on to any other row with the same count.
                    encontrouGrupoSalarial = False
                    igualMeses = True
                End If
            End If
        Next
        ' Error 114 means no row had that month count; error 115 means rows matched but none
        ' reached its minimum. Both return False.
        If igualMeses = False Then
            ValidarNumeroMesesCreditoPessoal = False
            MostraErro(114, 0)
        Else

            If encontrouGrupoSalarial = False Then  ' O numero de meses é maior que os permitidos para o Montante pedido
                ValidarNumeroMesesCreditoPessoal = False
                MostraErro(115, 0)
            Else
                ValidarNumeroMesesCreditoPessoal = True
            End If
        End If
        Exit Function
    End Function

    Private Function PreponenteEFraude(ByVal sNif As String) As Boolean
        Dim oVerFraude As New Fraude
        ' Every row returned is one report against this taxpayer number.
        Dim tbFraudes As DataTable = oVerFraude.Verificar(sNif)
        ' Se o contribuinte já existir na tabela de frades avisar o utilizador
        If tbFraudes.Rows.Count > 0 Then
            Dim sMsgFraude As String = "Este contribuinte foi reportado como fraude." & Chr(13) & Chr(10)
            For Each rowFraude As DataRow In tbFraudes.Rows
                ' Each report adds a line with who reported it and the date as dd/MM/yyyy.
                sMsgFraude &= "Reportado por " & rowFraude("QuemReportou") & " em " & String.Format("{0:dd/MM/yyyy}", rowFraude("Data")) & Chr(13) & Chr(10)
            Next
            sMsgFraude &= Chr(13) & Chr(10) & "Deseja aceitar ?"
            ' DefaultButton2 makes No the default button; the result is True only when reports
            ' exist and the user answers Yes.
            If MsgBox(sMsgFraude, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                PreponenteEFraude = True
            Else
                PreponenteEFraude = False
            End If
        Else
            PreponenteEFraude = False
        End If
    End Function
End Class
