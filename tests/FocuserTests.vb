''' <summary>
''' Drives the focuser controls of the shared main form and checks the result both on the form's
''' labels and in the device's status replies. Each test connects, acts through clicks, menu items
''' or direct handler calls, and then waits on the position label and the run label together,
''' because a move is finished only when the position matches and the label reads IDLE. Position
''' limits, presets and filter positions are stored as program settings and read back with
''' GetSetting, so some values outlive the test that wrote them.
''' </summary>
<Collection("app")>
Public Class FocuserTests
    Private ReadOnly app As AppFixture

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this runs before each one: every test starts
    ''' disconnected and with the position limits off, whatever the previous test left behind.
    ''' </summary>
    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        app.Disconnect()
        app.Ui(Sub() app.Form.poslimitcheck.Checked = False)
    End Sub

    Private Sub WaitForPosition(ByVal position As Integer)
        ' Waits, with a limit of 60, until the position label shows exactly the given number and
        ' the run label reads IDLE. Checking the position alone could pass while a longer move is
        ' still passing through that value.
        app.WaitFor(Function() app.Form.focus_pos_label.Text = CStr(position) AndAlso app.Form.motor_run_label.Text = "IDLE", 60, "position " & position)
    End Sub

    <Fact>
    Public Sub PresetAndStepBarButtonsMoveBySteps()
        app.Connect()
        ' The first preset is 20 steps, so a move from the starting position of 0 ends at 20. The
        ' run label reads RUNNING right after the click.
        app.Click(app.Form.motor_step_plus_1)
        Assert.Equal("RUNNING", app.Ui(Function() app.Form.motor_run_label.Text))
        WaitForPosition(20)
        ' Moving the step bar relabels both step-bar buttons, so 150 shows as -150 on the minus
        ' button. The plus button then moves 150 further: 20 + 150 = 170.
        app.Ui(Sub() app.Form.stepbar.Value = 150)
        Assert.Equal("-150", app.Ui(Function() app.Form.step_bar_minus.Text))
        app.Click(app.Form.step_bar_plus)
        WaitForPosition(170)
        Assert.Contains("Motor Move (steps) ->150", app.Ui(Function() app.Form.LogBox.Text))
    End Sub

    <Fact>
    Public Sub GoToShowsItsProgressAndStopHalts()
        app.Connect()
        app.Ui(Sub() app.Form.step_goto.Value = 400)
        app.Click(app.Form.motor_slew_btn)
        ' While the goto runs, the button doubles as a progress bar. A value strictly between 0
        ' and 100 proves that progress was shown mid-move, and the value returns to 0 at the end.
        app.WaitFor(Function() app.Form.motor_slew_btn.Value > 0 AndAlso app.Form.motor_slew_btn.Value < 100, 30, "the progress bar to move")
        WaitForPosition(400)
        Assert.Equal(0, app.Ui(Function() app.Form.motor_slew_btn.Value))

        ' A far target leaves time to stop. The wait needs RUNNING and a position past 400, so the
        ' stop lands mid-move.
        app.Ui(Sub() app.Form.step_goto.Value = 5000)
        app.Click(app.Form.motor_slew_btn)
        app.WaitFor(Function() app.Form.motor_run_label.Text = "RUNNING" AndAlso app.Form.focus_pos_label.Text <> "400", 30, "the move to start")
        app.Click(app.Form.motor_stop_btn)
        ' SI:0 shows the motor is no longer running, and the stop position must lie strictly
        ' between the start (400) and the target (5000).
        Assert.Equal("SI:0", app.Status("SI"))
        ' The SP reply has the form SP:n, so the part after the colon is the position.
        Dim stopped As Integer = CInt(app.Status("SP").Split(":"c)(1))
        Assert.InRange(stopped, 401, 4999)
        Assert.Equal(0, app.Ui(Function() app.Form.motor_slew_btn.Value))
    End Sub

    <Fact>
    Public Sub SetPositionAfterConfirmation()
        app.Connect()
        app.Ui(Sub() app.Form.NewPosNum.Value = 1234)
        app.Click(app.Form.NewPosBtn)
        ' No wait is needed: the new position is reported straight away.
        Assert.Equal("SP:1234", app.Status("SP"))
    End Sub

    <Fact>
    Public Sub LimitsRefuseMovesBeyondThem()
        app.Connect()
        app.Ui(Sub()
                   app.Form.poslimitval_out.Value = 500
                   app.Form.poslimitval_in.Value = 100
               End Sub)
        ' Clicking the check box turns the limits on and stores both values as settings. The
        ' second click at the end turns them off and stores 0 for the outer limit.
        app.Click(app.Form.poslimitcheck)
        Assert.Equal("500", GetSetting("Pegasus", "UPBv2", "motor_position_limit", ""))
        Assert.Equal("100", GetSetting("Pegasus", "UPBv2", "motor_position_limit_in", ""))

        ' 600 is past the outer limit of 500. The first preset would end at 20, below the inner
        ' limit of 100. Both moves are refused, so the motor stays at 0 and idle.
        app.Ui(Sub() app.Form.step_goto.Value = 600)
        app.Click(app.Form.motor_slew_btn)
        app.WaitForMessage("exceeds outer limit")
        app.Click(app.Form.motor_step_plus_1)
        app.WaitForMessage("exceeds inner limit")
        Assert.Equal("SP:0", app.Status("SP"))
        Assert.Equal("SI:0", app.Status("SI"))

        app.Click(app.Form.poslimitcheck)
        Assert.Equal("0", GetSetting("Pegasus", "UPBv2", "motor_position_limit", ""))
    End Sub

    <Fact>
    Public Sub MotorMenusSetTheDeviceAndAreReadOnConnect()
        app.Connect()
        ' Each menu item sends its setting to the device at once: reverse gives SR:1 and the
        ' high-speed item gives SS:1000.
        app.Ui(Sub() app.Form.motor_reverse.PerformClick())
        Assert.Equal("SR:1", app.Status("SR"))
        app.Ui(Sub() app.Form.motor_speed_hsm.PerformClick())
        Assert.Equal("SS:1000", app.Status("SS"))
        ' PromptAnswer is the text the prompt returns. The custom speed item sends 750 and also
        ' shows it in its own caption.
        app.PromptAnswer = "750"
        app.Ui(Sub() app.Form.motor_speed_custom.PerformClick())
        Assert.Equal("SS:750", app.Status("SS"))
        Assert.Equal("Custom (750)", app.Ui(Function() app.Form.motor_speed_custom.Text))
        app.PromptAnswer = "30"
        app.Ui(Sub() app.Form.motor_backlash.PerformClick())
        Assert.Equal("SB:30", app.Status("SB"))
        app.Ui(Sub() app.Form.DisableAccelerationMenuItem.PerformClick())
        Assert.Equal("SJ:1", app.Status("SJ"))

        ' After reconnecting, the form rebuilds the menu states from the device's replies, so each
        ' setting sent above must show again.
        app.Reconnect()
        Assert.True(app.Ui(Function() app.Form.motor_speed_custom.Checked AndAlso Not app.Form.motor_speed_pega.Checked))
        Assert.Equal(CheckState.Checked, app.Ui(Function() app.Form.motor_reverse.CheckState))
        Assert.Equal("Backlash Compensation is ON: (30)", app.Ui(Function() app.Form.motor_backlash.ToolTipText))
        Assert.True(app.Ui(Function() app.Form.DisableAccelerationMenuItem.Checked))
    End Sub

    <Fact>
    Public Sub RightClickEditsAPresetAndCancelKeepsIt()
        ' No connection is needed here. A right click on either button of preset 2 prompts for a
        ' step count, relabels both buttons (75 and -75) and saves the value as motor_rate2.
        app.PromptAnswer = "75"
        app.Invoke("motor_step_plus_2_MouseDown", app.Form.motor_step_plus_2, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
        Assert.Equal({"75", "-75"}, app.Ui(Function() {app.Form.motor_step_plus_2.Text, app.Form.motor_step_min_2.Text}))
        Assert.Equal("75", GetSetting("Pegasus", "UPBv2", "motor_rate2", ""))

        ' Nothing stands for a cancelled prompt, which must leave the preset as it was.
        app.PromptAnswer = Nothing
        app.Invoke("motor_step_min_2_MouseDown", app.Form.motor_step_min_2, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
        Assert.Equal({"75", "-75"}, app.Ui(Function() {app.Form.motor_step_plus_2.Text, app.Form.motor_step_min_2.Text}))

        ' A negative count is refused with a message, and the preset keeps 75.
        app.PromptAnswer = "-5"
        app.Invoke("motor_step_plus_2_MouseDown", app.Form.motor_step_plus_2, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
        app.WaitForMessage("Please enter a positive numeric value")
        Assert.Equal("75", app.Ui(Function() app.Form.motor_step_plus_2.Text))
    End Sub

    <Fact>
    Public Sub MiniFocusPanelMovesTheFocuser()
        app.Connect()
        ' LogInButton7 opens the small focus panel, reached through its My.Forms default instance.
        ' Its first minus preset reads -20, like the main form's.
        app.Click(app.Form.LogInButton7)
        Dim panel As UPB.focus_panel = app.Ui(Function() UPB.My.MyProject.Forms.focus_panel)
        Assert.True(app.Ui(Function() panel.Visible))
        Assert.Equal("-20", app.Ui(Function() panel.motor_step_min_1.Text))
        ' The second preset is read rather than assumed, because the right-click test may already
        ' have saved a different value. The move from 0 ends at that count.
        Dim steps As Integer = CInt(app.Ui(Function() panel.motor_step_plus_2.Text))
        app.Click(panel.motor_step_plus_2)
        WaitForPosition(steps)
        ' The panel's labels update only after a poll, and they use their own wording: Motor is
        ' idle, not IDLE.
        app.NextPoll()
        Assert.Equal({CStr(steps), "Motor is idle"}, app.Ui(Function() {panel.focus_pos_label.Text, panel.motor_run_label.Text}))
        ' Closed so the panel does not stay open during later tests.
        app.Ui(Sub() panel.Close())
    End Sub

    <Fact>
    Public Sub FilterMemorySavesAndRestoresAPosition()
        app.Connect()
        ' SC300 puts the device at position 300, and only the label is awaited.
        app.Status("SC300")
        app.WaitFor(Function() app.Form.focus_pos_label.Text = "300", 20, "position 300")
        app.Ui(Sub() app.Form.FilterHaToolStripMenuItem.PerformClick())
        Dim filters As UPB.Form4 = app.Ui(Function() UPB.My.MyProject.Forms.Form4)
        Assert.Equal("Filter Ha", app.Ui(Function() filters.FiltersTheme.Text))
        ' Save stores the current position as focus_filter_Ha, in a different settings section
        ' from the other values.
        app.Click(filters.SaveButton)
        Assert.Equal("300", GetSetting("Pegasus", "UPB2", "focus_filter_Ha", ""))

        ' With the position back at 0, reopening the dialog reports the saved 300, and Restore
        ' moves back to it.
        app.Status("SC0")
        app.Ui(Sub() app.Form.FilterHaToolStripMenuItem.PerformClick())
        ' The default instance is read again, so the assertions use the dialog the menu item just
        ' showed.
        filters = app.Ui(Function() UPB.My.MyProject.Forms.Form4)
        Assert.Contains("Found saved Filter Ha and position: 300", app.Ui(Function() filters.TextBox1.Text))
        app.Click(filters.RestoreButton)
        WaitForPosition(300)
    End Sub
End Class
