Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'tbINLy7
        '
        Me.tbINLy7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLy7.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLy7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLy7.ForeColor = System.Drawing.Color.Black
        Me.tbINLy7.Location = New System.Drawing.Point(520, 81)
        Me.tbINLy7.MaxLength = 4
        Me.tbINLy7.Name = "tbINLy7"
        Me.tbINLy7.Size = New System.Drawing.Size(62, 23)
        Me.tbINLy7.TabIndex = 38
        Me.tbINLy7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLy8
        '
        Me.tbINLy8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLy8.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLy8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLy8.ForeColor = System.Drawing.Color.Black
        Me.tbINLy8.Location = New System.Drawing.Point(590, 81)
        Me.tbINLy8.MaxLength = 4
        Me.tbINLy8.Name = "tbINLy8"
        Me.tbINLy8.Size = New System.Drawing.Size(62, 23)
        Me.tbINLy8.TabIndex = 39
        Me.tbINLy8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLy9
        '
        Me.tbINLy9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLy9.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLy9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLy9.ForeColor = System.Drawing.Color.Black
        Me.tbINLy9.Location = New System.Drawing.Point(660, 81)
        Me.tbINLy9.MaxLength = 4
        Me.tbINLy9.Name = "tbINLy9"
        Me.tbINLy9.Size = New System.Drawing.Size(62, 23)
        Me.tbINLy9.TabIndex = 40
        Me.tbINLy9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbINLy10
        '
        Me.tbINLy10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbINLy10.BackColor = System.Drawing.SystemColors.Control
        Me.tbINLy10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbINLy10.ForeColor = System.Drawing.Color.Black
        Me.tbINLy10.Location = New System.Drawing.Point(733, 81)
        Me.tbINLy10.MaxLength = 4
        Me.tbINLy10.Name = "tbINLy10"
        Me.tbINLy10.Size = New System.Drawing.Size(64, 23)
        Me.tbINLy10.TabIndex = 41
        Me.tbINLy10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tpExGas1
        '
        Me.tpExGas1.Controls.Add(Me.pAIF)
        Me.tpExGas1.Location = New System.Drawing.Point(4, 31)
        Me.tpExGas1.Name = "tpExGas1"
        Me.tpExGas1.Size = New System.Drawing.Size(832, 510)
        Me.tpExGas1.TabIndex = 5
        Me.tpExGas1.Text = "Exhaust Gas"
        Me.tpExGas1.UseVisualStyleBackColor = True
        '
        'pAIF
        '
        Me.pAIF.BackColor = System.Drawing.Color.White
        Me.pAIF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAIF.Controls.Add(Me.Label101)
        Me.pAIF.Controls.Add(Me.cbExAlarm)
        Me.pAIF.Controls.Add(Me.udExTrehold)
        Me.pAIF.Controls.Add(Me.cbExAction)
        Me.pAIF.Controls.Add(Me.Label102)
        Me.pAIF.Controls.Add(Me.Label103)
        Me.pAIF.Controls.Add(Me.Label104)
        Me.pAIF.Controls.Add(Me.Label57)
        Me.pAIF.Controls.Add(Me.tlAIF)
        Me.pAIF.Controls.Add(Me.tbDIRName)
        Me.pAIF.Controls.Add(Me.lblDIRName)
        Me.pAIF.Controls.Add(Me.udDIRDelay)
        Me.pAIF.Controls.Add(Me.cbDIRActiv)
        Me.pAIF.Controls.Add(Me.lblDIRSource)
        Me.pAIF.Controls.Add(Me.cbDIRAction)
        Me.pAIF.Controls.Add(Me.lblDIRActiv)
        Me.pAIF.Controls.Add(Me.lblDIRDelay)
        Me.pAIF.Controls.Add(Me.cbDIRPolarity)
        Me.pAIF.Controls.Add(Me.lblDIRAction)
        Me.pAIF.Controls.Add(Me.lblDIRPolarity)
        Me.pAIF.Controls.Add(Me.cbDIRSource)
        Me.pAIF.Controls.Add(Me.btEGSave)
        Me.pAIF.Controls.Add(Me.cbEGSensors)
        Me.pAIF.Controls.Add(Me.cbAIFSource)
        Me.pAIF.Controls.Add(Me.Label78)
        Me.pAIF.Controls.Add(Me.Label79)
        Me.pAIF.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pAIF.ForeColor = System.Drawing.Color.Black
        Me.pAIF.Location = New System.Drawing.Point(7, 65)
        Me.pAIF.Name = "pAIF"
        Me.pAIF.Size = New System.Drawing.Size(813, 397)
        Me.pAIF.TabIndex = 25
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(308, 149)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(56, 21)
        Me.Label101.TabIndex = 48
        Me.Label101.Text = "deg C"
        '
        'cbExAlarm
        '
        Me.cbExAlarm.AutoSize = True
        Me.cbExAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.cbExAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbExAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbExAlarm.ForeColor = System.Drawing.Color.Black
        Me.cbExAlarm.Location = New System.Drawing.Point(258, 183)
        Me.cbExAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.cbExAlarm.Name = "cbExAlarm"
        Me.cbExAlarm.Size = New System.Drawing.Size(15, 14)
        Me.cbExAlarm.TabIndex = 47
        Me.cbExAlarm.UseVisualStyleBackColor = False
        '
        'udExTrehold
        '
        Me.udExTrehold.BackColor = System.Drawing.SystemColors.Control
        Me.udExTrehold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udExTrehold.ForeColor = System.Drawing.Color.Black
        Me.udExTrehold.Location = New System.Drawing.Point(258, 145)
        Me.udExTrehold.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.udExTrehold.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udExTrehold.Name = "udExTrehold"
        Me.udExTrehold.Size = New System.Drawing.Size(49, 26)
        Me.udExTrehold.TabIndex = 46
        Me.udExTrehold.Value = New Decimal(New Integer() {110, 0, 0, 0})
        '
        'cbExAction
        '
        Me.cbExAction.BackColor = System.Drawing.SystemColors.Control
        Me.cbExAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbExAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbExAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbExAction.ForeColor = System.Drawing.Color.Black
        Me.cbExAction.FormattingEnabled = True
        Me.cbExAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbExAction.Location = New System.Drawing.Point(258, 113)
        Me.cbExAction.Name = "cbExAction"
        Me.cbExAction.Size = New System.Drawing.Size(120, 30)
        Me.cbExAction.TabIndex = 45
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.White
        Me.Label102.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(11, 177)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(250, 25)
        Me.Label102.TabIndex = 44
        Me.Label102.Text = "Temperature Circuit Open Alarm"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.White
        Me.Label103.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(11, 145)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(240, 25)
        Me.Label103.TabIndex = 43
        Me.Label103.Text = "High Temperature  Threshold"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.White
        Me.Label104.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(11, 113)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(200, 25)
        Me.Label104.TabIndex = 42
        Me.Label104.Text = "High Temperature Action"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(397, 55)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(188, 25)
        Me.Label57.TabIndex = 41
        Me.Label57.Text = "Calibration File Name"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlAIF
        '
        Me.tlAIF.BackColor = System.Drawing.Color.White
        Me.tlAIF.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAIF.ColumnCount = 11
        Me.tlAIF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.99894!))
        Me.tlAIF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.808026!))
        Me.tlAIF.Controls.Add(Me.tbEGy1, 1, 2)
        Me.tlAIF.Controls.Add(Me.tbEGx1, 1, 1)
        Me.tlAIF.Controls.Add(Me.Label85, 1, 0)
        Me.tlAIF.Controls.Add(Me.Label86, 2, 0)
        Me.tlAIF.Controls.Add(Me.Label87, 3, 0)
        Me.tlAIF.Controls.Add(Me.Label88, 4, 0)
        Me.tlAIF.Controls.Add(Me.Label89, 5, 0)
        Me.tlAIF.Controls.Add(Me.Label90, 6, 0)
        Me.tlAIF.Controls.Add(Me.Label91, 7, 0)
        Me.tlAIF.Controls.Add(Me.Label92, 8, 0)
        Me.tlAIF.Controls.Add(Me.Label93, 9, 0)
        Me.tlAIF.Controls.Add(Me.Label94, 10, 0)
        Me.tlAIF.Controls.Add(Me.Label95, 0, 1)
        Me.tlAIF.Controls.Add(Me.Label96, 0, 2)
        Me.tlAIF.Controls.Add(Me.tbEGx2, 2, 1)
        Me.tlAIF.Controls.Add(Me.tbEGx3, 3, 1)
        Me.tlAIF.Controls.Add(Me.tbEGx4, 4, 1)
        Me.tlAIF.Controls.Add(Me.tbEGx5, 5, 1)
        Me.tlAIF.Controls.Add(Me.tbEGx6, 6, 1)
        Me.tlAIF.Controls.Add(Me.tbEGx7, 7, 1)
        Me.tlAIF.Controls.Add(Me.tbEGx8, 8, 1)
        Me.tlAIF.Controls.Add(Me.tbEGx9, 9, 1)
        Me.tlAIF.Controls.Add(Me.tbEGx10, 10, 1)
        Me.tlAIF.Controls.Add(Me.tbEGy2, 2, 2)
        Me.tlAIF.Controls.Add(Me.tbEGy3, 3, 2)
        Me.tlAIF.Controls.Add(Me.tbEGy4, 4, 2)
        Me.tlAIF.Controls.Add(Me.tbEGy5, 5, 2)
        Me.tlAIF.Controls.Add(Me.tbEGy6, 6, 2)
        Me.tlAIF.Controls.Add(Me.tbEGy7, 7, 2)
        Me.tlAIF.Controls.Add(Me.tbEGy8, 8, 2)
        Me.tlAIF.Controls.Add(Me.tbEGy9, 9, 2)
        Me.tlAIF.Controls.Add(Me.tbEGy10, 10, 2)
        Me.tlAIF.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlAIF.ForeColor = System.Drawing.Color.Black
        Me.tlAIF.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlAIF.Location = New System.Drawing.Point(3, 222)
        Me.tlAIF.Name = "tlAIF"
        Me.tlAIF.RowCount = 3
        Me.tlAIF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlAIF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIF.Size = New System.Drawing.Size(805, 112)
        Me.tlAIF.TabIndex = 22
        '
        'tbEGy1
        '
        Me.tbEGy1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGy1.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGy1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGy1.ForeColor = System.Drawing.Color.Black
        Me.tbEGy1.Location = New System.Drawing.Point(100, 81)
        Me.tbEGy1.MaxLength = 4
        Me.tbEGy1.Name = "tbEGy1"
        Me.tbEGy1.Size = New System.Drawing.Size(62, 23)
        Me.tbEGy1.TabIndex = 23
        Me.tbEGy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGx1
        '
        Me.tbEGx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGx1.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGx1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGx1.ForeColor = System.Drawing.Color.Black
        Me.tbEGx1.Location = New System.Drawing.Point(100, 44)
        Me.tbEGx1.MaxLength = 4
        Me.tbEGx1.Name = "tbEGx1"
        Me.tbEGx1.Size = New System.Drawing.Size(62, 23)
        Me.tbEGx1.TabIndex = 23
        Me.tbEGx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label85
        '
        Me.Label85.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label85.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(100, 2)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(62, 35)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "Point 1"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label86.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(170, 2)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(62, 35)
        Me.Label86.TabIndex = 1
        Me.Label86.Text = "Point 2"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label87.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(240, 2)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(62, 35)
        Me.Label87.TabIndex = 2
        Me.Label87.Text = "Point 3"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label88.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(310, 2)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(62, 35)
        Me.Label88.TabIndex = 3
        Me.Label88.Text = "Point 4"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label89.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(380, 2)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(62, 35)
        Me.Label89.TabIndex = 4
        Me.Label89.Text = "Point 5"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label90.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(450, 2)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(62, 35)
        Me.Label90.TabIndex = 5
        Me.Label90.Text = "Point 6"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label91.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(520, 2)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(62, 35)
        Me.Label91.TabIndex = 6
        Me.Label91.Text = "Point 7"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label92.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(590, 2)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(62, 35)
        Me.Label92.TabIndex = 7
        Me.Label92.Text = "Point 8"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label93.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(660, 2)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(62, 35)
        Me.Label93.TabIndex = 8
        Me.Label93.Text = "Point 9"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label94.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(730, 2)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(70, 35)
        Me.Label94.TabIndex = 9
        Me.Label94.Text = "Point 10"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label95.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(5, 39)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(87, 34)
        Me.Label95.TabIndex = 10
        Me.Label95.Text = "Resistance (ohm)"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label96.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(5, 75)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(87, 35)
        Me.Label96.TabIndex = 11
        Me.Label96.Text = "Temperature (Cel)"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbEGx2
        '
        Me.tbEGx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGx2.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGx2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGx2.ForeColor = System.Drawing.Color.Black
        Me.tbEGx2.Location = New System.Drawing.Point(170, 44)
        Me.tbEGx2.MaxLength = 4
        Me.tbEGx2.Name = "tbEGx2"
        Me.tbEGx2.Size = New System.Drawing.Size(62, 23)
        Me.tbEGx2.TabIndex = 24
        Me.tbEGx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGx3
        '
        Me.tbEGx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGx3.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGx3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGx3.ForeColor = System.Drawing.Color.Black
        Me.tbEGx3.Location = New System.Drawing.Point(240, 44)
        Me.tbEGx3.MaxLength = 4
        Me.tbEGx3.Name = "tbEGx3"
        Me.tbEGx3.Size = New System.Drawing.Size(62, 23)
        Me.tbEGx3.TabIndex = 25
        Me.tbEGx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGx4
        '
        Me.tbEGx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGx4.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGx4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGx4.ForeColor = System.Drawing.Color.Black
        Me.tbEGx4.Location = New System.Drawing.Point(310, 44)
        Me.tbEGx4.MaxLength = 4
        Me.tbEGx4.Name = "tbEGx4"
        Me.tbEGx4.Size = New System.Drawing.Size(62, 23)
        Me.tbEGx4.TabIndex = 26
        Me.tbEGx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGx5
        '
        Me.tbEGx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGx5.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGx5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGx5.ForeColor = System.Drawing.Color.Black
        Me.tbEGx5.Location = New System.Drawing.Point(380, 44)
        Me.tbEGx5.MaxLength = 4
        Me.tbEGx5.Name = "tbEGx5"
        Me.tbEGx5.Size = New System.Drawing.Size(62, 23)
        Me.tbEGx5.TabIndex = 27
        Me.tbEGx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGx6
        '
        Me.tbEGx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGx6.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGx6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGx6.ForeColor = System.Drawing.Color.Black
        Me.tbEGx6.Location = New System.Drawing.Point(450, 44)
        Me.tbEGx6.MaxLength = 4
        Me.tbEGx6.Name = "tbEGx6"
        Me.tbEGx6.Size = New System.Drawing.Size(62, 23)
        Me.tbEGx6.TabIndex = 28
        Me.tbEGx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGx7
        '
        Me.tbEGx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGx7.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGx7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGx7.ForeColor = System.Drawing.Color.Black
        Me.tbEGx7.Location = New System.Drawing.Point(520, 44)
        Me.tbEGx7.MaxLength = 4
        Me.tbEGx7.Name = "tbEGx7"
        Me.tbEGx7.Size = New System.Drawing.Size(62, 23)
        Me.tbEGx7.TabIndex = 29
        Me.tbEGx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGx8
        '
        Me.tbEGx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGx8.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGx8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGx8.ForeColor = System.Drawing.Color.Black
        Me.tbEGx8.Location = New System.Drawing.Point(590, 44)
        Me.tbEGx8.MaxLength = 4
        Me.tbEGx8.Name = "tbEGx8"
        Me.tbEGx8.Size = New System.Drawing.Size(62, 23)
        Me.tbEGx8.TabIndex = 30
        Me.tbEGx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGx9
        '
        Me.tbEGx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGx9.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGx9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGx9.ForeColor = System.Drawing.Color.Black
        Me.tbEGx9.Location = New System.Drawing.Point(660, 44)
        Me.tbEGx9.MaxLength = 4
        Me.tbEGx9.Name = "tbEGx9"
        Me.tbEGx9.Size = New System.Drawing.Size(62, 23)
        Me.tbEGx9.TabIndex = 31
        Me.tbEGx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGx10
        '
        Me.tbEGx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGx10.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGx10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGx10.ForeColor = System.Drawing.Color.Black
        Me.tbEGx10.Location = New System.Drawing.Point(733, 44)
        Me.tbEGx10.MaxLength = 4
        Me.tbEGx10.Name = "tbEGx10"
        Me.tbEGx10.Size = New System.Drawing.Size(64, 23)
        Me.tbEGx10.TabIndex = 32
        Me.tbEGx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGy2
        '
        Me.tbEGy2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGy2.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGy2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGy2.ForeColor = System.Drawing.Color.Black
        Me.tbEGy2.Location = New System.Drawing.Point(170, 81)
        Me.tbEGy2.MaxLength = 4
        Me.tbEGy2.Name = "tbEGy2"
        Me.tbEGy2.Size = New System.Drawing.Size(62, 23)
        Me.tbEGy2.TabIndex = 33
        Me.tbEGy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGy3
        '
        Me.tbEGy3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGy3.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGy3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGy3.ForeColor = System.Drawing.Color.Black
        Me.tbEGy3.Location = New System.Drawing.Point(240, 81)
        Me.tbEGy3.MaxLength = 4
        Me.tbEGy3.Name = "tbEGy3"
        Me.tbEGy3.Size = New System.Drawing.Size(62, 23)
        Me.tbEGy3.TabIndex = 34
        Me.tbEGy3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGy4
        '
        Me.tbEGy4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGy4.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGy4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGy4.ForeColor = System.Drawing.Color.Black
        Me.tbEGy4.Location = New System.Drawing.Point(310, 81)
        Me.tbEGy4.MaxLength = 4
        Me.tbEGy4.Name = "tbEGy4"
        Me.tbEGy4.Size = New System.Drawing.Size(62, 23)
        Me.tbEGy4.TabIndex = 35
        Me.tbEGy4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGy5
        '
        Me.tbEGy5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGy5.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGy5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGy5.ForeColor = System.Drawing.Color.Black
        Me.tbEGy5.Location = New System.Drawing.Point(380, 81)
        Me.tbEGy5.MaxLength = 4
        Me.tbEGy5.Name = "tbEGy5"
        Me.tbEGy5.Size = New System.Drawing.Size(62, 23)
        Me.tbEGy5.TabIndex = 36
        Me.tbEGy5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGy6
        '
        Me.tbEGy6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGy6.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGy6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGy6.ForeColor = System.Drawing.Color.Black
        Me.tbEGy6.Location = New System.Drawing.Point(450, 81)
        Me.tbEGy6.MaxLength = 4
        Me.tbEGy6.Name = "tbEGy6"
        Me.tbEGy6.Size = New System.Drawing.Size(62, 23)
        Me.tbEGy6.TabIndex = 37
        Me.tbEGy6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGy7
        '
        Me.tbEGy7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGy7.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGy7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGy7.ForeColor = System.Drawing.Color.Black
        Me.tbEGy7.Location = New System.Drawing.Point(520, 81)
        Me.tbEGy7.MaxLength = 4
        Me.tbEGy7.Name = "tbEGy7"
        Me.tbEGy7.Size = New System.Drawing.Size(62, 23)
        Me.tbEGy7.TabIndex = 38
        Me.tbEGy7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGy8
        '
        Me.tbEGy8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGy8.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGy8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGy8.ForeColor = System.Drawing.Color.Black
        Me.tbEGy8.Location = New System.Drawing.Point(590, 81)
        Me.tbEGy8.MaxLength = 4
        Me.tbEGy8.Name = "tbEGy8"
        Me.tbEGy8.Size = New System.Drawing.Size(62, 23)
        Me.tbEGy8.TabIndex = 39
        Me.tbEGy8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGy9
        '
        Me.tbEGy9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGy9.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGy9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGy9.ForeColor = System.Drawing.Color.Black
        Me.tbEGy9.Location = New System.Drawing.Point(660, 81)
        Me.tbEGy9.MaxLength = 4
        Me.tbEGy9.Name = "tbEGy9"
        Me.tbEGy9.Size = New System.Drawing.Size(62, 23)
        Me.tbEGy9.TabIndex = 40
        Me.tbEGy9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbEGy10
        '
        Me.tbEGy10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbEGy10.BackColor = System.Drawing.SystemColors.Control
        Me.tbEGy10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEGy10.ForeColor = System.Drawing.Color.Black
        Me.tbEGy10.Location = New System.Drawing.Point(733, 81)
        Me.tbEGy10.MaxLength = 4
        Me.tbEGy10.Name = "tbEGy10"
        Me.tbEGy10.Size = New System.Drawing.Size(64, 23)
        Me.tbEGy10.TabIndex = 41
        Me.tbEGy10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbDIRName
        '
        Me.tbDIRName.BackColor = System.Drawing.SystemColors.Control
        Me.tbDIRName.Enabled = False
        Me.tbDIRName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIRName.ForeColor = System.Drawing.Color.Black
        Me.tbDIRName.Location = New System.Drawing.Point(632, 91)
        Me.tbDIRName.MaxLength = 20
        Me.tbDIRName.Name = "tbDIRName"
        Me.tbDIRName.Size = New System.Drawing.Size(175, 26)
        Me.tbDIRName.TabIndex = 40
        Me.tbDIRName.Visible = False
        '
        'lblDIRName
        '
        Me.lblDIRName.BackColor = System.Drawing.Color.White
        Me.lblDIRName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIRName.ForeColor = System.Drawing.Color.Black
        Me.lblDIRName.Location = New System.Drawing.Point(477, 98)
        Me.lblDIRName.Name = "lblDIRName"
        Me.lblDIRName.Size = New System.Drawing.Size(130, 25)
        Me.lblDIRName.TabIndex = 39
        Me.lblDIRName.Text = "Name"
        Me.lblDIRName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIRName.Visible = False
        '
        'udDIRDelay
        '
        Me.udDIRDelay.BackColor = System.Drawing.SystemColors.Control
        Me.udDIRDelay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.udDIRDelay.Enabled = False
        Me.udDIRDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDIRDelay.ForeColor = System.Drawing.Color.Black
        Me.udDIRDelay.Location = New System.Drawing.Point(633, 278)
        Me.udDIRDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIRDelay.Name = "udDIRDelay"
        Me.udDIRDelay.Size = New System.Drawing.Size(60, 22)
        Me.udDIRDelay.TabIndex = 38
        Me.udDIRDelay.Visible = False
        '
        'cbDIRActiv
        '
        Me.cbDIRActiv.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIRActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIRActiv.Enabled = False
        Me.cbDIRActiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIRActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIRActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIRActiv.FormattingEnabled = True
        Me.cbDIRActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbDIRActiv.Location = New System.Drawing.Point(633, 239)
        Me.cbDIRActiv.Name = "cbDIRActiv"
        Me.cbDIRActiv.Size = New System.Drawing.Size(175, 30)
        Me.cbDIRActiv.TabIndex = 37
        Me.cbDIRActiv.Visible = False
        '
        'lblDIRSource
        '
        Me.lblDIRSource.BackColor = System.Drawing.Color.White
        Me.lblDIRSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIRSource.ForeColor = System.Drawing.Color.Black
        Me.lblDIRSource.Location = New System.Drawing.Point(477, 123)
        Me.lblDIRSource.Name = "lblDIRSource"
        Me.lblDIRSource.Size = New System.Drawing.Size(130, 25)
        Me.lblDIRSource.TabIndex = 29
        Me.lblDIRSource.Text = "Source"
        Me.lblDIRSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIRSource.Visible = False
        '
        'cbDIRAction
        '
        Me.cbDIRAction.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIRAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIRAction.Enabled = False
        Me.cbDIRAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIRAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIRAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIRAction.FormattingEnabled = True
        Me.cbDIRAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIRAction.Location = New System.Drawing.Point(633, 200)
        Me.cbDIRAction.Name = "cbDIRAction"
        Me.cbDIRAction.Size = New System.Drawing.Size(175, 30)
        Me.cbDIRAction.TabIndex = 36
        Me.cbDIRAction.Visible = False
        '
        'lblDIRActiv
        '
        Me.lblDIRActiv.BackColor = System.Drawing.Color.White
        Me.lblDIRActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIRActiv.ForeColor = System.Drawing.Color.Black
        Me.lblDIRActiv.Location = New System.Drawing.Point(477, 239)
        Me.lblDIRActiv.Name = "lblDIRActiv"
        Me.lblDIRActiv.Size = New System.Drawing.Size(130, 25)
        Me.lblDIRActiv.TabIndex = 32
        Me.lblDIRActiv.Text = "Activation"
        Me.lblDIRActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIRActiv.Visible = False
        '
        'lblDIRDelay
        '
        Me.lblDIRDelay.BackColor = System.Drawing.Color.White
        Me.lblDIRDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIRDelay.ForeColor = System.Drawing.Color.Black
        Me.lblDIRDelay.Location = New System.Drawing.Point(477, 277)
        Me.lblDIRDelay.Name = "lblDIRDelay"
        Me.lblDIRDelay.Size = New System.Drawing.Size(130, 25)
        Me.lblDIRDelay.TabIndex = 33
        Me.lblDIRDelay.Text = "Activation Delay"
        Me.lblDIRDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIRDelay.Visible = False
        '
        'cbDIRPolarity
        '
        Me.cbDIRPolarity.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIRPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIRPolarity.Enabled = False
        Me.cbDIRPolarity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIRPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIRPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIRPolarity.FormattingEnabled = True
        Me.cbDIRPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIRPolarity.Location = New System.Drawing.Point(633, 162)
        Me.cbDIRPolarity.Name = "cbDIRPolarity"
        Me.cbDIRPolarity.Size = New System.Drawing.Size(175, 30)
        Me.cbDIRPolarity.TabIndex = 35
        Me.cbDIRPolarity.Visible = False
        '
        'lblDIRAction
        '
        Me.lblDIRAction.BackColor = System.Drawing.Color.White
        Me.lblDIRAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIRAction.ForeColor = System.Drawing.Color.Black
        Me.lblDIRAction.Location = New System.Drawing.Point(477, 200)
        Me.lblDIRAction.Name = "lblDIRAction"
        Me.lblDIRAction.Size = New System.Drawing.Size(130, 25)
        Me.lblDIRAction.TabIndex = 31
        Me.lblDIRAction.Text = "Action"
        Me.lblDIRAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIRAction.Visible = False
        '
        'lblDIRPolarity
        '
        Me.lblDIRPolarity.BackColor = System.Drawing.Color.White
        Me.lblDIRPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDIRPolarity.ForeColor = System.Drawing.Color.Black
        Me.lblDIRPolarity.Location = New System.Drawing.Point(477, 162)
        Me.lblDIRPolarity.Name = "lblDIRPolarity"
        Me.lblDIRPolarity.Size = New System.Drawing.Size(130, 25)
        Me.lblDIRPolarity.TabIndex = 30
        Me.lblDIRPolarity.Text = "Polarity"
        Me.lblDIRPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDIRPolarity.Visible = False
        '
        'cbDIRSource
        '
        Me.cbDIRSource.BackColor = System.Drawing.SystemColors.Control
        Me.cbDIRSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIRSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDIRSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIRSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIRSource.FormattingEnabled = True
        Me.cbDIRSource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbDIRSource.Location = New System.Drawing.Point(631, 122)
        Me.cbDIRSource.Name = "cbDIRSource"
        Me.cbDIRSource.Size = New System.Drawing.Size(175, 30)
        Me.cbDIRSource.TabIndex = 34
        Me.cbDIRSource.Visible = False
        '
        'btEGSave
        '
        Me.btEGSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btEGSave.Enabled = False
        Me.btEGSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btEGSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btEGSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btEGSave.ForeColor = System.Drawing.Color.White
        Me.btEGSave.Location = New System.Drawing.Point(711, 340)
        Me.btEGSave.Name = "btEGSave"
        Me.btEGSave.Size = New System.Drawing.Size(75, 35)
        Me.btEGSave.TabIndex = 24
        Me.btEGSave.Text = "Save..."
        Me.btEGSave.UseVisualStyleBackColor = False
        '
        'cbEGSensors
        '
        Me.cbEGSensors.BackColor = System.Drawing.SystemColors.Control
        Me.cbEGSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEGSensors.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbEGSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEGSensors.ForeColor = System.Drawing.Color.Black
        Me.cbEGSensors.FormattingEnabled = True
        Me.cbEGSensors.Location = New System.Drawing.Point(619, 53)
        Me.cbEGSensors.Name = "cbEGSensors"
        Me.cbEGSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbEGSensors.TabIndex = 23
        '
        'cbAIFSource
        '
        Me.cbAIFSource.BackColor = System.Drawing.SystemColors.Control
        Me.cbAIFSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAIFSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbAIFSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbAIFSource.ForeColor = System.Drawing.Color.Black
        Me.cbAIFSource.FormattingEnabled = True
        Me.cbAIFSource.Items.AddRange(New Object() {"Not used", "DIG IN R", "ANLG_IN Exhaust Gas"})
        Me.cbAIFSource.Location = New System.Drawing.Point(156, 58)
        Me.cbAIFSource.Name = "cbAIFSource"
        Me.cbAIFSource.Size = New System.Drawing.Size(200, 30)
        Me.cbAIFSource.TabIndex = 2
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.White
        Me.Label78.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(11, 62)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(99, 25)
        Me.Label78.TabIndex = 1
        Me.Label78.Text = "Use Input As"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label79.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label79.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(0, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(811, 50)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Exhaust Gas Temperature Sensing"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpXmAmp
        '
        Me.tpXmAmp.Controls.Add(Me.pAIG)
        Me.tpXmAmp.Location = New System.Drawing.Point(4, 31)
        Me.tpXmAmp.Name = "tpXmAmp"
        Me.tpXmAmp.Size = New System.Drawing.Size(832, 510)
        Me.tpXmAmp.TabIndex = 6
        Me.tpXmAmp.Text = "X- 4 - 20mAmp"
        Me.tpXmAmp.UseVisualStyleBackColor = True
        '
        'pAIG
        '
        Me.pAIG.BackColor = System.Drawing.Color.White
        Me.pAIG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAIG.Controls.Add(Me.cbXAlarm)
        Me.pAIG.Controls.Add(Me.NumericUpDown1)
        Me.pAIG.Controls.Add(Me.udXThreshold)
        Me.pAIG.Controls.Add(Me.ComboBox1)
        Me.pAIG.Controls.Add(Me.cbXAction)
        Me.pAIG.Controls.Add(Me.Label116)
        Me.pAIG.Controls.Add(Me.Label119)
        Me.pAIG.Controls.Add(Me.Label120)
        Me.pAIG.Controls.Add(Me.Label121)
        Me.pAIG.Controls.Add(Me.Label122)
        Me.pAIG.Controls.Add(Me.Label60)
        Me.pAIG.Controls.Add(Me.btXAnaSave)
        Me.pAIG.Controls.Add(Me.cbXAnaSensors)
        Me.pAIG.Controls.Add(Me.cbAIGSource)
        Me.pAIG.Controls.Add(Me.Label98)
        Me.pAIG.Controls.Add(Me.Label99)
        Me.pAIG.Controls.Add(Me.tlAIG)
        Me.pAIG.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pAIG.ForeColor = System.Drawing.Color.Black
        Me.pAIG.Location = New System.Drawing.Point(7, 65)
        Me.pAIG.Name = "pAIG"
        Me.pAIG.Size = New System.Drawing.Size(813, 397)
        Me.pAIG.TabIndex = 25
        '
        'cbXAlarm
        '
        Me.cbXAlarm.AutoSize = True
        Me.cbXAlarm.BackColor = System.Drawing.Color.White
        Me.cbXAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbXAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbXAlarm.ForeColor = System.Drawing.Color.Black
        Me.cbXAlarm.Location = New System.Drawing.Point(262, 186)
        Me.cbXAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.cbXAlarm.Name = "cbXAlarm"
        Me.cbXAlarm.Size = New System.Drawing.Size(15, 14)
        Me.cbXAlarm.TabIndex = 35
        Me.cbXAlarm.UseVisualStyleBackColor = False
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.Color.White
        Me.NumericUpDown1.DecimalPlaces = 1
        Me.NumericUpDown1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown1.Location = New System.Drawing.Point(613, 98)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(51, 26)
        Me.NumericUpDown1.TabIndex = 33
        '
        'udXThreshold
        '
        Me.udXThreshold.BackColor = System.Drawing.Color.White
        Me.udXThreshold.DecimalPlaces = 1
        Me.udXThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udXThreshold.ForeColor = System.Drawing.Color.Black
        Me.udXThreshold.Location = New System.Drawing.Point(184, 102)
        Me.udXThreshold.Name = "udXThreshold"
        Me.udXThreshold.Size = New System.Drawing.Size(51, 26)
        Me.udXThreshold.TabIndex = 34
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.ComboBox1.Location = New System.Drawing.Point(613, 123)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(120, 30)
        Me.ComboBox1.TabIndex = 31
        '
        'cbXAction
        '
        Me.cbXAction.BackColor = System.Drawing.Color.White
        Me.cbXAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbXAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbXAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbXAction.ForeColor = System.Drawing.Color.Black
        Me.cbXAction.FormattingEnabled = True
        Me.cbXAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbXAction.Location = New System.Drawing.Point(184, 127)
        Me.cbXAction.Name = "cbXAction"
        Me.cbXAction.Size = New System.Drawing.Size(120, 30)
        Me.cbXAction.TabIndex = 32
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.Color.White
        Me.Label116.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(15, 180)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(240, 25)
        Me.Label116.TabIndex = 30
        Me.Label116.Text = "Open Circuit  Alarm"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.White
        Me.Label119.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(407, 102)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(220, 25)
        Me.Label119.TabIndex = 28
        Me.Label119.Text = "Low Threshold"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.White
        Me.Label120.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(15, 102)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(163, 25)
        Me.Label120.TabIndex = 29
        Me.Label120.Text = "High Threshold"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.White
        Me.Label121.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(407, 127)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(220, 25)
        Me.Label121.TabIndex = 26
        Me.Label121.Text = " Action"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.White
        Me.Label122.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(15, 128)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(136, 25)
        Me.Label122.TabIndex = 27
        Me.Label122.Text = " Action"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.White
        Me.Label60.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(397, 55)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(188, 25)
        Me.Label60.TabIndex = 25
        Me.Label60.Text = "Calibration File Name"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btXAnaSave
        '
        Me.btXAnaSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btXAnaSave.Enabled = False
        Me.btXAnaSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btXAnaSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btXAnaSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btXAnaSave.ForeColor = System.Drawing.Color.White
        Me.btXAnaSave.Location = New System.Drawing.Point(711, 340)
        Me.btXAnaSave.Name = "btXAnaSave"
        Me.btXAnaSave.Size = New System.Drawing.Size(75, 35)
        Me.btXAnaSave.TabIndex = 24
        Me.btXAnaSave.Text = "Save..."
        Me.btXAnaSave.UseVisualStyleBackColor = False
        '
        'cbXAnaSensors
        '
        Me.cbXAnaSensors.BackColor = System.Drawing.SystemColors.Control
        Me.cbXAnaSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbXAnaSensors.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbXAnaSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbXAnaSensors.ForeColor = System.Drawing.Color.Black
        Me.cbXAnaSensors.FormattingEnabled = True
        Me.cbXAnaSensors.Location = New System.Drawing.Point(613, 53)
        Me.cbXAnaSensors.Name = "cbXAnaSensors"
        Me.cbXAnaSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbXAnaSensors.TabIndex = 23
        '
        'cbAIGSource
        '
        Me.cbAIGSource.BackColor = System.Drawing.SystemColors.Control
        Me.cbAIGSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAIGSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbAIGSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbAIGSource.ForeColor = System.Drawing.Color.Black
        Me.cbAIGSource.FormattingEnabled = True
        Me.cbAIGSource.Items.AddRange(New Object() {"Not used", "Analog Input X (4-20mA)"})
        Me.cbAIGSource.Location = New System.Drawing.Point(156, 58)
        Me.cbAIGSource.Name = "cbAIGSource"
        Me.cbAIGSource.Size = New System.Drawing.Size(200, 30)
        Me.cbAIGSource.TabIndex = 2
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.White
        Me.Label98.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(11, 62)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(99, 25)
        Me.Label98.TabIndex = 1
        Me.Label98.Text = "Use Input As"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label99.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label99.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label99.ForeColor = System.Drawing.Color.White
        Me.Label99.Location = New System.Drawing.Point(0, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(811, 50)
        Me.Label99.TabIndex = 0
        Me.Label99.Text = "Analog Input X (4-20mA) "
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlAIG
        '
        Me.tlAIG.BackColor = System.Drawing.Color.White
        Me.tlAIG.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAIG.ColumnCount = 11
        Me.tlAIG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.99894!))
        Me.tlAIG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.808026!))
        Me.tlAIG.Controls.Add(Me.tbXAnay1, 1, 2)
        Me.tlAIG.Controls.Add(Me.tbXAnax1, 1, 1)
        Me.tlAIG.Controls.Add(Me.Label105, 1, 0)
        Me.tlAIG.Controls.Add(Me.Label106, 2, 0)
        Me.tlAIG.Controls.Add(Me.Label107, 3, 0)
        Me.tlAIG.Controls.Add(Me.Label108, 4, 0)
        Me.tlAIG.Controls.Add(Me.Label109, 5, 0)
        Me.tlAIG.Controls.Add(Me.Label110, 6, 0)
        Me.tlAIG.Controls.Add(Me.Label111, 7, 0)
        Me.tlAIG.Controls.Add(Me.Label112, 8, 0)
        Me.tlAIG.Controls.Add(Me.Label113, 9, 0)
        Me.tlAIG.Controls.Add(Me.Label114, 10, 0)
        Me.tlAIG.Controls.Add(Me.Label115, 0, 1)
        Me.tlAIG.Controls.Add(Me.tbXAnax2, 2, 1)
        Me.tlAIG.Controls.Add(Me.tbXAnax3, 3, 1)
        Me.tlAIG.Controls.Add(Me.tbXAnax4, 4, 1)
        Me.tlAIG.Controls.Add(Me.tbXAnax5, 5, 1)
        Me.tlAIG.Controls.Add(Me.tbXAnax6, 6, 1)
        Me.tlAIG.Controls.Add(Me.tbXAnax7, 7, 1)
        Me.tlAIG.Controls.Add(Me.tbXAnax8, 8, 1)
        Me.tlAIG.Controls.Add(Me.tbXAnax9, 9, 1)
    End Sub
End Class
