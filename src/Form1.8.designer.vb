Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents FirmwareUpgradeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterMenu As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents FilterLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterHaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterO3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterSIIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Custom1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Custom2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Custom3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogInGroupBox9 As UPB.LogInGroupBox
    Friend WithEvents ComboboxUnits As UPB.LogInComboBox
    Friend WithEvents LogInGroupBox10 As UPB.LogInGroupBox
    Friend WithEvents AutoConnectSelect As UPB.LogInCheckBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents poslimitval_in As UPB.LogInNumeric
    Friend WithEvents LogInContextMenu1 As UPB.LogInContextMenu
    Friend WithEvents LogInLabel11 As UPB.LogInLabel
    Friend WithEvents LogInLabel2 As UPB.LogInLabel
    Friend WithEvents isMovingPic As System.Windows.Forms.PictureBox
    Friend WithEvents AutoDewCombo As UPB.LogInComboBox
    Friend WithEvents LogInLabel15 As UPB.LogInLabel
    Friend WithEvents AutoDewBox As System.Windows.Forms.PictureBox
    Friend WithEvents AutoDewSet As UPB.LogInButton
    Friend WithEvents usb As System.Windows.Forms.TabPage
    Friend WithEvents curr7label As UPB.LogInLabel
    Friend WithEvents DewNum3 As UPB.LogInNumeric
    Friend WithEvents DewTrackBar3 As UPB.LogInTrackBar
    Friend WithEvents USB6Switch As UPB.LogInOnOffSwitch
    Friend WithEvents USB5Switch As UPB.LogInOnOffSwitch
    Friend WithEvents LogInLabel38 As UPB.LogInLabel
    Friend WithEvents VregSwitch As UPB.LogInOnOffSwitch
    Friend WithEvents usbhubgroup As UPB.LogInGroupBox
    Friend WithEvents USB2Switch As UPB.LogInOnOffSwitch
    Friend WithEvents USB4Switch As UPB.LogInOnOffSwitch
    Friend WithEvents USB3Switch As UPB.LogInOnOffSwitch
    Friend WithEvents USB1Switch As UPB.LogInOnOffSwitch
    Friend WithEvents ext1 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LogInSeperator9 As UPB.LogInSeperator
    Friend WithEvents USBHubCycle As UPB.LogInButton
    Friend WithEvents USBHubOn As UPB.LogInButton
    Friend WithEvents USBHubOff As UPB.LogInButton
    Friend WithEvents LogInLabel39 As UPB.LogInLabel
    Friend WithEvents RegVoltCombo As UPB.LogInComboBox
    Friend WithEvents LogInGroupBox13 As UPB.LogInGroupBox
    Friend WithEvents EnvSensorgrp As UPB.LogInGroupBox
    Friend WithEvents LogInNormalTextBox1 As UPB.LogInNormalTextBox
    Friend WithEvents DM_Track5 As UPB.LogInTrackBar

End Class
