' Handles form events that send short text commands to a connected device through CommandString,
' keep the motor step preset buttons and their registry copies in step, rebuild a list of attached
' USB devices through the Windows setup and configuration manager APIs, and export the four sensor
' charts as CSV and PNG files. A preset edit goes from a right-click prompt into a paired plus and
' minus button and then through save_to_reg, which rewrites every preset at once. Timer3_Tick
' clears and refills DevicesListView and shares usb_list_idx with the selection handler. Exports
' go into a folder named to the minute under My Documents, and their dialogs are skipped while
' form_close is set.
Imports System.Security.Cryptography
Imports System.Text
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Data
Imports System.Management
Imports System.Diagnostics
Imports System.Threading.Thread
Imports System.EventArgs
Imports System.Drawing
Imports System.Threading.Timer
Imports Microsoft.Win32
Imports System.Windows
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Motor Max_Speed Menu Items"
    'Changes Maximum Speed
    Private Sub motor_speed_hsm_Click(sender As Object, e As EventArgs) Handles motor_speed_hsm.Click
        ' The speed items behave like a radio group: the chosen one is checked, the others are
        ' cleared, and the custom item's caption goes back to Custom so it no longer shows an
        ' earlier value.
        motor_speed_pega.Checked = False
        motor_speed_hsm.Checked = True
        motor_speed_low.Checked = False
        motor_speed_custom.Checked = False
        motor_speed_custom.Text = "Custom"
        ' The limit travels as text after SS:, so the number in the message below has to be kept
        ' equal to the number sent.
        CommandString("SS:1000", False)
        MsgBox("Motor Max Speed set to: 1000", MsgBoxStyle.Information, "Motor Max Speed")
    End Sub

    'Changes Maximum Speed
    Private Sub motor_speed_low_Click(sender As Object, e As EventArgs) Handles motor_speed_low.Click
        motor_speed_pega.Checked = False
        motor_speed_hsm.Checked = False
        motor_speed_low.Checked = True
        motor_speed_custom.Checked = False
        motor_speed_custom.Text = "Custom"
        ' Same pattern as the other speed item, with 200 as the limit sent in SS:200.
        CommandString("SS:200", False)
        MsgBox("Motor Max Speed set to: 200", MsgBoxStyle.Information, "Motor Max Speed")
    End Sub

#End Region

#Region "USB LIST VIEW"
    'Store USB Device 
    'assign idx to usb list device
    Private Sub DevicesListView_SelectedIndexChanged(sender As Object, e As EventArgs)

        ' Any exception is swallowed. This covers the moment the selection is cleared and
        ' SelectedIndices is empty, when reading index 0 throws.
        Try

            ' The index is kept in usb_list_idx, which Timer3_Tick sets back to 0 when its rebuild
            ' fails.
            usb_list_idx = DevicesListView.SelectedIndices(0)

            'keep focus 
            DevicesListView.FocusedItem = DevicesListView.Items.Item(usb_list_idx)

            'Colorize selected usb device
            DevicesListView.Items.Item(usb_list_idx).BackColor = Color.SteelBlue

        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Rebuilds DevicesListView from scratch. It enumerates every present device in every setup
    ''' class and keeps only those whose parent device ID begins with USB\. For each one it reads
    ''' the location, friendly name and bus-reported description. It lists only devices whose
    ''' location names a port other than Port_#0001 and whose name does not contain USB Hub.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs)

        Dim guid As System.Guid = New System.Guid
        ' DIGCF_ALLCLASSES makes the call ignore the class GUID and return devices of every class.
        ' DIGCF_PRESENT limits the set to devices currently attached, and DIGCF_PROFILE limits it
        ' to the current hardware profile.
        Dim flags As DiGetClassFlags = DiGetClassFlags.DIGCF_PRESENT _
          Or DiGetClassFlags.DIGCF_ALLCLASSES _
          Or DiGetClassFlags.DIGCF_PROFILE

        ' devinfo is the enumeration index. It starts at 0 and goes up by one on each pass of the
        ' loop.
        Dim devinfo As Integer
        Dim hDevInfo As System.IntPtr
        Dim success As Boolean
        Dim buffer_id As Byte()
        ' size_pid_buffer is reused for lengths in two units: characters from
        ' CM_Get_Device_ID_Size and bytes from the registry property calls. Each GetString below
        ' must therefore match the unit of the call that set it last.
        Dim size_pid_buffer As Integer
        Dim devInfoData As SP_DEVINFO_DATA
        Dim serialNumber As String


        Try
            ' Get device information handle.
            devinfo = 0
            ' The returned handle must be released with SetupDiDestroyDeviceInfoList, which the
            ' Finally block does.
            hDevInfo = SetupDiGetClassDevs(Guid, vbNullString, IntPtr.Zero, flags)

            ' Populate device info.
            DevicesListView.BeginUpdate()
            ' Clearing first means the list shows only this pass. Any highlight set by the
            ' selection handler is lost along with the old items.
            DevicesListView.Items.Clear()

            ' The loop asks for device index 0, 1, 2 and so on until SetupDiEnumDeviceInfo returns
            ' False, and leaves at once on that call.
            Do
                ' ReDim without Preserve gives a fresh zeroed buffer on each pass, so bytes from
                ' the previous device's ID cannot carry into this one.
                ReDim buffer_id(2048)


                'SetupDiEnumDeviceInfo sets up a SP_DEVINFO_DATA structure that contains information about a device.
                'It uses the index value to set this structure. This index starts at zero and increments by one each time the function is called.
                'When the function returns False, the user has iterated through all the devices, and SetupDiEnumDeviceInfo returned the 259 error code.
                'cbSize: The size, in bytes, of the SP_DEVINFO_DATA structure.
                size_pid_buffer = 0

                Dim parent As UInteger = 0
                Dim child As UInteger = 0

                'get serial number
                serialNumber = ""

                ' If device info can be retrieved...
                devInfoData.cbSize = Marshal.SizeOf(devInfoData)

                'get device info
                success = SetupDiEnumDeviceInfo(hDevInfo, devinfo, devInfoData)
                ' SetupDiEnumDeviceInfo returns False once the index passes the last device, and
                ' this is the normal end of the loop. The Loop While test is only reached with
                ' success True.
                If Not success Then Exit Do

                ' The filter looks at the parent's instance ID rather than the device's own. Only
                ' children of a node whose ID starts with USB\ go on to be listed.
                If CM_Get_Parent(parent, devInfoData.devInst, 0) = 0 Then

                    'get size of buffer_id string
                    size_pid_buffer = 0
                    ' The size comes back in characters and excludes the terminating null, so it
                    ' is doubled for the UTF-16 decode below. For example, an ID of 30 characters
                    ' is decoded from 60 bytes.
                    CM_Get_Device_ID_Size(size_pid_buffer, parent, 0)
                    'populate buffer_id bytes
                    If CM_Get_Device_ID(parent, buffer_id, 2048, 0) = 0 Then
                        ' If the ID call fails, serialNumber stays empty and the StartsWith test
                        ' below skips the device.
                        serialNumber = System.Text.Encoding.Unicode.GetString(buffer_id, 0, size_pid_buffer * 2)
                    End If
                End If
                CM_Get_Child(child, devInfoData.devInst, 0)

                ' Only devices under a USB parent go on to the property reads. All others fall
                ' straight through to the index increment.
                If serialNumber.StartsWith("USB\") Then

                    'Device Description: name of the device. This can be user-entered and is not guaranteed to be unique per physical device
                    Dim buffer_friendly_name(2048) As Byte
                    Dim buffer_manufacturer(2048) As Byte
                    Dim buffer_location(2048) As Byte
                    Dim LocationInfo As String
                    Dim FriendlyName As String

                    'Get Port name
                    SetupDiGetDeviceRegistryProperty(hDevInfo, devInfoData, _
                                                     SetupDiGetDeviceRegistryPropertyEnum.SPDRP_LOCATION_INFORMATION, _
                                                     IntPtr.Zero, buffer_location, 2048, size_pid_buffer)
                    ' The required size from this property call is in bytes, so it is passed to
                    ' GetString without doubling, unlike the device ID above.
                    LocationInfo = System.Text.Encoding.Unicode.GetString(buffer_location, 0, size_pid_buffer)

                    'get friendly name
                    'get device description
                    'can return 125 error 'The specified file could not be found'
                    size_pid_buffer = 0
                    SetupDiGetDeviceRegistryProperty(hDevInfo, devInfoData, _
                                                     SetupDiGetDeviceRegistryPropertyEnum.SPDRP_FRIENDLYNAME, _
                                                     IntPtr.Zero, buffer_friendly_name, 2048, size_pid_buffer)
                    ' A size of 0 means no friendly name came back, so the device description is
                    ' read into the same buffer and its size is used instead.
                    If size_pid_buffer = 0 Then
                        SetupDiGetDeviceRegistryProperty(hDevInfo, devInfoData, _
                                                     SetupDiGetDeviceRegistryPropertyEnum.SPDRP_DEVICEDESC, _
                                                     IntPtr.Zero, buffer_friendly_name, 2048, size_pid_buffer)
                    End If
                    ' FriendlyName is used only for the USB Hub exclusion below. The text shown in
                    ' the list comes from BusDescription.
                    FriendlyName = System.Text.Encoding.Unicode.GetString(buffer_friendly_name, 0, size_pid_buffer)

                    ' Get the manufacturer.
                    size_pid_buffer = 0
                    SetupDiGetDeviceRegistryProperty(hDevInfo, devInfoData, _
                                                     SetupDiGetDeviceRegistryPropertyEnum.SPDRP_MFG, _
                                                     IntPtr.Zero, buffer_manufacturer, 2048, size_pid_buffer)

                    'get bus reported description friendly name works only on windows 8
                    DEVPKEY_Device_BusReportedDeviceDesc = New DEVPROPKEY
                    ' DEVPKEY_Device_BusReportedDeviceDesc is a form-level field. It is rebuilt
                    ' with the same GUID and property id for every matching device before being
                    ' passed to SetupDiGetDeviceProperty.
                    DEVPKEY_Device_BusReportedDeviceDesc.fmtid = New Guid("540B947E-8B40-45BC-A8A2-6A0B894CBDA2")
                    DEVPKEY_Device_BusReportedDeviceDesc.pid = 4

                    ' Receives the property type that SetupDiGetDeviceProperty reports. The buffer
                    ' is read back as a Unicode string whatever type is written here.
                    Dim bus_description_data_type As UInteger = 0
                    ' SetupDiGetDeviceProperty requires its output buffer to be large.
                    ' Notice that the value type is UInt32 but the hGlobal is allocated in chars
                    ' so that marshalling back to a Unicode string at the end of this function will
                    ' work correctly.
                    Dim bus_description_unicode As IntPtr = Marshal.AllocHGlobal(260 * Marshal.SystemDefaultCharSize)
                    ' An empty string is left in place for a device that has no such description.
                    Marshal.WriteInt16(bus_description_unicode, 0)

                    ' The return value is not checked. If nothing is written, the zero stored
                    ' above makes BusDescription an empty string rather than leftover memory.
                    SetupDiGetDeviceProperty(hDevInfo, devInfoData,
                         DEVPKEY_Device_BusReportedDeviceDesc,
                         bus_description_data_type,
                         bus_description_unicode, 260 * Marshal.SystemDefaultCharSize, size_pid_buffer, 0)


                    'marshals bus_description unmanaged obj into managed one
                    Dim BusDescription = Marshal.PtrToStringUni(bus_description_unicode)
                    ' The unmanaged block is freed once the managed copy exists. BusDescription no
                    ' longer depends on it.
                    Marshal.FreeHGlobal(bus_description_unicode)

                    ' For example, a location of Port_#0003.Hub_#0002 is listed, but
                    ' Port_#0001.Hub_#0002, a location with no Port_# text, or any name containing
                    ' USB Hub is dropped. And does not short-circuit here, so all three tests
                    ' always run.
                    If LocationInfo.Contains("Port_#") And (Not LocationInfo.Contains("Port_#0001")) And (Not FriendlyName.Contains("USB Hub")) Then

                        ' The bus-reported description becomes the item text and the location
                        ' becomes the first subitem, so the column order of DevicesListView must
                        ' match.
                        Dim Listing As New ListViewItem(BusDescription)
                        DevicesListView.Items.AddRange(New ListViewItem() {Listing})
                        Listing.SubItems.Add(LocationInfo)

                    End If
                End If

                ' Advances to the next device index. The Exit Do above ends the loop once no
                ' device is left.
                devinfo = devinfo + 1
            Loop While success

        Catch ex As Exception
            ' Any failure during the rebuild sets the stored selection back to the first row.
            usb_list_idx = 0

        Finally
            ' Only a nonzero handle is destroyed, and EndUpdate is called under the same test.
            If hDevInfo <> IntPtr.Zero Then
                SetupDiDestroyDeviceInfoList(hDevInfo) ' Call this when you've finished using the device info list.
                DevicesListView.EndUpdate()
            End If
        End Try

    End Sub


#End Region


#Region "Save Json Settings"
    ' Add Smart Hub settings to Json Settings

    Private Sub LogInButton6_Click(sender As Object, e As EventArgs) Handles LogInButton6.Click
        'send hub enable command
        Try
            ' Convert.ToInt16 turns each check box's Boolean into 1 or 0, giving one digit per
            ' port in order from usb1 to usb6. For example, with only ports 1 and 3 checked the
            ' command is US:101000.
            CommandString("US:" & Convert.ToInt16(usb1.Checked) & Convert.ToInt16(usb2.Checked) _
                          & Convert.ToInt16(usb3.Checked) & Convert.ToInt16(usb4.Checked) _
                          & Convert.ToInt16(usb5.Checked) & Convert.ToInt16(usb6.Checked), False)

            ' This confirmation appears only if CommandString returned without throwing.
            MsgBox("USB Hub startup config stored in EEPROM", MsgBoxStyle.Information)
        Catch ex As Exception
            ' Any exception from building or sending the command lands here and is reported as a
            ' missing connection.
            MsgBox("Connect to UPBv2 first", MsgBoxStyle.Exclamation, "Ultimate Powerbox v2")
        End Try
    End Sub


#End Region

    Private Sub ToolStripButton2_Click_2(sender As Object, e As EventArgs)

    End Sub

#Region "Motor Preset"

    'Motor Presets
    Private Sub xs_motor_step_plus_1_MouseDown(sender As Object, e As MouseEventArgs) Handles xs_motor_step_plus_1.MouseDown
        ' Only a right click opens the preset editor. Other buttons do nothing in this handler.
        If e.Button = MouseButtons.Right Then
            Dim ret As String = ""
            ' ret is passed in alongside the current caption and is read afterwards as the entered
            ' value.
            frmPrompt.Show("Name Preset 1", "Enter steps as a positive numeric value", xs_motor_step_plus_1.Text, ret, False)
            ' When ret still refers to String.Empty, the edit is dropped silently and nothing is
            ' saved.
            If String.ReferenceEquals(ret, String.Empty) Then
                'nop
            Else
                ' And binds tighter than Or, so this rejects a non-empty, non-numeric entry. It
                ' also rejects an empty one, because ret = Nothing is True for an empty string.
                If Not IsNumeric(ret) And ret <> "" Or ret = Nothing Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If

                ' ret is a string compared with an Integer, so it is converted to a number first.
                ' An entry of -5 is rejected, while 0 and 250 pass.
                If ret < 0 Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If
                ' The plus button shows the value and the paired minus button shows the same value
                ' with a leading minus, so 250 gives 250 and -250.
                xs_motor_step_plus_1.Text = ret
                xs_motor_step_min_1.Text = "-" & ret
                xs_motor_step_plus_1.Refresh()
                xs_motor_step_min_1.Refresh()
                ' save_to_reg writes all eight presets at once, not only the one just edited.
                save_to_reg()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Writes the four xs presets and the four motor presets with SaveSetting, under the section
    ''' named by instance, so each instance keeps its own values. Only the plus captions are stored,
    ''' because each minus caption is derived from its plus value. Any failure is ignored.
    ''' </summary>
    Private Sub save_to_reg()
        'save speed settings to regedit
        Try
            SaveSetting("Pegasus", instance, "xs_rate1value", xs_motor_step_plus_1.Text)
            SaveSetting("Pegasus", instance, "xs_rate2value", xs_motor_step_plus_2.Text)
            SaveSetting("Pegasus", instance, "xs_rate3value", xs_motor_step_plus_3.Text)
            SaveSetting("Pegasus", instance, "xs_rate4value", xs_motor_step_plus_4.Text)

            SaveSetting("Pegasus", instance, "motor_rate1", motor_step_plus_1.Text)
            SaveSetting("Pegasus", instance, "motor_rate2", motor_step_plus_2.Text)
            SaveSetting("Pegasus", instance, "motor_rate3", motor_step_plus_3.Text)
            SaveSetting("Pegasus", instance, "motor_rate4", motor_step_plus_4.Text)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The minus button shares its plus button's editor, so editing from either side updates both
    ''' captions.
    ''' </summary>
    Private Sub xs_motor_step_min_1_MouseDown(sender As Object, e As MouseEventArgs) Handles xs_motor_step_min_1.MouseDown
        If e.Button = MouseButtons.Right Then
            xs_motor_step_plus_1_MouseDown(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the first xs preset, applied to the second pair of buttons.
    ''' </summary>
    Private Sub xs_motor_step_plus_2_MouseDown(sender As Object, e As MouseEventArgs) Handles xs_motor_step_plus_2.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim ret As String = ""
            frmPrompt.Show("Name Preset 2", "Enter steps as a positive numeric value", xs_motor_step_plus_2.Text, ret, False)
            If String.ReferenceEquals(ret, String.Empty) Then
                'nop
            Else
                If Not IsNumeric(ret) And ret <> "" Or ret = Nothing Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If

                If ret < 0 Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If
                xs_motor_step_plus_2.Text = ret
                xs_motor_step_min_2.Text = "-" & ret
                xs_motor_step_plus_2.Refresh()
                xs_motor_step_min_2.Refresh()
                save_to_reg()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the first xs preset, applied to the third pair of buttons.
    ''' </summary>
    Private Sub xs_motor_step_plus_3_MouseDown(sender As Object, e As MouseEventArgs) Handles xs_motor_step_plus_3.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim ret As String = ""
            frmPrompt.Show("Name Preset 3", "Enter steps as a positive numeric value", xs_motor_step_plus_3.Text, ret, False)
            If String.ReferenceEquals(ret, String.Empty) Then
                'nop
            Else
                If Not IsNumeric(ret) And ret <> "" Or ret = Nothing Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If

                If ret < 0 Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If
                xs_motor_step_plus_3.Text = ret
                xs_motor_step_min_3.Text = "-" & ret
                xs_motor_step_plus_3.Refresh()
                xs_motor_step_min_3.Refresh()
                save_to_reg()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the first xs preset, applied to the fourth pair of buttons.
    ''' </summary>
    Private Sub xs_motor_step_plus_4_MouseDown(sender As Object, e As MouseEventArgs) Handles xs_motor_step_plus_4.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim ret As String = ""
            frmPrompt.Show("Name Preset 4", "Enter steps as a positive numeric value", xs_motor_step_plus_4.Text, ret, False)
            If String.ReferenceEquals(ret, String.Empty) Then
                'nop
            Else
                If Not IsNumeric(ret) And ret <> "" Or ret = Nothing Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If

                If ret < 0 Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If
                xs_motor_step_plus_4.Text = ret
                xs_motor_step_min_4.Text = "-" & ret
                xs_motor_step_plus_4.Refresh()
                xs_motor_step_min_4.Refresh()
                save_to_reg()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each remaining minus button forwards its right click to the matching plus handler, which
    ''' ignores the sender.
    ''' </summary>
    Private Sub xs_motor_step_min_2_MouseDown(sender As Object, e As MouseEventArgs) Handles xs_motor_step_min_2.MouseDown
        If e.Button = MouseButtons.Right Then
            xs_motor_step_plus_2_MouseDown(sender, e)
        End If
    End Sub
    Private Sub xs_motor_step_min_3_MouseDown(sender As Object, e As MouseEventArgs) Handles xs_motor_step_min_3.MouseDown
        If e.Button = MouseButtons.Right Then
            xs_motor_step_plus_3_MouseDown(sender, e)
        End If
    End Sub
    Private Sub xs_motor_step_min_4_MouseDown(sender As Object, e As MouseEventArgs) Handles xs_motor_step_min_4.MouseDown
        If e.Button = MouseButtons.Right Then
            xs_motor_step_plus_4_MouseDown(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Same editing flow as the xs presets, for the motor_step buttons. Their values are stored
    ''' under the motor_rate keys.
    ''' </summary>
    Private Sub motor_step_plus_1_MouseDown(sender As Object, e As MouseEventArgs) Handles motor_step_plus_1.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim ret As String = ""
            frmPrompt.Show("Name Preset 1", "Enter steps as a positive numeric value", motor_step_plus_1.Text, ret, False)
            If String.ReferenceEquals(ret, String.Empty) Then
                'nop
            Else
                If Not IsNumeric(ret) And ret <> "" Or ret = Nothing Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If

                If ret < 0 Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If
                motor_step_plus_1.Text = ret
                motor_step_min_1.Text = "-" & ret
                motor_step_plus_1.Refresh()
                motor_step_min_1.Refresh()
                save_to_reg()
            End If
        End If
    End Sub
    Private Sub motor_step_plus_2_MouseDown(sender As Object, e As MouseEventArgs) Handles motor_step_plus_2.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim ret As String = ""
            frmPrompt.Show("Name Preset 2", "Enter steps as a positive numeric value", motor_step_plus_2.Text, ret, False)
            If String.ReferenceEquals(ret, String.Empty) Then
                'nop
            Else
                If Not IsNumeric(ret) And ret <> "" Or ret = Nothing Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If

                If ret < 0 Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If
                motor_step_plus_2.Text = ret
                motor_step_min_2.Text = "-" & ret
                motor_step_plus_2.Refresh()
                motor_step_min_2.Refresh()
                save_to_reg()
            End If
        End If
    End Sub
    Private Sub motor_step_plus_3_MouseDown(sender As Object, e As MouseEventArgs) Handles motor_step_plus_3.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim ret As String = ""
            frmPrompt.Show("Name Preset 3", "Enter steps as a positive numeric value", motor_step_plus_3.Text, ret, False)
            If String.ReferenceEquals(ret, String.Empty) Then
                'nop
            Else
                If Not IsNumeric(ret) And ret <> "" Or ret = Nothing Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If

                If ret < 0 Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If
                motor_step_plus_3.Text = ret
                motor_step_min_3.Text = "-" & ret
                motor_step_plus_3.Refresh()
                motor_step_min_3.Refresh()
                save_to_reg()
            End If
        End If
    End Sub
    Private Sub motor_step_plus_4_MouseDown(sender As Object, e As MouseEventArgs) Handles motor_step_plus_4.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim ret As String = ""
            frmPrompt.Show("Name Preset 4", "Enter steps as a positive numeric value", motor_step_plus_4.Text, ret, False)
            If String.ReferenceEquals(ret, String.Empty) Then
                'nop
            Else
                If Not IsNumeric(ret) And ret <> "" Or ret = Nothing Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If

                If ret < 0 Then
                    MsgBox("Please enter a positive numeric value", MsgBoxStyle.Critical, "Input error")
                    Return
                End If
                motor_step_plus_4.Text = ret
                motor_step_min_4.Text = "-" & ret
                motor_step_plus_4.Refresh()
                motor_step_min_4.Refresh()
                save_to_reg()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Forwards to the matching motor plus handler, as the xs minus buttons do.
    ''' </summary>
    Private Sub motor_step_min_1_MouseDown(sender As Object, e As MouseEventArgs) Handles motor_step_min_1.MouseDown
        If e.Button = MouseButtons.Right Then
            motor_step_plus_1_MouseDown(sender, e)
        End If
    End Sub
    Private Sub motor_step_min_2_MouseDown(sender As Object, e As MouseEventArgs) Handles motor_step_min_2.MouseDown
        If e.Button = MouseButtons.Right Then
            motor_step_plus_2_MouseDown(sender, e)
        End If
    End Sub
    Private Sub motor_step_min_3_MouseDown(sender As Object, e As MouseEventArgs) Handles motor_step_min_3.MouseDown
        If e.Button = MouseButtons.Right Then
            motor_step_plus_3_MouseDown(sender, e)
        End If
    End Sub
    Private Sub motor_step_min_4_MouseDown(sender As Object, e As MouseEventArgs) Handles motor_step_min_4.MouseDown
        If e.Button = MouseButtons.Right Then
            motor_step_plus_4_MouseDown(sender, e)
        End If
    End Sub

#End Region

#Region "Export Logs"
    ''' <summary>
    ''' Exports every chart as CSV and PNG. Whether anything is written depends only on the voltage
    ''' chart's first table having rows.
    ''' </summary>
    Private Sub exportlogs()
        'export graph data
        Try
            Dim ds_volt As DataSet
            Dim ds_curr As DataSet
            Dim ds_temp As DataSet
            Dim ds_hum As DataSet

            ' ExportSeriesValues copies each chart's series values into a DataSet with one table
            ' per series.
            ds_volt = ChartVolt.DataManipulator.ExportSeriesValues
            ds_curr = ChartCurr.DataManipulator.ExportSeriesValues
            ds_temp = ChartTemp.DataManipulator.ExportSeriesValues
            ds_hum = ChartRH.DataManipulator.ExportSeriesValues
            'check if any records recorded
            If ds_volt.Tables(0).Rows.Count > 0 Then
                'create dir
                My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pegasus Astro\" & instance & "\" & Date.Now.ToString("yyyy_MM_dd_HH_mm"))
                'export datasets to csv
                ExportDatasetToCsv(ds_volt, "voltage")
                ' ExportDatasetToCsv is given each DataSet with a base name. The PNGs below use
                ' the same names.
                ExportDatasetToCsv(ds_curr, "current")
                ExportDatasetToCsv(ds_temp, "temperature")
                ExportDatasetToCsv(ds_hum, "humidity")
                'save png
                ChartVolt.SaveImage(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pegasus Astro\" & instance & "\" & Date.Now.ToString("yyyy_MM_dd_HH_mm") & "\voltage.png", Imaging.ImageFormat.Png)
                ' Each path rebuilds the folder name from Date.Now in yyyy_MM_dd_HH_mm form, which
                ' is exact only to the minute. A second export within the same minute therefore
                ' targets the same folder.
                ChartCurr.SaveImage(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pegasus Astro\" & instance & "\" & Date.Now.ToString("yyyy_MM_dd_HH_mm") & "\current.png", Imaging.ImageFormat.Png)
                ChartTemp.SaveImage(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pegasus Astro\" & instance & "\" & Date.Now.ToString("yyyy_MM_dd_HH_mm") & "\temperature.png", Imaging.ImageFormat.Png)
                ChartRH.SaveImage(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pegasus Astro\" & instance & "\" & Date.Now.ToString("yyyy_MM_dd_HH_mm") & "\humidity.png", Imaging.ImageFormat.Png)

                ' logs repeats the folder path for the message and for Explorer.
                Dim logs As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pegasus Astro\" & instance & "\" & Date.Now.ToString("yyyy_MM_dd_HH_mm")
                ' form_close suppresses both dialogs, so the export runs without prompts while it
                ' is set.
                If Not form_close Then
                    Dim result As Integer = MessageBox.Show("Data exported to:" & logs & ". Open directory?", "Export Charts to CSV and PNG", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    Select Case result
                        Case DialogResult.Yes
                            ' Explorer opens the folder only after a Yes. No and any other result
                            ' do nothing.
                            Process.Start("explorer.exe", logs)
                        Case DialogResult.No
                        Case Else
                    End Select
                End If


            Else
                If Not form_close Then
                    MsgBox("There are no records to export", MsgBoxStyle.Exclamation)
                End If

            End If


        Catch ex As Exception
            ' A failure anywhere in the export ends with this message, which is shown even when
            ' form_close is set.
            MsgBox("Error in exporting graph data", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    'export graph data
    Private Sub ExportGraphsOnExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportGraphsOnExitToolStripMenuItem.Click
        ' The menu item's CheckState is kept in exit_val and saved under the exportgraphs key in
        ' the same section as the presets.
        exit_val = ExportGraphsOnExitToolStripMenuItem.CheckState

        SaveSetting("Pegasus", instance, "exportgraphs", exit_val)
    End Sub
    ''' <summary>
    ''' Maps the check mark straight to a command, with no prompt: checked sends SJ:1 and unchecked
    ''' sends SJ:0.
    ''' </summary>
    Private Sub DisableAccelerationMenuItem_Click(sender As Object, e As EventArgs)
        If DisableAccelerationMenuItem.Checked Then
            CommandString("SJ:1", False)
        Else
            CommandString("SJ:0", False)
        End If
    End Sub
    Private Sub ExportLogButton_ButtonClick(sender As Object, e As EventArgs) Handles ExportLogButton.ButtonClick
        ' Manual export. It shows its dialogs unless form_close is set.
        exportlogs()
    End Sub
#End Region

    Private Sub LogInButton5_Click(sender As Object, e As EventArgs) Handles LogInButton5.Click
        LogBox.Text = ""
    End Sub

#Region "Motor_Acceleration_Deceleration"
    ''' <summary>
    ''' Checked is read as the state being asked for. On a No answer the mark is set back, so it
    ''' keeps matching the last value sent: SJ:1 for disabled acceleration and SJ:0 for enabled.
    ''' </summary>
    Private Sub ToolStripButton2_Click_3(sender As Object, e As EventArgs) Handles DisableAccelerationMenuItem.Click
        If DisableAccelerationMenuItem.Checked Then
            If MessageBox.Show("This action will force motor to run at full speed on every move command.", "Disable Motor Acceleration / Deceleration?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                CommandString("SJ:1", False)
            Else
                DisableAccelerationMenuItem.Checked = False
            End If
        Else
            If MessageBox.Show("This action will enable acceleration / deceleration to motor, forcing it to gradually increase or decrease speed.", "Enable Motor Acceleration / Deceleration?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                CommandString("SJ:0", False)
            Else
                DisableAccelerationMenuItem.Checked = True
            End If
        End If
    End Sub
#End Region

#Region "SET_STEPUP_VOLTAGE"
    ''' <summary>
    ''' Nothing is sent unless both prompts get Yes. The value shown in the prompts is the same one
    ''' sent.
    ''' </summary>
    Private Sub xp_stepup_set_Click(sender As Object, e As EventArgs) Handles xp_stepup_set.Click
        If MessageBox.Show("You are about to modify the voltage of the variable step up output ->" & xp_stepup_val.Value & "V. Please make sure about this action and ensure that your device can accept the new selected voltage.", "Are you sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            If MessageBox.Show("Set voltage ->" & xp_stepup_val.Value & "V. New setting will be stored in memory", "Double Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The voltage is sent twice in two forms and in this order: PX:value, then
                ' XP:2#value. A value of 9 gives PX:9 and XP:2#9.
                CommandString("PX:" & xp_stepup_val.Value, False)
                CommandString("XP:2#" & xp_stepup_val.Value, False)
            End If
        End If
    End Sub


#End Region

    Private Sub LogInButton9_Click(sender As Object, e As EventArgs) Handles LogInButton9.Click
        ' XP:4 is sent only after the user confirms.
        If MessageBox.Show("Trigger relay switch?", "Are you sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            CommandString("XP:4", False)
        End If
    End Sub

    Private Sub xp_pwr_a_Click(sender As Object, e As EventArgs) Handles xp_pwr_a.Click
        Try
            ' NotToggled sends XP:1#0 and any other state sends XP:1#1. Exceptions are ignored, so
            ' a failed send shows no message.
            If xp_pwr_a.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then
                CommandString("XP:1#0", False)
            Else
                CommandString("XP:1#1", False)
            End If
        Catch
        End Try

    End Sub
End Class
