' Stands in for System.Windows.Forms.DataVisualization's Chart (Mono's assembly is an empty
' shell): ChartArea, its axes, grids, tick marks, label style and cursor, written from their
' callers in src/. The drawing (Chart.vb) reads the properties it needs; the others are kept
' as set.

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property BackImageTransparentColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Black
        Public Property ShadowColor As Color = Color.FromArgb(128, 0, 0, 0)
        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
        Public ReadOnly Property AxisX2 As New Axis()
        Public ReadOnly Property AxisY2 As New Axis()
        Public ReadOnly Property CursorX As New Cursor()
    End Class

    Public Class Axis
        ' NaN: the range is taken from the data.
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        ' For an automatic range, include zero (used on the value axis).
        Public Property IsStartedFromZero As Boolean = True
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles = LabelAutoFitStyles.None
        Public ReadOnly Property LabelStyle As New LabelStyle()
        Public Property LineColor As Color = Color.Black
        Public ReadOnly Property MajorGrid As New Grid(True)
        Public ReadOnly Property MinorGrid As New Grid(False)
        Public ReadOnly Property MajorTickMark As New TickMark(True)
        Public ReadOnly Property MinorTickMark As New TickMark(False)
        Public Property TitleFont As Font = New Font(FontFamily.GenericSansSerif, 8.0!)
        Public Property TitleForeColor As Color = Color.Black
    End Class

    Public Class LabelStyle
        ' .NET format string for the labels (a DateTime format when the values are dates).
        Public Property Format As String = ""
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 8.0!)
        Public Property ForeColor As Color = Color.Black
        ' False: no label at the two ends of the axis.
        Public Property IsEndLabelVisible As Boolean = True
    End Class

    Public Class Grid
        Public Property Enabled As Boolean
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid

        Friend Sub New(enabled As Boolean)
            Me.Enabled = enabled
        End Sub
    End Class

    Public Class TickMark
        Inherits Grid

        Friend Sub New(enabled As Boolean)
            MyBase.New(enabled)
        End Sub
    End Class

    Public Class Cursor
        Public Property Interval As Double = 1
        Public Property IntervalType As DateTimeIntervalType = DateTimeIntervalType.Auto
        Public Property IsUserSelectionEnabled As Boolean
    End Class

End Namespace
