Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.tbS1y4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1y3
        '
        Me.tbS1y3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1y3.BackColor = System.Drawing.Color.White
        Me.tbS1y3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1y3.ForeColor = System.Drawing.Color.Black
        Me.tbS1y3.Location = New System.Drawing.Point(240, 88)
        Me.tbS1y3.MaxLength = 5
        Me.tbS1y3.Name = "tbS1y3"
        Me.tbS1y3.Size = New System.Drawing.Size(62, 21)
        Me.tbS1y3.TabIndex = 24
        Me.tbS1y3.Text = "0"
        Me.tbS1y3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1y2
        '
        Me.tbS1y2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1y2.BackColor = System.Drawing.Color.White
        Me.tbS1y2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1y2.ForeColor = System.Drawing.Color.Black
        Me.tbS1y2.Location = New System.Drawing.Point(170, 88)
        Me.tbS1y2.MaxLength = 5
        Me.tbS1y2.Name = "tbS1y2"
        Me.tbS1y2.Size = New System.Drawing.Size(62, 21)
        Me.tbS1y2.TabIndex = 23
        Me.tbS1y2.Text = "0"
        Me.tbS1y2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1y1
        '
        Me.tbS1y1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1y1.BackColor = System.Drawing.Color.White
        Me.tbS1y1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1y1.ForeColor = System.Drawing.Color.Black
        Me.tbS1y1.Location = New System.Drawing.Point(100, 88)
        Me.tbS1y1.MaxLength = 5
        Me.tbS1y1.Name = "tbS1y1"
        Me.tbS1y1.Size = New System.Drawing.Size(62, 21)
        Me.tbS1y1.TabIndex = 22
        Me.tbS1y1.Text = "0"
        Me.tbS1y1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1x10
        '
        Me.tbS1x10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1x10.BackColor = System.Drawing.Color.White
        Me.tbS1x10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1x10.ForeColor = System.Drawing.Color.Black
        Me.tbS1x10.Location = New System.Drawing.Point(733, 49)
        Me.tbS1x10.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS1x10.MaxLength = 4
        Me.tbS1x10.Name = "tbS1x10"
        Me.tbS1x10.Size = New System.Drawing.Size(64, 21)
        Me.tbS1x10.TabIndex = 21
        Me.tbS1x10.Text = "0"
        Me.tbS1x10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1x9
        '
        Me.tbS1x9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1x9.BackColor = System.Drawing.Color.White
        Me.tbS1x9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1x9.ForeColor = System.Drawing.Color.Black
        Me.tbS1x9.Location = New System.Drawing.Point(659, 49)
        Me.tbS1x9.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS1x9.MaxLength = 4
        Me.tbS1x9.Name = "tbS1x9"
        Me.tbS1x9.Size = New System.Drawing.Size(64, 21)
        Me.tbS1x9.TabIndex = 20
        Me.tbS1x9.Text = "0"
        Me.tbS1x9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1x8
        '
        Me.tbS1x8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1x8.BackColor = System.Drawing.Color.White
        Me.tbS1x8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1x8.ForeColor = System.Drawing.Color.Black
        Me.tbS1x8.Location = New System.Drawing.Point(589, 49)
        Me.tbS1x8.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS1x8.MaxLength = 4
        Me.tbS1x8.Name = "tbS1x8"
        Me.tbS1x8.Size = New System.Drawing.Size(64, 21)
        Me.tbS1x8.TabIndex = 19
        Me.tbS1x8.Text = "0"
        Me.tbS1x8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1x7
        '
        Me.tbS1x7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1x7.BackColor = System.Drawing.Color.White
        Me.tbS1x7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1x7.ForeColor = System.Drawing.Color.Black
        Me.tbS1x7.Location = New System.Drawing.Point(519, 49)
        Me.tbS1x7.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS1x7.MaxLength = 4
        Me.tbS1x7.Name = "tbS1x7"
        Me.tbS1x7.Size = New System.Drawing.Size(64, 21)
        Me.tbS1x7.TabIndex = 18
        Me.tbS1x7.Text = "0"
        Me.tbS1x7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1x6
        '
        Me.tbS1x6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1x6.BackColor = System.Drawing.Color.White
        Me.tbS1x6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1x6.ForeColor = System.Drawing.Color.Black
        Me.tbS1x6.Location = New System.Drawing.Point(449, 49)
        Me.tbS1x6.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS1x6.MaxLength = 4
        Me.tbS1x6.Name = "tbS1x6"
        Me.tbS1x6.Size = New System.Drawing.Size(64, 21)
        Me.tbS1x6.TabIndex = 17
        Me.tbS1x6.Text = "0"
        Me.tbS1x6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1x5
        '
        Me.tbS1x5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1x5.BackColor = System.Drawing.Color.White
        Me.tbS1x5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1x5.ForeColor = System.Drawing.Color.Black
        Me.tbS1x5.Location = New System.Drawing.Point(379, 49)
        Me.tbS1x5.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS1x5.MaxLength = 4
        Me.tbS1x5.Name = "tbS1x5"
        Me.tbS1x5.Size = New System.Drawing.Size(64, 21)
        Me.tbS1x5.TabIndex = 16
        Me.tbS1x5.Text = "0"
        Me.tbS1x5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1x4
        '
        Me.tbS1x4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1x4.BackColor = System.Drawing.Color.White
        Me.tbS1x4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1x4.ForeColor = System.Drawing.Color.Black
        Me.tbS1x4.Location = New System.Drawing.Point(309, 49)
        Me.tbS1x4.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS1x4.MaxLength = 4
        Me.tbS1x4.Name = "tbS1x4"
        Me.tbS1x4.Size = New System.Drawing.Size(64, 21)
        Me.tbS1x4.TabIndex = 15
        Me.tbS1x4.Text = "0"
        Me.tbS1x4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1x3
        '
        Me.tbS1x3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1x3.BackColor = System.Drawing.Color.White
        Me.tbS1x3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1x3.ForeColor = System.Drawing.Color.Black
        Me.tbS1x3.Location = New System.Drawing.Point(239, 49)
        Me.tbS1x3.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS1x3.MaxLength = 4
        Me.tbS1x3.Name = "tbS1x3"
        Me.tbS1x3.Size = New System.Drawing.Size(64, 21)
        Me.tbS1x3.TabIndex = 14
        Me.tbS1x3.Text = "0"
        Me.tbS1x3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS1x2
        '
        Me.tbS1x2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1x2.BackColor = System.Drawing.Color.White
        Me.tbS1x2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1x2.ForeColor = System.Drawing.Color.Black
        Me.tbS1x2.Location = New System.Drawing.Point(169, 49)
        Me.tbS1x2.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS1x2.MaxLength = 4
        Me.tbS1x2.Name = "tbS1x2"
        Me.tbS1x2.Size = New System.Drawing.Size(64, 21)
        Me.tbS1x2.TabIndex = 13
        Me.tbS1x2.Text = "0"
        Me.tbS1x2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label50.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label50.Location = New System.Drawing.Point(100, 2)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(62, 38)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Point 1"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label51.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label51.Location = New System.Drawing.Point(170, 2)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(62, 38)
        Me.Label51.TabIndex = 1
        Me.Label51.Text = "Point 2"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label55.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label55.Location = New System.Drawing.Point(240, 2)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(62, 38)
        Me.Label55.TabIndex = 2
        Me.Label55.Text = "Point 3"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label56.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label56.Location = New System.Drawing.Point(310, 2)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(62, 38)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "Point 4"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label57.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label57.Location = New System.Drawing.Point(380, 2)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(62, 38)
        Me.Label57.TabIndex = 4
        Me.Label57.Text = "Point 5"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label58.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label58.Location = New System.Drawing.Point(450, 2)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(62, 38)
        Me.Label58.TabIndex = 5
        Me.Label58.Text = "Point 6"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label59.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label59.Location = New System.Drawing.Point(520, 2)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(62, 38)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = "Point 7"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label60.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label60.Location = New System.Drawing.Point(590, 2)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(62, 38)
        Me.Label60.TabIndex = 7
        Me.Label60.Text = "Point 8"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label61.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label61.Location = New System.Drawing.Point(660, 2)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(62, 38)
        Me.Label61.TabIndex = 8
        Me.Label61.Text = "Point 9"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label62.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label62.Location = New System.Drawing.Point(730, 2)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(70, 38)
        Me.Label62.TabIndex = 9
        Me.Label62.Text = "Point 10"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltbS1xUnit
        '
        Me.lbltbS1xUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbltbS1xUnit.Font = New System.Drawing.Font("Verdana", 9.25!)
        Me.lbltbS1xUnit.Location = New System.Drawing.Point(5, 42)
        Me.lbltbS1xUnit.Name = "lbltbS1xUnit"
        Me.lbltbS1xUnit.Size = New System.Drawing.Size(87, 36)
        Me.lbltbS1xUnit.TabIndex = 10
        Me.lbltbS1xUnit.Text = "Resistance (Ω)"
        Me.lbltbS1xUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltbS1yUnit
        '
        Me.lbltbS1yUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbltbS1yUnit.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lbltbS1yUnit.Location = New System.Drawing.Point(5, 80)
        Me.lbltbS1yUnit.Name = "lbltbS1yUnit"
        Me.lbltbS1yUnit.Size = New System.Drawing.Size(87, 38)
        Me.lbltbS1yUnit.TabIndex = 11
        Me.lbltbS1yUnit.Text = "Value"
        Me.lbltbS1yUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbS1x1
        '
        Me.tbS1x1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS1x1.BackColor = System.Drawing.Color.White
        Me.tbS1x1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS1x1.ForeColor = System.Drawing.Color.Black
        Me.tbS1x1.Location = New System.Drawing.Point(100, 49)
        Me.tbS1x1.MaxLength = 4
        Me.tbS1x1.Name = "tbS1x1"
        Me.tbS1x1.Size = New System.Drawing.Size(62, 21)
        Me.tbS1x1.TabIndex = 12
        Me.tbS1x1.Text = "0"
        Me.tbS1x1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pShelterTemperatureConfig
        '
        Me.pShelterTemperatureConfig.Controls.Add(Me.pS1ShelterCktFaultNot)
        Me.pShelterTemperatureConfig.Controls.Add(Me.Label139)
        Me.pShelterTemperatureConfig.Controls.Add(Me.Label264)
        Me.pShelterTemperatureConfig.Controls.Add(Me.Label249)
        Me.pShelterTemperatureConfig.Controls.Add(Me.udS1ShelterMonitoringDelay)
        Me.pShelterTemperatureConfig.Controls.Add(Me.udS1ShelterLowThreshold)
        Me.pShelterTemperatureConfig.Controls.Add(Me.udS1ShelterHighThreshold)
        Me.pShelterTemperatureConfig.Controls.Add(Me.udS1ShelterDGRunDuration)
        Me.pShelterTemperatureConfig.Controls.Add(Me.Label242)
        Me.pShelterTemperatureConfig.Controls.Add(Me.Label244)
        Me.pShelterTemperatureConfig.Controls.Add(Me.Label246)
        Me.pShelterTemperatureConfig.Controls.Add(Me.lblS1SheltThresh2)
        Me.pShelterTemperatureConfig.Controls.Add(Me.Label247)
        Me.pShelterTemperatureConfig.Location = New System.Drawing.Point(5, 3)
        Me.pShelterTemperatureConfig.Name = "pShelterTemperatureConfig"
        Me.pShelterTemperatureConfig.Size = New System.Drawing.Size(796, 124)
        Me.pShelterTemperatureConfig.TabIndex = 37
        Me.pShelterTemperatureConfig.Visible = False
        '
        'pS1ShelterCktFaultNot
        '
        Me.pS1ShelterCktFaultNot.Controls.Add(Me.lbl1ShelterCktFaultAction)
        Me.pS1ShelterCktFaultNot.Controls.Add(Me.chS1ShelterNotification)
        Me.pS1ShelterCktFaultNot.Controls.Add(Me.pS1ShelterCktFaultAction)
        Me.pS1ShelterCktFaultNot.Location = New System.Drawing.Point(392, 84)
        Me.pS1ShelterCktFaultNot.Name = "pS1ShelterCktFaultNot"
        Me.pS1ShelterCktFaultNot.Size = New System.Drawing.Size(401, 34)
        Me.pS1ShelterCktFaultNot.TabIndex = 125
        Me.pS1ShelterCktFaultNot.Visible = False
        '
        'lbl1ShelterCktFaultAction
        '
        Me.lbl1ShelterCktFaultAction.BackColor = System.Drawing.Color.Transparent
        Me.lbl1ShelterCktFaultAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbl1ShelterCktFaultAction.ForeColor = System.Drawing.Color.Black
        Me.lbl1ShelterCktFaultAction.Location = New System.Drawing.Point(3, 4)
        Me.lbl1ShelterCktFaultAction.Name = "lbl1ShelterCktFaultAction"
        Me.lbl1ShelterCktFaultAction.Size = New System.Drawing.Size(199, 25)
        Me.lbl1ShelterCktFaultAction.TabIndex = 124
        Me.lbl1ShelterCktFaultAction.Text = "Circuit Fault Action"
        Me.lbl1ShelterCktFaultAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbl1ShelterCktFaultAction, "If enabled, the controller raises an alarm if an open circuit is detected.")
        '
        'chS1ShelterNotification
        '
        Me.chS1ShelterNotification.AutoSize = True
        Me.chS1ShelterNotification.BackColor = System.Drawing.Color.White
        Me.chS1ShelterNotification.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chS1ShelterNotification.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chS1ShelterNotification.ForeColor = System.Drawing.Color.Black
        Me.chS1ShelterNotification.Location = New System.Drawing.Point(250, 8)
        Me.chS1ShelterNotification.Margin = New System.Windows.Forms.Padding(0)
        Me.chS1ShelterNotification.Name = "chS1ShelterNotification"
        Me.chS1ShelterNotification.Size = New System.Drawing.Size(15, 14)
        Me.chS1ShelterNotification.TabIndex = 123
        Me.chS1ShelterNotification.UseVisualStyleBackColor = False
        '
        'pS1ShelterCktFaultAction
        '
        Me.pS1ShelterCktFaultAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pS1ShelterCktFaultAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pS1ShelterCktFaultAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pS1ShelterCktFaultAction.ForeColor = System.Drawing.Color.Black
        Me.pS1ShelterCktFaultAction.FormattingEnabled = True
        Me.pS1ShelterCktFaultAction.Items.AddRange(New Object() {"Not used", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.pS1ShelterCktFaultAction.Location = New System.Drawing.Point(239, 2)
        Me.pS1ShelterCktFaultAction.Name = "pS1ShelterCktFaultAction"
        Me.pS1ShelterCktFaultAction.Size = New System.Drawing.Size(155, 30)
        Me.pS1ShelterCktFaultAction.TabIndex = 125
        Me.pS1ShelterCktFaultAction.Visible = False
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label139.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.Location = New System.Drawing.Point(307, 55)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(59, 21)
        Me.Label139.TabIndex = 122
        Me.Label139.Text = "°C"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label264
        '
        Me.Label264.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label264.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label264.ForeColor = System.Drawing.Color.Black
        Me.Label264.Location = New System.Drawing.Point(308, 17)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(59, 21)
        Me.Label264.TabIndex = 122
        Me.Label264.Text = "°C"
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label249
        '
        Me.Label249.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label249.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label249.ForeColor = System.Drawing.Color.Black
        Me.Label249.Location = New System.Drawing.Point(707, 16)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(39, 21)
        Me.Label249.TabIndex = 121
        Me.Label249.Text = "sec"
        Me.Label249.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udS1ShelterMonitoringDelay
        '
        Me.udS1ShelterMonitoringDelay.BackColor = System.Drawing.Color.White
        Me.udS1ShelterMonitoringDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS1ShelterMonitoringDelay.ForeColor = System.Drawing.Color.Black
        Me.udS1ShelterMonitoringDelay.Location = New System.Drawing.Point(631, 11)
        Me.udS1ShelterMonitoringDelay.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udS1ShelterMonitoringDelay.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udS1ShelterMonitoringDelay.Name = "udS1ShelterMonitoringDelay"
        Me.udS1ShelterMonitoringDelay.Size = New System.Drawing.Size(66, 26)
        Me.udS1ShelterMonitoringDelay.TabIndex = 120
        Me.udS1ShelterMonitoringDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udS1ShelterMonitoringDelay.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'udS1ShelterLowThreshold
        '
        Me.udS1ShelterLowThreshold.BackColor = System.Drawing.Color.White
        Me.udS1ShelterLowThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS1ShelterLowThreshold.ForeColor = System.Drawing.Color.Black
        Me.udS1ShelterLowThreshold.Location = New System.Drawing.Point(232, 50)
        Me.udS1ShelterLowThreshold.Maximum = New Decimal(New Integer() {55, 0, 0, 0})
        Me.udS1ShelterLowThreshold.Minimum = New Decimal(New Integer() {18, 0, 0, 0})
        Me.udS1ShelterLowThreshold.Name = "udS1ShelterLowThreshold"
        Me.udS1ShelterLowThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udS1ShelterLowThreshold.TabIndex = 119
        Me.udS1ShelterLowThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udS1ShelterLowThreshold.Value = New Decimal(New Integer() {55, 0, 0, 0})
        '
        'udS1ShelterHighThreshold
        '
        Me.udS1ShelterHighThreshold.BackColor = System.Drawing.Color.White
        Me.udS1ShelterHighThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS1ShelterHighThreshold.ForeColor = System.Drawing.Color.Black
        Me.udS1ShelterHighThreshold.Location = New System.Drawing.Point(232, 12)
        Me.udS1ShelterHighThreshold.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udS1ShelterHighThreshold.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udS1ShelterHighThreshold.Name = "udS1ShelterHighThreshold"
        Me.udS1ShelterHighThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udS1ShelterHighThreshold.TabIndex = 119
        Me.udS1ShelterHighThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udS1ShelterHighThreshold.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'udS1ShelterDGRunDuration
        '
        Me.udS1ShelterDGRunDuration.BackColor = System.Drawing.Color.White
        Me.udS1ShelterDGRunDuration.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS1ShelterDGRunDuration.ForeColor = System.Drawing.Color.Black
        Me.udS1ShelterDGRunDuration.Location = New System.Drawing.Point(631, 49)
        Me.udS1ShelterDGRunDuration.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.udS1ShelterDGRunDuration.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udS1ShelterDGRunDuration.Name = "udS1ShelterDGRunDuration"
        Me.udS1ShelterDGRunDuration.Size = New System.Drawing.Size(66, 26)
        Me.udS1ShelterDGRunDuration.TabIndex = 115
        Me.udS1ShelterDGRunDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udS1ShelterDGRunDuration.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label242
        '
        Me.Label242.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label242.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label242.ForeColor = System.Drawing.Color.Black
        Me.Label242.Location = New System.Drawing.Point(707, 54)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(39, 21)
        Me.Label242.TabIndex = 114
        Me.Label242.Text = "min"
        Me.Label242.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label244
        '
        Me.Label244.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label244.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label244.ForeColor = System.Drawing.Color.Black
        Me.Label244.Location = New System.Drawing.Point(394, 50)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(222, 25)
        Me.Label244.TabIndex = 118
        Me.Label244.Text = "Shelt Temp Run Duration"
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label244, "Time duration for which genset runs in case of high shelter temperature when in """ & _
        "Auto Mode""")
        '
        'Label246
        '
        Me.Label246.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label246.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label246.ForeColor = System.Drawing.Color.Black
        Me.Label246.Location = New System.Drawing.Point(394, 12)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(230, 25)
        Me.Label246.TabIndex = 117
        Me.Label246.Text = "Shelt Temp Monitoring Delay"
        Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label246, "The controller monitors shelter temperature for the set duration before raising an" & _
        " alarm")
        '
        'lblS1SheltThresh2
        '
        Me.lblS1SheltThresh2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblS1SheltThresh2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS1SheltThresh2.ForeColor = System.Drawing.Color.Black
        Me.lblS1SheltThresh2.Location = New System.Drawing.Point(8, 50)
        Me.lblS1SheltThresh2.Name = "lblS1SheltThresh2"
        Me.lblS1SheltThresh2.Size = New System.Drawing.Size(223, 25)
        Me.lblS1SheltThresh2.TabIndex = 116
        Me.lblS1SheltThresh2.Text = "Low Temp Threshold"
        Me.lblS1SheltThresh2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS1SheltThresh2, "At the end of the Genset run duration, if the input value is above " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "set threshol" & _
        "d then genset will continue to run for Run duration. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Required conditions:- Mains unhe" & _
        "althy).")
        '
        'Label247
        '
        Me.Label247.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label247.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label247.ForeColor = System.Drawing.Color.Black
        Me.Label247.Location = New System.Drawing.Point(8, 12)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(223, 25)
        Me.Label247.TabIndex = 116
        Me.Label247.Text = "High Temp Threshold"
        Me.Label247.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label247, "Genset will be started if the input value crosses the set threshold value. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Required conditio" & _
        "ns:- BTS battery voltage healthy and mains unhealthy).")
        '
        'pS1DiM
        '
        Me.pS1DiM.Controls.Add(Me.Label68)
        Me.pS1DiM.Controls.Add(Me.lblDIMSource)
        Me.pS1DiM.Controls.Add(Me.lblDIMName)
        Me.pS1DiM.Controls.Add(Me.lblDIMPol)
        Me.pS1DiM.Controls.Add(Me.udDIMDelay)
        Me.pS1DiM.Controls.Add(Me.lblDIMAction)
        Me.pS1DiM.Controls.Add(Me.lblDIMDelay)
        Me.pS1DiM.Controls.Add(Me.cbDIMSource)
        Me.pS1DiM.Controls.Add(Me.lblDIMActiv)
        Me.pS1DiM.Controls.Add(Me.cbDIMPolarity)
        Me.pS1DiM.Controls.Add(Me.cbDIMActiv)
        Me.pS1DiM.Controls.Add(Me.cbDIMAction)
        Me.pS1DiM.Controls.Add(Me.tbDIMName)
        Me.pS1DiM.Location = New System.Drawing.Point(7, 93)
        Me.pS1DiM.Name = "pS1DiM"
        Me.pS1DiM.Size = New System.Drawing.Size(440, 249)
        Me.pS1DiM.TabIndex = 35
        Me.pS1DiM.Visible = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(237, 220)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(33, 22)
        Me.Label68.TabIndex = 26
        Me.Label68.Text = "sec"
        '
        'lblDIMSource
        '
        Me.lblDIMSource.BackColor = System.Drawing.Color.Transparent
        Me.lblDIMSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIMSource.ForeColor = System.Drawing.Color.Black
        Me.lblDIMSource.Location = New System.Drawing.Point(7, 10)
        Me.lblDIMSource.Name = "lblDIMSource"
        Me.lblDIMSource.Size = New System.Drawing.Size(130, 25)
        Me.lblDIMSource.TabIndex = 12
        Me.lblDIMSource.Text = "Source"
        Me.lblDIMSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDIMSource, "Select an input source from the list")
        '
        'lblDIMName
        '
        Me.lblDIMName.BackColor = System.Drawing.Color.Transparent
        Me.lblDIMName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIMName.ForeColor = System.Drawing.Color.Black
        Me.lblDIMName.Location = New System.Drawing.Point(7, 51)
        Me.lblDIMName.Name = "lblDIMName"
        Me.lblDIMName.Size = New System.Drawing.Size(130, 25)
        Me.lblDIMName.TabIndex = 25
        Me.lblDIMName.Text = "Name"
        Me.lblDIMName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDIMName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'lblDIMPol
        '
        Me.lblDIMPol.BackColor = System.Drawing.Color.Transparent
        Me.lblDIMPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIMPol.ForeColor = System.Drawing.Color.Black
        Me.lblDIMPol.Location = New System.Drawing.Point(7, 92)
        Me.lblDIMPol.Name = "lblDIMPol"
        Me.lblDIMPol.Size = New System.Drawing.Size(130, 25)
        Me.lblDIMPol.TabIndex = 13
        Me.lblDIMPol.Text = "Polarity"
        Me.lblDIMPol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDIMPol, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground")
        '
        'udDIMDelay
        '
        Me.udDIMDelay.BackColor = System.Drawing.Color.White
        Me.udDIMDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udDIMDelay.Enabled = False
        Me.udDIMDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDIMDelay.ForeColor = System.Drawing.Color.Black
        Me.udDIMDelay.Location = New System.Drawing.Point(159, 216)
        Me.udDIMDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIMDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDIMDelay.Name = "udDIMDelay"
        Me.udDIMDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIMDelay.TabIndex = 8
        Me.udDIMDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDIMAction
        '
        Me.lblDIMAction.BackColor = System.Drawing.Color.Transparent
        Me.lblDIMAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIMAction.ForeColor = System.Drawing.Color.Black
        Me.lblDIMAction.Location = New System.Drawing.Point(7, 133)
        Me.lblDIMAction.Name = "lblDIMAction"
        Me.lblDIMAction.Size = New System.Drawing.Size(130, 25)
        Me.lblDIMAction.TabIndex = 14
        Me.lblDIMAction.Text = "Action"
        Me.lblDIMAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDIMAction, "Action to be taken once input is detected as active")
        '
        'lblDIMDelay
        '
        Me.lblDIMDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblDIMDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIMDelay.ForeColor = System.Drawing.Color.Black
        Me.lblDIMDelay.Location = New System.Drawing.Point(7, 215)
        Me.lblDIMDelay.Name = "lblDIMDelay"
        Me.lblDIMDelay.Size = New System.Drawing.Size(130, 25)
        Me.lblDIMDelay.TabIndex = 16
        Me.lblDIMDelay.Text = "Activation Delay"
        Me.lblDIMDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDIMDelay, "Time duration after which the controller takes the set action, when the input is " & _
        "sensed continously active" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cbDIMSource
        '
        Me.cbDIMSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIMSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIMSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIMSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIMSource.FormattingEnabled = True
        Me.cbDIMSource.IntegralHeight = False
        Me.cbDIMSource.ItemHeight = 22
        Me.cbDIMSource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbDIMSource.Location = New System.Drawing.Point(159, 10)
        Me.cbDIMSource.MaxDropDownItems = 10
        Me.cbDIMSource.Name = "cbDIMSource"
        Me.cbDIMSource.Size = New System.Drawing.Size(267, 30)
        Me.cbDIMSource.TabIndex = 3
        '
        'lblDIMActiv
        '
        Me.lblDIMActiv.BackColor = System.Drawing.Color.Transparent
        Me.lblDIMActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIMActiv.ForeColor = System.Drawing.Color.Black
        Me.lblDIMActiv.Location = New System.Drawing.Point(7, 174)
        Me.lblDIMActiv.Name = "lblDIMActiv"
        Me.lblDIMActiv.Size = New System.Drawing.Size(130, 25)
        Me.lblDIMActiv.TabIndex = 15
        Me.lblDIMActiv.Text = "Activation"
        Me.lblDIMActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDIMActiv, "Select instance to start monitoring the digital input ")
        '
        'cbDIMPolarity
        '
        Me.cbDIMPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIMPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIMPolarity.Enabled = False
        Me.cbDIMPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIMPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIMPolarity.FormattingEnabled = True
        Me.cbDIMPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIMPolarity.Location = New System.Drawing.Point(159, 93)
        Me.cbDIMPolarity.Name = "cbDIMPolarity"
        Me.cbDIMPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDIMPolarity.TabIndex = 5
        '
        'cbDIMActiv
        '
        Me.cbDIMActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIMActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIMActiv.Enabled = False
        Me.cbDIMActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIMActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIMActiv.FormattingEnabled = True
        Me.cbDIMActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDIMActiv.Location = New System.Drawing.Point(159, 175)
        Me.cbDIMActiv.Name = "cbDIMActiv"
        Me.cbDIMActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDIMActiv.TabIndex = 7
        '
        'cbDIMAction
        '
        Me.cbDIMAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIMAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIMAction.Enabled = False
        Me.cbDIMAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIMAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIMAction.FormattingEnabled = True
        Me.cbDIMAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIMAction.Location = New System.Drawing.Point(159, 134)
        Me.cbDIMAction.Name = "cbDIMAction"
        Me.cbDIMAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDIMAction.TabIndex = 6
        '
        'tbDIMName
        '
        Me.tbDIMName.BackColor = System.Drawing.Color.White
        Me.tbDIMName.Enabled = False
        Me.tbDIMName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIMName.ForeColor = System.Drawing.Color.Black
        Me.tbDIMName.Location = New System.Drawing.Point(159, 56)
        Me.tbDIMName.MaxLength = 20
        Me.tbDIMName.Name = "tbDIMName"
        Me.tbDIMName.Size = New System.Drawing.Size(196, 26)
        Me.tbDIMName.TabIndex = 4
        Me.tbDIMName.Text = "Auxiliary Input M"
        '
        'tpS2Sensor
        '
        Me.tpS2Sensor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpS2Sensor.Controls.Add(Me.Panel5)
        Me.tpS2Sensor.Location = New System.Drawing.Point(4, 27)
        Me.tpS2Sensor.Name = "tpS2Sensor"
        Me.tpS2Sensor.Size = New System.Drawing.Size(832, 514)
        Me.tpS2Sensor.TabIndex = 13
        Me.tpS2Sensor.Text = "S2 Sensor"
        Me.tpS2Sensor.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.PictureBox6)
        Me.Panel5.Controls.Add(Me.cbS2SensorSelection)
        Me.Panel5.Controls.Add(Me.lblS2SensSelectn)
        Me.Panel5.Controls.Add(Me.Label76)
        Me.Panel5.Controls.Add(Me.pS2Ana)
        Me.Panel5.Controls.Add(Me.pS2DiN)
        Me.Panel5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Panel5.ForeColor = System.Drawing.Color.Black
        Me.Panel5.Location = New System.Drawing.Point(9, 69)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(813, 378)
        Me.Panel5.TabIndex = 4
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox6.Image = Global.SmartConfig.My.Resources.Resources.AnalogInp___1
        Me.PictureBox6.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 37
        Me.PictureBox6.TabStop = False
        '
        'cbS2SensorSelection
        '
        Me.cbS2SensorSelection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS2SensorSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS2SensorSelection.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS2SensorSelection.ForeColor = System.Drawing.Color.Black
        Me.cbS2SensorSelection.FormattingEnabled = True
        Me.cbS2SensorSelection.Items.AddRange(New Object() {"Not used", "Digital Input N", "S2 Sensor"})
        Me.cbS2SensorSelection.Location = New System.Drawing.Point(167, 60)
        Me.cbS2SensorSelection.Name = "cbS2SensorSelection"
        Me.cbS2SensorSelection.Size = New System.Drawing.Size(267, 30)
        Me.cbS2SensorSelection.TabIndex = 2
        '
        'lblS2SensSelectn
        '
        Me.lblS2SensSelectn.BackColor = System.Drawing.Color.Transparent
        Me.lblS2SensSelectn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS2SensSelectn.ForeColor = System.Drawing.Color.Black
        Me.lblS2SensSelectn.Location = New System.Drawing.Point(11, 65)
        Me.lblS2SensSelectn.Name = "lblS2SensSelectn"
        Me.lblS2SensSelectn.Size = New System.Drawing.Size(105, 25)
        Me.lblS2SensSelectn.TabIndex = 1
        Me.lblS2SensSelectn.Text = "Use Input As"
        Me.lblS2SensSelectn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttIpSenseCalib.SetToolTip(Me.lblS2SensSelectn, "Select an input source from the list")
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label76.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label76.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(0, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(811, 50)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "S2 Sensor"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pS2Ana
        '
        Me.pS2Ana.Controls.Add(Me.GroupBox2)
        Me.pS2Ana.Controls.Add(Me.pS2AuxAdvanced)
        Me.pS2Ana.Controls.Add(Me.pS2Basic)
        Me.pS2Ana.Location = New System.Drawing.Point(0, 95)
        Me.pS2Ana.Name = "pS2Ana"
        Me.pS2Ana.Size = New System.Drawing.Size(807, 275)
        Me.pS2Ana.TabIndex = 36
        Me.pS2Ana.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.ComboBox10)
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox2.Controls.Add(Me.Label101)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 127)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(807, 148)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Calibration Table"
        Me.ttIpSenseCalib.SetToolTip(Me.GroupBox2, "2-D look up table for analog input vs configurable output")
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(617, 144)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(162, 35)
        Me.Button2.TabIndex = 32
        Me.Button2.Text = "Save Config Table"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'ComboBox10
        '
        Me.ComboBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ComboBox10.ForeColor = System.Drawing.Color.Black
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(246, 144)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(187, 30)
        Me.ComboBox10.TabIndex = 33
        Me.ComboBox10.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel3.ColumnCount = 11
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.83437!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.339975!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2y10, 10, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2y9, 9, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2y8, 8, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2y7, 7, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2y6, 6, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2y5, 5, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2y4, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2y3, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2y2, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2y1, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2x10, 10, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2x9, 9, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2x8, 8, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2x7, 7, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2x6, 6, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2x5, 5, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2x4, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2x3, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2x2, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label89, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label90, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label91, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label92, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label93, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label94, 6, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label95, 7, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label96, 8, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label97, 9, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label98, 10, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label99, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label100, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbS2x1, 1, 1)
        Me.TableLayoutPanel3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.TableLayoutPanel3.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 28)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(805, 120)
        Me.TableLayoutPanel3.TabIndex = 23
        '
        'tbS2y10
        '
        Me.tbS2y10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2y10.BackColor = System.Drawing.Color.White
        Me.tbS2y10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2y10.ForeColor = System.Drawing.Color.Black
        Me.tbS2y10.Location = New System.Drawing.Point(735, 88)
        Me.tbS2y10.MaxLength = 5
        Me.tbS2y10.Name = "tbS2y10"
        Me.tbS2y10.Size = New System.Drawing.Size(64, 21)
        Me.tbS2y10.TabIndex = 31
        Me.tbS2y10.Text = "0"
        Me.tbS2y10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2y9
        '
        Me.tbS2y9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2y9.BackColor = System.Drawing.Color.White
        Me.tbS2y9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2y9.ForeColor = System.Drawing.Color.Black
        Me.tbS2y9.Location = New System.Drawing.Point(664, 88)
        Me.tbS2y9.MaxLength = 5
        Me.tbS2y9.Name = "tbS2y9"
        Me.tbS2y9.Size = New System.Drawing.Size(63, 21)
        Me.tbS2y9.TabIndex = 30
        Me.tbS2y9.Text = "0"
        Me.tbS2y9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2y8
        '
        Me.tbS2y8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2y8.BackColor = System.Drawing.Color.White
        Me.tbS2y8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2y8.ForeColor = System.Drawing.Color.Black
        Me.tbS2y8.Location = New System.Drawing.Point(593, 88)
        Me.tbS2y8.MaxLength = 5
        Me.tbS2y8.Name = "tbS2y8"
        Me.tbS2y8.Size = New System.Drawing.Size(63, 21)
        Me.tbS2y8.TabIndex = 29
        Me.tbS2y8.Text = "0"
        Me.tbS2y8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2y7
        '
        Me.tbS2y7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2y7.BackColor = System.Drawing.Color.White
        Me.tbS2y7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2y7.ForeColor = System.Drawing.Color.Black
        Me.tbS2y7.Location = New System.Drawing.Point(522, 88)
        Me.tbS2y7.MaxLength = 5
        Me.tbS2y7.Name = "tbS2y7"
        Me.tbS2y7.Size = New System.Drawing.Size(63, 21)
        Me.tbS2y7.TabIndex = 28
        Me.tbS2y7.Text = "0"
        Me.tbS2y7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2y6
        '
        Me.tbS2y6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2y6.BackColor = System.Drawing.Color.White
        Me.tbS2y6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2y6.ForeColor = System.Drawing.Color.Black
        Me.tbS2y6.Location = New System.Drawing.Point(451, 88)
        Me.tbS2y6.MaxLength = 5
        Me.tbS2y6.Name = "tbS2y6"
        Me.tbS2y6.Size = New System.Drawing.Size(63, 21)
        Me.tbS2y6.TabIndex = 27
        Me.tbS2y6.Text = "0"
        Me.tbS2y6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2y5
        '
        Me.tbS2y5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2y5.BackColor = System.Drawing.Color.White
        Me.tbS2y5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2y5.ForeColor = System.Drawing.Color.Black
        Me.tbS2y5.Location = New System.Drawing.Point(380, 88)
        Me.tbS2y5.MaxLength = 5
        Me.tbS2y5.Name = "tbS2y5"
        Me.tbS2y5.Size = New System.Drawing.Size(63, 21)
        Me.tbS2y5.TabIndex = 26
        Me.tbS2y5.Text = "0"
        Me.tbS2y5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2y4
        '
        Me.tbS2y4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2y4.BackColor = System.Drawing.Color.White
        Me.tbS2y4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2y4.ForeColor = System.Drawing.Color.Black
        Me.tbS2y4.Location = New System.Drawing.Point(309, 88)
        Me.tbS2y4.MaxLength = 5
        Me.tbS2y4.Name = "tbS2y4"
        Me.tbS2y4.Size = New System.Drawing.Size(63, 21)
        Me.tbS2y4.TabIndex = 25
        Me.tbS2y4.Text = "0"
        Me.tbS2y4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2y3
        '
        Me.tbS2y3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2y3.BackColor = System.Drawing.Color.White
        Me.tbS2y3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2y3.ForeColor = System.Drawing.Color.Black
        Me.tbS2y3.Location = New System.Drawing.Point(238, 88)
        Me.tbS2y3.MaxLength = 5
        Me.tbS2y3.Name = "tbS2y3"
        Me.tbS2y3.Size = New System.Drawing.Size(63, 21)
        Me.tbS2y3.TabIndex = 24
        Me.tbS2y3.Text = "0"
        Me.tbS2y3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2y2
        '
        Me.tbS2y2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2y2.BackColor = System.Drawing.Color.White
        Me.tbS2y2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2y2.ForeColor = System.Drawing.Color.Black
        Me.tbS2y2.Location = New System.Drawing.Point(167, 88)
        Me.tbS2y2.MaxLength = 5
        Me.tbS2y2.Name = "tbS2y2"
        Me.tbS2y2.Size = New System.Drawing.Size(63, 21)
        Me.tbS2y2.TabIndex = 23
        Me.tbS2y2.Text = "0"
        Me.tbS2y2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2y1
        '
        Me.tbS2y1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2y1.BackColor = System.Drawing.Color.White
        Me.tbS2y1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2y1.ForeColor = System.Drawing.Color.Black
        Me.tbS2y1.Location = New System.Drawing.Point(94, 88)
        Me.tbS2y1.MaxLength = 5
        Me.tbS2y1.Name = "tbS2y1"
        Me.tbS2y1.Size = New System.Drawing.Size(63, 21)
        Me.tbS2y1.TabIndex = 22
        Me.tbS2y1.Text = "0"
        Me.tbS2y1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2x10
        '
        Me.tbS2x10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2x10.BackColor = System.Drawing.Color.White
        Me.tbS2x10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2x10.ForeColor = System.Drawing.Color.Black
        Me.tbS2x10.Location = New System.Drawing.Point(735, 49)
        Me.tbS2x10.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS2x10.MaxLength = 4
        Me.tbS2x10.Name = "tbS2x10"
        Me.tbS2x10.Size = New System.Drawing.Size(64, 21)
        Me.tbS2x10.TabIndex = 21
        Me.tbS2x10.Text = "0"
        Me.tbS2x10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2x9
        '
        Me.tbS2x9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2x9.BackColor = System.Drawing.Color.White
        Me.tbS2x9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2x9.ForeColor = System.Drawing.Color.Black
        Me.tbS2x9.Location = New System.Drawing.Point(663, 49)
        Me.tbS2x9.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS2x9.MaxLength = 4
        Me.tbS2x9.Name = "tbS2x9"
        Me.tbS2x9.Size = New System.Drawing.Size(64, 21)
        Me.tbS2x9.TabIndex = 20
        Me.tbS2x9.Text = "0"
        Me.tbS2x9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2x8
        '
        Me.tbS2x8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2x8.BackColor = System.Drawing.Color.White
        Me.tbS2x8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2x8.ForeColor = System.Drawing.Color.Black
        Me.tbS2x8.Location = New System.Drawing.Point(592, 49)
        Me.tbS2x8.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS2x8.MaxLength = 4
        Me.tbS2x8.Name = "tbS2x8"
        Me.tbS2x8.Size = New System.Drawing.Size(64, 21)
        Me.tbS2x8.TabIndex = 19
        Me.tbS2x8.Text = "0"
        Me.tbS2x8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbS2x7
        '
        Me.tbS2x7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbS2x7.BackColor = System.Drawing.Color.White
        Me.tbS2x7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbS2x7.ForeColor = System.Drawing.Color.Black
        Me.tbS2x7.Location = New System.Drawing.Point(521, 49)
        Me.tbS2x7.Margin = New System.Windows.Forms.Padding(0)
        Me.tbS2x7.MaxLength = 4
        Me.tbS2x7.Name = "tbS2x7"
    End Sub
End Class
