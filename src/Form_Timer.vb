Public Class Form_Timer

    Private Sub LogInButton1_Click(sender As System.Object, e As System.EventArgs) Handles TimerButton.Click
        If TimerShutdown.Enabled = True Then
            TimerShutdown.Enabled = False
            SetTime.Enabled = True
            TimerButton.Text = "Start Timer"
            Form1.clockBox.Visible = False
            TimerButton.BaseColour = Color.DarkGreen
            TimerButton.HoverColour = Color.DarkGreen

        Else
            SetTime.Enabled = False
            TimerButton.Text = "Cancel Timer"
            Form1.clockBox.Visible = True
            TimerButton.BaseColour = Color.IndianRed
            TimerButton.HoverColour = Color.IndianRed
            TimerShutdown.Enabled = True

        End If

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Const CS_NOCLOSE As Integer = &H200
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE
            Return cp
        End Get
    End Property

    Private Sub TimerShutdown_Tick(sender As System.Object, e As System.EventArgs) Handles TimerShutdown.Tick

        ' The Days part of the difference is dropped, so a target earlier than now counts to the
        ' next day: at 23:00 with a target of 01:00 this shows 2:0:0. Fields are not zero-padded.
        RemainLabel.Text = "Remaining Time: " & SetTime.Value.Subtract(TimeOfDay).Hours & ":" & SetTime.Value.Subtract(TimeOfDay).Minutes & ":" & SetTime.Value.Subtract(TimeOfDay).Seconds

        Form1.ToolTip1.SetToolTip(Form1.clockBox, RemainLabel.Text)

        ' SetTime.Value carries today's date, but TimeOfDay has none, so both are reduced to a
        ' time of day before comparing. The match is exact to the second and ticks come about once
        ' a second, so a tick that skips the target second fires nothing until that time the next
        ' day.
        If CDate(SetTime.Value.ToString("HH:mm:ss")) = TimeOfDay Then
            If (Out1Check.Checked) Then
                Form1.CommandString("P1:0", False)
                Form1.OnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            End If
            If (Out2Check.Checked) Then
                Form1.CommandString("P2:0", False)
                Form1.OnOffSwitch2.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            End If
            If (Out3Check.Checked) Then
                Form1.CommandString("P3:0", False)
                Form1.OnOffSwitch3.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            End If
            If (Out4Check.Checked) Then
                Form1.CommandString("P4:0", False)
                Form1.OnOffSwitch4.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            End If

            TimerShutdown.Enabled = False
            SetTime.Enabled = True
            RemainLabel.Text = "-"
            TimerButton.Text = "Start Timer"
            Form1.clockBox.Visible = False
            TimerButton.BaseColour = Color.DarkGreen
            TimerButton.HoverColour = Color.DarkGreen
            ' Repaint before a possible shutdown starts.
            TimerButton.Update()

            If (shutdown_check.Checked) Then
                System.Diagnostics.Process.Start("shutdown", "-s -t 00")
            End If


        End If
    End Sub


    Private Sub LogInButton2_Click(sender As System.Object, e As System.EventArgs) Handles LogInButton2.Click
        Me.Hide()
    End Sub

    Private Sub Form_Timer_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Out1Check.Text = Form1.Out1Label.Text
        Out2Check.Text = Form1.Out2Label.Text
        Out3Check.Text = Form1.Out3Label.Text
        Out4Check.Text = Form1.Out4Label.Text
    End Sub

    ''' <summary>
    ''' Closing only hides, so the countdown keeps running and this instance is reused.
    ''' </summary>
    Private Sub Form_Timer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Visible = False
        e.Cancel = True
    End Sub
End Class
