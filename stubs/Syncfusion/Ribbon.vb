' Stand-in for the Syncfusion Windows Forms library (a paid library not available here), written
' from the program's own use of it: RibbonForm, RibbonControlAdv and its tab items.
' The ribbon is a panel with a strip of tab items on top and, under it, the panel of the
' selected tab (which holds the program's ToolStripEx toolbar). Appearance members only store.
Imports System.ComponentModel

Namespace Syncfusion.Windows.Forms.Tools

    Public Class RibbonForm
        Inherits Form
        Public Property ShowApplicationIcon As Boolean = True
    End Class

    Public Class ToolStripEx
        Inherits ToolStrip

        Public Enum ColorScheme
            Blue = 0
            Silver = 1
            Black = 2
        End Enum

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Office12Mode As Boolean
        Public Property Image As Image
    End Class

    ''' <summary>A ribbon tab's content; its toolbars are widened to show all their buttons.</summary>
    Public Class RibbonPanel
        Inherits Panel
        Public Property ScrollPosition As Integer

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            For Each strip In Controls.OfType(Of ToolStrip)()
                strip.Width = Math.Max(strip.Width, strip.GetPreferredSize(Size.Empty).Width)
            Next
            MyBase.OnLayout(e)
        End Sub
    End Class

    ''' <summary>A ribbon tab: a button in the ribbon's tab strip, whose Panel the ribbon shows when
    ''' the tab is selected.</summary>
    Public Class ToolStripTabItem
        Inherits ToolStripButton

        Friend Ribbon As RibbonControlAdv
        Public ReadOnly Property Panel As New RibbonPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Public Property Position As Integer

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If Ribbon IsNot Nothing Then Ribbon.SelectedTab = Me
        End Sub
    End Class

    Public Class RibbonHeader
        Private ReadOnly ribbon As RibbonControlAdv

        Friend Sub New(owner As RibbonControlAdv)
            ribbon = owner
        End Sub

        Public Sub AddMainItem(item As ToolStripTabItem)
            item.Ribbon = ribbon
            ribbon.Strip.Items.Add(item)
            item.Panel.Visible = False
            ribbon.Content.Controls.Add(item.Panel)
        End Sub
    End Class

    Public Class OfficeMenu
        Public Property Name As String
        Public Property ShowItemToolTips As Boolean
        Public Property Size As Size
    End Class

    Public Class RibbonSystemText
        Public Property QuickAccessDialogDropDownName As String
        Public Property RenameDisplayLabelText As String
    End Class

    Public Class RibbonControlAdv
        Inherits Panel
        Implements ISupportInitialize

        Friend ReadOnly Strip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Friend ReadOnly Content As New Panel With {.Dock = DockStyle.Fill}
        Private selected As ToolStripTabItem

        Public Sub New()
            Controls.Add(Content)
            Controls.Add(Strip)
            Header = New RibbonHeader(Me)
        End Sub

        Public ReadOnly Property Header As RibbonHeader
        Public ReadOnly Property OfficeMenu As New OfficeMenu
        Public ReadOnly Property SystemText As New RibbonSystemText

        Public Property SelectedTab As ToolStripTabItem
            Get
                Return selected
            End Get
            Set(value As ToolStripTabItem)
                selected = value
                For Each item As ToolStripItem In Strip.Items
                    Dim tab = TryCast(item, ToolStripTabItem)
                    If tab Is Nothing Then Continue For
                    tab.Checked = tab Is value
                    tab.Panel.Visible = tab Is value
                Next
            End Set
        End Property

        ''' <summary>
        ''' Empty body, so the item is registered nowhere, whereas Syncfusion's RibbonControlAdv
        ''' uses this call to decide whether the item is offered in its quick access customization
        ''' dialog.
        ''' </summary>
        Public Sub SetUseInCustomQuickAccessDialog(item As ToolStripItem, use As Boolean)
        End Sub

        Public Property MenuButtonFont As Font
        Public Property CaptionFont As Font
        Public Property MenuButtonText As String
        Public Property MenuButtonWidth As Integer
        Public Property MenuColor As Color
        Public Property TitleColor As Color
        Public Property OfficeColorScheme As ToolStripEx.ColorScheme
        Public Property QuickPanelImageLayout As PictureBoxSizeMode
        Public Property RibbonHeaderImage As RibbonHeaderImage
        Public Property RibbonStyle As RibbonStyle
        Public Property ThemeName As String
        Public Property LauncherStyle As LauncherStyle
        Public Property CaptionAlignment As CaptionAlignment
        Public Shadows Property DefaultMinimumSize As Boolean
        Public Property ShowRibbonDisplayOptionButton As Boolean
        Public Property EnableRibbonCustomization As Boolean
        Public Property EnableRibbonStateAccelerator As Boolean
        Public Property ShowContextMenu As Boolean
        Public Property ShowLauncher As Boolean
        Public Property ShowQuickItemsDropDownButton As Boolean
        Public Property ShowQuickPanelBelowRibbon As Boolean
        Public Property QuickPanelVisible As Boolean
        Public Property MenuButtonEnabled As Boolean
        Public Property HideToolTip As Boolean
        Public Property HideMenuButtonToolTip As Boolean
        Public Property CollapsePanel As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
