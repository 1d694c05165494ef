Public Class Form5

    ''' <summary>
    ''' Starts another copy of the program with the argument that Form1_Load reads to pick the
    ''' profile: the 2nd, 3rd and 4th entries give "second", "third" and "fourth".
    ''' </summary>
    Private Sub LaunchButton_Click(sender As Object, e As EventArgs) Handles LaunchButton.Click
        Dim profiles() As String = {"second", "third", "fourth"}
        Try
            Dim start As New ProcessStartInfo(GetType(Form5).Assembly.Location, profiles(ProfileCombo.SelectedIndex))
            start.UseShellExecute = False
            Process.Start(start)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Launch a new instance / profile")
        End Try
    End Sub

End Class
