''' <summary>
''' Tests the power outputs: the switches, the global on and off menu items with their confirmation,
''' the power-on state stored in the device, the adjustable voltage output and the shutdown timer.
''' Output states are compared as four-digit strings, one digit per output with output 1 leftmost,
''' so switching on output 2 gives 0100. Several steps answer a question box through Answer before
''' clicking.
''' </summary>
<Collection("app")>
Public Class PowerTests
    Private ReadOnly app As AppFixture

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        app.Disconnect()
    End Sub

    <Fact>
    Public Sub OutputSwitchesTurnOutputsOnAndOff()
        app.Connect()
        ' A second click must undo the first.
        app.Click(app.Form.OnOffSwitch2)
        Assert.Equal("0100", app.PA(7))
        app.Click(app.Form.OnOffSwitch2)
        Assert.Equal("0000", app.PA(7))
    End Sub

    <Fact>
    Public Sub GlobalOnAndOffAskFirst()
        app.Connect()
        ' Answering No declines the confirmation and leaves every output off; answering Yes turns
        ' all four on.
        app.Answer = DialogResult.No
        app.Ui(Sub() app.Form.GlobalONToolStripMenuItem.PerformClick())
        Assert.Equal("0000", app.PA(7))
        app.Answer = DialogResult.Yes
        app.Ui(Sub() app.Form.GlobalONToolStripMenuItem.PerformClick())
        Assert.Equal("1111", app.PA(7))
        ' Auto dew is set with PD:3 first, so the global off can be seen clearing it to 0 along
        ' with the outputs and the fourth switch.
        app.Status("PD:3")
        app.Ui(Sub() app.Form.GlobalOFFToolStripMenuItem.PerformClick())
        Assert.Equal("0000", app.PA(7))
        Assert.Equal("0", app.PA(12))
        Assert.Equal(UPB.LogInOnOffSwitch.Toggles.NotToggled, app.Ui(Function() app.Form.OnOffSwitch4.Toggled))
    End Sub

    <Fact>
    Public Sub PowerOnStateIsStoredAndShownOnConnect()
        app.Connect()
        ' Ticking outputs 1 and 3 and storing gives PE:1010. Writing PE:0101 straight to the
        ' device then proves that the reconnect reads the stored state instead of keeping the
        ' form's ticks.
        app.Click(app.Form.Sout1)
        app.Click(app.Form.Sout3)
        app.Click(app.Form.SetPowerON)
        app.WaitForMessage("Power startup config stored in EEPROM")
        Assert.Equal("PE:1010", app.Status("PE"))

        app.Status("PE:0101")
        app.Reconnect()
        Assert.Equal({False, True, False, True}, app.Ui(Function() {app.Form.Sout1.Checked, app.Form.Sout2.Checked, app.Form.Sout3.Checked, app.Form.Sout4.Checked}))
    End Sub

    <Fact>
    Public Sub PowerOnDigitsKeepTheirLeadingZeros()
        ' The stored state arrives as a number, so its leading zeros are lost. 11 must be read as
        ' 0011, ticking outputs 3 and 4. 101 must be read as 000101 for the six USB ports, ticking
        ' ports 4 and 6.
        app.Invoke("power_on_startup", 11)
        Assert.Equal({False, False, True, True}, app.Ui(Function() {app.Form.Sout1.Checked, app.Form.Sout2.Checked, app.Form.Sout3.Checked, app.Form.Sout4.Checked}))
        app.Invoke("usb_on_startup", 101L)
        Assert.Equal({False, False, False, True, False, True}, app.Ui(Function() {app.Form.usb1.Checked, app.Form.usb2.Checked, app.Form.usb3.Checked, app.Form.usb4.Checked, app.Form.usb5.Checked, app.Form.usb6.Checked}))
    End Sub

    <Fact>
    Public Sub AdjustableOutputNeedsTwoConfirmations()
        app.Connect()
        ' The combo starts at 12, and turning the output on sends P8:1:12.
        Assert.Equal("12", app.Ui(Function() app.Form.RegVoltCombo.Text))
        app.Click(app.Form.VregSwitch)
        Assert.Equal("P8:1:12", app.Status("P8"))

        app.Click(app.Form.RegVoltCombo)
        ' Setting the index alone sends nothing. The commit handler, called directly, sets 5V once
        ' both message boxes counted below have been answered.
        app.Ui(Sub() app.Form.RegVoltCombo.SelectedIndex = 2)
        app.Invoke("RegVoltCombo_SelectionChangeCommitted", app.Form.RegVoltCombo, EventArgs.Empty)
        Assert.Equal("P8:1:5", app.Status("P8"))
        Assert.Equal(2, app.Messages.Count)

        ' Declining keeps the device at 5V and puts the combo back to 5.
        app.Answer = DialogResult.No
        app.Click(app.Form.RegVoltCombo)
        app.Ui(Sub() app.Form.RegVoltCombo.SelectedIndex = 5)
        app.Invoke("RegVoltCombo_SelectionChangeCommitted", app.Form.RegVoltCombo, EventArgs.Empty)
        Assert.Equal("P8:1:5", app.Status("P8"))
        Assert.Equal("5", app.Ui(Function() app.Form.RegVoltCombo.Text))
    End Sub

    <Fact>
    Public Sub RenamedOutputIsSaved()
        ' Clicking the label makes it editable. Enter (character 13) ends the edit, locks the
        ' label again and saves the name as out1name.
        app.Click(app.Form.Out1Label)
        Assert.False(app.Ui(Function() app.Form.Out1Label.ReadOnly))
        app.Ui(Sub() app.Form.Out1Label.Text = "Camera")
        app.Invoke("Out1Label_KeyPress", app.Form.Out1Label, New KeyPressEventArgs(Chr(13)))
        Assert.True(app.Ui(Function() app.Form.Out1Label.ReadOnly))
        Assert.Equal("Camera", GetSetting("Pegasus", "UPBv2", "out1name", ""))
    End Sub

    <Fact>
    Public Sub ShutdownTimerSwitchesTheChosenOutputsOff()
        app.Connect()
        ' Outputs 1 and 2 are turned on and only output 1 is chosen, so the expected end state
        ' keeps output 2 on.
        app.Status("P1:1")
        app.Status("P2:1")
        app.Ui(Sub() app.Form.ShutTimerButton.PerformClick())
        Dim timer As UPB.Form_Timer = app.Ui(Function() UPB.My.MyProject.Forms.Form_Timer)
        app.Ui(Sub() timer.Out1Check.Checked = True)
        ' A time already passed at Start means the next day.
        app.Ui(Sub() timer.SetTime.Value = Date.Now.AddSeconds(-2))
        ' After 2.5 seconds the button still offers Cancel Timer, which shows the past time was
        ' not fired.
        app.Click(timer.TimerButton)
        Thread.Sleep(2500)
        Assert.Equal("Cancel Timer", app.Ui(Function() timer.TimerButton.Text))
        app.Click(timer.TimerButton)
        ' Restarted two seconds ahead, the timer shows the clock box while it waits.
        app.Ui(Sub() timer.SetTime.Value = Date.Now.AddSeconds(2))
        app.Click(timer.TimerButton)
        Assert.True(app.Ui(Function() app.Form.clockBox.Visible))
        ' A slow moment holds every tick back past the set second.
        app.Ui(Sub() Thread.Sleep(3500))
        ' The timer must still fire after its held-back ticks: it switches output 1 off, hides the
        ' clock box and resets the button.
        app.WaitFor(Function() timer.TimerButton.Text = "Start Timer", 5, "the timer to fire")
        Assert.Equal("0100", app.PA(7))
        Assert.False(app.Ui(Function() app.Form.clockBox.Visible))
        ' Closed so the timer form does not stay open during later tests.
        app.Ui(Sub() timer.Close())
        Assert.False(app.Ui(Function() timer.Visible))
    End Sub
End Class
