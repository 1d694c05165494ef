' Stands in for System.Windows.Forms.DataVisualization's Chart (Mono's assembly is an empty
' shell): DataManipulator.ExportSeriesValues, written from its caller in src/ (exportlogs, which
' writes every row of every table to CSV and checks Tables(0).Rows.Count).

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class DataManipulator
        Private ReadOnly chart As Chart

        Friend Sub New(chart As Chart)
            Me.chart = chart
        End Sub

        ' One table per series, named after it, with a row per point: X as it was added
        ' (a DateTime from the status loop) and Y as a Double.
        Public Function ExportSeriesValues() As DataSet
            Dim ds As New DataSet()
            For Each s As Series In chart.Series
                Dim points = s.Points.Snapshot()
                Dim table As New DataTable(s.Name)
                Dim xType As Type = GetType(Double)
                If points.Length > 0 AndAlso points(0).X IsNot Nothing Then xType = points(0).X.GetType()
                table.Columns.Add("X", xType)
                table.Columns.Add("Y", GetType(Double))
                For Each p In points
                    table.Rows.Add(p.X, p.YValue)
                Next
                ds.Tables.Add(table)
            Next
            Return ds
        End Function
    End Class

End Namespace
