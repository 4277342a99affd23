<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCodPostal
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
        Me.bt_Lista = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.tb_Nome = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tb_Codigo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_Nome = New System.Windows.Forms.Label()
        Me.Lb_Codigo = New System.Windows.Forms.Label()
        Me.btSair = New System.Windows.Forms.Button()
        Me.btAnular = New System.Windows.Forms.Button()
        Me.btCancelar = New System.Windows.Forms.Button()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        CType(Me.tb_Nome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Painel
        '
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.bt_Lista)
        Me.Painel.Controls.Add(Me.tb_Nome)
        Me.Painel.Controls.Add(Me.tb_Codigo)
        Me.Painel.Controls.Add(Me.lb_Nome)
        Me.Painel.Controls.Add(Me.Lb_Codigo)
        Me.Painel.Location = New System.Drawing.Point(12, 12)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(512, 104)
        Me.Painel.TabIndex = 5
        '
        'bt_Lista
        '
        Me.bt_Lista.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista.CausesValidation = False
        Me.bt_Lista.IsBackStageButton = False
        Me.bt_Lista.Location = New System.Drawing.Point(185, 17)
        Me.bt_Lista.Name = "bt_Lista"
        Me.bt_Lista.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista.TabIndex = 6
        Me.bt_Lista.TabStop = False
        Me.bt_Lista.Text = "..."
        '
        'tb_Nome
        '
        Me.tb_Nome.AcceptsReturn = True
        Me.tb_Nome.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb_Nome.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Nome.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Nome.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Nome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Nome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.tb_Nome.Location = New System.Drawing.Point(100, 43)
        Me.tb_Nome.MaxLength = 50
        Me.tb_Nome.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Nome.Name = "tb_Nome"
        Me.tb_Nome.Size = New System.Drawing.Size(409, 20)
        Me.tb_Nome.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Nome.TabIndex = 5
        Me.tb_Nome.UseBorderColorOnFocus = True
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
        Me.tb_Codigo.Location = New System.Drawing.Point(100, 17)
        Me.tb_Codigo.MaxLength = 10
        Me.tb_Codigo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Codigo.Name = "tb_Codigo"
        Me.tb_Codigo.Size = New System.Drawing.Size(78, 20)
        Me.tb_Codigo.Style = CType(4, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.tb_Codigo.TabIndex = 0
        Me.tb_Codigo.UseBorderColorOnFocus = True
        '
        'lb_Nome
        '
        Me.lb_Nome.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Nome.Location = New System.Drawing.Point(26, 44)
        Me.lb_Nome.Name = "lb_Nome"
        Me.lb_Nome.Size = New System.Drawing.Size(70, 19)
        Me.lb_Nome.TabIndex = 1
        Me.lb_Nome.Text = "Localidade"
        '
        'Lb_Codigo
        '
        Me.Lb_Codigo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Codigo.Location = New System.Drawing.Point(26, 18)
        Me.Lb_Codigo.Name = "Lb_Codigo"
        Me.Lb_Codigo.Size = New System.Drawing.Size(57, 19)
        Me.Lb_Codigo.TabIndex = 0
        Me.Lb_Codigo.Text = "Código"
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(315, 144)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 21
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'btAnular
        '
        Me.btAnular.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btAnular.Location = New System.Drawing.Point(225, 144)
        Me.btAnular.Name = "btAnular"
        Me.btAnular.Size = New System.Drawing.Size(75, 23)
        Me.btAnular.TabIndex = 20
        Me.btAnular.Text = "&Anular"
        Me.btAnular.UseVisualStyleBackColor = True
        '
        'btCancelar
        '
        Me.btCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btCancelar.Location = New System.Drawing.Point(144, 144)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btCancelar.TabIndex = 19
        Me.btCancelar.Text = "Ca&ncelar"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'BtConfirmar
        '
        Me.BtConfirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtConfirmar.Location = New System.Drawing.Point(63, 144)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(75, 23)
        Me.BtConfirmar.TabIndex = 18
        Me.BtConfirmar.Text = "&Confirmar"
        Me.BtConfirmar.UseVisualStyleBackColor = True
        '
        'frmCodPostal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 173)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.btAnular)
        Me.Controls.Add(Me.btCancelar)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.Painel)
        Me.Name = "frmCodPostal"
        Me.Text = "frmCodPostal"
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        CType(Me.tb_Nome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Painel As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents bt_Lista As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents tb_Nome As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_Codigo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_Nome As System.Windows.Forms.Label
    Friend WithEvents Lb_Codigo As System.Windows.Forms.Label
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents btAnular As System.Windows.Forms.Button
    Friend WithEvents btCancelar As System.Windows.Forms.Button
    Friend WithEvents BtConfirmar As System.Windows.Forms.Button
End Class
