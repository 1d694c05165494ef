' Stands in for System.Windows.Forms.DataVisualization's Chart (Mono's assembly is an empty
' shell): Series and its Points, written from their callers in src/ (the designer's series
' setup and the status loop's Points.AddXY with a DateTime X and a Double Y). The line is drawn
' in Color (or the chart palette's colour when Color is not set), BorderWidth and
' BorderDashStyle; the other colours are kept as set.

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.FastLine
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property BorderColor As Color = Color.Empty
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 8.0!)
        Public Property LabelBackColor As Color = Color.Empty
        Public Property LabelBorderColor As Color = Color.Empty
        Public Property LabelForeColor As Color = Color.Black
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerImageTransparentColor As Color = Color.Empty
        Public Property Palette As ChartColorPalette = ChartColorPalette.None
        Public ReadOnly Property Points As DataPointCollection

        ' The chart the series was added to; set by Chart.Series.Add.
        Friend Property Owner As Chart

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Sub New(name As String)
            Me.New()
            Me.Name = name
        End Sub
    End Class

    ' One point as added: X as given (kept for the export), and X and Y as numbers for drawing.
    Friend Class DataPoint
        Friend X As Object
        Friend XValue As Double
        Friend YValue As Double
    End Class

    Public Class DataPointCollection
        Private ReadOnly series As Series
        Private ReadOnly list As New List(Of DataPoint)
        ' True once a DateTime X has been added: X is then drawn and labelled as a date.
        Friend XIsDate As Boolean

        Friend Sub New(series As Series)
            Me.series = series
        End Sub

        ' Adds a point; a DateTime X is placed by its OLE Automation date. Returns its index.
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Dim p As New DataPoint With {.X = xValue, .YValue = CDbl(yValue)}
            If TypeOf xValue Is DateTime Then
                p.XValue = DirectCast(xValue, DateTime).ToOADate()
                XIsDate = True
            Else
                p.XValue = CDbl(xValue)
            End If
            Dim index As Integer
            SyncLock list
                list.Add(p)
                index = list.Count - 1
            End SyncLock
            Redraw()
            Return index
        End Function

        Public ReadOnly Property Count As Integer
            Get
                SyncLock list
                    Return list.Count
                End SyncLock
            End Get
        End Property

        Public Sub RemoveAt(index As Integer)
            SyncLock list
                list.RemoveAt(index)
            End SyncLock
            Redraw()
        End Sub

        Public Sub Clear()
            SyncLock list
                list.Clear()
            End SyncLock
            Redraw()
        End Sub

        ' A copy of the points, taken under the lock, for drawing and export while the status
        ' loop keeps adding from its own thread.
        Friend Function Snapshot() As DataPoint()
            SyncLock list
                Return list.ToArray()
            End SyncLock
        End Function

        Private Sub Redraw()
            If series.Owner IsNot Nothing Then series.Owner.RequestRedraw()
        End Sub
    End Class

End Namespace
