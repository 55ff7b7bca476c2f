Partial Class frmGovernor
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'lbEGRLoadCutOffLow
        '
        Me.lbEGRLoadCutOffLow.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRLoadCutOffLow.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRLoadCutOffLow.Location = New System.Drawing.Point(3, 156)
        Me.lbEGRLoadCutOffLow.Name = "lbEGRLoadCutOffLow"
        Me.lbEGRLoadCutOffLow.Size = New System.Drawing.Size(220, 25)
        Me.lbEGRLoadCutOffLow.TabIndex = 29
        Me.lbEGRLoadCutOffLow.Text = "Load Cut Off Low"
        Me.lbEGRLoadCutOffLow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRInitialOffTime
        '
        Me.lbEGRInitialOffTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRInitialOffTime.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRInitialOffTime.Location = New System.Drawing.Point(3, 60)
        Me.lbEGRInitialOffTime.Name = "lbEGRInitialOffTime"
        Me.lbEGRInitialOffTime.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRInitialOffTime.TabIndex = 0
        Me.lbEGRInitialOffTime.Text = "Initial Off Time"
        Me.lbEGRInitialOffTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udEGRInitialOffTime
        '
        Me.udEGRInitialOffTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRInitialOffTime.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRInitialOffTime.Location = New System.Drawing.Point(159, 60)
        Me.udEGRInitialOffTime.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udEGRInitialOffTime.Name = "udEGRInitialOffTime"
        Me.udEGRInitialOffTime.Size = New System.Drawing.Size(55, 26)
        Me.udEGRInitialOffTime.TabIndex = 21
        Me.udEGRInitialOffTime.Value = New Decimal(New Integer() {180, 0, 0, 0})
        '
        'lbEGRLoadCutOffHigh
        '
        Me.lbEGRLoadCutOffHigh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRLoadCutOffHigh.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRLoadCutOffHigh.Location = New System.Drawing.Point(3, 190)
        Me.lbEGRLoadCutOffHigh.Name = "lbEGRLoadCutOffHigh"
        Me.lbEGRLoadCutOffHigh.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRLoadCutOffHigh.TabIndex = 21
        Me.lbEGRLoadCutOffHigh.Text = "Load Cut Off High"
        Me.lbEGRLoadCutOffHigh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRTrasnientOffTime
        '
        Me.lbEGRTrasnientOffTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRTrasnientOffTime.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRTrasnientOffTime.Location = New System.Drawing.Point(3, 124)
        Me.lbEGRTrasnientOffTime.Name = "lbEGRTrasnientOffTime"
        Me.lbEGRTrasnientOffTime.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRTrasnientOffTime.TabIndex = 27
        Me.lbEGRTrasnientOffTime.Text = "Transient Off Time"
        Me.lbEGRTrasnientOffTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRTransientRate
        '
        Me.lbEGRTransientRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRTransientRate.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRTransientRate.Location = New System.Drawing.Point(3, 92)
        Me.lbEGRTransientRate.Name = "lbEGRTransientRate"
        Me.lbEGRTransientRate.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRTransientRate.TabIndex = 22
        Me.lbEGRTransientRate.Text = "Transient Rate"
        Me.lbEGRTransientRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGR
        '
        Me.lbEGR.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEGR.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbEGR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbEGR.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lbEGR.ForeColor = System.Drawing.Color.Black
        Me.lbEGR.Location = New System.Drawing.Point(0, 0)
        Me.lbEGR.Name = "lbEGR"
        Me.lbEGR.Size = New System.Drawing.Size(498, 50)
        Me.lbEGR.TabIndex = 0
        Me.lbEGR.Text = "EGR"
        Me.lbEGR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpEco
        '
        Me.tpEco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEco.Controls.Add(Me.pEconoscope)
        Me.tpEco.Location = New System.Drawing.Point(4, 27)
        Me.tpEco.Name = "tpEco"
        Me.tpEco.Size = New System.Drawing.Size(832, 514)
        Me.tpEco.TabIndex = 3
        Me.tpEco.Text = "Variable Speed"
        Me.tpEco.UseVisualStyleBackColor = True
        '
        'pEconoscope
        '
        Me.pEconoscope.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEconoscope.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEconoscope.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEconoscope.Controls.Add(Me.gbRL)
        Me.pEconoscope.Controls.Add(Me.flpVariableSpeed)
        Me.pEconoscope.Controls.Add(Me.PictureBox4)
        Me.pEconoscope.Controls.Add(Me.Label19)
        Me.pEconoscope.Controls.Add(Me.Label5)
        Me.pEconoscope.Location = New System.Drawing.Point(8, 18)
        Me.pEconoscope.Name = "pEconoscope"
        Me.pEconoscope.Size = New System.Drawing.Size(816, 491)
        Me.pEconoscope.TabIndex = 0
        '
        'gbRL
        '
        Me.gbRL.Controls.Add(Me.tlRpmLoad)
        Me.gbRL.Location = New System.Drawing.Point(5, 334)
        Me.gbRL.Name = "gbRL"
        Me.gbRL.Size = New System.Drawing.Size(805, 151)
        Me.gbRL.TabIndex = 36
        Me.gbRL.TabStop = False
        Me.gbRL.Text = "RPM - LOAD Table"
        Me.ttGov.SetToolTip(Me.gbRL, "2-D look up table for RPM vs Load")
        '
        'tlRpmLoad
        '
        Me.tlRpmLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tlRpmLoad.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlRpmLoad.ColumnCount = 12
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady10, 10, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady9, 9, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady8, 8, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady7, 7, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady6, 6, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady5, 5, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady4, 4, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady3, 3, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady2, 2, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady1, 1, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx10, 10, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx9, 9, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx8, 8, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx7, 7, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx6, 6, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx5, 5, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx4, 4, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx3, 3, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx2, 2, 1)
        Me.tlRpmLoad.Controls.Add(Me.Label37, 1, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label38, 2, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label39, 3, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label40, 4, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label41, 5, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label42, 6, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label43, 7, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label44, 8, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label45, 9, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label46, 10, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label47, 0, 1)
        Me.tlRpmLoad.Controls.Add(Me.Label48, 0, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx1, 1, 1)
        Me.tlRpmLoad.Controls.Add(Me.Label4, 11, 0)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx11, 11, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady11, 11, 2)
        Me.tlRpmLoad.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlRpmLoad.ForeColor = System.Drawing.Color.Black
        Me.tlRpmLoad.Location = New System.Drawing.Point(0, 25)
        Me.tlRpmLoad.Name = "tlRpmLoad"
        Me.tlRpmLoad.RowCount = 3
        Me.tlRpmLoad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlRpmLoad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlRpmLoad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlRpmLoad.Size = New System.Drawing.Size(805, 119)
        Me.tlRpmLoad.TabIndex = 22
        '
        'tbRpmLoady10
        '
        Me.tbRpmLoady10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady10.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady10.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady10.Location = New System.Drawing.Point(665, 86)
        Me.tbRpmLoady10.MaxLength = 3
        Me.tbRpmLoady10.Name = "tbRpmLoady10"
        Me.tbRpmLoady10.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady10.TabIndex = 36
        Me.tbRpmLoady10.Text = "90"
        Me.tbRpmLoady10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady9
        '
        Me.tbRpmLoady9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady9.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady9.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady9.Location = New System.Drawing.Point(599, 86)
        Me.tbRpmLoady9.MaxLength = 3
        Me.tbRpmLoady9.Name = "tbRpmLoady9"
        Me.tbRpmLoady9.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady9.TabIndex = 35
        Me.tbRpmLoady9.Text = "80"
        Me.tbRpmLoady9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady8
        '
        Me.tbRpmLoady8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady8.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady8.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady8.Location = New System.Drawing.Point(533, 86)
        Me.tbRpmLoady8.MaxLength = 3
        Me.tbRpmLoady8.Name = "tbRpmLoady8"
        Me.tbRpmLoady8.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady8.TabIndex = 34
        Me.tbRpmLoady8.Text = "70"
        Me.tbRpmLoady8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady7
        '
        Me.tbRpmLoady7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady7.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady7.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady7.Location = New System.Drawing.Point(467, 86)
        Me.tbRpmLoady7.MaxLength = 3
        Me.tbRpmLoady7.Name = "tbRpmLoady7"
        Me.tbRpmLoady7.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady7.TabIndex = 33
        Me.tbRpmLoady7.Text = "60"
        Me.tbRpmLoady7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady6
        '
        Me.tbRpmLoady6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady6.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady6.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady6.Location = New System.Drawing.Point(401, 86)
        Me.tbRpmLoady6.MaxLength = 3
        Me.tbRpmLoady6.Name = "tbRpmLoady6"
        Me.tbRpmLoady6.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady6.TabIndex = 32
        Me.tbRpmLoady6.Text = "50"
        Me.tbRpmLoady6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady5
        '
        Me.tbRpmLoady5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady5.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady5.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady5.Location = New System.Drawing.Point(335, 86)
        Me.tbRpmLoady5.MaxLength = 3
        Me.tbRpmLoady5.Name = "tbRpmLoady5"
        Me.tbRpmLoady5.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady5.TabIndex = 31
        Me.tbRpmLoady5.Text = "40"
        Me.tbRpmLoady5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady4
        '
        Me.tbRpmLoady4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady4.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady4.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady4.Location = New System.Drawing.Point(269, 86)
        Me.tbRpmLoady4.MaxLength = 3
        Me.tbRpmLoady4.Name = "tbRpmLoady4"
        Me.tbRpmLoady4.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady4.TabIndex = 30
        Me.tbRpmLoady4.Text = "30"
        Me.tbRpmLoady4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady3
        '
        Me.tbRpmLoady3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady3.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady3.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady3.Location = New System.Drawing.Point(203, 86)
        Me.tbRpmLoady3.MaxLength = 3
        Me.tbRpmLoady3.Name = "tbRpmLoady3"
        Me.tbRpmLoady3.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady3.TabIndex = 29
        Me.tbRpmLoady3.Text = "20"
        Me.tbRpmLoady3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady2
        '
        Me.tbRpmLoady2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady2.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady2.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady2.Location = New System.Drawing.Point(137, 86)
        Me.tbRpmLoady2.MaxLength = 3
        Me.tbRpmLoady2.Name = "tbRpmLoady2"
        Me.tbRpmLoady2.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady2.TabIndex = 28
        Me.tbRpmLoady2.Text = "10"
        Me.tbRpmLoady2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady1
        '
        Me.tbRpmLoady1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady1.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady1.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady1.Location = New System.Drawing.Point(71, 86)
        Me.tbRpmLoady1.MaxLength = 3
        Me.tbRpmLoady1.Name = "tbRpmLoady1"
        Me.tbRpmLoady1.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady1.TabIndex = 27
        Me.tbRpmLoady1.Text = "0"
        Me.tbRpmLoady1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx10
        '
        Me.tbRpmLoadx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx10.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx10.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx10.Location = New System.Drawing.Point(662, 47)
        Me.tbRpmLoadx10.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx10.MaxLength = 4
        Me.tbRpmLoadx10.Name = "tbRpmLoadx10"
        Me.tbRpmLoadx10.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx10.TabIndex = 25
        Me.tbRpmLoadx10.Text = "1450"
        Me.tbRpmLoadx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx9
        '
        Me.tbRpmLoadx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx9.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx9.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx9.Location = New System.Drawing.Point(596, 47)
        Me.tbRpmLoadx9.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx9.MaxLength = 4
        Me.tbRpmLoadx9.Name = "tbRpmLoadx9"
        Me.tbRpmLoadx9.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx9.TabIndex = 24
        Me.tbRpmLoadx9.Text = "1450"
        Me.tbRpmLoadx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx8
        '
        Me.tbRpmLoadx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx8.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx8.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx8.Location = New System.Drawing.Point(530, 47)
        Me.tbRpmLoadx8.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx8.MaxLength = 4
        Me.tbRpmLoadx8.Name = "tbRpmLoadx8"
        Me.tbRpmLoadx8.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx8.TabIndex = 23
        Me.tbRpmLoadx8.Text = "1400"
        Me.tbRpmLoadx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx7
        '
        Me.tbRpmLoadx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx7.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx7.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx7.Location = New System.Drawing.Point(464, 47)
        Me.tbRpmLoadx7.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx7.MaxLength = 4
        Me.tbRpmLoadx7.Name = "tbRpmLoadx7"
        Me.tbRpmLoadx7.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx7.TabIndex = 22
        Me.tbRpmLoadx7.Text = "1350"
        Me.tbRpmLoadx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx6
        '
        Me.tbRpmLoadx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx6.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx6.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx6.Location = New System.Drawing.Point(398, 47)
        Me.tbRpmLoadx6.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx6.MaxLength = 4
        Me.tbRpmLoadx6.Name = "tbRpmLoadx6"
        Me.tbRpmLoadx6.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx6.TabIndex = 21
        Me.tbRpmLoadx6.Text = "1300"
        Me.tbRpmLoadx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx5
        '
        Me.tbRpmLoadx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx5.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx5.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx5.Location = New System.Drawing.Point(332, 47)
        Me.tbRpmLoadx5.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx5.MaxLength = 4
        Me.tbRpmLoadx5.Name = "tbRpmLoadx5"
        Me.tbRpmLoadx5.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx5.TabIndex = 20
        Me.tbRpmLoadx5.Text = "1250"
        Me.tbRpmLoadx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx4
        '
        Me.tbRpmLoadx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx4.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx4.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx4.Location = New System.Drawing.Point(266, 47)
        Me.tbRpmLoadx4.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx4.MaxLength = 4
        Me.tbRpmLoadx4.Name = "tbRpmLoadx4"
        Me.tbRpmLoadx4.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx4.TabIndex = 19
        Me.tbRpmLoadx4.Text = "1200"
        Me.tbRpmLoadx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx3
        '
        Me.tbRpmLoadx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx3.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx3.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx3.Location = New System.Drawing.Point(200, 47)
        Me.tbRpmLoadx3.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx3.MaxLength = 4
        Me.tbRpmLoadx3.Name = "tbRpmLoadx3"
        Me.tbRpmLoadx3.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx3.TabIndex = 18
        Me.tbRpmLoadx3.Text = "1150"
        Me.tbRpmLoadx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx2
        '
        Me.tbRpmLoadx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx2.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx2.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx2.Location = New System.Drawing.Point(134, 47)
        Me.tbRpmLoadx2.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx2.MaxLength = 4
        Me.tbRpmLoadx2.Name = "tbRpmLoadx2"
        Me.tbRpmLoadx2.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx2.TabIndex = 17
        Me.tbRpmLoadx2.Text = "1100"
        Me.tbRpmLoadx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label37.Location = New System.Drawing.Point(71, 2)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(58, 37)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Point 1"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label38.Location = New System.Drawing.Point(137, 2)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(58, 37)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Point 2"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label39.Location = New System.Drawing.Point(203, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(58, 37)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "Point 3"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label40.Location = New System.Drawing.Point(269, 2)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(58, 37)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Point 4"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label41.Location = New System.Drawing.Point(335, 2)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(58, 37)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "Point 5"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label42.Location = New System.Drawing.Point(401, 2)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(58, 37)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Point 6"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label43.Location = New System.Drawing.Point(467, 2)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(58, 37)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "Point 7"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label44.Location = New System.Drawing.Point(533, 2)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(58, 37)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "Point 8"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label45.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label45.Location = New System.Drawing.Point(599, 2)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(58, 37)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "Point 9"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label46.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label46.Location = New System.Drawing.Point(665, 2)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(58, 37)
        Me.Label46.TabIndex = 9
        Me.Label46.Text = "Point 10"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label47.Location = New System.Drawing.Point(5, 41)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(58, 36)
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "RPM"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label48.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label48.Location = New System.Drawing.Point(5, 79)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 38)
        Me.Label48.TabIndex = 11
        Me.Label48.Text = "LOAD (%)"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbRpmLoadx1
        '
        Me.tbRpmLoadx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx1.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx1.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx1.Location = New System.Drawing.Point(71, 47)
        Me.tbRpmLoadx1.MaxLength = 4
        Me.tbRpmLoadx1.Name = "tbRpmLoadx1"
        Me.tbRpmLoadx1.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoadx1.TabIndex = 16
        Me.tbRpmLoadx1.Text = "1000"
        Me.tbRpmLoadx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(731, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 37)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Point   11"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbRpmLoadx11
        '
        Me.tbRpmLoadx11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx11.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx11.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx11.Location = New System.Drawing.Point(733, 47)
        Me.tbRpmLoadx11.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx11.MaxLength = 4
        Me.tbRpmLoadx11.Name = "tbRpmLoadx11"
        Me.tbRpmLoadx11.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx11.TabIndex = 26
        Me.tbRpmLoadx11.Text = "1500"
        Me.tbRpmLoadx11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady11
        '
        Me.tbRpmLoady11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady11.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady11.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady11.Location = New System.Drawing.Point(736, 86)
        Me.tbRpmLoady11.MaxLength = 3
        Me.tbRpmLoady11.Name = "tbRpmLoady11"
        Me.tbRpmLoady11.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady11.TabIndex = 37
        Me.tbRpmLoady11.Text = "100"
        Me.tbRpmLoady11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'flpVariableSpeed
        '
        Me.flpVariableSpeed.Controls.Add(Me.cpRecoveryMode)
        Me.flpVariableSpeed.Controls.Add(Me.cpRecoveryTime)
        Me.flpVariableSpeed.Controls.Add(Me.cpLowVoltRecovery)
        Me.flpVariableSpeed.Controls.Add(Me.cpLowLoadEntryLimit)
        Me.flpVariableSpeed.Controls.Add(Me.cpLowLoadExitLimit)
        Me.flpVariableSpeed.Controls.Add(Me.cpInitialIdleTime)
        Me.flpVariableSpeed.Controls.Add(Me.cpLowSaturationVoltage)
        Me.flpVariableSpeed.Controls.Add(Me.cpStepUpRate)
        Me.flpVariableSpeed.Controls.Add(Me.cpStepDownRate)
        Me.flpVariableSpeed.Location = New System.Drawing.Point(139, 69)
        Me.flpVariableSpeed.Name = "flpVariableSpeed"
        Me.flpVariableSpeed.Size = New System.Drawing.Size(532, 247)
        Me.flpVariableSpeed.TabIndex = 38
        '
        'cpRecoveryMode
        '
        Me.cpRecoveryMode.Controls.Add(Me.lblEcoRPMRecovery)
        Me.cpRecoveryMode.Controls.Add(Me.udEcoRPMRecovery)
        Me.cpRecoveryMode.Controls.Add(Me.Label11)
        Me.cpRecoveryMode.Controls.Add(Me.trEcoRPMRecovery)
        Me.cpRecoveryMode.Dock = System.Windows.Forms.DockStyle.Top
        Me.cpRecoveryMode.Location = New System.Drawing.Point(3, 3)
        Me.cpRecoveryMode.Name = "cpRecoveryMode"
        Me.cpRecoveryMode.Size = New System.Drawing.Size(526, 29)
        Me.cpRecoveryMode.TabIndex = 0
        '
        'lblEcoRPMRecovery
        '
        Me.lblEcoRPMRecovery.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoRPMRecovery.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoRPMRecovery.ForeColor = System.Drawing.Color.Black
        Me.lblEcoRPMRecovery.Location = New System.Drawing.Point(3, 2)
        Me.lblEcoRPMRecovery.Name = "lblEcoRPMRecovery"
        Me.lblEcoRPMRecovery.Size = New System.Drawing.Size(188, 25)
        Me.lblEcoRPMRecovery.TabIndex = 33
        Me.lblEcoRPMRecovery.Text = "Recovery Mode Threshold"
        Me.lblEcoRPMRecovery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblEcoRPMRecovery, "If the engine speed goes below the set threshold, an engine-speed recovery action" & _
        " is initiated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'udEcoRPMRecovery
        '
        Me.udEcoRPMRecovery.BackColor = System.Drawing.Color.White
        Me.udEcoRPMRecovery.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoRPMRecovery.ForeColor = System.Drawing.Color.Black
        Me.udEcoRPMRecovery.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoRPMRecovery.Location = New System.Drawing.Point(204, 0)
        Me.udEcoRPMRecovery.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udEcoRPMRecovery.Minimum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udEcoRPMRecovery.Name = "udEcoRPMRecovery"
        Me.udEcoRPMRecovery.Size = New System.Drawing.Size(62, 26)
        Me.udEcoRPMRecovery.TabIndex = 1
        Me.udEcoRPMRecovery.Value = New Decimal(New Integer() {600, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(272, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 22)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "RPM"
        '
        'trEcoRPMRecovery
        '
        Me.trEcoRPMRecovery.AutoSize = False
        Me.trEcoRPMRecovery.LargeChange = 10
        Me.trEcoRPMRecovery.Location = New System.Drawing.Point(361, 2)
        Me.trEcoRPMRecovery.Maximum = 3000
        Me.trEcoRPMRecovery.Minimum = 600
        Me.trEcoRPMRecovery.Name = "trEcoRPMRecovery"
        Me.trEcoRPMRecovery.Size = New System.Drawing.Size(152, 25)
        Me.trEcoRPMRecovery.TabIndex = 2
        Me.trEcoRPMRecovery.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoRPMRecovery.Value = 600
        '
        'cpRecoveryTime
        '
        Me.cpRecoveryTime.Controls.Add(Me.lblEcoRecovTime)
        Me.cpRecoveryTime.Controls.Add(Me.udEcoRecovTime)
        Me.cpRecoveryTime.Controls.Add(Me.trEcoRecovTime)
        Me.cpRecoveryTime.Controls.Add(Me.Label3)
        Me.cpRecoveryTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.cpRecoveryTime.Location = New System.Drawing.Point(3, 38)
        Me.cpRecoveryTime.Name = "cpRecoveryTime"
        Me.cpRecoveryTime.Size = New System.Drawing.Size(526, 29)
        Me.cpRecoveryTime.TabIndex = 1
        '
        'lblEcoRecovTime
        '
        Me.lblEcoRecovTime.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoRecovTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoRecovTime.ForeColor = System.Drawing.Color.Black
        Me.lblEcoRecovTime.Location = New System.Drawing.Point(3, 2)
        Me.lblEcoRecovTime.Name = "lblEcoRecovTime"
        Me.lblEcoRecovTime.Size = New System.Drawing.Size(188, 25)
        Me.lblEcoRecovTime.TabIndex = 33
        Me.lblEcoRecovTime.Text = "Recovery Time"
        Me.lblEcoRecovTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblEcoRecovTime, "During the speed recovery process, the engine is made to run at the ""target recov" & _
        "ery speed"" for the set duration")
        '
        'udEcoRecovTime
        '
        Me.udEcoRecovTime.BackColor = System.Drawing.Color.White
        Me.udEcoRecovTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoRecovTime.ForeColor = System.Drawing.Color.Black
        Me.udEcoRecovTime.Increment = New Decimal(New Integer() {15, 0, 0, 0})
        Me.udEcoRecovTime.Location = New System.Drawing.Point(204, 0)
        Me.udEcoRecovTime.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udEcoRecovTime.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoRecovTime.Name = "udEcoRecovTime"
        Me.udEcoRecovTime.Size = New System.Drawing.Size(62, 26)
        Me.udEcoRecovTime.TabIndex = 3
        Me.udEcoRecovTime.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'trEcoRecovTime
        '
        Me.trEcoRecovTime.AutoSize = False
        Me.trEcoRecovTime.LargeChange = 10
        Me.trEcoRecovTime.Location = New System.Drawing.Point(361, 2)
        Me.trEcoRecovTime.Maximum = 300
        Me.trEcoRecovTime.Minimum = 10
        Me.trEcoRecovTime.Name = "trEcoRecovTime"
        Me.trEcoRecovTime.Size = New System.Drawing.Size(152, 25)
        Me.trEcoRecovTime.TabIndex = 4
        Me.trEcoRecovTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoRecovTime.Value = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(272, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 22)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "sec"
        '
        'cpLowVoltRecovery
        '
        Me.cpLowVoltRecovery.Controls.Add(Me.udEcoLowVoltRec)
        Me.cpLowVoltRecovery.Controls.Add(Me.lblEcoLowVoltRec)
        Me.cpLowVoltRecovery.Controls.Add(Me.trEcoLowVoltRec)
        Me.cpLowVoltRecovery.Controls.Add(Me.Label13)
        Me.cpLowVoltRecovery.Dock = System.Windows.Forms.DockStyle.Top
        Me.cpLowVoltRecovery.Location = New System.Drawing.Point(3, 73)
        Me.cpLowVoltRecovery.Name = "cpLowVoltRecovery"
        Me.cpLowVoltRecovery.Size = New System.Drawing.Size(526, 29)
        Me.cpLowVoltRecovery.TabIndex = 2
        '
        'udEcoLowVoltRec
        '
        Me.udEcoLowVoltRec.BackColor = System.Drawing.Color.White
        Me.udEcoLowVoltRec.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoLowVoltRec.ForeColor = System.Drawing.Color.Black
        Me.udEcoLowVoltRec.Location = New System.Drawing.Point(204, 0)
        Me.udEcoLowVoltRec.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udEcoLowVoltRec.Name = "udEcoLowVoltRec"
        Me.udEcoLowVoltRec.Size = New System.Drawing.Size(62, 26)
        Me.udEcoLowVoltRec.TabIndex = 5
        Me.udEcoLowVoltRec.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'lblEcoLowVoltRec
        '
        Me.lblEcoLowVoltRec.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoLowVoltRec.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoLowVoltRec.ForeColor = System.Drawing.Color.Black
        Me.lblEcoLowVoltRec.Location = New System.Drawing.Point(3, 2)
        Me.lblEcoLowVoltRec.Name = "lblEcoLowVoltRec"
        Me.lblEcoLowVoltRec.Size = New System.Drawing.Size(188, 25)
        Me.lblEcoLowVoltRec.TabIndex = 33
        Me.lblEcoLowVoltRec.Text = "Low Voltage Recovery"
        Me.lblEcoLowVoltRec.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblEcoLowVoltRec, "If the alternator o/p voltage goes below the set threshold, an engine-speed recove" & _
        "ry action is initiated")
        '
        'trEcoLowVoltRec
        '
        Me.trEcoLowVoltRec.AutoSize = False
        Me.trEcoLowVoltRec.LargeChange = 10
        Me.trEcoLowVoltRec.Location = New System.Drawing.Point(361, 2)
        Me.trEcoLowVoltRec.Maximum = 300
        Me.trEcoLowVoltRec.Name = "trEcoLowVoltRec"
        Me.trEcoLowVoltRec.Size = New System.Drawing.Size(152, 25)
        Me.trEcoLowVoltRec.TabIndex = 6
        Me.trEcoLowVoltRec.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoLowVoltRec.Value = 120
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(272, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 22)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Ph-N Volt"
        '
        'cpLowLoadEntryLimit
        '
        Me.cpLowLoadEntryLimit.Controls.Add(Me.lblEcoLowLoadEntry)
        Me.cpLowLoadEntryLimit.Controls.Add(Me.udEcoLowLoadEntry)
        Me.cpLowLoadEntryLimit.Controls.Add(Me.trEcoLowLoadEntry)
        Me.cpLowLoadEntryLimit.Controls.Add(Me.Label17)
        Me.cpLowLoadEntryLimit.Dock = System.Windows.Forms.DockStyle.Top
        Me.cpLowLoadEntryLimit.Location = New System.Drawing.Point(3, 108)
        Me.cpLowLoadEntryLimit.Name = "cpLowLoadEntryLimit"
        Me.cpLowLoadEntryLimit.Size = New System.Drawing.Size(526, 29)
        Me.cpLowLoadEntryLimit.TabIndex = 3
        '
        'lblEcoLowLoadEntry
        '
        Me.lblEcoLowLoadEntry.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoLowLoadEntry.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoLowLoadEntry.ForeColor = System.Drawing.Color.Black
        Me.lblEcoLowLoadEntry.Location = New System.Drawing.Point(3, 2)
        Me.lblEcoLowLoadEntry.Name = "lblEcoLowLoadEntry"
        Me.lblEcoLowLoadEntry.Size = New System.Drawing.Size(188, 25)
        Me.lblEcoLowLoadEntry.TabIndex = 33
        Me.lblEcoLowLoadEntry.Text = "Low Load Entry Limit "
        Me.lblEcoLowLoadEntry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblEcoLowLoadEntry, "When the load (%) on the genset is below this set threshold, the controller runs t" & _
        "he engine at the RPM " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "which is configured in the last cell of" & _
        " the RPM vs load table in the ""Variable speed"" tab")
        '
        'udEcoLowLoadEntry
        '
        Me.udEcoLowLoadEntry.AccessibleDescription = ""
        Me.udEcoLowLoadEntry.BackColor = System.Drawing.Color.White
        Me.udEcoLowLoadEntry.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoLowLoadEntry.ForeColor = System.Drawing.Color.Black
        Me.udEcoLowLoadEntry.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoLowLoadEntry.Location = New System.Drawing.Point(204, 0)
        Me.udEcoLowLoadEntry.Name = "udEcoLowLoadEntry"
        Me.udEcoLowLoadEntry.Size = New System.Drawing.Size(62, 26)
        Me.udEcoLowLoadEntry.TabIndex = 7
        Me.udEcoLowLoadEntry.Tag = ""
        Me.udEcoLowLoadEntry.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'trEcoLowLoadEntry
        '
        Me.trEcoLowLoadEntry.AutoSize = False
        Me.trEcoLowLoadEntry.LargeChange = 10
        Me.trEcoLowLoadEntry.Location = New System.Drawing.Point(361, 2)
        Me.trEcoLowLoadEntry.Maximum = 100
        Me.trEcoLowLoadEntry.Name = "trEcoLowLoadEntry"
        Me.trEcoLowLoadEntry.Size = New System.Drawing.Size(152, 25)
        Me.trEcoLowLoadEntry.TabIndex = 8
        Me.trEcoLowLoadEntry.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoLowLoadEntry.Value = 5
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(272, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 22)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "%"
        '
        'cpLowLoadExitLimit
        '
        Me.cpLowLoadExitLimit.Controls.Add(Me.lblEcoLowLoadExit)
        Me.cpLowLoadExitLimit.Controls.Add(Me.udEcoLowLoadExit)
        Me.cpLowLoadExitLimit.Controls.Add(Me.Label18)
        Me.cpLowLoadExitLimit.Controls.Add(Me.trEcoLowLoadExit)
        Me.cpLowLoadExitLimit.Dock = System.Windows.Forms.DockStyle.Top
        Me.cpLowLoadExitLimit.Location = New System.Drawing.Point(3, 143)
        Me.cpLowLoadExitLimit.Name = "cpLowLoadExitLimit"
        Me.cpLowLoadExitLimit.Size = New System.Drawing.Size(526, 29)
        Me.cpLowLoadExitLimit.TabIndex = 4
        '
        'lblEcoLowLoadExit
        '
        Me.lblEcoLowLoadExit.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoLowLoadExit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoLowLoadExit.ForeColor = System.Drawing.Color.Black
        Me.lblEcoLowLoadExit.Location = New System.Drawing.Point(3, 2)
        Me.lblEcoLowLoadExit.Name = "lblEcoLowLoadExit"
        Me.lblEcoLowLoadExit.Size = New System.Drawing.Size(188, 25)
        Me.lblEcoLowLoadExit.TabIndex = 33
        Me.lblEcoLowLoadExit.Text = "Low Load Exit Limit "
        Me.lblEcoLowLoadExit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblEcoLowLoadExit, "When the load (%) on the genset is above this set threshold. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Th" & _
        "e controller resumes the variable speed action")
        '
        'udEcoLowLoadExit
        '
        Me.udEcoLowLoadExit.BackColor = System.Drawing.Color.White
        Me.udEcoLowLoadExit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoLowLoadExit.ForeColor = System.Drawing.Color.Black
        Me.udEcoLowLoadExit.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoLowLoadExit.Location = New System.Drawing.Point(204, 3)
        Me.udEcoLowLoadExit.Name = "udEcoLowLoadExit"
        Me.udEcoLowLoadExit.Size = New System.Drawing.Size(62, 26)
        Me.udEcoLowLoadExit.TabIndex = 9
        Me.udEcoLowLoadExit.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(272, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 22)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "%"
        '
        'trEcoLowLoadExit
        '
        Me.trEcoLowLoadExit.AutoSize = False
        Me.trEcoLowLoadExit.LargeChange = 10
        Me.trEcoLowLoadExit.Location = New System.Drawing.Point(361, 2)
        Me.trEcoLowLoadExit.Maximum = 100
        Me.trEcoLowLoadExit.Name = "trEcoLowLoadExit"
        Me.trEcoLowLoadExit.Size = New System.Drawing.Size(152, 25)
        Me.trEcoLowLoadExit.TabIndex = 10
        Me.trEcoLowLoadExit.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoLowLoadExit.Value = 7
        '
        'cpInitialIdleTime
        '
        Me.cpInitialIdleTime.Controls.Add(Me.lblEcoIdle)
        Me.cpInitialIdleTime.Controls.Add(Me.cbEcoIdle)
        Me.cpInitialIdleTime.Controls.Add(Me.lblEcoIdleUnit)
        Me.cpInitialIdleTime.Controls.Add(Me.trEcoIdle)
        Me.cpInitialIdleTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.cpInitialIdleTime.Location = New System.Drawing.Point(3, 178)
        Me.cpInitialIdleTime.Name = "cpInitialIdleTime"
        Me.cpInitialIdleTime.Size = New System.Drawing.Size(526, 29)
        Me.cpInitialIdleTime.TabIndex = 5
        '
        'lblEcoIdle
        '
        Me.lblEcoIdle.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoIdle.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoIdle.ForeColor = System.Drawing.Color.Black
        Me.lblEcoIdle.Location = New System.Drawing.Point(3, 2)
        Me.lblEcoIdle.Name = "lblEcoIdle"
        Me.lblEcoIdle.Size = New System.Drawing.Size(188, 25)
        Me.lblEcoIdle.TabIndex = 33
        Me.lblEcoIdle.Text = "Initial Idle Time"
        Me.lblEcoIdle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblEcoIdle, "Time duration for which the engine initially runs at the ""target recovery speed""" & _
        "")
        '
        'cbEcoIdle
        '
        Me.cbEcoIdle.AccessibleDescription = ""
        Me.cbEcoIdle.BackColor = System.Drawing.Color.White
        Me.cbEcoIdle.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEcoIdle.ForeColor = System.Drawing.Color.Black
        Me.cbEcoIdle.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cbEcoIdle.Location = New System.Drawing.Point(204, 2)
        Me.cbEcoIdle.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.cbEcoIdle.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cbEcoIdle.Name = "cbEcoIdle"
        Me.cbEcoIdle.Size = New System.Drawing.Size(62, 26)
        Me.cbEcoIdle.TabIndex = 11
        Me.cbEcoIdle.Tag = ""
        Me.cbEcoIdle.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'lblEcoIdleUnit
        '
        Me.lblEcoIdleUnit.AutoSize = True
        Me.lblEcoIdleUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoIdleUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoIdleUnit.ForeColor = System.Drawing.Color.Black
        Me.lblEcoIdleUnit.Location = New System.Drawing.Point(272, 3)
        Me.lblEcoIdleUnit.Name = "lblEcoIdleUnit"
        Me.lblEcoIdleUnit.Size = New System.Drawing.Size(33, 22)
        Me.lblEcoIdleUnit.TabIndex = 35
        Me.lblEcoIdleUnit.Text = "sec"
        '
        'trEcoIdle
        '
        Me.trEcoIdle.AutoSize = False
        Me.trEcoIdle.LargeChange = 10
        Me.trEcoIdle.Location = New System.Drawing.Point(361, 2)
        Me.trEcoIdle.Maximum = 300
        Me.trEcoIdle.Minimum = 10
        Me.trEcoIdle.Name = "trEcoIdle"
        Me.trEcoIdle.Size = New System.Drawing.Size(152, 25)
        Me.trEcoIdle.TabIndex = 12
        Me.trEcoIdle.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoIdle.Value = 15
        '
        'cpLowSaturationVoltage
        '
        Me.cpLowSaturationVoltage.Controls.Add(Me.lblEcoLowSatuVolt)
        Me.cpLowSaturationVoltage.Controls.Add(Me.udEcoLowSatuVolt)
        Me.cpLowSaturationVoltage.Controls.Add(Me.Label21)
        Me.cpLowSaturationVoltage.Controls.Add(Me.trEcoLowSatuVolt)
        Me.cpLowSaturationVoltage.Dock = System.Windows.Forms.DockStyle.Top
        Me.cpLowSaturationVoltage.Location = New System.Drawing.Point(3, 213)
        Me.cpLowSaturationVoltage.Name = "cpLowSaturationVoltage"
        Me.cpLowSaturationVoltage.Size = New System.Drawing.Size(526, 29)
        Me.cpLowSaturationVoltage.TabIndex = 6
        '
        'lblEcoLowSatuVolt
        '
        Me.lblEcoLowSatuVolt.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoLowSatuVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoLowSatuVolt.ForeColor = System.Drawing.Color.Black
        Me.lblEcoLowSatuVolt.Location = New System.Drawing.Point(3, 0)
        Me.lblEcoLowSatuVolt.Name = "lblEcoLowSatuVolt"
        Me.lblEcoLowSatuVolt.Size = New System.Drawing.Size(188, 25)
        Me.lblEcoLowSatuVolt.TabIndex = 33
        Me.lblEcoLowSatuVolt.Text = "Low Saturation Voltage "
        Me.lblEcoLowSatuVolt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGov.SetToolTip(Me.lblEcoLowSatuVolt, "Minimum limit for the alternator voltage that the variable speed governor attempts" & _
        " to comply to")
        '
        'udEcoLowSatuVolt
        '
        Me.udEcoLowSatuVolt.BackColor = System.Drawing.Color.White
        Me.udEcoLowSatuVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoLowSatuVolt.ForeColor = System.Drawing.Color.Black
        Me.udEcoLowSatuVolt.Location = New System.Drawing.Point(204, 2)
        Me.udEcoLowSatuVolt.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udEcoLowSatuVolt.Name = "udEcoLowSatuVolt"
        Me.udEcoLowSatuVolt.Size = New System.Drawing.Size(62, 26)
        Me.udEcoLowSatuVolt.TabIndex = 14
        Me.udEcoLowSatuVolt.Value = New Decimal(New Integer() {130, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(272, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 22)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "Ph-N Volt"
        '
        'trEcoLowSatuVolt
        '
        Me.trEcoLowSatuVolt.AutoSize = False
        Me.trEcoLowSatuVolt.LargeChange = 10
        Me.trEcoLowSatuVolt.Location = New System.Drawing.Point(361, 2)
        Me.trEcoLowSatuVolt.Maximum = 300
        Me.trEcoLowSatuVolt.Name = "trEcoLowSatuVolt"
        Me.trEcoLowSatuVolt.Size = New System.Drawing.Size(152, 25)
        Me.trEcoLowSatuVolt.TabIndex = 15
        Me.trEcoLowSatuVolt.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoLowSatuVolt.Value = 130
        '
        'cpStepUpRate
        '
        Me.cpStepUpRate.Controls.Add(Me.udEcoStepUpRate)
        Me.cpStepUpRate.Controls.Add(Me.trEcoStepUpRate)
        Me.cpStepUpRate.Controls.Add(Me.lblEcoStepUpRateUnit)
        Me.cpStepUpRate.Controls.Add(Me.lblEcoStepUpRate)
        Me.cpStepUpRate.Dock = System.Windows.Forms.DockStyle.Top
        Me.cpStepUpRate.Location = New System.Drawing.Point(3, 248)
        Me.cpStepUpRate.Name = "cpStepUpRate"
        Me.cpStepUpRate.Size = New System.Drawing.Size(526, 29)
        Me.cpStepUpRate.TabIndex = 7
        '
        'udEcoStepUpRate
        '
        Me.udEcoStepUpRate.BackColor = System.Drawing.Color.White
        Me.udEcoStepUpRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoStepUpRate.ForeColor = System.Drawing.Color.Black
        Me.udEcoStepUpRate.Location = New System.Drawing.Point(204, 1)
        Me.udEcoStepUpRate.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udEcoStepUpRate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udEcoStepUpRate.Name = "udEcoStepUpRate"
        Me.udEcoStepUpRate.Size = New System.Drawing.Size(62, 26)
        Me.udEcoStepUpRate.TabIndex = 33
        Me.udEcoStepUpRate.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'trEcoStepUpRate
        '
        Me.trEcoStepUpRate.AutoSize = False
        Me.trEcoStepUpRate.LargeChange = 10
        Me.trEcoStepUpRate.Location = New System.Drawing.Point(361, 2)
        Me.trEcoStepUpRate.Maximum = 50
        Me.trEcoStepUpRate.Minimum = 1
        Me.trEcoStepUpRate.Name = "trEcoStepUpRate"
        Me.trEcoStepUpRate.Size = New System.Drawing.Size(152, 25)
        Me.trEcoStepUpRate.TabIndex = 34
        Me.trEcoStepUpRate.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoStepUpRate.Value = 40
        '
        'lblEcoStepUpRateUnit
        '
        Me.lblEcoStepUpRateUnit.AutoSize = True
        Me.lblEcoStepUpRateUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoStepUpRateUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoStepUpRateUnit.ForeColor = System.Drawing.Color.Black
        Me.lblEcoStepUpRateUnit.Location = New System.Drawing.Point(272, 3)
        Me.lblEcoStepUpRateUnit.Name = "lblEcoStepUpRateUnit"
        Me.lblEcoStepUpRateUnit.Size = New System.Drawing.Size(70, 22)
        Me.lblEcoStepUpRateUnit.TabIndex = 35
        Me.lblEcoStepUpRateUnit.Text = "RPM/sec"
        '
        'lblEcoStepUpRate
        '
        Me.lblEcoStepUpRate.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoStepUpRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoStepUpRate.ForeColor = System.Drawing.Color.Black
        Me.lblEcoStepUpRate.Location = New System.Drawing.Point(3, 4)
        Me.lblEcoStepUpRate.Name = "lblEcoStepUpRate"
        Me.lblEcoStepUpRate.Size = New System.Drawing.Size(174, 20)
        Me.lblEcoStepUpRate.TabIndex = 31
        Me.lblEcoStepUpRate.Text = "RPM Stepup Rate"
        Me.lblEcoStepUpRate.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGov.SetToolTip(Me.lblEcoStepUpRate, "The rate at which the engine speed ramps up whenever required.")
    End Sub

End Class
