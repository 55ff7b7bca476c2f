<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdFw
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdFw))
        Me.lbSerialFind = New System.Windows.Forms.Label()
        Me.tbOpenFw = New System.Windows.Forms.TextBox()
        Me.btOpenFw = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btDownloadFw = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspb = New System.Windows.Forms.ToolStripProgressBar()
        Me.btConnect = New System.Windows.Forms.Button()
        Me.pbUpdateFirmware = New System.Windows.Forms.ProgressBar()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbSerialFind
        '
        Me.lbSerialFind.BackColor = System.Drawing.Color.Transparent
        Me.lbSerialFind.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbSerialFind.ForeColor = System.Drawing.Color.Black
        Me.lbSerialFind.Location = New System.Drawing.Point(14, 19)
        Me.lbSerialFind.Name = "lbSerialFind"
        Me.lbSerialFind.Size = New System.Drawing.Size(509, 23)
        Me.lbSerialFind.TabIndex = 0
        Me.lbSerialFind.Text = "Click to flash the latest firmware on your device"
        '
        'tbOpenFw
        '
        Me.tbOpenFw.AllowDrop = True
        Me.tbOpenFw.BackColor = System.Drawing.Color.White
        Me.tbOpenFw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbOpenFw.ForeColor = System.Drawing.Color.Black
        Me.tbOpenFw.Location = New System.Drawing.Point(12, 90)
        Me.tbOpenFw.Name = "tbOpenFw"
        Me.tbOpenFw.Size = New System.Drawing.Size(403, 22)
        Me.tbOpenFw.TabIndex = 1
        Me.tbOpenFw.Text = "Please select the firmware file to update on the device."
        Me.tbOpenFw.Visible = False
        '
        'btOpenFw
        '
        Me.btOpenFw.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btOpenFw.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btOpenFw.ForeColor = System.Drawing.Color.Black
        Me.btOpenFw.Location = New System.Drawing.Point(421, 85)
        Me.btOpenFw.Name = "btOpenFw"
        Me.btOpenFw.Size = New System.Drawing.Size(85, 31)
        Me.btOpenFw.TabIndex = 2
        Me.btOpenFw.Text = "Browse"
        Me.btOpenFw.UseVisualStyleBackColor = False
        Me.btOpenFw.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "*.hex files|*.hex|*.S19 files|*.s19"
        '
        'btDownloadFw
        '
        Me.btDownloadFw.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btDownloadFw.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btDownloadFw.ForeColor = System.Drawing.Color.Black
        Me.btDownloadFw.Location = New System.Drawing.Point(357, 94)
        Me.btDownloadFw.Name = "btDownloadFw"
        Me.btDownloadFw.Size = New System.Drawing.Size(154, 27)
        Me.btDownloadFw.TabIndex = 3
        Me.btDownloadFw.Text = "Update Firmware"
        Me.btDownloadFw.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.StatusStrip1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl, Me.tspb})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 134)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(537, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssl
        '
        Me.tssl.AutoSize = False
        Me.tssl.ForeColor = System.Drawing.Color.Black
        Me.tssl.LinkColor = System.Drawing.Color.White
        Me.tssl.Name = "tssl"
        Me.tssl.Size = New System.Drawing.Size(200, 17)
        '
        'tspb
        '
        Me.tspb.AutoSize = False
        Me.tspb.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.tspb.ForeColor = System.Drawing.Color.White
        Me.tspb.Margin = New System.Windows.Forms.Padding(220, 3, 1, 3)
        Me.tspb.Name = "tspb"
        Me.tspb.Size = New System.Drawing.Size(100, 16)
        Me.tspb.Step = 1
        Me.tspb.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'btConnect
        '
        Me.btConnect.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btConnect.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btConnect.ForeColor = System.Drawing.Color.Black
        Me.btConnect.Location = New System.Drawing.Point(31, 19)
        Me.btConnect.Name = "btConnect"
        Me.btConnect.Size = New System.Drawing.Size(112, 35)
        Me.btConnect.TabIndex = 5
        Me.btConnect.Text = "Disconnect"
        Me.btConnect.UseVisualStyleBackColor = False
        Me.btConnect.Visible = False
        '
        'pbUpdateFirmware
        '
        Me.pbUpdateFirmware.Location = New System.Drawing.Point(17, 60)
        Me.pbUpdateFirmware.Name = "pbUpdateFirmware"
        Me.pbUpdateFirmware.Size = New System.Drawing.Size(494, 23)
        Me.pbUpdateFirmware.TabIndex = 6
        '
        'frmUpdFw
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(537, 156)
        Me.Controls.Add(Me.pbUpdateFirmware)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btDownloadFw)
        Me.Controls.Add(Me.btOpenFw)
        Me.Controls.Add(Me.tbOpenFw)
        Me.Controls.Add(Me.lbSerialFind)
        Me.Controls.Add(Me.btConnect)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(553, 207)
        Me.Name = "frmUpdFw"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Firmware"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbSerialFind As System.Windows.Forms.Label
    Friend WithEvents tbOpenFw As System.Windows.Forms.TextBox
    Friend WithEvents btOpenFw As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btDownloadFw As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tspb As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents btConnect As System.Windows.Forms.Button
    Friend WithEvents pbUpdateFirmware As System.Windows.Forms.ProgressBar
End Class
