<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParaUpDnld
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParaUpDnld))
        Me.lbConnect = New System.Windows.Forms.Label()
        Me.pbParameters = New System.Windows.Forms.ProgressBar()
        Me.lbProfile = New System.Windows.Forms.Label()
        Me.cbProfile = New System.Windows.Forms.ComboBox()
        Me.btDnUpld = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbConnect
        '
        Me.lbConnect.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbConnect.ForeColor = System.Drawing.Color.Black
        Me.lbConnect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbConnect.Location = New System.Drawing.Point(19, 74)
        Me.lbConnect.Name = "lbConnect"
        Me.lbConnect.Size = New System.Drawing.Size(300, 37)
        Me.lbConnect.TabIndex = 0
        '
        'pbParameters
        '
        Me.pbParameters.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pbParameters.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.pbParameters.Location = New System.Drawing.Point(22, 55)
        Me.pbParameters.Name = "pbParameters"
        Me.pbParameters.Size = New System.Drawing.Size(455, 15)
        Me.pbParameters.Step = 1
        Me.pbParameters.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbParameters.TabIndex = 1
        '
        'lbProfile
        '
        Me.lbProfile.BackColor = System.Drawing.Color.Transparent
        Me.lbProfile.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbProfile.Location = New System.Drawing.Point(28, 19)
        Me.lbProfile.Name = "lbProfile"
        Me.lbProfile.Size = New System.Drawing.Size(139, 23)
        Me.lbProfile.TabIndex = 2
        Me.lbProfile.Text = "Select the profile "
        Me.lbProfile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbProfile.Visible = False
        '
        'cbProfile
        '
        Me.cbProfile.BackColor = System.Drawing.Color.Gainsboro
        Me.cbProfile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProfile.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbProfile.ForeColor = System.Drawing.Color.Black
        Me.cbProfile.FormattingEnabled = True
        Me.cbProfile.Items.AddRange(New Object() {"Please select profile", "Profile 1", "Profile 2", "Profile 3", "Profile 4", "Profile 5", "Profile 6", "Profile 7", "Profile 8", "Profile 9", "Profile 10"})
        Me.cbProfile.Location = New System.Drawing.Point(193, 19)
        Me.cbProfile.Name = "cbProfile"
        Me.cbProfile.Size = New System.Drawing.Size(142, 30)
        Me.cbProfile.TabIndex = 3
        Me.cbProfile.Visible = False
        '
        'btDnUpld
        '
        Me.btDnUpld.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btDnUpld.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btDnUpld.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btDnUpld.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btDnUpld.ForeColor = System.Drawing.Color.Black
        Me.btDnUpld.Location = New System.Drawing.Point(304, 12)
        Me.btDnUpld.Name = "btDnUpld"
        Me.btDnUpld.Size = New System.Drawing.Size(164, 37)
        Me.btDnUpld.TabIndex = 4
        Me.btDnUpld.Text = "Write To Device"
        Me.btDnUpld.UseVisualStyleBackColor = False
        '
        'frmParaUpDnld
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(496, 111)
        Me.Controls.Add(Me.lbProfile)
        Me.Controls.Add(Me.pbParameters)
        Me.Controls.Add(Me.lbConnect)
        Me.Controls.Add(Me.btDnUpld)
        Me.Controls.Add(Me.cbProfile)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(512, 150)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(512, 150)
        Me.Name = "frmParaUpDnld"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuration Writing / Reading"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbConnect As System.Windows.Forms.Label
    Friend WithEvents pbParameters As System.Windows.Forms.ProgressBar
    Friend WithEvents lbProfile As System.Windows.Forms.Label
    Friend WithEvents cbProfile As System.Windows.Forms.ComboBox
    Friend WithEvents btDnUpld As System.Windows.Forms.Button
End Class
