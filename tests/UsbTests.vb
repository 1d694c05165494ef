''' <summary>
''' Tests the USB hub controls: single port switches, all off, all on and the power cycle, the
''' power-on state stored in the device, and renaming a data port. Port states are compared as
''' six-digit strings, one digit per port with port 1 leftmost.
''' </summary>
<Collection("app")>
Public Class UsbTests
    Private ReadOnly app As AppFixture

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        app.Disconnect()
    End Sub

    <Fact>
    Public Sub PortSwitchTurnsAPortOff()
        app.Connect()
        ' All ports start on, so switching port 3 off gives 110111.
        app.Click(app.Form.USB3Switch)
        Assert.Equal("110111", app.PA(8))
    End Sub

    <Fact>
    Public Sub AllOffOnAndCycle()
        app.Connect()
        app.Click(app.Form.USBHubOff)
        Assert.Equal("000000", app.PA(8))
        Assert.Equal(UPB.LogInOnOffSwitch.Toggles.NotToggled, app.Ui(Function() app.Form.USB6Switch.Toggled))
        app.Click(app.Form.USBHubOn)
        Assert.Equal("111111", app.PA(8))
        ' The log is cleared so the order check sees only the cycle's lines: port 6 going off must
        ' be logged before port 1 comes back on.
        app.Ui(Sub() app.Form.LogBox.Clear())
        app.Click(app.Form.USBHubCycle)
        Assert.Equal("111111", app.PA(8))
        Dim log As String = app.Ui(Function() app.Form.LogBox.Text)
        Assert.True(log.IndexOf("USB change: U6->OFF") < log.IndexOf("USB change: U1->ON"), log)
    End Sub

    <Fact>
    Public Sub PowerOnStateIsStoredAndShownOnConnect()
        app.Connect()
        ' The device starts with every port on at power-on, so the clicks clear ports 1 and 3.
        app.Click(app.Form.usb1)
        app.Click(app.Form.usb3)
        ' Storing sends US:010111, and after reconnecting the first four USB check boxes show that
        ' state.
        app.Click(app.Form.LogInButton6)
        app.WaitForMessage("USB Hub startup config stored in EEPROM")
        Assert.Equal("US:010111", app.Status("US"))
        app.Reconnect()
        Assert.Equal({False, True, False, True}, app.Ui(Function() {app.Form.usb1.Checked, app.Form.usb2.Checked, app.Form.usb3.Checked, app.Form.usb4.Checked}))
    End Sub

    <Fact>
    Public Sub RenamedDataPortIsSaved()
        app.Click(app.Form.Data4Txt)
        app.Ui(Sub() app.Form.Data4Txt.Text = "Mount")
        ' Enter ends the edit, locks the field and saves the name as data4name.
        app.Invoke("Data4Txt_KeyPress", app.Form.Data4Txt, New KeyPressEventArgs(Chr(13)))
        Assert.True(app.Ui(Function() app.Form.Data4Txt.ReadOnly))
        Assert.Equal("Mount", GetSetting("Pegasus", "UPBv2", "data4name", ""))
    End Sub
End Class
