' Lets an operator choose a proponent code, confirms that it exists and shows its name, then
' grants a timed access authorization for it. Load centres the form, fixes the ribbon settings,
' writes a log entry and lays out the controls through the Resize handler. The code is either
' typed or picked in bt_Lista_Click, which then tabs away so that tb_Codigo_Validating runs the
' lookup. Validation keeps the focus in the code box until the code is found, unless myQueroSair
' has been set by the exit button or by form closing.
Imports System.ComponentModel

Public Class FrmGeraKey
    ''' <summary>
    ''' When True, tb_Codigo_Validating lets focus leave without checking the code, so the form can
    ''' still be closed.
    ''' </summary>
    Dim myQueroSair As Boolean = False

    Private Sub FrmGeraKey_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Posicionamento do form no centro do ecra
        Dim screenArea As Rectangle
        If Me.Parent IsNot Nothing Then
            screenArea = Me.Parent.RectangleToScreen(Me.Parent.ClientRectangle)
        Else
            screenArea = Screen.FromPoint(Me.Location).WorkingArea
        End If
        ' Centres within the parent or working area, e.g. area width 1920 and form width 800 give
        ' x = Left + 560.
        Dim x = screenArea.Left + (screenArea.Width - Me.Width) \ 2
        Dim y = screenArea.Top + (screenArea.Height - Me.Height) \ 2
        Me.Location = New Point(x, y)

        With Ribbon
            .ShowRibbonDisplayOptionButton = False
            .CaptionAlignment = Syncfusion.Windows.Forms.Tools.CaptionAlignment.Far
            .CausesValidation = False
            .CollapsePanel = False
            .EnableRibbonCustomization = False 'Não permite ao operador alterar o dsign do Ribbon (CUIDADO)
            .HideMenuButtonToolTip = True
            .HideToolTip = True
            .MenuButtonEnabled = False
            .QuickPanelVisible = False 'MAL COLOCADO MANTER A FALSE
            .ShowContextMenu = False
            .ShowLauncher = False
            .ShowQuickItemsDropDownButton = False
            .ShowQuickPanelBelowRibbon = False
            .ShowQuickItemsDropDownButton = False
            .Text = "Gerar chave de acesso"
        End With

        'Gravamos log
        Dim mylog As New cl_Logs
        mylog.Log_inserir("Acesso a geração de chaves de clientes vip")

        Me.Text = "Gerar chave de acesso"
        ' Laid out again: the form's autoscaling also scales what Resize has already placed.
        FrmGeraKey_Resize(Me, EventArgs.Empty)
    End Sub

    Private Sub FrmGeraKey_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        'Redimensionar form
        With Me.Painel
            .Top = Ribbon.Height + 10
            .Left = 10
            .Width = Me.ClientSize.Width - 20
            ' The 30 covers three 10-pixel gaps: above the panel, between the panel and btSair,
            ' and below btSair.
            .Height = Me.ClientSize.Height - (Ribbon.Height + 30 + btSair.Height)
        End With

        With Me.btSair
            .Top = Me.ClientSize.Height - (.Height + 10)
            .Left = Me.ClientSize.Width - (btSair.Width + 10)
        End With
    End Sub

    Private Sub bt_Lista_Click(sender As Object, e As EventArgs) Handles bt_Lista.Click
        'Abrimos a tabela listas
        Dim myList As New Cl_Listas
        Dim resp As String = String.Empty
        resp = myList.Proponentes(True)

        If resp > "" Then
            tb_Codigo.Text = resp
            tb_Codigo.Select()
            ' Tabbing out of tb_Codigo raises its Validating event, which looks up the chosen code
            ' and fills tb_Nome.
            SendKeys.Send("{TAB}")
        Else
            tb_Codigo.Select()
        End If
    End Sub

    Private Sub tb_Codigo_Validating(sender As Object, e As CancelEventArgs) Handles tb_Codigo.Validating
        If myQueroSair = True Then
            e.Cancel = False
            Exit Sub
        End If
        If tb_Codigo.Text = "" Then
            ' An empty code keeps the focus here without showing a message.
            e.Cancel = True
            Exit Sub
        End If

        Dim LerProp As New Cl_Preponentes
        Dim rs As DataTable = LerProp.Ler(tb_Codigo.Text)

        If rs.Rows.Count = 0 Then
            e.Cancel = True
            MostraErro(3, 1)
        Else
            e.Cancel = False
            ' Only the first matching row supplies the name.
            tb_Nome.Text = rs.Rows(0)("Nome")
        End If

        rs = Nothing
    End Sub

    Private Sub btSair_Click(sender As Object, e As EventArgs) Handles btSair.Click
        myQueroSair = True
        Me.Close()
    End Sub

    Private Sub FrmGeraKey_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        myQueroSair = True
        e.Cancel = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Gerar a autorização do acesso
        Dim myAcesso As New cl_Autorizacoes

        If myAcesso.Autorizar(tb_Codigo.Text.ToString) Then
            ' 64 shows the information icon. If Autorizar returns False, the form stays open.
            MsgBox("Acesso autorizado até as " & Format(myAcesso.Autorizado, "HH:mm:ss"), 64, "")
            Me.Close()
        End If

        myAcesso = Nothing
    End Sub
End Class
