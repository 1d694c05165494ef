''' <summary>
''' Firmware Upgrade: flashes a chosen .hex file with avrdude through the board's Arduino-style
''' bootloader, on the port Form1 uses, after Form1 has let go of it.
''' </summary>
Public Class Form3

    Private WithEvents avrdude As Process

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The version is the one the device reported on its last connect.
        FirmwareLabel.Text = Form1.upb_firmware_label.Text
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Using chooser As New OpenFileDialog
            chooser.Filter = "Firmware (*.hex)|*.hex"
            If chooser.ShowDialog() = DialogResult.OK Then FileBox.Text = chooser.FileName
        End Using
    End Sub

    Private Sub UpgradeButton_Click(sender As Object, e As EventArgs) Handles UpgradeButton.Click
        If Not IO.File.Exists(FileBox.Text) Then
            MsgBox("Choose a firmware .hex file first", MsgBoxStyle.Exclamation, "Firmware Upgrade")
            Exit Sub
        End If
        If String.IsNullOrEmpty(Form1.usbport) Then
            MsgBox("Connect to the device once, so that its port is known", MsgBoxStyle.Exclamation, "Firmware Upgrade")
            Exit Sub
        End If
        ' The bootloader needs the port for itself, so the program's own connection is closed.
        If Form1.SerialPort1.IsOpen Then Form1.disconnect()

        Dim start As New ProcessStartInfo("avrdude", "-p m328p -c arduino -b 115200 -D -P """ & Form1.usbport & """ -U ""flash:w:" & FileBox.Text & ":i""")
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        start.RedirectStandardError = True
        start.CreateNoWindow = True
        OutputBox.Text = "avrdude " & start.Arguments & Environment.NewLine
        OutcomeLabel.Text = "Upgrading..."
        UpgradeButton.Enabled = False
        Try
            avrdude = New Process With {.StartInfo = start, .EnableRaisingEvents = True}
            avrdude.Start()
            avrdude.BeginOutputReadLine()
            avrdude.BeginErrorReadLine()
        Catch ex As Exception
            OutputBox.AppendText(ex.Message & Environment.NewLine)
            OutcomeLabel.Text = "Firmware upgrade failed: avrdude could not be started"
            UpgradeButton.Enabled = True
        End Try
    End Sub

    Private Sub avrdude_OutputDataReceived(sender As Object, e As DataReceivedEventArgs) Handles avrdude.OutputDataReceived, avrdude.ErrorDataReceived
        If e.Data IsNot Nothing Then BeginInvoke(New Action(Sub() OutputBox.AppendText(e.Data & Environment.NewLine)))
    End Sub

    Private Sub avrdude_Exited(sender As Object, e As EventArgs) Handles avrdude.Exited
        Dim code As Integer = avrdude.ExitCode
        ' Exited can come before the last output lines, so the outcome queues behind them.
        avrdude.WaitForExit()
        BeginInvoke(New Action(Sub()
                                   If code = 0 Then
                                       OutcomeLabel.Text = "Firmware upgrade completed"
                                   Else
                                       OutcomeLabel.Text = "Firmware upgrade failed (avrdude exit code " & code & ")"
                                   End If
                                   UpgradeButton.Enabled = True
                               End Sub))
    End Sub

End Class
