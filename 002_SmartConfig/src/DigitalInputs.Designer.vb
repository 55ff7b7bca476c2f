Partial Class DigitalInputs
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tcInputDigi = New System.Windows.Forms.TabControl()
        Me.tpDigA = New System.Windows.Forms.TabPage()
        Me.pDIA = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tbDIAName = New System.Windows.Forms.TextBox()
        Me.lbDIAName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.udDIADelay = New InitNumericUpDown()
        Me.cbDIAActiv = New System.Windows.Forms.ComboBox()
        Me.cbDIAAction = New System.Windows.Forms.ComboBox()
        Me.cbDIAPolarity = New System.Windows.Forms.ComboBox()
        Me.cbDIASource = New System.Windows.Forms.ComboBox()
        Me.lbDIADelay = New System.Windows.Forms.Label()
        Me.lbDIAActiv = New System.Windows.Forms.Label()
        Me.lbDIAAction = New System.Windows.Forms.Label()
        Me.lbDIAPol = New System.Windows.Forms.Label()
        Me.lbDIASource = New System.Windows.Forms.Label()
        Me.lbDIA = New System.Windows.Forms.Label()
        Me.tpDigB = New System.Windows.Forms.TabPage()
        Me.pDIB = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.tbDIBName = New System.Windows.Forms.TextBox()
        Me.lbDIBName = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.udDIBDelay = New InitNumericUpDown()
        Me.cbDIBActiv = New System.Windows.Forms.ComboBox()
        Me.cbDIBAction = New System.Windows.Forms.ComboBox()
        Me.cbDIBPolarity = New System.Windows.Forms.ComboBox()
        Me.cbDIBSource = New System.Windows.Forms.ComboBox()
        Me.lbDIBDelay = New System.Windows.Forms.Label()
        Me.lbDIBActiv = New System.Windows.Forms.Label()
        Me.lbDIBAction = New System.Windows.Forms.Label()
        Me.lbDIBpolarity = New System.Windows.Forms.Label()
        Me.lbDIBSource = New System.Windows.Forms.Label()
        Me.lbDIB = New System.Windows.Forms.Label()
        Me.tpDigC = New System.Windows.Forms.TabPage()
        Me.pDIC = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.tbDICName = New System.Windows.Forms.TextBox()
        Me.lbDICName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.udDICDelay = New InitNumericUpDown()
        Me.cbDICActiv = New System.Windows.Forms.ComboBox()
        Me.cbDICAction = New System.Windows.Forms.ComboBox()
        Me.cbDICPolarity = New System.Windows.Forms.ComboBox()
        Me.cbDICSource = New System.Windows.Forms.ComboBox()
        Me.lbDICDelay = New System.Windows.Forms.Label()
        Me.lbDICActiv = New System.Windows.Forms.Label()
        Me.lbDICAction = New System.Windows.Forms.Label()
        Me.lbDICPolarity = New System.Windows.Forms.Label()
        Me.lbDICSource = New System.Windows.Forms.Label()
        Me.lbDIC = New System.Windows.Forms.Label()
        Me.tpDigD = New System.Windows.Forms.TabPage()
        Me.pDID = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.tbDIDName = New System.Windows.Forms.TextBox()
        Me.lbDIDName = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.udDIDDelay = New InitNumericUpDown()
        Me.cbDIDActiv = New System.Windows.Forms.ComboBox()
        Me.cbDIDAction = New System.Windows.Forms.ComboBox()
        Me.cbDIDPolarity = New System.Windows.Forms.ComboBox()
        Me.cbDIDSource = New System.Windows.Forms.ComboBox()
        Me.lbDIDDelay = New System.Windows.Forms.Label()
        Me.lbDIDActiv = New System.Windows.Forms.Label()
        Me.lbDIDAction = New System.Windows.Forms.Label()
        Me.lbDIDPolarity = New System.Windows.Forms.Label()
        Me.lbDIDSource = New System.Windows.Forms.Label()
        Me.lbDID = New System.Windows.Forms.Label()
        Me.tpDigE = New System.Windows.Forms.TabPage()
        Me.pDIE = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.tbDIEName = New System.Windows.Forms.TextBox()
        Me.lbDIEName = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.udDIEDelay = New InitNumericUpDown()
        Me.cbDIEActiv = New System.Windows.Forms.ComboBox()
        Me.cbDIEAction = New System.Windows.Forms.ComboBox()
        Me.cbDIEPolarity = New System.Windows.Forms.ComboBox()
        Me.cbDIESource = New System.Windows.Forms.ComboBox()
        Me.lbDIEDelay = New System.Windows.Forms.Label()
        Me.lbDIEActiv = New System.Windows.Forms.Label()
        Me.lbDIEAction = New System.Windows.Forms.Label()
        Me.lbDIEPolarity = New System.Windows.Forms.Label()
        Me.lbDIESource = New System.Windows.Forms.Label()
        Me.lbDIE = New System.Windows.Forms.Label()
        Me.tpDigF = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.tbDI2FName = New System.Windows.Forms.TextBox()
        Me.lbDI2FName = New System.Windows.Forms.Label()
        Me.udDI2FDelayUnit = New System.Windows.Forms.Label()
        Me.udDI2FDelay = New InitNumericUpDown()
        Me.cbDI2FActiv = New System.Windows.Forms.ComboBox()
        Me.cbDI2FAction = New System.Windows.Forms.ComboBox()
        Me.cbDI2FPolarity = New System.Windows.Forms.ComboBox()
        Me.cbDI2FSource = New System.Windows.Forms.ComboBox()
        Me.lbDI2FDelay = New System.Windows.Forms.Label()
        Me.lbDI2FActiv = New System.Windows.Forms.Label()
        Me.lbDI2FAction = New System.Windows.Forms.Label()
        Me.lbDI2FPolarity = New System.Windows.Forms.Label()
        Me.lbDI2FSource = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tpDigG = New System.Windows.Forms.TabPage()
        Me.pDI2G = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.tbDI2GName = New System.Windows.Forms.TextBox()
        Me.lbDI2GName = New System.Windows.Forms.Label()
        Me.udDI2GDelayUnit = New System.Windows.Forms.Label()
        Me.udDI2GDelay = New InitNumericUpDown()
        Me.cbDI2GActiv = New System.Windows.Forms.ComboBox()
        Me.cbDI2GAction = New System.Windows.Forms.ComboBox()
        Me.cbDI2GPolarity = New System.Windows.Forms.ComboBox()
        Me.cbDI2GSource = New System.Windows.Forms.ComboBox()
        Me.lbDI2GDelay = New System.Windows.Forms.Label()
        Me.lbDI2GActiv = New System.Windows.Forms.Label()
        Me.lbDI2GAction = New System.Windows.Forms.Label()
        Me.lbDI2GPolarity = New System.Windows.Forms.Label()
        Me.lbDI2GSource = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tpDigH = New System.Windows.Forms.TabPage()
        Me.pDI2H = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.tbDI2HName = New System.Windows.Forms.TextBox()
        Me.lbDI2HName = New System.Windows.Forms.Label()
        Me.lblDI2HDelayUnit = New System.Windows.Forms.Label()
        Me.udDI2HDelay = New InitNumericUpDown()
        Me.cbDI2HActiv = New System.Windows.Forms.ComboBox()
        Me.cbDI2HAction = New System.Windows.Forms.ComboBox()
        Me.cbDI2HPolarity = New System.Windows.Forms.ComboBox()
        Me.cbDI2HSource = New System.Windows.Forms.ComboBox()
        Me.lbDI2HDelay = New System.Windows.Forms.Label()
        Me.lbDI2HActiv = New System.Windows.Forms.Label()
        Me.lbDI2HAction = New System.Windows.Forms.Label()
        Me.lbDI2HPolarity = New System.Windows.Forms.Label()
        Me.lbDI2HSource = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.tpDigI = New System.Windows.Forms.TabPage()
        Me.pDI2I = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.tbDI2IName = New System.Windows.Forms.TextBox()
        Me.lbDI2IName = New System.Windows.Forms.Label()
        Me.lbDI2IDelayUnit = New System.Windows.Forms.Label()
        Me.udDI2IDelay = New InitNumericUpDown()
        Me.cbDI2IActiv = New System.Windows.Forms.ComboBox()
        Me.cbDI2IAction = New System.Windows.Forms.ComboBox()
        Me.cbDI2IPolarity = New System.Windows.Forms.ComboBox()
        Me.cbDI2ISource = New System.Windows.Forms.ComboBox()
        Me.lbDI2IDelay = New System.Windows.Forms.Label()
        Me.lbDI2IActiv = New System.Windows.Forms.Label()
        Me.lbDI2IAction = New System.Windows.Forms.Label()
        Me.lbDI2IPolarity = New System.Windows.Forms.Label()
        Me.lbDI2ISource = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ttDigIn = New System.Windows.Forms.ToolTip(Me.components)
        Me.tcInputDigi.SuspendLayout()
        Me.tpDigA.SuspendLayout()
        Me.pDIA.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDIADelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDigB.SuspendLayout()
        Me.pDIB.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDIBDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDigC.SuspendLayout()
        Me.pDIC.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDICDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDigD.SuspendLayout()
        Me.pDID.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDIDDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDigE.SuspendLayout()
        Me.pDIE.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDIEDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDigF.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDI2FDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDigG.SuspendLayout()
        Me.pDI2G.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDI2GDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDigH.SuspendLayout()
        Me.pDI2H.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDI2HDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDigI.SuspendLayout()
        Me.pDI2I.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDI2IDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcInputDigi
        '
        Me.tcInputDigi.Controls.Add(Me.tpDigA)
        Me.tcInputDigi.Controls.Add(Me.tpDigB)
        Me.tcInputDigi.Controls.Add(Me.tpDigC)
        Me.tcInputDigi.Controls.Add(Me.tpDigD)
        Me.tcInputDigi.Controls.Add(Me.tpDigE)
        Me.tcInputDigi.Controls.Add(Me.tpDigF)
        Me.tcInputDigi.Controls.Add(Me.tpDigG)
        Me.tcInputDigi.Controls.Add(Me.tpDigH)
        Me.tcInputDigi.Controls.Add(Me.tpDigI)
        Me.tcInputDigi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcInputDigi.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tcInputDigi.Location = New System.Drawing.Point(0, 0)
        Me.tcInputDigi.Name = "tcInputDigi"
        Me.tcInputDigi.SelectedIndex = 0
        Me.tcInputDigi.Size = New System.Drawing.Size(826, 550)
        Me.tcInputDigi.TabIndex = 0
        '
        'tpDigA
        '
        Me.tpDigA.BackColor = System.Drawing.Color.White
        Me.tpDigA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDigA.Controls.Add(Me.pDIA)
        Me.tpDigA.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tpDigA.Location = New System.Drawing.Point(4, 27)
        Me.tpDigA.Name = "tpDigA"
        Me.tpDigA.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDigA.Size = New System.Drawing.Size(818, 519)
        Me.tpDigA.TabIndex = 0
        Me.tpDigA.Text = "Digital Input A"
        '
        'pDIA
        '
        Me.pDIA.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pDIA.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pDIA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDIA.Controls.Add(Me.PictureBox1)
        Me.pDIA.Controls.Add(Me.tbDIAName)
        Me.pDIA.Controls.Add(Me.lbDIAName)
        Me.pDIA.Controls.Add(Me.Label1)
        Me.pDIA.Controls.Add(Me.udDIADelay)
        Me.pDIA.Controls.Add(Me.cbDIAActiv)
        Me.pDIA.Controls.Add(Me.cbDIAAction)
        Me.pDIA.Controls.Add(Me.cbDIAPolarity)
        Me.pDIA.Controls.Add(Me.cbDIASource)
        Me.pDIA.Controls.Add(Me.lbDIADelay)
        Me.pDIA.Controls.Add(Me.lbDIAActiv)
        Me.pDIA.Controls.Add(Me.lbDIAAction)
        Me.pDIA.Controls.Add(Me.lbDIAPol)
        Me.pDIA.Controls.Add(Me.lbDIASource)
        Me.pDIA.Controls.Add(Me.lbDIA)
        Me.pDIA.ForeColor = System.Drawing.Color.Black
        Me.pDIA.Location = New System.Drawing.Point(208, 130)
        Me.pDIA.Name = "pDIA"
        Me.pDIA.Size = New System.Drawing.Size(400, 255)
        Me.pDIA.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox1.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox1.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'tbDIAName
        '
        Me.tbDIAName.BackColor = System.Drawing.Color.White
        Me.tbDIAName.Enabled = False
        Me.tbDIAName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIAName.ForeColor = System.Drawing.Color.Black
        Me.tbDIAName.Location = New System.Drawing.Point(140, 92)
        Me.tbDIAName.MaxLength = 20
        Me.tbDIAName.Name = "tbDIAName"
        Me.tbDIAName.Size = New System.Drawing.Size(196, 26)
        Me.tbDIAName.TabIndex = 8
        Me.tbDIAName.Text = "Auxiliary Input A"
        '
        'lbDIAName
        '
        Me.lbDIAName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIAName.ForeColor = System.Drawing.Color.Black
        Me.lbDIAName.Location = New System.Drawing.Point(3, 92)
        Me.lbDIAName.Name = "lbDIAName"
        Me.lbDIAName.Size = New System.Drawing.Size(130, 25)
        Me.lbDIAName.TabIndex = 17
        Me.lbDIAName.Text = "Name"
        Me.lbDIAName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIAName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(206, 220)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 22)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "sec"
        '
        'udDIADelay
        '
        Me.udDIADelay.BackColor = System.Drawing.Color.White
        Me.udDIADelay.Enabled = False
        Me.udDIADelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDIADelay.ForeColor = System.Drawing.Color.Black
        Me.udDIADelay.Location = New System.Drawing.Point(140, 216)
        Me.udDIADelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIADelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDIADelay.Name = "udDIADelay"
        Me.udDIADelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIADelay.TabIndex = 12
        Me.udDIADelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbDIAActiv
        '
        Me.cbDIAActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIAActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIAActiv.Enabled = False
        Me.cbDIAActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIAActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIAActiv.FormattingEnabled = True
        Me.cbDIAActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDIAActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDIAActiv.Name = "cbDIAActiv"
        Me.cbDIAActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDIAActiv.TabIndex = 11
        '
        'cbDIAAction
        '
        Me.cbDIAAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIAAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIAAction.Enabled = False
        Me.cbDIAAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIAAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIAAction.FormattingEnabled = True
        Me.cbDIAAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIAAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDIAAction.Name = "cbDIAAction"
        Me.cbDIAAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDIAAction.TabIndex = 10
        '
        'cbDIAPolarity
        '
        Me.cbDIAPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIAPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIAPolarity.Enabled = False
        Me.cbDIAPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIAPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIAPolarity.FormattingEnabled = True
        Me.cbDIAPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIAPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDIAPolarity.Name = "cbDIAPolarity"
        Me.cbDIAPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDIAPolarity.TabIndex = 9
        '
        'cbDIASource
        '
        Me.cbDIASource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIASource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIASource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIASource.ForeColor = System.Drawing.Color.Black
        Me.cbDIASource.FormattingEnabled = True
        Me.cbDIASource.IntegralHeight = False
        Me.cbDIASource.ItemHeight = 22
        Me.cbDIASource.Location = New System.Drawing.Point(140, 60)
        Me.cbDIASource.MaxDropDownItems = 10
        Me.cbDIASource.Name = "cbDIASource"
        Me.cbDIASource.Size = New System.Drawing.Size(250, 30)
        Me.cbDIASource.TabIndex = 7
        '
        'lbDIADelay
        '
        Me.lbDIADelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIADelay.ForeColor = System.Drawing.Color.Black
        Me.lbDIADelay.Location = New System.Drawing.Point(3, 219)
        Me.lbDIADelay.Name = "lbDIADelay"
        Me.lbDIADelay.Size = New System.Drawing.Size(130, 26)
        Me.lbDIADelay.TabIndex = 6
        Me.lbDIADelay.Text = "Activation Delay"
        Me.lbDIADelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIADelay, "Time duration after which the controller takes the set action, when the input is" & _
        " sensed continously active")
        '
        'lbDIAActiv
        '
        Me.lbDIAActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIAActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDIAActiv.Location = New System.Drawing.Point(3, 187)
        Me.lbDIAActiv.Name = "lbDIAActiv"
        Me.lbDIAActiv.Size = New System.Drawing.Size(130, 26)
        Me.lbDIAActiv.TabIndex = 5
        Me.lbDIAActiv.Text = "Activation"
        Me.lbDIAActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIAActiv, "Select instance to start monitoring the digital input ")
        '
        'lbDIAAction
        '
        Me.lbDIAAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIAAction.ForeColor = System.Drawing.Color.Black
        Me.lbDIAAction.Location = New System.Drawing.Point(3, 155)
        Me.lbDIAAction.Name = "lbDIAAction"
        Me.lbDIAAction.Size = New System.Drawing.Size(130, 26)
        Me.lbDIAAction.TabIndex = 4
        Me.lbDIAAction.Text = "Action"
        Me.lbDIAAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIAAction, "Action to be taken once input is detected as active")
        '
        'lbDIAPol
        '
        Me.lbDIAPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIAPol.ForeColor = System.Drawing.Color.Black
        Me.lbDIAPol.Location = New System.Drawing.Point(3, 123)
        Me.lbDIAPol.Name = "lbDIAPol"
        Me.lbDIAPol.Size = New System.Drawing.Size(130, 26)
        Me.lbDIAPol.TabIndex = 3
        Me.lbDIAPol.Text = "Polarity"
        Me.lbDIAPol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIAPol, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground")
        '
        'lbDIASource
        '
        Me.lbDIASource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIASource.ForeColor = System.Drawing.Color.Black
        Me.lbDIASource.Location = New System.Drawing.Point(3, 59)
        Me.lbDIASource.Name = "lbDIASource"
        Me.lbDIASource.Size = New System.Drawing.Size(130, 26)
        Me.lbDIASource.TabIndex = 2
        Me.lbDIASource.Text = "Source"
        Me.lbDIASource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIASource, "Select an input source from the list")
        '
        'lbDIA
        '
        Me.lbDIA.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbDIA.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDIA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDIA.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIA.ForeColor = System.Drawing.Color.Black
        Me.lbDIA.Location = New System.Drawing.Point(0, 0)
        Me.lbDIA.Name = "lbDIA"
        Me.lbDIA.Size = New System.Drawing.Size(398, 53)
        Me.lbDIA.TabIndex = 1
        Me.lbDIA.Text = "DIGITAL INPUT A"
        Me.lbDIA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpDigB
        '
        Me.tpDigB.BackColor = System.Drawing.Color.White
        Me.tpDigB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDigB.Controls.Add(Me.pDIB)
        Me.tpDigB.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpDigB.Location = New System.Drawing.Point(4, 27)
        Me.tpDigB.Name = "tpDigB"
        Me.tpDigB.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDigB.Size = New System.Drawing.Size(818, 519)
        Me.tpDigB.TabIndex = 1
        Me.tpDigB.Text = "Digital Input  B"
        '
        'pDIB
        '
        Me.pDIB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pDIB.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pDIB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDIB.Controls.Add(Me.PictureBox2)
        Me.pDIB.Controls.Add(Me.tbDIBName)
        Me.pDIB.Controls.Add(Me.lbDIBName)
        Me.pDIB.Controls.Add(Me.Label2)
        Me.pDIB.Controls.Add(Me.udDIBDelay)
        Me.pDIB.Controls.Add(Me.cbDIBActiv)
        Me.pDIB.Controls.Add(Me.cbDIBAction)
        Me.pDIB.Controls.Add(Me.cbDIBPolarity)
        Me.pDIB.Controls.Add(Me.cbDIBSource)
        Me.pDIB.Controls.Add(Me.lbDIBDelay)
        Me.pDIB.Controls.Add(Me.lbDIBActiv)
        Me.pDIB.Controls.Add(Me.lbDIBAction)
        Me.pDIB.Controls.Add(Me.lbDIBpolarity)
        Me.pDIB.Controls.Add(Me.lbDIBSource)
        Me.pDIB.Controls.Add(Me.lbDIB)
        Me.pDIB.ForeColor = System.Drawing.Color.Black
        Me.pDIB.Location = New System.Drawing.Point(208, 130)
        Me.pDIB.Name = "pDIB"
        Me.pDIB.Size = New System.Drawing.Size(400, 255)
        Me.pDIB.TabIndex = 13
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox2.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox2.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox2.TabIndex = 20
        Me.PictureBox2.TabStop = False
        '
        'tbDIBName
        '
        Me.tbDIBName.BackColor = System.Drawing.Color.White
        Me.tbDIBName.Enabled = False
        Me.tbDIBName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIBName.ForeColor = System.Drawing.Color.Black
        Me.tbDIBName.Location = New System.Drawing.Point(140, 92)
        Me.tbDIBName.MaxLength = 20
        Me.tbDIBName.Name = "tbDIBName"
        Me.tbDIBName.Size = New System.Drawing.Size(196, 26)
        Me.tbDIBName.TabIndex = 8
        Me.tbDIBName.Text = "Auxiliary Input B"
        '
        'lbDIBName
        '
        Me.lbDIBName.BackColor = System.Drawing.Color.Transparent
        Me.lbDIBName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIBName.ForeColor = System.Drawing.Color.Black
        Me.lbDIBName.Location = New System.Drawing.Point(3, 92)
        Me.lbDIBName.Name = "lbDIBName"
        Me.lbDIBName.Size = New System.Drawing.Size(130, 25)
        Me.lbDIBName.TabIndex = 16
        Me.lbDIBName.Text = "Name"
        Me.lbDIBName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIBName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(206, 220)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 22)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "sec"
        '
        'udDIBDelay
        '
        Me.udDIBDelay.BackColor = System.Drawing.Color.White
        Me.udDIBDelay.Enabled = False
        Me.udDIBDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDIBDelay.ForeColor = System.Drawing.Color.Black
        Me.udDIBDelay.Location = New System.Drawing.Point(140, 216)
        Me.udDIBDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIBDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDIBDelay.Name = "udDIBDelay"
        Me.udDIBDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIBDelay.TabIndex = 12
        Me.udDIBDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbDIBActiv
        '
        Me.cbDIBActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIBActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIBActiv.Enabled = False
        Me.cbDIBActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIBActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIBActiv.FormattingEnabled = True
        Me.cbDIBActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDIBActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDIBActiv.Name = "cbDIBActiv"
        Me.cbDIBActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDIBActiv.TabIndex = 11
        '
        'cbDIBAction
        '
        Me.cbDIBAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIBAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIBAction.Enabled = False
        Me.cbDIBAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIBAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIBAction.FormattingEnabled = True
        Me.cbDIBAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIBAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDIBAction.Name = "cbDIBAction"
        Me.cbDIBAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDIBAction.TabIndex = 10
        '
        'cbDIBPolarity
        '
        Me.cbDIBPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIBPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIBPolarity.Enabled = False
        Me.cbDIBPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIBPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIBPolarity.FormattingEnabled = True
        Me.cbDIBPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIBPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDIBPolarity.Name = "cbDIBPolarity"
        Me.cbDIBPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDIBPolarity.TabIndex = 9
        '
        'cbDIBSource
        '
        Me.cbDIBSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIBSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIBSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIBSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIBSource.FormattingEnabled = True
        Me.cbDIBSource.IntegralHeight = False
        Me.cbDIBSource.ItemHeight = 22
        Me.cbDIBSource.Location = New System.Drawing.Point(140, 60)
        Me.cbDIBSource.MaxDropDownItems = 10
        Me.cbDIBSource.Name = "cbDIBSource"
        Me.cbDIBSource.Size = New System.Drawing.Size(250, 30)
        Me.cbDIBSource.TabIndex = 7
        '
        'lbDIBDelay
        '
        Me.lbDIBDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDIBDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIBDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDIBDelay.Location = New System.Drawing.Point(3, 219)
        Me.lbDIBDelay.Name = "lbDIBDelay"
        Me.lbDIBDelay.Size = New System.Drawing.Size(130, 26)
        Me.lbDIBDelay.TabIndex = 6
        Me.lbDIBDelay.Text = "Activation Delay"
        Me.lbDIBDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIBDelay, "Time duration after which the controller takes the set action, when the input is" & _
        " sensed continously active" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbDIBActiv
        '
        Me.lbDIBActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDIBActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIBActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDIBActiv.Location = New System.Drawing.Point(3, 187)
        Me.lbDIBActiv.Name = "lbDIBActiv"
        Me.lbDIBActiv.Size = New System.Drawing.Size(130, 26)
        Me.lbDIBActiv.TabIndex = 5
        Me.lbDIBActiv.Text = "Activation"
        Me.lbDIBActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIBActiv, "Select instance to start monitoring the digital input ")
        '
        'lbDIBAction
        '
        Me.lbDIBAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDIBAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIBAction.ForeColor = System.Drawing.Color.Black
        Me.lbDIBAction.Location = New System.Drawing.Point(3, 155)
        Me.lbDIBAction.Name = "lbDIBAction"
        Me.lbDIBAction.Size = New System.Drawing.Size(130, 26)
        Me.lbDIBAction.TabIndex = 4
        Me.lbDIBAction.Text = "Action"
        Me.lbDIBAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIBAction, "Action to be taken once input is detected as active")
        '
        'lbDIBpolarity
        '
        Me.lbDIBpolarity.BackColor = System.Drawing.Color.Transparent
        Me.lbDIBpolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIBpolarity.ForeColor = System.Drawing.Color.Black
        Me.lbDIBpolarity.Location = New System.Drawing.Point(3, 123)
        Me.lbDIBpolarity.Name = "lbDIBpolarity"
        Me.lbDIBpolarity.Size = New System.Drawing.Size(130, 26)
        Me.lbDIBpolarity.TabIndex = 3
        Me.lbDIBpolarity.Text = "Polarity"
        Me.lbDIBpolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIBpolarity, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbDIBSource
        '
        Me.lbDIBSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDIBSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIBSource.ForeColor = System.Drawing.Color.Black
        Me.lbDIBSource.Location = New System.Drawing.Point(3, 59)
        Me.lbDIBSource.Name = "lbDIBSource"
        Me.lbDIBSource.Size = New System.Drawing.Size(130, 26)
        Me.lbDIBSource.TabIndex = 2
        Me.lbDIBSource.Text = "Source"
        Me.lbDIBSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIBSource, "Select an input source from the list")
        '
        'lbDIB
        '
        Me.lbDIB.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDIB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDIB.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbDIB.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIB.ForeColor = System.Drawing.Color.Black
        Me.lbDIB.Location = New System.Drawing.Point(0, 0)
        Me.lbDIB.Name = "lbDIB"
        Me.lbDIB.Size = New System.Drawing.Size(398, 53)
        Me.lbDIB.TabIndex = 1
        Me.lbDIB.Text = "DIGITAL INPUT B"
        Me.lbDIB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpDigC
        '
        Me.tpDigC.BackColor = System.Drawing.Color.White
        Me.tpDigC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDigC.Controls.Add(Me.pDIC)
        Me.tpDigC.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpDigC.Location = New System.Drawing.Point(4, 27)
        Me.tpDigC.Name = "tpDigC"
        Me.tpDigC.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDigC.Size = New System.Drawing.Size(818, 519)
        Me.tpDigC.TabIndex = 2
        Me.tpDigC.Text = "Digital Input  C"
        '
        'pDIC
        '
        Me.pDIC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pDIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pDIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDIC.Controls.Add(Me.PictureBox5)
        Me.pDIC.Controls.Add(Me.tbDICName)
        Me.pDIC.Controls.Add(Me.lbDICName)
        Me.pDIC.Controls.Add(Me.Label3)
        Me.pDIC.Controls.Add(Me.udDICDelay)
        Me.pDIC.Controls.Add(Me.cbDICActiv)
        Me.pDIC.Controls.Add(Me.cbDICAction)
        Me.pDIC.Controls.Add(Me.cbDICPolarity)
        Me.pDIC.Controls.Add(Me.cbDICSource)
        Me.pDIC.Controls.Add(Me.lbDICDelay)
        Me.pDIC.Controls.Add(Me.lbDICActiv)
        Me.pDIC.Controls.Add(Me.lbDICAction)
        Me.pDIC.Controls.Add(Me.lbDICPolarity)
        Me.pDIC.Controls.Add(Me.lbDICSource)
        Me.pDIC.Controls.Add(Me.lbDIC)
        Me.pDIC.ForeColor = System.Drawing.Color.Black
        Me.pDIC.Location = New System.Drawing.Point(208, 130)
        Me.pDIC.Name = "pDIC"
        Me.pDIC.Size = New System.Drawing.Size(400, 255)
        Me.pDIC.TabIndex = 14
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox5.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox5.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox5.TabIndex = 21
        Me.PictureBox5.TabStop = False
        '
        'tbDICName
        '
        Me.tbDICName.BackColor = System.Drawing.Color.White
        Me.tbDICName.Enabled = False
        Me.tbDICName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDICName.ForeColor = System.Drawing.Color.Black
        Me.tbDICName.Location = New System.Drawing.Point(140, 92)
        Me.tbDICName.MaxLength = 20
        Me.tbDICName.Name = "tbDICName"
        Me.tbDICName.Size = New System.Drawing.Size(196, 26)
        Me.tbDICName.TabIndex = 8
        Me.tbDICName.Text = "Auxiliary Input C"
        '
        'lbDICName
        '
        Me.lbDICName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDICName.Location = New System.Drawing.Point(3, 92)
        Me.lbDICName.Name = "lbDICName"
        Me.lbDICName.Size = New System.Drawing.Size(130, 25)
        Me.lbDICName.TabIndex = 15
        Me.lbDICName.Text = "Name"
        Me.lbDICName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDICName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(206, 220)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 22)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "sec"
        '
        'udDICDelay
        '
        Me.udDICDelay.BackColor = System.Drawing.Color.White
        Me.udDICDelay.Enabled = False
        Me.udDICDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDICDelay.ForeColor = System.Drawing.Color.Black
        Me.udDICDelay.Location = New System.Drawing.Point(140, 216)
        Me.udDICDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDICDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDICDelay.Name = "udDICDelay"
        Me.udDICDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDICDelay.TabIndex = 12
        Me.udDICDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbDICActiv
        '
        Me.cbDICActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDICActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDICActiv.Enabled = False
        Me.cbDICActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDICActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDICActiv.FormattingEnabled = True
        Me.cbDICActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDICActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDICActiv.Name = "cbDICActiv"
        Me.cbDICActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDICActiv.TabIndex = 11
        '
        'cbDICAction
        '
        Me.cbDICAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDICAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDICAction.Enabled = False
        Me.cbDICAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDICAction.ForeColor = System.Drawing.Color.Black
        Me.cbDICAction.FormattingEnabled = True
        Me.cbDICAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDICAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDICAction.Name = "cbDICAction"
        Me.cbDICAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDICAction.TabIndex = 10
        '
        'cbDICPolarity
        '
        Me.cbDICPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDICPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDICPolarity.Enabled = False
        Me.cbDICPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDICPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDICPolarity.FormattingEnabled = True
        Me.cbDICPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDICPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDICPolarity.Name = "cbDICPolarity"
        Me.cbDICPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDICPolarity.TabIndex = 9
        '
        'cbDICSource
        '
        Me.cbDICSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDICSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDICSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDICSource.ForeColor = System.Drawing.Color.Black
        Me.cbDICSource.FormattingEnabled = True
        Me.cbDICSource.IntegralHeight = False
        Me.cbDICSource.Location = New System.Drawing.Point(140, 60)
        Me.cbDICSource.MaxDropDownItems = 10
        Me.cbDICSource.Name = "cbDICSource"
        Me.cbDICSource.Size = New System.Drawing.Size(250, 30)
        Me.cbDICSource.TabIndex = 7
        '
        'lbDICDelay
        '
        Me.lbDICDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDICDelay.Location = New System.Drawing.Point(3, 220)
        Me.lbDICDelay.Name = "lbDICDelay"
        Me.lbDICDelay.Size = New System.Drawing.Size(130, 25)
        Me.lbDICDelay.TabIndex = 6
        Me.lbDICDelay.Text = "Activation Delay"
        Me.lbDICDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDICDelay, "Time duration after which the controller takes the set action, when the input is" & _
        " sensed continously active")
        '
        'lbDICActiv
        '
        Me.lbDICActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDICActiv.Location = New System.Drawing.Point(3, 188)
        Me.lbDICActiv.Name = "lbDICActiv"
        Me.lbDICActiv.Size = New System.Drawing.Size(130, 25)
        Me.lbDICActiv.TabIndex = 5
        Me.lbDICActiv.Text = "Activation"
        Me.lbDICActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDICActiv, "Select instance to start monitoring the digital input ")
        '
        'lbDICAction
        '
        Me.lbDICAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDICAction.Location = New System.Drawing.Point(3, 156)
        Me.lbDICAction.Name = "lbDICAction"
        Me.lbDICAction.Size = New System.Drawing.Size(130, 25)
        Me.lbDICAction.TabIndex = 4
        Me.lbDICAction.Text = "Action"
        Me.lbDICAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDICAction, "Action to be taken once input is detected as active")
        '
        'lbDICPolarity
        '
        Me.lbDICPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDICPolarity.Location = New System.Drawing.Point(3, 124)
        Me.lbDICPolarity.Name = "lbDICPolarity"
        Me.lbDICPolarity.Size = New System.Drawing.Size(130, 25)
        Me.lbDICPolarity.TabIndex = 3
        Me.lbDICPolarity.Text = "Polarity"
        Me.lbDICPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDICPolarity, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground")
        '
        'lbDICSource
        '
        Me.lbDICSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDICSource.Location = New System.Drawing.Point(3, 60)
        Me.lbDICSource.Name = "lbDICSource"
        Me.lbDICSource.Size = New System.Drawing.Size(130, 25)
        Me.lbDICSource.TabIndex = 2
        Me.lbDICSource.Text = "Source"
        Me.lbDICSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDICSource, "Select an input source from the list")
        '
        'lbDIC
        '
        Me.lbDIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDIC.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbDIC.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIC.ForeColor = System.Drawing.Color.Black
        Me.lbDIC.Location = New System.Drawing.Point(0, 0)
        Me.lbDIC.Name = "lbDIC"
        Me.lbDIC.Size = New System.Drawing.Size(398, 53)
        Me.lbDIC.TabIndex = 1
        Me.lbDIC.Text = "DIGITAL INPUT C"
        Me.lbDIC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpDigD
        '
        Me.tpDigD.BackColor = System.Drawing.Color.White
        Me.tpDigD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDigD.Controls.Add(Me.pDID)
        Me.tpDigD.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpDigD.Location = New System.Drawing.Point(4, 27)
        Me.tpDigD.Name = "tpDigD"
        Me.tpDigD.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDigD.Size = New System.Drawing.Size(818, 519)
        Me.tpDigD.TabIndex = 3
        Me.tpDigD.Text = "Digital Input  D"
        '
        'pDID
        '
        Me.pDID.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pDID.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pDID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDID.Controls.Add(Me.PictureBox4)
        Me.pDID.Controls.Add(Me.tbDIDName)
        Me.pDID.Controls.Add(Me.lbDIDName)
        Me.pDID.Controls.Add(Me.Label4)
        Me.pDID.Controls.Add(Me.udDIDDelay)
        Me.pDID.Controls.Add(Me.cbDIDActiv)
        Me.pDID.Controls.Add(Me.cbDIDAction)
        Me.pDID.Controls.Add(Me.cbDIDPolarity)
        Me.pDID.Controls.Add(Me.cbDIDSource)
        Me.pDID.Controls.Add(Me.lbDIDDelay)
        Me.pDID.Controls.Add(Me.lbDIDActiv)
        Me.pDID.Controls.Add(Me.lbDIDAction)
        Me.pDID.Controls.Add(Me.lbDIDPolarity)
        Me.pDID.Controls.Add(Me.lbDIDSource)
        Me.pDID.Controls.Add(Me.lbDID)
        Me.pDID.ForeColor = System.Drawing.Color.Black
        Me.pDID.Location = New System.Drawing.Point(208, 130)
        Me.pDID.Name = "pDID"
        Me.pDID.Size = New System.Drawing.Size(400, 255)
        Me.pDID.TabIndex = 14
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox4.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox4.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox4.TabIndex = 20
        Me.PictureBox4.TabStop = False
        '
        'tbDIDName
        '
        Me.tbDIDName.BackColor = System.Drawing.Color.White
        Me.tbDIDName.Enabled = False
        Me.tbDIDName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIDName.ForeColor = System.Drawing.Color.Black
        Me.tbDIDName.Location = New System.Drawing.Point(140, 92)
        Me.tbDIDName.MaxLength = 20
        Me.tbDIDName.Name = "tbDIDName"
        Me.tbDIDName.Size = New System.Drawing.Size(196, 26)
        Me.tbDIDName.TabIndex = 8
        Me.tbDIDName.Text = "Auxiliary Input D"
        '
        'lbDIDName
        '
        Me.lbDIDName.BackColor = System.Drawing.Color.Transparent
        Me.lbDIDName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIDName.ForeColor = System.Drawing.Color.Black
        Me.lbDIDName.Location = New System.Drawing.Point(3, 92)
        Me.lbDIDName.Name = "lbDIDName"
        Me.lbDIDName.Size = New System.Drawing.Size(130, 25)
        Me.lbDIDName.TabIndex = 18
        Me.lbDIDName.Text = "Name"
        Me.lbDIDName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIDName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(206, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 22)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "sec"
        '
        'udDIDDelay
        '
        Me.udDIDDelay.BackColor = System.Drawing.Color.White
        Me.udDIDDelay.Enabled = False
        Me.udDIDDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDIDDelay.ForeColor = System.Drawing.Color.Black
        Me.udDIDDelay.Location = New System.Drawing.Point(140, 216)
        Me.udDIDDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIDDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDIDDelay.Name = "udDIDDelay"
        Me.udDIDDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIDDelay.TabIndex = 12
        Me.udDIDDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbDIDActiv
        '
        Me.cbDIDActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIDActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIDActiv.Enabled = False
        Me.cbDIDActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIDActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIDActiv.FormattingEnabled = True
        Me.cbDIDActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDIDActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDIDActiv.Name = "cbDIDActiv"
        Me.cbDIDActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDIDActiv.TabIndex = 11
        '
        'cbDIDAction
        '
        Me.cbDIDAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIDAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIDAction.Enabled = False
        Me.cbDIDAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIDAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIDAction.FormattingEnabled = True
        Me.cbDIDAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIDAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDIDAction.Name = "cbDIDAction"
        Me.cbDIDAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDIDAction.TabIndex = 10
        '
        'cbDIDPolarity
        '
        Me.cbDIDPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIDPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIDPolarity.Enabled = False
        Me.cbDIDPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIDPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIDPolarity.FormattingEnabled = True
        Me.cbDIDPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIDPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDIDPolarity.Name = "cbDIDPolarity"
        Me.cbDIDPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDIDPolarity.TabIndex = 9
        '
        'cbDIDSource
        '
        Me.cbDIDSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIDSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIDSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIDSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIDSource.FormattingEnabled = True
        Me.cbDIDSource.IntegralHeight = False
        Me.cbDIDSource.Location = New System.Drawing.Point(140, 60)
        Me.cbDIDSource.MaxDropDownItems = 10
        Me.cbDIDSource.Name = "cbDIDSource"
        Me.cbDIDSource.Size = New System.Drawing.Size(250, 30)
        Me.cbDIDSource.TabIndex = 7
        '
        'lbDIDDelay
        '
        Me.lbDIDDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDIDDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIDDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDIDDelay.Location = New System.Drawing.Point(3, 220)
        Me.lbDIDDelay.Name = "lbDIDDelay"
        Me.lbDIDDelay.Size = New System.Drawing.Size(130, 25)
        Me.lbDIDDelay.TabIndex = 6
        Me.lbDIDDelay.Text = "Activation Delay"
        Me.lbDIDDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIDDelay, "Time duration after which the controller takes the set action, when the input is" & _
        " sensed continously active")
        '
        'lbDIDActiv
        '
        Me.lbDIDActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDIDActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIDActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDIDActiv.Location = New System.Drawing.Point(3, 188)
        Me.lbDIDActiv.Name = "lbDIDActiv"
        Me.lbDIDActiv.Size = New System.Drawing.Size(130, 25)
        Me.lbDIDActiv.TabIndex = 5
        Me.lbDIDActiv.Text = "Activation"
        Me.lbDIDActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIDActiv, "Select instance to start monitoring the digital input ")
        '
        'lbDIDAction
        '
        Me.lbDIDAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDIDAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIDAction.ForeColor = System.Drawing.Color.Black
        Me.lbDIDAction.Location = New System.Drawing.Point(3, 156)
        Me.lbDIDAction.Name = "lbDIDAction"
        Me.lbDIDAction.Size = New System.Drawing.Size(130, 25)
        Me.lbDIDAction.TabIndex = 4
        Me.lbDIDAction.Text = "Action"
        Me.lbDIDAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIDAction, "Action to be taken once input is detected as active")
        '
        'lbDIDPolarity
        '
        Me.lbDIDPolarity.BackColor = System.Drawing.Color.Transparent
        Me.lbDIDPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIDPolarity.ForeColor = System.Drawing.Color.Black
        Me.lbDIDPolarity.Location = New System.Drawing.Point(3, 124)
        Me.lbDIDPolarity.Name = "lbDIDPolarity"
        Me.lbDIDPolarity.Size = New System.Drawing.Size(130, 25)
        Me.lbDIDPolarity.TabIndex = 3
        Me.lbDIDPolarity.Text = "Polarity"
        Me.lbDIDPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIDPolarity, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground")
        '
        'lbDIDSource
        '
        Me.lbDIDSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDIDSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIDSource.ForeColor = System.Drawing.Color.Black
        Me.lbDIDSource.Location = New System.Drawing.Point(3, 60)
        Me.lbDIDSource.Name = "lbDIDSource"
        Me.lbDIDSource.Size = New System.Drawing.Size(130, 25)
        Me.lbDIDSource.TabIndex = 2
        Me.lbDIDSource.Text = "Source"
        Me.lbDIDSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIDSource, "Select an input source from the list")
        '
        'lbDID
        '
        Me.lbDID.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDID.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbDID.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbDID.ForeColor = System.Drawing.Color.Black
        Me.lbDID.Location = New System.Drawing.Point(0, 0)
        Me.lbDID.Name = "lbDID"
        Me.lbDID.Size = New System.Drawing.Size(398, 53)
        Me.lbDID.TabIndex = 1
        Me.lbDID.Text = "DIGITAL INPUT D"
        Me.lbDID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpDigE
        '
        Me.tpDigE.BackColor = System.Drawing.Color.White
        Me.tpDigE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDigE.Controls.Add(Me.pDIE)
        Me.tpDigE.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpDigE.Location = New System.Drawing.Point(4, 27)
        Me.tpDigE.Name = "tpDigE"
        Me.tpDigE.Size = New System.Drawing.Size(818, 519)
        Me.tpDigE.TabIndex = 4
        Me.tpDigE.Text = "Digital Input  E"
        '
        'pDIE
        '
        Me.pDIE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pDIE.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pDIE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDIE.Controls.Add(Me.PictureBox3)
        Me.pDIE.Controls.Add(Me.tbDIEName)
        Me.pDIE.Controls.Add(Me.lbDIEName)
        Me.pDIE.Controls.Add(Me.Label5)
        Me.pDIE.Controls.Add(Me.udDIEDelay)
        Me.pDIE.Controls.Add(Me.cbDIEActiv)
        Me.pDIE.Controls.Add(Me.cbDIEAction)
        Me.pDIE.Controls.Add(Me.cbDIEPolarity)
        Me.pDIE.Controls.Add(Me.cbDIESource)
        Me.pDIE.Controls.Add(Me.lbDIEDelay)
        Me.pDIE.Controls.Add(Me.lbDIEActiv)
        Me.pDIE.Controls.Add(Me.lbDIEAction)
        Me.pDIE.Controls.Add(Me.lbDIEPolarity)
        Me.pDIE.Controls.Add(Me.lbDIESource)
        Me.pDIE.Controls.Add(Me.lbDIE)
        Me.pDIE.ForeColor = System.Drawing.Color.Black
        Me.pDIE.Location = New System.Drawing.Point(208, 131)
        Me.pDIE.Name = "pDIE"
        Me.pDIE.Size = New System.Drawing.Size(400, 255)
        Me.pDIE.TabIndex = 15
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox3.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox3.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox3.TabIndex = 20
        Me.PictureBox3.TabStop = False
        '
        'tbDIEName
        '
        Me.tbDIEName.BackColor = System.Drawing.Color.White
        Me.tbDIEName.Enabled = False
        Me.tbDIEName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIEName.ForeColor = System.Drawing.Color.Black
        Me.tbDIEName.Location = New System.Drawing.Point(140, 92)
        Me.tbDIEName.MaxLength = 20
        Me.tbDIEName.Name = "tbDIEName"
        Me.tbDIEName.Size = New System.Drawing.Size(196, 26)
        Me.tbDIEName.TabIndex = 8
        Me.tbDIEName.Text = "Auxiliary Input E"
        '
        'lbDIEName
        '
        Me.lbDIEName.BackColor = System.Drawing.Color.Transparent
        Me.lbDIEName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIEName.ForeColor = System.Drawing.Color.Black
        Me.lbDIEName.Location = New System.Drawing.Point(3, 92)
        Me.lbDIEName.Name = "lbDIEName"
        Me.lbDIEName.Size = New System.Drawing.Size(130, 25)
        Me.lbDIEName.TabIndex = 18
        Me.lbDIEName.Text = "Name"
        Me.lbDIEName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIEName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(206, 220)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 22)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "sec"
        '
        'udDIEDelay
        '
        Me.udDIEDelay.BackColor = System.Drawing.Color.White
        Me.udDIEDelay.Enabled = False
        Me.udDIEDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDIEDelay.ForeColor = System.Drawing.Color.Black
        Me.udDIEDelay.Location = New System.Drawing.Point(140, 216)
        Me.udDIEDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIEDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDIEDelay.Name = "udDIEDelay"
        Me.udDIEDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIEDelay.TabIndex = 12
        Me.udDIEDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbDIEActiv
        '
        Me.cbDIEActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIEActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIEActiv.Enabled = False
        Me.cbDIEActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIEActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIEActiv.FormattingEnabled = True
        Me.cbDIEActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDIEActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDIEActiv.Name = "cbDIEActiv"
        Me.cbDIEActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDIEActiv.TabIndex = 11
        '
        'cbDIEAction
        '
        Me.cbDIEAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIEAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIEAction.Enabled = False
        Me.cbDIEAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIEAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIEAction.FormattingEnabled = True
        Me.cbDIEAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIEAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDIEAction.Name = "cbDIEAction"
        Me.cbDIEAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDIEAction.TabIndex = 10
        '
        'cbDIEPolarity
        '
        Me.cbDIEPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIEPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIEPolarity.Enabled = False
        Me.cbDIEPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIEPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIEPolarity.FormattingEnabled = True
        Me.cbDIEPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIEPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDIEPolarity.Name = "cbDIEPolarity"
        Me.cbDIEPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDIEPolarity.TabIndex = 9
        '
        'cbDIESource
        '
        Me.cbDIESource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIESource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIESource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIESource.ForeColor = System.Drawing.Color.Black
        Me.cbDIESource.FormattingEnabled = True
        Me.cbDIESource.IntegralHeight = False
        Me.cbDIESource.Location = New System.Drawing.Point(140, 60)
        Me.cbDIESource.MaxDropDownItems = 10
        Me.cbDIESource.Name = "cbDIESource"
        Me.cbDIESource.Size = New System.Drawing.Size(250, 30)
        Me.cbDIESource.TabIndex = 7
        '
        'lbDIEDelay
        '
        Me.lbDIEDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDIEDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIEDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDIEDelay.Location = New System.Drawing.Point(3, 220)
        Me.lbDIEDelay.Name = "lbDIEDelay"
        Me.lbDIEDelay.Size = New System.Drawing.Size(130, 25)
        Me.lbDIEDelay.TabIndex = 6
        Me.lbDIEDelay.Text = "Activation Delay"
        Me.lbDIEDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIEDelay, "Time duration after which the controller takes the set action, when the input is" & _
        " sensed continously active" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbDIEActiv
        '
        Me.lbDIEActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDIEActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIEActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDIEActiv.Location = New System.Drawing.Point(3, 188)
        Me.lbDIEActiv.Name = "lbDIEActiv"
        Me.lbDIEActiv.Size = New System.Drawing.Size(130, 25)
        Me.lbDIEActiv.TabIndex = 5
        Me.lbDIEActiv.Text = "Activation"
        Me.lbDIEActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIEActiv, "Select instance to start monitoring the digital input ")
        '
        'lbDIEAction
        '
        Me.lbDIEAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDIEAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIEAction.ForeColor = System.Drawing.Color.Black
        Me.lbDIEAction.Location = New System.Drawing.Point(3, 156)
        Me.lbDIEAction.Name = "lbDIEAction"
        Me.lbDIEAction.Size = New System.Drawing.Size(130, 25)
        Me.lbDIEAction.TabIndex = 4
        Me.lbDIEAction.Text = "Action"
        Me.lbDIEAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIEAction, "Action to be taken once input is detected as active" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbDIEPolarity
        '
        Me.lbDIEPolarity.BackColor = System.Drawing.Color.Transparent
        Me.lbDIEPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIEPolarity.ForeColor = System.Drawing.Color.Black
        Me.lbDIEPolarity.Location = New System.Drawing.Point(3, 124)
        Me.lbDIEPolarity.Name = "lbDIEPolarity"
        Me.lbDIEPolarity.Size = New System.Drawing.Size(130, 25)
        Me.lbDIEPolarity.TabIndex = 3
        Me.lbDIEPolarity.Text = "Polarity"
        Me.lbDIEPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIEPolarity, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground")
        '
        'lbDIESource
        '
        Me.lbDIESource.BackColor = System.Drawing.Color.Transparent
        Me.lbDIESource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIESource.ForeColor = System.Drawing.Color.Black
        Me.lbDIESource.Location = New System.Drawing.Point(3, 60)
        Me.lbDIESource.Name = "lbDIESource"
        Me.lbDIESource.Size = New System.Drawing.Size(130, 25)
        Me.lbDIESource.TabIndex = 2
        Me.lbDIESource.Text = "Source"
        Me.lbDIESource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDIESource, "Select an input source from the list")
        '
        'lbDIE
        '
        Me.lbDIE.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDIE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDIE.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbDIE.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbDIE.ForeColor = System.Drawing.Color.Black
        Me.lbDIE.Location = New System.Drawing.Point(0, 0)
        Me.lbDIE.Name = "lbDIE"
        Me.lbDIE.Size = New System.Drawing.Size(398, 53)
        Me.lbDIE.TabIndex = 1
        Me.lbDIE.Text = "DIGITAL INPUT E"
        Me.lbDIE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpDigF
        '
        Me.tpDigF.BackColor = System.Drawing.Color.White
        Me.tpDigF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDigF.Controls.Add(Me.Panel1)
        Me.tpDigF.Location = New System.Drawing.Point(4, 27)
        Me.tpDigF.Name = "tpDigF"
        Me.tpDigF.Size = New System.Drawing.Size(818, 519)
        Me.tpDigF.TabIndex = 5
        Me.tpDigF.Text = "Digital Input F"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox6)
        Me.Panel1.Controls.Add(Me.tbDI2FName)
        Me.Panel1.Controls.Add(Me.lbDI2FName)
        Me.Panel1.Controls.Add(Me.udDI2FDelayUnit)
        Me.Panel1.Controls.Add(Me.udDI2FDelay)
        Me.Panel1.Controls.Add(Me.cbDI2FActiv)
        Me.Panel1.Controls.Add(Me.cbDI2FAction)
        Me.Panel1.Controls.Add(Me.cbDI2FPolarity)
        Me.Panel1.Controls.Add(Me.cbDI2FSource)
        Me.Panel1.Controls.Add(Me.lbDI2FDelay)
        Me.Panel1.Controls.Add(Me.lbDI2FActiv)
        Me.Panel1.Controls.Add(Me.lbDI2FAction)
        Me.Panel1.Controls.Add(Me.lbDI2FPolarity)
        Me.Panel1.Controls.Add(Me.lbDI2FSource)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(208, 130)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 255)
        Me.Panel1.TabIndex = 17
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox6.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox6.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox6.TabIndex = 20
        Me.PictureBox6.TabStop = False
        '
        'tbDI2FName
        '
        Me.tbDI2FName.BackColor = System.Drawing.Color.White
        Me.tbDI2FName.Enabled = False
        Me.tbDI2FName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDI2FName.ForeColor = System.Drawing.Color.Black
        Me.tbDI2FName.Location = New System.Drawing.Point(140, 92)
        Me.tbDI2FName.MaxLength = 20
        Me.tbDI2FName.Name = "tbDI2FName"
        Me.tbDI2FName.Size = New System.Drawing.Size(196, 26)
        Me.tbDI2FName.TabIndex = 8
        Me.tbDI2FName.Text = "Auxiliary Input F"
        '
        'lbDI2FName
        '
        Me.lbDI2FName.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2FName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2FName.ForeColor = System.Drawing.Color.Black
        Me.lbDI2FName.Location = New System.Drawing.Point(3, 92)
        Me.lbDI2FName.Name = "lbDI2FName"
        Me.lbDI2FName.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2FName.TabIndex = 18
        Me.lbDI2FName.Text = "Name"
        Me.lbDI2FName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2FName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'udDI2FDelayUnit
        '
        Me.udDI2FDelayUnit.AutoSize = True
        Me.udDI2FDelayUnit.BackColor = System.Drawing.Color.Transparent
        Me.udDI2FDelayUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDI2FDelayUnit.ForeColor = System.Drawing.Color.Black
        Me.udDI2FDelayUnit.Location = New System.Drawing.Point(206, 220)
        Me.udDI2FDelayUnit.Name = "udDI2FDelayUnit"
        Me.udDI2FDelayUnit.Size = New System.Drawing.Size(33, 22)
        Me.udDI2FDelayUnit.TabIndex = 14
        Me.udDI2FDelayUnit.Text = "sec"
        '
        'udDI2FDelay
        '
        Me.udDI2FDelay.BackColor = System.Drawing.Color.White
        Me.udDI2FDelay.Enabled = False
        Me.udDI2FDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDI2FDelay.ForeColor = System.Drawing.Color.Black
        Me.udDI2FDelay.Location = New System.Drawing.Point(140, 216)
        Me.udDI2FDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDI2FDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDI2FDelay.Name = "udDI2FDelay"
        Me.udDI2FDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDI2FDelay.TabIndex = 12
        Me.udDI2FDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbDI2FActiv
        '
        Me.cbDI2FActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2FActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2FActiv.Enabled = False
        Me.cbDI2FActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2FActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDI2FActiv.FormattingEnabled = True
        Me.cbDI2FActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDI2FActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDI2FActiv.Name = "cbDI2FActiv"
        Me.cbDI2FActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2FActiv.TabIndex = 11
        '
        'cbDI2FAction
        '
        Me.cbDI2FAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2FAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2FAction.Enabled = False
        Me.cbDI2FAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2FAction.ForeColor = System.Drawing.Color.Black
        Me.cbDI2FAction.FormattingEnabled = True
        Me.cbDI2FAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDI2FAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDI2FAction.Name = "cbDI2FAction"
        Me.cbDI2FAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2FAction.TabIndex = 10
        '
        'cbDI2FPolarity
        '
        Me.cbDI2FPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2FPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2FPolarity.Enabled = False
        Me.cbDI2FPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2FPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDI2FPolarity.FormattingEnabled = True
        Me.cbDI2FPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDI2FPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDI2FPolarity.Name = "cbDI2FPolarity"
        Me.cbDI2FPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2FPolarity.TabIndex = 9
        '
        'cbDI2FSource
        '
        Me.cbDI2FSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2FSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2FSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2FSource.ForeColor = System.Drawing.Color.Black
        Me.cbDI2FSource.FormattingEnabled = True
        Me.cbDI2FSource.IntegralHeight = False
        Me.cbDI2FSource.Location = New System.Drawing.Point(140, 60)
        Me.cbDI2FSource.MaxDropDownItems = 10
        Me.cbDI2FSource.Name = "cbDI2FSource"
        Me.cbDI2FSource.Size = New System.Drawing.Size(250, 30)
        Me.cbDI2FSource.TabIndex = 7
        '
        'lbDI2FDelay
        '
        Me.lbDI2FDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2FDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2FDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDI2FDelay.Location = New System.Drawing.Point(3, 220)
        Me.lbDI2FDelay.Name = "lbDI2FDelay"
        Me.lbDI2FDelay.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2FDelay.TabIndex = 6
        Me.lbDI2FDelay.Text = "Activation Delay"
        Me.lbDI2FDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2FDelay, "Time duration after which the controller takes the set action, when the input is" & _
        " sensed continously active" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbDI2FActiv
        '
        Me.lbDI2FActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2FActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2FActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDI2FActiv.Location = New System.Drawing.Point(3, 188)
        Me.lbDI2FActiv.Name = "lbDI2FActiv"
        Me.lbDI2FActiv.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2FActiv.TabIndex = 5
        Me.lbDI2FActiv.Text = "Activation"
        Me.lbDI2FActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2FActiv, "Select instance to start monitoring the digital input ")
        '
        'lbDI2FAction
        '
        Me.lbDI2FAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2FAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2FAction.ForeColor = System.Drawing.Color.Black
        Me.lbDI2FAction.Location = New System.Drawing.Point(3, 156)
        Me.lbDI2FAction.Name = "lbDI2FAction"
        Me.lbDI2FAction.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2FAction.TabIndex = 4
        Me.lbDI2FAction.Text = "Action"
        Me.lbDI2FAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2FAction, "Action to be taken once input is detected as active")
        '
        'lbDI2FPolarity
        '
        Me.lbDI2FPolarity.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2FPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2FPolarity.ForeColor = System.Drawing.Color.Black
        Me.lbDI2FPolarity.Location = New System.Drawing.Point(3, 124)
        Me.lbDI2FPolarity.Name = "lbDI2FPolarity"
        Me.lbDI2FPolarity.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2FPolarity.TabIndex = 3
        Me.lbDI2FPolarity.Text = "Polarity"
        Me.lbDI2FPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2FPolarity, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground")
        '
        'lbDI2FSource
        '
        Me.lbDI2FSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2FSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2FSource.ForeColor = System.Drawing.Color.Black
        Me.lbDI2FSource.Location = New System.Drawing.Point(3, 60)
        Me.lbDI2FSource.Name = "lbDI2FSource"
        Me.lbDI2FSource.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2FSource.TabIndex = 2
        Me.lbDI2FSource.Text = "Source"
        Me.lbDI2FSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2FSource, "Select an input source from the list")
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(398, 53)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "DIGITAL INPUT F"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpDigG
        '
        Me.tpDigG.BackColor = System.Drawing.Color.White
        Me.tpDigG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDigG.Controls.Add(Me.pDI2G)
        Me.tpDigG.Location = New System.Drawing.Point(4, 27)
        Me.tpDigG.Name = "tpDigG"
        Me.tpDigG.Size = New System.Drawing.Size(818, 519)
        Me.tpDigG.TabIndex = 6
        Me.tpDigG.Text = "Digital Input G"
        '
        'pDI2G
        '
        Me.pDI2G.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pDI2G.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pDI2G.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDI2G.Controls.Add(Me.PictureBox7)
        Me.pDI2G.Controls.Add(Me.tbDI2GName)
        Me.pDI2G.Controls.Add(Me.lbDI2GName)
        Me.pDI2G.Controls.Add(Me.udDI2GDelayUnit)
        Me.pDI2G.Controls.Add(Me.udDI2GDelay)
        Me.pDI2G.Controls.Add(Me.cbDI2GActiv)
        Me.pDI2G.Controls.Add(Me.cbDI2GAction)
        Me.pDI2G.Controls.Add(Me.cbDI2GPolarity)
        Me.pDI2G.Controls.Add(Me.cbDI2GSource)
        Me.pDI2G.Controls.Add(Me.lbDI2GDelay)
        Me.pDI2G.Controls.Add(Me.lbDI2GActiv)
        Me.pDI2G.Controls.Add(Me.lbDI2GAction)
        Me.pDI2G.Controls.Add(Me.lbDI2GPolarity)
        Me.pDI2G.Controls.Add(Me.lbDI2GSource)
        Me.pDI2G.Controls.Add(Me.Label21)
        Me.pDI2G.ForeColor = System.Drawing.Color.Black
        Me.pDI2G.Location = New System.Drawing.Point(208, 130)
        Me.pDI2G.Name = "pDI2G"
        Me.pDI2G.Size = New System.Drawing.Size(400, 255)
        Me.pDI2G.TabIndex = 17
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox7.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox7.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox7.TabIndex = 20
        Me.PictureBox7.TabStop = False
        '
        'tbDI2GName
        '
        Me.tbDI2GName.BackColor = System.Drawing.Color.White
        Me.tbDI2GName.Enabled = False
        Me.tbDI2GName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDI2GName.ForeColor = System.Drawing.Color.Black
        Me.tbDI2GName.Location = New System.Drawing.Point(140, 91)
        Me.tbDI2GName.MaxLength = 20
        Me.tbDI2GName.Name = "tbDI2GName"
        Me.tbDI2GName.Size = New System.Drawing.Size(196, 26)
        Me.tbDI2GName.TabIndex = 8
        Me.tbDI2GName.Text = "Auxiliary Input G"
        '
        'lbDI2GName
        '
        Me.lbDI2GName.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2GName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2GName.ForeColor = System.Drawing.Color.Black
        Me.lbDI2GName.Location = New System.Drawing.Point(3, 92)
        Me.lbDI2GName.Name = "lbDI2GName"
        Me.lbDI2GName.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2GName.TabIndex = 18
        Me.lbDI2GName.Text = "Name"
        Me.lbDI2GName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2GName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'udDI2GDelayUnit
        '
        Me.udDI2GDelayUnit.AutoSize = True
        Me.udDI2GDelayUnit.BackColor = System.Drawing.Color.Transparent
        Me.udDI2GDelayUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDI2GDelayUnit.ForeColor = System.Drawing.Color.Black
        Me.udDI2GDelayUnit.Location = New System.Drawing.Point(206, 220)
        Me.udDI2GDelayUnit.Name = "udDI2GDelayUnit"
        Me.udDI2GDelayUnit.Size = New System.Drawing.Size(33, 22)
        Me.udDI2GDelayUnit.TabIndex = 14
        Me.udDI2GDelayUnit.Text = "sec"
        '
        'udDI2GDelay
        '
        Me.udDI2GDelay.BackColor = System.Drawing.Color.White
        Me.udDI2GDelay.Enabled = False
        Me.udDI2GDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDI2GDelay.ForeColor = System.Drawing.Color.Black
        Me.udDI2GDelay.Location = New System.Drawing.Point(140, 216)
        Me.udDI2GDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDI2GDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDI2GDelay.Name = "udDI2GDelay"
        Me.udDI2GDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDI2GDelay.TabIndex = 12
        Me.udDI2GDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbDI2GActiv
        '
        Me.cbDI2GActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2GActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2GActiv.Enabled = False
        Me.cbDI2GActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2GActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDI2GActiv.FormattingEnabled = True
        Me.cbDI2GActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDI2GActiv.Location = New System.Drawing.Point(140, 183)
        Me.cbDI2GActiv.Name = "cbDI2GActiv"
        Me.cbDI2GActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2GActiv.TabIndex = 11
        '
        'cbDI2GAction
        '
        Me.cbDI2GAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2GAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2GAction.Enabled = False
        Me.cbDI2GAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2GAction.ForeColor = System.Drawing.Color.Black
        Me.cbDI2GAction.FormattingEnabled = True
        Me.cbDI2GAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDI2GAction.Location = New System.Drawing.Point(140, 151)
        Me.cbDI2GAction.Name = "cbDI2GAction"
        Me.cbDI2GAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2GAction.TabIndex = 10
        '
        'cbDI2GPolarity
        '
        Me.cbDI2GPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2GPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2GPolarity.Enabled = False
        Me.cbDI2GPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2GPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDI2GPolarity.FormattingEnabled = True
        Me.cbDI2GPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDI2GPolarity.Location = New System.Drawing.Point(140, 119)
        Me.cbDI2GPolarity.Name = "cbDI2GPolarity"
        Me.cbDI2GPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2GPolarity.TabIndex = 9
        '
        'cbDI2GSource
        '
        Me.cbDI2GSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2GSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2GSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2GSource.ForeColor = System.Drawing.Color.Black
        Me.cbDI2GSource.FormattingEnabled = True
        Me.cbDI2GSource.IntegralHeight = False
        Me.cbDI2GSource.Location = New System.Drawing.Point(140, 60)
        Me.cbDI2GSource.MaxDropDownItems = 10
        Me.cbDI2GSource.Name = "cbDI2GSource"
        Me.cbDI2GSource.Size = New System.Drawing.Size(250, 30)
        Me.cbDI2GSource.TabIndex = 7
        '
        'lbDI2GDelay
        '
        Me.lbDI2GDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2GDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2GDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDI2GDelay.Location = New System.Drawing.Point(3, 220)
        Me.lbDI2GDelay.Name = "lbDI2GDelay"
        Me.lbDI2GDelay.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2GDelay.TabIndex = 6
        Me.lbDI2GDelay.Text = "Activation Delay"
        Me.lbDI2GDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2GDelay, "Time duration after which the controller takes the set action, when the input is" & _
        " sensed continously active")
        '
        'lbDI2GActiv
        '
        Me.lbDI2GActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2GActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2GActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDI2GActiv.Location = New System.Drawing.Point(3, 188)
        Me.lbDI2GActiv.Name = "lbDI2GActiv"
        Me.lbDI2GActiv.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2GActiv.TabIndex = 5
        Me.lbDI2GActiv.Text = "Activation"
        Me.lbDI2GActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2GActiv, "Select instance to start monitoring the digital input ")
        '
        'lbDI2GAction
        '
        Me.lbDI2GAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2GAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2GAction.ForeColor = System.Drawing.Color.Black
        Me.lbDI2GAction.Location = New System.Drawing.Point(3, 156)
        Me.lbDI2GAction.Name = "lbDI2GAction"
        Me.lbDI2GAction.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2GAction.TabIndex = 4
        Me.lbDI2GAction.Text = "Action"
        Me.lbDI2GAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2GAction, "Action to be taken once input is detected as active")
        '
        'lbDI2GPolarity
        '
        Me.lbDI2GPolarity.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2GPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2GPolarity.ForeColor = System.Drawing.Color.Black
        Me.lbDI2GPolarity.Location = New System.Drawing.Point(3, 124)
        Me.lbDI2GPolarity.Name = "lbDI2GPolarity"
        Me.lbDI2GPolarity.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2GPolarity.TabIndex = 3
        Me.lbDI2GPolarity.Text = "Polarity"
        Me.lbDI2GPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2GPolarity, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbDI2GSource
        '
        Me.lbDI2GSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2GSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2GSource.ForeColor = System.Drawing.Color.Black
        Me.lbDI2GSource.Location = New System.Drawing.Point(3, 60)
        Me.lbDI2GSource.Name = "lbDI2GSource"
        Me.lbDI2GSource.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2GSource.TabIndex = 2
        Me.lbDI2GSource.Text = "Source"
        Me.lbDI2GSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2GSource, "Select an input source from the list")
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label21.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(398, 53)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "DIGITAL INPUT G"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpDigH
        '
        Me.tpDigH.BackColor = System.Drawing.Color.White
        Me.tpDigH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDigH.Controls.Add(Me.pDI2H)
        Me.tpDigH.Location = New System.Drawing.Point(4, 27)
        Me.tpDigH.Name = "tpDigH"
        Me.tpDigH.Size = New System.Drawing.Size(818, 519)
        Me.tpDigH.TabIndex = 7
        Me.tpDigH.Text = "Digital Input H"
        '
        'pDI2H
        '
        Me.pDI2H.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pDI2H.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pDI2H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDI2H.Controls.Add(Me.PictureBox8)
        Me.pDI2H.Controls.Add(Me.tbDI2HName)
        Me.pDI2H.Controls.Add(Me.lbDI2HName)
        Me.pDI2H.Controls.Add(Me.lblDI2HDelayUnit)
        Me.pDI2H.Controls.Add(Me.udDI2HDelay)
        Me.pDI2H.Controls.Add(Me.cbDI2HActiv)
        Me.pDI2H.Controls.Add(Me.cbDI2HAction)
        Me.pDI2H.Controls.Add(Me.cbDI2HPolarity)
        Me.pDI2H.Controls.Add(Me.cbDI2HSource)
        Me.pDI2H.Controls.Add(Me.lbDI2HDelay)
        Me.pDI2H.Controls.Add(Me.lbDI2HActiv)
        Me.pDI2H.Controls.Add(Me.lbDI2HAction)
        Me.pDI2H.Controls.Add(Me.lbDI2HPolarity)
        Me.pDI2H.Controls.Add(Me.lbDI2HSource)
        Me.pDI2H.Controls.Add(Me.Label29)
        Me.pDI2H.ForeColor = System.Drawing.Color.Black
        Me.pDI2H.Location = New System.Drawing.Point(208, 130)
        Me.pDI2H.Name = "pDI2H"
        Me.pDI2H.Size = New System.Drawing.Size(400, 255)
        Me.pDI2H.TabIndex = 17
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox8.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox8.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox8.TabIndex = 20
        Me.PictureBox8.TabStop = False
        '
        'tbDI2HName
        '
        Me.tbDI2HName.BackColor = System.Drawing.Color.White
        Me.tbDI2HName.Enabled = False
        Me.tbDI2HName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDI2HName.ForeColor = System.Drawing.Color.Black
        Me.tbDI2HName.Location = New System.Drawing.Point(140, 92)
        Me.tbDI2HName.MaxLength = 20
        Me.tbDI2HName.Name = "tbDI2HName"
        Me.tbDI2HName.Size = New System.Drawing.Size(196, 26)
        Me.tbDI2HName.TabIndex = 8
        Me.tbDI2HName.Text = "Auxiliary Input H"
        '
        'lbDI2HName
        '
        Me.lbDI2HName.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2HName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2HName.ForeColor = System.Drawing.Color.Black
        Me.lbDI2HName.Location = New System.Drawing.Point(3, 92)
        Me.lbDI2HName.Name = "lbDI2HName"
        Me.lbDI2HName.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2HName.TabIndex = 18
        Me.lbDI2HName.Text = "Name"
        Me.lbDI2HName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2HName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'lblDI2HDelayUnit
        '
        Me.lblDI2HDelayUnit.AutoSize = True
        Me.lblDI2HDelayUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblDI2HDelayUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDI2HDelayUnit.ForeColor = System.Drawing.Color.Black
        Me.lblDI2HDelayUnit.Location = New System.Drawing.Point(206, 220)
        Me.lblDI2HDelayUnit.Name = "lblDI2HDelayUnit"
        Me.lblDI2HDelayUnit.Size = New System.Drawing.Size(33, 22)
        Me.lblDI2HDelayUnit.TabIndex = 14
        Me.lblDI2HDelayUnit.Text = "sec"
        '
        'udDI2HDelay
        '
        Me.udDI2HDelay.BackColor = System.Drawing.Color.White
        Me.udDI2HDelay.Enabled = False
        Me.udDI2HDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDI2HDelay.ForeColor = System.Drawing.Color.Black
        Me.udDI2HDelay.Location = New System.Drawing.Point(140, 216)
        Me.udDI2HDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDI2HDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDI2HDelay.Name = "udDI2HDelay"
        Me.udDI2HDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDI2HDelay.TabIndex = 12
        Me.udDI2HDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbDI2HActiv
        '
        Me.cbDI2HActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2HActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2HActiv.Enabled = False
        Me.cbDI2HActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2HActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDI2HActiv.FormattingEnabled = True
        Me.cbDI2HActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDI2HActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDI2HActiv.Name = "cbDI2HActiv"
        Me.cbDI2HActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2HActiv.TabIndex = 11
        '
        'cbDI2HAction
        '
        Me.cbDI2HAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2HAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2HAction.Enabled = False
        Me.cbDI2HAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2HAction.ForeColor = System.Drawing.Color.Black
        Me.cbDI2HAction.FormattingEnabled = True
        Me.cbDI2HAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDI2HAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDI2HAction.Name = "cbDI2HAction"
        Me.cbDI2HAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2HAction.TabIndex = 10
        '
        'cbDI2HPolarity
        '
        Me.cbDI2HPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2HPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2HPolarity.Enabled = False
        Me.cbDI2HPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2HPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDI2HPolarity.FormattingEnabled = True
        Me.cbDI2HPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDI2HPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDI2HPolarity.Name = "cbDI2HPolarity"
        Me.cbDI2HPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2HPolarity.TabIndex = 9
        '
        'cbDI2HSource
        '
        Me.cbDI2HSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2HSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2HSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2HSource.ForeColor = System.Drawing.Color.Black
        Me.cbDI2HSource.FormattingEnabled = True
        Me.cbDI2HSource.IntegralHeight = False
        Me.cbDI2HSource.Location = New System.Drawing.Point(140, 60)
        Me.cbDI2HSource.MaxDropDownItems = 10
        Me.cbDI2HSource.Name = "cbDI2HSource"
        Me.cbDI2HSource.Size = New System.Drawing.Size(250, 30)
        Me.cbDI2HSource.TabIndex = 7
        '
        'lbDI2HDelay
        '
        Me.lbDI2HDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2HDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2HDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDI2HDelay.Location = New System.Drawing.Point(3, 220)
        Me.lbDI2HDelay.Name = "lbDI2HDelay"
        Me.lbDI2HDelay.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2HDelay.TabIndex = 6
        Me.lbDI2HDelay.Text = "Activation Delay"
        Me.lbDI2HDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2HDelay, "Time duration after which the controller takes the set action, when the input is" & _
        " sensed continously active")
        '
        'lbDI2HActiv
        '
        Me.lbDI2HActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2HActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2HActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDI2HActiv.Location = New System.Drawing.Point(3, 188)
        Me.lbDI2HActiv.Name = "lbDI2HActiv"
        Me.lbDI2HActiv.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2HActiv.TabIndex = 5
        Me.lbDI2HActiv.Text = "Activation"
        Me.lbDI2HActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2HActiv, "Select instance to start monitoring the digital input ")
        '
        'lbDI2HAction
        '
        Me.lbDI2HAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2HAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2HAction.ForeColor = System.Drawing.Color.Black
        Me.lbDI2HAction.Location = New System.Drawing.Point(3, 156)
        Me.lbDI2HAction.Name = "lbDI2HAction"
        Me.lbDI2HAction.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2HAction.TabIndex = 4
        Me.lbDI2HAction.Text = "Action"
        Me.lbDI2HAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2HAction, "Action to be taken once input is detected as active")
        '
        'lbDI2HPolarity
        '
        Me.lbDI2HPolarity.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2HPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2HPolarity.ForeColor = System.Drawing.Color.Black
        Me.lbDI2HPolarity.Location = New System.Drawing.Point(3, 124)
        Me.lbDI2HPolarity.Name = "lbDI2HPolarity"
        Me.lbDI2HPolarity.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2HPolarity.TabIndex = 3
        Me.lbDI2HPolarity.Text = "Polarity"
        Me.lbDI2HPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2HPolarity, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbDI2HSource
        '
        Me.lbDI2HSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2HSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2HSource.ForeColor = System.Drawing.Color.Black
        Me.lbDI2HSource.Location = New System.Drawing.Point(3, 60)
        Me.lbDI2HSource.Name = "lbDI2HSource"
        Me.lbDI2HSource.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2HSource.TabIndex = 2
        Me.lbDI2HSource.Text = "Source"
        Me.lbDI2HSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2HSource, "Select an input source from the list")
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label29.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(398, 53)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "DIGITAL INPUT H"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpDigI
        '
        Me.tpDigI.BackColor = System.Drawing.Color.White
        Me.tpDigI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDigI.Controls.Add(Me.pDI2I)
        Me.tpDigI.Location = New System.Drawing.Point(4, 27)
        Me.tpDigI.Name = "tpDigI"
        Me.tpDigI.Size = New System.Drawing.Size(818, 519)
        Me.tpDigI.TabIndex = 8
        Me.tpDigI.Text = "Digital Input I"
        '
        'pDI2I
        '
        Me.pDI2I.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pDI2I.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pDI2I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDI2I.Controls.Add(Me.PictureBox9)
        Me.pDI2I.Controls.Add(Me.tbDI2IName)
        Me.pDI2I.Controls.Add(Me.lbDI2IName)
        Me.pDI2I.Controls.Add(Me.lbDI2IDelayUnit)
        Me.pDI2I.Controls.Add(Me.udDI2IDelay)
        Me.pDI2I.Controls.Add(Me.cbDI2IActiv)
        Me.pDI2I.Controls.Add(Me.cbDI2IAction)
        Me.pDI2I.Controls.Add(Me.cbDI2IPolarity)
        Me.pDI2I.Controls.Add(Me.cbDI2ISource)
        Me.pDI2I.Controls.Add(Me.lbDI2IDelay)
        Me.pDI2I.Controls.Add(Me.lbDI2IActiv)
        Me.pDI2I.Controls.Add(Me.lbDI2IAction)
        Me.pDI2I.Controls.Add(Me.lbDI2IPolarity)
        Me.pDI2I.Controls.Add(Me.lbDI2ISource)
        Me.pDI2I.Controls.Add(Me.Label37)
        Me.pDI2I.ForeColor = System.Drawing.Color.Black
        Me.pDI2I.Location = New System.Drawing.Point(208, 130)
        Me.pDI2I.Name = "pDI2I"
        Me.pDI2I.Size = New System.Drawing.Size(400, 255)
        Me.pDI2I.TabIndex = 17
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox9.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox9.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox9.TabIndex = 20
        Me.PictureBox9.TabStop = False
        '
        'tbDI2IName
        '
        Me.tbDI2IName.BackColor = System.Drawing.Color.White
        Me.tbDI2IName.Enabled = False
        Me.tbDI2IName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDI2IName.ForeColor = System.Drawing.Color.Black
        Me.tbDI2IName.Location = New System.Drawing.Point(140, 92)
        Me.tbDI2IName.MaxLength = 20
        Me.tbDI2IName.Name = "tbDI2IName"
        Me.tbDI2IName.Size = New System.Drawing.Size(196, 26)
        Me.tbDI2IName.TabIndex = 8
        Me.tbDI2IName.Text = "Auxiliary Input I"
        '
        'lbDI2IName
        '
        Me.lbDI2IName.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2IName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2IName.ForeColor = System.Drawing.Color.Black
        Me.lbDI2IName.Location = New System.Drawing.Point(3, 92)
        Me.lbDI2IName.Name = "lbDI2IName"
        Me.lbDI2IName.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2IName.TabIndex = 18
        Me.lbDI2IName.Text = "Name"
        Me.lbDI2IName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2IName, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'lbDI2IDelayUnit
        '
        Me.lbDI2IDelayUnit.AutoSize = True
        Me.lbDI2IDelayUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2IDelayUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2IDelayUnit.ForeColor = System.Drawing.Color.Black
        Me.lbDI2IDelayUnit.Location = New System.Drawing.Point(206, 220)
        Me.lbDI2IDelayUnit.Name = "lbDI2IDelayUnit"
        Me.lbDI2IDelayUnit.Size = New System.Drawing.Size(33, 22)
        Me.lbDI2IDelayUnit.TabIndex = 14
        Me.lbDI2IDelayUnit.Text = "sec"
        '
        'udDI2IDelay
        '
        Me.udDI2IDelay.BackColor = System.Drawing.Color.White
        Me.udDI2IDelay.Enabled = False
        Me.udDI2IDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDI2IDelay.ForeColor = System.Drawing.Color.Black
        Me.udDI2IDelay.Location = New System.Drawing.Point(140, 216)
        Me.udDI2IDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDI2IDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDI2IDelay.Name = "udDI2IDelay"
        Me.udDI2IDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDI2IDelay.TabIndex = 12
        Me.udDI2IDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbDI2IActiv
        '
        Me.cbDI2IActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2IActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2IActiv.Enabled = False
        Me.cbDI2IActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2IActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDI2IActiv.FormattingEnabled = True
        Me.cbDI2IActiv.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDI2IActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDI2IActiv.Name = "cbDI2IActiv"
        Me.cbDI2IActiv.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2IActiv.TabIndex = 11
        '
        'cbDI2IAction
        '
        Me.cbDI2IAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2IAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2IAction.Enabled = False
        Me.cbDI2IAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2IAction.ForeColor = System.Drawing.Color.Black
        Me.cbDI2IAction.FormattingEnabled = True
        Me.cbDI2IAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDI2IAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDI2IAction.Name = "cbDI2IAction"
        Me.cbDI2IAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2IAction.TabIndex = 10
        '
        'cbDI2IPolarity
        '
        Me.cbDI2IPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2IPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2IPolarity.Enabled = False
        Me.cbDI2IPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2IPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDI2IPolarity.FormattingEnabled = True
        Me.cbDI2IPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDI2IPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDI2IPolarity.Name = "cbDI2IPolarity"
        Me.cbDI2IPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDI2IPolarity.TabIndex = 9
        '
        'cbDI2ISource
        '
        Me.cbDI2ISource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDI2ISource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDI2ISource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDI2ISource.ForeColor = System.Drawing.Color.Black
        Me.cbDI2ISource.FormattingEnabled = True
        Me.cbDI2ISource.IntegralHeight = False
        Me.cbDI2ISource.Location = New System.Drawing.Point(140, 60)
        Me.cbDI2ISource.MaxDropDownItems = 10
        Me.cbDI2ISource.Name = "cbDI2ISource"
        Me.cbDI2ISource.Size = New System.Drawing.Size(250, 30)
        Me.cbDI2ISource.TabIndex = 7
        '
        'lbDI2IDelay
        '
        Me.lbDI2IDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2IDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2IDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDI2IDelay.Location = New System.Drawing.Point(3, 220)
        Me.lbDI2IDelay.Name = "lbDI2IDelay"
        Me.lbDI2IDelay.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2IDelay.TabIndex = 6
        Me.lbDI2IDelay.Text = "Activation Delay"
        Me.lbDI2IDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2IDelay, "Time duration after which the controller takes the set action, when the input is" & _
        " sensed continously active")
        '
        'lbDI2IActiv
        '
        Me.lbDI2IActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2IActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2IActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDI2IActiv.Location = New System.Drawing.Point(3, 188)
        Me.lbDI2IActiv.Name = "lbDI2IActiv"
        Me.lbDI2IActiv.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2IActiv.TabIndex = 5
        Me.lbDI2IActiv.Text = "Activation"
        Me.lbDI2IActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2IActiv, "Select instance to start monitoring the digital input ")
        '
        'lbDI2IAction
        '
        Me.lbDI2IAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2IAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2IAction.ForeColor = System.Drawing.Color.Black
        Me.lbDI2IAction.Location = New System.Drawing.Point(3, 156)
        Me.lbDI2IAction.Name = "lbDI2IAction"
        Me.lbDI2IAction.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2IAction.TabIndex = 4
        Me.lbDI2IAction.Text = "Action"
        Me.lbDI2IAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2IAction, "Action to be taken once input is detected as active")
        '
        'lbDI2IPolarity
        '
        Me.lbDI2IPolarity.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2IPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2IPolarity.ForeColor = System.Drawing.Color.Black
        Me.lbDI2IPolarity.Location = New System.Drawing.Point(3, 124)
        Me.lbDI2IPolarity.Name = "lbDI2IPolarity"
        Me.lbDI2IPolarity.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2IPolarity.TabIndex = 3
        Me.lbDI2IPolarity.Text = "Polarity"
        Me.lbDI2IPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2IPolarity, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbDI2ISource
        '
        Me.lbDI2ISource.BackColor = System.Drawing.Color.Transparent
        Me.lbDI2ISource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDI2ISource.ForeColor = System.Drawing.Color.Black
        Me.lbDI2ISource.Location = New System.Drawing.Point(3, 60)
        Me.lbDI2ISource.Name = "lbDI2ISource"
        Me.lbDI2ISource.Size = New System.Drawing.Size(130, 25)
        Me.lbDI2ISource.TabIndex = 2
        Me.lbDI2ISource.Text = "Source"
        Me.lbDI2ISource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttDigIn.SetToolTip(Me.lbDI2ISource, "Select an input source from the list")
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label37.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(398, 53)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "DIGITAL INPUT I"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ttDigIn
        '
        Me.ttDigIn.AutomaticDelay = 98
        Me.ttDigIn.AutoPopDelay = 32767
        Me.ttDigIn.InitialDelay = 98
        Me.ttDigIn.ReshowDelay = 19
        Me.ttDigIn.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttDigIn.ToolTipTitle = "Info"
        '
        'DigitalInputs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(826, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcInputDigi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DigitalInputs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.tcInputDigi.ResumeLayout(False)
        Me.tpDigA.ResumeLayout(False)
        Me.pDIA.ResumeLayout(False)
        Me.pDIA.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDIADelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDigB.ResumeLayout(False)
        Me.pDIB.ResumeLayout(False)
        Me.pDIB.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDIBDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDigC.ResumeLayout(False)
        Me.pDIC.ResumeLayout(False)
        Me.pDIC.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDICDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDigD.ResumeLayout(False)
        Me.pDID.ResumeLayout(False)
        Me.pDID.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDIDDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDigE.ResumeLayout(False)
        Me.pDIE.ResumeLayout(False)
        Me.pDIE.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDIEDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDigF.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDI2FDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDigG.ResumeLayout(False)
        Me.pDI2G.ResumeLayout(False)
        Me.pDI2G.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDI2GDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDigH.ResumeLayout(False)
        Me.pDI2H.ResumeLayout(False)
        Me.pDI2H.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDI2HDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDigI.ResumeLayout(False)
        Me.pDI2I.ResumeLayout(False)
        Me.pDI2I.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDI2IDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
