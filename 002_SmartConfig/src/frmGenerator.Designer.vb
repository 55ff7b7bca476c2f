Partial Class frmGenerator
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'lbUVolWarnUnit
        '
        Me.lbUVolWarnUnit.Location = New System.Drawing.Point(166, 155)
        Me.lbUVolWarnUnit.Name = "lbUVolWarnUnit"
        Me.lbUVolWarnUnit.Size = New System.Drawing.Size(82, 22)
        Me.lbUVolWarnUnit.TabIndex = 22
        Me.lbUVolWarnUnit.Text = "Volt Ph-Ph"
        Me.lbUVolWarnUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbUVolShutUnit
        '
        Me.lbUVolShutUnit.AutoSize = True
        Me.lbUVolShutUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbUVolShutUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVolShutUnit.ForeColor = System.Drawing.Color.Black
        Me.lbUVolShutUnit.Location = New System.Drawing.Point(166, 88)
        Me.lbUVolShutUnit.Name = "lbUVolShutUnit"
        Me.lbUVolShutUnit.Size = New System.Drawing.Size(82, 22)
        Me.lbUVolShutUnit.TabIndex = 21
        Me.lbUVolShutUnit.Text = "Volt Ph-Ph"
        Me.lbUVolShutUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'trOVWarTh
        '
        Me.trOVWarTh.AutoSize = False
        Me.trOVWarTh.Enabled = False
        Me.trOVWarTh.Location = New System.Drawing.Point(268, 288)
        Me.trOVWarTh.Maximum = 345
        Me.trOVWarTh.Minimum = 100
        Me.trOVWarTh.Name = "trOVWarTh"
        Me.trOVWarTh.Size = New System.Drawing.Size(148, 25)
        Me.trOVWarTh.TabIndex = 20
        Me.trOVWarTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOVWarTh.Value = 249
        '
        'udOVWarTh
        '
        Me.udOVWarTh.BackColor = System.Drawing.Color.White
        Me.udOVWarTh.Enabled = False
        Me.udOVWarTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOVWarTh.ForeColor = System.Drawing.Color.Black
        Me.udOVWarTh.Location = New System.Drawing.Point(109, 286)
        Me.udOVWarTh.Maximum = New Decimal(New Integer() {345, 0, 0, 0})
        Me.udOVWarTh.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.udOVWarTh.Name = "udOVWarTh"
        Me.udOVWarTh.Size = New System.Drawing.Size(51, 26)
        Me.udOVWarTh.TabIndex = 19
        Me.udOVWarTh.Value = New Decimal(New Integer() {249, 0, 0, 0})
        '
        'lbOVWarTh
        '
        Me.lbOVWarTh.BackColor = System.Drawing.Color.Transparent
        Me.lbOVWarTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVWarTh.Location = New System.Drawing.Point(5, 286)
        Me.lbOVWarTh.Name = "lbOVWarTh"
        Me.lbOVWarTh.Size = New System.Drawing.Size(100, 25)
        Me.lbOVWarTh.TabIndex = 18
        Me.lbOVWarTh.Text = "Threshold"
        Me.lbOVWarTh.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbOVWarTh, "The controller gives warning if voltage exceeds the set threshold")
        '
        'chOVWar
        '
        Me.chOVWar.AutoSize = True
        Me.chOVWar.BackColor = System.Drawing.SystemColors.Control
        Me.chOVWar.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chOVWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chOVWar.ForeColor = System.Drawing.Color.Black
        Me.chOVWar.Location = New System.Drawing.Point(277, 263)
        Me.chOVWar.Name = "chOVWar"
        Me.chOVWar.Size = New System.Drawing.Size(15, 14)
        Me.chOVWar.TabIndex = 17
        Me.chOVWar.UseVisualStyleBackColor = False
        '
        'lbOVWar
        '
        Me.lbOVWar.BackColor = System.Drawing.Color.Transparent
        Me.lbOVWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVWar.ForeColor = System.Drawing.Color.Black
        Me.lbOVWar.Location = New System.Drawing.Point(3, 256)
        Me.lbOVWar.Name = "lbOVWar"
        Me.lbOVWar.Size = New System.Drawing.Size(250, 25)
        Me.lbOVWar.TabIndex = 16
        Me.lbOVWar.Text = "Over-voltage Warning"
        Me.lbOVWar.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbOVWar, "If enabled, the controller gives over voltage warning")
        '
        'trOVShutTh
        '
        Me.trOVShutTh.AutoSize = False
        Me.trOVShutTh.Enabled = False
        Me.trOVShutTh.Location = New System.Drawing.Point(268, 221)
        Me.trOVShutTh.Maximum = 350
        Me.trOVShutTh.Minimum = 105
        Me.trOVShutTh.Name = "trOVShutTh"
        Me.trOVShutTh.Size = New System.Drawing.Size(144, 25)
        Me.trOVShutTh.TabIndex = 15
        Me.trOVShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOVShutTh.Value = 250
        '
        'udOVShutTh
        '
        Me.udOVShutTh.BackColor = System.Drawing.Color.White
        Me.udOVShutTh.Enabled = False
        Me.udOVShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOVShutTh.ForeColor = System.Drawing.Color.Black
        Me.udOVShutTh.Location = New System.Drawing.Point(109, 219)
        Me.udOVShutTh.Maximum = New Decimal(New Integer() {350, 0, 0, 0})
        Me.udOVShutTh.Minimum = New Decimal(New Integer() {105, 0, 0, 0})
        Me.udOVShutTh.Name = "udOVShutTh"
        Me.udOVShutTh.Size = New System.Drawing.Size(51, 26)
        Me.udOVShutTh.TabIndex = 14
        Me.udOVShutTh.Value = New Decimal(New Integer() {250, 0, 0, 0})
        '
        'lbOVShutTh
        '
        Me.lbOVShutTh.BackColor = System.Drawing.Color.Transparent
        Me.lbOVShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVShutTh.Location = New System.Drawing.Point(5, 219)
        Me.lbOVShutTh.Name = "lbOVShutTh"
        Me.lbOVShutTh.Size = New System.Drawing.Size(100, 25)
        Me.lbOVShutTh.TabIndex = 13
        Me.lbOVShutTh.Text = "Threshold"
        Me.lbOVShutTh.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbOVShutTh, "The controller takes shutdown action if voltage exceeds the set threshold")
        '
        'chOVShut
        '
        Me.chOVShut.AutoSize = True
        Me.chOVShut.BackColor = System.Drawing.SystemColors.Control
        Me.chOVShut.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chOVShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chOVShut.ForeColor = System.Drawing.Color.Black
        Me.chOVShut.Location = New System.Drawing.Point(277, 196)
        Me.chOVShut.Name = "chOVShut"
        Me.chOVShut.Size = New System.Drawing.Size(15, 14)
        Me.chOVShut.TabIndex = 12
        Me.chOVShut.UseVisualStyleBackColor = False
        '
        'lbOVShut
        '
        Me.lbOVShut.BackColor = System.Drawing.Color.Transparent
        Me.lbOVShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVShut.ForeColor = System.Drawing.Color.Black
        Me.lbOVShut.Location = New System.Drawing.Point(3, 189)
        Me.lbOVShut.Name = "lbOVShut"
        Me.lbOVShut.Size = New System.Drawing.Size(250, 25)
        Me.lbOVShut.TabIndex = 11
        Me.lbOVShut.Text = "Over-voltage Shutdown"
        Me.lbOVShut.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbOVShut, "If enabled, the controller takes over voltage shutdown action")
        '
        'trUVWarTh
        '
        Me.trUVWarTh.AutoSize = False
        Me.trUVWarTh.Enabled = False
        Me.trUVWarTh.Location = New System.Drawing.Point(268, 153)
        Me.trUVWarTh.Maximum = 300
        Me.trUVWarTh.Minimum = 55
        Me.trUVWarTh.Name = "trUVWarTh"
        Me.trUVWarTh.Size = New System.Drawing.Size(148, 25)
        Me.trUVWarTh.TabIndex = 10
        Me.trUVWarTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUVWarTh.Value = 55
        '
        'udUVWarTh
        '
        Me.udUVWarTh.BackColor = System.Drawing.Color.White
        Me.udUVWarTh.Enabled = False
        Me.udUVWarTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUVWarTh.ForeColor = System.Drawing.Color.Black
        Me.udUVWarTh.Location = New System.Drawing.Point(109, 152)
        Me.udUVWarTh.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udUVWarTh.Minimum = New Decimal(New Integer() {55, 0, 0, 0})
        Me.udUVWarTh.Name = "udUVWarTh"
        Me.udUVWarTh.Size = New System.Drawing.Size(51, 26)
        Me.udUVWarTh.TabIndex = 9
        Me.udUVWarTh.Value = New Decimal(New Integer() {55, 0, 0, 0})
        '
        'lbUVWarTh
        '
        Me.lbUVWarTh.BackColor = System.Drawing.Color.Transparent
        Me.lbUVWarTh.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUVWarTh.Location = New System.Drawing.Point(5, 152)
        Me.lbUVWarTh.Name = "lbUVWarTh"
        Me.lbUVWarTh.Size = New System.Drawing.Size(100, 25)
        Me.lbUVWarTh.TabIndex = 8
        Me.lbUVWarTh.Text = "Threshold"
        Me.lbUVWarTh.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbUVWarTh, "The controller gives warning if voltage is below the set threshold")
        '
        'chUVWar
        '
        Me.chUVWar.AutoSize = True
        Me.chUVWar.BackColor = System.Drawing.SystemColors.Control
        Me.chUVWar.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chUVWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chUVWar.ForeColor = System.Drawing.Color.Black
        Me.chUVWar.Location = New System.Drawing.Point(277, 129)
        Me.chUVWar.Name = "chUVWar"
        Me.chUVWar.Size = New System.Drawing.Size(15, 14)
        Me.chUVWar.TabIndex = 7
        Me.chUVWar.UseVisualStyleBackColor = False
        '
        'lbUVWar
        '
        Me.lbUVWar.BackColor = System.Drawing.Color.Transparent
        Me.lbUVWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVWar.ForeColor = System.Drawing.Color.Black
        Me.lbUVWar.Location = New System.Drawing.Point(3, 122)
        Me.lbUVWar.Name = "lbUVWar"
        Me.lbUVWar.Size = New System.Drawing.Size(250, 25)
        Me.lbUVWar.TabIndex = 6
        Me.lbUVWar.Text = "Under-voltage Warning"
        Me.lbUVWar.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbUVWar, "If enabled, the controller gives under voltage warning")
        '
        'trUVShutTh
        '
        Me.trUVShutTh.AutoSize = False
        Me.trUVShutTh.Enabled = False
        Me.trUVShutTh.Location = New System.Drawing.Point(268, 86)
        Me.trUVShutTh.Maximum = 295
        Me.trUVShutTh.Minimum = 50
        Me.trUVShutTh.Name = "trUVShutTh"
        Me.trUVShutTh.Size = New System.Drawing.Size(148, 25)
        Me.trUVShutTh.TabIndex = 5
        Me.trUVShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUVShutTh.Value = 50
        '
        'udUVShutTh
        '
        Me.udUVShutTh.BackColor = System.Drawing.Color.White
        Me.udUVShutTh.Enabled = False
        Me.udUVShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUVShutTh.ForeColor = System.Drawing.Color.Black
        Me.udUVShutTh.Location = New System.Drawing.Point(109, 85)
        Me.udUVShutTh.Maximum = New Decimal(New Integer() {295, 0, 0, 0})
        Me.udUVShutTh.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udUVShutTh.Name = "udUVShutTh"
        Me.udUVShutTh.Size = New System.Drawing.Size(51, 26)
        Me.udUVShutTh.TabIndex = 4
        Me.udUVShutTh.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lbUVShutTh
        '
        Me.lbUVShutTh.BackColor = System.Drawing.Color.Transparent
        Me.lbUVShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVShutTh.Location = New System.Drawing.Point(5, 85)
        Me.lbUVShutTh.Name = "lbUVShutTh"
        Me.lbUVShutTh.Size = New System.Drawing.Size(100, 25)
        Me.lbUVShutTh.TabIndex = 3
        Me.lbUVShutTh.Text = "Threshold"
        Me.lbUVShutTh.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbUVShutTh, "The controller takes shutdown action if voltage is below the set threshold")
        '
        'chUVShut
        '
        Me.chUVShut.AutoSize = True
        Me.chUVShut.BackColor = System.Drawing.SystemColors.Control
        Me.chUVShut.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chUVShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chUVShut.ForeColor = System.Drawing.Color.Black
        Me.chUVShut.Location = New System.Drawing.Point(277, 62)
        Me.chUVShut.Name = "chUVShut"
        Me.chUVShut.Size = New System.Drawing.Size(15, 14)
        Me.chUVShut.TabIndex = 2
        Me.chUVShut.UseVisualStyleBackColor = False
        '
        'lbUVShut
        '
        Me.lbUVShut.BackColor = System.Drawing.Color.Transparent
        Me.lbUVShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVShut.ForeColor = System.Drawing.Color.Black
        Me.lbUVShut.Location = New System.Drawing.Point(3, 55)
        Me.lbUVShut.Name = "lbUVShut"
        Me.lbUVShut.Size = New System.Drawing.Size(250, 25)
        Me.lbUVShut.TabIndex = 1
        Me.lbUVShut.Text = "Under-voltage Shutdown"
        Me.lbUVShut.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbUVShut, "If enabled, the controller takes under voltage shutdown action")
        '
        'lbVoltMon
        '
        Me.lbVoltMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbVoltMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbVoltMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbVoltMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbVoltMon.ForeColor = System.Drawing.Color.Black
        Me.lbVoltMon.Location = New System.Drawing.Point(0, 0)
        Me.lbVoltMon.Name = "lbVoltMon"
        Me.lbVoltMon.Size = New System.Drawing.Size(428, 50)
        Me.lbVoltMon.TabIndex = 0
        Me.lbVoltMon.Text = "Voltage Monitoring"
        Me.lbVoltMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpGenFreqMon
        '
        Me.tpGenFreqMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenFreqMon.Controls.Add(Me.pFreqMon)
        Me.tpGenFreqMon.Location = New System.Drawing.Point(4, 27)
        Me.tpGenFreqMon.Name = "tpGenFreqMon"
        Me.tpGenFreqMon.Size = New System.Drawing.Size(832, 514)
        Me.tpGenFreqMon.TabIndex = 2
        Me.tpGenFreqMon.Text = "Frequency Monitoring"
        Me.tpGenFreqMon.UseVisualStyleBackColor = True
        '
        'pFreqMon
        '
        Me.pFreqMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pFreqMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pFreqMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFreqMon.Controls.Add(Me.PictureBox3)
        Me.pFreqMon.Controls.Add(Me.Label10)
        Me.pFreqMon.Controls.Add(Me.Label9)
        Me.pFreqMon.Controls.Add(Me.Label8)
        Me.pFreqMon.Controls.Add(Me.Label7)
        Me.pFreqMon.Controls.Add(Me.trOFWarTh)
        Me.pFreqMon.Controls.Add(Me.udOFWarTh)
        Me.pFreqMon.Controls.Add(Me.lbOFWarTh)
        Me.pFreqMon.Controls.Add(Me.chOFWar)
        Me.pFreqMon.Controls.Add(Me.lbOFWar)
        Me.pFreqMon.Controls.Add(Me.trOFShutTh)
        Me.pFreqMon.Controls.Add(Me.udOFShutTh)
        Me.pFreqMon.Controls.Add(Me.lbOFShutTh)
        Me.pFreqMon.Controls.Add(Me.chOFShut)
        Me.pFreqMon.Controls.Add(Me.lbOFShut)
        Me.pFreqMon.Controls.Add(Me.trUFWarTh)
        Me.pFreqMon.Controls.Add(Me.udUFWarTh)
        Me.pFreqMon.Controls.Add(Me.lbUFWarTh)
        Me.pFreqMon.Controls.Add(Me.chUFWar)
        Me.pFreqMon.Controls.Add(Me.lbUFWar)
        Me.pFreqMon.Controls.Add(Me.trUFShutTh)
        Me.pFreqMon.Controls.Add(Me.udUFShutTh)
        Me.pFreqMon.Controls.Add(Me.lbUFShutTh)
        Me.pFreqMon.Controls.Add(Me.chUFShut)
        Me.pFreqMon.Controls.Add(Me.lbUFShut)
        Me.pFreqMon.Controls.Add(Me.lbFreqMon)
        Me.pFreqMon.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pFreqMon.ForeColor = System.Drawing.Color.Black
        Me.pFreqMon.Location = New System.Drawing.Point(200, 91)
        Me.pFreqMon.Name = "pFreqMon"
        Me.pFreqMon.Size = New System.Drawing.Size(430, 326)
        Me.pFreqMon.TabIndex = 22
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox3.Image = My.Resources.Resources.freq
        Me.PictureBox3.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 23
        Me.PictureBox3.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(162, 288)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 22)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Hz"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(162, 221)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 22)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Hz"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(162, 154)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 22)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Hz"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(162, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 22)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Hz"
        '
        'trOFWarTh
        '
        Me.trOFWarTh.AutoSize = False
        Me.trOFWarTh.Enabled = False
        Me.trOFWarTh.Location = New System.Drawing.Point(270, 286)
        Me.trOFWarTh.Maximum = 740
        Me.trOFWarTh.Minimum = 250
        Me.trOFWarTh.Name = "trOFWarTh"
        Me.trOFWarTh.Size = New System.Drawing.Size(148, 25)
        Me.trOFWarTh.TabIndex = 20
        Me.trOFWarTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOFWarTh.Value = 250
        '
        'udOFWarTh
        '
        Me.udOFWarTh.BackColor = System.Drawing.Color.White
        Me.udOFWarTh.DecimalPlaces = 1
        Me.udOFWarTh.Enabled = False
        Me.udOFWarTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udOFWarTh.ForeColor = System.Drawing.Color.Black
        Me.udOFWarTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udOFWarTh.Location = New System.Drawing.Point(96, 285)
        Me.udOFWarTh.Maximum = New Decimal(New Integer() {74, 0, 0, 0})
        Me.udOFWarTh.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udOFWarTh.Name = "udOFWarTh"
        Me.udOFWarTh.Size = New System.Drawing.Size(60, 26)
        Me.udOFWarTh.TabIndex = 19
        Me.udOFWarTh.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'lbOFWarTh
        '
        Me.lbOFWarTh.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOFWarTh.ForeColor = System.Drawing.Color.Black
        Me.lbOFWarTh.Location = New System.Drawing.Point(5, 286)
        Me.lbOFWarTh.Name = "lbOFWarTh"
        Me.lbOFWarTh.Size = New System.Drawing.Size(94, 25)
        Me.lbOFWarTh.TabIndex = 18
        Me.lbOFWarTh.Text = "Threshold"
        Me.lbOFWarTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbOFWarTh, "The controller gives warning if frequency exceeds the set threshold")
        '
        'chOFWar
        '
        Me.chOFWar.AutoSize = True
        Me.chOFWar.BackColor = System.Drawing.Color.PapayaWhip
        Me.chOFWar.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chOFWar.ForeColor = System.Drawing.Color.Black
        Me.chOFWar.Location = New System.Drawing.Point(278, 266)
        Me.chOFWar.Name = "chOFWar"
        Me.chOFWar.Size = New System.Drawing.Size(15, 14)
        Me.chOFWar.TabIndex = 17
        Me.chOFWar.UseVisualStyleBackColor = False
        '
        'lbOFWar
        '
        Me.lbOFWar.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOFWar.ForeColor = System.Drawing.Color.Black
        Me.lbOFWar.Location = New System.Drawing.Point(5, 261)
        Me.lbOFWar.Name = "lbOFWar"
        Me.lbOFWar.Size = New System.Drawing.Size(270, 25)
        Me.lbOFWar.TabIndex = 16
        Me.lbOFWar.Text = "Over-frequency Warning"
        Me.lbOFWar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbOFWar, "If enabled, the controller takes over frequency warning")
        '
        'trOFShutTh
        '
        Me.trOFShutTh.AutoSize = False
        Me.trOFShutTh.Enabled = False
        Me.trOFShutTh.Location = New System.Drawing.Point(270, 219)
        Me.trOFShutTh.Maximum = 750
        Me.trOFShutTh.Minimum = 260
        Me.trOFShutTh.Name = "trOFShutTh"
        Me.trOFShutTh.Size = New System.Drawing.Size(148, 25)
        Me.trOFShutTh.TabIndex = 15
        Me.trOFShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOFShutTh.Value = 260
        '
        'udOFShutTh
        '
        Me.udOFShutTh.BackColor = System.Drawing.Color.White
        Me.udOFShutTh.DecimalPlaces = 1
        Me.udOFShutTh.Enabled = False
        Me.udOFShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udOFShutTh.ForeColor = System.Drawing.Color.Black
        Me.udOFShutTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udOFShutTh.Location = New System.Drawing.Point(96, 218)
        Me.udOFShutTh.Maximum = New Decimal(New Integer() {75, 0, 0, 0})
        Me.udOFShutTh.Minimum = New Decimal(New Integer() {26, 0, 0, 0})
        Me.udOFShutTh.Name = "udOFShutTh"
        Me.udOFShutTh.Size = New System.Drawing.Size(60, 26)
        Me.udOFShutTh.TabIndex = 14
        Me.udOFShutTh.Value = New Decimal(New Integer() {26, 0, 0, 0})
        '
        'lbOFShutTh
        '
        Me.lbOFShutTh.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOFShutTh.ForeColor = System.Drawing.Color.Black
        Me.lbOFShutTh.Location = New System.Drawing.Point(5, 219)
        Me.lbOFShutTh.Name = "lbOFShutTh"
        Me.lbOFShutTh.Size = New System.Drawing.Size(94, 25)
        Me.lbOFShutTh.TabIndex = 13
        Me.lbOFShutTh.Text = "Threshold"
        Me.lbOFShutTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbOFShutTh, "The controller takes shutdown action if frequency exceeds the set threshold")
        '
        'chOFShut
        '
        Me.chOFShut.AutoSize = True
        Me.chOFShut.BackColor = System.Drawing.Color.PapayaWhip
        Me.chOFShut.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chOFShut.ForeColor = System.Drawing.Color.Black
        Me.chOFShut.Location = New System.Drawing.Point(278, 200)
        Me.chOFShut.Name = "chOFShut"
        Me.chOFShut.Size = New System.Drawing.Size(15, 14)
        Me.chOFShut.TabIndex = 12
        Me.chOFShut.UseVisualStyleBackColor = False
        '
        'lbOFShut
        '
        Me.lbOFShut.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOFShut.ForeColor = System.Drawing.Color.Black
        Me.lbOFShut.Location = New System.Drawing.Point(5, 194)
        Me.lbOFShut.Name = "lbOFShut"
        Me.lbOFShut.Size = New System.Drawing.Size(270, 25)
        Me.lbOFShut.TabIndex = 11
        Me.lbOFShut.Text = "Over-frequency Shutdown"
        Me.lbOFShut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbOFShut, "If enabled, the controller takes over frequency shutdown action")
        '
        'trUFWarTh
        '
        Me.trUFWarTh.AutoSize = False
        Me.trUFWarTh.Enabled = False
        Me.trUFWarTh.Location = New System.Drawing.Point(270, 152)
        Me.trUFWarTh.Maximum = 600
        Me.trUFWarTh.Minimum = 110
        Me.trUFWarTh.Name = "trUFWarTh"
        Me.trUFWarTh.Size = New System.Drawing.Size(148, 25)
        Me.trUFWarTh.TabIndex = 10
        Me.trUFWarTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUFWarTh.Value = 110
        '
        'udUFWarTh
        '
        Me.udUFWarTh.BackColor = System.Drawing.Color.White
        Me.udUFWarTh.DecimalPlaces = 1
        Me.udUFWarTh.Enabled = False
        Me.udUFWarTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUFWarTh.ForeColor = System.Drawing.Color.Black
        Me.udUFWarTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udUFWarTh.Location = New System.Drawing.Point(96, 150)
        Me.udUFWarTh.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udUFWarTh.Minimum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.udUFWarTh.Name = "udUFWarTh"
        Me.udUFWarTh.Size = New System.Drawing.Size(60, 26)
        Me.udUFWarTh.TabIndex = 9
        Me.udUFWarTh.Value = New Decimal(New Integer() {11, 0, 0, 0})
        '
        'lbUFWarTh
        '
        Me.lbUFWarTh.BackColor = System.Drawing.Color.Transparent
        Me.lbUFWarTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUFWarTh.ForeColor = System.Drawing.Color.Black
        Me.lbUFWarTh.Location = New System.Drawing.Point(5, 152)
        Me.lbUFWarTh.Name = "lbUFWarTh"
        Me.lbUFWarTh.Size = New System.Drawing.Size(94, 25)
        Me.lbUFWarTh.TabIndex = 8
        Me.lbUFWarTh.Text = "Threshold"
        Me.lbUFWarTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbUFWarTh, "The controller gives warning if frequency is below the set threshold")
        '
        'chUFWar
        '
        Me.chUFWar.AutoSize = True
        Me.chUFWar.BackColor = System.Drawing.SystemColors.Control
        Me.chUFWar.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chUFWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chUFWar.ForeColor = System.Drawing.Color.Black
        Me.chUFWar.Location = New System.Drawing.Point(278, 133)
        Me.chUFWar.Name = "chUFWar"
        Me.chUFWar.Size = New System.Drawing.Size(15, 14)
        Me.chUFWar.TabIndex = 7
        Me.chUFWar.UseVisualStyleBackColor = False
        '
        'lbUFWar
        '
        Me.lbUFWar.BackColor = System.Drawing.Color.Transparent
        Me.lbUFWar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUFWar.ForeColor = System.Drawing.Color.Black
        Me.lbUFWar.Location = New System.Drawing.Point(5, 127)
        Me.lbUFWar.Name = "lbUFWar"
        Me.lbUFWar.Size = New System.Drawing.Size(270, 25)
        Me.lbUFWar.TabIndex = 6
        Me.lbUFWar.Text = "Under-frequency Warning"
        Me.lbUFWar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbUFWar, "If enabled, the controller gives under frequency warning")
        '
        'trUFShutTh
        '
        Me.trUFShutTh.AutoSize = False
        Me.trUFShutTh.Enabled = False
        Me.trUFShutTh.Location = New System.Drawing.Point(270, 85)
        Me.trUFShutTh.Maximum = 590
        Me.trUFShutTh.Minimum = 100
        Me.trUFShutTh.Name = "trUFShutTh"
        Me.trUFShutTh.Size = New System.Drawing.Size(148, 25)
        Me.trUFShutTh.TabIndex = 5
        Me.trUFShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUFShutTh.Value = 100
        '
        'udUFShutTh
        '
        Me.udUFShutTh.BackColor = System.Drawing.Color.White
        Me.udUFShutTh.DecimalPlaces = 1
        Me.udUFShutTh.Enabled = False
        Me.udUFShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUFShutTh.ForeColor = System.Drawing.Color.Black
        Me.udUFShutTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udUFShutTh.Location = New System.Drawing.Point(96, 84)
        Me.udUFShutTh.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.udUFShutTh.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udUFShutTh.Name = "udUFShutTh"
        Me.udUFShutTh.Size = New System.Drawing.Size(60, 26)
        Me.udUFShutTh.TabIndex = 4
        Me.udUFShutTh.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lbUFShutTh
        '
        Me.lbUFShutTh.BackColor = System.Drawing.Color.Transparent
        Me.lbUFShutTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUFShutTh.ForeColor = System.Drawing.Color.Black
        Me.lbUFShutTh.Location = New System.Drawing.Point(5, 85)
        Me.lbUFShutTh.Name = "lbUFShutTh"
        Me.lbUFShutTh.Size = New System.Drawing.Size(94, 25)
        Me.lbUFShutTh.TabIndex = 3
        Me.lbUFShutTh.Text = "Threshold"
        Me.lbUFShutTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbUFShutTh, "The controller takes shutdown action if frequency is below the set threshold")
        '
        'chUFShut
        '
        Me.chUFShut.AutoSize = True
        Me.chUFShut.BackColor = System.Drawing.Color.PapayaWhip
        Me.chUFShut.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chUFShut.ForeColor = System.Drawing.Color.Black
        Me.chUFShut.Location = New System.Drawing.Point(278, 66)
        Me.chUFShut.Name = "chUFShut"
        Me.chUFShut.Size = New System.Drawing.Size(15, 14)
        Me.chUFShut.TabIndex = 2
        Me.chUFShut.UseVisualStyleBackColor = False
        '
        'lbUFShut
        '
        Me.lbUFShut.BackColor = System.Drawing.Color.Transparent
        Me.lbUFShut.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUFShut.ForeColor = System.Drawing.Color.Black
        Me.lbUFShut.Location = New System.Drawing.Point(5, 60)
        Me.lbUFShut.Name = "lbUFShut"
        Me.lbUFShut.Size = New System.Drawing.Size(259, 25)
        Me.lbUFShut.TabIndex = 1
        Me.lbUFShut.Text = "Under-frequency Shutdown"
        Me.lbUFShut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbUFShut, "If enabled, the controller takes under frequency shutdown action")
        '
        'lbFreqMon
        '
        Me.lbFreqMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbFreqMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFreqMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbFreqMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbFreqMon.ForeColor = System.Drawing.Color.Black
        Me.lbFreqMon.Location = New System.Drawing.Point(0, 0)
        Me.lbFreqMon.Name = "lbFreqMon"
        Me.lbFreqMon.Size = New System.Drawing.Size(428, 50)
        Me.lbFreqMon.TabIndex = 0
        Me.lbFreqMon.Text = "         Frequency Monitoring     "
        Me.lbFreqMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpGenCurrMon
        '
        Me.tpGenCurrMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenCurrMon.Controls.Add(Me.pCurrMon)
        Me.tpGenCurrMon.Location = New System.Drawing.Point(4, 27)
        Me.tpGenCurrMon.Name = "tpGenCurrMon"
        Me.tpGenCurrMon.Size = New System.Drawing.Size(832, 514)
        Me.tpGenCurrMon.TabIndex = 3
        Me.tpGenCurrMon.Text = "Current Monitoring"
        Me.tpGenCurrMon.UseVisualStyleBackColor = True
        '
        'pCurrMon
        '
        Me.pCurrMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pCurrMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pCurrMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCurrMon.Controls.Add(Me.GrossOverCurrentPanel)
        Me.pCurrMon.Controls.Add(Me.UnbalancedLoad)
        Me.pCurrMon.Controls.Add(Me.pCTLocation)
        Me.pCurrMon.Controls.Add(Me.pCM)
        Me.pCurrMon.Controls.Add(Me.udFLRate)
        Me.pCurrMon.Controls.Add(Me.PictureBox2)
        Me.pCurrMon.Controls.Add(Me.trFLRate)
        Me.pCurrMon.Controls.Add(Me.lbFLRate)
        Me.pCurrMon.Controls.Add(Me.trCTPri)
        Me.pCurrMon.Controls.Add(Me.udCTPri)
        Me.pCurrMon.Controls.Add(Me.lbCTPri)
        Me.pCurrMon.Controls.Add(Me.lbCurrMon)
        Me.pCurrMon.Controls.Add(Me.Label16)
        Me.pCurrMon.Controls.Add(Me.Label11)
        Me.pCurrMon.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.pCurrMon.ForeColor = System.Drawing.Color.Black
        Me.pCurrMon.Location = New System.Drawing.Point(165, 109)
        Me.pCurrMon.Name = "pCurrMon"
        Me.pCurrMon.Size = New System.Drawing.Size(500, 256)
        Me.pCurrMon.TabIndex = 23
        '
        'GrossOverCurrentPanel
        '
        Me.GrossOverCurrentPanel.Controls.Add(Me.Label24)
        Me.GrossOverCurrentPanel.Controls.Add(Me.trGrossOverCurrent)
        Me.GrossOverCurrentPanel.Controls.Add(Me.udGrossOverCurrent)
        Me.GrossOverCurrentPanel.Controls.Add(Me.lblGrossOverCurrent)
        Me.GrossOverCurrentPanel.Location = New System.Drawing.Point(1, 251)
        Me.GrossOverCurrentPanel.Name = "GrossOverCurrentPanel"
        Me.GrossOverCurrentPanel.Size = New System.Drawing.Size(493, 36)
        Me.GrossOverCurrentPanel.TabIndex = 41
        Me.GrossOverCurrentPanel.Visible = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(285, 7)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 20)
        Me.Label24.TabIndex = 35
        Me.Label24.Text = "%"
        '
        'trGrossOverCurrent
        '
        Me.trGrossOverCurrent.AutoSize = False
        Me.trGrossOverCurrent.Location = New System.Drawing.Point(329, 5)
        Me.trGrossOverCurrent.Maximum = 120
        Me.trGrossOverCurrent.Minimum = 101
        Me.trGrossOverCurrent.Name = "trGrossOverCurrent"
        Me.trGrossOverCurrent.Size = New System.Drawing.Size(150, 25)
        Me.trGrossOverCurrent.TabIndex = 34
        Me.trGrossOverCurrent.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trGrossOverCurrent.Value = 101
        '
        'udGrossOverCurrent
        '
        Me.udGrossOverCurrent.BackColor = System.Drawing.Color.White
        Me.udGrossOverCurrent.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGrossOverCurrent.ForeColor = System.Drawing.Color.Black
        Me.udGrossOverCurrent.Location = New System.Drawing.Point(210, 5)
        Me.udGrossOverCurrent.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.udGrossOverCurrent.Minimum = New Decimal(New Integer() {101, 0, 0, 0})
        Me.udGrossOverCurrent.Name = "udGrossOverCurrent"
        Me.udGrossOverCurrent.Size = New System.Drawing.Size(67, 26)
        Me.udGrossOverCurrent.TabIndex = 33
        Me.udGrossOverCurrent.Value = New Decimal(New Integer() {101, 0, 0, 0})
        '
        'lblGrossOverCurrent
        '
        Me.lblGrossOverCurrent.BackColor = System.Drawing.Color.Transparent
        Me.lblGrossOverCurrent.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblGrossOverCurrent.ForeColor = System.Drawing.Color.Black
        Me.lblGrossOverCurrent.Location = New System.Drawing.Point(4, 5)
        Me.lblGrossOverCurrent.Name = "lblGrossOverCurrent"
        Me.lblGrossOverCurrent.Size = New System.Drawing.Size(203, 25)
        Me.lblGrossOverCurrent.TabIndex = 32
        Me.lblGrossOverCurrent.Text = "Gross Over Current Thresh"
        Me.lblGrossOverCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lblGrossOverCurrent, "The percentage value of current above the set Full load current which results in a" & _
                "n instant engine shutdown action.")
        '
        'UnbalancedLoad
        '
        Me.UnbalancedLoad.Controls.Add(Me.Label5)
        Me.UnbalancedLoad.Controls.Add(Me.trLoadUnbalActThresh)
        Me.UnbalancedLoad.Controls.Add(Me.udLoadUnbalActThresh)
        Me.UnbalancedLoad.Controls.Add(Me.lblLoadUnbalActThresh)
        Me.UnbalancedLoad.Location = New System.Drawing.Point(2, 325)
        Me.UnbalancedLoad.Name = "UnbalancedLoad"
        Me.UnbalancedLoad.Size = New System.Drawing.Size(493, 36)
        Me.UnbalancedLoad.TabIndex = 40
        Me.UnbalancedLoad.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(285, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 20)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "%"
        '
        'trLoadUnbalActThresh
        '
        Me.trLoadUnbalActThresh.AutoSize = False
        Me.trLoadUnbalActThresh.Location = New System.Drawing.Point(329, 5)
        Me.trLoadUnbalActThresh.Maximum = 50
        Me.trLoadUnbalActThresh.Name = "trLoadUnbalActThresh"
        Me.trLoadUnbalActThresh.Size = New System.Drawing.Size(150, 25)
        Me.trLoadUnbalActThresh.TabIndex = 34
        Me.trLoadUnbalActThresh.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udLoadUnbalActThresh
        '
        Me.udLoadUnbalActThresh.BackColor = System.Drawing.Color.White
        Me.udLoadUnbalActThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadUnbalActThresh.ForeColor = System.Drawing.Color.Black
        Me.udLoadUnbalActThresh.Location = New System.Drawing.Point(210, 5)
        Me.udLoadUnbalActThresh.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udLoadUnbalActThresh.Name = "udLoadUnbalActThresh"
        Me.udLoadUnbalActThresh.Size = New System.Drawing.Size(67, 26)
        Me.udLoadUnbalActThresh.TabIndex = 33
        Me.udLoadUnbalActThresh.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'lblLoadUnbalActThresh
        '
        Me.lblLoadUnbalActThresh.BackColor = System.Drawing.Color.Transparent
        Me.lblLoadUnbalActThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLoadUnbalActThresh.ForeColor = System.Drawing.Color.Black
        Me.lblLoadUnbalActThresh.Location = New System.Drawing.Point(4, 5)
        Me.lblLoadUnbalActThresh.Name = "lblLoadUnbalActThresh"
        Me.lblLoadUnbalActThresh.Size = New System.Drawing.Size(203, 25)
        Me.lblLoadUnbalActThresh.TabIndex = 32
        Me.lblLoadUnbalActThresh.Text = "Unbalance Load Act Thresh"
        Me.lblLoadUnbalActThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lblLoadUnbalActThresh, "Threshold above which Unbalance Alarm monitoring should start when load on all ph" & _
                "ases is more than this threshold. ")
        '
        'pCTLocation
        '
        Me.pCTLocation.Controls.Add(Me.lblCTLocation)
        Me.pCTLocation.Controls.Add(Me.cbCTLocation)
        Me.pCTLocation.Location = New System.Drawing.Point(1, 286)
        Me.pCTLocation.Name = "pCTLocation"
        Me.pCTLocation.Size = New System.Drawing.Size(499, 39)
        Me.pCTLocation.TabIndex = 41
        '
        'lblCTLocation
        '
        Me.lblCTLocation.BackColor = System.Drawing.Color.Transparent
        Me.lblCTLocation.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblCTLocation.ForeColor = System.Drawing.Color.Black
        Me.lblCTLocation.Location = New System.Drawing.Point(4, 8)
        Me.lblCTLocation.Name = "lblCTLocation"
        Me.lblCTLocation.Size = New System.Drawing.Size(185, 25)
        Me.lblCTLocation.TabIndex = 13
        Me.lblCTLocation.Text = "CT Location"
        Me.lblCTLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lblCTLocation, "Location of the current transformer in panel wiring")
        '
        'cbCTLocation
        '
        Me.cbCTLocation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbCTLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCTLocation.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbCTLocation.ForeColor = System.Drawing.Color.Black
        Me.cbCTLocation.FormattingEnabled = True
        Me.cbCTLocation.Items.AddRange(New Object() {"On Alt Output Cable", "On Load Cable"})
        Me.cbCTLocation.Location = New System.Drawing.Point(210, 3)
        Me.cbCTLocation.Name = "cbCTLocation"
        Me.cbCTLocation.Size = New System.Drawing.Size(225, 30)
        Me.cbCTLocation.TabIndex = 14
        '
        'pCM
        '
        Me.pCM.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pCM.Controls.Add(Me.pEngCTcorrectn)
        Me.pCM.Controls.Add(Me.lbOCDelay)
        Me.pCM.Controls.Add(Me.Label18)
        Me.pCM.Controls.Add(Me.lbOCTh)
        Me.pCM.Controls.Add(Me.udOCTh)
        Me.pCM.Controls.Add(Me.trOCTh)
        Me.pCM.Controls.Add(Me.trLoadUnbalDelay)
        Me.pCM.Controls.Add(Me.udOCDelay)
        Me.pCM.Controls.Add(Me.udLoadUnbalDelay)
        Me.pCM.Controls.Add(Me.trOCDelay)
        Me.pCM.Controls.Add(Me.trLoadUnbalTh)
        Me.pCM.Controls.Add(Me.cbOCAction)
        Me.pCM.Controls.Add(Me.udLoadUnbalTh)
        Me.pCM.Controls.Add(Me.lbOCAction)
        Me.pCM.Controls.Add(Me.cbLoadUnbalAction)
        Me.pCM.Controls.Add(Me.lbLoadUnbalThUnit)
        Me.pCM.Controls.Add(Me.lbLoadUnbalDelayUnit)
        Me.pCM.Controls.Add(Me.cbCTLoc)
        Me.pCM.Controls.Add(Me.lbLoadUnbalTh)
        Me.pCM.Controls.Add(Me.lbLoadUnbalAction)
        Me.pCM.Controls.Add(Me.lbLoadUnbalDelay)
        Me.pCM.Controls.Add(Me.lbCTLoc)
        Me.pCM.Controls.Add(Me.Label17)
        Me.pCM.Location = New System.Drawing.Point(3, 84)
        Me.pCM.Name = "pCM"
        Me.pCM.Size = New System.Drawing.Size(497, 202)
        Me.pCM.TabIndex = 39
        '
        'pEngCTcorrectn
        '
        Me.pEngCTcorrectn.Controls.Add(Me.udCTCalibFac)
        Me.pEngCTcorrectn.Controls.Add(Me.trCTCalibFac)
        Me.pEngCTcorrectn.Controls.Add(Me.lblCTCalibFac)
        Me.pEngCTcorrectn.Location = New System.Drawing.Point(3, 99)
        Me.pEngCTcorrectn.Name = "pEngCTcorrectn"
        Me.pEngCTcorrectn.Size = New System.Drawing.Size(496, 37)
        Me.pEngCTcorrectn.TabIndex = 39
        Me.pEngCTcorrectn.Visible = False
        '
        'udCTCalibFac
        '
        Me.udCTCalibFac.BackColor = System.Drawing.Color.White
        Me.udCTCalibFac.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udCTCalibFac.DecimalPlaces = 3
        Me.udCTCalibFac.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCTCalibFac.ForeColor = System.Drawing.Color.Black
        Me.udCTCalibFac.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.udCTCalibFac.Location = New System.Drawing.Point(207, 5)
        Me.udCTCalibFac.Maximum = New Decimal(New Integer() {1100, 0, 0, 196608})
        Me.udCTCalibFac.Minimum = New Decimal(New Integer() {900, 0, 0, 196608})
        Me.udCTCalibFac.Name = "udCTCalibFac"
        Me.udCTCalibFac.Size = New System.Drawing.Size(67, 26)
        Me.udCTCalibFac.TabIndex = 35
        Me.udCTCalibFac.Value = New Decimal(New Integer() {1000, 0, 0, 196608})
        '
        'trCTCalibFac
        '
        Me.trCTCalibFac.AutoSize = False
        Me.trCTCalibFac.Location = New System.Drawing.Point(326, 5)
        Me.trCTCalibFac.Maximum = 1100
        Me.trCTCalibFac.Minimum = 900
        Me.trCTCalibFac.Name = "trCTCalibFac"
        Me.trCTCalibFac.Size = New System.Drawing.Size(150, 23)
        Me.trCTCalibFac.TabIndex = 36
        Me.trCTCalibFac.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCTCalibFac.Value = 1000
        '
        'lblCTCalibFac
        '
        Me.lblCTCalibFac.BackColor = System.Drawing.Color.Transparent
        Me.lblCTCalibFac.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblCTCalibFac.ForeColor = System.Drawing.Color.Black
        Me.lblCTCalibFac.Location = New System.Drawing.Point(0, 6)
        Me.lblCTCalibFac.Name = "lblCTCalibFac"
        Me.lblCTCalibFac.Size = New System.Drawing.Size(202, 25)
        Me.lblCTCalibFac.TabIndex = 34
        Me.lblCTCalibFac.Text = "CT Correction Factor"
        Me.lblCTCalibFac.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lblCTCalibFac, "A multiplier factor that may be used for the calibration purpose")
        '
        'lbOCDelay
        '
        Me.lbOCDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbOCDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOCDelay.ForeColor = System.Drawing.Color.Black
        Me.lbOCDelay.Location = New System.Drawing.Point(4, 71)
        Me.lbOCDelay.Name = "lbOCDelay"
        Me.lbOCDelay.Size = New System.Drawing.Size(202, 25)
        Me.lbOCDelay.TabIndex = 10
        Me.lbOCDelay.Text = "Over-current Delay"
        Me.lbOCDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbOCDelay, "Time duration for which the controller monitors over current before raising an a" & _
                "larm")
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(284, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 20)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "sec"
        '
        'lbOCTh
        '
        Me.lbOCTh.BackColor = System.Drawing.Color.Transparent
        Me.lbOCTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOCTh.ForeColor = System.Drawing.Color.Black
        Me.lbOCTh.Location = New System.Drawing.Point(4, 39)
        Me.lbOCTh.Name = "lbOCTh"
        Me.lbOCTh.Size = New System.Drawing.Size(202, 25)
        Me.lbOCTh.TabIndex = 7
        Me.lbOCTh.Text = "Over-current Threshold"
        Me.lbOCTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbOCTh, "The controller takes set action if the current exceeds the set threshold")
        '
        'udOCTh
        '
        Me.udOCTh.BackColor = System.Drawing.Color.White
        Me.udOCTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOCTh.ForeColor = System.Drawing.Color.Black
        Me.udOCTh.Location = New System.Drawing.Point(210, 40)
        Me.udOCTh.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.udOCTh.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udOCTh.Name = "udOCTh"
        Me.udOCTh.Size = New System.Drawing.Size(67, 26)
        Me.udOCTh.TabIndex = 8
        Me.udOCTh.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'trOCTh
        '
        Me.trOCTh.AutoSize = False
        Me.trOCTh.Location = New System.Drawing.Point(329, 40)
        Me.trOCTh.Maximum = 10000
        Me.trOCTh.Minimum = 5
        Me.trOCTh.Name = "trOCTh"
        Me.trOCTh.Size = New System.Drawing.Size(150, 25)
        Me.trOCTh.TabIndex = 9
        Me.trOCTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOCTh.Value = 50
        '
        'trLoadUnbalDelay
        '
        Me.trLoadUnbalDelay.AutoSize = False
        Me.trLoadUnbalDelay.Location = New System.Drawing.Point(329, 171)
        Me.trLoadUnbalDelay.Maximum = 600
        Me.trLoadUnbalDelay.Name = "trLoadUnbalDelay"
        Me.trLoadUnbalDelay.Size = New System.Drawing.Size(150, 25)
        Me.trLoadUnbalDelay.TabIndex = 31
        Me.trLoadUnbalDelay.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udOCDelay
        '
        Me.udOCDelay.BackColor = System.Drawing.Color.White
        Me.udOCDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOCDelay.ForeColor = System.Drawing.Color.Black
        Me.udOCDelay.Location = New System.Drawing.Point(210, 71)
        Me.udOCDelay.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udOCDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udOCDelay.Name = "udOCDelay"
        Me.udOCDelay.Size = New System.Drawing.Size(67, 26)
        Me.udOCDelay.TabIndex = 11
        Me.udOCDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udLoadUnbalDelay
        '
        Me.udLoadUnbalDelay.BackColor = System.Drawing.Color.White
        Me.udLoadUnbalDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadUnbalDelay.ForeColor = System.Drawing.Color.Black
        Me.udLoadUnbalDelay.Location = New System.Drawing.Point(210, 171)
        Me.udLoadUnbalDelay.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udLoadUnbalDelay.Name = "udLoadUnbalDelay"
        Me.udLoadUnbalDelay.Size = New System.Drawing.Size(67, 26)
        Me.udLoadUnbalDelay.TabIndex = 30
        '
        'trOCDelay
        '
        Me.trOCDelay.AutoSize = False
        Me.trOCDelay.Location = New System.Drawing.Point(329, 69)
        Me.trOCDelay.Maximum = 600
        Me.trOCDelay.Minimum = 1
        Me.trOCDelay.Name = "trOCDelay"
        Me.trOCDelay.Size = New System.Drawing.Size(150, 25)
        Me.trOCDelay.TabIndex = 12
        Me.trOCDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOCDelay.Value = 1
        '
        'trLoadUnbalTh
        '
        Me.trLoadUnbalTh.AutoSize = False
        Me.trLoadUnbalTh.Location = New System.Drawing.Point(329, 142)
        Me.trLoadUnbalTh.Maximum = 100
        Me.trLoadUnbalTh.Name = "trLoadUnbalTh"
        Me.trLoadUnbalTh.Size = New System.Drawing.Size(150, 25)
        Me.trLoadUnbalTh.TabIndex = 27
        Me.trLoadUnbalTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLoadUnbalTh.Value = 1
        '
        'cbOCAction
        '
        Me.cbOCAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbOCAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOCAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbOCAction.ForeColor = System.Drawing.Color.Black
        Me.cbOCAction.FormattingEnabled = True
        Me.cbOCAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbOCAction.Location = New System.Drawing.Point(210, 5)
        Me.cbOCAction.Name = "cbOCAction"
        Me.cbOCAction.Size = New System.Drawing.Size(159, 30)
        Me.cbOCAction.TabIndex = 14
        '
        'udLoadUnbalTh
        '
        Me.udLoadUnbalTh.BackColor = System.Drawing.Color.White
        Me.udLoadUnbalTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadUnbalTh.ForeColor = System.Drawing.Color.Black
        Me.udLoadUnbalTh.Location = New System.Drawing.Point(210, 140)
        Me.udLoadUnbalTh.Name = "udLoadUnbalTh"
        Me.udLoadUnbalTh.Size = New System.Drawing.Size(67, 26)
        Me.udLoadUnbalTh.TabIndex = 26
        Me.udLoadUnbalTh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbOCAction
        '
        Me.lbOCAction.BackColor = System.Drawing.Color.Transparent
        Me.lbOCAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOCAction.ForeColor = System.Drawing.Color.Black
        Me.lbOCAction.Location = New System.Drawing.Point(4, 10)
        Me.lbOCAction.Name = "lbOCAction"
        Me.lbOCAction.Size = New System.Drawing.Size(202, 25)
        Me.lbOCAction.TabIndex = 13
        Me.lbOCAction.Text = "Over-current Action"
        Me.lbOCAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbOCAction, "Set action to be taken by controller when over current is detected")
        '
        'cbLoadUnbalAction
        '
        Me.cbLoadUnbalAction.BackColor = System.Drawing.SystemColors.Control
        Me.cbLoadUnbalAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLoadUnbalAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLoadUnbalAction.ForeColor = System.Drawing.Color.Black
        Me.cbLoadUnbalAction.FormattingEnabled = True
        Me.cbLoadUnbalAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbLoadUnbalAction.Location = New System.Drawing.Point(210, 103)
        Me.cbLoadUnbalAction.Name = "cbLoadUnbalAction"
        Me.cbLoadUnbalAction.Size = New System.Drawing.Size(140, 30)
        Me.cbLoadUnbalAction.TabIndex = 25
        Me.ttGenerator.SetToolTip(Me.cbLoadUnbalAction, "The unbalanced load event gets triggered when " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10" & _
                "0 x [ ((max kW from R, Y, B)-(min kW from R, Y, B)) / (max kW load allowed per p" & _
                "hase assuming 100% rated load) ]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is greater than this parameter.")
        '
        'lbLoadUnbalThUnit
        '
        Me.lbLoadUnbalThUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalThUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalThUnit.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalThUnit.Location = New System.Drawing.Point(284, 144)
        Me.lbLoadUnbalThUnit.Name = "lbLoadUnbalThUnit"
        Me.lbLoadUnbalThUnit.Size = New System.Drawing.Size(26, 20)
        Me.lbLoadUnbalThUnit.TabIndex = 28
        Me.lbLoadUnbalThUnit.Text = "%"
        '
        'lbLoadUnbalDelayUnit
        '
        Me.lbLoadUnbalDelayUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalDelayUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalDelayUnit.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalDelayUnit.Location = New System.Drawing.Point(282, 174)
        Me.lbLoadUnbalDelayUnit.Name = "lbLoadUnbalDelayUnit"
        Me.lbLoadUnbalDelayUnit.Size = New System.Drawing.Size(33, 20)
        Me.lbLoadUnbalDelayUnit.TabIndex = 32
        Me.lbLoadUnbalDelayUnit.Text = "sec"
        '
        'cbCTLoc
        '
        Me.cbCTLoc.BackColor = System.Drawing.Color.Gainsboro
        Me.cbCTLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCTLoc.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCTLoc.FormattingEnabled = True
        Me.cbCTLoc.Items.AddRange(New Object() {"Generator", "Load"})
        Me.cbCTLoc.Location = New System.Drawing.Point(210, 106)
        Me.cbCTLoc.Name = "cbCTLoc"
        Me.cbCTLoc.Size = New System.Drawing.Size(140, 26)
        Me.cbCTLoc.TabIndex = 38
        Me.cbCTLoc.Visible = False
        '
        'lbLoadUnbalTh
        '
        Me.lbLoadUnbalTh.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalTh.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalTh.Location = New System.Drawing.Point(4, 139)
        Me.lbLoadUnbalTh.Name = "lbLoadUnbalTh"
        Me.lbLoadUnbalTh.Size = New System.Drawing.Size(202, 25)
        Me.lbLoadUnbalTh.TabIndex = 22
        Me.lbLoadUnbalTh.Text = "Unbalanced Load Threshold"
        Me.lbLoadUnbalTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbLoadUnbalTh, "The unbalanced load event gets triggered when 100 x [ ((max kW from R/Y/B)-(min k" & _
                "W from R/Y/B)) / (max kW load allowed per phase assuming 100% rated load) ]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is grea" & _
                "ter than the set threshold")
        '
        'lbLoadUnbalAction
        '
        Me.lbLoadUnbalAction.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalAction.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalAction.Location = New System.Drawing.Point(4, 105)
        Me.lbLoadUnbalAction.Name = "lbLoadUnbalAction"
        Me.lbLoadUnbalAction.Size = New System.Drawing.Size(202, 25)
        Me.lbLoadUnbalAction.TabIndex = 24
        Me.lbLoadUnbalAction.Text = "Unbalanced Load Action"
        Me.lbLoadUnbalAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbLoadUnbalAction, "Set action to be taken by controller when unbalanced load is detected")
        '
        'lbLoadUnbalDelay
        '
        Me.lbLoadUnbalDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalDelay.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalDelay.Location = New System.Drawing.Point(4, 171)
        Me.lbLoadUnbalDelay.Name = "lbLoadUnbalDelay"
        Me.lbLoadUnbalDelay.Size = New System.Drawing.Size(202, 25)
        Me.lbLoadUnbalDelay.TabIndex = 29
        Me.lbLoadUnbalDelay.Text = "Unbalanced Load Delay"
        Me.lbLoadUnbalDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbLoadUnbalDelay, "Time duration for which the controller monitors percentage unbalanced load before" & _
                " raising an alarm")
        '
        'lbCTLoc
        '
        Me.lbCTLoc.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCTLoc.Location = New System.Drawing.Point(4, 106)
        Me.lbCTLoc.Name = "lbCTLoc"
        Me.lbCTLoc.Size = New System.Drawing.Size(202, 25)
        Me.lbCTLoc.TabIndex = 37
        Me.lbCTLoc.Text = "CT Location"
        Me.lbCTLoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbCTLoc.Visible = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(284, 44)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 20)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Amp"
        '
        'udFLRate
        '
        Me.udFLRate.BackColor = System.Drawing.Color.White
        Me.udFLRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFLRate.ForeColor = System.Drawing.Color.Black
        Me.udFLRate.Location = New System.Drawing.Point(211, 85)
        Me.udFLRate.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udFLRate.Name = "udFLRate"
        Me.udFLRate.Size = New System.Drawing.Size(67, 26)
    End Sub

End Class
