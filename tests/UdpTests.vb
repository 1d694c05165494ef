''' <summary>
''' Checks the UDP interface that the application answers while connected. Ask sends one ASCII
''' request to port 45000 on the loopback address and returns the single reply. The tests compare
''' those replies with the device's own status and with the form.
''' </summary>
<Collection("app")>
Public Class UdpTests
    Private ReadOnly app As AppFixture

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        app.Disconnect()
    End Sub

    Private Shared Function Ask(ByVal request As String, Optional ByVal port As Integer = 45000) As String
        Using client As New UdpClient()
            ' The five-second receive timeout makes a missing reply fail with a socket exception
            ' instead of hanging the run.
            client.Client.ReceiveTimeout = 5000
            Dim data() As Byte = Encoding.ASCII.GetBytes(request)
            client.Send(data, data.Length, New IPEndPoint(IPAddress.Loopback, port))
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Return Encoding.ASCII.GetString(client.Receive(from))
        End Using
    End Function

    <Fact>
    Public Sub ReadingsAreServed()
        app.Connect("--temp", "18.5", "--humidity", "40")
        app.NextPoll()
        Assert.Equal("UPB2_OK", Ask("P#"))
        ' Readings that vary are checked against the device's own status instead of fixed values,
        ' as for the PA and PC replies and the dew point. ES joins temperature, humidity and dew
        ' point with colons.
        Assert.Equal("PA:" & app.Status("PA").Substring(5), Ask("PA"))
        Assert.Equal("18.5", Ask("ST"))
        Assert.Equal("40", Ask("RH"))
        Dim dp As String = app.PA(6)
        Assert.Equal(dp, Ask("DP"))
        Assert.Equal("ES:18.5:40:" & dp, Ask("ES"))
        Assert.Equal("PC:" & app.Status("PC").Substring(3), Ask("PC"))
        Assert.Equal("PO:0000000", Ask("PO"))
        Assert.StartsWith("PS:", Ask("PS"))
        Assert.Equal("PI:0000:111111:0:0:0:0", Ask("PI"))
        Assert.Equal("1", Ask("S#"))
        ' An unknown request gets ERR.
        Assert.Equal("ERR", Ask("XX"))
    End Sub

    <Fact>
    Public Sub SwitchesAndHeatersAreSetFromRequests()
        app.Connect()
        ' Set requests echo back and change both the device and the form. In the PA reply, output
        ' 3 on gives 0010 in field 7, USB port 5 off gives 111101 in field 8, the heater value 90
        ' appears in field 10 and auto dew 4 in field 12.
        Assert.Equal("P3:1", Ask("P3:1"))
        Assert.Equal("U5:0", Ask("U5:0"))
        Assert.Equal("P6:90", Ask("P6:90"))
        Assert.Equal("PD:4", Ask("PD:4"))
        Dim pa() As String = app.Status("PA").Split(":"c)
        Assert.Equal({"0010", "111101", "90", "4"}, {pa(7), pa(8), pa(10), pa(12)})
        Assert.Equal(UPB.LogInOnOffSwitch.Toggles.Toggled, app.Ui(Function() app.Form.OnOffSwitch3.Toggled))
        Assert.Equal(90, app.Ui(Function() app.Form.DewTrackBar2.Value))
        Assert.Equal(4, app.Ui(Function() app.Form.AutoDewCombo.SelectedIndex))
        Assert.Equal("PD:1", Ask("PD"))
    End Sub

    <Fact>
    Public Sub FocuserIsDrivenFromRequests()
        app.Connect("--xs")
        ' Focuser requests answer OK, and SI and SH both report 1 while the move runs.
        Assert.Equal("OK", Ask("SM:3000"))
        app.WaitFor(Function() app.Form.motor_run_label.Text = "RUNNING", 20, "RUNNING")
        Assert.Equal("1", Ask("SI"))
        Assert.Equal("1", Ask("SH"))
        app.NextPoll()
        ' After a poll, the position served over UDP matches the form's label.
        Assert.Equal(app.Ui(Function() app.Form.focus_pos_label.Text), Ask("SP"))
        Assert.Equal("0", Ask("SI"))
        ' XS:3#40 moves the external stepper to 40. Once it arrives, XS:2 reports 40 and XS:1
        ' reports 0.
        Assert.Equal("OK", Ask("XS:3#40"))
        app.WaitFor(Function() app.Form.xs_focus_pos_label.Text.Trim() = "40", 30, "the XS move")
        Assert.Equal("40", Ask("XS:2"))
        Assert.Equal("0", Ask("XS:1"))
        Assert.Equal("OK", Ask("XS:3#900"))
        Assert.Equal("1", Ask("XS:6"))
        Assert.Equal("XS:200#0", app.Status("XS:1"))
    End Sub
End Class
