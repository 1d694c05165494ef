Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents xs_NewPosBtn As UPB.LogInButton
    Friend WithEvents xs_NewPosNum As UPB.LogInNumeric
    Friend WithEvents xs_motor_step_plus_1 As UPB.LogInButton
    Friend WithEvents xs_motor_step_plus_2 As UPB.LogInButton
    Friend WithEvents xs_motor_step_plus_3 As UPB.LogInButton
    Friend WithEvents xs_motor_step_plus_4 As UPB.LogInButton
    Friend WithEvents xs_motor_step_min_1 As UPB.LogInButton
    Friend WithEvents xs_motor_step_min_2 As UPB.LogInButton
    Friend WithEvents xs_motor_step_min_3 As UPB.LogInButton
    Friend WithEvents xs_motor_step_min_4 As UPB.LogInButton
    Friend WithEvents xs_motor_move_label As UPB.LogInLabel
    Friend WithEvents LogInButton4 As UPB.LogInButton
    Friend WithEvents LogInLabel9 As UPB.LogInLabel
    Friend WithEvents LogInButtonWithProgress1 As UPB.LogInButtonWithProgress
    Friend WithEvents xs_step_goto As UPB.LogInNumeric
    Friend WithEvents LogInLabel12 As UPB.LogInLabel
    Friend WithEvents xs_focus_pos_label As UPB.LogInNormalTextBox
    Friend WithEvents xs_motor_gif As System.Windows.Forms.PictureBox
    Friend WithEvents LogInSeperator12 As UPB.LogInSeperator
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents xs_reverse As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents xs_stepfull As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xs_stephalf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xs_step8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xs_step16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents xs_speed_pega As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xs_speed_hsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xs_speed_low As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xs_speed_custom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogInPaginator3 As UPB.LogInPaginator
    Friend WithEvents xs_backlash_steps As System.Windows.Forms.ToolStripButton
    Friend WithEvents motor_strip As System.Windows.Forms.ToolStrip
    Friend WithEvents motor_reverse As System.Windows.Forms.ToolStripButton
    Friend WithEvents motor_speed As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents motor_speed_pega As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents motor_speed_hsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents motor_speed_low As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents motor_speed_custom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents motor_backlash As System.Windows.Forms.ToolStripButton
    Friend WithEvents LogInPaginator5 As UPB.LogInPaginator
    Friend WithEvents LogInPaginator4 As UPB.LogInPaginator
    Friend WithEvents USBListingexperimentalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogInLabel6 As UPB.LogInLabel
    Friend WithEvents MHCGroup As UPB.LogInGroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents MHClabel As UPB.LogInLabel

End Class
