' Turns the form's button, switch and slider events for dew heater channels, power outputs, the
' main focuser motor and two add-on modules into text commands sent through CommandString.
' Connecting chooses a serial port, either from the combo box text or from a WMI search of Plug
' and Play devices, copies the COM name between brackets into usbport and then calls
' connect_to_powerbox. Focuser moves set shared state before the command goes out:
' motor_run_status, motor_newpos, slew_distance, lastfocus_time and lastfocus_temp. xs_attr_fetch
' and xp_attr_fetch poll one module per call, and their xs_init and xp_init flags make the
' one-time settings read run again each time a module reappears. CSV export and log writers
' complete the file.
Imports System.IO
Imports System.Management
Imports System.Text
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets all three dew channels to full (255) on both the track bar and the numeric box. If any
    ''' assignment throws, the empty Catch skips the assignments after it, so the channels can end
    ''' up only partly set.
    ''' </summary>
    Private Sub DewON_Click(sender As Object, e As EventArgs) Handles DewON.Click
        ' The visibility of AutoDewBox serves as the auto-dew flag. While the box is shown, manual
        ' dew changes are refused with a message.
        If AutoDewBox.Visible = False Then
            Try
                DewTrackBar1.Value = 255
                DewTrackBar2.Value = 255
                DewTrackBar3.Value = 255
                DewNum1.Value = 255
                DewNum2.Value = 255
                DewNum3.Value = 255
                DewTrackBar1.Refresh()
                DewTrackBar2.Refresh()
                DewTrackBar3.Refresh()
            Catch
            End Try
        Else
            MsgBox("Cannot turn to full the Dew Heater Channels as auto-dew controls them", MsgBoxStyle.Exclamation, "Disable auto-dew first")
        End If
    End Sub

    ''' <summary>
    ''' Sets all three dew channels to 0 under the same auto-dew check. Unlike DewON_Click, it does
    ''' not force the track bars to repaint.
    ''' </summary>
    Private Sub DewOFF_Click(sender As Object, e As EventArgs) Handles DewOFF.Click
        If AutoDewBox.Visible = False Then
            Try
                DewTrackBar1.Value = 0
                DewTrackBar2.Value = 0
                DewTrackBar3.Value = 0
                DewNum1.Value = 0
                DewNum2.Value = 0
                DewNum3.Value = 0

            Catch
            End Try
        Else
            MsgBox("Cannot disable Dew Heater Channels as auto-dew is enabled", MsgBoxStyle.Exclamation, "Disable auto-dew first")

        End If
    End Sub

    ''' <summary>
    ''' Toggles the connection along three paths. If the combo box text contains "(COM" while
    ''' disconnected, the choice is saved with SaveSetting and that port is used. If disconnected
    ''' otherwise, the port is found through WMI. If already connected, the button disconnects.
    ''' </summary>
    Private Sub ConnectButton_Click(sender As Object, e As EventArgs) Handles ConnectButton.Click
        Try

            If (BTComboBox.Text.Contains("(COM") = True And isConnected = False) Then
                'get correct serial port from Combobox
                SaveSetting("Pegasus", instance, "serialport", BTComboBox.Text)
                ' Takes the text between the first "(" and the next ")". For "USB Serial Port
                ' (COM5)", startBracket is 16 and ")" is at 21, so the length is 21-16-1 = 4 and
                ' the result is "COM5". With no closing bracket the length is negative, Substring
                ' throws, and usbport keeps its earlier value.
                Try
                    Dim mySearchText As String = BTComboBox.Text
                    Dim startBracket As Integer = mySearchText.IndexOf("(")
                    usbport = mySearchText.Substring(startBracket + 1, mySearchText.IndexOf(")", startBracket + 1) - startBracket - 1)
                Catch
                End Try

                ' A ManagementException from this query is reported in a message box but does not
                ' stop the connection attempt that follows.
                Try
                    Dim searcher As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_PnPEntity WHERE PNPDeviceID LIKE 'FTDIBUS\\VID_0403+PID_6015%UPB2%'")
                    For Each queryObj As ManagementObject In searcher.Get()
                        Dim result As String = queryObj("DeviceID")
                    Next
                Catch ex As System.Management.ManagementException
                    MessageBox.Show("An error occurred while querying for ports: " & ex.Message)
                End Try
                ' Connects with whatever usbport holds after the parsing above, which may be the
                ' value from an earlier session if parsing failed.
                connect_to_powerbox()
            Else
                If (isConnected = False) Then
                    Try
                        ' comPort starts as the text "0" because the Integer is converted to a
                        ' String. If the search finds nothing, "0" has no brackets, so IndexOf
                        ' returns -1 twice, the Substring length works out to -1 and Substring
                        ' throws. The Catch then falls through to the "Can't detect" message.
                        Dim comPort As String = 0
                        Dim searcher As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_PnPEntity WHERE DeviceID LIKE 'FTDIBUS\\VID_0403+PID_6015%+UPB2%'")
                        ' When several devices match, the loop keeps the Name of the last one.
                        For Each queryObj As ManagementObject In searcher.Get()
                            comPort = queryObj("Name")
                        Next

                        Dim mySearchText As String = comPort
                        Dim startBracket As Integer = mySearchText.IndexOf("(")
                        usbport = mySearchText.Substring(startBracket + 1, mySearchText.IndexOf(")", startBracket + 1) - startBracket - 1)
                        connect_to_powerbox()
                        ' Exit Sub skips the failure message below, so that message appears only
                        ' when detection or parsing threw.
                        Exit Sub
                    Catch
                    End Try
                    MsgBox("Can't detect a UPBv2 controller", MsgBoxStyle.Exclamation, "Ultimate Powerbox v2")
                Else
                    ' While connected, the same button disconnects. The flag is cleared before
                    ' disconnect() runs.
                    isConnected = False
                    disconnect()

                End If
            End If
        Catch ex As Exception
            MsgBox("Can't detect a UPBv2 controller", MsgBoxStyle.Exclamation, "Ultimate Powerbox v2")
        End Try


    End Sub

    ''' <summary>
    ''' Copies the slider value into the two button captions. Those captions are the step counts,
    ''' because step_bar_plus_Click and step_bar_minus_Click pass their Text to move_stepper. A
    ''' value of 50 gives "-50" and "+50".
    ''' </summary>
    Private Sub stepbar_ValueChanged() Handles stepbar.ValueChanged
        step_bar_minus.Text = "-" & stepbar.Value
        step_bar_minus.Refresh()
        step_bar_plus.Text = "+" & stepbar.Value
        step_bar_plus.Refresh()
    End Sub

    ''' <summary>
    ''' Every step button passes its own caption as the step count. VB converts the Text to Integer,
    ''' so "+100" becomes 100 and "-100" becomes -100. A caption that is not a number throws here,
    ''' before move_stepper runs.
    ''' </summary>
    Private Sub motor_step_plus_4_Click(sender As Object, e As EventArgs) Handles motor_step_plus_4.Click
        move_stepper(motor_step_plus_4.Text)
    End Sub

    ''' <summary>
    ''' Sends a relative move of j steps. It returns -1 whether the move was refused or sent, so
    ''' callers cannot tell the two apart. With the limits on, a move that cannot be checked against
    ''' them is refused.
    ''' </summary>
    Public Function move_stepper(ByVal j As Integer) As Integer

        ' The time, and the temperature below, are saved before the limit checks, so even a
        ' refused move updates them.
        lastfocus_time = System.DateTime.UtcNow.ToLocalTime()

        ' temp is copied only when it is numeric. Without a valid reading, lastfocus_temp keeps
        ' its previous value.
        If IsNumeric(temp) = True Then
            lastfocus_temp = temp ' we detected a move, so save the temperature just before the move
        End If

        Try
            ' VB adds the position text and j numerically, e.g. position 1200 with j = -300 checks
            ' 900 against the inner limit. If either conversion fails, the Catch refuses the move
            ' while the limits are on, and sends it unchecked while they are off.
            If (poslimitcheck.Checked And poslimitval_out.Value < focus_pos_label.Text + j) Then
                MsgBox("Move " & step_goto.Value & " exceeds outer limit. Maximum position set: " & poslimitval_out.Value, MsgBoxStyle.Exclamation, "Focuser Limits")
                Return -1
            ElseIf (poslimitcheck.Checked And poslimitval_in.Value > focus_pos_label.Text + j) Then
                MsgBox("Move " & step_goto.Value & " exceeds inner limit. Minimum position set: " & poslimitval_in.Value, MsgBoxStyle.Exclamation, "Focuser Limits")
                Return -1
            End If
        Catch ex As Exception
            If poslimitcheck.Checked Then Return -1
        End Try

        motor_run_status = -1 'set to RUNNING state immediatly since due to serial latency, the STOP command can sometimes be react before the actual MOVE command is received by the Powerbox
        motor_run_label.Text = "RUNNING"
        isMovingPic.Image = My.Resources.gear1
        motor_run_label.ForeColor = Color.Red
        ' "SG:" is followed by the signed step count, so j = -300 sends "SG:-300". The UI is
        ' already set to RUNNING before this command is sent.
        CommandString("SG:" & j, False)
        Return -1
    End Function

    ''' <summary>
    ''' Polls the external stepper module. An "XS:2" reply containing "XS:200" marks the module as
    ''' present and supplies its position. "XS:1" then gives its run state. On the first poll after
    ''' the module appears, the speed, step mode, reverse and backlash settings are also read into
    ''' the controls. If the module is absent, the group is disabled and xs_init is set so that
    ''' those settings are read again later.
    ''' </summary>
    Private Sub xs_attr_fetch()
        Dim in1 As String
        in1 = CommandString("XS:2", False)
        If in1.Contains("XS:200") Then
            xs_groupbox.Enabled = True
            xs_groupbox.TextColour = Color.LimeGreen
            xs_groupbox.Refresh()
            Dim myArray() As String
            ' The position is the field after the first "#". A reply "XS:200#1500" shows "1500".
            myArray = in1.Split("#")
            xs_focus_pos_label.Text = myArray(1)
            Dim in2 As String
            ' VB compares the reply text with 1 numerically. A reply with no "#" makes index (1)
            ' throw. This call is outside the inner Try, so the exception passes to the caller.
            in2 = CommandString("XS:1", False).Split("#")(1)
            If (in2 = 1) Then
                xs_motor_gif.Image = My.Resources.gear1
                xs_motor_move_label.Text = "RUNNING"
                xs_motor_move_label.ForeColor = Color.Red
                ' xs_motor_run_status mirrors the module: 1 while running, 0 otherwise.
                xs_motor_run_status = 1
            Else
                xs_motor_gif.Image = My.Resources.gear_static
                xs_motor_move_label.Text = "IDLE"
                xs_motor_move_label.ForeColor = Color.DarkGray
                xs_motor_run_status = 0
            End If

            ' xs_init is cleared before the reads. A failure part way through therefore leaves the
            ' remaining controls unchanged until the module goes absent and returns.
            If xs_init = True Then
                xs_init = False
                Try
                    Dim spd As String = CommandString("XS:7", False).Split("#")(1)
                    ' The speeds 400, 1000 and 200 select the three preset options. Any other
                    ' value selects custom and shows the number, so 750 gives "Custom (750)". A
                    ' value outside the Int16 range throws in ToInt16, and the Catch then skips
                    ' the step, reverse and backlash reads.
                    If (spd = 400) Then
                        xs_speed_pega.Checked = True
                        xs_speed_hsm.Checked = False
                        xs_speed_low.Checked = False
                        xs_speed_custom.Checked = False
                    ElseIf (spd = 1000) Then
                        xs_speed_pega.Checked = False
                        xs_speed_hsm.Checked = True
                        xs_speed_low.Checked = False
                        xs_speed_custom.Checked = False
                    ElseIf (spd = 200) Then
                        xs_speed_pega.Checked = False
                        xs_speed_hsm.Checked = False
                        xs_speed_low.Checked = True
                        xs_speed_custom.Checked = False
                    Else
                        xs_speed_pega.Checked = False
                        xs_speed_hsm.Checked = False
                        xs_speed_low.Checked = False
                        xs_speed_custom.Checked = True
                        xs_speed_custom.Text = "Custom (" & System.Convert.ToInt16(spd) & ")"
                    End If

                    Dim stp As String = CommandString("XS:9", False).Split("#")(1)
                    ' Codes 1 to 4 select xs_stepfull, xs_stephalf, xs_step8 and xs_step16 in that
                    ' order. Any other code falls back to xs_stepfull.
                    If (stp = 1) Then
                        xs_stepfull.Checked = True
                        xs_stephalf.Checked = False
                        xs_step8.Checked = False
                        xs_step16.Checked = False
                    ElseIf (stp = 2) Then
                        xs_stepfull.Checked = False
                        xs_stephalf.Checked = True
                        xs_step8.Checked = False
                        xs_step16.Checked = False
                    ElseIf (stp = 3) Then
                        xs_stepfull.Checked = False
                        xs_stephalf.Checked = False
                        xs_step8.Checked = True
                        xs_step16.Checked = False
                    ElseIf (stp = 4) Then
                        xs_stepfull.Checked = False
                        xs_stephalf.Checked = False
                        xs_step8.Checked = False
                        xs_step16.Checked = True
                    Else
                        xs_stepfull.Checked = True
                        xs_stephalf.Checked = False
                        xs_step8.Checked = False
                        xs_step16.Checked = False
                    End If

                    Dim rev As String = CommandString("XS:8", False).Split("#")(1)
                    ' Only code 2 ticks reverse. Every other reply leaves it unticked.
                    If (rev = 2) Then
                        xs_reverse.CheckState = CheckState.Checked
                    Else
                        xs_reverse.CheckState = CheckState.Unchecked
                    End If

                    Dim bckl As String = CommandString("XS:11", False).Split("#")(1)
                    ' A positive backlash count ticks the option and puts the count in the
                    ' tooltip, so 25 gives "Backlash Steps (25)". Zero or a negative count unticks
                    ' it.
                    If (bckl > 0) Then
                        xs_backlash_steps.CheckState = CheckState.Checked
                        xs_backlash_steps.ToolTipText = "Backlash Steps (" & bckl & ")"
                    Else
                        xs_backlash_steps.CheckState = CheckState.Unchecked
                        xs_backlash_steps.ToolTipText = "Backlash Compensation"
                    End If
                Catch ex As Exception
                End Try

            End If
        Else
            ' Setting xs_init here means the next poll that sees the module reloads all of its
            ' settings.
            xs_init = True
            xs_groupbox.Enabled = False
            xs_groupbox.TextColour = Color.DimGray
            xs_groupbox.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Polls the power module in the same way. "XP:0" tests whether it is present. On the first
    ''' sighting, the output switch state comes from "XP:2#99" and the step-up value from "XP:2". On
    ''' every poll, "XP:3" updates the current display. No Try surrounds these reads, so a malformed
    ''' reply throws to the caller.
    ''' </summary>
    Private Sub xp_attr_fetch()
        Dim in1 As String
        in1 = CommandString("XP:0", False)
        If in1.Contains("XP:200") Then
            xp_groupbox.Enabled = True
            xp_groupbox.TextColour = Color.LimeGreen
            xp_groupbox.Refresh()
            xp_stepup_val.FontColour = Color.White
            xp_stepup_val.Refresh()

            If (xp_init = True) Then
                xp_init = False
                ' The switch turns on only when the field after "#" equals 1.
                Dim pwnd As String = CommandString("XP:2#99", False).Split("#")(1)
                If (pwnd = 1) Then
                    xp_pwr_a.Toggled = LogInOnOffSwitch.Toggles.Toggled
                Else
                    xp_pwr_a.Toggled = LogInOnOffSwitch.Toggles.NotToggled
                End If


                Dim pwupv As String() = CommandString("XP:2", False).Split("#")
                ' The text field is converted to the control's value type when assigned.
                xp_stepup_val.Value = pwupv(1)
                xp_stepup_val.FontColour = Color.White
                xp_stepup_val.Refresh()
            End If

            Dim pwcurr As String = CommandString("XP:3", False).Split("#")(1)
            ' The raw reading is divided by 1000 and rounded to one decimal place, so 2345
            ' displays as "2.3A".
            xp_curr_meter.Text = Math.Round(System.Convert.ToDouble(pwcurr) / 1000, 1) & "A"
        Else
            xp_init = True
            xp_groupbox.Enabled = False
            xp_groupbox.TextColour = Color.DimGray
            xp_groupbox.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Sends a relative move to the external stepper, so j = 200 sends "XS:4#200". The move is not
    ''' checked against the focuser limits. Only the labels are set to RUNNING here, and the next
    ''' xs_attr_fetch poll brings the display back in line with the module. The function returns -1
    ''' in every case.
    ''' </summary>
    Public Function move_ext_stepper(ByVal j As Integer) As Integer
        CommandString("XS:4#" & j, False)
        xs_motor_gif.Image = My.Resources.gear1
        xs_motor_move_label.ForeColor = Color.Red
        xs_motor_move_label.Text = "RUNNING"
        Return -1
    End Function

    Private Sub motor_slew_btn_Click(sender As Object, e As EventArgs) Handles motor_slew_btn.Click
        motor_slew()
    End Sub
    ''' <summary>
    ''' Makes an absolute move to step_goto. Unlike move_stepper, the target itself is checked
    ''' against the limits, not the current position plus an offset. Any exception, such as a
    ''' position label that is not a number in ToInt32, is swallowed before "SM:" is sent, so no
    ''' move happens.
    ''' </summary>
    Public Sub motor_slew()
        Try
            If (poslimitcheck.Checked And poslimitval_out.Value < step_goto.Value) Then
                MsgBox("Move " & step_goto.Value & " exceeds outer limit. Maximum position set:" & poslimitval_out.Value, MsgBoxStyle.Exclamation, "Focuser Limits")
                Exit Sub
            ElseIf (poslimitcheck.Checked And poslimitval_in.Value > step_goto.Value) Then
                MsgBox("Move " & step_goto.Value & " exceeds inner limit. Minimum position set:" & poslimitval_in.Value, MsgBoxStyle.Exclamation, "Focuser Limits")
                Exit Sub
            End If

            slew_distance = 0
            ' The slew button's Value is reset to 0 at the start, as motor_stop_btn_Click also
            ' does.
            motor_slew_btn.Value = 0
            ' motor_newpos, motor_curr_val, motor_new_val and slew_distance record the start and
            ' target of the slew for code elsewhere on the form.
            motor_newpos = True
            motor_curr_val = System.Convert.ToInt32(focus_pos_label.Text)
            motor_new_val = step_goto.Value
            ' slew_distance holds the signed distance of the slew, e.g. going from 1000 to 1500 gives 500.
            slew_distance = motor_new_val - motor_curr_val
            motor_run_label.Text = "RUNNING"
            isMovingPic.Visible = True
            motor_run_label.ForeColor = Color.Red
            ' Sends the absolute target, so a target of 1500 sends "SM:1500".
            CommandString("SM:" & step_goto.Value, False)
        Catch
        End Try
    End Sub

    Private Sub motor_step_min_4_Click(sender As Object, e As EventArgs) Handles motor_step_min_4.Click
        move_stepper(motor_step_min_4.Text)
    End Sub

    Private Sub motor_step_plus_3_Click(sender As Object, e As EventArgs) Handles motor_step_plus_3.Click
        move_stepper(motor_step_plus_3.Text)
    End Sub

    Private Sub motor_step_plus_2_Click(sender As Object, e As EventArgs) Handles motor_step_plus_2.Click
        move_stepper(motor_step_plus_2.Text)
    End Sub

    Private Sub motor_step_plus_1_Click(sender As Object, e As EventArgs) Handles motor_step_plus_1.Click
        move_stepper(motor_step_plus_1.Text)
    End Sub

    Private Sub motor_step_min_3_Click(sender As Object, e As EventArgs) Handles motor_step_min_3.Click
        move_stepper(motor_step_min_3.Text)
    End Sub

    Private Sub motor_step_min_2_Click(sender As Object, e As EventArgs) Handles motor_step_min_2.Click
        move_stepper(motor_step_min_2.Text)
    End Sub

    Private Sub motor_step_min_1_Click(sender As Object, e As EventArgs) Handles motor_step_min_1.Click
        move_stepper(motor_step_min_1.Text)
    End Sub

    Private Sub step_bar_plus_Click(sender As Object, e As EventArgs) Handles step_bar_plus.Click
        move_stepper(step_bar_plus.Text)
    End Sub

    Private Sub step_bar_minus_Click(sender As Object, e As EventArgs) Handles step_bar_minus.Click
        move_stepper(step_bar_minus.Text)
    End Sub

    ''' <summary>
    ''' "SH" stops the motor, and clearing motor_newpos ends the slew tracking started by
    ''' motor_slew. If CommandString throws, the Catch leaves both values as they were.
    ''' </summary>
    Private Sub motor_stop_btn_Click(sender As Object, e As EventArgs) Handles motor_stop_btn.Click
        Try
            CommandString("SH", False)
            motor_newpos = False
            motor_slew_btn.Value = 0
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, the value follows "SC" with no colon, so 1000 sends "SC1000". Failures
    ''' are ignored.
    ''' </summary>
    Private Sub NewPosBtn_Click(sender As Object, e As EventArgs) Handles NewPosBtn.Click
        If (MsgBoxResult.Yes = MsgBox("Set current motor position to " & NewPosNum.Value & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm")) Then
            Try
                CommandString("SC" & NewPosNum.Value, False)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Throws away bytes waiting in both directions on SerialPort1.
    ''' </summary>
    Private Sub ResetBuffers()
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()
    End Sub

    ''' <summary>
    ''' The lock covers the four output switches, the dew controls, and the regulated-voltage switch
    ''' and combo box. The focuser controls are left enabled.
    ''' </summary>
    Private Sub LockControlsChk_CheckedChanged(sender As Object) Handles LockControlsChk.CheckedChanged
        If LockControlsChk.Checked Then
            OnOffSwitch1.Enabled = False
            OnOffSwitch2.Enabled = False
            OnOffSwitch3.Enabled = False
            OnOffSwitch4.Enabled = False
            DewNum1.Enabled = False
            DewNum2.Enabled = False
            DewNum3.Enabled = False
            DewTrackBar1.Enabled = False
            DewTrackBar2.Enabled = False
            DewTrackBar3.Enabled = False
            DewON.Enabled = False
            DewOFF.Enabled = False
            VregSwitch.Enabled = False
            RegVoltCombo.Enabled = False
        Else
            OnOffSwitch1.Enabled = True
            OnOffSwitch2.Enabled = True
            OnOffSwitch3.Enabled = True
            OnOffSwitch4.Enabled = True
            DewNum1.Enabled = True
            DewNum2.Enabled = True
            DewNum3.Enabled = True
            DewTrackBar1.Enabled = True
            DewTrackBar2.Enabled = True
            DewTrackBar3.Enabled = True
            DewON.Enabled = True
            DewOFF.Enabled = True
            VregSwitch.Enabled = True
            RegVoltCombo.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The copy to the track bar happens on Click, not on ValueChanged.
    ''' </summary>
    Private Sub DewNum1_Click(sender As Object, e As EventArgs) Handles DewNum1.Click
        DewTrackBar1.Value = DewNum1.Value
    End Sub

    Private Sub DewNum2_Click(sender As Object, e As EventArgs) Handles DewNum2.Click
        DewTrackBar2.Value = DewNum2.Value
    End Sub

    ''' <summary>
    ''' Sends "PE:" plus one digit per output checkbox, 1 for checked and 0 for unchecked. Outputs 1
    ''' and 3 checked gives "PE:1010". Any exception is reported as not being connected.
    ''' </summary>
    Private Sub SetPowerON_Click(sender As Object, e As EventArgs) Handles SetPowerON.Click
        Try
            CommandString("PE:" + (System.Convert.ToInt16(Sout1.Checked)).ToString + (System.Convert.ToInt16(Sout2.Checked)).ToString + (System.Convert.ToInt16(Sout3.Checked)).ToString + (System.Convert.ToInt16(Sout4.Checked)).ToString, False)
            MsgBox("Power startup config stored in EEPROM", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Connect to device first", MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Public Delegate Sub DelegateInvoke()

    ''' <summary>
    ''' BeginInvoke queues the label update on the UI thread and returns without waiting, so this
    ''' method can be called from another thread. The lambda captures stringValue.
    ''' </summary>
    Public Sub SetFocusPos(stringValue As String)
        Me.BeginInvoke(New DelegateInvoke(Sub() focus_pos_label.Text = stringValue))
    End Sub

    ''' <summary>
    ''' Updates the run label through the same queued UI-thread call as SetFocusPos.
    ''' </summary>
    Public Sub MotorMoveLabel(stringValue As String)
        Me.BeginInvoke(New DelegateInvoke(Sub() motor_run_label.Text = stringValue))
    End Sub

    ''' <summary>
    ''' Copies the six fixed step captions into focus_panel before showing it, so its buttons move
    ''' by the same amounts.
    ''' </summary>
    Private Sub LogInButton7_Click(sender As Object, e As EventArgs) Handles LogInButton7.Click

        focus_panel.motor_step_min_1.Text = motor_step_min_1.Text
        focus_panel.motor_step_min_2.Text = motor_step_min_2.Text
        focus_panel.motor_step_min_3.Text = motor_step_min_3.Text
        focus_panel.motor_step_plus_1.Text = motor_step_plus_1.Text
        focus_panel.motor_step_plus_2.Text = motor_step_plus_2.Text
        focus_panel.motor_step_plus_3.Text = motor_step_plus_3.Text

        focus_panel.Show()

    End Sub

    ''' <summary>
    ''' Writes every row of every table, one line per row, with fields separated by ";" and no
    ''' quoting. The file is chart_type.csv in a folder under the documents directory named by
    ''' instance and the current minute. The writer is created before the Try, so an error opening
    ''' the file passes to the caller.
    ''' </summary>
    Private Sub ExportDatasetToCsv(ByVal MyDataSet As DataSet, ByVal chart_type As String)
        Dim MyDatatable As DataTable
        Dim MyRow As DataRow

        Dim outputCsv As New StringBuilder()
        Dim needQuotesComma As Boolean = True
        Dim outputFileWriter As StreamWriter = New StreamWriter(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Pegasus Astro\" + instance + "\" + DateTime.Now.ToString("yyyy_MM_dd_HH_mm") + "\" + chart_type + ".csv")
        outputCsv.Clear()

        Try

            For Each MyDatatable In MyDataSet.Tables

                ' Write each row of the table
                For Each MyRow In MyDatatable.Rows
                    ' needQuotesComma is True until the first field of the row is written. After
                    ' that, each later field is preceded by ";".
                    needQuotesComma = True
                    ' Write each item in the row
                    For Each MyItem As Object In MyRow.ItemArray
                        If Not needQuotesComma Then
                            outputCsv.Append(";")
                        End If
                        outputCsv.Append(MyItem.ToString())

                        'at this point we have added an item so next time we will need a separator first
                        needQuotesComma = False
                    Next
                    ' concatenate a newline character 
                    'with a return to show we are finished this row of data
                    outputCsv.Append(Environment.NewLine)
                Next MyRow
            Next MyDatatable
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' WriteLine adds one more line break after the final row's own line break.
        outputFileWriter.WriteLine(outputCsv)
        outputFileWriter.Close()

    End Sub

    ''' <summary>
    ''' Opens the file in append mode on each call and adds one line. Any failure is silently
    ''' ignored.
    ''' </summary>
    Private Sub LogIntoFile(ByVal status As String)
        Try
            Dim LogFileWriter As StreamWriter = New StreamWriter(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Pegasus Astro\" + instance + "\\.hlt", True)
            LogFileWriter.WriteLine(status)
            LogFileWriter.Close()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar button runs the same connect and disconnect toggle.
    ''' </summary>
    Private Sub ConnectButtonTool_Click(sender As Object, e As EventArgs) Handles ConnectButtonTool.Click
        ConnectButton_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Logs in red only when warn_interval is 0 or greater than 20. For values from 1 to 20 the
    ''' message is dropped. SelectionColor is set first so that the appended text takes the colour.
    ''' </summary>
    Private Sub WarnLog(ByVal msg As String)
        If (warn_interval = 0 Or warn_interval > 20) Then
            LogBox.SelectionColor = Color.Red
            LogBox.AppendText(DateTime.Now & " " & msg)
            LogBox.AppendText(Environment.NewLine)
        End If
    End Sub


    ''' <summary>
    ''' Toggles always-on-top and keeps the button's check state in step with it.
    ''' </summary>
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        If (ToolStripButton6.CheckState = CheckState.Unchecked) Then
            Me.TopMost = True
            ToolStripButton6.CheckState = CheckState.Checked
        Else
            Me.TopMost = False
            ToolStripButton6.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' After "PZ:1", the four switches are set to on without waiting for any reply.
    ''' </summary>
    Private Sub GlobalONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalONToolStripMenuItem.Click
        If (MsgBoxResult.Yes = MsgBox("Switch ON 1-4 outputs?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Confirmation")) Then
            CommandString("PZ:1", False)
            OnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.Toggled
            OnOffSwitch2.Toggled = LogInOnOffSwitch.Toggles.Toggled
            OnOffSwitch3.Toggled = LogInOnOffSwitch.Toggles.Toggled
            OnOffSwitch4.Toggled = LogInOnOffSwitch.Toggles.Toggled
        End If
    End Sub

    ''' <summary>
    ''' After "PZ:0" and turning the switches off, selecting index 0 and calling AutoDewSet_Click
    ''' applies that auto-dew choice, as the confirmation text warns.
    ''' </summary>
    Private Sub GlobalOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalOFFToolStripMenuItem.Click
        If (MsgBoxResult.Yes = MsgBox("Switch OFF 1-4 outputs & Dew Heaters?" + vbNewLine + "This action will disable Auto-Dew.", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Confirmation")) Then
            CommandString("PZ:0", False)
            OnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            OnOffSwitch2.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            OnOffSwitch3.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            OnOffSwitch4.Toggled = LogInOnOffSwitch.Toggles.NotToggled
            AutoDewCombo.SelectedIndex = 0
            AutoDewSet_Click(sender, e)
        End If
    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub

    ''' <summary>
    ''' Sends "PF" only after confirmation. Any error is ignored.
    ''' </summary>
    Private Sub ResetBtn_Click(sender As Object, e As EventArgs) Handles ResetBtn.Click
        If (MsgBoxResult.Yes = MsgBox("Are you sure you want to reboot the controller?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "WARNING")) Then
            Try
                CommandString("PF", False)
            Catch
            End Try
        End If
    End Sub

    Private Sub ShutTimerButton_Click(sender As Object, e As EventArgs) Handles ShutTimerButton.Click
        Form_Timer.Show()
    End Sub

    Private Sub FirmwareUpgradeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FirmwareUpgradeToolStripMenuItem.Click
        Form3.Show()
    End Sub
End Class
