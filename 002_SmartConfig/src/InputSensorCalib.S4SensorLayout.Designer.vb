Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()

        Me.lblS4_TankTyp.TabIndex = 87
        Me.lblS4_TankTyp.Text = "Tank With Step"
        Me.lblS4_TankTyp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4_TankTyp, "If Tank with Step - Enable then Tank Step 2 length and heigth Enabled")
        '
        'lblS4_SenHighVolt
        '
        Me.lblS4_SenHighVolt.BackColor = System.Drawing.Color.Transparent
        Me.lblS4_SenHighVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4_SenHighVolt.ForeColor = System.Drawing.Color.Black
        Me.lblS4_SenHighVolt.Location = New System.Drawing.Point(17, 59)
        Me.lblS4_SenHighVolt.Name = "lblS4_SenHighVolt"
        Me.lblS4_SenHighVolt.Size = New System.Drawing.Size(163, 25)
        Me.lblS4_SenHighVolt.TabIndex = 86
        Me.lblS4_SenHighVolt.Text = "Sensor High Voltage"
        Me.lblS4_SenHighVolt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4_SenHighVolt, "Sensor High Voltage")
        '
        'lblS4_SenLowVolt
        '
        Me.lblS4_SenLowVolt.BackColor = System.Drawing.Color.Transparent
        Me.lblS4_SenLowVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4_SenLowVolt.ForeColor = System.Drawing.Color.Black
        Me.lblS4_SenLowVolt.Location = New System.Drawing.Point(17, 29)
        Me.lblS4_SenLowVolt.Name = "lblS4_SenLowVolt"
        Me.lblS4_SenLowVolt.Size = New System.Drawing.Size(164, 25)
        Me.lblS4_SenLowVolt.TabIndex = 85
        Me.lblS4_SenLowVolt.Text = "Sensor Low Voltage"
        Me.lblS4_SenLowVolt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4_SenLowVolt, "Sensor Low Voltage")
        '
        'udS4_TankWidth
        '
        Me.udS4_TankWidth.BackColor = System.Drawing.Color.White
        Me.udS4_TankWidth.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4_TankWidth.ForeColor = System.Drawing.Color.Black
        Me.udS4_TankWidth.Location = New System.Drawing.Point(258, 120)
        Me.udS4_TankWidth.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udS4_TankWidth.Name = "udS4_TankWidth"
        Me.udS4_TankWidth.Size = New System.Drawing.Size(64, 26)
        Me.udS4_TankWidth.TabIndex = 84
        Me.udS4_TankWidth.Value = New Decimal(New Integer() {600, 0, 0, 0})
        '
        'udS4_SenLowVolt
        '
        Me.udS4_SenLowVolt.BackColor = System.Drawing.Color.White
        Me.udS4_SenLowVolt.DecimalPlaces = 2
        Me.udS4_SenLowVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4_SenLowVolt.ForeColor = System.Drawing.Color.Black
        Me.udS4_SenLowVolt.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.udS4_SenLowVolt.Location = New System.Drawing.Point(259, 25)
        Me.udS4_SenLowVolt.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udS4_SenLowVolt.Name = "udS4_SenLowVolt"
        Me.udS4_SenLowVolt.Size = New System.Drawing.Size(63, 26)
        Me.udS4_SenLowVolt.TabIndex = 73
        '
        'chS4_TankTyp
        '
        Me.chS4_TankTyp.AutoSize = True
        Me.chS4_TankTyp.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chS4_TankTyp.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chS4_TankTyp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS4_TankTyp.ForeColor = System.Drawing.Color.Black
        Me.chS4_TankTyp.Location = New System.Drawing.Point(259, 94)
        Me.chS4_TankTyp.Margin = New System.Windows.Forms.Padding(0)
        Me.chS4_TankTyp.Name = "chS4_TankTyp"
        Me.chS4_TankTyp.Size = New System.Drawing.Size(15, 14)
        Me.chS4_TankTyp.TabIndex = 82
        Me.chS4_TankTyp.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblS4FuelVoltInLiter)
        Me.Panel3.Controls.Add(Me.chS4FuelVoltInLiter)
        Me.Panel3.Controls.Add(Me.lblS4FuelVoltConsum)
        Me.Panel3.Controls.Add(Me.Label134)
        Me.Panel3.Controls.Add(Me.udS4FuelVoltConsum)
        Me.Panel3.Controls.Add(Me.lblS4FuelVoltShut)
        Me.Panel3.Controls.Add(Me.lblS4FuelVoltShutThre)
        Me.Panel3.Controls.Add(Me.udS4FuelVoltShutThre)
        Me.Panel3.Controls.Add(Me.Label66)
        Me.Panel3.Controls.Add(Me.chS4FuelVoltShut)
        Me.Panel3.Controls.Add(Me.lblS4FuelVoltNoti)
        Me.Panel3.Controls.Add(Me.Label83)
        Me.Panel3.Controls.Add(Me.lblS4FuelVoltNotiThre)
        Me.Panel3.Controls.Add(Me.udS4FuelVoltCap)
        Me.Panel3.Controls.Add(Me.Label85)
        Me.Panel3.Controls.Add(Me.udS4FuelVoltNotiThre)
        Me.Panel3.Controls.Add(Me.chS4FuelVoltNoti)
        Me.Panel3.Controls.Add(Me.lblS4FuelVoltWarThre)
        Me.Panel3.Controls.Add(Me.udS4FuelVoltWarThre)
        Me.Panel3.Controls.Add(Me.lblS4FuelVoltWar)
        Me.Panel3.Controls.Add(Me.chS4FuelVoltWar)
        Me.Panel3.Controls.Add(Me.lblS4FuelVoltCap)
        Me.Panel3.Controls.Add(Me.Label131)
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(802, 135)
        Me.Panel3.TabIndex = 71
        '
        'lblS4FuelVoltInLiter
        '
        Me.lblS4FuelVoltInLiter.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4FuelVoltInLiter.ForeColor = System.Drawing.Color.Black
        Me.lblS4FuelVoltInLiter.Location = New System.Drawing.Point(412, 53)
        Me.lblS4FuelVoltInLiter.Name = "lblS4FuelVoltInLiter"
        Me.lblS4FuelVoltInLiter.Size = New System.Drawing.Size(186, 21)
        Me.lblS4FuelVoltInLiter.TabIndex = 72
        Me.lblS4FuelVoltInLiter.Text = "Display Fuel In Liters"
        Me.lblS4FuelVoltInLiter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4FuelVoltInLiter, "If enabled, the controller will display the remaining fuel quantity in liters")
        '
        'chS4FuelVoltInLiter
        '
        Me.chS4FuelVoltInLiter.AutoSize = True
        Me.chS4FuelVoltInLiter.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chS4FuelVoltInLiter.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chS4FuelVoltInLiter.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS4FuelVoltInLiter.ForeColor = System.Drawing.Color.Black
        Me.chS4FuelVoltInLiter.Location = New System.Drawing.Point(629, 56)
        Me.chS4FuelVoltInLiter.Margin = New System.Windows.Forms.Padding(0)
        Me.chS4FuelVoltInLiter.Name = "chS4FuelVoltInLiter"
        Me.chS4FuelVoltInLiter.Size = New System.Drawing.Size(15, 14)
        Me.chS4FuelVoltInLiter.TabIndex = 71
        Me.chS4FuelVoltInLiter.UseVisualStyleBackColor = False
        '
        'lblS4FuelVoltConsum
        '
        Me.lblS4FuelVoltConsum.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4FuelVoltConsum.ForeColor = System.Drawing.Color.Black
        Me.lblS4FuelVoltConsum.Location = New System.Drawing.Point(413, 79)
        Me.lblS4FuelVoltConsum.Name = "lblS4FuelVoltConsum"
        Me.lblS4FuelVoltConsum.Size = New System.Drawing.Size(183, 21)
        Me.lblS4FuelVoltConsum.TabIndex = 69
        Me.lblS4FuelVoltConsum.Text = "Fuel Consumption"
        Me.lblS4FuelVoltConsum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4FuelVoltConsum, "Fuel liters per hour threshold is used for calcualtion of the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "remaining engine run hours ag" & _
                "ainst the current fuel value.")
        '
        'Label134
        '
        Me.Label134.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(702, 79)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(91, 21)
        Me.Label134.TabIndex = 70
        Me.Label134.Text = "litre / hour"
        '
        'udS4FuelVoltConsum
        '
        Me.udS4FuelVoltConsum.BackColor = System.Drawing.Color.White
        Me.udS4FuelVoltConsum.DecimalPlaces = 1
        Me.udS4FuelVoltConsum.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4FuelVoltConsum.ForeColor = System.Drawing.Color.Black
        Me.udS4FuelVoltConsum.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udS4FuelVoltConsum.Location = New System.Drawing.Point(629, 78)
        Me.udS4FuelVoltConsum.Name = "udS4FuelVoltConsum"
        Me.udS4FuelVoltConsum.Size = New System.Drawing.Size(64, 26)
        Me.udS4FuelVoltConsum.TabIndex = 68
        Me.udS4FuelVoltConsum.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblS4FuelVoltShut
        '
        Me.lblS4FuelVoltShut.BackColor = System.Drawing.Color.Transparent
        Me.lblS4FuelVoltShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4FuelVoltShut.ForeColor = System.Drawing.Color.Black
        Me.lblS4FuelVoltShut.Location = New System.Drawing.Point(14, 2)
        Me.lblS4FuelVoltShut.Name = "lblS4FuelVoltShut"
        Me.lblS4FuelVoltShut.Size = New System.Drawing.Size(200, 25)
        Me.lblS4FuelVoltShut.TabIndex = 50
        Me.lblS4FuelVoltShut.Text = "Low Fuel Level Shutdown"
        Me.lblS4FuelVoltShut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4FuelVoltShut, "If enabled, the controller shuts down the genset if the fuel (%) is detected below" & _
                " the set threshold and raises an alarm")
        '
        'lblS4FuelVoltShutThre
        '
        Me.lblS4FuelVoltShutThre.BackColor = System.Drawing.Color.Transparent
        Me.lblS4FuelVoltShutThre.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4FuelVoltShutThre.ForeColor = System.Drawing.Color.Black
        Me.lblS4FuelVoltShutThre.Location = New System.Drawing.Point(14, 24)
        Me.lblS4FuelVoltShutThre.Name = "lblS4FuelVoltShutThre"
        Me.lblS4FuelVoltShutThre.Size = New System.Drawing.Size(155, 25)
        Me.lblS4FuelVoltShutThre.TabIndex = 51
        Me.lblS4FuelVoltShutThre.Text = "Shutdown Threshold"
        Me.lblS4FuelVoltShutThre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4FuelVoltShutThre, "The threshold level below which the controller raises an alarm and shutdown the g" & _
                "enset")
        '
        'udS4FuelVoltShutThre
        '
        Me.udS4FuelVoltShutThre.BackColor = System.Drawing.Color.White
        Me.udS4FuelVoltShutThre.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4FuelVoltShutThre.ForeColor = System.Drawing.Color.Black
        Me.udS4FuelVoltShutThre.Location = New System.Drawing.Point(258, 23)
        Me.udS4FuelVoltShutThre.Maximum = New Decimal(New Integer() {78, 0, 0, 0})
        Me.udS4FuelVoltShutThre.Name = "udS4FuelVoltShutThre"
        Me.udS4FuelVoltShutThre.Size = New System.Drawing.Size(64, 26)
        Me.udS4FuelVoltShutThre.TabIndex = 53
        Me.udS4FuelVoltShutThre.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(327, 24)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(45, 21)
        Me.Label66.TabIndex = 57
        Me.Label66.Text = "%"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chS4FuelVoltShut
        '
        Me.chS4FuelVoltShut.AutoSize = True
        Me.chS4FuelVoltShut.BackColor = System.Drawing.Color.White
        Me.chS4FuelVoltShut.Checked = True
        Me.chS4FuelVoltShut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chS4FuelVoltShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS4FuelVoltShut.ForeColor = System.Drawing.Color.Black
        Me.chS4FuelVoltShut.Location = New System.Drawing.Point(258, 6)
        Me.chS4FuelVoltShut.Name = "chS4FuelVoltShut"
        Me.chS4FuelVoltShut.Size = New System.Drawing.Size(15, 14)
        Me.chS4FuelVoltShut.TabIndex = 62
        Me.chS4FuelVoltShut.UseVisualStyleBackColor = False
        '
        'lblS4FuelVoltNoti
        '
        Me.lblS4FuelVoltNoti.BackColor = System.Drawing.Color.Transparent
        Me.lblS4FuelVoltNoti.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4FuelVoltNoti.ForeColor = System.Drawing.Color.Black
        Me.lblS4FuelVoltNoti.Location = New System.Drawing.Point(14, 51)
        Me.lblS4FuelVoltNoti.Name = "lblS4FuelVoltNoti"
        Me.lblS4FuelVoltNoti.Size = New System.Drawing.Size(212, 25)
        Me.lblS4FuelVoltNoti.TabIndex = 63
        Me.lblS4FuelVoltNoti.Text = "Low Fuel Level Warning"
        Me.lblS4FuelVoltNoti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4FuelVoltNoti, "If enabled, the controller raises an alarm if the fuel (%) is detected below the s" & _
                "et threshold")
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(327, 107)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(45, 21)
        Me.Label83.TabIndex = 58
        Me.Label83.Text = "litre"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblS4FuelVoltNotiThre
        '
        Me.lblS4FuelVoltNotiThre.BackColor = System.Drawing.Color.Transparent
        Me.lblS4FuelVoltNotiThre.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4FuelVoltNotiThre.ForeColor = System.Drawing.Color.Black
        Me.lblS4FuelVoltNotiThre.Location = New System.Drawing.Point(14, 76)
        Me.lblS4FuelVoltNotiThre.Name = "lblS4FuelVoltNotiThre"
        Me.lblS4FuelVoltNotiThre.Size = New System.Drawing.Size(196, 25)
        Me.lblS4FuelVoltNotiThre.TabIndex = 64
        Me.lblS4FuelVoltNotiThre.Text = "Warning Threshold"
        Me.lblS4FuelVoltNotiThre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4FuelVoltNotiThre, "The threshold level below which the controller raises an alarm")
        '
        'udS4FuelVoltCap
        '
        Me.udS4FuelVoltCap.BackColor = System.Drawing.Color.White
        Me.udS4FuelVoltCap.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4FuelVoltCap.ForeColor = System.Drawing.Color.Black
        Me.udS4FuelVoltCap.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udS4FuelVoltCap.Location = New System.Drawing.Point(258, 105)
        Me.udS4FuelVoltCap.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udS4FuelVoltCap.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udS4FuelVoltCap.Name = "udS4FuelVoltCap"
        Me.udS4FuelVoltCap.Size = New System.Drawing.Size(64, 26)
        Me.udS4FuelVoltCap.TabIndex = 56
        Me.udS4FuelVoltCap.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(327, 80)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(45, 21)
        Me.Label85.TabIndex = 66
        Me.Label85.Text = "%"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udS4FuelVoltNotiThre
        '
        Me.udS4FuelVoltNotiThre.BackColor = System.Drawing.Color.White
        Me.udS4FuelVoltNotiThre.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4FuelVoltNotiThre.ForeColor = System.Drawing.Color.Black
        Me.udS4FuelVoltNotiThre.Location = New System.Drawing.Point(258, 75)
        Me.udS4FuelVoltNotiThre.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.udS4FuelVoltNotiThre.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udS4FuelVoltNotiThre.Name = "udS4FuelVoltNotiThre"
        Me.udS4FuelVoltNotiThre.Size = New System.Drawing.Size(64, 26)
        Me.udS4FuelVoltNotiThre.TabIndex = 65
        Me.udS4FuelVoltNotiThre.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'chS4FuelVoltNoti
        '
        Me.chS4FuelVoltNoti.AutoSize = True
        Me.chS4FuelVoltNoti.BackColor = System.Drawing.Color.White
        Me.chS4FuelVoltNoti.Checked = True
        Me.chS4FuelVoltNoti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chS4FuelVoltNoti.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS4FuelVoltNoti.ForeColor = System.Drawing.Color.Black
        Me.chS4FuelVoltNoti.Location = New System.Drawing.Point(258, 57)
        Me.chS4FuelVoltNoti.Name = "chS4FuelVoltNoti"
        Me.chS4FuelVoltNoti.Size = New System.Drawing.Size(15, 14)
        Me.chS4FuelVoltNoti.TabIndex = 67
        Me.chS4FuelVoltNoti.UseVisualStyleBackColor = False
        '
        'lblS4FuelVoltWarThre
        '
        Me.lblS4FuelVoltWarThre.BackColor = System.Drawing.Color.Transparent
        Me.lblS4FuelVoltWarThre.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4FuelVoltWarThre.ForeColor = System.Drawing.Color.Black
        Me.lblS4FuelVoltWarThre.Location = New System.Drawing.Point(412, 25)
        Me.lblS4FuelVoltWarThre.Name = "lblS4FuelVoltWarThre"
        Me.lblS4FuelVoltWarThre.Size = New System.Drawing.Size(184, 23)
        Me.lblS4FuelVoltWarThre.TabIndex = 59
        Me.lblS4FuelVoltWarThre.Text = "Warning Threshold"
        Me.lblS4FuelVoltWarThre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4FuelVoltWarThre, "If percentage fuel consumption per hour is greater than the set threshold, the fu" & _
                "el theft alarm is raised in engine off condition")
        '
        'udS4FuelVoltWarThre
        '
        Me.udS4FuelVoltWarThre.BackColor = System.Drawing.Color.White
        Me.udS4FuelVoltWarThre.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4FuelVoltWarThre.ForeColor = System.Drawing.Color.Black
        Me.udS4FuelVoltWarThre.Location = New System.Drawing.Point(628, 23)
        Me.udS4FuelVoltWarThre.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udS4FuelVoltWarThre.Name = "udS4FuelVoltWarThre"
        Me.udS4FuelVoltWarThre.Size = New System.Drawing.Size(64, 26)
        Me.udS4FuelVoltWarThre.TabIndex = 60
        Me.udS4FuelVoltWarThre.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblS4FuelVoltWar
        '
        Me.lblS4FuelVoltWar.BackColor = System.Drawing.Color.Transparent
        Me.lblS4FuelVoltWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4FuelVoltWar.ForeColor = System.Drawing.Color.Black
        Me.lblS4FuelVoltWar.Location = New System.Drawing.Point(412, 2)
        Me.lblS4FuelVoltWar.Name = "lblS4FuelVoltWar"
        Me.lblS4FuelVoltWar.Size = New System.Drawing.Size(181, 22)
        Me.lblS4FuelVoltWar.TabIndex = 52
        Me.lblS4FuelVoltWar.Text = "Fuel Theft Warning"
        Me.lblS4FuelVoltWar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4FuelVoltWar, "If enabled, the controller raises an alarm for fuel theft" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chS4FuelVoltWar
        '
        Me.chS4FuelVoltWar.AutoSize = True
        Me.chS4FuelVoltWar.BackColor = System.Drawing.Color.White
        Me.chS4FuelVoltWar.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chS4FuelVoltWar.Checked = True
        Me.chS4FuelVoltWar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chS4FuelVoltWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS4FuelVoltWar.ForeColor = System.Drawing.Color.Black
        Me.chS4FuelVoltWar.Location = New System.Drawing.Point(628, 6)
        Me.chS4FuelVoltWar.Margin = New System.Windows.Forms.Padding(0)
        Me.chS4FuelVoltWar.Name = "chS4FuelVoltWar"
        Me.chS4FuelVoltWar.Size = New System.Drawing.Size(15, 14)
        Me.chS4FuelVoltWar.TabIndex = 54
        Me.chS4FuelVoltWar.UseVisualStyleBackColor = False
        '
        'lblS4FuelVoltCap
        '
        Me.lblS4FuelVoltCap.BackColor = System.Drawing.Color.Transparent
        Me.lblS4FuelVoltCap.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4FuelVoltCap.ForeColor = System.Drawing.Color.Black
        Me.lblS4FuelVoltCap.Location = New System.Drawing.Point(14, 103)
        Me.lblS4FuelVoltCap.Name = "lblS4FuelVoltCap"
        Me.lblS4FuelVoltCap.Size = New System.Drawing.Size(211, 25)
        Me.lblS4FuelVoltCap.TabIndex = 55
        Me.lblS4FuelVoltCap.Text = "Fuel Tank Capacity"
        Me.lblS4FuelVoltCap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4FuelVoltCap, "Capacity of the fuel tank in liters")
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.Location = New System.Drawing.Point(701, 25)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(72, 21)
        Me.Label131.TabIndex = 61
        Me.Label131.Text = "% / hour"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.udS4WarningThreshold)
        Me.Panel6.Controls.Add(Me.chS4WarningEnable)
        Me.Panel6.Controls.Add(Me.lblS4WarningThresholdUnit)
        Me.Panel6.Controls.Add(Me.lblS4ShutdownThreshold)
        Me.Panel6.Controls.Add(Me.lblS4WarningThreshold)
        Me.Panel6.Controls.Add(Me.lblS4ShutdownThresholdUnit)
        Me.Panel6.Controls.Add(Me.Label87)
        Me.Panel6.Controls.Add(Me.udS4ShutdownThreshold)
        Me.Panel6.Controls.Add(Me.chS4ShutdownEnable)
        Me.Panel6.Controls.Add(Me.Label88)
        Me.Panel6.Location = New System.Drawing.Point(8, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(406, 125)
        Me.Panel6.TabIndex = 70
        '
        'udS4WarningThreshold
        '
        Me.udS4WarningThreshold.BackColor = System.Drawing.Color.White
        Me.udS4WarningThreshold.DecimalPlaces = 1
        Me.udS4WarningThreshold.Enabled = False
        Me.udS4WarningThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4WarningThreshold.ForeColor = System.Drawing.Color.Black
        Me.udS4WarningThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udS4WarningThreshold.Location = New System.Drawing.Point(215, 89)
        Me.udS4WarningThreshold.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udS4WarningThreshold.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.udS4WarningThreshold.Name = "udS4WarningThreshold"
        Me.udS4WarningThreshold.Size = New System.Drawing.Size(78, 26)
        Me.udS4WarningThreshold.TabIndex = 65
        Me.udS4WarningThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udS4WarningThreshold.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'chS4WarningEnable
        '
        Me.chS4WarningEnable.AutoSize = True
        Me.chS4WarningEnable.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chS4WarningEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS4WarningEnable.ForeColor = System.Drawing.Color.Black
        Me.chS4WarningEnable.Location = New System.Drawing.Point(215, 69)
        Me.chS4WarningEnable.Name = "chS4WarningEnable"
        Me.chS4WarningEnable.Size = New System.Drawing.Size(15, 14)
        Me.chS4WarningEnable.TabIndex = 64
        Me.chS4WarningEnable.UseVisualStyleBackColor = False
        '
        'lblS4WarningThresholdUnit
        '
        Me.lblS4WarningThresholdUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblS4WarningThresholdUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4WarningThresholdUnit.ForeColor = System.Drawing.Color.Black
        Me.lblS4WarningThresholdUnit.Location = New System.Drawing.Point(300, 93)
        Me.lblS4WarningThresholdUnit.Name = "lblS4WarningThresholdUnit"
        Me.lblS4WarningThresholdUnit.Size = New System.Drawing.Size(52, 21)
        Me.lblS4WarningThresholdUnit.TabIndex = 61
        Me.lblS4WarningThresholdUnit.Text = "mA"
        Me.lblS4WarningThresholdUnit.Visible = False
        '
        'lblS4ShutdownThreshold
        '
        Me.lblS4ShutdownThreshold.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblS4ShutdownThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4ShutdownThreshold.ForeColor = System.Drawing.Color.Black
        Me.lblS4ShutdownThreshold.Location = New System.Drawing.Point(5, 33)
        Me.lblS4ShutdownThreshold.Name = "lblS4ShutdownThreshold"
        Me.lblS4ShutdownThreshold.Size = New System.Drawing.Size(161, 25)
        Me.lblS4ShutdownThreshold.TabIndex = 67
        Me.lblS4ShutdownThreshold.Text = "Shutdown Threshold"
        Me.lblS4ShutdownThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4ShutdownThreshold, "The shutdown threshold for the sensor")
        '
        'lblS4WarningThreshold
        '
        Me.lblS4WarningThreshold.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblS4WarningThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4WarningThreshold.ForeColor = System.Drawing.Color.Black
        Me.lblS4WarningThreshold.Location = New System.Drawing.Point(5, 88)
        Me.lblS4WarningThreshold.Name = "lblS4WarningThreshold"
        Me.lblS4WarningThreshold.Size = New System.Drawing.Size(150, 25)
        Me.lblS4WarningThreshold.TabIndex = 69
        Me.lblS4WarningThreshold.Text = "Warning Threshold"
        Me.lblS4WarningThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4WarningThreshold, "The warning threshold for the sensor")
        '
        'lblS4ShutdownThresholdUnit
        '
        Me.lblS4ShutdownThresholdUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblS4ShutdownThresholdUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4ShutdownThresholdUnit.ForeColor = System.Drawing.Color.Black
        Me.lblS4ShutdownThresholdUnit.Location = New System.Drawing.Point(302, 36)
        Me.lblS4ShutdownThresholdUnit.Name = "lblS4ShutdownThresholdUnit"
        Me.lblS4ShutdownThresholdUnit.Size = New System.Drawing.Size(52, 21)
        Me.lblS4ShutdownThresholdUnit.TabIndex = 60
        Me.lblS4ShutdownThresholdUnit.Text = "mA"
        Me.lblS4ShutdownThresholdUnit.Visible = False
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label87.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(5, 63)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(200, 25)
        Me.Label87.TabIndex = 68
        Me.Label87.Text = "Warning"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label87, "If enabled, the controller gives alarm based on the threshold type and threshold " & _
                "value")
        '
        'udS4ShutdownThreshold
        '
        Me.udS4ShutdownThreshold.BackColor = System.Drawing.Color.White
        Me.udS4ShutdownThreshold.DecimalPlaces = 1
        Me.udS4ShutdownThreshold.Enabled = False
        Me.udS4ShutdownThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4ShutdownThreshold.ForeColor = System.Drawing.Color.Black
        Me.udS4ShutdownThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udS4ShutdownThreshold.Location = New System.Drawing.Point(215, 33)
        Me.udS4ShutdownThreshold.Maximum = New Decimal(New Integer() {98, 0, 0, 65536})
        Me.udS4ShutdownThreshold.Name = "udS4ShutdownThreshold"
        Me.udS4ShutdownThreshold.Size = New System.Drawing.Size(78, 26)
        Me.udS4ShutdownThreshold.TabIndex = 63
        Me.udS4ShutdownThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udS4ShutdownThreshold.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'chS4ShutdownEnable
        '
        Me.chS4ShutdownEnable.AutoSize = True
        Me.chS4ShutdownEnable.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chS4ShutdownEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS4ShutdownEnable.ForeColor = System.Drawing.Color.Black
        Me.chS4ShutdownEnable.Location = New System.Drawing.Point(215, 14)
        Me.chS4ShutdownEnable.Name = "chS4ShutdownEnable"
        Me.chS4ShutdownEnable.Size = New System.Drawing.Size(15, 14)
        Me.chS4ShutdownEnable.TabIndex = 62
        Me.chS4ShutdownEnable.UseVisualStyleBackColor = False
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label88.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(5, 8)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(200, 25)
        Me.Label88.TabIndex = 66
        Me.Label88.Text = "Shutdown"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label88, "If enabled, the controller shuts down the genset based on the threshold type and " & _
                "threshold value")
        '
        'pS4ThresholdType
        '
        Me.pS4ThresholdType.Controls.Add(Me.cbS4ThresholdType)
        Me.pS4ThresholdType.Controls.Add(Me.Label143)
        Me.pS4ThresholdType.Location = New System.Drawing.Point(418, 3)
        Me.pS4ThresholdType.Name = "pS4ThresholdType"
        Me.pS4ThresholdType.Size = New System.Drawing.Size(386, 36)
        Me.pS4ThresholdType.TabIndex = 77
        Me.pS4ThresholdType.Visible = False
        '
        'cbS4ThresholdType
        '
        Me.cbS4ThresholdType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS4ThresholdType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS4ThresholdType.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS4ThresholdType.ForeColor = System.Drawing.Color.Black
        Me.cbS4ThresholdType.FormattingEnabled = True
        Me.cbS4ThresholdType.Items.AddRange(New Object() {"Less Than Threshold", "Greater Than Threshold"})
        Me.cbS4ThresholdType.Location = New System.Drawing.Point(183, 3)
        Me.cbS4ThresholdType.Name = "cbS4ThresholdType"
        Me.cbS4ThresholdType.Size = New System.Drawing.Size(192, 30)
        Me.cbS4ThresholdType.TabIndex = 37
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.Location = New System.Drawing.Point(6, 6)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(130, 25)
        Me.Label143.TabIndex = 38
        Me.Label143.Text = "Threshold Type"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label143, "The threshold type sets the ""Greater than"" or ""Less than"" attribute value for the t" & _
                "hreshold")
        '
        'pS4AuxSensorAlarmName
        '
        Me.pS4AuxSensorAlarmName.Controls.Add(Me.tbS4AuxSensorAlarmName)
        Me.pS4AuxSensorAlarmName.Controls.Add(Me.Label140)
        Me.pS4AuxSensorAlarmName.Location = New System.Drawing.Point(419, 84)
        Me.pS4AuxSensorAlarmName.Name = "pS4AuxSensorAlarmName"
        Me.pS4AuxSensorAlarmName.Size = New System.Drawing.Size(385, 36)
        Me.pS4AuxSensorAlarmName.TabIndex = 74
        Me.pS4AuxSensorAlarmName.Visible = False
        '
        'tbS4AuxSensorAlarmName
        '
        Me.tbS4AuxSensorAlarmName.BackColor = System.Drawing.Color.White
        Me.tbS4AuxSensorAlarmName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbS4AuxSensorAlarmName.ForeColor = System.Drawing.Color.Black
        Me.tbS4AuxSensorAlarmName.Location = New System.Drawing.Point(182, 5)
        Me.tbS4AuxSensorAlarmName.MaxLength = 20
        Me.tbS4AuxSensorAlarmName.Name = "tbS4AuxSensorAlarmName"
        Me.tbS4AuxSensorAlarmName.Size = New System.Drawing.Size(192, 26)
        Me.tbS4AuxSensorAlarmName.TabIndex = 72
        Me.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(2, 6)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(165, 25)
        Me.Label140.TabIndex = 73
        Me.Label140.Text = "Sensor/Alarm Name"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label140, "The sensor name which displays on the controller screen. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The same name is also used if an " & _
                "alarm is raised for the sensor")
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.lblS4CircuitFaultAction)
        Me.Panel8.Controls.Add(Me.CheckBox3)
        Me.Panel8.Controls.Add(Me.cbS4CircuitFaultAction)
        Me.Panel8.Location = New System.Drawing.Point(419, 44)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(385, 36)
        Me.Panel8.TabIndex = 71
        '
        'lblS4CircuitFaultAction
        '
        Me.lblS4CircuitFaultAction.BackColor = System.Drawing.Color.Transparent
        Me.lblS4CircuitFaultAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4CircuitFaultAction.ForeColor = System.Drawing.Color.Black
        Me.lblS4CircuitFaultAction.Location = New System.Drawing.Point(3, 6)
        Me.lblS4CircuitFaultAction.Name = "lblS4CircuitFaultAction"
        Me.lblS4CircuitFaultAction.Size = New System.Drawing.Size(176, 25)
        Me.lblS4CircuitFaultAction.TabIndex = 29
        Me.lblS4CircuitFaultAction.Text = "Circuit Fault Warning"
        Me.lblS4CircuitFaultAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4CircuitFaultAction, "If enabled, the controller raises an alarm if an open circuit is detected")
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.White
        Me.CheckBox3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(185, 9)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 11
        Me.CheckBox3.UseVisualStyleBackColor = False
        Me.CheckBox3.Visible = False
        '
        'cbS4CircuitFaultAction
        '
        Me.cbS4CircuitFaultAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS4CircuitFaultAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS4CircuitFaultAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS4CircuitFaultAction.ForeColor = System.Drawing.Color.Black
        Me.cbS4CircuitFaultAction.FormattingEnabled = True
        Me.cbS4CircuitFaultAction.Items.AddRange(New Object() {"Not used", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbS4CircuitFaultAction.Location = New System.Drawing.Point(183, 3)
        Me.cbS4CircuitFaultAction.Name = "cbS4CircuitFaultAction"
        Me.cbS4CircuitFaultAction.Size = New System.Drawing.Size(192, 30)
        Me.cbS4CircuitFaultAction.TabIndex = 30
        '
        'ComboBox7
        '
        Me.ComboBox7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ComboBox7.ForeColor = System.Drawing.Color.Black
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.ComboBox7.Location = New System.Drawing.Point(246, 21)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(120, 30)
        Me.ComboBox7.TabIndex = 9
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(17, 26)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(206, 25)
        Me.Label104.TabIndex = 27
        Me.Label104.Text = "Low Oil Pressure Action"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label104, "Action to be taken after the input value crosses the set threshold value")
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(17, 63)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(206, 25)
        Me.Label105.TabIndex = 28
        Me.Label105.Text = "Low Oil Pressure Threshold"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label105, "Threshold for which the controller will take the set action")
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.BackColor = System.Drawing.Color.White
        Me.NumericUpDown4.DecimalPlaces = 1
        Me.NumericUpDown4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown4.Location = New System.Drawing.Point(246, 63)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(51, 26)
        Me.NumericUpDown4.TabIndex = 10
        Me.NumericUpDown4.Value = New Decimal(New Integer() {12, 0, 0, 65536})
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(300, 67)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(39, 21)
        Me.Label106.TabIndex = 33
        Me.Label106.Text = "bar"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.ComboBox8)
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox4.Controls.Add(Me.Label136)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 131)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(799, 143)
        Me.GroupBox4.TabIndex = 34
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Calibration Table"
        Me.ttIpSenseCalib.SetToolTip(Me.GroupBox4, "2-D look up table for analog input vs configurable output")
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button4.Enabled = False
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(617, 144)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(162, 35)
        Me.Button4.TabIndex = 32
        Me.Button4.Text = "Save Config Table"
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'ComboBox8
        '
        Me.ComboBox8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ComboBox8.ForeColor = System.Drawing.Color.Black
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(246, 144)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(187, 30)
        Me.ComboBox8.TabIndex = 33
        Me.ComboBox8.Visible = False
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel5.ColumnCount = 11
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.3325!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.841843!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4y10, 10, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4y9, 9, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4y8, 8, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4y7, 7, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4y6, 6, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4y5, 5, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4y4, 4, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4y3, 3, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4y2, 2, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4y1, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4x10, 10, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4x9, 9, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4x8, 8, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4x7, 7, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4x6, 6, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4x5, 5, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4x4, 4, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4x3, 3, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4x2, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label107, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label108, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label109, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label111, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label112, 5, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label113, 6, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label114, 7, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label115, 8, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label116, 9, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label117, 10, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblS4x, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.lblS4y, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbS4x1, 1, 1)
        Me.TableLayoutPanel5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.TableLayoutPanel5.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 28)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(793, 109)
        Me.TableLayoutPanel5.TabIndex = 23
        '
        'tbS4y10
        '
        Me.tbS4y10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4y10.BackColor = System.Drawing.Color.White
        Me.tbS4y10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4y10.ForeColor = System.Drawing.Color.Black
        Me.tbS4y10.Location = New System.Drawing.Point(724, 79)
        Me.tbS4y10.MaxLength = 5
        Me.tbS4y10.Name = "tbS4y10"
        Me.tbS4y10.Size = New System.Drawing.Size(64, 21)
        Me.tbS4y10.TabIndex = 31
        Me.tbS4y10.Text = "0"
        Me.tbS4y10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4y9
        '
        Me.tbS4y9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4y9.BackColor = System.Drawing.Color.White
        Me.tbS4y9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4y9.ForeColor = System.Drawing.Color.Black
        Me.tbS4y9.Location = New System.Drawing.Point(654, 79)
        Me.tbS4y9.MaxLength = 5
        Me.tbS4y9.Name = "tbS4y9"
        Me.tbS4y9.Size = New System.Drawing.Size(62, 21)
        Me.tbS4y9.TabIndex = 30
        Me.tbS4y9.Text = "0"
        Me.tbS4y9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4y8
        '
        Me.tbS4y8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4y8.BackColor = System.Drawing.Color.White
        Me.tbS4y8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4y8.ForeColor = System.Drawing.Color.Black
        Me.tbS4y8.Location = New System.Drawing.Point(584, 79)
        Me.tbS4y8.MaxLength = 5
        Me.tbS4y8.Name = "tbS4y8"
        Me.tbS4y8.Size = New System.Drawing.Size(62, 21)
        Me.tbS4y8.TabIndex = 29
        Me.tbS4y8.Text = "0"
        Me.tbS4y8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4y7
        '
        Me.tbS4y7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4y7.BackColor = System.Drawing.Color.White
        Me.tbS4y7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4y7.ForeColor = System.Drawing.Color.Black
        Me.tbS4y7.Location = New System.Drawing.Point(514, 79)
        Me.tbS4y7.MaxLength = 5
        Me.tbS4y7.Name = "tbS4y7"
        Me.tbS4y7.Size = New System.Drawing.Size(62, 21)
        Me.tbS4y7.TabIndex = 28
        Me.tbS4y7.Text = "0"
        Me.tbS4y7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4y6
        '
        Me.tbS4y6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4y6.BackColor = System.Drawing.Color.White
        Me.tbS4y6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4y6.ForeColor = System.Drawing.Color.Black
        Me.tbS4y6.Location = New System.Drawing.Point(444, 79)
        Me.tbS4y6.MaxLength = 5
        Me.tbS4y6.Name = "tbS4y6"
        Me.tbS4y6.Size = New System.Drawing.Size(62, 21)
        Me.tbS4y6.TabIndex = 27
        Me.tbS4y6.Text = "0"
        Me.tbS4y6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4y5
        '
        Me.tbS4y5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4y5.BackColor = System.Drawing.Color.White
        Me.tbS4y5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4y5.ForeColor = System.Drawing.Color.Black
        Me.tbS4y5.Location = New System.Drawing.Point(374, 79)
        Me.tbS4y5.MaxLength = 5
        Me.tbS4y5.Name = "tbS4y5"
        Me.tbS4y5.Size = New System.Drawing.Size(62, 21)
        Me.tbS4y5.TabIndex = 26
        Me.tbS4y5.Text = "0"
        Me.tbS4y5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4y4
        '
        Me.tbS4y4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4y4.BackColor = System.Drawing.Color.White
        Me.tbS4y4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4y4.ForeColor = System.Drawing.Color.Black
        Me.tbS4y4.Location = New System.Drawing.Point(304, 79)
        Me.tbS4y4.MaxLength = 5
        Me.tbS4y4.Name = "tbS4y4"
        Me.tbS4y4.Size = New System.Drawing.Size(62, 21)
        Me.tbS4y4.TabIndex = 25
        Me.tbS4y4.Text = "0"
        Me.tbS4y4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4y3
        '
        Me.tbS4y3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4y3.BackColor = System.Drawing.Color.White
        Me.tbS4y3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4y3.ForeColor = System.Drawing.Color.Black
        Me.tbS4y3.Location = New System.Drawing.Point(234, 79)
        Me.tbS4y3.MaxLength = 5
        Me.tbS4y3.Name = "tbS4y3"
        Me.tbS4y3.Size = New System.Drawing.Size(62, 21)
        Me.tbS4y3.TabIndex = 24
        Me.tbS4y3.Text = "0"
        Me.tbS4y3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4y2
        '
        Me.tbS4y2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4y2.BackColor = System.Drawing.Color.White
        Me.tbS4y2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4y2.ForeColor = System.Drawing.Color.Black
        Me.tbS4y2.Location = New System.Drawing.Point(164, 79)
        Me.tbS4y2.MaxLength = 5
        Me.tbS4y2.Name = "tbS4y2"
        Me.tbS4y2.Size = New System.Drawing.Size(62, 21)
        Me.tbS4y2.TabIndex = 23
        Me.tbS4y2.Text = "0"
        Me.tbS4y2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4y1
        '
        Me.tbS4y1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4y1.BackColor = System.Drawing.Color.White
        Me.tbS4y1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4y1.ForeColor = System.Drawing.Color.Black
        Me.tbS4y1.Location = New System.Drawing.Point(94, 79)
        Me.tbS4y1.MaxLength = 5
        Me.tbS4y1.Name = "tbS4y1"
        Me.tbS4y1.Size = New System.Drawing.Size(62, 21)
        Me.tbS4y1.TabIndex = 22
        Me.tbS4y1.Text = "0"
        Me.tbS4y1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4x10
        '
        Me.tbS4x10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4x10.BackColor = System.Drawing.Color.White
        Me.tbS4x10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4x10.ForeColor = System.Drawing.Color.Black
        Me.tbS4x10.Location = New System.Drawing.Point(724, 44)
        Me.tbS4x10.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS4x10.MaxLength = 3
        Me.tbS4x10.Name = "tbS4x10"
        Me.tbS4x10.Size = New System.Drawing.Size(64, 21)
        Me.tbS4x10.TabIndex = 21
        Me.tbS4x10.Text = "4"
        Me.tbS4x10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4x9
        '
        Me.tbS4x9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4x9.BackColor = System.Drawing.Color.White
        Me.tbS4x9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4x9.ForeColor = System.Drawing.Color.Black
        Me.tbS4x9.Location = New System.Drawing.Point(653, 44)
        Me.tbS4x9.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS4x9.MaxLength = 3
        Me.tbS4x9.Name = "tbS4x9"
        Me.tbS4x9.Size = New System.Drawing.Size(64, 21)
        Me.tbS4x9.TabIndex = 20
        Me.tbS4x9.Text = "4"
        Me.tbS4x9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4x8
        '
        Me.tbS4x8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4x8.BackColor = System.Drawing.Color.White
        Me.tbS4x8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4x8.ForeColor = System.Drawing.Color.Black
        Me.tbS4x8.Location = New System.Drawing.Point(583, 44)
        Me.tbS4x8.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS4x8.MaxLength = 3
        Me.tbS4x8.Name = "tbS4x8"
        Me.tbS4x8.Size = New System.Drawing.Size(64, 21)
        Me.tbS4x8.TabIndex = 19
        Me.tbS4x8.Text = "4"
        Me.tbS4x8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4x7
        '
        Me.tbS4x7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4x7.BackColor = System.Drawing.Color.White
        Me.tbS4x7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4x7.ForeColor = System.Drawing.Color.Black
        Me.tbS4x7.Location = New System.Drawing.Point(513, 44)
        Me.tbS4x7.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS4x7.MaxLength = 3
        Me.tbS4x7.Name = "tbS4x7"
        Me.tbS4x7.Size = New System.Drawing.Size(64, 21)
        Me.tbS4x7.TabIndex = 18
        Me.tbS4x7.Text = "4"
        Me.tbS4x7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4x6
        '
        Me.tbS4x6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4x6.BackColor = System.Drawing.Color.White
        Me.tbS4x6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4x6.ForeColor = System.Drawing.Color.Black
        Me.tbS4x6.Location = New System.Drawing.Point(443, 44)
        Me.tbS4x6.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS4x6.MaxLength = 3
        Me.tbS4x6.Name = "tbS4x6"
        Me.tbS4x6.Size = New System.Drawing.Size(64, 21)
        Me.tbS4x6.TabIndex = 17
        Me.tbS4x6.Text = "4"
        Me.tbS4x6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4x5
        '
        Me.tbS4x5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4x5.BackColor = System.Drawing.Color.White
        Me.tbS4x5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4x5.ForeColor = System.Drawing.Color.Black
        Me.tbS4x5.Location = New System.Drawing.Point(373, 44)
        Me.tbS4x5.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS4x5.MaxLength = 3
        Me.tbS4x5.Name = "tbS4x5"
        Me.tbS4x5.Size = New System.Drawing.Size(64, 21)
        Me.tbS4x5.TabIndex = 16
        Me.tbS4x5.Text = "4"
        Me.tbS4x5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4x4
        '
        Me.tbS4x4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4x4.BackColor = System.Drawing.Color.White
        Me.tbS4x4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4x4.ForeColor = System.Drawing.Color.Black
        Me.tbS4x4.Location = New System.Drawing.Point(303, 44)
        Me.tbS4x4.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS4x4.MaxLength = 3
        Me.tbS4x4.Name = "tbS4x4"
        Me.tbS4x4.Size = New System.Drawing.Size(64, 21)
        Me.tbS4x4.TabIndex = 15
        Me.tbS4x4.Text = "4"
        Me.tbS4x4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS4x3
        '
        Me.tbS4x3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4x3.BackColor = System.Drawing.Color.White
        Me.tbS4x3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4x3.ForeColor = System.Drawing.Color.Black
        Me.tbS4x3.Location = New System.Drawing.Point(233, 44)
        Me.tbS4x3.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS4x3.MaxLength = 3
        Me.tbS4x3.Name = "tbS4x3"
        Me.tbS4x3.Size = New System.Drawing.Size(64, 21)
        Me.tbS4x3.TabIndex = 14
        Me.tbS4x3.Text = "4"
    End Sub

End Class
