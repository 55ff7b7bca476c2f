Partial Class frmGenerator
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGenerator))
        Me.lblUnbalLoadActThresh11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblUnbalLoadActThresh11, "Unbalance Load event gets triggered when any of Phases(R/Y/B) current is greater " & _
        "than unbal Load Act Threshold percentage of Full Load Current(i.e Unbal Load Act" & _
        " Thres % of Full Load Current).")
        '
        'trLoadUnbalDelay11
        '
        Me.trLoadUnbalDelay11.AutoSize = False
        Me.trLoadUnbalDelay11.Location = New System.Drawing.Point(341, 196)
        Me.trLoadUnbalDelay11.Maximum = 60
        Me.trLoadUnbalDelay11.Minimum = 1
        Me.trLoadUnbalDelay11.Name = "trLoadUnbalDelay11"
        Me.trLoadUnbalDelay11.Size = New System.Drawing.Size(150, 25)
        Me.trLoadUnbalDelay11.TabIndex = 61
        Me.trLoadUnbalDelay11.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLoadUnbalDelay11.Value = 10
        '
        'udLoadUnbalDelay11
        '
        Me.udLoadUnbalDelay11.BackColor = System.Drawing.Color.White
        Me.udLoadUnbalDelay11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadUnbalDelay11.ForeColor = System.Drawing.Color.Black
        Me.udLoadUnbalDelay11.Location = New System.Drawing.Point(230, 191)
        Me.udLoadUnbalDelay11.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udLoadUnbalDelay11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udLoadUnbalDelay11.Name = "udLoadUnbalDelay11"
        Me.udLoadUnbalDelay11.Size = New System.Drawing.Size(66, 26)
        Me.udLoadUnbalDelay11.TabIndex = 60
        Me.udLoadUnbalDelay11.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'trLoadUnbalTh11
        '
        Me.trLoadUnbalTh11.AutoSize = False
        Me.trLoadUnbalTh11.Location = New System.Drawing.Point(341, 164)
        Me.trLoadUnbalTh11.Maximum = 100
        Me.trLoadUnbalTh11.Minimum = 5
        Me.trLoadUnbalTh11.Name = "trLoadUnbalTh11"
        Me.trLoadUnbalTh11.Size = New System.Drawing.Size(150, 25)
        Me.trLoadUnbalTh11.TabIndex = 57
        Me.trLoadUnbalTh11.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLoadUnbalTh11.Value = 25
        '
        'udLoadUnbalTh11
        '
        Me.udLoadUnbalTh11.BackColor = System.Drawing.Color.White
        Me.udLoadUnbalTh11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadUnbalTh11.ForeColor = System.Drawing.Color.Black
        Me.udLoadUnbalTh11.Location = New System.Drawing.Point(230, 160)
        Me.udLoadUnbalTh11.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udLoadUnbalTh11.Name = "udLoadUnbalTh11"
        Me.udLoadUnbalTh11.Size = New System.Drawing.Size(66, 26)
        Me.udLoadUnbalTh11.TabIndex = 56
        Me.udLoadUnbalTh11.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'cbLoadUnbalAction11
        '
        Me.cbLoadUnbalAction11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLoadUnbalAction11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLoadUnbalAction11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLoadUnbalAction11.ForeColor = System.Drawing.Color.Black
        Me.cbLoadUnbalAction11.FormattingEnabled = True
        Me.cbLoadUnbalAction11.IntegralHeight = False
        Me.cbLoadUnbalAction11.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbLoadUnbalAction11.Location = New System.Drawing.Point(230, 128)
        Me.cbLoadUnbalAction11.Name = "cbLoadUnbalAction11"
        Me.cbLoadUnbalAction11.Size = New System.Drawing.Size(175, 30)
        Me.cbLoadUnbalAction11.TabIndex = 55
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(302, 166)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 20)
        Me.Label26.TabIndex = 58
        Me.Label26.Text = "%"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(302, 194)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 20)
        Me.Label28.TabIndex = 62
        Me.Label28.Text = "sec"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblLoadUnbalAction11
        '
        Me.lblLoadUnbalAction11.BackColor = System.Drawing.Color.Transparent
        Me.lblLoadUnbalAction11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLoadUnbalAction11.ForeColor = System.Drawing.Color.Black
        Me.lblLoadUnbalAction11.Location = New System.Drawing.Point(3, 129)
        Me.lblLoadUnbalAction11.Name = "lblLoadUnbalAction11"
        Me.lblLoadUnbalAction11.Size = New System.Drawing.Size(220, 25)
        Me.lblLoadUnbalAction11.TabIndex = 54
        Me.lblLoadUnbalAction11.Text = "Unbalanced Load Action"
        Me.lblLoadUnbalAction11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblLoadUnbalAction11, "Set action to be taken by controller when unbalanced load is detected")
        '
        'lblLoadUnbalDelay11
        '
        Me.lblLoadUnbalDelay11.BackColor = System.Drawing.Color.Transparent
        Me.lblLoadUnbalDelay11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLoadUnbalDelay11.ForeColor = System.Drawing.Color.Black
        Me.lblLoadUnbalDelay11.Location = New System.Drawing.Point(3, 192)
        Me.lblLoadUnbalDelay11.Name = "lblLoadUnbalDelay11"
        Me.lblLoadUnbalDelay11.Size = New System.Drawing.Size(220, 25)
        Me.lblLoadUnbalDelay11.TabIndex = 59
        Me.lblLoadUnbalDelay11.Text = "Unbalanced Load Delay"
        Me.lblLoadUnbalDelay11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblLoadUnbalDelay11, "Time duration for which the controller monitors percentage unbalanced load before" & _
        " raising an alarm")
        '
        'cbOLAction1
        '
        Me.cbOLAction1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbOLAction1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOLAction1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbOLAction1.ForeColor = System.Drawing.Color.Black
        Me.cbOLAction1.FormattingEnabled = True
        Me.cbOLAction1.IntegralHeight = False
        Me.cbOLAction1.ItemHeight = 22
        Me.cbOLAction1.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbOLAction1.Location = New System.Drawing.Point(230, 33)
        Me.cbOLAction1.Name = "cbOLAction1"
        Me.cbOLAction1.Size = New System.Drawing.Size(175, 30)
        Me.cbOLAction1.TabIndex = 50
        '
        'trOLDelay1
        '
        Me.trOLDelay1.AutoSize = False
        Me.trOLDelay1.Location = New System.Drawing.Point(341, 99)
        Me.trOLDelay1.Maximum = 60
        Me.trOLDelay1.Minimum = 1
        Me.trOLDelay1.Name = "trOLDelay1"
        Me.trOLDelay1.Size = New System.Drawing.Size(150, 25)
        Me.trOLDelay1.TabIndex = 48
        Me.trOLDelay1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOLDelay1.Value = 3
        '
        'udOLDelay1
        '
        Me.udOLDelay1.BackColor = System.Drawing.Color.White
        Me.udOLDelay1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOLDelay1.ForeColor = System.Drawing.Color.Black
        Me.udOLDelay1.Location = New System.Drawing.Point(230, 98)
        Me.udOLDelay1.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udOLDelay1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udOLDelay1.Name = "udOLDelay1"
        Me.udOLDelay1.Size = New System.Drawing.Size(66, 26)
        Me.udOLDelay1.TabIndex = 47
        Me.udOLDelay1.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblOLAction1
        '
        Me.lblOLAction1.BackColor = System.Drawing.Color.Transparent
        Me.lblOLAction1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblOLAction1.ForeColor = System.Drawing.Color.Black
        Me.lblOLAction1.Location = New System.Drawing.Point(3, 34)
        Me.lblOLAction1.Name = "lblOLAction1"
        Me.lblOLAction1.Size = New System.Drawing.Size(172, 25)
        Me.lblOLAction1.TabIndex = 49
        Me.lblOLAction1.Text = "Over-load Action"
        Me.lblOLAction1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblOLAction1, "Set action to be taken by controller when over load is detected")
        '
        'lbOLDelay1
        '
        Me.lbOLDelay1.BackColor = System.Drawing.Color.Transparent
        Me.lbOLDelay1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOLDelay1.ForeColor = System.Drawing.Color.Black
        Me.lbOLDelay1.Location = New System.Drawing.Point(3, 98)
        Me.lbOLDelay1.Name = "lbOLDelay1"
        Me.lbOLDelay1.Size = New System.Drawing.Size(220, 25)
        Me.lbOLDelay1.TabIndex = 46
        Me.lbOLDelay1.Text = "Over-load Monitoring Delay"
        Me.lbOLDelay1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbOLDelay1, "Time duration for which the controller monitors percentage over load before raisi" & _
        "ng an alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'trLoadMonTh1
        '
        Me.trLoadMonTh1.AutoSize = False
        Me.trLoadMonTh1.Location = New System.Drawing.Point(341, 69)
        Me.trLoadMonTh1.Maximum = 150
        Me.trLoadMonTh1.Minimum = 100
        Me.trLoadMonTh1.Name = "trLoadMonTh1"
        Me.trLoadMonTh1.Size = New System.Drawing.Size(150, 25)
        Me.trLoadMonTh1.TabIndex = 45
        Me.trLoadMonTh1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLoadMonTh1.Value = 111
        '
        'udLoadMonTh1
        '
        Me.udLoadMonTh1.BackColor = System.Drawing.Color.White
        Me.udLoadMonTh1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadMonTh1.ForeColor = System.Drawing.Color.Black
        Me.udLoadMonTh1.Location = New System.Drawing.Point(230, 67)
        Me.udLoadMonTh1.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.udLoadMonTh1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.udLoadMonTh1.Name = "udLoadMonTh1"
        Me.udLoadMonTh1.Size = New System.Drawing.Size(66, 26)
        Me.udLoadMonTh1.TabIndex = 44
        Me.udLoadMonTh1.Value = New Decimal(New Integer() {111, 0, 0, 0})
        '
        'lbLoadMonTh1
        '
        Me.lbLoadMonTh1.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadMonTh1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadMonTh1.ForeColor = System.Drawing.Color.Black
        Me.lbLoadMonTh1.Location = New System.Drawing.Point(3, 69)
        Me.lbLoadMonTh1.Name = "lbLoadMonTh1"
        Me.lbLoadMonTh1.Size = New System.Drawing.Size(191, 25)
        Me.lbLoadMonTh1.TabIndex = 43
        Me.lbLoadMonTh1.Text = "Over-load Threshold"
        Me.lbLoadMonTh1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbLoadMonTh1, "The controller takes set action if the load exceeds the set threshold  (100 * ins" & _
        "tantaneous load / Gen kW rating)")
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(302, 73)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(40, 20)
        Me.Label35.TabIndex = 51
        Me.Label35.Text = "%"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(302, 103)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(40, 20)
        Me.Label36.TabIndex = 52
        Me.Label36.Text = "sec"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblLoadUnbalTh11
        '
        Me.lblLoadUnbalTh11.BackColor = System.Drawing.Color.Transparent
        Me.lblLoadUnbalTh11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLoadUnbalTh11.ForeColor = System.Drawing.Color.Black
        Me.lblLoadUnbalTh11.Location = New System.Drawing.Point(3, 159)
        Me.lblLoadUnbalTh11.Name = "lblLoadUnbalTh11"
        Me.lblLoadUnbalTh11.Size = New System.Drawing.Size(220, 25)
        Me.lblLoadUnbalTh11.TabIndex = 53
        Me.lblLoadUnbalTh11.Text = "Unbalanced Load Threshold"
        Me.lblLoadUnbalTh11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblLoadUnbalTh11, "The Unbalanced Load Threshold event gets triggered when 100x[ (max_curr from R/Y/" & _
        "B - min_curr from R/Y/B) / max_curr from R/Y/B ] is greater than the set thresho" & _
        "ld.")
        '
        'udFullLoadCurr
        '
        Me.udFullLoadCurr.BackColor = System.Drawing.Color.White
        Me.udFullLoadCurr.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFullLoadCurr.ForeColor = System.Drawing.Color.Black
        Me.udFullLoadCurr.Location = New System.Drawing.Point(230, 3)
        Me.udFullLoadCurr.Maximum = New Decimal(New Integer() {800, 0, 0, 0})
        Me.udFullLoadCurr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udFullLoadCurr.Name = "udFullLoadCurr"
        Me.udFullLoadCurr.Size = New System.Drawing.Size(67, 26)
        Me.udFullLoadCurr.TabIndex = 20
        Me.udFullLoadCurr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'trFullLoadCurr
        '
        Me.trFullLoadCurr.AutoSize = False
        Me.trFullLoadCurr.Location = New System.Drawing.Point(394, 5)
        Me.trFullLoadCurr.Maximum = 800
        Me.trFullLoadCurr.Minimum = 1
        Me.trFullLoadCurr.Name = "trFullLoadCurr"
        Me.trFullLoadCurr.Size = New System.Drawing.Size(104, 25)
        Me.trFullLoadCurr.TabIndex = 21
        Me.trFullLoadCurr.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trFullLoadCurr.Value = 1
        '
        'lblFullLoadCurr
        '
        Me.lblFullLoadCurr.BackColor = System.Drawing.Color.Transparent
        Me.lblFullLoadCurr.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFullLoadCurr.ForeColor = System.Drawing.Color.Black
        Me.lblFullLoadCurr.Location = New System.Drawing.Point(3, 2)
        Me.lblFullLoadCurr.Name = "lblFullLoadCurr"
        Me.lblFullLoadCurr.Size = New System.Drawing.Size(172, 25)
        Me.lblFullLoadCurr.TabIndex = 19
        Me.lblFullLoadCurr.Text = "Full Load Current"
        Me.lblFullLoadCurr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lblFullLoadCurr, "It is Genset's load(Current) capacity prescribed by the Genset manufacturers.")
        '
        'lblFullLoadCurrUnit
        '
        Me.lblFullLoadCurrUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblFullLoadCurrUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFullLoadCurrUnit.ForeColor = System.Drawing.Color.Black
        Me.lblFullLoadCurrUnit.Location = New System.Drawing.Point(300, 5)
        Me.lblFullLoadCurrUnit.Name = "lblFullLoadCurrUnit"
        Me.lblFullLoadCurrUnit.Size = New System.Drawing.Size(93, 20)
        Me.lblFullLoadCurrUnit.TabIndex = 22
        Me.lblFullLoadCurrUnit.Text = "Amp/phase"
        '
        'lblExtOLTripThreshUnit
        '
        Me.lblExtOLTripThreshUnit.AutoSize = True
        Me.lblExtOLTripThreshUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblExtOLTripThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblExtOLTripThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lblExtOLTripThreshUnit.Location = New System.Drawing.Point(305, 339)
        Me.lblExtOLTripThreshUnit.Name = "lblExtOLTripThreshUnit"
        Me.lblExtOLTripThreshUnit.Size = New System.Drawing.Size(20, 22)
        Me.lblExtOLTripThreshUnit.TabIndex = 48
        Me.lblExtOLTripThreshUnit.Text = "%"
        Me.lblExtOLTripThreshUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'trUnbalLoadActThresh
        '
        Me.trUnbalLoadActThresh.AutoSize = False
        Me.trUnbalLoadActThresh.Location = New System.Drawing.Point(344, 368)
        Me.trUnbalLoadActThresh.Maximum = 100
        Me.trUnbalLoadActThresh.Minimum = 50
        Me.trUnbalLoadActThresh.Name = "trUnbalLoadActThresh"
        Me.trUnbalLoadActThresh.Size = New System.Drawing.Size(150, 25)
        Me.trUnbalLoadActThresh.TabIndex = 69
        Me.trUnbalLoadActThresh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUnbalLoadActThresh.Value = 60
        '
        'trExtOLTripThresh
        '
        Me.trExtOLTripThresh.AutoSize = False
        Me.trExtOLTripThresh.Enabled = False
        Me.trExtOLTripThresh.Location = New System.Drawing.Point(344, 336)
        Me.trExtOLTripThresh.Maximum = 150
        Me.trExtOLTripThresh.Minimum = 50
        Me.trExtOLTripThresh.Name = "trExtOLTripThresh"
        Me.trExtOLTripThresh.Size = New System.Drawing.Size(150, 25)
        Me.trExtOLTripThresh.TabIndex = 47
        Me.trExtOLTripThresh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trExtOLTripThresh.Value = 50
        '
        'udExtOLTripThresh
        '
        Me.udExtOLTripThresh.BackColor = System.Drawing.Color.White
        Me.udExtOLTripThresh.Enabled = False
        Me.udExtOLTripThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udExtOLTripThresh.ForeColor = System.Drawing.Color.Black
        Me.udExtOLTripThresh.Location = New System.Drawing.Point(233, 335)
        Me.udExtOLTripThresh.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.udExtOLTripThresh.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udExtOLTripThresh.Name = "udExtOLTripThresh"
        Me.udExtOLTripThresh.Size = New System.Drawing.Size(66, 26)
        Me.udExtOLTripThresh.TabIndex = 46
        Me.udExtOLTripThresh.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'udUnbalLoadActThresh
        '
        Me.udUnbalLoadActThresh.BackColor = System.Drawing.Color.White
        Me.udUnbalLoadActThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUnbalLoadActThresh.ForeColor = System.Drawing.Color.Black
        Me.udUnbalLoadActThresh.Location = New System.Drawing.Point(233, 367)
        Me.udUnbalLoadActThresh.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udUnbalLoadActThresh.Name = "udUnbalLoadActThresh"
        Me.udUnbalLoadActThresh.Size = New System.Drawing.Size(66, 26)
        Me.udUnbalLoadActThresh.TabIndex = 68
        Me.udUnbalLoadActThresh.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'chExtOLTripEn
        '
        Me.chExtOLTripEn.AutoSize = True
        Me.chExtOLTripEn.BackColor = System.Drawing.Color.PapayaWhip
        Me.chExtOLTripEn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chExtOLTripEn.ForeColor = System.Drawing.Color.Black
        Me.chExtOLTripEn.Location = New System.Drawing.Point(233, 312)
        Me.chExtOLTripEn.Name = "chExtOLTripEn"
        Me.chExtOLTripEn.Size = New System.Drawing.Size(15, 14)
        Me.chExtOLTripEn.TabIndex = 44
        Me.ttGenerator.SetToolTip(Me.chExtOLTripEn, "An option that limits, in compliance with ISO 3046, the duty of operation " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when the load is higher than the set threshold.")
        Me.chExtOLTripEn.UseVisualStyleBackColor = False
        '
        'lblExtOLTripEn
        '
        Me.lblExtOLTripEn.BackColor = System.Drawing.Color.Transparent
        Me.lblExtOLTripEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblExtOLTripEn.ForeColor = System.Drawing.Color.Black
        Me.lblExtOLTripEn.Location = New System.Drawing.Point(6, 304)
        Me.lblExtOLTripEn.Name = "lblExtOLTripEn"
        Me.lblExtOLTripEn.Size = New System.Drawing.Size(220, 25)
        Me.lblExtOLTripEn.TabIndex = 43
        Me.lblExtOLTripEn.Text = "Extended Over-load Trip"
        Me.lblExtOLTripEn.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblExtOLTripEn, "If enabled, it allows the genset to run on more than the rated load for cumulative" & _
        " one hour in a 12-hour cycle in accordance with the ISO 3046")
        '
        'lblUnbalLoadActThresh
        '
        Me.lblUnbalLoadActThresh.BackColor = System.Drawing.Color.Transparent
        Me.lblUnbalLoadActThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblUnbalLoadActThresh.ForeColor = System.Drawing.Color.Black
        Me.lblUnbalLoadActThresh.Location = New System.Drawing.Point(6, 368)
        Me.lblUnbalLoadActThresh.Name = "lblUnbalLoadActThresh"
        Me.lblUnbalLoadActThresh.Size = New System.Drawing.Size(220, 25)
        Me.lblUnbalLoadActThresh.TabIndex = 67
        Me.lblUnbalLoadActThresh.Text = "Unbal Load Act Threshold"
        Me.lblUnbalLoadActThresh.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblUnbalLoadActThresh, resources.GetString("lblUnbalLoadActThresh.ToolTip"))
        '
        'trLoadUnbalDelay1
        '
        Me.trLoadUnbalDelay1.AutoSize = False
        Me.trLoadUnbalDelay1.Location = New System.Drawing.Point(344, 274)
        Me.trLoadUnbalDelay1.Maximum = 600
        Me.trLoadUnbalDelay1.Minimum = 1
        Me.trLoadUnbalDelay1.Name = "trLoadUnbalDelay1"
        Me.trLoadUnbalDelay1.Size = New System.Drawing.Size(150, 25)
        Me.trLoadUnbalDelay1.TabIndex = 41
        Me.trLoadUnbalDelay1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLoadUnbalDelay1.Value = 1
        '
        'udLoadUnbalDelay1
        '
        Me.udLoadUnbalDelay1.BackColor = System.Drawing.Color.White
        Me.udLoadUnbalDelay1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadUnbalDelay1.ForeColor = System.Drawing.Color.Black
        Me.udLoadUnbalDelay1.Location = New System.Drawing.Point(233, 273)
        Me.udLoadUnbalDelay1.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udLoadUnbalDelay1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udLoadUnbalDelay1.Name = "udLoadUnbalDelay1"
        Me.udLoadUnbalDelay1.Size = New System.Drawing.Size(66, 26)
        Me.udLoadUnbalDelay1.TabIndex = 40
        Me.udLoadUnbalDelay1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'trLoadUnbalTh1
        '
        Me.trLoadUnbalTh1.AutoSize = False
        Me.trLoadUnbalTh1.Location = New System.Drawing.Point(344, 242)
        Me.trLoadUnbalTh1.Maximum = 200
        Me.trLoadUnbalTh1.Minimum = 5
        Me.trLoadUnbalTh1.Name = "trLoadUnbalTh1"
        Me.trLoadUnbalTh1.Size = New System.Drawing.Size(150, 25)
        Me.trLoadUnbalTh1.TabIndex = 37
        Me.trLoadUnbalTh1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLoadUnbalTh1.Value = 5
        '
        'udLoadUnbalTh1
        '
        Me.udLoadUnbalTh1.BackColor = System.Drawing.Color.White
        Me.udLoadUnbalTh1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadUnbalTh1.ForeColor = System.Drawing.Color.Black
        Me.udLoadUnbalTh1.Location = New System.Drawing.Point(233, 241)
        Me.udLoadUnbalTh1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udLoadUnbalTh1.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udLoadUnbalTh1.Name = "udLoadUnbalTh1"
        Me.udLoadUnbalTh1.Size = New System.Drawing.Size(66, 26)
        Me.udLoadUnbalTh1.TabIndex = 36
        Me.udLoadUnbalTh1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'cbLoadUnbalAction1
        '
        Me.cbLoadUnbalAction1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLoadUnbalAction1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLoadUnbalAction1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLoadUnbalAction1.ForeColor = System.Drawing.Color.Black
        Me.cbLoadUnbalAction1.FormattingEnabled = True
        Me.cbLoadUnbalAction1.IntegralHeight = False
        Me.cbLoadUnbalAction1.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbLoadUnbalAction1.Location = New System.Drawing.Point(233, 203)
        Me.cbLoadUnbalAction1.Name = "cbLoadUnbalAction1"
        Me.cbLoadUnbalAction1.Size = New System.Drawing.Size(159, 30)
        Me.cbLoadUnbalAction1.TabIndex = 35
        '
        'lbLoadUnbalTh1Unit
        '
        Me.lbLoadUnbalTh1Unit.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalTh1Unit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalTh1Unit.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalTh1Unit.Location = New System.Drawing.Point(305, 247)
        Me.lbLoadUnbalTh1Unit.Name = "lbLoadUnbalTh1Unit"
        Me.lbLoadUnbalTh1Unit.Size = New System.Drawing.Size(26, 20)
        Me.lbLoadUnbalTh1Unit.TabIndex = 38
        Me.lbLoadUnbalTh1Unit.Text = "%"
        Me.lbLoadUnbalTh1Unit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblLoadUnbalDelay1Unit
        '
        Me.lblLoadUnbalDelay1Unit.BackColor = System.Drawing.Color.Transparent
        Me.lblLoadUnbalDelay1Unit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLoadUnbalDelay1Unit.ForeColor = System.Drawing.Color.Black
        Me.lblLoadUnbalDelay1Unit.Location = New System.Drawing.Point(305, 279)
        Me.lblLoadUnbalDelay1Unit.Name = "lblLoadUnbalDelay1Unit"
        Me.lblLoadUnbalDelay1Unit.Size = New System.Drawing.Size(41, 20)
        Me.lblLoadUnbalDelay1Unit.TabIndex = 42
        Me.lblLoadUnbalDelay1Unit.Text = "sec"
        Me.lblLoadUnbalDelay1Unit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbLoadUnbalAction1
        '
        Me.lbLoadUnbalAction1.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalAction1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalAction1.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalAction1.Location = New System.Drawing.Point(6, 204)
        Me.lbLoadUnbalAction1.Name = "lbLoadUnbalAction1"
        Me.lbLoadUnbalAction1.Size = New System.Drawing.Size(220, 25)
        Me.lbLoadUnbalAction1.TabIndex = 34
        Me.lbLoadUnbalAction1.Text = "Unbalanced Load Action"
        Me.lbLoadUnbalAction1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbLoadUnbalAction1, "Set action to be taken by controller when unbalanced load is detected")
        '
        'lblLoadUnbalDelay1
        '
        Me.lblLoadUnbalDelay1.BackColor = System.Drawing.Color.Transparent
        Me.lblLoadUnbalDelay1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLoadUnbalDelay1.ForeColor = System.Drawing.Color.Black
        Me.lblLoadUnbalDelay1.Location = New System.Drawing.Point(6, 272)
        Me.lblLoadUnbalDelay1.Name = "lblLoadUnbalDelay1"
        Me.lblLoadUnbalDelay1.Size = New System.Drawing.Size(220, 25)
        Me.lblLoadUnbalDelay1.TabIndex = 39
        Me.lblLoadUnbalDelay1.Text = "Unbalanced Load Delay"
        Me.lblLoadUnbalDelay1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblLoadUnbalDelay1, "Time duration for which the controller monitors percentage unbalanced load before" & _
        " raising an alarm")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox1.Image = My.Resources.Resources.load
        Me.PictureBox1.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'cbOLAction
        '
        Me.cbOLAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbOLAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOLAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbOLAction.ForeColor = System.Drawing.Color.Black
        Me.cbOLAction.FormattingEnabled = True
        Me.cbOLAction.IntegralHeight = False
        Me.cbOLAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbOLAction.Location = New System.Drawing.Point(233, 94)
        Me.cbOLAction.Name = "cbOLAction"
        Me.cbOLAction.Size = New System.Drawing.Size(159, 30)
        Me.cbOLAction.TabIndex = 18
        '
        'trOLDelay
        '
        Me.trOLDelay.AutoSize = False
        Me.trOLDelay.Location = New System.Drawing.Point(344, 168)
        Me.trOLDelay.Maximum = 600
        Me.trOLDelay.Minimum = 1
        Me.trOLDelay.Name = "trOLDelay"
        Me.trOLDelay.Size = New System.Drawing.Size(150, 25)
        Me.trOLDelay.TabIndex = 9
        Me.trOLDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOLDelay.Value = 1
        '
        'udOLDelay
        '
        Me.udOLDelay.BackColor = System.Drawing.Color.White
        Me.udOLDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOLDelay.ForeColor = System.Drawing.Color.Black
        Me.udOLDelay.Location = New System.Drawing.Point(233, 167)
        Me.udOLDelay.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udOLDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udOLDelay.Name = "udOLDelay"
        Me.udOLDelay.Size = New System.Drawing.Size(66, 26)
        Me.udOLDelay.TabIndex = 8
        Me.udOLDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 25)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Over-load Action"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.Label1, "Set action to be taken by controller when over load is detected")
        '
        'lbOLDelay
        '
        Me.lbOLDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbOLDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOLDelay.ForeColor = System.Drawing.Color.Black
        Me.lbOLDelay.Location = New System.Drawing.Point(6, 168)
        Me.lbOLDelay.Name = "lbOLDelay"
        Me.lbOLDelay.Size = New System.Drawing.Size(220, 25)
        Me.lbOLDelay.TabIndex = 7
        Me.lbOLDelay.Text = "Over-load Monitoring Delay"
        Me.lbOLDelay.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbOLDelay, "Time duration for which the controller monitors percentage over load before raisi" & _
        "ng an alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'trLoadMonTh
        '
        Me.trLoadMonTh.AutoSize = False
        Me.trLoadMonTh.Location = New System.Drawing.Point(344, 132)
        Me.trLoadMonTh.Maximum = 150
        Me.trLoadMonTh.Minimum = 50
        Me.trLoadMonTh.Name = "trLoadMonTh"
        Me.trLoadMonTh.Size = New System.Drawing.Size(150, 25)
        Me.trLoadMonTh.TabIndex = 6
        Me.trLoadMonTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trLoadMonTh.Value = 50
        '
        'udLoadMonTh
        '
        Me.udLoadMonTh.BackColor = System.Drawing.Color.White
        Me.udLoadMonTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLoadMonTh.ForeColor = System.Drawing.Color.Black
        Me.udLoadMonTh.Location = New System.Drawing.Point(233, 131)
        Me.udLoadMonTh.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.udLoadMonTh.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udLoadMonTh.Name = "udLoadMonTh"
        Me.udLoadMonTh.Size = New System.Drawing.Size(66, 26)
        Me.udLoadMonTh.TabIndex = 5
        Me.udLoadMonTh.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lbLoadMonTh
        '
        Me.lbLoadMonTh.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadMonTh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadMonTh.ForeColor = System.Drawing.Color.Black
        Me.lbLoadMonTh.Location = New System.Drawing.Point(6, 133)
        Me.lbLoadMonTh.Name = "lbLoadMonTh"
        Me.lbLoadMonTh.Size = New System.Drawing.Size(220, 25)
        Me.lbLoadMonTh.TabIndex = 4
        Me.lbLoadMonTh.Text = "Over-load Threshold"
        Me.lbLoadMonTh.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbLoadMonTh, "The controller takes set action if the load exceeds the set threshold  (100 * ins" & _
        "tantaneous load / Gen kW rating)")
        '
        'trGenRate
        '
        Me.trGenRate.AutoSize = False
        Me.trGenRate.Location = New System.Drawing.Point(344, 62)
        Me.trGenRate.Maximum = 8000
        Me.trGenRate.Name = "trGenRate"
        Me.trGenRate.Size = New System.Drawing.Size(150, 25)
        Me.trGenRate.TabIndex = 3
        Me.trGenRate.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udGenRate
        '
        Me.udGenRate.BackColor = System.Drawing.Color.White
        Me.udGenRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenRate.ForeColor = System.Drawing.Color.Black
        Me.udGenRate.Location = New System.Drawing.Point(233, 62)
        Me.udGenRate.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udGenRate.Name = "udGenRate"
        Me.udGenRate.Size = New System.Drawing.Size(66, 26)
        Me.udGenRate.TabIndex = 2
        '
        'lbGenRate
        '
        Me.lbGenRate.BackColor = System.Drawing.Color.Transparent
        Me.lbGenRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenRate.ForeColor = System.Drawing.Color.Black
        Me.lbGenRate.Location = New System.Drawing.Point(6, 62)
        Me.lbGenRate.Name = "lbGenRate"
        Me.lbGenRate.Size = New System.Drawing.Size(220, 25)
        Me.lbGenRate.TabIndex = 1
        Me.lbGenRate.Text = "Generator Rating"
        Me.lbGenRate.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbGenRate, "Capacity of the genset")
        '
        'lbLoadMon
        '
        Me.lbLoadMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbLoadMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbLoadMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbLoadMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbLoadMon.ForeColor = System.Drawing.Color.Black
        Me.lbLoadMon.Location = New System.Drawing.Point(0, 0)
        Me.lbLoadMon.Name = "lbLoadMon"
        Me.lbLoadMon.Size = New System.Drawing.Size(513, 50)
        Me.lbLoadMon.TabIndex = 0
        Me.lbLoadMon.Text = "Load Monitoring"
        Me.lbLoadMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(305, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 20)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "%"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(305, 173)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 20)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "sec"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(305, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 20)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "kW"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbLoadUnbalTh1
        '
        Me.lbLoadUnbalTh1.BackColor = System.Drawing.Color.Transparent
        Me.lbLoadUnbalTh1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLoadUnbalTh1.ForeColor = System.Drawing.Color.Black
        Me.lbLoadUnbalTh1.Location = New System.Drawing.Point(6, 241)
        Me.lbLoadUnbalTh1.Name = "lbLoadUnbalTh1"
        Me.lbLoadUnbalTh1.Size = New System.Drawing.Size(220, 25)
        Me.lbLoadUnbalTh1.TabIndex = 33
        Me.lbLoadUnbalTh1.Text = "Unbalanced Load Threshold"
        Me.lbLoadUnbalTh1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbLoadUnbalTh1, resources.GetString("lbLoadUnbalTh1.ToolTip"))
        '
        'lblExtOLTripThresh
        '
        Me.lblExtOLTripThresh.BackColor = System.Drawing.Color.Transparent
        Me.lblExtOLTripThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblExtOLTripThresh.ForeColor = System.Drawing.Color.Black
        Me.lblExtOLTripThresh.Location = New System.Drawing.Point(6, 336)
        Me.lblExtOLTripThresh.Name = "lblExtOLTripThresh"
        Me.lblExtOLTripThresh.Size = New System.Drawing.Size(220, 25)
        Me.lblExtOLTripThresh.TabIndex = 45
        Me.lblExtOLTripThresh.Text = "Ext Over-load Trip Threshold"
        Me.lblExtOLTripThresh.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblExtOLTripThresh, "The controller takes the trip action if the load exceeds the set threshold as per" & _
        " ISO 3046")
        '
        'tpGenConfig
        '
        Me.tpGenConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenConfig.Controls.Add(Me.pEGGenConfig)
        Me.tpGenConfig.Location = New System.Drawing.Point(4, 27)
        Me.tpGenConfig.Name = "tpGenConfig"
        Me.tpGenConfig.Size = New System.Drawing.Size(832, 514)
        Me.tpGenConfig.TabIndex = 6
        Me.tpGenConfig.Text = "Configuration"
        Me.tpGenConfig.UseVisualStyleBackColor = True
        '
        'pEGGenConfig
        '
        Me.pEGGenConfig.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEGGenConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEGGenConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEGGenConfig.Controls.Add(Me.udEcoOCRating)
        Me.pEGGenConfig.Controls.Add(Me.lblEcoOCUnit)
        Me.pEGGenConfig.Controls.Add(Me.trEcoOCRating)
        Me.pEGGenConfig.Controls.Add(Me.lblEcoOCRating)
        Me.pEGGenConfig.Controls.Add(Me.lblEcoGenRatingUnit)
        Me.pEGGenConfig.Controls.Add(Me.udEcoGenRating)
        Me.pEGGenConfig.Controls.Add(Me.lblEcoGenRating)
        Me.pEGGenConfig.Controls.Add(Me.trEcoCTPrim)
        Me.pEGGenConfig.Controls.Add(Me.udEcoCTPrim)
        Me.pEGGenConfig.Controls.Add(Me.lblEcoCTPrim)
        Me.pEGGenConfig.Controls.Add(Me.EcoCTPrimUnit)
        Me.pEGGenConfig.Controls.Add(Me.PictureBox7)
        Me.pEGGenConfig.Controls.Add(Me.cbEcoAcSys)
        Me.pEGGenConfig.Controls.Add(Me.lblEcoAcSys)
        Me.pEGGenConfig.Controls.Add(Me.cbEcoPoles)
        Me.pEGGenConfig.Controls.Add(Me.lblEcoPoles)
        Me.pEGGenConfig.Controls.Add(Me.Label30)
        Me.pEGGenConfig.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pEGGenConfig.ForeColor = System.Drawing.Color.Black
        Me.pEGGenConfig.Location = New System.Drawing.Point(152, 153)
        Me.pEGGenConfig.Name = "pEGGenConfig"
        Me.pEGGenConfig.Size = New System.Drawing.Size(526, 201)
        Me.pEGGenConfig.TabIndex = 3
        '
        'udEcoOCRating
        '
        Me.udEcoOCRating.BackColor = System.Drawing.Color.White
        Me.udEcoOCRating.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoOCRating.ForeColor = System.Drawing.Color.Black
        Me.udEcoOCRating.Location = New System.Drawing.Point(193, 202)
        Me.udEcoOCRating.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udEcoOCRating.Name = "udEcoOCRating"
        Me.udEcoOCRating.Size = New System.Drawing.Size(67, 26)
        Me.udEcoOCRating.TabIndex = 40
        '
        'lblEcoOCUnit
        '
        Me.lblEcoOCUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoOCUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoOCUnit.ForeColor = System.Drawing.Color.Black
        Me.lblEcoOCUnit.Location = New System.Drawing.Point(269, 207)
        Me.lblEcoOCUnit.Name = "lblEcoOCUnit"
        Me.lblEcoOCUnit.Size = New System.Drawing.Size(98, 20)
        Me.lblEcoOCUnit.TabIndex = 43
        Me.lblEcoOCUnit.Text = "Amp/phase"
        '
        'trEcoOCRating
        '
        Me.trEcoOCRating.AutoSize = False
        Me.trEcoOCRating.Location = New System.Drawing.Point(375, 205)
        Me.trEcoOCRating.Maximum = 8000
        Me.trEcoOCRating.Name = "trEcoOCRating"
        Me.trEcoOCRating.Size = New System.Drawing.Size(126, 25)
        Me.trEcoOCRating.TabIndex = 42
        Me.trEcoOCRating.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblEcoOCRating
        '
        Me.lblEcoOCRating.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoOCRating.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoOCRating.ForeColor = System.Drawing.Color.Black
        Me.lblEcoOCRating.Location = New System.Drawing.Point(3, 202)
        Me.lblEcoOCRating.Name = "lblEcoOCRating"
        Me.lblEcoOCRating.Size = New System.Drawing.Size(168, 25)
        Me.lblEcoOCRating.TabIndex = 41
        Me.lblEcoOCRating.Text = "Over Current Rating"
        Me.lblEcoOCRating.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEcoGenRatingUnit
        '
        Me.lblEcoGenRatingUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoGenRatingUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoGenRatingUnit.ForeColor = System.Drawing.Color.Black
        Me.lblEcoGenRatingUnit.Location = New System.Drawing.Point(261, 172)
        Me.lblEcoGenRatingUnit.Name = "lblEcoGenRatingUnit"
        Me.lblEcoGenRatingUnit.Size = New System.Drawing.Size(40, 20)
        Me.lblEcoGenRatingUnit.TabIndex = 35
        Me.lblEcoGenRatingUnit.Text = "kVA"
        '
        'udEcoGenRating
        '
        Me.udEcoGenRating.BackColor = System.Drawing.Color.White
        Me.udEcoGenRating.DecimalPlaces = 1
        Me.udEcoGenRating.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoGenRating.ForeColor = System.Drawing.Color.Black
        Me.udEcoGenRating.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.udEcoGenRating.Location = New System.Drawing.Point(193, 167)
        Me.udEcoGenRating.Maximum = New Decimal(New Integer() {6000, 0, 0, 0})
        Me.udEcoGenRating.Name = "udEcoGenRating"
        Me.udEcoGenRating.Size = New System.Drawing.Size(67, 26)
        Me.udEcoGenRating.TabIndex = 8
        Me.udEcoGenRating.Value = New Decimal(New Integer() {125, 0, 0, 65536})
        '
        'lblEcoGenRating
        '
        Me.lblEcoGenRating.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoGenRating.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoGenRating.ForeColor = System.Drawing.Color.Black
        Me.lblEcoGenRating.Location = New System.Drawing.Point(3, 167)
        Me.lblEcoGenRating.Name = "lblEcoGenRating"
        Me.lblEcoGenRating.Size = New System.Drawing.Size(168, 25)
        Me.lblEcoGenRating.TabIndex = 32
        Me.lblEcoGenRating.Text = "Generator Rating"
        Me.lblEcoGenRating.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lblEcoGenRating, "Capacity of the genset")
        '
        'trEcoCTPrim
        '
        Me.trEcoCTPrim.AutoSize = False
        Me.trEcoCTPrim.Location = New System.Drawing.Point(316, 135)
        Me.trEcoCTPrim.Maximum = 8000
        Me.trEcoCTPrim.Name = "trEcoCTPrim"
        Me.trEcoCTPrim.Size = New System.Drawing.Size(185, 25)
        Me.trEcoCTPrim.TabIndex = 26
        Me.trEcoCTPrim.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoCTPrim.Value = 200
        '
        'udEcoCTPrim
        '
        Me.udEcoCTPrim.BackColor = System.Drawing.Color.White
        Me.udEcoCTPrim.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoCTPrim.ForeColor = System.Drawing.Color.Black
        Me.udEcoCTPrim.Location = New System.Drawing.Point(193, 133)
        Me.udEcoCTPrim.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udEcoCTPrim.Name = "udEcoCTPrim"
        Me.udEcoCTPrim.Size = New System.Drawing.Size(67, 26)
        Me.udEcoCTPrim.TabIndex = 6
        Me.udEcoCTPrim.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'lblEcoCTPrim
        '
        Me.lblEcoCTPrim.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoCTPrim.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoCTPrim.ForeColor = System.Drawing.Color.Black
        Me.lblEcoCTPrim.Location = New System.Drawing.Point(3, 133)
        Me.lblEcoCTPrim.Name = "lblEcoCTPrim"
        Me.lblEcoCTPrim.Size = New System.Drawing.Size(168, 25)
        Me.lblEcoCTPrim.TabIndex = 24
        Me.lblEcoCTPrim.Text = "CT Ratio"
        Me.lblEcoCTPrim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lblEcoCTPrim, "Primary to secondery ratio of current transformer")
    End Sub

End Class
