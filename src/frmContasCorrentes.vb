Imports System.ComponentModel
Imports Syncfusion.Windows.Forms.Grid

''' <summary>
''' Account statement of a lender, sales point or commercial (ccTipo, set by FrmMain before Show):
''' the movements with their running balance, a manual movement added or one movement corrected, and a
''' double-click on a movement opens its proposal.
''' </summary>
Public Class frmContasCorrentes

    ''' <summary>Same order as Cl_ContasCorrentes.tipo.</summary>
    Public Enum tipo
        Financeiras
        Agentes
        Comerciais
    End Enum
    Public ccTipo As tipo
    Public myParent As FrmMain

    Private bPodeSair As Boolean = False
    Private oCC As New Cl_ContasCorrentes
    ' The movement being corrected (from Record_*_Get), or Nothing for a new one.
    Private myMovimento As DataTable
    Private iReg As Integer = 0

    Private Sub frmContasCorrentes_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        KeyPreview = True
        Select Case ccTipo
            Case tipo.Financeiras
                Me.Text = "Conta Corrente de Financeiras"
            Case tipo.Agentes
                Me.Text = "Conta Corrente de Pontos de Venda"
            Case tipo.Comerciais
                Me.Text = "Conta Corrente de Comerciais"
        End Select
        oCC.ccTipo = CType(ccTipo, Cl_ContasCorrentes.tipo)
        Icon = myParent.Icon

        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2

        LimpaEcran()
    End Sub

    Private Sub LimpaEcran()
        tb_Codigo.Text = ""
        lb_Nome.Text = ""
        lb_Saldo.Text = ""
        Grelha.DataSource = Nothing
        Grelha.Visible = False
        LimpaMovimento()
        tb_Codigo.Select()
    End Sub

    Private Sub LimpaMovimento()
        myMovimento = Nothing
        iReg = 0
        dt_Data.Value = Now.Date
        tb_Documento.Text = ""
        tb_NumDoc.Text = ""
        tb_Descricao.Text = ""
        tb_Valor.Text = ""
        cb_Sentido.SelectedIndex = 0
        gb_Movimento.Text = "Novo movimento"
    End Sub

    ''' <summary>Shows the statement of the code in tb_Codigo and its final balance.</summary>
    Private Sub CarregaGrelha()
        Dim dt As DataTable = Nothing
        Select Case ccTipo
            Case tipo.Financeiras
                dt = oCC.Extracto_Financeiras_Ler(tb_Codigo.Text.Trim)
            Case tipo.Agentes
                dt = oCC.Extracto_Agentes_Ler(tb_Codigo.Text.Trim)
            Case tipo.Comerciais
                dt = oCC.Extracto_Comerciais_Ler(tb_Codigo.Text.Trim)
        End Select

        FormataGrelha(Grelha, False, False, False)
        With Grelha
            .DataSource = dt
            .TableDescriptor.VisibleColumns.Remove("Reg_Id")
            .TableDescriptor.Columns("Data").Width = 80
            .TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell.Format = "dd/MM/yyyy"
            .TableDescriptor.Columns("Data").Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Center
            .TableDescriptor.Columns("Setor").Width = 90
            .TableDescriptor.Columns("Proposta").Width = 65
            .TableDescriptor.Columns("Descrição").Width = 260
            For Each sColuna As String In {"Crédito", "Débito", "Saldo"}
                .TableDescriptor.Columns(sColuna).Width = 90
                .TableDescriptor.Columns(sColuna).Appearance.AnyRecordFieldCell.Format = "###,##0.00"
                .TableDescriptor.Columns(sColuna).Appearance.AnyRecordFieldCell.HorizontalAlignment = GridHorizontalAlignment.Right
            Next
            .Visible = True
        End With

        If dt.Rows.Count = 0 Then
            lb_Saldo.Text = "Saldo: " & Format(0, "###,##0.00")
        Else
            lb_Saldo.Text = "Saldo: " & Format(dt.Rows(dt.Rows.Count - 1)("Saldo"), "###,##0.00")
        End If
    End Sub

    Private Sub bt_Lista_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_Lista.Click
        Dim procura As New Cl_Listas
        Dim Obj As String = String.Empty

        Select Case ccTipo
            Case tipo.Financeiras
                Obj = procura.Financeiras(True)
            Case tipo.Agentes
                Obj = procura.Agentes()
            Case tipo.Comerciais
                Obj = procura.Comerciais(True)
        End Select

        If Obj > "" Then
            tb_Codigo.Text = Obj.ToString
            tb_Codigo.Select()
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()
        End If
    End Sub

    ''' <summary>An unknown code is refused and focus stays in the box; a known one shows its statement.</summary>
    Private Sub tb_Codigo_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles tb_Codigo.Validating
        If bPodeSair Then
            e.Cancel = False
            Exit Sub
        End If

        If tb_Codigo.Text.Trim = "" Then
            e.Cancel = True
            Exit Sub
        End If

        Dim oValida As New Cl_validacoes
        Dim sNome As String = String.Empty
        Select Case ccTipo
            Case tipo.Financeiras
                sNome = oValida.DescricaoFinanceiras_Get(tb_Codigo.Text.Trim)
                If sNome = "" Then MostraErro(7, 0)
            Case tipo.Agentes
                sNome = oValida.DescricaoAgente_Get(tb_Codigo.Text.Trim)
                If sNome = "" Then MostraErro(104, 0)
            Case tipo.Comerciais
                sNome = oValida.DescricaoComercial_Get(tb_Codigo.Text.Trim)
                If sNome = "" Then MostraErro(2, 0)
        End Select

        If sNome = "" Then
            lb_Nome.Text = ""
            e.Cancel = True
        Else
            lb_Nome.Text = sNome
            CarregaGrelha()
            LimpaMovimento()
        End If
    End Sub

    ''' <summary>A click on a movement brings it into the movement box to be corrected.</summary>
    Private Sub Grelha_TableControlCellClick(ByVal sender As Object, ByVal e As Grouping.GridTableControlCellClickEventArgs) Handles Grelha.TableControlCellClick
        Dim record As Syncfusion.Grouping.Record = Grelha.Table.CurrentRecord
        If record Is Nothing Then Exit Sub

        Dim iId As Integer = TransformaEmInteiro(record.GetValue("Reg_Id"))
        Dim dt As DataTable = Nothing
        Select Case ccTipo
            Case tipo.Financeiras
                dt = oCC.Record_Financeiras_Get(iId)
            Case tipo.Agentes
                dt = oCC.Record_Agentes_Get(iId)
            Case tipo.Comerciais
                dt = oCC.Record_Comerciais_Get(iId)
        End Select
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub

        myMovimento = dt
        iReg = iId
        With dt.Rows(0)
            dt_Data.Value = TransformaEmdata(.Item("dtMov"))
            tb_Documento.Text = .Item("Documento").ToString
            tb_NumDoc.Text = .Item("NumDoc").ToString
            tb_Descricao.Text = .Item("Descricao").ToString
            tb_Valor.Text = Format(TransformaEmDouble(.Item("Valor")), "0.00")
            cb_Sentido.SelectedItem = If(.Item("Sentido").ToString = "D", "D", "C")
        End With
        gb_Movimento.Text = "Alterar movimento"
    End Sub

    ''' <summary>Opens the proposal of the movement (manual movements have none).</summary>
    Private Sub Grelha_TableControlCellDoubleClick(ByVal sender As Object, ByVal e As Grouping.GridTableControlCellClickEventArgs) Handles Grelha.TableControlCellDoubleClick
        Dim record As Syncfusion.Grouping.Record = Grelha.Table.CurrentRecord
        If record Is Nothing Then Exit Sub

        Dim prop As Integer = TransformaEmInteiro(record.GetValue("Proposta"))
        If prop > 0 Then
            myParent.ChamaProposta(prop, record.GetValue("Setor").ToString)
        End If
    End Sub

    ''' <summary>Writes the new movement, or the corrected one, and shows the statement again.</summary>
    Private Sub bt_Confirmar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_Confirmar.Click
        If lb_Nome.Text = "" Then
            tb_Codigo.Select()
            Exit Sub
        End If

        Dim dValor As Double = TransformaEmDouble(tb_Valor.Text)
        If dValor = 0 Then
            MostraErro(200, 0)
            tb_Valor.Select()
            Exit Sub
        End If

        Dim sSentido As String = cb_Sentido.Text
        Dim minhaLOG As New cl_Logs
        If myMovimento Is Nothing Then
            minhaLOG.Log_inserir("Movimento de conta corrente - " & tb_Codigo.Text.Trim & " - " & tb_Descricao.Text)
            Select Case ccTipo
                Case tipo.Financeiras
                    oCC.Extracto_Financeiras_Escrever(dt_Data.Value.Date, tb_Documento.Text, tb_NumDoc.Text, tb_Descricao.Text, dValor, sSentido, tb_Codigo.Text.Trim)
                Case tipo.Agentes
                    oCC.Extracto_Agentes_Escrever(dt_Data.Value.Date, tb_Documento.Text, tb_NumDoc.Text, tb_Descricao.Text, dValor, sSentido, tb_Codigo.Text.Trim)
                Case tipo.Comerciais
                    oCC.Extracto_Comerciais_Escrever(dt_Data.Value.Date, tb_Documento.Text, tb_NumDoc.Text, tb_Descricao.Text, dValor, sSentido, tb_Codigo.Text.Trim)
            End Select
        Else
            minhaLOG.Log_inserir("Alterar movimento de conta corrente - " & tb_Codigo.Text.Trim & " - " & iReg)
            With myMovimento.Rows(0)
                .Item("dtMov") = dt_Data.Value.Date
                .Item("Documento") = tb_Documento.Text
                .Item("NumDoc") = tb_NumDoc.Text
                .Item("Descricao") = tb_Descricao.Text
                .Item("Sentido") = sSentido
                .Item("Valor") = dValor
            End With
            Select Case ccTipo
                Case tipo.Financeiras
                    oCC.Record_Financeiras_Put(myMovimento, iReg)
                Case tipo.Agentes
                    oCC.Record_Agentes_Put(myMovimento, iReg)
                Case tipo.Comerciais
                    oCC.Record_Comerciais_Put(myMovimento, iReg)
            End Select
        End If
        minhaLOG = Nothing

        CarregaGrelha()
        LimpaMovimento()
        dt_Data.Select()
    End Sub

    Private Sub bt_cancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_cancelar.Click
        LimpaMovimento()
        dt_Data.Select()
    End Sub

    Private Sub btSair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btSair.Click
        bPodeSair = True
        Me.Close()
    End Sub

    Private Sub frmContasCorrentes_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmContasCorrentes_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        With btSair
            .Top = Me.ClientSize.Height - (.Height + 10)
            .Left = Me.ClientSize.Width - (.Width + 10)
        End With
        With bt_Confirmar
            .Left = 10
            .Top = btSair.Top
        End With
        With bt_cancelar
            .Top = btSair.Top
            .Left = bt_Confirmar.Left + bt_Confirmar.Width + 10
        End With
        With gb_1
            .Width = Me.ClientSize.Width - 20
        End With
        With gb_Movimento
            .Width = Me.ClientSize.Width - 20
            .Top = btSair.Top - (.Height + 10)
        End With
        With Grelha
            .Width = Me.ClientSize.Width - 20
            .Height = gb_Movimento.Top - (gb_1.Top + gb_1.Height + 20)
        End With
    End Sub

End Class
