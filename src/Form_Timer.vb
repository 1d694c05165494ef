Public Class Form_Timer

    ' The time left to the set second at Start or at the last tick.
    Private last_remaining As TimeSpan

    ''' <summary>
    ''' The time left to the set time of day, counting to the next day when it has passed.
    ''' SetTime.Value carries today's date, but TimeOfDay has none, so both are reduced to a time
    ''' of day.
    ''' </summary>
    Private Function remaining_time() As TimeSpan
        Return TimeSpan.FromSeconds(((CDate(SetTime.Value.ToString("HH:mm:ss")) - TimeOfDay).TotalSeconds + 86400) Mod 86400)
    End Function

    Private Sub TimerButton_Click(sender As System.Object, e As System.EventArgs) Handles TimerButton.Click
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
            last_remaining = remaining_time()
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

        ' Fires on the tick at the set second or, when a late tick skipped that second, on the
        ' first tick after it: the time left then grows instead of shrinking. A time already
        ' passed at Start waits for the next day.
        Dim remaining As TimeSpan = remaining_time()
        Dim passed As Boolean = remaining > last_remaining
        last_remaining = remaining
        If remaining = TimeSpan.Zero Or passed Then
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
