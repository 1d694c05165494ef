''' <summary>
''' Runs the program's main window the way My.Application does (the default instance of Form1, on
''' a UI thread of its own with a message loop), answers the modal boxes the handlers open, and
''' starts the power box stand-in on COM7 in the working directory.
''' </summary>
Public Class AppFixture
    Implements IDisposable

    Public Form As UPB.Form1
    Private ReadOnly uiThread As Thread
    Private device As Process

    ''' <summary>Texts of the message boxes answered so far.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button pressed on a Yes/No box.</summary>
    Public Answer As DialogResult = DialogResult.Yes
    ''' <summary>What an frmPrompt gets typed into it; Nothing presses Cancel.</summary>
    Public PromptAnswer As String

    Public Sub New()
        Try
            DeleteSetting("Pegasus")
        Catch
        End Try
        Dim shown As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        uiThread = New Thread(Sub()
                                  Try
                                      Form = UPB.My.MyProject.Forms.Form1
                                      AddHandler Form.Shown, Sub() shown.Set()
                                      Dim answering As New Windows.Forms.Timer With {.Interval = 100}
                                      AddHandler answering.Tick, AddressOf AnswerDialogs
                                      answering.Start()
                                      Application.Run(Form)
                                  Catch ex As Exception
                                      failure = ex
                                      shown.Set()
                                  End Try
                              End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        If Not shown.WaitOne(60000) Then Throw New TimeoutException("Form1 was not shown")
        If failure IsNot Nothing Then Throw New InvalidOperationException("Form1 did not start", failure)
    End Sub

    ''' <summary>Runs code on the UI thread and hands back its result.</summary>
    Public Function Ui(Of T)(ByVal work As Func(Of T)) As T
        Return CType(Form.Invoke(work), T)
    End Function

    Public Sub Ui(ByVal work As Action)
        Form.Invoke(work)
    End Sub

    ''' <summary>A user's click: the control's own OnClick, which raises Click.</summary>
    Public Sub Click(ByVal control As Control)
        Ui(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty}))
    End Sub

    ''' <summary>Calls one of the form's private handlers on the UI thread.</summary>
    Public Function Invoke(ByVal name As String, ParamArray args() As Object) As Object
        Dim handler As MethodInfo = GetType(UPB.Form1).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Return Ui(Function() handler.Invoke(Form, args))
    End Function

    Public Function Field(ByVal name As String) As Object
        Dim info As FieldInfo = GetType(UPB.Form1).GetField(name, BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public)
        Return info.GetValue(Form)
    End Function

    ''' <summary>Waits until the condition holds, checking it on the UI thread.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20, Optional ByVal what As String = "condition")
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        While Not Ui(condition)
            If Date.Now > deadline Then Throw New TimeoutException("Timed out waiting for " & what)
            Thread.Sleep(100)
        End While
    End Sub

    Public Function WaitForMessage(ByVal text As String, Optional ByVal seconds As Integer = 20) As String
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do
            SyncLock Messages
                Dim found As String = Messages.FirstOrDefault(Function(m) m.Contains(text))
                If found IsNot Nothing Then Return found
            End SyncLock
            If Date.Now > deadline Then Throw New TimeoutException("No message box saying " & text & "; seen: " & String.Join(" | ", Messages))
            Thread.Sleep(100)
        Loop
    End Function

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If open.IsDisposed OrElse Not open.Visible OrElse open.Tag Is "answered" Then Continue For
            If open.GetType().Name = "MessageBoxForm" Then
                open.Tag = "answered"
                Dim kind As Type = open.GetType()
                Dim text As String = CStr(kind.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(open))
                SyncLock Messages
                    Messages.Add(open.Text & ": " & text)
                End SyncLock
                Dim result As DialogResult = Answer
                If CType(kind.GetField("msgbox_buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(open), MessageBoxButtons) = MessageBoxButtons.OK Then result = DialogResult.OK
                open.BeginInvoke(New Action(Sub() open.DialogResult = result))
            ElseIf TypeOf open Is UPB.frmPrompt Then
                open.Tag = "answered"
                Dim prompt As UPB.frmPrompt = CType(open, UPB.frmPrompt)
                Dim typed As String = PromptAnswer
                open.BeginInvoke(New Action(Sub()
                                                If typed Is Nothing Then
                                                    prompt.DialogResult = DialogResult.Cancel
                                                Else
                                                    prompt.PromptBox.Text = typed
                                                    prompt.DialogResult = DialogResult.OK
                                                End If
                                            End Sub))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Starts the power box stand-in on COM7 with the given options and waits until it is
    ''' registered and answering.
    ''' </summary>
    Public Sub StartDevice(ParamArray options() As String)
        StopDevice()
        Dim script As String = Path.Combine(RepoRoot(), "stubs", "device.sh")
        Dim start As New ProcessStartInfo("bash", """" & script & """ COM7 " & String.Join(" ", options))
        start.UseShellExecute = False
        start.WorkingDirectory = Environment.CurrentDirectory
        device = Process.Start(start)
        Dim deadline As Date = Date.Now.AddSeconds(30)
        While Not File.Exists(Path.Combine(Environment.CurrentDirectory, "COM7"))
            If Date.Now > deadline Then Throw New TimeoutException("The device stand-in did not start")
            Thread.Sleep(100)
        End While
        Thread.Sleep(500)
    End Sub

    Public Sub StopDevice()
        If device IsNot Nothing AndAlso Not device.HasExited Then
            Process.Start("kill", "-TERM " & device.Id).WaitForExit()
            device.WaitForExit(10000)
        End If
        device = Nothing
        Dim deadline As Date = Date.Now.AddSeconds(10)
        While File.Exists(Path.Combine(Environment.CurrentDirectory, "COM7")) AndAlso Date.Now < deadline
            Thread.Sleep(100)
        End While
    End Sub

    ''' <summary>Starts the stand-in, connects through the Device combo and waits for a poll pass.</summary>
    Public Sub Connect(ParamArray options() As String)
        Disconnect()
        StartDevice(options)
        Ui(Sub()
               Form.BTComboBox.Items.Clear()
               Form.BTComboBox.Items.Add("UPB2COM7 (COM7)")
               Form.BTComboBox.SelectedIndex = 0
           End Sub)
        Click(Form.ConnectButton)
        WaitFor(Function() Form.StatusBar1.Text = "Connected" AndAlso Form.txtboxVoltage.Text <> "", 30, "the first poll pass")
    End Sub

    ''' <summary>Turns the debug tab's traffic log on or off from its menu item.</summary>
    Public Sub Debug(ByVal shown As Boolean)
        Ui(Sub() If Form.DebugStripMenu.Checked <> shown Then Form.DebugStripMenu.PerformClick())
    End Sub

    ''' <summary>The reply the debug traffic log shows for the last time a command was sent.</summary>
    Public Function DebugReply(ByVal command As String) As String
        Return Ui(Function()
                      Dim lines As List(Of String) = Form.lbConnections.Items.Cast(Of Object).Select(Function(i) CStr(i).Replace(vbCr, "")).ToList()
                      Return lines(lines.FindLastIndex(Function(l) l.StartsWith(command & "--> ")) + 1)
                  End Function)
    End Function

    ''' <summary>Disconnect and Connect again with the same device running.</summary>
    Public Sub Reconnect()
        Click(Form.ConnectButton)
        Dim worker As ComponentModel.BackgroundWorker = Form.PollWorker
        WaitFor(Function() Not worker.IsBusy, 30, "the poll loop to stop")
        Click(Form.ConnectButton)
        WaitFor(Function() Form.StatusBar1.Text = "Connected" AndAlso Form.txtboxVoltage.Text <> "", 30, "the first poll pass")
    End Sub

    Public Sub Disconnect()
        If CBool(Field("isConnected")) Then Click(Form.ConnectButton)
        Dim worker As ComponentModel.BackgroundWorker = Form.PollWorker
        WaitFor(Function() Not worker.IsBusy, 30, "the poll loop to stop")
        StopDevice()
        SyncLock Messages
            Messages.Clear()
        End SyncLock
        Answer = DialogResult.Yes
        Debug(False)
    End Sub

    ''' <summary>One status line of the device, through the program's own CommandString.</summary>
    Public Function Status(ByVal command As String) As String
        Return Ui(Function() Form.CommandString(command)).Replace(vbCr, "")
    End Function

    ''' <summary>Field n of the device's PA line (1 volts ... 7 outputs, 8 USB, 9-11 dew, 12 auto-dew).</summary>
    Public Function PA(ByVal index As Integer) As String
        Return Status("PA").Split(":"c)(index)
    End Function

    ''' <summary>Waits for the next pass of the live status loop.</summary>
    Public Sub NextPoll()
        Dim points As Integer = Ui(Function() Form.ChartVolt.Series(0).Points.Count)
        WaitFor(Function() Form.ChartVolt.Series(0).Points.Count > points, 20, "the next poll pass")
    End Sub

    Public Shared Function RepoRoot() As String
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(folder, "stubs", "device.sh"))
            folder = Path.GetDirectoryName(folder.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return folder
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Disconnect()
        Catch
        End Try
    End Sub

End Class

<CollectionDefinition("app")>
Public Class AppCollection
    Implements ICollectionFixture(Of AppFixture)
End Class
