Partial Class frmGovernor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGovernor))
        Me.udStepUpRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udStepUpRate.ForeColor = System.Drawing.Color.Black
        Me.udStepUpRate.Location = New System.Drawing.Point(201, 3)
        Me.udStepUpRate.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udStepUpRate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udStepUpRate.Name = "udStepUpRate"
        Me.udStepUpRate.Size = New System.Drawing.Size(62, 26)
        Me.udStepUpRate.TabIndex = 8
        Me.udStepUpRate.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'trStepUpRate
        '
        Me.trStepUpRate.AutoSize = False
        Me.trStepUpRate.LargeChange = 10
        Me.trStepUpRate.Location = New System.Drawing.Point(342, 4)
        Me.trStepUpRate.Maximum = 50
        Me.trStepUpRate.Minimum = 1
        Me.trStepUpRate.Name = "trStepUpRate"
        Me.trStepUpRate.Size = New System.Drawing.Size(152, 25)
        Me.trStepUpRate.TabIndex = 9
        Me.trStepUpRate.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trStepUpRate.Value = 40
        '
        'trStepDownRate
        '
        Me.trStepDownRate.AutoSize = False
        Me.trStepDownRate.LargeChange = 10
        Me.trStepDownRate.Location = New System.Drawing.Point(342, 38)
        Me.trStepDownRate.Maximum = 50
        Me.trStepDownRate.Minimum = 1
        Me.trStepDownRate.Name = "trStepDownRate"
        Me.trStepDownRate.Size = New System.Drawing.Size(152, 25)
        Me.trStepDownRate.TabIndex = 11
        Me.trStepDownRate.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trStepDownRate.Value = 40
        '
        'lblStepDownRate
        '
        Me.lblStepDownRate.BackColor = System.Drawing.Color.Transparent
        Me.lblStepDownRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblStepDownRate.ForeColor = System.Drawing.Color.Black
        Me.lblStepDownRate.Location = New System.Drawing.Point(1, 41)
        Me.lblStepDownRate.Name = "lblStepDownRate"
        Me.lblStepDownRate.Size = New System.Drawing.Size(174, 20)
        Me.lblStepDownRate.TabIndex = 31
        Me.lblStepDownRate.Text = "RPM Stepdown Rate"
        Me.lblStepDownRate.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lblStepDownRate, "The rate at which the engine speed ramps down at unloading")
        '
        'lblEcoSetSpeedUnit
        '
        Me.lblEcoSetSpeedUnit.AutoSize = True
        Me.lblEcoSetSpeedUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoSetSpeedUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoSetSpeedUnit.ForeColor = System.Drawing.Color.Black
        Me.lblEcoSetSpeedUnit.Location = New System.Drawing.Point(268, 77)
        Me.lblEcoSetSpeedUnit.Name = "lblEcoSetSpeedUnit"
        Me.lblEcoSetSpeedUnit.Size = New System.Drawing.Size(39, 22)
        Me.lblEcoSetSpeedUnit.TabIndex = 55
        Me.lblEcoSetSpeedUnit.Text = "RPM"
        '
        'udStepDownRate
        '
        Me.udStepDownRate.BackColor = System.Drawing.Color.White
        Me.udStepDownRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udStepDownRate.ForeColor = System.Drawing.Color.Black
        Me.udStepDownRate.Location = New System.Drawing.Point(201, 37)
        Me.udStepDownRate.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udStepDownRate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udStepDownRate.Name = "udStepDownRate"
        Me.udStepDownRate.Size = New System.Drawing.Size(62, 26)
        Me.udStepDownRate.TabIndex = 10
        Me.udStepDownRate.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'lblStepUpRate
        '
        Me.lblStepUpRate.BackColor = System.Drawing.Color.Transparent
        Me.lblStepUpRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblStepUpRate.ForeColor = System.Drawing.Color.Black
        Me.lblStepUpRate.Location = New System.Drawing.Point(1, 8)
        Me.lblStepUpRate.Name = "lblStepUpRate"
        Me.lblStepUpRate.Size = New System.Drawing.Size(174, 20)
        Me.lblStepUpRate.TabIndex = 30
        Me.lblStepUpRate.Text = "RPM Stepup Rate"
        Me.lblStepUpRate.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lblStepUpRate, "The rate at which the engine speed ramps up at loading")
        '
        'trEcoSetSpeed
        '
        Me.trEcoSetSpeed.AutoSize = False
        Me.trEcoSetSpeed.LargeChange = 10
        Me.trEcoSetSpeed.Location = New System.Drawing.Point(342, 74)
        Me.trEcoSetSpeed.Maximum = 4000
        Me.trEcoSetSpeed.Minimum = 500
        Me.trEcoSetSpeed.Name = "trEcoSetSpeed"
        Me.trEcoSetSpeed.Size = New System.Drawing.Size(152, 25)
        Me.trEcoSetSpeed.TabIndex = 53
        Me.trEcoSetSpeed.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoSetSpeed.Value = 1500
        '
        'lblStepUpRateUnit
        '
        Me.lblStepUpRateUnit.AutoSize = True
        Me.lblStepUpRateUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblStepUpRateUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblStepUpRateUnit.ForeColor = System.Drawing.Color.Black
        Me.lblStepUpRateUnit.Location = New System.Drawing.Point(264, 6)
        Me.lblStepUpRateUnit.Name = "lblStepUpRateUnit"
        Me.lblStepUpRateUnit.Size = New System.Drawing.Size(70, 22)
        Me.lblStepUpRateUnit.TabIndex = 32
        Me.lblStepUpRateUnit.Text = "RPM/sec"
        '
        'lblStepDownRateUnit
        '
        Me.lblStepDownRateUnit.AutoSize = True
        Me.lblStepDownRateUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblStepDownRateUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblStepDownRateUnit.ForeColor = System.Drawing.Color.Black
        Me.lblStepDownRateUnit.Location = New System.Drawing.Point(264, 38)
        Me.lblStepDownRateUnit.Name = "lblStepDownRateUnit"
        Me.lblStepDownRateUnit.Size = New System.Drawing.Size(70, 22)
        Me.lblStepDownRateUnit.TabIndex = 34
        Me.lblStepDownRateUnit.Text = "RPM/sec"
        '
        'udEcoSetSpeed
        '
        Me.udEcoSetSpeed.BackColor = System.Drawing.Color.White
        Me.udEcoSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.udEcoSetSpeed.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoSetSpeed.Location = New System.Drawing.Point(201, 73)
        Me.udEcoSetSpeed.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udEcoSetSpeed.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udEcoSetSpeed.Name = "udEcoSetSpeed"
        Me.udEcoSetSpeed.Size = New System.Drawing.Size(62, 26)
        Me.udEcoSetSpeed.TabIndex = 52
        Me.udEcoSetSpeed.Value = New Decimal(New Integer() {1500, 0, 0, 0})
        '
        'lblEcoSetSpeed
        '
        Me.lblEcoSetSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.lblEcoSetSpeed.Location = New System.Drawing.Point(3, 72)
        Me.lblEcoSetSpeed.Name = "lblEcoSetSpeed"
        Me.lblEcoSetSpeed.Size = New System.Drawing.Size(193, 25)
        Me.lblEcoSetSpeed.TabIndex = 54
        Me.lblEcoSetSpeed.Text = "Target Recovery Speed"
        Me.lblEcoSetSpeed.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lblEcoSetSpeed, "The target engine speed for the electronic governor in case of recovery")
        '
        'lbDroop
        '
        Me.lbDroop.BackColor = System.Drawing.Color.Transparent
        Me.lbDroop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDroop.ForeColor = System.Drawing.Color.Black
        Me.lbDroop.Location = New System.Drawing.Point(3, 39)
        Me.lbDroop.Name = "lbDroop"
        Me.lbDroop.Size = New System.Drawing.Size(150, 25)
        Me.lbDroop.TabIndex = 37
        Me.lbDroop.Text = "Load Droop"
        Me.lbDroop.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lbDroop, "If ""Load Based Droop"" selected, the user can set the percentage droop" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'trCrankBoost
        '
        Me.trCrankBoost.AutoSize = False
        Me.trCrankBoost.Location = New System.Drawing.Point(342, 4)
        Me.trCrankBoost.Maximum = 5000
        Me.trCrankBoost.Minimum = 50
        Me.trCrankBoost.Name = "trCrankBoost"
        Me.trCrankBoost.Size = New System.Drawing.Size(152, 25)
        Me.trCrankBoost.TabIndex = 13
        Me.trCrankBoost.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCrankBoost.Value = 50
        '
        'chEcoVarSpeed
        '
        Me.chEcoVarSpeed.AutoSize = True
        Me.chEcoVarSpeed.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chEcoVarSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chEcoVarSpeed.ForeColor = System.Drawing.Color.Black
        Me.chEcoVarSpeed.Location = New System.Drawing.Point(250, 81)
        Me.chEcoVarSpeed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chEcoVarSpeed.Name = "chEcoVarSpeed"
        Me.chEcoVarSpeed.Size = New System.Drawing.Size(15, 14)
        Me.chEcoVarSpeed.TabIndex = 7
        Me.chEcoVarSpeed.UseVisualStyleBackColor = False
        '
        'udDroop
        '
        Me.udDroop.BackColor = System.Drawing.Color.White
        Me.udDroop.Enabled = False
        Me.udDroop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDroop.ForeColor = System.Drawing.Color.Black
        Me.udDroop.Location = New System.Drawing.Point(203, 41)
        Me.udDroop.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.udDroop.Name = "udDroop"
        Me.udDroop.Size = New System.Drawing.Size(62, 26)
        Me.udDroop.TabIndex = 14
        '
        'lbCrankBoost
        '
        Me.lbCrankBoost.BackColor = System.Drawing.Color.Transparent
        Me.lbCrankBoost.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbCrankBoost.ForeColor = System.Drawing.Color.Black
        Me.lbCrankBoost.Location = New System.Drawing.Point(3, 3)
        Me.lbCrankBoost.Name = "lbCrankBoost"
        Me.lbCrankBoost.Size = New System.Drawing.Size(150, 25)
        Me.lbCrankBoost.TabIndex = 38
        Me.lbCrankBoost.Text = "Cranking Steps"
        Me.lbCrankBoost.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lbCrankBoost, "Number of micro-steps by which the stepper actuator is boosted initially to aid t" & _
        "he engine start process. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "One micro-step corresponds to about " & _
        "0.11deg" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(270, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 22)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "%"
        '
        'udCrankBoost
        '
        Me.udCrankBoost.BackColor = System.Drawing.Color.White
        Me.udCrankBoost.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCrankBoost.ForeColor = System.Drawing.Color.Black
        Me.udCrankBoost.Location = New System.Drawing.Point(203, 4)
        Me.udCrankBoost.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.udCrankBoost.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udCrankBoost.Name = "udCrankBoost"
        Me.udCrankBoost.Size = New System.Drawing.Size(62, 26)
        Me.udCrankBoost.TabIndex = 12
        Me.udCrankBoost.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblEcoVarSpeed
        '
        Me.lblEcoVarSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoVarSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoVarSpeed.ForeColor = System.Drawing.Color.Black
        Me.lblEcoVarSpeed.Location = New System.Drawing.Point(3, 69)
        Me.lblEcoVarSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEcoVarSpeed.Name = "lblEcoVarSpeed"
        Me.lblEcoVarSpeed.Size = New System.Drawing.Size(213, 25)
        Me.lblEcoVarSpeed.TabIndex = 42
        Me.lblEcoVarSpeed.Text = "Fixed Speed Switch"
        Me.lblEcoVarSpeed.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lblEcoVarSpeed, "If enabled, the user can change the operating mode from ""Variable"" to ""Fixed"" on" & _
        "-the-fly")
        '
        'tpGovGenPID
        '
        Me.tpGovGenPID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGovGenPID.Controls.Add(Me.pGenGains)
        Me.tpGovGenPID.Location = New System.Drawing.Point(4, 27)
        Me.tpGovGenPID.Name = "tpGovGenPID"
        Me.tpGovGenPID.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGovGenPID.Size = New System.Drawing.Size(832, 514)
        Me.tpGovGenPID.TabIndex = 1
        Me.tpGovGenPID.Text = "Generator EGov Config"
        Me.tpGovGenPID.UseVisualStyleBackColor = True
        '
        'pGenGains
        '
        Me.pGenGains.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pGenGains.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pGenGains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pGenGains.Controls.Add(Me.PictureBox2)
        Me.pGenGains.Controls.Add(Me.pGenEgovEcono)
        Me.pGenGains.Controls.Add(Me.lbGenGains)
        Me.pGenGains.Controls.Add(Me.Label28)
        Me.pGenGains.Controls.Add(Me.udDroop1)
        Me.pGenGains.Controls.Add(Me.Label29)
        Me.pGenGains.Controls.Add(Me.cbSetSpeedSel1)
        Me.pGenGains.Controls.Add(Me.Label27)
        Me.pGenGains.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pGenGains.ForeColor = System.Drawing.Color.Black
        Me.pGenGains.Location = New System.Drawing.Point(135, 62)
        Me.pGenGains.Name = "pGenGains"
        Me.pGenGains.Size = New System.Drawing.Size(561, 381)
        Me.pGenGains.TabIndex = 1
        '
        'pGenEgovEcono
        '
        Me.pGenEgovEcono.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pGenEgovEcono.Controls.Add(Me.pGenPIDEco)
        Me.pGenEgovEcono.Controls.Add(Me.lblSpdBiasNote1)
        Me.pGenEgovEcono.Controls.Add(Me.udGenSetSpeed)
        Me.pGenEgovEcono.Controls.Add(Me.Label1)
        Me.pGenEgovEcono.Controls.Add(Me.trGenSetSpeed)
        Me.pGenEgovEcono.Controls.Add(Me.lbGenSetSpeed)
        Me.pGenEgovEcono.Controls.Add(Me.lblDroopNote)
        Me.pGenEgovEcono.Location = New System.Drawing.Point(1, 120)
        Me.pGenEgovEcono.Name = "pGenEgovEcono"
        Me.pGenEgovEcono.Size = New System.Drawing.Size(559, 260)
        Me.pGenEgovEcono.TabIndex = 2
        '
        'pGenPIDEco
        '
        Me.pGenPIDEco.Controls.Add(Me.trGenUnloadFact)
        Me.pGenPIDEco.Controls.Add(Me.lbGenPIDKp)
        Me.pGenPIDEco.Controls.Add(Me.udGenUnloadFact)
        Me.pGenPIDEco.Controls.Add(Me.udGenPIDKp)
        Me.pGenPIDEco.Controls.Add(Me.lbGenUnloadFact)
        Me.pGenPIDEco.Controls.Add(Me.trGenPIDKp)
        Me.pGenPIDEco.Controls.Add(Me.trGenLoadFact)
        Me.pGenPIDEco.Controls.Add(Me.Label30)
        Me.pGenPIDEco.Controls.Add(Me.lbGenPIDKd)
        Me.pGenPIDEco.Controls.Add(Me.udGenLoadFact)
        Me.pGenPIDEco.Controls.Add(Me.udGenPIDKd)
        Me.pGenPIDEco.Controls.Add(Me.lbGenLoadFact)
        Me.pGenPIDEco.Controls.Add(Me.trGenPIDKd)
        Me.pGenPIDEco.Controls.Add(Me.trGenGSTrigger)
        Me.pGenPIDEco.Controls.Add(Me.lbGenPIDKi)
        Me.pGenPIDEco.Controls.Add(Me.udGenGSTrigger)
        Me.pGenPIDEco.Controls.Add(Me.udGenPIDKi)
        Me.pGenPIDEco.Controls.Add(Me.lbGenGSTrigger)
        Me.pGenPIDEco.Controls.Add(Me.trGenPIDKi)
        Me.pGenPIDEco.Controls.Add(Me.trGenDither)
        Me.pGenPIDEco.Controls.Add(Me.lbGenDither)
        Me.pGenPIDEco.Controls.Add(Me.udGenDither)
        Me.pGenPIDEco.Location = New System.Drawing.Point(0, 35)
        Me.pGenPIDEco.Name = "pGenPIDEco"
        Me.pGenPIDEco.Size = New System.Drawing.Size(556, 225)
        Me.pGenPIDEco.TabIndex = 49
        '
        'trGenUnloadFact
        '
        Me.trGenUnloadFact.AutoSize = False
        Me.trGenUnloadFact.Location = New System.Drawing.Point(329, 191)
        Me.trGenUnloadFact.Maximum = 1000
        Me.trGenUnloadFact.Name = "trGenUnloadFact"
        Me.trGenUnloadFact.Size = New System.Drawing.Size(210, 25)
        Me.trGenUnloadFact.TabIndex = 17
        Me.trGenUnloadFact.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbGenPIDKp
        '
        Me.lbGenPIDKp.BackColor = System.Drawing.Color.Transparent
        Me.lbGenPIDKp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenPIDKp.ForeColor = System.Drawing.Color.Black
        Me.lbGenPIDKp.Location = New System.Drawing.Point(3, 0)
        Me.lbGenPIDKp.Name = "lbGenPIDKp"
        Me.lbGenPIDKp.Size = New System.Drawing.Size(175, 25)
        Me.lbGenPIDKp.TabIndex = 49
        Me.lbGenPIDKp.Text = "Proportional Gain (Kp)"
        Me.lbGenPIDKp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbGenPIDKp, "Proportional gain for the engine speed governor")
        '
        'udGenUnloadFact
        '
        Me.udGenUnloadFact.BackColor = System.Drawing.Color.White
        Me.udGenUnloadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenUnloadFact.ForeColor = System.Drawing.Color.Black
        Me.udGenUnloadFact.Location = New System.Drawing.Point(204, 194)
        Me.udGenUnloadFact.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udGenUnloadFact.Name = "udGenUnloadFact"
        Me.udGenUnloadFact.Size = New System.Drawing.Size(70, 26)
        Me.udGenUnloadFact.TabIndex = 16
        '
        'udGenPIDKp
        '
        Me.udGenPIDKp.BackColor = System.Drawing.Color.White
        Me.udGenPIDKp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenPIDKp.ForeColor = System.Drawing.Color.Black
        Me.udGenPIDKp.Location = New System.Drawing.Point(204, 4)
        Me.udGenPIDKp.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udGenPIDKp.Name = "udGenPIDKp"
        Me.udGenPIDKp.Size = New System.Drawing.Size(70, 26)
        Me.udGenPIDKp.TabIndex = 4
        '
        'lbGenUnloadFact
        '
        Me.lbGenUnloadFact.BackColor = System.Drawing.Color.Transparent
        Me.lbGenUnloadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenUnloadFact.ForeColor = System.Drawing.Color.Black
        Me.lbGenUnloadFact.Location = New System.Drawing.Point(3, 191)
        Me.lbGenUnloadFact.Name = "lbGenUnloadFact"
        Me.lbGenUnloadFact.Size = New System.Drawing.Size(175, 25)
        Me.lbGenUnloadFact.TabIndex = 61
        Me.lbGenUnloadFact.Text = "Unloading Factor"
        Me.lbGenUnloadFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbGenUnloadFact, "Multiplier factor for the PID gains to derive more aggressive gains for use at th" & _
        "e time of sudden un-loading")
        '
        'trGenPIDKp
        '
        Me.trGenPIDKp.AutoSize = False
        Me.trGenPIDKp.Location = New System.Drawing.Point(329, 0)
        Me.trGenPIDKp.Maximum = 1000
        Me.trGenPIDKp.Name = "trGenPIDKp"
        Me.trGenPIDKp.Size = New System.Drawing.Size(210, 25)
        Me.trGenPIDKp.TabIndex = 5
        Me.trGenPIDKp.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trGenLoadFact
        '
        Me.trGenLoadFact.AutoSize = False
        Me.trGenLoadFact.Location = New System.Drawing.Point(329, 159)
        Me.trGenLoadFact.Maximum = 1000
        Me.trGenLoadFact.Name = "trGenLoadFact"
        Me.trGenLoadFact.Size = New System.Drawing.Size(210, 25)
        Me.trGenLoadFact.TabIndex = 15
        Me.trGenLoadFact.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(286, 134)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(20, 22)
        Me.Label30.TabIndex = 64
        Me.Label30.Text = "%"
        '
        'lbGenPIDKd
        '
        Me.lbGenPIDKd.BackColor = System.Drawing.Color.Transparent
        Me.lbGenPIDKd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenPIDKd.ForeColor = System.Drawing.Color.Black
        Me.lbGenPIDKd.Location = New System.Drawing.Point(3, 63)
        Me.lbGenPIDKd.Name = "lbGenPIDKd"
        Me.lbGenPIDKd.Size = New System.Drawing.Size(175, 25)
        Me.lbGenPIDKd.TabIndex = 51
        Me.lbGenPIDKd.Text = "Derivative Gain (Kd)"
        Me.lbGenPIDKd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbGenPIDKd, "Derivative gain for the engine speed governor")
        '
        'udGenLoadFact
        '
        Me.udGenLoadFact.BackColor = System.Drawing.Color.White
        Me.udGenLoadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenLoadFact.ForeColor = System.Drawing.Color.Black
        Me.udGenLoadFact.Location = New System.Drawing.Point(204, 162)
        Me.udGenLoadFact.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udGenLoadFact.Name = "udGenLoadFact"
        Me.udGenLoadFact.Size = New System.Drawing.Size(70, 26)
        Me.udGenLoadFact.TabIndex = 14
        '
        'udGenPIDKd
        '
        Me.udGenPIDKd.BackColor = System.Drawing.Color.White
        Me.udGenPIDKd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenPIDKd.ForeColor = System.Drawing.Color.Black
        Me.udGenPIDKd.Location = New System.Drawing.Point(204, 67)
        Me.udGenPIDKd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udGenPIDKd.Name = "udGenPIDKd"
        Me.udGenPIDKd.Size = New System.Drawing.Size(70, 26)
        Me.udGenPIDKd.TabIndex = 8
        '
        'lbGenLoadFact
        '
        Me.lbGenLoadFact.BackColor = System.Drawing.Color.Transparent
        Me.lbGenLoadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenLoadFact.ForeColor = System.Drawing.Color.Black
        Me.lbGenLoadFact.Location = New System.Drawing.Point(3, 159)
        Me.lbGenLoadFact.Name = "lbGenLoadFact"
        Me.lbGenLoadFact.Size = New System.Drawing.Size(175, 25)
        Me.lbGenLoadFact.TabIndex = 59
        Me.lbGenLoadFact.Text = "Loading Factor"
        Me.lbGenLoadFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbGenLoadFact, "Multiplier factor for the PID gains to derive more aggressive gains for use at th" & _
        "e time of severe block loading")
        '
        'trGenPIDKd
        '
        Me.trGenPIDKd.AutoSize = False
        Me.trGenPIDKd.Location = New System.Drawing.Point(329, 63)
        Me.trGenPIDKd.Maximum = 1000
        Me.trGenPIDKd.Name = "trGenPIDKd"
        Me.trGenPIDKd.Size = New System.Drawing.Size(210, 25)
        Me.trGenPIDKd.TabIndex = 9
        Me.trGenPIDKd.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trGenGSTrigger
        '
        Me.trGenGSTrigger.AutoSize = False
        Me.trGenGSTrigger.Location = New System.Drawing.Point(329, 127)
        Me.trGenGSTrigger.Maximum = 1000
        Me.trGenGSTrigger.Name = "trGenGSTrigger"
        Me.trGenGSTrigger.Size = New System.Drawing.Size(210, 25)
        Me.trGenGSTrigger.TabIndex = 13
        Me.trGenGSTrigger.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbGenPIDKi
        '
        Me.lbGenPIDKi.BackColor = System.Drawing.Color.Transparent
        Me.lbGenPIDKi.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenPIDKi.ForeColor = System.Drawing.Color.Black
        Me.lbGenPIDKi.Location = New System.Drawing.Point(3, 33)
        Me.lbGenPIDKi.Name = "lbGenPIDKi"
        Me.lbGenPIDKi.Size = New System.Drawing.Size(175, 25)
        Me.lbGenPIDKi.TabIndex = 53
        Me.lbGenPIDKi.Text = "Integral Gain (Ki)"
        Me.lbGenPIDKi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbGenPIDKi, "Integral gain for the engine speed governor")
        '
        'udGenGSTrigger
        '
        Me.udGenGSTrigger.BackColor = System.Drawing.Color.White
        Me.udGenGSTrigger.DecimalPlaces = 1
        Me.udGenGSTrigger.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenGSTrigger.ForeColor = System.Drawing.Color.Black
        Me.udGenGSTrigger.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udGenGSTrigger.Location = New System.Drawing.Point(204, 130)
        Me.udGenGSTrigger.Name = "udGenGSTrigger"
        Me.udGenGSTrigger.Size = New System.Drawing.Size(70, 26)
        Me.udGenGSTrigger.TabIndex = 12
        '
        'udGenPIDKi
        '
        Me.udGenPIDKi.BackColor = System.Drawing.Color.White
        Me.udGenPIDKi.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenPIDKi.ForeColor = System.Drawing.Color.Black
        Me.udGenPIDKi.Location = New System.Drawing.Point(204, 36)
        Me.udGenPIDKi.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.udGenPIDKi.Name = "udGenPIDKi"
        Me.udGenPIDKi.Size = New System.Drawing.Size(70, 26)
        Me.udGenPIDKi.TabIndex = 6
        '
        'lbGenGSTrigger
        '
        Me.lbGenGSTrigger.BackColor = System.Drawing.Color.Transparent
        Me.lbGenGSTrigger.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenGSTrigger.ForeColor = System.Drawing.Color.Black
        Me.lbGenGSTrigger.Location = New System.Drawing.Point(3, 127)
        Me.lbGenGSTrigger.Name = "lbGenGSTrigger"
        Me.lbGenGSTrigger.Size = New System.Drawing.Size(175, 25)
        Me.lbGenGSTrigger.TabIndex = 57
        Me.lbGenGSTrigger.Text = "Gain Schedule Trigger"
        Me.lbGenGSTrigger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbGenGSTrigger, "Threshold for transient engine speed deviation beyond which the regular PID gains" & _
        " are aborted " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in favor of more aggressive gains set through the load" & _
        "ing and unloading")
        '
        'trGenPIDKi
        '
        Me.trGenPIDKi.AutoSize = False
        Me.trGenPIDKi.Location = New System.Drawing.Point(329, 33)
        Me.trGenPIDKi.Maximum = 2000
        Me.trGenPIDKi.Name = "trGenPIDKi"
        Me.trGenPIDKi.Size = New System.Drawing.Size(210, 25)
        Me.trGenPIDKi.TabIndex = 7
        Me.trGenPIDKi.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trGenDither
        '
        Me.trGenDither.AutoSize = False
        Me.trGenDither.Location = New System.Drawing.Point(329, 95)
        Me.trGenDither.Maximum = 1000
        Me.trGenDither.Name = "trGenDither"
        Me.trGenDither.Size = New System.Drawing.Size(210, 25)
        Me.trGenDither.TabIndex = 11
        Me.trGenDither.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbGenDither
        '
        Me.lbGenDither.BackColor = System.Drawing.Color.Transparent
        Me.lbGenDither.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenDither.ForeColor = System.Drawing.Color.Black
        Me.lbGenDither.Location = New System.Drawing.Point(3, 95)
        Me.lbGenDither.Name = "lbGenDither"
        Me.lbGenDither.Size = New System.Drawing.Size(175, 25)
        Me.lbGenDither.TabIndex = 55
        Me.lbGenDither.Text = "Friction Setoff (Dither)"
        Me.lbGenDither.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbGenDither, "Configuration for inducing a small vibration in the actuator motion. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A setting o" &
        "f 1 induces a vibration amplitude of about ±0.11 deg. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Higher values induce proportionally la" &
        "rge vibration amplitudes")
        '
        'udGenDither
        '
        Me.udGenDither.BackColor = System.Drawing.Color.White
        Me.udGenDither.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenDither.ForeColor = System.Drawing.Color.Black
        Me.udGenDither.Location = New System.Drawing.Point(204, 98)
        Me.udGenDither.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udGenDither.Name = "udGenDither"
        Me.udGenDither.Size = New System.Drawing.Size(70, 26)
        Me.udGenDither.TabIndex = 10
        '
        'lblSpdBiasNote1
        '
        Me.lblSpdBiasNote1.Location = New System.Drawing.Point(103, 5)
        Me.lblSpdBiasNote1.Name = "lblSpdBiasNote1"
        Me.lblSpdBiasNote1.Size = New System.Drawing.Size(60, 22)
        Me.lblSpdBiasNote1.TabIndex = 63
        Me.lblSpdBiasNote1.Text = "@2.5V"
        Me.ttGov.SetToolTip(Me.lblSpdBiasNote1, "±2.5V range around input voltage shall deliver ±100 RPM range around the target " & _
        "speed.")
        Me.lblSpdBiasNote1.Visible = False
        '
        'udGenSetSpeed
        '
        Me.udGenSetSpeed.BackColor = System.Drawing.Color.White
        Me.udGenSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.udGenSetSpeed.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udGenSetSpeed.Location = New System.Drawing.Point(205, 3)
        Me.udGenSetSpeed.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udGenSetSpeed.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udGenSetSpeed.Name = "udGenSetSpeed"
        Me.udGenSetSpeed.Size = New System.Drawing.Size(70, 26)
        Me.udGenSetSpeed.TabIndex = 2
        Me.udGenSetSpeed.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(282, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 22)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "RPM"
        '
        'trGenSetSpeed
        '
        Me.trGenSetSpeed.AutoSize = False
        Me.trGenSetSpeed.LargeChange = 10
        Me.trGenSetSpeed.Location = New System.Drawing.Point(329, 5)
        Me.trGenSetSpeed.Maximum = 4000
        Me.trGenSetSpeed.Minimum = 500
        Me.trGenSetSpeed.Name = "trGenSetSpeed"
        Me.trGenSetSpeed.Size = New System.Drawing.Size(210, 25)
        Me.trGenSetSpeed.TabIndex = 3
        Me.trGenSetSpeed.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trGenSetSpeed.Value = 500
        '
        'lbGenSetSpeed
        '
        Me.lbGenSetSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lbGenSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.lbGenSetSpeed.Location = New System.Drawing.Point(1, 3)
        Me.lbGenSetSpeed.Name = "lbGenSetSpeed"
        Me.lbGenSetSpeed.Size = New System.Drawing.Size(108, 25)
        Me.lbGenSetSpeed.TabIndex = 28
        Me.lbGenSetSpeed.Text = "Target Speed"
        Me.lbGenSetSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbGenSetSpeed, "Target output speed of the engine")
        '
        'lblDroopNote
        '
        Me.lblDroopNote.Location = New System.Drawing.Point(103, 6)
        Me.lblDroopNote.Name = "lblDroopNote"
        Me.lblDroopNote.Size = New System.Drawing.Size(96, 22)
        Me.lblDroopNote.TabIndex = 65
        Me.lblDroopNote.Text = "@ 100% load"
        Me.ttGov.SetToolTip(Me.lblDroopNote, resources.GetString("lblDroopNote.ToolTip"))
        Me.lblDroopNote.Visible = False
        '
        'lbGenGains
        '
        Me.lbGenGains.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbGenGains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbGenGains.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbGenGains.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbGenGains.ForeColor = System.Drawing.Color.Black
        Me.lbGenGains.Location = New System.Drawing.Point(0, 0)
        Me.lbGenGains.Name = "lbGenGains"
        Me.lbGenGains.Size = New System.Drawing.Size(559, 50)
        Me.lbGenGains.TabIndex = 0
        Me.lbGenGains.Text = "Generator EGov Configuration"
        Me.lbGenGains.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttGov.SetToolTip(Me.lbGenGains, "Parameters from this panel are utilized when the alternator is configured " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(in the controller " & _
        "setting) to be fitted on the engine.")
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(3, 60)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(163, 25)
        Me.Label28.TabIndex = 65
        Me.Label28.Text = "Set Speed Selection"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.Label28, "An option that allows to select the mode for the governor operation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'udDroop1
        '
        Me.udDroop1.BackColor = System.Drawing.Color.White
        Me.udDroop1.Enabled = False
        Me.udDroop1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDroop1.ForeColor = System.Drawing.Color.Black
        Me.udDroop1.Location = New System.Drawing.Point(206, 93)
        Me.udDroop1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.udDroop1.Name = "udDroop1"
        Me.udDroop1.Size = New System.Drawing.Size(70, 26)
        Me.udDroop1.TabIndex = 62
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(3, 92)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(163, 25)
        Me.Label29.TabIndex = 63
        Me.Label29.Text = "Droop"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.Label29, "If ""Load Based Droop"" selected, the user can set the percentage droop")
        '
        'cbSetSpeedSel1
        '
        Me.cbSetSpeedSel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbSetSpeedSel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSetSpeedSel1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbSetSpeedSel1.ForeColor = System.Drawing.Color.Black
        Me.cbSetSpeedSel1.FormattingEnabled = True
        Me.cbSetSpeedSel1.Items.AddRange(New Object() {"Fixed Speed (0 % Droop)", "Speed Bias Input (0-5 V)", "Load Based Droop"})
        Me.cbSetSpeedSel1.Location = New System.Drawing.Point(207, 58)
        Me.cbSetSpeedSel1.MaxDropDownItems = 6
        Me.cbSetSpeedSel1.Name = "cbSetSpeedSel1"
        Me.cbSetSpeedSel1.Size = New System.Drawing.Size(214, 30)
        Me.cbSetSpeedSel1.TabIndex = 61
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(286, 95)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(20, 22)
        Me.Label27.TabIndex = 64
        Me.Label27.Text = "%"
        '
        'tpGovEngPID
        '
        Me.tpGovEngPID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGovEngPID.Controls.Add(Me.pEngGains)
        Me.tpGovEngPID.Controls.Add(Me.pEGR)
        Me.tpGovEngPID.Location = New System.Drawing.Point(4, 27)
        Me.tpGovEngPID.Name = "tpGovEngPID"
        Me.tpGovEngPID.Size = New System.Drawing.Size(832, 514)
        Me.tpGovEngPID.TabIndex = 2
        Me.tpGovEngPID.Text = "Engine EGov Config"
        Me.tpGovEngPID.UseVisualStyleBackColor = True
        '
        'pEngGains
        '
        Me.pEngGains.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEngGains.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEngGains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEngGains.Controls.Add(Me.Label31)
        Me.pEngGains.Controls.Add(Me.udEngSetSpeed)
        Me.pEngGains.Controls.Add(Me.udEngUnloadFact)
        Me.pEngGains.Controls.Add(Me.udEngPIDKp)
        Me.pEngGains.Controls.Add(Me.udEngLoadFact)
        Me.pEngGains.Controls.Add(Me.udEngPIDKd)
        Me.pEngGains.Controls.Add(Me.udEngGSTrigger)
        Me.pEngGains.Controls.Add(Me.udEngPIDKi)
        Me.pEngGains.Controls.Add(Me.udEngDither)
        Me.pEngGains.Controls.Add(Me.PictureBox1)
        Me.pEngGains.Controls.Add(Me.trEngSetSpeed)
        Me.pEngGains.Controls.Add(Me.lbEngGains)
        Me.pEngGains.Controls.Add(Me.lbEngSetSpeed)
        Me.pEngGains.Controls.Add(Me.trEngUnloadFact)
        Me.pEngGains.Controls.Add(Me.lbEngPIDKp)
        Me.pEngGains.Controls.Add(Me.lbEngUnloadFact)
        Me.pEngGains.Controls.Add(Me.trEngPIDKp)
        Me.pEngGains.Controls.Add(Me.trEngLoadFact)
        Me.pEngGains.Controls.Add(Me.lbEngPIDKd)
        Me.pEngGains.Controls.Add(Me.lbEngLoadFact)
        Me.pEngGains.Controls.Add(Me.trEngPIDKd)
        Me.pEngGains.Controls.Add(Me.trEngGSTrigger)
        Me.pEngGains.Controls.Add(Me.lbEngPIDKi)
        Me.pEngGains.Controls.Add(Me.lbEngGSTrigger)
        Me.pEngGains.Controls.Add(Me.trEngPIDKi)
        Me.pEngGains.Controls.Add(Me.trEngDither)
        Me.pEngGains.Controls.Add(Me.lbEngDither)
        Me.pEngGains.Controls.Add(Me.Label2)
        Me.pEngGains.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pEngGains.ForeColor = System.Drawing.Color.Black
        Me.pEngGains.Location = New System.Drawing.Point(161, 94)
        Me.pEngGains.Name = "pEngGains"
        Me.pEngGains.Size = New System.Drawing.Size(508, 321)
        Me.pEngGains.TabIndex = 31
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(261, 225)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 22)
        Me.Label31.TabIndex = 65
        Me.Label31.Text = "%"
        '
        'udEngSetSpeed
        '
        Me.udEngSetSpeed.BackColor = System.Drawing.Color.White
        Me.udEngSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.udEngSetSpeed.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEngSetSpeed.Location = New System.Drawing.Point(174, 61)
        Me.udEngSetSpeed.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udEngSetSpeed.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udEngSetSpeed.Name = "udEngSetSpeed"
        Me.udEngSetSpeed.Size = New System.Drawing.Size(70, 26)
        Me.udEngSetSpeed.TabIndex = 2
        Me.udEngSetSpeed.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'udEngUnloadFact
        '
        Me.udEngUnloadFact.BackColor = System.Drawing.Color.White
        Me.udEngUnloadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngUnloadFact.ForeColor = System.Drawing.Color.Black
        Me.udEngUnloadFact.Location = New System.Drawing.Point(174, 285)
        Me.udEngUnloadFact.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udEngUnloadFact.Name = "udEngUnloadFact"
        Me.udEngUnloadFact.Size = New System.Drawing.Size(70, 26)
        Me.udEngUnloadFact.TabIndex = 16
        '
        'udEngPIDKp
        '
        Me.udEngPIDKp.BackColor = System.Drawing.Color.White
        Me.udEngPIDKp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngPIDKp.ForeColor = System.Drawing.Color.Black
        Me.udEngPIDKp.Location = New System.Drawing.Point(174, 93)
        Me.udEngPIDKp.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udEngPIDKp.Name = "udEngPIDKp"
        Me.udEngPIDKp.Size = New System.Drawing.Size(70, 26)
        Me.udEngPIDKp.TabIndex = 4
        '
        'udEngLoadFact
        '
        Me.udEngLoadFact.BackColor = System.Drawing.Color.White
        Me.udEngLoadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngLoadFact.ForeColor = System.Drawing.Color.Black
        Me.udEngLoadFact.Location = New System.Drawing.Point(174, 253)
        Me.udEngLoadFact.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udEngLoadFact.Name = "udEngLoadFact"
        Me.udEngLoadFact.Size = New System.Drawing.Size(70, 26)
        Me.udEngLoadFact.TabIndex = 14
        '
        'udEngPIDKd
        '
        Me.udEngPIDKd.BackColor = System.Drawing.Color.White
        Me.udEngPIDKd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngPIDKd.ForeColor = System.Drawing.Color.Black
        Me.udEngPIDKd.Location = New System.Drawing.Point(174, 157)
        Me.udEngPIDKd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udEngPIDKd.Name = "udEngPIDKd"
        Me.udEngPIDKd.Size = New System.Drawing.Size(70, 26)
        Me.udEngPIDKd.TabIndex = 8
        '
        'udEngGSTrigger
        '
        Me.udEngGSTrigger.BackColor = System.Drawing.Color.White
        Me.udEngGSTrigger.DecimalPlaces = 1
        Me.udEngGSTrigger.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngGSTrigger.ForeColor = System.Drawing.Color.Black
        Me.udEngGSTrigger.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udEngGSTrigger.Location = New System.Drawing.Point(174, 221)
        Me.udEngGSTrigger.Name = "udEngGSTrigger"
        Me.udEngGSTrigger.Size = New System.Drawing.Size(70, 26)
        Me.udEngGSTrigger.TabIndex = 12
        '
        'udEngPIDKi
        '
        Me.udEngPIDKi.BackColor = System.Drawing.Color.White
        Me.udEngPIDKi.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngPIDKi.ForeColor = System.Drawing.Color.Black
        Me.udEngPIDKi.Location = New System.Drawing.Point(174, 124)
        Me.udEngPIDKi.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.udEngPIDKi.Name = "udEngPIDKi"
        Me.udEngPIDKi.Size = New System.Drawing.Size(70, 26)
        Me.udEngPIDKi.TabIndex = 6
        '
        'udEngDither
        '
        Me.udEngDither.BackColor = System.Drawing.Color.White
        Me.udEngDither.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngDither.ForeColor = System.Drawing.Color.Black
        Me.udEngDither.Location = New System.Drawing.Point(174, 189)
        Me.udEngDither.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udEngDither.Name = "udEngDither"
        Me.udEngDither.Size = New System.Drawing.Size(70, 26)
        Me.udEngDither.TabIndex = 10
        '
        'trEngSetSpeed
        '
        Me.trEngSetSpeed.AutoSize = False
        Me.trEngSetSpeed.LargeChange = 10
        Me.trEngSetSpeed.Location = New System.Drawing.Point(293, 60)
        Me.trEngSetSpeed.Maximum = 4000
        Me.trEngSetSpeed.Minimum = 500
        Me.trEngSetSpeed.Name = "trEngSetSpeed"
        Me.trEngSetSpeed.Size = New System.Drawing.Size(210, 25)
        Me.trEngSetSpeed.TabIndex = 3
        Me.trEngSetSpeed.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEngSetSpeed.Value = 500
        '
        'lbEngGains
        '
        Me.lbEngGains.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEngGains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEngGains.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbEngGains.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbEngGains.ForeColor = System.Drawing.Color.Black
        Me.lbEngGains.Location = New System.Drawing.Point(0, 0)
        Me.lbEngGains.Name = "lbEngGains"
        Me.lbEngGains.Size = New System.Drawing.Size(506, 50)
        Me.lbEngGains.TabIndex = 0
        Me.lbEngGains.Text = "Engine  EGov Configuration"
        Me.lbEngGains.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttGov.SetToolTip(Me.lbEngGains, "Parameters from this panel are utilized when the alternator is configured " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(in the controller " & _
        "setting) to be not fitted on the engine.")
        '
        'lbEngSetSpeed
        '
        Me.lbEngSetSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lbEngSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.lbEngSetSpeed.Location = New System.Drawing.Point(3, 60)
        Me.lbEngSetSpeed.Name = "lbEngSetSpeed"
        Me.lbEngSetSpeed.Size = New System.Drawing.Size(175, 25)
        Me.lbEngSetSpeed.TabIndex = 28
        Me.lbEngSetSpeed.Text = "Target Speed"
        Me.lbEngSetSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbEngSetSpeed, "Target output speed of the engine")
        '
        'trEngUnloadFact
        '
        Me.trEngUnloadFact.AutoSize = False
        Me.trEngUnloadFact.Location = New System.Drawing.Point(293, 284)
        Me.trEngUnloadFact.Maximum = 1000
        Me.trEngUnloadFact.Name = "trEngUnloadFact"
        Me.trEngUnloadFact.Size = New System.Drawing.Size(210, 25)
        Me.trEngUnloadFact.TabIndex = 17
        Me.trEngUnloadFact.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbEngPIDKp
        '
        Me.lbEngPIDKp.BackColor = System.Drawing.Color.Transparent
        Me.lbEngPIDKp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngPIDKp.ForeColor = System.Drawing.Color.Black
        Me.lbEngPIDKp.Location = New System.Drawing.Point(3, 92)
        Me.lbEngPIDKp.Name = "lbEngPIDKp"
        Me.lbEngPIDKp.Size = New System.Drawing.Size(175, 25)
        Me.lbEngPIDKp.TabIndex = 0
        Me.lbEngPIDKp.Text = "Proportional Gain (Kp)"
        Me.lbEngPIDKp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbEngPIDKp, "Proportional gain for the engine speed governor")
        '
        'lbEngUnloadFact
        '
        Me.lbEngUnloadFact.BackColor = System.Drawing.Color.Transparent
        Me.lbEngUnloadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngUnloadFact.ForeColor = System.Drawing.Color.Black
        Me.lbEngUnloadFact.Location = New System.Drawing.Point(3, 284)
        Me.lbEngUnloadFact.Name = "lbEngUnloadFact"
        Me.lbEngUnloadFact.Size = New System.Drawing.Size(175, 25)
        Me.lbEngUnloadFact.TabIndex = 18
        Me.lbEngUnloadFact.Text = "Unloading Factor"
        Me.lbEngUnloadFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbEngUnloadFact, "Multiplier factor for the PID gains to derive more aggressive gains for use at th" & _
        "e time of sudden un-loading")
        '
        'trEngPIDKp
        '
        Me.trEngPIDKp.AutoSize = False
        Me.trEngPIDKp.Location = New System.Drawing.Point(293, 92)
        Me.trEngPIDKp.Maximum = 1000
        Me.trEngPIDKp.Name = "trEngPIDKp"
        Me.trEngPIDKp.Size = New System.Drawing.Size(210, 25)
        Me.trEngPIDKp.TabIndex = 5
        Me.trEngPIDKp.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trEngLoadFact
        '
        Me.trEngLoadFact.AutoSize = False
        Me.trEngLoadFact.Location = New System.Drawing.Point(293, 252)
        Me.trEngLoadFact.Maximum = 1000
        Me.trEngLoadFact.Name = "trEngLoadFact"
        Me.trEngLoadFact.Size = New System.Drawing.Size(210, 25)
        Me.trEngLoadFact.TabIndex = 15
        Me.trEngLoadFact.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbEngPIDKd
        '
        Me.lbEngPIDKd.BackColor = System.Drawing.Color.Transparent
        Me.lbEngPIDKd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngPIDKd.ForeColor = System.Drawing.Color.Black
        Me.lbEngPIDKd.Location = New System.Drawing.Point(3, 156)
        Me.lbEngPIDKd.Name = "lbEngPIDKd"
        Me.lbEngPIDKd.Size = New System.Drawing.Size(175, 25)
        Me.lbEngPIDKd.TabIndex = 3
        Me.lbEngPIDKd.Text = "Derivative Gain (Kd)"
        Me.lbEngPIDKd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbEngPIDKd, "Derivative gain for the engine speed governor")
        '
        'lbEngLoadFact
        '
        Me.lbEngLoadFact.BackColor = System.Drawing.Color.Transparent
        Me.lbEngLoadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngLoadFact.ForeColor = System.Drawing.Color.Black
        Me.lbEngLoadFact.Location = New System.Drawing.Point(3, 252)
        Me.lbEngLoadFact.Name = "lbEngLoadFact"
        Me.lbEngLoadFact.Size = New System.Drawing.Size(175, 25)
        Me.lbEngLoadFact.TabIndex = 15
        Me.lbEngLoadFact.Text = "Loading Factor"
        Me.lbEngLoadFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbEngLoadFact, "Multiplier factor for the PID gains to derive more aggressive gains for use at th" & _
        "e time of severe block loading")
        '
        'trEngPIDKd
        '
        Me.trEngPIDKd.AutoSize = False
        Me.trEngPIDKd.Location = New System.Drawing.Point(293, 156)
        Me.trEngPIDKd.Maximum = 1000
        Me.trEngPIDKd.Name = "trEngPIDKd"
        Me.trEngPIDKd.Size = New System.Drawing.Size(210, 25)
        Me.trEngPIDKd.TabIndex = 9
        Me.trEngPIDKd.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trEngGSTrigger
        '
        Me.trEngGSTrigger.AutoSize = False
        Me.trEngGSTrigger.Location = New System.Drawing.Point(293, 220)
        Me.trEngGSTrigger.Maximum = 1000
        Me.trEngGSTrigger.Name = "trEngGSTrigger"
        Me.trEngGSTrigger.Size = New System.Drawing.Size(210, 25)
        Me.trEngGSTrigger.TabIndex = 13
        Me.trEngGSTrigger.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbEngPIDKi
        '
        Me.lbEngPIDKi.BackColor = System.Drawing.Color.Transparent
        Me.lbEngPIDKi.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngPIDKi.ForeColor = System.Drawing.Color.Black
        Me.lbEngPIDKi.Location = New System.Drawing.Point(1, 123)
        Me.lbEngPIDKi.Name = "lbEngPIDKi"
        Me.lbEngPIDKi.Size = New System.Drawing.Size(175, 25)
        Me.lbEngPIDKi.TabIndex = 6
        Me.lbEngPIDKi.Text = "Integral Gain (Ki)"
        Me.lbEngPIDKi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbEngPIDKi, "Integral gain for the engine speed governor")
        '
        'lbEngGSTrigger
        '
        Me.lbEngGSTrigger.BackColor = System.Drawing.Color.Transparent
        Me.lbEngGSTrigger.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngGSTrigger.ForeColor = System.Drawing.Color.Black
        Me.lbEngGSTrigger.Location = New System.Drawing.Point(3, 220)
        Me.lbEngGSTrigger.Name = "lbEngGSTrigger"
        Me.lbEngGSTrigger.Size = New System.Drawing.Size(175, 25)
        Me.lbEngGSTrigger.TabIndex = 12
        Me.lbEngGSTrigger.Text = "Gain Schedule Trigger"
        Me.lbEngGSTrigger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbEngGSTrigger, "Threshold for transient engine speed deviation beyond which the regular PID gains" & _
        " are aborted " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in favor of more aggressive gains set through the load" & _
        "ing and unloading")
        '
        'trEngPIDKi
        '
        Me.trEngPIDKi.AutoSize = False
        Me.trEngPIDKi.Location = New System.Drawing.Point(293, 123)
        Me.trEngPIDKi.Maximum = 2000
        Me.trEngPIDKi.Name = "trEngPIDKi"
        Me.trEngPIDKi.Size = New System.Drawing.Size(210, 25)
        Me.trEngPIDKi.TabIndex = 7
        Me.trEngPIDKi.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trEngDither
        '
        Me.trEngDither.AutoSize = False
        Me.trEngDither.Location = New System.Drawing.Point(293, 188)
        Me.trEngDither.Maximum = 1000
        Me.trEngDither.Name = "trEngDither"
        Me.trEngDither.Size = New System.Drawing.Size(210, 25)
        Me.trEngDither.TabIndex = 11
        Me.trEngDither.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbEngDither
        '
        Me.lbEngDither.BackColor = System.Drawing.Color.Transparent
        Me.lbEngDither.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngDither.ForeColor = System.Drawing.Color.Black
        Me.lbEngDither.Location = New System.Drawing.Point(3, 188)
        Me.lbEngDither.Name = "lbEngDither"
        Me.lbEngDither.Size = New System.Drawing.Size(175, 25)
        Me.lbEngDither.TabIndex = 9
        Me.lbEngDither.Text = "Friction Setoff (Dither)"
        Me.lbEngDither.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lbEngDither, "Configuration for inducing a small vibration in the actuator motion. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A setting o" &
        "f 1 induces a vibration amplitude of about ±0.11 deg. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Higher values induce proportionally la" &
        "rge vibration amplitudes")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(250, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 22)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "RPM"
        '
        'pEGR
        '
        Me.pEGR.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEGR.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEGR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEGR.Controls.Add(Me.udEGRTempCutOff)
        Me.pEGR.Controls.Add(Me.udEGRLoadCutOffHigh)
        Me.pEGR.Controls.Add(Me.udEGRLoadCutOffLow)
        Me.pEGR.Controls.Add(Me.udEGRTrasnientOffTime)
        Me.pEGR.Controls.Add(Me.lbEGRTempCutOff)
        Me.pEGR.Controls.Add(Me.Label6)
        Me.pEGR.Controls.Add(Me.udEGRTransientRate)
        Me.pEGR.Controls.Add(Me.lbEGRLoadCutOffLow)
        Me.pEGR.Controls.Add(Me.lbEGRInitialOffTime)
        Me.pEGR.Controls.Add(Me.udEGRInitialOffTime)
        Me.pEGR.Controls.Add(Me.lbEGRLoadCutOffHigh)
        Me.pEGR.Controls.Add(Me.lbEGRTrasnientOffTime)
        Me.pEGR.Controls.Add(Me.lbEGRTransientRate)
        Me.pEGR.Controls.Add(Me.lbEGR)
        Me.pEGR.ForeColor = System.Drawing.Color.Black
        Me.pEGR.Location = New System.Drawing.Point(55, 35)
        Me.pEGR.Name = "pEGR"
        Me.pEGR.Size = New System.Drawing.Size(500, 277)
        Me.pEGR.TabIndex = 32
        Me.pEGR.Visible = False
        '
        'udEGRTempCutOff
        '
        Me.udEGRTempCutOff.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRTempCutOff.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRTempCutOff.Location = New System.Drawing.Point(159, 227)
        Me.udEGRTempCutOff.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udEGRTempCutOff.Name = "udEGRTempCutOff"
        Me.udEGRTempCutOff.Size = New System.Drawing.Size(55, 26)
        Me.udEGRTempCutOff.TabIndex = 37
        Me.udEGRTempCutOff.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'udEGRLoadCutOffHigh
        '
        Me.udEGRLoadCutOffHigh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRLoadCutOffHigh.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRLoadCutOffHigh.Location = New System.Drawing.Point(159, 189)
        Me.udEGRLoadCutOffHigh.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udEGRLoadCutOffHigh.Name = "udEGRLoadCutOffHigh"
        Me.udEGRLoadCutOffHigh.Size = New System.Drawing.Size(55, 26)
        Me.udEGRLoadCutOffHigh.TabIndex = 36
        Me.udEGRLoadCutOffHigh.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'udEGRLoadCutOffLow
        '
        Me.udEGRLoadCutOffLow.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRLoadCutOffLow.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRLoadCutOffLow.Location = New System.Drawing.Point(159, 157)
        Me.udEGRLoadCutOffLow.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udEGRLoadCutOffLow.Name = "udEGRLoadCutOffLow"
        Me.udEGRLoadCutOffLow.Size = New System.Drawing.Size(55, 26)
        Me.udEGRLoadCutOffLow.TabIndex = 35
        Me.udEGRLoadCutOffLow.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'udEGRTrasnientOffTime
        '
        Me.udEGRTrasnientOffTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRTrasnientOffTime.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRTrasnientOffTime.Location = New System.Drawing.Point(159, 128)
        Me.udEGRTrasnientOffTime.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udEGRTrasnientOffTime.Name = "udEGRTrasnientOffTime"
        Me.udEGRTrasnientOffTime.Size = New System.Drawing.Size(55, 26)
        Me.udEGRTrasnientOffTime.TabIndex = 34
        Me.udEGRTrasnientOffTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lbEGRTempCutOff
        '
        Me.lbEGRTempCutOff.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRTempCutOff.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRTempCutOff.Location = New System.Drawing.Point(3, 226)
        Me.lbEGRTempCutOff.Name = "lbEGRTempCutOff"
        Me.lbEGRTempCutOff.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRTempCutOff.TabIndex = 33
        Me.lbEGRTempCutOff.Text = "Temp Cut Off"
        Me.lbEGRTempCutOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Location = New System.Drawing.Point(227, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 22)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "RPM / Sec"
        '
        'udEGRTransientRate
        '
        Me.udEGRTransientRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRTransientRate.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRTransientRate.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEGRTransientRate.Location = New System.Drawing.Point(159, 96)
        Me.udEGRTransientRate.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udEGRTransientRate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udEGRTransientRate.Name = "udEGRTransientRate"
        Me.udEGRTransientRate.Size = New System.Drawing.Size(62, 26)
        Me.udEGRTransientRate.TabIndex = 32
        Me.udEGRTransientRate.Value = New Decimal(New Integer() {50, 0, 0, 0})

    End Sub

End Class
