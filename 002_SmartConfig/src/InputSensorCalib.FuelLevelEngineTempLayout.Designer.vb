Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'tbShlty3
        '
        Me.tbShlty3.BackColor = System.Drawing.Color.White
        Me.tbShlty3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty3.ForeColor = System.Drawing.Color.Black
        Me.tbShlty3.Location = New System.Drawing.Point(240, 81)
        Me.tbShlty3.MaxLength = 3
        Me.tbShlty3.Name = "tbShlty3"
        Me.tbShlty3.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty3.TabIndex = 34
        Me.tbShlty3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty4
        '
        Me.tbShlty4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty4.BackColor = System.Drawing.Color.White
        Me.tbShlty4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty4.ForeColor = System.Drawing.Color.Black
        Me.tbShlty4.Location = New System.Drawing.Point(310, 81)
        Me.tbShlty4.MaxLength = 3
        Me.tbShlty4.Name = "tbShlty4"
        Me.tbShlty4.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty4.TabIndex = 35
        Me.tbShlty4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty5
        '
        Me.tbShlty5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty5.BackColor = System.Drawing.Color.White
        Me.tbShlty5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty5.ForeColor = System.Drawing.Color.Black
        Me.tbShlty5.Location = New System.Drawing.Point(380, 81)
        Me.tbShlty5.MaxLength = 3
        Me.tbShlty5.Name = "tbShlty5"
        Me.tbShlty5.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty5.TabIndex = 36
        Me.tbShlty5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty6
        '
        Me.tbShlty6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty6.BackColor = System.Drawing.Color.White
        Me.tbShlty6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty6.ForeColor = System.Drawing.Color.Black
        Me.tbShlty6.Location = New System.Drawing.Point(450, 81)
        Me.tbShlty6.MaxLength = 3
        Me.tbShlty6.Name = "tbShlty6"
        Me.tbShlty6.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty6.TabIndex = 37
        Me.tbShlty6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty7
        '
        Me.tbShlty7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty7.BackColor = System.Drawing.Color.White
        Me.tbShlty7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty7.ForeColor = System.Drawing.Color.Black
        Me.tbShlty7.Location = New System.Drawing.Point(520, 81)
        Me.tbShlty7.MaxLength = 3
        Me.tbShlty7.Name = "tbShlty7"
        Me.tbShlty7.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty7.TabIndex = 38
        Me.tbShlty7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty8
        '
        Me.tbShlty8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty8.BackColor = System.Drawing.Color.White
        Me.tbShlty8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty8.ForeColor = System.Drawing.Color.Black
        Me.tbShlty8.Location = New System.Drawing.Point(590, 81)
        Me.tbShlty8.MaxLength = 3
        Me.tbShlty8.Name = "tbShlty8"
        Me.tbShlty8.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty8.TabIndex = 39
        Me.tbShlty8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty9
        '
        Me.tbShlty9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty9.BackColor = System.Drawing.Color.White
        Me.tbShlty9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty9.ForeColor = System.Drawing.Color.Black
        Me.tbShlty9.Location = New System.Drawing.Point(660, 81)
        Me.tbShlty9.MaxLength = 3
        Me.tbShlty9.Name = "tbShlty9"
        Me.tbShlty9.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty9.TabIndex = 40
        Me.tbShlty9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty10
        '
        Me.tbShlty10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty10.BackColor = System.Drawing.Color.White
        Me.tbShlty10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty10.ForeColor = System.Drawing.Color.Black
        Me.tbShlty10.Location = New System.Drawing.Point(733, 81)
        Me.tbShlty10.MaxLength = 3
        Me.tbShlty10.Name = "tbShlty10"
        Me.tbShlty10.Size = New System.Drawing.Size(64, 21)
        Me.tbShlty10.TabIndex = 41
        Me.tbShlty10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnShltSave
        '
        Me.btnShltSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnShltSave.Enabled = False
        Me.btnShltSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnShltSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShltSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShltSave.ForeColor = System.Drawing.Color.Black
        Me.btnShltSave.Location = New System.Drawing.Point(619, 152)
        Me.btnShltSave.Name = "btnShltSave"
        Me.btnShltSave.Size = New System.Drawing.Size(162, 35)
        Me.btnShltSave.TabIndex = 24
        Me.btnShltSave.Text = "Save Config Table"
        Me.btnShltSave.UseVisualStyleBackColor = False
        Me.btnShltSave.Visible = False
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(8, 152)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(188, 25)
        Me.Label53.TabIndex = 29
        Me.Label53.Text = "Calibration File Name"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label53.Visible = False
        '
        'cbShltSensors
        '
        Me.cbShltSensors.BackColor = System.Drawing.SystemColors.Control
        Me.cbShltSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShltSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbShltSensors.ForeColor = System.Drawing.Color.Black
        Me.cbShltSensors.FormattingEnabled = True
        Me.cbShltSensors.Location = New System.Drawing.Point(223, 152)
        Me.cbShltSensors.Name = "cbShltSensors"
        Me.cbShltSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbShltSensors.TabIndex = 39
        Me.cbShltSensors.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox1.Image = My.Resources.Resources.AnalogInp___1
        Me.PictureBox1.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'cbAnalogHwtSource
        '
        Me.cbAnalogHwtSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbAnalogHwtSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAnalogHwtSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAnalogHwtSource.ForeColor = System.Drawing.Color.Black
        Me.cbAnalogHwtSource.FormattingEnabled = True
        Me.cbAnalogHwtSource.Items.AddRange(New Object() {"Not used", "Digital Input G", "Engine Temperature Sensor"})
        Me.cbAnalogHwtSource.Location = New System.Drawing.Point(164, 60)
        Me.cbAnalogHwtSource.Name = "cbAnalogHwtSource"
        Me.cbAnalogHwtSource.Size = New System.Drawing.Size(285, 30)
        Me.cbAnalogHwtSource.TabIndex = 2
        '
        'lbAIBSource
        '
        Me.lbAIBSource.BackColor = System.Drawing.Color.Transparent
        Me.lbAIBSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAIBSource.ForeColor = System.Drawing.Color.Black
        Me.lbAIBSource.Location = New System.Drawing.Point(11, 62)
        Me.lbAIBSource.Name = "lbAIBSource"
        Me.lbAIBSource.Size = New System.Drawing.Size(99, 25)
        Me.lbAIBSource.TabIndex = 1
        Me.lbAIBSource.Text = "Use Input As"
        Me.lbAIBSource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttIpSenseCalib.SetToolTip(Me.lbAIBSource, "Select input as none/analog/digital")
        '
        'lblHWTSensorPanelHeader
        '
        Me.lblHWTSensorPanelHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblHWTSensorPanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHWTSensorPanelHeader.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lblHWTSensorPanelHeader.ForeColor = System.Drawing.Color.Black
        Me.lblHWTSensorPanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHWTSensorPanelHeader.Name = "lblHWTSensorPanelHeader"
        Me.lblHWTSensorPanelHeader.Size = New System.Drawing.Size(811, 50)
        Me.lblHWTSensorPanelHeader.TabIndex = 0
        Me.lblHWTSensorPanelHeader.Text = "Analog Input 1 "
        Me.lblHWTSensorPanelHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pETDigIn
        '
        Me.pETDigIn.Controls.Add(Me.Label64)
        Me.pETDigIn.Controls.Add(Me.lbDIGSource)
        Me.pETDigIn.Controls.Add(Me.cbEngineTempDISource)
        Me.pETDigIn.Controls.Add(Me.lbDIGName)
        Me.pETDigIn.Controls.Add(Me.cbEngineTempDIPolarity)
        Me.pETDigIn.Controls.Add(Me.udEngineTempDIDelay)
        Me.pETDigIn.Controls.Add(Me.tbEngTempDIName)
        Me.pETDigIn.Controls.Add(Me.lbDIGAction)
        Me.pETDigIn.Controls.Add(Me.lbDIGDelay)
        Me.pETDigIn.Controls.Add(Me.cbEngineTempDIActivation)
        Me.pETDigIn.Controls.Add(Me.lbDIGActiv)
        Me.pETDigIn.Controls.Add(Me.cbEngineTempDIAction)
        Me.pETDigIn.Controls.Add(Me.lbDIGPol)
        Me.pETDigIn.Location = New System.Drawing.Point(9, 105)
        Me.pETDigIn.Name = "pETDigIn"
        Me.pETDigIn.Size = New System.Drawing.Size(440, 249)
        Me.pETDigIn.TabIndex = 40
        Me.pETDigIn.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(223, 198)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(33, 22)
        Me.Label64.TabIndex = 29
        Me.Label64.Text = "sec"
        '
        'lbDIGSource
        '
        Me.lbDIGSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGSource.ForeColor = System.Drawing.Color.Black
        Me.lbDIGSource.Location = New System.Drawing.Point(3, 5)
        Me.lbDIGSource.Name = "lbDIGSource"
        Me.lbDIGSource.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGSource.TabIndex = 12
        Me.lbDIGSource.Text = "Source"
        Me.lbDIGSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIGSource, "Select an input source from the list")
        '
        'cbEngineTempDISource
        '
        Me.cbEngineTempDISource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngineTempDISource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngineTempDISource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEngineTempDISource.ForeColor = System.Drawing.Color.Black
        Me.cbEngineTempDISource.FormattingEnabled = True
        Me.cbEngineTempDISource.IntegralHeight = False
        Me.cbEngineTempDISource.ItemHeight = 22
        Me.cbEngineTempDISource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbEngineTempDISource.Location = New System.Drawing.Point(157, 4)
        Me.cbEngineTempDISource.MaxDropDownItems = 10
        Me.cbEngineTempDISource.Name = "cbEngineTempDISource"
        Me.cbEngineTempDISource.Size = New System.Drawing.Size(267, 30)
        Me.cbEngineTempDISource.TabIndex = 17
        '
        'lbDIGName
        '
        Me.lbDIGName.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGName.ForeColor = System.Drawing.Color.Black
        Me.lbDIGName.Location = New System.Drawing.Point(3, 44)
        Me.lbDIGName.Name = "lbDIGName"
        Me.lbDIGName.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGName.TabIndex = 27
        Me.lbDIGName.Text = "Name"
        Me.lbDIGName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIGName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'cbEngineTempDIPolarity
        '
        Me.cbEngineTempDIPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngineTempDIPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngineTempDIPolarity.Enabled = False
        Me.cbEngineTempDIPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEngineTempDIPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbEngineTempDIPolarity.FormattingEnabled = True
        Me.cbEngineTempDIPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbEngineTempDIPolarity.Location = New System.Drawing.Point(157, 79)
        Me.cbEngineTempDIPolarity.Name = "cbEngineTempDIPolarity"
        Me.cbEngineTempDIPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbEngineTempDIPolarity.TabIndex = 18
        '
        'udEngineTempDIDelay
        '
        Me.udEngineTempDIDelay.BackColor = System.Drawing.Color.White
        Me.udEngineTempDIDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udEngineTempDIDelay.Enabled = False
        Me.udEngineTempDIDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udEngineTempDIDelay.ForeColor = System.Drawing.Color.Black
        Me.udEngineTempDIDelay.Location = New System.Drawing.Point(157, 195)
        Me.udEngineTempDIDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEngineTempDIDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udEngineTempDIDelay.Name = "udEngineTempDIDelay"
        Me.udEngineTempDIDelay.Size = New System.Drawing.Size(60, 26)
        Me.udEngineTempDIDelay.TabIndex = 21
        Me.udEngineTempDIDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tbEngTempDIName
        '
        Me.tbEngTempDIName.BackColor = System.Drawing.Color.White
        Me.tbEngTempDIName.Enabled = False
        Me.tbEngTempDIName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEngTempDIName.ForeColor = System.Drawing.Color.Black
        Me.tbEngTempDIName.Location = New System.Drawing.Point(157, 46)
        Me.tbEngTempDIName.MaxLength = 20
        Me.tbEngTempDIName.Name = "tbEngTempDIName"
        Me.tbEngTempDIName.Size = New System.Drawing.Size(196, 26)
        Me.tbEngTempDIName.TabIndex = 28
        Me.tbEngTempDIName.Text = "Auxiliary Input G"
        '
        'lbDIGAction
        '
        Me.lbDIGAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGAction.ForeColor = System.Drawing.Color.Black
        Me.lbDIGAction.Location = New System.Drawing.Point(1, 117)
        Me.lbDIGAction.Name = "lbDIGAction"
        Me.lbDIGAction.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGAction.TabIndex = 14
        Me.lbDIGAction.Text = "Action"
        Me.lbDIGAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIGAction, "Action to be taken once input is detected as active")
        '
        'lbDIGDelay
        '
        Me.lbDIGDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDIGDelay.Location = New System.Drawing.Point(1, 194)
        Me.lbDIGDelay.Name = "lbDIGDelay"
        Me.lbDIGDelay.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGDelay.TabIndex = 16
        Me.lbDIGDelay.Text = "Activation Delay"
        Me.lbDIGDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIGDelay, "Time duration after which the controller takes the set action, when the input is " & _
        "sensed continously active")
        '
        'cbEngineTempDIActivation
        '
        Me.cbEngineTempDIActivation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngineTempDIActivation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngineTempDIActivation.Enabled = False
        Me.cbEngineTempDIActivation.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEngineTempDIActivation.ForeColor = System.Drawing.Color.Black
        Me.cbEngineTempDIActivation.FormattingEnabled = True
        Me.cbEngineTempDIActivation.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbEngineTempDIActivation.Location = New System.Drawing.Point(157, 156)
        Me.cbEngineTempDIActivation.Name = "cbEngineTempDIActivation"
        Me.cbEngineTempDIActivation.Size = New System.Drawing.Size(196, 30)
        Me.cbEngineTempDIActivation.TabIndex = 20
        '
        'lbDIGActiv
        '
        Me.lbDIGActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDIGActiv.Location = New System.Drawing.Point(1, 156)
        Me.lbDIGActiv.Name = "lbDIGActiv"
        Me.lbDIGActiv.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGActiv.TabIndex = 15
        Me.lbDIGActiv.Text = "Activation"
        Me.lbDIGActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIGActiv, "Select instance to start monitoring the digital input ")
        '
        'cbEngineTempDIAction
        '
        Me.cbEngineTempDIAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngineTempDIAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngineTempDIAction.Enabled = False
        Me.cbEngineTempDIAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEngineTempDIAction.ForeColor = System.Drawing.Color.Black
        Me.cbEngineTempDIAction.FormattingEnabled = True
        Me.cbEngineTempDIAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngineTempDIAction.Location = New System.Drawing.Point(157, 117)
        Me.cbEngineTempDIAction.Name = "cbEngineTempDIAction"
        Me.cbEngineTempDIAction.Size = New System.Drawing.Size(196, 30)
        Me.cbEngineTempDIAction.TabIndex = 19
        '
        'lbDIGPol
        '
        Me.lbDIGPol.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGPol.ForeColor = System.Drawing.Color.Black
        Me.lbDIGPol.Location = New System.Drawing.Point(3, 83)
        Me.lbDIGPol.Name = "lbDIGPol"
        Me.lbDIGPol.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGPol.TabIndex = 13
        Me.lbDIGPol.Text = "Polarity"
        Me.lbDIGPol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIGPol, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground")
        '
        'tpFuelLvlInput
        '
        Me.tpFuelLvlInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpFuelLvlInput.Controls.Add(Me.pAIC)
        Me.tpFuelLvlInput.Location = New System.Drawing.Point(4, 27)
        Me.tpFuelLvlInput.Name = "tpFuelLvlInput"
        Me.tpFuelLvlInput.Size = New System.Drawing.Size(832, 514)
        Me.tpFuelLvlInput.TabIndex = 2
        Me.tpFuelLvlInput.Text = "Analog Input 2"
        Me.tpFuelLvlInput.UseVisualStyleBackColor = True
        '
        'pAIC
        '
        Me.pAIC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pAIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pAIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAIC.Controls.Add(Me.PictureBox2)
        Me.pAIC.Controls.Add(Me.lblFLSSensorPanelHeader)
        Me.pAIC.Controls.Add(Me.cbAnalogFLSSource)
        Me.pAIC.Controls.Add(Me.lbAICSource)
        Me.pAIC.Controls.Add(Me.pFLS)
        Me.pAIC.Controls.Add(Me.pFLSDigIn)
        Me.pAIC.ForeColor = System.Drawing.Color.Black
        Me.pAIC.Location = New System.Drawing.Point(9, 39)
        Me.pAIC.Name = "pAIC"
        Me.pAIC.Size = New System.Drawing.Size(813, 432)
        Me.pAIC.TabIndex = 25
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox2.Image = My.Resources.Resources.AnalogInp___1
        Me.PictureBox2.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 56
        Me.PictureBox2.TabStop = False
        '
        'lblFLSSensorPanelHeader
        '
        Me.lblFLSSensorPanelHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblFLSSensorPanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblFLSSensorPanelHeader.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFLSSensorPanelHeader.ForeColor = System.Drawing.Color.Black
        Me.lblFLSSensorPanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblFLSSensorPanelHeader.Name = "lblFLSSensorPanelHeader"
        Me.lblFLSSensorPanelHeader.Size = New System.Drawing.Size(811, 54)
        Me.lblFLSSensorPanelHeader.TabIndex = 0
        Me.lblFLSSensorPanelHeader.Text = "Analog Input 2"
        Me.lblFLSSensorPanelHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbAnalogFLSSource
        '
        Me.cbAnalogFLSSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbAnalogFLSSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAnalogFLSSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbAnalogFLSSource.ForeColor = System.Drawing.Color.Black
        Me.cbAnalogFLSSource.FormattingEnabled = True
        Me.cbAnalogFLSSource.Items.AddRange(New Object() {"Not used", "Digital Input H", "Fuel Level Sensor"})
        Me.cbAnalogFLSSource.Location = New System.Drawing.Point(176, 60)
        Me.cbAnalogFLSSource.Name = "cbAnalogFLSSource"
        Me.cbAnalogFLSSource.Size = New System.Drawing.Size(267, 30)
        Me.cbAnalogFLSSource.TabIndex = 2
        '
        'lbAICSource
        '
        Me.lbAICSource.BackColor = System.Drawing.Color.Transparent
        Me.lbAICSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbAICSource.ForeColor = System.Drawing.Color.Black
        Me.lbAICSource.Location = New System.Drawing.Point(11, 62)
        Me.lbAICSource.Name = "lbAICSource"
        Me.lbAICSource.Size = New System.Drawing.Size(101, 29)
        Me.lbAICSource.TabIndex = 1
        Me.lbAICSource.Text = "Use Input As"
        Me.lbAICSource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttIpSenseCalib.SetToolTip(Me.lbAICSource, "Select input as none/analog/digital")
        '
        'pFLS
        '
        Me.pFLS.Controls.Add(Me.FuelTankMod)
        Me.pFLS.Controls.Add(Me.pumpstop)
        Me.pFLS.Controls.Add(Me.pumpstart)
        Me.pFLS.Controls.Add(Me.gbFuellvl)
        Me.pFLS.Controls.Add(Me.lblFuelCktOpenAlarm)
        Me.pFLS.Controls.Add(Me.pFuelInLtrs)
        Me.pFLS.Controls.Add(Me.subpFuelTankCap)
        Me.pFLS.Controls.Add(Me.lbFuelShutdown)
        Me.pFLS.Controls.Add(Me.pFuelSenRef)
        Me.pFLS.Controls.Add(Me.lbFuelThres)
        Me.pFLS.Controls.Add(Me.udFuelShutThresh)
        Me.pFLS.Controls.Add(Me.lbFuelWarThreshUnit)
        Me.pFLS.Controls.Add(Me.lbFuelThreshUnit)
        Me.pFLS.Controls.Add(Me.lbFuelWarThresh)
        Me.pFLS.Controls.Add(Me.chFlsShutdownEnable)
        Me.pFLS.Controls.Add(Me.lbFuelWarning)
        Me.pFLS.Controls.Add(Me.udFuelNotThresh)
        Me.pFLS.Controls.Add(Me.chFlsWarningEnable)
        Me.pFLS.Controls.Add(Me.lbFuelTheftThUnit)
        Me.pFLS.Controls.Add(Me.lbFuelTheftTh)
        Me.pFLS.Controls.Add(Me.udFuelTheftTh)
        Me.pFLS.Controls.Add(Me.lblFuelTheftAlarm)
        Me.pFLS.Controls.Add(Me.chFuelTheftAlarm)
        Me.pFLS.Controls.Add(Me.lbFuelAction)
        Me.pFLS.Controls.Add(Me.chFuelCktOpenAlarm)
        Me.pFLS.Controls.Add(Me.cbFuelAction)
        Me.pFLS.Controls.Add(Me.subpFuelConsumption)
        Me.pFLS.Location = New System.Drawing.Point(1, 91)
        Me.pFLS.Name = "pFLS"
        Me.pFLS.Size = New System.Drawing.Size(810, 340)
        Me.pFLS.TabIndex = 55
        '
        'FuelTankMod
        '
        Me.FuelTankMod.Controls.Add(Me.lblNote)
        Me.FuelTankMod.Controls.Add(Me.Label138)
        Me.FuelTankMod.Controls.Add(Me.Label135)
        Me.FuelTankMod.Controls.Add(Me.Label110)
        Me.FuelTankMod.Controls.Add(Me.Label86)
        Me.FuelTankMod.Controls.Add(Me.Label84)
        Me.FuelTankMod.Controls.Add(Me.Label72)
        Me.FuelTankMod.Controls.Add(Me.Label65)
        Me.FuelTankMod.Controls.Add(Me.Label35)
        Me.FuelTankMod.Controls.Add(Me.udSenHighVolt)
        Me.FuelTankMod.Controls.Add(Me.lblTankHeight2)
        Me.FuelTankMod.Controls.Add(Me.udTankHeight2)
        Me.FuelTankMod.Controls.Add(Me.lblTankLen2)
        Me.FuelTankMod.Controls.Add(Me.udTankLen2)
        Me.FuelTankMod.Controls.Add(Me.lblTankHeight1)
        Me.FuelTankMod.Controls.Add(Me.udTankHeight1)
        Me.FuelTankMod.Controls.Add(Me.lblTankLen1)
        Me.FuelTankMod.Controls.Add(Me.udTankLen1)
        Me.FuelTankMod.Controls.Add(Me.lblTankWidth)
        Me.FuelTankMod.Controls.Add(Me.lblTankTyp)
        Me.FuelTankMod.Controls.Add(Me.lblSenHighVolt)
        Me.FuelTankMod.Controls.Add(Me.lblSenLowVolt)
        Me.FuelTankMod.Controls.Add(Me.udTankWidth)
        Me.FuelTankMod.Controls.Add(Me.udSenLowVolt)
        Me.FuelTankMod.Controls.Add(Me.chTankTyp)
        Me.FuelTankMod.Location = New System.Drawing.Point(6, 163)
        Me.FuelTankMod.Name = "FuelTankMod"
        Me.FuelTankMod.Size = New System.Drawing.Size(793, 173)
        Me.FuelTankMod.TabIndex = 32
        Me.FuelTankMod.TabStop = False
        Me.FuelTankMod.Text = "Tank Parameters"
        Me.FuelTankMod.Visible = False
        '
        'lblNote
        '
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblNote.ForeColor = System.Drawing.Color.Black
        Me.lblNote.Location = New System.Drawing.Point(379, 147)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(362, 25)
        Me.lblNote.TabIndex = 97
        Me.lblNote.Text = "Note : Length 1 should be greater that Length 2"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblNote, "Heigth of step2 tank (H2)")
        Me.lblNote.Visible = False
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(734, 11)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(36, 18)
        Me.Label138.TabIndex = 105
        Me.Label138.Text = "Help"
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Location = New System.Drawing.Point(668, 123)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(45, 21)
        Me.Label135.TabIndex = 104
        Me.Label135.Text = "mm"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(668, 94)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(45, 21)
        Me.Label110.TabIndex = 103
        Me.Label110.Text = "mm"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(668, 63)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(45, 21)
        Me.Label86.TabIndex = 102
        Me.Label86.Text = "mm"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(668, 32)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(45, 21)
        Me.Label84.TabIndex = 101
        Me.Label84.Text = "mm"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(294, 124)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(45, 21)
        Me.Label72.TabIndex = 100
        Me.Label72.Text = "mm"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(293, 61)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(45, 21)
        Me.Label65.TabIndex = 99
        Me.Label65.Text = "Volt"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(294, 29)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(45, 21)
        Me.Label35.TabIndex = 98
        Me.Label35.Text = "Volt"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udSenHighVolt
        '
        Me.udSenHighVolt.BackColor = System.Drawing.Color.White
        Me.udSenHighVolt.DecimalPlaces = 2
        Me.udSenHighVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udSenHighVolt.ForeColor = System.Drawing.Color.Black
        Me.udSenHighVolt.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.udSenHighVolt.Location = New System.Drawing.Point(223, 58)
        Me.udSenHighVolt.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udSenHighVolt.Name = "udSenHighVolt"
        Me.udSenHighVolt.Size = New System.Drawing.Size(64, 26)
        Me.udSenHighVolt.TabIndex = 97
        Me.udSenHighVolt.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udSenHighVolt.Visible = False
        '
        'lblTankHeight2
        '
        Me.lblTankHeight2.BackColor = System.Drawing.Color.Transparent
        Me.lblTankHeight2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTankHeight2.ForeColor = System.Drawing.Color.Black
        Me.lblTankHeight2.Location = New System.Drawing.Point(378, 121)
        Me.lblTankHeight2.Name = "lblTankHeight2"
        Me.lblTankHeight2.Size = New System.Drawing.Size(211, 25)
        Me.lblTankHeight2.TabIndex = 96
        Me.lblTankHeight2.Text = "Tank Step 2 Height"
        Me.lblTankHeight2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblTankHeight2, "Heigth of step 2 of fuel tank")
        Me.lblTankHeight2.Visible = False
        '
        'udTankHeight2
        '
        Me.udTankHeight2.BackColor = System.Drawing.Color.White
        Me.udTankHeight2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTankHeight2.ForeColor = System.Drawing.Color.Black
        Me.udTankHeight2.Location = New System.Drawing.Point(593, 121)
        Me.udTankHeight2.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udTankHeight2.Name = "udTankHeight2"
        Me.udTankHeight2.Size = New System.Drawing.Size(64, 26)
        Me.udTankHeight2.TabIndex = 95
        Me.udTankHeight2.Value = New Decimal(New Integer() {150, 0, 0, 0})
        Me.udTankHeight2.Visible = False
        '
        'lblTankLen2
        '
        Me.lblTankLen2.BackColor = System.Drawing.Color.Transparent
        Me.lblTankLen2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTankLen2.ForeColor = System.Drawing.Color.Black
        Me.lblTankLen2.Location = New System.Drawing.Point(378, 91)
        Me.lblTankLen2.Name = "lblTankLen2"
        Me.lblTankLen2.Size = New System.Drawing.Size(211, 25)
        Me.lblTankLen2.TabIndex = 94
        Me.lblTankLen2.Text = "Tank Step 2 Length"
        Me.lblTankLen2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblTankLen2, "Length of step 2 of fuel tank")
        Me.lblTankLen2.Visible = False
        '
        'udTankLen2
        '
        Me.udTankLen2.BackColor = System.Drawing.Color.White
        Me.udTankLen2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTankLen2.ForeColor = System.Drawing.Color.Black
        Me.udTankLen2.Location = New System.Drawing.Point(593, 91)
        Me.udTankLen2.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udTankLen2.Name = "udTankLen2"
        Me.udTankLen2.Size = New System.Drawing.Size(64, 26)
        Me.udTankLen2.TabIndex = 93
        Me.udTankLen2.Value = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udTankLen2.Visible = False
        '
        'lblTankHeight1
        '
        Me.lblTankHeight1.BackColor = System.Drawing.Color.Transparent
        Me.lblTankHeight1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTankHeight1.ForeColor = System.Drawing.Color.Black
        Me.lblTankHeight1.Location = New System.Drawing.Point(378, 60)
        Me.lblTankHeight1.Name = "lblTankHeight1"
        Me.lblTankHeight1.Size = New System.Drawing.Size(211, 25)
        Me.lblTankHeight1.TabIndex = 92
        Me.lblTankHeight1.Text = "Tank Step 1 Height"
        Me.lblTankHeight1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblTankHeight1, "Heigth of step 1 of fuel tank")
        Me.lblTankHeight1.Visible = False
        '
        'udTankHeight1
        '
        Me.udTankHeight1.BackColor = System.Drawing.Color.White
        Me.udTankHeight1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTankHeight1.ForeColor = System.Drawing.Color.Black
        Me.udTankHeight1.Location = New System.Drawing.Point(593, 60)
        Me.udTankHeight1.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udTankHeight1.Name = "udTankHeight1"
        Me.udTankHeight1.Size = New System.Drawing.Size(64, 26)
        Me.udTankHeight1.TabIndex = 91
        Me.udTankHeight1.Value = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udTankHeight1.Visible = False
        '
        'lblTankLen1
        '
        Me.lblTankLen1.BackColor = System.Drawing.Color.Transparent
        Me.lblTankLen1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTankLen1.ForeColor = System.Drawing.Color.Black
        Me.lblTankLen1.Location = New System.Drawing.Point(378, 29)
        Me.lblTankLen1.Name = "lblTankLen1"
        Me.lblTankLen1.Size = New System.Drawing.Size(211, 25)
        Me.lblTankLen1.TabIndex = 90
        Me.lblTankLen1.Text = "Tank Step 1 Length"
        Me.lblTankLen1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblTankLen1, "Length of step 1 of fuel tank")
        Me.lblTankLen1.Visible = False
        '
        'udTankLen1
        '
        Me.udTankLen1.BackColor = System.Drawing.Color.White
        Me.udTankLen1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTankLen1.ForeColor = System.Drawing.Color.Black
        Me.udTankLen1.Location = New System.Drawing.Point(593, 29)
        Me.udTankLen1.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udTankLen1.Name = "udTankLen1"
        Me.udTankLen1.Size = New System.Drawing.Size(64, 26)
        Me.udTankLen1.TabIndex = 89
        Me.udTankLen1.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udTankLen1.Visible = False
        '
        'lblTankWidth
        '
        Me.lblTankWidth.BackColor = System.Drawing.Color.Transparent
        Me.lblTankWidth.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTankWidth.ForeColor = System.Drawing.Color.Black
        Me.lblTankWidth.Location = New System.Drawing.Point(9, 121)
        Me.lblTankWidth.Name = "lblTankWidth"
        Me.lblTankWidth.Size = New System.Drawing.Size(211, 25)
        Me.lblTankWidth.TabIndex = 88
        Me.lblTankWidth.Text = "Tank Width (For Both Steps)"
        Me.lblTankWidth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblTankWidth, "Total width of fuel tank including step1 & step2")
        Me.lblTankWidth.Visible = False
        '
        'lblTankTyp
        '
        Me.lblTankTyp.BackColor = System.Drawing.Color.Transparent
        Me.lblTankTyp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTankTyp.ForeColor = System.Drawing.Color.Black
        Me.lblTankTyp.Location = New System.Drawing.Point(8, 91)
        Me.lblTankTyp.Name = "lblTankTyp"
        Me.lblTankTyp.Size = New System.Drawing.Size(211, 25)
        Me.lblTankTyp.TabIndex = 87
        Me.lblTankTyp.Text = "Tank With Step"
        Me.lblTankTyp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblTankTyp, "If Tank with Step - Enable then Tank Step 2 length and heigth Enabled")
        Me.lblTankTyp.Visible = False
        '
        'lblSenHighVolt
        '
        Me.lblSenHighVolt.BackColor = System.Drawing.Color.Transparent
        Me.lblSenHighVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblSenHighVolt.ForeColor = System.Drawing.Color.Black
        Me.lblSenHighVolt.Location = New System.Drawing.Point(8, 59)
        Me.lblSenHighVolt.Name = "lblSenHighVolt"
        Me.lblSenHighVolt.Size = New System.Drawing.Size(211, 25)
        Me.lblSenHighVolt.TabIndex = 86
        Me.lblSenHighVolt.Text = "Sensor High Voltage"
        Me.lblSenHighVolt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblSenHighVolt, "Sensor High Voltage")
        Me.lblSenHighVolt.Visible = False
        '
        'lblSenLowVolt
        '
        Me.lblSenLowVolt.BackColor = System.Drawing.Color.Transparent
        Me.lblSenLowVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblSenLowVolt.ForeColor = System.Drawing.Color.Black
        Me.lblSenLowVolt.Location = New System.Drawing.Point(7, 29)
        Me.lblSenLowVolt.Name = "lblSenLowVolt"
        Me.lblSenLowVolt.Size = New System.Drawing.Size(211, 25)
        Me.lblSenLowVolt.TabIndex = 85
        Me.lblSenLowVolt.Text = "Sensor Low Voltage"
        Me.lblSenLowVolt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblSenLowVolt, "Sensor Low Voltage")
        Me.lblSenLowVolt.Visible = False
        '
        'udTankWidth
        '
        Me.udTankWidth.BackColor = System.Drawing.Color.White
        Me.udTankWidth.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTankWidth.ForeColor = System.Drawing.Color.Black
        Me.udTankWidth.Location = New System.Drawing.Point(224, 121)
        Me.udTankWidth.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udTankWidth.Name = "udTankWidth"
        Me.udTankWidth.Size = New System.Drawing.Size(64, 26)
        Me.udTankWidth.TabIndex = 84
        Me.udTankWidth.Value = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udTankWidth.Visible = False
        '
        'udSenLowVolt
        '
        Me.udSenLowVolt.BackColor = System.Drawing.Color.White
        Me.udSenLowVolt.DecimalPlaces = 2
        Me.udSenLowVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udSenLowVolt.ForeColor = System.Drawing.Color.Black
        Me.udSenLowVolt.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.udSenLowVolt.Location = New System.Drawing.Point(224, 25)
        Me.udSenLowVolt.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udSenLowVolt.Name = "udSenLowVolt"
        Me.udSenLowVolt.Size = New System.Drawing.Size(63, 26)
        Me.udSenLowVolt.TabIndex = 73
        Me.udSenLowVolt.Visible = False
        '
        'chTankTyp
        '
        Me.chTankTyp.AutoSize = True
        Me.chTankTyp.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chTankTyp.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chTankTyp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chTankTyp.ForeColor = System.Drawing.Color.Black
        Me.chTankTyp.Location = New System.Drawing.Point(224, 97)
        Me.chTankTyp.Margin = New System.Windows.Forms.Padding(0)
        Me.chTankTyp.Name = "chTankTyp"
        Me.chTankTyp.Size = New System.Drawing.Size(15, 14)
        Me.chTankTyp.TabIndex = 82
        Me.chTankTyp.UseVisualStyleBackColor = False
        Me.chTankTyp.Visible = False
        '
        'pumpstop
        '
        Me.pumpstop.Controls.Add(Me.Label176)
        Me.pumpstop.Controls.Add(Me.lblPumpStopThresh)
        Me.pumpstop.Controls.Add(Me.udPumpStopThresh)
        Me.pumpstop.Location = New System.Drawing.Point(377, 157)
        Me.pumpstop.Name = "pumpstop"
        Me.pumpstop.Size = New System.Drawing.Size(397, 30)
        Me.pumpstop.TabIndex = 77
        Me.pumpstop.Visible = False
        '
        'Label176
        '
        Me.Label176.BackColor = System.Drawing.Color.Transparent
        Me.Label176.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label176.ForeColor = System.Drawing.Color.Black
        Me.Label176.Location = New System.Drawing.Point(296, 4)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(22, 21)
        Me.Label176.TabIndex = 78
        Me.Label176.Text = "%"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPumpStopThresh
        '
        Me.lblPumpStopThresh.BackColor = System.Drawing.Color.Transparent
        Me.lblPumpStopThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblPumpStopThresh.ForeColor = System.Drawing.Color.Black
        Me.lblPumpStopThresh.Location = New System.Drawing.Point(7, 3)
        Me.lblPumpStopThresh.Name = "lblPumpStopThresh"
        Me.lblPumpStopThresh.Size = New System.Drawing.Size(182, 25)
        Me.lblPumpStopThresh.TabIndex = 76
        Me.lblPumpStopThresh.Text = "Pump Stop Threshold"
        Me.lblPumpStopThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblPumpStopThresh, "The threshold level above which the controller truns off Fuel Pump Control.")
        '
        'udPumpStopThresh
        '
        Me.udPumpStopThresh.BackColor = System.Drawing.Color.White
        Me.udPumpStopThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udPumpStopThresh.ForeColor = System.Drawing.Color.Black
        Me.udPumpStopThresh.Location = New System.Drawing.Point(222, 2)
        Me.udPumpStopThresh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udPumpStopThresh.Name = "udPumpStopThresh"
        Me.udPumpStopThresh.Size = New System.Drawing.Size(64, 26)
        Me.udPumpStopThresh.TabIndex = 77
        Me.udPumpStopThresh.Value = New Decimal(New Integer() {70, 0, 0, 0})
        '
        'pumpstart
        '
        Me.pumpstart.Controls.Add(Me.lblPumpStrThresh)
        Me.pumpstart.Controls.Add(Me.Label174)
        Me.pumpstart.Controls.Add(Me.udPumpStrThresh)
        Me.pumpstart.Location = New System.Drawing.Point(8, 152)
        Me.pumpstart.Name = "pumpstart"
        Me.pumpstart.Size = New System.Drawing.Size(370, 32)
        Me.pumpstart.TabIndex = 76
        Me.pumpstart.Visible = False
        '
        'lblPumpStrThresh
        '
        Me.lblPumpStrThresh.BackColor = System.Drawing.Color.Transparent
        Me.lblPumpStrThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblPumpStrThresh.ForeColor = System.Drawing.Color.Black
        Me.lblPumpStrThresh.Location = New System.Drawing.Point(6, 3)
        Me.lblPumpStrThresh.Name = "lblPumpStrThresh"
        Me.lblPumpStrThresh.Size = New System.Drawing.Size(182, 25)
        Me.lblPumpStrThresh.TabIndex = 70
        Me.lblPumpStrThresh.Text = "Pump Start Threshold"
        Me.lblPumpStrThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblPumpStrThresh, "The threshold level below which the controller turns on Fuel Pump Control.")
        '
        'Label174
        '
        Me.Label174.BackColor = System.Drawing.Color.Transparent
        Me.Label174.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label174.ForeColor = System.Drawing.Color.Black
        Me.Label174.Location = New System.Drawing.Point(295, 3)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(24, 21)
        Me.Label174.TabIndex = 74
        Me.Label174.Text = "%"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udPumpStrThresh
        '
        Me.udPumpStrThresh.BackColor = System.Drawing.Color.White
        Me.udPumpStrThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udPumpStrThresh.ForeColor = System.Drawing.Color.Black
        Me.udPumpStrThresh.Location = New System.Drawing.Point(222, 3)
        Me.udPumpStrThresh.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.udPumpStrThresh.Name = "udPumpStrThresh"
        Me.udPumpStrThresh.Size = New System.Drawing.Size(64, 26)
        Me.udPumpStrThresh.TabIndex = 71
        Me.udPumpStrThresh.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'gbFuellvl
        '
        Me.gbFuellvl.Controls.Add(Me.btFSSave)
        Me.gbFuellvl.Controls.Add(Me.tlAIC)
        Me.gbFuellvl.Controls.Add(Me.lbFSSensors)
        Me.gbFuellvl.Controls.Add(Me.cbFSSensors)
        Me.gbFuellvl.Location = New System.Drawing.Point(0, 187)
        Me.gbFuellvl.Name = "gbFuellvl"
        Me.gbFuellvl.Size = New System.Drawing.Size(807, 149)
        Me.gbFuellvl.TabIndex = 52
        Me.gbFuellvl.TabStop = False
        Me.gbFuellvl.Text = " Calibration Table"
        Me.ttIpSenseCalib.SetToolTip(Me.gbFuellvl, "2-D look up table for analog input vs configurable output")
        '
        'btFSSave
        '
        Me.btFSSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btFSSave.Enabled = False
        Me.btFSSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btFSSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btFSSave.Font = New System.Drawing.Font("Segoe UI Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFSSave.ForeColor = System.Drawing.Color.Black
        Me.btFSSave.Location = New System.Drawing.Point(614, 150)
        Me.btFSSave.Name = "btFSSave"
        Me.btFSSave.Size = New System.Drawing.Size(162, 35)
        Me.btFSSave.TabIndex = 25
        Me.btFSSave.Text = "Save Config Table"
        Me.btFSSave.UseVisualStyleBackColor = False
        Me.btFSSave.Visible = False
        '
        'tlAIC
        '
        Me.tlAIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tlAIC.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAIC.ColumnCount = 11
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.9988!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79912!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79912!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79912!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79912!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79912!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79912!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79912!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79912!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79912!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.809119!))
        Me.tlAIC.Controls.Add(Me.tbFLSx1, 1, 1)
        Me.tlAIC.Controls.Add(Me.Label25, 1, 0)
        Me.tlAIC.Controls.Add(Me.Label26, 2, 0)
        Me.tlAIC.Controls.Add(Me.Label27, 3, 0)
        Me.tlAIC.Controls.Add(Me.Label28, 4, 0)
        Me.tlAIC.Controls.Add(Me.Label29, 5, 0)
        Me.tlAIC.Controls.Add(Me.Label30, 6, 0)
        Me.tlAIC.Controls.Add(Me.Label31, 7, 0)
        Me.tlAIC.Controls.Add(Me.Label32, 8, 0)
        Me.tlAIC.Controls.Add(Me.Label33, 9, 0)
        Me.tlAIC.Controls.Add(Me.Label34, 10, 0)
        Me.tlAIC.Controls.Add(Me.lblFLSTablexUnit, 0, 1)
        Me.tlAIC.Controls.Add(Me.Label36, 0, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSx2, 2, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx3, 3, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx4, 4, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx5, 5, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx6, 6, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx7, 7, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx8, 8, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx9, 9, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx10, 10, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSy1, 1, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy2, 2, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy3, 3, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy4, 4, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy5, 5, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy6, 6, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy7, 7, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy8, 8, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy9, 9, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy10, 10, 2)
        Me.tlAIC.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlAIC.ForeColor = System.Drawing.Color.Black
        Me.tlAIC.Location = New System.Drawing.Point(3, 30)
        Me.tlAIC.Name = "tlAIC"
        Me.tlAIC.RowCount = 3
        Me.tlAIC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlAIC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIC.Size = New System.Drawing.Size(796, 116)
        Me.tlAIC.TabIndex = 22
        '
        'tbFLSx1
        '
        Me.tbFLSx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx1.BackColor = System.Drawing.Color.White
        Me.tbFLSx1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSx1.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx1.Location = New System.Drawing.Point(100, 47)
        Me.tbFLSx1.MaxLength = 4
        Me.tbFLSx1.Name = "tbFLSx1"
        Me.tbFLSx1.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSx1.TabIndex = 24
        Me.tbFLSx1.Text = "14"
        Me.tbFLSx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(99, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 36)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Point 1"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(168, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 36)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Point 2"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(237, 2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(61, 36)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Point 3"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(306, 2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 36)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Point 4"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(375, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(61, 36)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "Point 5"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    End Sub
End Class
