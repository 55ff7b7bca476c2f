Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.tbS2x7.Size = New System.Drawing.Size(64, 21)
        Me.tbS2x7.TabIndex = 18
        Me.tbS2x7.Text = "0"
        Me.tbS2x7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2x6
        '
        Me.tbS2x6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2x6.BackColor = System.Drawing.Color.White
        Me.tbS2x6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2x6.ForeColor = System.Drawing.Color.Black
        Me.tbS2x6.Location = New System.Drawing.Point(450, 49)
        Me.tbS2x6.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS2x6.MaxLength = 4
        Me.tbS2x6.Name = "tbS2x6"
        Me.tbS2x6.Size = New System.Drawing.Size(64, 21)
        Me.tbS2x6.TabIndex = 17
        Me.tbS2x6.Text = "0"
        Me.tbS2x6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2x5
        '
        Me.tbS2x5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2x5.BackColor = System.Drawing.Color.White
        Me.tbS2x5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2x5.ForeColor = System.Drawing.Color.Black
        Me.tbS2x5.Location = New System.Drawing.Point(379, 49)
        Me.tbS2x5.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS2x5.MaxLength = 4
        Me.tbS2x5.Name = "tbS2x5"
        Me.tbS2x5.Size = New System.Drawing.Size(64, 21)
        Me.tbS2x5.TabIndex = 16
        Me.tbS2x5.Text = "0"
        Me.tbS2x5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2x4
        '
        Me.tbS2x4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2x4.BackColor = System.Drawing.Color.White
        Me.tbS2x4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2x4.ForeColor = System.Drawing.Color.Black
        Me.tbS2x4.Location = New System.Drawing.Point(308, 49)
        Me.tbS2x4.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS2x4.MaxLength = 4
        Me.tbS2x4.Name = "tbS2x4"
        Me.tbS2x4.Size = New System.Drawing.Size(64, 21)
        Me.tbS2x4.TabIndex = 15
        Me.tbS2x4.Text = "0"
        Me.tbS2x4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2x3
        '
        Me.tbS2x3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2x3.BackColor = System.Drawing.Color.White
        Me.tbS2x3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2x3.ForeColor = System.Drawing.Color.Black
        Me.tbS2x3.Location = New System.Drawing.Point(237, 49)
        Me.tbS2x3.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS2x3.MaxLength = 4
        Me.tbS2x3.Name = "tbS2x3"
        Me.tbS2x3.Size = New System.Drawing.Size(64, 21)
        Me.tbS2x3.TabIndex = 14
        Me.tbS2x3.Text = "0"
        Me.tbS2x3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2x2
        '
        Me.tbS2x2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2x2.BackColor = System.Drawing.Color.White
        Me.tbS2x2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2x2.ForeColor = System.Drawing.Color.Black
        Me.tbS2x2.Location = New System.Drawing.Point(166, 49)
        Me.tbS2x2.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS2x2.MaxLength = 4
        Me.tbS2x2.Name = "tbS2x2"
        Me.tbS2x2.Size = New System.Drawing.Size(64, 21)
        Me.tbS2x2.TabIndex = 13
        Me.tbS2x2.Text = "0"
        Me.tbS2x2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label89.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label89.Location = New System.Drawing.Point(92, 2)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(67, 38)
        Me.Label89.TabIndex = 0
        Me.Label89.Text = "Point 1"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label90.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label90.Location = New System.Drawing.Point(167, 2)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(63, 38)
        Me.Label90.TabIndex = 1
        Me.Label90.Text = "Point 2"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label91.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label91.Location = New System.Drawing.Point(238, 2)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(63, 38)
        Me.Label91.TabIndex = 2
        Me.Label91.Text = "Point 3"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label92.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label92.Location = New System.Drawing.Point(309, 2)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(63, 38)
        Me.Label92.TabIndex = 3
        Me.Label92.Text = "Point 4"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label93.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label93.Location = New System.Drawing.Point(380, 2)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(63, 38)
        Me.Label93.TabIndex = 4
        Me.Label93.Text = "Point 5"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label94.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label94.Location = New System.Drawing.Point(451, 2)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(63, 38)
        Me.Label94.TabIndex = 5
        Me.Label94.Text = "Point 6"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label95.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label95.Location = New System.Drawing.Point(522, 2)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(63, 38)
        Me.Label95.TabIndex = 6
        Me.Label95.Text = "Point 7"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label96.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label96.Location = New System.Drawing.Point(593, 2)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(63, 38)
        Me.Label96.TabIndex = 7
        Me.Label96.Text = "Point 8"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label97.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label97.Location = New System.Drawing.Point(664, 2)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(63, 38)
        Me.Label97.TabIndex = 8
        Me.Label97.Text = "Point 9"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label98
        '
        Me.Label98.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label98.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label98.Location = New System.Drawing.Point(735, 2)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(65, 38)
        Me.Label98.TabIndex = 9
        Me.Label98.Text = "Point 10"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label99.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label99.Location = New System.Drawing.Point(5, 42)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(79, 36)
        Me.Label99.TabIndex = 10
        Me.Label99.Text = "Resistance(Ω)"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label100.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label100.Location = New System.Drawing.Point(5, 80)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(79, 38)
        Me.Label100.TabIndex = 11
        Me.Label100.Text = "Value"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbS2x1
        '
        Me.tbS2x1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2x1.BackColor = System.Drawing.Color.White
        Me.tbS2x1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2x1.ForeColor = System.Drawing.Color.Black
        Me.tbS2x1.Location = New System.Drawing.Point(94, 49)
        Me.tbS2x1.MaxLength = 4
        Me.tbS2x1.Name = "tbS2x1"
        Me.tbS2x1.Size = New System.Drawing.Size(63, 21)
        Me.tbS2x1.TabIndex = 12
        Me.tbS2x1.Text = "0"
        Me.tbS2x1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(17, 144)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(206, 35)
        Me.Label101.TabIndex = 1
        Me.Label101.Text = "Calibration File Name"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label101.Visible = False
        '
        'pS2AuxAdvanced
        '
        Me.pS2AuxAdvanced.Controls.Add(Me.lblS2CircuitFaultAction)
        Me.pS2AuxAdvanced.Controls.Add(Me.chS2CktAlarm)
        Me.pS2AuxAdvanced.Controls.Add(Me.lblS2AuxName)
        Me.pS2AuxAdvanced.Controls.Add(Me.tbS2AuxName)
        Me.pS2AuxAdvanced.Controls.Add(Me.cbS2ThresholdType)
        Me.pS2AuxAdvanced.Controls.Add(Me.lblS2ThreshType)
        Me.pS2AuxAdvanced.Controls.Add(Me.udS2WarningThreshold)
        Me.pS2AuxAdvanced.Controls.Add(Me.chS2WarningEnable)
        Me.pS2AuxAdvanced.Controls.Add(Me.Label144)
        Me.pS2AuxAdvanced.Controls.Add(Me.Label145)
        Me.pS2AuxAdvanced.Controls.Add(Me.Label146)
        Me.pS2AuxAdvanced.Controls.Add(Me.Label147)
        Me.pS2AuxAdvanced.Controls.Add(Me.Label148)
        Me.pS2AuxAdvanced.Controls.Add(Me.udS2ShutdownThreshold)
        Me.pS2AuxAdvanced.Controls.Add(Me.chS2ShutdownEnable)
        Me.pS2AuxAdvanced.Controls.Add(Me.Label149)
        Me.pS2AuxAdvanced.Controls.Add(Me.cbS2CircuitFaultAction)
        Me.pS2AuxAdvanced.Location = New System.Drawing.Point(3, 3)
        Me.pS2AuxAdvanced.Name = "pS2AuxAdvanced"
        Me.pS2AuxAdvanced.Size = New System.Drawing.Size(796, 125)
        Me.pS2AuxAdvanced.TabIndex = 71
        '
        'lblS2CircuitFaultAction
        '
        Me.lblS2CircuitFaultAction.BackColor = System.Drawing.Color.Transparent
        Me.lblS2CircuitFaultAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS2CircuitFaultAction.ForeColor = System.Drawing.Color.Black
        Me.lblS2CircuitFaultAction.Location = New System.Drawing.Point(414, 57)
        Me.lblS2CircuitFaultAction.Name = "lblS2CircuitFaultAction"
        Me.lblS2CircuitFaultAction.Size = New System.Drawing.Size(165, 25)
        Me.lblS2CircuitFaultAction.TabIndex = 74
        Me.lblS2CircuitFaultAction.Text = "Circuit Fault Action"
        Me.lblS2CircuitFaultAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS2CircuitFaultAction, "If enabled, the controller raises an alarm if an open circuit is detected")
        '
        'chS2CktAlarm
        '
        Me.chS2CktAlarm.AutoSize = True
        Me.chS2CktAlarm.BackColor = System.Drawing.Color.White
        Me.chS2CktAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chS2CktAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS2CktAlarm.ForeColor = System.Drawing.Color.Black
        Me.chS2CktAlarm.Location = New System.Drawing.Point(587, 60)
        Me.chS2CktAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.chS2CktAlarm.Name = "chS2CktAlarm"
        Me.chS2CktAlarm.Size = New System.Drawing.Size(15, 14)
        Me.chS2CktAlarm.TabIndex = 11
        Me.chS2CktAlarm.UseVisualStyleBackColor = False
        Me.chS2CktAlarm.Visible = False
        '
        'lblS2AuxName
        '
        Me.lblS2AuxName.BackColor = System.Drawing.Color.Transparent
        Me.lblS2AuxName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS2AuxName.ForeColor = System.Drawing.Color.Black
        Me.lblS2AuxName.Location = New System.Drawing.Point(415, 93)
        Me.lblS2AuxName.Name = "lblS2AuxName"
        Me.lblS2AuxName.Size = New System.Drawing.Size(165, 25)
        Me.lblS2AuxName.TabIndex = 73
        Me.lblS2AuxName.Text = "Sensor/Alarm Name"
        Me.lblS2AuxName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS2AuxName, "The sensor name which displays on the controller screen. The same name is also use" & _
                "d if an alarm is raised for the sensor")
        '
        'tbS2AuxName
        '
        Me.tbS2AuxName.BackColor = System.Drawing.Color.White
        Me.tbS2AuxName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbS2AuxName.ForeColor = System.Drawing.Color.Black
        Me.tbS2AuxName.Location = New System.Drawing.Point(587, 92)
        Me.tbS2AuxName.MaxLength = 20
        Me.tbS2AuxName.Name = "tbS2AuxName"
        Me.tbS2AuxName.Size = New System.Drawing.Size(206, 26)
        Me.tbS2AuxName.TabIndex = 72
        Me.tbS2AuxName.Text = "S2 Sensor"
        '
        'cbS2ThresholdType
        '
        Me.cbS2ThresholdType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS2ThresholdType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS2ThresholdType.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS2ThresholdType.ForeColor = System.Drawing.Color.Black
        Me.cbS2ThresholdType.FormattingEnabled = True
        Me.cbS2ThresholdType.Items.AddRange(New Object() {"Less Than Threshold", "Greater Than Threshold"})
        Me.cbS2ThresholdType.Location = New System.Drawing.Point(587, 16)
        Me.cbS2ThresholdType.Name = "cbS2ThresholdType"
        Me.cbS2ThresholdType.Size = New System.Drawing.Size(206, 30)
        Me.cbS2ThresholdType.TabIndex = 70
        '
        'lblS2ThreshType
        '
        Me.lblS2ThreshType.BackColor = System.Drawing.Color.Transparent
        Me.lblS2ThreshType.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS2ThreshType.ForeColor = System.Drawing.Color.Black
        Me.lblS2ThreshType.Location = New System.Drawing.Point(413, 21)
        Me.lblS2ThreshType.Name = "lblS2ThreshType"
        Me.lblS2ThreshType.Size = New System.Drawing.Size(165, 25)
        Me.lblS2ThreshType.TabIndex = 71
        Me.lblS2ThreshType.Text = "Threshold Type"
        Me.lblS2ThreshType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS2ThreshType, "The threshold type sets the ""Greater than"" or ""Less than"" attribute value for the thre" & _
                "shold")
        '
        'udS2WarningThreshold
        '
        Me.udS2WarningThreshold.BackColor = System.Drawing.Color.White
        Me.udS2WarningThreshold.DecimalPlaces = 1
        Me.udS2WarningThreshold.Enabled = False
        Me.udS2WarningThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS2WarningThreshold.ForeColor = System.Drawing.Color.Black
        Me.udS2WarningThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udS2WarningThreshold.Location = New System.Drawing.Point(215, 89)
        Me.udS2WarningThreshold.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udS2WarningThreshold.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.udS2WarningThreshold.Name = "udS2WarningThreshold"
        Me.udS2WarningThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udS2WarningThreshold.TabIndex = 65
        Me.udS2WarningThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udS2WarningThreshold.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'chS2WarningEnable
        '
        Me.chS2WarningEnable.AutoSize = True
        Me.chS2WarningEnable.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chS2WarningEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS2WarningEnable.ForeColor = System.Drawing.Color.Black
        Me.chS2WarningEnable.Location = New System.Drawing.Point(215, 69)
        Me.chS2WarningEnable.Name = "chS2WarningEnable"
        Me.chS2WarningEnable.Size = New System.Drawing.Size(15, 14)
        Me.chS2WarningEnable.TabIndex = 64
        Me.chS2WarningEnable.UseVisualStyleBackColor = False
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label144.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label144.ForeColor = System.Drawing.Color.Black
        Me.Label144.Location = New System.Drawing.Point(288, 94)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(51, 21)
        Me.Label144.TabIndex = 61
        Me.Label144.Text = "Value"
        Me.Label144.Visible = False
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label145.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.Location = New System.Drawing.Point(5, 34)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(202, 25)
        Me.Label145.TabIndex = 67
        Me.Label145.Text = "Shutdown Threshold"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label145, "The shutdown threshold for the sensor")
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label146.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.Location = New System.Drawing.Point(5, 90)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(202, 25)
        Me.Label146.TabIndex = 69
        Me.Label146.Text = "Warning Threshold"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label146, "The warning threshold for the sensor")
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label147.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Location = New System.Drawing.Point(288, 38)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(51, 21)
        Me.Label147.TabIndex = 60
        Me.Label147.Text = "Value"
        Me.Label147.Visible = False
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label148.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(5, 60)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(202, 25)
        Me.Label148.TabIndex = 68
        Me.Label148.Text = "Warning"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label148, "If enabled, the controller gives alarm based on the threshold type and threshold " & _
                "value")
        '
        'udS2ShutdownThreshold
        '
        Me.udS2ShutdownThreshold.BackColor = System.Drawing.Color.White
        Me.udS2ShutdownThreshold.DecimalPlaces = 1
        Me.udS2ShutdownThreshold.Enabled = False
        Me.udS2ShutdownThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS2ShutdownThreshold.ForeColor = System.Drawing.Color.Black
        Me.udS2ShutdownThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udS2ShutdownThreshold.Location = New System.Drawing.Point(215, 33)
        Me.udS2ShutdownThreshold.Maximum = New Decimal(New Integer() {98, 0, 0, 65536})
        Me.udS2ShutdownThreshold.Name = "udS2ShutdownThreshold"
        Me.udS2ShutdownThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udS2ShutdownThreshold.TabIndex = 63
        Me.udS2ShutdownThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udS2ShutdownThreshold.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'chS2ShutdownEnable
        '
        Me.chS2ShutdownEnable.AutoSize = True
        Me.chS2ShutdownEnable.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chS2ShutdownEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS2ShutdownEnable.ForeColor = System.Drawing.Color.Black
        Me.chS2ShutdownEnable.Location = New System.Drawing.Point(215, 11)
        Me.chS2ShutdownEnable.Name = "chS2ShutdownEnable"
        Me.chS2ShutdownEnable.Size = New System.Drawing.Size(15, 14)
        Me.chS2ShutdownEnable.TabIndex = 62
        Me.chS2ShutdownEnable.UseVisualStyleBackColor = False
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label149.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(5, 5)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(202, 25)
        Me.Label149.TabIndex = 66
        Me.Label149.Text = "Shutdown"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label149, "If enabled, the controller shuts down the genset based on the threshold type and " & _
                "threshold value")
        '
        'cbS2CircuitFaultAction
        '
        Me.cbS2CircuitFaultAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS2CircuitFaultAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS2CircuitFaultAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS2CircuitFaultAction.ForeColor = System.Drawing.Color.Black
        Me.cbS2CircuitFaultAction.FormattingEnabled = True
        Me.cbS2CircuitFaultAction.Items.AddRange(New Object() {"Not used", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbS2CircuitFaultAction.Location = New System.Drawing.Point(587, 53)
        Me.cbS2CircuitFaultAction.Name = "cbS2CircuitFaultAction"
        Me.cbS2CircuitFaultAction.Size = New System.Drawing.Size(206, 30)
        Me.cbS2CircuitFaultAction.TabIndex = 75
        '
        'pS2Basic
        '
        Me.pS2Basic.Controls.Add(Me.lblS2Action)
        Me.pS2Basic.Controls.Add(Me.udS2Threshold)
        Me.pS2Basic.Controls.Add(Me.cbS2Action)
        Me.pS2Basic.Controls.Add(Me.lblS2Thresh)
        Me.pS2Basic.Location = New System.Drawing.Point(8, 10)
        Me.pS2Basic.Name = "pS2Basic"
        Me.pS2Basic.Size = New System.Drawing.Size(406, 117)
        Me.pS2Basic.TabIndex = 72
        Me.pS2Basic.Visible = False
        '
        'lblS2Action
        '
        Me.lblS2Action.BackColor = System.Drawing.Color.Transparent
        Me.lblS2Action.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS2Action.ForeColor = System.Drawing.Color.Black
        Me.lblS2Action.Location = New System.Drawing.Point(8, 20)
        Me.lblS2Action.Name = "lblS2Action"
        Me.lblS2Action.Size = New System.Drawing.Size(142, 25)
        Me.lblS2Action.TabIndex = 27
        Me.lblS2Action.Text = "S2 Action"
        Me.lblS2Action.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS2Action, "Action to be taken after the input value crosses the set threshold value")
        '
        'udS2Threshold
        '
        Me.udS2Threshold.BackColor = System.Drawing.Color.White
        Me.udS2Threshold.DecimalPlaces = 1
        Me.udS2Threshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS2Threshold.ForeColor = System.Drawing.Color.Black
        Me.udS2Threshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udS2Threshold.Location = New System.Drawing.Point(158, 59)
        Me.udS2Threshold.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udS2Threshold.Name = "udS2Threshold"
        Me.udS2Threshold.Size = New System.Drawing.Size(73, 26)
        Me.udS2Threshold.TabIndex = 10
        Me.udS2Threshold.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'cbS2Action
        '
        Me.cbS2Action.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS2Action.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS2Action.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS2Action.ForeColor = System.Drawing.Color.Black
        Me.cbS2Action.FormattingEnabled = True
        Me.cbS2Action.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbS2Action.Location = New System.Drawing.Point(158, 15)
        Me.cbS2Action.Name = "cbS2Action"
        Me.cbS2Action.Size = New System.Drawing.Size(190, 30)
        Me.cbS2Action.TabIndex = 9
        '
        'lblS2Thresh
        '
        Me.lblS2Thresh.BackColor = System.Drawing.Color.Transparent
        Me.lblS2Thresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS2Thresh.ForeColor = System.Drawing.Color.Black
        Me.lblS2Thresh.Location = New System.Drawing.Point(8, 57)
        Me.lblS2Thresh.Name = "lblS2Thresh"
        Me.lblS2Thresh.Size = New System.Drawing.Size(142, 25)
        Me.lblS2Thresh.TabIndex = 28
        Me.lblS2Thresh.Text = "S2 Threshold"
        Me.lblS2Thresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS2Thresh, "Threshold for which the controller will take the set action" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'pS2DiN
        '
        Me.pS2DiN.Controls.Add(Me.Label102)
        Me.pS2DiN.Controls.Add(Me.lblDINSource)
        Me.pS2DiN.Controls.Add(Me.lblDINName)
        Me.pS2DiN.Controls.Add(Me.lblDINPol)
        Me.pS2DiN.Controls.Add(Me.udDINDelay)
        Me.pS2DiN.Controls.Add(Me.lblDINAction)
        Me.pS2DiN.Controls.Add(Me.lblDINDelay)
        Me.pS2DiN.Controls.Add(Me.cbDINSource)
        Me.pS2DiN.Controls.Add(Me.lblDINActiv)
        Me.pS2DiN.Controls.Add(Me.cbDINPolarity)
        Me.pS2DiN.Controls.Add(Me.cbDINActiv)
        Me.pS2DiN.Controls.Add(Me.cbDINAction)
        Me.pS2DiN.Controls.Add(Me.tbDINName)
        Me.pS2DiN.Location = New System.Drawing.Point(9, 105)
        Me.pS2DiN.Name = "pS2DiN"
        Me.pS2DiN.Size = New System.Drawing.Size(440, 249)
        Me.pS2DiN.TabIndex = 35
        Me.pS2DiN.Visible = False
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(228, 220)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(33, 22)
        Me.Label102.TabIndex = 26
        Me.Label102.Text = "sec"
        '
        'lblDINSource
        '
        Me.lblDINSource.BackColor = System.Drawing.Color.Transparent
        Me.lblDINSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDINSource.ForeColor = System.Drawing.Color.Black
        Me.lblDINSource.Location = New System.Drawing.Point(11, 10)
        Me.lblDINSource.Name = "lblDINSource"
        Me.lblDINSource.Size = New System.Drawing.Size(130, 25)
        Me.lblDINSource.TabIndex = 12
        Me.lblDINSource.Text = "Source"
        Me.lblDINSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDINSource, "Select a source from the list or configure " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a custom " & _
                "input through User Configured.")
        '
        'lblDINName
        '
        Me.lblDINName.BackColor = System.Drawing.Color.Transparent
        Me.lblDINName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDINName.ForeColor = System.Drawing.Color.Black
        Me.lblDINName.Location = New System.Drawing.Point(11, 51)
        Me.lblDINName.Name = "lblDINName"
        Me.lblDINName.Size = New System.Drawing.Size(130, 25)
        Me.lblDINName.TabIndex = 25
        Me.lblDINName.Text = "Name"
        Me.lblDINName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDINName, "Alarm string to be displayed if the source is user configured.")
        '
        'lblDINPol
        '
        Me.lblDINPol.BackColor = System.Drawing.Color.Transparent
        Me.lblDINPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDINPol.ForeColor = System.Drawing.Color.Black
        Me.lblDINPol.Location = New System.Drawing.Point(11, 92)
        Me.lblDINPol.Name = "lblDINPol"
        Me.lblDINPol.Size = New System.Drawing.Size(130, 25)
        Me.lblDINPol.TabIndex = 13
        Me.lblDINPol.Text = "Polarity"
        Me.lblDINPol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDINPol, "The switch input is detected as ""closed"" only if the input is electrically shorted" & _
                " to ground." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Otherwise it is detected as ""open" & _
                """." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'udDINDelay
        '
        Me.udDINDelay.BackColor = System.Drawing.Color.White
        Me.udDINDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udDINDelay.Enabled = False
        Me.udDINDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDINDelay.ForeColor = System.Drawing.Color.Black
        Me.udDINDelay.Location = New System.Drawing.Point(159, 216)
        Me.udDINDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDINDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDINDelay.Name = "udDINDelay"
        Me.udDINDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDINDelay.TabIndex = 8
        Me.udDINDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDINAction
        '
        Me.lblDINAction.BackColor = System.Drawing.Color.Transparent
        Me.lblDINAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDINAction.ForeColor = System.Drawing.Color.Black
        Me.lblDINAction.Location = New System.Drawing.Point(11, 133)
        Me.lblDINAction.Name = "lblDINAction"
        Me.lblDINAction.Size = New System.Drawing.Size(130, 25)
        Me.lblDINAction.TabIndex = 14
        Me.lblDINAction.Text = "Action"
        Me.lblDINAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDINAction, "Action to be taken after input is sensed active.")
        '
        'lblDINDelay
        '
        Me.lblDINDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblDINDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDINDelay.ForeColor = System.Drawing.Color.Black
        Me.lblDINDelay.Location = New System.Drawing.Point(11, 215)
        Me.lblDINDelay.Name = "lblDINDelay"
        Me.lblDINDelay.Size = New System.Drawing.Size(130, 25)
        Me.lblDINDelay.TabIndex = 16
        Me.lblDINDelay.Text = "Activation Delay"
        Me.lblDINDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDINDelay, "When the input is sensed continously active for this duration," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the sele" & _
                "cted action will take place." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cbDINSource
        '
        Me.cbDINSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDINSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDINSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDINSource.ForeColor = System.Drawing.Color.Black
        Me.cbDINSource.FormattingEnabled = True
        Me.cbDINSource.IntegralHeight = False
        Me.cbDINSource.ItemHeight = 22
        Me.cbDINSource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbDINSource.Location = New System.Drawing.Point(159, 10)
        Me.cbDINSource.MaxDropDownItems = 10
        Me.cbDINSource.Name = "cbDINSource"
        Me.cbDINSource.Size = New System.Drawing.Size(267, 30)
        Me.cbDINSource.TabIndex = 3
        '
        'lblDINActiv
        '
        Me.lblDINActiv.BackColor = System.Drawing.Color.Transparent
        Me.lblDINActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDINActiv.ForeColor = System.Drawing.Color.Black
        Me.lblDINActiv.Location = New System.Drawing.Point(11, 174)
        Me.lblDINActiv.Name = "lblDINActiv"
        Me.lblDINActiv.Size = New System.Drawing.Size(130, 25)
        Me.lblDINActiv.TabIndex = 15
        Me.lblDINActiv.Text = "Activation"
        Me.lblDINActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDINActiv, "Condition to start monitoring the digital input.")
        '
        'cbDINPolarity
        '
        Me.cbDINPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDINPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDINPolarity.Enabled = False
        Me.cbDINPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDINPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDINPolarity.FormattingEnabled = True
        Me.cbDINPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDINPolarity.Location = New System.Drawing.Point(159, 93)
        Me.cbDINPolarity.Name = "cbDINPolarity"
        Me.cbDINPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDINPolarity.TabIndex = 5
        '
        'cbDINActiv
        '
        Me.cbDINActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDINActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDINActiv.Enabled = False
        Me.cbDINActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDINActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDINActiv.FormattingEnabled = True
        Me.cbDINActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDINActiv.Location = New System.Drawing.Point(159, 175)
        Me.cbDINActiv.Name = "cbDINActiv"
        Me.cbDINActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDINActiv.TabIndex = 7
        '
        'cbDINAction
        '
        Me.cbDINAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDINAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDINAction.Enabled = False
        Me.cbDINAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDINAction.ForeColor = System.Drawing.Color.Black
        Me.cbDINAction.FormattingEnabled = True
        Me.cbDINAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDINAction.Location = New System.Drawing.Point(159, 134)
        Me.cbDINAction.Name = "cbDINAction"
        Me.cbDINAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDINAction.TabIndex = 6
        '
        'tbDINName
        '
        Me.tbDINName.BackColor = System.Drawing.Color.White
        Me.tbDINName.Enabled = False
        Me.tbDINName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDINName.ForeColor = System.Drawing.Color.Black
        Me.tbDINName.Location = New System.Drawing.Point(159, 56)
        Me.tbDINName.MaxLength = 20
        Me.tbDINName.Name = "tbDINName"
        Me.tbDINName.Size = New System.Drawing.Size(196, 26)
        Me.tbDINName.TabIndex = 4
        Me.tbDINName.Text = "Auxiliary Input N"
        '
        'tpLOPCurrSens
        '
        Me.tpLOPCurrSens.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpLOPCurrSens.Controls.Add(Me.pLOPCurrSens)
        Me.tpLOPCurrSens.Location = New System.Drawing.Point(4, 27)
        Me.tpLOPCurrSens.Name = "tpLOPCurrSens"
        Me.tpLOPCurrSens.Size = New System.Drawing.Size(832, 514)
        Me.tpLOPCurrSens.TabIndex = 14
        Me.tpLOPCurrSens.Text = "S3 Sensor"
        Me.tpLOPCurrSens.UseVisualStyleBackColor = True
        '
        'pLOPCurrSens
        '
        Me.pLOPCurrSens.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pLOPCurrSens.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pLOPCurrSens.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pLOPCurrSens.Controls.Add(Me.PictureBox7)
        Me.pLOPCurrSens.Controls.Add(Me.cbLOPCurrSelectn)
        Me.pLOPCurrSens.Controls.Add(Me.lblLOPCurrSelectn)
        Me.pLOPCurrSens.Controls.Add(Me.lblLOPCurrSensHeader)
        Me.pLOPCurrSens.Controls.Add(Me.pLOPCurrAna)
        Me.pLOPCurrSens.Controls.Add(Me.pCurrSensDIO)
        Me.pLOPCurrSens.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pLOPCurrSens.ForeColor = System.Drawing.Color.Black
        Me.pLOPCurrSens.Location = New System.Drawing.Point(9, 69)
        Me.pLOPCurrSens.Name = "pLOPCurrSens"
        Me.pLOPCurrSens.Size = New System.Drawing.Size(813, 371)
        Me.pLOPCurrSens.TabIndex = 4
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox7.Image = My.Resources.Resources.AnalogInp___1
        Me.PictureBox7.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 37
        Me.PictureBox7.TabStop = False
        '
        'cbLOPCurrSelectn
        '
        Me.cbLOPCurrSelectn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLOPCurrSelectn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLOPCurrSelectn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLOPCurrSelectn.ForeColor = System.Drawing.Color.Black
        Me.cbLOPCurrSelectn.FormattingEnabled = True
        Me.cbLOPCurrSelectn.Items.AddRange(New Object() {"Not used", "Digital Input O", "Lube Oil Pressure"})
        Me.cbLOPCurrSelectn.Location = New System.Drawing.Point(167, 60)
        Me.cbLOPCurrSelectn.Name = "cbLOPCurrSelectn"
        Me.cbLOPCurrSelectn.Size = New System.Drawing.Size(267, 30)
        Me.cbLOPCurrSelectn.TabIndex = 2
        '
        'lblLOPCurrSelectn
        '
        Me.lblLOPCurrSelectn.BackColor = System.Drawing.Color.Transparent
        Me.lblLOPCurrSelectn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPCurrSelectn.ForeColor = System.Drawing.Color.Black
        Me.lblLOPCurrSelectn.Location = New System.Drawing.Point(11, 65)
        Me.lblLOPCurrSelectn.Name = "lblLOPCurrSelectn"
        Me.lblLOPCurrSelectn.Size = New System.Drawing.Size(105, 25)
        Me.lblLOPCurrSelectn.TabIndex = 1
        Me.lblLOPCurrSelectn.Text = "Use Input As"
        Me.lblLOPCurrSelectn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPCurrSelectn, "Select input as none/analog/digital")
        '
        'lblLOPCurrSensHeader
        '
        Me.lblLOPCurrSensHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblLOPCurrSensHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLOPCurrSensHeader.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lblLOPCurrSensHeader.ForeColor = System.Drawing.Color.Black
        Me.lblLOPCurrSensHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblLOPCurrSensHeader.Name = "lblLOPCurrSensHeader"
        Me.lblLOPCurrSensHeader.Size = New System.Drawing.Size(811, 50)
        Me.lblLOPCurrSensHeader.TabIndex = 0
        Me.lblLOPCurrSensHeader.Text = "S3 Sensor"
        Me.lblLOPCurrSensHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pLOPCurrAna
        '
        Me.pLOPCurrAna.Controls.Add(Me.pS3ShtWar)
        Me.pLOPCurrAna.Controls.Add(Me.pS3ThresholdType)
        Me.pLOPCurrAna.Controls.Add(Me.pS3AuxSensorAlarmName)
        Me.pLOPCurrAna.Controls.Add(Me.pS3CktFaultPanel)
        Me.pLOPCurrAna.Controls.Add(Me.cbS3LOPAction)
        Me.pLOPCurrAna.Controls.Add(Me.Label118)
        Me.pLOPCurrAna.Controls.Add(Me.Label119)
        Me.pLOPCurrAna.Controls.Add(Me.udS3LOPThreshold)
        Me.pLOPCurrAna.Controls.Add(Me.Label120)
        Me.pLOPCurrAna.Controls.Add(Me.GroupBox3)
        Me.pLOPCurrAna.Location = New System.Drawing.Point(0, 95)
        Me.pLOPCurrAna.Name = "pLOPCurrAna"
        Me.pLOPCurrAna.Size = New System.Drawing.Size(807, 271)
        Me.pLOPCurrAna.TabIndex = 36
        Me.pLOPCurrAna.Visible = False
        '
        'pS3ShtWar
        '
        Me.pS3ShtWar.Controls.Add(Me.udLOPCurWarnThresh)
        Me.pS3ShtWar.Controls.Add(Me.chLOPCurWarnEn)
        Me.pS3ShtWar.Controls.Add(Me.lblLOPCurWarnThreshUnit)
        Me.pS3ShtWar.Controls.Add(Me.lblLOPCurShtThresh)
        Me.pS3ShtWar.Controls.Add(Me.lblLOPCurWarnThresh)
        Me.pS3ShtWar.Controls.Add(Me.lblLOPCurShtThreshUnit)
        Me.pS3ShtWar.Controls.Add(Me.lblLOPCurWarnEn)
        Me.pS3ShtWar.Controls.Add(Me.udLOPCurShtThresh)
        Me.pS3ShtWar.Controls.Add(Me.chLOPCurShtEn)
        Me.pS3ShtWar.Controls.Add(Me.lblLOPCurShtEn)
        Me.pS3ShtWar.Location = New System.Drawing.Point(8, 0)
        Me.pS3ShtWar.Name = "pS3ShtWar"
        Me.pS3ShtWar.Size = New System.Drawing.Size(406, 125)
        Me.pS3ShtWar.TabIndex = 70
        '
        'udLOPCurWarnThresh
        '
        Me.udLOPCurWarnThresh.BackColor = System.Drawing.Color.White
        Me.udLOPCurWarnThresh.DecimalPlaces = 1
        Me.udLOPCurWarnThresh.Enabled = False
        Me.udLOPCurWarnThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLOPCurWarnThresh.ForeColor = System.Drawing.Color.Black
        Me.udLOPCurWarnThresh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udLOPCurWarnThresh.Location = New System.Drawing.Point(215, 89)
        Me.udLOPCurWarnThresh.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udLOPCurWarnThresh.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.udLOPCurWarnThresh.Name = "udLOPCurWarnThresh"
        Me.udLOPCurWarnThresh.Size = New System.Drawing.Size(78, 26)
        Me.udLOPCurWarnThresh.TabIndex = 65
        Me.udLOPCurWarnThresh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udLOPCurWarnThresh.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'chLOPCurWarnEn
        '
        Me.chLOPCurWarnEn.AutoSize = True
        Me.chLOPCurWarnEn.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chLOPCurWarnEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chLOPCurWarnEn.ForeColor = System.Drawing.Color.Black
        Me.chLOPCurWarnEn.Location = New System.Drawing.Point(215, 69)
        Me.chLOPCurWarnEn.Name = "chLOPCurWarnEn"
        Me.chLOPCurWarnEn.Size = New System.Drawing.Size(15, 14)
        Me.chLOPCurWarnEn.TabIndex = 64
        Me.chLOPCurWarnEn.UseVisualStyleBackColor = False
        '
        'lblLOPCurWarnThreshUnit
        '
        Me.lblLOPCurWarnThreshUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPCurWarnThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPCurWarnThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lblLOPCurWarnThreshUnit.Location = New System.Drawing.Point(302, 93)
        Me.lblLOPCurWarnThreshUnit.Name = "lblLOPCurWarnThreshUnit"
        Me.lblLOPCurWarnThreshUnit.Size = New System.Drawing.Size(56, 21)
        Me.lblLOPCurWarnThreshUnit.TabIndex = 61
        Me.lblLOPCurWarnThreshUnit.Text = "value"
        Me.lblLOPCurWarnThreshUnit.Visible = False
        '
        'lblLOPCurShtThresh
        '
        Me.lblLOPCurShtThresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPCurShtThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPCurShtThresh.ForeColor = System.Drawing.Color.Black
        Me.lblLOPCurShtThresh.Location = New System.Drawing.Point(5, 33)
        Me.lblLOPCurShtThresh.Name = "lblLOPCurShtThresh"
        Me.lblLOPCurShtThresh.Size = New System.Drawing.Size(161, 25)
        Me.lblLOPCurShtThresh.TabIndex = 67
        Me.lblLOPCurShtThresh.Text = "Shutdown Threshold"
        Me.lblLOPCurShtThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPCurShtThresh, "The shutdown threshold for the sensor")
        '
        'lblLOPCurWarnThresh
        '
        Me.lblLOPCurWarnThresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPCurWarnThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPCurWarnThresh.ForeColor = System.Drawing.Color.Black
        Me.lblLOPCurWarnThresh.Location = New System.Drawing.Point(5, 88)
        Me.lblLOPCurWarnThresh.Name = "lblLOPCurWarnThresh"
        Me.lblLOPCurWarnThresh.Size = New System.Drawing.Size(150, 25)
        Me.lblLOPCurWarnThresh.TabIndex = 69
        Me.lblLOPCurWarnThresh.Text = "Warning Threshold"
        Me.lblLOPCurWarnThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPCurWarnThresh, "The warning threshold for the sensor")
        '
        'lblLOPCurShtThreshUnit
        '
        Me.lblLOPCurShtThreshUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPCurShtThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPCurShtThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lblLOPCurShtThreshUnit.Location = New System.Drawing.Point(304, 36)
        Me.lblLOPCurShtThreshUnit.Name = "lblLOPCurShtThreshUnit"
        Me.lblLOPCurShtThreshUnit.Size = New System.Drawing.Size(56, 21)
        Me.lblLOPCurShtThreshUnit.TabIndex = 60
        Me.lblLOPCurShtThreshUnit.Text = "value"
        Me.lblLOPCurShtThreshUnit.Visible = False
        '
        'lblLOPCurWarnEn
        '
        Me.lblLOPCurWarnEn.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPCurWarnEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPCurWarnEn.ForeColor = System.Drawing.Color.Black
        Me.lblLOPCurWarnEn.Location = New System.Drawing.Point(5, 63)
        Me.lblLOPCurWarnEn.Name = "lblLOPCurWarnEn"
        Me.lblLOPCurWarnEn.Size = New System.Drawing.Size(200, 25)
        Me.lblLOPCurWarnEn.TabIndex = 68
        Me.lblLOPCurWarnEn.Text = "Warning"
        Me.lblLOPCurWarnEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPCurWarnEn, "If enabled, the controller gives alarm based on the threshold type and threshold " & _
                "value")
        '
        'udLOPCurShtThresh
        '
        Me.udLOPCurShtThresh.BackColor = System.Drawing.Color.White
        Me.udLOPCurShtThresh.DecimalPlaces = 1
        Me.udLOPCurShtThresh.Enabled = False
        Me.udLOPCurShtThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLOPCurShtThresh.ForeColor = System.Drawing.Color.Black
        Me.udLOPCurShtThresh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udLOPCurShtThresh.Location = New System.Drawing.Point(215, 32)
        Me.udLOPCurShtThresh.Maximum = New Decimal(New Integer() {98, 0, 0, 65536})
        Me.udLOPCurShtThresh.Name = "udLOPCurShtThresh"
        Me.udLOPCurShtThresh.Size = New System.Drawing.Size(78, 26)
        Me.udLOPCurShtThresh.TabIndex = 63
        Me.udLOPCurShtThresh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udLOPCurShtThresh.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'chLOPCurShtEn
        '
        Me.chLOPCurShtEn.AutoSize = True
        Me.chLOPCurShtEn.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chLOPCurShtEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chLOPCurShtEn.ForeColor = System.Drawing.Color.Black
        Me.chLOPCurShtEn.Location = New System.Drawing.Point(215, 14)
        Me.chLOPCurShtEn.Name = "chLOPCurShtEn"
        Me.chLOPCurShtEn.Size = New System.Drawing.Size(15, 14)
        Me.chLOPCurShtEn.TabIndex = 62
        Me.chLOPCurShtEn.UseVisualStyleBackColor = False
        '
        'lblLOPCurShtEn
        '
        Me.lblLOPCurShtEn.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblLOPCurShtEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPCurShtEn.ForeColor = System.Drawing.Color.Black
        Me.lblLOPCurShtEn.Location = New System.Drawing.Point(5, 8)
        Me.lblLOPCurShtEn.Name = "lblLOPCurShtEn"
        Me.lblLOPCurShtEn.Size = New System.Drawing.Size(200, 25)
        Me.lblLOPCurShtEn.TabIndex = 66
        Me.lblLOPCurShtEn.Text = "Shutdown"
        Me.lblLOPCurShtEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPCurShtEn, "If enabled, the controller shuts down the genset based on the threshold type and " & _
                "threshold value")
        '
        'pS3ThresholdType
        '
        Me.pS3ThresholdType.Controls.Add(Me.cbS3ThresholdType)
        Me.pS3ThresholdType.Controls.Add(Me.Label142)
        Me.pS3ThresholdType.Location = New System.Drawing.Point(418, 4)
        Me.pS3ThresholdType.Name = "pS3ThresholdType"
        Me.pS3ThresholdType.Size = New System.Drawing.Size(386, 36)
        Me.pS3ThresholdType.TabIndex = 76
        Me.pS3ThresholdType.Visible = False
        '
        'cbS3ThresholdType
        '
        Me.cbS3ThresholdType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS3ThresholdType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS3ThresholdType.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS3ThresholdType.ForeColor = System.Drawing.Color.Black
        Me.cbS3ThresholdType.FormattingEnabled = True
        Me.cbS3ThresholdType.Items.AddRange(New Object() {"Less Than Threshold", "Greater Than Threshold"})
        Me.cbS3ThresholdType.Location = New System.Drawing.Point(184, 3)
        Me.cbS3ThresholdType.Name = "cbS3ThresholdType"
        Me.cbS3ThresholdType.Size = New System.Drawing.Size(192, 30)
        Me.cbS3ThresholdType.TabIndex = 37
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(3, 5)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(130, 25)
        Me.Label142.TabIndex = 38
        Me.Label142.Text = "Threshold Type"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label142, "The threshold type sets the ""Greater than"" or ""Less than"" attribute value for the thre" & _
                "shold")
        '
        'pS3AuxSensorAlarmName
        '
        Me.pS3AuxSensorAlarmName.Controls.Add(Me.Label141)
        Me.pS3AuxSensorAlarmName.Controls.Add(Me.tbS3AuxSensorAlarmName)
        Me.pS3AuxSensorAlarmName.Location = New System.Drawing.Point(418, 81)
        Me.pS3AuxSensorAlarmName.Name = "pS3AuxSensorAlarmName"
        Me.pS3AuxSensorAlarmName.Size = New System.Drawing.Size(386, 36)
        Me.pS3AuxSensorAlarmName.TabIndex = 75
        Me.pS3AuxSensorAlarmName.Visible = False
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Location = New System.Drawing.Point(3, 6)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(165, 25)
        Me.Label141.TabIndex = 73
        Me.Label141.Text = "Sensor/Alarm Name"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label141, "The sensor name which displays on the controller screen. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The same name" & _
                " is also used if an alarm is raised for the sensor")
        '
        'tbS3AuxSensorAlarmName
        '
        Me.tbS3AuxSensorAlarmName.BackColor = System.Drawing.Color.White
        Me.tbS3AuxSensorAlarmName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbS3AuxSensorAlarmName.ForeColor = System.Drawing.Color.Black
        Me.tbS3AuxSensorAlarmName.Location = New System.Drawing.Point(183, 5)
        Me.tbS3AuxSensorAlarmName.MaxLength = 20
        Me.tbS3AuxSensorAlarmName.Name = "tbS3AuxSensorAlarmName"
        Me.tbS3AuxSensorAlarmName.Size = New System.Drawing.Size(192, 26)
        Me.tbS3AuxSensorAlarmName.TabIndex = 72
        Me.tbS3AuxSensorAlarmName.Text = "S3 Sensor"
        '
        'pS3CktFaultPanel
        '
        Me.pS3CktFaultPanel.Controls.Add(Me.lblLOPCurCktAlarm)
        Me.pS3CktFaultPanel.Controls.Add(Me.chLOPCurCktAlarm)
        Me.pS3CktFaultPanel.Controls.Add(Me.cbS3CircuitFaultAction)
        Me.pS3CktFaultPanel.Location = New System.Drawing.Point(418, 42)
        Me.pS3CktFaultPanel.Name = "pS3CktFaultPanel"
        Me.pS3CktFaultPanel.Size = New System.Drawing.Size(386, 36)
        Me.pS3CktFaultPanel.TabIndex = 72
        '
        'lblLOPCurCktAlarm
        '
        Me.lblLOPCurCktAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lblLOPCurCktAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPCurCktAlarm.ForeColor = System.Drawing.Color.Black
        Me.lblLOPCurCktAlarm.Location = New System.Drawing.Point(3, 6)
        Me.lblLOPCurCktAlarm.Name = "lblLOPCurCktAlarm"
        Me.lblLOPCurCktAlarm.Size = New System.Drawing.Size(181, 25)
        Me.lblLOPCurCktAlarm.TabIndex = 29
        Me.lblLOPCurCktAlarm.Text = "Circuit Fault Warning"
        Me.lblLOPCurCktAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPCurCktAlarm, "If enabled, the controller raises an alarm if an open circuit is detected")
        '
        'chLOPCurCktAlarm
        '
        Me.chLOPCurCktAlarm.AutoSize = True
        Me.chLOPCurCktAlarm.BackColor = System.Drawing.Color.White
        Me.chLOPCurCktAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chLOPCurCktAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chLOPCurCktAlarm.ForeColor = System.Drawing.Color.Black
        Me.chLOPCurCktAlarm.Location = New System.Drawing.Point(187, 10)
        Me.chLOPCurCktAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.chLOPCurCktAlarm.Name = "chLOPCurCktAlarm"
        Me.chLOPCurCktAlarm.Size = New System.Drawing.Size(15, 14)
        Me.chLOPCurCktAlarm.TabIndex = 11
        Me.chLOPCurCktAlarm.UseVisualStyleBackColor = False
        '
        'cbS3CircuitFaultAction
        '
        Me.cbS3CircuitFaultAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS3CircuitFaultAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS3CircuitFaultAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS3CircuitFaultAction.ForeColor = System.Drawing.Color.Black
        Me.cbS3CircuitFaultAction.FormattingEnabled = True
        Me.cbS3CircuitFaultAction.Items.AddRange(New Object() {"Not used", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbS3CircuitFaultAction.Location = New System.Drawing.Point(184, 3)
        Me.cbS3CircuitFaultAction.Name = "cbS3CircuitFaultAction"
        Me.cbS3CircuitFaultAction.Size = New System.Drawing.Size(192, 30)
        Me.cbS3CircuitFaultAction.TabIndex = 30
        Me.cbS3CircuitFaultAction.Visible = False
        '
        'cbS3LOPAction
        '
        Me.cbS3LOPAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS3LOPAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS3LOPAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS3LOPAction.ForeColor = System.Drawing.Color.Black
        Me.cbS3LOPAction.FormattingEnabled = True
        Me.cbS3LOPAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbS3LOPAction.Location = New System.Drawing.Point(246, 21)
        Me.cbS3LOPAction.Name = "cbS3LOPAction"
        Me.cbS3LOPAction.Size = New System.Drawing.Size(120, 30)
        Me.cbS3LOPAction.TabIndex = 9
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(17, 26)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(206, 25)
        Me.Label118.TabIndex = 27
        Me.Label118.Text = "Low Oil Pressure Action"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label118, "Action to be taken after the input value crosses the set threshold value")
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(17, 63)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(206, 25)
        Me.Label119.TabIndex = 28
        Me.Label119.Text = "Low Oil Pressure Threshold"
    End Sub

End Class
