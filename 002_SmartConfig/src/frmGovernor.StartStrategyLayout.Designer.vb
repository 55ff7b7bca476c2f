Partial Class frmGovernor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.cpStepDownRate.Controls.Add(Me.trEcoStepDownRate)
        Me.cpStepDownRate.Controls.Add(Me.udEcoStepDownRate)
        Me.cpStepDownRate.Controls.Add(Me.Label36)
        Me.cpStepDownRate.Controls.Add(Me.Label34)
        Me.cpStepDownRate.Dock = System.Windows.Forms.DockStyle.Top
        Me.cpStepDownRate.Location = New System.Drawing.Point(3, 283)
        Me.cpStepDownRate.Name = "cpStepDownRate"
        Me.cpStepDownRate.Size = New System.Drawing.Size(526, 29)
        Me.cpStepDownRate.TabIndex = 8
        '
        'trEcoStepDownRate
        '
        Me.trEcoStepDownRate.AutoSize = False
        Me.trEcoStepDownRate.LargeChange = 10
        Me.trEcoStepDownRate.Location = New System.Drawing.Point(361, 2)
        Me.trEcoStepDownRate.Maximum = 50
        Me.trEcoStepDownRate.Minimum = 1
        Me.trEcoStepDownRate.Name = "trEcoStepDownRate"
        Me.trEcoStepDownRate.Size = New System.Drawing.Size(152, 25)
        Me.trEcoStepDownRate.TabIndex = 36
        Me.trEcoStepDownRate.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoStepDownRate.Value = 40
        '
        'udEcoStepDownRate
        '
        Me.udEcoStepDownRate.BackColor = System.Drawing.Color.White
        Me.udEcoStepDownRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoStepDownRate.ForeColor = System.Drawing.Color.Black
        Me.udEcoStepDownRate.Location = New System.Drawing.Point(204, 1)
        Me.udEcoStepDownRate.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udEcoStepDownRate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udEcoStepDownRate.Name = "udEcoStepDownRate"
        Me.udEcoStepDownRate.Size = New System.Drawing.Size(62, 26)
        Me.udEcoStepDownRate.TabIndex = 35
        Me.udEcoStepDownRate.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(272, 3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 22)
        Me.Label36.TabIndex = 37
        Me.Label36.Text = "RPM/sec"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(3, 5)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(174, 20)
        Me.Label34.TabIndex = 32
        Me.Label34.Text = "RPM Stepdown Rate"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.Label34, "The rate at which the engine speed steps down  whenever required." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(458, 68)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 22)
        Me.Label19.TabIndex = 35
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(814, 50)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Variable Speed (Econoseek)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpEngStartStrategy
        '
        Me.tpEngStartStrategy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngStartStrategy.Controls.Add(Me.pEngStrtStrtgy)
        Me.tpEngStartStrategy.Location = New System.Drawing.Point(4, 27)
        Me.tpEngStartStrategy.Name = "tpEngStartStrategy"
        Me.tpEngStartStrategy.Size = New System.Drawing.Size(832, 514)
        Me.tpEngStartStrategy.TabIndex = 5
        Me.tpEngStartStrategy.Text = "Engine Start Strategy"
        Me.ttGov.SetToolTip(Me.tpEngStartStrategy, "Allow actuator sweep while starting the genset in cold condition(temperature below" & _
        " 4 deg).")
        Me.tpEngStartStrategy.UseVisualStyleBackColor = True
        '
        'pEngStrtStrtgy
        '
        Me.pEngStrtStrtgy.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEngStrtStrtgy.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEngStrtStrtgy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEngStrtStrtgy.Controls.Add(Me.trkp)
        Me.pEngStrtStrtgy.Controls.Add(Me.Label50)
        Me.pEngStrtStrtgy.Controls.Add(Me.udkp)
        Me.pEngStrtStrtgy.Controls.Add(Me.Label35)
        Me.pEngStrtStrtgy.Controls.Add(Me.Label33)
        Me.pEngStrtStrtgy.Controls.Add(Me.trColdSwAngle)
        Me.pEngStrtStrtgy.Controls.Add(Me.lblkp)
        Me.pEngStrtStrtgy.Controls.Add(Me.udColdSwAngle)
        Me.pEngStrtStrtgy.Controls.Add(Me.lblColdSwAngle)
        Me.pEngStrtStrtgy.Controls.Add(Me.lblColdSwEn)
        Me.pEngStrtStrtgy.Controls.Add(Me.chColdSwEn)
        Me.pEngStrtStrtgy.Controls.Add(Me.trCurrLTh)
        Me.pEngStrtStrtgy.Controls.Add(Me.udCurrLTh)
        Me.pEngStrtStrtgy.Controls.Add(Me.lblCurrLTh)
        Me.pEngStrtStrtgy.Controls.Add(Me.trCurrHTh)
        Me.pEngStrtStrtgy.Controls.Add(Me.udCurrHTh)
        Me.pEngStrtStrtgy.Controls.Add(Me.lblCurrHTh)
        Me.pEngStrtStrtgy.Controls.Add(Me.trkd)
        Me.pEngStrtStrtgy.Controls.Add(Me.trki)
        Me.pEngStrtStrtgy.Controls.Add(Me.udkd)
        Me.pEngStrtStrtgy.Controls.Add(Me.udki)
        Me.pEngStrtStrtgy.Controls.Add(Me.lblkd)
        Me.pEngStrtStrtgy.Controls.Add(Me.lblki)
        Me.pEngStrtStrtgy.Controls.Add(Me.pGovEngStrtStrtgy)
        Me.pEngStrtStrtgy.Controls.Add(Me.udCrankBoost1)
        Me.pEngStrtStrtgy.Controls.Add(Me.Label14)
        Me.pEngStrtStrtgy.Controls.Add(Me.trCrankBoost1)
        Me.pEngStrtStrtgy.Controls.Add(Me.PictureBox6)
        Me.pEngStrtStrtgy.Controls.Add(Me.Label16)
        Me.pEngStrtStrtgy.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pEngStrtStrtgy.ForeColor = System.Drawing.Color.Black
        Me.pEngStrtStrtgy.Location = New System.Drawing.Point(146, 102)
        Me.pEngStrtStrtgy.Name = "pEngStrtStrtgy"
        Me.pEngStrtStrtgy.Size = New System.Drawing.Size(565, 261)
        Me.pEngStrtStrtgy.TabIndex = 3
        '
        'trkp
        '
        Me.trkp.AutoSize = False
        Me.trkp.Location = New System.Drawing.Point(334, 283)
        Me.trkp.Maximum = 1000
        Me.trkp.Name = "trkp"
        Me.trkp.Size = New System.Drawing.Size(210, 25)
        Me.trkp.TabIndex = 60
        Me.trkp.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(281, 461)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(49, 20)
        Me.Label50.TabIndex = 75
        Me.Label50.Text = "Deg"
        '
        'udkp
        '
        Me.udkp.BackColor = System.Drawing.Color.White
        Me.udkp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udkp.ForeColor = System.Drawing.Color.Black
        Me.udkp.Location = New System.Drawing.Point(207, 283)
        Me.udkp.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udkp.Name = "udkp"
        Me.udkp.Size = New System.Drawing.Size(62, 26)
        Me.udkp.TabIndex = 59
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(284, 410)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(49, 20)
        Me.Label35.TabIndex = 74
        Me.Label35.Text = "Amp"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(284, 379)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(49, 20)
        Me.Label33.TabIndex = 73
        Me.Label33.Text = "Amp"
        '
        'trColdSwAngle
        '
        Me.trColdSwAngle.AutoSize = False
        Me.trColdSwAngle.Location = New System.Drawing.Point(334, 456)
        Me.trColdSwAngle.Maximum = 180
        Me.trColdSwAngle.Name = "trColdSwAngle"
        Me.trColdSwAngle.Size = New System.Drawing.Size(210, 25)
        Me.trColdSwAngle.TabIndex = 72
        Me.trColdSwAngle.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblkp
        '
        Me.lblkp.BackColor = System.Drawing.Color.Transparent
        Me.lblkp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblkp.ForeColor = System.Drawing.Color.Black
        Me.lblkp.Location = New System.Drawing.Point(2, 285)
        Me.lblkp.Name = "lblkp"
        Me.lblkp.Size = New System.Drawing.Size(175, 25)
        Me.lblkp.TabIndex = 56
        Me.lblkp.Text = "NL Proportional Gain"
        Me.lblkp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblkp, "Proportional gain to be considered for calculation if load current is in between " & _
                "current high threshold and current low threshold.")
        '
        'udColdSwAngle
        '
        Me.udColdSwAngle.BackColor = System.Drawing.Color.White
        Me.udColdSwAngle.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udColdSwAngle.ForeColor = System.Drawing.Color.Black
        Me.udColdSwAngle.Location = New System.Drawing.Point(208, 457)
        Me.udColdSwAngle.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.udColdSwAngle.Name = "udColdSwAngle"
        Me.udColdSwAngle.Size = New System.Drawing.Size(64, 26)
        Me.udColdSwAngle.TabIndex = 71
        '
        'lblColdSwAngle
        '
        Me.lblColdSwAngle.BackColor = System.Drawing.Color.Transparent
        Me.lblColdSwAngle.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblColdSwAngle.ForeColor = System.Drawing.Color.Black
        Me.lblColdSwAngle.Location = New System.Drawing.Point(3, 458)
        Me.lblColdSwAngle.Name = "lblColdSwAngle"
        Me.lblColdSwAngle.Size = New System.Drawing.Size(175, 25)
        Me.lblColdSwAngle.TabIndex = 70
        Me.lblColdSwAngle.Text = "Cold Sweep Angle"
        Me.lblColdSwAngle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblColdSwAngle, "If cold sweep is enabled, sweep actuator for this particular angle")
        '
        'lblColdSwEn
        '
        Me.lblColdSwEn.BackColor = System.Drawing.Color.Transparent
        Me.lblColdSwEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblColdSwEn.ForeColor = System.Drawing.Color.Black
        Me.lblColdSwEn.Location = New System.Drawing.Point(3, 432)
        Me.lblColdSwEn.Name = "lblColdSwEn"
        Me.lblColdSwEn.Size = New System.Drawing.Size(175, 25)
        Me.lblColdSwEn.TabIndex = 69
        Me.lblColdSwEn.Text = "Cold Sweep Enable"
        Me.lblColdSwEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblColdSwEn, "Allow actuator sweep while starting the genset in cold condition(temperature belo" & _
                "w 4 deg).")
        '
        'chColdSwEn
        '
        Me.chColdSwEn.AutoSize = True
        Me.chColdSwEn.BackColor = System.Drawing.Color.White
        Me.chColdSwEn.Checked = True
        Me.chColdSwEn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chColdSwEn.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chColdSwEn.ForeColor = System.Drawing.Color.Black
        Me.chColdSwEn.Location = New System.Drawing.Point(208, 438)
        Me.chColdSwEn.Name = "chColdSwEn"
        Me.chColdSwEn.Size = New System.Drawing.Size(15, 14)
        Me.chColdSwEn.TabIndex = 68
        Me.chColdSwEn.UseVisualStyleBackColor = False
        '
        'trCurrLTh
        '
        Me.trCurrLTh.AutoSize = False
        Me.trCurrLTh.Location = New System.Drawing.Point(334, 410)
        Me.trCurrLTh.Maximum = 10000
        Me.trCurrLTh.Name = "trCurrLTh"
        Me.trCurrLTh.Size = New System.Drawing.Size(210, 25)
        Me.trCurrLTh.TabIndex = 67
        Me.trCurrLTh.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udCurrLTh
        '
        Me.udCurrLTh.BackColor = System.Drawing.Color.White
        Me.udCurrLTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCurrLTh.ForeColor = System.Drawing.Color.Black
        Me.udCurrLTh.Location = New System.Drawing.Point(208, 407)
        Me.udCurrLTh.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.udCurrLTh.Name = "udCurrLTh"
        Me.udCurrLTh.Size = New System.Drawing.Size(64, 26)
        Me.udCurrLTh.TabIndex = 66
        '
        'lblCurrLTh
        '
        Me.lblCurrLTh.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrLTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblCurrLTh.ForeColor = System.Drawing.Color.Black
        Me.lblCurrLTh.Location = New System.Drawing.Point(3, 407)
        Me.lblCurrLTh.Name = "lblCurrLTh"
        Me.lblCurrLTh.Size = New System.Drawing.Size(175, 25)
        Me.lblCurrLTh.TabIndex = 65
        Me.lblCurrLTh.Text = "NL Hys Low Current"
        Me.lblCurrLTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblCurrLTh, "Low threshold value of load current hysteresis for applying no load gains")
        '
        'trCurrHTh
        '
        Me.trCurrHTh.AutoSize = False
        Me.trCurrHTh.Location = New System.Drawing.Point(334, 375)
        Me.trCurrHTh.Maximum = 10000
        Me.trCurrHTh.Name = "trCurrHTh"
        Me.trCurrHTh.Size = New System.Drawing.Size(210, 25)
        Me.trCurrHTh.TabIndex = 64
        Me.trCurrHTh.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udCurrHTh
        '
        Me.udCurrHTh.BackColor = System.Drawing.Color.White
        Me.udCurrHTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCurrHTh.ForeColor = System.Drawing.Color.Black
        Me.udCurrHTh.Location = New System.Drawing.Point(208, 375)
        Me.udCurrHTh.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.udCurrHTh.Name = "udCurrHTh"
        Me.udCurrHTh.Size = New System.Drawing.Size(64, 26)
        Me.udCurrHTh.TabIndex = 63
        '
        'lblCurrHTh
        '
        Me.lblCurrHTh.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrHTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblCurrHTh.ForeColor = System.Drawing.Color.Black
        Me.lblCurrHTh.Location = New System.Drawing.Point(3, 378)
        Me.lblCurrHTh.Name = "lblCurrHTh"
        Me.lblCurrHTh.Size = New System.Drawing.Size(175, 25)
        Me.lblCurrHTh.TabIndex = 62
        Me.lblCurrHTh.Text = "NL Hys High Current"
        Me.lblCurrHTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblCurrHTh, "High threshold value of load current hysteresis for applying no load gains")
        '
        'trkd
        '
        Me.trkd.AutoSize = False
        Me.trkd.Location = New System.Drawing.Point(334, 344)
        Me.trkd.Maximum = 1000
        Me.trkd.Name = "trkd"
        Me.trkd.Size = New System.Drawing.Size(210, 25)
        Me.trkd.TabIndex = 61
        Me.trkd.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trki
        '
        Me.trki.AutoSize = False
        Me.trki.Location = New System.Drawing.Point(333, 309)
        Me.trki.Maximum = 2000
        Me.trki.Name = "trki"
        Me.trki.Size = New System.Drawing.Size(210, 25)
        Me.trki.TabIndex = 60
        Me.trki.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udkd
        '
        Me.udkd.BackColor = System.Drawing.Color.White
        Me.udkd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udkd.ForeColor = System.Drawing.Color.Black
        Me.udkd.Location = New System.Drawing.Point(208, 344)
        Me.udkd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udkd.Name = "udkd"
        Me.udkd.Size = New System.Drawing.Size(64, 26)
        Me.udkd.TabIndex = 59
        '
        'udki
        '
        Me.udki.BackColor = System.Drawing.Color.White
        Me.udki.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udki.ForeColor = System.Drawing.Color.Black
        Me.udki.Location = New System.Drawing.Point(207, 312)
        Me.udki.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.udki.Name = "udki"
        Me.udki.Size = New System.Drawing.Size(63, 26)
        Me.udki.TabIndex = 58
        '
        'lblkd
        '
        Me.lblkd.BackColor = System.Drawing.Color.Transparent
        Me.lblkd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblkd.ForeColor = System.Drawing.Color.Black
        Me.lblkd.Location = New System.Drawing.Point(3, 344)
        Me.lblkd.Name = "lblkd"
        Me.lblkd.Size = New System.Drawing.Size(175, 25)
        Me.lblkd.TabIndex = 57
        Me.lblkd.Text = "NL Derivative Gain"
        Me.lblkd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblkd, "Derivative gain to be considered for calculation if load current is in between cu" & _
                "rrent high threshold and current low threshold.")
        '
        'lblki
        '
        Me.lblki.BackColor = System.Drawing.Color.Transparent
        Me.lblki.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblki.ForeColor = System.Drawing.Color.Black
        Me.lblki.Location = New System.Drawing.Point(2, 314)
        Me.lblki.Name = "lblki"
        Me.lblki.Size = New System.Drawing.Size(175, 25)
        Me.lblki.TabIndex = 56
        Me.lblki.Text = "NL Integral Gain"
        Me.lblki.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblki, "Integral gain to be considered for calculation if load current is in between curre" & _
                "nt high threshold and current low threshold.")
        '
        'pGovEngStrtStrtgy
        '
        Me.pGovEngStrtStrtgy.Controls.Add(Me.cpInitFixPosition)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.lblInitLowSpdDelay)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.cpPIDOnTime)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.udInitLowSpd)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.udPidTrigSpd)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.lblRampUpTime)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.lblRampUpTimeUnit)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.trInitLowSpd)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.Label15)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.trPidTrigSpd)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.lblInitLowSpdUnit)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.udRampUpTime)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.lblInitLowSpdDelayUnit)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.trRampUpTime)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.trInitLowSpdDelay)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.udInitLowSpdDelay)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.lblPidTrigSpd)
        Me.pGovEngStrtStrtgy.Controls.Add(Me.lblInitLowSpd)
        Me.pGovEngStrtStrtgy.Location = New System.Drawing.Point(-1, 93)
        Me.pGovEngStrtStrtgy.Name = "pGovEngStrtStrtgy"
        Me.pGovEngStrtStrtgy.Size = New System.Drawing.Size(564, 189)
        Me.pGovEngStrtStrtgy.TabIndex = 55
        '
        'cpInitFixPosition
        '
        Me.cpInitFixPosition.Controls.Add(Me.chNoLoadPIDGain)
        Me.cpInitFixPosition.Controls.Add(Me.lblNoLoadPIDGain)
        Me.cpInitFixPosition.Controls.Add(Me.lblInitFixPostn)
        Me.cpInitFixPosition.Controls.Add(Me.udInitFixPostn)
        Me.cpInitFixPosition.Controls.Add(Me.trInitFixPostn)
        Me.cpInitFixPosition.Location = New System.Drawing.Point(3, 170)
        Me.cpInitFixPosition.Name = "cpInitFixPosition"
        Me.cpInitFixPosition.Size = New System.Drawing.Size(561, 30)
        Me.cpInitFixPosition.TabIndex = 57
        '
        'chNoLoadPIDGain
        '
        Me.chNoLoadPIDGain.AutoSize = True
        Me.chNoLoadPIDGain.BackColor = System.Drawing.Color.White
        Me.chNoLoadPIDGain.Checked = True
        Me.chNoLoadPIDGain.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chNoLoadPIDGain.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chNoLoadPIDGain.ForeColor = System.Drawing.Color.Black
        Me.chNoLoadPIDGain.Location = New System.Drawing.Point(206, 0)
        Me.chNoLoadPIDGain.Name = "chNoLoadPIDGain"
        Me.chNoLoadPIDGain.Size = New System.Drawing.Size(15, 14)
        Me.chNoLoadPIDGain.TabIndex = 77
        Me.chNoLoadPIDGain.UseVisualStyleBackColor = False
        '
        'lblNoLoadPIDGain
        '
        Me.lblNoLoadPIDGain.BackColor = System.Drawing.Color.Transparent
        Me.lblNoLoadPIDGain.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblNoLoadPIDGain.ForeColor = System.Drawing.Color.Black
        Me.lblNoLoadPIDGain.Location = New System.Drawing.Point(1, -3)
        Me.lblNoLoadPIDGain.Name = "lblNoLoadPIDGain"
        Me.lblNoLoadPIDGain.Size = New System.Drawing.Size(175, 25)
        Me.lblNoLoadPIDGain.TabIndex = 76
        Me.lblNoLoadPIDGain.Text = "NL PID Enable"
        Me.lblNoLoadPIDGain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblNoLoadPIDGain, "After enabling applies No Load PID Gains if current is in between hysterisis.")
        '
        'lblInitFixPostn
        '
        Me.lblInitFixPostn.BackColor = System.Drawing.Color.Transparent
        Me.lblInitFixPostn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblInitFixPostn.ForeColor = System.Drawing.Color.Black
        Me.lblInitFixPostn.Location = New System.Drawing.Point(0, -7)
        Me.lblInitFixPostn.Name = "lblInitFixPostn"
        Me.lblInitFixPostn.Size = New System.Drawing.Size(200, 25)
        Me.lblInitFixPostn.TabIndex = 52
        Me.lblInitFixPostn.Text = "Initial Fixed Position"
        Me.lblInitFixPostn.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lblInitFixPostn, "Time in seconds for which to keep the actuator at a fixed position before beginni" & _
                "ng the slow forward motion.")
        '
        'udInitFixPostn
        '
        Me.udInitFixPostn.BackColor = System.Drawing.Color.White
        Me.udInitFixPostn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udInitFixPostn.ForeColor = System.Drawing.Color.Black
        Me.udInitFixPostn.Location = New System.Drawing.Point(209, -3)
        Me.udInitFixPostn.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.udInitFixPostn.Name = "udInitFixPostn"
        Me.udInitFixPostn.Size = New System.Drawing.Size(62, 26)
        Me.udInitFixPostn.TabIndex = 53
        Me.udInitFixPostn.Value = New Decimal(New Integer() {14, 0, 0, 0})
        '
        'trInitFixPostn
        '
        Me.trInitFixPostn.AutoSize = False
        Me.trInitFixPostn.Location = New System.Drawing.Point(331, -2)
        Me.trInitFixPostn.Maximum = 180
        Me.trInitFixPostn.Name = "trInitFixPostn"
        Me.trInitFixPostn.Size = New System.Drawing.Size(210, 25)
        Me.trInitFixPostn.TabIndex = 54
        Me.trInitFixPostn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trInitFixPostn.Value = 14
        '
        'lblInitLowSpdDelay
        '
        Me.lblInitLowSpdDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblInitLowSpdDelay.ForeColor = System.Drawing.Color.Black
        Me.lblInitLowSpdDelay.Location = New System.Drawing.Point(3, 6)
        Me.lblInitLowSpdDelay.Name = "lblInitLowSpdDelay"
        Me.lblInitLowSpdDelay.Size = New System.Drawing.Size(200, 25)
        Me.lblInitLowSpdDelay.TabIndex = 3
        Me.lblInitLowSpdDelay.Text = "Initial Low Speed Delay"
        Me.lblInitLowSpdDelay.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lblInitLowSpdDelay, "Time duration for which the engine initially runs at a lower speed to cause smoke" & _
                " reduction")
        '
        'cpPIDOnTime
        '
        Me.cpPIDOnTime.Controls.Add(Me.Label32)
        Me.cpPIDOnTime.Controls.Add(Me.trPIDOnTime)
        Me.cpPIDOnTime.Controls.Add(Me.udPIDOnTime)
        Me.cpPIDOnTime.Controls.Add(Me.lblPIDOnTime)
        Me.cpPIDOnTime.Location = New System.Drawing.Point(3, 134)
        Me.cpPIDOnTime.Name = "cpPIDOnTime"
        Me.cpPIDOnTime.Size = New System.Drawing.Size(561, 30)
        Me.cpPIDOnTime.TabIndex = 56
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(282, 4)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(33, 22)
        Me.Label32.TabIndex = 55
        Me.Label32.Text = "sec"
        '
        'trPIDOnTime
        '
        Me.trPIDOnTime.AutoSize = False
        Me.trPIDOnTime.Location = New System.Drawing.Point(331, 3)
        Me.trPIDOnTime.Maximum = 180
        Me.trPIDOnTime.Minimum = 1
        Me.trPIDOnTime.Name = "trPIDOnTime"
        Me.trPIDOnTime.Size = New System.Drawing.Size(210, 25)
        Me.trPIDOnTime.TabIndex = 54
        Me.trPIDOnTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttGov.SetToolTip(Me.trPIDOnTime, "Time duration after which PID control will start. Upon finishing this " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "time" & _
                " duration, the governor initiates the low speed governing phase." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.trPIDOnTime.Value = 3
        '
        'udPIDOnTime
        '
        Me.udPIDOnTime.BackColor = System.Drawing.Color.White
        Me.udPIDOnTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udPIDOnTime.ForeColor = System.Drawing.Color.Black
        Me.udPIDOnTime.Location = New System.Drawing.Point(206, 3)
        Me.udPIDOnTime.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.udPIDOnTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udPIDOnTime.Name = "udPIDOnTime"
        Me.udPIDOnTime.Size = New System.Drawing.Size(62, 26)
        Me.udPIDOnTime.TabIndex = 53
        Me.ttGov.SetToolTip(Me.udPIDOnTime, "Time duration after which PID control will start. Upon finishing this " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "time" & _
                " duration, the governor initiates the low speed governing phase." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.udPIDOnTime.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblPIDOnTime
        '
        Me.lblPIDOnTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblPIDOnTime.ForeColor = System.Drawing.Color.Black
        Me.lblPIDOnTime.Location = New System.Drawing.Point(0, 3)
        Me.lblPIDOnTime.Name = "lblPIDOnTime"
        Me.lblPIDOnTime.Size = New System.Drawing.Size(200, 25)
        Me.lblPIDOnTime.TabIndex = 52
        Me.lblPIDOnTime.Text = "PID On Time"
        Me.lblPIDOnTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblPIDOnTime, "Time duration after which PID control starts" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'udInitLowSpd
        '
        Me.udInitLowSpd.BackColor = System.Drawing.Color.White
        Me.udInitLowSpd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udInitLowSpd.ForeColor = System.Drawing.Color.Black
        Me.udInitLowSpd.Location = New System.Drawing.Point(209, 37)
        Me.udInitLowSpd.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udInitLowSpd.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udInitLowSpd.Name = "udInitLowSpd"
        Me.udInitLowSpd.Size = New System.Drawing.Size(62, 26)
        Me.udInitLowSpd.TabIndex = 9
        Me.udInitLowSpd.Value = New Decimal(New Integer() {1100, 0, 0, 0})
        '
        'udPidTrigSpd
        '
        Me.udPidTrigSpd.BackColor = System.Drawing.Color.White
        Me.udPidTrigSpd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udPidTrigSpd.ForeColor = System.Drawing.Color.Black
        Me.udPidTrigSpd.Location = New System.Drawing.Point(209, 70)
        Me.udPidTrigSpd.Maximum = New Decimal(New Integer() {2800, 0, 0, 0})
        Me.udPidTrigSpd.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udPidTrigSpd.Name = "udPidTrigSpd"
        Me.udPidTrigSpd.Size = New System.Drawing.Size(62, 26)
        Me.udPidTrigSpd.TabIndex = 9
        Me.udPidTrigSpd.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblRampUpTime
        '
        Me.lblRampUpTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblRampUpTime.ForeColor = System.Drawing.Color.Black
        Me.lblRampUpTime.Location = New System.Drawing.Point(3, 103)
        Me.lblRampUpTime.Name = "lblRampUpTime"
        Me.lblRampUpTime.Size = New System.Drawing.Size(200, 25)
        Me.lblRampUpTime.TabIndex = 9
        Me.lblRampUpTime.Text = "Ramp Up Time"
        Me.lblRampUpTime.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lblRampUpTime, "Time duration taken by the controller to increase the engine rpm from initial low" & _
                " speed rpm to the target rpm.")
        '
        'lblRampUpTimeUnit
        '
        Me.lblRampUpTimeUnit.AutoSize = True
        Me.lblRampUpTimeUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblRampUpTimeUnit.ForeColor = System.Drawing.Color.Black
        Me.lblRampUpTimeUnit.Location = New System.Drawing.Point(285, 105)
        Me.lblRampUpTimeUnit.Name = "lblRampUpTimeUnit"
        Me.lblRampUpTimeUnit.Size = New System.Drawing.Size(33, 22)
        Me.lblRampUpTimeUnit.TabIndex = 51
        Me.lblRampUpTimeUnit.Text = "sec"
        Me.lblRampUpTimeUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'trInitLowSpd
        '
        Me.trInitLowSpd.AutoSize = False
        Me.trInitLowSpd.Location = New System.Drawing.Point(334, 39)
        Me.trInitLowSpd.Maximum = 1800
        Me.trInitLowSpd.Minimum = 500
        Me.trInitLowSpd.Name = "trInitLowSpd"
        Me.trInitLowSpd.Size = New System.Drawing.Size(210, 25)
        Me.trInitLowSpd.TabIndex = 10
        Me.trInitLowSpd.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trInitLowSpd.Value = 1100
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(282, 74)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 22)
        Me.Label15.TabIndex = 51
        Me.Label15.Text = "RPM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'trPidTrigSpd
        '
        Me.trPidTrigSpd.AutoSize = False
        Me.trPidTrigSpd.Location = New System.Drawing.Point(334, 71)
        Me.trPidTrigSpd.Maximum = 2800
        Me.trPidTrigSpd.Minimum = 20
        Me.trPidTrigSpd.Name = "trPidTrigSpd"
        Me.trPidTrigSpd.Size = New System.Drawing.Size(210, 25)
        Me.trPidTrigSpd.TabIndex = 10
        Me.trPidTrigSpd.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trPidTrigSpd.Value = 100
        '
        'lblInitLowSpdUnit
        '
        Me.lblInitLowSpdUnit.AutoSize = True
        Me.lblInitLowSpdUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblInitLowSpdUnit.ForeColor = System.Drawing.Color.Black
        Me.lblInitLowSpdUnit.Location = New System.Drawing.Point(282, 42)
        Me.lblInitLowSpdUnit.Name = "lblInitLowSpdUnit"
        Me.lblInitLowSpdUnit.Size = New System.Drawing.Size(39, 22)
        Me.lblInitLowSpdUnit.TabIndex = 51
        Me.lblInitLowSpdUnit.Text = "RPM"
        Me.lblInitLowSpdUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udRampUpTime
        '
        Me.udRampUpTime.BackColor = System.Drawing.Color.White
        Me.udRampUpTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udRampUpTime.ForeColor = System.Drawing.Color.Black
        Me.udRampUpTime.Location = New System.Drawing.Point(209, 103)
        Me.udRampUpTime.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.udRampUpTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udRampUpTime.Name = "udRampUpTime"
        Me.udRampUpTime.Size = New System.Drawing.Size(62, 26)
        Me.udRampUpTime.TabIndex = 11
        Me.udRampUpTime.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblInitLowSpdDelayUnit
        '
        Me.lblInitLowSpdDelayUnit.AutoSize = True
        Me.lblInitLowSpdDelayUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblInitLowSpdDelayUnit.ForeColor = System.Drawing.Color.Black
        Me.lblInitLowSpdDelayUnit.Location = New System.Drawing.Point(285, 8)
        Me.lblInitLowSpdDelayUnit.Name = "lblInitLowSpdDelayUnit"
        Me.lblInitLowSpdDelayUnit.Size = New System.Drawing.Size(33, 22)
        Me.lblInitLowSpdDelayUnit.TabIndex = 51
        Me.lblInitLowSpdDelayUnit.Text = "sec"
        Me.lblInitLowSpdDelayUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'trRampUpTime
        '
        Me.trRampUpTime.AutoSize = False
        Me.trRampUpTime.Location = New System.Drawing.Point(334, 103)
        Me.trRampUpTime.Maximum = 180
        Me.trRampUpTime.Minimum = 1
        Me.trRampUpTime.Name = "trRampUpTime"
        Me.trRampUpTime.Size = New System.Drawing.Size(210, 25)
        Me.trRampUpTime.TabIndex = 12
        Me.trRampUpTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trRampUpTime.Value = 3
        '
        'trInitLowSpdDelay
        '
        Me.trInitLowSpdDelay.AutoSize = False
        Me.trInitLowSpdDelay.Location = New System.Drawing.Point(334, 6)
        Me.trInitLowSpdDelay.Maximum = 180
        Me.trInitLowSpdDelay.Name = "trInitLowSpdDelay"
        Me.trInitLowSpdDelay.Size = New System.Drawing.Size(210, 25)
        Me.trInitLowSpdDelay.TabIndex = 8
        Me.trInitLowSpdDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trInitLowSpdDelay.Value = 2
        '
        'udInitLowSpdDelay
        '
        Me.udInitLowSpdDelay.BackColor = System.Drawing.Color.White
        Me.udInitLowSpdDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udInitLowSpdDelay.ForeColor = System.Drawing.Color.Black
        Me.udInitLowSpdDelay.Location = New System.Drawing.Point(209, 4)
        Me.udInitLowSpdDelay.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.udInitLowSpdDelay.Name = "udInitLowSpdDelay"
        Me.udInitLowSpdDelay.Size = New System.Drawing.Size(62, 26)
        Me.udInitLowSpdDelay.TabIndex = 7
        Me.udInitLowSpdDelay.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblPidTrigSpd
        '
        Me.lblPidTrigSpd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblPidTrigSpd.ForeColor = System.Drawing.Color.Black
        Me.lblPidTrigSpd.Location = New System.Drawing.Point(3, 71)
        Me.lblPidTrigSpd.Name = "lblPidTrigSpd"
        Me.lblPidTrigSpd.Size = New System.Drawing.Size(200, 25)
        Me.lblPidTrigSpd.TabIndex = 3
        Me.lblPidTrigSpd.Text = "PID Trigger Speed"
        Me.lblPidTrigSpd.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lblPidTrigSpd, "The speed governor applies the set PID gains once the engine speed exceeds the set" & _
                " RPM")
        '
        'lblInitLowSpd
        '
        Me.lblInitLowSpd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblInitLowSpd.ForeColor = System.Drawing.Color.Black
        Me.lblInitLowSpd.Location = New System.Drawing.Point(3, 39)
        Me.lblInitLowSpd.Name = "lblInitLowSpd"
        Me.lblInitLowSpd.Size = New System.Drawing.Size(200, 25)
        Me.lblInitLowSpd.TabIndex = 3
        Me.lblInitLowSpd.Text = "Initial Low Speed"
        Me.lblInitLowSpd.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lblInitLowSpd, "Initial target speed for smoke reduction. It is set lower than the regular operat" & _
                "ing speed")
        '
        'udCrankBoost1
        '
        Me.udCrankBoost1.BackColor = System.Drawing.Color.White
        Me.udCrankBoost1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCrankBoost1.ForeColor = System.Drawing.Color.Black
        Me.udCrankBoost1.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udCrankBoost1.Location = New System.Drawing.Point(208, 61)
        Me.udCrankBoost1.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.udCrankBoost1.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udCrankBoost1.Name = "udCrankBoost1"
        Me.udCrankBoost1.Size = New System.Drawing.Size(62, 26)
        Me.udCrankBoost1.TabIndex = 2
        Me.udCrankBoost1.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(3, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(175, 25)
        Me.Label14.TabIndex = 54
        Me.Label14.Text = "Cranking Steps"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.Label14, "Number of micro-steps by which the stepper actuator is boosted initially to aid " & _
                "the engine start process. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "One micro-step corresponds to about 0.11de" & _
                "g" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'trCrankBoost1
        '
        Me.trCrankBoost1.AutoSize = False
        Me.trCrankBoost1.Location = New System.Drawing.Point(334, 65)
        Me.trCrankBoost1.Maximum = 5000
        Me.trCrankBoost1.Minimum = 50
        Me.trCrankBoost1.Name = "trCrankBoost1"
        Me.trCrankBoost1.Size = New System.Drawing.Size(210, 25)
        Me.trCrankBoost1.TabIndex = 3
        Me.trCrankBoost1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCrankBoost1.Value = 50
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(563, 50)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Engine Start Strategy"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttGov.SetToolTip(Me.Label16, "Calibration panel for the fueling strategy during the engine start phase.")
        '
        'tpGovStartStop
        '
        Me.tpGovStartStop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGovStartStop.Controls.Add(Me.Panel2)
        Me.tpGovStartStop.Location = New System.Drawing.Point(4, 27)
        Me.tpGovStartStop.Name = "tpGovStartStop"
        Me.tpGovStartStop.Size = New System.Drawing.Size(832, 514)
        Me.tpGovStartStop.TabIndex = 4
        Me.tpGovStartStop.Text = "Start / Stop Device Config"
        Me.tpGovStartStop.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.trRunSteps)
        Me.Panel2.Controls.Add(Me.udRunSteps)
        Me.Panel2.Controls.Add(Me.lblRunSteps)
        Me.Panel2.Controls.Add(Me.CheckBox2)
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(154, 165)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(526, 134)
        Me.Panel2.TabIndex = 5
        '
        'trRunSteps
        '
        Me.trRunSteps.AutoSize = False
        Me.trRunSteps.Location = New System.Drawing.Point(287, 77)
        Me.trRunSteps.Maximum = 500
        Me.trRunSteps.Name = "trRunSteps"
        Me.trRunSteps.Size = New System.Drawing.Size(210, 25)
        Me.trRunSteps.TabIndex = 3
        Me.trRunSteps.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trRunSteps.Value = 13
        '
        'udRunSteps
        '
        Me.udRunSteps.BackColor = System.Drawing.Color.White
        Me.udRunSteps.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udRunSteps.ForeColor = System.Drawing.Color.Black
        Me.udRunSteps.Location = New System.Drawing.Point(185, 76)
        Me.udRunSteps.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udRunSteps.Name = "udRunSteps"
        Me.udRunSteps.Size = New System.Drawing.Size(62, 26)
        Me.udRunSteps.TabIndex = 2
        Me.udRunSteps.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblRunSteps
        '
        Me.lblRunSteps.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblRunSteps.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblRunSteps.ForeColor = System.Drawing.Color.Black
        Me.lblRunSteps.Location = New System.Drawing.Point(3, 77)
        Me.lblRunSteps.Name = "lblRunSteps"
        Me.lblRunSteps.Size = New System.Drawing.Size(161, 25)
        Me.lblRunSteps.TabIndex = 53
        Me.lblRunSteps.Text = "Running Steps"
        Me.lblRunSteps.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblRunSteps, "Number of micro-steps that the actuator keeps executing per engine rotation if en" & _
                "abled as start stop device")
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(225, 357)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 52
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(225, 403)
        Me.ComboBox1.MaxDropDownItems = 6
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(162, 30)
        Me.ComboBox1.TabIndex = 36
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(3, 352)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(175, 25)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Start Stop Action"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(524, 50)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Start Stop Device Configuration"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(3, 404)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(175, 25)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Governing Mode"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ttGov
        '
        Me.ttGov.AutomaticDelay = 100
        Me.ttGov.AutoPopDelay = 32766
        Me.ttGov.InitialDelay = 100
        Me.ttGov.ReshowDelay = 100
        Me.ttGov.ShowAlways = True
        Me.ttGov.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttGov.ToolTipTitle = "Info"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox7.Image = My.Resources.Resources.actuator2
        Me.PictureBox7.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 33
        Me.PictureBox7.TabStop = False
    End Sub

End Class
