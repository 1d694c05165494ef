<Collection("app")>
Public Class DewTests
    Private ReadOnly app As AppFixture

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        app.Disconnect()
    End Sub

    <Fact>
    Public Sub SlidersAndNumberBoxesSetTheHeaters()
        app.Connect()
        ' Setting Value raises the change handler at once, so the level is already on the device
        ' before PA is read.
        app.Ui(Sub() app.Form.DewTrackBar1.Value = 100)
        Assert.Equal("100", app.PA(9))
        Assert.Equal(100L, app.Ui(Function() app.Form.DewNum1.Value))
        app.Ui(Sub() app.Form.DewNum2.Value = 80)
        ' The assertion relies on this click, not on the new value, to send 80 to the device.
        app.Click(app.Form.DewNum2)
        Assert.Equal("80", app.PA(10))
        app.Ui(Sub() app.Form.DewNum3.Value = 60)
        app.Invoke("DewNum3_KeyPress", app.Form.DewNum3, New KeyPressEventArgs(Chr(13)))
        Assert.Equal("60", app.PA(11))
        app.Ui(Sub() app.Form.DewNum1.Value = 42)
        ' DewNum2_KeyPress gets DewNum1 as its sender; the assertion needs dew A to take 42 while
        ' dew B keeps 80, so the handler acts on its sender.
        app.Invoke("DewNum2_KeyPress", app.Form.DewNum1, New KeyPressEventArgs(Chr(13)))
        Assert.Equal({"42", "80"}, {app.PA(9), app.PA(10)})
    End Sub

    <Fact>
    Public Sub FullAndOffSetAllThreeUnlessAutoDewRuns()
        app.Connect()
        app.Click(app.Form.DewON)
        Assert.Equal({"255", "255", "255"}, {app.PA(9), app.PA(10), app.PA(11)})
        app.Click(app.Form.DewOFF)
        Assert.Equal({"0", "0", "0"}, {app.PA(9), app.PA(10), app.PA(11)})

        ' A visible AutoDewBox is taken to mean auto-dew is running, so DewON must refuse and
        ' leave dew A at the 0 set by DewOFF.
        app.Ui(Sub() app.Form.AutoDewBox.Visible = True)
        app.Click(app.Form.DewON)
        app.WaitForMessage("Cannot turn to full the Dew Heater Channels as auto-dew controls them")
        Assert.Equal("0", app.PA(9))
    End Sub

    <Fact>
    Public Sub AutoDewModeIsSetAndShownOnConnect()
        app.Connect()
        app.Ui(Sub() app.Form.AutoDewCombo.SelectedIndex = 5)
        app.Click(app.Form.AutoDewSet)
        Assert.Equal("5", app.PA(12))
        Assert.True(app.Ui(Function() app.Form.AutoDewBox.Visible))
        Assert.Equal({Color.SkyBlue, Color.SkyBlue, Color.White}, app.Ui(Function() {app.Form.DewALabel.ForeColor, app.Form.DewBLabel.ForeColor, app.Form.DewCLabel.ForeColor}))
        Assert.Equal({False, False, True}, app.Ui(Function() {app.Form.DewTrackBar1.Enabled, app.Form.DewTrackBar2.Enabled, app.Form.DewTrackBar3.Enabled}))

        ' Mode 3 is written through CommandString, bypassing the combo, so after Reconnect the
        ' combo and labels can only come from what the form reads on connect.
        app.Status("PD:3")
        app.Reconnect()
        Assert.Equal(3, app.Ui(Function() app.Form.AutoDewCombo.SelectedIndex))
        Assert.Equal({Color.White, Color.SkyBlue, Color.White}, app.Ui(Function() {app.Form.DewALabel.ForeColor, app.Form.DewBLabel.ForeColor, app.Form.DewCLabel.ForeColor}))
    End Sub

    <Fact>
    Public Sub AggressivenessChangesTheAutoDewPower()
        app.Connect("--humidity", "90")
        app.Status("PD:2")
        Dim before As Integer = CInt(app.PA(9))
        app.Ui(Sub() app.Form.DewAggrBar.Value = 2)
        app.Invoke("DewAggrBar_MouseUp", app.Form.DewAggrBar, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Dim after As Integer = CInt(app.PA(9))
        Assert.True(after > 0 AndAlso after < before, "dew A " & before & " -> " & after)
    End Sub

    <Fact>
    Public Sub RenamedHeaterIsSaved()
        app.Click(app.Form.DewBLabel)
        app.Ui(Sub() app.Form.DewBLabel.Text = "Guide")
        app.Invoke("DewBLabel_KeyPress", app.Form.DewBLabel, New KeyPressEventArgs(Chr(13)))
        Assert.Equal("Guide", GetSetting("Pegasus", "UPBv2", "dewBname", ""))
    End Sub
End Class
