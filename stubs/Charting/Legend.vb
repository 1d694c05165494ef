' Stands in for System.Windows.Forms.DataVisualization's Chart (Mono's assembly is an empty
' shell): Legend, written from its callers in src/. The chart draws it inside the chart area
' named by DockedToChartArea, on the side given by Docking, placed along that side by
' Alignment (Near = top, Center, Far = bottom), listing each series that names this legend
' with a line sample and its LegendText in ForeColor and Font on BackColor.

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Legend
        Public Property Name As String = ""
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Black
        Public Property DockedToChartArea As String = ""
        Public Property Docking As Docking = Docking.Right
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 8.0!)
        Public Property IsTextAutoFit As Boolean = True
        Public Property TitleBackColor As Color = Color.Empty
        Public Property TitleForeColor As Color = Color.Black
    End Class

End Namespace
