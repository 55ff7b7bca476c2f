Partial Class frmEngine
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tcEngine = New System.Windows.Forms.TabControl()
        Me.tpEngCrankDis = New System.Windows.Forms.TabPage()
        Me.pCrankDis = New System.Windows.Forms.Panel()
        Me.trEngMinAlterVolt = New System.Windows.Forms.TrackBar()
        Me.udEngMinAlterVolt = New InitNumericUpDown()
        Me.lblEngMinAlterVolt = New System.Windows.Forms.Label()
        Me.lblEngMinAlterVoltUnit = New System.Windows.Forms.Label()
        Me.trChrgAltVoltThresh = New System.Windows.Forms.TrackBar()
        Me.udChrgAltVoltThresh = New InitNumericUpDown()
        Me.lblChrgAltVoltThresh = New System.Windows.Forms.Label()
        Me.cbChrgAltVolten = New System.Windows.Forms.CheckBox()
        Me.lblChrgAltVolten = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.trDisSpeed = New System.Windows.Forms.TrackBar()
        Me.udDisSpeed = New InitNumericUpDown()
        Me.lbDisSpeed = New System.Windows.Forms.Label()
        Me.trDisFreq = New System.Windows.Forms.TrackBar()
        Me.udDisFreq = New InitNumericUpDown()
        Me.lbDisFreq = New System.Windows.Forms.Label()
        Me.udPresTranTime = New InitNumericUpDown()
        Me.lbPresTranTime = New System.Windows.Forms.Label()
        Me.chDisOilSwitch = New System.Windows.Forms.CheckBox()
        Me.lbDisOilSwitch = New System.Windows.Forms.Label()
        Me.chPresMonStartSensor = New System.Windows.Forms.CheckBox()
        Me.chPresMonStartSwitch = New System.Windows.Forms.CheckBox()
        Me.lblPresMonStartSensor = New System.Windows.Forms.Label()
        Me.lbPresMonStartSwitch = New System.Windows.Forms.Label()
        Me.trDisOilTh = New System.Windows.Forms.TrackBar()
        Me.udDisOilTh = New InitNumericUpDown()
        Me.lbDisOilTh = New System.Windows.Forms.Label()
        Me.chDisOil = New System.Windows.Forms.CheckBox()
        Me.lbDisOil = New System.Windows.Forms.Label()
        Me.udStartAttempts = New InitNumericUpDown()
        Me.lbStartAttemps = New System.Windows.Forms.Label()
        Me.lbCrankDis = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tpEngSpdMon = New System.Windows.Forms.TabPage()
        Me.pSpeedMon = New System.Windows.Forms.Panel()
        Me.pUnderOverSpeed = New System.Windows.Forms.Panel()
        Me.pEgOvrSpeed = New System.Windows.Forms.Panel()
        Me.udOSShutTh = New InitNumericUpDown()
        Me.lbOSShutTh = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.trHealthySpdThresh = New System.Windows.Forms.TrackBar()
        Me.trOSShutTh = New System.Windows.Forms.TrackBar()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblOvrSpdLmit2 = New System.Windows.Forms.Label()
        Me.trOvrSpdLmit2 = New System.Windows.Forms.TrackBar()
        Me.lbOSShutDelay = New System.Windows.Forms.Label()
        Me.trOSShutDelay = New System.Windows.Forms.TrackBar()
        Me.lblHealthySpdThresh = New System.Windows.Forms.Label()
        Me.udHealthySpdThresh = New InitNumericUpDown()
        Me.udOvrSpdLmit2 = New InitNumericUpDown()
        Me.udOSShutDelay = New InitNumericUpDown()
        Me.cbOverSpdAction = New System.Windows.Forms.ComboBox()
        Me.lblOverSpdAction = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.trUSShutDelay = New System.Windows.Forms.TrackBar()
        Me.udUSShutDelay = New InitNumericUpDown()
        Me.lbUSShutDelay = New System.Windows.Forms.Label()
        Me.chUSShut = New System.Windows.Forms.CheckBox()
        Me.trUSShutTh = New System.Windows.Forms.TrackBar()
        Me.udUSShutTh = New InitNumericUpDown()
        Me.lbUSShutTh = New System.Windows.Forms.Label()
        Me.lbUSShut = New System.Windows.Forms.Label()
        Me.cbUnderSpdAction = New System.Windows.Forms.ComboBox()
        Me.lblUnderSpdAction = New System.Windows.Forms.Label()
        Me.udWpointFreq = New InitNumericUpDown()
        Me.cbEngineSpeed = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.trWpointFreq = New System.Windows.Forms.TrackBar()
        Me.trTeeth = New System.Windows.Forms.TrackBar()
        Me.udTeeth = New InitNumericUpDown()
        Me.lbTeeth = New System.Windows.Forms.Label()
        Me.lbEngineSpeed = New System.Windows.Forms.Label()
        Me.lbSpeedMon = New System.Windows.Forms.Label()
        Me.lblWpointFreq = New System.Windows.Forms.Label()
        Me.tpEngBatMon = New System.Windows.Forms.TabPage()
        Me.pBatMon = New System.Windows.Forms.Panel()
        Me.cbBattCharg = New System.Windows.Forms.CheckBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.trHighBatDelay = New System.Windows.Forms.TrackBar()
        Me.udHighBatDelay = New InitNumericUpDown()
        Me.lblBattCharge = New System.Windows.Forms.Label()
        Me.lbHighBatDelay = New System.Windows.Forms.Label()
        Me.trHighBatTh = New System.Windows.Forms.TrackBar()
        Me.udHighBatTh = New InitNumericUpDown()
        Me.lbHighBatTh = New System.Windows.Forms.Label()
        Me.cbHighBatAction = New System.Windows.Forms.ComboBox()
        Me.lbHighBatAction = New System.Windows.Forms.Label()
        Me.trLowBatDelay = New System.Windows.Forms.TrackBar()
        Me.udLowBatDelay = New InitNumericUpDown()
        Me.lbLowBatDelay = New System.Windows.Forms.Label()
        Me.trLowBatTh = New System.Windows.Forms.TrackBar()
        Me.udLowBatTh = New InitNumericUpDown()
        Me.lbLowBatTh = New System.Windows.Forms.Label()
        Me.cbLowBatAction = New System.Windows.Forms.ComboBox()
        Me.lbLowBatAction = New System.Windows.Forms.Label()
        Me.lbBatMon = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tpEngChAltMon = New System.Windows.Forms.TabPage()
        Me.pCAMon = New System.Windows.Forms.Panel()
        Me.chChargAlter = New System.Windows.Forms.CheckBox()
        Me.lblChargAlter = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.trCADelay = New System.Windows.Forms.TrackBar()
        Me.lbCAMon = New System.Windows.Forms.Label()
        Me.udCADelay = New InitNumericUpDown()
        Me.cbCAAction = New System.Windows.Forms.ComboBox()
        Me.lbCADelay = New System.Windows.Forms.Label()
        Me.lbCAAction = New System.Windows.Forms.Label()
        Me.trCAFailTh = New System.Windows.Forms.TrackBar()
        Me.lbCAFailTh = New System.Windows.Forms.Label()
        Me.udCAFailTh = New InitNumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tpEngPreheat = New System.Windows.Forms.TabPage()
        Me.pPreheat = New System.Windows.Forms.Panel()
        Me.udPHTemp = New InitNumericUpDown()
        Me.chAmbienttemp = New System.Windows.Forms.CheckBox()
        Me.lblAmbienttemp = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.trPHTemp = New System.Windows.Forms.TrackBar()
        Me.chPHTempEn = New System.Windows.Forms.CheckBox()
        Me.trPosHeatTimer = New System.Windows.Forms.TrackBar()
        Me.trPHTime = New System.Windows.Forms.TrackBar()
        Me.udPosHeatTimer = New InitNumericUpDown()
        Me.udPHTime = New InitNumericUpDown()
        Me.lblPostHeatTimer = New System.Windows.Forms.Label()
        Me.lbPHTempEn = New System.Windows.Forms.Label()
        Me.lbPHTimer = New System.Windows.Forms.Label()
        Me.lbPreheat = New System.Windows.Forms.Label()
        Me.lbPHTemp = New System.Windows.Forms.Label()
        Me.pEGR = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chEGRTempEn = New System.Windows.Forms.CheckBox()
        Me.cbEGRTrState = New System.Windows.Forms.ComboBox()
        Me.trEGRTrTime = New System.Windows.Forms.TrackBar()
        Me.udEGRTrTime = New InitNumericUpDown()
        Me.trEGRTrHigh = New System.Windows.Forms.TrackBar()
        Me.udEGRTrHigh = New InitNumericUpDown()
        Me.trEGRTrLow = New System.Windows.Forms.TrackBar()
        Me.udEGRTrLow = New InitNumericUpDown()
        Me.cbEGRRPMstate = New System.Windows.Forms.ComboBox()
        Me.trEGRRPMHigh = New System.Windows.Forms.TrackBar()
        Me.udEGRRPMHigh = New InitNumericUpDown()
        Me.trEGRRPMLow = New System.Windows.Forms.TrackBar()
        Me.udEGRRPMLow = New InitNumericUpDown()
        Me.cbEGRinitState = New System.Windows.Forms.ComboBox()
        Me.trEGRinitTime = New System.Windows.Forms.TrackBar()
        Me.udEGRinitTime = New InitNumericUpDown()
        Me.lbEGRTrState = New System.Windows.Forms.Label()
        Me.lbEGRTrTime = New System.Windows.Forms.Label()
        Me.lbEGRTrHigh = New System.Windows.Forms.Label()
        Me.lbEGRTrLow = New System.Windows.Forms.Label()
        Me.lbEGRTrLimit = New System.Windows.Forms.Label()
        Me.lbEGRTempEn = New System.Windows.Forms.Label()
        Me.lbEGRRPMstate = New System.Windows.Forms.Label()
        Me.lbEGRRPMhigh = New System.Windows.Forms.Label()
        Me.lbEGRRPMlow = New System.Windows.Forms.Label()
        Me.lbEGRinitState = New System.Windows.Forms.Label()
        Me.lbEGRinitTime = New System.Windows.Forms.Label()
        Me.lbEGR = New System.Windows.Forms.Label()
        Me.tpEngCntrlUnit = New System.Windows.Forms.TabPage()
        Me.pEngContrlUnit = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.gbEngECU = New System.Windows.Forms.GroupBox()
        Me.udEngTargetSpeed = New InitNumericUpDown()
        Me.udEngSourceAddress = New InitNumericUpDown()
        Me.lblEngTargetSpeed = New System.Windows.Forms.Label()
        Me.lblEngSourceAddress = New System.Windows.Forms.Label()
        Me.lblEngSpeedFrmECU = New System.Windows.Forms.Label()
        Me.chEngStopCmdToECU = New System.Windows.Forms.CheckBox()
        Me.chEngSpeedFrmECU = New System.Windows.Forms.CheckBox()
        Me.lblEngCoolTempFrmECU = New System.Windows.Forms.Label()
        Me.lblEngStopCmdToECU = New System.Windows.Forms.Label()
        Me.chEngCoolTempFrmECU = New System.Windows.Forms.CheckBox()
        Me.chEngOilPressFrmECU = New System.Windows.Forms.CheckBox()
        Me.chEngStrtCmdToECU = New System.Windows.Forms.CheckBox()
        Me.lblEngOilPressFrmECU = New System.Windows.Forms.Label()
        Me.lblEngRunHrsFrmECU = New System.Windows.Forms.Label()
        Me.lblEngStrtCmdToECU = New System.Windows.Forms.Label()
        Me.chEngRunHrsFrmECU = New System.Windows.Forms.CheckBox()
        Me.lblEngBatVoltFrmECU = New System.Windows.Forms.Label()
        Me.chEngPreheatCmdToECU = New System.Windows.Forms.CheckBox()
        Me.chEngBatVoltFrmECU = New System.Windows.Forms.CheckBox()
        Me.lblEngPreheatCmdToECU = New System.Windows.Forms.Label()
        Me.gbEngComm = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.udEngCommActivDelay = New InitNumericUpDown()
        Me.cbEngCommActiv = New System.Windows.Forms.ComboBox()
        Me.cbEngCommAct = New System.Windows.Forms.ComboBox()
        Me.lblEngCommActivDelay = New System.Windows.Forms.Label()
        Me.lblEngCommActiv = New System.Windows.Forms.Label()
        Me.lblEngCommAct = New System.Windows.Forms.Label()
        Me.cbEngType = New System.Windows.Forms.ComboBox()
        Me.lblEngType = New System.Windows.Forms.Label()
        Me.gbECUProtect = New System.Windows.Forms.GroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.udEngProActivDelay = New InitNumericUpDown()
        Me.cbEngProActiv = New System.Windows.Forms.ComboBox()
        Me.cbEngProAction = New System.Windows.Forms.ComboBox()
        Me.lblEngProActivDelay = New System.Windows.Forms.Label()
        Me.lblEngProActiv = New System.Windows.Forms.Label()
        Me.lblEngProAction = New System.Windows.Forms.Label()
        Me.gbECURed = New System.Windows.Forms.GroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.udEngRedActivDelay = New InitNumericUpDown()
        Me.cbEngRedActiv = New System.Windows.Forms.ComboBox()
        Me.cbEngRedAction = New System.Windows.Forms.ComboBox()
        Me.lblEngRedActivDelay = New System.Windows.Forms.Label()
        Me.lblEngRedActiv = New System.Windows.Forms.Label()
        Me.lblEngRedAction = New System.Windows.Forms.Label()
        Me.gbECUMalfunction = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.udEngMalfunActivDelay = New InitNumericUpDown()
        Me.cbEngMalfunActiv = New System.Windows.Forms.ComboBox()
        Me.cbEngMalfunAction = New System.Windows.Forms.ComboBox()
        Me.lblEngMalfunActivDelay = New System.Windows.Forms.Label()
        Me.lblEngMalfunActiv = New System.Windows.Forms.Label()
        Me.lblEngMalfunAction = New System.Windows.Forms.Label()
        Me.gbECUAmber = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.udEngAmberActivDelay = New InitNumericUpDown()
        Me.cbEngAmberActiv = New System.Windows.Forms.ComboBox()
        Me.cbEngAmberAction = New System.Windows.Forms.ComboBox()
        Me.lblEngAmberActivDelay = New System.Windows.Forms.Label()
        Me.lblEngAmberActiv = New System.Windows.Forms.Label()
        Me.lblEngAmberAction = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tpEngNewEngCntrlUnit = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.gbEngNewMalfunLamp = New System.Windows.Forms.GroupBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.udEngNewMalfunDelay = New InitNumericUpDown()
        Me.cbEngNewMalfunActiv = New System.Windows.Forms.ComboBox()
        Me.cbEngNewMalfunAct = New System.Windows.Forms.ComboBox()
        Me.lblEngNewMalfunDelay = New System.Windows.Forms.Label()
        Me.lblEngNewMalfunActiv = New System.Windows.Forms.Label()
        Me.lblEngNewMalfunAct = New System.Windows.Forms.Label()
        Me.gbEngNewProtectLamp = New System.Windows.Forms.GroupBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.udEngNewProtectDelay = New InitNumericUpDown()
        Me.cbEngNewProtectActiv = New System.Windows.Forms.ComboBox()
        Me.cbEngNewProtectAct = New System.Windows.Forms.ComboBox()
        Me.lblEngNewProtectDelay = New System.Windows.Forms.Label()
        Me.lblEngNewProtectActiv = New System.Windows.Forms.Label()
        Me.lblEngNewProtectAct = New System.Windows.Forms.Label()
        Me.gbEngNewRedLamp = New System.Windows.Forms.GroupBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.udEngNewRedDelay = New InitNumericUpDown()
        Me.cbEngNewRedActiv = New System.Windows.Forms.ComboBox()
        Me.cbEngNewRedAct = New System.Windows.Forms.ComboBox()
        Me.lblEngNewRedDelay = New System.Windows.Forms.Label()
        Me.lblEngNewRedActiv = New System.Windows.Forms.Label()
        Me.lblEngNewRedAct = New System.Windows.Forms.Label()
        Me.gbEngNewAmberLamp = New System.Windows.Forms.GroupBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.udEngNewAmberDelay = New InitNumericUpDown()
        Me.cbEngNewAmberActiv = New System.Windows.Forms.ComboBox()
        Me.cbEngNewAmberAct = New System.Windows.Forms.ComboBox()
        Me.lblEngNewAmberDelay = New System.Windows.Forms.Label()
        Me.lblEngNewAmberActiv = New System.Windows.Forms.Label()
        Me.lblEngNewAmberAct = New System.Windows.Forms.Label()
        Me.gbEngNewComSetup = New System.Windows.Forms.GroupBox()
        Me.udEngNewEngSGCAddress = New InitNumericUpDown()
        Me.udEngNewEngECUAddress = New InitNumericUpDown()
        Me.lblEngNewEngECUAddress = New System.Windows.Forms.Label()
        Me.lblEngNewEngSGCAddress = New System.Windows.Forms.Label()
        Me.gbEngNewECUCommFail = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.udEngNewComFailActivDelay = New InitNumericUpDown()
        Me.cbEngNewComFailActiv = New System.Windows.Forms.ComboBox()
        Me.cbEngNewComFailAct = New System.Windows.Forms.ComboBox()
        Me.lblEngNewComFailActivDelay = New System.Windows.Forms.Label()
        Me.lblEngNewComFailActiv = New System.Windows.Forms.Label()
        Me.lblEngNewComFailAct = New System.Windows.Forms.Label()
        Me.gbEngCntrlToECU = New System.Windows.Forms.GroupBox()
        Me.udEngNewEngReqSpeed = New InitNumericUpDown()
        Me.lblEngNewEngReqSpeed = New System.Windows.Forms.Label()
        Me.chEngNewPreheat = New System.Windows.Forms.CheckBox()
        Me.lblEngNewPreheat = New System.Windows.Forms.Label()
        Me.chEngNewStartStop = New System.Windows.Forms.CheckBox()
        Me.lblEngNewStartStop = New System.Windows.Forms.Label()
        Me.chEngNewSpeed = New System.Windows.Forms.CheckBox()
        Me.lblEngNewSpeed = New System.Windows.Forms.Label()
        Me.gbEngMeasurefrmECU = New System.Windows.Forms.GroupBox()
        Me.chEngNewBattVolt = New System.Windows.Forms.CheckBox()
        Me.lblEngNewBattVolt = New System.Windows.Forms.Label()
        Me.chEngNewRunHrs = New System.Windows.Forms.CheckBox()
        Me.lblEngNewRunHrs = New System.Windows.Forms.Label()
        Me.chEngNewEngSpeed = New System.Windows.Forms.CheckBox()
        Me.lblEngNewEngSpeed = New System.Windows.Forms.Label()
        Me.chEngNewCoolTemp = New System.Windows.Forms.CheckBox()
        Me.lblEngNewCoolTemp = New System.Windows.Forms.Label()
        Me.chEngNewLOP = New System.Windows.Forms.CheckBox()
        Me.lblEngNewLOP = New System.Windows.Forms.Label()
        Me.cbEngNewEngType = New System.Windows.Forms.ComboBox()
        Me.lblEngNewEngType = New System.Windows.Forms.Label()
        Me.tpEngOilPressure = New System.Windows.Forms.TabPage()
        Me.pEngOilPressure = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.cbEngOPFaultAct = New System.Windows.Forms.ComboBox()
        Me.lblEngOPFaultAct = New System.Windows.Forms.Label()
        Me.chEngLowLvlWar = New System.Windows.Forms.CheckBox()
        Me.lblEngLowLvlWar = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.udEngLowLvlWarThresh = New InitNumericUpDown()
        Me.lblEngLowLvlWarThresh = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.udEngLowLvlShutThresh = New InitNumericUpDown()
        Me.lblEngLowLvlShutThresh = New System.Windows.Forms.Label()
        Me.chEngLowLvlShut = New System.Windows.Forms.CheckBox()
        Me.lblEngLowLvlShut = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.tpEngCoolTemp = New System.Windows.Forms.TabPage()
        Me.pEngCoolantTemp = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.cbEngCTempCktFltAct = New System.Windows.Forms.ComboBox()
        Me.lblEngCTempCktFltAct = New System.Windows.Forms.Label()
        Me.chEngHighLvlWar = New System.Windows.Forms.CheckBox()
        Me.lblEngHighLvlWar = New System.Windows.Forms.Label()
        Me.udEngHighLvlWarThresh = New InitNumericUpDown()
        Me.lblEngHighLvlWarThresh = New System.Windows.Forms.Label()
        Me.udEngHighLvlShutThresh = New InitNumericUpDown()
        Me.lblEngHighLvlShutThresh = New System.Windows.Forms.Label()
        Me.chEngHighLvlShut = New System.Windows.Forms.CheckBox()
        Me.lblEngHighLvlShut = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ttEngine = New System.Windows.Forms.ToolTip(Me.components)
        Me.ttEngine1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cbLOPAction = New System.Windows.Forms.ComboBox()
        Me.cbCoolTempAction = New System.Windows.Forms.ComboBox()
        Me.tcEngine.SuspendLayout()
        Me.tpEngCrankDis.SuspendLayout()
        Me.pCrankDis.SuspendLayout()
        CType(Me.trEngMinAlterVolt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngMinAlterVolt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trChrgAltVoltThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udChrgAltVoltThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trDisSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDisSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trDisFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDisFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udPresTranTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trDisOilTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDisOilTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udStartAttempts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEngSpdMon.SuspendLayout()
        Me.pSpeedMon.SuspendLayout()
        Me.pUnderOverSpeed.SuspendLayout()
        Me.pEgOvrSpeed.SuspendLayout()
        CType(Me.udOSShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trHealthySpdThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOSShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOvrSpdLmit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOSShutDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udHealthySpdThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOvrSpdLmit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOSShutDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUSShutDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUSShutDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUSShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUSShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udWpointFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trWpointFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trTeeth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTeeth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEngBatMon.SuspendLayout()
        Me.pBatMon.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trHighBatDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udHighBatDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trHighBatTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udHighBatTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLowBatDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLowBatDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLowBatTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLowBatTh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEngChAltMon.SuspendLayout()
        Me.pCAMon.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCADelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCADelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCAFailTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCAFailTh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEngPreheat.SuspendLayout()
        Me.pPreheat.SuspendLayout()
        CType(Me.udPHTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trPHTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trPosHeatTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trPHTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udPosHeatTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udPHTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pEGR.SuspendLayout()
        CType(Me.trEGRTrTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEGRTrTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEGRTrHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEGRTrHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEGRTrLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEGRTrLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEGRRPMHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEGRRPMHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEGRRPMLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEGRRPMLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEGRinitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEGRinitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEngCntrlUnit.SuspendLayout()
        Me.pEngContrlUnit.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEngECU.SuspendLayout()
        CType(Me.udEngTargetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngSourceAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEngComm.SuspendLayout()
        CType(Me.udEngCommActivDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbECUProtect.SuspendLayout()
        CType(Me.udEngProActivDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbECURed.SuspendLayout()
        CType(Me.udEngRedActivDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbECUMalfunction.SuspendLayout()
        CType(Me.udEngMalfunActivDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbECUAmber.SuspendLayout()
        CType(Me.udEngAmberActivDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEngNewEngCntrlUnit.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gbEngNewMalfunLamp.SuspendLayout()
        CType(Me.udEngNewMalfunDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEngNewProtectLamp.SuspendLayout()
        CType(Me.udEngNewProtectDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEngNewRedLamp.SuspendLayout()
        CType(Me.udEngNewRedDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEngNewAmberLamp.SuspendLayout()
        CType(Me.udEngNewAmberDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEngNewComSetup.SuspendLayout()
        CType(Me.udEngNewEngSGCAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngNewEngECUAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEngNewECUCommFail.SuspendLayout()
        CType(Me.udEngNewComFailActivDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEngCntrlToECU.SuspendLayout()
        CType(Me.udEngNewEngReqSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEngMeasurefrmECU.SuspendLayout()
        Me.tpEngOilPressure.SuspendLayout()
        Me.pEngOilPressure.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngLowLvlWarThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngLowLvlShutThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEngCoolTemp.SuspendLayout()
        Me.pEngCoolantTemp.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngHighLvlWarThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngHighLvlShutThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcEngine
        '
        Me.tcEngine.Controls.Add(Me.tpEngCrankDis)
        Me.tcEngine.Controls.Add(Me.tpEngSpdMon)
        Me.tcEngine.Controls.Add(Me.tpEngBatMon)
        Me.tcEngine.Controls.Add(Me.tpEngChAltMon)
        Me.tcEngine.Controls.Add(Me.tpEngPreheat)
        Me.tcEngine.Controls.Add(Me.tpEngCntrlUnit)
        Me.tcEngine.Controls.Add(Me.tpEngNewEngCntrlUnit)
        Me.tcEngine.Controls.Add(Me.tpEngOilPressure)
        Me.tcEngine.Controls.Add(Me.tpEngCoolTemp)
        Me.tcEngine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcEngine.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tcEngine.Location = New System.Drawing.Point(0, 0)
        Me.tcEngine.Name = "tcEngine"
        Me.tcEngine.SelectedIndex = 0
        Me.tcEngine.Size = New System.Drawing.Size(883, 589)
        Me.tcEngine.TabIndex = 0
        '
        'tpEngCrankDis
        '
        Me.tpEngCrankDis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngCrankDis.Controls.Add(Me.pCrankDis)
        Me.tpEngCrankDis.Location = New System.Drawing.Point(4, 27)
        Me.tpEngCrankDis.Name = "tpEngCrankDis"
        Me.tpEngCrankDis.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEngCrankDis.Size = New System.Drawing.Size(875, 558)
        Me.tpEngCrankDis.TabIndex = 0
        Me.tpEngCrankDis.Text = "Crank Disconnect"
        Me.tpEngCrankDis.UseVisualStyleBackColor = True
        '
        'pCrankDis
        '
        Me.pCrankDis.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pCrankDis.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pCrankDis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pCrankDis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCrankDis.Controls.Add(Me.trEngMinAlterVolt)
        Me.pCrankDis.Controls.Add(Me.udEngMinAlterVolt)
        Me.pCrankDis.Controls.Add(Me.lblEngMinAlterVolt)
        Me.pCrankDis.Controls.Add(Me.lblEngMinAlterVoltUnit)
        Me.pCrankDis.Controls.Add(Me.trChrgAltVoltThresh)
        Me.pCrankDis.Controls.Add(Me.udChrgAltVoltThresh)
        Me.pCrankDis.Controls.Add(Me.lblChrgAltVoltThresh)
        Me.pCrankDis.Controls.Add(Me.cbChrgAltVolten)
        Me.pCrankDis.Controls.Add(Me.lblChrgAltVolten)
        Me.pCrankDis.Controls.Add(Me.Label10)
        Me.pCrankDis.Controls.Add(Me.PictureBox1)
        Me.pCrankDis.Controls.Add(Me.Label2)
        Me.pCrankDis.Controls.Add(Me.trDisSpeed)
        Me.pCrankDis.Controls.Add(Me.udDisSpeed)
        Me.pCrankDis.Controls.Add(Me.lbDisSpeed)
        Me.pCrankDis.Controls.Add(Me.trDisFreq)
        Me.pCrankDis.Controls.Add(Me.udDisFreq)
        Me.pCrankDis.Controls.Add(Me.lbDisFreq)
        Me.pCrankDis.Controls.Add(Me.udPresTranTime)
        Me.pCrankDis.Controls.Add(Me.lbPresTranTime)
        Me.pCrankDis.Controls.Add(Me.chDisOilSwitch)
        Me.pCrankDis.Controls.Add(Me.lbDisOilSwitch)
        Me.pCrankDis.Controls.Add(Me.chPresMonStartSensor)
        Me.pCrankDis.Controls.Add(Me.chPresMonStartSwitch)
        Me.pCrankDis.Controls.Add(Me.lblPresMonStartSensor)
        Me.pCrankDis.Controls.Add(Me.lbPresMonStartSwitch)
        Me.pCrankDis.Controls.Add(Me.trDisOilTh)
        Me.pCrankDis.Controls.Add(Me.udDisOilTh)
        Me.pCrankDis.Controls.Add(Me.lbDisOilTh)
        Me.pCrankDis.Controls.Add(Me.chDisOil)
        Me.pCrankDis.Controls.Add(Me.lbDisOil)
        Me.pCrankDis.Controls.Add(Me.udStartAttempts)
        Me.pCrankDis.Controls.Add(Me.lbStartAttemps)
        Me.pCrankDis.Controls.Add(Me.lbCrankDis)
        Me.pCrankDis.Controls.Add(Me.Label22)
        Me.pCrankDis.Controls.Add(Me.Label21)
        Me.pCrankDis.Controls.Add(Me.Label20)
        Me.pCrankDis.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.pCrankDis.ForeColor = System.Drawing.Color.Black
        Me.pCrankDis.Location = New System.Drawing.Point(155, 64)
        Me.pCrankDis.Name = "pCrankDis"
        Me.pCrankDis.Size = New System.Drawing.Size(563, 416)
        Me.pCrankDis.TabIndex = 2
        '
        'trEngMinAlterVolt
        '
        Me.trEngMinAlterVolt.AutoSize = False
        Me.trEngMinAlterVolt.Location = New System.Drawing.Point(392, 417)
        Me.trEngMinAlterVolt.Maximum = 300
        Me.trEngMinAlterVolt.Minimum = 5
        Me.trEngMinAlterVolt.Name = "trEngMinAlterVolt"
        Me.trEngMinAlterVolt.Size = New System.Drawing.Size(158, 25)
        Me.trEngMinAlterVolt.TabIndex = 41
        Me.trEngMinAlterVolt.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEngMinAlterVolt.Value = 5
        '
        'udEngMinAlterVolt
        '
        Me.udEngMinAlterVolt.BackColor = System.Drawing.Color.White
        Me.udEngMinAlterVolt.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udEngMinAlterVolt.ForeColor = System.Drawing.Color.Black
        Me.udEngMinAlterVolt.Location = New System.Drawing.Point(275, 417)
        Me.udEngMinAlterVolt.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udEngMinAlterVolt.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udEngMinAlterVolt.Name = "udEngMinAlterVolt"
        Me.udEngMinAlterVolt.Size = New System.Drawing.Size(59, 25)
        Me.udEngMinAlterVolt.TabIndex = 40
        Me.udEngMinAlterVolt.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblEngMinAlterVolt
        '
        Me.lblEngMinAlterVolt.BackColor = System.Drawing.Color.Transparent
        Me.lblEngMinAlterVolt.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngMinAlterVolt.ForeColor = System.Drawing.Color.Black
        Me.lblEngMinAlterVolt.Location = New System.Drawing.Point(3, 416)
        Me.lblEngMinAlterVolt.Name = "lblEngMinAlterVolt"
        Me.lblEngMinAlterVolt.Size = New System.Drawing.Size(266, 25)
        Me.lblEngMinAlterVolt.TabIndex = 39
        Me.lblEngMinAlterVolt.Text = "Minimum Alternator Voltage"
        Me.lblEngMinAlterVolt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngMinAlterVolt, "During cranking, if charging alternator voltage is more than the set threshold, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the controller disconnects the crank and declares engine on")
        '
        'lblEngMinAlterVoltUnit
        '
        Me.lblEngMinAlterVoltUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblEngMinAlterVoltUnit.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngMinAlterVoltUnit.Location = New System.Drawing.Point(341, 419)
        Me.lblEngMinAlterVoltUnit.Name = "lblEngMinAlterVoltUnit"
        Me.lblEngMinAlterVoltUnit.Size = New System.Drawing.Size(35, 18)
        Me.lblEngMinAlterVoltUnit.TabIndex = 42
        Me.lblEngMinAlterVoltUnit.Text = "volt"
        '
        'trChrgAltVoltThresh
        '
        Me.trChrgAltVoltThresh.AutoSize = False
        Me.trChrgAltVoltThresh.Enabled = False
        Me.trChrgAltVoltThresh.Location = New System.Drawing.Point(392, 386)
        Me.trChrgAltVoltThresh.Maximum = 300
        Me.trChrgAltVoltThresh.Minimum = 50
        Me.trChrgAltVoltThresh.Name = "trChrgAltVoltThresh"
        Me.trChrgAltVoltThresh.Size = New System.Drawing.Size(158, 25)
        Me.trChrgAltVoltThresh.TabIndex = 37
        Me.trChrgAltVoltThresh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trChrgAltVoltThresh.Value = 50
        '
        'udChrgAltVoltThresh
        '
        Me.udChrgAltVoltThresh.BackColor = System.Drawing.Color.White
        Me.udChrgAltVoltThresh.DecimalPlaces = 1
        Me.udChrgAltVoltThresh.Enabled = False
        Me.udChrgAltVoltThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udChrgAltVoltThresh.ForeColor = System.Drawing.Color.Black
        Me.udChrgAltVoltThresh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udChrgAltVoltThresh.Location = New System.Drawing.Point(275, 386)
        Me.udChrgAltVoltThresh.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.udChrgAltVoltThresh.Minimum = New Decimal(New Integer() {50, 0, 0, 65536})
        Me.udChrgAltVoltThresh.Name = "udChrgAltVoltThresh"
        Me.udChrgAltVoltThresh.Size = New System.Drawing.Size(59, 25)
        Me.udChrgAltVoltThresh.TabIndex = 36
        Me.udChrgAltVoltThresh.Value = New Decimal(New Integer() {50, 0, 0, 65536})
        '
        'lblChrgAltVoltThresh
        '
        Me.lblChrgAltVoltThresh.BackColor = System.Drawing.Color.Transparent
        Me.lblChrgAltVoltThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblChrgAltVoltThresh.ForeColor = System.Drawing.Color.Black
        Me.lblChrgAltVoltThresh.Location = New System.Drawing.Point(3, 385)
        Me.lblChrgAltVoltThresh.Name = "lblChrgAltVoltThresh"
        Me.lblChrgAltVoltThresh.Size = New System.Drawing.Size(266, 25)
        Me.lblChrgAltVoltThresh.TabIndex = 35
        Me.lblChrgAltVoltThresh.Text = "Charging Alt Disconnect Volt Threshold"
        Me.lblChrgAltVoltThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblChrgAltVoltThresh, "During cranking, if charging alternator voltage is more than the set threshold, ")
        '
        'cbChrgAltVolten
        '
        Me.cbChrgAltVolten.AutoSize = True
        Me.cbChrgAltVolten.BackColor = System.Drawing.Color.White
        Me.cbChrgAltVolten.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbChrgAltVolten.ForeColor = System.Drawing.Color.Black
        Me.cbChrgAltVolten.Location = New System.Drawing.Point(275, 360)
        Me.cbChrgAltVolten.Name = "cbChrgAltVolten"
        Me.cbChrgAltVolten.Size = New System.Drawing.Size(15, 14)
        Me.cbChrgAltVolten.TabIndex = 34
        Me.cbChrgAltVolten.UseVisualStyleBackColor = False
        '
        'lblChrgAltVolten
        '
        Me.lblChrgAltVolten.BackColor = System.Drawing.Color.Transparent
        Me.lblChrgAltVolten.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblChrgAltVolten.ForeColor = System.Drawing.Color.Black
        Me.lblChrgAltVolten.Location = New System.Drawing.Point(3, 354)
        Me.lblChrgAltVolten.Name = "lblChrgAltVolten"
        Me.lblChrgAltVolten.Size = New System.Drawing.Size(249, 25)
        Me.lblChrgAltVolten.TabIndex = 33
        Me.lblChrgAltVolten.Text = "Disconnect On Charging Alt Voltage"
        Me.lblChrgAltVolten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblChrgAltVolten, "If enabled, during crank rest time, if the charging alternator voltage is above th" & _
                "e set threshold, the controller disconnects the crank")
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label10.Location = New System.Drawing.Point(341, 392)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 18)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "volt"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox1.Image = Global.SmartConfig.My.Resources.Resources.eng_crank
        Me.PictureBox1.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label2.Location = New System.Drawing.Point(341, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 18)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "bar"
        '
        'trDisSpeed
        '
        Me.trDisSpeed.AutoSize = False
        Me.trDisSpeed.Location = New System.Drawing.Point(392, 319)
        Me.trDisSpeed.Maximum = 4000
        Me.trDisSpeed.Minimum = 150
        Me.trDisSpeed.Name = "trDisSpeed"
        Me.trDisSpeed.Size = New System.Drawing.Size(158, 25)
        Me.trDisSpeed.TabIndex = 12
        Me.trDisSpeed.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trDisSpeed.Value = 600
        '
        'udDisSpeed
        '
        Me.udDisSpeed.BackColor = System.Drawing.Color.White
        Me.udDisSpeed.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udDisSpeed.ForeColor = System.Drawing.Color.Black
        Me.udDisSpeed.Location = New System.Drawing.Point(275, 320)
        Me.udDisSpeed.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udDisSpeed.Minimum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.udDisSpeed.Name = "udDisSpeed"
        Me.udDisSpeed.Size = New System.Drawing.Size(59, 25)
        Me.udDisSpeed.TabIndex = 9
        Me.udDisSpeed.Value = New Decimal(New Integer() {600, 0, 0, 0})
        '
        'lbDisSpeed
        '
        Me.lbDisSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lbDisSpeed.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbDisSpeed.ForeColor = System.Drawing.Color.Black
        Me.lbDisSpeed.Location = New System.Drawing.Point(3, 320)
        Me.lbDisSpeed.Name = "lbDisSpeed"
        Me.lbDisSpeed.Size = New System.Drawing.Size(260, 25)
        Me.lbDisSpeed.TabIndex = 17
        Me.lbDisSpeed.Text = "Crank Disconnect At Engine Speed"
        Me.lbDisSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbDisSpeed, "During cranking, if engine RPM is more than the set threshold, the controller disc" & _
                "onnects the crank and declares engine on")
        '
        'trDisFreq
        '
        Me.trDisFreq.AutoSize = False
        Me.trDisFreq.Location = New System.Drawing.Point(392, 287)
        Me.trDisFreq.Maximum = 70
        Me.trDisFreq.Minimum = 10
        Me.trDisFreq.Name = "trDisFreq"
        Me.trDisFreq.Size = New System.Drawing.Size(158, 25)
        Me.trDisFreq.TabIndex = 11
        Me.trDisFreq.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trDisFreq.Value = 20
        '
        'udDisFreq
        '
        Me.udDisFreq.BackColor = System.Drawing.Color.White
        Me.udDisFreq.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udDisFreq.ForeColor = System.Drawing.Color.Black
        Me.udDisFreq.Location = New System.Drawing.Point(275, 288)
        Me.udDisFreq.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.udDisFreq.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udDisFreq.Name = "udDisFreq"
        Me.udDisFreq.Size = New System.Drawing.Size(60, 25)
        Me.udDisFreq.TabIndex = 8
        Me.udDisFreq.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'lbDisFreq
        '
        Me.lbDisFreq.BackColor = System.Drawing.Color.Transparent
        Me.lbDisFreq.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbDisFreq.ForeColor = System.Drawing.Color.Black
        Me.lbDisFreq.Location = New System.Drawing.Point(3, 288)
        Me.lbDisFreq.Name = "lbDisFreq"
        Me.lbDisFreq.Size = New System.Drawing.Size(260, 25)
        Me.lbDisFreq.TabIndex = 14
        Me.lbDisFreq.Text = "Crank Disconnect At Alt Frequency"
        Me.lbDisFreq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbDisFreq, "During cranking, if alternator frequency is more than the set threshold, the cont" & _
                "roller disconnects the crank and declares engine on")
        '
        'udPresTranTime
        '
        Me.udPresTranTime.BackColor = System.Drawing.Color.White
        Me.udPresTranTime.DecimalPlaces = 1
        Me.udPresTranTime.Enabled = False
        Me.udPresTranTime.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udPresTranTime.ForeColor = System.Drawing.Color.Black
        Me.udPresTranTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udPresTranTime.Location = New System.Drawing.Point(275, 257)
        Me.udPresTranTime.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.udPresTranTime.Name = "udPresTranTime"
        Me.udPresTranTime.Size = New System.Drawing.Size(60, 25)
        Me.udPresTranTime.TabIndex = 7
        Me.udPresTranTime.Value = New Decimal(New Integer() {15, 0, 0, 65536})
        '
        'lbPresTranTime
        '
        Me.lbPresTranTime.BackColor = System.Drawing.Color.Transparent
        Me.lbPresTranTime.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbPresTranTime.ForeColor = System.Drawing.Color.Black
        Me.lbPresTranTime.Location = New System.Drawing.Point(3, 257)
        Me.lbPresTranTime.Name = "lbPresTranTime"
        Me.lbPresTranTime.Size = New System.Drawing.Size(223, 25)
        Me.lbPresTranTime.TabIndex = 12
        Me.lbPresTranTime.Text = "Pressure Switch Transient Time"
        Me.lbPresTranTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbPresTranTime, "The controller monitors LLOP switch for the set duration before disconnecting cra" & _
                "nk")
        '
        'chDisOilSwitch
        '
        Me.chDisOilSwitch.AutoSize = True
        Me.chDisOilSwitch.BackColor = System.Drawing.Color.White
        Me.chDisOilSwitch.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chDisOilSwitch.ForeColor = System.Drawing.Color.Black
        Me.chDisOilSwitch.Location = New System.Drawing.Point(275, 230)
        Me.chDisOilSwitch.Name = "chDisOilSwitch"
        Me.chDisOilSwitch.Size = New System.Drawing.Size(15, 14)
        Me.chDisOilSwitch.TabIndex = 6
        Me.chDisOilSwitch.UseVisualStyleBackColor = False
        '
        'lbDisOilSwitch
        '
        Me.lbDisOilSwitch.BackColor = System.Drawing.Color.Transparent
        Me.lbDisOilSwitch.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbDisOilSwitch.ForeColor = System.Drawing.Color.Black
        Me.lbDisOilSwitch.Location = New System.Drawing.Point(3, 223)
        Me.lbDisOilSwitch.Name = "lbDisOilSwitch"
        Me.lbDisOilSwitch.Size = New System.Drawing.Size(260, 25)
        Me.lbDisOilSwitch.TabIndex = 10
        Me.lbDisOilSwitch.Text = "Disconnect on Oil Pressure Switch"
        Me.lbDisOilSwitch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbDisOilSwitch, "If enabled, in case pressure switch is active (high pressure) while cranking, ")
        '
        'chPresMonStartSensor
        '
        Me.chPresMonStartSensor.AutoSize = True
        Me.chPresMonStartSensor.BackColor = System.Drawing.Color.White
        Me.chPresMonStartSensor.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chPresMonStartSensor.ForeColor = System.Drawing.Color.Black
        Me.chPresMonStartSensor.Location = New System.Drawing.Point(275, 128)
        Me.chPresMonStartSensor.Name = "chPresMonStartSensor"
        Me.chPresMonStartSensor.Size = New System.Drawing.Size(15, 14)
        Me.chPresMonStartSensor.TabIndex = 5
        Me.chPresMonStartSensor.UseVisualStyleBackColor = False
        '
        'chPresMonStartSwitch
        '
        Me.chPresMonStartSwitch.AutoSize = True
        Me.chPresMonStartSwitch.BackColor = System.Drawing.Color.White
        Me.chPresMonStartSwitch.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chPresMonStartSwitch.ForeColor = System.Drawing.Color.Black
        Me.chPresMonStartSwitch.Location = New System.Drawing.Point(275, 197)
        Me.chPresMonStartSwitch.Name = "chPresMonStartSwitch"
        Me.chPresMonStartSwitch.Size = New System.Drawing.Size(15, 14)
        Me.chPresMonStartSwitch.TabIndex = 5
        Me.chPresMonStartSwitch.UseVisualStyleBackColor = False
        '
        'lblPresMonStartSensor
        '
        Me.lblPresMonStartSensor.BackColor = System.Drawing.Color.Transparent
        Me.lblPresMonStartSensor.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblPresMonStartSensor.ForeColor = System.Drawing.Color.Black
        Me.lblPresMonStartSensor.Location = New System.Drawing.Point(3, 125)
        Me.lblPresMonStartSensor.Name = "lblPresMonStartSensor"
        Me.lblPresMonStartSensor.Size = New System.Drawing.Size(266, 25)
        Me.lblPresMonStartSensor.TabIndex = 8
        Me.lblPresMonStartSensor.Text = "Monitor Pressure Sensor Before Crank"
        Me.lblPresMonStartSensor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblPresMonStartSensor, "If enabled, in case pressure is detected high before starting the engine, the ""Hi" & _
                "gh Oil Pressure Detected""")
        '
        'lbPresMonStartSwitch
        '
        Me.lbPresMonStartSwitch.BackColor = System.Drawing.Color.Transparent
        Me.lbPresMonStartSwitch.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbPresMonStartSwitch.ForeColor = System.Drawing.Color.Black
        Me.lbPresMonStartSwitch.Location = New System.Drawing.Point(3, 191)
        Me.lbPresMonStartSwitch.Name = "lbPresMonStartSwitch"
        Me.lbPresMonStartSwitch.Size = New System.Drawing.Size(265, 25)
        Me.lbPresMonStartSwitch.TabIndex = 8
        Me.lbPresMonStartSwitch.Text = "Monitor Pressure Switch Before Crank"
        Me.lbPresMonStartSwitch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbPresMonStartSwitch, "If enabled, in case pressure switch is open before starting the engine, the contr" & _
                "oller raises ""High Oil Pressure Detected"" ")
        '
        'trDisOilTh
        '
        Me.trDisOilTh.AutoSize = False
        Me.trDisOilTh.Enabled = False
        Me.trDisOilTh.Location = New System.Drawing.Point(392, 152)
        Me.trDisOilTh.Maximum = 100
        Me.trDisOilTh.Minimum = 5
        Me.trDisOilTh.Name = "trDisOilTh"
        Me.trDisOilTh.Size = New System.Drawing.Size(158, 25)
        Me.trDisOilTh.TabIndex = 10
        Me.trDisOilTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trDisOilTh.Value = 40
        '
        'udDisOilTh
        '
        Me.udDisOilTh.BackColor = System.Drawing.Color.White
        Me.udDisOilTh.DecimalPlaces = 1
        Me.udDisOilTh.Enabled = False
        Me.udDisOilTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udDisOilTh.ForeColor = System.Drawing.Color.Black
        Me.udDisOilTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udDisOilTh.Location = New System.Drawing.Point(275, 153)
        Me.udDisOilTh.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udDisOilTh.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.udDisOilTh.Name = "udDisOilTh"
        Me.udDisOilTh.Size = New System.Drawing.Size(59, 25)
        Me.udDisOilTh.TabIndex = 4
        Me.udDisOilTh.Value = New Decimal(New Integer() {40, 0, 0, 65536})
        '
        'lbDisOilTh
        '
        Me.lbDisOilTh.BackColor = System.Drawing.Color.Transparent
        Me.lbDisOilTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbDisOilTh.ForeColor = System.Drawing.Color.Black
        Me.lbDisOilTh.Location = New System.Drawing.Point(3, 157)
        Me.lbDisOilTh.Name = "lbDisOilTh"
        Me.lbDisOilTh.Size = New System.Drawing.Size(260, 25)
        Me.lbDisOilTh.TabIndex = 5
        Me.lbDisOilTh.Text = "Pressure Sensor Monitoring Threshold"
        Me.lbDisOilTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbDisOilTh, "The crank is disconnected, if ""Lube Oil Pressure"" is above the set threshold ")
        '
        'chDisOil
        '
        Me.chDisOil.AutoSize = True
        Me.chDisOil.BackColor = System.Drawing.Color.White
        Me.chDisOil.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chDisOil.ForeColor = System.Drawing.Color.Black
        Me.chDisOil.Location = New System.Drawing.Point(275, 98)
        Me.chDisOil.Name = "chDisOil"
        Me.chDisOil.Size = New System.Drawing.Size(15, 14)
        Me.chDisOil.TabIndex = 3
        Me.chDisOil.UseVisualStyleBackColor = False
        '
        'lbDisOil
        '
        Me.lbDisOil.BackColor = System.Drawing.Color.Transparent
        Me.lbDisOil.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbDisOil.ForeColor = System.Drawing.Color.Black
        Me.lbDisOil.Location = New System.Drawing.Point(3, 94)
        Me.lbDisOil.Name = "lbDisOil"
        Me.lbDisOil.Size = New System.Drawing.Size(260, 25)
        Me.lbDisOil.TabIndex = 3
        Me.lbDisOil.Text = "Disconnect on Oil Pressure Sensor"
        Me.lbDisOil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbDisOil, "If enabled, the crank is disconnected depending on the ""Lube Oil Pressure"" senso" & _
                "r set value")
        '
        'udStartAttempts
        '
        Me.udStartAttempts.BackColor = System.Drawing.Color.White
        Me.udStartAttempts.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udStartAttempts.ForeColor = System.Drawing.Color.Black
        Me.udStartAttempts.Location = New System.Drawing.Point(275, 60)
        Me.udStartAttempts.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.udStartAttempts.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udStartAttempts.Name = "udStartAttempts"
        Me.udStartAttempts.Size = New System.Drawing.Size(60, 25)
        Me.udStartAttempts.TabIndex = 2
        Me.udStartAttempts.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lbStartAttemps
        '
        Me.lbStartAttemps.BackColor = System.Drawing.Color.Transparent
        Me.lbStartAttemps.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbStartAttemps.ForeColor = System.Drawing.Color.Black
        Me.lbStartAttemps.Location = New System.Drawing.Point(3, 63)
        Me.lbStartAttemps.Name = "lbStartAttemps"
        Me.lbStartAttemps.Size = New System.Drawing.Size(260, 25)
        Me.lbStartAttemps.TabIndex = 1
        Me.lbStartAttemps.Text = "Start Attempts"
        Me.lbStartAttemps.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lbStartAttemps, "Number of attempts to crank the engine")
        Me.ttEngine1.SetToolTip(Me.lbStartAttemps, "Number of attempts to crank the engine")
        '
        'lbCrankDis
        '
        Me.lbCrankDis.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCrankDis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCrankDis.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbCrankDis.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbCrankDis.ForeColor = System.Drawing.Color.Black
        Me.lbCrankDis.Location = New System.Drawing.Point(0, 0)
        Me.lbCrankDis.Name = "lbCrankDis"
        Me.lbCrankDis.Size = New System.Drawing.Size(561, 50)
        Me.lbCrankDis.TabIndex = 0
        Me.lbCrankDis.Text = "Crank Disconnect"
        Me.lbCrankDis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(341, 262)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 20)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "sec"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(341, 293)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 20)
        Me.Label21.TabIndex = 31
        Me.Label21.Text = "Hz"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(341, 324)
        Me.Label20.Name = "Label20"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
