Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'cbZAction
        '
        Me.cbZAction.Location = New System.Drawing.Point(262, 113)
        Me.cbZAction.Name = "cbZAction"
        Me.cbZAction.Size = New System.Drawing.Size(120, 30)
        Me.cbZAction.TabIndex = 29
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.White
        Me.Label141.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Location = New System.Drawing.Point(15, 177)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(240, 25)
        Me.Label141.TabIndex = 28
        Me.Label141.Text = "Open Circuit  Alarm"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.White
        Me.Label142.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(15, 145)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(220, 25)
        Me.Label142.TabIndex = 27
        Me.Label142.Text = " Threshold"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.White
        Me.Label154.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.Location = New System.Drawing.Point(15, 113)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(220, 25)
        Me.Label154.TabIndex = 26
        Me.Label154.Text = " Action"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.White
        Me.Label62.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(408, 58)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(188, 25)
        Me.Label62.TabIndex = 25
        Me.Label62.Text = "Calibration File Name"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btZVoltSave
        '
        Me.btZVoltSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btZVoltSave.Enabled = False
        Me.btZVoltSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btZVoltSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btZVoltSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btZVoltSave.ForeColor = System.Drawing.Color.White
        Me.btZVoltSave.Location = New System.Drawing.Point(711, 340)
        Me.btZVoltSave.Name = "btZVoltSave"
        Me.btZVoltSave.Size = New System.Drawing.Size(75, 35)
        Me.btZVoltSave.TabIndex = 24
        Me.btZVoltSave.Text = "Save..."
        Me.btZVoltSave.UseVisualStyleBackColor = False
        '
        'cbZVoltSensors
        '
        Me.cbZVoltSensors.BackColor = System.Drawing.SystemColors.Control
        Me.cbZVoltSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbZVoltSensors.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbZVoltSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbZVoltSensors.ForeColor = System.Drawing.Color.Black
        Me.cbZVoltSensors.FormattingEnabled = True
        Me.cbZVoltSensors.Location = New System.Drawing.Point(613, 57)
        Me.cbZVoltSensors.Name = "cbZVoltSensors"
        Me.cbZVoltSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbZVoltSensors.TabIndex = 23
        '
        'cbAIISource
        '
        Me.cbAIISource.BackColor = System.Drawing.SystemColors.Control
        Me.cbAIISource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAIISource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbAIISource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbAIISource.ForeColor = System.Drawing.Color.Black
        Me.cbAIISource.FormattingEnabled = True
        Me.cbAIISource.Items.AddRange(New Object() {"Not used", "Analog Input Z (Volt)"})
        Me.cbAIISource.Location = New System.Drawing.Point(156, 58)
        Me.cbAIISource.Name = "cbAIISource"
        Me.cbAIISource.Size = New System.Drawing.Size(200, 30)
        Me.cbAIISource.TabIndex = 2
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.White
        Me.Label136.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(11, 62)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(99, 25)
        Me.Label136.TabIndex = 1
        Me.Label136.Text = "Use Input As"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label137.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label137.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label137.ForeColor = System.Drawing.Color.White
        Me.Label137.Location = New System.Drawing.Point(0, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(811, 50)
        Me.Label137.TabIndex = 0
        Me.Label137.Text = "Analog Input Z (4-20mA) "
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlAII
        '
        Me.tlAII.BackColor = System.Drawing.Color.White
        Me.tlAII.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAII.ColumnCount = 11
        Me.tlAII.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.99894!))
        Me.tlAII.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAII.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAII.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAII.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAII.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAII.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAII.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAII.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAII.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAII.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.808026!))
        Me.tlAII.Controls.Add(Me.tbZVolty1, 1, 2)
        Me.tlAII.Controls.Add(Me.tbZVoltx1, 1, 1)
        Me.tlAII.Controls.Add(Me.Label143, 1, 0)
        Me.tlAII.Controls.Add(Me.Label144, 2, 0)
        Me.tlAII.Controls.Add(Me.Label145, 3, 0)
        Me.tlAII.Controls.Add(Me.Label146, 4, 0)
        Me.tlAII.Controls.Add(Me.Label147, 5, 0)
        Me.tlAII.Controls.Add(Me.Label148, 6, 0)
        Me.tlAII.Controls.Add(Me.Label149, 7, 0)
        Me.tlAII.Controls.Add(Me.Label150, 8, 0)
        Me.tlAII.Controls.Add(Me.Label151, 9, 0)
        Me.tlAII.Controls.Add(Me.Label152, 10, 0)
        Me.tlAII.Controls.Add(Me.Label153, 0, 1)
        Me.tlAII.Controls.Add(Me.tbZVoltx2, 2, 1)
        Me.tlAII.Controls.Add(Me.tbZVoltx3, 3, 1)
        Me.tlAII.Controls.Add(Me.tbZVoltx4, 4, 1)
        Me.tlAII.Controls.Add(Me.tbZVoltx5, 5, 1)
        Me.tlAII.Controls.Add(Me.tbZVoltx6, 6, 1)
        Me.tlAII.Controls.Add(Me.tbZVoltx7, 7, 1)
        Me.tlAII.Controls.Add(Me.tbZVoltx8, 8, 1)
        Me.tlAII.Controls.Add(Me.tbZVoltx9, 9, 1)
        Me.tlAII.Controls.Add(Me.tbZVoltx10, 10, 1)
        Me.tlAII.Controls.Add(Me.tbZVolty2, 2, 2)
        Me.tlAII.Controls.Add(Me.tbZVolty3, 3, 2)
        Me.tlAII.Controls.Add(Me.tbZVolty4, 4, 2)
        Me.tlAII.Controls.Add(Me.tbZVolty5, 5, 2)
        Me.tlAII.Controls.Add(Me.tbZVolty6, 6, 2)
        Me.tlAII.Controls.Add(Me.tbZVolty7, 7, 2)
        Me.tlAII.Controls.Add(Me.tbZVolty8, 8, 2)
        Me.tlAII.Controls.Add(Me.tbZVolty9, 9, 2)
        Me.tlAII.Controls.Add(Me.tbZVolty10, 10, 2)
        Me.tlAII.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlAII.ForeColor = System.Drawing.Color.Black
        Me.tlAII.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlAII.Location = New System.Drawing.Point(3, 222)
        Me.tlAII.Name = "tlAII"
        Me.tlAII.RowCount = 3
        Me.tlAII.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlAII.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAII.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAII.Size = New System.Drawing.Size(805, 112)
        Me.tlAII.TabIndex = 22
        '
        'tbZVolty1
        '
        Me.tbZVolty1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVolty1.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVolty1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVolty1.ForeColor = System.Drawing.Color.Black
        Me.tbZVolty1.Location = New System.Drawing.Point(100, 81)
        Me.tbZVolty1.MaxLength = 4
        Me.tbZVolty1.Name = "tbZVolty1"
        Me.tbZVolty1.Size = New System.Drawing.Size(62, 23)
        Me.tbZVolty1.TabIndex = 23
        Me.tbZVolty1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVoltx1
        '
        Me.tbZVoltx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVoltx1.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVoltx1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVoltx1.ForeColor = System.Drawing.Color.Black
        Me.tbZVoltx1.Location = New System.Drawing.Point(100, 44)
        Me.tbZVoltx1.MaxLength = 4
        Me.tbZVoltx1.Name = "tbZVoltx1"
        Me.tbZVoltx1.Size = New System.Drawing.Size(62, 23)
        Me.tbZVoltx1.TabIndex = 23
        Me.tbZVoltx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label143
        '
        Me.Label143.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label143.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(100, 2)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(62, 35)
        Me.Label143.TabIndex = 0
        Me.Label143.Text = "Point 1"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label144
        '
        Me.Label144.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label144.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(170, 2)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(62, 35)
        Me.Label144.TabIndex = 1
        Me.Label144.Text = "Point 2"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label145
        '
        Me.Label145.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label145.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(240, 2)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(62, 35)
        Me.Label145.TabIndex = 2
        Me.Label145.Text = "Point 3"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label146
        '
        Me.Label146.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label146.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(310, 2)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(62, 35)
        Me.Label146.TabIndex = 3
        Me.Label146.Text = "Point 4"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label147
        '
        Me.Label147.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label147.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(380, 2)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(62, 35)
        Me.Label147.TabIndex = 4
        Me.Label147.Text = "Point 5"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label148
        '
        Me.Label148.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label148.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(450, 2)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(62, 35)
        Me.Label148.TabIndex = 5
        Me.Label148.Text = "Point 6"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label149
        '
        Me.Label149.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label149.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(520, 2)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(62, 35)
        Me.Label149.TabIndex = 6
        Me.Label149.Text = "Point 7"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label150
        '
        Me.Label150.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label150.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(590, 2)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(62, 35)
        Me.Label150.TabIndex = 7
        Me.Label150.Text = "Point 8"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label151
        '
        Me.Label151.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label151.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(660, 2)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(62, 35)
        Me.Label151.TabIndex = 8
        Me.Label151.Text = "Point 9"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label152
        '
        Me.Label152.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label152.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(730, 2)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(70, 35)
        Me.Label152.TabIndex = 9
        Me.Label152.Text = "Point 10"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label153.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(5, 39)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(87, 34)
        Me.Label153.TabIndex = 10
        Me.Label153.Text = "Volt"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbZVoltx2
        '
        Me.tbZVoltx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVoltx2.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVoltx2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVoltx2.ForeColor = System.Drawing.Color.Black
        Me.tbZVoltx2.Location = New System.Drawing.Point(170, 44)
        Me.tbZVoltx2.MaxLength = 4
        Me.tbZVoltx2.Name = "tbZVoltx2"
        Me.tbZVoltx2.Size = New System.Drawing.Size(62, 23)
        Me.tbZVoltx2.TabIndex = 24
        Me.tbZVoltx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVoltx3
        '
        Me.tbZVoltx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVoltx3.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVoltx3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVoltx3.ForeColor = System.Drawing.Color.Black
        Me.tbZVoltx3.Location = New System.Drawing.Point(240, 44)
        Me.tbZVoltx3.MaxLength = 4
        Me.tbZVoltx3.Name = "tbZVoltx3"
        Me.tbZVoltx3.Size = New System.Drawing.Size(62, 23)
        Me.tbZVoltx3.TabIndex = 25
        Me.tbZVoltx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVoltx4
        '
        Me.tbZVoltx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVoltx4.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVoltx4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVoltx4.ForeColor = System.Drawing.Color.Black
        Me.tbZVoltx4.Location = New System.Drawing.Point(310, 44)
        Me.tbZVoltx4.MaxLength = 4
        Me.tbZVoltx4.Name = "tbZVoltx4"
        Me.tbZVoltx4.Size = New System.Drawing.Size(62, 23)
        Me.tbZVoltx4.TabIndex = 26
        Me.tbZVoltx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVoltx5
        '
        Me.tbZVoltx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVoltx5.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVoltx5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVoltx5.ForeColor = System.Drawing.Color.Black
        Me.tbZVoltx5.Location = New System.Drawing.Point(380, 44)
        Me.tbZVoltx5.MaxLength = 4
        Me.tbZVoltx5.Name = "tbZVoltx5"
        Me.tbZVoltx5.Size = New System.Drawing.Size(62, 23)
        Me.tbZVoltx5.TabIndex = 27
        Me.tbZVoltx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVoltx6
        '
        Me.tbZVoltx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVoltx6.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVoltx6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVoltx6.ForeColor = System.Drawing.Color.Black
        Me.tbZVoltx6.Location = New System.Drawing.Point(450, 44)
        Me.tbZVoltx6.MaxLength = 4
        Me.tbZVoltx6.Name = "tbZVoltx6"
        Me.tbZVoltx6.Size = New System.Drawing.Size(62, 23)
        Me.tbZVoltx6.TabIndex = 28
        Me.tbZVoltx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVoltx7
        '
        Me.tbZVoltx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVoltx7.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVoltx7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVoltx7.ForeColor = System.Drawing.Color.Black
        Me.tbZVoltx7.Location = New System.Drawing.Point(520, 44)
        Me.tbZVoltx7.MaxLength = 4
        Me.tbZVoltx7.Name = "tbZVoltx7"
        Me.tbZVoltx7.Size = New System.Drawing.Size(62, 23)
        Me.tbZVoltx7.TabIndex = 29
        Me.tbZVoltx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVoltx8
        '
        Me.tbZVoltx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVoltx8.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVoltx8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVoltx8.ForeColor = System.Drawing.Color.Black
        Me.tbZVoltx8.Location = New System.Drawing.Point(590, 44)
        Me.tbZVoltx8.MaxLength = 4
        Me.tbZVoltx8.Name = "tbZVoltx8"
        Me.tbZVoltx8.Size = New System.Drawing.Size(62, 23)
        Me.tbZVoltx8.TabIndex = 30
        Me.tbZVoltx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVoltx9
        '
        Me.tbZVoltx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVoltx9.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVoltx9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVoltx9.ForeColor = System.Drawing.Color.Black
        Me.tbZVoltx9.Location = New System.Drawing.Point(660, 44)
        Me.tbZVoltx9.MaxLength = 4
        Me.tbZVoltx9.Name = "tbZVoltx9"
        Me.tbZVoltx9.Size = New System.Drawing.Size(62, 23)
        Me.tbZVoltx9.TabIndex = 31
        Me.tbZVoltx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVoltx10
        '
        Me.tbZVoltx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVoltx10.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVoltx10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVoltx10.ForeColor = System.Drawing.Color.Black
        Me.tbZVoltx10.Location = New System.Drawing.Point(733, 44)
        Me.tbZVoltx10.MaxLength = 4
        Me.tbZVoltx10.Name = "tbZVoltx10"
        Me.tbZVoltx10.Size = New System.Drawing.Size(64, 23)
        Me.tbZVoltx10.TabIndex = 32
        Me.tbZVoltx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVolty2
        '
        Me.tbZVolty2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVolty2.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVolty2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVolty2.ForeColor = System.Drawing.Color.Black
        Me.tbZVolty2.Location = New System.Drawing.Point(170, 81)
        Me.tbZVolty2.MaxLength = 4
        Me.tbZVolty2.Name = "tbZVolty2"
        Me.tbZVolty2.Size = New System.Drawing.Size(62, 23)
        Me.tbZVolty2.TabIndex = 33
        Me.tbZVolty2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVolty3
        '
        Me.tbZVolty3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVolty3.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVolty3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVolty3.ForeColor = System.Drawing.Color.Black
        Me.tbZVolty3.Location = New System.Drawing.Point(240, 81)
        Me.tbZVolty3.MaxLength = 4
        Me.tbZVolty3.Name = "tbZVolty3"
        Me.tbZVolty3.Size = New System.Drawing.Size(62, 23)
        Me.tbZVolty3.TabIndex = 34
        Me.tbZVolty3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVolty4
        '
        Me.tbZVolty4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVolty4.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVolty4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVolty4.ForeColor = System.Drawing.Color.Black
        Me.tbZVolty4.Location = New System.Drawing.Point(310, 81)
        Me.tbZVolty4.MaxLength = 4
        Me.tbZVolty4.Name = "tbZVolty4"
        Me.tbZVolty4.Size = New System.Drawing.Size(62, 23)
        Me.tbZVolty4.TabIndex = 35
        Me.tbZVolty4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVolty5
        '
        Me.tbZVolty5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVolty5.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVolty5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVolty5.ForeColor = System.Drawing.Color.Black
        Me.tbZVolty5.Location = New System.Drawing.Point(380, 81)
        Me.tbZVolty5.MaxLength = 4
        Me.tbZVolty5.Name = "tbZVolty5"
        Me.tbZVolty5.Size = New System.Drawing.Size(62, 23)
        Me.tbZVolty5.TabIndex = 36
        Me.tbZVolty5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVolty6
        '
        Me.tbZVolty6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVolty6.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVolty6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVolty6.ForeColor = System.Drawing.Color.Black
        Me.tbZVolty6.Location = New System.Drawing.Point(450, 81)
        Me.tbZVolty6.MaxLength = 4
        Me.tbZVolty6.Name = "tbZVolty6"
        Me.tbZVolty6.Size = New System.Drawing.Size(62, 23)
        Me.tbZVolty6.TabIndex = 37
        Me.tbZVolty6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVolty7
        '
        Me.tbZVolty7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVolty7.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVolty7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVolty7.ForeColor = System.Drawing.Color.Black
        Me.tbZVolty7.Location = New System.Drawing.Point(520, 81)
        Me.tbZVolty7.MaxLength = 4
        Me.tbZVolty7.Name = "tbZVolty7"
        Me.tbZVolty7.Size = New System.Drawing.Size(62, 23)
        Me.tbZVolty7.TabIndex = 38
        Me.tbZVolty7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVolty8
        '
        Me.tbZVolty8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVolty8.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVolty8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVolty8.ForeColor = System.Drawing.Color.Black
        Me.tbZVolty8.Location = New System.Drawing.Point(590, 81)
        Me.tbZVolty8.MaxLength = 4
        Me.tbZVolty8.Name = "tbZVolty8"
        Me.tbZVolty8.Size = New System.Drawing.Size(62, 23)
        Me.tbZVolty8.TabIndex = 39
        Me.tbZVolty8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVolty9
        '
        Me.tbZVolty9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVolty9.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVolty9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVolty9.ForeColor = System.Drawing.Color.Black
        Me.tbZVolty9.Location = New System.Drawing.Point(660, 81)
        Me.tbZVolty9.MaxLength = 4
        Me.tbZVolty9.Name = "tbZVolty9"
        Me.tbZVolty9.Size = New System.Drawing.Size(62, 23)
        Me.tbZVolty9.TabIndex = 40
        Me.tbZVolty9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZVolty10
        '
        Me.tbZVolty10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZVolty10.BackColor = System.Drawing.SystemColors.Control
        Me.tbZVolty10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZVolty10.ForeColor = System.Drawing.Color.Black
        Me.tbZVolty10.Location = New System.Drawing.Point(733, 81)
        Me.tbZVolty10.MaxLength = 4
        Me.tbZVolty10.Name = "tbZVolty10"
        Me.tbZVolty10.Size = New System.Drawing.Size(64, 23)
        Me.tbZVolty10.TabIndex = 41
        Me.tbZVolty10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tpRadMon
        '
        Me.tpRadMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpRadMon.Controls.Add(Me.pRadMon)
        Me.tpRadMon.Controls.Add(Me.pAuxInput)
        Me.tpRadMon.Location = New System.Drawing.Point(4, 31)
        Me.tpRadMon.Name = "tpRadMon"
        Me.tpRadMon.Size = New System.Drawing.Size(832, 510)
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
        Me.PictureBox3.Image = My.Resources.Resources.AnalogInp
        Me.PictureBox3.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(71, 44)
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
        'InputSensorCalib
        '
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
        Me.tpLOPInput.ResumeLayout(False)
        Me.pAIA.ResumeLayout(False)
        Me.pLOPDigInp.ResumeLayout(False)
        Me.pLOPDigInp.PerformLayout()
        CType(Me.udDIFDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pLOPAna.ResumeLayout(False)
        Me.pLOPAna.PerformLayout()
        CType(Me.udLowThres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLop.ResumeLayout(False)
        Me.tlAIA.ResumeLayout(False)
        Me.tlAIA.PerformLayout()
        Me.tpEngTempInput.ResumeLayout(False)
        Me.pAIB.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pETDigIn.ResumeLayout(False)
        Me.pETDigIn.PerformLayout()
        CType(Me.udDIGDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pETAna.ResumeLayout(False)
        Me.pETAna.PerformLayout()
        CType(Me.udTempThres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEngTemp.ResumeLayout(False)
        Me.tlAIB.ResumeLayout(False)
        Me.tlAIB.PerformLayout()
        Me.gbSheltTmp.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.tpFuelLvlInput.ResumeLayout(False)
        Me.pAIC.ResumeLayout(False)
        Me.pFLS.ResumeLayout(False)
        Me.pFLS.PerformLayout()
        CType(Me.udFuelThresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFuellvl.ResumeLayout(False)
        Me.tlAIC.ResumeLayout(False)
        Me.tlAIC.PerformLayout()
        CType(Me.udFuelWarThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udFuelTheftTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udFuelCap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFLSDigIn.ResumeLayout(False)
        Me.pFLSDigIn.PerformLayout()
        CType(Me.udDIHDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBTS.ResumeLayout(False)
        Me.pBTS.ResumeLayout(False)
        CType(Me.trUVThres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udBTSUVThresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTurPres.ResumeLayout(False)
        Me.pTurboPres.ResumeLayout(False)
        Me.pTurboPres.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.tlAID.ResumeLayout(False)
        Me.tlAID.PerformLayout()
        CType(Me.udDIPDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTurPreThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpInlTemp.ResumeLayout(False)
        Me.pAIE.ResumeLayout(False)
        Me.pAIE.PerformLayout()
        CType(Me.udInletTempTreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDIQDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlAIE.ResumeLayout(False)
        Me.tlAIE.PerformLayout()
        Me.tpExGas1.ResumeLayout(False)
        Me.pAIF.ResumeLayout(False)
        Me.pAIF.PerformLayout()
        CType(Me.udExTrehold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlAIF.ResumeLayout(False)
        Me.tlAIF.PerformLayout()
        CType(Me.udDIRDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpXmAmp.ResumeLayout(False)
        Me.pAIG.ResumeLayout(False)
        Me.pAIG.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udXThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlAIG.ResumeLayout(False)
        Me.tlAIG.PerformLayout()
        Me.tpYmAmp.ResumeLayout(False)
        Me.pAIH.ResumeLayout(False)
        Me.pAIH.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udYThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlAIH.ResumeLayout(False)
        Me.tlAIH.PerformLayout()
        Me.tpZVolt.ResumeLayout(False)
        Me.pAII.ResumeLayout(False)
        Me.pAII.PerformLayout()
        CType(Me.udZThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlAII.ResumeLayout(False)
        Me.tlAII.PerformLayout()
        Me.tpRadMon.ResumeLayout(False)
        Me.pRadMon.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pAuxInput.ResumeLayout(False)
        Me.pAuxInput.PerformLayout()
        CType(Me.trAIDTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAIDTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAIDDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
