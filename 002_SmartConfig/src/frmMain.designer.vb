Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cbProdSelect = New System.Windows.Forms.ComboBox()
        Me.Save_timer = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialogExcel = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialogExcel = New System.Windows.Forms.SaveFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.PollingTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Config_print = New System.Drawing.Printing.PrintDocument()
        Me.BgInitilizePanels = New System.ComponentModel.BackgroundWorker()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtReadGCU = New System.Windows.Forms.ToolStripButton()
        Me.tsbtWriteGCU = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFromExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MRUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMRU1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMRU2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMRU3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMRU4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.WriteToGCUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadGCUMenuStripItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateFirmwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadEventLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetDateAndTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsGetDevInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsUpdateFacProfiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ModeSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsModuleSelector = New System.Windows.Forms.ToolStrip()
        Me.tsModule = New System.Windows.Forms.ToolStripButton()
        Me.tsDigiInput = New System.Windows.Forms.ToolStripButton()
        Me.tsAnaInput = New System.Windows.Forms.ToolStripButton()
        Me.tsOutputs = New System.Windows.Forms.ToolStripButton()
        Me.tsTimers = New System.Windows.Forms.ToolStripButton()
        Me.tsGenerator = New System.Windows.Forms.ToolStripButton()
        Me.tsMains = New System.Windows.Forms.ToolStripButton()
        Me.tsEngine = New System.Windows.Forms.ToolStripButton()
        Me.tsMaintanance = New System.Windows.Forms.ToolStripButton()
        Me.tsGovernor = New System.Windows.Forms.ToolStripButton()
        Me.lbMain = New System.Windows.Forms.Label()
        Me.btnSupportParams = New System.Windows.Forms.Button()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.lblProdDisp = New System.Windows.Forms.Label()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.tsModuleSelector.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.AutoSize = False
        Me.StatusStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.StatusStrip.Font = New System.Drawing.Font("Trebuchet MS", 8.0!)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.tsslVersion})
        Me.StatusStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.StatusStrip.Location = New System.Drawing.Point(0, 666)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip.Size = New System.Drawing.Size(884, 21)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.BackColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel.Font = New System.Drawing.Font("Trebuchet MS", 8.0!)
        Me.ToolStripStatusLabel.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(88, 16)
        Me.ToolStripStatusLabel.Text = "No device found"
        '
        'tsslVersion
        '
        Me.tsslVersion.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tsslVersion.AutoSize = False
        Me.tsslVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tsslVersion.ForeColor = System.Drawing.Color.Black
        Me.tsslVersion.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsslVersion.LinkColor = System.Drawing.Color.GhostWhite
        Me.tsslVersion.Name = "tsslVersion"
        Me.tsslVersion.Size = New System.Drawing.Size(544, 15)
        Me.tsslVersion.Spring = True
        Me.tsslVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsslVersion.Visible = False
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 2147483647
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.ReshowDelay = 100
        '
        'cbProdSelect
        '
        Me.cbProdSelect.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbProdSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProdSelect.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbProdSelect.ForeColor = System.Drawing.Color.Black
        Me.cbProdSelect.Items.AddRange(New Object() {"PRIRIDOR", "EG 1299", "EG 1298", "GC 1200"})
        Me.cbProdSelect.Location = New System.Drawing.Point(300, 25)
        Me.cbProdSelect.Name = "cbProdSelect"
        Me.cbProdSelect.Size = New System.Drawing.Size(163, 27)
        Me.cbProdSelect.TabIndex = 99
        Me.ToolTip.SetToolTip(Me.cbProdSelect, "Switch your product")
        Me.cbProdSelect.Visible = False
        '
        'Save_timer
        '
        Me.Save_timer.Enabled = True
        Me.Save_timer.Interval = 500
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "smc"
        Me.SaveFileDialog1.Filter = "Configuration Files (*.smc files)|*.smc"
        Me.SaveFileDialog1.Title = "Select Configuration file to save"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "smc"
        Me.OpenFileDialog1.Filter = "Configuration files(*.smc files)|*.smc"
        Me.OpenFileDialog1.Title = "Select Configuration file to open"
        '
        'OpenFileDialogExcel
        '
        Me.OpenFileDialogExcel.Filter = "*xlsx files|*.xlsx"
        '
        'SaveFileDialogExcel
        '
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "D:\Developer\GCU\GCU Help\GCU configuration Tool.chm"
        '
        'PollingTimer
        '
        Me.PollingTimer.Enabled = True
        Me.PollingTimer.Interval = 1000
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowSelection = True
        Me.PrintDialog1.AllowSomePages = True
        Me.PrintDialog1.Document = Me.Config_print
        Me.PrintDialog1.UseEXDialog = True
        '
        'Config_print
        '
        '
        'BgInitilizePanels
        '
        Me.BgInitilizePanels.WorkerSupportsCancellation = True
        '
        'ToolStrip
        '
        Me.ToolStrip.AutoSize = False
        Me.ToolStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ToolStrip.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.PrintToolStripButton, Me.ToolStripSeparator2, Me.tsbtReadGCU, Me.tsbtWriteGCU, Me.ToolStripSeparator6, Me.ToolStripLabel1})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip.Margin = New System.Windows.Forms.Padding(1)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(884, 23)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 20)
        Me.NewToolStripButton.Text = "New Config File"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 20)
        Me.OpenToolStripButton.Text = "Open Config File"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 20)
        Me.SaveToolStripButton.Text = "Save To File"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 20)
        Me.PrintToolStripButton.Text = "Print"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'tsbtReadGCU
        '
        Me.tsbtReadGCU.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtReadGCU.Enabled = False
        Me.tsbtReadGCU.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tsbtReadGCU.Image = CType(resources.GetObject("tsbtReadGCU.Image"), System.Drawing.Image)
        Me.tsbtReadGCU.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtReadGCU.Name = "tsbtReadGCU"
        Me.tsbtReadGCU.Size = New System.Drawing.Size(23, 20)
        Me.tsbtReadGCU.Text = "Read from device"
        '
        'tsbtWriteGCU
        '
        Me.tsbtWriteGCU.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtWriteGCU.Enabled = False
        Me.tsbtWriteGCU.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tsbtWriteGCU.Image = CType(resources.GetObject("tsbtWriteGCU.Image"), System.Drawing.Image)
        Me.tsbtWriteGCU.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtWriteGCU.Name = "tsbtWriteGCU"
        Me.tsbtWriteGCU.Size = New System.Drawing.Size(23, 20)
        Me.tsbtWriteGCU.Text = "Write to device"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(137, 20)
        Me.ToolStripLabel1.Text = "Select Your Product"
        Me.ToolStripLabel1.Visible = False
        '
        'MenuStrip
        '
        Me.MenuStrip.AllowMerge = False
        Me.MenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MenuStrip.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ToolsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(884, 26)
        Me.MenuStrip.TabIndex = 5
        '
        'FileMenu
        '
        Me.FileMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.FileMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ImportFromExcelToolStripMenuItem, Me.ExportToExcelToolStripMenuItem, Me.MRUToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileMenu.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.FileMenu.ForeColor = System.Drawing.Color.Black
        Me.FileMenu.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.FileMenu.MergeIndex = 1
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(42, 22)
        Me.FileMenu.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.NewToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.NewToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        Me.NewToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.OpenToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.OpenToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        Me.OpenToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.SaveToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.SaveToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        Me.SaveToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.SaveAsToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.SaveAsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SaveAsToolStripMenuItem.Image = My.Resources.Resources.saveAs
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save as"
        Me.SaveAsToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PrintToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.PrintToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        Me.PrintToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImportFromExcelToolStripMenuItem
        '
        Me.ImportFromExcelToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ImportFromExcelToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.ImportFromExcelToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ImportFromExcelToolStripMenuItem.Name = "ImportFromExcelToolStripMenuItem"
        Me.ImportFromExcelToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ImportFromExcelToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.ImportFromExcelToolStripMenuItem.Text = "&Import From Excel"
        Me.ImportFromExcelToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ImportFromExcelToolStripMenuItem.Visible = False
        '
        'ExportToExcelToolStripMenuItem
        '
        Me.ExportToExcelToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ExportToExcelToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.ExportToExcelToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ExportToExcelToolStripMenuItem.Name = "ExportToExcelToolStripMenuItem"
        Me.ExportToExcelToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportToExcelToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.ExportToExcelToolStripMenuItem.Text = "&Export To Excel"
        Me.ExportToExcelToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportToExcelToolStripMenuItem.Visible = False
        '
        'MRUToolStripMenuItem
        '
        Me.MRUToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.MRUToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuMRU1, Me.MenuMRU2, Me.MenuMRU3, Me.MenuMRU4})
        Me.MRUToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.MRUToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.MRUToolStripMenuItem.Name = "MRUToolStripMenuItem"
        Me.MRUToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.MRUToolStripMenuItem.Text = "Recently opened configurations..."
        Me.MRUToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MRUToolStripMenuItem.Visible = False
        '
        'MenuMRU1
        '
        Me.MenuMRU1.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuMRU1.ForeColor = System.Drawing.Color.White
        Me.MenuMRU1.Name = "MenuMRU1"
        Me.MenuMRU1.Size = New System.Drawing.Size(68, 22)
        Me.MenuMRU1.Visible = False
        '
        'MenuMRU2
        '
        Me.MenuMRU2.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuMRU2.ForeColor = System.Drawing.Color.White
        Me.MenuMRU2.Name = "MenuMRU2"
        Me.MenuMRU2.Size = New System.Drawing.Size(68, 22)
        Me.MenuMRU2.Visible = False
        '
        'MenuMRU3
        '
        Me.MenuMRU3.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuMRU3.ForeColor = System.Drawing.Color.White
        Me.MenuMRU3.Name = "MenuMRU3"
        Me.MenuMRU3.Size = New System.Drawing.Size(68, 22)
        Me.MenuMRU3.Visible = False
        '
        'MenuMRU4
        '
        Me.MenuMRU4.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuMRU4.ForeColor = System.Drawing.Color.White
        Me.MenuMRU4.Name = "MenuMRU4"
        Me.MenuMRU4.Size = New System.Drawing.Size(68, 22)
        Me.MenuMRU4.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.AutoSize = False
        Me.ToolStripSeparator5.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ToolStripSeparator5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(289, 0)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ExitToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources._exit
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(292, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        Me.ExitToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolsMenu
        '
        Me.ToolsMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ToolsMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolsMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WriteToGCUToolStripMenuItem, Me.ReadGCUMenuStripItem, Me.ToolStripSeparator1, Me.UpdateFirmwareToolStripMenuItem, Me.ReadEventLogToolStripMenuItem, Me.SetDateAndTimeToolStripMenuItem, Me.tsGetDevInfo, Me.tsUpdateFacProfiles})
        Me.ToolsMenu.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.ToolsMenu.ForeColor = System.Drawing.Color.Black
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(51, 22)
        Me.ToolsMenu.Text = "&Tools"
        '
        'WriteToGCUToolStripMenuItem
        '
        Me.WriteToGCUToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.WriteToGCUToolStripMenuItem.Enabled = False
        Me.WriteToGCUToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.WriteToGCUToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.WriteToGCUToolStripMenuItem.Image = My.Resources.Resources.BlueUp
        Me.WriteToGCUToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.WriteToGCUToolStripMenuItem.Name = "WriteToGCUToolStripMenuItem"
        Me.WriteToGCUToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.WriteToGCUToolStripMenuItem.Text = "Write config to device"
        '
        'ReadGCUMenuStripItem
        '
        Me.ReadGCUMenuStripItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ReadGCUMenuStripItem.Enabled = False
        Me.ReadGCUMenuStripItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.ReadGCUMenuStripItem.ForeColor = System.Drawing.Color.Black
        Me.ReadGCUMenuStripItem.Image = My.Resources.Resources.BlueDown
        Me.ReadGCUMenuStripItem.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ReadGCUMenuStripItem.Name = "ReadGCUMenuStripItem"
        Me.ReadGCUMenuStripItem.Size = New System.Drawing.Size(256, 22)
        Me.ReadGCUMenuStripItem.Text = "Read config from device"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AutoSize = False
        Me.ToolStripSeparator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ToolStripSeparator1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ToolStripSeparator1.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.ToolStripSeparator1.MergeIndex = 1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(253, 0)
        '
        'UpdateFirmwareToolStripMenuItem
        '
        Me.UpdateFirmwareToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.UpdateFirmwareToolStripMenuItem.Enabled = False
        Me.UpdateFirmwareToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.UpdateFirmwareToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.UpdateFirmwareToolStripMenuItem.Image = My.Resources.Resources.firm
        Me.UpdateFirmwareToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.UpdateFirmwareToolStripMenuItem.Name = "UpdateFirmwareToolStripMenuItem"
        Me.UpdateFirmwareToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.UpdateFirmwareToolStripMenuItem.Text = "Update firmware on device"
        '
        'ReadEventLogToolStripMenuItem
        '
        Me.ReadEventLogToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ReadEventLogToolStripMenuItem.Enabled = False
        Me.ReadEventLogToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.ReadEventLogToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ReadEventLogToolStripMenuItem.Image = My.Resources.Resources.Log
        Me.ReadEventLogToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.ReadEventLogToolStripMenuItem.MergeIndex = 1
        Me.ReadEventLogToolStripMenuItem.Name = "ReadEventLogToolStripMenuItem"
        Me.ReadEventLogToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.ReadEventLogToolStripMenuItem.Text = "Read event log from device"
        '
        'SetDateAndTimeToolStripMenuItem
        '
        Me.SetDateAndTimeToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.SetDateAndTimeToolStripMenuItem.Enabled = False
        Me.SetDateAndTimeToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.SetDateAndTimeToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SetDateAndTimeToolStripMenuItem.Image = My.Resources.Resources.Clock
        Me.SetDateAndTimeToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SetDateAndTimeToolStripMenuItem.Name = "SetDateAndTimeToolStripMenuItem"
        Me.SetDateAndTimeToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.SetDateAndTimeToolStripMenuItem.Text = "Set date and time on device"
        '
        'tsGetDevInfo
        '
        Me.tsGetDevInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tsGetDevInfo.Enabled = False
        Me.tsGetDevInfo.Image = My.Resources.Resources.info___Copy
        Me.tsGetDevInfo.Name = "tsGetDevInfo"
        Me.tsGetDevInfo.Size = New System.Drawing.Size(256, 22)
        Me.tsGetDevInfo.Text = "Show device info"
        '
        'tsUpdateFacProfiles
        '
        Me.tsUpdateFacProfiles.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tsUpdateFacProfiles.Enabled = False
        Me.tsUpdateFacProfiles.Image = My.Resources.Resources.UpdateFacSettings
        Me.tsUpdateFacProfiles.Name = "tsUpdateFacProfiles"
        Me.tsUpdateFacProfiles.Size = New System.Drawing.Size(256, 22)
        Me.tsUpdateFacProfiles.Text = "Update Factory Profiles"
        Me.tsUpdateFacProfiles.Visible = False
        '
        'HelpMenu
        '
        Me.HelpMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.HelpMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.ToolStripSeparator8, Me.ModeSelectionToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.HelpMenu.ForeColor = System.Drawing.Color.Black
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(48, 22)
        Me.HelpMenu.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ContentsToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.ContentsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        Me.ContentsToolStripMenuItem.Visible = False
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.IndexToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.IndexToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.IndexToolStripMenuItem.Text = "&Index"
        Me.IndexToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.AutoSize = False
        Me.ToolStripSeparator8.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ToolStripSeparator8.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(171, 2)
        Me.ToolStripSeparator8.Visible = False
        '
        'ModeSelectionToolStripMenuItem
        '
        Me.ModeSelectionToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ModeSelectionToolStripMenuItem.Image = My.Resources.Resources.images__1_
        Me.ModeSelectionToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ModeSelectionToolStripMenuItem.Name = "ModeSelectionToolStripMenuItem"
        Me.ModeSelectionToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ModeSelectionToolStripMenuItem.Text = "Mode Selection"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.AboutToolStripMenuItem.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.AboutToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.about
        Me.AboutToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'tsModuleSelector
        '
        Me.tsModuleSelector.AllowMerge = False
        Me.tsModuleSelector.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tsModuleSelector.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!)
        Me.tsModuleSelector.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsModuleSelector.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsModule, Me.tsDigiInput, Me.tsAnaInput, Me.tsOutputs, Me.tsTimers, Me.tsGenerator, Me.tsMains, Me.tsEngine, Me.tsMaintanance, Me.tsGovernor})
        Me.tsModuleSelector.Location = New System.Drawing.Point(0, 49)
        Me.tsModuleSelector.Name = "tsModuleSelector"
        Me.tsModuleSelector.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsModuleSelector.Size = New System.Drawing.Size(884, 27)
        Me.tsModuleSelector.TabIndex = 19
        '
        'tsModule
        '
        Me.tsModule.BackColor = System.Drawing.Color.Transparent
        Me.tsModule.CheckOnClick = True
        Me.tsModule.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsModule.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tsModule.ForeColor = System.Drawing.Color.Black
        Me.tsModule.Image = CType(resources.GetObject("tsModule.Image"), System.Drawing.Image)
        Me.tsModule.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsModule.Name = "tsModule"
        Me.tsModule.Size = New System.Drawing.Size(58, 22)
        Me.tsModule.Text = "Module"
        Me.tsModule.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsDigiInput
        '
        Me.tsDigiInput.BackColor = System.Drawing.Color.Transparent
        Me.tsDigiInput.CheckOnClick = True
        Me.tsDigiInput.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsDigiInput.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tsDigiInput.ForeColor = System.Drawing.Color.Black
        Me.tsDigiInput.Image = CType(resources.GetObject("tsDigiInput.Image"), System.Drawing.Image)
        Me.tsDigiInput.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsDigiInput.Name = "tsDigiInput"
        Me.tsDigiInput.Size = New System.Drawing.Size(96, 22)
        Me.tsDigiInput.Text = "Digital Inputs"
        Me.tsDigiInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsAnaInput
        '
        Me.tsAnaInput.BackColor = System.Drawing.Color.Transparent
        Me.tsAnaInput.CheckOnClick = True
        Me.tsAnaInput.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsAnaInput.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tsAnaInput.ForeColor = System.Drawing.Color.Black
        Me.tsAnaInput.Image = CType(resources.GetObject("tsAnaInput.Image"), System.Drawing.Image)
        Me.tsAnaInput.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsAnaInput.Name = "tsAnaInput"
        Me.tsAnaInput.Size = New System.Drawing.Size(98, 22)
        Me.tsAnaInput.Text = "Analog Inputs"
        Me.tsAnaInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsOutputs
        '
        Me.tsOutputs.BackColor = System.Drawing.Color.Transparent
        Me.tsOutputs.CheckOnClick = True
        Me.tsOutputs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsOutputs.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tsOutputs.ForeColor = System.Drawing.Color.Black
        Me.tsOutputs.Image = CType(resources.GetObject("tsOutputs.Image"), System.Drawing.Image)
        Me.tsOutputs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsOutputs.Name = "tsOutputs"
        Me.tsOutputs.Size = New System.Drawing.Size(63, 22)
        Me.tsOutputs.Text = "Outputs"
        Me.tsOutputs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsTimers
        '
        Me.tsTimers.BackColor = System.Drawing.Color.Transparent
        Me.tsTimers.CheckOnClick = True
        Me.tsTimers.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsTimers.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tsTimers.ForeColor = System.Drawing.Color.Black
        Me.tsTimers.Image = CType(resources.GetObject("tsTimers.Image"), System.Drawing.Image)
        Me.tsTimers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsTimers.Name = "tsTimers"
        Me.tsTimers.Size = New System.Drawing.Size(53, 22)
        Me.tsTimers.Text = "Timers"
        Me.tsTimers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsGenerator
        '
        Me.tsGenerator.BackColor = System.Drawing.Color.Transparent
        Me.tsGenerator.CheckOnClick = True
        Me.tsGenerator.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsGenerator.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tsGenerator.ForeColor = System.Drawing.Color.Black
        Me.tsGenerator.Image = CType(resources.GetObject("tsGenerator.Image"), System.Drawing.Image)
        Me.tsGenerator.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsGenerator.Name = "tsGenerator"
        Me.tsGenerator.Size = New System.Drawing.Size(76, 22)
        Me.tsGenerator.Text = "Generator"
        Me.tsGenerator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsGenerator.ToolTipText = "Generator "
        '
        'tsMains
        '
        Me.tsMains.BackColor = System.Drawing.Color.Transparent
        Me.tsMains.CheckOnClick = True
        Me.tsMains.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsMains.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tsMains.ForeColor = System.Drawing.Color.Black
        Me.tsMains.Image = CType(resources.GetObject("tsMains.Image"), System.Drawing.Image)
        Me.tsMains.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsMains.Name = "tsMains"
        Me.tsMains.Size = New System.Drawing.Size(48, 22)
        Me.tsMains.Text = "Mains"
        Me.tsMains.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsEngine
        '
        Me.tsEngine.BackColor = System.Drawing.Color.Transparent
        Me.tsEngine.CheckOnClick = True
        Me.tsEngine.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsEngine.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tsEngine.ForeColor = System.Drawing.Color.Black
        Me.tsEngine.Image = CType(resources.GetObject("tsEngine.Image"), System.Drawing.Image)
        Me.tsEngine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsEngine.Name = "tsEngine"
        Me.tsEngine.Size = New System.Drawing.Size(55, 22)
        Me.tsEngine.Text = "Engine"
        Me.tsEngine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsMaintanance
        '
        Me.tsMaintanance.BackColor = System.Drawing.Color.Transparent
        Me.tsMaintanance.CheckOnClick = True
        Me.tsMaintanance.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsMaintanance.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tsMaintanance.ForeColor = System.Drawing.Color.Black
        Me.tsMaintanance.Image = CType(resources.GetObject("tsMaintanance.Image"), System.Drawing.Image)
        Me.tsMaintanance.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsMaintanance.Name = "tsMaintanance"
        Me.tsMaintanance.Size = New System.Drawing.Size(94, 22)
        Me.tsMaintanance.Text = "Maintenance"
        Me.tsMaintanance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsGovernor
        '
        Me.tsGovernor.BackColor = System.Drawing.Color.Transparent
        Me.tsGovernor.CheckOnClick = True
        Me.tsGovernor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsGovernor.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tsGovernor.ForeColor = System.Drawing.Color.Black
        Me.tsGovernor.Image = CType(resources.GetObject("tsGovernor.Image"), System.Drawing.Image)
        Me.tsGovernor.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tsGovernor.Name = "tsGovernor"
        Me.tsGovernor.Size = New System.Drawing.Size(111, 22)
        Me.tsGovernor.Text = "Rotary Actuator"
        Me.tsGovernor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbMain
        '
        Me.lbMain.BackColor = System.Drawing.Color.White
        Me.lbMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbMain.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lbMain.ForeColor = System.Drawing.Color.White
        Me.lbMain.Location = New System.Drawing.Point(0, 76)
        Me.lbMain.Name = "lbMain"
        Me.lbMain.Size = New System.Drawing.Size(884, 590)
        Me.lbMain.TabIndex = 11
        '
        'btnSupportParams
        '
        Me.btnSupportParams.Location = New System.Drawing.Point(469, 28)
        Me.btnSupportParams.Name = "btnSupportParams"
        Me.btnSupportParams.Size = New System.Drawing.Size(154, 23)
        Me.btnSupportParams.TabIndex = 101
        Me.btnSupportParams.Text = "Flash Support Params"
        Me.btnSupportParams.UseVisualStyleBackColor = True
        Me.btnSupportParams.Visible = False
        '
        'lblStart
        '
        Me.lblStart.BackColor = System.Drawing.Color.White
        Me.lblStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStart.Font = New System.Drawing.Font("Trebuchet MS", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.lblStart.Location = New System.Drawing.Point(0, 76)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(884, 590)
        Me.lblStart.TabIndex = 103
        Me.lblStart.Text = "START"
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStart.Visible = False
        '
        'lblProdDisp
        '
        Me.lblProdDisp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProdDisp.Font = New System.Drawing.Font("Trebuchet MS", 10.5!)
        Me.lblProdDisp.Location = New System.Drawing.Point(676, 22)
        Me.lblProdDisp.Name = "lblProdDisp"
        Me.lblProdDisp.Size = New System.Drawing.Size(208, 23)
        Me.lblProdDisp.TabIndex = 105
        Me.lblProdDisp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnSupportParams
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 687)
        Me.Controls.Add(Me.lblProdDisp)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.btnSupportParams)
        Me.Controls.Add(Me.cbProdSelect)
        Me.Controls.Add(Me.lbMain)
        Me.Controls.Add(Me.tsModuleSelector)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.MinimumSize = New System.Drawing.Size(900, 726)
        Me.Name = "frmMain"
        Me.Opacity = 0.0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OBROVAN - Smart Connect"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.tsModuleSelector.ResumeLayout(False)
        Me.tsModuleSelector.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
