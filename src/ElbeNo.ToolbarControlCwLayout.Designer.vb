Partial Class ElbeNo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElbeNo))
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(200, 25)
        '
        'toolfind
        '
        Me.toolfind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolfind.Image = CType(resources.GetObject("toolfind.Image"), System.Drawing.Image)
        Me.toolfind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolfind.Name = "toolfind"
        Me.toolfind.Size = New System.Drawing.Size(23, 22)
        Me.toolfind.Text = "Find SIGNAL GENERATOR"
        '
        'toolconnect2
        '
        Me.toolconnect2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolconnect2.Image = CType(resources.GetObject("toolconnect2.Image"), System.Drawing.Image)
        Me.toolconnect2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolconnect2.Name = "toolconnect2"
        Me.toolconnect2.Size = New System.Drawing.Size(23, 22)
        Me.toolconnect2.Text = "Connect"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "Network Configuration"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(200, 23)
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.tabs)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.lbltitle)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.StatusStrip1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.pbaplogo)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(675, 431)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(675, 456)
        Me.ToolStripContainer1.TabIndex = 70
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.ContextMenuStrip = Me.toolstripcont
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.Standard)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.networktool)
        Me.ToolStripContainer1.TopToolStripPanel.MaximumSize = New System.Drawing.Size(0, 25)
        '
        'tabs
        '
        Me.tabs.Controls.Add(Me.tbctrl)
        Me.tabs.Controls.Add(Me.tbCW)
        Me.tabs.Controls.Add(Me.tbCW2)
        Me.tabs.Controls.Add(Me.tbsweep)
        Me.tabs.Controls.Add(Me.tbMod)
        Me.tabs.Controls.Add(Me.tbreference)
        Me.tabs.Controls.Add(Me.tbTrigger)
        Me.tabs.Controls.Add(Me.tbLFO)
        Me.tabs.Controls.Add(Me.TabPageDebug)
        Me.tabs.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabs.HotTrack = True
        Me.tabs.ItemSize = New System.Drawing.Size(84, 21)
        Me.tabs.Location = New System.Drawing.Point(0, 40)
        Me.tabs.Name = "tabs"
        Me.tabs.SelectedIndex = 0
        Me.tabs.Size = New System.Drawing.Size(675, 369)
        Me.tabs.TabIndex = 2
        '
        'tbctrl
        '
        Me.tbctrl.BackColor = System.Drawing.Color.Transparent
        Me.tbctrl.Controls.Add(Me.Panel5)
        Me.tbctrl.Controls.Add(Me.panelStatusRunning)
        Me.tbctrl.Controls.Add(Me.Panel4)
        Me.tbctrl.Controls.Add(Me.Panel1)
        Me.tbctrl.Controls.Add(Me.gblancon)
        Me.tbctrl.Location = New System.Drawing.Point(4, 25)
        Me.tbctrl.Name = "tbctrl"
        Me.tbctrl.Size = New System.Drawing.Size(667, 340)
        Me.tbctrl.TabIndex = 3
        Me.tbctrl.Text = "CONTROL"
        Me.tbctrl.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.btnDeviceCustomName)
        Me.Panel5.Location = New System.Drawing.Point(466, 260)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(150, 74)
        Me.Panel5.TabIndex = 14
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(3, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(81, 15)
        Me.Label44.TabIndex = 11
        Me.Label44.Text = "Device Name"
        '
        'btnDeviceCustomName
        '
        Me.btnDeviceCustomName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnDeviceCustomName.Location = New System.Drawing.Point(6, 18)
        Me.btnDeviceCustomName.Name = "btnDeviceCustomName"
        Me.btnDeviceCustomName.Size = New System.Drawing.Size(126, 48)
        Me.btnDeviceCustomName.TabIndex = 10
        Me.btnDeviceCustomName.Text = "Device Name & Personalization "
        Me.ToolTip1.SetToolTip(Me.btnDeviceCustomName, "Edit the device's memory.")
        Me.btnDeviceCustomName.UseVisualStyleBackColor = True
        '
        'panelStatusRunning
        '
        Me.panelStatusRunning.BackColor = System.Drawing.Color.OrangeRed
        Me.panelStatusRunning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelStatusRunning.Controls.Add(Me.lblDeviceControl)
        Me.panelStatusRunning.Controls.Add(Me.lblStatusControl)
        Me.panelStatusRunning.Location = New System.Drawing.Point(556, 261)
        Me.panelStatusRunning.Name = "panelStatusRunning"
        Me.panelStatusRunning.Size = New System.Drawing.Size(101, 74)
        Me.panelStatusRunning.TabIndex = 14
        '
        'lblDeviceControl
        '
        Me.lblDeviceControl.AutoSize = True
        Me.lblDeviceControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeviceControl.Location = New System.Drawing.Point(7, 8)
        Me.lblDeviceControl.Name = "lblDeviceControl"
        Me.lblDeviceControl.Size = New System.Drawing.Size(86, 15)
        Me.lblDeviceControl.TabIndex = 1
        Me.lblDeviceControl.Text = "Device Control"
        '
        'lblStatusControl
        '
        Me.lblStatusControl.AutoSize = True
        Me.lblStatusControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusControl.Location = New System.Drawing.Point(7, 23)
        Me.lblStatusControl.Name = "lblStatusControl"
        Me.lblStatusControl.Size = New System.Drawing.Size(69, 15)
        Me.lblStatusControl.TabIndex = 0
        Me.lblStatusControl.Text = "not running"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.labelMemory)
        Me.Panel4.Controls.Add(Me.Button3)
        Me.Panel4.Location = New System.Drawing.Point(310, 260)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(150, 74)
        Me.Panel4.TabIndex = 13
        '
        'labelMemory
        '
        Me.labelMemory.AutoSize = True
        Me.labelMemory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelMemory.Location = New System.Drawing.Point(3, 0)
        Me.labelMemory.Name = "labelMemory"
        Me.labelMemory.Size = New System.Drawing.Size(94, 15)
        Me.labelMemory.TabIndex = 11
        Me.labelMemory.Text = "Memory Control"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Button3.Location = New System.Drawing.Point(6, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(126, 48)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Device Settings &Memory"
        Me.ToolTip1.SetToolTip(Me.Button3, "Edit the device's memory.")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.labelConnections)
        Me.Panel1.Controls.Add(Me.btnnetconf)
        Me.Panel1.Controls.Add(Me.GPIBConf)
        Me.Panel1.Location = New System.Drawing.Point(14, 260)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(290, 74)
        Me.Panel1.TabIndex = 12
        '
        'labelConnections
        '
        Me.labelConnections.AutoSize = True
        Me.labelConnections.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelConnections.Location = New System.Drawing.Point(4, 0)
        Me.labelConnections.Name = "labelConnections"
        Me.labelConnections.Size = New System.Drawing.Size(93, 15)
        Me.labelConnections.TabIndex = 12
        Me.labelConnections.Text = "Remote Control"
        '
        'btnnetconf
        '
        Me.btnnetconf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnetconf.Location = New System.Drawing.Point(3, 18)
        Me.btnnetconf.Name = "btnnetconf"
        Me.btnnetconf.Size = New System.Drawing.Size(126, 48)
        Me.btnnetconf.TabIndex = 4
        Me.btnnetconf.Text = "&Network Configuration"
        Me.ToolTip1.SetToolTip(Me.btnnetconf, "Changes the Network settings of the connected device.")
        Me.btnnetconf.UseVisualStyleBackColor = True
        '
        'GPIBConf
        '
        Me.GPIBConf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GPIBConf.Location = New System.Drawing.Point(147, 18)
        Me.GPIBConf.Name = "GPIBConf"
        Me.GPIBConf.Size = New System.Drawing.Size(126, 48)
        Me.GPIBConf.TabIndex = 11
        Me.GPIBConf.Text = "GPIB"
        Me.GPIBConf.UseVisualStyleBackColor = True
        '
        'gblancon
        '
        Me.gblancon.Controls.Add(Me.scanGPIBbox)
        Me.gblancon.Controls.Add(Me.tbIPAddr)
        Me.gblancon.Controls.Add(Me.lblIgnoreDeviceConfig)
        Me.gblancon.Controls.Add(Me.cbIgnoreDeviceConfig)
        Me.gblancon.Controls.Add(Me.btnConnectTo)
        Me.gblancon.Controls.Add(Me.btnConnect)
        Me.gblancon.Controls.Add(Me.lv1)
        Me.gblancon.Controls.Add(Me.btnfind)
        Me.gblancon.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gblancon.Location = New System.Drawing.Point(8, 3)
        Me.gblancon.Name = "gblancon"
        Me.gblancon.Size = New System.Drawing.Size(651, 251)
        Me.gblancon.TabIndex = 1
        Me.gblancon.TabStop = False
        Me.gblancon.Text = "Detected Devices"
        '
        'scanGPIBbox
        '
        Me.scanGPIBbox.AutoSize = True
        Me.scanGPIBbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.scanGPIBbox.Location = New System.Drawing.Point(550, 67)
        Me.scanGPIBbox.Name = "scanGPIBbox"
        Me.scanGPIBbox.Size = New System.Drawing.Size(92, 17)
        Me.scanGPIBbox.TabIndex = 126
        Me.scanGPIBbox.Text = "Include  GPIB"
        Me.scanGPIBbox.UseVisualStyleBackColor = True
        '
        'tbIPAddr
        '
        Me.tbIPAddr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbIPAddr.Location = New System.Drawing.Point(545, 152)
        Me.tbIPAddr.Name = "tbIPAddr"
        Me.tbIPAddr.Size = New System.Drawing.Size(97, 20)
        Me.tbIPAddr.TabIndex = 5
        '
        'lblIgnoreDeviceConfig
        '
        Me.lblIgnoreDeviceConfig.AutoSize = True
        Me.lblIgnoreDeviceConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblIgnoreDeviceConfig.Location = New System.Drawing.Point(547, 212)
        Me.lblIgnoreDeviceConfig.Name = "lblIgnoreDeviceConfig"
        Me.lblIgnoreDeviceConfig.Size = New System.Drawing.Size(48, 13)
        Me.lblIgnoreDeviceConfig.TabIndex = 125
        Me.lblIgnoreDeviceConfig.Text = "DEBUG:"
        '
        'cbIgnoreDeviceConfig
        '
        Me.cbIgnoreDeviceConfig.AutoSize = True
        Me.cbIgnoreDeviceConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbIgnoreDeviceConfig.Location = New System.Drawing.Point(550, 228)
        Me.cbIgnoreDeviceConfig.Name = "cbIgnoreDeviceConfig"
        Me.cbIgnoreDeviceConfig.Size = New System.Drawing.Size(101, 17)
        Me.cbIgnoreDeviceConfig.TabIndex = 106
        Me.cbIgnoreDeviceConfig.Text = "Ignore dev conf"
        Me.cbIgnoreDeviceConfig.UseVisualStyleBackColor = True
        '
        'btnConnectTo
        '
        Me.btnConnectTo.BackColor = System.Drawing.Color.Transparent
        Me.btnConnectTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnectTo.Location = New System.Drawing.Point(545, 178)
        Me.btnConnectTo.Name = "btnConnectTo"
        Me.btnConnectTo.Size = New System.Drawing.Size(97, 31)
        Me.btnConnectTo.TabIndex = 4
        Me.btnConnectTo.Text = "Connect &to..."
        Me.ToolTip1.SetToolTip(Me.btnConnectTo, "Connects to the device at the IP address entered below.")
        Me.btnConnectTo.UseVisualStyleBackColor = False
        '
        'btnConnect
        '
        Me.btnConnect.BackColor = System.Drawing.Color.Transparent
        Me.btnConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnect.Location = New System.Drawing.Point(545, 102)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(97, 31)
        Me.btnConnect.TabIndex = 3
        Me.btnConnect.Text = "C&onnect"
        Me.ToolTip1.SetToolTip(Me.btnConnect, "Connects to the selected device.")
        Me.btnConnect.UseVisualStyleBackColor = False
        '
        'lv1
        '
        Me.lv1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5, Me.ColumnHeader3})
        Me.lv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lv1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.lv1.Location = New System.Drawing.Point(6, 30)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.ShowGroups = False
        Me.lv1.Size = New System.Drawing.Size(523, 215)
        Me.lv1.TabIndex = 1
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 29
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Device Name"
        Me.ColumnHeader2.Width = 130
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Serial Number       "
        Me.ColumnHeader5.Width = 132
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "IP / VISA ID    "
        Me.ColumnHeader3.Width = 172
        '
        'btnfind
        '
        Me.btnfind.BackColor = System.Drawing.Color.Transparent
        Me.btnfind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfind.Location = New System.Drawing.Point(545, 30)
        Me.btnfind.Name = "btnfind"
        Me.btnfind.Size = New System.Drawing.Size(97, 31)
        Me.btnfind.TabIndex = 2
        Me.btnfind.Text = "&Scan Instruments"
        Me.ToolTip1.SetToolTip(Me.btnfind, "Finds all devices in your Network.")
        Me.btnfind.UseVisualStyleBackColor = False
        '
        'tbCW
        '
        Me.tbCW.BackColor = System.Drawing.Color.Transparent
        Me.tbCW.Controls.Add(Me.btnModAll)
        Me.tbCW.Controls.Add(Me.GroupBox2)
        Me.tbCW.Controls.Add(Me.btnrfonoff)
        Me.tbCW.Controls.Add(Me.gbfrequency)
        Me.tbCW.Controls.Add(Me.gbpower)
        Me.tbCW.Location = New System.Drawing.Point(4, 25)
        Me.tbCW.Name = "tbCW"
        Me.tbCW.Padding = New System.Windows.Forms.Padding(3)
        Me.tbCW.Size = New System.Drawing.Size(667, 340)
        Me.tbCW.TabIndex = 0
        Me.tbCW.Text = "CW"
        Me.tbCW.UseVisualStyleBackColor = True
        '
        'btnModAll
        '
        Me.btnModAll.BackColor = System.Drawing.Color.LawnGreen
        Me.btnModAll.Location = New System.Drawing.Point(500, 201)
        Me.btnModAll.Name = "btnModAll"
        Me.btnModAll.Size = New System.Drawing.Size(134, 35)
        Me.btnModAll.TabIndex = 18
        Me.btnModAll.Text = "MOD ON"
        Me.btnModAll.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Apphase1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(295, 172)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(185, 157)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Phase"
        '
        'Apphase1
        '
        Me.Apphase1.AllowOverrun = True
        Me.Apphase1.AutoSize = True
        Me.Apphase1.DigitsFrac = 1
        Me.Apphase1.DigitsInt = 3
        Me.Apphase1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Apphase1.Location = New System.Drawing.Point(6, 51)
        Me.Apphase1.MaxVal = 360.0R
        Me.Apphase1.MinStep = 0R
        Me.Apphase1.MinVal = 0R
        Me.Apphase1.Name = "Apphase1"
        Me.Apphase1.ShowUnit = True
        Me.Apphase1.Size = New System.Drawing.Size(167, 82)
        Me.Apphase1.TabIndex = 0
        Me.Apphase1.UnitLabel = "DEG"
        '
        'btnrfonoff
        '
        Me.btnrfonoff.BackColor = System.Drawing.Color.LawnGreen
        Me.btnrfonoff.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrfonoff.Location = New System.Drawing.Point(500, 267)
        Me.btnrfonoff.Name = "btnrfonoff"
        Me.btnrfonoff.Size = New System.Drawing.Size(134, 62)
        Me.btnrfonoff.TabIndex = 3
        Me.btnrfonoff.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnrfonoff, "Turns RF ON/OFF.")
        Me.btnrfonoff.UseVisualStyleBackColor = False
        '
        'gbfrequency
        '
        Me.gbfrequency.Controls.Add(Me.Apfreq1)
        Me.gbfrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbfrequency.Location = New System.Drawing.Point(3, 0)
        Me.gbfrequency.Name = "gbfrequency"
        Me.gbfrequency.Size = New System.Drawing.Size(631, 169)
        Me.gbfrequency.TabIndex = 1
        Me.gbfrequency.TabStop = False
        Me.gbfrequency.Text = "Frequency"
        '
        'Apfreq1
        '
        Me.Apfreq1.DigitsFrac = 3
        Me.Apfreq1.DigitsInt = 11
        Me.Apfreq1.HoldDelay = 5
        Me.Apfreq1.Location = New System.Drawing.Point(6, 27)
        Me.Apfreq1.maxfreq = 20000000000.0R
        Me.Apfreq1.minfreq = 9000R
        Me.Apfreq1.MinStep = 0R
        Me.Apfreq1.Name = "Apfreq1"
        Me.Apfreq1.Size = New System.Drawing.Size(614, 142)
        Me.Apfreq1.TabIndex = 0
        '
        'gbpower
        '
        Me.gbpower.Controls.Add(Me.cbLoNoise)
        Me.gbpower.Controls.Add(Me.Appwr1)
        Me.gbpower.Controls.Add(Me.lblQuesPow)
        Me.gbpower.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbpower.Location = New System.Drawing.Point(6, 172)
        Me.gbpower.Name = "gbpower"
        Me.gbpower.Size = New System.Drawing.Size(273, 157)
        Me.gbpower.TabIndex = 2
        Me.gbpower.TabStop = False
        Me.gbpower.Text = "Power"
        '
        'cbLoNoise
        '
        Me.cbLoNoise.AutoSize = True
        Me.cbLoNoise.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLoNoise.Location = New System.Drawing.Point(15, 39)
        Me.cbLoNoise.Name = "cbLoNoise"
        Me.cbLoNoise.Size = New System.Drawing.Size(95, 17)
        Me.cbLoNoise.TabIndex = 4
        Me.cbLoNoise.Text = "Low AM Noise"
        Me.cbLoNoise.UseVisualStyleBackColor = True
        '
        'Appwr1
        '
        Me.Appwr1.AutoSize = True
        Me.Appwr1.DigitsFrac = 2
        Me.Appwr1.DigitsInt = 3
        Me.Appwr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Appwr1.Location = New System.Drawing.Point(15, 62)
        Me.Appwr1.MaxVal = 360.0R
        Me.Appwr1.MinStep = 0R
        Me.Appwr1.MinVal = 0R
        Me.Appwr1.Name = "Appwr1"
        Me.Appwr1.ShowUnit = True
        Me.Appwr1.Size = New System.Drawing.Size(221, 82)
        Me.Appwr1.TabIndex = 1
        Me.Appwr1.UnitLabel = "dBm"
        Me.Appwr1.UseSign = True
        '
        'lblQuesPow
        '
        Me.lblQuesPow.AutoSize = True
        Me.lblQuesPow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuesPow.Location = New System.Drawing.Point(153, 15)
        Me.lblQuesPow.Name = "lblQuesPow"
        Me.lblQuesPow.Size = New System.Drawing.Size(97, 16)
        Me.lblQuesPow.TabIndex = 3
        Me.lblQuesPow.Text = "UNLEVELED"
        '
        'tbCW2
        '
        Me.tbCW2.Controls.Add(Me.cbFreqLock)
        Me.tbCW2.Controls.Add(Me.cbPhaseLock)
        Me.tbCW2.Controls.Add(Me.btnModAllb)
        Me.tbCW2.Controls.Add(Me.btnrfonoffb)
        Me.tbCW2.Controls.Add(Me.btnPhaseSync)
        Me.tbCW2.Controls.Add(Me.btnFreqSync)
        Me.tbCW2.Controls.Add(Me.gbPhase2)
        Me.tbCW2.Controls.Add(Me.dpPhase1b)
        Me.tbCW2.Controls.Add(Me.gbFreq2)
        Me.tbCW2.Controls.Add(Me.gbFreq1b)
        Me.tbCW2.Location = New System.Drawing.Point(4, 25)
        Me.tbCW2.Name = "tbCW2"
        Me.tbCW2.Padding = New System.Windows.Forms.Padding(3)
        Me.tbCW2.Size = New System.Drawing.Size(667, 340)
        Me.tbCW2.TabIndex = 10
        Me.tbCW2.Text = "CW DUAL"
        Me.tbCW2.UseVisualStyleBackColor = True
        '
        'cbFreqLock
        '
        Me.cbFreqLock.AutoSize = True
        Me.cbFreqLock.Location = New System.Drawing.Point(484, 83)
        Me.cbFreqLock.Name = "cbFreqLock"
        Me.cbFreqLock.Size = New System.Drawing.Size(137, 20)
        Me.cbFreqLock.TabIndex = 28
        Me.cbFreqLock.Text = "Lock Frequency"
        Me.cbFreqLock.UseVisualStyleBackColor = True
        '
        'cbPhaseLock
        '
        Me.cbPhaseLock.AutoSize = True
        Me.cbPhaseLock.Location = New System.Drawing.Point(208, 245)
        Me.cbPhaseLock.Name = "cbPhaseLock"
        Me.cbPhaseLock.Size = New System.Drawing.Size(71, 36)
        Me.cbPhaseLock.TabIndex = 27
        Me.cbPhaseLock.Text = "Lock" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phase"
        Me.cbPhaseLock.UseVisualStyleBackColor = True
        '
        'btnModAllb
        '
        Me.btnModAllb.BackColor = System.Drawing.Color.LawnGreen
        Me.btnModAllb.Location = New System.Drawing.Point(503, 220)
        Me.btnModAllb.Name = "btnModAllb"
        Me.btnModAllb.Size = New System.Drawing.Size(134, 35)
        Me.btnModAllb.TabIndex = 26
        Me.btnModAllb.Text = "MOD ON"
        Me.btnModAllb.UseVisualStyleBackColor = False
        '
        'btnrfonoffb
        '
        Me.btnrfonoffb.BackColor = System.Drawing.Color.LawnGreen
        Me.btnrfonoffb.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrfonoffb.Location = New System.Drawing.Point(503, 268)
        Me.btnrfonoffb.Name = "btnrfonoffb"
        Me.btnrfonoffb.Size = New System.Drawing.Size(134, 62)
        Me.btnrfonoffb.TabIndex = 25
        Me.btnrfonoffb.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnrfonoffb, "Turns RF ON/OFF.")
        Me.btnrfonoffb.UseVisualStyleBackColor = False
        '
        'btnPhaseSync
        '
        Me.btnPhaseSync.Location = New System.Drawing.Point(211, 287)
        Me.btnPhaseSync.Name = "btnPhaseSync"
        Me.btnPhaseSync.Size = New System.Drawing.Size(58, 31)
        Me.btnPhaseSync.TabIndex = 24
        Me.btnPhaseSync.Text = "SYNC"
        Me.btnPhaseSync.UseVisualStyleBackColor = True
        '
        'btnFreqSync
        '
        Me.btnFreqSync.Location = New System.Drawing.Point(484, 117)
        Me.btnFreqSync.Name = "btnFreqSync"
        Me.btnFreqSync.Size = New System.Drawing.Size(58, 31)
        Me.btnFreqSync.TabIndex = 22
        Me.btnFreqSync.Text = "SYNC"
        Me.btnFreqSync.UseVisualStyleBackColor = True
        '
        'gbPhase2
        '
        Me.gbPhase2.Controls.Add(Me.Apphase2)
        Me.gbPhase2.Location = New System.Drawing.Point(292, 229)
        Me.gbPhase2.Name = "gbPhase2"
        Me.gbPhase2.Size = New System.Drawing.Size(172, 111)
        Me.gbPhase2.TabIndex = 7
        Me.gbPhase2.TabStop = False
        Me.gbPhase2.Text = "Phase 2"
        '
        'Apphase2
        '
        Me.Apphase2.AllowOverrun = True
        Me.Apphase2.AutoSize = True
        Me.Apphase2.DigitsFrac = 1
        Me.Apphase2.DigitsInt = 3
        Me.Apphase2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Apphase2.Location = New System.Drawing.Point(6, 21)
        Me.Apphase2.MaxVal = 360.0R
        Me.Apphase2.MinStep = 0R
        Me.Apphase2.MinVal = 0R
        Me.Apphase2.Name = "Apphase2"
        Me.Apphase2.ShowUnit = True
        Me.Apphase2.Size = New System.Drawing.Size(167, 82)
        Me.Apphase2.TabIndex = 5
        Me.Apphase2.UnitLabel = "DEG"
        '
        'dpPhase1b
        '
        Me.dpPhase1b.Controls.Add(Me.Apphase1b)
        Me.dpPhase1b.Location = New System.Drawing.Point(8, 229)
        Me.dpPhase1b.Name = "dpPhase1b"
        Me.dpPhase1b.Size = New System.Drawing.Size(173, 111)
        Me.dpPhase1b.TabIndex = 6
        Me.dpPhase1b.TabStop = False
        Me.dpPhase1b.Text = "Phase 1"
        '
        'Apphase1b
        '
        Me.Apphase1b.AllowOverrun = True
        Me.Apphase1b.AutoSize = True
        Me.Apphase1b.DigitsFrac = 1
        Me.Apphase1b.DigitsInt = 3
        Me.Apphase1b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Apphase1b.Location = New System.Drawing.Point(6, 21)
        Me.Apphase1b.MaxVal = 360.0R
        Me.Apphase1b.MinStep = 0R
        Me.Apphase1b.MinVal = 0R
        Me.Apphase1b.Name = "Apphase1b"
        Me.Apphase1b.ShowUnit = True
        Me.Apphase1b.Size = New System.Drawing.Size(167, 82)
        Me.Apphase1b.TabIndex = 5
        Me.Apphase1b.UnitLabel = "DEG"
        '
        'gbFreq2
        '
        Me.gbFreq2.Controls.Add(Me.apfreq2)
        Me.gbFreq2.Location = New System.Drawing.Point(0, 117)
        Me.gbFreq2.Name = "gbFreq2"
        Me.gbFreq2.Size = New System.Drawing.Size(464, 111)
        Me.gbFreq2.TabIndex = 4
        Me.gbFreq2.TabStop = False
        Me.gbFreq2.Text = "Frequency 2"
        '
        'apfreq2
        '
        Me.apfreq2.AutoSize = True
        Me.apfreq2.DigitGroup = True
        Me.apfreq2.DigitsFrac = 3
        Me.apfreq2.DigitsInt = 11
        Me.apfreq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.apfreq2.Location = New System.Drawing.Point(6, 21)
        Me.apfreq2.MaxVal = 360.0R
        Me.apfreq2.MinStep = 0R
        Me.apfreq2.MinVal = 0R
        Me.apfreq2.Name = "apfreq2"
        Me.apfreq2.ShowUnit = True
        Me.apfreq2.Size = New System.Drawing.Size(448, 82)
        Me.apfreq2.TabIndex = 2
        Me.apfreq2.UnitLabel = "Hz"
        '
        'gbFreq1b
        '
        Me.gbFreq1b.Controls.Add(Me.apfreq1b)
        Me.gbFreq1b.Location = New System.Drawing.Point(0, 0)
        Me.gbFreq1b.Name = "gbFreq1b"
        Me.gbFreq1b.Size = New System.Drawing.Size(464, 111)
        Me.gbFreq1b.TabIndex = 3
        Me.gbFreq1b.TabStop = False
        Me.gbFreq1b.Text = "Frequency 1"
        '
        'apfreq1b
        '
        Me.apfreq1b.AutoSize = True
        Me.apfreq1b.DigitGroup = True
        Me.apfreq1b.DigitsFrac = 3
        Me.apfreq1b.DigitsInt = 11
        Me.apfreq1b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.apfreq1b.Location = New System.Drawing.Point(6, 21)
        Me.apfreq1b.MaxVal = 360.0R
        Me.apfreq1b.MinStep = 0R
        Me.apfreq1b.MinVal = 0R
        Me.apfreq1b.Name = "apfreq1b"
        Me.apfreq1b.ShowUnit = True
        Me.apfreq1b.Size = New System.Drawing.Size(448, 82)
        Me.apfreq1b.TabIndex = 2
        Me.apfreq1b.UnitLabel = "Hz"
        '
        'tbsweep
        '
        Me.tbsweep.BackColor = System.Drawing.Color.Transparent
        Me.tbsweep.Controls.Add(Me.tbc2)
        Me.tbsweep.Location = New System.Drawing.Point(4, 25)
        Me.tbsweep.Name = "tbsweep"
        Me.tbsweep.Padding = New System.Windows.Forms.Padding(3)
        Me.tbsweep.Size = New System.Drawing.Size(667, 340)
        Me.tbsweep.TabIndex = 1
        Me.tbsweep.Text = "SWEEP"
        Me.tbsweep.UseVisualStyleBackColor = True
        '
        'tbc2
        '
        Me.tbc2.Controls.Add(Me.tbfsweep)
        Me.tbc2.Controls.Add(Me.tbpsweep)
        Me.tbc2.Controls.Add(Me.tblsweep)
        Me.tbc2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbc2.Location = New System.Drawing.Point(3, 3)
        Me.tbc2.Name = "tbc2"
        Me.tbc2.SelectedIndex = 0
        Me.tbc2.Size = New System.Drawing.Size(661, 334)
        Me.tbc2.TabIndex = 79
        '
        'tbfsweep
        '
        Me.tbfsweep.Controls.Add(Me.apfstopfreq)
        Me.tbfsweep.Controls.Add(Me.apfstartfreq)
        Me.tbfsweep.Controls.Add(Me.gbAlcSweFreq)
        Me.tbfsweep.Controls.Add(Me.btnRFOnOff1)
        Me.tbfsweep.Controls.Add(Me.cbSweDelAuto_tbFreq)
        Me.tbfsweep.Controls.Add(Me.Label5)
        Me.tbfsweep.Controls.Add(Me.Label6)
        Me.tbfsweep.Controls.Add(Me.FrSwOffT)
        Me.tbfsweep.Controls.Add(Me.lblstime_unit)
        Me.tbfsweep.Controls.Add(Me.lblsstep_unit)
        Me.tbfsweep.Controls.Add(Me.btnsweep)
        Me.tbfsweep.Controls.Add(Me.lblstepfsweep)
        Me.tbfsweep.Controls.Add(Me.lbltimesweep)
        Me.tbfsweep.Controls.Add(Me.lblstopfsweep)
        Me.tbfsweep.Controls.Add(Me.FrSwDwTi)
        Me.tbfsweep.Controls.Add(Me.FrSwPo)
        Me.tbfsweep.Controls.Add(Me.gbrepetitionmode)
        Me.tbfsweep.Controls.Add(Me.lblstartfsweep)
        Me.tbfsweep.Controls.Add(Me.gbsweepmode)
        Me.tbfsweep.Location = New System.Drawing.Point(4, 25)
        Me.tbfsweep.Name = "tbfsweep"
        Me.tbfsweep.Padding = New System.Windows.Forms.Padding(3)
        Me.tbfsweep.Size = New System.Drawing.Size(653, 305)
        Me.tbfsweep.TabIndex = 0
        Me.tbfsweep.Text = "FREQ. SWEEP"
        Me.tbfsweep.UseVisualStyleBackColor = True
        '
        'apfstopfreq
        '
        Me.apfstopfreq.DigitGroup = True
        Me.apfstopfreq.DigitsInt = 11
        Me.apfstopfreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apfstopfreq.Location = New System.Drawing.Point(6, 121)
        Me.apfstopfreq.MaxVal = 20000000000.0R
        Me.apfstopfreq.MinStep = 0R
        Me.apfstopfreq.MinVal = 1000R
        Me.apfstopfreq.Name = "apfstopfreq"
        Me.apfstopfreq.ShowUnit = True
        Me.apfstopfreq.Size = New System.Drawing.Size(340, 82)
        Me.apfstopfreq.TabIndex = 115
        Me.apfstopfreq.UnitLabel = "Hz"
        '
        'apfstartfreq
        '
        Me.apfstartfreq.DigitGroup = True
        Me.apfstartfreq.DigitsInt = 11
        Me.apfstartfreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apfstartfreq.Location = New System.Drawing.Point(6, 19)
        Me.apfstartfreq.MaxVal = 20000000000.0R
        Me.apfstartfreq.MinStep = 0R
        Me.apfstartfreq.MinVal = 1000R
        Me.apfstartfreq.Name = "apfstartfreq"
        Me.apfstartfreq.ShowUnit = True
        Me.apfstartfreq.Size = New System.Drawing.Size(340, 82)
        Me.apfstartfreq.TabIndex = 114
        Me.apfstartfreq.UnitLabel = "Hz"
        '
        'gbAlcSweFreq
        '
        Me.gbAlcSweFreq.Controls.Add(Me.rbAlcOff_SweFreq)
        Me.gbAlcSweFreq.Controls.Add(Me.rbAlcHold_SweFreq)
        Me.gbAlcSweFreq.Controls.Add(Me.rbAlcOn_SweFreq)
        Me.gbAlcSweFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gbAlcSweFreq.Location = New System.Drawing.Point(542, 121)
        Me.gbAlcSweFreq.Name = "gbAlcSweFreq"
        Me.gbAlcSweFreq.Size = New System.Drawing.Size(73, 86)
        Me.gbAlcSweFreq.TabIndex = 113
        Me.gbAlcSweFreq.TabStop = False
        Me.gbAlcSweFreq.Text = "ALC Mode"
        '
        'rbAlcOff_SweFreq
        '
        Me.rbAlcOff_SweFreq.AutoSize = True
        Me.rbAlcOff_SweFreq.Location = New System.Drawing.Point(6, 65)
        Me.rbAlcOff_SweFreq.Name = "rbAlcOff_SweFreq"
        Me.rbAlcOff_SweFreq.Size = New System.Drawing.Size(39, 17)
        Me.rbAlcOff_SweFreq.TabIndex = 2
        Me.rbAlcOff_SweFreq.Text = "Off"
        Me.rbAlcOff_SweFreq.UseVisualStyleBackColor = True
        '
        'rbAlcHold_SweFreq
        '
        Me.rbAlcHold_SweFreq.AutoSize = True
        Me.rbAlcHold_SweFreq.Checked = True
        Me.rbAlcHold_SweFreq.Location = New System.Drawing.Point(6, 42)
        Me.rbAlcHold_SweFreq.Name = "rbAlcHold_SweFreq"
        Me.rbAlcHold_SweFreq.Size = New System.Drawing.Size(47, 17)
        Me.rbAlcHold_SweFreq.TabIndex = 1
        Me.rbAlcHold_SweFreq.TabStop = True
        Me.rbAlcHold_SweFreq.Text = "Hold"
        Me.rbAlcHold_SweFreq.UseVisualStyleBackColor = True
        '
        'rbAlcOn_SweFreq
        '
        Me.rbAlcOn_SweFreq.AutoSize = True
        Me.rbAlcOn_SweFreq.Location = New System.Drawing.Point(6, 19)
        Me.rbAlcOn_SweFreq.Name = "rbAlcOn_SweFreq"
        Me.rbAlcOn_SweFreq.Size = New System.Drawing.Size(39, 17)
        Me.rbAlcOn_SweFreq.TabIndex = 0
        Me.rbAlcOn_SweFreq.Text = "On"
        Me.rbAlcOn_SweFreq.UseVisualStyleBackColor = True
        '
        'btnRFOnOff1
        '
        Me.btnRFOnOff1.BackColor = System.Drawing.Color.LawnGreen
        Me.btnRFOnOff1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRFOnOff1.Location = New System.Drawing.Point(491, 237)
        Me.btnRFOnOff1.Name = "btnRFOnOff1"
        Me.btnRFOnOff1.Size = New System.Drawing.Size(134, 62)
        Me.btnRFOnOff1.TabIndex = 83
        Me.btnRFOnOff1.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnRFOnOff1, "Turns RF ON/OFF.")
        Me.btnRFOnOff1.UseVisualStyleBackColor = False
        '
        'cbSweDelAuto_tbFreq
        '
        Me.cbSweDelAuto_tbFreq.AutoSize = True
        Me.cbSweDelAuto_tbFreq.Checked = True
        Me.cbSweDelAuto_tbFreq.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSweDelAuto_tbFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbSweDelAuto_tbFreq.Location = New System.Drawing.Point(491, 189)
        Me.cbSweDelAuto_tbFreq.Name = "cbSweDelAuto_tbFreq"
        Me.cbSweDelAuto_tbFreq.Size = New System.Drawing.Size(48, 17)
        Me.cbSweDelAuto_tbFreq.TabIndex = 82
        Me.cbSweDelAuto_tbFreq.Text = "Auto"
        Me.cbSweDelAuto_tbFreq.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(465, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 81
        Me.Label5.Text = "ms"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(363, 190)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 80
        Me.Label6.Text = "Off Time"
        '
        'FrSwOffT
        '
        Me.FrSwOffT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FrSwOffT.Location = New System.Drawing.Point(416, 187)
        Me.FrSwOffT.Name = "FrSwOffT"
        Me.FrSwOffT.ReadOnly = True
        Me.FrSwOffT.Size = New System.Drawing.Size(43, 20)
        Me.FrSwOffT.TabIndex = 79
        Me.FrSwOffT.Text = "0"
        '
        'lblstime_unit
        '
        Me.lblstime_unit.AutoSize = True
        Me.lblstime_unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblstime_unit.Location = New System.Drawing.Point(465, 164)
        Me.lblstime_unit.Name = "lblstime_unit"
        Me.lblstime_unit.Size = New System.Drawing.Size(20, 13)
        Me.lblstime_unit.TabIndex = 76
        Me.lblstime_unit.Text = "ms"
        '
        'lblsstep_unit
        '
        Me.lblsstep_unit.AutoSize = True
        Me.lblsstep_unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblsstep_unit.Location = New System.Drawing.Point(465, 138)
        Me.lblsstep_unit.Name = "lblsstep_unit"
        Me.lblsstep_unit.Size = New System.Drawing.Size(54, 13)
        Me.lblsstep_unit.TabIndex = 75
        Me.lblsstep_unit.Text = "over span"
        '
        'btnsweep
        '
        Me.btnsweep.BackColor = System.Drawing.Color.OrangeRed
        Me.btnsweep.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsweep.Location = New System.Drawing.Point(6, 234)
        Me.btnsweep.Name = "btnsweep"
        Me.btnsweep.Size = New System.Drawing.Size(128, 65)
        Me.btnsweep.TabIndex = 7
        Me.btnsweep.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.btnsweep, "Start/Stop Frequency Sweep.")
        Me.btnsweep.UseVisualStyleBackColor = False
        '
        'lblstepfsweep
        '
        Me.lblstepfsweep.AutoSize = True
        Me.lblstepfsweep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstepfsweep.Location = New System.Drawing.Point(374, 138)
        Me.lblstepfsweep.Name = "lblstepfsweep"
        Me.lblstepfsweep.Size = New System.Drawing.Size(36, 13)
        Me.lblstepfsweep.TabIndex = 29
        Me.lblstepfsweep.Text = "Points"
        '
        'lbltimesweep
        '
        Me.lbltimesweep.AutoSize = True
        Me.lbltimesweep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lbltimesweep.Location = New System.Drawing.Point(351, 164)
        Me.lbltimesweep.Name = "lbltimesweep"
        Me.lbltimesweep.Size = New System.Drawing.Size(59, 13)
        Me.lbltimesweep.TabIndex = 72
        Me.lbltimesweep.Text = "Dwell Time"
        '
        'lblstopfsweep
        '
        Me.lblstopfsweep.AutoSize = True
        Me.lblstopfsweep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstopfsweep.Location = New System.Drawing.Point(6, 102)
        Me.lblstopfsweep.Name = "lblstopfsweep"
        Me.lblstopfsweep.Size = New System.Drawing.Size(82, 13)
        Me.lblstopfsweep.TabIndex = 30
        Me.lblstopfsweep.Text = "Stop Frequency"
        '
        'FrSwDwTi
        '
        Me.FrSwDwTi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FrSwDwTi.Location = New System.Drawing.Point(416, 161)
        Me.FrSwDwTi.Name = "FrSwDwTi"
        Me.FrSwDwTi.Size = New System.Drawing.Size(43, 20)
        Me.FrSwDwTi.TabIndex = 4
        Me.FrSwDwTi.Text = "1"
        '
        'FrSwPo
        '
        Me.FrSwPo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FrSwPo.Location = New System.Drawing.Point(416, 135)
        Me.FrSwPo.Name = "FrSwPo"
        Me.FrSwPo.Size = New System.Drawing.Size(43, 20)
        Me.FrSwPo.TabIndex = 3
        Me.FrSwPo.Text = "10"
        '
        'gbrepetitionmode
        '
        Me.gbrepetitionmode.Controls.Add(Me.FrSwInf)
        Me.gbrepetitionmode.Controls.Add(Me.FrSwRep)
        Me.gbrepetitionmode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gbrepetitionmode.Location = New System.Drawing.Point(352, 63)
        Me.gbrepetitionmode.Name = "gbrepetitionmode"
        Me.gbrepetitionmode.Size = New System.Drawing.Size(263, 44)
        Me.gbrepetitionmode.TabIndex = 6
        Me.gbrepetitionmode.TabStop = False
        Me.gbrepetitionmode.Text = "Repetitions"
        '
        'FrSwInf
        '
        Me.FrSwInf.AutoSize = True
        Me.FrSwInf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FrSwInf.Location = New System.Drawing.Point(59, 20)
        Me.FrSwInf.Name = "FrSwInf"
        Me.FrSwInf.Size = New System.Drawing.Size(57, 17)
        Me.FrSwInf.TabIndex = 104
        Me.FrSwInf.Text = "Infinite"
        Me.FrSwInf.UseVisualStyleBackColor = True
        '
        'FrSwRep
        '
        Me.FrSwRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrSwRep.Location = New System.Drawing.Point(7, 18)
        Me.FrSwRep.Name = "FrSwRep"
        Me.FrSwRep.Size = New System.Drawing.Size(46, 20)
        Me.FrSwRep.TabIndex = 103
        Me.FrSwRep.Text = "1"
        '
        'lblstartfsweep
        '
        Me.lblstartfsweep.AutoSize = True
        Me.lblstartfsweep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstartfsweep.Location = New System.Drawing.Point(6, 3)
        Me.lblstartfsweep.Name = "lblstartfsweep"
        Me.lblstartfsweep.Size = New System.Drawing.Size(82, 13)
        Me.lblstartfsweep.TabIndex = 64
        Me.lblstartfsweep.Text = "Start Frequency"
        '
        'gbsweepmode
        '
        Me.gbsweepmode.Controls.Add(Me.FrSwRand)
        Me.gbsweepmode.Controls.Add(Me.rblog)
        Me.gbsweepmode.Controls.Add(Me.rblinear)
        Me.gbsweepmode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gbsweepmode.Location = New System.Drawing.Point(352, 19)
        Me.gbsweepmode.Name = "gbsweepmode"
        Me.gbsweepmode.Size = New System.Drawing.Size(263, 38)
        Me.gbsweepmode.TabIndex = 5
        Me.gbsweepmode.TabStop = False
        Me.gbsweepmode.Text = "Sweep Mode"
        '
        'FrSwRand
        '
        Me.FrSwRand.AutoSize = True
        Me.FrSwRand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FrSwRand.Location = New System.Drawing.Point(165, 13)
        Me.FrSwRand.Name = "FrSwRand"
        Me.FrSwRand.Size = New System.Drawing.Size(66, 17)
        Me.FrSwRand.TabIndex = 105
        Me.FrSwRand.Text = "Random"
        Me.FrSwRand.UseVisualStyleBackColor = True
        '
        'rblog
        '
        Me.rblog.AutoSize = True
        Me.rblog.Location = New System.Drawing.Point(67, 13)
        Me.rblog.Name = "rblog"
        Me.rblog.Size = New System.Drawing.Size(43, 17)
        Me.rblog.TabIndex = 10
        Me.rblog.TabStop = True
        Me.rblog.Text = "Log"
        Me.rblog.UseVisualStyleBackColor = True
        '
        'rblinear
        '
        Me.rblinear.AutoSize = True
        Me.rblinear.Checked = True
        Me.rblinear.Location = New System.Drawing.Point(7, 13)
        Me.rblinear.Name = "rblinear"
        Me.rblinear.Size = New System.Drawing.Size(54, 17)
        Me.rblinear.TabIndex = 9
        Me.rblinear.TabStop = True
        Me.rblinear.Text = "Linear"
        Me.rblinear.UseVisualStyleBackColor = True
        '
        'tbpsweep
        '
        Me.tbpsweep.Controls.Add(Me.apPowStop)
        Me.tbpsweep.Controls.Add(Me.apPowStar)
        Me.tbpsweep.Controls.Add(Me.gbAlcSwePow)
        Me.tbpsweep.Controls.Add(Me.btnRFOnOff2)
        Me.tbpsweep.Controls.Add(Me.cbSweDelAuto_tbPow)
        Me.tbpsweep.Controls.Add(Me.Label7)
        Me.tbpsweep.Controls.Add(Me.Label8)
        Me.tbpsweep.Controls.Add(Me.PwSwOfTi)
        Me.tbpsweep.Controls.Add(Me.lblpt_unit)
        Me.tbpsweep.Controls.Add(Me.btnpsweep)
        Me.tbpsweep.Controls.Add(Me.lblpstep)
        Me.tbpsweep.Controls.Add(Me.lblpt)
        Me.tbpsweep.Controls.Add(Me.PwSwDwTi)
        Me.tbpsweep.Controls.Add(Me.lblpstop)
        Me.tbpsweep.Controls.Add(Me.gbprepetitionmode)
        Me.tbpsweep.Controls.Add(Me.PwSwPo)
        Me.tbpsweep.Controls.Add(Me.gbpsweepmode)
        Me.tbpsweep.Controls.Add(Me.lblpstart)
        Me.tbpsweep.Location = New System.Drawing.Point(4, 25)
        Me.tbpsweep.Name = "tbpsweep"
        Me.tbpsweep.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpsweep.Size = New System.Drawing.Size(653, 305)
        Me.tbpsweep.TabIndex = 1
        Me.tbpsweep.Text = "POWER SWEEP"
        Me.tbpsweep.UseVisualStyleBackColor = True
        '
        'apPowStop
        '
        Me.apPowStop.DigitsFrac = 1
        Me.apPowStop.DigitsInt = 3
        Me.apPowStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apPowStop.Location = New System.Drawing.Point(9, 122)
    End Sub
End Class
