Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'ttIpSenseCalib
        '
        Me.ttIpSenseCalib.SetToolTip(Me.lblLFLAn3ShDnEn, "If enabled, the controller shuts down the genset if the fuel (%) is detected below " & _
                "the set threshold and raises an alarm")
        '
        'lblLFLAn3ShThresh
        '
        Me.lblLFLAn3ShThresh.BackColor = System.Drawing.Color.Transparent
        Me.lblLFLAn3ShThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLFLAn3ShThresh.ForeColor = System.Drawing.Color.Black
        Me.lblLFLAn3ShThresh.Location = New System.Drawing.Point(14, 26)
        Me.lblLFLAn3ShThresh.Name = "lblLFLAn3ShThresh"
        Me.lblLFLAn3ShThresh.Size = New System.Drawing.Size(155, 25)
        Me.lblLFLAn3ShThresh.TabIndex = 51
        Me.lblLFLAn3ShThresh.Text = "Shutdown Threshold"
        Me.lblLFLAn3ShThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLFLAn3ShThresh, "The threshold level below which the controller raises an alarm and shutdown the g" & _
                "enset")
        '
        'udLFLAn3ShThresh
        '
        Me.udLFLAn3ShThresh.BackColor = System.Drawing.Color.White
        Me.udLFLAn3ShThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLFLAn3ShThresh.ForeColor = System.Drawing.Color.Black
        Me.udLFLAn3ShThresh.Location = New System.Drawing.Point(258, 21)
        Me.udLFLAn3ShThresh.Maximum = New Decimal(New Integer() {78, 0, 0, 0})
        Me.udLFLAn3ShThresh.Name = "udLFLAn3ShThresh"
        Me.udLFLAn3ShThresh.Size = New System.Drawing.Size(64, 26)
        Me.udLFLAn3ShThresh.TabIndex = 53
        Me.udLFLAn3ShThresh.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(327, 24)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(45, 21)
        Me.Label103.TabIndex = 57
        Me.Label103.Text = "%"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chLFLAn3ShDn
        '
        Me.chLFLAn3ShDn.AutoSize = True
        Me.chLFLAn3ShDn.BackColor = System.Drawing.Color.White
        Me.chLFLAn3ShDn.Checked = True
        Me.chLFLAn3ShDn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chLFLAn3ShDn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chLFLAn3ShDn.ForeColor = System.Drawing.Color.Black
        Me.chLFLAn3ShDn.Location = New System.Drawing.Point(258, 6)
        Me.chLFLAn3ShDn.Name = "chLFLAn3ShDn"
        Me.chLFLAn3ShDn.Size = New System.Drawing.Size(15, 14)
        Me.chLFLAn3ShDn.TabIndex = 62
        Me.chLFLAn3ShDn.UseVisualStyleBackColor = False
        '
        'lblAn3LoFlLvlNotEn
        '
        Me.lblAn3LoFlLvlNotEn.BackColor = System.Drawing.Color.Transparent
        Me.lblAn3LoFlLvlNotEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAn3LoFlLvlNotEn.ForeColor = System.Drawing.Color.Black
        Me.lblAn3LoFlLvlNotEn.Location = New System.Drawing.Point(14, 53)
        Me.lblAn3LoFlLvlNotEn.Name = "lblAn3LoFlLvlNotEn"
        Me.lblAn3LoFlLvlNotEn.Size = New System.Drawing.Size(212, 25)
        Me.lblAn3LoFlLvlNotEn.TabIndex = 63
        Me.lblAn3LoFlLvlNotEn.Text = "Low Fuel Level Notification"
        Me.lblAn3LoFlLvlNotEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblAn3LoFlLvlNotEn, "If enabled, the controller raises an alarm if the fuel (%) is detected below the " & _
                "set threshold")
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label132.ForeColor = System.Drawing.Color.Black
        Me.Label132.Location = New System.Drawing.Point(698, 11)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(45, 21)
        Me.Label132.TabIndex = 58
        Me.Label132.Text = "litre"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAn3NotiThresh
        '
        Me.lblAn3NotiThresh.BackColor = System.Drawing.Color.Transparent
        Me.lblAn3NotiThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAn3NotiThresh.ForeColor = System.Drawing.Color.Black
        Me.lblAn3NotiThresh.Location = New System.Drawing.Point(14, 78)
        Me.lblAn3NotiThresh.Name = "lblAn3NotiThresh"
        Me.lblAn3NotiThresh.Size = New System.Drawing.Size(182, 25)
        Me.lblAn3NotiThresh.TabIndex = 64
        Me.lblAn3NotiThresh.Text = "Notification Threshold"
        Me.lblAn3NotiThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblAn3NotiThresh, "The threshold level below which the controller raises an alarm")
        '
        'UdAn3FlTankCap
        '
        Me.UdAn3FlTankCap.BackColor = System.Drawing.Color.White
        Me.UdAn3FlTankCap.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.UdAn3FlTankCap.ForeColor = System.Drawing.Color.Black
        Me.UdAn3FlTankCap.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.UdAn3FlTankCap.Location = New System.Drawing.Point(628, 8)
        Me.UdAn3FlTankCap.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.UdAn3FlTankCap.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.UdAn3FlTankCap.Name = "UdAn3FlTankCap"
        Me.UdAn3FlTankCap.Size = New System.Drawing.Size(64, 26)
        Me.UdAn3FlTankCap.TabIndex = 56
        Me.UdAn3FlTankCap.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.Transparent
        Me.Label137.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label137.ForeColor = System.Drawing.Color.Black
        Me.Label137.Location = New System.Drawing.Point(327, 80)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(45, 21)
        Me.Label137.TabIndex = 66
        Me.Label137.Text = "%"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UdAn3NotiThresh
        '
        Me.UdAn3NotiThresh.BackColor = System.Drawing.Color.White
        Me.UdAn3NotiThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.UdAn3NotiThresh.ForeColor = System.Drawing.Color.Black
        Me.UdAn3NotiThresh.Location = New System.Drawing.Point(258, 75)
        Me.UdAn3NotiThresh.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.UdAn3NotiThresh.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.UdAn3NotiThresh.Name = "UdAn3NotiThresh"
        Me.UdAn3NotiThresh.Size = New System.Drawing.Size(64, 26)
        Me.UdAn3NotiThresh.TabIndex = 65
        Me.UdAn3NotiThresh.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'ChAn3LoFlLvlNotEn
        '
        Me.ChAn3LoFlLvlNotEn.AutoSize = True
        Me.ChAn3LoFlLvlNotEn.BackColor = System.Drawing.Color.White
        Me.ChAn3LoFlLvlNotEn.Checked = True
        Me.ChAn3LoFlLvlNotEn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChAn3LoFlLvlNotEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ChAn3LoFlLvlNotEn.ForeColor = System.Drawing.Color.Black
        Me.ChAn3LoFlLvlNotEn.Location = New System.Drawing.Point(258, 57)
        Me.ChAn3LoFlLvlNotEn.Name = "ChAn3LoFlLvlNotEn"
        Me.ChAn3LoFlLvlNotEn.Size = New System.Drawing.Size(15, 14)
        Me.ChAn3LoFlLvlNotEn.TabIndex = 67
        Me.ChAn3LoFlLvlNotEn.UseVisualStyleBackColor = False
        '
        'lblAn3FlThrftThresh
        '
        Me.lblAn3FlThrftThresh.BackColor = System.Drawing.Color.Transparent
        Me.lblAn3FlThrftThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAn3FlThrftThresh.ForeColor = System.Drawing.Color.Black
        Me.lblAn3FlThrftThresh.Location = New System.Drawing.Point(411, 69)
        Me.lblAn3FlThrftThresh.Name = "lblAn3FlThrftThresh"
        Me.lblAn3FlThrftThresh.Size = New System.Drawing.Size(211, 25)
        Me.lblAn3FlThrftThresh.TabIndex = 59
        Me.lblAn3FlThrftThresh.Text = "Fuel Theft Alarm Threshold"
        Me.lblAn3FlThrftThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblAn3FlThrftThresh, "If percentage fuel consumption per hour is greater than the set threshold, the fu" & _
                "el theft alarm is raised in engine off condition")
        '
        'UdAn3FlThrftThresh
        '
        Me.UdAn3FlThrftThresh.BackColor = System.Drawing.Color.White
        Me.UdAn3FlThrftThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.UdAn3FlThrftThresh.ForeColor = System.Drawing.Color.Black
        Me.UdAn3FlThrftThresh.Location = New System.Drawing.Point(628, 67)
        Me.UdAn3FlThrftThresh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UdAn3FlThrftThresh.Name = "UdAn3FlThrftThresh"
        Me.UdAn3FlThrftThresh.Size = New System.Drawing.Size(64, 26)
        Me.UdAn3FlThrftThresh.TabIndex = 60
        Me.UdAn3FlThrftThresh.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblAn3FlTheftWarnEn
        '
        Me.lblAn3FlTheftWarnEn.BackColor = System.Drawing.Color.Transparent
        Me.lblAn3FlTheftWarnEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAn3FlTheftWarnEn.ForeColor = System.Drawing.Color.Black
        Me.lblAn3FlTheftWarnEn.Location = New System.Drawing.Point(411, 38)
        Me.lblAn3FlTheftWarnEn.Name = "lblAn3FlTheftWarnEn"
        Me.lblAn3FlTheftWarnEn.Size = New System.Drawing.Size(211, 25)
        Me.lblAn3FlTheftWarnEn.TabIndex = 52
        Me.lblAn3FlTheftWarnEn.Text = "Fuel Theft Warning"
        Me.lblAn3FlTheftWarnEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblAn3FlTheftWarnEn, "If enabled, the controller raises an alarm for fuel theft" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ChAn3FlTheftWarnEn
        '
        Me.ChAn3FlTheftWarnEn.AutoSize = True
        Me.ChAn3FlTheftWarnEn.BackColor = System.Drawing.Color.White
        Me.ChAn3FlTheftWarnEn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChAn3FlTheftWarnEn.Checked = True
        Me.ChAn3FlTheftWarnEn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChAn3FlTheftWarnEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ChAn3FlTheftWarnEn.ForeColor = System.Drawing.Color.Black
        Me.ChAn3FlTheftWarnEn.Location = New System.Drawing.Point(628, 42)
        Me.ChAn3FlTheftWarnEn.Margin = New System.Windows.Forms.Padding(0)
        Me.ChAn3FlTheftWarnEn.Name = "ChAn3FlTheftWarnEn"
        Me.ChAn3FlTheftWarnEn.Size = New System.Drawing.Size(15, 14)
        Me.ChAn3FlTheftWarnEn.TabIndex = 54
        Me.ChAn3FlTheftWarnEn.UseVisualStyleBackColor = False
        '
        'lblAn3FlTankCap
        '
        Me.lblAn3FlTankCap.BackColor = System.Drawing.Color.Transparent
        Me.lblAn3FlTankCap.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAn3FlTankCap.ForeColor = System.Drawing.Color.Black
        Me.lblAn3FlTankCap.Location = New System.Drawing.Point(411, 8)
        Me.lblAn3FlTankCap.Name = "lblAn3FlTankCap"
        Me.lblAn3FlTankCap.Size = New System.Drawing.Size(211, 25)
        Me.lblAn3FlTankCap.TabIndex = 55
        Me.lblAn3FlTankCap.Text = "Fuel Tank Capacity"
        Me.lblAn3FlTankCap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblAn3FlTankCap, "Capacity of the fuel tank in liters")
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.Transparent
        Me.Label161.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label161.ForeColor = System.Drawing.Color.Black
        Me.Label161.Location = New System.Drawing.Point(698, 68)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(72, 21)
        Me.Label161.TabIndex = 61
        Me.Label161.Text = "% / hour"
        '
        'pLOPShtWar
        '
        Me.pLOPShtWar.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pLOPShtWar.Controls.Add(Me.udLOPWarningThreshold)
        Me.pLOPShtWar.Controls.Add(Me.chLOPLevelWarningEnable)
        Me.pLOPShtWar.Controls.Add(Me.lblLOPLevelWarningThreshUnit)
        Me.pLOPShtWar.Controls.Add(Me.lblLOPShutDwnThresh)
        Me.pLOPShtWar.Controls.Add(Me.lblLOPLevelWarningThresh)
        Me.pLOPShtWar.Controls.Add(Me.lblLOPShutDwnThreshUnit)
        Me.pLOPShtWar.Controls.Add(Me.lblLOPLevelWarning)
        Me.pLOPShtWar.Controls.Add(Me.udLOPShutDownThreshold)
        Me.pLOPShtWar.Controls.Add(Me.chLOPShutDownEnable)
        Me.pLOPShtWar.Controls.Add(Me.lblLOPShutDwnEn)
        Me.pLOPShtWar.Location = New System.Drawing.Point(8, 0)
        Me.pLOPShtWar.Name = "pLOPShtWar"
        Me.pLOPShtWar.Size = New System.Drawing.Size(406, 125)
        Me.pLOPShtWar.TabIndex = 70
        '
        'udLOPWarningThreshold
        '
        Me.udLOPWarningThreshold.BackColor = System.Drawing.Color.White
        Me.udLOPWarningThreshold.DecimalPlaces = 1
        Me.udLOPWarningThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLOPWarningThreshold.ForeColor = System.Drawing.Color.Black
        Me.udLOPWarningThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udLOPWarningThreshold.Location = New System.Drawing.Point(215, 89)
        Me.udLOPWarningThreshold.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udLOPWarningThreshold.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.udLOPWarningThreshold.Name = "udLOPWarningThreshold"
        Me.udLOPWarningThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udLOPWarningThreshold.TabIndex = 65
        Me.udLOPWarningThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udLOPWarningThreshold.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'chLOPLevelWarningEnable
        '
        Me.chLOPLevelWarningEnable.AutoSize = True
        Me.chLOPLevelWarningEnable.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chLOPLevelWarningEnable.Checked = True
        Me.chLOPLevelWarningEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chLOPLevelWarningEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chLOPLevelWarningEnable.ForeColor = System.Drawing.Color.Black
        Me.chLOPLevelWarningEnable.Location = New System.Drawing.Point(215, 69)
        Me.chLOPLevelWarningEnable.Name = "chLOPLevelWarningEnable"
        Me.chLOPLevelWarningEnable.Size = New System.Drawing.Size(15, 14)
        Me.chLOPLevelWarningEnable.TabIndex = 64
        Me.chLOPLevelWarningEnable.UseVisualStyleBackColor = False
        '
        'lblLOPLevelWarningThreshUnit
        '
        Me.lblLOPLevelWarningThreshUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPLevelWarningThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPLevelWarningThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lblLOPLevelWarningThreshUnit.Location = New System.Drawing.Point(287, 93)
        Me.lblLOPLevelWarningThreshUnit.Name = "lblLOPLevelWarningThreshUnit"
        Me.lblLOPLevelWarningThreshUnit.Size = New System.Drawing.Size(39, 21)
        Me.lblLOPLevelWarningThreshUnit.TabIndex = 61
        Me.lblLOPLevelWarningThreshUnit.Text = "bar"
        '
        'lblLOPShutDwnThresh
        '
        Me.lblLOPShutDwnThresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPShutDwnThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPShutDwnThresh.ForeColor = System.Drawing.Color.Black
        Me.lblLOPShutDwnThresh.Location = New System.Drawing.Point(5, 33)
        Me.lblLOPShutDwnThresh.Name = "lblLOPShutDwnThresh"
        Me.lblLOPShutDwnThresh.Size = New System.Drawing.Size(161, 25)
        Me.lblLOPShutDwnThresh.TabIndex = 67
        Me.lblLOPShutDwnThresh.Text = "Shutdown Threshold"
        Me.lblLOPShutDwnThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPShutDwnThresh, "The threshold level below which the controller will raise an alarm.")
        '
        'lblLOPLevelWarningThresh
        '
        Me.lblLOPLevelWarningThresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPLevelWarningThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPLevelWarningThresh.ForeColor = System.Drawing.Color.Black
        Me.lblLOPLevelWarningThresh.Location = New System.Drawing.Point(5, 88)
        Me.lblLOPLevelWarningThresh.Name = "lblLOPLevelWarningThresh"
        Me.lblLOPLevelWarningThresh.Size = New System.Drawing.Size(150, 25)
        Me.lblLOPLevelWarningThresh.TabIndex = 69
        Me.lblLOPLevelWarningThresh.Text = "Warning Threshold"
        Me.lblLOPLevelWarningThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPLevelWarningThresh, "The threshold level below which the controller will raise an alarm")
        '
        'lblLOPShutDwnThreshUnit
        '
        Me.lblLOPShutDwnThreshUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPShutDwnThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPShutDwnThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lblLOPShutDwnThreshUnit.Location = New System.Drawing.Point(289, 36)
        Me.lblLOPShutDwnThreshUnit.Name = "lblLOPShutDwnThreshUnit"
        Me.lblLOPShutDwnThreshUnit.Size = New System.Drawing.Size(39, 21)
        Me.lblLOPShutDwnThreshUnit.TabIndex = 60
        Me.lblLOPShutDwnThreshUnit.Text = "bar"
        '
        'lblLOPLevelWarning
        '
        Me.lblLOPLevelWarning.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPLevelWarning.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPLevelWarning.ForeColor = System.Drawing.Color.Black
        Me.lblLOPLevelWarning.Location = New System.Drawing.Point(5, 63)
        Me.lblLOPLevelWarning.Name = "lblLOPLevelWarning"
        Me.lblLOPLevelWarning.Size = New System.Drawing.Size(200, 25)
        Me.lblLOPLevelWarning.TabIndex = 68
        Me.lblLOPLevelWarning.Text = "Low Level Warning"
        Me.lblLOPLevelWarning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPLevelWarning, "If the oil pressure is detected below the set threshold, the controller raises an" & _
                " alarm")
        '
        'udLOPShutDownThreshold
        '
        Me.udLOPShutDownThreshold.BackColor = System.Drawing.Color.White
        Me.udLOPShutDownThreshold.DecimalPlaces = 1
        Me.udLOPShutDownThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLOPShutDownThreshold.ForeColor = System.Drawing.Color.Black
        Me.udLOPShutDownThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udLOPShutDownThreshold.Location = New System.Drawing.Point(215, 32)
        Me.udLOPShutDownThreshold.Maximum = New Decimal(New Integer() {98, 0, 0, 65536})
        Me.udLOPShutDownThreshold.Name = "udLOPShutDownThreshold"
        Me.udLOPShutDownThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udLOPShutDownThreshold.TabIndex = 63
        Me.udLOPShutDownThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udLOPShutDownThreshold.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'chLOPShutDownEnable
        '
        Me.chLOPShutDownEnable.AutoSize = True
        Me.chLOPShutDownEnable.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chLOPShutDownEnable.Checked = True
        Me.chLOPShutDownEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chLOPShutDownEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chLOPShutDownEnable.ForeColor = System.Drawing.Color.Black
        Me.chLOPShutDownEnable.Location = New System.Drawing.Point(215, 14)
        Me.chLOPShutDownEnable.Name = "chLOPShutDownEnable"
        Me.chLOPShutDownEnable.Size = New System.Drawing.Size(15, 14)
        Me.chLOPShutDownEnable.TabIndex = 62
        Me.chLOPShutDownEnable.UseVisualStyleBackColor = False
        '
        'lblLOPShutDwnEn
        '
        Me.lblLOPShutDwnEn.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPShutDwnEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPShutDwnEn.ForeColor = System.Drawing.Color.Black
        Me.lblLOPShutDwnEn.Location = New System.Drawing.Point(5, 8)
        Me.lblLOPShutDwnEn.Name = "lblLOPShutDwnEn"
        Me.lblLOPShutDwnEn.Size = New System.Drawing.Size(200, 25)
        Me.lblLOPShutDwnEn.TabIndex = 66
        Me.lblLOPShutDwnEn.Text = "Low Level Shutdown"
        Me.lblLOPShutDwnEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPShutDwnEn, "If the oil pressure is detected below the set threshold, the controller raises an" & _
                " alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'pLOPCktOpen
        '
        Me.pLOPCktOpen.Controls.Add(Me.chOilAlarm)
        Me.pLOPCktOpen.Controls.Add(Me.cbLOPResCircuitFaultAction)
        Me.pLOPCktOpen.Controls.Add(Me.lblLOPCktFaultAlarm)
        Me.pLOPCktOpen.Location = New System.Drawing.Point(427, 27)
        Me.pLOPCktOpen.Name = "pLOPCktOpen"
        Me.pLOPCktOpen.Size = New System.Drawing.Size(373, 36)
        Me.pLOPCktOpen.TabIndex = 71
        '
        'chOilAlarm
        '
        Me.chOilAlarm.AutoSize = True
        Me.chOilAlarm.BackColor = System.Drawing.Color.White
        Me.chOilAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chOilAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chOilAlarm.ForeColor = System.Drawing.Color.Black
        Me.chOilAlarm.Location = New System.Drawing.Point(201, 9)
        Me.chOilAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.chOilAlarm.Name = "chOilAlarm"
        Me.chOilAlarm.Size = New System.Drawing.Size(15, 14)
        Me.chOilAlarm.TabIndex = 11
        Me.chOilAlarm.UseVisualStyleBackColor = False
        '
        'cbLOPResCircuitFaultAction
        '
        Me.cbLOPResCircuitFaultAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLOPResCircuitFaultAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLOPResCircuitFaultAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLOPResCircuitFaultAction.ForeColor = System.Drawing.Color.Black
        Me.cbLOPResCircuitFaultAction.FormattingEnabled = True
        Me.cbLOPResCircuitFaultAction.Items.AddRange(New Object() {"Not used", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbLOPResCircuitFaultAction.Location = New System.Drawing.Point(190, 2)
        Me.cbLOPResCircuitFaultAction.Name = "cbLOPResCircuitFaultAction"
        Me.cbLOPResCircuitFaultAction.Size = New System.Drawing.Size(144, 30)
        Me.cbLOPResCircuitFaultAction.TabIndex = 2
        Me.cbLOPResCircuitFaultAction.Visible = False
        '
        'lblLOPCktFaultAlarm
        '
        Me.lblLOPCktFaultAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lblLOPCktFaultAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPCktFaultAlarm.ForeColor = System.Drawing.Color.Black
        Me.lblLOPCktFaultAlarm.Location = New System.Drawing.Point(3, 6)
        Me.lblLOPCktFaultAlarm.Name = "lblLOPCktFaultAlarm"
        Me.lblLOPCktFaultAlarm.Size = New System.Drawing.Size(213, 25)
        Me.lblLOPCktFaultAlarm.TabIndex = 29
        Me.lblLOPCktFaultAlarm.Text = "Circuit Fault"
        Me.lblLOPCktFaultAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPCktFaultAlarm, "If enabled, the controller raises an alarm if an open circuit is detected")
        '
        'cbLowAction
        '
        Me.cbLowAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLowAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLowAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLowAction.ForeColor = System.Drawing.Color.Black
        Me.cbLowAction.FormattingEnabled = True
        Me.cbLowAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbLowAction.Location = New System.Drawing.Point(246, 21)
        Me.cbLowAction.Name = "cbLowAction"
        Me.cbLowAction.Size = New System.Drawing.Size(120, 30)
        Me.cbLowAction.TabIndex = 9
        '
        'lbLowAction
        '
        Me.lbLowAction.BackColor = System.Drawing.Color.Transparent
        Me.lbLowAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLowAction.ForeColor = System.Drawing.Color.Black
        Me.lbLowAction.Location = New System.Drawing.Point(17, 26)
        Me.lbLowAction.Name = "lbLowAction"
        Me.lbLowAction.Size = New System.Drawing.Size(206, 25)
        Me.lbLowAction.TabIndex = 27
        Me.lbLowAction.Text = "Low Oil Pressure Action"
        Me.lbLowAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbLowAction, "Action to be taken after the input value crosses the set threshold value")
        '
        'lbLowThres
        '
        Me.lbLowThres.BackColor = System.Drawing.Color.Transparent
        Me.lbLowThres.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLowThres.ForeColor = System.Drawing.Color.Black
        Me.lbLowThres.Location = New System.Drawing.Point(17, 63)
        Me.lbLowThres.Name = "lbLowThres"
        Me.lbLowThres.Size = New System.Drawing.Size(206, 25)
        Me.lbLowThres.TabIndex = 28
        Me.lbLowThres.Text = "Low Oil Pressure Threshold"
        Me.lbLowThres.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbLowThres, "Threshold for which the controller will take the set action" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'udLowThres
        '
        Me.udLowThres.BackColor = System.Drawing.Color.White
        Me.udLowThres.DecimalPlaces = 1
        Me.udLowThres.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLowThres.ForeColor = System.Drawing.Color.Black
        Me.udLowThres.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udLowThres.Location = New System.Drawing.Point(246, 63)
        Me.udLowThres.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udLowThres.Name = "udLowThres"
        Me.udLowThres.Size = New System.Drawing.Size(51, 26)
        Me.udLowThres.TabIndex = 10
        Me.udLowThres.Value = New Decimal(New Integer() {12, 0, 0, 65536})
        '
        'lblLopThreshUnit
        '
        Me.lblLopThreshUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblLopThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLopThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lblLopThreshUnit.Location = New System.Drawing.Point(300, 67)
        Me.lblLopThreshUnit.Name = "lblLopThreshUnit"
        Me.lblLopThreshUnit.Size = New System.Drawing.Size(39, 21)
        Me.lblLopThreshUnit.TabIndex = 33
        Me.lblLopThreshUnit.Text = "bar"
        '
        'gbLop
        '
        Me.gbLop.Controls.Add(Me.btLOPSave)
        Me.gbLop.Controls.Add(Me.cbLOPSensors)
        Me.gbLop.Controls.Add(Me.tlAIA)
        Me.gbLop.Controls.Add(Me.Label49)
        Me.gbLop.Location = New System.Drawing.Point(0, 124)
        Me.gbLop.Name = "gbLop"
        Me.gbLop.Size = New System.Drawing.Size(807, 150)
        Me.gbLop.TabIndex = 34
        Me.gbLop.TabStop = False
        Me.gbLop.Text = " Calibration Table"
        '
        'btLOPSave
        '
        Me.btLOPSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btLOPSave.Enabled = False
        Me.btLOPSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btLOPSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btLOPSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btLOPSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btLOPSave.ForeColor = System.Drawing.Color.Black
        Me.btLOPSave.Location = New System.Drawing.Point(617, 144)
        Me.btLOPSave.Name = "btLOPSave"
        Me.btLOPSave.Size = New System.Drawing.Size(162, 35)
        Me.btLOPSave.TabIndex = 32
        Me.btLOPSave.Text = "Save Config Table"
        Me.btLOPSave.UseVisualStyleBackColor = False
        Me.btLOPSave.Visible = False
        '
        'cbLOPSensors
        '
        Me.cbLOPSensors.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLOPSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLOPSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLOPSensors.ForeColor = System.Drawing.Color.Black
        Me.cbLOPSensors.FormattingEnabled = True
        Me.cbLOPSensors.Location = New System.Drawing.Point(246, 144)
        Me.cbLOPSensors.Name = "cbLOPSensors"
        Me.cbLOPSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbLOPSensors.TabIndex = 33
        Me.cbLOPSensors.Visible = False
        '
        'tlAIA
        '
        Me.tlAIA.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tlAIA.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAIA.ColumnCount = 11
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.83437!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.339975!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.tlAIA.Controls.Add(Me.tbLOPy10, 10, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy9, 9, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy8, 8, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy7, 7, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy6, 6, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy5, 5, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy4, 4, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy3, 3, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy2, 2, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy1, 1, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPx10, 10, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx9, 9, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx8, 8, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx7, 7, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx6, 6, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx5, 5, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx4, 4, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx3, 3, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx2, 2, 1)
        Me.tlAIA.Controls.Add(Me.Label1, 1, 0)
        Me.tlAIA.Controls.Add(Me.Label2, 2, 0)
        Me.tlAIA.Controls.Add(Me.Label3, 3, 0)
        Me.tlAIA.Controls.Add(Me.Label4, 4, 0)
        Me.tlAIA.Controls.Add(Me.Label5, 5, 0)
        Me.tlAIA.Controls.Add(Me.Label6, 6, 0)
        Me.tlAIA.Controls.Add(Me.Label7, 7, 0)
        Me.tlAIA.Controls.Add(Me.Label8, 8, 0)
        Me.tlAIA.Controls.Add(Me.Label9, 9, 0)
        Me.tlAIA.Controls.Add(Me.Label10, 10, 0)
        Me.tlAIA.Controls.Add(Me.Label11, 0, 1)
        Me.tlAIA.Controls.Add(Me.Label12, 0, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPx1, 1, 1)
        Me.tlAIA.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlAIA.ForeColor = System.Drawing.Color.Black
        Me.tlAIA.Location = New System.Drawing.Point(0, 28)
        Me.tlAIA.Name = "tlAIA"
        Me.tlAIA.RowCount = 3
        Me.tlAIA.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlAIA.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIA.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIA.Size = New System.Drawing.Size(805, 112)
        Me.tlAIA.TabIndex = 23
        '
        'tbLOPy10
        '
        Me.tbLOPy10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy10.BackColor = System.Drawing.Color.White
        Me.tbLOPy10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy10.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy10.Location = New System.Drawing.Point(735, 82)
        Me.tbLOPy10.MaxLength = 3
        Me.tbLOPy10.Name = "tbLOPy10"
        Me.tbLOPy10.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPy10.TabIndex = 31
        Me.tbLOPy10.Text = "5"
        Me.tbLOPy10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy9
        '
        Me.tbLOPy9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy9.BackColor = System.Drawing.Color.White
        Me.tbLOPy9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy9.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy9.Location = New System.Drawing.Point(664, 82)
        Me.tbLOPy9.MaxLength = 3
        Me.tbLOPy9.Name = "tbLOPy9"
        Me.tbLOPy9.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy9.TabIndex = 30
        Me.tbLOPy9.Text = "5"
        Me.tbLOPy9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy8
        '
        Me.tbLOPy8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy8.BackColor = System.Drawing.Color.White
        Me.tbLOPy8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy8.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy8.Location = New System.Drawing.Point(593, 82)
        Me.tbLOPy8.MaxLength = 3
        Me.tbLOPy8.Name = "tbLOPy8"
        Me.tbLOPy8.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy8.TabIndex = 29
        Me.tbLOPy8.Text = "5"
        Me.tbLOPy8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy7
        '
        Me.tbLOPy7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy7.BackColor = System.Drawing.Color.White
        Me.tbLOPy7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy7.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy7.Location = New System.Drawing.Point(522, 82)
        Me.tbLOPy7.MaxLength = 3
        Me.tbLOPy7.Name = "tbLOPy7"
        Me.tbLOPy7.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy7.TabIndex = 28
        Me.tbLOPy7.Text = "5"
        Me.tbLOPy7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy6
        '
        Me.tbLOPy6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy6.BackColor = System.Drawing.Color.White
        Me.tbLOPy6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy6.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy6.Location = New System.Drawing.Point(451, 82)
        Me.tbLOPy6.MaxLength = 3
        Me.tbLOPy6.Name = "tbLOPy6"
        Me.tbLOPy6.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy6.TabIndex = 27
        Me.tbLOPy6.Text = "5"
        Me.tbLOPy6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy5
        '
        Me.tbLOPy5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy5.BackColor = System.Drawing.Color.White
        Me.tbLOPy5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy5.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy5.Location = New System.Drawing.Point(380, 82)
        Me.tbLOPy5.MaxLength = 3
        Me.tbLOPy5.Name = "tbLOPy5"
        Me.tbLOPy5.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy5.TabIndex = 26
        Me.tbLOPy5.Text = "4"
        Me.tbLOPy5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy4
        '
        Me.tbLOPy4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy4.BackColor = System.Drawing.Color.White
        Me.tbLOPy4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy4.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy4.Location = New System.Drawing.Point(309, 82)
        Me.tbLOPy4.MaxLength = 3
        Me.tbLOPy4.Name = "tbLOPy4"
        Me.tbLOPy4.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy4.TabIndex = 25
        Me.tbLOPy4.Text = "3"
        Me.tbLOPy4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy3
        '
        Me.tbLOPy3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy3.BackColor = System.Drawing.Color.White
        Me.tbLOPy3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy3.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy3.Location = New System.Drawing.Point(238, 82)
        Me.tbLOPy3.MaxLength = 3
        Me.tbLOPy3.Name = "tbLOPy3"
        Me.tbLOPy3.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy3.TabIndex = 24
        Me.tbLOPy3.Text = "2"
        Me.tbLOPy3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy2
        '
        Me.tbLOPy2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy2.BackColor = System.Drawing.Color.White
        Me.tbLOPy2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy2.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy2.Location = New System.Drawing.Point(167, 82)
        Me.tbLOPy2.MaxLength = 3
        Me.tbLOPy2.Name = "tbLOPy2"
        Me.tbLOPy2.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy2.TabIndex = 23
        Me.tbLOPy2.Text = "1"
        Me.tbLOPy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy1
        '
        Me.tbLOPy1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy1.BackColor = System.Drawing.Color.White
        Me.tbLOPy1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy1.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy1.Location = New System.Drawing.Point(94, 82)
        Me.tbLOPy1.MaxLength = 3
        Me.tbLOPy1.Name = "tbLOPy1"
        Me.tbLOPy1.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy1.TabIndex = 22
        Me.tbLOPy1.Text = "0"
        Me.tbLOPy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx10
        '
        Me.tbLOPx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx10.BackColor = System.Drawing.Color.White
        Me.tbLOPx10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx10.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx10.Location = New System.Drawing.Point(735, 45)
        Me.tbLOPx10.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx10.MaxLength = 4
        Me.tbLOPx10.Name = "tbLOPx10"
        Me.tbLOPx10.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx10.TabIndex = 21
        Me.tbLOPx10.Text = "96"
        Me.tbLOPx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx9
        '
        Me.tbLOPx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx9.BackColor = System.Drawing.Color.White
        Me.tbLOPx9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx9.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx9.Location = New System.Drawing.Point(663, 45)
        Me.tbLOPx9.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx9.MaxLength = 4
        Me.tbLOPx9.Name = "tbLOPx9"
        Me.tbLOPx9.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx9.TabIndex = 20
        Me.tbLOPx9.Text = "96"
        Me.tbLOPx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx8
        '
        Me.tbLOPx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx8.BackColor = System.Drawing.Color.White
        Me.tbLOPx8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx8.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx8.Location = New System.Drawing.Point(592, 45)
        Me.tbLOPx8.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx8.MaxLength = 4
        Me.tbLOPx8.Name = "tbLOPx8"
        Me.tbLOPx8.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx8.TabIndex = 19
        Me.tbLOPx8.Text = "96"
        Me.tbLOPx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx7
        '
        Me.tbLOPx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx7.BackColor = System.Drawing.Color.White
        Me.tbLOPx7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx7.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx7.Location = New System.Drawing.Point(521, 45)
        Me.tbLOPx7.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx7.MaxLength = 4
        Me.tbLOPx7.Name = "tbLOPx7"
        Me.tbLOPx7.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx7.TabIndex = 18
        Me.tbLOPx7.Text = "96"
        Me.tbLOPx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx6
        '
        Me.tbLOPx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx6.BackColor = System.Drawing.Color.White
        Me.tbLOPx6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx6.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx6.Location = New System.Drawing.Point(450, 45)
        Me.tbLOPx6.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx6.MaxLength = 4
        Me.tbLOPx6.Name = "tbLOPx6"
        Me.tbLOPx6.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx6.TabIndex = 17
        Me.tbLOPx6.Text = "96"
        Me.tbLOPx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx5
        '
        Me.tbLOPx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx5.BackColor = System.Drawing.Color.White
        Me.tbLOPx5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx5.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx5.Location = New System.Drawing.Point(379, 45)
        Me.tbLOPx5.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx5.MaxLength = 4
        Me.tbLOPx5.Name = "tbLOPx5"
        Me.tbLOPx5.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx5.TabIndex = 16
        Me.tbLOPx5.Text = "80"
        Me.tbLOPx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx4
        '
        Me.tbLOPx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx4.BackColor = System.Drawing.Color.White
        Me.tbLOPx4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx4.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx4.Location = New System.Drawing.Point(308, 45)
        Me.tbLOPx4.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx4.MaxLength = 4
        Me.tbLOPx4.Name = "tbLOPx4"
        Me.tbLOPx4.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx4.TabIndex = 15
        Me.tbLOPx4.Text = "64"
        Me.tbLOPx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx3
        '
        Me.tbLOPx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx3.BackColor = System.Drawing.Color.White
        Me.tbLOPx3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx3.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx3.Location = New System.Drawing.Point(237, 45)
        Me.tbLOPx3.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx3.MaxLength = 4
        Me.tbLOPx3.Name = "tbLOPx3"
        Me.tbLOPx3.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx3.TabIndex = 14
        Me.tbLOPx3.Text = "40"
        Me.tbLOPx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx2
        '
        Me.tbLOPx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx2.BackColor = System.Drawing.Color.White
        Me.tbLOPx2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx2.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx2.Location = New System.Drawing.Point(166, 45)
        Me.tbLOPx2.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx2.MaxLength = 4
        Me.tbLOPx2.Name = "tbLOPx2"
        Me.tbLOPx2.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx2.TabIndex = 13
        Me.tbLOPx2.Text = "30"
        Me.tbLOPx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(92, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 35)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Point 1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(167, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 35)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Point 2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(238, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 35)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Point 3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(309, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 35)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Point 4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(380, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 35)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Point 5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(451, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 35)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Point 6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(522, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 35)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Point 7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(593, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 35)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Point 8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(664, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 35)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Point 9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(735, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 35)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Point 10"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 34)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Resistance(Ω)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 35)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Pressure (bar)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbLOPx1
        '
        Me.tbLOPx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx1.BackColor = System.Drawing.Color.White
        Me.tbLOPx1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx1.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx1.Location = New System.Drawing.Point(94, 45)
        Me.tbLOPx1.MaxLength = 4
        Me.tbLOPx1.Name = "tbLOPx1"
        Me.tbLOPx1.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPx1.TabIndex = 12
        Me.tbLOPx1.Text = "10"
        Me.tbLOPx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(17, 144)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(206, 35)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "Calibration File Name"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label49.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox4.Image = My.Resources.Resources.AnalogInp___1
        Me.PictureBox4.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 37
        Me.PictureBox4.TabStop = False
        '
        'cbAnalogLOPResSource
        '
        Me.cbAnalogLOPResSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbAnalogLOPResSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAnalogLOPResSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbAnalogLOPResSource.ForeColor = System.Drawing.Color.Black
        Me.cbAnalogLOPResSource.FormattingEnabled = True
        Me.cbAnalogLOPResSource.Items.AddRange(New Object() {"Not used", "Digital Input F", "Lube Oil Pressure"})
        Me.cbAnalogLOPResSource.Location = New System.Drawing.Point(171, 58)
        Me.cbAnalogLOPResSource.Name = "cbAnalogLOPResSource"
        Me.cbAnalogLOPResSource.Size = New System.Drawing.Size(267, 30)
        Me.cbAnalogLOPResSource.TabIndex = 2
        '
        'lbAIASource
        '
        Me.lbAIASource.BackColor = System.Drawing.Color.Transparent
        Me.lbAIASource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbAIASource.ForeColor = System.Drawing.Color.Black
        Me.lbAIASource.Location = New System.Drawing.Point(11, 62)
        Me.lbAIASource.Name = "lbAIASource"
        Me.lbAIASource.Size = New System.Drawing.Size(105, 25)
        Me.lbAIASource.TabIndex = 1
        Me.lbAIASource.Text = "Use Input As"
        Me.lbAIASource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttIpSenseCalib.SetToolTip(Me.lbAIASource, "Select input as none/analog/digital")
        '
        'lblLOPSensorPanelHeader
        '
        Me.lblLOPSensorPanelHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblLOPSensorPanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLOPSensorPanelHeader.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lblLOPSensorPanelHeader.ForeColor = System.Drawing.Color.Black
        Me.lblLOPSensorPanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblLOPSensorPanelHeader.Name = "lblLOPSensorPanelHeader"
        Me.lblLOPSensorPanelHeader.Size = New System.Drawing.Size(811, 50)
        Me.lblLOPSensorPanelHeader.TabIndex = 0
        Me.lblLOPSensorPanelHeader.Text = "Analog Input 3"
        Me.lblLOPSensorPanelHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pLOPDigInp
        '
        Me.pLOPDigInp.Controls.Add(Me.Label54)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFSource)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFName)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFPol)
        Me.pLOPDigInp.Controls.Add(Me.udLOPResistiveDIDelay)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFAction)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFDelay)
        Me.pLOPDigInp.Controls.Add(Me.cbLOPResistiveDISource)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFActiv)
        Me.pLOPDigInp.Controls.Add(Me.cbLOPResistiveDIPolarity)
        Me.pLOPDigInp.Controls.Add(Me.cbLOPResistiveDIActivation)
        Me.pLOPDigInp.Controls.Add(Me.cbLOPResistiveDIAction)
        Me.pLOPDigInp.Controls.Add(Me.tbDIFName)
        Me.pLOPDigInp.Location = New System.Drawing.Point(6, 90)
        Me.pLOPDigInp.Name = "pLOPDigInp"
        Me.pLOPDigInp.Size = New System.Drawing.Size(475, 270)
        Me.pLOPDigInp.TabIndex = 35
        Me.pLOPDigInp.Visible = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(233, 227)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(33, 22)
        Me.Label54.TabIndex = 26
        Me.Label54.Text = "sec"
        '
        'lbDIFSource
        '
        Me.lbDIFSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFSource.ForeColor = System.Drawing.Color.Black
        Me.lbDIFSource.Location = New System.Drawing.Point(11, 19)
        Me.lbDIFSource.Name = "lbDIFSource"
        Me.lbDIFSource.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFSource.TabIndex = 12
        Me.lbDIFSource.Text = "Source"
        Me.lbDIFSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIFSource, "Select an input source from the list")
        '
        'lbDIFName
        '
        Me.lbDIFName.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFName.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
