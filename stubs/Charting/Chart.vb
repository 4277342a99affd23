' Stands in for System.Windows.Forms.DataVisualization.Charting, because Mono's copy throws
' NotImplementedException (BeginInit, Series.Add, Points.AddXY) and draws nothing. Written from the
' program's own use (frmPainelBordo, frmPainelAgentes): the Chart control, drawn as a plain column chart.
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {
            Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10),
            Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191)}

        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Legends As LegendCollection
        Public ReadOnly Property Titles As TitleCollection

        Public Sub New()
            Series = New SeriesCollection(Me)
            ChartAreas = New ChartAreaCollection(Me)
            Legends = New LegendCollection(Me)
            Titles = New TitleCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>
        ''' Every series is drawn as side-by-side columns from a zero baseline, and the Legends
        ''' collection is never drawn in this stub. The library's Chart draws each series in its own
        ''' chart type and shows its legends.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim area As Rectangle = ClientRectangle
            area.Inflate(-6, -6)
            If area.Width < 20 OrElse area.Height < 20 Then Return

            ' Titles, stacked on top.
            Using bold As New Font(Font, FontStyle.Bold)
                For Each t As Title In Titles
                    If String.IsNullOrEmpty(t.Text) Then Continue For
                    Dim h As Integer = CInt(Math.Ceiling(g.MeasureString(t.Text, bold).Height))
                    TextRenderer.DrawText(g, t.Text, bold, New Rectangle(area.Left, area.Top, area.Width, h), ForeColor,
                                          TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
                    area = Rectangle.FromLTRB(area.Left, area.Top + h + 4, area.Right, area.Bottom)
                Next
            End Using

            ' Scale: the Y axis maximum when set, else (or when the data goes past it) the largest value.
            Dim n As Integer = 0
            Dim yMax As Double = 0
            For Each s As Series In Series
                n = Math.Max(n, s.Points.Count)
                For Each v As Double In s.Points.Values
                    yMax = Math.Max(yMax, v)
                Next
            Next
            If ChartAreas.Count > 0 AndAlso Not Double.IsNaN(ChartAreas(0).AxisY.Maximum) Then
                ' A set AxisY.Maximum only raises the scale here, so data above it stretches the
                ' axis past it. The library's Chart keeps a set Maximum and cuts off whatever goes
                ' above it.
                yMax = Math.Max(yMax, ChartAreas(0).AxisY.Maximum)
            End If
            If yMax <= 0 Then yMax = 1

            ' Y scale text on the left, X labels below (turned upright when they do not fit side by side).
            Dim topText As String = yMax.ToString("N0")
            Dim leftW As Integer = CInt(g.MeasureString(topText, Font).Width) + 4
            Dim lineH As Integer = CInt(Math.Ceiling(g.MeasureString("Ag", Font).Height))
            Dim labels As List(Of String) = Nothing
            For Each s As Series In Series
                If s.Points.Count = n Then labels = s.Points.Labels : Exit For
            Next
            Dim widest As Single = 0
            If labels IsNot Nothing Then
                For Each l As String In labels
                    widest = Math.Max(widest, g.MeasureString(l, Font).Width)
                Next
            End If
            Dim slot As Single = If(n > 0, (area.Width - leftW) / CSng(n), 0)
            Dim upright As Boolean = widest > slot
            Dim bottomH As Integer = If(upright, CInt(Math.Min(widest, area.Height / 2)) + 4, lineH + 2)
            Dim plot As Rectangle = Rectangle.FromLTRB(area.Left + leftW, area.Top + lineH \ 2, area.Right, area.Bottom - bottomH)
            If plot.Height < 4 Then Return

            TextRenderer.DrawText(g, topText, Font, New Point(area.Left, plot.Top - lineH \ 2), ForeColor)
            TextRenderer.DrawText(g, "0", Font, New Point(plot.Left - CInt(g.MeasureString("0", Font).Width) - 4, plot.Bottom - lineH \ 2), ForeColor)
            g.DrawLine(Pens.Gray, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Gray, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            If n = 0 Then Return

            ' Bars: one colour per series, the series side by side inside each X slot.
            Dim barW As Single = slot * 0.7F / Series.Count
            For si As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(si)
                Using b As New SolidBrush(Palette(si Mod Palette.Length))
                    For i As Integer = 0 To s.Points.Count - 1
                        ' Values below zero are clamped to 0 and draw no column in this stub,
                        ' whereas the library draws negative columns below the zero line.
                        Dim h As Single = CSng(Math.Max(0, Math.Min(1, s.Points.Values(i) / yMax)) * plot.Height)
                        Dim x As Single = plot.Left + i * slot + slot * 0.15F + si * barW
                        g.FillRectangle(b, x, plot.Bottom - h, barW, h)
                    Next
                End Using
            Next

            If labels Is Nothing Then Return
            Using br As New SolidBrush(ForeColor)
                For i As Integer = 0 To n - 1
                    Dim cx As Single = plot.Left + (i + 0.5F) * slot
                    If upright Then
                        ' Reads bottom to top, ending just under the axis.
                        Dim sz As SizeF = g.MeasureString(labels(i), Font)
                        Dim state = g.Save()
                        g.SetClip(New Rectangle(area.Left, plot.Bottom, area.Width, bottomH))
                        g.TranslateTransform(cx, plot.Bottom + 2)
                        g.RotateTransform(-90)
                        g.DrawString(labels(i), Font, br, -sz.Width, -sz.Height / 2)
                        g.Restore(state)
                    Else
                        Dim w As Single = g.MeasureString(labels(i), Font).Width
                        g.DrawString(labels(i), Font, br, cx - w / 2, plot.Bottom + 2)
                    End If
                Next
            End Using
        End Sub

    End Class

End Namespace
