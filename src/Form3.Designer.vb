<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.FirmwareTheme = New UPB.LogInThemeContainer()
        Me.FirmwareLabel = New UPB.LogInLabel()
        Me.FileBox = New UPB.LogInNormalTextBox()
        Me.BrowseButton = New UPB.LogInButton()
        Me.UpgradeButton = New UPB.LogInButton()
        Me.OutputBox = New System.Windows.Forms.TextBox()
        Me.OutcomeLabel = New UPB.LogInLabel()
        Me.FirmwareTheme.SuspendLayout()
        Me.SuspendLayout()
        '
        'FirmwareTheme
        '
        Me.FirmwareTheme.AllowClose = True
        Me.FirmwareTheme.AllowMaximize = False
        Me.FirmwareTheme.AllowMinimize = True
        Me.FirmwareTheme.CloseChoice = UPB.LogInThemeContainer.__CloseChoice.Form
        Me.FirmwareTheme.Controls.Add(Me.FirmwareLabel)
        Me.FirmwareTheme.Controls.Add(Me.FileBox)
        Me.FirmwareTheme.Controls.Add(Me.BrowseButton)
        Me.FirmwareTheme.Controls.Add(Me.UpgradeButton)
        Me.FirmwareTheme.Controls.Add(Me.OutputBox)
        Me.FirmwareTheme.Controls.Add(Me.OutcomeLabel)
        Me.FirmwareTheme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FirmwareTheme.FontSize = CType(12, Short)
        Me.FirmwareTheme.Movable = True
        Me.FirmwareTheme.Name = "FirmwareTheme"
        Me.FirmwareTheme.ShowIcon = False
        Me.FirmwareTheme.Sizable = False
        Me.FirmwareTheme.Size = New System.Drawing.Size(480, 380)
        Me.FirmwareTheme.TabIndex = 0
        Me.FirmwareTheme.Text = "Firmware Upgrade"
        '
        'FirmwareLabel
        '
        Me.FirmwareLabel.BackColor = System.Drawing.Color.Transparent
        Me.FirmwareLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FirmwareLabel.FontColour = System.Drawing.Color.White
        Me.FirmwareLabel.Location = New System.Drawing.Point(14, 48)
        Me.FirmwareLabel.Name = "FirmwareLabel"
        Me.FirmwareLabel.Size = New System.Drawing.Size(452, 20)
        Me.FirmwareLabel.TabIndex = 1
        '
        'FileBox
        '
        Me.FileBox.Location = New System.Drawing.Point(14, 78)
        Me.FileBox.Name = "FileBox"
        Me.FileBox.ReadOnly = True
        Me.FileBox.Size = New System.Drawing.Size(352, 29)
        Me.FileBox.Style = UPB.LogInNormalTextBox.Styles.NotRounded
        Me.FileBox.TabIndex = 2
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(376, 77)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(90, 31)
        Me.BrowseButton.TabIndex = 3
        Me.BrowseButton.Text = "Browse..."
        '
        'UpgradeButton
        '
        Me.UpgradeButton.Location = New System.Drawing.Point(14, 118)
        Me.UpgradeButton.Name = "UpgradeButton"
        Me.UpgradeButton.Size = New System.Drawing.Size(452, 32)
        Me.UpgradeButton.TabIndex = 4
        Me.UpgradeButton.Text = "Upgrade Firmware"
        '
        'OutputBox
        '
        Me.OutputBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.OutputBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OutputBox.Font = New System.Drawing.Font("Consolas", 8.25!)
        Me.OutputBox.ForeColor = System.Drawing.Color.Silver
        Me.OutputBox.Location = New System.Drawing.Point(14, 160)
        Me.OutputBox.Multiline = True
        Me.OutputBox.Name = "OutputBox"
        Me.OutputBox.ReadOnly = True
        Me.OutputBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OutputBox.Size = New System.Drawing.Size(452, 176)
        Me.OutputBox.TabIndex = 5
        '
        'OutcomeLabel
        '
        Me.OutcomeLabel.BackColor = System.Drawing.Color.Transparent
        Me.OutcomeLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.OutcomeLabel.FontColour = System.Drawing.Color.White
        Me.OutcomeLabel.Location = New System.Drawing.Point(14, 346)
        Me.OutcomeLabel.Name = "OutcomeLabel"
        Me.OutcomeLabel.Size = New System.Drawing.Size(452, 20)
        Me.OutcomeLabel.TabIndex = 6
        Me.OutcomeLabel.Text = "-"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 380)
        Me.Controls.Add(Me.FirmwareTheme)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Firmware Upgrade"
        Me.FirmwareTheme.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FirmwareTheme As UPB.LogInThemeContainer
    Friend WithEvents FirmwareLabel As UPB.LogInLabel
    Friend WithEvents FileBox As UPB.LogInNormalTextBox
    Friend WithEvents BrowseButton As UPB.LogInButton
    Friend WithEvents UpgradeButton As UPB.LogInButton
    Friend WithEvents OutputBox As System.Windows.Forms.TextBox
    Friend WithEvents OutcomeLabel As UPB.LogInLabel
End Class
