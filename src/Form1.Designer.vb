Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.uptimeLabel = New UPB.LogInLabel()
        Me.DewCLabel = New System.Windows.Forms.TextBox()
        Me.DewBLabel = New System.Windows.Forms.TextBox()
        Me.DewALabel = New System.Windows.Forms.TextBox()
        Me.Out4Label = New System.Windows.Forms.TextBox()
        Me.Out3Label = New System.Windows.Forms.TextBox()
        Me.Out2Label = New System.Windows.Forms.TextBox()
        Me.Out1Label = New System.Windows.Forms.TextBox()
        Me.RegVoltCombo = New UPB.LogInComboBox()
        Me.LogInLabel38 = New UPB.LogInLabel()
        Me.AutoDewBox = New System.Windows.Forms.PictureBox()
        Me.AutoDewSet = New UPB.LogInButton()
        Me.HumBox = New System.Windows.Forms.PictureBox()
        Me.LockControlsChk = New UPB.LogInCheckBox()
        Me.DewOFF = New UPB.LogInButton()
        Me.DewON = New UPB.LogInButton()
        Me.label_wph = New UPB.LogInLabel()
        Me.label_aph = New UPB.LogInLabel()
        Me.label_avgcurrent = New UPB.LogInLabel()
        Me.txtboxDP = New UPB.LogInNormalTextBox()
        Me.LogInLabel22 = New UPB.LogInLabel()
        Me.LogInLabel20 = New UPB.LogInLabel()
        Me.LogInLabel19 = New UPB.LogInLabel()
        Me.progressPower = New UPB.LogInRadialProgressBar()
        Me.txtboxRH = New UPB.LogInNormalTextBox()
        Me.txtboxTemp = New UPB.LogInNormalTextBox()
        Me.LogInLabel17 = New UPB.LogInLabel()
        Me.txtboxVoltage = New UPB.LogInNormalTextBox()
        Me.LogInLabel16 = New UPB.LogInLabel()
        Me.txtboxCurrent = New UPB.LogInNormalTextBox()
        Me.LogInButton6 = New UPB.LogInButton()
        Me.LogInLabel14 = New UPB.LogInLabel()
        Me.USBHubCycle = New UPB.LogInButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.USB6Switch = New UPB.LogInOnOffSwitch()
        Me.USB3Switch = New UPB.LogInOnOffSwitch()
        Me.USB1Switch = New UPB.LogInOnOffSwitch()
        Me.USBHubOn = New UPB.LogInButton()
        Me.USBHubOff = New UPB.LogInButton()
        Me.USB5Switch = New UPB.LogInOnOffSwitch()
        Me.USB2Switch = New UPB.LogInOnOffSwitch()
        Me.USB4Switch = New UPB.LogInOnOffSwitch()
        Me.LogInLabel24 = New UPB.LogInLabel()
        Me.poslimitcheck = New UPB.LogInCheckBox()
        Me.motor_stop_btn = New UPB.LogInButton()
        Me.step_bar_minus = New UPB.LogInButton()
        Me.step_bar_plus = New UPB.LogInButton()
        Me.stepbar = New UPB.LogInTrackBar()
        Me.LogInLabel28 = New UPB.LogInLabel()
        Me.NewPosBtn = New UPB.LogInButton()
        Me.LogInLabel26 = New UPB.LogInLabel()
        Me.DewAggrBar = New UPB.LogInTrackBar()
        Me.i2cResetBtn = New UPB.LogInButton()
        Me.ResetBtn = New UPB.LogInButton()
        Me.SetPowerON = New UPB.LogInButton()
        Me.xs_NewPosBtn = New UPB.LogInButton()
        Me.LogInButton4 = New UPB.LogInButton()
        Me.focus = New System.Windows.Forms.TabPage()
        Me.LogInLabel4 = New UPB.LogInLabel()
        Me.tempdiff_box = New UPB.LogInNormalTextBox()
        Me.LogInLabel23 = New UPB.LogInLabel()
        Me.lastfocus_date_box = New UPB.LogInNormalTextBox()
        Me.LogInPaginator5 = New UPB.LogInPaginator()
        Me.LogInPaginator4 = New UPB.LogInPaginator()
        Me.motor_strip = New System.Windows.Forms.ToolStrip()
        Me.motor_reverse = New System.Windows.Forms.ToolStripButton()
        Me.motor_speed = New System.Windows.Forms.ToolStripDropDownButton()
        Me.motor_speed_pega = New System.Windows.Forms.ToolStripMenuItem()
        Me.motor_speed_hsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.motor_speed_low = New System.Windows.Forms.ToolStripMenuItem()
        Me.motor_speed_custom = New System.Windows.Forms.ToolStripMenuItem()
        Me.motor_backlash = New System.Windows.Forms.ToolStripButton()
        Me.DisableAccelerationMenuItem = New System.Windows.Forms.ToolStripButton()
        Me.LogInSeperator11 = New UPB.LogInSeperator()
        Me.LogInSeperator10 = New UPB.LogInSeperator()
        Me.LogInLabel11 = New UPB.LogInLabel()
        Me.LogInLabel2 = New UPB.LogInLabel()
        Me.poslimitval_in = New UPB.LogInNumeric()
        Me.poslimitval_out = New UPB.LogInNumeric()
        Me.LogInButton7 = New UPB.LogInButton()
        Me.motor_run_label = New UPB.LogInLabel()
        Me.MotorGroupBox = New UPB.LogInGroupBox()
        Me.LogInSeperator8 = New UPB.LogInSeperator()
        Me.motor_step_plus_1 = New UPB.LogInButton()
        Me.motor_step_plus_2 = New UPB.LogInButton()
        Me.motor_step_plus_3 = New UPB.LogInButton()
        Me.motor_step_plus_4 = New UPB.LogInButton()
        Me.motor_step_min_1 = New UPB.LogInButton()
        Me.motor_step_min_2 = New UPB.LogInButton()
        Me.motor_step_min_3 = New UPB.LogInButton()
        Me.motor_step_min_4 = New UPB.LogInButton()
        Me.NewPosNum = New UPB.LogInNumeric()
        Me.LogInSeperator7 = New UPB.LogInSeperator()
        Me.LogInLabel27 = New UPB.LogInLabel()
        Me.motor_slew_btn = New UPB.LogInButtonWithProgress()
        Me.step_goto = New UPB.LogInNumeric()
        Me.LogInSeperator6 = New UPB.LogInSeperator()
        Me.focus_pos_label = New UPB.LogInNormalTextBox()
        Me.isMovingPic = New System.Windows.Forms.PictureBox()
        Me.PollWorker = New System.ComponentModel.BackgroundWorker()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.WorkerUSBList = New System.ComponentModel.BackgroundWorker()
        Me.LogInThemeContainer1 = New UPB.LogInThemeContainer()
        Me.taskbar_suminfo = New UPB.LogInLabel()
        Me.LogInPaginator1 = New UPB.LogInPaginator()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ConnectButtonTool = New System.Windows.Forms.ToolStripButton()
        Me.PowerGlobalStrip = New System.Windows.Forms.ToolStripSplitButton()
        Me.GlobalONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalUSBONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalUSBOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.FilterMenu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.FilterLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterHaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterO3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterSIIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Custom1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Custom2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Custom3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportLogButton = New System.Windows.Forms.ToolStripSplitButton()
        Me.ExportGraphsOnExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShutTimerButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.USBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FOcusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerGraphsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnvGraphsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ext1PeripheralsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ext2PeripheralsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetTabsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirmwareUpgradeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DebugStripMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.USBListingexperimentalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogInTabControl1 = New UPB.LogInTabControl()
        Me.power = New System.Windows.Forms.TabPage()
        Me.output4icon = New System.Windows.Forms.PictureBox()
        Me.output3icon = New System.Windows.Forms.PictureBox()
        Me.output2icon = New System.Windows.Forms.PictureBox()
        Me.output1icon = New System.Windows.Forms.PictureBox()
        Me.LogInLabel39 = New UPB.LogInLabel()
        Me.VregSwitch = New UPB.LogInOnOffSwitch()
        Me.curr7label = New UPB.LogInLabel()
        Me.DewNum3 = New UPB.LogInNumeric()
        Me.DewTrackBar3 = New UPB.LogInTrackBar()
        Me.LogInLabel15 = New UPB.LogInLabel()
        Me.AutoDewCombo = New UPB.LogInComboBox()
        Me.clockBox = New System.Windows.Forms.PictureBox()
        Me.voltBox = New System.Windows.Forms.PictureBox()
        Me.WarnBox = New System.Windows.Forms.PictureBox()
        Me.LogInPaginator2 = New UPB.LogInPaginator()
        Me.DewNum2 = New UPB.LogInNumeric()
        Me.DewNum1 = New UPB.LogInNumeric()
        Me.curr6label = New UPB.LogInLabel()
        Me.curr5label = New UPB.LogInLabel()
        Me.LogInSeperator5 = New UPB.LogInSeperator()
        Me.LogInLabel21 = New UPB.LogInLabel()
        Me.LogInSeperator4 = New UPB.LogInSeperator()
        Me.LogInSeperator3 = New UPB.LogInSeperator()
        Me.LogInSeperator2 = New UPB.LogInSeperator()
        Me.LogInLabel18 = New UPB.LogInLabel()
        Me.DewTrackBar2 = New UPB.LogInTrackBar()
        Me.output4label = New UPB.LogInLabel()
        Me.curr4label = New UPB.LogInLabel()
        Me.output3label = New UPB.LogInLabel()
        Me.curr3label = New UPB.LogInLabel()
        Me.output2label = New UPB.LogInLabel()
        Me.curr2label = New UPB.LogInLabel()
        Me.output1label = New UPB.LogInLabel()
        Me.curr1label = New UPB.LogInLabel()
        Me.DewTrackBar1 = New UPB.LogInTrackBar()
        Me.LogInSeperator1 = New UPB.LogInSeperator()
        Me.OnOffSwitch4 = New UPB.LogInOnOffSwitch()
        Me.OnOffSwitch3 = New UPB.LogInOnOffSwitch()
        Me.OnOffSwitch2 = New UPB.LogInOnOffSwitch()
        Me.OnOffSwitch1 = New UPB.LogInOnOffSwitch()
        Me.usb = New System.Windows.Forms.TabPage()
        Me.DevicesListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.usbhubgroup = New UPB.LogInGroupBox()
        Me.LogInLabel3 = New UPB.LogInLabel()
        Me.LogInSeperator14 = New UPB.LogInSeperator()
        Me.LogInSeperator13 = New UPB.LogInSeperator()
        Me.usb5 = New UPB.LogInCheckBox()
        Me.usb6 = New UPB.LogInCheckBox()
        Me.usb4 = New UPB.LogInCheckBox()
        Me.usb3 = New UPB.LogInCheckBox()
        Me.usb2 = New UPB.LogInCheckBox()
        Me.usb1 = New UPB.LogInCheckBox()
        Me.LogInLabel6 = New UPB.LogInLabel()
        Me.Data5Txt = New System.Windows.Forms.TextBox()
        Me.Data3Txt = New System.Windows.Forms.TextBox()
        Me.Data1Txt = New System.Windows.Forms.TextBox()
        Me.Data6Txt = New System.Windows.Forms.TextBox()
        Me.Data4Txt = New System.Windows.Forms.TextBox()
        Me.Data2Txt = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LogInSeperator9 = New UPB.LogInSeperator()
        Me.pgraph = New System.Windows.Forms.TabPage()
        Me.ChartCurr = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartVolt = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.egraph = New System.Windows.Forms.TabPage()
        Me.ChartRH = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartTemp = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.config = New System.Windows.Forms.TabPage()
        Me.LogInGroupBox5 = New UPB.LogInGroupBox()
        Me.LogInLabel25 = New UPB.LogInLabel()
        Me.LogInLabel7 = New UPB.LogInLabel()
        Me.LogInGroupBox3 = New UPB.LogInGroupBox()
        Me.LedOnOffSwitch1 = New UPB.LogInOnOffSwitch()
        Me.i2cresetgroup = New UPB.LogInGroupBox()
        Me.LogInGroupBox1 = New UPB.LogInGroupBox()
        Me.ConnectButton = New UPB.LogInButton()
        Me.LogInLabel29 = New UPB.LogInLabel()
        Me.BTComboBox = New UPB.LogInComboBox()
        Me.LogInGroupBox2 = New UPB.LogInGroupBox()
        Me.upb_model_label = New UPB.LogInLabel()
        Me.LogInButton1 = New UPB.LogInButton()
        Me.upb_firmware_label = New UPB.LogInLabel()
        Me.upb_version_label = New UPB.LogInLabel()
        Me.LogInGroupBox10 = New UPB.LogInGroupBox()
        Me.AutoConnectSelect = New UPB.LogInCheckBox()
        Me.LogInGroupBox9 = New UPB.LogInGroupBox()
        Me.ComboboxUnits = New UPB.LogInComboBox()
        Me.LogInGroupBox8 = New UPB.LogInGroupBox()
        Me.LogInGroupBox7 = New UPB.LogInGroupBox()
        Me.txfail_label = New UPB.LogInLabel()
        Me.LogInLabel31 = New UPB.LogInLabel()
        Me.rx_label = New UPB.LogInLabel()
        Me.tx_label = New UPB.LogInLabel()
        Me.LogInLabel30 = New UPB.LogInLabel()
        Me.LogInLabel1 = New UPB.LogInLabel()
        Me.LogInGroupBox4 = New UPB.LogInGroupBox()
        Me.Sout4 = New UPB.LogInCheckBox()
        Me.Sout3 = New UPB.LogInCheckBox()
        Me.Sout2 = New UPB.LogInCheckBox()
        Me.Sout1 = New UPB.LogInCheckBox()
        Me.ext1 = New System.Windows.Forms.TabPage()
        Me.MHCGroup = New UPB.LogInGroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.MHClabel = New UPB.LogInLabel()
        Me.xs_groupbox = New UPB.LogInGroupBox()
        Me.LogInLabel5 = New UPB.LogInLabel()
        Me.LogInPaginator3 = New UPB.LogInPaginator()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.xs_reverse = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.xs_stepfull = New System.Windows.Forms.ToolStripMenuItem()
        Me.xs_stephalf = New System.Windows.Forms.ToolStripMenuItem()
        Me.xs_step8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.xs_step16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.xs_speed_pega = New System.Windows.Forms.ToolStripMenuItem()
        Me.xs_speed_hsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.xs_speed_low = New System.Windows.Forms.ToolStripMenuItem()
        Me.xs_speed_custom = New System.Windows.Forms.ToolStripMenuItem()
        Me.xs_backlash_steps = New System.Windows.Forms.ToolStripButton()
        Me.LogInSeperator12 = New UPB.LogInSeperator()
        Me.LogInLabel13 = New UPB.LogInLabel()
        Me.xs_NewPosNum = New UPB.LogInNumeric()
        Me.xs_motor_step_plus_1 = New UPB.LogInButton()
        Me.xs_motor_step_plus_2 = New UPB.LogInButton()
        Me.xs_motor_step_plus_3 = New UPB.LogInButton()
        Me.xs_motor_step_plus_4 = New UPB.LogInButton()
        Me.xs_motor_step_min_1 = New UPB.LogInButton()
        Me.xs_motor_step_min_2 = New UPB.LogInButton()
        Me.xs_motor_step_min_3 = New UPB.LogInButton()
        Me.xs_motor_step_min_4 = New UPB.LogInButton()
        Me.xs_motor_move_label = New UPB.LogInLabel()
        Me.LogInLabel9 = New UPB.LogInLabel()
        Me.LogInButtonWithProgress1 = New UPB.LogInButtonWithProgress()
        Me.xs_step_goto = New UPB.LogInNumeric()
        Me.LogInLabel12 = New UPB.LogInLabel()
        Me.xs_focus_pos_label = New UPB.LogInNormalTextBox()
        Me.xs_motor_gif = New System.Windows.Forms.PictureBox()
        Me.LogInGroupBox13 = New UPB.LogInGroupBox()
        Me.LogInLabel45 = New UPB.LogInLabel()
        Me.LogInLabel44 = New UPB.LogInLabel()
        Me.LogInLabel43 = New UPB.LogInLabel()
        Me.LogInLabel42 = New UPB.LogInLabel()
        Me.LogInLabel41 = New UPB.LogInLabel()
        Me.LogInLabel40 = New UPB.LogInLabel()
        Me.DM_Track5 = New UPB.LogInTrackBar()
        Me.DM_Track4 = New UPB.LogInTrackBar()
        Me.DM_Track3 = New UPB.LogInTrackBar()
        Me.DM_Track2 = New UPB.LogInTrackBar()
        Me.DM_Track1 = New UPB.LogInTrackBar()
        Me.LogInNormalTextBox1 = New UPB.LogInNormalTextBox()
        Me.EnvSensorgrp = New UPB.LogInGroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PerInfoLabel = New UPB.LogInLabel()
        Me.ext2 = New System.Windows.Forms.TabPage()
        Me.xp_groupbox = New UPB.LogInGroupBox()
        Me.LogInLabel32 = New UPB.LogInLabel()
        Me.xp_stepup_set = New UPB.LogInButton()
        Me.LogInSeperator17 = New UPB.LogInSeperator()
        Me.xp_pwr_a = New UPB.LogInOnOffSwitch()
        Me.LogInButton9 = New UPB.LogInButton()
        Me.LogInSeperator16 = New UPB.LogInSeperator()
        Me.LogInSeperator15 = New UPB.LogInSeperator()
        Me.LogInLabel8 = New UPB.LogInLabel()
        Me.LogInLabel10 = New UPB.LogInLabel()
        Me.xp_curr_meter = New UPB.LogInNormalTextBox()
        Me.xp_stepup_val = New UPB.LogInNumeric()
        Me.LogInLabel33 = New UPB.LogInLabel()
        Me.log = New System.Windows.Forms.TabPage()
        Me.LogInButton5 = New UPB.LogInButton()
        Me.LogBox = New System.Windows.Forms.RichTextBox()
        Me.dbg = New System.Windows.Forms.TabPage()
        Me.LogInButton3 = New UPB.LogInButton()
        Me.LogInButton2 = New UPB.LogInButton()
        Me.lbConnections = New System.Windows.Forms.ListBox()
        Me.StatusBar1 = New UPB.LogInStatusBar()
        Me.LogInTrackBar1 = New UPB.LogInTrackBar()
        Me.LogInContextMenu1 = New UPB.LogInContextMenu()
        CType(Me.AutoDewBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HumBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.focus.SuspendLayout()
        Me.motor_strip.SuspendLayout()
        Me.MotorGroupBox.SuspendLayout()
        CType(Me.isMovingPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogInThemeContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.LogInTabControl1.SuspendLayout()
        Me.power.SuspendLayout()
        CType(Me.output4icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.output3icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.output2icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.output1icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clockBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.voltBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarnBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.usb.SuspendLayout()
        Me.usbhubgroup.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pgraph.SuspendLayout()
        CType(Me.ChartCurr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartVolt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.egraph.SuspendLayout()
        CType(Me.ChartRH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.config.SuspendLayout()
        Me.LogInGroupBox5.SuspendLayout()
        Me.LogInGroupBox3.SuspendLayout()
        Me.i2cresetgroup.SuspendLayout()
        Me.LogInGroupBox1.SuspendLayout()
        Me.LogInGroupBox2.SuspendLayout()
        Me.LogInGroupBox10.SuspendLayout()
        Me.LogInGroupBox9.SuspendLayout()
        Me.LogInGroupBox8.SuspendLayout()
        Me.LogInGroupBox7.SuspendLayout()
        Me.LogInGroupBox4.SuspendLayout()
        Me.ext1.SuspendLayout()
        Me.MHCGroup.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xs_groupbox.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.xs_motor_gif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogInGroupBox13.SuspendLayout()
        Me.EnvSensorgrp.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ext2.SuspendLayout()
        Me.xp_groupbox.SuspendLayout()
        Me.log.SuspendLayout()
        Me.dbg.SuspendLayout()
        Me.SuspendLayout()
        'SerialPort1
        Me.SerialPort1.ReadBufferSize = 2048
        Me.SerialPort1.ReadTimeout = 1000
        Me.SerialPort1.WriteTimeout = 1000
        'ToolTip1
        Me.ToolTip1.IsBalloon = True
        'uptimeLabel
        Me.uptimeLabel.AutoSize = True
        Me.uptimeLabel.BackColor = System.Drawing.Color.Transparent
        Me.uptimeLabel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uptimeLabel.FontColour = System.Drawing.Color.Empty
        Me.uptimeLabel.ForeColor = System.Drawing.Color.SkyBlue
        Me.uptimeLabel.Location = New System.Drawing.Point(380, 223)
        Me.uptimeLabel.Name = "uptimeLabel"
        Me.uptimeLabel.Size = New System.Drawing.Size(51, 13)
        Me.uptimeLabel.TabIndex = 99
        Me.uptimeLabel.Text = "Uptime:-"
        Me.ToolTip1.SetToolTip(Me.uptimeLabel, "Time during device is operational")
        'DewCLabel
        Me.DewCLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.DewCLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DewCLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DewCLabel.ForeColor = System.Drawing.Color.White
        Me.DewCLabel.Location = New System.Drawing.Point(8, 324)
        Me.DewCLabel.MaxLength = 8
        Me.DewCLabel.Name = "DewCLabel"
        Me.DewCLabel.Size = New System.Drawing.Size(54, 16)
        Me.DewCLabel.TabIndex = 94
        Me.DewCLabel.Text = "Dew C"
        Me.ToolTip1.SetToolTip(Me.DewCLabel, "DewC")
        'DewBLabel
        Me.DewBLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.DewBLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DewBLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DewBLabel.ForeColor = System.Drawing.Color.White
        Me.DewBLabel.Location = New System.Drawing.Point(8, 294)
        Me.DewBLabel.MaxLength = 8
        Me.DewBLabel.Name = "DewBLabel"
        Me.DewBLabel.Size = New System.Drawing.Size(54, 16)
        Me.DewBLabel.TabIndex = 93
        Me.DewBLabel.Text = "Dew B"
        Me.ToolTip1.SetToolTip(Me.DewBLabel, "Dew B")
        'DewALabel
        Me.DewALabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.DewALabel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DewALabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DewALabel.ForeColor = System.Drawing.Color.White
        Me.DewALabel.Location = New System.Drawing.Point(8, 264)
        Me.DewALabel.MaxLength = 8
        Me.DewALabel.Name = "DewALabel"
        Me.DewALabel.Size = New System.Drawing.Size(54, 16)
        Me.DewALabel.TabIndex = 92
        Me.DewALabel.Text = "Dew A"
        Me.ToolTip1.SetToolTip(Me.DewALabel, "Dew A")
        'Out4Label
        Me.Out4Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.Out4Label.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Out4Label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Out4Label.ForeColor = System.Drawing.Color.White
        Me.Out4Label.Location = New System.Drawing.Point(8, 146)
        Me.Out4Label.MaxLength = 8
        Me.Out4Label.Name = "Out4Label"
        Me.Out4Label.ReadOnly = True
        Me.Out4Label.Size = New System.Drawing.Size(54, 16)
        Me.Out4Label.TabIndex = 91
        Me.Out4Label.Text = "Output4"
        Me.ToolTip1.SetToolTip(Me.Out4Label, "Output4")
        'Out3Label
        Me.Out3Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.Out3Label.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Out3Label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Out3Label.ForeColor = System.Drawing.Color.White
        Me.Out3Label.Location = New System.Drawing.Point(8, 117)
        Me.Out3Label.MaxLength = 8
        Me.Out3Label.Name = "Out3Label"
        Me.Out3Label.ReadOnly = True
        Me.Out3Label.Size = New System.Drawing.Size(54, 16)
        Me.Out3Label.TabIndex = 90
        Me.Out3Label.Text = "Output3"
        Me.ToolTip1.SetToolTip(Me.Out3Label, "Output3")
        'Out2Label
        Me.Out2Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.Out2Label.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Out2Label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Out2Label.ForeColor = System.Drawing.Color.White
        Me.Out2Label.Location = New System.Drawing.Point(8, 87)
        Me.Out2Label.MaxLength = 8
        Me.Out2Label.Name = "Out2Label"
        Me.Out2Label.ReadOnly = True
        Me.Out2Label.Size = New System.Drawing.Size(54, 16)
        Me.Out2Label.TabIndex = 89
        Me.Out2Label.Text = "Output2"
        Me.ToolTip1.SetToolTip(Me.Out2Label, "Output2")
        'Out1Label
        Me.Out1Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.Out1Label.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Out1Label.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Out1Label.ForeColor = System.Drawing.Color.White
        Me.Out1Label.Location = New System.Drawing.Point(8, 58)
        Me.Out1Label.MaxLength = 8
        Me.Out1Label.Name = "Out1Label"
        Me.Out1Label.Size = New System.Drawing.Size(54, 16)
        Me.Out1Label.TabIndex = 88
        Me.Out1Label.Text = "Output1"
        Me.ToolTip1.SetToolTip(Me.Out1Label, "Output1")
        'RegVoltCombo
        Me.RegVoltCombo.ArrowColour = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.RegVoltCombo.BackColor = System.Drawing.Color.Transparent
        Me.RegVoltCombo.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RegVoltCombo.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.RegVoltCombo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RegVoltCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.RegVoltCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RegVoltCombo.Enabled = False
        Me.RegVoltCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RegVoltCombo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RegVoltCombo.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RegVoltCombo.FormatString = "N0"
        Me.RegVoltCombo.FormattingEnabled = True
        Me.RegVoltCombo.Items.AddRange(New Object() {"3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.RegVoltCombo.LineColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.RegVoltCombo.Location = New System.Drawing.Point(70, 173)
        Me.RegVoltCombo.MaxDropDownItems = 10
        Me.RegVoltCombo.Name = "RegVoltCombo"
        Me.RegVoltCombo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RegVoltCombo.Size = New System.Drawing.Size(69, 26)
        Me.RegVoltCombo.SqaureColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.RegVoltCombo.SqaureHoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.RegVoltCombo.StartIndex = 0
        Me.RegVoltCombo.TabIndex = 87
        Me.ToolTip1.SetToolTip(Me.RegVoltCombo, "Set Voltage of Adjustable Output" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For a DSLR Battery coupler choose 8V only!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For RPI" & _
        " choose 5V only")
        'LogInLabel38
        Me.LogInLabel38.AutoSize = True
        Me.LogInLabel38.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel38.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel38.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel38.Location = New System.Drawing.Point(1, 178)
        Me.LogInLabel38.Name = "LogInLabel38"
        Me.LogInLabel38.Size = New System.Drawing.Size(63, 15)
        Me.LogInLabel38.TabIndex = 83
        Me.LogInLabel38.Text = "Adjustable"
        Me.ToolTip1.SetToolTip(Me.LogInLabel38, "Adjustable Output (ADJ  voltage." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Set the desired vo" & _
                "ltage for the ADJ Output")
        'AutoDewBox
        Me.AutoDewBox.Image = CType(resources.GetObject("AutoDewBox.Image"), System.Drawing.Image)
        Me.AutoDewBox.InitialImage = Nothing
        Me.AutoDewBox.Location = New System.Drawing.Point(230, 352)
        Me.AutoDewBox.Name = "AutoDewBox"
        Me.AutoDewBox.Size = New System.Drawing.Size(31, 31)
        Me.AutoDewBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.AutoDewBox.TabIndex = 77
        Me.AutoDewBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.AutoDewBox, "Automatic Dew Control is ON")
        'AutoDewSet
        Me.AutoDewSet.BackColor = System.Drawing.Color.Transparent
        Me.AutoDewSet.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.AutoDewSet.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.AutoDewSet.Enabled = False
        Me.AutoDewSet.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoDewSet.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AutoDewSet.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.AutoDewSet.Location = New System.Drawing.Point(186, 356)
        Me.AutoDewSet.Name = "AutoDewSet"
        Me.AutoDewSet.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.AutoDewSet.ProgressColour = System.Drawing.Color.SteelBlue
        Me.AutoDewSet.Size = New System.Drawing.Size(38, 24)
        Me.AutoDewSet.TabIndex = 76
        Me.AutoDewSet.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.AutoDewSet, "Set Autodew")
        'HumBox
        Me.HumBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.HumBox.Image = CType(resources.GetObject("HumBox.Image"), System.Drawing.Image)
        Me.HumBox.Location = New System.Drawing.Point(512, 71)
        Me.HumBox.Name = "HumBox"
        Me.HumBox.Size = New System.Drawing.Size(48, 48)
        Me.HumBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HumBox.TabIndex = 68
        Me.HumBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.HumBox, "Relative Humidity is high. Turn on heaters")
        'LockControlsChk
        Me.LockControlsChk.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LockControlsChk.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.LockControlsChk.Checked = False
        Me.LockControlsChk.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.LockControlsChk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LockControlsChk.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LockControlsChk.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LockControlsChk.Location = New System.Drawing.Point(447, 177)
        Me.LockControlsChk.Name = "LockControlsChk"
        Me.LockControlsChk.Size = New System.Drawing.Size(116, 22)
        Me.LockControlsChk.TabIndex = 53
        Me.LockControlsChk.Text = "Lock Controls"
        Me.ToolTip1.SetToolTip(Me.LockControlsChk, "Safely Lock Output Controls")
        'DewOFF
        Me.DewOFF.BackColor = System.Drawing.Color.Transparent
        Me.DewOFF.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DewOFF.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.DewOFF.Enabled = False
        Me.DewOFF.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DewOFF.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DewOFF.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.DewOFF.Location = New System.Drawing.Point(437, 356)
        Me.DewOFF.Name = "DewOFF"
        Me.DewOFF.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DewOFF.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DewOFF.Size = New System.Drawing.Size(47, 19)
        Me.DewOFF.TabIndex = 49
        Me.DewOFF.Text = "Off"
        Me.ToolTip1.SetToolTip(Me.DewOFF, "Switch off all dew outputs")
        'DewON
        Me.DewON.BackColor = System.Drawing.Color.Transparent
        Me.DewON.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.DewON.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.DewON.Enabled = False
        Me.DewON.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DewON.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DewON.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.DewON.Location = New System.Drawing.Point(493, 356)
        Me.DewON.Name = "DewON"
        Me.DewON.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.DewON.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.DewON.Size = New System.Drawing.Size(43, 19)
        Me.DewON.TabIndex = 48
        Me.DewON.Text = "Full"
        Me.ToolTip1.SetToolTip(Me.DewON, "Switch on at full power all Dew Outputs")
        'label_wph
        Me.label_wph.AutoSize = True
        Me.label_wph.BackColor = System.Drawing.Color.Transparent
        Me.label_wph.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_wph.FontColour = System.Drawing.Color.Empty
        Me.label_wph.ForeColor = System.Drawing.Color.SkyBlue
        Me.label_wph.Location = New System.Drawing.Point(255, 223)
        Me.label_wph.Name = "label_wph"
        Me.label_wph.Size = New System.Drawing.Size(71, 13)
        Me.label_wph.TabIndex = 47
        Me.label_wph.Text = "Watt-hour: -"
        Me.ToolTip1.SetToolTip(Me.label_wph, "Watt hour since power on")
        'label_aph
        Me.label_aph.AutoSize = True
        Me.label_aph.BackColor = System.Drawing.Color.Transparent
        Me.label_aph.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_aph.FontColour = System.Drawing.Color.Empty
        Me.label_aph.ForeColor = System.Drawing.Color.SkyBlue
        Me.label_aph.Location = New System.Drawing.Point(130, 223)
        Me.label_aph.Name = "label_aph"
        Me.label_aph.Size = New System.Drawing.Size(69, 13)
        Me.label_aph.TabIndex = 46
        Me.label_aph.Text = "Amp-hour: -"
        Me.ToolTip1.SetToolTip(Me.label_aph, "Ampere Hour since power on")
        'label_avgcurrent
        Me.label_avgcurrent.AutoSize = True
        Me.label_avgcurrent.BackColor = System.Drawing.Color.Transparent
        Me.label_avgcurrent.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_avgcurrent.FontColour = System.Drawing.Color.Empty
        Me.label_avgcurrent.ForeColor = System.Drawing.Color.SkyBlue
        Me.label_avgcurrent.Location = New System.Drawing.Point(9, 223)
        Me.label_avgcurrent.Name = "label_avgcurrent"
        Me.label_avgcurrent.Size = New System.Drawing.Size(78, 13)
        Me.label_avgcurrent.TabIndex = 45
        Me.label_avgcurrent.Text = " Avg Current:-"
        Me.ToolTip1.SetToolTip(Me.label_avgcurrent, "Measured Average Current")
        'txtboxDP
        Me.txtboxDP.BackColor = System.Drawing.Color.Transparent
        Me.txtboxDP.BackgroundColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.txtboxDP.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.txtboxDP.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtboxDP.Location = New System.Drawing.Point(512, 8)
        Me.txtboxDP.MaxLength = 32767
        Me.txtboxDP.Multiline = False
        Me.txtboxDP.Name = "txtboxDP"
        Me.txtboxDP.ReadOnly = True
        Me.txtboxDP.Size = New System.Drawing.Size(67, 29)
        Me.txtboxDP.Style = UPB.LogInNormalTextBox.Styles.NotRounded
        Me.txtboxDP.TabIndex = 44
        Me.txtboxDP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtboxDP.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.SetToolTip(Me.txtboxDP, "Dew Point")
        Me.txtboxDP.UseSystemPasswordChar = False
        'LogInLabel22
        Me.LogInLabel22.AutoSize = True
        Me.LogInLabel22.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel22.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel22.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel22.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel22.Location = New System.Drawing.Point(481, 13)
        Me.LogInLabel22.Name = "LogInLabel22"
        Me.LogInLabel22.Size = New System.Drawing.Size(25, 15)
        Me.LogInLabel22.TabIndex = 43
        Me.LogInLabel22.Text = "DP:"
        Me.ToolTip1.SetToolTip(Me.LogInLabel22, "The dew point temperature is the temperature to which " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "t" & _
                "he air must be cooled before dew or frost begins to form")
        'LogInLabel20
        Me.LogInLabel20.AutoSize = True
        Me.LogInLabel20.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel20.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel20.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel20.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel20.Location = New System.Drawing.Point(400, 13)
        Me.LogInLabel20.Name = "LogInLabel20"
        Me.LogInLabel20.Size = New System.Drawing.Size(26, 15)
        Me.LogInLabel20.TabIndex = 40
        Me.LogInLabel20.Text = "RH:"
        Me.ToolTip1.SetToolTip(Me.LogInLabel20, "Relative humidity tells us how much water vapor is in the air, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "compare" & _
                "d to how much it could hold at that temperature.")
        'LogInLabel19
        Me.LogInLabel19.AutoSize = True
        Me.LogInLabel19.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel19.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel19.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel19.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel19.Location = New System.Drawing.Point(280, 13)
        Me.LogInLabel19.Name = "LogInLabel19"
        Me.LogInLabel19.Size = New System.Drawing.Size(39, 15)
        Me.LogInLabel19.TabIndex = 39
        Me.LogInLabel19.Text = "Temp:"
        Me.ToolTip1.SetToolTip(Me.LogInLabel19, "Ambient temperature is the temperature of the air surrounding a component")
        'progressPower
        Me.progressPower.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.progressPower.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.progressPower.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.progressPower.Location = New System.Drawing.Point(327, 88)
        Me.progressPower.Maximum = 300
        Me.progressPower.Name = "progressPower"
        Me.progressPower.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.progressPower.RotationAngle = 255
        Me.progressPower.Size = New System.Drawing.Size(90, 89)
        Me.progressPower.StartingAngle = 110
        Me.progressPower.TabIndex = 38
        Me.progressPower.Text = "LogInRadialProgressBar1"
        Me.ToolTip1.SetToolTip(Me.progressPower, "Total Power Consumption")
        Me.progressPower.Value = 0
        'txtboxRH
        Me.txtboxRH.BackColor = System.Drawing.Color.Transparent
        Me.txtboxRH.BackgroundColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.txtboxRH.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.txtboxRH.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtboxRH.Location = New System.Drawing.Point(432, 8)
        Me.txtboxRH.MaxLength = 32767
        Me.txtboxRH.Multiline = False
        Me.txtboxRH.Name = "txtboxRH"
        Me.txtboxRH.ReadOnly = True
        Me.txtboxRH.Size = New System.Drawing.Size(46, 29)
        Me.txtboxRH.Style = UPB.LogInNormalTextBox.Styles.NotRounded
        Me.txtboxRH.TabIndex = 37
        Me.txtboxRH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtboxRH.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.SetToolTip(Me.txtboxRH, "Relative Humidity")
        Me.txtboxRH.UseSystemPasswordChar = False
        'txtboxTemp
        Me.txtboxTemp.BackColor = System.Drawing.Color.Transparent
        Me.txtboxTemp.BackgroundColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.txtboxTemp.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.txtboxTemp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtboxTemp.Location = New System.Drawing.Point(327, 8)
        Me.txtboxTemp.MaxLength = 32767
        Me.txtboxTemp.Multiline = False
        Me.txtboxTemp.Name = "txtboxTemp"
        Me.txtboxTemp.ReadOnly = True
        Me.txtboxTemp.Size = New System.Drawing.Size(67, 29)
        Me.txtboxTemp.Style = UPB.LogInNormalTextBox.Styles.NotRounded
        Me.txtboxTemp.TabIndex = 36
        Me.txtboxTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtboxTemp.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.SetToolTip(Me.txtboxTemp, "Temperature")
        Me.txtboxTemp.UseSystemPasswordChar = False
        'LogInLabel17
        Me.LogInLabel17.AutoSize = True
        Me.LogInLabel17.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel17.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel17.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel17.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel17.Location = New System.Drawing.Point(4, 13)
        Me.LogInLabel17.Name = "LogInLabel17"
        Me.LogInLabel17.Size = New System.Drawing.Size(49, 15)
        Me.LogInLabel17.TabIndex = 26
        Me.LogInLabel17.Text = "Voltage:"
        Me.ToolTip1.SetToolTip(Me.LogInLabel17, "Input Voltage")
        'txtboxVoltage
        Me.txtboxVoltage.BackColor = System.Drawing.Color.Transparent
        Me.txtboxVoltage.BackgroundColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.txtboxVoltage.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.txtboxVoltage.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtboxVoltage.Location = New System.Drawing.Point(60, 8)
        Me.txtboxVoltage.MaxLength = 32767
        Me.txtboxVoltage.Multiline = False
        Me.txtboxVoltage.Name = "txtboxVoltage"
        Me.txtboxVoltage.ReadOnly = True
        Me.txtboxVoltage.Size = New System.Drawing.Size(60, 29)
        Me.txtboxVoltage.Style = UPB.LogInNormalTextBox.Styles.NotRounded
        Me.txtboxVoltage.TabIndex = 25
        Me.txtboxVoltage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtboxVoltage.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.SetToolTip(Me.txtboxVoltage, "Measured voltage in outputs")
        Me.txtboxVoltage.UseSystemPasswordChar = False
        'LogInLabel16
        Me.LogInLabel16.AutoSize = True
        Me.LogInLabel16.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel16.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LogInLabel16.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel16.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel16.Location = New System.Drawing.Point(130, 13)
        Me.LogInLabel16.Name = "LogInLabel16"
        Me.LogInLabel16.Size = New System.Drawing.Size(50, 15)
        Me.LogInLabel16.TabIndex = 24
        Me.LogInLabel16.Text = "Current:"
        Me.ToolTip1.SetToolTip(Me.LogInLabel16, "Electric current measured at the input")
        'txtboxCurrent
        Me.txtboxCurrent.BackColor = System.Drawing.Color.Transparent
        Me.txtboxCurrent.BackgroundColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.txtboxCurrent.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.txtboxCurrent.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtboxCurrent.Location = New System.Drawing.Point(186, 8)
        Me.txtboxCurrent.MaxLength = 32767
        Me.txtboxCurrent.Multiline = False
        Me.txtboxCurrent.Name = "txtboxCurrent"
        Me.txtboxCurrent.ReadOnly = True
        Me.txtboxCurrent.Size = New System.Drawing.Size(60, 29)
        Me.txtboxCurrent.Style = UPB.LogInNormalTextBox.Styles.NotRounded
        Me.txtboxCurrent.TabIndex = 23
        Me.txtboxCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtboxCurrent.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.SetToolTip(Me.txtboxCurrent, "Total Current in Amps")
        Me.txtboxCurrent.UseSystemPasswordChar = False
        'LogInButton6
        Me.LogInButton6.BackColor = System.Drawing.Color.Transparent
        Me.LogInButton6.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.LogInButton6.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.LogInButton6.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInButton6.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LogInButton6.Location = New System.Drawing.Point(521, 61)
        Me.LogInButton6.Name = "LogInButton6"
        Me.LogInButton6.PressedColour = System.Drawing.Color.DarkGreen
        Me.LogInButton6.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LogInButton6.Size = New System.Drawing.Size(39, 26)
        Me.LogInButton6.TabIndex = 109
        Me.LogInButton6.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.LogInButton6, "Save to controller's memory")
        'LogInLabel14
        Me.LogInLabel14.AutoSize = True
        Me.LogInLabel14.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInLabel14.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LogInLabel14.Location = New System.Drawing.Point(363, 34)
        Me.LogInLabel14.Name = "LogInLabel14"
        Me.LogInLabel14.Size = New System.Drawing.Size(104, 13)
        Me.LogInLabel14.TabIndex = 108
        Me.LogInLabel14.Text = "Data ON at startup"
        Me.ToolTip1.SetToolTip(Me.LogInLabel14, "Select which USB ports set to ON state during device boot")
        'USBHubCycle
        Me.USBHubCycle.BackColor = System.Drawing.Color.Transparent
        Me.USBHubCycle.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.USBHubCycle.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.USBHubCycle.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.USBHubCycle.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.USBHubCycle.Location = New System.Drawing.Point(474, 117)
        Me.USBHubCycle.Name = "USBHubCycle"
        Me.USBHubCycle.PressedColour = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.USBHubCycle.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.USBHubCycle.Size = New System.Drawing.Size(62, 30)
        Me.USBHubCycle.TabIndex = 89
        Me.USBHubCycle.Text = "RECYCLE"
        Me.ToolTip1.SetToolTip(Me.USBHubCycle, "Recycle data + power to all USB ports")
        'PictureBox2
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(232, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(52, 23)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 85
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "SuperSpeed USB3.1")
        'USB6Switch
        Me.USB6Switch.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.USB6Switch.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.USB6Switch.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.USB6Switch.Location = New System.Drawing.Point(210, 61)
        Me.USB6Switch.Name = "USB6Switch"
        Me.USB6Switch.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.USB6Switch.Size = New System.Drawing.Size(75, 23)
        Me.USB6Switch.TabIndex = 18
        Me.USB6Switch.Text = "LogInOnOffSwitch6"
        Me.USB6Switch.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.USB6Switch.Toggled = UPB.LogInOnOffSwitch.Toggles.NotToggled
        Me.USB6Switch.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.ToolTip1.SetToolTip(Me.USB6Switch, "USB Port 6")
        'USB3Switch
        Me.USB3Switch.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.USB3Switch.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.USB3Switch.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.USB3Switch.Location = New System.Drawing.Point(111, 180)
        Me.USB3Switch.Name = "USB3Switch"
        Me.USB3Switch.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.USB3Switch.Size = New System.Drawing.Size(75, 23)
        Me.USB3Switch.TabIndex = 15
        Me.USB3Switch.Text = "LogInOnOffSwitch3"
        Me.USB3Switch.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.USB3Switch.Toggled = UPB.LogInOnOffSwitch.Toggles.NotToggled
        Me.USB3Switch.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.ToolTip1.SetToolTip(Me.USB3Switch, "USB Port3")
        'USB1Switch
        Me.USB1Switch.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.USB1Switch.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.USB1Switch.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.USB1Switch.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.USB1Switch.Location = New System.Drawing.Point(4, 180)
        Me.USB1Switch.Name = "USB1Switch"
        Me.USB1Switch.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.USB1Switch.Size = New System.Drawing.Size(75, 23)
        Me.USB1Switch.TabIndex = 13
        Me.USB1Switch.Text = "LogInOnOffSwitch1"
        Me.USB1Switch.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.USB1Switch.Toggled = UPB.LogInOnOffSwitch.Toggles.NotToggled
        Me.USB1Switch.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.ToolTip1.SetToolTip(Me.USB1Switch, "USB Port 1")
        'USBHubOn
        Me.USBHubOn.BackColor = System.Drawing.Color.Transparent
        Me.USBHubOn.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.USBHubOn.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.USBHubOn.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.USBHubOn.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.USBHubOn.Location = New System.Drawing.Point(337, 117)
        Me.USBHubOn.Name = "USBHubOn"
        Me.USBHubOn.PressedColour = System.Drawing.Color.DarkGreen
        Me.USBHubOn.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.USBHubOn.Size = New System.Drawing.Size(62, 30)
        Me.USBHubOn.TabIndex = 88
        Me.USBHubOn.Text = "USB ON"
        Me.ToolTip1.SetToolTip(Me.USBHubOn, "Switch every USB Port On")
        'USBHubOff
        Me.USBHubOff.BackColor = System.Drawing.Color.Transparent
        Me.USBHubOff.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.USBHubOff.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.USBHubOff.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.USBHubOff.HoverColour = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.USBHubOff.Location = New System.Drawing.Point(405, 117)
        Me.USBHubOff.Name = "USBHubOff"
        Me.USBHubOff.PressedColour = System.Drawing.Color.DarkRed
        Me.USBHubOff.ProgressColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.USBHubOff.Size = New System.Drawing.Size(62, 30)
        Me.USBHubOff.TabIndex = 87
        Me.USBHubOff.Text = "USB OFF"
        Me.ToolTip1.SetToolTip(Me.USBHubOff, "Switch every USB Port Off")
        'USB5Switch
        Me.USB5Switch.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.USB5Switch.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.USB5Switch.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.USB5Switch.Location = New System.Drawing.Point(210, 180)
        Me.USB5Switch.Name = "USB5Switch"
        Me.USB5Switch.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.USB5Switch.Size = New System.Drawing.Size(75, 23)
        Me.USB5Switch.TabIndex = 17
        Me.USB5Switch.Text = "LogInOnOffSwitch5"
        Me.USB5Switch.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.USB5Switch.Toggled = UPB.LogInOnOffSwitch.Toggles.NotToggled
        Me.USB5Switch.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.ToolTip1.SetToolTip(Me.USB5Switch, "USB Port 5")
        'USB2Switch
        Me.USB2Switch.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.USB2Switch.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.USB2Switch.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.USB2Switch.Location = New System.Drawing.Point(7, 61)
        Me.USB2Switch.Name = "USB2Switch"
        Me.USB2Switch.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.USB2Switch.Size = New System.Drawing.Size(72, 23)
        Me.USB2Switch.TabIndex = 14
        Me.USB2Switch.Text = "LogInOnOffSwitch2"
        Me.USB2Switch.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.USB2Switch.Toggled = UPB.LogInOnOffSwitch.Toggles.NotToggled
        Me.USB2Switch.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.ToolTip1.SetToolTip(Me.USB2Switch, "USB Port 2")
        'USB4Switch
        Me.USB4Switch.BackColor = System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.USB4Switch.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.USB4Switch.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.USB4Switch.Location = New System.Drawing.Point(111, 61)
        Me.USB4Switch.Name = "USB4Switch"
        Me.USB4Switch.NonToggledTextColourderColour = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.USB4Switch.Size = New System.Drawing.Size(75, 23)
        Me.USB4Switch.TabIndex = 16
        Me.USB4Switch.Text = "LogInOnOffSwitch4"
        Me.USB4Switch.TextColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.USB4Switch.Toggled = UPB.LogInOnOffSwitch.Toggles.NotToggled
        Me.USB4Switch.ToggledColour = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.ToolTip1.SetToolTip(Me.USB4Switch, "USB Port 4")
        'LogInLabel24
        Me.LogInLabel24.AutoSize = True
        Me.LogInLabel24.BackColor = System.Drawing.Color.Transparent
        Me.LogInLabel24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInLabel24.FontColour = System.Drawing.Color.DarkGray
        Me.LogInLabel24.ForeColor = System.Drawing.Color.DarkGray
        Me.LogInLabel24.Location = New System.Drawing.Point(199, 334)
        Me.LogInLabel24.Name = "LogInLabel24"
        Me.LogInLabel24.Size = New System.Drawing.Size(96, 15)
        Me.LogInLabel24.TabIndex = 104
        Me.LogInLabel24.Text = "Temp Difference:"
        Me.ToolTip1.SetToolTip(Me.LogInLabel24, "Temperature difference in degrees since last focus action")
        'poslimitcheck
        Me.poslimitcheck.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.poslimitcheck.BorderColour = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.poslimitcheck.Checked = False
        Me.poslimitcheck.CheckedColour = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.poslimitcheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.poslimitcheck.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.poslimitcheck.Location = New System.Drawing.Point(461, 217)
        Me.poslimitcheck.Name = "poslimitcheck"
        Me.poslimitcheck.Size = New System.Drawing.Size(113, 22)
        Me.poslimitcheck.TabIndex = 57
        Me.poslimitcheck.Text = "Position Limit"
        Me.ToolTip1.SetToolTip(Me.poslimitcheck, "Click to enable motor limits ")
        'motor_stop_btn
        Me.motor_stop_btn.BackColor = System.Drawing.Color.Transparent
        Me.motor_stop_btn.BaseColour = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.motor_stop_btn.BorderColour = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.motor_stop_btn.Enabled = False
        Me.motor_stop_btn.FontColour = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.motor_stop_btn.HoverColour = System.Drawing.Color.Orange
        Me.motor_stop_btn.Location = New System.Drawing.Point(502, 8)
        Me.motor_stop_btn.Name = "motor_stop_btn"
        Me.motor_stop_btn.PressedColour = System.Drawing.Color.Firebrick
        Me.motor_stop_btn.ProgressColour = System.Drawing.Color.SteelBlue
        Me.motor_stop_btn.Size = New System.Drawing.Size(75, 28)
        Me.motor_stop_btn.TabIndex = 51
        Me.motor_stop_btn.Text = "STOP"
        Me.ToolTip1.SetToolTip(Me.motor_stop_btn, "Emergency Motor Halt")
        'step_bar_minus
        Me.step_bar_minus.BackColor = System.Drawing.Color.Transparent
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()

    End Sub

End Class
