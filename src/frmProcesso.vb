' Declares the controls and form-level state of a ribbon-style Windows form for a process record:
' a cost grid, a payment panel, groups for observations, refusal, withdrawal and approval details,
' a toolbar of process actions and vehicle fields. The DesignerGenerated attribute marks the class
' for the Windows Forms designer. Because the class is Partial, these members merge with every
' other part of frmProcesso at compile time. Each control is declared WithEvents, so handlers in
' the class can bind to it through Handles clauses. The trailing fields hold data tables, a status
' value, helper objects and a mode that the rest of the class can share.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmProcesso
    Inherits Syncfusion.Windows.Forms.Tools.RibbonForm

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' As with every WithEvents field here, assigning a new instance unhooks the Handles-bound
    ''' handlers from the old control and hooks them to the new one.
    ''' </summary>
    Friend WithEvents gr_Custos As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
    Friend WithEvents PainelPagamento As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Syncfusion currency text box, so the received amount is entered as a formatted monetary
    ''' value rather than as free text.
    ''' </summary>
    Friend WithEvents tbcu_ValorRecebido As Syncfusion.Windows.Forms.Tools.CurrencyTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Tb_NumeroDocumento As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents cb_TipoDoc As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents dt_RecepcaoPagamento As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents lb_TipoProc As System.Windows.Forms.Label
    Friend WithEvents gb_Observacoes As System.Windows.Forms.GroupBox
    Friend WithEvents gb_ProcessoResusado As System.Windows.Forms.GroupBox
    Friend WithEvents tb_MotivoRecusa As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents gb_DesistenciaTitular As System.Windows.Forms.GroupBox
    Friend WithEvents tb_MotivoDesistencia As Syncfusion.Windows.Forms.Tools.TextBoxExt
    ''' <summary>
    ''' An ErrorProvider shows an error icon and tooltip beside a control once SetError has given
    ''' that control a message.
    ''' </summary>
    Friend WithEvents GestorErros As System.Windows.Forms.ErrorProvider
    Friend WithEvents gb_Aprovacao As System.Windows.Forms.GroupBox
    Friend WithEvents desc_MensalidadeAprovada As System.Windows.Forms.Label
    Friend WithEvents desc_NumeroMesesAprovados As System.Windows.Forms.Label
    Friend WithEvents desc_EntradaAprovada As System.Windows.Forms.Label
    Friend WithEvents desc_ValorCreditoAprovado As System.Windows.Forms.Label
    Friend WithEvents desc_TipoFinanciamento As System.Windows.Forms.Label
    Friend WithEvents desc_DataAprovacao As System.Windows.Forms.Label
    Friend WithEvents lb_MensalidadeAprovada As System.Windows.Forms.Label
    Friend WithEvents lb_NumeroMesesAprovados As System.Windows.Forms.Label
    Friend WithEvents lb_EntradaAprovada As System.Windows.Forms.Label
    Friend WithEvents lb_ValorCreditoAprovado As System.Windows.Forms.Label
    Friend WithEvents lb_TipoFinanciamento As System.Windows.Forms.Label
    Friend WithEvents lb_DataAprovacao As System.Windows.Forms.Label
    Friend WithEvents tb_CondicaoAprovacao As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_CondicaoAprovacao As System.Windows.Forms.Label
    Friend WithEvents desc_PedidoAprovado As System.Windows.Forms.Label
    Friend WithEvents bt_PedidoAprovado As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents lb_PedidoAprovado As System.Windows.Forms.Label
    Friend WithEvents desc_tabela As System.Windows.Forms.Label
    Friend WithEvents lb_Tabela As System.Windows.Forms.Label
    Friend WithEvents desc_financeira As System.Windows.Forms.Label
    Friend WithEvents lb_Financeira As System.Windows.Forms.Label
    Friend WithEvents dt_DataReferencia As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents lb_dataReferencia As System.Windows.Forms.Label
    Friend WithEvents lb_DataFimProcesso As System.Windows.Forms.Label
    Friend WithEvents dt_DataFimProcesso As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents tb_NumeroProcessoFinanceira As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_NumeroProcessoFinanceira As System.Windows.Forms.Label
    Friend WithEvents lb_ValorPvpAprovado As System.Windows.Forms.Label
    Friend WithEvents cb_Processo As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents tb_PedidoAprovado As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DocTabStrip As Syncfusion.Windows.Forms.Tools.ToolStripEx
    Friend WithEvents Toolbar_Novo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBar_PedirFinanciamento As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBar_PedirDocumentacao As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBar_ApCondicional As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBar_Aprovar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBar_Suspender As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBar_Assinar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBar_EnvioFinanceira1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Toolbar_RecProcesso1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cb_tipoCombunstivel As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents lb_potencia As System.Windows.Forms.Label
    Friend WithEvents tb_Potencia As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_cilindadra As System.Windows.Forms.Label
    Friend WithEvents tb_cilindrada As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents tb_numerochassis As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_NumeroChassis As System.Windows.Forms.Label
    Friend WithEvents ToolResumoFinanceiro As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Public reference to the main form, left Nothing here, so any code that uses it must run only
    ''' after a caller has assigned it.
    ''' </summary>
    Public myParent As FrmMain
    ''' <summary>
    ''' Dim at class level makes these three tables Private; none is created here, so each stays
    ''' Nothing until it is assigned.
    ''' </summary>
    Dim dtCusto As DataTable
    Dim dtProc As DataTable
    Dim dtProveito As DataTable

    Private FichaTipoCredito As myTipoCredito

    ''' <summary>
    ''' Holds a value of cl_Processo.sitProc and keeps that type's default value until it is set.
    ''' </summary>
    Private myEstado As cl_Processo.sitProc
    ''' <summary>
    ''' Starts as False, as every uninitialised Boolean field does.
    ''' </summary>
    Private myQueroSair As Boolean

    Private oLista As Cl_Listas
    ''' <summary>
    ''' Only oProc is created with New, when the form is constructed; oLista and oValida stay
    ''' Nothing until assigned, so a member call through either one before that raises a
    ''' NullReferenceException.
    ''' </summary>
    Private oProc As New cl_Processo
    Private oValida As Cl_validacoes
    Private rsMode As rsTipo

End Class
