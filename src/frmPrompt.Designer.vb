<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrompt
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
        Me.PromptTheme = New UPB.LogInThemeContainer()
        Me.MessageLabel = New UPB.LogInLabel()
        Me.PromptBox = New UPB.LogInNormalTextBox()
        Me.OKButton = New UPB.LogInButton()
        Me.CancelButton1 = New UPB.LogInButton()
        Me.PromptTheme.SuspendLayout()
        Me.SuspendLayout()
        '
        'PromptTheme
        '
        Me.PromptTheme.AllowClose = True
        Me.PromptTheme.AllowMaximize = False
        Me.PromptTheme.AllowMinimize = False
        Me.PromptTheme.CloseChoice = UPB.LogInThemeContainer.__CloseChoice.Form
        Me.PromptTheme.Controls.Add(Me.MessageLabel)
        Me.PromptTheme.Controls.Add(Me.PromptBox)
        Me.PromptTheme.Controls.Add(Me.OKButton)
        Me.PromptTheme.Controls.Add(Me.CancelButton1)
        Me.PromptTheme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PromptTheme.FontSize = CType(12, Short)
        Me.PromptTheme.Movable = True
        Me.PromptTheme.Name = "PromptTheme"
        Me.PromptTheme.ShowIcon = False
        Me.PromptTheme.Sizable = False
        Me.PromptTheme.Size = New System.Drawing.Size(420, 210)
        Me.PromptTheme.TabIndex = 0
        '
        'MessageLabel
        '
        Me.MessageLabel.BackColor = System.Drawing.Color.Transparent
        Me.MessageLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MessageLabel.FontColour = System.Drawing.Color.White
        Me.MessageLabel.Location = New System.Drawing.Point(14, 45)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(392, 64)
        Me.MessageLabel.TabIndex = 1
        '
        'PromptBox
        '
        Me.PromptBox.Location = New System.Drawing.Point(14, 117)
        Me.PromptBox.Name = "PromptBox"
        Me.PromptBox.Size = New System.Drawing.Size(392, 29)
        Me.PromptBox.Style = UPB.LogInNormalTextBox.Styles.NotRounded
        Me.PromptBox.TabIndex = 2
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(226, 162)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(85, 32)
        Me.OKButton.TabIndex = 3
        Me.OKButton.Text = "OK"
        '
        'CancelButton1
        '
        Me.CancelButton1.Location = New System.Drawing.Point(321, 162)
        Me.CancelButton1.Name = "CancelButton1"
        Me.CancelButton1.Size = New System.Drawing.Size(85, 32)
        Me.CancelButton1.TabIndex = 4
        Me.CancelButton1.Text = "Cancel"
        '
        'frmPrompt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 210)
        Me.Controls.Add(Me.PromptTheme)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPrompt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PromptTheme.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PromptTheme As UPB.LogInThemeContainer
    Friend WithEvents MessageLabel As UPB.LogInLabel
    Friend WithEvents PromptBox As UPB.LogInNormalTextBox
    Friend WithEvents OKButton As UPB.LogInButton
    Friend WithEvents CancelButton1 As UPB.LogInButton
End Class
