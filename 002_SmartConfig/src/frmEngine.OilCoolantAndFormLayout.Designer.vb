Partial Class frmEngine
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.chEngNewSpeed.Location = New System.Drawing.Point(129, 30)
        Me.chEngNewSpeed.Name = "chEngNewSpeed"
        Me.chEngNewSpeed.Size = New System.Drawing.Size(15, 14)
        Me.chEngNewSpeed.TabIndex = 93
        Me.chEngNewSpeed.UseVisualStyleBackColor = False
        Me.lblEngNewSpeed.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewSpeed.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewSpeed.Location = New System.Drawing.Point(9, 24)
        Me.lblEngNewSpeed.Name = "lblEngNewSpeed"
        Me.lblEngNewSpeed.Size = New System.Drawing.Size(89, 25)
        Me.lblEngNewSpeed.TabIndex = 92
        Me.lblEngNewSpeed.Text = "Speed"
        Me.lblEngNewSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewSpeed, "An option to read and monitor the value of oil pressure from the ECU.")
        '
        'gbEngMeasurefrmECU
        '
        Me.gbEngMeasurefrmECU.Controls.Add(Me.chEngNewBattVolt)
        Me.gbEngMeasurefrmECU.Controls.Add(Me.lblEngNewBattVolt)
        Me.gbEngMeasurefrmECU.Controls.Add(Me.chEngNewRunHrs)
        Me.gbEngMeasurefrmECU.Controls.Add(Me.lblEngNewRunHrs)
        Me.gbEngMeasurefrmECU.Controls.Add(Me.chEngNewEngSpeed)
        Me.gbEngMeasurefrmECU.Controls.Add(Me.lblEngNewEngSpeed)
        Me.gbEngMeasurefrmECU.Controls.Add(Me.chEngNewCoolTemp)
        Me.gbEngMeasurefrmECU.Controls.Add(Me.lblEngNewCoolTemp)
        Me.gbEngMeasurefrmECU.Controls.Add(Me.chEngNewLOP)
        Me.gbEngMeasurefrmECU.Controls.Add(Me.lblEngNewLOP)
        Me.gbEngMeasurefrmECU.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.gbEngMeasurefrmECU.Location = New System.Drawing.Point(7, 46)
        Me.gbEngMeasurefrmECU.Name = "gbEngMeasurefrmECU"
        Me.gbEngMeasurefrmECU.Size = New System.Drawing.Size(413, 116)
        Me.gbEngMeasurefrmECU.TabIndex = 93
        Me.gbEngMeasurefrmECU.TabStop = False
        Me.gbEngMeasurefrmECU.Text = "Measurements From ECU"
        '
        'chEngNewBattVolt
        '
        Me.chEngNewBattVolt.AutoSize = True
        Me.chEngNewBattVolt.Enabled = False
        Me.chEngNewBattVolt.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngNewBattVolt.ForeColor = System.Drawing.Color.Black
        Me.chEngNewBattVolt.Location = New System.Drawing.Point(366, 57)
        Me.chEngNewBattVolt.Name = "chEngNewBattVolt"
        Me.chEngNewBattVolt.Size = New System.Drawing.Size(15, 14)
        Me.chEngNewBattVolt.TabIndex = 101
        Me.chEngNewBattVolt.UseVisualStyleBackColor = False
        '
        'lblEngNewBattVolt
        '
        Me.lblEngNewBattVolt.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngNewBattVolt.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewBattVolt.Location = New System.Drawing.Point(220, 51)
        Me.lblEngNewBattVolt.Name = "lblEngNewBattVolt"
        Me.lblEngNewBattVolt.Size = New System.Drawing.Size(116, 25)
        Me.lblEngNewBattVolt.TabIndex = 100
        Me.lblEngNewBattVolt.Text = "Battery Voltage"
        Me.lblEngNewBattVolt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewBattVolt, "An option to read and monitor the value of oil pressure from the ECU.")
        '
        'chEngNewRunHrs
        '
        Me.chEngNewRunHrs.AutoSize = True
        Me.chEngNewRunHrs.Enabled = False
        Me.chEngNewRunHrs.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngNewRunHrs.ForeColor = System.Drawing.Color.Black
        Me.chEngNewRunHrs.Location = New System.Drawing.Point(366, 28)
        Me.chEngNewRunHrs.Name = "chEngNewRunHrs"
        Me.chEngNewRunHrs.Size = New System.Drawing.Size(15, 14)
        Me.chEngNewRunHrs.TabIndex = 99
        Me.chEngNewRunHrs.UseVisualStyleBackColor = False
        '
        'lblEngNewRunHrs
        '
        Me.lblEngNewRunHrs.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngNewRunHrs.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewRunHrs.Location = New System.Drawing.Point(220, 22)
        Me.lblEngNewRunHrs.Name = "lblEngNewRunHrs"
        Me.lblEngNewRunHrs.Size = New System.Drawing.Size(116, 25)
        Me.lblEngNewRunHrs.TabIndex = 98
        Me.lblEngNewRunHrs.Text = "Running Hours"
        Me.lblEngNewRunHrs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewRunHrs, "An option to read and monitor the value of oil pressure from the ECU.")
        '
        'chEngNewEngSpeed
        '
        Me.chEngNewEngSpeed.AutoSize = True
        Me.chEngNewEngSpeed.Enabled = False
        Me.chEngNewEngSpeed.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngNewEngSpeed.ForeColor = System.Drawing.Color.Black
        Me.chEngNewEngSpeed.Location = New System.Drawing.Point(165, 89)
        Me.chEngNewEngSpeed.Name = "chEngNewEngSpeed"
        Me.chEngNewEngSpeed.Size = New System.Drawing.Size(15, 14)
        Me.chEngNewEngSpeed.TabIndex = 97
        Me.chEngNewEngSpeed.UseVisualStyleBackColor = False
        '
        'lblEngNewEngSpeed
        '
        Me.lblEngNewEngSpeed.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewEngSpeed.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewEngSpeed.Location = New System.Drawing.Point(9, 83)
        Me.lblEngNewEngSpeed.Name = "lblEngNewEngSpeed"
        Me.lblEngNewEngSpeed.Size = New System.Drawing.Size(135, 25)
        Me.lblEngNewEngSpeed.TabIndex = 96
        Me.lblEngNewEngSpeed.Text = "Engine Speed"
        Me.lblEngNewEngSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewEngSpeed, "An option to read and monitor the value of oil pressure from the ECU.")
        '
        'chEngNewCoolTemp
        '
        Me.chEngNewCoolTemp.AutoSize = True
        Me.chEngNewCoolTemp.Enabled = False
        Me.chEngNewCoolTemp.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngNewCoolTemp.ForeColor = System.Drawing.Color.Black
        Me.chEngNewCoolTemp.Location = New System.Drawing.Point(165, 58)
        Me.chEngNewCoolTemp.Name = "chEngNewCoolTemp"
        Me.chEngNewCoolTemp.Size = New System.Drawing.Size(15, 14)
        Me.chEngNewCoolTemp.TabIndex = 95
        Me.chEngNewCoolTemp.UseVisualStyleBackColor = False
        '
        'lblEngNewCoolTemp
        '
        Me.lblEngNewCoolTemp.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewCoolTemp.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewCoolTemp.Location = New System.Drawing.Point(9, 52)
        Me.lblEngNewCoolTemp.Name = "lblEngNewCoolTemp"
        Me.lblEngNewCoolTemp.Size = New System.Drawing.Size(150, 25)
        Me.lblEngNewCoolTemp.TabIndex = 94
        Me.lblEngNewCoolTemp.Text = "Coolant Temperature"
        Me.lblEngNewCoolTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewCoolTemp, "An option to read and monitor the value of oil pressure from the ECU.")
        '
        'chEngNewLOP
        '
        Me.chEngNewLOP.AutoSize = True
        Me.chEngNewLOP.Enabled = False
        Me.chEngNewLOP.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngNewLOP.ForeColor = System.Drawing.Color.Black
        Me.chEngNewLOP.Location = New System.Drawing.Point(165, 30)
        Me.chEngNewLOP.Name = "chEngNewLOP"
        Me.chEngNewLOP.Size = New System.Drawing.Size(15, 14)
        Me.chEngNewLOP.TabIndex = 93
        Me.chEngNewLOP.UseVisualStyleBackColor = False
        '
        'lblEngNewLOP
        '
        Me.lblEngNewLOP.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewLOP.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewLOP.Location = New System.Drawing.Point(9, 24)
        Me.lblEngNewLOP.Name = "lblEngNewLOP"
        Me.lblEngNewLOP.Size = New System.Drawing.Size(135, 25)
        Me.lblEngNewLOP.TabIndex = 92
        Me.lblEngNewLOP.Text = "Lube Oil Pressure"
        Me.lblEngNewLOP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewLOP, "An option to read and monitor the value of oil pressure from the ECU.")
        '
        'cbEngNewEngType
        '
        Me.cbEngNewEngType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngNewEngType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngNewEngType.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngNewEngType.ForeColor = System.Drawing.Color.Black
        Me.cbEngNewEngType.FormattingEnabled = True
        Me.cbEngNewEngType.Items.AddRange(New Object() {"None", "Generic J1939", "Scania", "Volvo", "Iveco", "Deutz - EMR", "MTU", "Cummins"})
        Me.cbEngNewEngType.Location = New System.Drawing.Point(171, 6)
        Me.cbEngNewEngType.Name = "cbEngNewEngType"
        Me.cbEngNewEngType.Size = New System.Drawing.Size(228, 30)
        Me.cbEngNewEngType.TabIndex = 92
        '
        'lblEngNewEngType
        '
        Me.lblEngNewEngType.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewEngType.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewEngType.Location = New System.Drawing.Point(19, 7)
        Me.lblEngNewEngType.Name = "lblEngNewEngType"
        Me.lblEngNewEngType.Size = New System.Drawing.Size(146, 26)
        Me.lblEngNewEngType.TabIndex = 91
        Me.lblEngNewEngType.Text = "Engine Type"
        Me.lblEngNewEngType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewEngType, "Select the type of ECU that will communicate with GCU.")
        '
        'tpEngOilPressure
        '
        Me.tpEngOilPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngOilPressure.Controls.Add(Me.pEngOilPressure)
        Me.tpEngOilPressure.Location = New System.Drawing.Point(4, 27)
        Me.tpEngOilPressure.Name = "tpEngOilPressure"
        Me.tpEngOilPressure.Size = New System.Drawing.Size(875, 558)
        Me.tpEngOilPressure.TabIndex = 6
        Me.tpEngOilPressure.Text = "Lube Oil Pressure"
        Me.tpEngOilPressure.UseVisualStyleBackColor = True
        '
        'pEngOilPressure
        '
        Me.pEngOilPressure.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEngOilPressure.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEngOilPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEngOilPressure.Controls.Add(Me.cbLOPAction)
        Me.pEngOilPressure.Controls.Add(Me.PictureBox6)
        Me.pEngOilPressure.Controls.Add(Me.cbEngOPFaultAct)
        Me.pEngOilPressure.Controls.Add(Me.lblEngOPFaultAct)
        Me.pEngOilPressure.Controls.Add(Me.chEngLowLvlWar)
        Me.pEngOilPressure.Controls.Add(Me.lblEngLowLvlWar)
        Me.pEngOilPressure.Controls.Add(Me.Label43)
        Me.pEngOilPressure.Controls.Add(Me.udEngLowLvlWarThresh)
        Me.pEngOilPressure.Controls.Add(Me.lblEngLowLvlWarThresh)
        Me.pEngOilPressure.Controls.Add(Me.Label41)
        Me.pEngOilPressure.Controls.Add(Me.udEngLowLvlShutThresh)
        Me.pEngOilPressure.Controls.Add(Me.lblEngLowLvlShutThresh)
        Me.pEngOilPressure.Controls.Add(Me.chEngLowLvlShut)
        Me.pEngOilPressure.Controls.Add(Me.lblEngLowLvlShut)
        Me.pEngOilPressure.Controls.Add(Me.Label47)
        Me.pEngOilPressure.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.pEngOilPressure.ForeColor = System.Drawing.Color.Black
        Me.pEngOilPressure.Location = New System.Drawing.Point(220, 160)
        Me.pEngOilPressure.Name = "pEngOilPressure"
        Me.pEngOilPressure.Size = New System.Drawing.Size(433, 189)
        Me.pEngOilPressure.TabIndex = 9
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox6.Image = My.Resources.Resources.VTA_Oil_Light_Icon_2
        Me.PictureBox6.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 85
        Me.PictureBox6.TabStop = False
        '
        'cbEngOPFaultAct
        '
        Me.cbEngOPFaultAct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngOPFaultAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngOPFaultAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngOPFaultAct.ForeColor = System.Drawing.Color.Black
        Me.cbEngOPFaultAct.FormattingEnabled = True
        Me.cbEngOPFaultAct.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngOPFaultAct.Location = New System.Drawing.Point(231, 190)
        Me.cbEngOPFaultAct.Name = "cbEngOPFaultAct"
        Me.cbEngOPFaultAct.Size = New System.Drawing.Size(149, 30)
        Me.cbEngOPFaultAct.TabIndex = 84
        '
        'lblEngOPFaultAct
        '
        Me.lblEngOPFaultAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngOPFaultAct.ForeColor = System.Drawing.Color.Black
        Me.lblEngOPFaultAct.Location = New System.Drawing.Point(15, 192)
        Me.lblEngOPFaultAct.Name = "lblEngOPFaultAct"
        Me.lblEngOPFaultAct.Size = New System.Drawing.Size(158, 26)
        Me.lblEngOPFaultAct.TabIndex = 83
        Me.lblEngOPFaultAct.Text = "Circuit Fault Action"
        Me.lblEngOPFaultAct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngOPFaultAct, "The controller takes an action in-case if an open circuit is detected.")
        '
        'chEngLowLvlWar
        '
        Me.chEngLowLvlWar.AutoSize = True
        Me.chEngLowLvlWar.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngLowLvlWar.ForeColor = System.Drawing.Color.Black
        Me.chEngLowLvlWar.Location = New System.Drawing.Point(231, 131)
        Me.chEngLowLvlWar.Name = "chEngLowLvlWar"
        Me.chEngLowLvlWar.Size = New System.Drawing.Size(15, 14)
        Me.chEngLowLvlWar.TabIndex = 35
        Me.chEngLowLvlWar.UseVisualStyleBackColor = False
        '
        'lblEngLowLvlWar
        '
        Me.lblEngLowLvlWar.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngLowLvlWar.ForeColor = System.Drawing.Color.Black
        Me.lblEngLowLvlWar.Location = New System.Drawing.Point(15, 125)
        Me.lblEngLowLvlWar.Name = "lblEngLowLvlWar"
        Me.lblEngLowLvlWar.Size = New System.Drawing.Size(160, 25)
        Me.lblEngLowLvlWar.TabIndex = 34
        Me.lblEngLowLvlWar.Text = "Low Level Warning"
        Me.lblEngLowLvlWar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngLowLvlWar, "If enabled and oil pressure is detected below the set threshold then the controll" & _
                "er raises an alarm." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(297, 159)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(34, 23)
        Me.Label43.TabIndex = 33
        Me.Label43.Text = "Bar"
        '
        'udEngLowLvlWarThresh
        '
        Me.udEngLowLvlWarThresh.BackColor = System.Drawing.Color.White
        Me.udEngLowLvlWarThresh.DecimalPlaces = 1
        Me.udEngLowLvlWarThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udEngLowLvlWarThresh.ForeColor = System.Drawing.Color.Black
        Me.udEngLowLvlWarThresh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udEngLowLvlWarThresh.Location = New System.Drawing.Point(231, 156)
        Me.udEngLowLvlWarThresh.Maximum = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.udEngLowLvlWarThresh.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.udEngLowLvlWarThresh.Name = "udEngLowLvlWarThresh"
        Me.udEngLowLvlWarThresh.Size = New System.Drawing.Size(60, 25)
        Me.udEngLowLvlWarThresh.TabIndex = 32
        Me.udEngLowLvlWarThresh.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblEngLowLvlWarThresh
        '
        Me.lblEngLowLvlWarThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngLowLvlWarThresh.ForeColor = System.Drawing.Color.Black
        Me.lblEngLowLvlWarThresh.Location = New System.Drawing.Point(15, 156)
        Me.lblEngLowLvlWarThresh.Name = "lblEngLowLvlWarThresh"
        Me.lblEngLowLvlWarThresh.Size = New System.Drawing.Size(160, 25)
        Me.lblEngLowLvlWarThresh.TabIndex = 31
        Me.lblEngLowLvlWarThresh.Text = "Warning Threshold"
        Me.lblEngLowLvlWarThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngLowLvlWarThresh, "If oil pressure is detected below the set threshold then the controller will rais" & _
                "e an alarm." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(298, 97)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(34, 23)
        Me.Label41.TabIndex = 30
        Me.Label41.Text = "Bar"
        '
        'udEngLowLvlShutThresh
        '
        Me.udEngLowLvlShutThresh.BackColor = System.Drawing.Color.White
        Me.udEngLowLvlShutThresh.DecimalPlaces = 1
        Me.udEngLowLvlShutThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udEngLowLvlShutThresh.ForeColor = System.Drawing.Color.Black
        Me.udEngLowLvlShutThresh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udEngLowLvlShutThresh.Location = New System.Drawing.Point(231, 94)
        Me.udEngLowLvlShutThresh.Maximum = New Decimal(New Integer() {98, 0, 0, 65536})
        Me.udEngLowLvlShutThresh.Name = "udEngLowLvlShutThresh"
        Me.udEngLowLvlShutThresh.Size = New System.Drawing.Size(60, 25)
        Me.udEngLowLvlShutThresh.TabIndex = 29
        Me.udEngLowLvlShutThresh.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblEngLowLvlShutThresh
        '
        Me.lblEngLowLvlShutThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngLowLvlShutThresh.ForeColor = System.Drawing.Color.Black
        Me.lblEngLowLvlShutThresh.Location = New System.Drawing.Point(15, 94)
        Me.lblEngLowLvlShutThresh.Name = "lblEngLowLvlShutThresh"
        Me.lblEngLowLvlShutThresh.Size = New System.Drawing.Size(160, 25)
        Me.lblEngLowLvlShutThresh.TabIndex = 28
        Me.lblEngLowLvlShutThresh.Text = "Shutdown Threshold"
        Me.lblEngLowLvlShutThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngLowLvlShutThresh, "If oil pressure is detected below the set threshold then the controller will rais" & _
                "e an alarm." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chEngLowLvlShut
        '
        Me.chEngLowLvlShut.AutoSize = True
        Me.chEngLowLvlShut.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngLowLvlShut.ForeColor = System.Drawing.Color.Black
        Me.chEngLowLvlShut.Location = New System.Drawing.Point(231, 65)
        Me.chEngLowLvlShut.Name = "chEngLowLvlShut"
        Me.chEngLowLvlShut.Size = New System.Drawing.Size(15, 14)
        Me.chEngLowLvlShut.TabIndex = 7
        Me.chEngLowLvlShut.UseVisualStyleBackColor = False
        '
        'lblEngLowLvlShut
        '
        Me.lblEngLowLvlShut.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngLowLvlShut.ForeColor = System.Drawing.Color.Black
        Me.lblEngLowLvlShut.Location = New System.Drawing.Point(15, 60)
        Me.lblEngLowLvlShut.Name = "lblEngLowLvlShut"
        Me.lblEngLowLvlShut.Size = New System.Drawing.Size(160, 25)
        Me.lblEngLowLvlShut.TabIndex = 6
        Me.lblEngLowLvlShut.Text = "Low Level Shutdown"
        Me.lblEngLowLvlShut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngLowLvlShut, "If enabled and the oil pressure is detected below the set threshold then the cont" & _
                "roller raises an alarm." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label47.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(0, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(431, 50)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "Lube Oil Pressure"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpEngCoolTemp
        '
        Me.tpEngCoolTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngCoolTemp.Controls.Add(Me.pEngCoolantTemp)
        Me.tpEngCoolTemp.Location = New System.Drawing.Point(4, 27)
        Me.tpEngCoolTemp.Name = "tpEngCoolTemp"
        Me.tpEngCoolTemp.Size = New System.Drawing.Size(875, 558)
        Me.tpEngCoolTemp.TabIndex = 7
        Me.tpEngCoolTemp.Text = "Engine Coolant Temperature"
        Me.tpEngCoolTemp.UseVisualStyleBackColor = True
        '
        'pEngCoolantTemp
        '
        Me.pEngCoolantTemp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEngCoolantTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEngCoolantTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEngCoolantTemp.Controls.Add(Me.cbCoolTempAction)
        Me.pEngCoolantTemp.Controls.Add(Me.Label50)
        Me.pEngCoolantTemp.Controls.Add(Me.Label52)
        Me.pEngCoolantTemp.Controls.Add(Me.PictureBox7)
        Me.pEngCoolantTemp.Controls.Add(Me.cbEngCTempCktFltAct)
        Me.pEngCoolantTemp.Controls.Add(Me.lblEngCTempCktFltAct)
        Me.pEngCoolantTemp.Controls.Add(Me.chEngHighLvlWar)
        Me.pEngCoolantTemp.Controls.Add(Me.lblEngHighLvlWar)
        Me.pEngCoolantTemp.Controls.Add(Me.udEngHighLvlWarThresh)
        Me.pEngCoolantTemp.Controls.Add(Me.lblEngHighLvlWarThresh)
        Me.pEngCoolantTemp.Controls.Add(Me.udEngHighLvlShutThresh)
        Me.pEngCoolantTemp.Controls.Add(Me.lblEngHighLvlShutThresh)
        Me.pEngCoolantTemp.Controls.Add(Me.chEngHighLvlShut)
        Me.pEngCoolantTemp.Controls.Add(Me.lblEngHighLvlShut)
        Me.pEngCoolantTemp.Controls.Add(Me.Label55)
        Me.pEngCoolantTemp.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.pEngCoolantTemp.ForeColor = System.Drawing.Color.Black
        Me.pEngCoolantTemp.Location = New System.Drawing.Point(220, 160)
        Me.pEngCoolantTemp.Name = "pEngCoolantTemp"
        Me.pEngCoolantTemp.Size = New System.Drawing.Size(433, 190)
        Me.pEngCoolantTemp.TabIndex = 10
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label50.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(297, 157)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(35, 21)
        Me.Label50.TabIndex = 87
        Me.Label50.Text = "°C"
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label52.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(297, 96)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(35, 21)
        Me.Label52.TabIndex = 86
        Me.Label52.Text = "°C"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox7.Image = My.Resources.Resources.Coolant_Temp
        Me.PictureBox7.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 85
        Me.PictureBox7.TabStop = False
        '
        'cbEngCTempCktFltAct
        '
        Me.cbEngCTempCktFltAct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngCTempCktFltAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngCTempCktFltAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngCTempCktFltAct.ForeColor = System.Drawing.Color.Black
        Me.cbEngCTempCktFltAct.FormattingEnabled = True
        Me.cbEngCTempCktFltAct.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngCTempCktFltAct.Location = New System.Drawing.Point(231, 190)
        Me.cbEngCTempCktFltAct.Name = "cbEngCTempCktFltAct"
        Me.cbEngCTempCktFltAct.Size = New System.Drawing.Size(149, 30)
        Me.cbEngCTempCktFltAct.TabIndex = 84
        '
        'lblEngCTempCktFltAct
        '
        Me.lblEngCTempCktFltAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngCTempCktFltAct.ForeColor = System.Drawing.Color.Black
        Me.lblEngCTempCktFltAct.Location = New System.Drawing.Point(15, 192)
        Me.lblEngCTempCktFltAct.Name = "lblEngCTempCktFltAct"
        Me.lblEngCTempCktFltAct.Size = New System.Drawing.Size(158, 26)
        Me.lblEngCTempCktFltAct.TabIndex = 83
        Me.lblEngCTempCktFltAct.Text = "Circuit Fault Action"
        Me.lblEngCTempCktFltAct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngCTempCktFltAct, "The controller takes an action in-case if an open circuit is detected.")
        '
        'chEngHighLvlWar
        '
        Me.chEngHighLvlWar.AutoSize = True
        Me.chEngHighLvlWar.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngHighLvlWar.ForeColor = System.Drawing.Color.Black
        Me.chEngHighLvlWar.Location = New System.Drawing.Point(231, 131)
        Me.chEngHighLvlWar.Name = "chEngHighLvlWar"
        Me.chEngHighLvlWar.Size = New System.Drawing.Size(15, 14)
        Me.chEngHighLvlWar.TabIndex = 35
        Me.chEngHighLvlWar.UseVisualStyleBackColor = False
        '
        'lblEngHighLvlWar
        '
        Me.lblEngHighLvlWar.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngHighLvlWar.ForeColor = System.Drawing.Color.Black
        Me.lblEngHighLvlWar.Location = New System.Drawing.Point(15, 125)
        Me.lblEngHighLvlWar.Name = "lblEngHighLvlWar"
        Me.lblEngHighLvlWar.Size = New System.Drawing.Size(160, 25)
        Me.lblEngHighLvlWar.TabIndex = 34
        Me.lblEngHighLvlWar.Text = "High Level Warning"
        Me.lblEngHighLvlWar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngHighLvlWar, "If enabled and the engine temperature is detected above the set threshold then th" & _
                "e controller raises an alarm." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'udEngHighLvlWarThresh
        '
        Me.udEngHighLvlWarThresh.BackColor = System.Drawing.Color.White
        Me.udEngHighLvlWarThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udEngHighLvlWarThresh.ForeColor = System.Drawing.Color.Black
        Me.udEngHighLvlWarThresh.Location = New System.Drawing.Point(231, 155)
        Me.udEngHighLvlWarThresh.Maximum = New Decimal(New Integer() {298, 0, 0, 0})
        Me.udEngHighLvlWarThresh.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udEngHighLvlWarThresh.Name = "udEngHighLvlWarThresh"
        Me.udEngHighLvlWarThresh.Size = New System.Drawing.Size(60, 25)
        Me.udEngHighLvlWarThresh.TabIndex = 32
        Me.udEngHighLvlWarThresh.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'lblEngHighLvlWarThresh
        '
        Me.lblEngHighLvlWarThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngHighLvlWarThresh.ForeColor = System.Drawing.Color.Black
        Me.lblEngHighLvlWarThresh.Location = New System.Drawing.Point(15, 156)
        Me.lblEngHighLvlWarThresh.Name = "lblEngHighLvlWarThresh"
        Me.lblEngHighLvlWarThresh.Size = New System.Drawing.Size(160, 25)
        Me.lblEngHighLvlWarThresh.TabIndex = 31
        Me.lblEngHighLvlWarThresh.Text = "Warning Threshold"
        Me.lblEngHighLvlWarThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngHighLvlWarThresh, "If engine temperature is detected above the set threshold then the controller wil" & _
                "l raise an alarm." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'udEngHighLvlShutThresh
        '
        Me.udEngHighLvlShutThresh.BackColor = System.Drawing.Color.White
        Me.udEngHighLvlShutThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udEngHighLvlShutThresh.ForeColor = System.Drawing.Color.Black
        Me.udEngHighLvlShutThresh.Location = New System.Drawing.Point(231, 95)
        Me.udEngHighLvlShutThresh.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udEngHighLvlShutThresh.Minimum = New Decimal(New Integer() {27, 0, 0, 0})
        Me.udEngHighLvlShutThresh.Name = "udEngHighLvlShutThresh"
        Me.udEngHighLvlShutThresh.Size = New System.Drawing.Size(60, 25)
        Me.udEngHighLvlShutThresh.TabIndex = 29
        Me.udEngHighLvlShutThresh.Value = New Decimal(New Integer() {27, 0, 0, 0})
        '
        'lblEngHighLvlShutThresh
        '
        Me.lblEngHighLvlShutThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngHighLvlShutThresh.ForeColor = System.Drawing.Color.Black
        Me.lblEngHighLvlShutThresh.Location = New System.Drawing.Point(15, 95)
        Me.lblEngHighLvlShutThresh.Name = "lblEngHighLvlShutThresh"
        Me.lblEngHighLvlShutThresh.Size = New System.Drawing.Size(160, 25)
        Me.lblEngHighLvlShutThresh.TabIndex = 28
        Me.lblEngHighLvlShutThresh.Text = "Shutdown Threshold"
        Me.lblEngHighLvlShutThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngHighLvlShutThresh, "If engine temperature is detected above the set threshold then the controller wil" & _
                "l raise an alarm." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chEngHighLvlShut
        '
        Me.chEngHighLvlShut.AutoSize = True
        Me.chEngHighLvlShut.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngHighLvlShut.ForeColor = System.Drawing.Color.Black
        Me.chEngHighLvlShut.Location = New System.Drawing.Point(231, 66)
        Me.chEngHighLvlShut.Name = "chEngHighLvlShut"
        Me.chEngHighLvlShut.Size = New System.Drawing.Size(15, 14)
        Me.chEngHighLvlShut.TabIndex = 7
        Me.chEngHighLvlShut.UseVisualStyleBackColor = False
        '
        'lblEngHighLvlShut
        '
        Me.lblEngHighLvlShut.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngHighLvlShut.ForeColor = System.Drawing.Color.Black
        Me.lblEngHighLvlShut.Location = New System.Drawing.Point(15, 62)
        Me.lblEngHighLvlShut.Name = "lblEngHighLvlShut"
        Me.lblEngHighLvlShut.Size = New System.Drawing.Size(160, 25)
        Me.lblEngHighLvlShut.TabIndex = 6
        Me.lblEngHighLvlShut.Text = "High Level Shutdown"
        Me.lblEngHighLvlShut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngHighLvlShut, "If enabled and the engine temperature is detected above the set threshold then th" & _
                "e controller raises an alarm." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label55.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(0, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(431, 53)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "     Engine Coolant Temperature"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ttEngine
        '
        Me.ttEngine.AutomaticDelay = 50
        Me.ttEngine.AutoPopDelay = 32767
        Me.ttEngine.InitialDelay = 50
        Me.ttEngine.ReshowDelay = 10
        Me.ttEngine.ShowAlways = True
        Me.ttEngine.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttEngine.ToolTipTitle = "Info"
        '
        'ttEngine1
        '
        Me.ttEngine1.AutomaticDelay = 50
        Me.ttEngine1.AutoPopDelay = 32767
        Me.ttEngine1.InitialDelay = 50
        Me.ttEngine1.ReshowDelay = 10
        Me.ttEngine1.ShowAlways = True
        Me.ttEngine1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttEngine1.ToolTipTitle = "Info"
        '
        'cbLOPAction
        '
        Me.cbLOPAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLOPAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLOPAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbLOPAction.ForeColor = System.Drawing.Color.Black
        Me.cbLOPAction.FormattingEnabled = True
        Me.cbLOPAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbLOPAction.Location = New System.Drawing.Point(231, 57)
        Me.cbLOPAction.Name = "cbLOPAction"
        Me.cbLOPAction.Size = New System.Drawing.Size(142, 28)
        Me.cbLOPAction.TabIndex = 86
        Me.cbLOPAction.Visible = False
        '
        'cbCoolTempAction
        '
        Me.cbCoolTempAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbCoolTempAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCoolTempAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbCoolTempAction.ForeColor = System.Drawing.Color.Black
        Me.cbCoolTempAction.FormattingEnabled = True
        Me.cbCoolTempAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbCoolTempAction.Location = New System.Drawing.Point(231, 58)
        Me.cbCoolTempAction.Name = "cbCoolTempAction"
        Me.cbCoolTempAction.Size = New System.Drawing.Size(142, 28)
        Me.cbCoolTempAction.TabIndex = 88
        Me.cbCoolTempAction.Visible = False
        '
        'frmEngine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(883, 589)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcEngine)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmEngine"
        Me.tcEngine.ResumeLayout(False)
        Me.tpEngCrankDis.ResumeLayout(False)
        Me.pCrankDis.ResumeLayout(False)
        Me.pCrankDis.PerformLayout()
        CType(Me.trEngMinAlterVolt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngMinAlterVolt, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.pUnderOverSpeed.ResumeLayout(False)
        Me.pUnderOverSpeed.PerformLayout()
        Me.pEgOvrSpeed.ResumeLayout(False)
        CType(Me.udOSShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trHealthySpdThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOSShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOvrSpdLmit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOSShutDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udHealthySpdThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOvrSpdLmit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOSShutDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUSShutDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUSShutDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUSShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUSShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udWpointFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trWpointFreq, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.pCAMon.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCADelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCADelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCAFailTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCAFailTh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEngPreheat.ResumeLayout(False)
        Me.pPreheat.ResumeLayout(False)
        Me.pPreheat.PerformLayout()
        CType(Me.udPHTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trPHTemp, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.tpEngCntrlUnit.ResumeLayout(False)
        Me.pEngContrlUnit.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEngECU.ResumeLayout(False)
        Me.gbEngECU.PerformLayout()
        CType(Me.udEngTargetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngSourceAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEngComm.ResumeLayout(False)
        CType(Me.udEngCommActivDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbECUProtect.ResumeLayout(False)
        CType(Me.udEngProActivDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbECURed.ResumeLayout(False)
        CType(Me.udEngRedActivDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbECUMalfunction.ResumeLayout(False)
        CType(Me.udEngMalfunActivDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbECUAmber.ResumeLayout(False)
        CType(Me.udEngAmberActivDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEngNewEngCntrlUnit.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.gbEngNewMalfunLamp.ResumeLayout(False)
        CType(Me.udEngNewMalfunDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEngNewProtectLamp.ResumeLayout(False)
        CType(Me.udEngNewProtectDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEngNewRedLamp.ResumeLayout(False)
        CType(Me.udEngNewRedDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEngNewAmberLamp.ResumeLayout(False)
        CType(Me.udEngNewAmberDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEngNewComSetup.ResumeLayout(False)
        CType(Me.udEngNewEngSGCAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngNewEngECUAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEngNewECUCommFail.ResumeLayout(False)
        CType(Me.udEngNewComFailActivDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEngCntrlToECU.ResumeLayout(False)
        Me.gbEngCntrlToECU.PerformLayout()
        CType(Me.udEngNewEngReqSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEngMeasurefrmECU.ResumeLayout(False)
        Me.gbEngMeasurefrmECU.PerformLayout()
        Me.tpEngOilPressure.ResumeLayout(False)
        Me.pEngOilPressure.ResumeLayout(False)
        Me.pEngOilPressure.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngLowLvlWarThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngLowLvlShutThresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEngCoolTemp.ResumeLayout(False)
        Me.pEngCoolantTemp.ResumeLayout(False)
        Me.pEngCoolantTemp.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngHighLvlWarThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngHighLvlShutThresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
