''' <summary>
''' Checks the main form as it starts: its tabs and the disconnected status bar, the readings shown
''' after a connection, and that names saved as settings appear on a newly built form. Unlike the
''' other test classes, the constructor does not disconnect.
''' </summary>
<Collection("app")>
Public Class StartTests
    Private ReadOnly app As AppFixture

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
    End Sub

    <Fact>
    Public Sub MainWindowLoadsWithItsTabs()
        Assert.True(app.Ui(Function() app.Form.Visible))
        Assert.Equal("Not connected", app.Ui(Function() app.Form.StatusBar1.Text))
        Dim tabs As String() = app.Ui(Function() app.Form.LogInTabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).ToArray())
        Assert.Equal({"power", "usb", "focus", "pgraph", "egraph", "config", "ext1", "ext2", "log"}, tabs)
    End Sub

    <Fact>
    Public Sub ConnectShowsTheDeviceReadings()
        ' The options passed to Connect set the readings the device reports, and each reading is
        ' shown with its unit.
        app.Connect("--volts", "12.4", "--temp", "21.5")
        Assert.Equal("12.4V", app.Ui(Function() app.Form.txtboxVoltage.Text))
        Assert.Equal("21.5°C", app.Ui(Function() app.Form.txtboxTemp.Text))
        Assert.Equal("Disconnect", app.Ui(Function() app.Form.ConnectButton.Text))
        app.Disconnect()
        Assert.Equal("Not connected", app.Ui(Function() app.Form.StatusBar1.Text))
    End Sub

    <Fact>
    Public Sub RenamedOutputAndDewHeaterAreShownAfterAStart()
        ' Setting autoconnect to 0 keeps the new form from connecting on start. The form is built,
        ' shown and disposed inside one call, so its labels come only from the saved settings,
        ' while output 2 keeps its default text.
        SaveSetting("Pegasus", "UPBv2", "autoconnect", "0")
        SaveSetting("Pegasus", "UPBv2", "out1name", "Scope")
        SaveSetting("Pegasus", "UPBv2", "dewAname", "Main")
        Dim names() As String = app.Ui(Function()
                                           Using started As New UPB.Form1()
                                               started.Show()
                                               Return {started.Out1Label.Text, started.DewALabel.Text, started.Out2Label.Text}
                                           End Using
                                       End Function)
        Assert.Equal({"Scope", "Main", "Output 2"}, names)
    End Sub
End Class
