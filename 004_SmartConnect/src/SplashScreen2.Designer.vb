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
        Me.SuspendLayout()
        '
        'pbSplash
        '
        Me.pbSplash.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbSplash.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.pbSplash.ForeColor = System.Drawing.Color.DarkRed
        Me.pbSplash.Location = New System.Drawing.Point(0, 269)
        Me.pbSplash.MarqueeAnimationSpeed = 25
        Me.pbSplash.Name = "pbSplash"
        Me.pbSplash.Size = New System.Drawing.Size(489, 21)
        Me.pbSplash.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbSplash.TabIndex = 0
        '
        'SplashTimer
        '
        Me.SplashTimer.Enabled = True
        Me.SplashTimer.Interval = 1000
        '
        'SplashFormTimer
        '
        Me.SplashFormTimer.Interval = 10000
        '
        'SplashScreen2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(488, 290)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbSplash)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(488, 290)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(488, 290)
        Me.Name = "SplashScreen2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbSplash As System.Windows.Forms.ProgressBar
    Friend WithEvents SplashTimer As System.Windows.Forms.Timer
    Friend WithEvents SplashFormTimer As System.Windows.Forms.Timer
End Class
