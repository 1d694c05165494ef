''' <summary>
''' Exercises the two external modules, the stepper and the power output, each switched on by a
''' connection option, and the dust cover slider. Requests for these modules use the XS:, XP: and
''' DM: forms. Replies are read back either as status strings of the form prefix:200#value or from
''' the debug traffic.
''' </summary>
<Collection("app")>
Public Class ModuleTests
    Private ReadOnly app As AppFixture

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        app.Disconnect()
    End Sub

    <Fact>
    Public Sub ExternalStepperMovesAndIsSetUp()
        ' The first preset's text gives the step count. The stepper's position label is trimmed
        ' before comparing.
        app.Connect("--xs")
        app.Click(app.Form.xs_motor_step_plus_1)
        Dim steps As String = app.Ui(Function() app.Form.xs_motor_step_plus_1.Text)
        app.WaitFor(Function() app.Form.xs_focus_pos_label.Text.Trim() = steps AndAlso app.Form.xs_motor_move_label.Text = "IDLE", 30, "the XS move")
        app.Ui(Sub() app.Form.xs_step_goto.Value = 250)
        app.Click(app.Form.LogInButtonWithProgress1)
        app.Click(app.Form.LogInButton4)
        ' After the goto and LogInButton4, the XS:1 value reads 0, and XS:2 returns the position
        ' just set, 77.
        Assert.Equal("XS:200#0", app.Status("XS:1"))
        app.Ui(Sub() app.Form.xs_NewPosNum.Value = 77)
        app.Click(app.Form.xs_NewPosBtn)
        Assert.Equal("XS:200#77", app.Status("XS:2"))

        ' Speed, microstepping and direction each answer under their own code: low speed gives 200
        ' under XS:7, 1/16 stepping gives 4 under XS:9, and reverse gives 2 under XS:8. A
        ' reconnect must show the same menu checks.
        app.Ui(Sub() app.Form.xs_speed_low.PerformClick())
        Assert.Equal("XS:200#200", app.Status("XS:7"))
        app.Ui(Sub() app.Form.xs_step16.PerformClick())
        Assert.Equal("XS:200#4", app.Status("XS:9"))
        app.Ui(Sub() app.Form.xs_reverse.PerformClick())
        Assert.Equal("XS:200#2", app.Status("XS:8"))

        app.Reconnect()
        Assert.True(app.Ui(Function() app.Form.xs_speed_low.Checked AndAlso app.Form.xs_step16.Checked AndAlso Not app.Form.xs_stepfull.Checked))
        Assert.Equal(CheckState.Checked, app.Ui(Function() app.Form.xs_reverse.CheckState))
    End Sub

    <Fact>
    Public Sub ExternalPowerOutputStepUpAndRelay()
        app.Connect("--xp")
        app.Click(app.Form.xp_pwr_a)
        ' Switching output A on makes the XP:2#99 request report 1, and its current shows as 1.5A
        ' after the next poll.
        Assert.Equal("XP:200#1", app.Status("XP:2#99"))
        app.NextPoll()
        Assert.Equal("1.5A", app.Ui(Function() app.Form.xp_curr_meter.Text))
        app.Ui(Sub() app.Form.xp_stepup_val.Value = 15)
        ' The step-up value 15 is sent and read back under XP:2.
        app.Click(app.Form.xp_stepup_set)
        Assert.Equal("XP:200#15", app.Status("XP:2"))
        app.Debug(True)
        ' With debug on, LogInButton9 sends XP:4, whose reply appears in the traffic as <--
        ' XP:200#1.
        app.Click(app.Form.LogInButton9)
        Assert.Equal("<-- XP:200#1", app.DebugReply("XP:4"))
    End Sub

    <Fact>
    Public Sub DustCoverTrackSendsOnMouseUp()
        app.Connect()
        app.Debug(True)
        app.Ui(Sub() app.Form.DM_Track2.Value = 120)
        ' Moving the slider sends nothing by itself; the MouseUp handler sends DM:2 with the
        ' slider value, 120.
        app.Invoke("DM_Track2_MouseUp", app.Form.DM_Track2, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal("<-- DM:2#120", app.DebugReply("DM:2#120"))
    End Sub
End Class
