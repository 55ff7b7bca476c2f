Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.tbS4x3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbS4x2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4x2.BackColor = System.Drawing.Color.White
        Me.tbS4x2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4x2.ForeColor = System.Drawing.Color.Black
        Me.tbS4x2.Location = New System.Drawing.Point(163, 44)
        Me.tbS4x2.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS4x2.MaxLength = 3
        Me.tbS4x2.Name = "tbS4x2"
        Me.tbS4x2.Size = New System.Drawing.Size(64, 21)
        Me.tbS4x2.TabIndex = 13
        Me.tbS4x2.Text = "4"
        Me.tbS4x2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label107.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label107.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label107.Location = New System.Drawing.Point(94, 2)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(62, 34)
        Me.Label107.TabIndex = 0
        Me.Label107.Text = "Point 1"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label108.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label108.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label108.Location = New System.Drawing.Point(164, 2)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(62, 34)
        Me.Label108.TabIndex = 1
        Me.Label108.Text = "Point 2"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label109.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label109.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label109.Location = New System.Drawing.Point(234, 2)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(62, 34)
        Me.Label109.TabIndex = 2
        Me.Label109.Text = "Point 3"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label111.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label111.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label111.Location = New System.Drawing.Point(304, 2)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(62, 34)
        Me.Label111.TabIndex = 3
        Me.Label111.Text = "Point 4"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label112.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label112.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label112.Location = New System.Drawing.Point(374, 2)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(62, 34)
        Me.Label112.TabIndex = 4
        Me.Label112.Text = "Point 5"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label113.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label113.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label113.Location = New System.Drawing.Point(444, 2)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(62, 34)
        Me.Label113.TabIndex = 5
        Me.Label113.Text = "Point 6"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label114.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label114.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label114.Location = New System.Drawing.Point(514, 2)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(62, 34)
        Me.Label114.TabIndex = 6
        Me.Label114.Text = "Point 7"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label115.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label115.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label115.Location = New System.Drawing.Point(584, 2)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(62, 34)
        Me.Label115.TabIndex = 7
        Me.Label115.Text = "Point 8"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label116.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label116.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label116.Location = New System.Drawing.Point(654, 2)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(62, 34)
        Me.Label116.TabIndex = 8
        Me.Label116.Text = "Point 9"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label117.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label117.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label117.Location = New System.Drawing.Point(724, 2)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(64, 34)
        Me.Label117.TabIndex = 9
        Me.Label117.Text = "Point 10"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS4x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS4x.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblS4x.Location = New System.Drawing.Point(5, 38)
        Me.lblS4x.Name = "lblS4x"
        Me.lblS4x.Size = New System.Drawing.Size(81, 33)
        Me.lblS4x.TabIndex = 10
        Me.lblS4x.Text = "mA"
        Me.lblS4x.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS4y.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS4y.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblS4y.Location = New System.Drawing.Point(5, 73)
        Me.lblS4y.Name = "lblS4y"
        Me.lblS4y.Size = New System.Drawing.Size(81, 34)
        Me.lblS4y.TabIndex = 11
        Me.lblS4y.Text = "value"
        Me.lblS4y.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tbS4x1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS4x1.BackColor = System.Drawing.Color.White
        Me.tbS4x1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS4x1.ForeColor = System.Drawing.Color.Black
        Me.tbS4x1.Location = New System.Drawing.Point(94, 44)
        Me.tbS4x1.MaxLength = 3
        Me.tbS4x1.Name = "tbS4x1"
        Me.tbS4x1.Size = New System.Drawing.Size(62, 21)
        Me.tbS4x1.TabIndex = 12
        Me.tbS4x1.Text = "4"
        Me.tbS4x1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(17, 144)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(206, 35)
        Me.Label136.TabIndex = 1
        Me.Label136.Text = "Calibration File Name"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label136.Visible = False
        Me.pS4DigitalInput.Controls.Add(Me.Label73)
        Me.pS4DigitalInput.Controls.Add(Me.Label74)
        Me.pS4DigitalInput.Controls.Add(Me.Label75)
        Me.pS4DigitalInput.Controls.Add(Me.Label78)
        Me.pS4DigitalInput.Controls.Add(Me.udS4DigitalInputDelay)
        Me.pS4DigitalInput.Controls.Add(Me.Label79)
        Me.pS4DigitalInput.Controls.Add(Me.Label81)
        Me.pS4DigitalInput.Controls.Add(Me.cbS4DigitalInputSource)
        Me.pS4DigitalInput.Controls.Add(Me.Label82)
        Me.pS4DigitalInput.Controls.Add(Me.cbS4DigitalInputPolarity)
        Me.pS4DigitalInput.Controls.Add(Me.cbS4DigitalInputActivation)
        Me.pS4DigitalInput.Controls.Add(Me.cbS4DigitalInputAction)
        Me.pS4DigitalInput.Controls.Add(Me.tbS4DigitalInputName)
        Me.pS4DigitalInput.Location = New System.Drawing.Point(2, 91)
        Me.pS4DigitalInput.Name = "pS4DigitalInput"
        Me.pS4DigitalInput.Size = New System.Drawing.Size(475, 270)
        Me.pS4DigitalInput.TabIndex = 38
        Me.pS4DigitalInput.Visible = False
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(234, 226)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(33, 22)
        Me.Label73.TabIndex = 26
        Me.Label73.Text = "sec"
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(11, 19)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(130, 25)
        Me.Label74.TabIndex = 12
        Me.Label74.Text = "Source"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label74, "Select an input source from the list")
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(11, 60)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(130, 25)
        Me.Label75.TabIndex = 25
        Me.Label75.Text = "Name"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label75, "Alarm string to be displayed if the source is ""User Configured""")
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(11, 101)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(130, 25)
        Me.Label78.TabIndex = 13
        Me.Label78.Text = "Polarity"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label78, "The input is detected as active depending upon the set configuration (Close/Open)" & _
                " with respect to ground")
        Me.udS4DigitalInputDelay.BackColor = System.Drawing.Color.White
        Me.udS4DigitalInputDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udS4DigitalInputDelay.Enabled = False
        Me.udS4DigitalInputDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4DigitalInputDelay.ForeColor = System.Drawing.Color.Black
        Me.udS4DigitalInputDelay.Location = New System.Drawing.Point(165, 223)
        Me.udS4DigitalInputDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udS4DigitalInputDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udS4DigitalInputDelay.Name = "udS4DigitalInputDelay"
        Me.udS4DigitalInputDelay.Size = New System.Drawing.Size(60, 26)
        Me.udS4DigitalInputDelay.TabIndex = 8
        Me.udS4DigitalInputDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(11, 142)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(130, 25)
        Me.Label79.TabIndex = 14
        Me.Label79.Text = "Action"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label79, "Action to be taken once input is detected as active")
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(11, 224)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(130, 25)
        Me.Label81.TabIndex = 16
        Me.Label81.Text = "Activation Delay"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label81, "Time duration after which the controller takes the set action, when the input is " & _
                "sensed continously active" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.cbS4DigitalInputSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS4DigitalInputSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS4DigitalInputSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS4DigitalInputSource.ForeColor = System.Drawing.Color.Black
        Me.cbS4DigitalInputSource.FormattingEnabled = True
        Me.cbS4DigitalInputSource.IntegralHeight = False
        Me.cbS4DigitalInputSource.ItemHeight = 22
        Me.cbS4DigitalInputSource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbS4DigitalInputSource.Location = New System.Drawing.Point(165, 17)
        Me.cbS4DigitalInputSource.MaxDropDownItems = 10
        Me.cbS4DigitalInputSource.Name = "cbS4DigitalInputSource"
        Me.cbS4DigitalInputSource.Size = New System.Drawing.Size(267, 30)
        Me.cbS4DigitalInputSource.TabIndex = 3
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(11, 183)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(130, 25)
        Me.Label82.TabIndex = 15
        Me.Label82.Text = "Activation"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label82, "Select instance to start monitoring the digital input ")
        Me.cbS4DigitalInputPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS4DigitalInputPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS4DigitalInputPolarity.Enabled = False
        Me.cbS4DigitalInputPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS4DigitalInputPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbS4DigitalInputPolarity.FormattingEnabled = True
        Me.cbS4DigitalInputPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbS4DigitalInputPolarity.Location = New System.Drawing.Point(165, 100)
        Me.cbS4DigitalInputPolarity.Name = "cbS4DigitalInputPolarity"
        Me.cbS4DigitalInputPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbS4DigitalInputPolarity.TabIndex = 5
        Me.cbS4DigitalInputActivation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS4DigitalInputActivation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS4DigitalInputActivation.Enabled = False
        Me.cbS4DigitalInputActivation.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS4DigitalInputActivation.ForeColor = System.Drawing.Color.Black
        Me.cbS4DigitalInputActivation.FormattingEnabled = True
        Me.cbS4DigitalInputActivation.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbS4DigitalInputActivation.Location = New System.Drawing.Point(165, 182)
        Me.cbS4DigitalInputActivation.Name = "cbS4DigitalInputActivation"
        Me.cbS4DigitalInputActivation.Size = New System.Drawing.Size(196, 30)
        Me.cbS4DigitalInputActivation.TabIndex = 7
        Me.cbS4DigitalInputAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS4DigitalInputAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS4DigitalInputAction.Enabled = False
        Me.cbS4DigitalInputAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS4DigitalInputAction.ForeColor = System.Drawing.Color.Black
        Me.cbS4DigitalInputAction.FormattingEnabled = True
        Me.cbS4DigitalInputAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbS4DigitalInputAction.Location = New System.Drawing.Point(165, 141)
        Me.cbS4DigitalInputAction.Name = "cbS4DigitalInputAction"
        Me.cbS4DigitalInputAction.Size = New System.Drawing.Size(196, 30)
        Me.cbS4DigitalInputAction.TabIndex = 6
        Me.tbS4DigitalInputName.BackColor = System.Drawing.Color.White
        Me.tbS4DigitalInputName.Enabled = False
        Me.tbS4DigitalInputName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbS4DigitalInputName.ForeColor = System.Drawing.Color.Black
        Me.tbS4DigitalInputName.Location = New System.Drawing.Point(165, 63)
        Me.tbS4DigitalInputName.MaxLength = 20
        Me.tbS4DigitalInputName.Name = "tbS4DigitalInputName"
        Me.tbS4DigitalInputName.Size = New System.Drawing.Size(196, 26)
        Me.tbS4DigitalInputName.TabIndex = 4
        Me.tbS4DigitalInputName.Text = "Auxiliary Input P"
        Me.ttIpSenseCalib.AutomaticDelay = 98
        Me.ttIpSenseCalib.AutoPopDelay = 32766
        Me.ttIpSenseCalib.InitialDelay = 98
        Me.ttIpSenseCalib.ReshowDelay = 19
        Me.ttIpSenseCalib.ShowAlways = True
        Me.ttIpSenseCalib.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttIpSenseCalib.ToolTipTitle = "Info"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(840, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcInputAna)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "InputSensorCalib"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.tcInputAna.ResumeLayout(False)
        Me.tpEngTempInput.ResumeLayout(False)
        Me.pAIB.ResumeLayout(False)
        Me.pETAna.ResumeLayout(False)
        Me.pHwtShtWar.ResumeLayout(False)
        Me.pHwtShtWar.PerformLayout()
        CType(Me.udEngineTempWarningThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngineTempShutdownThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.gbEngTemp.ResumeLayout(False)
        Me.tlAIB.ResumeLayout(False)
        Me.tlAIB.PerformLayout()
        CType(Me.udTempThres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSheltTmp.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pETDigIn.ResumeLayout(False)
        Me.pETDigIn.PerformLayout()
        CType(Me.udEngineTempDIDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFuelLvlInput.ResumeLayout(False)
        Me.pAIC.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFLS.ResumeLayout(False)
        Me.pFLS.PerformLayout()
        Me.FuelTankMod.ResumeLayout(False)
        Me.FuelTankMod.PerformLayout()
        CType(Me.udSenHighVolt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTankHeight2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTankLen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTankHeight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTankLen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTankWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSenLowVolt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pumpstop.ResumeLayout(False)
        CType(Me.udPumpStopThresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pumpstart.ResumeLayout(False)
        CType(Me.udPumpStrThresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFuellvl.ResumeLayout(False)
        Me.tlAIC.ResumeLayout(False)
        Me.tlAIC.PerformLayout()
        Me.pFuelInLtrs.ResumeLayout(False)
        Me.pFuelInLtrs.PerformLayout()
        Me.subpFuelTankCap.ResumeLayout(False)
        CType(Me.udFuelCap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFuelSenRef.ResumeLayout(False)
        CType(Me.udFuelShutThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udFuelNotThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udFuelTheftTh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.subpFuelConsumption.ResumeLayout(False)
        CType(Me.udFuelConsumptn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFLSDigIn.ResumeLayout(False)
        Me.pFLSDigIn.PerformLayout()
        CType(Me.udDIHDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpLOPInput.ResumeLayout(False)
        Me.pLOPResistive.ResumeLayout(False)
        Me.pLOPAna.ResumeLayout(False)
        Me.pFuelPanel.ResumeLayout(False)
        Me.pFuelPanel.PerformLayout()
        Me.pLOPFUELpumpstart.ResumeLayout(False)
        CType(Me.udLOPFUELpumpstr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pLOPFUELpumpstop.ResumeLayout(False)
        CType(Me.udLOPFUELpumpstop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLFLAn3ShThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdAn3FlTankCap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdAn3NotiThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdAn3FlThrftThresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pLOPShtWar.ResumeLayout(False)
        Me.pLOPShtWar.PerformLayout()
        CType(Me.udLOPWarningThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLOPShutDownThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pLOPCktOpen.ResumeLayout(False)
        Me.pLOPCktOpen.PerformLayout()
        CType(Me.udLowThres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLop.ResumeLayout(False)
        Me.tlAIA.ResumeLayout(False)
        Me.tlAIA.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pLOPDigInp.ResumeLayout(False)
        Me.pLOPDigInp.PerformLayout()
        CType(Me.udLOPResistiveDIDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpRadMon.ResumeLayout(False)
        Me.pRadMon.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pAuxInput.ResumeLayout(False)
        Me.pAuxInput.PerformLayout()
        CType(Me.trAIDTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAIDTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAIDDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpS1Sensor.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pS1Ana.ResumeLayout(False)
        Me.pS1Ana.PerformLayout()
        Me.pS1AuxiliarySensor.ResumeLayout(False)
        Me.pS1AuxiliarySensor.PerformLayout()
        CType(Me.udS1AuxWarningThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS1AuxShutdownThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS1Thresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.pShelterTemperatureConfig.ResumeLayout(False)
        Me.pS1ShelterCktFaultNot.ResumeLayout(False)
        Me.pS1ShelterCktFaultNot.PerformLayout()
        CType(Me.udS1ShelterMonitoringDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS1ShelterLowThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS1ShelterHighThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS1ShelterDGRunDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pS1DiM.ResumeLayout(False)
        Me.pS1DiM.PerformLayout()
        CType(Me.udDIMDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpS2Sensor.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pS2Ana.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.pS2AuxAdvanced.ResumeLayout(False)
        Me.pS2AuxAdvanced.PerformLayout()
        CType(Me.udS2WarningThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS2ShutdownThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pS2Basic.ResumeLayout(False)
        CType(Me.udS2Threshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pS2DiN.ResumeLayout(False)
        Me.pS2DiN.PerformLayout()
        CType(Me.udDINDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpLOPCurrSens.ResumeLayout(False)
        Me.pLOPCurrSens.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pLOPCurrAna.ResumeLayout(False)
        Me.pS3ShtWar.ResumeLayout(False)
        Me.pS3ShtWar.PerformLayout()
        CType(Me.udLOPCurWarnThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLOPCurShtThresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pS3ThresholdType.ResumeLayout(False)
        Me.pS3AuxSensorAlarmName.ResumeLayout(False)
        Me.pS3AuxSensorAlarmName.PerformLayout()
        Me.pS3CktFaultPanel.ResumeLayout(False)
        Me.pS3CktFaultPanel.PerformLayout()
        CType(Me.udS3LOPThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.pCurrSensDIO.ResumeLayout(False)
        Me.pCurrSensDIO.PerformLayout()
        CType(Me.udDIODelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpS4Sensor.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pS4AuxSensor.ResumeLayout(False)
        Me.gbS4FuelTankMod.ResumeLayout(False)
        Me.gbS4FuelTankMod.PerformLayout()
        CType(Me.udS4_SenHighVolt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS4_TankHeight2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS4_TankLen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS4_TankHeight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS4_TankLen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS4_TankWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS4_SenLowVolt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.udS4FuelVoltConsum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS4FuelVoltShutThre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS4FuelVoltCap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS4FuelVoltNotiThre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS4FuelVoltWarThre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.udS4WarningThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udS4ShutdownThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pS4ThresholdType.ResumeLayout(False)
        Me.pS4AuxSensorAlarmName.ResumeLayout(False)
        Me.pS4AuxSensorAlarmName.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.pS4DigitalInput.ResumeLayout(False)
        Me.pS4DigitalInput.PerformLayout()
        CType(Me.udS4DigitalInputDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
