Partial Class frmEngine1
    Inherits System.Windows.Forms.Form

    'NOTES: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tcEngine = New System.Windows.Forms.TabControl()
        Me.tpEngCrankDis = New System.Windows.Forms.TabPage()
        Me.pCrankDis = New System.Windows.Forms.Panel()
        Me.trChrgAltVoltThresh = New System.Windows.Forms.TrackBar()
        Me.udChrgAltVoltThresh = New System.Windows.Forms.NumericUpDown()
        Me.lblChrgAltVoltThresh = New System.Windows.Forms.Label()
        Me.cbChrgAltVolten = New System.Windows.Forms.CheckBox()
        Me.lblChrgAltVolten = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.trDisSpeed = New System.Windows.Forms.TrackBar()
        Me.udDisSpeed = New System.Windows.Forms.NumericUpDown()
        Me.lbDisSpeed = New System.Windows.Forms.Label()
        Me.trDisFreq = New System.Windows.Forms.TrackBar()
        Me.udDisFreq = New System.Windows.Forms.NumericUpDown()
        Me.lbDisFreq = New System.Windows.Forms.Label()
        Me.udPresTranTime = New System.Windows.Forms.NumericUpDown()
        Me.lbPresTranTime = New System.Windows.Forms.Label()
        Me.chDisOilSwitch = New System.Windows.Forms.CheckBox()
        Me.lbDisOilSwitch = New System.Windows.Forms.Label()
        Me.chPresMonStart = New System.Windows.Forms.CheckBox()
        Me.lbPresMonStart = New System.Windows.Forms.Label()
        Me.trDisOilTh = New System.Windows.Forms.TrackBar()
        Me.udDisOilTh = New System.Windows.Forms.NumericUpDown()
        Me.lbDisOilTh = New System.Windows.Forms.Label()
        Me.chDisOil = New System.Windows.Forms.CheckBox()
        Me.lbDisOil = New System.Windows.Forms.Label()
        Me.udStartAttempts = New System.Windows.Forms.NumericUpDown()
        Me.lbStartAttemps = New System.Windows.Forms.Label()
        Me.lbCrankDis = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tpEngSpdMon = New System.Windows.Forms.TabPage()
        Me.pSpeedMon = New System.Windows.Forms.Panel()
        Me.trHealthySpdThresh = New System.Windows.Forms.TrackBar()
        Me.tbOvrSpdLmit2 = New System.Windows.Forms.TrackBar()
        Me.udHealthySpdThresh = New System.Windows.Forms.NumericUpDown()
        Me.udOvrSpdLmit2 = New System.Windows.Forms.NumericUpDown()
        Me.lblHealthySpdThresh = New System.Windows.Forms.Label()
        Me.lblOvrSpdLmit2 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.pUnderOverSpeed = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.trOSShutDelay = New System.Windows.Forms.TrackBar()
        Me.udOSShutDelay = New System.Windows.Forms.NumericUpDown()
        Me.lbOSShutDelay = New System.Windows.Forms.Label()
        Me.trOSShutTh = New System.Windows.Forms.TrackBar()
        Me.udOSShutTh = New System.Windows.Forms.NumericUpDown()
        Me.lbOSShutTh = New System.Windows.Forms.Label()
        Me.cbOverSpdAction = New System.Windows.Forms.ComboBox()
        Me.lblOverSpdAction = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.trUSShutDelay = New System.Windows.Forms.TrackBar()
        Me.udUSShutDelay = New System.Windows.Forms.NumericUpDown()
        Me.lbUSShutDelay = New System.Windows.Forms.Label()
        Me.chUSShut = New System.Windows.Forms.CheckBox()
        Me.trUSShutTh = New System.Windows.Forms.TrackBar()
        Me.udUSShutTh = New System.Windows.Forms.NumericUpDown()
        Me.lbUSShutTh = New System.Windows.Forms.Label()
        Me.lbUSShut = New System.Windows.Forms.Label()
        Me.cbUnderSpdAction = New System.Windows.Forms.ComboBox()
        Me.lblUnderSpdAction = New System.Windows.Forms.Label()
        Me.cbEngineSpeed = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.trWpointFreq = New System.Windows.Forms.TrackBar()
        Me.udWpointFreq = New System.Windows.Forms.NumericUpDown()
        Me.trTeeth = New System.Windows.Forms.TrackBar()
        Me.udTeeth = New System.Windows.Forms.NumericUpDown()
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
        Me.udHighBatDelay = New System.Windows.Forms.NumericUpDown()
        Me.lblBattCharge = New System.Windows.Forms.Label()
        Me.lbHighBatDelay = New System.Windows.Forms.Label()
        Me.trHighBatTh = New System.Windows.Forms.TrackBar()
        Me.udHighBatTh = New System.Windows.Forms.NumericUpDown()
        Me.lbHighBatTh = New System.Windows.Forms.Label()
        Me.cbHighBatAction = New System.Windows.Forms.ComboBox()
        Me.lbHighBatAction = New System.Windows.Forms.Label()
        Me.trLowBatDelay = New System.Windows.Forms.TrackBar()
        Me.udLowBatDelay = New System.Windows.Forms.NumericUpDown()
        Me.lbLowBatDelay = New System.Windows.Forms.Label()
        Me.trLowBatTh = New System.Windows.Forms.TrackBar()
        Me.udLowBatTh = New System.Windows.Forms.NumericUpDown()
        Me.lbLowBatTh = New System.Windows.Forms.Label()
        Me.cbLowBatAction = New System.Windows.Forms.ComboBox()
        Me.lbLowBatAction = New System.Windows.Forms.Label()
        Me.lbBatMon = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tpEngChAltMon = New System.Windows.Forms.TabPage()
        Me.pCAMon = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.trCADelay = New System.Windows.Forms.TrackBar()
        Me.lbCAMon = New System.Windows.Forms.Label()
        Me.udCADelay = New System.Windows.Forms.NumericUpDown()
        Me.cbCAAction = New System.Windows.Forms.ComboBox()
        Me.lbCADelay = New System.Windows.Forms.Label()
        Me.lbCAAction = New System.Windows.Forms.Label()
        Me.trCAFailTh = New System.Windows.Forms.TrackBar()
        Me.lbCAFailTh = New System.Windows.Forms.Label()
        Me.udCAFailTh = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tpEngPreheat = New System.Windows.Forms.TabPage()
        Me.pPreheat = New System.Windows.Forms.Panel()
        Me.chPosHeaten = New System.Windows.Forms.CheckBox()
        Me.lblPostHeatEn = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.trPHTemp = New System.Windows.Forms.TrackBar()
        Me.udPHTemp = New System.Windows.Forms.NumericUpDown()
        Me.chPHTempEn = New System.Windows.Forms.CheckBox()
        Me.trPosHeatTimer = New System.Windows.Forms.TrackBar()
        Me.trPHTime = New System.Windows.Forms.TrackBar()
        Me.udPosHeatTimer = New System.Windows.Forms.NumericUpDown()
        Me.udPHTime = New System.Windows.Forms.NumericUpDown()
        Me.lbPHTemp = New System.Windows.Forms.Label()
        Me.lblPostHeatTimer = New System.Windows.Forms.Label()
        Me.lbPHTempEn = New System.Windows.Forms.Label()
        Me.lbPHTimer = New System.Windows.Forms.Label()
        Me.lbPreheat = New System.Windows.Forms.Label()
        Me.pEGR = New System.Windows.Forms.Panel()
        Me.lbEGR = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chEGRTempEn = New System.Windows.Forms.CheckBox()
        Me.cbEGRTrState = New System.Windows.Forms.ComboBox()
        Me.trEGRTrTime = New System.Windows.Forms.TrackBar()
        Me.udEGRTrTime = New System.Windows.Forms.NumericUpDown()
        Me.trEGRTrHigh = New System.Windows.Forms.TrackBar()
        Me.udEGRTrHigh = New System.Windows.Forms.NumericUpDown()
        Me.trEGRTrLow = New System.Windows.Forms.TrackBar()
        Me.udEGRTrLow = New System.Windows.Forms.NumericUpDown()
        Me.cbEGRRPMstate = New System.Windows.Forms.ComboBox()
        Me.trEGRRPMHigh = New System.Windows.Forms.TrackBar()
        Me.udEGRRPMHigh = New System.Windows.Forms.NumericUpDown()
        Me.trEGRRPMLow = New System.Windows.Forms.TrackBar()
        Me.udEGRRPMLow = New System.Windows.Forms.NumericUpDown()
        Me.cbEGRinitState = New System.Windows.Forms.ComboBox()
        Me.trEGRinitTime = New System.Windows.Forms.TrackBar()
        Me.udEGRinitTime = New System.Windows.Forms.NumericUpDown()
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
        Me.ttEngine = New System.Windows.Forms.ToolTip(Me.components)
        Me.tcEngine.SuspendLayout()
        Me.tpEngCrankDis.SuspendLayout()
        Me.pCrankDis.SuspendLayout()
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
        CType(Me.trHealthySpdThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbOvrSpdLmit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udHealthySpdThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOvrSpdLmit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pUnderOverSpeed.SuspendLayout()
        CType(Me.trOSShutDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOSShutDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOSShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOSShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUSShutDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUSShutDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUSShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUSShutTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trWpointFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udWpointFreq, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trPHTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udPHTemp, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SuspendLayout()
        '
        'tcEngine
        '
        Me.tcEngine.Controls.Add(Me.tpEngCrankDis)
        Me.tcEngine.Controls.Add(Me.tpEngSpdMon)
        Me.tcEngine.Controls.Add(Me.tpEngBatMon)
        Me.tcEngine.Controls.Add(Me.tpEngChAltMon)
        Me.tcEngine.Controls.Add(Me.tpEngPreheat)
        Me.tcEngine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcEngine.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tcEngine.Location = New System.Drawing.Point(0, 0)
        Me.tcEngine.Name = "tcEngine"
        Me.tcEngine.SelectedIndex = 0
        Me.tcEngine.Size = New System.Drawing.Size(840, 545)
        Me.tcEngine.TabIndex = 0
        '
        'tpEngCrankDis
        '
        Me.tpEngCrankDis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngCrankDis.Controls.Add(Me.pCrankDis)
        Me.tpEngCrankDis.Location = New System.Drawing.Point(4, 31)
        Me.tpEngCrankDis.Name = "tpEngCrankDis"
        Me.tpEngCrankDis.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEngCrankDis.Size = New System.Drawing.Size(832, 510)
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
        Me.pCrankDis.Controls.Add(Me.chPresMonStart)
        Me.pCrankDis.Controls.Add(Me.lbPresMonStart)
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
        Me.pCrankDis.Location = New System.Drawing.Point(134, 90)
        Me.pCrankDis.Name = "pCrankDis"
        Me.pCrankDis.Size = New System.Drawing.Size(563, 321)
        Me.pCrankDis.TabIndex = 2
        '
        'trChrgAltVoltThresh
        '
        Me.trChrgAltVoltThresh.AutoSize = False
        Me.trChrgAltVoltThresh.Enabled = False
        Me.trChrgAltVoltThresh.Location = New System.Drawing.Point(370, 350)
        Me.trChrgAltVoltThresh.Maximum = 30
        Me.trChrgAltVoltThresh.Minimum = 5
        Me.trChrgAltVoltThresh.Name = "trChrgAltVoltThresh"
        Me.trChrgAltVoltThresh.Size = New System.Drawing.Size(180, 25)
        Me.trChrgAltVoltThresh.TabIndex = 37
        Me.trChrgAltVoltThresh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trChrgAltVoltThresh.Value = 5
        '
        'udChrgAltVoltThresh
        '
        Me.udChrgAltVoltThresh.BackColor = System.Drawing.SystemColors.Control
        Me.udChrgAltVoltThresh.DecimalPlaces = 1
        Me.udChrgAltVoltThresh.Enabled = False
        Me.udChrgAltVoltThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udChrgAltVoltThresh.ForeColor = System.Drawing.Color.Black
        Me.udChrgAltVoltThresh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udChrgAltVoltThresh.Location = New System.Drawing.Point(270, 350)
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
        Me.lblChrgAltVoltThresh.Location = New System.Drawing.Point(3, 350)
        Me.lblChrgAltVoltThresh.Name = "lblChrgAltVoltThresh"
        Me.lblChrgAltVoltThresh.Size = New System.Drawing.Size(260, 25)
        Me.lblChrgAltVoltThresh.TabIndex = 35
        Me.lblChrgAltVoltThresh.Text = "Disconnect on Charging Alt Threshold"
        Me.lblChrgAltVoltThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbChrgAltVolten
        '
        Me.cbChrgAltVolten.AutoSize = True
        Me.cbChrgAltVolten.BackColor = System.Drawing.Color.White
        Me.cbChrgAltVolten.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbChrgAltVolten.ForeColor = System.Drawing.Color.Black
        Me.cbChrgAltVolten.Location = New System.Drawing.Point(274, 324)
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
        Me.lblChrgAltVolten.Location = New System.Drawing.Point(3, 318)
        Me.lblChrgAltVolten.Name = "lblChrgAltVolten"
        Me.lblChrgAltVolten.Size = New System.Drawing.Size(264, 25)
        Me.lblChrgAltVolten.TabIndex = 33
        Me.lblChrgAltVolten.Text = "Disconnect On Charging Alt Voltage"
        Me.lblChrgAltVolten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label10.Location = New System.Drawing.Point(329, 356)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 18)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Volt"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.eng_crank
        Me.PictureBox1.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label2.Location = New System.Drawing.Point(338, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 18)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Bar"
        '
        'trDisSpeed
        '
        Me.trDisSpeed.AutoSize = False
        Me.trDisSpeed.Location = New System.Drawing.Point(383, 283)
        Me.trDisSpeed.Maximum = 1300
        Me.trDisSpeed.Name = "trDisSpeed"
        Me.trDisSpeed.Size = New System.Drawing.Size(175, 25)
        Me.trDisSpeed.TabIndex = 12
        Me.trDisSpeed.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trDisSpeed.Value = 600
        '
        'udDisSpeed
        '
        Me.udDisSpeed.BackColor = System.Drawing.Color.White
        Me.udDisSpeed.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udDisSpeed.ForeColor = System.Drawing.Color.Black
        Me.udDisSpeed.Location = New System.Drawing.Point(270, 284)
        Me.udDisSpeed.Maximum = New Decimal(New Integer() {1300, 0, 0, 0})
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
        Me.lbDisSpeed.Location = New System.Drawing.Point(3, 284)
        Me.lbDisSpeed.Name = "lbDisSpeed"
        Me.lbDisSpeed.Size = New System.Drawing.Size(260, 25)
        Me.lbDisSpeed.TabIndex = 17
        Me.lbDisSpeed.Text = "Crank Disconnect Engine Speed"
        Me.lbDisSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trDisFreq
        '
        Me.trDisFreq.AutoSize = False
        Me.trDisFreq.Location = New System.Drawing.Point(383, 251)
        Me.trDisFreq.Maximum = 30
        Me.trDisFreq.Name = "trDisFreq"
        Me.trDisFreq.Size = New System.Drawing.Size(175, 25)
        Me.trDisFreq.TabIndex = 11
        Me.trDisFreq.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trDisFreq.Value = 20
        '
        'udDisFreq
        '
        Me.udDisFreq.BackColor = System.Drawing.Color.White
        Me.udDisFreq.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udDisFreq.ForeColor = System.Drawing.Color.Black
        Me.udDisFreq.Location = New System.Drawing.Point(270, 252)
        Me.udDisFreq.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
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
        Me.lbDisFreq.Location = New System.Drawing.Point(3, 252)
        Me.lbDisFreq.Name = "lbDisFreq"
        Me.lbDisFreq.Size = New System.Drawing.Size(260, 25)
        Me.lbDisFreq.TabIndex = 14
        Me.lbDisFreq.Text = "Crank Disconnect Frequency"
        Me.lbDisFreq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udPresTranTime
        '
        Me.udPresTranTime.BackColor = System.Drawing.Color.White
        Me.udPresTranTime.DecimalPlaces = 1
        Me.udPresTranTime.Enabled = False
        Me.udPresTranTime.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udPresTranTime.ForeColor = System.Drawing.Color.Black
        Me.udPresTranTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udPresTranTime.Location = New System.Drawing.Point(270, 221)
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
        Me.lbPresTranTime.Location = New System.Drawing.Point(3, 220)
        Me.lbPresTranTime.Name = "lbPresTranTime"
        Me.lbPresTranTime.Size = New System.Drawing.Size(260, 25)
        Me.lbPresTranTime.TabIndex = 12
        Me.lbPresTranTime.Text = "Pressure Switch Transient Time"
        Me.lbPresTranTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chDisOilSwitch
        '
        Me.chDisOilSwitch.AutoSize = True
        Me.chDisOilSwitch.BackColor = System.Drawing.Color.White
        Me.chDisOilSwitch.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chDisOilSwitch.ForeColor = System.Drawing.Color.Black
        Me.chDisOilSwitch.Location = New System.Drawing.Point(270, 194)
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
        Me.lbDisOilSwitch.Location = New System.Drawing.Point(3, 188)
        Me.lbDisOilSwitch.Name = "lbDisOilSwitch"
        Me.lbDisOilSwitch.Size = New System.Drawing.Size(260, 25)
        Me.lbDisOilSwitch.TabIndex = 10
        Me.lbDisOilSwitch.Text = "Disconnect on Oil Pressure Switch"
        Me.lbDisOilSwitch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chPresMonStart
        '
        Me.chPresMonStart.AutoSize = True
        Me.chPresMonStart.BackColor = System.Drawing.Color.White
        Me.chPresMonStart.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chPresMonStart.ForeColor = System.Drawing.Color.Black
        Me.chPresMonStart.Location = New System.Drawing.Point(270, 162)
        Me.chPresMonStart.Name = "chPresMonStart"
        Me.chPresMonStart.Size = New System.Drawing.Size(15, 14)
        Me.chPresMonStart.TabIndex = 5
        Me.chPresMonStart.UseVisualStyleBackColor = False
        '
        'lbPresMonStart
        '
        Me.lbPresMonStart.BackColor = System.Drawing.Color.Transparent
        Me.lbPresMonStart.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbPresMonStart.ForeColor = System.Drawing.Color.Black
        Me.lbPresMonStart.Location = New System.Drawing.Point(3, 156)
        Me.lbPresMonStart.Name = "lbPresMonStart"
        Me.lbPresMonStart.Size = New System.Drawing.Size(260, 25)
        Me.lbPresMonStart.TabIndex = 8
        Me.lbPresMonStart.Text = "Pressure Monitoring Before Start "
        Me.lbPresMonStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trDisOilTh
        '
        Me.trDisOilTh.AutoSize = False
        Me.trDisOilTh.Enabled = False
        Me.trDisOilTh.Location = New System.Drawing.Point(383, 123)
        Me.trDisOilTh.Maximum = 50
        Me.trDisOilTh.Minimum = 5
        Me.trDisOilTh.Name = "trDisOilTh"
        Me.trDisOilTh.Size = New System.Drawing.Size(175, 25)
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
        Me.udDisOilTh.Location = New System.Drawing.Point(270, 124)
        Me.udDisOilTh.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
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
        Me.lbDisOilTh.Location = New System.Drawing.Point(3, 124)
        Me.lbDisOilTh.Name = "lbDisOilTh"
        Me.lbDisOilTh.Size = New System.Drawing.Size(260, 25)
        Me.lbDisOilTh.TabIndex = 5
        Me.lbDisOilTh.Text = "Disconnect Pressure Threshold"
        Me.lbDisOilTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chDisOil
        '
        Me.chDisOil.AutoSize = True
        Me.chDisOil.BackColor = System.Drawing.Color.White
        Me.chDisOil.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chDisOil.ForeColor = System.Drawing.Color.Black
        Me.chDisOil.Location = New System.Drawing.Point(270, 98)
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
        Me.lbDisOil.Location = New System.Drawing.Point(3, 92)
        Me.lbDisOil.Name = "lbDisOil"
        Me.lbDisOil.Size = New System.Drawing.Size(260, 25)
        Me.lbDisOil.TabIndex = 3
        Me.lbDisOil.Text = "Disconnect on Oil Pressure"
        Me.lbDisOil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udStartAttempts
        '
        Me.udStartAttempts.BackColor = System.Drawing.Color.White
        Me.udStartAttempts.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udStartAttempts.ForeColor = System.Drawing.Color.Black
        Me.udStartAttempts.Location = New System.Drawing.Point(270, 60)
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
        Me.lbStartAttemps.Location = New System.Drawing.Point(3, 60)
        Me.lbStartAttemps.Name = "lbStartAttemps"
        Me.lbStartAttemps.Size = New System.Drawing.Size(260, 25)
        Me.lbStartAttemps.TabIndex = 1
        Me.lbStartAttemps.Text = "Start Attempts"
        Me.lbStartAttemps.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label22.Location = New System.Drawing.Point(338, 226)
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
        Me.Label21.Location = New System.Drawing.Point(338, 257)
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
        Me.Label20.Location = New System.Drawing.Point(338, 288)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 20)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "RPM"
        '
        'tpEngSpdMon
        '
        Me.tpEngSpdMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngSpdMon.Controls.Add(Me.pSpeedMon)
        Me.tpEngSpdMon.Location = New System.Drawing.Point(4, 31)
        Me.tpEngSpdMon.Name = "tpEngSpdMon"
        Me.tpEngSpdMon.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEngSpdMon.Size = New System.Drawing.Size(832, 510)
        Me.tpEngSpdMon.TabIndex = 1
        Me.tpEngSpdMon.Text = "Speed Monitoring"
        Me.tpEngSpdMon.UseVisualStyleBackColor = True
        '
        'pSpeedMon
        '
        Me.pSpeedMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pSpeedMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pSpeedMon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pSpeedMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pSpeedMon.Controls.Add(Me.trHealthySpdThresh)
        Me.pSpeedMon.Controls.Add(Me.tbOvrSpdLmit2)
        Me.pSpeedMon.Controls.Add(Me.udHealthySpdThresh)
        Me.pSpeedMon.Controls.Add(Me.udOvrSpdLmit2)
        Me.pSpeedMon.Controls.Add(Me.lblHealthySpdThresh)
        Me.pSpeedMon.Controls.Add(Me.lblOvrSpdLmit2)
        Me.pSpeedMon.Controls.Add(Me.Label27)
        Me.pSpeedMon.Controls.Add(Me.Label26)
        Me.pSpeedMon.Controls.Add(Me.pUnderOverSpeed)
        Me.pSpeedMon.Controls.Add(Me.cbEngineSpeed)
        Me.pSpeedMon.Controls.Add(Me.PictureBox2)
        Me.pSpeedMon.Controls.Add(Me.Label11)
        Me.pSpeedMon.Controls.Add(Me.Label12)
        Me.pSpeedMon.Controls.Add(Me.trWpointFreq)
        Me.pSpeedMon.Controls.Add(Me.udWpointFreq)
        Me.pSpeedMon.Controls.Add(Me.trTeeth)
        Me.pSpeedMon.Controls.Add(Me.udTeeth)
        Me.pSpeedMon.Controls.Add(Me.lbTeeth)
        Me.pSpeedMon.Controls.Add(Me.lbEngineSpeed)
        Me.pSpeedMon.Controls.Add(Me.lbSpeedMon)
        Me.pSpeedMon.Controls.Add(Me.lblWpointFreq)
        Me.pSpeedMon.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.pSpeedMon.ForeColor = System.Drawing.Color.Black
        Me.pSpeedMon.Location = New System.Drawing.Point(134, 60)
        Me.pSpeedMon.Name = "pSpeedMon"
        Me.pSpeedMon.Size = New System.Drawing.Size(563, 350)
        Me.pSpeedMon.TabIndex = 3
        '
        'trHealthySpdThresh
        '
        Me.trHealthySpdThresh.AutoSize = False
        Me.trHealthySpdThresh.Location = New System.Drawing.Point(325, 390)
        Me.trHealthySpdThresh.Maximum = 4000
        Me.trHealthySpdThresh.Minimum = 300
        Me.trHealthySpdThresh.Name = "trHealthySpdThresh"
        Me.trHealthySpdThresh.Size = New System.Drawing.Size(233, 25)
        Me.trHealthySpdThresh.TabIndex = 41
        Me.trHealthySpdThresh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttEngine.SetToolTip(Me.trHealthySpdThresh, "Minimum engine speed that the genset must achieve at the end of 2 seconds from the" & _
                " crank disconnect event." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.trHealthySpdThresh.Value = 900
        '
        'tbOvrSpdLmit2
        '
        Me.tbOvrSpdLmit2.AutoSize = False
        Me.tbOvrSpdLmit2.Location = New System.Drawing.Point(325, 355)
        Me.tbOvrSpdLmit2.Maximum = 200
        Me.tbOvrSpdLmit2.Minimum = 100
        Me.tbOvrSpdLmit2.Name = "tbOvrSpdLmit2"
        Me.tbOvrSpdLmit2.Size = New System.Drawing.Size(233, 25)
        Me.tbOvrSpdLmit2.TabIndex = 39
        Me.tbOvrSpdLmit2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbOvrSpdLmit2.Value = 120
        '
        'udHealthySpdThresh
        '
        Me.udHealthySpdThresh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.udHealthySpdThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udHealthySpdThresh.ForeColor = System.Drawing.Color.Black
        Me.udHealthySpdThresh.Location = New System.Drawing.Point(216, 389)
        Me.udHealthySpdThresh.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udHealthySpdThresh.Minimum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udHealthySpdThresh.Name = "udHealthySpdThresh"
        Me.udHealthySpdThresh.Size = New System.Drawing.Size(60, 25)
        Me.udHealthySpdThresh.TabIndex = 40
        Me.ttEngine.SetToolTip(Me.udHealthySpdThresh, "Minimum engine speed that the genset must achieve at the end of 2 seconds from the" & _
                " crank disconnect event." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.udHealthySpdThresh.Value = New Decimal(New Integer() {900, 0, 0, 0})
        '
        'udOvrSpdLmit2
        '
        Me.udOvrSpdLmit2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.udOvrSpdLmit2.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udOvrSpdLmit2.ForeColor = System.Drawing.Color.Black
        Me.udOvrSpdLmit2.Location = New System.Drawing.Point(216, 354)
        Me.udOvrSpdLmit2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udOvrSpdLmit2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.udOvrSpdLmit2.Name = "udOvrSpdLmit2"
        Me.udOvrSpdLmit2.Size = New System.Drawing.Size(60, 25)
        Me.udOvrSpdLmit2.TabIndex = 38
        Me.udOvrSpdLmit2.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'lblHealthySpdThresh
        '
        Me.lblHealthySpdThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblHealthySpdThresh.ForeColor = System.Drawing.Color.Black
        Me.lblHealthySpdThresh.Location = New System.Drawing.Point(4, 389)
        Me.lblHealthySpdThresh.Name = "lblHealthySpdThresh"
        Me.lblHealthySpdThresh.Size = New System.Drawing.Size(200, 25)
        Me.lblHealthySpdThresh.TabIndex = 42
        Me.lblHealthySpdThresh.Text = "Healthy Speed Threshold"
        Me.lblHealthySpdThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblHealthySpdThresh, "Minimum engine speed that the genset must achieve at the end of 2 seconds from the" & _
                " crank disconnect event." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lblOvrSpdLmit2
        '
        Me.lblOvrSpdLmit2.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblOvrSpdLmit2.ForeColor = System.Drawing.Color.Black
        Me.lblOvrSpdLmit2.Location = New System.Drawing.Point(4, 354)
        Me.lblOvrSpdLmit2.Name = "lblOvrSpdLmit2"
        Me.lblOvrSpdLmit2.Size = New System.Drawing.Size(200, 25)
        Me.lblOvrSpdLmit2.TabIndex = 43
        Me.lblOvrSpdLmit2.Text = "Gross Over Speed Threshold"
        Me.lblOvrSpdLmit2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(287, 358)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 20)
        Me.Label27.TabIndex = 45
        Me.Label27.Text = "%"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(283, 391)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(39, 20)
        Me.Label26.TabIndex = 44
        Me.Label26.Text = "RPM"
        Me.ttEngine.SetToolTip(Me.Label26, "Minimum engine speed that the genset must achieve at the end of 2 seconds from the" & _
                " crank disconnect event." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'pUnderOverSpeed
        '
        Me.pUnderOverSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pUnderOverSpeed.Controls.Add(Me.Label25)
        Me.pUnderOverSpeed.Controls.Add(Me.Label23)
        Me.pUnderOverSpeed.Controls.Add(Me.trOSShutDelay)
        Me.pUnderOverSpeed.Controls.Add(Me.udOSShutDelay)
        Me.pUnderOverSpeed.Controls.Add(Me.lbOSShutDelay)
        Me.pUnderOverSpeed.Controls.Add(Me.trOSShutTh)
        Me.pUnderOverSpeed.Controls.Add(Me.udOSShutTh)
        Me.pUnderOverSpeed.Controls.Add(Me.lbOSShutTh)
        Me.pUnderOverSpeed.Controls.Add(Me.cbOverSpdAction)
        Me.pUnderOverSpeed.Controls.Add(Me.lblOverSpdAction)
        Me.pUnderOverSpeed.Controls.Add(Me.Label24)
        Me.pUnderOverSpeed.Controls.Add(Me.Label1)
        Me.pUnderOverSpeed.Controls.Add(Me.trUSShutDelay)
        Me.pUnderOverSpeed.Controls.Add(Me.udUSShutDelay)
        Me.pUnderOverSpeed.Controls.Add(Me.lbUSShutDelay)
        Me.pUnderOverSpeed.Controls.Add(Me.chUSShut)
        Me.pUnderOverSpeed.Controls.Add(Me.trUSShutTh)
        Me.pUnderOverSpeed.Controls.Add(Me.udUSShutTh)
        Me.pUnderOverSpeed.Controls.Add(Me.lbUSShutTh)
        Me.pUnderOverSpeed.Controls.Add(Me.lbUSShut)
        Me.pUnderOverSpeed.Controls.Add(Me.cbUnderSpdAction)
        Me.pUnderOverSpeed.Controls.Add(Me.lblUnderSpdAction)
        Me.pUnderOverSpeed.Location = New System.Drawing.Point(0, 168)
        Me.pUnderOverSpeed.Name = "pUnderOverSpeed"
        Me.pUnderOverSpeed.Size = New System.Drawing.Size(562, 180)
        Me.pUnderOverSpeed.TabIndex = 37
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(280, 146)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 20)
        Me.Label25.TabIndex = 53
        Me.Label25.Text = "sec"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(280, 115)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 20)
        Me.Label23.TabIndex = 51
        Me.Label23.Text = "RPM"
        '
        'trOSShutDelay
        '
        Me.trOSShutDelay.AutoSize = False
        Me.trOSShutDelay.Location = New System.Drawing.Point(324, 146)
        Me.trOSShutDelay.Maximum = 20
        Me.trOSShutDelay.Name = "trOSShutDelay"
        Me.trOSShutDelay.Size = New System.Drawing.Size(240, 25)
        Me.trOSShutDelay.TabIndex = 36
        Me.trOSShutDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOSShutDelay.Value = 3
        '
        'udOSShutDelay
        '
        Me.udOSShutDelay.BackColor = System.Drawing.Color.White
        Me.udOSShutDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udOSShutDelay.ForeColor = System.Drawing.Color.Black
        Me.udOSShutDelay.Location = New System.Drawing.Point(214, 144)
        Me.udOSShutDelay.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udOSShutDelay.Name = "udOSShutDelay"
        Me.udOSShutDelay.Size = New System.Drawing.Size(60, 25)
        Me.udOSShutDelay.TabIndex = 10
        Me.udOSShutDelay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lbOSShutDelay
        '
        Me.lbOSShutDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbOSShutDelay.ForeColor = System.Drawing.Color.Black
        Me.lbOSShutDelay.Location = New System.Drawing.Point(3, 145)
        Me.lbOSShutDelay.Name = "lbOSShutDelay"
        Me.lbOSShutDelay.Size = New System.Drawing.Size(179, 25)
        Me.lbOSShutDelay.TabIndex = 47
        Me.lbOSShutDelay.Text = "Over Speed Delay"
        Me.lbOSShutDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trOSShutTh
        '
        Me.trOSShutTh.AutoSize = False
        Me.trOSShutTh.Location = New System.Drawing.Point(324, 114)
        Me.trOSShutTh.Maximum = 4000
        Me.trOSShutTh.Minimum = 1000
        Me.trOSShutTh.Name = "trOSShutTh"
        Me.trOSShutTh.Size = New System.Drawing.Size(240, 25)
        Me.trOSShutTh.TabIndex = 35
        Me.trOSShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOSShutTh.Value = 1600
        '
        'udOSShutTh
        '
        Me.udOSShutTh.BackColor = System.Drawing.Color.White
        Me.udOSShutTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udOSShutTh.ForeColor = System.Drawing.Color.Black
        Me.udOSShutTh.Location = New System.Drawing.Point(214, 112)
        Me.udOSShutTh.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udOSShutTh.Minimum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udOSShutTh.Name = "udOSShutTh"
        Me.udOSShutTh.Size = New System.Drawing.Size(60, 25)
        Me.udOSShutTh.TabIndex = 9
        Me.udOSShutTh.Value = New Decimal(New Integer() {1600, 0, 0, 0})
        '
        'lbOSShutTh
        '
        Me.lbOSShutTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbOSShutTh.ForeColor = System.Drawing.Color.Black
        Me.lbOSShutTh.Location = New System.Drawing.Point(3, 113)
        Me.lbOSShutTh.Name = "lbOSShutTh"
        Me.lbOSShutTh.Size = New System.Drawing.Size(179, 25)
        Me.lbOSShutTh.TabIndex = 44
        Me.lbOSShutTh.Text = "Over Speed Threshold"
        Me.lbOSShutTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbOverSpdAction
        '
        Me.cbOverSpdAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbOverSpdAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOverSpdAction.Enabled = False
        Me.cbOverSpdAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbOverSpdAction.ForeColor = System.Drawing.Color.Black
        Me.cbOverSpdAction.FormattingEnabled = True
        Me.cbOverSpdAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbOverSpdAction.Location = New System.Drawing.Point(214, 113)
        Me.cbOverSpdAction.Name = "cbOverSpdAction"
        Me.cbOverSpdAction.Size = New System.Drawing.Size(134, 28)
        Me.cbOverSpdAction.TabIndex = 8
        Me.cbOverSpdAction.Visible = False
        '
        'lblOverSpdAction
        '
        Me.lblOverSpdAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblOverSpdAction.ForeColor = System.Drawing.Color.Black
        Me.lblOverSpdAction.Location = New System.Drawing.Point(3, 114)
        Me.lblOverSpdAction.Name = "lblOverSpdAction"
        Me.lblOverSpdAction.Size = New System.Drawing.Size(179, 25)
        Me.lblOverSpdAction.TabIndex = 54
        Me.lblOverSpdAction.Text = "Over Speed Action"
        Me.lblOverSpdAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOverSpdAction.Visible = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(280, 79)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 20)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "sec"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(280, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 20)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "RPM"
        '
        'trUSShutDelay
        '
        Me.trUSShutDelay.AutoSize = False
        Me.trUSShutDelay.Location = New System.Drawing.Point(324, 78)
        Me.trUSShutDelay.Maximum = 60
        Me.trUSShutDelay.Name = "trUSShutDelay"
        Me.trUSShutDelay.Size = New System.Drawing.Size(240, 25)
        Me.trUSShutDelay.TabIndex = 34
        Me.trUSShutDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUSShutDelay.Value = 3
        '
        'udUSShutDelay
        '
        Me.udUSShutDelay.BackColor = System.Drawing.Color.White
        Me.udUSShutDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udUSShutDelay.ForeColor = System.Drawing.Color.Black
        Me.udUSShutDelay.Location = New System.Drawing.Point(214, 76)
        Me.udUSShutDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udUSShutDelay.Name = "udUSShutDelay"
        Me.udUSShutDelay.Size = New System.Drawing.Size(60, 25)
        Me.udUSShutDelay.TabIndex = 7
        Me.udUSShutDelay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lbUSShutDelay
        '
        Me.lbUSShutDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbUSShutDelay.ForeColor = System.Drawing.Color.Black
        Me.lbUSShutDelay.Location = New System.Drawing.Point(3, 77)
        Me.lbUSShutDelay.Name = "lbUSShutDelay"
        Me.lbUSShutDelay.Size = New System.Drawing.Size(179, 25)
        Me.lbUSShutDelay.TabIndex = 41
        Me.lbUSShutDelay.Text = "Under Speed Delay"
        Me.lbUSShutDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chUSShut
        '
        Me.chUSShut.AutoSize = True
        Me.chUSShut.BackColor = System.Drawing.Color.White
        Me.chUSShut.Checked = True
        Me.chUSShut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chUSShut.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chUSShut.ForeColor = System.Drawing.Color.Black
        Me.chUSShut.Location = New System.Drawing.Point(214, 16)
        Me.chUSShut.Name = "chUSShut"
        Me.chUSShut.Size = New System.Drawing.Size(15, 14)
        Me.chUSShut.TabIndex = 5
        Me.chUSShut.UseVisualStyleBackColor = False
        '
        'trUSShutTh
        '
        Me.trUSShutTh.AutoSize = False
        Me.trUSShutTh.Location = New System.Drawing.Point(324, 46)
        Me.trUSShutTh.Maximum = 3600
        Me.trUSShutTh.Name = "trUSShutTh"
        Me.trUSShutTh.Size = New System.Drawing.Size(240, 25)
        Me.trUSShutTh.TabIndex = 33
        Me.trUSShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUSShutTh.Value = 1400
        '
        'udUSShutTh
        '
        Me.udUSShutTh.BackColor = System.Drawing.Color.White
        Me.udUSShutTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udUSShutTh.ForeColor = System.Drawing.Color.Black
        Me.udUSShutTh.Location = New System.Drawing.Point(214, 44)
        Me.udUSShutTh.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.udUSShutTh.Name = "udUSShutTh"
        Me.udUSShutTh.Size = New System.Drawing.Size(60, 25)
        Me.udUSShutTh.TabIndex = 6
        Me.udUSShutTh.Value = New Decimal(New Integer() {1400, 0, 0, 0})
        '
        'lbUSShutTh
        '
        Me.lbUSShutTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbUSShutTh.ForeColor = System.Drawing.Color.Black
        Me.lbUSShutTh.Location = New System.Drawing.Point(3, 45)
        Me.lbUSShutTh.Name = "lbUSShutTh"
        Me.lbUSShutTh.Size = New System.Drawing.Size(179, 25)
        Me.lbUSShutTh.TabIndex = 37
        Me.lbUSShutTh.Text = "Under Speed Threshold"
        Me.lbUSShutTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbUSShut
        '
        Me.lbUSShut.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbUSShut.ForeColor = System.Drawing.Color.Black
        Me.lbUSShut.Location = New System.Drawing.Point(4, 10)
        Me.lbUSShut.Name = "lbUSShut"
        Me.lbUSShut.Size = New System.Drawing.Size(179, 25)
        Me.lbUSShut.TabIndex = 58
        Me.lbUSShut.Text = "Under Speed Shutdown Enable"
        Me.lbUSShut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbUnderSpdAction
        '
        Me.cbUnderSpdAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbUnderSpdAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUnderSpdAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbUnderSpdAction.ForeColor = System.Drawing.Color.Black
        Me.cbUnderSpdAction.FormattingEnabled = True
        Me.cbUnderSpdAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbUnderSpdAction.Location = New System.Drawing.Point(214, 9)
        Me.cbUnderSpdAction.Name = "cbUnderSpdAction"
        Me.cbUnderSpdAction.Size = New System.Drawing.Size(134, 28)
        Me.cbUnderSpdAction.TabIndex = 5
        Me.cbUnderSpdAction.Visible = False
        '
        'lblUnderSpdAction
        '
        Me.lblUnderSpdAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblUnderSpdAction.ForeColor = System.Drawing.Color.Black
        Me.lblUnderSpdAction.Location = New System.Drawing.Point(3, 10)
        Me.lblUnderSpdAction.Name = "lblUnderSpdAction"
        Me.lblUnderSpdAction.Size = New System.Drawing.Size(179, 25)
        Me.lblUnderSpdAction.TabIndex = 56
        Me.lblUnderSpdAction.Text = "Under Speed Action"
        Me.lblUnderSpdAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUnderSpdAction.Visible = False
        '
        'cbEngineSpeed
        '
        Me.cbEngineSpeed.BackColor = System.Drawing.Color.Gainsboro
        Me.cbEngineSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngineSpeed.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbEngineSpeed.ForeColor = System.Drawing.Color.Black
        Me.cbEngineSpeed.FormattingEnabled = True
        Me.cbEngineSpeed.Items.AddRange(New Object() {"MPU", "Alternator frequency", "W-Point"})
        Me.cbEngineSpeed.Location = New System.Drawing.Point(214, 59)
        Me.cbEngineSpeed.Name = "cbEngineSpeed"
        Me.cbEngineSpeed.Size = New System.Drawing.Size(200, 28)
        Me.cbEngineSpeed.TabIndex = 2
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.engine_speed1
        Me.PictureBox2.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 34
        Me.PictureBox2.TabStop = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(282, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(129, 20)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "(@ 1500 rpm)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(282, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 20)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Hz"
        '
        'trWpointFreq
        '
        Me.trWpointFreq.AutoSize = False
        Me.trWpointFreq.Enabled = False
        Me.trWpointFreq.Location = New System.Drawing.Point(322, 123)
        Me.trWpointFreq.Maximum = 500
        Me.trWpointFreq.Name = "trWpointFreq"
        Me.trWpointFreq.Size = New System.Drawing.Size(242, 25)
        Me.trWpointFreq.TabIndex = 32
        Me.trWpointFreq.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trWpointFreq.Value = 110
        '
        'udWpointFreq
        '
        Me.udWpointFreq.BackColor = System.Drawing.Color.White
        Me.udWpointFreq.Enabled = False
        Me.udWpointFreq.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udWpointFreq.ForeColor = System.Drawing.Color.Black
        Me.udWpointFreq.Location = New System.Drawing.Point(214, 123)
        Me.udWpointFreq.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udWpointFreq.Name = "udWpointFreq"
        Me.udWpointFreq.Size = New System.Drawing.Size(60, 25)
        Me.udWpointFreq.TabIndex = 4
        Me.udWpointFreq.Value = New Decimal(New Integer() {110, 0, 0, 0})
        '
        'trTeeth
        '
        Me.trTeeth.AutoSize = False
        Me.trTeeth.Enabled = False
        Me.trTeeth.Location = New System.Drawing.Point(322, 91)
        Me.trTeeth.Maximum = 300
        Me.trTeeth.Name = "trTeeth"
        Me.trTeeth.Size = New System.Drawing.Size(242, 25)
        Me.trTeeth.TabIndex = 31
        Me.trTeeth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trTeeth.Value = 110
        '
        'udTeeth
        '
        Me.udTeeth.BackColor = System.Drawing.Color.White
        Me.udTeeth.Enabled = False
        Me.udTeeth.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udTeeth.ForeColor = System.Drawing.Color.Black
        Me.udTeeth.Location = New System.Drawing.Point(214, 91)
        Me.udTeeth.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udTeeth.Name = "udTeeth"
        Me.udTeeth.Size = New System.Drawing.Size(60, 25)
        Me.udTeeth.TabIndex = 3
        Me.udTeeth.Value = New Decimal(New Integer() {110, 0, 0, 0})
        '
        'lbTeeth
        '
        Me.lbTeeth.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbTeeth.ForeColor = System.Drawing.Color.Black
        Me.lbTeeth.Location = New System.Drawing.Point(3, 92)
        Me.lbTeeth.Name = "lbTeeth"
        Me.lbTeeth.Size = New System.Drawing.Size(179, 25)
        Me.lbTeeth.TabIndex = 3
        Me.lbTeeth.Text = "Flywheel Teeth"
        Me.lbTeeth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEngineSpeed
        '
        Me.lbEngineSpeed.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEngineSpeed.ForeColor = System.Drawing.Color.Black
        Me.lbEngineSpeed.Location = New System.Drawing.Point(3, 60)
        Me.lbEngineSpeed.Name = "lbEngineSpeed"
        Me.lbEngineSpeed.Size = New System.Drawing.Size(199, 25)
        Me.lbEngineSpeed.TabIndex = 1
        Me.lbEngineSpeed.Text = "Engine Speed Sense Source"
        Me.lbEngineSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSpeedMon
        '
        Me.lbSpeedMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbSpeedMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSpeedMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbSpeedMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbSpeedMon.ForeColor = System.Drawing.Color.Black
        Me.lbSpeedMon.Location = New System.Drawing.Point(0, 0)
        Me.lbSpeedMon.Name = "lbSpeedMon"
        Me.lbSpeedMon.Size = New System.Drawing.Size(561, 50)
        Me.lbSpeedMon.TabIndex = 0
        Me.lbSpeedMon.Text = "Speed Monitoring"
        Me.lbSpeedMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWpointFreq
        '
        Me.lblWpointFreq.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblWpointFreq.ForeColor = System.Drawing.Color.Black
        Me.lblWpointFreq.Location = New System.Drawing.Point(3, 123)
        Me.lblWpointFreq.Name = "lblWpointFreq"
        Me.lblWpointFreq.Size = New System.Drawing.Size(179, 25)
        Me.lblWpointFreq.TabIndex = 22
        Me.lblWpointFreq.Text = "W-Point Frequency"
        Me.lblWpointFreq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpEngBatMon
        '
        Me.tpEngBatMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngBatMon.Controls.Add(Me.pBatMon)
        Me.tpEngBatMon.Location = New System.Drawing.Point(4, 31)
        Me.tpEngBatMon.Name = "tpEngBatMon"
        Me.tpEngBatMon.Size = New System.Drawing.Size(832, 510)
        Me.tpEngBatMon.TabIndex = 2
        Me.tpEngBatMon.Text = "Battery Monitoring"
        Me.tpEngBatMon.UseVisualStyleBackColor = True
        '
        'pBatMon
        '
        Me.pBatMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pBatMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pBatMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pBatMon.Controls.Add(Me.cbBattCharg)
        Me.pBatMon.Controls.Add(Me.PictureBox3)
        Me.pBatMon.Controls.Add(Me.Label4)
        Me.pBatMon.Controls.Add(Me.Label19)
        Me.pBatMon.Controls.Add(Me.Label18)
        Me.pBatMon.Controls.Add(Me.trHighBatDelay)
        Me.pBatMon.Controls.Add(Me.udHighBatDelay)
        Me.pBatMon.Controls.Add(Me.lblBattCharge)
        Me.pBatMon.Controls.Add(Me.lbHighBatDelay)
        Me.pBatMon.Controls.Add(Me.trHighBatTh)
        Me.pBatMon.Controls.Add(Me.udHighBatTh)
        Me.pBatMon.Controls.Add(Me.lbHighBatTh)
        Me.pBatMon.Controls.Add(Me.cbHighBatAction)
        Me.pBatMon.Controls.Add(Me.lbHighBatAction)
        Me.pBatMon.Controls.Add(Me.trLowBatDelay)
        Me.pBatMon.Controls.Add(Me.udLowBatDelay)
        Me.pBatMon.Controls.Add(Me.lbLowBatDelay)
        Me.pBatMon.Controls.Add(Me.trLowBatTh)
        Me.pBatMon.Controls.Add(Me.udLowBatTh)
        Me.pBatMon.Controls.Add(Me.lbLowBatTh)
        Me.pBatMon.Controls.Add(Me.cbLowBatAction)
        Me.pBatMon.Controls.Add(Me.lbLowBatAction)
        Me.pBatMon.Controls.Add(Me.lbBatMon)
        Me.pBatMon.Controls.Add(Me.Label3)
        Me.pBatMon.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.pBatMon.ForeColor = System.Drawing.Color.Black
        Me.pBatMon.Location = New System.Drawing.Point(140, 123)
        Me.pBatMon.Name = "pBatMon"
        Me.pBatMon.Size = New System.Drawing.Size(550, 262)
        Me.pBatMon.TabIndex = 4
        '
        'cbBattCharg
        '
        Me.cbBattCharg.AutoSize = True
        Me.cbBattCharg.Enabled = False
        Me.cbBattCharg.Location = New System.Drawing.Point(240, 263)
        Me.cbBattCharg.Name = "cbBattCharg"
        Me.cbBattCharg.Size = New System.Drawing.Size(15, 14)
        Me.cbBattCharg.TabIndex = 35
        Me.cbBattCharg.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.battery
        Me.PictureBox3.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 34
        Me.PictureBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(297, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 23)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "sec"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(297, 193)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 21)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "Volt"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(297, 129)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 23)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "sec"
        '
        'trHighBatDelay
        '
        Me.trHighBatDelay.AutoSize = False
        Me.trHighBatDelay.Location = New System.Drawing.Point(350, 220)
        Me.trHighBatDelay.Maximum = 1800
        Me.trHighBatDelay.Name = "trHighBatDelay"
        Me.trHighBatDelay.Size = New System.Drawing.Size(200, 25)
        Me.trHighBatDelay.TabIndex = 34
        Me.trHighBatDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trHighBatDelay.Value = 10
        '
        'udHighBatDelay
        '
        Me.udHighBatDelay.BackColor = System.Drawing.Color.White
        Me.udHighBatDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udHighBatDelay.ForeColor = System.Drawing.Color.Black
        Me.udHighBatDelay.Location = New System.Drawing.Point(240, 220)
        Me.udHighBatDelay.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udHighBatDelay.Name = "udHighBatDelay"
        Me.udHighBatDelay.Size = New System.Drawing.Size(56, 25)
        Me.udHighBatDelay.TabIndex = 7
        Me.udHighBatDelay.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblBattCharge
        '
        Me.lblBattCharge.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblBattCharge.ForeColor = System.Drawing.Color.Black
        Me.lblBattCharge.Location = New System.Drawing.Point(3, 257)
        Me.lblBattCharge.Name = "lblBattCharge"
        Me.lblBattCharge.Size = New System.Drawing.Size(208, 25)
        Me.lblBattCharge.TabIndex = 14
        Me.lblBattCharge.Text = "Battery Charging Enable"
        Me.lblBattCharge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbHighBatDelay
        '
        Me.lbHighBatDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbHighBatDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbHighBatDelay.ForeColor = System.Drawing.Color.Black
        Me.lbHighBatDelay.Location = New System.Drawing.Point(3, 220)
        Me.lbHighBatDelay.Name = "lbHighBatDelay"
        Me.lbHighBatDelay.Size = New System.Drawing.Size(250, 25)
        Me.lbHighBatDelay.TabIndex = 14
        Me.lbHighBatDelay.Text = "High Battery Voltage Delay"
        Me.lbHighBatDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trHighBatTh
        '
        Me.trHighBatTh.AutoSize = False
        Me.trHighBatTh.Location = New System.Drawing.Point(350, 188)
        Me.trHighBatTh.Maximum = 400
        Me.trHighBatTh.Minimum = 80
        Me.trHighBatTh.Name = "trHighBatTh"
        Me.trHighBatTh.Size = New System.Drawing.Size(200, 25)
        Me.trHighBatTh.TabIndex = 33
        Me.trHighBatTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trHighBatTh.Value = 150
        '
        'udHighBatTh
        '
        Me.udHighBatTh.BackColor = System.Drawing.Color.White
        Me.udHighBatTh.DecimalPlaces = 1
        Me.udHighBatTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udHighBatTh.ForeColor = System.Drawing.Color.Black
        Me.udHighBatTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udHighBatTh.Location = New System.Drawing.Point(240, 188)
        Me.udHighBatTh.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.udHighBatTh.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.udHighBatTh.Name = "udHighBatTh"
        Me.udHighBatTh.Size = New System.Drawing.Size(56, 25)
        Me.udHighBatTh.TabIndex = 6
        Me.udHighBatTh.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'lbHighBatTh
        '
        Me.lbHighBatTh.BackColor = System.Drawing.Color.Transparent
        Me.lbHighBatTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbHighBatTh.ForeColor = System.Drawing.Color.Black
        Me.lbHighBatTh.Location = New System.Drawing.Point(3, 188)
        Me.lbHighBatTh.Name = "lbHighBatTh"
        Me.lbHighBatTh.Size = New System.Drawing.Size(250, 25)
        Me.lbHighBatTh.TabIndex = 11
        Me.lbHighBatTh.Text = "High Battery Voltage Threshold"
        Me.lbHighBatTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbHighBatAction
        '
        Me.cbHighBatAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbHighBatAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHighBatAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbHighBatAction.ForeColor = System.Drawing.Color.Black
        Me.cbHighBatAction.FormattingEnabled = True
        Me.cbHighBatAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbHighBatAction.Location = New System.Drawing.Point(240, 156)
        Me.cbHighBatAction.Name = "cbHighBatAction"
        Me.cbHighBatAction.Size = New System.Drawing.Size(138, 28)
        Me.cbHighBatAction.TabIndex = 5
        '
        'lbHighBatAction
        '
        Me.lbHighBatAction.BackColor = System.Drawing.Color.Transparent
        Me.lbHighBatAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbHighBatAction.ForeColor = System.Drawing.Color.Black
        Me.lbHighBatAction.Location = New System.Drawing.Point(3, 156)
        Me.lbHighBatAction.Name = "lbHighBatAction"
        Me.lbHighBatAction.Size = New System.Drawing.Size(250, 25)
        Me.lbHighBatAction.TabIndex = 9
        Me.lbHighBatAction.Text = "High Battery Voltage Action"
        Me.lbHighBatAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trLowBatDelay
        '
        Me.trLowBatDelay.AutoSize = False
        Me.trLowBatDelay.Location = New System.Drawing.Point(350, 124)
        Me.trLowBatDelay.Maximum = 1800
        Me.trLowBatDelay.Name = "trLowBatDelay"
        Me.trLowBatDelay.Size = New System.Drawing.Size(200, 25)
        Me.trLowBatDelay.TabIndex = 32
        Me.trLowBatDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLowBatDelay.Value = 30
        '
        'udLowBatDelay
        '
        Me.udLowBatDelay.BackColor = System.Drawing.Color.White
        Me.udLowBatDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udLowBatDelay.ForeColor = System.Drawing.Color.Black
        Me.udLowBatDelay.Location = New System.Drawing.Point(240, 124)
        Me.udLowBatDelay.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udLowBatDelay.Name = "udLowBatDelay"
        Me.udLowBatDelay.Size = New System.Drawing.Size(56, 25)
        Me.udLowBatDelay.TabIndex = 4
        Me.udLowBatDelay.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lbLowBatDelay
        '
        Me.lbLowBatDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbLowBatDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbLowBatDelay.ForeColor = System.Drawing.Color.Black
        Me.lbLowBatDelay.Location = New System.Drawing.Point(3, 124)
        Me.lbLowBatDelay.Name = "lbLowBatDelay"
        Me.lbLowBatDelay.Size = New System.Drawing.Size(250, 25)
        Me.lbLowBatDelay.TabIndex = 6
        Me.lbLowBatDelay.Text = "Low Battery Voltage Delay"
        Me.lbLowBatDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trLowBatTh
        '
        Me.trLowBatTh.AutoSize = False
        Me.trLowBatTh.Location = New System.Drawing.Point(350, 92)
        Me.trLowBatTh.Maximum = 320
        Me.trLowBatTh.Name = "trLowBatTh"
        Me.trLowBatTh.Size = New System.Drawing.Size(200, 25)
        Me.trLowBatTh.TabIndex = 31
        Me.trLowBatTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLowBatTh.Value = 80
        '
        'udLowBatTh
        '
        Me.udLowBatTh.BackColor = System.Drawing.Color.White
        Me.udLowBatTh.DecimalPlaces = 1
        Me.udLowBatTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udLowBatTh.ForeColor = System.Drawing.Color.Black
        Me.udLowBatTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udLowBatTh.Location = New System.Drawing.Point(240, 92)
        Me.udLowBatTh.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.udLowBatTh.Name = "udLowBatTh"
        Me.udLowBatTh.Size = New System.Drawing.Size(56, 25)
        Me.udLowBatTh.TabIndex = 3
        Me.udLowBatTh.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'lbLowBatTh
        '
        Me.lbLowBatTh.BackColor = System.Drawing.Color.Transparent
        Me.lbLowBatTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbLowBatTh.ForeColor = System.Drawing.Color.Black
        Me.lbLowBatTh.Location = New System.Drawing.Point(3, 92)
        Me.lbLowBatTh.Name = "lbLowBatTh"
        Me.lbLowBatTh.Size = New System.Drawing.Size(250, 25)
        Me.lbLowBatTh.TabIndex = 3
        Me.lbLowBatTh.Text = "Low Battery Voltage Threshold"
        Me.lbLowBatTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbLowBatAction
        '
        Me.cbLowBatAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbLowBatAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLowBatAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbLowBatAction.ForeColor = System.Drawing.Color.Black
        Me.cbLowBatAction.FormattingEnabled = True
        Me.cbLowBatAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbLowBatAction.Location = New System.Drawing.Point(240, 60)
        Me.cbLowBatAction.Name = "cbLowBatAction"
        Me.cbLowBatAction.Size = New System.Drawing.Size(138, 28)
        Me.cbLowBatAction.TabIndex = 2
        '
        'lbLowBatAction
        '
        Me.lbLowBatAction.BackColor = System.Drawing.Color.Transparent
        Me.lbLowBatAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbLowBatAction.ForeColor = System.Drawing.Color.Black
        Me.lbLowBatAction.Location = New System.Drawing.Point(3, 60)
        Me.lbLowBatAction.Name = "lbLowBatAction"
        Me.lbLowBatAction.Size = New System.Drawing.Size(250, 25)
        Me.lbLowBatAction.TabIndex = 1
        Me.lbLowBatAction.Text = "Low Battery Voltage Action"
        Me.lbLowBatAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbBatMon
        '
        Me.lbBatMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbBatMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBatMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbBatMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbBatMon.ForeColor = System.Drawing.Color.Black
        Me.lbBatMon.Location = New System.Drawing.Point(0, 0)
        Me.lbBatMon.Name = "lbBatMon"
        Me.lbBatMon.Size = New System.Drawing.Size(548, 50)
        Me.lbBatMon.TabIndex = 0
        Me.lbBatMon.Text = "Battery Monitoring"
        Me.lbBatMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(297, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 21)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Volt"
        '
        'tpEngChAltMon
        '
        Me.tpEngChAltMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngChAltMon.Controls.Add(Me.pCAMon)
        Me.tpEngChAltMon.Location = New System.Drawing.Point(4, 31)
        Me.tpEngChAltMon.Name = "tpEngChAltMon"
        Me.tpEngChAltMon.Size = New System.Drawing.Size(832, 510)
        Me.tpEngChAltMon.TabIndex = 3
        Me.tpEngChAltMon.Text = "Charging Alternator"
        Me.tpEngChAltMon.UseVisualStyleBackColor = True
        '
        'pCAMon
        '
        Me.pCAMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pCAMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pCAMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCAMon.Controls.Add(Me.PictureBox4)
        Me.pCAMon.Controls.Add(Me.trCADelay)
        Me.pCAMon.Controls.Add(Me.lbCAMon)
        Me.pCAMon.Controls.Add(Me.udCADelay)
        Me.pCAMon.Controls.Add(Me.cbCAAction)
        Me.pCAMon.Controls.Add(Me.lbCADelay)
        Me.pCAMon.Controls.Add(Me.lbCAAction)
        Me.pCAMon.Controls.Add(Me.trCAFailTh)
        Me.pCAMon.Controls.Add(Me.lbCAFailTh)
        Me.pCAMon.Controls.Add(Me.udCAFailTh)
        Me.pCAMon.Controls.Add(Me.Label5)
        Me.pCAMon.Controls.Add(Me.Label13)
        Me.pCAMon.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.pCAMon.ForeColor = System.Drawing.Color.Black
        Me.pCAMon.Location = New System.Drawing.Point(140, 120)
        Me.pCAMon.Name = "pCAMon"
        Me.pCAMon.Size = New System.Drawing.Size(550, 165)
        Me.pCAMon.TabIndex = 5
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.ChargeAlternatorLatest
        Me.PictureBox4.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 34
        Me.PictureBox4.TabStop = False
        '
        'trCADelay
        '
        Me.trCADelay.AutoSize = False
        Me.trCADelay.Enabled = False
        Me.trCADelay.Location = New System.Drawing.Point(353, 124)
        Me.trCADelay.Maximum = 60
        Me.trCADelay.Name = "trCADelay"
        Me.trCADelay.Size = New System.Drawing.Size(200, 25)
        Me.trCADelay.TabIndex = 24
        Me.trCADelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCADelay.Value = 20
        '
        'lbCAMon
        '
        Me.lbCAMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCAMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCAMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbCAMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbCAMon.ForeColor = System.Drawing.Color.Black
        Me.lbCAMon.Location = New System.Drawing.Point(0, 0)
        Me.lbCAMon.Name = "lbCAMon"
        Me.lbCAMon.Size = New System.Drawing.Size(548, 50)
        Me.lbCAMon.TabIndex = 0
        Me.lbCAMon.Text = "Charging Alternator Monitoring"
        Me.lbCAMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udCADelay
        '
        Me.udCADelay.BackColor = System.Drawing.Color.White
        Me.udCADelay.Enabled = False
        Me.udCADelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udCADelay.ForeColor = System.Drawing.Color.Black
        Me.udCADelay.Location = New System.Drawing.Point(270, 124)
        Me.udCADelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udCADelay.Name = "udCADelay"
        Me.udCADelay.Size = New System.Drawing.Size(56, 25)
        Me.udCADelay.TabIndex = 4
        Me.udCADelay.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'cbCAAction
        '
        Me.cbCAAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbCAAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCAAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbCAAction.ForeColor = System.Drawing.Color.Black
        Me.cbCAAction.FormattingEnabled = True
        Me.cbCAAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbCAAction.Location = New System.Drawing.Point(270, 60)
        Me.cbCAAction.Name = "cbCAAction"
        Me.cbCAAction.Size = New System.Drawing.Size(138, 28)
        Me.cbCAAction.TabIndex = 2
        '
        'lbCADelay
        '
        Me.lbCADelay.BackColor = System.Drawing.Color.Transparent
        Me.lbCADelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbCADelay.ForeColor = System.Drawing.Color.Black
        Me.lbCADelay.Location = New System.Drawing.Point(3, 124)
        Me.lbCADelay.Name = "lbCADelay"
        Me.lbCADelay.Size = New System.Drawing.Size(260, 25)
        Me.lbCADelay.TabIndex = 22
        Me.lbCADelay.Text = "Charging Alternator Fail Delay"
        Me.lbCADelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCAAction
        '
        Me.lbCAAction.BackColor = System.Drawing.Color.Transparent
        Me.lbCAAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbCAAction.ForeColor = System.Drawing.Color.Black
        Me.lbCAAction.Location = New System.Drawing.Point(3, 60)
        Me.lbCAAction.Name = "lbCAAction"
        Me.lbCAAction.Size = New System.Drawing.Size(260, 25)
        Me.lbCAAction.TabIndex = 17
        Me.lbCAAction.Text = "Charging Alternator Fail Action"
        Me.lbCAAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trCAFailTh
        '
        Me.trCAFailTh.AutoSize = False
        Me.trCAFailTh.Enabled = False
        Me.trCAFailTh.Location = New System.Drawing.Point(353, 92)
        Me.trCAFailTh.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.trCAFailTh.Maximum = 120
        Me.trCAFailTh.Name = "trCAFailTh"
        Me.trCAFailTh.Size = New System.Drawing.Size(200, 25)
        Me.trCAFailTh.TabIndex = 21
        Me.trCAFailTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCAFailTh.Value = 100
        '
        'lbCAFailTh
        '
        Me.lbCAFailTh.BackColor = System.Drawing.Color.Transparent
        Me.lbCAFailTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbCAFailTh.ForeColor = System.Drawing.Color.Black
        Me.lbCAFailTh.Location = New System.Drawing.Point(3, 92)
        Me.lbCAFailTh.Name = "lbCAFailTh"
        Me.lbCAFailTh.Size = New System.Drawing.Size(260, 25)
        Me.lbCAFailTh.TabIndex = 19
        Me.lbCAFailTh.Text = "Charging Alternator Fail Threshold"
        Me.lbCAFailTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udCAFailTh
        '
        Me.udCAFailTh.BackColor = System.Drawing.Color.White
        Me.udCAFailTh.DecimalPlaces = 1
        Me.udCAFailTh.Enabled = False
        Me.udCAFailTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udCAFailTh.ForeColor = System.Drawing.Color.Black
        Me.udCAFailTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udCAFailTh.Location = New System.Drawing.Point(270, 92)
        Me.udCAFailTh.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.udCAFailTh.Name = "udCAFailTh"
        Me.udCAFailTh.Size = New System.Drawing.Size(56, 25)
        Me.udCAFailTh.TabIndex = 3
        Me.udCAFailTh.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label5.Location = New System.Drawing.Point(325, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 23)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Volt "
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label13.Location = New System.Drawing.Point(325, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 23)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "sec"
        '
        'tpEngPreheat
        '
        Me.tpEngPreheat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngPreheat.Controls.Add(Me.pPreheat)
        Me.tpEngPreheat.Controls.Add(Me.pEGR)
        Me.tpEngPreheat.Location = New System.Drawing.Point(4, 31)
        Me.tpEngPreheat.Name = "tpEngPreheat"
        Me.tpEngPreheat.Size = New System.Drawing.Size(832, 510)
        Me.tpEngPreheat.TabIndex = 4
        Me.tpEngPreheat.Text = "Preheat"
        Me.tpEngPreheat.UseVisualStyleBackColor = True
        '
        'pPreheat
        '
        Me.pPreheat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pPreheat.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pPreheat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPreheat.Controls.Add(Me.chPosHeaten)
        Me.pPreheat.Controls.Add(Me.lblPostHeatEn)
        Me.pPreheat.Controls.Add(Me.PictureBox5)
        Me.pPreheat.Controls.Add(Me.Label28)
        Me.pPreheat.Controls.Add(Me.Label14)
        Me.pPreheat.Controls.Add(Me.Label9)
        Me.pPreheat.Controls.Add(Me.trPHTemp)
        Me.pPreheat.Controls.Add(Me.udPHTemp)
        Me.pPreheat.Controls.Add(Me.chPHTempEn)
        Me.pPreheat.Controls.Add(Me.trPosHeatTimer)
        Me.pPreheat.Controls.Add(Me.trPHTime)
        Me.pPreheat.Controls.Add(Me.udPosHeatTimer)
        Me.pPreheat.Controls.Add(Me.udPHTime)
        Me.pPreheat.Controls.Add(Me.lbPHTemp)
        Me.pPreheat.Controls.Add(Me.lblPostHeatTimer)
        Me.pPreheat.Controls.Add(Me.lbPHTempEn)
        Me.pPreheat.Controls.Add(Me.lbPHTimer)
        Me.pPreheat.Controls.Add(Me.lbPreheat)
        Me.pPreheat.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.pPreheat.ForeColor = System.Drawing.Color.Black
        Me.pPreheat.Location = New System.Drawing.Point(140, 120)
        Me.pPreheat.Name = "pPreheat"
        Me.pPreheat.Size = New System.Drawing.Size(554, 232)
        Me.pPreheat.TabIndex = 7
        Me.ttEngine.SetToolTip(Me.pPreheat, "Controls activate when an output source is selected as preheat.")
        '
        'chPosHeaten
        '
        Me.chPosHeaten.AutoSize = True
        Me.chPosHeaten.Enabled = False
        Me.chPosHeaten.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chPosHeaten.ForeColor = System.Drawing.Color.Black
        Me.chPosHeaten.Location = New System.Drawing.Point(174, 167)
        Me.chPosHeaten.Name = "chPosHeaten"
        Me.chPosHeaten.Size = New System.Drawing.Size(15, 14)
        Me.chPosHeaten.TabIndex = 36
        Me.ttEngine.SetToolTip(Me.chPosHeaten, "Controls activate when an output source is selected as preheat.")
        Me.chPosHeaten.UseVisualStyleBackColor = False
        Me.chPosHeaten.Visible = False
        '
        'lblPostHeatEn
        '
        Me.lblPostHeatEn.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblPostHeatEn.ForeColor = System.Drawing.Color.Black
        Me.lblPostHeatEn.Location = New System.Drawing.Point(3, 161)
        Me.lblPostHeatEn.Name = "lblPostHeatEn"
        Me.lblPostHeatEn.Size = New System.Drawing.Size(160, 25)
        Me.lblPostHeatEn.TabIndex = 35
        Me.lblPostHeatEn.Text = "Postheat Enable"
        Me.lblPostHeatEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblPostHeatEn, "Controls activate when an output source is selected as preheat.")
        Me.lblPostHeatEn.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = My.Resources.Resources.engine__temperature
        Me.PictureBox5.Location = New System.Drawing.Point(11, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 34
        Me.PictureBox5.TabStop = False
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(234, 200)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 23)
        Me.Label28.TabIndex = 27
        Me.Label28.Text = "sec"
        Me.ttEngine.SetToolTip(Me.Label28, "Controls activate when an output source is selected as preheat.")
        Me.Label28.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(230, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 23)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "sec"
        Me.ttEngine.SetToolTip(Me.Label14, "Controls activate when an output source is selected as preheat.")
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(230, 129)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 20)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "deg C"
        Me.ttEngine.SetToolTip(Me.Label9, "Controls activate when an output source is selected as preheat.")
        '
        'trPHTemp
        '
        Me.trPHTemp.AutoSize = False
        Me.trPHTemp.Enabled = False
        Me.trPHTemp.Location = New System.Drawing.Point(280, 124)
        Me.trPHTemp.Maximum = 60
        Me.trPHTemp.Minimum = 20
        Me.trPHTemp.Name = "trPHTemp"
        Me.trPHTemp.Size = New System.Drawing.Size(270, 25)
        Me.trPHTemp.TabIndex = 22
        Me.trPHTemp.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttEngine.SetToolTip(Me.trPHTemp, "Controls activate when an output source is selected as preheat.")
        Me.trPHTemp.Value = 20
        '
        'udPHTemp
        '
        Me.udPHTemp.BackColor = System.Drawing.Color.White
        Me.udPHTemp.Enabled = False
        Me.udPHTemp.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udPHTemp.ForeColor = System.Drawing.Color.Black
        Me.udPHTemp.Location = New System.Drawing.Point(170, 124)
        Me.udPHTemp.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udPHTemp.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udPHTemp.Name = "udPHTemp"
        Me.udPHTemp.Size = New System.Drawing.Size(60, 25)
        Me.udPHTemp.TabIndex = 6
        Me.ttEngine.SetToolTip(Me.udPHTemp, "Controls activate when an output source is selected as preheat.")
        Me.udPHTemp.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'chPHTempEn
        '
        Me.chPHTempEn.AutoSize = True
        Me.chPHTempEn.Checked = True
        Me.chPHTempEn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chPHTempEn.Enabled = False
        Me.chPHTempEn.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chPHTempEn.ForeColor = System.Drawing.Color.Black
        Me.chPHTempEn.Location = New System.Drawing.Point(170, 98)
        Me.chPHTempEn.Name = "chPHTempEn"
        Me.chPHTempEn.Size = New System.Drawing.Size(15, 14)
        Me.chPHTempEn.TabIndex = 5
        Me.ttEngine.SetToolTip(Me.chPHTempEn, "Controls activate when an output source is selected as preheat.")
        Me.chPHTempEn.UseVisualStyleBackColor = False
        '
        'trPosHeatTimer
        '
        Me.trPosHeatTimer.AutoSize = False
        Me.trPosHeatTimer.Enabled = False
        Me.trPosHeatTimer.Location = New System.Drawing.Point(284, 196)
        Me.trPosHeatTimer.Maximum = 900
        Me.trPosHeatTimer.Minimum = 2
        Me.trPosHeatTimer.Name = "trPosHeatTimer"
        Me.trPosHeatTimer.Size = New System.Drawing.Size(270, 25)
        Me.trPosHeatTimer.TabIndex = 21
        Me.trPosHeatTimer.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttEngine.SetToolTip(Me.trPosHeatTimer, "Controls activate when an output source is selected as preheat.")
        Me.trPosHeatTimer.Value = 2
        Me.trPosHeatTimer.Visible = False
        '
        'trPHTime
        '
        Me.trPHTime.AutoSize = False
        Me.trPHTime.Enabled = False
        Me.trPHTime.Location = New System.Drawing.Point(280, 60)
        Me.trPHTime.Maximum = 900
        Me.trPHTime.Minimum = 2
        Me.trPHTime.Name = "trPHTime"
        Me.trPHTime.Size = New System.Drawing.Size(270, 25)
        Me.trPHTime.TabIndex = 21
        Me.trPHTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttEngine.SetToolTip(Me.trPHTime, "Controls activate when an output source is selected as preheat.")
        Me.trPHTime.Value = 2
        '
        'udPosHeatTimer
        '
        Me.udPosHeatTimer.BackColor = System.Drawing.Color.White
        Me.udPosHeatTimer.Enabled = False
        Me.udPosHeatTimer.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udPosHeatTimer.ForeColor = System.Drawing.Color.Black
        Me.udPosHeatTimer.Location = New System.Drawing.Point(174, 196)
        Me.udPosHeatTimer.Maximum = New Decimal(New Integer() {900, 0, 0, 0})
        Me.udPosHeatTimer.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udPosHeatTimer.Name = "udPosHeatTimer"
        Me.udPosHeatTimer.Size = New System.Drawing.Size(60, 25)
        Me.udPosHeatTimer.TabIndex = 4
        Me.ttEngine.SetToolTip(Me.udPosHeatTimer, "Controls activate when an output source is selected as preheat.")
        Me.udPosHeatTimer.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udPosHeatTimer.Visible = False
        '
        'udPHTime
        '
        Me.udPHTime.BackColor = System.Drawing.Color.White
        Me.udPHTime.Enabled = False
        Me.udPHTime.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udPHTime.ForeColor = System.Drawing.Color.Black
        Me.udPHTime.Location = New System.Drawing.Point(170, 60)
        Me.udPHTime.Maximum = New Decimal(New Integer() {900, 0, 0, 0})
        Me.udPHTime.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udPHTime.Name = "udPHTime"
        Me.udPHTime.Size = New System.Drawing.Size(60, 25)
        Me.udPHTime.TabIndex = 4
        Me.ttEngine.SetToolTip(Me.udPHTime, "Controls activate when an output source is selected as preheat.")
        Me.udPHTime.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lbPHTemp
        '
        Me.lbPHTemp.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbPHTemp.ForeColor = System.Drawing.Color.Black
        Me.lbPHTemp.Location = New System.Drawing.Point(3, 124)
        Me.lbPHTemp.Name = "lbPHTemp"
        Me.lbPHTemp.Size = New System.Drawing.Size(160, 25)
        Me.lbPHTemp.TabIndex = 3
        Me.lbPHTemp.Text = "Temperature Limit"
        Me.lbPHTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lbPHTemp, "Controls activate when an output source is selected as preheat.")
        '
        'lblPostHeatTimer
        '
        Me.lblPostHeatTimer.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblPostHeatTimer.ForeColor = System.Drawing.Color.Black
        Me.lblPostHeatTimer.Location = New System.Drawing.Point(3, 196)
        Me.lblPostHeatTimer.Name = "lblPostHeatTimer"
        Me.lblPostHeatTimer.Size = New System.Drawing.Size(120, 25)
        Me.lblPostHeatTimer.TabIndex = 1
        Me.lblPostHeatTimer.Text = "Postheat Timer"
        Me.lblPostHeatTimer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblPostHeatTimer, "Controls activate when an output source is selected as preheat.")
        Me.lblPostHeatTimer.Visible = False
        '
        'lbPHTempEn
        '
        Me.lbPHTempEn.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbPHTempEn.ForeColor = System.Drawing.Color.Black
        Me.lbPHTempEn.Location = New System.Drawing.Point(3, 92)
        Me.lbPHTempEn.Name = "lbPHTempEn"
        Me.lbPHTempEn.Size = New System.Drawing.Size(160, 25)
        Me.lbPHTempEn.TabIndex = 2
        Me.lbPHTempEn.Text = "Temperature Enable"
        Me.lbPHTempEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lbPHTempEn, "Controls activate when an output source is selected as preheat.")
        '
        'lbPHTimer
        '
        Me.lbPHTimer.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbPHTimer.ForeColor = System.Drawing.Color.Black
        Me.lbPHTimer.Location = New System.Drawing.Point(3, 60)
        Me.lbPHTimer.Name = "lbPHTimer"
        Me.lbPHTimer.Size = New System.Drawing.Size(120, 25)
        Me.lbPHTimer.TabIndex = 1
        Me.lbPHTimer.Text = "Preheat Timer"
        Me.lbPHTimer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lbPHTimer, "Controls activate when an output source is selected as preheat.")
        '
        'lbPreheat
        '
        Me.lbPreheat.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbPreheat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPreheat.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbPreheat.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbPreheat.ForeColor = System.Drawing.Color.Black
        Me.lbPreheat.Location = New System.Drawing.Point(0, 0)
        Me.lbPreheat.Name = "lbPreheat"
        Me.lbPreheat.Size = New System.Drawing.Size(552, 50)
        Me.lbPreheat.TabIndex = 0
        Me.lbPreheat.Text = "Preheating"
        Me.lbPreheat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pEGR
        '
        Me.pEGR.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEGR.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEGR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pEGR.Controls.Add(Me.lbEGR)
        Me.pEGR.Controls.Add(Me.Label17)
        Me.pEGR.Controls.Add(Me.Label16)
        Me.pEGR.Controls.Add(Me.Label8)
        Me.pEGR.Controls.Add(Me.Label15)
        Me.pEGR.Controls.Add(Me.Label7)
        Me.pEGR.Controls.Add(Me.Label6)
        Me.pEGR.Controls.Add(Me.chEGRTempEn)
        Me.pEGR.Controls.Add(Me.cbEGRTrState)
        Me.pEGR.Controls.Add(Me.trEGRTrTime)
        Me.pEGR.Controls.Add(Me.udEGRTrTime)
        Me.pEGR.Controls.Add(Me.trEGRTrHigh)
        Me.pEGR.Controls.Add(Me.udEGRTrHigh)
        Me.pEGR.Controls.Add(Me.trEGRTrLow)
        Me.pEGR.Controls.Add(Me.udEGRTrLow)
        Me.pEGR.Controls.Add(Me.cbEGRRPMstate)
        Me.pEGR.Controls.Add(Me.trEGRRPMHigh)
        Me.pEGR.Controls.Add(Me.udEGRRPMHigh)
        Me.pEGR.Controls.Add(Me.trEGRRPMLow)
        Me.pEGR.Controls.Add(Me.udEGRRPMLow)
        Me.pEGR.Controls.Add(Me.cbEGRinitState)
        Me.pEGR.Controls.Add(Me.trEGRinitTime)
        Me.pEGR.Controls.Add(Me.udEGRinitTime)
        Me.pEGR.Controls.Add(Me.lbEGRTrState)
        Me.pEGR.Controls.Add(Me.lbEGRTrTime)
        Me.pEGR.Controls.Add(Me.lbEGRTrHigh)
        Me.pEGR.Controls.Add(Me.lbEGRTrLow)
        Me.pEGR.Controls.Add(Me.lbEGRTrLimit)
        Me.pEGR.Controls.Add(Me.lbEGRTempEn)
        Me.pEGR.Controls.Add(Me.lbEGRRPMstate)
        Me.pEGR.Controls.Add(Me.lbEGRRPMhigh)
        Me.pEGR.Controls.Add(Me.lbEGRRPMlow)
        Me.pEGR.Controls.Add(Me.lbEGRinitState)
        Me.pEGR.Controls.Add(Me.lbEGRinitTime)
        Me.pEGR.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pEGR.ForeColor = System.Drawing.Color.Black
        Me.pEGR.Location = New System.Drawing.Point(7, 3)
        Me.pEGR.Name = "pEGR"
        Me.pEGR.Size = New System.Drawing.Size(550, 411)
        Me.pEGR.TabIndex = 8
        Me.pEGR.Visible = False
        '
        'lbEGR
        '
        Me.lbEGR.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEGR.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbEGR.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEGR.ForeColor = System.Drawing.Color.Black
        Me.lbEGR.Location = New System.Drawing.Point(0, 0)
        Me.lbEGR.Name = "lbEGR"
        Me.lbEGR.Size = New System.Drawing.Size(546, 50)
        Me.lbEGR.TabIndex = 0
        Me.lbEGR.Text = "EGR Operation"
        Me.lbEGR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(220, 323)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 20)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "sec"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(220, 288)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 20)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "RPM"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(220, 257)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 20)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "RPM"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(220, 160)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 20)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "RPM"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(220, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 20)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "RPM"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(220, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 20)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "sec"
        '
        'chEGRTempEn
        '
        Me.chEGRTempEn.AutoSize = True
        Me.chEGRTempEn.BackColor = System.Drawing.SystemColors.Control
        Me.chEGRTempEn.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEGRTempEn.ForeColor = System.Drawing.Color.Black
        Me.chEGRTempEn.Location = New System.Drawing.Point(250, 387)
        Me.chEGRTempEn.Name = "chEGRTempEn"
        Me.chEGRTempEn.Size = New System.Drawing.Size(15, 14)
        Me.chEGRTempEn.TabIndex = 27
        Me.chEGRTempEn.UseVisualStyleBackColor = False
        '
        'cbEGRTrState
        '
        Me.cbEGRTrState.BackColor = System.Drawing.Color.White
        Me.cbEGRTrState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEGRTrState.Enabled = False
        Me.cbEGRTrState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbEGRTrState.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbEGRTrState.ForeColor = System.Drawing.Color.Black
        Me.cbEGRTrState.FormattingEnabled = True
        Me.cbEGRTrState.Items.AddRange(New Object() {"Off", "On"})
        Me.cbEGRTrState.Location = New System.Drawing.Point(160, 350)
        Me.cbEGRTrState.Name = "cbEGRTrState"
        Me.cbEGRTrState.Size = New System.Drawing.Size(100, 28)
        Me.cbEGRTrState.TabIndex = 26
        '
        'trEGRTrTime
        '
        Me.trEGRTrTime.AutoSize = False
        Me.trEGRTrTime.BackColor = System.Drawing.Color.White
        Me.trEGRTrTime.Enabled = False
        Me.trEGRTrTime.Location = New System.Drawing.Point(280, 318)
        Me.trEGRTrTime.Maximum = 60
        Me.trEGRTrTime.Name = "trEGRTrTime"
        Me.trEGRTrTime.Size = New System.Drawing.Size(270, 25)
        Me.trEGRTrTime.TabIndex = 25
        Me.trEGRTrTime.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udEGRTrTime
        '
        Me.udEGRTrTime.BackColor = System.Drawing.Color.White
        Me.udEGRTrTime.Enabled = False
        Me.udEGRTrTime.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udEGRTrTime.ForeColor = System.Drawing.Color.Black
        Me.udEGRTrTime.Location = New System.Drawing.Point(160, 318)
        Me.udEGRTrTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEGRTrTime.Name = "udEGRTrTime"
        Me.udEGRTrTime.Size = New System.Drawing.Size(60, 25)
        Me.udEGRTrTime.TabIndex = 24
        '
        'trEGRTrHigh
        '
        Me.trEGRTrHigh.AutoSize = False
        Me.trEGRTrHigh.BackColor = System.Drawing.Color.White
        Me.trEGRTrHigh.Enabled = False
        Me.trEGRTrHigh.Location = New System.Drawing.Point(280, 284)
        Me.trEGRTrHigh.Maximum = 4000
        Me.trEGRTrHigh.Minimum = 10
        Me.trEGRTrHigh.Name = "trEGRTrHigh"
        Me.trEGRTrHigh.Size = New System.Drawing.Size(270, 25)
        Me.trEGRTrHigh.TabIndex = 23
        Me.trEGRTrHigh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEGRTrHigh.Value = 10
        '
        'udEGRTrHigh
        '
        Me.udEGRTrHigh.BackColor = System.Drawing.Color.White
        Me.udEGRTrHigh.Enabled = False
        Me.udEGRTrHigh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udEGRTrHigh.ForeColor = System.Drawing.Color.Black
        Me.udEGRTrHigh.Location = New System.Drawing.Point(160, 284)
        Me.udEGRTrHigh.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udEGRTrHigh.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEGRTrHigh.Name = "udEGRTrHigh"
        Me.udEGRTrHigh.Size = New System.Drawing.Size(60, 25)
        Me.udEGRTrHigh.TabIndex = 22
        Me.udEGRTrHigh.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'trEGRTrLow
        '
        Me.trEGRTrLow.AutoSize = False
        Me.trEGRTrLow.BackColor = System.Drawing.Color.White
        Me.trEGRTrLow.Enabled = False
        Me.trEGRTrLow.Location = New System.Drawing.Point(280, 252)
        Me.trEGRTrLow.Maximum = 3990
        Me.trEGRTrLow.Name = "trEGRTrLow"
        Me.trEGRTrLow.Size = New System.Drawing.Size(270, 25)
        Me.trEGRTrLow.TabIndex = 21
        Me.trEGRTrLow.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udEGRTrLow
        '
        Me.udEGRTrLow.BackColor = System.Drawing.Color.White
        Me.udEGRTrLow.Enabled = False
        Me.udEGRTrLow.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udEGRTrLow.ForeColor = System.Drawing.Color.Black
        Me.udEGRTrLow.Location = New System.Drawing.Point(160, 252)
        Me.udEGRTrLow.Maximum = New Decimal(New Integer() {3990, 0, 0, 0})
        Me.udEGRTrLow.Name = "udEGRTrLow"
        Me.udEGRTrLow.Size = New System.Drawing.Size(60, 25)
        Me.udEGRTrLow.TabIndex = 20
        '
        'cbEGRRPMstate
        '
        Me.cbEGRRPMstate.BackColor = System.Drawing.Color.White
        Me.cbEGRRPMstate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEGRRPMstate.Enabled = False
        Me.cbEGRRPMstate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbEGRRPMstate.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbEGRRPMstate.ForeColor = System.Drawing.Color.Black
        Me.cbEGRRPMstate.FormattingEnabled = True
        Me.cbEGRRPMstate.Items.AddRange(New Object() {"Off", "On"})
        Me.cbEGRRPMstate.Location = New System.Drawing.Point(160, 188)
        Me.cbEGRRPMstate.Name = "cbEGRRPMstate"
        Me.cbEGRRPMstate.Size = New System.Drawing.Size(100, 28)
        Me.cbEGRRPMstate.TabIndex = 19
        '
        'trEGRRPMHigh
        '
        Me.trEGRRPMHigh.AutoSize = False
        Me.trEGRRPMHigh.BackColor = System.Drawing.Color.White
        Me.trEGRRPMHigh.Enabled = False
        Me.trEGRRPMHigh.Location = New System.Drawing.Point(280, 156)
        Me.trEGRRPMHigh.Maximum = 4000
        Me.trEGRRPMHigh.Minimum = 10
        Me.trEGRRPMHigh.Name = "trEGRRPMHigh"
        Me.trEGRRPMHigh.Size = New System.Drawing.Size(270, 25)
        Me.trEGRRPMHigh.TabIndex = 18
        Me.trEGRRPMHigh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEGRRPMHigh.Value = 10
        '
        'udEGRRPMHigh
        '
        Me.udEGRRPMHigh.BackColor = System.Drawing.Color.White
        Me.udEGRRPMHigh.Enabled = False
        Me.udEGRRPMHigh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udEGRRPMHigh.ForeColor = System.Drawing.Color.Black
        Me.udEGRRPMHigh.Location = New System.Drawing.Point(160, 156)
        Me.udEGRRPMHigh.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udEGRRPMHigh.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEGRRPMHigh.Name = "udEGRRPMHigh"
        Me.udEGRRPMHigh.Size = New System.Drawing.Size(60, 25)
        Me.udEGRRPMHigh.TabIndex = 17
        Me.udEGRRPMHigh.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'trEGRRPMLow
        '
        Me.trEGRRPMLow.AutoSize = False
        Me.trEGRRPMLow.BackColor = System.Drawing.Color.White
        Me.trEGRRPMLow.Enabled = False
        Me.trEGRRPMLow.Location = New System.Drawing.Point(280, 124)
        Me.trEGRRPMLow.Maximum = 3990
        Me.trEGRRPMLow.Name = "trEGRRPMLow"
        Me.trEGRRPMLow.Size = New System.Drawing.Size(270, 25)
        Me.trEGRRPMLow.TabIndex = 16
        Me.trEGRRPMLow.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udEGRRPMLow
        '
        Me.udEGRRPMLow.BackColor = System.Drawing.Color.White
        Me.udEGRRPMLow.Enabled = False
        Me.udEGRRPMLow.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udEGRRPMLow.ForeColor = System.Drawing.Color.Black
        Me.udEGRRPMLow.Location = New System.Drawing.Point(160, 124)
        Me.udEGRRPMLow.Maximum = New Decimal(New Integer() {3990, 0, 0, 0})
        Me.udEGRRPMLow.Name = "udEGRRPMLow"
        Me.udEGRRPMLow.Size = New System.Drawing.Size(60, 25)
        Me.udEGRRPMLow.TabIndex = 15
        '
        'cbEGRinitState
        '
        Me.cbEGRinitState.BackColor = System.Drawing.Color.White
        Me.cbEGRinitState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEGRinitState.Enabled = False
        Me.cbEGRinitState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbEGRinitState.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbEGRinitState.ForeColor = System.Drawing.Color.Black
        Me.cbEGRinitState.FormattingEnabled = True
        Me.cbEGRinitState.Items.AddRange(New Object() {"Off", "On"})
        Me.cbEGRinitState.Location = New System.Drawing.Point(160, 92)
        Me.cbEGRinitState.Name = "cbEGRinitState"
        Me.cbEGRinitState.Size = New System.Drawing.Size(100, 28)
        Me.cbEGRinitState.TabIndex = 14
        '
        'trEGRinitTime
        '
        Me.trEGRinitTime.AutoSize = False
        Me.trEGRinitTime.Enabled = False
        Me.trEGRinitTime.Location = New System.Drawing.Point(280, 60)
        Me.trEGRinitTime.Maximum = 300
        Me.trEGRinitTime.Name = "trEGRinitTime"
        Me.trEGRinitTime.Size = New System.Drawing.Size(270, 25)
        Me.trEGRinitTime.TabIndex = 13
        Me.trEGRinitTime.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udEGRinitTime
        '
        Me.udEGRinitTime.BackColor = System.Drawing.Color.White
        Me.udEGRinitTime.Enabled = False
        Me.udEGRinitTime.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udEGRinitTime.ForeColor = System.Drawing.Color.Black
        Me.udEGRinitTime.Location = New System.Drawing.Point(160, 60)
        Me.udEGRinitTime.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udEGRinitTime.Name = "udEGRinitTime"
        Me.udEGRinitTime.Size = New System.Drawing.Size(60, 25)
        Me.udEGRinitTime.TabIndex = 12
        '
        'lbEGRTrState
        '
        Me.lbEGRTrState.BackColor = System.Drawing.Color.Transparent
        Me.lbEGRTrState.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEGRTrState.ForeColor = System.Drawing.Color.Black
        Me.lbEGRTrState.Location = New System.Drawing.Point(3, 350)
        Me.lbEGRTrState.Name = "lbEGRTrState"
        Me.lbEGRTrState.Size = New System.Drawing.Size(180, 25)
        Me.lbEGRTrState.TabIndex = 11
        Me.lbEGRTrState.Text = "Transient State"
        Me.lbEGRTrState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRTrTime
        '
        Me.lbEGRTrTime.BackColor = System.Drawing.Color.Transparent
        Me.lbEGRTrTime.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEGRTrTime.ForeColor = System.Drawing.Color.Black
        Me.lbEGRTrTime.Location = New System.Drawing.Point(3, 318)
        Me.lbEGRTrTime.Name = "lbEGRTrTime"
        Me.lbEGRTrTime.Size = New System.Drawing.Size(180, 25)
        Me.lbEGRTrTime.TabIndex = 10
        Me.lbEGRTrTime.Text = "Transient Time"
        Me.lbEGRTrTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRTrHigh
        '
        Me.lbEGRTrHigh.BackColor = System.Drawing.Color.Transparent
        Me.lbEGRTrHigh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEGRTrHigh.ForeColor = System.Drawing.Color.Black
        Me.lbEGRTrHigh.Location = New System.Drawing.Point(3, 284)
        Me.lbEGRTrHigh.Name = "lbEGRTrHigh"
        Me.lbEGRTrHigh.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRTrHigh.TabIndex = 9
        Me.lbEGRTrHigh.Text = "High Limit"
        Me.lbEGRTrHigh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEGRTrLow
        '
        Me.lbEGRTrLow.BackColor = System.Drawing.Color.Transparent
        Me.lbEGRTrLow.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEGRTrLow.ForeColor = System.Drawing.Color.Black
        Me.lbEGRTrLow.Location = New System.Drawing.Point(3, 252)
        Me.lbEGRTrLow.Name = "lbEGRTrLow"
        Me.lbEGRTrLow.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRTrLow.TabIndex = 8
        Me.lbEGRTrLow.Text = "Low Limit"
        Me.lbEGRTrLow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEGRTrLimit
        '
        Me.lbEGRTrLimit.BackColor = System.Drawing.Color.Transparent
        Me.lbEGRTrLimit.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEGRTrLimit.ForeColor = System.Drawing.Color.Black
        Me.lbEGRTrLimit.Location = New System.Drawing.Point(3, 220)
        Me.lbEGRTrLimit.Name = "lbEGRTrLimit"
        Me.lbEGRTrLimit.Size = New System.Drawing.Size(180, 25)
        Me.lbEGRTrLimit.TabIndex = 7
        Me.lbEGRTrLimit.Text = "Transient Limit RPM"
        Me.lbEGRTrLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRTempEn
        '
        Me.lbEGRTempEn.BackColor = System.Drawing.Color.Transparent
        Me.lbEGRTempEn.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEGRTempEn.ForeColor = System.Drawing.Color.Black
        Me.lbEGRTempEn.Location = New System.Drawing.Point(3, 382)
        Me.lbEGRTempEn.Name = "lbEGRTempEn"
        Me.lbEGRTempEn.Size = New System.Drawing.Size(240, 25)
        Me.lbEGRTempEn.TabIndex = 6
        Me.lbEGRTempEn.Text = "EGR Temperature Input Enable"
        Me.lbEGRTempEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRRPMstate
        '
        Me.lbEGRRPMstate.BackColor = System.Drawing.Color.Transparent
        Me.lbEGRRPMstate.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEGRRPMstate.ForeColor = System.Drawing.Color.Black
        Me.lbEGRRPMstate.Location = New System.Drawing.Point(3, 188)
        Me.lbEGRRPMstate.Name = "lbEGRRPMstate"
        Me.lbEGRRPMstate.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRRPMstate.TabIndex = 5
        Me.lbEGRRPMstate.Text = "RPM state"
        Me.lbEGRRPMstate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRRPMhigh
        '
        Me.lbEGRRPMhigh.BackColor = System.Drawing.Color.Transparent
        Me.lbEGRRPMhigh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEGRRPMhigh.ForeColor = System.Drawing.Color.Black
        Me.lbEGRRPMhigh.Location = New System.Drawing.Point(3, 156)
        Me.lbEGRRPMhigh.Name = "lbEGRRPMhigh"
        Me.lbEGRRPMhigh.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRRPMhigh.TabIndex = 4
        Me.lbEGRRPMhigh.Text = "High RPM Limit"
        Me.lbEGRRPMhigh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRRPMlow
        '
        Me.lbEGRRPMlow.BackColor = System.Drawing.Color.Transparent
        Me.lbEGRRPMlow.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEGRRPMlow.ForeColor = System.Drawing.Color.Black
        Me.lbEGRRPMlow.Location = New System.Drawing.Point(3, 124)
        Me.lbEGRRPMlow.Name = "lbEGRRPMlow"
        Me.lbEGRRPMlow.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRRPMlow.TabIndex = 3
        Me.lbEGRRPMlow.Text = "Low RPM Limit"
        Me.lbEGRRPMlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRinitState
        '
        Me.lbEGRinitState.BackColor = System.Drawing.Color.Transparent
        Me.lbEGRinitState.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEGRinitState.ForeColor = System.Drawing.Color.Black
        Me.lbEGRinitState.Location = New System.Drawing.Point(3, 92)
        Me.lbEGRinitState.Name = "lbEGRinitState"
        Me.lbEGRinitState.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRinitState.TabIndex = 2
        Me.lbEGRinitState.Text = "Initial State"
        Me.lbEGRinitState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRinitTime
        '
        Me.lbEGRinitTime.BackColor = System.Drawing.Color.Transparent
        Me.lbEGRinitTime.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEGRinitTime.ForeColor = System.Drawing.Color.Black
        Me.lbEGRinitTime.Location = New System.Drawing.Point(3, 60)
        Me.lbEGRinitTime.Name = "lbEGRinitTime"
        Me.lbEGRinitTime.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRinitTime.TabIndex = 1
        Me.lbEGRinitTime.Text = "Initial Time"
        Me.lbEGRinitTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ttEngine
        '
        Me.ttEngine.AutoPopDelay = 2147483647
        Me.ttEngine.InitialDelay = 100
        Me.ttEngine.ReshowDelay = 10
        Me.ttEngine.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttEngine.ToolTipTitle = "Info"
        '
        'frmEngine1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(840, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcEngine)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmEngine1"
        Me.tcEngine.ResumeLayout(False)
        Me.tpEngCrankDis.ResumeLayout(False)
        Me.pCrankDis.ResumeLayout(False)
        Me.pCrankDis.PerformLayout()
        CType(Me.trChrgAltVoltThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udChrgAltVoltThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trDisSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDisSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trDisFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDisFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udPresTranTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trDisOilTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDisOilTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStartAttempts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEngSpdMon.ResumeLayout(False)
        Me.pSpeedMon.ResumeLayout(False)
        Me.pSpeedMon.PerformLayout()
        CType(Me.trHealthySpdThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbOvrSpdLmit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udHealthySpdThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOvrSpdLmit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pUnderOverSpeed.ResumeLayout(False)
        Me.pUnderOverSpeed.PerformLayout()
        CType(Me.trOSShutDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOSShutDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOSShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOSShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUSShutDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUSShutDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUSShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUSShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trWpointFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udWpointFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trTeeth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTeeth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEngBatMon.ResumeLayout(False)
        Me.pBatMon.ResumeLayout(False)
        Me.pBatMon.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trHighBatDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udHighBatDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trHighBatTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udHighBatTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLowBatDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLowBatDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLowBatTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLowBatTh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEngChAltMon.ResumeLayout(False)
        Me.pCAMon.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCADelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCADelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCAFailTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCAFailTh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEngPreheat.ResumeLayout(False)
        Me.pPreheat.ResumeLayout(False)
        Me.pPreheat.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trPHTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udPHTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trPosHeatTimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trPHTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udPosHeatTimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udPHTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pEGR.ResumeLayout(False)
        Me.pEGR.PerformLayout()
        CType(Me.trEGRTrTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRTrTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEGRTrHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRTrHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEGRTrLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRTrLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEGRRPMHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRRPMHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEGRRPMLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRRPMLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEGRinitTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRinitTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
