' Stand-in for the Syncfusion Windows Forms library (a paid library not available here), written
' from the program's own use of it: the ChartControl of the unused form frmOld_PainelBordo.
' It only accepts and stores what that form sets; it draws nothing.
Imports System.Collections

Namespace Syncfusion.Windows.Forms.Chart

    Public Enum LogLabelsDisplayMode
        [Default] = 0
    End Enum

    Public Enum ChartValueType
        [Double] = 0
        Category = 3
    End Enum

    Public Enum Skins
        None = 0
        Office2010 = 2
    End Enum

    Public Enum ChartAlignment
        Near = 0
        Center = 1
        Far = 2
    End Enum

    Public Enum ChartDock
        Top = 0
        Bottom = 1
    End Enum

    Public Enum ChartPlacement
        Inside = 0
        Outside = 1
    End Enum

    Public Class ChartArea
        Public Property CursorLocation As Point
        Public Property CursorReDraw As Boolean
    End Class

    Public Class ChartLegend
        Public Property Location As Point
        Public Property Visible As Boolean
        Public Property Position As ChartDock
    End Class

    Public Class ChartAxis
        Public Property LogLabelsDisplayMode As LogLabelsDisplayMode
        Public Property Margin As Boolean
        Public Property Title As String
        Public Property Format As String
        Public Property ValueType As ChartValueType
    End Class

    Public Class ChartTitle
        Public Property Name As String
        Public Property Text As String
    End Class

    Public Class CategoryAxisDataBindModel
        Public Sub New(dataSource As IList)
            Me.DataSource = dataSource
        End Sub
        Public ReadOnly Property DataSource As IList
        Public Property CategoryName As String
        Public Property YNames As String()
    End Class

    Public Class ChartSeries
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Property Name As String
        Public Property CategoryModel As CategoryAxisDataBindModel
    End Class

    Public Class ChartControl
        Inherits Control

        Public ReadOnly Property ChartArea As New ChartArea
        Public ReadOnly Property Legend As New ChartLegend
        Public ReadOnly Property PrimaryXAxis As New ChartAxis
        Public ReadOnly Property PrimaryYAxis As New ChartAxis
        Public ReadOnly Property Title As New ChartTitle
        Public ReadOnly Property Titles As New List(Of ChartTitle)
        Public ReadOnly Property Series As New List(Of ChartSeries)
        Public Property DataSourceName As String
        Public Property IsWindowLess As Boolean
        Public Property Localize As Object
        Public Property Skins As Skins
        Public Property VisualTheme As String
        Public Property LegendAlignment As ChartAlignment
        Public Property LegendsPlacement As ChartPlacement

        ''' <summary>
        ''' The repaint argument is ignored and the control is only invalidated, which repaints a
        ''' blank control; Syncfusion's Redraw draws the chart and its series.
        ''' </summary>
        Public Sub Redraw(repaint As Boolean)
            Invalidate()
        End Sub
    End Class

End Namespace
