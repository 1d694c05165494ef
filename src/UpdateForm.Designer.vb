<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UpdateTheme = New UPB.LogInThemeContainer()
        Me.TextBox1 = New UPB.LogInNormalTextBox()
        Me.CloseButton = New UPB.LogInButton()
        Me.UpdateTheme.SuspendLayout()
        Me.SuspendLayout()
        '
        'UpdateTheme
        '
        Me.UpdateTheme.AllowClose = True
        Me.UpdateTheme.AllowMaximize = False
        Me.UpdateTheme.AllowMinimize = False
        Me.UpdateTheme.CloseChoice = UPB.LogInThemeContainer.__CloseChoice.Form
        Me.UpdateTheme.Controls.Add(Me.TextBox1)
        Me.UpdateTheme.Controls.Add(Me.CloseButton)
        Me.UpdateTheme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UpdateTheme.FontSize = CType(12, Short)
        Me.UpdateTheme.Movable = True
        Me.UpdateTheme.Name = "UpdateTheme"
        Me.UpdateTheme.ShowIcon = False
        Me.UpdateTheme.Sizable = False
        Me.UpdateTheme.Size = New System.Drawing.Size(400, 220)
        Me.UpdateTheme.TabIndex = 0
        Me.UpdateTheme.Text = "New software release"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(14, 45)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(372, 115)
        Me.TextBox1.Style = UPB.LogInNormalTextBox.Styles.NotRounded
        Me.TextBox1.TabIndex = 1
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(301, 173)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(85, 32)
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.Text = "Close"
        '
        'UpdateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 220)
        Me.Controls.Add(Me.UpdateTheme)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "UpdateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New software release"
        Me.UpdateTheme.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UpdateTheme As UPB.LogInThemeContainer
    Friend WithEvents TextBox1 As UPB.LogInNormalTextBox
    Friend WithEvents CloseButton As UPB.LogInButton
End Class
