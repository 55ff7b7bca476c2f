<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Module1
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.cbLanguage = New System.Windows.Forms.ComboBox()
        Me.lbLanguage = New System.Windows.Forms.Label()
        Me.cbSMode = New System.Windows.Forms.ComboBox()
        Me.lbSMode = New System.Windows.Forms.Label()
        Me.chLTest = New System.Windows.Forms.CheckBox()
        Me.lbLTest = New System.Windows.Forms.Label()
        Me.chExtEventLog = New System.Windows.Forms.CheckBox()
        Me.lbExtEventLog = New System.Windows.Forms.Label()
        Me.chDeepSleepEn = New System.Windows.Forms.CheckBox()
        Me.lbDeepSleepEn = New System.Windows.Forms.Label()
        Me.chPSave = New System.Windows.Forms.CheckBox()
        Me.lbPSave = New System.Windows.Forms.Label()
        Me.udContrast = New System.Windows.Forms.NumericUpDown()
        Me.lbContrast = New System.Windows.Forms.Label()
        Me.tbProfileId = New System.Windows.Forms.TextBox()
        Me.lbProfileId = New System.Windows.Forms.Label()
        Me.mtEngNo = New System.Windows.Forms.MaskedTextBox()
        Me.lbEngNo = New System.Windows.Forms.Label()
        Me.mtServerPh = New System.Windows.Forms.MaskedTextBox()
        Me.lbServerPh = New System.Windows.Forms.Label()
        Me.mtDealerPh = New System.Windows.Forms.MaskedTextBox()
        Me.lbDealerPh = New System.Windows.Forms.Label()
        Me.mtOwnerPh = New System.Windows.Forms.MaskedTextBox()
        Me.lbOwnerPh = New System.Windows.Forms.Label()
        Me.cbCommMode = New System.Windows.Forms.ComboBox()
        Me.lbCommMode = New System.Windows.Forms.Label()
        Me.tbMBSlave = New System.Windows.Forms.TextBox()
        Me.lbMBSlave = New System.Windows.Forms.Label()
        Me.cbMBBaudrate = New System.Windows.Forms.ComboBox()
        Me.lbMBBaudrate = New System.Windows.Forms.Label()
        Me.cbParityBit = New System.Windows.Forms.ComboBox()
        Me.lbParityBit = New System.Windows.Forms.Label()
        CType(Me.udContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.lbLanguage.AutoSize = True
        Me.lbLanguage.Location = New System.Drawing.Point(30, 33)
        Me.lbLanguage.Name = "lbLanguage"
        Me.lbLanguage.Text = "Language"
        Me.cbLanguage.Location = New System.Drawing.Point(240, 30)
        Me.cbLanguage.Name = "cbLanguage"
        Me.cbLanguage.TabIndex = 0
        Me.cbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLanguage.Size = New System.Drawing.Size(160, 24)
        Me.lbSMode.AutoSize = True
        Me.lbSMode.Location = New System.Drawing.Point(30, 73)
        Me.lbSMode.Name = "lbSMode"
        Me.lbSMode.Text = "Power On Mode"
        Me.cbSMode.Location = New System.Drawing.Point(240, 70)
        Me.cbSMode.Name = "cbSMode"
        Me.cbSMode.TabIndex = 1
        Me.cbSMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSMode.Size = New System.Drawing.Size(160, 24)
        Me.lbLTest.AutoSize = True
        Me.lbLTest.Location = New System.Drawing.Point(30, 113)
        Me.lbLTest.Name = "lbLTest"
        Me.lbLTest.Text = "Lamp Test Enable"
        Me.chLTest.Location = New System.Drawing.Point(240, 110)
        Me.chLTest.Name = "chLTest"
        Me.chLTest.TabIndex = 2
        Me.chLTest.Size = New System.Drawing.Size(20, 20)
        Me.lbExtEventLog.AutoSize = True
        Me.lbExtEventLog.Location = New System.Drawing.Point(30, 153)
        Me.lbExtEventLog.Name = "lbExtEventLog"
        Me.lbExtEventLog.Text = "Extended Event Log Enable"
        Me.chExtEventLog.Location = New System.Drawing.Point(240, 150)
        Me.chExtEventLog.Name = "chExtEventLog"
        Me.chExtEventLog.TabIndex = 3
        Me.chExtEventLog.Size = New System.Drawing.Size(20, 20)
        Me.lbDeepSleepEn.AutoSize = True
        Me.lbDeepSleepEn.Location = New System.Drawing.Point(30, 193)
        Me.lbDeepSleepEn.Name = "lbDeepSleepEn"
        Me.lbDeepSleepEn.Text = "Deep Sleep Enable"
        Me.chDeepSleepEn.Location = New System.Drawing.Point(240, 190)
        Me.chDeepSleepEn.Name = "chDeepSleepEn"
        Me.chDeepSleepEn.TabIndex = 4
        Me.chDeepSleepEn.Size = New System.Drawing.Size(20, 20)
        Me.lbPSave.AutoSize = True
        Me.lbPSave.Location = New System.Drawing.Point(30, 233)
        Me.lbPSave.Name = "lbPSave"
        Me.lbPSave.Text = "Power Save Enable"
        Me.chPSave.Location = New System.Drawing.Point(240, 230)
        Me.chPSave.Name = "chPSave"
        Me.chPSave.TabIndex = 5
        Me.chPSave.Size = New System.Drawing.Size(20, 20)
        Me.lbContrast.AutoSize = True
        Me.lbContrast.Location = New System.Drawing.Point(30, 273)
        Me.lbContrast.Name = "lbContrast"
        Me.lbContrast.Text = "Display Contrast (%)"
        Me.udContrast.Location = New System.Drawing.Point(240, 270)
        Me.udContrast.Name = "udContrast"
        Me.udContrast.TabIndex = 6
        Me.udContrast.Size = New System.Drawing.Size(70, 24)
        Me.udContrast.Value = New Decimal(New Integer() {50, 0, 0, 0})
        Me.lbProfileId.AutoSize = True
        Me.lbProfileId.Location = New System.Drawing.Point(30, 313)
        Me.lbProfileId.Name = "lbProfileId"
        Me.lbProfileId.Text = "Profile ID"
        Me.tbProfileId.Location = New System.Drawing.Point(240, 310)
        Me.tbProfileId.Name = "tbProfileId"
        Me.tbProfileId.TabIndex = 7
        Me.tbProfileId.Size = New System.Drawing.Size(160, 24)
        Me.lbEngNo.AutoSize = True
        Me.lbEngNo.Location = New System.Drawing.Point(450, 33)
        Me.lbEngNo.Name = "lbEngNo"
        Me.lbEngNo.Text = "Engine ID"
        Me.mtEngNo.Location = New System.Drawing.Point(660, 30)
        Me.mtEngNo.Name = "mtEngNo"
        Me.mtEngNo.TabIndex = 8
        Me.mtEngNo.Size = New System.Drawing.Size(160, 24)
        Me.lbServerPh.AutoSize = True
        Me.lbServerPh.Location = New System.Drawing.Point(450, 73)
        Me.lbServerPh.Name = "lbServerPh"
        Me.lbServerPh.Text = "Server Number"
        Me.mtServerPh.Location = New System.Drawing.Point(660, 70)
        Me.mtServerPh.Name = "mtServerPh"
        Me.mtServerPh.TabIndex = 9
        Me.mtServerPh.Size = New System.Drawing.Size(160, 24)
        Me.lbDealerPh.AutoSize = True
        Me.lbDealerPh.Location = New System.Drawing.Point(450, 113)
        Me.lbDealerPh.Name = "lbDealerPh"
        Me.lbDealerPh.Text = "Dealer Number"
        Me.mtDealerPh.Location = New System.Drawing.Point(660, 110)
        Me.mtDealerPh.Name = "mtDealerPh"
        Me.mtDealerPh.TabIndex = 10
        Me.mtDealerPh.Size = New System.Drawing.Size(160, 24)
        Me.lbOwnerPh.AutoSize = True
        Me.lbOwnerPh.Location = New System.Drawing.Point(450, 153)
        Me.lbOwnerPh.Name = "lbOwnerPh"
        Me.lbOwnerPh.Text = "Owner Number"
        Me.mtOwnerPh.Location = New System.Drawing.Point(660, 150)
        Me.mtOwnerPh.Name = "mtOwnerPh"
        Me.mtOwnerPh.TabIndex = 11
        Me.mtOwnerPh.Size = New System.Drawing.Size(160, 24)
        Me.lbCommMode.AutoSize = True
        Me.lbCommMode.Location = New System.Drawing.Point(450, 193)
        Me.lbCommMode.Name = "lbCommMode"
        Me.lbCommMode.Text = "Communication Mode"
        Me.cbCommMode.Location = New System.Drawing.Point(660, 190)
        Me.cbCommMode.Name = "cbCommMode"
        Me.cbCommMode.TabIndex = 12
        Me.cbCommMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCommMode.Size = New System.Drawing.Size(160, 24)
        Me.lbMBSlave.AutoSize = True
        Me.lbMBSlave.Location = New System.Drawing.Point(450, 233)
        Me.lbMBSlave.Name = "lbMBSlave"
        Me.lbMBSlave.Text = "MODBUS Slave ID"
        Me.tbMBSlave.Location = New System.Drawing.Point(660, 230)
        Me.tbMBSlave.Name = "tbMBSlave"
        Me.tbMBSlave.TabIndex = 13
        Me.tbMBSlave.Size = New System.Drawing.Size(160, 24)
        Me.lbMBBaudrate.AutoSize = True
        Me.lbMBBaudrate.Location = New System.Drawing.Point(450, 273)
        Me.lbMBBaudrate.Name = "lbMBBaudrate"
        Me.lbMBBaudrate.Text = "MODBUS Baudrate"
        Me.cbMBBaudrate.Location = New System.Drawing.Point(660, 270)
        Me.cbMBBaudrate.Name = "cbMBBaudrate"
        Me.cbMBBaudrate.TabIndex = 14
        Me.cbMBBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMBBaudrate.Size = New System.Drawing.Size(160, 24)
        Me.lbParityBit.AutoSize = True
        Me.lbParityBit.Location = New System.Drawing.Point(450, 313)
        Me.lbParityBit.Name = "lbParityBit"
        Me.lbParityBit.Text = "Parity Bit"
        Me.cbParityBit.Location = New System.Drawing.Point(660, 310)
        Me.cbParityBit.Name = "cbParityBit"
        Me.cbParityBit.TabIndex = 15
        Me.cbParityBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbParityBit.Size = New System.Drawing.Size(160, 24)
        Me.mtEngNo.Mask = "AAAAAAAAAAA"
        Me.mtServerPh.Mask = "0000000000"
        Me.mtDealerPh.Mask = "0000000000"
        Me.mtOwnerPh.Mask = "0000000000"
        Me.tbProfileId.MaxLength = 20
        Me.tbMBSlave.MaxLength = 3
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(840, 545)
        Me.Controls.Add(Me.lbLanguage)
        Me.Controls.Add(Me.cbLanguage)
        Me.Controls.Add(Me.lbSMode)
        Me.Controls.Add(Me.cbSMode)
        Me.Controls.Add(Me.lbLTest)
        Me.Controls.Add(Me.chLTest)
        Me.Controls.Add(Me.lbExtEventLog)
        Me.Controls.Add(Me.chExtEventLog)
        Me.Controls.Add(Me.lbDeepSleepEn)
        Me.Controls.Add(Me.chDeepSleepEn)
        Me.Controls.Add(Me.lbPSave)
        Me.Controls.Add(Me.chPSave)
        Me.Controls.Add(Me.lbContrast)
        Me.Controls.Add(Me.udContrast)
        Me.Controls.Add(Me.lbProfileId)
        Me.Controls.Add(Me.tbProfileId)
        Me.Controls.Add(Me.lbEngNo)
        Me.Controls.Add(Me.mtEngNo)
        Me.Controls.Add(Me.lbServerPh)
        Me.Controls.Add(Me.mtServerPh)
        Me.Controls.Add(Me.lbDealerPh)
        Me.Controls.Add(Me.mtDealerPh)
        Me.Controls.Add(Me.lbOwnerPh)
        Me.Controls.Add(Me.mtOwnerPh)
        Me.Controls.Add(Me.lbCommMode)
        Me.Controls.Add(Me.cbCommMode)
        Me.Controls.Add(Me.lbMBSlave)
        Me.Controls.Add(Me.tbMBSlave)
        Me.Controls.Add(Me.lbMBBaudrate)
        Me.Controls.Add(Me.cbMBBaudrate)
        Me.Controls.Add(Me.lbParityBit)
        Me.Controls.Add(Me.cbParityBit)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Module1"
        Me.Text = "Module"
        CType(Me.udContrast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents cbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents lbLanguage As System.Windows.Forms.Label
    Friend WithEvents cbSMode As System.Windows.Forms.ComboBox
    Friend WithEvents lbSMode As System.Windows.Forms.Label
    Friend WithEvents chLTest As System.Windows.Forms.CheckBox
    Friend WithEvents lbLTest As System.Windows.Forms.Label
    Friend WithEvents chExtEventLog As System.Windows.Forms.CheckBox
    Friend WithEvents lbExtEventLog As System.Windows.Forms.Label
    Friend WithEvents chDeepSleepEn As System.Windows.Forms.CheckBox
    Friend WithEvents lbDeepSleepEn As System.Windows.Forms.Label
    Friend WithEvents chPSave As System.Windows.Forms.CheckBox
    Friend WithEvents lbPSave As System.Windows.Forms.Label
    Friend WithEvents udContrast As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbContrast As System.Windows.Forms.Label
    Friend WithEvents tbProfileId As System.Windows.Forms.TextBox
    Friend WithEvents lbProfileId As System.Windows.Forms.Label
    Friend WithEvents mtEngNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbEngNo As System.Windows.Forms.Label
    Friend WithEvents mtServerPh As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbServerPh As System.Windows.Forms.Label
    Friend WithEvents mtDealerPh As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbDealerPh As System.Windows.Forms.Label
    Friend WithEvents mtOwnerPh As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbOwnerPh As System.Windows.Forms.Label
    Friend WithEvents cbCommMode As System.Windows.Forms.ComboBox
    Friend WithEvents lbCommMode As System.Windows.Forms.Label
    Friend WithEvents tbMBSlave As System.Windows.Forms.TextBox
    Friend WithEvents lbMBSlave As System.Windows.Forms.Label
    Friend WithEvents cbMBBaudrate As System.Windows.Forms.ComboBox
    Friend WithEvents lbMBBaudrate As System.Windows.Forms.Label
    Friend WithEvents cbParityBit As System.Windows.Forms.ComboBox
    Friend WithEvents lbParityBit As System.Windows.Forms.Label
End Class
