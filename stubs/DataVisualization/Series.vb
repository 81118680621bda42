' Stands in for Series, DataPoint and DataPointCollection of the framework's chart library
' (System.Windows.Forms.DataVisualization.Charting): Mono's chart control is not implemented
' (Chart.BeginInit throws NotImplementedException), so Form3 could not be made. Only the members
' DalvaZo's Form3 and its designer use, plus the point's X and Y values for reading them back.
' Points keep their order; a Date X is stored as its OLE automation date.

Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Globalization

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>One point: an X value and one or more Y values (a Range point has two: top, then bottom).</summary>
    Public Class DataPoint
        Friend Sub New(xValue As Double, yValues As Double())
            Me.XValue = xValue
            Me.YValues = yValues
        End Sub

        Public ReadOnly Property XValue As Double
        Public ReadOnly Property YValues As Double()

        ''' <summary>"DataPoint {X=x, Y=y}" with the first Y value last and in invariant
        ''' digits, so the text after the last "=" up to "}" is that value (Form3.Graph reads it with Val).</summary>
        Public Overrides Function ToString() As String
            Return "DataPoint {X=" & FormatNumber(XValue) & ", Y=" & FormatNumber(YValues(0)) & "}"
        End Function

        Private Shared Function FormatNumber(value As Double) As String
            ' Fixed-point (never exponent form), since Val reads the digits.
            Return value.ToString("0.###############", CultureInfo.InvariantCulture)
        End Function
    End Class

    ''' <summary>A series' points, in the order they were added.</summary>
    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>Adds a point at the end and returns its index. A Date X is stored as its OLE automation date.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            If yValue Is Nothing OrElse yValue.Length = 0 Then Throw New ArgumentException("At least one Y value is needed.", "yValue")
            Dim ys(yValue.Length - 1) As Double
            For i As Integer = 0 To yValue.Length - 1
                ys(i) = ToDouble(yValue(i))
            Next
            Add(New DataPoint(ToDouble(xValue), ys))
            Return Count - 1
        End Function

        ''' <summary>The first point with the largest first Y value, or Nothing when there are no points.</summary>
        Public Function FindMaxByValue() As DataPoint
            Dim best As DataPoint = Nothing
            For Each p As DataPoint In Me
                If best Is Nothing OrElse p.YValues(0) > best.YValues(0) Then best = p
            Next
            Return best
        End Function

        ''' <summary>The first point with the smallest first Y value, or Nothing when there are no points.</summary>
        Public Function FindMinByValue() As DataPoint
            Dim best As DataPoint = Nothing
            For Each p As DataPoint In Me
                If best Is Nothing OrElse p.YValues(0) < best.YValues(0) Then best = p
            Next
            Return best
        End Function

        ''' <summary>Raised when points are added, removed or cleared, so the chart holding the series repaints as the real one does.</summary>
        Friend Event Changed As EventHandler

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Private Shared Function ToDouble(value As Object) As Double
            If TypeOf value Is Date Then Return DirectCast(value, Date).ToOADate()
            Return Convert.ToDouble(value, CultureInfo.InvariantCulture)
        End Function
    End Class

    ''' <summary>A series of points drawn in the chart area named by ChartArea, in its Color.</summary>
    Public Class Series
        Inherits ChartNamedElement

        Public ReadOnly Property Points As New DataPointCollection()
        Public Property ChartType As SeriesChartType = SeriesChartType.FastLine
        ''' <summary>Line and fill colour. When empty the series is drawn in black.</summary>
        Public Property Color As Color
        Public Property BorderWidth As Integer = 1
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property IsVisibleInLegend As Boolean = True
        Public Property IsXValueIndexed As Boolean
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public Property YValuesPerPoint As Integer = 1
        Public Property BackSecondaryColor As Color
        Public Property LabelForeColor As Color = Color.Black
        Public Property ToolTip As String = ""
    End Class

End Namespace
