' Handles the buttons of a small window: two toggle how the window shows, and the rest drive a
' stepper motor through Form1. The step buttons read their own caption as a signed step count and
' pass it to Form1.move_stepper. The stop and move-to buttons send text commands ("SH" and "SM:"
' plus a target) through Form1.CommandString. The window keeps no motor state of its own and reads
' the current position only from Form1.focus_pos_label.
Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Partial Public Class focus_panel

    Private Sub TopButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TopButton.Click
        ' The check state is toggled here rather than by the button itself.
        If TopButton.CheckState = CheckState.Unchecked Then
            Me.TopMost = True
            TopButton.CheckState = CheckState.Checked
        Else
            Me.TopMost = False
            TopButton.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' The check mark tracks the opacity: checked means the window is 70% opaque, and unchecked
        ' means fully opaque. Each click flips both together.
        If ToolStripButton4.CheckState = CheckState.Unchecked Then
            Me.Opacity = 0.7
            ToolStripButton4.CheckState = CheckState.Checked
        Else
            Me.Opacity = 1.0
            ToolStripButton4.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub motor_stop_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motor_stop_btn.Click
        ' Sends the "SH" command. This window does not read any reply.
        Form1.CommandString("SH", False)
    End Sub

    Private Sub motor_step_plus_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motor_step_plus_1.Click
        ' The caption doubles as the step count, so editing a button's text changes how far it
        ' moves. A caption that is not a number makes CInt throw an InvalidCastException.
        Form1.move_stepper(CInt(motor_step_plus_1.Text))
    End Sub
    Private Sub motor_step_min_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motor_step_min_1.Click
        Form1.move_stepper(CInt(motor_step_min_1.Text))
    End Sub
    Private Sub motor_step_plus_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motor_step_plus_2.Click
        Form1.move_stepper(CInt(motor_step_plus_2.Text))
    End Sub
    Private Sub motor_step_plus_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motor_step_plus_3.Click
        Form1.move_stepper(CInt(motor_step_plus_3.Text))
    End Sub
    Private Sub motor_step_min_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motor_step_min_2.Click
        Form1.move_stepper(CInt(motor_step_min_2.Text))
    End Sub
    Private Sub motor_step_min_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motor_step_min_3.Click
        Form1.move_stepper(CInt(motor_step_min_3.Text))
    End Sub
    Private Sub focus_panel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub
    Private Sub rstButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rstButton.Click
        Try
            Dim a As Integer
            ' The prompt starts filled with Form1's current position. Typing 1500 sends "SM:1500",
            ' and typing 12.5 sends "SM:12" because CInt rounds halves to even. Any entry that is
            ' not a number makes CInt throw, which lands in the Catch.
            a = CInt(InputBox("Move motor to position:", "Move motor to", Form1.focus_pos_label.Text))
            Form1.CommandString("SM:" & a, False)
        Catch ex As Exception
            MsgBox("Steps must be numeric value!", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
