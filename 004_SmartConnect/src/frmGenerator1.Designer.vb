Partial Class frmGenerator1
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
        Me.cbLMAutoLoadTfr = New System.Windows.Forms.CheckBox()
        Me.lblLMAutoLoadTfr = New System.Windows.Forms.Label()
        Me.chAltVoltLostShtEn = New System.Windows.Forms.CheckBox()
        Me.lblAltVoltLostShtEn = New System.Windows.Forms.Label()
        Me.cbAltPhRevDetection = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.trLoadFreq = New System.Windows.Forms.TrackBar()
        Me.trLoadVolt = New System.Windows.Forms.TrackBar()
        Me.cbDGPhaseRotAct = New System.Windows.Forms.ComboBox()
        Me.lbDGPhaseRot = New System.Windows.Forms.Label()
        Me.lbDGPhaseSeq = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbMinHVolUnit = New System.Windows.Forms.Label()
        Me.udLoadFreq = New System.Windows.Forms.NumericUpDown()
        Me.udLoadVolt = New System.Windows.Forms.NumericUpDown()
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
        Me.tpGenVoltMon = New System.Windows.Forms.TabPage()
        Me.pVoltMon = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lbOVolWarnUnit = New System.Windows.Forms.Label()
        Me.lbOVolShutUnit = New System.Windows.Forms.Label()
        Me.lbUVolWarnUnit = New System.Windows.Forms.Label()
        Me.lbUVolShutUnit = New System.Windows.Forms.Label()
        Me.trOVWarTh = New System.Windows.Forms.TrackBar()
        Me.udOVWarTh = New System.Windows.Forms.NumericUpDown()
        Me.lbOVWarTh = New System.Windows.Forms.Label()
        Me.chOVWar = New System.Windows.Forms.CheckBox()
        Me.lbOVWar = New System.Windows.Forms.Label()
        Me.trOVShutTh = New System.Windows.Forms.TrackBar()
        Me.udOVShutTh = New System.Windows.Forms.NumericUpDown()
        Me.lbOVShutTh = New System.Windows.Forms.Label()
        Me.chOVShut = New System.Windows.Forms.CheckBox()
        Me.lbOVShut = New System.Windows.Forms.Label()
        Me.trUVWarTh = New System.Windows.Forms.TrackBar()
        Me.udUVWarTh = New System.Windows.Forms.NumericUpDown()
        Me.lbUVWarTh = New System.Windows.Forms.Label()
        Me.chUVWar = New System.Windows.Forms.CheckBox()
        Me.lbUVWar = New System.Windows.Forms.Label()
        Me.trUVShutTh = New System.Windows.Forms.TrackBar()
        Me.udUVShutTh = New System.Windows.Forms.NumericUpDown()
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
        Me.udOFWarTh = New System.Windows.Forms.NumericUpDown()
        Me.lbOFWarTh = New System.Windows.Forms.Label()
        Me.chOFWar = New System.Windows.Forms.CheckBox()
        Me.lbOFWar = New System.Windows.Forms.Label()
        Me.trOFShutTh = New System.Windows.Forms.TrackBar()
        Me.udOFShutTh = New System.Windows.Forms.NumericUpDown()
        Me.lbOFShutTh = New System.Windows.Forms.Label()
        Me.chOFShut = New System.Windows.Forms.CheckBox()
        Me.lbOFShut = New System.Windows.Forms.Label()
        Me.trUFWarTh = New System.Windows.Forms.TrackBar()
        Me.udUFWarTh = New System.Windows.Forms.NumericUpDown()
        Me.lbUFWarTh = New System.Windows.Forms.Label()
        Me.chUFWar = New System.Windows.Forms.CheckBox()
        Me.lbUFWar = New System.Windows.Forms.Label()
        Me.trUFShutTh = New System.Windows.Forms.TrackBar()
        Me.udUFShutTh = New System.Windows.Forms.NumericUpDown()
        Me.lbUFShutTh = New System.Windows.Forms.Label()
        Me.chUFShut = New System.Windows.Forms.CheckBox()
        Me.lbUFShut = New System.Windows.Forms.Label()
        Me.lbFreqMon = New System.Windows.Forms.Label()
        Me.tpGenCurrMon = New System.Windows.Forms.TabPage()
        Me.pCurrMon = New System.Windows.Forms.Panel()
        Me.trCTCalibFac = New System.Windows.Forms.TrackBar()
        Me.udCTCalibFac = New System.Windows.Forms.NumericUpDown()
        Me.lblCTCalibFac = New System.Windows.Forms.Label()
        Me.udFLRate = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.trFLRate = New System.Windows.Forms.TrackBar()
        Me.lbLoadUnbalDelayUnit = New System.Windows.Forms.Label()
        Me.trLoadUnbalDelay = New System.Windows.Forms.TrackBar()
        Me.udLoadUnbalDelay = New System.Windows.Forms.NumericUpDown()
        Me.lbLoadUnbalThUnit = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.trLoadUnbalTh = New System.Windows.Forms.TrackBar()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.udLoadUnbalTh = New System.Windows.Forms.NumericUpDown()
        Me.lbOCAction = New System.Windows.Forms.Label()
        Me.cbOCAction = New System.Windows.Forms.ComboBox()
        Me.trOCDelay = New System.Windows.Forms.TrackBar()
        Me.udOCDelay = New System.Windows.Forms.NumericUpDown()
        Me.lbOCDelay = New System.Windows.Forms.Label()
        Me.trOCTh = New System.Windows.Forms.TrackBar()
        Me.udOCTh = New System.Windows.Forms.NumericUpDown()
        Me.lbOCTh = New System.Windows.Forms.Label()
        Me.lbFLRate = New System.Windows.Forms.Label()
        Me.trCTPri = New System.Windows.Forms.TrackBar()
        Me.udCTPri = New System.Windows.Forms.NumericUpDown()
        Me.lbCTPri = New System.Windows.Forms.Label()
        Me.lbCurrMon = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbLoadUnbalTh = New System.Windows.Forms.Label()
        Me.lbLoadUnbalDelay = New System.Windows.Forms.Label()
        Me.lbLoadUnbalAction = New System.Windows.Forms.Label()
        Me.cbLoadUnbalAction = New System.Windows.Forms.ComboBox()
        Me.lbCTLoc = New System.Windows.Forms.Label()
        Me.cbCTLoc = New System.Windows.Forms.ComboBox()
        Me.tpGenLoadMon = New System.Windows.Forms.TabPage()
        Me.pLoadMon = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cbOLAction = New System.Windows.Forms.ComboBox()
        Me.trOLDelay = New System.Windows.Forms.TrackBar()
        Me.udOLDelay = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbOLDelay = New System.Windows.Forms.Label()
        Me.trLoadMonTh = New System.Windows.Forms.TrackBar()
        Me.udLoadMonTh = New System.Windows.Forms.NumericUpDown()
        Me.lbLoadMonTh = New System.Windows.Forms.Label()
        Me.trGenRate = New System.Windows.Forms.TrackBar()
        Me.udGenRate = New System.Windows.Forms.NumericUpDown()
        Me.lbGenRate = New System.Windows.Forms.Label()
        Me.lbLoadMon = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tpGenLoadSharing = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.udLoadSharThres = New System.Windows.Forms.NumericUpDown()
        Me.cbLoadSharing = New System.Windows.Forms.CheckBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.cbStartDGSeq = New System.Windows.Forms.ComboBox()
        Me.cbFailSyncAction = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblPriUnit = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tpGenConfig = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblEcoGenRatingUnit = New System.Windows.Forms.Label()
        Me.udEcoGenRating = New System.Windows.Forms.NumericUpDown()
        Me.lblEcoGenRating = New System.Windows.Forms.Label()
        Me.udEcoLoadRating = New System.Windows.Forms.NumericUpDown()
        Me.lblEcoLoadRatingUnit = New System.Windows.Forms.Label()
        Me.trEcoLoadRating = New System.Windows.Forms.TrackBar()
        Me.lblEcoLoadRating = New System.Windows.Forms.Label()
        Me.trEcoCTPrim = New System.Windows.Forms.TrackBar()
        Me.udEcoCTPrim = New System.Windows.Forms.NumericUpDown()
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
        CType(Me.trCTCalibFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCTCalibFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udFLRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trFLRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadUnbalDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadUnbalDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadUnbalTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadUnbalTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOCDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOCDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOCTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOCTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCTPri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCTPri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGenLoadMon.SuspendLayout()
        Me.pLoadMon.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOLDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOLDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trLoadMonTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udLoadMonTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trGenRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGenRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGenLoadSharing.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.udLoadSharThres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGenConfig.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.udEcoGenRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoLoadRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoLoadRating, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tcGenrator.Controls.Add(Me.tpGenLoadMon)
        Me.tcGenrator.Controls.Add(Me.tpGenLoadSharing)
        Me.tcGenrator.Controls.Add(Me.tpGenConfig)
        Me.tcGenrator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcGenrator.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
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
        Me.tpGenAltConfig.Location = New System.Drawing.Point(4, 31)
        Me.tpGenAltConfig.Name = "tpGenAltConfig"
        Me.tpGenAltConfig.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGenAltConfig.Size = New System.Drawing.Size(832, 510)
        Me.tpGenAltConfig.TabIndex = 0
        Me.tpGenAltConfig.Text = "Alternator Configuration"
        Me.tpGenAltConfig.UseVisualStyleBackColor = True
        '
        'pAltConfig
        '
        Me.pAltConfig.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pAltConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pAltConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAltConfig.Controls.Add(Me.cbLMAutoLoadTfr)
        Me.pAltConfig.Controls.Add(Me.lblLMAutoLoadTfr)
        Me.pAltConfig.Controls.Add(Me.chAltVoltLostShtEn)
        Me.pAltConfig.Controls.Add(Me.lblAltVoltLostShtEn)
        Me.pAltConfig.Controls.Add(Me.cbAltPhRevDetection)
        Me.pAltConfig.Controls.Add(Me.Label2)
        Me.pAltConfig.Controls.Add(Me.PictureBox5)
        Me.pAltConfig.Controls.Add(Me.trLoadFreq)
        Me.pAltConfig.Controls.Add(Me.trLoadVolt)
        Me.pAltConfig.Controls.Add(Me.cbDGPhaseRotAct)
        Me.pAltConfig.Controls.Add(Me.lbDGPhaseRot)
        Me.pAltConfig.Controls.Add(Me.lbDGPhaseSeq)
        Me.pAltConfig.Controls.Add(Me.Label13)
        Me.pAltConfig.Controls.Add(Me.lbMinHVolUnit)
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
        Me.pAltConfig.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.pAltConfig.ForeColor = System.Drawing.Color.Black
        Me.pAltConfig.Location = New System.Drawing.Point(200, 105)
        Me.pAltConfig.Name = "pAltConfig"
        Me.pAltConfig.Size = New System.Drawing.Size(430, 299)
        Me.pAltConfig.TabIndex = 2
        '
        'cbLMAutoLoadTfr
        '
        Me.cbLMAutoLoadTfr.AutoSize = True
        Me.cbLMAutoLoadTfr.Location = New System.Drawing.Point(221, 335)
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
        Me.lblLMAutoLoadTfr.Location = New System.Drawing.Point(7, 324)
        Me.lblLMAutoLoadTfr.Name = "lblLMAutoLoadTfr"
        Me.lblLMAutoLoadTfr.Size = New System.Drawing.Size(186, 25)
        Me.lblLMAutoLoadTfr.TabIndex = 39
        Me.lblLMAutoLoadTfr.Text = "Auto Load Transfer"
        Me.lblLMAutoLoadTfr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chAltVoltLostShtEn
        '
        Me.chAltVoltLostShtEn.AutoSize = True
        Me.chAltVoltLostShtEn.BackColor = System.Drawing.SystemColors.Control
        Me.chAltVoltLostShtEn.Checked = True
        Me.chAltVoltLostShtEn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chAltVoltLostShtEn.Location = New System.Drawing.Point(221, 305)
        Me.chAltVoltLostShtEn.Name = "chAltVoltLostShtEn"
        Me.chAltVoltLostShtEn.Size = New System.Drawing.Size(15, 14)
        Me.chAltVoltLostShtEn.TabIndex = 36
        Me.ttGenerator.SetToolTip(Me.chAltVoltLostShtEn, "This alarm is raised if the alternator voltage does not cross 50V rms by the end o" & _
        "f 2 seconds from the crank disconnect event.")
        Me.chAltVoltLostShtEn.UseVisualStyleBackColor = False
        '
        'lblAltVoltLostShtEn
        '
        Me.lblAltVoltLostShtEn.BackColor = System.Drawing.Color.Transparent
        Me.lblAltVoltLostShtEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAltVoltLostShtEn.ForeColor = System.Drawing.Color.Black
        Me.lblAltVoltLostShtEn.Location = New System.Drawing.Point(5, 294)
        Me.lblAltVoltLostShtEn.Name = "lblAltVoltLostShtEn"
        Me.lblAltVoltLostShtEn.Size = New System.Drawing.Size(210, 30)
        Me.lblAltVoltLostShtEn.TabIndex = 38
        Me.lblAltVoltLostShtEn.Text = "Alt Voltage Lost Shutdown"
        Me.lblAltVoltLostShtEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lblAltVoltLostShtEn, "This alarm is raised if the alternator voltage does not cross 50V rms by the end o" & _
        "f 2 seconds from the crank disconnect event.")
        '
        'cbAltPhRevDetection
        '
        Me.cbAltPhRevDetection.AutoSize = True
        Me.cbAltPhRevDetection.BackColor = System.Drawing.SystemColors.Control
        Me.cbAltPhRevDetection.Location = New System.Drawing.Point(225, 231)
        Me.cbAltPhRevDetection.Name = "cbAltPhRevDetection"
        Me.cbAltPhRevDetection.Size = New System.Drawing.Size(15, 14)
        Me.cbAltPhRevDetection.TabIndex = 35
        Me.cbAltPhRevDetection.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 225)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 25)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Phase Reversal Detection"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.main_alternator_image___Copy
        Me.PictureBox5.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 23
        Me.PictureBox5.TabStop = False
        '
        'trLoadFreq
        '
        Me.trLoadFreq.AutoSize = False
        Me.trLoadFreq.Location = New System.Drawing.Point(304, 188)
        Me.trLoadFreq.Maximum = 65
        Me.trLoadFreq.Minimum = 40
        Me.trLoadFreq.Name = "trLoadFreq"
        Me.trLoadFreq.Size = New System.Drawing.Size(109, 25)
        Me.trLoadFreq.TabIndex = 13
        Me.trLoadFreq.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttGenerator.SetToolTip(Me.trLoadFreq, "A threshold above which the genset is considered healthy for taking the electrica" & _
        "l load.")
        Me.trLoadFreq.Value = 45
        '
        'trLoadVolt
        '
        Me.trLoadVolt.AutoSize = False
        Me.trLoadVolt.Location = New System.Drawing.Point(304, 156)
        Me.trLoadVolt.Maximum = 250
        Me.trLoadVolt.Minimum = 90
        Me.trLoadVolt.Name = "trLoadVolt"
        Me.trLoadVolt.Size = New System.Drawing.Size(109, 25)
        Me.trLoadVolt.TabIndex = 11
        Me.trLoadVolt.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttGenerator.SetToolTip(Me.trLoadVolt, "A threshold above which the genset is considered healthy for taking the electrica" & _
        "l load.")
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
        Me.cbDGPhaseRotAct.Location = New System.Drawing.Point(193, 254)
        Me.cbDGPhaseRotAct.Name = "cbDGPhaseRotAct"
        Me.cbDGPhaseRotAct.Size = New System.Drawing.Size(159, 30)
        Me.cbDGPhaseRotAct.TabIndex = 32
        '
        'lbDGPhaseRot
        '
        Me.lbDGPhaseRot.BackColor = System.Drawing.Color.Transparent
        Me.lbDGPhaseRot.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDGPhaseRot.ForeColor = System.Drawing.Color.Black
        Me.lbDGPhaseRot.Location = New System.Drawing.Point(3, 256)
        Me.lbDGPhaseRot.Name = "lbDGPhaseRot"
        Me.lbDGPhaseRot.Size = New System.Drawing.Size(187, 25)
        Me.lbDGPhaseRot.TabIndex = 31
        Me.lbDGPhaseRot.Text = "Phase Reversal Action"
        Me.lbDGPhaseRot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDGPhaseSeq
        '
        Me.lbDGPhaseSeq.BackColor = System.Drawing.Color.Transparent
        Me.lbDGPhaseSeq.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDGPhaseSeq.ForeColor = System.Drawing.Color.Black
        Me.lbDGPhaseSeq.Location = New System.Drawing.Point(3, 223)
        Me.lbDGPhaseSeq.Name = "lbDGPhaseSeq"
        Me.lbDGPhaseSeq.Size = New System.Drawing.Size(150, 25)
        Me.lbDGPhaseSeq.TabIndex = 29
        Me.lbDGPhaseSeq.Text = "Phase Sequence"
        Me.lbDGPhaseSeq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDGPhaseSeq.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(251, 192)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 21)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Hz"
        Me.ttGenerator.SetToolTip(Me.Label13, "A threshold above which the genset is considered healthy for taking the electrica" & _
        "l load.")
        '
        'lbMinHVolUnit
        '
        Me.lbMinHVolUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbMinHVolUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMinHVolUnit.ForeColor = System.Drawing.Color.Black
        Me.lbMinHVolUnit.Location = New System.Drawing.Point(251, 159)
        Me.lbMinHVolUnit.Name = "lbMinHVolUnit"
        Me.lbMinHVolUnit.Size = New System.Drawing.Size(47, 21)
        Me.lbMinHVolUnit.TabIndex = 27
        Me.lbMinHVolUnit.Text = "Volt Ph-Ph"
        Me.ttGenerator.SetToolTip(Me.lbMinHVolUnit, "A threshold above which the genset is considered healthy for taking the electrica" & _
        "l load.")
        '
        'udLoadFreq
        '
        Me.udLoadFreq.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadFreq.ForeColor = System.Drawing.Color.Black
        Me.udLoadFreq.Location = New System.Drawing.Point(193, 190)
        Me.udLoadFreq.Margin = New System.Windows.Forms.Padding(0)
        Me.udLoadFreq.Maximum = New Decimal(New Integer() {65, 0, 0, 0})
        Me.udLoadFreq.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.udLoadFreq.Name = "udLoadFreq"
        Me.udLoadFreq.Size = New System.Drawing.Size(55, 26)
        Me.udLoadFreq.TabIndex = 12
        Me.ttGenerator.SetToolTip(Me.udLoadFreq, "A threshold above which the genset is considered healthy for taking the electrica" & _
        "l load.")
        Me.udLoadFreq.Value = New Decimal(New Integer() {45, 0, 0, 0})
        '
        'udLoadVolt
        '
        Me.udLoadVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadVolt.ForeColor = System.Drawing.Color.Black
        Me.udLoadVolt.Location = New System.Drawing.Point(193, 160)
        Me.udLoadVolt.Margin = New System.Windows.Forms.Padding(0)
        Me.udLoadVolt.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.udLoadVolt.Minimum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.udLoadVolt.Name = "udLoadVolt"
        Me.udLoadVolt.Size = New System.Drawing.Size(55, 26)
        Me.udLoadVolt.TabIndex = 10
        Me.ttGenerator.SetToolTip(Me.udLoadVolt, "A threshold above which the genset is considered healthy for taking the electrica" & _
        "l load.")
        Me.udLoadVolt.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'lbMinHealthyVolt
        '
        Me.lbMinHealthyVolt.BackColor = System.Drawing.Color.Transparent
        Me.lbMinHealthyVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMinHealthyVolt.ForeColor = System.Drawing.Color.Black
        Me.lbMinHealthyVolt.Location = New System.Drawing.Point(3, 156)
        Me.lbMinHealthyVolt.Name = "lbMinHealthyVolt"
        Me.lbMinHealthyVolt.Size = New System.Drawing.Size(159, 25)
        Me.lbMinHealthyVolt.TabIndex = 9
        Me.lbMinHealthyVolt.Text = "Min Healthy Voltage"
        Me.lbMinHealthyVolt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbMinHealthyVolt, "A threshold above which the genset is considered healthy for taking the electrica" & _
        "l load.")
        '
        'lbMinHealthyFreq
        '
        Me.lbMinHealthyFreq.BackColor = System.Drawing.Color.Transparent
        Me.lbMinHealthyFreq.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMinHealthyFreq.ForeColor = System.Drawing.Color.Black
        Me.lbMinHealthyFreq.Location = New System.Drawing.Point(3, 188)
        Me.lbMinHealthyFreq.Name = "lbMinHealthyFreq"
        Me.lbMinHealthyFreq.Size = New System.Drawing.Size(187, 25)
        Me.lbMinHealthyFreq.TabIndex = 8
        Me.lbMinHealthyFreq.Text = "Min Healthy Frequency"
        Me.lbMinHealthyFreq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbMinHealthyFreq, "A threshold above which the genset is considered healthy for taking the electrica" & _
        "l load.")
        '
        'cbACSys
        '
        Me.cbACSys.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbACSys.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbACSys.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbACSys.ForeColor = System.Drawing.Color.Black
        Me.cbACSys.FormattingEnabled = True
        Me.cbACSys.Items.AddRange(New Object() {"1 Ph 2 Wire", "3 Ph 4 Wire"})
        Me.cbACSys.Location = New System.Drawing.Point(193, 126)
        Me.cbACSys.Name = "cbACSys"
        Me.cbACSys.Size = New System.Drawing.Size(144, 30)
        Me.cbACSys.TabIndex = 7
        '
        'lbACSys
        '
        Me.lbACSys.BackColor = System.Drawing.Color.Transparent
        Me.lbACSys.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbACSys.ForeColor = System.Drawing.Color.Black
        Me.lbACSys.Location = New System.Drawing.Point(3, 124)
        Me.lbACSys.Name = "lbACSys"
        Me.lbACSys.Size = New System.Drawing.Size(150, 25)
        Me.lbACSys.TabIndex = 6
        Me.lbACSys.Text = "AC System"
        Me.lbACSys.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.cbPoles.Location = New System.Drawing.Point(193, 92)
        Me.cbPoles.Name = "cbPoles"
        Me.cbPoles.Size = New System.Drawing.Size(47, 30)
        Me.cbPoles.TabIndex = 5
        Me.cbPoles.ValueMember = "1"
        '
        'lbPoles
        '
        Me.lbPoles.BackColor = System.Drawing.Color.Transparent
        Me.lbPoles.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbPoles.ForeColor = System.Drawing.Color.Black
        Me.lbPoles.Location = New System.Drawing.Point(3, 92)
        Me.lbPoles.Name = "lbPoles"
        Me.lbPoles.Size = New System.Drawing.Size(150, 25)
        Me.lbPoles.TabIndex = 4
        Me.lbPoles.Text = "No of Poles"
        Me.lbPoles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbAltFitNo
        '
        Me.rbAltFitNo.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.rbAltFitNo.ForeColor = System.Drawing.Color.Black
        Me.rbAltFitNo.Location = New System.Drawing.Point(289, 60)
        Me.rbAltFitNo.Name = "rbAltFitNo"
        Me.rbAltFitNo.Size = New System.Drawing.Size(90, 25)
        Me.rbAltFitNo.TabIndex = 3
        Me.rbAltFitNo.TabStop = True
        Me.rbAltFitNo.Text = "No"
        Me.rbAltFitNo.UseVisualStyleBackColor = False
        '
        'rbAltFitYes
        '
        Me.rbAltFitYes.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.rbAltFitYes.ForeColor = System.Drawing.Color.Black
        Me.rbAltFitYes.Location = New System.Drawing.Point(193, 60)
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
        Me.lbAltFit.Location = New System.Drawing.Point(3, 60)
        Me.lbAltFit.Name = "lbAltFit"
        Me.lbAltFit.Size = New System.Drawing.Size(150, 25)
        Me.lbAltFit.TabIndex = 1
        Me.lbAltFit.Text = "Alternator Fitted"
        Me.lbAltFit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.lbAltConfig.Size = New System.Drawing.Size(428, 50)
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
        Me.cbDGPhaseSeq.Location = New System.Drawing.Point(193, 220)
        Me.cbDGPhaseSeq.Name = "cbDGPhaseSeq"
        Me.cbDGPhaseSeq.Size = New System.Drawing.Size(159, 30)
        Me.cbDGPhaseSeq.TabIndex = 30
        Me.cbDGPhaseSeq.Visible = False
        '
        'tpGenVoltMon
        '
        Me.tpGenVoltMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenVoltMon.Controls.Add(Me.pVoltMon)
        Me.tpGenVoltMon.Location = New System.Drawing.Point(4, 31)
        Me.tpGenVoltMon.Name = "tpGenVoltMon"
        Me.tpGenVoltMon.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGenVoltMon.Size = New System.Drawing.Size(832, 510)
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
        Me.pVoltMon.Location = New System.Drawing.Point(206, 120)
        Me.pVoltMon.Name = "pVoltMon"
        Me.pVoltMon.Size = New System.Drawing.Size(430, 324)
        Me.pVoltMon.TabIndex = 3
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.volt
        Me.PictureBox4.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(71, 44)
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
        Me.lbOVolWarnUnit.Location = New System.Drawing.Point(163, 289)
        Me.lbOVolWarnUnit.Name = "lbOVolWarnUnit"
        Me.lbOVolWarnUnit.Size = New System.Drawing.Size(82, 22)
        Me.lbOVolWarnUnit.TabIndex = 24
        Me.lbOVolWarnUnit.Text = "Volt Ph-Ph"
        '
        'lbOVolShutUnit
        '
        Me.lbOVolShutUnit.AutoSize = True
        Me.lbOVolShutUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbOVolShutUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVolShutUnit.ForeColor = System.Drawing.Color.Black
        Me.lbOVolShutUnit.Location = New System.Drawing.Point(163, 222)
        Me.lbOVolShutUnit.Name = "lbOVolShutUnit"
        Me.lbOVolShutUnit.Size = New System.Drawing.Size(82, 22)
        Me.lbOVolShutUnit.TabIndex = 23
        Me.lbOVolShutUnit.Text = "Volt Ph-Ph"
        '
        'lbUVolWarnUnit
        '
        Me.lbUVolWarnUnit.AutoSize = True
        Me.lbUVolWarnUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbUVolWarnUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVolWarnUnit.ForeColor = System.Drawing.Color.Black
        Me.lbUVolWarnUnit.Location = New System.Drawing.Point(163, 155)
        Me.lbUVolWarnUnit.Name = "lbUVolWarnUnit"
        Me.lbUVolWarnUnit.Size = New System.Drawing.Size(82, 22)
        Me.lbUVolWarnUnit.TabIndex = 22
        Me.lbUVolWarnUnit.Text = "Volt Ph-Ph"
        '
        'lbUVolShutUnit
        '
        Me.lbUVolShutUnit.AutoSize = True
        Me.lbUVolShutUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbUVolShutUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVolShutUnit.ForeColor = System.Drawing.Color.Black
        Me.lbUVolShutUnit.Location = New System.Drawing.Point(163, 88)
        Me.lbUVolShutUnit.Name = "lbUVolShutUnit"
        Me.lbUVolShutUnit.Size = New System.Drawing.Size(82, 22)
        Me.lbUVolShutUnit.TabIndex = 21
        Me.lbUVolShutUnit.Text = "Volt Ph-Ph"
        '
        'trOVWarTh
        '
        Me.trOVWarTh.AutoSize = False
        Me.trOVWarTh.Enabled = False
        Me.trOVWarTh.Location = New System.Drawing.Point(276, 288)
        Me.trOVWarTh.Maximum = 800
        Me.trOVWarTh.Name = "trOVWarTh"
        Me.trOVWarTh.Size = New System.Drawing.Size(140, 25)
        Me.trOVWarTh.TabIndex = 20
        Me.trOVWarTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOVWarTh.Value = 250
        '
        'udOVWarTh
        '
        Me.udOVWarTh.BackColor = System.Drawing.Color.White
        Me.udOVWarTh.Enabled = False
        Me.udOVWarTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOVWarTh.ForeColor = System.Drawing.Color.Black
        Me.udOVWarTh.Location = New System.Drawing.Point(109, 286)
        Me.udOVWarTh.Maximum = New Decimal(New Integer() {800, 0, 0, 0})
        Me.udOVWarTh.Name = "udOVWarTh"
        Me.udOVWarTh.Size = New System.Drawing.Size(51, 26)
        Me.udOVWarTh.TabIndex = 19
        Me.udOVWarTh.Value = New Decimal(New Integer() {250, 0, 0, 0})
        '
        'lbOVWarTh
        '
        Me.lbOVWarTh.BackColor = System.Drawing.Color.Transparent
        Me.lbOVWarTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVWarTh.Location = New System.Drawing.Point(5, 286)
        Me.lbOVWarTh.Name = "lbOVWarTh"
        Me.lbOVWarTh.Size = New System.Drawing.Size(100, 25)
        Me.lbOVWarTh.TabIndex = 18
        Me.lbOVWarTh.Text = "Threshold"
        Me.lbOVWarTh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chOVWar
        '
        Me.chOVWar.AutoSize = True
        Me.chOVWar.BackColor = System.Drawing.SystemColors.Control
        Me.chOVWar.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chOVWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chOVWar.ForeColor = System.Drawing.Color.Black
        Me.chOVWar.Location = New System.Drawing.Point(276, 268)
        Me.chOVWar.Name = "chOVWar"
        Me.chOVWar.Size = New System.Drawing.Size(15, 14)
        Me.chOVWar.TabIndex = 17
        Me.chOVWar.UseVisualStyleBackColor = False
        '
        'lbOVWar
        '
        Me.lbOVWar.BackColor = System.Drawing.Color.Transparent
        Me.lbOVWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVWar.ForeColor = System.Drawing.Color.Black
        Me.lbOVWar.Location = New System.Drawing.Point(3, 261)
        Me.lbOVWar.Name = "lbOVWar"
        Me.lbOVWar.Size = New System.Drawing.Size(250, 25)
        Me.lbOVWar.TabIndex = 16
        Me.lbOVWar.Text = "Over Voltage Warning Enable"
        Me.lbOVWar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trOVShutTh
        '
        Me.trOVShutTh.AutoSize = False
        Me.trOVShutTh.Enabled = False
        Me.trOVShutTh.Location = New System.Drawing.Point(276, 221)
        Me.trOVShutTh.Maximum = 800
        Me.trOVShutTh.Name = "trOVShutTh"
        Me.trOVShutTh.Size = New System.Drawing.Size(136, 25)
        Me.trOVShutTh.TabIndex = 15
        Me.trOVShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOVShutTh.Value = 250
        '
        'udOVShutTh
        '
        Me.udOVShutTh.BackColor = System.Drawing.Color.White
        Me.udOVShutTh.Enabled = False
        Me.udOVShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOVShutTh.ForeColor = System.Drawing.Color.Black
        Me.udOVShutTh.Location = New System.Drawing.Point(109, 219)
        Me.udOVShutTh.Maximum = New Decimal(New Integer() {800, 0, 0, 0})
        Me.udOVShutTh.Name = "udOVShutTh"
        Me.udOVShutTh.Size = New System.Drawing.Size(51, 26)
        Me.udOVShutTh.TabIndex = 14
        Me.udOVShutTh.Value = New Decimal(New Integer() {250, 0, 0, 0})
        '
        'lbOVShutTh
        '
        Me.lbOVShutTh.BackColor = System.Drawing.Color.Transparent
        Me.lbOVShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVShutTh.Location = New System.Drawing.Point(5, 219)
        Me.lbOVShutTh.Name = "lbOVShutTh"
        Me.lbOVShutTh.Size = New System.Drawing.Size(100, 25)
        Me.lbOVShutTh.TabIndex = 13
        Me.lbOVShutTh.Text = "Threshold"
        Me.lbOVShutTh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chOVShut
        '
        Me.chOVShut.AutoSize = True
        Me.chOVShut.BackColor = System.Drawing.SystemColors.Control
        Me.chOVShut.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chOVShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chOVShut.ForeColor = System.Drawing.Color.Black
        Me.chOVShut.Location = New System.Drawing.Point(276, 201)
        Me.chOVShut.Name = "chOVShut"
        Me.chOVShut.Size = New System.Drawing.Size(15, 14)
        Me.chOVShut.TabIndex = 12
        Me.chOVShut.UseVisualStyleBackColor = False
        '
        'lbOVShut
        '
        Me.lbOVShut.BackColor = System.Drawing.Color.Transparent
        Me.lbOVShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVShut.ForeColor = System.Drawing.Color.Black
        Me.lbOVShut.Location = New System.Drawing.Point(3, 194)
        Me.lbOVShut.Name = "lbOVShut"
        Me.lbOVShut.Size = New System.Drawing.Size(250, 25)
        Me.lbOVShut.TabIndex = 11
        Me.lbOVShut.Text = "Over Voltage Shutdown Enable"
        Me.lbOVShut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trUVWarTh
        '
        Me.trUVWarTh.AutoSize = False
        Me.trUVWarTh.Enabled = False
        Me.trUVWarTh.Location = New System.Drawing.Point(276, 153)
        Me.trUVWarTh.Maximum = 400
        Me.trUVWarTh.Name = "trUVWarTh"
        Me.trUVWarTh.Size = New System.Drawing.Size(140, 25)
        Me.trUVWarTh.TabIndex = 10
        Me.trUVWarTh.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udUVWarTh
        '
        Me.udUVWarTh.BackColor = System.Drawing.Color.White
        Me.udUVWarTh.Enabled = False
        Me.udUVWarTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUVWarTh.ForeColor = System.Drawing.Color.Black
        Me.udUVWarTh.Location = New System.Drawing.Point(109, 152)
        Me.udUVWarTh.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udUVWarTh.Name = "udUVWarTh"
        Me.udUVWarTh.Size = New System.Drawing.Size(51, 26)
        Me.udUVWarTh.TabIndex = 9
        '
        'lbUVWarTh
        '
        Me.lbUVWarTh.BackColor = System.Drawing.Color.Transparent
        Me.lbUVWarTh.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUVWarTh.Location = New System.Drawing.Point(5, 152)
        Me.lbUVWarTh.Name = "lbUVWarTh"
        Me.lbUVWarTh.Size = New System.Drawing.Size(100, 25)
        Me.lbUVWarTh.TabIndex = 8
        Me.lbUVWarTh.Text = "Threshold"
        Me.lbUVWarTh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chUVWar
        '
        Me.chUVWar.AutoSize = True
        Me.chUVWar.BackColor = System.Drawing.SystemColors.Control
        Me.chUVWar.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chUVWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chUVWar.ForeColor = System.Drawing.Color.Black
        Me.chUVWar.Location = New System.Drawing.Point(276, 134)
        Me.chUVWar.Name = "chUVWar"
        Me.chUVWar.Size = New System.Drawing.Size(15, 14)
        Me.chUVWar.TabIndex = 7
        Me.chUVWar.UseVisualStyleBackColor = False
        '
        'lbUVWar
        '
        Me.lbUVWar.BackColor = System.Drawing.Color.Transparent
        Me.lbUVWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVWar.ForeColor = System.Drawing.Color.Black
        Me.lbUVWar.Location = New System.Drawing.Point(3, 127)
        Me.lbUVWar.Name = "lbUVWar"
        Me.lbUVWar.Size = New System.Drawing.Size(250, 25)
        Me.lbUVWar.TabIndex = 6
        Me.lbUVWar.Text = "Under Voltage Warning Enable"
        Me.lbUVWar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trUVShutTh
        '
        Me.trUVShutTh.AutoSize = False
        Me.trUVShutTh.Enabled = False
        Me.trUVShutTh.Location = New System.Drawing.Point(276, 86)
        Me.trUVShutTh.Maximum = 400
        Me.trUVShutTh.Name = "trUVShutTh"
        Me.trUVShutTh.Size = New System.Drawing.Size(140, 25)
        Me.trUVShutTh.TabIndex = 5
        Me.trUVShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udUVShutTh
        '
        Me.udUVShutTh.BackColor = System.Drawing.Color.White
        Me.udUVShutTh.Enabled = False
        Me.udUVShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUVShutTh.ForeColor = System.Drawing.Color.Black
        Me.udUVShutTh.Location = New System.Drawing.Point(109, 85)
        Me.udUVShutTh.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udUVShutTh.Name = "udUVShutTh"
        Me.udUVShutTh.Size = New System.Drawing.Size(51, 26)
        Me.udUVShutTh.TabIndex = 4
        '
        'lbUVShutTh
        '
        Me.lbUVShutTh.BackColor = System.Drawing.Color.Transparent
        Me.lbUVShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVShutTh.Location = New System.Drawing.Point(5, 85)
        Me.lbUVShutTh.Name = "lbUVShutTh"
        Me.lbUVShutTh.Size = New System.Drawing.Size(100, 25)
        Me.lbUVShutTh.TabIndex = 3
        Me.lbUVShutTh.Text = "Threshold"
        Me.lbUVShutTh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chUVShut
        '
        Me.chUVShut.AutoSize = True
        Me.chUVShut.BackColor = System.Drawing.SystemColors.Control
        Me.chUVShut.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chUVShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chUVShut.ForeColor = System.Drawing.Color.Black
        Me.chUVShut.Location = New System.Drawing.Point(276, 67)
        Me.chUVShut.Name = "chUVShut"
        Me.chUVShut.Size = New System.Drawing.Size(15, 14)
        Me.chUVShut.TabIndex = 2
        Me.chUVShut.UseVisualStyleBackColor = False
        '
        'lbUVShut
        '
        Me.lbUVShut.BackColor = System.Drawing.Color.Transparent
        Me.lbUVShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVShut.ForeColor = System.Drawing.Color.Black
        Me.lbUVShut.Location = New System.Drawing.Point(3, 60)
        Me.lbUVShut.Name = "lbUVShut"
        Me.lbUVShut.Size = New System.Drawing.Size(250, 25)
        Me.lbUVShut.TabIndex = 1
        Me.lbUVShut.Text = "Under Voltage Shutdown Enable"
        Me.lbUVShut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbVoltMon
        '
        Me.lbVoltMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbVoltMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbVoltMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbVoltMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbVoltMon.ForeColor = System.Drawing.Color.Black
        Me.lbVoltMon.Location = New System.Drawing.Point(0, 0)
        Me.lbVoltMon.Name = "lbVoltMon"
        Me.lbVoltMon.Size = New System.Drawing.Size(428, 50)
        Me.lbVoltMon.TabIndex = 0
        Me.lbVoltMon.Text = "Voltage Monitoring"
        Me.lbVoltMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpGenFreqMon
        '
        Me.tpGenFreqMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenFreqMon.Controls.Add(Me.pFreqMon)
        Me.tpGenFreqMon.Location = New System.Drawing.Point(4, 31)
        Me.tpGenFreqMon.Name = "tpGenFreqMon"
        Me.tpGenFreqMon.Size = New System.Drawing.Size(832, 510)
        Me.tpGenFreqMon.TabIndex = 2
        Me.tpGenFreqMon.Text = "Frequency Monitoring"
        Me.tpGenFreqMon.UseVisualStyleBackColor = True
        '
        'pFreqMon
        '
        Me.pFreqMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pFreqMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pFreqMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFreqMon.Controls.Add(Me.PictureBox3)
        Me.pFreqMon.Controls.Add(Me.Label10)
        Me.pFreqMon.Controls.Add(Me.Label9)
        Me.pFreqMon.Controls.Add(Me.Label8)
        Me.pFreqMon.Controls.Add(Me.Label7)
        Me.pFreqMon.Controls.Add(Me.trOFWarTh)
        Me.pFreqMon.Controls.Add(Me.udOFWarTh)
        Me.pFreqMon.Controls.Add(Me.lbOFWarTh)
        Me.pFreqMon.Controls.Add(Me.chOFWar)
        Me.pFreqMon.Controls.Add(Me.lbOFWar)
        Me.pFreqMon.Controls.Add(Me.trOFShutTh)
        Me.pFreqMon.Controls.Add(Me.udOFShutTh)
        Me.pFreqMon.Controls.Add(Me.lbOFShutTh)
        Me.pFreqMon.Controls.Add(Me.chOFShut)
        Me.pFreqMon.Controls.Add(Me.lbOFShut)
        Me.pFreqMon.Controls.Add(Me.trUFWarTh)
        Me.pFreqMon.Controls.Add(Me.udUFWarTh)
        Me.pFreqMon.Controls.Add(Me.lbUFWarTh)
        Me.pFreqMon.Controls.Add(Me.chUFWar)
        Me.pFreqMon.Controls.Add(Me.lbUFWar)
        Me.pFreqMon.Controls.Add(Me.trUFShutTh)
        Me.pFreqMon.Controls.Add(Me.udUFShutTh)
        Me.pFreqMon.Controls.Add(Me.lbUFShutTh)
        Me.pFreqMon.Controls.Add(Me.chUFShut)
        Me.pFreqMon.Controls.Add(Me.lbUFShut)
        Me.pFreqMon.Controls.Add(Me.lbFreqMon)
        Me.pFreqMon.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pFreqMon.ForeColor = System.Drawing.Color.Black
        Me.pFreqMon.Location = New System.Drawing.Point(200, 91)
        Me.pFreqMon.Name = "pFreqMon"
        Me.pFreqMon.Size = New System.Drawing.Size(430, 326)
        Me.pFreqMon.TabIndex = 22
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.freq
        Me.PictureBox3.Location = New System.Drawing.Point(8, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 23
        Me.PictureBox3.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(162, 288)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 22)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Hz"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(162, 221)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 22)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Hz"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(162, 154)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 22)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Hz"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(162, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 22)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Hz"
        '
        'trOFWarTh
        '
        Me.trOFWarTh.AutoSize = False
        Me.trOFWarTh.Enabled = False
        Me.trOFWarTh.Location = New System.Drawing.Point(212, 286)
        Me.trOFWarTh.Maximum = 70
        Me.trOFWarTh.Minimum = 25
        Me.trOFWarTh.Name = "trOFWarTh"
        Me.trOFWarTh.Size = New System.Drawing.Size(200, 25)
        Me.trOFWarTh.TabIndex = 20
        Me.trOFWarTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOFWarTh.Value = 25
        '
        'udOFWarTh
        '
        Me.udOFWarTh.BackColor = System.Drawing.Color.White
        Me.udOFWarTh.Enabled = False
        Me.udOFWarTh.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udOFWarTh.ForeColor = System.Drawing.Color.Black
        Me.udOFWarTh.Location = New System.Drawing.Point(105, 286)
        Me.udOFWarTh.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.udOFWarTh.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udOFWarTh.Name = "udOFWarTh"
        Me.udOFWarTh.Size = New System.Drawing.Size(51, 26)
        Me.udOFWarTh.TabIndex = 19
        Me.udOFWarTh.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'lbOFWarTh
        '
        Me.lbOFWarTh.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOFWarTh.ForeColor = System.Drawing.Color.Black
        Me.lbOFWarTh.Location = New System.Drawing.Point(5, 286)
        Me.lbOFWarTh.Name = "lbOFWarTh"
        Me.lbOFWarTh.Size = New System.Drawing.Size(100, 25)
        Me.lbOFWarTh.TabIndex = 18
        Me.lbOFWarTh.Text = "Threshold"
        Me.lbOFWarTh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chOFWar
        '
        Me.chOFWar.AutoSize = True
        Me.chOFWar.BackColor = System.Drawing.Color.PapayaWhip
        Me.chOFWar.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chOFWar.ForeColor = System.Drawing.Color.Black
        Me.chOFWar.Location = New System.Drawing.Point(282, 266)
        Me.chOFWar.Name = "chOFWar"
        Me.chOFWar.Size = New System.Drawing.Size(15, 14)
        Me.chOFWar.TabIndex = 17
        Me.chOFWar.UseVisualStyleBackColor = False
        '
        'lbOFWar
        '
        Me.lbOFWar.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOFWar.ForeColor = System.Drawing.Color.Black
        Me.lbOFWar.Location = New System.Drawing.Point(3, 261)
        Me.lbOFWar.Name = "lbOFWar"
        Me.lbOFWar.Size = New System.Drawing.Size(270, 25)
        Me.lbOFWar.TabIndex = 16
        Me.lbOFWar.Text = "Over Frequency Warning Enable"
        Me.lbOFWar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trOFShutTh
        '
        Me.trOFShutTh.AutoSize = False
        Me.trOFShutTh.Enabled = False
        Me.trOFShutTh.Location = New System.Drawing.Point(212, 219)
        Me.trOFShutTh.Maximum = 70
        Me.trOFShutTh.Minimum = 25
        Me.trOFShutTh.Name = "trOFShutTh"
        Me.trOFShutTh.Size = New System.Drawing.Size(200, 25)
        Me.trOFShutTh.TabIndex = 15
        Me.trOFShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOFShutTh.Value = 25
        '
        'udOFShutTh
        '
        Me.udOFShutTh.BackColor = System.Drawing.Color.White
        Me.udOFShutTh.Enabled = False
        Me.udOFShutTh.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udOFShutTh.ForeColor = System.Drawing.Color.Black
        Me.udOFShutTh.Location = New System.Drawing.Point(105, 219)
        Me.udOFShutTh.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.udOFShutTh.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udOFShutTh.Name = "udOFShutTh"
        Me.udOFShutTh.Size = New System.Drawing.Size(51, 26)
        Me.udOFShutTh.TabIndex = 14
        Me.udOFShutTh.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'lbOFShutTh
        '
        Me.lbOFShutTh.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOFShutTh.ForeColor = System.Drawing.Color.Black
        Me.lbOFShutTh.Location = New System.Drawing.Point(5, 219)
        Me.lbOFShutTh.Name = "lbOFShutTh"
        Me.lbOFShutTh.Size = New System.Drawing.Size(100, 25)
        Me.lbOFShutTh.TabIndex = 13
        Me.lbOFShutTh.Text = "Threshold"
        Me.lbOFShutTh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chOFShut
        '
        Me.chOFShut.AutoSize = True
        Me.chOFShut.BackColor = System.Drawing.Color.PapayaWhip
        Me.chOFShut.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chOFShut.ForeColor = System.Drawing.Color.Black
        Me.chOFShut.Location = New System.Drawing.Point(282, 200)
        Me.chOFShut.Name = "chOFShut"
        Me.chOFShut.Size = New System.Drawing.Size(15, 14)
        Me.chOFShut.TabIndex = 12
        Me.chOFShut.UseVisualStyleBackColor = False
        '
        'lbOFShut
        '
        Me.lbOFShut.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOFShut.ForeColor = System.Drawing.Color.Black
        Me.lbOFShut.Location = New System.Drawing.Point(3, 194)
        Me.lbOFShut.Name = "lbOFShut"
        Me.lbOFShut.Size = New System.Drawing.Size(270, 25)
        Me.lbOFShut.TabIndex = 11
        Me.lbOFShut.Text = "Over Frequency Shutdown Enable"
        Me.lbOFShut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trUFWarTh
        '
        Me.trUFWarTh.AutoSize = False
        Me.trUFWarTh.Enabled = False
        Me.trUFWarTh.Location = New System.Drawing.Point(212, 152)
        Me.trUFWarTh.Maximum = 60
        Me.trUFWarTh.Name = "trUFWarTh"
        Me.trUFWarTh.Size = New System.Drawing.Size(200, 25)
        Me.trUFWarTh.TabIndex = 10
        Me.trUFWarTh.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udUFWarTh
        '
        Me.udUFWarTh.BackColor = System.Drawing.Color.White
        Me.udUFWarTh.Enabled = False
        Me.udUFWarTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUFWarTh.ForeColor = System.Drawing.Color.Black
        Me.udUFWarTh.Location = New System.Drawing.Point(105, 152)
        Me.udUFWarTh.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udUFWarTh.Name = "udUFWarTh"
        Me.udUFWarTh.Size = New System.Drawing.Size(51, 26)
        Me.udUFWarTh.TabIndex = 9
        '
        'lbUFWarTh
        '
        Me.lbUFWarTh.BackColor = System.Drawing.Color.Transparent
        Me.lbUFWarTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUFWarTh.ForeColor = System.Drawing.Color.Black
        Me.lbUFWarTh.Location = New System.Drawing.Point(5, 152)
        Me.lbUFWarTh.Name = "lbUFWarTh"
        Me.lbUFWarTh.Size = New System.Drawing.Size(100, 25)
        Me.lbUFWarTh.TabIndex = 8
        Me.lbUFWarTh.Text = "Threshold"
        Me.lbUFWarTh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chUFWar
        '
        Me.chUFWar.AutoSize = True
        Me.chUFWar.BackColor = System.Drawing.SystemColors.Control
        Me.chUFWar.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chUFWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chUFWar.ForeColor = System.Drawing.Color.Black
        Me.chUFWar.Location = New System.Drawing.Point(282, 133)
        Me.chUFWar.Name = "chUFWar"
        Me.chUFWar.Size = New System.Drawing.Size(15, 14)
        Me.chUFWar.TabIndex = 7
        Me.chUFWar.UseVisualStyleBackColor = False
        '
        'lbUFWar
        '
        Me.lbUFWar.BackColor = System.Drawing.Color.Transparent
        Me.lbUFWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUFWar.ForeColor = System.Drawing.Color.Black
        Me.lbUFWar.Location = New System.Drawing.Point(3, 127)
        Me.lbUFWar.Name = "lbUFWar"
        Me.lbUFWar.Size = New System.Drawing.Size(270, 25)
        Me.lbUFWar.TabIndex = 6
        Me.lbUFWar.Text = "Under Frequency Warning Enable"
        Me.lbUFWar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trUFShutTh
        '
        Me.trUFShutTh.AutoSize = False
        Me.trUFShutTh.Enabled = False
        Me.trUFShutTh.Location = New System.Drawing.Point(212, 85)
        Me.trUFShutTh.Maximum = 60
        Me.trUFShutTh.Name = "trUFShutTh"
        Me.trUFShutTh.Size = New System.Drawing.Size(200, 25)
        Me.trUFShutTh.TabIndex = 5
        Me.trUFShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udUFShutTh
        '
        Me.udUFShutTh.BackColor = System.Drawing.Color.White
        Me.udUFShutTh.Enabled = False
        Me.udUFShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUFShutTh.ForeColor = System.Drawing.Color.Black
        Me.udUFShutTh.Location = New System.Drawing.Point(105, 85)
        Me.udUFShutTh.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udUFShutTh.Name = "udUFShutTh"
        Me.udUFShutTh.Size = New System.Drawing.Size(51, 26)
        Me.udUFShutTh.TabIndex = 4
        '
        'lbUFShutTh
        '
        Me.lbUFShutTh.BackColor = System.Drawing.Color.Transparent
        Me.lbUFShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUFShutTh.ForeColor = System.Drawing.Color.Black
        Me.lbUFShutTh.Location = New System.Drawing.Point(5, 85)
        Me.lbUFShutTh.Name = "lbUFShutTh"
        Me.lbUFShutTh.Size = New System.Drawing.Size(100, 25)
        Me.lbUFShutTh.TabIndex = 3
        Me.lbUFShutTh.Text = "Threshold"
        Me.lbUFShutTh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chUFShut
        '
        Me.chUFShut.AutoSize = True
        Me.chUFShut.BackColor = System.Drawing.Color.PapayaWhip
        Me.chUFShut.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chUFShut.ForeColor = System.Drawing.Color.Black
        Me.chUFShut.Location = New System.Drawing.Point(282, 66)
        Me.chUFShut.Name = "chUFShut"
        Me.chUFShut.Size = New System.Drawing.Size(15, 14)
        Me.chUFShut.TabIndex = 2
        Me.chUFShut.UseVisualStyleBackColor = False
        '
        'lbUFShut
        '
        Me.lbUFShut.BackColor = System.Drawing.Color.Transparent
        Me.lbUFShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUFShut.ForeColor = System.Drawing.Color.Black
        Me.lbUFShut.Location = New System.Drawing.Point(3, 60)
        Me.lbUFShut.Name = "lbUFShut"
        Me.lbUFShut.Size = New System.Drawing.Size(270, 25)
        Me.lbUFShut.TabIndex = 1
        Me.lbUFShut.Text = "Under Frequency Shutdown Enable"
        Me.lbUFShut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbFreqMon
        '
        Me.lbFreqMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbFreqMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFreqMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbFreqMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbFreqMon.ForeColor = System.Drawing.Color.Black
        Me.lbFreqMon.Location = New System.Drawing.Point(0, 0)
        Me.lbFreqMon.Name = "lbFreqMon"
        Me.lbFreqMon.Size = New System.Drawing.Size(428, 50)
        Me.lbFreqMon.TabIndex = 0
        Me.lbFreqMon.Text = "         Frequency Monitoring     "
        Me.lbFreqMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpGenCurrMon
        '
        Me.tpGenCurrMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenCurrMon.Controls.Add(Me.pCurrMon)
        Me.tpGenCurrMon.Location = New System.Drawing.Point(4, 31)
        Me.tpGenCurrMon.Name = "tpGenCurrMon"
        Me.tpGenCurrMon.Size = New System.Drawing.Size(832, 510)
        Me.tpGenCurrMon.TabIndex = 3
        Me.tpGenCurrMon.Text = "Current Monitoring"
        Me.tpGenCurrMon.UseVisualStyleBackColor = True
        '
        'pCurrMon
        '
        Me.pCurrMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pCurrMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pCurrMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCurrMon.Controls.Add(Me.trCTCalibFac)
        Me.pCurrMon.Controls.Add(Me.udCTCalibFac)
        Me.pCurrMon.Controls.Add(Me.lblCTCalibFac)
        Me.pCurrMon.Controls.Add(Me.udFLRate)
        Me.pCurrMon.Controls.Add(Me.Label16)
        Me.pCurrMon.Controls.Add(Me.PictureBox2)
        Me.pCurrMon.Controls.Add(Me.trFLRate)
        Me.pCurrMon.Controls.Add(Me.lbLoadUnbalDelayUnit)
        Me.pCurrMon.Controls.Add(Me.trLoadUnbalDelay)
        Me.pCurrMon.Controls.Add(Me.udLoadUnbalDelay)
        Me.pCurrMon.Controls.Add(Me.lbLoadUnbalThUnit)
        Me.pCurrMon.Controls.Add(Me.Label18)
        Me.pCurrMon.Controls.Add(Me.trLoadUnbalTh)
        Me.pCurrMon.Controls.Add(Me.Label17)
        Me.pCurrMon.Controls.Add(Me.udLoadUnbalTh)
        Me.pCurrMon.Controls.Add(Me.lbOCAction)
        Me.pCurrMon.Controls.Add(Me.cbOCAction)
        Me.pCurrMon.Controls.Add(Me.trOCDelay)
        Me.pCurrMon.Controls.Add(Me.udOCDelay)
        Me.pCurrMon.Controls.Add(Me.lbOCDelay)
        Me.pCurrMon.Controls.Add(Me.trOCTh)
        Me.pCurrMon.Controls.Add(Me.udOCTh)
        Me.pCurrMon.Controls.Add(Me.lbOCTh)
        Me.pCurrMon.Controls.Add(Me.lbFLRate)
        Me.pCurrMon.Controls.Add(Me.trCTPri)
        Me.pCurrMon.Controls.Add(Me.udCTPri)
        Me.pCurrMon.Controls.Add(Me.lbCTPri)
        Me.pCurrMon.Controls.Add(Me.lbCurrMon)
        Me.pCurrMon.Controls.Add(Me.Label11)
        Me.pCurrMon.Controls.Add(Me.lbLoadUnbalTh)
        Me.pCurrMon.Controls.Add(Me.lbLoadUnbalDelay)
        Me.pCurrMon.Controls.Add(Me.lbLoadUnbalAction)
        Me.pCurrMon.Controls.Add(Me.cbLoadUnbalAction)
        Me.pCurrMon.Controls.Add(Me.lbCTLoc)
        Me.pCurrMon.Controls.Add(Me.cbCTLoc)
        Me.pCurrMon.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.pCurrMon.ForeColor = System.Drawing.Color.Black
        Me.pCurrMon.Location = New System.Drawing.Point(156, 97)
        Me.pCurrMon.Name = "pCurrMon"
        Me.pCurrMon.Size = New System.Drawing.Size(519, 315)
        Me.pCurrMon.TabIndex = 23
        '
        'trCTCalibFac
        '
        Me.trCTCalibFac.AutoSize = False
        Me.trCTCalibFac.Enabled = False
        Me.trCTCalibFac.Location = New System.Drawing.Point(326, 320)
        Me.trCTCalibFac.Maximum = 1100
        Me.trCTCalibFac.Minimum = 900
        Me.trCTCalibFac.Name = "trCTCalibFac"
        Me.trCTCalibFac.Size = New System.Drawing.Size(185, 23)
        Me.trCTCalibFac.TabIndex = 36
        Me.trCTCalibFac.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCTCalibFac.Value = 1000
        '
        'udCTCalibFac
        '
        Me.udCTCalibFac.BackColor = System.Drawing.Color.White
        Me.udCTCalibFac.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udCTCalibFac.DecimalPlaces = 3
        Me.udCTCalibFac.Enabled = False
        Me.udCTCalibFac.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCTCalibFac.ForeColor = System.Drawing.Color.Black
        Me.udCTCalibFac.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.udCTCalibFac.Location = New System.Drawing.Point(211, 319)
        Me.udCTCalibFac.Maximum = New Decimal(New Integer() {1100, 0, 0, 196608})
        Me.udCTCalibFac.Minimum = New Decimal(New Integer() {900, 0, 0, 196608})
        Me.udCTCalibFac.Name = "udCTCalibFac"
        Me.udCTCalibFac.Size = New System.Drawing.Size(67, 26)
        Me.udCTCalibFac.TabIndex = 35
        Me.udCTCalibFac.Value = New Decimal(New Integer() {1000, 0, 0, 196608})
        '
        'lblCTCalibFac
        '
        Me.lblCTCalibFac.BackColor = System.Drawing.Color.Transparent
        Me.lblCTCalibFac.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblCTCalibFac.ForeColor = System.Drawing.Color.Black
        Me.lblCTCalibFac.Location = New System.Drawing.Point(3, 320)
        Me.lblCTCalibFac.Name = "lblCTCalibFac"
        Me.lblCTCalibFac.Size = New System.Drawing.Size(202, 25)
        Me.lblCTCalibFac.TabIndex = 34
        Me.lblCTCalibFac.Text = "CT Calibration Factor"
        Me.lblCTCalibFac.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udFLRate
        '
        Me.udFLRate.BackColor = System.Drawing.Color.White
        Me.udFLRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFLRate.ForeColor = System.Drawing.Color.Black
        Me.udFLRate.Location = New System.Drawing.Point(211, 85)
        Me.udFLRate.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udFLRate.Name = "udFLRate"
        Me.udFLRate.Size = New System.Drawing.Size(67, 26)
        Me.udFLRate.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(286, 93)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(98, 20)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Amp/phase"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.current1
        Me.PictureBox2.Location = New System.Drawing.Point(6, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'trFLRate
        '
        Me.trFLRate.AutoSize = False
        Me.trFLRate.Location = New System.Drawing.Point(385, 88)
        Me.trFLRate.Maximum = 8000
        Me.trFLRate.Name = "trFLRate"
        Me.trFLRate.Size = New System.Drawing.Size(126, 25)
        Me.trFLRate.TabIndex = 6
        Me.trFLRate.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbLoadUnbalDelayUnit
        '
        Me.lbLoadUnbalDelayUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalDelayUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalDelayUnit.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalDelayUnit.Location = New System.Drawing.Point(286, 282)
        Me.lbLoadUnbalDelayUnit.Name = "lbLoadUnbalDelayUnit"
        Me.lbLoadUnbalDelayUnit.Size = New System.Drawing.Size(33, 20)
        Me.lbLoadUnbalDelayUnit.TabIndex = 32
        Me.lbLoadUnbalDelayUnit.Text = "sec"
        '
        'trLoadUnbalDelay
        '
        Me.trLoadUnbalDelay.AutoSize = False
        Me.trLoadUnbalDelay.Location = New System.Drawing.Point(326, 280)
        Me.trLoadUnbalDelay.Maximum = 600
        Me.trLoadUnbalDelay.Name = "trLoadUnbalDelay"
        Me.trLoadUnbalDelay.Size = New System.Drawing.Size(185, 25)
        Me.trLoadUnbalDelay.TabIndex = 31
        Me.trLoadUnbalDelay.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udLoadUnbalDelay
        '
        Me.udLoadUnbalDelay.BackColor = System.Drawing.Color.White
        Me.udLoadUnbalDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadUnbalDelay.ForeColor = System.Drawing.Color.Black
        Me.udLoadUnbalDelay.Location = New System.Drawing.Point(211, 279)
        Me.udLoadUnbalDelay.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udLoadUnbalDelay.Name = "udLoadUnbalDelay"
        Me.udLoadUnbalDelay.Size = New System.Drawing.Size(67, 26)
        Me.udLoadUnbalDelay.TabIndex = 30
        '
        'lbLoadUnbalThUnit
        '
        Me.lbLoadUnbalThUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalThUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalThUnit.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalThUnit.Location = New System.Drawing.Point(286, 252)
        Me.lbLoadUnbalThUnit.Name = "lbLoadUnbalThUnit"
        Me.lbLoadUnbalThUnit.Size = New System.Drawing.Size(26, 20)
        Me.lbLoadUnbalThUnit.TabIndex = 28
        Me.lbLoadUnbalThUnit.Text = "%"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(286, 183)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 20)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "sec"
        '
        'trLoadUnbalTh
        '
        Me.trLoadUnbalTh.AutoSize = False
        Me.trLoadUnbalTh.Location = New System.Drawing.Point(326, 251)
        Me.trLoadUnbalTh.Maximum = 100
        Me.trLoadUnbalTh.Name = "trLoadUnbalTh"
        Me.trLoadUnbalTh.Size = New System.Drawing.Size(185, 25)
        Me.trLoadUnbalTh.TabIndex = 27
        Me.trLoadUnbalTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLoadUnbalTh.Value = 1
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(286, 155)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 20)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "%"
        '
        'udLoadUnbalTh
        '
        Me.udLoadUnbalTh.BackColor = System.Drawing.Color.White
        Me.udLoadUnbalTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadUnbalTh.ForeColor = System.Drawing.Color.Black
        Me.udLoadUnbalTh.Location = New System.Drawing.Point(211, 248)
        Me.udLoadUnbalTh.Name = "udLoadUnbalTh"
        Me.udLoadUnbalTh.Size = New System.Drawing.Size(67, 26)
        Me.udLoadUnbalTh.TabIndex = 26
        Me.udLoadUnbalTh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbOCAction
        '
        Me.lbOCAction.BackColor = System.Drawing.Color.Transparent
        Me.lbOCAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOCAction.ForeColor = System.Drawing.Color.Black
        Me.lbOCAction.Location = New System.Drawing.Point(3, 121)
        Me.lbOCAction.Name = "lbOCAction"
        Me.lbOCAction.Size = New System.Drawing.Size(202, 25)
        Me.lbOCAction.TabIndex = 13
        Me.lbOCAction.Text = "Over Current Action"
        Me.lbOCAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbOCAction
        '
        Me.cbOCAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbOCAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOCAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbOCAction.ForeColor = System.Drawing.Color.Black
        Me.cbOCAction.FormattingEnabled = True
        Me.cbOCAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbOCAction.Location = New System.Drawing.Point(211, 116)
        Me.cbOCAction.Name = "cbOCAction"
        Me.cbOCAction.Size = New System.Drawing.Size(140, 30)
        Me.cbOCAction.TabIndex = 14
        '
        'trOCDelay
        '
        Me.trOCDelay.AutoSize = False
        Me.trOCDelay.Location = New System.Drawing.Point(341, 181)
        Me.trOCDelay.Maximum = 600
        Me.trOCDelay.Name = "trOCDelay"
        Me.trOCDelay.Size = New System.Drawing.Size(170, 25)
        Me.trOCDelay.TabIndex = 12
        Me.trOCDelay.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udOCDelay
        '
        Me.udOCDelay.BackColor = System.Drawing.Color.White
        Me.udOCDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOCDelay.ForeColor = System.Drawing.Color.Black
        Me.udOCDelay.Location = New System.Drawing.Point(211, 182)
        Me.udOCDelay.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udOCDelay.Name = "udOCDelay"
        Me.udOCDelay.Size = New System.Drawing.Size(67, 26)
        Me.udOCDelay.TabIndex = 11
        '
        'lbOCDelay
        '
        Me.lbOCDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbOCDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOCDelay.ForeColor = System.Drawing.Color.Black
        Me.lbOCDelay.Location = New System.Drawing.Point(3, 182)
        Me.lbOCDelay.Name = "lbOCDelay"
        Me.lbOCDelay.Size = New System.Drawing.Size(202, 25)
        Me.lbOCDelay.TabIndex = 10
        Me.lbOCDelay.Text = "Over Current Delay"
        Me.lbOCDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trOCTh
        '
        Me.trOCTh.AutoSize = False
        Me.trOCTh.Location = New System.Drawing.Point(341, 152)
        Me.trOCTh.Maximum = 130
        Me.trOCTh.Minimum = 50
        Me.trOCTh.Name = "trOCTh"
        Me.trOCTh.Size = New System.Drawing.Size(170, 25)
        Me.trOCTh.TabIndex = 9
        Me.trOCTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOCTh.Value = 50
        '
        'udOCTh
        '
        Me.udOCTh.BackColor = System.Drawing.Color.White
        Me.udOCTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOCTh.ForeColor = System.Drawing.Color.Black
        Me.udOCTh.Location = New System.Drawing.Point(211, 151)
        Me.udOCTh.Maximum = New Decimal(New Integer() {130, 0, 0, 0})
        Me.udOCTh.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udOCTh.Name = "udOCTh"
        Me.udOCTh.Size = New System.Drawing.Size(67, 26)
        Me.udOCTh.TabIndex = 8
        Me.udOCTh.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lbOCTh
        '
        Me.lbOCTh.BackColor = System.Drawing.Color.Transparent
        Me.lbOCTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOCTh.ForeColor = System.Drawing.Color.Black
        Me.lbOCTh.Location = New System.Drawing.Point(3, 150)
        Me.lbOCTh.Name = "lbOCTh"
        Me.lbOCTh.Size = New System.Drawing.Size(202, 25)
        Me.lbOCTh.TabIndex = 7
        Me.lbOCTh.Text = "Over Current Threshold"
        Me.lbOCTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbFLRate
        '
        Me.lbFLRate.BackColor = System.Drawing.Color.Transparent
        Me.lbFLRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFLRate.ForeColor = System.Drawing.Color.Black
        Me.lbFLRate.Location = New System.Drawing.Point(3, 89)
        Me.lbFLRate.Name = "lbFLRate"
        Me.lbFLRate.Size = New System.Drawing.Size(202, 25)
        Me.lbFLRate.TabIndex = 4
        Me.lbFLRate.Text = "Full Load Rating"
        Me.lbFLRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trCTPri
        '
        Me.trCTPri.AutoSize = False
        Me.trCTPri.Location = New System.Drawing.Point(326, 53)
        Me.trCTPri.Maximum = 8000
        Me.trCTPri.Name = "trCTPri"
        Me.trCTPri.Size = New System.Drawing.Size(185, 25)
        Me.trCTPri.TabIndex = 3
        Me.trCTPri.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCTPri.Value = 200
        '
        'udCTPri
        '
        Me.udCTPri.BackColor = System.Drawing.Color.White
        Me.udCTPri.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCTPri.ForeColor = System.Drawing.Color.Black
        Me.udCTPri.Location = New System.Drawing.Point(211, 54)
        Me.udCTPri.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udCTPri.Name = "udCTPri"
        Me.udCTPri.Size = New System.Drawing.Size(67, 26)
        Me.udCTPri.TabIndex = 2
        Me.udCTPri.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'lbCTPri
        '
        Me.lbCTPri.BackColor = System.Drawing.Color.Transparent
        Me.lbCTPri.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbCTPri.ForeColor = System.Drawing.Color.Black
        Me.lbCTPri.Location = New System.Drawing.Point(3, 54)
        Me.lbCTPri.Name = "lbCTPri"
        Me.lbCTPri.Size = New System.Drawing.Size(202, 25)
        Me.lbCTPri.TabIndex = 1
        Me.lbCTPri.Text = "CT Ratio"
        Me.lbCTPri.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCurrMon
        '
        Me.lbCurrMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCurrMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCurrMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbCurrMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbCurrMon.ForeColor = System.Drawing.Color.Black
        Me.lbCurrMon.Location = New System.Drawing.Point(0, 0)
        Me.lbCurrMon.Name = "lbCurrMon"
        Me.lbCurrMon.Size = New System.Drawing.Size(517, 50)
        Me.lbCurrMon.TabIndex = 0
        Me.lbCurrMon.Text = "Current Monitoring"
        Me.lbCurrMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(286, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 20)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "/ 5"
        '
        'lbLoadUnbalTh
        '
        Me.lbLoadUnbalTh.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalTh.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalTh.Location = New System.Drawing.Point(3, 249)
        Me.lbLoadUnbalTh.Name = "lbLoadUnbalTh"
        Me.lbLoadUnbalTh.Size = New System.Drawing.Size(202, 25)
        Me.lbLoadUnbalTh.TabIndex = 22
        Me.lbLoadUnbalTh.Text = "Unbalanced Load Threshold"
        Me.lbLoadUnbalTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbLoadUnbalDelay
        '
        Me.lbLoadUnbalDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalDelay.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalDelay.Location = New System.Drawing.Point(3, 281)
        Me.lbLoadUnbalDelay.Name = "lbLoadUnbalDelay"
        Me.lbLoadUnbalDelay.Size = New System.Drawing.Size(202, 25)
        Me.lbLoadUnbalDelay.TabIndex = 29
        Me.lbLoadUnbalDelay.Text = "Unbalanced Load Delay"
        Me.lbLoadUnbalDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbLoadUnbalAction
        '
        Me.lbLoadUnbalAction.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalAction.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalAction.Location = New System.Drawing.Point(3, 215)
        Me.lbLoadUnbalAction.Name = "lbLoadUnbalAction"
        Me.lbLoadUnbalAction.Size = New System.Drawing.Size(202, 25)
        Me.lbLoadUnbalAction.TabIndex = 24
        Me.lbLoadUnbalAction.Text = "Unbalanced Load Action"
        Me.lbLoadUnbalAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbLoadUnbalAction
        '
        Me.cbLoadUnbalAction.BackColor = System.Drawing.SystemColors.Control
        Me.cbLoadUnbalAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLoadUnbalAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLoadUnbalAction.ForeColor = System.Drawing.Color.Black
        Me.cbLoadUnbalAction.FormattingEnabled = True
        Me.cbLoadUnbalAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbLoadUnbalAction.Location = New System.Drawing.Point(211, 213)
        Me.cbLoadUnbalAction.Name = "cbLoadUnbalAction"
        Me.cbLoadUnbalAction.Size = New System.Drawing.Size(140, 30)
        Me.cbLoadUnbalAction.TabIndex = 25
        '
        'lbCTLoc
        '
        Me.lbCTLoc.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCTLoc.Location = New System.Drawing.Point(3, 216)
        Me.lbCTLoc.Name = "lbCTLoc"
        Me.lbCTLoc.Size = New System.Drawing.Size(202, 25)
        Me.lbCTLoc.TabIndex = 37
        Me.lbCTLoc.Text = "CT Location"
        Me.lbCTLoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbCTLoc.Visible = False
        '
        'cbCTLoc
        '
        Me.cbCTLoc.BackColor = System.Drawing.Color.Gainsboro
        Me.cbCTLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCTLoc.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCTLoc.FormattingEnabled = True
        Me.cbCTLoc.Items.AddRange(New Object() {"Generator", "Load"})
        Me.cbCTLoc.Location = New System.Drawing.Point(211, 216)
        Me.cbCTLoc.Name = "cbCTLoc"
        Me.cbCTLoc.Size = New System.Drawing.Size(140, 26)
        Me.cbCTLoc.TabIndex = 38
        Me.cbCTLoc.Visible = False
        '
        'tpGenLoadMon
        '
        Me.tpGenLoadMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenLoadMon.Controls.Add(Me.pLoadMon)
        Me.tpGenLoadMon.Location = New System.Drawing.Point(4, 31)
        Me.tpGenLoadMon.Name = "tpGenLoadMon"
        Me.tpGenLoadMon.Size = New System.Drawing.Size(832, 510)
        Me.tpGenLoadMon.TabIndex = 4
        Me.tpGenLoadMon.Text = "Load Monitoring"
        Me.tpGenLoadMon.UseVisualStyleBackColor = True
        '
        'pLoadMon
        '
        Me.pLoadMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pLoadMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pLoadMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pLoadMon.Controls.Add(Me.PictureBox1)
        Me.pLoadMon.Controls.Add(Me.cbOLAction)
        Me.pLoadMon.Controls.Add(Me.trOLDelay)
        Me.pLoadMon.Controls.Add(Me.udOLDelay)
        Me.pLoadMon.Controls.Add(Me.Label1)
        Me.pLoadMon.Controls.Add(Me.lbOLDelay)
        Me.pLoadMon.Controls.Add(Me.trLoadMonTh)
        Me.pLoadMon.Controls.Add(Me.udLoadMonTh)
        Me.pLoadMon.Controls.Add(Me.lbLoadMonTh)
        Me.pLoadMon.Controls.Add(Me.trGenRate)
        Me.pLoadMon.Controls.Add(Me.udGenRate)
        Me.pLoadMon.Controls.Add(Me.lbGenRate)
        Me.pLoadMon.Controls.Add(Me.lbLoadMon)
        Me.pLoadMon.Controls.Add(Me.Label14)
        Me.pLoadMon.Controls.Add(Me.Label15)
        Me.pLoadMon.Controls.Add(Me.Label12)
        Me.pLoadMon.ForeColor = System.Drawing.Color.Black
        Me.pLoadMon.Location = New System.Drawing.Point(188, 139)
        Me.pLoadMon.Name = "pLoadMon"
        Me.pLoadMon.Size = New System.Drawing.Size(500, 194)
        Me.pLoadMon.TabIndex = 24
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.load
        Me.PictureBox1.Location = New System.Drawing.Point(7, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'cbOLAction
        '
        Me.cbOLAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbOLAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOLAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbOLAction.ForeColor = System.Drawing.Color.Black
        Me.cbOLAction.FormattingEnabled = True
        Me.cbOLAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbOLAction.Location = New System.Drawing.Point(215, 90)
        Me.cbOLAction.Name = "cbOLAction"
        Me.cbOLAction.Size = New System.Drawing.Size(140, 30)
        Me.cbOLAction.TabIndex = 18
        '
        'trOLDelay
        '
        Me.trOLDelay.AutoSize = False
        Me.trOLDelay.Location = New System.Drawing.Point(302, 158)
        Me.trOLDelay.Maximum = 600
        Me.trOLDelay.Name = "trOLDelay"
        Me.trOLDelay.Size = New System.Drawing.Size(185, 25)
        Me.trOLDelay.TabIndex = 9
        Me.trOLDelay.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udOLDelay
        '
        Me.udOLDelay.BackColor = System.Drawing.Color.White
        Me.udOLDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOLDelay.ForeColor = System.Drawing.Color.Black
        Me.udOLDelay.Location = New System.Drawing.Point(215, 154)
        Me.udOLDelay.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udOLDelay.Name = "udOLDelay"
        Me.udOLDelay.Size = New System.Drawing.Size(53, 26)
        Me.udOLDelay.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(210, 25)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Over Load Action"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbOLDelay
        '
        Me.lbOLDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbOLDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOLDelay.ForeColor = System.Drawing.Color.Black
        Me.lbOLDelay.Location = New System.Drawing.Point(3, 156)
        Me.lbOLDelay.Name = "lbOLDelay"
        Me.lbOLDelay.Size = New System.Drawing.Size(210, 25)
        Me.lbOLDelay.TabIndex = 7
        Me.lbOLDelay.Text = "Over Load Delay"
        Me.lbOLDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trLoadMonTh
        '
        Me.trLoadMonTh.AutoSize = False
        Me.trLoadMonTh.Location = New System.Drawing.Point(302, 124)
        Me.trLoadMonTh.Maximum = 130
        Me.trLoadMonTh.Minimum = 50
        Me.trLoadMonTh.Name = "trLoadMonTh"
        Me.trLoadMonTh.Size = New System.Drawing.Size(185, 25)
        Me.trLoadMonTh.TabIndex = 6
        Me.trLoadMonTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLoadMonTh.Value = 50
        '
        'udLoadMonTh
        '
        Me.udLoadMonTh.BackColor = System.Drawing.Color.White
        Me.udLoadMonTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadMonTh.ForeColor = System.Drawing.Color.Black
        Me.udLoadMonTh.Location = New System.Drawing.Point(215, 124)
        Me.udLoadMonTh.Maximum = New Decimal(New Integer() {130, 0, 0, 0})
        Me.udLoadMonTh.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udLoadMonTh.Name = "udLoadMonTh"
        Me.udLoadMonTh.Size = New System.Drawing.Size(53, 26)
        Me.udLoadMonTh.TabIndex = 5
        Me.udLoadMonTh.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lbLoadMonTh
        '
        Me.lbLoadMonTh.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadMonTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadMonTh.ForeColor = System.Drawing.Color.Black
        Me.lbLoadMonTh.Location = New System.Drawing.Point(3, 124)
        Me.lbLoadMonTh.Name = "lbLoadMonTh"
        Me.lbLoadMonTh.Size = New System.Drawing.Size(210, 25)
        Me.lbLoadMonTh.TabIndex = 4
        Me.lbLoadMonTh.Text = "Over Load Threshold"
        Me.lbLoadMonTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trGenRate
        '
        Me.trGenRate.AutoSize = False
        Me.trGenRate.Location = New System.Drawing.Point(302, 60)
        Me.trGenRate.Maximum = 800
        Me.trGenRate.Name = "trGenRate"
        Me.trGenRate.Size = New System.Drawing.Size(185, 25)
        Me.trGenRate.TabIndex = 3
        Me.trGenRate.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udGenRate
        '
        Me.udGenRate.BackColor = System.Drawing.Color.White
        Me.udGenRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenRate.ForeColor = System.Drawing.Color.Black
        Me.udGenRate.Location = New System.Drawing.Point(215, 60)
        Me.udGenRate.Maximum = New Decimal(New Integer() {800, 0, 0, 0})
        Me.udGenRate.Name = "udGenRate"
        Me.udGenRate.Size = New System.Drawing.Size(53, 26)
        Me.udGenRate.TabIndex = 2
        '
        'lbGenRate
        '
        Me.lbGenRate.BackColor = System.Drawing.Color.Transparent
        Me.lbGenRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenRate.ForeColor = System.Drawing.Color.Black
        Me.lbGenRate.Location = New System.Drawing.Point(3, 60)
        Me.lbGenRate.Name = "lbGenRate"
        Me.lbGenRate.Size = New System.Drawing.Size(210, 25)
        Me.lbGenRate.TabIndex = 1
        Me.lbGenRate.Text = "Generator Rating"
        Me.lbGenRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbLoadMon
        '
        Me.lbLoadMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbLoadMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbLoadMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbLoadMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbLoadMon.ForeColor = System.Drawing.Color.Black
        Me.lbLoadMon.Location = New System.Drawing.Point(0, 0)
        Me.lbLoadMon.Name = "lbLoadMon"
        Me.lbLoadMon.Size = New System.Drawing.Size(498, 50)
        Me.lbLoadMon.TabIndex = 0
        Me.lbLoadMon.Text = "Load Monitoring"
        Me.lbLoadMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(267, 129)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 20)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "%"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(267, 159)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 20)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "sec"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(267, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 20)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "KW"
        '
        'tpGenLoadSharing
        '
        Me.tpGenLoadSharing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenLoadSharing.Controls.Add(Me.Panel1)
        Me.tpGenLoadSharing.Location = New System.Drawing.Point(4, 31)
        Me.tpGenLoadSharing.Name = "tpGenLoadSharing"
        Me.tpGenLoadSharing.Size = New System.Drawing.Size(832, 510)
        Me.tpGenLoadSharing.TabIndex = 5
        Me.tpGenLoadSharing.Text = "Load Sharing"
        Me.tpGenLoadSharing.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.udLoadSharThres)
        Me.Panel1.Controls.Add(Me.cbLoadSharing)
        Me.Panel1.Controls.Add(Me.PictureBox6)
        Me.Panel1.Controls.Add(Me.cbStartDGSeq)
        Me.Panel1.Controls.Add(Me.cbFailSyncAction)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblPriUnit)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(188, 139)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(440, 211)
        Me.Panel1.TabIndex = 25
        '
        'udLoadSharThres
        '
        Me.udLoadSharThres.BackColor = System.Drawing.Color.White
        Me.udLoadSharThres.Enabled = False
        Me.udLoadSharThres.ForeColor = System.Drawing.Color.Black
        Me.udLoadSharThres.Location = New System.Drawing.Point(274, 167)
        Me.udLoadSharThres.Name = "udLoadSharThres"
        Me.udLoadSharThres.Size = New System.Drawing.Size(63, 26)
        Me.udLoadSharThres.TabIndex = 24
        '
        'cbLoadSharing
        '
        Me.cbLoadSharing.AutoSize = True
        Me.cbLoadSharing.Enabled = False
        Me.cbLoadSharing.ForeColor = System.Drawing.Color.Black
        Me.cbLoadSharing.Location = New System.Drawing.Point(274, 66)
        Me.cbLoadSharing.Name = "cbLoadSharing"
        Me.cbLoadSharing.Size = New System.Drawing.Size(15, 14)
        Me.cbLoadSharing.TabIndex = 23
        Me.cbLoadSharing.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.load
        Me.PictureBox6.Location = New System.Drawing.Point(7, 4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 22
        Me.PictureBox6.TabStop = False
        '
        'cbStartDGSeq
        '
        Me.cbStartDGSeq.BackColor = System.Drawing.Color.Gainsboro
        Me.cbStartDGSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStartDGSeq.Enabled = False
        Me.cbStartDGSeq.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbStartDGSeq.ForeColor = System.Drawing.Color.Black
        Me.cbStartDGSeq.FormattingEnabled = True
        Me.cbStartDGSeq.Items.AddRange(New Object() {"Only Primary", "All "})
        Me.cbStartDGSeq.Location = New System.Drawing.Point(274, 124)
        Me.cbStartDGSeq.Name = "cbStartDGSeq"
        Me.cbStartDGSeq.Size = New System.Drawing.Size(140, 30)
        Me.cbStartDGSeq.TabIndex = 18
        '
        'cbFailSyncAction
        '
        Me.cbFailSyncAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbFailSyncAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFailSyncAction.Enabled = False
        Me.cbFailSyncAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbFailSyncAction.ForeColor = System.Drawing.Color.Black
        Me.cbFailSyncAction.FormattingEnabled = True
        Me.cbFailSyncAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbFailSyncAction.Location = New System.Drawing.Point(274, 88)
        Me.cbFailSyncAction.Name = "cbFailSyncAction"
        Me.cbFailSyncAction.Size = New System.Drawing.Size(140, 30)
        Me.cbFailSyncAction.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(195, 25)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Starting Genset Sequence"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(3, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(210, 25)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Fail To Sync Action"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPriUnit
        '
        Me.lblPriUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblPriUnit.Enabled = False
        Me.lblPriUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblPriUnit.ForeColor = System.Drawing.Color.Black
        Me.lblPriUnit.Location = New System.Drawing.Point(357, 168)
        Me.lblPriUnit.Name = "lblPriUnit"
        Me.lblPriUnit.Size = New System.Drawing.Size(63, 25)
        Me.lblPriUnit.TabIndex = 4
        Me.lblPriUnit.Text = "%"
        Me.lblPriUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Enabled = False
        Me.Label21.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(4, 168)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(264, 25)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Primary Genset Load Threshold"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(3, 60)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(210, 25)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Synchronization Enable"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label23.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(438, 50)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Load Sharing"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpGenConfig
        '
        Me.tpGenConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenConfig.Controls.Add(Me.Panel2)
        Me.tpGenConfig.Location = New System.Drawing.Point(4, 31)
        Me.tpGenConfig.Name = "tpGenConfig"
        Me.tpGenConfig.Size = New System.Drawing.Size(832, 510)
        Me.tpGenConfig.TabIndex = 6
        Me.tpGenConfig.Text = "Generator Configurations"
        Me.tpGenConfig.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblEcoGenRatingUnit)
        Me.Panel2.Controls.Add(Me.udEcoGenRating)
        Me.Panel2.Controls.Add(Me.lblEcoGenRating)
        Me.Panel2.Controls.Add(Me.udEcoLoadRating)
        Me.Panel2.Controls.Add(Me.lblEcoLoadRatingUnit)
        Me.Panel2.Controls.Add(Me.trEcoLoadRating)
        Me.Panel2.Controls.Add(Me.lblEcoLoadRating)
        Me.Panel2.Controls.Add(Me.trEcoCTPrim)
        Me.Panel2.Controls.Add(Me.udEcoCTPrim)
        Me.Panel2.Controls.Add(Me.lblEcoCTPrim)
        Me.Panel2.Controls.Add(Me.EcoCTPrimUnit)
        Me.Panel2.Controls.Add(Me.PictureBox7)
        Me.Panel2.Controls.Add(Me.cbEcoAcSys)
        Me.Panel2.Controls.Add(Me.lblEcoAcSys)
        Me.Panel2.Controls.Add(Me.cbEcoPoles)
        Me.Panel2.Controls.Add(Me.lblEcoPoles)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(152, 130)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(526, 248)
        Me.Panel2.TabIndex = 3
        '
        'lblEcoGenRatingUnit
        '
        Me.lblEcoGenRatingUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoGenRatingUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoGenRatingUnit.ForeColor = System.Drawing.Color.Black
        Me.lblEcoGenRatingUnit.Location = New System.Drawing.Point(261, 206)
        Me.lblEcoGenRatingUnit.Name = "lblEcoGenRatingUnit"
        Me.lblEcoGenRatingUnit.Size = New System.Drawing.Size(40, 20)
        Me.lblEcoGenRatingUnit.TabIndex = 35
        Me.lblEcoGenRatingUnit.Text = "kVA"
        '
        'udEcoGenRating
        '
        Me.udEcoGenRating.BackColor = System.Drawing.Color.White
        Me.udEcoGenRating.DecimalPlaces = 1
        Me.udEcoGenRating.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoGenRating.ForeColor = System.Drawing.Color.Black
        Me.udEcoGenRating.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.udEcoGenRating.Location = New System.Drawing.Point(193, 201)
        Me.udEcoGenRating.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udEcoGenRating.Name = "udEcoGenRating"
        Me.udEcoGenRating.Size = New System.Drawing.Size(67, 26)
        Me.udEcoGenRating.TabIndex = 8
        Me.udEcoGenRating.Value = New Decimal(New Integer() {125, 0, 0, 65536})
        '
        'lblEcoGenRating
        '
        Me.lblEcoGenRating.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoGenRating.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoGenRating.ForeColor = System.Drawing.Color.Black
        Me.lblEcoGenRating.Location = New System.Drawing.Point(3, 201)
        Me.lblEcoGenRating.Name = "lblEcoGenRating"
        Me.lblEcoGenRating.Size = New System.Drawing.Size(168, 25)
        Me.lblEcoGenRating.TabIndex = 32
        Me.lblEcoGenRating.Text = "Generator Rating"
        Me.lblEcoGenRating.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udEcoLoadRating
        '
        Me.udEcoLoadRating.BackColor = System.Drawing.Color.White
        Me.udEcoLoadRating.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoLoadRating.ForeColor = System.Drawing.Color.Black
        Me.udEcoLoadRating.Location = New System.Drawing.Point(193, 167)
        Me.udEcoLoadRating.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udEcoLoadRating.Name = "udEcoLoadRating"
        Me.udEcoLoadRating.Size = New System.Drawing.Size(67, 26)
        Me.udEcoLoadRating.TabIndex = 7
        Me.udEcoLoadRating.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'lblEcoLoadRatingUnit
        '
        Me.lblEcoLoadRatingUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoLoadRatingUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoLoadRatingUnit.ForeColor = System.Drawing.Color.Black
        Me.lblEcoLoadRatingUnit.Location = New System.Drawing.Point(269, 172)
        Me.lblEcoLoadRatingUnit.Name = "lblEcoLoadRatingUnit"
        Me.lblEcoLoadRatingUnit.Size = New System.Drawing.Size(98, 20)
        Me.lblEcoLoadRatingUnit.TabIndex = 31
        Me.lblEcoLoadRatingUnit.Text = "Amp/phase"
        '
        'trEcoLoadRating
        '
        Me.trEcoLoadRating.AutoSize = False
        Me.trEcoLoadRating.Location = New System.Drawing.Point(375, 170)
        Me.trEcoLoadRating.Maximum = 8000
        Me.trEcoLoadRating.Name = "trEcoLoadRating"
        Me.trEcoLoadRating.Size = New System.Drawing.Size(126, 25)
        Me.trEcoLoadRating.TabIndex = 29
        Me.trEcoLoadRating.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoLoadRating.Value = 15
        '
        'lblEcoLoadRating
        '
        Me.lblEcoLoadRating.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoLoadRating.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoLoadRating.ForeColor = System.Drawing.Color.Black
        Me.lblEcoLoadRating.Location = New System.Drawing.Point(3, 167)
        Me.lblEcoLoadRating.Name = "lblEcoLoadRating"
        Me.lblEcoLoadRating.Size = New System.Drawing.Size(168, 25)
        Me.lblEcoLoadRating.TabIndex = 27
        Me.lblEcoLoadRating.Text = "Full Load Rating"
        Me.lblEcoLoadRating.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trEcoCTPrim
        '
        Me.trEcoCTPrim.AutoSize = False
        Me.trEcoCTPrim.Location = New System.Drawing.Point(316, 135)
        Me.trEcoCTPrim.Maximum = 8000
        Me.trEcoCTPrim.Name = "trEcoCTPrim"
        Me.trEcoCTPrim.Size = New System.Drawing.Size(185, 25)
        Me.trEcoCTPrim.TabIndex = 26
        Me.trEcoCTPrim.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoCTPrim.Value = 200
        '
        'udEcoCTPrim
        '
        Me.udEcoCTPrim.BackColor = System.Drawing.Color.White
        Me.udEcoCTPrim.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoCTPrim.ForeColor = System.Drawing.Color.Black
        Me.udEcoCTPrim.Location = New System.Drawing.Point(193, 133)
        Me.udEcoCTPrim.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udEcoCTPrim.Name = "udEcoCTPrim"
        Me.udEcoCTPrim.Size = New System.Drawing.Size(67, 26)
        Me.udEcoCTPrim.TabIndex = 6
        Me.udEcoCTPrim.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'lblEcoCTPrim
        '
        Me.lblEcoCTPrim.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoCTPrim.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoCTPrim.ForeColor = System.Drawing.Color.Black
        Me.lblEcoCTPrim.Location = New System.Drawing.Point(3, 133)
        Me.lblEcoCTPrim.Name = "lblEcoCTPrim"
        Me.lblEcoCTPrim.Size = New System.Drawing.Size(168, 25)
        Me.lblEcoCTPrim.TabIndex = 24
        Me.lblEcoCTPrim.Text = "CT Ratio"
        Me.lblEcoCTPrim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EcoCTPrimUnit
        '
        Me.EcoCTPrimUnit.BackColor = System.Drawing.Color.Transparent
        Me.EcoCTPrimUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.EcoCTPrimUnit.ForeColor = System.Drawing.Color.Black
        Me.EcoCTPrimUnit.Location = New System.Drawing.Point(272, 136)
        Me.EcoCTPrimUnit.Name = "EcoCTPrimUnit"
        Me.EcoCTPrimUnit.Size = New System.Drawing.Size(38, 20)
        Me.EcoCTPrimUnit.TabIndex = 30
        Me.EcoCTPrimUnit.Text = "/ 5"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.charging_Alternator1
        Me.PictureBox7.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 23
        Me.PictureBox7.TabStop = False
        '
        'cbEcoAcSys
        '
        Me.cbEcoAcSys.BackColor = System.Drawing.SystemColors.Control
        Me.cbEcoAcSys.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEcoAcSys.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEcoAcSys.ForeColor = System.Drawing.Color.Black
        Me.cbEcoAcSys.FormattingEnabled = True
        Me.cbEcoAcSys.Items.AddRange(New Object() {"1 Ph 2 Wire", "3 Ph 4 Wire"})
        Me.cbEcoAcSys.Location = New System.Drawing.Point(193, 96)
        Me.cbEcoAcSys.Name = "cbEcoAcSys"
        Me.cbEcoAcSys.Size = New System.Drawing.Size(144, 30)
        Me.cbEcoAcSys.TabIndex = 5
        '
        'lblEcoAcSys
        '
        Me.lblEcoAcSys.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoAcSys.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoAcSys.ForeColor = System.Drawing.Color.Black
        Me.lblEcoAcSys.Location = New System.Drawing.Point(3, 94)
        Me.lblEcoAcSys.Name = "lblEcoAcSys"
        Me.lblEcoAcSys.Size = New System.Drawing.Size(168, 25)
        Me.lblEcoAcSys.TabIndex = 6
        Me.lblEcoAcSys.Text = "Alternator AC System"
        Me.lblEcoAcSys.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEcoPoles
        '
        Me.cbEcoPoles.BackColor = System.Drawing.SystemColors.Control
        Me.cbEcoPoles.DisplayMember = "1"
        Me.cbEcoPoles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEcoPoles.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEcoPoles.ForeColor = System.Drawing.Color.Black
        Me.cbEcoPoles.FormatString = "N0"
        Me.cbEcoPoles.Items.AddRange(New Object() {"2", "4", "6", "8"})
        Me.cbEcoPoles.Location = New System.Drawing.Point(193, 62)
        Me.cbEcoPoles.Name = "cbEcoPoles"
        Me.cbEcoPoles.Size = New System.Drawing.Size(47, 30)
        Me.cbEcoPoles.TabIndex = 4
        Me.cbEcoPoles.ValueMember = "1"
        '
        'lblEcoPoles
        '
        Me.lblEcoPoles.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoPoles.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoPoles.ForeColor = System.Drawing.Color.Black
        Me.lblEcoPoles.Location = New System.Drawing.Point(3, 62)
        Me.lblEcoPoles.Name = "lblEcoPoles"
        Me.lblEcoPoles.Size = New System.Drawing.Size(168, 25)
        Me.lblEcoPoles.TabIndex = 4
        Me.lblEcoPoles.Text = "Nos of Poles"
        Me.lblEcoPoles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label30.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(524, 50)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "   Generator Configuration     "
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ttGenerator
        '
        Me.ttGenerator.AutoPopDelay = 2147483647
        Me.ttGenerator.InitialDelay = 500
        Me.ttGenerator.ReshowDelay = 100
        Me.ttGenerator.ShowAlways = True
        Me.ttGenerator.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttGenerator.ToolTipTitle = "Info"
        '
        'frmGenerator1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(840, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcGenrator)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGenerator1"
        Me.tcGenrator.ResumeLayout(False)
        Me.tpGenAltConfig.ResumeLayout(False)
        Me.pAltConfig.ResumeLayout(False)
        Me.pAltConfig.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadVolt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadVolt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGenVoltMon.ResumeLayout(False)
        Me.pVoltMon.ResumeLayout(False)
        Me.pVoltMon.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOVWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOVWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOVShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOVShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUVWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUVWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUVShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUVShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGenFreqMon.ResumeLayout(False)
        Me.pFreqMon.ResumeLayout(False)
        Me.pFreqMon.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOFWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOFWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOFShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOFShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUFWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUFWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUFShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUFShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGenCurrMon.ResumeLayout(False)
        Me.pCurrMon.ResumeLayout(False)
        CType(Me.trCTCalibFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCTCalibFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udFLRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trFLRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadUnbalDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadUnbalDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadUnbalTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadUnbalTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOCDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOCDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOCTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOCTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCTPri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCTPri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGenLoadMon.ResumeLayout(False)
        Me.pLoadMon.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOLDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOLDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadMonTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadMonTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGenLoadSharing.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.udLoadSharThres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGenConfig.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.udEcoGenRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoLoadRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoLoadRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoCTPrim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoCTPrim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
