Partial Class frmGenerator
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.udFLRate.TabIndex = 5
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox2.Image = My.Resources.Resources.current1
        Me.PictureBox2.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'trFLRate
        '
        Me.trFLRate.AutoSize = False
        Me.trFLRate.Location = New System.Drawing.Point(375, 87)
        Me.trFLRate.Maximum = 8000
        Me.trFLRate.Name = "trFLRate"
        Me.trFLRate.Size = New System.Drawing.Size(104, 25)
        Me.trFLRate.TabIndex = 6
        Me.trFLRate.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbFLRate
        '
        Me.lbFLRate.BackColor = System.Drawing.Color.Transparent
        Me.lbFLRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFLRate.ForeColor = System.Drawing.Color.Black
        Me.lbFLRate.Location = New System.Drawing.Point(3, 89)
        Me.lbFLRate.Name = "lbFLRate"
        Me.lbFLRate.Size = New System.Drawing.Size(202, 25)
        Me.lbFLRate.TabIndex = 4
        Me.lbFLRate.Text = "Full Load Rating"
        Me.lbFLRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lbFLRate, "It is the genset load capacity as prescribed by the genset manufacturers")
        '
        'trCTPri
        '
        Me.trCTPri.AutoSize = False
        Me.trCTPri.Location = New System.Drawing.Point(329, 52)
        Me.trCTPri.Maximum = 8000
        Me.trCTPri.Name = "trCTPri"
        Me.trCTPri.Size = New System.Drawing.Size(150, 25)
        Me.trCTPri.TabIndex = 3
        Me.trCTPri.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCTPri.Value = 200
        '
        'udCTPri
        '
        Me.udCTPri.BackColor = System.Drawing.Color.White
        Me.udCTPri.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCTPri.ForeColor = System.Drawing.Color.Black
        Me.udCTPri.Location = New System.Drawing.Point(211, 54)
        Me.udCTPri.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udCTPri.Name = "udCTPri"
        Me.udCTPri.Size = New System.Drawing.Size(67, 26)
        Me.udCTPri.TabIndex = 2
        Me.udCTPri.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'lbCTPri
        '
        Me.lbCTPri.BackColor = System.Drawing.Color.Transparent
        Me.lbCTPri.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbCTPri.ForeColor = System.Drawing.Color.Black
        Me.lbCTPri.Location = New System.Drawing.Point(5, 56)
        Me.lbCTPri.Name = "lbCTPri"
        Me.lbCTPri.Size = New System.Drawing.Size(187, 25)
        Me.lbCTPri.TabIndex = 1
        Me.lbCTPri.Text = "CT Ratio"
        Me.lbCTPri.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lbCTPri, "Primary to secondery ratio of current transformer")
        '
        'lbCurrMon
        '
        Me.lbCurrMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCurrMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCurrMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbCurrMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbCurrMon.ForeColor = System.Drawing.Color.Black
        Me.lbCurrMon.Location = New System.Drawing.Point(0, 0)
        Me.lbCurrMon.Name = "lbCurrMon"
        Me.lbCurrMon.Size = New System.Drawing.Size(498, 50)
        Me.lbCurrMon.TabIndex = 0
        Me.lbCurrMon.Text = "Current Monitoring"
        Me.lbCurrMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(281, 89)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 20)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Amp/phase"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(280, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 20)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "/ 5"
        '
        'tpEarthCurrMon
        '
        Me.tpEarthCurrMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEarthCurrMon.Controls.Add(Me.pFanCurrentMon)
        Me.tpEarthCurrMon.Controls.Add(Me.pEarthCurrMon)
        Me.tpEarthCurrMon.Location = New System.Drawing.Point(4, 27)
        Me.tpEarthCurrMon.Name = "tpEarthCurrMon"
        Me.tpEarthCurrMon.Size = New System.Drawing.Size(832, 514)
        Me.tpEarthCurrMon.TabIndex = 7
        Me.tpEarthCurrMon.Text = "Earth Current Monitoring"
        Me.tpEarthCurrMon.UseVisualStyleBackColor = True
        '
        'pFanCurrentMon
        '
        Me.pFanCurrentMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pFanCurrentMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pFanCurrentMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFanCurrentMon.Controls.Add(Me.cpFanEarthHighCurrentAction)
        Me.pFanCurrentMon.Controls.Add(Me.cpFanEarthCTRatio)
        Me.pFanCurrentMon.Controls.Add(Me.cpFanEarthCurrentMonitoring)
        Me.pFanCurrentMon.Controls.Add(Me.PictureBox8)
        Me.pFanCurrentMon.Controls.Add(Me.lbEarthFanCurrMon)
        Me.pFanCurrentMon.Controls.Add(Me.cpFanEarthHighCurrThreshold)
        Me.pFanCurrentMon.Controls.Add(Me.cpFanEarthLowCurrentAction)
        Me.pFanCurrentMon.Controls.Add(Me.cpFanEarthLowCurrentThreshold)
        Me.pFanCurrentMon.Controls.Add(Me.cpFanEarthCurrentDelay)
        Me.pFanCurrentMon.ForeColor = System.Drawing.Color.Black
        Me.pFanCurrentMon.Location = New System.Drawing.Point(165, 103)
        Me.pFanCurrentMon.Name = "pFanCurrentMon"
        Me.pFanCurrentMon.Size = New System.Drawing.Size(515, 330)
        Me.pFanCurrentMon.TabIndex = 27
        Me.pFanCurrentMon.Visible = False
        '
        'cpFanEarthHighCurrentAction
        '
        Me.cpFanEarthHighCurrentAction.Controls.Add(Me.lblFanHighAction)
        Me.cpFanEarthHighCurrentAction.Controls.Add(Me.cbFanHighAction)
        Me.cpFanEarthHighCurrentAction.Location = New System.Drawing.Point(0, 130)
        Me.cpFanEarthHighCurrentAction.Name = "cpFanEarthHighCurrentAction"
        Me.cpFanEarthHighCurrentAction.Size = New System.Drawing.Size(510, 34)
        Me.cpFanEarthHighCurrentAction.TabIndex = 4
        '
        'lblFanHighAction
        '
        Me.lblFanHighAction.BackColor = System.Drawing.Color.Transparent
        Me.lblFanHighAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFanHighAction.ForeColor = System.Drawing.Color.Black
        Me.lblFanHighAction.Location = New System.Drawing.Point(3, 5)
        Me.lblFanHighAction.Name = "lblFanHighAction"
        Me.lblFanHighAction.Size = New System.Drawing.Size(209, 25)
        Me.lblFanHighAction.TabIndex = 17
        Me.lblFanHighAction.Text = "High Current Action"
        Me.lblFanHighAction.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblFanHighAction, "Action to be taken when current exceeds the set threshold")
        '
        'cbFanHighAction
        '
        Me.cbFanHighAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbFanHighAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFanHighAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbFanHighAction.ForeColor = System.Drawing.Color.Black
        Me.cbFanHighAction.FormattingEnabled = True
        Me.cbFanHighAction.IntegralHeight = False
        Me.cbFanHighAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbFanHighAction.Location = New System.Drawing.Point(221, 2)
        Me.cbFanHighAction.Name = "cbFanHighAction"
        Me.cbFanHighAction.Size = New System.Drawing.Size(182, 30)
        Me.cbFanHighAction.TabIndex = 18
        '
        'cpFanEarthCTRatio
        '
        Me.cpFanEarthCTRatio.Controls.Add(Me.lblFanCtRatio)
        Me.cpFanEarthCTRatio.Controls.Add(Me.udFanCtRatio)
        Me.cpFanEarthCTRatio.Controls.Add(Me.trFanCtRatio)
        Me.cpFanEarthCTRatio.Controls.Add(Me.Label4)
        Me.cpFanEarthCTRatio.Location = New System.Drawing.Point(0, 90)
        Me.cpFanEarthCTRatio.Name = "cpFanEarthCTRatio"
        Me.cpFanEarthCTRatio.Size = New System.Drawing.Size(510, 34)
        Me.cpFanEarthCTRatio.TabIndex = 1
        '
        'lblFanCtRatio
        '
        Me.lblFanCtRatio.BackColor = System.Drawing.Color.Transparent
        Me.lblFanCtRatio.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFanCtRatio.ForeColor = System.Drawing.Color.Black
        Me.lblFanCtRatio.Location = New System.Drawing.Point(3, 5)
        Me.lblFanCtRatio.Name = "lblFanCtRatio"
        Me.lblFanCtRatio.Size = New System.Drawing.Size(209, 25)
        Me.lblFanCtRatio.TabIndex = 1
        Me.lblFanCtRatio.Text = "Current CT Ratio"
        Me.lblFanCtRatio.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblFanCtRatio, "Primary to secondary ratio of current transformer connected for the measurement o" & _
        "f FAN current")
        '
        'udFanCtRatio
        '
        Me.udFanCtRatio.BackColor = System.Drawing.Color.White
        Me.udFanCtRatio.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFanCtRatio.ForeColor = System.Drawing.Color.Black
        Me.udFanCtRatio.Location = New System.Drawing.Point(222, 4)
        Me.udFanCtRatio.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udFanCtRatio.Name = "udFanCtRatio"
        Me.udFanCtRatio.Size = New System.Drawing.Size(66, 26)
        Me.udFanCtRatio.TabIndex = 2
        '
        'trFanCtRatio
        '
        Me.trFanCtRatio.AutoSize = False
        Me.trFanCtRatio.Location = New System.Drawing.Point(352, 4)
        Me.trFanCtRatio.Maximum = 8000
        Me.trFanCtRatio.Name = "trFanCtRatio"
        Me.trFanCtRatio.Size = New System.Drawing.Size(150, 26)
        Me.trFanCtRatio.TabIndex = 3
        Me.trFanCtRatio.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(294, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 26)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "/ 5"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cpFanEarthCurrentMonitoring
        '
        Me.cpFanEarthCurrentMonitoring.Controls.Add(Me.lblFanCurrMonEnable)
        Me.cpFanEarthCurrentMonitoring.Controls.Add(Me.chFanCurrMonEnable)
        Me.cpFanEarthCurrentMonitoring.Controls.Add(Me.cbFanEarthCurrentMonitoring)
        Me.cpFanEarthCurrentMonitoring.Dock = System.Windows.Forms.DockStyle.Top
        Me.cpFanEarthCurrentMonitoring.Location = New System.Drawing.Point(0, 50)
        Me.cpFanEarthCurrentMonitoring.Name = "cpFanEarthCurrentMonitoring"
        Me.cpFanEarthCurrentMonitoring.Size = New System.Drawing.Size(513, 34)
        Me.cpFanEarthCurrentMonitoring.TabIndex = 0
        '
        'lblFanCurrMonEnable
        '
        Me.lblFanCurrMonEnable.BackColor = System.Drawing.Color.Transparent
        Me.lblFanCurrMonEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFanCurrMonEnable.ForeColor = System.Drawing.Color.Black
        Me.lblFanCurrMonEnable.Location = New System.Drawing.Point(3, 5)
        Me.lblFanCurrMonEnable.Name = "lblFanCurrMonEnable"
        Me.lblFanCurrMonEnable.Size = New System.Drawing.Size(209, 25)
        Me.lblFanCurrMonEnable.TabIndex = 45
        Me.lblFanCurrMonEnable.Text = "Current Monitoring"
        Me.lblFanCurrMonEnable.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblFanCurrMonEnable, "If enabled, engine cooling fan current is measured")
        '
        'chFanCurrMonEnable
        '
        Me.chFanCurrMonEnable.AutoSize = True
        Me.chFanCurrMonEnable.BackColor = System.Drawing.Color.PapayaWhip
        Me.chFanCurrMonEnable.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chFanCurrMonEnable.Checked = True
        Me.chFanCurrMonEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chFanCurrMonEnable.ForeColor = System.Drawing.Color.Black
        Me.chFanCurrMonEnable.Location = New System.Drawing.Point(224, 10)
        Me.chFanCurrMonEnable.Name = "chFanCurrMonEnable"
        Me.chFanCurrMonEnable.Size = New System.Drawing.Size(15, 14)
        Me.chFanCurrMonEnable.TabIndex = 46
        Me.ttGenerator.SetToolTip(Me.chFanCurrMonEnable, "An option that limits, in compliance with ISO 3046, the duty of operation " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when the load is higher " & _
                "than the set threshold.")
        Me.chFanCurrMonEnable.UseVisualStyleBackColor = False
        '
        'cbFanEarthCurrentMonitoring
        '
        Me.cbFanEarthCurrentMonitoring.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbFanEarthCurrentMonitoring.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFanEarthCurrentMonitoring.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbFanEarthCurrentMonitoring.ForeColor = System.Drawing.Color.Black
        Me.cbFanEarthCurrentMonitoring.FormattingEnabled = True
        Me.cbFanEarthCurrentMonitoring.IntegralHeight = False
        Me.cbFanEarthCurrentMonitoring.Items.AddRange(New Object() {"Earth Current", "Fan Current"})
        Me.cbFanEarthCurrentMonitoring.Location = New System.Drawing.Point(222, 3)
        Me.cbFanEarthCurrentMonitoring.Name = "cbFanEarthCurrentMonitoring"
        Me.cbFanEarthCurrentMonitoring.Size = New System.Drawing.Size(197, 30)
        Me.cbFanEarthCurrentMonitoring.TabIndex = 18
        Me.cbFanEarthCurrentMonitoring.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox8.Image = My.Resources.Resources.load
        Me.PictureBox8.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 22
        Me.PictureBox8.TabStop = False
        '
        'lbEarthFanCurrMon
        '
        Me.lbEarthFanCurrMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEarthFanCurrMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEarthFanCurrMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbEarthFanCurrMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbEarthFanCurrMon.ForeColor = System.Drawing.Color.Black
        Me.lbEarthFanCurrMon.Location = New System.Drawing.Point(0, 0)
        Me.lbEarthFanCurrMon.Name = "lbEarthFanCurrMon"
        Me.lbEarthFanCurrMon.Size = New System.Drawing.Size(513, 50)
        Me.lbEarthFanCurrMon.TabIndex = 0
        Me.lbEarthFanCurrMon.Text = "Fan Current Monitoring"
        Me.lbEarthFanCurrMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cpFanEarthHighCurrThreshold
        '
        Me.cpFanEarthHighCurrThreshold.Controls.Add(Me.lblFanHighThreshold)
        Me.cpFanEarthHighCurrThreshold.Controls.Add(Me.Label22)
        Me.cpFanEarthHighCurrThreshold.Controls.Add(Me.udFanHighThreshold)
        Me.cpFanEarthHighCurrThreshold.Controls.Add(Me.trFanHighThreshold)
        Me.cpFanEarthHighCurrThreshold.Location = New System.Drawing.Point(0, 170)
        Me.cpFanEarthHighCurrThreshold.Name = "cpFanEarthHighCurrThreshold"
        Me.cpFanEarthHighCurrThreshold.Size = New System.Drawing.Size(510, 34)
        Me.cpFanEarthHighCurrThreshold.TabIndex = 3
        '
        'lblFanHighThreshold
        '
        Me.lblFanHighThreshold.BackColor = System.Drawing.Color.Transparent
        Me.lblFanHighThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFanHighThreshold.ForeColor = System.Drawing.Color.Black
        Me.lblFanHighThreshold.Location = New System.Drawing.Point(3, 5)
        Me.lblFanHighThreshold.Name = "lblFanHighThreshold"
        Me.lblFanHighThreshold.Size = New System.Drawing.Size(209, 25)
        Me.lblFanHighThreshold.TabIndex = 4
        Me.lblFanHighThreshold.Text = "High Current Threshold"
        Me.lblFanHighThreshold.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblFanHighThreshold, "Current threshold above which the controller declares FAN over current")
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(294, -1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(51, 26)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Amp"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udFanHighThreshold
        '
        Me.udFanHighThreshold.BackColor = System.Drawing.Color.White
        Me.udFanHighThreshold.DecimalPlaces = 1
        Me.udFanHighThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFanHighThreshold.ForeColor = System.Drawing.Color.Black
        Me.udFanHighThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udFanHighThreshold.Location = New System.Drawing.Point(221, 4)
        Me.udFanHighThreshold.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udFanHighThreshold.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.udFanHighThreshold.Name = "udFanHighThreshold"
        Me.udFanHighThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udFanHighThreshold.TabIndex = 5
        Me.udFanHighThreshold.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'trFanHighThreshold
        '
        Me.trFanHighThreshold.AutoSize = False
        Me.trFanHighThreshold.Location = New System.Drawing.Point(351, 4)
        Me.trFanHighThreshold.Maximum = 100
        Me.trFanHighThreshold.Minimum = 2
        Me.trFanHighThreshold.Name = "trFanHighThreshold"
        Me.trFanHighThreshold.Size = New System.Drawing.Size(150, 26)
        Me.trFanHighThreshold.TabIndex = 6
        Me.trFanHighThreshold.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trFanHighThreshold.Value = 50
        '
        'cpFanEarthLowCurrentAction
        '
        Me.cpFanEarthLowCurrentAction.Controls.Add(Me.lblFanLowAction)
        Me.cpFanEarthLowCurrentAction.Controls.Add(Me.cbFanLowAction)
        Me.cpFanEarthLowCurrentAction.Location = New System.Drawing.Point(0, 210)
        Me.cpFanEarthLowCurrentAction.Name = "cpFanEarthLowCurrentAction"
        Me.cpFanEarthLowCurrentAction.Size = New System.Drawing.Size(510, 34)
        Me.cpFanEarthLowCurrentAction.TabIndex = 6
        '
        'lblFanLowAction
        '
        Me.lblFanLowAction.BackColor = System.Drawing.Color.Transparent
        Me.lblFanLowAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFanLowAction.ForeColor = System.Drawing.Color.Black
        Me.lblFanLowAction.Location = New System.Drawing.Point(3, 5)
        Me.lblFanLowAction.Name = "lblFanLowAction"
        Me.lblFanLowAction.Size = New System.Drawing.Size(209, 25)
        Me.lblFanLowAction.TabIndex = 27
        Me.lblFanLowAction.Text = "Low Current Action"
        Me.lblFanLowAction.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblFanLowAction, "Action to be taken when current is less than the set threshold")
        '
        'cbFanLowAction
        '
        Me.cbFanLowAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbFanLowAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFanLowAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbFanLowAction.ForeColor = System.Drawing.Color.Black
        Me.cbFanLowAction.FormattingEnabled = True
        Me.cbFanLowAction.IntegralHeight = False
        Me.cbFanLowAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbFanLowAction.Location = New System.Drawing.Point(221, 2)
        Me.cbFanLowAction.Name = "cbFanLowAction"
        Me.cbFanLowAction.Size = New System.Drawing.Size(182, 30)
        Me.cbFanLowAction.TabIndex = 28
        '
        'cpFanEarthLowCurrentThreshold
        '
        Me.cpFanEarthLowCurrentThreshold.Controls.Add(Me.lblFanLowThreshold)
        Me.cpFanEarthLowCurrentThreshold.Controls.Add(Me.Label27)
        Me.cpFanEarthLowCurrentThreshold.Controls.Add(Me.udFanLowThreshold)
        Me.cpFanEarthLowCurrentThreshold.Controls.Add(Me.trFanLowThreshold)
        Me.cpFanEarthLowCurrentThreshold.Location = New System.Drawing.Point(0, 250)
        Me.cpFanEarthLowCurrentThreshold.Name = "cpFanEarthLowCurrentThreshold"
        Me.cpFanEarthLowCurrentThreshold.Size = New System.Drawing.Size(510, 34)
        Me.cpFanEarthLowCurrentThreshold.TabIndex = 5
        '
        'lblFanLowThreshold
        '
        Me.lblFanLowThreshold.BackColor = System.Drawing.Color.Transparent
        Me.lblFanLowThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFanLowThreshold.ForeColor = System.Drawing.Color.Black
        Me.lblFanLowThreshold.Location = New System.Drawing.Point(3, 5)
        Me.lblFanLowThreshold.Name = "lblFanLowThreshold"
        Me.lblFanLowThreshold.Size = New System.Drawing.Size(209, 25)
        Me.lblFanLowThreshold.TabIndex = 24
        Me.lblFanLowThreshold.Text = "Low Current Threshold"
        Me.lblFanLowThreshold.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblFanLowThreshold, "Current threshold below which the controller declares FAN low current")
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(294, 5)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(51, 25)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "Amp"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udFanLowThreshold
        '
        Me.udFanLowThreshold.BackColor = System.Drawing.Color.White
        Me.udFanLowThreshold.DecimalPlaces = 1
        Me.udFanLowThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFanLowThreshold.ForeColor = System.Drawing.Color.Black
        Me.udFanLowThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udFanLowThreshold.Location = New System.Drawing.Point(221, 4)
        Me.udFanLowThreshold.Maximum = New Decimal(New Integer() {98, 0, 0, 65536})
        Me.udFanLowThreshold.Name = "udFanLowThreshold"
        Me.udFanLowThreshold.Size = New System.Drawing.Size(66, 26)
        Me.udFanLowThreshold.TabIndex = 25
        Me.udFanLowThreshold.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'trFanLowThreshold
        '
        Me.trFanLowThreshold.AutoSize = False
        Me.trFanLowThreshold.Location = New System.Drawing.Point(351, 5)
        Me.trFanLowThreshold.Maximum = 98
        Me.trFanLowThreshold.Name = "trFanLowThreshold"
        Me.trFanLowThreshold.Size = New System.Drawing.Size(150, 25)
        Me.trFanLowThreshold.TabIndex = 26
        Me.trFanLowThreshold.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trFanLowThreshold.Value = 20
        '
        'cpFanEarthCurrentDelay
        '
        Me.cpFanEarthCurrentDelay.Controls.Add(Me.lblFanCurrDelay)
        Me.cpFanEarthCurrentDelay.Controls.Add(Me.Label23)
        Me.cpFanEarthCurrentDelay.Controls.Add(Me.udFanCurrDelay)
        Me.cpFanEarthCurrentDelay.Controls.Add(Me.trFanCurrDelay)
        Me.cpFanEarthCurrentDelay.Location = New System.Drawing.Point(0, 290)
        Me.cpFanEarthCurrentDelay.Name = "cpFanEarthCurrentDelay"
        Me.cpFanEarthCurrentDelay.Size = New System.Drawing.Size(510, 34)
        Me.cpFanEarthCurrentDelay.TabIndex = 7
        '
        'lblFanCurrDelay
        '
        Me.lblFanCurrDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblFanCurrDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblFanCurrDelay.ForeColor = System.Drawing.Color.Black
        Me.lblFanCurrDelay.Location = New System.Drawing.Point(3, 5)
        Me.lblFanCurrDelay.Name = "lblFanCurrDelay"
        Me.lblFanCurrDelay.Size = New System.Drawing.Size(209, 25)
        Me.lblFanCurrDelay.TabIndex = 7
        Me.lblFanCurrDelay.Text = "Current Delay"
        Me.lblFanCurrDelay.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblFanCurrDelay, "Time duration after which Fan current value for low and high current threshold is" & _
                " monitored")
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(294, 4)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 26)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "sec"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udFanCurrDelay
        '
        Me.udFanCurrDelay.BackColor = System.Drawing.Color.White
        Me.udFanCurrDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFanCurrDelay.ForeColor = System.Drawing.Color.Black
        Me.udFanCurrDelay.Location = New System.Drawing.Point(221, 4)
        Me.udFanCurrDelay.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.udFanCurrDelay.Name = "udFanCurrDelay"
        Me.udFanCurrDelay.Size = New System.Drawing.Size(66, 26)
        Me.udFanCurrDelay.TabIndex = 8
        Me.udFanCurrDelay.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'trFanCurrDelay
        '
        Me.trFanCurrDelay.AutoSize = False
        Me.trFanCurrDelay.Location = New System.Drawing.Point(351, 4)
        Me.trFanCurrDelay.Maximum = 180
        Me.trFanCurrDelay.Name = "trFanCurrDelay"
        Me.trFanCurrDelay.Size = New System.Drawing.Size(150, 26)
        Me.trFanCurrDelay.TabIndex = 9
        Me.trFanCurrDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trFanCurrDelay.Value = 5
        '
        'pEarthCurrMon
        '
        Me.pEarthCurrMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEarthCurrMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEarthCurrMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEarthCurrMon.Controls.Add(Me.Label3)
        Me.pEarthCurrMon.Controls.Add(Me.PictureBox6)
        Me.pEarthCurrMon.Controls.Add(Me.cbECMCurrActn)
        Me.pEarthCurrMon.Controls.Add(Me.trECMCurrDelay)
        Me.pEarthCurrMon.Controls.Add(Me.udECMCurrDelay)
        Me.pEarthCurrMon.Controls.Add(Me.lblECMCurrActn)
        Me.pEarthCurrMon.Controls.Add(Me.lblECMCurrDelay)
        Me.pEarthCurrMon.Controls.Add(Me.trECMCurrThresh)
        Me.pEarthCurrMon.Controls.Add(Me.udECMCurrThresh)
        Me.pEarthCurrMon.Controls.Add(Me.lblECMCurrThresh)
        Me.pEarthCurrMon.Controls.Add(Me.trEarthRatio)
        Me.pEarthCurrMon.Controls.Add(Me.udEarthRatio)
        Me.pEarthCurrMon.Controls.Add(Me.lblEarthRatio)
        Me.pEarthCurrMon.Controls.Add(Me.Label25)
        Me.pEarthCurrMon.Controls.Add(Me.lblECMCurrThreshUnit)
        Me.pEarthCurrMon.Controls.Add(Me.lblECMCurrDelayUnit)
        Me.pEarthCurrMon.ForeColor = System.Drawing.Color.Black
        Me.pEarthCurrMon.Location = New System.Drawing.Point(158, 149)
        Me.pEarthCurrMon.Name = "pEarthCurrMon"
        Me.pEarthCurrMon.Size = New System.Drawing.Size(530, 211)
        Me.pEarthCurrMon.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(286, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 20)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "/ 5"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox6.Image = My.Resources.Resources.load
        Me.PictureBox6.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 22
        Me.PictureBox6.TabStop = False
        '
        'cbECMCurrActn
        '
        Me.cbECMCurrActn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbECMCurrActn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbECMCurrActn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbECMCurrActn.ForeColor = System.Drawing.Color.Black
        Me.cbECMCurrActn.FormattingEnabled = True
        Me.cbECMCurrActn.IntegralHeight = False
        Me.cbECMCurrActn.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbECMCurrActn.Location = New System.Drawing.Point(214, 94)
        Me.cbECMCurrActn.Name = "cbECMCurrActn"
        Me.cbECMCurrActn.Size = New System.Drawing.Size(159, 30)
        Me.cbECMCurrActn.TabIndex = 18
        '
        'trECMCurrDelay
        '
        Me.trECMCurrDelay.AutoSize = False
        Me.trECMCurrDelay.Location = New System.Drawing.Point(344, 168)
        Me.trECMCurrDelay.Maximum = 60
        Me.trECMCurrDelay.Minimum = 5
        Me.trECMCurrDelay.Name = "trECMCurrDelay"
        Me.trECMCurrDelay.Size = New System.Drawing.Size(150, 25)
        Me.trECMCurrDelay.TabIndex = 9
        Me.trECMCurrDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trECMCurrDelay.Value = 5
        '
        'udECMCurrDelay
        '
        Me.udECMCurrDelay.BackColor = System.Drawing.Color.White
        Me.udECMCurrDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udECMCurrDelay.ForeColor = System.Drawing.Color.Black
        Me.udECMCurrDelay.Location = New System.Drawing.Point(214, 167)
        Me.udECMCurrDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udECMCurrDelay.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udECMCurrDelay.Name = "udECMCurrDelay"
        Me.udECMCurrDelay.Size = New System.Drawing.Size(66, 26)
        Me.udECMCurrDelay.TabIndex = 8
        Me.udECMCurrDelay.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblECMCurrActn
        '
        Me.lblECMCurrActn.BackColor = System.Drawing.Color.Transparent
        Me.lblECMCurrActn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblECMCurrActn.ForeColor = System.Drawing.Color.Black
        Me.lblECMCurrActn.Location = New System.Drawing.Point(6, 100)
        Me.lblECMCurrActn.Name = "lblECMCurrActn"
        Me.lblECMCurrActn.Size = New System.Drawing.Size(202, 25)
        Me.lblECMCurrActn.TabIndex = 17
        Me.lblECMCurrActn.Text = "Leak Current Action"
        Me.lblECMCurrActn.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblECMCurrActn, "Action to be taken by the controller if the earth leakage current exceeds the set" & _
                " threshold")
        '
        'lblECMCurrDelay
        '
        Me.lblECMCurrDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblECMCurrDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblECMCurrDelay.ForeColor = System.Drawing.Color.Black
        Me.lblECMCurrDelay.Location = New System.Drawing.Point(6, 170)
        Me.lblECMCurrDelay.Name = "lblECMCurrDelay"
        Me.lblECMCurrDelay.Size = New System.Drawing.Size(202, 25)
        Me.lblECMCurrDelay.TabIndex = 7
        Me.lblECMCurrDelay.Text = "Leak Current Delay"
        Me.lblECMCurrDelay.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblECMCurrDelay, "Time duration for which the controller monitors leakage current above the thresho" & _
                "ld before raising an alarm")
        '
        'trECMCurrThresh
        '
        Me.trECMCurrThresh.AutoSize = False
        Me.trECMCurrThresh.Location = New System.Drawing.Point(344, 132)
        Me.trECMCurrThresh.Maximum = 10000
        Me.trECMCurrThresh.Minimum = 1
        Me.trECMCurrThresh.Name = "trECMCurrThresh"
        Me.trECMCurrThresh.Size = New System.Drawing.Size(150, 25)
        Me.trECMCurrThresh.TabIndex = 6
        Me.trECMCurrThresh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trECMCurrThresh.Value = 50
        '
        'udECMCurrThresh
        '
        Me.udECMCurrThresh.BackColor = System.Drawing.Color.White
        Me.udECMCurrThresh.DecimalPlaces = 1
        Me.udECMCurrThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udECMCurrThresh.ForeColor = System.Drawing.Color.Black
        Me.udECMCurrThresh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udECMCurrThresh.Location = New System.Drawing.Point(214, 131)
        Me.udECMCurrThresh.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udECMCurrThresh.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udECMCurrThresh.Name = "udECMCurrThresh"
        Me.udECMCurrThresh.Size = New System.Drawing.Size(66, 26)
        Me.udECMCurrThresh.TabIndex = 5
        Me.udECMCurrThresh.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblECMCurrThresh
        '
        Me.lblECMCurrThresh.BackColor = System.Drawing.Color.Transparent
        Me.lblECMCurrThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblECMCurrThresh.ForeColor = System.Drawing.Color.Black
        Me.lblECMCurrThresh.Location = New System.Drawing.Point(6, 136)
        Me.lblECMCurrThresh.Name = "lblECMCurrThresh"
        Me.lblECMCurrThresh.Size = New System.Drawing.Size(202, 25)
        Me.lblECMCurrThresh.TabIndex = 4
        Me.lblECMCurrThresh.Text = "Leak Current Threshold"
        Me.lblECMCurrThresh.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblECMCurrThresh, "The controller takes set action if the leakage current exceeds the set threshold")
        '
        'trEarthRatio
        '
        Me.trEarthRatio.AutoSize = False
        Me.trEarthRatio.Location = New System.Drawing.Point(344, 63)
        Me.trEarthRatio.Maximum = 8000
        Me.trEarthRatio.Name = "trEarthRatio"
        Me.trEarthRatio.Size = New System.Drawing.Size(150, 25)
        Me.trEarthRatio.TabIndex = 3
        Me.trEarthRatio.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'udEarthRatio
        '
        Me.udEarthRatio.BackColor = System.Drawing.Color.White
        Me.udEarthRatio.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEarthRatio.ForeColor = System.Drawing.Color.Black
        Me.udEarthRatio.Location = New System.Drawing.Point(214, 62)
        Me.udEarthRatio.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.udEarthRatio.Name = "udEarthRatio"
        Me.udEarthRatio.Size = New System.Drawing.Size(66, 26)
        Me.udEarthRatio.TabIndex = 2
        '
        'lblEarthRatio
        '
        Me.lblEarthRatio.BackColor = System.Drawing.Color.Transparent
        Me.lblEarthRatio.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEarthRatio.ForeColor = System.Drawing.Color.Black
        Me.lblEarthRatio.Location = New System.Drawing.Point(6, 64)
        Me.lblEarthRatio.Name = "lblEarthRatio"
        Me.lblEarthRatio.Size = New System.Drawing.Size(202, 25)
        Me.lblEarthRatio.TabIndex = 1
        Me.lblEarthRatio.Text = "Earth CT Ratio"
        Me.lblEarthRatio.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblEarthRatio, "Primary to secondary ratio of current transformer connected accross earth of gens" & _
                "et")
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label25.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(528, 50)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Earth Current Monitoring"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblECMCurrThreshUnit
        '
        Me.lblECMCurrThreshUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblECMCurrThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblECMCurrThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lblECMCurrThreshUnit.Location = New System.Drawing.Point(287, 137)
        Me.lblECMCurrThreshUnit.Name = "lblECMCurrThreshUnit"
        Me.lblECMCurrThreshUnit.Size = New System.Drawing.Size(51, 20)
        Me.lblECMCurrThreshUnit.TabIndex = 20
        Me.lblECMCurrThreshUnit.Text = "Amp"
        Me.lblECMCurrThreshUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblECMCurrDelayUnit
        '
        Me.lblECMCurrDelayUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblECMCurrDelayUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblECMCurrDelayUnit.ForeColor = System.Drawing.Color.Black
        Me.lblECMCurrDelayUnit.Location = New System.Drawing.Point(287, 173)
        Me.lblECMCurrDelayUnit.Name = "lblECMCurrDelayUnit"
        Me.lblECMCurrDelayUnit.Size = New System.Drawing.Size(51, 20)
        Me.lblECMCurrDelayUnit.TabIndex = 21
        Me.lblECMCurrDelayUnit.Text = "sec"
        Me.lblECMCurrDelayUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tpGenLoadMon
        '
        Me.tpGenLoadMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGenLoadMon.Controls.Add(Me.pLoadMon)
        Me.tpGenLoadMon.Location = New System.Drawing.Point(4, 27)
        Me.tpGenLoadMon.Name = "tpGenLoadMon"
        Me.tpGenLoadMon.Size = New System.Drawing.Size(832, 514)
        Me.tpGenLoadMon.TabIndex = 4
        Me.tpGenLoadMon.Text = "Load Monitoring"
        Me.tpGenLoadMon.UseVisualStyleBackColor = True
        '
        'pLoadMon
        '
        Me.pLoadMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pLoadMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pLoadMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pLoadMon.Controls.Add(Me.pFullLoadRating)
        Me.pLoadMon.Controls.Add(Me.lblExtOLTripThreshUnit)
        Me.pLoadMon.Controls.Add(Me.trUnbalLoadActThresh)
        Me.pLoadMon.Controls.Add(Me.trExtOLTripThresh)
        Me.pLoadMon.Controls.Add(Me.udExtOLTripThresh)
        Me.pLoadMon.Controls.Add(Me.udUnbalLoadActThresh)
        Me.pLoadMon.Controls.Add(Me.chExtOLTripEn)
        Me.pLoadMon.Controls.Add(Me.lblExtOLTripEn)
        Me.pLoadMon.Controls.Add(Me.lblUnbalLoadActThresh)
        Me.pLoadMon.Controls.Add(Me.trLoadUnbalDelay1)
        Me.pLoadMon.Controls.Add(Me.udLoadUnbalDelay1)
        Me.pLoadMon.Controls.Add(Me.trLoadUnbalTh1)
        Me.pLoadMon.Controls.Add(Me.udLoadUnbalTh1)
        Me.pLoadMon.Controls.Add(Me.cbLoadUnbalAction1)
        Me.pLoadMon.Controls.Add(Me.lbLoadUnbalTh1Unit)
        Me.pLoadMon.Controls.Add(Me.lblLoadUnbalDelay1Unit)
        Me.pLoadMon.Controls.Add(Me.lbLoadUnbalAction1)
        Me.pLoadMon.Controls.Add(Me.lblLoadUnbalDelay1)
        Me.pLoadMon.Controls.Add(Me.PictureBox1)
        Me.pLoadMon.Controls.Add(Me.cbOLAction)
        Me.pLoadMon.Controls.Add(Me.trOLDelay)
        Me.pLoadMon.Controls.Add(Me.udOLDelay)
        Me.pLoadMon.Controls.Add(Me.Label1)
        Me.pLoadMon.Controls.Add(Me.lbOLDelay)
        Me.pLoadMon.Controls.Add(Me.trLoadMonTh)
        Me.pLoadMon.Controls.Add(Me.udLoadMonTh)
        Me.pLoadMon.Controls.Add(Me.lbLoadMonTh)
        Me.pLoadMon.Controls.Add(Me.trGenRate)
        Me.pLoadMon.Controls.Add(Me.udGenRate)
        Me.pLoadMon.Controls.Add(Me.lbGenRate)
        Me.pLoadMon.Controls.Add(Me.lbLoadMon)
        Me.pLoadMon.Controls.Add(Me.Label14)
        Me.pLoadMon.Controls.Add(Me.Label15)
        Me.pLoadMon.Controls.Add(Me.Label12)
        Me.pLoadMon.Controls.Add(Me.lbLoadUnbalTh1)
        Me.pLoadMon.Controls.Add(Me.lblExtOLTripThresh)
        Me.pLoadMon.ForeColor = System.Drawing.Color.Black
        Me.pLoadMon.Location = New System.Drawing.Point(158, 67)
        Me.pLoadMon.Name = "pLoadMon"
        Me.pLoadMon.Size = New System.Drawing.Size(515, 342)
        Me.pLoadMon.TabIndex = 24
        '
        'pFullLoadRating
        '
        Me.pFullLoadRating.Controls.Add(Me.Label20)
        Me.pFullLoadRating.Controls.Add(Me.trGrossOverLoadUpDn)
        Me.pFullLoadRating.Controls.Add(Me.udGrossOverLoadUpDn)
        Me.pFullLoadRating.Controls.Add(Me.lblGrossOverLoad)
        Me.pFullLoadRating.Controls.Add(Me.cbDGIdleRunAction)
        Me.pFullLoadRating.Controls.Add(Me.lblDGIdleRunAction)
        Me.pFullLoadRating.Controls.Add(Me.cbDGIdleRun)
        Me.pFullLoadRating.Controls.Add(Me.trDGIdleRunDelay)
        Me.pFullLoadRating.Controls.Add(Me.udDGIdleRunDelay)
        Me.pFullLoadRating.Controls.Add(Me.lblDGIdleRun)
        Me.pFullLoadRating.Controls.Add(Me.lblDGIdleRunDelay)
        Me.pFullLoadRating.Controls.Add(Me.trDGIdleRunThresh)
        Me.pFullLoadRating.Controls.Add(Me.udDGIdleRunThresh)
        Me.pFullLoadRating.Controls.Add(Me.lblDGIdleRunThresh)
        Me.pFullLoadRating.Controls.Add(Me.Label31)
        Me.pFullLoadRating.Controls.Add(Me.Label32)
        Me.pFullLoadRating.Controls.Add(Me.Label38)
        Me.pFullLoadRating.Controls.Add(Me.trUnbalLoadActThresh11)
        Me.pFullLoadRating.Controls.Add(Me.udUnbalLoadActThresh11)
        Me.pFullLoadRating.Controls.Add(Me.lblUnbalLoadActThresh11)
        Me.pFullLoadRating.Controls.Add(Me.trLoadUnbalDelay11)
        Me.pFullLoadRating.Controls.Add(Me.udLoadUnbalDelay11)
        Me.pFullLoadRating.Controls.Add(Me.trLoadUnbalTh11)
        Me.pFullLoadRating.Controls.Add(Me.udLoadUnbalTh11)
        Me.pFullLoadRating.Controls.Add(Me.cbLoadUnbalAction11)
        Me.pFullLoadRating.Controls.Add(Me.Label26)
        Me.pFullLoadRating.Controls.Add(Me.Label28)
        Me.pFullLoadRating.Controls.Add(Me.lblLoadUnbalAction11)
        Me.pFullLoadRating.Controls.Add(Me.lblLoadUnbalDelay11)
        Me.pFullLoadRating.Controls.Add(Me.cbOLAction1)
        Me.pFullLoadRating.Controls.Add(Me.trOLDelay1)
        Me.pFullLoadRating.Controls.Add(Me.udOLDelay1)
        Me.pFullLoadRating.Controls.Add(Me.lblOLAction1)
        Me.pFullLoadRating.Controls.Add(Me.lbOLDelay1)
        Me.pFullLoadRating.Controls.Add(Me.trLoadMonTh1)
        Me.pFullLoadRating.Controls.Add(Me.udLoadMonTh1)
        Me.pFullLoadRating.Controls.Add(Me.lbLoadMonTh1)
        Me.pFullLoadRating.Controls.Add(Me.Label35)
        Me.pFullLoadRating.Controls.Add(Me.Label36)
        Me.pFullLoadRating.Controls.Add(Me.lblLoadUnbalTh11)
        Me.pFullLoadRating.Controls.Add(Me.udFullLoadCurr)
        Me.pFullLoadRating.Controls.Add(Me.trFullLoadCurr)
        Me.pFullLoadRating.Controls.Add(Me.lblFullLoadCurr)
        Me.pFullLoadRating.Controls.Add(Me.lblFullLoadCurrUnit)
        Me.pFullLoadRating.Location = New System.Drawing.Point(3, 90)
        Me.pFullLoadRating.Name = "pFullLoadRating"
        Me.pFullLoadRating.Size = New System.Drawing.Size(507, 251)
        Me.pFullLoadRating.TabIndex = 53
        Me.pFullLoadRating.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(308, 380)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 22)
        Me.Label20.TabIndex = 81
        Me.Label20.Text = "%"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'trGrossOverLoadUpDn
        '
        Me.trGrossOverLoadUpDn.AutoSize = False
        Me.trGrossOverLoadUpDn.Location = New System.Drawing.Point(341, 378)
        Me.trGrossOverLoadUpDn.Maximum = 120
        Me.trGrossOverLoadUpDn.Minimum = 101
        Me.trGrossOverLoadUpDn.Name = "trGrossOverLoadUpDn"
        Me.trGrossOverLoadUpDn.Size = New System.Drawing.Size(150, 25)
        Me.trGrossOverLoadUpDn.TabIndex = 80
        Me.trGrossOverLoadUpDn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trGrossOverLoadUpDn.Value = 101
        '
        'udGrossOverLoadUpDn
        '
        Me.udGrossOverLoadUpDn.BackColor = System.Drawing.Color.White
        Me.udGrossOverLoadUpDn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGrossOverLoadUpDn.ForeColor = System.Drawing.Color.Black
        Me.udGrossOverLoadUpDn.Location = New System.Drawing.Point(231, 376)
        Me.udGrossOverLoadUpDn.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.udGrossOverLoadUpDn.Minimum = New Decimal(New Integer() {101, 0, 0, 0})
        Me.udGrossOverLoadUpDn.Name = "udGrossOverLoadUpDn"
        Me.udGrossOverLoadUpDn.Size = New System.Drawing.Size(66, 26)
        Me.udGrossOverLoadUpDn.TabIndex = 79
        Me.udGrossOverLoadUpDn.Value = New Decimal(New Integer() {101, 0, 0, 0})
        '
        'lblGrossOverLoad
        '
        Me.lblGrossOverLoad.BackColor = System.Drawing.Color.Transparent
        Me.lblGrossOverLoad.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblGrossOverLoad.ForeColor = System.Drawing.Color.Black
        Me.lblGrossOverLoad.Location = New System.Drawing.Point(3, 375)
        Me.lblGrossOverLoad.Name = "lblGrossOverLoad"
        Me.lblGrossOverLoad.Size = New System.Drawing.Size(220, 25)
        Me.lblGrossOverLoad.TabIndex = 78
        Me.lblGrossOverLoad.Text = "Gross Over Load Threshold"
        Me.lblGrossOverLoad.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblGrossOverLoad, "  The percentage value of load above the set Generator rating which results in an i" & _
                "nstant engine shutdown action.")
        '
        'cbDGIdleRunAction
        '
        Me.cbDGIdleRunAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDGIdleRunAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDGIdleRunAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDGIdleRunAction.ForeColor = System.Drawing.Color.Black
        Me.cbDGIdleRunAction.FormattingEnabled = True
        Me.cbDGIdleRunAction.IntegralHeight = False
        Me.cbDGIdleRunAction.Items.AddRange(New Object() {"Notification", "Shutdown"})
        Me.cbDGIdleRunAction.Location = New System.Drawing.Point(229, 343)
        Me.cbDGIdleRunAction.Name = "cbDGIdleRunAction"
        Me.cbDGIdleRunAction.Size = New System.Drawing.Size(176, 30)
        Me.cbDGIdleRunAction.TabIndex = 77
        '
        'lblDGIdleRunAction
        '
        Me.lblDGIdleRunAction.BackColor = System.Drawing.Color.Transparent
        Me.lblDGIdleRunAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDGIdleRunAction.ForeColor = System.Drawing.Color.Black
        Me.lblDGIdleRunAction.Location = New System.Drawing.Point(3, 342)
        Me.lblDGIdleRunAction.Name = "lblDGIdleRunAction"
        Me.lblDGIdleRunAction.Size = New System.Drawing.Size(220, 25)
        Me.lblDGIdleRunAction.TabIndex = 76
        Me.lblDGIdleRunAction.Text = "DG Idle Run Action"
        Me.lblDGIdleRunAction.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblDGIdleRunAction, "Set action to be taken by controller when DG Idle Run is detected")
        '
        'cbDGIdleRun
        '
        Me.cbDGIdleRun.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDGIdleRun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDGIdleRun.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDGIdleRun.ForeColor = System.Drawing.Color.Black
        Me.cbDGIdleRun.FormattingEnabled = True
        Me.cbDGIdleRun.IntegralHeight = False
        Me.cbDGIdleRun.Items.AddRange(New Object() {"Disable", "Using Percent Current", "Using Percent Load"})
        Me.cbDGIdleRun.Location = New System.Drawing.Point(229, 250)
        Me.cbDGIdleRun.Name = "cbDGIdleRun"
        Me.cbDGIdleRun.Size = New System.Drawing.Size(176, 30)
        Me.cbDGIdleRun.TabIndex = 56
        '
        'trDGIdleRunDelay
        '
        Me.trDGIdleRunDelay.AutoSize = False
        Me.trDGIdleRunDelay.Location = New System.Drawing.Point(341, 314)
        Me.trDGIdleRunDelay.Maximum = 3600
        Me.trDGIdleRunDelay.Minimum = 1
        Me.trDGIdleRunDelay.Name = "trDGIdleRunDelay"
        Me.trDGIdleRunDelay.Size = New System.Drawing.Size(150, 25)
        Me.trDGIdleRunDelay.TabIndex = 72
        Me.trDGIdleRunDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trDGIdleRunDelay.Value = 1
        '
        'udDGIdleRunDelay
        '
        Me.udDGIdleRunDelay.BackColor = System.Drawing.Color.White
        Me.udDGIdleRunDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDGIdleRunDelay.ForeColor = System.Drawing.Color.Black
        Me.udDGIdleRunDelay.Location = New System.Drawing.Point(230, 314)
        Me.udDGIdleRunDelay.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.udDGIdleRunDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDGIdleRunDelay.Name = "udDGIdleRunDelay"
        Me.udDGIdleRunDelay.Size = New System.Drawing.Size(66, 26)
        Me.udDGIdleRunDelay.TabIndex = 71
        Me.udDGIdleRunDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDGIdleRun
        '
        Me.lblDGIdleRun.BackColor = System.Drawing.Color.Transparent
        Me.lblDGIdleRun.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDGIdleRun.ForeColor = System.Drawing.Color.Black
        Me.lblDGIdleRun.Location = New System.Drawing.Point(3, 251)
        Me.lblDGIdleRun.Name = "lblDGIdleRun"
        Me.lblDGIdleRun.Size = New System.Drawing.Size(172, 25)
        Me.lblDGIdleRun.TabIndex = 73
        Me.lblDGIdleRun.Text = "DG Idle Run"
        Me.lblDGIdleRun.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblDGIdleRun, "Enable the option to notify when the load sensed is below the set DG Idle Run Thr" & _
                "eshold.")
        '
        'lblDGIdleRunDelay
        '
        Me.lblDGIdleRunDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblDGIdleRunDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDGIdleRunDelay.ForeColor = System.Drawing.Color.Black
        Me.lblDGIdleRunDelay.Location = New System.Drawing.Point(3, 311)
        Me.lblDGIdleRunDelay.Name = "lblDGIdleRunDelay"
        Me.lblDGIdleRunDelay.Size = New System.Drawing.Size(220, 25)
        Me.lblDGIdleRunDelay.TabIndex = 70
        Me.lblDGIdleRunDelay.Text = "DG Idle Run Delay"
        Me.lblDGIdleRunDelay.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblDGIdleRunDelay, "DG Idle Run detect delay after which DG consider as DG Idle Run when it is below " & _
                "DG Idle Run Threshold.")
        '
        'trDGIdleRunThresh
        '
        Me.trDGIdleRunThresh.AutoSize = False
        Me.trDGIdleRunThresh.Location = New System.Drawing.Point(341, 284)
        Me.trDGIdleRunThresh.Maximum = 100
        Me.trDGIdleRunThresh.Name = "trDGIdleRunThresh"
        Me.trDGIdleRunThresh.Size = New System.Drawing.Size(150, 25)
        Me.trDGIdleRunThresh.TabIndex = 69
        Me.trDGIdleRunThresh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trDGIdleRunThresh.Value = 1
        '
        'udDGIdleRunThresh
        '
        Me.udDGIdleRunThresh.BackColor = System.Drawing.Color.White
        Me.udDGIdleRunThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDGIdleRunThresh.ForeColor = System.Drawing.Color.Black
        Me.udDGIdleRunThresh.Location = New System.Drawing.Point(230, 283)
        Me.udDGIdleRunThresh.Name = "udDGIdleRunThresh"
        Me.udDGIdleRunThresh.Size = New System.Drawing.Size(66, 26)
        Me.udDGIdleRunThresh.TabIndex = 68
        Me.udDGIdleRunThresh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDGIdleRunThresh
        '
        Me.lblDGIdleRunThresh.BackColor = System.Drawing.Color.Transparent
        Me.lblDGIdleRunThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDGIdleRunThresh.ForeColor = System.Drawing.Color.Black
        Me.lblDGIdleRunThresh.Location = New System.Drawing.Point(3, 283)
        Me.lblDGIdleRunThresh.Name = "lblDGIdleRunThresh"
        Me.lblDGIdleRunThresh.Size = New System.Drawing.Size(191, 25)
        Me.lblDGIdleRunThresh.TabIndex = 67
        Me.lblDGIdleRunThresh.Text = "DG Idle Run Threshold"
        Me.lblDGIdleRunThresh.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttGenerator.SetToolTip(Me.lblDGIdleRunThresh, "Threshold below which DG will be considered in Idle condition.")
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(302, 288)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(40, 20)
        Me.Label31.TabIndex = 74
        Me.Label31.Text = "%"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(302, 317)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 20)
        Me.Label32.TabIndex = 75
        Me.Label32.Text = "sec"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(302, 228)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(20, 22)
        Me.Label38.TabIndex = 66
        Me.Label38.Text = "%"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'trUnbalLoadActThresh11
        '
        Me.trUnbalLoadActThresh11.AutoSize = False
        Me.trUnbalLoadActThresh11.Location = New System.Drawing.Point(341, 224)
        Me.trUnbalLoadActThresh11.Maximum = 100
        Me.trUnbalLoadActThresh11.Minimum = 50
        Me.trUnbalLoadActThresh11.Name = "trUnbalLoadActThresh11"
        Me.trUnbalLoadActThresh11.Size = New System.Drawing.Size(150, 25)
        Me.trUnbalLoadActThresh11.TabIndex = 65
        Me.trUnbalLoadActThresh11.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUnbalLoadActThresh11.Value = 60
        '
        'udUnbalLoadActThresh11
        '
        Me.udUnbalLoadActThresh11.BackColor = System.Drawing.Color.White
        Me.udUnbalLoadActThresh11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUnbalLoadActThresh11.ForeColor = System.Drawing.Color.Black
        Me.udUnbalLoadActThresh11.Location = New System.Drawing.Point(230, 221)
        Me.udUnbalLoadActThresh11.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udUnbalLoadActThresh11.Name = "udUnbalLoadActThresh11"
        Me.udUnbalLoadActThresh11.Size = New System.Drawing.Size(66, 26)
        Me.udUnbalLoadActThresh11.TabIndex = 64
        Me.udUnbalLoadActThresh11.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'lblUnbalLoadActThresh11
        '
        Me.lblUnbalLoadActThresh11.BackColor = System.Drawing.Color.Transparent
        Me.lblUnbalLoadActThresh11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblUnbalLoadActThresh11.ForeColor = System.Drawing.Color.Black
        Me.lblUnbalLoadActThresh11.Location = New System.Drawing.Point(3, 220)
        Me.lblUnbalLoadActThresh11.Name = "lblUnbalLoadActThresh11"
        Me.lblUnbalLoadActThresh11.Size = New System.Drawing.Size(220, 25)
        Me.lblUnbalLoadActThresh11.TabIndex = 63
        Me.lblUnbalLoadActThresh11.Text = "Unbal Load Act Threshold"
    End Sub
End Class
