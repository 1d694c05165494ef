''' <summary>
''' Checks the log tab: the event-log text produced for device commands, the debug tab with its
''' traffic counters and its export, and the chart exports to CSV and PNG, including the export that
''' runs when the form closes. Exports go to a folder under My Documents. Tests delete it first
''' wherever they must find the one new file or folder. Chart exports land in subfolders, and
''' NewestExport picks the one written most recently.
''' </summary>
<Collection("app")>
Public Class LogTests
    Private ReadOnly app As AppFixture
    Private ReadOnly exports As String = Path.Combine(FileIO.SpecialDirectories.MyDocuments, "Pegasus Astro")

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        app.Disconnect()
    End Sub

    <Fact>
    Public Sub EventLogDescribesEachCommand()
        ' The same button is clicked again at the end, after which the log box must be empty.
        app.Click(app.Form.LogInButton5)
        ' Thirteen commands go in, but only the first nine carry a value. The bare queries PD, P8,
        ' PA and SP add no line, which is why both counts must be nine.
        For Each command As String In {"P2:1", "P3:150", "U4:0", "P8:7", "P6:40", "SG:-30", "SM:900", "PZ:0", "PD:6", "PD", "P8", "PA", "SP"}
            app.Invoke("log_messages", command)
        Next
        ' Blank lines are dropped, and each line is compared with EndsWith because other text
        ' comes before the description on every line.
        Dim lines() As String = app.Ui(Function() app.Form.LogBox.Lines).Where(Function(l) l <> "").ToArray()
        Dim expected() As String = {"Port change:  P2->ON", "Port change:  P3->150", "USB change: U4->OFF", "Adjustable Port Voltage Select: ->7V",
                                    "Port change: Dew B->40", "Motor Move (steps) ->-30", "Motor Move Absolute Position ->900",
                                    "Global Enable/Disable 4x12V & Dew Heater Ports ->OFF", "Autodew set to: ->for DewA + DewC outputs"}
        Assert.Equal(expected.Length, lines.Length)
        For i As Integer = 0 To expected.Length - 1
            Assert.EndsWith(expected(i), lines(i))
        Next
        app.Click(app.Form.LogInButton5)
        Assert.Equal("", app.Ui(Function() app.Form.LogBox.Text))
    End Sub

    <Fact>
    Public Sub DebugTabShowsTheTrafficCountsAndExportsIt()
        app.Connect()
        ' Debug mode adds the dbg tab page, and turning it off at the end removes it again.
        app.Debug(True)
        Assert.Contains(app.Ui(Function() app.Form.dbg), app.Ui(Function() app.Form.LogInTabControl1.TabPages.Cast(Of TabPage).ToArray()))
        app.Click(app.Form.OnOffSwitch1)
        ' The switch click appears in the debug traffic as the reply <-- P1:1. The sent and
        ' received counts must match and exceed 10, and no send may have failed.
        Assert.Equal("<-- P1:1", app.DebugReply("P1:1"))
        Assert.Equal(app.Ui(Function() app.Form.tx_label.Text), app.Ui(Function() app.Form.rx_label.Text))
        Assert.True(CInt(app.Ui(Function() app.Form.tx_label.Text)) > 10)
        Assert.Equal("0", app.Ui(Function() app.Form.txfail_label.Text))

        ' A new profile: nothing has made the export folder yet.
        If Directory.Exists(exports) Then Directory.Delete(exports, True)
        ' The export has to create the folder itself and write exactly one debug file matching the
        ' pattern, and that file must contain the outgoing P1:1 line.
        app.Click(app.Form.LogInButton3)
        app.WaitForMessage("Debug output exported to:")
        Dim exported As String = Directory.GetFiles(exports, "UPBv2debug-*.txt").Single()
        Assert.Contains("P1:1--> ", File.ReadAllText(exported))

        ' LogInButton2 empties the connections list.
        app.Click(app.Form.LogInButton2)
        Assert.Equal(0, app.Ui(Function() app.Form.lbConnections.Items.Count))
        app.Debug(False)
        Assert.DoesNotContain(app.Ui(Function() app.Form.dbg), app.Ui(Function() app.Form.LogInTabControl1.TabPages.Cast(Of TabPage).ToArray()))
    End Sub

    Private Function NewestExport() As String
        ' Returns the most recently written subfolder of the chart export folder. Last throws if
        ' there is none.
        Return New DirectoryInfo(Path.Combine(exports, "UPBv2")).GetDirectories().OrderBy(Function(d) d.LastWriteTime).Last().FullName
    End Function

    <Fact>
    Public Sub ChartsExportToCsvAndPng()
        app.Connect("--volts", "12.2", "--humidity", "45")
        app.NextPoll()
        ' Any question box shown during the export is answered No.
        app.Answer = DialogResult.No
        app.Ui(Sub() app.Form.ExportLogButton.PerformButtonClick())
        app.WaitForMessage("Data exported to:")
        Dim folder As String = NewestExport()
        Dim volts() As String = File.ReadAllLines(Path.Combine(folder, "voltage.csv")).Where(Function(l) l <> "").ToArray()
        ' The charts keep the points of earlier connections; this one's are the last.
        Assert.All(volts.Skip(volts.Length - 2), Sub(l) Assert.EndsWith(";12.2", l))
        Assert.EndsWith(";45", File.ReadAllLines(Path.Combine(folder, "humidity.csv")).Last(Function(l) l <> ""))
        For Each chart As String In {"voltage", "current", "temperature", "humidity"}
            Dim png() As Byte = File.ReadAllBytes(Path.Combine(folder, chart & ".png"))
            ' The first four bytes of each image must be the start of the PNG file signature.
            Assert.Equal({&H89, &H50, &H4E, &H47}, png.Take(4).Select(Function(b) CInt(b)).ToArray())
        Next
    End Sub

    <Fact>
    Public Sub ClosingExportsChartsAndSavesTheWindowWhenSet()
        app.Connect()
        app.NextPoll()
        app.Disconnect()
        ' Turning on export-on-exit is stored as the exportgraphs setting; the Finally block turns
        ' it back off.
        app.Ui(Sub() app.Form.ExportGraphsOnExitToolStripMenuItem.PerformClick())
        Assert.Equal("True", GetSetting("Pegasus", "UPBv2", "exportgraphs", ""))
        ' The old chart exports are deleted, so the check below can pass only on a folder written
        ' by the close.
        If Directory.Exists(Path.Combine(exports, "UPBv2")) Then Directory.Delete(Path.Combine(exports, "UPBv2"), True)
        Try
            ' The closing handler is called directly instead of closing the form, so the shared
            ' form stays alive. Afterwards Timer2 is stopped, the menu item is toggled back and
            ' the private form_close field is reset to False, because later tests in the
            ' collection keep using the same form.
            app.Invoke("Form1_FormClosing", app.Form, New FormClosingEventArgs(CloseReason.UserClosing, False))
        Finally
            app.Ui(Sub()
                       app.Form.Timer2.Stop()
                       app.Form.ExportGraphsOnExitToolStripMenuItem.PerformClick()
                   End Sub)
            GetType(UPB.Form1).GetField("form_close", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(app.Form, False)
        End Try
        Assert.True(File.Exists(Path.Combine(NewestExport(), "voltage.csv")))
        ' Closing must export without showing any message, and it must store the window position
        ' as loc_x.
        Assert.Empty(app.Messages)
        Assert.Equal(CStr(app.Ui(Function() app.Form.Location.X)), GetSetting("Pegasus", "UPBv2", "loc_x", ""))
    End Sub
End Class
