<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPainelAlertas
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        bt_Sair = New Button()
        Tab = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        tabProc = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        gr_Condicionados = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        tabDoc = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        gr_documentos = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        tab_Com = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        gr_comissoes = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        lb_Alertas = New Label()
        CType(Tab, ComponentModel.ISupportInitialize).BeginInit()
        Tab.SuspendLayout()
        tabProc.SuspendLayout()
        CType(gr_Condicionados, ComponentModel.ISupportInitialize).BeginInit()
        tabDoc.SuspendLayout()
        CType(gr_documentos, ComponentModel.ISupportInitialize).BeginInit()
        tab_Com.SuspendLayout()
        CType(gr_comissoes, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' bt_Sair
        ' 
        bt_Sair.Location = New Point(713, 415)
        bt_Sair.Name = "bt_Sair"
        bt_Sair.Size = New Size(75, 23)
        bt_Sair.TabIndex = 46
        bt_Sair.Text = "&Sair"
        bt_Sair.UseVisualStyleBackColor = True
        ' 
        ' Tab
        ' 
        Tab.ActiveTabFont = New Font("Microsoft Sans Serif", 8.25F)
        Tab.ActiveTabForeColor = Color.Empty
        Tab.BeforeTouchSize = New Size(614, 190)
        Tab.CloseButtonForeColor = Color.Empty
        Tab.CloseButtonHoverForeColor = Color.Empty
        Tab.CloseButtonPressedForeColor = Color.Empty
        Tab.Controls.Add(tabProc)
        Tab.Controls.Add(tabDoc)
        Tab.Controls.Add(tab_Com)
        Tab.InActiveTabForeColor = Color.Empty
        Tab.Location = New Point(37, 156)
        Tab.Name = "Tab"
        Tab.SeparatorColor = SystemColors.ControlDark
        Tab.ShowSeparator = False
        Tab.Size = New Size(614, 190)
        Tab.TabIndex = 50
        Tab.TabStyle = GetType(Syncfusion.Windows.Forms.Tools.TabRendererOffice2016Colorful)
        ' 
        ' tabProc
        ' 
        tabProc.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        tabProc.Controls.Add(gr_Condicionados)
        tabProc.ForeColor = Color.FromArgb(CByte(38), CByte(38), CByte(38))
        tabProc.Image = Nothing
        tabProc.ImageSize = New Size(16, 16)
        tabProc.Location = New Point(1, 22)
        tabProc.Name = "tabProc"
        tabProc.ShowCloseButton = True
        tabProc.Size = New Size(611, 166)
        tabProc.TabIndex = 1
        tabProc.Text = "Propostas aprovadas condicionalmente há mas de 20 dias "
        tabProc.ThemesEnabled = False
        ' 
        ' gr_Condicionados
        ' 
        gr_Condicionados.AlphaBlendSelectionColor = Color.FromArgb(CByte(64), CByte(0), CByte(120), CByte(215))
        gr_Condicionados.BackColor = SystemColors.Window
        gr_Condicionados.Dock = DockStyle.Fill
        gr_Condicionados.Location = New Point(0, 0)
        gr_Condicionados.Name = "gr_Condicionados"
        gr_Condicionados.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.GrayWhenLostFocus
        gr_Condicionados.Size = New Size(611, 166)
        gr_Condicionados.TabIndex = 48
        gr_Condicionados.Text = "GridGroupingControl1"
        gr_Condicionados.UseRightToLeftCompatibleTextBox = True
        gr_Condicionados.VersionInfo = "16.4460.0.42"
        ' 
        ' tabDoc
        ' 
        tabDoc.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        tabDoc.Controls.Add(gr_documentos)
        tabDoc.ForeColor = Color.FromArgb(CByte(38), CByte(38), CByte(38))
        tabDoc.Image = Nothing
        tabDoc.ImageSize = New Size(16, 16)
        tabDoc.Location = New Point(1, 22)
        tabDoc.Name = "tabDoc"
        tabDoc.ShowCloseButton = True
        tabDoc.Size = New Size(611, 166)
        tabDoc.TabIndex = 2
        tabDoc.Text = "Proposta a aguardar documentos"
        tabDoc.ThemesEnabled = False
        ' 
        ' gr_documentos
        ' 
        gr_documentos.AlphaBlendSelectionColor = Color.FromArgb(CByte(64), CByte(0), CByte(120), CByte(215))
        gr_documentos.BackColor = SystemColors.Window
        gr_documentos.Dock = DockStyle.Fill
        gr_documentos.Location = New Point(0, 0)
        gr_documentos.Name = "gr_documentos"
        gr_documentos.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.GrayWhenLostFocus
        gr_documentos.Size = New Size(611, 166)
        gr_documentos.TabIndex = 50
        gr_documentos.Text = "GridGroupingControl3"
        gr_documentos.UseRightToLeftCompatibleTextBox = True
        gr_documentos.VersionInfo = "16.4460.0.42"
        ' 
        ' tab_Com
        ' 
        tab_Com.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        tab_Com.Controls.Add(gr_comissoes)
        tab_Com.ForeColor = Color.FromArgb(CByte(38), CByte(38), CByte(38))
        tab_Com.Image = Nothing
        tab_Com.ImageSize = New Size(16, 16)
        tab_Com.Location = New Point(1, 22)
        tab_Com.Name = "tab_Com"
        tab_Com.ShowCloseButton = True
        tab_Com.Size = New Size(611, 166)
        tab_Com.TabIndex = 3
        tab_Com.Text = "Propostas para processamento de comissões"
        tab_Com.ThemesEnabled = False
        ' 
        ' gr_comissoes
        ' 
        gr_comissoes.AlphaBlendSelectionColor = Color.FromArgb(CByte(64), CByte(0), CByte(120), CByte(215))
        gr_comissoes.BackColor = SystemColors.Window
        gr_comissoes.Dock = DockStyle.Fill
        gr_comissoes.Location = New Point(0, 0)
        gr_comissoes.Name = "gr_comissoes"
        gr_comissoes.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.GrayWhenLostFocus
        gr_comissoes.Size = New Size(611, 166)
        gr_comissoes.TabIndex = 49
        gr_comissoes.Text = "GridGroupingControl2"
        gr_comissoes.UseRightToLeftCompatibleTextBox = True
        gr_comissoes.VersionInfo = "16.4460.0.42"
        ' 
        ' lb_Alertas
        ' 
        lb_Alertas.AutoSize = True
        lb_Alertas.Font = New Font("Microsoft Sans Serif", 30F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        lb_Alertas.ForeColor = Color.Red
        lb_Alertas.Location = New Point(13, 13)
        lb_Alertas.Name = "lb_Alertas"
        lb_Alertas.Size = New Size(151, 46)
        lb_Alertas.TabIndex = 51
        lb_Alertas.Text = "Alertas"
        ' 
        ' frmPainelAlertas
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.White
        ClientSize = New Size(800, 450)
        Controls.Add(lb_Alertas)
        Controls.Add(Tab)
        Controls.Add(bt_Sair)
        Name = "frmPainelAlertas"
        Text = "Painel de Alertas"
        CType(Tab, ComponentModel.ISupportInitialize).EndInit()
        Tab.ResumeLayout(False)
        tabProc.ResumeLayout(False)
        CType(gr_Condicionados, ComponentModel.ISupportInitialize).EndInit()
        tabDoc.ResumeLayout(False)
        CType(gr_documentos, ComponentModel.ISupportInitialize).EndInit()
        tab_Com.ResumeLayout(False)
        CType(gr_comissoes, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents bt_Sair As Button
    Friend WithEvents Tab As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents tabProc As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents gr_Condicionados As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents tabDoc As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents gr_documentos As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents tab_Com As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents gr_comissoes As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents lb_Alertas As Label
End Class
