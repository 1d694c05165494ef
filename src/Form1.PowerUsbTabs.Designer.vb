Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.LogToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LogToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        Me.LogToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.LogToolStripMenuItem.Text = "Log"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(165, 6)
        '
        'ResetTabsToolStripMenuItem
        '
        Me.ResetTabsToolStripMenuItem.Name = "ResetTabsToolStripMenuItem"
        Me.ResetTabsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ResetTabsToolStripMenuItem.Text = "Reset Tabs"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckForUpdatesToolStripMenuItem, Me.FirmwareUpgradeToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ToolStripSeparator1, Me.DebugStripMenu, Me.USBListingexperimentalToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(37, 28)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.ToolTipText = "Information"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates"
        '
        'FirmwareUpgradeToolStripMenuItem
        '
        Me.FirmwareUpgradeToolStripMenuItem.Name = "FirmwareUpgradeToolStripMenuItem"
        Me.FirmwareUpgradeToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.FirmwareUpgradeToolStripMenuItem.Text = "Firmware Upgrade"
        Me.FirmwareUpgradeToolStripMenuItem.Visible = False
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(210, 6)
        '
        'DebugStripMenu
        '
        Me.DebugStripMenu.Name = "DebugStripMenu"
        Me.DebugStripMenu.Size = New System.Drawing.Size(213, 22)
        Me.DebugStripMenu.Text = "Debug Log"
        '
        'USBListingexperimentalToolStripMenuItem
        '
        Me.USBListingexperimentalToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.USBListingexperimentalToolStripMenuItem.CheckOnClick = True
        Me.USBListingexperimentalToolStripMenuItem.Name = "USBListingexperimentalToolStripMenuItem"
        Me.USBListingexperimentalToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.USBListingexperimentalToolStripMenuItem.Text = "USB Listing (experimental)"
        Me.USBListingexperimentalToolStripMenuItem.Visible = False
        '
        'LogInTabControl1
        '
        Me.LogInTabControl1.ActiveColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInTabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.LogInTabControl1.BackTabColour = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.LogInTabControl1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInTabControl1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.LogInTabControl1.Controls.Add(Me.power)
        Me.LogInTabControl1.Controls.Add(Me.usb)
        Me.LogInTabControl1.Controls.Add(Me.focus)
        Me.LogInTabControl1.Controls.Add(Me.pgraph)
        Me.LogInTabControl1.Controls.Add(Me.egraph)
        Me.LogInTabControl1.Controls.Add(Me.config)
        Me.LogInTabControl1.Controls.Add(Me.ext1)
        Me.LogInTabControl1.Controls.Add(Me.ext2)
        Me.LogInTabControl1.Controls.Add(Me.log)
        Me.LogInTabControl1.Controls.Add(Me.dbg)
        Me.LogInTabControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LogInTabControl1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInTabControl1.HorizontalLineColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LogInTabControl1.HotTrack = True
        Me.LogInTabControl1.ItemSize = New System.Drawing.Size(240, 32)
        Me.LogInTabControl1.Location = New System.Drawing.Point(5, 66)
        Me.LogInTabControl1.Name = "LogInTabControl1"
        Me.LogInTabControl1.SelectedIndex = 0
        Me.LogInTabControl1.ShowToolTips = True
        Me.LogInTabControl1.Size = New System.Drawing.Size(595, 425)
        Me.LogInTabControl1.TabIndex = 1
        Me.LogInTabControl1.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInTabControl1.UpLineColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        '
        'power
        '
        Me.power.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.power.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.power.Controls.Add(Me.uptimeLabel)
        Me.power.Controls.Add(Me.output4icon)
        Me.power.Controls.Add(Me.output3icon)
        Me.power.Controls.Add(Me.output2icon)
        Me.power.Controls.Add(Me.output1icon)
        Me.power.Controls.Add(Me.DewCLabel)
        Me.power.Controls.Add(Me.DewBLabel)
        Me.power.Controls.Add(Me.DewALabel)
        Me.power.Controls.Add(Me.Out4Label)
        Me.power.Controls.Add(Me.Out3Label)
        Me.power.Controls.Add(Me.Out2Label)
        Me.power.Controls.Add(Me.Out1Label)
        Me.power.Controls.Add(Me.RegVoltCombo)
        Me.power.Controls.Add(Me.LogInLabel39)
        Me.power.Controls.Add(Me.LogInLabel38)
        Me.power.Controls.Add(Me.VregSwitch)
        Me.power.Controls.Add(Me.curr7label)
        Me.power.Controls.Add(Me.DewNum3)
        Me.power.Controls.Add(Me.DewTrackBar3)
        Me.power.Controls.Add(Me.AutoDewBox)
        Me.power.Controls.Add(Me.AutoDewSet)
        Me.power.Controls.Add(Me.LogInLabel15)
        Me.power.Controls.Add(Me.AutoDewCombo)
        Me.power.Controls.Add(Me.clockBox)
        Me.power.Controls.Add(Me.HumBox)
        Me.power.Controls.Add(Me.voltBox)
        Me.power.Controls.Add(Me.WarnBox)
        Me.power.Controls.Add(Me.LogInPaginator2)
        Me.power.Controls.Add(Me.DewNum2)
        Me.power.Controls.Add(Me.DewNum1)
        Me.power.Controls.Add(Me.LockControlsChk)
        Me.power.Controls.Add(Me.curr6label)
        Me.power.Controls.Add(Me.curr5label)
        Me.power.Controls.Add(Me.DewOFF)
        Me.power.Controls.Add(Me.DewON)
        Me.power.Controls.Add(Me.label_wph)
        Me.power.Controls.Add(Me.label_aph)
        Me.power.Controls.Add(Me.label_avgcurrent)
        Me.power.Controls.Add(Me.txtboxDP)
        Me.power.Controls.Add(Me.LogInLabel22)
        Me.power.Controls.Add(Me.LogInSeperator5)
        Me.power.Controls.Add(Me.LogInLabel21)
        Me.power.Controls.Add(Me.LogInLabel20)
        Me.power.Controls.Add(Me.LogInLabel19)
        Me.power.Controls.Add(Me.progressPower)
        Me.power.Controls.Add(Me.txtboxRH)
        Me.power.Controls.Add(Me.txtboxTemp)
        Me.power.Controls.Add(Me.LogInSeperator4)
        Me.power.Controls.Add(Me.LogInSeperator3)
        Me.power.Controls.Add(Me.LogInSeperator2)
        Me.power.Controls.Add(Me.LogInLabel18)
        Me.power.Controls.Add(Me.LogInLabel17)
        Me.power.Controls.Add(Me.txtboxVoltage)
        Me.power.Controls.Add(Me.LogInLabel16)
        Me.power.Controls.Add(Me.txtboxCurrent)
        Me.power.Controls.Add(Me.DewTrackBar2)
        Me.power.Controls.Add(Me.output4label)
        Me.power.Controls.Add(Me.curr4label)
        Me.power.Controls.Add(Me.output3label)
        Me.power.Controls.Add(Me.curr3label)
        Me.power.Controls.Add(Me.output2label)
        Me.power.Controls.Add(Me.curr2label)
        Me.power.Controls.Add(Me.output1label)
        Me.power.Controls.Add(Me.curr1label)
        Me.power.Controls.Add(Me.DewTrackBar1)
        Me.power.Controls.Add(Me.LogInSeperator1)
        Me.power.Controls.Add(Me.OnOffSwitch4)
        Me.power.Controls.Add(Me.OnOffSwitch3)
        Me.power.Controls.Add(Me.OnOffSwitch2)
        Me.power.Controls.Add(Me.OnOffSwitch1)
        Me.power.Location = New System.Drawing.Point(4, 36)
        Me.power.Name = "power"
        Me.power.Size = New System.Drawing.Size(587, 385)
        Me.power.TabIndex = 6
        Me.power.Text = "Power"
        Me.power.ToolTipText = "Control power ports"
        '
        'output4icon
        '
        Me.output4icon.Image = CType(resources.GetObject("output4icon.Image"), System.Drawing.Image)
        Me.output4icon.Location = New System.Drawing.Point(198, 142)
        Me.output4icon.Name = "output4icon"
        Me.output4icon.Size = New System.Drawing.Size(20, 20)
        Me.output4icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.output4icon.TabIndex = 98
        Me.output4icon.TabStop = False
        '
        'output3icon
        '
        Me.output3icon.Image = CType(resources.GetObject("output3icon.Image"), System.Drawing.Image)
        Me.output3icon.Location = New System.Drawing.Point(198, 114)
        Me.output3icon.Name = "output3icon"
        Me.output3icon.Size = New System.Drawing.Size(20, 20)
        Me.output3icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.output3icon.TabIndex = 97
        Me.output3icon.TabStop = False
        '
        'output2icon
        '
        Me.output2icon.Image = CType(resources.GetObject("output2icon.Image"), System.Drawing.Image)
        Me.output2icon.Location = New System.Drawing.Point(198, 87)
        Me.output2icon.Name = "output2icon"
        Me.output2icon.Size = New System.Drawing.Size(20, 20)
        Me.output2icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.output2icon.TabIndex = 96
        Me.output2icon.TabStop = False
        '
        'output1icon
        '
        Me.output1icon.Image = CType(resources.GetObject("output1icon.Image"), System.Drawing.Image)
        Me.output1icon.Location = New System.Drawing.Point(198, 58)
        Me.output1icon.Name = "output1icon"
        Me.output1icon.Size = New System.Drawing.Size(20, 20)
        Me.output1icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.output1icon.TabIndex = 95
        Me.output1icon.TabStop = False
        '
        'LogInLabel39
        '
        Me.LogInLabel39.AutoSize = True
        Me.LogInLabel39.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInLabel39.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel39.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel39.Location = New System.Drawing.Point(145, 182)
        Me.LogInLabel39.Name = "LogInLabel39"
        Me.LogInLabel39.Size = New System.Drawing.Size(32, 13)
        Me.LogInLabel39.TabIndex = 85
        Me.LogInLabel39.Text = "Volts"
        '
        'VregSwitch
        '
        Me.VregSwitch.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.VregSwitch.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.VregSwitch.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.VregSwitch.Enabled = False
        Me.VregSwitch.Location = New System.Drawing.Point(184, 176)
        Me.VregSwitch.Name = "VregSwitch"
        Me.VregSwitch.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.VregSwitch.Size = New System.Drawing.Size(75, 23)
        Me.VregSwitch.TabIndex = 82
        Me.VregSwitch.Text = "LogInOnOffSwitch4"
        Me.VregSwitch.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.VregSwitch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        Me.VregSwitch.ToggledColour = System.Drawing.Color.SteelBlue
        Me.VregSwitch.Visible = False
        '
        'curr7label
        '
        Me.curr7label.AutoSize = True
        Me.curr7label.BackColor = System.Drawing.Color.Transparent
        Me.curr7label.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.curr7label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.curr7label.ForeColor = System.Drawing.Color.DarkGray
        Me.curr7label.Location = New System.Drawing.Point(545, 324)
        Me.curr7label.Name = "curr7label"
        Me.curr7label.Size = New System.Drawing.Size(11, 13)
        Me.curr7label.TabIndex = 81
        Me.curr7label.Text = "-"
        '
        'DewNum3
        '
        Me.DewNum3.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DewNum3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.DewNum3.ButtonColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DewNum3.Enabled = False
        Me.DewNum3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DewNum3.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DewNum3.Location = New System.Drawing.Point(437, 319)
        Me.DewNum3.Maximum = CType(255, Long)
        Me.DewNum3.Minimum = CType(0, Long)
        Me.DewNum3.Name = "DewNum3"
        Me.DewNum3.SecondBorderColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DewNum3.Size = New System.Drawing.Size(99, 24)
        Me.DewNum3.TabIndex = 80
        Me.DewNum3.Text = "LogInNumeric2"
        Me.DewNum3.Value = CType(0, Long)
        '
        'DewTrackBar3
        '
        Me.DewTrackBar3.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.DewTrackBar3.BarBaseColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DewTrackBar3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.DewTrackBar3.Enabled = False
        Me.DewTrackBar3.Location = New System.Drawing.Point(64, 320)
        Me.DewTrackBar3.Maximum = 255
        Me.DewTrackBar3.Name = "DewTrackBar3"
        Me.DewTrackBar3.Size = New System.Drawing.Size(367, 23)
        Me.DewTrackBar3.StripAmountColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DewTrackBar3.StripColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DewTrackBar3.TabIndex = 79
        Me.DewTrackBar3.Text = "LogInTrackBar2"
        Me.DewTrackBar3.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DewTrackBar3.Value = 0
        '
        'LogInLabel15
        '
        Me.LogInLabel15.AutoSize = True
        Me.LogInLabel15.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel15.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel15.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel15.ForeColor = System.Drawing.Color.SkyBlue
        Me.LogInLabel15.Location = New System.Drawing.Point(11, 360)
        Me.LogInLabel15.Name = "LogInLabel15"
        Me.LogInLabel15.Size = New System.Drawing.Size(62, 15)
        Me.LogInLabel15.TabIndex = 75
        Me.LogInLabel15.Text = "Auto Dew:"
        '
        'AutoDewCombo
        '
        Me.AutoDewCombo.ArrowColour = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.AutoDewCombo.BackColor = System.Drawing.Color.Transparent
        Me.AutoDewCombo.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.AutoDewCombo.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.AutoDewCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.AutoDewCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AutoDewCombo.Enabled = False
        Me.AutoDewCombo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoDewCombo.FontColour = System.Drawing.Color.White
        Me.AutoDewCombo.FormattingEnabled = True
        Me.AutoDewCombo.Items.AddRange(New Object() {"Disabled", "A+B+C", "A", "B", "C", "A+B", "A+C", "B+C"})
        Me.AutoDewCombo.LineColour = System.Drawing.Color.SteelBlue
        Me.AutoDewCombo.Location = New System.Drawing.Point(77, 356)
        Me.AutoDewCombo.Name = "AutoDewCombo"
        Me.AutoDewCombo.Size = New System.Drawing.Size(103, 24)
        Me.AutoDewCombo.SqaureColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.AutoDewCombo.SqaureHoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.AutoDewCombo.StartIndex = 0
        Me.AutoDewCombo.TabIndex = 74
        '
        'clockBox
        '
        Me.clockBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.clockBox.Image = CType(resources.GetObject("clockBox.Image"), System.Drawing.Image)
        Me.clockBox.Location = New System.Drawing.Point(512, 118)
        Me.clockBox.Name = "clockBox"
        Me.clockBox.Size = New System.Drawing.Size(48, 48)
        Me.clockBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.clockBox.TabIndex = 69
        Me.clockBox.TabStop = False
        '
        'voltBox
        '
        Me.voltBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.voltBox.Image = CType(resources.GetObject("voltBox.Image"), System.Drawing.Image)
        Me.voltBox.Location = New System.Drawing.Point(453, 118)
        Me.voltBox.Name = "voltBox"
        Me.voltBox.Size = New System.Drawing.Size(48, 48)
        Me.voltBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.voltBox.TabIndex = 67
        Me.voltBox.TabStop = False
        '
        'WarnBox
        '
        Me.WarnBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.WarnBox.Image = CType(resources.GetObject("WarnBox.Image"), System.Drawing.Image)
        Me.WarnBox.Location = New System.Drawing.Point(453, 71)
        Me.WarnBox.Name = "WarnBox"
        Me.WarnBox.Size = New System.Drawing.Size(48, 48)
        Me.WarnBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WarnBox.TabIndex = 65
        Me.WarnBox.TabStop = False
        '
        'LogInPaginator2
        '
        Me.LogInPaginator2.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInPaginator2.Location = New System.Drawing.Point(447, 64)
        Me.LogInPaginator2.Name = "LogInPaginator2"
        Me.LogInPaginator2.NumberOfPages = 0
        Me.LogInPaginator2.SelectedIndex = 0
        Me.LogInPaginator2.Size = New System.Drawing.Size(132, 106)
        Me.LogInPaginator2.TabIndex = 62
        Me.LogInPaginator2.Text = "LogInPaginator2"
        '
        'DewNum2
        '
        Me.DewNum2.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DewNum2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.DewNum2.ButtonColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DewNum2.Enabled = False
        Me.DewNum2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DewNum2.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DewNum2.Location = New System.Drawing.Point(437, 289)
        Me.DewNum2.Maximum = CType(255, Long)
        Me.DewNum2.Minimum = CType(0, Long)
        Me.DewNum2.Name = "DewNum2"
        Me.DewNum2.SecondBorderColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DewNum2.Size = New System.Drawing.Size(99, 24)
        Me.DewNum2.TabIndex = 57
        Me.DewNum2.Text = "LogInNumeric2"
        Me.DewNum2.Value = CType(0, Long)
        '
        'DewNum1
        '
        Me.DewNum1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DewNum1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.DewNum1.ButtonColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DewNum1.Enabled = False
        Me.DewNum1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DewNum1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DewNum1.Location = New System.Drawing.Point(437, 259)
        Me.DewNum1.Maximum = CType(255, Long)
        Me.DewNum1.Minimum = CType(0, Long)
        Me.DewNum1.Name = "DewNum1"
        Me.DewNum1.SecondBorderColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DewNum1.Size = New System.Drawing.Size(99, 24)
        Me.DewNum1.TabIndex = 56
        Me.DewNum1.Text = "LogInNumeric1"
        Me.DewNum1.Value = CType(0, Long)
        '
        'curr6label
        '
        Me.curr6label.AutoSize = True
        Me.curr6label.BackColor = System.Drawing.Color.Transparent
        Me.curr6label.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.curr6label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.curr6label.ForeColor = System.Drawing.Color.DarkGray
        Me.curr6label.Location = New System.Drawing.Point(545, 294)
        Me.curr6label.Name = "curr6label"
        Me.curr6label.Size = New System.Drawing.Size(11, 13)
        Me.curr6label.TabIndex = 51
        Me.curr6label.Text = "-"
        '
        'curr5label
        '
        Me.curr5label.AutoSize = True
        Me.curr5label.BackColor = System.Drawing.Color.Transparent
        Me.curr5label.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.curr5label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.curr5label.ForeColor = System.Drawing.Color.DarkGray
        Me.curr5label.Location = New System.Drawing.Point(545, 264)
        Me.curr5label.Name = "curr5label"
        Me.curr5label.Size = New System.Drawing.Size(11, 13)
        Me.curr5label.TabIndex = 50
        Me.curr5label.Text = "-"
        '
        'LogInSeperator5
        '
        Me.LogInSeperator5.Alignment = LogInSeperator.Style.Horizontal
        Me.LogInSeperator5.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator5.Location = New System.Drawing.Point(4, 240)
        Me.LogInSeperator5.Name = "LogInSeperator5"
        Me.LogInSeperator5.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator5.Size = New System.Drawing.Size(577, 11)
        Me.LogInSeperator5.TabIndex = 42
        Me.LogInSeperator5.Text = "LogInSeperator5"
        Me.LogInSeperator5.Thickness = 1.0!
        '
        'LogInLabel21
        '
        Me.LogInLabel21.AutoSize = True
        Me.LogInLabel21.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInLabel21.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel21.Location = New System.Drawing.Point(356, 97)
        Me.LogInLabel21.Name = "LogInLabel21"
        Me.LogInLabel21.Size = New System.Drawing.Size(32, 13)
        Me.LogInLabel21.TabIndex = 41
        Me.LogInLabel21.Text = "Watt"
        '
        'LogInSeperator4
        '
        Me.LogInSeperator4.Alignment = LogInSeperator.Style.Verticle
        Me.LogInSeperator4.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator4.Location = New System.Drawing.Point(302, 60)
        Me.LogInSeperator4.Name = "LogInSeperator4"
        Me.LogInSeperator4.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator4.Size = New System.Drawing.Size(15, 141)
        Me.LogInSeperator4.TabIndex = 31
        Me.LogInSeperator4.Text = "LogInSeperator4"
        Me.LogInSeperator4.Thickness = 1.0!
        '
        'LogInSeperator3
        '
        Me.LogInSeperator3.Alignment = LogInSeperator.Style.Verticle
        Me.LogInSeperator3.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator3.Location = New System.Drawing.Point(260, 9)
        Me.LogInSeperator3.Name = "LogInSeperator3"
        Me.LogInSeperator3.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator3.Size = New System.Drawing.Size(15, 26)
        Me.LogInSeperator3.TabIndex = 30
        Me.LogInSeperator3.Text = "LogInSeperator3"
        Me.LogInSeperator3.Thickness = 1.0!
        '
        'LogInSeperator2
        '
        Me.LogInSeperator2.Alignment = LogInSeperator.Style.Horizontal
        Me.LogInSeperator2.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator2.Location = New System.Drawing.Point(-1, 40)
        Me.LogInSeperator2.Name = "LogInSeperator2"
        Me.LogInSeperator2.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator2.Size = New System.Drawing.Size(577, 11)
        Me.LogInSeperator2.TabIndex = 29
        Me.LogInSeperator2.Text = "LogInSeperator2"
        Me.LogInSeperator2.Thickness = 1.0!
        '
        'LogInLabel18
        '
        Me.LogInLabel18.AutoSize = True
        Me.LogInLabel18.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel18.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel18.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel18.Location = New System.Drawing.Point(338, 63)
        Me.LogInLabel18.Name = "LogInLabel18"
        Me.LogInLabel18.Size = New System.Drawing.Size(68, 15)
        Me.LogInLabel18.TabIndex = 28
        Me.LogInLabel18.Text = "Total Power"
        '
        'DewTrackBar2
        '
        Me.DewTrackBar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.DewTrackBar2.BarBaseColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DewTrackBar2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.DewTrackBar2.Enabled = False
        Me.DewTrackBar2.Location = New System.Drawing.Point(64, 290)
        Me.DewTrackBar2.Maximum = 255
        Me.DewTrackBar2.Name = "DewTrackBar2"
        Me.DewTrackBar2.Size = New System.Drawing.Size(367, 23)
        Me.DewTrackBar2.StripAmountColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DewTrackBar2.StripColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DewTrackBar2.TabIndex = 20
        Me.DewTrackBar2.Text = "DewTrackBar2"
        Me.DewTrackBar2.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DewTrackBar2.Value = 0
        '
        'output4label
        '
        Me.output4label.AutoSize = True
        Me.output4label.BackColor = System.Drawing.Color.Transparent
        Me.output4label.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.output4label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.output4label.ForeColor = System.Drawing.Color.DarkGray
        Me.output4label.Location = New System.Drawing.Point(224, 145)
        Me.output4label.Name = "output4label"
        Me.output4label.Size = New System.Drawing.Size(26, 13)
        Me.output4label.TabIndex = 19
        Me.output4label.Text = "Idle"
        '
        'curr4label
        '
        Me.curr4label.AutoSize = True
        Me.curr4label.BackColor = System.Drawing.Color.Transparent
        Me.curr4label.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.curr4label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.curr4label.ForeColor = System.Drawing.Color.DarkGray
        Me.curr4label.Location = New System.Drawing.Point(151, 145)
        Me.curr4label.Name = "curr4label"
        Me.curr4label.Size = New System.Drawing.Size(11, 13)
        Me.curr4label.TabIndex = 18
        Me.curr4label.Text = "-"
        '
        'output3label
        '
        Me.output3label.AutoSize = True
        Me.output3label.BackColor = System.Drawing.Color.Transparent
        Me.output3label.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.output3label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.output3label.ForeColor = System.Drawing.Color.DarkGray
        Me.output3label.Location = New System.Drawing.Point(224, 118)
        Me.output3label.Name = "output3label"
        Me.output3label.Size = New System.Drawing.Size(26, 13)
        Me.output3label.TabIndex = 15
        Me.output3label.Text = "Idle"
        '
        'curr3label
        '
        Me.curr3label.AutoSize = True
        Me.curr3label.BackColor = System.Drawing.Color.Transparent
        Me.curr3label.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.curr3label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.curr3label.ForeColor = System.Drawing.Color.DarkGray
        Me.curr3label.Location = New System.Drawing.Point(151, 116)
        Me.curr3label.Name = "curr3label"
        Me.curr3label.Size = New System.Drawing.Size(11, 13)
        Me.curr3label.TabIndex = 14
        Me.curr3label.Text = "-"
        '
        'output2label
        '
        Me.output2label.AutoSize = True
        Me.output2label.BackColor = System.Drawing.Color.Transparent
        Me.output2label.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.output2label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.output2label.ForeColor = System.Drawing.Color.DarkGray
        Me.output2label.Location = New System.Drawing.Point(224, 88)
        Me.output2label.Name = "output2label"
        Me.output2label.Size = New System.Drawing.Size(26, 13)
        Me.output2label.TabIndex = 13
        Me.output2label.Text = "Idle"
        '
        'curr2label
        '
        Me.curr2label.AutoSize = True
        Me.curr2label.BackColor = System.Drawing.Color.Transparent
        Me.curr2label.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.curr2label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.curr2label.ForeColor = System.Drawing.Color.DarkGray
        Me.curr2label.Location = New System.Drawing.Point(151, 87)
        Me.curr2label.Name = "curr2label"
        Me.curr2label.Size = New System.Drawing.Size(11, 13)
        Me.curr2label.TabIndex = 12
        Me.curr2label.Text = "-"
        '
        'output1label
        '
        Me.output1label.AutoSize = True
        Me.output1label.BackColor = System.Drawing.Color.Transparent
        Me.output1label.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.output1label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.output1label.ForeColor = System.Drawing.Color.DarkGray
        Me.output1label.Location = New System.Drawing.Point(224, 59)
        Me.output1label.Name = "output1label"
        Me.output1label.Size = New System.Drawing.Size(26, 13)
        Me.output1label.TabIndex = 11
        Me.output1label.Text = "Idle"
        '
        'curr1label
        '
        Me.curr1label.AutoSize = True
        Me.curr1label.BackColor = System.Drawing.Color.Transparent
        Me.curr1label.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.curr1label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.curr1label.ForeColor = System.Drawing.Color.DarkGray
        Me.curr1label.Location = New System.Drawing.Point(151, 58)
        Me.curr1label.Name = "curr1label"
        Me.curr1label.Size = New System.Drawing.Size(11, 13)
        Me.curr1label.TabIndex = 10
        Me.curr1label.Text = "-"
        '
        'DewTrackBar1
        '
        Me.DewTrackBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.DewTrackBar1.BarBaseColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DewTrackBar1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.DewTrackBar1.Enabled = False
        Me.DewTrackBar1.Location = New System.Drawing.Point(64, 261)
        Me.DewTrackBar1.Maximum = 255
        Me.DewTrackBar1.Name = "DewTrackBar1"
        Me.DewTrackBar1.Size = New System.Drawing.Size(367, 23)
        Me.DewTrackBar1.StripAmountColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DewTrackBar1.StripColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DewTrackBar1.TabIndex = 9
        Me.DewTrackBar1.Text = "DewTrackBar1"
        Me.DewTrackBar1.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DewTrackBar1.Value = 0
        '
        'LogInSeperator1
        '
        Me.LogInSeperator1.Alignment = LogInSeperator.Style.Horizontal
        Me.LogInSeperator1.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator1.Location = New System.Drawing.Point(2, 207)
        Me.LogInSeperator1.Name = "LogInSeperator1"
        Me.LogInSeperator1.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator1.Size = New System.Drawing.Size(577, 11)
        Me.LogInSeperator1.TabIndex = 8
        Me.LogInSeperator1.Text = "LogInSeperator1"
        Me.LogInSeperator1.Thickness = 1.0!
        '
        'OnOffSwitch4
        '
        Me.OnOffSwitch4.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.OnOffSwitch4.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.OnOffSwitch4.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.OnOffSwitch4.Enabled = False
        Me.OnOffSwitch4.Location = New System.Drawing.Point(64, 142)
        Me.OnOffSwitch4.Name = "OnOffSwitch4"
        Me.OnOffSwitch4.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.OnOffSwitch4.Size = New System.Drawing.Size(75, 23)
        Me.OnOffSwitch4.TabIndex = 6
        Me.OnOffSwitch4.Text = "LogInOnOffSwitch4"
        Me.OnOffSwitch4.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OnOffSwitch4.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        Me.OnOffSwitch4.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        '
        'OnOffSwitch3
        '
        Me.OnOffSwitch3.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.OnOffSwitch3.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.OnOffSwitch3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.OnOffSwitch3.Enabled = False
        Me.OnOffSwitch3.Location = New System.Drawing.Point(64, 113)
        Me.OnOffSwitch3.Name = "OnOffSwitch3"
        Me.OnOffSwitch3.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.OnOffSwitch3.Size = New System.Drawing.Size(75, 23)
        Me.OnOffSwitch3.TabIndex = 4
        Me.OnOffSwitch3.Text = "LogInOnOffSwitch3"
        Me.OnOffSwitch3.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OnOffSwitch3.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        Me.OnOffSwitch3.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        '
        'OnOffSwitch2
        '
        Me.OnOffSwitch2.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.OnOffSwitch2.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.OnOffSwitch2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.OnOffSwitch2.Enabled = False
        Me.OnOffSwitch2.Location = New System.Drawing.Point(64, 84)
        Me.OnOffSwitch2.Name = "OnOffSwitch2"
        Me.OnOffSwitch2.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.OnOffSwitch2.Size = New System.Drawing.Size(75, 23)
        Me.OnOffSwitch2.TabIndex = 2
        Me.OnOffSwitch2.Text = "OnOffSwitch2"
        Me.OnOffSwitch2.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OnOffSwitch2.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        Me.OnOffSwitch2.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        '
        'OnOffSwitch1
        '
        Me.OnOffSwitch1.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.OnOffSwitch1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.OnOffSwitch1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.OnOffSwitch1.Enabled = False
        Me.OnOffSwitch1.Location = New System.Drawing.Point(64, 55)
        Me.OnOffSwitch1.Name = "OnOffSwitch1"
        Me.OnOffSwitch1.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.OnOffSwitch1.Size = New System.Drawing.Size(75, 23)
        Me.OnOffSwitch1.TabIndex = 0
        Me.OnOffSwitch1.Text = "OnOffSwitch1"
        Me.OnOffSwitch1.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        Me.OnOffSwitch1.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        '
        'usb
        '
        Me.usb.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.usb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.usb.Controls.Add(Me.DevicesListView)
        Me.usb.Controls.Add(Me.usbhubgroup)
        Me.usb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.usb.Location = New System.Drawing.Point(4, 36)
        Me.usb.Name = "usb"
        Me.usb.Size = New System.Drawing.Size(587, 385)
        Me.usb.TabIndex = 9
        Me.usb.Text = "USB"
        Me.usb.ToolTipText = "Switch ON/OFF USB ports"
        '
        'DevicesListView
        '
        Me.DevicesListView.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.DevicesListView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DevicesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.DevicesListView.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DevicesListView.ForeColor = System.Drawing.Color.Gainsboro
        Me.DevicesListView.FullRowSelect = True
        Me.DevicesListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.DevicesListView.HideSelection = False
        Me.DevicesListView.LabelWrap = False
        Me.DevicesListView.Location = New System.Drawing.Point(6, 234)
        Me.DevicesListView.Name = "DevicesListView"
        Me.DevicesListView.ShowGroups = False
        Me.DevicesListView.Size = New System.Drawing.Size(573, 144)
        Me.DevicesListView.TabIndex = 84
        Me.DevicesListView.UseCompatibleStateImageBehavior = False
        Me.DevicesListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Device"
        Me.ColumnHeader1.Width = 380
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Port"
        Me.ColumnHeader2.Width = 180
        '
        'usbhubgroup
        '
        Me.usbhubgroup.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.usbhubgroup.Controls.Add(Me.LogInLabel3)
        Me.usbhubgroup.Controls.Add(Me.LogInButton6)
        Me.usbhubgroup.Controls.Add(Me.LogInLabel14)
        Me.usbhubgroup.Controls.Add(Me.LogInSeperator14)
        Me.usbhubgroup.Controls.Add(Me.LogInSeperator13)
        Me.usbhubgroup.Controls.Add(Me.usb5)
        Me.usbhubgroup.Controls.Add(Me.usb6)
        Me.usbhubgroup.Controls.Add(Me.usb4)
        Me.usbhubgroup.Controls.Add(Me.usb3)
        Me.usbhubgroup.Controls.Add(Me.usb2)
        Me.usbhubgroup.Controls.Add(Me.USBHubCycle)
        Me.usbhubgroup.Controls.Add(Me.usb1)
        Me.usbhubgroup.Controls.Add(Me.LogInLabel6)
        Me.usbhubgroup.Controls.Add(Me.Data5Txt)
        Me.usbhubgroup.Controls.Add(Me.Data3Txt)
        Me.usbhubgroup.Controls.Add(Me.Data1Txt)
        Me.usbhubgroup.Controls.Add(Me.Data6Txt)
        Me.usbhubgroup.Controls.Add(Me.Data4Txt)
        Me.usbhubgroup.Controls.Add(Me.Data2Txt)
        Me.usbhubgroup.Controls.Add(Me.PictureBox2)
        Me.usbhubgroup.Controls.Add(Me.PictureBox4)
        Me.usbhubgroup.Controls.Add(Me.USB6Switch)
        Me.usbhubgroup.Controls.Add(Me.USB3Switch)
        Me.usbhubgroup.Controls.Add(Me.USB1Switch)
        Me.usbhubgroup.Controls.Add(Me.USBHubOn)
        Me.usbhubgroup.Controls.Add(Me.USBHubOff)
        Me.usbhubgroup.Controls.Add(Me.LogInSeperator9)
        Me.usbhubgroup.Controls.Add(Me.USB5Switch)
        Me.usbhubgroup.Controls.Add(Me.USB2Switch)
        Me.usbhubgroup.Controls.Add(Me.USB4Switch)
        Me.usbhubgroup.Enabled = False
        Me.usbhubgroup.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.usbhubgroup.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.usbhubgroup.Location = New System.Drawing.Point(6, 4)
        Me.usbhubgroup.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.usbhubgroup.Name = "usbhubgroup"
        Me.usbhubgroup.Size = New System.Drawing.Size(574, 226)
        Me.usbhubgroup.TabIndex = 83
        Me.usbhubgroup.Text = "USB Industrial Hub - Port Control"
        Me.usbhubgroup.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'LogInLabel3
        '
        Me.LogInLabel3.AutoSize = True
        Me.LogInLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInLabel3.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel3.Location = New System.Drawing.Point(340, 180)
        Me.LogInLabel3.Name = "LogInLabel3"
        Me.LogInLabel3.Size = New System.Drawing.Size(177, 13)
        Me.LogInLabel3.TabIndex = 90
        Me.LogInLabel3.Text = "Each USB port delivers up to 2.5A"
        '
        'LogInSeperator14
        '
        Me.LogInSeperator14.Alignment = LogInSeperator.Style.Horizontal
        Me.LogInSeperator14.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator14.Location = New System.Drawing.Point(317, 153)
        Me.LogInSeperator14.Name = "LogInSeperator14"
        Me.LogInSeperator14.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator14.Size = New System.Drawing.Size(256, 10)
        Me.LogInSeperator14.TabIndex = 107
        Me.LogInSeperator14.Text = "LogInSeperator14"
        Me.LogInSeperator14.Thickness = 1.0!
        '
        'LogInSeperator13
        '
        Me.LogInSeperator13.Alignment = LogInSeperator.Style.Horizontal
        Me.LogInSeperator13.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator13.Location = New System.Drawing.Point(318, 101)
        Me.LogInSeperator13.Name = "LogInSeperator13"
        Me.LogInSeperator13.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator13.Size = New System.Drawing.Size(256, 10)
        Me.LogInSeperator13.TabIndex = 106
        Me.LogInSeperator13.Text = "LogInSeperator13"
        Me.LogInSeperator13.Thickness = 1.0!
        '
        'usb5
        '
        Me.usb5.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.usb5.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.usb5.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.usb5.Checked = False
        Me.usb5.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.usb5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.usb5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usb5.FontColour = System.Drawing.Color.DarkGray
        Me.usb5.Location = New System.Drawing.Point(456, 77)
        Me.usb5.Name = "usb5"
        Me.usb5.Size = New System.Drawing.Size(59, 22)
        Me.usb5.TabIndex = 104
        Me.usb5.Text = "USB5"
        '
        'usb6
        '
        Me.usb6.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.usb6.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.usb6.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.usb6.Checked = False
        Me.usb6.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.usb6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.usb6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usb6.FontColour = System.Drawing.Color.DarkGray
        Me.usb6.Location = New System.Drawing.Point(456, 51)
        Me.usb6.Name = "usb6"
        Me.usb6.Size = New System.Drawing.Size(58, 22)
        Me.usb6.TabIndex = 103
        Me.usb6.Text = "USB6"
        '
        'usb4
        '
        Me.usb4.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.usb4.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.usb4.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.usb4.Checked = False
        Me.usb4.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.usb4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.usb4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usb4.FontColour = System.Drawing.Color.DarkGray
        Me.usb4.Location = New System.Drawing.Point(400, 51)
        Me.usb4.Name = "usb4"
        Me.usb4.Size = New System.Drawing.Size(61, 22)
        Me.usb4.TabIndex = 102
        Me.usb4.Text = "USB4"
        '
        'usb3
        '
        Me.usb3.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.usb3.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.usb3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.usb3.Checked = False
        Me.usb3.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.usb3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.usb3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usb3.FontColour = System.Drawing.Color.DarkGray
        Me.usb3.Location = New System.Drawing.Point(400, 77)
        Me.usb3.Name = "usb3"
        Me.usb3.Size = New System.Drawing.Size(61, 22)
        Me.usb3.TabIndex = 101
        Me.usb3.Text = "USB3"
        '
        'usb2
        '
        Me.usb2.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.usb2.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.usb2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.usb2.Checked = False
        Me.usb2.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.usb2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.usb2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usb2.FontColour = System.Drawing.Color.DarkGray
        Me.usb2.Location = New System.Drawing.Point(342, 51)
        Me.usb2.Name = "usb2"
        Me.usb2.Size = New System.Drawing.Size(52, 22)
        Me.usb2.TabIndex = 100
        Me.usb2.Text = "USB2"
        '
        'usb1
        '
        Me.usb1.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.usb1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.usb1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.usb1.Checked = False
        Me.usb1.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.usb1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.usb1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usb1.FontColour = System.Drawing.Color.DarkGray
        Me.usb1.Location = New System.Drawing.Point(342, 77)
        Me.usb1.Name = "usb1"
        Me.usb1.Size = New System.Drawing.Size(52, 22)
        Me.usb1.TabIndex = 99
        Me.usb1.Text = "USB1"
        '
        'LogInLabel6
        '
        Me.LogInLabel6.AutoSize = True
        Me.LogInLabel6.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInLabel6.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel6.Location = New System.Drawing.Point(340, 211)
        Me.LogInLabel6.Name = "LogInLabel6"
        Me.LogInLabel6.Size = New System.Drawing.Size(178, 13)
        Me.LogInLabel6.TabIndex = 98
        Me.LogInLabel6.Text = "Listing of Connected USB Devices"
        '
        'Data5Txt
        '
        Me.Data5Txt.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Data5Txt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Data5Txt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Data5Txt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Data5Txt.ForeColor = System.Drawing.Color.White
        Me.Data5Txt.Location = New System.Drawing.Point(210, 209)
        Me.Data5Txt.MaxLength = 10
        Me.Data5Txt.Name = "Data5Txt"
        Me.Data5Txt.Size = New System.Drawing.Size(75, 15)
        Me.Data5Txt.TabIndex = 96
        Me.Data5Txt.Text = "DATA5"
        Me.Data5Txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data3Txt
        '
        Me.Data3Txt.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Data3Txt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Data3Txt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Data3Txt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Data3Txt.ForeColor = System.Drawing.Color.White
        Me.Data3Txt.Location = New System.Drawing.Point(111, 209)
        Me.Data3Txt.MaxLength = 10
        Me.Data3Txt.Name = "Data3Txt"
        Me.Data3Txt.Size = New System.Drawing.Size(75, 15)
        Me.Data3Txt.TabIndex = 94
        Me.Data3Txt.Text = "DATA3"
        Me.Data3Txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data1Txt
        '
        Me.Data1Txt.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Data1Txt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Data1Txt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Data1Txt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Data1Txt.ForeColor = System.Drawing.Color.White
        Me.Data1Txt.Location = New System.Drawing.Point(7, 209)
        Me.Data1Txt.MaxLength = 10
        Me.Data1Txt.Name = "Data1Txt"
        Me.Data1Txt.Size = New System.Drawing.Size(75, 15)
        Me.Data1Txt.TabIndex = 92
        Me.Data1Txt.Text = "DATA1"
        Me.Data1Txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data6Txt
        '
        Me.Data6Txt.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Data6Txt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Data6Txt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Data6Txt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Data6Txt.ForeColor = System.Drawing.Color.White
        Me.Data6Txt.Location = New System.Drawing.Point(210, 40)
        Me.Data6Txt.MaxLength = 10
        Me.Data6Txt.Name = "Data6Txt"
        Me.Data6Txt.Size = New System.Drawing.Size(75, 15)
        Me.Data6Txt.TabIndex = 97
        Me.Data6Txt.Text = "DATA6"
        Me.Data6Txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data4Txt
        '
        Me.Data4Txt.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Data4Txt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Data4Txt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Data4Txt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Data4Txt.ForeColor = System.Drawing.Color.White
        Me.Data4Txt.Location = New System.Drawing.Point(111, 40)
        Me.Data4Txt.MaxLength = 10
        Me.Data4Txt.Name = "Data4Txt"
        Me.Data4Txt.Size = New System.Drawing.Size(75, 15)
        Me.Data4Txt.TabIndex = 95
        Me.Data4Txt.Text = "DATA4"
        Me.Data4Txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Data2Txt
        '
        Me.Data2Txt.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Data2Txt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Data2Txt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Data2Txt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Data2Txt.ForeColor = System.Drawing.Color.White
        Me.Data2Txt.Location = New System.Drawing.Point(4, 40)
        Me.Data2Txt.MaxLength = 10
        Me.Data2Txt.Name = "Data2Txt"
        Me.Data2Txt.Size = New System.Drawing.Size(75, 15)
        Me.Data2Txt.TabIndex = 93
        Me.Data2Txt.Text = "DATA2"
        Me.Data2Txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(3, 85)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(285, 94)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 88
        Me.PictureBox4.TabStop = False
        '
        'LogInSeperator9
        '
        Me.LogInSeperator9.Alignment = LogInSeperator.Style.Verticle
        Me.LogInSeperator9.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator9.Location = New System.Drawing.Point(304, 34)
        Me.LogInSeperator9.Name = "LogInSeperator9"
        Me.LogInSeperator9.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator9.Size = New System.Drawing.Size(18, 190)
        Me.LogInSeperator9.TabIndex = 84
        Me.LogInSeperator9.Text = "LogInSeperator9"
        Me.LogInSeperator9.Thickness = 1.0!
        '
        'pgraph
        '
        Me.pgraph.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.pgraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pgraph.Controls.Add(Me.ChartCurr)
        Me.pgraph.Controls.Add(Me.ChartVolt)
        Me.pgraph.Location = New System.Drawing.Point(4, 36)
        Me.pgraph.Name = "pgraph"
        Me.pgraph.Size = New System.Drawing.Size(587, 385)
        Me.pgraph.TabIndex = 3
        Me.pgraph.Text = "Power Graphs"
        Me.pgraph.ToolTipText = "Voltage and Current Graphs"
        '
        'ChartCurr
        '
        Me.ChartCurr.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.ChartCurr.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.BottomLeft
        Me.ChartCurr.BackSecondaryColor = System.Drawing.Color.DarkGray
        Me.ChartCurr.BorderlineColor = System.Drawing.Color.SkyBlue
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
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartArea2.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Gray
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea2.AxisY.MajorTickMark.Enabled = False
        ChartArea2.AxisY.Minimum = 0.0R
        ChartArea2.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartArea2.BackColor = System.Drawing.Color.Black
        ChartArea2.BackImageTransparentColor = System.Drawing.Color.Black
        ChartArea2.BorderColor = System.Drawing.Color.Bisque
        ChartArea2.Name = "ChartArea1"
        ChartArea2.ShadowColor = System.Drawing.Color.White
        Me.ChartCurr.ChartAreas.Add(ChartArea2)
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
        Me.ChartCurr.Legends.Add(Legend2)
        Me.ChartCurr.Location = New System.Drawing.Point(2, 191)
        Me.ChartCurr.Name = "ChartCurr"
        Me.ChartCurr.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
    End Sub

End Class
