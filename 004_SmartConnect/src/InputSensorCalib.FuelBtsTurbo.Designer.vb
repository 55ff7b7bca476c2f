Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'tbFLSx8
        '
        Me.tbFLSx8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSx8.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx8.Location = New System.Drawing.Point(597, 44)
        Me.tbFLSx8.MaxLength = 4
        Me.tbFLSx8.Name = "tbFLSx8"
        Me.tbFLSx8.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSx8.TabIndex = 31
        Me.tbFLSx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx9
        '
        Me.tbFLSx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx9.BackColor = System.Drawing.Color.White
        Me.tbFLSx9.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSx9.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx9.Location = New System.Drawing.Point(663, 44)
        Me.tbFLSx9.MaxLength = 4
        Me.tbFLSx9.Name = "tbFLSx9"
        Me.tbFLSx9.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSx9.TabIndex = 32
        Me.tbFLSx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx10
        '
        Me.tbFLSx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx10.BackColor = System.Drawing.Color.White
        Me.tbFLSx10.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSx10.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx10.Location = New System.Drawing.Point(729, 44)
        Me.tbFLSx10.MaxLength = 4
        Me.tbFLSx10.Name = "tbFLSx10"
        Me.tbFLSx10.Size = New System.Drawing.Size(62, 26)
        Me.tbFLSx10.TabIndex = 33
        Me.tbFLSx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy1
        '
        Me.tbFLSy1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy1.BackColor = System.Drawing.Color.White
        Me.tbFLSy1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSy1.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy1.Location = New System.Drawing.Point(135, 82)
        Me.tbFLSy1.MaxLength = 4
        Me.tbFLSy1.Name = "tbFLSy1"
        Me.tbFLSy1.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSy1.TabIndex = 34
        Me.tbFLSy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy2
        '
        Me.tbFLSy2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy2.BackColor = System.Drawing.Color.White
        Me.tbFLSy2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSy2.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy2.Location = New System.Drawing.Point(201, 82)
        Me.tbFLSy2.MaxLength = 4
        Me.tbFLSy2.Name = "tbFLSy2"
        Me.tbFLSy2.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSy2.TabIndex = 35
        Me.tbFLSy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy3
        '
        Me.tbFLSy3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy3.BackColor = System.Drawing.Color.White
        Me.tbFLSy3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSy3.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy3.Location = New System.Drawing.Point(267, 82)
        Me.tbFLSy3.MaxLength = 4
        Me.tbFLSy3.Name = "tbFLSy3"
        Me.tbFLSy3.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSy3.TabIndex = 36
        Me.tbFLSy3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy4
        '
        Me.tbFLSy4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy4.BackColor = System.Drawing.Color.White
        Me.tbFLSy4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSy4.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy4.Location = New System.Drawing.Point(333, 82)
        Me.tbFLSy4.MaxLength = 4
        Me.tbFLSy4.Name = "tbFLSy4"
        Me.tbFLSy4.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSy4.TabIndex = 37
        Me.tbFLSy4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy5
        '
        Me.tbFLSy5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy5.BackColor = System.Drawing.Color.White
        Me.tbFLSy5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSy5.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy5.Location = New System.Drawing.Point(399, 82)
        Me.tbFLSy5.MaxLength = 4
        Me.tbFLSy5.Name = "tbFLSy5"
        Me.tbFLSy5.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSy5.TabIndex = 38
        Me.tbFLSy5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy6
        '
        Me.tbFLSy6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy6.BackColor = System.Drawing.Color.White
        Me.tbFLSy6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSy6.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy6.Location = New System.Drawing.Point(465, 82)
        Me.tbFLSy6.MaxLength = 4
        Me.tbFLSy6.Name = "tbFLSy6"
        Me.tbFLSy6.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSy6.TabIndex = 39
        Me.tbFLSy6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy7
        '
        Me.tbFLSy7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy7.BackColor = System.Drawing.Color.White
        Me.tbFLSy7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSy7.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy7.Location = New System.Drawing.Point(531, 82)
        Me.tbFLSy7.MaxLength = 4
        Me.tbFLSy7.Name = "tbFLSy7"
        Me.tbFLSy7.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSy7.TabIndex = 40
        Me.tbFLSy7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy8
        '
        Me.tbFLSy8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy8.BackColor = System.Drawing.Color.White
        Me.tbFLSy8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSy8.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy8.Location = New System.Drawing.Point(597, 82)
        Me.tbFLSy8.MaxLength = 4
        Me.tbFLSy8.Name = "tbFLSy8"
        Me.tbFLSy8.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSy8.TabIndex = 41
        Me.tbFLSy8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy9
        '
        Me.tbFLSy9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy9.BackColor = System.Drawing.Color.White
        Me.tbFLSy9.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSy9.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy9.Location = New System.Drawing.Point(663, 82)
        Me.tbFLSy9.MaxLength = 4
        Me.tbFLSy9.Name = "tbFLSy9"
        Me.tbFLSy9.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSy9.TabIndex = 42
        Me.tbFLSy9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSy10
        '
        Me.tbFLSy10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSy10.BackColor = System.Drawing.Color.White
        Me.tbFLSy10.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSy10.ForeColor = System.Drawing.Color.Black
        Me.tbFLSy10.Location = New System.Drawing.Point(729, 82)
        Me.tbFLSy10.MaxLength = 4
        Me.tbFLSy10.Name = "tbFLSy10"
        Me.tbFLSy10.Size = New System.Drawing.Size(62, 26)
        Me.tbFLSy10.TabIndex = 43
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
        'lbFuelWarThresh
        '
        Me.lbFuelWarThresh.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelWarThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelWarThresh.ForeColor = System.Drawing.Color.Black
        Me.lbFuelWarThresh.Location = New System.Drawing.Point(57, 94)
        Me.lbFuelWarThresh.Name = "lbFuelWarThresh"
        Me.lbFuelWarThresh.Size = New System.Drawing.Size(98, 25)
        Me.lbFuelWarThresh.TabIndex = 46
        Me.lbFuelWarThresh.Text = "Threshold"
        Me.lbFuelWarThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbFuelAction
        '
        Me.lbFuelAction.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelAction.ForeColor = System.Drawing.Color.Black
        Me.lbFuelAction.Location = New System.Drawing.Point(377, 107)
        Me.lbFuelAction.Name = "lbFuelAction"
        Me.lbFuelAction.Size = New System.Drawing.Size(182, 25)
        Me.lbFuelAction.TabIndex = 51
        Me.lbFuelAction.Text = "Low Fuel Level Action"
        Me.lbFuelAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbFuelAction.Visible = False
        '
        'chFuelShutdown
        '
        Me.chFuelShutdown.AutoSize = True
        Me.chFuelShutdown.BackColor = System.Drawing.Color.White
        Me.chFuelShutdown.Checked = True
        Me.chFuelShutdown.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chFuelShutdown.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chFuelShutdown.ForeColor = System.Drawing.Color.Black
        Me.chFuelShutdown.Location = New System.Drawing.Point(215, 14)
        Me.chFuelShutdown.Name = "chFuelShutdown"
        Me.chFuelShutdown.Size = New System.Drawing.Size(15, 14)
        Me.chFuelShutdown.TabIndex = 44
        Me.chFuelShutdown.UseVisualStyleBackColor = False
        '
        'chFuelCktOpenAlarm
        '
        Me.chFuelCktOpenAlarm.AutoSize = True
        Me.chFuelCktOpenAlarm.BackColor = System.Drawing.Color.White
        Me.chFuelCktOpenAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chFuelCktOpenAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chFuelCktOpenAlarm.ForeColor = System.Drawing.Color.Black
        Me.chFuelCktOpenAlarm.Location = New System.Drawing.Point(596, 125)
        Me.chFuelCktOpenAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.chFuelCktOpenAlarm.Name = "chFuelCktOpenAlarm"
        Me.chFuelCktOpenAlarm.Size = New System.Drawing.Size(15, 14)
        Me.chFuelCktOpenAlarm.TabIndex = 36
        Me.chFuelCktOpenAlarm.UseVisualStyleBackColor = False
        Me.chFuelCktOpenAlarm.Visible = False
        '
        'lbFuelWarning
        '
        Me.lbFuelWarning.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelWarning.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelWarning.ForeColor = System.Drawing.Color.Black
        Me.lbFuelWarning.Location = New System.Drawing.Point(10, 69)
        Me.lbFuelWarning.Name = "lbFuelWarning"
        Me.lbFuelWarning.Size = New System.Drawing.Size(200, 25)
        Me.lbFuelWarning.TabIndex = 45
        Me.lbFuelWarning.Text = "Low Fuel Level Warning"
        Me.lbFuelWarning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbFuelAction
        '
        Me.cbFuelAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbFuelAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFuelAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbFuelAction.ForeColor = System.Drawing.Color.Black
        Me.cbFuelAction.FormattingEnabled = True
        Me.cbFuelAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbFuelAction.Location = New System.Drawing.Point(596, 110)
        Me.cbFuelAction.Name = "cbFuelAction"
        Me.cbFuelAction.Size = New System.Drawing.Size(149, 30)
        Me.cbFuelAction.TabIndex = 50
        Me.cbFuelAction.Visible = False
        '
        'udFuelWarThresh
        '
        Me.udFuelWarThresh.BackColor = System.Drawing.Color.White
        Me.udFuelWarThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFuelWarThresh.ForeColor = System.Drawing.Color.Black
        Me.udFuelWarThresh.Location = New System.Drawing.Point(215, 96)
        Me.udFuelWarThresh.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.udFuelWarThresh.Name = "udFuelWarThresh"
        Me.udFuelWarThresh.Size = New System.Drawing.Size(49, 26)
        Me.udFuelWarThresh.TabIndex = 47
        Me.udFuelWarThresh.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'chFuelWarning
        '
        Me.chFuelWarning.AutoSize = True
        Me.chFuelWarning.BackColor = System.Drawing.Color.White
        Me.chFuelWarning.Checked = True
        Me.chFuelWarning.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chFuelWarning.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chFuelWarning.ForeColor = System.Drawing.Color.Black
        Me.chFuelWarning.Location = New System.Drawing.Point(215, 75)
        Me.chFuelWarning.Name = "chFuelWarning"
        Me.chFuelWarning.Size = New System.Drawing.Size(15, 14)
        Me.chFuelWarning.TabIndex = 49
        Me.chFuelWarning.UseVisualStyleBackColor = False
        '
        'lbFuelTheftThUnit
        '
        Me.lbFuelTheftThUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelTheftThUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelTheftThUnit.ForeColor = System.Drawing.Color.Black
        Me.lbFuelTheftThUnit.Location = New System.Drawing.Point(651, 83)
        Me.lbFuelTheftThUnit.Name = "lbFuelTheftThUnit"
        Me.lbFuelTheftThUnit.Size = New System.Drawing.Size(72, 21)
        Me.lbFuelTheftThUnit.TabIndex = 43
        Me.lbFuelTheftThUnit.Text = "%/Hour"
        '
        'lbFuelTheftTh
        '
        Me.lbFuelTheftTh.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelTheftTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelTheftTh.ForeColor = System.Drawing.Color.Black
        Me.lbFuelTheftTh.Location = New System.Drawing.Point(377, 78)
        Me.lbFuelTheftTh.Name = "lbFuelTheftTh"
        Me.lbFuelTheftTh.Size = New System.Drawing.Size(208, 25)
        Me.lbFuelTheftTh.TabIndex = 41
        Me.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
        Me.lbFuelTheftTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udFuelTheftTh
        '
        Me.udFuelTheftTh.BackColor = System.Drawing.Color.White
        Me.udFuelTheftTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFuelTheftTh.ForeColor = System.Drawing.Color.Black
        Me.udFuelTheftTh.Location = New System.Drawing.Point(596, 78)
        Me.udFuelTheftTh.Name = "udFuelTheftTh"
        Me.udFuelTheftTh.Size = New System.Drawing.Size(49, 26)
        Me.udFuelTheftTh.TabIndex = 42
        Me.udFuelTheftTh.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lbFuelAlarm
        '
        Me.lbFuelAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelAlarm.ForeColor = System.Drawing.Color.Black
        Me.lbFuelAlarm.Location = New System.Drawing.Point(377, 46)
        Me.lbFuelAlarm.Name = "lbFuelAlarm"
        Me.lbFuelAlarm.Size = New System.Drawing.Size(200, 25)
        Me.lbFuelAlarm.TabIndex = 34
        Me.lbFuelAlarm.Text = "Fuel Theft Alarm"
        Me.lbFuelAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udFuelCap
        '
        Me.udFuelCap.BackColor = System.Drawing.Color.White
        Me.udFuelCap.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFuelCap.ForeColor = System.Drawing.Color.Black
        Me.udFuelCap.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udFuelCap.Location = New System.Drawing.Point(596, 14)
        Me.udFuelCap.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udFuelCap.Name = "udFuelCap"
        Me.udFuelCap.Size = New System.Drawing.Size(49, 26)
        Me.udFuelCap.TabIndex = 38
        Me.udFuelCap.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'chFuelAlarm
        '
        Me.chFuelAlarm.AutoSize = True
        Me.chFuelAlarm.BackColor = System.Drawing.Color.White
        Me.chFuelAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chFuelAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chFuelAlarm.ForeColor = System.Drawing.Color.Black
        Me.chFuelAlarm.Location = New System.Drawing.Point(596, 52)
        Me.chFuelAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.chFuelAlarm.Name = "chFuelAlarm"
        Me.chFuelAlarm.Size = New System.Drawing.Size(15, 14)
        Me.chFuelAlarm.TabIndex = 36
        Me.chFuelAlarm.UseVisualStyleBackColor = False
        '
        'lbFuelCap
        '
        Me.lbFuelCap.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelCap.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelCap.ForeColor = System.Drawing.Color.Black
        Me.lbFuelCap.Location = New System.Drawing.Point(377, 14)
        Me.lbFuelCap.Name = "lbFuelCap"
        Me.lbFuelCap.Size = New System.Drawing.Size(200, 25)
        Me.lbFuelCap.TabIndex = 37
        Me.lbFuelCap.Text = "Fuel Tank Capacity"
        Me.lbFuelCap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.SmartConnect.My.Resources.Resources.AnalogInp
        Me.PictureBox2.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 56
        Me.PictureBox2.TabStop = False
        '
        'lbAIC
        '
        Me.lbAIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbAIC.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbAIC.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAIC.ForeColor = System.Drawing.Color.Black
        Me.lbAIC.Location = New System.Drawing.Point(0, 0)
        Me.lbAIC.Name = "lbAIC"
        Me.lbAIC.Size = New System.Drawing.Size(811, 54)
        Me.lbAIC.TabIndex = 0
        Me.lbAIC.Text = "Fuel Level Sensing"
        Me.lbAIC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbAnaFLSSource
        '
        Me.cbAnaFLSSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbAnaFLSSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAnaFLSSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbAnaFLSSource.ForeColor = System.Drawing.Color.Black
        Me.cbAnaFLSSource.FormattingEnabled = True
        Me.cbAnaFLSSource.Items.AddRange(New Object() {"Not used", "DIG IN H", "ANLG_IN Fuel_Level"})
        Me.cbAnaFLSSource.Location = New System.Drawing.Point(176, 57)
        Me.cbAnaFLSSource.Name = "cbAnaFLSSource"
        Me.cbAnaFLSSource.Size = New System.Drawing.Size(227, 30)
        Me.cbAnaFLSSource.TabIndex = 2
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
        Me.pFLSDigIn.Size = New System.Drawing.Size(421, 276)
        Me.pFLSDigIn.TabIndex = 54
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(233, 204)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(33, 22)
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
        Me.udDIHDelay.Name = "udDIHDelay"
        Me.udDIHDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIHDelay.TabIndex = 21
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
        Me.cbDIHPolarity.Size = New System.Drawing.Size(175, 30)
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
        Me.cbDIHAction.Size = New System.Drawing.Size(175, 30)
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
        Me.cbDIHActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbDIHActiv.Location = New System.Drawing.Point(167, 163)
        Me.cbDIHActiv.Name = "cbDIHActiv"
        Me.cbDIHActiv.Size = New System.Drawing.Size(175, 30)
        Me.cbDIHActiv.TabIndex = 20
        '
        'lbDIHPol
        '
        Me.lbDIHPol.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHPol.ForeColor = System.Drawing.Color.Black
        Me.lbDIHPol.Location = New System.Drawing.Point(11, 86)
        Me.lbDIHPol.Name = "lbDIHPol"
        Me.lbDIHPol.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHPol.TabIndex = 13
        Me.lbDIHPol.Text = "Polarity"
        Me.lbDIHPol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDIHName
        '
        Me.lbDIHName.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHName.ForeColor = System.Drawing.Color.Black
        Me.lbDIHName.Location = New System.Drawing.Point(11, 50)
        Me.lbDIHName.Name = "lbDIHName"
        Me.lbDIHName.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHName.TabIndex = 29
        Me.lbDIHName.Text = "Name"
        Me.lbDIHName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.tbDIHName.Size = New System.Drawing.Size(175, 26)
        Me.tbDIHName.TabIndex = 30
        Me.tbDIHName.Text = "Auxiliary  Input  H"
        '
        'lbDIHAction
        '
        Me.lbDIHAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHAction.ForeColor = System.Drawing.Color.Black
        Me.lbDIHAction.Location = New System.Drawing.Point(11, 124)
        Me.lbDIHAction.Name = "lbDIHAction"
        Me.lbDIHAction.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHAction.TabIndex = 14
        Me.lbDIHAction.Text = "Action"
        Me.lbDIHAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDIHDelay
        '
        Me.lbDIHDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDIHDelay.Location = New System.Drawing.Point(11, 201)
        Me.lbDIHDelay.Name = "lbDIHDelay"
        Me.lbDIHDelay.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHDelay.TabIndex = 16
        Me.lbDIHDelay.Text = "Activation Delay"
        Me.lbDIHDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDIHActiv
        '
        Me.lbDIHActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDIHActiv.Location = New System.Drawing.Point(11, 163)
        Me.lbDIHActiv.Name = "lbDIHActiv"
        Me.lbDIHActiv.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHActiv.TabIndex = 15
        Me.lbDIHActiv.Text = "Activation"
        Me.lbDIHActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbDIHSource
        '
        Me.cbDIHSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIHSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIHSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIHSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIHSource.FormattingEnabled = True
        Me.cbDIHSource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbDIHSource.Location = New System.Drawing.Point(167, 12)
        Me.cbDIHSource.Name = "cbDIHSource"
        Me.cbDIHSource.Size = New System.Drawing.Size(227, 30)
        Me.cbDIHSource.TabIndex = 17
        '
        'lbDIHSource
        '
        Me.lbDIHSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDIHSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIHSource.ForeColor = System.Drawing.Color.Black
        Me.lbDIHSource.Location = New System.Drawing.Point(11, 11)
        Me.lbDIHSource.Name = "lbDIHSource"
        Me.lbDIHSource.Size = New System.Drawing.Size(130, 29)
        Me.lbDIHSource.TabIndex = 12
        Me.lbDIHSource.Text = "Source"
        Me.lbDIHSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpBTS
        '
        Me.tpBTS.Controls.Add(Me.pBTS)
        Me.tpBTS.Location = New System.Drawing.Point(4, 31)
        Me.tpBTS.Name = "tpBTS"
        Me.tpBTS.Size = New System.Drawing.Size(832, 510)
        Me.tpBTS.TabIndex = 11
        Me.tpBTS.Text = "BTS Battery Volt"
        Me.tpBTS.UseVisualStyleBackColor = True
        '
        'pBTS
        '
        Me.pBTS.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pBTS.BackColor = System.Drawing.Color.White
        Me.pBTS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pBTS.Controls.Add(Me.cbBtsSource)
        Me.pBTS.Controls.Add(Me.trUVThres)
        Me.pBTS.Controls.Add(Me.udBTSUVThresh)
        Me.pBTS.Controls.Add(Me.cbBtsAction)
        Me.pBTS.Controls.Add(Me.lblBtsAction)
        Me.pBTS.Controls.Add(Me.lblBtsSource)
        Me.pBTS.Controls.Add(Me.Label178)
        Me.pBTS.Controls.Add(Me.lblBTSUVThresh)
        Me.pBTS.ForeColor = System.Drawing.Color.Black
        Me.pBTS.Location = New System.Drawing.Point(210, 153)
        Me.pBTS.Name = "pBTS"
        Me.pBTS.Size = New System.Drawing.Size(413, 204)
        Me.pBTS.TabIndex = 4
        '
        'cbBtsSource
        '
        Me.cbBtsSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbBtsSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBtsSource.FormattingEnabled = True
        Me.cbBtsSource.Items.AddRange(New Object() {"Not used", "BTS Battery Voltage"})
        Me.cbBtsSource.Location = New System.Drawing.Point(190, 66)
        Me.cbBtsSource.Name = "cbBtsSource"
        Me.cbBtsSource.Size = New System.Drawing.Size(170, 30)
        Me.cbBtsSource.TabIndex = 24
        '
        'trUVThres
        '
        Me.trUVThres.AutoSize = False
        Me.trUVThres.Location = New System.Drawing.Point(256, 145)
        Me.trUVThres.Maximum = 600
        Me.trUVThres.Name = "trUVThres"
        Me.trUVThres.Size = New System.Drawing.Size(150, 25)
        Me.trUVThres.TabIndex = 22
        Me.trUVThres.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUVThres.Value = 45
        '
        'udBTSUVThresh
        '
        Me.udBTSUVThresh.BackColor = System.Drawing.SystemColors.Control
        Me.udBTSUVThresh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udBTSUVThresh.DecimalPlaces = 1
        Me.udBTSUVThresh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udBTSUVThresh.Location = New System.Drawing.Point(190, 145)
        Me.udBTSUVThresh.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udBTSUVThresh.Name = "udBTSUVThresh"
        Me.udBTSUVThresh.Size = New System.Drawing.Size(60, 26)
        Me.udBTSUVThresh.TabIndex = 21
        Me.udBTSUVThresh.Value = New Decimal(New Integer() {45, 0, 0, 0})
        '
        'cbBtsAction
        '
        Me.cbBtsAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbBtsAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBtsAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbBtsAction.ForeColor = System.Drawing.Color.Black
        Me.cbBtsAction.FormattingEnabled = True
        Me.cbBtsAction.Items.AddRange(New Object() {"None", "Notification"})
        Me.cbBtsAction.Location = New System.Drawing.Point(190, 102)
        Me.cbBtsAction.Name = "cbBtsAction"
        Me.cbBtsAction.Size = New System.Drawing.Size(170, 30)
        Me.cbBtsAction.TabIndex = 9
        '
        'lblBtsAction
        '
        Me.lblBtsAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblBtsAction.ForeColor = System.Drawing.Color.Black
        Me.lblBtsAction.Location = New System.Drawing.Point(3, 102)
        Me.lblBtsAction.Name = "lblBtsAction"
        Me.lblBtsAction.Size = New System.Drawing.Size(174, 26)
        Me.lblBtsAction.TabIndex = 4
        Me.lblBtsAction.Text = "Under Voltage Action"
        Me.lblBtsAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBtsSource
        '
        Me.lblBtsSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblBtsSource.ForeColor = System.Drawing.Color.Black
        Me.lblBtsSource.Location = New System.Drawing.Point(3, 66)
        Me.lblBtsSource.Name = "lblBtsSource"
        Me.lblBtsSource.Size = New System.Drawing.Size(130, 26)
        Me.lblBtsSource.TabIndex = 2
        Me.lblBtsSource.Text = "Source"
        Me.lblBtsSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label178
        '
        Me.Label178.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label178.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label178.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label178.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.White
        Me.Label178.Location = New System.Drawing.Point(0, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(411, 53)
        Me.Label178.TabIndex = 1
        Me.Label178.Text = "BTS Battery Voltage"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBTSUVThresh
        '
        Me.lblBTSUVThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblBTSUVThresh.ForeColor = System.Drawing.Color.Black
        Me.lblBTSUVThresh.Location = New System.Drawing.Point(3, 145)
        Me.lblBTSUVThresh.Name = "lblBTSUVThresh"
        Me.lblBTSUVThresh.Size = New System.Drawing.Size(186, 25)
        Me.lblBTSUVThresh.TabIndex = 17
        Me.lblBTSUVThresh.Text = "Under Voltage Threshold"
        Me.lblBTSUVThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpTurPres
        '
        Me.tpTurPres.Controls.Add(Me.pTurboPres)
        Me.tpTurPres.Location = New System.Drawing.Point(4, 31)
        Me.tpTurPres.Name = "tpTurPres"
        Me.tpTurPres.Size = New System.Drawing.Size(832, 510)
        Me.tpTurPres.TabIndex = 3
        Me.tpTurPres.Text = "Turbo Pressure"
        Me.tpTurPres.UseVisualStyleBackColor = True
        '
        'pTurboPres
        '
        Me.pTurboPres.BackColor = System.Drawing.Color.White
        Me.pTurboPres.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pTurboPres.Controls.Add(Me.GroupBox3)
        Me.pTurboPres.Controls.Add(Me.cbTurPreCircuit)
        Me.pTurboPres.Controls.Add(Me.lblTurPresCic)
        Me.pTurboPres.Controls.Add(Me.Label55)
        Me.pTurboPres.Controls.Add(Me.tbDIPName)
        Me.pTurboPres.Controls.Add(Me.lblDIPName)
        Me.pTurboPres.Controls.Add(Me.cbTPSensors)
        Me.pTurboPres.Controls.Add(Me.udDIPDelay)
        Me.pTurboPres.Controls.Add(Me.cbTurboPresSource)
        Me.pTurboPres.Controls.Add(Me.Label50)
        Me.pTurboPres.Controls.Add(Me.cbDIPActiv)
        Me.pTurboPres.Controls.Add(Me.Label51)
        Me.pTurboPres.Controls.Add(Me.lblDIPSource)
        Me.pTurboPres.Controls.Add(Me.cbDIPAction)
        Me.pTurboPres.Controls.Add(Me.lblDIPActiv)
        Me.pTurboPres.Controls.Add(Me.lblDIPDelay)
        Me.pTurboPres.Controls.Add(Me.cbDIPPolarity)
        Me.pTurboPres.Controls.Add(Me.lblDIPAction)
        Me.pTurboPres.Controls.Add(Me.lblDIPPolarity)
        Me.pTurboPres.Controls.Add(Me.cbDIPSource)
        Me.pTurboPres.Controls.Add(Me.Label82)
        Me.pTurboPres.Controls.Add(Me.udTurPreThreshold)
        Me.pTurboPres.Controls.Add(Me.cbTurPreAction)
        Me.pTurboPres.Controls.Add(Me.lblTurPresThresh)
        Me.pTurboPres.Controls.Add(Me.lblTurboAction)
        Me.pTurboPres.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pTurboPres.ForeColor = System.Drawing.Color.Black
        Me.pTurboPres.Location = New System.Drawing.Point(7, 65)
        Me.pTurboPres.Name = "pTurboPres"
        Me.pTurboPres.Size = New System.Drawing.Size(813, 397)
        Me.pTurboPres.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btTPSave)
        Me.GroupBox3.Controls.Add(Me.tlAID)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 181)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(805, 196)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        '
        'btTPSave
        '
        Me.btTPSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btTPSave.Enabled = False
        Me.btTPSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btTPSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btTPSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btTPSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btTPSave.ForeColor = System.Drawing.Color.White
        Me.btTPSave.Location = New System.Drawing.Point(722, 150)
        Me.btTPSave.Name = "btTPSave"
        Me.btTPSave.Size = New System.Drawing.Size(75, 35)
        Me.btTPSave.TabIndex = 24
        Me.btTPSave.Text = "Save..."
        Me.btTPSave.UseVisualStyleBackColor = False
        '
        'tlAID
        '
        Me.tlAID.BackColor = System.Drawing.Color.White
        Me.tlAID.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAID.ColumnCount = 11
        Me.tlAID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.0!))
        Me.tlAID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAID.Controls.Add(Me.tbTPy10, 10, 2)
        Me.tlAID.Controls.Add(Me.tbTPy9, 9, 2)
        Me.tlAID.Controls.Add(Me.tbTPy8, 8, 2)
        Me.tlAID.Controls.Add(Me.tbTPy7, 7, 2)
        Me.tlAID.Controls.Add(Me.tbTPy6, 6, 2)
        Me.tlAID.Controls.Add(Me.tbTPy5, 5, 2)
        Me.tlAID.Controls.Add(Me.tbTPy4, 4, 2)
        Me.tlAID.Controls.Add(Me.tbTPy3, 3, 2)
        Me.tlAID.Controls.Add(Me.tbTPy2, 2, 2)
        Me.tlAID.Controls.Add(Me.tbTPy1, 1, 2)
        Me.tlAID.Controls.Add(Me.tbTPx10, 10, 1)
        Me.tlAID.Controls.Add(Me.tbTPx9, 9, 1)
        Me.tlAID.Controls.Add(Me.tbTPx8, 8, 1)
        Me.tlAID.Controls.Add(Me.tbTPx7, 7, 1)
        Me.tlAID.Controls.Add(Me.tbTPx6, 6, 1)
        Me.tlAID.Controls.Add(Me.tbTPx5, 5, 1)
        Me.tlAID.Controls.Add(Me.tbTPx4, 4, 1)
        Me.tlAID.Controls.Add(Me.tbTPx3, 3, 1)
        Me.tlAID.Controls.Add(Me.tbTPx2, 2, 1)
        Me.tlAID.Controls.Add(Me.Label37, 1, 0)
        Me.tlAID.Controls.Add(Me.Label38, 2, 0)
        Me.tlAID.Controls.Add(Me.Label39, 3, 0)
        Me.tlAID.Controls.Add(Me.Label40, 4, 0)
        Me.tlAID.Controls.Add(Me.Label41, 5, 0)
        Me.tlAID.Controls.Add(Me.Label42, 6, 0)
        Me.tlAID.Controls.Add(Me.Label43, 7, 0)
        Me.tlAID.Controls.Add(Me.Label44, 8, 0)
        Me.tlAID.Controls.Add(Me.Label45, 9, 0)
        Me.tlAID.Controls.Add(Me.Label46, 10, 0)
        Me.tlAID.Controls.Add(Me.Label47, 0, 1)
        Me.tlAID.Controls.Add(Me.Label48, 0, 2)
        Me.tlAID.Controls.Add(Me.tbTPx1, 1, 1)
        Me.tlAID.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlAID.ForeColor = System.Drawing.Color.Black
        Me.tlAID.Location = New System.Drawing.Point(0, 32)
        Me.tlAID.Name = "tlAID"
        Me.tlAID.RowCount = 3
        Me.tlAID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlAID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAID.Size = New System.Drawing.Size(805, 112)
        Me.tlAID.TabIndex = 22
        '
        'tbTPy10
        '
        Me.tbTPy10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPy10.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPy10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPy10.ForeColor = System.Drawing.Color.Black
        Me.tbTPy10.Location = New System.Drawing.Point(733, 81)
        Me.tbTPy10.MaxLength = 3
        Me.tbTPy10.Name = "tbTPy10"
        Me.tbTPy10.Size = New System.Drawing.Size(64, 23)
        Me.tbTPy10.TabIndex = 24
        Me.tbTPy10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPy9
        '
        Me.tbTPy9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPy9.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPy9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPy9.ForeColor = System.Drawing.Color.Black
        Me.tbTPy9.Location = New System.Drawing.Point(660, 81)
        Me.tbTPy9.MaxLength = 3
        Me.tbTPy9.Name = "tbTPy9"
        Me.tbTPy9.Size = New System.Drawing.Size(63, 23)
        Me.tbTPy9.TabIndex = 24
        Me.tbTPy9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPy8
        '
        Me.tbTPy8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPy8.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPy8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPy8.ForeColor = System.Drawing.Color.Black
        Me.tbTPy8.Location = New System.Drawing.Point(589, 81)
        Me.tbTPy8.MaxLength = 3
        Me.tbTPy8.Name = "tbTPy8"
        Me.tbTPy8.Size = New System.Drawing.Size(63, 23)
        Me.tbTPy8.TabIndex = 24
        Me.tbTPy8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPy7
        '
        Me.tbTPy7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPy7.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPy7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPy7.ForeColor = System.Drawing.Color.Black
        Me.tbTPy7.Location = New System.Drawing.Point(518, 81)
        Me.tbTPy7.MaxLength = 3
        Me.tbTPy7.Name = "tbTPy7"
        Me.tbTPy7.Size = New System.Drawing.Size(63, 23)
        Me.tbTPy7.TabIndex = 24
        Me.tbTPy7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPy6
        '
        Me.tbTPy6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPy6.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPy6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPy6.ForeColor = System.Drawing.Color.Black
        Me.tbTPy6.Location = New System.Drawing.Point(447, 81)
        Me.tbTPy6.MaxLength = 3
        Me.tbTPy6.Name = "tbTPy6"
        Me.tbTPy6.Size = New System.Drawing.Size(63, 23)
        Me.tbTPy6.TabIndex = 24
        Me.tbTPy6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPy5
        '
        Me.tbTPy5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPy5.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPy5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPy5.ForeColor = System.Drawing.Color.Black
        Me.tbTPy5.Location = New System.Drawing.Point(376, 81)
        Me.tbTPy5.MaxLength = 3
        Me.tbTPy5.Name = "tbTPy5"
        Me.tbTPy5.Size = New System.Drawing.Size(63, 23)
        Me.tbTPy5.TabIndex = 24
        Me.tbTPy5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPy4
        '
        Me.tbTPy4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPy4.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPy4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPy4.ForeColor = System.Drawing.Color.Black
        Me.tbTPy4.Location = New System.Drawing.Point(305, 81)
        Me.tbTPy4.MaxLength = 3
        Me.tbTPy4.Name = "tbTPy4"
        Me.tbTPy4.Size = New System.Drawing.Size(63, 23)
        Me.tbTPy4.TabIndex = 24
        Me.tbTPy4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPy3
        '
        Me.tbTPy3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPy3.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPy3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPy3.ForeColor = System.Drawing.Color.Black
        Me.tbTPy3.Location = New System.Drawing.Point(234, 81)
        Me.tbTPy3.MaxLength = 3
        Me.tbTPy3.Name = "tbTPy3"
        Me.tbTPy3.Size = New System.Drawing.Size(63, 23)
        Me.tbTPy3.TabIndex = 24
        Me.tbTPy3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPy2
        '
        Me.tbTPy2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPy2.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPy2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPy2.ForeColor = System.Drawing.Color.Black
        Me.tbTPy2.Location = New System.Drawing.Point(163, 81)
        Me.tbTPy2.MaxLength = 3
        Me.tbTPy2.Name = "tbTPy2"
        Me.tbTPy2.Size = New System.Drawing.Size(63, 23)
        Me.tbTPy2.TabIndex = 23
        Me.tbTPy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPy1
        '
        Me.tbTPy1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPy1.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPy1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPy1.ForeColor = System.Drawing.Color.Black
        Me.tbTPy1.Location = New System.Drawing.Point(92, 81)
        Me.tbTPy1.MaxLength = 3
        Me.tbTPy1.Name = "tbTPy1"
        Me.tbTPy1.Size = New System.Drawing.Size(63, 23)
        Me.tbTPy1.TabIndex = 23
        Me.tbTPy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPx10
        '
        Me.tbTPx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPx10.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPx10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPx10.ForeColor = System.Drawing.Color.Black
        Me.tbTPx10.Location = New System.Drawing.Point(733, 44)
        Me.tbTPx10.Margin = New System.Windows.Forms.Padding(0)
        Me.tbTPx10.MaxLength = 4
        Me.tbTPx10.Name = "tbTPx10"
        Me.tbTPx10.Size = New System.Drawing.Size(64, 23)
        Me.tbTPx10.TabIndex = 23
        Me.tbTPx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPx9
        '
        Me.tbTPx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPx9.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPx9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPx9.ForeColor = System.Drawing.Color.Black
        Me.tbTPx9.Location = New System.Drawing.Point(659, 44)
        Me.tbTPx9.Margin = New System.Windows.Forms.Padding(0)
        Me.tbTPx9.MaxLength = 4
        Me.tbTPx9.Name = "tbTPx9"
        Me.tbTPx9.Size = New System.Drawing.Size(64, 23)
        Me.tbTPx9.TabIndex = 23
        Me.tbTPx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPx8
        '
        Me.tbTPx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPx8.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPx8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPx8.ForeColor = System.Drawing.Color.Black
        Me.tbTPx8.Location = New System.Drawing.Point(588, 44)
        Me.tbTPx8.Margin = New System.Windows.Forms.Padding(0)
        Me.tbTPx8.MaxLength = 4
        Me.tbTPx8.Name = "tbTPx8"
        Me.tbTPx8.Size = New System.Drawing.Size(64, 23)
        Me.tbTPx8.TabIndex = 23
        Me.tbTPx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPx7
        '
        Me.tbTPx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPx7.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPx7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPx7.ForeColor = System.Drawing.Color.Black
        Me.tbTPx7.Location = New System.Drawing.Point(517, 44)
        Me.tbTPx7.Margin = New System.Windows.Forms.Padding(0)
        Me.tbTPx7.MaxLength = 4
        Me.tbTPx7.Name = "tbTPx7"
        Me.tbTPx7.Size = New System.Drawing.Size(64, 23)
        Me.tbTPx7.TabIndex = 23
        Me.tbTPx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPx6
        '
        Me.tbTPx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPx6.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPx6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPx6.ForeColor = System.Drawing.Color.Black
        Me.tbTPx6.Location = New System.Drawing.Point(446, 44)
        Me.tbTPx6.Margin = New System.Windows.Forms.Padding(0)
        Me.tbTPx6.MaxLength = 4
        Me.tbTPx6.Name = "tbTPx6"
        Me.tbTPx6.Size = New System.Drawing.Size(64, 23)
        Me.tbTPx6.TabIndex = 23
        Me.tbTPx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPx5
        '
        Me.tbTPx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPx5.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPx5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPx5.ForeColor = System.Drawing.Color.Black
        Me.tbTPx5.Location = New System.Drawing.Point(375, 44)
        Me.tbTPx5.Margin = New System.Windows.Forms.Padding(0)
        Me.tbTPx5.MaxLength = 4
        Me.tbTPx5.Name = "tbTPx5"
        Me.tbTPx5.Size = New System.Drawing.Size(64, 23)
        Me.tbTPx5.TabIndex = 23
        Me.tbTPx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPx4
        '
        Me.tbTPx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPx4.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPx4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPx4.ForeColor = System.Drawing.Color.Black
        Me.tbTPx4.Location = New System.Drawing.Point(304, 44)
        Me.tbTPx4.Margin = New System.Windows.Forms.Padding(0)
        Me.tbTPx4.MaxLength = 4
        Me.tbTPx4.Name = "tbTPx4"
        Me.tbTPx4.Size = New System.Drawing.Size(64, 23)
        Me.tbTPx4.TabIndex = 23
        Me.tbTPx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPx3
        '
        Me.tbTPx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPx3.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPx3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPx3.ForeColor = System.Drawing.Color.Black
        Me.tbTPx3.Location = New System.Drawing.Point(233, 44)
        Me.tbTPx3.Margin = New System.Windows.Forms.Padding(0)
        Me.tbTPx3.MaxLength = 4
        Me.tbTPx3.Name = "tbTPx3"
        Me.tbTPx3.Size = New System.Drawing.Size(64, 23)
        Me.tbTPx3.TabIndex = 23
        Me.tbTPx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTPx2
        '
        Me.tbTPx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbTPx2.BackColor = System.Drawing.SystemColors.Control
        Me.tbTPx2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPx2.ForeColor = System.Drawing.Color.Black
        Me.tbTPx2.Location = New System.Drawing.Point(162, 44)
        Me.tbTPx2.Margin = New System.Windows.Forms.Padding(0)
        Me.tbTPx2.MaxLength = 4
        Me.tbTPx2.Name = "tbTPx2"
        Me.tbTPx2.Size = New System.Drawing.Size(64, 23)
        Me.tbTPx2.TabIndex = 13
        Me.tbTPx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(92, 2)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(63, 35)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Point 1"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(163, 2)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(63, 35)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Point 2"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(234, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(63, 35)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "Point 3"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(305, 2)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(63, 35)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Point 4"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(376, 2)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(63, 35)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "Point 5"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(447, 2)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(63, 35)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Point 6"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(518, 2)
    End Sub

End Class
