''' <summary>
''' Tells of a new software release; t_update fills TextBox1 with the message before showing it.
''' </summary>
Public Class UpdateForm

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

End Class
