Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAIA.Controls.Add(Me.tbLOPy10, 10, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy9, 9, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy8, 8, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy7, 7, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy6, 6, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy5, 5, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy4, 4, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy3, 3, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy2, 2, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPy1, 1, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPx10, 10, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx9, 9, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx8, 8, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx7, 7, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx6, 6, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx5, 5, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx4, 4, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx3, 3, 1)
        Me.tlAIA.Controls.Add(Me.tbLOPx2, 2, 1)
        Me.tlAIA.Controls.Add(Me.Label1, 1, 0)
        Me.tlAIA.Controls.Add(Me.Label2, 2, 0)
        Me.tlAIA.Controls.Add(Me.Label3, 3, 0)
        Me.tlAIA.Controls.Add(Me.Label4, 4, 0)
        Me.tlAIA.Controls.Add(Me.Label5, 5, 0)
        Me.tlAIA.Controls.Add(Me.Label6, 6, 0)
        Me.tlAIA.Controls.Add(Me.Label7, 7, 0)
        Me.tlAIA.Controls.Add(Me.Label8, 8, 0)
        Me.tlAIA.Controls.Add(Me.Label9, 9, 0)
        Me.tlAIA.Controls.Add(Me.Label10, 10, 0)
        Me.tlAIA.Controls.Add(Me.Label11, 0, 1)
        Me.tlAIA.Controls.Add(Me.Label12, 0, 2)
        Me.tlAIA.Controls.Add(Me.tbLOPx1, 1, 1)
        Me.tlAIA.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlAIA.ForeColor = System.Drawing.Color.Black
        Me.tlAIA.Location = New System.Drawing.Point(0, 28)
        Me.tlAIA.Name = "tlAIA"
        Me.tlAIA.RowCount = 3
        Me.tlAIA.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlAIA.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIA.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIA.Size = New System.Drawing.Size(805, 112)
        Me.tlAIA.TabIndex = 23
        '
        'tbLOPy10
        '
        Me.tbLOPy10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy10.BackColor = System.Drawing.Color.White
        Me.tbLOPy10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy10.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy10.Location = New System.Drawing.Point(733, 82)
        Me.tbLOPy10.MaxLength = 3
        Me.tbLOPy10.Name = "tbLOPy10"
        Me.tbLOPy10.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPy10.TabIndex = 31
        Me.tbLOPy10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy9
        '
        Me.tbLOPy9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy9.BackColor = System.Drawing.Color.White
        Me.tbLOPy9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy9.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy9.Location = New System.Drawing.Point(660, 82)
        Me.tbLOPy9.MaxLength = 3
        Me.tbLOPy9.Name = "tbLOPy9"
        Me.tbLOPy9.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy9.TabIndex = 30
        Me.tbLOPy9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy8
        '
        Me.tbLOPy8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy8.BackColor = System.Drawing.Color.White
        Me.tbLOPy8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy8.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy8.Location = New System.Drawing.Point(589, 82)
        Me.tbLOPy8.MaxLength = 3
        Me.tbLOPy8.Name = "tbLOPy8"
        Me.tbLOPy8.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy8.TabIndex = 29
        Me.tbLOPy8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy7
        '
        Me.tbLOPy7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy7.BackColor = System.Drawing.Color.White
        Me.tbLOPy7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy7.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy7.Location = New System.Drawing.Point(518, 82)
        Me.tbLOPy7.MaxLength = 3
        Me.tbLOPy7.Name = "tbLOPy7"
        Me.tbLOPy7.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy7.TabIndex = 28
        Me.tbLOPy7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy6
        '
        Me.tbLOPy6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy6.BackColor = System.Drawing.Color.White
        Me.tbLOPy6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy6.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy6.Location = New System.Drawing.Point(447, 82)
        Me.tbLOPy6.MaxLength = 3
        Me.tbLOPy6.Name = "tbLOPy6"
        Me.tbLOPy6.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy6.TabIndex = 27
        Me.tbLOPy6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy5
        '
        Me.tbLOPy5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy5.BackColor = System.Drawing.Color.White
        Me.tbLOPy5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy5.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy5.Location = New System.Drawing.Point(376, 82)
        Me.tbLOPy5.MaxLength = 3
        Me.tbLOPy5.Name = "tbLOPy5"
        Me.tbLOPy5.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy5.TabIndex = 26
        Me.tbLOPy5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy4
        '
        Me.tbLOPy4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy4.BackColor = System.Drawing.Color.White
        Me.tbLOPy4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy4.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy4.Location = New System.Drawing.Point(305, 82)
        Me.tbLOPy4.MaxLength = 3
        Me.tbLOPy4.Name = "tbLOPy4"
        Me.tbLOPy4.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy4.TabIndex = 25
        Me.tbLOPy4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy3
        '
        Me.tbLOPy3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy3.BackColor = System.Drawing.Color.White
        Me.tbLOPy3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy3.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy3.Location = New System.Drawing.Point(234, 82)
        Me.tbLOPy3.MaxLength = 3
        Me.tbLOPy3.Name = "tbLOPy3"
        Me.tbLOPy3.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy3.TabIndex = 24
        Me.tbLOPy3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy2
        '
        Me.tbLOPy2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy2.BackColor = System.Drawing.Color.White
        Me.tbLOPy2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy2.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy2.Location = New System.Drawing.Point(163, 82)
        Me.tbLOPy2.MaxLength = 3
        Me.tbLOPy2.Name = "tbLOPy2"
        Me.tbLOPy2.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy2.TabIndex = 23
        Me.tbLOPy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPy1
        '
        Me.tbLOPy1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPy1.BackColor = System.Drawing.Color.White
        Me.tbLOPy1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPy1.ForeColor = System.Drawing.Color.Black
        Me.tbLOPy1.Location = New System.Drawing.Point(92, 82)
        Me.tbLOPy1.MaxLength = 3
        Me.tbLOPy1.Name = "tbLOPy1"
        Me.tbLOPy1.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPy1.TabIndex = 22
        Me.tbLOPy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx10
        '
        Me.tbLOPx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx10.BackColor = System.Drawing.Color.White
        Me.tbLOPx10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx10.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx10.Location = New System.Drawing.Point(733, 45)
        Me.tbLOPx10.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx10.MaxLength = 4
        Me.tbLOPx10.Name = "tbLOPx10"
        Me.tbLOPx10.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx10.TabIndex = 21
        Me.tbLOPx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx9
        '
        Me.tbLOPx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx9.BackColor = System.Drawing.Color.White
        Me.tbLOPx9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx9.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx9.Location = New System.Drawing.Point(659, 45)
        Me.tbLOPx9.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx9.MaxLength = 4
        Me.tbLOPx9.Name = "tbLOPx9"
        Me.tbLOPx9.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx9.TabIndex = 20
        Me.tbLOPx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx8
        '
        Me.tbLOPx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx8.BackColor = System.Drawing.Color.White
        Me.tbLOPx8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx8.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx8.Location = New System.Drawing.Point(588, 45)
        Me.tbLOPx8.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx8.MaxLength = 4
        Me.tbLOPx8.Name = "tbLOPx8"
        Me.tbLOPx8.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx8.TabIndex = 19
        Me.tbLOPx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx7
        '
        Me.tbLOPx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx7.BackColor = System.Drawing.Color.White
        Me.tbLOPx7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx7.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx7.Location = New System.Drawing.Point(517, 45)
        Me.tbLOPx7.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx7.MaxLength = 4
        Me.tbLOPx7.Name = "tbLOPx7"
        Me.tbLOPx7.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx7.TabIndex = 18
        Me.tbLOPx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx6
        '
        Me.tbLOPx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx6.BackColor = System.Drawing.Color.White
        Me.tbLOPx6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx6.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx6.Location = New System.Drawing.Point(446, 45)
        Me.tbLOPx6.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx6.MaxLength = 4
        Me.tbLOPx6.Name = "tbLOPx6"
        Me.tbLOPx6.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx6.TabIndex = 17
        Me.tbLOPx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx5
        '
        Me.tbLOPx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx5.BackColor = System.Drawing.Color.White
        Me.tbLOPx5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx5.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx5.Location = New System.Drawing.Point(375, 45)
        Me.tbLOPx5.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx5.MaxLength = 4
        Me.tbLOPx5.Name = "tbLOPx5"
        Me.tbLOPx5.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx5.TabIndex = 16
        Me.tbLOPx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx4
        '
        Me.tbLOPx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx4.BackColor = System.Drawing.Color.White
        Me.tbLOPx4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx4.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx4.Location = New System.Drawing.Point(304, 45)
        Me.tbLOPx4.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx4.MaxLength = 4
        Me.tbLOPx4.Name = "tbLOPx4"
        Me.tbLOPx4.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx4.TabIndex = 15
        Me.tbLOPx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx3
        '
        Me.tbLOPx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx3.BackColor = System.Drawing.Color.White
        Me.tbLOPx3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx3.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx3.Location = New System.Drawing.Point(233, 45)
        Me.tbLOPx3.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx3.MaxLength = 4
        Me.tbLOPx3.Name = "tbLOPx3"
        Me.tbLOPx3.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx3.TabIndex = 14
        Me.tbLOPx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLOPx2
        '
        Me.tbLOPx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx2.BackColor = System.Drawing.Color.White
        Me.tbLOPx2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx2.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx2.Location = New System.Drawing.Point(162, 45)
        Me.tbLOPx2.Margin = New System.Windows.Forms.Padding(0)
        Me.tbLOPx2.MaxLength = 4
        Me.tbLOPx2.Name = "tbLOPx2"
        Me.tbLOPx2.Size = New System.Drawing.Size(64, 21)
        Me.tbLOPx2.TabIndex = 13
        Me.tbLOPx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(92, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 35)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Point 1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(163, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 35)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Point 2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(234, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 35)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Point 3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(305, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 35)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Point 4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(376, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 35)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Point 5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(447, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 35)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Point 6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(518, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 35)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Point 7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(589, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 35)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Point 8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(660, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 35)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Point 9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(731, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 35)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Point 10"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 34)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Resistance(Ohm)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 35)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Pressure (Bar)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbLOPx1
        '
        Me.tbLOPx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbLOPx1.BackColor = System.Drawing.Color.White
        Me.tbLOPx1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLOPx1.ForeColor = System.Drawing.Color.Black
        Me.tbLOPx1.Location = New System.Drawing.Point(92, 45)
        Me.tbLOPx1.MaxLength = 4
        Me.tbLOPx1.Name = "tbLOPx1"
        Me.tbLOPx1.Size = New System.Drawing.Size(63, 21)
        Me.tbLOPx1.TabIndex = 12
        Me.tbLOPx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(17, 144)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(206, 35)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "Calibration File Name"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label49.Visible = False
        '
        'cbAnaLOPSource
        '
        Me.cbAnaLOPSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbAnaLOPSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAnaLOPSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbAnaLOPSource.ForeColor = System.Drawing.Color.Black
        Me.cbAnaLOPSource.FormattingEnabled = True
        Me.cbAnaLOPSource.Items.AddRange(New Object() {"Not used", "DIG IN F", "ANLG_IN LOP"})
        Me.cbAnaLOPSource.Location = New System.Drawing.Point(171, 54)
        Me.cbAnaLOPSource.Name = "cbAnaLOPSource"
        Me.cbAnaLOPSource.Size = New System.Drawing.Size(229, 30)
        Me.cbAnaLOPSource.TabIndex = 2
        '
        'lbAIASource
        '
        Me.lbAIASource.BackColor = System.Drawing.Color.Transparent
        Me.lbAIASource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbAIASource.ForeColor = System.Drawing.Color.Black
        Me.lbAIASource.Location = New System.Drawing.Point(11, 62)
        Me.lbAIASource.Name = "lbAIASource"
        Me.lbAIASource.Size = New System.Drawing.Size(105, 25)
        Me.lbAIASource.TabIndex = 1
        Me.lbAIASource.Text = "Use Input As"
        Me.lbAIASource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAIA
        '
        Me.lbAIA.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbAIA.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbAIA.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbAIA.ForeColor = System.Drawing.Color.Black
        Me.lbAIA.Location = New System.Drawing.Point(0, 0)
        Me.lbAIA.Name = "lbAIA"
        Me.lbAIA.Size = New System.Drawing.Size(811, 50)
        Me.lbAIA.TabIndex = 0
        Me.lbAIA.Text = "Lube Oil Pressure Sensing"
        Me.lbAIA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpEngTempInput
        '
        Me.tpEngTempInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEngTempInput.Controls.Add(Me.pAIB)
        Me.tpEngTempInput.Location = New System.Drawing.Point(4, 31)
        Me.tpEngTempInput.Name = "tpEngTempInput"
        Me.tpEngTempInput.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEngTempInput.Size = New System.Drawing.Size(832, 510)
        Me.tpEngTempInput.TabIndex = 1
        Me.tpEngTempInput.Text = "Engine Temperature"
        Me.tpEngTempInput.UseVisualStyleBackColor = True
        '
        'pAIB
        '
        Me.pAIB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pAIB.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pAIB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAIB.Controls.Add(Me.PictureBox1)
        Me.pAIB.Controls.Add(Me.cbEngTempSource)
        Me.pAIB.Controls.Add(Me.lbAIBSource)
        Me.pAIB.Controls.Add(Me.lbAIB)
        Me.pAIB.Controls.Add(Me.pETDigIn)
        Me.pAIB.Controls.Add(Me.pETAna)
        Me.pAIB.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pAIB.ForeColor = System.Drawing.Color.Black
        Me.pAIB.Location = New System.Drawing.Point(7, 65)
        Me.pAIB.Name = "pAIB"
        Me.pAIB.Size = New System.Drawing.Size(813, 397)
        Me.pAIB.TabIndex = 24
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.AnalogInp
        Me.PictureBox1.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'cbEngTempSource
        '
        Me.cbEngTempSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEngTempSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngTempSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEngTempSource.ForeColor = System.Drawing.Color.Black
        Me.cbEngTempSource.FormattingEnabled = True
        Me.cbEngTempSource.Items.AddRange(New Object() {"Not used", "DIG IN G", "ANLG_IN Eng_Temp"})
        Me.cbEngTempSource.Location = New System.Drawing.Point(164, 60)
        Me.cbEngTempSource.Name = "cbEngTempSource"
        Me.cbEngTempSource.Size = New System.Drawing.Size(227, 30)
        Me.cbEngTempSource.TabIndex = 2
        '
        'lbAIBSource
        '
        Me.lbAIBSource.BackColor = System.Drawing.Color.Transparent
        Me.lbAIBSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAIBSource.ForeColor = System.Drawing.Color.Black
        Me.lbAIBSource.Location = New System.Drawing.Point(11, 62)
        Me.lbAIBSource.Name = "lbAIBSource"
        Me.lbAIBSource.Size = New System.Drawing.Size(99, 25)
        Me.lbAIBSource.TabIndex = 1
        Me.lbAIBSource.Text = "Use Input As"
        Me.lbAIBSource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAIB
        '
        Me.lbAIB.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbAIB.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbAIB.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbAIB.ForeColor = System.Drawing.Color.Black
        Me.lbAIB.Location = New System.Drawing.Point(0, 0)
        Me.lbAIB.Name = "lbAIB"
        Me.lbAIB.Size = New System.Drawing.Size(811, 50)
        Me.lbAIB.TabIndex = 0
        Me.lbAIB.Text = "Engine Temperature Sensor"
        Me.lbAIB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pETDigIn
        '
        Me.pETDigIn.Controls.Add(Me.Label64)
        Me.pETDigIn.Controls.Add(Me.lbDIGSource)
        Me.pETDigIn.Controls.Add(Me.cbDIGSource)
        Me.pETDigIn.Controls.Add(Me.lbDIGName)
        Me.pETDigIn.Controls.Add(Me.cbDIGPolarity)
        Me.pETDigIn.Controls.Add(Me.udDIGDelay)
        Me.pETDigIn.Controls.Add(Me.tbDIGName)
        Me.pETDigIn.Controls.Add(Me.lbDIGAction)
        Me.pETDigIn.Controls.Add(Me.lbDIGDelay)
        Me.pETDigIn.Controls.Add(Me.cbDIGActiv)
        Me.pETDigIn.Controls.Add(Me.lbDIGActiv)
        Me.pETDigIn.Controls.Add(Me.cbDIGAction)
        Me.pETDigIn.Controls.Add(Me.lbDIGPol)
        Me.pETDigIn.Location = New System.Drawing.Point(7, 105)
        Me.pETDigIn.Name = "pETDigIn"
        Me.pETDigIn.Size = New System.Drawing.Size(440, 274)
        Me.pETDigIn.TabIndex = 40
        Me.pETDigIn.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(232, 197)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(33, 22)
        Me.Label64.TabIndex = 29
        Me.Label64.Text = "sec"
        '
        'lbDIGSource
        '
        Me.lbDIGSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGSource.ForeColor = System.Drawing.Color.Black
        Me.lbDIGSource.Location = New System.Drawing.Point(3, 5)
        Me.lbDIGSource.Name = "lbDIGSource"
        Me.lbDIGSource.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGSource.TabIndex = 12
        Me.lbDIGSource.Text = "Source"
        Me.lbDIGSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbDIGSource
        '
        Me.cbDIGSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIGSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIGSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDIGSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIGSource.FormattingEnabled = True
        Me.cbDIGSource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbDIGSource.Location = New System.Drawing.Point(157, 4)
        Me.cbDIGSource.Name = "cbDIGSource"
        Me.cbDIGSource.Size = New System.Drawing.Size(228, 30)
        Me.cbDIGSource.TabIndex = 17
        '
        'lbDIGName
        '
        Me.lbDIGName.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGName.ForeColor = System.Drawing.Color.Black
        Me.lbDIGName.Location = New System.Drawing.Point(3, 40)
        Me.lbDIGName.Name = "lbDIGName"
        Me.lbDIGName.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGName.TabIndex = 27
        Me.lbDIGName.Text = "Name"
        Me.lbDIGName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbDIGPolarity
        '
        Me.cbDIGPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIGPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIGPolarity.Enabled = False
        Me.cbDIGPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDIGPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIGPolarity.FormattingEnabled = True
        Me.cbDIGPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIGPolarity.Location = New System.Drawing.Point(157, 79)
        Me.cbDIGPolarity.Name = "cbDIGPolarity"
        Me.cbDIGPolarity.Size = New System.Drawing.Size(175, 30)
        Me.cbDIGPolarity.TabIndex = 18
        '
        'udDIGDelay
        '
        Me.udDIGDelay.BackColor = System.Drawing.Color.White
        Me.udDIGDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udDIGDelay.Enabled = False
        Me.udDIGDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udDIGDelay.ForeColor = System.Drawing.Color.Black
        Me.udDIGDelay.Location = New System.Drawing.Point(157, 195)
        Me.udDIGDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIGDelay.Name = "udDIGDelay"
        Me.udDIGDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIGDelay.TabIndex = 21
        '
        'tbDIGName
        '
        Me.tbDIGName.BackColor = System.Drawing.Color.White
        Me.tbDIGName.Enabled = False
        Me.tbDIGName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDIGName.ForeColor = System.Drawing.Color.Black
        Me.tbDIGName.Location = New System.Drawing.Point(157, 46)
        Me.tbDIGName.MaxLength = 20
        Me.tbDIGName.Name = "tbDIGName"
        Me.tbDIGName.Size = New System.Drawing.Size(175, 26)
        Me.tbDIGName.TabIndex = 28
        Me.tbDIGName.Text = "Auxiliary  Input  G"
        '
        'lbDIGAction
        '
        Me.lbDIGAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGAction.ForeColor = System.Drawing.Color.Black
        Me.lbDIGAction.Location = New System.Drawing.Point(1, 117)
        Me.lbDIGAction.Name = "lbDIGAction"
        Me.lbDIGAction.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGAction.TabIndex = 14
        Me.lbDIGAction.Text = "Action"
        Me.lbDIGAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDIGDelay
        '
        Me.lbDIGDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDIGDelay.Location = New System.Drawing.Point(1, 194)
        Me.lbDIGDelay.Name = "lbDIGDelay"
        Me.lbDIGDelay.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGDelay.TabIndex = 16
        Me.lbDIGDelay.Text = "Activation Delay"
        Me.lbDIGDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbDIGActiv
        '
        Me.cbDIGActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIGActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIGActiv.Enabled = False
        Me.cbDIGActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDIGActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIGActiv.FormattingEnabled = True
        Me.cbDIGActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbDIGActiv.Location = New System.Drawing.Point(157, 156)
        Me.cbDIGActiv.Name = "cbDIGActiv"
        Me.cbDIGActiv.Size = New System.Drawing.Size(175, 30)
        Me.cbDIGActiv.TabIndex = 20
        '
        'lbDIGActiv
        '
        Me.lbDIGActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDIGActiv.Location = New System.Drawing.Point(1, 156)
        Me.lbDIGActiv.Name = "lbDIGActiv"
        Me.lbDIGActiv.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGActiv.TabIndex = 15
        Me.lbDIGActiv.Text = "Activation"
        Me.lbDIGActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbDIGAction
        '
        Me.cbDIGAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIGAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIGAction.Enabled = False
        Me.cbDIGAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDIGAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIGAction.FormattingEnabled = True
        Me.cbDIGAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIGAction.Location = New System.Drawing.Point(157, 117)
        Me.cbDIGAction.Name = "cbDIGAction"
        Me.cbDIGAction.Size = New System.Drawing.Size(175, 30)
        Me.cbDIGAction.TabIndex = 19
        '
        'lbDIGPol
        '
        Me.lbDIGPol.BackColor = System.Drawing.Color.Transparent
        Me.lbDIGPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIGPol.ForeColor = System.Drawing.Color.Black
        Me.lbDIGPol.Location = New System.Drawing.Point(3, 83)
        Me.lbDIGPol.Name = "lbDIGPol"
        Me.lbDIGPol.Size = New System.Drawing.Size(130, 25)
        Me.lbDIGPol.TabIndex = 13
        Me.lbDIGPol.Text = "Polarity"
        Me.lbDIGPol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pETAna
        '
        Me.pETAna.Controls.Add(Me.lbTempAction)
        Me.pETAna.Controls.Add(Me.lbTempThres)
        Me.pETAna.Controls.Add(Me.lblETThrUnit)
        Me.pETAna.Controls.Add(Me.cbTempAction)
        Me.pETAna.Controls.Add(Me.udTempThres)
        Me.pETAna.Controls.Add(Me.chTempAlarm)
        Me.pETAna.Controls.Add(Me.lbTempAlarm)
        Me.pETAna.Controls.Add(Me.gbEngTemp)
        Me.pETAna.Controls.Add(Me.gbSheltTmp)
        Me.pETAna.Location = New System.Drawing.Point(0, 109)
        Me.pETAna.Name = "pETAna"
        Me.pETAna.Size = New System.Drawing.Size(811, 283)
        Me.pETAna.TabIndex = 41
        Me.pETAna.Visible = False
        '
        'lbTempAction
        '
        Me.lbTempAction.BackColor = System.Drawing.Color.Transparent
        Me.lbTempAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbTempAction.ForeColor = System.Drawing.Color.Black
        Me.lbTempAction.Location = New System.Drawing.Point(3, 9)
        Me.lbTempAction.Name = "lbTempAction"
        Me.lbTempAction.Size = New System.Drawing.Size(200, 25)
        Me.lbTempAction.TabIndex = 30
        Me.lbTempAction.Text = "High Temperature Action"
        Me.lbTempAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTempThres
        '
        Me.lbTempThres.BackColor = System.Drawing.Color.Transparent
        Me.lbTempThres.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbTempThres.ForeColor = System.Drawing.Color.Black
        Me.lbTempThres.Location = New System.Drawing.Point(3, 41)
        Me.lbTempThres.Name = "lbTempThres"
        Me.lbTempThres.Size = New System.Drawing.Size(240, 25)
        Me.lbTempThres.TabIndex = 31
        Me.lbTempThres.Text = "High Temperature  Threshold"
        Me.lbTempThres.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblETThrUnit
        '
        Me.lblETThrUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblETThrUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblETThrUnit.ForeColor = System.Drawing.Color.Black
        Me.lblETThrUnit.Location = New System.Drawing.Point(300, 45)
        Me.lblETThrUnit.Name = "lblETThrUnit"
        Me.lblETThrUnit.Size = New System.Drawing.Size(56, 21)
        Me.lblETThrUnit.TabIndex = 36
        Me.lblETThrUnit.Text = "deg C"
        '
        'cbTempAction
        '
        Me.cbTempAction.BackColor = System.Drawing.Color.White
        Me.cbTempAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTempAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbTempAction.ForeColor = System.Drawing.Color.Black
        Me.cbTempAction.FormattingEnabled = True
        Me.cbTempAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbTempAction.Location = New System.Drawing.Point(250, 9)
        Me.cbTempAction.Name = "cbTempAction"
        Me.cbTempAction.Size = New System.Drawing.Size(120, 30)
        Me.cbTempAction.TabIndex = 33
        '
        'udTempThres
        '
        Me.udTempThres.BackColor = System.Drawing.Color.White
        Me.udTempThres.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTempThres.ForeColor = System.Drawing.Color.Black
        Me.udTempThres.Location = New System.Drawing.Point(250, 46)
        Me.udTempThres.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.udTempThres.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udTempThres.Name = "udTempThres"
        Me.udTempThres.Size = New System.Drawing.Size(49, 26)
        Me.udTempThres.TabIndex = 34
        Me.udTempThres.Value = New Decimal(New Integer() {110, 0, 0, 0})
        '
        'chTempAlarm
        '
        Me.chTempAlarm.AutoSize = True
        Me.chTempAlarm.BackColor = System.Drawing.Color.White
        Me.chTempAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chTempAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chTempAlarm.ForeColor = System.Drawing.Color.Black
        Me.chTempAlarm.Location = New System.Drawing.Point(682, 17)
        Me.chTempAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.chTempAlarm.Name = "chTempAlarm"
        Me.chTempAlarm.Size = New System.Drawing.Size(15, 14)
        Me.chTempAlarm.TabIndex = 35
        Me.chTempAlarm.UseVisualStyleBackColor = False
        '
        'lbTempAlarm
        '
        Me.lbTempAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lbTempAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbTempAlarm.ForeColor = System.Drawing.Color.Black
        Me.lbTempAlarm.Location = New System.Drawing.Point(423, 11)
        Me.lbTempAlarm.Name = "lbTempAlarm"
        Me.lbTempAlarm.Size = New System.Drawing.Size(256, 25)
        Me.lbTempAlarm.TabIndex = 32
        Me.lbTempAlarm.Text = "Engine Temp Circuit Fault Warning"
        Me.lbTempAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbEngTemp
        '
        Me.gbEngTemp.Controls.Add(Me.Label63)
        Me.gbEngTemp.Controls.Add(Me.tlAIB)
        Me.gbEngTemp.Controls.Add(Me.btETSave)
        Me.gbEngTemp.Controls.Add(Me.cbETSensors)
        Me.gbEngTemp.Location = New System.Drawing.Point(3, 81)
        Me.gbEngTemp.Name = "gbEngTemp"
        Me.gbEngTemp.Size = New System.Drawing.Size(808, 198)
        Me.gbEngTemp.TabIndex = 37
        Me.gbEngTemp.TabStop = False
        Me.gbEngTemp.Text = "Calibration Table"
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(12, 151)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(188, 25)
        Me.Label63.TabIndex = 30
        Me.Label63.Text = "Calibration File Name"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label63.Visible = False
        '
        'tlAIB
        '
        Me.tlAIB.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tlAIB.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAIB.ColumnCount = 11
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.99894!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.808026!))
        Me.tlAIB.Controls.Add(Me.tbETy1, 1, 2)
        Me.tlAIB.Controls.Add(Me.tbETx1, 1, 1)
        Me.tlAIB.Controls.Add(Me.Label13, 1, 0)
        Me.tlAIB.Controls.Add(Me.Label14, 2, 0)
        Me.tlAIB.Controls.Add(Me.Label15, 3, 0)
        Me.tlAIB.Controls.Add(Me.Label16, 4, 0)
        Me.tlAIB.Controls.Add(Me.Label17, 5, 0)
        Me.tlAIB.Controls.Add(Me.Label18, 6, 0)
        Me.tlAIB.Controls.Add(Me.Label19, 7, 0)
        Me.tlAIB.Controls.Add(Me.Label20, 8, 0)
        Me.tlAIB.Controls.Add(Me.Label21, 9, 0)
        Me.tlAIB.Controls.Add(Me.Label22, 10, 0)
        Me.tlAIB.Controls.Add(Me.Label23, 0, 1)
        Me.tlAIB.Controls.Add(Me.Label24, 0, 2)
        Me.tlAIB.Controls.Add(Me.tbETx2, 2, 1)
        Me.tlAIB.Controls.Add(Me.tbETx3, 3, 1)
        Me.tlAIB.Controls.Add(Me.tbETx4, 4, 1)
        Me.tlAIB.Controls.Add(Me.tbETx5, 5, 1)
        Me.tlAIB.Controls.Add(Me.tbETx6, 6, 1)
        Me.tlAIB.Controls.Add(Me.tbETx7, 7, 1)
        Me.tlAIB.Controls.Add(Me.tbETx8, 8, 1)
        Me.tlAIB.Controls.Add(Me.tbETx9, 9, 1)
        Me.tlAIB.Controls.Add(Me.tbETx10, 10, 1)
        Me.tlAIB.Controls.Add(Me.tbETy2, 2, 2)
        Me.tlAIB.Controls.Add(Me.tbETy3, 3, 2)
        Me.tlAIB.Controls.Add(Me.tbETy4, 4, 2)
        Me.tlAIB.Controls.Add(Me.tbETy5, 5, 2)
        Me.tlAIB.Controls.Add(Me.tbETy6, 6, 2)
        Me.tlAIB.Controls.Add(Me.tbETy7, 7, 2)
        Me.tlAIB.Controls.Add(Me.tbETy8, 8, 2)
        Me.tlAIB.Controls.Add(Me.tbETy9, 9, 2)
        Me.tlAIB.Controls.Add(Me.tbETy10, 10, 2)
        Me.tlAIB.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlAIB.ForeColor = System.Drawing.Color.Black
        Me.tlAIB.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlAIB.Location = New System.Drawing.Point(0, 27)
        Me.tlAIB.Name = "tlAIB"
        Me.tlAIB.RowCount = 3
        Me.tlAIB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlAIB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.81818!))
        Me.tlAIB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.54546!))
        Me.tlAIB.Size = New System.Drawing.Size(805, 112)
        Me.tlAIB.TabIndex = 22
        '
        'tbETy1
        '
        Me.tbETy1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETy1.BackColor = System.Drawing.Color.White
        Me.tbETy1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETy1.ForeColor = System.Drawing.Color.Black
        Me.tbETy1.Location = New System.Drawing.Point(100, 81)
        Me.tbETy1.MaxLength = 3
        Me.tbETy1.Name = "tbETy1"
        Me.tbETy1.Size = New System.Drawing.Size(62, 21)
        Me.tbETy1.TabIndex = 33
        Me.tbETy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx1
        '
        Me.tbETx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx1.BackColor = System.Drawing.Color.White
        Me.tbETx1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx1.ForeColor = System.Drawing.Color.Black
        Me.tbETx1.Location = New System.Drawing.Point(100, 44)
        Me.tbETx1.MaxLength = 4
        Me.tbETx1.Name = "tbETx1"
        Me.tbETx1.Size = New System.Drawing.Size(62, 21)
        Me.tbETx1.TabIndex = 23
        Me.tbETx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(100, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 35)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Point 1"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(170, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 35)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Point 2"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(240, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 35)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Point 3"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(310, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 35)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Point 4"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(380, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 35)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Point 5"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(450, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 35)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Point 6"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(520, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 35)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Point 7"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.Label20.Location = New System.Drawing.Point(590, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 35)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Point 8"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(660, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 35)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Point 9"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(730, 2)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 35)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Point 10"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(5, 39)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(87, 32)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "Resistance (ohm)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(5, 73)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 37)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "Temperature (Cel)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbETx2
        '
        Me.tbETx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx2.BackColor = System.Drawing.Color.White
        Me.tbETx2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx2.ForeColor = System.Drawing.Color.Black
        Me.tbETx2.Location = New System.Drawing.Point(170, 44)
        Me.tbETx2.MaxLength = 4
        Me.tbETx2.Name = "tbETx2"
        Me.tbETx2.Size = New System.Drawing.Size(62, 21)
        Me.tbETx2.TabIndex = 24
        Me.tbETx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx3
        '
        Me.tbETx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx3.BackColor = System.Drawing.Color.White
        Me.tbETx3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx3.ForeColor = System.Drawing.Color.Black
        Me.tbETx3.Location = New System.Drawing.Point(240, 44)
        Me.tbETx3.MaxLength = 4
        Me.tbETx3.Name = "tbETx3"
        Me.tbETx3.Size = New System.Drawing.Size(62, 21)
        Me.tbETx3.TabIndex = 25
        Me.tbETx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbETx4
        '
        Me.tbETx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbETx4.BackColor = System.Drawing.Color.White
        Me.tbETx4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!)
        Me.tbETx4.ForeColor = System.Drawing.Color.Black
        Me.tbETx4.Location = New System.Drawing.Point(310, 44)
        Me.tbETx4.MaxLength = 4
        Me.tbETx4.Name = "tbETx4"
        Me.tbETx4.Size = New System.Drawing.Size(62, 21)
        Me.tbETx4.TabIndex = 26
    End Sub

End Class
