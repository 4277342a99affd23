' Handles data entry for the applicant form. Leaving Tb_Codigo checks the taxpayer number, loads
' any existing record into myDataTable and sets rsMode. Gravar later copies every on-screen field
' into that table, either adding a new row or overwriting row 0. The myQueroSair flag lets the
' Validating handlers release focus when the form is being left. Several Validating handlers on
' the last field of a tab page switch TabControl to another page and focus a field there, chaining
' data entry across pages.
Imports Geral.RotinasBase
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports System.ComponentModel

Partial Public Class FrmProponentes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tells Gravar whether to add a row to myDataTable or overwrite its first row;
    ''' Tb_Codigo_Validating sets it from whether the lookup found a record.
    ''' </summary>
    Enum rsTipo
        NewRecord = 1
        UpdateRecord = 2
    End Enum

    ''' <summary>
    ''' Copies the form fields into myDataTable and returns True. If any assignment throws, for
    ''' example on a missing column or a value the column type rejects, it shows the message and
    ''' returns False. It only changes the in-memory table; no database call is made here.
    ''' </summary>
    Private Function Gravar() As Boolean
        Try
            Dim dr As DataRow
            ' New mode builds a detached row and adds it only after every column is set, so a
            ' failure partway through leaves no half-filled row in the table.
            If (rsMode = rsTipo.NewRecord) Then
                dr = myDataTable.NewRow()

                With dr
                    .Item("Nif") = TransformaEmString(Tb_Codigo.Text.ToString)
                    .Item("Nome") = tb_Nome.Text
                    .Item("ClienteVip") = cb_Vip.Checked
                    .Item("Morada") = tb_Morada.Text.ToString
                    .Item("Localidade") = Tb_Localidade.Text.ToString
                    .Item("CodPostal") = Tb_CodigoPostal.Text.ToString
                    .Item("Telefone") = tb_Telefone.Text.ToString
                    .Item("Movel") = tb_Movel.Text.ToString
                    .Item("Fax") = tb_Fax.Text.ToString
                    .Item("Email") = tb_Email.Text.ToString
                    ' Date columns are written only when the picker holds a date. An empty picker
                    ' leaves the column at its default in a new row and at its loaded value when
                    ' updating.
                    If Not dt_DataNascimento.IsNullDate Then .Item("dtNascimento") = TransformaEmdata(dt_DataNascimento.Value)
                    .Item("Naturalidade") = tb_Naturalidade.Text.ToString
                    .Item("Nacionalidade") = tb_Nacionalidade.Text.ToString
                    .Item("BI") = tb_CartaoCidadao.Text.ToString
                    If Not dt_dataValidadeCC.IsNullDate Then
                        .Item("DataValidadeCC") = dt_dataValidadeCC.Value
                    End If
                    .Item("NumSegSocial") = tb_numSegSocial.Text
                    ' Combo boxes are saved by their position in the list, not by their text, so
                    ' the order of their items defines the stored codes.
                    .Item("EstadoCivil") = cb_EstadoCivil.SelectedIndex
                    .Item("Habitacao") = cb_Habitacao.SelectedIndex
                    ' Numeric entries go through TransformaEmInteiro or TransformaEmDouble instead
                    ' of being stored as typed text.
                    .Item("dtMorada") = TransformaEmInteiro(tb_MoradaDesde.Text.ToString)
                    .Item("TituloResidencia_id") = cb_TituloResidencia.SelectedIndex
                    .Item("NDependentes") = TransformaEmInteiro(tb_NumeroDependentes.Text.ToString)
                    .Item("CodValIRS") = tb_CodigoValidacaoIrs.Text.ToString
                    If Not dt_DataCriacaoContaBancaria.IsNullDate Then
                        .Item("DataCriacaoConta") = dt_DataCriacaoContaBancaria.Value
                    End If
                    .Item("Nib") = tb_Iban.Text.ToString
                    .Item("SitProfissional") = cb_SituacaoProfissional.SelectedIndex
                    .Item("Profissao") = tb_Profissao.Text.ToString
                    .Item("SituacaoNaEmpresa") = cb_SituacaoEmpresa.SelectedIndex
                    If Not dt_DataFimContrato.IsNullDate Then
                        .Item("dtFimContrato") = dt_DataFimContrato.Value
                    End If
                    .Item("ActivEmpresa") = tb_ActividadeEmpresa.Text.ToString
                    .Item("AntigEmpresa") = tb_AntiguidadeEmpresa.Text.ToString
                    .Item("Vencimento") = TransformaEmDouble(tb_VencimentoMensal.Value)
                    .Item("NomeEmpresa") = tb_NomeEmpresa.Text.ToString
                    .Item("MoradaEmpresa") = tb_MoradaEmpresa.Text.ToString
                    .Item("Telef1Empresa") = tb_TelefoneEmpresa1.Text.ToString
                    .Item("Telef2Empresa") = tb_TelefoneEmpresa2.Text.ToString


                    .Item("Codigo_Cae") = tb_CodigoCae.Text.ToString
                    .Item("Email_Empresa") = tb_emailTrabalho.Text.ToString
                    If Not dt_DataInicioContrato.IsNullDate Then
                        .Item("DataAdmissao") = dt_DataInicioContrato.Value
                    End If
                    .Item("NIF_Empresa") = tb_NifEmpresa.Text.ToString
                    .Item("RendNaoComprov") = TransformaEmDouble(tb_RendimentosNao.Value)
                    .Item("Obs") = tb_Observacoes.Text.ToString


                    .Item("NumCertidaoComercial") = tb_certidaocomercial.Text
                    .Item("NumCertidaoIES") = tb_CertidaoIES.Text
                    .Item("NumCertidaoIRC") = tb_certidaoIRC.Text
                    .Item("CapitalSocial") = TransformaEmDouble(tb_CapitalSocial.Value)
                    If Not dt_DataConstituicao.IsNullDate Then
                        .Item("DataConstituicao") = dt_DataConstituicao.Value
                    End If

                    'somente em termos de estatistica Fev 2012
                    .Item("Fraude") = cbFraude.Checked

                End With

                myDataTable.Rows.Add(dr)
            Else
                ' Update mode expects the record loaded by Tb_Codigo_Validating to be row 0 and
                ' edits that row in place instead of adding one.
                With myDataTable.Rows(0)
                    .Item("Nif") = TransformaEmString(Tb_Codigo.Text.ToString)
                    .Item("Nome") = tb_Nome.Text
                    .Item("ClienteVip") = cb_Vip.Checked
                    .Item("Morada") = tb_Morada.Text.ToString
                    .Item("Localidade") = Tb_Localidade.Text.ToString
                    .Item("CodPostal") = Tb_CodigoPostal.Text.ToString
                    .Item("Telefone") = tb_Telefone.Text.ToString
                    .Item("Movel") = tb_Movel.Text.ToString
                    .Item("Fax") = tb_Fax.Text.ToString
                    .Item("Email") = tb_Email.Text.ToString
                    If Not dt_DataNascimento.IsNullDate Then .Item("dtNascimento") = dt_DataNascimento.Value
                    .Item("Naturalidade") = tb_Naturalidade.Text.ToString
                    .Item("Nacionalidade") = tb_Nacionalidade.Text.ToString
                    .Item("BI") = tb_CartaoCidadao.Text.ToString
                    If Not dt_dataValidadeCC.IsNullDate Then
                        .Item("DataValidadeCC") = dt_dataValidadeCC.Value
                    End If
                    .Item("NumSegSocial") = tb_numSegSocial.Text
                    .Item("EstadoCivil") = cb_EstadoCivil.SelectedIndex
                    .Item("Habitacao") = cb_Habitacao.SelectedIndex
                    .Item("dtMorada") = TransformaEmInteiro(tb_MoradaDesde.Text.ToString)
                    .Item("TituloResidencia_id") = cb_TituloResidencia.SelectedIndex
                    .Item("NDependentes") = TransformaEmInteiro(tb_NumeroDependentes.Text.ToString)
                    .Item("CodValIRS") = tb_CodigoValidacaoIrs.Text.ToString
                    If Not dt_DataCriacaoContaBancaria.IsNullDate Then
                        .Item("DataCriacaoConta") = dt_DataCriacaoContaBancaria.Value
                    End If
                    .Item("Nib") = tb_Iban.Text.ToString
                    .Item("SitProfissional") = cb_SituacaoProfissional.SelectedIndex
                    .Item("Profissao") = tb_Profissao.Text.ToString
                    .Item("SituacaoNaEmpresa") = cb_SituacaoEmpresa.SelectedIndex
                    If Not dt_DataFimContrato.IsNullDate Then
                        .Item("dtFimContrato") = dt_DataFimContrato.Value
                    End If
                    .Item("ActivEmpresa") = tb_ActividadeEmpresa.Text.ToString
                    .Item("AntigEmpresa") = tb_AntiguidadeEmpresa.Text.ToString
                    .Item("Vencimento") = TransformaEmDouble(tb_VencimentoMensal.Value)
                    .Item("NomeEmpresa") = tb_NomeEmpresa.Text.ToString
                    .Item("MoradaEmpresa") = tb_MoradaEmpresa.Text.ToString
                    .Item("Telef1Empresa") = tb_TelefoneEmpresa1.Text.ToString
                    .Item("Telef2Empresa") = tb_TelefoneEmpresa2.Text.ToString


                    .Item("Codigo_Cae") = tb_CodigoCae.Text.ToString
                    .Item("Email_Empresa") = tb_emailTrabalho.Text.ToString
                    If Not dt_DataInicioContrato.IsNullDate Then
                        .Item("DataAdmissao") = dt_DataInicioContrato.Value
                    End If
                    .Item("NIF_Empresa") = tb_NifEmpresa.Text.ToString
                    .Item("RendNaoComprov") = TransformaEmDouble(tb_RendimentosNao.Value)
                    .Item("Obs") = tb_Observacoes.Text.ToString


                    .Item("NumCertidaoComercial") = tb_certidaocomercial.Text
                    .Item("NumCertidaoIES") = tb_CertidaoIES.Text
                    .Item("NumCertidaoIRC") = tb_certidaoIRC.Text
                    .Item("CapitalSocial") = TransformaEmDouble(tb_CapitalSocial.Value)
                    If Not dt_DataConstituicao.IsNullDate Then
                        .Item("DataConstituicao") = dt_DataConstituicao.Value
                    End If

                    'somente em termos de estatistica Fev 2012
                    .Item("Fraude") = cbFraude.Checked

                End With
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Erro")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens the refusals list for the typed taxpayer number; nothing happens while the code box is
    ''' empty.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim NumSeg As String = String.Empty

        If Tb_Codigo.Text > "" Then
            oLista.RecusasPreponentes(Tb_Codigo.Text.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Lets only backspace (code 8) and the digits 0 to 9 (codes 48 to 57) reach Tb_Codigo; any
    ''' other key press is swallowed by setting Handled.
    ''' </summary>
    Private Sub Tb_Codigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Tb_Codigo.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Tb_Codigo_TextChanged(sender As Object, e As EventArgs) Handles Tb_Codigo.TextChanged

    End Sub

    ''' <summary>
    ''' Runs when focus leaves the code box: validates the NIF, looks the applicant up and, for VIP
    ''' records, enforces access rules before filling the screen. Setting e.Cancel keeps focus in
    ''' the box.
    ''' </summary>
    Private Sub Tb_Codigo_Validating(sender As Object, e As CancelEventArgs) Handles Tb_Codigo.Validating
        ' When the form is being left, all checks are skipped so that validation cannot trap the
        ' user.
        If myQueroSair Then
            e.Cancel = False
        Else

            myQueroSair = False

            'valida NIF
            Dim Base As New Geral.Base

            If Base.VerificaNIF(Tb_Codigo.Text.ToString) = False Then
                ' An invalid NIF can still be accepted. No is the default button, and choosing it
                ' keeps focus here without a lookup.
                If (MsgBox("Número de contribuinte inválido!" & vbNewLine & "Pretende aceitar este número ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + vbDefaultButton2) = vbNo) Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            Try
                ' Replaces myDataTable with the lookup result, which Gravar later fills or
                ' updates.
                myDataTable = oPreponente.Ler(Tb_Codigo.Text.ToString)
                If myDataTable.Rows.Count > 0 Then

                    Dim dr As DataRow
                    dr = myDataTable.Rows(0)
                    With dr
                        ' VIP records are gated only for users whose User_Nivel is below 1; higher
                        ' levels pass straight through with no log entry.
                        If TransformaEmBoolean(.Item("ClienteVip")) = True And mySession.User_Nivel < 1 Then

                            Dim clLogs As New cl_Logs

                            Dim ClAutorizacao As New cl_Autorizacoes
                            ' Both outcomes are logged. A refusal empties the table and the code
                            ' box, keeps focus here and leaves rsMode unchanged.
                            If ClAutorizacao.EstaAutorizado(Tb_Codigo.Text.ToString) Then
                                clLogs.Log_inserir("Acesso autorizado a cliente VIP - " + Tb_Codigo.Text.ToString)
                            Else
                                clLogs.Log_inserir("Tentativa de acesso não autorizada a cliente VIP - " + Tb_Codigo.Text.ToString)
                                MsgBox("Não tem acesso este proponente!", MsgBoxStyle.Critical, "Gestão de Créditos")
                                myDataTable.Rows.Clear()
                                e.Cancel = True
                                Tb_Codigo.Text = ""
                                Exit Sub
                            End If
                            clLogs = Nothing

                        End If
                    End With
                    ' A found record is shown and Gravar switches to overwrite mode; when no
                    ' record is found, the next save adds a new row.
                    Ecran_Preenche()
                    rsMode = rsTipo.UpdateRecord
                Else
                    rsMode = rsTipo.NewRecord
                End If
                myQueroSair = False
                e.Cancel = False

            Catch ex As Exception
                ' On a lookup error the table is emptied but focus may still leave, and rsMode
                ' keeps whatever value it had before.
                MsgBox(ex.Message)
                If myDataTable IsNot Nothing Then myDataTable.Rows.Clear()
                e.Cancel = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Leaving the CAE field jumps to tab index 3 and focuses the notes box. This runs on every
    ''' validation, including when focus leaves by mouse.
    ''' </summary>
    Private Sub tb_CodigoCae_Validating(sender As Object, e As CancelEventArgs) Handles tb_CodigoCae.Validating
        TabControl.SelectedIndex = 3
        tb_Observacoes.Select()
    End Sub

    Private Sub Tb_CodigoPostal_KeyDown(sender As Object, e As KeyEventArgs) Handles Tb_CodigoPostal.KeyDown
        ' Ctrl+F asks the parent form to open postal-code maintenance.
        If e.KeyCode = Keys.F AndAlso e.Modifiers = Keys.Control Then
            Me.myParent.Manutencao_CodigosPostais()
        End If
    End Sub

    Private Sub Tb_CodigoPostal_TextChanged(sender As Object, e As EventArgs) Handles Tb_CodigoPostal.TextChanged

    End Sub

    ''' <summary>
    ''' A postal code is accepted only if the lookup returns a description, which is shown in
    ''' Titulo_CP. Otherwise the label is cleared and focus stays in the field.
    ''' </summary>
    Private Sub Tb_CodigoPostal_Validating(sender As Object, e As CancelEventArgs) Handles Tb_CodigoPostal.Validating

        If myQueroSair Then
            e.Cancel = False
            Exit Sub
        End If

        Dim Lc_codPostal As String
        Lc_codPostal = oValidacoes.DescricaoPostal_Get(Tb_CodigoPostal.Text.ToString)
        If Lc_codPostal.ToString = "" Then
            e.Cancel = True
            Titulo_CP.Text = ""
        Else
            Titulo_CP.Text = Lc_codPostal
            e.Cancel = False
        End If
    End Sub

    Private Sub tb_CodigoValidacaoIrs_TextChanged(sender As Object, e As EventArgs) Handles tb_CodigoValidacaoIrs.TextChanged
    End Sub

    ''' <summary>
    ''' Leaving the IBAN field moves to tab index 2 and focuses the professional-situation combo.
    ''' </summary>
    Private Sub tb_Iban_Validating(sender As Object, e As CancelEventArgs) Handles tb_Iban.Validating
        TabControl.SelectedIndex = 2
        cb_SituacaoProfissional.Select()
    End Sub

    Private Sub tb_MoradaDesde_TextChanged(sender As Object, e As EventArgs) Handles tb_MoradaDesde.TextChanged

    End Sub

    Private Sub tb_NifEmpresa_TextChanged(sender As Object, e As EventArgs) Handles tb_NifEmpresa.TextChanged

    End Sub

    ''' <summary>
    ''' The company NIF is optional: a blank value passes, while a non-blank invalid one needs the
    ''' user's confirmation, as in Tb_Codigo_Validating.
    ''' </summary>
    Private Sub tb_NifEmpresa_Validating(sender As Object, e As CancelEventArgs) Handles tb_NifEmpresa.Validating
        'valida NIF
        If tb_NifEmpresa.Text.ToString.Trim = "" Then
            e.Cancel = False
            Exit Sub
        End If


        Dim Base As New Geral.Base
        If Base.VerificaNIF(tb_NifEmpresa.Text.ToString) = False Then
            If (MsgBox("Número de contribuinte inválido!" & vbNewLine & "Pretende aceitar este número ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + vbDefaultButton2) = vbNo) Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub tb_NumeroDependentes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_NumeroDependentes.KeyPress
        ' Control characters pass, so backspace and clipboard shortcuts still work. Char.IsDigit
        ' also accepts digits from other scripts, and the text is converted by TransformaEmInteiro
        ' in Gravar.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub tb_NumeroDependentes_TextChanged(sender As Object, e As EventArgs) Handles tb_NumeroDependentes.TextChanged

    End Sub

    Private Sub tb_RendimentosNao_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Leaving this field moves to tab index 1 and focuses the bank-account creation date.
    ''' </summary>
    Private Sub tb_RendimentosNao_Validating(sender As Object, e As CancelEventArgs) Handles tb_RendimentosNao.Validating
        TabControl.SelectedIndex = 1
        dt_DataCriacaoContaBancaria.Select()
    End Sub

    ''' <summary>
    ''' Shows the fraud flag in red while it is checked so that it stands out.
    ''' </summary>
    Private Sub cbFraude_CheckStateChanged(sender As Object, e As EventArgs) Handles cbFraude.CheckStateChanged
        If cbFraude.Checked Then
            cbFraude.ForeColor = Color.Red
        Else
            cbFraude.ForeColor = Color.Black
        End If
    End Sub

End Class
