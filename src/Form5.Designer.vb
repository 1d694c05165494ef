<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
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
        Me.ProfileTheme = New UPB.LogInThemeContainer()
        Me.ProfileLabel = New UPB.LogInLabel()
        Me.ProfileCombo = New UPB.LogInComboBox()
        Me.LaunchButton = New UPB.LogInButton()
        Me.ProfileTheme.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProfileTheme
        '
        Me.ProfileTheme.AllowClose = True
        Me.ProfileTheme.AllowMaximize = False
        Me.ProfileTheme.AllowMinimize = False
        Me.ProfileTheme.CloseChoice = UPB.LogInThemeContainer.__CloseChoice.Form
        Me.ProfileTheme.Controls.Add(Me.ProfileLabel)
        Me.ProfileTheme.Controls.Add(Me.ProfileCombo)
        Me.ProfileTheme.Controls.Add(Me.LaunchButton)
        Me.ProfileTheme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProfileTheme.FontSize = CType(12, Short)
        Me.ProfileTheme.Movable = True
        Me.ProfileTheme.Name = "ProfileTheme"
        Me.ProfileTheme.ShowIcon = False
        Me.ProfileTheme.Sizable = False
        Me.ProfileTheme.Size = New System.Drawing.Size(320, 170)
        Me.ProfileTheme.TabIndex = 0
        Me.ProfileTheme.Text = "Launch a new instance / profile"
        '
        'ProfileLabel
        '
        Me.ProfileLabel.BackColor = System.Drawing.Color.Transparent
        Me.ProfileLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ProfileLabel.FontColour = System.Drawing.Color.White
        Me.ProfileLabel.Location = New System.Drawing.Point(14, 50)
        Me.ProfileLabel.Name = "ProfileLabel"
        Me.ProfileLabel.Size = New System.Drawing.Size(292, 20)
        Me.ProfileLabel.TabIndex = 1
        Me.ProfileLabel.Text = "Profile with its own settings and UDP port:"
        '
        'ProfileCombo
        '
        Me.ProfileCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProfileCombo.Items.AddRange(New Object() {"2nd profile", "3rd profile", "4th profile"})
        Me.ProfileCombo.Location = New System.Drawing.Point(14, 78)
        Me.ProfileCombo.Name = "ProfileCombo"
        Me.ProfileCombo.Size = New System.Drawing.Size(292, 26)
        Me.ProfileCombo.StartIndex = 0
        Me.ProfileCombo.TabIndex = 2
        '
        'LaunchButton
        '
        Me.LaunchButton.Location = New System.Drawing.Point(206, 122)
        Me.LaunchButton.Name = "LaunchButton"
        Me.LaunchButton.Size = New System.Drawing.Size(100, 32)
        Me.LaunchButton.TabIndex = 3
        Me.LaunchButton.Text = "Launch"
        '
        'Form5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 170)
        Me.Controls.Add(Me.ProfileTheme)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Launch a new instance / profile"
        Me.ProfileTheme.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProfileTheme As UPB.LogInThemeContainer
    Friend WithEvents ProfileLabel As UPB.LogInLabel
    Friend WithEvents ProfileCombo As UPB.LogInComboBox
    Friend WithEvents LaunchButton As UPB.LogInButton
End Class
