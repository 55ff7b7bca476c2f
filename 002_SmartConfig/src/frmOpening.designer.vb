Partial Class frmOpening
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpening))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gpbNewConfig = New System.Windows.Forms.GroupBox()
        Me.ms1xSeries = New System.Windows.Forms.MenuStrip()
        Me.ATSeriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AT1000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AT1000R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EGSeriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EG1291ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EG1291R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EG1298ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EG1298R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EG1298R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EG1299R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EG1299R10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EG1299R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GCSeriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC500R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC500R10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC500R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC711ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R10ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R10ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2100R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2112R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2599R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XSeriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC500ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC500R10ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC500R20ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC711R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC711R10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R10ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R40ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R10ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R10ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R40ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XSeriesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111R10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111R20ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2100R10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2100R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2112ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2112R10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2200R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2300ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2300R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2400ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2400R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2500ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2500R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2599ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2599R10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2600ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2600R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2699ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2699R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1XSeriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC5XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC500ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC500R10ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC500R20ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC500R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC6XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC600ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC600R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC611ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC611R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC7XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC700ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC700R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC701R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC711ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC711R10ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC711R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC8XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC800ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC800R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC811ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC811R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC9XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC900ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC900R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC901ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC901R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC10XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1031ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1031R60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1031R70ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC11XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R10ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R20ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R30ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R40ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1100R60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1111ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1111R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1111R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1112ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1112R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC12XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R10ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R20ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R30ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R40ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R50ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1200R60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1202ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1202R1R7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1202R20ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1202R80ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1203ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1203R10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1203R20ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1203R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1204ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1204R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1211ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1211R1R4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1211R40ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1211R50ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1211R60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1211R70ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1211R80ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1212ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1212R1R2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1212R20ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1212R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1212R40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1212R50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1213ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1212R1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1213R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1213R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC1XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC110ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC110R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC110R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC110R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC120ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC120R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC120R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC120R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC121ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC121R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC121R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC121R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2XSeriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC21XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2100RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2100R10ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2100R20ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2100R30ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2100R40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2100R50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111R10ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111R20ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111R30ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111R40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111R50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111R400ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2111R60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2112ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2112R10ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2112R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2112R40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2112R50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2112R400ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2112R60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2113ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2113R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC22XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2200ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2200R10ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2200R20ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2200R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2200R40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC23XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2300ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2300R10ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2300R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2399ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2399R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC24XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2400ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2400R10ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2400R20ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC25XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2500ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2500R10ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2500R20ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2500R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2599R10ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2599R20ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2599R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC26XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2600ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2600R10ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2600R20ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2699ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2699R10ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC2699R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LTSeriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LT500ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC4XSeriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC4XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC410ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC410R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC410R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC410R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC420ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC420R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC420R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC420R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC421ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC421R10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC421R20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GC421R30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gpbOpenConfig = New System.Windows.Forms.GroupBox()
        Me.btExistingConfig = New System.Windows.Forms.Button()
        Me.ofdExisting = New System.Windows.Forms.OpenFileDialog()
        Me.btnCloseApplication = New System.Windows.Forms.PictureBox()
        Me.lblVersionInfo = New System.Windows.Forms.Label()
        Me.gpbNewConfig.SuspendLayout()
        Me.ms1xSeries.SuspendLayout()
        Me.gpbOpenConfig.SuspendLayout()
        CType(Me.btnCloseApplication, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(581, 50)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PRIRIDOR - Smart Config"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gpbNewConfig
        '
        Me.gpbNewConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.gpbNewConfig.Controls.Add(Me.ms1xSeries)
        Me.gpbNewConfig.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gpbNewConfig.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbNewConfig.ForeColor = System.Drawing.Color.Black
        Me.gpbNewConfig.Location = New System.Drawing.Point(6, 68)
        Me.gpbNewConfig.Name = "gpbNewConfig"
        Me.gpbNewConfig.Size = New System.Drawing.Size(277, 232)
        Me.gpbNewConfig.TabIndex = 2
        Me.gpbNewConfig.TabStop = False
        Me.gpbNewConfig.Text = "Create new configuration"
        '
        'ms1xSeries
        '
        Me.ms1xSeries.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ms1xSeries.Dock = System.Windows.Forms.DockStyle.Left
        Me.ms1xSeries.Font = New System.Drawing.Font("Calibri", 12.75!)
        Me.ms1xSeries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ATSeriesToolStripMenuItem, Me.EGSeriesToolStripMenuItem, Me.GCSeriesToolStripMenuItem, Me.GC1XSeriesToolStripMenuItem, Me.GC2XSeriesToolStripMenuItem, Me.LTSeriesToolStripMenuItem, Me.GC4XSeriesToolStripMenuItem})
        Me.ms1xSeries.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ms1xSeries.Location = New System.Drawing.Point(3, 22)
        Me.ms1xSeries.Name = "ms1xSeries"
        Me.ms1xSeries.Size = New System.Drawing.Size(126, 207)
        Me.ms1xSeries.TabIndex = 7
        Me.ms1xSeries.Text = "MenuStrip1"
        '
        'ATSeriesToolStripMenuItem
        '
        Me.ATSeriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AT1000ToolStripMenuItem})
        Me.ATSeriesToolStripMenuItem.Name = "ATSeriesToolStripMenuItem"
        Me.ATSeriesToolStripMenuItem.Size = New System.Drawing.Size(113, 25)
        Me.ATSeriesToolStripMenuItem.Text = "AT Series"
        Me.ATSeriesToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AT1000ToolStripMenuItem
        '
        Me.AT1000ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AT1000R10ToolStripMenuItem})
        Me.AT1000ToolStripMenuItem.Name = "AT1000ToolStripMenuItem"
        Me.AT1000ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.AT1000ToolStripMenuItem.Text = "AT1000"
        '
        'AT1000R10ToolStripMenuItem
        '
        Me.AT1000R10ToolStripMenuItem.Name = "AT1000R10ToolStripMenuItem"
        Me.AT1000R10ToolStripMenuItem.Size = New System.Drawing.Size(178, 26)
        Me.AT1000R10ToolStripMenuItem.Text = "AT1000 (R1.0)"
        '
        'EGSeriesToolStripMenuItem
        '
        Me.EGSeriesToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EGSeriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EG1291ToolStripMenuItem, Me.EG1298ToolStripMenuItem, Me.EG1299R10ToolStripMenuItem})
        Me.EGSeriesToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.EGSeriesToolStripMenuItem.Name = "EGSeriesToolStripMenuItem"
        Me.EGSeriesToolStripMenuItem.Size = New System.Drawing.Size(113, 26)
        Me.EGSeriesToolStripMenuItem.Text = "EG Series"
        Me.EGSeriesToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EG1291ToolStripMenuItem
        '
        Me.EG1291ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EG1291R10ToolStripMenuItem})
        Me.EG1291ToolStripMenuItem.Name = "EG1291ToolStripMenuItem"
        Me.EG1291ToolStripMenuItem.Size = New System.Drawing.Size(132, 26)
        Me.EG1291ToolStripMenuItem.Text = "EG1291"
        '
        'EG1291R10ToolStripMenuItem
        '
        Me.EG1291R10ToolStripMenuItem.Name = "EG1291R10ToolStripMenuItem"
        Me.EG1291R10ToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.EG1291R10ToolStripMenuItem.Text = "EG1291 (R1.0)"
        '
        'EG1298ToolStripMenuItem
        '
        Me.EG1298ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EG1298ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EG1298R10ToolStripMenuItem, Me.EG1298R20ToolStripMenuItem})
        Me.EG1298ToolStripMenuItem.Name = "EG1298ToolStripMenuItem"
        Me.EG1298ToolStripMenuItem.Size = New System.Drawing.Size(132, 26)
        Me.EG1298ToolStripMenuItem.Text = "EG1298"
        '
        'EG1298R10ToolStripMenuItem
        '
        Me.EG1298R10ToolStripMenuItem.Name = "EG1298R10ToolStripMenuItem"
        Me.EG1298R10ToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.EG1298R10ToolStripMenuItem.Text = "EG1298 (R1.0)"
        '
        'EG1298R20ToolStripMenuItem
        '
        Me.EG1298R20ToolStripMenuItem.Name = "EG1298R20ToolStripMenuItem"
        Me.EG1298R20ToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.EG1298R20ToolStripMenuItem.Text = "EG1298 (R2.0)"
        '
        'EG1299R10ToolStripMenuItem
        '
        Me.EG1299R10ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EG1299R10ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EG1299R10ToolStripMenuItem1, Me.EG1299R20ToolStripMenuItem})
        Me.EG1299R10ToolStripMenuItem.Name = "EG1299R10ToolStripMenuItem"
        Me.EG1299R10ToolStripMenuItem.Size = New System.Drawing.Size(132, 26)
        Me.EG1299R10ToolStripMenuItem.Text = "EG1299"
        '
        'EG1299R10ToolStripMenuItem1
        '
        Me.EG1299R10ToolStripMenuItem1.Name = "EG1299R10ToolStripMenuItem1"
        Me.EG1299R10ToolStripMenuItem1.Size = New System.Drawing.Size(180, 26)
        Me.EG1299R10ToolStripMenuItem1.Text = "EG1299 (R1.0)"
        '
        'EG1299R20ToolStripMenuItem
        '
        Me.EG1299R20ToolStripMenuItem.Name = "EG1299R20ToolStripMenuItem"
        Me.EG1299R20ToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.EG1299R20ToolStripMenuItem.Text = "EG1299 (R2.0)"
        '
        'GCSeriesToolStripMenuItem
        '
        Me.GCSeriesToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GCSeriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC500R10ToolStripMenuItem, Me.GC711ToolStripMenuItem, Me.GC1100R10ToolStripMenuItem, Me.GC1200ToolStripMenuItem, Me.GC2111R10ToolStripMenuItem, Me.GC2100R10ToolStripMenuItem, Me.GC2112R10ToolStripMenuItem, Me.GC2599R10ToolStripMenuItem, Me.XSeriesToolStripMenuItem, Me.XSeriesToolStripMenuItem1})
        Me.GCSeriesToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.GCSeriesToolStripMenuItem.Name = "GCSeriesToolStripMenuItem"
        Me.GCSeriesToolStripMenuItem.Size = New System.Drawing.Size(113, 26)
        Me.GCSeriesToolStripMenuItem.Text = "GC Series"
        Me.GCSeriesToolStripMenuItem.Visible = False
        '
        'GC500R10ToolStripMenuItem
        '
        Me.GC500R10ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GC500R10ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC500R10ToolStripMenuItem1, Me.GC500R20ToolStripMenuItem})
        Me.GC500R10ToolStripMenuItem.Name = "GC500R10ToolStripMenuItem"
        Me.GC500R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC500R10ToolStripMenuItem.Text = "GC500"
        Me.GC500R10ToolStripMenuItem.Visible = False
        '
        'GC500R10ToolStripMenuItem1
        '
        Me.GC500R10ToolStripMenuItem1.Name = "GC500R10ToolStripMenuItem1"
        Me.GC500R10ToolStripMenuItem1.Size = New System.Drawing.Size(173, 26)
        Me.GC500R10ToolStripMenuItem1.Text = "GC500 (R1.0)"
        '
        'GC500R20ToolStripMenuItem
        '
        Me.GC500R20ToolStripMenuItem.Name = "GC500R20ToolStripMenuItem"
        Me.GC500R20ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC500R20ToolStripMenuItem.Text = "GC500 (R2.0)"
        Me.GC500R20ToolStripMenuItem.Visible = False
        '
        'GC711ToolStripMenuItem
        '
        Me.GC711ToolStripMenuItem.Name = "GC711ToolStripMenuItem"
        Me.GC711ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC711ToolStripMenuItem.Text = "GC711 (R1.0)"
        Me.GC711ToolStripMenuItem.Visible = False
        '
        'GC1100R10ToolStripMenuItem
        '
        Me.GC1100R10ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GC1100R10ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1100R10ToolStripMenuItem1, Me.GC1100R10ToolStripMenuItem2, Me.GC1100R10ToolStripMenuItem3, Me.GC1100R40ToolStripMenuItem})
        Me.GC1100R10ToolStripMenuItem.Name = "GC1100R10ToolStripMenuItem"
        Me.GC1100R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R10ToolStripMenuItem.Text = "GC1100"
        Me.GC1100R10ToolStripMenuItem.Visible = False
        '
        'GC1100R10ToolStripMenuItem1
        '
        Me.GC1100R10ToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GC1100R10ToolStripMenuItem1.Name = "GC1100R10ToolStripMenuItem1"
        Me.GC1100R10ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R10ToolStripMenuItem1.Text = "GC1100 (R1.0)"
        Me.GC1100R10ToolStripMenuItem1.Visible = False
        '
        'GC1100R10ToolStripMenuItem2
        '
        Me.GC1100R10ToolStripMenuItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GC1100R10ToolStripMenuItem2.Name = "GC1100R10ToolStripMenuItem2"
        Me.GC1100R10ToolStripMenuItem2.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R10ToolStripMenuItem2.Text = "GC1100 (R2.0)"
        Me.GC1100R10ToolStripMenuItem2.Visible = False
        '
        'GC1100R10ToolStripMenuItem3
        '
        Me.GC1100R10ToolStripMenuItem3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GC1100R10ToolStripMenuItem3.Name = "GC1100R10ToolStripMenuItem3"
        Me.GC1100R10ToolStripMenuItem3.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R10ToolStripMenuItem3.Text = "GC1100 (R3.0)"
        '
        'GC1100R40ToolStripMenuItem
        '
        Me.GC1100R40ToolStripMenuItem.Name = "GC1100R40ToolStripMenuItem"
        Me.GC1100R40ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R40ToolStripMenuItem.Text = "GC1100 (R4.0)"
        '
        'GC1200ToolStripMenuItem
        '
        Me.GC1200ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GC1200ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1200R10ToolStripMenuItem, Me.GC1200R20ToolStripMenuItem, Me.GC1200R30ToolStripMenuItem, Me.GC1200R40ToolStripMenuItem})
        Me.GC1200ToolStripMenuItem.Name = "GC1200ToolStripMenuItem"
        Me.GC1200ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1200ToolStripMenuItem.Text = "GC1200"
        Me.GC1200ToolStripMenuItem.Visible = False
        '
        'GC1200R10ToolStripMenuItem
        '
        Me.GC1200R10ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GC1200R10ToolStripMenuItem.Name = "GC1200R10ToolStripMenuItem"
        Me.GC1200R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R10ToolStripMenuItem.Text = "GC1200 (R1.0)"
        Me.GC1200R10ToolStripMenuItem.Visible = False
        '
        'GC1200R20ToolStripMenuItem
        '
        Me.GC1200R20ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GC1200R20ToolStripMenuItem.Name = "GC1200R20ToolStripMenuItem"
        Me.GC1200R20ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R20ToolStripMenuItem.Text = "GC1200 (R2.0)"
        Me.GC1200R20ToolStripMenuItem.Visible = False
        '
        'GC1200R30ToolStripMenuItem
        '
        Me.GC1200R30ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GC1200R30ToolStripMenuItem.Name = "GC1200R30ToolStripMenuItem"
        Me.GC1200R30ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R30ToolStripMenuItem.Text = "GC1200 (R3.0)"
        '
        'GC1200R40ToolStripMenuItem
        '
        Me.GC1200R40ToolStripMenuItem.Name = "GC1200R40ToolStripMenuItem"
        Me.GC1200R40ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R40ToolStripMenuItem.Text = "GC1200 (R4.0)"
        '
        'GC2111R10ToolStripMenuItem
        '
        Me.GC2111R10ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GC2111R10ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2111R20ToolStripMenuItem})
        Me.GC2111R10ToolStripMenuItem.Name = "GC2111R10ToolStripMenuItem"
        Me.GC2111R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2111R10ToolStripMenuItem.Text = "GC2111"
        Me.GC2111R10ToolStripMenuItem.Visible = False
        '
        'GC2111R20ToolStripMenuItem
        '
        Me.GC2111R20ToolStripMenuItem.Name = "GC2111R20ToolStripMenuItem"
        Me.GC2111R20ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2111R20ToolStripMenuItem.Text = "GC2111 (R2.0)"
        '
        'GC2100R10ToolStripMenuItem
        '
        Me.GC2100R10ToolStripMenuItem.Name = "GC2100R10ToolStripMenuItem"
        Me.GC2100R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2100R10ToolStripMenuItem.Text = "GC2100 (R1.0)"
        Me.GC2100R10ToolStripMenuItem.Visible = False
        '
        'GC2112R10ToolStripMenuItem
        '
        Me.GC2112R10ToolStripMenuItem.Name = "GC2112R10ToolStripMenuItem"
        Me.GC2112R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2112R10ToolStripMenuItem.Text = "GC2112 (R1.0)"
        Me.GC2112R10ToolStripMenuItem.Visible = False
        '
        'GC2599R10ToolStripMenuItem
        '
        Me.GC2599R10ToolStripMenuItem.Name = "GC2599R10ToolStripMenuItem"
        Me.GC2599R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2599R10ToolStripMenuItem.Text = "GC2599 (R1.0)"
        Me.GC2599R10ToolStripMenuItem.Visible = False
        '
        'XSeriesToolStripMenuItem
        '
        Me.XSeriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC500ToolStripMenuItem, Me.GC711R10ToolStripMenuItem, Me.GC1100ToolStripMenuItem, Me.GC1200ToolStripMenuItem1})
        Me.XSeriesToolStripMenuItem.Name = "XSeriesToolStripMenuItem"
        Me.XSeriesToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.XSeriesToolStripMenuItem.Text = "1X Series"
        '
        'GC500ToolStripMenuItem
        '
        Me.GC500ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC500R10ToolStripMenuItem2, Me.GC500R20ToolStripMenuItem1})
        Me.GC500ToolStripMenuItem.Name = "GC500ToolStripMenuItem"
        Me.GC500ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC500ToolStripMenuItem.Text = "GC500"
        '
        'GC500R10ToolStripMenuItem2
        '
        Me.GC500R10ToolStripMenuItem2.Name = "GC500R10ToolStripMenuItem2"
        Me.GC500R10ToolStripMenuItem2.Size = New System.Drawing.Size(173, 26)
        Me.GC500R10ToolStripMenuItem2.Text = "GC500 (R1.0)"
        '
        'GC500R20ToolStripMenuItem1
        '
        Me.GC500R20ToolStripMenuItem1.Name = "GC500R20ToolStripMenuItem1"
        Me.GC500R20ToolStripMenuItem1.Size = New System.Drawing.Size(173, 26)
        Me.GC500R20ToolStripMenuItem1.Text = "GC500 (R2.0)"
        Me.GC500R20ToolStripMenuItem1.Visible = False
        '
        'GC711R10ToolStripMenuItem
        '
        Me.GC711R10ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC711R10ToolStripMenuItem1})
        Me.GC711R10ToolStripMenuItem.Name = "GC711R10ToolStripMenuItem"
        Me.GC711R10ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC711R10ToolStripMenuItem.Text = "GC711"
        '
        'GC711R10ToolStripMenuItem1
        '
        Me.GC711R10ToolStripMenuItem1.Name = "GC711R10ToolStripMenuItem1"
        Me.GC711R10ToolStripMenuItem1.Size = New System.Drawing.Size(173, 26)
        Me.GC711R10ToolStripMenuItem1.Text = "GC711 (R1.0)"
        '
        'GC1100ToolStripMenuItem
        '
        Me.GC1100ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1100R10ToolStripMenuItem4, Me.GC1100R20ToolStripMenuItem, Me.GC1100R30ToolStripMenuItem, Me.GC1100R40ToolStripMenuItem1})
        Me.GC1100ToolStripMenuItem.Name = "GC1100ToolStripMenuItem"
        Me.GC1100ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC1100ToolStripMenuItem.Text = "GC1100"
        '
        'GC1100R10ToolStripMenuItem4
        '
        Me.GC1100R10ToolStripMenuItem4.Name = "GC1100R10ToolStripMenuItem4"
        Me.GC1100R10ToolStripMenuItem4.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R10ToolStripMenuItem4.Text = "GC1100 (R1.0)"
        Me.GC1100R10ToolStripMenuItem4.Visible = False
        '
        'GC1100R20ToolStripMenuItem
        '
        Me.GC1100R20ToolStripMenuItem.Name = "GC1100R20ToolStripMenuItem"
        Me.GC1100R20ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R20ToolStripMenuItem.Text = "GC1100 (R2.0)"
        Me.GC1100R20ToolStripMenuItem.Visible = False
        '
        'GC1100R30ToolStripMenuItem
        '
        Me.GC1100R30ToolStripMenuItem.Name = "GC1100R30ToolStripMenuItem"
        Me.GC1100R30ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R30ToolStripMenuItem.Text = "GC1100 (R3.0)"
        '
        'GC1100R40ToolStripMenuItem1
        '
        Me.GC1100R40ToolStripMenuItem1.Name = "GC1100R40ToolStripMenuItem1"
        Me.GC1100R40ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R40ToolStripMenuItem1.Text = "GC1100 (R4.0)"
        '
        'GC1200ToolStripMenuItem1
        '
        Me.GC1200ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1200R10ToolStripMenuItem1, Me.GC1200R10ToolStripMenuItem2, Me.GC1200R10ToolStripMenuItem3, Me.GC1200R40ToolStripMenuItem1})
        Me.GC1200ToolStripMenuItem1.Name = "GC1200ToolStripMenuItem1"
        Me.GC1200ToolStripMenuItem1.Size = New System.Drawing.Size(133, 26)
        Me.GC1200ToolStripMenuItem1.Text = "GC1200"
        '
        'GC1200R10ToolStripMenuItem1
        '
        Me.GC1200R10ToolStripMenuItem1.Name = "GC1200R10ToolStripMenuItem1"
        Me.GC1200R10ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R10ToolStripMenuItem1.Text = "GC1200 (R1.0)"
        Me.GC1200R10ToolStripMenuItem1.Visible = False
        '
        'GC1200R10ToolStripMenuItem2
        '
        Me.GC1200R10ToolStripMenuItem2.Name = "GC1200R10ToolStripMenuItem2"
        Me.GC1200R10ToolStripMenuItem2.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R10ToolStripMenuItem2.Text = "GC1200 (R2.0)"
        Me.GC1200R10ToolStripMenuItem2.Visible = False
        '
        'GC1200R10ToolStripMenuItem3
        '
        Me.GC1200R10ToolStripMenuItem3.Name = "GC1200R10ToolStripMenuItem3"
        Me.GC1200R10ToolStripMenuItem3.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R10ToolStripMenuItem3.Text = "GC1200 (R3.0)"
        '
        'GC1200R40ToolStripMenuItem1
        '
        Me.GC1200R40ToolStripMenuItem1.Name = "GC1200R40ToolStripMenuItem1"
        Me.GC1200R40ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R40ToolStripMenuItem1.Text = "GC1200 (R4.0)"
        '
        'XSeriesToolStripMenuItem1
        '
        Me.XSeriesToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2111ToolStripMenuItem, Me.GC2100ToolStripMenuItem, Me.GC2112ToolStripMenuItem, Me.GC2200ToolStripMenuItem, Me.GC2300ToolStripMenuItem, Me.GC2400ToolStripMenuItem, Me.GC2500ToolStripMenuItem, Me.GC2599ToolStripMenuItem, Me.GC2600ToolStripMenuItem, Me.GC2699ToolStripMenuItem})
        Me.XSeriesToolStripMenuItem1.Name = "XSeriesToolStripMenuItem1"
        Me.XSeriesToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.XSeriesToolStripMenuItem1.Text = "2X Series"
        '
        'GC2111ToolStripMenuItem
        '
        Me.GC2111ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2111R10ToolStripMenuItem1, Me.GC2111R20ToolStripMenuItem1})
        Me.GC2111ToolStripMenuItem.Name = "GC2111ToolStripMenuItem"
        Me.GC2111ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2111ToolStripMenuItem.Text = "GC2111"
        '
        'GC2111R10ToolStripMenuItem1
        '
        Me.GC2111R10ToolStripMenuItem1.Name = "GC2111R10ToolStripMenuItem1"
        Me.GC2111R10ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC2111R10ToolStripMenuItem1.Text = "GC2111 (R1.0)"
        '
        'GC2111R20ToolStripMenuItem1
        '
        Me.GC2111R20ToolStripMenuItem1.Name = "GC2111R20ToolStripMenuItem1"
        Me.GC2111R20ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC2111R20ToolStripMenuItem1.Text = "GC2111 (R2.0)"
        '
        'GC2100ToolStripMenuItem
        '
        Me.GC2100ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2100R10ToolStripMenuItem1, Me.GC2100R20ToolStripMenuItem})
        Me.GC2100ToolStripMenuItem.Name = "GC2100ToolStripMenuItem"
        Me.GC2100ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2100ToolStripMenuItem.Text = "GC2100"
        '
        'GC2100R10ToolStripMenuItem1
        '
        Me.GC2100R10ToolStripMenuItem1.Name = "GC2100R10ToolStripMenuItem1"
        Me.GC2100R10ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC2100R10ToolStripMenuItem1.Text = "GC2100 (R1.0)"
        '
        'GC2100R20ToolStripMenuItem
        '
        Me.GC2100R20ToolStripMenuItem.Name = "GC2100R20ToolStripMenuItem"
        Me.GC2100R20ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2100R20ToolStripMenuItem.Text = "GC2100 (R2.0)"
        '
        'GC2112ToolStripMenuItem
        '
        Me.GC2112ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2112R10ToolStripMenuItem1})
        Me.GC2112ToolStripMenuItem.Name = "GC2112ToolStripMenuItem"
        Me.GC2112ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2112ToolStripMenuItem.Text = "GC2112"
        '
        'GC2112R10ToolStripMenuItem1
        '
        Me.GC2112R10ToolStripMenuItem1.Name = "GC2112R10ToolStripMenuItem1"
        Me.GC2112R10ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC2112R10ToolStripMenuItem1.Text = "GC2112 (R1.0)"
        '
        'GC2200ToolStripMenuItem
        '
        Me.GC2200ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2200R10ToolStripMenuItem})
        Me.GC2200ToolStripMenuItem.Name = "GC2200ToolStripMenuItem"
        Me.GC2200ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2200ToolStripMenuItem.Text = "GC2200"
        '
        'GC2200R10ToolStripMenuItem
        '
        Me.GC2200R10ToolStripMenuItem.Name = "GC2200R10ToolStripMenuItem"
        Me.GC2200R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2200R10ToolStripMenuItem.Text = "GC2200 (R1.0)"
        '
        'GC2300ToolStripMenuItem
        '
        Me.GC2300ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2300R10ToolStripMenuItem})
        Me.GC2300ToolStripMenuItem.Name = "GC2300ToolStripMenuItem"
        Me.GC2300ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2300ToolStripMenuItem.Text = "GC2300"
        '
        'GC2300R10ToolStripMenuItem
        '
        Me.GC2300R10ToolStripMenuItem.Name = "GC2300R10ToolStripMenuItem"
        Me.GC2300R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2300R10ToolStripMenuItem.Text = "GC2300 (R1.0)"
        '
        'GC2400ToolStripMenuItem
        '
        Me.GC2400ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2400R10ToolStripMenuItem})
        Me.GC2400ToolStripMenuItem.Name = "GC2400ToolStripMenuItem"
        Me.GC2400ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2400ToolStripMenuItem.Text = "GC2400"
        '
        'GC2400R10ToolStripMenuItem
        '
        Me.GC2400R10ToolStripMenuItem.Name = "GC2400R10ToolStripMenuItem"
        Me.GC2400R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2400R10ToolStripMenuItem.Text = "GC2400 (R1.0)"
        '
        'GC2500ToolStripMenuItem
        '
        Me.GC2500ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2500R10ToolStripMenuItem})
        Me.GC2500ToolStripMenuItem.Name = "GC2500ToolStripMenuItem"
        Me.GC2500ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2500ToolStripMenuItem.Text = "GC2500"
        '
        'GC2500R10ToolStripMenuItem
        '
        Me.GC2500R10ToolStripMenuItem.Name = "GC2500R10ToolStripMenuItem"
        Me.GC2500R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2500R10ToolStripMenuItem.Text = "GC2500 (R1.0)"
        '
        'GC2599ToolStripMenuItem
        '
        Me.GC2599ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2599R10ToolStripMenuItem1})
        Me.GC2599ToolStripMenuItem.Name = "GC2599ToolStripMenuItem"
        Me.GC2599ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2599ToolStripMenuItem.Text = "GC2599"
        '
        'GC2599R10ToolStripMenuItem1
        '
        Me.GC2599R10ToolStripMenuItem1.Name = "GC2599R10ToolStripMenuItem1"
        Me.GC2599R10ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC2599R10ToolStripMenuItem1.Text = "GC2599 (R1.0)"
        '
        'GC2600ToolStripMenuItem
        '
        Me.GC2600ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2600R10ToolStripMenuItem})
        Me.GC2600ToolStripMenuItem.Name = "GC2600ToolStripMenuItem"
        Me.GC2600ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2600ToolStripMenuItem.Text = "GC2600"
        '
        'GC2600R10ToolStripMenuItem
        '
        Me.GC2600R10ToolStripMenuItem.Name = "GC2600R10ToolStripMenuItem"
        Me.GC2600R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2600R10ToolStripMenuItem.Text = "GC2600 (R1.0)"
        '
        'GC2699ToolStripMenuItem
        '
        Me.GC2699ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2699R10ToolStripMenuItem})
        Me.GC2699ToolStripMenuItem.Name = "GC2699ToolStripMenuItem"
        Me.GC2699ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2699ToolStripMenuItem.Text = "GC2699"
        '
        'GC2699R10ToolStripMenuItem
        '
        Me.GC2699R10ToolStripMenuItem.Name = "GC2699R10ToolStripMenuItem"
        Me.GC2699R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2699R10ToolStripMenuItem.Text = "GC2699 (R1.0)"
        '
        'GC1XSeriesToolStripMenuItem
        '
        Me.GC1XSeriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC5XXToolStripMenuItem, Me.GC6XXToolStripMenuItem, Me.GC7XXToolStripMenuItem, Me.GC8XXToolStripMenuItem, Me.GC9XXToolStripMenuItem, Me.GC10XXToolStripMenuItem, Me.GC11XXToolStripMenuItem, Me.GC12XXToolStripMenuItem, Me.GC1XXToolStripMenuItem})
        Me.GC1XSeriesToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.GC1XSeriesToolStripMenuItem.Name = "GC1XSeriesToolStripMenuItem"
        Me.GC1XSeriesToolStripMenuItem.Size = New System.Drawing.Size(113, 26)
        Me.GC1XSeriesToolStripMenuItem.Text = "GC 1X Series"
        '
        'GC5XXToolStripMenuItem
        '
        Me.GC5XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC500ToolStripMenuItem2})
        Me.GC5XXToolStripMenuItem.Name = "GC5XXToolStripMenuItem"
        Me.GC5XXToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC5XXToolStripMenuItem.Text = "GC5XX"
        '
        'GC500ToolStripMenuItem2
        '
        Me.GC500ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC500R10ToolStripMenuItem4, Me.GC500R20ToolStripMenuItem3, Me.GC500R30ToolStripMenuItem})
        Me.GC500ToolStripMenuItem2.Name = "GC500ToolStripMenuItem2"
        Me.GC500ToolStripMenuItem2.Size = New System.Drawing.Size(125, 26)
        Me.GC500ToolStripMenuItem2.Text = "GC500"
        '
        'GC500R10ToolStripMenuItem4
        '
        Me.GC500R10ToolStripMenuItem4.Name = "GC500R10ToolStripMenuItem4"
        Me.GC500R10ToolStripMenuItem4.Size = New System.Drawing.Size(173, 26)
        Me.GC500R10ToolStripMenuItem4.Text = "GC500 (R1.0)"
        '
        'GC500R20ToolStripMenuItem3
        '
        Me.GC500R20ToolStripMenuItem3.Name = "GC500R20ToolStripMenuItem3"
        Me.GC500R20ToolStripMenuItem3.Size = New System.Drawing.Size(173, 26)
        Me.GC500R20ToolStripMenuItem3.Text = "GC500 (R2.0)"
        '
        'GC500R30ToolStripMenuItem
        '
        Me.GC500R30ToolStripMenuItem.Name = "GC500R30ToolStripMenuItem"
        Me.GC500R30ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC500R30ToolStripMenuItem.Text = "GC500 (R3.0)"
        Me.GC500R30ToolStripMenuItem.Visible = False
        '
        'GC6XXToolStripMenuItem
        '
        Me.GC6XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC600ToolStripMenuItem, Me.GC611ToolStripMenuItem})
        Me.GC6XXToolStripMenuItem.Name = "GC6XXToolStripMenuItem"
        Me.GC6XXToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC6XXToolStripMenuItem.Text = "GC6XX"
        '
        'GC600ToolStripMenuItem
        '
        Me.GC600ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC600R10ToolStripMenuItem})
        Me.GC600ToolStripMenuItem.Name = "GC600ToolStripMenuItem"
        Me.GC600ToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.GC600ToolStripMenuItem.Text = "GC600"
        '
        'GC600R10ToolStripMenuItem
        '
        Me.GC600R10ToolStripMenuItem.Name = "GC600R10ToolStripMenuItem"
        Me.GC600R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC600R10ToolStripMenuItem.Text = "GC600 (R1.0)"
        '
        'GC611ToolStripMenuItem
        '
        Me.GC611ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC611R20ToolStripMenuItem})
        Me.GC611ToolStripMenuItem.Name = "GC611ToolStripMenuItem"
        Me.GC611ToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.GC611ToolStripMenuItem.Text = "GC611"
        '
        'GC611R20ToolStripMenuItem
        '
        Me.GC611R20ToolStripMenuItem.Name = "GC611R20ToolStripMenuItem"
        Me.GC611R20ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC611R20ToolStripMenuItem.Text = "GC611 (R2.0)"
        '
        'GC7XXToolStripMenuItem
        '
        Me.GC7XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC700ToolStripMenuItem, Me.ToolStripMenuItem1, Me.GC711ToolStripMenuItem1})
        Me.GC7XXToolStripMenuItem.Name = "GC7XXToolStripMenuItem"
        Me.GC7XXToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC7XXToolStripMenuItem.Text = "GC7XX"
        '
        'GC700ToolStripMenuItem
        '
        Me.GC700ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC700R10ToolStripMenuItem})
        Me.GC700ToolStripMenuItem.Name = "GC700ToolStripMenuItem"
        Me.GC700ToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.GC700ToolStripMenuItem.Text = "GC700"
        '
        'GC700R10ToolStripMenuItem
        '
        Me.GC700R10ToolStripMenuItem.Name = "GC700R10ToolStripMenuItem"
        Me.GC700R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC700R10ToolStripMenuItem.Text = "GC700 (R1.0)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC701R10ToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(125, 26)
        Me.ToolStripMenuItem1.Text = "GC701"
        '
        'GC701R10ToolStripMenuItem
        '
        Me.GC701R10ToolStripMenuItem.Name = "GC701R10ToolStripMenuItem"
        Me.GC701R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC701R10ToolStripMenuItem.Text = "GC701 (R1.0)"
        '
        'GC711ToolStripMenuItem1
        '
        Me.GC711ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC711R10ToolStripMenuItem2, Me.GC711R20ToolStripMenuItem})
        Me.GC711ToolStripMenuItem1.Name = "GC711ToolStripMenuItem1"
        Me.GC711ToolStripMenuItem1.Size = New System.Drawing.Size(125, 26)
        Me.GC711ToolStripMenuItem1.Text = "GC711"
        '
        'GC711R10ToolStripMenuItem2
        '
        Me.GC711R10ToolStripMenuItem2.Name = "GC711R10ToolStripMenuItem2"
        Me.GC711R10ToolStripMenuItem2.Size = New System.Drawing.Size(173, 26)
        Me.GC711R10ToolStripMenuItem2.Text = "GC711 (R1.0)"
        '
        'GC711R20ToolStripMenuItem
        '
        Me.GC711R20ToolStripMenuItem.Name = "GC711R20ToolStripMenuItem"
        Me.GC711R20ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC711R20ToolStripMenuItem.Text = "GC711 (R2.0)"
        '
        'GC8XXToolStripMenuItem
        '
        Me.GC8XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC800ToolStripMenuItem, Me.GC811ToolStripMenuItem})
        Me.GC8XXToolStripMenuItem.Name = "GC8XXToolStripMenuItem"
        Me.GC8XXToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC8XXToolStripMenuItem.Text = "GC8XX"
        '
        'GC800ToolStripMenuItem
        '
        Me.GC800ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC800R10ToolStripMenuItem})
        Me.GC800ToolStripMenuItem.Name = "GC800ToolStripMenuItem"
        Me.GC800ToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.GC800ToolStripMenuItem.Text = "GC800"
        '
        'GC800R10ToolStripMenuItem
        '
        Me.GC800R10ToolStripMenuItem.Name = "GC800R10ToolStripMenuItem"
        Me.GC800R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC800R10ToolStripMenuItem.Text = "GC800 (R1.0)"
        '
        'GC811ToolStripMenuItem
        '
        Me.GC811ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC811R10ToolStripMenuItem})
        Me.GC811ToolStripMenuItem.Name = "GC811ToolStripMenuItem"
        Me.GC811ToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.GC811ToolStripMenuItem.Text = "GC811"
        Me.GC811ToolStripMenuItem.Visible = False
        '
        'GC811R10ToolStripMenuItem
        '
        Me.GC811R10ToolStripMenuItem.Name = "GC811R10ToolStripMenuItem"
        Me.GC811R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC811R10ToolStripMenuItem.Text = "GC811 (R1.0)"
        '
        'GC9XXToolStripMenuItem
        '
        Me.GC9XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC900ToolStripMenuItem, Me.GC901ToolStripMenuItem})
        Me.GC9XXToolStripMenuItem.Name = "GC9XXToolStripMenuItem"
        Me.GC9XXToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC9XXToolStripMenuItem.Text = "GC9XX"
        '
        'GC900ToolStripMenuItem
        '
        Me.GC900ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC900R10ToolStripMenuItem})
        Me.GC900ToolStripMenuItem.Name = "GC900ToolStripMenuItem"
        Me.GC900ToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.GC900ToolStripMenuItem.Text = "GC900"
        '
        'GC900R10ToolStripMenuItem
        '
        Me.GC900R10ToolStripMenuItem.Name = "GC900R10ToolStripMenuItem"
        Me.GC900R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC900R10ToolStripMenuItem.Text = "GC900 (R1.0)"
        '
        'GC901ToolStripMenuItem
        '
        Me.GC901ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC901R10ToolStripMenuItem})
        Me.GC901ToolStripMenuItem.Name = "GC901ToolStripMenuItem"
        Me.GC901ToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.GC901ToolStripMenuItem.Text = "GC901"
        Me.GC901ToolStripMenuItem.Visible = False
        '
        'GC901R10ToolStripMenuItem
        '
        Me.GC901R10ToolStripMenuItem.Name = "GC901R10ToolStripMenuItem"
        Me.GC901R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC901R10ToolStripMenuItem.Text = "GC901 (R1.0)"
        '
        'GC10XXToolStripMenuItem
        '
        Me.GC10XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1031ToolStripMenuItem})
        Me.GC10XXToolStripMenuItem.Name = "GC10XXToolStripMenuItem"
        Me.GC10XXToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC10XXToolStripMenuItem.Text = "GC10XX"
        '
        'GC1031ToolStripMenuItem
        '
        Me.GC1031ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1031R60ToolStripMenuItem, Me.GC1031R70ToolStripMenuItem})
        Me.GC1031ToolStripMenuItem.Name = "GC1031ToolStripMenuItem"
        Me.GC1031ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC1031ToolStripMenuItem.Text = "GC1031"
        '
        'GC1031R60ToolStripMenuItem
        '
        Me.GC1031R60ToolStripMenuItem.Name = "GC1031R60ToolStripMenuItem"
        Me.GC1031R60ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1031R60ToolStripMenuItem.Text = "GC1031 (R6.0)"
        '
        'GC1031R70ToolStripMenuItem
        '
        Me.GC1031R70ToolStripMenuItem.Name = "GC1031R70ToolStripMenuItem"
        Me.GC1031R70ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1031R70ToolStripMenuItem.Text = "GC1031 (R7.0)"
        '
        'GC11XXToolStripMenuItem
        '
        Me.GC11XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1100ToolStripMenuItem5, Me.GC1111ToolStripMenuItem, Me.GC1112ToolStripMenuItem})
        Me.GC11XXToolStripMenuItem.Name = "GC11XXToolStripMenuItem"
        Me.GC11XXToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC11XXToolStripMenuItem.Text = "GC11XX"
        '
        'GC1100ToolStripMenuItem5
        '
        Me.GC1100ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1100R10ToolStripMenuItem6, Me.GC1100R20ToolStripMenuItem2, Me.GC1100R30ToolStripMenuItem2, Me.GC1100R40ToolStripMenuItem3, Me.GC1100R50ToolStripMenuItem, Me.GC1100R60ToolStripMenuItem})
        Me.GC1100ToolStripMenuItem5.Name = "GC1100ToolStripMenuItem5"
        Me.GC1100ToolStripMenuItem5.Size = New System.Drawing.Size(133, 26)
        Me.GC1100ToolStripMenuItem5.Text = "GC1100"
        '
        'GC1100R10ToolStripMenuItem6
        '
        Me.GC1100R10ToolStripMenuItem6.Name = "GC1100R10ToolStripMenuItem6"
        Me.GC1100R10ToolStripMenuItem6.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R10ToolStripMenuItem6.Text = "GC1100 (R1.0)"
        Me.GC1100R10ToolStripMenuItem6.Visible = False
        '
        'GC1100R20ToolStripMenuItem2
        '
        Me.GC1100R20ToolStripMenuItem2.Name = "GC1100R20ToolStripMenuItem2"
        Me.GC1100R20ToolStripMenuItem2.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R20ToolStripMenuItem2.Text = "GC1100 (R2.0)"
        Me.GC1100R20ToolStripMenuItem2.Visible = False
        '
        'GC1100R30ToolStripMenuItem2
        '
        Me.GC1100R30ToolStripMenuItem2.Name = "GC1100R30ToolStripMenuItem2"
        Me.GC1100R30ToolStripMenuItem2.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R30ToolStripMenuItem2.Text = "GC1100 (R3.0)"
        '
        'GC1100R40ToolStripMenuItem3
        '
        Me.GC1100R40ToolStripMenuItem3.Name = "GC1100R40ToolStripMenuItem3"
        Me.GC1100R40ToolStripMenuItem3.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R40ToolStripMenuItem3.Text = "GC1100 (R4.0)"
        '
        'GC1100R50ToolStripMenuItem
        '
        Me.GC1100R50ToolStripMenuItem.Name = "GC1100R50ToolStripMenuItem"
        Me.GC1100R50ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R50ToolStripMenuItem.Text = "GC1100 (R5.0)"
        '
        'GC1100R60ToolStripMenuItem
        '
        Me.GC1100R60ToolStripMenuItem.Name = "GC1100R60ToolStripMenuItem"
        Me.GC1100R60ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1100R60ToolStripMenuItem.Text = "GC1100 (R6.0)"
        Me.GC1100R60ToolStripMenuItem.Visible = False
        '
        'GC1111ToolStripMenuItem
        '
        Me.GC1111ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1111R10ToolStripMenuItem, Me.GC1111R20ToolStripMenuItem})
        Me.GC1111ToolStripMenuItem.Name = "GC1111ToolStripMenuItem"
        Me.GC1111ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC1111ToolStripMenuItem.Text = "GC1111"
        '
        'GC1111R10ToolStripMenuItem
        '
        Me.GC1111R10ToolStripMenuItem.Name = "GC1111R10ToolStripMenuItem"
        Me.GC1111R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1111R10ToolStripMenuItem.Text = "GC1111 (R1.0)"
        '
        'GC1111R20ToolStripMenuItem
        '
        Me.GC1111R20ToolStripMenuItem.Name = "GC1111R20ToolStripMenuItem"
        Me.GC1111R20ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1111R20ToolStripMenuItem.Text = "GC1111 (R2.0)"
        '
        'GC1112ToolStripMenuItem
        '
        Me.GC1112ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1112R10ToolStripMenuItem})
        Me.GC1112ToolStripMenuItem.Name = "GC1112ToolStripMenuItem"
        Me.GC1112ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC1112ToolStripMenuItem.Text = "GC1112"
        '
        'GC1112R10ToolStripMenuItem
        '
        Me.GC1112R10ToolStripMenuItem.Name = "GC1112R10ToolStripMenuItem"
        Me.GC1112R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1112R10ToolStripMenuItem.Text = "GC1112 (R1.0)"
        '
        'GC12XXToolStripMenuItem
        '
        Me.GC12XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1200ToolStripMenuItem4, Me.GC1202ToolStripMenuItem, Me.GC1203ToolStripMenuItem, Me.GC1204ToolStripMenuItem, Me.GC1211ToolStripMenuItem, Me.GC1212ToolStripMenuItem, Me.GC1213ToolStripMenuItem})
        Me.GC12XXToolStripMenuItem.Name = "GC12XXToolStripMenuItem"
        Me.GC12XXToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC12XXToolStripMenuItem.Text = "GC12XX"
        '
        'GC1200ToolStripMenuItem4
        '
        Me.GC1200ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1200R10ToolStripMenuItem5, Me.GC1200R20ToolStripMenuItem6, Me.GC1200R30ToolStripMenuItem7, Me.GC1200R40ToolStripMenuItem8, Me.GC1200R50ToolStripMenuItem9, Me.GC1200R60ToolStripMenuItem})
        Me.GC1200ToolStripMenuItem4.Name = "GC1200ToolStripMenuItem4"
        Me.GC1200ToolStripMenuItem4.Size = New System.Drawing.Size(133, 26)
        Me.GC1200ToolStripMenuItem4.Text = "GC1200"
        '
        'GC1200R10ToolStripMenuItem5
        '
        Me.GC1200R10ToolStripMenuItem5.Name = "GC1200R10ToolStripMenuItem5"
        Me.GC1200R10ToolStripMenuItem5.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R10ToolStripMenuItem5.Text = "GC1200 (R1.0)"
        Me.GC1200R10ToolStripMenuItem5.Visible = False
        '
        'GC1200R20ToolStripMenuItem6
        '
        Me.GC1200R20ToolStripMenuItem6.Name = "GC1200R20ToolStripMenuItem6"
        Me.GC1200R20ToolStripMenuItem6.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R20ToolStripMenuItem6.Text = "GC1200 (R2.0)"
        Me.GC1200R20ToolStripMenuItem6.Visible = False
        '
        'GC1200R30ToolStripMenuItem7
        '
        Me.GC1200R30ToolStripMenuItem7.Name = "GC1200R30ToolStripMenuItem7"
        Me.GC1200R30ToolStripMenuItem7.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R30ToolStripMenuItem7.Text = "GC1200 (R3.0)"
        '
        'GC1200R40ToolStripMenuItem8
        '
        Me.GC1200R40ToolStripMenuItem8.Name = "GC1200R40ToolStripMenuItem8"
        Me.GC1200R40ToolStripMenuItem8.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R40ToolStripMenuItem8.Text = "GC1200 (R4.0)"
        '
        'GC1200R50ToolStripMenuItem9
        '
        Me.GC1200R50ToolStripMenuItem9.Name = "GC1200R50ToolStripMenuItem9"
        Me.GC1200R50ToolStripMenuItem9.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R50ToolStripMenuItem9.Text = "GC1200 (R5.0)"
        '
        'GC1200R60ToolStripMenuItem
        '
        Me.GC1200R60ToolStripMenuItem.Name = "GC1200R60ToolStripMenuItem"
        Me.GC1200R60ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1200R60ToolStripMenuItem.Text = "GC1200 (R6.0)"
        Me.GC1200R60ToolStripMenuItem.Visible = False
        '
        'GC1202ToolStripMenuItem
        '
        Me.GC1202ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1202R1R7ToolStripMenuItem, Me.GC1202R20ToolStripMenuItem1, Me.GC1202R80ToolStripMenuItem1})
        Me.GC1202ToolStripMenuItem.Name = "GC1202ToolStripMenuItem"
        Me.GC1202ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC1202ToolStripMenuItem.Text = "GC1202"
        '
        'GC1202R1R7ToolStripMenuItem
        '
        Me.GC1202R1R7ToolStripMenuItem.Name = "GC1202R1R7ToolStripMenuItem"
        Me.GC1202R1R7ToolStripMenuItem.Size = New System.Drawing.Size(200, 26)
        Me.GC1202R1R7ToolStripMenuItem.Text = "GC1202 (R1 - R7)"
        Me.GC1202R1R7ToolStripMenuItem.Visible = False
        '
        'GC1202R20ToolStripMenuItem1
        '
        Me.GC1202R20ToolStripMenuItem1.Name = "GC1202R20ToolStripMenuItem1"
        Me.GC1202R20ToolStripMenuItem1.Size = New System.Drawing.Size(200, 26)
        Me.GC1202R20ToolStripMenuItem1.Text = "GC1202 (R2.0)"
        Me.GC1202R20ToolStripMenuItem1.Visible = False
        '
        'GC1202R80ToolStripMenuItem1
        '
        Me.GC1202R80ToolStripMenuItem1.Name = "GC1202R80ToolStripMenuItem1"
        Me.GC1202R80ToolStripMenuItem1.Size = New System.Drawing.Size(200, 26)
        Me.GC1202R80ToolStripMenuItem1.Text = "GC1202 (R8.0)"
        '
        'GC1203ToolStripMenuItem
        '
        Me.GC1203ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1203R10ToolStripMenuItem1, Me.GC1203R20ToolStripMenuItem1, Me.GC1203R30ToolStripMenuItem})
        Me.GC1203ToolStripMenuItem.Name = "GC1203ToolStripMenuItem"
        Me.GC1203ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC1203ToolStripMenuItem.Text = "GC1203"
        '
        'GC1203R10ToolStripMenuItem1
        '
        Me.GC1203R10ToolStripMenuItem1.Name = "GC1203R10ToolStripMenuItem1"
        Me.GC1203R10ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC1203R10ToolStripMenuItem1.Text = "GC1203 (R1.0)"
        Me.GC1203R10ToolStripMenuItem1.Visible = False
        '
        'GC1203R20ToolStripMenuItem1
        '
        Me.GC1203R20ToolStripMenuItem1.Name = "GC1203R20ToolStripMenuItem1"
        Me.GC1203R20ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC1203R20ToolStripMenuItem1.Text = "GC1203 (R2.0)"
        '
        'GC1203R30ToolStripMenuItem
        '
        Me.GC1203R30ToolStripMenuItem.Name = "GC1203R30ToolStripMenuItem"
        Me.GC1203R30ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1203R30ToolStripMenuItem.Text = "GC1203 (R3.0)"
        '
        'GC1204ToolStripMenuItem
        '
        Me.GC1204ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1204R10ToolStripMenuItem})
        Me.GC1204ToolStripMenuItem.Name = "GC1204ToolStripMenuItem"
        Me.GC1204ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC1204ToolStripMenuItem.Text = "GC1204"
        '
        'GC1204R10ToolStripMenuItem
        '
        Me.GC1204R10ToolStripMenuItem.Name = "GC1204R10ToolStripMenuItem"
        Me.GC1204R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1204R10ToolStripMenuItem.Text = "GC1204 (R1.0)"
        '
        'GC1211ToolStripMenuItem
        '
        Me.GC1211ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1211R1R4ToolStripMenuItem, Me.GC1211R40ToolStripMenuItem1, Me.GC1211R50ToolStripMenuItem1, Me.GC1211R60ToolStripMenuItem, Me.GC1211R70ToolStripMenuItem, Me.GC1211R80ToolStripMenuItem})
        Me.GC1211ToolStripMenuItem.Name = "GC1211ToolStripMenuItem"
        Me.GC1211ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC1211ToolStripMenuItem.Text = "GC1211"
        '
        'GC1211R1R4ToolStripMenuItem
        '
        Me.GC1211R1R4ToolStripMenuItem.Name = "GC1211R1R4ToolStripMenuItem"
        Me.GC1211R1R4ToolStripMenuItem.Size = New System.Drawing.Size(200, 26)
        Me.GC1211R1R4ToolStripMenuItem.Text = "GC1211 (R1 - R4)"
        Me.GC1211R1R4ToolStripMenuItem.Visible = False
        '
        'GC1211R40ToolStripMenuItem1
        '
        Me.GC1211R40ToolStripMenuItem1.Name = "GC1211R40ToolStripMenuItem1"
        Me.GC1211R40ToolStripMenuItem1.Size = New System.Drawing.Size(200, 26)
        Me.GC1211R40ToolStripMenuItem1.Text = "GC1211 (R4.0)"
        Me.GC1211R40ToolStripMenuItem1.Visible = False
        '
        'GC1211R50ToolStripMenuItem1
        '
        Me.GC1211R50ToolStripMenuItem1.Name = "GC1211R50ToolStripMenuItem1"
        Me.GC1211R50ToolStripMenuItem1.Size = New System.Drawing.Size(200, 26)
        Me.GC1211R50ToolStripMenuItem1.Text = "GC1211 (R5.0)"
        '
        'GC1211R60ToolStripMenuItem
        '
        Me.GC1211R60ToolStripMenuItem.Name = "GC1211R60ToolStripMenuItem"
        Me.GC1211R60ToolStripMenuItem.Size = New System.Drawing.Size(200, 26)
        Me.GC1211R60ToolStripMenuItem.Text = "GC1211 (R6.0)"
        '
        'GC1211R70ToolStripMenuItem
        '
        Me.GC1211R70ToolStripMenuItem.Name = "GC1211R70ToolStripMenuItem"
        Me.GC1211R70ToolStripMenuItem.Size = New System.Drawing.Size(200, 26)
        Me.GC1211R70ToolStripMenuItem.Text = "GC1211 (R7.0)"
        '
        'GC1211R80ToolStripMenuItem
        '
        Me.GC1211R80ToolStripMenuItem.Name = "GC1211R80ToolStripMenuItem"
        Me.GC1211R80ToolStripMenuItem.Size = New System.Drawing.Size(200, 26)
        Me.GC1211R80ToolStripMenuItem.Text = "GC1211 (R8.0)"
        '
        'GC1212ToolStripMenuItem
        '
        Me.GC1212ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1212R1R2ToolStripMenuItem, Me.GC1212R20ToolStripMenuItem1, Me.GC1212R30ToolStripMenuItem, Me.GC1212R40ToolStripMenuItem, Me.GC1212R50ToolStripMenuItem})
        Me.GC1212ToolStripMenuItem.Name = "GC1212ToolStripMenuItem"
        Me.GC1212ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC1212ToolStripMenuItem.Text = "GC1212"
        '
        'GC1212R1R2ToolStripMenuItem
        '
        Me.GC1212R1R2ToolStripMenuItem.Name = "GC1212R1R2ToolStripMenuItem"
        Me.GC1212R1R2ToolStripMenuItem.Size = New System.Drawing.Size(200, 26)
        Me.GC1212R1R2ToolStripMenuItem.Text = "GC1212 (R1 - R2)"
        Me.GC1212R1R2ToolStripMenuItem.Visible = False
        '
        'GC1212R20ToolStripMenuItem1
        '
        Me.GC1212R20ToolStripMenuItem1.Name = "GC1212R20ToolStripMenuItem1"
        Me.GC1212R20ToolStripMenuItem1.Size = New System.Drawing.Size(200, 26)
        Me.GC1212R20ToolStripMenuItem1.Text = "GC1212 (R2.0)"
        Me.GC1212R20ToolStripMenuItem1.Visible = False
        '
        'GC1212R30ToolStripMenuItem
        '
        Me.GC1212R30ToolStripMenuItem.Name = "GC1212R30ToolStripMenuItem"
        Me.GC1212R30ToolStripMenuItem.Size = New System.Drawing.Size(200, 26)
        Me.GC1212R30ToolStripMenuItem.Text = "GC1212 (R3.0)"
        '
        'GC1212R40ToolStripMenuItem
        '
        Me.GC1212R40ToolStripMenuItem.Name = "GC1212R40ToolStripMenuItem"
        Me.GC1212R40ToolStripMenuItem.Size = New System.Drawing.Size(200, 26)
        Me.GC1212R40ToolStripMenuItem.Text = "GC1212 (R4.0)"
        '
        'GC1212R50ToolStripMenuItem
        '
        Me.GC1212R50ToolStripMenuItem.Name = "GC1212R50ToolStripMenuItem"
        Me.GC1212R50ToolStripMenuItem.Size = New System.Drawing.Size(200, 26)
        Me.GC1212R50ToolStripMenuItem.Text = "GC1212 (R5.0)"
        '
        'GC1213ToolStripMenuItem
        '
        Me.GC1213ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC1212R1ToolStripMenuItem, Me.GC1213R20ToolStripMenuItem, Me.GC1213R30ToolStripMenuItem})
        Me.GC1213ToolStripMenuItem.Name = "GC1213ToolStripMenuItem"
        Me.GC1213ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC1213ToolStripMenuItem.Text = "GC1213"
        '
        'GC1212R1ToolStripMenuItem
        '
        Me.GC1212R1ToolStripMenuItem.Name = "GC1212R1ToolStripMenuItem"
        Me.GC1212R1ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1212R1ToolStripMenuItem.Text = "GC1213 (R1.0)"
        '
        'GC1213R20ToolStripMenuItem
        '
        Me.GC1213R20ToolStripMenuItem.Name = "GC1213R20ToolStripMenuItem"
        Me.GC1213R20ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1213R20ToolStripMenuItem.Text = "GC1213 (R2.0)"
        '
        'GC1213R30ToolStripMenuItem
        '
        Me.GC1213R30ToolStripMenuItem.Name = "GC1213R30ToolStripMenuItem"
        Me.GC1213R30ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC1213R30ToolStripMenuItem.Text = "GC1213 (R3.0)"
        '
        'GC1XXToolStripMenuItem
        '
        Me.GC1XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC110ToolStripMenuItem2, Me.GC120ToolStripMenuItem, Me.GC121ToolStripMenuItem})
        Me.GC1XXToolStripMenuItem.Name = "GC1XXToolStripMenuItem"
        Me.GC1XXToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC1XXToolStripMenuItem.Text = "GC1XX"
        '
        'GC110ToolStripMenuItem2
        '
        Me.GC110ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC110R10ToolStripMenuItem, Me.GC110R20ToolStripMenuItem, Me.GC110R30ToolStripMenuItem})
        Me.GC110ToolStripMenuItem2.Name = "GC110ToolStripMenuItem2"
        Me.GC110ToolStripMenuItem2.Size = New System.Drawing.Size(180, 26)
        Me.GC110ToolStripMenuItem2.Text = "GC110"
        '
        'GC110R10ToolStripMenuItem
        '
        Me.GC110R10ToolStripMenuItem.Name = "GC110R10ToolStripMenuItem"
        Me.GC110R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC110R10ToolStripMenuItem.Text = "GC110 (R1.0)"
        '
        'GC110R20ToolStripMenuItem
        '
        Me.GC110R20ToolStripMenuItem.Name = "GC110R20ToolStripMenuItem"
        Me.GC110R20ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC110R20ToolStripMenuItem.Text = "GC110 (R2.0)"
        '
        'GC110R30ToolStripMenuItem
        '
        Me.GC110R30ToolStripMenuItem.Name = "GC110R30ToolStripMenuItem"
        Me.GC110R30ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC110R30ToolStripMenuItem.Text = "GC110 (R3.0)"
        '
        'GC120ToolStripMenuItem
        '
        Me.GC120ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC120R10ToolStripMenuItem, Me.GC120R20ToolStripMenuItem, Me.GC120R30ToolStripMenuItem})
        Me.GC120ToolStripMenuItem.Name = "GC120ToolStripMenuItem"
        Me.GC120ToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC120ToolStripMenuItem.Text = "GC120"
        '
        'GC120R10ToolStripMenuItem
        '
        Me.GC120R10ToolStripMenuItem.Name = "GC120R10ToolStripMenuItem"
        Me.GC120R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC120R10ToolStripMenuItem.Text = "GC120 (R1.0)"
        '
        'GC120R20ToolStripMenuItem
        '
        Me.GC120R20ToolStripMenuItem.Name = "GC120R20ToolStripMenuItem"
        Me.GC120R20ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC120R20ToolStripMenuItem.Text = "GC120 (R2.0)"
        '
        'GC120R30ToolStripMenuItem
        '
        Me.GC120R30ToolStripMenuItem.Name = "GC120R30ToolStripMenuItem"
        Me.GC120R30ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC120R30ToolStripMenuItem.Text = "GC120 (R3.0)"
        '
        'GC121ToolStripMenuItem
        '
        Me.GC121ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC121R10ToolStripMenuItem, Me.GC121R20ToolStripMenuItem, Me.GC121R30ToolStripMenuItem})
        Me.GC121ToolStripMenuItem.Name = "GC121ToolStripMenuItem"
        Me.GC121ToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC121ToolStripMenuItem.Text = "GC121"
        '
        'GC121R10ToolStripMenuItem
        '
        Me.GC121R10ToolStripMenuItem.Name = "GC121R10ToolStripMenuItem"
        Me.GC121R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC121R10ToolStripMenuItem.Text = "GC121 (R1.0)"
        '
        'GC121R20ToolStripMenuItem
        '
        Me.GC121R20ToolStripMenuItem.Name = "GC121R20ToolStripMenuItem"
        Me.GC121R20ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC121R20ToolStripMenuItem.Text = "GC121 (R2.0)"
        '
        'GC121R30ToolStripMenuItem
        '
        Me.GC121R30ToolStripMenuItem.Name = "GC121R30ToolStripMenuItem"
        Me.GC121R30ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC121R30ToolStripMenuItem.Text = "GC121 (R3.0)"
        '
        'GC2XSeriesToolStripMenuItem
        '
        Me.GC2XSeriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC21XXToolStripMenuItem, Me.GC22XXToolStripMenuItem, Me.GC23XXToolStripMenuItem, Me.GC24XXToolStripMenuItem, Me.GC25XXToolStripMenuItem, Me.GC26XXToolStripMenuItem})
        Me.GC2XSeriesToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.GC2XSeriesToolStripMenuItem.Name = "GC2XSeriesToolStripMenuItem"
        Me.GC2XSeriesToolStripMenuItem.Size = New System.Drawing.Size(113, 26)
        Me.GC2XSeriesToolStripMenuItem.Text = "GC 2X Series"
        '
        'GC21XXToolStripMenuItem
        '
        Me.GC21XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2100RToolStripMenuItem, Me.GC2111ToolStripMenuItem2, Me.GC2112ToolStripMenuItem3, Me.GC2113ToolStripMenuItem})
        Me.GC21XXToolStripMenuItem.Name = "GC21XXToolStripMenuItem"
        Me.GC21XXToolStripMenuItem.Size = New System.Drawing.Size(135, 26)
        Me.GC21XXToolStripMenuItem.Text = "GC21XX"
        '
        'GC2100RToolStripMenuItem
        '
        Me.GC2100RToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2100R10ToolStripMenuItem3, Me.GC2100R20ToolStripMenuItem2, Me.GC2100R30ToolStripMenuItem1, Me.GC2100R40ToolStripMenuItem, Me.GC2100R50ToolStripMenuItem})
        Me.GC2100RToolStripMenuItem.Name = "GC2100RToolStripMenuItem"
        Me.GC2100RToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2100RToolStripMenuItem.Text = "GC2100"
        '
        'GC2100R10ToolStripMenuItem3
        '
        Me.GC2100R10ToolStripMenuItem3.Name = "GC2100R10ToolStripMenuItem3"
        Me.GC2100R10ToolStripMenuItem3.Size = New System.Drawing.Size(181, 26)
        Me.GC2100R10ToolStripMenuItem3.Text = "GC2100 (R1.0)"
        '
        'GC2100R20ToolStripMenuItem2
        '
        Me.GC2100R20ToolStripMenuItem2.Name = "GC2100R20ToolStripMenuItem2"
        Me.GC2100R20ToolStripMenuItem2.Size = New System.Drawing.Size(181, 26)
        Me.GC2100R20ToolStripMenuItem2.Text = "GC2100 (R2.0)"
        '
        'GC2100R30ToolStripMenuItem1
        '
        Me.GC2100R30ToolStripMenuItem1.Name = "GC2100R30ToolStripMenuItem1"
        Me.GC2100R30ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC2100R30ToolStripMenuItem1.Text = "GC2100 (R3.0)"
        '
        'GC2100R40ToolStripMenuItem
        '
        Me.GC2100R40ToolStripMenuItem.Name = "GC2100R40ToolStripMenuItem"
        Me.GC2100R40ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2100R40ToolStripMenuItem.Text = "GC2100 (R4.0)"
        Me.GC2100R40ToolStripMenuItem.Visible = False
        '
        'GC2100R50ToolStripMenuItem
        '
        Me.GC2100R50ToolStripMenuItem.Name = "GC2100R50ToolStripMenuItem"
        Me.GC2100R50ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2100R50ToolStripMenuItem.Text = "GC2100 (R5.0)"
        Me.GC2100R50ToolStripMenuItem.Visible = False
        '
        'GC2111ToolStripMenuItem2
        '
        Me.GC2111ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2111R10ToolStripMenuItem4, Me.GC2111R20ToolStripMenuItem2, Me.GC2111R30ToolStripMenuItem1, Me.GC2111R40ToolStripMenuItem, Me.GC2111R50ToolStripMenuItem, Me.GC2111R400ToolStripMenuItem, Me.GC2111R60ToolStripMenuItem})
        Me.GC2111ToolStripMenuItem2.Name = "GC2111ToolStripMenuItem2"
        Me.GC2111ToolStripMenuItem2.Size = New System.Drawing.Size(133, 26)
        Me.GC2111ToolStripMenuItem2.Text = "GC2111"
        '
        'GC2111R10ToolStripMenuItem4
        '
        Me.GC2111R10ToolStripMenuItem4.Name = "GC2111R10ToolStripMenuItem4"
        Me.GC2111R10ToolStripMenuItem4.Size = New System.Drawing.Size(189, 26)
        Me.GC2111R10ToolStripMenuItem4.Text = "GC2111 (R1.0)"
        '
        'GC2111R20ToolStripMenuItem2
        '
        Me.GC2111R20ToolStripMenuItem2.Name = "GC2111R20ToolStripMenuItem2"
        Me.GC2111R20ToolStripMenuItem2.Size = New System.Drawing.Size(189, 26)
        Me.GC2111R20ToolStripMenuItem2.Text = "GC2111 (R2.0)"
        '
        'GC2111R30ToolStripMenuItem1
        '
        Me.GC2111R30ToolStripMenuItem1.Name = "GC2111R30ToolStripMenuItem1"
        Me.GC2111R30ToolStripMenuItem1.Size = New System.Drawing.Size(189, 26)
        Me.GC2111R30ToolStripMenuItem1.Text = "GC2111 (R3.0)"
        '
        'GC2111R40ToolStripMenuItem
        '
        Me.GC2111R40ToolStripMenuItem.Name = "GC2111R40ToolStripMenuItem"
        Me.GC2111R40ToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.GC2111R40ToolStripMenuItem.Text = "GC2111 (R4.0)"
        '
        'GC2111R50ToolStripMenuItem
        '
        Me.GC2111R50ToolStripMenuItem.Name = "GC2111R50ToolStripMenuItem"
        Me.GC2111R50ToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.GC2111R50ToolStripMenuItem.Text = "GC2111 (R5.0)"
        '
        'GC2111R400ToolStripMenuItem
        '
        Me.GC2111R400ToolStripMenuItem.Name = "GC2111R400ToolStripMenuItem"
        Me.GC2111R400ToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.GC2111R400ToolStripMenuItem.Text = "GC2111 (R40.0)"
        '
        'GC2111R60ToolStripMenuItem
        '
        Me.GC2111R60ToolStripMenuItem.Name = "GC2111R60ToolStripMenuItem"
        Me.GC2111R60ToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.GC2111R60ToolStripMenuItem.Text = "GC2111 (R6.0)"
        '
        'GC2112ToolStripMenuItem3
        '
        Me.GC2112ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2112R10ToolStripMenuItem4, Me.GC2112R30ToolStripMenuItem, Me.GC2112R40ToolStripMenuItem, Me.GC2112R50ToolStripMenuItem, Me.GC2112R400ToolStripMenuItem, Me.GC2112R60ToolStripMenuItem})
        Me.GC2112ToolStripMenuItem3.Name = "GC2112ToolStripMenuItem3"
        Me.GC2112ToolStripMenuItem3.Size = New System.Drawing.Size(133, 26)
        Me.GC2112ToolStripMenuItem3.Text = "GC2112"
        '
        'GC2112R10ToolStripMenuItem4
        '
        Me.GC2112R10ToolStripMenuItem4.Name = "GC2112R10ToolStripMenuItem4"
        Me.GC2112R10ToolStripMenuItem4.Size = New System.Drawing.Size(189, 26)
        Me.GC2112R10ToolStripMenuItem4.Text = "GC2112 (R1.0)"
        '
        'GC2112R30ToolStripMenuItem
        '
        Me.GC2112R30ToolStripMenuItem.Name = "GC2112R30ToolStripMenuItem"
        Me.GC2112R30ToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.GC2112R30ToolStripMenuItem.Text = "GC2112 (R3.0)"
        '
        'GC2112R40ToolStripMenuItem
        '
        Me.GC2112R40ToolStripMenuItem.Name = "GC2112R40ToolStripMenuItem"
        Me.GC2112R40ToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.GC2112R40ToolStripMenuItem.Text = "GC2112 (R4.0)"
        '
        'GC2112R50ToolStripMenuItem
        '
        Me.GC2112R50ToolStripMenuItem.Name = "GC2112R50ToolStripMenuItem"
        Me.GC2112R50ToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.GC2112R50ToolStripMenuItem.Text = "GC2112 (R5.0)"
        '
        'GC2112R400ToolStripMenuItem
        '
        Me.GC2112R400ToolStripMenuItem.Name = "GC2112R400ToolStripMenuItem"
        Me.GC2112R400ToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.GC2112R400ToolStripMenuItem.Text = "GC2112 (R40.0)"
        '
        'GC2112R60ToolStripMenuItem
        '
        Me.GC2112R60ToolStripMenuItem.Name = "GC2112R60ToolStripMenuItem"
        Me.GC2112R60ToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.GC2112R60ToolStripMenuItem.Text = "GC2112 (R6.0)"
        '
        'GC2113ToolStripMenuItem
        '
        Me.GC2113ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2113R10ToolStripMenuItem})
        Me.GC2113ToolStripMenuItem.Name = "GC2113ToolStripMenuItem"
        Me.GC2113ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2113ToolStripMenuItem.Text = "GC2113"
        '
        'GC2113R10ToolStripMenuItem
        '
        Me.GC2113R10ToolStripMenuItem.Name = "GC2113R10ToolStripMenuItem"
        Me.GC2113R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2113R10ToolStripMenuItem.Text = "GC2113 (R1.0)"
        '
        'GC22XXToolStripMenuItem
        '
        Me.GC22XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2200ToolStripMenuItem1})
        Me.GC22XXToolStripMenuItem.Name = "GC22XXToolStripMenuItem"
        Me.GC22XXToolStripMenuItem.Size = New System.Drawing.Size(135, 26)
        Me.GC22XXToolStripMenuItem.Text = "GC22XX"
        Me.GC22XXToolStripMenuItem.Visible = False
        '
        'GC2200ToolStripMenuItem1
        '
        Me.GC2200ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2200R10ToolStripMenuItem2, Me.GC2200R20ToolStripMenuItem1, Me.GC2200R30ToolStripMenuItem, Me.GC2200R40ToolStripMenuItem})
        Me.GC2200ToolStripMenuItem1.Name = "GC2200ToolStripMenuItem1"
        Me.GC2200ToolStripMenuItem1.Size = New System.Drawing.Size(133, 26)
        Me.GC2200ToolStripMenuItem1.Text = "GC2200"
        '
        'GC2200R10ToolStripMenuItem2
        '
        Me.GC2200R10ToolStripMenuItem2.Name = "GC2200R10ToolStripMenuItem2"
        Me.GC2200R10ToolStripMenuItem2.Size = New System.Drawing.Size(181, 26)
        Me.GC2200R10ToolStripMenuItem2.Text = "GC2200 (R1.0)"
        '
        'GC2200R20ToolStripMenuItem1
        '
        Me.GC2200R20ToolStripMenuItem1.Name = "GC2200R20ToolStripMenuItem1"
        Me.GC2200R20ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC2200R20ToolStripMenuItem1.Text = "GC2200 (R2.0)"
        '
        'GC2200R30ToolStripMenuItem
        '
        Me.GC2200R30ToolStripMenuItem.Name = "GC2200R30ToolStripMenuItem"
        Me.GC2200R30ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2200R30ToolStripMenuItem.Text = "GC2200 (R3.0)"
        '
        'GC2200R40ToolStripMenuItem
        '
        Me.GC2200R40ToolStripMenuItem.Name = "GC2200R40ToolStripMenuItem"
        Me.GC2200R40ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2200R40ToolStripMenuItem.Text = "GC2200 (R4.0)"
        '
        'GC23XXToolStripMenuItem
        '
        Me.GC23XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2300ToolStripMenuItem1, Me.GC2399ToolStripMenuItem2})
        Me.GC23XXToolStripMenuItem.Name = "GC23XXToolStripMenuItem"
        Me.GC23XXToolStripMenuItem.Size = New System.Drawing.Size(135, 26)
        Me.GC23XXToolStripMenuItem.Text = "GC23XX"
        '
        'GC2300ToolStripMenuItem1
        '
        Me.GC2300ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2300R10ToolStripMenuItem5, Me.GC2300R20ToolStripMenuItem})
        Me.GC2300ToolStripMenuItem1.Name = "GC2300ToolStripMenuItem1"
        Me.GC2300ToolStripMenuItem1.Size = New System.Drawing.Size(133, 26)
        Me.GC2300ToolStripMenuItem1.Text = "GC2300"
        '
        'GC2300R10ToolStripMenuItem5
        '
        Me.GC2300R10ToolStripMenuItem5.Name = "GC2300R10ToolStripMenuItem5"
        Me.GC2300R10ToolStripMenuItem5.Size = New System.Drawing.Size(181, 26)
        Me.GC2300R10ToolStripMenuItem5.Text = "GC2300 (R1.0)"
        '
        'GC2300R20ToolStripMenuItem
        '
        Me.GC2300R20ToolStripMenuItem.Name = "GC2300R20ToolStripMenuItem"
        Me.GC2300R20ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2300R20ToolStripMenuItem.Text = "GC2300 (R2.0)"
        '
        'GC2399ToolStripMenuItem2
        '
        Me.GC2399ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2399R10ToolStripMenuItem})
        Me.GC2399ToolStripMenuItem2.Name = "GC2399ToolStripMenuItem2"
        Me.GC2399ToolStripMenuItem2.Size = New System.Drawing.Size(133, 26)
        Me.GC2399ToolStripMenuItem2.Text = "GC2399"
        '
        'GC2399R10ToolStripMenuItem
        '
        Me.GC2399R10ToolStripMenuItem.Name = "GC2399R10ToolStripMenuItem"
        Me.GC2399R10ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2399R10ToolStripMenuItem.Text = "GC2399 (R1.0)"
        '
        'GC24XXToolStripMenuItem
        '
        Me.GC24XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2400ToolStripMenuItem1})
        Me.GC24XXToolStripMenuItem.Name = "GC24XXToolStripMenuItem"
        Me.GC24XXToolStripMenuItem.Size = New System.Drawing.Size(135, 26)
        Me.GC24XXToolStripMenuItem.Text = "GC24XX"
        Me.GC24XXToolStripMenuItem.Visible = False
        '
        'GC2400ToolStripMenuItem1
        '
        Me.GC2400ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2400R10ToolStripMenuItem2, Me.GC2400R20ToolStripMenuItem1})
        Me.GC2400ToolStripMenuItem1.Name = "GC2400ToolStripMenuItem1"
        Me.GC2400ToolStripMenuItem1.Size = New System.Drawing.Size(133, 26)
        Me.GC2400ToolStripMenuItem1.Text = "GC2400"
        '
        'GC2400R10ToolStripMenuItem2
        '
        Me.GC2400R10ToolStripMenuItem2.Name = "GC2400R10ToolStripMenuItem2"
        Me.GC2400R10ToolStripMenuItem2.Size = New System.Drawing.Size(181, 26)
        Me.GC2400R10ToolStripMenuItem2.Text = "GC2400 (R1.0)"
        '
        'GC2400R20ToolStripMenuItem1
        '
        Me.GC2400R20ToolStripMenuItem1.Name = "GC2400R20ToolStripMenuItem1"
        Me.GC2400R20ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC2400R20ToolStripMenuItem1.Text = "GC2400 (R2.0)"
        '
        'GC25XXToolStripMenuItem
        '
        Me.GC25XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2500ToolStripMenuItem1, Me.GC2500R20ToolStripMenuItem})
        Me.GC25XXToolStripMenuItem.Name = "GC25XXToolStripMenuItem"
        Me.GC25XXToolStripMenuItem.Size = New System.Drawing.Size(135, 26)
        Me.GC25XXToolStripMenuItem.Text = "GC25XX"
        '
        'GC2500ToolStripMenuItem1
        '
        Me.GC2500ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2500R10ToolStripMenuItem2, Me.GC2500R20ToolStripMenuItem1})
        Me.GC2500ToolStripMenuItem1.Name = "GC2500ToolStripMenuItem1"
        Me.GC2500ToolStripMenuItem1.Size = New System.Drawing.Size(133, 26)
        Me.GC2500ToolStripMenuItem1.Text = "GC2500"
        '
        'GC2500R10ToolStripMenuItem2
        '
        Me.GC2500R10ToolStripMenuItem2.Name = "GC2500R10ToolStripMenuItem2"
        Me.GC2500R10ToolStripMenuItem2.Size = New System.Drawing.Size(181, 26)
        Me.GC2500R10ToolStripMenuItem2.Text = "GC2500 (R1.0)"
        '
        'GC2500R20ToolStripMenuItem1
        '
        Me.GC2500R20ToolStripMenuItem1.Name = "GC2500R20ToolStripMenuItem1"
        Me.GC2500R20ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC2500R20ToolStripMenuItem1.Text = "GC2500 (R2.0)"
        '
        'GC2500R20ToolStripMenuItem
        '
        Me.GC2500R20ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2599R10ToolStripMenuItem3, Me.GC2599R20ToolStripMenuItem1, Me.GC2599R30ToolStripMenuItem})
        Me.GC2500R20ToolStripMenuItem.Name = "GC2500R20ToolStripMenuItem"
        Me.GC2500R20ToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.GC2500R20ToolStripMenuItem.Text = "GC2599"
        '
        'GC2599R10ToolStripMenuItem3
        '
        Me.GC2599R10ToolStripMenuItem3.Name = "GC2599R10ToolStripMenuItem3"
        Me.GC2599R10ToolStripMenuItem3.Size = New System.Drawing.Size(181, 26)
        Me.GC2599R10ToolStripMenuItem3.Text = "GC2599 (R1.0)"
        '
        'GC2599R20ToolStripMenuItem1
        '
        Me.GC2599R20ToolStripMenuItem1.Name = "GC2599R20ToolStripMenuItem1"
        Me.GC2599R20ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC2599R20ToolStripMenuItem1.Text = "GC2599 (R2.0)"
        '
        'GC2599R30ToolStripMenuItem
        '
        Me.GC2599R30ToolStripMenuItem.Name = "GC2599R30ToolStripMenuItem"
        Me.GC2599R30ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2599R30ToolStripMenuItem.Text = "GC2599 (R3.0)"
        '
        'GC26XXToolStripMenuItem
        '
        Me.GC26XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2600ToolStripMenuItem1, Me.GC2699ToolStripMenuItem1})
        Me.GC26XXToolStripMenuItem.Name = "GC26XXToolStripMenuItem"
        Me.GC26XXToolStripMenuItem.Size = New System.Drawing.Size(135, 26)
        Me.GC26XXToolStripMenuItem.Text = "GC26XX"
        Me.GC26XXToolStripMenuItem.Visible = False
        '
        'GC2600ToolStripMenuItem1
        '
        Me.GC2600ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2600R10ToolStripMenuItem2, Me.GC2600R20ToolStripMenuItem1})
        Me.GC2600ToolStripMenuItem1.Name = "GC2600ToolStripMenuItem1"
        Me.GC2600ToolStripMenuItem1.Size = New System.Drawing.Size(133, 26)
        Me.GC2600ToolStripMenuItem1.Text = "GC2600"
        '
        'GC2600R10ToolStripMenuItem2
        '
        Me.GC2600R10ToolStripMenuItem2.Name = "GC2600R10ToolStripMenuItem2"
        Me.GC2600R10ToolStripMenuItem2.Size = New System.Drawing.Size(181, 26)
        Me.GC2600R10ToolStripMenuItem2.Text = "GC2600 (R1.0)"
        '
        'GC2600R20ToolStripMenuItem1
        '
        Me.GC2600R20ToolStripMenuItem1.Name = "GC2600R20ToolStripMenuItem1"
        Me.GC2600R20ToolStripMenuItem1.Size = New System.Drawing.Size(181, 26)
        Me.GC2600R20ToolStripMenuItem1.Text = "GC2600 (R2.0)"
        '
        'GC2699ToolStripMenuItem1
        '
        Me.GC2699ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC2699R10ToolStripMenuItem2, Me.GC2699R20ToolStripMenuItem})
        Me.GC2699ToolStripMenuItem1.Name = "GC2699ToolStripMenuItem1"
        Me.GC2699ToolStripMenuItem1.Size = New System.Drawing.Size(133, 26)
        Me.GC2699ToolStripMenuItem1.Text = "GC2699"
        '
        'GC2699R10ToolStripMenuItem2
        '
        Me.GC2699R10ToolStripMenuItem2.Name = "GC2699R10ToolStripMenuItem2"
        Me.GC2699R10ToolStripMenuItem2.Size = New System.Drawing.Size(181, 26)
        Me.GC2699R10ToolStripMenuItem2.Text = "GC2699 (R1.0)"
        '
        'GC2699R20ToolStripMenuItem
        '
        Me.GC2699R20ToolStripMenuItem.Name = "GC2699R20ToolStripMenuItem"
        Me.GC2699R20ToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.GC2699R20ToolStripMenuItem.Text = "GC2699 (R2.0)"
        '
        'LTSeriesToolStripMenuItem
        '
        Me.LTSeriesToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LTSeriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LT500ToolStripMenuItem})
        Me.LTSeriesToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTSeriesToolStripMenuItem.Name = "LTSeriesToolStripMenuItem"
        Me.LTSeriesToolStripMenuItem.Size = New System.Drawing.Size(113, 26)
        Me.LTSeriesToolStripMenuItem.Text = "LT Series"
        Me.LTSeriesToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LTSeriesToolStripMenuItem.Visible = False
        '
        'LT500ToolStripMenuItem
        '
        Me.LT500ToolStripMenuItem.Name = "LT500ToolStripMenuItem"
        Me.LT500ToolStripMenuItem.Size = New System.Drawing.Size(119, 26)
        Me.LT500ToolStripMenuItem.Text = "LT500"
        '
        'GC4XSeriesToolStripMenuItem
        '
        Me.GC4XSeriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC4XXToolStripMenuItem})
        Me.GC4XSeriesToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.GC4XSeriesToolStripMenuItem.Name = "GC4XSeriesToolStripMenuItem"
        Me.GC4XSeriesToolStripMenuItem.Size = New System.Drawing.Size(113, 26)
        Me.GC4XSeriesToolStripMenuItem.Text = "GC 4X Series"
        Me.GC4XSeriesToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GC4XXToolStripMenuItem
        '
        Me.GC4XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC410ToolStripMenuItem, Me.GC420ToolStripMenuItem, Me.GC421ToolStripMenuItem})
        Me.GC4XXToolStripMenuItem.Name = "GC4XXToolStripMenuItem"
        Me.GC4XXToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.GC4XXToolStripMenuItem.Text = "GC4XX"
        '
        'GC410ToolStripMenuItem
        '
        Me.GC410ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC410R10ToolStripMenuItem, Me.GC410R20ToolStripMenuItem, Me.GC410R30ToolStripMenuItem})
        Me.GC410ToolStripMenuItem.Name = "GC410ToolStripMenuItem"
        Me.GC410ToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.GC410ToolStripMenuItem.Text = "GC410"
        '
        'GC410R10ToolStripMenuItem
        '
        Me.GC410R10ToolStripMenuItem.Name = "GC410R10ToolStripMenuItem"
        Me.GC410R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC410R10ToolStripMenuItem.Text = "GC410 (R1.0)"
        '
        'GC410R20ToolStripMenuItem
        '
        Me.GC410R20ToolStripMenuItem.Name = "GC410R20ToolStripMenuItem"
        Me.GC410R20ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC410R20ToolStripMenuItem.Text = "GC410 (R2.0)"
        '
        'GC410R30ToolStripMenuItem
        '
        Me.GC410R30ToolStripMenuItem.Name = "GC410R30ToolStripMenuItem"
        Me.GC410R30ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC410R30ToolStripMenuItem.Text = "GC410 (R3.0)"
        '
        'GC420ToolStripMenuItem
        '
        Me.GC420ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC420R10ToolStripMenuItem, Me.GC420R20ToolStripMenuItem, Me.GC420R30ToolStripMenuItem})
        Me.GC420ToolStripMenuItem.Name = "GC420ToolStripMenuItem"
        Me.GC420ToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.GC420ToolStripMenuItem.Text = "GC420"
        '
        'GC420R10ToolStripMenuItem
        '
        Me.GC420R10ToolStripMenuItem.Name = "GC420R10ToolStripMenuItem"
        Me.GC420R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC420R10ToolStripMenuItem.Text = "GC420 (R1.0)"
        '
        'GC420R20ToolStripMenuItem
        '
        Me.GC420R20ToolStripMenuItem.Name = "GC420R20ToolStripMenuItem"
        Me.GC420R20ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC420R20ToolStripMenuItem.Text = "GC420 (R2.0)"
        '
        'GC420R30ToolStripMenuItem
        '
        Me.GC420R30ToolStripMenuItem.Name = "GC420R30ToolStripMenuItem"
        Me.GC420R30ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC420R30ToolStripMenuItem.Text = "GC420 (R3.0)"
        '
        'GC421ToolStripMenuItem
        '
        Me.GC421ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GC421R10ToolStripMenuItem, Me.GC421R20ToolStripMenuItem, Me.GC421R30ToolStripMenuItem})
        Me.GC421ToolStripMenuItem.Name = "GC421ToolStripMenuItem"
        Me.GC421ToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.GC421ToolStripMenuItem.Text = "GC421"
        '
        'GC421R10ToolStripMenuItem
        '
        Me.GC421R10ToolStripMenuItem.Name = "GC421R10ToolStripMenuItem"
        Me.GC421R10ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC421R10ToolStripMenuItem.Text = "GC421 (R1.0)"
        '
        'GC421R20ToolStripMenuItem
        '
        Me.GC421R20ToolStripMenuItem.Name = "GC421R20ToolStripMenuItem"
        Me.GC421R20ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC421R20ToolStripMenuItem.Text = "GC421 (R2.0)"
        '
        'GC421R30ToolStripMenuItem
        '
        Me.GC421R30ToolStripMenuItem.Name = "GC421R30ToolStripMenuItem"
        Me.GC421R30ToolStripMenuItem.Size = New System.Drawing.Size(173, 26)
        Me.GC421R30ToolStripMenuItem.Text = "GC421 (R3.0)"
        '
        'gpbOpenConfig
        '
        Me.gpbOpenConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.gpbOpenConfig.Controls.Add(Me.btExistingConfig)
        Me.gpbOpenConfig.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gpbOpenConfig.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbOpenConfig.ForeColor = System.Drawing.Color.Black
        Me.gpbOpenConfig.Location = New System.Drawing.Point(297, 68)
        Me.gpbOpenConfig.Name = "gpbOpenConfig"
        Me.gpbOpenConfig.Size = New System.Drawing.Size(277, 232)
        Me.gpbOpenConfig.TabIndex = 3
        Me.gpbOpenConfig.TabStop = False
        Me.gpbOpenConfig.Text = "Open existing configuration"
        '
        'btExistingConfig
        '
        Me.btExistingConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btExistingConfig.FlatAppearance.BorderSize = 0
        Me.btExistingConfig.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btExistingConfig.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btExistingConfig.ForeColor = System.Drawing.Color.Black
        Me.btExistingConfig.Location = New System.Drawing.Point(66, 107)
        Me.btExistingConfig.Name = "btExistingConfig"
        Me.btExistingConfig.Size = New System.Drawing.Size(144, 32)
        Me.btExistingConfig.TabIndex = 5
        Me.btExistingConfig.Text = "Browse"
        Me.btExistingConfig.UseVisualStyleBackColor = False
        '
        'ofdExisting
        '
        Me.ofdExisting.DefaultExt = "smc"
        Me.ofdExisting.Filter = "Configuration files(*.smc files)|*.smc"
        Me.ofdExisting.Title = "Select Existing Configuration to Open"
        '
        'btnCloseApplication
        '
        Me.btnCloseApplication.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCloseApplication.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloseApplication.Image = My.Resources.Resources.CloseBtn
        Me.btnCloseApplication.Location = New System.Drawing.Point(559, 4)
        Me.btnCloseApplication.Name = "btnCloseApplication"
        Me.btnCloseApplication.Size = New System.Drawing.Size(20, 20)
        Me.btnCloseApplication.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnCloseApplication.TabIndex = 4
        Me.btnCloseApplication.TabStop = False
        '
        'lblVersionInfo
        '
        Me.lblVersionInfo.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.lblVersionInfo.Location = New System.Drawing.Point(409, 303)
        Me.lblVersionInfo.Name = "lblVersionInfo"
        Me.lblVersionInfo.Size = New System.Drawing.Size(165, 23)
        Me.lblVersionInfo.TabIndex = 5
        Me.lblVersionInfo.Text = "Version: 10.9.9.63"
        Me.lblVersionInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmOpening
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(581, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblVersionInfo)
        Me.Controls.Add(Me.btnCloseApplication)
        Me.Controls.Add(Me.gpbOpenConfig)
        Me.Controls.Add(Me.gpbNewConfig)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(591, 336)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(591, 336)
        Me.Name = "frmOpening"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.gpbNewConfig.ResumeLayout(False)
        Me.gpbNewConfig.PerformLayout()
        Me.ms1xSeries.ResumeLayout(False)
        Me.ms1xSeries.PerformLayout()
        Me.gpbOpenConfig.ResumeLayout(False)
        CType(Me.btnCloseApplication, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
