<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOutputs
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
        Me.lbOutputs = New System.Windows.Forms.Label()
        Me.pOutputs = New System.Windows.Forms.Panel()
        Me.cbDOIPol = New System.Windows.Forms.ComboBox()
        Me.cbDOHPol = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cbDOGSource = New System.Windows.Forms.ComboBox()
        Me.cbDOFPol = New System.Windows.Forms.ComboBox()
        Me.cbDOISource = New System.Windows.Forms.ComboBox()
        Me.cbDOHSource = New System.Windows.Forms.ComboBox()
        Me.cbDOFSource = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbDOG = New System.Windows.Forms.Label()
        Me.lbDOH = New System.Windows.Forms.Label()
        Me.lbDOF = New System.Windows.Forms.Label()
        Me.cbDOGPol = New System.Windows.Forms.ComboBox()
        Me.cbDOEPol = New System.Windows.Forms.ComboBox()
        Me.cbDOESource = New System.Windows.Forms.ComboBox()
        Me.lbDOE = New System.Windows.Forms.Label()
        Me.cbDODPol = New System.Windows.Forms.ComboBox()
        Me.cbDODSource = New System.Windows.Forms.ComboBox()
        Me.lbDOD = New System.Windows.Forms.Label()
        Me.cbDOCPol = New System.Windows.Forms.ComboBox()
        Me.cbDOCSource = New System.Windows.Forms.ComboBox()
        Me.lbDOC = New System.Windows.Forms.Label()
        Me.cbDOBPol = New System.Windows.Forms.ComboBox()
        Me.cbDOBSource = New System.Windows.Forms.ComboBox()
        Me.lbDOB = New System.Windows.Forms.Label()
        Me.cbDOAPol = New System.Windows.Forms.ComboBox()
        Me.lbDOPolarity = New System.Windows.Forms.Label()
        Me.lbDOSource = New System.Windows.Forms.Label()
        Me.cbDOASource = New System.Windows.Forms.ComboBox()
        Me.lbDOA = New System.Windows.Forms.Label()
        Me.pOutputs.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbOutputs
        '
        Me.lbOutputs.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbOutputs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOutputs.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbOutputs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbOutputs.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbOutputs.ForeColor = System.Drawing.Color.Black
        Me.lbOutputs.Location = New System.Drawing.Point(0, 0)
        Me.lbOutputs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbOutputs.Name = "lbOutputs"
        Me.lbOutputs.Size = New System.Drawing.Size(596, 50)
        Me.lbOutputs.TabIndex = 0
        Me.lbOutputs.Text = "Outputs"
        Me.lbOutputs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pOutputs
        '
        Me.pOutputs.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pOutputs.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pOutputs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pOutputs.Controls.Add(Me.cbDOIPol)
        Me.pOutputs.Controls.Add(Me.cbDOHPol)
        Me.pOutputs.Controls.Add(Me.PictureBox1)
        Me.pOutputs.Controls.Add(Me.lbOutputs)
        Me.pOutputs.Controls.Add(Me.cbDOGSource)
        Me.pOutputs.Controls.Add(Me.cbDOFPol)
        Me.pOutputs.Controls.Add(Me.cbDOISource)
        Me.pOutputs.Controls.Add(Me.cbDOHSource)
        Me.pOutputs.Controls.Add(Me.cbDOFSource)
        Me.pOutputs.Controls.Add(Me.Label1)
        Me.pOutputs.Controls.Add(Me.lbDOG)
        Me.pOutputs.Controls.Add(Me.lbDOH)
        Me.pOutputs.Controls.Add(Me.lbDOF)
        Me.pOutputs.Controls.Add(Me.cbDOGPol)
        Me.pOutputs.Controls.Add(Me.cbDOEPol)
        Me.pOutputs.Controls.Add(Me.cbDOESource)
        Me.pOutputs.Controls.Add(Me.lbDOE)
        Me.pOutputs.Controls.Add(Me.cbDODPol)
        Me.pOutputs.Controls.Add(Me.cbDODSource)
        Me.pOutputs.Controls.Add(Me.lbDOD)
        Me.pOutputs.Controls.Add(Me.cbDOCPol)
        Me.pOutputs.Controls.Add(Me.cbDOCSource)
        Me.pOutputs.Controls.Add(Me.lbDOC)
        Me.pOutputs.Controls.Add(Me.cbDOBPol)
        Me.pOutputs.Controls.Add(Me.cbDOBSource)
        Me.pOutputs.Controls.Add(Me.lbDOB)
        Me.pOutputs.Controls.Add(Me.cbDOAPol)
        Me.pOutputs.Controls.Add(Me.lbDOPolarity)
        Me.pOutputs.Controls.Add(Me.lbDOSource)
        Me.pOutputs.Controls.Add(Me.cbDOASource)
        Me.pOutputs.Controls.Add(Me.lbDOA)
        Me.pOutputs.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pOutputs.ForeColor = System.Drawing.Color.Black
        Me.pOutputs.Location = New System.Drawing.Point(119, 110)
        Me.pOutputs.Name = "pOutputs"
        Me.pOutputs.Size = New System.Drawing.Size(598, 325)
        Me.pOutputs.TabIndex = 1
        '
        'cbDOIPol
        '
        Me.cbDOIPol.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOIPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOIPol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDOIPol.FormattingEnabled = True
        Me.cbDOIPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOIPol.Location = New System.Drawing.Point(428, 392)
        Me.cbDOIPol.Name = "cbDOIPol"
        Me.cbDOIPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOIPol.TabIndex = 25
        Me.cbDOIPol.Visible = False
        '
        'cbDOHPol
        '
        Me.cbDOHPol.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOHPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOHPol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDOHPol.FormattingEnabled = True
        Me.cbDOHPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOHPol.Location = New System.Drawing.Point(428, 356)
        Me.cbDOHPol.Name = "cbDOHPol"
        Me.cbDOHPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOHPol.TabIndex = 25
        Me.cbDOHPol.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.OUTPUTS
        Me.PictureBox1.Location = New System.Drawing.Point(7, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(91, 44)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'cbDOGSource
        '
        Me.cbDOGSource.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOGSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOGSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDOGSource.FormattingEnabled = True
        Me.cbDOGSource.Items.AddRange(New Object() {"Disable", "Audible alarm", "Battery over volts warning", "Battery under volts warning", "Charge alt shutdown", "Charge alt warning", "Close genset contactor", "Close mains contactor", "Mains failure", "Common alarm", "Common electrical trip", "Common shutdown", "Common warning", "Cooling down", "DIG IN A", "DIG IN B", "DIG IN C", "DIG IN D", "DIG IN E", "DIG IN F", "DIG IN G", "DIG IN F (Lube Oil Pressure)", "DIG IN G (Engine Temperature Sensor)", "DIG IN H (Fuel Level Sensor)", "Emergency stop", "Energise to stop", "Fail to start", "Fail to stop", "Fuel relay", "Generator available", "Generator over voltage shutdown", "Generator under voltage shutdown", "Generator over current", "High coolant temperature", "Low fuel level", "Low oil pressure", "Main high voltage", "Mains low voltage", "Oil pressure open circuit", "Open generator contactor", "Open mains contactor", "Over frequency shutdown", "Over speed shutdown", "Start relay", "Temperature sensor open circuit", "Under frequency shutdown", "Under speed shutdown", "Oil filter maintenance due", "Air filter maintenance due", "Fuel filter maintenance due", "Stop mode", "Auto mode", "Manual mode", "GSM reset", "Preheat output"})
        Me.cbDOGSource.Location = New System.Drawing.Point(130, 320)
        Me.cbDOGSource.Name = "cbDOGSource"
        Me.cbDOGSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOGSource.TabIndex = 21
        Me.cbDOGSource.Visible = False
        '
        'cbDOFPol
        '
        Me.cbDOFPol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOFPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOFPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOFPol.ForeColor = System.Drawing.Color.Black
        Me.cbDOFPol.FormattingEnabled = True
        Me.cbDOFPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOFPol.Location = New System.Drawing.Point(433, 282)
        Me.cbDOFPol.Name = "cbDOFPol"
        Me.cbDOFPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOFPol.TabIndex = 19
        '
        'cbDOISource
        '
        Me.cbDOISource.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOISource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOISource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDOISource.FormattingEnabled = True
        Me.cbDOISource.Items.AddRange(New Object() {"Disable", "Audible alarm", "Battery over volts warning", "Battery under volts warning", "Charge alt shutdown", "Charge alt warning", "Close genset contactor", "Close mains contactor", "Mains failure", "Common alarm", "Common electrical trip", "Common shutdown", "Common warning", "Cooling down", "DIG IN A", "DIG IN B", "DIG IN C", "DIG IN D", "DIG IN E", "DIG IN F", "DIG IN G", "DIG IN F (Lube Oil Pressure)", "DIG IN G (Engine Temperature Sensor)", "DIG IN H (Fuel Level Sensor)", "Emergency stop", "Energise to stop", "Fail to start", "Fail to stop", "Fuel relay", "Generator available", "Generator over voltage shutdown", "Generator under voltage shutdown", "Generator over current", "High coolant temperature", "Low fuel level", "Low oil pressure", "Main high voltage", "Mains low voltage", "Oil pressure open circuit", "Open generator contactor", "Open mains contactor", "Over frequency shutdown", "Over speed shutdown", "Start relay", "Temperature sensor open circuit", "Under frequency shutdown", "Under speed shutdown", "Oil filter maintenance due", "Air filter maintenance due", "Fuel filter maintenance due", "Stop mode", "Auto mode", "Manual mode", "GSM reset", "Preheat output"})
        Me.cbDOISource.Location = New System.Drawing.Point(130, 392)
        Me.cbDOISource.Name = "cbDOISource"
        Me.cbDOISource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOISource.TabIndex = 24
        Me.cbDOISource.Visible = False
        '
        'cbDOHSource
        '
        Me.cbDOHSource.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOHSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOHSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDOHSource.FormattingEnabled = True
        Me.cbDOHSource.Items.AddRange(New Object() {"Disable", "Audible alarm", "Battery over volts warning", "Battery under volts warning", "Charge alt shutdown", "Charge alt warning", "Close genset contactor", "Close mains contactor", "Mains failure", "Common alarm", "Common electrical trip", "Common shutdown", "Common warning", "Cooling down", "DIG IN A", "DIG IN B", "DIG IN C", "DIG IN D", "DIG IN E", "DIG IN F", "DIG IN G", "DIG IN F (Lube Oil Pressure)", "DIG IN G (Engine Temperature Sensor)", "DIG IN H (Fuel Level Sensor)", "Emergency stop", "Energise to stop", "Fail to start", "Fail to stop", "Fuel relay", "Generator available", "Generator over voltage shutdown", "Generator under voltage shutdown", "Generator over current", "High coolant temperature", "Low fuel level", "Low oil pressure", "Main high voltage", "Mains low voltage", "Oil pressure open circuit", "Open generator contactor", "Open mains contactor", "Over frequency shutdown", "Over speed shutdown", "Start relay", "Temperature sensor open circuit", "Under frequency shutdown", "Under speed shutdown", "Oil filter maintenance due", "Air filter maintenance due", "Fuel filter maintenance due", "Stop mode", "Auto mode", "Manual mode", "GSM reset", "Preheat output"})
        Me.cbDOHSource.Location = New System.Drawing.Point(130, 356)
        Me.cbDOHSource.Name = "cbDOHSource"
        Me.cbDOHSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOHSource.TabIndex = 24
        Me.cbDOHSource.Visible = False
        '
        'cbDOFSource
        '
        Me.cbDOFSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOFSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOFSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOFSource.ForeColor = System.Drawing.Color.Black
        Me.cbDOFSource.FormattingEnabled = True
        Me.cbDOFSource.Location = New System.Drawing.Point(124, 284)
        Me.cbDOFSource.Name = "cbDOFSource"
        Me.cbDOFSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOFSource.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 392)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 25)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "OUT I"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'lbDOG
        '
        Me.lbDOG.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOG.Location = New System.Drawing.Point(3, 320)
        Me.lbDOG.Name = "lbDOG"
        Me.lbDOG.Size = New System.Drawing.Size(120, 25)
        Me.lbDOG.TabIndex = 20
        Me.lbDOG.Text = "OUT G"
        Me.lbDOG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbDOG.Visible = False
        '
        'lbDOH
        '
        Me.lbDOH.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOH.Location = New System.Drawing.Point(3, 356)
        Me.lbDOH.Name = "lbDOH"
        Me.lbDOH.Size = New System.Drawing.Size(120, 25)
        Me.lbDOH.TabIndex = 23
        Me.lbDOH.Text = "OUT H"
        Me.lbDOH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbDOH.Visible = False
        '
        'lbDOF
        '
        Me.lbDOF.BackColor = System.Drawing.Color.Transparent
        Me.lbDOF.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOF.ForeColor = System.Drawing.Color.Black
        Me.lbDOF.Location = New System.Drawing.Point(7, 288)
        Me.lbDOF.Name = "lbDOF"
        Me.lbDOF.Size = New System.Drawing.Size(95, 25)
        Me.lbDOF.TabIndex = 17
        Me.lbDOF.Text = "Output F"
        Me.lbDOF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbDOGPol
        '
        Me.cbDOGPol.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOGPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOGPol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDOGPol.FormattingEnabled = True
        Me.cbDOGPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOGPol.Location = New System.Drawing.Point(428, 320)
        Me.cbDOGPol.Name = "cbDOGPol"
        Me.cbDOGPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOGPol.TabIndex = 22
        Me.cbDOGPol.Visible = False
        '
        'cbDOEPol
        '
        Me.cbDOEPol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOEPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOEPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOEPol.ForeColor = System.Drawing.Color.Black
        Me.cbDOEPol.FormattingEnabled = True
        Me.cbDOEPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOEPol.Location = New System.Drawing.Point(433, 244)
        Me.cbDOEPol.Name = "cbDOEPol"
        Me.cbDOEPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOEPol.TabIndex = 16
        '
        'cbDOESource
        '
        Me.cbDOESource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOESource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOESource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOESource.ForeColor = System.Drawing.Color.Black
        Me.cbDOESource.FormattingEnabled = True
        Me.cbDOESource.Location = New System.Drawing.Point(124, 246)
        Me.cbDOESource.Name = "cbDOESource"
        Me.cbDOESource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOESource.TabIndex = 15
        '
        'lbDOE
        '
        Me.lbDOE.BackColor = System.Drawing.Color.Transparent
        Me.lbDOE.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOE.ForeColor = System.Drawing.Color.Black
        Me.lbDOE.Location = New System.Drawing.Point(7, 250)
        Me.lbDOE.Name = "lbDOE"
        Me.lbDOE.Size = New System.Drawing.Size(95, 25)
        Me.lbDOE.TabIndex = 14
        Me.lbDOE.Text = "Output E"
        Me.lbDOE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbDODPol
        '
        Me.cbDODPol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDODPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDODPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDODPol.ForeColor = System.Drawing.Color.Black
        Me.cbDODPol.FormattingEnabled = True
        Me.cbDODPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDODPol.Location = New System.Drawing.Point(433, 206)
        Me.cbDODPol.Name = "cbDODPol"
        Me.cbDODPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDODPol.TabIndex = 13
        '
        'cbDODSource
        '
        Me.cbDODSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDODSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDODSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDODSource.ForeColor = System.Drawing.Color.Black
        Me.cbDODSource.FormattingEnabled = True
        Me.cbDODSource.Location = New System.Drawing.Point(124, 208)
        Me.cbDODSource.Name = "cbDODSource"
        Me.cbDODSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDODSource.TabIndex = 12
        '
        'lbDOD
        '
        Me.lbDOD.BackColor = System.Drawing.Color.Transparent
        Me.lbDOD.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOD.ForeColor = System.Drawing.Color.Black
        Me.lbDOD.Location = New System.Drawing.Point(7, 212)
        Me.lbDOD.Name = "lbDOD"
        Me.lbDOD.Size = New System.Drawing.Size(95, 25)
        Me.lbDOD.TabIndex = 11
        Me.lbDOD.Text = "Output D"
        Me.lbDOD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbDOCPol
        '
        Me.cbDOCPol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOCPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOCPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOCPol.ForeColor = System.Drawing.Color.Black
        Me.cbDOCPol.FormattingEnabled = True
        Me.cbDOCPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOCPol.Location = New System.Drawing.Point(433, 168)
        Me.cbDOCPol.Name = "cbDOCPol"
        Me.cbDOCPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOCPol.TabIndex = 10
        '
        'cbDOCSource
        '
        Me.cbDOCSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOCSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOCSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOCSource.ForeColor = System.Drawing.Color.Black
        Me.cbDOCSource.FormattingEnabled = True
        Me.cbDOCSource.Location = New System.Drawing.Point(124, 170)
        Me.cbDOCSource.Name = "cbDOCSource"
        Me.cbDOCSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOCSource.TabIndex = 9
        '
        'lbDOC
        '
        Me.lbDOC.BackColor = System.Drawing.Color.Transparent
        Me.lbDOC.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOC.ForeColor = System.Drawing.Color.Black
        Me.lbDOC.Location = New System.Drawing.Point(7, 174)
        Me.lbDOC.Name = "lbDOC"
        Me.lbDOC.Size = New System.Drawing.Size(95, 25)
        Me.lbDOC.TabIndex = 8
        Me.lbDOC.Text = "Output C"
        Me.lbDOC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbDOBPol
        '
        Me.cbDOBPol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOBPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOBPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOBPol.ForeColor = System.Drawing.Color.Black
        Me.cbDOBPol.FormattingEnabled = True
        Me.cbDOBPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOBPol.Location = New System.Drawing.Point(433, 130)
        Me.cbDOBPol.Name = "cbDOBPol"
        Me.cbDOBPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOBPol.TabIndex = 7
        '
        'cbDOBSource
        '
        Me.cbDOBSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOBSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOBSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOBSource.ForeColor = System.Drawing.Color.Black
        Me.cbDOBSource.FormattingEnabled = True
        Me.cbDOBSource.Location = New System.Drawing.Point(124, 132)
        Me.cbDOBSource.Name = "cbDOBSource"
        Me.cbDOBSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOBSource.TabIndex = 6
        '
        'lbDOB
        '
        Me.lbDOB.BackColor = System.Drawing.Color.Transparent
        Me.lbDOB.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOB.ForeColor = System.Drawing.Color.Black
        Me.lbDOB.Location = New System.Drawing.Point(7, 136)
        Me.lbDOB.Name = "lbDOB"
        Me.lbDOB.Size = New System.Drawing.Size(95, 25)
        Me.lbDOB.TabIndex = 5
        Me.lbDOB.Text = "Output B"
        Me.lbDOB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbDOAPol
        '
        Me.cbDOAPol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOAPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOAPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOAPol.ForeColor = System.Drawing.Color.Black
        Me.cbDOAPol.FormattingEnabled = True
        Me.cbDOAPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOAPol.Location = New System.Drawing.Point(433, 92)
        Me.cbDOAPol.Name = "cbDOAPol"
        Me.cbDOAPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOAPol.TabIndex = 4
        '
        'lbDOPolarity
        '
        Me.lbDOPolarity.BackColor = System.Drawing.Color.Transparent
        Me.lbDOPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOPolarity.ForeColor = System.Drawing.Color.Black
        Me.lbDOPolarity.Location = New System.Drawing.Point(433, 57)
        Me.lbDOPolarity.Name = "lbDOPolarity"
        Me.lbDOPolarity.Size = New System.Drawing.Size(120, 25)
        Me.lbDOPolarity.TabIndex = 3
        Me.lbDOPolarity.Text = "On Activation"
        Me.lbDOPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDOSource
        '
        Me.lbDOSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDOSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOSource.ForeColor = System.Drawing.Color.Black
        Me.lbDOSource.Location = New System.Drawing.Point(124, 57)
        Me.lbDOSource.Name = "lbDOSource"
        Me.lbDOSource.Size = New System.Drawing.Size(282, 25)
        Me.lbDOSource.TabIndex = 2
        Me.lbDOSource.Text = "Source"
        Me.lbDOSource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbDOASource
        '
        Me.cbDOASource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOASource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOASource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOASource.ForeColor = System.Drawing.Color.Black
        Me.cbDOASource.FormattingEnabled = True
        Me.cbDOASource.Location = New System.Drawing.Point(124, 94)
        Me.cbDOASource.Name = "cbDOASource"
        Me.cbDOASource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOASource.TabIndex = 1
        '
        'lbDOA
        '
        Me.lbDOA.BackColor = System.Drawing.Color.Transparent
        Me.lbDOA.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOA.ForeColor = System.Drawing.Color.Black
        Me.lbDOA.Location = New System.Drawing.Point(7, 98)
        Me.lbDOA.Name = "lbDOA"
        Me.lbDOA.Size = New System.Drawing.Size(95, 25)
        Me.lbDOA.TabIndex = 0
        Me.lbDOA.Text = "Output A"
        Me.lbDOA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmOutputs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(837, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.pOutputs)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(837, 545)
        Me.Name = "frmOutputs"
        Me.pOutputs.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbOutputs As System.Windows.Forms.Label
    Friend WithEvents pOutputs As System.Windows.Forms.Panel
    Friend WithEvents lbDOSource As System.Windows.Forms.Label
    Friend WithEvents cbDOASource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDOA As System.Windows.Forms.Label
    Friend WithEvents cbDOAPol As System.Windows.Forms.ComboBox
    Friend WithEvents lbDOPolarity As System.Windows.Forms.Label
    Friend WithEvents cbDOBPol As System.Windows.Forms.ComboBox
    Friend WithEvents cbDOBSource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDOB As System.Windows.Forms.Label
    Friend WithEvents cbDOCPol As System.Windows.Forms.ComboBox
    Friend WithEvents cbDOCSource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDOC As System.Windows.Forms.Label
    Friend WithEvents cbDOHPol As System.Windows.Forms.ComboBox
    Friend WithEvents cbDOHSource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDOH As System.Windows.Forms.Label
    Friend WithEvents cbDOGPol As System.Windows.Forms.ComboBox
    Friend WithEvents cbDOGSource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDOG As System.Windows.Forms.Label
    Friend WithEvents cbDOFPol As System.Windows.Forms.ComboBox
    Friend WithEvents cbDOFSource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDOF As System.Windows.Forms.Label
    Friend WithEvents cbDOEPol As System.Windows.Forms.ComboBox
    Friend WithEvents cbDOESource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDOE As System.Windows.Forms.Label
    Friend WithEvents cbDODPol As System.Windows.Forms.ComboBox
    Friend WithEvents cbDODSource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDOD As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cbDOIPol As System.Windows.Forms.ComboBox
    Friend WithEvents cbDOISource As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
