' Handles the form's controls for the dew heater outputs, AutoDew modes, USB port switches, the
' variable voltage output, the dust cover tracks and the editable output names. Most handlers turn
' a control's state into a short text command (a prefix such as "P5:" or "U1:" plus a value) and
' pass it to CommandString with False. Settings are saved with SaveSetting under the "Pegasus"
' section and the key held in instance. Each dew slider and its numeric box are kept in step in
' one direction: the slider handler sends the command and copies its value into the box, while box
' input is pushed back into the slider so the command still goes out from the slider handler. The
' name labels use a two-step edit: Click unlocks a label, and Enter locks it again and saves the
' name.
Option Explicit On
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Management
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Dew PWM control"

    ''' <summary>
    ''' Dew A maps to command P5. Moving the slider to 128 sends "P5:128" and then copies 128 into
    ''' DewNum1. The command goes out before the box is updated, so if the box rejects the value
    ''' (for example, it is outside the box's Minimum/Maximum), the empty Catch hides the error and
    ''' the command has still been sent.
    ''' </summary>
    Private Sub DewTrackBar1_ValueChanged() Handles DewTrackBar1.ValueChanged

        Try
            CommandString("P5:" & DewTrackBar1.Value, False)
            DewNum1.Value = DewTrackBar1.Value
            DewNum1.Update()
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Dew B maps to command P6. It uses the same send-then-mirror order as Dew A, with DewNum2 as
    ''' the mirror.
    ''' </summary>
    Private Sub DewTrackBar2_ValueChanged() Handles DewTrackBar2.ValueChanged


        Try
            CommandString("P6:" & DewTrackBar2.Value, False)
            DewNum2.Value = DewTrackBar2.Value
            DewNum2.Update()
        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Each filter menu item sets the shared filtername key and Form4's title text before it calls
    ''' Show, so both are in place when Form4 appears. Only the key string and the title differ
    ''' between items.
    ''' </summary>
    Private Sub FilterO3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterO3ToolStripMenuItem.Click
        filtername = "filter_OIII"
        Form4.FiltersTheme.Text = "Filter OIII"
        Form4.Show()

    End Sub

    Private Sub FilterLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterLToolStripMenuItem.Click
        filtername = "filter_L"
        Form4.FiltersTheme.Text = "Filter L"
        Form4.Show()
    End Sub


    Private Sub FilterRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterRToolStripMenuItem.Click
        filtername = "filter_R"
        Form4.FiltersTheme.Text = "Filter R"
        Form4.Show()
    End Sub

    Private Sub FilterGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterGToolStripMenuItem.Click
        filtername = "filter_G"
        Form4.FiltersTheme.Text = "Filter G"
        Form4.Show()
    End Sub

    Private Sub FilterBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterBToolStripMenuItem.Click
        filtername = "filter_B"
        Form4.FiltersTheme.Text = "Filter B"
        Form4.Show()
    End Sub

    Private Sub FilterHaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterHaToolStripMenuItem.Click
        filtername = "filter_Ha"
        Form4.FiltersTheme.Text = "Filter Ha"
        Form4.Show()
    End Sub

    Private Sub FilterSIIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterSIIToolStripMenuItem.Click
        filtername = "filter_SII"
        Form4.FiltersTheme.Text = "Filter SII"
        Form4.Show()
    End Sub

    Private Sub Custom1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Custom1ToolStripMenuItem.Click
        filtername = "filter_C1"
        Form4.FiltersTheme.Text = "Filter Custom 1"
        Form4.Show()
    End Sub

    Private Sub Custom2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Custom2ToolStripMenuItem.Click
        filtername = "filter_C2"
        Form4.FiltersTheme.Text = "Filter Custom 2"
        Form4.Show()
    End Sub

    Private Sub Custom3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Custom3ToolStripMenuItem.Click
        filtername = "filter_C3"
        Form4.FiltersTheme.Text = "Filter Custom 3"
        Form4.Show()
    End Sub

#End Region

    'Remember units change


    Private Sub ComboboxUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboboxUnits.SelectedIndexChanged


        ' Changes are saved and applied only while first_load is True; at any other time,
        ' selecting a unit leaves imperial and temp_symbol unchanged.
        If first_load = True Then
            Try


                ' Index 1 selects imperial. Every other index, including -1 when nothing is
                ' selected, falls through to metric and stores "0".
                If ComboboxUnits.SelectedIndex = 1 Then
                    SaveSetting("Pegasus", instance, "imperial", "1")
                    imperial = True
                    temp_symbol = "°F"
                Else
                    SaveSetting("Pegasus", instance, "imperial", "0")
                    imperial = False
                    temp_symbol = "°C"
                End If
            Catch

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Converts a Celsius reading for display according to the imperial flag set by ComboboxUnits.
    ''' For example, 20 becomes 20 * 1.8 + 32 = 68 in imperial mode, and -40 stays -40 in both
    ''' modes. In metric mode the input is returned unchanged.
    ''' </summary>
    Function tempconv(ByVal t As Double) As Double

        If imperial = True Then

            tempconv = t * 1.8 + 32

        Else
            tempconv = t
        End If

    End Function
    'position limit
    Private Sub poslimitcheck_CheckedChanged(ByVal sender As Object) Handles poslimitcheck.CheckedChanged
        ' When checked, both limits are stored from their numeric boxes. When unchecked, both keys
        ' are stored as "0", so a zero limit is what the stored settings hold for the disabled
        ' state.
        If poslimitcheck.Checked = True Then
            SaveSetting("Pegasus", instance, "motor_position_limit", poslimitval_out.Value)
            SaveSetting("Pegasus", instance, "motor_position_limit_in", poslimitval_in.Value)
        Else
            SaveSetting("Pegasus", instance, "motor_position_limit", "0")
            SaveSetting("Pegasus", instance, "motor_position_limit_in", "0")
        End If
    End Sub

#Region "Commands History"



    ''' <summary>
    ''' Opens Form5 from the toolbar. Show does not wait, so this handler returns at once.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Form5.Show()


    End Sub

    ''' <summary>
    ''' Saves the inward limit whenever focus leaves the box, whether or not poslimitcheck is
    ''' checked. Unchecking the box later overwrites this key with "0".
    ''' </summary>
    Private Sub poslimitval_in_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles poslimitval_in.Leave
        SaveSetting("Pegasus", instance, "motor_position_limit_in", poslimitval_in.Value)
    End Sub
    ''' <summary>
    ''' Same as the inward limit, but for the outward key "motor_position_limit".
    ''' </summary>
    Private Sub poslimitval_out_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles poslimitval_out.Leave
        SaveSetting("Pegasus", instance, "motor_position_limit", poslimitval_out.Value)
    End Sub

#End Region
    ''' <summary>
    ''' Sends "PD:" plus the combo index and then updates the form so each output under AutoDew has
    ''' its slider and numeric box disabled and its label coloured SkyBlue. Manual outputs stay
    ''' enabled with a white label.
    ''' </summary>
    Private Sub AutoDewSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoDewSet.Click
        Try
            ' Index to mode: 0 = off, 1 = all outputs, 2/3/4 = A/B/C alone, 5 = A+B, 6 = A+C, 7 =
            ' B+C. For example, index 6 sends "PD:6" and locks DewTrackBar1 and DewTrackBar3 while
            ' leaving Dew B adjustable. Any other index, such as -1, matches no branch, so nothing
            ' is sent or changed.
            If AutoDewCombo.SelectedIndex = 0 Then
                CommandString("PD:0", False)
                DewTrackBar1.Enabled = True
                DewTrackBar2.Enabled = True
                DewTrackBar3.Enabled = True
                DewNum1.Enabled = True
                DewNum2.Enabled = True
                DewNum3.Enabled = True
                ' With AutoDew off, the indicator box is hidden but keeps the tooltip from the
                ' last mode that set one.
                AutoDewBox.Visible = False
                DewALabel.ForeColor = Color.White
                DewBLabel.ForeColor = Color.White
                DewCLabel.ForeColor = Color.White
            ElseIf AutoDewCombo.SelectedIndex = 1 Then
                CommandString("PD:1", False)
                DewTrackBar1.Enabled = False
                DewTrackBar2.Enabled = False
                DewTrackBar3.Enabled = False
                DewNum1.Enabled = False
                DewNum2.Enabled = False
                DewNum3.Enabled = False
                AutoDewBox.Visible = True
                DewALabel.ForeColor = Color.SkyBlue
                DewBLabel.ForeColor = Color.SkyBlue
                DewCLabel.ForeColor = Color.SkyBlue
                ' In every AutoDew mode the tooltip on AutoDewBox names the outputs under
                ' automatic control, matching which labels turn SkyBlue.
                ToolTip1.SetToolTip(AutoDewBox, "AutoDew enabled for all Dew outputs")
            ElseIf AutoDewCombo.SelectedIndex = 2 Then
                CommandString("PD:2", False)
                DewTrackBar1.Enabled = False
                DewTrackBar2.Enabled = True
                DewTrackBar3.Enabled = True
                DewNum1.Enabled = False
                DewNum2.Enabled = True
                DewNum3.Enabled = True
                AutoDewBox.Visible = True
                DewALabel.ForeColor = Color.SkyBlue
                DewBLabel.ForeColor = Color.White
                DewCLabel.ForeColor = Color.White
                ToolTip1.SetToolTip(AutoDewBox, "AutoDew enabled for DewA output")
            ElseIf AutoDewCombo.SelectedIndex = 3 Then
                CommandString("PD:3", False)
                DewTrackBar1.Enabled = True
                DewTrackBar2.Enabled = False
                DewTrackBar3.Enabled = True
                DewNum1.Enabled = True
                DewNum2.Enabled = False
                DewNum3.Enabled = True
                AutoDewBox.Visible = True
                DewALabel.ForeColor = Color.White
                DewBLabel.ForeColor = Color.SkyBlue
                DewCLabel.ForeColor = Color.White
                ToolTip1.SetToolTip(AutoDewBox, "AutoDew enabled for DewB output")
            ElseIf AutoDewCombo.SelectedIndex = 4 Then
                CommandString("PD:4", False)
                DewTrackBar1.Enabled = True
                DewTrackBar2.Enabled = True
                DewTrackBar3.Enabled = False
                DewNum1.Enabled = True
                DewNum2.Enabled = True
                DewNum3.Enabled = False
                AutoDewBox.Visible = True
                DewALabel.ForeColor = Color.White
                DewBLabel.ForeColor = Color.White
                DewCLabel.ForeColor = Color.SkyBlue
                ToolTip1.SetToolTip(AutoDewBox, "AutoDew enabled for DewC output")
            ElseIf AutoDewCombo.SelectedIndex = 5 Then
                CommandString("PD:5", False)
                DewTrackBar1.Enabled = False
                DewTrackBar2.Enabled = False
                DewTrackBar3.Enabled = True
                DewNum1.Enabled = False
                DewNum2.Enabled = False
                DewNum3.Enabled = True
                AutoDewBox.Visible = True
                DewALabel.ForeColor = Color.SkyBlue
                DewBLabel.ForeColor = Color.SkyBlue
                DewCLabel.ForeColor = Color.White
                ToolTip1.SetToolTip(AutoDewBox, "AutoDew enabled for DewA + DewB output")
            ElseIf AutoDewCombo.SelectedIndex = 6 Then
                CommandString("PD:6", False)
                DewTrackBar1.Enabled = False
                DewTrackBar2.Enabled = True
                DewTrackBar3.Enabled = False
                DewNum1.Enabled = False
                DewNum2.Enabled = True
                DewNum3.Enabled = False
                AutoDewBox.Visible = True
                DewALabel.ForeColor = Color.SkyBlue
                DewBLabel.ForeColor = Color.White
                DewCLabel.ForeColor = Color.SkyBlue
                ToolTip1.SetToolTip(AutoDewBox, "AutoDew enabled for DewA + DewC outputs")
            ElseIf AutoDewCombo.SelectedIndex = 7 Then
                CommandString("PD:7", False)
                DewTrackBar1.Enabled = True
                DewTrackBar2.Enabled = False
                DewTrackBar3.Enabled = False
                DewNum1.Enabled = True
                DewNum2.Enabled = False
                DewNum3.Enabled = False
                AutoDewBox.Visible = True
                DewALabel.ForeColor = Color.White
                DewBLabel.ForeColor = Color.SkyBlue
                DewCLabel.ForeColor = Color.SkyBlue
                ToolTip1.SetToolTip(AutoDewBox, "AutoDew enabled for DewB + DewC outputs")

            End If
        Catch
        End Try

    End Sub


    Private Sub Out1Label_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' InputBox returns an empty string when the user cancels or clears the text; that case
        ' goes to the message below.
        Dim newname As String = InputBox("Name will be trimmed after 8 characters", "Rename Output 1", Out1Label.Text)
        'trim the name after 8 characters
        newname = New String(newname.Take(8).ToArray)
        If newname.Length = 0 Then
            MsgBox("Please fill your name!")
        Else
            If newname = "" Then
                newname = "Output1"
            End If
            ' Only a non-empty name reaches this line. This path changes the label text but does
            ' not call SaveSetting, unlike the Enter handler for Out1Label.
            Out1Label.Text = newname
        End If

    End Sub


    ''' <summary>
    ''' When the switch reads NotToggled, it sends "U1:0"; in any other state it sends "U1:1". The
    ''' command follows the switch state as read at Click time.
    ''' </summary>
    Private Sub USB1Switch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USB1Switch.Click
        If USB1Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then
            CommandString("U1:0", False)
        Else
            CommandString("U1:1", False)
        End If
    End Sub

    ''' <summary>
    ''' USB port 2 uses the same mapping, with prefix "U2:".
    ''' </summary>
    Private Sub USB2Switch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USB2Switch.Click
        If USB2Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then
            CommandString("U2:0", False)
        Else
            CommandString("U2:1", False)
        End If
    End Sub

    ''' <summary>
    ''' USB port 3 uses the same mapping, with prefix "U3:".
    ''' </summary>
    Private Sub USB3Switch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USB3Switch.Click
        If USB3Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then
            CommandString("U3:0", False)
        Else
            CommandString("U3:1", False)
        End If
    End Sub

    ''' <summary>
    ''' USB port 4 uses the same mapping, with prefix "U4:".
    ''' </summary>
    Private Sub USB4Switch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USB4Switch.Click
        If USB4Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then
            CommandString("U4:0", False)
        Else
            CommandString("U4:1", False)
        End If
    End Sub

    ''' <summary>
    ''' USB port 5 uses the same mapping, with prefix "U5:".
    ''' </summary>
    Private Sub USB5Switch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USB5Switch.Click
        If USB5Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then
            CommandString("U5:0", False)
        Else
            CommandString("U5:1", False)
        End If
    End Sub

    ''' <summary>
    ''' USB port 6 uses the same mapping, with prefix "U6:".
    ''' </summary>
    Private Sub USB6Switch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USB6Switch.Click
        If USB6Switch.Toggled = LogInOnOffSwitch.Toggles.NotToggled Then
            CommandString("U6:0", False)
        Else
            CommandString("U6:1", False)
        End If
    End Sub

    ''' <summary>
    ''' A voltage change takes two Yes answers before "P8:" plus the combo text is sent. For
    ''' example, choosing "12" sends "P8:12". SelectionChangeCommitted fires only on a user
    ''' selection, so restoring the index in code does not run this handler again.
    ''' </summary>
    Private Sub RegVoltCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegVoltCombo.SelectionChangeCommitted

        If (MessageBox.Show("You are about to modify the voltage of the variable output ->" & RegVoltCombo.Text & "V. Please make sure about this action and ensure that your device can accept the new selected voltage.", "Are you sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes) Then

            If (MessageBox.Show("Set voltage ->" & RegVoltCombo.Text & "V. New setting will be stored in UPBv2 memory", "Double Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes) Then

                CommandString("P8:" & RegVoltCombo.Text, False)
            Else
                ' If the second prompt is refused, the selection reverts to the index held in
                ' temp_volt_selector, so the combo does not show a voltage that was never sent.
                RegVoltCombo.SelectedIndex = temp_volt_selector
            End If
        Else
            ' If the first prompt is refused, the selection reverts the same way and the second
            ' prompt is never shown.
            RegVoltCombo.SelectedIndex = temp_volt_selector

        End If

    End Sub

#Region "Dew C PWM control"

    ''' <summary>
    ''' Dew C maps to command P7. It uses the same send-then-mirror order as the other dew sliders,
    ''' with DewNum3 as the mirror.
    ''' </summary>
    Private Sub DewTrackBar3_ValueChanged() Handles DewTrackBar3.ValueChanged

        Try
            CommandString("P7:" & DewTrackBar3.Value, False)
            DewNum3.Value = DewTrackBar3.Value
            DewNum3.Update()
        Catch

        End Try

    End Sub
    Private Sub DewNum3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DewNum3.KeyPress
        Try
            ' Enter copies the typed value into the slider. The slider's
            ' ValueChanged handler is what sends the P7 command.
            If e.KeyChar = ControlChars.Cr Then
                DewTrackBar3.Value = DewNum3.Value

            End If

        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Clicking the box pushes its value into the slider. A TrackBar raises ValueChanged only when
    ''' its value actually changes, so clicking a box that already matches the slider sends nothing.
    ''' </summary>
    Private Sub DewNum3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DewNum3.Click

        DewTrackBar3.Value = DewNum3.Value

    End Sub
#End Region

#Region "Dust cover Tracks"

    ''' <summary>
    ''' Dust cover tracks send on MouseUp rather than ValueChanged, so a drag produces one command
    ''' when the button is released. For example, track 3 released at 45 sends "DM:3#45". Changes
    ''' made with the keyboard do not reach these handlers.
    ''' </summary>
    Private Sub DM_Track1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DM_Track1.MouseUp


        CommandString("DM:1#" & DM_Track1.Value, False)

    End Sub

    Private Sub DM_Track2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DM_Track2.MouseUp

        CommandString("DM:2#" & DM_Track2.Value, False)
    End Sub

    Private Sub DM_Track3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DM_Track3.MouseUp

        CommandString("DM:3#" & DM_Track3.Value, False)
    End Sub

    Private Sub DM_Track4_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DM_Track4.MouseUp

        CommandString("DM:4#" & DM_Track4.Value, False)
    End Sub

    Private Sub DM_Track5_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DM_Track5.MouseUp

        CommandString("DM:5#" & DM_Track5.Value, False)
    End Sub

    ''' <summary>
    ''' Enter ends edit mode: it relocks the box, removes the border and uses a queued Tab to move
    ''' focus to the next control. An empty name falls back to "Output1" before saving, so the
    ''' stored "out1name" is not blank. The tooltip is reset to the fixed default text rather than
    ''' the custom name.
    ''' </summary>
    Private Sub Out1Label_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Out1Label.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                Out1Label.ReadOnly = True
                Out1Label.BorderStyle = BorderStyle.None
                ' SendKeys queues the Tab keystroke, so the lines below run before focus actually
                ' moves.
                SendKeys.Send("{TAB}")
                If Out1Label.TextLength = 0 Then
                    Out1Label.Text = "Output1"
                End If
                Out1Label.BackColor = Color.FromArgb(54, 54, 54)
                SaveSetting("Pegasus", instance, "out1name", Out1Label.Text)
                ToolTip1.SetToolTip(Out1Label, "Output1")
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Same Enter flow as Out1Label, with "Output2" as the default and "out2name" as the key.
    ''' </summary>
    Private Sub Out2Label_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Out2Label.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                Out2Label.ReadOnly = True
                Out2Label.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                If Out2Label.TextLength = 0 Then
                    Out2Label.Text = "Output2"
                End If
                Out2Label.BackColor = Color.FromArgb(54, 54, 54)
                SaveSetting("Pegasus", instance, "out2name", Out2Label.Text)
                ToolTip1.SetToolTip(Out2Label, "Output2")
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Same Enter flow as Out1Label, with "Output3" as the default and "out3name" as the key.
    ''' </summary>
    Private Sub Out3Label_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Out3Label.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                Out3Label.ReadOnly = True
                Out3Label.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                If Out3Label.TextLength = 0 Then
                    Out3Label.Text = "Output3"
                End If
                Out3Label.BackColor = Color.FromArgb(54, 54, 54)
                SaveSetting("Pegasus", instance, "out3name", Out3Label.Text)
                ToolTip1.SetToolTip(Out3Label, "Output3")
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Same Enter flow as Out1Label, with "Output4" as the default and "out4name" as the key.
    ''' </summary>
    Private Sub Out4Label_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Out4Label.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                Out4Label.ReadOnly = True
                Out4Label.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                If Out4Label.TextLength = 0 Then
                    Out4Label.Text = "Output4"
                End If
                Out4Label.BackColor = Color.FromArgb(54, 54, 54)
                SaveSetting("Pegasus", instance, "out4name", Out4Label.Text)
                ToolTip1.SetToolTip(Out4Label, "Output4")
            End If
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Click starts edit mode: the box becomes writable and gets a darker background and a border,
    ''' and the tooltip shows a hint. The matching KeyPress handler undoes each of these on Enter.
    ''' ShowAlways stays True after this, because no handler shown here sets it back.
    ''' </summary>
    Private Sub Out1Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Out1Label.Click
        ToolTip1.SetToolTip(Out1Label, "Press Enter to save the name")
        ToolTip1.ShowAlways = True
        Out1Label.ReadOnly = False
        Out1Label.BackColor = Color.FromArgb(30, 30, 30)
        Out1Label.BorderStyle = BorderStyle.FixedSingle
    End Sub

    ''' <summary>
    ''' Output 2 enters edit mode the same way, and Out2Label_KeyPress ends it.
    ''' </summary>
    Private Sub Out2Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Out2Label.Click
        ToolTip1.SetToolTip(Out2Label, "Press Enter to save the name")
        ToolTip1.ShowAlways = True
        Out2Label.ReadOnly = False
        Out2Label.BackColor = Color.FromArgb(30, 30, 30)
        Out2Label.BorderStyle = BorderStyle.FixedSingle
    End Sub
    ''' <summary>
    ''' Output 3 enters edit mode the same way, and Out3Label_KeyPress ends it.
    ''' </summary>
    Private Sub Out3Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Out3Label.Click
        ToolTip1.SetToolTip(Out3Label, "Press Enter to save the name")
        ToolTip1.ShowAlways = True
        Out3Label.ReadOnly = False
        Out3Label.BackColor = Color.FromArgb(30, 30, 30)
        Out3Label.BorderStyle = BorderStyle.FixedSingle
    End Sub
    ''' <summary>
    ''' Output 4 enters edit mode the same way, and Out4Label_KeyPress ends it.
    ''' </summary>
    Private Sub Out4Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Out4Label.Click
        ToolTip1.SetToolTip(Out4Label, "Press Enter to save the name")
        ToolTip1.ShowAlways = True
        Out4Label.ReadOnly = False
        Out4Label.BackColor = Color.FromArgb(30, 30, 30)
        Out4Label.BorderStyle = BorderStyle.FixedSingle
    End Sub

    ''' <summary>
    ''' Dew labels enter edit mode the same way as the output labels. Their ForeColor is left alone,
    ''' so the SkyBlue AutoDew marking stays visible while a name is edited.
    ''' </summary>
    Private Sub DewALabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DewALabel.Click
        ToolTip1.SetToolTip(DewALabel, "Press Enter to save the name")
        ToolTip1.ShowAlways = True
        DewALabel.ReadOnly = False
        DewALabel.BackColor = Color.FromArgb(30, 30, 30)
        DewALabel.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub DewBLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DewBLabel.Click
        ToolTip1.SetToolTip(DewBLabel, "Press Enter to save the name")
        ToolTip1.ShowAlways = True
        DewBLabel.ReadOnly = False
        DewBLabel.BackColor = Color.FromArgb(30, 30, 30)
        DewBLabel.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub DewCLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DewCLabel.Click
        ToolTip1.SetToolTip(DewCLabel, "Press Enter to save the name")
        ToolTip1.ShowAlways = True
        DewCLabel.ReadOnly = False
        DewCLabel.BackColor = Color.FromArgb(30, 30, 30)
        DewCLabel.BorderStyle = BorderStyle.FixedSingle
    End Sub

    ''' <summary>
    ''' Saves the Dew A name under "dewAname" on Enter, falling back to "Dew A" when empty. The
    ''' label's ForeColor, set by AutoDewSet, is not touched.
    ''' </summary>
    Private Sub DewALabel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DewALabel.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                DewALabel.ReadOnly = True
                DewALabel.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                If DewALabel.TextLength = 0 Then
                    DewALabel.Text = "Dew A"
                End If
                DewALabel.BackColor = Color.FromArgb(54, 54, 54)
                SaveSetting("Pegasus", instance, "dewAname", DewALabel.Text)
                ToolTip1.SetToolTip(DewALabel, "Dew A")
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same Enter flow for Dew B, with "Dew B" as the fallback and "dewBname" as the key.
    ''' </summary>
    Private Sub DewBLabel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DewBLabel.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                DewBLabel.ReadOnly = True
                DewBLabel.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                If DewBLabel.TextLength = 0 Then
                    DewBLabel.Text = "Dew B"
                End If
                DewBLabel.BackColor = Color.FromArgb(54, 54, 54)
                SaveSetting("Pegasus", instance, "dewBname", DewBLabel.Text)
                ToolTip1.SetToolTip(DewBLabel, "Dew B")
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same Enter flow for Dew C, with "Dew C" as the fallback and "dewCname" as the key.
    ''' </summary>
    Private Sub DewCLabel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DewCLabel.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                DewCLabel.ReadOnly = True
                DewCLabel.BorderStyle = BorderStyle.None
                SendKeys.Send("{TAB}")
                If DewCLabel.TextLength = 0 Then
                    DewCLabel.Text = "Dew C"
                End If
                DewCLabel.BackColor = Color.FromArgb(54, 54, 54)
                SaveSetting("Pegasus", instance, "dewCname", DewCLabel.Text)
                ToolTip1.SetToolTip(DewCLabel, "Dew C")
            End If
        Catch

        End Try
    End Sub

#End Region

End Class
