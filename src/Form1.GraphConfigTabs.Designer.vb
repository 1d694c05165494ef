Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        'ChartCurr
        Series1.BackSecondaryColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Series1.BorderColor = System.Drawing.Color.Yellow
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series1.Color = System.Drawing.Color.LightSkyBlue
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Series1.LabelBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Series1.LabelBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Series1.LabelForeColor = System.Drawing.Color.SkyBlue
        Series1.Legend = "Legend1"
        Series1.LegendText = "Current (A)"
        Series1.MarkerBorderColor = System.Drawing.Color.Gray
        Series1.MarkerColor = System.Drawing.Color.Yellow
        Series1.MarkerImageTransparentColor = System.Drawing.Color.Blue
        Series1.Name = "Series1"
        Me.ChartCurr.Series.Add(Series1)
        Me.ChartCurr.Size = New System.Drawing.Size(586, 188)
        Me.ChartCurr.SuppressExceptions = True
        Me.ChartCurr.TabIndex = 49
        Me.ChartCurr.Text = "Chart2"
        'ChartVolt
        Me.ChartVolt.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.ChartVolt.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.BottomLeft
        Me.ChartVolt.BackSecondaryColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ChartVolt.BorderlineColor = System.Drawing.Color.Maroon
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartArea1.AxisX.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.LabelStyle.IsEndLabelVisible = False
        ChartArea1.AxisX.LineColor = System.Drawing.Color.DimGray
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea1.AxisX.MajorTickMark.Enabled = False
        ChartArea1.AxisX.MajorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea1.AxisX.MinorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea1.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea1.AxisX2.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartArea1.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea1.AxisY.MajorTickMark.Enabled = False
        ChartArea1.AxisY.Maximum = 20.0R
        ChartArea1.AxisY.Minimum = 0.0R
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartArea1.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea1.BackColor = System.Drawing.Color.Black
        ChartArea1.BackImageTransparentColor = System.Drawing.Color.Black
        ChartArea1.BorderColor = System.Drawing.Color.Bisque
        ChartArea1.Name = "ChartArea1"
        ChartArea1.ShadowColor = System.Drawing.Color.White
        Me.ChartVolt.ChartAreas.Add(ChartArea1)
        Legend1.Alignment = System.Drawing.StringAlignment.Far
        Legend1.BackColor = System.Drawing.Color.Black
        Legend1.DockedToChartArea = "ChartArea1"
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Legend1.ForeColor = System.Drawing.Color.Gray
        Legend1.IsTextAutoFit = False
        Legend1.Name = "Legend1"
        Legend1.TitleBackColor = System.Drawing.Color.Black
        Legend1.TitleForeColor = System.Drawing.Color.Transparent
        Me.ChartVolt.Legends.Add(Legend1)
        Me.ChartVolt.Location = New System.Drawing.Point(3, 3)
        Me.ChartVolt.Name = "ChartVolt"
        Me.ChartVolt.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
        Series2.BorderColor = System.Drawing.Color.Yellow
        Series2.BorderWidth = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Series2.LabelBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Series2.LabelBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Series2.LabelForeColor = System.Drawing.Color.DarkRed
        Series2.Legend = "Legend1"
        Series2.LegendText = "Voltage (V)"
        Series2.MarkerBorderColor = System.Drawing.Color.Gray
        Series2.MarkerColor = System.Drawing.Color.Yellow
        Series2.MarkerImageTransparentColor = System.Drawing.Color.Blue
        Series2.Name = "Series1"
        Series2.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
        Me.ChartVolt.Series.Add(Series2)
        Me.ChartVolt.Size = New System.Drawing.Size(583, 182)
        Me.ChartVolt.SuppressExceptions = True
        Me.ChartVolt.TabIndex = 48
        Me.ChartVolt.Text = "Chart2"
        'egraph
        Me.egraph.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.egraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.egraph.Controls.Add(Me.ChartRH)
        Me.egraph.Controls.Add(Me.ChartTemp)
        Me.egraph.Location = New System.Drawing.Point(4, 36)
        Me.egraph.Name = "egraph"
        Me.egraph.Size = New System.Drawing.Size(587, 385)
        Me.egraph.TabIndex = 4
        Me.egraph.Text = "Env Graphs"
        Me.egraph.ToolTipText = "Temperature, Humidity & DewPoint Graphs"
        'ChartRH
        Me.ChartRH.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.ChartRH.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.BottomLeft
        Me.ChartRH.BackSecondaryColor = System.Drawing.Color.DarkGray
        Me.ChartRH.BorderlineColor = System.Drawing.Color.Maroon
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartArea2.AxisX.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea2.AxisX.LabelStyle.IsEndLabelVisible = False
        ChartArea2.AxisX.LineColor = System.Drawing.Color.DimGray
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea2.AxisX.MajorTickMark.Enabled = False
        ChartArea2.AxisX.MajorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea2.AxisX.MinorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea2.AxisX.MinorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea2.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea2.AxisX2.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartArea2.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea2.AxisY.MajorTickMark.Enabled = False
        ChartArea2.AxisY.Maximum = 100.0R
        ChartArea2.AxisY.Minimum = 0.0R
        ChartArea2.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartArea2.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea2.BackColor = System.Drawing.Color.Black
        ChartArea2.BackImageTransparentColor = System.Drawing.Color.Black
        ChartArea2.BorderColor = System.Drawing.Color.Bisque
        ChartArea2.Name = "ChartArea1"
        ChartArea2.ShadowColor = System.Drawing.Color.White
        Me.ChartRH.ChartAreas.Add(ChartArea2)
        Legend2.Alignment = System.Drawing.StringAlignment.Far
        Legend2.BackColor = System.Drawing.Color.Black
        Legend2.DockedToChartArea = "ChartArea1"
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Legend2.ForeColor = System.Drawing.Color.Gray
        Legend2.IsTextAutoFit = False
        Legend2.Name = "Legend1"
        Legend2.TitleBackColor = System.Drawing.Color.Black
        Legend2.TitleForeColor = System.Drawing.Color.Transparent
        Me.ChartRH.Legends.Add(Legend2)
        Me.ChartRH.Location = New System.Drawing.Point(2, 188)
        Me.ChartRH.Name = "ChartRH"
        Me.ChartRH.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
        Series3.BackSecondaryColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Series3.BorderColor = System.Drawing.Color.Yellow
        Series3.BorderWidth = 2
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Series3.LabelBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Series3.LabelBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Series3.LabelForeColor = System.Drawing.Color.DarkRed
        Series3.Legend = "Legend1"
        Series3.LegendText = "Relative Humidity (%)"
        Series3.MarkerBorderColor = System.Drawing.Color.Gray
        Series3.MarkerColor = System.Drawing.Color.Yellow
        Series3.MarkerImageTransparentColor = System.Drawing.Color.Blue
        Series3.Name = "Series1"
        Series3.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
        Me.ChartRH.Series.Add(Series3)
        Me.ChartRH.Size = New System.Drawing.Size(586, 192)
        Me.ChartRH.SuppressExceptions = True
        Me.ChartRH.TabIndex = 51
        Me.ChartRH.Text = "Chart2"
        'ChartTemp
        Me.ChartTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.ChartTemp.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.BottomLeft
        Me.ChartTemp.BackSecondaryColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ChartTemp.BorderlineColor = System.Drawing.Color.Maroon
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.IsStartedFromZero = False
        ChartArea3.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea3.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartArea3.AxisX.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea3.AxisX.LabelStyle.IsEndLabelVisible = False
        ChartArea3.AxisX.LineColor = System.Drawing.Color.DimGray
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea3.AxisX.MajorTickMark.Enabled = False
        ChartArea3.AxisX.MajorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea3.AxisX.MinorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea3.AxisX.MinorTickMark.LineColor = System.Drawing.Color.DimGray
        ChartArea3.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea3.AxisX2.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea3.AxisY.IsLabelAutoFit = False
        ChartArea3.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea3.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartArea3.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea3.AxisY.MajorTickMark.Enabled = False
        ChartArea3.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartArea3.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea3.BackColor = System.Drawing.Color.Black
        ChartArea3.BackImageTransparentColor = System.Drawing.Color.Black
        ChartArea3.BorderColor = System.Drawing.Color.Bisque
        ChartArea3.Name = "ChartArea1"
        ChartArea3.ShadowColor = System.Drawing.Color.White
        Me.ChartTemp.ChartAreas.Add(ChartArea3)
        Legend3.Alignment = System.Drawing.StringAlignment.Far
        Legend3.BackColor = System.Drawing.Color.Black
        Legend3.DockedToChartArea = "ChartArea1"
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Legend3.ForeColor = System.Drawing.Color.Gray
        Legend3.IsTextAutoFit = False
        Legend3.Name = "Legend1"
        Legend3.TitleBackColor = System.Drawing.Color.Black
        Legend3.TitleForeColor = System.Drawing.Color.Transparent
        Me.ChartTemp.Legends.Add(Legend3)
        Me.ChartTemp.Location = New System.Drawing.Point(4, 3)
        Me.ChartTemp.Name = "ChartTemp"
        Me.ChartTemp.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
        Series4.BorderColor = System.Drawing.Color.Yellow
        Series4.BorderWidth = 2
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Series4.LabelBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Series4.LabelBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Series4.LabelForeColor = System.Drawing.Color.DarkRed
        Series4.Legend = "Legend1"
        Series4.LegendText = "Temperature (°)"
        Series4.MarkerBorderColor = System.Drawing.Color.Gray
        Series4.MarkerColor = System.Drawing.Color.Yellow
        Series4.MarkerImageTransparentColor = System.Drawing.Color.Blue
        Series4.Name = "Series1"
        Series4.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
        Series5.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series5.BorderWidth = 2
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series5.Color = System.Drawing.Color.LightSkyBlue
        Series5.Legend = "Legend1"
        Series5.LegendText = "Dew Point (°)"
        Series5.Name = "Series2"
        Me.ChartTemp.Series.Add(Series4)
        Me.ChartTemp.Series.Add(Series5)
        Me.ChartTemp.Size = New System.Drawing.Size(584, 179)
        Me.ChartTemp.SuppressExceptions = True
        Me.ChartTemp.TabIndex = 50
        Me.ChartTemp.Text = "Chart2"
        'config
        Me.config.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.config.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.config.Controls.Add(Me.LogInGroupBox5)
        Me.config.Controls.Add(Me.LogInGroupBox3)
        Me.config.Controls.Add(Me.i2cresetgroup)
        Me.config.Controls.Add(Me.LogInGroupBox1)
        Me.config.Controls.Add(Me.LogInGroupBox2)
        Me.config.Controls.Add(Me.LogInGroupBox10)
        Me.config.Controls.Add(Me.LogInGroupBox9)
        Me.config.Controls.Add(Me.LogInGroupBox8)
        Me.config.Controls.Add(Me.LogInGroupBox7)
        Me.config.Controls.Add(Me.LogInGroupBox4)
        Me.config.Location = New System.Drawing.Point(4, 36)
        Me.config.Name = "config"
        Me.config.Padding = New System.Windows.Forms.Padding(3)
        Me.config.Size = New System.Drawing.Size(587, 385)
        Me.config.TabIndex = 8
        Me.config.Text = "Config"
        Me.config.ToolTipText = "Device configuration"
        'LogInGroupBox5
        Me.LogInGroupBox5.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInGroupBox5.Controls.Add(Me.LogInLabel25)
        Me.LogInGroupBox5.Controls.Add(Me.LogInLabel7)
        Me.LogInGroupBox5.Controls.Add(Me.DewAggrBar)
        Me.LogInGroupBox5.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LogInGroupBox5.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInGroupBox5.Location = New System.Drawing.Point(6, 147)
        Me.LogInGroupBox5.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInGroupBox5.Name = "LogInGroupBox5"
        Me.LogInGroupBox5.Size = New System.Drawing.Size(383, 67)
        Me.LogInGroupBox5.TabIndex = 62
        Me.LogInGroupBox5.Text = "Auto-Dew Aggresiveness"
        Me.LogInGroupBox5.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        'LogInLabel25
        Me.LogInLabel25.AutoSize = True
        Me.LogInLabel25.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel25.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel25.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel25.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel25.Location = New System.Drawing.Point(341, 38)
        Me.LogInLabel25.Name = "LogInLabel25"
        Me.LogInLabel25.Size = New System.Drawing.Size(33, 15)
        Me.LogInLabel25.TabIndex = 31
        Me.LogInLabel25.Text = "High"
        'LogInLabel7
        Me.LogInLabel7.AutoSize = True
        Me.LogInLabel7.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel7.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel7.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel7.Location = New System.Drawing.Point(8, 38)
        Me.LogInLabel7.Name = "LogInLabel7"
        Me.LogInLabel7.Size = New System.Drawing.Size(29, 15)
        Me.LogInLabel7.TabIndex = 30
        Me.LogInLabel7.Text = "Low"
        'LogInGroupBox3
        Me.LogInGroupBox3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInGroupBox3.Controls.Add(Me.LedOnOffSwitch1)
        Me.LogInGroupBox3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LogInGroupBox3.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInGroupBox3.Location = New System.Drawing.Point(395, 220)
        Me.LogInGroupBox3.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInGroupBox3.Name = "LogInGroupBox3"
        Me.LogInGroupBox3.Size = New System.Drawing.Size(182, 58)
        Me.LogInGroupBox3.TabIndex = 61
        Me.LogInGroupBox3.Text = "LED Indicator"
        Me.LogInGroupBox3.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        'LedOnOffSwitch1
        Me.LedOnOffSwitch1.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.LedOnOffSwitch1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LedOnOffSwitch1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LedOnOffSwitch1.Enabled = False
        Me.LedOnOffSwitch1.Location = New System.Drawing.Point(19, 32)
        Me.LedOnOffSwitch1.Name = "LedOnOffSwitch1"
        Me.LedOnOffSwitch1.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.LedOnOffSwitch1.Size = New System.Drawing.Size(81, 23)
        Me.LedOnOffSwitch1.TabIndex = 0
        Me.LedOnOffSwitch1.Text = "LED"
        Me.LedOnOffSwitch1.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LedOnOffSwitch1.Toggled = UPB.LogInOnOffSwitch.Toggles.NotToggled
        Me.LedOnOffSwitch1.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        'i2cresetgroup
        Me.i2cresetgroup.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.i2cresetgroup.Controls.Add(Me.i2cResetBtn)
        Me.i2cresetgroup.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.i2cresetgroup.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.i2cresetgroup.Location = New System.Drawing.Point(232, 220)
        Me.i2cresetgroup.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.i2cresetgroup.Name = "i2cresetgroup"
        Me.i2cresetgroup.Size = New System.Drawing.Size(157, 58)
        Me.i2cresetgroup.TabIndex = 60
        Me.i2cresetgroup.Text = "Recycle Peripherals"
        Me.i2cresetgroup.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        'LogInGroupBox1
        Me.LogInGroupBox1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInGroupBox1.Controls.Add(Me.ConnectButton)
        Me.LogInGroupBox1.Controls.Add(Me.LogInLabel29)
        Me.LogInGroupBox1.Controls.Add(Me.BTComboBox)
        Me.LogInGroupBox1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LogInGroupBox1.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInGroupBox1.Location = New System.Drawing.Point(4, 6)
        Me.LogInGroupBox1.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInGroupBox1.Name = "LogInGroupBox1"
        Me.LogInGroupBox1.Size = New System.Drawing.Size(385, 70)
        Me.LogInGroupBox1.TabIndex = 60
        Me.LogInGroupBox1.Text = "Communication"
        Me.LogInGroupBox1.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        'ConnectButton
        Me.ConnectButton.BackColor = System.Drawing.Color.Transparent
        Me.ConnectButton.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.ConnectButton.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ConnectButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectButton.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ConnectButton.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.ConnectButton.Location = New System.Drawing.Point(306, 37)
        Me.ConnectButton.Name = "ConnectButton"
        Me.ConnectButton.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.ConnectButton.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ConnectButton.Size = New System.Drawing.Size(70, 24)
        Me.ConnectButton.TabIndex = 12
        Me.ConnectButton.Text = "Connect"
        'LogInLabel29
        Me.LogInLabel29.AutoSize = True
        Me.LogInLabel29.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel29.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel29.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel29.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel29.Location = New System.Drawing.Point(3, 41)
        Me.LogInLabel29.Name = "LogInLabel29"
        Me.LogInLabel29.Size = New System.Drawing.Size(45, 15)
        Me.LogInLabel29.TabIndex = 29
        Me.LogInLabel29.Text = "Device:"
        'BTComboBox
        Me.BTComboBox.ArrowColour = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.BTComboBox.BackColor = System.Drawing.Color.Transparent
        Me.BTComboBox.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.BTComboBox.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BTComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.BTComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BTComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTComboBox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTComboBox.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BTComboBox.FormattingEnabled = True
        Me.BTComboBox.LineColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.BTComboBox.Location = New System.Drawing.Point(54, 37)
        Me.BTComboBox.Name = "BTComboBox"
        Me.BTComboBox.Size = New System.Drawing.Size(243, 24)
        Me.BTComboBox.SqaureColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.BTComboBox.SqaureHoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.BTComboBox.StartIndex = 0
        Me.BTComboBox.TabIndex = 10
        'LogInGroupBox2
        Me.LogInGroupBox2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInGroupBox2.Controls.Add(Me.upb_model_label)
        Me.LogInGroupBox2.Controls.Add(Me.LogInButton1)
        Me.LogInGroupBox2.Controls.Add(Me.upb_firmware_label)
        Me.LogInGroupBox2.Controls.Add(Me.upb_version_label)
        Me.LogInGroupBox2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LogInGroupBox2.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInGroupBox2.Location = New System.Drawing.Point(230, 284)
        Me.LogInGroupBox2.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInGroupBox2.Name = "LogInGroupBox2"
        Me.LogInGroupBox2.Size = New System.Drawing.Size(347, 94)
        Me.LogInGroupBox2.TabIndex = 59
        Me.LogInGroupBox2.Text = "Version"
        Me.LogInGroupBox2.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        'upb_model_label
        Me.upb_model_label.AutoSize = True
        Me.upb_model_label.BackColor = System.Drawing.Color.Transparent
        Me.upb_model_label.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.upb_model_label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.upb_model_label.ForeColor = System.Drawing.Color.White
        Me.upb_model_label.Location = New System.Drawing.Point(181, 36)
        Me.upb_model_label.Name = "upb_model_label"
        Me.upb_model_label.Size = New System.Drawing.Size(44, 15)
        Me.upb_model_label.TabIndex = 3
        Me.upb_model_label.Text = "Model:"
        'LogInButton1
        Me.LogInButton1.BackColor = System.Drawing.Color.Transparent
        Me.LogInButton1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInButton1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LogInButton1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton1.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LogInButton1.Location = New System.Drawing.Point(184, 66)
        Me.LogInButton1.Name = "LogInButton1"
        Me.LogInButton1.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInButton1.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton1.Size = New System.Drawing.Size(75, 17)
        Me.LogInButton1.TabIndex = 2
        Me.LogInButton1.Text = "Changelog"
        'upb_firmware_label
        Me.upb_firmware_label.AutoSize = True
        Me.upb_firmware_label.BackColor = System.Drawing.Color.Transparent
        Me.upb_firmware_label.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.upb_firmware_label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.upb_firmware_label.ForeColor = System.Drawing.Color.White
        Me.upb_firmware_label.Location = New System.Drawing.Point(9, 36)
        Me.upb_firmware_label.Name = "upb_firmware_label"
        Me.upb_firmware_label.Size = New System.Drawing.Size(100, 15)
        Me.upb_firmware_label.TabIndex = 1
        Me.upb_firmware_label.Text = "Firmware Version:"
        'upb_version_label
        Me.upb_version_label.AutoSize = True
        Me.upb_version_label.BackColor = System.Drawing.Color.Transparent
        Me.upb_version_label.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.upb_version_label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.upb_version_label.ForeColor = System.Drawing.Color.White
        Me.upb_version_label.Location = New System.Drawing.Point(9, 66)
        Me.upb_version_label.Name = "upb_version_label"
        Me.upb_version_label.Size = New System.Drawing.Size(94, 15)
        Me.upb_version_label.TabIndex = 0
        Me.upb_version_label.Text = "Software Version"
        'LogInGroupBox10
        Me.LogInGroupBox10.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInGroupBox10.Controls.Add(Me.AutoConnectSelect)
        Me.LogInGroupBox10.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LogInGroupBox10.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInGroupBox10.Location = New System.Drawing.Point(395, 6)
        Me.LogInGroupBox10.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInGroupBox10.Name = "LogInGroupBox10"
        Me.LogInGroupBox10.Size = New System.Drawing.Size(182, 70)
        Me.LogInGroupBox10.TabIndex = 58
        Me.LogInGroupBox10.Text = "During Startup"
        Me.LogInGroupBox10.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        'AutoConnectSelect
        Me.AutoConnectSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.AutoConnectSelect.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.AutoConnectSelect.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.AutoConnectSelect.Checked = False
        Me.AutoConnectSelect.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.AutoConnectSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AutoConnectSelect.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoConnectSelect.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AutoConnectSelect.Location = New System.Drawing.Point(6, 39)
        Me.AutoConnectSelect.Name = "AutoConnectSelect"
        Me.AutoConnectSelect.Size = New System.Drawing.Size(159, 22)
        Me.AutoConnectSelect.TabIndex = 59
        Me.AutoConnectSelect.Text = "Autoconnect to device"
        'LogInGroupBox9
        Me.LogInGroupBox9.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInGroupBox9.Controls.Add(Me.ComboboxUnits)
        Me.LogInGroupBox9.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LogInGroupBox9.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInGroupBox9.Location = New System.Drawing.Point(401, 147)
        Me.LogInGroupBox9.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInGroupBox9.Name = "LogInGroupBox9"
        Me.LogInGroupBox9.Size = New System.Drawing.Size(176, 67)
        Me.LogInGroupBox9.TabIndex = 57
        Me.LogInGroupBox9.Text = "Units"
        Me.LogInGroupBox9.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        'ComboboxUnits
        Me.ComboboxUnits.ArrowColour = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.ComboboxUnits.BackColor = System.Drawing.Color.Transparent
        Me.ComboboxUnits.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.ComboboxUnits.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.ComboboxUnits.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboboxUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboboxUnits.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboboxUnits.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboboxUnits.FormattingEnabled = True
        Me.ComboboxUnits.Items.AddRange(New Object() {"Metric", "Imperial"})
        Me.ComboboxUnits.LineColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.ComboboxUnits.Location = New System.Drawing.Point(6, 35)
        Me.ComboboxUnits.Name = "ComboboxUnits"
        Me.ComboboxUnits.Size = New System.Drawing.Size(131, 24)
        Me.ComboboxUnits.SqaureColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.ComboboxUnits.SqaureHoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.ComboboxUnits.StartIndex = 0
        Me.ComboboxUnits.TabIndex = 0
        'LogInGroupBox8
        Me.LogInGroupBox8.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInGroupBox8.Controls.Add(Me.ResetBtn)
        Me.LogInGroupBox8.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LogInGroupBox8.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInGroupBox8.Location = New System.Drawing.Point(6, 220)
        Me.LogInGroupBox8.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInGroupBox8.Name = "LogInGroupBox8"
        Me.LogInGroupBox8.Size = New System.Drawing.Size(216, 58)
        Me.LogInGroupBox8.TabIndex = 56
        Me.LogInGroupBox8.Text = "Reboot Controller"
        Me.LogInGroupBox8.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        'LogInGroupBox7
        Me.LogInGroupBox7.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInGroupBox7.Controls.Add(Me.txfail_label)
        Me.LogInGroupBox7.Controls.Add(Me.LogInLabel31)
        Me.LogInGroupBox7.Controls.Add(Me.rx_label)
        Me.LogInGroupBox7.Controls.Add(Me.tx_label)
        Me.LogInGroupBox7.Controls.Add(Me.LogInLabel30)
        Me.LogInGroupBox7.Controls.Add(Me.LogInLabel1)
        Me.LogInGroupBox7.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LogInGroupBox7.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInGroupBox7.Location = New System.Drawing.Point(2, 284)
        Me.LogInGroupBox7.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInGroupBox7.Name = "LogInGroupBox7"
        Me.LogInGroupBox7.Size = New System.Drawing.Size(220, 94)
        Me.LogInGroupBox7.TabIndex = 54
        Me.LogInGroupBox7.Text = "Commands Exchanged"
        Me.LogInGroupBox7.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        'txfail_label
        Me.txfail_label.AutoSize = True
        Me.txfail_label.BackColor = System.Drawing.Color.Transparent
        Me.txfail_label.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txfail_label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txfail_label.ForeColor = System.Drawing.Color.White
        Me.txfail_label.Location = New System.Drawing.Point(74, 70)
        Me.txfail_label.Name = "txfail_label"
        Me.txfail_label.Size = New System.Drawing.Size(13, 15)
        Me.txfail_label.TabIndex = 35
        Me.txfail_label.Text = "0"
        'LogInLabel31
        Me.LogInLabel31.AutoSize = True
        Me.LogInLabel31.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel31.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel31.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel31.ForeColor = System.Drawing.Color.White
        Me.LogInLabel31.Location = New System.Drawing.Point(12, 70)
        Me.LogInLabel31.Name = "LogInLabel31"
        Me.LogInLabel31.Size = New System.Drawing.Size(41, 15)
        Me.LogInLabel31.TabIndex = 34
        Me.LogInLabel31.Text = "Failed:"
        'rx_label
        Me.rx_label.AutoSize = True
        Me.rx_label.BackColor = System.Drawing.Color.Transparent
        Me.rx_label.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.rx_label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rx_label.ForeColor = System.Drawing.Color.White
        Me.rx_label.Location = New System.Drawing.Point(74, 53)
        Me.rx_label.Name = "rx_label"
        Me.rx_label.Size = New System.Drawing.Size(13, 15)
        Me.rx_label.TabIndex = 33
        Me.rx_label.Text = "0"
        'tx_label
        Me.tx_label.AutoSize = True
        Me.tx_label.BackColor = System.Drawing.Color.Transparent
        Me.tx_label.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tx_label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tx_label.ForeColor = System.Drawing.Color.White
        Me.tx_label.Location = New System.Drawing.Point(74, 36)
        Me.tx_label.Name = "tx_label"
        Me.tx_label.Size = New System.Drawing.Size(13, 15)
        Me.tx_label.TabIndex = 32
        Me.tx_label.Text = "0"
        'LogInLabel30
        Me.LogInLabel30.AutoSize = True
        Me.LogInLabel30.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel30.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel30.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel30.ForeColor = System.Drawing.Color.White
        Me.LogInLabel30.Location = New System.Drawing.Point(12, 53)
        Me.LogInLabel30.Name = "LogInLabel30"
        Me.LogInLabel30.Size = New System.Drawing.Size(57, 15)
        Me.LogInLabel30.TabIndex = 31
        Me.LogInLabel30.Text = "Received:"
        'LogInLabel1
        Me.LogInLabel1.AutoSize = True
        Me.LogInLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel1.ForeColor = System.Drawing.Color.White
        Me.LogInLabel1.Location = New System.Drawing.Point(12, 36)
        Me.LogInLabel1.Name = "LogInLabel1"
        Me.LogInLabel1.Size = New System.Drawing.Size(33, 15)
        Me.LogInLabel1.TabIndex = 30
        Me.LogInLabel1.Text = "Sent:"
        'LogInGroupBox4
        Me.LogInGroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.LogInGroupBox4.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInGroupBox4.Controls.Add(Me.SetPowerON)
        Me.LogInGroupBox4.Controls.Add(Me.Sout4)
        Me.LogInGroupBox4.Controls.Add(Me.Sout3)
        Me.LogInGroupBox4.Controls.Add(Me.Sout2)
        Me.LogInGroupBox4.Controls.Add(Me.Sout1)
        Me.LogInGroupBox4.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LogInGroupBox4.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInGroupBox4.Location = New System.Drawing.Point(2, 82)
        Me.LogInGroupBox4.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInGroupBox4.Name = "LogInGroupBox4"
        Me.LogInGroupBox4.Size = New System.Drawing.Size(575, 59)
        Me.LogInGroupBox4.TabIndex = 1
        Me.LogInGroupBox4.Text = "Power ON at startup"
        Me.LogInGroupBox4.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        'Sout4
        Me.Sout4.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Sout4.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.Sout4.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Sout4.Checked = False
        Me.Sout4.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Sout4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sout4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sout4.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Sout4.Location = New System.Drawing.Point(327, 33)
        Me.Sout4.Name = "Sout4"
        Me.Sout4.Size = New System.Drawing.Size(100, 22)
        Me.Sout4.TabIndex = 3
        Me.Sout4.Text = "Output4"
        'Sout3
        Me.Sout3.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Sout3.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.Sout3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Sout3.Checked = False
        Me.Sout3.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Sout3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sout3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sout3.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Sout3.Location = New System.Drawing.Point(221, 33)
        Me.Sout3.Name = "Sout3"
        Me.Sout3.Size = New System.Drawing.Size(100, 22)
        Me.Sout3.TabIndex = 2
        Me.Sout3.Text = "Output3"
        'Sout2
        Me.Sout2.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Sout2.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.Sout2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Sout2.Checked = False
        Me.Sout2.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Sout2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sout2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sout2.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Sout2.Location = New System.Drawing.Point(115, 33)
        Me.Sout2.Name = "Sout2"
        Me.Sout2.Size = New System.Drawing.Size(100, 22)
        Me.Sout2.TabIndex = 1
        Me.Sout2.Text = "Output2"
        'Sout1
        Me.Sout1.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Sout1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.Sout1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Sout1.Checked = False
        Me.Sout1.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Sout1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sout1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sout1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Sout1.Location = New System.Drawing.Point(9, 33)
        Me.Sout1.Name = "Sout1"
        Me.Sout1.Size = New System.Drawing.Size(100, 22)
        Me.Sout1.TabIndex = 0
        Me.Sout1.Text = "Output1"
        'ext1
        Me.ext1.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.ext1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ext1.Controls.Add(Me.MHCGroup)
        Me.ext1.Controls.Add(Me.xs_groupbox)
        Me.ext1.Controls.Add(Me.LogInGroupBox13)
        Me.ext1.Controls.Add(Me.EnvSensorgrp)
        Me.ext1.Location = New System.Drawing.Point(4, 36)
        Me.ext1.Name = "ext1"
        Me.ext1.Size = New System.Drawing.Size(587, 385)
        Me.ext1.TabIndex = 10
        Me.ext1.Text = "Ext 1"
        Me.ext1.ToolTipText = "External Modules plugged into EXT port"
        'MHCGroup
        Me.MHCGroup.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.MHCGroup.Controls.Add(Me.PictureBox3)
        Me.MHCGroup.Controls.Add(Me.MHClabel)
        Me.MHCGroup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MHCGroup.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.MHCGroup.Location = New System.Drawing.Point(297, 3)
        Me.MHCGroup.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.MHCGroup.Name = "MHCGroup"
        Me.MHCGroup.Size = New System.Drawing.Size(282, 72)
        Me.MHCGroup.TabIndex = 3
        Me.MHCGroup.Text = "EZY Focus  Hand Controller"
        Me.MHCGroup.TextColour = System.Drawing.Color.DimGray
        'PictureBox3
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 31)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        'MHClabel
        Me.MHClabel.AutoSize = True
        Me.MHClabel.BackColor = System.Drawing.Color.Transparent
        Me.MHClabel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MHClabel.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MHClabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MHClabel.Location = New System.Drawing.Point(50, 44)
        Me.MHClabel.Name = "MHClabel"
        Me.MHClabel.Size = New System.Drawing.Size(11, 13)
        Me.MHClabel.TabIndex = 0
        Me.MHClabel.Text = "-"
        'xs_groupbox
        Me.xs_groupbox.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.xs_groupbox.Controls.Add(Me.LogInLabel5)
        Me.xs_groupbox.Controls.Add(Me.LogInPaginator3)
        Me.xs_groupbox.Controls.Add(Me.ToolStrip2)
        Me.xs_groupbox.Controls.Add(Me.LogInSeperator12)
        Me.xs_groupbox.Controls.Add(Me.LogInLabel13)
        Me.xs_groupbox.Controls.Add(Me.xs_NewPosBtn)
        Me.xs_groupbox.Controls.Add(Me.xs_NewPosNum)
        Me.xs_groupbox.Controls.Add(Me.xs_motor_step_plus_1)
        Me.xs_groupbox.Controls.Add(Me.xs_motor_step_plus_2)
        Me.xs_groupbox.Controls.Add(Me.xs_motor_step_plus_3)
        Me.xs_groupbox.Controls.Add(Me.xs_motor_step_plus_4)
        Me.xs_groupbox.Controls.Add(Me.xs_motor_step_min_1)
        Me.xs_groupbox.Controls.Add(Me.xs_motor_step_min_2)
        Me.xs_groupbox.Controls.Add(Me.xs_motor_step_min_3)
        Me.xs_groupbox.Controls.Add(Me.xs_motor_step_min_4)
        Me.xs_groupbox.Controls.Add(Me.xs_motor_move_label)
        Me.xs_groupbox.Controls.Add(Me.LogInButton4)
        Me.xs_groupbox.Controls.Add(Me.LogInLabel9)
        Me.xs_groupbox.Controls.Add(Me.LogInButtonWithProgress1)
        Me.xs_groupbox.Controls.Add(Me.xs_step_goto)
        Me.xs_groupbox.Controls.Add(Me.LogInLabel12)
        Me.xs_groupbox.Controls.Add(Me.xs_focus_pos_label)
        Me.xs_groupbox.Controls.Add(Me.xs_motor_gif)
        Me.xs_groupbox.Enabled = False
        Me.xs_groupbox.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xs_groupbox.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xs_groupbox.Location = New System.Drawing.Point(3, 81)
        Me.xs_groupbox.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.xs_groupbox.Name = "xs_groupbox"
        Me.xs_groupbox.Size = New System.Drawing.Size(580, 186)
        Me.xs_groupbox.TabIndex = 2
        Me.xs_groupbox.Text = "External Motor Controller"
        Me.xs_groupbox.TextColour = System.Drawing.Color.DimGray
        'LogInLabel5
        Me.LogInLabel5.AutoSize = True
        Me.LogInLabel5.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInLabel5.FontColour = System.Drawing.Color.Empty
        Me.LogInLabel5.ForeColor = System.Drawing.Color.SkyBlue
        Me.LogInLabel5.Location = New System.Drawing.Point(36, 133)
        Me.LogInLabel5.Name = "LogInLabel5"
        Me.LogInLabel5.Size = New System.Drawing.Size(223, 13)
        Me.LogInLabel5.TabIndex = 106
        Me.LogInLabel5.Text = "Right Click on buttons to set step number"
        'LogInPaginator3
        Me.LogInPaginator3.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInPaginator3.Location = New System.Drawing.Point(451, 139)
        Me.LogInPaginator3.Name = "LogInPaginator3"
        Me.LogInPaginator3.NumberOfPages = 0
        Me.LogInPaginator3.SelectedIndex = 0
        Me.LogInPaginator3.Size = New System.Drawing.Size(144, 10)
        Me.LogInPaginator3.TabIndex = 98
        Me.LogInPaginator3.Text = "LogInPaginator3"
        'ToolStrip2
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xs_reverse, Me.ToolStripDropDownButton2, Me.ToolStripDropDownButton3, Me.xs_backlash_steps})
        Me.ToolStrip2.Location = New System.Drawing.Point(453, 100)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(138, 40)
        Me.ToolStrip2.TabIndex = 97
        Me.ToolStrip2.Text = "ToolStrip2"
        'xs_reverse
        Me.xs_reverse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.xs_reverse.Image = CType(resources.GetObject("xs_reverse.Image"), System.Drawing.Image)
        Me.xs_reverse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xs_reverse.Name = "xs_reverse"
        Me.xs_reverse.Size = New System.Drawing.Size(24, 37)
        Me.xs_reverse.Text = "Reverse Motor"
        'ToolStripDropDownButton2
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xs_stepfull, Me.xs_stephalf, Me.xs_step8, Me.xs_step16})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(33, 37)
        Me.ToolStripDropDownButton2.Text = "Microstep Drive"
        'xs_stepfull
        Me.xs_stepfull.CheckOnClick = True
        Me.xs_stepfull.Name = "xs_stepfull"
        Me.xs_stepfull.Size = New System.Drawing.Size(122, 22)
        Me.xs_stepfull.Text = "Full Step"
        'xs_stephalf
        Me.xs_stephalf.CheckOnClick = True
        Me.xs_stephalf.Name = "xs_stephalf"
        Me.xs_stephalf.Size = New System.Drawing.Size(122, 22)
        Me.xs_stephalf.Text = "Half Step"
        'xs_step8
        Me.xs_step8.CheckOnClick = True
        Me.xs_step8.Name = "xs_step8"
        Me.xs_step8.Size = New System.Drawing.Size(122, 22)
        Me.xs_step8.Text = "1/4 Step"
        'xs_step16
        Me.xs_step16.CheckOnClick = True
        Me.xs_step16.Name = "xs_step16"
        Me.xs_step16.Size = New System.Drawing.Size(122, 22)
        Me.xs_step16.Text = "1/8 Step"
        'ToolStripDropDownButton3
        Me.ToolStripDropDownButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xs_speed_pega, Me.xs_speed_hsm, Me.xs_speed_low, Me.xs_speed_custom})
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(33, 37)
        Me.ToolStripDropDownButton3.Text = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.ToolTipText = "Max Motor Speed"
        'xs_speed_pega
        Me.xs_speed_pega.CheckOnClick = True
        Me.xs_speed_pega.Name = "xs_speed_pega"
        Me.xs_speed_pega.Size = New System.Drawing.Size(215, 22)
        Me.xs_speed_pega.Text = "Pegasus Default (400)"
        'xs_speed_hsm
        Me.xs_speed_hsm.CheckOnClick = True
        Me.xs_speed_hsm.Name = "xs_speed_hsm"
        Me.xs_speed_hsm.Size = New System.Drawing.Size(215, 22)
        Me.xs_speed_hsm.Text = "Starlight HSM/MSM (1000)"
        'xs_speed_low
        Me.xs_speed_low.CheckOnClick = True
        Me.xs_speed_low.Name = "xs_speed_low"
        Me.xs_speed_low.Size = New System.Drawing.Size(215, 22)
        Me.xs_speed_low.Text = "Low Vibration (200)"
        'xs_speed_custom
        Me.xs_speed_custom.CheckOnClick = True
        Me.xs_speed_custom.Name = "xs_speed_custom"
        Me.xs_speed_custom.Size = New System.Drawing.Size(215, 22)
        Me.xs_speed_custom.Text = "Custom"
        'xs_backlash_steps
        Me.xs_backlash_steps.CheckOnClick = True
        Me.xs_backlash_steps.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.xs_backlash_steps.Image = CType(resources.GetObject("xs_backlash_steps.Image"), System.Drawing.Image)
        Me.xs_backlash_steps.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xs_backlash_steps.Name = "xs_backlash_steps"
        Me.xs_backlash_steps.Size = New System.Drawing.Size(24, 37)
        Me.xs_backlash_steps.Text = "Backlash Compensation"
        'LogInSeperator12
        Me.LogInSeperator12.Alignment = UPB.LogInSeperator.Style.Horizontal
        Me.LogInSeperator12.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator12.Location = New System.Drawing.Point(-1, 146)
        Me.LogInSeperator12.Name = "LogInSeperator12"
        Me.LogInSeperator12.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator12.Size = New System.Drawing.Size(577, 11)
        Me.LogInSeperator12.TabIndex = 96
        Me.LogInSeperator12.Text = "LogInSeperator12"
        Me.LogInSeperator12.Thickness = 1.0!
        'LogInLabel13
        Me.LogInLabel13.AutoSize = True
        Me.LogInLabel13.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInLabel13.FontColour = System.Drawing.Color.DarkGray
        Me.LogInLabel13.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel13.Location = New System.Drawing.Point(9, 161)
        Me.LogInLabel13.Name = "LogInLabel13"
        Me.LogInLabel13.Size = New System.Drawing.Size(115, 15)
        Me.LogInLabel13.TabIndex = 94
        Me.LogInLabel13.Text = "Set Current Position:"
        'xs_NewPosNum
        Me.xs_NewPosNum.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xs_NewPosNum.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.xs_NewPosNum.ButtonColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.xs_NewPosNum.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.xs_NewPosNum.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_NewPosNum.Location = New System.Drawing.Point(130, 157)
        Me.xs_NewPosNum.Maximum = 9999999
        Me.xs_NewPosNum.Minimum = 0
        Me.xs_NewPosNum.Name = "xs_NewPosNum"
        Me.xs_NewPosNum.SecondBorderColour = System.Drawing.Color.SteelBlue
        Me.xs_NewPosNum.Size = New System.Drawing.Size(114, 24)
        Me.xs_NewPosNum.TabIndex = 92
        Me.xs_NewPosNum.TabStop = False
        Me.xs_NewPosNum.Text = "LogInNumeric2"
        Me.xs_NewPosNum.Value = 0
        'xs_motor_step_plus_1
        Me.xs_motor_step_plus_1.BackColor = System.Drawing.Color.Transparent
        Me.xs_motor_step_plus_1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xs_motor_step_plus_1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.xs_motor_step_plus_1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_plus_1.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.xs_motor_step_plus_1.Location = New System.Drawing.Point(17, 63)
        Me.xs_motor_step_plus_1.Name = "xs_motor_step_plus_1"
        Me.xs_motor_step_plus_1.PressedColour = System.Drawing.Color.DarkGreen
        Me.xs_motor_step_plus_1.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_plus_1.Size = New System.Drawing.Size(57, 30)
        Me.xs_motor_step_plus_1.TabIndex = 83
        Me.xs_motor_step_plus_1.Text = "20"
        'xs_motor_step_plus_2
        Me.xs_motor_step_plus_2.BackColor = System.Drawing.Color.Transparent
        Me.xs_motor_step_plus_2.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    End Sub

End Class
