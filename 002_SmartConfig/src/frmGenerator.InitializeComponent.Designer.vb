Imports System.ComponentModel

Partial Public Class frmGenerator
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tcGenrator = New System.Windows.Forms.TabControl()
        Me.tpGenAltConfig = New System.Windows.Forms.TabPage()
        Me.pAltConfig = New System.Windows.Forms.Panel()
        Me.pBAndSParameter = New System.Windows.Forms.Panel()
        Me.trNominalFreq = New System.Windows.Forms.TrackBar()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.udNominalFreq = New InitNumericUpDown()
        Me.lNominalFreq = New System.Windows.Forms.Label()
        Me.trNominalVoltage = New System.Windows.Forms.TrackBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.udNominalVoltage = New InitNumericUpDown()
        Me.lNominalVoltage = New System.Windows.Forms.Label()
        Me.chAltWaveDetection = New System.Windows.Forms.CheckBox()
        Me.lblAltWaveDetection = New System.Windows.Forms.Label()
        Me.cbLMAutoLoadTfr = New System.Windows.Forms.CheckBox()
        Me.lblLMAutoLoadTfr = New System.Windows.Forms.Label()
        Me.chAltPhRevDetection = New System.Windows.Forms.CheckBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.trLoadFreq = New System.Windows.Forms.TrackBar()
        Me.trLoadVolt = New System.Windows.Forms.TrackBar()
        Me.cbDGPhaseRotAct = New System.Windows.Forms.ComboBox()
        Me.lbDGPhaseRot = New System.Windows.Forms.Label()
        Me.udLoadFreq = New InitNumericUpDown()
        Me.udLoadVolt = New InitNumericUpDown()
        Me.lbMinHealthyVolt = New System.Windows.Forms.Label()
        Me.lbMinHealthyFreq = New System.Windows.Forms.Label()
        Me.cbACSys = New System.Windows.Forms.ComboBox()
        Me.lbACSys = New System.Windows.Forms.Label()
        Me.cbPoles = New System.Windows.Forms.ComboBox()
        Me.lbPoles = New System.Windows.Forms.Label()
        Me.rbAltFitNo = New System.Windows.Forms.RadioButton()
        Me.rbAltFitYes = New System.Windows.Forms.RadioButton()
        Me.lbAltFit = New System.Windows.Forms.Label()
        Me.lbAltConfig = New System.Windows.Forms.Label()
        Me.cbDGPhaseSeq = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbMinHVolUnit = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tpGenVoltMon = New System.Windows.Forms.TabPage()
        Me.pVoltMon = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lbOVolWarnUnit = New System.Windows.Forms.Label()
        Me.lbOVolShutUnit = New System.Windows.Forms.Label()
        Me.lbUVolWarnUnit = New System.Windows.Forms.Label()
        Me.lbUVolShutUnit = New System.Windows.Forms.Label()
        Me.trOVWarTh = New System.Windows.Forms.TrackBar()
        Me.udOVWarTh = New InitNumericUpDown()
        Me.lbOVWarTh = New System.Windows.Forms.Label()
        Me.chOVWar = New System.Windows.Forms.CheckBox()
        Me.lbOVWar = New System.Windows.Forms.Label()
        Me.trOVShutTh = New System.Windows.Forms.TrackBar()
        Me.udOVShutTh = New InitNumericUpDown()
        Me.lbOVShutTh = New System.Windows.Forms.Label()
        Me.chOVShut = New System.Windows.Forms.CheckBox()
        Me.lbOVShut = New System.Windows.Forms.Label()
        Me.trUVWarTh = New System.Windows.Forms.TrackBar()
        Me.udUVWarTh = New InitNumericUpDown()
        Me.lbUVWarTh = New System.Windows.Forms.Label()
        Me.chUVWar = New System.Windows.Forms.CheckBox()
        Me.lbUVWar = New System.Windows.Forms.Label()
        Me.trUVShutTh = New System.Windows.Forms.TrackBar()
        Me.udUVShutTh = New InitNumericUpDown()
        Me.lbUVShutTh = New System.Windows.Forms.Label()
        Me.chUVShut = New System.Windows.Forms.CheckBox()
        Me.lbUVShut = New System.Windows.Forms.Label()
        Me.lbVoltMon = New System.Windows.Forms.Label()
        Me.tpGenFreqMon = New System.Windows.Forms.TabPage()
        Me.pFreqMon = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.trOFWarTh = New System.Windows.Forms.TrackBar()
        Me.udOFWarTh = New InitNumericUpDown()
        Me.lbOFWarTh = New System.Windows.Forms.Label()
        Me.chOFWar = New System.Windows.Forms.CheckBox()
        Me.lbOFWar = New System.Windows.Forms.Label()
        Me.trOFShutTh = New System.Windows.Forms.TrackBar()
        Me.udOFShutTh = New InitNumericUpDown()
        Me.lbOFShutTh = New System.Windows.Forms.Label()
        Me.chOFShut = New System.Windows.Forms.CheckBox()
        Me.lbOFShut = New System.Windows.Forms.Label()
        Me.trUFWarTh = New System.Windows.Forms.TrackBar()
        Me.udUFWarTh = New InitNumericUpDown()
        Me.lbUFWarTh = New System.Windows.Forms.Label()
        Me.chUFWar = New System.Windows.Forms.CheckBox()
        Me.lbUFWar = New System.Windows.Forms.Label()
        Me.trUFShutTh = New System.Windows.Forms.TrackBar()
        Me.udUFShutTh = New InitNumericUpDown()
        Me.lbUFShutTh = New System.Windows.Forms.Label()
        Me.chUFShut = New System.Windows.Forms.CheckBox()
        Me.lbUFShut = New System.Windows.Forms.Label()
        Me.lbFreqMon = New System.Windows.Forms.Label()
        Me.tpGenCurrMon = New System.Windows.Forms.TabPage()
        Me.pCurrMon = New System.Windows.Forms.Panel()
        Me.GrossOverCurrentPanel = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.trGrossOverCurrent = New System.Windows.Forms.TrackBar()
        Me.udGrossOverCurrent = New InitNumericUpDown()
        Me.lblGrossOverCurrent = New System.Windows.Forms.Label()
        Me.UnbalancedLoad = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.trLoadUnbalActThresh = New System.Windows.Forms.TrackBar()
        Me.udLoadUnbalActThresh = New InitNumericUpDown()
        Me.lblLoadUnbalActThresh = New System.Windows.Forms.Label()
        Me.pCTLocation = New System.Windows.Forms.Panel()
        Me.lblCTLocation = New System.Windows.Forms.Label()
        Me.cbCTLocation = New System.Windows.Forms.ComboBox()
        Me.pCM = New System.Windows.Forms.Panel()
        Me.pEngCTcorrectn = New System.Windows.Forms.Panel()
        Me.udCTCalibFac = New InitNumericUpDown()
        Me.trCTCalibFac = New System.Windows.Forms.TrackBar()
        Me.lblCTCalibFac = New System.Windows.Forms.Label()
        Me.lbOCDelay = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbOCTh = New System.Windows.Forms.Label()
        Me.udOCTh = New InitNumericUpDown()
        Me.trOCTh = New System.Windows.Forms.TrackBar()
        Me.trLoadUnbalDelay = New System.Windows.Forms.TrackBar()
        Me.udOCDelay = New InitNumericUpDown()
        Me.udLoadUnbalDelay = New InitNumericUpDown()
        Me.trOCDelay = New System.Windows.Forms.TrackBar()
        Me.trLoadUnbalTh = New System.Windows.Forms.TrackBar()
        Me.cbOCAction = New System.Windows.Forms.ComboBox()
        Me.udLoadUnbalTh = New InitNumericUpDown()
        Me.lbOCAction = New System.Windows.Forms.Label()
        Me.cbLoadUnbalAction = New System.Windows.Forms.ComboBox()
        Me.lbLoadUnbalThUnit = New System.Windows.Forms.Label()
        Me.lbLoadUnbalDelayUnit = New System.Windows.Forms.Label()
        Me.cbCTLoc = New System.Windows.Forms.ComboBox()
        Me.lbLoadUnbalTh = New System.Windows.Forms.Label()
        Me.lbLoadUnbalAction = New System.Windows.Forms.Label()
        Me.lbLoadUnbalDelay = New System.Windows.Forms.Label()
        Me.lbCTLoc = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.udFLRate = New InitNumericUpDown()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.trFLRate = New System.Windows.Forms.TrackBar()
        Me.lbFLRate = New System.Windows.Forms.Label()
        Me.trCTPri = New System.Windows.Forms.TrackBar()
        Me.udCTPri = New InitNumericUpDown()
        Me.lbCTPri = New System.Windows.Forms.Label()
        Me.lbCurrMon = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tpEarthCurrMon = New System.Windows.Forms.TabPage()
        Me.pFanCurrentMon = New System.Windows.Forms.Panel()
        Me.cpFanEarthHighCurrentAction = New System.Windows.Forms.Panel()
        Me.lblFanHighAction = New System.Windows.Forms.Label()
        Me.cbFanHighAction = New System.Windows.Forms.ComboBox()
        Me.cpFanEarthCTRatio = New System.Windows.Forms.Panel()
        Me.lblFanCtRatio = New System.Windows.Forms.Label()
        Me.udFanCtRatio = New InitNumericUpDown()
        Me.trFanCtRatio = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cpFanEarthCurrentMonitoring = New System.Windows.Forms.Panel()
        Me.lblFanCurrMonEnable = New System.Windows.Forms.Label()
        Me.chFanCurrMonEnable = New System.Windows.Forms.CheckBox()
        Me.cbFanEarthCurrentMonitoring = New System.Windows.Forms.ComboBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.lbEarthFanCurrMon = New System.Windows.Forms.Label()
        Me.cpFanEarthHighCurrThreshold = New System.Windows.Forms.Panel()
        Me.lblFanHighThreshold = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.udFanHighThreshold = New InitNumericUpDown()
        Me.trFanHighThreshold = New System.Windows.Forms.TrackBar()
        Me.cpFanEarthLowCurrentAction = New System.Windows.Forms.Panel()
        Me.lblFanLowAction = New System.Windows.Forms.Label()
        Me.cbFanLowAction = New System.Windows.Forms.ComboBox()
        Me.cpFanEarthLowCurrentThreshold = New System.Windows.Forms.Panel()
        Me.lblFanLowThreshold = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.udFanLowThreshold = New InitNumericUpDown()
        Me.trFanLowThreshold = New System.Windows.Forms.TrackBar()
        Me.cpFanEarthCurrentDelay = New System.Windows.Forms.Panel()
        Me.lblFanCurrDelay = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.udFanCurrDelay = New InitNumericUpDown()
        Me.trFanCurrDelay = New System.Windows.Forms.TrackBar()
        Me.pEarthCurrMon = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.cbECMCurrActn = New System.Windows.Forms.ComboBox()
        Me.trECMCurrDelay = New System.Windows.Forms.TrackBar()
        Me.udECMCurrDelay = New InitNumericUpDown()
        Me.lblECMCurrActn = New System.Windows.Forms.Label()
        Me.lblECMCurrDelay = New System.Windows.Forms.Label()
        Me.trECMCurrThresh = New System.Windows.Forms.TrackBar()
        Me.udECMCurrThresh = New InitNumericUpDown()
        Me.lblECMCurrThresh = New System.Windows.Forms.Label()
        Me.trEarthRatio = New System.Windows.Forms.TrackBar()
        Me.udEarthRatio = New InitNumericUpDown()
        Me.lblEarthRatio = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblECMCurrThreshUnit = New System.Windows.Forms.Label()
        Me.lblECMCurrDelayUnit = New System.Windows.Forms.Label()
        Me.tpGenLoadMon = New System.Windows.Forms.TabPage()
        Me.pLoadMon = New System.Windows.Forms.Panel()
        Me.pFullLoadRating = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.trGrossOverLoadUpDn = New System.Windows.Forms.TrackBar()
        Me.udGrossOverLoadUpDn = New InitNumericUpDown()
        Me.lblGrossOverLoad = New System.Windows.Forms.Label()
        Me.cbDGIdleRunAction = New System.Windows.Forms.ComboBox()
        Me.lblDGIdleRunAction = New System.Windows.Forms.Label()
        Me.cbDGIdleRun = New System.Windows.Forms.ComboBox()
        Me.trDGIdleRunDelay = New System.Windows.Forms.TrackBar()
        Me.udDGIdleRunDelay = New InitNumericUpDown()
        Me.lblDGIdleRun = New System.Windows.Forms.Label()
        Me.lblDGIdleRunDelay = New System.Windows.Forms.Label()
        Me.trDGIdleRunThresh = New System.Windows.Forms.TrackBar()
        Me.udDGIdleRunThresh = New InitNumericUpDown()
        Me.lblDGIdleRunThresh = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.trUnbalLoadActThresh11 = New System.Windows.Forms.TrackBar()
        Me.udUnbalLoadActThresh11 = New InitNumericUpDown()
        Me.lblUnbalLoadActThresh11 = New System.Windows.Forms.Label()
        Me.trLoadUnbalDelay11 = New System.Windows.Forms.TrackBar()
        Me.udLoadUnbalDelay11 = New InitNumericUpDown()
        Me.trLoadUnbalTh11 = New System.Windows.Forms.TrackBar()
        Me.udLoadUnbalTh11 = New InitNumericUpDown()
        Me.cbLoadUnbalAction11 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblLoadUnbalAction11 = New System.Windows.Forms.Label()
        Me.lblLoadUnbalDelay11 = New System.Windows.Forms.Label()
        Me.cbOLAction1 = New System.Windows.Forms.ComboBox()
        Me.trOLDelay1 = New System.Windows.Forms.TrackBar()
        Me.udOLDelay1 = New InitNumericUpDown()
        Me.lblOLAction1 = New System.Windows.Forms.Label()
        Me.lbOLDelay1 = New System.Windows.Forms.Label()
        Me.trLoadMonTh1 = New System.Windows.Forms.TrackBar()
        Me.udLoadMonTh1 = New InitNumericUpDown()
        Me.lbLoadMonTh1 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblLoadUnbalTh11 = New System.Windows.Forms.Label()
        Me.udFullLoadCurr = New InitNumericUpDown()
        Me.trFullLoadCurr = New System.Windows.Forms.TrackBar()
        Me.lblFullLoadCurr = New System.Windows.Forms.Label()
        Me.lblFullLoadCurrUnit = New System.Windows.Forms.Label()
        Me.lblExtOLTripThreshUnit = New System.Windows.Forms.Label()
        Me.trUnbalLoadActThresh = New System.Windows.Forms.TrackBar()
        Me.trExtOLTripThresh = New System.Windows.Forms.TrackBar()
        Me.udExtOLTripThresh = New InitNumericUpDown()
        Me.udUnbalLoadActThresh = New InitNumericUpDown()
        Me.chExtOLTripEn = New System.Windows.Forms.CheckBox()
        Me.lblExtOLTripEn = New System.Windows.Forms.Label()
        Me.lblUnbalLoadActThresh = New System.Windows.Forms.Label()
        Me.trLoadUnbalDelay1 = New System.Windows.Forms.TrackBar()
        Me.udLoadUnbalDelay1 = New InitNumericUpDown()
        Me.trLoadUnbalTh1 = New System.Windows.Forms.TrackBar()
        Me.udLoadUnbalTh1 = New InitNumericUpDown()
        Me.cbLoadUnbalAction1 = New System.Windows.Forms.ComboBox()
        Me.lbLoadUnbalTh1Unit = New System.Windows.Forms.Label()
        Me.lblLoadUnbalDelay1Unit = New System.Windows.Forms.Label()
        Me.lbLoadUnbalAction1 = New System.Windows.Forms.Label()
        Me.lblLoadUnbalDelay1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cbOLAction = New System.Windows.Forms.ComboBox()
        Me.trOLDelay = New System.Windows.Forms.TrackBar()
        Me.udOLDelay = New InitNumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbOLDelay = New System.Windows.Forms.Label()
        Me.trLoadMonTh = New System.Windows.Forms.TrackBar()
        Me.udLoadMonTh = New InitNumericUpDown()
        Me.lbLoadMonTh = New System.Windows.Forms.Label()
        Me.trGenRate = New System.Windows.Forms.TrackBar()
        Me.udGenRate = New InitNumericUpDown()
        Me.lbGenRate = New System.Windows.Forms.Label()
        Me.lbLoadMon = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbLoadUnbalTh1 = New System.Windows.Forms.Label()
        Me.lblExtOLTripThresh = New System.Windows.Forms.Label()
        Me.tpGenConfig = New System.Windows.Forms.TabPage()
        Me.pEGGenConfig = New System.Windows.Forms.Panel()
        Me.udEcoOCRating = New InitNumericUpDown()
        Me.lblEcoOCUnit = New System.Windows.Forms.Label()
        Me.trEcoOCRating = New System.Windows.Forms.TrackBar()
        Me.lblEcoOCRating = New System.Windows.Forms.Label()
        Me.lblEcoGenRatingUnit = New System.Windows.Forms.Label()
        Me.udEcoGenRating = New InitNumericUpDown()
        Me.lblEcoGenRating = New System.Windows.Forms.Label()
        Me.trEcoCTPrim = New System.Windows.Forms.TrackBar()
        Me.udEcoCTPrim = New InitNumericUpDown()
        Me.lblEcoCTPrim = New System.Windows.Forms.Label()
        Me.EcoCTPrimUnit = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.cbEcoAcSys = New System.Windows.Forms.ComboBox()
        Me.lblEcoAcSys = New System.Windows.Forms.Label()
        Me.cbEcoPoles = New System.Windows.Forms.ComboBox()
        Me.lblEcoPoles = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ttGenerator = New System.Windows.Forms.ToolTip(Me.components)
        Me.tcGenrator.SuspendLayout()
        Me.tpGenAltConfig.SuspendLayout()
        Me.pAltConfig.SuspendLayout()
        Me.pBAndSParameter.SuspendLayout()
        CType(Me.trNominalFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udNominalFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trNominalVoltage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udNominalVoltage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadVolt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadVolt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGenVoltMon.SuspendLayout()
        Me.pVoltMon.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOVWarTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOVWarTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOVShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOVShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUVWarTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUVWarTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUVShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUVShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGenFreqMon.SuspendLayout()
        Me.pFreqMon.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOFWarTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOFWarTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOFShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOFShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUFWarTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUFWarTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUFShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUFShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGenCurrMon.SuspendLayout()
        Me.pCurrMon.SuspendLayout()
        Me.GrossOverCurrentPanel.SuspendLayout()
        CType(Me.trGrossOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGrossOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UnbalancedLoad.SuspendLayout()
        CType(Me.trLoadUnbalActThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadUnbalActThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pCTLocation.SuspendLayout()
        Me.pCM.SuspendLayout()
        Me.pEngCTcorrectn.SuspendLayout()
        CType(Me.udCTCalibFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCTCalibFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOCTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOCTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadUnbalDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOCDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadUnbalDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOCDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadUnbalTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadUnbalTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udFLRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trFLRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCTPri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCTPri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEarthCurrMon.SuspendLayout()
        Me.pFanCurrentMon.SuspendLayout()
        Me.cpFanEarthHighCurrentAction.SuspendLayout()
        Me.cpFanEarthCTRatio.SuspendLayout()
        CType(Me.udFanCtRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trFanCtRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cpFanEarthCurrentMonitoring.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cpFanEarthHighCurrThreshold.SuspendLayout()
        CType(Me.udFanHighThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trFanHighThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cpFanEarthLowCurrentAction.SuspendLayout()
        Me.cpFanEarthLowCurrentThreshold.SuspendLayout()
        CType(Me.udFanLowThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trFanLowThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cpFanEarthCurrentDelay.SuspendLayout()
        CType(Me.udFanCurrDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trFanCurrDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pEarthCurrMon.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trECMCurrDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udECMCurrDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trECMCurrThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udECMCurrThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEarthRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEarthRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGenLoadMon.SuspendLayout()
        Me.pLoadMon.SuspendLayout()
        Me.pFullLoadRating.SuspendLayout()
        CType(Me.trGrossOverLoadUpDn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGrossOverLoadUpDn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trDGIdleRunDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDGIdleRunDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trDGIdleRunThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDGIdleRunThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUnbalLoadActThresh11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUnbalLoadActThresh11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadUnbalDelay11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadUnbalDelay11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadUnbalTh11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadUnbalTh11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOLDelay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOLDelay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadMonTh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadMonTh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udFullLoadCurr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trFullLoadCurr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUnbalLoadActThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trExtOLTripThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udExtOLTripThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUnbalLoadActThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadUnbalDelay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadUnbalDelay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadUnbalTh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadUnbalTh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOLDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOLDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadMonTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadMonTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trGenRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGenRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGenConfig.SuspendLayout()
        Me.pEGGenConfig.SuspendLayout()
        CType(Me.udEcoOCRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoOCRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoGenRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoCTPrim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoCTPrim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcGenrator
        '
        Me.tcGenrator.Controls.Add(Me.tpGenAltConfig)
        Me.tcGenrator.Controls.Add(Me.tpGenVoltMon)
        Me.tcGenrator.Controls.Add(Me.tpGenFreqMon)
        Me.tcGenrator.Controls.Add(Me.tpGenCurrMon)
        Me.tcGenrator.Controls.Add(Me.tpEarthCurrMon)
        Me.tcGenrator.Controls.Add(Me.tpGenLoadMon)
        Me.tcGenrator.Controls.Add(Me.tpGenConfig)
        Me.tcGenrator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcGenrator.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tcGenrator.Location = New System.Drawing.Point(0, 0)
        Me.tcGenrator.Name = "tcGenrator"
        Me.tcGenrator.SelectedIndex = 0
        Me.tcGenrator.Size = New System.Drawing.Size(840, 545)
        Me.tcGenrator.TabIndex = 0
        '
        'tpGenAltConfig
        '
        Me.tpGenAltConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenAltConfig.Controls.Add(Me.pAltConfig)
        Me.tpGenAltConfig.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tpGenAltConfig.Location = New System.Drawing.Point(4, 27)
        Me.tpGenAltConfig.Name = "tpGenAltConfig"
        Me.tpGenAltConfig.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGenAltConfig.Size = New System.Drawing.Size(832, 514)
        Me.tpGenAltConfig.TabIndex = 0
        Me.tpGenAltConfig.Text = "Alternator Configuration"
        Me.tpGenAltConfig.UseVisualStyleBackColor = True
        '
        'pAltConfig
        '
        Me.pAltConfig.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pAltConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pAltConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAltConfig.Controls.Add(Me.pBAndSParameter)
        Me.pAltConfig.Controls.Add(Me.chAltWaveDetection)
        Me.pAltConfig.Controls.Add(Me.lblAltWaveDetection)
        Me.pAltConfig.Controls.Add(Me.cbLMAutoLoadTfr)
        Me.pAltConfig.Controls.Add(Me.lblLMAutoLoadTfr)
        Me.pAltConfig.Controls.Add(Me.chAltPhRevDetection)
        Me.pAltConfig.Controls.Add(Me.PictureBox5)
        Me.pAltConfig.Controls.Add(Me.trLoadFreq)
        Me.pAltConfig.Controls.Add(Me.trLoadVolt)
        Me.pAltConfig.Controls.Add(Me.cbDGPhaseRotAct)
        Me.pAltConfig.Controls.Add(Me.lbDGPhaseRot)
        Me.pAltConfig.Controls.Add(Me.udLoadFreq)
        Me.pAltConfig.Controls.Add(Me.udLoadVolt)
        Me.pAltConfig.Controls.Add(Me.lbMinHealthyVolt)
        Me.pAltConfig.Controls.Add(Me.lbMinHealthyFreq)
        Me.pAltConfig.Controls.Add(Me.cbACSys)
        Me.pAltConfig.Controls.Add(Me.lbACSys)
        Me.pAltConfig.Controls.Add(Me.cbPoles)
        Me.pAltConfig.Controls.Add(Me.lbPoles)
        Me.pAltConfig.Controls.Add(Me.rbAltFitNo)
        Me.pAltConfig.Controls.Add(Me.rbAltFitYes)
        Me.pAltConfig.Controls.Add(Me.lbAltFit)
        Me.pAltConfig.Controls.Add(Me.lbAltConfig)
        Me.pAltConfig.Controls.Add(Me.cbDGPhaseSeq)
        Me.pAltConfig.Controls.Add(Me.Label13)
        Me.pAltConfig.Controls.Add(Me.lbMinHVolUnit)
        Me.pAltConfig.Controls.Add(Me.Label2)
        Me.pAltConfig.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.pAltConfig.ForeColor = System.Drawing.Color.Black
        Me.pAltConfig.Location = New System.Drawing.Point(173, 88)
        Me.pAltConfig.Name = "pAltConfig"
        Me.pAltConfig.Size = New System.Drawing.Size(484, 415)
        Me.pAltConfig.TabIndex = 2
        '
        'pBAndSParameter
        '
        Me.pBAndSParameter.Controls.Add(Me.trNominalFreq)
        Me.pBAndSParameter.Controls.Add(Me.Label19)
        Me.pBAndSParameter.Controls.Add(Me.udNominalFreq)
        Me.pBAndSParameter.Controls.Add(Me.lNominalFreq)
        Me.pBAndSParameter.Controls.Add(Me.trNominalVoltage)
        Me.pBAndSParameter.Controls.Add(Me.Label6)
        Me.pBAndSParameter.Controls.Add(Me.udNominalVoltage)
        Me.pBAndSParameter.Controls.Add(Me.lNominalVoltage)
        Me.pBAndSParameter.Location = New System.Drawing.Point(5, 332)
        Me.pBAndSParameter.Name = "pBAndSParameter"
        Me.pBAndSParameter.Size = New System.Drawing.Size(472, 74)
        Me.pBAndSParameter.TabIndex = 43
        Me.pBAndSParameter.Visible = False
        '
        'trNominalFreq
        '
        Me.trNominalFreq.AutoSize = False
        Me.trNominalFreq.Location = New System.Drawing.Point(358, 43)
        Me.trNominalFreq.Maximum = 750
        Me.trNominalFreq.Minimum = 100
        Me.trNominalFreq.Name = "trNominalFreq"
        Me.trNominalFreq.Size = New System.Drawing.Size(109, 25)
        Me.trNominalFreq.TabIndex = 33
        Me.trNominalFreq.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trNominalFreq.Value = 200
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(269, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 21)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "Hz"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udNominalFreq
        '
        Me.udNominalFreq.DecimalPlaces = 1
        Me.udNominalFreq.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udNominalFreq.ForeColor = System.Drawing.Color.Black
        Me.udNominalFreq.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udNominalFreq.Location = New System.Drawing.Point(206, 43)
        Me.udNominalFreq.Margin = New System.Windows.Forms.Padding(0)
        Me.udNominalFreq.Maximum = New Decimal(New Integer() {750, 0, 0, 65536})
        Me.udNominalFreq.Minimum = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.udNominalFreq.Name = "udNominalFreq"
        Me.udNominalFreq.Size = New System.Drawing.Size(55, 26)
        Me.udNominalFreq.TabIndex = 31
        Me.udNominalFreq.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lNominalFreq
        '
        Me.lNominalFreq.BackColor = System.Drawing.Color.Transparent
        Me.lNominalFreq.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lNominalFreq.ForeColor = System.Drawing.Color.Black
        Me.lNominalFreq.Location = New System.Drawing.Point(1, 39)
        Me.lNominalFreq.Name = "lNominalFreq"
        Me.lNominalFreq.Size = New System.Drawing.Size(202, 25)
        Me.lNominalFreq.TabIndex = 30
        Me.lNominalFreq.Text = "Genset Nominal Frequency"
        Me.lNominalFreq.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lNominalFreq, "Genset nominal frequency")
        '
        'trNominalVoltage
        '
        Me.trNominalVoltage.AutoSize = False
        Me.trNominalVoltage.Location = New System.Drawing.Point(358, 9)
        Me.trNominalVoltage.Maximum = 650
        Me.trNominalVoltage.Minimum = 100
        Me.trNominalVoltage.Name = "trNominalVoltage"
        Me.trNominalVoltage.Size = New System.Drawing.Size(109, 25)
        Me.trNominalVoltage.TabIndex = 29
        Me.trNominalVoltage.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trNominalVoltage.Value = 200
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(269, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 21)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Volt L-L"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udNominalVoltage
        '
        Me.udNominalVoltage.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udNominalVoltage.ForeColor = System.Drawing.Color.Black
        Me.udNominalVoltage.Location = New System.Drawing.Point(206, 8)
        Me.udNominalVoltage.Margin = New System.Windows.Forms.Padding(0)
        Me.udNominalVoltage.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.udNominalVoltage.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.udNominalVoltage.Name = "udNominalVoltage"
        Me.udNominalVoltage.Size = New System.Drawing.Size(55, 26)
        Me.udNominalVoltage.TabIndex = 11
        Me.udNominalVoltage.Value = New Decimal(New Integer() {230, 0, 0, 0})
        '
        'lNominalVoltage
        '
        Me.lNominalVoltage.BackColor = System.Drawing.Color.Transparent
        Me.lNominalVoltage.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lNominalVoltage.ForeColor = System.Drawing.Color.Black
        Me.lNominalVoltage.Location = New System.Drawing.Point(1, 9)
        Me.lNominalVoltage.Name = "lNominalVoltage"
        Me.lNominalVoltage.Size = New System.Drawing.Size(186, 25)
        Me.lNominalVoltage.TabIndex = 10
        Me.lNominalVoltage.Text = "Genset Nominal Voltage"
        Me.lNominalVoltage.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lNominalVoltage, "Genset nominal voltage")
        '
        'chAltWaveDetection
        '
        Me.chAltWaveDetection.AutoSize = True
        Me.chAltWaveDetection.Location = New System.Drawing.Point(213, 347)
        Me.chAltWaveDetection.Name = "chAltWaveDetection"
        Me.chAltWaveDetection.Size = New System.Drawing.Size(15, 14)
        Me.chAltWaveDetection.TabIndex = 42
        Me.chAltWaveDetection.UseVisualStyleBackColor = True
        '
        'lblAltWaveDetection
        '
        Me.lblAltWaveDetection.BackColor = System.Drawing.Color.Transparent
        Me.lblAltWaveDetection.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAltWaveDetection.ForeColor = System.Drawing.Color.Black
        Me.lblAltWaveDetection.Location = New System.Drawing.Point(3, 336)
        Me.lblAltWaveDetection.Name = "lblAltWaveDetection"
        Me.lblAltWaveDetection.Size = New System.Drawing.Size(204, 25)
        Me.lblAltWaveDetection.TabIndex = 41
        Me.lblAltWaveDetection.Text = "Alternator Wave Detection"
        Me.lblAltWaveDetection.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblAltWaveDetection, "This option enables the controller to analyze and authenticate " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the inpu" & _
                "t genset voltage pattern. Only after this the controller " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will in" & _
                "crement genset run hours and genset enery meters.")
        '
        'cbLMAutoLoadTfr
        '
        Me.cbLMAutoLoadTfr.AutoSize = True
        Me.cbLMAutoLoadTfr.Location = New System.Drawing.Point(213, 313)
        Me.cbLMAutoLoadTfr.Name = "cbLMAutoLoadTfr"
        Me.cbLMAutoLoadTfr.Size = New System.Drawing.Size(15, 14)
        Me.cbLMAutoLoadTfr.TabIndex = 40
        Me.cbLMAutoLoadTfr.UseVisualStyleBackColor = True
        '
        'lblLMAutoLoadTfr
        '
        Me.lblLMAutoLoadTfr.BackColor = System.Drawing.Color.Transparent
        Me.lblLMAutoLoadTfr.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLMAutoLoadTfr.ForeColor = System.Drawing.Color.Black
        Me.lblLMAutoLoadTfr.Location = New System.Drawing.Point(7, 303)
        Me.lblLMAutoLoadTfr.Name = "lblLMAutoLoadTfr"
        Me.lblLMAutoLoadTfr.Size = New System.Drawing.Size(186, 25)
        Me.lblLMAutoLoadTfr.TabIndex = 39
        Me.lblLMAutoLoadTfr.Text = "Auto Load Transfer"
        Me.lblLMAutoLoadTfr.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblLMAutoLoadTfr, "If enabled in manual mode, the load automatically gets transferred on the genset " & _
                "while it is running and healthy")
        '
        'chAltPhRevDetection
        '
        Me.chAltPhRevDetection.AutoSize = True
        Me.chAltPhRevDetection.BackColor = System.Drawing.SystemColors.Control
        Me.chAltPhRevDetection.Location = New System.Drawing.Point(213, 246)
        Me.chAltPhRevDetection.Name = "chAltPhRevDetection"
        Me.chAltPhRevDetection.Size = New System.Drawing.Size(15, 14)
        Me.chAltPhRevDetection.TabIndex = 35
        Me.ttGenerator.SetToolTip(Me.chAltPhRevDetection, "Activates when AC System is set to 3 Phase.")
        Me.chAltPhRevDetection.UseVisualStyleBackColor = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox5.Image = My.Resources.Resources.AlternatorDiag
        Me.PictureBox5.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 23
        Me.PictureBox5.TabStop = False
        '
        'trLoadFreq
        '
        Me.trLoadFreq.AutoSize = False
        Me.trLoadFreq.Location = New System.Drawing.Point(370, 199)
        Me.trLoadFreq.Maximum = 75
        Me.trLoadFreq.Minimum = 10
        Me.trLoadFreq.Name = "trLoadFreq"
        Me.trLoadFreq.Size = New System.Drawing.Size(109, 25)
        Me.trLoadFreq.TabIndex = 13
        Me.trLoadFreq.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLoadFreq.Value = 45
        '
        'trLoadVolt
        '
        Me.trLoadVolt.AutoSize = False
        Me.trLoadVolt.Location = New System.Drawing.Point(370, 166)
        Me.trLoadVolt.Maximum = 350
        Me.trLoadVolt.Minimum = 50
        Me.trLoadVolt.Name = "trLoadVolt"
        Me.trLoadVolt.Size = New System.Drawing.Size(109, 25)
        Me.trLoadVolt.TabIndex = 11
        Me.trLoadVolt.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLoadVolt.Value = 200
        '
        'cbDGPhaseRotAct
        '
        Me.cbDGPhaseRotAct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDGPhaseRotAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDGPhaseRotAct.Enabled = False
        Me.cbDGPhaseRotAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDGPhaseRotAct.ForeColor = System.Drawing.Color.Black
        Me.cbDGPhaseRotAct.FormattingEnabled = True
        Me.cbDGPhaseRotAct.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDGPhaseRotAct.Location = New System.Drawing.Point(213, 268)
        Me.cbDGPhaseRotAct.Name = "cbDGPhaseRotAct"
        Me.cbDGPhaseRotAct.Size = New System.Drawing.Size(159, 30)
        Me.cbDGPhaseRotAct.TabIndex = 32
        '
        'lbDGPhaseRot
        '
        Me.lbDGPhaseRot.BackColor = System.Drawing.Color.Transparent
        Me.lbDGPhaseRot.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDGPhaseRot.ForeColor = System.Drawing.Color.Black
        Me.lbDGPhaseRot.Location = New System.Drawing.Point(7, 268)
        Me.lbDGPhaseRot.Name = "lbDGPhaseRot"
        Me.lbDGPhaseRot.Size = New System.Drawing.Size(186, 25)
        Me.lbDGPhaseRot.TabIndex = 31
        Me.lbDGPhaseRot.Text = "Phase Reversal Action"
        Me.lbDGPhaseRot.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbDGPhaseRot, "Set action to be taken, if phase reversal is detected")
        '
        'udLoadFreq
        '
        Me.udLoadFreq.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadFreq.ForeColor = System.Drawing.Color.Black
        Me.udLoadFreq.Location = New System.Drawing.Point(213, 198)
        Me.udLoadFreq.Margin = New System.Windows.Forms.Padding(0)
        Me.udLoadFreq.Maximum = New Decimal(New Integer() {75, 0, 0, 0})
        Me.udLoadFreq.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udLoadFreq.Name = "udLoadFreq"
        Me.udLoadFreq.Size = New System.Drawing.Size(55, 26)
        Me.udLoadFreq.TabIndex = 12
        Me.udLoadFreq.Value = New Decimal(New Integer() {45, 0, 0, 0})
        '
        'udLoadVolt
        '
        Me.udLoadVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadVolt.ForeColor = System.Drawing.Color.Black
        Me.udLoadVolt.Location = New System.Drawing.Point(213, 165)
        Me.udLoadVolt.Margin = New System.Windows.Forms.Padding(0)
        Me.udLoadVolt.Maximum = New Decimal(New Integer() {350, 0, 0, 0})
        Me.udLoadVolt.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udLoadVolt.Name = "udLoadVolt"
        Me.udLoadVolt.Size = New System.Drawing.Size(55, 26)
        Me.udLoadVolt.TabIndex = 10
        Me.udLoadVolt.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'lbMinHealthyVolt
        '
        Me.lbMinHealthyVolt.BackColor = System.Drawing.Color.Transparent
        Me.lbMinHealthyVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMinHealthyVolt.ForeColor = System.Drawing.Color.Black
        Me.lbMinHealthyVolt.Location = New System.Drawing.Point(7, 165)
        Me.lbMinHealthyVolt.Name = "lbMinHealthyVolt"
        Me.lbMinHealthyVolt.Size = New System.Drawing.Size(186, 25)
        Me.lbMinHealthyVolt.TabIndex = 9
        Me.lbMinHealthyVolt.Text = "Min Healthy Voltage"
        Me.lbMinHealthyVolt.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbMinHealthyVolt, "A threshold above which the genset is considered healthy to enter the warm-up sta" & _
                "te")
        '
        'lbMinHealthyFreq
        '
        Me.lbMinHealthyFreq.BackColor = System.Drawing.Color.Transparent
        Me.lbMinHealthyFreq.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMinHealthyFreq.ForeColor = System.Drawing.Color.Black
        Me.lbMinHealthyFreq.Location = New System.Drawing.Point(7, 201)
        Me.lbMinHealthyFreq.Name = "lbMinHealthyFreq"
        Me.lbMinHealthyFreq.Size = New System.Drawing.Size(186, 25)
        Me.lbMinHealthyFreq.TabIndex = 8
        Me.lbMinHealthyFreq.Text = "Min Healthy Frequency"
        Me.lbMinHealthyFreq.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbMinHealthyFreq, "A threshold above which the genset is considered healthy to enter the warm-up sta" & _
                "te" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cbACSys
        '
        Me.cbACSys.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbACSys.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbACSys.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbACSys.ForeColor = System.Drawing.Color.Black
        Me.cbACSys.FormattingEnabled = True
        Me.cbACSys.Items.AddRange(New Object() {"1 Ph 2 Wire", "3 Ph 4 Wire"})
        Me.cbACSys.Location = New System.Drawing.Point(213, 127)
        Me.cbACSys.Name = "cbACSys"
        Me.cbACSys.Size = New System.Drawing.Size(144, 30)
        Me.cbACSys.TabIndex = 7
        '
        'lbACSys
        '
        Me.lbACSys.BackColor = System.Drawing.Color.Transparent
        Me.lbACSys.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbACSys.ForeColor = System.Drawing.Color.Black
        Me.lbACSys.Location = New System.Drawing.Point(7, 130)
        Me.lbACSys.Name = "lbACSys"
        Me.lbACSys.Size = New System.Drawing.Size(186, 25)
        Me.lbACSys.TabIndex = 6
        Me.lbACSys.Text = "AC System"
        Me.lbACSys.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbACSys, "Selection of a single phase or three phase genset")
        '
        'cbPoles
        '
        Me.cbPoles.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbPoles.DisplayMember = "1"
        Me.cbPoles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPoles.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbPoles.ForeColor = System.Drawing.Color.Black
        Me.cbPoles.FormatString = "N0"
        Me.cbPoles.Items.AddRange(New Object() {"2", "4", "6", "8"})
        Me.cbPoles.Location = New System.Drawing.Point(213, 90)
        Me.cbPoles.Name = "cbPoles"
        Me.cbPoles.Size = New System.Drawing.Size(55, 30)
        Me.cbPoles.TabIndex = 5
        Me.cbPoles.ValueMember = "1"
        '
        'lbPoles
        '
        Me.lbPoles.BackColor = System.Drawing.Color.Transparent
        Me.lbPoles.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbPoles.ForeColor = System.Drawing.Color.Black
        Me.lbPoles.Location = New System.Drawing.Point(7, 95)
        Me.lbPoles.Name = "lbPoles"
        Me.lbPoles.Size = New System.Drawing.Size(186, 25)
        Me.lbPoles.TabIndex = 4
        Me.lbPoles.Text = "Number of Poles"
        Me.lbPoles.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbPoles, "Number of poles on the alternator")
        '
        'rbAltFitNo
        '
        Me.rbAltFitNo.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.rbAltFitNo.ForeColor = System.Drawing.Color.Black
        Me.rbAltFitNo.Location = New System.Drawing.Point(309, 60)
        Me.rbAltFitNo.Name = "rbAltFitNo"
        Me.rbAltFitNo.Size = New System.Drawing.Size(90, 25)
        Me.rbAltFitNo.TabIndex = 3
        Me.rbAltFitNo.TabStop = True
        Me.rbAltFitNo.Text = "No"
        Me.rbAltFitNo.UseVisualStyleBackColor = False
        '
        'rbAltFitYes
        '
        Me.rbAltFitYes.Checked = True
        Me.rbAltFitYes.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.rbAltFitYes.ForeColor = System.Drawing.Color.Black
        Me.rbAltFitYes.Location = New System.Drawing.Point(213, 60)
        Me.rbAltFitYes.Name = "rbAltFitYes"
        Me.rbAltFitYes.Size = New System.Drawing.Size(90, 25)
        Me.rbAltFitYes.TabIndex = 2
        Me.rbAltFitYes.TabStop = True
        Me.rbAltFitYes.Text = "Yes"
        Me.rbAltFitYes.UseVisualStyleBackColor = False
        '
        'lbAltFit
        '
        Me.lbAltFit.BackColor = System.Drawing.Color.Transparent
        Me.lbAltFit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbAltFit.ForeColor = System.Drawing.Color.Black
        Me.lbAltFit.Location = New System.Drawing.Point(7, 60)
        Me.lbAltFit.Name = "lbAltFit"
        Me.lbAltFit.Size = New System.Drawing.Size(186, 25)
        Me.lbAltFit.TabIndex = 1
        Me.lbAltFit.Text = "Alternator Present"
        Me.lbAltFit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbAltFit, "If configured ""No"", all the generator related parameters are disabled")
        '
        'lbAltConfig
        '
        Me.lbAltConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbAltConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAltConfig.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbAltConfig.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbAltConfig.ForeColor = System.Drawing.Color.Black
        Me.lbAltConfig.Location = New System.Drawing.Point(0, 0)
        Me.lbAltConfig.Name = "lbAltConfig"
        Me.lbAltConfig.Size = New System.Drawing.Size(482, 50)
        Me.lbAltConfig.TabIndex = 0
        Me.lbAltConfig.Text = "Alternator Configuration     "
        Me.lbAltConfig.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbDGPhaseSeq
        '
        Me.cbDGPhaseSeq.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDGPhaseSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDGPhaseSeq.Enabled = False
        Me.cbDGPhaseSeq.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDGPhaseSeq.ForeColor = System.Drawing.Color.Black
        Me.cbDGPhaseSeq.FormattingEnabled = True
        Me.cbDGPhaseSeq.Items.AddRange(New Object() {"Clockwise", "Anti clockwise"})
        Me.cbDGPhaseSeq.Location = New System.Drawing.Point(213, 230)
        Me.cbDGPhaseSeq.Name = "cbDGPhaseSeq"
        Me.cbDGPhaseSeq.Size = New System.Drawing.Size(159, 30)
        Me.cbDGPhaseSeq.TabIndex = 30
        Me.cbDGPhaseSeq.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(276, 203)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 21)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Hz"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbMinHVolUnit
        '
        Me.lbMinHVolUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbMinHVolUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMinHVolUnit.ForeColor = System.Drawing.Color.Black
        Me.lbMinHVolUnit.Location = New System.Drawing.Point(274, 170)
        Me.lbMinHVolUnit.Name = "lbMinHVolUnit"
        Me.lbMinHVolUnit.Size = New System.Drawing.Size(83, 21)
        Me.lbMinHVolUnit.TabIndex = 27
        Me.lbMinHVolUnit.Text = "Volt Ph-N"
        Me.lbMinHVolUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(7, 235)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 25)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Phase Reversal Detection"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.Label2, "If enabled, the phase sequence other than R-Y-B is considered as phase reversal")
        '
        'tpGenVoltMon
        '
        Me.tpGenVoltMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenVoltMon.Controls.Add(Me.pVoltMon)
        Me.tpGenVoltMon.Location = New System.Drawing.Point(4, 27)
        Me.tpGenVoltMon.Name = "tpGenVoltMon"
        Me.tpGenVoltMon.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGenVoltMon.Size = New System.Drawing.Size(832, 514)
        Me.tpGenVoltMon.TabIndex = 1
        Me.tpGenVoltMon.Text = "Voltage Monitoring"
        Me.tpGenVoltMon.UseVisualStyleBackColor = True
        '
        'pVoltMon
        '
        Me.pVoltMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pVoltMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pVoltMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pVoltMon.Controls.Add(Me.PictureBox4)
        Me.pVoltMon.Controls.Add(Me.lbOVolWarnUnit)
        Me.pVoltMon.Controls.Add(Me.lbOVolShutUnit)
        Me.pVoltMon.Controls.Add(Me.lbUVolWarnUnit)
        Me.pVoltMon.Controls.Add(Me.lbUVolShutUnit)
        Me.pVoltMon.Controls.Add(Me.trOVWarTh)
        Me.pVoltMon.Controls.Add(Me.udOVWarTh)
        Me.pVoltMon.Controls.Add(Me.lbOVWarTh)
        Me.pVoltMon.Controls.Add(Me.chOVWar)
        Me.pVoltMon.Controls.Add(Me.lbOVWar)
        Me.pVoltMon.Controls.Add(Me.trOVShutTh)
        Me.pVoltMon.Controls.Add(Me.udOVShutTh)
        Me.pVoltMon.Controls.Add(Me.lbOVShutTh)
        Me.pVoltMon.Controls.Add(Me.chOVShut)
        Me.pVoltMon.Controls.Add(Me.lbOVShut)
        Me.pVoltMon.Controls.Add(Me.trUVWarTh)
        Me.pVoltMon.Controls.Add(Me.udUVWarTh)
        Me.pVoltMon.Controls.Add(Me.lbUVWarTh)
        Me.pVoltMon.Controls.Add(Me.chUVWar)
        Me.pVoltMon.Controls.Add(Me.lbUVWar)
        Me.pVoltMon.Controls.Add(Me.trUVShutTh)
        Me.pVoltMon.Controls.Add(Me.udUVShutTh)
        Me.pVoltMon.Controls.Add(Me.lbUVShutTh)
        Me.pVoltMon.Controls.Add(Me.chUVShut)
        Me.pVoltMon.Controls.Add(Me.lbUVShut)
        Me.pVoltMon.Controls.Add(Me.lbVoltMon)
        Me.pVoltMon.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pVoltMon.ForeColor = System.Drawing.Color.Black
        Me.pVoltMon.Location = New System.Drawing.Point(200, 92)
        Me.pVoltMon.Name = "pVoltMon"
        Me.pVoltMon.Size = New System.Drawing.Size(430, 324)
        Me.pVoltMon.TabIndex = 3
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox4.Image = My.Resources.Resources.volt
        Me.PictureBox4.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 23
        Me.PictureBox4.TabStop = False
        '
        'lbOVolWarnUnit
        '
        Me.lbOVolWarnUnit.AutoSize = True
        Me.lbOVolWarnUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbOVolWarnUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVolWarnUnit.ForeColor = System.Drawing.Color.Black
        Me.lbOVolWarnUnit.Location = New System.Drawing.Point(166, 289)
        Me.lbOVolWarnUnit.Name = "lbOVolWarnUnit"
        Me.lbOVolWarnUnit.Size = New System.Drawing.Size(82, 22)
        Me.lbOVolWarnUnit.TabIndex = 24
        Me.lbOVolWarnUnit.Text = "Volt Ph-Ph"
        Me.lbOVolWarnUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbOVolShutUnit
        '
        Me.lbOVolShutUnit.AutoSize = True
        Me.lbOVolShutUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbOVolShutUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVolShutUnit.ForeColor = System.Drawing.Color.Black
        Me.lbOVolShutUnit.Location = New System.Drawing.Point(166, 222)
        Me.lbOVolShutUnit.Name = "lbOVolShutUnit"
        Me.lbOVolShutUnit.Size = New System.Drawing.Size(82, 22)
        Me.lbOVolShutUnit.TabIndex = 23
        Me.lbOVolShutUnit.Text = "Volt Ph-Ph"
        Me.lbOVolShutUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbUVolWarnUnit
        '
        Me.lbUVolWarnUnit.AutoSize = True
        Me.lbUVolWarnUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbUVolWarnUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVolWarnUnit.ForeColor = System.Drawing.Color.Black
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
