Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.pETAna.Location = New System.Drawing.Point(5, 105)
        Me.pETAna.Name = "pETAna"
        Me.pETAna.Size = New System.Drawing.Size(811, 257)
        Me.pETAna.TabIndex = 41
        Me.pETAna.Visible = False
        '
        'pHwtShtWar
        '
        Me.pHwtShtWar.Controls.Add(Me.udEngineTempWarningThreshold)
        Me.pHwtShtWar.Controls.Add(Me.chEngineTempWarningEnable)
        Me.pHwtShtWar.Controls.Add(Me.Label37)
        Me.pHwtShtWar.Controls.Add(Me.Label39)
        Me.pHwtShtWar.Controls.Add(Me.Label40)
        Me.pHwtShtWar.Controls.Add(Me.Label41)
        Me.pHwtShtWar.Controls.Add(Me.Label42)
        Me.pHwtShtWar.Controls.Add(Me.udEngineTempShutdownThreshold)
        Me.pHwtShtWar.Controls.Add(Me.chEngineTempShutdownEnable)
        Me.pHwtShtWar.Controls.Add(Me.Label43)
        Me.pHwtShtWar.Location = New System.Drawing.Point(4, 5)
        Me.pHwtShtWar.Name = "pHwtShtWar"
        Me.pHwtShtWar.Size = New System.Drawing.Size(427, 116)
        Me.pHwtShtWar.TabIndex = 71
        Me.pHwtShtWar.Visible = False
        '
        'udEngineTempWarningThreshold
        '
        Me.udEngineTempWarningThreshold.BackColor = System.Drawing.Color.White
        Me.udEngineTempWarningThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngineTempWarningThreshold.ForeColor = System.Drawing.Color.Black
        Me.udEngineTempWarningThreshold.Location = New System.Drawing.Point(217, 85)
        Me.udEngineTempWarningThreshold.Maximum = New Decimal(New Integer() {298, 0, 0, 0})
        Me.udEngineTempWarningThreshold.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udEngineTempWarningThreshold.Name = "udEngineTempWarningThreshold"
        Me.udEngineTempWarningThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udEngineTempWarningThreshold.TabIndex = 65
        Me.udEngineTempWarningThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udEngineTempWarningThreshold.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'chEngineTempWarningEnable
        '
        Me.chEngineTempWarningEnable.AutoSize = True
        Me.chEngineTempWarningEnable.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chEngineTempWarningEnable.Checked = True
        Me.chEngineTempWarningEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chEngineTempWarningEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chEngineTempWarningEnable.ForeColor = System.Drawing.Color.Black
        Me.chEngineTempWarningEnable.Location = New System.Drawing.Point(217, 65)
        Me.chEngineTempWarningEnable.Name = "chEngineTempWarningEnable"
        Me.chEngineTempWarningEnable.Size = New System.Drawing.Size(15, 14)
        Me.chEngineTempWarningEnable.TabIndex = 64
        Me.chEngineTempWarningEnable.UseVisualStyleBackColor = False
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label37.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(287, 89)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 21)
        Me.Label37.TabIndex = 61
        Me.Label37.Text = "°C"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label39.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(5, 29)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(161, 25)
        Me.Label39.TabIndex = 67
        Me.Label39.Text = "Shutdown Threshold"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label39, "The threshold level above which the controller raises an alarm and shutdown the g" & _
        "enset")
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label40.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(5, 84)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(150, 25)
        Me.Label40.TabIndex = 69
        Me.Label40.Text = "Warning Threshold"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label40, "The threshold level above which the controller raises an alarm")
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label41.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(289, 32)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 21)
        Me.Label41.TabIndex = 60
        Me.Label41.Text = "°C"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label42.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(5, 59)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(200, 25)
        Me.Label42.TabIndex = 68
        Me.Label42.Text = "High Level Warning"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label42, "If enabled, the controller raises an alarm if the engine temperature is found abo" & _
        "ve the set threshold")
        '
        'udEngineTempShutdownThreshold
        '
        Me.udEngineTempShutdownThreshold.BackColor = System.Drawing.Color.White
        Me.udEngineTempShutdownThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngineTempShutdownThreshold.ForeColor = System.Drawing.Color.Black
        Me.udEngineTempShutdownThreshold.Location = New System.Drawing.Point(217, 28)
        Me.udEngineTempShutdownThreshold.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udEngineTempShutdownThreshold.Minimum = New Decimal(New Integer() {27, 0, 0, 0})
        Me.udEngineTempShutdownThreshold.Name = "udEngineTempShutdownThreshold"
        Me.udEngineTempShutdownThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udEngineTempShutdownThreshold.TabIndex = 63
        Me.udEngineTempShutdownThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.udEngineTempShutdownThreshold.Value = New Decimal(New Integer() {27, 0, 0, 0})
        '
        'chEngineTempShutdownEnable
        '
        Me.chEngineTempShutdownEnable.AutoSize = True
        Me.chEngineTempShutdownEnable.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chEngineTempShutdownEnable.Checked = True
        Me.chEngineTempShutdownEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chEngineTempShutdownEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chEngineTempShutdownEnable.ForeColor = System.Drawing.Color.Black
        Me.chEngineTempShutdownEnable.Location = New System.Drawing.Point(217, 10)
        Me.chEngineTempShutdownEnable.Name = "chEngineTempShutdownEnable"
        Me.chEngineTempShutdownEnable.Size = New System.Drawing.Size(15, 14)
        Me.chEngineTempShutdownEnable.TabIndex = 62
        Me.chEngineTempShutdownEnable.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label43.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(5, 4)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(200, 25)
        Me.Label43.TabIndex = 66
        Me.Label43.Text = "High Level Shutdown"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label43, "If enabled, the controller shuts down the genset if the engine temperature is fou" & _
        "nd above the set threshold and raises an alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.lbTempAlarm)
        Me.Panel7.Controls.Add(Me.chHwtCircuitFaultWarningAlarm)
        Me.Panel7.Controls.Add(Me.cbEngineTempCktFaultAction)
        Me.Panel7.Location = New System.Drawing.Point(460, 19)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(353, 36)
        Me.Panel7.TabIndex = 72
        '
        'lbTempAlarm
        '
        Me.lbTempAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lbTempAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbTempAlarm.ForeColor = System.Drawing.Color.Black
        Me.lbTempAlarm.Location = New System.Drawing.Point(3, 5)
        Me.lbTempAlarm.Name = "lbTempAlarm"
        Me.lbTempAlarm.Size = New System.Drawing.Size(169, 25)
        Me.lbTempAlarm.TabIndex = 32
        Me.lbTempAlarm.Text = "Circuit Fault Warning"
        Me.lbTempAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbTempAlarm, "If enabled, the controller raises an alarm if an open circuit is detected")
        '
        'chHwtCircuitFaultWarningAlarm
        '
        Me.chHwtCircuitFaultWarningAlarm.AutoSize = True
        Me.chHwtCircuitFaultWarningAlarm.BackColor = System.Drawing.Color.White
        Me.chHwtCircuitFaultWarningAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chHwtCircuitFaultWarningAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chHwtCircuitFaultWarningAlarm.ForeColor = System.Drawing.Color.Black
        Me.chHwtCircuitFaultWarningAlarm.Location = New System.Drawing.Point(185, 10)
        Me.chHwtCircuitFaultWarningAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.chHwtCircuitFaultWarningAlarm.Name = "chHwtCircuitFaultWarningAlarm"
        Me.chHwtCircuitFaultWarningAlarm.Size = New System.Drawing.Size(15, 14)
        Me.chHwtCircuitFaultWarningAlarm.TabIndex = 35
        Me.chHwtCircuitFaultWarningAlarm.UseVisualStyleBackColor = False
        '
        'cbEngineTempCktFaultAction
        '
        Me.cbEngineTempCktFaultAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngineTempCktFaultAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngineTempCktFaultAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngineTempCktFaultAction.ForeColor = System.Drawing.Color.Black
        Me.cbEngineTempCktFaultAction.FormattingEnabled = True
        Me.cbEngineTempCktFaultAction.Items.AddRange(New Object() {"Not used", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngineTempCktFaultAction.Location = New System.Drawing.Point(178, 1)
        Me.cbEngineTempCktFaultAction.Name = "cbEngineTempCktFaultAction"
        Me.cbEngineTempCktFaultAction.Size = New System.Drawing.Size(144, 30)
        Me.cbEngineTempCktFaultAction.TabIndex = 73
        Me.cbEngineTempCktFaultAction.Visible = False
        '
        'gbEngTemp
        '
        Me.gbEngTemp.Controls.Add(Me.Label63)
        Me.gbEngTemp.Controls.Add(Me.tlAIB)
        Me.gbEngTemp.Controls.Add(Me.btETSave)
        Me.gbEngTemp.Controls.Add(Me.cbETSensors)
        Me.gbEngTemp.Location = New System.Drawing.Point(3, 118)
        Me.gbEngTemp.Name = "gbEngTemp"
        Me.gbEngTemp.Size = New System.Drawing.Size(808, 147)
        Me.gbEngTemp.TabIndex = 37
        Me.gbEngTemp.TabStop = False
        Me.gbEngTemp.Text = "Calibration Table"
        Me.ttIpSenseCalib.SetToolTip(Me.gbEngTemp, "2-D look up table for analog input vs configurable output")
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(12, 151)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(188, 25)
        Me.Label63.TabIndex = 30
        Me.Label63.Text = "Calibration File Name"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label63.Visible = False
        '
        'tlAIB
        '
        Me.tlAIB.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tlAIB.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAIB.ColumnCount = 11
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.00964!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79896!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79896!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79896!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79896!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79896!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79896!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79896!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79896!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.79896!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799733!))
        Me.tlAIB.Controls.Add(Me.tbETy1, 1, 2)
        Me.tlAIB.Controls.Add(Me.tbETx1, 1, 1)
        Me.tlAIB.Controls.Add(Me.Label13, 1, 0)
        Me.tlAIB.Controls.Add(Me.Label14, 2, 0)
        Me.tlAIB.Controls.Add(Me.Label15, 3, 0)
        Me.tlAIB.Controls.Add(Me.Label16, 4, 0)
        Me.tlAIB.Controls.Add(Me.Label17, 5, 0)
        Me.tlAIB.Controls.Add(Me.Label18, 6, 0)
        Me.tlAIB.Controls.Add(Me.Label19, 7, 0)
        Me.tlAIB.Controls.Add(Me.Label20, 8, 0)
        Me.tlAIB.Controls.Add(Me.Label21, 9, 0)
        Me.tlAIB.Controls.Add(Me.Label22, 10, 0)
        Me.tlAIB.Controls.Add(Me.Label23, 0, 1)
        Me.tlAIB.Controls.Add(Me.Label24, 0, 2)
        Me.tlAIB.Controls.Add(Me.tbETx2, 2, 1)
        Me.tlAIB.Controls.Add(Me.tbETx3, 3, 1)
        Me.tlAIB.Controls.Add(Me.tbETx4, 4, 1)
        Me.tlAIB.Controls.Add(Me.tbETx5, 5, 1)
        Me.tlAIB.Controls.Add(Me.tbETx6, 6, 1)
        Me.tlAIB.Controls.Add(Me.tbETx7, 7, 1)
        Me.tlAIB.Controls.Add(Me.tbETx8, 8, 1)
        Me.tlAIB.Controls.Add(Me.tbETx9, 9, 1)
        Me.tlAIB.Controls.Add(Me.tbETx10, 10, 1)
        Me.tlAIB.Controls.Add(Me.tbETy2, 2, 2)
        Me.tlAIB.Controls.Add(Me.tbETy3, 3, 2)
        Me.tlAIB.Controls.Add(Me.tbETy4, 4, 2)
        Me.tlAIB.Controls.Add(Me.tbETy5, 5, 2)
        Me.tlAIB.Controls.Add(Me.tbETy6, 6, 2)
        Me.tlAIB.Controls.Add(Me.tbETy7, 7, 2)
        Me.tlAIB.Controls.Add(Me.tbETy8, 8, 2)
        Me.tlAIB.Controls.Add(Me.tbETy9, 9, 2)
        Me.tlAIB.Controls.Add(Me.tbETy10, 10, 2)
        Me.tlAIB.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlAIB.ForeColor = System.Drawing.Color.Black
        Me.tlAIB.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlAIB.Location = New System.Drawing.Point(1, 27)
        Me.tlAIB.Name = "tlAIB"
        Me.tlAIB.RowCount = 3
        Me.tlAIB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.87681!))
        Me.tlAIB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.7029!))
        Me.tlAIB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.4203!))
        Me.tlAIB.Size = New System.Drawing.Size(805, 112)
        Me.tlAIB.TabIndex = 22
        '
        'tbETy1
        '
        Me.tbETy1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy1.BackColor = System.Drawing.Color.White
        Me.tbETy1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy1.ForeColor = System.Drawing.Color.Black
        Me.tbETy1.Location = New System.Drawing.Point(100, 81)
        Me.tbETy1.MaxLength = 3
        Me.tbETy1.Name = "tbETy1"
        Me.tbETy1.Size = New System.Drawing.Size(62, 21)
        Me.tbETy1.TabIndex = 33
        Me.tbETy1.Text = "125"
        Me.tbETy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx1
        '
        Me.tbETx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx1.BackColor = System.Drawing.Color.White
        Me.tbETx1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx1.ForeColor = System.Drawing.Color.Black
        Me.tbETx1.Location = New System.Drawing.Point(100, 44)
        Me.tbETx1.MaxLength = 4
        Me.tbETx1.Name = "tbETx1"
        Me.tbETx1.Size = New System.Drawing.Size(62, 21)
        Me.tbETx1.TabIndex = 23
        Me.tbETx1.Text = "35"
        Me.tbETx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(100, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 35)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Point 1"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(170, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 35)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Point 2"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(240, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 35)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Point 3"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(310, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 35)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Point 4"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(380, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 35)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Point 5"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(450, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 35)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Point 6"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(520, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 35)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Point 7"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label20.Location = New System.Drawing.Point(590, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 35)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Point 8"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(660, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 35)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Point 9"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(730, 2)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 35)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Point 10"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(5, 39)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(87, 32)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "Resistance (Ω)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(5, 73)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 37)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "Temperature (°C)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbETx2
        '
        Me.tbETx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx2.BackColor = System.Drawing.Color.White
        Me.tbETx2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx2.ForeColor = System.Drawing.Color.Black
        Me.tbETx2.Location = New System.Drawing.Point(170, 44)
        Me.tbETx2.MaxLength = 4
        Me.tbETx2.Name = "tbETx2"
        Me.tbETx2.Size = New System.Drawing.Size(62, 21)
        Me.tbETx2.TabIndex = 24
        Me.tbETx2.Text = "50"
        Me.tbETx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx3
        '
        Me.tbETx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx3.BackColor = System.Drawing.Color.White
        Me.tbETx3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx3.ForeColor = System.Drawing.Color.Black
        Me.tbETx3.Location = New System.Drawing.Point(240, 44)
        Me.tbETx3.MaxLength = 4
        Me.tbETx3.Name = "tbETx3"
        Me.tbETx3.Size = New System.Drawing.Size(62, 21)
        Me.tbETx3.TabIndex = 25
        Me.tbETx3.Text = "70"
        Me.tbETx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx4
        '
        Me.tbETx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx4.BackColor = System.Drawing.Color.White
        Me.tbETx4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx4.ForeColor = System.Drawing.Color.Black
        Me.tbETx4.Location = New System.Drawing.Point(310, 44)
        Me.tbETx4.MaxLength = 4
        Me.tbETx4.Name = "tbETx4"
        Me.tbETx4.Size = New System.Drawing.Size(62, 21)
        Me.tbETx4.TabIndex = 26
        Me.tbETx4.Text = "93"
        Me.tbETx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx5
        '
        Me.tbETx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx5.BackColor = System.Drawing.Color.White
        Me.tbETx5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx5.ForeColor = System.Drawing.Color.Black
        Me.tbETx5.Location = New System.Drawing.Point(380, 44)
        Me.tbETx5.MaxLength = 4
        Me.tbETx5.Name = "tbETx5"
        Me.tbETx5.Size = New System.Drawing.Size(62, 21)
        Me.tbETx5.TabIndex = 27
        Me.tbETx5.Text = "120"
        Me.tbETx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx6
        '
        Me.tbETx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx6.BackColor = System.Drawing.Color.White
        Me.tbETx6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx6.ForeColor = System.Drawing.Color.Black
        Me.tbETx6.Location = New System.Drawing.Point(450, 44)
        Me.tbETx6.MaxLength = 4
        Me.tbETx6.Name = "tbETx6"
        Me.tbETx6.Size = New System.Drawing.Size(62, 21)
        Me.tbETx6.TabIndex = 28
        Me.tbETx6.Text = "220"
        Me.tbETx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx7
        '
        Me.tbETx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx7.BackColor = System.Drawing.Color.White
        Me.tbETx7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx7.ForeColor = System.Drawing.Color.Black
        Me.tbETx7.Location = New System.Drawing.Point(520, 44)
        Me.tbETx7.MaxLength = 4
        Me.tbETx7.Name = "tbETx7"
        Me.tbETx7.Size = New System.Drawing.Size(62, 21)
        Me.tbETx7.TabIndex = 29
        Me.tbETx7.Text = "458"
        Me.tbETx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx8
        '
        Me.tbETx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx8.BackColor = System.Drawing.Color.White
        Me.tbETx8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx8.ForeColor = System.Drawing.Color.Black
        Me.tbETx8.Location = New System.Drawing.Point(590, 44)
        Me.tbETx8.MaxLength = 4
        Me.tbETx8.Name = "tbETx8"
        Me.tbETx8.Size = New System.Drawing.Size(62, 21)
        Me.tbETx8.TabIndex = 30
        Me.tbETx8.Text = "700"
        Me.tbETx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx9
        '
        Me.tbETx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx9.BackColor = System.Drawing.Color.White
        Me.tbETx9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx9.ForeColor = System.Drawing.Color.Black
        Me.tbETx9.Location = New System.Drawing.Point(660, 44)
        Me.tbETx9.MaxLength = 4
        Me.tbETx9.Name = "tbETx9"
        Me.tbETx9.Size = New System.Drawing.Size(62, 21)
        Me.tbETx9.TabIndex = 31
        Me.tbETx9.Text = "850"
        Me.tbETx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx10
        '
        Me.tbETx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx10.BackColor = System.Drawing.Color.White
        Me.tbETx10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx10.ForeColor = System.Drawing.Color.Black
        Me.tbETx10.Location = New System.Drawing.Point(733, 44)
        Me.tbETx10.MaxLength = 4
        Me.tbETx10.Name = "tbETx10"
        Me.tbETx10.Size = New System.Drawing.Size(64, 21)
        Me.tbETx10.TabIndex = 32
        Me.tbETx10.Text = "1000"
        Me.tbETx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy2
        '
        Me.tbETy2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy2.BackColor = System.Drawing.Color.White
        Me.tbETy2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy2.ForeColor = System.Drawing.Color.Black
        Me.tbETy2.Location = New System.Drawing.Point(170, 81)
        Me.tbETy2.MaxLength = 3
        Me.tbETy2.Name = "tbETy2"
        Me.tbETy2.Size = New System.Drawing.Size(62, 21)
        Me.tbETy2.TabIndex = 34
        Me.tbETy2.Text = "110"
        Me.tbETy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy3
        '
        Me.tbETy3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy3.BackColor = System.Drawing.Color.White
        Me.tbETy3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy3.ForeColor = System.Drawing.Color.Black
        Me.tbETy3.Location = New System.Drawing.Point(240, 81)
        Me.tbETy3.MaxLength = 3
        Me.tbETy3.Name = "tbETy3"
        Me.tbETy3.Size = New System.Drawing.Size(62, 21)
        Me.tbETy3.TabIndex = 35
        Me.tbETy3.Text = "100"
        Me.tbETy3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy4
        '
        Me.tbETy4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy4.BackColor = System.Drawing.Color.White
        Me.tbETy4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy4.ForeColor = System.Drawing.Color.Black
        Me.tbETy4.Location = New System.Drawing.Point(310, 81)
        Me.tbETy4.MaxLength = 3
        Me.tbETy4.Name = "tbETy4"
        Me.tbETy4.Size = New System.Drawing.Size(62, 21)
        Me.tbETy4.TabIndex = 36
        Me.tbETy4.Text = "90"
        Me.tbETy4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy5
        '
        Me.tbETy5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy5.BackColor = System.Drawing.Color.White
        Me.tbETy5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy5.ForeColor = System.Drawing.Color.Black
        Me.tbETy5.Location = New System.Drawing.Point(380, 81)
        Me.tbETy5.MaxLength = 3
        Me.tbETy5.Name = "tbETy5"
        Me.tbETy5.Size = New System.Drawing.Size(62, 21)
        Me.tbETy5.TabIndex = 37
        Me.tbETy5.Text = "85"
        Me.tbETy5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy6
        '
        Me.tbETy6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy6.BackColor = System.Drawing.Color.White
        Me.tbETy6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy6.ForeColor = System.Drawing.Color.Black
        Me.tbETy6.Location = New System.Drawing.Point(450, 81)
        Me.tbETy6.MaxLength = 3
        Me.tbETy6.Name = "tbETy6"
        Me.tbETy6.Size = New System.Drawing.Size(62, 21)
        Me.tbETy6.TabIndex = 38
        Me.tbETy6.Text = "65"
        Me.tbETy6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy7
        '
        Me.tbETy7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy7.BackColor = System.Drawing.Color.White
        Me.tbETy7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy7.ForeColor = System.Drawing.Color.Black
        Me.tbETy7.Location = New System.Drawing.Point(520, 81)
        Me.tbETy7.MaxLength = 3
        Me.tbETy7.Name = "tbETy7"
        Me.tbETy7.Size = New System.Drawing.Size(62, 21)
        Me.tbETy7.TabIndex = 39
        Me.tbETy7.Text = "45"
        Me.tbETy7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy8
        '
        Me.tbETy8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy8.BackColor = System.Drawing.Color.White
        Me.tbETy8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy8.ForeColor = System.Drawing.Color.Black
        Me.tbETy8.Location = New System.Drawing.Point(590, 81)
        Me.tbETy8.MaxLength = 3
        Me.tbETy8.Name = "tbETy8"
        Me.tbETy8.Size = New System.Drawing.Size(62, 21)
        Me.tbETy8.TabIndex = 40
        Me.tbETy8.Text = "35"
        Me.tbETy8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy9
        '
        Me.tbETy9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy9.BackColor = System.Drawing.Color.White
        Me.tbETy9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy9.ForeColor = System.Drawing.Color.Black
        Me.tbETy9.Location = New System.Drawing.Point(660, 81)
        Me.tbETy9.MaxLength = 3
        Me.tbETy9.Name = "tbETy9"
        Me.tbETy9.Size = New System.Drawing.Size(62, 21)
        Me.tbETy9.TabIndex = 41
        Me.tbETy9.Text = "35"
        Me.tbETy9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy10
        '
        Me.tbETy10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy10.BackColor = System.Drawing.Color.White
        Me.tbETy10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy10.ForeColor = System.Drawing.Color.Black
        Me.tbETy10.Location = New System.Drawing.Point(733, 81)
        Me.tbETy10.MaxLength = 3
        Me.tbETy10.Name = "tbETy10"
        Me.tbETy10.Size = New System.Drawing.Size(64, 21)
        Me.tbETy10.TabIndex = 42
        Me.tbETy10.Text = "35"
        Me.tbETy10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btETSave
        '
        Me.btETSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btETSave.Enabled = False
        Me.btETSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btETSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btETSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btETSave.ForeColor = System.Drawing.Color.Black
        Me.btETSave.Location = New System.Drawing.Point(618, 151)
        Me.btETSave.Name = "btETSave"
        Me.btETSave.Size = New System.Drawing.Size(162, 35)
        Me.btETSave.TabIndex = 24
        Me.btETSave.Text = "Save Config Table"
        Me.btETSave.UseVisualStyleBackColor = False
        Me.btETSave.Visible = False
        '
        'cbETSensors
        '
        Me.cbETSensors.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbETSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbETSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbETSensors.ForeColor = System.Drawing.Color.Black
        Me.cbETSensors.FormattingEnabled = True
        Me.cbETSensors.Location = New System.Drawing.Point(222, 151)
        Me.cbETSensors.Name = "cbETSensors"
        Me.cbETSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbETSensors.TabIndex = 23
        Me.cbETSensors.Visible = False
        '
        'lbTempAction
        '
        Me.lbTempAction.BackColor = System.Drawing.Color.Transparent
        Me.lbTempAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbTempAction.ForeColor = System.Drawing.Color.Black
        Me.lbTempAction.Location = New System.Drawing.Point(12, 19)
        Me.lbTempAction.Name = "lbTempAction"
        Me.lbTempAction.Size = New System.Drawing.Size(200, 25)
        Me.lbTempAction.TabIndex = 30
        Me.lbTempAction.Text = "High Temperature Action"
        Me.lbTempAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbTempAction, "Sets the appropriate action incase the value is more than it's threshold.")
        '
        'lbTempThres
        '
        Me.lbTempThres.BackColor = System.Drawing.Color.Transparent
        Me.lbTempThres.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbTempThres.ForeColor = System.Drawing.Color.Black
        Me.lbTempThres.Location = New System.Drawing.Point(12, 55)
        Me.lbTempThres.Name = "lbTempThres"
        Me.lbTempThres.Size = New System.Drawing.Size(240, 25)
        Me.lbTempThres.TabIndex = 31
        Me.lbTempThres.Text = "High Temperature Threshold"
        Me.lbTempThres.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lbTempThres, "The threshold value above which the controller raises an alarm.")
        '
        'lblETThrUnit
        '
        Me.lblETThrUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblETThrUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblETThrUnit.ForeColor = System.Drawing.Color.Black
        Me.lblETThrUnit.Location = New System.Drawing.Point(356, 61)
        Me.lblETThrUnit.Name = "lblETThrUnit"
        Me.lblETThrUnit.Size = New System.Drawing.Size(56, 21)
        Me.lblETThrUnit.TabIndex = 36
        Me.lblETThrUnit.Text = "°C"
        '
        'cbTempAction
        '
        Me.cbTempAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbTempAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTempAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbTempAction.ForeColor = System.Drawing.Color.Black
        Me.cbTempAction.FormattingEnabled = True
        Me.cbTempAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbTempAction.Location = New System.Drawing.Point(272, 19)
        Me.cbTempAction.Name = "cbTempAction"
        Me.cbTempAction.Size = New System.Drawing.Size(159, 30)
        Me.cbTempAction.TabIndex = 33
        '
        'udTempThres
        '
        Me.udTempThres.BackColor = System.Drawing.Color.White
        Me.udTempThres.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTempThres.ForeColor = System.Drawing.Color.Black
        Me.udTempThres.Location = New System.Drawing.Point(272, 56)
        Me.udTempThres.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udTempThres.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udTempThres.Name = "udTempThres"
        Me.udTempThres.Size = New System.Drawing.Size(66, 26)
        Me.udTempThres.TabIndex = 34
        Me.udTempThres.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'gbSheltTmp
        '
        Me.gbSheltTmp.Controls.Add(Me.TableLayoutPanel2)
        Me.gbSheltTmp.Controls.Add(Me.btnShltSave)
        Me.gbSheltTmp.Controls.Add(Me.Label53)
        Me.gbSheltTmp.Controls.Add(Me.cbShltSensors)
        Me.gbSheltTmp.Location = New System.Drawing.Point(2, 112)
        Me.gbSheltTmp.Name = "gbSheltTmp"
        Me.gbSheltTmp.Size = New System.Drawing.Size(808, 145)
        Me.gbSheltTmp.TabIndex = 38
        Me.gbSheltTmp.TabStop = False
        Me.gbSheltTmp.Text = "Calibration Table"
        Me.gbSheltTmp.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel2.ColumnCount = 11
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.99894!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.808026!))
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty1, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label165, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label166, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label167, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label172, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label173, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label179, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label180, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label181, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label182, 9, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label183, 10, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label184, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label185, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx2, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx3, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx4, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx5, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx6, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx7, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx8, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx9, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx10, 10, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty2, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty3, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty4, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty5, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty6, 6, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty7, 7, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty8, 8, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty9, 9, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty10, 10, 2)
        Me.TableLayoutPanel2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel2.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel2.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 27)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.81818!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.54546!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(805, 112)
        Me.TableLayoutPanel2.TabIndex = 22
        '
        'tbShlty1
        '
        Me.tbShlty1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty1.BackColor = System.Drawing.Color.White
        Me.tbShlty1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty1.ForeColor = System.Drawing.Color.Black
        Me.tbShlty1.Location = New System.Drawing.Point(100, 81)
        Me.tbShlty1.MaxLength = 3
        Me.tbShlty1.Name = "tbShlty1"
        Me.tbShlty1.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty1.TabIndex = 23
        Me.tbShlty1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx1
        '
        Me.tbShltx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx1.BackColor = System.Drawing.Color.White
        Me.tbShltx1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx1.ForeColor = System.Drawing.Color.Black
        Me.tbShltx1.Location = New System.Drawing.Point(100, 44)
        Me.tbShltx1.MaxLength = 4
        Me.tbShltx1.Name = "tbShltx1"
        Me.tbShltx1.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx1.TabIndex = 23
        Me.tbShltx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label165
        '
        Me.Label165.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label165.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(100, 2)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(62, 35)
        Me.Label165.TabIndex = 0
        Me.Label165.Text = "Point 1"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label166.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(170, 2)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(62, 35)
        Me.Label166.TabIndex = 1
        Me.Label166.Text = "Point 2"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label167.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(240, 2)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(62, 35)
        Me.Label167.TabIndex = 2
        Me.Label167.Text = "Point 3"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label172
        '
        Me.Label172.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label172.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.Location = New System.Drawing.Point(310, 2)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(62, 35)
        Me.Label172.TabIndex = 3
        Me.Label172.Text = "Point 4"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label173
        '
        Me.Label173.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label173.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.Location = New System.Drawing.Point(380, 2)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(62, 35)
        Me.Label173.TabIndex = 4
        Me.Label173.Text = "Point 5"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label179
        '
        Me.Label179.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label179.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(450, 2)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(62, 35)
        Me.Label179.TabIndex = 5
        Me.Label179.Text = "Point 6"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label180
        '
        Me.Label180.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label180.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(520, 2)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(62, 35)
        Me.Label180.TabIndex = 6
        Me.Label180.Text = "Point 7"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label181
        '
        Me.Label181.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label181.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label181.Location = New System.Drawing.Point(590, 2)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(62, 35)
        Me.Label181.TabIndex = 7
        Me.Label181.Text = "Point 8"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label182
        '
        Me.Label182.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label182.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.Location = New System.Drawing.Point(660, 2)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(62, 35)
        Me.Label182.TabIndex = 8
        Me.Label182.Text = "Point 9"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label183
        '
        Me.Label183.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label183.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(730, 2)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(70, 35)
        Me.Label183.TabIndex = 9
        Me.Label183.Text = "Point 10"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label184
        '
        Me.Label184.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label184.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.Location = New System.Drawing.Point(5, 39)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(87, 32)
        Me.Label184.TabIndex = 10
        Me.Label184.Text = "Resistance (ohm)"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label185
        '
        Me.Label185.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label185.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.Location = New System.Drawing.Point(5, 73)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(87, 37)
        Me.Label185.TabIndex = 11
        Me.Label185.Text = "Temperature (Cel)"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbShltx2
        '
        Me.tbShltx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx2.BackColor = System.Drawing.Color.White
        Me.tbShltx2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx2.ForeColor = System.Drawing.Color.Black
        Me.tbShltx2.Location = New System.Drawing.Point(170, 44)
        Me.tbShltx2.MaxLength = 4
        Me.tbShltx2.Name = "tbShltx2"
        Me.tbShltx2.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx2.TabIndex = 24
        Me.tbShltx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx3
        '
        Me.tbShltx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx3.BackColor = System.Drawing.Color.White
        Me.tbShltx3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx3.ForeColor = System.Drawing.Color.Black
        Me.tbShltx3.Location = New System.Drawing.Point(240, 44)
        Me.tbShltx3.MaxLength = 4
        Me.tbShltx3.Name = "tbShltx3"
        Me.tbShltx3.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx3.TabIndex = 25
        Me.tbShltx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx4
        '
        Me.tbShltx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx4.BackColor = System.Drawing.Color.White
        Me.tbShltx4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx4.ForeColor = System.Drawing.Color.Black
        Me.tbShltx4.Location = New System.Drawing.Point(310, 44)
        Me.tbShltx4.MaxLength = 4
        Me.tbShltx4.Name = "tbShltx4"
        Me.tbShltx4.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx4.TabIndex = 26
        Me.tbShltx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx5
        '
        Me.tbShltx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx5.BackColor = System.Drawing.Color.White
        Me.tbShltx5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx5.ForeColor = System.Drawing.Color.Black
        Me.tbShltx5.Location = New System.Drawing.Point(380, 44)
        Me.tbShltx5.MaxLength = 4
        Me.tbShltx5.Name = "tbShltx5"
        Me.tbShltx5.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx5.TabIndex = 27
        Me.tbShltx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx6
        '
        Me.tbShltx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx6.BackColor = System.Drawing.Color.White
        Me.tbShltx6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx6.ForeColor = System.Drawing.Color.Black
        Me.tbShltx6.Location = New System.Drawing.Point(450, 44)
        Me.tbShltx6.MaxLength = 4
        Me.tbShltx6.Name = "tbShltx6"
        Me.tbShltx6.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx6.TabIndex = 28
        Me.tbShltx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx7
        '
        Me.tbShltx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx7.BackColor = System.Drawing.Color.White
        Me.tbShltx7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx7.ForeColor = System.Drawing.Color.Black
        Me.tbShltx7.Location = New System.Drawing.Point(520, 44)
        Me.tbShltx7.MaxLength = 4
        Me.tbShltx7.Name = "tbShltx7"
        Me.tbShltx7.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx7.TabIndex = 29
        Me.tbShltx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx8
        '
        Me.tbShltx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx8.BackColor = System.Drawing.Color.White
        Me.tbShltx8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx8.ForeColor = System.Drawing.Color.Black
        Me.tbShltx8.Location = New System.Drawing.Point(590, 44)
        Me.tbShltx8.MaxLength = 4
        Me.tbShltx8.Name = "tbShltx8"
        Me.tbShltx8.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx8.TabIndex = 30
        Me.tbShltx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx9
        '
        Me.tbShltx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx9.BackColor = System.Drawing.Color.White
        Me.tbShltx9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx9.ForeColor = System.Drawing.Color.Black
        Me.tbShltx9.Location = New System.Drawing.Point(660, 44)
        Me.tbShltx9.MaxLength = 4
        Me.tbShltx9.Name = "tbShltx9"
        Me.tbShltx9.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx9.TabIndex = 31
        Me.tbShltx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx10
        '
        Me.tbShltx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx10.BackColor = System.Drawing.Color.White
        Me.tbShltx10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx10.ForeColor = System.Drawing.Color.Black
        Me.tbShltx10.Location = New System.Drawing.Point(733, 44)
        Me.tbShltx10.MaxLength = 4
        Me.tbShltx10.Name = "tbShltx10"
        Me.tbShltx10.Size = New System.Drawing.Size(64, 21)
        Me.tbShltx10.TabIndex = 32
        Me.tbShltx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty2
        '
        Me.tbShlty2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty2.BackColor = System.Drawing.Color.White
        Me.tbShlty2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty2.ForeColor = System.Drawing.Color.Black
        Me.tbShlty2.Location = New System.Drawing.Point(170, 81)
        Me.tbShlty2.MaxLength = 3
        Me.tbShlty2.Name = "tbShlty2"
        Me.tbShlty2.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty2.TabIndex = 33
        Me.tbShlty2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty3
        '
        Me.tbShlty3.Anchor = System.Windows.Forms.AnchorStyles.None

    End Sub


End Class
