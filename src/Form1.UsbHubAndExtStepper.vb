' Event handlers that turn clicks and key presses on the form into short text commands through
' CommandString, then mirror the sent state in the form's switches, checkboxes and menu items. The
' USB handlers work on six ports, U1 to U6, and the cycle handler must send all offs, wait one
' second, then send all ons. The startup helpers go the other way, decoding a digit-per-output
' status number into checked boxes. The XS handlers send stepper moves and settings, and their
' step-mode and speed items are kept mutually exclusive by hand. Presets and port names are saved
' with SaveSetting under the section named by instance, and the debug log is written to the
' Documents folder.
Imports System.Net.Sockets
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports System.IO.File
Imports System.ComponentModel
Imports System.Math
Imports System.Management
Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' preset external stepper

    Private Sub LogInLabel4_Click(sender As System.Object, e As System.EventArgs)
        ' Asks for the first preset step count and stores it as the entered value and as its
        ' negated twin, so the plus and minus preset controls hold opposite numbers. Cancelling
        ' the InputBox returns an empty string, which skips both the error and the update.
        Dim inputvalue As String
        inputvalue = InputBox("Enter steps", "Set motor 1st preset ", motor_step_plus_1.Text) 'prompt dialog, show present value
        ' Keeps at most the first five characters, so "123456" becomes "12345" before validation;
        ' a leading minus sign counts toward the five.
        inputvalue = New String(inputvalue.Take(5).ToArray())

        ' Empty input passes here as a cancel rather than an error; IsNumeric accepts signed and
        ' decimal text such as "-12.5".
        If Not IsNumeric(inputvalue) And inputvalue <> "" Then ' only show error if number was entered but not numeric and different than "empty"
            MsgBox("Steps should be a numeric value", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        If inputvalue <> "" Then
            ' Negating flips the sign either way: "250" gives "-250" for the minus control, while
            ' "-250" gives "250". The conversion follows the current culture's number format.
            motor_step_min_1.Text = -CDbl(inputvalue) ' reverse sign
            motor_step_plus_1.Text = inputvalue
            ' Only the entered text is persisted, under motor_rate1; the negated value is not
            ' stored.
            SaveSetting("Pegasus", instance, "motor_rate1", inputvalue)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the first preset, for the second pair of controls and the motor_rate2 setting.
    ''' </summary>
    Private Sub LogInLabel5_Click(sender As System.Object, e As System.EventArgs)
        Dim inputvalue As String
        inputvalue = InputBox("Enter steps", "Set motor 2nd preset", motor_step_plus_2.Text) ' prompt dialog, show present value
        inputvalue = New String(inputvalue.Take(5).ToArray())

        If Not IsNumeric(inputvalue) And inputvalue <> "" Then ' only show error if number was entered but not numeric and different than "empty"
            MsgBox("Steps should be a numeric value", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        If inputvalue <> "" Then
            motor_step_min_2.Text = -CDbl(inputvalue) ' reverse sign
            motor_step_plus_2.Text = inputvalue
            SaveSetting("Pegasus", instance, "motor_rate2", inputvalue)
        End If
    End Sub

    ''' <summary>
    ''' Same flow for the third pair of controls, saved as motor_rate3.
    ''' </summary>
    Private Sub LogInLabel8_Click(sender As System.Object, e As System.EventArgs)
        Dim inputvalue As String
        inputvalue = InputBox("Enter steps", "Set motor 3rd preset", motor_step_plus_3.Text) ' prompt dialog, show present value
        inputvalue = New String(inputvalue.Take(5).ToArray())

        If Not IsNumeric(inputvalue) And inputvalue <> "" Then 'only show error if number was entered but not numeric and different than "empty"
            MsgBox("Steps should be a numeric value", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        If inputvalue <> "" Then
            motor_step_min_3.Text = -CDbl(inputvalue) ' reverse sign
            motor_step_plus_3.Text = inputvalue
            SaveSetting("Pegasus", instance, "motor_rate3", inputvalue)
        End If
    End Sub

    ''' <summary>
    ''' Same flow for the fourth pair of controls, saved as motor_rate4.
    ''' </summary>
    Private Sub LogInLabel10_Click(sender As System.Object, e As System.EventArgs)
        Dim inputvalue As String
        inputvalue = InputBox("Enter steps", "Set motor 4th preset", motor_step_plus_4.Text) ' prompt dialog, show present value
        inputvalue = New String(inputvalue.Take(5).ToArray())

        If Not IsNumeric(inputvalue) And inputvalue <> "" Then ' only show error if number was entered but not numeric and different than "empty"
            MsgBox("Steps should be a numeric value", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        If inputvalue <> "" Then
            motor_step_min_4.Text = -CDbl(inputvalue) ' reverse sign
            motor_step_plus_4.Text = inputvalue
            SaveSetting("Pegasus", instance, "motor_rate4", inputvalue)
        End If

    End Sub

    Private Sub VregSwitch_Click(sender As System.Object, e As System.EventArgs) Handles VregSwitch.Click
        Try
            ' Sends P8:0 when the switch reads NotToggled at the time of the click and P8:1
            ' otherwise; any exception from CommandString is swallowed, so a failed send shows
            ' nothing on the form.
            If VregSwitch.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then ' if is toggled and we want to untoggle
                CommandString("P8:0", False)
            Else
                CommandString("P8:1", False)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' One command per port, each followed by marking that port's switch Toggled; the switches
    ''' reflect what was sent, not a reply from the device.
    ''' </summary>
    Private Sub USBHubOn_Click(sender As System.Object, e As System.EventArgs) Handles USBHubOn.Click ' COMANDA USB ON
        CommandString("U1:1", False) ' Arduino Command
        USB1Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
        CommandString("U2:1", False) ' Arduino Command
        USB2Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
        CommandString("U3:1", False) ' Arduino Command
        USB3Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
        CommandString("U4:1", False) ' Arduino Command
        USB4Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
        CommandString("U5:1", False) ' Arduino Command
        USB5Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
        CommandString("U6:1", False) ' Arduino Command
        USB6Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
    End Sub

    Private Sub USBHubOff_Click(sender As System.Object, e As System.EventArgs) Handles USBHubOff.Click ' COMANDA USB OFF
        ' Asks first because this cuts power to every port; choosing No sends nothing and leaves
        ' the switches untouched.
        If MessageBox.Show("Turn off all USB Ports?", "Are you sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
        DialogResult.Yes Then
            CommandString("U1:0", False) ' Arduino Command
            USB1Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            CommandString("U2:0", False) ' Arduino Command
            USB2Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            CommandString("U3:0", False) ' Arduino Command
            USB3Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            CommandString("U4:0", False) ' Arduino Command
            USB4Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            CommandString("U5:0", False) ' Arduino Command
            USB5Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            CommandString("U6:0", False) ' Arduino Command
            USB6Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        End If
    End Sub

    Private Sub USBHubCycle_Click(sender As System.Object, e As System.EventArgs) Handles USBHubCycle.Click ' COMANDA USB CYCLE
        If MessageBox.Show("Recycle all USB Ports?", "Are you sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
        DialogResult.Yes Then
            ' All six off commands go out before any switch is touched; the switches are only
            ' updated in the on phase below.
            CommandString("U1:0", False) ' Arduino Command
            CommandString("U2:0", False) ' Arduino Command
            CommandString("U3:0", False) ' Arduino Command
            CommandString("U4:0", False) ' Arduino Command
            CommandString("U5:0", False) ' Arduino Command
            CommandString("U6:0", False) ' Arduino Command

            ' Blocks the UI thread for one second so the ports stay off for a full second before
            ' power returns; the form does not repaint or respond during the pause.
            Thread.Sleep(1000)

            ' Turns each port back on and marks its switch Toggled, so every port ends on whatever
            ' its state was before the cycle.
            CommandString("U1:1", False) ' Arduino Command
            USB1Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
            CommandString("U2:1", False) ' Arduino Command
            USB2Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
            CommandString("U3:1", False) ' Arduino Command
            USB3Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
            CommandString("U4:1", False) ' Arduino Command
            USB4Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
            CommandString("U5:1", False) ' Arduino Command
            USB5Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
            CommandString("U6:1", False) ' Arduino Command
            USB6Switch.Toggled = LogInOnOffSwitch.Toggles.Toggled
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Builds the About text from a fixed title plus the running assembly's version number.
        MsgBox("Pegasus Astro - Ultimate Powerbox v2" + vbCrLf + _
        "Software " + String.Format("version {0}", My.Application.Info.Version.ToString() + vbCrLf + "For any question please contact: support@vendor.example"), MsgBoxStyle.Information, "About")
    End Sub

    'Procedure to adjust the inteface according to the status from the UPB, should work both on start and reconnection. (not facing the device yet)
    Private Sub usb_on_startup(usbstatus As Long) ' active usb parameters on startup
        ' Decodes a status number holding one decimal digit per USB port, the first digit for port
        ' 1. Padding with six zeros and keeping the last six characters restores leading zeros the
        ' Long cannot hold: 101 becomes "000101", which checks usb4 and usb6. A number longer than
        ' six digits keeps only its last six.
        Try
            Dim status() As Char = Strings.Right("000000" + usbstatus.ToString, 6).ToCharArray()
            ' A digit of 1 checks the box; any other digit leaves it as it is, so a box already
            ' checked is never cleared here.
            If status(0) = "1" Then
                usb1.Checked = True
            End If
            If status(1) = "1" Then
                usb2.Checked = True
            End If
            If status(2) = "1" Then
                usb3.Checked = True
            End If
            If status(3) = "1" Then
                usb4.Checked = True
            End If
            If status(4) = "1" Then
                usb5.Checked = True
            End If
            If status(5) = "1" Then
                usb6.Checked = True
            End If
        Catch ex As Exception
            ' Any failure while reading digits or setting boxes ends the update quietly, keeping
            ' the boxes set before it.
            Exit Sub
        End Try
    End Sub

    Private Sub power_on_startup(pwrstatus As Integer) ' active power outputs on startup
        ' Same decoding for the four power outputs, padded to four digits: 1001 checks Sout1 and
        ' Sout4, while 11 becomes "0011" and checks Sout3 and Sout4.
        Try
            Dim status() As Char = Strings.Right("0000" + pwrstatus.ToString, 4).ToCharArray()
            If status(0) = "1" Then
                Sout1.Checked = True
            End If
            If status(1) = "1" Then
                Sout2.Checked = True
            End If
            If status(2) = "1" Then
                Sout3.Checked = True
            End If
            If status(3) = "1" Then
                Sout4.Checked = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub Data2Txt_Click(sender As System.Object, e As System.EventArgs) Handles Data2Txt.Click
        ' Clicking a name box makes it editable, shown by a darker background and a single border;
        ' pressing Enter in its KeyPress handler restores the read-only look.
        Data2Txt.ReadOnly = False
        Data2Txt.BackColor = Color.FromArgb(30, 30, 30)
        Data2Txt.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub Data1Txt_Click(sender As System.Object, e As System.EventArgs) Handles Data1Txt.Click
        Data1Txt.ReadOnly = False
        Data1Txt.BackColor = Color.FromArgb(30, 30, 30)
        Data1Txt.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub Data3Txt_Click(sender As System.Object, e As System.EventArgs) Handles Data3Txt.Click
        Data3Txt.ReadOnly = False
        Data3Txt.BackColor = Color.FromArgb(30, 30, 30)
        Data3Txt.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub Data4Txt_Click(sender As System.Object, e As System.EventArgs) Handles Data4Txt.Click
        Data4Txt.ReadOnly = False
        Data4Txt.BackColor = Color.FromArgb(30, 30, 30)
        Data4Txt.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub Data5Txt_Click(sender As System.Object, e As System.EventArgs) Handles Data5Txt.Click
        Data5Txt.ReadOnly = False
        Data5Txt.BackColor = Color.FromArgb(30, 30, 30)
        Data5Txt.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub Data6Txt_Click(sender As System.Object, e As System.EventArgs) Handles Data6Txt.Click
        Data6Txt.ReadOnly = False
        Data6Txt.BackColor = Color.FromArgb(30, 30, 30)
        Data6Txt.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub Data1Txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Data1Txt.KeyPress
        Try
            ' Only Enter ends editing; other keys edit the text normally. Enter locks the box,
            ' restores the flat look, moves focus on with a simulated Tab and saves the name.
            If e.KeyChar = Convert.ToChar(Keys.Return) Then
                Data1Txt.ReadOnly = True
                Data1Txt.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                ' An emptied box falls back to DATA1, so a blank name is never saved.
                If Data1Txt.TextLength = 0 Then Data1Txt.Text = "DATA1"
                Data1Txt.BackColor = Color.FromArgb(47, 47, 47)
                ' Saved under data1name in the section named by instance; any exception in this
                ' block is swallowed.
                SaveSetting("Pegasus", instance, "data1name", Data1Txt.Text)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same finish-editing flow as the first name box, with DATA2 as the fallback and data2name as
    ''' the setting.
    ''' </summary>
    Private Sub Data2Txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Data2Txt.KeyPress
        Try
            If e.KeyChar = Convert.ToChar(Keys.Return) Then
                Data2Txt.ReadOnly = True
                Data2Txt.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                If Data2Txt.TextLength = 0 Then Data2Txt.Text = "DATA2"
                Data2Txt.BackColor = Color.FromArgb(47, 47, 47)
                SaveSetting("Pegasus", instance, "data2name", Data2Txt.Text)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, with DATA3 as the fallback and data3name as the setting.
    ''' </summary>
    Private Sub Data3Txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Data3Txt.KeyPress
        Try
            If e.KeyChar = Convert.ToChar(Keys.Return) Then
                Data3Txt.ReadOnly = True
                Data3Txt.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                If Data3Txt.TextLength = 0 Then Data3Txt.Text = "DATA3"
                Data3Txt.BackColor = Color.FromArgb(47, 47, 47)
                SaveSetting("Pegasus", instance, "data3name", Data3Txt.Text)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, with DATA4 as the fallback and data4name as the setting.
    ''' </summary>
    Private Sub Data4Txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Data4Txt.KeyPress
        Try
            If e.KeyChar = Convert.ToChar(Keys.Return) Then
                Data4Txt.ReadOnly = True
                Data4Txt.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                If Data4Txt.TextLength = 0 Then Data4Txt.Text = "DATA4"
                Data4Txt.BackColor = Color.FromArgb(47, 47, 47)
                SaveSetting("Pegasus", instance, "data4name", Data4Txt.Text)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, with DATA5 as the fallback and data5name as the setting.
    ''' </summary>
    Private Sub Data5Txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Data5Txt.KeyPress
        Try
            If e.KeyChar = Convert.ToChar(Keys.Return) Then
                Data5Txt.ReadOnly = True
                Data5Txt.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                If Data5Txt.TextLength = 0 Then Data5Txt.Text = "DATA5"
                Data5Txt.BackColor = Color.FromArgb(47, 47, 47)
                SaveSetting("Pegasus", instance, "data5name", Data5Txt.Text)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, with DATA6 as the fallback and data6name as the setting.
    ''' </summary>
    Private Sub Data6Txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Data6Txt.KeyPress
        Try
            If e.KeyChar = Convert.ToChar(Keys.Return) Then
                Data6Txt.ReadOnly = True
                Data6Txt.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                If Data6Txt.TextLength = 0 Then Data6Txt.Text = "DATA6"
                Data6Txt.BackColor = Color.FromArgb(47, 47, 47)
                SaveSetting("Pegasus", instance, "data6name", Data6Txt.Text)
            End If
        Catch
        End Try
    End Sub

    Private Sub LogInButton1_Click(sender As Object, e As EventArgs) Handles LogInButton1.Click
        ' The relative name is resolved against the process's current directory; Process.Start
        ' opens it with whatever application is associated with .txt files.
        Dim FILE_NAME As String = "changelog.txt"
        If File.Exists(FILE_NAME) = True Then
            Process.Start(FILE_NAME)
        Else
            MsgBox("Changelog Does Not Exist", MsgBoxStyle.Exclamation, "File not found")
        End If
    End Sub

    Private Sub LogInButton2_Click(sender As Object, e As EventArgs) Handles LogInButton2.Click
        ' Empties the on-screen connection log that the export handler below writes out.
        lbConnections.Items.Clear()
    End Sub

    Private Sub DebugStripMenu_Click(sender As System.Object, e As System.EventArgs) Handles DebugStripMenu.Click
        ' The menu's check state picks the direction: unchecked turns debug on and shows the dbg
        ' tab, checked turns it off and removes the tab. A re-added tab is appended at the end of
        ' the tab strip.
        If DebugStripMenu.Checked = False Then
            debug = True
            DebugStripMenu.Checked = True
            LogInTabControl1.TabPages.Add(dbg)
        Else
            debug = False
            DebugStripMenu.Checked = False
            LogInTabControl1.TabPages.Remove(dbg)
        End If
    End Sub

    Private Sub Out1Label_Leave(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub xs_motor_step_plus_2_Click(sender As System.Object, e As System.EventArgs) Handles xs_motor_step_plus_2.Click
        ' Each of the eight preset move buttons passes its own caption to move_ext_stepper, so the
        ' move a button makes follows whatever text it shows.
        move_ext_stepper(xs_motor_step_plus_2.Text)
    End Sub

    Private Sub xs_motor_step_min_2_Click(sender As System.Object, e As System.EventArgs) Handles xs_motor_step_min_2.Click
        move_ext_stepper(xs_motor_step_min_2.Text)
    End Sub

    Private Sub LogInButton4_Click(sender As System.Object, e As System.EventArgs) Handles LogInButton4.Click
        CommandString("XS:6", False)
    End Sub

    Private Sub LogInButtonWithProgress1_Click(sender As System.Object, e As System.EventArgs) Handles LogInButtonWithProgress1.Click
        ' The numeric control's Value is appended as text, so a value of 1200 sends XS:3#1200.
        CommandString("XS:3#" & xs_step_goto.Value, False)
    End Sub

    Private Sub xs_NewPosBtn_Click(sender As System.Object, e As System.EventArgs) Handles xs_NewPosBtn.Click
        ' Same pattern as the goto button, with XS:5# and the new position field.
        CommandString("XS:5#" & xs_NewPosNum.Value, False)
    End Sub

    Private Sub xs_motor_step_plus_3_Click(sender As System.Object, e As System.EventArgs) Handles xs_motor_step_plus_3.Click
        move_ext_stepper(xs_motor_step_plus_3.Text)
    End Sub

    Private Sub xs_motor_step_plus_4_Click(sender As System.Object, e As System.EventArgs) Handles xs_motor_step_plus_4.Click
        move_ext_stepper(xs_motor_step_plus_4.Text)
    End Sub

    Private Sub xs_motor_step_min_3_Click(sender As System.Object, e As System.EventArgs) Handles xs_motor_step_min_3.Click
        move_ext_stepper(xs_motor_step_min_3.Text)
    End Sub

    Private Sub xs_motor_step_min_4_Click(sender As System.Object, e As System.EventArgs) Handles xs_motor_step_min_4.Click
        move_ext_stepper(xs_motor_step_min_4.Text)
    End Sub

    Private Sub xs_motor_step_plus_1_Click(sender As System.Object, e As System.EventArgs) Handles xs_motor_step_plus_1.Click
        move_ext_stepper(xs_motor_step_plus_1.Text)
    End Sub

    Private Sub xs_motor_step_min_1_Click(sender As System.Object, e As System.EventArgs) Handles xs_motor_step_min_1.Click
        move_ext_stepper(xs_motor_step_min_1.Text)
    End Sub

    Private Sub RegVoltCombo_Click(sender As System.Object, e As System.EventArgs) Handles RegVoltCombo.Click
        ' Captures the index selected when the combo is clicked, -1 when nothing is selected, into
        ' the form-wide temp_volt_selector.
        temp_volt_selector = RegVoltCombo.SelectedIndex
    End Sub

    Private Sub LogInButton3_Click(sender As System.Object, e As System.EventArgs) Handles LogInButton3.Click
        Try

            ' Collects every connection log entry, one per line, into a single text.
            Dim logString As New StringBuilder
            For Each item In lbConnections.Items
                logString.AppendLine(item)
            Next
            ' The file name has minute resolution and append is False, so a second export within
            ' the same minute overwrites the first. A failure shows its message.
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pegasus Astro")
            ' The name starts with instance followed by debug- and the time to the minute, so
            ' exports from different instance values get different files in the shared folder.
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pegasus Astro\" & instance & "debug-" & Date.Now.ToString("yyyy_MM_dd_HH_mm") & ".txt", logString.ToString(), False)
            ' The path shown is built again from a fresh Date.Now rather than reused from the
            ' write.
            MsgBox("Debug output exported to:" & My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pegasus Astro\" & instance & "debug-" & Date.Now.ToString("yyyy_MM_dd_HH_mm") & ".txt", MsgBoxStyle.Information, "Exported to file")
        Catch ex As Exception
            ' Shows only the exception message, for example when the Documents folder cannot be
            ' written.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub xs_reverse_Click(sender As System.Object, e As System.EventArgs) Handles xs_reverse.Click
        ' Nothing is sent unless the user confirms; on Yes the check mark is flipped here and the
        ' new direction goes out, XS:8#2 when becoming checked and XS:8#1 when becoming unchecked.
        If MessageBox.Show("Reverse motor direction if you find out that motor requires negative steps to move your focuser outwards. This is a one off setting.", "Reverse Motor Direction?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
        DialogResult.Yes Then
            If xs_reverse.CheckState = CheckState.Unchecked Then
                xs_reverse.CheckState = CheckState.Checked
                CommandString("XS:8#2", False)
            Else
                xs_reverse.CheckState = CheckState.Unchecked
                CommandString("XS:8#1", False)
            End If
        End If
    End Sub

    Private Sub xs_stepfull_Click(sender As System.Object, e As System.EventArgs) Handles xs_stepfull.Click
        ' Full, half, 1/8 and 1/16 step items act as one radio group: each handler checks itself,
        ' unchecks the other three and sends XS:9# with its code, 1 to 4 in that order.
        xs_stepfull.Checked = True
        xs_stephalf.Checked = False
        xs_step8.Checked = False
        xs_step16.Checked = False
        CommandString("XS:9#1", False)
    End Sub

    Private Sub xs_stephalf_Click(sender As System.Object, e As System.EventArgs) Handles xs_stephalf.Click
        xs_stepfull.Checked = False
        xs_stephalf.Checked = True
        xs_step8.Checked = False
        xs_step16.Checked = False
        CommandString("XS:9#2", False)
    End Sub

    Private Sub xs_step8_Click(sender As System.Object, e As System.EventArgs) Handles xs_step8.Click
        xs_stepfull.Checked = False
        xs_stephalf.Checked = False
        xs_step8.Checked = True
        xs_step16.Checked = False
        CommandString("XS:9#3", False)
    End Sub

    Private Sub xs_step16_Click(sender As System.Object, e As System.EventArgs) Handles xs_step16.Click
        xs_stepfull.Checked = False
        xs_stephalf.Checked = False
        xs_step8.Checked = False
        xs_step16.Checked = True
        CommandString("XS:9#4", False)
    End Sub

    Private Sub xs_speed_pega_Click(sender As System.Object, e As System.EventArgs) Handles xs_speed_pega.Click
        ' The three fixed speed items and Custom form a second exclusive group; the fixed ones
        ' send XS:7# with 400, 1000 or 200.
        xs_speed_pega.Checked = True
        xs_speed_hsm.Checked = False
        xs_speed_low.Checked = False
        xs_speed_custom.Checked = False
        CommandString("XS:7#400", False)
    End Sub

    Private Sub xs_speed_hsm_Click(sender As System.Object, e As System.EventArgs) Handles xs_speed_hsm.Click
        xs_speed_pega.Checked = False
        xs_speed_hsm.Checked = True
        xs_speed_low.Checked = False
        xs_speed_custom.Checked = False
        CommandString("XS:7#1000", False)
    End Sub

    Private Sub xs_speed_low_Click(sender As System.Object, e As System.EventArgs) Handles xs_speed_low.Click
        xs_speed_pega.Checked = False
        xs_speed_hsm.Checked = False
        xs_speed_low.Checked = True
        xs_speed_custom.Checked = False
        CommandString("XS:7#200", False)
    End Sub

    Private Sub xs_speed_custom_Click(sender As System.Object, e As System.EventArgs) Handles xs_speed_custom.Click
        ' Custom is checked before the prompt, so cancelling or a rejected value leaves Custom
        ' checked while no speed command is sent.
        xs_speed_pega.Checked = False
        xs_speed_hsm.Checked = False
        xs_speed_low.Checked = False
        xs_speed_custom.Checked = True
        Dim speedvalue As String
        speedvalue = InputBox("Enter custom speed", "Max speed ", 200) 'prompt dialog
        speedvalue = New String(speedvalue.Take(5).ToArray())

        ' OrElse skips the negative test for non-numeric text, and empty text passes as a cancel.
        ' "-5", or "abcdef" cut to "abcde", shows the error; "0" and "1500" pass, the latter
        ' sending XS:7#1500.
        If (Not IsNumeric(speedvalue) OrElse speedvalue < 0) And speedvalue <> "" Then ' only show error if what was entered is not numeric or is negative, and not "empty"
            MsgBox("Speed must be a positive numeric value", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        If speedvalue <> "" Then
            CommandString("XS:7#" + speedvalue, False)
        End If
    End Sub

    Private Sub xs_backlash_steps_Click(sender As System.Object, e As System.EventArgs) Handles xs_backlash_steps.Click
        ' Follows the item's check state as read in this handler: checked asks for a step count,
        ' anything else switches compensation off with XS:10#0.
        If xs_backlash_steps.CheckState = CheckState.Checked Then
            Dim backlash_steps_value As String
            ' The default text is not numeric: accepting it unchanged cuts it to "Type ", fails
            ' the check, shows the error and unchecks the item.
            backlash_steps_value = InputBox("Enter backlash steps", "Backlash Compensation ", "Type step count") 'prompt dialog
            backlash_steps_value = New String(backlash_steps_value.Take(5).ToArray())

            If (Not IsNumeric(backlash_steps_value) OrElse backlash_steps_value < 0) And backlash_steps_value <> "" Then ' only show error if what was entered is not numeric or is negative, and not "empty"
                MsgBox("Backlash steps must be a positive numeric value", MsgBoxStyle.Critical, "Error")
                xs_backlash_steps.CheckState = CheckState.Unchecked
                Exit Sub
            End If

            ' Cancelling returns an empty string, which unchecks the item without sending
            ' anything.
            If backlash_steps_value = "" Then
                xs_backlash_steps.CheckState = CheckState.Unchecked
                Exit Sub
            Else
                CommandString("XS:10#" + backlash_steps_value, False)
                ' The tooltip records the active count, so 25 gives "Backlash Compensation is ON:
                ' (25)".
                xs_backlash_steps.ToolTipText = "Backlash Compensation is ON: (" + backlash_steps_value + ")"
            End If
        Else
            CommandString("XS:10#0", False)
            xs_backlash_steps.ToolTipText = "Backlash Compensation is OFF"
            xs_backlash_steps.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub motor_reverse_Click(sender As System.Object, e As System.EventArgs) Handles motor_reverse.Click
        ' Same confirm-then-flip flow as the XS reverse item, but with the SR command: SR:1 when
        ' becoming checked and SR:0 when becoming unchecked.
        If MessageBox.Show("Reverse motor direction if you find out that motor requires negative steps to move your focuser outwards. This is a one off setting.", "Reverse Motor Direction?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
        DialogResult.Yes Then
            If motor_reverse.CheckState = CheckState.Unchecked Then
                motor_reverse.CheckState = CheckState.Checked
                CommandString("SR:1", False)
            Else
                motor_reverse.CheckState = CheckState.Unchecked
                CommandString("SR:0", False)
            End If
        End If
    End Sub

    Private Sub motor_speed_pega_Click(sender As System.Object, e As System.EventArgs) Handles motor_speed_pega.Click
        ' Selects the 400 preset in the motor speed group, clears the other three, resets the
        ' custom item's caption to Custom, sends SS:400 and confirms with a message box.
        motor_speed_pega.Checked = True
        motor_speed_hsm.Checked = False
        motor_speed_low.Checked = False
        motor_speed_custom.Checked = False
        motor_speed_custom.Text = "Custom"
        CommandString("SS:400", False)
        MsgBox("Motor Max Speed set to: 400", MsgBoxStyle.Information, "Motor Max Speed")
    End Sub

End Class
