''' <summary>
''' Drives the main window through its menus, toolbar buttons and LED switch, then checks the
''' visible tabs, the saved settings, the window state and the commands sent to the device. Every
''' test shares one fixture through the xUnit collection. Settings are read back with GetSetting to
''' confirm what the window kept.
''' </summary>
<Collection("app")>
Public Class ViewTests
    Private ReadOnly app As AppFixture

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        ' Disconnecting here stops a connection left by an earlier test in the shared fixture from
        ' carrying into this one.
        app.Disconnect()
    End Sub

    Private Function TabNames() As String()
        ' Tab pages come back in display order, so tests can check which tabs exist and also where
        ' a re-shown tab lands.
        Return app.Ui(Function() app.Form.LogInTabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).ToArray())
    End Function

    <Fact>
    Public Sub TabsAreHiddenShownRememberedAndReset()
        app.Ui(Sub() app.Form.USBToolStripMenuItem.PerformClick())
        app.Ui(Sub() app.Form.EnvGraphsToolStripMenuItem.PerformClick())
        Assert.Equal({"power", "focus", "pgraph", "config", "ext1", "ext2", "log"}, TabNames())
        ' The saved string has one character per tab in the reset order, and 1 means shown. Hiding
        ' usb (second) and egraph (fifth) gives 101101111.
        Assert.Equal("101101111", GetSetting("Pegasus", "UPBv2", "tab_status", ""))
        app.Ui(Sub() app.Form.USBToolStripMenuItem.PerformClick())
        ' Showing usb again puts it back at index 1, its place in the reset order, not at the end.
        Assert.Equal("usb", TabNames()(1))
        Assert.Equal("111101111", GetSetting("Pegasus", "UPBv2", "tab_status", ""))
        app.Ui(Sub() app.Form.ResetTabsToolStripMenuItem.PerformClick())
        Assert.Equal({"power", "usb", "focus", "pgraph", "egraph", "config", "ext1", "ext2", "log"}, TabNames())
        ' Reset removes the tab_status setting, so the lookup returns its supplied default.
        Assert.Equal("", GetSetting("Pegasus", "UPBv2", "tab_status", ""))
    End Sub

    <Fact>
    Public Sub AboutChangelogTopMostAndOpacity()
        app.Ui(Sub() app.Form.AboutToolStripMenuItem.PerformClick())
        ' The expected text is built from the same assembly's version, so it follows any version
        ' bump.
        app.WaitForMessage("Software version " & GetType(UPB.Form1).Assembly.GetName().Version.ToString())
        app.Click(app.Form.LogInButton1)
        app.WaitForMessage("Changelog Does Not Exist")
        app.Ui(Sub() app.Form.ToolStripButton6.PerformClick())
        ' ToolStripButton6 toggles TopMost, so a second click must turn it off again.
        Assert.True(app.Ui(Function() app.Form.TopMost))
        app.Ui(Sub() app.Form.ToolStripButton6.PerformClick())
        Assert.False(app.Ui(Function() app.Form.TopMost))
        app.Ui(Sub() app.Form.ToolStripButton5.PerformClick())
        ' ToolStripButton5 toggles opacity between 0.7 and 1.0. The comparison uses two decimal
        ' places because Opacity is a Double.
        Assert.Equal(0.7, app.Ui(Function() app.Form.Opacity), 2)
        app.Ui(Sub() app.Form.ToolStripButton5.PerformClick())
        Assert.Equal(1.0, app.Ui(Function() app.Form.Opacity), 2)
    End Sub

    <Fact>
    Public Sub LedSwitchIsSentRememberedAndRefusedOnRevC()
        app.Connect()
        ' On a fresh connection the switch starts toggled. Clicking it sends PL:0 and saves 0
        ' under led.
        Assert.Equal(UPB.LogInOnOffSwitch.Toggles.Toggled, app.Ui(Function() app.Form.LedOnOffSwitch1.Toggled))
        app.Click(app.Form.LedOnOffSwitch1)
        Assert.Equal("PL:0", app.Status("PL"))
        Assert.Equal("0", GetSetting("Pegasus", "UPBv2", "led", ""))
        ' The device's state is set back to PL:1 before reconnecting. The test then expects PL:0
        ' again, which shows that the saved led setting, not the device, decides the state.
        app.Status("PL:1")
        app.Reconnect()
        Assert.Equal("PL:0", app.Status("PL"))
        Assert.Equal(UPB.LogInOnOffSwitch.Toggles.NotToggled, app.Ui(Function() app.Form.LedOnOffSwitch1.Toggled))
        DeleteSetting("Pegasus", "UPBv2", "led")

        ' Relabelling the model as revC is enough to make the switch refuse. The click only shows
        ' a message and leaves both the switch and PL unchanged.
        app.Ui(Sub() app.Form.upb_model_label.Text = "Model: UPBv2 revC")
        app.Click(app.Form.LedOnOffSwitch1)
        app.WaitForMessage("not supported")
        Assert.Equal(UPB.LogInOnOffSwitch.Toggles.Toggled, app.Ui(Function() app.Form.LedOnOffSwitch1.Toggled))
        Assert.Equal("PL:0", app.Status("PL"))
    End Sub

    <Fact>
    Public Sub RebootAndPeripheralResetAfterConfirmation()
        app.Connect()
        app.Status("P1:1")
        Threading.Thread.Sleep(2500)
        app.Click(app.Form.ResetBtn)
        Assert.Equal("0000", app.PA(7))
        Assert.InRange(CDbl(app.Status("PS").Split(":"c)(4)), 0, 2000)
        ' Debug mode is needed so the device's reply to PI is captured, prefixed with <--, for
        ' DebugReply.
        app.Debug(True)
        app.Click(app.Form.i2cResetBtn)
        Assert.Equal("<-- PI:1", app.DebugReply("PI"))
    End Sub
End Class
