Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.tlAIG.Controls.Add(Me.tbXAnax10, 10, 1)
        Me.tlAIG.Controls.Add(Me.tbXAnay2, 2, 2)
        Me.tlAIG.Controls.Add(Me.tbXAnay3, 3, 2)
        Me.tlAIG.Controls.Add(Me.tbXAnay4, 4, 2)
        Me.tlAIG.Controls.Add(Me.tbXAnay5, 5, 2)
        Me.tlAIG.Controls.Add(Me.tbXAnay6, 6, 2)
        Me.tlAIG.Controls.Add(Me.tbXAnay7, 7, 2)
        Me.tlAIG.Controls.Add(Me.tbXAnay8, 8, 2)
        Me.tlAIG.Controls.Add(Me.tbXAnay9, 9, 2)
        Me.tlAIG.Controls.Add(Me.tbXAnay10, 10, 2)
        Me.tlAIG.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlAIG.ForeColor = System.Drawing.Color.Black
        Me.tlAIG.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlAIG.Location = New System.Drawing.Point(3, 222)
        Me.tlAIG.Name = "tlAIG"
        Me.tlAIG.RowCount = 3
        Me.tlAIG.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlAIG.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIG.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIG.Size = New System.Drawing.Size(805, 112)
        Me.tlAIG.TabIndex = 22
        '
        'tbXAnay1
        '
        Me.tbXAnay1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnay1.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnay1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnay1.ForeColor = System.Drawing.Color.Black
        Me.tbXAnay1.Location = New System.Drawing.Point(100, 81)
        Me.tbXAnay1.MaxLength = 4
        Me.tbXAnay1.Name = "tbXAnay1"
        Me.tbXAnay1.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnay1.TabIndex = 23
        Me.tbXAnay1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnax1
        '
        Me.tbXAnax1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnax1.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnax1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnax1.ForeColor = System.Drawing.Color.Black
        Me.tbXAnax1.Location = New System.Drawing.Point(100, 44)
        Me.tbXAnax1.MaxLength = 4
        Me.tbXAnax1.Name = "tbXAnax1"
        Me.tbXAnax1.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnax1.TabIndex = 23
        Me.tbXAnax1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label105
        '
        Me.Label105.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label105.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(100, 2)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(62, 35)
        Me.Label105.TabIndex = 0
        Me.Label105.Text = "Point 1"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label106.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(170, 2)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(62, 35)
        Me.Label106.TabIndex = 1
        Me.Label106.Text = "Point 2"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label107.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(240, 2)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(62, 35)
        Me.Label107.TabIndex = 2
        Me.Label107.Text = "Point 3"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label108.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(310, 2)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(62, 35)
        Me.Label108.TabIndex = 3
        Me.Label108.Text = "Point 4"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label109.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(380, 2)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(62, 35)
        Me.Label109.TabIndex = 4
        Me.Label109.Text = "Point 5"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label110.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(450, 2)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(62, 35)
        Me.Label110.TabIndex = 5
        Me.Label110.Text = "Point 6"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label111.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(520, 2)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(62, 35)
        Me.Label111.TabIndex = 6
        Me.Label111.Text = "Point 7"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label112
        '
        Me.Label112.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label112.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(590, 2)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(62, 35)
        Me.Label112.TabIndex = 7
        Me.Label112.Text = "Point 8"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label113
        '
        Me.Label113.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label113.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(660, 2)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(62, 35)
        Me.Label113.TabIndex = 8
        Me.Label113.Text = "Point 9"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label114
        '
        Me.Label114.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label114.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(730, 2)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(70, 35)
        Me.Label114.TabIndex = 9
        Me.Label114.Text = "Point 10"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label115
        '
        Me.Label115.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label115.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(5, 39)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(87, 34)
        Me.Label115.TabIndex = 10
        Me.Label115.Text = "(mAmp)"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbXAnax2
        '
        Me.tbXAnax2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnax2.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnax2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnax2.ForeColor = System.Drawing.Color.Black
        Me.tbXAnax2.Location = New System.Drawing.Point(170, 44)
        Me.tbXAnax2.MaxLength = 4
        Me.tbXAnax2.Name = "tbXAnax2"
        Me.tbXAnax2.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnax2.TabIndex = 24
        Me.tbXAnax2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnax3
        '
        Me.tbXAnax3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnax3.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnax3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnax3.ForeColor = System.Drawing.Color.Black
        Me.tbXAnax3.Location = New System.Drawing.Point(240, 44)
        Me.tbXAnax3.MaxLength = 4
        Me.tbXAnax3.Name = "tbXAnax3"
        Me.tbXAnax3.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnax3.TabIndex = 25
        Me.tbXAnax3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnax4
        '
        Me.tbXAnax4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnax4.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnax4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnax4.ForeColor = System.Drawing.Color.Black
        Me.tbXAnax4.Location = New System.Drawing.Point(310, 44)
        Me.tbXAnax4.MaxLength = 4
        Me.tbXAnax4.Name = "tbXAnax4"
        Me.tbXAnax4.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnax4.TabIndex = 26
        Me.tbXAnax4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnax5
        '
        Me.tbXAnax5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnax5.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnax5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnax5.ForeColor = System.Drawing.Color.Black
        Me.tbXAnax5.Location = New System.Drawing.Point(380, 44)
        Me.tbXAnax5.MaxLength = 4
        Me.tbXAnax5.Name = "tbXAnax5"
        Me.tbXAnax5.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnax5.TabIndex = 27
        Me.tbXAnax5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnax6
        '
        Me.tbXAnax6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnax6.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnax6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnax6.ForeColor = System.Drawing.Color.Black
        Me.tbXAnax6.Location = New System.Drawing.Point(450, 44)
        Me.tbXAnax6.MaxLength = 4
        Me.tbXAnax6.Name = "tbXAnax6"
        Me.tbXAnax6.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnax6.TabIndex = 28
        Me.tbXAnax6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnax7
        '
        Me.tbXAnax7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnax7.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnax7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnax7.ForeColor = System.Drawing.Color.Black
        Me.tbXAnax7.Location = New System.Drawing.Point(520, 44)
        Me.tbXAnax7.MaxLength = 4
        Me.tbXAnax7.Name = "tbXAnax7"
        Me.tbXAnax7.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnax7.TabIndex = 29
        Me.tbXAnax7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnax8
        '
        Me.tbXAnax8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnax8.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnax8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnax8.ForeColor = System.Drawing.Color.Black
        Me.tbXAnax8.Location = New System.Drawing.Point(590, 44)
        Me.tbXAnax8.MaxLength = 4
        Me.tbXAnax8.Name = "tbXAnax8"
        Me.tbXAnax8.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnax8.TabIndex = 30
        Me.tbXAnax8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnax9
        '
        Me.tbXAnax9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnax9.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnax9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnax9.ForeColor = System.Drawing.Color.Black
        Me.tbXAnax9.Location = New System.Drawing.Point(660, 44)
        Me.tbXAnax9.MaxLength = 4
        Me.tbXAnax9.Name = "tbXAnax9"
        Me.tbXAnax9.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnax9.TabIndex = 31
        Me.tbXAnax9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnax10
        '
        Me.tbXAnax10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnax10.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnax10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnax10.ForeColor = System.Drawing.Color.Black
        Me.tbXAnax10.Location = New System.Drawing.Point(733, 44)
        Me.tbXAnax10.MaxLength = 4
        Me.tbXAnax10.Name = "tbXAnax10"
        Me.tbXAnax10.Size = New System.Drawing.Size(64, 23)
        Me.tbXAnax10.TabIndex = 32
        Me.tbXAnax10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnay2
        '
        Me.tbXAnay2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnay2.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnay2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnay2.ForeColor = System.Drawing.Color.Black
        Me.tbXAnay2.Location = New System.Drawing.Point(170, 81)
        Me.tbXAnay2.MaxLength = 4
        Me.tbXAnay2.Name = "tbXAnay2"
        Me.tbXAnay2.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnay2.TabIndex = 33
        Me.tbXAnay2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnay3
        '
        Me.tbXAnay3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnay3.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnay3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnay3.ForeColor = System.Drawing.Color.Black
        Me.tbXAnay3.Location = New System.Drawing.Point(240, 81)
        Me.tbXAnay3.MaxLength = 4
        Me.tbXAnay3.Name = "tbXAnay3"
        Me.tbXAnay3.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnay3.TabIndex = 34
        Me.tbXAnay3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnay4
        '
        Me.tbXAnay4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnay4.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnay4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnay4.ForeColor = System.Drawing.Color.Black
        Me.tbXAnay4.Location = New System.Drawing.Point(310, 81)
        Me.tbXAnay4.MaxLength = 4
        Me.tbXAnay4.Name = "tbXAnay4"
        Me.tbXAnay4.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnay4.TabIndex = 35
        Me.tbXAnay4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnay5
        '
        Me.tbXAnay5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnay5.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnay5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnay5.ForeColor = System.Drawing.Color.Black
        Me.tbXAnay5.Location = New System.Drawing.Point(380, 81)
        Me.tbXAnay5.MaxLength = 4
        Me.tbXAnay5.Name = "tbXAnay5"
        Me.tbXAnay5.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnay5.TabIndex = 36
        Me.tbXAnay5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnay6
        '
        Me.tbXAnay6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnay6.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnay6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnay6.ForeColor = System.Drawing.Color.Black
        Me.tbXAnay6.Location = New System.Drawing.Point(450, 81)
        Me.tbXAnay6.MaxLength = 4
        Me.tbXAnay6.Name = "tbXAnay6"
        Me.tbXAnay6.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnay6.TabIndex = 37
        Me.tbXAnay6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnay7
        '
        Me.tbXAnay7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnay7.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnay7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnay7.ForeColor = System.Drawing.Color.Black
        Me.tbXAnay7.Location = New System.Drawing.Point(520, 81)
        Me.tbXAnay7.MaxLength = 4
        Me.tbXAnay7.Name = "tbXAnay7"
        Me.tbXAnay7.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnay7.TabIndex = 38
        Me.tbXAnay7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnay8
        '
        Me.tbXAnay8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnay8.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnay8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnay8.ForeColor = System.Drawing.Color.Black
        Me.tbXAnay8.Location = New System.Drawing.Point(590, 81)
        Me.tbXAnay8.MaxLength = 4
        Me.tbXAnay8.Name = "tbXAnay8"
        Me.tbXAnay8.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnay8.TabIndex = 39
        Me.tbXAnay8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnay9
        '
        Me.tbXAnay9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnay9.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnay9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnay9.ForeColor = System.Drawing.Color.Black
        Me.tbXAnay9.Location = New System.Drawing.Point(660, 81)
        Me.tbXAnay9.MaxLength = 4
        Me.tbXAnay9.Name = "tbXAnay9"
        Me.tbXAnay9.Size = New System.Drawing.Size(62, 23)
        Me.tbXAnay9.TabIndex = 40
        Me.tbXAnay9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbXAnay10
        '
        Me.tbXAnay10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbXAnay10.BackColor = System.Drawing.SystemColors.Control
        Me.tbXAnay10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXAnay10.ForeColor = System.Drawing.Color.Black
        Me.tbXAnay10.Location = New System.Drawing.Point(733, 81)
        Me.tbXAnay10.MaxLength = 4
        Me.tbXAnay10.Name = "tbXAnay10"
        Me.tbXAnay10.Size = New System.Drawing.Size(64, 23)
        Me.tbXAnay10.TabIndex = 41
        Me.tbXAnay10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tpYmAmp
        '
        Me.tpYmAmp.Controls.Add(Me.pAIH)
        Me.tpYmAmp.Location = New System.Drawing.Point(4, 31)
        Me.tpYmAmp.Name = "tpYmAmp"
        Me.tpYmAmp.Size = New System.Drawing.Size(832, 510)
        Me.tpYmAmp.TabIndex = 7
        Me.tpYmAmp.Text = "Y -4 - 20mAmp"
        Me.tpYmAmp.UseVisualStyleBackColor = True
        '
        'pAIH
        '
        Me.pAIH.BackColor = System.Drawing.Color.White
        Me.pAIH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAIH.Controls.Add(Me.NumericUpDown2)
        Me.pAIH.Controls.Add(Me.ComboBox2)
        Me.pAIH.Controls.Add(Me.Label123)
        Me.pAIH.Controls.Add(Me.Label135)
        Me.pAIH.Controls.Add(Me.cbYAlarm)
        Me.pAIH.Controls.Add(Me.udYThreshold)
        Me.pAIH.Controls.Add(Me.cbYAction)
        Me.pAIH.Controls.Add(Me.Label138)
        Me.pAIH.Controls.Add(Me.Label139)
        Me.pAIH.Controls.Add(Me.Label140)
        Me.pAIH.Controls.Add(Me.Label61)
        Me.pAIH.Controls.Add(Me.btYAnaSave)
        Me.pAIH.Controls.Add(Me.cbYAnaSensors)
        Me.pAIH.Controls.Add(Me.cbAIHSource)
        Me.pAIH.Controls.Add(Me.Label117)
        Me.pAIH.Controls.Add(Me.Label118)
        Me.pAIH.Controls.Add(Me.tlAIH)
        Me.pAIH.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pAIH.ForeColor = System.Drawing.Color.Black
        Me.pAIH.Location = New System.Drawing.Point(7, 65)
        Me.pAIH.Name = "pAIH"
        Me.pAIH.Size = New System.Drawing.Size(813, 397)
        Me.pAIH.TabIndex = 26
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.BackColor = System.Drawing.Color.White
        Me.NumericUpDown2.DecimalPlaces = 1
        Me.NumericUpDown2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown2.Location = New System.Drawing.Point(613, 144)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(51, 26)
        Me.NumericUpDown2.TabIndex = 35
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.White
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.ComboBox2.Location = New System.Drawing.Point(613, 108)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(120, 30)
        Me.ComboBox2.TabIndex = 34
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.White
        Me.Label123.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(417, 144)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(152, 25)
        Me.Label123.TabIndex = 33
        Me.Label123.Text = "Low Threshold"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.White
        Me.Label135.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Location = New System.Drawing.Point(417, 108)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(152, 25)
        Me.Label135.TabIndex = 32
        Me.Label135.Text = " Action"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbYAlarm
        '
        Me.cbYAlarm.AutoSize = True
        Me.cbYAlarm.BackColor = System.Drawing.Color.White
        Me.cbYAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbYAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbYAlarm.ForeColor = System.Drawing.Color.Black
        Me.cbYAlarm.Location = New System.Drawing.Point(211, 183)
        Me.cbYAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.cbYAlarm.Name = "cbYAlarm"
        Me.cbYAlarm.Size = New System.Drawing.Size(15, 14)
        Me.cbYAlarm.TabIndex = 31
        Me.cbYAlarm.UseVisualStyleBackColor = False
        '
        'udYThreshold
        '
        Me.udYThreshold.BackColor = System.Drawing.Color.White
        Me.udYThreshold.DecimalPlaces = 1
        Me.udYThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udYThreshold.ForeColor = System.Drawing.Color.Black
        Me.udYThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udYThreshold.Location = New System.Drawing.Point(211, 138)
        Me.udYThreshold.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udYThreshold.Name = "udYThreshold"
        Me.udYThreshold.Size = New System.Drawing.Size(51, 26)
        Me.udYThreshold.TabIndex = 30
        Me.udYThreshold.Value = New Decimal(New Integer() {12, 0, 0, 65536})
        '
        'cbYAction
        '
        Me.cbYAction.BackColor = System.Drawing.Color.White
        Me.cbYAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbYAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbYAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbYAction.ForeColor = System.Drawing.Color.Black
        Me.cbYAction.FormattingEnabled = True
        Me.cbYAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbYAction.Location = New System.Drawing.Point(211, 106)
        Me.cbYAction.Name = "cbYAction"
        Me.cbYAction.Size = New System.Drawing.Size(120, 30)
        Me.cbYAction.TabIndex = 29
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.White
        Me.Label138.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Location = New System.Drawing.Point(15, 177)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(240, 25)
        Me.Label138.TabIndex = 28
        Me.Label138.Text = "Open Circuit  Alarm"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.White
        Me.Label139.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.Location = New System.Drawing.Point(15, 138)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(152, 25)
        Me.Label139.TabIndex = 27
        Me.Label139.Text = " Threshold"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.White
        Me.Label140.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(15, 106)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(152, 25)
        Me.Label140.TabIndex = 26
        Me.Label140.Text = " Action"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.White
        Me.Label61.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(408, 58)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(188, 25)
        Me.Label61.TabIndex = 25
        Me.Label61.Text = "Calibration File Name"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btYAnaSave
        '
        Me.btYAnaSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btYAnaSave.Enabled = False
        Me.btYAnaSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btYAnaSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btYAnaSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btYAnaSave.ForeColor = System.Drawing.Color.White
        Me.btYAnaSave.Location = New System.Drawing.Point(711, 340)
        Me.btYAnaSave.Name = "btYAnaSave"
        Me.btYAnaSave.Size = New System.Drawing.Size(75, 35)
        Me.btYAnaSave.TabIndex = 24
        Me.btYAnaSave.Text = "Save..."
        Me.btYAnaSave.UseVisualStyleBackColor = False
        '
        'cbYAnaSensors
        '
        Me.cbYAnaSensors.BackColor = System.Drawing.SystemColors.Control
        Me.cbYAnaSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbYAnaSensors.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbYAnaSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbYAnaSensors.ForeColor = System.Drawing.Color.Black
        Me.cbYAnaSensors.FormattingEnabled = True
        Me.cbYAnaSensors.Location = New System.Drawing.Point(613, 58)
        Me.cbYAnaSensors.Name = "cbYAnaSensors"
        Me.cbYAnaSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbYAnaSensors.TabIndex = 23
        '
        'cbAIHSource
        '
        Me.cbAIHSource.BackColor = System.Drawing.SystemColors.Control
        Me.cbAIHSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAIHSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbAIHSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbAIHSource.ForeColor = System.Drawing.Color.Black
        Me.cbAIHSource.FormattingEnabled = True
        Me.cbAIHSource.Items.AddRange(New Object() {"Not used", "Analog Input Y (4-20mA)"})
        Me.cbAIHSource.Location = New System.Drawing.Point(156, 58)
        Me.cbAIHSource.Name = "cbAIHSource"
        Me.cbAIHSource.Size = New System.Drawing.Size(200, 30)
        Me.cbAIHSource.TabIndex = 2
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.White
        Me.Label117.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(11, 62)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(99, 25)
        Me.Label117.TabIndex = 1
        Me.Label117.Text = "Use Input As"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label118.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label118.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Location = New System.Drawing.Point(0, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(811, 50)
        Me.Label118.TabIndex = 0
        Me.Label118.Text = "Analog Input Y (4-20mA)"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlAIH
        '
        Me.tlAIH.BackColor = System.Drawing.Color.White
        Me.tlAIH.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAIH.ColumnCount = 11
        Me.tlAIH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.99894!))
        Me.tlAIH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.799227!))
        Me.tlAIH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.808026!))
        Me.tlAIH.Controls.Add(Me.tbYAnay1, 1, 2)
        Me.tlAIH.Controls.Add(Me.tbYAnax1, 1, 1)
        Me.tlAIH.Controls.Add(Me.Label124, 1, 0)
        Me.tlAIH.Controls.Add(Me.Label125, 2, 0)
        Me.tlAIH.Controls.Add(Me.Label126, 3, 0)
        Me.tlAIH.Controls.Add(Me.Label127, 4, 0)
        Me.tlAIH.Controls.Add(Me.Label128, 5, 0)
        Me.tlAIH.Controls.Add(Me.Label129, 6, 0)
        Me.tlAIH.Controls.Add(Me.Label130, 7, 0)
        Me.tlAIH.Controls.Add(Me.Label131, 8, 0)
        Me.tlAIH.Controls.Add(Me.Label132, 9, 0)
        Me.tlAIH.Controls.Add(Me.Label133, 10, 0)
        Me.tlAIH.Controls.Add(Me.Label134, 0, 1)
        Me.tlAIH.Controls.Add(Me.tbYAnax2, 2, 1)
        Me.tlAIH.Controls.Add(Me.tbYAnax3, 3, 1)
        Me.tlAIH.Controls.Add(Me.tbYAnax4, 4, 1)
        Me.tlAIH.Controls.Add(Me.tbYAnax5, 5, 1)
        Me.tlAIH.Controls.Add(Me.tbYAnax6, 6, 1)
        Me.tlAIH.Controls.Add(Me.tbYAnax7, 7, 1)
        Me.tlAIH.Controls.Add(Me.tbYAnax8, 8, 1)
        Me.tlAIH.Controls.Add(Me.tbYAnax9, 9, 1)
        Me.tlAIH.Controls.Add(Me.tbYAnax10, 10, 1)
        Me.tlAIH.Controls.Add(Me.tbYAnay2, 2, 2)
        Me.tlAIH.Controls.Add(Me.tbYAnay3, 3, 2)
        Me.tlAIH.Controls.Add(Me.tbYAnay4, 4, 2)
        Me.tlAIH.Controls.Add(Me.tbYAnay5, 5, 2)
        Me.tlAIH.Controls.Add(Me.tbYAnay6, 6, 2)
        Me.tlAIH.Controls.Add(Me.tbYAnay7, 7, 2)
        Me.tlAIH.Controls.Add(Me.tbYAnay8, 8, 2)
        Me.tlAIH.Controls.Add(Me.tbYAnay9, 9, 2)
        Me.tlAIH.Controls.Add(Me.tbYAnay10, 10, 2)
        Me.tlAIH.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlAIH.ForeColor = System.Drawing.Color.Black
        Me.tlAIH.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlAIH.Location = New System.Drawing.Point(3, 222)
        Me.tlAIH.Name = "tlAIH"
        Me.tlAIH.RowCount = 3
        Me.tlAIH.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlAIH.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIH.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlAIH.Size = New System.Drawing.Size(805, 112)
        Me.tlAIH.TabIndex = 22
        '
        'tbYAnay1
        '
        Me.tbYAnay1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnay1.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnay1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnay1.ForeColor = System.Drawing.Color.Black
        Me.tbYAnay1.Location = New System.Drawing.Point(100, 81)
        Me.tbYAnay1.MaxLength = 4
        Me.tbYAnay1.Name = "tbYAnay1"
        Me.tbYAnay1.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnay1.TabIndex = 23
        Me.tbYAnay1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnax1
        '
        Me.tbYAnax1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnax1.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnax1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnax1.ForeColor = System.Drawing.Color.Black
        Me.tbYAnax1.Location = New System.Drawing.Point(100, 44)
        Me.tbYAnax1.MaxLength = 4
        Me.tbYAnax1.Name = "tbYAnax1"
        Me.tbYAnax1.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnax1.TabIndex = 23
        Me.tbYAnax1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label124
        '
        Me.Label124.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label124.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(100, 2)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(62, 35)
        Me.Label124.TabIndex = 0
        Me.Label124.Text = "Point 1"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label125
        '
        Me.Label125.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label125.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(170, 2)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(62, 35)
        Me.Label125.TabIndex = 1
        Me.Label125.Text = "Point 2"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label126
        '
        Me.Label126.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label126.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(240, 2)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(62, 35)
        Me.Label126.TabIndex = 2
        Me.Label126.Text = "Point 3"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label127.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(310, 2)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(62, 35)
        Me.Label127.TabIndex = 3
        Me.Label127.Text = "Point 4"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label128.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(380, 2)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(62, 35)
        Me.Label128.TabIndex = 4
        Me.Label128.Text = "Point 5"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label129.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(450, 2)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(62, 35)
        Me.Label129.TabIndex = 5
        Me.Label129.Text = "Point 6"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label130
        '
        Me.Label130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label130.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(520, 2)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(62, 35)
        Me.Label130.TabIndex = 6
        Me.Label130.Text = "Point 7"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label131
        '
        Me.Label131.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label131.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(590, 2)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(62, 35)
        Me.Label131.TabIndex = 7
        Me.Label131.Text = "Point 8"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label132.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(660, 2)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(62, 35)
        Me.Label132.TabIndex = 8
        Me.Label132.Text = "Point 9"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label133
        '
        Me.Label133.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label133.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(730, 2)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(70, 35)
        Me.Label133.TabIndex = 9
        Me.Label133.Text = "Point 10"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label134.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(5, 39)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(87, 34)
        Me.Label134.TabIndex = 10
        Me.Label134.Text = "Current (mAmp)"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbYAnax2
        '
        Me.tbYAnax2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnax2.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnax2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnax2.ForeColor = System.Drawing.Color.Black
        Me.tbYAnax2.Location = New System.Drawing.Point(170, 44)
        Me.tbYAnax2.MaxLength = 4
        Me.tbYAnax2.Name = "tbYAnax2"
        Me.tbYAnax2.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnax2.TabIndex = 24
        Me.tbYAnax2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnax3
        '
        Me.tbYAnax3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnax3.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnax3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnax3.ForeColor = System.Drawing.Color.Black
        Me.tbYAnax3.Location = New System.Drawing.Point(240, 44)
        Me.tbYAnax3.MaxLength = 4
        Me.tbYAnax3.Name = "tbYAnax3"
        Me.tbYAnax3.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnax3.TabIndex = 25
        Me.tbYAnax3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnax4
        '
        Me.tbYAnax4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnax4.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnax4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnax4.ForeColor = System.Drawing.Color.Black
        Me.tbYAnax4.Location = New System.Drawing.Point(310, 44)
        Me.tbYAnax4.MaxLength = 4
        Me.tbYAnax4.Name = "tbYAnax4"
        Me.tbYAnax4.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnax4.TabIndex = 26
        Me.tbYAnax4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnax5
        '
        Me.tbYAnax5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnax5.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnax5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnax5.ForeColor = System.Drawing.Color.Black
        Me.tbYAnax5.Location = New System.Drawing.Point(380, 44)
        Me.tbYAnax5.MaxLength = 4
        Me.tbYAnax5.Name = "tbYAnax5"
        Me.tbYAnax5.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnax5.TabIndex = 27
        Me.tbYAnax5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnax6
        '
        Me.tbYAnax6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnax6.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnax6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnax6.ForeColor = System.Drawing.Color.Black
        Me.tbYAnax6.Location = New System.Drawing.Point(450, 44)
        Me.tbYAnax6.MaxLength = 4
        Me.tbYAnax6.Name = "tbYAnax6"
        Me.tbYAnax6.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnax6.TabIndex = 28
        Me.tbYAnax6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnax7
        '
        Me.tbYAnax7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnax7.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnax7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnax7.ForeColor = System.Drawing.Color.Black
        Me.tbYAnax7.Location = New System.Drawing.Point(520, 44)
        Me.tbYAnax7.MaxLength = 4
        Me.tbYAnax7.Name = "tbYAnax7"
        Me.tbYAnax7.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnax7.TabIndex = 29
        Me.tbYAnax7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnax8
        '
        Me.tbYAnax8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnax8.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnax8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnax8.ForeColor = System.Drawing.Color.Black
        Me.tbYAnax8.Location = New System.Drawing.Point(590, 44)
        Me.tbYAnax8.MaxLength = 4
        Me.tbYAnax8.Name = "tbYAnax8"
        Me.tbYAnax8.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnax8.TabIndex = 30
        Me.tbYAnax8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnax9
        '
        Me.tbYAnax9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnax9.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnax9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnax9.ForeColor = System.Drawing.Color.Black
        Me.tbYAnax9.Location = New System.Drawing.Point(660, 44)
        Me.tbYAnax9.MaxLength = 4
        Me.tbYAnax9.Name = "tbYAnax9"
        Me.tbYAnax9.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnax9.TabIndex = 31
        Me.tbYAnax9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnax10
        '
        Me.tbYAnax10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnax10.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnax10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnax10.ForeColor = System.Drawing.Color.Black
        Me.tbYAnax10.Location = New System.Drawing.Point(733, 44)
        Me.tbYAnax10.MaxLength = 4
        Me.tbYAnax10.Name = "tbYAnax10"
        Me.tbYAnax10.Size = New System.Drawing.Size(64, 23)
        Me.tbYAnax10.TabIndex = 32
        Me.tbYAnax10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnay2
        '
        Me.tbYAnay2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnay2.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnay2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnay2.ForeColor = System.Drawing.Color.Black
        Me.tbYAnay2.Location = New System.Drawing.Point(170, 81)
        Me.tbYAnay2.MaxLength = 4
        Me.tbYAnay2.Name = "tbYAnay2"
        Me.tbYAnay2.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnay2.TabIndex = 33
        Me.tbYAnay2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnay3
        '
        Me.tbYAnay3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnay3.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnay3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnay3.ForeColor = System.Drawing.Color.Black
        Me.tbYAnay3.Location = New System.Drawing.Point(240, 81)
        Me.tbYAnay3.MaxLength = 4
        Me.tbYAnay3.Name = "tbYAnay3"
        Me.tbYAnay3.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnay3.TabIndex = 34
        Me.tbYAnay3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnay4
        '
        Me.tbYAnay4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnay4.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnay4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnay4.ForeColor = System.Drawing.Color.Black
        Me.tbYAnay4.Location = New System.Drawing.Point(310, 81)
        Me.tbYAnay4.MaxLength = 4
        Me.tbYAnay4.Name = "tbYAnay4"
        Me.tbYAnay4.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnay4.TabIndex = 35
        Me.tbYAnay4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnay5
        '
        Me.tbYAnay5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnay5.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnay5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnay5.ForeColor = System.Drawing.Color.Black
        Me.tbYAnay5.Location = New System.Drawing.Point(380, 81)
        Me.tbYAnay5.MaxLength = 4
        Me.tbYAnay5.Name = "tbYAnay5"
        Me.tbYAnay5.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnay5.TabIndex = 36
        Me.tbYAnay5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnay6
        '
        Me.tbYAnay6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnay6.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnay6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnay6.ForeColor = System.Drawing.Color.Black
        Me.tbYAnay6.Location = New System.Drawing.Point(450, 81)
        Me.tbYAnay6.MaxLength = 4
        Me.tbYAnay6.Name = "tbYAnay6"
        Me.tbYAnay6.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnay6.TabIndex = 37
        Me.tbYAnay6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnay7
        '
        Me.tbYAnay7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnay7.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnay7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnay7.ForeColor = System.Drawing.Color.Black
        Me.tbYAnay7.Location = New System.Drawing.Point(520, 81)
        Me.tbYAnay7.MaxLength = 4
        Me.tbYAnay7.Name = "tbYAnay7"
        Me.tbYAnay7.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnay7.TabIndex = 38
        Me.tbYAnay7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnay8
        '
        Me.tbYAnay8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnay8.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnay8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnay8.ForeColor = System.Drawing.Color.Black
        Me.tbYAnay8.Location = New System.Drawing.Point(590, 81)
        Me.tbYAnay8.MaxLength = 4
        Me.tbYAnay8.Name = "tbYAnay8"
        Me.tbYAnay8.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnay8.TabIndex = 39
        Me.tbYAnay8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnay9
        '
        Me.tbYAnay9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnay9.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnay9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnay9.ForeColor = System.Drawing.Color.Black
        Me.tbYAnay9.Location = New System.Drawing.Point(660, 81)
        Me.tbYAnay9.MaxLength = 4
        Me.tbYAnay9.Name = "tbYAnay9"
        Me.tbYAnay9.Size = New System.Drawing.Size(62, 23)
        Me.tbYAnay9.TabIndex = 40
        Me.tbYAnay9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbYAnay10
        '
        Me.tbYAnay10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbYAnay10.BackColor = System.Drawing.SystemColors.Control
        Me.tbYAnay10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYAnay10.ForeColor = System.Drawing.Color.Black
        Me.tbYAnay10.Location = New System.Drawing.Point(733, 81)
        Me.tbYAnay10.MaxLength = 4
        Me.tbYAnay10.Name = "tbYAnay10"
        Me.tbYAnay10.Size = New System.Drawing.Size(64, 23)
        Me.tbYAnay10.TabIndex = 41
        Me.tbYAnay10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tpZVolt
        '
        Me.tpZVolt.Controls.Add(Me.pAII)
        Me.tpZVolt.Location = New System.Drawing.Point(4, 31)
        Me.tpZVolt.Name = "tpZVolt"
        Me.tpZVolt.Size = New System.Drawing.Size(832, 510)
        Me.tpZVolt.TabIndex = 8
        Me.tpZVolt.Text = "Z- Volt Input"
        Me.tpZVolt.UseVisualStyleBackColor = True
        '
        'pAII
        '
        Me.pAII.BackColor = System.Drawing.Color.White
        Me.pAII.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAII.Controls.Add(Me.cbZAlarm)
        Me.pAII.Controls.Add(Me.udZThreshold)
        Me.pAII.Controls.Add(Me.cbZAction)
        Me.pAII.Controls.Add(Me.Label141)
        Me.pAII.Controls.Add(Me.Label142)
        Me.pAII.Controls.Add(Me.Label154)
        Me.pAII.Controls.Add(Me.Label62)
        Me.pAII.Controls.Add(Me.btZVoltSave)
        Me.pAII.Controls.Add(Me.cbZVoltSensors)
        Me.pAII.Controls.Add(Me.cbAIISource)
        Me.pAII.Controls.Add(Me.Label136)
        Me.pAII.Controls.Add(Me.Label137)
        Me.pAII.Controls.Add(Me.tlAII)
        Me.pAII.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pAII.ForeColor = System.Drawing.Color.Black
        Me.pAII.Location = New System.Drawing.Point(7, 65)
        Me.pAII.Name = "pAII"
        Me.pAII.Size = New System.Drawing.Size(813, 397)
        Me.pAII.TabIndex = 26
        '
        'cbZAlarm
        '
        Me.cbZAlarm.AutoSize = True
        Me.cbZAlarm.BackColor = System.Drawing.SystemColors.Control
        Me.cbZAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbZAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbZAlarm.ForeColor = System.Drawing.Color.Black
        Me.cbZAlarm.Location = New System.Drawing.Point(262, 183)
        Me.cbZAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.cbZAlarm.Name = "cbZAlarm"
        Me.cbZAlarm.Size = New System.Drawing.Size(15, 14)
        Me.cbZAlarm.TabIndex = 31
        Me.cbZAlarm.UseVisualStyleBackColor = False
        '
        'udZThreshold
        '
        Me.udZThreshold.BackColor = System.Drawing.SystemColors.Control
        Me.udZThreshold.DecimalPlaces = 1
        Me.udZThreshold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udZThreshold.ForeColor = System.Drawing.Color.Black
        Me.udZThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udZThreshold.Location = New System.Drawing.Point(262, 145)
        Me.udZThreshold.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udZThreshold.Name = "udZThreshold"
        Me.udZThreshold.Size = New System.Drawing.Size(51, 26)
        Me.udZThreshold.TabIndex = 30
        Me.udZThreshold.Value = New Decimal(New Integer() {12, 0, 0, 65536})
        '
        'cbZAction
        '
        Me.cbZAction.BackColor = System.Drawing.SystemColors.Control
        Me.cbZAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbZAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbZAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbZAction.ForeColor = System.Drawing.Color.Black
        Me.cbZAction.FormattingEnabled = True
        Me.cbZAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
    End Sub
End Class
