' Designer-generated half of a Windows Forms form that declares its controls and some working
' state. The controls are Syncfusion combo boxes, text boxes, date pickers, numeric boxes, tab
' pages and buttons, plus standard labels, buttons, a picture box and a masked text box. The
' constructor calls InitializeComponent, which creates these controls. Dispose releases the
' components container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmProponentes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True);
            ' components stays Nothing when no designer component needed the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles in the class's other parts attach
    ''' automatically; each field is Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents cb_SituacaoProfissional As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents lb_Nivel As System.Windows.Forms.Label
    Friend WithEvents Observacoes As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents tb_Observacoes As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents bt_Lista As Syncfusion.Windows.Forms.ButtonAdv
    Friend WithEvents tb_Nome As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_Nome As System.Windows.Forms.Label
    Friend WithEvents Lb_Codigo As System.Windows.Forms.Label
    Friend WithEvents btSair As System.Windows.Forms.Button
    Friend WithEvents btAnular As System.Windows.Forms.Button
    Friend WithEvents btCancelar As System.Windows.Forms.Button
    Friend WithEvents BtConfirmar As System.Windows.Forms.Button
    Friend WithEvents dt_DataInicioContrato As Syncfusion.Windows.Forms.Tools.DateTimePickerAdv
    Friend WithEvents lbDataInicioContrato As System.Windows.Forms.Label
    Friend WithEvents tb_NifEmpresa As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_NifEmpresa As System.Windows.Forms.Label
    Friend WithEvents tb_CodigoValidacaoIrs As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_codigoValidacaoIrs As System.Windows.Forms.Label
    Friend WithEvents tb_NumeroDependentes As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_NumeroDependentes As System.Windows.Forms.Label
    Friend WithEvents cb_TituloResidencia As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents lb_TituloResidencia As System.Windows.Forms.Label
    Friend WithEvents Empresa As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents dt_dataValidadeCC As Syncfusion.Windows.Forms.Tools.DateTimePickerAdv
    Friend WithEvents lb_dataValidadeCC As System.Windows.Forms.Label
    Friend WithEvents tb_RendimentosNao As Syncfusion.WinForms.Input.SfNumericTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lb_segSocial As Label
    Friend WithEvents lb_capitalSocial As Label
    Friend WithEvents tb_certidaoIRC As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_certidaoIRC As Label
    Friend WithEvents tb_CertidaoIES As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_CertidaoIES As Label
    Friend WithEvents tb_certidaocomercial As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lb_CertidaoComercial As Label
    Friend WithEvents dt_DataConstituicao As Syncfusion.Windows.Forms.Tools.DateTimePickerAdv
    Friend WithEvents Lb_dataConstituicao As Label
    Friend WithEvents tb_CapitalSocial As Syncfusion.WinForms.Input.SfNumericTextBox
    Friend WithEvents tb_numSegSocial As Syncfusion.Windows.Forms.Tools.TextBoxExt
    ''' <summary>
    ''' Input is limited by whatever mask is assigned in InitializeComponent.
    ''' </summary>
    Friend WithEvents tb_Iban As MaskedTextBox
    Friend WithEvents cbFraude As Syncfusion.Windows.Forms.Tools.CheckBoxAdv

    ''' <summary>
    ''' These fields are public, so callers can set them on the instance before using the form.
    ''' </summary>
    Public myParent As FrmMain
    Public sEntraCodigo As String
    Private myDataTable As DataTable
    Private myQueroSair As Boolean = False
    ''' <summary>
    ''' Field initializers run after the base constructor and before the body of New, so these
    ''' helpers exist before InitializeComponent runs.
    ''' </summary>
    Dim oLista As New Cl_Listas
    Dim oPreponente As New Cl_Preponentes
    Dim oValidacoes As New Cl_validacoes

    ''' <summary>
    ''' Until assigned, this holds the default (zero) value of rsTipo.
    ''' </summary>
    Private rsMode As rsTipo

    ''' <summary>
    ''' InitializeComponent must run before any control field is read, or those reads return
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
