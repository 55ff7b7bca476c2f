Partial Class frmEngine
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Me.lblEngProAction.TabIndex = 13
        Me.lblEngProAction.Text = "Action"
        Me.lblEngProAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngProAction, "Action to be taken when Protect lamp is On in DM1.")
        '
        'gbECURed
        '
        Me.gbECURed.Controls.Add(Me.Label48)
        Me.gbECURed.Controls.Add(Me.udEngRedActivDelay)
        Me.gbECURed.Controls.Add(Me.cbEngRedActiv)
        Me.gbECURed.Controls.Add(Me.cbEngRedAction)
        Me.gbECURed.Controls.Add(Me.lblEngRedActivDelay)
        Me.gbECURed.Controls.Add(Me.lblEngRedActiv)
        Me.gbECURed.Controls.Add(Me.lblEngRedAction)
        Me.gbECURed.Location = New System.Drawing.Point(2, 358)
        Me.gbECURed.Name = "gbECURed"
        Me.gbECURed.Size = New System.Drawing.Size(397, 125)
        Me.gbECURed.TabIndex = 79
        Me.gbECURed.TabStop = False
        Me.gbECURed.Text = "ECU Red"
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(231, 96)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(34, 23)
        Me.Label48.TabIndex = 28
        Me.Label48.Text = "sec"
        '
        'udEngRedActivDelay
        '
        Me.udEngRedActivDelay.BackColor = System.Drawing.Color.White
        Me.udEngRedActivDelay.Enabled = False
        Me.udEngRedActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngRedActivDelay.ForeColor = System.Drawing.Color.Black
        Me.udEngRedActivDelay.Location = New System.Drawing.Point(165, 94)
        Me.udEngRedActivDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEngRedActivDelay.Name = "udEngRedActivDelay"
        Me.udEngRedActivDelay.Size = New System.Drawing.Size(60, 26)
        Me.udEngRedActivDelay.TabIndex = 18
        '
        'cbEngRedActiv
        '
        Me.cbEngRedActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngRedActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngRedActiv.Enabled = False
        Me.cbEngRedActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngRedActiv.ForeColor = System.Drawing.Color.Black
        Me.cbEngRedActiv.FormattingEnabled = True
        Me.cbEngRedActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbEngRedActiv.Location = New System.Drawing.Point(165, 56)
        Me.cbEngRedActiv.Name = "cbEngRedActiv"
        Me.cbEngRedActiv.Size = New System.Drawing.Size(215, 30)
        Me.cbEngRedActiv.TabIndex = 17
        '
        'cbEngRedAction
        '
        Me.cbEngRedAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngRedAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngRedAction.Enabled = False
        Me.cbEngRedAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngRedAction.ForeColor = System.Drawing.Color.Black
        Me.cbEngRedAction.FormattingEnabled = True
        Me.cbEngRedAction.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngRedAction.Location = New System.Drawing.Point(165, 18)
        Me.cbEngRedAction.Name = "cbEngRedAction"
        Me.cbEngRedAction.Size = New System.Drawing.Size(215, 30)
        Me.cbEngRedAction.TabIndex = 16
        '
        'lblEngRedActivDelay
        '
        Me.lblEngRedActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngRedActivDelay.ForeColor = System.Drawing.Color.Black
        Me.lblEngRedActivDelay.Location = New System.Drawing.Point(6, 94)
        Me.lblEngRedActivDelay.Name = "lblEngRedActivDelay"
        Me.lblEngRedActivDelay.Size = New System.Drawing.Size(130, 26)
        Me.lblEngRedActivDelay.TabIndex = 15
        Me.lblEngRedActivDelay.Text = "Activation Delay"
        Me.lblEngRedActivDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngRedActivDelay, "Time duation after which controller takes the set action for Red lamp On alarm.")
        '
        'lblEngRedActiv
        '
        Me.lblEngRedActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngRedActiv.ForeColor = System.Drawing.Color.Black
        Me.lblEngRedActiv.Location = New System.Drawing.Point(7, 58)
        Me.lblEngRedActiv.Name = "lblEngRedActiv"
        Me.lblEngRedActiv.Size = New System.Drawing.Size(130, 26)
        Me.lblEngRedActiv.TabIndex = 14
        Me.lblEngRedActiv.Text = "Activation"
        Me.lblEngRedActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngRedActiv, "Instance to start monitoring the Red lamp status.")
        '
        'lblEngRedAction
        '
        Me.lblEngRedAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngRedAction.ForeColor = System.Drawing.Color.Black
        Me.lblEngRedAction.Location = New System.Drawing.Point(7, 22)
        Me.lblEngRedAction.Name = "lblEngRedAction"
        Me.lblEngRedAction.Size = New System.Drawing.Size(130, 26)
        Me.lblEngRedAction.TabIndex = 13
        Me.lblEngRedAction.Text = "Action"
        Me.lblEngRedAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngRedAction, "Action to be taken when Red lamp is On in DM1.")
        '
        'gbECUMalfunction
        '
        Me.gbECUMalfunction.Controls.Add(Me.Label34)
        Me.gbECUMalfunction.Controls.Add(Me.udEngMalfunActivDelay)
        Me.gbECUMalfunction.Controls.Add(Me.cbEngMalfunActiv)
        Me.gbECUMalfunction.Controls.Add(Me.cbEngMalfunAction)
        Me.gbECUMalfunction.Controls.Add(Me.lblEngMalfunActivDelay)
        Me.gbECUMalfunction.Controls.Add(Me.lblEngMalfunActiv)
        Me.gbECUMalfunction.Controls.Add(Me.lblEngMalfunAction)
        Me.gbECUMalfunction.Location = New System.Drawing.Point(408, 227)
        Me.gbECUMalfunction.Name = "gbECUMalfunction"
        Me.gbECUMalfunction.Size = New System.Drawing.Size(412, 125)
        Me.gbECUMalfunction.TabIndex = 78
        Me.gbECUMalfunction.TabStop = False
        Me.gbECUMalfunction.Text = "ECU Malfunction"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(245, 96)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(34, 23)
        Me.Label34.TabIndex = 28
        Me.Label34.Text = "sec"
        '
        'udEngMalfunActivDelay
        '
        Me.udEngMalfunActivDelay.BackColor = System.Drawing.Color.White
        Me.udEngMalfunActivDelay.Enabled = False
        Me.udEngMalfunActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngMalfunActivDelay.ForeColor = System.Drawing.Color.Black
        Me.udEngMalfunActivDelay.Location = New System.Drawing.Point(179, 94)
        Me.udEngMalfunActivDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEngMalfunActivDelay.Name = "udEngMalfunActivDelay"
        Me.udEngMalfunActivDelay.Size = New System.Drawing.Size(60, 26)
        Me.udEngMalfunActivDelay.TabIndex = 18
        '
        'cbEngMalfunActiv
        '
        Me.cbEngMalfunActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngMalfunActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngMalfunActiv.Enabled = False
        Me.cbEngMalfunActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngMalfunActiv.ForeColor = System.Drawing.Color.Black
        Me.cbEngMalfunActiv.FormattingEnabled = True
        Me.cbEngMalfunActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbEngMalfunActiv.Location = New System.Drawing.Point(179, 56)
        Me.cbEngMalfunActiv.Name = "cbEngMalfunActiv"
        Me.cbEngMalfunActiv.Size = New System.Drawing.Size(214, 30)
        Me.cbEngMalfunActiv.TabIndex = 17
        '
        'cbEngMalfunAction
        '
        Me.cbEngMalfunAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngMalfunAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngMalfunAction.Enabled = False
        Me.cbEngMalfunAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngMalfunAction.ForeColor = System.Drawing.Color.Black
        Me.cbEngMalfunAction.FormattingEnabled = True
        Me.cbEngMalfunAction.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngMalfunAction.Location = New System.Drawing.Point(179, 18)
        Me.cbEngMalfunAction.Name = "cbEngMalfunAction"
        Me.cbEngMalfunAction.Size = New System.Drawing.Size(214, 30)
        Me.cbEngMalfunAction.TabIndex = 16
        '
        'lblEngMalfunActivDelay
        '
        Me.lblEngMalfunActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngMalfunActivDelay.ForeColor = System.Drawing.Color.Black
        Me.lblEngMalfunActivDelay.Location = New System.Drawing.Point(6, 94)
        Me.lblEngMalfunActivDelay.Name = "lblEngMalfunActivDelay"
        Me.lblEngMalfunActivDelay.Size = New System.Drawing.Size(130, 26)
        Me.lblEngMalfunActivDelay.TabIndex = 15
        Me.lblEngMalfunActivDelay.Text = "Activation Delay"
        Me.lblEngMalfunActivDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngMalfunActivDelay, "Time duation after which controller takes the set action for Malfunction lamp On " & _
        "alarm.")
        '
        'lblEngMalfunActiv
        '
        Me.lblEngMalfunActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngMalfunActiv.ForeColor = System.Drawing.Color.Black
        Me.lblEngMalfunActiv.Location = New System.Drawing.Point(7, 57)
        Me.lblEngMalfunActiv.Name = "lblEngMalfunActiv"
        Me.lblEngMalfunActiv.Size = New System.Drawing.Size(130, 26)
        Me.lblEngMalfunActiv.TabIndex = 14
        Me.lblEngMalfunActiv.Text = "Activation"
        Me.lblEngMalfunActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngMalfunActiv, "Instance to start monitoring the Malfunction lamp status.")
        '
        'lblEngMalfunAction
        '
        Me.lblEngMalfunAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngMalfunAction.ForeColor = System.Drawing.Color.Black
        Me.lblEngMalfunAction.Location = New System.Drawing.Point(7, 22)
        Me.lblEngMalfunAction.Name = "lblEngMalfunAction"
        Me.lblEngMalfunAction.Size = New System.Drawing.Size(130, 26)
        Me.lblEngMalfunAction.TabIndex = 13
        Me.lblEngMalfunAction.Text = "Action"
        Me.lblEngMalfunAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngMalfunAction, "Action to be taken when Malfunction lamp is On in DM1.")
        '
        'gbECUAmber
        '
        Me.gbECUAmber.Controls.Add(Me.Label30)
        Me.gbECUAmber.Controls.Add(Me.udEngAmberActivDelay)
        Me.gbECUAmber.Controls.Add(Me.cbEngAmberActiv)
        Me.gbECUAmber.Controls.Add(Me.cbEngAmberAction)
        Me.gbECUAmber.Controls.Add(Me.lblEngAmberActivDelay)
        Me.gbECUAmber.Controls.Add(Me.lblEngAmberActiv)
        Me.gbECUAmber.Controls.Add(Me.lblEngAmberAction)
        Me.gbECUAmber.Location = New System.Drawing.Point(5, 227)
        Me.gbECUAmber.Name = "gbECUAmber"
        Me.gbECUAmber.Size = New System.Drawing.Size(394, 125)
        Me.gbECUAmber.TabIndex = 72
        Me.gbECUAmber.TabStop = False
        Me.gbECUAmber.Text = "ECU Amber"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(228, 97)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 23)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "sec"
        '
        'udEngAmberActivDelay
        '
        Me.udEngAmberActivDelay.BackColor = System.Drawing.Color.White
        Me.udEngAmberActivDelay.Enabled = False
        Me.udEngAmberActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngAmberActivDelay.ForeColor = System.Drawing.Color.Black
        Me.udEngAmberActivDelay.Location = New System.Drawing.Point(162, 94)
        Me.udEngAmberActivDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEngAmberActivDelay.Name = "udEngAmberActivDelay"
        Me.udEngAmberActivDelay.Size = New System.Drawing.Size(60, 26)
        Me.udEngAmberActivDelay.TabIndex = 18
        '
        'cbEngAmberActiv
        '
        Me.cbEngAmberActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngAmberActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngAmberActiv.Enabled = False
        Me.cbEngAmberActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngAmberActiv.ForeColor = System.Drawing.Color.Black
        Me.cbEngAmberActiv.FormattingEnabled = True
        Me.cbEngAmberActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbEngAmberActiv.Location = New System.Drawing.Point(162, 56)
        Me.cbEngAmberActiv.Name = "cbEngAmberActiv"
        Me.cbEngAmberActiv.Size = New System.Drawing.Size(215, 30)
        Me.cbEngAmberActiv.TabIndex = 17
        '
        'cbEngAmberAction
        '
        Me.cbEngAmberAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngAmberAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngAmberAction.Enabled = False
        Me.cbEngAmberAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngAmberAction.ForeColor = System.Drawing.Color.Black
        Me.cbEngAmberAction.FormattingEnabled = True
        Me.cbEngAmberAction.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngAmberAction.Location = New System.Drawing.Point(162, 18)
        Me.cbEngAmberAction.Name = "cbEngAmberAction"
        Me.cbEngAmberAction.Size = New System.Drawing.Size(215, 30)
        Me.cbEngAmberAction.TabIndex = 16
        '
        'lblEngAmberActivDelay
        '
        Me.lblEngAmberActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngAmberActivDelay.ForeColor = System.Drawing.Color.Black
        Me.lblEngAmberActivDelay.Location = New System.Drawing.Point(6, 94)
        Me.lblEngAmberActivDelay.Name = "lblEngAmberActivDelay"
        Me.lblEngAmberActivDelay.Size = New System.Drawing.Size(130, 26)
        Me.lblEngAmberActivDelay.TabIndex = 15
        Me.lblEngAmberActivDelay.Text = "Activation Delay"
        Me.lblEngAmberActivDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngAmberActivDelay, "Time duation after which controller takes the set action for Amber lamp On alarm.")
        '
        'lblEngAmberActiv
        '
        Me.lblEngAmberActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngAmberActiv.ForeColor = System.Drawing.Color.Black
        Me.lblEngAmberActiv.Location = New System.Drawing.Point(7, 57)
        Me.lblEngAmberActiv.Name = "lblEngAmberActiv"
        Me.lblEngAmberActiv.Size = New System.Drawing.Size(130, 26)
        Me.lblEngAmberActiv.TabIndex = 14
        Me.lblEngAmberActiv.Text = "Activation"
        Me.lblEngAmberActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngAmberActiv, "Instance to start monitoring the Amber lamp status.")
        '
        'lblEngAmberAction
        '
        Me.lblEngAmberAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEngAmberAction.ForeColor = System.Drawing.Color.Black
        Me.lblEngAmberAction.Location = New System.Drawing.Point(7, 22)
        Me.lblEngAmberAction.Name = "lblEngAmberAction"
        Me.lblEngAmberAction.Size = New System.Drawing.Size(130, 26)
        Me.lblEngAmberAction.TabIndex = 13
        Me.lblEngAmberAction.Text = "Action"
        Me.lblEngAmberAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngAmberAction, "Action to be taken when Amber lamp is On in DM1.")
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(824, 47)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Engine Control Unit"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpEngNewEngCntrlUnit
        '
        Me.tpEngNewEngCntrlUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngNewEngCntrlUnit.Controls.Add(Me.Panel1)
        Me.tpEngNewEngCntrlUnit.Location = New System.Drawing.Point(4, 27)
        Me.tpEngNewEngCntrlUnit.Name = "tpEngNewEngCntrlUnit"
        Me.tpEngNewEngCntrlUnit.Size = New System.Drawing.Size(875, 558)
        Me.tpEngNewEngCntrlUnit.TabIndex = 8
        Me.tpEngNewEngCntrlUnit.Text = "Engine Control Unit (ECU)"
        Me.tpEngNewEngCntrlUnit.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.gbEngCntrlToECU)
        Me.Panel1.Controls.Add(Me.gbEngMeasurefrmECU)
        Me.Panel1.Controls.Add(Me.cbEngNewEngType)
        Me.Panel1.Controls.Add(Me.lblEngNewEngType)
        Me.Panel1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(868, 560)
        Me.Panel1.TabIndex = 21
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Controls.Add(Me.gbEngNewComSetup)
        Me.GroupBox4.Controls.Add(Me.gbEngNewECUCommFail)
        Me.GroupBox4.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.GroupBox4.Location = New System.Drawing.Point(0, 164)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(868, 395)
        Me.GroupBox4.TabIndex = 96
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Communication"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.gbEngNewMalfunLamp)
        Me.GroupBox6.Controls.Add(Me.gbEngNewProtectLamp)
        Me.GroupBox6.Controls.Add(Me.gbEngNewRedLamp)
        Me.GroupBox6.Controls.Add(Me.gbEngNewAmberLamp)
        Me.GroupBox6.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.GroupBox6.Location = New System.Drawing.Point(0, 141)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(869, 253)
        Me.GroupBox6.TabIndex = 98
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "ECU Diagnostic Lamps"
        '
        'gbEngNewMalfunLamp
        '
        Me.gbEngNewMalfunLamp.Controls.Add(Me.Label64)
        Me.gbEngNewMalfunLamp.Controls.Add(Me.udEngNewMalfunDelay)
        Me.gbEngNewMalfunLamp.Controls.Add(Me.cbEngNewMalfunActiv)
        Me.gbEngNewMalfunLamp.Controls.Add(Me.cbEngNewMalfunAct)
        Me.gbEngNewMalfunLamp.Controls.Add(Me.lblEngNewMalfunDelay)
        Me.gbEngNewMalfunLamp.Controls.Add(Me.lblEngNewMalfunActiv)
        Me.gbEngNewMalfunLamp.Controls.Add(Me.lblEngNewMalfunAct)
        Me.gbEngNewMalfunLamp.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.gbEngNewMalfunLamp.Location = New System.Drawing.Point(453, 22)
        Me.gbEngNewMalfunLamp.Name = "gbEngNewMalfunLamp"
        Me.gbEngNewMalfunLamp.Size = New System.Drawing.Size(407, 114)
        Me.gbEngNewMalfunLamp.TabIndex = 101
        Me.gbEngNewMalfunLamp.TabStop = False
        Me.gbEngNewMalfunLamp.Text = "Malfunction Lamp"
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(230, 89)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(34, 23)
        Me.Label64.TabIndex = 28
        Me.Label64.Text = "sec"
        '
        'udEngNewMalfunDelay
        '
        Me.udEngNewMalfunDelay.BackColor = System.Drawing.Color.White
        Me.udEngNewMalfunDelay.Enabled = False
        Me.udEngNewMalfunDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngNewMalfunDelay.ForeColor = System.Drawing.Color.Black
        Me.udEngNewMalfunDelay.Location = New System.Drawing.Point(164, 84)
        Me.udEngNewMalfunDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEngNewMalfunDelay.Name = "udEngNewMalfunDelay"
        Me.udEngNewMalfunDelay.Size = New System.Drawing.Size(60, 26)
        Me.udEngNewMalfunDelay.TabIndex = 18
        '
        'cbEngNewMalfunActiv
        '
        Me.cbEngNewMalfunActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngNewMalfunActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngNewMalfunActiv.Enabled = False
        Me.cbEngNewMalfunActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngNewMalfunActiv.ForeColor = System.Drawing.Color.Black
        Me.cbEngNewMalfunActiv.FormattingEnabled = True
        Me.cbEngNewMalfunActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbEngNewMalfunActiv.Location = New System.Drawing.Point(164, 50)
        Me.cbEngNewMalfunActiv.Name = "cbEngNewMalfunActiv"
        Me.cbEngNewMalfunActiv.Size = New System.Drawing.Size(226, 30)
        Me.cbEngNewMalfunActiv.TabIndex = 17
        '
        'cbEngNewMalfunAct
        '
        Me.cbEngNewMalfunAct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngNewMalfunAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngNewMalfunAct.Enabled = False
        Me.cbEngNewMalfunAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngNewMalfunAct.ForeColor = System.Drawing.Color.Black
        Me.cbEngNewMalfunAct.FormattingEnabled = True
        Me.cbEngNewMalfunAct.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngNewMalfunAct.Location = New System.Drawing.Point(164, 17)
        Me.cbEngNewMalfunAct.Name = "cbEngNewMalfunAct"
        Me.cbEngNewMalfunAct.Size = New System.Drawing.Size(226, 30)
        Me.cbEngNewMalfunAct.TabIndex = 16
        '
        'lblEngNewMalfunDelay
        '
        Me.lblEngNewMalfunDelay.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewMalfunDelay.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewMalfunDelay.Location = New System.Drawing.Point(7, 83)
        Me.lblEngNewMalfunDelay.Name = "lblEngNewMalfunDelay"
        Me.lblEngNewMalfunDelay.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewMalfunDelay.TabIndex = 15
        Me.lblEngNewMalfunDelay.Text = "Activation Delay"
        Me.lblEngNewMalfunDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewMalfunDelay, "Time duration after which controller takes the set action for communication failur" & _
        "e alarm.")
        '
        'lblEngNewMalfunActiv
        '
        Me.lblEngNewMalfunActiv.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewMalfunActiv.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewMalfunActiv.Location = New System.Drawing.Point(7, 51)
        Me.lblEngNewMalfunActiv.Name = "lblEngNewMalfunActiv"
        Me.lblEngNewMalfunActiv.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewMalfunActiv.TabIndex = 14
        Me.lblEngNewMalfunActiv.Text = "Activation"
        Me.lblEngNewMalfunActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewMalfunActiv, "Select instance to start monitoring the Communication Failure.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewMalfunActiv, "Select instance to start monitoring the Communication Failure.")
        '
        'lblEngNewMalfunAct
        '
        Me.lblEngNewMalfunAct.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewMalfunAct.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewMalfunAct.Location = New System.Drawing.Point(7, 20)
        Me.lblEngNewMalfunAct.Name = "lblEngNewMalfunAct"
        Me.lblEngNewMalfunAct.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewMalfunAct.TabIndex = 13
        Me.lblEngNewMalfunAct.Text = "Action"
        Me.lblEngNewMalfunAct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewMalfunAct, "Action to be taken when Communication failure alarm is raised.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewMalfunAct, "Action to be taken when Communication failure alarm is raised.")
        '
        'gbEngNewProtectLamp
        '
        Me.gbEngNewProtectLamp.Controls.Add(Me.Label68)
        Me.gbEngNewProtectLamp.Controls.Add(Me.udEngNewProtectDelay)
        Me.gbEngNewProtectLamp.Controls.Add(Me.cbEngNewProtectActiv)
        Me.gbEngNewProtectLamp.Controls.Add(Me.cbEngNewProtectAct)
        Me.gbEngNewProtectLamp.Controls.Add(Me.lblEngNewProtectDelay)
        Me.gbEngNewProtectLamp.Controls.Add(Me.lblEngNewProtectActiv)
        Me.gbEngNewProtectLamp.Controls.Add(Me.lblEngNewProtectAct)
        Me.gbEngNewProtectLamp.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.gbEngNewProtectLamp.Location = New System.Drawing.Point(453, 141)
        Me.gbEngNewProtectLamp.Name = "gbEngNewProtectLamp"
        Me.gbEngNewProtectLamp.Size = New System.Drawing.Size(407, 109)
        Me.gbEngNewProtectLamp.TabIndex = 100
        Me.gbEngNewProtectLamp.TabStop = False
        Me.gbEngNewProtectLamp.Text = "Protect Lamp"
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(230, 84)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(34, 23)
        Me.Label68.TabIndex = 28
        Me.Label68.Text = "sec"
        '
        'udEngNewProtectDelay
        '
        Me.udEngNewProtectDelay.BackColor = System.Drawing.Color.White
        Me.udEngNewProtectDelay.Enabled = False
        Me.udEngNewProtectDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngNewProtectDelay.ForeColor = System.Drawing.Color.Black
        Me.udEngNewProtectDelay.Location = New System.Drawing.Point(164, 81)
        Me.udEngNewProtectDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEngNewProtectDelay.Name = "udEngNewProtectDelay"
        Me.udEngNewProtectDelay.Size = New System.Drawing.Size(60, 26)
        Me.udEngNewProtectDelay.TabIndex = 18
        '
        'cbEngNewProtectActiv
        '
        Me.cbEngNewProtectActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngNewProtectActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngNewProtectActiv.Enabled = False
        Me.cbEngNewProtectActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngNewProtectActiv.ForeColor = System.Drawing.Color.Black
        Me.cbEngNewProtectActiv.FormattingEnabled = True
        Me.cbEngNewProtectActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbEngNewProtectActiv.Location = New System.Drawing.Point(164, 47)
        Me.cbEngNewProtectActiv.Name = "cbEngNewProtectActiv"
        Me.cbEngNewProtectActiv.Size = New System.Drawing.Size(226, 30)
        Me.cbEngNewProtectActiv.TabIndex = 17
        '
        'cbEngNewProtectAct
        '
        Me.cbEngNewProtectAct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngNewProtectAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngNewProtectAct.Enabled = False
        Me.cbEngNewProtectAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngNewProtectAct.ForeColor = System.Drawing.Color.Black
        Me.cbEngNewProtectAct.FormattingEnabled = True
        Me.cbEngNewProtectAct.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngNewProtectAct.Location = New System.Drawing.Point(164, 14)
        Me.cbEngNewProtectAct.Name = "cbEngNewProtectAct"
        Me.cbEngNewProtectAct.Size = New System.Drawing.Size(226, 30)
        Me.cbEngNewProtectAct.TabIndex = 16
        '
        'lblEngNewProtectDelay
        '
        Me.lblEngNewProtectDelay.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewProtectDelay.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewProtectDelay.Location = New System.Drawing.Point(7, 80)
        Me.lblEngNewProtectDelay.Name = "lblEngNewProtectDelay"
        Me.lblEngNewProtectDelay.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewProtectDelay.TabIndex = 15
        Me.lblEngNewProtectDelay.Text = "Activation Delay"
        Me.lblEngNewProtectDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewProtectDelay, "Time duration after which controller takes the set action for communication failur" & _
        "e alarm.")
        '
        'lblEngNewProtectActiv
        '
        Me.lblEngNewProtectActiv.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewProtectActiv.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewProtectActiv.Location = New System.Drawing.Point(7, 48)
        Me.lblEngNewProtectActiv.Name = "lblEngNewProtectActiv"
        Me.lblEngNewProtectActiv.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewProtectActiv.TabIndex = 14
        Me.lblEngNewProtectActiv.Text = "Activation"
        Me.lblEngNewProtectActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewProtectActiv, "Select instance to start monitoring the Communication Failure.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewProtectActiv, "Select instance to start monitoring the Communication Failure.")
        '
        'lblEngNewProtectAct
        '
        Me.lblEngNewProtectAct.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewProtectAct.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewProtectAct.Location = New System.Drawing.Point(7, 17)
        Me.lblEngNewProtectAct.Name = "lblEngNewProtectAct"
        Me.lblEngNewProtectAct.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewProtectAct.TabIndex = 13
        Me.lblEngNewProtectAct.Text = "Action"
        Me.lblEngNewProtectAct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewProtectAct, "Action to be taken when Communication failure alarm is raised.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewProtectAct, "Action to be taken when Communication failure alarm is raised.")
        '
        'gbEngNewRedLamp
        '
        Me.gbEngNewRedLamp.Controls.Add(Me.Label60)
        Me.gbEngNewRedLamp.Controls.Add(Me.udEngNewRedDelay)
        Me.gbEngNewRedLamp.Controls.Add(Me.cbEngNewRedActiv)
        Me.gbEngNewRedLamp.Controls.Add(Me.cbEngNewRedAct)
        Me.gbEngNewRedLamp.Controls.Add(Me.lblEngNewRedDelay)
        Me.gbEngNewRedLamp.Controls.Add(Me.lblEngNewRedActiv)
        Me.gbEngNewRedLamp.Controls.Add(Me.lblEngNewRedAct)
        Me.gbEngNewRedLamp.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.gbEngNewRedLamp.Location = New System.Drawing.Point(9, 141)
        Me.gbEngNewRedLamp.Name = "gbEngNewRedLamp"
        Me.gbEngNewRedLamp.Size = New System.Drawing.Size(413, 109)
        Me.gbEngNewRedLamp.TabIndex = 98
        Me.gbEngNewRedLamp.TabStop = False
        Me.gbEngNewRedLamp.Text = "Red Lamp"
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(230, 83)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(34, 23)
        Me.Label60.TabIndex = 28
        Me.Label60.Text = "sec"
        '
        'udEngNewRedDelay
        '
        Me.udEngNewRedDelay.BackColor = System.Drawing.Color.White
        Me.udEngNewRedDelay.Enabled = False
        Me.udEngNewRedDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngNewRedDelay.ForeColor = System.Drawing.Color.Black
        Me.udEngNewRedDelay.Location = New System.Drawing.Point(164, 80)
        Me.udEngNewRedDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEngNewRedDelay.Name = "udEngNewRedDelay"
        Me.udEngNewRedDelay.Size = New System.Drawing.Size(60, 26)
        Me.udEngNewRedDelay.TabIndex = 18
        '
        'cbEngNewRedActiv
        '
        Me.cbEngNewRedActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngNewRedActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngNewRedActiv.Enabled = False
        Me.cbEngNewRedActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngNewRedActiv.ForeColor = System.Drawing.Color.Black
        Me.cbEngNewRedActiv.FormattingEnabled = True
        Me.cbEngNewRedActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbEngNewRedActiv.Location = New System.Drawing.Point(164, 47)
        Me.cbEngNewRedActiv.Name = "cbEngNewRedActiv"
        Me.cbEngNewRedActiv.Size = New System.Drawing.Size(226, 30)
        Me.cbEngNewRedActiv.TabIndex = 17
        '
        'cbEngNewRedAct
        '
        Me.cbEngNewRedAct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngNewRedAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngNewRedAct.Enabled = False
        Me.cbEngNewRedAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngNewRedAct.ForeColor = System.Drawing.Color.Black
        Me.cbEngNewRedAct.FormattingEnabled = True
        Me.cbEngNewRedAct.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngNewRedAct.Location = New System.Drawing.Point(164, 14)
        Me.cbEngNewRedAct.Name = "cbEngNewRedAct"
        Me.cbEngNewRedAct.Size = New System.Drawing.Size(226, 30)
        Me.cbEngNewRedAct.TabIndex = 16
        '
        'lblEngNewRedDelay
        '
        Me.lblEngNewRedDelay.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewRedDelay.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewRedDelay.Location = New System.Drawing.Point(7, 79)
        Me.lblEngNewRedDelay.Name = "lblEngNewRedDelay"
        Me.lblEngNewRedDelay.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewRedDelay.TabIndex = 15
        Me.lblEngNewRedDelay.Text = "Activation Delay"
        Me.lblEngNewRedDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewRedDelay, "Time duration after which controller takes the set action for communication failur" & _
        "e alarm.")
        '
        'lblEngNewRedActiv
        '
        Me.lblEngNewRedActiv.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewRedActiv.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewRedActiv.Location = New System.Drawing.Point(7, 48)
        Me.lblEngNewRedActiv.Name = "lblEngNewRedActiv"
        Me.lblEngNewRedActiv.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewRedActiv.TabIndex = 14
        Me.lblEngNewRedActiv.Text = "Activation"
        Me.lblEngNewRedActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewRedActiv, "Select instance to start monitoring the Communication Failure.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewRedActiv, "Select instance to start monitoring the Communication Failure.")
        '
        'lblEngNewRedAct
        '
        Me.lblEngNewRedAct.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewRedAct.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewRedAct.Location = New System.Drawing.Point(7, 17)
        Me.lblEngNewRedAct.Name = "lblEngNewRedAct"
        Me.lblEngNewRedAct.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewRedAct.TabIndex = 13
        Me.lblEngNewRedAct.Text = "Action"
        Me.lblEngNewRedAct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewRedAct, "Action to be taken when Communication failure alarm is raised.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewRedAct, "Action to be taken when Communication failure alarm is raised.")
        '
        'gbEngNewAmberLamp
        '
        Me.gbEngNewAmberLamp.Controls.Add(Me.Label53)
        Me.gbEngNewAmberLamp.Controls.Add(Me.udEngNewAmberDelay)
        Me.gbEngNewAmberLamp.Controls.Add(Me.cbEngNewAmberActiv)
        Me.gbEngNewAmberLamp.Controls.Add(Me.cbEngNewAmberAct)
        Me.gbEngNewAmberLamp.Controls.Add(Me.lblEngNewAmberDelay)
        Me.gbEngNewAmberLamp.Controls.Add(Me.lblEngNewAmberActiv)
        Me.gbEngNewAmberLamp.Controls.Add(Me.lblEngNewAmberAct)
        Me.gbEngNewAmberLamp.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.gbEngNewAmberLamp.Location = New System.Drawing.Point(8, 22)
        Me.gbEngNewAmberLamp.Name = "gbEngNewAmberLamp"
        Me.gbEngNewAmberLamp.Size = New System.Drawing.Size(413, 114)
        Me.gbEngNewAmberLamp.TabIndex = 97
        Me.gbEngNewAmberLamp.TabStop = False
        Me.gbEngNewAmberLamp.Text = "Amber Lamp"
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(230, 89)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(34, 23)
        Me.Label53.TabIndex = 28
        Me.Label53.Text = "sec"
        '
        'udEngNewAmberDelay
        '
        Me.udEngNewAmberDelay.BackColor = System.Drawing.Color.White
        Me.udEngNewAmberDelay.Enabled = False
        Me.udEngNewAmberDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngNewAmberDelay.ForeColor = System.Drawing.Color.Black
        Me.udEngNewAmberDelay.Location = New System.Drawing.Point(164, 84)
        Me.udEngNewAmberDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEngNewAmberDelay.Name = "udEngNewAmberDelay"
        Me.udEngNewAmberDelay.Size = New System.Drawing.Size(60, 26)
        Me.udEngNewAmberDelay.TabIndex = 18
        '
        'cbEngNewAmberActiv
        '
        Me.cbEngNewAmberActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngNewAmberActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngNewAmberActiv.Enabled = False
        Me.cbEngNewAmberActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngNewAmberActiv.ForeColor = System.Drawing.Color.Black
        Me.cbEngNewAmberActiv.FormattingEnabled = True
        Me.cbEngNewAmberActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbEngNewAmberActiv.Location = New System.Drawing.Point(164, 50)
        Me.cbEngNewAmberActiv.Name = "cbEngNewAmberActiv"
        Me.cbEngNewAmberActiv.Size = New System.Drawing.Size(226, 30)
        Me.cbEngNewAmberActiv.TabIndex = 17
        '
        'cbEngNewAmberAct
        '
        Me.cbEngNewAmberAct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngNewAmberAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngNewAmberAct.Enabled = False
        Me.cbEngNewAmberAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngNewAmberAct.ForeColor = System.Drawing.Color.Black
        Me.cbEngNewAmberAct.FormattingEnabled = True
        Me.cbEngNewAmberAct.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngNewAmberAct.Location = New System.Drawing.Point(164, 17)
        Me.cbEngNewAmberAct.Name = "cbEngNewAmberAct"
        Me.cbEngNewAmberAct.Size = New System.Drawing.Size(226, 30)
        Me.cbEngNewAmberAct.TabIndex = 16
        '
        'lblEngNewAmberDelay
        '
        Me.lblEngNewAmberDelay.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewAmberDelay.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewAmberDelay.Location = New System.Drawing.Point(7, 83)
        Me.lblEngNewAmberDelay.Name = "lblEngNewAmberDelay"
        Me.lblEngNewAmberDelay.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewAmberDelay.TabIndex = 15
        Me.lblEngNewAmberDelay.Text = "Activation Delay"
        Me.lblEngNewAmberDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewAmberDelay, "Time duration after which controller takes the set action for communication failur" & _
        "e alarm.")
        '
        'lblEngNewAmberActiv
        '
        Me.lblEngNewAmberActiv.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewAmberActiv.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewAmberActiv.Location = New System.Drawing.Point(7, 51)
        Me.lblEngNewAmberActiv.Name = "lblEngNewAmberActiv"
        Me.lblEngNewAmberActiv.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewAmberActiv.TabIndex = 14
        Me.lblEngNewAmberActiv.Text = "Activation"
        Me.lblEngNewAmberActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewAmberActiv, "Select instance to start monitoring the Communication Failure.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewAmberActiv, "Select instance to start monitoring the Communication Failure.")
        '
        'lblEngNewAmberAct
        '
        Me.lblEngNewAmberAct.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewAmberAct.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewAmberAct.Location = New System.Drawing.Point(7, 20)
        Me.lblEngNewAmberAct.Name = "lblEngNewAmberAct"
        Me.lblEngNewAmberAct.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewAmberAct.TabIndex = 13
        Me.lblEngNewAmberAct.Text = "Action"
        Me.lblEngNewAmberAct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewAmberAct, "Action to be taken when Communication failure alarm is raised.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewAmberAct, "Action to be taken when Communication failure alarm is raised.")
        '
        'gbEngNewComSetup
        '
        Me.gbEngNewComSetup.Controls.Add(Me.udEngNewEngSGCAddress)
        Me.gbEngNewComSetup.Controls.Add(Me.udEngNewEngECUAddress)
        Me.gbEngNewComSetup.Controls.Add(Me.lblEngNewEngECUAddress)
        Me.gbEngNewComSetup.Controls.Add(Me.lblEngNewEngSGCAddress)
        Me.gbEngNewComSetup.Font = New System.Drawing.Font("Trebuchet MS", 10.5!)
        Me.gbEngNewComSetup.Location = New System.Drawing.Point(454, 22)
        Me.gbEngNewComSetup.Name = "gbEngNewComSetup"
        Me.gbEngNewComSetup.Size = New System.Drawing.Size(407, 115)
        Me.gbEngNewComSetup.TabIndex = 97
        Me.gbEngNewComSetup.TabStop = False
        Me.gbEngNewComSetup.Text = "Communication Setup"
        '
        'udEngNewEngSGCAddress
        '
        Me.udEngNewEngSGCAddress.BackColor = System.Drawing.Color.White
        Me.udEngNewEngSGCAddress.Enabled = False
        Me.udEngNewEngSGCAddress.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngNewEngSGCAddress.ForeColor = System.Drawing.Color.Black
        Me.udEngNewEngSGCAddress.Location = New System.Drawing.Point(217, 20)
        Me.udEngNewEngSGCAddress.Maximum = New Decimal(New Integer() {253, 0, 0, 0})
        Me.udEngNewEngSGCAddress.Name = "udEngNewEngSGCAddress"
        Me.udEngNewEngSGCAddress.Size = New System.Drawing.Size(60, 26)
        Me.udEngNewEngSGCAddress.TabIndex = 19
        Me.udEngNewEngSGCAddress.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'udEngNewEngECUAddress
        '
        Me.udEngNewEngECUAddress.BackColor = System.Drawing.Color.White
        Me.udEngNewEngECUAddress.Enabled = False
        Me.udEngNewEngECUAddress.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngNewEngECUAddress.ForeColor = System.Drawing.Color.Black
        Me.udEngNewEngECUAddress.Location = New System.Drawing.Point(217, 58)
        Me.udEngNewEngECUAddress.Maximum = New Decimal(New Integer() {253, 0, 0, 0})
        Me.udEngNewEngECUAddress.Name = "udEngNewEngECUAddress"
        Me.udEngNewEngECUAddress.Size = New System.Drawing.Size(60, 26)
        Me.udEngNewEngECUAddress.TabIndex = 18
        '
        'lblEngNewEngECUAddress
        '
        Me.lblEngNewEngECUAddress.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewEngECUAddress.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewEngECUAddress.Location = New System.Drawing.Point(7, 58)
        Me.lblEngNewEngECUAddress.Name = "lblEngNewEngECUAddress"
        Me.lblEngNewEngECUAddress.Size = New System.Drawing.Size(167, 26)
        Me.lblEngNewEngECUAddress.TabIndex = 14
        Me.lblEngNewEngECUAddress.Text = "ECU   Source Address"
        Me.lblEngNewEngECUAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewEngECUAddress, "Select instance to start monitoring the Communication Failure.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewEngECUAddress, "Select instance to start monitoring the Communication Failure.")
        '
        'lblEngNewEngSGCAddress
        '
        Me.lblEngNewEngSGCAddress.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewEngSGCAddress.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewEngSGCAddress.Location = New System.Drawing.Point(7, 23)
        Me.lblEngNewEngSGCAddress.Name = "lblEngNewEngSGCAddress"
        Me.lblEngNewEngSGCAddress.Size = New System.Drawing.Size(167, 26)
        Me.lblEngNewEngSGCAddress.TabIndex = 13
        Me.lblEngNewEngSGCAddress.Text = "SGC   Source Address"
        Me.lblEngNewEngSGCAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewEngSGCAddress, "Action to be taken when Communication failure alarm is raised.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewEngSGCAddress, "Action to be taken when Communication failure alarm is raised.")
        '
        'gbEngNewECUCommFail
        '
        Me.gbEngNewECUCommFail.Controls.Add(Me.Label38)
        Me.gbEngNewECUCommFail.Controls.Add(Me.udEngNewComFailActivDelay)
        Me.gbEngNewECUCommFail.Controls.Add(Me.cbEngNewComFailActiv)
        Me.gbEngNewECUCommFail.Controls.Add(Me.cbEngNewComFailAct)
        Me.gbEngNewECUCommFail.Controls.Add(Me.lblEngNewComFailActivDelay)
        Me.gbEngNewECUCommFail.Controls.Add(Me.lblEngNewComFailActiv)
        Me.gbEngNewECUCommFail.Controls.Add(Me.lblEngNewComFailAct)
        Me.gbEngNewECUCommFail.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.gbEngNewECUCommFail.Location = New System.Drawing.Point(8, 22)
        Me.gbEngNewECUCommFail.Name = "gbEngNewECUCommFail"
        Me.gbEngNewECUCommFail.Size = New System.Drawing.Size(413, 115)
        Me.gbEngNewECUCommFail.TabIndex = 96
        Me.gbEngNewECUCommFail.TabStop = False
        Me.gbEngNewECUCommFail.Text = "ECU Communication Failure"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(230, 89)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(34, 23)
        Me.Label38.TabIndex = 28
        Me.Label38.Text = "sec"
        '
        'udEngNewComFailActivDelay
        '
        Me.udEngNewComFailActivDelay.BackColor = System.Drawing.Color.White
        Me.udEngNewComFailActivDelay.Enabled = False
        Me.udEngNewComFailActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngNewComFailActivDelay.ForeColor = System.Drawing.Color.Black
        Me.udEngNewComFailActivDelay.Location = New System.Drawing.Point(164, 86)
        Me.udEngNewComFailActivDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEngNewComFailActivDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udEngNewComFailActivDelay.Name = "udEngNewComFailActivDelay"
        Me.udEngNewComFailActivDelay.Size = New System.Drawing.Size(60, 26)
        Me.udEngNewComFailActivDelay.TabIndex = 18
        Me.udEngNewComFailActivDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbEngNewComFailActiv
        '
        Me.cbEngNewComFailActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngNewComFailActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngNewComFailActiv.Enabled = False
        Me.cbEngNewComFailActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngNewComFailActiv.ForeColor = System.Drawing.Color.Black
        Me.cbEngNewComFailActiv.FormattingEnabled = True
        Me.cbEngNewComFailActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always", "While Fuel Relay On"})
        Me.cbEngNewComFailActiv.Location = New System.Drawing.Point(164, 52)
        Me.cbEngNewComFailActiv.Name = "cbEngNewComFailActiv"
        Me.cbEngNewComFailActiv.Size = New System.Drawing.Size(226, 30)
        Me.cbEngNewComFailActiv.TabIndex = 17
        '
        'cbEngNewComFailAct
        '
        Me.cbEngNewComFailAct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngNewComFailAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngNewComFailAct.Enabled = False
        Me.cbEngNewComFailAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEngNewComFailAct.ForeColor = System.Drawing.Color.Black
        Me.cbEngNewComFailAct.FormattingEnabled = True
        Me.cbEngNewComFailAct.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbEngNewComFailAct.Location = New System.Drawing.Point(164, 19)
        Me.cbEngNewComFailAct.Name = "cbEngNewComFailAct"
        Me.cbEngNewComFailAct.Size = New System.Drawing.Size(226, 30)
        Me.cbEngNewComFailAct.TabIndex = 16
        '
        'lblEngNewComFailActivDelay
        '
        Me.lblEngNewComFailActivDelay.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewComFailActivDelay.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewComFailActivDelay.Location = New System.Drawing.Point(7, 85)
        Me.lblEngNewComFailActivDelay.Name = "lblEngNewComFailActivDelay"
        Me.lblEngNewComFailActivDelay.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewComFailActivDelay.TabIndex = 15
        Me.lblEngNewComFailActivDelay.Text = "Activation Delay"
        Me.lblEngNewComFailActivDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewComFailActivDelay, "Time duration after which controller takes the set action for communication failur" & _
        "e alarm.")
        '
        'lblEngNewComFailActiv
        '
        Me.lblEngNewComFailActiv.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewComFailActiv.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewComFailActiv.Location = New System.Drawing.Point(7, 53)
        Me.lblEngNewComFailActiv.Name = "lblEngNewComFailActiv"
        Me.lblEngNewComFailActiv.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewComFailActiv.TabIndex = 14
        Me.lblEngNewComFailActiv.Text = "Activation"
        Me.lblEngNewComFailActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewComFailActiv, "Select instance to start monitoring the Communication Failure.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewComFailActiv, "Select instance to start monitoring the Communication Failure.")
        '
        'lblEngNewComFailAct
        '
        Me.lblEngNewComFailAct.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewComFailAct.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewComFailAct.Location = New System.Drawing.Point(7, 22)
        Me.lblEngNewComFailAct.Name = "lblEngNewComFailAct"
        Me.lblEngNewComFailAct.Size = New System.Drawing.Size(130, 26)
        Me.lblEngNewComFailAct.TabIndex = 13
        Me.lblEngNewComFailAct.Text = "Action"
        Me.lblEngNewComFailAct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine.SetToolTip(Me.lblEngNewComFailAct, "Action to be taken when Communication failure alarm is raised.")
        Me.ttEngine1.SetToolTip(Me.lblEngNewComFailAct, "Action to be taken when Communication failure alarm is raised.")
        '
        'gbEngCntrlToECU
        '
        Me.gbEngCntrlToECU.Controls.Add(Me.udEngNewEngReqSpeed)
        Me.gbEngCntrlToECU.Controls.Add(Me.lblEngNewEngReqSpeed)
        Me.gbEngCntrlToECU.Controls.Add(Me.chEngNewPreheat)
        Me.gbEngCntrlToECU.Controls.Add(Me.lblEngNewPreheat)
        Me.gbEngCntrlToECU.Controls.Add(Me.chEngNewStartStop)
        Me.gbEngCntrlToECU.Controls.Add(Me.lblEngNewStartStop)
        Me.gbEngCntrlToECU.Controls.Add(Me.chEngNewSpeed)
        Me.gbEngCntrlToECU.Controls.Add(Me.lblEngNewSpeed)
        Me.gbEngCntrlToECU.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.gbEngCntrlToECU.Location = New System.Drawing.Point(453, 46)
        Me.gbEngCntrlToECU.Name = "gbEngCntrlToECU"
        Me.gbEngCntrlToECU.Size = New System.Drawing.Size(407, 116)
        Me.gbEngCntrlToECU.TabIndex = 94
        Me.gbEngCntrlToECU.TabStop = False
        Me.gbEngCntrlToECU.Text = "Controls To ECU"
        '
        'udEngNewEngReqSpeed
        '
        Me.udEngNewEngReqSpeed.BackColor = System.Drawing.Color.White
        Me.udEngNewEngReqSpeed.Enabled = False
        Me.udEngNewEngReqSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngNewEngReqSpeed.ForeColor = System.Drawing.Color.Black
        Me.udEngNewEngReqSpeed.Location = New System.Drawing.Point(343, 21)
        Me.udEngNewEngReqSpeed.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udEngNewEngReqSpeed.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udEngNewEngReqSpeed.Name = "udEngNewEngReqSpeed"
        Me.udEngNewEngReqSpeed.Size = New System.Drawing.Size(60, 26)
        Me.udEngNewEngReqSpeed.TabIndex = 99
        Me.udEngNewEngReqSpeed.Value = New Decimal(New Integer() {1500, 0, 0, 0})
        '
        'lblEngNewEngReqSpeed
        '
        Me.lblEngNewEngReqSpeed.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewEngReqSpeed.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewEngReqSpeed.Location = New System.Drawing.Point(166, 21)
        Me.lblEngNewEngReqSpeed.Name = "lblEngNewEngReqSpeed"
        Me.lblEngNewEngReqSpeed.Size = New System.Drawing.Size(171, 29)
        Me.lblEngNewEngReqSpeed.TabIndex = 98
        Me.lblEngNewEngReqSpeed.Text = "Engine Requested Speed"
        Me.lblEngNewEngReqSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewEngReqSpeed, "An option to read and monitor the value of oil pressure from the ECU.")
        '
        'chEngNewPreheat
        '
        Me.chEngNewPreheat.AutoSize = True
        Me.chEngNewPreheat.Enabled = False
        Me.chEngNewPreheat.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngNewPreheat.ForeColor = System.Drawing.Color.Black
        Me.chEngNewPreheat.Location = New System.Drawing.Point(129, 95)
        Me.chEngNewPreheat.Name = "chEngNewPreheat"
        Me.chEngNewPreheat.Size = New System.Drawing.Size(15, 14)
        Me.chEngNewPreheat.TabIndex = 97
        Me.chEngNewPreheat.UseVisualStyleBackColor = False
        '
        'lblEngNewPreheat
        '
        Me.lblEngNewPreheat.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewPreheat.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewPreheat.Location = New System.Drawing.Point(9, 89)
        Me.lblEngNewPreheat.Name = "lblEngNewPreheat"
        Me.lblEngNewPreheat.Size = New System.Drawing.Size(89, 25)
        Me.lblEngNewPreheat.TabIndex = 96
        Me.lblEngNewPreheat.Text = "Preheat"
        Me.lblEngNewPreheat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewPreheat, "An option to read and monitor the value of oil pressure from the ECU.")
        '
        'chEngNewStartStop
        '
        Me.chEngNewStartStop.AutoSize = True
        Me.chEngNewStartStop.Enabled = False
        Me.chEngNewStartStop.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngNewStartStop.ForeColor = System.Drawing.Color.Black
        Me.chEngNewStartStop.Location = New System.Drawing.Point(129, 61)
        Me.chEngNewStartStop.Name = "chEngNewStartStop"
        Me.chEngNewStartStop.Size = New System.Drawing.Size(15, 14)
        Me.chEngNewStartStop.TabIndex = 95
        Me.chEngNewStartStop.UseVisualStyleBackColor = False
        '
        'lblEngNewStartStop
        '
        Me.lblEngNewStartStop.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblEngNewStartStop.ForeColor = System.Drawing.Color.Black
        Me.lblEngNewStartStop.Location = New System.Drawing.Point(9, 55)
        Me.lblEngNewStartStop.Name = "lblEngNewStartStop"
        Me.lblEngNewStartStop.Size = New System.Drawing.Size(89, 25)
        Me.lblEngNewStartStop.TabIndex = 94
        Me.lblEngNewStartStop.Text = "Start/Stop"
        Me.lblEngNewStartStop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttEngine1.SetToolTip(Me.lblEngNewStartStop, "An option to read and monitor the value of oil pressure from the ECU.")
        '
        'chEngNewSpeed
        '
        Me.chEngNewSpeed.AutoSize = True
        Me.chEngNewSpeed.Enabled = False
        Me.chEngNewSpeed.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
        Me.chEngNewSpeed.ForeColor = System.Drawing.Color.Black

    End Sub

End Class
