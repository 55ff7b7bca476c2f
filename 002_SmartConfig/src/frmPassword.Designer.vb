<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPassword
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPassword))
        Me.pPassword = New System.Windows.Forms.Panel
        Me.txPassword = New System.Windows.Forms.TextBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.OKButtonPassword = New System.Windows.Forms.Button
        Me.pPassword.SuspendLayout()
        Me.SuspendLayout()
        '
        'pPassword
        '
        Me.pPassword.Controls.Add(Me.txPassword)
        Me.pPassword.Controls.Add(Me.lblPassword)
        Me.pPassword.Location = New System.Drawing.Point(41, 38)
        Me.pPassword.Name = "pPassword"
        Me.pPassword.Size = New System.Drawing.Size(350, 41)
        Me.pPassword.TabIndex = 32
        '
        'txPassword
        '
        Me.txPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPassword.Location = New System.Drawing.Point(208, 8)
        Me.txPassword.MaxLength = 4
        Me.txPassword.Name = "txPassword"
        Me.txPassword.Size = New System.Drawing.Size(97, 24)
        Me.txPassword.TabIndex = 2
        Me.txPassword.UseSystemPasswordChar = True
        '
        'lblPassword
        '
        Me.lblPassword.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblPassword.ForeColor = System.Drawing.Color.Black
        Me.lblPassword.Location = New System.Drawing.Point(13, 9)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(150, 25)
        Me.lblPassword.TabIndex = 1
        Me.lblPassword.Text = "Enter Password"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OKButtonPassword
        '
        Me.OKButtonPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButtonPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.OKButtonPassword.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKButtonPassword.ForeColor = System.Drawing.Color.Black
        Me.OKButtonPassword.Location = New System.Drawing.Point(343, 95)
        Me.OKButtonPassword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OKButtonPassword.Name = "OKButtonPassword"
        Me.OKButtonPassword.Size = New System.Drawing.Size(75, 26)
        Me.OKButtonPassword.TabIndex = 4
        Me.OKButtonPassword.Text = "&OK"
        Me.OKButtonPassword.UseVisualStyleBackColor = False
        '
        'frmPassword
        '
        Me.AcceptButton = Me.OKButtonPassword
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 134)
        Me.Controls.Add(Me.OKButtonPassword)
        Me.Controls.Add(Me.pPassword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Password Window"
        Me.pPassword.ResumeLayout(False)
        Me.pPassword.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pPassword As System.Windows.Forms.Panel
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents OKButtonPassword As System.Windows.Forms.Button
    Friend WithEvents txPassword As System.Windows.Forms.TextBox
End Class
