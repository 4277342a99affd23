' Stand-in for the Syncfusion Windows Forms library (a paid library not available here), written
' from the program's own use of it: the plain controls, the tab control and the shared enums.
' Each control inherits the nearest Windows Forms control; appearance members only store.
Imports System.ComponentModel

Namespace Syncfusion.Windows.Forms

    Public Enum VisualStyle
        [Default] = 0
        WindowsVista = 4
        Office2016Colorful = 14
    End Enum

    Public Enum GridVisualStyles
        SystemTheme = 0
        Metro = 9
        MetroTouch = 10
        Office2016Colorful = 12
    End Enum

    Public Enum OfficeScrollBars
        None = 0
        Metro = 3
    End Enum

    Public Enum ColorStyles
        None = 0
        Office2010 = 10
        Office2010Blue = 11
        SilverBlue = 12
    End Enum

    Public Class ButtonAdv
        Inherits Button
        Public Property BeforeTouchSize As Size
        Public Property IsBackStageButton As Boolean
    End Class

End Namespace

Namespace Syncfusion.Windows.Forms.Tools

    Public Enum CaptionAlignment
        Near = 0
        Center = 1
        Far = 2
    End Enum

    Public Enum CheckBoxAdvStyle
        [Default] = 0
        Office2016Colorful = 1
    End Enum

    Public Enum DockStyleEx
        None = 0
        Top = 1
    End Enum

    Public Enum LauncherStyle
        [Default] = 0
        Metro = 1
    End Enum

    Public Enum ProgressBarBackgroundStyles
        [Default] = 0
        Office2007 = 1
    End Enum

    Public Enum ProgressBarStyles
        [Default] = 0
        Office2010 = 1
    End Enum

    Public Enum RibbonHeaderImage
        None = 0
    End Enum

    Public Enum RibbonStyle
        [Default] = 0
        Office2016 = 1
    End Enum

    Public Class TextBoxExt
        Inherits TextBox
        Implements ISupportInitialize

        Public Enum theme
            [Default] = 0
            Metro = 1
            Office2016Black = 3
            Office2016Colorful = 4
        End Enum

        Public Property BeforeTouchSize As Size
        Public Property Style As theme
        ''' <summary>
        ''' BorderColor, like the other appearance properties of these controls, is only stored in
        ''' this stub and changes no drawing, unlike Syncfusion's TextBoxExt, which paints its
        ''' border in that colour.
        ''' </summary>
        Public Property BorderColor As Color
        Public Property Border3DStyle As Border3DStyle
        Public Property UseBorderColorOnFocus As Boolean
        Public Property Metrocolor As Color
        Public Property ThemeName As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class MaskedEditBox
        Inherits MaskedTextBox
        Implements ISupportInitialize

        Public Property BeforeTouchSize As Size

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ComboBoxAdv
        Inherits ComboBox
        Implements ISupportInitialize

        Public Property BeforeTouchSize As Size
        Public Property Border3DStyle As Border3DStyle
        Public Property Style As Syncfusion.Windows.Forms.VisualStyle
        Public Property ThemeName As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CheckBoxAdv
        Inherits CheckBox
        Implements ISupportInitialize

        Public Property BeforeTouchSize As Size
        Public Property ThemesEnabled As Boolean
        Public Property Style As CheckBoxAdvStyle
        Public Property MetroColor As Color
        Public Property HotBorderColor As Color
        Public Property BorderColor As Color
        Public Property Border3DStyle As Border3DStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GradientPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property BorderSingle As ButtonBorderStyle
        Public Property BorderColor As Color
        Public Property Border3DStyle As Border3DStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ProgressBarAdv
        Inherits ProgressBar
        Implements ISupportInitialize

        Public Property BackMultipleColors As Color()
        Public Property MultipleColors As Color()
        Public Property BackSegments As Boolean
        Public Property BackgroundStyle As ProgressBarBackgroundStyles
        Public Property ProgressStyle As ProgressBarStyles
        Public Property Border3DStyle As Border3DStyle
        Public Property BorderStyle As BorderStyle
        Public Property CustomText As String
        Public Property CustomWaitingRender As Boolean
        Public Property ForegroundImage As Image
        Public Property SegmentWidth As Integer
        Public Property ThemesEnabled As Boolean
        Public Property WaitingGradientWidth As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class StatusStripLabel
        Inherits ToolStripStatusLabel
    End Class

    Public Class TabRendererOffice2016Colorful
    End Class

    Public Class TabControlAdv
        Inherits TabControl
        Implements ISupportInitialize

        ''' <summary>
        ''' TabStyle only stores the renderer type it is given (such as
        ''' TabRendererOffice2016Colorful, an empty class here). Syncfusion's TabControlAdv draws
        ''' its tabs with that renderer, while this stub keeps the plain TabControl look.
        ''' </summary>
        Public Property TabStyle As Type
        Public Property BeforeTouchSize As Size
        Public Property ActiveTabFont As Font
        Public Property BorderStyle As BorderStyle
        Public Property ThemesEnabled As Boolean
        Public Property ThemeName As String
        Public Property ShowSeparator As Boolean
        Public Property SeparatorColor As Color
        Public Property InActiveTabForeColor As Color
        Public Property ActiveTabForeColor As Color
        Public Property CloseButtonForeColor As Color
        Public Property CloseButtonHoverForeColor As Color
        Public Property CloseButtonPressedForeColor As Color
        Public Property TabPanelBackColor As Color
        Public Property PersistTabState As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A tab page that can leave its tab strip (TabVisible = False) and come back at its
    ''' own place among the pages still shown.</summary>
    Public Class TabPageAdv
        Inherits TabPage

        Private owner As TabControl
        Private ordinal As Integer
        Private shown As Boolean = True

        Public Property ThemesEnabled As Boolean
        Public Property ShowCloseButton As Boolean
        Public Property Image As Image
        Public Property ImageSize As Size

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If owner Is Nothing AndAlso TypeOf Parent Is TabControl Then
                owner = DirectCast(Parent, TabControl)
                ordinal = owner.TabPages.IndexOf(Me)
            End If
        End Sub

        Public Property TabVisible As Boolean
            Get
                Return shown
            End Get
            Set(value As Boolean)
                If value = shown Then Return
                shown = value
                If owner Is Nothing Then Return
                ' The page shown stays shown, and hiding it shows its neighbour, as the real control does:
                ' Mono's TabControl selects a page that moves onto the selected index without showing it.
                Dim selected As TabPage = owner.SelectedTab
                If Not value Then
                    Dim i As Integer = owner.TabPages.IndexOf(Me)
                    If selected Is Me AndAlso owner.TabCount > 1 Then owner.SelectedIndex = If(i + 1 < owner.TabCount, i + 1, i - 1)
                    owner.TabPages.Remove(Me)
                Else
                    Dim index As Integer = 0
                    For Each p As TabPage In owner.TabPages
                        Dim other = TryCast(p, TabPageAdv)
                        If other Is Nothing OrElse other.ordinal < ordinal Then index += 1
                    Next
                    owner.TabPages.Insert(index, Me)
                    If selected IsNot Nothing Then owner.SelectedTab = selected
                End If
            End Set
        End Property
    End Class

End Namespace
