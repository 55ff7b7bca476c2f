' Drives the main window's start-up and its device connection. Load sets the icon and data set
' names while the window is hidden. Shown then runs the product dialog, removes tabs from the
' module and engine panels according to the chosen parameter set and device name, and can load a
' configuration file named on the command line. It also registers the window for device-interface
' notifications. Initialise_Forms_Panels2 turns the settings forms into docked child panels, and
' PollingTimer_Tick either keeps detecting a device or connects to one and checks it against the
' selected product.
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim guid As System.Guid

        Try
            'Window creation complete, create a notification to the GUID
            guid = New System.Guid("4D36E978-E325-11CE-BFC1-08002BE10318")

            ' frmOpening is shown modally, so the lines after it read Parameter_set and
            ' lblProdDisp only once the dialog has closed; every tab and loading decision below
            ' depends on those two values.
            ProductProperties = New ProductProperties
            frmOpening.ShowDialog()
            ProductProperties.DeviceName = lblProdDisp.Text
            ProductProperties.ParameterSet = Parameter_set
            ' The Then branch is empty, so the CAN J1939 tab stays only for GC2111_R5, GC2113_R1
            ' and GC2111_R6 and is removed for every other parameter set.
            If Parameter_set = "GC2111_R5" Or Parameter_set = "GC2113_R1" Or Parameter_set = "GC2111_R6" Then
            Else
                frmModule.tcMod.TabPages.Remove(frmModule.tpCanJ1939Comm)
            End If
            ' Three outcomes: SGC421_R2 or SGC120 (R2.0) keeps the older engine control unit tab;
            ' SGC421_R3, SGC120 (R3.0) or GC1211 (R8.0) keeps the newer one; any other device
            ' loses both, plus the oil pressure and coolant temperature tabs.
            If Parameter_set = "SGC421_R2" Or ProductProperties.DeviceName = "SGC120 (R2.0)" Or _
                Parameter_set = "SGC421_R3" Or ProductProperties.DeviceName = "SGC120 (R3.0)" Or _
                ProductProperties.DeviceName = "GC1211 (R8.0)" Then
                If Parameter_set = "SGC421_R2" Or ProductProperties.DeviceName = "SGC120 (R2.0)" Then
                    frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngNewEngCntrlUnit)

                Else
                    frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCntrlUnit)

                End If
            Else

                frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCntrlUnit)
                frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngNewEngCntrlUnit)
                frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure)
                frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)

            End If

            ' The auto-exercise tab is kept only for GC1031_R2 through GC1031_R7, so GC1031_R1 and
            ' all other sets lose it.
            If Parameter_set <> "GC1031_R2" And Parameter_set <> "GC1031_R3" And Parameter_set <> "GC1031_R4" And _
            Parameter_set <> "GC1031_R5" And Parameter_set <> "GC1031_R6" And Parameter_set <> "GC1031_R7" Then
                frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            End If

            ' The selector and panel area are disabled while loading and re-enabled at the end.
            ' f_detect_device lets PollingTimer_Tick call Detect_Device while no device is
            ' present.
            Me.Cursor = Cursors.AppStarting
            frmStart.lblStart.Focus()
            tsModuleSelector.Enabled = False
            lbMain.Enabled = False
            f_detect_device = True
            MenuStrip.Renderer = New MenuStripRenderer
            tsModuleSelector.Renderer = New MyRenderer
            '*********actions are to be performed if file is started with loading a cfg file
            Dim args As String() = Environment.GetCommandLineArgs()
            ' Element 0 is the executable path, so args(1) is the first argument, a cfg file to
            ' open at start-up, loaded below as a file picked at start. Any further arguments are
            ' ignored.
            If args.Length > 1 Then
                filename = args(1).ToString
                ' An empty argument leaves f_open_file as frmOpening left it.
                If Not filename.Equals("") Then frmOpening.f_open_file = True
            End If
            Me.Opacity = 50
            If frmOpening.f_open_file = True Then

                ' The listed parameter sets use the XML path: controls are set to defaults first,
                ' then filled from the file only if ReadParameters returns True. Every other set
                ' builds a data table from the file and fills the controls only if
                ' GenerateDataTable returns True.
                Select Case Parameter_set
                    Case "GC2X_R1", "GC2X_R2", "GC2X_R3", "GC2X_R4", "GC500_R2", _
                        "GC1X_R1", "GC700_R1", "GC701_R1", "GC1200_R6", "GC600_R1", "GC500_R3", "EG1299_R2", "GC1031_R1", "GC1031_R2", "GC1031_R3", "GC1031_R4", "GC1031_R5", "GC1031_R6", "GC1031_R7", "GC1100_R6", _
                        "GC1111_R1", "GC1111_R2", "GC1211_R6", "GC1211_R7", "GC1211_R8", "GC2111_R2", "GC2111_R3", "GC2111_R4", "GC2111_R5", "GC2111_R6", "GC2112_R40", "GC2113_R1", "GC711_R2", "GC611_R2", "152", "184", _
                        "124", "88", "23", "20", "GC811_R1", "GC1203_R3", "GC1213_R1", "GC1204_R1", "SGC110_R2", "SGC421_R2", "SGC120_R2", "SGC110_R3", "SGC120_R3", "SGC421_R3"

                        ' the conditions for selecting Initialise_Controls before ReadParameters are satisfied in SGC
                        Call Initialise_Controls()
                        If ReadWriteConfiguration.ReadParameters(filename) = True Then
                            InitialiseControlsFromXMLFile()
                        End If
                    Case Else
                        Call InitialiseDataTable()
                        If GenerateDataTable(True, filename) = True Then InitialiseControlsFromFile()

                End Select

                ' A freshly opened file counts as unchanged, so saving is disabled and the title
                ' shows the file path.
                f_save_changes = False
                f_new_file = False

                SaveToolStripButton.Enabled = False
                Me.Text = My.Application.Info.Title & " (" & filename & " )"

            Else
                ' With no file to open, AT1000_R1, "71" and "0" get no control or data table
                ' initialisation.
                If Parameter_set <> "AT1000_R1" And Parameter_set <> "71" And Parameter_set <> "0" Then ' Initialize the controls only when the device selected is not of type AT1000 or GC71 or GC
                    Call Initialise_Controls()
                    Call InitialiseDataTable()
                    f_save_changes = False
                End If
            End If
            Me.Opacity = 100

            ' RegisterNotification passes Me.Handle, which already exists by the time Shown is
            ' raised.
            RegisterNotification(guid)
            frmStart.lblStart.Focus()

            tsModuleSelector.Enabled = True
            lbMain.Enabled = True
            Me.Cursor = Cursors.Default


        Catch ex1 As System.ObjectDisposedException
            'Application is exiting
            Console.Write("Application Exiting- " + ex1.Message)
            Application.Exit()
        End Try

    End Sub

    ''' <summary>
    ''' Runs before Shown, so the icon and data set names are ready before any file is loaded.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Hide()
        Me.Cursor = Cursors.WaitCursor
        Dim strAppIconLoc As String
        strAppIconLoc = System.IO.Path.Combine(myDefinitions.Directory, "AppIcon.ico")
        ' The Icon constructor throws if AppIcon.ico is not in myDefinitions.Directory.
        Me.Icon = New System.Drawing.Icon(strAppIconLoc)
        f_save_changes = False
        ' Both data sets get the same name, which becomes the root element name if they are
        ' written out as XML.
        DataSet_string.DataSetName = "PRIRIDOR"
        FileSavingDataSet.DataSetName = "PRIRIDOR"

    End Sub


    ''' <summary>
    ''' f_initialise_complete is False only while the panels are being set up.
    ''' </summary>
    Public Sub Initialise_Forms_Panels2()

        '*  Description: This subroutine initialises all the forms to be added into the module dynamically
        '*  and displays them in the case of the 1031
        '******************************************************************************
        f_initialise_complete = False
        ' TopLevel False lets each form be hosted inside another control, and Dock Fill makes it
        ' fill that host.
        frmModule.TopLevel = False
        frmModule.Dock = DockStyle.Fill
        Me.Refresh()

        InputSensorCalib.TopLevel = False
        InputSensorCalib.Dock = DockStyle.Fill

        frmGovernor.TopLevel = False
        frmGovernor.Dock = DockStyle.Fill

        frmMaintenance.TopLevel = False
        frmMaintenance.Dock = DockStyle.Fill

        frmEngine.TopLevel = False
        frmEngine.Dock = DockStyle.Fill

        frmMains.TopLevel = False
        frmMains.Dock = DockStyle.Fill

        frmGenerator.TopLevel = False
        frmGenerator.Dock = DockStyle.Fill

        frmTimers.TopLevel = False
        frmTimers.Dock = DockStyle.Fill

        frmOutputs.TopLevel = False
        frmOutputs.Dock = DockStyle.Fill


        DigitalInputs.TopLevel = False
        DigitalInputs.Dock = DockStyle.Fill
        Me.Refresh()

        frmModule.Show()
        DigitalInputs.Show()
        InputSensorCalib.Show()
        frmOutputs.Show()
        frmTimers.Show()
        frmGenerator.Show()
        frmMains.Show()
        frmEngine.Show()
        frmMaintenance.Show()
        frmGovernor.Show()
        ' .NET creates a shown panel's handle and raises its Load here; mono does so only once the
        ' panel has a parent, so each panel is placed in lbMain once (no effect on .NET).
        For Each panel As Form In New Form() {frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance, frmGovernor}
            lbMain.Controls.Add(panel)
        Next
        ' The panels are removed again, leaving lbMain empty while each form keeps the handle and
        ' load state it received above.
        lbMain.Controls.Clear()
        lblStart.Show()

        f_initialise_complete = True

    End Sub

    ''' <summary>
    ''' Resets the controls, fills them through ControlsToBeInitializedFromFile, and marks each
    ''' panel form as initialised even when that fill returns False. An exception returns False if
    ''' it came from Initialise_Controls, or the fill's result if it came while setting the flags.
    ''' </summary>
    Public Function InitialiseControlsFromFile() As Boolean

        '*  Description: This subroutine initialises all the controls in the forms 
        '******************************************************************************
        Dim fRetVal As Boolean = False
        Try

            Initialise_Controls()
            fRetVal = ControlsToBeInitializedFromFile()
            '  Initialise the forms to be initialised only from file
            frmModule.f_frmModule1_init_complete = True
            DigitalInputs.f_DigitalInputs_init_complete = True
            InputSensorCalib.f_InputSensorCalib_init_complete = True
            frmOutputs.f_frmOutputs_init_complete = True
            frmTimers.f_frmTimers1_init_complete = True
            frmGenerator.f_frmGenerator1_init_complete = True
            frmMains.f_frmMains_init_complete = True
            frmEngine.f_frmEngine1_init_complete = True
            frmMaintenance.f_frmMaintenance_init_complete = True
            frmGovernor.f_frmGovernor1_init_complete = True

            Return fRetVal
        Catch ex As Exception
            Return fRetVal
        End Try


    End Function

    ''' <summary>
    ''' Three states: no device present runs Detect_Device when f_detect_device is set; present but
    ''' not connected tries to connect; already connected does nothing on this tick.
    ''' </summary>
    Private Sub PollingTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PollingTimer.Tick
        If f_gcu_present = True Then
            If f_gcu_connected = False Then
                If connect() Then ' is provider is installed and if yes try to get device info
                    Dim N As Integer
                    ' Up to five Get_Device_Info attempts per tick, stopping at the first success.
                    ' If all five fail, f_gcu_connected stays False and the next tick calls
                    ' connect again.
                    For N = 0 To 4
                        If Get_Device_Info() = True Then
                            f_gcu_connected = True     '  Device connected, set  flag to true and exit loop
                            frmFinalise.btWrite.Enabled = True
                            UpdateFactoryProfiles.btnUpdateFactoryProfiles.Enabled = True
                            ' The displayed product is captured before the configuration is read
                            ' from the device, which supplies the customer code used below.
                            Dim Pro_Dis_ID As String = lblProdDisp.Text

                            ReadWriteConfiguration.ReadCfgcFromDevice()
                            ' Compatible when Product_ID equals the displayed product, and for
                            ' GC2112_R40 the device's customer code must also equal
                            ' frmPassword.CustomerCode. For example, GC2112_R40 with matching
                            ' product text but a different code counts as incompatible.
                            If Not ((Product_ID.ToString.Equals(Pro_Dis_ID) And Parameter_set <> "GC2112_R40") Or (Parameter_set = "GC2112_R40" And Product_ID.ToString.Equals(Pro_Dis_ID) And ReadWriteConfiguration.receive_fromcfgc_customercode = frmPassword.CustomerCode)) Then

                                Dim result As DialogResult = MessageBox.Show("The selected Product Is Not compatible With the Device detected. " & Environment.NewLine & "Do you want Continue? ", "Smart Connect", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                                ToolStripStatusLabel.ForeColor = Color.Red
                                ToolStripStatusLabel.Text = Product_ID + " Device is not compatible"
                                ' No ends the message loop and Return skips the rest. Yes keeps
                                ' f_gcu_connected True but disables the toolbar and menu, so later
                                ' ticks do not check compatibility again.
                                If result = DialogResult.No Then
                                    Application.ExitThread()
                                    Return
                                End If
                                ToolStrip.Enabled = False
                                MenuStrip.Enabled = False
                            Else
                                ToolStripStatusLabel.ForeColor = Color.Black
                                ToolStripStatusLabel.Text = Product_ID + " Device is connected"
                                frmParaUpDnld.lbConnect.Text = Product_ID + " Device is connected"
                                ' Setting f_do_polling and enabling the device commands happens
                                ' only on this compatible path.
                                f_do_polling = True
                                WriteToGCUToolStripMenuItem.Enabled = True
                                tsbtWriteGCU.Enabled = True
                                tsbtReadGCU.Enabled = True
                                ReadGCUMenuStripItem.Enabled = True
                                UpdateFirmwareToolStripMenuItem.Enabled = True
                                ReadEventLogToolStripMenuItem.Enabled = True
                                SetDateAndTimeToolStripMenuItem.Enabled = True
                                tsGetDevInfo.Enabled = True
                                tsUpdateFacProfiles.Enabled = True
                                UpdateFactoryProfiles.btnUpdateFactoryProfiles.Enabled = True
                                ' Counter_response starts again at zero on each successful
                                ' connection.
                                Counter_response = 0
                                ToolStrip.Enabled = True
                                MenuStrip.Enabled = True

                            End If



                            Exit For
                        End If
                    Next
                Else 'GCU connection not possible
                    ' When connect fails, every device command is disabled and f_do_polling is
                    ' cleared. The next tick retries as long as f_gcu_present stays True.
                    f_gcu_connected = False
                    ToolStripStatusLabel.Text = "No device found"
                    frmParaUpDnld.lbConnect.Text = "Device is not connected"
                    ToolStripStatusLabel.ForeColor = Color.Black
                    f_do_polling = False
                    WriteToGCUToolStripMenuItem.Enabled = False
                    tsbtWriteGCU.Enabled = False
                    tsbtReadGCU.Enabled = False
                    ReadGCUMenuStripItem.Enabled = False
                    UpdateFirmwareToolStripMenuItem.Enabled = False
                    ReadEventLogToolStripMenuItem.Enabled = False
                    SetDateAndTimeToolStripMenuItem.Enabled = False
                    tsGetDevInfo.Enabled = False
                    tsUpdateFacProfiles.Enabled = False
                    UpdateFactoryProfiles.btnUpdateFactoryProfiles.Enabled = False
                End If
            End If
        ElseIf f_detect_device = True Then
            Detect_Device()
        End If


    End Sub

    ''' <summary>
    ''' Builds the DEV_BROADCAST_DEVICEINTERFACE filter and copies it into unmanaged memory for
    ''' RegisterDeviceNotification. The returned handle is kept in hNotifyDevNode. The guid is only
    ''' read, although it is passed ByRef.
    ''' </summary>
    Private Sub RegisterNotification(ByRef guid As Guid)
        'This function registers the guid with the operating system and returns the corresponding handle
        Dim devBroadcast As DEV_BROADCAST_DEVICEINTERFACE
        Dim pDevBroadcast As IntPtr

        devBroadcast = New DEV_BROADCAST_DEVICEINTERFACE
        ' dbcc_size must hold the marshalled size of the structure, and the same value sizes the
        ' unmanaged buffer below.
        devBroadcast.dbcc_size = Marshal.SizeOf(devBroadcast)
        devBroadcast.dbcc_devicetype = DBT_DEVTYP.DBT_DEVTYP_DEVICEINTERFACE
        devBroadcast.dbcc_reserved = 0
        devBroadcast.dbcc_classguid = guid

        pDevBroadcast = Marshal.AllocHGlobal(devBroadcast.dbcc_size)

        Marshal.StructureToPtr(devBroadcast, pDevBroadcast, True)

        ' The window handle receives the notifications, and DEVICE_NOTIFY_ALL_INTERFACE_CLASSES
        ' requests interface events of every class, not only the class named in dbcc_classguid.
        hNotifyDevNode = RegisterDeviceNotification(Me.Handle, pDevBroadcast, DEVICE_NOTIFY_WINDOW_HANDLE Or DEVICE_NOTIFY_ALL_INTERFACE_CLASSES)

        Marshal.PtrToStructure(pDevBroadcast, devBroadcast)

        ' The unmanaged buffer is freed right after registering; only hNotifyDevNode is kept.
        Marshal.FreeHGlobal(pDevBroadcast)

    End Sub

End Class
