Partial Class ElbeNo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElbeNo))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.txtRecv1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.status_text = New System.Windows.Forms.ToolStripStatusLabel()
        Me.conn_text = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.toolstripcont = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.NetworkSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ADReadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DDSWriteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateFirmwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreFactorySettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandardToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTipHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoconnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CalibrationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadCalibrationDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestartRabbitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PowerONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ADReadToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DDSWriteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbltitle = New System.Windows.Forms.Label()
        Me.opf1 = New System.Windows.Forms.OpenFileDialog()
        Me.sfd1 = New System.Windows.Forms.SaveFileDialog()
        Me.networktool = New System.Windows.Forms.ToolStrip()
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox()
        Me.toolfind = New System.Windows.Forms.ToolStripButton()
        Me.toolconnect2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.tabs = New System.Windows.Forms.TabControl()
        Me.tbctrl = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.btnDeviceCustomName = New System.Windows.Forms.Button()
        Me.panelStatusRunning = New System.Windows.Forms.Panel()
        Me.lblDeviceControl = New System.Windows.Forms.Label()
        Me.lblStatusControl = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.labelMemory = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.labelConnections = New System.Windows.Forms.Label()
        Me.btnnetconf = New System.Windows.Forms.Button()
        Me.GPIBConf = New System.Windows.Forms.Button()
        Me.gblancon = New System.Windows.Forms.GroupBox()
        Me.scanGPIBbox = New System.Windows.Forms.CheckBox()
        Me.tbIPAddr = New System.Windows.Forms.TextBox()
        Me.lblIgnoreDeviceConfig = New System.Windows.Forms.Label()
        Me.cbIgnoreDeviceConfig = New System.Windows.Forms.CheckBox()
        Me.btnConnectTo = New System.Windows.Forms.Button()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnfind = New System.Windows.Forms.Button()
        Me.tbCW = New System.Windows.Forms.TabPage()
        Me.btnModAll = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Apphase1 = New apcontrol.apc_small()
        Me.btnrfonoff = New System.Windows.Forms.Button()
        Me.gbfrequency = New System.Windows.Forms.GroupBox()
        Me.Apfreq1 = New apcontrol.apc_freq()
        Me.gbpower = New System.Windows.Forms.GroupBox()
        Me.cbLoNoise = New System.Windows.Forms.CheckBox()
        Me.Appwr1 = New apcontrol.apc_small()
        Me.lblQuesPow = New System.Windows.Forms.Label()
        Me.tbCW2 = New System.Windows.Forms.TabPage()
        Me.cbFreqLock = New System.Windows.Forms.CheckBox()
        Me.cbPhaseLock = New System.Windows.Forms.CheckBox()
        Me.btnModAllb = New System.Windows.Forms.Button()
        Me.btnrfonoffb = New System.Windows.Forms.Button()
        Me.btnPhaseSync = New System.Windows.Forms.Button()
        Me.btnFreqSync = New System.Windows.Forms.Button()
        Me.gbPhase2 = New System.Windows.Forms.GroupBox()
        Me.Apphase2 = New apcontrol.apc_small()
        Me.dpPhase1b = New System.Windows.Forms.GroupBox()
        Me.Apphase1b = New apcontrol.apc_small()
        Me.gbFreq2 = New System.Windows.Forms.GroupBox()
        Me.apfreq2 = New apcontrol.apc_small()
        Me.gbFreq1b = New System.Windows.Forms.GroupBox()
        Me.apfreq1b = New apcontrol.apc_small()
        Me.tbsweep = New System.Windows.Forms.TabPage()
        Me.tbc2 = New System.Windows.Forms.TabControl()
        Me.tbfsweep = New System.Windows.Forms.TabPage()
        Me.apfstopfreq = New apcontrol.apc_small()
        Me.apfstartfreq = New apcontrol.apc_small()
        Me.gbAlcSweFreq = New System.Windows.Forms.GroupBox()
        Me.rbAlcOff_SweFreq = New System.Windows.Forms.RadioButton()
        Me.rbAlcHold_SweFreq = New System.Windows.Forms.RadioButton()
        Me.rbAlcOn_SweFreq = New System.Windows.Forms.RadioButton()
        Me.btnRFOnOff1 = New System.Windows.Forms.Button()
        Me.cbSweDelAuto_tbFreq = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FrSwOffT = New System.Windows.Forms.TextBox()
        Me.lblstime_unit = New System.Windows.Forms.Label()
        Me.lblsstep_unit = New System.Windows.Forms.Label()
        Me.btnsweep = New System.Windows.Forms.Button()
        Me.lblstepfsweep = New System.Windows.Forms.Label()
        Me.lbltimesweep = New System.Windows.Forms.Label()
        Me.lblstopfsweep = New System.Windows.Forms.Label()
        Me.FrSwDwTi = New System.Windows.Forms.TextBox()
        Me.FrSwPo = New System.Windows.Forms.TextBox()
        Me.gbrepetitionmode = New System.Windows.Forms.GroupBox()
        Me.FrSwInf = New System.Windows.Forms.CheckBox()
        Me.FrSwRep = New System.Windows.Forms.TextBox()
        Me.lblstartfsweep = New System.Windows.Forms.Label()
        Me.gbsweepmode = New System.Windows.Forms.GroupBox()
        Me.FrSwRand = New System.Windows.Forms.CheckBox()
        Me.rblog = New System.Windows.Forms.RadioButton()
        Me.rblinear = New System.Windows.Forms.RadioButton()
        Me.tbpsweep = New System.Windows.Forms.TabPage()
        Me.apPowStop = New apcontrol.apc_small()
        Me.apPowStar = New apcontrol.apc_small()
        Me.gbAlcSwePow = New System.Windows.Forms.GroupBox()
        Me.rbAlcOff_SwePow = New System.Windows.Forms.RadioButton()
        Me.rbAlcHold_SwePow = New System.Windows.Forms.RadioButton()
        Me.rbAlcOn_SwePow = New System.Windows.Forms.RadioButton()
        Me.btnRFOnOff2 = New System.Windows.Forms.Button()
        Me.cbSweDelAuto_tbPow = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PwSwOfTi = New System.Windows.Forms.TextBox()
        Me.lblpt_unit = New System.Windows.Forms.Label()
        Me.btnpsweep = New System.Windows.Forms.Button()
        Me.lblpstep = New System.Windows.Forms.Label()
        Me.lblpt = New System.Windows.Forms.Label()
        Me.PwSwDwTi = New System.Windows.Forms.TextBox()
        Me.lblpstop = New System.Windows.Forms.Label()
        Me.gbprepetitionmode = New System.Windows.Forms.GroupBox()
        Me.PwSwInf = New System.Windows.Forms.CheckBox()
        Me.PwSwRep = New System.Windows.Forms.TextBox()
        Me.PwSwPo = New System.Windows.Forms.TextBox()
        Me.gbpsweepmode = New System.Windows.Forms.GroupBox()
        Me.rbplinear = New System.Windows.Forms.RadioButton()
        Me.lblpstart = New System.Windows.Forms.Label()
        Me.tblsweep = New System.Windows.Forms.TabPage()
        Me.gbAlcSweList = New System.Windows.Forms.GroupBox()
        Me.rbAlcOff_SweList = New System.Windows.Forms.RadioButton()
        Me.rbAlcHold_SweList = New System.Windows.Forms.RadioButton()
        Me.rbAlcOn_SweList = New System.Windows.Forms.RadioButton()
        Me.btnListEditor = New System.Windows.Forms.Button()
        Me.btnRFOnOff3 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbLSweepRep = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cbPowModeList = New System.Windows.Forms.CheckBox()
        Me.cbFreqModeList = New System.Windows.Forms.CheckBox()
        Me.cbLSweepRepInf = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.rbLsweepRand = New System.Windows.Forms.RadioButton()
        Me.rbLsweepUp = New System.Windows.Forms.RadioButton()
        Me.rbLsweepDown = New System.Windows.Forms.RadioButton()
        Me.btnLsweepSend = New System.Windows.Forms.Button()
        Me.btnLsweep = New System.Windows.Forms.Button()
        Me.tbMod = New System.Windows.Forms.TabPage()
        Me.tabs_front = New System.Windows.Forms.TabControl()
        Me.tbPulm = New System.Windows.Forms.TabPage()
        Me.PulmTrainPanel = New System.Windows.Forms.Panel()
        Me.btnPulmEditor = New System.Windows.Forms.Button()
        Me.PulmEditorLbl = New System.Windows.Forms.Label()
        Me.PulmWidPanel = New System.Windows.Forms.Panel()
        Me.pulmWidSwitch = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Appulsewidth1 = New apcontrol.apc_small()
        Me.PulmPerPanel = New System.Windows.Forms.Panel()
        Me.pulmPerSwitch = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.appwPulmIntPer = New apcontrol.apc_small()
        Me.cbPulmPolExt = New System.Windows.Forms.CheckBox()
        Me.PulseSelectorBox = New System.Windows.Forms.GroupBox()
        Me.rbPSelectNonPer = New System.Windows.Forms.RadioButton()
        Me.rbPSelectNorm = New System.Windows.Forms.RadioButton()
        Me.btnRFOnOff4 = New System.Windows.Forms.Button()
        Me.gbextpulse = New System.Windows.Forms.GroupBox()
        Me.rbPulmInt = New System.Windows.Forms.RadioButton()
        Me.rbPulmExt = New System.Windows.Forms.RadioButton()
        Me.lblpulsewait = New System.Windows.Forms.Label()
        Me.btnmod = New System.Windows.Forms.Button()
        Me.AM = New System.Windows.Forms.TabPage()
        Me.amPanelSend = New System.Windows.Forms.Panel()
        Me.apAmDept = New apcontrol.apc_small()
        Me.lblAmDept = New System.Windows.Forms.Label()
        Me.lblAmSens = New System.Windows.Forms.Label()
        Me.apAmSens = New apcontrol.apc_small()
        Me.amPanelFreq = New System.Windows.Forms.Panel()
        Me.apAmIntFreq = New apcontrol.apc_small()
        Me.lblAmIntFreq = New System.Windows.Forms.Label()
        Me.btnAMStat = New System.Windows.Forms.Button()
        Me.btnRFOnOff8 = New System.Windows.Forms.Button()
        Me.amSourceBox = New System.Windows.Forms.GroupBox()
        Me.rbAmSourInt = New System.Windows.Forms.RadioButton()
        Me.rbAmSourExt = New System.Windows.Forms.RadioButton()
        Me.lblQuesModAm = New System.Windows.Forms.Label()
        Me.amShapeBox = New System.Windows.Forms.GroupBox()
        Me.rbAmIntShapSine = New System.Windows.Forms.RadioButton()
        Me.rbAmIntShapSqu = New System.Windows.Forms.RadioButton()
        Me.tbFmPm = New System.Windows.Forms.TabPage()
        Me.fmPanelFreq = New System.Windows.Forms.Panel()
        Me.apFmPmFreq = New apcontrol.apc_small()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.fmShapeBox = New System.Windows.Forms.GroupBox()
        Me.rbFmRampDownShape = New System.Windows.Forms.RadioButton()
        Me.rbFmFsShape = New System.Windows.Forms.RadioButton()
        Me.rbFmRampUpShape = New System.Windows.Forms.RadioButton()
        Me.rbFmTriangleShape = New System.Windows.Forms.RadioButton()
        Me.rbFmSineShape = New System.Windows.Forms.RadioButton()
        Me.fmPanelSens = New System.Windows.Forms.Panel()
        Me.apFmSensDev = New apcontrol.apc_small()
        Me.lblFmValue = New System.Windows.Forms.Label()
        Me.fmSourBox = New System.Windows.Forms.GroupBox()
        Me.rbFmpmSourInt = New System.Windows.Forms.RadioButton()
        Me.rbFmpmSourExt = New System.Windows.Forms.RadioButton()
        Me.btnRFOnOff5 = New System.Windows.Forms.Button()
        Me.btnFmStat = New System.Windows.Forms.Button()
        Me.gbFm = New System.Windows.Forms.GroupBox()
        Me.rbFmCoupAc = New System.Windows.Forms.RadioButton()
        Me.rbFmCoupDc = New System.Windows.Forms.RadioButton()
        Me.PM = New System.Windows.Forms.TabPage()
        Me.PmShapeBox = New System.Windows.Forms.GroupBox()
        Me.rbPmRdShape = New System.Windows.Forms.RadioButton()
        Me.rbPmSquShape = New System.Windows.Forms.RadioButton()
        Me.rbPmRuShape = New System.Windows.Forms.RadioButton()
        Me.rbPmTriShape = New System.Windows.Forms.RadioButton()
        Me.rbPmSineShape = New System.Windows.Forms.RadioButton()
        Me.pmSourceBox = New System.Windows.Forms.GroupBox()
        Me.rbPmInt = New System.Windows.Forms.RadioButton()
        Me.rbPmExt = New System.Windows.Forms.RadioButton()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.pmPanelSens = New System.Windows.Forms.Panel()
        Me.lblPmValue = New System.Windows.Forms.Label()
        Me.apPmSensDev = New apcontrol.apc_small()
        Me.pmPanelFreq = New System.Windows.Forms.Panel()
        Me.pmFreq = New apcontrol.apc_small()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.btnRFOnOff10 = New System.Windows.Forms.Button()
        Me.btnPmStat = New System.Windows.Forms.Button()
        Me.CHIRP = New System.Windows.Forms.TabPage()
        Me.chirPanelCount = New System.Windows.Forms.Panel()
        Me.chirpCountInf = New System.Windows.Forms.CheckBox()
        Me.chirpCount = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.chirpDirBOx = New System.Windows.Forms.GroupBox()
        Me.chirpBiDir = New System.Windows.Forms.CheckBox()
        Me.chirpDirUp = New System.Windows.Forms.RadioButton()
        Me.chirpDirDown = New System.Windows.Forms.RadioButton()
        Me.chirPanelFreq = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ChirpCenterFreq = New apcontrol.apc_small()
        Me.chirpPanelSpan = New System.Windows.Forms.Panel()
        Me.Span = New System.Windows.Forms.Label()
        Me.ChirpFreqSpan = New apcontrol.apc_small()
        Me.chirpPanelTime = New System.Windows.Forms.Panel()
        Me.chirTimeUnitSwitch = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ChirpSweTime = New apcontrol.apc_small()
        Me.btnRFOnOff9 = New System.Windows.Forms.Button()
        Me.btnChirpStart = New System.Windows.Forms.Button()
        Me.VOR = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Apc_VorBear = New apcontrol.apc_small()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Apc_VorAm1 = New apcontrol.apc_small()
        Me.Apc_VorAm0 = New apcontrol.apc_small()
        Me.Apc_VorFm = New apcontrol.apc_small()
        Me.btnRFOnOff6 = New System.Windows.Forms.Button()
        Me.btnVORstart = New System.Windows.Forms.Button()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.rbVorTest2 = New System.Windows.Forms.RadioButton()
        Me.rbVorTest1 = New System.Windows.Forms.RadioButton()
        Me.rbVorWest = New System.Windows.Forms.RadioButton()
        Me.rbVorEast = New System.Windows.Forms.RadioButton()
        Me.rbVorSouth = New System.Windows.Forms.RadioButton()
        Me.rbVorMan = New System.Windows.Forms.RadioButton()
        Me.rbVorNorth = New System.Windows.Forms.RadioButton()
        Me.ILS = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Apc_IlsAm0 = New apcontrol.apc_small()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Apc_IlsAm1 = New apcontrol.apc_small()
        Me.btnRFOnOff7 = New System.Windows.Forms.Button()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.rbIlsGs = New System.Windows.Forms.RadioButton()
        Me.rbIlsLoc = New System.Windows.Forms.RadioButton()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.rbLocFlag = New System.Windows.Forms.RadioButton()
        Me.rbLocRight = New System.Windows.Forms.RadioButton()
        Me.rbLocLeft = New System.Windows.Forms.RadioButton()
        Me.rbLocMan = New System.Windows.Forms.RadioButton()
        Me.rbLocCenterline = New System.Windows.Forms.RadioButton()
        Me.ILSstart = New System.Windows.Forms.Button()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.rbGsFlag = New System.Windows.Forms.RadioButton()
        Me.rbGsDown = New System.Windows.Forms.RadioButton()
        Me.rbGsUp = New System.Windows.Forms.RadioButton()
        Me.rbGsMan = New System.Windows.Forms.RadioButton()
        Me.rbGsAngle = New System.Windows.Forms.RadioButton()
        Me.tbreference = New System.Windows.Forms.TabPage()
        Me.gpRefOutp2 = New System.Windows.Forms.GroupBox()
        Me.rbRefOutp1002 = New System.Windows.Forms.RadioButton()
        Me.rbRefOutp102 = New System.Windows.Forms.RadioButton()
        Me.rbRefOutpDis2 = New System.Windows.Forms.RadioButton()
        Me.gpRefSel2 = New System.Windows.Forms.GroupBox()
        Me.rbRefSlave2 = New System.Windows.Forms.RadioButton()
        Me.rbRefExt2 = New System.Windows.Forms.RadioButton()
        Me.rbRefInt2 = New System.Windows.Forms.RadioButton()
        Me.panelRef2 = New System.Windows.Forms.Panel()
        Me.extRefLabel2 = New System.Windows.Forms.Label()
        Me.apfref2 = New apcontrol.apc_small()
        Me.lbllock2 = New System.Windows.Forms.Label()
        Me.pblock2 = New System.Windows.Forms.PictureBox()
        Me.panelRef = New System.Windows.Forms.Panel()
        Me.extRefLabel = New System.Windows.Forms.Label()
        Me.apfref = New apcontrol.apc_small()
        Me.lbllock = New System.Windows.Forms.Label()
        Me.pblock = New System.Windows.Forms.PictureBox()
        Me.gpRefOutp = New System.Windows.Forms.GroupBox()
        Me.rbRefOutp100 = New System.Windows.Forms.RadioButton()
        Me.rbRefOutp10 = New System.Windows.Forms.RadioButton()
        Me.rbRefOutpDis = New System.Windows.Forms.RadioButton()
        Me.gpRefSel = New System.Windows.Forms.GroupBox()
        Me.rbRefSlave = New System.Windows.Forms.RadioButton()
        Me.rbRefExt = New System.Windows.Forms.RadioButton()
        Me.rbRefInt = New System.Windows.Forms.RadioButton()
        Me.tbTrigger = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.rbTrigOutPoin = New System.Windows.Forms.RadioButton()
        Me.rbTrigOutGate = New System.Windows.Forms.RadioButton()
        Me.rbTrigOutNorm = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rbTrigTypeGate = New System.Windows.Forms.RadioButton()
        Me.btnTrigApply = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbTrigDel = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbTrigTypePoin = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbTrigTypeNorm = New System.Windows.Forms.RadioButton()
        Me.tbTrigECO = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnTrig = New System.Windows.Forms.Button()
        Me.rbTrigSourBus = New System.Windows.Forms.RadioButton()
        Me.rbTrigSourImm = New System.Windows.Forms.RadioButton()
        Me.rbTrigSourExt1 = New System.Windows.Forms.RadioButton()
        Me.rbTrigSourExt2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rbTrigSlopNp = New System.Windows.Forms.RadioButton()
        Me.rbTrigSlopPn = New System.Windows.Forms.RadioButton()
        Me.rbTrigSlopNeg = New System.Windows.Forms.RadioButton()
        Me.rbTrigSlopPos = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnInitImm = New System.Windows.Forms.Button()
        Me.rbTrigContOn = New System.Windows.Forms.RadioButton()
        Me.rbTrigContOff = New System.Windows.Forms.RadioButton()
        Me.tbLFO = New System.Windows.Forms.TabPage()
        Me.gbLfoSour = New System.Windows.Forms.GroupBox()
        Me.btnLfoStat = New System.Windows.Forms.Button()
        Me.rbLfoSourLfg = New System.Windows.Forms.RadioButton()
        Me.rbLfoSourTrig = New System.Windows.Forms.RadioButton()
        Me.rbLfoSourPulm = New System.Windows.Forms.RadioButton()
        Me.gbLfoLfg = New System.Windows.Forms.GroupBox()
        Me.apLfoAmpl = New apcontrol.apc_small()
        Me.apLfoFreq = New apcontrol.apc_small()
        Me.rbLfoShapSqu = New System.Windows.Forms.RadioButton()
        Me.rbLfoShapTri = New System.Windows.Forms.RadioButton()
        Me.rbLfoShapSine = New System.Windows.Forms.RadioButton()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabPageDebug = New System.Windows.Forms.TabPage()
        Me.tCalibrateAndDebug = New System.Windows.Forms.TabControl()
        Me.tbXCalibrate = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.btnCalUpload = New System.Windows.Forms.Button()
        Me.btnAttCalUpload = New System.Windows.Forms.Button()
        Me.btnSynthlutUpload = New System.Windows.Forms.Button()
        Me.tbXDebug = New System.Windows.Forms.TabPage()
        Me.lblTaxVal = New System.Windows.Forms.Label()
        Me.lblctmp = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.tbSerialNo_c = New System.Windows.Forms.TextBox()
        Me.tbSerialNo_b = New System.Windows.Forms.TextBox()
        Me.tbSerialNo_a = New System.Windows.Forms.TextBox()
        Me.btnDbgSendSerialno = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnSynthlutDownload = New System.Windows.Forms.Button()
        Me.btnCalDownload = New System.Windows.Forms.Button()
        Me.cbPollSystErr = New System.Windows.Forms.CheckBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cbEattLineD = New System.Windows.Forms.CheckBox()
        Me.cbEattLineC = New System.Windows.Forms.CheckBox()
        Me.cbEattLineB = New System.Windows.Forms.CheckBox()
        Me.cbEattLineA = New System.Windows.Forms.CheckBox()
        Me.cbEattImm = New System.Windows.Forms.CheckBox()
        Me.cbEattD = New System.Windows.Forms.CheckBox()
        Me.btnEattApply = New System.Windows.Forms.Button()
        Me.cbEattC = New System.Windows.Forms.CheckBox()
        Me.cbEattB = New System.Windows.Forms.CheckBox()
        Me.cbEattA = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.btnPowAlcDebug = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.tbPEVersion = New System.Windows.Forms.TextBox()
        Me.cb20g = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbModelFmPm = New System.Windows.Forms.CheckBox()
        Me.cbModel6G = New System.Windows.Forms.CheckBox()
        Me.cbModelPE = New System.Windows.Forms.CheckBox()
        Me.cbModelAuto = New System.Windows.Forms.CheckBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tbFileTransferFile = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbFileTransferCommand = New System.Windows.Forms.TextBox()
        Me.btnSendFile = New System.Windows.Forms.Button()
        Me.btnReceiveFile = New System.Windows.Forms.Button()
        Me.lblADCVal = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.pbADCVal = New System.Windows.Forms.ProgressBar()
        Me.btnFWPackage = New System.Windows.Forms.Button()
        Me.btnRcmFwUpload = New System.Windows.Forms.Button()
        Me.btnAvrFwUpload = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.btnDebugSendCmd = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.btnPolldis = New System.Windows.Forms.Button()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.tbXDebug2 = New System.Windows.Forms.TabPage()
        Me.brnResumePolling = New System.Windows.Forms.Button()
        Me.gbDIO = New System.Windows.Forms.GroupBox()
        Me.tbAnswer = New System.Windows.Forms.TextBox()
        Me.btnQuery = New System.Windows.Forms.Button()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.tbCommand = New System.Windows.Forms.TextBox()
        Me.lblCommand = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblBatteryVoltage = New System.Windows.Forms.Label()
        Me.pbBattery = New System.Windows.Forms.ProgressBar()
        Me.pbaplogo = New System.Windows.Forms.PictureBox()
        Me.Standard = New System.Windows.Forms.ToolStrip()
        Me.Toolexit = New System.Windows.Forms.ToolStripButton()
        Me.toolconnect = New System.Windows.Forms.ToolStripButton()
        Me.toolsave = New System.Windows.Forms.ToolStripButton()
        Me.toolnetconf = New System.Windows.Forms.ToolStripButton()
        Me.resettool = New System.Windows.Forms.ToolStripButton()
        Me.restarttool = New System.Windows.Forms.ToolStripButton()
        Me.AutoUpdateButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnreset = New System.Windows.Forms.Button()
        Me.btnrestart = New System.Windows.Forms.Button()
        Me.btnadread = New System.Windows.Forms.Button()
        Me.btnddswrite = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.sfdconfig = New System.Windows.Forms.SaveFileDialog()
        Me.opfconfig = New System.Windows.Forms.OpenFileDialog()
        Me.opftable = New System.Windows.Forms.OpenFileDialog()
        Me.opffirmware = New System.Windows.Forms.OpenFileDialog()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.txtserialsend = New System.Windows.Forms.TextBox()
        Me.lblserialsend = New System.Windows.Forms.Label()
        Me.btnserialsend = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.DirectoryEntry1 = New System.DirectoryServices.DirectoryEntry()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider2 = New System.Windows.Forms.HelpProvider()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cbModelLFO = New System.Windows.Forms.CheckBox()
        Me.cbModelALC = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tbFWSerialNo = New System.Windows.Forms.TextBox()
        Me.btnFWGetFile = New System.Windows.Forms.Button()
        Me.tbFWPath = New System.Windows.Forms.TextBox()
        Me.btnSerialNo = New System.Windows.Forms.Button()
        Me.debugAPSINComm = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.btnAVRCmd = New System.Windows.Forms.Button()
        Me.btnDebugSend = New System.Windows.Forms.Button()
        Me.tbAVRCmd = New System.Windows.Forms.TextBox()
        Me.btnDisablePolling = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbSCPICmd = New System.Windows.Forms.TextBox()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.txtRecv = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.toolstripcont.SuspendLayout()
        Me.networktool.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.tabs.SuspendLayout()
        Me.tbctrl.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.panelStatusRunning.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gblancon.SuspendLayout()
        Me.tbCW.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbfrequency.SuspendLayout()
        Me.gbpower.SuspendLayout()
        Me.tbCW2.SuspendLayout()
        Me.gbPhase2.SuspendLayout()
        Me.dpPhase1b.SuspendLayout()
        Me.gbFreq2.SuspendLayout()
        Me.gbFreq1b.SuspendLayout()
        Me.tbsweep.SuspendLayout()
        Me.tbc2.SuspendLayout()
        Me.tbfsweep.SuspendLayout()
        Me.gbAlcSweFreq.SuspendLayout()
        Me.gbrepetitionmode.SuspendLayout()
        Me.gbsweepmode.SuspendLayout()
        Me.tbpsweep.SuspendLayout()
        Me.gbAlcSwePow.SuspendLayout()
        Me.gbprepetitionmode.SuspendLayout()
        Me.gbpsweepmode.SuspendLayout()
        Me.tblsweep.SuspendLayout()
        Me.gbAlcSweList.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tbMod.SuspendLayout()
        Me.tabs_front.SuspendLayout()
        Me.tbPulm.SuspendLayout()
        Me.PulmTrainPanel.SuspendLayout()
        Me.PulmWidPanel.SuspendLayout()
        Me.PulmPerPanel.SuspendLayout()
        Me.PulseSelectorBox.SuspendLayout()
        Me.gbextpulse.SuspendLayout()
        Me.AM.SuspendLayout()
        Me.amPanelSend.SuspendLayout()
        Me.amPanelFreq.SuspendLayout()
        Me.amSourceBox.SuspendLayout()
        Me.amShapeBox.SuspendLayout()
        Me.tbFmPm.SuspendLayout()
        Me.fmPanelFreq.SuspendLayout()
        Me.fmShapeBox.SuspendLayout()
        Me.fmPanelSens.SuspendLayout()
        Me.fmSourBox.SuspendLayout()
        Me.gbFm.SuspendLayout()
        Me.PM.SuspendLayout()
        Me.PmShapeBox.SuspendLayout()
        Me.pmSourceBox.SuspendLayout()
        Me.pmPanelSens.SuspendLayout()
        Me.pmPanelFreq.SuspendLayout()
        Me.CHIRP.SuspendLayout()
        Me.chirPanelCount.SuspendLayout()
        CType(Me.chirpCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.chirpDirBOx.SuspendLayout()
        Me.chirPanelFreq.SuspendLayout()
        Me.chirpPanelSpan.SuspendLayout()
        Me.chirpPanelTime.SuspendLayout()
        Me.VOR.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.ILS.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.tbreference.SuspendLayout()
        Me.gpRefOutp2.SuspendLayout()
        Me.gpRefSel2.SuspendLayout()
        Me.panelRef2.SuspendLayout()
        CType(Me.pblock2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelRef.SuspendLayout()
        CType(Me.pblock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpRefOutp.SuspendLayout()
        Me.gpRefSel.SuspendLayout()
        Me.tbTrigger.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tbLFO.SuspendLayout()
        Me.gbLfoSour.SuspendLayout()
        Me.gbLfoLfg.SuspendLayout()
        Me.TabPageDebug.SuspendLayout()
        Me.tCalibrateAndDebug.SuspendLayout()
        Me.tbXCalibrate.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.tbXDebug.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.tbXDebug2.SuspendLayout()
        Me.gbDIO.SuspendLayout()
        CType(Me.pbaplogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Standard.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtRecv1, Me.status_text})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 409)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(675, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 31
        '
        'txtRecv1
        '
        Me.txtRecv1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtRecv1.Image = CType(resources.GetObject("txtRecv1.Image"), System.Drawing.Image)
        Me.txtRecv1.Name = "txtRecv1"
        Me.txtRecv1.Size = New System.Drawing.Size(16, 17)
        '
        'status_text
        '
        Me.status_text.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.status_text.Name = "status_text"
        Me.status_text.Size = New System.Drawing.Size(94, 17)
        Me.status_text.Text = "DISCONNECTED"
        '
        'conn_text
        '
        Me.conn_text.BackColor = System.Drawing.SystemColors.Control
        Me.conn_text.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.conn_text.Name = "conn_text"
        Me.conn_text.Size = New System.Drawing.Size(89, 20)
        Me.conn_text.Text = "DISCONNECTED"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ContextMenuStrip = Me.toolstripcont
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.ControllerToolStripMenuItem1, Me.ViewToolStripMenuItem, Me.InfoToolStripMenuItem2})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(675, 24)
        Me.MenuStrip1.TabIndex = 32
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'toolstripcont
        '
        Me.toolstripcont.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardToolStripMenuItem, Me.NetworkToolStripMenuItem})
        Me.toolstripcont.Name = "toolstripcont"
        Me.toolstripcont.Size = New System.Drawing.Size(122, 48)
        '
        'StandardToolStripMenuItem
        '
        Me.StandardToolStripMenuItem.Checked = True
        Me.StandardToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StandardToolStripMenuItem.Name = "StandardToolStripMenuItem"
        Me.StandardToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.StandardToolStripMenuItem.Text = "Standard"
        '
        'NetworkToolStripMenuItem
        '
        Me.NetworkToolStripMenuItem.Name = "NetworkToolStripMenuItem"
        Me.NetworkToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.NetworkToolStripMenuItem.Text = "Network"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectToolStripMenuItem, Me.ToolStripMenuItem2, Me.NetworkSettingsToolStripMenuItem, Me.ToolStripMenuItem3, Me.ExitToolStripMenuItem2})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "&File"
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ConnectToolStripMenuItem.Text = "&Connect"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(193, 6)
        '
        'NetworkSettingsToolStripMenuItem
        '
        Me.NetworkSettingsToolStripMenuItem.Name = "NetworkSettingsToolStripMenuItem"
        Me.NetworkSettingsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.NetworkSettingsToolStripMenuItem.Text = "&Network Configuration"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(193, 6)
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        Me.ExitToolStripMenuItem2.Size = New System.Drawing.Size(196, 22)
        Me.ExitToolStripMenuItem2.Text = "&Exit"
        '
        'ControllerToolStripMenuItem1
        '
        Me.ControllerToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetSystemToolStripMenuItem, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ADReadToolStripMenuItem, Me.DDSWriteToolStripMenuItem, Me.ToolStripMenuItem6, Me.UpdateFirmwareToolStripMenuItem, Me.RestoreFactorySettingsToolStripMenuItem})
        Me.ControllerToolStripMenuItem1.Name = "ControllerToolStripMenuItem1"
        Me.ControllerToolStripMenuItem1.Size = New System.Drawing.Size(72, 20)
        Me.ControllerToolStripMenuItem1.Text = "&Controller"
        '
        'ResetSystemToolStripMenuItem
        '
        Me.ResetSystemToolStripMenuItem.Name = "ResetSystemToolStripMenuItem"
        Me.ResetSystemToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ResetSystemToolStripMenuItem.Text = "&Reset System"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(197, 6)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(197, 6)
        '
        'ADReadToolStripMenuItem
        '
        Me.ADReadToolStripMenuItem.Name = "ADReadToolStripMenuItem"
        Me.ADReadToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ADReadToolStripMenuItem.Text = "ADRead"
        '
        'DDSWriteToolStripMenuItem
        '
        Me.DDSWriteToolStripMenuItem.Name = "DDSWriteToolStripMenuItem"
        Me.DDSWriteToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.DDSWriteToolStripMenuItem.Text = "DDS write"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(197, 6)
        '
        'UpdateFirmwareToolStripMenuItem
        '
        Me.UpdateFirmwareToolStripMenuItem.Name = "UpdateFirmwareToolStripMenuItem"
        Me.UpdateFirmwareToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.UpdateFirmwareToolStripMenuItem.Text = "&Update Firmware"
        '
        'RestoreFactorySettingsToolStripMenuItem
        '
        Me.RestoreFactorySettingsToolStripMenuItem.Name = "RestoreFactorySettingsToolStripMenuItem"
        Me.RestoreFactorySettingsToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.RestoreFactorySettingsToolStripMenuItem.Text = "Restore Factory Settings"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardToolStripMenuItem1, Me.NetworkToolStripMenuItem1})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'StandardToolStripMenuItem1
        '
        Me.StandardToolStripMenuItem1.Checked = True
        Me.StandardToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StandardToolStripMenuItem1.Name = "StandardToolStripMenuItem1"
        Me.StandardToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.StandardToolStripMenuItem1.Text = "Standard"
        '
        'NetworkToolStripMenuItem1
        '
        Me.NetworkToolStripMenuItem1.Name = "NetworkToolStripMenuItem1"
        Me.NetworkToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.NetworkToolStripMenuItem1.Text = "Network"
        '
        'InfoToolStripMenuItem2
        '
        Me.InfoToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolTipHelpToolStripMenuItem, Me.AutoconnectToolStripMenuItem, Me.ToolStripSeparator6, Me.ExportConfigToolStripMenuItem, Me.ImportConfigToolStripMenuItem, Me.ToolStripSeparator5, Me.HelpToolStripMenuItem, Me.ToolStripSeparator2, Me.AboutToolStripMenuItem1})
        Me.InfoToolStripMenuItem2.Name = "InfoToolStripMenuItem2"
        Me.InfoToolStripMenuItem2.Size = New System.Drawing.Size(40, 20)
        Me.InfoToolStripMenuItem2.Text = "&Info"
        '
        'ToolTipHelpToolStripMenuItem
        '
        Me.ToolTipHelpToolStripMenuItem.Checked = True
        Me.ToolTipHelpToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolTipHelpToolStripMenuItem.Name = "ToolTipHelpToolStripMenuItem"
        Me.ToolTipHelpToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ToolTipHelpToolStripMenuItem.Text = "Tool Tip Help"
        '
        'AutoconnectToolStripMenuItem
        '
        Me.AutoconnectToolStripMenuItem.Checked = True
        Me.AutoconnectToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoconnectToolStripMenuItem.Name = "AutoconnectToolStripMenuItem"
        Me.AutoconnectToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.AutoconnectToolStripMenuItem.Text = "&Autoconnect"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(146, 6)
        '
        'ExportConfigToolStripMenuItem
        '
        Me.ExportConfigToolStripMenuItem.Name = "ExportConfigToolStripMenuItem"
        Me.ExportConfigToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ExportConfigToolStripMenuItem.Text = "Export Config"
        '
        'ImportConfigToolStripMenuItem
        '
        Me.ImportConfigToolStripMenuItem.Name = "ImportConfigToolStripMenuItem"
        Me.ImportConfigToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ImportConfigToolStripMenuItem.Text = "Import Config"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(146, 6)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(146, 6)
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(149, 22)
        Me.AboutToolStripMenuItem1.Text = "&About"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.ToolStripSeparator1, Me.CalibrationToolStripMenuItem, Me.NetworkConfigurationToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ExitToolStripMenuItem.Text = "&Connect"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(193, 6)
        '
        'CalibrationToolStripMenuItem
        '
        Me.CalibrationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DdToolStripMenuItem, Me.ReadCalibrationDataToolStripMenuItem})
        Me.CalibrationToolStripMenuItem.Name = "CalibrationToolStripMenuItem"
        Me.CalibrationToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.CalibrationToolStripMenuItem.Text = "Calibration"
        '
        'DdToolStripMenuItem
        '
        Me.DdToolStripMenuItem.Name = "DdToolStripMenuItem"
        Me.DdToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.DdToolStripMenuItem.Text = "&Send Calibration Data"
        '
        'ReadCalibrationDataToolStripMenuItem
        '
        Me.ReadCalibrationDataToolStripMenuItem.Name = "ReadCalibrationDataToolStripMenuItem"
        Me.ReadCalibrationDataToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ReadCalibrationDataToolStripMenuItem.Text = "&Read Calibration Data"
        '
        'NetworkConfigurationToolStripMenuItem
        '
        Me.NetworkConfigurationToolStripMenuItem.Name = "NetworkConfigurationToolStripMenuItem"
        Me.NetworkConfigurationToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.NetworkConfigurationToolStripMenuItem.Text = "&Network Configuration"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(193, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.ExitToolStripMenuItem1.Text = "&Exit"
        '
        'ControllerToolStripMenuItem
        '
        Me.ControllerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetToolStripMenuItem, Me.RestartRabbitToolStripMenuItem, Me.ToolStripSeparator3, Me.PowerONToolStripMenuItem, Me.ToolStripSeparator4, Me.ADReadToolStripMenuItem1, Me.DDSWriteToolStripMenuItem1})
        Me.ControllerToolStripMenuItem.Name = "ControllerToolStripMenuItem"
        Me.ControllerToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ControllerToolStripMenuItem.Text = "&Controller"
        '
        'ResetToolStripMenuItem
        '
        Me.ResetToolStripMenuItem.Name = "ResetToolStripMenuItem"
        Me.ResetToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ResetToolStripMenuItem.Text = "&Reset System"
        '
        'RestartRabbitToolStripMenuItem
        '
        Me.RestartRabbitToolStripMenuItem.Name = "RestartRabbitToolStripMenuItem"
        Me.RestartRabbitToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RestartRabbitToolStripMenuItem.Text = "&Restart Controller"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(163, 6)
        '
        'PowerONToolStripMenuItem
        '
        Me.PowerONToolStripMenuItem.Name = "PowerONToolStripMenuItem"
        Me.PowerONToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PowerONToolStripMenuItem.Text = "RF ON"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(163, 6)
        '
        'ADReadToolStripMenuItem1
        '
        Me.ADReadToolStripMenuItem1.Name = "ADReadToolStripMenuItem1"
        Me.ADReadToolStripMenuItem1.Size = New System.Drawing.Size(166, 22)
        Me.ADReadToolStripMenuItem1.Text = "ADRead"
        '
        'DDSWriteToolStripMenuItem1
        '
        Me.DDSWriteToolStripMenuItem1.Name = "DDSWriteToolStripMenuItem1"
        Me.DDSWriteToolStripMenuItem1.Size = New System.Drawing.Size(166, 22)
        Me.DDSWriteToolStripMenuItem1.Text = "DDS write"
        '
        'InfoToolStripMenuItem1
        '
        Me.InfoToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.InfoToolStripMenuItem1.Name = "InfoToolStripMenuItem1"
        Me.InfoToolStripMenuItem1.Size = New System.Drawing.Size(39, 20)
        Me.InfoToolStripMenuItem1.Text = "&Info"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        Me.InfoToolStripMenuItem.Text = "&Info"
        '
        'lbltitle
        '
        Me.lbltitle.AutoSize = True
        Me.lbltitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbltitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(2, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltitle.Location = New System.Drawing.Point(86, 3)
        Me.lbltitle.Name = "lbltitle"
        Me.lbltitle.Size = New System.Drawing.Size(445, 33)
        Me.lbltitle.TabIndex = 58
        Me.lbltitle.Text = "SIGNAL GENERATOR GUI 2.0"
        '
        'opf1
        '
        Me.opf1.DefaultExt = "csv"
        Me.opf1.Filter = "CSV files|*.csv|Text files|*.txt|All files|*.*"
        '
        'sfd1
        '
        Me.sfd1.DefaultExt = "csv"
        Me.sfd1.Filter = "CSV files|*.csv|Text files|*.txt|All files|*.*"
        '
        'networktool
        '
        Me.networktool.Dock = System.Windows.Forms.DockStyle.None
        Me.networktool.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox2, Me.toolfind, Me.toolconnect2, Me.ToolStripButton7})
        Me.networktool.Location = New System.Drawing.Point(153, 0)
        Me.networktool.Name = "networktool"
        Me.networktool.Size = New System.Drawing.Size(283, 25)
        Me.networktool.TabIndex = 69
        Me.networktool.Visible = False
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()

    End Sub

End Class
