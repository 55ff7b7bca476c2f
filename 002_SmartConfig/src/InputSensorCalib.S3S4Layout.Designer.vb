Imports System.IO
Imports SmartConfig.ATSDLL
Imports SmartConfig.ATSDLL.PRIRIDORProtocol
Imports SmartConfig.ATSDLL.GenSetParameters_V2
Imports System.Management
Imports Microsoft.Win32.SafeHandles
Imports SmartConfig.PRIRIDORProtocol


Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        '
        'Label119
        '
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label119, "Threshold for which the controller will take the set action")
        '
        'udS3LOPThreshold
        '
        Me.udS3LOPThreshold.BackColor = System.Drawing.Color.White
        Me.udS3LOPThreshold.DecimalPlaces = 1
        Me.udS3LOPThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS3LOPThreshold.ForeColor = System.Drawing.Color.Black
        Me.udS3LOPThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udS3LOPThreshold.Location = New System.Drawing.Point(246, 63)
        Me.udS3LOPThreshold.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udS3LOPThreshold.Name = "udS3LOPThreshold"
        Me.udS3LOPThreshold.Size = New System.Drawing.Size(51, 26)
        Me.udS3LOPThreshold.TabIndex = 10
        Me.udS3LOPThreshold.Value = New Decimal(New Integer() {12, 0, 0, 65536})
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(300, 67)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(39, 21)
        Me.Label120.TabIndex = 33
        Me.Label120.Text = "bar"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.ComboBox17)
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox3.Controls.Add(Me.Label133)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 127)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(807, 150)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Calibration Table"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button3.Enabled = False
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(617, 144)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(162, 35)
        Me.Button3.TabIndex = 32
        Me.Button3.Text = "Save Config Table"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'ComboBox17
        '
        Me.ComboBox17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ComboBox17.ForeColor = System.Drawing.Color.Black
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(246, 144)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(187, 30)
        Me.ComboBox17.TabIndex = 33
        Me.ComboBox17.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel4.ColumnCount = 11
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.83437!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.339975!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799999!))
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurry10, 10, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurry9, 9, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurry8, 8, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurry7, 7, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurry6, 6, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurry5, 5, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurry4, 4, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurry3, 3, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurry2, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurry1, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurrx10, 10, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurrx9, 9, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurrx8, 8, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurrx7, 7, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurrx6, 6, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurrx5, 5, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurrx4, 4, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurrx3, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurrx2, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label121, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label122, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label123, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label124, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label125, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label126, 6, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label127, 7, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label128, 8, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label129, 9, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label130, 10, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblS3xUnits, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lblS3yUnits, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbLOPCurrx1, 1, 1)
        Me.TableLayoutPanel4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.TableLayoutPanel4.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 28)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(805, 119)
        Me.TableLayoutPanel4.TabIndex = 23
        '
        'tbLOPCurry10
        '
        Me.tbLOPCurry10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurry10.BackColor = System.Drawing.Color.White
        Me.tbLOPCurry10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurry10.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurry10.Location = New System.Drawing.Point(735, 87)
        Me.tbLOPCurry10.MaxLength = 5
        Me.tbLOPCurry10.Name = "tbLOPCurry10"
        Me.tbLOPCurry10.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPCurry10.TabIndex = 31
        Me.tbLOPCurry10.Text = "0"
        Me.tbLOPCurry10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurry9
        '
        Me.tbLOPCurry9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurry9.BackColor = System.Drawing.Color.White
        Me.tbLOPCurry9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurry9.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurry9.Location = New System.Drawing.Point(664, 87)
        Me.tbLOPCurry9.MaxLength = 5
        Me.tbLOPCurry9.Name = "tbLOPCurry9"
        Me.tbLOPCurry9.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPCurry9.TabIndex = 30
        Me.tbLOPCurry9.Text = "0"
        Me.tbLOPCurry9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurry8
        '
        Me.tbLOPCurry8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurry8.BackColor = System.Drawing.Color.White
        Me.tbLOPCurry8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurry8.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurry8.Location = New System.Drawing.Point(593, 87)
        Me.tbLOPCurry8.MaxLength = 5
        Me.tbLOPCurry8.Name = "tbLOPCurry8"
        Me.tbLOPCurry8.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPCurry8.TabIndex = 29
        Me.tbLOPCurry8.Text = "0"
        Me.tbLOPCurry8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurry7
        '
        Me.tbLOPCurry7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurry7.BackColor = System.Drawing.Color.White
        Me.tbLOPCurry7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurry7.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurry7.Location = New System.Drawing.Point(522, 87)
        Me.tbLOPCurry7.MaxLength = 5
        Me.tbLOPCurry7.Name = "tbLOPCurry7"
        Me.tbLOPCurry7.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPCurry7.TabIndex = 28
        Me.tbLOPCurry7.Text = "0"
        Me.tbLOPCurry7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurry6
        '
        Me.tbLOPCurry6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurry6.BackColor = System.Drawing.Color.White
        Me.tbLOPCurry6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurry6.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurry6.Location = New System.Drawing.Point(451, 87)
        Me.tbLOPCurry6.MaxLength = 5
        Me.tbLOPCurry6.Name = "tbLOPCurry6"
        Me.tbLOPCurry6.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPCurry6.TabIndex = 27
        Me.tbLOPCurry6.Text = "0"
        Me.tbLOPCurry6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurry5
        '
        Me.tbLOPCurry5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurry5.BackColor = System.Drawing.Color.White
        Me.tbLOPCurry5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurry5.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurry5.Location = New System.Drawing.Point(380, 87)
        Me.tbLOPCurry5.MaxLength = 5
        Me.tbLOPCurry5.Name = "tbLOPCurry5"
        Me.tbLOPCurry5.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPCurry5.TabIndex = 26
        Me.tbLOPCurry5.Text = "0"
        Me.tbLOPCurry5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurry4
        '
        Me.tbLOPCurry4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurry4.BackColor = System.Drawing.Color.White
        Me.tbLOPCurry4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurry4.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurry4.Location = New System.Drawing.Point(309, 87)
        Me.tbLOPCurry4.MaxLength = 5
        Me.tbLOPCurry4.Name = "tbLOPCurry4"
        Me.tbLOPCurry4.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPCurry4.TabIndex = 25
        Me.tbLOPCurry4.Text = "0"
        Me.tbLOPCurry4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurry3
        '
        Me.tbLOPCurry3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurry3.BackColor = System.Drawing.Color.White
        Me.tbLOPCurry3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurry3.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurry3.Location = New System.Drawing.Point(238, 87)
        Me.tbLOPCurry3.MaxLength = 5
        Me.tbLOPCurry3.Name = "tbLOPCurry3"
        Me.tbLOPCurry3.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPCurry3.TabIndex = 24
        Me.tbLOPCurry3.Text = "0"
        Me.tbLOPCurry3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurry2
        '
        Me.tbLOPCurry2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurry2.BackColor = System.Drawing.Color.White
        Me.tbLOPCurry2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurry2.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurry2.Location = New System.Drawing.Point(167, 87)
        Me.tbLOPCurry2.MaxLength = 5
        Me.tbLOPCurry2.Name = "tbLOPCurry2"
        Me.tbLOPCurry2.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPCurry2.TabIndex = 23
        Me.tbLOPCurry2.Text = "0"
        Me.tbLOPCurry2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurry1
        '
        Me.tbLOPCurry1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurry1.BackColor = System.Drawing.Color.White
        Me.tbLOPCurry1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurry1.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurry1.Location = New System.Drawing.Point(94, 87)
        Me.tbLOPCurry1.MaxLength = 5
        Me.tbLOPCurry1.Name = "tbLOPCurry1"
        Me.tbLOPCurry1.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPCurry1.TabIndex = 22
        Me.tbLOPCurry1.Text = "0"
        Me.tbLOPCurry1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurrx10
        '
        Me.tbLOPCurrx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurrx10.BackColor = System.Drawing.Color.White
        Me.tbLOPCurrx10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurrx10.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurrx10.Location = New System.Drawing.Point(735, 48)
        Me.tbLOPCurrx10.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPCurrx10.MaxLength = 4
        Me.tbLOPCurrx10.Name = "tbLOPCurrx10"
        Me.tbLOPCurrx10.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPCurrx10.TabIndex = 21
        Me.tbLOPCurrx10.Text = "4"
        Me.tbLOPCurrx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurrx9
        '
        Me.tbLOPCurrx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurrx9.BackColor = System.Drawing.Color.White
        Me.tbLOPCurrx9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurrx9.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurrx9.Location = New System.Drawing.Point(663, 48)
        Me.tbLOPCurrx9.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPCurrx9.MaxLength = 4
        Me.tbLOPCurrx9.Name = "tbLOPCurrx9"
        Me.tbLOPCurrx9.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPCurrx9.TabIndex = 20
        Me.tbLOPCurrx9.Text = "4"
        Me.tbLOPCurrx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurrx8
        '
        Me.tbLOPCurrx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurrx8.BackColor = System.Drawing.Color.White
        Me.tbLOPCurrx8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurrx8.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurrx8.Location = New System.Drawing.Point(592, 48)
        Me.tbLOPCurrx8.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPCurrx8.MaxLength = 4
        Me.tbLOPCurrx8.Name = "tbLOPCurrx8"
        Me.tbLOPCurrx8.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPCurrx8.TabIndex = 19
        Me.tbLOPCurrx8.Text = "4"
        Me.tbLOPCurrx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurrx7
        '
        Me.tbLOPCurrx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurrx7.BackColor = System.Drawing.Color.White
        Me.tbLOPCurrx7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurrx7.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurrx7.Location = New System.Drawing.Point(521, 48)
        Me.tbLOPCurrx7.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPCurrx7.MaxLength = 4
        Me.tbLOPCurrx7.Name = "tbLOPCurrx7"
        Me.tbLOPCurrx7.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPCurrx7.TabIndex = 18
        Me.tbLOPCurrx7.Text = "4"
        Me.tbLOPCurrx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurrx6
        '
        Me.tbLOPCurrx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurrx6.BackColor = System.Drawing.Color.White
        Me.tbLOPCurrx6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurrx6.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurrx6.Location = New System.Drawing.Point(450, 48)
        Me.tbLOPCurrx6.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPCurrx6.MaxLength = 4
        Me.tbLOPCurrx6.Name = "tbLOPCurrx6"
        Me.tbLOPCurrx6.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPCurrx6.TabIndex = 17
        Me.tbLOPCurrx6.Text = "4"
        Me.tbLOPCurrx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurrx5
        '
        Me.tbLOPCurrx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurrx5.BackColor = System.Drawing.Color.White
        Me.tbLOPCurrx5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurrx5.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurrx5.Location = New System.Drawing.Point(379, 48)
        Me.tbLOPCurrx5.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPCurrx5.MaxLength = 4
        Me.tbLOPCurrx5.Name = "tbLOPCurrx5"
        Me.tbLOPCurrx5.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPCurrx5.TabIndex = 16
        Me.tbLOPCurrx5.Text = "4"
        Me.tbLOPCurrx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurrx4
        '
        Me.tbLOPCurrx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurrx4.BackColor = System.Drawing.Color.White
        Me.tbLOPCurrx4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurrx4.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurrx4.Location = New System.Drawing.Point(308, 48)
        Me.tbLOPCurrx4.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPCurrx4.MaxLength = 4
        Me.tbLOPCurrx4.Name = "tbLOPCurrx4"
        Me.tbLOPCurrx4.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPCurrx4.TabIndex = 15
        Me.tbLOPCurrx4.Text = "4"
        Me.tbLOPCurrx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurrx3
        '
        Me.tbLOPCurrx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurrx3.BackColor = System.Drawing.Color.White
        Me.tbLOPCurrx3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurrx3.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurrx3.Location = New System.Drawing.Point(237, 48)
        Me.tbLOPCurrx3.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPCurrx3.MaxLength = 4
        Me.tbLOPCurrx3.Name = "tbLOPCurrx3"
        Me.tbLOPCurrx3.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPCurrx3.TabIndex = 14
        Me.tbLOPCurrx3.Text = "4"
        Me.tbLOPCurrx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPCurrx2
        '
        Me.tbLOPCurrx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurrx2.BackColor = System.Drawing.Color.White
        Me.tbLOPCurrx2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurrx2.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurrx2.Location = New System.Drawing.Point(166, 48)
        Me.tbLOPCurrx2.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPCurrx2.MaxLength = 4
        Me.tbLOPCurrx2.Name = "tbLOPCurrx2"
        Me.tbLOPCurrx2.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPCurrx2.TabIndex = 13
        Me.tbLOPCurrx2.Text = "4"
        Me.tbLOPCurrx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label121
        '
        Me.Label121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label121.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label121.Location = New System.Drawing.Point(92, 2)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(67, 37)
        Me.Label121.TabIndex = 0
        Me.Label121.Text = "Point 1"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label122
        '
        Me.Label122.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label122.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label122.Location = New System.Drawing.Point(167, 2)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(63, 37)
        Me.Label122.TabIndex = 1
        Me.Label122.Text = "Point 2"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label123
        '
        Me.Label123.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label123.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label123.Location = New System.Drawing.Point(238, 2)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(63, 37)
        Me.Label123.TabIndex = 2
        Me.Label123.Text = "Point 3"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label124
        '
        Me.Label124.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label124.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label124.Location = New System.Drawing.Point(309, 2)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(63, 37)
        Me.Label124.TabIndex = 3
        Me.Label124.Text = "Point 4"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label125
        '
        Me.Label125.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label125.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label125.Location = New System.Drawing.Point(380, 2)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(63, 37)
        Me.Label125.TabIndex = 4
        Me.Label125.Text = "Point 5"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label126
        '
        Me.Label126.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label126.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label126.Location = New System.Drawing.Point(451, 2)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(63, 37)
        Me.Label126.TabIndex = 5
        Me.Label126.Text = "Point 6"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label127.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label127.Location = New System.Drawing.Point(522, 2)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(63, 37)
        Me.Label127.TabIndex = 6
        Me.Label127.Text = "Point 7"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label128.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label128.Location = New System.Drawing.Point(593, 2)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(63, 37)
        Me.Label128.TabIndex = 7
        Me.Label128.Text = "Point 8"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label129.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label129.Location = New System.Drawing.Point(664, 2)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(63, 37)
        Me.Label129.TabIndex = 8
        Me.Label129.Text = "Point 9"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label130
        '
        Me.Label130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label130.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.Label130.Location = New System.Drawing.Point(735, 2)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(65, 37)
        Me.Label130.TabIndex = 9
        Me.Label130.Text = "Point 10"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblS3xUnits
        '
        Me.lblS3xUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS3xUnits.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblS3xUnits.Location = New System.Drawing.Point(5, 41)
        Me.lblS3xUnits.Name = "lblS3xUnits"
        Me.lblS3xUnits.Size = New System.Drawing.Size(79, 36)
        Me.lblS3xUnits.TabIndex = 10
        Me.lblS3xUnits.Text = "mA"
        Me.lblS3xUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblS3yUnits
        '
        Me.lblS3yUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS3yUnits.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblS3yUnits.Location = New System.Drawing.Point(5, 79)
        Me.lblS3yUnits.Name = "lblS3yUnits"
        Me.lblS3yUnits.Size = New System.Drawing.Size(79, 38)
        Me.lblS3yUnits.TabIndex = 11
        Me.lblS3yUnits.Text = "value"
        Me.lblS3yUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbLOPCurrx1
        '
        Me.tbLOPCurrx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPCurrx1.BackColor = System.Drawing.Color.White
        Me.tbLOPCurrx1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPCurrx1.ForeColor = System.Drawing.Color.Black
        Me.tbLOPCurrx1.Location = New System.Drawing.Point(94, 48)
        Me.tbLOPCurrx1.MaxLength = 4
        Me.tbLOPCurrx1.Name = "tbLOPCurrx1"
        Me.tbLOPCurrx1.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPCurrx1.TabIndex = 12
        Me.tbLOPCurrx1.Text = "4"
        Me.tbLOPCurrx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(17, 144)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(206, 35)
        Me.Label133.TabIndex = 1
        Me.Label133.Text = "Calibration File Name"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label133.Visible = False
        '
        'pCurrSensDIO
        '
        Me.pCurrSensDIO.Controls.Add(Me.Label44)
        Me.pCurrSensDIO.Controls.Add(Me.Label45)
        Me.pCurrSensDIO.Controls.Add(Me.Label46)
        Me.pCurrSensDIO.Controls.Add(Me.Label47)
        Me.pCurrSensDIO.Controls.Add(Me.udDIODelay)
        Me.pCurrSensDIO.Controls.Add(Me.Label48)
        Me.pCurrSensDIO.Controls.Add(Me.Label69)
        Me.pCurrSensDIO.Controls.Add(Me.cbDIOSource)
        Me.pCurrSensDIO.Controls.Add(Me.Label70)
        Me.pCurrSensDIO.Controls.Add(Me.cbDIOPolarity)
        Me.pCurrSensDIO.Controls.Add(Me.cbDIOActivation)
        Me.pCurrSensDIO.Controls.Add(Me.cbDIOAction)
        Me.pCurrSensDIO.Controls.Add(Me.tbDIOName)
        Me.pCurrSensDIO.Location = New System.Drawing.Point(2, 91)
        Me.pCurrSensDIO.Name = "pCurrSensDIO"
        Me.pCurrSensDIO.Size = New System.Drawing.Size(475, 270)
        Me.pCurrSensDIO.TabIndex = 38
        Me.pCurrSensDIO.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(236, 227)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(33, 22)
        Me.Label44.TabIndex = 26
        Me.Label44.Text = "sec"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(11, 19)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(130, 25)
        Me.Label45.TabIndex = 12
        Me.Label45.Text = "Source"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label45, "Select an input source from the list")
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(11, 60)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(130, 25)
        Me.Label46.TabIndex = 25
        Me.Label46.Text = "Name"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label46, "Alarm string to be displayed if the source is ""User Configured""")
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(11, 101)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(130, 25)
        Me.Label47.TabIndex = 13
        Me.Label47.Text = "Polarity"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label47, "The input is detected as active depending upon the set configuration (Close/Open)" & _
        " with respect to ground")
        '
        'udDIODelay
        '
        Me.udDIODelay.BackColor = System.Drawing.Color.White
        Me.udDIODelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udDIODelay.Enabled = False
        Me.udDIODelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDIODelay.ForeColor = System.Drawing.Color.Black
        Me.udDIODelay.Location = New System.Drawing.Point(165, 223)
        Me.udDIODelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIODelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDIODelay.Name = "udDIODelay"
        Me.udDIODelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIODelay.TabIndex = 8
        Me.udDIODelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(11, 142)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(130, 25)
        Me.Label48.TabIndex = 14
        Me.Label48.Text = "Action"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label48, "Action to be taken once input is detected as active")
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(11, 224)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(130, 25)
        Me.Label69.TabIndex = 16
        Me.Label69.Text = "Activation Delay"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label69, "Time duration after which the controller takes the set action, when the input is " & _
        "sensed continously active")
        '
        'cbDIOSource
        '
        Me.cbDIOSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIOSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIOSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIOSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIOSource.FormattingEnabled = True
        Me.cbDIOSource.IntegralHeight = False
        Me.cbDIOSource.ItemHeight = 22
        Me.cbDIOSource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbDIOSource.Location = New System.Drawing.Point(165, 17)
        Me.cbDIOSource.MaxDropDownItems = 10
        Me.cbDIOSource.Name = "cbDIOSource"
        Me.cbDIOSource.Size = New System.Drawing.Size(267, 30)
        Me.cbDIOSource.TabIndex = 3
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(11, 183)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(130, 25)
        Me.Label70.TabIndex = 15
        Me.Label70.Text = "Activation"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label70, "Select instance to start monitoring the digital input ")
        '
        'cbDIOPolarity
        '
        Me.cbDIOPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIOPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIOPolarity.Enabled = False
        Me.cbDIOPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIOPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIOPolarity.FormattingEnabled = True
        Me.cbDIOPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIOPolarity.Location = New System.Drawing.Point(165, 100)
        Me.cbDIOPolarity.Name = "cbDIOPolarity"
        Me.cbDIOPolarity.Size = New System.Drawing.Size(196, 30)
        Me.cbDIOPolarity.TabIndex = 5
        '
        'cbDIOActivation
        '
        Me.cbDIOActivation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIOActivation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIOActivation.Enabled = False
        Me.cbDIOActivation.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIOActivation.ForeColor = System.Drawing.Color.Black
        Me.cbDIOActivation.FormattingEnabled = True
        Me.cbDIOActivation.Items.AddRange(New Object() {"Never", "From Engine Start", "From Monitoring On", "Always"})
        Me.cbDIOActivation.Location = New System.Drawing.Point(165, 182)
        Me.cbDIOActivation.Name = "cbDIOActivation"
        Me.cbDIOActivation.Size = New System.Drawing.Size(196, 30)
        Me.cbDIOActivation.TabIndex = 7
        '
        'cbDIOAction
        '
        Me.cbDIOAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIOAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIOAction.Enabled = False
        Me.cbDIOAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIOAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIOAction.FormattingEnabled = True
        Me.cbDIOAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIOAction.Location = New System.Drawing.Point(165, 141)
        Me.cbDIOAction.Name = "cbDIOAction"
        Me.cbDIOAction.Size = New System.Drawing.Size(196, 30)
        Me.cbDIOAction.TabIndex = 6
        '
        'tbDIOName
        '
        Me.tbDIOName.BackColor = System.Drawing.Color.White
        Me.tbDIOName.Enabled = False
        Me.tbDIOName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIOName.ForeColor = System.Drawing.Color.Black
        Me.tbDIOName.Location = New System.Drawing.Point(165, 63)
        Me.tbDIOName.MaxLength = 20
        Me.tbDIOName.Name = "tbDIOName"
        Me.tbDIOName.Size = New System.Drawing.Size(196, 26)
        Me.tbDIOName.TabIndex = 4
        Me.tbDIOName.Text = "Auxiliary Input O"
        '
        'tpS4Sensor
        '
        Me.tpS4Sensor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpS4Sensor.Controls.Add(Me.Panel2)
        Me.tpS4Sensor.Location = New System.Drawing.Point(4, 27)
        Me.tpS4Sensor.Name = "tpS4Sensor"
        Me.tpS4Sensor.Padding = New System.Windows.Forms.Padding(3)
        Me.tpS4Sensor.Size = New System.Drawing.Size(832, 514)
        Me.tpS4Sensor.TabIndex = 15
        Me.tpS4Sensor.Text = "S4 Sensor"
        Me.tpS4Sensor.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PictureBox8)
        Me.Panel2.Controls.Add(Me.cbS4SensorSelection)
        Me.Panel2.Controls.Add(Me.Label71)
        Me.Panel2.Controls.Add(Me.lblS4SensorPanelName)
        Me.Panel2.Controls.Add(Me.pS4AuxSensor)
        Me.Panel2.Controls.Add(Me.pS4DigitalInput)
        Me.Panel2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(7, 37)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(813, 418)
        Me.Panel2.TabIndex = 5
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox8.Image = My.Resources.Resources.AnalogInp___1
        Me.PictureBox8.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 37
        Me.PictureBox8.TabStop = False
        '
        'cbS4SensorSelection
        '
        Me.cbS4SensorSelection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbS4SensorSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbS4SensorSelection.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbS4SensorSelection.ForeColor = System.Drawing.Color.Black
        Me.cbS4SensorSelection.FormattingEnabled = True
        Me.cbS4SensorSelection.Items.AddRange(New Object() {"Not used", "Digital Input O", "Lube Oil Pressure"})
        Me.cbS4SensorSelection.Location = New System.Drawing.Point(167, 60)
        Me.cbS4SensorSelection.Name = "cbS4SensorSelection"
        Me.cbS4SensorSelection.Size = New System.Drawing.Size(267, 30)
        Me.cbS4SensorSelection.TabIndex = 2
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(11, 65)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(105, 25)
        Me.Label71.TabIndex = 1
        Me.Label71.Text = "Use Input As"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttIpSenseCalib.SetToolTip(Me.Label71, "Select input as none/analog/digital")
        '
        'lblS4SensorPanelName
        '
        Me.lblS4SensorPanelName.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblS4SensorPanelName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblS4SensorPanelName.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lblS4SensorPanelName.ForeColor = System.Drawing.Color.Black
        Me.lblS4SensorPanelName.Location = New System.Drawing.Point(0, 0)
        Me.lblS4SensorPanelName.Name = "lblS4SensorPanelName"
        Me.lblS4SensorPanelName.Size = New System.Drawing.Size(811, 50)
        Me.lblS4SensorPanelName.TabIndex = 0
        Me.lblS4SensorPanelName.Text = "S4 Sensor"
        Me.lblS4SensorPanelName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pS4AuxSensor
        '
        Me.pS4AuxSensor.Controls.Add(Me.gbS4FuelTankMod)
        Me.pS4AuxSensor.Controls.Add(Me.Panel3)
        Me.pS4AuxSensor.Controls.Add(Me.Panel6)
        Me.pS4AuxSensor.Controls.Add(Me.pS4ThresholdType)
        Me.pS4AuxSensor.Controls.Add(Me.pS4AuxSensorAlarmName)
        Me.pS4AuxSensor.Controls.Add(Me.Panel8)
        Me.pS4AuxSensor.Controls.Add(Me.ComboBox7)
        Me.pS4AuxSensor.Controls.Add(Me.Label104)
        Me.pS4AuxSensor.Controls.Add(Me.Label105)
        Me.pS4AuxSensor.Controls.Add(Me.NumericUpDown4)
        Me.pS4AuxSensor.Controls.Add(Me.Label106)
        Me.pS4AuxSensor.Controls.Add(Me.GroupBox4)
        Me.pS4AuxSensor.Location = New System.Drawing.Point(0, 95)
        Me.pS4AuxSensor.Name = "pS4AuxSensor"
        Me.pS4AuxSensor.Size = New System.Drawing.Size(807, 314)
        Me.pS4AuxSensor.TabIndex = 36
        Me.pS4AuxSensor.Visible = False
        '
        'gbS4FuelTankMod
        '
        Me.gbS4FuelTankMod.Controls.Add(Me.Label150)
        Me.gbS4FuelTankMod.Controls.Add(Me.Label160)
        Me.gbS4FuelTankMod.Controls.Add(Me.Label162)
        Me.gbS4FuelTankMod.Controls.Add(Me.Label163)
        Me.gbS4FuelTankMod.Controls.Add(Me.Label164)
        Me.gbS4FuelTankMod.Controls.Add(Me.Label168)
        Me.gbS4FuelTankMod.Controls.Add(Me.Label169)
        Me.gbS4FuelTankMod.Controls.Add(Me.Label170)
        Me.gbS4FuelTankMod.Controls.Add(Me.Label171)
        Me.gbS4FuelTankMod.Controls.Add(Me.udS4_SenHighVolt)
        Me.gbS4FuelTankMod.Controls.Add(Me.lblS4_TankHeight2)
        Me.gbS4FuelTankMod.Controls.Add(Me.udS4_TankHeight2)
        Me.gbS4FuelTankMod.Controls.Add(Me.lblS4_TankLen2)
        Me.gbS4FuelTankMod.Controls.Add(Me.udS4_TankLen2)
        Me.gbS4FuelTankMod.Controls.Add(Me.lblS4_TankHeight1)
        Me.gbS4FuelTankMod.Controls.Add(Me.udS4_TankHeight1)
        Me.gbS4FuelTankMod.Controls.Add(Me.lblS4_TankLen1)
        Me.gbS4FuelTankMod.Controls.Add(Me.udS4_TankLen1)
        Me.gbS4FuelTankMod.Controls.Add(Me.lblS4_TankWidth)
        Me.gbS4FuelTankMod.Controls.Add(Me.lblS4_TankTyp)
        Me.gbS4FuelTankMod.Controls.Add(Me.lblS4_SenHighVolt)
        Me.gbS4FuelTankMod.Controls.Add(Me.lblS4_SenLowVolt)
        Me.gbS4FuelTankMod.Controls.Add(Me.udS4_TankWidth)
        Me.gbS4FuelTankMod.Controls.Add(Me.udS4_SenLowVolt)
        Me.gbS4FuelTankMod.Controls.Add(Me.chS4_TankTyp)
        Me.gbS4FuelTankMod.Location = New System.Drawing.Point(3, 138)
        Me.gbS4FuelTankMod.Name = "gbS4FuelTankMod"
        Me.gbS4FuelTankMod.Size = New System.Drawing.Size(801, 180)
        Me.gbS4FuelTankMod.TabIndex = 34
        Me.gbS4FuelTankMod.TabStop = False
        Me.gbS4FuelTankMod.Text = "Tank Parameters"
        Me.gbS4FuelTankMod.Visible = False
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        Me.Label150.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label150.ForeColor = System.Drawing.Color.Black
        Me.Label150.Location = New System.Drawing.Point(379, 147)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(362, 25)
        Me.Label150.TabIndex = 97
        Me.Label150.Text = "Note : Length 1 should be greater that Length 2"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.Label150, "Heigth of step2 tank (H2)")
        Me.Label150.Visible = False
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(755, 11)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(42, 22)
        Me.Label160.TabIndex = 105
        Me.Label160.Text = "Help"
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label162.ForeColor = System.Drawing.Color.Black
        Me.Label162.Location = New System.Drawing.Point(704, 119)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(45, 21)
        Me.Label162.TabIndex = 104
        Me.Label162.Text = "mm"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.Location = New System.Drawing.Point(704, 90)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(45, 21)
        Me.Label163.TabIndex = 103
        Me.Label163.Text = "mm"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Label164.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.Location = New System.Drawing.Point(704, 59)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(45, 21)
        Me.Label164.TabIndex = 102
        Me.Label164.Text = "mm"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.Color.Transparent
        Me.Label168.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label168.ForeColor = System.Drawing.Color.Black
        Me.Label168.Location = New System.Drawing.Point(704, 28)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(45, 21)
        Me.Label168.TabIndex = 101
        Me.Label168.Text = "mm"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.Color.Transparent
        Me.Label169.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.Location = New System.Drawing.Point(330, 123)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(45, 21)
        Me.Label169.TabIndex = 100
        Me.Label169.Text = "mm"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label170
        '
        Me.Label170.BackColor = System.Drawing.Color.Transparent
        Me.Label170.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.Location = New System.Drawing.Point(330, 62)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(45, 21)
        Me.Label170.TabIndex = 99
        Me.Label170.Text = "Volt"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label171
        '
        Me.Label171.BackColor = System.Drawing.Color.Transparent
        Me.Label171.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.Location = New System.Drawing.Point(330, 28)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(45, 21)
        Me.Label171.TabIndex = 98
        Me.Label171.Text = "Volt"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udS4_SenHighVolt
        '
        Me.udS4_SenHighVolt.BackColor = System.Drawing.Color.White
        Me.udS4_SenHighVolt.DecimalPlaces = 2
        Me.udS4_SenHighVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4_SenHighVolt.ForeColor = System.Drawing.Color.Black
        Me.udS4_SenHighVolt.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.udS4_SenHighVolt.Location = New System.Drawing.Point(259, 59)
        Me.udS4_SenHighVolt.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udS4_SenHighVolt.Name = "udS4_SenHighVolt"
        Me.udS4_SenHighVolt.Size = New System.Drawing.Size(64, 26)
        Me.udS4_SenHighVolt.TabIndex = 97
        Me.udS4_SenHighVolt.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblS4_TankHeight2
        '
        Me.lblS4_TankHeight2.BackColor = System.Drawing.Color.Transparent
        Me.lblS4_TankHeight2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4_TankHeight2.ForeColor = System.Drawing.Color.Black
        Me.lblS4_TankHeight2.Location = New System.Drawing.Point(413, 120)
        Me.lblS4_TankHeight2.Name = "lblS4_TankHeight2"
        Me.lblS4_TankHeight2.Size = New System.Drawing.Size(211, 25)
        Me.lblS4_TankHeight2.TabIndex = 96
        Me.lblS4_TankHeight2.Text = "Tank Step 2 Height"
        Me.lblS4_TankHeight2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4_TankHeight2, "Heigth of step 2 of fuel tank")
        '
        'udS4_TankHeight2
        '
        Me.udS4_TankHeight2.BackColor = System.Drawing.Color.White
        Me.udS4_TankHeight2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4_TankHeight2.ForeColor = System.Drawing.Color.Black
        Me.udS4_TankHeight2.Location = New System.Drawing.Point(630, 120)
        Me.udS4_TankHeight2.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udS4_TankHeight2.Name = "udS4_TankHeight2"
        Me.udS4_TankHeight2.Size = New System.Drawing.Size(64, 26)
        Me.udS4_TankHeight2.TabIndex = 95
        Me.udS4_TankHeight2.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'lblS4_TankLen2
        '
        Me.lblS4_TankLen2.BackColor = System.Drawing.Color.Transparent
        Me.lblS4_TankLen2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4_TankLen2.ForeColor = System.Drawing.Color.Black
        Me.lblS4_TankLen2.Location = New System.Drawing.Point(412, 88)
        Me.lblS4_TankLen2.Name = "lblS4_TankLen2"
        Me.lblS4_TankLen2.Size = New System.Drawing.Size(154, 25)
        Me.lblS4_TankLen2.TabIndex = 94
        Me.lblS4_TankLen2.Text = "Tank Step 2 Length"
        Me.lblS4_TankLen2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4_TankLen2, "Length of step 2 of fuel tank")
        '
        'udS4_TankLen2
        '
        Me.udS4_TankLen2.BackColor = System.Drawing.Color.White
        Me.udS4_TankLen2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4_TankLen2.ForeColor = System.Drawing.Color.Black
        Me.udS4_TankLen2.Location = New System.Drawing.Point(630, 87)
        Me.udS4_TankLen2.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udS4_TankLen2.Name = "udS4_TankLen2"
        Me.udS4_TankLen2.Size = New System.Drawing.Size(64, 26)
        Me.udS4_TankLen2.TabIndex = 93
        Me.udS4_TankLen2.Value = New Decimal(New Integer() {600, 0, 0, 0})
        '
        'lblS4_TankHeight1
        '
        Me.lblS4_TankHeight1.BackColor = System.Drawing.Color.Transparent
        Me.lblS4_TankHeight1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4_TankHeight1.ForeColor = System.Drawing.Color.Black
        Me.lblS4_TankHeight1.Location = New System.Drawing.Point(413, 59)
        Me.lblS4_TankHeight1.Name = "lblS4_TankHeight1"
        Me.lblS4_TankHeight1.Size = New System.Drawing.Size(211, 25)
        Me.lblS4_TankHeight1.TabIndex = 92
        Me.lblS4_TankHeight1.Text = "Tank Step 1 Height"
        Me.lblS4_TankHeight1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4_TankHeight1, "Heigth of step 1 of fuel tank")
        '
        'udS4_TankHeight1
        '
        Me.udS4_TankHeight1.BackColor = System.Drawing.Color.White
        Me.udS4_TankHeight1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4_TankHeight1.ForeColor = System.Drawing.Color.Black
        Me.udS4_TankHeight1.Location = New System.Drawing.Point(630, 56)
        Me.udS4_TankHeight1.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udS4_TankHeight1.Name = "udS4_TankHeight1"
        Me.udS4_TankHeight1.Size = New System.Drawing.Size(64, 26)
        Me.udS4_TankHeight1.TabIndex = 91
        Me.udS4_TankHeight1.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'lblS4_TankLen1
        '
        Me.lblS4_TankLen1.BackColor = System.Drawing.Color.Transparent
        Me.lblS4_TankLen1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4_TankLen1.ForeColor = System.Drawing.Color.Black
        Me.lblS4_TankLen1.Location = New System.Drawing.Point(413, 26)
        Me.lblS4_TankLen1.Name = "lblS4_TankLen1"
        Me.lblS4_TankLen1.Size = New System.Drawing.Size(170, 25)
        Me.lblS4_TankLen1.TabIndex = 90
        Me.lblS4_TankLen1.Text = "Tank Step 1 Length"
        Me.lblS4_TankLen1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4_TankLen1, "Length of step 1 of fuel tank")
        '
        'udS4_TankLen1
        '
        Me.udS4_TankLen1.BackColor = System.Drawing.Color.White
        Me.udS4_TankLen1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udS4_TankLen1.ForeColor = System.Drawing.Color.Black
        Me.udS4_TankLen1.Location = New System.Drawing.Point(630, 25)
        Me.udS4_TankLen1.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udS4_TankLen1.Name = "udS4_TankLen1"
        Me.udS4_TankLen1.Size = New System.Drawing.Size(64, 26)
        Me.udS4_TankLen1.TabIndex = 89
        Me.udS4_TankLen1.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'lblS4_TankWidth
        '
        Me.lblS4_TankWidth.BackColor = System.Drawing.Color.Transparent
        Me.lblS4_TankWidth.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4_TankWidth.ForeColor = System.Drawing.Color.Black
        Me.lblS4_TankWidth.Location = New System.Drawing.Point(17, 121)
        Me.lblS4_TankWidth.Name = "lblS4_TankWidth"
        Me.lblS4_TankWidth.Size = New System.Drawing.Size(211, 25)
        Me.lblS4_TankWidth.TabIndex = 88
        Me.lblS4_TankWidth.Text = "Tank Width (For Both Steps)"
        Me.lblS4_TankWidth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttIpSenseCalib.SetToolTip(Me.lblS4_TankWidth, "Total width of fuel tank including step1 & step2")
        '
        'lblS4_TankTyp
        '
        Me.lblS4_TankTyp.BackColor = System.Drawing.Color.Transparent
        Me.lblS4_TankTyp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblS4_TankTyp.ForeColor = System.Drawing.Color.Black
        Me.lblS4_TankTyp.Location = New System.Drawing.Point(17, 91)
        Me.lblS4_TankTyp.Name = "lblS4_TankTyp"
        Me.lblS4_TankTyp.Size = New System.Drawing.Size(164, 25)
    End Sub
End Class
