''' <summary>
''' Checks how device status shows on the main form: readings and units, warnings, attached
''' peripherals and modules, chart growth, a focuser move, and the end of polling on disconnect.
''' After each change on the device, NextPoll is called, so the form has read at least one fresh
''' status before the asserts.
''' </summary>
<Collection("app")>
Public Class StatusTests
    Private ReadOnly app As AppFixture

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        app.Disconnect()
    End Sub

    <Fact>
    Public Sub ReadingsFollowTheDevice()
        app.Connect("--volts", "12.4", "--temp", "21.5", "--humidity", "60", "--firmware", "2.1")
        Assert.Equal("Firmware Version: 2.1", app.Ui(Function() app.Form.upb_firmware_label.Text))
        Assert.True(app.Ui(Function() app.Form.OnOffSwitch1.Enabled AndAlso app.Form.usbhubgroup.Enabled AndAlso Not app.Form.BTComboBox.Enabled))
        Assert.Equal("60%", app.Ui(Function() app.Form.txtboxRH.Text))
        ' The dew point is shown rounded to one decimal place.
        Assert.Equal(Math.Round(CDbl(app.PA(6)), 1) & "°C", app.Ui(Function() app.Form.txtboxDP.Text))
        ' No output is on yet, so the total current reads 0A.
        Assert.Equal("0A", app.Ui(Function() app.Form.txtboxCurrent.Text))

        ' After output 3 is switched on and USB port 2 off, both the total current and output 3's
        ' own current must follow; the latter matches the fourth field of the PC reply.
        app.Status("P3:1")
        app.Status("U2:0")
        app.NextPoll()
        Assert.Equal(app.PA(2) & "A", app.Ui(Function() app.Form.txtboxCurrent.Text))
        Assert.Equal(app.Status("PC").Split(":"c)(3) & "A", app.Ui(Function() app.Form.curr3label.Text))
        Assert.Equal("ON", app.Ui(Function() app.Form.output3label.Text))
        Assert.Equal(UPB.LogInOnOffSwitch.Toggles.Toggled, app.Ui(Function() app.Form.OnOffSwitch3.Toggled))
        Assert.Equal(UPB.LogInOnOffSwitch.Toggles.NotToggled, app.Ui(Function() app.Form.USB2Switch.Toggled))
        ' Only the prefixes are fixed, because amp-hours and uptime keep growing.
        Assert.StartsWith("Amp-hour: 0.", app.Ui(Function() app.Form.label_aph.Text))
        Assert.StartsWith("Uptime:0d 00:00:", app.Ui(Function() app.Form.uptimeLabel.Text))
        Assert.True(app.Ui(Function() app.Form.progressPower.Value) > 0)
    End Sub

    <Fact>
    Public Sub FahrenheitAfterTheUnitsChange()
        app.Connect("--temp", "25")
        ' Index 1 selects imperial units, stored as the imperial setting. After the next poll,
        ' 25°C shows as 25 × 9 / 5 + 32 = 77°F.
        app.Ui(Sub() app.Form.ComboboxUnits.SelectedIndex = 1)
        app.NextPoll()
        Assert.Equal("77°F", app.Ui(Function() app.Form.txtboxTemp.Text))
        Assert.Equal("1", GetSetting("Pegasus", "UPBv2", "imperial", ""))
        app.Ui(Sub() app.Form.ComboboxUnits.SelectedIndex = 0)
        app.NextPoll()
        Assert.Equal("25°C", app.Ui(Function() app.Form.txtboxTemp.Text))
    End Sub

    <Fact>
    Public Sub ChartsGrowAPointEachPass()
        app.Connect()
        ' Each chart must gain at least one point per poll. More points are allowed, because the
        ' loop also polls on its own.
        Dim before As Integer = app.Ui(Function() app.Form.ChartTemp.Series(1).Points.Count)
        app.NextPoll()
        app.NextPoll()
        Assert.True(app.Ui(Function() app.Form.ChartTemp.Series(1).Points.Count) >= before + 2)
        Assert.True(app.Ui(Function() app.Form.ChartRH.Series(0).Points.Count) >= before + 2)
        Assert.True(app.Ui(Function() app.Form.ChartCurr.Series(0).Points.Count) >= before + 2)
    End Sub

    <Fact>
    Public Sub WarningsShowAndAreLogged()
        ' The warnings are logged whichever tab is showing.
        app.Ui(Sub() app.Form.LogInTabControl1.SelectedTab = app.Form.log)
        ' 10.5V, 92% humidity and an overcurrent on output 2 each raise a warning box and a log
        ' line, and output 2's label reads OVERCURRENT.
        app.Connect("--volts", "10.5", "--humidity", "92", "--overcurrent", "2")
        app.NextPoll()
        Dim log As String = app.Ui(Function() app.Form.LogBox.Text)
        ' The power tab is selected again because the warning boxes are checked for visibility,
        ' and a control on a hidden tab page reports itself as not visible.
        app.Ui(Sub() app.Form.LogInTabControl1.SelectedTab = app.Form.power)
        Assert.True(app.Ui(Function() app.Form.voltBox.Visible AndAlso app.Form.HumBox.Visible AndAlso app.Form.WarnBox.Visible))
        Assert.Contains("Low input voltage: 10.5V", log)
        Assert.Contains("High humidity: 92%", log)
        Assert.Contains("Overcurrent on Output 2", log)
        Assert.Equal("OVERCURRENT", app.Ui(Function() app.Form.output2label.Text))
    End Sub

    <Fact>
    Public Sub NoWarningsOnAHealthySupply()
        app.Connect()
        ' With the default readings, none of the three warning boxes shows.
        Assert.False(app.Ui(Function() app.Form.voltBox.Visible OrElse app.Form.HumBox.Visible OrElse app.Form.WarnBox.Visible))
    End Sub

    <Fact>
    Public Sub PeripheralsAndModulesLightUpWhenAttached()
        app.Connect("--hand-controller", "--xs", "--xp")
        app.NextPoll()
        Assert.Equal("Sensor detected", app.Ui(Function() app.Form.PerInfoLabel.Text))
        Assert.Equal("Hand Controller detected", app.Ui(Function() app.Form.MHClabel.Text))
        Assert.True(app.Ui(Function() app.Form.xs_groupbox.Enabled AndAlso app.Form.xp_groupbox.Enabled))
        Assert.Equal(Color.LimeGreen, app.Ui(Function() app.Form.xs_groupbox.TextColour))
        Assert.Equal("0A", app.Ui(Function() app.Form.xp_curr_meter.Text))

        ' Connecting again with --no-sensor and without the other options must clear every
        ' detection and disable and grey out both module boxes.
        app.Connect("--no-sensor")
        app.NextPoll()
        Assert.Equal("Sensor not detected", app.Ui(Function() app.Form.PerInfoLabel.Text))
        Assert.Equal("Hand Controller not detected", app.Ui(Function() app.Form.MHClabel.Text))
        Assert.False(app.Ui(Function() app.Form.xs_groupbox.Enabled OrElse app.Form.xp_groupbox.Enabled))
        Assert.Equal(Color.DimGray, app.Ui(Function() app.Form.xp_groupbox.TextColour))
    End Sub

    <Fact>
    Public Sub FocuserMoveRunsAndEndsIdle()
        app.Connect()
        ' SM:300 is an absolute move: RUNNING must show first, then IDLE at 300.
        app.Status("SM:300")
        app.WaitFor(Function() app.Form.motor_run_label.Text = "RUNNING", 20, "RUNNING")
        app.WaitFor(Function() app.Form.focus_pos_label.Text = "300" AndAlso app.Form.motor_run_label.Text = "IDLE", 60, "the move to end")
    End Sub

    <Fact>
    Public Sub DisconnectStopsTheLoop()
        app.Connect()
        ' The connect button disconnects while connected. Once the poll worker stops, the voltage
        ' chart must gain no points over 2.5 seconds.
        app.Click(app.Form.ConnectButton)
        app.WaitFor(Function() Not app.Form.PollWorker.IsBusy, 20, "the loop to stop")
        Dim points As Integer = app.Ui(Function() app.Form.ChartVolt.Series(0).Points.Count)
        Threading.Thread.Sleep(2500)
        Assert.Equal(points, app.Ui(Function() app.Form.ChartVolt.Series(0).Points.Count))
    End Sub
End Class
