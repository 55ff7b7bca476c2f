<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DigitalInputs
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tcInputDigi = New System.Windows.Forms.TabControl()
        Me.tpDigA = New System.Windows.Forms.TabPage()
        Me.pDIA = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tbDIAName = New System.Windows.Forms.TextBox()
        Me.lbDIAName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.udDIADelay = New System.Windows.Forms.NumericUpDown()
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
        Me.udDIBDelay = New System.Windows.Forms.NumericUpDown()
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
        Me.udDICDelay = New System.Windows.Forms.NumericUpDown()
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
        Me.udDIDDelay = New System.Windows.Forms.NumericUpDown()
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
        Me.udDIEDelay = New System.Windows.Forms.NumericUpDown()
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
        Me.SuspendLayout()
        '
        'tcInputDigi
        '
        Me.tcInputDigi.Controls.Add(Me.tpDigA)
        Me.tcInputDigi.Controls.Add(Me.tpDigB)
        Me.tcInputDigi.Controls.Add(Me.tpDigC)
        Me.tcInputDigi.Controls.Add(Me.tpDigD)
        Me.tcInputDigi.Controls.Add(Me.tpDigE)
        Me.tcInputDigi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcInputDigi.Font = New System.Drawing.Font("Trebuchet MS", 11.0!)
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
        Me.tpDigA.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpDigA.Location = New System.Drawing.Point(4, 29)
        Me.tpDigA.Name = "tpDigA"
        Me.tpDigA.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDigA.Size = New System.Drawing.Size(818, 517)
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
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox1.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(61, 45)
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
        Me.tbDIAName.Size = New System.Drawing.Size(175, 26)
        Me.tbDIAName.TabIndex = 18
        Me.tbDIAName.Text = "Auxiliary  Input  A"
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
        Me.udDIADelay.Name = "udDIADelay"
        Me.udDIADelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIADelay.TabIndex = 11
        '
        'cbDIAActiv
        '
        Me.cbDIAActiv.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIAActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIAActiv.Enabled = False
        Me.cbDIAActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIAActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIAActiv.FormattingEnabled = True
        Me.cbDIAActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbDIAActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDIAActiv.Name = "cbDIAActiv"
        Me.cbDIAActiv.Size = New System.Drawing.Size(175, 30)
        Me.cbDIAActiv.TabIndex = 10
        '
        'cbDIAAction
        '
        Me.cbDIAAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIAAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIAAction.Enabled = False
        Me.cbDIAAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIAAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIAAction.FormattingEnabled = True
        Me.cbDIAAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIAAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDIAAction.Name = "cbDIAAction"
        Me.cbDIAAction.Size = New System.Drawing.Size(175, 30)
        Me.cbDIAAction.TabIndex = 9
        '
        'cbDIAPolarity
        '
        Me.cbDIAPolarity.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIAPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIAPolarity.Enabled = False
        Me.cbDIAPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIAPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIAPolarity.FormattingEnabled = True
        Me.cbDIAPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIAPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDIAPolarity.Name = "cbDIAPolarity"
        Me.cbDIAPolarity.Size = New System.Drawing.Size(175, 30)
        Me.cbDIAPolarity.TabIndex = 8
        '
        'cbDIASource
        '
        Me.cbDIASource.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIASource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIASource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIASource.ForeColor = System.Drawing.Color.Black
        Me.cbDIASource.FormattingEnabled = True
        Me.cbDIASource.Location = New System.Drawing.Point(140, 60)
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
        '
        'lbDIASource
        '
        Me.lbDIASource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIASource.ForeColor = System.Drawing.Color.Black
        Me.lbDIASource.Location = New System.Drawing.Point(3, 60)
        Me.lbDIASource.Name = "lbDIASource"
        Me.lbDIASource.Size = New System.Drawing.Size(130, 26)
        Me.lbDIASource.TabIndex = 2
        Me.lbDIASource.Text = "Source"
        Me.lbDIASource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.tpDigB.Location = New System.Drawing.Point(4, 29)
        Me.tpDigB.Name = "tpDigB"
        Me.tpDigB.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDigB.Size = New System.Drawing.Size(818, 517)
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
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox2.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(61, 45)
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
        Me.tbDIBName.Size = New System.Drawing.Size(175, 26)
        Me.tbDIBName.TabIndex = 19
        Me.tbDIBName.Text = "Auxiliary  Input  B"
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
        Me.udDIBDelay.Name = "udDIBDelay"
        Me.udDIBDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIBDelay.TabIndex = 11
        '
        'cbDIBActiv
        '
        Me.cbDIBActiv.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIBActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIBActiv.Enabled = False
        Me.cbDIBActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIBActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIBActiv.FormattingEnabled = True
        Me.cbDIBActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbDIBActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDIBActiv.Name = "cbDIBActiv"
        Me.cbDIBActiv.Size = New System.Drawing.Size(175, 30)
        Me.cbDIBActiv.TabIndex = 10
        '
        'cbDIBAction
        '
        Me.cbDIBAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIBAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIBAction.Enabled = False
        Me.cbDIBAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIBAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIBAction.FormattingEnabled = True
        Me.cbDIBAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIBAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDIBAction.Name = "cbDIBAction"
        Me.cbDIBAction.Size = New System.Drawing.Size(175, 30)
        Me.cbDIBAction.TabIndex = 9
        '
        'cbDIBPolarity
        '
        Me.cbDIBPolarity.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIBPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIBPolarity.Enabled = False
        Me.cbDIBPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIBPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIBPolarity.FormattingEnabled = True
        Me.cbDIBPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIBPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDIBPolarity.Name = "cbDIBPolarity"
        Me.cbDIBPolarity.Size = New System.Drawing.Size(175, 30)
        Me.cbDIBPolarity.TabIndex = 8
        '
        'cbDIBSource
        '
        Me.cbDIBSource.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIBSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIBSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIBSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIBSource.FormattingEnabled = True
        Me.cbDIBSource.Location = New System.Drawing.Point(140, 60)
        Me.cbDIBSource.Name = "cbDIBSource"
        Me.cbDIBSource.Size = New System.Drawing.Size(250, 30)
        Me.cbDIBSource.TabIndex = 7
        '
        'lbDIBDelay
        '
        Me.lbDIBDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDIBDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIBDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDIBDelay.Location = New System.Drawing.Point(3, 220)
        Me.lbDIBDelay.Name = "lbDIBDelay"
        Me.lbDIBDelay.Size = New System.Drawing.Size(130, 26)
        Me.lbDIBDelay.TabIndex = 6
        Me.lbDIBDelay.Text = "Activation Delay"
        Me.lbDIBDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDIBActiv
        '
        Me.lbDIBActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDIBActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIBActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDIBActiv.Location = New System.Drawing.Point(3, 188)
        Me.lbDIBActiv.Name = "lbDIBActiv"
        Me.lbDIBActiv.Size = New System.Drawing.Size(130, 26)
        Me.lbDIBActiv.TabIndex = 5
        Me.lbDIBActiv.Text = "Activation"
        Me.lbDIBActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDIBAction
        '
        Me.lbDIBAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDIBAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIBAction.ForeColor = System.Drawing.Color.Black
        Me.lbDIBAction.Location = New System.Drawing.Point(3, 156)
        Me.lbDIBAction.Name = "lbDIBAction"
        Me.lbDIBAction.Size = New System.Drawing.Size(130, 26)
        Me.lbDIBAction.TabIndex = 4
        Me.lbDIBAction.Text = "Action"
        Me.lbDIBAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDIBpolarity
        '
        Me.lbDIBpolarity.BackColor = System.Drawing.Color.Transparent
        Me.lbDIBpolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIBpolarity.ForeColor = System.Drawing.Color.Black
        Me.lbDIBpolarity.Location = New System.Drawing.Point(3, 124)
        Me.lbDIBpolarity.Name = "lbDIBpolarity"
        Me.lbDIBpolarity.Size = New System.Drawing.Size(130, 26)
        Me.lbDIBpolarity.TabIndex = 3
        Me.lbDIBpolarity.Text = "Polarity"
        Me.lbDIBpolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDIBSource
        '
        Me.lbDIBSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDIBSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIBSource.ForeColor = System.Drawing.Color.Black
        Me.lbDIBSource.Location = New System.Drawing.Point(3, 60)
        Me.lbDIBSource.Name = "lbDIBSource"
        Me.lbDIBSource.Size = New System.Drawing.Size(130, 26)
        Me.lbDIBSource.TabIndex = 2
        Me.lbDIBSource.Text = "Source"
        Me.lbDIBSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.tpDigC.Location = New System.Drawing.Point(4, 29)
        Me.tpDigC.Name = "tpDigC"
        Me.tpDigC.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDigC.Size = New System.Drawing.Size(818, 517)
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
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox5.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(61, 45)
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
        Me.tbDICName.Size = New System.Drawing.Size(175, 26)
        Me.tbDICName.TabIndex = 20
        Me.tbDICName.Text = "Auxiliary  Input  C"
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
        Me.udDICDelay.Name = "udDICDelay"
        Me.udDICDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDICDelay.TabIndex = 11
        '
        'cbDICActiv
        '
        Me.cbDICActiv.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDICActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDICActiv.Enabled = False
        Me.cbDICActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDICActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDICActiv.FormattingEnabled = True
        Me.cbDICActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbDICActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDICActiv.Name = "cbDICActiv"
        Me.cbDICActiv.Size = New System.Drawing.Size(175, 30)
        Me.cbDICActiv.TabIndex = 10
        '
        'cbDICAction
        '
        Me.cbDICAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDICAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDICAction.Enabled = False
        Me.cbDICAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDICAction.ForeColor = System.Drawing.Color.Black
        Me.cbDICAction.FormattingEnabled = True
        Me.cbDICAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDICAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDICAction.Name = "cbDICAction"
        Me.cbDICAction.Size = New System.Drawing.Size(175, 30)
        Me.cbDICAction.TabIndex = 9
        '
        'cbDICPolarity
        '
        Me.cbDICPolarity.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDICPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDICPolarity.Enabled = False
        Me.cbDICPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDICPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDICPolarity.FormattingEnabled = True
        Me.cbDICPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDICPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDICPolarity.Name = "cbDICPolarity"
        Me.cbDICPolarity.Size = New System.Drawing.Size(175, 30)
        Me.cbDICPolarity.TabIndex = 8
        '
        'cbDICSource
        '
        Me.cbDICSource.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDICSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDICSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDICSource.ForeColor = System.Drawing.Color.Black
        Me.cbDICSource.FormattingEnabled = True
        Me.cbDICSource.Location = New System.Drawing.Point(140, 60)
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
        '
        'lbDIC
        '
        Me.lbDIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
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
        Me.tpDigD.Location = New System.Drawing.Point(4, 29)
        Me.tpDigD.Name = "tpDigD"
        Me.tpDigD.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDigD.Size = New System.Drawing.Size(818, 517)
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
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox4.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(61, 45)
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
        Me.tbDIDName.Size = New System.Drawing.Size(175, 26)
        Me.tbDIDName.TabIndex = 21
        Me.tbDIDName.Text = "Auxiliary  Input  D"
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
        Me.udDIDDelay.Name = "udDIDDelay"
        Me.udDIDDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIDDelay.TabIndex = 11
        '
        'cbDIDActiv
        '
        Me.cbDIDActiv.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIDActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIDActiv.Enabled = False
        Me.cbDIDActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIDActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIDActiv.FormattingEnabled = True
        Me.cbDIDActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbDIDActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDIDActiv.Name = "cbDIDActiv"
        Me.cbDIDActiv.Size = New System.Drawing.Size(175, 30)
        Me.cbDIDActiv.TabIndex = 10
        '
        'cbDIDAction
        '
        Me.cbDIDAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIDAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIDAction.Enabled = False
        Me.cbDIDAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIDAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIDAction.FormattingEnabled = True
        Me.cbDIDAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIDAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDIDAction.Name = "cbDIDAction"
        Me.cbDIDAction.Size = New System.Drawing.Size(175, 30)
        Me.cbDIDAction.TabIndex = 9
        '
        'cbDIDPolarity
        '
        Me.cbDIDPolarity.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIDPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIDPolarity.Enabled = False
        Me.cbDIDPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIDPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIDPolarity.FormattingEnabled = True
        Me.cbDIDPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIDPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDIDPolarity.Name = "cbDIDPolarity"
        Me.cbDIDPolarity.Size = New System.Drawing.Size(175, 30)
        Me.cbDIDPolarity.TabIndex = 8
        '
        'cbDIDSource
        '
        Me.cbDIDSource.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIDSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIDSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIDSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIDSource.FormattingEnabled = True
        Me.cbDIDSource.Location = New System.Drawing.Point(140, 60)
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
        Me.tpDigE.Location = New System.Drawing.Point(4, 29)
        Me.tpDigE.Name = "tpDigE"
        Me.tpDigE.Size = New System.Drawing.Size(818, 517)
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
        Me.pDIE.Location = New System.Drawing.Point(208, 130)
        Me.pDIE.Name = "pDIE"
        Me.pDIE.Size = New System.Drawing.Size(400, 255)
        Me.pDIE.TabIndex = 15
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.DigitalInput_Icon
        Me.PictureBox3.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(61, 45)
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
        Me.tbDIEName.Size = New System.Drawing.Size(175, 26)
        Me.tbDIEName.TabIndex = 22
        Me.tbDIEName.Text = "Auxiliary  Input  E"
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
        Me.udDIEDelay.Name = "udDIEDelay"
        Me.udDIEDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIEDelay.TabIndex = 11
        '
        'cbDIEActiv
        '
        Me.cbDIEActiv.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIEActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIEActiv.Enabled = False
        Me.cbDIEActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIEActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIEActiv.FormattingEnabled = True
        Me.cbDIEActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbDIEActiv.Location = New System.Drawing.Point(140, 184)
        Me.cbDIEActiv.Name = "cbDIEActiv"
        Me.cbDIEActiv.Size = New System.Drawing.Size(175, 30)
        Me.cbDIEActiv.TabIndex = 10
        '
        'cbDIEAction
        '
        Me.cbDIEAction.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIEAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIEAction.Enabled = False
        Me.cbDIEAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIEAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIEAction.FormattingEnabled = True
        Me.cbDIEAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIEAction.Location = New System.Drawing.Point(140, 152)
        Me.cbDIEAction.Name = "cbDIEAction"
        Me.cbDIEAction.Size = New System.Drawing.Size(175, 30)
        Me.cbDIEAction.TabIndex = 9
        '
        'cbDIEPolarity
        '
        Me.cbDIEPolarity.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIEPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIEPolarity.Enabled = False
        Me.cbDIEPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIEPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIEPolarity.FormattingEnabled = True
        Me.cbDIEPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIEPolarity.Location = New System.Drawing.Point(140, 120)
        Me.cbDIEPolarity.Name = "cbDIEPolarity"
        Me.cbDIEPolarity.Size = New System.Drawing.Size(175, 30)
        Me.cbDIEPolarity.TabIndex = 8
        '
        'cbDIESource
        '
        Me.cbDIESource.BackColor = System.Drawing.Color.Gainsboro
        Me.cbDIESource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIESource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIESource.ForeColor = System.Drawing.Color.Black
        Me.cbDIESource.FormattingEnabled = True
        Me.cbDIESource.Location = New System.Drawing.Point(140, 60)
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tcInputDigi As System.Windows.Forms.TabControl
    Friend WithEvents tpDigA As System.Windows.Forms.TabPage
    Friend WithEvents tpDigB As System.Windows.Forms.TabPage
    Friend WithEvents tpDigC As System.Windows.Forms.TabPage
    Friend WithEvents tpDigD As System.Windows.Forms.TabPage
    Friend WithEvents tpDigE As System.Windows.Forms.TabPage
    Friend WithEvents pDIE As System.Windows.Forms.Panel
    Friend WithEvents tbDIEName As System.Windows.Forms.TextBox
    Friend WithEvents lbDIEName As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents udDIEDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDIEActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIEAction As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIEPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIESource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDIEDelay As System.Windows.Forms.Label
    Friend WithEvents lbDIEActiv As System.Windows.Forms.Label
    Friend WithEvents lbDIEAction As System.Windows.Forms.Label
    Friend WithEvents lbDIEPolarity As System.Windows.Forms.Label
    Friend WithEvents lbDIESource As System.Windows.Forms.Label
    Friend WithEvents lbDIE As System.Windows.Forms.Label
    Friend WithEvents pDID As System.Windows.Forms.Panel
    Friend WithEvents tbDIDName As System.Windows.Forms.TextBox
    Friend WithEvents lbDIDName As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents udDIDDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDIDActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIDAction As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIDPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIDSource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDIDDelay As System.Windows.Forms.Label
    Friend WithEvents lbDIDActiv As System.Windows.Forms.Label
    Friend WithEvents lbDIDAction As System.Windows.Forms.Label
    Friend WithEvents lbDIDPolarity As System.Windows.Forms.Label
    Friend WithEvents lbDIDSource As System.Windows.Forms.Label
    Friend WithEvents lbDID As System.Windows.Forms.Label
    Friend WithEvents pDIA As System.Windows.Forms.Panel
    Friend WithEvents tbDIAName As System.Windows.Forms.TextBox
    Friend WithEvents lbDIAName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents udDIADelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDIAActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIAAction As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIAPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIASource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDIADelay As System.Windows.Forms.Label
    Friend WithEvents lbDIAActiv As System.Windows.Forms.Label
    Friend WithEvents lbDIAAction As System.Windows.Forms.Label
    Friend WithEvents lbDIAPol As System.Windows.Forms.Label
    Friend WithEvents lbDIASource As System.Windows.Forms.Label
    Friend WithEvents lbDIA As System.Windows.Forms.Label
    Friend WithEvents pDIB As System.Windows.Forms.Panel
    Friend WithEvents tbDIBName As System.Windows.Forms.TextBox
    Friend WithEvents lbDIBName As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents udDIBDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDIBActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIBAction As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIBPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIBSource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDIBDelay As System.Windows.Forms.Label
    Friend WithEvents lbDIBActiv As System.Windows.Forms.Label
    Friend WithEvents lbDIBAction As System.Windows.Forms.Label
    Friend WithEvents lbDIBpolarity As System.Windows.Forms.Label
    Friend WithEvents lbDIBSource As System.Windows.Forms.Label
    Friend WithEvents lbDIB As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents pDIC As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents tbDICName As System.Windows.Forms.TextBox
    Friend WithEvents lbDICName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents udDICDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDICActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbDICAction As System.Windows.Forms.ComboBox
    Friend WithEvents cbDICPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents cbDICSource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDICDelay As System.Windows.Forms.Label
    Friend WithEvents lbDICActiv As System.Windows.Forms.Label
    Friend WithEvents lbDICAction As System.Windows.Forms.Label
    Friend WithEvents lbDICPolarity As System.Windows.Forms.Label
    Friend WithEvents lbDICSource As System.Windows.Forms.Label
    Friend WithEvents lbDIC As System.Windows.Forms.Label
End Class
