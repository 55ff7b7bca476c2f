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
        Me.components = New System.ComponentModel.Container()
        Me.lbOutputs = New System.Windows.Forms.Label()
        Me.pOutputs = New System.Windows.Forms.Panel()
        Me.cbDOPfcBPol = New System.Windows.Forms.ComboBox()
        Me.cbDOPfcAPol = New System.Windows.Forms.ComboBox()
        Me.cbDOGSource = New System.Windows.Forms.ComboBox()
        Me.cbDOPfcBSource = New System.Windows.Forms.ComboBox()
        Me.cbDOPfcASource = New System.Windows.Forms.ComboBox()
        Me.lblDOPfcB = New System.Windows.Forms.Label()
        Me.lblDOG = New System.Windows.Forms.Label()
        Me.lblDOPfcA = New System.Windows.Forms.Label()
        Me.cbDOGPol = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cbDOFPol = New System.Windows.Forms.ComboBox()
        Me.cbDOFSource = New System.Windows.Forms.ComboBox()
        Me.lbDOF = New System.Windows.Forms.Label()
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
        Me.ttOutput = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.lbOutputs.Size = New System.Drawing.Size(597, 50)
        Me.lbOutputs.TabIndex = 0
        Me.lbOutputs.Text = "Outputs"
        Me.lbOutputs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pOutputs
        '
        Me.pOutputs.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pOutputs.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pOutputs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pOutputs.Controls.Add(Me.cbDOPfcBPol)
        Me.pOutputs.Controls.Add(Me.cbDOPfcAPol)
        Me.pOutputs.Controls.Add(Me.cbDOGSource)
        Me.pOutputs.Controls.Add(Me.cbDOPfcBSource)
        Me.pOutputs.Controls.Add(Me.cbDOPfcASource)
        Me.pOutputs.Controls.Add(Me.lblDOPfcB)
        Me.pOutputs.Controls.Add(Me.lblDOG)
        Me.pOutputs.Controls.Add(Me.lblDOPfcA)
        Me.pOutputs.Controls.Add(Me.cbDOGPol)
        Me.pOutputs.Controls.Add(Me.PictureBox1)
        Me.pOutputs.Controls.Add(Me.lbOutputs)
        Me.pOutputs.Controls.Add(Me.cbDOFPol)
        Me.pOutputs.Controls.Add(Me.cbDOFSource)
        Me.pOutputs.Controls.Add(Me.lbDOF)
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
        Me.pOutputs.Location = New System.Drawing.Point(120, 70)
        Me.pOutputs.Name = "pOutputs"
        Me.pOutputs.Size = New System.Drawing.Size(599, 325)
        Me.pOutputs.TabIndex = 1
        '
        'cbDOPfcBPol
        '
        Me.cbDOPfcBPol.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOPfcBPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOPfcBPol.FormattingEnabled = True
        Me.cbDOPfcBPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOPfcBPol.Location = New System.Drawing.Point(428, 395)
        Me.cbDOPfcBPol.Name = "cbDOPfcBPol"
        Me.cbDOPfcBPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOPfcBPol.TabIndex = 37
        Me.ttOutput.SetToolTip(Me.cbDOPfcBPol, "Due to high-side driver topology, in ""energised"" condition, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the output terminal" & _
        " supplies battery voltage." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cbDOPfcAPol
        '
        Me.cbDOPfcAPol.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOPfcAPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOPfcAPol.FormattingEnabled = True
        Me.cbDOPfcAPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOPfcAPol.Location = New System.Drawing.Point(428, 358)
        Me.cbDOPfcAPol.Name = "cbDOPfcAPol"
        Me.cbDOPfcAPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOPfcAPol.TabIndex = 35
        Me.ttOutput.SetToolTip(Me.cbDOPfcAPol, "Due to high-side driver topology, in ""energised"" condition, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the output terminal" & _
        " supplies battery voltage." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cbDOGSource
        '
        Me.cbDOGSource.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOGSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOGSource.FormattingEnabled = True
        Me.cbDOGSource.IntegralHeight = False
        Me.cbDOGSource.Items.AddRange(New Object() {"Disable", "Audible alarm", "Battery over volts warning", "Battery under volts warning", "Charge alt shutdown", "Charge alt warning", "Close genset contactor", "Close mains contactor", "Mains failure", "Common alarm", "Common electrical trip", "Common shutdown", "Common warning", "Cooling down", "DIG IN A", "DIG IN B", "DIG IN C", "DIG IN D", "DIG IN E", "Digital Input F", "Digital Input G", "Digital Input F (Lube Oil Pressure)", "Digital Input G (Engine Temperature Sensor)", "Digital Input H (Fuel Level Sensor)", "Emergency stop", "Energise to stop", "Fail to start", "Fail to stop", "Fuel relay", "Generator available", "Generator over voltage shutdown", "Generator under voltage shutdown", "Generator over current", "High coolant temperature", "Low fuel level", "Low oil pressure", "Main high voltage", "Mains low voltage", "Oil pressure open circuit", "Open generator contactor", "Open mains contactor", "Over frequency shutdown", "Over speed shutdown", "Start relay", "Temperature sensor open circuit", "Under frequency shutdown", "Under speed shutdown", "Oil filter maintenance due", "Air filter maintenance due", "Fuel filter maintenance due", "Stop mode", "Auto mode", "Manual mode", "GSM reset", "Preheat output"})
        Me.cbDOGSource.Location = New System.Drawing.Point(123, 323)
        Me.cbDOGSource.MaxDropDownItems = 15
        Me.cbDOGSource.Name = "cbDOGSource"
        Me.cbDOGSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOGSource.TabIndex = 30
        Me.ttOutput.SetToolTip(Me.cbDOGSource, "Digital output source selection.")
        '
        'cbDOPfcBSource
        '
        Me.cbDOPfcBSource.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOPfcBSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOPfcBSource.FormattingEnabled = True
        Me.cbDOPfcBSource.IntegralHeight = False
        Me.cbDOPfcBSource.Items.AddRange(New Object() {"Disable", "Audible alarm", "Battery over volts warning", "Battery under volts warning", "Charge alt shutdown", "Charge alt warning", "Close genset contactor", "Close mains contactor", "Mains failure", "Common alarm", "Common electrical trip", "Common shutdown", "Common warning", "Cooling down", "DIG IN A", "DIG IN B", "DIG IN C", "DIG IN D", "DIG IN E", "Digital Input F", "Digital Input G", "Digital Input F (Lube Oil Pressure)", "Digital Input G (Engine Temperature Sensor)", "Digital Input H (Fuel Level Sensor)", "Emergency stop", "Energise to stop", "Fail to start", "Fail to stop", "Fuel relay", "Generator available", "Generator over voltage shutdown", "Generator under voltage shutdown", "Generator over current", "High coolant temperature", "Low fuel level", "Low oil pressure", "Main high voltage", "Mains low voltage", "Oil pressure open circuit", "Open generator contactor", "Open mains contactor", "Over frequency shutdown", "Over speed shutdown", "Start relay", "Temperature sensor open circuit", "Under frequency shutdown", "Under speed shutdown", "Oil filter maintenance due", "Air filter maintenance due", "Fuel filter maintenance due", "Stop mode", "Auto mode", "Manual mode", "GSM reset", "Preheat output"})
        Me.cbDOPfcBSource.Location = New System.Drawing.Point(123, 395)
        Me.cbDOPfcBSource.MaxDropDownItems = 15
        Me.cbDOPfcBSource.Name = "cbDOPfcBSource"
        Me.cbDOPfcBSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOPfcBSource.TabIndex = 36
        Me.ttOutput.SetToolTip(Me.cbDOPfcBSource, "Digital output source selection.")
        '
        'cbDOPfcASource
        '
        Me.cbDOPfcASource.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOPfcASource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOPfcASource.FormattingEnabled = True
        Me.cbDOPfcASource.IntegralHeight = False
        Me.cbDOPfcASource.Items.AddRange(New Object() {"Disable", "Audible alarm", "Battery over volts warning", "Battery under volts warning", "Charge alt shutdown", "Charge alt warning", "Close genset contactor", "Close mains contactor", "Mains failure", "Common alarm", "Common electrical trip", "Common shutdown", "Common warning", "Cooling down", "DIG IN A", "DIG IN B", "DIG IN C", "DIG IN D", "DIG IN E", "Digital Input F", "Digital Input G", "Digital Input F (Lube Oil Pressure)", "Digital Input G (Engine Temperature Sensor)", "Digital Input H (Fuel Level Sensor)", "Emergency stop", "Energise to stop", "Fail to start", "Fail to stop", "Fuel relay", "Generator available", "Generator over voltage shutdown", "Generator under voltage shutdown", "Generator over current", "High coolant temperature", "Low fuel level", "Low oil pressure", "Main high voltage", "Mains low voltage", "Oil pressure open circuit", "Open generator contactor", "Open mains contactor", "Over frequency shutdown", "Over speed shutdown", "Start relay", "Temperature sensor open circuit", "Under frequency shutdown", "Under speed shutdown", "Oil filter maintenance due", "Air filter maintenance due", "Fuel filter maintenance due", "Stop mode", "Auto mode", "Manual mode", "GSM reset", "Preheat output"})
        Me.cbDOPfcASource.Location = New System.Drawing.Point(123, 358)
        Me.cbDOPfcASource.MaxDropDownItems = 15
        Me.cbDOPfcASource.Name = "cbDOPfcASource"
        Me.cbDOPfcASource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOPfcASource.TabIndex = 34
        Me.ttOutput.SetToolTip(Me.cbDOPfcASource, "Digital output source selection.")
        '
        'lblDOPfcB
        '
        Me.lblDOPfcB.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDOPfcB.Location = New System.Drawing.Point(3, 395)
        Me.lblDOPfcB.Name = "lblDOPfcB"
        Me.lblDOPfcB.Size = New System.Drawing.Size(121, 25)
        Me.lblDOPfcB.TabIndex = 32
        Me.lblDOPfcB.Text = "Output PFC-B"
        Me.lblDOPfcB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttOutput.SetToolTip(Me.lblDOPfcB, "Preferable for potential free contact output")
        '
        'lblDOG
        '
        Me.lblDOG.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDOG.Location = New System.Drawing.Point(6, 323)
        Me.lblDOG.Name = "lblDOG"
        Me.lblDOG.Size = New System.Drawing.Size(95, 25)
        Me.lblDOG.TabIndex = 29
        Me.lblDOG.Text = "Output G"
        Me.lblDOG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDOPfcA
        '
        Me.lblDOPfcA.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDOPfcA.Location = New System.Drawing.Point(3, 358)
        Me.lblDOPfcA.Name = "lblDOPfcA"
        Me.lblDOPfcA.Size = New System.Drawing.Size(121, 25)
        Me.lblDOPfcA.TabIndex = 33
        Me.lblDOPfcA.Text = "Output PFC-A"
        Me.lblDOPfcA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttOutput.SetToolTip(Me.lblDOPfcA, "Preferable for potential free contact output")
        '
        'cbDOGPol
        '
        Me.cbDOGPol.BackColor = System.Drawing.SystemColors.Control
        Me.cbDOGPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOGPol.FormattingEnabled = True
        Me.cbDOGPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOGPol.Location = New System.Drawing.Point(428, 323)
        Me.cbDOGPol.Name = "cbDOGPol"
        Me.cbDOGPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOGPol.TabIndex = 31
        Me.ttOutput.SetToolTip(Me.cbDOGPol, "Due to high-side driver topology, in ""energised"" condition, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the output terminal" & _
        " supplies battery voltage." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox1.Image = My.Resources.Resources.OUTPUTS
        Me.PictureBox1.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'cbDOFPol
        '
        Me.cbDOFPol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOFPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOFPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOFPol.ForeColor = System.Drawing.Color.Black
        Me.cbDOFPol.FormattingEnabled = True
        Me.cbDOFPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOFPol.Location = New System.Drawing.Point(428, 284)
        Me.cbDOFPol.Name = "cbDOFPol"
        Me.cbDOFPol.Size = New System.Drawing.Size(120, 30)
        Me.cbDOFPol.TabIndex = 19
        '
        'cbDOFSource
        '
        Me.cbDOFSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOFSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOFSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOFSource.ForeColor = System.Drawing.Color.Black
        Me.cbDOFSource.FormattingEnabled = True
        Me.cbDOFSource.IntegralHeight = False
        Me.cbDOFSource.Location = New System.Drawing.Point(123, 284)
        Me.cbDOFSource.MaxDropDownItems = 10
        Me.cbDOFSource.Name = "cbDOFSource"
        Me.cbDOFSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOFSource.TabIndex = 18
        '
        'lbDOF
        '
        Me.lbDOF.BackColor = System.Drawing.Color.Transparent
        Me.lbDOF.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOF.ForeColor = System.Drawing.Color.Black
        Me.lbDOF.Location = New System.Drawing.Point(6, 288)
        Me.lbDOF.Name = "lbDOF"
        Me.lbDOF.Size = New System.Drawing.Size(95, 25)
        Me.lbDOF.TabIndex = 17
        Me.lbDOF.Text = "Output F"
        Me.lbDOF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbDOEPol
        '
        Me.cbDOEPol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOEPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOEPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOEPol.ForeColor = System.Drawing.Color.Black
        Me.cbDOEPol.FormattingEnabled = True
        Me.cbDOEPol.Items.AddRange(New Object() {"De-energise", "Energise"})
        Me.cbDOEPol.Location = New System.Drawing.Point(428, 246)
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
        Me.cbDOESource.IntegralHeight = False
        Me.cbDOESource.Location = New System.Drawing.Point(123, 246)
        Me.cbDOESource.MaxDropDownItems = 10
        Me.cbDOESource.Name = "cbDOESource"
        Me.cbDOESource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOESource.TabIndex = 15
        '
        'lbDOE
        '
        Me.lbDOE.BackColor = System.Drawing.Color.Transparent
        Me.lbDOE.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOE.ForeColor = System.Drawing.Color.Black
        Me.lbDOE.Location = New System.Drawing.Point(6, 250)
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
        Me.cbDODPol.Location = New System.Drawing.Point(428, 208)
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
        Me.cbDODSource.IntegralHeight = False
        Me.cbDODSource.Location = New System.Drawing.Point(123, 208)
        Me.cbDODSource.MaxDropDownItems = 10
        Me.cbDODSource.Name = "cbDODSource"
        Me.cbDODSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDODSource.TabIndex = 12
        '
        'lbDOD
        '
        Me.lbDOD.BackColor = System.Drawing.Color.Transparent
        Me.lbDOD.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOD.ForeColor = System.Drawing.Color.Black
        Me.lbDOD.Location = New System.Drawing.Point(6, 212)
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
        Me.cbDOCPol.Location = New System.Drawing.Point(428, 170)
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
        Me.cbDOCSource.IntegralHeight = False
        Me.cbDOCSource.Location = New System.Drawing.Point(123, 170)
        Me.cbDOCSource.MaxDropDownItems = 10
        Me.cbDOCSource.Name = "cbDOCSource"
        Me.cbDOCSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOCSource.TabIndex = 9
        '
        'lbDOC
        '
        Me.lbDOC.BackColor = System.Drawing.Color.Transparent
        Me.lbDOC.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOC.ForeColor = System.Drawing.Color.Black
        Me.lbDOC.Location = New System.Drawing.Point(6, 174)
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
        Me.cbDOBPol.Location = New System.Drawing.Point(428, 132)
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
        Me.cbDOBSource.IntegralHeight = False
        Me.cbDOBSource.Location = New System.Drawing.Point(123, 132)
        Me.cbDOBSource.MaxDropDownItems = 10
        Me.cbDOBSource.Name = "cbDOBSource"
        Me.cbDOBSource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOBSource.TabIndex = 6
        '
        'lbDOB
        '
        Me.lbDOB.BackColor = System.Drawing.Color.Transparent
        Me.lbDOB.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOB.ForeColor = System.Drawing.Color.Black
        Me.lbDOB.Location = New System.Drawing.Point(6, 136)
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
        Me.cbDOAPol.Location = New System.Drawing.Point(428, 94)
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
        Me.ttOutput.SetToolTip(Me.lbDOPolarity, "In ""energised"" condition, the output terminal supplies battery voltage due to high" & _
        " side driver topology")
        '
        'lbDOSource
        '
        Me.lbDOSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDOSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOSource.ForeColor = System.Drawing.Color.Black
        Me.lbDOSource.Location = New System.Drawing.Point(123, 57)
        Me.lbDOSource.Name = "lbDOSource"
        Me.lbDOSource.Size = New System.Drawing.Size(282, 25)
        Me.lbDOSource.TabIndex = 2
        Me.lbDOSource.Text = "Source"
        Me.lbDOSource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttOutput.SetToolTip(Me.lbDOSource, "Select an output source from the list")
        '
        'cbDOASource
        '
        Me.cbDOASource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDOASource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDOASource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDOASource.ForeColor = System.Drawing.Color.Black
        Me.cbDOASource.FormattingEnabled = True
        Me.cbDOASource.IntegralHeight = False
        Me.cbDOASource.Location = New System.Drawing.Point(123, 94)
        Me.cbDOASource.MaxDropDownItems = 10
        Me.cbDOASource.Name = "cbDOASource"
        Me.cbDOASource.Size = New System.Drawing.Size(282, 30)
        Me.cbDOASource.TabIndex = 1
        '
        'lbDOA
        '
        Me.lbDOA.BackColor = System.Drawing.Color.Transparent
        Me.lbDOA.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDOA.ForeColor = System.Drawing.Color.Black
        Me.lbDOA.Location = New System.Drawing.Point(6, 98)
        Me.lbDOA.Name = "lbDOA"
        Me.lbDOA.Size = New System.Drawing.Size(95, 25)
        Me.lbDOA.TabIndex = 0
        Me.lbDOA.Text = "Output A"
        Me.lbDOA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ttOutput
        '
        Me.ttOutput.AutomaticDelay = 100
        Me.ttOutput.AutoPopDelay = 32767
        Me.ttOutput.InitialDelay = 100
        Me.ttOutput.ReshowDelay = 20
        Me.ttOutput.ShowAlways = True
        Me.ttOutput.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttOutput.ToolTipTitle = "Info"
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
        Me.MinimumSize = New System.Drawing.Size(836, 545)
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
    Friend WithEvents ttOutput As System.Windows.Forms.ToolTip
    Friend WithEvents cbDOPfcBPol As System.Windows.Forms.ComboBox
    Friend WithEvents cbDOPfcAPol As System.Windows.Forms.ComboBox
    Friend WithEvents cbDOGSource As System.Windows.Forms.ComboBox
    Friend WithEvents cbDOPfcBSource As System.Windows.Forms.ComboBox
    Friend WithEvents cbDOPfcASource As System.Windows.Forms.ComboBox
    Friend WithEvents lblDOPfcB As System.Windows.Forms.Label
    Friend WithEvents lblDOG As System.Windows.Forms.Label
    Friend WithEvents lblDOPfcA As System.Windows.Forms.Label
    Friend WithEvents cbDOGPol As System.Windows.Forms.ComboBox
End Class
