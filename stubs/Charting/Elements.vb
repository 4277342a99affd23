' Stands in for System.Windows.Forms.DataVisualization.Charting, because Mono's copy throws
' NotImplementedException (BeginInit, Series.Add, Points.AddXY) and draws nothing. Written from the
' program's own use (frmPainelBordo, frmPainelAgentes): the chart elements and their collections.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum Docking
        Top = 0
        Right = 1
        Bottom = 2
        Left = 3
    End Enum

    Public Class Axis
        ' NaN means "take the largest value of the data".
        Public Property Maximum As Double = Double.NaN
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Docking As Docking = Docking.Right
    End Class

    Public Class Title
        Public Property Name As String = ""
        Public Property Text As String = ""
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        ''' <summary>
        ''' Kept but never applied in this stub, so settings such as PointWidth have no effect. The
        ''' library's Series parses this text and draws with it.
        ''' </summary>
        Public Property CustomProperties As String = ""
        Public Property IsXValueIndexed As Boolean
        Public ReadOnly Property Points As New DataPointCollection

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    ' The points of a series, in insertion order: the X value is shown as the bar's label.
    Public Class DataPointCollection
        Friend ReadOnly Labels As New List(Of String)
        Friend ReadOnly Values As New List(Of Double)
        Friend Chart As Chart

        Public ReadOnly Property Count As Integer
            Get
                Return Values.Count
            End Get
        End Property

        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Labels.Add(If(xValue Is Nothing OrElse IsDBNull(xValue), "", xValue.ToString()))
            Values.Add(If(yValue Is Nothing OrElse IsDBNull(yValue), 0.0, CDbl(yValue)))
            If Chart IsNot Nothing Then Chart.Invalidate()
            Return Values.Count - 1
        End Function

        Public Sub Clear()
            Labels.Clear()
            Values.Clear()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub
    End Class

    ' A collection of named chart elements: indexed by position or by name; any change repaints the chart.
    Public MustInherit Class ChartNamedCollection(Of T)
        Inherits Collection(Of T)

        Friend ReadOnly Chart As Chart

        Friend Sub New(chart As Chart)
            Me.Chart = chart
        End Sub

        Protected MustOverride Function NameOf_(item As T) As String

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each it As T In Me
                    If NameOf_(it) = name Then Return it
                Next
                Throw New ArgumentException("No chart element named '" & name & "'.")
            End Get
        End Property

        ''' <summary>
        ''' No check for a duplicate Name is made here, so the name indexer returns the first match.
        ''' The library's collections reject an element whose name is already in use.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Chart.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Chart.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Chart.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedCollection(Of Series)

        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub

        Protected Overrides Function NameOf_(item As Series) As String
            Return item.Name
        End Function

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Points.Chart = Chart
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedCollection(Of ChartArea)

        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub

        Protected Overrides Function NameOf_(item As ChartArea) As String
            Return item.Name
        End Function
    End Class

    Public Class LegendCollection
        Inherits ChartNamedCollection(Of Legend)

        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub

        Protected Overrides Function NameOf_(item As Legend) As String
            Return item.Name
        End Function
    End Class

    Public Class TitleCollection
        Inherits ChartNamedCollection(Of Title)

        Friend Sub New(chart As Chart)
            MyBase.New(chart)
        End Sub

        Protected Overrides Function NameOf_(item As Title) As String
            Return item.Name
        End Function

        Public Overloads Function Add(text As String) As Title
            Dim t As New Title With {.Name = "Title" & (Count + 1), .Text = text}
            Add(t)
            Return t
        End Function
    End Class

End Namespace
