' Stands in for System.Windows.Forms.DataVisualization's Chart (Mono's assembly is an empty
' shell): the enums its callers in src/ name, written from those callers. Only the members
' used, plus the zero member a property starts from where one is needed.

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartImageAlignmentStyle
        TopLeft
        BottomLeft
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        None = 0
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dot
        Solid
    End Enum

    Public Enum SeriesChartType
        FastLine
    End Enum

    Public Enum ChartColorPalette
        None
        SemiTransparent
    End Enum

    Public Enum Docking
        Right
        Left
    End Enum

    Public Enum DateTimeIntervalType
        Auto
        Seconds
    End Enum

End Namespace
