''' <summary>
''' Exercises windows and processes beyond the main form: an update check against a local HTTP
''' proxy, the profile launcher, a second profile run as its own process, and the firmware upgrade
''' window. Tests share one fixture through the xUnit collection, and each test starts disconnected.
''' Where a test changes process-wide or lasting state, such as the default web proxy, saved
''' settings or spawned processes, a Finally block puts it back so later tests in the collection are
''' unaffected.
''' </summary>
<Collection("app")>
Public Class WindowTests
    Private ReadOnly app As AppFixture

    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        app.Disconnect()
    End Sub

    ''' <summary>
    ''' Answers every web request through the default proxy with the release text, so the update
    ''' check runs without the network.
    ''' </summary>
    Private Function ServeRelease(ByVal release As String) As TcpListener
        ' Port 0 lets the OS choose a free port, which is read back from LocalEndpoint when the
        ' proxy is set.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim serve As New Thread(Sub()
                                    Try
                                        Do
                                            Using client As TcpClient = listener.AcceptTcpClient()
                                                Dim stream As NetworkStream = client.GetStream()
                                                Dim reader As New StreamReader(stream)
                                                ' Reads and discards the request up to the blank
                                                ' line that ends its headers. The target URL is
                                                ' ignored, so every request gets the same body.
                                                While reader.ReadLine() <> ""
                                                End While
                                                ' The string length equals the byte count only
                                                ' because the body is ASCII. HTTP/1.0 with
                                                ' Connection: close lets the client read until the
                                                ' socket closes.
                                                Dim reply() As Byte = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & release.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & release)
                                                stream.Write(reply, 0, reply.Length)
                                            End Using
                                        Loop
                                    Catch
                                    End Try
                                End Sub)
        ' As a background thread it cannot keep the test process alive. Stopping the listener
        ' makes AcceptTcpClient throw, which the empty Catch turns into a quiet exit.
        serve.IsBackground = True
        serve.Start()
        ' Replacing the process-wide default proxy sends the app's web requests that use the
        ' default proxy to this listener.
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(listener.LocalEndpoint, IPEndPoint).Port)
        Return listener
    End Function

    <Fact>
    Public Sub UpdateCheckTellsOfANewReleaseOrTheLatest()
        Dim version As String = GetType(UPB.Form1).Assembly.GetName().Version.ToString()
        ' A release above the running version, so the first check must announce an update.
        Dim server As TcpListener = ServeRelease("9.9.9.9")
        Try
            app.Ui(Sub() app.Form.CheckForUpdatesToolStripMenuItem.PerformClick())
            app.WaitForMessage("A new version is available ->9.9.9.9")
            UPB.Form1.t_update()
            app.WaitFor(Function() Application.OpenForms.OfType(Of UPB.UpdateForm).Any(Function(f) f.Visible), 20, "the update window")
            Dim update As UPB.UpdateForm = app.Ui(Function() Application.OpenForms.OfType(Of UPB.UpdateForm).First())
            Assert.Contains("->9.9.9.9", update.TextBox1.Text)
            ' Close is invoked so it runs on the thread that owns the window.
            update.Invoke(New Action(AddressOf update.Close))
        Finally
            server.Stop()
        End Try
        ' Serving the app's own version makes the second check report that it is up to date.
        server = ServeRelease(version)
        Try
            app.Ui(Sub() app.Form.CheckForUpdatesToolStripMenuItem.PerformClick())
            app.WaitForMessage("You have the latest version")
        Finally
            server.Stop()
            ' Clearing the proxy keeps later requests in this process away from the stopped
            ' listener.
            WebRequest.DefaultWebProxy = Nothing
        End Try
    End Sub

    Private Shared Function ProcessesRunning(ByVal pattern As String) As Integer
        ' pgrep -f matches the full command line, so the profile argument is part of the match. It
        ' prints one process id per line.
        Using pgrep As Process = Process.Start(New ProcessStartInfo("pgrep", "-f """ & pattern & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim ids As String = pgrep.StandardOutput.ReadToEnd()
            pgrep.WaitForExit()
            ' Empty entries are dropped, so the trailing newline is not counted and no output
            ' gives 0.
            Return ids.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
        End Using
    End Function

    <Fact>
    Public Sub LaunchStartsAnotherProfile()
        app.Ui(Sub() app.Form.ToolStripButton1.PerformClick())
        Dim launcher As UPB.Form5 = app.Ui(Function() UPB.My.MyProject.Forms.Form5)
        ' Index 2 is expected to be the profile named fourth, the command line the test then looks
        ' for.
        app.Ui(Sub() launcher.ProfileCombo.SelectedIndex = 2)
        app.Click(launcher.LaunchButton)
        Try
            app.WaitFor(Function() ProcessesRunning("UPB.exe fourth") > 0, 20, "the fourth profile to start")
            Assert.False(app.Ui(Function() launcher.Visible))
            ' The pause gives any duplicate launch time to appear, so a count of exactly one shows
            ' a single click starts a single process.
            Thread.Sleep(3000)
            Assert.Equal(1, ProcessesRunning("UPB.exe fourth"))
        Finally
            ' pkill with the same pattern ends the launched profile even when an assertion failed.
            Process.Start("pkill", "-f ""UPB.exe fourth""").WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub SecondProfileHasItsOwnSettingsAndPort()
        app.StartDevice()
        ' The second profile reads its own settings section with the _2 suffix, here pointed at
        ' COM7 with autoconnect on.
        SaveSetting("Pegasus", "UPBv2_2", "serialport", "UPB2COM7 (COM7)")
        SaveSetting("Pegasus", "UPBv2_2", "autoconnect", "1")
        ' Runs the app's own assembly under mono with the argument second, as a separate process
        ' in the test's working directory.
        Dim second As Process = Process.Start(New ProcessStartInfo("mono", """" & GetType(UPB.Form1).Assembly.Location & """ second") With {.UseShellExecute = False, .WorkingDirectory = Environment.CurrentDirectory})
        Try
            Dim answer As String = Nothing
            Dim deadline As Date = Date.Now.AddSeconds(60)
            Do
                Try
                    ' The UDP query is retried. Each receive timeout or refused send raises
                    ' SocketException and loops until 60 s pass, and after that the exception is
                    ' rethrown and fails the test.
                    Using client As New UdpClient()
                        client.Client.ReceiveTimeout = 1000
                        client.Send(Encoding.ASCII.GetBytes("P#"), 2, New IPEndPoint(IPAddress.Loopback, 45002))
                        answer = Encoding.ASCII.GetString(client.Receive(New IPEndPoint(IPAddress.Any, 0)))
                    End Using
                Catch ex As SocketException
                    If Date.Now > deadline Then Throw
                End Try
            Loop While answer Is Nothing
            Assert.Equal("UPB2_OK", answer)
        Finally
            ' Waiting for exit makes sure the process has ended before its settings section is
            ' deleted.
            second.Kill()
            second.WaitForExit()
            DeleteSetting("Pegasus", "UPBv2_2")
        End Try
    End Sub

    <Fact>
    Public Sub FirmwareUpgradeFlashesThroughAvrdude()
        ' The device reports firmware 1.7, which the upgrade window must display.
        app.Connect("--firmware", "1.7")
        Dim hex As String = Path.Combine(Path.GetTempPath(), "upb-test.hex")
        ' A minimal one-line hex file is enough because flashing fails before its contents matter.
        File.WriteAllText(hex, ":00000001FF" & vbLf)
        app.Ui(Sub() app.Form.FirmwareUpgradeToolStripMenuItem.PerformClick())
        Dim upgrade As UPB.Form3 = app.Ui(Function() UPB.My.MyProject.Forms.Form3)
        Assert.Equal("Firmware Version: 1.7", app.Ui(Function() upgrade.FirmwareLabel.Text))
        app.Ui(Sub() upgrade.FileBox.Text = hex)
        app.Click(upgrade.UpgradeButton)
        ' Starting the upgrade leaves the main window disconnected.
        Assert.Equal("Not connected", app.Ui(Function() app.Form.StatusBar1.Text))
        ' The stand-in does not speak the bootloader's protocol, so avrdude gives up.
        app.WaitFor(Function() upgrade.OutcomeLabel.Text.StartsWith("Firmware upgrade failed"), 120, "avrdude to finish")
        Assert.Contains("avrdude", app.Ui(Function() upgrade.OutputBox.Text))
        ' The tool's output must show the connected port passed with -P, so the command line is
        ' built from the device's port.
        Assert.Contains("-P ""COM7""", app.Ui(Function() upgrade.OutputBox.Text))
        app.Ui(Sub() upgrade.Close())
    End Sub
End Class
