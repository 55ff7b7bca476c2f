' Applies per-product adjustments to the configuration screens once the product properties on
' frmMain are known: controls are disabled or hidden, tab pages and list entries are removed,
' numeric ranges and text-box lengths are narrowed, and the shared digital input and output source
' arrays get RESERVED labels. Each function reads flags such as CTLoad, RTC, MainsSensing and
' Input5V, or the product label text, and writes straight onto the form instances, so those forms
' and arrays must already exist when it runs. The GC1031 revision functions also fill the engine
' temperature curve boxes from their revision's parameter table. Every function returns True or 1
' on every path, so a caller cannot tell from the result which branches ran.
Imports System.Linq

Partial Module M_Initilization_Controls

    ''' <summary>
    ''' Disables the two generator controls on every call, then removes or locks further parts only
    ''' when the product lacks CT load sensing or RTC, or when the product label does not name
    ''' GC1031.
    ''' </summary>
    Public Function Generator1X_R1() As Boolean

        frmGenerator.pEngCTcorrectn.Enabled = False
        frmGenerator.cbLoadUnbalAction.Enabled = False

        'Remove the Current Monitoring Parameters list for controllers other than marine
        If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
            ' Both removals test the same CTLoad flag, so a product without CT load loses both
            ' monitoring tabs together, and a product with it keeps both.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenCurrMon)
        End If

        'Remove the Load Monitoring Parameters list for controllers other than marine
        If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)
        End If

        ' Or evaluates both sides. The external overload trip controls are locked when RTC is 0 or
        ' the product label contains "GC900", even when RTC is present.
        If (frmMain.ProductProperties.RTC.Equals(0) Or frmMain.lblProdDisp.Text.Contains("GC900")) Then
            frmGenerator.chExtOLTripEn.Enabled = False
            frmGenerator.udExtOLTripThresh.Enabled = False
            frmGenerator.trExtOLTripThresh.Enabled = False
        End If

        ' The result depends on lblProdDisp.Text, so the product label must be filled in before
        ' this runs. Otherwise the breaker and sync panel is hidden.
        If (frmMain.lblProdDisp.Text.Contains("GC1031") = False) Then
            frmGenerator.pBAndSParameter.Visible = False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Without a declared return type this returns Object, here the integer 1 rather than True.
    ''' </summary>
    Public Function SetMainsApplicationSettings()
        If frmMain.ProductProperties.MainsSensing.Equals(0) Then

            'Disable Mains tree menue routine
            frmMain.tsMains.Enabled = False
            ' Clearing the pages leaves the mains form empty, and disabling tsMains above stops
            ' the user from navigating to it.
            frmMains.tcMains.TabPages.Clear()
        End If
        Return 1
    End Function
    Public Function Engine1X_R1()

        If frmMain.ProductProperties.MPUSupport.Equals(0) Then
            ' Forces the second entry of the speed combo when MPUSupport is 0. Setting it would
            ' throw if the combo held fewer than two items.
            frmEngine.cbEngineSpeed.SelectedIndex = 1
        End If

        Return True
    End Function

    Public Function Maintenance1X_R1() As Boolean

        ' Uses the same RTC test and control as DisableMnanceDateForNonRTC, so either call leaves
        ' the service due date picker locked on products without RTC.
        If (frmMain.ProductProperties.RTC.Equals(0)) Then
            'Disable the Maintainance Service Control dental
            frmMaintenance.dpMnanceSerDueDate.Enabled = False
        End If

        Return True
    End Function

    Public Function Governer1X_R1() As Boolean
        'removoing Load based droop option in governor settings
        If frmMain.ProductProperties.CTLoad.Equals(0) Then
            ' Items.Remove matches by value and does nothing when the entry is absent, so this is
            ' harmless on a second call. The droop value box is locked with it.
            frmGovernor.cbSetSpeedSel1.Items.Remove("Load Based Droop")
            frmGovernor.udDroop1.Enabled = False
        End If
        Return True
    End Function
    Public Function S4SettingforGc800()
        ' MaxLength limits only what the user types, up to 4 characters for the x points and 3 for
        ' the y points. Text set from code can still be longer.
        InputSensorCalib.tbS4x1.MaxLength = 4
        InputSensorCalib.tbS4x2.MaxLength = 4
        InputSensorCalib.tbS4x3.MaxLength = 4
        InputSensorCalib.tbS4x4.MaxLength = 4
        InputSensorCalib.tbS4x5.MaxLength = 4
        InputSensorCalib.tbS4x6.MaxLength = 4
        InputSensorCalib.tbS4x7.MaxLength = 4
        InputSensorCalib.tbS4x8.MaxLength = 4
        InputSensorCalib.tbS4x9.MaxLength = 4
        InputSensorCalib.tbS4x10.MaxLength = 4

        InputSensorCalib.tbS4y1.MaxLength = 3
        InputSensorCalib.tbS4y2.MaxLength = 3
        InputSensorCalib.tbS4y3.MaxLength = 3
        InputSensorCalib.tbS4y4.MaxLength = 3
        InputSensorCalib.tbS4y5.MaxLength = 3
        InputSensorCalib.tbS4y6.MaxLength = 3
        InputSensorCalib.tbS4y7.MaxLength = 3
        InputSensorCalib.tbS4y8.MaxLength = 3
        InputSensorCalib.tbS4y9.MaxLength = 3
        InputSensorCalib.tbS4y10.MaxLength = 3
        Return True
    End Function
    Public Function DisableMnanceDateForNonRTC()
        If (frmMain.ProductProperties.RTC.Equals(0)) Then
            'Disable the Maintainance Service Control dental
            frmMaintenance.dpMnanceSerDueDate.Enabled = False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Each branch copies the shared DigitalOutputSources_1X_R1 array into a list, overwrites
    ''' entries by fixed index and writes the list back as a new array. The array must hold at least
    ''' 44 entries, or index 43 throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Function reevaluateDigitalOutputs()

        If frmMain.ProductProperties.MainsSensing.Equals(0) Then
            Dim DigitalOutputList = DigitalOutputSources_1X_R1.ToList()
            DigitalOutputList(7) = "RESERVED 1" 'Earth Fault
            DigitalOutputList(8) = "RESERVED 2" 'Phase Reversal
            DigitalOutputList(35) = "RESERVED 3" 'Loss of main single
            DigitalOutputList(39) = "RESERVED 4" 'TR SW Closed State
            DigitalOutputList(40) = "RESERVED 5" 'Mains Generator Sync
            DigitalOutputList(43) = "RESERVED 6" 'Breaker control main side
            DigitalOutputSources_1X_R1 = DigitalOutputList.ToArray()
        End If

        ' Index 35 gets the same "RESERVED 3" text here as in the mains branch, so it is reserved
        ' when either MainsSensing or CTLoad is 0. Running both branches gives the same result.
        If frmMain.ProductProperties.CTLoad.Equals(0) Then
            Dim DigitalOutputList = DigitalOutputSources_1X_R1.ToList()
            DigitalOutputList(35) = "RESERVED 3"    'Loss of main single
            DigitalOutputSources_1X_R1 = DigitalOutputList.ToArray()
        End If

        ' And requires both flags to be 0. For example, Input5V = 0 with VoltageSource = 1 leaves
        ' index 22 unchanged.
        If frmMain.ProductProperties.Input5V.Equals(0) And frmMain.ProductProperties.VoltageSource.Equals(0) Then
            Dim DigitalOutputList = DigitalOutputSources_1X_R1.ToList()
            DigitalOutputList(22) = "RESERVED 7"    'Generator Contactor FB
            DigitalOutputSources_1X_R1 = DigitalOutputList.ToArray()
        End If

        Return True
    End Function

    Public Function reevaluateDigitalInputs()

        ' Unlike the output rule, Or reserves input 14 when either Input5V or GoverningMode is 0.
        If frmMain.ProductProperties.Input5V = 0 Or frmMain.ProductProperties.GoverningMode = 0 Then
            Dim DigitalInputList = DigitalInputSources_1X_R1.ToList()
            DigitalInputList(14) = "RESERVED 4" 'TR SW Closed State
            DigitalInputSources_1X_R1 = DigitalInputList.ToArray()
        End If

        ' Inputs 11 to 13 are reserved together when mains sensing is absent. The replaced texts
        ' stay in the shared array, so a later call with different flags does not bring the
        ' original names back.
        If frmMain.ProductProperties.MainsSensing = 0 Then
            Dim DigitalInputList = DigitalInputSources_1X_R1.ToList()
            DigitalInputList(11) = "RESERVED 1" 'TR CloseBak
            DigitalInputList(12) = "RESERVED 2"
            DigitalInputList(13) = "RESERVED 3"
            DigitalInputSources_1X_R1 = DigitalInputList.ToArray()
        End If
        Return True
    End Function
    ''' <summary>
    ''' Applies the same S4 curve text-box lengths as S4SettingforGc800, labels the y axis in bar,
    ''' and finishes by calling SetToolTipsForCircuitFaultAction.
    ''' </summary>
    Public Function GC1X_application_settings()

        InputSensorCalib.tbS4x1.MaxLength = 4
        InputSensorCalib.tbS4x2.MaxLength = 4
        InputSensorCalib.tbS4x3.MaxLength = 4
        InputSensorCalib.tbS4x4.MaxLength = 4
        InputSensorCalib.tbS4x5.MaxLength = 4
        InputSensorCalib.tbS4x6.MaxLength = 4
        InputSensorCalib.tbS4x7.MaxLength = 4
        InputSensorCalib.tbS4x8.MaxLength = 4
        InputSensorCalib.tbS4x9.MaxLength = 4
        InputSensorCalib.tbS4x10.MaxLength = 4

        InputSensorCalib.tbS4y1.MaxLength = 3
        InputSensorCalib.tbS4y2.MaxLength = 3
        InputSensorCalib.tbS4y3.MaxLength = 3
        InputSensorCalib.tbS4y4.MaxLength = 3
        InputSensorCalib.tbS4y5.MaxLength = 3
        InputSensorCalib.tbS4y6.MaxLength = 3
        InputSensorCalib.tbS4y7.MaxLength = 3
        InputSensorCalib.tbS4y8.MaxLength = 3
        InputSensorCalib.tbS4y9.MaxLength = 3
        InputSensorCalib.tbS4y10.MaxLength = 3
        InputSensorCalib.lblS4y.Text = "bar"
        SetToolTipsForCircuitFaultAction()
        Return True
    End Function
    ''' <summary>
    ''' Shows the breaker and sync panel unconditionally, whatever Generator1X_R1 decided from the
    ''' product label. After that it resizes panels and combos, which are fixed pixel sizes, and
    ''' locks the CT calibration and partial-healthy controls.
    ''' </summary>
    Public Function GC1031_Application_Settings()

        'Visible Breaker and Synch Parametes
        frmGenerator.pBAndSParameter.Visible = True

        frmMains.chMainsPartialHealthyDetect.Enabled = False
        frmMains.lblMainsPartialHealthyDetect.Enabled = False


        frmMains.pMainsMon11.Height = 211
        ' SelectedIndex 0 picks the first system type. An empty combo would throw
        ' ArgumentOutOfRangeException here.
        frmMains.cbMainsSys11.SelectedIndex = 0
        frmMains.cbMainsSys11.Width = 165

        frmMains.cbMainsPhaseRotAct.Width = 165

        frmModule.pModGenlampnDeep.Height = 155
        frmModule.pGeneral.Height = 280
        frmModule.lblCyclicDGModeOff.Text = "Genset Off Time"
        frmModule.lblCyclicDGModeOn.Text = "Genset On Time"
        ' Assigning Value outside the control's Minimum and Maximum throws
        ' ArgumentOutOfRangeException, so the contrast range must already include 80.
        frmModule.udContrast.Value = 80
        frmGenerator.pAltConfig.Height = 415
        frmGenerator.lblCTCalibFac.Enabled = False
        frmGenerator.udCTCalibFac.Enabled = False
        frmGenerator.trCTCalibFac.Enabled = False

        frmGenerator.cbACSys.SelectedIndex = 0
        frmGenerator.chAltPhRevDetection.Enabled = False
        frmGenerator.cbACSys.Width = 165

        frmEngine.cbEngineSpeed.Width = 305

        InputSensorCalib.tbS4x1.MaxLength = 4
        InputSensorCalib.tbS4x2.MaxLength = 4
        InputSensorCalib.tbS4x3.MaxLength = 4
        InputSensorCalib.tbS4x4.MaxLength = 4
        InputSensorCalib.tbS4x5.MaxLength = 4
        InputSensorCalib.tbS4x6.MaxLength = 4
        InputSensorCalib.tbS4x7.MaxLength = 4
        InputSensorCalib.tbS4x8.MaxLength = 4
        InputSensorCalib.tbS4x9.MaxLength = 4
        InputSensorCalib.tbS4x10.MaxLength = 4

        InputSensorCalib.tbS4y1.MaxLength = 3
        InputSensorCalib.tbS4y2.MaxLength = 3
        InputSensorCalib.tbS4y3.MaxLength = 3
        InputSensorCalib.tbS4y4.MaxLength = 3
        InputSensorCalib.tbS4y5.MaxLength = 3
        InputSensorCalib.tbS4y6.MaxLength = 3
        InputSensorCalib.tbS4y7.MaxLength = 3
        InputSensorCalib.tbS4y8.MaxLength = 3
        InputSensorCalib.tbS4y9.MaxLength = 3
        InputSensorCalib.tbS4y10.MaxLength = 3

        InputSensorCalib.lblS4y.Text = "bar"
        SetToolTipsForCircuitFaultAction()
        Return True
    End Function

    ''' <summary>
    ''' Reshapes the module and engine screens for the R2 revision, tightens timer and governor
    ''' limits, swaps the analog source option and loads the temperature curve defaults. The R3 and
    ''' R4 functions repeat this pattern with small differences.
    ''' </summary>
    Public Function GC1031_R2_Application_Settings()

        ' visible attributes
        frmModule.pGeneral.Height = 315
        frmModule.pModGenlampnDeep.Height = 188
        frmModule.pModGen.Height = 228

        frmModule.panelDayLightSavings.Visible = True

        ' Enable/Disable  attributes
        frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
        frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)

        frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngChAltMon)

        frmEngine.pCrankDis.Height = 358
        frmEngine.cbChrgAltVolten.Enabled = False
        frmEngine.lblChrgAltVolten.Enabled = False
        frmEngine.lblChrgAltVoltThresh.Enabled = False
        frmEngine.udChrgAltVoltThresh.Enabled = False
        frmEngine.trChrgAltVoltThresh.Enabled = False

        frmMaintenance.lblm2SerDueDate.Width = 247
        ' VB string literals have no escape characters, so the backslashes show on the label
        ' exactly as written.
        frmMaintenance.lblm2SerDueDate.Text = "Alarm Due Date(dd\mm\yyyy)"

        ' Range limits attributes

        frmGovernor.udGenLoadFact.Maximum = 10000
        ' Each up-down box and its paired trackbar get the same limit so the two controls cover
        ' the same range.
        frmGovernor.trGenLoadFact.Maximum = 10000

        frmGovernor.udGenUnloadFact.Maximum = 10000
        frmGovernor.trGenUnloadFact.Maximum = 10000

        'Parameters related to Qty
        InputSensorCalib.cbAnalogHwtSource.Items.Remove("Engine Temperature Sensor")
        ' Add runs on every call, so a second call appends another copy of this entry, while the
        ' Remove above finds nothing the second time.
        InputSensorCalib.cbAnalogHwtSource.Items.Add("Ambient Temperature Sensor")

        ' Raising a NumericUpDown Minimum above its current Value pulls the Value up to the new
        ' minimum, so previously shown values of 0 or 1 become 2.
        frmTimers.udCrankRest.Minimum = 2
        frmTimers.trCrankRest.Minimum = 2

        frmTimers.udCrankTime.Minimum = 3
        frmTimers.trCrankTime.Minimum = 3

        frmTimers.udGenTrans.Maximum = 60
        frmTimers.trGenTrans.Maximum = 60

        frmGovernor.udCrankBoost1.Minimum = 5
        frmGovernor.trCrankBoost1.Minimum = 5


        frmGovernor.udInitLowSpd.Maximum = 3600
        frmGovernor.trInitLowSpd.Maximum = 3600

        frmGovernor.udGenLoadFact.Maximum = 10000
        frmGovernor.trGenLoadFact.Maximum = 10000

        frmGovernor.udGenUnloadFact.Maximum = 10000
        frmGovernor.udGenUnloadFact.Maximum = 10000


        ' The ten curve points come from column 1 of the revision table, with x at even rows and y
        ' at the next odd row. For loopIndex 3 that is rows 64 and 65, and the loop as a whole
        ' covers rows 58 to 77.
        For loopIndex = 0 To 9

            InputSensorCalib.tbETx(loopIndex).Text = M_GC1031__R2.Parameter_array_GC1031_R2(58 + (2 * loopIndex), 1).ToString
            InputSensorCalib.tbETy(loopIndex).Text = M_GC1031__R2.Parameter_array_GC1031_R2(59 + (2 * loopIndex), 1).ToString
        Next

        Return True
    End Function

    ''' <summary>
    ''' Matches the R2 settings, except that it also removes the preheat tab and reads the curve
    ''' from the R3 table.
    ''' </summary>
    Public Function GC1031_R3_Application_Settings()

        ' visible attributes
        frmModule.pGeneral.Height = 315
        frmModule.pModGenlampnDeep.Height = 188
        frmModule.pModGen.Height = 228

        frmModule.panelDayLightSavings.Visible = True

        ' Enable/Disable  attributes
        frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
        frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)

        frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngChAltMon)
        frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngPreheat)

        frmEngine.pCrankDis.Height = 358
        frmEngine.cbChrgAltVolten.Enabled = False
        frmEngine.lblChrgAltVolten.Enabled = False
        frmEngine.lblChrgAltVoltThresh.Enabled = False
        frmEngine.udChrgAltVoltThresh.Enabled = False
        frmEngine.trChrgAltVoltThresh.Enabled = False

        frmMaintenance.lblm2SerDueDate.Width = 247
        frmMaintenance.lblm2SerDueDate.Text = "Alarm Due Date(dd\mm\yyyy)"

        ' Range limits attributes

        frmGovernor.udGenLoadFact.Maximum = 10000
        frmGovernor.trGenLoadFact.Maximum = 10000

        frmGovernor.udGenUnloadFact.Maximum = 10000
        frmGovernor.trGenUnloadFact.Maximum = 10000

        'Parameters related to Qty
        InputSensorCalib.cbAnalogHwtSource.Items.Remove("Engine Temperature Sensor")
        InputSensorCalib.cbAnalogHwtSource.Items.Add("Ambient Temperature Sensor")

        frmTimers.udCrankRest.Minimum = 2
        frmTimers.trCrankRest.Minimum = 2

        frmTimers.udCrankTime.Minimum = 3
        frmTimers.trCrankTime.Minimum = 3

        frmTimers.udGenTrans.Maximum = 60
        frmTimers.trGenTrans.Maximum = 60

        frmGovernor.udCrankBoost1.Minimum = 5
        frmGovernor.trCrankBoost1.Minimum = 5


        frmGovernor.udInitLowSpd.Maximum = 3600
        frmGovernor.trInitLowSpd.Maximum = 3600

        frmGovernor.udGenLoadFact.Maximum = 10000
        frmGovernor.trGenLoadFact.Maximum = 10000

        frmGovernor.udGenUnloadFact.Maximum = 10000
        frmGovernor.udGenUnloadFact.Maximum = 10000

        For loopIndex = 0 To 9

            ' Uses the same row layout as R2, rows 58 to 77, but reads
            ' M_GC1031__R3.Parameter_array_GC1031_R3.
            InputSensorCalib.tbETx(loopIndex).Text = M_GC1031__R3.Parameter_array_GC1031_R3(58 + (2 * loopIndex), 1).ToString
            InputSensorCalib.tbETy(loopIndex).Text = M_GC1031__R3.Parameter_array_GC1031_R3(59 + (2 * loopIndex), 1).ToString
        Next

        Return True
    End Function

    ''' <summary>
    ''' Extends the R3 settings. It hides the daylight-saving and ECO controls inside the panel it
    ''' makes visible, sets the oil sensor threshold and delay ranges, and locks the page display
    ''' timeout.
    ''' </summary>
    Public Function GC1031_R4_Application_Settings()

        ' visible attributes
        frmModule.pGeneral.Height = 315
        frmModule.pModGenlampnDeep.Height = 188
        frmModule.pModGen.Height = 228

        frmModule.panelDayLightSavings.Visible = True
        frmModule.chbDaylight.Visible = False
        frmModule.lblDaylight.Visible = False
        frmModule.Label12.Visible = False
        frmModule.chbECOcise.Visible = False

        ' Enable/Disable  attributes
        frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
        frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)

        frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngChAltMon)
        frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngPreheat)

        frmEngine.pCrankDis.Height = 358
        frmEngine.cbChrgAltVolten.Enabled = False
        frmEngine.lblChrgAltVolten.Enabled = False
        frmEngine.lblChrgAltVoltThresh.Enabled = False
        frmEngine.udChrgAltVoltThresh.Enabled = False
        frmEngine.trChrgAltVoltThresh.Enabled = False

        ' Minimum is set before Maximum. If the old Maximum were below 700, the control would
        ' first raise it to 700 and the next line would widen it to 4500.
        frmEngine.udOSShutTh.Minimum = 700
        frmEngine.udOSShutTh.Maximum = 4500
        frmEngine.trOSShutTh.Minimum = 700
        frmEngine.trOSShutTh.Maximum = 4500


        frmMaintenance.lblm2SerDueDate.Width = 247
        frmMaintenance.lblm2SerDueDate.Text = "Alarm Due Date(dd\mm\yyyy)"

        ' Range limits attributes

        frmGovernor.udGenLoadFact.Maximum = 10000
        frmGovernor.trGenLoadFact.Maximum = 10000

        frmGovernor.udGenUnloadFact.Maximum = 10000
        frmGovernor.trGenUnloadFact.Maximum = 10000

        'Parameters related to Qty
        InputSensorCalib.cbAnalogHwtSource.Items.Remove("Engine Temperature Sensor")
        InputSensorCalib.cbAnalogHwtSource.Items.Add("Ambient Temperature Sensor")

        frmTimers.udCrankRest.Minimum = 2
        frmTimers.trCrankRest.Minimum = 2

        frmTimers.udCrankTime.Minimum = 3
        frmTimers.trCrankTime.Minimum = 3

        frmTimers.udGenTrans.Maximum = 60
        frmTimers.trGenTrans.Maximum = 60

        'Disable the Page Display Timeout
        frmTimers.lbPageDisplay.Enabled = False
        frmTimers.udPageDisplay.Enabled = False
        frmTimers.trPageDisplay.Enabled = False

        'Oil sensor shutdown delay = 0.1 - 20.0 (1 scal in steps of 0.1)
        frmEngine.udOSShutDelay.Minimum = 0.1D
        ' Only the up-down Minimum, step and decimals change here, and its Maximum keeps its
        ' earlier value. The trackbar range of 1 to 200 is ten times the 0.1 to 20.0 span given in
        ' the comment above.
        frmEngine.udOSShutDelay.Increment = 0.1D
        frmEngine.udOSShutDelay.DecimalPlaces = 1

        frmEngine.trOSShutDelay.Maximum = 200
        frmEngine.trOSShutDelay.Minimum = 1

        frmGovernor.udCrankBoost1.Minimum = 5
        frmGovernor.trCrankBoost1.Minimum = 5

        frmGovernor.udInitLowSpd.Maximum = 3600
        frmGovernor.trInitLowSpd.Maximum = 3600

        frmGovernor.udGenLoadFact.Maximum = 10000
        frmGovernor.trGenLoadFact.Maximum = 10000

        frmGovernor.udGenUnloadFact.Maximum = 10000
        frmGovernor.udGenUnloadFact.Maximum = 10000

        For loopIndex = 0 To 9

            ' The R4 table places the curve two rows earlier. For loopIndex 0 the x value comes
            ' from row 56 and the y value from row 57, and the loop ends at rows 74 and 75.
            InputSensorCalib.tbETx(loopIndex).Text = M_GC1031__R4.Parameter_array_GC1031_R4(56 + (2 * loopIndex), 1).ToString
            InputSensorCalib.tbETy(loopIndex).Text = M_GC1031__R4.Parameter_array_GC1031_R4(57 + (2 * loopIndex), 1).ToString
        Next

        Return True
    End Function
End Module
