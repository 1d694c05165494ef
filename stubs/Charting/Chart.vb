' Stands in for System.Windows.Forms.DataVisualization's Chart (Mono's assembly is an empty
' shell: ChartAreas.Add throws NotImplementedException), written from its callers in src/: the
' designer's ChartVolt, ChartCurr, ChartTemp and ChartRH, Form1_Load's axis label format and
' cursor settings, the status loop's Points.AddXY, and exportlogs' ExportSeriesValues and
' SaveImage.
'
' The chart draws each chart area (stacked when there are several): its background, grid lines,
' axis lines, X labels (dates formatted with AxisX.LabelStyle.Format) and Y labels, each series as
' a line over X (DateTime X placed by its OLE Automation date), and the legends docked to it.
' The Y range comes from AxisY.Minimum/Maximum, or from the data where those are NaN; the X range
' likewise from AxisX. Adding or removing a point redraws the chart. SaveImage renders the same
' drawing into a bitmap of the control's size.


Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Series As ChartElementCollection(Of Series)
        Public ReadOnly Property Legends As ChartElementCollection(Of Legend)
        Public ReadOnly Property DataManipulator As DataManipulator

        ' Colours for series whose Color is not set, by the series' position in Series.
        Public Property Palette As ChartColorPalette = ChartColorPalette.None
        ' True: an error while drawing leaves the chart as drawn so far instead of failing.
        Public Property SuppressExceptions As Boolean
        Public Property BackImageAlignment As ChartImageAlignmentStyle = ChartImageAlignmentStyle.TopLeft
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BorderlineColor As Color = Color.Black

        Public Sub New()
            ChartAreas = New ChartElementCollection(Of ChartArea)(Me, Function(a) a.Name)
            Series = New ChartElementCollection(Of Series)(Me, Function(s) s.Name)
            Legends = New ChartElementCollection(Of Legend)(Me, Function(l) l.Name)
            DataManipulator = New DataManipulator(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        ' The designer brackets its settings with these; nothing is drawn before the handle exists.
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Renders the chart as shown into a bitmap of the control's size and writes it in the given
        ' format. Written through a FileStream so the path is handled as other .NET file paths are.
        Public Sub SaveImage(imageFileName As String, format As System.Drawing.Imaging.ImageFormat)
            Using bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g As Graphics = Graphics.FromImage(bmp)
                    DrawChart(g)
                End Using
                Using fs As New IO.FileStream(imageFileName, IO.FileMode.Create)
                    bmp.Save(fs, format)
                End Using
            End Using
        End Sub

        ' Called when points or elements change, possibly from the status loop's thread.
        Friend Sub RequestRedraw()
            If Not IsHandleCreated OrElse IsDisposed Then Return
            Try
                If InvokeRequired Then
                    BeginInvoke(New MethodInvoker(AddressOf Invalidate))
                Else
                    Invalidate()
                End If
            Catch ex As InvalidOperationException
                ' The handle went away meanwhile (form closing): nothing left to redraw.
            End Try
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            DrawChart(e.Graphics)
            MyBase.OnPaint(e)
        End Sub

        Private Sub DrawChart(g As Graphics)
            Try
                Using b As New SolidBrush(BackColor)
                    g.FillRectangle(b, 0, 0, Width, Height)
                End Using
                Dim n As Integer = ChartAreas.Count
                For i As Integer = 0 To n - 1
                    Dim top As Integer = Height * i \ n
                    DrawArea(g, ChartAreas(i), i = 0, New Rectangle(0, top, Width, Height * (i + 1) \ n - top))
                Next
            Catch ex As Exception When SuppressExceptions
            End Try
        End Sub

        Private Sub DrawArea(g As Graphics, area As ChartArea, isFirst As Boolean, bounds As Rectangle)
            ' The series of this area and their points at this moment.
            Dim areaSeries As New List(Of Series)
            Dim points As New List(Of DataPoint())
            Dim xIsDate As Boolean = False
            For Each s As Series In Series
                If s.ChartArea = area.Name OrElse (s.ChartArea = "" AndAlso isFirst) Then
                    areaSeries.Add(s)
                    points.Add(s.Points.Snapshot())
                    If s.Points.XIsDate Then xIsDate = True
                End If
            Next

            ' Data extent.
            Dim dxMin As Double = Double.NaN, dxMax As Double = Double.NaN
            Dim dyMin As Double = Double.NaN, dyMax As Double = Double.NaN
            For Each pts In points
                For Each p In pts
                    If Not Double.IsNaN(p.XValue) AndAlso Not Double.IsInfinity(p.XValue) Then
                        If Double.IsNaN(dxMin) OrElse p.XValue < dxMin Then dxMin = p.XValue
                        If Double.IsNaN(dxMax) OrElse p.XValue > dxMax Then dxMax = p.XValue
                    End If
                    If Not Double.IsNaN(p.YValue) AndAlso Not Double.IsInfinity(p.YValue) Then
                        If Double.IsNaN(dyMin) OrElse p.YValue < dyMin Then dyMin = p.YValue
                        If Double.IsNaN(dyMax) OrElse p.YValue > dyMax Then dyMax = p.YValue
                    End If
                Next
            Next
            Dim hasData As Boolean = Not Double.IsNaN(dxMin)

            ' X range: axis limits where set, else the data's; dates widened by a second when flat.
            Dim xMin As Double = If(Double.IsNaN(area.AxisX.Minimum), If(hasData, dxMin, 0.0), area.AxisX.Minimum)
            Dim xMax As Double = If(Double.IsNaN(area.AxisX.Maximum), If(hasData, dxMax, 1.0), area.AxisX.Maximum)
            If xMax <= xMin Then
                Dim widen As Double = If(xIsDate, 1.0 / 86400.0, 1.0)
                If Double.IsNaN(area.AxisX.Minimum) Then xMin -= widen
                If xMax <= xMin OrElse Double.IsNaN(area.AxisX.Maximum) Then xMax = xMin + 2 * widen
            End If

            ' Y range: axis limits where set, else the data's (with zero when IsStartedFromZero),
            ' the automatic ends rounded out to the label step.
            Dim yAutoMin As Boolean = Double.IsNaN(area.AxisY.Minimum)
            Dim yAutoMax As Boolean = Double.IsNaN(area.AxisY.Maximum)
            Dim yMin As Double = If(yAutoMin, If(Double.IsNaN(dyMin), 0.0, dyMin), area.AxisY.Minimum)
            Dim yMax As Double = If(yAutoMax, If(Double.IsNaN(dyMax), 1.0, dyMax), area.AxisY.Maximum)
            If area.AxisY.IsStartedFromZero Then
                If yAutoMin AndAlso yMin > 0 Then yMin = 0
                If yAutoMax AndAlso yMax < 0 Then yMax = 0
            End If
            If yMax <= yMin Then
                If yAutoMin Then yMin -= 1
                If yMax <= yMin OrElse yAutoMax Then yMax = yMin + If(yAutoMin, 2, 1)
            End If
            Dim yStep As Double = NiceStep((yMax - yMin) / 5)
            If yAutoMin Then yMin = Math.Floor(yMin / yStep + 0.000000001) * yStep
            If yAutoMax Then yMax = Math.Ceiling(yMax / yStep - 0.000000001) * yStep
            Dim yDecimals As Integer = Math.Max(0, Math.Min(15, CInt(-Math.Floor(Math.Log10(yStep)))))

            Dim yTicks As New List(Of Double)
            Dim yFirst As Double = Math.Ceiling(yMin / yStep - 0.000000001) * yStep
            For k As Integer = 0 To 1000
                Dim v As Double = Math.Round(yFirst + k * yStep, yDecimals)
                If v > yMax + yStep * 0.000000001 Then Exit For
                yTicks.Add(v)
            Next

            ' Margins from the label sizes.
            Dim xFont As Font = area.AxisX.LabelStyle.Font
            Dim yFont As Font = area.AxisY.LabelStyle.Font
            Dim yLabelWidth As Single = 0
            For Each v In yTicks
                yLabelWidth = Math.Max(yLabelWidth, g.MeasureString(YLabel(area, v, yDecimals), yFont).Width)
            Next
            Dim xLabelSize As SizeF = g.MeasureString(XLabel(area, xMax, xIsDate), xFont)
            Dim left As Integer = CInt(Math.Ceiling(yLabelWidth)) + 8
            Dim right As Integer = Math.Max(10, CInt(xLabelSize.Width / 2) + 2)
            Dim top As Integer = CInt(yFont.GetHeight(g) / 2) + 6
            Dim bottom As Integer = CInt(Math.Ceiling(xLabelSize.Height)) + 8
            Dim plot As New Rectangle(bounds.Left + left, bounds.Top + top,
                                      bounds.Width - left - right, bounds.Height - top - bottom)
            If plot.Width < 2 OrElse plot.Height < 2 Then Return

            If area.BackColor.A > 0 Then
                Using b As New SolidBrush(area.BackColor)
                    g.FillRectangle(b, plot)
                End Using
            End If

            Dim mapX = Function(x As Double) CSng(Clamp(plot.Left + (x - xMin) / (xMax - xMin) * plot.Width))
            Dim mapY = Function(y As Double) CSng(Clamp(plot.Bottom - (y - yMin) / (yMax - yMin) * plot.Height))

            ' X label positions: whole seconds/minutes/hours/days for dates, 1-2-5 steps otherwise,
            ' as many as fit side by side.
            Dim maxXLabels As Integer = Math.Max(1, CInt(plot.Width \ Math.Max(1, xLabelSize.Width + 12)))
            Dim xTicks As New List(Of Double)
            If hasData OrElse Not Double.IsNaN(area.AxisX.Minimum) Then
                If xIsDate Then
                    Dim stepSec As Double = DateStepSeconds((xMax - xMin) * 86400.0 / maxXLabels)
                    Dim firstSec As Double = Math.Ceiling(xMin * 86400.0 / stepSec - 0.000001) * stepSec
                    For k As Integer = 0 To 1000
                        Dim v As Double = (firstSec + k * stepSec) / 86400.0
                        If v > xMax + 0.000001 / 86400.0 Then Exit For
                        xTicks.Add(v)
                    Next
                Else
                    Dim xStep As Double = NiceStep((xMax - xMin) / maxXLabels)
                    Dim xFirst As Double = Math.Ceiling(xMin / xStep - 0.000000001) * xStep
                    For k As Integer = 0 To 1000
                        Dim v As Double = xFirst + k * xStep
                        If v > xMax + xStep * 0.000000001 Then Exit For
                        xTicks.Add(v)
                    Next
                End If
            End If

            ' Grid lines and tick marks.
            For Each v In xTicks
                Dim px As Single = mapX(v)
                DrawLine(g, area.AxisX.MajorGrid, px, plot.Top, px, plot.Bottom)
                DrawLine(g, area.AxisX.MajorTickMark, px, plot.Bottom, px, plot.Bottom + 4)
            Next
            For Each v In yTicks
                Dim py As Single = mapY(v)
                DrawLine(g, area.AxisY.MajorGrid, plot.Left, py, plot.Right, py)
                DrawLine(g, area.AxisY.MajorTickMark, plot.Left - 4, py, plot.Left, py)
            Next

            ' Axis lines.
            Using p As New Pen(area.AxisY.LineColor)
                g.DrawLine(p, plot.Left, plot.Top, plot.Left, plot.Bottom)
            End Using
            Using p As New Pen(area.AxisX.LineColor)
                g.DrawLine(p, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            End Using

            ' Labels; without IsEndLabelVisible none is drawn at either end of the axis.
            Using b As New SolidBrush(area.AxisX.LabelStyle.ForeColor)
                Dim sf As New StringFormat With {.Alignment = StringAlignment.Center}
                For Each v In xTicks
                    If Not area.AxisX.LabelStyle.IsEndLabelVisible AndAlso IsEnd(v, xMin, xMax) Then Continue For
                    ' A label that would stick out of the chart's edge is left out.
                    Dim text As String = XLabel(area, v, xIsDate)
                    Dim half As Single = g.MeasureString(text, xFont).Width / 2
                    If mapX(v) - half < bounds.Left OrElse mapX(v) + half > bounds.Right Then Continue For
                    g.DrawString(text, xFont, b, mapX(v), plot.Bottom + 4, sf)
                Next
            End Using
            Using b As New SolidBrush(area.AxisY.LabelStyle.ForeColor)
                Dim sf As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
                For Each v In yTicks
                    If Not area.AxisY.LabelStyle.IsEndLabelVisible AndAlso IsEnd(v, yMin, yMax) Then Continue For
                    g.DrawString(YLabel(area, v, yDecimals), yFont, b, plot.Left - 4, mapY(v), sf)
                Next
            End Using

            ' Series lines, kept inside the plot.
            Dim oldSmoothing = g.SmoothingMode
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.SetClip(plot)
            For i As Integer = 0 To areaSeries.Count - 1
                Dim s As Series = areaSeries(i)
                If s.BorderDashStyle = ChartDashStyle.NotSet Then Continue For
                Dim line As New List(Of PointF)
                For Each p In points(i)
                    If Double.IsNaN(p.XValue) OrElse Double.IsNaN(p.YValue) OrElse
                       Double.IsInfinity(p.XValue) OrElse Double.IsInfinity(p.YValue) Then Continue For
                    line.Add(New PointF(mapX(p.XValue), mapY(p.YValue)))
                Next
                If line.Count < 2 Then Continue For
                Using pen As New Pen(SeriesColor(s), Math.Max(1, s.BorderWidth))
                    pen.DashStyle = ToDashStyle(s.BorderDashStyle)
                    g.DrawLines(pen, line.ToArray())
                End Using
            Next
            g.ResetClip()
            g.SmoothingMode = oldSmoothing

            ' Legends docked to this area.
            For li As Integer = 0 To Legends.Count - 1
                Dim lg As Legend = Legends(li)
                Dim dockedHere As Boolean = If(lg.DockedToChartArea = "" OrElse Not HasArea(lg.DockedToChartArea),
                                               isFirst, lg.DockedToChartArea = area.Name)
                If dockedHere Then DrawLegend(g, lg, li = 0, plot)
            Next
        End Sub

        Private Sub DrawLegend(g As Graphics, lg As Legend, isFirst As Boolean, plot As Rectangle)
            Dim items As New List(Of Series)
            For Each s As Series In Series
                If s.Legend = lg.Name OrElse (s.Legend = "" AndAlso isFirst) Then items.Add(s)
            Next
            If items.Count = 0 Then Return

            Const sample As Integer = 20
            Dim rowHeight As Single = lg.Font.GetHeight(g) + 2
            Dim textWidth As Single = 0
            For Each s In items
                textWidth = Math.Max(textWidth, g.MeasureString(LegendLabel(s), lg.Font).Width)
            Next
            Dim w As Single = 4 + sample + 4 + textWidth + 4
            Dim h As Single = items.Count * rowHeight + 4
            Dim x As Single = If(lg.Docking = Docking.Left, plot.Left + 4, plot.Right - w - 4)
            Dim y As Single
            Select Case lg.Alignment
                Case StringAlignment.Near : y = plot.Top + 4
                Case StringAlignment.Center : y = plot.Top + (plot.Height - h) / 2
                Case Else : y = plot.Bottom - h - 4
            End Select

            If lg.BackColor.A > 0 Then
                Using b As New SolidBrush(lg.BackColor)
                    g.FillRectangle(b, x, y, w, h)
                End Using
            End If
            Using b As New SolidBrush(lg.ForeColor)
                For i As Integer = 0 To items.Count - 1
                    Dim s As Series = items(i)
                    Dim rowTop As Single = y + 2 + i * rowHeight
                    Dim mid As Single = rowTop + rowHeight / 2
                    If s.BorderDashStyle <> ChartDashStyle.NotSet Then
                        Using pen As New Pen(SeriesColor(s), Math.Max(1, s.BorderWidth))
                            pen.DashStyle = ToDashStyle(s.BorderDashStyle)
                            g.DrawLine(pen, x + 4, mid, x + 4 + sample, mid)
                        End Using
                    End If
                    g.DrawString(LegendLabel(s), lg.Font, b, x + 4 + sample + 4, rowTop + 1)
                Next
            End Using
        End Sub

        Private Function HasArea(name As String) As Boolean
            For Each a As ChartArea In ChartAreas
                If a.Name = name Then Return True
            Next
            Return False
        End Function

        Private Shared Function LegendLabel(s As Series) As String
            Return If(String.IsNullOrEmpty(s.LegendText), s.Name, s.LegendText)
        End Function

        Private Function SeriesColor(s As Series) As Color
            If Not s.Color.IsEmpty Then Return s.Color
            Dim colours As Color() = {Color.Red, Color.Lime, Color.Blue, Color.Yellow, Color.Fuchsia, Color.Aqua}
            Dim c As Color = colours(Math.Max(0, Series.IndexOf(s)) Mod colours.Length)
            Return If(Palette = ChartColorPalette.SemiTransparent, Color.FromArgb(150, c), c)
        End Function

        Private Shared Function XLabel(area As ChartArea, v As Double, isDate As Boolean) As String
            Dim fmt As String = area.AxisX.LabelStyle.Format
            If isDate Then
                Dim d As DateTime = DateTime.FromOADate(v)
                Return If(String.IsNullOrEmpty(fmt), d.ToString(), d.ToString(fmt))
            End If
            Return v.ToString(fmt)
        End Function

        Private Shared Function YLabel(area As ChartArea, v As Double, decimals As Integer) As String
            Return Math.Round(v, decimals).ToString(area.AxisY.LabelStyle.Format)
        End Function

        Private Shared Function IsEnd(v As Double, min As Double, max As Double) As Boolean
            Dim tolerance As Double = (max - min) * 0.000001
            Return Math.Abs(v - min) <= tolerance OrElse Math.Abs(v - max) <= tolerance
        End Function

        ' Smallest 1, 2 or 5 times a power of ten that is at least raw.
        Private Shared Function NiceStep(raw As Double) As Double
            If raw <= 0 OrElse Double.IsNaN(raw) OrElse Double.IsInfinity(raw) Then Return 1
            Dim magnitude As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            For Each m In {1.0, 2.0, 5.0, 10.0}
                If m * magnitude >= raw * 0.999999 Then Return m * magnitude
            Next
            Return 10 * magnitude
        End Function

        ' Smallest whole-time step (seconds to days) that is at least raw seconds.
        Private Shared Function DateStepSeconds(raw As Double) As Double
            For Each s In {1.0, 2, 5, 10, 15, 30, 60, 120, 300, 600, 900, 1800, 3600, 7200, 10800, 21600, 43200, 86400}
                If s >= raw Then Return s
            Next
            Return NiceStep(raw / 86400.0) * 86400.0
        End Function

        Private Shared Sub DrawLine(g As Graphics, style As Grid, x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            If Not style.Enabled OrElse style.LineDashStyle = ChartDashStyle.NotSet Then Return
            Using p As New Pen(style.LineColor)
                p.DashStyle = ToDashStyle(style.LineDashStyle)
                g.DrawLine(p, x1, y1, x2, y2)
            End Using
        End Sub

        Private Shared Function ToDashStyle(style As ChartDashStyle) As DashStyle
            Return If(style = ChartDashStyle.Dot, DashStyle.Dot, DashStyle.Solid)
        End Function

        ' Keeps far-off values within what GDI+ draws reliably.
        Private Shared Function Clamp(v As Double) As Double
            Return Math.Max(-100000.0, Math.Min(100000.0, v))
        End Function

    End Class

End Namespace
