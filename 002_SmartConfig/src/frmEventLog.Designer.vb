<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEventLog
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.btnSaveLog = New System.Windows.Forms.Button()
        Me.btnEventLogPDFSave = New System.Windows.Forms.Button()
        Me.LogSaveFileDialogxml = New System.Windows.Forms.SaveFileDialog()
        Me.LogSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.GridColor = System.Drawing.Color.Gainsboro
        Me.DataGridView1.Location = New System.Drawing.Point(4, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.ShowCellToolTips = False
        Me.DataGridView1.ShowEditingIcon = False
        Me.DataGridView1.Size = New System.Drawing.Size(593, 397)
        Me.DataGridView1.TabIndex = 0
        '
        'btnSaveLog
        '
        Me.btnSaveLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnSaveLog.Location = New System.Drawing.Point(88, 415)
        Me.btnSaveLog.Name = "btnSaveLog"
        Me.btnSaveLog.Size = New System.Drawing.Size(186, 23)
        Me.btnSaveLog.TabIndex = 1
        Me.btnSaveLog.Text = "Save Event Log"
        Me.btnSaveLog.UseVisualStyleBackColor = False
        '
        'btnEventLogPDFSave
        '
        Me.btnEventLogPDFSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnEventLogPDFSave.Location = New System.Drawing.Point(337, 415)
        Me.btnEventLogPDFSave.Name = "btnEventLogPDFSave"
        Me.btnEventLogPDFSave.Size = New System.Drawing.Size(186, 23)
        Me.btnEventLogPDFSave.TabIndex = 2
        Me.btnEventLogPDFSave.Text = "Save As PDF"
        Me.btnEventLogPDFSave.UseVisualStyleBackColor = False
        '
        'LogSaveFileDialogxml
        '
        Me.LogSaveFileDialogxml.DefaultExt = "xml"
        Me.LogSaveFileDialogxml.Filter = "XML files (*.xml)|*.xml|All files (*.*)|*.*"
        Me.LogSaveFileDialogxml.RestoreDirectory = True
        Me.LogSaveFileDialogxml.Title = "Save Event Log"
        '
        'LogSaveFileDialog
        '
        Me.LogSaveFileDialog.DefaultExt = "pdf"
        Me.LogSaveFileDialog.Filter = "PDF files (*.pdf)|*.pdf|All files (*.*)|*.*"
        Me.LogSaveFileDialog.RestoreDirectory = True
        Me.LogSaveFileDialog.Title = "Save Event Log As PDF"
        '
        'frmEventLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(608, 452)
        Me.Controls.Add(Me.btnEventLogPDFSave)
        Me.Controls.Add(Me.btnSaveLog)
        Me.Controls.Add(Me.DataGridView1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEventLog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Event Log"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSaveLog As System.Windows.Forms.Button
    Friend WithEvents btnEventLogPDFSave As System.Windows.Forms.Button

    ''' <summary>
    ''' Sets the fields the readers use, each time the log is read: the record layout of the chosen
    ''' model comes from its device map (ReadProductProperties, filled by Initialise_Controls), the
    ''' internal EEPROM values and the month table are those of the controller family.
    ''' </summary>
    Private Sub SetEventLogMap()
        externalEepromEventLogAddress = ReadProductProperties.eventLogStartAddress
        eventLogTotalNumberOfEvents = ReadProductProperties.eventLogNumberOfEvents
        EXT_NO_OF_EVENTS = ReadProductProperties.eventLogNumberOfEvents
        eventLogLength = ReadProductProperties.eventLogLengthPerEvent
        ' Read_Event_8bytes fills Event_array without sizing it; the other readers size it again.
        ReDim Event_array(EXT_NO_OF_EVENTS)
        internalEepromEventLogAddress = &H14000028
        INT_EEPROM_EVENT_LOG_START_ADDR_2xSeries = &H14000028
        INT_NO_OF_EVENTS = 30
        ' Days per month in a common year, indexed 1 to 12.
        ULY = New Integer() {0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
    End Sub

    ''' <summary>
    ''' The readers show their table in the grid; the same rows go into the Shared data set that
    ''' btnSaveLog writes.
    ''' </summary>
    Private Sub DataGridView1_DataSourceChanged(sender As Object, e As EventArgs) Handles DataGridView1.DataSourceChanged
        data.Tables.Clear()
        If TypeOf DataGridView1.DataSource Is DataTable Then
            data.Tables.Add(CType(DataGridView1.DataSource, DataTable).Copy())
        ElseIf TypeOf DataGridView1.DataSource Is DataSet Then
            data.Merge(CType(DataGridView1.DataSource, DataSet))
        End If
    End Sub
End Class
