<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpening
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.gpbNewConfig = New System.Windows.Forms.GroupBox
        Me.lbNewProdSelect = New System.Windows.Forms.ListBox
        Me.gpbOpenConfig = New System.Windows.Forms.GroupBox
        Me.btMRU4 = New System.Windows.Forms.Button
        Me.btMRU3 = New System.Windows.Forms.Button
        Me.btMRU2 = New System.Windows.Forms.Button
        Me.btMRU1 = New System.Windows.Forms.Button
        Me.btExistingConfig = New System.Windows.Forms.Button
        Me.ofdExisting = New System.Windows.Forms.OpenFileDialog
        Me.gpbNewConfig.SuspendLayout()
        Me.gpbOpenConfig.SuspendLayout()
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
        Me.Label1.Size = New System.Drawing.Size(644, 50)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PRIRIDOR SmartConfig"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gpbNewConfig
        '
        Me.gpbNewConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.gpbNewConfig.Controls.Add(Me.lbNewProdSelect)
        Me.gpbNewConfig.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gpbNewConfig.Font = New System.Drawing.Font("Trebuchet MS", 14.25!)
        Me.gpbNewConfig.ForeColor = System.Drawing.Color.Black
        Me.gpbNewConfig.Location = New System.Drawing.Point(12, 69)
        Me.gpbNewConfig.Name = "gpbNewConfig"
        Me.gpbNewConfig.Size = New System.Drawing.Size(303, 216)
        Me.gpbNewConfig.TabIndex = 2
        Me.gpbNewConfig.TabStop = False
        Me.gpbNewConfig.Text = "Select Your Product"
        '
        'lbNewProdSelect
        '
        Me.lbNewProdSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbNewProdSelect.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbNewProdSelect.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.lbNewProdSelect.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lbNewProdSelect.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNewProdSelect.ForeColor = System.Drawing.Color.Black
        Me.lbNewProdSelect.FormattingEnabled = True
        Me.lbNewProdSelect.ItemHeight = 18
        Me.lbNewProdSelect.Items.AddRange(New Object() {"GC 1211/12", "GC 1201/02/03"})
        Me.lbNewProdSelect.Location = New System.Drawing.Point(6, 26)
        Me.lbNewProdSelect.Name = "lbNewProdSelect"
        Me.lbNewProdSelect.Size = New System.Drawing.Size(291, 180)
        Me.lbNewProdSelect.TabIndex = 3
        '
        'gpbOpenConfig
        '
        Me.gpbOpenConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.gpbOpenConfig.Controls.Add(Me.btMRU4)
        Me.gpbOpenConfig.Controls.Add(Me.btMRU3)
        Me.gpbOpenConfig.Controls.Add(Me.btMRU2)
        Me.gpbOpenConfig.Controls.Add(Me.btMRU1)
        Me.gpbOpenConfig.Controls.Add(Me.btExistingConfig)
        Me.gpbOpenConfig.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gpbOpenConfig.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbOpenConfig.ForeColor = System.Drawing.Color.Black
        Me.gpbOpenConfig.Location = New System.Drawing.Point(329, 67)
        Me.gpbOpenConfig.Name = "gpbOpenConfig"
        Me.gpbOpenConfig.Size = New System.Drawing.Size(303, 218)
        Me.gpbOpenConfig.TabIndex = 3
        Me.gpbOpenConfig.TabStop = False
        Me.gpbOpenConfig.Text = "Existing Product Configuration"
        '
        'btMRU4
        '
        Me.btMRU4.FlatAppearance.BorderSize = 0
        Me.btMRU4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMRU4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btMRU4.ForeColor = System.Drawing.Color.Black
        Me.btMRU4.Location = New System.Drawing.Point(6, 175)
        Me.btMRU4.Name = "btMRU4"
        Me.btMRU4.Size = New System.Drawing.Size(255, 30)
        Me.btMRU4.TabIndex = 5
        Me.btMRU4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btMRU4.UseVisualStyleBackColor = False
        Me.btMRU4.Visible = False
        '
        'btMRU3
        '
        Me.btMRU3.FlatAppearance.BorderSize = 0
        Me.btMRU3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMRU3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btMRU3.ForeColor = System.Drawing.Color.Black
        Me.btMRU3.Location = New System.Drawing.Point(6, 139)
        Me.btMRU3.Name = "btMRU3"
        Me.btMRU3.Size = New System.Drawing.Size(255, 30)
        Me.btMRU3.TabIndex = 4
        Me.btMRU3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btMRU3.UseVisualStyleBackColor = False
        Me.btMRU3.Visible = False
        '
        'btMRU2
        '
        Me.btMRU2.FlatAppearance.BorderSize = 0
        Me.btMRU2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMRU2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btMRU2.ForeColor = System.Drawing.Color.Black
        Me.btMRU2.Location = New System.Drawing.Point(6, 103)
        Me.btMRU2.Name = "btMRU2"
        Me.btMRU2.Size = New System.Drawing.Size(255, 30)
        Me.btMRU2.TabIndex = 3
        Me.btMRU2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btMRU2.UseVisualStyleBackColor = False
        Me.btMRU2.Visible = False
        '
        'btMRU1
        '
        Me.btMRU1.FlatAppearance.BorderSize = 0
        Me.btMRU1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMRU1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btMRU1.ForeColor = System.Drawing.Color.Black
        Me.btMRU1.Location = New System.Drawing.Point(6, 67)
        Me.btMRU1.Name = "btMRU1"
        Me.btMRU1.Size = New System.Drawing.Size(255, 30)
        Me.btMRU1.TabIndex = 2
        Me.btMRU1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btMRU1.UseVisualStyleBackColor = False
        Me.btMRU1.Visible = False
        '
        'btExistingConfig
        '
        Me.btExistingConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btExistingConfig.FlatAppearance.BorderSize = 0
        Me.btExistingConfig.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btExistingConfig.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btExistingConfig.ForeColor = System.Drawing.Color.Black
        Me.btExistingConfig.Location = New System.Drawing.Point(6, 31)
        Me.btExistingConfig.Name = "btExistingConfig"
        Me.btExistingConfig.Size = New System.Drawing.Size(265, 30)
        Me.btExistingConfig.TabIndex = 1
        Me.btExistingConfig.Text = "Open Configuration File"
        Me.btExistingConfig.UseVisualStyleBackColor = False
        '
        'ofdExisting
        '
        Me.ofdExisting.DefaultExt = "smc"
        Me.ofdExisting.Filter = "Configuration files(*.smc files)|*.smc"
        Me.ofdExisting.Title = "Select Existing Configuration to Open"
        '
        'frmOpening
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(644, 293)
        Me.ControlBox = False
        Me.Controls.Add(Me.gpbOpenConfig)
        Me.Controls.Add(Me.gpbNewConfig)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(654, 303)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(654, 303)
        Me.Name = "frmOpening"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.gpbNewConfig.ResumeLayout(False)
        Me.gpbOpenConfig.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gpbNewConfig As System.Windows.Forms.GroupBox
    Friend WithEvents gpbOpenConfig As System.Windows.Forms.GroupBox
    Friend WithEvents btExistingConfig As System.Windows.Forms.Button
    Friend WithEvents btMRU4 As System.Windows.Forms.Button
    Friend WithEvents btMRU3 As System.Windows.Forms.Button
    Friend WithEvents btMRU2 As System.Windows.Forms.Button
    Friend WithEvents btMRU1 As System.Windows.Forms.Button
    Friend WithEvents ofdExisting As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lbNewProdSelect As System.Windows.Forms.ListBox
End Class
