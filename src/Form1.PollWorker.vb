Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The live status loop that connect_to_powerbox starts and disconnect() cancels: about once a
    ''' second it reads the status lines and shows them; the first pass after a connect also reads
    ''' the stored settings and brings the controls back to life.
    ''' </summary>
    Private Sub PollWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles PollWorker.DoWork
        Do Until PollWorker.CancellationPending
            ' Each pass runs on the UI thread: under Mono, drawing and text layout from a second
            ' thread corrupt its X11 and GDI+ state, which Windows tolerates.
            Try
                Me.Invoke(New DelegateInvoke(AddressOf poll_pass))
            Catch ex As Exception
            End Try
            System.Threading.Thread.Sleep(1000)
        Loop
        e.Cancel = True
    End Sub

    Private Sub poll_pass()
        ' A pass queued before a disconnect finds the port closed.
        If PollWorker.CancellationPending Then Exit Sub
        Try
            If JustConnected Then
                JustConnected = False
                connected_setup()
            End If
        Catch ex As Exception
        End Try
        Try
            poll_status()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The value part of a status reply, e.g. "PE:1010" gives "1010".
    ''' </summary>
    Private Function status_value(ByVal Command As String) As String
        Dim reply As String = CommandString(Command, False).Replace(vbCr, "")
        Return reply.Substring(reply.IndexOf(":") + 1)
    End Function

    Private Sub connected_setup()
        ' Undoes what disconnect() did.
        MotorGroupBox.Enabled = True
        motor_slew_btn.Enabled = True
        FilterMenu.Enabled = True
        OnOffSwitch1.Enabled = True
        OnOffSwitch2.Enabled = True
        OnOffSwitch3.Enabled = True
        OnOffSwitch4.Enabled = True
        VregSwitch.Enabled = True
        RegVoltCombo.Enabled = True
        usbhubgroup.Enabled = True
        AutoDewSet.Enabled = True
        DewTrackBar1.Enabled = True
        DewTrackBar2.Enabled = True
        DewTrackBar3.Enabled = True
        DewOFF.Enabled = True
        DewON.Enabled = True
        DewNum1.Enabled = True
        DewNum2.Enabled = True
        DewNum3.Enabled = True
        AutoDewCombo.Enabled = True
        LedOnOffSwitch1.Enabled = True
        PowerGlobalStrip.Enabled = True
        ShutTimerButton.Enabled = True
        SetPowerON.Enabled = True
        motor_strip.Enabled = True
        ResetBtn.Enabled = True
        i2cResetBtn.Enabled = True
        NewPosNum.Enabled = True
        NewPosBtn.Enabled = True
        motor_stop_btn.Enabled = True
        DewAggrBar.Enabled = True
        BTComboBox.Enabled = False

        StatusBar1.Text = "Connected"
        StatusBar1.RectangleColor = Color.LimeGreen
        StatusBar1.Invalidate()
        ConnectButton.Text = "Disconnect"
        ConnectButton.Invalidate()
        ConnectButtonTool.ToolTipText = "Disconnect from device"
        ConnectButtonTool.Image = My.Resources.icons8_connected_40

        firmware = status_value("PV")
        upb_firmware_label.Text = "Firmware Version: " & firmware
        upb_model_label.Text = "Model: " & upb_revision()

        power_on_startup(CInt(status_value("PE")))
        usb_on_startup(CLng(status_value("US")))

        ' The motor menus are read the way xs_attr_fetch reads the external stepper.
        Dim spd As String = status_value("SS")
        motor_speed_pega.Checked = (spd = "400")
        motor_speed_hsm.Checked = (spd = "1000")
        motor_speed_low.Checked = (spd = "200")
        motor_speed_custom.Checked = Not (motor_speed_pega.Checked Or motor_speed_hsm.Checked Or motor_speed_low.Checked)
        If motor_speed_custom.Checked Then motor_speed_custom.Text = "Custom (" & spd & ")"
        If status_value("SR") = "1" Then
            motor_reverse.CheckState = CheckState.Checked
        Else
            motor_reverse.CheckState = CheckState.Unchecked
        End If
        Dim bckl As String = status_value("SB")
        If bckl > 0 Then
            motor_backlash.CheckState = CheckState.Checked
            motor_backlash.ToolTipText = "Backlash Compensation is ON: (" & bckl & ")"
        Else
            motor_backlash.CheckState = CheckState.Unchecked
            motor_backlash.ToolTipText = "Backlash Compensation is OFF"
        End If
        DisableAccelerationMenuItem.Checked = (status_value("SJ") = "1")

        ' P8 answers "P8:state:volts".
        Dim vreg() As String = status_value("P8").Split(":"c)
        If vreg(0) = "1" Then
            VregSwitch.Toggled = LogInOnOffSwitch.Toggles.Toggled
        Else
            VregSwitch.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        End If
        temp_volt_selector = RegVoltCombo.Items.IndexOf(CStr(CInt(vreg(1))))
        RegVoltCombo.SelectedIndex = temp_volt_selector

        ' The combo index is the PD mode (0 off, 1 A+B+C, 2 A, 3 B, 4 C, 5 A+B, 6 A+C, 7 B+C); a
        ' channel under auto-dew has its label in SkyBlue and its manual controls disabled.
        Dim mode As Integer = CInt(status_value("PD"))
        AutoDewCombo.SelectedIndex = mode
        AutoDewBox.Visible = mode > 0
        Dim dewlabels() As TextBox = {DewALabel, DewBLabel, DewCLabel}
        Dim sliders() As LogInTrackBar = {DewTrackBar1, DewTrackBar2, DewTrackBar3}
        Dim numbers() As LogInNumeric = {DewNum1, DewNum2, DewNum3}
        Dim auto() As String = {"1256", "1357", "1467"}
        For i As Integer = 0 To 2
            Dim automatic As Boolean = auto(i).Contains(CStr(mode))
            dewlabels(i).ForeColor = If(automatic, Color.SkyBlue, Color.White)
            sliders(i).Enabled = Not automatic
            numbers(i).Enabled = Not automatic
        Next

        ' A stored LED choice is sent to the board; without one, the board's own state is shown.
        Dim led As String = GetSetting("Pegasus", instance, "led", "")
        If led = "1" Or led = "0" Then
            CommandString("PL:" & led, False)
        Else
            led = status_value("PL")
        End If
        If led = "1" Then
            LedOnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.Toggled
        Else
            LedOnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.NotToggled
        End If

        Dim pa() As String = status_value("PA").Split(":"c)
        DewTrackBar1.Value = CInt(pa(8))
        DewTrackBar2.Value = CInt(pa(9))
        DewTrackBar3.Value = CInt(pa(10))
    End Sub

    Private Sub poll_status()
        ' PA answers "UPB2:V:A:W:T:RH:DP:oooo:uuuuuu:dA:dB:dC:ad".
        PAcom = status_value("PA")
        Dim pa() As String = PAcom.Split(":"c)
        Dim volts As Double = CDbl(pa(0))
        Dim amps As Double = CDbl(pa(1))
        Dim watts As Double = CDbl(pa(2))
        temp = CDbl(pa(3))
        rh = CDbl(pa(4))
        dp = CDbl(pa(5))
        PortInfo = String.Join(":", pa, 6, 6)

        txtboxVoltage.Text = volts & "V"
        txtboxCurrent.Text = amps & "A"
        txtboxTemp.Text = Math.Round(tempconv(temp), 1) & temp_symbol
        txtboxRH.Text = rh & "%"
        txtboxDP.Text = Math.Round(tempconv(dp), 1) & temp_symbol
        progressPower.Value = CInt(Math.Min(watts, progressPower.Maximum))
        taskbar_suminfo.Text = volts & "V | " & amps & "A | " & Math.Round(watts) & "W"

        Dim switches() As LogInOnOffSwitch = {OnOffSwitch1, OnOffSwitch2, OnOffSwitch3, OnOffSwitch4}
        Dim labels() As LogInLabel = {output1label, output2label, output3label, output4label}
        Dim icons() As PictureBox = {output1icon, output2icon, output3icon, output4icon}
        For i As Integer = 0 To 3
            If pa(6)(i) = "1" Then
                switches(i).Toggled = LogInOnOffSwitch.Toggles.Toggled
                labels(i).Text = "ON"
                icons(i).Image = My.Resources.connected_icon_11_241
            Else
                switches(i).Toggled = LogInOnOffSwitch.Toggles.NotToggled
                labels(i).Text = "OFF"
                icons(i).Image = My.Resources.disconnected_icon_241
            End If
        Next
        Dim usbswitches() As LogInOnOffSwitch = {USB1Switch, USB2Switch, USB3Switch, USB4Switch, USB5Switch, USB6Switch}
        For i As Integer = 0 To 5
            If pa(7)(i) = "1" Then
                usbswitches(i).Toggled = LogInOnOffSwitch.Toggles.Toggled
            Else
                usbswitches(i).Toggled = LogInOnOffSwitch.Toggles.NotToggled
            End If
        Next

        ' PC answers the amps of outputs 1-4 and dew A-C.
        BattInfo = status_value("PC")
        Dim pc() As String = BattInfo.Split(":"c)
        Dim currents() As LogInLabel = {curr1label, curr2label, curr3label, curr4label, curr5label, curr6label, curr7label}
        For i As Integer = 0 To 6
            currents(i).Text = pc(i) & "A"
        Next

        ' PS answers average amps, amp-hours, watt-hours and the uptime in milliseconds.
        PSense = status_value("PS")
        Dim ps() As String = PSense.Split(":"c)
        label_avgcurrent.Text = " Avg Current:" & ps(0) & "A"
        label_aph.Text = "Amp-hour: " & ps(1) & "Ah"
        label_wph.Text = "Watt-hour: " & ps(2) & "Wh"
        Dim up As TimeSpan = TimeSpan.FromMilliseconds(CDbl(ps(3)))
        uptimeLabel.Text = "Uptime:" & up.Days & "d " & up.ToString("hh\:mm\:ss")

        ' Warnings are logged on the first pass they show and then every 20 passes or so.
        Dim warned As Boolean = False
        OCStatus = status_value("PO")
        Dim names() As String = {Out1Label.Text, Out2Label.Text, Out3Label.Text, Out4Label.Text, DewALabel.Text, DewBLabel.Text, DewCLabel.Text}
        For i As Integer = 0 To 6
            If OCStatus(i) = "1" Then
                WarnLog("Overcurrent on " & names(i))
                If i < 4 Then
                    labels(i).Text = "OVERCURRENT"
                    icons(i).Image = My.Resources.fuse
                End If
                warned = True
            End If
        Next
        WarnBox.Visible = OCStatus.Contains("1")
        ' Decided from the readings: a box on a tab that is not showing reads Visible False.
        Dim lowVolts As Boolean = volts < 11
        voltBox.Visible = lowVolts
        If lowVolts Then
            WarnLog("Low input voltage: " & volts & "V")
            warned = True
        End If
        Dim highHumidity As Boolean = rh > 80
        HumBox.Visible = highHumidity
        If highHumidity Then
            WarnLog("High humidity: " & rh & "%")
            warned = True
        End If
        If warned Then
            If warn_interval > 20 Then warn_interval = 1 Else warn_interval += 1
        Else
            warn_interval = 0
        End If

        ' PR answers whether the environment sensor and the hand controller are attached.
        PerInfo = status_value("PR")
        If PerInfo.StartsWith("1") Then
            EnvSensorgrp.TextColour = Color.LimeGreen
            PerInfoLabel.Text = "Sensor detected"
        Else
            EnvSensorgrp.TextColour = Color.DimGray
            PerInfoLabel.Text = "Sensor not detected"
        End If
        If PerInfo.EndsWith("1") Then
            MHCGroup.TextColour = Color.LimeGreen
            MHClabel.Text = "Hand Controller detected"
        Else
            MHCGroup.TextColour = Color.DimGray
            MHClabel.Text = "Hand Controller not detected"
        End If
        EnvSensorgrp.Invalidate()
        MHCGroup.Invalidate()

        Dim position As String = status_value("SP")
        SetFocusPos(position)
        motor_run_status = CInt(status_value("SI"))
        If motor_run_status = 1 Then
            MotorMoveLabel("RUNNING")
            motor_run_label.ForeColor = Color.Red
            isMovingPic.Image = My.Resources.gear1
        Else
            MotorMoveLabel("IDLE")
            motor_run_label.ForeColor = Color.DarkGray
            isMovingPic.Image = My.Resources.gear_static
        End If
        ' The mini focus panel, when open, shows the same position and state.
        For Each panel As focus_panel In Application.OpenForms.OfType(Of focus_panel)()
            panel.focus_pos_label.Text = position
            panel.motor_run_label.Text = If(motor_run_status = 1, "Motor is moving", "Motor is idle")
        Next

        dchart = DateTime.Now
        ChartVolt.Series(0).Points.AddXY(dchart, volts)
        ChartCurr.Series(0).Points.AddXY(dchart, amps)
        ChartTemp.Series(0).Points.AddXY(dchart, tempconv(temp))
        ChartTemp.Series(1).Points.AddXY(dchart, tempconv(dp))
        ChartRH.Series(0).Points.AddXY(dchart, rh)

        ' The last focus move is set by move_stepper, with the temperature of that moment.
        If lastfocus_time <> Date.MinValue Then
            lastfocus_date_box.Text = lastfocus_time.ToString("dd-MMM HH:mm:ss")
            tempdiff_box.Text = Math.Round(tempconv(temp) - tempconv(lastfocus_temp), 1) & temp_symbol
        End If

        xs_attr_fetch()
        xp_attr_fetch()
    End Sub

End Class
