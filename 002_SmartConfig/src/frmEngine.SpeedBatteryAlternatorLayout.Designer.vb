Partial Class frmEngine
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Label20.Size = New System.Drawing.Size(39, 20)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "rpm"
        '
        'tpEngSpdMon
        '
        Me.tpEngSpdMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngSpdMon.Controls.Add(Me.pSpeedMon)
        Me.tpEngSpdMon.Location = New System.Drawing.Point(4, 27)
        Me.tpEngSpdMon.Name = "tpEngSpdMon"
        Me.tpEngSpdMon.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEngSpdMon.Size = New System.Drawing.Size(875, 558)
        Me.tpEngSpdMon.TabIndex = 1
        Me.tpEngSpdMon.Text = "Speed Monitoring"
        Me.tpEngSpdMon.UseVisualStyleBackColor = True
        '
        'pSpeedMon
        '
        Me.pSpeedMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pSpeedMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pSpeedMon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pSpeedMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pSpeedMon.Controls.Add(Me.pUnderOverSpeed)
        Me.pSpeedMon.Controls.Add(Me.udWpointFreq)
        Me.pSpeedMon.Controls.Add(Me.cbEngineSpeed)
        Me.pSpeedMon.Controls.Add(Me.PictureBox2)
        Me.pSpeedMon.Controls.Add(Me.Label12)
        Me.pSpeedMon.Controls.Add(Me.trWpointFreq)
        Me.pSpeedMon.Controls.Add(Me.trTeeth)
        Me.pSpeedMon.Controls.Add(Me.udTeeth)
        Me.pSpeedMon.Controls.Add(Me.lbTeeth)
        Me.pSpeedMon.Controls.Add(Me.lbEngineSpeed)
        Me.pSpeedMon.Controls.Add(Me.lbSpeedMon)
        Me.pSpeedMon.Controls.Add(Me.lblWpointFreq)
        Me.pSpeedMon.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.pSpeedMon.ForeColor = System.Drawing.Color.Black
        Me.pSpeedMon.Location = New System.Drawing.Point(155, 113)
        Me.pSpeedMon.Name = "pSpeedMon"
        Me.pSpeedMon.Size = New System.Drawing.Size(563, 337)
        Me.pSpeedMon.TabIndex = 3
        '
        'pUnderOverSpeed
        '
        Me.pUnderOverSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pUnderOverSpeed.Controls.Add(Me.pEgOvrSpeed)
        Me.pUnderOverSpeed.Controls.Add(Me.cbOverSpdAction)
        Me.pUnderOverSpeed.Controls.Add(Me.lblOverSpdAction)
        Me.pUnderOverSpeed.Controls.Add(Me.Label24)
        Me.pUnderOverSpeed.Controls.Add(Me.Label1)
        Me.pUnderOverSpeed.Controls.Add(Me.trUSShutDelay)
        Me.pUnderOverSpeed.Controls.Add(Me.udUSShutDelay)
        Me.pUnderOverSpeed.Controls.Add(Me.lbUSShutDelay)
        Me.pUnderOverSpeed.Controls.Add(Me.chUSShut)
        Me.pUnderOverSpeed.Controls.Add(Me.trUSShutTh)
        Me.pUnderOverSpeed.Controls.Add(Me.udUSShutTh)
        Me.pUnderOverSpeed.Controls.Add(Me.lbUSShutTh)
        Me.pUnderOverSpeed.Controls.Add(Me.lbUSShut)
        Me.pUnderOverSpeed.Controls.Add(Me.cbUnderSpdAction)
        Me.pUnderOverSpeed.Controls.Add(Me.lblUnderSpdAction)
        Me.pUnderOverSpeed.Location = New System.Drawing.Point(0, 120)
        Me.pUnderOverSpeed.Name = "pUnderOverSpeed"
        Me.pUnderOverSpeed.Size = New System.Drawing.Size(562, 208)
        Me.pUnderOverSpeed.TabIndex = 37
        '
        'pEgOvrSpeed
        '
        Me.pEgOvrSpeed.Controls.Add(Me.udOSShutTh)
        Me.pEgOvrSpeed.Controls.Add(Me.lbOSShutTh)
        Me.pEgOvrSpeed.Controls.Add(Me.Label26)
        Me.pEgOvrSpeed.Controls.Add(Me.Label25)
        Me.pEgOvrSpeed.Controls.Add(Me.Label27)
        Me.pEgOvrSpeed.Controls.Add(Me.trHealthySpdThresh)
        Me.pEgOvrSpeed.Controls.Add(Me.trOSShutTh)
        Me.pEgOvrSpeed.Controls.Add(Me.Label23)
        Me.pEgOvrSpeed.Controls.Add(Me.lblOvrSpdLmit2)
        Me.pEgOvrSpeed.Controls.Add(Me.trOvrSpdLmit2)
        Me.pEgOvrSpeed.Controls.Add(Me.lbOSShutDelay)
        Me.pEgOvrSpeed.Controls.Add(Me.trOSShutDelay)
        Me.pEgOvrSpeed.Controls.Add(Me.lblHealthySpdThresh)
        Me.pEgOvrSpeed.Controls.Add(Me.udHealthySpdThresh)
        Me.pEgOvrSpeed.Controls.Add(Me.udOvrSpdLmit2)
        Me.pEgOvrSpeed.Controls.Add(Me.udOSShutDelay)
        Me.pEgOvrSpeed.Location = New System.Drawing.Point(0, 102)
        Me.pEgOvrSpeed.Name = "pEgOvrSpeed"
        Me.pEgOvrSpeed.Size = New System.Drawing.Size(557, 107)
        Me.pEgOvrSpeed.TabIndex = 59
        '
        'udOSShutTh
        '
        Me.udOSShutTh.BackColor = System.Drawing.Color.White
        Me.udOSShutTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udOSShutTh.ForeColor = System.Drawing.Color.Black
        Me.udOSShutTh.Location = New System.Drawing.Point(215, 5)
        Me.udOSShutTh.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udOSShutTh.Minimum = New Decimal(New Integer() {700, 0, 0, 0})
        Me.udOSShutTh.Name = "udOSShutTh"
        Me.udOSShutTh.Size = New System.Drawing.Size(60, 25)
        Me.udOSShutTh.TabIndex = 9
        Me.udOSShutTh.Value = New Decimal(New Integer() {1600, 0, 0, 0})
        '
        'lbOSShutTh
        '
        Me.lbOSShutTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbOSShutTh.ForeColor = System.Drawing.Color.Black
        Me.lbOSShutTh.Location = New System.Drawing.Point(3, 6)
        Me.lbOSShutTh.Name = "lbOSShutTh"
        Me.lbOSShutTh.Size = New System.Drawing.Size(200, 25)
        Me.lbOSShutTh.TabIndex = 44
        Me.lbOSShutTh.Text = "Over-speed Threshold"
        Me.lbOSShutTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lbOSShutTh, "Sets the upper threshold for the engine speed")
        Me.ttEngine1.SetToolTip(Me.lbOSShutTh, "Sets the upper threshold for the engine speed")
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(279, 108)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(39, 20)
        Me.Label26.TabIndex = 44
        Me.Label26.Text = "RPM"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(278, 39)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 20)
        Me.Label25.TabIndex = 53
        Me.Label25.Text = "sec"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(283, 75)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 20)
        Me.Label27.TabIndex = 45
        Me.Label27.Text = "%"
        '
        'trHealthySpdThresh
        '
        Me.trHealthySpdThresh.AutoSize = False
        Me.trHealthySpdThresh.Location = New System.Drawing.Point(321, 107)
        Me.trHealthySpdThresh.Maximum = 4000
        Me.trHealthySpdThresh.Minimum = 300
        Me.trHealthySpdThresh.Name = "trHealthySpdThresh"
        Me.trHealthySpdThresh.Size = New System.Drawing.Size(233, 25)
        Me.trHealthySpdThresh.TabIndex = 41
        Me.trHealthySpdThresh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trHealthySpdThresh.Value = 900
        '
        'trOSShutTh
        '
        Me.trOSShutTh.AutoSize = False
        Me.trOSShutTh.Location = New System.Drawing.Point(322, 7)
        Me.trOSShutTh.Maximum = 4000
        Me.trOSShutTh.Minimum = 700
        Me.trOSShutTh.Name = "trOSShutTh"
        Me.trOSShutTh.Size = New System.Drawing.Size(233, 25)
        Me.trOSShutTh.TabIndex = 35
        Me.trOSShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOSShutTh.Value = 1600
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(278, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 20)
        Me.Label23.TabIndex = 51
        Me.Label23.Text = "rpm"
        '
        'lblOvrSpdLmit2
        '
        Me.lblOvrSpdLmit2.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblOvrSpdLmit2.ForeColor = System.Drawing.Color.Black
        Me.lblOvrSpdLmit2.Location = New System.Drawing.Point(3, 71)
        Me.lblOvrSpdLmit2.Name = "lblOvrSpdLmit2"
        Me.lblOvrSpdLmit2.Size = New System.Drawing.Size(200, 25)
        Me.lblOvrSpdLmit2.TabIndex = 43
        Me.lblOvrSpdLmit2.Text = "Gross Over-speed Threshold"
        Me.lblOvrSpdLmit2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblOvrSpdLmit2, "The percentage value above the set over speed threshold which results in an instan" & _
                "t engine shutdown action. ")
        '
        'trOvrSpdLmit2
        '
        Me.trOvrSpdLmit2.AutoSize = False
        Me.trOvrSpdLmit2.Location = New System.Drawing.Point(322, 72)
        Me.trOvrSpdLmit2.Maximum = 200
        Me.trOvrSpdLmit2.Minimum = 100
        Me.trOvrSpdLmit2.Name = "trOvrSpdLmit2"
        Me.trOvrSpdLmit2.Size = New System.Drawing.Size(233, 25)
        Me.trOvrSpdLmit2.TabIndex = 39
        Me.trOvrSpdLmit2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOvrSpdLmit2.Value = 120
        '
        'lbOSShutDelay
        '
        Me.lbOSShutDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbOSShutDelay.ForeColor = System.Drawing.Color.Black
        Me.lbOSShutDelay.Location = New System.Drawing.Point(3, 38)
        Me.lbOSShutDelay.Name = "lbOSShutDelay"
        Me.lbOSShutDelay.Size = New System.Drawing.Size(200, 25)
        Me.lbOSShutDelay.TabIndex = 47
        Me.lbOSShutDelay.Text = "Over-speed Delay"
        Me.lbOSShutDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbOSShutDelay, "Time duration for which the controller monitors the engine speed before declaring" & _
                " a over-speed alarm")
        '
        'trOSShutDelay
        '
        Me.trOSShutDelay.AutoSize = False
        Me.trOSShutDelay.Location = New System.Drawing.Point(322, 39)
        Me.trOSShutDelay.Maximum = 20
        Me.trOSShutDelay.Minimum = 1
        Me.trOSShutDelay.Name = "trOSShutDelay"
        Me.trOSShutDelay.Size = New System.Drawing.Size(233, 25)
        Me.trOSShutDelay.TabIndex = 36
        Me.trOSShutDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOSShutDelay.Value = 3
        '
        'lblHealthySpdThresh
        '
        Me.lblHealthySpdThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblHealthySpdThresh.ForeColor = System.Drawing.Color.Black
        Me.lblHealthySpdThresh.Location = New System.Drawing.Point(0, 106)
        Me.lblHealthySpdThresh.Name = "lblHealthySpdThresh"
        Me.lblHealthySpdThresh.Size = New System.Drawing.Size(200, 25)
        Me.lblHealthySpdThresh.TabIndex = 42
        Me.lblHealthySpdThresh.Text = "Healthy Speed Threshold"
        Me.lblHealthySpdThresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblHealthySpdThresh, "Minimum engine speed that the genset must achieve at " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the end of 2 seconds from the " & _
                "crank disconnect event." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'udHealthySpdThresh
        '
        Me.udHealthySpdThresh.BackColor = System.Drawing.Color.White
        Me.udHealthySpdThresh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udHealthySpdThresh.ForeColor = System.Drawing.Color.Black
        Me.udHealthySpdThresh.Location = New System.Drawing.Point(212, 106)
        Me.udHealthySpdThresh.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udHealthySpdThresh.Minimum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udHealthySpdThresh.Name = "udHealthySpdThresh"
        Me.udHealthySpdThresh.Size = New System.Drawing.Size(60, 25)
        Me.udHealthySpdThresh.TabIndex = 40
        Me.udHealthySpdThresh.Value = New Decimal(New Integer() {900, 0, 0, 0})
        '
        'udOvrSpdLmit2
        '
        Me.udOvrSpdLmit2.BackColor = System.Drawing.Color.White
        Me.udOvrSpdLmit2.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udOvrSpdLmit2.ForeColor = System.Drawing.Color.Black
        Me.udOvrSpdLmit2.Location = New System.Drawing.Point(215, 71)
        Me.udOvrSpdLmit2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udOvrSpdLmit2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.udOvrSpdLmit2.Name = "udOvrSpdLmit2"
        Me.udOvrSpdLmit2.Size = New System.Drawing.Size(60, 25)
        Me.udOvrSpdLmit2.TabIndex = 11
        Me.udOvrSpdLmit2.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'udOSShutDelay
        '
        Me.udOSShutDelay.BackColor = System.Drawing.Color.White
        Me.udOSShutDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udOSShutDelay.ForeColor = System.Drawing.Color.Black
        Me.udOSShutDelay.Location = New System.Drawing.Point(215, 37)
        Me.udOSShutDelay.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udOSShutDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udOSShutDelay.Name = "udOSShutDelay"
        Me.udOSShutDelay.Size = New System.Drawing.Size(60, 25)
        Me.udOSShutDelay.TabIndex = 10
        Me.udOSShutDelay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'cbOverSpdAction
        '
        Me.cbOverSpdAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbOverSpdAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOverSpdAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbOverSpdAction.ForeColor = System.Drawing.Color.Black
        Me.cbOverSpdAction.FormattingEnabled = True
        Me.cbOverSpdAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbOverSpdAction.Location = New System.Drawing.Point(214, 109)
        Me.cbOverSpdAction.Name = "cbOverSpdAction"
        Me.cbOverSpdAction.Size = New System.Drawing.Size(134, 28)
        Me.cbOverSpdAction.TabIndex = 8
        '
        'lblOverSpdAction
        '
        Me.lblOverSpdAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblOverSpdAction.ForeColor = System.Drawing.Color.Black
        Me.lblOverSpdAction.Location = New System.Drawing.Point(3, 110)
        Me.lblOverSpdAction.Name = "lblOverSpdAction"
        Me.lblOverSpdAction.Size = New System.Drawing.Size(179, 25)
        Me.lblOverSpdAction.TabIndex = 54
        Me.lblOverSpdAction.Text = "Over Speed Action"
        Me.lblOverSpdAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblOverSpdAction, "Action to be taken if the genset speed is above the set threshold")
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(280, 79)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 20)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "sec"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(280, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 20)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "rpm"
        '
        'trUSShutDelay
        '
        Me.trUSShutDelay.AutoSize = False
        Me.trUSShutDelay.Location = New System.Drawing.Point(322, 78)
        Me.trUSShutDelay.Maximum = 60
        Me.trUSShutDelay.Minimum = 1
        Me.trUSShutDelay.Name = "trUSShutDelay"
        Me.trUSShutDelay.Size = New System.Drawing.Size(233, 25)
        Me.trUSShutDelay.TabIndex = 34
        Me.trUSShutDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUSShutDelay.Value = 3
        '
        'udUSShutDelay
        '
        Me.udUSShutDelay.BackColor = System.Drawing.Color.White
        Me.udUSShutDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udUSShutDelay.ForeColor = System.Drawing.Color.Black
        Me.udUSShutDelay.Location = New System.Drawing.Point(215, 76)
        Me.udUSShutDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udUSShutDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udUSShutDelay.Name = "udUSShutDelay"
        Me.udUSShutDelay.Size = New System.Drawing.Size(60, 25)
        Me.udUSShutDelay.TabIndex = 7
        Me.udUSShutDelay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lbUSShutDelay
        '
        Me.lbUSShutDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbUSShutDelay.ForeColor = System.Drawing.Color.Black
        Me.lbUSShutDelay.Location = New System.Drawing.Point(3, 77)
        Me.lbUSShutDelay.Name = "lbUSShutDelay"
        Me.lbUSShutDelay.Size = New System.Drawing.Size(200, 25)
        Me.lbUSShutDelay.TabIndex = 41
        Me.lbUSShutDelay.Text = "Under-speed Delay"
        Me.lbUSShutDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbUSShutDelay, "The delay for which the controller monitors the engine speed before declaring an " & _
                "under-speed alarm")
        '
        'chUSShut
        '
        Me.chUSShut.AutoSize = True
        Me.chUSShut.BackColor = System.Drawing.Color.White
        Me.chUSShut.Checked = True
        Me.chUSShut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chUSShut.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chUSShut.ForeColor = System.Drawing.Color.Black
        Me.chUSShut.Location = New System.Drawing.Point(216, 16)
        Me.chUSShut.Name = "chUSShut"
        Me.chUSShut.Size = New System.Drawing.Size(15, 14)
        Me.chUSShut.TabIndex = 5
        Me.chUSShut.UseVisualStyleBackColor = False
        '
        'trUSShutTh
        '
        Me.trUSShutTh.AutoSize = False
        Me.trUSShutTh.Location = New System.Drawing.Point(322, 46)
        Me.trUSShutTh.Maximum = 3600
        Me.trUSShutTh.Name = "trUSShutTh"
        Me.trUSShutTh.Size = New System.Drawing.Size(233, 25)
        Me.trUSShutTh.TabIndex = 33
        Me.trUSShutTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUSShutTh.Value = 1400
        '
        'udUSShutTh
        '
        Me.udUSShutTh.BackColor = System.Drawing.Color.White
        Me.udUSShutTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udUSShutTh.ForeColor = System.Drawing.Color.Black
        Me.udUSShutTh.Location = New System.Drawing.Point(215, 44)
        Me.udUSShutTh.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.udUSShutTh.Name = "udUSShutTh"
        Me.udUSShutTh.Size = New System.Drawing.Size(60, 25)
        Me.udUSShutTh.TabIndex = 6
        Me.udUSShutTh.Value = New Decimal(New Integer() {1400, 0, 0, 0})
        '
        'lbUSShutTh
        '
        Me.lbUSShutTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbUSShutTh.ForeColor = System.Drawing.Color.Black
        Me.lbUSShutTh.Location = New System.Drawing.Point(3, 45)
        Me.lbUSShutTh.Name = "lbUSShutTh"
        Me.lbUSShutTh.Size = New System.Drawing.Size(200, 25)
        Me.lbUSShutTh.TabIndex = 37
        Me.lbUSShutTh.Text = "Under-speed Threshold"
        Me.lbUSShutTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbUSShutTh, "Sets the lower threshold for the engine speed")
        '
        'lbUSShut
        '
        Me.lbUSShut.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbUSShut.ForeColor = System.Drawing.Color.Black
        Me.lbUSShut.Location = New System.Drawing.Point(3, 9)
        Me.lbUSShut.Name = "lbUSShut"
        Me.lbUSShut.Size = New System.Drawing.Size(200, 25)
        Me.lbUSShut.TabIndex = 58
        Me.lbUSShut.Text = "Under-speed Shutdown"
        Me.lbUSShut.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttEngine1.SetToolTip(Me.lbUSShut, "If enabled, the controller monitors the engine speed and if it is lower than the " & _
                "set threshold, ")
        '
        'cbUnderSpdAction
        '
        Me.cbUnderSpdAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbUnderSpdAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUnderSpdAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbUnderSpdAction.ForeColor = System.Drawing.Color.Black
        Me.cbUnderSpdAction.FormattingEnabled = True
        Me.cbUnderSpdAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbUnderSpdAction.Location = New System.Drawing.Point(215, 9)
        Me.cbUnderSpdAction.Name = "cbUnderSpdAction"
        Me.cbUnderSpdAction.Size = New System.Drawing.Size(134, 28)
        Me.cbUnderSpdAction.TabIndex = 5
        Me.cbUnderSpdAction.Visible = False
        '
        'lblUnderSpdAction
        '
        Me.lblUnderSpdAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblUnderSpdAction.ForeColor = System.Drawing.Color.Black
        Me.lblUnderSpdAction.Location = New System.Drawing.Point(3, 10)
        Me.lblUnderSpdAction.Name = "lblUnderSpdAction"
        Me.lblUnderSpdAction.Size = New System.Drawing.Size(179, 25)
        Me.lblUnderSpdAction.TabIndex = 56
        Me.lblUnderSpdAction.Text = "Under Speed Action"
        Me.lblUnderSpdAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUnderSpdAction.Visible = False
        '
        'udWpointFreq
        '
        Me.udWpointFreq.BackColor = System.Drawing.Color.White
        Me.udWpointFreq.Enabled = False
        Me.udWpointFreq.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udWpointFreq.ForeColor = System.Drawing.Color.Black
        Me.udWpointFreq.Location = New System.Drawing.Point(215, 123)
        Me.udWpointFreq.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udWpointFreq.Name = "udWpointFreq"
        Me.udWpointFreq.Size = New System.Drawing.Size(60, 25)
        Me.udWpointFreq.TabIndex = 4
        Me.udWpointFreq.Value = New Decimal(New Integer() {110, 0, 0, 0})
        '
        'cbEngineSpeed
        '
        Me.cbEngineSpeed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngineSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngineSpeed.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbEngineSpeed.ForeColor = System.Drawing.Color.Black
        Me.cbEngineSpeed.FormattingEnabled = True
        Me.cbEngineSpeed.Items.AddRange(New Object() {"MPU", "Alternator frequency", "W-Point", "Reserved"})
        Me.cbEngineSpeed.Location = New System.Drawing.Point(215, 59)
        Me.cbEngineSpeed.Name = "cbEngineSpeed"
        Me.cbEngineSpeed.Size = New System.Drawing.Size(200, 28)
        Me.cbEngineSpeed.TabIndex = 2
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox2.Image = Global.SmartConfig.My.Resources.Resources.engine_speed1
        Me.PictureBox2.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 34
        Me.PictureBox2.TabStop = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(282, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 20)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Hz"
        Me.ttEngine.SetToolTip(Me.Label12, "@1500 RPM")
        '
        'trWpointFreq
        '
        Me.trWpointFreq.AutoSize = False
        Me.trWpointFreq.Enabled = False
        Me.trWpointFreq.Location = New System.Drawing.Point(322, 123)
        Me.trWpointFreq.Maximum = 500
        Me.trWpointFreq.Name = "trWpointFreq"
        Me.trWpointFreq.Size = New System.Drawing.Size(233, 25)
        Me.trWpointFreq.TabIndex = 32
        Me.trWpointFreq.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trWpointFreq.Value = 110
        '
        'trTeeth
        '
        Me.trTeeth.AutoSize = False
        Me.trTeeth.Enabled = False
        Me.trTeeth.Location = New System.Drawing.Point(322, 94)
        Me.trTeeth.Maximum = 300
        Me.trTeeth.Minimum = 1
        Me.trTeeth.Name = "trTeeth"
        Me.trTeeth.Size = New System.Drawing.Size(233, 25)
        Me.trTeeth.TabIndex = 31
        Me.trTeeth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trTeeth.Value = 110
        '
        'udTeeth
        '
        Me.udTeeth.BackColor = System.Drawing.Color.White
        Me.udTeeth.Enabled = False
        Me.udTeeth.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udTeeth.ForeColor = System.Drawing.Color.Black
        Me.udTeeth.Location = New System.Drawing.Point(215, 94)
        Me.udTeeth.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udTeeth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udTeeth.Name = "udTeeth"
        Me.udTeeth.Size = New System.Drawing.Size(60, 25)
        Me.udTeeth.TabIndex = 3
        Me.udTeeth.Value = New Decimal(New Integer() {110, 0, 0, 0})
        '
        'lbTeeth
        '
        Me.lbTeeth.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbTeeth.ForeColor = System.Drawing.Color.Black
        Me.lbTeeth.Location = New System.Drawing.Point(3, 95)
        Me.lbTeeth.Name = "lbTeeth"
        Me.lbTeeth.Size = New System.Drawing.Size(200, 25)
        Me.lbTeeth.TabIndex = 3
        Me.lbTeeth.Text = "Flywheel Teeth"
        Me.lbTeeth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbTeeth, "Configures the number of teeth on the engine flywheel")
        '
        'lbEngineSpeed
        '
        Me.lbEngineSpeed.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbEngineSpeed.ForeColor = System.Drawing.Color.Black
        Me.lbEngineSpeed.Location = New System.Drawing.Point(3, 60)
        Me.lbEngineSpeed.Name = "lbEngineSpeed"
        Me.lbEngineSpeed.Size = New System.Drawing.Size(200, 25)
        Me.lbEngineSpeed.TabIndex = 1
        Me.lbEngineSpeed.Text = "Engine Speed Sense Source"
        Me.lbEngineSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbEngineSpeed, "Configures the source from where the engine speed is detected")
        '
        'lbSpeedMon
        '
        Me.lbSpeedMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbSpeedMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSpeedMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbSpeedMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbSpeedMon.ForeColor = System.Drawing.Color.Black
        Me.lbSpeedMon.Location = New System.Drawing.Point(0, 0)
        Me.lbSpeedMon.Name = "lbSpeedMon"
        Me.lbSpeedMon.Size = New System.Drawing.Size(561, 50)
        Me.lbSpeedMon.TabIndex = 0
        Me.lbSpeedMon.Text = "Speed Monitoring"
        Me.lbSpeedMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWpointFreq
        '
        Me.lblWpointFreq.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblWpointFreq.ForeColor = System.Drawing.Color.Black
        Me.lblWpointFreq.Location = New System.Drawing.Point(3, 123)
        Me.lblWpointFreq.Name = "lblWpointFreq"
        Me.lblWpointFreq.Size = New System.Drawing.Size(216, 25)
        Me.lblWpointFreq.TabIndex = 22
        Me.lblWpointFreq.Text = "W-Point Frequency@1500 RPM"
        Me.lblWpointFreq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblWpointFreq, "This is the frequency that the W-Point source senses" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "while the genset is running at the ra" & _
                "te of 1500 RPM.")
        '
        'tpEngBatMon
        '
        Me.tpEngBatMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngBatMon.Controls.Add(Me.pBatMon)
        Me.tpEngBatMon.Location = New System.Drawing.Point(4, 27)
        Me.tpEngBatMon.Name = "tpEngBatMon"
        Me.tpEngBatMon.Size = New System.Drawing.Size(875, 558)
        Me.tpEngBatMon.TabIndex = 2
        Me.tpEngBatMon.Text = "Battery Monitoring"
        Me.tpEngBatMon.UseVisualStyleBackColor = True
        '
        'pBatMon
        '
        Me.pBatMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pBatMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pBatMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pBatMon.Controls.Add(Me.cbBattCharg)
        Me.pBatMon.Controls.Add(Me.PictureBox3)
        Me.pBatMon.Controls.Add(Me.Label4)
        Me.pBatMon.Controls.Add(Me.Label19)
        Me.pBatMon.Controls.Add(Me.Label18)
        Me.pBatMon.Controls.Add(Me.trHighBatDelay)
        Me.pBatMon.Controls.Add(Me.udHighBatDelay)
        Me.pBatMon.Controls.Add(Me.lblBattCharge)
        Me.pBatMon.Controls.Add(Me.lbHighBatDelay)
        Me.pBatMon.Controls.Add(Me.trHighBatTh)
        Me.pBatMon.Controls.Add(Me.udHighBatTh)
        Me.pBatMon.Controls.Add(Me.lbHighBatTh)
        Me.pBatMon.Controls.Add(Me.cbHighBatAction)
        Me.pBatMon.Controls.Add(Me.lbHighBatAction)
        Me.pBatMon.Controls.Add(Me.trLowBatDelay)
        Me.pBatMon.Controls.Add(Me.udLowBatDelay)
        Me.pBatMon.Controls.Add(Me.lbLowBatDelay)
        Me.pBatMon.Controls.Add(Me.trLowBatTh)
        Me.pBatMon.Controls.Add(Me.udLowBatTh)
        Me.pBatMon.Controls.Add(Me.lbLowBatTh)
        Me.pBatMon.Controls.Add(Me.cbLowBatAction)
        Me.pBatMon.Controls.Add(Me.lbLowBatAction)
        Me.pBatMon.Controls.Add(Me.lbBatMon)
        Me.pBatMon.Controls.Add(Me.Label3)
        Me.pBatMon.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.pBatMon.ForeColor = System.Drawing.Color.Black
        Me.pBatMon.Location = New System.Drawing.Point(161, 147)
        Me.pBatMon.Name = "pBatMon"
        Me.pBatMon.Size = New System.Drawing.Size(550, 253)
        Me.pBatMon.TabIndex = 4
        '
        'cbBattCharg
        '
        Me.cbBattCharg.AutoSize = True
        Me.cbBattCharg.Enabled = False
        Me.cbBattCharg.Location = New System.Drawing.Point(240, 263)
        Me.cbBattCharg.Name = "cbBattCharg"
        Me.cbBattCharg.Size = New System.Drawing.Size(15, 14)
        Me.cbBattCharg.TabIndex = 35
        Me.cbBattCharg.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox3.Image = Global.SmartConfig.My.Resources.Resources.battery
        Me.PictureBox3.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 34
        Me.PictureBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(302, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 23)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "sec"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(302, 193)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 21)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "volt"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(302, 129)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 23)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "sec"
        '
        'trHighBatDelay
        '
        Me.trHighBatDelay.AutoSize = False
        Me.trHighBatDelay.Location = New System.Drawing.Point(350, 220)
        Me.trHighBatDelay.Maximum = 1800
        Me.trHighBatDelay.Minimum = 5
        Me.trHighBatDelay.Name = "trHighBatDelay"
        Me.trHighBatDelay.Size = New System.Drawing.Size(200, 25)
        Me.trHighBatDelay.TabIndex = 34
        Me.trHighBatDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trHighBatDelay.Value = 10
        '
        'udHighBatDelay
        '
        Me.udHighBatDelay.BackColor = System.Drawing.Color.White
        Me.udHighBatDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udHighBatDelay.ForeColor = System.Drawing.Color.Black
        Me.udHighBatDelay.Location = New System.Drawing.Point(240, 220)
        Me.udHighBatDelay.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udHighBatDelay.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udHighBatDelay.Name = "udHighBatDelay"
        Me.udHighBatDelay.Size = New System.Drawing.Size(56, 25)
        Me.udHighBatDelay.TabIndex = 7
        Me.udHighBatDelay.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblBattCharge
        '
        Me.lblBattCharge.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblBattCharge.ForeColor = System.Drawing.Color.Black
        Me.lblBattCharge.Location = New System.Drawing.Point(3, 257)
        Me.lblBattCharge.Name = "lblBattCharge"
        Me.lblBattCharge.Size = New System.Drawing.Size(208, 25)
        Me.lblBattCharge.TabIndex = 14
        Me.lblBattCharge.Text = "Battery Charging Enable"
        Me.lblBattCharge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbHighBatDelay
        '
        Me.lbHighBatDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbHighBatDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbHighBatDelay.ForeColor = System.Drawing.Color.Black
        Me.lbHighBatDelay.Location = New System.Drawing.Point(3, 220)
        Me.lbHighBatDelay.Name = "lbHighBatDelay"
        Me.lbHighBatDelay.Size = New System.Drawing.Size(231, 25)
        Me.lbHighBatDelay.TabIndex = 14
        Me.lbHighBatDelay.Text = "High Battery Voltage Delay"
        Me.lbHighBatDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbHighBatDelay, "Time duration for which the controller monitors the battery voltage before declar" & _
                "ing a high battery alarm.")
        '
        'trHighBatTh
        '
        Me.trHighBatTh.AutoSize = False
        Me.trHighBatTh.Location = New System.Drawing.Point(350, 188)
        Me.trHighBatTh.Maximum = 320
        Me.trHighBatTh.Minimum = 90
        Me.trHighBatTh.Name = "trHighBatTh"
        Me.trHighBatTh.Size = New System.Drawing.Size(200, 25)
        Me.trHighBatTh.TabIndex = 33
        Me.trHighBatTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trHighBatTh.Value = 150
        '
        'udHighBatTh
        '
        Me.udHighBatTh.BackColor = System.Drawing.Color.White
        Me.udHighBatTh.DecimalPlaces = 1
        Me.udHighBatTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udHighBatTh.ForeColor = System.Drawing.Color.Black
        Me.udHighBatTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udHighBatTh.Location = New System.Drawing.Point(240, 188)
        Me.udHighBatTh.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.udHighBatTh.Minimum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.udHighBatTh.Name = "udHighBatTh"
        Me.udHighBatTh.Size = New System.Drawing.Size(56, 25)
        Me.udHighBatTh.TabIndex = 6
        Me.udHighBatTh.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'lbHighBatTh
        '
        Me.lbHighBatTh.BackColor = System.Drawing.Color.Transparent
        Me.lbHighBatTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbHighBatTh.ForeColor = System.Drawing.Color.Black
        Me.lbHighBatTh.Location = New System.Drawing.Point(3, 188)
        Me.lbHighBatTh.Name = "lbHighBatTh"
        Me.lbHighBatTh.Size = New System.Drawing.Size(231, 25)
        Me.lbHighBatTh.TabIndex = 11
        Me.lbHighBatTh.Text = "High Battery Voltage Threshold"
        Me.lbHighBatTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lbHighBatTh, "Sets the upper threshold for the engine battery voltage")
        Me.ttEngine1.SetToolTip(Me.lbHighBatTh, "Sets the upper threshold for the engine battery voltage")
        '
        'cbHighBatAction
        '
        Me.cbHighBatAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbHighBatAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHighBatAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbHighBatAction.ForeColor = System.Drawing.Color.Black
        Me.cbHighBatAction.FormattingEnabled = True
        Me.cbHighBatAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbHighBatAction.Location = New System.Drawing.Point(240, 156)
        Me.cbHighBatAction.Name = "cbHighBatAction"
        Me.cbHighBatAction.Size = New System.Drawing.Size(138, 28)
        Me.cbHighBatAction.TabIndex = 5
        '
        'lbHighBatAction
        '
        Me.lbHighBatAction.BackColor = System.Drawing.Color.Transparent
        Me.lbHighBatAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbHighBatAction.ForeColor = System.Drawing.Color.Black
        Me.lbHighBatAction.Location = New System.Drawing.Point(3, 156)
        Me.lbHighBatAction.Name = "lbHighBatAction"
        Me.lbHighBatAction.Size = New System.Drawing.Size(231, 25)
        Me.lbHighBatAction.TabIndex = 9
        Me.lbHighBatAction.Text = "High Battery Voltage Action"
        Me.lbHighBatAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbHighBatAction, "Sets the action to be taken if the battery voltage rises above the set threshold")
        '
        'trLowBatDelay
        '
        Me.trLowBatDelay.AutoSize = False
        Me.trLowBatDelay.Location = New System.Drawing.Point(350, 124)
        Me.trLowBatDelay.Maximum = 1800
        Me.trLowBatDelay.Minimum = 5
        Me.trLowBatDelay.Name = "trLowBatDelay"
        Me.trLowBatDelay.Size = New System.Drawing.Size(200, 25)
        Me.trLowBatDelay.TabIndex = 32
        Me.trLowBatDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLowBatDelay.Value = 30
        '
        'udLowBatDelay
        '
        Me.udLowBatDelay.BackColor = System.Drawing.Color.White
        Me.udLowBatDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udLowBatDelay.ForeColor = System.Drawing.Color.Black
        Me.udLowBatDelay.Location = New System.Drawing.Point(240, 124)
        Me.udLowBatDelay.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udLowBatDelay.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udLowBatDelay.Name = "udLowBatDelay"
        Me.udLowBatDelay.Size = New System.Drawing.Size(56, 25)
        Me.udLowBatDelay.TabIndex = 4
        Me.udLowBatDelay.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lbLowBatDelay
        '
        Me.lbLowBatDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbLowBatDelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbLowBatDelay.ForeColor = System.Drawing.Color.Black
        Me.lbLowBatDelay.Location = New System.Drawing.Point(3, 124)
        Me.lbLowBatDelay.Name = "lbLowBatDelay"
        Me.lbLowBatDelay.Size = New System.Drawing.Size(231, 25)
        Me.lbLowBatDelay.TabIndex = 6
        Me.lbLowBatDelay.Text = "Low Battery Voltage Delay"
        Me.lbLowBatDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbLowBatDelay, "Time duration for which the controller monitors the battery voltage before declar" & _
                "ing a low battery alarm.")
        '
        'trLowBatTh
        '
        Me.trLowBatTh.AutoSize = False
        Me.trLowBatTh.Location = New System.Drawing.Point(350, 92)
        Me.trLowBatTh.Maximum = 310
        Me.trLowBatTh.Minimum = 80
        Me.trLowBatTh.Name = "trLowBatTh"
        Me.trLowBatTh.Size = New System.Drawing.Size(200, 25)
        Me.trLowBatTh.TabIndex = 31
        Me.trLowBatTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLowBatTh.Value = 80
        '
        'udLowBatTh
        '
        Me.udLowBatTh.BackColor = System.Drawing.Color.White
        Me.udLowBatTh.DecimalPlaces = 1
        Me.udLowBatTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udLowBatTh.ForeColor = System.Drawing.Color.Black
        Me.udLowBatTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udLowBatTh.Location = New System.Drawing.Point(240, 92)
        Me.udLowBatTh.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.udLowBatTh.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.udLowBatTh.Name = "udLowBatTh"
        Me.udLowBatTh.Size = New System.Drawing.Size(56, 25)
        Me.udLowBatTh.TabIndex = 3
        Me.udLowBatTh.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'lbLowBatTh
        '
        Me.lbLowBatTh.BackColor = System.Drawing.Color.Transparent
        Me.lbLowBatTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbLowBatTh.ForeColor = System.Drawing.Color.Black
        Me.lbLowBatTh.Location = New System.Drawing.Point(3, 92)
        Me.lbLowBatTh.Name = "lbLowBatTh"
        Me.lbLowBatTh.Size = New System.Drawing.Size(231, 25)
        Me.lbLowBatTh.TabIndex = 3
        Me.lbLowBatTh.Text = "Low Battery Voltage Threshold"
        Me.lbLowBatTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lbLowBatTh, "Sets the lower threshold for the engine battery voltage")
        Me.ttEngine1.SetToolTip(Me.lbLowBatTh, "Sets the lower threshold for the engine battery voltage")
        '
        'cbLowBatAction
        '
        Me.cbLowBatAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLowBatAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLowBatAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbLowBatAction.ForeColor = System.Drawing.Color.Black
        Me.cbLowBatAction.FormattingEnabled = True
        Me.cbLowBatAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbLowBatAction.Location = New System.Drawing.Point(240, 60)
        Me.cbLowBatAction.Name = "cbLowBatAction"
        Me.cbLowBatAction.Size = New System.Drawing.Size(138, 28)
        Me.cbLowBatAction.TabIndex = 2
        '
        'lbLowBatAction
        '
        Me.lbLowBatAction.BackColor = System.Drawing.Color.Transparent
        Me.lbLowBatAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbLowBatAction.ForeColor = System.Drawing.Color.Black
        Me.lbLowBatAction.Location = New System.Drawing.Point(3, 60)
        Me.lbLowBatAction.Name = "lbLowBatAction"
        Me.lbLowBatAction.Size = New System.Drawing.Size(231, 25)
        Me.lbLowBatAction.TabIndex = 1
        Me.lbLowBatAction.Text = "Low Battery Voltage Action"
        Me.lbLowBatAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbLowBatAction, "Sets the action to be taken if the battery voltage drops below the set threshold")
        '
        'lbBatMon
        '
        Me.lbBatMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbBatMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBatMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbBatMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbBatMon.ForeColor = System.Drawing.Color.Black
        Me.lbBatMon.Location = New System.Drawing.Point(0, 0)
        Me.lbBatMon.Name = "lbBatMon"
        Me.lbBatMon.Size = New System.Drawing.Size(548, 50)
        Me.lbBatMon.TabIndex = 0
        Me.lbBatMon.Text = "Battery Monitoring"
        Me.lbBatMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(302, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 21)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "volt"
        '
        'tpEngChAltMon
        '
        Me.tpEngChAltMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngChAltMon.Controls.Add(Me.pCAMon)
        Me.tpEngChAltMon.Location = New System.Drawing.Point(4, 27)
        Me.tpEngChAltMon.Name = "tpEngChAltMon"
        Me.tpEngChAltMon.Size = New System.Drawing.Size(875, 558)
        Me.tpEngChAltMon.TabIndex = 3
        Me.tpEngChAltMon.Text = "Charging Alternator"
        Me.tpEngChAltMon.UseVisualStyleBackColor = True
        '
        'pCAMon
        '
        Me.pCAMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pCAMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pCAMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCAMon.Controls.Add(Me.chChargAlter)
        Me.pCAMon.Controls.Add(Me.lblChargAlter)
        Me.pCAMon.Controls.Add(Me.PictureBox4)
        Me.pCAMon.Controls.Add(Me.trCADelay)
        Me.pCAMon.Controls.Add(Me.lbCAMon)
        Me.pCAMon.Controls.Add(Me.udCADelay)
        Me.pCAMon.Controls.Add(Me.cbCAAction)
        Me.pCAMon.Controls.Add(Me.lbCADelay)
        Me.pCAMon.Controls.Add(Me.lbCAAction)
        Me.pCAMon.Controls.Add(Me.trCAFailTh)
        Me.pCAMon.Controls.Add(Me.lbCAFailTh)
        Me.pCAMon.Controls.Add(Me.udCAFailTh)
        Me.pCAMon.Controls.Add(Me.Label5)
        Me.pCAMon.Controls.Add(Me.Label13)
        Me.pCAMon.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.pCAMon.ForeColor = System.Drawing.Color.Black
        Me.pCAMon.Location = New System.Drawing.Point(157, 195)
        Me.pCAMon.Name = "pCAMon"
        Me.pCAMon.Size = New System.Drawing.Size(558, 159)
        Me.pCAMon.TabIndex = 5
        '
        'chChargAlter
        '
        Me.chChargAlter.AutoSize = True
        Me.chChargAlter.Enabled = False
        Me.chChargAlter.Location = New System.Drawing.Point(270, 161)
        Me.chChargAlter.Name = "chChargAlter"
        Me.chChargAlter.Size = New System.Drawing.Size(15, 14)
        Me.chChargAlter.TabIndex = 36
        Me.chChargAlter.UseVisualStyleBackColor = True
        '
        'lblChargAlter
        '
        Me.lblChargAlter.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblChargAlter.ForeColor = System.Drawing.Color.Black
        Me.lblChargAlter.Location = New System.Drawing.Point(3, 159)
        Me.lblChargAlter.Name = "lblChargAlter"
        Me.lblChargAlter.Size = New System.Drawing.Size(208, 25)
        Me.lblChargAlter.TabIndex = 35
        Me.lblChargAlter.Text = "Charging Alternator By J1939"
        Me.lblChargAlter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox4.Image = Global.SmartConfig.My.Resources.Resources.New_charging_alternator
        Me.PictureBox4.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 34
        Me.PictureBox4.TabStop = False
        '
        'trCADelay
        '
        Me.trCADelay.AutoSize = False
        Me.trCADelay.Enabled = False
        Me.trCADelay.Location = New System.Drawing.Point(375, 127)
        Me.trCADelay.Maximum = 60
        Me.trCADelay.Minimum = 5
        Me.trCADelay.Name = "trCADelay"
        Me.trCADelay.Size = New System.Drawing.Size(178, 25)
        Me.trCADelay.TabIndex = 24
        Me.trCADelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCADelay.Value = 20
        '
        'lbCAMon
        '
        Me.lbCAMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCAMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCAMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbCAMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbCAMon.ForeColor = System.Drawing.Color.Black
        Me.lbCAMon.Location = New System.Drawing.Point(0, 0)
        Me.lbCAMon.Name = "lbCAMon"
        Me.lbCAMon.Size = New System.Drawing.Size(556, 50)
        Me.lbCAMon.TabIndex = 0
        Me.lbCAMon.Text = "Charging Alternator Monitoring"
        Me.lbCAMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udCADelay
        '
        Me.udCADelay.BackColor = System.Drawing.Color.White
        Me.udCADelay.Enabled = False
        Me.udCADelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udCADelay.ForeColor = System.Drawing.Color.Black
        Me.udCADelay.Location = New System.Drawing.Point(270, 127)
        Me.udCADelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udCADelay.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udCADelay.Name = "udCADelay"
        Me.udCADelay.Size = New System.Drawing.Size(56, 25)
        Me.udCADelay.TabIndex = 4
        Me.udCADelay.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'cbCAAction
        '
        Me.cbCAAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbCAAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCAAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.cbCAAction.ForeColor = System.Drawing.Color.Black
        Me.cbCAAction.FormattingEnabled = True
        Me.cbCAAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbCAAction.Location = New System.Drawing.Point(270, 63)
        Me.cbCAAction.Name = "cbCAAction"
        Me.cbCAAction.Size = New System.Drawing.Size(138, 28)
        Me.cbCAAction.TabIndex = 2
        '
        'lbCADelay
        '
        Me.lbCADelay.BackColor = System.Drawing.Color.Transparent
        Me.lbCADelay.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbCADelay.ForeColor = System.Drawing.Color.Black
        Me.lbCADelay.Location = New System.Drawing.Point(3, 127)
        Me.lbCADelay.Name = "lbCADelay"
        Me.lbCADelay.Size = New System.Drawing.Size(260, 25)
        Me.lbCADelay.TabIndex = 22
        Me.lbCADelay.Text = "Charging Alternator Fail Delay"
        Me.lbCADelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbCADelay, "Time duration for which the controller monitors the alternator voltage before de" & _
                "claring the alternator fail alarm")
        '
        'lbCAAction
        '
        Me.lbCAAction.BackColor = System.Drawing.Color.Transparent
        Me.lbCAAction.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbCAAction.ForeColor = System.Drawing.Color.Black
        Me.lbCAAction.Location = New System.Drawing.Point(3, 63)
        Me.lbCAAction.Name = "lbCAAction"
        Me.lbCAAction.Size = New System.Drawing.Size(260, 25)
        Me.lbCAAction.TabIndex = 17
        Me.lbCAAction.Text = "Charging Alternator Fail Action"
        Me.lbCAAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lbCAAction, "The controller takes an action in-case a charging alternator coil is disconnecte" & _
                "d from the controller or shorted to the ground")
        '
        'trCAFailTh
        '
        Me.trCAFailTh.AutoSize = False
        Me.trCAFailTh.Enabled = False
        Me.trCAFailTh.Location = New System.Drawing.Point(375, 95)
        Me.trCAFailTh.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.trCAFailTh.Maximum = 350
        Me.trCAFailTh.Name = "trCAFailTh"
        Me.trCAFailTh.Size = New System.Drawing.Size(178, 25)
        Me.trCAFailTh.TabIndex = 21
        Me.trCAFailTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCAFailTh.Value = 100
        '
        'lbCAFailTh
        '
        Me.lbCAFailTh.BackColor = System.Drawing.Color.Transparent
        Me.lbCAFailTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lbCAFailTh.ForeColor = System.Drawing.Color.Black
        Me.lbCAFailTh.Location = New System.Drawing.Point(3, 95)
        Me.lbCAFailTh.Name = "lbCAFailTh"
        Me.lbCAFailTh.Size = New System.Drawing.Size(260, 25)
        Me.lbCAFailTh.TabIndex = 19
        Me.lbCAFailTh.Text = "Charging Alternator Fail Threshold"
        Me.lbCAFailTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lbCAFailTh, "Sets the fail threshold for the alternator voltage")
        Me.ttEngine1.SetToolTip(Me.lbCAFailTh, "Sets the fail threshold for the alternator voltage")
        '
        'udCAFailTh
        '
        Me.udCAFailTh.BackColor = System.Drawing.Color.White
        Me.udCAFailTh.DecimalPlaces = 1
        Me.udCAFailTh.Enabled = False
        Me.udCAFailTh.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udCAFailTh.ForeColor = System.Drawing.Color.Black
        Me.udCAFailTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udCAFailTh.Location = New System.Drawing.Point(270, 95)
        Me.udCAFailTh.Maximum = New Decimal(New Integer() {35, 0, 0, 0})
        Me.udCAFailTh.Name = "udCAFailTh"
        Me.udCAFailTh.Size = New System.Drawing.Size(56, 25)
        Me.udCAFailTh.TabIndex = 3
        Me.udCAFailTh.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label5.Location = New System.Drawing.Point(332, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 23)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "volt"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label13.Location = New System.Drawing.Point(332, 131)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 23)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "sec"
        '
        'tpEngPreheat
        '
        Me.tpEngPreheat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngPreheat.Controls.Add(Me.pPreheat)
        Me.tpEngPreheat.Controls.Add(Me.pEGR)
        Me.tpEngPreheat.Location = New System.Drawing.Point(4, 27)
        Me.tpEngPreheat.Name = "tpEngPreheat"
        Me.tpEngPreheat.Size = New System.Drawing.Size(875, 558)
        Me.tpEngPreheat.TabIndex = 4
        Me.tpEngPreheat.Text = "Preheat"
        Me.tpEngPreheat.UseVisualStyleBackColor = True
        '
        'pPreheat
        '
        Me.pPreheat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pPreheat.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pPreheat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPreheat.Controls.Add(Me.udPHTemp)
        Me.pPreheat.Controls.Add(Me.chAmbienttemp)
        Me.pPreheat.Controls.Add(Me.lblAmbienttemp)
        Me.pPreheat.Controls.Add(Me.PictureBox5)
        Me.pPreheat.Controls.Add(Me.Label28)
        Me.pPreheat.Controls.Add(Me.Label14)
        Me.pPreheat.Controls.Add(Me.Label9)
        Me.pPreheat.Controls.Add(Me.trPHTemp)
        Me.pPreheat.Controls.Add(Me.chPHTempEn)
        Me.pPreheat.Controls.Add(Me.trPosHeatTimer)
        Me.pPreheat.Controls.Add(Me.trPHTime)
        Me.pPreheat.Controls.Add(Me.udPosHeatTimer)
        Me.pPreheat.Controls.Add(Me.udPHTime)
        Me.pPreheat.Controls.Add(Me.lblPostHeatTimer)
        Me.pPreheat.Controls.Add(Me.lbPHTempEn)
        Me.pPreheat.Controls.Add(Me.lbPHTimer)
        Me.pPreheat.Controls.Add(Me.lbPreheat)
        Me.pPreheat.Controls.Add(Me.lbPHTemp)
        Me.pPreheat.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.pPreheat.ForeColor = System.Drawing.Color.Black
        Me.pPreheat.Location = New System.Drawing.Point(159, 197)
        Me.pPreheat.Name = "pPreheat"
        Me.pPreheat.Size = New System.Drawing.Size(554, 161)
        Me.pPreheat.TabIndex = 7
        '
        'udPHTemp
        '
        Me.udPHTemp.BackColor = System.Drawing.Color.White
        Me.udPHTemp.Enabled = False
        Me.udPHTemp.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.udPHTemp.ForeColor = System.Drawing.Color.Black
        Me.udPHTemp.Location = New System.Drawing.Point(230, 124)
        Me.udPHTemp.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udPHTemp.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udPHTemp.Name = "udPHTemp"
        Me.udPHTemp.Size = New System.Drawing.Size(60, 25)
        Me.udPHTemp.TabIndex = 6
        Me.udPHTemp.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'chAmbienttemp
        '
        Me.chAmbienttemp.AutoSize = True
        Me.chAmbienttemp.Enabled = False
        Me.chAmbienttemp.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chAmbienttemp.ForeColor = System.Drawing.Color.Black
        Me.chAmbienttemp.Location = New System.Drawing.Point(230, 167)
        Me.chAmbienttemp.Name = "chAmbienttemp"
        Me.chAmbienttemp.Size = New System.Drawing.Size(15, 14)
        Me.chAmbienttemp.TabIndex = 36
        Me.ttEngine.SetToolTip(Me.chAmbienttemp, "Controls activate when an output source is selected as preheat.")
        Me.chAmbienttemp.UseVisualStyleBackColor = False
        '
        'lblAmbienttemp
        '
        Me.lblAmbienttemp.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.lblAmbienttemp.ForeColor = System.Drawing.Color.Black
        Me.lblAmbienttemp.Location = New System.Drawing.Point(3, 161)
        Me.lblAmbienttemp.Name = "lblAmbienttemp"
    End Sub

#End Region

End Class
