' Handles the form's tab visibility menu and stores which optional tabs are shown as a digit
' string in the per-instance registry settings. A set of toolbar and menu handlers either forward
' to other handlers or send short text commands such as "PD:", "PI", "SS:" and "SB:" through
' CommandString. A background worker enumerates present devices through SetupAPI and
' configuration-manager calls, keeps those whose parent device ID begins with "USB\", and fills
' DevicesListView on the UI thread through Invoke. log_messages turns a command string into a
' timestamped line in LogBox. On close, the form saves its position and label texts and optionally
' exports logs; if connected, it asks for confirmation while Timer2 counts down and sends Enter to
' accept the prompt automatically.
Option Strict Off
Option Explicit On

Imports System.IO.Ports

Imports System.Threading
Imports System.IO
Imports System.Text
Imports Microsoft.Win32
Imports System.Management
Imports System.ComponentModel

Imports System.Runtime.CompilerServices

Imports System.Runtime.InteropServices


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows or hides the USB tab according to the menu item's Checked state, which the handler
    ''' reads as already reflecting the click, and then saves the visibility string. The other tab
    ''' handlers below follow the same pattern with their own tab and index.
    ''' </summary>
    Private Sub USBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USBToolStripMenuItem.Click
        Try
            If USBToolStripMenuItem.Checked = True Then
                ' Index 1 places the tab right after the first tab; the fixed indexes 1 to 8 used
                ' by these handlers follow the same order as the digits written by
                ' store_tabstatus.
                LogInTabControl1.TabPages.Insert(1, usb)

            Else
                LogInTabControl1.TabPages.Remove(usb)

            End If
            store_tabstatus()
        Catch ex As Exception
            ' If Insert throws, for example because fewer tabs are open than the fixed index
            ' assumes, the state is saved first and the tab is then inserted right after the
            ' currently selected tab, so the page still appears.
            store_tabstatus()
            LogInTabControl1.TabPages.Insert(LogInTabControl1.SelectedIndex + 1, usb)
        End Try
    End Sub
    Private Sub FOcusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FOcusToolStripMenuItem.Click
        Try
            If FOcusToolStripMenuItem.Checked = True Then
                ' The fixed index assumes the earlier optional tabs are shown; otherwise the page
                ' lands further right, or, when the index is past the end of the collection, the
                ' Catch places it after the selected tab.
                LogInTabControl1.TabPages.Insert(2, focus)

            Else
                LogInTabControl1.TabPages.Remove(focus)
            End If
            store_tabstatus()
        Catch ex As Exception
            store_tabstatus()
            LogInTabControl1.TabPages.Insert(LogInTabControl1.SelectedIndex + 1, focus)
        End Try
    End Sub
    Private Sub PowerGraphsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerGraphsToolStripMenuItem.Click
        Try

            If PowerGraphsToolStripMenuItem.Checked = True Then
                ' Example: with only the first tab open (count 1), index 3 is past the end, so the
                ' Catch inserts the power graphs page after the selected tab instead.
                LogInTabControl1.TabPages.Insert(3, pgraph)

            Else
                LogInTabControl1.TabPages.Remove(pgraph)
            End If
            store_tabstatus()
        Catch ex As Exception
            store_tabstatus()
            LogInTabControl1.TabPages.Insert(LogInTabControl1.SelectedIndex + 1, pgraph)
        End Try
    End Sub
    Private Sub EnvGraphsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnvGraphsToolStripMenuItem.Click
        Try
            If EnvGraphsToolStripMenuItem.Checked = True Then
                LogInTabControl1.TabPages.Insert(4, egraph)

            Else
                LogInTabControl1.TabPages.Remove(egraph)
            End If
            store_tabstatus()
        Catch ex As Exception
            store_tabstatus()
            LogInTabControl1.TabPages.Insert(LogInTabControl1.SelectedIndex + 1, egraph)
        End Try
    End Sub
    Private Sub ConfigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigToolStripMenuItem.Click
        Try
            If ConfigToolStripMenuItem.Checked = True Then
                LogInTabControl1.TabPages.Insert(5, config)

            Else
                LogInTabControl1.TabPages.Remove(config)
            End If
            store_tabstatus()
        Catch ex As Exception
            store_tabstatus()
            LogInTabControl1.TabPages.Insert(LogInTabControl1.SelectedIndex + 1, config)
        End Try
    End Sub
    Private Sub Ext1PeripheralsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ext1PeripheralsToolStripMenuItem.Click
        Try
            If Ext1PeripheralsToolStripMenuItem.Checked = True Then
                ' Index 6 keeps Ext1 after Config when all earlier tabs are present; Ext2 follows
                ' at 7 and Log at 8.
                LogInTabControl1.TabPages.Insert(6, ext1)

            Else
                LogInTabControl1.TabPages.Remove(ext1)
            End If
            store_tabstatus()
        Catch ex As Exception
            store_tabstatus()
            LogInTabControl1.TabPages.Insert(LogInTabControl1.SelectedIndex + 1, ext1)
        End Try
    End Sub
    Private Sub Ext2PeripheralsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ext2PeripheralsToolStripMenuItem.Click
        Try
            If Ext2PeripheralsToolStripMenuItem.Checked = True Then
                LogInTabControl1.TabPages.Insert(7, ext2)

            Else
                LogInTabControl1.TabPages.Remove(ext2)
            End If
            store_tabstatus()
        Catch ex As Exception
            store_tabstatus()
            LogInTabControl1.TabPages.Insert(LogInTabControl1.SelectedIndex + 1, ext2)
        End Try
    End Sub
    Private Sub LogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogToolStripMenuItem.Click
        Try
            If LogToolStripMenuItem.Checked = True Then
                LogInTabControl1.TabPages.Insert(8, log)

            Else
                LogInTabControl1.TabPages.Remove(log)
            End If
            store_tabstatus()
        Catch ex As Exception
            store_tabstatus()
            LogInTabControl1.TabPages.Insert(LogInTabControl1.SelectedIndex + 1, log)
        End Try

    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        ' Clicking the button face opens the same drop-down as its arrow, so both parts of the
        ' split button show the menu.
        ToolStripSplitButton1.ShowDropDown()
    End Sub
    ''' <summary>
    ''' Writes the visibility of the eight optional tabs to the settings store as one string; it is
    ''' called after every show/hide so the stored value follows the menu.
    ''' </summary>
    Private Sub store_tabstatus()
        Dim tab_status As String
        ' A leading 1 for the first tab is followed by one digit per menu item, with
        ' Convert.ToInt16 turning True into 1 and False into 0; digit n, counting from 0, matches
        ' the tab whose handler inserts at index n. Example: everything shown except Focus gives
        ' "110111111".
        tab_status = 1 & Convert.ToInt16(USBToolStripMenuItem.Checked) & Convert.ToInt16(FOcusToolStripMenuItem.Checked) & Convert.ToInt16(PowerGraphsToolStripMenuItem.Checked) & Convert.ToInt16(EnvGraphsToolStripMenuItem.Checked) & Convert.ToInt16(ConfigToolStripMenuItem.Checked) & Convert.ToInt16(Ext1PeripheralsToolStripMenuItem.Checked) & Convert.ToInt16(Ext2PeripheralsToolStripMenuItem.Checked) & Convert.ToInt16(LogToolStripMenuItem.Checked)
        ' SaveSetting writes under the current user's VB program-settings registry key, in the
        ' section named by instance, so each instance keeps its own layout.
        SaveSetting("Pegasus", instance, "tab_status", tab_status)
    End Sub

    ''' <summary>
    ''' Restores all eight optional tabs in their standard order, marks every menu item checked,
    ''' then removes the saved visibility string.
    ''' </summary>
    Private Sub ResetTabsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetTabsToolStripMenuItem.Click
        Try
            ' Removing first and re-adding with Add puts the pages after whatever tab remains, in
            ' the order USB, Focus, power graphs, env graphs, Config, Ext1, Ext2, Log, however
            ' they were arranged before.
            LogInTabControl1.TabPages.Remove(usb)
            LogInTabControl1.TabPages.Remove(focus)
            LogInTabControl1.TabPages.Remove(pgraph)
            LogInTabControl1.TabPages.Remove(egraph)
            LogInTabControl1.TabPages.Remove(config)
            LogInTabControl1.TabPages.Remove(ext1)
            LogInTabControl1.TabPages.Remove(ext2)
            LogInTabControl1.TabPages.Remove(log)

            LogInTabControl1.TabPages.Add(usb)
            LogInTabControl1.TabPages.Add(focus)
            LogInTabControl1.TabPages.Add(pgraph)
            LogInTabControl1.TabPages.Add(egraph)
            LogInTabControl1.TabPages.Add(config)
            LogInTabControl1.TabPages.Add(ext1)
            LogInTabControl1.TabPages.Add(ext2)
            LogInTabControl1.TabPages.Add(log)


            ' Setting Checked in code does not raise Click, so these lines only bring the menu in
            ' line with the tabs without re-running the show/hide handlers.
            USBToolStripMenuItem.Checked = True
            FOcusToolStripMenuItem.Checked = True
            PowerGraphsToolStripMenuItem.Checked = True
            EnvGraphsToolStripMenuItem.Checked = True
            Ext1PeripheralsToolStripMenuItem.Checked = True
            Ext2PeripheralsToolStripMenuItem.Checked = True
            ConfigToolStripMenuItem.Checked = True
            LogToolStripMenuItem.Checked = True
        Catch ex As Exception

        End Try
        Try
            ' DeleteSetting throws when the value is absent, such as after an earlier reset, so it
            ' has its own empty Catch independent of the block above.
            DeleteSetting("Pegasus", instance, "tab_status")
        Catch
        End Try

    End Sub

    Private Sub PowerGlobalStrip_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerGlobalStrip.ButtonClick
        ' The button face performs the global ON action by calling that menu item's handler
        ' directly with the same arguments.
        GlobalONToolStripMenuItem_Click(sender, e)

    End Sub
    Private Sub GlobalUSBONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlobalUSBONToolStripMenuItem.Click
        ' This item and the one below forward to the USB hub on and off handlers with the original
        ' sender and arguments, so menu and button share one code path.
        USBHubOn_Click(sender, e)
    End Sub

    Private Sub GlobalUSBOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlobalUSBOFFToolStripMenuItem.Click
        USBHubOff_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Runs on the BackgroundWorker thread. It enumerates every present device and keeps those
    ''' whose parent device ID starts with "USB\" and whose location and description pass the filter
    ''' below. For each of these it lists the bus-reported description with its location in
    ''' DevicesListView. Every list change goes through Invoke, and each call waits until the UI
    ''' thread has run it.
    ''' </summary>
    Private Sub WorkerUSBList_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles WorkerUSBList.DoWork
        Dim ClassGuid As New Guid

        Dim Flags As DiGetClassFlags
        Dim DevicesHandle As IntPtr
        Dim DeviceInfoData As SP_DEVINFO_DATA
        Dim Success As Boolean

        Try

            ' DIGCF_ALLCLASSES makes SetupAPI ignore the empty class GUID and return devices of
            ' every class; DIGCF_PRESENT limits them to devices currently attached.
            Flags = (DiGetClassFlags.DIGCF_PRESENT Or DiGetClassFlags.DIGCF_ALLCLASSES Or DiGetClassFlags.DIGCF_PROFILE)

            Dim index As Integer = 0
            DevicesHandle = SetupDiGetClassDevs(ClassGuid, Nothing, IntPtr.Zero, Flags)


            ' The list view belongs to the UI thread, so this worker changes it through Invoke.
            Invoke(New DelegateInvoke(Sub() DevicesListView.BeginUpdate()))
            Invoke(New DelegateInvoke(Sub() DevicesListView.Items.Clear()))
            Do
                Dim buffer(2 * 1024) As Byte
                Dim requiredSize As Integer = 0
                Dim pnpParent As UInteger = 0
                Dim pnpChild As UInteger = 0
                Dim locationString, deviceDescriptionString As String
                Dim deviceInstanceIDString As String = ""
                ' SetupAPI requires CbSize to hold the structure size before each enumeration
                ' call, or the call fails.
                DeviceInfoData.CbSize = Marshal.SizeOf(DeviceInfoData)

                'Fetches information for the next device.
                Success = SetupDiEnumDeviceInfo(DevicesHandle, index, DeviceInfoData)
                ' The enumeration call returns False once index passes the last device in the set,
                ' which ends the loop here.
                If Not Success Then Exit Do


                ' A zero return means the parent device node was found; the ID tested below
                ' belongs to the parent, not to the device itself.
                If (CM_Get_Parent(pnpParent, DeviceInfoData.DevInst, 0) = 0) Then

                    requiredSize = 0

                    ' The size is counted in characters without the terminator, which is why the
                    ' decode below multiplies it by 2 to get UTF-16 bytes; a 20-character ID
                    ' decodes 40 bytes.
                    CM_Get_Device_ID_Size(requiredSize, pnpParent, 0)

                    If CM_Get_Device_ID(pnpParent, buffer, (2 * 1024), 0) = 0 Then

                        deviceInstanceIDString = Encoding.Unicode.GetString(buffer, 0, requiredSize * 2)
                    End If

                End If

                CM_Get_Child(pnpChild, DeviceInfoData.DevInst, 0)


                ' Devices whose parent is not a USB device, or whose parent ID could not be read
                ' and so stays empty, are skipped.
                If deviceInstanceIDString.StartsWith("USB\") Then

                    Dim Buffer1(2 * 1024) As Byte
                    Dim Buffer2(2 * 1024) As Byte
                    Dim Buffer3(2 * 1024) As Byte


                    ' Here requiredSize is reported in bytes and includes the terminating null, so
                    ' the decoded string keeps a trailing null character; the Contains checks
                    ' below are unaffected by it.
                    SetupDiGetDeviceRegistryProperty(DevicesHandle, DeviceInfoData, SetupDiGetDeviceRegistryPropertyEnum.SPDRP_LOCATION_INFORMATION, IntPtr.Zero, Buffer3, (2 * 1024), requiredSize)



                    locationString = System.Text.Encoding.Unicode.GetString(Buffer3, 0, requiredSize)

                    ' Reset so that a zero after the friendly-name call signals that no friendly
                    ' name came back, which selects the device description instead.
                    requiredSize = 0

                    SetupDiGetDeviceRegistryProperty(DevicesHandle, DeviceInfoData, SetupDiGetDeviceRegistryPropertyEnum.SPDRP_FRIENDLYNAME, IntPtr.Zero, Buffer1, (2 * 1024), requiredSize)

                    If requiredSize = 0 Then
                        SetupDiGetDeviceRegistryProperty(DevicesHandle, DeviceInfoData, SetupDiGetDeviceRegistryPropertyEnum.SPDRP_DEVICEDESC, IntPtr.Zero, Buffer1, (2 * 1024), requiredSize)
                    End If

                    deviceDescriptionString = Encoding.Unicode.GetString(Buffer1, 0, requiredSize)


                    requiredSize = 0

                    SetupDiGetDeviceRegistryProperty(DevicesHandle, DeviceInfoData, SetupDiGetDeviceRegistryPropertyEnum.SPDRP_MFG, IntPtr.Zero, Buffer2, (2 * 1024), requiredSize)

                    ' Try to use MSDN RFE

                    DEVPKEY_Device_BusReportedDeviceDesc = New DEVPROPKEY

                    DEVPKEY_Device_BusReportedDeviceDesc.fmtid = New Guid("540B947E-8B40-45BC-A8A2-6A0B894CBDA2")
                    DEVPKEY_Device_BusReportedDeviceDesc.pid = 4

                    Dim propType As UInteger = 0
                    ' Unmanaged buffer of 260 characters; it is freed right after its contents are
                    ' copied into a managed string.
                    Dim psReported As IntPtr = Runtime.InteropServices.Marshal.AllocHGlobal(260 * Runtime.InteropServices.Marshal.SystemDefaultCharSize)
                    ' A device with no bus-reported description reads as an empty string.
                    Marshal.WriteInt16(psReported, 0)

                    SetupDiGetDeviceProperty(DevicesHandle, DeviceInfoData, DEVPKEY_Device_BusReportedDeviceDesc, propType, psReported, 260 * Marshal.SystemDefaultCharSize, requiredSize, 0)


                    Dim sBusReportedDeviceDesc As String = Marshal.PtrToStringUni(psReported)
                    Marshal.FreeHGlobal(psReported)
                    'if the location contains Port_#0001 then skip. Port_#+number is used to uniquely define multiple ftdi chips connected at the same time 
                    If (locationString.Contains("Port_#") And Not locationString.Contains("Port_#0001")) And (Not deviceDescriptionString.Contains("USB Hub")) Then
                        ' Example: a location of "Port_#0003.Hub_#0002" with a description not
                        ' containing "USB Hub" is listed. The item text is the bus-reported
                        ' description and its sub-item is the location.
                        Dim listing As New System.Windows.Forms.ListViewItem(sBusReportedDeviceDesc)
                        ' Each Invoke blocks the worker until the UI thread has added the item, so
                        ' the sub-item is only added once the item is in the list.
                        Invoke(New DelegateInvoke(Sub() DevicesListView.Items.AddRange(New System.Windows.Forms.ListViewItem() {listing})))
                        Invoke(New DelegateInvoke(Sub() listing.SubItems.Add(locationString)))

                    End If

                End If

                ' index advances for skipped devices too, since SetupAPI numbers every device in
                ' the set.
                index = index + 1
            Loop Until Success = False

        Catch ex As Exception
            ' Any exception ends the listing early and resets usb_list_idx; the Finally still
            ' releases the device set.
            usb_list_idx = 0
        Finally
            ' The handle from SetupDiGetClassDevs is released with SetupDiDestroyDeviceInfoList;
            ' EndUpdate lets the list view repaint with everything added since BeginUpdate.
            If DevicesHandle <> IntPtr.Zero Then
                SetupDiDestroyDeviceInfoList(DevicesHandle)
                Invoke(New DelegateInvoke(Sub() DevicesListView.EndUpdate()))
            End If
        End Try
        ' Keeps the worker busy for two more seconds after each pass before it completes.
        System.Threading.Thread.Sleep(2000)

    End Sub

    Private Sub LogInLabel10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogInLabel10.Click

    End Sub

    Private Sub log_messages(ByVal Command As String)
        ' Every command handled below must carry a value after ":", because tempString(1) is read
        ' without checking how many parts the split produced. The P8 and PD status queries carry
        ' none, so those two branches take only commands with a ":".
        Dim tempString() As String = Command.Split(":"c)
        ' Stays Nothing unless a branch assigns it, and Nothing concatenates as an empty string.
        Dim Devicestring As String
        ' The dew ports P5 to P7 map to the names Dew A to Dew C; for example "P6:80" logs "Dew
        ' B->80".
        If Command.StartsWith("P5") Or Command.StartsWith("P6") Or Command.StartsWith("P7") Then
            If tempString(0) = "P5" Then Devicestring = "Dew A"
            If tempString(0) = "P6" Then Devicestring = "Dew B"
            If tempString(0) = "P7" Then Devicestring = "Dew C"
            LogBox.AppendText(Date.Now & " Port change: " & Devicestring & "->" & tempString(1))
            LogBox.AppendText(Environment.NewLine)

        ElseIf Command.StartsWith("P8:") Then

            ' SelectionColor applies to text appended after it, so branches that do not set it
            ' write in whatever color was set last.
            LogBox.SelectionColor = Color.Yellow
            LogBox.AppendText(Date.Now & " Adjustable Port Voltage Select: ->" & tempString(1) & "V")
            LogBox.AppendText(Environment.NewLine)

        ElseIf Command.StartsWith("P1") Or Command.StartsWith("P2") Or Command.StartsWith("P3") Or Command.StartsWith("P4") Then
            LogBox.SelectionColor = Color.Yellow
            ' A value of 1 reads ON and any other value reads OFF, while a number above 1 is shown
            ' as is: "P2:0" logs OFF, "P2:1" ON, "P2:12" 12. CDbl throws on a non-numeric value.
            If tempString(1) = "1" Then Devicestring = "ON" Else Devicestring = "OFF"
            If CDbl(tempString(1)) > 1 Then Devicestring = tempString(1)
            LogBox.AppendText(Date.Now & " Port change:  " & tempString(0) & "->" & Devicestring)
            LogBox.AppendText(Environment.NewLine)

        ElseIf Command.StartsWith("U1") Or Command.StartsWith("U2") Or Command.StartsWith("U3") Or Command.StartsWith("U4") Or Command.StartsWith("U5") Or Command.StartsWith("U6") Then
            ' USB ports U1 to U6 are logged only as ON for "1" or OFF for any other value.
            If tempString(1) = "1" Then Devicestring = "ON" Else Devicestring = "OFF"
            LogBox.SelectionColor = Color.Yellow
            LogBox.AppendText(Date.Now & " USB change: " & tempString(0) & "->" & Devicestring)
            LogBox.AppendText(Environment.NewLine)

        ElseIf Command.StartsWith("SG") Then
            ' SG carries a relative step count and SM an absolute position; both values are logged
            ' unchanged.
            LogBox.AppendText(Date.Now & " Motor Move (steps) ->" & tempString(1))
            LogBox.AppendText(Environment.NewLine)

        ElseIf Command.StartsWith("SM") Then
            LogBox.AppendText(Date.Now & " Motor Move Absolute Position ->" & tempString(1))
            LogBox.AppendText(Environment.NewLine)

        ElseIf Command.StartsWith("PZ") Then
            ' PZ switches the 12V and dew ports together; "1" logs ON and any other value OFF.
            If tempString(1) = "1" Then Devicestring = "ON" Else Devicestring = "OFF"
            LogBox.SelectionColor = Color.Yellow

            LogBox.AppendText(Date.Now & " Global Enable/Disable 4x12V & Dew Heater Ports ->" & Devicestring)
            LogBox.AppendText(Environment.NewLine)
        ElseIf Command.StartsWith("PD:") Then
            ' Values 0 to 7 name which dew outputs use auto-dew; any other value leaves
            ' Devicestring unset, so the line ends right after "->".
            If tempString(1) = "0" Then Devicestring = "Disabled"
            If tempString(1) = "1" Then Devicestring = "for all Dew Outputs"
            If tempString(1) = "2" Then Devicestring = "for DewA output"
            If tempString(1) = "3" Then Devicestring = "for DewB output"
            If tempString(1) = "4" Then Devicestring = "for DewC output"
            If tempString(1) = "5" Then Devicestring = "for DewA + DewB outputs"
            If tempString(1) = "6" Then Devicestring = "for DewA + DewC outputs"
            If tempString(1) = "7" Then Devicestring = "for DewB + DewC outputs"
            LogBox.AppendText(Date.Now & "Autodew set to: ->" & Devicestring)
            LogBox.AppendText(Environment.NewLine)

        End If


    End Sub


    ''' <summary>
    ''' When the slider is released, the user is asked to confirm and the chosen level is sent to
    ''' the controller as a PD command; declining sends nothing.
    ''' </summary>
    Private Sub DewAggrBar_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DewAggrBar.MouseUp
        Dim resultaggr As MsgBoxResult
        resultaggr = MsgBox("This is a one-off setting stored in memory and retrieved during controller startup. Do you want to set auto-dew to power level ->" & DewAggrBar.Value & "?    We recommend to set the value to 8", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Auto-Dew Heater Aggresiveness")
        If resultaggr = MsgBoxResult.Yes Then
            Try
                ' & binds looser than + and *, so the value sent is 50 + level × 20: level 8 sends
                ' "PD:210" and level 1 sends "PD:70". Errors from sending are swallowed.
                CommandString("PD:" & 50 + DewAggrBar.Value * 20, False)
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub DewAggrBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DewAggrBar.Click
        ' Levels below 8 show the bar in blue and 8 and above in dark red, matching the
        ' recommended value quoted in the prompt.
        If DewAggrBar.Value < 8 Then
            DewAggrBar.StripAmountColour = Color.FromArgb(23, 119, 151)
        ElseIf DewAggrBar.Value >= 8 Then
            DewAggrBar.StripAmountColour = Color.DarkRed
            DewAggrBar.Refresh()
        End If

    End Sub


    Private Sub i2cResetBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i2cResetBtn.Click


        Dim result As MsgBoxResult

        result = MsgBox("Are you sure you want to reset peripheral devices communication?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "WARNING")
        If result = MsgBoxResult.Yes Then
            Try

                ' PI is sent only after the user confirms, and send errors are ignored.
                CommandString("PI", False)


            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub USBListingexperimentalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USBListingexperimentalToolStripMenuItem.Click
        If USBListingexperimentalToolStripMenuItem.Checked = True Then
            DevicesListView.View = View.Details
            USBListingexperimentalToolStripMenuItem.Checked = True
        Else
            DevicesListView.View = View.Tile
            USBListingexperimentalToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub motor_speed_custom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motor_speed_custom.Click
        ' The four speed items act as a single choice: the custom one is checked and the others
        ' cleared before the prompt, even if the entry is later rejected.
        motor_speed_pega.Checked = False
        motor_speed_hsm.Checked = False
        motor_speed_low.Checked = False
        motor_speed_custom.Checked = True
        Dim result As String
        result = ""
        ' result starts empty and is tested after the prompt returns; an empty result skips
        ' everything below.
        frmPrompt.Show("Set Max Speed of Motor", "Please note that each stepper motor has a max speed limit." & vbNewLine & "If you set a higher speed than the motor can support," & vbNewLine & "motor will start losing steps.", "Enter max speed number", result, False)
        If Not (result Is String.Empty) Then


            ' Rejects non-numeric text. With Option Strict Off the comparison that follows
            ' converts the string to a number, so "-5" is refused, while "400" sends "SS:400" and
            ' relabels the item "Custom (400)".
            If Not (IsNumeric(result) = True) And Not (result = "") Or result = Nothing Then
                MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, Title:="Input error")
            ElseIf result < 0 Then
                MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, Title:="Input error")
            Else
                CommandString("SS:" & result, False)
                motor_speed_custom.Text = "Custom (" & result & ")"
                MsgBox("Motor Max Speed set to: " & result, MsgBoxStyle.Information, "Motor Max Speed")
            End If


        End If
    End Sub

    Private Sub motor_backlash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motor_backlash.Click

        ' Checking the item prompts for a compensation amount and sends it as SB; unchecking sends
        ' SB:0, updates the tooltip and clears the check.
        If motor_backlash.CheckState = CheckState.Checked Then
            Dim result As String
            result = ""
            frmPrompt.Show("Set Motor backlash compensation", "Each geared motor has an amount of backlash, a clearance or lost" & vbNewLine & "motion in the mechanism caused by gaps between the parts." & vbNewLine & "This function allows the compensation of this gap", "Enter motor backlash compensation number", result, False)
            If Not (result Is String.Empty) Then


                ' Same validation as the custom speed: non-numeric or negative input only shows an
                ' error, while "30" sends "SB:30" and shows the amount in the tooltip.
                If Not (IsNumeric(result) = True) And Not (result = "") Or result = Nothing Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, Title:="Input error")

                ElseIf result < 0 Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, Title:="Input error")
                Else
                    CommandString("SB:" & result, False)
                    motor_backlash.ToolTipText = "Backlash Compensation is ON: (" & result & ")"
                End If
            End If

        Else
            CommandString("SB:0", False)
            motor_backlash.ToolTipText = "Backlash Compensation is OFF"
            motor_backlash.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' The relative name resolves against the process's current directory, and Process.Start opens
    ''' the file with the program associated with its type.
    ''' </summary>
    Private Sub LogInButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fileNm As String
        fileNm = "changelog.txt"
        If System.IO.File.Exists(fileNm) = True Then

            System.Diagnostics.Process.Start(fileNm)

        Else
            MsgBox("Changelog Does Not Exist", MsgBoxStyle.Exclamation, "File not found")
        End If
    End Sub


    ''' <summary>
    ''' Sets form_close before anything else, saves the window position and user-edited names under
    ''' the instance's settings, exports logs when exit_val is set, then starts the auto-exit
    ''' countdown.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        form_close = True

        Try
            ' Failures while saving settings are swallowed so that closing continues.
            SaveSetting("Pegasus", instance, "loc_x", Location.X)
            SaveSetting("Pegasus", instance, "loc_y", Location.Y)

            SaveSetting("Pegasus", instance, "out1name", Out1Label.Text)
            SaveSetting("Pegasus", instance, "out2name", Out2Label.Text)
            SaveSetting("Pegasus", instance, "out3name", Out3Label.Text)
            SaveSetting("Pegasus", instance, "out4name", Out4Label.Text)

            SaveSetting("Pegasus", instance, "dewAname", DewALabel.Text)
            SaveSetting("Pegasus", instance, "dewBname", DewBLabel.Text)
            SaveSetting("Pegasus", instance, "dewCname", DewCLabel.Text)

            SaveSetting("Pegasus", instance, "data1name", Data1Txt.Text)
            SaveSetting("Pegasus", instance, "data2name", Data2Txt.Text)
            SaveSetting("Pegasus", instance, "data3name", Data3Txt.Text)
            SaveSetting("Pegasus", instance, "data4name", Data4Txt.Text)
            SaveSetting("Pegasus", instance, "data5name", Data5Txt.Text)
            SaveSetting("Pegasus", instance, "data6name", Data6Txt.Text)

        Catch
        End Try


        If exit_val = True Then
            exportlogs()
        End If

        ' Timer2 keeps ticking while the modal message box is open, because the box runs its own
        ' message loop. When the countdown ends, the timer presses Enter, which accepts Yes, the
        ' default button.
        Timer2.Start()
        If isConnected Then
            Dim result3 As System.Windows.Forms.DialogResult
            result3 = MessageBox.Show("Do you want to exit? Automatic exit in 5 seconds", "Are you sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Answering No cancels the close and restores form_close, stops the countdown and
            ' resets seconds, so the next close attempt starts fresh from 5.
            If result3 = DialogResult.No Then
                form_close = False
                Timer2.Stop()
                seconds = 5
                e.Cancel = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' Example: with seconds at 5, the fifth tick brings it to 0, sends Enter to the active window
    ''' through SendKeys and stops the timer.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Counts down once per tick. A cancelled close sets seconds back to 5 for the next attempt.
        seconds = seconds - 1
        If seconds < 1 Then
            SendKeys.SendWait("~")
            Timer2.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Persists the auto-connect choice as "1" or "0" in the instance's settings each time the
    ''' check changes.
    ''' </summary>
    Private Sub AutoConnectSelect_CheckedChanged(ByVal sender As System.Object) Handles AutoConnectSelect.CheckedChanged
        If AutoConnectSelect.Checked = True Then
            SaveSetting("Pegasus", instance, "autoconnect", "1")
        Else
            SaveSetting("Pegasus", instance, "autoconnect", "0")
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both numeric boxes; the sender decides which track bar is updated.
    ''' </summary>
    Private Sub DewNum2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DewNum2.KeyPress, DewNum1.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                ' Enter copies the numeric value to its own track bar. A value outside the bar's
                ' range throws and is ignored here.
                If sender Is DewNum1 Then
                    DewTrackBar1.Value = DewNum1.Value
                Else
                    DewTrackBar2.Value = DewNum2.Value
                End If
            End If
        Catch
        End Try
    End Sub
End Class
