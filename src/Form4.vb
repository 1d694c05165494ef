''' <summary>
''' Keeps per-filter presets in the Pegasus/UPB2 application settings: a focuser motor position
''' under "focus_" plus Form1.filtername, and a Dew B flat power under "flat_" plus the same name.
''' On load it reports which presets exist and disables the Restore button of any that is missing.
''' Save buttons copy the current value from Form1's controls, and Restore buttons write it back
''' into Form1 and act on it. The button handlers close the form once their work succeeds.
''' </summary>
Public Class Form4

    Private Sub SaveButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveButton.Click
        SaveSetting("Pegasus", "UPB2", "focus_" & Form1.filtername, (Form1.focus_pos_label.Text)) 'motor focuser
        Me.Close()
    End Sub

    Private Sub Form4_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' A missing key returns the "" default, which counts as nothing saved.
            If GetSetting("Pegasus", "UPB2", "focus_" & Form1.filtername, "") <> "" Then 'focuser values
                TextBox1.Text = "Found saved " & Me.FiltersTheme.Text & " and position: " & GetSetting("Pegasus", "UPB2", "focus_" & Form1.filtername, "") & vbCrLf & "Press 'Restore' to slew motor to this position"
            Else
                TextBox1.Text = "There is no saved " & Me.FiltersTheme.Text & " motor position"
                RestoreButton.Enabled = False
            End If

            If GetSetting("Pegasus", "UPB2", "flat_" & Form1.filtername, "") <> "" Then 'flatbox DewB values
                TextBox2.Text = "Found saved " & Me.FiltersTheme.Text & " and power: " & GetSetting("Pegasus", "UPB2", "flat_" & Form1.filtername, "") & vbCrLf & "Press 'Restore' to set Dew B to this power value"
            Else
                TextBox2.Text = "There is no saved " & Me.FiltersTheme.Text & " power value"
                RestoreButton2.Enabled = False
            End If
        Catch

        End Try
    End Sub

    Private Sub RestoreButton_Click(sender As System.Object, e As System.EventArgs) Handles RestoreButton.Click
        Try
            ' If the stored text fails to convert or assign, the Catch swallows it, so the motor
            ' isn't slewed and the form stays open.
            Form1.step_goto.Value = CLng(GetSetting("Pegasus", "UPB2", "focus_" & Form1.filtername, ""))
            ' The target must be set before slewing, since the slew is started only after
            ' step_goto holds it.
            Form1.motor_slew()
            Me.Close()
        Catch
        End Try
    End Sub

    Private Sub LogInButton3_Click(sender As System.Object, e As System.EventArgs) Handles LogInButton3.Click
        SaveSetting("Pegasus", "UPB2", "flat_" & Form1.filtername, (Form1.DewTrackBar2.Value)) 'flat power
        Me.Close()
    End Sub

    Private Sub RestoreButton2_Click(sender As System.Object, e As System.EventArgs) Handles RestoreButton2.Click
        Try
            ' For a saved "40" this sets the track bar to 40 and sends "P6:40".
            Form1.DewTrackBar2.Value = CInt(GetSetting("Pegasus", "UPB2", "flat_" & Form1.filtername, ""))
            Form1.CommandString("P6:" & Form1.DewTrackBar2.Value, False)
            Form1.DewNum2.Value = Form1.DewTrackBar2.Value
            Form1.DewNum2.Update()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class
