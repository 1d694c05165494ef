<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class focus_panel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(focus_panel))
        Me.LogInThemeContainer1 = New UPB.LogInThemeContainer()
        Me.LogInPaginator1 = New UPB.LogInPaginator()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.rstButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TopButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FilterMenu = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.O3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.S2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.C1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.C2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogInSeperator2 = New UPB.LogInSeperator()
        Me.LogInSeperator1 = New UPB.LogInSeperator()
        Me.motor_step_min_3 = New UPB.LogInButton()
        Me.motor_step_plus_3 = New UPB.LogInButton()
        Me.motor_run_label = New UPB.LogInLabel()
        Me.motor_stop_btn = New UPB.LogInButton()
        Me.focus_pos_label = New UPB.LogInNormalTextBox()
        Me.motor_step_min_2 = New UPB.LogInButton()
        Me.motor_step_plus_2 = New UPB.LogInButton()
        Me.motor_step_min_1 = New UPB.LogInButton()
        Me.motor_step_plus_1 = New UPB.LogInButton()
        Me.LogInThemeContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LogInThemeContainer1
        '
        Me.LogInThemeContainer1.AllowClose = True
        Me.LogInThemeContainer1.AllowMaximize = False
        Me.LogInThemeContainer1.AllowMinimize = True
        Me.LogInThemeContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInThemeContainer1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInThemeContainer1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.LogInThemeContainer1.CloseChoice = UPB.LogInThemeContainer.__CloseChoice.Form
        Me.LogInThemeContainer1.ContainerColour = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.LogInThemeContainer1.Controls.Add(Me.LogInPaginator1)
        Me.LogInThemeContainer1.Controls.Add(Me.ToolStrip1)
        Me.LogInThemeContainer1.Controls.Add(Me.LogInSeperator2)
        Me.LogInThemeContainer1.Controls.Add(Me.LogInSeperator1)
        Me.LogInThemeContainer1.Controls.Add(Me.motor_step_min_3)
        Me.LogInThemeContainer1.Controls.Add(Me.motor_step_plus_3)
        Me.LogInThemeContainer1.Controls.Add(Me.motor_run_label)
        Me.LogInThemeContainer1.Controls.Add(Me.motor_stop_btn)
        Me.LogInThemeContainer1.Controls.Add(Me.focus_pos_label)
        Me.LogInThemeContainer1.Controls.Add(Me.motor_step_min_2)
        Me.LogInThemeContainer1.Controls.Add(Me.motor_step_plus_2)
        Me.LogInThemeContainer1.Controls.Add(Me.motor_step_min_1)
        Me.LogInThemeContainer1.Controls.Add(Me.motor_step_plus_1)
        Me.LogInThemeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogInThemeContainer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInThemeContainer1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInThemeContainer1.FontSize = 12
        Me.LogInThemeContainer1.HoverColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInThemeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.LogInThemeContainer1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LogInThemeContainer1.Movable = True
        Me.LogInThemeContainer1.Name = "LogInThemeContainer1"
        Me.LogInThemeContainer1.ShowIcon = False
        Me.LogInThemeContainer1.Sizable = False
        Me.LogInThemeContainer1.Size = New System.Drawing.Size(164, 220)
        Me.LogInThemeContainer1.SmartBounds = True
        Me.LogInThemeContainer1.TabIndex = 0
        Me.LogInThemeContainer1.Text = "Focus"
        '
        'LogInPaginator1
        '
        Me.LogInPaginator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.LogInPaginator1.Location = New System.Drawing.Point(9, 209)
        Me.LogInPaginator1.Name = "LogInPaginator1"
        Me.LogInPaginator1.NumberOfPages = 0
        Me.LogInPaginator1.SelectedIndex = 0
        Me.LogInPaginator1.Size = New System.Drawing.Size(178, 10)
        Me.LogInPaginator1.TabIndex = 60
        Me.LogInPaginator1.Text = "LogInPaginator1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rstButton, Me.ToolStripSeparator1, Me.TopButton, Me.ToolStripButton4, Me.ToolStripSeparator2, Me.FilterMenu})
        Me.ToolStrip1.Location = New System.Drawing.Point(9, 188)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(145, 23)
        Me.ToolStrip1.TabIndex = 59
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'rstButton
        '
        Me.rstButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rstButton.Image = CType(resources.GetObject("rstButton.Image"), System.Drawing.Image)
        Me.rstButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rstButton.Name = "rstButton"
        Me.rstButton.Size = New System.Drawing.Size(23, 20)
        Me.rstButton.ToolTipText = "Move to new position"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'TopButton
        '
        Me.TopButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TopButton.Image = CType(resources.GetObject("TopButton.Image"), System.Drawing.Image)
        Me.TopButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TopButton.Name = "TopButton"
        Me.TopButton.Size = New System.Drawing.Size(23, 20)
        Me.TopButton.Text = "On top"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton4.Text = "Ghost Window"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'FilterMenu
        '
        Me.FilterMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FilterMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.BToolStripMenuItem, Me.HaToolStripMenuItem, Me.O3ToolStripMenuItem, Me.S2ToolStripMenuItem, Me.C1ToolStripMenuItem, Me.C2ToolStripMenuItem})
        Me.FilterMenu.Enabled = False
        Me.FilterMenu.Image = CType(resources.GetObject("FilterMenu.Image"), System.Drawing.Image)
        Me.FilterMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FilterMenu.Name = "FilterMenu"
        Me.FilterMenu.Size = New System.Drawing.Size(32, 20)
        Me.FilterMenu.Text = "Filter Positions"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(89, 22)
        Me.ToolStripMenuItem1.Text = "L"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(89, 22)
        Me.ToolStripMenuItem2.Text = "R"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(89, 22)
        Me.ToolStripMenuItem3.Text = "G"
        '
        'BToolStripMenuItem
        '
        Me.BToolStripMenuItem.Name = "BToolStripMenuItem"
        Me.BToolStripMenuItem.Size = New System.Drawing.Size(89, 22)
        Me.BToolStripMenuItem.Text = "B"
        '
        'HaToolStripMenuItem
        '
        Me.HaToolStripMenuItem.Name = "HaToolStripMenuItem"
        Me.HaToolStripMenuItem.Size = New System.Drawing.Size(89, 22)
        Me.HaToolStripMenuItem.Text = "Ha"
        '
        'O3ToolStripMenuItem
        '
        Me.O3ToolStripMenuItem.Name = "O3ToolStripMenuItem"
        Me.O3ToolStripMenuItem.Size = New System.Drawing.Size(89, 22)
        Me.O3ToolStripMenuItem.Text = "O3"
        '
        'S2ToolStripMenuItem
        '
        Me.S2ToolStripMenuItem.Name = "S2ToolStripMenuItem"
        Me.S2ToolStripMenuItem.Size = New System.Drawing.Size(89, 22)
        Me.S2ToolStripMenuItem.Text = "S2"
        '
        'C1ToolStripMenuItem
        '
        Me.C1ToolStripMenuItem.Name = "C1ToolStripMenuItem"
        Me.C1ToolStripMenuItem.Size = New System.Drawing.Size(89, 22)
        Me.C1ToolStripMenuItem.Text = "C1"
        '
        'C2ToolStripMenuItem
        '
        Me.C2ToolStripMenuItem.Name = "C2ToolStripMenuItem"
        Me.C2ToolStripMenuItem.Size = New System.Drawing.Size(89, 22)
        Me.C2ToolStripMenuItem.Text = "C2"
        '
        'LogInSeperator2
        '
        Me.LogInSeperator2.Alignment = UPB.LogInSeperator.Style.Horizontal
        Me.LogInSeperator2.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator2.Location = New System.Drawing.Point(12, 71)
        Me.LogInSeperator2.Name = "LogInSeperator2"
        Me.LogInSeperator2.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator2.Size = New System.Drawing.Size(156, 10)
        Me.LogInSeperator2.TabIndex = 58
        Me.LogInSeperator2.Text = "LogInSeperator2"
        Me.LogInSeperator2.Thickness = 1.0!
        '
        'LogInSeperator1
        '
        Me.LogInSeperator1.Alignment = UPB.LogInSeperator.Style.Horizontal
        Me.LogInSeperator1.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator1.Location = New System.Drawing.Point(11, 172)
        Me.LogInSeperator1.Name = "LogInSeperator1"
        Me.LogInSeperator1.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator1.Size = New System.Drawing.Size(157, 13)
        Me.LogInSeperator1.TabIndex = 57
        Me.LogInSeperator1.Text = "LogInSeperator1"
        Me.LogInSeperator1.Thickness = 1.0!
        '
        'motor_step_min_3
        '
        Me.motor_step_min_3.BackColor = System.Drawing.Color.Transparent
        Me.motor_step_min_3.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.motor_step_min_3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.motor_step_min_3.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_min_3.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.motor_step_min_3.Location = New System.Drawing.Point(103, 136)
        Me.motor_step_min_3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.motor_step_min_3.Name = "motor_step_min_3"
        Me.motor_step_min_3.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.motor_step_min_3.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_min_3.Size = New System.Drawing.Size(41, 30)
        Me.motor_step_min_3.TabIndex = 56
        Me.motor_step_min_3.Text = "-50"
        '
        'motor_step_plus_3
        '
        Me.motor_step_plus_3.BackColor = System.Drawing.Color.Transparent
        Me.motor_step_plus_3.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.motor_step_plus_3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.motor_step_plus_3.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_plus_3.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.motor_step_plus_3.Location = New System.Drawing.Point(103, 100)
        Me.motor_step_plus_3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.motor_step_plus_3.Name = "motor_step_plus_3"
        Me.motor_step_plus_3.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.motor_step_plus_3.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_plus_3.Size = New System.Drawing.Size(41, 30)
        Me.motor_step_plus_3.TabIndex = 55
        Me.motor_step_plus_3.Text = "50"
        '
        'motor_run_label
        '
        Me.motor_run_label.AutoSize = True
        Me.motor_run_label.BackColor = System.Drawing.Color.Transparent
        Me.motor_run_label.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.motor_run_label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_run_label.ForeColor = System.Drawing.Color.DarkGray
        Me.motor_run_label.Location = New System.Drawing.Point(13, 79)
        Me.motor_run_label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.motor_run_label.Name = "motor_run_label"
        Me.motor_run_label.Size = New System.Drawing.Size(73, 15)
        Me.motor_run_label.TabIndex = 54
        Me.motor_run_label.Text = "Motor is idle"
        '
        'motor_stop_btn
        '
        Me.motor_stop_btn.BackColor = System.Drawing.Color.Transparent
        Me.motor_stop_btn.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.motor_stop_btn.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.motor_stop_btn.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_stop_btn.HoverColour = System.Drawing.Color.Firebrick
        Me.motor_stop_btn.Location = New System.Drawing.Point(103, 43)
        Me.motor_stop_btn.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.motor_stop_btn.Name = "motor_stop_btn"
        Me.motor_stop_btn.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.motor_stop_btn.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_stop_btn.Size = New System.Drawing.Size(41, 27)
        Me.motor_stop_btn.TabIndex = 52
        Me.motor_stop_btn.Text = "STOP"
        '
        'focus_pos_label
        '
        Me.focus_pos_label.BackColor = System.Drawing.Color.Transparent
        Me.focus_pos_label.BackgroundColour = System.Drawing.Color.Empty
        Me.focus_pos_label.BorderColour = System.Drawing.Color.Empty
        Me.focus_pos_label.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.focus_pos_label.Location = New System.Drawing.Point(11, 43)
        Me.focus_pos_label.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.focus_pos_label.MaxLength = 32767
        Me.focus_pos_label.Multiline = False
        Me.focus_pos_label.Name = "focus_pos_label"
        Me.focus_pos_label.ReadOnly = True
        Me.focus_pos_label.Size = New System.Drawing.Size(88, 27)
        Me.focus_pos_label.Style = UPB.LogInNormalTextBox.Styles.NotRounded
        Me.focus_pos_label.TabIndex = 27
        Me.focus_pos_label.Text = "0"
        Me.focus_pos_label.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.focus_pos_label.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.focus_pos_label.UseSystemPasswordChar = False
        '
        'motor_step_min_2
        '
        Me.motor_step_min_2.BackColor = System.Drawing.Color.Transparent
        Me.motor_step_min_2.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.motor_step_min_2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.motor_step_min_2.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_min_2.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.motor_step_min_2.Location = New System.Drawing.Point(58, 136)
        Me.motor_step_min_2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.motor_step_min_2.Name = "motor_step_min_2"
        Me.motor_step_min_2.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.motor_step_min_2.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_min_2.Size = New System.Drawing.Size(41, 30)
        Me.motor_step_min_2.TabIndex = 3
        Me.motor_step_min_2.Text = "-50"
        '
        'motor_step_plus_2
        '
        Me.motor_step_plus_2.BackColor = System.Drawing.Color.Transparent
        Me.motor_step_plus_2.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.motor_step_plus_2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.motor_step_plus_2.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_plus_2.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.motor_step_plus_2.Location = New System.Drawing.Point(58, 100)
        Me.motor_step_plus_2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.motor_step_plus_2.Name = "motor_step_plus_2"
        Me.motor_step_plus_2.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.motor_step_plus_2.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_plus_2.Size = New System.Drawing.Size(41, 30)
        Me.motor_step_plus_2.TabIndex = 2
        Me.motor_step_plus_2.Text = "50"
        '
        'motor_step_min_1
        '
        Me.motor_step_min_1.BackColor = System.Drawing.Color.Transparent
        Me.motor_step_min_1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.motor_step_min_1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.motor_step_min_1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_min_1.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.motor_step_min_1.Location = New System.Drawing.Point(13, 136)
        Me.motor_step_min_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.motor_step_min_1.Name = "motor_step_min_1"
        Me.motor_step_min_1.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.motor_step_min_1.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_min_1.Size = New System.Drawing.Size(40, 30)
        Me.motor_step_min_1.TabIndex = 1
        Me.motor_step_min_1.Text = "-20"
        '
        'motor_step_plus_1
        '
        Me.motor_step_plus_1.BackColor = System.Drawing.Color.Transparent
        Me.motor_step_plus_1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.motor_step_plus_1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.motor_step_plus_1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_plus_1.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.motor_step_plus_1.Location = New System.Drawing.Point(13, 100)
        Me.motor_step_plus_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.motor_step_plus_1.Name = "motor_step_plus_1"
        Me.motor_step_plus_1.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.motor_step_plus_1.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_step_plus_1.Size = New System.Drawing.Size(41, 30)
        Me.motor_step_plus_1.TabIndex = 0
        Me.motor_step_plus_1.Text = "20"
        '
        'focus_panel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(164, 220)
        Me.Controls.Add(Me.LogInThemeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "focus_panel"
        Me.Text = "UPB Focus"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.LogInThemeContainer1.ResumeLayout(False)
        Me.LogInThemeContainer1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LogInThemeContainer1 As UPB.LogInThemeContainer
    Friend WithEvents motor_step_min_2 As UPB.LogInButton
    Friend WithEvents motor_step_plus_2 As UPB.LogInButton
    Friend WithEvents motor_step_min_1 As UPB.LogInButton
    Friend WithEvents motor_step_plus_1 As UPB.LogInButton
    Friend WithEvents motor_stop_btn As UPB.LogInButton
    Friend WithEvents motor_run_label As UPB.LogInLabel
    Friend WithEvents motor_step_min_3 As UPB.LogInButton
    Friend WithEvents motor_step_plus_3 As UPB.LogInButton
    Friend WithEvents LogInSeperator1 As UPB.LogInSeperator
    Friend WithEvents LogInPaginator1 As UPB.LogInPaginator
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents rstButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TopButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FilterMenu As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents O3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogInSeperator2 As UPB.LogInSeperator
    Friend WithEvents focus_pos_label As UPB.LogInNormalTextBox
End Class
