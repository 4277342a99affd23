<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArquivoDigital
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
        Me.Painel = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.Grelha = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        Me.btSair = New System.Windows.Forms.Button()
        Me.btRemover = New System.Windows.Forms.Button()
        Me.btAbrir = New System.Windows.Forms.Button()
        Me.btAdicionar = New System.Windows.Forms.Button()
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Painel.SuspendLayout()
        CType(Me.Grelha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Painel
        '
        Me.Painel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Painel.BackColor = System.Drawing.Color.White
        Me.Painel.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.Painel.BorderColor = System.Drawing.Color.Transparent
        Me.Painel.BorderSingle = System.Windows.Forms.ButtonBorderStyle.None
        Me.Painel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Painel.Controls.Add(Me.Grelha)
        Me.Painel.Location = New System.Drawing.Point(10, 10)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(540, 247)
        Me.Painel.TabIndex = 0
        '
        'Grelha
        '
        Me.Grelha.BackColor = System.Drawing.SystemColors.Window
        Me.Grelha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grelha.Name = "Grelha"
        Me.Grelha.TabIndex = 0
        Me.Grelha.Text = "Grelha"
        '
        'btAdicionar
        '
        Me.btAdicionar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btAdicionar.Location = New System.Drawing.Point(10, 267)
        Me.btAdicionar.Name = "btAdicionar"
        Me.btAdicionar.Size = New System.Drawing.Size(75, 23)
        Me.btAdicionar.TabIndex = 1
        Me.btAdicionar.Text = "A&dicionar"
        Me.btAdicionar.UseVisualStyleBackColor = True
        '
        'btAbrir
        '
        Me.btAbrir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btAbrir.Location = New System.Drawing.Point(95, 267)
        Me.btAbrir.Name = "btAbrir"
        Me.btAbrir.Size = New System.Drawing.Size(75, 23)
        Me.btAbrir.TabIndex = 2
        Me.btAbrir.Text = "A&brir"
        Me.btAbrir.UseVisualStyleBackColor = True
        '
        'btRemover
        '
        Me.btRemover.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btRemover.Location = New System.Drawing.Point(180, 267)
        Me.btRemover.Name = "btRemover"
        Me.btRemover.Size = New System.Drawing.Size(75, 23)
        Me.btRemover.TabIndex = 3
        Me.btRemover.Text = "&Remover"
        Me.btRemover.UseVisualStyleBackColor = True
        '
        'btSair
        '
        Me.btSair.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSair.Location = New System.Drawing.Point(475, 267)
        Me.btSair.Name = "btSair"
        Me.btSair.Size = New System.Drawing.Size(75, 23)
        Me.btSair.TabIndex = 4
        Me.btSair.Text = "&Sair"
        Me.btSair.UseVisualStyleBackColor = True
        '
        'frmArquivoDigital
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 300)
        Me.Controls.Add(Me.btSair)
        Me.Controls.Add(Me.btRemover)
        Me.Controls.Add(Me.btAbrir)
        Me.Controls.Add(Me.btAdicionar)
        Me.Controls.Add(Me.Painel)
        Me.Name = "frmArquivoDigital"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Arquivo Digital"
        CType(Me.Painel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Painel.ResumeLayout(False)
        CType(Me.Grelha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Painel As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents Grelha As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents btRemover As System.Windows.Forms.Button
    Friend WithEvents btAbrir As System.Windows.Forms.Button
    Friend WithEvents btAdicionar As System.Windows.Forms.Button
End Class
