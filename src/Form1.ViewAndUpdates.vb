' Event handlers for the main form: a focus-position readout drives a slew progress bar, a toolbar
' button toggles window translucency, an LED switch sends a board command and can store the
' choice, and a menu item checks a remote text file for a newer release. The progress handler
' shares the form fields motor_newpos, motor_new_val and slew_distance, and clears motor_newpos
' once the bar reaches 100.
Imports System.Net.Sockets
Imports System.Net
Imports System.Math
Imports System.Management


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    'Required by the Windows Form Designer


    Private Sub focus_pos_label_TextChanged(sender As Object, e As EventArgs) Handles focus_pos_label.TextChanged

        ' Progress is 100 minus the remaining distance as a percent of slew_distance. With
        ' motor_new_val 1000, a position of 750 and slew_distance 1000, remaining is 250 and
        ' progress is 75. If slew_distance is 0, the division gives infinity or NaN and the Integer
        ' assignment throws.
        If (motor_newpos = True) Then
            Dim position As Integer
            Dim remaining As Double
            Dim progress As Integer
            ' Convert.ToInt32 throws if the label text is not a whole number, so this runs on
            ' every text change only while a move is flagged.
            position = Convert.ToInt32(focus_pos_label.Text)
            remaining = (motor_new_val - position)
            progress = 100 - (100 * (remaining / slew_distance))
            motor_slew_btn.Value = progress
            ' Reaching 100 ends tracking, so later label updates leave the bar alone, and the bar
            ' is reset to 0 for the next move.
            If motor_slew_btn.Value = 100 Then
                motor_newpos = False
                motor_slew_btn.Value = 0
            End If
        End If

    End Sub


    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click

        ' The button's own CheckState holds the toggle, so each click flips between 70% opacity
        ' and fully opaque.
        If (ToolStripButton5.CheckState = CheckState.Unchecked) Then
            Me.Opacity = 0.7
            ToolStripButton5.CheckState = CheckState.Checked
        Else
            Me.Opacity = 1.0
            ToolStripButton5.CheckState = CheckState.Unchecked
        End If

    End Sub

    Private Sub LedOnOffSwitch1_Click(sender As Object, e As EventArgs) Handles LedOnOffSwitch1.Click

        ' Boards whose model text contains "revC" cannot switch the LED, so the switch is forced
        ' back to Toggled.
        If upb_model_label.Text.Contains("revC") Then
            MsgBox("Led ON/OFF is not supported in latest UPBv2 board revisions", MsgBoxStyle.Information, "Not supported")
            LedOnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.Toggled
        Else
            If LedOnOffSwitch1.Toggled = LogInOnOffSwitch.Toggles.Toggled Then
                ' The command is sent whatever the answer, and only the stored preference depends
                ' on the dialog, kept per instance under the "Pegasus" key.
                CommandString("PL:1", False)
                If MessageBox.Show("Remember to keep led on during every connect?", "Store LED setting?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    SaveSetting("Pegasus", instance, "led", "1")
                End If
            Else
                CommandString("PL:0", False)
                If MessageBox.Show("Remember to switch off led during every connect?", "Store LED setting?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    SaveSetting("Pegasus", instance, "led", "0")
                End If
            End If
        End If

    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        Try
            Dim getUpdate As String
            Dim getVer As Object
            getUpdate = (New WebClient).DownloadString("http://vendor.example/release/upbv2.txt")
            getVer = My.Application.Info.Version
            ' This is a substring test: the installed version counts as current if its string
            ' appears anywhere in the downloaded text, and any download failure goes to the Catch.
            If getUpdate.Contains(getVer.ToString) Then
                MsgBox("You have the latest version", MsgBoxStyle.Information, "Check for Updates")
            Else
                MsgBox("A new version is available ->" & getUpdate & "Download it from http://vendor.example/support/", MsgBoxStyle.Information, "New software release found")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, and the Finally makes sure the
            ' base form is always disposed.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
