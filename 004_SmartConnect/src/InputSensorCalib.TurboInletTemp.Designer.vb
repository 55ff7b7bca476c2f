Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(63, 35)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "Point 7"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(589, 2)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(63, 35)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "Point 8"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label45.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(660, 2)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(63, 35)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "Point 9"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label46.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(731, 2)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 35)
        Me.Label46.TabIndex = 9
        Me.Label46.Text = "Point 10"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(5, 39)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(79, 34)
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "Resistance (ohm)"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label48.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(5, 75)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(79, 35)
        Me.Label48.TabIndex = 11
        Me.Label48.Text = "Pressure (Bar)"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbTPx1
        '
        Me.tbTPx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPx1.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPx1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPx1.ForeColor = System.Drawing.Color.Black
        Me.tbTPx1.Location = New System.Drawing.Point(92, 44)
        Me.tbTPx1.MaxLength = 4
        Me.tbTPx1.Name = "tbTPx1"
        Me.tbTPx1.Size = New System.Drawing.Size(63, 23)
        Me.tbTPx1.TabIndex = 12
        Me.tbTPx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbTurPreCircuit
        '
        Me.cbTurPreCircuit.AutoSize = True
        Me.cbTurPreCircuit.BackColor = System.Drawing.Color.White
        Me.cbTurPreCircuit.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbTurPreCircuit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbTurPreCircuit.ForeColor = System.Drawing.Color.Black
        Me.cbTurPreCircuit.Location = New System.Drawing.Point(712, 120)
        Me.cbTurPreCircuit.Margin = New System.Windows.Forms.Padding(0)
        Me.cbTurPreCircuit.Name = "cbTurPreCircuit"
        Me.cbTurPreCircuit.Size = New System.Drawing.Size(15, 14)
        Me.cbTurPreCircuit.TabIndex = 33
        Me.cbTurPreCircuit.UseVisualStyleBackColor = False
        '
        'lblTurPresCic
        '
        Me.lblTurPresCic.BackColor = System.Drawing.Color.White
        Me.lblTurPresCic.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTurPresCic.ForeColor = System.Drawing.Color.Black
        Me.lblTurPresCic.Location = New System.Drawing.Point(431, 114)
        Me.lblTurPresCic.Name = "lblTurPresCic"
        Me.lblTurPresCic.Size = New System.Drawing.Size(256, 25)
        Me.lblTurPresCic.TabIndex = 30
        Me.lblTurPresCic.Text = "Turbo Pressure Circuit Open Alarm"
        Me.lblTurPresCic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(412, 60)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(188, 25)
        Me.Label55.TabIndex = 27
        Me.Label55.Text = "Calibration File Name"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbDIPName
        '
        Me.tbDIPName.BackColor = System.Drawing.SystemColors.Control
        Me.tbDIPName.Enabled = False
        Me.tbDIPName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIPName.ForeColor = System.Drawing.Color.Black
        Me.tbDIPName.Location = New System.Drawing.Point(167, 149)
        Me.tbDIPName.MaxLength = 20
        Me.tbDIPName.Name = "tbDIPName"
        Me.tbDIPName.Size = New System.Drawing.Size(175, 26)
        Me.tbDIPName.TabIndex = 26
        Me.tbDIPName.Visible = False
        '
        'lblDIPName
        '
        Me.lblDIPName.BackColor = System.Drawing.Color.White
        Me.lblDIPName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIPName.ForeColor = System.Drawing.Color.Black
        Me.lblDIPName.Location = New System.Drawing.Point(11, 149)
        Me.lblDIPName.Name = "lblDIPName"
        Me.lblDIPName.Size = New System.Drawing.Size(130, 25)
        Me.lblDIPName.TabIndex = 25
        Me.lblDIPName.Text = "Name"
        Me.lblDIPName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIPName.Visible = False
        '
        'cbTPSensors
        '
        Me.cbTPSensors.BackColor = System.Drawing.SystemColors.Control
        Me.cbTPSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTPSensors.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbTPSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbTPSensors.ForeColor = System.Drawing.Color.Black
        Me.cbTPSensors.FormattingEnabled = True
        Me.cbTPSensors.Location = New System.Drawing.Point(616, 53)
        Me.cbTPSensors.Name = "cbTPSensors"
        Me.cbTPSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbTPSensors.TabIndex = 23
        '
        'udDIPDelay
        '
        Me.udDIPDelay.BackColor = System.Drawing.SystemColors.Control
        Me.udDIPDelay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.udDIPDelay.Enabled = False
        Me.udDIPDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDIPDelay.ForeColor = System.Drawing.Color.Black
        Me.udDIPDelay.Location = New System.Drawing.Point(167, 295)
        Me.udDIPDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIPDelay.Name = "udDIPDelay"
        Me.udDIPDelay.Size = New System.Drawing.Size(60, 22)
        Me.udDIPDelay.TabIndex = 21
        Me.udDIPDelay.Visible = False
        '
        'cbTurboPresSource
        '
        Me.cbTurboPresSource.BackColor = System.Drawing.SystemColors.Control
        Me.cbTurboPresSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTurboPresSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbTurboPresSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbTurboPresSource.ForeColor = System.Drawing.Color.Black
        Me.cbTurboPresSource.FormattingEnabled = True
        Me.cbTurboPresSource.Items.AddRange(New Object() {"Not used", "DIG IN P", "Turbo Pressure "})
        Me.cbTurboPresSource.Location = New System.Drawing.Point(156, 58)
        Me.cbTurboPresSource.Name = "cbTurboPresSource"
        Me.cbTurboPresSource.Size = New System.Drawing.Size(200, 30)
        Me.cbTurboPresSource.TabIndex = 2
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.White
        Me.Label50.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(11, 62)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(105, 25)
        Me.Label50.TabIndex = 1
        Me.Label50.Text = "Use Input As"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbDIPActiv
        '
        Me.cbDIPActiv.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIPActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIPActiv.Enabled = False
        Me.cbDIPActiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIPActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIPActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIPActiv.FormattingEnabled = True
        Me.cbDIPActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbDIPActiv.Location = New System.Drawing.Point(167, 256)
        Me.cbDIPActiv.Name = "cbDIPActiv"
        Me.cbDIPActiv.Size = New System.Drawing.Size(175, 30)
        Me.cbDIPActiv.TabIndex = 20
        Me.cbDIPActiv.Visible = False
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label51.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(0, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(811, 50)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "Turbo Pressure Sensing"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDIPSource
        '
        Me.lblDIPSource.BackColor = System.Drawing.Color.White
        Me.lblDIPSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIPSource.ForeColor = System.Drawing.Color.Black
        Me.lblDIPSource.Location = New System.Drawing.Point(11, 107)
        Me.lblDIPSource.Name = "lblDIPSource"
        Me.lblDIPSource.Size = New System.Drawing.Size(130, 25)
        Me.lblDIPSource.TabIndex = 12
        Me.lblDIPSource.Text = "Source"
        Me.lblDIPSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIPSource.Visible = False
        '
        'cbDIPAction
        '
        Me.cbDIPAction.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIPAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIPAction.Enabled = False
        Me.cbDIPAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIPAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIPAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIPAction.FormattingEnabled = True
        Me.cbDIPAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIPAction.Location = New System.Drawing.Point(167, 217)
        Me.cbDIPAction.Name = "cbDIPAction"
        Me.cbDIPAction.Size = New System.Drawing.Size(175, 30)
        Me.cbDIPAction.TabIndex = 19
        Me.cbDIPAction.Visible = False
        '
        'lblDIPActiv
        '
        Me.lblDIPActiv.BackColor = System.Drawing.Color.White
        Me.lblDIPActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIPActiv.ForeColor = System.Drawing.Color.Black
        Me.lblDIPActiv.Location = New System.Drawing.Point(11, 256)
        Me.lblDIPActiv.Name = "lblDIPActiv"
        Me.lblDIPActiv.Size = New System.Drawing.Size(130, 25)
        Me.lblDIPActiv.TabIndex = 15
        Me.lblDIPActiv.Text = "Activation"
        Me.lblDIPActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIPActiv.Visible = False
        '
        'lblDIPDelay
        '
        Me.lblDIPDelay.BackColor = System.Drawing.Color.White
        Me.lblDIPDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIPDelay.ForeColor = System.Drawing.Color.Black
        Me.lblDIPDelay.Location = New System.Drawing.Point(11, 294)
        Me.lblDIPDelay.Name = "lblDIPDelay"
        Me.lblDIPDelay.Size = New System.Drawing.Size(130, 25)
        Me.lblDIPDelay.TabIndex = 16
        Me.lblDIPDelay.Text = "Activation Delay"
        Me.lblDIPDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIPDelay.Visible = False
        '
        'cbDIPPolarity
        '
        Me.cbDIPPolarity.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIPPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIPPolarity.Enabled = False
        Me.cbDIPPolarity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIPPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIPPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIPPolarity.FormattingEnabled = True
        Me.cbDIPPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIPPolarity.Location = New System.Drawing.Point(167, 179)
        Me.cbDIPPolarity.Name = "cbDIPPolarity"
        Me.cbDIPPolarity.Size = New System.Drawing.Size(175, 30)
        Me.cbDIPPolarity.TabIndex = 18
        Me.cbDIPPolarity.Visible = False
        '
        'lblDIPAction
        '
        Me.lblDIPAction.BackColor = System.Drawing.Color.White
        Me.lblDIPAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIPAction.ForeColor = System.Drawing.Color.Black
        Me.lblDIPAction.Location = New System.Drawing.Point(11, 217)
        Me.lblDIPAction.Name = "lblDIPAction"
        Me.lblDIPAction.Size = New System.Drawing.Size(130, 25)
        Me.lblDIPAction.TabIndex = 14
        Me.lblDIPAction.Text = "Action"
        Me.lblDIPAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIPAction.Visible = False
        '
        'lblDIPPolarity
        '
        Me.lblDIPPolarity.BackColor = System.Drawing.Color.White
        Me.lblDIPPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIPPolarity.ForeColor = System.Drawing.Color.Black
        Me.lblDIPPolarity.Location = New System.Drawing.Point(11, 179)
        Me.lblDIPPolarity.Name = "lblDIPPolarity"
        Me.lblDIPPolarity.Size = New System.Drawing.Size(130, 25)
        Me.lblDIPPolarity.TabIndex = 13
        Me.lblDIPPolarity.Text = "Polarity"
        Me.lblDIPPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIPPolarity.Visible = False
        '
        'cbDIPSource
        '
        Me.cbDIPSource.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIPSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIPSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIPSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIPSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIPSource.FormattingEnabled = True
        Me.cbDIPSource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbDIPSource.Location = New System.Drawing.Point(167, 107)
        Me.cbDIPSource.Name = "cbDIPSource"
        Me.cbDIPSource.Size = New System.Drawing.Size(174, 30)
        Me.cbDIPSource.TabIndex = 17
        Me.cbDIPSource.Visible = False
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.White
        Me.Label82.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(342, 148)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(39, 21)
        Me.Label82.TabIndex = 34
        Me.Label82.Text = "Bar"
        '
        'udTurPreThreshold
        '
        Me.udTurPreThreshold.BackColor = System.Drawing.Color.White
        Me.udTurPreThreshold.DecimalPlaces = 1
        Me.udTurPreThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTurPreThreshold.ForeColor = System.Drawing.Color.Black
        Me.udTurPreThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udTurPreThreshold.Location = New System.Drawing.Point(292, 144)
        Me.udTurPreThreshold.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udTurPreThreshold.Name = "udTurPreThreshold"
        Me.udTurPreThreshold.Size = New System.Drawing.Size(51, 26)
        Me.udTurPreThreshold.TabIndex = 32
        Me.udTurPreThreshold.Value = New Decimal(New Integer() {12, 0, 0, 65536})
        '
        'cbTurPreAction
        '
        Me.cbTurPreAction.BackColor = System.Drawing.Color.White
        Me.cbTurPreAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTurPreAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbTurPreAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbTurPreAction.ForeColor = System.Drawing.Color.Black
        Me.cbTurPreAction.FormattingEnabled = True
        Me.cbTurPreAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbTurPreAction.Location = New System.Drawing.Point(292, 112)
        Me.cbTurPreAction.Name = "cbTurPreAction"
        Me.cbTurPreAction.Size = New System.Drawing.Size(120, 30)
        Me.cbTurPreAction.TabIndex = 31
        '
        'lblTurPresThresh
        '
        Me.lblTurPresThresh.BackColor = System.Drawing.Color.White
        Me.lblTurPresThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTurPresThresh.ForeColor = System.Drawing.Color.Black
        Me.lblTurPresThresh.Location = New System.Drawing.Point(11, 144)
        Me.lblTurPresThresh.Name = "lblTurPresThresh"
        Me.lblTurPresThresh.Size = New System.Drawing.Size(220, 25)
        Me.lblTurPresThresh.TabIndex = 29
        Me.lblTurPresThresh.Text = "Turbo Pressure Threshold"
        Me.lblTurPresThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTurboAction
        '
        Me.lblTurboAction.BackColor = System.Drawing.Color.White
        Me.lblTurboAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTurboAction.ForeColor = System.Drawing.Color.Black
        Me.lblTurboAction.Location = New System.Drawing.Point(11, 112)
        Me.lblTurboAction.Name = "lblTurboAction"
        Me.lblTurboAction.Size = New System.Drawing.Size(220, 25)
        Me.lblTurboAction.TabIndex = 28
        Me.lblTurboAction.Text = "Turbo Pressure Action"
        Me.lblTurboAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpInlTemp
        '
        Me.tpInlTemp.Controls.Add(Me.pAIE)
        Me.tpInlTemp.Location = New System.Drawing.Point(4, 31)
        Me.tpInlTemp.Name = "tpInlTemp"
        Me.tpInlTemp.Size = New System.Drawing.Size(832, 510)
        Me.tpInlTemp.TabIndex = 4
        Me.tpInlTemp.Text = "Inlet Temp"
        Me.tpInlTemp.UseVisualStyleBackColor = True
        '
        'pAIE
        '
        Me.pAIE.BackColor = System.Drawing.Color.White
        Me.pAIE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAIE.Controls.Add(Me.Label83)
        Me.pAIE.Controls.Add(Me.cbInletTempAlarm)
        Me.pAIE.Controls.Add(Me.udInletTempTreshold)
        Me.pAIE.Controls.Add(Me.cbInletTempAction)
        Me.pAIE.Controls.Add(Me.Label84)
        Me.pAIE.Controls.Add(Me.Label97)
        Me.pAIE.Controls.Add(Me.Label100)
        Me.pAIE.Controls.Add(Me.Label56)
        Me.pAIE.Controls.Add(Me.tbDIQName)
        Me.pAIE.Controls.Add(Me.lblDIQName)
        Me.pAIE.Controls.Add(Me.udDIQDelay)
        Me.pAIE.Controls.Add(Me.cbDIQActiv)
        Me.pAIE.Controls.Add(Me.lblDIQSource)
        Me.pAIE.Controls.Add(Me.cbDIQAction)
        Me.pAIE.Controls.Add(Me.lblDIQActiv)
        Me.pAIE.Controls.Add(Me.lblDIQDelay)
        Me.pAIE.Controls.Add(Me.cbDIQPolarity)
        Me.pAIE.Controls.Add(Me.lblDIQAction)
        Me.pAIE.Controls.Add(Me.lblDIQPolarity)
        Me.pAIE.Controls.Add(Me.cbDIQSource)
        Me.pAIE.Controls.Add(Me.btINLSave)
        Me.pAIE.Controls.Add(Me.cbINLSensors)
        Me.pAIE.Controls.Add(Me.cbAIESource)
        Me.pAIE.Controls.Add(Me.Label58)
        Me.pAIE.Controls.Add(Me.Label59)
        Me.pAIE.Controls.Add(Me.tlAIE)
        Me.pAIE.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pAIE.ForeColor = System.Drawing.Color.Black
        Me.pAIE.Location = New System.Drawing.Point(7, 65)
        Me.pAIE.Name = "pAIE"
        Me.pAIE.Size = New System.Drawing.Size(813, 397)
        Me.pAIE.TabIndex = 25
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.White
        Me.Label83.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(308, 149)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(56, 21)
        Me.Label83.TabIndex = 48
        Me.Label83.Text = "deg C"
        '
        'cbInletTempAlarm
        '
        Me.cbInletTempAlarm.AutoSize = True
        Me.cbInletTempAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.cbInletTempAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbInletTempAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbInletTempAlarm.ForeColor = System.Drawing.Color.Black
        Me.cbInletTempAlarm.Location = New System.Drawing.Point(258, 183)
        Me.cbInletTempAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.cbInletTempAlarm.Name = "cbInletTempAlarm"
        Me.cbInletTempAlarm.Size = New System.Drawing.Size(15, 14)
        Me.cbInletTempAlarm.TabIndex = 47
        Me.cbInletTempAlarm.UseVisualStyleBackColor = False
        '
        'udInletTempTreshold
        '
        Me.udInletTempTreshold.BackColor = System.Drawing.SystemColors.Control
        Me.udInletTempTreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udInletTempTreshold.ForeColor = System.Drawing.Color.Black
        Me.udInletTempTreshold.Location = New System.Drawing.Point(258, 145)
        Me.udInletTempTreshold.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.udInletTempTreshold.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udInletTempTreshold.Name = "udInletTempTreshold"
        Me.udInletTempTreshold.Size = New System.Drawing.Size(49, 26)
        Me.udInletTempTreshold.TabIndex = 46
        Me.udInletTempTreshold.Value = New Decimal(New Integer() {110, 0, 0, 0})
        '
        'cbInletTempAction
        '
        Me.cbInletTempAction.BackColor = System.Drawing.SystemColors.Control
        Me.cbInletTempAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbInletTempAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbInletTempAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbInletTempAction.ForeColor = System.Drawing.Color.Black
        Me.cbInletTempAction.FormattingEnabled = True
        Me.cbInletTempAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbInletTempAction.Location = New System.Drawing.Point(258, 113)
        Me.cbInletTempAction.Name = "cbInletTempAction"
        Me.cbInletTempAction.Size = New System.Drawing.Size(120, 30)
        Me.cbInletTempAction.TabIndex = 45
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.White
        Me.Label84.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(11, 177)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(250, 25)
        Me.Label84.TabIndex = 44
        Me.Label84.Text = "Temperature Circuit Open Alarm"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.White
        Me.Label97.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(11, 145)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(240, 25)
        Me.Label97.TabIndex = 43
        Me.Label97.Text = "High Temperature  Threshold"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.White
        Me.Label100.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(11, 113)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(200, 25)
        Me.Label100.TabIndex = 42
        Me.Label100.Text = "High Temperature Action"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(397, 58)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(188, 25)
        Me.Label56.TabIndex = 41
        Me.Label56.Text = "Calibration File Name"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbDIQName
        '
        Me.tbDIQName.BackColor = System.Drawing.SystemColors.Control
        Me.tbDIQName.Enabled = False
        Me.tbDIQName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIQName.ForeColor = System.Drawing.Color.Black
        Me.tbDIQName.Location = New System.Drawing.Point(166, 106)
        Me.tbDIQName.MaxLength = 20
        Me.tbDIQName.Name = "tbDIQName"
        Me.tbDIQName.Size = New System.Drawing.Size(175, 26)
        Me.tbDIQName.TabIndex = 40
        Me.tbDIQName.Visible = False
        '
        'lblDIQName
        '
        Me.lblDIQName.BackColor = System.Drawing.Color.White
        Me.lblDIQName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIQName.ForeColor = System.Drawing.Color.Black
        Me.lblDIQName.Location = New System.Drawing.Point(11, 113)
        Me.lblDIQName.Name = "lblDIQName"
        Me.lblDIQName.Size = New System.Drawing.Size(130, 25)
        Me.lblDIQName.TabIndex = 39
        Me.lblDIQName.Text = "Name"
        Me.lblDIQName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIQName.Visible = False
        '
        'udDIQDelay
        '
        Me.udDIQDelay.BackColor = System.Drawing.SystemColors.Control
        Me.udDIQDelay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.udDIQDelay.Enabled = False
        Me.udDIQDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDIQDelay.ForeColor = System.Drawing.Color.Black
        Me.udDIQDelay.Location = New System.Drawing.Point(167, 293)
        Me.udDIQDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIQDelay.Name = "udDIQDelay"
        Me.udDIQDelay.Size = New System.Drawing.Size(60, 22)
        Me.udDIQDelay.TabIndex = 38
        Me.udDIQDelay.Visible = False
        '
        'cbDIQActiv
        '
        Me.cbDIQActiv.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIQActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIQActiv.Enabled = False
        Me.cbDIQActiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIQActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIQActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIQActiv.FormattingEnabled = True
        Me.cbDIQActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbDIQActiv.Location = New System.Drawing.Point(167, 254)
        Me.cbDIQActiv.Name = "cbDIQActiv"
        Me.cbDIQActiv.Size = New System.Drawing.Size(175, 30)
        Me.cbDIQActiv.TabIndex = 37
        Me.cbDIQActiv.Visible = False
        '
        'lblDIQSource
        '
        Me.lblDIQSource.BackColor = System.Drawing.Color.White
        Me.lblDIQSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIQSource.ForeColor = System.Drawing.Color.Black
        Me.lblDIQSource.Location = New System.Drawing.Point(11, 138)
        Me.lblDIQSource.Name = "lblDIQSource"
        Me.lblDIQSource.Size = New System.Drawing.Size(130, 25)
        Me.lblDIQSource.TabIndex = 29
        Me.lblDIQSource.Text = "Source"
        Me.lblDIQSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIQSource.Visible = False
        '
        'cbDIQAction
        '
        Me.cbDIQAction.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIQAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIQAction.Enabled = False
        Me.cbDIQAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIQAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIQAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIQAction.FormattingEnabled = True
        Me.cbDIQAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIQAction.Location = New System.Drawing.Point(167, 215)
        Me.cbDIQAction.Name = "cbDIQAction"
        Me.cbDIQAction.Size = New System.Drawing.Size(175, 30)
        Me.cbDIQAction.TabIndex = 36
        Me.cbDIQAction.Visible = False
        '
        'lblDIQActiv
        '
        Me.lblDIQActiv.BackColor = System.Drawing.Color.White
        Me.lblDIQActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIQActiv.ForeColor = System.Drawing.Color.Black
        Me.lblDIQActiv.Location = New System.Drawing.Point(11, 254)
        Me.lblDIQActiv.Name = "lblDIQActiv"
        Me.lblDIQActiv.Size = New System.Drawing.Size(130, 25)
        Me.lblDIQActiv.TabIndex = 32
        Me.lblDIQActiv.Text = "Activation"
        Me.lblDIQActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIQActiv.Visible = False
        '
        'lblDIQDelay
        '
        Me.lblDIQDelay.BackColor = System.Drawing.Color.White
        Me.lblDIQDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIQDelay.ForeColor = System.Drawing.Color.Black
        Me.lblDIQDelay.Location = New System.Drawing.Point(11, 292)
        Me.lblDIQDelay.Name = "lblDIQDelay"
        Me.lblDIQDelay.Size = New System.Drawing.Size(130, 25)
        Me.lblDIQDelay.TabIndex = 33
        Me.lblDIQDelay.Text = "Activation Delay"
        Me.lblDIQDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIQDelay.Visible = False
        '
        'cbDIQPolarity
        '
        Me.cbDIQPolarity.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIQPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIQPolarity.Enabled = False
        Me.cbDIQPolarity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIQPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIQPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIQPolarity.FormattingEnabled = True
        Me.cbDIQPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIQPolarity.Location = New System.Drawing.Point(167, 177)
        Me.cbDIQPolarity.Name = "cbDIQPolarity"
        Me.cbDIQPolarity.Size = New System.Drawing.Size(175, 30)
        Me.cbDIQPolarity.TabIndex = 35
        Me.cbDIQPolarity.Visible = False
        '
        'lblDIQAction
        '
        Me.lblDIQAction.BackColor = System.Drawing.Color.White
        Me.lblDIQAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIQAction.ForeColor = System.Drawing.Color.Black
        Me.lblDIQAction.Location = New System.Drawing.Point(11, 215)
        Me.lblDIQAction.Name = "lblDIQAction"
        Me.lblDIQAction.Size = New System.Drawing.Size(130, 25)
        Me.lblDIQAction.TabIndex = 31
        Me.lblDIQAction.Text = "Action"
        Me.lblDIQAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIQAction.Visible = False
        '
        'lblDIQPolarity
        '
        Me.lblDIQPolarity.BackColor = System.Drawing.Color.White
        Me.lblDIQPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIQPolarity.ForeColor = System.Drawing.Color.Black
        Me.lblDIQPolarity.Location = New System.Drawing.Point(11, 177)
        Me.lblDIQPolarity.Name = "lblDIQPolarity"
        Me.lblDIQPolarity.Size = New System.Drawing.Size(130, 25)
        Me.lblDIQPolarity.TabIndex = 30
        Me.lblDIQPolarity.Text = "Polarity"
        Me.lblDIQPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIQPolarity.Visible = False
        '
        'cbDIQSource
        '
        Me.cbDIQSource.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIQSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIQSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIQSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIQSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIQSource.FormattingEnabled = True
        Me.cbDIQSource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbDIQSource.Location = New System.Drawing.Point(165, 137)
        Me.cbDIQSource.Name = "cbDIQSource"
        Me.cbDIQSource.Size = New System.Drawing.Size(175, 30)
        Me.cbDIQSource.TabIndex = 34
        Me.cbDIQSource.Visible = False
        '
        'btINLSave
        '
        Me.btINLSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btINLSave.Enabled = False
        Me.btINLSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btINLSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btINLSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btINLSave.ForeColor = System.Drawing.Color.White
        Me.btINLSave.Location = New System.Drawing.Point(711, 340)
        Me.btINLSave.Name = "btINLSave"
        Me.btINLSave.Size = New System.Drawing.Size(75, 35)
        Me.btINLSave.TabIndex = 24
        Me.btINLSave.Text = "Save..."
        Me.btINLSave.UseVisualStyleBackColor = False
        '
        'cbINLSensors
        '
        Me.cbINLSensors.BackColor = System.Drawing.SystemColors.Control
        Me.cbINLSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbINLSensors.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbINLSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbINLSensors.ForeColor = System.Drawing.Color.Black
        Me.cbINLSensors.FormattingEnabled = True
        Me.cbINLSensors.Location = New System.Drawing.Point(616, 53)
        Me.cbINLSensors.Name = "cbINLSensors"
        Me.cbINLSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbINLSensors.TabIndex = 23
        '
        'cbAIESource
        '
        Me.cbAIESource.BackColor = System.Drawing.SystemColors.Control
        Me.cbAIESource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAIESource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbAIESource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbAIESource.ForeColor = System.Drawing.Color.Black
        Me.cbAIESource.FormattingEnabled = True
        Me.cbAIESource.Items.AddRange(New Object() {"Not used", "DIG IN Q", "Inlet Temp"})
        Me.cbAIESource.Location = New System.Drawing.Point(156, 58)
        Me.cbAIESource.Name = "cbAIESource"
        Me.cbAIESource.Size = New System.Drawing.Size(200, 30)
        Me.cbAIESource.TabIndex = 2
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.White
        Me.Label58.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(11, 62)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(99, 25)
        Me.Label58.TabIndex = 1
        Me.Label58.Text = "Use Input As"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label59.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label59.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(0, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(811, 50)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "Inlet Temperature Sensing"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlAIE
        '
        Me.tlAIE.BackColor = System.Drawing.Color.White
        Me.tlAIE.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAIE.ColumnCount = 11
        Me.tlAIE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.99894!))
        Me.tlAIE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.808026!))
        Me.tlAIE.Controls.Add(Me.tbINLy1, 1, 2)
        Me.tlAIE.Controls.Add(Me.tbINLx1, 1, 1)
        Me.tlAIE.Controls.Add(Me.Label65, 1, 0)
        Me.tlAIE.Controls.Add(Me.Label66, 2, 0)
        Me.tlAIE.Controls.Add(Me.Label67, 3, 0)
        Me.tlAIE.Controls.Add(Me.Label68, 4, 0)
        Me.tlAIE.Controls.Add(Me.Label69, 5, 0)
        Me.tlAIE.Controls.Add(Me.Label70, 6, 0)
        Me.tlAIE.Controls.Add(Me.Label71, 7, 0)
        Me.tlAIE.Controls.Add(Me.Label72, 8, 0)
        Me.tlAIE.Controls.Add(Me.Label73, 9, 0)
        Me.tlAIE.Controls.Add(Me.Label74, 10, 0)
        Me.tlAIE.Controls.Add(Me.Label75, 0, 1)
        Me.tlAIE.Controls.Add(Me.Label76, 0, 2)
        Me.tlAIE.Controls.Add(Me.tbINLx2, 2, 1)
        Me.tlAIE.Controls.Add(Me.tbINLx3, 3, 1)
        Me.tlAIE.Controls.Add(Me.tbINLx4, 4, 1)
        Me.tlAIE.Controls.Add(Me.tbINLx5, 5, 1)
        Me.tlAIE.Controls.Add(Me.tbINLx6, 6, 1)
        Me.tlAIE.Controls.Add(Me.tbINLx7, 7, 1)
        Me.tlAIE.Controls.Add(Me.tbINLx8, 8, 1)
        Me.tlAIE.Controls.Add(Me.tbINLx9, 9, 1)
        Me.tlAIE.Controls.Add(Me.tbINLx10, 10, 1)
        Me.tlAIE.Controls.Add(Me.tbINLy2, 2, 2)
        Me.tlAIE.Controls.Add(Me.tbINLy3, 3, 2)
        Me.tlAIE.Controls.Add(Me.tbINLy4, 4, 2)
        Me.tlAIE.Controls.Add(Me.tbINLy5, 5, 2)
        Me.tlAIE.Controls.Add(Me.tbINLy6, 6, 2)
        Me.tlAIE.Controls.Add(Me.tbINLy7, 7, 2)
        Me.tlAIE.Controls.Add(Me.tbINLy8, 8, 2)
        Me.tlAIE.Controls.Add(Me.tbINLy9, 9, 2)
        Me.tlAIE.Controls.Add(Me.tbINLy10, 10, 2)
        Me.tlAIE.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlAIE.ForeColor = System.Drawing.Color.Black
        Me.tlAIE.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlAIE.Location = New System.Drawing.Point(3, 222)
        Me.tlAIE.Name = "tlAIE"
        Me.tlAIE.RowCount = 3
        Me.tlAIE.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlAIE.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIE.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIE.Size = New System.Drawing.Size(805, 112)
        Me.tlAIE.TabIndex = 22
        '
        'tbINLy1
        '
        Me.tbINLy1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLy1.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLy1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLy1.ForeColor = System.Drawing.Color.Black
        Me.tbINLy1.Location = New System.Drawing.Point(100, 81)
        Me.tbINLy1.MaxLength = 4
        Me.tbINLy1.Name = "tbINLy1"
        Me.tbINLy1.Size = New System.Drawing.Size(62, 23)
        Me.tbINLy1.TabIndex = 23
        Me.tbINLy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLx1
        '
        Me.tbINLx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLx1.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLx1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLx1.ForeColor = System.Drawing.Color.Black
        Me.tbINLx1.Location = New System.Drawing.Point(100, 44)
        Me.tbINLx1.MaxLength = 4
        Me.tbINLx1.Name = "tbINLx1"
        Me.tbINLx1.Size = New System.Drawing.Size(62, 23)
        Me.tbINLx1.TabIndex = 23
        Me.tbINLx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label65
        '
        Me.Label65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label65.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(100, 2)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(62, 35)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "Point 1"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label66.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(170, 2)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(62, 35)
        Me.Label66.TabIndex = 1
        Me.Label66.Text = "Point 2"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label67.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(240, 2)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(62, 35)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "Point 3"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label68.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(310, 2)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(62, 35)
        Me.Label68.TabIndex = 3
        Me.Label68.Text = "Point 4"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label69.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(380, 2)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(62, 35)
        Me.Label69.TabIndex = 4
        Me.Label69.Text = "Point 5"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label70.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(450, 2)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(62, 35)
        Me.Label70.TabIndex = 5
        Me.Label70.Text = "Point 6"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label71.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(520, 2)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(62, 35)
        Me.Label71.TabIndex = 6
        Me.Label71.Text = "Point 7"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label72.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(590, 2)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(62, 35)
        Me.Label72.TabIndex = 7
        Me.Label72.Text = "Point 8"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label73.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(660, 2)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(62, 35)
        Me.Label73.TabIndex = 8
        Me.Label73.Text = "Point 9"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label74.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(730, 2)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(70, 35)
        Me.Label74.TabIndex = 9
        Me.Label74.Text = "Point 10"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label75.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(5, 39)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(87, 34)
        Me.Label75.TabIndex = 10
        Me.Label75.Text = "Resistance (ohm)"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label76.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(5, 75)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(87, 35)
        Me.Label76.TabIndex = 11
        Me.Label76.Text = "Temperature (Cel)"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbINLx2
        '
        Me.tbINLx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLx2.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLx2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLx2.ForeColor = System.Drawing.Color.Black
        Me.tbINLx2.Location = New System.Drawing.Point(170, 44)
        Me.tbINLx2.MaxLength = 4
        Me.tbINLx2.Name = "tbINLx2"
        Me.tbINLx2.Size = New System.Drawing.Size(62, 23)
        Me.tbINLx2.TabIndex = 24
        Me.tbINLx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLx3
        '
        Me.tbINLx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLx3.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLx3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLx3.ForeColor = System.Drawing.Color.Black
        Me.tbINLx3.Location = New System.Drawing.Point(240, 44)
        Me.tbINLx3.MaxLength = 4
        Me.tbINLx3.Name = "tbINLx3"
        Me.tbINLx3.Size = New System.Drawing.Size(62, 23)
        Me.tbINLx3.TabIndex = 25
        Me.tbINLx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLx4
        '
        Me.tbINLx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLx4.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLx4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLx4.ForeColor = System.Drawing.Color.Black
        Me.tbINLx4.Location = New System.Drawing.Point(310, 44)
        Me.tbINLx4.MaxLength = 4
        Me.tbINLx4.Name = "tbINLx4"
        Me.tbINLx4.Size = New System.Drawing.Size(62, 23)
        Me.tbINLx4.TabIndex = 26
        Me.tbINLx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLx5
        '
        Me.tbINLx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLx5.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLx5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLx5.ForeColor = System.Drawing.Color.Black
        Me.tbINLx5.Location = New System.Drawing.Point(380, 44)
        Me.tbINLx5.MaxLength = 4
        Me.tbINLx5.Name = "tbINLx5"
        Me.tbINLx5.Size = New System.Drawing.Size(62, 23)
        Me.tbINLx5.TabIndex = 27
        Me.tbINLx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLx6
        '
        Me.tbINLx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLx6.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLx6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLx6.ForeColor = System.Drawing.Color.Black
        Me.tbINLx6.Location = New System.Drawing.Point(450, 44)
        Me.tbINLx6.MaxLength = 4
        Me.tbINLx6.Name = "tbINLx6"
        Me.tbINLx6.Size = New System.Drawing.Size(62, 23)
        Me.tbINLx6.TabIndex = 28
        Me.tbINLx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLx7
        '
        Me.tbINLx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLx7.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLx7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLx7.ForeColor = System.Drawing.Color.Black
        Me.tbINLx7.Location = New System.Drawing.Point(520, 44)
        Me.tbINLx7.MaxLength = 4
        Me.tbINLx7.Name = "tbINLx7"
        Me.tbINLx7.Size = New System.Drawing.Size(62, 23)
        Me.tbINLx7.TabIndex = 29
        Me.tbINLx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLx8
        '
        Me.tbINLx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLx8.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLx8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLx8.ForeColor = System.Drawing.Color.Black
        Me.tbINLx8.Location = New System.Drawing.Point(590, 44)
        Me.tbINLx8.MaxLength = 4
        Me.tbINLx8.Name = "tbINLx8"
        Me.tbINLx8.Size = New System.Drawing.Size(62, 23)
        Me.tbINLx8.TabIndex = 30
        Me.tbINLx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLx9
        '
        Me.tbINLx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLx9.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLx9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLx9.ForeColor = System.Drawing.Color.Black
        Me.tbINLx9.Location = New System.Drawing.Point(660, 44)
        Me.tbINLx9.MaxLength = 4
        Me.tbINLx9.Name = "tbINLx9"
        Me.tbINLx9.Size = New System.Drawing.Size(62, 23)
        Me.tbINLx9.TabIndex = 31
        Me.tbINLx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLx10
        '
        Me.tbINLx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLx10.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLx10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLx10.ForeColor = System.Drawing.Color.Black
        Me.tbINLx10.Location = New System.Drawing.Point(733, 44)
        Me.tbINLx10.MaxLength = 4
        Me.tbINLx10.Name = "tbINLx10"
        Me.tbINLx10.Size = New System.Drawing.Size(64, 23)
        Me.tbINLx10.TabIndex = 32
        Me.tbINLx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLy2
        '
        Me.tbINLy2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLy2.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLy2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLy2.ForeColor = System.Drawing.Color.Black
        Me.tbINLy2.Location = New System.Drawing.Point(170, 81)
        Me.tbINLy2.MaxLength = 4
        Me.tbINLy2.Name = "tbINLy2"
        Me.tbINLy2.Size = New System.Drawing.Size(62, 23)
        Me.tbINLy2.TabIndex = 33
        Me.tbINLy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLy3
        '
        Me.tbINLy3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLy3.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLy3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLy3.ForeColor = System.Drawing.Color.Black
        Me.tbINLy3.Location = New System.Drawing.Point(240, 81)
        Me.tbINLy3.MaxLength = 4
        Me.tbINLy3.Name = "tbINLy3"
        Me.tbINLy3.Size = New System.Drawing.Size(62, 23)
        Me.tbINLy3.TabIndex = 34
        Me.tbINLy3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLy4
        '
        Me.tbINLy4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLy4.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLy4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLy4.ForeColor = System.Drawing.Color.Black
        Me.tbINLy4.Location = New System.Drawing.Point(310, 81)
        Me.tbINLy4.MaxLength = 4
        Me.tbINLy4.Name = "tbINLy4"
        Me.tbINLy4.Size = New System.Drawing.Size(62, 23)
        Me.tbINLy4.TabIndex = 35
        Me.tbINLy4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLy5
        '
        Me.tbINLy5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLy5.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLy5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLy5.ForeColor = System.Drawing.Color.Black
        Me.tbINLy5.Location = New System.Drawing.Point(380, 81)
        Me.tbINLy5.MaxLength = 4
        Me.tbINLy5.Name = "tbINLy5"
        Me.tbINLy5.Size = New System.Drawing.Size(62, 23)
        Me.tbINLy5.TabIndex = 36
        Me.tbINLy5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLy6
        '
        Me.tbINLy6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLy6.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLy6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLy6.ForeColor = System.Drawing.Color.Black
        Me.tbINLy6.Location = New System.Drawing.Point(450, 81)
        Me.tbINLy6.MaxLength = 4
        Me.tbINLy6.Name = "tbINLy6"
        Me.tbINLy6.Size = New System.Drawing.Size(62, 23)
        Me.tbINLy6.TabIndex = 37
        Me.tbINLy6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    End Sub
End Class
