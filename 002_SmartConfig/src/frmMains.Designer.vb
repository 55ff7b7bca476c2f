<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMains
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
        Me.ttMains = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbUFEnable = New System.Windows.Forms.Label()
        Me.lbUFTrip = New System.Windows.Forms.Label()
        Me.lbUFReturn = New System.Windows.Forms.Label()
        Me.lbOFEnable = New System.Windows.Forms.Label()
        Me.lbOFReturn = New System.Windows.Forms.Label()
        Me.lbOFTrip = New System.Windows.Forms.Label()
        Me.lbUVEnable = New System.Windows.Forms.Label()
        Me.lbOVEnable = New System.Windows.Forms.Label()
        Me.lbMainsSys11 = New System.Windows.Forms.Label()
        Me.lbMainsPhaseRot = New System.Windows.Forms.Label()
        Me.lbMainsMonEn = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbMainsPhRevDetection = New System.Windows.Forms.CheckBox()
        Me.lblMainsPartialHealthyDetect = New System.Windows.Forms.Label()
        Me.lbMainsEnable = New System.Windows.Forms.Label()
        Me.lbMainsLow = New System.Windows.Forms.Label()
        Me.lbMainsHigh = New System.Windows.Forms.Label()
        Me.lbMainsSys = New System.Windows.Forms.Label()
        Me.lbOVTrip = New System.Windows.Forms.Label()
        Me.lbOVReturn = New System.Windows.Forms.Label()
        Me.lbUVReturn = New System.Windows.Forms.Label()
        Me.lbUVTrip = New System.Windows.Forms.Label()
        Me.chbPhaseRevDetect = New System.Windows.Forms.CheckBox()
        Me.lbPhaseRevDetect = New System.Windows.Forms.Label()
        Me.lbPhaseRevAction = New System.Windows.Forms.Label()
        Me.tpFreqMon = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.trOFTrip = New System.Windows.Forms.TrackBar()
        Me.trOFReturn = New System.Windows.Forms.TrackBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.udOFTrip = New InitNumericUpDown()
        Me.udOFReturn = New InitNumericUpDown()
        Me.chOFEnable = New System.Windows.Forms.CheckBox()
        Me.trUFReturn = New System.Windows.Forms.TrackBar()
        Me.trUFTrip = New System.Windows.Forms.TrackBar()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.udUFReturn = New InitNumericUpDown()
        Me.udUFTrip = New InitNumericUpDown()
        Me.chUFEnable = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tpVoltMon = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbOVTripUnit = New System.Windows.Forms.Label()
        Me.lbOVReturnUnit = New System.Windows.Forms.Label()
        Me.lbUVReturnUnit = New System.Windows.Forms.Label()
        Me.lbUVTripUnit = New System.Windows.Forms.Label()
        Me.trOVTrip = New System.Windows.Forms.TrackBar()
        Me.trOVReturn = New System.Windows.Forms.TrackBar()
        Me.udOVTrip = New InitNumericUpDown()
        Me.udOVReturn = New InitNumericUpDown()
        Me.trUVReturn = New System.Windows.Forms.TrackBar()
        Me.trUVTrip = New System.Windows.Forms.TrackBar()
        Me.udUVReturn = New InitNumericUpDown()
        Me.udUVTrip = New InitNumericUpDown()
        Me.chOVEnable = New System.Windows.Forms.CheckBox()
        Me.chUVEnable = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tppMainsMon11 = New System.Windows.Forms.TabPage()
        Me.pMainsMon11 = New System.Windows.Forms.Panel()
        Me.pMainsPartialHealthyDetection = New System.Windows.Forms.Panel()
        Me.chMainsPartialHealthyDetect = New System.Windows.Forms.CheckBox()
        Me.cbLoadSensingEn = New System.Windows.Forms.CheckBox()
        Me.chMainsMonEn = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbMainsPhaseRotAct = New System.Windows.Forms.ComboBox()
        Me.cbMainsSys11 = New System.Windows.Forms.ComboBox()
        Me.lbMainsMon11 = New System.Windows.Forms.Label()
        Me.cbMainsPhaseSeq = New System.Windows.Forms.ComboBox()
        Me.tppMainsMon = New System.Windows.Forms.TabPage()
        Me.pMainsMon = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cbPhaseRevAction = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cbPhaseRevDetect = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbMainsSys = New System.Windows.Forms.ComboBox()
        Me.trMainsHigh = New System.Windows.Forms.TrackBar()
        Me.udMainsHigh = New InitNumericUpDown()
        Me.trMainsLow = New System.Windows.Forms.TrackBar()
        Me.udMainsLow = New InitNumericUpDown()
        Me.chMainsEnable = New System.Windows.Forms.CheckBox()
        Me.lbMainsMon = New System.Windows.Forms.Label()
        Me.tcMains = New System.Windows.Forms.TabControl()
        Me.ttMains1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.tpFreqMon.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.trOFTrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOFReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOFTrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOFReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUFReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUFTrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUFReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUFTrip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpVoltMon.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.trOVTrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trOVReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOVTrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udOVReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUVReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trUVTrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUVReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udUVTrip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tppMainsMon11.SuspendLayout()
        Me.pMainsMon11.SuspendLayout()
        Me.pMainsPartialHealthyDetection.SuspendLayout()
        Me.tppMainsMon.SuspendLayout()
        Me.pMainsMon.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.trMainsHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udMainsHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trMainsLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udMainsLow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcMains.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ttMains
        '
        Me.ttMains.AutomaticDelay = 100
        Me.ttMains.AutoPopDelay = 32767
        Me.ttMains.InitialDelay = 100
        Me.ttMains.ReshowDelay = 20
        Me.ttMains.ShowAlways = True
        Me.ttMains.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttMains.ToolTipTitle = "Info"
        '
        'lbUFEnable
        '
        Me.lbUFEnable.BackColor = System.Drawing.Color.Transparent
        Me.lbUFEnable.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUFEnable.ForeColor = System.Drawing.Color.Black
        Me.lbUFEnable.Location = New System.Drawing.Point(14, 68)
        Me.lbUFEnable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbUFEnable.Name = "lbUFEnable"
        Me.lbUFEnable.Size = New System.Drawing.Size(137, 20)
        Me.lbUFEnable.TabIndex = 20
        Me.lbUFEnable.Text = "Under-frequency"
        Me.lbUFEnable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbUFEnable, "If enabled, the controller monitors mains under frequency")
        Me.ttMains1.SetToolTip(Me.lbUFEnable, "If enabled, the controller monitors mains under frequency" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbUFTrip
        '
        Me.lbUFTrip.BackColor = System.Drawing.Color.Transparent
        Me.lbUFTrip.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUFTrip.ForeColor = System.Drawing.Color.Black
        Me.lbUFTrip.Location = New System.Drawing.Point(69, 98)
        Me.lbUFTrip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbUFTrip.Name = "lbUFTrip"
        Me.lbUFTrip.Size = New System.Drawing.Size(70, 18)
        Me.lbUFTrip.TabIndex = 22
        Me.lbUFTrip.Text = "Trip"
        Me.lbUFTrip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttMains.SetToolTip(Me.lbUFTrip, "If the frequency falls below the set threshold for ""Mains Detect Delay"", then mai" & _
        "ns is declared unhealthy")
        Me.ttMains1.SetToolTip(Me.lbUFTrip, "If the frequency falls below the set threshold for ""Mains Detect Delay"", then mai" & _
        "ns is declared unhealthy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbUFReturn
        '
        Me.lbUFReturn.BackColor = System.Drawing.Color.Transparent
        Me.lbUFReturn.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUFReturn.ForeColor = System.Drawing.Color.Black
        Me.lbUFReturn.Location = New System.Drawing.Point(69, 123)
        Me.lbUFReturn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbUFReturn.Name = "lbUFReturn"
        Me.lbUFReturn.Size = New System.Drawing.Size(70, 18)
        Me.lbUFReturn.TabIndex = 23
        Me.lbUFReturn.Text = "Return"
        Me.lbUFReturn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttMains.SetToolTip(Me.lbUFReturn, "If the frequency rises above the set threshold for ""Mains Detect Delay"", then mai" & _
        "ns is declared healthy")
        Me.ttMains1.SetToolTip(Me.lbUFReturn, "If the frequency rises above the set threshold for ""Mains Detect Delay"", then mai" & _
        "ns is declared healthy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbOFEnable
        '
        Me.lbOFEnable.BackColor = System.Drawing.Color.Transparent
        Me.lbOFEnable.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOFEnable.ForeColor = System.Drawing.Color.Black
        Me.lbOFEnable.Location = New System.Drawing.Point(14, 167)
        Me.lbOFEnable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbOFEnable.Name = "lbOFEnable"
        Me.lbOFEnable.Size = New System.Drawing.Size(137, 20)
        Me.lbOFEnable.TabIndex = 30
        Me.lbOFEnable.Text = "Over-frequency"
        Me.lbOFEnable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbOFEnable, "If enabled, the controller monitors mains over frequency")
        Me.ttMains1.SetToolTip(Me.lbOFEnable, "If enabled, the controller monitors mains over frequency")
        '
        'lbOFReturn
        '
        Me.lbOFReturn.BackColor = System.Drawing.Color.Transparent
        Me.lbOFReturn.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOFReturn.ForeColor = System.Drawing.Color.Black
        Me.lbOFReturn.Location = New System.Drawing.Point(69, 191)
        Me.lbOFReturn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbOFReturn.Name = "lbOFReturn"
        Me.lbOFReturn.Size = New System.Drawing.Size(70, 18)
        Me.lbOFReturn.TabIndex = 32
        Me.lbOFReturn.Text = "Return"
        Me.lbOFReturn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttMains.SetToolTip(Me.lbOFReturn, "If the frequency falls below the set threshold for ""Mains Detect Delay"", then mai" & _
        "ns is declared healthy")
        Me.ttMains1.SetToolTip(Me.lbOFReturn, "If the frequency falls below the set threshold for ""Mains Detect Delay"", then mai" & _
        "ns is declared healthy")
        '
        'lbOFTrip
        '
        Me.lbOFTrip.BackColor = System.Drawing.Color.Transparent
        Me.lbOFTrip.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOFTrip.ForeColor = System.Drawing.Color.Black
        Me.lbOFTrip.Location = New System.Drawing.Point(69, 216)
        Me.lbOFTrip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbOFTrip.Name = "lbOFTrip"
        Me.lbOFTrip.Size = New System.Drawing.Size(70, 18)
        Me.lbOFTrip.TabIndex = 33
        Me.lbOFTrip.Text = "Trip"
        Me.lbOFTrip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttMains.SetToolTip(Me.lbOFTrip, "If the frequency rises above the set threshold for ""Mains Detect Delay"", then mai" & _
        "ns is declared unhealthy")
        Me.ttMains1.SetToolTip(Me.lbOFTrip, "If the frequency rises above the set threshold for ""Mains Detect Delay"", then mai" & _
        "ns is declared unhealthy")
        '
        'lbUVEnable
        '
        Me.lbUVEnable.BackColor = System.Drawing.Color.Transparent
        Me.lbUVEnable.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUVEnable.ForeColor = System.Drawing.Color.Black
        Me.lbUVEnable.Location = New System.Drawing.Point(14, 68)
        Me.lbUVEnable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbUVEnable.Name = "lbUVEnable"
        Me.lbUVEnable.Size = New System.Drawing.Size(115, 20)
        Me.lbUVEnable.TabIndex = 24
        Me.lbUVEnable.Text = "Under-voltage"
        Me.lbUVEnable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbUVEnable, "If enabled, the controller monitors mains voltage for under voltage condition")
        Me.ttMains1.SetToolTip(Me.lbUVEnable, "If enabled, the controller monitors mains voltage for under voltage condition." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbOVEnable
        '
        Me.lbOVEnable.BackColor = System.Drawing.Color.Transparent
        Me.lbOVEnable.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOVEnable.ForeColor = System.Drawing.Color.Black
        Me.lbOVEnable.Location = New System.Drawing.Point(14, 156)
        Me.lbOVEnable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbOVEnable.Name = "lbOVEnable"
        Me.lbOVEnable.Size = New System.Drawing.Size(115, 20)
        Me.lbOVEnable.TabIndex = 32
        Me.lbOVEnable.Text = "Over-voltage"
        Me.lbOVEnable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbOVEnable, "If enabled, the controller monitors mains voltage for over voltage condition")
        Me.ttMains1.SetToolTip(Me.lbOVEnable, "If enabled, the controller monitors mains voltage for over voltage condition" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbMainsSys11
        '
        Me.lbMainsSys11.BackColor = System.Drawing.Color.Transparent
        Me.lbMainsSys11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMainsSys11.ForeColor = System.Drawing.Color.Black
        Me.lbMainsSys11.Location = New System.Drawing.Point(6, 100)
        Me.lbMainsSys11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMainsSys11.Name = "lbMainsSys11"
        Me.lbMainsSys11.Size = New System.Drawing.Size(190, 25)
        Me.lbMainsSys11.TabIndex = 11
        Me.lbMainsSys11.Text = "Mains AC System"
        Me.lbMainsSys11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbMainsSys11, "Selection of single phase or three phase system")
        Me.ttMains1.SetToolTip(Me.lbMainsSys11, "Selection of single phase or three phase system")
        '
        'lbMainsPhaseRot
        '
        Me.lbMainsPhaseRot.BackColor = System.Drawing.Color.Transparent
        Me.lbMainsPhaseRot.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMainsPhaseRot.ForeColor = System.Drawing.Color.Black
        Me.lbMainsPhaseRot.Location = New System.Drawing.Point(6, 172)
        Me.lbMainsPhaseRot.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMainsPhaseRot.Name = "lbMainsPhaseRot"
        Me.lbMainsPhaseRot.Size = New System.Drawing.Size(190, 25)
        Me.lbMainsPhaseRot.TabIndex = 15
        Me.lbMainsPhaseRot.Text = "Phase Reversal Action"
        Me.lbMainsPhaseRot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbMainsPhaseRot, "Set action to be taken, if phase reversal is detected")
        Me.ttMains1.SetToolTip(Me.lbMainsPhaseRot, "Set action to be taken, if phase reversal is detected")
        '
        'lbMainsMonEn
        '
        Me.lbMainsMonEn.BackColor = System.Drawing.Color.Transparent
        Me.lbMainsMonEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMainsMonEn.ForeColor = System.Drawing.Color.Black
        Me.lbMainsMonEn.Location = New System.Drawing.Point(6, 64)
        Me.lbMainsMonEn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMainsMonEn.Name = "lbMainsMonEn"
        Me.lbMainsMonEn.Size = New System.Drawing.Size(190, 25)
        Me.lbMainsMonEn.TabIndex = 17
        Me.lbMainsMonEn.Text = "Mains Monitoring"
        Me.lbMainsMonEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbMainsMonEn, "If enabled, the controller monitors mains voltage and frequency")
        Me.ttMains1.SetToolTip(Me.lbMainsMonEn, "If enabled, the controller monitors mains voltage and frequency.")
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(6, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(190, 25)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Phase Reversal Detection"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.Label6, "If enabled, the phase sequence other than R-Y-B is considered as phase reversal")
        Me.ttMains1.SetToolTip(Me.Label6, "If enabled, the phase sequence other than R-Y-B is considered as phase reversal")
        '
        'cbMainsPhRevDetection
        '
        Me.cbMainsPhRevDetection.AutoSize = True
        Me.cbMainsPhRevDetection.BackColor = System.Drawing.SystemColors.Control
        Me.cbMainsPhRevDetection.Location = New System.Drawing.Point(218, 140)
        Me.cbMainsPhRevDetection.Name = "cbMainsPhRevDetection"
        Me.cbMainsPhRevDetection.Size = New System.Drawing.Size(15, 14)
        Me.cbMainsPhRevDetection.TabIndex = 37
        Me.ttMains.SetToolTip(Me.cbMainsPhRevDetection, "Activates when Mains AC System is set to 3 Phase.")
        Me.cbMainsPhRevDetection.UseVisualStyleBackColor = False
        '
        'lblMainsPartialHealthyDetect
        '
        Me.lblMainsPartialHealthyDetect.BackColor = System.Drawing.Color.Transparent
        Me.lblMainsPartialHealthyDetect.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblMainsPartialHealthyDetect.ForeColor = System.Drawing.Color.Black
        Me.lblMainsPartialHealthyDetect.Location = New System.Drawing.Point(4, 6)
        Me.lblMainsPartialHealthyDetect.Name = "lblMainsPartialHealthyDetect"
        Me.lblMainsPartialHealthyDetect.Size = New System.Drawing.Size(206, 25)
        Me.lblMainsPartialHealthyDetect.TabIndex = 34
        Me.lblMainsPartialHealthyDetect.Text = "Partial Healthy Detection"
        Me.lblMainsPartialHealthyDetect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lblMainsPartialHealthyDetect, "If enabled, the mains is treated as healthy even if any one of the phase is healt" & _
        "hy in case of three phase. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This option is only available if " & _
        """Site Battery Monitoring"" is enabled")
        Me.ttMains1.SetToolTip(Me.lblMainsPartialHealthyDetect, "If enabled, the mains is treated as healthy even if any one of the phase is healt" & _
        "hy in case of three phase. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This option is only available if " & _
        """Site Battery Monitoring"" is enabled." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbMainsEnable
        '
        Me.lbMainsEnable.BackColor = System.Drawing.Color.Transparent
        Me.lbMainsEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMainsEnable.ForeColor = System.Drawing.Color.Black
        Me.lbMainsEnable.Location = New System.Drawing.Point(4, 92)
        Me.lbMainsEnable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMainsEnable.Name = "lbMainsEnable"
        Me.lbMainsEnable.Size = New System.Drawing.Size(190, 25)
        Me.lbMainsEnable.TabIndex = 1
        Me.lbMainsEnable.Text = "Mains Monitoring"
        Me.lbMainsEnable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbMainsEnable, "If enabled, the controller monitors mains voltage and frequency")
        '
        'lbMainsLow
        '
        Me.lbMainsLow.BackColor = System.Drawing.Color.Transparent
        Me.lbMainsLow.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMainsLow.ForeColor = System.Drawing.Color.Black
        Me.lbMainsLow.Location = New System.Drawing.Point(4, 124)
        Me.lbMainsLow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMainsLow.Name = "lbMainsLow"
        Me.lbMainsLow.Size = New System.Drawing.Size(149, 25)
        Me.lbMainsLow.TabIndex = 3
        Me.lbMainsLow.Text = "Mains Low Voltage"
        Me.lbMainsLow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbMainsLow, "Declares mains unhealthy below the set threshold")
        '
        'lbMainsHigh
        '
        Me.lbMainsHigh.BackColor = System.Drawing.Color.Transparent
        Me.lbMainsHigh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMainsHigh.ForeColor = System.Drawing.Color.Black
        Me.lbMainsHigh.Location = New System.Drawing.Point(4, 156)
        Me.lbMainsHigh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMainsHigh.Name = "lbMainsHigh"
        Me.lbMainsHigh.Size = New System.Drawing.Size(149, 25)
        Me.lbMainsHigh.TabIndex = 6
        Me.lbMainsHigh.Text = "Mains High Voltage"
        Me.lbMainsHigh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbMainsHigh, "Declares mains unhealthy above the set threshold")
        '
        'lbMainsSys
        '
        Me.lbMainsSys.BackColor = System.Drawing.Color.Transparent
        Me.lbMainsSys.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMainsSys.ForeColor = System.Drawing.Color.Black
        Me.lbMainsSys.Location = New System.Drawing.Point(4, 60)
        Me.lbMainsSys.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMainsSys.Name = "lbMainsSys"
        Me.lbMainsSys.Size = New System.Drawing.Size(137, 25)
        Me.lbMainsSys.TabIndex = 9
        Me.lbMainsSys.Text = "Mains AC System"
        Me.lbMainsSys.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbMainsSys, "Selection of single phase or three phase system")
        '
        'lbOVTrip
        '
        Me.lbOVTrip.BackColor = System.Drawing.Color.Transparent
        Me.lbOVTrip.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOVTrip.ForeColor = System.Drawing.Color.Black
        Me.lbOVTrip.Location = New System.Drawing.Point(54, 208)
        Me.lbOVTrip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbOVTrip.Name = "lbOVTrip"
        Me.lbOVTrip.Size = New System.Drawing.Size(70, 18)
        Me.lbOVTrip.TabIndex = 55
        Me.lbOVTrip.Text = "Trip"
        Me.lbOVTrip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttMains.SetToolTip(Me.lbOVTrip, "If the voltage rises above the set threshold for ""Mains Detect Delay"", then mains" & _
        " is declared unhealthy")
        Me.ttMains1.SetToolTip(Me.lbOVTrip, "If the voltage rises above the set threshold for ""Mains Detect Delay"", then mains" & _
        " is declared unhealthy")
        '
        'lbOVReturn
        '
        Me.lbOVReturn.BackColor = System.Drawing.Color.Transparent
        Me.lbOVReturn.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOVReturn.ForeColor = System.Drawing.Color.Black
        Me.lbOVReturn.Location = New System.Drawing.Point(54, 183)
        Me.lbOVReturn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbOVReturn.Name = "lbOVReturn"
        Me.lbOVReturn.Size = New System.Drawing.Size(70, 18)
        Me.lbOVReturn.TabIndex = 54
        Me.lbOVReturn.Text = "Return"
        Me.lbOVReturn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttMains.SetToolTip(Me.lbOVReturn, "If the voltage falls below the set threshold for ""Mains Detect Delay"", then mains" & _
        " is declared healthy")
        Me.ttMains1.SetToolTip(Me.lbOVReturn, "If the voltage falls below the set threshold for ""Mains Detect Delay"", then mains" & _
        " is declared healthy")
        '
        'lbUVReturn
        '
        Me.lbUVReturn.BackColor = System.Drawing.Color.Transparent
        Me.lbUVReturn.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUVReturn.ForeColor = System.Drawing.Color.Black
        Me.lbUVReturn.Location = New System.Drawing.Point(54, 120)
        Me.lbUVReturn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbUVReturn.Name = "lbUVReturn"
        Me.lbUVReturn.Size = New System.Drawing.Size(70, 18)
        Me.lbUVReturn.TabIndex = 49
        Me.lbUVReturn.Text = "Return"
        Me.lbUVReturn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttMains.SetToolTip(Me.lbUVReturn, "If the voltage rises above the set threshold for ""Mains Detect Delay"", then mains" & _
        " is declared healthy")
        Me.ttMains1.SetToolTip(Me.lbUVReturn, "If the voltage rises above the set threshold for ""Mains Detect Delay"", then mains" & _
        " is declared healthy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbUVTrip
        '
        Me.lbUVTrip.BackColor = System.Drawing.Color.Transparent
        Me.lbUVTrip.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUVTrip.ForeColor = System.Drawing.Color.Black
        Me.lbUVTrip.Location = New System.Drawing.Point(54, 95)
        Me.lbUVTrip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbUVTrip.Name = "lbUVTrip"
        Me.lbUVTrip.Size = New System.Drawing.Size(70, 18)
        Me.lbUVTrip.TabIndex = 48
        Me.lbUVTrip.Text = "Trip"
        Me.lbUVTrip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttMains.SetToolTip(Me.lbUVTrip, "If the voltage falls below the set threshold for ""Mains Detect Delay"", then mains" & _
        " is declared unhealthy")
        Me.ttMains1.SetToolTip(Me.lbUVTrip, "If the voltage falls below the set threshold for ""Mains Detect Delay"", then mains" & _
        " is declared unhealthy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chbPhaseRevDetect
        '
        Me.chbPhaseRevDetect.AutoSize = True
        Me.chbPhaseRevDetect.BackColor = System.Drawing.SystemColors.Control
        Me.chbPhaseRevDetect.Location = New System.Drawing.Point(214, 10)
        Me.chbPhaseRevDetect.Name = "chbPhaseRevDetect"
        Me.chbPhaseRevDetect.Size = New System.Drawing.Size(15, 14)
        Me.chbPhaseRevDetect.TabIndex = 40
        Me.ttMains.SetToolTip(Me.chbPhaseRevDetect, "Activates when Mains AC System is set to 3 Phase.")
        Me.chbPhaseRevDetect.UseVisualStyleBackColor = False
        '
        'lbPhaseRevDetect
        '
        Me.lbPhaseRevDetect.BackColor = System.Drawing.Color.Transparent
        Me.lbPhaseRevDetect.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbPhaseRevDetect.ForeColor = System.Drawing.Color.Black
        Me.lbPhaseRevDetect.Location = New System.Drawing.Point(2, 6)
        Me.lbPhaseRevDetect.Name = "lbPhaseRevDetect"
        Me.lbPhaseRevDetect.Size = New System.Drawing.Size(190, 25)
        Me.lbPhaseRevDetect.TabIndex = 39
        Me.lbPhaseRevDetect.Text = "Phase Reversal Detection"
        Me.lbPhaseRevDetect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbPhaseRevDetect, "If enabled, the phase sequence other than R-Y-B is considered as phase reversal")
        '
        'lbPhaseRevAction
        '
        Me.lbPhaseRevAction.BackColor = System.Drawing.Color.Transparent
        Me.lbPhaseRevAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbPhaseRevAction.ForeColor = System.Drawing.Color.Black
        Me.lbPhaseRevAction.Location = New System.Drawing.Point(5, 5)
        Me.lbPhaseRevAction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbPhaseRevAction.Name = "lbPhaseRevAction"
        Me.lbPhaseRevAction.Size = New System.Drawing.Size(190, 25)
        Me.lbPhaseRevAction.TabIndex = 17
        Me.lbPhaseRevAction.Text = "Phase Reversal Action"
        Me.lbPhaseRevAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttMains.SetToolTip(Me.lbPhaseRevAction, "Set action to be taken, if phase reversal is detected")
        '
        'tpFreqMon
        '
        Me.tpFreqMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpFreqMon.Controls.Add(Me.Panel2)
        Me.tpFreqMon.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpFreqMon.Location = New System.Drawing.Point(4, 27)
        Me.tpFreqMon.Name = "tpFreqMon"
        Me.tpFreqMon.Size = New System.Drawing.Size(818, 519)
        Me.tpFreqMon.TabIndex = 3
        Me.tpFreqMon.Text = "Frequency Monitoring"
        Me.tpFreqMon.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.trOFTrip)
        Me.Panel2.Controls.Add(Me.trOFReturn)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.udOFTrip)
        Me.Panel2.Controls.Add(Me.udOFReturn)
        Me.Panel2.Controls.Add(Me.lbOFTrip)
        Me.Panel2.Controls.Add(Me.lbOFReturn)
        Me.Panel2.Controls.Add(Me.chOFEnable)
        Me.Panel2.Controls.Add(Me.lbOFEnable)
        Me.Panel2.Controls.Add(Me.trUFReturn)
        Me.Panel2.Controls.Add(Me.trUFTrip)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.udUFReturn)
        Me.Panel2.Controls.Add(Me.udUFTrip)
        Me.Panel2.Controls.Add(Me.lbUFReturn)
        Me.Panel2.Controls.Add(Me.lbUFTrip)
        Me.Panel2.Controls.Add(Me.chUFEnable)
        Me.Panel2.Controls.Add(Me.lbUFEnable)
        Me.Panel2.Controls.Add(Me.PictureBox4)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(132, 133)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(553, 247)
        Me.Panel2.TabIndex = 5
        '
        'trOFTrip
        '
        Me.trOFTrip.AutoSize = False
        Me.trOFTrip.Location = New System.Drawing.Point(278, 211)
        Me.trOFTrip.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.trOFTrip.Maximum = 750
        Me.trOFTrip.Minimum = 260
        Me.trOFTrip.Name = "trOFTrip"
        Me.trOFTrip.Size = New System.Drawing.Size(207, 25)
        Me.trOFTrip.TabIndex = 31
        Me.trOFTrip.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOFTrip.Value = 600
        '
        'trOFReturn
        '
        Me.trOFReturn.AutoSize = False
        Me.trOFReturn.Location = New System.Drawing.Point(278, 186)
        Me.trOFReturn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.trOFReturn.Maximum = 740
        Me.trOFReturn.Minimum = 250
        Me.trOFReturn.Name = "trOFReturn"
        Me.trOFReturn.Size = New System.Drawing.Size(207, 25)
        Me.trOFReturn.TabIndex = 30
        Me.trOFReturn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOFReturn.Value = 550
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(222, 214)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 22)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Hz"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(222, 189)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 22)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Hz"
        '
        'udOFTrip
        '
        Me.udOFTrip.BackColor = System.Drawing.Color.White
        Me.udOFTrip.DecimalPlaces = 1
        Me.udOFTrip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOFTrip.ForeColor = System.Drawing.Color.Black
        Me.udOFTrip.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udOFTrip.Location = New System.Drawing.Point(158, 211)
        Me.udOFTrip.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.udOFTrip.Maximum = New Decimal(New Integer() {75, 0, 0, 0})
        Me.udOFTrip.Minimum = New Decimal(New Integer() {26, 0, 0, 0})
        Me.udOFTrip.Name = "udOFTrip"
        Me.udOFTrip.Size = New System.Drawing.Size(59, 26)
        Me.udOFTrip.TabIndex = 7
        Me.udOFTrip.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'udOFReturn
        '
        Me.udOFReturn.BackColor = System.Drawing.Color.White
        Me.udOFReturn.DecimalPlaces = 1
        Me.udOFReturn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOFReturn.ForeColor = System.Drawing.Color.Black
        Me.udOFReturn.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udOFReturn.Location = New System.Drawing.Point(158, 186)
        Me.udOFReturn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.udOFReturn.Maximum = New Decimal(New Integer() {74, 0, 0, 0})
        Me.udOFReturn.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udOFReturn.Name = "udOFReturn"
        Me.udOFReturn.Size = New System.Drawing.Size(59, 26)
        Me.udOFReturn.TabIndex = 6
        Me.udOFReturn.Value = New Decimal(New Integer() {55, 0, 0, 0})
        '
        'chOFEnable
        '
        Me.chOFEnable.AutoSize = True
        Me.chOFEnable.BackColor = System.Drawing.Color.White
        Me.chOFEnable.Checked = True
        Me.chOFEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chOFEnable.Location = New System.Drawing.Point(158, 166)
        Me.chOFEnable.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chOFEnable.Name = "chOFEnable"
        Me.chOFEnable.Size = New System.Drawing.Size(15, 14)
        Me.chOFEnable.TabIndex = 5
        Me.chOFEnable.UseVisualStyleBackColor = False
        '
        'trUFReturn
        '
        Me.trUFReturn.AutoSize = False
        Me.trUFReturn.Location = New System.Drawing.Point(278, 118)
        Me.trUFReturn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.trUFReturn.Maximum = 600
        Me.trUFReturn.Minimum = 110
        Me.trUFReturn.Name = "trUFReturn"
        Me.trUFReturn.Size = New System.Drawing.Size(207, 25)
        Me.trUFReturn.TabIndex = 29
        Me.trUFReturn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUFReturn.Value = 300
        '
        'trUFTrip
        '
        Me.trUFTrip.AutoSize = False
        Me.trUFTrip.Location = New System.Drawing.Point(278, 93)
        Me.trUFTrip.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.trUFTrip.Maximum = 590
        Me.trUFTrip.Minimum = 100
        Me.trUFTrip.Name = "trUFTrip"
        Me.trUFTrip.Size = New System.Drawing.Size(207, 25)
        Me.trUFTrip.TabIndex = 28
        Me.trUFTrip.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUFTrip.Value = 250
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(222, 121)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 22)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Hz"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(222, 96)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(28, 22)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Hz"
        '
        'udUFReturn
        '
        Me.udUFReturn.BackColor = System.Drawing.Color.White
        Me.udUFReturn.DecimalPlaces = 1
        Me.udUFReturn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUFReturn.ForeColor = System.Drawing.Color.Black
        Me.udUFReturn.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udUFReturn.Location = New System.Drawing.Point(158, 118)
        Me.udUFReturn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.udUFReturn.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udUFReturn.Minimum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.udUFReturn.Name = "udUFReturn"
        Me.udUFReturn.Size = New System.Drawing.Size(59, 26)
        Me.udUFReturn.TabIndex = 4
        Me.udUFReturn.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'udUFTrip
        '
        Me.udUFTrip.BackColor = System.Drawing.Color.White
        Me.udUFTrip.DecimalPlaces = 1
        Me.udUFTrip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUFTrip.ForeColor = System.Drawing.Color.Black
        Me.udUFTrip.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udUFTrip.Location = New System.Drawing.Point(158, 93)
        Me.udUFTrip.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.udUFTrip.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.udUFTrip.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udUFTrip.Name = "udUFTrip"
        Me.udUFTrip.Size = New System.Drawing.Size(59, 26)
        Me.udUFTrip.TabIndex = 3
        Me.udUFTrip.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'chUFEnable
        '
        Me.chUFEnable.AutoSize = True
        Me.chUFEnable.BackColor = System.Drawing.Color.White
        Me.chUFEnable.Checked = True
        Me.chUFEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chUFEnable.Location = New System.Drawing.Point(159, 73)
        Me.chUFEnable.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chUFEnable.Name = "chUFEnable"
        Me.chUFEnable.Size = New System.Drawing.Size(15, 14)
        Me.chUFEnable.TabIndex = 2
        Me.chUFEnable.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(551, 50)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Frequency Monitoring"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpVoltMon
        '
        Me.tpVoltMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpVoltMon.Controls.Add(Me.Panel1)
        Me.tpVoltMon.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpVoltMon.Location = New System.Drawing.Point(4, 27)
        Me.tpVoltMon.Name = "tpVoltMon"
        Me.tpVoltMon.Size = New System.Drawing.Size(818, 519)
        Me.tpVoltMon.TabIndex = 2
        Me.tpVoltMon.Text = "Voltage Monitoring"
        Me.tpVoltMon.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.lbOVTripUnit)
        Me.Panel1.Controls.Add(Me.lbOVReturnUnit)
        Me.Panel1.Controls.Add(Me.lbUVReturnUnit)
        Me.Panel1.Controls.Add(Me.lbUVTripUnit)
        Me.Panel1.Controls.Add(Me.trOVTrip)
        Me.Panel1.Controls.Add(Me.trOVReturn)
        Me.Panel1.Controls.Add(Me.udOVTrip)
        Me.Panel1.Controls.Add(Me.udOVReturn)
        Me.Panel1.Controls.Add(Me.lbOVTrip)
        Me.Panel1.Controls.Add(Me.lbOVReturn)
        Me.Panel1.Controls.Add(Me.trUVReturn)
        Me.Panel1.Controls.Add(Me.trUVTrip)
        Me.Panel1.Controls.Add(Me.udUVReturn)
        Me.Panel1.Controls.Add(Me.udUVTrip)
        Me.Panel1.Controls.Add(Me.lbUVReturn)
        Me.Panel1.Controls.Add(Me.lbUVTrip)
        Me.Panel1.Controls.Add(Me.chOVEnable)
        Me.Panel1.Controls.Add(Me.lbOVEnable)
        Me.Panel1.Controls.Add(Me.chUVEnable)
        Me.Panel1.Controls.Add(Me.lbUVEnable)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(132, 133)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(553, 247)
        Me.Panel1.TabIndex = 4
        '
        'lbOVTripUnit
        '
        Me.lbOVTripUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbOVTripUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVTripUnit.ForeColor = System.Drawing.Color.Black
        Me.lbOVTripUnit.Location = New System.Drawing.Point(197, 211)
        Me.lbOVTripUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbOVTripUnit.Name = "lbOVTripUnit"
        Me.lbOVTripUnit.Size = New System.Drawing.Size(85, 20)
        Me.lbOVTripUnit.TabIndex = 59
        Me.lbOVTripUnit.Text = "Volt Ph-N"
        '
        'lbOVReturnUnit
        '
        Me.lbOVReturnUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbOVReturnUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOVReturnUnit.ForeColor = System.Drawing.Color.Black
        Me.lbOVReturnUnit.Location = New System.Drawing.Point(197, 186)
        Me.lbOVReturnUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbOVReturnUnit.Name = "lbOVReturnUnit"
        Me.lbOVReturnUnit.Size = New System.Drawing.Size(85, 20)
        Me.lbOVReturnUnit.TabIndex = 58
        Me.lbOVReturnUnit.Text = "Volt Ph-N"
        '
        'lbUVReturnUnit
        '
        Me.lbUVReturnUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbUVReturnUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVReturnUnit.ForeColor = System.Drawing.Color.Black
        Me.lbUVReturnUnit.Location = New System.Drawing.Point(197, 122)
        Me.lbUVReturnUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbUVReturnUnit.Name = "lbUVReturnUnit"
        Me.lbUVReturnUnit.Size = New System.Drawing.Size(85, 20)
        Me.lbUVReturnUnit.TabIndex = 57
        Me.lbUVReturnUnit.Text = "Volt Ph-N"
        '
        'lbUVTripUnit
        '
        Me.lbUVTripUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbUVTripUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbUVTripUnit.ForeColor = System.Drawing.Color.Black
        Me.lbUVTripUnit.Location = New System.Drawing.Point(197, 100)
        Me.lbUVTripUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbUVTripUnit.Name = "lbUVTripUnit"
        Me.lbUVTripUnit.Size = New System.Drawing.Size(85, 20)
        Me.lbUVTripUnit.TabIndex = 56
        Me.lbUVTripUnit.Text = "Volt Ph-N"
        '
        'trOVTrip
        '
        Me.trOVTrip.AutoSize = False
        Me.trOVTrip.Location = New System.Drawing.Point(290, 208)
        Me.trOVTrip.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.trOVTrip.Maximum = 350
        Me.trOVTrip.Minimum = 102
        Me.trOVTrip.Name = "trOVTrip"
        Me.trOVTrip.Size = New System.Drawing.Size(206, 25)
        Me.trOVTrip.TabIndex = 53
        Me.trOVTrip.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOVTrip.Value = 350
        '
        'trOVReturn
        '
        Me.trOVReturn.AutoSize = False
        Me.trOVReturn.Location = New System.Drawing.Point(290, 183)
        Me.trOVReturn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.trOVReturn.Maximum = 348
        Me.trOVReturn.Minimum = 100
        Me.trOVReturn.Name = "trOVReturn"
        Me.trOVReturn.Size = New System.Drawing.Size(206, 25)
        Me.trOVReturn.TabIndex = 52
        Me.trOVReturn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trOVReturn.Value = 348
        '
        'udOVTrip
        '
        Me.udOVTrip.BackColor = System.Drawing.Color.White
        Me.udOVTrip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOVTrip.ForeColor = System.Drawing.Color.Black
        Me.udOVTrip.Location = New System.Drawing.Point(130, 208)
        Me.udOVTrip.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.udOVTrip.Maximum = New Decimal(New Integer() {350, 0, 0, 0})
        Me.udOVTrip.Minimum = New Decimal(New Integer() {102, 0, 0, 0})
        Me.udOVTrip.Name = "udOVTrip"
        Me.udOVTrip.Size = New System.Drawing.Size(59, 26)
        Me.udOVTrip.TabIndex = 47
        Me.udOVTrip.Value = New Decimal(New Integer() {350, 0, 0, 0})
        '
        'udOVReturn
        '
        Me.udOVReturn.BackColor = System.Drawing.Color.White
        Me.udOVReturn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udOVReturn.ForeColor = System.Drawing.Color.Black
        Me.udOVReturn.Location = New System.Drawing.Point(130, 183)
        Me.udOVReturn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.udOVReturn.Maximum = New Decimal(New Integer() {348, 0, 0, 0})
        Me.udOVReturn.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.udOVReturn.Name = "udOVReturn"
        Me.udOVReturn.Size = New System.Drawing.Size(59, 26)
        Me.udOVReturn.TabIndex = 46
        Me.udOVReturn.Value = New Decimal(New Integer() {348, 0, 0, 0})
        '
        'trUVReturn
        '
        Me.trUVReturn.AutoSize = False
        Me.trUVReturn.Location = New System.Drawing.Point(290, 120)
        Me.trUVReturn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.trUVReturn.Maximum = 300
        Me.trUVReturn.Minimum = 52
        Me.trUVReturn.Name = "trUVReturn"
        Me.trUVReturn.Size = New System.Drawing.Size(206, 25)
        Me.trUVReturn.TabIndex = 51
        Me.trUVReturn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUVReturn.Value = 200
        '
        'trUVTrip
        '
        Me.trUVTrip.AutoSize = False
        Me.trUVTrip.Location = New System.Drawing.Point(290, 95)
        Me.trUVTrip.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.trUVTrip.Maximum = 298
        Me.trUVTrip.Minimum = 50
        Me.trUVTrip.Name = "trUVTrip"
        Me.trUVTrip.Size = New System.Drawing.Size(206, 25)
        Me.trUVTrip.TabIndex = 50
        Me.trUVTrip.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trUVTrip.Value = 180
        '
        'udUVReturn
        '
        Me.udUVReturn.BackColor = System.Drawing.Color.White
        Me.udUVReturn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUVReturn.ForeColor = System.Drawing.Color.Black
        Me.udUVReturn.Location = New System.Drawing.Point(130, 120)
        Me.udUVReturn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.udUVReturn.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udUVReturn.Minimum = New Decimal(New Integer() {52, 0, 0, 0})
        Me.udUVReturn.Name = "udUVReturn"
        Me.udUVReturn.Size = New System.Drawing.Size(59, 26)
        Me.udUVReturn.TabIndex = 45
        Me.udUVReturn.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'udUVTrip
        '
        Me.udUVTrip.BackColor = System.Drawing.Color.White
        Me.udUVTrip.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udUVTrip.ForeColor = System.Drawing.Color.Black
        Me.udUVTrip.Location = New System.Drawing.Point(130, 95)
        Me.udUVTrip.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.udUVTrip.Maximum = New Decimal(New Integer() {298, 0, 0, 0})
        Me.udUVTrip.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udUVTrip.Name = "udUVTrip"
        Me.udUVTrip.Size = New System.Drawing.Size(59, 26)
        Me.udUVTrip.TabIndex = 44
        Me.udUVTrip.Value = New Decimal(New Integer() {180, 0, 0, 0})
        '
        'chOVEnable
        '
        Me.chOVEnable.AutoSize = True
        Me.chOVEnable.BackColor = System.Drawing.Color.White
        Me.chOVEnable.Checked = True
        Me.chOVEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chOVEnable.Location = New System.Drawing.Point(135, 161)
        Me.chOVEnable.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chOVEnable.Name = "chOVEnable"
        Me.chOVEnable.Size = New System.Drawing.Size(15, 14)
        Me.chOVEnable.TabIndex = 6
        Me.chOVEnable.UseVisualStyleBackColor = False
        '
        'chUVEnable
        '
        Me.chUVEnable.AutoSize = True
        Me.chUVEnable.BackColor = System.Drawing.Color.White
        Me.chUVEnable.Checked = True
        Me.chUVEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chUVEnable.Location = New System.Drawing.Point(135, 73)
        Me.chUVEnable.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chUVEnable.Name = "chUVEnable"
        Me.chUVEnable.Size = New System.Drawing.Size(15, 14)
        Me.chUVEnable.TabIndex = 3
        Me.chUVEnable.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(551, 50)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Voltage Monitoring"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tppMainsMon11
        '
        Me.tppMainsMon11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tppMainsMon11.Controls.Add(Me.pMainsMon11)
        Me.tppMainsMon11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tppMainsMon11.Location = New System.Drawing.Point(4, 27)
        Me.tppMainsMon11.Name = "tppMainsMon11"
        Me.tppMainsMon11.Padding = New System.Windows.Forms.Padding(3)
        Me.tppMainsMon11.Size = New System.Drawing.Size(818, 519)
        Me.tppMainsMon11.TabIndex = 1
        Me.tppMainsMon11.Text = "Configuration"
        Me.tppMainsMon11.UseVisualStyleBackColor = True
        '
        'pMainsMon11
        '
        Me.pMainsMon11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pMainsMon11.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pMainsMon11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pMainsMon11.Controls.Add(Me.pMainsPartialHealthyDetection)
        Me.pMainsMon11.Controls.Add(Me.cbMainsPhRevDetection)
        Me.pMainsMon11.Controls.Add(Me.Label6)
        Me.pMainsMon11.Controls.Add(Me.PictureBox1)
        Me.pMainsMon11.Controls.Add(Me.cbLoadSensingEn)
        Me.pMainsMon11.Controls.Add(Me.chMainsMonEn)
        Me.pMainsMon11.Controls.Add(Me.Label5)
        Me.pMainsMon11.Controls.Add(Me.lbMainsMonEn)
        Me.pMainsMon11.Controls.Add(Me.cbMainsPhaseRotAct)
        Me.pMainsMon11.Controls.Add(Me.lbMainsPhaseRot)
        Me.pMainsMon11.Controls.Add(Me.cbMainsSys11)
        Me.pMainsMon11.Controls.Add(Me.lbMainsSys11)
        Me.pMainsMon11.Controls.Add(Me.lbMainsMon11)
        Me.pMainsMon11.Controls.Add(Me.cbMainsPhaseSeq)
        Me.pMainsMon11.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pMainsMon11.ForeColor = System.Drawing.Color.Black
        Me.pMainsMon11.Location = New System.Drawing.Point(155, 113)
        Me.pMainsMon11.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pMainsMon11.Name = "pMainsMon11"
        Me.pMainsMon11.Size = New System.Drawing.Size(508, 239)
        Me.pMainsMon11.TabIndex = 2
        '
        'pMainsPartialHealthyDetection
        '
        Me.pMainsPartialHealthyDetection.Controls.Add(Me.lblMainsPartialHealthyDetect)
        Me.pMainsPartialHealthyDetection.Controls.Add(Me.chMainsPartialHealthyDetect)
        Me.pMainsPartialHealthyDetection.Location = New System.Drawing.Point(1, 204)
        Me.pMainsPartialHealthyDetection.Name = "pMainsPartialHealthyDetection"
        Me.pMainsPartialHealthyDetection.Size = New System.Drawing.Size(506, 36)
        Me.pMainsPartialHealthyDetection.TabIndex = 40
        '
        'chMainsPartialHealthyDetect
        '
        Me.chMainsPartialHealthyDetect.AutoSize = True
        Me.chMainsPartialHealthyDetect.BackColor = System.Drawing.SystemColors.Control
        Me.chMainsPartialHealthyDetect.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chMainsPartialHealthyDetect.ForeColor = System.Drawing.Color.Black
        Me.chMainsPartialHealthyDetect.Location = New System.Drawing.Point(217, 12)
        Me.chMainsPartialHealthyDetect.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chMainsPartialHealthyDetect.Name = "chMainsPartialHealthyDetect"
        Me.chMainsPartialHealthyDetect.Size = New System.Drawing.Size(15, 14)
        Me.chMainsPartialHealthyDetect.TabIndex = 2
        Me.chMainsPartialHealthyDetect.UseVisualStyleBackColor = False
        '
        'cbLoadSensingEn
        '
        Me.cbLoadSensingEn.AutoSize = True
        Me.cbLoadSensingEn.BackColor = System.Drawing.SystemColors.Control
        Me.cbLoadSensingEn.Enabled = False
        Me.cbLoadSensingEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLoadSensingEn.ForeColor = System.Drawing.Color.Black
        Me.cbLoadSensingEn.Location = New System.Drawing.Point(220, 301)
        Me.cbLoadSensingEn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbLoadSensingEn.Name = "cbLoadSensingEn"
        Me.cbLoadSensingEn.Size = New System.Drawing.Size(15, 14)
        Me.cbLoadSensingEn.TabIndex = 4
        Me.cbLoadSensingEn.UseVisualStyleBackColor = False
        '
        'chMainsMonEn
        '
        Me.chMainsMonEn.AutoSize = True
        Me.chMainsMonEn.BackColor = System.Drawing.SystemColors.Control
        Me.chMainsMonEn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chMainsMonEn.ForeColor = System.Drawing.Color.Black
        Me.chMainsMonEn.Location = New System.Drawing.Point(219, 71)
        Me.chMainsMonEn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chMainsMonEn.Name = "chMainsMonEn"
        Me.chMainsMonEn.Size = New System.Drawing.Size(15, 14)
        Me.chMainsMonEn.TabIndex = 2
        Me.chMainsMonEn.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 295)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(187, 25)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Load Sensing Enable"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMainsPhaseRotAct
        '
        Me.cbMainsPhaseRotAct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbMainsPhaseRotAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMainsPhaseRotAct.Enabled = False
        Me.cbMainsPhaseRotAct.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbMainsPhaseRotAct.ForeColor = System.Drawing.Color.Black
        Me.cbMainsPhaseRotAct.FormattingEnabled = True
        Me.cbMainsPhaseRotAct.Items.AddRange(New Object() {"None", "Notification"})
        Me.cbMainsPhaseRotAct.Location = New System.Drawing.Point(218, 170)
        Me.cbMainsPhaseRotAct.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbMainsPhaseRotAct.Name = "cbMainsPhaseRotAct"
        Me.cbMainsPhaseRotAct.Size = New System.Drawing.Size(158, 30)
        Me.cbMainsPhaseRotAct.TabIndex = 6
        '
        'cbMainsSys11
        '
        Me.cbMainsSys11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbMainsSys11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMainsSys11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbMainsSys11.ForeColor = System.Drawing.Color.Black
        Me.cbMainsSys11.FormattingEnabled = True
        Me.cbMainsSys11.Location = New System.Drawing.Point(218, 92)
        Me.cbMainsSys11.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbMainsSys11.Name = "cbMainsSys11"
        Me.cbMainsSys11.Size = New System.Drawing.Size(159, 30)
        Me.cbMainsSys11.TabIndex = 3
        '
        'lbMainsMon11
        '
        Me.lbMainsMon11.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbMainsMon11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMainsMon11.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbMainsMon11.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMainsMon11.ForeColor = System.Drawing.Color.Black
        Me.lbMainsMon11.Location = New System.Drawing.Point(0, 0)
        Me.lbMainsMon11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMainsMon11.Name = "lbMainsMon11"
        Me.lbMainsMon11.Size = New System.Drawing.Size(506, 50)
        Me.lbMainsMon11.TabIndex = 0
        Me.lbMainsMon11.Text = "Configuration"
        Me.lbMainsMon11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbMainsPhaseSeq
        '
        Me.cbMainsPhaseSeq.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbMainsPhaseSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMainsPhaseSeq.Enabled = False
        Me.cbMainsPhaseSeq.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbMainsPhaseSeq.ForeColor = System.Drawing.Color.Black
        Me.cbMainsPhaseSeq.FormattingEnabled = True
        Me.cbMainsPhaseSeq.Items.AddRange(New Object() {"Clockwise", "Anti clockwise"})
        Me.cbMainsPhaseSeq.Location = New System.Drawing.Point(218, 134)
        Me.cbMainsPhaseSeq.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbMainsPhaseSeq.Name = "cbMainsPhaseSeq"
        Me.cbMainsPhaseSeq.Size = New System.Drawing.Size(159, 30)
        Me.cbMainsPhaseSeq.TabIndex = 5
        Me.cbMainsPhaseSeq.Visible = False
        '
        'tppMainsMon
        '
        Me.tppMainsMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tppMainsMon.Controls.Add(Me.pMainsMon)
        Me.tppMainsMon.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tppMainsMon.Location = New System.Drawing.Point(4, 27)
        Me.tppMainsMon.Name = "tppMainsMon"
        Me.tppMainsMon.Padding = New System.Windows.Forms.Padding(3)
        Me.tppMainsMon.Size = New System.Drawing.Size(818, 519)
        Me.tppMainsMon.TabIndex = 0
        Me.tppMainsMon.Text = "Configuration"
        Me.tppMainsMon.UseVisualStyleBackColor = True
        '
        'pMainsMon
        '
        Me.pMainsMon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pMainsMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pMainsMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pMainsMon.Controls.Add(Me.Panel4)
        Me.pMainsMon.Controls.Add(Me.Panel3)
        Me.pMainsMon.Controls.Add(Me.PictureBox2)
        Me.pMainsMon.Controls.Add(Me.Label2)
        Me.pMainsMon.Controls.Add(Me.Label1)
        Me.pMainsMon.Controls.Add(Me.cbMainsSys)
        Me.pMainsMon.Controls.Add(Me.lbMainsSys)
        Me.pMainsMon.Controls.Add(Me.trMainsHigh)
        Me.pMainsMon.Controls.Add(Me.udMainsHigh)
        Me.pMainsMon.Controls.Add(Me.lbMainsHigh)
        Me.pMainsMon.Controls.Add(Me.trMainsLow)
        Me.pMainsMon.Controls.Add(Me.udMainsLow)
        Me.pMainsMon.Controls.Add(Me.lbMainsLow)
        Me.pMainsMon.Controls.Add(Me.chMainsEnable)
        Me.pMainsMon.Controls.Add(Me.lbMainsEnable)
        Me.pMainsMon.Controls.Add(Me.lbMainsMon)
        Me.pMainsMon.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pMainsMon.ForeColor = System.Drawing.Color.Black
        Me.pMainsMon.Location = New System.Drawing.Point(162, 108)
        Me.pMainsMon.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pMainsMon.Name = "pMainsMon"
        Me.pMainsMon.Size = New System.Drawing.Size(500, 190)
        Me.pMainsMon.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cbPhaseRevAction)
        Me.Panel4.Controls.Add(Me.lbPhaseRevAction)
        Me.Panel4.Location = New System.Drawing.Point(5, 230)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(487, 36)
        Me.Panel4.TabIndex = 24
        '
        'cbPhaseRevAction
        '
        Me.cbPhaseRevAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbPhaseRevAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPhaseRevAction.Enabled = False
        Me.cbPhaseRevAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbPhaseRevAction.ForeColor = System.Drawing.Color.Black
        Me.cbPhaseRevAction.FormattingEnabled = True
        Me.cbPhaseRevAction.Items.AddRange(New Object() {"None", "Notification"})
        Me.cbPhaseRevAction.Location = New System.Drawing.Point(213, 3)
        Me.cbPhaseRevAction.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbPhaseRevAction.Name = "cbPhaseRevAction"
        Me.cbPhaseRevAction.Size = New System.Drawing.Size(158, 30)
        Me.cbPhaseRevAction.TabIndex = 16
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chbPhaseRevDetect)
        Me.Panel3.Controls.Add(Me.lbPhaseRevDetect)
        Me.Panel3.Controls.Add(Me.cbPhaseRevDetect)
        Me.Panel3.Location = New System.Drawing.Point(4, 188)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(487, 36)
        Me.Panel3.TabIndex = 23
        '
        'cbPhaseRevDetect
        '
        Me.cbPhaseRevDetect.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbPhaseRevDetect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPhaseRevDetect.Enabled = False
        Me.cbPhaseRevDetect.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbPhaseRevDetect.ForeColor = System.Drawing.Color.Black
        Me.cbPhaseRevDetect.FormattingEnabled = True
        Me.cbPhaseRevDetect.Items.AddRange(New Object() {"Clockwise", "Anti clockwise"})
        Me.cbPhaseRevDetect.Location = New System.Drawing.Point(214, 4)
        Me.cbPhaseRevDetect.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbPhaseRevDetect.Name = "cbPhaseRevDetect"
        Me.cbPhaseRevDetect.Size = New System.Drawing.Size(159, 30)
        Me.cbPhaseRevDetect.TabIndex = 38
        Me.cbPhaseRevDetect.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(209, 160)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 20)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Volt Ph-N"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(209, 129)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 20)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Volt Ph-N"
        '
        'cbMainsSys
        '
        Me.cbMainsSys.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbMainsSys.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMainsSys.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbMainsSys.ForeColor = System.Drawing.Color.Black
        Me.cbMainsSys.FormattingEnabled = True
        Me.cbMainsSys.Items.AddRange(New Object() {"1 Ph 2 Wire", "3 Ph 4 Wire"})
        Me.cbMainsSys.Location = New System.Drawing.Point(161, 58)
        Me.cbMainsSys.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbMainsSys.Name = "cbMainsSys"
        Me.cbMainsSys.Size = New System.Drawing.Size(190, 30)
        Me.cbMainsSys.TabIndex = 10
        '
        'trMainsHigh
        '
        Me.trMainsHigh.AutoSize = False
        Me.trMainsHigh.Enabled = False
        Me.trMainsHigh.Location = New System.Drawing.Point(292, 156)
        Me.trMainsHigh.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.trMainsHigh.Maximum = 400
        Me.trMainsHigh.Minimum = 120
        Me.trMainsHigh.Name = "trMainsHigh"
        Me.trMainsHigh.Size = New System.Drawing.Size(203, 25)
        Me.trMainsHigh.TabIndex = 22
        Me.trMainsHigh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trMainsHigh.Value = 280
        '
        'udMainsHigh
        '
        Me.udMainsHigh.BackColor = System.Drawing.Color.White
        Me.udMainsHigh.Enabled = False
        Me.udMainsHigh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udMainsHigh.ForeColor = System.Drawing.Color.Black
        Me.udMainsHigh.Location = New System.Drawing.Point(154, 156)
        Me.udMainsHigh.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.udMainsHigh.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udMainsHigh.Minimum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.udMainsHigh.Name = "udMainsHigh"
        Me.udMainsHigh.Size = New System.Drawing.Size(55, 26)
        Me.udMainsHigh.TabIndex = 13
        Me.udMainsHigh.Value = New Decimal(New Integer() {280, 0, 0, 0})
        '
        'trMainsLow
        '
        Me.trMainsLow.AutoSize = False
        Me.trMainsLow.Enabled = False
        Me.trMainsLow.Location = New System.Drawing.Point(292, 124)
        Me.trMainsLow.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.trMainsLow.Maximum = 250
        Me.trMainsLow.Name = "trMainsLow"
        Me.trMainsLow.Size = New System.Drawing.Size(203, 25)
        Me.trMainsLow.TabIndex = 21
        Me.trMainsLow.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trMainsLow.Value = 200
        '
        'udMainsLow
        '
        Me.udMainsLow.BackColor = System.Drawing.Color.White
        Me.udMainsLow.Enabled = False
        Me.udMainsLow.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udMainsLow.ForeColor = System.Drawing.Color.Black
        Me.udMainsLow.Location = New System.Drawing.Point(154, 124)
        Me.udMainsLow.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.udMainsLow.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.udMainsLow.Name = "udMainsLow"
        Me.udMainsLow.Size = New System.Drawing.Size(55, 26)
        Me.udMainsLow.TabIndex = 12
        Me.udMainsLow.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'chMainsEnable
        '
        Me.chMainsEnable.AutoSize = True
        Me.chMainsEnable.BackColor = System.Drawing.Color.White
        Me.chMainsEnable.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.chMainsEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chMainsEnable.ForeColor = System.Drawing.Color.Black
        Me.chMainsEnable.Location = New System.Drawing.Point(218, 98)
        Me.chMainsEnable.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chMainsEnable.Name = "chMainsEnable"
        Me.chMainsEnable.Size = New System.Drawing.Size(15, 14)
        Me.chMainsEnable.TabIndex = 11
        Me.chMainsEnable.UseVisualStyleBackColor = False
        '
        'lbMainsMon
        '
        Me.lbMainsMon.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbMainsMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMainsMon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbMainsMon.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMainsMon.ForeColor = System.Drawing.Color.Black
        Me.lbMainsMon.Location = New System.Drawing.Point(0, 0)
        Me.lbMainsMon.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMainsMon.Name = "lbMainsMon"
        Me.lbMainsMon.Size = New System.Drawing.Size(498, 50)
        Me.lbMainsMon.TabIndex = 0
        Me.lbMainsMon.Text = "Mains Configuration"
        Me.lbMainsMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tcMains
        '
        Me.tcMains.Controls.Add(Me.tppMainsMon)
        Me.tcMains.Controls.Add(Me.tppMainsMon11)
        Me.tcMains.Controls.Add(Me.tpVoltMon)
        Me.tcMains.Controls.Add(Me.tpFreqMon)
        Me.tcMains.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMains.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tcMains.Location = New System.Drawing.Point(0, 0)
        Me.tcMains.Name = "tcMains"
        Me.tcMains.SelectedIndex = 0
        Me.tcMains.Size = New System.Drawing.Size(826, 550)
        Me.tcMains.TabIndex = 2
        '
        'ttMains1
        '
        Me.ttMains1.AutomaticDelay = 100
        Me.ttMains1.AutoPopDelay = 32767
        Me.ttMains1.InitialDelay = 100
        Me.ttMains1.ReshowDelay = 20
        Me.ttMains1.ShowAlways = True
        Me.ttMains1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttMains1.ToolTipTitle = "Info"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox2.Image = My.Resources.Resources.mains
        Me.PictureBox2.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox2.TabIndex = 20
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox1.Image = My.Resources.Resources.mains
        Me.PictureBox1.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox4.Image = My.Resources.Resources.freq
        Me.PictureBox4.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox3.Image = My.Resources.Resources.volt
        Me.PictureBox3.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 60
        Me.PictureBox3.TabStop = False
        '
        'frmMains
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(826, 550)
        Me.Controls.Add(Me.tcMains)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMains"
        Me.Text = "frmMains"
        Me.tpFreqMon.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.trOFTrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOFReturn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOFTrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOFReturn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUFReturn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUFTrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUFReturn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUFTrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpVoltMon.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.trOVTrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOVReturn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOVTrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOVReturn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUVReturn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUVTrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUVReturn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUVTrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tppMainsMon11.ResumeLayout(False)
        Me.pMainsMon11.ResumeLayout(False)
        Me.pMainsMon11.PerformLayout()
        Me.pMainsPartialHealthyDetection.ResumeLayout(False)
        Me.pMainsPartialHealthyDetection.PerformLayout()
        Me.tppMainsMon.ResumeLayout(False)
        Me.pMainsMon.ResumeLayout(False)
        Me.pMainsMon.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.trMainsHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udMainsHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trMainsLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udMainsLow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcMains.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ttMains As System.Windows.Forms.ToolTip
    Friend WithEvents tpFreqMon As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents trOFTrip As System.Windows.Forms.TrackBar
    Friend WithEvents trOFReturn As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents udOFTrip As System.Windows.Forms.NumericUpDown
    Friend WithEvents udOFReturn As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbOFTrip As System.Windows.Forms.Label
    Friend WithEvents lbOFReturn As System.Windows.Forms.Label
    Friend WithEvents chOFEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lbOFEnable As System.Windows.Forms.Label
    Friend WithEvents trUFReturn As System.Windows.Forms.TrackBar
    Friend WithEvents trUFTrip As System.Windows.Forms.TrackBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents udUFReturn As System.Windows.Forms.NumericUpDown
    Friend WithEvents udUFTrip As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbUFReturn As System.Windows.Forms.Label
    Friend WithEvents lbUFTrip As System.Windows.Forms.Label
    Friend WithEvents chUFEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lbUFEnable As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tpVoltMon As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chOVEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lbOVEnable As System.Windows.Forms.Label
    Friend WithEvents chUVEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lbUVEnable As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tppMainsMon11 As System.Windows.Forms.TabPage
    Friend WithEvents pMainsMon11 As System.Windows.Forms.Panel
    Friend WithEvents pMainsPartialHealthyDetection As System.Windows.Forms.Panel
    Friend WithEvents lblMainsPartialHealthyDetect As System.Windows.Forms.Label
    Friend WithEvents chMainsPartialHealthyDetect As System.Windows.Forms.CheckBox
    Friend WithEvents cbMainsPhRevDetection As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cbLoadSensingEn As System.Windows.Forms.CheckBox
    Friend WithEvents chMainsMonEn As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbMainsMonEn As System.Windows.Forms.Label
    Friend WithEvents cbMainsPhaseRotAct As System.Windows.Forms.ComboBox
    Friend WithEvents lbMainsPhaseRot As System.Windows.Forms.Label
    Friend WithEvents cbMainsSys11 As System.Windows.Forms.ComboBox
    Friend WithEvents lbMainsSys11 As System.Windows.Forms.Label
    Friend WithEvents lbMainsMon11 As System.Windows.Forms.Label
    Friend WithEvents cbMainsPhaseSeq As System.Windows.Forms.ComboBox
    Friend WithEvents tppMainsMon As System.Windows.Forms.TabPage
    Friend WithEvents pMainsMon As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbMainsSys As System.Windows.Forms.ComboBox
    Friend WithEvents lbMainsSys As System.Windows.Forms.Label
    Friend WithEvents trMainsHigh As System.Windows.Forms.TrackBar
    Friend WithEvents udMainsHigh As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbMainsHigh As System.Windows.Forms.Label
    Friend WithEvents trMainsLow As System.Windows.Forms.TrackBar
    Friend WithEvents udMainsLow As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbMainsLow As System.Windows.Forms.Label
    Friend WithEvents chMainsEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lbMainsEnable As System.Windows.Forms.Label
    Friend WithEvents lbMainsMon As System.Windows.Forms.Label
    Friend WithEvents tcMains As System.Windows.Forms.TabControl
    Friend WithEvents lbOVTripUnit As System.Windows.Forms.Label
    Friend WithEvents lbOVReturnUnit As System.Windows.Forms.Label
    Friend WithEvents lbUVReturnUnit As System.Windows.Forms.Label
    Friend WithEvents lbUVTripUnit As System.Windows.Forms.Label
    Friend WithEvents trOVTrip As System.Windows.Forms.TrackBar
    Friend WithEvents trOVReturn As System.Windows.Forms.TrackBar
    Friend WithEvents udOVTrip As System.Windows.Forms.NumericUpDown
    Friend WithEvents udOVReturn As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbOVTrip As System.Windows.Forms.Label
    Friend WithEvents lbOVReturn As System.Windows.Forms.Label
    Friend WithEvents trUVReturn As System.Windows.Forms.TrackBar
    Friend WithEvents trUVTrip As System.Windows.Forms.TrackBar
    Friend WithEvents udUVReturn As System.Windows.Forms.NumericUpDown
    Friend WithEvents udUVTrip As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbUVReturn As System.Windows.Forms.Label
    Friend WithEvents lbUVTrip As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cbPhaseRevAction As System.Windows.Forms.ComboBox
    Friend WithEvents lbPhaseRevAction As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chbPhaseRevDetect As System.Windows.Forms.CheckBox
    Friend WithEvents lbPhaseRevDetect As System.Windows.Forms.Label
    Friend WithEvents cbPhaseRevDetect As System.Windows.Forms.ComboBox
    Friend WithEvents ttMains1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
