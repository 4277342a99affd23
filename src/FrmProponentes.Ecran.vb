' Resets, fills and lays out the proponent editing form, and keeps the flag myQueroSair in step
' with it. Load centres the form, calls Ecran_Limpa to bind every combo to a list from
' cl_DataAcess and empty every field, then may place sEntraCodigo in the code field.
' Ecran_Preenche copies row 0 of myDataTable into the controls, then looks up fraud reports for
' the loaded NIF and offers to tick the fraud box. myQueroSair is True while clearing runs, on
' closing and when the form loses focus, and False after clearing and on activation.
Imports GestaoCreditos.Utils
Partial Public Class FrmProponentes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has no error handling, so an exception from a list query or a combo reaches the caller; when
    ''' it returns, the result is True.
    ''' </summary>
    Private Function Ecran_Limpa() As Boolean

        ' Stays True while the controls are reset, and goes back to False partway down.
        myQueroSair = True

        'Tabs nova
        TabControl.SelectedIndex = 0

        'Aba Pessoal

        dt_DataNascimento.ShowCheckBox = False
        ' Puts the picker into its empty state, shown as "Sem Data" instead of a date; every date
        ' picker below gets the same five settings.
        dt_DataNascimento.EnableNullDate = True
        dt_DataNascimento.EnableNullKeys = True
        dt_DataNascimento.NullString = "Sem Data"
        dt_DataNascimento.IsNullDate = True

        cb_EstadoCivil.DataSource = cl_DataAcess.EstadoCivil_Lista
        cb_EstadoCivil.DisplayMember = "Designacao"
        cb_EstadoCivil.ValueMember = "Id"
        ' Selects the first entry after binding; an empty list would make this index out of range
        ' and throw.
        cb_EstadoCivil.SelectedIndex = 0

        cb_Habitacao.DataSource = cl_DataAcess.Habitacao_Lista()
        cb_Habitacao.DisplayMember = "Designacao"
        cb_Habitacao.ValueMember = "Id"
        cb_Habitacao.SelectedIndex = 0

        With cb_TituloResidencia
            .DataSource = cl_DataAcess.TituloResidencia_lista()
            .DisplayMember = "Designacao"
            .ValueMember = "Id"
            .SelectedIndex = 0
        End With

        dt_DataCriacaoContaBancaria.ShowCheckBox = False
        dt_DataCriacaoContaBancaria.EnableNullDate = True
        dt_DataCriacaoContaBancaria.EnableNullKeys = True
        dt_DataCriacaoContaBancaria.NullString = "Sem Data"
        dt_DataCriacaoContaBancaria.IsNullDate = True

        With dt_dataValidadeCC
            .ShowCheckBox = False
            .EnableNullDate = True
            .EnableNullKeys = True
            .NullString = "Sem Data"
            .IsNullDate = True
        End With

        tb_numSegSocial.Text = ""

        'Aba Profissional
        With cb_SituacaoProfissional
            .DataSource = cl_DataAcess.SituacaoProfissional_Lista()
            .DisplayMember = "Designacao"
            .ValueMember = "Id"
            .SelectedIndex = 0
        End With

        With cb_SituacaoEmpresa
            .DataSource = cl_DataAcess.SituacaoEmpresa_Lista()
            .DisplayMember = "Designacao"
            .ValueMember = "Id"
            .SelectedIndex = 0

        End With

        With dt_DataInicioContrato
            .ShowCheckBox = False
            .EnableNullDate = True
            .EnableNullKeys = True
            .NullString = "Sem Data"
            .IsNullDate = True
        End With

        With dt_DataFimContrato
            .ShowCheckBox = False
            .EnableNullDate = True
            .EnableNullKeys = True
            .NullString = "Sem Data"
            .IsNullDate = True
        End With

        'Aba Gerais
        Titulo_CP.Text = ""
        Tb_Codigo.Text = ""
        tb_Nome.Text = ""
        cb_Vip.Checked = False
        tb_Morada.Text = ""
        Tb_Localidade.Text = ""
        Tb_CodigoPostal.Text = ""
        tb_Telefone.Text = ""
        tb_Movel.Text = ""
        tb_Fax.Text = ""
        tb_Email.Text = ""

        tb_Naturalidade.Text = ""
        tb_Nacionalidade.Text = ""
        tb_CartaoCidadao.Text = ""

        tb_MoradaDesde.Text = ""
        tb_RendimentosNao.Value = 0
        tb_CodigoValidacaoIrs.Text = ""
        ' The dependents count restarts at "0" rather than blank.
        tb_NumeroDependentes.Text = "0"
        tb_Iban.Text = ""

        'Aba Profissional
        tb_Profissao.Text = ""


        'dados sobre a empresa
        tb_ActividadeEmpresa.Text = ""
        tb_AntiguidadeEmpresa.Text = ""
        tb_VencimentoMensal.Text = ""
        tb_NomeEmpresa.Text = ""
        tb_MoradaEmpresa.Text = ""
        tb_TelefoneEmpresa1.Text = ""
        tb_TelefoneEmpresa2.Text = ""
        tb_CodigoCae.Text = ""
        tb_emailTrabalho.Text = ""
        tb_NifEmpresa.Text = ""

        tb_Observacoes.Text = ""

        ' Already False again when the company registration fields below are cleared.
        myQueroSair = False

        ' Leaves focus in the code field ready for input.
        Tb_Codigo.Select()

        tb_certidaocomercial.Text = ""
        tb_CertidaoIES.Text = ""
        tb_certidaoIRC.Text = ""
        tb_CapitalSocial.Value = 0
        With dt_DataConstituicao
            .ShowCheckBox = False
            .EnableNullDate = True
            .EnableNullKeys = True
            .NullString = "Sem Data"
            .IsNullDate = True
        End With
        cbFraude.Checked = False

        Ecran_Limpa = True

    End Function
    ''' <summary>
    ''' Reads only row 0 of myDataTable. A missing row or column throws inside the Try: the message
    ''' is shown, the result is False, and fields filled before the failure keep their values. The
    ''' fraud lookup after the Try runs either way, using whatever Tb_Codigo holds by then.
    ''' </summary>
    Private Function Ecran_Preenche() As Boolean
        Dim myFraudes As DataTable
        Dim oFraude As Fraude
        Dim myRow As DataRow
        Dim resposta As String

        Try
            Tb_Codigo.Text = myDataTable.Rows(0)("Nif").ToString
            tb_Nome.Text = myDataTable.Rows(0)("Nome").ToString
            cb_Vip.Checked = TransformaEmBoolean(myDataTable.Rows(0)("ClienteVip")) 'eh boolean entra campo tabboolean
            tb_Morada.Text = myDataTable.Rows(0)("Morada").ToString
            Tb_Localidade.Text = myDataTable.Rows(0)("Localidade").ToString
            Tb_CodigoPostal.Text = myDataTable.Rows(0)("CodPostal").ToString
            ' Must follow the postal code line, since the description is looked up from the code
            ' just placed in the field.
            Titulo_CP.Text = oValidacoes.DescricaoPostal_Get(Tb_CodigoPostal.Text.ToString)

            tb_Telefone.Text = myDataTable.Rows(0)("Telefone").ToString
            tb_Movel.Text = myDataTable.Rows(0)("Movel").ToString
            tb_Fax.Text = myDataTable.Rows(0)("Fax").ToString
            tb_Email.Text = myDataTable.Rows(0)("Email").ToString


            ' A DBNull column would turn into an empty string, which is not a date, so the picker
            ' is set to its empty state instead.
            If IsDBNull(myDataTable.Rows(0)("dtNascimento")) Then
                'Limpa o campo 
                dt_DataNascimento.IsNullDate = True
            Else
                dt_DataNascimento.Value = myDataTable.Rows(0)("dtNascimento").ToString
            End If

            tb_Naturalidade.Text = myDataTable.Rows(0)("Naturalidade").ToString
            tb_Nacionalidade.Text = myDataTable.Rows(0)("Nacionalidade").ToString
            tb_CartaoCidadao.Text = myDataTable.Rows(0)("BI").ToString
            If IsDBNull(myDataTable.Rows(0)("DataValidadeCC")) Then
                'Limpa o campo 
                dt_dataValidadeCC.IsNullDate = True
            Else
                dt_dataValidadeCC.Value = myDataTable.Rows(0)("DataValidadeCC").ToString
            End If
            tb_numSegSocial.Text = TransformaEmString(myDataTable.Rows(0)("NumSegSocial").ToString)
            ' The stored number is used as a list position, not matched against Id, so it only
            ' selects the right row while the list order matches those numbers. A blank value
            ' selects the first entry.
            cb_EstadoCivil.SelectedIndex = TransformaEmInteiro(myDataTable.Rows(0)("EstadoCivil").ToString)
            ' An index beyond the combo's item count throws, which is caught below and stops
            ' filling the remaining fields.
            cb_Habitacao.SelectedIndex = TransformaEmInteiro(myDataTable.Rows(0)("Habitacao").ToString)
            tb_MoradaDesde.Text = myDataTable.Rows(0)("dtMorada").ToString
            tb_CodigoValidacaoIrs.Text = myDataTable.Rows(0)("CodValIRS").ToString
            tb_NumeroDependentes.Text = TransformaEmInteiro(myDataTable.Rows(0)("NDependentes").ToString)

            cb_TituloResidencia.SelectedIndex = TransformaEmInteiro(myDataTable.Rows(0)("TituloResidencia_id").ToString)

            If IsDBNull(myDataTable.Rows(0)("DataCriacaoConta")) Then
                'Limpa o campo 
                dt_DataCriacaoContaBancaria.IsNullDate = True
            Else
                dt_DataCriacaoContaBancaria.Value = myDataTable.Rows(0)("DataCriacaoConta").ToString
            End If

            tb_Iban.Text = myDataTable.Rows(0)("Nib").ToString

            cb_SituacaoProfissional.SelectedIndex = TransformaEmInteiro(myDataTable.Rows(0)("SitProfissional").ToString)
            tb_Profissao.Text = myDataTable.Rows(0)("Profissao").ToString

            cb_SituacaoEmpresa.SelectedIndex = TransformaEmInteiro(myDataTable.Rows(0)("SituacaoNaEmpresa").ToString)
            If IsDBNull(myDataTable.Rows(0)("DataAdmissao")) Then
                'Limpa o campo 
                dt_DataInicioContrato.IsNullDate = True
            Else
                dt_DataInicioContrato.Value = myDataTable.Rows(0)("DataAdmissao").ToString
            End If

            If IsDBNull(myDataTable.Rows(0)("dtFimContrato")) Then
                'Limpa o campo 
                dt_DataFimContrato.IsNullDate = True
            Else
                dt_DataFimContrato.Value = myDataTable.Rows(0)("dtFimContrato").ToString
            End If

            tb_ActividadeEmpresa.Text = myDataTable.Rows(0)("ActivEmpresa").ToString
            tb_AntiguidadeEmpresa.Text = myDataTable.Rows(0)("AntigEmpresa").ToString
            tb_VencimentoMensal.Text = myDataTable.Rows(0)("Vencimento").ToString
            tb_NomeEmpresa.Text = myDataTable.Rows(0)("NomeEmpresa").ToString
            tb_MoradaEmpresa.Text = myDataTable.Rows(0)("MoradaEmpresa").ToString
            tb_TelefoneEmpresa1.Text = myDataTable.Rows(0)("Telef1Empresa").ToString
            tb_TelefoneEmpresa2.Text = myDataTable.Rows(0)("Telef2Empresa").ToString
            tb_CodigoCae.Text = myDataTable.Rows(0)("Codigo_Cae").ToString
            tb_emailTrabalho.Text = myDataTable.Rows(0)("Email_Empresa").ToString
            tb_NifEmpresa.Text = myDataTable.Rows(0)("NIF_Empresa").ToString
            tb_RendimentosNao.Text = myDataTable.Rows(0)("RendNaoComprov").ToString

            tb_Observacoes.Text = myDataTable.Rows(0)("Obs").ToString
            tb_certidaocomercial.Text = TransformaEmString(myDataTable.Rows(0)("NumCertidaoComercial"))
            tb_CertidaoIES.Text = TransformaEmString(myDataTable.Rows(0)("NumCertidaoIES"))
            tb_certidaoIRC.Text = TransformaEmString(myDataTable.Rows(0)("NumCertidaoIRC"))

            tb_CapitalSocial.Value = TransformaEmDouble(myDataTable.Rows(0)("CapitalSocial"))
            If IsDBNull(myDataTable.Rows(0)("DataConstituicao")) Then
                'Limpa o campo 
                dt_DataConstituicao.IsNullDate = True
            Else
                dt_DataConstituicao.Value = myDataTable.Rows(0)("DataConstituicao").ToString
            End If

            ' Sets the box from the stored flag; the fraud dialog further down can later tick it
            ' but never clears it.
            If TransformaEmBoolean(myDataTable.Rows(0)("Fraude")) = False Then
                cbFraude.Checked = False
            Else
                cbFraude.Checked = True
            End If

            Ecran_Preenche = True
        Catch ex As Exception
            Ecran_Preenche = False
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Erro")
        End Try

        ' Verificar fraude

        oFraude = New Fraude
        ' Runs outside the Try, so an exception from Verificar reaches the caller.
        myFraudes = oFraude.Verificar(Tb_Codigo.Text)
        If myFraudes.Rows.Count > 0 Then
            resposta = "Este conftribuinte foi reportado como fraude." & vbNewLine
            For Each myRow In myFraudes.Rows
                ' Each report adds one line with who reported it and its date as day/month/year,
                ' all under the heading line.
                resposta = resposta & "Reportado por " & myRow("QuemReportou") & " em " & String.Format("{0:dd/MM/yyyy}", myRow("Data")) & vbNewLine
            Next
            resposta = resposta & vbNewLine & "Deseja classificar como Fraude ?"
            ' Only Yes ticks the box; No leaves the stored value, so a stored mark is never
            ' removed here.
            If (MsgBox(resposta, MsgBoxStyle.YesNo + MsgBoxStyle.Critical)) = MsgBoxResult.Yes Then
                cbFraude.Checked = True
            End If
        End If

        myFraudes = Nothing
    End Function


    ''' <summary>
    ''' Closing is never cancelled; the flag is raised as the form goes.
    ''' </summary>
    Private Sub FrmPreponentes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        myQueroSair = True
        e.Cancel = False
    End Sub
    ''' <summary>
    ''' Turns Enter into Tab so Enter moves to the next field; this sees keys typed in child
    ''' controls only because Load sets KeyPreview.
    ''' </summary>
    Private Sub FrmPreponentes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyData = Keys.Enter) Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If

    End Sub
    Private Sub FrmPreponentes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Copies the MDI parent's icon, so the form must be opened as an MDI child or this
        ' dereferences Nothing.
        Me.Icon = Me.MdiParent.Icon

        ' A first centring on the primary screen; the location computed a few lines down replaces
        ' it.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2

        Dim area As System.Drawing.Rectangle
        ' For an MDI child the parent is its client area, so the form is centred inside it;
        ' otherwise it is centred in the working area of the screen it is on.
        If Not Me.Parent Is Nothing Then area = Me.Parent.RectangleToScreen(Me.Parent.ClientRectangle) Else area = Screen.FromPoint(Me.Location).WorkingArea
        ' Integer division keeps the result whole: an area 1920 wide with a form 800 wide gives
        ' Left plus 560.
        Dim x = area.Left + (area.Width - Me.Width) \ 2
        Dim y = area.Top + (area.Height - Me.Height) \ 2
        Me.Location = New Point(x, y)

        Me.Text = "Preponentes"
        Me.KeyPreview = True

        ' Clearing must come before the incoming code is written, or Ecran_Limpa would wipe it.
        Call Ecran_Limpa()

        ' True only for a code that is not blank after trimming.
        If sEntraCodigo.ToString.Trim > "" Then
            'Coloca No controlo de pesquisa

            Tb_Codigo.Text = sEntraCodigo
            Tb_Codigo.Select()
            ' Focus leaves the code field as if the user had tabbed out of it after typing. The
            ' Tab is made here: Mono's SendKeys would reach the caller's window, still the active one.
            Me.SelectNextControl(Tb_Codigo, True, True, True, True)
        End If
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        FrmPreponentes_Resize(Me, EventArgs.Empty)

    End Sub
    ''' <summary>
    ''' Places everything from the current client size, so it works at any window size.
    ''' </summary>
    Private Sub FrmPreponentes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        With TabControl
            .Left = 10
            ' The panel, laid out below, is the client width less 20.
            .Width = Me.ClientSize.Width - 40
        End With

        ' The notes box is kept 6 narrower than the tab control.
        tb_Observacoes.Width = TabControl.Width - 6

        With BtConfirmar
            ' Bottom row of buttons sits 10 above the client bottom: with height 600 and a button
            ' 30 high, Top is 560.
            .Top = Me.ClientSize.Height - (.Height + 10)
            ' Reads Painel.Left before the panel block at the end sets it, so the button follows
            ' the panel's previous Left (10 once laid out).
            .Left = Painel.Left
        End With

        With btCancelar
            .Top = BtConfirmar.Top
            ' Cancel and Anular follow Confirmar left to right, each 10 past the previous button's
            ' right edge.
            .Left = BtConfirmar.Left + BtConfirmar.Width + 10
        End With

        With btAnular
            .Top = btCancelar.Top
            .Left = btCancelar.Left + btCancelar.Width + 10

        End With


        With btSair
            .Top = BtConfirmar.Top
            ' Sair is aligned to the right edge, 10 in from it.
            .Left = Me.ClientSize.Width - (btSair.Width + 10)
        End With

        With Painel
            .Top = 10
            .Left = 10
            .Width = Me.ClientSize.Width - 20
            ' The panel ends 10 above the buttons: with buttons at 560 the height is 540, so its
            ' bottom is at 550.
            .Height = BtConfirmar.Top - 20
        End With

    End Sub
    ''' <summary>
    ''' Lowered while this form is the active window.
    ''' </summary>
    Private Sub FrmProponentes_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        myQueroSair = False
    End Sub
    ''' <summary>
    ''' Raised when another window takes focus.
    ''' </summary>
    Private Sub FrmProponentes_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        myQueroSair = True
    End Sub
End Class
