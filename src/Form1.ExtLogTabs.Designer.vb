Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'xs_motor_step_plus_2
        '
        Me.xs_motor_step_plus_2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.xs_motor_step_plus_2.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_plus_2.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.xs_motor_step_plus_2.Location = New System.Drawing.Point(80, 63)
        Me.xs_motor_step_plus_2.Name = "xs_motor_step_plus_2"
        Me.xs_motor_step_plus_2.PressedColour = System.Drawing.Color.DarkGreen
        Me.xs_motor_step_plus_2.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_plus_2.Size = New System.Drawing.Size(57, 30)
        Me.xs_motor_step_plus_2.TabIndex = 84
        Me.xs_motor_step_plus_2.Text = "50"
        '
        'xs_motor_step_plus_3
        '
        Me.xs_motor_step_plus_3.BackColor = System.Drawing.Color.Transparent
        Me.xs_motor_step_plus_3.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xs_motor_step_plus_3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.xs_motor_step_plus_3.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_plus_3.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.xs_motor_step_plus_3.Location = New System.Drawing.Point(143, 63)
        Me.xs_motor_step_plus_3.Name = "xs_motor_step_plus_3"
        Me.xs_motor_step_plus_3.PressedColour = System.Drawing.Color.DarkGreen
        Me.xs_motor_step_plus_3.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_plus_3.Size = New System.Drawing.Size(57, 30)
        Me.xs_motor_step_plus_3.TabIndex = 85
        Me.xs_motor_step_plus_3.Text = "100"
        '
        'xs_motor_step_plus_4
        '
        Me.xs_motor_step_plus_4.BackColor = System.Drawing.Color.Transparent
        Me.xs_motor_step_plus_4.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xs_motor_step_plus_4.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.xs_motor_step_plus_4.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_plus_4.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.xs_motor_step_plus_4.Location = New System.Drawing.Point(206, 63)
        Me.xs_motor_step_plus_4.Name = "xs_motor_step_plus_4"
        Me.xs_motor_step_plus_4.PressedColour = System.Drawing.Color.DarkGreen
        Me.xs_motor_step_plus_4.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_plus_4.Size = New System.Drawing.Size(57, 30)
        Me.xs_motor_step_plus_4.TabIndex = 86
        Me.xs_motor_step_plus_4.Text = "200"
        '
        'xs_motor_step_min_1
        '
        Me.xs_motor_step_min_1.BackColor = System.Drawing.Color.Transparent
        Me.xs_motor_step_min_1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xs_motor_step_min_1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.xs_motor_step_min_1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_min_1.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.xs_motor_step_min_1.Location = New System.Drawing.Point(17, 99)
        Me.xs_motor_step_min_1.Name = "xs_motor_step_min_1"
        Me.xs_motor_step_min_1.PressedColour = System.Drawing.Color.DarkGreen
        Me.xs_motor_step_min_1.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_min_1.Size = New System.Drawing.Size(57, 30)
        Me.xs_motor_step_min_1.TabIndex = 87
        Me.xs_motor_step_min_1.Text = "-20"
        '
        'xs_motor_step_min_2
        '
        Me.xs_motor_step_min_2.BackColor = System.Drawing.Color.Transparent
        Me.xs_motor_step_min_2.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xs_motor_step_min_2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.xs_motor_step_min_2.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_min_2.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.xs_motor_step_min_2.Location = New System.Drawing.Point(80, 99)
        Me.xs_motor_step_min_2.Name = "xs_motor_step_min_2"
        Me.xs_motor_step_min_2.PressedColour = System.Drawing.Color.DarkGreen
        Me.xs_motor_step_min_2.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_min_2.Size = New System.Drawing.Size(57, 30)
        Me.xs_motor_step_min_2.TabIndex = 88
        Me.xs_motor_step_min_2.Text = "-50"
        '
        'xs_motor_step_min_3
        '
        Me.xs_motor_step_min_3.BackColor = System.Drawing.Color.Transparent
        Me.xs_motor_step_min_3.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xs_motor_step_min_3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.xs_motor_step_min_3.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_min_3.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.xs_motor_step_min_3.Location = New System.Drawing.Point(143, 99)
        Me.xs_motor_step_min_3.Name = "xs_motor_step_min_3"
        Me.xs_motor_step_min_3.PressedColour = System.Drawing.Color.DarkGreen
        Me.xs_motor_step_min_3.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_min_3.Size = New System.Drawing.Size(57, 30)
        Me.xs_motor_step_min_3.TabIndex = 89
        Me.xs_motor_step_min_3.Text = "-100"
        '
        'xs_motor_step_min_4
        '
        Me.xs_motor_step_min_4.BackColor = System.Drawing.Color.Transparent
        Me.xs_motor_step_min_4.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xs_motor_step_min_4.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.xs_motor_step_min_4.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_min_4.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.xs_motor_step_min_4.Location = New System.Drawing.Point(206, 99)
        Me.xs_motor_step_min_4.Name = "xs_motor_step_min_4"
        Me.xs_motor_step_min_4.PressedColour = System.Drawing.Color.DarkGreen
        Me.xs_motor_step_min_4.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_step_min_4.Size = New System.Drawing.Size(57, 30)
        Me.xs_motor_step_min_4.TabIndex = 90
        Me.xs_motor_step_min_4.Text = "-200"
        '
        'xs_motor_move_label
        '
        Me.xs_motor_move_label.AutoSize = True
        Me.xs_motor_move_label.BackColor = System.Drawing.Color.Transparent
        Me.xs_motor_move_label.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.xs_motor_move_label.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_motor_move_label.ForeColor = System.Drawing.Color.DarkGray
        Me.xs_motor_move_label.Location = New System.Drawing.Point(382, 35)
        Me.xs_motor_move_label.Name = "xs_motor_move_label"
        Me.xs_motor_move_label.Size = New System.Drawing.Size(30, 15)
        Me.xs_motor_move_label.TabIndex = 81
        Me.xs_motor_move_label.Text = "IDLE"
        '
        'LogInLabel9
        '
        Me.LogInLabel9.AutoSize = True
        Me.LogInLabel9.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel9.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel9.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel9.Location = New System.Drawing.Point(139, 35)
        Me.LogInLabel9.Name = "LogInLabel9"
        Me.LogInLabel9.Size = New System.Drawing.Size(36, 15)
        Me.LogInLabel9.TabIndex = 79
        Me.LogInLabel9.Text = "Goto:"
        '
        'LogInButtonWithProgress1
        '
        Me.LogInButtonWithProgress1.BackColor = System.Drawing.Color.Transparent
        Me.LogInButtonWithProgress1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInButtonWithProgress1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LogInButtonWithProgress1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInButtonWithProgress1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButtonWithProgress1.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LogInButtonWithProgress1.Location = New System.Drawing.Point(305, 31)
        Me.LogInButtonWithProgress1.Maximum = 100
        Me.LogInButtonWithProgress1.Name = "LogInButtonWithProgress1"
        Me.LogInButtonWithProgress1.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInButtonWithProgress1.ProgressColour = System.Drawing.Color.SteelBlue
        Me.LogInButtonWithProgress1.Size = New System.Drawing.Size(71, 27)
        Me.LogInButtonWithProgress1.TabIndex = 78
        Me.LogInButtonWithProgress1.Text = "Go"
        Me.LogInButtonWithProgress1.Value = 0
        '
        'xs_step_goto
        '
        Me.xs_step_goto.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.xs_step_goto.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xs_step_goto.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.xs_step_goto.ButtonColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.xs_step_goto.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.xs_step_goto.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_step_goto.Location = New System.Drawing.Point(181, 33)
        Me.xs_step_goto.Maximum = CType(9999999, Long)
        Me.xs_step_goto.Minimum = CType(-9999999, Long)
        Me.xs_step_goto.Name = "xs_step_goto"
        Me.xs_step_goto.SecondBorderColour = System.Drawing.Color.SteelBlue
        Me.xs_step_goto.Size = New System.Drawing.Size(118, 24)
        Me.xs_step_goto.TabIndex = 77
        Me.xs_step_goto.TabStop = False
        Me.xs_step_goto.Text = "LogInNumeric1"
        Me.xs_step_goto.Value = CType(0, Long)
        '
        'LogInLabel12
        '
        Me.LogInLabel12.AutoSize = True
        Me.LogInLabel12.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel12.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel12.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel12.Location = New System.Drawing.Point(2, 35)
        Me.LogInLabel12.Name = "LogInLabel12"
        Me.LogInLabel12.Size = New System.Drawing.Size(53, 15)
        Me.LogInLabel12.TabIndex = 76
        Me.LogInLabel12.Text = "Position:"
        '
        'xs_focus_pos_label
        '
        Me.xs_focus_pos_label.BackColor = System.Drawing.Color.Transparent
        Me.xs_focus_pos_label.BackgroundColour = System.Drawing.Color.Empty
        Me.xs_focus_pos_label.BorderColour = System.Drawing.Color.Empty
        Me.xs_focus_pos_label.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.xs_focus_pos_label.Location = New System.Drawing.Point(61, 31)
        Me.xs_focus_pos_label.MaxLength = 32767
        Me.xs_focus_pos_label.Multiline = False
        Me.xs_focus_pos_label.Name = "xs_focus_pos_label"
        Me.xs_focus_pos_label.ReadOnly = True
        Me.xs_focus_pos_label.Size = New System.Drawing.Size(71, 27)
        Me.xs_focus_pos_label.Style = LogInNormalTextBox.Styles.NotRounded
        Me.xs_focus_pos_label.TabIndex = 75
        Me.xs_focus_pos_label.Text = "0"
        Me.xs_focus_pos_label.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xs_focus_pos_label.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xs_focus_pos_label.UseSystemPasswordChar = False
        '
        'xs_motor_gif
        '
        Me.xs_motor_gif.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.xs_motor_gif.Image = My.Resources.Resources.gear_static
        Me.xs_motor_gif.Location = New System.Drawing.Point(444, 31)
        Me.xs_motor_gif.Name = "xs_motor_gif"
        Me.xs_motor_gif.Size = New System.Drawing.Size(36, 37)
        Me.xs_motor_gif.TabIndex = 82
        Me.xs_motor_gif.TabStop = False
        '
        'LogInGroupBox13
        '
        Me.LogInGroupBox13.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInGroupBox13.Controls.Add(Me.LogInLabel45)
        Me.LogInGroupBox13.Controls.Add(Me.LogInLabel44)
        Me.LogInGroupBox13.Controls.Add(Me.LogInLabel43)
        Me.LogInGroupBox13.Controls.Add(Me.LogInLabel42)
        Me.LogInGroupBox13.Controls.Add(Me.LogInLabel41)
        Me.LogInGroupBox13.Controls.Add(Me.LogInLabel40)
        Me.LogInGroupBox13.Controls.Add(Me.DM_Track5)
        Me.LogInGroupBox13.Controls.Add(Me.DM_Track4)
        Me.LogInGroupBox13.Controls.Add(Me.DM_Track3)
        Me.LogInGroupBox13.Controls.Add(Me.DM_Track2)
        Me.LogInGroupBox13.Controls.Add(Me.DM_Track1)
        Me.LogInGroupBox13.Controls.Add(Me.LogInNormalTextBox1)
        Me.LogInGroupBox13.Enabled = False
        Me.LogInGroupBox13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInGroupBox13.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInGroupBox13.Location = New System.Drawing.Point(3, 273)
        Me.LogInGroupBox13.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInGroupBox13.Name = "LogInGroupBox13"
        Me.LogInGroupBox13.Size = New System.Drawing.Size(580, 111)
        Me.LogInGroupBox13.TabIndex = 1
        Me.LogInGroupBox13.Text = "DewMaster"
        Me.LogInGroupBox13.TextColour = System.Drawing.Color.DimGray
        '
        'LogInLabel45
        '
        Me.LogInLabel45.AutoSize = True
        Me.LogInLabel45.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel45.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel45.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel45.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel45.Location = New System.Drawing.Point(390, 87)
        Me.LogInLabel45.Name = "LogInLabel45"
        Me.LogInLabel45.Size = New System.Drawing.Size(115, 15)
        Me.LogInLabel45.TabIndex = 20
        Me.LogInLabel45.Text = "Aggregated Current:"
        '
        'LogInLabel44
        '
        Me.LogInLabel44.AutoSize = True
        Me.LogInLabel44.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel44.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel44.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel44.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel44.Location = New System.Drawing.Point(309, 60)
        Me.LogInLabel44.Name = "LogInLabel44"
        Me.LogInLabel44.Size = New System.Drawing.Size(39, 15)
        Me.LogInLabel44.TabIndex = 19
        Me.LogInLabel44.Text = "Dew 5"
        '
        'LogInLabel43
        '
        Me.LogInLabel43.AutoSize = True
        Me.LogInLabel43.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel43.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel43.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel43.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel43.Location = New System.Drawing.Point(309, 32)
        Me.LogInLabel43.Name = "LogInLabel43"
        Me.LogInLabel43.Size = New System.Drawing.Size(39, 15)
        Me.LogInLabel43.TabIndex = 18
        Me.LogInLabel43.Text = "Dew 4"
        '
        'LogInLabel42
        '
        Me.LogInLabel42.AutoSize = True
        Me.LogInLabel42.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel42.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel42.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel42.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel42.Location = New System.Drawing.Point(3, 88)
        Me.LogInLabel42.Name = "LogInLabel42"
        Me.LogInLabel42.Size = New System.Drawing.Size(39, 15)
        Me.LogInLabel42.TabIndex = 17
        Me.LogInLabel42.Text = "Dew 3"
        '
        'LogInLabel41
        '
        Me.LogInLabel41.AutoSize = True
        Me.LogInLabel41.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel41.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel41.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel41.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel41.Location = New System.Drawing.Point(3, 60)
        Me.LogInLabel41.Name = "LogInLabel41"
        Me.LogInLabel41.Size = New System.Drawing.Size(39, 15)
        Me.LogInLabel41.TabIndex = 16
        Me.LogInLabel41.Text = "Dew 2"
        '
        'LogInLabel40
        '
        Me.LogInLabel40.AutoSize = True
        Me.LogInLabel40.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel40.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel40.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel40.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel40.Location = New System.Drawing.Point(3, 32)
        Me.LogInLabel40.Name = "LogInLabel40"
        Me.LogInLabel40.Size = New System.Drawing.Size(39, 15)
        Me.LogInLabel40.TabIndex = 15
        Me.LogInLabel40.Text = "Dew 1"
        '
        'DM_Track5
        '
        Me.DM_Track5.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DM_Track5.BarBaseColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DM_Track5.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.DM_Track5.Location = New System.Drawing.Point(354, 57)
        Me.DM_Track5.Maximum = 255
        Me.DM_Track5.Name = "DM_Track5"
        Me.DM_Track5.Size = New System.Drawing.Size(218, 23)
        Me.DM_Track5.StripAmountColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DM_Track5.StripColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DM_Track5.TabIndex = 14
        Me.DM_Track5.Text = "LogInTrackBar6"
        Me.DM_Track5.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DM_Track5.Value = 0
        '
        'DM_Track4
        '
        Me.DM_Track4.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DM_Track4.BarBaseColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DM_Track4.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.DM_Track4.Location = New System.Drawing.Point(354, 28)
        Me.DM_Track4.Maximum = 255
        Me.DM_Track4.Name = "DM_Track4"
        Me.DM_Track4.Size = New System.Drawing.Size(218, 23)
        Me.DM_Track4.StripAmountColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DM_Track4.StripColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DM_Track4.TabIndex = 13
        Me.DM_Track4.Text = "LogInTrackBar5"
        Me.DM_Track4.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DM_Track4.Value = 0
        '
        'DM_Track3
        '
        Me.DM_Track3.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DM_Track3.BarBaseColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DM_Track3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.DM_Track3.Location = New System.Drawing.Point(48, 85)
        Me.DM_Track3.Maximum = 255
        Me.DM_Track3.Name = "DM_Track3"
        Me.DM_Track3.Size = New System.Drawing.Size(218, 23)
        Me.DM_Track3.StripAmountColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DM_Track3.StripColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DM_Track3.TabIndex = 12
        Me.DM_Track3.Text = "LogInTrackBar4"
        Me.DM_Track3.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DM_Track3.Value = 0
        '
        'DM_Track2
        '
        Me.DM_Track2.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DM_Track2.BarBaseColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DM_Track2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.DM_Track2.Location = New System.Drawing.Point(48, 57)
        Me.DM_Track2.Maximum = 255
        Me.DM_Track2.Name = "DM_Track2"
        Me.DM_Track2.Size = New System.Drawing.Size(218, 23)
        Me.DM_Track2.StripAmountColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DM_Track2.StripColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DM_Track2.TabIndex = 11
        Me.DM_Track2.Text = "LogInTrackBar3"
        Me.DM_Track2.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DM_Track2.Value = 0
        '
        'DM_Track1
        '
        Me.DM_Track1.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DM_Track1.BarBaseColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DM_Track1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.DM_Track1.Location = New System.Drawing.Point(48, 28)
        Me.DM_Track1.Maximum = 255
        Me.DM_Track1.Name = "DM_Track1"
        Me.DM_Track1.Size = New System.Drawing.Size(218, 23)
        Me.DM_Track1.StripAmountColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DM_Track1.StripColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DM_Track1.TabIndex = 10
        Me.DM_Track1.Text = "LogInTrackBar2"
        Me.DM_Track1.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DM_Track1.Value = 0
        '
        'LogInNormalTextBox1
        '
        Me.LogInNormalTextBox1.BackColor = System.Drawing.Color.Transparent
        Me.LogInNormalTextBox1.BackgroundColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInNormalTextBox1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInNormalTextBox1.Location = New System.Drawing.Point(513, 80)
        Me.LogInNormalTextBox1.MaxLength = 32767
        Me.LogInNormalTextBox1.Multiline = False
        Me.LogInNormalTextBox1.Name = "LogInNormalTextBox1"
        Me.LogInNormalTextBox1.ReadOnly = False
        Me.LogInNormalTextBox1.Size = New System.Drawing.Size(59, 29)
        Me.LogInNormalTextBox1.Style = LogInNormalTextBox.Styles.NotRounded
        Me.LogInNormalTextBox1.TabIndex = 6
        Me.LogInNormalTextBox1.Text = "0.0A"
        Me.LogInNormalTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.LogInNormalTextBox1.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInNormalTextBox1.UseSystemPasswordChar = False
        '
        'EnvSensorgrp
        '
        Me.EnvSensorgrp.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.EnvSensorgrp.Controls.Add(Me.PictureBox1)
        Me.EnvSensorgrp.Controls.Add(Me.PerInfoLabel)
        Me.EnvSensorgrp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnvSensorgrp.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.EnvSensorgrp.Location = New System.Drawing.Point(3, 3)
        Me.EnvSensorgrp.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.EnvSensorgrp.Name = "EnvSensorgrp"
        Me.EnvSensorgrp.Size = New System.Drawing.Size(288, 72)
        Me.EnvSensorgrp.TabIndex = 0
        Me.EnvSensorgrp.Text = "Environmental Sensor"
        Me.EnvSensorgrp.TextColour = System.Drawing.Color.DimGray
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'PerInfoLabel
        '
        Me.PerInfoLabel.AutoSize = True
        Me.PerInfoLabel.BackColor = System.Drawing.Color.Transparent
        Me.PerInfoLabel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerInfoLabel.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PerInfoLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PerInfoLabel.Location = New System.Drawing.Point(50, 44)
        Me.PerInfoLabel.Name = "PerInfoLabel"
        Me.PerInfoLabel.Size = New System.Drawing.Size(11, 13)
        Me.PerInfoLabel.TabIndex = 0
        Me.PerInfoLabel.Text = "-"
        '
        'ext2
        '
        Me.ext2.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.ext2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ext2.Controls.Add(Me.xp_groupbox)
        Me.ext2.Location = New System.Drawing.Point(4, 36)
        Me.ext2.Name = "ext2"
        Me.ext2.Size = New System.Drawing.Size(587, 385)
        Me.ext2.TabIndex = 13
        Me.ext2.Text = "Ext 2"
        Me.ext2.ToolTipText = "External Modules plugged into EXT port"
        '
        'xp_groupbox
        '
        Me.xp_groupbox.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.xp_groupbox.Controls.Add(Me.LogInLabel32)
        Me.xp_groupbox.Controls.Add(Me.xp_stepup_set)
        Me.xp_groupbox.Controls.Add(Me.LogInSeperator17)
        Me.xp_groupbox.Controls.Add(Me.xp_pwr_a)
        Me.xp_groupbox.Controls.Add(Me.LogInButton9)
        Me.xp_groupbox.Controls.Add(Me.LogInSeperator16)
        Me.xp_groupbox.Controls.Add(Me.LogInSeperator15)
        Me.xp_groupbox.Controls.Add(Me.LogInLabel8)
        Me.xp_groupbox.Controls.Add(Me.LogInLabel10)
        Me.xp_groupbox.Controls.Add(Me.xp_curr_meter)
        Me.xp_groupbox.Controls.Add(Me.xp_stepup_val)
        Me.xp_groupbox.Controls.Add(Me.LogInLabel33)
        Me.xp_groupbox.Enabled = False
        Me.xp_groupbox.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.xp_groupbox.HeaderColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xp_groupbox.Location = New System.Drawing.Point(3, 3)
        Me.xp_groupbox.MainColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.xp_groupbox.Name = "xp_groupbox"
        Me.xp_groupbox.Size = New System.Drawing.Size(577, 108)
        Me.xp_groupbox.TabIndex = 5
        Me.xp_groupbox.Text = "Power Module"
        Me.xp_groupbox.TextColour = System.Drawing.Color.DimGray
        '
        'LogInLabel32
        '
        Me.LogInLabel32.AutoSize = True
        Me.LogInLabel32.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel32.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel32.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel32.Location = New System.Drawing.Point(450, 35)
        Me.LogInLabel32.Name = "LogInLabel32"
        Me.LogInLabel32.Size = New System.Drawing.Size(95, 15)
        Me.LogInLabel32.TabIndex = 12
        Me.LogInLabel32.Text = "10Micron Switch"
        '
        'xp_stepup_set
        '
        Me.xp_stepup_set.BackColor = System.Drawing.Color.Transparent
        Me.xp_stepup_set.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xp_stepup_set.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.xp_stepup_set.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xp_stepup_set.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.xp_stepup_set.Location = New System.Drawing.Point(367, 66)
        Me.xp_stepup_set.Name = "xp_stepup_set"
        Me.xp_stepup_set.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.xp_stepup_set.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xp_stepup_set.Size = New System.Drawing.Size(42, 24)
        Me.xp_stepup_set.TabIndex = 3
        Me.xp_stepup_set.Text = "Set"
        '
        'LogInSeperator17
        '
        Me.LogInSeperator17.Alignment = LogInSeperator.Style.Verticle
        Me.LogInSeperator17.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator17.Location = New System.Drawing.Point(425, 35)
        Me.LogInSeperator17.Name = "LogInSeperator17"
        Me.LogInSeperator17.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator17.Size = New System.Drawing.Size(10, 70)
        Me.LogInSeperator17.TabIndex = 10
        Me.LogInSeperator17.Text = "LogInSeperator17"
        Me.LogInSeperator17.Thickness = 1.0!
        '
        'xp_pwr_a
        '
        Me.xp_pwr_a.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.xp_pwr_a.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xp_pwr_a.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.xp_pwr_a.Location = New System.Drawing.Point(152, 63)
        Me.xp_pwr_a.Name = "xp_pwr_a"
        Me.xp_pwr_a.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.xp_pwr_a.Size = New System.Drawing.Size(75, 27)
        Me.xp_pwr_a.TabIndex = 7
        Me.xp_pwr_a.Text = "LogInOnOffSwitch2"
        Me.xp_pwr_a.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xp_pwr_a.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        Me.xp_pwr_a.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        '
        'LogInButton9
        '
        Me.LogInButton9.BackColor = System.Drawing.Color.Transparent
        Me.LogInButton9.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInButton9.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LogInButton9.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton9.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LogInButton9.Location = New System.Drawing.Point(469, 66)
        Me.LogInButton9.Name = "LogInButton9"
        Me.LogInButton9.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInButton9.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton9.Size = New System.Drawing.Size(51, 24)
        Me.LogInButton9.TabIndex = 4
        Me.LogInButton9.Text = "Set"
        '
        'LogInSeperator16
        '
        Me.LogInSeperator16.Alignment = LogInSeperator.Style.Verticle
        Me.LogInSeperator16.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator16.Location = New System.Drawing.Point(242, 35)
        Me.LogInSeperator16.Name = "LogInSeperator16"
        Me.LogInSeperator16.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator16.Size = New System.Drawing.Size(13, 70)
        Me.LogInSeperator16.TabIndex = 9
        Me.LogInSeperator16.Text = "LogInSeperator16"
        Me.LogInSeperator16.Thickness = 1.0!
        '
        'LogInSeperator15
        '
        Me.LogInSeperator15.Alignment = LogInSeperator.Style.Verticle
        Me.LogInSeperator15.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator15.Location = New System.Drawing.Point(114, 35)
        Me.LogInSeperator15.Name = "LogInSeperator15"
        Me.LogInSeperator15.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator15.Size = New System.Drawing.Size(10, 70)
        Me.LogInSeperator15.TabIndex = 0
        Me.LogInSeperator15.Text = "LogInSeperator15"
        Me.LogInSeperator15.Thickness = 1.0!
        '
        'LogInLabel8
        '
        Me.LogInLabel8.AutoSize = True
        Me.LogInLabel8.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel8.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel8.Location = New System.Drawing.Point(277, 35)
        Me.LogInLabel8.Name = "LogInLabel8"
        Me.LogInLabel8.Size = New System.Drawing.Size(108, 15)
        Me.LogInLabel8.TabIndex = 5
        Me.LogInLabel8.Text = "Adj. Output 12-24V"
        '
        'LogInLabel10
        '
        Me.LogInLabel10.AutoSize = True
        Me.LogInLabel10.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel10.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel10.Location = New System.Drawing.Point(160, 35)
        Me.LogInLabel10.Name = "LogInLabel10"
        Me.LogInLabel10.Size = New System.Drawing.Size(67, 15)
        Me.LogInLabel10.TabIndex = 8
        Me.LogInLabel10.Text = "24V Output"
        '
        'xp_curr_meter
        '
        Me.xp_curr_meter.BackColor = System.Drawing.Color.Transparent
        Me.xp_curr_meter.BackgroundColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xp_curr_meter.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.xp_curr_meter.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xp_curr_meter.Location = New System.Drawing.Point(21, 63)
        Me.xp_curr_meter.MaxLength = 32767
        Me.xp_curr_meter.Multiline = False
        Me.xp_curr_meter.Name = "xp_curr_meter"
        Me.xp_curr_meter.ReadOnly = True
        Me.xp_curr_meter.Size = New System.Drawing.Size(78, 27)
        Me.xp_curr_meter.Style = LogInNormalTextBox.Styles.NotRounded
        Me.xp_curr_meter.TabIndex = 10
        Me.xp_curr_meter.Text = "-"
        Me.xp_curr_meter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.xp_curr_meter.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xp_curr_meter.UseSystemPasswordChar = False
        '
        'xp_stepup_val
        '
        Me.xp_stepup_val.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xp_stepup_val.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.xp_stepup_val.ButtonColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.xp_stepup_val.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.xp_stepup_val.FontColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.xp_stepup_val.Location = New System.Drawing.Point(261, 65)
        Me.xp_stepup_val.Maximum = CType(24, Long)
        Me.xp_stepup_val.Minimum = CType(12, Long)
        Me.xp_stepup_val.Name = "xp_stepup_val"
        Me.xp_stepup_val.SecondBorderColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xp_stepup_val.Size = New System.Drawing.Size(82, 24)
        Me.xp_stepup_val.TabIndex = 1
        Me.xp_stepup_val.Text = "LogInNumeric1"
        Me.xp_stepup_val.Value = CType(12, Long)
        '
        'LogInLabel33
        '
        Me.LogInLabel33.AutoSize = True
        Me.LogInLabel33.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel33.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel33.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel33.Location = New System.Drawing.Point(18, 35)
        Me.LogInLabel33.Name = "LogInLabel33"
        Me.LogInLabel33.Size = New System.Drawing.Size(81, 15)
        Me.LogInLabel33.TabIndex = 11
        Me.LogInLabel33.Text = "Current Meter"
        '
        'log
        '
        Me.log.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.log.Controls.Add(Me.LogInButton5)
        Me.log.Controls.Add(Me.LogBox)
        Me.log.Location = New System.Drawing.Point(4, 36)
        Me.log.Name = "log"
        Me.log.Size = New System.Drawing.Size(587, 385)
        Me.log.TabIndex = 12
        Me.log.Text = "Log"
        Me.log.ToolTipText = "Informational and Critical Logs"
        '
        'LogInButton5
        '
        Me.LogInButton5.BackColor = System.Drawing.Color.Transparent
        Me.LogInButton5.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInButton5.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LogInButton5.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton5.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LogInButton5.Location = New System.Drawing.Point(498, 350)
        Me.LogInButton5.Name = "LogInButton5"
        Me.LogInButton5.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInButton5.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton5.Size = New System.Drawing.Size(82, 30)
        Me.LogInButton5.TabIndex = 66
        Me.LogInButton5.Text = "Clear Log"
        '
        'LogBox
        '
        Me.LogBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LogBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LogBox.ForeColor = System.Drawing.Color.LightGray
        Me.LogBox.Location = New System.Drawing.Point(3, 3)
        Me.LogBox.Name = "LogBox"
        Me.LogBox.ReadOnly = True
        Me.LogBox.Size = New System.Drawing.Size(577, 377)
        Me.LogBox.TabIndex = 67
        Me.LogBox.Text = ""
        '
        'dbg
        '
        Me.dbg.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.dbg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dbg.Controls.Add(Me.LogInButton3)
        Me.dbg.Controls.Add(Me.LogInButton2)
        Me.dbg.Controls.Add(Me.lbConnections)
        Me.dbg.Location = New System.Drawing.Point(4, 36)
        Me.dbg.Name = "dbg"
        Me.dbg.Size = New System.Drawing.Size(587, 385)
        Me.dbg.TabIndex = 11
        Me.dbg.Text = "Debug"
        Me.dbg.ToolTipText = "Command Debug"
        '
        'LogInButton3
        '
        Me.LogInButton3.BackColor = System.Drawing.Color.Transparent
        Me.LogInButton3.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInButton3.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LogInButton3.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton3.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LogInButton3.Location = New System.Drawing.Point(382, 354)
        Me.LogInButton3.Name = "LogInButton3"
        Me.LogInButton3.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInButton3.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton3.Size = New System.Drawing.Size(89, 19)
        Me.LogInButton3.TabIndex = 62
        Me.LogInButton3.Text = "Export to file"
        '
        'LogInButton2
        '
        Me.LogInButton2.BackColor = System.Drawing.Color.Transparent
        Me.LogInButton2.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInButton2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LogInButton2.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton2.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LogInButton2.Location = New System.Drawing.Point(477, 354)
        Me.LogInButton2.Name = "LogInButton2"
        Me.LogInButton2.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInButton2.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton2.Size = New System.Drawing.Size(75, 19)
        Me.LogInButton2.TabIndex = 59
        Me.LogInButton2.Text = "Clear Log"
        '
        'lbConnections
        '
        Me.lbConnections.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.lbConnections.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbConnections.ForeColor = System.Drawing.Color.White
        Me.lbConnections.ItemHeight = 15
        Me.lbConnections.Items.AddRange(New Object() {"Communication Debug Log"})
        Me.lbConnections.Location = New System.Drawing.Point(3, 3)
        Me.lbConnections.Name = "lbConnections"
        Me.lbConnections.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbConnections.Size = New System.Drawing.Size(576, 377)
        Me.lbConnections.TabIndex = 58
        '
        'StatusBar1
        '
        Me.StatusBar1.Alignment = LogInStatusBar.Alignments.Left
        Me.StatusBar1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.StatusBar1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.StatusBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.StatusBar1.ForeColor = System.Drawing.Color.White
        Me.StatusBar1.LinesToShow = LogInStatusBar.LinesCount.One
        Me.StatusBar1.Location = New System.Drawing.Point(0, 496)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.RectangleColor = System.Drawing.Color.Red
        Me.StatusBar1.ShowBorder = True
        Me.StatusBar1.ShowLine = True
        Me.StatusBar1.Size = New System.Drawing.Size(602, 27)
        Me.StatusBar1.TabIndex = 0
        Me.StatusBar1.Tag = ""
        Me.StatusBar1.Text = "Not Connected"
        Me.StatusBar1.TextColour = System.Drawing.Color.White
        '
        'LogInTrackBar1
        '
        Me.LogInTrackBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.LogInTrackBar1.BarBaseColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInTrackBar1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInTrackBar1.Location = New System.Drawing.Point(176, 301)
        Me.LogInTrackBar1.Maximum = 10
        Me.LogInTrackBar1.Name = "LogInTrackBar1"
        Me.LogInTrackBar1.Size = New System.Drawing.Size(296, 23)
        Me.LogInTrackBar1.StripAmountColour = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LogInTrackBar1.StripColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInTrackBar1.TabIndex = 0
        Me.LogInTrackBar1.Text = "LogInTrackBar1"
        Me.LogInTrackBar1.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInTrackBar1.Value = 0
        '
        'LogInContextMenu1
        '
        Me.LogInContextMenu1.FontColour = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInContextMenu1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInContextMenu1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.LogInContextMenu1.Name = "LogInContextMenu1"
        Me.LogInContextMenu1.ShowImageMargin = False
        Me.LogInContextMenu1.Size = New System.Drawing.Size(36, 4)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 523)
        Me.Controls.Add(Me.LogInThemeContainer1)
        Me.Controls.Add(Me.LogInTrackBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ultimate Powerbox"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        CType(Me.AutoDewBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HumBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.focus.ResumeLayout(False)
        Me.focus.PerformLayout()
        Me.motor_strip.ResumeLayout(False)
        Me.motor_strip.PerformLayout()
        Me.MotorGroupBox.ResumeLayout(False)
        CType(Me.isMovingPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogInThemeContainer1.ResumeLayout(False)
        Me.LogInThemeContainer1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.LogInTabControl1.ResumeLayout(False)
        Me.power.ResumeLayout(False)
        Me.power.PerformLayout()
        CType(Me.output4icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.output3icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.output2icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.output1icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clockBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.voltBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarnBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.usb.ResumeLayout(False)
        Me.usbhubgroup.ResumeLayout(False)
        Me.usbhubgroup.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pgraph.ResumeLayout(False)
        CType(Me.ChartCurr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartVolt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.egraph.ResumeLayout(False)
        CType(Me.ChartRH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.config.ResumeLayout(False)
        Me.LogInGroupBox5.ResumeLayout(False)
        Me.LogInGroupBox5.PerformLayout()
        Me.LogInGroupBox3.ResumeLayout(False)
        Me.i2cresetgroup.ResumeLayout(False)
        Me.LogInGroupBox1.ResumeLayout(False)
        Me.LogInGroupBox1.PerformLayout()
        Me.LogInGroupBox2.ResumeLayout(False)
        Me.LogInGroupBox2.PerformLayout()
        Me.LogInGroupBox10.ResumeLayout(False)
        Me.LogInGroupBox9.ResumeLayout(False)
        Me.LogInGroupBox8.ResumeLayout(False)
        Me.LogInGroupBox7.ResumeLayout(False)
        Me.LogInGroupBox7.PerformLayout()
        Me.LogInGroupBox4.ResumeLayout(False)
        Me.ext1.ResumeLayout(False)
        Me.MHCGroup.ResumeLayout(False)
        Me.MHCGroup.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xs_groupbox.ResumeLayout(False)
        Me.xs_groupbox.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.xs_motor_gif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogInGroupBox13.ResumeLayout(False)
        Me.LogInGroupBox13.PerformLayout()
        Me.EnvSensorgrp.ResumeLayout(False)
        Me.EnvSensorgrp.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ext2.ResumeLayout(False)
        Me.xp_groupbox.ResumeLayout(False)
        Me.xp_groupbox.PerformLayout()
        Me.log.ResumeLayout(False)
        Me.dbg.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
