<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplashScreen2))
        Me.pbSplash = New System.Windows.Forms.ProgressBar()
        Me.SplashTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SplashFormTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblProgressPercentage = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'pbSplash
        '
        Me.pbSplash.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbSplash.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.pbSplash.Enabled = False
        Me.pbSplash.ForeColor = System.Drawing.Color.DarkRed
        Me.pbSplash.Location = New System.Drawing.Point(0, 267)
        Me.pbSplash.MarqueeAnimationSpeed = 25
        Me.pbSplash.Name = "pbSplash"
        Me.pbSplash.Size = New System.Drawing.Size(431, 21)
        Me.pbSplash.Step = 20
        Me.pbSplash.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbSplash.TabIndex = 0
        '
        'SplashTimer
        '
        Me.SplashTimer.Enabled = True
        Me.SplashTimer.Interval = 5000
        '
        'SplashFormTimer
        '
        Me.SplashFormTimer.Enabled = True
        Me.SplashFormTimer.Interval = 1500
        '
        'lblProgressPercentage
        '
        Me.lblProgressPercentage.BackColor = System.Drawing.SystemColors.Control
        Me.lblProgressPercentage.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblProgressPercentage.ForeColor = System.Drawing.Color.Black
        Me.lblProgressPercentage.Location = New System.Drawing.Point(437, 267)
        Me.lblProgressPercentage.Name = "lblProgressPercentage"
        Me.lblProgressPercentage.Size = New System.Drawing.Size(49, 21)
        Me.lblProgressPercentage.TabIndex = 2
        Me.lblProgressPercentage.Text = "99 %"
        Me.lblProgressPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Image = My.Resources.Resources.Priridor__Smart
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(486, 267)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(133, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 29)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Label2"
        '
        'SplashScreen2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(486, 288)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblProgressPercentage)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbSplash)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(488, 290)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(488, 290)
        Me.Name = "SplashScreen2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Maroon
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbSplash As System.Windows.Forms.ProgressBar
    Friend WithEvents SplashTimer As System.Windows.Forms.Timer
    Friend WithEvents SplashFormTimer As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblProgressPercentage As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
