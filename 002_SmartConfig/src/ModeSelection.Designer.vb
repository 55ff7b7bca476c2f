<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModeSelection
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModeSelection))
        Me.lblModeSelection = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblModeSelection
        '
        Me.lblModeSelection.BackColor = System.Drawing.Color.White
        Me.lblModeSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblModeSelection.Image = My.Resources.Resources.GC2X_OBROVAN_Mode_Selection2
        Me.lblModeSelection.Location = New System.Drawing.Point(0, 0)
        Me.lblModeSelection.Name = "lblModeSelection"
        Me.lblModeSelection.Size = New System.Drawing.Size(703, 488)
        Me.lblModeSelection.TabIndex = 4
        '
        'ModeSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(703, 488)
        Me.Controls.Add(Me.lblModeSelection)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(719, 527)
        Me.MinimumSize = New System.Drawing.Size(719, 527)
        Me.Name = "ModeSelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controller Mode Selection"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblModeSelection As System.Windows.Forms.Label

End Class
