<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProcComissoes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.gb_1 = New System.Windows.Forms.GroupBox
        Me.lb_ObjectivosAcumulados = New System.Windows.Forms.Label
        Me.lb_ObjectivosMensais = New System.Windows.Forms.Label
        Me.tb_OAD = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        Me.tb_OAR = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        Me.tb_OAP = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        Me.tb_OMD = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        Me.tb_OMR = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        Me.tb_OMP = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        Me.bt_Pesquisar = New System.Windows.Forms.Button
        Me.cb_Ano = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv
        Me.cb_Mes = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv
        Me.cb_DataAbertura = New System.Windows.Forms.CheckBox
        Me.lb_Nome = New System.Windows.Forms.Label
        Me.cb_SetorGrelha = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv
        Me.Lb_Setor = New System.Windows.Forms.Label
        Me.bt_Lista = New Syncfusion.Windows.Forms.ButtonAdv
        Me.tb_Codigo = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        Me.Lb_Codigo = New System.Windows.Forms.Label
        Me.Grelha = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
        Me.btSair = New System.Windows.Forms.Button
        Me.bt_Confirmar = New System.Windows.Forms.Button
        Me.bt_cancelar = New System.Windows.Forms.Button
        Me.Pb = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv
        Me.bt_ExportarExcell = New System.Windows.Forms.Button
        Me.Dialogo = New System.Windows.Forms.SaveFileDialog
        Me.gb_1.SuspendLayout()
        CType(Me.tb_OAD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_OAR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_OAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_OMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_OMR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_OMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_Ano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_Mes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cb_SetorGrelha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grelha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gb_1
        '
        Me.gb_1.Controls.Add(Me.lb_ObjectivosAcumulados)
        Me.gb_1.Controls.Add(Me.lb_ObjectivosMensais)
        Me.gb_1.Controls.Add(Me.tb_OAD)
        Me.gb_1.Controls.Add(Me.tb_OAR)
        Me.gb_1.Controls.Add(Me.tb_OAP)
        Me.gb_1.Controls.Add(Me.tb_OMD)
        Me.gb_1.Controls.Add(Me.tb_OMR)
        Me.gb_1.Controls.Add(Me.tb_OMP)
        Me.gb_1.Controls.Add(Me.bt_Pesquisar)
        Me.gb_1.Controls.Add(Me.cb_Ano)
        Me.gb_1.Controls.Add(Me.cb_Mes)
        Me.gb_1.Controls.Add(Me.cb_DataAbertura)
        Me.gb_1.Controls.Add(Me.lb_Nome)
        Me.gb_1.Controls.Add(Me.cb_SetorGrelha)
        Me.gb_1.Controls.Add(Me.Lb_Setor)
        Me.gb_1.Controls.Add(Me.bt_Lista)
        Me.gb_1.Controls.Add(Me.tb_Codigo)
        Me.gb_1.Controls.Add(Me.Lb_Codigo)
        Me.gb_1.Location = New System.Drawing.Point(11, 12)
        Me.gb_1.Name = "gb_1"
        Me.gb_1.Size = New System.Drawing.Size(1183, 82)
        Me.gb_1.TabIndex = 1
        Me.gb_1.TabStop = False
        '
        'lb_ObjectivosAcumulados
        '
        Me.lb_ObjectivosAcumulados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_ObjectivosAcumulados.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_ObjectivosAcumulados.Location = New System.Drawing.Point(804, 44)
        Me.lb_ObjectivosAcumulados.Name = "lb_ObjectivosAcumulados"
        Me.lb_ObjectivosAcumulados.Size = New System.Drawing.Size(122, 19)
        Me.lb_ObjectivosAcumulados.TabIndex = 24
        Me.lb_ObjectivosAcumulados.Text = "Objectivos Acumulados"
        Me.lb_ObjectivosAcumulados.Visible = False
        '
        'lb_ObjectivosMensais
        '
        Me.lb_ObjectivosMensais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_ObjectivosMensais.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_ObjectivosMensais.Location = New System.Drawing.Point(804, 20)
        Me.lb_ObjectivosMensais.Name = "lb_ObjectivosMensais"
        Me.lb_ObjectivosMensais.Size = New System.Drawing.Size(122, 19)
        Me.lb_ObjectivosMensais.TabIndex = 23
        Me.lb_ObjectivosMensais.Text = "Objectivos Mensais"
        Me.lb_ObjectivosMensais.Visible = False
        '
        'tb_OAD
        '
        Me.tb_OAD.AcceptsReturn = True
        Me.tb_OAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_OAD.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_OAD.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_OAD.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_OAD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_OAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_OAD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_OAD.Location = New System.Drawing.Point(1100, 44)
        Me.tb_OAD.MaxLength = 10
        Me.tb_OAD.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_OAD.Name = "tb_OAD"
        Me.tb_OAD.Size = New System.Drawing.Size(78, 20)
        Me.tb_OAD.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_OAD.TabIndex = 22
        Me.tb_OAD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_OAD.UseBorderColorOnFocus = True
        Me.tb_OAD.Visible = False
        '
        'tb_OAR
        '
        Me.tb_OAR.AcceptsReturn = True
        Me.tb_OAR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_OAR.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_OAR.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_OAR.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_OAR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_OAR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_OAR.Location = New System.Drawing.Point(1016, 44)
        Me.tb_OAR.MaxLength = 10
        Me.tb_OAR.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_OAR.Name = "tb_OAR"
        Me.tb_OAR.Size = New System.Drawing.Size(78, 20)
        Me.tb_OAR.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_OAR.TabIndex = 21
        Me.tb_OAR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_OAR.UseBorderColorOnFocus = True
        Me.tb_OAR.Visible = False
        '
        'tb_OAP
        '
        Me.tb_OAP.AcceptsReturn = True
        Me.tb_OAP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_OAP.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_OAP.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_OAP.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_OAP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_OAP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_OAP.Location = New System.Drawing.Point(932, 44)
        Me.tb_OAP.MaxLength = 10
        Me.tb_OAP.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_OAP.Name = "tb_OAP"
        Me.tb_OAP.Size = New System.Drawing.Size(78, 20)
        Me.tb_OAP.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_OAP.TabIndex = 20
        Me.tb_OAP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_OAP.UseBorderColorOnFocus = True
        Me.tb_OAP.Visible = False
        '
        'tb_OMD
        '
        Me.tb_OMD.AcceptsReturn = True
        Me.tb_OMD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_OMD.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_OMD.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_OMD.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_OMD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_OMD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_OMD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_OMD.Location = New System.Drawing.Point(1100, 20)
        Me.tb_OMD.MaxLength = 10
        Me.tb_OMD.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_OMD.Name = "tb_OMD"
        Me.tb_OMD.Size = New System.Drawing.Size(78, 20)
        Me.tb_OMD.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_OMD.TabIndex = 19
        Me.tb_OMD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_OMD.UseBorderColorOnFocus = True
        Me.tb_OMD.Visible = False
        '
        'tb_OMR
        '
        Me.tb_OMR.AcceptsReturn = True
        Me.tb_OMR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_OMR.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_OMR.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_OMR.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_OMR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_OMR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_OMR.Location = New System.Drawing.Point(1016, 20)
        Me.tb_OMR.MaxLength = 10
        Me.tb_OMR.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_OMR.Name = "tb_OMR"
        Me.tb_OMR.Size = New System.Drawing.Size(78, 20)
        Me.tb_OMR.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_OMR.TabIndex = 18
        Me.tb_OMR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_OMR.UseBorderColorOnFocus = True
        Me.tb_OMR.Visible = False
        '
        'tb_OMP
        '
        Me.tb_OMP.AcceptsReturn = True
        Me.tb_OMP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_OMP.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_OMP.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_OMP.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_OMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_OMP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_OMP.Location = New System.Drawing.Point(932, 20)
        Me.tb_OMP.MaxLength = 10
        Me.tb_OMP.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_OMP.Name = "tb_OMP"
        Me.tb_OMP.Size = New System.Drawing.Size(78, 20)
        Me.tb_OMP.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_OMP.TabIndex = 17
        Me.tb_OMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_OMP.UseBorderColorOnFocus = True
        Me.tb_OMP.Visible = False
        '
        'bt_Pesquisar
        '
        Me.bt_Pesquisar.CausesValidation = False
        Me.bt_Pesquisar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bt_Pesquisar.Location = New System.Drawing.Point(678, 48)
        Me.bt_Pesquisar.Name = "bt_Pesquisar"
        Me.bt_Pesquisar.Size = New System.Drawing.Size(75, 23)
        Me.bt_Pesquisar.TabIndex = 16
        Me.bt_Pesquisar.Text = "&Pesquisar"
        Me.bt_Pesquisar.UseVisualStyleBackColor = True
        '
        'cb_Ano
        '
        Me.cb_Ano.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_Ano.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_Ano.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_Ano.Location = New System.Drawing.Point(519, 48)
        Me.cb_Ano.Name = "cb_Ano"
        Me.cb_Ano.Size = New System.Drawing.Size(121, 21)
        Me.cb_Ano.TabIndex = 5
        Me.cb_Ano.Text = "ComboBoxAdv1"
        '
        'cb_Mes
        '
        Me.cb_Mes.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_Mes.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_Mes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_Mes.Location = New System.Drawing.Point(252, 48)
        Me.cb_Mes.Name = "cb_Mes"
        Me.cb_Mes.Size = New System.Drawing.Size(121, 21)
        Me.cb_Mes.TabIndex = 4
        Me.cb_Mes.Text = "ComboBoxAdv1"
        '
        'cb_DataAbertura
        '
        Me.cb_DataAbertura.AutoSize = True
        Me.cb_DataAbertura.Location = New System.Drawing.Point(71, 48)
        Me.cb_DataAbertura.Name = "cb_DataAbertura"
        Me.cb_DataAbertura.Size = New System.Drawing.Size(107, 17)
        Me.cb_DataAbertura.TabIndex = 3
        Me.cb_DataAbertura.Text = "Data de Abertura"
        Me.cb_DataAbertura.UseVisualStyleBackColor = True
        '
        'lb_Nome
        '
        Me.lb_Nome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Nome.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Nome.Location = New System.Drawing.Point(365, 19)
        Me.lb_Nome.Name = "lb_Nome"
        Me.lb_Nome.Size = New System.Drawing.Size(275, 19)
        Me.lb_Nome.TabIndex = 15
        Me.lb_Nome.Text = "Setor"
        '
        'cb_SetorGrelha
        '
        Me.cb_SetorGrelha.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_SetorGrelha.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_SetorGrelha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_SetorGrelha.Location = New System.Drawing.Point(71, 19)
        Me.cb_SetorGrelha.Name = "cb_SetorGrelha"
        Me.cb_SetorGrelha.Size = New System.Drawing.Size(121, 21)
        Me.cb_SetorGrelha.TabIndex = 1
        Me.cb_SetorGrelha.Text = "ComboBoxAdv1"
        '
        'Lb_Setor
        '
        Me.Lb_Setor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_Setor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Setor.Location = New System.Drawing.Point(8, 19)
        Me.Lb_Setor.Name = "Lb_Setor"
        Me.Lb_Setor.Size = New System.Drawing.Size(57, 19)
        Me.Lb_Setor.TabIndex = 14
        Me.Lb_Setor.Text = "Setor"
        '
        'bt_Lista
        '
        Me.bt_Lista.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista.CausesValidation = False
        Me.bt_Lista.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bt_Lista.IsBackStageButton = False
        Me.bt_Lista.Location = New System.Drawing.Point(336, 19)
        Me.bt_Lista.Name = "bt_Lista"
        Me.bt_Lista.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista.TabIndex = 12
        Me.bt_Lista.TabStop = False
        Me.bt_Lista.Text = "..."
        '
        'tb_Codigo
        '
        Me.tb_Codigo.AcceptsReturn = True
        Me.tb_Codigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Codigo.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Codigo.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Codigo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Codigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Codigo.Location = New System.Drawing.Point(252, 19)
        Me.tb_Codigo.MaxLength = 10
        Me.tb_Codigo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Codigo.Name = "tb_Codigo"
        Me.tb_Codigo.Size = New System.Drawing.Size(78, 20)
        Me.tb_Codigo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_Codigo.TabIndex = 2
        Me.tb_Codigo.UseBorderColorOnFocus = True
        '
        'Lb_Codigo
        '
        Me.Lb_Codigo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Codigo.Location = New System.Drawing.Point(198, 20)
        Me.Lb_Codigo.Name = "Lb_Codigo"
        Me.Lb_Codigo.Size = New System.Drawing.Size(57, 19)
        Me.Lb_Codigo.TabIndex = 11
        Me.Lb_Codigo.Text = "Código"
        '
        'Grelha
        '
        Me.Grelha.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Grelha.BackColor = System.Drawing.SystemColors.Window
        Me.Grelha.Location = New System.Drawing.Point(11, 204)
        Me.Grelha.Name = "Grelha"
        Me.Grelha.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.GrayWhenLostFocus
        Me.Grelha.Size = New System.Drawing.Size(772, 81)
        Me.Grelha.TabIndex = 9
        Me.Grelha.Text = "GridGroupingControl1"
        Me.Grelha.UseRightToLeftCompatibleTextBox = True
        Me.Grelha.VersionInfo = "16.4460.0.42"
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(689, 342)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 10
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'bt_Confirmar
        '
        Me.bt_Confirmar.CausesValidation = False
        Me.bt_Confirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bt_Confirmar.Location = New System.Drawing.Point(12, 342)
        Me.bt_Confirmar.Name = "bt_Confirmar"
        Me.bt_Confirmar.Size = New System.Drawing.Size(104, 23)
        Me.bt_Confirmar.TabIndex = 11
        Me.bt_Confirmar.Text = "&Confirmar"
        Me.bt_Confirmar.UseVisualStyleBackColor = True
        '
        'bt_cancelar
        '
        Me.bt_cancelar.CausesValidation = False
        Me.bt_cancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bt_cancelar.Location = New System.Drawing.Point(142, 342)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(104, 23)
        Me.bt_cancelar.TabIndex = 12
        Me.bt_cancelar.Text = "C&ancelar"
        Me.bt_cancelar.UseVisualStyleBackColor = True
        '
        'Pb
        '
        Me.Pb.BackgroundStyle = Syncfusion.Windows.Forms.Tools.ProgressBarBackgroundStyles.Office2007
        Me.Pb.BackMultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.Pb.BackSegments = False
        Me.Pb.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pb.CustomText = ""
        Me.Pb.CustomWaitingRender = False
        Me.Pb.ForegroundImage = Nothing
        Me.Pb.Location = New System.Drawing.Point(263, 341)
        Me.Pb.MultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.Pb.Name = "Pb"
        Me.Pb.ProgressStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.Office2010
        Me.Pb.SegmentWidth = 12
        Me.Pb.Size = New System.Drawing.Size(420, 23)
        Me.Pb.TabIndex = 13
        Me.Pb.Text = "ProgressBarAdv1"
        Me.Pb.ThemesEnabled = False
        Me.Pb.WaitingGradientWidth = 400
        '
        'bt_ExportarExcell
        '
        Me.bt_ExportarExcell.CausesValidation = False
        Me.bt_ExportarExcell.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bt_ExportarExcell.Location = New System.Drawing.Point(547, 415)
        Me.bt_ExportarExcell.Name = "bt_ExportarExcell"
        Me.bt_ExportarExcell.Size = New System.Drawing.Size(104, 23)
        Me.bt_ExportarExcell.TabIndex = 14
        Me.bt_ExportarExcell.Text = "Exportar &Excell"
        Me.bt_ExportarExcell.UseVisualStyleBackColor = True
        '
        'frmProcComissoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1236, 450)
        Me.Controls.Add(Me.bt_ExportarExcell)
        Me.Controls.Add(Me.Pb)
        Me.Controls.Add(Me.bt_cancelar)
        Me.Controls.Add(Me.bt_Confirmar)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.Grelha)
        Me.Controls.Add(Me.gb_1)
        Me.KeyPreview = True
        Me.Name = "frmProcComissoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmProcComissoesvb"
        Me.gb_1.ResumeLayout(False)
        Me.gb_1.PerformLayout()
        CType(Me.tb_OAD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_OAR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_OAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_OMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_OMR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_OMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_Ano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_Mes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cb_SetorGrelha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grelha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gb_1 As System.Windows.Forms.GroupBox
    Friend WithEvents bt_Lista As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents tb_Codigo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Lb_Codigo As System.Windows.Forms.Label
    Friend WithEvents Grelha As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents bt_Confirmar As System.Windows.Forms.Button
    Friend WithEvents bt_cancelar As System.Windows.Forms.Button
    Friend WithEvents cb_SetorGrelha As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents Lb_Setor As System.Windows.Forms.Label
    Friend WithEvents lb_Nome As System.Windows.Forms.Label
    Friend WithEvents cb_Ano As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents cb_Mes As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents cb_DataAbertura As System.Windows.Forms.CheckBox
    Friend WithEvents bt_Pesquisar As System.Windows.Forms.Button
    Friend WithEvents Pb As Syncfusion.Windows.Forms.Tools.ProgressBarAdv
    Friend WithEvents lb_ObjectivosAcumulados As System.Windows.Forms.Label
    Friend WithEvents lb_ObjectivosMensais As System.Windows.Forms.Label
    Friend WithEvents tb_OAD As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_OAR As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_OAP As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_OMD As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_OMR As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_OMP As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents bt_ExportarExcell As System.Windows.Forms.Button
    Friend WithEvents Dialogo As System.Windows.Forms.SaveFileDialog
End Class
