' Stands in for the Chart control of the framework's chart library
' (System.Windows.Forms.DataVisualization.Charting): Mono's chart control is not implemented
' (Chart.BeginInit throws NotImplementedException), so Form3 could not be made. Only the members
' DalvaZo's Form3 and its designer use. It paints plainly: each chart area's plot background and
' frame, every series as a line (FastLine), a filled area (Area) or a filled band between its two
' Y values (Range), scaled between the axis bounds (or the data's range where a bound is NaN),
' the visible titles, each legend (its title and its series' names in their colours) and the Y axis
' titles. No axis labels or grid are drawn. It also paints itself when
' its parent paints, so that the parent's DrawToBitmap under Mono shows it (see ParentPaint).

Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ' Pixel coordinates are kept within +-PixelLimit so GDI+ never gets huge values.
        Private Const PixelLimit As Single = 100000.0F

        Public ReadOnly Property ChartAreas As New ChartNamedElementCollection(Of ChartArea)()
        Public ReadOnly Property Series As New ChartNamedElementCollection(Of Series)()
        Public ReadOnly Property Legends As New ChartNamedElementCollection(Of Legend)()
        Public ReadOnly Property Titles As New ChartNamedElementCollection(Of Title)()
        ''' <summary>Stored only: the border line is not drawn.</summary>
        Public Property BorderlineColor As Color = Color.Black
        ''' <summary>Stored only: the border line is not drawn.</summary>
        Public Property BorderlineWidth As Integer = 1
        Public Property BackImageAlignment As ChartImageAlignmentStyle
        Public Property SuppressExceptions As Boolean

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' The designer has added the series by now: repaint whenever their points change.
            For Each s As Series In Series
                AddHandler s.Points.Changed, Sub() Invalidate()
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            PaintChart(e.Graphics)
            MyBase.OnPaint(e)
        End Sub

        ' Mono's Control.DrawToBitmap paints only the control it is called on, not its children, so
        ' Form3.DrawToBitmap (the saved graph image) would hold no charts. The chart therefore also
        ' paints itself, at its place, when its parent paints. On screen that drawing lies under the
        ' chart's own window and is not seen.
        Private _paintedParent As Control

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            If _paintedParent IsNot Nothing Then RemoveHandler _paintedParent.Paint, AddressOf ParentPaint
            _paintedParent = Parent
            If _paintedParent IsNot Nothing Then AddHandler _paintedParent.Paint, AddressOf ParentPaint
            MyBase.OnParentChanged(e)
        End Sub

        Private Sub ParentPaint(sender As Object, e As PaintEventArgs)
            If Not Visible Then Return
            Dim state = e.Graphics.Save()
            e.Graphics.TranslateTransform(Left, Top)
            e.Graphics.IntersectClip(New Rectangle(0, 0, Width, Height))
            PaintChart(e.Graphics)
            e.Graphics.Restore(state)
        End Sub

        Private Sub PaintChart(g As Graphics)
            Dim bounds As New RectangleF(0, 0, ClientSize.Width, ClientSize.Height)
            Using back As New SolidBrush(BackColor)
                g.FillRectangle(back, bounds)
            End Using
            For i As Integer = 0 To ChartAreas.Count - 1
                PaintArea(g, bounds, ChartAreas(i), i = 0)
            Next
            For Each t As Title In Titles
                PaintTitle(g, bounds, t)
            Next
            For i As Integer = 0 To Legends.Count - 1
                PaintLegend(g, bounds, Legends(i), i = 0)
            Next
        End Sub

        ''' <summary>A legend at its Position: its title, then the names of the series shown in it, each in its colour.</summary>
        Private Sub PaintLegend(g As Graphics, bounds As RectangleF, legend As Legend, isFirst As Boolean)
            Dim rect As RectangleF? = legend.Position.ToRectangle(bounds)
            If Not rect.HasValue Then Return
            Using back As New SolidBrush(legend.BackColor)
                g.FillRectangle(back, rect.Value)
            End Using
            Dim y As Single = rect.Value.Y + 2
            Dim write = Sub(text As String, colour As Color)
                            Dim size As SizeF = g.MeasureString(text, Font, CInt(rect.Value.Width) - 4)
                            Using b As New SolidBrush(colour)
                                g.DrawString(text, Font, b, New RectangleF(rect.Value.X + 2, y, rect.Value.Width - 4, size.Height))
                            End Using
                            y += size.Height + 2
                        End Sub
            write(legend.Title, legend.TitleForeColor)
            For Each s As Series In Series
                If s.IsVisibleInLegend AndAlso (s.Legend = legend.Name OrElse (isFirst AndAlso s.Legend = "")) Then
                    write(If(s.LegendText = "", s.Name, s.LegendText), If(s.Color.IsEmpty, Color.Black, s.Color))
                End If
            Next
        End Sub

        Private Sub PaintArea(g As Graphics, bounds As RectangleF, area As ChartArea, isFirst As Boolean)
            Dim areaRect As RectangleF = If(area.Position.ToRectangle(bounds), RectangleF.Inflate(bounds, -4, -4))
            Dim plot As RectangleF = If(area.InnerPlotPosition.ToRectangle(areaRect), RectangleF.Inflate(areaRect, -8, -8))
            If plot.Width < 1 OrElse plot.Height < 1 Then Return

            ' The series drawn here: those naming this area, and those naming none when it is the first.
            Dim shown As New List(Of Series)()
            For Each s As Series In Series
                If s.ChartArea = area.Name OrElse (isFirst AndAlso s.ChartArea = "") Then shown.Add(s)
            Next

            ' The data's own range, used where a bound is NaN.
            Dim dataXMin As Double = Double.NaN, dataXMax As Double = Double.NaN
            Dim dataYMin As Double = Double.NaN, dataYMax As Double = Double.NaN
            For Each s As Series In shown
                For Each p As DataPoint In s.Points
                    Widen(dataXMin, dataXMax, p.XValue)
                    For Each y As Double In p.YValues
                        Widen(dataYMin, dataYMax, y)
                    Next
                Next
            Next
            If area.AxisY.IsStartedFromZero Then Widen(dataYMin, dataYMax, 0)
            Dim xMin, xMax, yMin, yMax As Double
            AxisRange(area.AxisX, dataXMin, dataXMax, xMin, xMax)
            AxisRange(area.AxisY, dataYMin, dataYMax, yMin, yMax)

            If Not area.BackColor.IsEmpty Then
                Using b As New SolidBrush(area.BackColor)
                    g.FillRectangle(b, plot)
                End Using
            End If

            Dim state = g.Save()
            g.IntersectClip(plot)
            For Each s As Series In shown
                If s.Points.Count = 0 Then Continue For
                ' X and Y to pixels; a NaN Y (an automatic bound passed in as a value) sits at the bottom.
                Dim px = Function(x As Double) Clamp(plot.Left + CSng((x - xMin) / (xMax - xMin) * plot.Width))
                Dim py = Function(y As Double) Clamp(plot.Bottom - CSng((If(Double.IsNaN(y), yMin, y) - yMin) / (yMax - yMin) * plot.Height))
                Dim top As New List(Of PointF)(), bottom As New List(Of PointF)()
                For Each p As DataPoint In s.Points
                    top.Add(New PointF(px(p.XValue), py(p.YValues(0))))
                    bottom.Add(New PointF(px(p.XValue), py(If(p.YValues.Length > 1, p.YValues(1), Double.NaN))))
                Next
                Dim colour As Color = If(s.Color.IsEmpty, Color.Black, s.Color)
                If top.Count = 1 Then
                    ' A single point has no line or area yet: mark it.
                    Dim size As Single = Math.Max(s.BorderWidth, 1) + 2
                    Using b As New SolidBrush(colour)
                        g.FillRectangle(b, top(0).X - size / 2, top(0).Y - size / 2, size, size)
                    End Using
                    Continue For
                End If
                Select Case s.ChartType
                    Case SeriesChartType.Area
                        Dim baseY As Single = py(Math.Min(Math.Max(0.0, yMin), yMax))
                        top.Add(New PointF(top(top.Count - 1).X, baseY))
                        top.Add(New PointF(top(0).X, baseY))
                        Using b As New SolidBrush(colour)
                            g.FillPolygon(b, top.ToArray())
                        End Using
                    Case SeriesChartType.Range
                        bottom.Reverse()
                        top.AddRange(bottom)
                        Using b As New SolidBrush(colour)
                            g.FillPolygon(b, top.ToArray())
                        End Using
                    Case Else
                        Using pen As New Pen(colour, Math.Max(s.BorderWidth, 1))
                            g.DrawLines(pen, top.ToArray())
                        End Using
                End Select
            Next
            g.Restore(state)

            If Not area.BorderColor.IsEmpty Then
                Using pen As New Pen(area.BorderColor)
                    g.DrawRectangle(pen, plot.X, plot.Y, plot.Width - 1, plot.Height - 1)
                End Using
            End If

            ' The Y axis title, turned upright, between the area's left edge and the plot.
            Dim titleState = g.Save()
            g.TranslateTransform(areaRect.Left, plot.Top + plot.Height / 2)
            g.RotateTransform(-90)
            Using b As New SolidBrush(ForeColor), format As New StringFormat() With {.Alignment = StringAlignment.Center}
                g.DrawString(area.AxisY.Title, Font, b, 0, 0, format)
            End Using
            g.Restore(titleState)
        End Sub

        Private Sub PaintTitle(g As Graphics, bounds As RectangleF, t As Title)
            If Not t.Visible OrElse String.IsNullOrEmpty(t.Text) Then Return
            Dim titleFont As Font = If(t.Font, Font)
            Dim rect As RectangleF = If(t.Position.ToRectangle(bounds),
                                        New RectangleF(bounds.X, bounds.Y + 2, bounds.Width, titleFont.GetHeight(g) + 4))
            Using b As New SolidBrush(t.ForeColor), format As New StringFormat()
                format.Alignment = StringAlignment.Center
                format.LineAlignment = StringAlignment.Center
                g.DrawString(t.Text, titleFont, b, rect, format)
            End Using
        End Sub

        Private Shared Sub Widen(ByRef low As Double, ByRef high As Double, value As Double)
            If Double.IsNaN(value) OrElse Double.IsInfinity(value) Then Return
            If Double.IsNaN(low) OrElse value < low Then low = value
            If Double.IsNaN(high) OrElse value > high Then high = value
        End Sub

        ''' <summary>The axis bounds, each NaN bound replaced from the data; never an empty span.</summary>
        Private Shared Sub AxisRange(axis As Axis, dataMin As Double, dataMax As Double, ByRef low As Double, ByRef high As Double)
            low = If(Double.IsNaN(axis.Minimum), dataMin, axis.Minimum)
            high = If(Double.IsNaN(axis.Maximum), dataMax, axis.Maximum)
            If Double.IsNaN(low) Then low = If(Double.IsNaN(high), 0, high - 1)
            If Double.IsNaN(high) OrElse high <= low Then high = low + 1
        End Sub

        Private Shared Function Clamp(value As Single) As Single
            Return Math.Min(Math.Max(value, -PixelLimit), PixelLimit)
        End Function

    End Class

End Namespace
