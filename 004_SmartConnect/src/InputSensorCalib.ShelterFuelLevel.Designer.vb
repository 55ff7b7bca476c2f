Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.tbETx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx5
        '
        Me.tbETx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx5.BackColor = System.Drawing.Color.White
        Me.tbETx5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx5.ForeColor = System.Drawing.Color.Black
        Me.tbETx5.Location = New System.Drawing.Point(380, 44)
        Me.tbETx5.MaxLength = 4
        Me.tbETx5.Name = "tbETx5"
        Me.tbETx5.Size = New System.Drawing.Size(62, 21)
        Me.tbETx5.TabIndex = 27
        Me.tbETx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx6
        '
        Me.tbETx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx6.BackColor = System.Drawing.Color.White
        Me.tbETx6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx6.ForeColor = System.Drawing.Color.Black
        Me.tbETx6.Location = New System.Drawing.Point(450, 44)
        Me.tbETx6.MaxLength = 4
        Me.tbETx6.Name = "tbETx6"
        Me.tbETx6.Size = New System.Drawing.Size(62, 21)
        Me.tbETx6.TabIndex = 28
        Me.tbETx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx7
        '
        Me.tbETx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx7.BackColor = System.Drawing.Color.White
        Me.tbETx7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx7.ForeColor = System.Drawing.Color.Black
        Me.tbETx7.Location = New System.Drawing.Point(520, 44)
        Me.tbETx7.MaxLength = 4
        Me.tbETx7.Name = "tbETx7"
        Me.tbETx7.Size = New System.Drawing.Size(62, 21)
        Me.tbETx7.TabIndex = 29
        Me.tbETx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx8
        '
        Me.tbETx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx8.BackColor = System.Drawing.Color.White
        Me.tbETx8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx8.ForeColor = System.Drawing.Color.Black
        Me.tbETx8.Location = New System.Drawing.Point(590, 44)
        Me.tbETx8.MaxLength = 4
        Me.tbETx8.Name = "tbETx8"
        Me.tbETx8.Size = New System.Drawing.Size(62, 21)
        Me.tbETx8.TabIndex = 30
        Me.tbETx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx9
        '
        Me.tbETx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx9.BackColor = System.Drawing.Color.White
        Me.tbETx9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx9.ForeColor = System.Drawing.Color.Black
        Me.tbETx9.Location = New System.Drawing.Point(660, 44)
        Me.tbETx9.MaxLength = 4
        Me.tbETx9.Name = "tbETx9"
        Me.tbETx9.Size = New System.Drawing.Size(62, 21)
        Me.tbETx9.TabIndex = 31
        Me.tbETx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx10
        '
        Me.tbETx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx10.BackColor = System.Drawing.Color.White
        Me.tbETx10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx10.ForeColor = System.Drawing.Color.Black
        Me.tbETx10.Location = New System.Drawing.Point(733, 44)
        Me.tbETx10.MaxLength = 4
        Me.tbETx10.Name = "tbETx10"
        Me.tbETx10.Size = New System.Drawing.Size(64, 21)
        Me.tbETx10.TabIndex = 32
        Me.tbETx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy2
        '
        Me.tbETy2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy2.BackColor = System.Drawing.Color.White
        Me.tbETy2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy2.ForeColor = System.Drawing.Color.Black
        Me.tbETy2.Location = New System.Drawing.Point(170, 81)
        Me.tbETy2.MaxLength = 3
        Me.tbETy2.Name = "tbETy2"
        Me.tbETy2.Size = New System.Drawing.Size(62, 21)
        Me.tbETy2.TabIndex = 34
        Me.tbETy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy3
        '
        Me.tbETy3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy3.BackColor = System.Drawing.Color.White
        Me.tbETy3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy3.ForeColor = System.Drawing.Color.Black
        Me.tbETy3.Location = New System.Drawing.Point(240, 81)
        Me.tbETy3.MaxLength = 3
        Me.tbETy3.Name = "tbETy3"
        Me.tbETy3.Size = New System.Drawing.Size(62, 21)
        Me.tbETy3.TabIndex = 35
        Me.tbETy3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy4
        '
        Me.tbETy4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy4.BackColor = System.Drawing.Color.White
        Me.tbETy4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy4.ForeColor = System.Drawing.Color.Black
        Me.tbETy4.Location = New System.Drawing.Point(310, 81)
        Me.tbETy4.MaxLength = 3
        Me.tbETy4.Name = "tbETy4"
        Me.tbETy4.Size = New System.Drawing.Size(62, 21)
        Me.tbETy4.TabIndex = 36
        Me.tbETy4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy5
        '
        Me.tbETy5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy5.BackColor = System.Drawing.Color.White
        Me.tbETy5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy5.ForeColor = System.Drawing.Color.Black
        Me.tbETy5.Location = New System.Drawing.Point(380, 81)
        Me.tbETy5.MaxLength = 3
        Me.tbETy5.Name = "tbETy5"
        Me.tbETy5.Size = New System.Drawing.Size(62, 21)
        Me.tbETy5.TabIndex = 37
        Me.tbETy5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy6
        '
        Me.tbETy6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy6.BackColor = System.Drawing.Color.White
        Me.tbETy6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy6.ForeColor = System.Drawing.Color.Black
        Me.tbETy6.Location = New System.Drawing.Point(450, 81)
        Me.tbETy6.MaxLength = 3
        Me.tbETy6.Name = "tbETy6"
        Me.tbETy6.Size = New System.Drawing.Size(62, 21)
        Me.tbETy6.TabIndex = 38
        Me.tbETy6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy7
        '
        Me.tbETy7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy7.BackColor = System.Drawing.Color.White
        Me.tbETy7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy7.ForeColor = System.Drawing.Color.Black
        Me.tbETy7.Location = New System.Drawing.Point(520, 81)
        Me.tbETy7.MaxLength = 3
        Me.tbETy7.Name = "tbETy7"
        Me.tbETy7.Size = New System.Drawing.Size(62, 21)
        Me.tbETy7.TabIndex = 39
        Me.tbETy7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy8
        '
        Me.tbETy8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy8.BackColor = System.Drawing.Color.White
        Me.tbETy8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy8.ForeColor = System.Drawing.Color.Black
        Me.tbETy8.Location = New System.Drawing.Point(590, 81)
        Me.tbETy8.MaxLength = 3
        Me.tbETy8.Name = "tbETy8"
        Me.tbETy8.Size = New System.Drawing.Size(62, 21)
        Me.tbETy8.TabIndex = 40
        Me.tbETy8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy9
        '
        Me.tbETy9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy9.BackColor = System.Drawing.Color.White
        Me.tbETy9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy9.ForeColor = System.Drawing.Color.Black
        Me.tbETy9.Location = New System.Drawing.Point(660, 81)
        Me.tbETy9.MaxLength = 3
        Me.tbETy9.Name = "tbETy9"
        Me.tbETy9.Size = New System.Drawing.Size(62, 21)
        Me.tbETy9.TabIndex = 41
        Me.tbETy9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETy10
        '
        Me.tbETy10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy10.BackColor = System.Drawing.Color.White
        Me.tbETy10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy10.ForeColor = System.Drawing.Color.Black
        Me.tbETy10.Location = New System.Drawing.Point(733, 81)
        Me.tbETy10.MaxLength = 3
        Me.tbETy10.Name = "tbETy10"
        Me.tbETy10.Size = New System.Drawing.Size(64, 21)
        Me.tbETy10.TabIndex = 42
        Me.tbETy10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btETSave
        '
        Me.btETSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btETSave.Enabled = False
        Me.btETSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btETSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btETSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btETSave.ForeColor = System.Drawing.Color.Black
        Me.btETSave.Location = New System.Drawing.Point(618, 151)
        Me.btETSave.Name = "btETSave"
        Me.btETSave.Size = New System.Drawing.Size(162, 35)
        Me.btETSave.TabIndex = 24
        Me.btETSave.Text = "Save Config Table"
        Me.btETSave.UseVisualStyleBackColor = False
        Me.btETSave.Visible = False
        '
        'cbETSensors
        '
        Me.cbETSensors.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbETSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbETSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbETSensors.ForeColor = System.Drawing.Color.Black
        Me.cbETSensors.FormattingEnabled = True
        Me.cbETSensors.Location = New System.Drawing.Point(222, 151)
        Me.cbETSensors.Name = "cbETSensors"
        Me.cbETSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbETSensors.TabIndex = 23
        Me.cbETSensors.Visible = False
        '
        'gbSheltTmp
        '
        Me.gbSheltTmp.Controls.Add(Me.TableLayoutPanel2)
        Me.gbSheltTmp.Controls.Add(Me.btnShltSave)
        Me.gbSheltTmp.Controls.Add(Me.Label53)
        Me.gbSheltTmp.Controls.Add(Me.cbShltSensors)
        Me.gbSheltTmp.Location = New System.Drawing.Point(2, 82)
        Me.gbSheltTmp.Name = "gbSheltTmp"
        Me.gbSheltTmp.Size = New System.Drawing.Size(808, 198)
        Me.gbSheltTmp.TabIndex = 38
        Me.gbSheltTmp.TabStop = False
        Me.gbSheltTmp.Text = "Calibration Table"
        Me.gbSheltTmp.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel2.ColumnCount = 11
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.99894!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.808026!))
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty1, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label165, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label166, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label167, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label172, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label173, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label179, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label180, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label181, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label182, 9, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label183, 10, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label184, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label185, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx2, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx3, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx4, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx5, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx6, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx7, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx8, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx9, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShltx10, 10, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty2, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty3, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty4, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty5, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty6, 6, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty7, 7, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty8, 8, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty9, 9, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbShlty10, 10, 2)
        Me.TableLayoutPanel2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel2.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel2.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 27)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.81818!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.54546!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(805, 112)
        Me.TableLayoutPanel2.TabIndex = 22
        '
        'tbShlty1
        '
        Me.tbShlty1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty1.BackColor = System.Drawing.Color.White
        Me.tbShlty1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty1.ForeColor = System.Drawing.Color.Black
        Me.tbShlty1.Location = New System.Drawing.Point(100, 81)
        Me.tbShlty1.MaxLength = 3
        Me.tbShlty1.Name = "tbShlty1"
        Me.tbShlty1.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty1.TabIndex = 23
        Me.tbShlty1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx1
        '
        Me.tbShltx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx1.BackColor = System.Drawing.Color.White
        Me.tbShltx1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx1.ForeColor = System.Drawing.Color.Black
        Me.tbShltx1.Location = New System.Drawing.Point(100, 44)
        Me.tbShltx1.MaxLength = 4
        Me.tbShltx1.Name = "tbShltx1"
        Me.tbShltx1.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx1.TabIndex = 23
        Me.tbShltx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label165
        '
        Me.Label165.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label165.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(100, 2)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(62, 35)
        Me.Label165.TabIndex = 0
        Me.Label165.Text = "Point 1"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label166.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(170, 2)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(62, 35)
        Me.Label166.TabIndex = 1
        Me.Label166.Text = "Point 2"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label167.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(240, 2)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(62, 35)
        Me.Label167.TabIndex = 2
        Me.Label167.Text = "Point 3"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label172
        '
        Me.Label172.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label172.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.Location = New System.Drawing.Point(310, 2)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(62, 35)
        Me.Label172.TabIndex = 3
        Me.Label172.Text = "Point 4"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label173
        '
        Me.Label173.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label173.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.Location = New System.Drawing.Point(380, 2)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(62, 35)
        Me.Label173.TabIndex = 4
        Me.Label173.Text = "Point 5"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label179
        '
        Me.Label179.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label179.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(450, 2)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(62, 35)
        Me.Label179.TabIndex = 5
        Me.Label179.Text = "Point 6"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label180
        '
        Me.Label180.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label180.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(520, 2)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(62, 35)
        Me.Label180.TabIndex = 6
        Me.Label180.Text = "Point 7"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label181
        '
        Me.Label181.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label181.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label181.Location = New System.Drawing.Point(590, 2)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(62, 35)
        Me.Label181.TabIndex = 7
        Me.Label181.Text = "Point 8"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label182
        '
        Me.Label182.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label182.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.Location = New System.Drawing.Point(660, 2)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(62, 35)
        Me.Label182.TabIndex = 8
        Me.Label182.Text = "Point 9"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label183
        '
        Me.Label183.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label183.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(730, 2)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(70, 35)
        Me.Label183.TabIndex = 9
        Me.Label183.Text = "Point 10"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label184
        '
        Me.Label184.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label184.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.Location = New System.Drawing.Point(5, 39)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(87, 32)
        Me.Label184.TabIndex = 10
        Me.Label184.Text = "Resistance (ohm)"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label185
        '
        Me.Label185.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label185.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.Location = New System.Drawing.Point(5, 73)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(87, 37)
        Me.Label185.TabIndex = 11
        Me.Label185.Text = "Temperature (Cel)"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbShltx2
        '
        Me.tbShltx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx2.BackColor = System.Drawing.Color.White
        Me.tbShltx2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx2.ForeColor = System.Drawing.Color.Black
        Me.tbShltx2.Location = New System.Drawing.Point(170, 44)
        Me.tbShltx2.MaxLength = 4
        Me.tbShltx2.Name = "tbShltx2"
        Me.tbShltx2.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx2.TabIndex = 24
        Me.tbShltx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx3
        '
        Me.tbShltx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx3.BackColor = System.Drawing.Color.White
        Me.tbShltx3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx3.ForeColor = System.Drawing.Color.Black
        Me.tbShltx3.Location = New System.Drawing.Point(240, 44)
        Me.tbShltx3.MaxLength = 4
        Me.tbShltx3.Name = "tbShltx3"
        Me.tbShltx3.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx3.TabIndex = 25
        Me.tbShltx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx4
        '
        Me.tbShltx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx4.BackColor = System.Drawing.Color.White
        Me.tbShltx4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx4.ForeColor = System.Drawing.Color.Black
        Me.tbShltx4.Location = New System.Drawing.Point(310, 44)
        Me.tbShltx4.MaxLength = 4
        Me.tbShltx4.Name = "tbShltx4"
        Me.tbShltx4.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx4.TabIndex = 26
        Me.tbShltx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx5
        '
        Me.tbShltx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx5.BackColor = System.Drawing.Color.White
        Me.tbShltx5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx5.ForeColor = System.Drawing.Color.Black
        Me.tbShltx5.Location = New System.Drawing.Point(380, 44)
        Me.tbShltx5.MaxLength = 4
        Me.tbShltx5.Name = "tbShltx5"
        Me.tbShltx5.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx5.TabIndex = 27
        Me.tbShltx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx6
        '
        Me.tbShltx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx6.BackColor = System.Drawing.Color.White
        Me.tbShltx6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx6.ForeColor = System.Drawing.Color.Black
        Me.tbShltx6.Location = New System.Drawing.Point(450, 44)
        Me.tbShltx6.MaxLength = 4
        Me.tbShltx6.Name = "tbShltx6"
        Me.tbShltx6.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx6.TabIndex = 28
        Me.tbShltx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx7
        '
        Me.tbShltx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx7.BackColor = System.Drawing.Color.White
        Me.tbShltx7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx7.ForeColor = System.Drawing.Color.Black
        Me.tbShltx7.Location = New System.Drawing.Point(520, 44)
        Me.tbShltx7.MaxLength = 4
        Me.tbShltx7.Name = "tbShltx7"
        Me.tbShltx7.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx7.TabIndex = 29
        Me.tbShltx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx8
        '
        Me.tbShltx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx8.BackColor = System.Drawing.Color.White
        Me.tbShltx8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx8.ForeColor = System.Drawing.Color.Black
        Me.tbShltx8.Location = New System.Drawing.Point(590, 44)
        Me.tbShltx8.MaxLength = 4
        Me.tbShltx8.Name = "tbShltx8"
        Me.tbShltx8.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx8.TabIndex = 30
        Me.tbShltx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx9
        '
        Me.tbShltx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx9.BackColor = System.Drawing.Color.White
        Me.tbShltx9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx9.ForeColor = System.Drawing.Color.Black
        Me.tbShltx9.Location = New System.Drawing.Point(660, 44)
        Me.tbShltx9.MaxLength = 4
        Me.tbShltx9.Name = "tbShltx9"
        Me.tbShltx9.Size = New System.Drawing.Size(62, 21)
        Me.tbShltx9.TabIndex = 31
        Me.tbShltx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShltx10
        '
        Me.tbShltx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShltx10.BackColor = System.Drawing.Color.White
        Me.tbShltx10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShltx10.ForeColor = System.Drawing.Color.Black
        Me.tbShltx10.Location = New System.Drawing.Point(733, 44)
        Me.tbShltx10.MaxLength = 4
        Me.tbShltx10.Name = "tbShltx10"
        Me.tbShltx10.Size = New System.Drawing.Size(64, 21)
        Me.tbShltx10.TabIndex = 32
        Me.tbShltx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty2
        '
        Me.tbShlty2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty2.BackColor = System.Drawing.Color.White
        Me.tbShlty2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty2.ForeColor = System.Drawing.Color.Black
        Me.tbShlty2.Location = New System.Drawing.Point(170, 81)
        Me.tbShlty2.MaxLength = 3
        Me.tbShlty2.Name = "tbShlty2"
        Me.tbShlty2.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty2.TabIndex = 33
        Me.tbShlty2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty3
        '
        Me.tbShlty3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty3.BackColor = System.Drawing.Color.White
        Me.tbShlty3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty3.ForeColor = System.Drawing.Color.Black
        Me.tbShlty3.Location = New System.Drawing.Point(240, 81)
        Me.tbShlty3.MaxLength = 3
        Me.tbShlty3.Name = "tbShlty3"
        Me.tbShlty3.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty3.TabIndex = 34
        Me.tbShlty3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty4
        '
        Me.tbShlty4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty4.BackColor = System.Drawing.Color.White
        Me.tbShlty4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty4.ForeColor = System.Drawing.Color.Black
        Me.tbShlty4.Location = New System.Drawing.Point(310, 81)
        Me.tbShlty4.MaxLength = 3
        Me.tbShlty4.Name = "tbShlty4"
        Me.tbShlty4.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty4.TabIndex = 35
        Me.tbShlty4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty5
        '
        Me.tbShlty5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty5.BackColor = System.Drawing.Color.White
        Me.tbShlty5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty5.ForeColor = System.Drawing.Color.Black
        Me.tbShlty5.Location = New System.Drawing.Point(380, 81)
        Me.tbShlty5.MaxLength = 3
        Me.tbShlty5.Name = "tbShlty5"
        Me.tbShlty5.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty5.TabIndex = 36
        Me.tbShlty5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty6
        '
        Me.tbShlty6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty6.BackColor = System.Drawing.Color.White
        Me.tbShlty6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty6.ForeColor = System.Drawing.Color.Black
        Me.tbShlty6.Location = New System.Drawing.Point(450, 81)
        Me.tbShlty6.MaxLength = 3
        Me.tbShlty6.Name = "tbShlty6"
        Me.tbShlty6.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty6.TabIndex = 37
        Me.tbShlty6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty7
        '
        Me.tbShlty7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty7.BackColor = System.Drawing.Color.White
        Me.tbShlty7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty7.ForeColor = System.Drawing.Color.Black
        Me.tbShlty7.Location = New System.Drawing.Point(520, 81)
        Me.tbShlty7.MaxLength = 3
        Me.tbShlty7.Name = "tbShlty7"
        Me.tbShlty7.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty7.TabIndex = 38
        Me.tbShlty7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty8
        '
        Me.tbShlty8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty8.BackColor = System.Drawing.Color.White
        Me.tbShlty8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty8.ForeColor = System.Drawing.Color.Black
        Me.tbShlty8.Location = New System.Drawing.Point(590, 81)
        Me.tbShlty8.MaxLength = 3
        Me.tbShlty8.Name = "tbShlty8"
        Me.tbShlty8.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty8.TabIndex = 39
        Me.tbShlty8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty9
        '
        Me.tbShlty9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty9.BackColor = System.Drawing.Color.White
        Me.tbShlty9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty9.ForeColor = System.Drawing.Color.Black
        Me.tbShlty9.Location = New System.Drawing.Point(660, 81)
        Me.tbShlty9.MaxLength = 3
        Me.tbShlty9.Name = "tbShlty9"
        Me.tbShlty9.Size = New System.Drawing.Size(62, 21)
        Me.tbShlty9.TabIndex = 40
        Me.tbShlty9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbShlty10
        '
        Me.tbShlty10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbShlty10.BackColor = System.Drawing.Color.White
        Me.tbShlty10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbShlty10.ForeColor = System.Drawing.Color.Black
        Me.tbShlty10.Location = New System.Drawing.Point(733, 81)
        Me.tbShlty10.MaxLength = 3
        Me.tbShlty10.Name = "tbShlty10"
        Me.tbShlty10.Size = New System.Drawing.Size(64, 21)
        Me.tbShlty10.TabIndex = 41
        Me.tbShlty10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnShltSave
        '
        Me.btnShltSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnShltSave.Enabled = False
        Me.btnShltSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnShltSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShltSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShltSave.ForeColor = System.Drawing.Color.Black
        Me.btnShltSave.Location = New System.Drawing.Point(619, 152)
        Me.btnShltSave.Name = "btnShltSave"
        Me.btnShltSave.Size = New System.Drawing.Size(162, 35)
        Me.btnShltSave.TabIndex = 24
        Me.btnShltSave.Text = "Save Config Table"
        Me.btnShltSave.UseVisualStyleBackColor = False
        Me.btnShltSave.Visible = False
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(8, 152)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(188, 25)
        Me.Label53.TabIndex = 29
        Me.Label53.Text = "Calibration File Name"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label53.Visible = False
        '
        'cbShltSensors
        '
        Me.cbShltSensors.BackColor = System.Drawing.SystemColors.Control
        Me.cbShltSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShltSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbShltSensors.ForeColor = System.Drawing.Color.Black
        Me.cbShltSensors.FormattingEnabled = True
        Me.cbShltSensors.Location = New System.Drawing.Point(223, 152)
        Me.cbShltSensors.Name = "cbShltSensors"
        Me.cbShltSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbShltSensors.TabIndex = 39
        Me.cbShltSensors.Visible = False
        '
        'tpFuelLvlInput
        '
        Me.tpFuelLvlInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpFuelLvlInput.Controls.Add(Me.pAIC)
        Me.tpFuelLvlInput.Location = New System.Drawing.Point(4, 31)
        Me.tpFuelLvlInput.Name = "tpFuelLvlInput"
        Me.tpFuelLvlInput.Size = New System.Drawing.Size(832, 510)
        Me.tpFuelLvlInput.TabIndex = 2
        Me.tpFuelLvlInput.Text = "Fuel Level"
        Me.tpFuelLvlInput.UseVisualStyleBackColor = True
        '
        'pAIC
        '
        Me.pAIC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pAIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pAIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAIC.Controls.Add(Me.pFLS)
        Me.pAIC.Controls.Add(Me.PictureBox2)
        Me.pAIC.Controls.Add(Me.lbAIC)
        Me.pAIC.Controls.Add(Me.cbAnaFLSSource)
        Me.pAIC.Controls.Add(Me.lbAICSource)
        Me.pAIC.Controls.Add(Me.pFLSDigIn)
        Me.pAIC.ForeColor = System.Drawing.Color.Black
        Me.pAIC.Location = New System.Drawing.Point(7, 44)
        Me.pAIC.Name = "pAIC"
        Me.pAIC.Size = New System.Drawing.Size(813, 426)
        Me.pAIC.TabIndex = 25
        '
        'pFLS
        '
        Me.pFLS.Controls.Add(Me.lbFuelShutdown)
        Me.pFLS.Controls.Add(Me.lblFuelCktOpenAlarm)
        Me.pFLS.Controls.Add(Me.lbFuelThres)
        Me.pFLS.Controls.Add(Me.udFuelThresh)
        Me.pFLS.Controls.Add(Me.lbFuelCapUnit)
        Me.pFLS.Controls.Add(Me.lbFuelWarThreshUnit)
        Me.pFLS.Controls.Add(Me.lbFuelThreshUnit)
        Me.pFLS.Controls.Add(Me.gbFuellvl)
        Me.pFLS.Controls.Add(Me.lbFuelWarThresh)
        Me.pFLS.Controls.Add(Me.lbFuelAction)
        Me.pFLS.Controls.Add(Me.chFuelShutdown)
        Me.pFLS.Controls.Add(Me.chFuelCktOpenAlarm)
        Me.pFLS.Controls.Add(Me.lbFuelWarning)
        Me.pFLS.Controls.Add(Me.cbFuelAction)
        Me.pFLS.Controls.Add(Me.udFuelWarThresh)
        Me.pFLS.Controls.Add(Me.chFuelWarning)
        Me.pFLS.Controls.Add(Me.lbFuelTheftThUnit)
        Me.pFLS.Controls.Add(Me.lbFuelTheftTh)
        Me.pFLS.Controls.Add(Me.udFuelTheftTh)
        Me.pFLS.Controls.Add(Me.lbFuelAlarm)
        Me.pFLS.Controls.Add(Me.udFuelCap)
        Me.pFLS.Controls.Add(Me.chFuelAlarm)
        Me.pFLS.Controls.Add(Me.lbFuelCap)
        Me.pFLS.Location = New System.Drawing.Point(1, 94)
        Me.pFLS.Name = "pFLS"
        Me.pFLS.Size = New System.Drawing.Size(810, 327)
        Me.pFLS.TabIndex = 55
        '
        'lbFuelShutdown
        '
        Me.lbFuelShutdown.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelShutdown.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelShutdown.ForeColor = System.Drawing.Color.Black
        Me.lbFuelShutdown.Location = New System.Drawing.Point(10, 8)
        Me.lbFuelShutdown.Name = "lbFuelShutdown"
        Me.lbFuelShutdown.Size = New System.Drawing.Size(200, 25)
        Me.lbFuelShutdown.TabIndex = 32
        Me.lbFuelShutdown.Text = "Low Fuel Level Shutdown"
        Me.lbFuelShutdown.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFuelCktOpenAlarm
        '
        Me.lblFuelCktOpenAlarm.Location = New System.Drawing.Point(377, 112)
        Me.lblFuelCktOpenAlarm.Name = "lblFuelCktOpenAlarm"
        Me.lblFuelCktOpenAlarm.Size = New System.Drawing.Size(170, 23)
        Me.lblFuelCktOpenAlarm.TabIndex = 53
        Me.lblFuelCktOpenAlarm.Text = "Circuit Open Alarm"
        Me.lblFuelCktOpenAlarm.Visible = False
        '
        'lbFuelThres
        '
        Me.lbFuelThres.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelThres.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelThres.ForeColor = System.Drawing.Color.Black
        Me.lbFuelThres.Location = New System.Drawing.Point(57, 35)
        Me.lbFuelThres.Name = "lbFuelThres"
        Me.lbFuelThres.Size = New System.Drawing.Size(94, 25)
        Me.lbFuelThres.TabIndex = 33
        Me.lbFuelThres.Text = "Threshold"
        Me.lbFuelThres.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udFuelThresh
        '
        Me.udFuelThresh.BackColor = System.Drawing.Color.White
        Me.udFuelThresh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFuelThresh.ForeColor = System.Drawing.Color.Black
        Me.udFuelThresh.Location = New System.Drawing.Point(215, 35)
        Me.udFuelThresh.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.udFuelThresh.Name = "udFuelThresh"
        Me.udFuelThresh.Size = New System.Drawing.Size(49, 26)
        Me.udFuelThresh.TabIndex = 35
        Me.udFuelThresh.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lbFuelCapUnit
        '
        Me.lbFuelCapUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelCapUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelCapUnit.ForeColor = System.Drawing.Color.Black
        Me.lbFuelCapUnit.Location = New System.Drawing.Point(651, 18)
        Me.lbFuelCapUnit.Name = "lbFuelCapUnit"
        Me.lbFuelCapUnit.Size = New System.Drawing.Size(45, 21)
        Me.lbFuelCapUnit.TabIndex = 40
        Me.lbFuelCapUnit.Text = "Litres"
        '
        'lbFuelWarThreshUnit
        '
        Me.lbFuelWarThreshUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelWarThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelWarThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lbFuelWarThreshUnit.Location = New System.Drawing.Point(270, 101)
        Me.lbFuelWarThreshUnit.Name = "lbFuelWarThreshUnit"
        Me.lbFuelWarThreshUnit.Size = New System.Drawing.Size(45, 21)
        Me.lbFuelWarThreshUnit.TabIndex = 48
        Me.lbFuelWarThreshUnit.Text = "%"
        '
        'lbFuelThreshUnit
        '
        Me.lbFuelThreshUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbFuelThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFuelThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lbFuelThreshUnit.Location = New System.Drawing.Point(270, 40)
        Me.lbFuelThreshUnit.Name = "lbFuelThreshUnit"
        Me.lbFuelThreshUnit.Size = New System.Drawing.Size(45, 21)
        Me.lbFuelThreshUnit.TabIndex = 39
        Me.lbFuelThreshUnit.Text = "%"
        '
        'gbFuellvl
        '
        Me.gbFuellvl.Controls.Add(Me.btFSSave)
        Me.gbFuellvl.Controls.Add(Me.tlAIC)
        Me.gbFuellvl.Controls.Add(Me.lbFSSensors)
        Me.gbFuellvl.Controls.Add(Me.cbFSSensors)
        Me.gbFuellvl.Location = New System.Drawing.Point(2, 142)
        Me.gbFuellvl.Name = "gbFuellvl"
        Me.gbFuellvl.Size = New System.Drawing.Size(805, 189)
        Me.gbFuellvl.TabIndex = 52
        Me.gbFuellvl.TabStop = False
        Me.gbFuellvl.Text = "Calibration Table"
        '
        'btFSSave
        '
        Me.btFSSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btFSSave.Enabled = False
        Me.btFSSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btFSSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btFSSave.Font = New System.Drawing.Font("Segoe UI Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFSSave.ForeColor = System.Drawing.Color.Black
        Me.btFSSave.Location = New System.Drawing.Point(614, 150)
        Me.btFSSave.Name = "btFSSave"
        Me.btFSSave.Size = New System.Drawing.Size(162, 35)
        Me.btFSSave.TabIndex = 25
        Me.btFSSave.Text = "Save Config Table"
        Me.btFSSave.UseVisualStyleBackColor = False
        Me.btFSSave.Visible = False
        '
        'tlAIC
        '
        Me.tlAIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tlAIC.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAIC.ColumnCount = 11
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlAIC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlAIC.Controls.Add(Me.tbFLSx1, 1, 1)
        Me.tlAIC.Controls.Add(Me.Label25, 1, 0)
        Me.tlAIC.Controls.Add(Me.Label26, 2, 0)
        Me.tlAIC.Controls.Add(Me.Label27, 3, 0)
        Me.tlAIC.Controls.Add(Me.Label28, 4, 0)
        Me.tlAIC.Controls.Add(Me.Label29, 5, 0)
        Me.tlAIC.Controls.Add(Me.Label30, 6, 0)
        Me.tlAIC.Controls.Add(Me.Label31, 7, 0)
        Me.tlAIC.Controls.Add(Me.Label32, 8, 0)
        Me.tlAIC.Controls.Add(Me.Label33, 9, 0)
        Me.tlAIC.Controls.Add(Me.Label34, 10, 0)
        Me.tlAIC.Controls.Add(Me.Label35, 0, 1)
        Me.tlAIC.Controls.Add(Me.Label36, 0, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSx2, 2, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx3, 3, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx4, 4, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx5, 5, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx6, 6, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx7, 7, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx8, 8, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx9, 9, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSx10, 10, 1)
        Me.tlAIC.Controls.Add(Me.tbFLSy1, 1, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy2, 2, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy3, 3, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy4, 4, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy5, 5, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy6, 6, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy7, 7, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy8, 8, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy9, 9, 2)
        Me.tlAIC.Controls.Add(Me.tbFLSy10, 10, 2)
        Me.tlAIC.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlAIC.ForeColor = System.Drawing.Color.Black
        Me.tlAIC.Location = New System.Drawing.Point(3, 30)
        Me.tlAIC.Name = "tlAIC"
        Me.tlAIC.RowCount = 3
        Me.tlAIC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlAIC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIC.Size = New System.Drawing.Size(796, 116)
        Me.tlAIC.TabIndex = 22
        '
        'tbFLSx1
        '
        Me.tbFLSx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx1.BackColor = System.Drawing.Color.White
        Me.tbFLSx1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSx1.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx1.Location = New System.Drawing.Point(135, 44)
        Me.tbFLSx1.MaxLength = 4
        Me.tbFLSx1.Name = "tbFLSx1"
        Me.tbFLSx1.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSx1.TabIndex = 24
        Me.tbFLSx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(135, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 36)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Point 1"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(201, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(58, 36)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Point 2"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(267, 2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 36)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Point 3"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(333, 2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(58, 36)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Point 4"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(399, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(58, 36)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "Point 5"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(465, 2)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(58, 36)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Point 6"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(531, 2)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(58, 36)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Point 7"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(597, 2)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(58, 36)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "Point 8"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(663, 2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(58, 36)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "Point 9"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(729, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(62, 36)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "Point 10"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(5, 40)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(122, 35)
        Me.Label35.TabIndex = 10
        Me.Label35.Text = "Resistance (ohm)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(5, 77)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(122, 37)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "Fuel Level (%)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbFLSx2
        '
        Me.tbFLSx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx2.BackColor = System.Drawing.Color.White
        Me.tbFLSx2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSx2.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx2.Location = New System.Drawing.Point(201, 44)
        Me.tbFLSx2.MaxLength = 4
        Me.tbFLSx2.Name = "tbFLSx2"
        Me.tbFLSx2.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSx2.TabIndex = 25
        Me.tbFLSx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx3
        '
        Me.tbFLSx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx3.BackColor = System.Drawing.Color.White
        Me.tbFLSx3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSx3.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx3.Location = New System.Drawing.Point(267, 44)
        Me.tbFLSx3.MaxLength = 4
        Me.tbFLSx3.Name = "tbFLSx3"
        Me.tbFLSx3.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSx3.TabIndex = 26
        Me.tbFLSx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx4
        '
        Me.tbFLSx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx4.BackColor = System.Drawing.Color.White
        Me.tbFLSx4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSx4.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx4.Location = New System.Drawing.Point(333, 44)
        Me.tbFLSx4.MaxLength = 4
        Me.tbFLSx4.Name = "tbFLSx4"
        Me.tbFLSx4.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSx4.TabIndex = 27
        Me.tbFLSx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx5
        '
        Me.tbFLSx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx5.BackColor = System.Drawing.Color.White
        Me.tbFLSx5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSx5.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx5.Location = New System.Drawing.Point(399, 44)
        Me.tbFLSx5.MaxLength = 4
        Me.tbFLSx5.Name = "tbFLSx5"
        Me.tbFLSx5.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSx5.TabIndex = 28
        Me.tbFLSx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx6
        '
        Me.tbFLSx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx6.BackColor = System.Drawing.Color.White
        Me.tbFLSx6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSx6.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx6.Location = New System.Drawing.Point(465, 44)
        Me.tbFLSx6.MaxLength = 4
        Me.tbFLSx6.Name = "tbFLSx6"
        Me.tbFLSx6.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSx6.TabIndex = 29
        Me.tbFLSx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx7
        '
        Me.tbFLSx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx7.BackColor = System.Drawing.Color.White
        Me.tbFLSx7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbFLSx7.ForeColor = System.Drawing.Color.Black
        Me.tbFLSx7.Location = New System.Drawing.Point(531, 44)
        Me.tbFLSx7.MaxLength = 4
        Me.tbFLSx7.Name = "tbFLSx7"
        Me.tbFLSx7.Size = New System.Drawing.Size(58, 26)
        Me.tbFLSx7.TabIndex = 30
        Me.tbFLSx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFLSx8
        '
        Me.tbFLSx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbFLSx8.BackColor = System.Drawing.Color.White
    End Sub

End Class
