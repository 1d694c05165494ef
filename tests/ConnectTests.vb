<Collection("app")>
Public Class ConnectTests
    Private ReadOnly app As AppFixture

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        app.Disconnect()
    End Sub

    <Fact>
    Public Sub DeviceComboListsThePluggedInBox()
        app.StartDevice()
        app.Click(app.Form.BTComboBox)
        Dim items As String() = app.Ui(Function() app.Form.BTComboBox.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray())
        Assert.Equal({"Auto Select", "UPB2COM7 (COM7)"}, items)
    End Sub

    <Fact>
    Public Sub AutoSelectFindsTheBoxAndDisconnectClosesThePort()
        app.StartDevice()
        app.Click(app.Form.BTComboBox)
        app.Ui(Sub() app.Form.BTComboBox.SelectedIndex = 0)
        Assert.Equal("Auto Select", app.Ui(Function() app.Form.BTComboBox.Text))
        app.Click(app.Form.ConnectButton)
        app.WaitFor(Function() app.Form.StatusBar1.Text = "Connected", 30, "Connected")
        Assert.True(app.Ui(Function() app.Form.SerialPort1.IsOpen))
        ' usbport is Shared, so it is read straight off the type without going to the UI thread.
        Assert.Equal("COM7", UPB.Form1.usbport)
        app.Click(app.Form.ConnectButton)
        ' Checked with no wait: Click runs OnClick through Invoke, so the port must already be
        ' closed when the handler returns.
        Assert.False(app.Ui(Function() app.Form.SerialPort1.IsOpen))
        Assert.Equal("Connect", app.Ui(Function() app.Form.ConnectButton.Text))
    End Sub

    <Fact>
    Public Sub ConnectWithoutADeviceSaysSo()
        app.Click(app.Form.BTComboBox)
        app.Ui(Sub() app.Form.BTComboBox.SelectedIndex = 0)
        Assert.Equal("Auto Select", app.Ui(Function() app.Form.BTComboBox.Text))
        app.Click(app.Form.ConnectButton)
        app.WaitForMessage("Can't detect a UPBv2 controller")
        Assert.False(app.Ui(Function() app.Form.SerialPort1.IsOpen))
    End Sub

    <Fact>
    Public Sub APortThatWillNotOpenIsReportedOnce()
        app.StartDevice()
        File.Delete(Path.Combine(Environment.CurrentDirectory, "COM7"))
        app.Click(app.Form.BTComboBox)
        app.Ui(Sub() app.Form.BTComboBox.SelectedIndex = 0)
        app.Click(app.Form.ConnectButton)
        app.WaitForMessage("UPBv2 - Cannot establish connection")
        Assert.False(app.Ui(Function() app.Form.SerialPort1.IsOpen))
    End Sub

    <Fact>
    Public Sub StoppingTheDeviceEndsInLostCommunication()
        app.Connect()
        app.StopDevice()
        app.WaitForMessage("Lost communication with device", 60)
        app.WaitFor(Function() app.Form.StatusBar1.Text = "Not connected", 20, "the disconnected state")
        Assert.False(app.Ui(Function() app.Form.OnOffSwitch1.Enabled))
        Assert.Equal("Connect", app.Ui(Function() app.Form.ConnectButton.Text))
    End Sub

    <Fact>
    Public Sub AutoConnectIsRemembered()
        app.Click(app.Form.AutoConnectSelect)
        Assert.Equal("1", GetSetting("Pegasus", "UPBv2", "autoconnect", ""))
        app.Click(app.Form.AutoConnectSelect)
        Assert.Equal("0", GetSetting("Pegasus", "UPBv2", "autoconnect", ""))
    End Sub
End Class
