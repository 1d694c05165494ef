Imports System.Globalization
Imports System.Drawing
Imports System.Drawing.Bitmap
Imports System.Threading
Imports System.Timers
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every Form1 instance, with a count of one, so only one command-and-reply exchange
    ''' can be on the serial port at a time, whether CommandString is called from a UI handler or
    ''' from the UDP server thread.
    ''' </summary>
    Public Shared sem As SemaphoreSlim = New SemaphoreSlim(1)

    Dim graph_count As Integer = 30
    Dim first_load As Boolean = False
    Dim fet_div As Integer = 8 * 60
    Dim xs_init As Boolean = True
    Dim xp_init As Boolean = True

    ''' <summary>
    ''' The first profile listens on this port. Form1_Load changes it to 45002, 45003 or 45004 for
    ''' the second, third and fourth profiles, so instances running side by side each bind their own
    ''' loopback port. serverThread uses it both to bind and to build its first endpoint.
    ''' </summary>
    Dim udp_port As Integer = 45000
    Dim seconds As Integer = 5

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before anything in either
    ''' part of the class touches a control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Walks every present device through SetupAPI and returns the bus-reported description of the
    ''' first one whose hardware ID starts with the given vendor and product prefix and whose
    ''' description starts with "UPBv2". If nothing matches, or any call throws, the function ends
    ''' without a Return and yields Nothing.
    ''' </summary>
    Private Function upb_revision() As String

        Dim tDevInfoData As SP_DEVINFO_DATA
        Dim DiGuid As New Guid
        ' Because all classes are requested, the empty Guid passed below does not narrow the list.
        Dim iFlags As DiGetClassFlags = DiGetClassFlags.DIGCF_PRESENT Or DiGetClassFlags.DIGCF_ALLCLASSES Or DiGetClassFlags.DIGCF_PROFILE 'search all 'device classes'

        Try
            Dim RetVal As Boolean
            Dim iMemberIndex As Integer = 0
            ' The device information set must be destroyed on every exit path. The two
            ' SetupDiDestroyDeviceInfoList calls cover the match and the loop's normal end, but an
            ' exception skips both.
            Dim lpInfoSet As IntPtr = SetupDiGetClassDevs(DiGuid, Nothing, IntPtr.Zero, iFlags)

            Do
                ' New buffers each pass, so data from the previous device cannot leak into this
                ' device's decoded ID.
                Dim sHardwareID(2048) As Byte
                Dim iLen As Integer = 0

                Dim dId As UInt32 = 0
                Dim dChildID As UInt32 = 0
                Dim sDevID As String = ""

                ' SetupAPI requires CbSize to be filled in before the structure is passed, or the
                ' enumeration call fails.
                tDevInfoData.CbSize = System.Runtime.InteropServices.Marshal.SizeOf(tDevInfoData)
                RetVal = SetupDiEnumDeviceInfo(lpInfoSet, iMemberIndex, tDevInfoData)

                ' The ID tested below belongs to this device's parent devnode, not to the device
                ' itself. A zero return is success.
                If (CM_Get_Parent(dId, tDevInfoData.DevInst, 0) = 0) Then
                    iLen = 0
                    CM_Get_Device_ID_Size(iLen, dId, 0)
                    If (CM_Get_Device_ID(dId, sHardwareID, 2048, 0) = 0) Then
                        ' CM_Get_Device_ID_Size reports characters, and UTF-16 uses two bytes per
                        ' character. For example, an ID of 21 characters is decoded from 42 bytes.
                        sDevID = Encoding.Unicode.GetString(sHardwareID, 0, iLen * 2)
                    End If
                End If

                ' CM_Get_Child returns zero when the device has at least one child node. The
                ' property reads below therefore run only for a device that has a child and whose
                ' parent's ID starts with "USB\".
                Dim last As Boolean = CM_Get_Child(dChildID, tDevInfoData.DevInst, 0) = 0
                'Get the name of the device
                If (sDevID.StartsWith("USB\")) And last Then
                    Dim hardwareID As String
                    Dim buffer(2048) As Byte
                    Dim propertyRegDataType As UInt32 = Nothing
                    iLen = 0
                    ' The hardware ID property is a list of null-separated strings, and iLen
                    ' receives its size in bytes, so the decoded text holds every entry. The
                    ' StartsWith test below looks only at the first.
                    SetupDiGetDeviceRegistryProperty(lpInfoSet, tDevInfoData, SetupDiGetDeviceRegistryPropertyEnum.SPDRP_HARDWAREID, IntPtr.Zero, buffer, 2048, iLen)
                    hardwareID = Encoding.Unicode.GetString(buffer, 0, iLen)
                    iLen = 0

                    ' The key is stored in a field and rebuilt on every matching pass, with this
                    ' format id and property id 4.
                    DEVPKEY_Device_BusReportedDeviceDesc = New DEVPROPKEY()
                    DEVPKEY_Device_BusReportedDeviceDesc.fmtid = New Guid("540b947e-8b40-45bc-a8a2-6a0b894cbda2")
                    DEVPKEY_Device_BusReportedDeviceDesc.pid = 4

                    Dim propertyBuffer As IntPtr
                    Dim isValid As Boolean

                    ' Room for 260 characters. The same size is passed to the call, so a longer
                    ' description makes the call fail and leaves the result empty.
                    propertyBuffer = Marshal.AllocHGlobal(260 * Marshal.SystemDefaultCharSize)

                    isValid = SetupDiGetDeviceProperty(lpInfoSet, tDevInfoData, _
                                                           DEVPKEY_Device_BusReportedDeviceDesc, _
                                                           propertyRegDataType, _
                                                           propertyBuffer, _
                                                           260 * Marshal.SystemDefaultCharSize, _
                                                           iLen, _
                                                           0)

                    ' PtrToStringUni stops at the first null, so the text is read before the
                    ' buffer is freed on the next line.
                    Dim busDescription As String = If(isValid, Marshal.PtrToStringUni(propertyBuffer), "")
                    Marshal.FreeHGlobal(propertyBuffer)

                    ' Both tests must pass. The USB prefix alone would also accept other devices
                    ' with the same vendor and product ID.
                    If (hardwareID.StartsWith("USB\VID_0403&PID_6015") And busDescription.StartsWith("UPBv2")) Then
                        ' The list is released here because the Return skips the release after the
                        ' loop.
                        SetupDiDestroyDeviceInfoList(lpInfoSet)
                        Return busDescription
                    End If
                End If

                ' Moves to the next device even when the current one did not qualify.
                iMemberIndex += 1
            Loop While RetVal = True
            ' Reached only when no device matched.
            SetupDiDestroyDeviceInfoList(lpInfoSet)

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Runs on its own background thread for each connection. It answers plain ASCII datagrams on
    ''' the loopback port: status queries come from cached values and control text, and control
    ''' commands go to the device through CommandString, then update the matching control. Every
    ''' datagram gets exactly one reply, with "ERR" for anything not recognised.
    ''' </summary>
    Public Sub serverThread()

        ' Applies only to this thread. It makes Convert.ToString of the readings use a dot decimal
        ' separator, whatever the system culture.
        System.Threading.Thread.CurrentThread.CurrentUICulture = CultureInfo.InvariantCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture

        Dim listener As UdpClient = Nothing
        Try
            ' Binding to loopback means only programs on the same machine can reach the server. A
            ' port already in use throws, and the Catch and Finally end the thread at once.
            listener = New UdpClient(New IPEndPoint(IPAddress.Loopback, udp_port))
            listener.Client.SendTimeout = 2000
            ' isConnected is tested only between datagrams. After disconnect clears it, the thread
            ' stays blocked in Receive until one more datagram arrives, answers it, and then
            ' exits.
            While isConnected
                Dim groupEP As New IPEndPoint(IPAddress.Loopback, udp_port)
                ' Receive is passed groupEP by reference and overwrites it with the sender's
                ' address and port, so each reply goes back to whoever asked.
                Dim data = listener.Receive(groupEP)

                Dim strData As String = Encoding.ASCII.GetString(data, 0, data.Length)

                ' Touching the list box from this thread relies on Form1_Load turning off
                ' CheckForIllegalCrossThreadCalls.
                lbConnections.Items.Add("ASCOM UDP Server [" + groupEP.Address.ToString() & udp_port & "] <-- " + strData)
                lbConnections.Items.Add("")

                ' Only the P5 to P7 branches read cmd. For "P5:128", cmd(1) is "128".
                Dim cmd() As String = strData.Split(":")

                ' Tests run top to bottom. The Contains branches match anywhere in the text, so
                ' any datagram containing "SM", "XS:3" or "P5:" to "P7:" is taken by the first
                ' such branch it reaches.
                If strData = "ST" Then
                    Dim sendbuf = Encoding.ASCII.GetBytes(Convert.ToString(temp, System.Globalization.CultureInfo.InvariantCulture))
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "SP" Then
                    Dim sendbuf = Encoding.ASCII.GetBytes(focus_pos_label.Text)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "DP" Then
                    Dim sendbuf = Encoding.ASCII.GetBytes(Convert.ToString(dp, System.Globalization.CultureInfo.InvariantCulture))
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "RH" Then
                    Dim sendbuf = Encoding.ASCII.GetBytes(rh)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "SI" Then
                    Dim sendbuf = Encoding.ASCII.GetBytes(motor_run_status)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "SH" Then
                    ' The device's reply is discarded. The client always gets "1", and the local
                    ' motor flags are cleared whether or not the device answered.
                    CommandString("SH")
                    motor_newpos = False
                    motor_slew_btn.Value = 0
                    Dim sendbuf = Encoding.ASCII.GetBytes("1")
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData.Contains("SM") Then
                    ' The status is set before the command is sent, so an "SI" query handled right
                    ' after this one already reports 1.
                    motor_run_status = 1
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes("OK")
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "S#" Then
                    Dim sendbuf = Encoding.ASCII.GetBytes("1")
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "XS:1" Then
                    ' The XS queries mirror SI and SP for the second motor. XS:2 strips carriage
                    ' returns from the label text before replying.
                    Dim sendbuf = Encoding.ASCII.GetBytes(xs_motor_run_status)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "XS:2" Then
                    Dim sendbuf = Encoding.ASCII.GetBytes(xs_focus_pos_label.Text.Replace(vbCr, ""))
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData.Contains("XS:3") Then
                    ' The whole datagram, including any target value after "XS:3", is forwarded
                    ' unchanged.
                    xs_motor_run_status = 1
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes("OK")
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "XS:6" Then

                    CommandString("XS:6")
                    Dim sendbuf = Encoding.ASCII.GetBytes("1")
                    listener.Send(sendbuf, sendbuf.Length, groupEP)

                ElseIf strData = "P#" Then
                    ' A fixed reply that needs no serial exchange, so it answers even while the
                    ' device is not responding.
                    Dim sendbuf = Encoding.ASCII.GetBytes("UPB2_OK")
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "PA" Then
                    ' PAcom is a cached status string. The carriage return is stripped so the
                    ' reply is a single line.
                    Dim sendbuf = Encoding.ASCII.GetBytes("PA:" + PAcom.Replace(vbCr, ""))
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "P1:0" Then
                    ' Each power and USB switch command follows this pattern: forward to the
                    ' device, move the switch to match, then echo the datagram back. The echo is
                    ' sent whether or not CommandString succeeded.
                    CommandString(strData)
                    OnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.NotToggled
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "P1:1" Then
                    CommandString(strData)
                    OnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.Toggled
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "P2:0" Then
                    CommandString(strData)
                    OnOffSwitch2.Toggled = LogInOnOffSwitch.Toggles.NotToggled
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "P2:1" Then
                    CommandString(strData)
                    OnOffSwitch2.Toggled = LogInOnOffSwitch.Toggles.Toggled
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "P3:0" Then
                    CommandString(strData)
                    OnOffSwitch3.Toggled = LogInOnOffSwitch.Toggles.NotToggled
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "P3:1" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    OnOffSwitch3.Toggled = LogInOnOffSwitch.Toggles.Toggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "P4:0" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    OnOffSwitch4.Toggled = LogInOnOffSwitch.Toggles.NotToggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "P4:1" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    OnOffSwitch4.Toggled = LogInOnOffSwitch.Toggles.Toggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U1:0" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB1Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U1:1" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB1Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U2:0" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB2Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U2:1" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB2Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U3:0" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB3Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U3:1" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB3Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U4:0" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB4Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U4:1" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB4Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U5:0" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB5Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U5:1" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB5Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U6:0" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB6Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "U6:1" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    USB6Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData.Contains("P5:") Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    ' The text converts implicitly to the track bar's integer value. A non-number
                    ' or a value outside the bar's range throws after the device has already
                    ' received the command, and the outer Catch then ends the server loop.
                    DewTrackBar1.Value = cmd(1)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData.Contains("P6:") Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    DewTrackBar2.Value = cmd(1)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData.Contains("P7:") Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    DewTrackBar3.Value = cmd(1)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "PI" Then
                    ' PI, PO and PC answer from cached strings with their own prefix and do not
                    ' query the device.
                    Dim sendbuf = Encoding.ASCII.GetBytes("PI:" + PortInfo)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "PO" Then
                    Dim sendbuf = Encoding.ASCII.GetBytes("PO:" + OCStatus)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "PC" Then
                    Dim sendbuf = Encoding.ASCII.GetBytes("PC:" + BattInfo)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "PD:0" Then
                    ' For PD:0 to PD:7 the combo index equals the digit, and the box is hidden
                    ' only for 0. SkyBlue marks the channels in auto mode: 1 all three, 2 A, 3 B,
                    ' 4 C, 5 A and B, 6 A and C, 7 B and C.
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    AutoDewBox.Visible = False
                    AutoDewCombo.SelectedIndex = 0
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                    ' The reply has already gone out, so the client never waits for these
                    ' repaints.
                    DewALabel.ForeColor = Color.White
                    DewBLabel.ForeColor = Color.White
                    DewCLabel.ForeColor = Color.White
                    DewALabel.Invalidate()
                    DewBLabel.Invalidate()
                    DewCLabel.Invalidate()
                ElseIf strData = "PD:1" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    AutoDewBox.Visible = True
                    AutoDewCombo.SelectedIndex = 1
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                    DewALabel.ForeColor = Color.SkyBlue
                    DewBLabel.ForeColor = Color.SkyBlue
                    DewCLabel.ForeColor = Color.SkyBlue
                    DewALabel.Invalidate()
                    DewBLabel.Invalidate()
                    DewCLabel.Invalidate()
                ElseIf strData = "PD:2" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    AutoDewBox.Visible = True
                    AutoDewCombo.SelectedIndex = 2
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                    DewALabel.ForeColor = Color.SkyBlue
                    DewBLabel.ForeColor = Color.White
                    DewCLabel.ForeColor = Color.White
                    DewALabel.Invalidate()
                    DewBLabel.Invalidate()
                    DewCLabel.Invalidate()
                ElseIf strData = "PD:3" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    AutoDewBox.Visible = True
                    AutoDewCombo.SelectedIndex = 3
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                    DewALabel.ForeColor = Color.White
                    DewBLabel.ForeColor = Color.SkyBlue
                    DewCLabel.ForeColor = Color.White
                    DewALabel.Invalidate()
                    DewBLabel.Invalidate()
                    DewCLabel.Invalidate()
                ElseIf strData = "PD:4" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    AutoDewBox.Visible = True
                    AutoDewCombo.SelectedIndex = 4
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                    DewALabel.ForeColor = Color.White
                    DewBLabel.ForeColor = Color.White
                    DewCLabel.ForeColor = Color.SkyBlue
                    DewALabel.Invalidate()
                    DewBLabel.Invalidate()
                    DewCLabel.Invalidate()
                ElseIf strData = "PD:5" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    AutoDewBox.Visible = True
                    AutoDewCombo.SelectedIndex = 5
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                    DewALabel.ForeColor = Color.SkyBlue
                    DewBLabel.ForeColor = Color.SkyBlue
                    DewCLabel.ForeColor = Color.White
                    DewALabel.Invalidate()
                    DewBLabel.Invalidate()
                    DewCLabel.Invalidate()
                ElseIf strData = "PD:6" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    AutoDewBox.Visible = True
                    AutoDewCombo.SelectedIndex = 6
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                    DewALabel.ForeColor = Color.SkyBlue
                    DewBLabel.ForeColor = Color.White
                    DewCLabel.ForeColor = Color.SkyBlue
                    DewALabel.Invalidate()
                    DewBLabel.Invalidate()
                    DewCLabel.Invalidate()
                ElseIf strData = "PD:7" Then
                    CommandString(strData)
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    AutoDewBox.Visible = True
                    AutoDewCombo.SelectedIndex = 7
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                    DewALabel.ForeColor = Color.White
                    DewBLabel.ForeColor = Color.SkyBlue
                    DewCLabel.ForeColor = Color.SkyBlue
                    DewALabel.Invalidate()
                    DewBLabel.Invalidate()
                    DewCLabel.Invalidate()
                ElseIf strData = "PD" Then
                    ' The device's answer is discarded and the reply reflects only whether the box
                    ' is visible. After PD:6, for example, a plain PD query answers "PD:1", not
                    ' "PD:6".
                    CommandString(strData)
                    If AutoDewBox.Visible = True Then
                        strData = "PD:1"
                    Else
                        strData = "PD:0"
                    End If
                    Dim sendbuf = Encoding.ASCII.GetBytes(strData)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "ES" Then
                    ' Three fields joined by colons, for example "ES:21.5:60:13.2". Temperature
                    ' and dew point are formatted with the invariant culture.
                    Dim sendbuf = Encoding.ASCII.GetBytes("ES:" + Convert.ToString(temp, System.Globalization.CultureInfo.InvariantCulture) + ":" & rh & ":" + Convert.ToString(dp, System.Globalization.CultureInfo.InvariantCulture))
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                ElseIf strData = "PS" Then
                    Dim sendbuf = Encoding.ASCII.GetBytes("PS:" + PSense)
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                Else
                    ' "S#" and every other unmatched text fall through to here. Recognised
                    ' commands never return ERR, even when the device fails.
                    Dim sendbuf = Encoding.ASCII.GetBytes("ERR")
                    listener.Send(sendbuf, sendbuf.Length, groupEP)
                End If
            End While
        Catch e As Exception
        Finally
            ' The port is freed however the loop ends, so a later connect can serve on it again.
            If listener IsNot Nothing Then listener.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the port list each time the combo is clicked. Each entry pairs the serial segment
    ''' of the device ID with the COM port taken from the device name.
    ''' </summary>
    Private Sub BTComboBox_Click(sender As Object, e As EventArgs) Handles BTComboBox.Click

        ' Initialize the ComboBox and add the 'Auto Select' option.
        BTComboBox.Items.Clear()
        ' Always the first item, so it stays at index 0 whatever the query finds.
        BTComboBox.Items.Add("Auto Select")

        ' Execute the query and enumerate over the results.
        Try
            ' Define the WMI query for FTDIBUS enumerator.
            Dim query As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_PnPEntity WHERE  DeviceID LIKE 'FTDIBUS\\VID_0403+PID_6015+%UPB2%'")

            ' In the WQL string, the doubled backslash matches one literal backslash and % matches
            ' any run of characters. Only IDs with "UPB2" after the product ID are listed.
            For Each device As ManagementObject In query.Get()
                ' Find name of the device
                Dim Name As String = CStr(device("Name"))
                Dim start As Integer = Name.IndexOf("(")
                ' Extract serial number from the Device ID.
                Dim s As String = CStr(device("DeviceID"))
                ' The first "5" in the ID is the last digit of 6015. first + 2 skips "5+", and the
                ' segment runs up to the next backslash. For example,
                ' "FTDIBUS\VID_0403+PID_6015+A1UPB2X\0000" gives "A1UPB2X".
                Dim first As Integer = s.IndexOf("5")
                ' With a name such as "USB Serial Port (COM7)", the entry becomes "A1UPB2X
                ' (COM7)".
                BTComboBox.Items.Add(s.Substring(first + 2, s.IndexOf("\", first - 2) - first - 2) + " (" + Name.Substring(start + 1, Name.IndexOf(")", start + 1) - start - 1) + ")")
            Next

        Catch err As ManagementException
            ' Only ManagementException is caught here. A name without parentheses makes Substring
            ' throw an exception that this handler does not catch.
            MessageBox.Show("An error occurred while querying for devices: " & err.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sends one line to the device and returns its one-line reply. Both the UI handlers and the
    ''' UDP server thread call it. Consecutive failures are counted in notCon, and the tenth in a
    ''' row disconnects.
    ''' </summary>
    Public Function CommandString(Command As String, Optional Raw As Boolean = False) As String
        ' Set while this call holds sem, so that a failure releases it only once.
        Dim held As Boolean = False
        Try
            ' Blocks until no other thread is in the middle of an exchange, so one caller's reply
            ' is never read by another.
            sem.Wait()
            held = True
            ResetBuffers()
            ' WriteLine appends the port's NewLine string, and the device reads up to it.
            SerialPort1.WriteLine(Command)
            tx_count += 1
            Dim line As String
            ' Blocks until a full line arrives or the port's read timeout expires. A timeout
            ' throws and goes to the Catch as a failed exchange.
            line = SerialPort1.ReadLine

            held = False
            ' Released before the UI updates and logging, so other callers wait only for the
            ' serial exchange itself.
            sem.Release()
            If (debug = True) Then
                lbConnections.Items.Add(Command + "--> " & DateTime.UtcNow.ToLocalTime())
                lbConnections.Items.Add("<-- " + line)
                lbConnections.Items.Add("")
            End If
            ' Only exchanges that completed are counted here. The labels show running totals of
            ' sent, received and failed commands.
            rx_count += 1
            tx_label.Text = tx_count
            rx_label.Text = rx_count
            txfail_label.Text = tx_failed
            ' The event log is written on the UI thread: under Mono a text box scrolled from the
            ' UDP server's thread can deadlock its X11 driver.
            If InvokeRequired Then
                Invoke(New DelegateInvoke(Sub() log_messages(Command)))
            Else
                log_messages(Command)
            End If
            ' Any success resets the count. Nine failures followed by one success start the count
            ' again from zero.
            notCon = 0
            Return line
        Catch
            ' Every exception lands here, including one from Wait, from the port, or from the UI
            ' updates after the reply was read.
            tx_failed += 1
            txfail_label.Text = tx_failed
            If held Then sem.Release()
            notCon += 1
            ' disconnect closes the port and clears isConnected, which also ends the UDP server
            ' loop after its next datagram.
            If (notCon >= 10) Then
                disconnect()
                MsgBox("Lost communication with device", MsgBoxStyle.Exclamation, "Ultimate Powerbox v2")
            End If
        End Try

        ' Reached only after a failure. The String return type turns 0 into "0", so callers cannot
        ' tell this apart from a device that actually replied "0".
        Return 0

    End Function

    ''' <summary>
    ''' Writes without taking sem and without reading a reply. It returns True, which the String
    ''' return type gives back as "True".
    ''' </summary>
    Public Function CommandBlind(Command As String, Optional Raw As Boolean = False) As String
        SerialPort1.WriteLine(Command)
        Return True
    End Function

    ''' <summary>
    ''' Opens the firmware upgrade dialog without blocking this form.
    ''' </summary>
    Private Sub UpgradeFirmware()
        Dim upgradeForm As New Form3
        ' ShowDialog runs on its own thread, so the dialog has its own message loop and the main
        ' form stays responsive while it is open.
        Dim t3 As New Thread(AddressOf upgradeForm.ShowDialog)
        t3.Start()
    End Sub

    Private Sub CheckInitPorts()

    End Sub

    ''' <summary>
    ''' Checks for a newer release once, on a separate thread, so startup does not wait on the
    ''' network.
    ''' </summary>
    Public Shared Sub t_update()
        Dim update As ThreadStart = Sub()
                                        Try
                                            Dim myWebClient As New WebClient()
                                            ' Any download failure, such as no network, is
                                            ' swallowed by the Catch below and no dialog appears.
                                            Dim release As String = myWebClient.DownloadString("http://updates.example/release/upbv2.txt")
                                            Dim up As UpdateForm = New UpdateForm()
                                            ' The dialog is shown on yet another thread so it does
                                            ' not block this worker. The text is filled in first,
                                            ' so it is set before the thread starts.
                                            Dim t2 As New Thread(AddressOf up.ShowDialog)
                                            up.TextBox1.Text = "A new software release is available for download ->" & release & ". We strongly suggest to update to the latest release for new bug fixes and features"
                                            ' The dialog appears only if the downloaded text does
                                            ' not contain this program's full version string, for
                                            ' example when the file names a different release.
                                            If (Not release.Contains(My.Application.Info.Version.ToString())) Then
                                                t2.Start()
                                            End If

                                        Catch ex As Exception

                                        End Try
                                    End Sub


        ' Started once from Form1_Load. The method returns at once, while the download runs in the
        ' background.
        Dim th As New Thread(update)
        th.Start()

    End Sub

End Class
