' Manages the device connection and the form's startup. Form1_Load picks a profile name and UDP
' port from the command-line argument, then uses that profile as the registry section for
' GetSetting to restore tabs, labels, motor step sizes, window position and options, and it may
' auto-connect. connect_to_powerbox opens SerialPort1 on usbport and then starts PollWorker and a
' background thread running serverThread. If the open fails, it finds the port through WMI and
' retries once. disconnect undoes this: it clears isConnected, resets every control to its idle
' look, closes the port and asks PollWorker to stop.
Imports System.Threading
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports System.Threading.Thread
Imports System.Globalization
Imports System.Math
Imports System.Net.Mail
Imports System.Management

Partial Public Class Form1
    Inherits Form

    Sub disconnect()

        ' The shared isConnected flag is also set by connect_to_powerbox and Form1_Disposed. Here
        ' it is cleared before any control is touched or the port is closed.
        isConnected = False

        StatusBar1.Text = "Not connected"
        StatusBar1.RectangleColor = Color.Red
        StatusBar1.Update()
        MotorGroupBox.Enabled = False
        motor_slew_btn.Enabled = False
        FilterMenu.Enabled = False

        OnOffSwitch1.Enabled = False
        OnOffSwitch2.Enabled = False
        OnOffSwitch3.Enabled = False
        OnOffSwitch4.Enabled = False
        VregSwitch.Enabled = False
        ' The switches are forced to NotToggled so that, after a disconnect, the display shows
        ' every output as off whatever state it had before.
        OnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        OnOffSwitch2.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        OnOffSwitch3.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        OnOffSwitch4.Toggled = LogInOnOffSwitch.Toggles.NotToggled

        output1label.Text = "Idle"
        output2label.Text = "Idle"
        output3label.Text = "Idle"
        output4label.Text = "Idle"

        output1icon.Image = My.Resources.Resources.disconnected_icon_241
        output2icon.Image = My.Resources.Resources.disconnected_icon_241
        output3icon.Image = My.Resources.Resources.disconnected_icon_241
        output4icon.Image = My.Resources.Resources.disconnected_icon_241


        curr1label.Text = "-"
        curr2label.Text = "-"
        curr3label.Text = "-"
        curr4label.Text = "-"

        RegVoltCombo.Enabled = False
        usbhubgroup.Enabled = False
        AutoDewBox.Visible = False
        AutoDewSet.Enabled = False
        ' The auto-dew combo goes back to its first entry so the next connection starts from that
        ' choice.
        AutoDewCombo.SelectedIndex = 0


        DewTrackBar1.Enabled = False
        DewTrackBar2.Enabled = False
        DewTrackBar3.Enabled = False
        DewOFF.Enabled = False
        DewON.Enabled = False

        DewNum1.Enabled = False
        DewNum2.Enabled = False
        DewNum3.Enabled = False

        DewALabel.ForeColor = Color.White
        DewBLabel.ForeColor = Color.White
        AutoDewCombo.Enabled = False

        LedOnOffSwitch1.Enabled = False
        PowerGlobalStrip.Enabled = False
        ShutTimerButton.Enabled = False
        SetPowerON.Enabled = False
        motor_strip.Enabled = False


        ResetBtn.Enabled = False
        i2cResetBtn.Enabled = False
        NewPosNum.Enabled = False
        NewPosBtn.Enabled = False


        motor_stop_btn.Enabled = False

        usb1.Checked = False
        usb2.Checked = False
        usb3.Checked = False
        usb4.Checked = False
        usb5.Checked = False
        usb6.Checked = False
        Sout1.Checked = False
        Sout2.Checked = False
        Sout3.Checked = False
        Sout4.Checked = False


        DewAggrBar.Enabled = False

        taskbar_suminfo.Text = "-"

        txtboxCurrent.Text = ""
        txtboxDP.Text = ""
        txtboxRH.Text = ""
        txtboxVoltage.Text = ""
        txtboxTemp.Text = ""

        progressPower.Value = 0

        ' The port selector is unlocked again so the user can choose a different port before
        ' reconnecting.
        BTComboBox.Enabled = True
        SerialPort1.Close()
        ConnectButton.BaseColour = Color.FromArgb(42, 42, 42)
        ConnectButton.Text = "Connect"
        ConnectButton.Enabled = True
        ConnectButton.Update()
        ConnectButtonTool.ToolTipText = "Connect to device"
        ConnectButtonTool.Enabled = True
        ConnectButtonTool.Image = My.Resources.icons8_disconnected_40
        xs_groupbox.Enabled = False
        xs_groupbox.TextColour = Color.DimGray
        xp_groupbox.Enabled = False
        xp_groupbox.TextColour = Color.DimGray

        ' Both flags are left True after a disconnect, so any later connection begins with them
        ' set.
        xp_init = True
        xs_init = True

        MHCGroup.TextColour = Color.DimGray
        EnvSensorgrp.TextColour = Color.DimGray
        PerInfoLabel.Text = "Sensor not detected"
        MHClabel.Text = "Hand Controller not detected"
        lastfocus_date_box.Text = "-"
        tempdiff_box.Text = "-"
        EnvSensorgrp.Refresh()
        MHCGroup.Refresh()
        xs_groupbox.Refresh()
        xp_stepup_val.FontColour = Color.FromArgb(42, 42, 42)
        xp_groupbox.Refresh()

        ' CancelAsync only requests a stop. The worker ends when its own loop sees
        ' CancellationPending, so it may still be running when this method returns, after the port
        ' is already closed.
        PollWorker.CancelAsync()


    End Sub
    ''' <summary>
    ''' Opens the saved port. If that fails for any reason other than access denied, it looks up the
    ''' hub's COM port through WMI and calls itself again with the port it found, unless that is the
    ''' port that just failed.
    ''' </summary>
    Sub connect_to_powerbox()
        Try
            ' usbport holds either the saved port name or the name found by the WMI lookup below.
            SerialPort1.PortName = usbport
            SerialPort1.Open()
            ' These flags are set only after Open succeeds, so a failed open leaves isConnected
            ' unchanged.
            JustConnected = True
            isConnected = True
            ' If PollWorker is still busy from an earlier connection, RunWorkerAsync throws and
            ' control passes to the Catch below.
            PollWorker.RunWorkerAsync()
            ' Each successful connect starts a new serverThread thread. IsBackground keeps it from
            ' holding the process open at exit.
            Dim tcpServerThread As New Thread(AddressOf serverThread)
            tcpServerThread.IsBackground = True
            tcpServerThread.Start()
        Catch ex As Exception
            Try
                ' Access-denied is detected by matching the exception's message text, so a lookup
                ' and retry cannot help that case.
                If (ex.Message.Contains("is denied")) Then
                    MsgBox("Device is used by another program", MsgBoxStyle.Critical, "UPBv2 - Cannot establish connection")
                    Exit Sub
                End If
                ' The Integer 0 converts implicitly to the string "0". If no device matches, s is
                ' "0", so IndexOf("(") is -1 and the Substring length works out to -1 - (-1) - 1 =
                ' -1. Substring then throws and the outer Catch reports "Cannot detect device".
                Dim devicename As String = 0
                ' In WQL, LIKE uses % as a wildcard, and the backslash is doubled. The query
                ' matches PnP entities whose DeviceID starts with that FTDIBUS prefix and contains
                ' UPB2.
                Dim searcher As ManagementObjectSearcher = New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_PnPEntity WHERE DeviceID LIKE 'FTDIBUS\\VID_0403+PID_6015%UPB2%'")
                ' When several devices match, the last one returned decides the port.
                For Each device As ManagementObject In searcher.Get()
                    devicename = CStr(device("Name"))
                Next
                Dim s As String = devicename
                Dim i As Integer = s.IndexOf("(")
                Dim failed_port As String = usbport
                ' The port is the text between the first "(" and the ")" after it. For a Name of
                ' "USB Serial Port (COM5)", i is 16 and the ")" is at 21, so the length is 21 - 16
                ' - 1 = 4 and the result is "COM5".
                usbport = s.Substring(i + 1, s.IndexOf(")", i + 1) - i - 1)
                ' The device is there but its port would not open: trying it again fails the same way.
                If usbport = failed_port Then
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "UPBv2 - Cannot establish connection")
                    Exit Sub
                End If
                ' The recursion is bounded. If the retried port also fails, the next lookup
                ' normally returns that same port, which now equals failed_port, and the method
                ' stops with a message.
                connect_to_powerbox()

            Catch ex2 As Exception
                MsgBox("Cannot detect device", MsgBoxStyle.Exclamation, "Ultimate Powerbox v2")
                ' This Catch also receives errors from the recursive call's own lookup, not just
                ' from this level.
                SerialPort1.Close()
            End Try
        End Try
    End Sub


    ''' <summary>
    ''' When the form is disposed, the port is closed and the flag cleared even if disconnect was
    ''' never called.
    ''' </summary>
    Private Sub Form1_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        SerialPort1.Close()
        isConnected = False
    End Sub


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' LogInTabControl1.SelectedTab = log initiates settings on the Log tab. This was also done here to prevent the initial Value_Changed error

        Try
            ' Command() returns the whole argument string. Only an exact match of "second",
            ' "third", "fourth" or "firmware" changes the profile; anything else, including no
            ' argument, uses the default profile.
            receivedArg = Command()
            If receivedArg = "second" Then
                instance = "UPBv2_2"
                udp_port = 45002
                LogInThemeContainer1.Text = "Pegasus Astro - Ultimate Powerbox v2 - [-2nd profile-]"

            ElseIf receivedArg = "third" Then
                instance = "UPBv2_3"
                udp_port = 45003
                LogInThemeContainer1.Text = "Pegasus Astro - Ultimate Powerbox v2 - [-3rd profile-]"

            ElseIf receivedArg = "fourth" Then
                instance = "UPBv2_4"
                udp_port = 45004
                LogInThemeContainer1.Text = "Pegasus Astro - Ultimate Powerbox v2 - [-4th profile-]"
            ElseIf receivedArg = "firmware" Then
                FirmwareUpgradeToolStripMenuItem.Visible = True
                Form3.Show()
                instance = "UPBv2"
            Else
                instance = "UPBv2"
            End If

        Catch ex As Exception

        End Try
        LogInTabControl1.SelectedTab = log
        LogInTabControl1.SelectedTab = power

        Try
            ' tab_status is read by character position: index 0 is never checked, and indexes 1 to
            ' 8 each control one tab, removed when the character is "0". A short string throws at
            ' its end, and the Catch keeps the remaining tabs. For example, "1110" removes pgraph
            ' at index 3, then array1(4) throws, so every later tab stays.
            Dim s2 As String = GetSetting("Pegasus", instance, "tab_status", "")
            Dim array1() As Char = s2
            If (array1(1)) = "0" Then
                LogInTabControl1.TabPages.Remove(usb)
                USBToolStripMenuItem.Checked = False
            End If
            If (array1(2)) = "0" Then
                LogInTabControl1.TabPages.Remove(focus)
                FOcusToolStripMenuItem.Checked = False
            End If
            If (array1(3)) = "0" Then
                LogInTabControl1.TabPages.Remove(pgraph)
                PowerGraphsToolStripMenuItem.Checked = False
            End If
            If (array1(4)) = "0" Then
                LogInTabControl1.TabPages.Remove(egraph)
                EnvGraphsToolStripMenuItem.Checked = False
            End If
            If (array1(5)) = "0" Then
                LogInTabControl1.TabPages.Remove(config)
                ConfigToolStripMenuItem.Checked = False
            End If
            If (array1(6)) = "0" Then
                LogInTabControl1.TabPages.Remove(ext1)
                Ext1PeripheralsToolStripMenuItem.Checked = False
            End If
            If (array1(7)) = "0" Then
                LogInTabControl1.TabPages.Remove(ext2)
                Ext2PeripheralsToolStripMenuItem.Checked = False
            End If
            If (array1(8)) = "0" Then
                LogInTabControl1.TabPages.Remove(log)
                LogToolStripMenuItem.Checked = False
            End If

        Catch ex As Exception
        End Try


        ' Forcing en-US on this thread makes number formatting and conversions such as CDbl below
        ' use "." as the decimal separator, whatever the system locale.
        System.Threading.Thread.CurrentThread.CurrentUICulture = CultureInfo.GetCultureInfo("en-US")
        System.Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo("en-US")

        ' With this False, controls can be touched from PollWorker or serverThread without the
        ' debug-time cross-thread exception.
        CheckForIllegalCrossThreadCalls = False
        ' Each chart labels its time axis as day-month and time. With user selection enabled, the
        ' cursor snaps to 10-second steps when the user drags a range.
        ChartVolt.ChartAreas(0).AxisX.LabelStyle.Format = "dd-MMM HH:mm:ss"
        ChartVolt.ChartAreas(0).CursorX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartVolt.ChartAreas(0).CursorX.Interval = 10

        ChartCurr.ChartAreas(0).AxisX.LabelStyle.Format = "dd-MMM HH:mm:ss"
        ChartCurr.ChartAreas(0).CursorX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartCurr.ChartAreas(0).CursorX.Interval = 10

        ChartTemp.ChartAreas(0).AxisX.LabelStyle.Format = "dd-MMM HH:mm:ss"
        ChartTemp.ChartAreas(0).CursorX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartTemp.ChartAreas(0).CursorX.Interval = 10

        ChartRH.ChartAreas(0).AxisX.LabelStyle.Format = "dd-MMM HH:mm:ss"
        ChartRH.ChartAreas(0).CursorX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartRH.ChartAreas(0).CursorX.Interval = 10

        ChartCurr.ChartAreas(0).CursorX.IsUserSelectionEnabled = True
        ChartVolt.ChartAreas(0).CursorX.IsUserSelectionEnabled = True
        ChartTemp.ChartAreas(0).CursorX.IsUserSelectionEnabled = True
        ChartRH.ChartAreas(0).CursorX.IsUserSelectionEnabled = True
        ' The dbg tab is removed on every load, whatever tab_status says.
        LogInTabControl1.TabPages.Remove(dbg)
        WarnBox.Visible = False
        HumBox.Visible = False
        voltBox.Visible = False
        clockBox.Visible = False
        AutoDewBox.Visible = False

        upb_version_label.Text = ("Software " & String.Format("Version {0}", My.Application.Info.Version))

        ' At first the saved port name is the combo's only item and its selection.
        BTComboBox.SelectedText = GetSetting("Pegasus", instance, "serialport", "")
        BTComboBox.Items.Add(GetSetting("Pegasus", instance, "serialport", ""))
        BTComboBox.SelectedItem = GetSetting("Pegasus", instance, "serialport", "")

        first_load = True

        Try
            ' Only a stored "1" selects imperial units. Any other value, including an empty one,
            ' keeps Celsius.
            If GetSetting("Pegasus", instance, "imperial", "") = "1" Then
                ComboboxUnits.SelectedIndex = 1
                imperial = True
                temp_symbol = "°F"
            Else
                imperial = False
                temp_symbol = "°C"
            End If
        Catch ex As Exception
        End Try
        Try
            ' The window goes back where Form1_FormClosing saved it; without a saved place the
            ' designer's centring stays.
            Location = New Point(CInt(GetSetting("Pegasus", instance, "loc_x", "")), CInt(GetSetting("Pegasus", instance, "loc_y", "")))
            StartPosition = FormStartPosition.Manual
        Catch ex As Exception
        End Try
        Try
            ' The tooltips are set from the loaded text before the defaults are applied, so an
            ' unnamed data port gets an empty tooltip rather than "DATAn".
            Data1Txt.Text = GetSetting("Pegasus", instance, "data1name", "")
            Data2Txt.Text = GetSetting("Pegasus", instance, "data2name", "")
            Data3Txt.Text = GetSetting("Pegasus", instance, "data3name", "")
            Data4Txt.Text = GetSetting("Pegasus", instance, "data4name", "")
            Data5Txt.Text = GetSetting("Pegasus", instance, "data5name", "")
            Data6Txt.Text = GetSetting("Pegasus", instance, "data6name", "")

            ToolTip1.SetToolTip(Me.usb1, Me.Data1Txt.Text)
            ToolTip1.SetToolTip(Me.usb2, Me.Data2Txt.Text)
            ToolTip1.SetToolTip(Me.usb3, Me.Data3Txt.Text)
            ToolTip1.SetToolTip(Me.usb4, Me.Data4Txt.Text)
            ToolTip1.SetToolTip(Me.usb5, Me.Data5Txt.Text)
            ToolTip1.SetToolTip(Me.usb6, Me.Data6Txt.Text)
            ' In VB, comparing a string with Nothing is True for an empty string. An unset name
            ' therefore falls back to its default label.
            If GetSetting("Pegasus", instance, "data1name", "") = Nothing Then Data1Txt.Text = "DATA1"
            If GetSetting("Pegasus", instance, "data2name", "") = Nothing Then Data2Txt.Text = "DATA2"
            If GetSetting("Pegasus", instance, "data3name", "") = Nothing Then Data3Txt.Text = "DATA3"
            If GetSetting("Pegasus", instance, "data4name", "") = Nothing Then Data4Txt.Text = "DATA4"
            If GetSetting("Pegasus", instance, "data5name", "") = Nothing Then Data5Txt.Text = "DATA5"
            If GetSetting("Pegasus", instance, "data6name", "") = Nothing Then Data6Txt.Text = "DATA6"
        Catch ex As Exception
            Data1Txt.Text = "DATA1"
            Data2Txt.Text = "DATA2"
            Data3Txt.Text = "DATA3"
            Data4Txt.Text = "DATA4"
            Data5Txt.Text = "DATA5"
            Data6Txt.Text = "DATA6"
        End Try


        Try
            Out1Label.Text = GetSetting("Pegasus", instance, "out1name", "")
            Out2Label.Text = GetSetting("Pegasus", instance, "out2name", "")
            Out3Label.Text = GetSetting("Pegasus", instance, "out3name", "")
            Out4Label.Text = GetSetting("Pegasus", instance, "out4name", "")

            DewALabel.Text = GetSetting("Pegasus", instance, "dewAname", "")
            DewBLabel.Text = GetSetting("Pegasus", instance, "dewBname", "")
            DewCLabel.Text = GetSetting("Pegasus", instance, "dewCname", "")

            ' The Sout tooltips are set further down, after these defaults, so unnamed outputs
            ' show "Output n" in their tooltips.
            If GetSetting("Pegasus", instance, "out1name", "") = Nothing Then Out1Label.Text = "Output 1"
            If GetSetting("Pegasus", instance, "out2name", "") = Nothing Then Out2Label.Text = "Output 2"
            If GetSetting("Pegasus", instance, "out3name", "") = Nothing Then Out3Label.Text = "Output 3"
            If GetSetting("Pegasus", instance, "out4name", "") = Nothing Then Out4Label.Text = "Output 4"
            If GetSetting("Pegasus", instance, "dewAname", "") = Nothing Then DewALabel.Text = "Dew A"
            If GetSetting("Pegasus", instance, "dewBname", "") = Nothing Then DewBLabel.Text = "Dew B"
            If GetSetting("Pegasus", instance, "dewCname", "") = Nothing Then DewCLabel.Text = "Dew C"
        Catch ex As Exception
            Out1Label.Text = "Output 1"
            Out2Label.Text = "Output 2"
            Out3Label.Text = "Output 3"
            Out4Label.Text = "Output 4"
            DewALabel.Text = "Dew A"
            DewBLabel.Text = "Dew B"
            DewCLabel.Text = "Dew C"
        End Try

        Try
            motor_step_plus_1.Text = GetSetting("Pegasus", instance, "motor_rate1", "")
            motor_step_plus_2.Text = GetSetting("Pegasus", instance, "motor_rate2", "")
            motor_step_plus_3.Text = GetSetting("Pegasus", instance, "motor_rate3", "")
            motor_step_plus_4.Text = GetSetting("Pegasus", instance, "motor_rate4", "")

            ' The minus buttons show the negated plus values. If any rate setting is empty,
            ' CDbl("") throws, and the Catch replaces all four with 20, 50, 100 and 200, even the
            ' rates that were saved.
            motor_step_min_1.Text = -CDbl(motor_step_plus_1.Text)
            motor_step_min_2.Text = -CDbl(motor_step_plus_2.Text)
            motor_step_min_3.Text = -CDbl(motor_step_plus_3.Text)
            motor_step_min_4.Text = -CDbl(motor_step_plus_4.Text)
        Catch ex As Exception
            motor_step_plus_1.Text = "20"
            motor_step_plus_2.Text = "50"
            motor_step_plus_3.Text = "100"
            motor_step_plus_4.Text = "200"

            motor_step_min_1.Text = -CDbl(motor_step_plus_1.Text)
            motor_step_min_2.Text = -CDbl(motor_step_plus_2.Text)
            motor_step_min_3.Text = -CDbl(motor_step_plus_3.Text)
            motor_step_min_4.Text = -CDbl(motor_step_plus_4.Text)
        End Try
        Try
            ' VB converts the string to a number for this comparison. An empty setting throws and
            ' the checkbox keeps its designer state. A value above 0 enables the limit and loads
            ' both the out and in limits.
            If (GetSetting("Pegasus", instance, "motor_position_limit", "")) > 0 Then
                poslimitcheck.Checked = True
                poslimitval_out.Value = CLng(GetSetting("Pegasus", instance, "motor_position_limit", ""))
                poslimitval_in.Value = CLng(GetSetting("Pegasus", instance, "motor_position_limit_in", ""))
            Else
                poslimitcheck.Checked = False

            End If
        Catch ex As Exception

        End Try


        ' The connection attempt runs before the checkbox is updated and before the Sout tooltips
        ' are set.
        If GetSetting("Pegasus", instance, "autoconnect", "") = "1" Then
            ConnectButton_Click(sender, e)
            AutoConnectSelect.Checked = True
        Else
            AutoConnectSelect.Checked = False
        End If
        ToolTip1.SetToolTip(Me.Sout1, Me.Out1Label.Text)
        ToolTip1.SetToolTip(Me.Sout2, Me.Out2Label.Text)
        ToolTip1.SetToolTip(Me.Sout3, Me.Out3Label.Text)
        ToolTip1.SetToolTip(Me.Sout4, Me.Out4Label.Text)

        Try
            ' An empty or non-Boolean setting fails the conversion to Checked, and the Catch
            ' leaves the menu item as designed.
            exit_val = GetSetting("Pegasus", instance, "exportgraphs", "")
            ExportGraphsOnExitToolStripMenuItem.Checked = exit_val
        Catch ex As Exception

        End Try
        t_update()
        WorkerUSBList.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The handler reads Toggled after the click has changed it: NotToggled sends "P1:0" and any
    ''' other state sends "P1:1" through CommandString. Any exception is swallowed, so a failed send
    ''' leaves the switch showing its new state.
    ''' </summary>
    Private Sub OnOffSwitch1_Click(sender2 As Object, e As EventArgs) Handles OnOffSwitch1.Click
        Try
            If OnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then
                CommandString("P1:0", False)
            Else
                CommandString("P1:1", False)
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Same as OnOffSwitch1_Click, but for output 2 with the P2 commands.
    ''' </summary>
    Private Sub OnOffSwitch2_Click(sender2 As Object, e As EventArgs) Handles OnOffSwitch2.Click
        Try
            If OnOffSwitch2.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then
                CommandString("P2:0", False)
            Else
                CommandString("P2:1", False)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same as OnOffSwitch1_Click, but for output 3 with the P3 commands.
    ''' </summary>
    Private Sub OnOffSwitch3_Click(sender2 As Object, e As EventArgs) Handles OnOffSwitch3.Click
        Try
            If OnOffSwitch3.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then
                CommandString("P3:0", False)
            Else
                CommandString("P3:1", False)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same as OnOffSwitch1_Click, but for output 4 with the P4 commands.
    ''' </summary>
    Private Sub OnOffSwitch4_Click(sender2 As Object, e As EventArgs) Handles OnOffSwitch4.Click
        Try
            If OnOffSwitch4.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then
                CommandString("P4:0", False)
            Else
                CommandString("P4:1", False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DewTrackBar2_Click(sender As Object, e As EventArgs)


    End Sub
End Class
