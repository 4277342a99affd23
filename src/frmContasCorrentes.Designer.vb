<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContasCorrentes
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
        Me.gb_1 = New System.Windows.Forms.GroupBox()
        Me.lb_Saldo = New System.Windows.Forms.Label()
        Me.lb_Nome = New System.Windows.Forms.Label()
        Me.bt_Lista = New Syncfusion.Windows.Forms.ButtonAdv()
        Me.tb_Codigo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Lb_Codigo = New System.Windows.Forms.Label()
        Me.Grelha = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.gb_Movimento = New System.Windows.Forms.GroupBox()
        Me.cb_Sentido = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv()
        Me.lb_Sentido = New System.Windows.Forms.Label()
        Me.tb_Valor = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_Valor = New System.Windows.Forms.Label()
        Me.tb_Descricao = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_Descricao = New System.Windows.Forms.Label()
        Me.tb_NumDoc = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_NumDoc = New System.Windows.Forms.Label()
        Me.tb_Documento = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lb_Documento = New System.Windows.Forms.Label()
        Me.dt_Data = New System.Windows.Forms.DateTimePicker()
        Me.lb_Data = New System.Windows.Forms.Label()
        Me.btSair = New System.Windows.Forms.Button()
        Me.bt_Confirmar = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.gb_1.SuspendLayout()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grelha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Movimento.SuspendLayout()
        CType(Me.cb_Sentido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Valor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Descricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_NumDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Documento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gb_1
        '
        Me.gb_1.Controls.Add(Me.lb_Saldo)
        Me.gb_1.Controls.Add(Me.lb_Nome)
        Me.gb_1.Controls.Add(Me.bt_Lista)
        Me.gb_1.Controls.Add(Me.tb_Codigo)
        Me.gb_1.Controls.Add(Me.Lb_Codigo)
        Me.gb_1.Location = New System.Drawing.Point(10, 20)
        Me.gb_1.Name = "gb_1"
        Me.gb_1.Size = New System.Drawing.Size(880, 50)
        Me.gb_1.TabIndex = 0
        Me.gb_1.TabStop = False
        '
        'lb_Saldo
        '
        Me.lb_Saldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Saldo.Location = New System.Drawing.Point(660, 20)
        Me.lb_Saldo.Name = "lb_Saldo"
        Me.lb_Saldo.Size = New System.Drawing.Size(210, 19)
        Me.lb_Saldo.TabIndex = 4
        Me.lb_Saldo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_Nome
        '
        Me.lb_Nome.Location = New System.Drawing.Point(214, 20)
        Me.lb_Nome.Name = "lb_Nome"
        Me.lb_Nome.Size = New System.Drawing.Size(400, 19)
        Me.lb_Nome.TabIndex = 3
        '
        'bt_Lista
        '
        Me.bt_Lista.BeforeTouchSize = New System.Drawing.Size(23, 23)
        Me.bt_Lista.CausesValidation = False
        Me.bt_Lista.IsBackStageButton = False
        Me.bt_Lista.Location = New System.Drawing.Point(185, 18)
        Me.bt_Lista.Name = "bt_Lista"
        Me.bt_Lista.Size = New System.Drawing.Size(23, 23)
        Me.bt_Lista.TabIndex = 2
        Me.bt_Lista.TabStop = False
        Me.bt_Lista.Text = "..."
        '
        'tb_Codigo
        '
        Me.tb_Codigo.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Codigo.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.tb_Codigo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tb_Codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Codigo.Location = New System.Drawing.Point(100, 19)
        Me.tb_Codigo.MaxLength = 20
        Me.tb_Codigo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.tb_Codigo.Name = "tb_Codigo"
        Me.tb_Codigo.Size = New System.Drawing.Size(78, 20)
        Me.tb_Codigo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_Codigo.TabIndex = 1
        Me.tb_Codigo.UseBorderColorOnFocus = True
        '
        'Lb_Codigo
        '
        Me.Lb_Codigo.Location = New System.Drawing.Point(15, 20)
        Me.Lb_Codigo.Name = "Lb_Codigo"
        Me.Lb_Codigo.Size = New System.Drawing.Size(79, 19)
        Me.Lb_Codigo.TabIndex = 0
        Me.Lb_Codigo.Text = "Código"
        '
        'Grelha
        '
        Me.Grelha.BackColor = System.Drawing.SystemColors.Window
        Me.Grelha.Location = New System.Drawing.Point(10, 80)
        Me.Grelha.Name = "Grelha"
        Me.Grelha.Size = New System.Drawing.Size(880, 250)
        Me.Grelha.TabIndex = 1
        Me.Grelha.TabStop = False
        '
        'gb_Movimento
        '
        Me.gb_Movimento.Controls.Add(Me.cb_Sentido)
        Me.gb_Movimento.Controls.Add(Me.lb_Sentido)
        Me.gb_Movimento.Controls.Add(Me.tb_Valor)
        Me.gb_Movimento.Controls.Add(Me.lb_Valor)
        Me.gb_Movimento.Controls.Add(Me.tb_Descricao)
        Me.gb_Movimento.Controls.Add(Me.lb_Descricao)
        Me.gb_Movimento.Controls.Add(Me.tb_NumDoc)
        Me.gb_Movimento.Controls.Add(Me.lb_NumDoc)
        Me.gb_Movimento.Controls.Add(Me.tb_Documento)
        Me.gb_Movimento.Controls.Add(Me.lb_Documento)
        Me.gb_Movimento.Controls.Add(Me.dt_Data)
        Me.gb_Movimento.Controls.Add(Me.lb_Data)
        Me.gb_Movimento.Location = New System.Drawing.Point(10, 340)
        Me.gb_Movimento.Name = "gb_Movimento"
        Me.gb_Movimento.Size = New System.Drawing.Size(880, 75)
        Me.gb_Movimento.TabIndex = 2
        Me.gb_Movimento.TabStop = False
        Me.gb_Movimento.Text = "Movimento"
        '
        'lb_Data
        '
        Me.lb_Data.Location = New System.Drawing.Point(15, 20)
        Me.lb_Data.Name = "lb_Data"
        Me.lb_Data.Size = New System.Drawing.Size(100, 19)
        Me.lb_Data.TabIndex = 0
        Me.lb_Data.Text = "Data"
        '
        'dt_Data
        '
        Me.dt_Data.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_Data.Location = New System.Drawing.Point(15, 42)
        Me.dt_Data.Name = "dt_Data"
        Me.dt_Data.Size = New System.Drawing.Size(100, 20)
        Me.dt_Data.TabIndex = 1
        '
        'lb_Documento
        '
        Me.lb_Documento.Location = New System.Drawing.Point(125, 20)
        Me.lb_Documento.Name = "lb_Documento"
        Me.lb_Documento.Size = New System.Drawing.Size(100, 19)
        Me.lb_Documento.TabIndex = 2
        Me.lb_Documento.Text = "Documento"
        '
        'tb_Documento
        '
        Me.tb_Documento.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Documento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Documento.Location = New System.Drawing.Point(125, 42)
        Me.tb_Documento.MaxLength = 50
        Me.tb_Documento.Name = "tb_Documento"
        Me.tb_Documento.Size = New System.Drawing.Size(100, 20)
        Me.tb_Documento.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_Documento.TabIndex = 3
        '
        'lb_NumDoc
        '
        Me.lb_NumDoc.Location = New System.Drawing.Point(235, 20)
        Me.lb_NumDoc.Name = "lb_NumDoc"
        Me.lb_NumDoc.Size = New System.Drawing.Size(80, 19)
        Me.lb_NumDoc.TabIndex = 4
        Me.lb_NumDoc.Text = "N.Doc"
        '
        'tb_NumDoc
        '
        Me.tb_NumDoc.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_NumDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_NumDoc.Location = New System.Drawing.Point(235, 42)
        Me.tb_NumDoc.MaxLength = 50
        Me.tb_NumDoc.Name = "tb_NumDoc"
        Me.tb_NumDoc.Size = New System.Drawing.Size(80, 20)
        Me.tb_NumDoc.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_NumDoc.TabIndex = 5
        '
        'lb_Descricao
        '
        Me.lb_Descricao.Location = New System.Drawing.Point(325, 20)
        Me.lb_Descricao.Name = "lb_Descricao"
        Me.lb_Descricao.Size = New System.Drawing.Size(320, 19)
        Me.lb_Descricao.TabIndex = 6
        Me.lb_Descricao.Text = "Descrição"
        '
        'tb_Descricao
        '
        Me.tb_Descricao.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Descricao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Descricao.Location = New System.Drawing.Point(325, 42)
        Me.tb_Descricao.MaxLength = 200
        Me.tb_Descricao.Name = "tb_Descricao"
        Me.tb_Descricao.Size = New System.Drawing.Size(320, 20)
        Me.tb_Descricao.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_Descricao.TabIndex = 7
        '
        'lb_Valor
        '
        Me.lb_Valor.Location = New System.Drawing.Point(655, 20)
        Me.lb_Valor.Name = "lb_Valor"
        Me.lb_Valor.Size = New System.Drawing.Size(100, 19)
        Me.lb_Valor.TabIndex = 8
        Me.lb_Valor.Text = "Valor"
        '
        'tb_Valor
        '
        Me.tb_Valor.BeforeTouchSize = New System.Drawing.Size(78, 20)
        Me.tb_Valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Valor.Location = New System.Drawing.Point(655, 42)
        Me.tb_Valor.MaxLength = 15
        Me.tb_Valor.Name = "tb_Valor"
        Me.tb_Valor.Size = New System.Drawing.Size(100, 20)
        Me.tb_Valor.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.tb_Valor.TabIndex = 9
        Me.tb_Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_Sentido
        '
        Me.lb_Sentido.Location = New System.Drawing.Point(765, 20)
        Me.lb_Sentido.Name = "lb_Sentido"
        Me.lb_Sentido.Size = New System.Drawing.Size(100, 19)
        Me.lb_Sentido.TabIndex = 10
        Me.lb_Sentido.Text = "Crédito / Débito"
        '
        'cb_Sentido
        '
        Me.cb_Sentido.BeforeTouchSize = New System.Drawing.Size(100, 21)
        Me.cb_Sentido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_Sentido.Items.AddRange(New Object() {"C", "D"})
        Me.cb_Sentido.Location = New System.Drawing.Point(765, 42)
        Me.cb_Sentido.Name = "cb_Sentido"
        Me.cb_Sentido.Size = New System.Drawing.Size(100, 21)
        Me.cb_Sentido.Style = Syncfusion.Windows.Forms.VisualStyle.Office2016Colorful
        Me.cb_Sentido.TabIndex = 11
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.Location = New System.Drawing.Point(815, 425)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 5
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'bt_Confirmar
        '
        Me.bt_Confirmar.CausesValidation = False
        Me.bt_Confirmar.Location = New System.Drawing.Point(10, 425)
        Me.bt_Confirmar.Name = "bt_Confirmar"
        Me.bt_Confirmar.Size = New System.Drawing.Size(75, 23)
        Me.bt_Confirmar.TabIndex = 3
        Me.bt_Confirmar.Text = "&Confirmar"
        Me.bt_Confirmar.UseVisualStyleBackColor = True
        '
        'bt_cancelar
        '
        Me.bt_cancelar.CausesValidation = False
        Me.bt_cancelar.Location = New System.Drawing.Point(95, 425)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(75, 23)
        Me.bt_cancelar.TabIndex = 4
        Me.bt_cancelar.Text = "C&ancelar"
        Me.bt_cancelar.UseVisualStyleBackColor = True
        '
        'frmContasCorrentes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 458)
        Me.Controls.Add(Me.bt_cancelar)
        Me.Controls.Add(Me.bt_Confirmar)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.gb_Movimento)
        Me.Controls.Add(Me.Grelha)
        Me.Controls.Add(Me.gb_1)
        Me.Name = "frmContasCorrentes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Conta Corrente"
        Me.gb_1.ResumeLayout(False)
        Me.gb_1.PerformLayout()
        CType(Me.tb_Codigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grelha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Movimento.ResumeLayout(False)
        Me.gb_Movimento.PerformLayout()
        CType(Me.cb_Sentido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Valor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Descricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_NumDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Documento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gb_1 As System.Windows.Forms.GroupBox
    Friend WithEvents lb_Saldo As System.Windows.Forms.Label
    Friend WithEvents lb_Nome As System.Windows.Forms.Label
    Friend WithEvents bt_Lista As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents tb_Codigo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Lb_Codigo As System.Windows.Forms.Label
    Friend WithEvents Grelha As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents gb_Movimento As System.Windows.Forms.GroupBox
    Friend WithEvents cb_Sentido As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents lb_Sentido As System.Windows.Forms.Label
    Friend WithEvents tb_Valor As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_Valor As System.Windows.Forms.Label
    Friend WithEvents tb_Descricao As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_Descricao As System.Windows.Forms.Label
    Friend WithEvents tb_NumDoc As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_NumDoc As System.Windows.Forms.Label
    Friend WithEvents tb_Documento As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_Documento As System.Windows.Forms.Label
    Friend WithEvents dt_Data As System.Windows.Forms.DateTimePicker
    Friend WithEvents lb_Data As System.Windows.Forms.Label
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents bt_Confirmar As System.Windows.Forms.Button
    Friend WithEvents bt_cancelar As System.Windows.Forms.Button
End Class
