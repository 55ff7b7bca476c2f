<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaintenance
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
        Me.components = New System.ComponentModel.Container()
        Me.pMaintenance = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gbAirFilter = New System.Windows.Forms.GroupBox()
        Me.udAirFilter = New InitNumericUpDown()
        Me.trAirFilter = New System.Windows.Forms.TrackBar()
        Me.lbAirHrsValue = New System.Windows.Forms.Label()
        Me.lbAirHours = New System.Windows.Forms.Label()
        Me.cbAirAction = New System.Windows.Forms.ComboBox()
        Me.lbAirAction = New System.Windows.Forms.Label()
        Me.lbMaintenance = New System.Windows.Forms.Label()
        Me.gbFuelFilter = New System.Windows.Forms.GroupBox()
        Me.udFuelFilter = New InitNumericUpDown()
        Me.trFuelFilter = New System.Windows.Forms.TrackBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbFuelHours = New System.Windows.Forms.Label()
        Me.cbFuelAction = New System.Windows.Forms.ComboBox()
        Me.lbFuelAction = New System.Windows.Forms.Label()
        Me.gbOliFilt = New System.Windows.Forms.GroupBox()
        Me.udOilFilter = New InitNumericUpDown()
        Me.trOilFilter = New System.Windows.Forms.TrackBar()
        Me.lbOilHrsValue = New System.Windows.Forms.Label()
        Me.lbOilHours = New System.Windows.Forms.Label()
        Me.cbOilAction = New System.Windows.Forms.ComboBox()
        Me.lbOilAction = New System.Windows.Forms.Label()
        Me.pMaintenance12 = New System.Windows.Forms.Panel()
        Me.dpMnanceSerDueDate = New System.Windows.Forms.DateTimePicker()
        Me.udMnanceHrsValue = New InitNumericUpDown()
        Me.trMnanceHrsValue = New System.Windows.Forms.TrackBar()
        Me.lblm2EngHrUnit = New System.Windows.Forms.Label()
        Me.lblm2SerDueDate = New System.Windows.Forms.Label()
        Me.lblm2EngHr = New System.Windows.Forms.Label()
        Me.cbMnanceAction = New System.Windows.Forms.ComboBox()
        Me.lblAlarmAction = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ttMaint = New System.Windows.Forms.ToolTip(Me.components)
        Me.pMaintenance.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAirFilter.SuspendLayout()
        CType(Me.udAirFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trAirFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFuelFilter.SuspendLayout()
        CType(Me.udFuelFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trFuelFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOliFilt.SuspendLayout()
        CType(Me.udOilFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOilFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pMaintenance12.SuspendLayout()
        CType(Me.udMnanceHrsValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trMnanceHrsValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pMaintenance
        '
        Me.pMaintenance.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pMaintenance.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pMaintenance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pMaintenance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pMaintenance.Controls.Add(Me.PictureBox1)
        Me.pMaintenance.Controls.Add(Me.gbAirFilter)
        Me.pMaintenance.Controls.Add(Me.lbMaintenance)
        Me.pMaintenance.Controls.Add(Me.gbFuelFilter)
        Me.pMaintenance.Controls.Add(Me.gbOliFilt)
        Me.pMaintenance.ForeColor = System.Drawing.Color.Black
        Me.pMaintenance.Location = New System.Drawing.Point(161, 34)
        Me.pMaintenance.Margin = New System.Windows.Forms.Padding(4)
        Me.pMaintenance.Name = "pMaintenance"
        Me.pMaintenance.Size = New System.Drawing.Size(532, 421)
        Me.pMaintenance.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox1.Image = My.Resources.Resources.Maintanance
        Me.PictureBox1.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'gbAirFilter
        '
        Me.gbAirFilter.BackColor = System.Drawing.Color.Transparent
        Me.gbAirFilter.Controls.Add(Me.udAirFilter)
        Me.gbAirFilter.Controls.Add(Me.trAirFilter)
        Me.gbAirFilter.Controls.Add(Me.lbAirHrsValue)
        Me.gbAirFilter.Controls.Add(Me.lbAirHours)
        Me.gbAirFilter.Controls.Add(Me.cbAirAction)
        Me.gbAirFilter.Controls.Add(Me.lbAirAction)
        Me.gbAirFilter.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAirFilter.ForeColor = System.Drawing.Color.Black
        Me.gbAirFilter.Location = New System.Drawing.Point(7, 166)
        Me.gbAirFilter.Name = "gbAirFilter"
        Me.gbAirFilter.Size = New System.Drawing.Size(517, 113)
        Me.gbAirFilter.TabIndex = 5
        Me.gbAirFilter.TabStop = False
        Me.gbAirFilter.Text = "Air Filter"
        '
        'udAirFilter
        '
        Me.udAirFilter.BackColor = System.Drawing.Color.White
        Me.udAirFilter.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udAirFilter.ForeColor = System.Drawing.Color.Black
        Me.udAirFilter.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udAirFilter.Location = New System.Drawing.Point(181, 70)
        Me.udAirFilter.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.udAirFilter.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.udAirFilter.Name = "udAirFilter"
        Me.udAirFilter.Size = New System.Drawing.Size(90, 26)
        Me.udAirFilter.TabIndex = 4
        Me.udAirFilter.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'trAirFilter
        '
        Me.trAirFilter.AutoSize = False
        Me.trAirFilter.LargeChange = 20
        Me.trAirFilter.Location = New System.Drawing.Point(316, 72)
        Me.trAirFilter.Maximum = 65000
        Me.trAirFilter.Minimum = 100
        Me.trAirFilter.Name = "trAirFilter"
        Me.trAirFilter.Size = New System.Drawing.Size(195, 25)
        Me.trAirFilter.SmallChange = 10
        Me.trAirFilter.TabIndex = 22
        Me.trAirFilter.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trAirFilter.Value = 100
        '
        'lbAirHrsValue
        '
        Me.lbAirHrsValue.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbAirHrsValue.Location = New System.Drawing.Point(277, 72)
        Me.lbAirHrsValue.Name = "lbAirHrsValue"
        Me.lbAirHrsValue.Size = New System.Drawing.Size(33, 25)
        Me.lbAirHrsValue.TabIndex = 3
        Me.lbAirHrsValue.Text = "Hrs"
        Me.lbAirHrsValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAirHours
        '
        Me.lbAirHours.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbAirHours.Location = New System.Drawing.Point(6, 69)
        Me.lbAirHours.Name = "lbAirHours"
        Me.lbAirHours.Size = New System.Drawing.Size(169, 25)
        Me.lbAirHours.TabIndex = 2
        Me.lbAirHours.Text = "Due At Engine Hours"
        Me.lbAirHours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMaint.SetToolTip(Me.lbAirHours, "Threshold for filter maintenance alarm based on engine run hours")
        '
        'cbAirAction
        '
        Me.cbAirAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbAirAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAirAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbAirAction.ForeColor = System.Drawing.Color.Black
        Me.cbAirAction.FormattingEnabled = True
        Me.cbAirAction.Items.AddRange(New Object() {"Notification", "Warning"})
        Me.cbAirAction.Location = New System.Drawing.Point(181, 31)
        Me.cbAirAction.Name = "cbAirAction"
        Me.cbAirAction.Size = New System.Drawing.Size(143, 30)
        Me.cbAirAction.TabIndex = 3
        '
        'lbAirAction
        '
        Me.lbAirAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbAirAction.Location = New System.Drawing.Point(6, 33)
        Me.lbAirAction.Name = "lbAirAction"
        Me.lbAirAction.Size = New System.Drawing.Size(150, 25)
        Me.lbAirAction.TabIndex = 0
        Me.lbAirAction.Text = "Alarm Action"
        Me.lbAirAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMaint.SetToolTip(Me.lbAirAction, "The controller takes a set action if filter maintenance thresholds are reached")
        '
        'lbMaintenance
        '
        Me.lbMaintenance.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbMaintenance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMaintenance.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbMaintenance.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMaintenance.ForeColor = System.Drawing.Color.Black
        Me.lbMaintenance.Location = New System.Drawing.Point(0, 0)
        Me.lbMaintenance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMaintenance.Name = "lbMaintenance"
        Me.lbMaintenance.Size = New System.Drawing.Size(530, 50)
        Me.lbMaintenance.TabIndex = 0
        Me.lbMaintenance.Text = "Maintenance"
        Me.lbMaintenance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbFuelFilter
        '
        Me.gbFuelFilter.BackColor = System.Drawing.Color.Transparent
        Me.gbFuelFilter.Controls.Add(Me.udFuelFilter)
        Me.gbFuelFilter.Controls.Add(Me.trFuelFilter)
        Me.gbFuelFilter.Controls.Add(Me.Label5)
        Me.gbFuelFilter.Controls.Add(Me.lbFuelHours)
        Me.gbFuelFilter.Controls.Add(Me.cbFuelAction)
        Me.gbFuelFilter.Controls.Add(Me.lbFuelAction)
        Me.gbFuelFilter.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbFuelFilter.ForeColor = System.Drawing.Color.Black
        Me.gbFuelFilter.Location = New System.Drawing.Point(7, 285)
        Me.gbFuelFilter.Name = "gbFuelFilter"
        Me.gbFuelFilter.Size = New System.Drawing.Size(517, 124)
        Me.gbFuelFilter.TabIndex = 6
        Me.gbFuelFilter.TabStop = False
        Me.gbFuelFilter.Text = "Fuel Filter"
        '
        'udFuelFilter
        '
        Me.udFuelFilter.BackColor = System.Drawing.Color.White
        Me.udFuelFilter.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFuelFilter.ForeColor = System.Drawing.Color.Black
        Me.udFuelFilter.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udFuelFilter.Location = New System.Drawing.Point(181, 69)
        Me.udFuelFilter.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.udFuelFilter.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.udFuelFilter.Name = "udFuelFilter"
        Me.udFuelFilter.Size = New System.Drawing.Size(90, 26)
        Me.udFuelFilter.TabIndex = 6
        Me.udFuelFilter.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'trFuelFilter
        '
        Me.trFuelFilter.AutoSize = False
        Me.trFuelFilter.LargeChange = 20
        Me.trFuelFilter.Location = New System.Drawing.Point(316, 74)
        Me.trFuelFilter.Maximum = 65000
        Me.trFuelFilter.Minimum = 100
        Me.trFuelFilter.Name = "trFuelFilter"
        Me.trFuelFilter.Size = New System.Drawing.Size(195, 25)
        Me.trFuelFilter.SmallChange = 10
        Me.trFuelFilter.TabIndex = 23
        Me.trFuelFilter.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trFuelFilter.Value = 100
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(274, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 25)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Hrs"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbFuelHours
        '
        Me.lbFuelHours.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelHours.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelHours.ForeColor = System.Drawing.Color.Black
        Me.lbFuelHours.Location = New System.Drawing.Point(6, 71)
        Me.lbFuelHours.Name = "lbFuelHours"
        Me.lbFuelHours.Size = New System.Drawing.Size(169, 25)
        Me.lbFuelHours.TabIndex = 2
        Me.lbFuelHours.Text = "Due At Engine Hours"
        Me.lbFuelHours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMaint.SetToolTip(Me.lbFuelHours, "Threshold for filter maintenance alarm based on engine run hours")
        '
        'cbFuelAction
        '
        Me.cbFuelAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbFuelAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFuelAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbFuelAction.ForeColor = System.Drawing.Color.Black
        Me.cbFuelAction.FormattingEnabled = True
        Me.cbFuelAction.Items.AddRange(New Object() {"Notification", "Warning"})
        Me.cbFuelAction.Location = New System.Drawing.Point(181, 33)
        Me.cbFuelAction.Name = "cbFuelAction"
        Me.cbFuelAction.Size = New System.Drawing.Size(143, 30)
        Me.cbFuelAction.TabIndex = 5
        '
        'lbFuelAction
        '
        Me.lbFuelAction.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelAction.ForeColor = System.Drawing.Color.Black
        Me.lbFuelAction.Location = New System.Drawing.Point(6, 33)
        Me.lbFuelAction.Name = "lbFuelAction"
        Me.lbFuelAction.Size = New System.Drawing.Size(150, 25)
        Me.lbFuelAction.TabIndex = 0
        Me.lbFuelAction.Text = "Alarm Action"
        Me.lbFuelAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMaint.SetToolTip(Me.lbFuelAction, "The controller takes a set action if filter maintenance thresholds are reached")
        '
        'gbOliFilt
        '
        Me.gbOliFilt.BackColor = System.Drawing.Color.Transparent
        Me.gbOliFilt.Controls.Add(Me.udOilFilter)
        Me.gbOliFilt.Controls.Add(Me.trOilFilter)
        Me.gbOliFilt.Controls.Add(Me.lbOilHrsValue)
        Me.gbOliFilt.Controls.Add(Me.lbOilHours)
        Me.gbOliFilt.Controls.Add(Me.cbOilAction)
        Me.gbOliFilt.Controls.Add(Me.lbOilAction)
        Me.gbOliFilt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOliFilt.ForeColor = System.Drawing.Color.Black
        Me.gbOliFilt.Location = New System.Drawing.Point(7, 53)
        Me.gbOliFilt.Name = "gbOliFilt"
        Me.gbOliFilt.Size = New System.Drawing.Size(517, 107)
        Me.gbOliFilt.TabIndex = 1
        Me.gbOliFilt.TabStop = False
        Me.gbOliFilt.Text = "Oil Filter"
        '
        'udOilFilter
        '
        Me.udOilFilter.BackColor = System.Drawing.Color.White
        Me.udOilFilter.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udOilFilter.ForeColor = System.Drawing.Color.Black
        Me.udOilFilter.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udOilFilter.Location = New System.Drawing.Point(181, 69)
        Me.udOilFilter.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.udOilFilter.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.udOilFilter.Name = "udOilFilter"
        Me.udOilFilter.Size = New System.Drawing.Size(90, 26)
        Me.udOilFilter.TabIndex = 2
        Me.ttMaint.SetToolTip(Me.udOilFilter, "Threshold for filter maintenance alarm based on engine run hours")
        Me.udOilFilter.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'trOilFilter
        '
        Me.trOilFilter.AutoSize = False
        Me.trOilFilter.LargeChange = 20
        Me.trOilFilter.Location = New System.Drawing.Point(316, 72)
        Me.trOilFilter.Maximum = 65000
        Me.trOilFilter.Minimum = 100
        Me.trOilFilter.Name = "trOilFilter"
        Me.trOilFilter.Size = New System.Drawing.Size(195, 25)
        Me.trOilFilter.SmallChange = 10
        Me.trOilFilter.TabIndex = 21
        Me.trOilFilter.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOilFilter.Value = 100
        '
        'lbOilHrsValue
        '
        Me.lbOilHrsValue.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOilHrsValue.Location = New System.Drawing.Point(274, 72)
        Me.lbOilHrsValue.Name = "lbOilHrsValue"
        Me.lbOilHrsValue.Size = New System.Drawing.Size(33, 25)
        Me.lbOilHrsValue.TabIndex = 3
        Me.lbOilHrsValue.Text = "Hrs"
        Me.lbOilHrsValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbOilHours
        '
        Me.lbOilHours.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOilHours.Location = New System.Drawing.Point(6, 69)
        Me.lbOilHours.Name = "lbOilHours"
        Me.lbOilHours.Size = New System.Drawing.Size(169, 25)
        Me.lbOilHours.TabIndex = 2
        Me.lbOilHours.Text = "Due At Engine Hours"
        Me.lbOilHours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbOilAction
        '
        Me.cbOilAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbOilAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOilAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOilAction.ForeColor = System.Drawing.Color.Black
        Me.cbOilAction.FormattingEnabled = True
        Me.cbOilAction.Items.AddRange(New Object() {"Notification", "Warning"})
        Me.cbOilAction.Location = New System.Drawing.Point(181, 31)
        Me.cbOilAction.Name = "cbOilAction"
        Me.cbOilAction.Size = New System.Drawing.Size(143, 30)
        Me.cbOilAction.TabIndex = 1
        '
        'lbOilAction
        '
        Me.lbOilAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOilAction.Location = New System.Drawing.Point(6, 33)
        Me.lbOilAction.Name = "lbOilAction"
        Me.lbOilAction.Size = New System.Drawing.Size(150, 25)
        Me.lbOilAction.TabIndex = 0
        Me.lbOilAction.Text = "Alarm Action"
        Me.lbOilAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMaint.SetToolTip(Me.lbOilAction, "The controller takes a set action if filter maintenance thresholds are reached")
        '
        'pMaintenance12
        '
        Me.pMaintenance12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pMaintenance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pMaintenance12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pMaintenance12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pMaintenance12.Controls.Add(Me.dpMnanceSerDueDate)
        Me.pMaintenance12.Controls.Add(Me.udMnanceHrsValue)
        Me.pMaintenance12.Controls.Add(Me.trMnanceHrsValue)
        Me.pMaintenance12.Controls.Add(Me.lblm2EngHrUnit)
        Me.pMaintenance12.Controls.Add(Me.lblm2SerDueDate)
        Me.pMaintenance12.Controls.Add(Me.lblm2EngHr)
        Me.pMaintenance12.Controls.Add(Me.cbMnanceAction)
        Me.pMaintenance12.Controls.Add(Me.lblAlarmAction)
        Me.pMaintenance12.Controls.Add(Me.PictureBox3)
        Me.pMaintenance12.Controls.Add(Me.Label7)
        Me.pMaintenance12.ForeColor = System.Drawing.Color.Black
        Me.pMaintenance12.Location = New System.Drawing.Point(160, 149)
        Me.pMaintenance12.Margin = New System.Windows.Forms.Padding(4)
        Me.pMaintenance12.Name = "pMaintenance12"
        Me.pMaintenance12.Size = New System.Drawing.Size(535, 191)
        Me.pMaintenance12.TabIndex = 16
        Me.pMaintenance12.Visible = False
        '
        'dpMnanceSerDueDate
        '
        Me.dpMnanceSerDueDate.CalendarFont = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpMnanceSerDueDate.CustomFormat = "dd/MM/yyyy"
        Me.dpMnanceSerDueDate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpMnanceSerDueDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpMnanceSerDueDate.Location = New System.Drawing.Point(221, 152)
        Me.dpMnanceSerDueDate.MaxDate = New Date(2075, 12, 31, 0, 0, 0, 0)
        Me.dpMnanceSerDueDate.MinDate = New Date(2016, 1, 1, 0, 0, 0, 0)
        Me.dpMnanceSerDueDate.Name = "dpMnanceSerDueDate"
        Me.dpMnanceSerDueDate.Size = New System.Drawing.Size(156, 26)
        Me.dpMnanceSerDueDate.TabIndex = 15
        Me.dpMnanceSerDueDate.Value = New Date(2016, 1, 6, 0, 0, 0, 0)
        '
        'udMnanceHrsValue
        '
        Me.udMnanceHrsValue.BackColor = System.Drawing.Color.White
        Me.udMnanceHrsValue.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udMnanceHrsValue.ForeColor = System.Drawing.Color.Black
        Me.udMnanceHrsValue.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udMnanceHrsValue.Location = New System.Drawing.Point(222, 111)
        Me.udMnanceHrsValue.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.udMnanceHrsValue.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udMnanceHrsValue.Name = "udMnanceHrsValue"
        Me.udMnanceHrsValue.Size = New System.Drawing.Size(90, 26)
        Me.udMnanceHrsValue.TabIndex = 14
        Me.udMnanceHrsValue.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'trMnanceHrsValue
        '
        Me.trMnanceHrsValue.AutoSize = False
        Me.trMnanceHrsValue.LargeChange = 20
        Me.trMnanceHrsValue.Location = New System.Drawing.Point(392, 112)
        Me.trMnanceHrsValue.Maximum = 65000
        Me.trMnanceHrsValue.Minimum = 10
        Me.trMnanceHrsValue.Name = "trMnanceHrsValue"
        Me.trMnanceHrsValue.Size = New System.Drawing.Size(140, 26)
        Me.trMnanceHrsValue.SmallChange = 10
        Me.trMnanceHrsValue.TabIndex = 13
        Me.trMnanceHrsValue.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trMnanceHrsValue.Value = 100
        '
        'lblm2EngHrUnit
        '
        Me.lblm2EngHrUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblm2EngHrUnit.Location = New System.Drawing.Point(318, 112)
        Me.lblm2EngHrUnit.Name = "lblm2EngHrUnit"
        Me.lblm2EngHrUnit.Size = New System.Drawing.Size(63, 25)
        Me.lblm2EngHrUnit.TabIndex = 12
        Me.lblm2EngHrUnit.Text = "hour"
        Me.lblm2EngHrUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblm2SerDueDate
        '
        Me.lblm2SerDueDate.BackColor = System.Drawing.Color.Transparent
        Me.lblm2SerDueDate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblm2SerDueDate.ForeColor = System.Drawing.Color.Black
        Me.lblm2SerDueDate.Location = New System.Drawing.Point(5, 152)
        Me.lblm2SerDueDate.Name = "lblm2SerDueDate"
        Me.lblm2SerDueDate.Size = New System.Drawing.Size(210, 26)
        Me.lblm2SerDueDate.TabIndex = 10
        Me.lblm2SerDueDate.Text = "Alarm Due Date"
        Me.lblm2SerDueDate.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttMaint.SetToolTip(Me.lblm2SerDueDate, "Threshold for filter maintenance alarm based on date")
        '
        'lblm2EngHr
        '
        Me.lblm2EngHr.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblm2EngHr.Location = New System.Drawing.Point(5, 111)
        Me.lblm2EngHr.Name = "lblm2EngHr"
        Me.lblm2EngHr.Size = New System.Drawing.Size(210, 26)
        Me.lblm2EngHr.TabIndex = 11
        Me.lblm2EngHr.Text = "Due At Engine Hours"
        Me.lblm2EngHr.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttMaint.SetToolTip(Me.lblm2EngHr, "Threshold for filter maintenance alarm based on engine run hours")
        '
        'cbMnanceAction
        '
        Me.cbMnanceAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbMnanceAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMnanceAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMnanceAction.ForeColor = System.Drawing.Color.Black
        Me.cbMnanceAction.FormattingEnabled = True
        Me.cbMnanceAction.Items.AddRange(New Object() {"Notification", "Warning"})
        Me.cbMnanceAction.Location = New System.Drawing.Point(221, 69)
        Me.cbMnanceAction.Name = "cbMnanceAction"
        Me.cbMnanceAction.Size = New System.Drawing.Size(156, 30)
        Me.cbMnanceAction.TabIndex = 9
        '
        'lblAlarmAction
        '
        Me.lblAlarmAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlarmAction.Location = New System.Drawing.Point(5, 69)
        Me.lblAlarmAction.Name = "lblAlarmAction"
        Me.lblAlarmAction.Size = New System.Drawing.Size(210, 26)
        Me.lblAlarmAction.TabIndex = 8
        Me.lblAlarmAction.Text = "Alarm Action"
        Me.lblAlarmAction.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttMaint.SetToolTip(Me.lblAlarmAction, "The controller takes a set action if filter maintenance thresholds are reached")
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox3.Image = My.Resources.Resources.Maintanance
        Me.PictureBox3.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(533, 50)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Maintenance"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ttMaint
        '
        Me.ttMaint.AutomaticDelay = 100
        Me.ttMaint.AutoPopDelay = 32767
        Me.ttMaint.InitialDelay = 100
        Me.ttMaint.ReshowDelay = 100
        Me.ttMaint.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttMaint.ToolTipTitle = "Info"
        '
        'frmMaintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(855, 488)
        Me.ControlBox = False
        Me.Controls.Add(Me.pMaintenance12)
        Me.Controls.Add(Me.pMaintenance)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMaintenance"
        Me.pMaintenance.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAirFilter.ResumeLayout(False)
        CType(Me.udAirFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trAirFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFuelFilter.ResumeLayout(False)
        CType(Me.udFuelFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trFuelFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOliFilt.ResumeLayout(False)
        CType(Me.udOilFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOilFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pMaintenance12.ResumeLayout(False)
        CType(Me.udMnanceHrsValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trMnanceHrsValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pMaintenance As System.Windows.Forms.Panel
    Friend WithEvents lbMaintenance As System.Windows.Forms.Label
    Friend WithEvents gbOliFilt As System.Windows.Forms.GroupBox
    Friend WithEvents cbOilAction As System.Windows.Forms.ComboBox
    Friend WithEvents lbOilAction As System.Windows.Forms.Label
    Friend WithEvents lbOilHours As System.Windows.Forms.Label
    Friend WithEvents trOilFilter As System.Windows.Forms.TrackBar
    Friend WithEvents lbOilHrsValue As System.Windows.Forms.Label
    Friend WithEvents gbAirFilter As System.Windows.Forms.GroupBox
    Friend WithEvents trAirFilter As System.Windows.Forms.TrackBar
    Friend WithEvents lbAirHrsValue As System.Windows.Forms.Label
    Friend WithEvents lbAirHours As System.Windows.Forms.Label
    Friend WithEvents cbAirAction As System.Windows.Forms.ComboBox
    Friend WithEvents lbAirAction As System.Windows.Forms.Label
    Friend WithEvents udAirFilter As System.Windows.Forms.NumericUpDown
    Friend WithEvents udOilFilter As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbFuelFilter As System.Windows.Forms.GroupBox
    Friend WithEvents udFuelFilter As System.Windows.Forms.NumericUpDown
    Friend WithEvents trFuelFilter As System.Windows.Forms.TrackBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbFuelHours As System.Windows.Forms.Label
    Friend WithEvents cbFuelAction As System.Windows.Forms.ComboBox
    Friend WithEvents lbFuelAction As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pMaintenance12 As System.Windows.Forms.Panel
    Friend WithEvents dpMnanceSerDueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents udMnanceHrsValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents trMnanceHrsValue As System.Windows.Forms.TrackBar
    Friend WithEvents lblm2EngHrUnit As System.Windows.Forms.Label
    Friend WithEvents lblm2SerDueDate As System.Windows.Forms.Label
    Friend WithEvents lblm2EngHr As System.Windows.Forms.Label
    Friend WithEvents cbMnanceAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblAlarmAction As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ttMaint As System.Windows.Forms.ToolTip
End Class
