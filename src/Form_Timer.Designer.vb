<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Timer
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
        Me.components = New System.ComponentModel.Container()
        Me.TimerShutdown = New System.Windows.Forms.Timer(Me.components)
        Me.LogInThemeContainer1 = New UPB.LogInThemeContainer()
        Me.shutdown_check = New UPB.LogInCheckBox()
        Me.LogInLabel2 = New UPB.LogInLabel()
        Me.RemainLabel = New UPB.LogInLabel()
        Me.LogInSeperator1 = New UPB.LogInSeperator()
        Me.LogInLabel1 = New UPB.LogInLabel()
        Me.SetTime = New System.Windows.Forms.DateTimePicker()
        Me.LogInButton2 = New UPB.LogInButton()
        Me.TimerButton = New UPB.LogInButton()
        Me.Out3Check = New UPB.LogInCheckBox()
        Me.Out4Check = New UPB.LogInCheckBox()
        Me.Out2Check = New UPB.LogInCheckBox()
        Me.Out1Check = New UPB.LogInCheckBox()
        Me.LogInThemeContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerShutdown
        '
        Me.TimerShutdown.Interval = 1000
        '
        'LogInThemeContainer1
        '
        Me.LogInThemeContainer1.AllowClose = True
        Me.LogInThemeContainer1.AllowMaximize = False
        Me.LogInThemeContainer1.AllowMinimize = False
        Me.LogInThemeContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInThemeContainer1.BaseColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInThemeContainer1.BorderColour = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.LogInThemeContainer1.CloseChoice = UPB.LogInThemeContainer.__CloseChoice.Form
        Me.LogInThemeContainer1.ContainerColour = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.LogInThemeContainer1.Controls.Add(Me.shutdown_check)
        Me.LogInThemeContainer1.Controls.Add(Me.LogInLabel2)
        Me.LogInThemeContainer1.Controls.Add(Me.RemainLabel)
        Me.LogInThemeContainer1.Controls.Add(Me.LogInSeperator1)
        Me.LogInThemeContainer1.Controls.Add(Me.LogInLabel1)
        Me.LogInThemeContainer1.Controls.Add(Me.SetTime)
        Me.LogInThemeContainer1.Controls.Add(Me.LogInButton2)
        Me.LogInThemeContainer1.Controls.Add(Me.TimerButton)
        Me.LogInThemeContainer1.Controls.Add(Me.Out3Check)
        Me.LogInThemeContainer1.Controls.Add(Me.Out4Check)
        Me.LogInThemeContainer1.Controls.Add(Me.Out2Check)
        Me.LogInThemeContainer1.Controls.Add(Me.Out1Check)
        Me.LogInThemeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogInThemeContainer1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInThemeContainer1.FontSize = 12
        Me.LogInThemeContainer1.HoverColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInThemeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.LogInThemeContainer1.Movable = True
        Me.LogInThemeContainer1.Name = "LogInThemeContainer1"
        Me.LogInThemeContainer1.ShowIcon = False
        Me.LogInThemeContainer1.Sizable = False
        Me.LogInThemeContainer1.Size = New System.Drawing.Size(255, 285)
        Me.LogInThemeContainer1.SmartBounds = True
        Me.LogInThemeContainer1.TabIndex = 0
        Me.LogInThemeContainer1.Text = "Shutdown Timer"
        '
        'shutdown_check
        '
        Me.shutdown_check.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.shutdown_check.BaseColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.shutdown_check.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.shutdown_check.Checked = False
        Me.shutdown_check.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.shutdown_check.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shutdown_check.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.shutdown_check.FontColour = System.Drawing.Color.Silver
        Me.shutdown_check.Location = New System.Drawing.Point(12, 190)
        Me.shutdown_check.Name = "shutdown_check"
        Me.shutdown_check.Size = New System.Drawing.Size(240, 22)
        Me.shutdown_check.TabIndex = 12
        Me.shutdown_check.Text = "Shut down Windows at timer expiration"
        '
        'LogInLabel2
        '
        Me.LogInLabel2.AutoSize = True
        Me.LogInLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel2.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel2.ForeColor = System.Drawing.Color.Silver
        Me.LogInLabel2.Location = New System.Drawing.Point(12, 47)
        Me.LogInLabel2.Name = "LogInLabel2"
        Me.LogInLabel2.Size = New System.Drawing.Size(107, 15)
        Me.LogInLabel2.TabIndex = 10
        Me.LogInLabel2.Text = "Shutdown Outputs"
        '
        'RemainLabel
        '
        Me.RemainLabel.AutoSize = True
        Me.RemainLabel.BackColor = System.Drawing.Color.Transparent
        Me.RemainLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RemainLabel.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RemainLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RemainLabel.Location = New System.Drawing.Point(12, 221)
        Me.RemainLabel.Name = "RemainLabel"
        Me.RemainLabel.Size = New System.Drawing.Size(12, 15)
        Me.RemainLabel.TabIndex = 9
        Me.RemainLabel.Text = "-"
        Me.RemainLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LogInSeperator1
        '
        Me.LogInSeperator1.Alignment = UPB.LogInSeperator.Style.Verticle
        Me.LogInSeperator1.BackColor = System.Drawing.Color.Transparent
        Me.LogInSeperator1.Location = New System.Drawing.Point(121, 47)
        Me.LogInSeperator1.Name = "LogInSeperator1"
        Me.LogInSeperator1.SeperatorColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LogInSeperator1.Size = New System.Drawing.Size(10, 128)
        Me.LogInSeperator1.TabIndex = 8
        Me.LogInSeperator1.Text = "LogInSeperator1"
        Me.LogInSeperator1.Thickness = 1.0!
        '
        'LogInLabel1
        '
        Me.LogInLabel1.AutoSize = True
        Me.LogInLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel1.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel1.ForeColor = System.Drawing.Color.Silver
        Me.LogInLabel1.Location = New System.Drawing.Point(134, 47)
        Me.LogInLabel1.Name = "LogInLabel1"
        Me.LogInLabel1.Size = New System.Drawing.Size(109, 15)
        Me.LogInLabel1.TabIndex = 7
        Me.LogInLabel1.Text = "Set Shutdown Time"
        '
        'SetTime
        '
        Me.SetTime.Checked = False
        Me.SetTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.SetTime.Location = New System.Drawing.Point(137, 75)
        Me.SetTime.Name = "SetTime"
        Me.SetTime.ShowUpDown = True
        Me.SetTime.Size = New System.Drawing.Size(107, 20)
        Me.SetTime.TabIndex = 6
        '
        'LogInButton2
        '
        Me.LogInButton2.BackColor = System.Drawing.Color.Transparent
        Me.LogInButton2.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInButton2.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LogInButton2.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton2.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LogInButton2.Location = New System.Drawing.Point(12, 245)
        Me.LogInButton2.Name = "LogInButton2"
        Me.LogInButton2.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.LogInButton2.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton2.Size = New System.Drawing.Size(100, 28)
        Me.LogInButton2.TabIndex = 5
        Me.LogInButton2.Text = "Hide"
        '
        'TimerButton
        '
        Me.TimerButton.BackColor = System.Drawing.Color.DarkGreen
        Me.TimerButton.BaseColour = System.Drawing.Color.DarkGreen
        Me.TimerButton.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.TimerButton.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TimerButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TimerButton.HoverColour = System.Drawing.Color.DarkGreen
        Me.TimerButton.Location = New System.Drawing.Point(137, 245)
        Me.TimerButton.Name = "TimerButton"
        Me.TimerButton.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.TimerButton.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TimerButton.Size = New System.Drawing.Size(97, 28)
        Me.TimerButton.TabIndex = 4
        Me.TimerButton.Text = "Start Timer"
        '
        'Out3Check
        '
        Me.Out3Check.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.Out3Check.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Out3Check.Checked = False
        Me.Out3Check.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Out3Check.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Out3Check.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Out3Check.Location = New System.Drawing.Point(12, 129)
        Me.Out3Check.Name = "Out3Check"
        Me.Out3Check.Size = New System.Drawing.Size(100, 22)
        Me.Out3Check.TabIndex = 2
        Me.Out3Check.Text = "Out3"
        '
        'Out4Check
        '
        Me.Out4Check.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.Out4Check.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Out4Check.Checked = False
        Me.Out4Check.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Out4Check.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Out4Check.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Out4Check.Location = New System.Drawing.Point(12, 157)
        Me.Out4Check.Name = "Out4Check"
        Me.Out4Check.Size = New System.Drawing.Size(100, 22)
        Me.Out4Check.TabIndex = 3
        Me.Out4Check.Text = "Out4"
        '
        'Out2Check
        '
        Me.Out2Check.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.Out2Check.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Out2Check.Checked = False
        Me.Out2Check.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Out2Check.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Out2Check.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Out2Check.Location = New System.Drawing.Point(12, 101)
        Me.Out2Check.Name = "Out2Check"
        Me.Out2Check.Size = New System.Drawing.Size(100, 22)
        Me.Out2Check.TabIndex = 1
        Me.Out2Check.Text = "Out2"
        '
        'Out1Check
        '
        Me.Out1Check.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.Out1Check.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Out1Check.Checked = False
        Me.Out1Check.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.Out1Check.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Out1Check.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Out1Check.Location = New System.Drawing.Point(12, 73)
        Me.Out1Check.Name = "Out1Check"
        Me.Out1Check.Size = New System.Drawing.Size(100, 22)
        Me.Out1Check.TabIndex = 0
        Me.Out1Check.Text = "Out1"
        '
        'Form_Timer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(255, 285)
        Me.Controls.Add(Me.LogInThemeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form_Timer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Power Timer"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.LogInThemeContainer1.ResumeLayout(False)
        Me.LogInThemeContainer1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LogInThemeContainer1 As UPB.LogInThemeContainer
    Friend WithEvents LogInButton2 As UPB.LogInButton
    Friend WithEvents TimerButton As UPB.LogInButton
    Friend WithEvents Out3Check As UPB.LogInCheckBox
    Friend WithEvents Out4Check As UPB.LogInCheckBox
    Friend WithEvents Out2Check As UPB.LogInCheckBox
    Friend WithEvents Out1Check As UPB.LogInCheckBox
    Friend WithEvents SetTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents LogInLabel1 As UPB.LogInLabel
    Friend WithEvents TimerShutdown As System.Windows.Forms.Timer
    Friend WithEvents LogInSeperator1 As UPB.LogInSeperator
    Friend WithEvents RemainLabel As UPB.LogInLabel
    Friend WithEvents LogInLabel2 As UPB.LogInLabel
    Friend WithEvents shutdown_check As UPB.LogInCheckBox
End Class
