<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecusaPropostaFinanciada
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
        Me.components = New System.ComponentModel.Container()
        Me.Painel = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.lb_Motivo = New System.Windows.Forms.Label()
        Me.cb_Setores = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.bt_Proposta = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.tb_Processo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Lb_Proposta = New System.Windows.Forms.Label()
        Me.btSair = New System.Windows.Forms.Button()
        Me.btCancelar = New System.Windows.Forms.Button()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        Me.tb_Motivo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.dt_Data = New Syncfusion.Windows.Forms.Tools.DateTimePickerAdv()
        Me.lb_DataRecusa = New System.Windows.Forms.Label()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        CType(Me.cb_Setores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Processo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Motivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.lb_DataRecusa)
        Me.Painel.Controls.Add(Me.dt_Data)
        Me.Painel.Controls.Add(Me.tb_Motivo)
        Me.Painel.Controls.Add(Me.lb_Motivo)
        Me.Painel.Controls.Add(Me.cb_Setores)
        Me.Painel.Controls.Add(Me.bt_Proposta)
        Me.Painel.Controls.Add(Me.tb_Processo)
        Me.Painel.Controls.Add(Me.Lb_Proposta)
        Me.Painel.Location = New System.Drawing.Point(12, 12)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(512, 219)
        Me.Painel.TabIndex = 0
        '
        'lb_Motivo
        '
        Me.lb_Motivo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Motivo.Location = New System.Drawing.Point(20, 102)
        Me.lb_Motivo.Name = "lb_Motivo"
        Me.lb_Motivo.Size = New System.Drawing.Size(57, 19)
        Me.lb_Motivo.TabIndex = 8
        Me.lb_Motivo.Text = "Motivo:"
        '
        'cb_Setores
        '
        Me.cb_Setores.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cb_Setores.BeforeTouchSize = New System.Drawing.Size(121, 21)
        Me.cb_Setores.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.cb_Setores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb_Setores.Location = New System.Drawing.Point(26, 18)
        Me.cb_Setores.Name = "cb_Setores"
        Me.cb_Setores.Size = New System.Drawing.Size(121, 21)
        Me.cb_Setores.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.cb_Setores.TabIndex = 0
        Me.cb_Setores.Text = "ComboBoxAdv1"
        '
        'bt_Proposta
        '
        Me.bt_Proposta.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Proposta.CausesValidation = False
        Me.bt_Proposta.IsBackStageButton = False
        Me.bt_Proposta.Location = New System.Drawing.Point(179, 66)
        Me.bt_Proposta.Name = "bt_Proposta"
        Me.bt_Proposta.Size = New System.Drawing.Size(23, 23)
        Me.bt_Proposta.TabIndex = 6
        Me.bt_Proposta.TabStop = False
        Me.bt_Proposta.Text = "..."
        '
        'tb_Processo
        '
        Me.tb_Processo.AcceptsReturn = True
        Me.tb_Processo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Processo.BeforeTouchSize = New System.Drawing.Size(386, 60)
        Me.tb_Processo.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Processo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Processo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Processo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Processo.Location = New System.Drawing.Point(94, 66)
        Me.tb_Processo.MaxLength = 10
        Me.tb_Processo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Processo.Name = "tb_Processo"
        Me.tb_Processo.Size = New System.Drawing.Size(78, 20)
        Me.tb_Processo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Processo.TabIndex = 1
        Me.tb_Processo.UseBorderColorOnFocus = True
        '
        'Lb_Proposta
        '
        Me.Lb_Proposta.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Proposta.Location = New System.Drawing.Point(20, 67)
        Me.Lb_Proposta.Name = "Lb_Proposta"
        Me.Lb_Proposta.Size = New System.Drawing.Size(57, 19)
        Me.Lb_Proposta.TabIndex = 0
        Me.Lb_Proposta.Text = "Proposta:"
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(277, 302)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 24)
        Me.btSair.TabIndex = 6
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'btCancelar
        '
        Me.btCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btCancelar.Location = New System.Drawing.Point(106, 302)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(75, 24)
        Me.btCancelar.TabIndex = 5
        Me.btCancelar.Text = "Ca&ncelar"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'BtConfirmar
        '
        Me.BtConfirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtConfirmar.Location = New System.Drawing.Point(25, 302)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(75, 24)
        Me.BtConfirmar.TabIndex = 4
        Me.BtConfirmar.Text = "&Confirmar"
        Me.BtConfirmar.UseVisualStyleBackColor = True
        '
        'tb_Motivo
        '
        Me.tb_Motivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Motivo.BeforeTouchSize = New System.Drawing.Size(386, 60)
        Me.tb_Motivo.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Motivo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Motivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Motivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Motivo.Location = New System.Drawing.Point(94, 102)
        Me.tb_Motivo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Motivo.Multiline = True
        Me.tb_Motivo.Name = "tb_Motivo"
        Me.tb_Motivo.Size = New System.Drawing.Size(386, 60)
        Me.tb_Motivo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Office2016Colorful
        Me.tb_Motivo.TabIndex = 3
        '
        'dt_Data
        '
        Me.dt_Data.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_Data.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.dt_Data.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.dt_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt_Data.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_Data.CalendarSize = New System.Drawing.Size(189, 176)
        Me.dt_Data.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dt_Data.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_Data.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_Data.DropDownImage = Nothing
        Me.dt_Data.DropDownNormalColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dt_Data.EnableNullDate = False
        Me.dt_Data.EnableNullKeys = False
        Me.dt_Data.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_Data.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.dt_Data.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_Data.Location = New System.Drawing.Point(392, 66)
        Me.dt_Data.MetroColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dt_Data.MinValue = New Date(CType(0, Long))
        Me.dt_Data.Name = "dt_Data"
        Me.dt_Data.ShowCheckBox = False
        Me.dt_Data.Size = New System.Drawing.Size(88, 20)
        Me.dt_Data.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.dt_Data.TabForwarding = True
        Me.dt_Data.TabIndex = 2
        Me.dt_Data.Value = New Date(2019, 10, 30, 9, 24, 10, 860)
        '
        'lb_DataRecusa
        '
        Me.lb_DataRecusa.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_DataRecusa.Location = New System.Drawing.Point(283, 66)
        Me.lb_DataRecusa.Name = "lb_DataRecusa"
        Me.lb_DataRecusa.Size = New System.Drawing.Size(89, 19)
        Me.lb_DataRecusa.TabIndex = 9
        Me.lb_DataRecusa.Text = "Data de Recusa:"
        '
        'frmRecusaPropostaFinanciada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 338)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.Painel)
        Me.Name = "frmRecusaPropostaFinanciada"
        Me.Text = "frmRecusaPropostaFinanciada"
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        CType(Me.cb_Setores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Processo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Motivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Painel As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents cb_Setores As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents bt_Proposta As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents tb_Processo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Lb_Proposta As System.Windows.Forms.Label
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents btCancelar As System.Windows.Forms.Button
    Friend WithEvents BtConfirmar As System.Windows.Forms.Button
    Friend WithEvents lb_Motivo As Label
    Friend WithEvents tb_Motivo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents dt_Data As Syncfusion.Windows.Forms.Tools.DateTimePickerAdv
    Friend WithEvents lb_DataRecusa As Label
End Class
