' Runs the main form's startup and shutdown. On load, the device name from CallingClass is passed
' to NewProductSelected. A name it recognises sets Parameter_set and the product labels directly.
' Any other name reads the XML file at CallingClass.path into DataSet_string and infers
' Parameter_set from the first table's name. Load then reads three calibration files, embeds the
' panel forms in lbMain, and either builds the data table from a file or starts a new
' configuration. The flags f_open_file, f_save_changes and f_new_file carry state between these
' steps and the closing handler, which asks to save or confirm exit before closing the serial port
' com1.
Imports System.IO.Ports
Imports System.IO
Imports Microsoft.Win32
Imports System.Drawing.Printing      '+++++ added for printing using code
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Global variables for storing data


    '+++++++++++++++++++++++++++++++++++++++++++++++++
    'Sub to detect New Product Selected
    Sub NewProductSelected()
        ' new_product_selected records whether the device name matched a known model; False sends
        ' control to the file-opening branch after the Select.
        Dim new_product_selected As Boolean = False
        ' Each matched case sets Parameter_set, the status text, the combo selection and the
        ' product label, then focuses frmStart.lblStart; a case listing two or three names maps
        ' all of them to one parameter set.
        Select Case selectedDevice
            Case "GC1211/12"
                Parameter_set = 11
                tsslVersion.Text = "V1.1"
                cbProdSelect.SelectedItem = "GC1211"
                lblProdDisp.Text = "GC1211/12"
                new_product_selected = True
                frmStart.lblStart.Focus()
            Case "GC1201/02/03"
                Parameter_set = 10
                tsslVersion.Text = "GC1201/02/03"
                cbProdSelect.SelectedItem = "GC1201"
                lblProdDisp.Text = "GC1201/02/03"
                new_product_selected = True
                frmStart.lblStart.Focus()
            Case "GC901"
                Parameter_set = 101
                tsslVersion.Text = "GC901"
                cbProdSelect.SelectedItem = "GC901"
                lblProdDisp.Text = "GC901"
                new_product_selected = True
                frmStart.lblStart.Focus()
            Case "GC1211 (R4.0)/12 (R2.0)"
                Parameter_set = 112
                tsslVersion.Text = "GC1211"
                cbProdSelect.SelectedItem = "GC1211"
                lblProdDisp.Text = "GC1211 (R4.0)/12 (R2.0)"
                new_product_selected = True
                frmStart.lblStart.Focus()
            Case "GC1201 (R3.0)/02 (R7.0)/03 (R1.0)"
                Parameter_set = 102
                tsslVersion.Text = "GC1201 (R3.0)/02 (R7.0)/03 (R1.0)"
                cbProdSelect.SelectedItem = "GC1201"
                lblProdDisp.Text = "GC1201 (R3.0)/02 (R7.0)/03 (R1.0)"
                new_product_selected = True
                frmStart.lblStart.Focus()
            Case "GC1201 (R4.0)/GC1202 (R8.0)/GC1203 (R2.0)"
                Parameter_set = 103
                tsslVersion.Text = "GC1201"
                cbProdSelect.SelectedItem = "GC1201"
                lblProdDisp.Text = "GC1201 (R4.0)/GC1202 (R8.0)/GC1203 (R2.0)"
                new_product_selected = True
                frmStart.lblStart.Focus()
            Case "GC1211 (R5.0)", "GC1212 (R3.0)"
                Parameter_set = 113
                tsslVersion.Text = "GC1211 (R5.0)/GC1212 (R3.0)"
                cbProdSelect.SelectedItem = "GC1211"
                lblProdDisp.Text = "GC1211 (R5.0)/GC1212 (R3.0)"
                new_product_selected = True
                frmStart.lblStart.Focus()
            Case "GC1211 (R6.0)", "GC1212 (R4.0)", "GC1213 (R2.0)"
                ' From here on the parameter set is identified by a string rather than a number,
                ' and the table-name checks further down assign the same strings.
                Parameter_set = "GC1211_R6"
                tsslVersion.Text = "GC1211 (R6.0)/GC1212 (R4.0)/GC1213 (R2.0)"
                cbProdSelect.SelectedItem = "GC1211"
                lblProdDisp.Text = "GC1211 (R6.0)/GC1212 (R4.0)/GC1213 (R2.0)"
                new_product_selected = True
                frmStart.lblStart.Focus()


            Case "GC1111 (R1.0)"
                Parameter_set = "GC1111_R1"
                tsslVersion.Text = "GC1111 (R1.0)"
                cbProdSelect.SelectedItem = "GC1111"
                lblProdDisp.Text = "GC1111 (R1.0)"
                new_product_selected = True
                frmStart.lblStart.Focus()


            ' Any unmatched name lands here, including the value Load assigns when the program is
            ' started with a file argument.
            Case Else
                new_product_selected = False
        End Select
        '-----------------------------------------------------------------
        'Open Screen if selected by user
        If new_product_selected = False Then
            ' f_open_file tells frmMain_Load to build the data table from filename instead of
            ' starting a new configuration.
            f_open_file = True
            ' Clearing first keeps ReadXml from merging this file's tables and rows into those of
            ' an earlier file.
            DataSet_string.Clear()
            filename = CallingClass.path
            Try
                ' A missing or unparseable file ends the sub with a message, leaving f_open_file
                ' True and f_OpenScreenCmd unchanged.
                DataSet_string.ReadXml(filename)
                frmStart.lblStart.Focus()
            Catch ex As Exception

                MsgBox("Requested file does not exist or error in reading the file.", MsgBoxStyle.Exclamation)
                Exit Sub
            End Try
            ' ReadXml can succeed yet yield no tables, and Tables.Item(0) below would then throw.
            If DataSet_string.Tables.Count = 0 Then
                MsgBox("Requested file does not exist or error in reading the file.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            'get the table name for identifying parameter set of entered model
            Dim tbl_name As String = DataSet_string.Tables.Item(0).TableName
            ' The first table's name picks the parameter set; for example, a table named
            ' "ParameterSet_v1_13" gives Parameter_set 113. A name matching none of these leaves
            ' Parameter_set and the labels as they were, but f_OpenScreenCmd is still set. This
            ' branch does not touch cbProdSelect.
            If tbl_name.Equals("Parameter_set_v1_0") Then

                Parameter_set = 10
                tsslVersion.Text = "GC1201/02/03"
                lblProdDisp.Text = "GC1201/02/03"
            ElseIf tbl_name.Equals("ParameterSet_v1_03") Then

                Parameter_set = 103
                tsslVersion.Text = "GC 1201 (R4.0)/02 (R8.0)/03 (R2.0)"
                lblProdDisp.Text = "GC 1201 (R4.0)/02 (R8.0)/03 (R2.0)"
            ElseIf tbl_name.Equals("Parameter_set_v1_1") Then

                Parameter_set = 11
                tsslVersion.Text = "GC1211/12"
                lblProdDisp.Text = "GC1211/12"
            ElseIf tbl_name.Equals("ParameterSet_v1_13") Then

                Parameter_set = 113
                tsslVersion.Text = "GC1211 (R5.0)/GC1212 (R3.0)"
                lblProdDisp.Text = "GC1211 (R5.0)/GC1212 (R3.0)"
            ElseIf tbl_name.Equals("ParameterSet_GC1211R6") Then
                Parameter_set = "GC1211_R6"
                tsslVersion.Text = "GC1211 (R6.0)/GC1212 (R4.0)/GC1213 (R2.0)"
                lblProdDisp.Text = "GC1211 (R6.0)/GC1212 (R4.0)/GC1213 (R2.0)"
            ElseIf tbl_name.Equals("ParameterSet_GC1111R1") Then
                Parameter_set = "GC1111_R1"
                tsslVersion.Text = "GC1111 (R1.0)"
                lblProdDisp.Text = "GC1111 (R1.0)"
            End If
            ' f_OpenScreenCmd is set only on the file path, and only after a file with at least
            ' one table was read.
            f_OpenScreenCmd = True
        End If
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++


    '+++++++++++++++++++++++++++++++++++++++++++++++++
    'Closing Event
    Private Sub frmMaIN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' With f_save_changes set, the user is asked whether to save; otherwise they are only
        ' asked to confirm exit.
        If f_save_changes = True Then
            Counter_response = MsgBox("Configuration file has been modified." & vbCrLf & "Would you like to save it?", _
                                          MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore)
            If Counter_response = MsgBoxResult.Yes Then
                SaveFile()
                Application.ExitThread()
            ElseIf Counter_response = MsgBoxResult.No Then
                Me.Dispose()
                Application.ExitThread()
            ElseIf Counter_response = MsgBoxResult.Cancel Then
                ' Setting e.Cancel keeps the form open, and Exit Sub skips the port-closing code
                ' so com1 stays as it is.
                e.Cancel = True
                Exit Sub
            End If
        Else
            Counter_response = MsgBox("Do you want to exit?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel)
            If Counter_response = MsgBoxResult.Ok Then
                Me.Dispose()
                Application.ExitThread()
            ElseIf Counter_response = MsgBoxResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' Reached only when closing was not cancelled; errors from Close are ignored, and Dispose
        ' runs in Finally either way.
        If com1.IsOpen = True Then
            Try
                com1.Close()
            Catch ex As Exception
            Finally
                com1.Dispose()
            End Try
        End If
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++


    '+++++++++++++++++++++++++++++++++++++++++++++++++
    ' Handling of SplashScreen on opening the application
    Private Sub MainForm_Shown() Handles Me.Shown
        ' .NET raises Shown once per form; mono raises it again when the splash screen shows the
        ' form after hiding it, so later calls are skipped.
        Static shownOnce As Boolean = False
        If shownOnce Then Exit Sub
        shownOnce = True
        ' Any command-line argument skips the splash screen, and the form stays visible.
        Dim args As String() = Environment.GetCommandLineArgs
        If args.Length > 1 Then
            Exit Sub
        End If
        ' The main form is hidden while the splash dialog runs; ShowDialog blocks until that
        ' dialog closes.
        Me.Hide()
        SplashScreen2.ShowDialog()
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++


    '+++++++++++++++++++++++++++++++++++++++++++++++++
    'FORM MAIN LOAD EVENT 
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The form is shown before product selection, hidden again further down, and shown once
        ' more at the end of Load.
        Me.Show()

        selectedDevice = CallingClass.deviceName
        ' Started alone with a file argument, the file is opened as a path SmartConfig hands over.
        If selectedDevice Is Nothing And Environment.GetCommandLineArgs.Length > 1 Then
            CallingClass.path = Environment.GetCommandLineArgs(1)
            ' Setting a non-Nothing name here sends NewProductSelected into its file branch, which
            ' reads the CallingClass.path just assigned.
            selectedDevice = ""
        End If

        If selectedDevice IsNot Nothing Then
            NewProductSelected()
        Else
            ' Without a device name, NewProductSelected is not called, so Parameter_set is not set
            ' here and f_open_file keeps whatever value it already had.
            MessageBox.Show("No Product Selected. Please try again")
        End If

        ' deviceGuid is used only near the end of Load, when it is passed to RegisterNotification.
        Dim deviceGuid As Guid = New Guid("4d36e978-e325-11ce-bfc1-08002be10318")

        Me.Opacity = 100
        Me.Hide()
        ' f_save_changes is cleared here and cleared again after each data path below fills the
        ' controls.
        Me.f_save_changes = False
        ' DataSetName becomes the root element name when DataSet_string is written out as XML.
        Me.DataSet_string.DataSetName = "Dataset"

        ' A failure in any of the three reads skips the ones after it, and Load carries on with
        ' whatever was read.
        Try
            ' Path.Combine instead of a "\" separator, so the files are found under mono too.
            dsLOP.ReadXml(IO.Path.Combine(My.Application.Info.DirectoryPath, "LOP_calib.cfs"))
            dsET.ReadXml(IO.Path.Combine(My.Application.Info.DirectoryPath, "ET_calib.cfs"))
            dsFS.ReadXml(IO.Path.Combine(My.Application.Info.DirectoryPath, "FS_calib.cfs"))
        Catch ex As Exception
            MsgBox("Error in reading some files. Please reinstall the software.", MsgBoxStyle.Exclamation) 'Should NOT exit here
        End Try
        ' The panel forms are set up before the data paths below call InitialiseControlsFromFile.
        Call Initialise_Forms_Panels2()


        'Open File from command line
        Dim args As String() = Environment.GetCommandLineArgs
        ' args(0) is the executable path, so Length > 1 means a file was passed; this path takes
        ' filename from the argument, not from CallingClass.path.
        If args.Length > 1 Then
            filename = args(1).ToString
            ' An empty argument loads nothing, and the flags below stay as they were.
            If filename.Equals("") = False Then
                ' GenerateDataTable replaces table 0, so the table is created first, as on the
                ' CallingClass.path branch below.
                MyFunctions.InitialiseDataTable()
                ' When GenerateDataTable returns False, the controls and window title are left as
                ' they were, but the flags below are still reset.
                If MyFunctions.GenerateDataTable(True, filename) = True Then
                    Call InitialiseControlsFromFile()
                    Me.Text = "PRIRIDOR SmartConfig (" + filename + " )"
                End If
                Me.f_save_changes = False
                Me.f_new_file = False
                ' Right after a file is opened, Save is disabled and f_new_file False marks the
                ' data as coming from an existing file.
                Me.SaveToolStripButton.Enabled = False
            End If
        Else
            'if form load event
            Me.Opacity = 50
            ' f_open_file was set by the file branch of NewProductSelected; otherwise the table
            ' that InitialiseDataTable creates becomes a new configuration.
            If f_open_file = True Then
                MyFunctions.InitialiseDataTable()
                If MyFunctions.GenerateDataTable(True, filename) = True Then
                    Call InitialiseControlsFromFile()
                    Me.Text = "PRIRIDOR SmartConfig (" + filename + " )"
                End If
                Me.f_save_changes = False
                Me.f_new_file = False
                Me.SaveToolStripButton.Enabled = False
            Else 'new configuration file
                ' A new configuration skips GenerateDataTable and fills the controls from the
                ' freshly initialised table.
                MyFunctions.InitialiseDataTable()
                Call InitialiseControlsFromFile()
                Me.f_save_changes = False
            End If
        End If

        MenuStrip.Renderer = New MenuStripRenderer()
        tsModuleSelector.Renderer = New MyRenderer()
        MenuStrip.BackColor = Color.FromArgb(228, 232, 239) ' your color
        MenuStrip.ForeColor = Color.Black
        Me.Opacity = 100
        ' f_detect_device is set just before RegisterNotification is called with deviceGuid.
        f_detect_device = True
        RegisterNotification(deviceGuid)
        frmStart.lblStart.Focus()
        ' .NET shows the form after Load whatever Hide did above; mono keeps it hidden.
        Me.Show()
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++


    Sub Initialise_Forms_Panels()


        ' Prepares only frmStart, Module1 and InputSensorCalib, puts frmStart in lbMain, and
        ' leaves f_initialise_complete False, unlike the other two routines.
        Me.f_initialise_complete = False
        'Start form
        frmStart.TopLevel = False
        frmStart.Dock = DockStyle.Fill
        frmStart.Show()


        Module1.TopLevel = False
        Module1.Dock = DockStyle.Fill

        InputSensorCalib.TopLevel = False
        InputSensorCalib.Dock = DockStyle.Fill


        Module1.Show()
        InputSensorCalib.Show()

        lbMain.Controls.Add(frmStart)
        frmStart.lblStart.Focus()


    End Sub
    ''' <summary>
    ''' Prepares the governor, maintenance, engine, mains, generator, timer, output and
    ''' digital-input forms as docked child forms and shows them without adding any to lbMain, then
    ''' sets f_initialise_complete True.
    ''' </summary>
    Sub Initialise_Forms_Panels1()

        Me.f_initialise_complete = False
        'Governor form
        frmGovernor1.TopLevel = False
        frmGovernor1.Dock = DockStyle.Fill

        'Maintenance
        frmMaintenance.TopLevel = False
        frmMaintenance.Dock = DockStyle.Fill

        'Engine
        frmEngine1.TopLevel = False
        frmEngine1.Dock = DockStyle.Fill

        'Mains
        frmMains.TopLevel = False
        frmMains.Dock = DockStyle.Fill

        frmGenerator1.TopLevel = False
        frmGenerator1.Dock = DockStyle.Fill

        frmTimers1.TopLevel = False
        frmTimers1.Dock = DockStyle.Fill
        frmOutputs.TopLevel = False
        frmOutputs.Dock = DockStyle.Fill
        DigitalInputs.TopLevel = False
        DigitalInputs.Dock = DockStyle.Fill

        DigitalInputs.Show()
        frmOutputs.Show()
        frmTimers1.Show()
        frmGenerator1.Show()
        frmMains.Show()
        frmEngine1.Show()
        frmMaintenance.Show()
        frmGovernor1.Show()

        Me.f_initialise_complete = True
    End Sub

    ''' <summary>
    ''' Covers the setup of both routines above and is the one Load calls; f_initialise_complete
    ''' stays False until every panel is prepared.
    ''' </summary>
    Sub Initialise_Forms_Panels2()

        Me.f_initialise_complete = False
        'Start form
        frmStart.TopLevel = False
        frmStart.Dock = DockStyle.Fill
        frmStart.Show()


        Module1.TopLevel = False
        Module1.Dock = DockStyle.Fill

        InputSensorCalib.TopLevel = False
        InputSensorCalib.Dock = DockStyle.Fill

        'Governor form
        frmGovernor1.TopLevel = False
        frmGovernor1.Dock = DockStyle.Fill

        'Maintenance
        frmMaintenance.TopLevel = False
        frmMaintenance.Dock = DockStyle.Fill

        'Engine
        frmEngine1.TopLevel = False
        frmEngine1.Dock = DockStyle.Fill

        'Mains
        frmMains.TopLevel = False
        frmMains.Dock = DockStyle.Fill

        frmGenerator1.TopLevel = False
        frmGenerator1.Dock = DockStyle.Fill

        'New Controls
        frmTimers1.TopLevel = False
        frmTimers1.Dock = DockStyle.Fill
        frmOutputs.TopLevel = False
        frmOutputs.Dock = DockStyle.Fill
        DigitalInputs.TopLevel = False
        DigitalInputs.Dock = DockStyle.Fill

        ' Show on a form with TopLevel False only makes it visible; it opens no separate window.
        Module1.Show()

        DigitalInputs.Show()
        InputSensorCalib.Show()

        frmOutputs.Show()
        frmTimers1.Show()
        frmGenerator1.Show()
        frmMains.Show()
        frmEngine1.Show()
        frmMaintenance.Show()
        frmGovernor1.Show()
        ' .NET creates a shown panel's handle and raises its Load here; mono does so only once the
        ' panel has a parent, so each panel is placed in lbMain once (no effect on .NET).
        For Each panel As Form In New Form() {Module1, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers1, frmGenerator1, frmMains, frmEngine1, frmMaintenance, frmGovernor1}
            lbMain.Controls.Add(panel)
        Next
        ' Clear removes the panels added just above without closing them, so lbMain is empty again
        ' before frmStart is added.
        lbMain.Controls.Clear()

        ' frmStart ends up as the only child of lbMain when setup finishes.
        lbMain.Controls.Add(frmStart)
        frmStart.lblStart.Focus()
        Me.f_initialise_complete = True
    End Sub

End Class
