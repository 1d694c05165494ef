''' <summary>
''' The themed input dialog behind the right-click preset editing and the motor speed and backlash
''' prompts. OK hands back the text in the box; Cancel, or closing the window, hands back
''' String.Empty itself, which the callers test with String.ReferenceEquals.
''' </summary>
Public Class frmPrompt

    Public Overloads Shared Function Show(ByVal title As String, ByVal message As String, ByVal defaultText As String, ByRef result As String, ByVal password As Boolean) As DialogResult
        Using prompt As New frmPrompt
            prompt.PromptTheme.Text = title
            prompt.Text = title
            prompt.MessageLabel.Text = message
            prompt.PromptBox.Text = defaultText
            prompt.PromptBox.UseSystemPasswordChar = password
            Dim answer As DialogResult = prompt.ShowDialog()
            If answer = DialogResult.OK Then
                result = prompt.PromptBox.Text
            Else
                result = String.Empty
            End If
            Return answer
        End Using
    End Function

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        DialogResult = DialogResult.OK
    End Sub

    Private Sub CancelButton1_Click(sender As Object, e As EventArgs) Handles CancelButton1.Click
        DialogResult = DialogResult.Cancel
    End Sub

End Class
