''' <summary>
''' Windows form holding the Governor object
''' </summary>
''' <remarks></remarks>
Partial Class frmGovernor
  Inherits System.Windows.Forms.Form

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGovernor))
    Me.tcGovernor = New System.Windows.Forms.TabControl
    Me.tpGovGen = New System.Windows.Forms.TabPage
    Me.pGen1 = New System.Windows.Forms.Panel
    Me.cpGoverningModepGen1 = New System.Windows.Forms.Panel
    Me.cbGoverningModepGen1 = New System.Windows.Forms.ComboBox
    Me.Label49 = New System.Windows.Forms.Label
    Me.trActSpeed1 = New System.Windows.Forms.TrackBar
    Me.chStartStopActn = New System.Windows.Forms.CheckBox
    Me.ComboBox2 = New System.Windows.Forms.ComboBox
    Me.lblGovActEn = New System.Windows.Forms.Label
    Me.lblStartStopActn = New System.Windows.Forms.Label
    Me.Label20 = New System.Windows.Forms.Label
    Me.Label22 = New System.Windows.Forms.Label
    Me.udActSpeed1 = New System.Windows.Forms.NumericUpDown
    Me.Label23 = New System.Windows.Forms.Label
    Me.Label24 = New System.Windows.Forms.Label
    Me.cbGovActApp = New System.Windows.Forms.ComboBox
    Me.cbActDir1 = New System.Windows.Forms.ComboBox
    Me.Label25 = New System.Windows.Forms.Label
    Me.Label26 = New System.Windows.Forms.Label
    Me.pGeneral = New System.Windows.Forms.Panel
    Me.cpGovParalleling = New System.Windows.Forms.Panel
    Me.lbl0Volt = New System.Windows.Forms.Label
    Me.lbl5Volt = New System.Windows.Forms.Label
    Me.udParaLow = New System.Windows.Forms.NumericUpDown
    Me.udParaHigh = New System.Windows.Forms.NumericUpDown
    Me.lbl0VoltUnit = New System.Windows.Forms.Label
    Me.lbl5VoltUnit = New System.Windows.Forms.Label
    Me.trParaLow = New System.Windows.Forms.TrackBar
    Me.trParaHigh = New System.Windows.Forms.TrackBar
    Me.Label8 = New System.Windows.Forms.Label
    Me.cbSetSpeedSel = New System.Windows.Forms.ComboBox
    Me.lbSetSpeedSel = New System.Windows.Forms.Label
    Me.cbGovMode = New System.Windows.Forms.ComboBox
    Me.lbGeneral = New System.Windows.Forms.Label
    Me.lbActSpeed = New System.Windows.Forms.Label
    Me.udActSpeed = New System.Windows.Forms.NumericUpDown
    Me.trActSpeed = New System.Windows.Forms.TrackBar
    Me.lbParaEnable = New System.Windows.Forms.Label
    Me.lbActDir = New System.Windows.Forms.Label
    Me.cbActDir = New System.Windows.Forms.ComboBox
    Me.lbToStop = New System.Windows.Forms.Label
    Me.pGovGenGCUtility = New System.Windows.Forms.Panel
    Me.pGovGen98Handle = New System.Windows.Forms.Panel
    Me.udStepUpRate = New System.Windows.Forms.NumericUpDown
    Me.trStepUpRate = New System.Windows.Forms.TrackBar
    Me.trStepDownRate = New System.Windows.Forms.TrackBar
    Me.lblStepDownRate = New System.Windows.Forms.Label
    Me.lblEcoSetSpeedUnit = New System.Windows.Forms.Label
    Me.udStepDownRate = New System.Windows.Forms.NumericUpDown
    Me.lblStepUpRate = New System.Windows.Forms.Label
    Me.trEcoSetSpeed = New System.Windows.Forms.TrackBar
    Me.lblStepUpRateUnit = New System.Windows.Forms.Label
    Me.lblStepDownRateUnit = New System.Windows.Forms.Label
    Me.udEcoSetSpeed = New System.Windows.Forms.NumericUpDown
    Me.lblEcoSetSpeed = New System.Windows.Forms.Label
    Me.lbDroop = New System.Windows.Forms.Label
    Me.trCrankBoost = New System.Windows.Forms.TrackBar
    Me.chEcoVarSpeed = New System.Windows.Forms.CheckBox
    Me.udDroop = New System.Windows.Forms.NumericUpDown
    Me.lbCrankBoost = New System.Windows.Forms.Label
    Me.Label7 = New System.Windows.Forms.Label
    Me.udCrankBoost = New System.Windows.Forms.NumericUpDown
    Me.lblEcoVarSpeed = New System.Windows.Forms.Label
    Me.tpGovGenPID = New System.Windows.Forms.TabPage
    Me.pGenGains = New System.Windows.Forms.Panel
    Me.pGenEgovEcono = New System.Windows.Forms.Panel
    Me.pGenPIDEco = New System.Windows.Forms.Panel
    Me.trGenUnloadFact = New System.Windows.Forms.TrackBar
    Me.lbGenPIDKp = New System.Windows.Forms.Label
    Me.udGenUnloadFact = New System.Windows.Forms.NumericUpDown
    Me.udGenPIDKp = New System.Windows.Forms.NumericUpDown
    Me.lbGenUnloadFact = New System.Windows.Forms.Label
    Me.trGenPIDKp = New System.Windows.Forms.TrackBar
    Me.trGenLoadFact = New System.Windows.Forms.TrackBar
    Me.Label30 = New System.Windows.Forms.Label
    Me.lbGenPIDKd = New System.Windows.Forms.Label
    Me.udGenLoadFact = New System.Windows.Forms.NumericUpDown
    Me.udGenPIDKd = New System.Windows.Forms.NumericUpDown
    Me.lbGenLoadFact = New System.Windows.Forms.Label
    Me.trGenPIDKd = New System.Windows.Forms.TrackBar
    Me.trGenGSTrigger = New System.Windows.Forms.TrackBar
    Me.lbGenPIDKi = New System.Windows.Forms.Label
    Me.udGenGSTrigger = New System.Windows.Forms.NumericUpDown
    Me.udGenPIDKi = New System.Windows.Forms.NumericUpDown
    Me.lbGenGSTrigger = New System.Windows.Forms.Label
    Me.trGenPIDKi = New System.Windows.Forms.TrackBar
    Me.trGenDither = New System.Windows.Forms.TrackBar
    Me.lbGenDither = New System.Windows.Forms.Label
    Me.udGenDither = New System.Windows.Forms.NumericUpDown
    Me.lblSpdBiasNote1 = New System.Windows.Forms.Label
    Me.udGenSetSpeed = New System.Windows.Forms.NumericUpDown
    Me.Label1 = New System.Windows.Forms.Label
    Me.trGenSetSpeed = New System.Windows.Forms.TrackBar
    Me.lbGenSetSpeed = New System.Windows.Forms.Label
    Me.lblDroopNote = New System.Windows.Forms.Label
    Me.lbGenGains = New System.Windows.Forms.Label
    Me.Label28 = New System.Windows.Forms.Label
    Me.udDroop1 = New System.Windows.Forms.NumericUpDown
    Me.Label29 = New System.Windows.Forms.Label
    Me.cbSetSpeedSel1 = New System.Windows.Forms.ComboBox
    Me.Label27 = New System.Windows.Forms.Label
    Me.tpGovEngPID = New System.Windows.Forms.TabPage
    Me.pEngGains = New System.Windows.Forms.Panel
    Me.Label31 = New System.Windows.Forms.Label
    Me.udEngSetSpeed = New System.Windows.Forms.NumericUpDown
    Me.udEngUnloadFact = New System.Windows.Forms.NumericUpDown
    Me.udEngPIDKp = New System.Windows.Forms.NumericUpDown
    Me.udEngLoadFact = New System.Windows.Forms.NumericUpDown
    Me.udEngPIDKd = New System.Windows.Forms.NumericUpDown
    Me.udEngGSTrigger = New System.Windows.Forms.NumericUpDown
    Me.udEngPIDKi = New System.Windows.Forms.NumericUpDown
    Me.udEngDither = New System.Windows.Forms.NumericUpDown
    Me.trEngSetSpeed = New System.Windows.Forms.TrackBar
    Me.lbEngGains = New System.Windows.Forms.Label
    Me.lbEngSetSpeed = New System.Windows.Forms.Label
    Me.trEngUnloadFact = New System.Windows.Forms.TrackBar
    Me.lbEngPIDKp = New System.Windows.Forms.Label
    Me.lbEngUnloadFact = New System.Windows.Forms.Label
    Me.trEngPIDKp = New System.Windows.Forms.TrackBar
    Me.trEngLoadFact = New System.Windows.Forms.TrackBar
    Me.lbEngPIDKd = New System.Windows.Forms.Label
    Me.lbEngLoadFact = New System.Windows.Forms.Label
    Me.trEngPIDKd = New System.Windows.Forms.TrackBar
    Me.trEngGSTrigger = New System.Windows.Forms.TrackBar
    Me.lbEngPIDKi = New System.Windows.Forms.Label
    Me.lbEngGSTrigger = New System.Windows.Forms.Label
    Me.trEngPIDKi = New System.Windows.Forms.TrackBar
    Me.trEngDither = New System.Windows.Forms.TrackBar
    Me.lbEngDither = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.pEGR = New System.Windows.Forms.Panel
    Me.udEGRTempCutOff = New System.Windows.Forms.NumericUpDown
    Me.udEGRLoadCutOffHigh = New System.Windows.Forms.NumericUpDown
    Me.udEGRLoadCutOffLow = New System.Windows.Forms.NumericUpDown
    Me.udEGRTrasnientOffTime = New System.Windows.Forms.NumericUpDown
    Me.lbEGRTempCutOff = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.udEGRTransientRate = New System.Windows.Forms.NumericUpDown
    Me.lbEGRLoadCutOffLow = New System.Windows.Forms.Label
    Me.lbEGRInitialOffTime = New System.Windows.Forms.Label
    Me.udEGRInitialOffTime = New System.Windows.Forms.NumericUpDown
    Me.lbEGRLoadCutOffHigh = New System.Windows.Forms.Label
    Me.lbEGRTrasnientOffTime = New System.Windows.Forms.Label
    Me.lbEGRTransientRate = New System.Windows.Forms.Label
    Me.lbEGR = New System.Windows.Forms.Label
    Me.tpEco = New System.Windows.Forms.TabPage
    Me.pEconoscope = New System.Windows.Forms.Panel
    Me.gbRL = New System.Windows.Forms.GroupBox
    Me.tlRpmLoad = New System.Windows.Forms.TableLayoutPanel
    Me.tbRpmLoady10 = New System.Windows.Forms.TextBox
    Me.tbRpmLoady9 = New System.Windows.Forms.TextBox
    Me.tbRpmLoady8 = New System.Windows.Forms.TextBox
    Me.tbRpmLoady7 = New System.Windows.Forms.TextBox
    Me.tbRpmLoady6 = New System.Windows.Forms.TextBox
    Me.tbRpmLoady5 = New System.Windows.Forms.TextBox
    Me.tbRpmLoady4 = New System.Windows.Forms.TextBox
    Me.tbRpmLoady3 = New System.Windows.Forms.TextBox
    Me.tbRpmLoady2 = New System.Windows.Forms.TextBox
    Me.tbRpmLoady1 = New System.Windows.Forms.TextBox
    Me.tbRpmLoadx10 = New System.Windows.Forms.TextBox
    Me.tbRpmLoadx9 = New System.Windows.Forms.TextBox
    Me.tbRpmLoadx8 = New System.Windows.Forms.TextBox
    Me.tbRpmLoadx7 = New System.Windows.Forms.TextBox
    Me.tbRpmLoadx6 = New System.Windows.Forms.TextBox
    Me.tbRpmLoadx5 = New System.Windows.Forms.TextBox
    Me.tbRpmLoadx4 = New System.Windows.Forms.TextBox
    Me.tbRpmLoadx3 = New System.Windows.Forms.TextBox
    Me.tbRpmLoadx2 = New System.Windows.Forms.TextBox
    Me.Label37 = New System.Windows.Forms.Label
    Me.Label38 = New System.Windows.Forms.Label
    Me.Label39 = New System.Windows.Forms.Label
    Me.Label40 = New System.Windows.Forms.Label
    Me.Label41 = New System.Windows.Forms.Label
    Me.Label42 = New System.Windows.Forms.Label
    Me.Label43 = New System.Windows.Forms.Label
    Me.Label44 = New System.Windows.Forms.Label
    Me.Label45 = New System.Windows.Forms.Label
    Me.Label46 = New System.Windows.Forms.Label
    Me.Label47 = New System.Windows.Forms.Label
    Me.Label48 = New System.Windows.Forms.Label
    Me.tbRpmLoadx1 = New System.Windows.Forms.TextBox
    Me.Label4 = New System.Windows.Forms.Label
    Me.tbRpmLoadx11 = New System.Windows.Forms.TextBox
    Me.tbRpmLoady11 = New System.Windows.Forms.TextBox
    Me.flpVariableSpeed = New System.Windows.Forms.FlowLayoutPanel
    Me.cpRecoveryMode = New System.Windows.Forms.Panel
    Me.lblEcoRPMRecovery = New System.Windows.Forms.Label
    Me.udEcoRPMRecovery = New System.Windows.Forms.NumericUpDown
    Me.Label11 = New System.Windows.Forms.Label
    Me.trEcoRPMRecovery = New System.Windows.Forms.TrackBar
    Me.cpRecoveryTime = New System.Windows.Forms.Panel
    Me.lblEcoRecovTime = New System.Windows.Forms.Label
    Me.udEcoRecovTime = New System.Windows.Forms.NumericUpDown
    Me.trEcoRecovTime = New System.Windows.Forms.TrackBar
    Me.Label3 = New System.Windows.Forms.Label
    Me.cpLowVoltRecovery = New System.Windows.Forms.Panel
    Me.udEcoLowVoltRec = New System.Windows.Forms.NumericUpDown
    Me.lblEcoLowVoltRec = New System.Windows.Forms.Label
    Me.trEcoLowVoltRec = New System.Windows.Forms.TrackBar
    Me.Label13 = New System.Windows.Forms.Label
    Me.cpLowLoadEntryLimit = New System.Windows.Forms.Panel
    Me.lblEcoLowLoadEntry = New System.Windows.Forms.Label
    Me.udEcoLowLoadEntry = New System.Windows.Forms.NumericUpDown
    Me.trEcoLowLoadEntry = New System.Windows.Forms.TrackBar
    Me.Label17 = New System.Windows.Forms.Label
    Me.cpLowLoadExitLimit = New System.Windows.Forms.Panel
    Me.lblEcoLowLoadExit = New System.Windows.Forms.Label
    Me.udEcoLowLoadExit = New System.Windows.Forms.NumericUpDown
    Me.Label18 = New System.Windows.Forms.Label
    Me.trEcoLowLoadExit = New System.Windows.Forms.TrackBar
    Me.cpInitialIdleTime = New System.Windows.Forms.Panel
    Me.lblEcoIdle = New System.Windows.Forms.Label
    Me.cbEcoIdle = New System.Windows.Forms.NumericUpDown
    Me.lblEcoIdleUnit = New System.Windows.Forms.Label
    Me.trEcoIdle = New System.Windows.Forms.TrackBar
    Me.cpLowSaturationVoltage = New System.Windows.Forms.Panel
    Me.lblEcoLowSatuVolt = New System.Windows.Forms.Label
    Me.udEcoLowSatuVolt = New System.Windows.Forms.NumericUpDown
    Me.Label21 = New System.Windows.Forms.Label
    Me.trEcoLowSatuVolt = New System.Windows.Forms.TrackBar
    Me.cpStepUpRate = New System.Windows.Forms.Panel
    Me.udEcoStepUpRate = New System.Windows.Forms.NumericUpDown
    Me.trEcoStepUpRate = New System.Windows.Forms.TrackBar
    Me.lblEcoStepUpRateUnit = New System.Windows.Forms.Label
    Me.lblEcoStepUpRate = New System.Windows.Forms.Label
    Me.cpStepDownRate = New System.Windows.Forms.Panel
    Me.trEcoStepDownRate = New System.Windows.Forms.TrackBar
    Me.udEcoStepDownRate = New System.Windows.Forms.NumericUpDown
    Me.Label36 = New System.Windows.Forms.Label
    Me.Label34 = New System.Windows.Forms.Label
    Me.Label19 = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.tpEngStartStrategy = New System.Windows.Forms.TabPage
    Me.pEngStrtStrtgy = New System.Windows.Forms.Panel
    Me.trkp = New System.Windows.Forms.TrackBar
    Me.Label50 = New System.Windows.Forms.Label
    Me.udkp = New System.Windows.Forms.NumericUpDown
    Me.Label35 = New System.Windows.Forms.Label
    Me.Label33 = New System.Windows.Forms.Label
    Me.trColdSwAngle = New System.Windows.Forms.TrackBar
    Me.lblkp = New System.Windows.Forms.Label
    Me.udColdSwAngle = New System.Windows.Forms.NumericUpDown
    Me.lblColdSwAngle = New System.Windows.Forms.Label
    Me.lblColdSwEn = New System.Windows.Forms.Label
    Me.chColdSwEn = New System.Windows.Forms.CheckBox
    Me.trCurrLTh = New System.Windows.Forms.TrackBar
    Me.udCurrLTh = New System.Windows.Forms.NumericUpDown
    Me.lblCurrLTh = New System.Windows.Forms.Label
    Me.trCurrHTh = New System.Windows.Forms.TrackBar
    Me.udCurrHTh = New System.Windows.Forms.NumericUpDown
    Me.lblCurrHTh = New System.Windows.Forms.Label
    Me.trkd = New System.Windows.Forms.TrackBar
    Me.trki = New System.Windows.Forms.TrackBar
    Me.udkd = New System.Windows.Forms.NumericUpDown
    Me.udki = New System.Windows.Forms.NumericUpDown
    Me.lblkd = New System.Windows.Forms.Label
    Me.lblki = New System.Windows.Forms.Label
    Me.pGovEngStrtStrtgy = New System.Windows.Forms.Panel
    Me.cpInitFixPosition = New System.Windows.Forms.Panel
    Me.chNoLoadPIDGain = New System.Windows.Forms.CheckBox
    Me.lblNoLoadPIDGain = New System.Windows.Forms.Label
    Me.lblInitFixPostn = New System.Windows.Forms.Label
    Me.udInitFixPostn = New System.Windows.Forms.NumericUpDown
    Me.trInitFixPostn = New System.Windows.Forms.TrackBar
    Me.lblInitLowSpdDelay = New System.Windows.Forms.Label
    Me.cpPIDOnTime = New System.Windows.Forms.Panel
    Me.Label32 = New System.Windows.Forms.Label
    Me.trPIDOnTime = New System.Windows.Forms.TrackBar
    Me.udPIDOnTime = New System.Windows.Forms.NumericUpDown
    Me.lblPIDOnTime = New System.Windows.Forms.Label
    Me.udInitLowSpd = New System.Windows.Forms.NumericUpDown
    Me.udPidTrigSpd = New System.Windows.Forms.NumericUpDown
    Me.lblRampUpTime = New System.Windows.Forms.Label
    Me.lblRampUpTimeUnit = New System.Windows.Forms.Label
    Me.trInitLowSpd = New System.Windows.Forms.TrackBar
    Me.Label15 = New System.Windows.Forms.Label
    Me.trPidTrigSpd = New System.Windows.Forms.TrackBar
    Me.lblInitLowSpdUnit = New System.Windows.Forms.Label
    Me.udRampUpTime = New System.Windows.Forms.NumericUpDown
    Me.lblInitLowSpdDelayUnit = New System.Windows.Forms.Label
    Me.trRampUpTime = New System.Windows.Forms.TrackBar
    Me.trInitLowSpdDelay = New System.Windows.Forms.TrackBar
    Me.udInitLowSpdDelay = New System.Windows.Forms.NumericUpDown
    Me.lblPidTrigSpd = New System.Windows.Forms.Label
    Me.lblInitLowSpd = New System.Windows.Forms.Label
    Me.udCrankBoost1 = New System.Windows.Forms.NumericUpDown
    Me.Label14 = New System.Windows.Forms.Label
    Me.trCrankBoost1 = New System.Windows.Forms.TrackBar
    Me.Label16 = New System.Windows.Forms.Label
    Me.tpGovStartStop = New System.Windows.Forms.TabPage
    Me.Panel2 = New System.Windows.Forms.Panel
    Me.trRunSteps = New System.Windows.Forms.TrackBar
    Me.udRunSteps = New System.Windows.Forms.NumericUpDown
    Me.lblRunSteps = New System.Windows.Forms.Label
    Me.CheckBox2 = New System.Windows.Forms.CheckBox
    Me.ComboBox1 = New System.Windows.Forms.ComboBox
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label10 = New System.Windows.Forms.Label
    Me.Label12 = New System.Windows.Forms.Label
    Me.ttGov = New System.Windows.Forms.ToolTip(Me.components)
    Me.PictureBox7 = New System.Windows.Forms.PictureBox
    Me.PictureBox3 = New System.Windows.Forms.PictureBox
    Me.PictureBox2 = New System.Windows.Forms.PictureBox
    Me.PictureBox1 = New System.Windows.Forms.PictureBox
    Me.PictureBox4 = New System.Windows.Forms.PictureBox
    Me.PictureBox6 = New System.Windows.Forms.PictureBox
    Me.PictureBox5 = New System.Windows.Forms.PictureBox
    Me.tcGovernor.SuspendLayout()
    Me.tpGovGen.SuspendLayout()
    Me.pGen1.SuspendLayout()
    Me.cpGoverningModepGen1.SuspendLayout()
    CType(Me.trActSpeed1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udActSpeed1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pGeneral.SuspendLayout()
    Me.cpGovParalleling.SuspendLayout()
    CType(Me.udParaLow, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udParaHigh, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trParaLow, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trParaHigh, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udActSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trActSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pGovGenGCUtility.SuspendLayout()
    Me.pGovGen98Handle.SuspendLayout()
    CType(Me.udStepUpRate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trStepUpRate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trStepDownRate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udStepDownRate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEcoSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEcoSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trCrankBoost, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udDroop, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udCrankBoost, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tpGovGenPID.SuspendLayout()
    Me.pGenGains.SuspendLayout()
    Me.pGenEgovEcono.SuspendLayout()
    Me.pGenPIDEco.SuspendLayout()
    CType(Me.trGenUnloadFact, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udGenUnloadFact, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udGenPIDKp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trGenPIDKp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trGenLoadFact, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udGenLoadFact, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udGenPIDKd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trGenPIDKd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trGenGSTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udGenGSTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udGenPIDKi, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trGenPIDKi, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trGenDither, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udGenDither, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udGenSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trGenSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udDroop1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tpGovEngPID.SuspendLayout()
    Me.pEngGains.SuspendLayout()
    CType(Me.udEngSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEngUnloadFact, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEngPIDKp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEngLoadFact, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEngPIDKd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEngGSTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEngPIDKi, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEngDither, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEngSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEngUnloadFact, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEngPIDKp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEngLoadFact, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEngPIDKd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEngGSTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEngPIDKi, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEngDither, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pEGR.SuspendLayout()
    CType(Me.udEGRTempCutOff, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEGRLoadCutOffHigh, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEGRLoadCutOffLow, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEGRTrasnientOffTime, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEGRTransientRate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEGRInitialOffTime, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tpEco.SuspendLayout()
    Me.pEconoscope.SuspendLayout()
    Me.gbRL.SuspendLayout()
    Me.tlRpmLoad.SuspendLayout()
    Me.flpVariableSpeed.SuspendLayout()
    Me.cpRecoveryMode.SuspendLayout()
    CType(Me.udEcoRPMRecovery, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEcoRPMRecovery, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.cpRecoveryTime.SuspendLayout()
    CType(Me.udEcoRecovTime, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEcoRecovTime, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.cpLowVoltRecovery.SuspendLayout()
    CType(Me.udEcoLowVoltRec, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEcoLowVoltRec, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.cpLowLoadEntryLimit.SuspendLayout()
    CType(Me.udEcoLowLoadEntry, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEcoLowLoadEntry, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.cpLowLoadExitLimit.SuspendLayout()
    CType(Me.udEcoLowLoadExit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEcoLowLoadExit, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.cpInitialIdleTime.SuspendLayout()
    CType(Me.cbEcoIdle, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEcoIdle, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.cpLowSaturationVoltage.SuspendLayout()
    CType(Me.udEcoLowSatuVolt, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEcoLowSatuVolt, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.cpStepUpRate.SuspendLayout()
    CType(Me.udEcoStepUpRate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trEcoStepUpRate, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.cpStepDownRate.SuspendLayout()
    CType(Me.trEcoStepDownRate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udEcoStepDownRate, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tpEngStartStrategy.SuspendLayout()
    Me.pEngStrtStrtgy.SuspendLayout()
    CType(Me.trkp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udkp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trColdSwAngle, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udColdSwAngle, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trCurrLTh, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udCurrLTh, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trCurrHTh, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udCurrHTh, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trkd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trki, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udkd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udki, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pGovEngStrtStrtgy.SuspendLayout()
    Me.cpInitFixPosition.SuspendLayout()
    CType(Me.udInitFixPostn, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trInitFixPostn, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.cpPIDOnTime.SuspendLayout()
    CType(Me.trPIDOnTime, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udPIDOnTime, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udInitLowSpd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udPidTrigSpd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trInitLowSpd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trPidTrigSpd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udRampUpTime, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trRampUpTime, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trInitLowSpdDelay, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udInitLowSpdDelay, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udCrankBoost1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.trCrankBoost1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tpGovStartStop.SuspendLayout()
    Me.Panel2.SuspendLayout()
    CType(Me.trRunSteps, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.udRunSteps, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'tcGovernor
    '
    Me.tcGovernor.Controls.Add(Me.tpGovGen)
    Me.tcGovernor.Controls.Add(Me.tpGovGenPID)
    Me.tcGovernor.Controls.Add(Me.tpGovEngPID)
    Me.tcGovernor.Controls.Add(Me.tpEco)
    Me.tcGovernor.Controls.Add(Me.tpEngStartStrategy)
    Me.tcGovernor.Controls.Add(Me.tpGovStartStop)
    Me.tcGovernor.Dock = System.Windows.Forms.DockStyle.Fill
    Me.tcGovernor.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
    Me.tcGovernor.Location = New System.Drawing.Point(0, 0)
    Me.tcGovernor.Name = "tcGovernor"
    Me.tcGovernor.SelectedIndex = 0
    Me.tcGovernor.Size = New System.Drawing.Size(840, 545)
    Me.tcGovernor.TabIndex = 0
    '
    'tpGovGen
    '
    Me.tpGovGen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.tpGovGen.Controls.Add(Me.pGen1)
    Me.tpGovGen.Controls.Add(Me.pGeneral)
    Me.tpGovGen.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
    Me.tpGovGen.Location = New System.Drawing.Point(4, 27)
    Me.tpGovGen.Name = "tpGovGen"
    Me.tpGovGen.Padding = New System.Windows.Forms.Padding(3)
    Me.tpGovGen.Size = New System.Drawing.Size(832, 514)
    Me.tpGovGen.TabIndex = 0
    Me.tpGovGen.Text = "General"
    Me.tpGovGen.UseVisualStyleBackColor = True
    '
    'pGen1
    '
    Me.pGen1.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.pGen1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
    Me.pGen1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.pGen1.Controls.Add(Me.cpGoverningModepGen1)
    Me.pGen1.Controls.Add(Me.trActSpeed1)
    Me.pGen1.Controls.Add(Me.chStartStopActn)
    Me.pGen1.Controls.Add(Me.PictureBox7)
    Me.pGen1.Controls.Add(Me.ComboBox2)
    Me.pGen1.Controls.Add(Me.lblGovActEn)
    Me.pGen1.Controls.Add(Me.lblStartStopActn)
    Me.pGen1.Controls.Add(Me.Label20)
    Me.pGen1.Controls.Add(Me.Label22)
    Me.pGen1.Controls.Add(Me.udActSpeed1)
    Me.pGen1.Controls.Add(Me.Label23)
    Me.pGen1.Controls.Add(Me.Label24)
    Me.pGen1.Controls.Add(Me.cbGovActApp)
    Me.pGen1.Controls.Add(Me.cbActDir1)
    Me.pGen1.Controls.Add(Me.Label25)
    Me.pGen1.Controls.Add(Me.Label26)
    Me.pGen1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.pGen1.ForeColor = System.Drawing.Color.Black
    Me.pGen1.Location = New System.Drawing.Point(165, 149)
    Me.pGen1.Name = "pGen1"
    Me.pGen1.Size = New System.Drawing.Size(500, 168)
    Me.pGen1.TabIndex = 4
    Me.pGen1.Visible = False
    '
    'cpGoverningModepGen1
    '
    Me.cpGoverningModepGen1.Controls.Add(Me.cbGoverningModepGen1)
    Me.cpGoverningModepGen1.Controls.Add(Me.Label49)
    Me.cpGoverningModepGen1.Location = New System.Drawing.Point(0, 165)
    Me.cpGoverningModepGen1.Name = "cpGoverningModepGen1"
    Me.cpGoverningModepGen1.Size = New System.Drawing.Size(499, 32)
    Me.cpGoverningModepGen1.TabIndex = 53
    '
    'cbGoverningModepGen1
    '
    Me.cbGoverningModepGen1.BackColor = System.Drawing.Color.WhiteSmoke
    Me.cbGoverningModepGen1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbGoverningModepGen1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.cbGoverningModepGen1.ForeColor = System.Drawing.Color.Black
    Me.cbGoverningModepGen1.FormattingEnabled = True
    Me.cbGoverningModepGen1.Location = New System.Drawing.Point(204, 1)
    Me.cbGoverningModepGen1.MaxDropDownItems = 6
    Me.cbGoverningModepGen1.Name = "cbGoverningModepGen1"
    Me.cbGoverningModepGen1.Size = New System.Drawing.Size(232, 30)
    Me.cbGoverningModepGen1.TabIndex = 28
    '
    'Label49
    '
    Me.Label49.BackColor = System.Drawing.Color.Transparent
    Me.Label49.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.Label49.ForeColor = System.Drawing.Color.Black
    Me.Label49.Location = New System.Drawing.Point(6, 4)
    Me.Label49.Name = "Label49"
    Me.Label49.Size = New System.Drawing.Size(150, 25)
    Me.Label49.TabIndex = 29
    Me.Label49.Text = "Governing Mode"
    Me.Label49.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    Me.ttGov.SetToolTip(Me.Label49, resources.GetString("Label49.ToolTip"))
    '
    'trActSpeed1
    '
    Me.trActSpeed1.AutoSize = False
    Me.trActSpeed1.LargeChange = 1
    Me.trActSpeed1.Location = New System.Drawing.Point(343, 96)
    Me.trActSpeed1.Minimum = 1
    Me.trActSpeed1.Name = "trActSpeed1"
    Me.trActSpeed1.Size = New System.Drawing.Size(152, 25)
    Me.trActSpeed1.TabIndex = 4
    Me.trActSpeed1.TickStyle = System.Windows.Forms.TickStyle.None
    Me.trActSpeed1.Value = 4
    '
    'chStartStopActn
    '
    Me.chStartStopActn.AutoSize = True
    Me.chStartStopActn.Location = New System.Drawing.Point(225, 357)
    Me.chStartStopActn.Name = "chStartStopActn"
    Me.chStartStopActn.Size = New System.Drawing.Size(15, 14)
    Me.chStartStopActn.TabIndex = 52
    Me.chStartStopActn.UseVisualStyleBackColor = True
    '
    'ComboBox2
    '
    Me.ComboBox2.BackColor = System.Drawing.SystemColors.Control
    Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.ComboBox2.Enabled = False
    Me.ComboBox2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.ComboBox2.ForeColor = System.Drawing.Color.Black
    Me.ComboBox2.FormattingEnabled = True
    Me.ComboBox2.Location = New System.Drawing.Point(225, 403)
    Me.ComboBox2.MaxDropDownItems = 6
    Me.ComboBox2.Name = "ComboBox2"
    Me.ComboBox2.Size = New System.Drawing.Size(162, 30)
    Me.ComboBox2.TabIndex = 36
    '
    'lblGovActEn
    '
    Me.lblGovActEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.lblGovActEn.ForeColor = System.Drawing.Color.Black
    Me.lblGovActEn.Location = New System.Drawing.Point(3, 65)
    Me.lblGovActEn.Name = "lblGovActEn"
    Me.lblGovActEn.Size = New System.Drawing.Size(193, 25)
    Me.lblGovActEn.TabIndex = 37
    Me.lblGovActEn.Text = "Actuator Application"
    Me.lblGovActEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.ttGov.SetToolTip(Me.lblGovActEn, "An option that allows to select the intended usage for a PRIRIDOR B12 rotary actua" & _
            "tor")
    '
    'lblStartStopActn
    '
    Me.lblStartStopActn.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.lblStartStopActn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.lblStartStopActn.ForeColor = System.Drawing.Color.Black
    Me.lblStartStopActn.Location = New System.Drawing.Point(3, 352)
    Me.lblStartStopActn.Name = "lblStartStopActn"
    Me.lblStartStopActn.Size = New System.Drawing.Size(175, 25)
    Me.lblStartStopActn.TabIndex = 37
    Me.lblStartStopActn.Text = "Start Stop Action"
    Me.lblStartStopActn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label20
    '
    Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
    Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label20.Dock = System.Windows.Forms.DockStyle.Top
    Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Label20.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
    Me.Label20.ForeColor = System.Drawing.Color.Black
    Me.Label20.Location = New System.Drawing.Point(0, 0)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(498, 50)
    Me.Label20.TabIndex = 0
    Me.Label20.Text = "General"
    Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label22
    '
    Me.Label22.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.Label22.ForeColor = System.Drawing.Color.Black
    Me.Label22.Location = New System.Drawing.Point(3, 99)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(193, 25)
    Me.Label22.TabIndex = 0
    Me.Label22.Text = "Actuator Speed"
    Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.ttGov.SetToolTip(Me.Label22, "The limiting speed at which the stepper actuator executes full-steps. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & _
            "Recommended range: 3-6. Higher the selected value, lower will be the operating mo" & _
            "tor torque")
    '
    'udActSpeed1
    '
    Me.udActSpeed1.BackColor = System.Drawing.Color.White
    Me.udActSpeed1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.udActSpeed1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.udActSpeed1.ForeColor = System.Drawing.Color.Black
    Me.udActSpeed1.Location = New System.Drawing.Point(204, 96)
    Me.udActSpeed1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
    Me.udActSpeed1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.udActSpeed1.Name = "udActSpeed1"
    Me.udActSpeed1.Size = New System.Drawing.Size(62, 26)
    Me.udActSpeed1.TabIndex = 3
    Me.udActSpeed1.Value = New Decimal(New Integer() {4, 0, 0, 0})
    '
    'Label23
    '
    Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.Label23.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.Label23.ForeColor = System.Drawing.Color.Black
    Me.Label23.Location = New System.Drawing.Point(3, 404)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(175, 25)
    Me.Label23.TabIndex = 27
    Me.Label23.Text = "Governing Mode"
    Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label24
    '
    Me.Label24.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.Label24.ForeColor = System.Drawing.Color.Black
    Me.Label24.Location = New System.Drawing.Point(3, 132)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(193, 25)
    Me.Label24.TabIndex = 22
    Me.Label24.Text = "Actuator Direction"
    Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.ttGov.SetToolTip(Me.Label24, "Rotational direction in the context of the engine fuel delivery system actuation " & _
            "lever")
    '
    'cbGovActApp
    '
    Me.cbGovActApp.BackColor = System.Drawing.SystemColors.Control
    Me.cbGovActApp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbGovActApp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.cbGovActApp.ForeColor = System.Drawing.Color.Black
    Me.cbGovActApp.FormattingEnabled = True
    Me.cbGovActApp.Items.AddRange(New Object() {"As E-Governor", "As Start / Stop Device"})
    Me.cbGovActApp.Location = New System.Drawing.Point(204, 60)
    Me.cbGovActApp.Name = "cbGovActApp"
    Me.cbGovActApp.Size = New System.Drawing.Size(232, 30)
    Me.cbGovActApp.TabIndex = 5
    '
    'cbActDir1
    '
    Me.cbActDir1.BackColor = System.Drawing.SystemColors.Control
    Me.cbActDir1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbActDir1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.cbActDir1.ForeColor = System.Drawing.Color.Black
    Me.cbActDir1.FormattingEnabled = True
    Me.cbActDir1.Items.AddRange(New Object() {"Clockwise", "Anti clockwise"})
    Me.cbActDir1.Location = New System.Drawing.Point(204, 131)
    Me.cbActDir1.Name = "cbActDir1"
    Me.cbActDir1.Size = New System.Drawing.Size(162, 30)
    Me.cbActDir1.TabIndex = 5
    '
    'Label25
    '
    Me.Label25.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label25.Location = New System.Drawing.Point(274, 97)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(70, 22)
    Me.Label25.TabIndex = 24
    Me.Label25.Text = "x 25 Hz"
    Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label26
    '
    Me.Label26.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label26.Location = New System.Drawing.Point(372, 133)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(70, 22)
    Me.Label26.TabIndex = 24
    Me.Label26.Text = "to Stop"
    Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pGeneral
    '
    Me.pGeneral.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.pGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
    Me.pGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.pGeneral.Controls.Add(Me.cpGovParalleling)
    Me.pGeneral.Controls.Add(Me.Label8)
    Me.pGeneral.Controls.Add(Me.PictureBox3)
    Me.pGeneral.Controls.Add(Me.cbSetSpeedSel)
    Me.pGeneral.Controls.Add(Me.lbSetSpeedSel)
    Me.pGeneral.Controls.Add(Me.cbGovMode)
    Me.pGeneral.Controls.Add(Me.lbGeneral)
    Me.pGeneral.Controls.Add(Me.lbActSpeed)
    Me.pGeneral.Controls.Add(Me.udActSpeed)
    Me.pGeneral.Controls.Add(Me.trActSpeed)
    Me.pGeneral.Controls.Add(Me.lbParaEnable)
    Me.pGeneral.Controls.Add(Me.lbActDir)
    Me.pGeneral.Controls.Add(Me.cbActDir)
    Me.pGeneral.Controls.Add(Me.lbToStop)
    Me.pGeneral.Controls.Add(Me.pGovGenGCUtility)
    Me.pGeneral.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.pGeneral.ForeColor = System.Drawing.Color.Black
    Me.pGeneral.Location = New System.Drawing.Point(165, 56)
    Me.pGeneral.Name = "pGeneral"
    Me.pGeneral.Size = New System.Drawing.Size(500, 401)
    Me.pGeneral.TabIndex = 3
    '
    'cpGovParalleling
    '
    Me.cpGovParalleling.Controls.Add(Me.lbl0Volt)
    Me.cpGovParalleling.Controls.Add(Me.lbl5Volt)
    Me.cpGovParalleling.Controls.Add(Me.udParaLow)
    Me.cpGovParalleling.Controls.Add(Me.udParaHigh)
    Me.cpGovParalleling.Controls.Add(Me.lbl0VoltUnit)
    Me.cpGovParalleling.Controls.Add(Me.lbl5VoltUnit)
    Me.cpGovParalleling.Controls.Add(Me.trParaLow)
    Me.cpGovParalleling.Controls.Add(Me.trParaHigh)
    Me.cpGovParalleling.Location = New System.Drawing.Point(2, 188)
    Me.cpGovParalleling.Name = "cpGovParalleling"
    Me.cpGovParalleling.Size = New System.Drawing.Size(492, 69)
    Me.cpGovParalleling.TabIndex = 5
    Me.cpGovParalleling.Visible = False
    '
    'lbl0Volt
    '
    Me.lbl0Volt.BackColor = System.Drawing.Color.Transparent
    Me.lbl0Volt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.lbl0Volt.ForeColor = System.Drawing.Color.Black
    Me.lbl0Volt.Location = New System.Drawing.Point(3, 5)
    Me.lbl0Volt.Name = "lbl0Volt"
    Me.lbl0Volt.Size = New System.Drawing.Size(193, 25)
    Me.lbl0Volt.TabIndex = 30
    Me.lbl0Volt.Text = "0 Volt"
    Me.lbl0Volt.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    '
    'lbl5Volt
    '
    Me.lbl5Volt.BackColor = System.Drawing.Color.Transparent
    Me.lbl5Volt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.lbl5Volt.ForeColor = System.Drawing.Color.Black
    Me.lbl5Volt.Location = New System.Drawing.Point(3, 40)
    Me.lbl5Volt.Name = "lbl5Volt"
    Me.lbl5Volt.Size = New System.Drawing.Size(193, 25)
    Me.lbl5Volt.TabIndex = 31
    Me.lbl5Volt.Text = "5 Volt"
    Me.lbl5Volt.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    '
    'udParaLow
    '
    Me.udParaLow.BackColor = System.Drawing.Color.White
    Me.udParaLow.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.udParaLow.ForeColor = System.Drawing.Color.Black
    Me.udParaLow.Increment = New Decimal(New Integer() {10, 0, 0, 0})
    Me.udParaLow.Location = New System.Drawing.Point(203, 5)
    Me.udParaLow.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
    Me.udParaLow.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
    Me.udParaLow.Name = "udParaLow"
    Me.udParaLow.Size = New System.Drawing.Size(62, 26)
    Me.udParaLow.TabIndex = 8
    Me.udParaLow.Value = New Decimal(New Integer() {1400, 0, 0, 0})
    '
    'udParaHigh
    '
    Me.udParaHigh.BackColor = System.Drawing.Color.White
    Me.udParaHigh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.udParaHigh.ForeColor = System.Drawing.Color.Black
    Me.udParaHigh.Increment = New Decimal(New Integer() {10, 0, 0, 0})
    Me.udParaHigh.Location = New System.Drawing.Point(203, 37)
    Me.udParaHigh.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
    Me.udParaHigh.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
    Me.udParaHigh.Name = "udParaHigh"
    Me.udParaHigh.Size = New System.Drawing.Size(62, 26)
    Me.udParaHigh.TabIndex = 10
    Me.udParaHigh.Value = New Decimal(New Integer() {1600, 0, 0, 0})
    '
    'lbl0VoltUnit
    '
    Me.lbl0VoltUnit.AutoSize = True
    Me.lbl0VoltUnit.BackColor = System.Drawing.Color.Transparent
    Me.lbl0VoltUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.lbl0VoltUnit.ForeColor = System.Drawing.Color.Black
    Me.lbl0VoltUnit.Location = New System.Drawing.Point(273, 7)
    Me.lbl0VoltUnit.Name = "lbl0VoltUnit"
    Me.lbl0VoltUnit.Size = New System.Drawing.Size(39, 22)
    Me.lbl0VoltUnit.TabIndex = 32
    Me.lbl0VoltUnit.Text = "RPM"
    '
    'lbl5VoltUnit
    '
    Me.lbl5VoltUnit.AutoSize = True
    Me.lbl5VoltUnit.BackColor = System.Drawing.Color.Transparent
    Me.lbl5VoltUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.lbl5VoltUnit.ForeColor = System.Drawing.Color.Black
    Me.lbl5VoltUnit.Location = New System.Drawing.Point(274, 39)
    Me.lbl5VoltUnit.Name = "lbl5VoltUnit"
    Me.lbl5VoltUnit.Size = New System.Drawing.Size(39, 22)
    Me.lbl5VoltUnit.TabIndex = 34
    Me.lbl5VoltUnit.Text = "RPM"
    '
    'trParaLow
    '
    Me.trParaLow.AutoSize = False
    Me.trParaLow.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
    Me.trParaLow.LargeChange = 10
    Me.trParaLow.Location = New System.Drawing.Point(327, 9)
    Me.trParaLow.Maximum = 3000
    Me.trParaLow.Minimum = 500
    Me.trParaLow.Name = "trParaLow"
    Me.trParaLow.Size = New System.Drawing.Size(152, 25)
    Me.trParaLow.TabIndex = 9
    Me.trParaLow.TickStyle = System.Windows.Forms.TickStyle.None
    Me.trParaLow.Value = 1400
    '
    'trParaHigh
    '
    Me.trParaHigh.AutoSize = False
    Me.trParaHigh.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
    Me.trParaHigh.LargeChange = 10
    Me.trParaHigh.Location = New System.Drawing.Point(327, 37)
    Me.trParaHigh.Maximum = 4000
    Me.trParaHigh.Minimum = 500
    Me.trParaHigh.Name = "trParaHigh"
    Me.trParaHigh.Size = New System.Drawing.Size(152, 25)
    Me.trParaHigh.TabIndex = 11
    Me.trParaHigh.TickStyle = System.Windows.Forms.TickStyle.None
    Me.trParaHigh.Value = 1600
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Location = New System.Drawing.Point(274, 60)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(60, 22)
    Me.Label8.TabIndex = 56
    Me.Label8.Text = "* 25 Hz"
    '
    'cbSetSpeedSel
    '
    Me.cbSetSpeedSel.BackColor = System.Drawing.Color.WhiteSmoke
    Me.cbSetSpeedSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbSetSpeedSel.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.cbSetSpeedSel.ForeColor = System.Drawing.Color.Black
    Me.cbSetSpeedSel.FormattingEnabled = True
    Me.cbSetSpeedSel.Items.AddRange(New Object() {"Isochronous", "Paralleling ", "Droop"})
    Me.cbSetSpeedSel.Location = New System.Drawing.Point(203, 159)
    Me.cbSetSpeedSel.MaxDropDownItems = 6
    Me.cbSetSpeedSel.Name = "cbSetSpeedSel"
    Me.cbSetSpeedSel.Size = New System.Drawing.Size(210, 30)
    Me.cbSetSpeedSel.TabIndex = 6
    '
    'lbSetSpeedSel
    '
    Me.lbSetSpeedSel.BackColor = System.Drawing.Color.Transparent
    Me.lbSetSpeedSel.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.lbSetSpeedSel.ForeColor = System.Drawing.Color.Black
    Me.lbSetSpeedSel.Location = New System.Drawing.Point(3, 159)
    Me.lbSetSpeedSel.Name = "lbSetSpeedSel"
    Me.lbSetSpeedSel.Size = New System.Drawing.Size(193, 25)
    Me.lbSetSpeedSel.TabIndex = 40
    Me.lbSetSpeedSel.Text = "Set Speed Selection"
    Me.lbSetSpeedSel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    Me.ttGov.SetToolTip(Me.lbSetSpeedSel, "An option that allows to select the mode for the governor operation")
    '
    'cbGovMode
    '
    Me.cbGovMode.BackColor = System.Drawing.Color.WhiteSmoke
    Me.cbGovMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbGovMode.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.cbGovMode.ForeColor = System.Drawing.Color.Black
    Me.cbGovMode.FormattingEnabled = True
    Me.cbGovMode.Location = New System.Drawing.Point(203, 125)
    Me.cbGovMode.MaxDropDownItems = 6
    Me.cbGovMode.Name = "cbGovMode"
    Me.cbGovMode.Size = New System.Drawing.Size(210, 30)
    Me.cbGovMode.TabIndex = 5
    '
    'lbGeneral
    '
    Me.lbGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
    Me.lbGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lbGeneral.Dock = System.Windows.Forms.DockStyle.Top
    Me.lbGeneral.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.lbGeneral.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
    Me.lbGeneral.ForeColor = System.Drawing.Color.Black
    Me.lbGeneral.Location = New System.Drawing.Point(0, 0)
    Me.lbGeneral.Name = "lbGeneral"
    Me.lbGeneral.Size = New System.Drawing.Size(498, 50)
    Me.lbGeneral.TabIndex = 0
    Me.lbGeneral.Text = "General"
    Me.lbGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lbActSpeed
    '
    Me.lbActSpeed.BackColor = System.Drawing.Color.Transparent
    Me.lbActSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.lbActSpeed.ForeColor = System.Drawing.Color.Black
    Me.lbActSpeed.Location = New System.Drawing.Point(3, 60)
    Me.lbActSpeed.Name = "lbActSpeed"
    Me.lbActSpeed.Size = New System.Drawing.Size(150, 25)
    Me.lbActSpeed.TabIndex = 0
    Me.lbActSpeed.Text = "Actuator Speed"
    Me.lbActSpeed.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    Me.ttGov.SetToolTip(Me.lbActSpeed, "The limiting speed at which the stepper actuator executes full-steps. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & _
            "Recommended range: 3-6. Higher the selected value, lower will be the operating mo" & _
            "tor torque")
    '
    'udActSpeed
    '
    Me.udActSpeed.BackColor = System.Drawing.Color.White
    Me.udActSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.udActSpeed.ForeColor = System.Drawing.Color.Black
    Me.udActSpeed.Location = New System.Drawing.Point(203, 59)
    Me.udActSpeed.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
    Me.udActSpeed.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.udActSpeed.Name = "udActSpeed"
    Me.udActSpeed.Size = New System.Drawing.Size(64, 26)
    Me.udActSpeed.TabIndex = 2
    Me.udActSpeed.Value = New Decimal(New Integer() {4, 0, 0, 0})
    '
    'trActSpeed
    '
    Me.trActSpeed.AutoSize = False
    Me.trActSpeed.Location = New System.Drawing.Point(333, 60)
    Me.trActSpeed.Minimum = 1
    Me.trActSpeed.Name = "trActSpeed"
    Me.trActSpeed.Size = New System.Drawing.Size(161, 25)
    Me.trActSpeed.TabIndex = 3
    Me.trActSpeed.TickStyle = System.Windows.Forms.TickStyle.None
    Me.trActSpeed.Value = 4
    '
    'lbParaEnable
    '
    Me.lbParaEnable.BackColor = System.Drawing.Color.Transparent
    Me.lbParaEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.lbParaEnable.ForeColor = System.Drawing.Color.Black
    Me.lbParaEnable.Location = New System.Drawing.Point(3, 127)
    Me.lbParaEnable.Name = "lbParaEnable"
    Me.lbParaEnable.Size = New System.Drawing.Size(150, 25)
    Me.lbParaEnable.TabIndex = 27
    Me.lbParaEnable.Text = "Governing Mode"
    Me.lbParaEnable.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    Me.ttGov.SetToolTip(Me.lbParaEnable, "Menu for selecting type of governing ")
    '
    'lbActDir
    '
    Me.lbActDir.BackColor = System.Drawing.Color.Transparent
    Me.lbActDir.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.lbActDir.ForeColor = System.Drawing.Color.Black
    Me.lbActDir.Location = New System.Drawing.Point(3, 96)
    Me.lbActDir.Name = "lbActDir"
    Me.lbActDir.Size = New System.Drawing.Size(150, 25)
    Me.lbActDir.TabIndex = 22
    Me.lbActDir.Text = "Actuator Direction"
    Me.lbActDir.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    Me.ttGov.SetToolTip(Me.lbActDir, "Rotational direction in the context of the engine fuel delivery system actuation " & _
            "lever")
    '
    'cbActDir
    '
    Me.cbActDir.BackColor = System.Drawing.Color.WhiteSmoke
    Me.cbActDir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbActDir.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
    Me.cbActDir.ForeColor = System.Drawing.Color.Black
    Me.cbActDir.FormattingEnabled = True
    Me.cbActDir.Items.AddRange(New Object() {"Clockwise", "Anti clockwise"})
    Me.cbActDir.Location = New System.Drawing.Point(203, 91)
    Me.cbActDir.Name = "cbActDir"
    Me.cbActDir.Size = New System.Drawing.Size(210, 30)
    Me.cbActDir.TabIndex = 4
    '
    'lbToStop
    '
    Me.lbToStop.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
    Me.lbToStop.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbToStop.Location = New System.Drawing.Point(415, 88)
    Me.lbToStop.Name = "lbToStop"
    Me.lbToStop.Size = New System.Drawing.Size(80, 25)
    Me.lbToStop.TabIndex = 24
    Me.lbToStop.Text = "to Stop"
    Me.lbToStop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pGovGenGCUtility
    '
    Me.pGovGenGCUtility.Controls.Add(Me.pGovGen98Handle)
    Me.pGovGenGCUtility.Controls.Add(Me.lbDroop)
    Me.pGovGenGCUtility.Controls.Add(Me.trCrankBoost)
    Me.pGovGenGCUtility.Controls.Add(Me.chEcoVarSpeed)
    Me.pGovGenGCUtility.Controls.Add(Me.udDroop)
    Me.pGovGenGCUtility.Controls.Add(Me.lbCrankBoost)
    Me.pGovGenGCUtility.Controls.Add(Me.Label7)
    Me.pGovGenGCUtility.Controls.Add(Me.udCrankBoost)
    Me.pGovGenGCUtility.Controls.Add(Me.lblEcoVarSpeed)
    Me.pGovGenGCUtility.Location = New System.Drawing.Point(1, 194)
    Me.pGovGenGCUtility.Name = "pGovGenGCUtility"
    Me.pGovGenGCUtility.Size = New System.Drawing.Size(498, 207)
    Me.pGovGenGCUtility.TabIndex = 57
    '
    'pGovGen98Handle
    '
    Me.pGovGen98Handle.Controls.Add(Me.udStepUpRate)
    Me.pGovGen98Handle.Controls.Add(Me.trStepUpRate)
    Me.pGovGen98Handle.Controls.Add(Me.trStepDownRate)
    Me.pGovGen98Handle.Controls.Add(Me.lblStepDownRate)
    Me.pGovGen98Handle.Controls.Add(Me.lblEcoSetSpeedUnit)
    Me.pGovGen98Handle.Controls.Add(Me.udStepDownRate)
    Me.pGovGen98Handle.Controls.Add(Me.lblStepUpRate)
    Me.pGovGen98Handle.Controls.Add(Me.trEcoSetSpeed)
    Me.pGovGen98Handle.Controls.Add(Me.lblStepUpRateUnit)
    Me.pGovGen98Handle.Controls.Add(Me.lblStepDownRateUnit)
    Me.pGovGen98Handle.Controls.Add(Me.udEcoSetSpeed)
    Me.pGovGen98Handle.Controls.Add(Me.lblEcoSetSpeed)
    Me.pGovGen98Handle.Location = New System.Drawing.Point(2, 99)
    Me.pGovGen98Handle.Name = "pGovGen98Handle"
    Me.pGovGen98Handle.Size = New System.Drawing.Size(492, 106)
    Me.pGovGen98Handle.TabIndex = 56
    '
    'udStepUpRate
    '
    Me.udStepUpRate.BackColor = System.Drawing.Color.White
    InitializeComponentPart2()
    InitializeComponentPart3()
    InitializeComponentPart4()
    InitializeComponentPart5()
  End Sub
End Class
