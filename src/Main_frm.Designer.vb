<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_frm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_frm))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnableGCD = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetToDefaultValuesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EventLog = New System.Windows.Forms.TextBox
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SweepReturnStartBox = New System.Windows.Forms.CheckBox
        Me.time_remaining = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.SweepPercentage = New System.Windows.Forms.Label
        Me.SweepSpacingBox = New System.Windows.Forms.TextBox
        Me.SweepProgress = New System.Windows.Forms.ProgressBar
        Me.Label10 = New System.Windows.Forms.Label
        Me.SweepCurrent = New System.Windows.Forms.TextBox
        Me.SweepStopButton = New System.Windows.Forms.Button
        Me.SweepStartButton = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.label40 = New System.Windows.Forms.Label
        Me.label39 = New System.Windows.Forms.Label
        Me.SweepDelayBox = New System.Windows.Forms.TextBox
        Me.SweepStopBox = New System.Windows.Forms.TextBox
        Me.SweepStartBox = New System.Windows.Forms.TextBox
        Me.WarningTooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.label70 = New System.Windows.Forms.Label
        Me.label69 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.label37 = New System.Windows.Forms.Label
        Me.label71 = New System.Windows.Forms.Label
        Me.label36 = New System.Windows.Forms.Label
        Me.ReadSelBox = New System.Windows.Forms.ComboBox
        Me.ReadbackComparatorBox = New System.Windows.Forms.TextBox
        Me.ReadbackVCOBox = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.ReadbackVCOBandBox = New System.Windows.Forms.TextBox
        Me.ReadbackButton = New System.Windows.Forms.Button
        Me.ReadbackVersionBox = New System.Windows.Forms.TextBox
        Me.DeviceConnectionStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusBarLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.MainFormStatusBar = New System.Windows.Forms.StatusStrip
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.v_max = New System.Windows.Forms.Label
        Me.v_min = New System.Windows.Forms.Label
        Me.ref_voltage = New System.Windows.Forms.TextBox
        Me.Max_value = New System.Windows.Forms.Button
        Me.Min_Value = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Wipper_value = New System.Windows.Forms.NumericUpDown
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.DetectedVolt = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PdBm = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MyVerticalProgessBar1 = New VSWR_Meter.MyVerticalProgessBar
        Me.MenuStrip.SuspendLayout()
        Me.MainFormStatusBar.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.Wipper_value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(500, 24)
        Me.MenuStrip.TabIndex = 1
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveConfigurationToolStripMenuItem, Me.LoadConfigurationToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SaveConfigurationToolStripMenuItem
        '
        Me.SaveConfigurationToolStripMenuItem.Name = "SaveConfigurationToolStripMenuItem"
        Me.SaveConfigurationToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SaveConfigurationToolStripMenuItem.Text = "Save Configuration"
        '
        'LoadConfigurationToolStripMenuItem
        '
        Me.LoadConfigurationToolStripMenuItem.Name = "LoadConfigurationToolStripMenuItem"
        Me.LoadConfigurationToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.LoadConfigurationToolStripMenuItem.Text = "Load Configuration"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableGCD, Me.ResetToDefaultValuesToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'EnableGCD
        '
        Me.EnableGCD.Checked = True
        Me.EnableGCD.CheckOnClick = True
        Me.EnableGCD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnableGCD.Name = "EnableGCD"
        Me.EnableGCD.Size = New System.Drawing.Size(201, 22)
        Me.EnableGCD.Text = "Enable FRAC/MOD GCD"
        '
        'ResetToDefaultValuesToolStripMenuItem
        '
        Me.ResetToDefaultValuesToolStripMenuItem.Name = "ResetToDefaultValuesToolStripMenuItem"
        Me.ResetToDefaultValuesToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ResetToDefaultValuesToolStripMenuItem.Text = "Reset to default values"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'EventLog
        '
        Me.EventLog.BackColor = System.Drawing.SystemColors.Control
        Me.EventLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventLog.Location = New System.Drawing.Point(12, 421)
        Me.EventLog.Multiline = True
        Me.EventLog.Name = "EventLog"
        Me.EventLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EventLog.Size = New System.Drawing.Size(399, 67)
        Me.EventLog.TabIndex = 3
        '
        'Timer
        '
        Me.Timer.Interval = 1000
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1200
        '
        'SweepReturnStartBox
        '
        Me.SweepReturnStartBox.AutoSize = True
        Me.SweepReturnStartBox.Location = New System.Drawing.Point(30, 159)
        Me.SweepReturnStartBox.Name = "SweepReturnStartBox"
        Me.SweepReturnStartBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SweepReturnStartBox.Size = New System.Drawing.Size(150, 17)
        Me.SweepReturnStartBox.TabIndex = 16
        Me.SweepReturnStartBox.Text = ":Return to start and repeat"
        Me.SweepReturnStartBox.UseVisualStyleBackColor = True
        '
        'time_remaining
        '
        Me.time_remaining.AutoSize = True
        Me.time_remaining.Location = New System.Drawing.Point(134, 209)
        Me.time_remaining.Name = "time_remaining"
        Me.time_remaining.Size = New System.Drawing.Size(49, 13)
        Me.time_remaining.TabIndex = 15
        Me.time_remaining.Text = "00:00:00"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 209)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(122, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Time remaining (approx):"
        '
        'SweepPercentage
        '
        Me.SweepPercentage.AutoSize = True
        Me.SweepPercentage.Location = New System.Drawing.Point(157, 186)
        Me.SweepPercentage.Name = "SweepPercentage"
        Me.SweepPercentage.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SweepPercentage.Size = New System.Drawing.Size(21, 13)
        Me.SweepPercentage.TabIndex = 13
        Me.SweepPercentage.Text = "0%"
        '
        'SweepSpacingBox
        '
        Me.SweepSpacingBox.Location = New System.Drawing.Point(99, 78)
        Me.SweepSpacingBox.Name = "SweepSpacingBox"
        Me.SweepSpacingBox.Size = New System.Drawing.Size(81, 20)
        Me.SweepSpacingBox.TabIndex = 2
        Me.SweepSpacingBox.Text = "1"
        '
        'SweepProgress
        '
        Me.SweepProgress.ForeColor = System.Drawing.Color.DarkKhaki
        Me.SweepProgress.Location = New System.Drawing.Point(17, 183)
        Me.SweepProgress.Name = "SweepProgress"
        Me.SweepProgress.Size = New System.Drawing.Size(140, 18)
        Me.SweepProgress.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.SweepProgress.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Current (MHz)"
        '
        'SweepCurrent
        '
        Me.SweepCurrent.Enabled = False
        Me.SweepCurrent.Location = New System.Drawing.Point(99, 133)
        Me.SweepCurrent.Name = "SweepCurrent"
        Me.SweepCurrent.ReadOnly = True
        Me.SweepCurrent.Size = New System.Drawing.Size(81, 20)
        Me.SweepCurrent.TabIndex = 10
        Me.SweepCurrent.TabStop = False
        '
        'SweepStopButton
        '
        Me.SweepStopButton.Enabled = False
        Me.SweepStopButton.Location = New System.Drawing.Point(105, 232)
        Me.SweepStopButton.Name = "SweepStopButton"
        Me.SweepStopButton.Size = New System.Drawing.Size(76, 34)
        Me.SweepStopButton.TabIndex = 5
        Me.SweepStopButton.Text = "Stop"
        Me.SweepStopButton.UseVisualStyleBackColor = True
        '
        'SweepStartButton
        '
        Me.SweepStartButton.Location = New System.Drawing.Point(17, 232)
        Me.SweepStartButton.Name = "SweepStartButton"
        Me.SweepStartButton.Size = New System.Drawing.Size(76, 34)
        Me.SweepStartButton.TabIndex = 4
        Me.SweepStartButton.Text = "Start"
        Me.SweepStartButton.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Time Delay (ms)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Spacing (MHz)"
        '
        'label40
        '
        Me.label40.AutoSize = True
        Me.label40.Location = New System.Drawing.Point(5, 55)
        Me.label40.Name = "label40"
        Me.label40.Size = New System.Drawing.Size(87, 13)
        Me.label40.TabIndex = 5
        Me.label40.Text = "Stop Freq. (MHz)"
        '
        'label39
        '
        Me.label39.AutoSize = True
        Me.label39.Location = New System.Drawing.Point(5, 29)
        Me.label39.Name = "label39"
        Me.label39.Size = New System.Drawing.Size(87, 13)
        Me.label39.TabIndex = 4
        Me.label39.Text = "Start Freq. (MHz)"
        '
        'SweepDelayBox
        '
        Me.SweepDelayBox.Location = New System.Drawing.Point(99, 104)
        Me.SweepDelayBox.Name = "SweepDelayBox"
        Me.SweepDelayBox.Size = New System.Drawing.Size(81, 20)
        Me.SweepDelayBox.TabIndex = 3
        Me.SweepDelayBox.Text = "100"
        '
        'SweepStopBox
        '
        Me.SweepStopBox.Location = New System.Drawing.Point(99, 52)
        Me.SweepStopBox.Name = "SweepStopBox"
        Me.SweepStopBox.Size = New System.Drawing.Size(81, 20)
        Me.SweepStopBox.TabIndex = 1
        Me.SweepStopBox.Text = "1010"
        '
        'SweepStartBox
        '
        Me.SweepStartBox.Location = New System.Drawing.Point(99, 26)
        Me.SweepStartBox.Name = "SweepStartBox"
        Me.SweepStartBox.Size = New System.Drawing.Size(81, 20)
        Me.SweepStartBox.TabIndex = 0
        Me.SweepStartBox.Text = "1000"
        '
        'WarningTooltip
        '
        Me.WarningTooltip.AutomaticDelay = 100
        Me.WarningTooltip.AutoPopDelay = 8000
        Me.WarningTooltip.InitialDelay = 100
        Me.WarningTooltip.IsBalloon = True
        Me.WarningTooltip.ReshowDelay = 20
        Me.WarningTooltip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        Me.WarningTooltip.ToolTipTitle = "Warning!"
        '
        'ToolTip
        '
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'label70
        '
        Me.label70.AutoSize = True
        Me.label70.Location = New System.Drawing.Point(30, 216)
        Me.label70.Name = "label70"
        Me.label70.Size = New System.Drawing.Size(61, 13)
        Me.label70.TabIndex = 27
        Me.label70.Text = "Compatator"
        '
        'label69
        '
        Me.label69.AutoSize = True
        Me.label69.Location = New System.Drawing.Point(196, 216)
        Me.label69.Name = "label69"
        Me.label69.Size = New System.Drawing.Size(29, 13)
        Me.label69.TabIndex = 27
        Me.label69.Text = "VCO"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(107, 216)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "VCO Band"
        '
        'label37
        '
        Me.label37.AutoSize = True
        Me.label37.Location = New System.Drawing.Point(143, 181)
        Me.label37.Name = "label37"
        Me.label37.Size = New System.Drawing.Size(45, 13)
        Me.label37.TabIndex = 27
        Me.label37.Text = "Version:"
        '
        'label71
        '
        Me.label71.AutoSize = True
        Me.label71.Location = New System.Drawing.Point(14, 108)
        Me.label71.Name = "label71"
        Me.label71.Size = New System.Drawing.Size(178, 26)
        Me.label71.TabIndex = 26
        Me.label71.Text = "You must write to any register before" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "each Readback."
        '
        'label36
        '
        Me.label36.AutoSize = True
        Me.label36.Location = New System.Drawing.Point(14, 56)
        Me.label36.Name = "label36"
        Me.label36.Size = New System.Drawing.Size(238, 39)
        Me.label36.TabIndex = 26
        Me.label36.Text = "For readback, PLL Testmodes must be set to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "READBACK to MUXOUT and R46 on evaluation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "board must be 0r."
        '
        'ReadSelBox
        '
        Me.ReadSelBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ReadSelBox.FormattingEnabled = True
        Me.ReadSelBox.Items.AddRange(New Object() {"0. Readback VCO/Band/Comp", "1. Readback Version"})
        Me.ReadSelBox.Location = New System.Drawing.Point(80, 24)
        Me.ReadSelBox.Name = "ReadSelBox"
        Me.ReadSelBox.Size = New System.Drawing.Size(168, 21)
        Me.ReadSelBox.TabIndex = 7
        '
        'ReadbackComparatorBox
        '
        Me.ReadbackComparatorBox.Location = New System.Drawing.Point(31, 232)
        Me.ReadbackComparatorBox.Name = "ReadbackComparatorBox"
        Me.ReadbackComparatorBox.ReadOnly = True
        Me.ReadbackComparatorBox.Size = New System.Drawing.Size(59, 20)
        Me.ReadbackComparatorBox.TabIndex = 25
        Me.ReadbackComparatorBox.Text = "0"
        Me.ReadbackComparatorBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ReadbackVCOBox
        '
        Me.ReadbackVCOBox.Location = New System.Drawing.Point(181, 232)
        Me.ReadbackVCOBox.Name = "ReadbackVCOBox"
        Me.ReadbackVCOBox.ReadOnly = True
        Me.ReadbackVCOBox.Size = New System.Drawing.Size(59, 20)
        Me.ReadbackVCOBox.TabIndex = 25
        Me.ReadbackVCOBox.Text = "0"
        Me.ReadbackVCOBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(18, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Read Sel:"
        '
        'ReadbackVCOBandBox
        '
        Me.ReadbackVCOBandBox.Location = New System.Drawing.Point(106, 232)
        Me.ReadbackVCOBandBox.Name = "ReadbackVCOBandBox"
        Me.ReadbackVCOBandBox.ReadOnly = True
        Me.ReadbackVCOBandBox.Size = New System.Drawing.Size(59, 20)
        Me.ReadbackVCOBandBox.TabIndex = 25
        Me.ReadbackVCOBandBox.Text = "0"
        Me.ReadbackVCOBandBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ReadbackButton
        '
        Me.ReadbackButton.Location = New System.Drawing.Point(17, 148)
        Me.ReadbackButton.Name = "ReadbackButton"
        Me.ReadbackButton.Size = New System.Drawing.Size(231, 21)
        Me.ReadbackButton.TabIndex = 24
        Me.ReadbackButton.Text = "Readback"
        Me.ReadbackButton.UseVisualStyleBackColor = True
        '
        'ReadbackVersionBox
        '
        Me.ReadbackVersionBox.Location = New System.Drawing.Point(189, 178)
        Me.ReadbackVersionBox.Name = "ReadbackVersionBox"
        Me.ReadbackVersionBox.ReadOnly = True
        Me.ReadbackVersionBox.Size = New System.Drawing.Size(59, 20)
        Me.ReadbackVersionBox.TabIndex = 25
        Me.ReadbackVersionBox.Text = "0"
        Me.ReadbackVersionBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DeviceConnectionStatus
        '
        Me.DeviceConnectionStatus.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.DeviceConnectionStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeviceConnectionStatus.ForeColor = System.Drawing.Color.Tomato
        Me.DeviceConnectionStatus.Name = "DeviceConnectionStatus"
        Me.DeviceConnectionStatus.Size = New System.Drawing.Size(127, 17)
        Me.DeviceConnectionStatus.Text = "No device connected"
        '
        'StatusBarLabel
        '
        Me.StatusBarLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusBarLabel.Name = "StatusBarLabel"
        Me.StatusBarLabel.Size = New System.Drawing.Size(0, 17)
        '
        'MainFormStatusBar
        '
        Me.MainFormStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeviceConnectionStatus, Me.StatusBarLabel})
        Me.MainFormStatusBar.Location = New System.Drawing.Point(0, 500)
        Me.MainFormStatusBar.Name = "MainFormStatusBar"
        Me.MainFormStatusBar.Size = New System.Drawing.Size(500, 22)
        Me.MainFormStatusBar.TabIndex = 5
        Me.MainFormStatusBar.Text = "statusStrip1"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.v_max)
        Me.GroupBox7.Controls.Add(Me.v_min)
        Me.GroupBox7.Controls.Add(Me.ref_voltage)
        Me.GroupBox7.Controls.Add(Me.Max_value)
        Me.GroupBox7.Controls.Add(Me.Min_Value)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.Wipper_value)
        Me.GroupBox7.Controls.Add(Me.CheckBox6)
        Me.GroupBox7.Controls.Add(Me.CheckBox5)
        Me.GroupBox7.Controls.Add(Me.CheckBox4)
        Me.GroupBox7.Controls.Add(Me.CheckBox3)
        Me.GroupBox7.Controls.Add(Me.CheckBox1)
        Me.GroupBox7.Controls.Add(Me.MyVerticalProgessBar1)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Controls.Add(Me.Button1)
        Me.GroupBox7.Controls.Add(Me.Button3)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.DetectedVolt)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.PdBm)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(479, 388)
        Me.GroupBox7.TabIndex = 33
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Recieved Output"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(256, 347)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 18)
        Me.Label8.TabIndex = 64
        Me.Label8.Text = "dB"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(256, 303)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 18)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "dB"
        '
        'v_max
        '
        Me.v_max.AutoSize = True
        Me.v_max.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v_max.Location = New System.Drawing.Point(179, 342)
        Me.v_max.Name = "v_max"
        Me.v_max.Size = New System.Drawing.Size(59, 23)
        Me.v_max.TabIndex = 62
        Me.v_max.Text = "0.00"
        '
        'v_min
        '
        Me.v_min.AutoSize = True
        Me.v_min.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v_min.Location = New System.Drawing.Point(179, 298)
        Me.v_min.Name = "v_min"
        Me.v_min.Size = New System.Drawing.Size(59, 23)
        Me.v_min.TabIndex = 61
        Me.v_min.Text = "0.00"
        '
        'ref_voltage
        '
        Me.ref_voltage.Location = New System.Drawing.Point(44, 67)
        Me.ref_voltage.Name = "ref_voltage"
        Me.ref_voltage.Size = New System.Drawing.Size(93, 22)
        Me.ref_voltage.TabIndex = 60
        Me.ref_voltage.Text = "1000"
        '
        'Max_value
        '
        Me.Max_value.Location = New System.Drawing.Point(33, 342)
        Me.Max_value.Name = "Max_value"
        Me.Max_value.Size = New System.Drawing.Size(75, 23)
        Me.Max_value.TabIndex = 59
        Me.Max_value.Text = "Max"
        Me.Max_value.UseVisualStyleBackColor = True
        '
        'Min_Value
        '
        Me.Min_Value.Location = New System.Drawing.Point(33, 298)
        Me.Min_Value.Name = "Min_Value"
        Me.Min_Value.Size = New System.Drawing.Size(75, 23)
        Me.Min_Value.TabIndex = 58
        Me.Min_Value.Text = "Min"
        Me.Min_Value.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(379, 289)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 18)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "dB"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(312, 289)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 18)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "0.0"
        '
        'Wipper_value
        '
        Me.Wipper_value.Location = New System.Drawing.Point(329, 334)
        Me.Wipper_value.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Wipper_value.Name = "Wipper_value"
        Me.Wipper_value.Size = New System.Drawing.Size(66, 22)
        Me.Wipper_value.TabIndex = 55
        Me.Wipper_value.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(329, 235)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(66, 36)
        Me.CheckBox6.TabIndex = 48
        Me.CheckBox6.Text = "40 dB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gain"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(329, 177)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(66, 36)
        Me.CheckBox5.TabIndex = 47
        Me.CheckBox5.Text = "30 dB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gain"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(329, 120)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(66, 36)
        Me.CheckBox4.TabIndex = 46
        Me.CheckBox4.Text = "20 dB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gain"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(329, 67)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(70, 36)
        Me.CheckBox3.TabIndex = 45
        Me.CheckBox3.Text = "10 dB " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gain"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(14, 215)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(105, 20)
        Me.CheckBox1.TabIndex = 43
        Me.CheckBox1.Text = "Sloted Line"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(256, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 17)
        Me.Label1.TabIndex = 41
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(183, 86)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 37)
        Me.Button1.TabIndex = 40
        Me.Button1.Text = "Calculate"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(44, 108)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(86, 32)
        Me.Button3.TabIndex = 39
        Me.Button3.Text = "Vref"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(40, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 19)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Signal Level"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(179, 250)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 23)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "0.00"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(10, 29)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 19)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Detected Volt"
        '
        'DetectedVolt
        '
        Me.DetectedVolt.AutoSize = True
        Me.DetectedVolt.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetectedVolt.Location = New System.Drawing.Point(180, 31)
        Me.DetectedVolt.Name = "DetectedVolt"
        Me.DetectedVolt.Size = New System.Drawing.Size(47, 18)
        Me.DetectedVolt.TabIndex = 25
        Me.DetectedVolt.Text = "0.00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(50, 254)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 19)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "VSWR "
        '
        'PdBm
        '
        Me.PdBm.AutoSize = True
        Me.PdBm.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PdBm.Location = New System.Drawing.Point(161, 177)
        Me.PdBm.Name = "PdBm"
        Me.PdBm.Size = New System.Drawing.Size(59, 23)
        Me.PdBm.TabIndex = 26
        Me.PdBm.Text = "00.0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(255, 177)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 23)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "dB"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.output_onlinepngtools__2_
        Me.PictureBox1.Location = New System.Drawing.Point(427, 421)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 67)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'MyVerticalProgessBar1
        '
        Me.MyVerticalProgessBar1.ForeColor = System.Drawing.Color.Green
        Me.MyVerticalProgessBar1.Location = New System.Drawing.Point(414, 21)
        Me.MyVerticalProgessBar1.Maximum = 5000
        Me.MyVerticalProgessBar1.Name = "MyVerticalProgessBar1"
        Me.MyVerticalProgessBar1.Size = New System.Drawing.Size(56, 350)
        Me.MyVerticalProgessBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.MyVerticalProgessBar1.TabIndex = 42
        '
        'Main_frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 522)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MainFormStatusBar)
        Me.Controls.Add(Me.EventLog)
        Me.Controls.Add(Me.MenuStrip)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Main_frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VSWR METER"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.MainFormStatusBar.ResumeLayout(False)
        Me.MainFormStatusBar.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.Wipper_value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetToDefaultValuesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EventLog As System.Windows.Forms.TextBox
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents SweepReturnStartBox As System.Windows.Forms.CheckBox
    Private WithEvents time_remaining As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents SweepPercentage As System.Windows.Forms.Label
    Private WithEvents SweepSpacingBox As System.Windows.Forms.TextBox
    Private WithEvents SweepProgress As System.Windows.Forms.ProgressBar
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents SweepCurrent As System.Windows.Forms.TextBox
    Private WithEvents SweepStopButton As System.Windows.Forms.Button
    Private WithEvents SweepStartButton As System.Windows.Forms.Button
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents label40 As System.Windows.Forms.Label
    Private WithEvents label39 As System.Windows.Forms.Label
    Private WithEvents SweepDelayBox As System.Windows.Forms.TextBox
    Private WithEvents SweepStopBox As System.Windows.Forms.TextBox
    Private WithEvents SweepStartBox As System.Windows.Forms.TextBox
    Private WithEvents EnableGCD As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents WarningTooltip As System.Windows.Forms.ToolTip
    Private WithEvents ToolTip As System.Windows.Forms.ToolTip
    Private WithEvents label70 As System.Windows.Forms.Label
    Private WithEvents label69 As System.Windows.Forms.Label
    Private WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents label37 As System.Windows.Forms.Label
    Private WithEvents label71 As System.Windows.Forms.Label
    Private WithEvents label36 As System.Windows.Forms.Label
    Private WithEvents ReadSelBox As System.Windows.Forms.ComboBox
    Private WithEvents ReadbackComparatorBox As System.Windows.Forms.TextBox
    Private WithEvents ReadbackVCOBox As System.Windows.Forms.TextBox
    Private WithEvents Label20 As System.Windows.Forms.Label
    Private WithEvents ReadbackVCOBandBox As System.Windows.Forms.TextBox
    Private WithEvents ReadbackButton As System.Windows.Forms.Button
    Private WithEvents ReadbackVersionBox As System.Windows.Forms.TextBox
    Private WithEvents DeviceConnectionStatus As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents StatusBarLabel As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents MainFormStatusBar As System.Windows.Forms.StatusStrip
    Private WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DetectedVolt As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PdBm As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MyVerticalProgessBar1 As VSWR_Meter.MyVerticalProgessBar
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ref_voltage As System.Windows.Forms.TextBox
    Friend WithEvents Max_value As System.Windows.Forms.Button
    Friend WithEvents Min_Value As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Wipper_value As System.Windows.Forms.NumericUpDown
    Friend WithEvents v_min As System.Windows.Forms.Label
    Friend WithEvents v_max As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
