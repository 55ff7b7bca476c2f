<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DevInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DevInfo))
        Me.dgvDeviceInfo = New System.Windows.Forms.DataGridView()
        CType(Me.dgvDeviceInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvDeviceInfo
        '
        Me.dgvDeviceInfo.AllowUserToAddRows = False
        Me.dgvDeviceInfo.AllowUserToDeleteRows = False
        Me.dgvDeviceInfo.AllowUserToResizeColumns = False
        Me.dgvDeviceInfo.AllowUserToResizeRows = False
        Me.dgvDeviceInfo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvDeviceInfo.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvDeviceInfo.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvDeviceInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvDeviceInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDeviceInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgvDeviceInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDeviceInfo.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDeviceInfo.Enabled = False
        Me.dgvDeviceInfo.GridColor = System.Drawing.Color.DarkGray
        Me.dgvDeviceInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgvDeviceInfo.MultiSelect = False
        Me.dgvDeviceInfo.Name = "dgvDeviceInfo"
        Me.dgvDeviceInfo.ReadOnly = True
        Me.dgvDeviceInfo.RowHeadersVisible = False
        Me.dgvDeviceInfo.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dgvDeviceInfo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvDeviceInfo.ShowCellToolTips = False
        Me.dgvDeviceInfo.ShowEditingIcon = False
        Me.dgvDeviceInfo.Size = New System.Drawing.Size(434, 203)
        Me.dgvDeviceInfo.TabIndex = 1
        '
        'DevInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 203)
        Me.Controls.Add(Me.dgvDeviceInfo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(450, 242)
        Me.MinimumSize = New System.Drawing.Size(450, 242)
        Me.Name = "DevInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Device Information"
        CType(Me.dgvDeviceInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvDeviceInfo As System.Windows.Forms.DataGridView
End Class
