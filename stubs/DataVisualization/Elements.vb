' Stands in for the chart areas, axes, legends, titles and named collections of the framework's
' chart library (System.Windows.Forms.DataVisualization.Charting): Mono's chart control is not
' implemented (Chart.BeginInit throws NotImplementedException), so Form3 could not be made.
' Only the members DalvaZo's Form3 and its designer use. Most are plain stored values; the axis
' bounds and the positions are what Chart's painting reads.

Imports System.Collections.ObjectModel
Imports System.Drawing

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>An element with a name, which series use to name their chart area and legend.</summary>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>The chart's ChartAreas, Series, Legends and Titles, in the order they were added.</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)
    End Class

    ''' <summary>A rectangle in percent of its container (the chart, or for InnerPlotPosition the chart area). Auto lets the chart place it.</summary>
    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single

        ''' <summary>This position inside the container, or Nothing when Auto.</summary>
        Friend Function ToRectangle(container As RectangleF) As RectangleF?
            If Auto Then Return Nothing
            Return New RectangleF(container.X + container.Width * X / 100.0F, container.Y + container.Height * Y / 100.0F,
                                  container.Width * Width / 100.0F, container.Height * Height / 100.0F)
        End Function
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class TickMark
        Public Property Enabled As Boolean
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
    End Class

    ''' <summary>An axis. Minimum and Maximum are Double.NaN (automatic: the data's own range) until set.</summary>
    Public Class Axis
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        ''' <summary>When True, an automatic range is widened to include zero.</summary>
        Public Property IsStartedFromZero As Boolean = True
        Public Property Title As String = ""
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property MaximumAutoSize As Single = 75.0F
        Public ReadOnly Property LabelStyle As New LabelStyle()
        Public ReadOnly Property MajorGrid As New Grid()
        Public ReadOnly Property MinorTickMark As New TickMark()
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement

        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
        Public ReadOnly Property Position As New ElementPosition()
        Public ReadOnly Property InnerPlotPosition As New ElementPosition()
        Public Property BackColor As Color
        Public Property BackSecondaryColor As Color
        Public Property BorderColor As Color = Color.Black
        Public Property BackImageWrapMode As ChartImageWrapMode

        ''' <summary>Nothing to do here: the scale is worked out from the bounds and the points each time the chart paints.</summary>
        Public Sub RecalculateAxesScale()
        End Sub
    End Class

    ''' <summary>A legend, drawn at its Position in its BackColor: its Title in TitleForeColor, then its series' names.</summary>
    Public Class Legend
        Inherits ChartNamedElement

        Public Property Title As String = ""
        Public Property TitleForeColor As Color = Color.Black
        Public Property TitleSeparator As LegendSeparatorStyle
        Public Property BackColor As Color
        Public Property DockedToChartArea As String = ""
        Public Property IsDockedInsideChartArea As Boolean = True
        Public Property IsEquallySpacedItems As Boolean
        Public Property LegendStyle As LegendStyle
        Public ReadOnly Property Position As New ElementPosition()
    End Class

    ''' <summary>A chart title, drawn when Visible: at its Position, or centred along the top when that is Auto.</summary>
    Public Class Title
        Inherits ChartNamedElement

        Public Property Text As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property Visible As Boolean = True
        Public Property DockedToChartArea As String = ""
        Public ReadOnly Property Position As New ElementPosition()
    End Class

End Namespace
