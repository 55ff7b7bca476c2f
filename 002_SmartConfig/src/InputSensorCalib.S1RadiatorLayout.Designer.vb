Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.lbDIFName.Location = New System.Drawing.Point(11, 60)
        Me.lbDIFName.Name = "lbDIFName"
        Me.lbDIFName.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFName.TabIndex = 25
        Me.lbDIFName.Text = "Name"
        Me.lbDIFName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIFName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'lbDIFPol
        '
        Me.lbDIFPol.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFPol.ForeColor = System.Drawing.Color.Black
        Me.lbDIFPol.Location = New System.Drawing.Point(11, 101)
        Me.lbDIFPol.Name = "lbDIFPol"
        Me.lbDIFPol.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFPol.TabIndex = 13
        Me.lbDIFPol.Text = "Polarity"
        Me.lbDIFPol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIFPol, "The input is detected as active depending upon the set configuration (Close/Open) with respect to ground")
        '
        'udLOPResistiveDIDelay
        '
        Me.udLOPResistiveDIDelay.BackColor = System.Drawing.Color.White
        Me.udLOPResistiveDIDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udLOPResistiveDIDelay.Enabled = False
        Me.udLOPResistiveDIDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLOPResistiveDIDelay.ForeColor = System.Drawing.Color.Black
        Me.udLOPResistiveDIDelay.Location = New System.Drawing.Point(165, 223)
        Me.udLOPResistiveDIDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udLOPResistiveDIDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udLOPResistiveDIDelay.Name = "udLOPResistiveDIDelay"
        Me.udLOPResistiveDIDelay.Size = New System.Drawing.Size(60, 26)
        Me.udLOPResistiveDIDelay.TabIndex = 8
        Me.udLOPResistiveDIDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbDIFAction
        '
        Me.lbDIFAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFAction.ForeColor = System.Drawing.Color.Black
        Me.lbDIFAction.Location = New System.Drawing.Point(11, 142)
        Me.lbDIFAction.Name = "lbDIFAction"
        Me.lbDIFAction.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFAction.TabIndex = 14
        Me.lbDIFAction.Text = "Action"
        Me.lbDIFAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIFAction, "Action to be taken once input is detected as active")
        '
        'lbDIFDelay
        '
        Me.lbDIFDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDIFDelay.Location = New System.Drawing.Point(11, 224)
        Me.lbDIFDelay.Name = "lbDIFDelay"
        Me.lbDIFDelay.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFDelay.TabIndex = 16
        Me.lbDIFDelay.Text = "Activation Delay"
        Me.lbDIFDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIFDelay, "Time duration after which the controller takes the set action, when the input is " & _
                "sensed continously active")
        '
        'cbLOPResistiveDISource
        '
        Me.cbLOPResistiveDISource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLOPResistiveDISource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLOPResistiveDISource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLOPResistiveDISource.ForeColor = System.Drawing.Color.Black
        Me.cbLOPResistiveDISource.FormattingEnabled = True
        Me.cbLOPResistiveDISource.IntegralHeight = False
        Me.cbLOPResistiveDISource.ItemHeight = 22
        Me.cbLOPResistiveDISource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbLOPResistiveDISource.Location = New System.Drawing.Point(165, 17)
        Me.cbLOPResistiveDISource.MaxDropDownItems = 10
        Me.cbLOPResistiveDISource.Name = "cbLOPResistiveDISource"
        Me.cbLOPResistiveDISource.Size = New System.Drawing.Size(267, 30)
        Me.cbLOPResistiveDISource.TabIndex = 3
        '
        'lbDIFActiv
        '
        Me.lbDIFActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDIFActiv.Location = New System.Drawing.Point(11, 183)
        Me.lbDIFActiv.Name = "lbDIFActiv"
        Me.lbDIFActiv.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFActiv.TabIndex = 15
        Me.lbDIFActiv.Text = "Activation"
        Me.lbDIFActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIFActiv, "Select instance to start monitoring the digital input ")
        '
        'cbLOPResistiveDIPolarity
        '
        Me.cbLOPResistiveDIPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLOPResistiveDIPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLOPResistiveDIPolarity.Enabled = False
        Me.cbLOPResistiveDIPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLOPResistiveDIPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbLOPResistiveDIPolarity.FormattingEnabled = True
        Me.cbLOPResistiveDIPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbLOPResistiveDIPolarity.Location = New System.Drawing.Point(165, 100)
        Me.cbLOPResistiveDIPolarity.Name = "cbLOPResistiveDIPolarity"
        Me.cbLOPResistiveDIPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbLOPResistiveDIPolarity.TabIndex = 5
        '
        'cbLOPResistiveDIActivation
        '
        Me.cbLOPResistiveDIActivation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLOPResistiveDIActivation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLOPResistiveDIActivation.Enabled = False
        Me.cbLOPResistiveDIActivation.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLOPResistiveDIActivation.ForeColor = System.Drawing.Color.Black
        Me.cbLOPResistiveDIActivation.FormattingEnabled = True
        Me.cbLOPResistiveDIActivation.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbLOPResistiveDIActivation.Location = New System.Drawing.Point(165, 182)
        Me.cbLOPResistiveDIActivation.Name = "cbLOPResistiveDIActivation"
        Me.cbLOPResistiveDIActivation.Size = New System.Drawing.Size(196, 30)
        Me.cbLOPResistiveDIActivation.TabIndex = 7
        '
        'cbLOPResistiveDIAction
        '
        Me.cbLOPResistiveDIAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLOPResistiveDIAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLOPResistiveDIAction.Enabled = False
        Me.cbLOPResistiveDIAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLOPResistiveDIAction.ForeColor = System.Drawing.Color.Black
        Me.cbLOPResistiveDIAction.FormattingEnabled = True
        Me.cbLOPResistiveDIAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbLOPResistiveDIAction.Location = New System.Drawing.Point(165, 141)
        Me.cbLOPResistiveDIAction.Name = "cbLOPResistiveDIAction"
        Me.cbLOPResistiveDIAction.Size = New System.Drawing.Size(196, 30)
        Me.cbLOPResistiveDIAction.TabIndex = 6
        '
        'tbDIFName
        '
        Me.tbDIFName.BackColor = System.Drawing.Color.White
        Me.tbDIFName.Enabled = False
        Me.tbDIFName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIFName.ForeColor = System.Drawing.Color.Black
        Me.tbDIFName.Location = New System.Drawing.Point(165, 63)
        Me.tbDIFName.MaxLength = 20
        Me.tbDIFName.Name = "tbDIFName"
        Me.tbDIFName.Size = New System.Drawing.Size(196, 26)
        Me.tbDIFName.TabIndex = 4
        Me.tbDIFName.Text = "Auxiliary Input F"
        '
        'tpRadMon
        '
        Me.tpRadMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpRadMon.Controls.Add(Me.pRadMon)
        Me.tpRadMon.Controls.Add(Me.pAuxInput)
        Me.tpRadMon.Location = New System.Drawing.Point(4, 27)
        Me.tpRadMon.Name = "tpRadMon"
        Me.tpRadMon.Size = New System.Drawing.Size(832, 514)
        Me.tpRadMon.TabIndex = 9
        Me.tpRadMon.Text = "Radiator Monitoring"
        Me.tpRadMon.UseVisualStyleBackColor = True
        '
        'pRadMon
        '
        Me.pRadMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pRadMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pRadMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pRadMon.Controls.Add(Me.PictureBox3)
        Me.pRadMon.Controls.Add(Me.cbRadAction)
        Me.pRadMon.Controls.Add(Me.lbRadAction)
        Me.pRadMon.Controls.Add(Me.lbRadMon)
        Me.pRadMon.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pRadMon.Location = New System.Drawing.Point(138, 205)
        Me.pRadMon.Name = "pRadMon"
        Me.pRadMon.Size = New System.Drawing.Size(477, 102)
        Me.pRadMon.TabIndex = 11
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox3.Image = My.Resources.Resources.AnalogInp___1
        Me.PictureBox3.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 38
        Me.PictureBox3.TabStop = False
        '
        'cbRadAction
        '
        Me.cbRadAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbRadAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRadAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbRadAction.ForeColor = System.Drawing.Color.Black
        Me.cbRadAction.FormattingEnabled = True
        Me.cbRadAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbRadAction.Location = New System.Drawing.Point(271, 61)
        Me.cbRadAction.Name = "cbRadAction"
        Me.cbRadAction.Size = New System.Drawing.Size(150, 30)
        Me.cbRadAction.TabIndex = 4
        '
        'lbRadAction
        '
        Me.lbRadAction.BackColor = System.Drawing.Color.Transparent
        Me.lbRadAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbRadAction.ForeColor = System.Drawing.Color.Black
        Me.lbRadAction.Location = New System.Drawing.Point(7, 60)
        Me.lbRadAction.Name = "lbRadAction"
        Me.lbRadAction.Size = New System.Drawing.Size(223, 25)
        Me.lbRadAction.TabIndex = 1
        Me.lbRadAction.Text = "Low Radiator Level Action"
        Me.lbRadAction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttIpSenseCalib.SetToolTip(Me.lbRadAction, "Choose an action to be taken on low water level in radiator")
        '
        'lbRadMon
        '
        Me.lbRadMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbRadMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbRadMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbRadMon.ForeColor = System.Drawing.Color.Black
        Me.lbRadMon.Location = New System.Drawing.Point(0, 0)
        Me.lbRadMon.Name = "lbRadMon"
        Me.lbRadMon.Size = New System.Drawing.Size(475, 50)
        Me.lbRadMon.TabIndex = 0
        Me.lbRadMon.Text = "Radiator Level Monitoring"
        Me.lbRadMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pAuxInput
        '
        Me.pAuxInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.pAuxInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAuxInput.Controls.Add(Me.tbAIDName)
        Me.pAuxInput.Controls.Add(Me.lbAIDName)
        Me.pAuxInput.Controls.Add(Me.trAIDTh)
        Me.pAuxInput.Controls.Add(Me.udAIDTh)
        Me.pAuxInput.Controls.Add(Me.Label52)
        Me.pAuxInput.Controls.Add(Me.udAIDDelay)
        Me.pAuxInput.Controls.Add(Me.cbAIDAction)
        Me.pAuxInput.Controls.Add(Me.cbAIDPolarity)
        Me.pAuxInput.Controls.Add(Me.cbAIDSource)
        Me.pAuxInput.Controls.Add(Me.lbAIDDelay)
        Me.pAuxInput.Controls.Add(Me.lbAIDTh)
        Me.pAuxInput.Controls.Add(Me.lbAIDAction)
        Me.pAuxInput.Controls.Add(Me.lbAIDPol)
        Me.pAuxInput.Controls.Add(Me.lbAIDSource)
        Me.pAuxInput.Controls.Add(Me.lbAID)
        Me.pAuxInput.Location = New System.Drawing.Point(424, 177)
        Me.pAuxInput.Name = "pAuxInput"
        Me.pAuxInput.Size = New System.Drawing.Size(400, 298)
        Me.pAuxInput.TabIndex = 28
        Me.pAuxInput.Visible = False
        '
        'tbAIDName
        '
        Me.tbAIDName.Enabled = False
        Me.tbAIDName.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAIDName.Location = New System.Drawing.Point(134, 99)
        Me.tbAIDName.MaxLength = 20
        Me.tbAIDName.Name = "tbAIDName"
        Me.tbAIDName.Size = New System.Drawing.Size(175, 26)
        Me.tbAIDName.TabIndex = 21
        Me.tbAIDName.Text = "NA"
        '
        'lbAIDName
        '
        Me.lbAIDName.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAIDName.Location = New System.Drawing.Point(6, 99)
        Me.lbAIDName.Name = "lbAIDName"
        Me.lbAIDName.Size = New System.Drawing.Size(130, 25)
        Me.lbAIDName.TabIndex = 20
        Me.lbAIDName.Text = "Name"
        Me.lbAIDName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trAIDTh
        '
        Me.trAIDTh.AutoSize = False
        Me.trAIDTh.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.trAIDTh.Enabled = False
        Me.trAIDTh.Location = New System.Drawing.Point(215, 140)
        Me.trAIDTh.Maximum = 50
        Me.trAIDTh.Name = "trAIDTh"
        Me.trAIDTh.Size = New System.Drawing.Size(160, 32)
        Me.trAIDTh.TabIndex = 14
        Me.trAIDTh.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udAIDTh
        '
        Me.udAIDTh.DecimalPlaces = 1
        Me.udAIDTh.Enabled = False
        Me.udAIDTh.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAIDTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udAIDTh.Location = New System.Drawing.Point(135, 141)
        Me.udAIDTh.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udAIDTh.Name = "udAIDTh"
        Me.udAIDTh.Size = New System.Drawing.Size(56, 26)
        Me.udAIDTh.TabIndex = 13
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(197, 255)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(31, 16)
        Me.Label52.TabIndex = 12
        Me.Label52.Text = "sec"
        '
        'udAIDDelay
        '
        Me.udAIDDelay.Enabled = False
        Me.udAIDDelay.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAIDDelay.Location = New System.Drawing.Point(135, 251)
        Me.udAIDDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udAIDDelay.Name = "udAIDDelay"
        Me.udAIDDelay.Size = New System.Drawing.Size(60, 26)
        Me.udAIDDelay.TabIndex = 11
        '
        'cbAIDAction
        '
        Me.cbAIDAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAIDAction.Enabled = False
        Me.cbAIDAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbAIDAction.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAIDAction.FormattingEnabled = True
        Me.cbAIDAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbAIDAction.Location = New System.Drawing.Point(135, 214)
        Me.cbAIDAction.Name = "cbAIDAction"
        Me.cbAIDAction.Size = New System.Drawing.Size(175, 26)
        Me.cbAIDAction.TabIndex = 9
        '
        'cbAIDPolarity
        '
        Me.cbAIDPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAIDPolarity.Enabled = False
        Me.cbAIDPolarity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbAIDPolarity.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAIDPolarity.FormattingEnabled = True
        Me.cbAIDPolarity.Items.AddRange(New Object() {"Activate Above Threshold", "Activate Below Threshold"})
        Me.cbAIDPolarity.Location = New System.Drawing.Point(135, 178)
        Me.cbAIDPolarity.Name = "cbAIDPolarity"
        Me.cbAIDPolarity.Size = New System.Drawing.Size(250, 26)
        Me.cbAIDPolarity.TabIndex = 8
        '
        'cbAIDSource
        '
        Me.cbAIDSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAIDSource.Enabled = False
        Me.cbAIDSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbAIDSource.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAIDSource.FormattingEnabled = True
        Me.cbAIDSource.Items.AddRange(New Object() {"Paralleling Command", "Custom Alarm"})
        Me.cbAIDSource.Location = New System.Drawing.Point(135, 60)
        Me.cbAIDSource.Name = "cbAIDSource"
        Me.cbAIDSource.Size = New System.Drawing.Size(250, 26)
        Me.cbAIDSource.TabIndex = 7
        '
        'lbAIDDelay
        '
        Me.lbAIDDelay.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAIDDelay.Location = New System.Drawing.Point(6, 244)
        Me.lbAIDDelay.Name = "lbAIDDelay"
        Me.lbAIDDelay.Size = New System.Drawing.Size(130, 33)
        Me.lbAIDDelay.TabIndex = 6
        Me.lbAIDDelay.Text = "Activation Delay"
        Me.lbAIDDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbAIDTh
        '
        Me.lbAIDTh.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAIDTh.Location = New System.Drawing.Point(4, 134)
        Me.lbAIDTh.Name = "lbAIDTh"
        Me.lbAIDTh.Size = New System.Drawing.Size(130, 33)
        Me.lbAIDTh.TabIndex = 5
        Me.lbAIDTh.Text = "Threshold"
        Me.lbAIDTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbAIDAction
        '
        Me.lbAIDAction.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAIDAction.Location = New System.Drawing.Point(6, 206)
        Me.lbAIDAction.Name = "lbAIDAction"
        Me.lbAIDAction.Size = New System.Drawing.Size(130, 33)
        Me.lbAIDAction.TabIndex = 4
        Me.lbAIDAction.Text = "Action"
        Me.lbAIDAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbAIDPol
        '
        Me.lbAIDPol.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAIDPol.Location = New System.Drawing.Point(5, 171)
        Me.lbAIDPol.Name = "lbAIDPol"
        Me.lbAIDPol.Size = New System.Drawing.Size(130, 33)
        Me.lbAIDPol.TabIndex = 3
        Me.lbAIDPol.Text = "Polarity"
        Me.lbAIDPol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbAIDSource
        '
        Me.lbAIDSource.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAIDSource.Location = New System.Drawing.Point(3, 60)
        Me.lbAIDSource.Name = "lbAIDSource"
        Me.lbAIDSource.Size = New System.Drawing.Size(130, 26)
        Me.lbAIDSource.TabIndex = 2
        Me.lbAIDSource.Text = "Source"
        Me.lbAIDSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbAID
        '
        Me.lbAID.BackColor = System.Drawing.Color.White
        Me.lbAID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAID.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbAID.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAID.ForeColor = System.Drawing.Color.Black
        Me.lbAID.Location = New System.Drawing.Point(0, 0)
        Me.lbAID.Name = "lbAID"
        Me.lbAID.Size = New System.Drawing.Size(398, 53)
        Me.lbAID.TabIndex = 1
        Me.lbAID.Text = "Auxiliary Input"
        Me.lbAID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpS1Sensor
        '
        Me.tpS1Sensor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpS1Sensor.Controls.Add(Me.Panel1)
        Me.tpS1Sensor.Location = New System.Drawing.Point(4, 27)
        Me.tpS1Sensor.Name = "tpS1Sensor"
        Me.tpS1Sensor.Size = New System.Drawing.Size(832, 514)
        Me.tpS1Sensor.TabIndex = 12
        Me.tpS1Sensor.Text = "S1 Sensor"
        Me.tpS1Sensor.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.cbS1SensorSelection)
        Me.Panel1.Controls.Add(Me.lblS1SensSelectn)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.pS1Ana)
        Me.Panel1.Controls.Add(Me.pS1DiM)
        Me.Panel1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(9, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(813, 371)
        Me.Panel1.TabIndex = 4
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox5.Image = My.Resources.Resources.AnalogInp___1
        Me.PictureBox5.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 37
        Me.PictureBox5.TabStop = False
        '
        'cbS1SensorSelection
        '
        Me.cbS1SensorSelection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS1SensorSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS1SensorSelection.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS1SensorSelection.ForeColor = System.Drawing.Color.Black
        Me.cbS1SensorSelection.FormattingEnabled = True
        Me.cbS1SensorSelection.Items.AddRange(New Object() {"Not used", "Digital Input M", "S1 Sensor"})
        Me.cbS1SensorSelection.Location = New System.Drawing.Point(167, 60)
        Me.cbS1SensorSelection.Name = "cbS1SensorSelection"
        Me.cbS1SensorSelection.Size = New System.Drawing.Size(267, 30)
        Me.cbS1SensorSelection.TabIndex = 2
        '
        'lblS1SensSelectn
        '
        Me.lblS1SensSelectn.BackColor = System.Drawing.Color.Transparent
        Me.lblS1SensSelectn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS1SensSelectn.ForeColor = System.Drawing.Color.Black
        Me.lblS1SensSelectn.Location = New System.Drawing.Point(11, 65)
        Me.lblS1SensSelectn.Name = "lblS1SensSelectn"
        Me.lblS1SensSelectn.Size = New System.Drawing.Size(105, 25)
        Me.lblS1SensSelectn.TabIndex = 1
        Me.lblS1SensSelectn.Text = "Use Input As"
        Me.lblS1SensSelectn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS1SensSelectn, "Select input as none/analog/digital")
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label38.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(811, 50)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "S1 Sensor"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pS1Ana
        '
        Me.pS1Ana.Controls.Add(Me.pS1AuxiliarySensor)
        Me.pS1Ana.Controls.Add(Me.lblS1AuxName)
        Me.pS1Ana.Controls.Add(Me.tbS1AuxName)
        Me.pS1Ana.Controls.Add(Me.lblS1CktAlarm)
        Me.pS1Ana.Controls.Add(Me.cbS1ThresholdType)
        Me.pS1Ana.Controls.Add(Me.cbS1Action)
        Me.pS1Ana.Controls.Add(Me.lblS1ThreshType)
        Me.pS1Ana.Controls.Add(Me.chS1CktAlarm)
        Me.pS1Ana.Controls.Add(Me.lblS1Action)
        Me.pS1Ana.Controls.Add(Me.lblS1Thresh)
        Me.pS1Ana.Controls.Add(Me.udS1Thresh)
        Me.pS1Ana.Controls.Add(Me.GroupBox1)
        Me.pS1Ana.Controls.Add(Me.pShelterTemperatureConfig)
        Me.pS1Ana.Location = New System.Drawing.Point(0, 100)
        Me.pS1Ana.Name = "pS1Ana"
        Me.pS1Ana.Size = New System.Drawing.Size(807, 270)
        Me.pS1Ana.TabIndex = 36
        Me.pS1Ana.Visible = False
        '
        'pS1AuxiliarySensor
        '
        Me.pS1AuxiliarySensor.Controls.Add(Me.Label151)
        Me.pS1AuxiliarySensor.Controls.Add(Me.cbS1AuxCircuitFaultAction)
        Me.pS1AuxiliarySensor.Controls.Add(Me.Label152)
        Me.pS1AuxiliarySensor.Controls.Add(Me.cbS1AuxThresholdType)
        Me.pS1AuxiliarySensor.Controls.Add(Me.Label153)
        Me.pS1AuxiliarySensor.Controls.Add(Me.udS1AuxWarningThreshold)
        Me.pS1AuxiliarySensor.Controls.Add(Me.chS1AuxWarningEnable)
        Me.pS1AuxiliarySensor.Controls.Add(Me.Label154)
        Me.pS1AuxiliarySensor.Controls.Add(Me.Label155)
        Me.pS1AuxiliarySensor.Controls.Add(Me.Label156)
        Me.pS1AuxiliarySensor.Controls.Add(Me.Label157)
        Me.pS1AuxiliarySensor.Controls.Add(Me.Label158)
        Me.pS1AuxiliarySensor.Controls.Add(Me.udS1AuxShutdownThreshold)
        Me.pS1AuxiliarySensor.Controls.Add(Me.chS1AuxShutdownEnable)
        Me.pS1AuxiliarySensor.Controls.Add(Me.Label159)
        Me.pS1AuxiliarySensor.Controls.Add(Me.tbS1AuxiliaryName)
        Me.pS1AuxiliarySensor.Location = New System.Drawing.Point(6, 3)
        Me.pS1AuxiliarySensor.Name = "pS1AuxiliarySensor"
        Me.pS1AuxiliarySensor.Size = New System.Drawing.Size(796, 125)
        Me.pS1AuxiliarySensor.TabIndex = 72
        Me.pS1AuxiliarySensor.Visible = False
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Location = New System.Drawing.Point(378, 62)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(181, 25)
        Me.Label151.TabIndex = 74
        Me.Label151.Text = "Circuit Fault Action"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label151, "If enabled, the controller raises an alarm if an open circuit is detected")
        '
        'cbS1AuxCircuitFaultAction
        '
        Me.cbS1AuxCircuitFaultAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS1AuxCircuitFaultAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS1AuxCircuitFaultAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS1AuxCircuitFaultAction.ForeColor = System.Drawing.Color.Black
        Me.cbS1AuxCircuitFaultAction.FormattingEnabled = True
        Me.cbS1AuxCircuitFaultAction.Items.AddRange(New Object() {"Not used", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbS1AuxCircuitFaultAction.Location = New System.Drawing.Point(559, 60)
        Me.cbS1AuxCircuitFaultAction.Name = "cbS1AuxCircuitFaultAction"
        Me.cbS1AuxCircuitFaultAction.Size = New System.Drawing.Size(218, 30)
        Me.cbS1AuxCircuitFaultAction.TabIndex = 75
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label152.ForeColor = System.Drawing.Color.Black
        Me.Label152.Location = New System.Drawing.Point(379, 91)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(165, 25)
        Me.Label152.TabIndex = 73
        Me.Label152.Text = "Sensor/Alarm Name"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label152, "The sensor name which displays on the controller screen. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The same nam" & _
                "e is also used if an alarm is raised for the sensor")
        '
        'cbS1AuxThresholdType
        '
        Me.cbS1AuxThresholdType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS1AuxThresholdType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS1AuxThresholdType.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS1AuxThresholdType.ForeColor = System.Drawing.Color.Black
        Me.cbS1AuxThresholdType.FormattingEnabled = True
        Me.cbS1AuxThresholdType.Items.AddRange(New Object() {"Less Than Threshold", "Greater Than Threshold"})
        Me.cbS1AuxThresholdType.Location = New System.Drawing.Point(559, 27)
        Me.cbS1AuxThresholdType.Name = "cbS1AuxThresholdType"
        Me.cbS1AuxThresholdType.Size = New System.Drawing.Size(218, 30)
        Me.cbS1AuxThresholdType.TabIndex = 70
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.Transparent
        Me.Label153.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.Location = New System.Drawing.Point(379, 32)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(150, 25)
        Me.Label153.TabIndex = 71
        Me.Label153.Text = "Threshold Type"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label153, "The threshold type sets the ""Greater than"" or ""Less than"" attribute value for the t" & _
                "hreshold")
        '
        'udS1AuxWarningThreshold
        '
        Me.udS1AuxWarningThreshold.BackColor = System.Drawing.Color.White
        Me.udS1AuxWarningThreshold.DecimalPlaces = 1
        Me.udS1AuxWarningThreshold.Enabled = False
        Me.udS1AuxWarningThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS1AuxWarningThreshold.ForeColor = System.Drawing.Color.Black
        Me.udS1AuxWarningThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udS1AuxWarningThreshold.Location = New System.Drawing.Point(215, 89)
        Me.udS1AuxWarningThreshold.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udS1AuxWarningThreshold.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.udS1AuxWarningThreshold.Name = "udS1AuxWarningThreshold"
        Me.udS1AuxWarningThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udS1AuxWarningThreshold.TabIndex = 65
        Me.udS1AuxWarningThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udS1AuxWarningThreshold.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'chS1AuxWarningEnable
        '
        Me.chS1AuxWarningEnable.AutoSize = True
        Me.chS1AuxWarningEnable.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chS1AuxWarningEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS1AuxWarningEnable.ForeColor = System.Drawing.Color.Black
        Me.chS1AuxWarningEnable.Location = New System.Drawing.Point(215, 69)
        Me.chS1AuxWarningEnable.Name = "chS1AuxWarningEnable"
        Me.chS1AuxWarningEnable.Size = New System.Drawing.Size(15, 14)
        Me.chS1AuxWarningEnable.TabIndex = 64
        Me.chS1AuxWarningEnable.UseVisualStyleBackColor = False
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label154.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.Location = New System.Drawing.Point(287, 93)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(39, 21)
        Me.Label154.TabIndex = 61
        Me.Label154.Text = "bar"
        Me.Label154.Visible = False
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label155.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.Location = New System.Drawing.Point(5, 33)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(161, 25)
        Me.Label155.TabIndex = 67
        Me.Label155.Text = "Shutdown Threshold"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label155, "The shutdown threshold for the sensor")
        '
        'Label156
        '
        Me.Label156.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label156.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label156.ForeColor = System.Drawing.Color.Black
        Me.Label156.Location = New System.Drawing.Point(5, 88)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(150, 25)
        Me.Label156.TabIndex = 69
        Me.Label156.Text = "Warning Threshold"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label156, "The warning threshold for the sensor")
        '
        'Label157
        '
        Me.Label157.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label157.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.Location = New System.Drawing.Point(289, 36)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(39, 21)
        Me.Label157.TabIndex = 60
        Me.Label157.Text = "bar"
        Me.Label157.Visible = False
        '
        'Label158
        '
        Me.Label158.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label158.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.Location = New System.Drawing.Point(5, 63)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(200, 25)
        Me.Label158.TabIndex = 68
        Me.Label158.Text = "Warning"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label158, "If enabled, the controller gives alarm based on the threshold type and threshold v" & _
                "alue")
        '
        'udS1AuxShutdownThreshold
        '
        Me.udS1AuxShutdownThreshold.BackColor = System.Drawing.Color.White
        Me.udS1AuxShutdownThreshold.DecimalPlaces = 1
        Me.udS1AuxShutdownThreshold.Enabled = False
        Me.udS1AuxShutdownThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS1AuxShutdownThreshold.ForeColor = System.Drawing.Color.Black
        Me.udS1AuxShutdownThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udS1AuxShutdownThreshold.Location = New System.Drawing.Point(217, 32)
        Me.udS1AuxShutdownThreshold.Maximum = New Decimal(New Integer() {98, 0, 0, 65536})
        Me.udS1AuxShutdownThreshold.Name = "udS1AuxShutdownThreshold"
        Me.udS1AuxShutdownThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udS1AuxShutdownThreshold.TabIndex = 63
        Me.udS1AuxShutdownThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udS1AuxShutdownThreshold.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'chS1AuxShutdownEnable
        '
        Me.chS1AuxShutdownEnable.AutoSize = True
        Me.chS1AuxShutdownEnable.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chS1AuxShutdownEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS1AuxShutdownEnable.ForeColor = System.Drawing.Color.Black
        Me.chS1AuxShutdownEnable.Location = New System.Drawing.Point(217, 14)
        Me.chS1AuxShutdownEnable.Name = "chS1AuxShutdownEnable"
        Me.chS1AuxShutdownEnable.Size = New System.Drawing.Size(15, 14)
        Me.chS1AuxShutdownEnable.TabIndex = 62
        Me.chS1AuxShutdownEnable.UseVisualStyleBackColor = False
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label159.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label159.ForeColor = System.Drawing.Color.Black
        Me.Label159.Location = New System.Drawing.Point(5, 8)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(200, 25)
        Me.Label159.TabIndex = 66
        Me.Label159.Text = "Shutdown"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label159, "If enabled, the controller shutsdown based on the threshold type and threshold va" & _
                "lue")
        '
        'tbS1AuxiliaryName
        '
        Me.tbS1AuxiliaryName.BackColor = System.Drawing.Color.White
        Me.tbS1AuxiliaryName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbS1AuxiliaryName.ForeColor = System.Drawing.Color.Black
        Me.tbS1AuxiliaryName.Location = New System.Drawing.Point(559, 92)
        Me.tbS1AuxiliaryName.MaxLength = 20
        Me.tbS1AuxiliaryName.Name = "tbS1AuxiliaryName"
        Me.tbS1AuxiliaryName.Size = New System.Drawing.Size(218, 26)
        Me.tbS1AuxiliaryName.TabIndex = 72
        Me.tbS1AuxiliaryName.Text = "S1 Sensor"
        '
        'lblS1AuxName
        '
        Me.lblS1AuxName.BackColor = System.Drawing.Color.Transparent
        Me.lblS1AuxName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS1AuxName.ForeColor = System.Drawing.Color.Black
        Me.lblS1AuxName.Location = New System.Drawing.Point(405, 96)
        Me.lblS1AuxName.Name = "lblS1AuxName"
        Me.lblS1AuxName.Size = New System.Drawing.Size(167, 25)
        Me.lblS1AuxName.TabIndex = 36
        Me.lblS1AuxName.Text = "Sensor/Alarm Name"
        Me.lblS1AuxName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS1AuxName, "The sensor name which will be displayed on the controller screen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The " & _
                "same name is also used if an alarm is raised for the sensor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'tbS1AuxName
        '
        Me.tbS1AuxName.BackColor = System.Drawing.Color.White
        Me.tbS1AuxName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbS1AuxName.ForeColor = System.Drawing.Color.Black
        Me.tbS1AuxName.Location = New System.Drawing.Point(582, 97)
        Me.tbS1AuxName.MaxLength = 20
        Me.tbS1AuxName.Name = "tbS1AuxName"
        Me.tbS1AuxName.Size = New System.Drawing.Size(201, 26)
        Me.tbS1AuxName.TabIndex = 35
        Me.tbS1AuxName.Text = "S1 Sensor"
        '
        'lblS1CktAlarm
        '
        Me.lblS1CktAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lblS1CktAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS1CktAlarm.ForeColor = System.Drawing.Color.Black
        Me.lblS1CktAlarm.Location = New System.Drawing.Point(405, 66)
        Me.lblS1CktAlarm.Name = "lblS1CktAlarm"
        Me.lblS1CktAlarm.Size = New System.Drawing.Size(167, 25)
        Me.lblS1CktAlarm.TabIndex = 29
        Me.lblS1CktAlarm.Text = "Circuit Fault Warning"
        Me.lblS1CktAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS1CktAlarm, "If enabled, the controller raises an alarm if an open circuit is detected.")
        '
        'cbS1ThresholdType
        '
        Me.cbS1ThresholdType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS1ThresholdType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS1ThresholdType.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS1ThresholdType.ForeColor = System.Drawing.Color.Black
        Me.cbS1ThresholdType.FormattingEnabled = True
        Me.cbS1ThresholdType.Items.AddRange(New Object() {"Less Than Threshold", "Greater Than Threshold"})
        Me.cbS1ThresholdType.Location = New System.Drawing.Point(580, 22)
        Me.cbS1ThresholdType.Name = "cbS1ThresholdType"
        Me.cbS1ThresholdType.Size = New System.Drawing.Size(217, 30)
        Me.cbS1ThresholdType.TabIndex = 9
        '
        'cbS1Action
        '
        Me.cbS1Action.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS1Action.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS1Action.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS1Action.ForeColor = System.Drawing.Color.Black
        Me.cbS1Action.FormattingEnabled = True
        Me.cbS1Action.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbS1Action.Location = New System.Drawing.Point(166, 21)
        Me.cbS1Action.Name = "cbS1Action"
        Me.cbS1Action.Size = New System.Drawing.Size(195, 30)
        Me.cbS1Action.TabIndex = 9
        '
        'lblS1ThreshType
        '
        Me.lblS1ThreshType.BackColor = System.Drawing.Color.Transparent
        Me.lblS1ThreshType.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS1ThreshType.ForeColor = System.Drawing.Color.Black
        Me.lblS1ThreshType.Location = New System.Drawing.Point(405, 30)
        Me.lblS1ThreshType.Name = "lblS1ThreshType"
        Me.lblS1ThreshType.Size = New System.Drawing.Size(150, 25)
        Me.lblS1ThreshType.TabIndex = 27
        Me.lblS1ThreshType.Text = "Threshold Type"
        Me.lblS1ThreshType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS1ThreshType, "The threshold type sets the uppler or lower attribute for the threshold.")
        '
        'chS1CktAlarm
        '
        Me.chS1CktAlarm.AutoSize = True
        Me.chS1CktAlarm.BackColor = System.Drawing.Color.White
        Me.chS1CktAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chS1CktAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS1CktAlarm.ForeColor = System.Drawing.Color.Black
        Me.chS1CktAlarm.Location = New System.Drawing.Point(582, 71)
        Me.chS1CktAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.chS1CktAlarm.Name = "chS1CktAlarm"
        Me.chS1CktAlarm.Size = New System.Drawing.Size(15, 14)
        Me.chS1CktAlarm.TabIndex = 11
        Me.chS1CktAlarm.UseVisualStyleBackColor = False
        '
        'lblS1Action
        '
        Me.lblS1Action.BackColor = System.Drawing.Color.Transparent
        Me.lblS1Action.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS1Action.ForeColor = System.Drawing.Color.Black
        Me.lblS1Action.Location = New System.Drawing.Point(17, 26)
        Me.lblS1Action.Name = "lblS1Action"
        Me.lblS1Action.Size = New System.Drawing.Size(133, 25)
        Me.lblS1Action.TabIndex = 27
        Me.lblS1Action.Text = "S1 Action"
        Me.lblS1Action.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS1Action, "Action to be taken after the input value crosses the set threshold value.")
        '
        'lblS1Thresh
        '
        Me.lblS1Thresh.BackColor = System.Drawing.Color.Transparent
        Me.lblS1Thresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS1Thresh.ForeColor = System.Drawing.Color.Black
        Me.lblS1Thresh.Location = New System.Drawing.Point(17, 64)
        Me.lblS1Thresh.Name = "lblS1Thresh"
        Me.lblS1Thresh.Size = New System.Drawing.Size(133, 25)
        Me.lblS1Thresh.TabIndex = 28
        Me.lblS1Thresh.Text = "S1 Threshold"
        Me.lblS1Thresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS1Thresh, "Threshold for which the controller will take the set action")
        '
        'udS1Thresh
        '
        Me.udS1Thresh.BackColor = System.Drawing.Color.White
        Me.udS1Thresh.DecimalPlaces = 1
        Me.udS1Thresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS1Thresh.ForeColor = System.Drawing.Color.Black
        Me.udS1Thresh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udS1Thresh.Location = New System.Drawing.Point(166, 64)
        Me.udS1Thresh.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udS1Thresh.Name = "udS1Thresh"
        Me.udS1Thresh.Size = New System.Drawing.Size(73, 26)
        Me.udS1Thresh.TabIndex = 10
        Me.udS1Thresh.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 124)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(807, 150)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Calibration Table"
        Me.ttIpSenseCalib.SetToolTip(Me.GroupBox1, "2-D look up table for analog input vs configurable output")
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button1.Enabled = False
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(617, 144)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(162, 35)
        Me.Button1.TabIndex = 32
        Me.Button1.Text = "Save Config Table"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(246, 144)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(187, 30)
        Me.ComboBox3.TabIndex = 33
        Me.ComboBox3.Visible = False
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(17, 144)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(206, 35)
        Me.Label67.TabIndex = 1
        Me.Label67.Text = "Calibration File Name"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label67.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel1.ColumnCount = 11
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0088!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799119!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799118!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799118!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799118!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799118!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799118!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799118!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799118!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799118!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799118!))
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1y10, 10, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1y9, 9, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1y8, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1y7, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1y6, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1y5, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1y4, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1y3, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1y2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1y1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1x10, 10, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1x9, 9, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1x8, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1x7, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1x6, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1x5, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1x4, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1x3, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1x2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label50, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label51, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label55, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label56, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label57, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label58, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label59, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label60, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label61, 9, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label62, 10, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbltbS1xUnit, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbltbS1yUnit, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbS1x1, 1, 1)
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.TableLayoutPanel1.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 28)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(805, 120)
        Me.TableLayoutPanel1.TabIndex = 23
        '
        'tbS1y10
        '
        Me.tbS1y10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1y10.BackColor = System.Drawing.Color.White
        Me.tbS1y10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1y10.ForeColor = System.Drawing.Color.Black
        Me.tbS1y10.Location = New System.Drawing.Point(733, 88)
        Me.tbS1y10.MaxLength = 5
        Me.tbS1y10.Name = "tbS1y10"
        Me.tbS1y10.Size = New System.Drawing.Size(64, 21)
        Me.tbS1y10.TabIndex = 31
        Me.tbS1y10.Text = "0"
        Me.tbS1y10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1y9
        '
        Me.tbS1y9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1y9.BackColor = System.Drawing.Color.White
        Me.tbS1y9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1y9.ForeColor = System.Drawing.Color.Black
        Me.tbS1y9.Location = New System.Drawing.Point(660, 88)
        Me.tbS1y9.MaxLength = 5
        Me.tbS1y9.Name = "tbS1y9"
        Me.tbS1y9.Size = New System.Drawing.Size(62, 21)
        Me.tbS1y9.TabIndex = 30
        Me.tbS1y9.Text = "0"
        Me.tbS1y9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1y8
        '
        Me.tbS1y8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1y8.BackColor = System.Drawing.Color.White
        Me.tbS1y8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1y8.ForeColor = System.Drawing.Color.Black
        Me.tbS1y8.Location = New System.Drawing.Point(590, 88)
        Me.tbS1y8.MaxLength = 5
        Me.tbS1y8.Name = "tbS1y8"
        Me.tbS1y8.Size = New System.Drawing.Size(62, 21)
        Me.tbS1y8.TabIndex = 29
        Me.tbS1y8.Text = "0"
        Me.tbS1y8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1y7
        '
        Me.tbS1y7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1y7.BackColor = System.Drawing.Color.White
        Me.tbS1y7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1y7.ForeColor = System.Drawing.Color.Black
        Me.tbS1y7.Location = New System.Drawing.Point(520, 88)
        Me.tbS1y7.MaxLength = 5
        Me.tbS1y7.Name = "tbS1y7"
        Me.tbS1y7.Size = New System.Drawing.Size(62, 21)
        Me.tbS1y7.TabIndex = 28
        Me.tbS1y7.Text = "0"
        Me.tbS1y7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1y6
        '
        Me.tbS1y6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1y6.BackColor = System.Drawing.Color.White
        Me.tbS1y6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1y6.ForeColor = System.Drawing.Color.Black
        Me.tbS1y6.Location = New System.Drawing.Point(450, 88)
        Me.tbS1y6.MaxLength = 5
        Me.tbS1y6.Name = "tbS1y6"
        Me.tbS1y6.Size = New System.Drawing.Size(62, 21)
        Me.tbS1y6.TabIndex = 27
        Me.tbS1y6.Text = "0"
        Me.tbS1y6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1y5
        '
        Me.tbS1y5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1y5.BackColor = System.Drawing.Color.White
        Me.tbS1y5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1y5.ForeColor = System.Drawing.Color.Black
        Me.tbS1y5.Location = New System.Drawing.Point(380, 88)
        Me.tbS1y5.MaxLength = 5
        Me.tbS1y5.Name = "tbS1y5"
        Me.tbS1y5.Size = New System.Drawing.Size(62, 21)
        Me.tbS1y5.TabIndex = 26
        Me.tbS1y5.Text = "0"
        Me.tbS1y5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1y4
        '
        Me.tbS1y4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1y4.BackColor = System.Drawing.Color.White
        Me.tbS1y4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1y4.ForeColor = System.Drawing.Color.Black
        Me.tbS1y4.Location = New System.Drawing.Point(310, 88)
        Me.tbS1y4.MaxLength = 5
        Me.tbS1y4.Name = "tbS1y4"
        Me.tbS1y4.Size = New System.Drawing.Size(62, 21)
        Me.tbS1y4.TabIndex = 25
        Me.tbS1y4.Text = "0"

    End Sub

End Class
