<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmParaUpDnld
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParaUpDnld))
        Me.lbConnect = New System.Windows.Forms.Label()
        Me.pbParameters = New System.Windows.Forms.ProgressBar()
        Me.btDnUpld = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbConnect
        '
        Me.lbConnect.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbConnect.ForeColor = System.Drawing.Color.Black
        Me.lbConnect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbConnect.Location = New System.Drawing.Point(10, 88)
        Me.lbConnect.Name = "lbConnect"
        Me.lbConnect.Size = New System.Drawing.Size(363, 37)
        Me.lbConnect.TabIndex = 0
        '
        'pbParameters
        '
        Me.pbParameters.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pbParameters.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.pbParameters.Location = New System.Drawing.Point(12, 66)
        Me.pbParameters.Name = "pbParameters"
        Me.pbParameters.Size = New System.Drawing.Size(472, 17)
        Me.pbParameters.Step = 1
        Me.pbParameters.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbParameters.TabIndex = 1
        '
        'btDnUpld
        '
        Me.btDnUpld.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btDnUpld.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btDnUpld.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btDnUpld.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.btDnUpld.ForeColor = System.Drawing.Color.Black
        Me.btDnUpld.Location = New System.Drawing.Point(268, 12)
        Me.btDnUpld.Name = "btDnUpld"
        Me.btDnUpld.Size = New System.Drawing.Size(216, 37)
        Me.btDnUpld.TabIndex = 4
        Me.btDnUpld.Text = "Write To Device"
        Me.btDnUpld.UseVisualStyleBackColor = False
        '
        'frmParaUpDnld
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(496, 143)
        Me.Controls.Add(Me.pbParameters)
        Me.Controls.Add(Me.lbConnect)
        Me.Controls.Add(Me.btDnUpld)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(512, 182)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(512, 182)
        Me.Name = "frmParaUpDnld"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration Writing / Reading"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbConnect As Label
    Friend WithEvents pbParameters As ProgressBar
    Friend WithEvents btDnUpld As Button
End Class
