' Stands in for the enumerations of the framework's chart library
' (System.Windows.Forms.DataVisualization.Charting): Mono's chart control is not implemented,
' so this stand-in assembly replaces it. Only the values that DalvaZo's Form3 and its designer
' name are here. Apart from SeriesChartType, which picks
' how a series is painted, they are stored and not acted on.

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>How a series is painted: a line, a filled area down to the base line, or a band between two Y values.</summary>
    Public Enum SeriesChartType
        FastLine
        Area
        Range
    End Enum

    Public Enum ChartValueType
        DateTime
        Int32
    End Enum

    Public Enum DateTimeIntervalType
        Auto
    End Enum

    Public Enum IntervalAutoMode
        FixedCount
        VariableCount
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        IncreaseFont = 1
        DecreaseFont = 2
        StaggeredLabels = 4
        WordWrap = 8
    End Enum

    Public Enum LegendStyle
        Column
    End Enum

    Public Enum LegendSeparatorStyle
        GradientLine
    End Enum

    Public Enum ChartImageWrapMode
        Unscaled
    End Enum

    Public Enum ChartImageAlignmentStyle
        Bottom
    End Enum

End Namespace
