Partial Class frmEngine
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.lblAmbienttemp.Size = New System.Drawing.Size(160, 25)
        Me.lblAmbienttemp.TabIndex = 35
        Me.lblAmbienttemp.Text = "Ambient Temp"
        Me.lblAmbienttemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblAmbienttemp, "Controls activate when an output source is selected as preheat.")
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox5.Image = My.Resources.engine__temperature
        Me.PictureBox5.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(65, 40)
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
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(297, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 23)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "sec"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(297, 129)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 20)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "°C"
        '
        'trPHTemp
        '
        Me.trPHTemp.AutoSize = False
        Me.trPHTemp.Enabled = False
        Me.trPHTemp.Location = New System.Drawing.Point(344, 124)
        Me.trPHTemp.Maximum = 300
        Me.trPHTemp.Minimum = 10
        Me.trPHTemp.Name = "trPHTemp"
        Me.trPHTemp.Size = New System.Drawing.Size(206, 25)
        Me.trPHTemp.TabIndex = 22
        Me.trPHTemp.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trPHTemp.Value = 20
        '
        'chPHTempEn
        '
        Me.chPHTempEn.AutoSize = True
        Me.chPHTempEn.Enabled = False
        Me.chPHTempEn.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chPHTempEn.ForeColor = System.Drawing.Color.Black
        Me.chPHTempEn.Location = New System.Drawing.Point(230, 98)
        Me.chPHTempEn.Name = "chPHTempEn"
        Me.chPHTempEn.Size = New System.Drawing.Size(15, 14)
        Me.chPHTempEn.TabIndex = 5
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
        '
        'trPHTime
        '
        Me.trPHTime.AutoSize = False
        Me.trPHTime.Enabled = False
        Me.trPHTime.Location = New System.Drawing.Point(344, 60)
        Me.trPHTime.Maximum = 900
        Me.trPHTime.Minimum = 1
        Me.trPHTime.Name = "trPHTime"
        Me.trPHTime.Size = New System.Drawing.Size(206, 25)
        Me.trPHTime.TabIndex = 21
        Me.trPHTime.TickStyle = System.Windows.Forms.TickStyle.None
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
        '
        'udPHTime
        '
        Me.udPHTime.BackColor = System.Drawing.Color.White
        Me.udPHTime.Enabled = False
        Me.udPHTime.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udPHTime.ForeColor = System.Drawing.Color.Black
        Me.udPHTime.Location = New System.Drawing.Point(230, 60)
        Me.udPHTime.Maximum = New Decimal(New Integer() {900, 0, 0, 0})
        Me.udPHTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udPHTime.Name = "udPHTime"
        Me.udPHTime.Size = New System.Drawing.Size(60, 25)
        Me.udPHTime.TabIndex = 4
        Me.udPHTime.Value = New Decimal(New Integer() {2, 0, 0, 0})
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
        '
        'lbPHTempEn
        '
        Me.lbPHTempEn.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbPHTempEn.ForeColor = System.Drawing.Color.Black
        Me.lbPHTempEn.Location = New System.Drawing.Point(2, 92)
        Me.lbPHTempEn.Name = "lbPHTempEn"
        Me.lbPHTempEn.Size = New System.Drawing.Size(222, 25)
        Me.lbPHTempEn.TabIndex = 2
        Me.lbPHTempEn.Text = "Engine Temperature "
        Me.lbPHTempEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbPHTempEn, "If enabled, the controller deactivates the preheat output if the set temperature is reached")
        '
        'lbPHTimer
        '
        Me.lbPHTimer.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbPHTimer.ForeColor = System.Drawing.Color.Black
        Me.lbPHTimer.Location = New System.Drawing.Point(2, 60)
        Me.lbPHTimer.Name = "lbPHTimer"
        Me.lbPHTimer.Size = New System.Drawing.Size(120, 25)
        Me.lbPHTimer.TabIndex = 1
        Me.lbPHTimer.Text = "Preheat Timer"
        Me.lbPHTimer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbPHTimer, "Time for which the preheat output remains active before cranking")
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
        'lbPHTemp
        '
        Me.lbPHTemp.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbPHTemp.ForeColor = System.Drawing.Color.Black
        Me.lbPHTemp.Location = New System.Drawing.Point(2, 124)
        Me.lbPHTemp.Name = "lbPHTemp"
        Me.lbPHTemp.Size = New System.Drawing.Size(222, 25)
        Me.lbPHTemp.TabIndex = 3
        Me.lbPHTemp.Text = "Engine Temperature Threshold"
        Me.lbPHTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lbPHTemp, "Sets the temperature to be achieved during the preheat")
        Me.ttEngine1.SetToolTip(Me.lbPHTemp, "Sets the temperature to be achieved during the preheat")
        '
        'pEGR
        '
        Me.pEGR.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEGR.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEGR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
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
        Me.pEGR.Controls.Add(Me.lbEGR)
        Me.pEGR.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pEGR.ForeColor = System.Drawing.Color.Black
        Me.pEGR.Location = New System.Drawing.Point(28, 27)
        Me.pEGR.Name = "pEGR"
        Me.pEGR.Size = New System.Drawing.Size(550, 411)
        Me.pEGR.TabIndex = 8
        Me.pEGR.Visible = False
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
        'tpEngCntrlUnit
        '
        Me.tpEngCntrlUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngCntrlUnit.Controls.Add(Me.pEngContrlUnit)
        Me.tpEngCntrlUnit.Location = New System.Drawing.Point(4, 27)
        Me.tpEngCntrlUnit.Name = "tpEngCntrlUnit"
        Me.tpEngCntrlUnit.Size = New System.Drawing.Size(875, 558)
        Me.tpEngCntrlUnit.TabIndex = 5
        Me.tpEngCntrlUnit.Text = "Engine Control Unit"
        Me.tpEngCntrlUnit.UseVisualStyleBackColor = True
        '
        'pEngContrlUnit
        '
        Me.pEngContrlUnit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEngContrlUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEngContrlUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEngContrlUnit.Controls.Add(Me.PictureBox8)
        Me.pEngContrlUnit.Controls.Add(Me.gbEngECU)
        Me.pEngContrlUnit.Controls.Add(Me.gbEngComm)
        Me.pEngContrlUnit.Controls.Add(Me.cbEngType)
        Me.pEngContrlUnit.Controls.Add(Me.lblEngType)
        Me.pEngContrlUnit.Controls.Add(Me.gbECUProtect)
        Me.pEngContrlUnit.Controls.Add(Me.gbECURed)
        Me.pEngContrlUnit.Controls.Add(Me.gbECUMalfunction)
        Me.pEngContrlUnit.Controls.Add(Me.gbECUAmber)
        Me.pEngContrlUnit.Controls.Add(Me.Label11)
        Me.pEngContrlUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pEngContrlUnit.ForeColor = System.Drawing.Color.Black
        Me.pEngContrlUnit.Location = New System.Drawing.Point(22, 29)
        Me.pEngContrlUnit.Name = "pEngContrlUnit"
        Me.pEngContrlUnit.Size = New System.Drawing.Size(826, 498)
        Me.pEngContrlUnit.TabIndex = 19
        Me.pEngContrlUnit.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox8.Image = My.Resources.EngineContrlUnit
        Me.PictureBox8.Location = New System.Drawing.Point(8, 4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 90
        Me.PictureBox8.TabStop = False
        '
        'gbEngECU
        '
        Me.gbEngECU.Controls.Add(Me.udEngTargetSpeed)
        Me.gbEngECU.Controls.Add(Me.udEngSourceAddress)
        Me.gbEngECU.Controls.Add(Me.lblEngTargetSpeed)
        Me.gbEngECU.Controls.Add(Me.lblEngSourceAddress)
        Me.gbEngECU.Controls.Add(Me.lblEngSpeedFrmECU)
        Me.gbEngECU.Controls.Add(Me.chEngStopCmdToECU)
        Me.gbEngECU.Controls.Add(Me.chEngSpeedFrmECU)
        Me.gbEngECU.Controls.Add(Me.lblEngCoolTempFrmECU)
        Me.gbEngECU.Controls.Add(Me.lblEngStopCmdToECU)
        Me.gbEngECU.Controls.Add(Me.chEngCoolTempFrmECU)
        Me.gbEngECU.Controls.Add(Me.chEngOilPressFrmECU)
        Me.gbEngECU.Controls.Add(Me.chEngStrtCmdToECU)
        Me.gbEngECU.Controls.Add(Me.lblEngOilPressFrmECU)
        Me.gbEngECU.Controls.Add(Me.lblEngRunHrsFrmECU)
        Me.gbEngECU.Controls.Add(Me.lblEngStrtCmdToECU)
        Me.gbEngECU.Controls.Add(Me.chEngRunHrsFrmECU)
        Me.gbEngECU.Controls.Add(Me.lblEngBatVoltFrmECU)
        Me.gbEngECU.Controls.Add(Me.chEngPreheatCmdToECU)
        Me.gbEngECU.Controls.Add(Me.chEngBatVoltFrmECU)
        Me.gbEngECU.Controls.Add(Me.lblEngPreheatCmdToECU)
        Me.gbEngECU.Location = New System.Drawing.Point(408, 50)
        Me.gbEngECU.Name = "gbEngECU"
        Me.gbEngECU.Size = New System.Drawing.Size(412, 175)
        Me.gbEngECU.TabIndex = 89
        Me.gbEngECU.TabStop = False
        '
        'udEngTargetSpeed
        '
        Me.udEngTargetSpeed.BackColor = System.Drawing.Color.White
        Me.udEngTargetSpeed.Enabled = False
        Me.udEngTargetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngTargetSpeed.ForeColor = System.Drawing.Color.Black
        Me.udEngTargetSpeed.Location = New System.Drawing.Point(342, 15)
        Me.udEngTargetSpeed.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udEngTargetSpeed.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udEngTargetSpeed.Name = "udEngTargetSpeed"
        Me.udEngTargetSpeed.Size = New System.Drawing.Size(60, 26)
        Me.udEngTargetSpeed.TabIndex = 108
        Me.udEngTargetSpeed.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'udEngSourceAddress
        '
        Me.udEngSourceAddress.BackColor = System.Drawing.Color.White
        Me.udEngSourceAddress.Enabled = False
        Me.udEngSourceAddress.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngSourceAddress.ForeColor = System.Drawing.Color.Black
        Me.udEngSourceAddress.Location = New System.Drawing.Point(147, 15)
        Me.udEngSourceAddress.Maximum = New Decimal(New Integer() {253, 0, 0, 0})
        Me.udEngSourceAddress.Name = "udEngSourceAddress"
        Me.udEngSourceAddress.Size = New System.Drawing.Size(60, 26)
        Me.udEngSourceAddress.TabIndex = 107
        Me.udEngSourceAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblEngTargetSpeed
        '
        Me.lblEngTargetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngTargetSpeed.ForeColor = System.Drawing.Color.Black
        Me.lblEngTargetSpeed.Location = New System.Drawing.Point(225, 15)
        Me.lblEngTargetSpeed.Name = "lblEngTargetSpeed"
        Me.lblEngTargetSpeed.Size = New System.Drawing.Size(111, 26)
        Me.lblEngTargetSpeed.TabIndex = 106
        Me.lblEngTargetSpeed.Text = "Target Speed"
        Me.lblEngTargetSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngTargetSpeed, "Sets the engine speed(RPM) on which the engine is expected to operate.")
        '
        'lblEngSourceAddress
        '
        Me.lblEngSourceAddress.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngSourceAddress.ForeColor = System.Drawing.Color.Black
        Me.lblEngSourceAddress.Location = New System.Drawing.Point(1, 15)
        Me.lblEngSourceAddress.Name = "lblEngSourceAddress"
        Me.lblEngSourceAddress.Size = New System.Drawing.Size(120, 26)
        Me.lblEngSourceAddress.TabIndex = 105
        Me.lblEngSourceAddress.Text = "Source Address"
        Me.lblEngSourceAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngSourceAddress, "Sets the unique address of the ECU that is sending the message.")
        '
        'lblEngSpeedFrmECU
        '
        Me.lblEngSpeedFrmECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngSpeedFrmECU.ForeColor = System.Drawing.Color.Black
        Me.lblEngSpeedFrmECU.Location = New System.Drawing.Point(1, 113)
        Me.lblEngSpeedFrmECU.Name = "lblEngSpeedFrmECU"
        Me.lblEngSpeedFrmECU.Size = New System.Drawing.Size(175, 25)
        Me.lblEngSpeedFrmECU.TabIndex = 95
        Me.lblEngSpeedFrmECU.Text = "Engine Speed From ECU"
        Me.lblEngSpeedFrmECU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngSpeedFrmECU, "An option to read the value of engine speed from the ECU.")
        '
        'chEngStopCmdToECU
        '
        Me.chEngStopCmdToECU.AutoSize = True
        Me.chEngStopCmdToECU.Enabled = False
        Me.chEngStopCmdToECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngStopCmdToECU.ForeColor = System.Drawing.Color.Black
        Me.chEngStopCmdToECU.Location = New System.Drawing.Point(389, 152)
        Me.chEngStopCmdToECU.Name = "chEngStopCmdToECU"
        Me.chEngStopCmdToECU.Size = New System.Drawing.Size(15, 14)
        Me.chEngStopCmdToECU.TabIndex = 104
        Me.chEngStopCmdToECU.UseVisualStyleBackColor = False
        '
        'chEngSpeedFrmECU
        '
        Me.chEngSpeedFrmECU.AutoSize = True
        Me.chEngSpeedFrmECU.Enabled = False
        Me.chEngSpeedFrmECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngSpeedFrmECU.ForeColor = System.Drawing.Color.Black
        Me.chEngSpeedFrmECU.Location = New System.Drawing.Point(192, 118)
        Me.chEngSpeedFrmECU.Name = "chEngSpeedFrmECU"
        Me.chEngSpeedFrmECU.Size = New System.Drawing.Size(15, 14)
        Me.chEngSpeedFrmECU.TabIndex = 96
        Me.chEngSpeedFrmECU.UseVisualStyleBackColor = False
        '
        'lblEngCoolTempFrmECU
        '
        Me.lblEngCoolTempFrmECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngCoolTempFrmECU.ForeColor = System.Drawing.Color.Black
        Me.lblEngCoolTempFrmECU.Location = New System.Drawing.Point(1, 81)
        Me.lblEngCoolTempFrmECU.Name = "lblEngCoolTempFrmECU"
        Me.lblEngCoolTempFrmECU.Size = New System.Drawing.Size(187, 25)
        Me.lblEngCoolTempFrmECU.TabIndex = 93
        Me.lblEngCoolTempFrmECU.Text = "Eng CLNT Temp From ECU"
        Me.lblEngCoolTempFrmECU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngCoolTempFrmECU, "An option to read and monitor the value of coolant temperature from the ECU.")
        '
        'lblEngStopCmdToECU
        '
        Me.lblEngStopCmdToECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngStopCmdToECU.ForeColor = System.Drawing.Color.Black
        Me.lblEngStopCmdToECU.Location = New System.Drawing.Point(225, 147)
        Me.lblEngStopCmdToECU.Name = "lblEngStopCmdToECU"
        Me.lblEngStopCmdToECU.Size = New System.Drawing.Size(134, 25)
        Me.lblEngStopCmdToECU.TabIndex = 103
        Me.lblEngStopCmdToECU.Text = "Stop CMD To ECU"
        Me.lblEngStopCmdToECU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngStopCmdToECU, "If enabled, GCU will transmit the stop command to ECU in trnsmit PGN.")
        '
        'chEngCoolTempFrmECU
        '
        Me.chEngCoolTempFrmECU.AutoSize = True
        Me.chEngCoolTempFrmECU.Enabled = False
        Me.chEngCoolTempFrmECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngCoolTempFrmECU.ForeColor = System.Drawing.Color.Black
        Me.chEngCoolTempFrmECU.Location = New System.Drawing.Point(192, 86)
        Me.chEngCoolTempFrmECU.Name = "chEngCoolTempFrmECU"
        Me.chEngCoolTempFrmECU.Size = New System.Drawing.Size(15, 14)
        Me.chEngCoolTempFrmECU.TabIndex = 94
        Me.chEngCoolTempFrmECU.UseVisualStyleBackColor = False
        '
        'chEngOilPressFrmECU
        '
        Me.chEngOilPressFrmECU.AutoSize = True
        Me.chEngOilPressFrmECU.Enabled = False
        Me.chEngOilPressFrmECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngOilPressFrmECU.ForeColor = System.Drawing.Color.Black
        Me.chEngOilPressFrmECU.Location = New System.Drawing.Point(192, 54)
        Me.chEngOilPressFrmECU.Name = "chEngOilPressFrmECU"
        Me.chEngOilPressFrmECU.Size = New System.Drawing.Size(15, 14)
        Me.chEngOilPressFrmECU.TabIndex = 91
        Me.chEngOilPressFrmECU.UseVisualStyleBackColor = False
        '
        'chEngStrtCmdToECU
        '
        Me.chEngStrtCmdToECU.AutoSize = True
        Me.chEngStrtCmdToECU.Enabled = False
        Me.chEngStrtCmdToECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngStrtCmdToECU.ForeColor = System.Drawing.Color.Black
        Me.chEngStrtCmdToECU.Location = New System.Drawing.Point(389, 118)
        Me.chEngStrtCmdToECU.Name = "chEngStrtCmdToECU"
        Me.chEngStrtCmdToECU.Size = New System.Drawing.Size(15, 14)
        Me.chEngStrtCmdToECU.TabIndex = 102
        Me.chEngStrtCmdToECU.UseVisualStyleBackColor = False
        '
        'lblEngOilPressFrmECU
        '
        Me.lblEngOilPressFrmECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngOilPressFrmECU.ForeColor = System.Drawing.Color.Black
        Me.lblEngOilPressFrmECU.Location = New System.Drawing.Point(1, 48)
        Me.lblEngOilPressFrmECU.Name = "lblEngOilPressFrmECU"
        Me.lblEngOilPressFrmECU.Size = New System.Drawing.Size(182, 25)
        Me.lblEngOilPressFrmECU.TabIndex = 90
        Me.lblEngOilPressFrmECU.Text = "Lube Oil Press.From ECU"
        Me.lblEngOilPressFrmECU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngOilPressFrmECU, "An option to read and monitor the value of oil pressure from the ECU.")
        '
        'lblEngRunHrsFrmECU
        '
        Me.lblEngRunHrsFrmECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngRunHrsFrmECU.ForeColor = System.Drawing.Color.Black
        Me.lblEngRunHrsFrmECU.Location = New System.Drawing.Point(1, 147)
        Me.lblEngRunHrsFrmECU.Name = "lblEngRunHrsFrmECU"
        Me.lblEngRunHrsFrmECU.Size = New System.Drawing.Size(182, 25)
        Me.lblEngRunHrsFrmECU.TabIndex = 95
        Me.lblEngRunHrsFrmECU.Text = "Engine Run Hrs From ECU"
        Me.lblEngRunHrsFrmECU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngRunHrsFrmECU, "An option to read the value of engine run hours from the ECU.")
        '
        'lblEngStrtCmdToECU
        '
        Me.lblEngStrtCmdToECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngStrtCmdToECU.ForeColor = System.Drawing.Color.Black
        Me.lblEngStrtCmdToECU.Location = New System.Drawing.Point(225, 113)
        Me.lblEngStrtCmdToECU.Name = "lblEngStrtCmdToECU"
        Me.lblEngStrtCmdToECU.Size = New System.Drawing.Size(134, 25)
        Me.lblEngStrtCmdToECU.TabIndex = 101
        Me.lblEngStrtCmdToECU.Text = "Start CMD To ECU"
        Me.lblEngStrtCmdToECU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngStrtCmdToECU, "If enabled, GCU will transmit the start command to ECU in trnsmit PGN.")
        '
        'chEngRunHrsFrmECU
        '
        Me.chEngRunHrsFrmECU.AutoSize = True
        Me.chEngRunHrsFrmECU.Enabled = False
        Me.chEngRunHrsFrmECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngRunHrsFrmECU.ForeColor = System.Drawing.Color.Black
        Me.chEngRunHrsFrmECU.Location = New System.Drawing.Point(192, 152)
        Me.chEngRunHrsFrmECU.Name = "chEngRunHrsFrmECU"
        Me.chEngRunHrsFrmECU.Size = New System.Drawing.Size(15, 14)
        Me.chEngRunHrsFrmECU.TabIndex = 96
        Me.chEngRunHrsFrmECU.UseVisualStyleBackColor = False
        '
        'lblEngBatVoltFrmECU
        '
        Me.lblEngBatVoltFrmECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngBatVoltFrmECU.ForeColor = System.Drawing.Color.Black
        Me.lblEngBatVoltFrmECU.Location = New System.Drawing.Point(225, 48)
        Me.lblEngBatVoltFrmECU.Name = "lblEngBatVoltFrmECU"
        Me.lblEngBatVoltFrmECU.Size = New System.Drawing.Size(160, 25)
        Me.lblEngBatVoltFrmECU.TabIndex = 97
        Me.lblEngBatVoltFrmECU.Text = "Battery Volt From ECU"
        Me.lblEngBatVoltFrmECU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngBatVoltFrmECU, "An option to read and monitor the value of battery voltage from the ECU.")
        '
        'chEngPreheatCmdToECU
        '
        Me.chEngPreheatCmdToECU.AutoSize = True
        Me.chEngPreheatCmdToECU.Enabled = False
        Me.chEngPreheatCmdToECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngPreheatCmdToECU.ForeColor = System.Drawing.Color.Black
        Me.chEngPreheatCmdToECU.Location = New System.Drawing.Point(389, 86)
        Me.chEngPreheatCmdToECU.Name = "chEngPreheatCmdToECU"
        Me.chEngPreheatCmdToECU.Size = New System.Drawing.Size(15, 14)
        Me.chEngPreheatCmdToECU.TabIndex = 100
        Me.chEngPreheatCmdToECU.UseVisualStyleBackColor = False
        '
        'chEngBatVoltFrmECU
        '
        Me.chEngBatVoltFrmECU.AutoSize = True
        Me.chEngBatVoltFrmECU.Enabled = False
        Me.chEngBatVoltFrmECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngBatVoltFrmECU.ForeColor = System.Drawing.Color.Black
        Me.chEngBatVoltFrmECU.Location = New System.Drawing.Point(389, 54)
        Me.chEngBatVoltFrmECU.Name = "chEngBatVoltFrmECU"
        Me.chEngBatVoltFrmECU.Size = New System.Drawing.Size(15, 14)
        Me.chEngBatVoltFrmECU.TabIndex = 98
        Me.chEngBatVoltFrmECU.UseVisualStyleBackColor = False
        '
        'lblEngPreheatCmdToECU
        '
        Me.lblEngPreheatCmdToECU.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblEngPreheatCmdToECU.ForeColor = System.Drawing.Color.Black
        Me.lblEngPreheatCmdToECU.Location = New System.Drawing.Point(225, 81)
        Me.lblEngPreheatCmdToECU.Name = "lblEngPreheatCmdToECU"
        Me.lblEngPreheatCmdToECU.Size = New System.Drawing.Size(158, 25)
        Me.lblEngPreheatCmdToECU.TabIndex = 99
        Me.lblEngPreheatCmdToECU.Text = "Preheat CMD To ECU"
        Me.lblEngPreheatCmdToECU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngPreheatCmdToECU, "If enabled, GCU will transmit the preheat command to ECU in trnsmit PGN.")
        '
        'gbEngComm
        '
        Me.gbEngComm.Controls.Add(Me.Label29)
        Me.gbEngComm.Controls.Add(Me.udEngCommActivDelay)
        Me.gbEngComm.Controls.Add(Me.cbEngCommActiv)
        Me.gbEngComm.Controls.Add(Me.cbEngCommAct)
        Me.gbEngComm.Controls.Add(Me.lblEngCommActivDelay)
        Me.gbEngComm.Controls.Add(Me.lblEngCommActiv)
        Me.gbEngComm.Controls.Add(Me.lblEngCommAct)
        Me.gbEngComm.Location = New System.Drawing.Point(5, 96)
        Me.gbEngComm.Name = "gbEngComm"
        Me.gbEngComm.Size = New System.Drawing.Size(394, 129)
        Me.gbEngComm.TabIndex = 88
        Me.gbEngComm.TabStop = False
        Me.gbEngComm.Text = "Communication Fail"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(228, 96)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 23)
        Me.Label29.TabIndex = 28
        Me.Label29.Text = "sec"
        '
        'udEngCommActivDelay
        '
        Me.udEngCommActivDelay.BackColor = System.Drawing.Color.White
        Me.udEngCommActivDelay.Enabled = False
        Me.udEngCommActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngCommActivDelay.ForeColor = System.Drawing.Color.Black
        Me.udEngCommActivDelay.Location = New System.Drawing.Point(162, 93)
        Me.udEngCommActivDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEngCommActivDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udEngCommActivDelay.Name = "udEngCommActivDelay"
        Me.udEngCommActivDelay.Size = New System.Drawing.Size(60, 26)
        Me.udEngCommActivDelay.TabIndex = 18
        Me.udEngCommActivDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbEngCommActiv
        '
        Me.cbEngCommActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngCommActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngCommActiv.Enabled = False
        Me.cbEngCommActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngCommActiv.ForeColor = System.Drawing.Color.Black
        Me.cbEngCommActiv.FormattingEnabled = True
        Me.cbEngCommActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbEngCommActiv.Location = New System.Drawing.Point(161, 55)
        Me.cbEngCommActiv.Name = "cbEngCommActiv"
        Me.cbEngCommActiv.Size = New System.Drawing.Size(215, 30)
        Me.cbEngCommActiv.TabIndex = 17
        '
        'cbEngCommAct
        '
        Me.cbEngCommAct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngCommAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngCommAct.Enabled = False
        Me.cbEngCommAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngCommAct.ForeColor = System.Drawing.Color.Black
        Me.cbEngCommAct.FormattingEnabled = True
        Me.cbEngCommAct.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngCommAct.Location = New System.Drawing.Point(161, 18)
        Me.cbEngCommAct.Name = "cbEngCommAct"
        Me.cbEngCommAct.Size = New System.Drawing.Size(215, 30)
        Me.cbEngCommAct.TabIndex = 16
        '
        'lblEngCommActivDelay
        '
        Me.lblEngCommActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngCommActivDelay.ForeColor = System.Drawing.Color.Black
        Me.lblEngCommActivDelay.Location = New System.Drawing.Point(7, 93)
        Me.lblEngCommActivDelay.Name = "lblEngCommActivDelay"
        Me.lblEngCommActivDelay.Size = New System.Drawing.Size(130, 26)
        Me.lblEngCommActivDelay.TabIndex = 15
        Me.lblEngCommActivDelay.Text = "Activation Delay"
        Me.lblEngCommActivDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngCommActivDelay, "Time duration after which controller takes the set action for communication " &
        "failure alarm.")
        '
        'lblEngCommActiv
        '
        Me.lblEngCommActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngCommActiv.ForeColor = System.Drawing.Color.Black
        Me.lblEngCommActiv.Location = New System.Drawing.Point(7, 56)
        Me.lblEngCommActiv.Name = "lblEngCommActiv"
        Me.lblEngCommActiv.Size = New System.Drawing.Size(130, 26)
        Me.lblEngCommActiv.TabIndex = 14
        Me.lblEngCommActiv.Text = "Activation"
        Me.lblEngCommActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngCommActiv, "Select instance to start monitoring the Communication Failure.")
        '
        'lblEngCommAct
        '
        Me.lblEngCommAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngCommAct.ForeColor = System.Drawing.Color.Black
        Me.lblEngCommAct.Location = New System.Drawing.Point(7, 22)
        Me.lblEngCommAct.Name = "lblEngCommAct"
        Me.lblEngCommAct.Size = New System.Drawing.Size(130, 26)
        Me.lblEngCommAct.TabIndex = 13
        Me.lblEngCommAct.Text = "Action"
        Me.lblEngCommAct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngCommAct, "Action to be taken when Communication failure alarm is raised.")
        '
        'cbEngType
        '
        Me.cbEngType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngType.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngType.ForeColor = System.Drawing.Color.Black
        Me.cbEngType.FormattingEnabled = True
        Me.cbEngType.Items.AddRange(New Object() {"None", "Default", "Scania", "Volvo", "Iveco", "Deutz - EMR", "MTU", "Cummins"})
        Me.cbEngType.Location = New System.Drawing.Point(166, 61)
        Me.cbEngType.Name = "cbEngType"
        Me.cbEngType.Size = New System.Drawing.Size(216, 30)
        Me.cbEngType.TabIndex = 82
        '
        'lblEngType
        '
        Me.lblEngType.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngType.ForeColor = System.Drawing.Color.Black
        Me.lblEngType.Location = New System.Drawing.Point(10, 64)
        Me.lblEngType.Name = "lblEngType"
        Me.lblEngType.Size = New System.Drawing.Size(118, 26)
        Me.lblEngType.TabIndex = 81
        Me.lblEngType.Text = "Engine Type"
        Me.lblEngType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngType, "Select the type of ECU that will communicate with GCU.")
        '
        'gbECUProtect
        '
        Me.gbECUProtect.Controls.Add(Me.Label46)
        Me.gbECUProtect.Controls.Add(Me.udEngProActivDelay)
        Me.gbECUProtect.Controls.Add(Me.cbEngProActiv)
        Me.gbECUProtect.Controls.Add(Me.cbEngProAction)
        Me.gbECUProtect.Controls.Add(Me.lblEngProActivDelay)
        Me.gbECUProtect.Controls.Add(Me.lblEngProActiv)
        Me.gbECUProtect.Controls.Add(Me.lblEngProAction)
        Me.gbECUProtect.Location = New System.Drawing.Point(407, 358)
        Me.gbECUProtect.Name = "gbECUProtect"
        Me.gbECUProtect.Size = New System.Drawing.Size(413, 125)
        Me.gbECUProtect.TabIndex = 80
        Me.gbECUProtect.TabStop = False
        Me.gbECUProtect.Text = "ECU Protect"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(247, 95)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(34, 23)
        Me.Label46.TabIndex = 28
        Me.Label46.Text = "sec"
        '
        'udEngProActivDelay
        '
        Me.udEngProActivDelay.BackColor = System.Drawing.Color.White
        Me.udEngProActivDelay.Enabled = False
        Me.udEngProActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngProActivDelay.ForeColor = System.Drawing.Color.Black
        Me.udEngProActivDelay.Location = New System.Drawing.Point(180, 93)
        Me.udEngProActivDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEngProActivDelay.Name = "udEngProActivDelay"
        Me.udEngProActivDelay.Size = New System.Drawing.Size(60, 26)
        Me.udEngProActivDelay.TabIndex = 18
        '
        'cbEngProActiv
        '
        Me.cbEngProActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngProActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngProActiv.Enabled = False
        Me.cbEngProActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngProActiv.ForeColor = System.Drawing.Color.Black
        Me.cbEngProActiv.FormattingEnabled = True
        Me.cbEngProActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbEngProActiv.Location = New System.Drawing.Point(180, 56)
        Me.cbEngProActiv.Name = "cbEngProActiv"
        Me.cbEngProActiv.Size = New System.Drawing.Size(215, 30)
        Me.cbEngProActiv.TabIndex = 17
        '
        'cbEngProAction
        '
        Me.cbEngProAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngProAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngProAction.Enabled = False
        Me.cbEngProAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngProAction.ForeColor = System.Drawing.Color.Black
        Me.cbEngProAction.FormattingEnabled = True
        Me.cbEngProAction.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngProAction.Location = New System.Drawing.Point(180, 18)
        Me.cbEngProAction.Name = "cbEngProAction"
        Me.cbEngProAction.Size = New System.Drawing.Size(215, 30)
        Me.cbEngProAction.TabIndex = 16
        '
        'lblEngProActivDelay
        '
        Me.lblEngProActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngProActivDelay.ForeColor = System.Drawing.Color.Black
        Me.lblEngProActivDelay.Location = New System.Drawing.Point(6, 92)
        Me.lblEngProActivDelay.Name = "lblEngProActivDelay"
        Me.lblEngProActivDelay.Size = New System.Drawing.Size(130, 26)
        Me.lblEngProActivDelay.TabIndex = 15
        Me.lblEngProActivDelay.Text = "Activation Delay"
        Me.lblEngProActivDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngProActivDelay, "Time duation after which controller takes the set action for Protect lamp On alar" &
        "m.")
        '
        'lblEngProActiv
        '
        Me.lblEngProActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngProActiv.ForeColor = System.Drawing.Color.Black
        Me.lblEngProActiv.Location = New System.Drawing.Point(7, 57)
        Me.lblEngProActiv.Name = "lblEngProActiv"
        Me.lblEngProActiv.Size = New System.Drawing.Size(130, 26)
        Me.lblEngProActiv.TabIndex = 14
        Me.lblEngProActiv.Text = "Activation"
        Me.lblEngProActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngProActiv, "Instance to start monitoring the Protect lamp status.")
        '
        'lblEngProAction
        '
        Me.lblEngProAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngProAction.ForeColor = System.Drawing.Color.Black
        Me.lblEngProAction.Location = New System.Drawing.Point(7, 22)
        Me.lblEngProAction.Name = "lblEngProAction"
        Me.lblEngProAction.Size = New System.Drawing.Size(130, 26)
    End Sub

End Class
