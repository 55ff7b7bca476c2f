Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(444, 2)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(61, 36)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Point 6"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(513, 2)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(61, 36)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Point 7"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(582, 2)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(61, 36)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "Point 8"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(651, 2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 36)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "Point 9"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(720, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(71, 36)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "Point 10"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFLSTablexUnit
        '
        Me.lblFLSTablexUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFLSTablexUnit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFLSTablexUnit.Location = New System.Drawing.Point(5, 40)
        Me.lblFLSTablexUnit.Name = "lblFLSTablexUnit"
        Me.lblFLSTablexUnit.Size = New System.Drawing.Size(86, 35)
        Me.lblFLSTablexUnit.TabIndex = 10
        Me.lblFLSTablexUnit.Text = "Resistance (Ω)"
        Me.lblFLSTablexUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(5, 77)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(86, 37)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "Fuel Level (%)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbFLSx2
        '
        Me.tbFLSx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx2.BackColor = System.Drawing.Color.White
        Me.tbFLSx2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSx2.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx2.Location = New System.Drawing.Point(169, 47)
        Me.tbFLSx2.MaxLength = 4
        Me.tbFLSx2.Name = "tbFLSx2"
        Me.tbFLSx2.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSx2.TabIndex = 25
        Me.tbFLSx2.Text = "22"
        Me.tbFLSx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx3
        '
        Me.tbFLSx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx3.BackColor = System.Drawing.Color.White
        Me.tbFLSx3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSx3.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx3.Location = New System.Drawing.Point(238, 47)
        Me.tbFLSx3.MaxLength = 4
        Me.tbFLSx3.Name = "tbFLSx3"
        Me.tbFLSx3.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSx3.TabIndex = 26
        Me.tbFLSx3.Text = "37"
        Me.tbFLSx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx4
        '
        Me.tbFLSx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx4.BackColor = System.Drawing.Color.White
        Me.tbFLSx4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSx4.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx4.Location = New System.Drawing.Point(307, 47)
        Me.tbFLSx4.MaxLength = 4
        Me.tbFLSx4.Name = "tbFLSx4"
        Me.tbFLSx4.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSx4.TabIndex = 27
        Me.tbFLSx4.Text = "74"
        Me.tbFLSx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx5
        '
        Me.tbFLSx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx5.BackColor = System.Drawing.Color.White
        Me.tbFLSx5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSx5.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx5.Location = New System.Drawing.Point(376, 47)
        Me.tbFLSx5.MaxLength = 4
        Me.tbFLSx5.Name = "tbFLSx5"
        Me.tbFLSx5.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSx5.TabIndex = 28
        Me.tbFLSx5.Text = "110"
        Me.tbFLSx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx6
        '
        Me.tbFLSx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx6.BackColor = System.Drawing.Color.White
        Me.tbFLSx6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSx6.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx6.Location = New System.Drawing.Point(445, 47)
        Me.tbFLSx6.MaxLength = 4
        Me.tbFLSx6.Name = "tbFLSx6"
        Me.tbFLSx6.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSx6.TabIndex = 29
        Me.tbFLSx6.Text = "139"
        Me.tbFLSx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx7
        '
        Me.tbFLSx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx7.BackColor = System.Drawing.Color.White
        Me.tbFLSx7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSx7.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx7.Location = New System.Drawing.Point(514, 47)
        Me.tbFLSx7.MaxLength = 4
        Me.tbFLSx7.Name = "tbFLSx7"
        Me.tbFLSx7.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSx7.TabIndex = 30
        Me.tbFLSx7.Text = "159"
        Me.tbFLSx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx8
        '
        Me.tbFLSx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx8.BackColor = System.Drawing.Color.White
        Me.tbFLSx8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSx8.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx8.Location = New System.Drawing.Point(583, 47)
        Me.tbFLSx8.MaxLength = 4
        Me.tbFLSx8.Name = "tbFLSx8"
        Me.tbFLSx8.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSx8.TabIndex = 31
        Me.tbFLSx8.Text = "171"
        Me.tbFLSx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx9
        '
        Me.tbFLSx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx9.BackColor = System.Drawing.Color.White
        Me.tbFLSx9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSx9.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx9.Location = New System.Drawing.Point(652, 47)
        Me.tbFLSx9.MaxLength = 4
        Me.tbFLSx9.Name = "tbFLSx9"
        Me.tbFLSx9.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSx9.TabIndex = 32
        Me.tbFLSx9.Text = "174"
        Me.tbFLSx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx10
        '
        Me.tbFLSx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx10.BackColor = System.Drawing.Color.White
        Me.tbFLSx10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSx10.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx10.Location = New System.Drawing.Point(724, 47)
        Me.tbFLSx10.MaxLength = 4
        Me.tbFLSx10.Name = "tbFLSx10"
        Me.tbFLSx10.Size = New System.Drawing.Size(62, 21)
        Me.tbFLSx10.TabIndex = 33
        Me.tbFLSx10.Text = "184"
        Me.tbFLSx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy1
        '
        Me.tbFLSy1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy1.BackColor = System.Drawing.Color.White
        Me.tbFLSy1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSy1.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy1.Location = New System.Drawing.Point(100, 85)
        Me.tbFLSy1.MaxLength = 4
        Me.tbFLSy1.Name = "tbFLSy1"
        Me.tbFLSy1.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSy1.TabIndex = 34
        Me.tbFLSy1.Text = "0"
        Me.tbFLSy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy2
        '
        Me.tbFLSy2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy2.BackColor = System.Drawing.Color.White
        Me.tbFLSy2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSy2.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy2.Location = New System.Drawing.Point(169, 85)
        Me.tbFLSy2.MaxLength = 4
        Me.tbFLSy2.Name = "tbFLSy2"
        Me.tbFLSy2.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSy2.TabIndex = 35
        Me.tbFLSy2.Text = "10"
        Me.tbFLSy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy3
        '
        Me.tbFLSy3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy3.BackColor = System.Drawing.Color.White
        Me.tbFLSy3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSy3.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy3.Location = New System.Drawing.Point(238, 85)
        Me.tbFLSy3.MaxLength = 4
        Me.tbFLSy3.Name = "tbFLSy3"
        Me.tbFLSy3.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSy3.TabIndex = 36
        Me.tbFLSy3.Text = "20"
        Me.tbFLSy3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy4
        '
        Me.tbFLSy4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy4.BackColor = System.Drawing.Color.White
        Me.tbFLSy4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSy4.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy4.Location = New System.Drawing.Point(307, 85)
        Me.tbFLSy4.MaxLength = 4
        Me.tbFLSy4.Name = "tbFLSy4"
        Me.tbFLSy4.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSy4.TabIndex = 37
        Me.tbFLSy4.Text = "30"
        Me.tbFLSy4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy5
        '
        Me.tbFLSy5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy5.BackColor = System.Drawing.Color.White
        Me.tbFLSy5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSy5.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy5.Location = New System.Drawing.Point(376, 85)
        Me.tbFLSy5.MaxLength = 4
        Me.tbFLSy5.Name = "tbFLSy5"
        Me.tbFLSy5.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSy5.TabIndex = 38
        Me.tbFLSy5.Text = "40"
        Me.tbFLSy5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy6
        '
        Me.tbFLSy6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy6.BackColor = System.Drawing.Color.White
        Me.tbFLSy6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSy6.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy6.Location = New System.Drawing.Point(445, 85)
        Me.tbFLSy6.MaxLength = 4
        Me.tbFLSy6.Name = "tbFLSy6"
        Me.tbFLSy6.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSy6.TabIndex = 39
        Me.tbFLSy6.Text = "50"
        Me.tbFLSy6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy7
        '
        Me.tbFLSy7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy7.BackColor = System.Drawing.Color.White
        Me.tbFLSy7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSy7.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy7.Location = New System.Drawing.Point(514, 85)
        Me.tbFLSy7.MaxLength = 4
        Me.tbFLSy7.Name = "tbFLSy7"
        Me.tbFLSy7.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSy7.TabIndex = 40
        Me.tbFLSy7.Text = "60"
        Me.tbFLSy7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy8
        '
        Me.tbFLSy8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy8.BackColor = System.Drawing.Color.White
        Me.tbFLSy8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSy8.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy8.Location = New System.Drawing.Point(583, 85)
        Me.tbFLSy8.MaxLength = 4
        Me.tbFLSy8.Name = "tbFLSy8"
        Me.tbFLSy8.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSy8.TabIndex = 41
        Me.tbFLSy8.Text = "70"
        Me.tbFLSy8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy9
        '
        Me.tbFLSy9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy9.BackColor = System.Drawing.Color.White
        Me.tbFLSy9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSy9.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy9.Location = New System.Drawing.Point(652, 85)
        Me.tbFLSy9.MaxLength = 4
        Me.tbFLSy9.Name = "tbFLSy9"
        Me.tbFLSy9.Size = New System.Drawing.Size(58, 21)
        Me.tbFLSy9.TabIndex = 42
        Me.tbFLSy9.Text = "80"
        Me.tbFLSy9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy10
        '
        Me.tbFLSy10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy10.BackColor = System.Drawing.Color.White
        Me.tbFLSy10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFLSy10.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy10.Location = New System.Drawing.Point(724, 85)
        Me.tbFLSy10.MaxLength = 4
        Me.tbFLSy10.Name = "tbFLSy10"
        Me.tbFLSy10.Size = New System.Drawing.Size(62, 21)
        Me.tbFLSy10.TabIndex = 43
        Me.tbFLSy10.Text = "100"
        Me.tbFLSy10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbFSSensors
        '
        Me.lbFSSensors.BackColor = System.Drawing.Color.Transparent
        Me.lbFSSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFSSensors.ForeColor = System.Drawing.Color.Black
        Me.lbFSSensors.Location = New System.Drawing.Point(20, 150)
        Me.lbFSSensors.Name = "lbFSSensors"
        Me.lbFSSensors.Size = New System.Drawing.Size(188, 25)
        Me.lbFSSensors.TabIndex = 31
        Me.lbFSSensors.Text = "Calibration File Name"
        Me.lbFSSensors.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbFSSensors.Visible = False
        '
        'cbFSSensors
        '
        Me.cbFSSensors.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbFSSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFSSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbFSSensors.ForeColor = System.Drawing.Color.Black
        Me.cbFSSensors.FormattingEnabled = True
        Me.cbFSSensors.Location = New System.Drawing.Point(227, 150)
        Me.cbFSSensors.Name = "cbFSSensors"
        Me.cbFSSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbFSSensors.TabIndex = 23
        Me.cbFSSensors.Visible = False
        '
        'lblFuelCktOpenAlarm
        '
        Me.lblFuelCktOpenAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFuelCktOpenAlarm.Location = New System.Drawing.Point(383, 62)
        Me.lblFuelCktOpenAlarm.Name = "lblFuelCktOpenAlarm"
        Me.lblFuelCktOpenAlarm.Size = New System.Drawing.Size(211, 23)
        Me.lblFuelCktOpenAlarm.TabIndex = 53
        Me.lblFuelCktOpenAlarm.Text = "Circuit Open Shutdown"
        Me.ttIpSenseCalib.SetToolTip(Me.lblFuelCktOpenAlarm, "If enabled, the controller raises an alarm if an open circuit is detected")
        '
        'pFuelInLtrs
        '
        Me.pFuelInLtrs.Controls.Add(Me.lblDispInLitre)
        Me.pFuelInLtrs.Controls.Add(Me.chDispInLitre)
        Me.pFuelInLtrs.Location = New System.Drawing.Point(384, 127)
        Me.pFuelInLtrs.Name = "pFuelInLtrs"
        Me.pFuelInLtrs.Size = New System.Drawing.Size(364, 30)
        Me.pFuelInLtrs.TabIndex = 68
        Me.pFuelInLtrs.Visible = False
        '
        'lblDispInLitre
        '
        Me.lblDispInLitre.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDispInLitre.ForeColor = System.Drawing.Color.Black
        Me.lblDispInLitre.Location = New System.Drawing.Point(0, 2)
        Me.lblDispInLitre.Name = "lblDispInLitre"
        Me.lblDispInLitre.Size = New System.Drawing.Size(211, 25)
        Me.lblDispInLitre.TabIndex = 64
        Me.lblDispInLitre.Text = "Display Fuel In Liters"
        Me.lblDispInLitre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblDispInLitre, "If enabled, the controller will display the remaining fuel quantity in liters")
        '
        'chDispInLitre
        '
        Me.chDispInLitre.AutoSize = True
        Me.chDispInLitre.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chDispInLitre.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chDispInLitre.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chDispInLitre.ForeColor = System.Drawing.Color.Black
        Me.chDispInLitre.Location = New System.Drawing.Point(215, 9)
        Me.chDispInLitre.Margin = New System.Windows.Forms.Padding(0)
        Me.chDispInLitre.Name = "chDispInLitre"
        Me.chDispInLitre.Size = New System.Drawing.Size(15, 14)
        Me.chDispInLitre.TabIndex = 61
        Me.chDispInLitre.UseVisualStyleBackColor = False
        '
        'subpFuelTankCap
        '
        Me.subpFuelTankCap.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.subpFuelTankCap.Controls.Add(Me.udFuelCap)
        Me.subpFuelTankCap.Controls.Add(Me.lbFuelCap)
        Me.subpFuelTankCap.Controls.Add(Me.lbFuelCapUnit)
        Me.subpFuelTankCap.Location = New System.Drawing.Point(8, 117)
        Me.subpFuelTankCap.Name = "subpFuelTankCap"
        Me.subpFuelTankCap.Size = New System.Drawing.Size(339, 34)
        Me.subpFuelTankCap.TabIndex = 68
        Me.subpFuelTankCap.TabStop = True
        '
        'udFuelCap
        '
        Me.udFuelCap.BackColor = System.Drawing.Color.White
        Me.udFuelCap.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFuelCap.ForeColor = System.Drawing.Color.Black
        Me.udFuelCap.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udFuelCap.Location = New System.Drawing.Point(222, 3)
        Me.udFuelCap.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udFuelCap.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udFuelCap.Name = "udFuelCap"
        Me.udFuelCap.Size = New System.Drawing.Size(64, 26)
        Me.udFuelCap.TabIndex = 38
        Me.udFuelCap.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lbFuelCap
        '
        Me.lbFuelCap.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelCap.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelCap.ForeColor = System.Drawing.Color.Black
        Me.lbFuelCap.Location = New System.Drawing.Point(6, 4)
        Me.lbFuelCap.Name = "lbFuelCap"
        Me.lbFuelCap.Size = New System.Drawing.Size(182, 25)
        Me.lbFuelCap.TabIndex = 37
        Me.lbFuelCap.Text = "Fuel Tank Capacity"
        Me.lbFuelCap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbFuelCap, "Capacity of the fuel tank in liters")
        '
        'lbFuelCapUnit
        '
        Me.lbFuelCapUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelCapUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelCapUnit.ForeColor = System.Drawing.Color.Black
        Me.lbFuelCapUnit.Location = New System.Drawing.Point(294, 6)
        Me.lbFuelCapUnit.Name = "lbFuelCapUnit"
        Me.lbFuelCapUnit.Size = New System.Drawing.Size(42, 21)
        Me.lbFuelCapUnit.TabIndex = 40
        Me.lbFuelCapUnit.Text = "litre"
        Me.lbFuelCapUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbFuelShutdown
        '
        Me.lbFuelShutdown.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelShutdown.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelShutdown.ForeColor = System.Drawing.Color.Black
        Me.lbFuelShutdown.Location = New System.Drawing.Point(13, 8)
        Me.lbFuelShutdown.Name = "lbFuelShutdown"
        Me.lbFuelShutdown.Size = New System.Drawing.Size(200, 25)
        Me.lbFuelShutdown.TabIndex = 32
        Me.lbFuelShutdown.Text = "Low Fuel Level Shutdown"
        Me.lbFuelShutdown.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbFuelShutdown, "If enabled, the controller shuts down the genset if the fuel (%) is detected bel" & _
        "ow the set threshold and raises an alarm")
        '
        'pFuelSenRef
        '
        Me.pFuelSenRef.Controls.Add(Me.cbFlsReference)
        Me.pFuelSenRef.Controls.Add(Me.lblFuelSenRef)
        Me.pFuelSenRef.Location = New System.Drawing.Point(381, 91)
        Me.pFuelSenRef.Name = "pFuelSenRef"
        Me.pFuelSenRef.Size = New System.Drawing.Size(380, 34)
        Me.pFuelSenRef.TabIndex = 69
        Me.pFuelSenRef.Visible = False
        '
        'cbFlsReference
        '
        Me.cbFlsReference.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbFlsReference.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFlsReference.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbFlsReference.ForeColor = System.Drawing.Color.Black
        Me.cbFlsReference.FormattingEnabled = True
        Me.cbFlsReference.Items.AddRange(New Object() {"Engine Body", "Battery Negative"})
        Me.cbFlsReference.Location = New System.Drawing.Point(218, 2)
        Me.cbFlsReference.Name = "cbFlsReference"
        Me.cbFlsReference.Size = New System.Drawing.Size(149, 30)
        Me.cbFlsReference.TabIndex = 51
        '
        'lblFuelSenRef
        '
        Me.lblFuelSenRef.BackColor = System.Drawing.Color.Transparent
        Me.lblFuelSenRef.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFuelSenRef.ForeColor = System.Drawing.Color.Black
        Me.lblFuelSenRef.Location = New System.Drawing.Point(2, 3)
        Me.lblFuelSenRef.Name = "lblFuelSenRef"
        Me.lblFuelSenRef.Size = New System.Drawing.Size(211, 25)
        Me.lblFuelSenRef.TabIndex = 37
        Me.lblFuelSenRef.Text = "Fuel Sensor Reference"
        Me.lblFuelSenRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblFuelSenRef, "Option to select sensor common reference for fuel sensor")
        '
        'lbFuelThres
        '
        Me.lbFuelThres.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelThres.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelThres.ForeColor = System.Drawing.Color.Black
        Me.lbFuelThres.Location = New System.Drawing.Point(13, 35)
        Me.lbFuelThres.Name = "lbFuelThres"
        Me.lbFuelThres.Size = New System.Drawing.Size(155, 25)
        Me.lbFuelThres.TabIndex = 33
        Me.lbFuelThres.Text = "Shutdown Threshold"
        Me.lbFuelThres.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbFuelThres, "The threshold level below which the controller raises an alarm and shutdown the g" & _
        "enset")
        '
        'udFuelShutThresh
        '
        Me.udFuelShutThresh.BackColor = System.Drawing.Color.White
        Me.udFuelShutThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFuelShutThresh.ForeColor = System.Drawing.Color.Black
        Me.udFuelShutThresh.Location = New System.Drawing.Point(230, 32)
        Me.udFuelShutThresh.Maximum = New Decimal(New Integer() {78, 0, 0, 0})
        Me.udFuelShutThresh.Name = "udFuelShutThresh"
        Me.udFuelShutThresh.Size = New System.Drawing.Size(64, 26)
        Me.udFuelShutThresh.TabIndex = 35
        Me.udFuelShutThresh.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lbFuelWarThreshUnit
        '
        Me.lbFuelWarThreshUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelWarThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelWarThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lbFuelWarThreshUnit.Location = New System.Drawing.Point(302, 90)
        Me.lbFuelWarThreshUnit.Name = "lbFuelWarThreshUnit"
        Me.lbFuelWarThreshUnit.Size = New System.Drawing.Size(25, 21)
        Me.lbFuelWarThreshUnit.TabIndex = 48
        Me.lbFuelWarThreshUnit.Text = "%"
        Me.lbFuelWarThreshUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbFuelThreshUnit
        '
        Me.lbFuelThreshUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lbFuelThreshUnit.Location = New System.Drawing.Point(302, 35)
        Me.lbFuelThreshUnit.Name = "lbFuelThreshUnit"
        Me.lbFuelThreshUnit.Size = New System.Drawing.Size(45, 21)
        Me.lbFuelThreshUnit.TabIndex = 39
        Me.lbFuelThreshUnit.Text = "%"
        Me.lbFuelThreshUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbFuelWarThresh
        '
        Me.lbFuelWarThresh.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelWarThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelWarThresh.ForeColor = System.Drawing.Color.Black
        Me.lbFuelWarThresh.Location = New System.Drawing.Point(14, 89)
        Me.lbFuelWarThresh.Name = "lbFuelWarThresh"
        Me.lbFuelWarThresh.Size = New System.Drawing.Size(182, 25)
        Me.lbFuelWarThresh.TabIndex = 46
        Me.lbFuelWarThresh.Text = "Notification Threshold"
        Me.lbFuelWarThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbFuelWarThresh, "The threshold level below which the controller raises an alarm")
        '
        'chFlsShutdownEnable
        '
        Me.chFlsShutdownEnable.AutoSize = True
        Me.chFlsShutdownEnable.BackColor = System.Drawing.Color.White
        Me.chFlsShutdownEnable.Checked = True
        Me.chFlsShutdownEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chFlsShutdownEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chFlsShutdownEnable.ForeColor = System.Drawing.Color.Black
        Me.chFlsShutdownEnable.Location = New System.Drawing.Point(230, 12)
        Me.chFlsShutdownEnable.Name = "chFlsShutdownEnable"
        Me.chFlsShutdownEnable.Size = New System.Drawing.Size(15, 14)
        Me.chFlsShutdownEnable.TabIndex = 44
        Me.chFlsShutdownEnable.UseVisualStyleBackColor = False
        '
        'lbFuelWarning
        '
        Me.lbFuelWarning.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelWarning.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelWarning.ForeColor = System.Drawing.Color.Black
        Me.lbFuelWarning.Location = New System.Drawing.Point(14, 61)
        Me.lbFuelWarning.Name = "lbFuelWarning"
        Me.lbFuelWarning.Size = New System.Drawing.Size(212, 25)
        Me.lbFuelWarning.TabIndex = 45
        Me.lbFuelWarning.Text = "Low Fuel Level Notification"
        Me.lbFuelWarning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbFuelWarning, "If enabled, the controller raises an alarm if the fuel (%) is detected below the " & _
        "set threshold")
        '
        'udFuelNotThresh
        '
        Me.udFuelNotThresh.BackColor = System.Drawing.Color.White
        Me.udFuelNotThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFuelNotThresh.ForeColor = System.Drawing.Color.Black
        Me.udFuelNotThresh.Location = New System.Drawing.Point(230, 88)
        Me.udFuelNotThresh.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.udFuelNotThresh.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udFuelNotThresh.Name = "udFuelNotThresh"
        Me.udFuelNotThresh.Size = New System.Drawing.Size(64, 26)
        Me.udFuelNotThresh.TabIndex = 47
        Me.udFuelNotThresh.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'chFlsWarningEnable
        '
        Me.chFlsWarningEnable.AutoSize = True
        Me.chFlsWarningEnable.BackColor = System.Drawing.Color.White
        Me.chFlsWarningEnable.Checked = True
        Me.chFlsWarningEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chFlsWarningEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chFlsWarningEnable.ForeColor = System.Drawing.Color.Black
        Me.chFlsWarningEnable.Location = New System.Drawing.Point(230, 67)
        Me.chFlsWarningEnable.Name = "chFlsWarningEnable"
        Me.chFlsWarningEnable.Size = New System.Drawing.Size(15, 14)
        Me.chFlsWarningEnable.TabIndex = 49
        Me.chFlsWarningEnable.UseVisualStyleBackColor = False
        '
        'lbFuelTheftThUnit
        '
        Me.lbFuelTheftThUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelTheftThUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelTheftThUnit.ForeColor = System.Drawing.Color.Black
        Me.lbFuelTheftThUnit.Location = New System.Drawing.Point(673, 32)
        Me.lbFuelTheftThUnit.Name = "lbFuelTheftThUnit"
        Me.lbFuelTheftThUnit.Size = New System.Drawing.Size(72, 21)
        Me.lbFuelTheftThUnit.TabIndex = 43
        Me.lbFuelTheftThUnit.Text = "% / hour"
        '
        'lbFuelTheftTh
        '
        Me.lbFuelTheftTh.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelTheftTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelTheftTh.ForeColor = System.Drawing.Color.Black
        Me.lbFuelTheftTh.Location = New System.Drawing.Point(383, 32)
        Me.lbFuelTheftTh.Name = "lbFuelTheftTh"
        Me.lbFuelTheftTh.Size = New System.Drawing.Size(211, 25)
        Me.lbFuelTheftTh.TabIndex = 41
        Me.lbFuelTheftTh.Text = "Warning Threshold"
        Me.lbFuelTheftTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbFuelTheftTh, "If percentage fuel consumption per hour is greater than the set threshold, the fu" & _
        "el theft alarm is raised in engine off condition")
        '
        'udFuelTheftTh
        '
        Me.udFuelTheftTh.BackColor = System.Drawing.Color.White
        Me.udFuelTheftTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFuelTheftTh.ForeColor = System.Drawing.Color.Black
        Me.udFuelTheftTh.Location = New System.Drawing.Point(600, 30)
        Me.udFuelTheftTh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udFuelTheftTh.Name = "udFuelTheftTh"
        Me.udFuelTheftTh.Size = New System.Drawing.Size(64, 26)
        Me.udFuelTheftTh.TabIndex = 42
        Me.udFuelTheftTh.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblFuelTheftAlarm
        '
        Me.lblFuelTheftAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lblFuelTheftAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFuelTheftAlarm.ForeColor = System.Drawing.Color.Black
        Me.lblFuelTheftAlarm.Location = New System.Drawing.Point(383, 6)
        Me.lblFuelTheftAlarm.Name = "lblFuelTheftAlarm"
        Me.lblFuelTheftAlarm.Size = New System.Drawing.Size(211, 25)
        Me.lblFuelTheftAlarm.TabIndex = 34
        Me.lblFuelTheftAlarm.Text = "Fuel Theft Warning"
        Me.lblFuelTheftAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblFuelTheftAlarm, "If enabled, the controller raises an alarm for fuel theft" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chFuelTheftAlarm
        '
        Me.chFuelTheftAlarm.AutoSize = True
        Me.chFuelTheftAlarm.BackColor = System.Drawing.Color.White
        Me.chFuelTheftAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chFuelTheftAlarm.Checked = True
        Me.chFuelTheftAlarm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chFuelTheftAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chFuelTheftAlarm.ForeColor = System.Drawing.Color.Black
        Me.chFuelTheftAlarm.Location = New System.Drawing.Point(600, 12)
        Me.chFuelTheftAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.chFuelTheftAlarm.Name = "chFuelTheftAlarm"
        Me.chFuelTheftAlarm.Size = New System.Drawing.Size(15, 14)
        Me.chFuelTheftAlarm.TabIndex = 36
        Me.chFuelTheftAlarm.UseVisualStyleBackColor = False
        '
        'lbFuelAction
        '
        Me.lbFuelAction.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelAction.ForeColor = System.Drawing.Color.Black
        Me.lbFuelAction.Location = New System.Drawing.Point(384, 62)
        Me.lbFuelAction.Name = "lbFuelAction"
        Me.lbFuelAction.Size = New System.Drawing.Size(211, 25)
        Me.lbFuelAction.TabIndex = 51
        Me.lbFuelAction.Text = "Low Fuel Level Action"
        Me.lbFuelAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbFuelAction.Visible = False
        '
        'chFuelCktOpenAlarm
        '
        Me.chFuelCktOpenAlarm.AutoSize = True
        Me.chFuelCktOpenAlarm.BackColor = System.Drawing.Color.White
        Me.chFuelCktOpenAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chFuelCktOpenAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chFuelCktOpenAlarm.ForeColor = System.Drawing.Color.Black
        Me.chFuelCktOpenAlarm.Location = New System.Drawing.Point(600, 67)
        Me.chFuelCktOpenAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.chFuelCktOpenAlarm.Name = "chFuelCktOpenAlarm"
        Me.chFuelCktOpenAlarm.Size = New System.Drawing.Size(15, 14)
        Me.chFuelCktOpenAlarm.TabIndex = 36
        Me.chFuelCktOpenAlarm.UseVisualStyleBackColor = False
        '
        'cbFuelAction
        '
        Me.cbFuelAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbFuelAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFuelAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbFuelAction.ForeColor = System.Drawing.Color.Black
        Me.cbFuelAction.FormattingEnabled = True
        Me.cbFuelAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbFuelAction.Location = New System.Drawing.Point(600, 58)
        Me.cbFuelAction.Name = "cbFuelAction"
        Me.cbFuelAction.Size = New System.Drawing.Size(149, 30)
        Me.cbFuelAction.TabIndex = 50
        Me.cbFuelAction.Visible = False
        '
        'subpFuelConsumption
        '
        Me.subpFuelConsumption.Controls.Add(Me.lbFuelConsumptn)
        Me.subpFuelConsumption.Controls.Add(Me.Label80)
        Me.subpFuelConsumption.Controls.Add(Me.udFuelConsumptn)
        Me.subpFuelConsumption.Location = New System.Drawing.Point(384, 92)
        Me.subpFuelConsumption.Name = "subpFuelConsumption"
        Me.subpFuelConsumption.Size = New System.Drawing.Size(392, 34)
        Me.subpFuelConsumption.TabIndex = 67
        Me.subpFuelConsumption.Visible = False
        '
        'lbFuelConsumptn
        '
        Me.lbFuelConsumptn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelConsumptn.ForeColor = System.Drawing.Color.Black
        Me.lbFuelConsumptn.Location = New System.Drawing.Point(0, 4)
        Me.lbFuelConsumptn.Name = "lbFuelConsumptn"
        Me.lbFuelConsumptn.Size = New System.Drawing.Size(211, 25)
        Me.lbFuelConsumptn.TabIndex = 62
        Me.lbFuelConsumptn.Text = "Fuel Consumption"
        Me.lbFuelConsumptn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbFuelConsumptn, "Fuel liters per hour threshold is used for calcualtion of the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "re" & _
        "maining engine run hours against the current fuel value.")
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(287, 7)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(103, 21)
        Me.Label80.TabIndex = 63
        Me.Label80.Text = "litre / hour"
        '
        'udFuelConsumptn
        '
        Me.udFuelConsumptn.BackColor = System.Drawing.Color.White
        Me.udFuelConsumptn.DecimalPlaces = 1
        Me.udFuelConsumptn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFuelConsumptn.ForeColor = System.Drawing.Color.Black
        Me.udFuelConsumptn.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udFuelConsumptn.Location = New System.Drawing.Point(216, 3)
        Me.udFuelConsumptn.Name = "udFuelConsumptn"
        Me.udFuelConsumptn.Size = New System.Drawing.Size(64, 26)
        Me.udFuelConsumptn.TabIndex = 60
        Me.udFuelConsumptn.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'pFLSDigIn
        '
        Me.pFLSDigIn.Controls.Add(Me.Label77)
        Me.pFLSDigIn.Controls.Add(Me.udDIHDelay)
        Me.pFLSDigIn.Controls.Add(Me.cbDIHPolarity)
        Me.pFLSDigIn.Controls.Add(Me.cbDIHAction)
        Me.pFLSDigIn.Controls.Add(Me.cbDIHActiv)
        Me.pFLSDigIn.Controls.Add(Me.lbDIHPol)
        Me.pFLSDigIn.Controls.Add(Me.lbDIHName)
        Me.pFLSDigIn.Controls.Add(Me.tbDIHName)
        Me.pFLSDigIn.Controls.Add(Me.lbDIHAction)
        Me.pFLSDigIn.Controls.Add(Me.lbDIHDelay)
        Me.pFLSDigIn.Controls.Add(Me.lbDIHActiv)
        Me.pFLSDigIn.Controls.Add(Me.cbDIHSource)
        Me.pFLSDigIn.Controls.Add(Me.lbDIHSource)
        Me.pFLSDigIn.Location = New System.Drawing.Point(9, 91)
        Me.pFLSDigIn.Name = "pFLSDigIn"
        Me.pFLSDigIn.Size = New System.Drawing.Size(453, 276)
        Me.pFLSDigIn.TabIndex = 54
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(233, 204)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(29, 18)
        Me.Label77.TabIndex = 31
        Me.Label77.Text = "sec"
        '
        'udDIHDelay
        '
        Me.udDIHDelay.BackColor = System.Drawing.Color.White
        Me.udDIHDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udDIHDelay.Enabled = False
        Me.udDIHDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDIHDelay.ForeColor = System.Drawing.Color.Black
        Me.udDIHDelay.Location = New System.Drawing.Point(167, 202)
        Me.udDIHDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIHDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDIHDelay.Name = "udDIHDelay"
        Me.udDIHDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIHDelay.TabIndex = 21
        Me.udDIHDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbDIHPolarity
        '
        Me.cbDIHPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIHPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIHPolarity.Enabled = False
        Me.cbDIHPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIHPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIHPolarity.FormattingEnabled = True
        Me.cbDIHPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIHPolarity.Location = New System.Drawing.Point(167, 86)
        Me.cbDIHPolarity.Name = "cbDIHPolarity"
        Me.cbDIHPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDIHPolarity.TabIndex = 18
        '
        'cbDIHAction
        '
        Me.cbDIHAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIHAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIHAction.Enabled = False
        Me.cbDIHAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIHAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIHAction.FormattingEnabled = True
        Me.cbDIHAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIHAction.Location = New System.Drawing.Point(167, 124)
        Me.cbDIHAction.Name = "cbDIHAction"
        Me.cbDIHAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDIHAction.TabIndex = 19
        '
        'cbDIHActiv
        '
        Me.cbDIHActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIHActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIHActiv.Enabled = False
        Me.cbDIHActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIHActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIHActiv.FormattingEnabled = True
        Me.cbDIHActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDIHActiv.Location = New System.Drawing.Point(167, 163)
        Me.cbDIHActiv.Name = "cbDIHActiv"
        Me.cbDIHActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDIHActiv.TabIndex = 20
        '
        'lbDIHPol
        '
        Me.lbDIHPol.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHPol.ForeColor = System.Drawing.Color.Black
        Me.lbDIHPol.Location = New System.Drawing.Point(9, 86)
        Me.lbDIHPol.Name = "lbDIHPol"
        Me.lbDIHPol.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHPol.TabIndex = 13
        Me.lbDIHPol.Text = "Polarity"
        Me.lbDIHPol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIHPol, "The input is detected as active depending upon the set configuration (Close/Open" & _
        ") with respect to ground")
        '
        'lbDIHName
        '
        Me.lbDIHName.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHName.ForeColor = System.Drawing.Color.Black
        Me.lbDIHName.Location = New System.Drawing.Point(9, 50)
        Me.lbDIHName.Name = "lbDIHName"
        Me.lbDIHName.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHName.TabIndex = 29
        Me.lbDIHName.Text = "Name"
        Me.lbDIHName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIHName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'tbDIHName
        '
        Me.tbDIHName.BackColor = System.Drawing.Color.White
        Me.tbDIHName.Enabled = False
        Me.tbDIHName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIHName.ForeColor = System.Drawing.Color.Black
        Me.tbDIHName.Location = New System.Drawing.Point(167, 54)
        Me.tbDIHName.MaxLength = 20
        Me.tbDIHName.Name = "tbDIHName"
        Me.tbDIHName.Size = New System.Drawing.Size(196, 26)
        Me.tbDIHName.TabIndex = 30
        Me.tbDIHName.Text = "Auxiliary Input H"
        '
        'lbDIHAction
        '
        Me.lbDIHAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHAction.ForeColor = System.Drawing.Color.Black
        Me.lbDIHAction.Location = New System.Drawing.Point(9, 124)
        Me.lbDIHAction.Name = "lbDIHAction"
        Me.lbDIHAction.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHAction.TabIndex = 14
        Me.lbDIHAction.Text = "Action"
        Me.lbDIHAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIHAction, "Action to be taken once input is detected as active")
        '
        'lbDIHDelay
        '
        Me.lbDIHDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDIHDelay.Location = New System.Drawing.Point(9, 201)
        Me.lbDIHDelay.Name = "lbDIHDelay"
        Me.lbDIHDelay.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHDelay.TabIndex = 16
        Me.lbDIHDelay.Text = "Activation Delay"
        Me.lbDIHDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIHDelay, "Time duration after which the controller takes the set action, when the input is" & _
        " sensed continously active")
        '
        'lbDIHActiv
        '
        Me.lbDIHActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDIHActiv.Location = New System.Drawing.Point(9, 163)
        Me.lbDIHActiv.Name = "lbDIHActiv"
        Me.lbDIHActiv.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHActiv.TabIndex = 15
        Me.lbDIHActiv.Text = "Activation"
        Me.lbDIHActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIHActiv, "Select instance to start monitoring the digital input ")
        '
        'cbDIHSource
        '
        Me.cbDIHSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIHSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIHSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIHSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIHSource.FormattingEnabled = True
        Me.cbDIHSource.IntegralHeight = False
        Me.cbDIHSource.ItemHeight = 22
        Me.cbDIHSource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbDIHSource.Location = New System.Drawing.Point(167, 12)
        Me.cbDIHSource.MaxDropDownItems = 10
        Me.cbDIHSource.Name = "cbDIHSource"
        Me.cbDIHSource.Size = New System.Drawing.Size(267, 30)
        Me.cbDIHSource.TabIndex = 17
        '
        'lbDIHSource
        '
        Me.lbDIHSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHSource.ForeColor = System.Drawing.Color.Black
        Me.lbDIHSource.Location = New System.Drawing.Point(9, 11)
        Me.lbDIHSource.Name = "lbDIHSource"
        Me.lbDIHSource.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHSource.TabIndex = 12
        Me.lbDIHSource.Text = "Source"
        Me.lbDIHSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbDIHSource, "Select an input source from the list")
        '
        'tpLOPInput
        '
        Me.tpLOPInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpLOPInput.Controls.Add(Me.pLOPResistive)
        Me.tpLOPInput.Location = New System.Drawing.Point(4, 27)
        Me.tpLOPInput.Name = "tpLOPInput"
        Me.tpLOPInput.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLOPInput.Size = New System.Drawing.Size(832, 514)
        Me.tpLOPInput.TabIndex = 0
        Me.tpLOPInput.Text = "Analog Input 3"
        Me.tpLOPInput.UseVisualStyleBackColor = True
        '
        'pLOPResistive
        '
        Me.pLOPResistive.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pLOPResistive.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pLOPResistive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pLOPResistive.Controls.Add(Me.pLOPAna)
        Me.pLOPResistive.Controls.Add(Me.PictureBox4)
        Me.pLOPResistive.Controls.Add(Me.cbAnalogLOPResSource)
        Me.pLOPResistive.Controls.Add(Me.lbAIASource)
        Me.pLOPResistive.Controls.Add(Me.lblLOPSensorPanelHeader)
        Me.pLOPResistive.Controls.Add(Me.pLOPDigInp)
        Me.pLOPResistive.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pLOPResistive.ForeColor = System.Drawing.Color.Black
        Me.pLOPResistive.Location = New System.Drawing.Point(9, 69)
        Me.pLOPResistive.Name = "pLOPResistive"
        Me.pLOPResistive.Size = New System.Drawing.Size(813, 371)
        Me.pLOPResistive.TabIndex = 2
        '
        'pLOPAna
        '
        Me.pLOPAna.Controls.Add(Me.pFuelPanel)
        Me.pLOPAna.Controls.Add(Me.pLOPShtWar)
        Me.pLOPAna.Controls.Add(Me.pLOPCktOpen)
        Me.pLOPAna.Controls.Add(Me.cbLowAction)
        Me.pLOPAna.Controls.Add(Me.lbLowAction)
        Me.pLOPAna.Controls.Add(Me.lbLowThres)
        Me.pLOPAna.Controls.Add(Me.udLowThres)
        Me.pLOPAna.Controls.Add(Me.lblLopThreshUnit)
        Me.pLOPAna.Controls.Add(Me.gbLop)
        Me.pLOPAna.Location = New System.Drawing.Point(3, 98)
        Me.pLOPAna.Name = "pLOPAna"
        Me.pLOPAna.Size = New System.Drawing.Size(807, 272)
        Me.pLOPAna.TabIndex = 36
        Me.pLOPAna.Visible = False
        '
        'pFuelPanel
        '
        Me.pFuelPanel.Controls.Add(Me.pLOPFUELpumpstart)
        Me.pFuelPanel.Controls.Add(Me.pLOPFUELpumpstop)
        Me.pFuelPanel.Controls.Add(Me.lblLFLAn3ShDnEn)
        Me.pFuelPanel.Controls.Add(Me.lblLFLAn3ShThresh)
        Me.pFuelPanel.Controls.Add(Me.udLFLAn3ShThresh)
        Me.pFuelPanel.Controls.Add(Me.Label103)
        Me.pFuelPanel.Controls.Add(Me.chLFLAn3ShDn)
        Me.pFuelPanel.Controls.Add(Me.lblAn3LoFlLvlNotEn)
        Me.pFuelPanel.Controls.Add(Me.Label132)
        Me.pFuelPanel.Controls.Add(Me.lblAn3NotiThresh)
        Me.pFuelPanel.Controls.Add(Me.UdAn3FlTankCap)
        Me.pFuelPanel.Controls.Add(Me.Label137)
        Me.pFuelPanel.Controls.Add(Me.UdAn3NotiThresh)
        Me.pFuelPanel.Controls.Add(Me.ChAn3LoFlLvlNotEn)
        Me.pFuelPanel.Controls.Add(Me.lblAn3FlThrftThresh)
        Me.pFuelPanel.Controls.Add(Me.UdAn3FlThrftThresh)
        Me.pFuelPanel.Controls.Add(Me.lblAn3FlTheftWarnEn)
        Me.pFuelPanel.Controls.Add(Me.ChAn3FlTheftWarnEn)
        Me.pFuelPanel.Controls.Add(Me.lblAn3FlTankCap)
        Me.pFuelPanel.Controls.Add(Me.Label161)
        Me.pFuelPanel.Location = New System.Drawing.Point(6, 0)
        Me.pFuelPanel.Name = "pFuelPanel"
        Me.pFuelPanel.Size = New System.Drawing.Size(777, 113)
        Me.pFuelPanel.TabIndex = 73
        '
        'pLOPFUELpumpstart
        '
        Me.pLOPFUELpumpstart.Controls.Add(Me.lblUnitLOPFUELpumpstr)
        Me.pLOPFUELpumpstart.Controls.Add(Me.lblLOPFUELpumpstr)
        Me.pLOPFUELpumpstart.Controls.Add(Me.udLOPFUELpumpstr)
        Me.pLOPFUELpumpstart.Location = New System.Drawing.Point(5, 106)
        Me.pLOPFUELpumpstart.Name = "pLOPFUELpumpstart"
        Me.pLOPFUELpumpstart.Size = New System.Drawing.Size(355, 30)
        Me.pLOPFUELpumpstart.TabIndex = 79
        Me.pLOPFUELpumpstart.Visible = False
        '
        'lblUnitLOPFUELpumpstr
        '
        Me.lblUnitLOPFUELpumpstr.BackColor = System.Drawing.Color.Transparent
        Me.lblUnitLOPFUELpumpstr.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblUnitLOPFUELpumpstr.ForeColor = System.Drawing.Color.Black
        Me.lblUnitLOPFUELpumpstr.Location = New System.Drawing.Point(322, 4)
        Me.lblUnitLOPFUELpumpstr.Name = "lblUnitLOPFUELpumpstr"
        Me.lblUnitLOPFUELpumpstr.Size = New System.Drawing.Size(22, 21)
        Me.lblUnitLOPFUELpumpstr.TabIndex = 78
        Me.lblUnitLOPFUELpumpstr.Text = "%"
        Me.lblUnitLOPFUELpumpstr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLOPFUELpumpstr
        '
        Me.lblLOPFUELpumpstr.BackColor = System.Drawing.Color.Transparent
        Me.lblLOPFUELpumpstr.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPFUELpumpstr.ForeColor = System.Drawing.Color.Black
        Me.lblLOPFUELpumpstr.Location = New System.Drawing.Point(9, 3)
        Me.lblLOPFUELpumpstr.Name = "lblLOPFUELpumpstr"
        Me.lblLOPFUELpumpstr.Size = New System.Drawing.Size(182, 25)
        Me.lblLOPFUELpumpstr.TabIndex = 76
        Me.lblLOPFUELpumpstr.Text = "Pump Start Threshold"
        Me.lblLOPFUELpumpstr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPFUELpumpstr, "The threshold level below which the controller turns on Fuel Pump control.")
        '
        'udLOPFUELpumpstr
        '
        Me.udLOPFUELpumpstr.BackColor = System.Drawing.Color.White
        Me.udLOPFUELpumpstr.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLOPFUELpumpstr.ForeColor = System.Drawing.Color.Black
        Me.udLOPFUELpumpstr.Location = New System.Drawing.Point(253, 2)
        Me.udLOPFUELpumpstr.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.udLOPFUELpumpstr.Name = "udLOPFUELpumpstr"
        Me.udLOPFUELpumpstr.Size = New System.Drawing.Size(64, 26)
        Me.udLOPFUELpumpstr.TabIndex = 77
        Me.udLOPFUELpumpstr.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'pLOPFUELpumpstop
        '
        Me.pLOPFUELpumpstop.Controls.Add(Me.lblLOPFUELpumpstop)
        Me.pLOPFUELpumpstop.Controls.Add(Me.lblUnitLOPFUELpumpstop)
        Me.pLOPFUELpumpstop.Controls.Add(Me.udLOPFUELpumpstop)
        Me.pLOPFUELpumpstop.Location = New System.Drawing.Point(407, 104)
        Me.pLOPFUELpumpstop.Name = "pLOPFUELpumpstop"
        Me.pLOPFUELpumpstop.Size = New System.Drawing.Size(348, 32)
        Me.pLOPFUELpumpstop.TabIndex = 78
        Me.pLOPFUELpumpstop.Visible = False
        '
        'lblLOPFUELpumpstop
        '
        Me.lblLOPFUELpumpstop.BackColor = System.Drawing.Color.Transparent
        Me.lblLOPFUELpumpstop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLOPFUELpumpstop.ForeColor = System.Drawing.Color.Black
        Me.lblLOPFUELpumpstop.Location = New System.Drawing.Point(4, 3)
        Me.lblLOPFUELpumpstop.Name = "lblLOPFUELpumpstop"
        Me.lblLOPFUELpumpstop.Size = New System.Drawing.Size(182, 25)
        Me.lblLOPFUELpumpstop.TabIndex = 70
        Me.lblLOPFUELpumpstop.Text = "Pump Stop Threshold"
        Me.lblLOPFUELpumpstop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblLOPFUELpumpstop, "The threshold level above which the controller turns off Fuel Pump control")
        '
        'lblUnitLOPFUELpumpstop
        '
        Me.lblUnitLOPFUELpumpstop.BackColor = System.Drawing.Color.Transparent
        Me.lblUnitLOPFUELpumpstop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblUnitLOPFUELpumpstop.ForeColor = System.Drawing.Color.Black
        Me.lblUnitLOPFUELpumpstop.Location = New System.Drawing.Point(295, 3)
        Me.lblUnitLOPFUELpumpstop.Name = "lblUnitLOPFUELpumpstop"
        Me.lblUnitLOPFUELpumpstop.Size = New System.Drawing.Size(24, 21)
        Me.lblUnitLOPFUELpumpstop.TabIndex = 74
        Me.lblUnitLOPFUELpumpstop.Text = "%"
        Me.lblUnitLOPFUELpumpstop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udLOPFUELpumpstop
        '
        Me.udLOPFUELpumpstop.BackColor = System.Drawing.Color.White
        Me.udLOPFUELpumpstop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLOPFUELpumpstop.ForeColor = System.Drawing.Color.Black
        Me.udLOPFUELpumpstop.Location = New System.Drawing.Point(222, 3)
        Me.udLOPFUELpumpstop.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udLOPFUELpumpstop.Name = "udLOPFUELpumpstop"
        Me.udLOPFUELpumpstop.Size = New System.Drawing.Size(64, 26)
        Me.udLOPFUELpumpstop.TabIndex = 71
        Me.udLOPFUELpumpstop.Value = New Decimal(New Integer() {70, 0, 0, 0})
        '
        'lblLFLAn3ShDnEn
        '
        Me.lblLFLAn3ShDnEn.BackColor = System.Drawing.Color.Transparent
        Me.lblLFLAn3ShDnEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLFLAn3ShDnEn.ForeColor = System.Drawing.Color.Black
        Me.lblLFLAn3ShDnEn.Location = New System.Drawing.Point(14, 1)
        Me.lblLFLAn3ShDnEn.Name = "lblLFLAn3ShDnEn"
        Me.lblLFLAn3ShDnEn.Size = New System.Drawing.Size(200, 25)
        Me.lblLFLAn3ShDnEn.TabIndex = 50
        Me.lblLFLAn3ShDnEn.Text = "Low Fuel Level Shutdown"
        Me.lblLFLAn3ShDnEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

End Class
