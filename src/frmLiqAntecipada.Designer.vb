<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLiqAntecipada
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLiqAntecipada))
        Me.gb_Info = New System.Windows.Forms.GroupBox()
        Me.lb_financeira = New System.Windows.Forms.Label()
        Me.lb_Comercial = New System.Windows.Forms.Label()
        Me.lb_Agente = New System.Windows.Forms.Label()
        Me.lb_Preponente = New System.Windows.Forms.Label()
        Me.lb_Data = New System.Windows.Forms.Label()
        Me.lb_Proposta = New System.Windows.Forms.Label()
        Me.lb_Sector = New System.Windows.Forms.Label()
        Me.gb_Comissões = New System.Windows.Forms.GroupBox()
        Me.lb_titulo2 = New System.Windows.Forms.Label()
        Me.lb_titulo1 = New System.Windows.Forms.Label()
        Me.tb_ComercialComissao = New System.Windows.Forms.TextBox()
        Me.tb_AgenteComissao = New System.Windows.Forms.TextBox()
        Me.tb_EmpresaEmpresa = New System.Windows.Forms.TextBox()
        Me.lb_ComercialComissao = New System.Windows.Forms.Label()
        Me.lb_AgenteComissao = New System.Windows.Forms.Label()
        Me.lb_empresaComissao = New System.Windows.Forms.Label()
        Me.lb_comissoesComercial = New System.Windows.Forms.Label()
        Me.lb_comissoesAgente = New System.Windows.Forms.Label()
        Me.lb_empresa = New System.Windows.Forms.Label()
        Me.btSair = New System.Windows.Forms.Button()
        Me.BtConfirmar = New System.Windows.Forms.Button()
        Me.gb_Info.SuspendLayout()
        Me.gb_Comissões.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb_Info
        '
        Me.gb_Info.Controls.Add(Me.lb_financeira)
        Me.gb_Info.Controls.Add(Me.lb_Comercial)
        Me.gb_Info.Controls.Add(Me.lb_Agente)
        Me.gb_Info.Controls.Add(Me.lb_Preponente)
        Me.gb_Info.Controls.Add(Me.lb_Data)
        Me.gb_Info.Controls.Add(Me.lb_Proposta)
        Me.gb_Info.Controls.Add(Me.lb_Sector)
        Me.gb_Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Info.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gb_Info.Location = New System.Drawing.Point(13, 13)
        Me.gb_Info.Name = "gb_Info"
        Me.gb_Info.Size = New System.Drawing.Size(494, 142)
        Me.gb_Info.TabIndex = 0
        Me.gb_Info.TabStop = False
        Me.gb_Info.Text = "Informação"
        '
        'lb_financeira
        '
        Me.lb_financeira.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_financeira.Location = New System.Drawing.Point(6, 121)
        Me.lb_financeira.Name = "lb_financeira"
        Me.lb_financeira.Size = New System.Drawing.Size(477, 18)
        Me.lb_financeira.TabIndex = 6
        Me.lb_financeira.Text = "Financeira:"
        Me.lb_financeira.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_Comercial
        '
        Me.lb_Comercial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Comercial.Location = New System.Drawing.Point(6, 95)
        Me.lb_Comercial.Name = "lb_Comercial"
        Me.lb_Comercial.Size = New System.Drawing.Size(477, 18)
        Me.lb_Comercial.TabIndex = 5
        Me.lb_Comercial.Text = "Comercial:"
        Me.lb_Comercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_Agente
        '
        Me.lb_Agente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Agente.Location = New System.Drawing.Point(6, 69)
        Me.lb_Agente.Name = "lb_Agente"
        Me.lb_Agente.Size = New System.Drawing.Size(477, 18)
        Me.lb_Agente.TabIndex = 4
        Me.lb_Agente.Text = "Agente"
        Me.lb_Agente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_Preponente
        '
        Me.lb_Preponente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Preponente.Location = New System.Drawing.Point(6, 43)
        Me.lb_Preponente.Name = "lb_Preponente"
        Me.lb_Preponente.Size = New System.Drawing.Size(477, 18)
        Me.lb_Preponente.TabIndex = 3
        Me.lb_Preponente.Text = "Preponente"
        Me.lb_Preponente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_Data
        '
        Me.lb_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Data.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Data.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lb_Data.Location = New System.Drawing.Point(218, 16)
        Me.lb_Data.Name = "lb_Data"
        Me.lb_Data.Size = New System.Drawing.Size(100, 18)
        Me.lb_Data.TabIndex = 2
        Me.lb_Data.Text = "Data:"
        Me.lb_Data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Proposta
        '
        Me.lb_Proposta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Proposta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Proposta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lb_Proposta.Location = New System.Drawing.Point(112, 16)
        Me.lb_Proposta.Name = "lb_Proposta"
        Me.lb_Proposta.Size = New System.Drawing.Size(100, 18)
        Me.lb_Proposta.TabIndex = 1
        Me.lb_Proposta.Text = "Proposta:"
        Me.lb_Proposta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_Sector
        '
        Me.lb_Sector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Sector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Sector.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lb_Sector.Location = New System.Drawing.Point(6, 16)
        Me.lb_Sector.Name = "lb_Sector"
        Me.lb_Sector.Size = New System.Drawing.Size(100, 18)
        Me.lb_Sector.TabIndex = 0
        Me.lb_Sector.Text = "Sector:"
        Me.lb_Sector.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gb_Comissões
        '
        Me.gb_Comissões.Controls.Add(Me.lb_titulo2)
        Me.gb_Comissões.Controls.Add(Me.lb_titulo1)
        Me.gb_Comissões.Controls.Add(Me.tb_ComercialComissao)
        Me.gb_Comissões.Controls.Add(Me.tb_AgenteComissao)
        Me.gb_Comissões.Controls.Add(Me.tb_EmpresaEmpresa)
        Me.gb_Comissões.Controls.Add(Me.lb_ComercialComissao)
        Me.gb_Comissões.Controls.Add(Me.lb_AgenteComissao)
        Me.gb_Comissões.Controls.Add(Me.lb_empresaComissao)
        Me.gb_Comissões.Controls.Add(Me.lb_comissoesComercial)
        Me.gb_Comissões.Controls.Add(Me.lb_comissoesAgente)
        Me.gb_Comissões.Controls.Add(Me.lb_empresa)
        Me.gb_Comissões.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Comissões.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gb_Comissões.Location = New System.Drawing.Point(125, 161)
        Me.gb_Comissões.Name = "gb_Comissões"
        Me.gb_Comissões.Size = New System.Drawing.Size(332, 106)
        Me.gb_Comissões.TabIndex = 1
        Me.gb_Comissões.TabStop = False
        Me.gb_Comissões.Text = "Comissões"
        '
        'lb_titulo2
        '
        Me.lb_titulo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_titulo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_titulo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lb_titulo2.Location = New System.Drawing.Point(242, 16)
        Me.lb_titulo2.Name = "lb_titulo2"
        Me.lb_titulo2.Size = New System.Drawing.Size(78, 18)
        Me.lb_titulo2.TabIndex = 12
        Me.lb_titulo2.Text = "Estornar"
        Me.lb_titulo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_titulo1
        '
        Me.lb_titulo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_titulo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_titulo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lb_titulo1.Location = New System.Drawing.Point(80, 16)
        Me.lb_titulo1.Name = "lb_titulo1"
        Me.lb_titulo1.Size = New System.Drawing.Size(66, 18)
        Me.lb_titulo1.TabIndex = 11
        Me.lb_titulo1.Text = "Pagas"
        Me.lb_titulo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_ComercialComissao
        '
        Me.tb_ComercialComissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_ComercialComissao.Location = New System.Drawing.Point(242, 83)
        Me.tb_ComercialComissao.Name = "tb_ComercialComissao"
        Me.tb_ComercialComissao.Size = New System.Drawing.Size(78, 20)
        Me.tb_ComercialComissao.TabIndex = 2
        Me.tb_ComercialComissao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_AgenteComissao
        '
        Me.tb_AgenteComissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_AgenteComissao.Location = New System.Drawing.Point(242, 60)
        Me.tb_AgenteComissao.Name = "tb_AgenteComissao"
        Me.tb_AgenteComissao.Size = New System.Drawing.Size(78, 20)
        Me.tb_AgenteComissao.TabIndex = 1
        Me.tb_AgenteComissao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_EmpresaEmpresa
        '
        Me.tb_EmpresaEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_EmpresaEmpresa.Location = New System.Drawing.Point(242, 37)
        Me.tb_EmpresaEmpresa.Name = "tb_EmpresaEmpresa"
        Me.tb_EmpresaEmpresa.Size = New System.Drawing.Size(78, 20)
        Me.tb_EmpresaEmpresa.TabIndex = 0
        Me.tb_EmpresaEmpresa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_ComercialComissao
        '
        Me.lb_ComercialComissao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_ComercialComissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_ComercialComissao.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lb_ComercialComissao.Location = New System.Drawing.Point(80, 83)
        Me.lb_ComercialComissao.Name = "lb_ComercialComissao"
        Me.lb_ComercialComissao.Size = New System.Drawing.Size(66, 18)
        Me.lb_ComercialComissao.TabIndex = 7
        Me.lb_ComercialComissao.Text = "Empresa:"
        Me.lb_ComercialComissao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_AgenteComissao
        '
        Me.lb_AgenteComissao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_AgenteComissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_AgenteComissao.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lb_AgenteComissao.Location = New System.Drawing.Point(80, 60)
        Me.lb_AgenteComissao.Name = "lb_AgenteComissao"
        Me.lb_AgenteComissao.Size = New System.Drawing.Size(66, 19)
        Me.lb_AgenteComissao.TabIndex = 6
        Me.lb_AgenteComissao.Text = "Empresa:"
        Me.lb_AgenteComissao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_empresaComissao
        '
        Me.lb_empresaComissao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_empresaComissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_empresaComissao.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lb_empresaComissao.Location = New System.Drawing.Point(80, 37)
        Me.lb_empresaComissao.Name = "lb_empresaComissao"
        Me.lb_empresaComissao.Size = New System.Drawing.Size(66, 18)
        Me.lb_empresaComissao.TabIndex = 5
        Me.lb_empresaComissao.Text = "Empresa:"
        Me.lb_empresaComissao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_comissoesComercial
        '
        Me.lb_comissoesComercial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_comissoesComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_comissoesComercial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lb_comissoesComercial.Location = New System.Drawing.Point(8, 83)
        Me.lb_comissoesComercial.Name = "lb_comissoesComercial"
        Me.lb_comissoesComercial.Size = New System.Drawing.Size(66, 18)
        Me.lb_comissoesComercial.TabIndex = 4
        Me.lb_comissoesComercial.Text = "Comercial:"
        Me.lb_comissoesComercial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_comissoesAgente
        '
        Me.lb_comissoesAgente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_comissoesAgente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_comissoesAgente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lb_comissoesAgente.Location = New System.Drawing.Point(8, 60)
        Me.lb_comissoesAgente.Name = "lb_comissoesAgente"
        Me.lb_comissoesAgente.Size = New System.Drawing.Size(66, 19)
        Me.lb_comissoesAgente.TabIndex = 3
        Me.lb_comissoesAgente.Text = "Agente:"
        Me.lb_comissoesAgente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_empresa
        '
        Me.lb_empresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_empresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_empresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lb_empresa.Location = New System.Drawing.Point(8, 37)
        Me.lb_empresa.Name = "lb_empresa"
        Me.lb_empresa.Size = New System.Drawing.Size(66, 18)
        Me.lb_empresa.TabIndex = 2
        Me.lb_empresa.Text = "Empresa:"
        Me.lb_empresa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btSair
        '
        Me.btSair.CausesValidation = False
        Me.btSair.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btSair.Location = New System.Drawing.Point(432, 271)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 4
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'BtConfirmar
        '
        Me.BtConfirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtConfirmar.Location = New System.Drawing.Point(13, 271)
        Me.BtConfirmar.Name = "BtConfirmar"
        Me.BtConfirmar.Size = New System.Drawing.Size(75, 23)
        Me.BtConfirmar.TabIndex = 3
        Me.BtConfirmar.Text = "&Confirmar"
        Me.BtConfirmar.UseVisualStyleBackColor = True
        '
        'frmLiqAntecipada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 306)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.BtConfirmar)
        Me.Controls.Add(Me.gb_Comissões)
        Me.Controls.Add(Me.gb_Info)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLiqAntecipada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Liquidação Antecipada"
        Me.gb_Info.ResumeLayout(False)
        Me.gb_Comissões.ResumeLayout(False)
        Me.gb_Comissões.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gb_Info As System.Windows.Forms.GroupBox
    Friend WithEvents lb_Sector As System.Windows.Forms.Label
    Friend WithEvents lb_Data As System.Windows.Forms.Label
    Friend WithEvents lb_Proposta As System.Windows.Forms.Label
    Friend WithEvents lb_Comercial As System.Windows.Forms.Label
    Friend WithEvents lb_Agente As System.Windows.Forms.Label
    Friend WithEvents lb_Preponente As System.Windows.Forms.Label
    Friend WithEvents gb_Comissões As System.Windows.Forms.GroupBox
    Friend WithEvents lb_titulo2 As System.Windows.Forms.Label
    Friend WithEvents lb_titulo1 As System.Windows.Forms.Label
    Friend WithEvents tb_ComercialComissao As System.Windows.Forms.TextBox
    Friend WithEvents tb_AgenteComissao As System.Windows.Forms.TextBox
    Friend WithEvents tb_EmpresaEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents lb_ComercialComissao As System.Windows.Forms.Label
    Friend WithEvents lb_AgenteComissao As System.Windows.Forms.Label
    Friend WithEvents lb_empresaComissao As System.Windows.Forms.Label
    Friend WithEvents lb_comissoesComercial As System.Windows.Forms.Label
    Friend WithEvents lb_comissoesAgente As System.Windows.Forms.Label
    Friend WithEvents lb_empresa As System.Windows.Forms.Label
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents BtConfirmar As System.Windows.Forms.Button
    Friend WithEvents lb_financeira As System.Windows.Forms.Label
End Class
