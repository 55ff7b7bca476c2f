' Fills the controls of frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers,
' frmGenerator, frmMains, frmEngine, frmMaintenance and frmGovernor from data already loaded into
' ParameterArray_GC1211_R6, frmMain.DataSet_string, tempEngineString and Aux_Inputs_Strings.
' Column 0 of ParameterArray_GC1211_R6 holds each parameter's raw value, and for scaled parameters
' column 5 holds the divisor that turns it into the value shown. The row index alone decides which
' control a parameter lands in. Enumerated settings go through GetStringFromInteger, which
' receives the raw value and a fixed number that is the same for every control of one kind, and
' its result is matched against the combo box items. Option Strict Off is what lets numeric array
' values be assigned straight to CheckState, SelectedIndex and Decimal Value properties without
' explicit conversions.
Option Strict Off
Option Explicit On
Imports System.IO.Ports
Partial Module M_GC1211_R6

#Region "Functions to initialize controls on the form"

    ''' <summary>
    ''' Returns True only if every assignment below completes. The first exception from any of them
    ''' goes to the Catch and returns False. Causes include an index past the end of an array or
    ''' table, a value outside a control's Minimum..Maximum, or a CheckState outside 0 to 2.
    ''' Controls written before the failure keep their new values and every later one keeps its old
    ''' value. Because frmModule is filled first, a failure there leaves all other forms unchanged.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1211R6() As Boolean

        Try

            ' SelectedIndex treats the raw value as a list position, so stored numbers must follow
            ' the item order of cbPowerOnMode. Any value other than -1 or a valid position throws.
            frmModule.cbPowerOnMode.SelectedIndex = ParameterArray_GC1211_R6(1, 0)

            ' CheckState accepts only 0, 1 or 2 (Unchecked, Checked, Indeterminate). Any other raw
            ' value throws and ends the function with False.
            frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC1211_R6(2, 0)

            frmModule.chDeepSleepEn.CheckState = ParameterArray_GC1211_R6(4, 0)

            ' Raw values assigned to NumericUpDown.Value must lie within the control's Minimum and
            ' Maximum, otherwise the setter throws. The designer limits therefore have to cover
            ' every value a file can carry.
            frmModule.udContrast.Value = ParameterArray_GC1211_R6(5, 0)

            frmModule.chPowerSaveMode.CheckState = ParameterArray_GC1211_R6(6, 0)
           
            ' The mask is set before Text so the incoming string is fitted to twelve required
            ' alphanumeric positions ('A'). Empty positions display '#', the same character
            ' stripped from the engine serial number further down.
            frmModule.mtEngNo.Mask = "AAAAAAAAAAAA"
            frmModule.mtEngNo.PromptChar = "#"c
            ' String settings are read from column 3 of the first table in frmMain.DataSet_string
            ' by fixed row number: row 6 here and rows 12 to 14 for the three phone fields.
            ' Reordering that table would move every one of them.
            frmModule.mtEngNo.Text = frmMain.DataSet_string.Tables(0).Rows(6)(3)

            frmModule.mtServerPh.Text = frmMain.DataSet_string.Tables(0).Rows(12)(3)
            frmModule.mtDealerPh.Text = frmMain.DataSet_string.Tables(0).Rows(13)(3)
            frmModule.mtOwnerPh.Text = frmMain.DataSet_string.Tables(0).Rows(14)(3)

            ' The text returned for raw value and list 182 must equal one of cbCommMode's items
            ' exactly, because SelectedItem is looked up in the item collection.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(7, 0), 182)

            ' Filled through Text with the number's string form rather than through Value.
            frmModule.udMBSlave.Text = ParameterArray_GC1211_R6(8, 0).ToString

            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(9, 0), 184)

            '************************Inputs Forms*****************************

            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(26, 0), 38)

            ' Digital inputs A to E take five consecutive indices each, starting at 26: source,
            ' polarity, action, activation and delay. Input C, for example, uses 36 to 40. The
            ' list numbers passed to GetStringFromInteger stay fixed per column (38, 166, 157, 55)
            ' and recur for the sensor-linked inputs further down.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(27, 0), 166)

            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(28, 0), 157)

            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(29, 0), 55)

            ' Delays are passed raw: no column-5 divisor is applied, so the stored number is the
            ' number shown.
            DigitalInputs.udDIADelay.Value = ParameterArray_GC1211_R6(30, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(31, 0), 38)

            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(32, 0), 166)

            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(33, 0), 157)

            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(34, 0), 55)

            DigitalInputs.udDIBDelay.Value = ParameterArray_GC1211_R6(35, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(36, 0), 38)

            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(37, 0), 166)

            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(38, 0), 157)

            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(39, 0), 55)

            DigitalInputs.udDICDelay.Value = ParameterArray_GC1211_R6(40, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(41, 0), 38)

            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(42, 0), 166)

            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(43, 0), 157)

            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(44, 0), 55)

            DigitalInputs.udDIDDelay.Value = ParameterArray_GC1211_R6(45, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(46, 0), 38)

            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(47, 0), 166)

            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(48, 0), 157)

            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(49, 0), 55)

            DigitalInputs.udDIEDelay.Value = ParameterArray_GC1211_R6(50, 0)


            '************************Sensors Form ***************************************

            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = ParameterArray_GC1211_R6(51, 0)

            ' The analog source selectors sit six indices apart (51, 57, 63, then 69) because each
            ' is followed by five digital-input settings filled after the loop: 52–56, 58–62,
            ' 64–68 and 70–74.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = ParameterArray_GC1211_R6(57, 0)

            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = ParameterArray_GC1211_R6(63, 0)

            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = ParameterArray_GC1211_R6(69, 0)
            ' Each of the four curves has ten points stored as interleaved pairs. For point i, x
            ' is at base + 2i and y at base + 2i + 1, with bases 75, 95, 115 and 135, so each
            ' curve spans 20 indices and together they fill 75 to 154. For i = 3 the LOP pair is
            ' 81/82 and the fuel-level pair is 121/122.
            For i As Integer = 0 To 9
                InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC1211_R6(75 + (2 * i), 0).ToString
                ' Only y is divided by its column-5 factor; x is shown raw. For example, raw 450
                ' with factor 100 appears as 4.5. ToString uses the current culture's decimal
                ' separator.
                InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC1211_R6(76 + (2 * i), 0) / ParameterArray_GC1211_R6(76 + (2 * i), 5)).ToString
                InputSensorCalib.tbETx(i).Text = ParameterArray_GC1211_R6(95 + (2 * i), 0).ToString
                InputSensorCalib.tbETy(i).Text = (ParameterArray_GC1211_R6(96 + (2 * i), 0) / ParameterArray_GC1211_R6(96 + (2 * i), 5)).ToString
                InputSensorCalib.tbFLSx(i).Text = ParameterArray_GC1211_R6(115 + (2 * i), 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (ParameterArray_GC1211_R6(116 + (2 * i), 0) / ParameterArray_GC1211_R6(116 + (2 * i), 5)).ToString
                ' Unlike the three curves above, the LOP current curve scales both x and y by
                ' their own factors.
                InputSensorCalib.tbLOPCurrx(i).Text = (ParameterArray_GC1211_R6(135 + 2 * i, 0) / ParameterArray_GC1211_R6(135 + 2 * i, 5)).ToString
                InputSensorCalib.tbLOPCurry(i).Text = (ParameterArray_GC1211_R6(136 + 2 * i, 0) / ParameterArray_GC1211_R6(136 + 2 * i, 5)).ToString
            Next

            ' The settings that follow each analog source index (here 52–56) use the same layout
            ' and list numbers as digital inputs A to E: source 38, polarity 166, action 157,
            ' activation 55, then an unscaled delay.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(52, 0), 38)

            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(53, 0), 166)

            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(54, 0), 157)

            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(55, 0), 55)

            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC1211_R6(56, 0)

            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(58, 0), 38)

            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(59, 0), 166)

            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(60, 0), 157)

            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(61, 0), 55)

            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC1211_R6(62, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(64, 0), 38)

            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(65, 0), 166)

            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(66, 0), 157)

            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(67, 0), 55)

            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC1211_R6(68, 0)

            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(70, 0), 38)

            ' DIO polarity, action and activation (71–73) are set by SelectedIndex instead of
            ' through GetStringFromInteger. The raw value is therefore a list position, and
            ' reordering these combo boxes' items changes what a stored value selects.
            InputSensorCalib.cbDIOPolarity.SelectedIndex = ParameterArray_GC1211_R6(71, 0)

            InputSensorCalib.cbDIOAction.SelectedIndex = ParameterArray_GC1211_R6(72, 0)

            InputSensorCalib.cbDIOActivation.SelectedIndex = ParameterArray_GC1211_R6(73, 0)

            InputSensorCalib.udDIODelay.Value = ParameterArray_GC1211_R6(74, 0)

            ' The row comes from the current value of NumberOfAuxiliaryStings rather than a
            ' literal, so this control follows whatever that variable holds when the function
            ' runs. The thresholds and flags after it use fixed indices 11 to 25.
            InputSensorCalib.cbLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(NumberOfAuxiliaryStings, 0), 153)

            ' Scaled values are column 0 divided by column 5: raw 15 with factor 10 shows 1.5.
            ' VB's / gives a fractional result, which is converted implicitly to Decimal. A zero
            ' factor makes this assignment throw, which ends the function with False.
            InputSensorCalib.udLowThres.Value = ParameterArray_GC1211_R6(11, 0) / ParameterArray_GC1211_R6(11, 5)

            InputSensorCalib.chOilAlarm.CheckState = ParameterArray_GC1211_R6(12, 0)

            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(13, 0), 153)

            InputSensorCalib.udTempThres.Value = ParameterArray_GC1211_R6(14, 0) / ParameterArray_GC1211_R6(14, 5)

            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC1211_R6(15, 0)

            InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArray_GC1211_R6(16, 0)

            InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC1211_R6(17, 0) / ParameterArray_GC1211_R6(17, 5)

            InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArray_GC1211_R6(18, 0)

            InputSensorCalib.udFuelNotThresh.Value = ParameterArray_GC1211_R6(19, 0) / ParameterArray_GC1211_R6(19, 5)

            InputSensorCalib.udFuelCap.Value = ParameterArray_GC1211_R6(20, 0) / ParameterArray_GC1211_R6(20, 5)

            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC1211_R6(21, 0)

            InputSensorCalib.udFuelTheftTh.Value = ParameterArray_GC1211_R6(22, 0) / ParameterArray_GC1211_R6(22, 5)

            ' The LOP action shares list 153 with the low-level action and temperature action
            ' above.
            InputSensorCalib.cbS3LOPAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(23, 0), 153)

            InputSensorCalib.udS3LOPThreshold.Value = ParameterArray_GC1211_R6(24, 0) / ParameterArray_GC1211_R6(24, 5)

            InputSensorCalib.chLOPCurCktAlarm.CheckState = ParameterArray_GC1211_R6(25, 0)

            '******************************************************************************************

            '                           OUTPUT FORMS Written 1st
            '*******************************************************************************************

            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(160, 0), 133)

            ' Outputs A to F each own an index pair, with the source at 160 + 2n and the polarity
            ' at 161 + 2n. Output D (n = 3) therefore uses 166 and 167. All six sources are
            ' written before any polarity.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(162, 0), 133)

            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(164, 0), 133)

            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(166, 0), 133)

            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(168, 0), 133)

            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(170, 0), 133)

            ' Output polarities use list 167, which differs from the 166 used by input polarities.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(161, 0), 167)

            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(163, 0), 167)

            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(165, 0), 167)

            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(167, 0), 167)

            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(169, 0), 167)

            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(171, 0), 167)

            '******************************************************************************************

            '                                    TIMERS
            '******************************************************************************************


            frmTimers.udCrankTime.Value = ParameterArray_GC1211_R6(172, 0) / ParameterArray_GC1211_R6(172, 5)

            ' Timers take consecutive indices 172 to 186 in the same order as these assignments.
            ' Each has its own column-5 factor, so two timers with equal raw values can show
            ' different numbers.
            frmTimers.udCrankRest.Value = ParameterArray_GC1211_R6(173, 0) / ParameterArray_GC1211_R6(173, 5)

            frmTimers.udMonOn.Value = ParameterArray_GC1211_R6(174, 0) / ParameterArray_GC1211_R6(174, 5)

            frmTimers.udMainsTrans.Value = ParameterArray_GC1211_R6(175, 0) / ParameterArray_GC1211_R6(175, 5)

            frmTimers.udGenTrans.Value = ParameterArray_GC1211_R6(176, 0) / ParameterArray_GC1211_R6(176, 5)

            frmTimers.udWarmUpDelay.Value = ParameterArray_GC1211_R6(177, 0) / ParameterArray_GC1211_R6(177, 5)

            frmTimers.udStartDelay.Value = ParameterArray_GC1211_R6(178, 0) / ParameterArray_GC1211_R6(178, 5)

            frmTimers.udReturnDelay.Value = ParameterArray_GC1211_R6(179, 0) / ParameterArray_GC1211_R6(179, 5)

            frmTimers.udCoolTime.Value = ParameterArray_GC1211_R6(180, 0) / ParameterArray_GC1211_R6(180, 5)

            frmTimers.udFailStop.Value = ParameterArray_GC1211_R6(181, 0) / ParameterArray_GC1211_R6(181, 5)

            frmTimers.udStopSol.Value = ParameterArray_GC1211_R6(182, 0) / ParameterArray_GC1211_R6(182, 5)

            frmTimers.udTransTime.Value = ParameterArray_GC1211_R6(183, 0) / ParameterArray_GC1211_R6(183, 5)

            frmTimers.udPowerSave.Value = ParameterArray_GC1211_R6(184, 0) / ParameterArray_GC1211_R6(184, 5)

            frmTimers.udPageDisplay.Value = ParameterArray_GC1211_R6(185, 0) / ParameterArray_GC1211_R6(185, 5)

            frmTimers.udDeepSleep.Value = ParameterArray_GC1211_R6(186, 0) / ParameterArray_GC1211_R6(186, 5)

            '******************************************************************************************

            '                                     GENERATOR 
            '******************************************************************************************

            frmGenerator.rbAltFitYes.Checked = CBool(ParameterArray_GC1211_R6(187, 0))

            ' Both radio buttons are driven from index 187 so exactly one ends up checked. Any
            ' non-zero raw value checks rbAltFitYes and zero checks rbAltFitNo.
            frmGenerator.rbAltFitNo.Checked = Not CBool(ParameterArray_GC1211_R6(187, 0))

            ' Pole count is stored as poles/2 − 1 and rebuilt here: raw 0 gives "2", raw 1 gives
            ' "4", raw 2 gives "6". The CStr result must match an item string of cbPoles.
            frmGenerator.cbPoles.SelectedItem = CStr(((ParameterArray_GC1211_R6(188, 0) + 1) * 2))

            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(189, 0), 146)

            ' Frequency (191) is written before voltage (190), so index order and assignment order
            ' differ. Match controls by index, not by position in this list.
            frmGenerator.udLoadFreq.Value = ParameterArray_GC1211_R6(191, 0) / ParameterArray_GC1211_R6(191, 5)

            frmGenerator.udLoadVolt.Value = ParameterArray_GC1211_R6(190, 0) / ParameterArray_GC1211_R6(190, 5)

            frmGenerator.chAltPhRevDetection.CheckState = ParameterArray_GC1211_R6(192, 0)

            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(193, 0), 153)

            ' Current settings occupy 210–214 and load-unbalance settings 215–217, but the
            ' unbalance controls are filled last in this block, after the voltage and frequency
            ' limits at 194–209.
            frmGenerator.udCTPri.Value = ParameterArray_GC1211_R6(210, 0) / ParameterArray_GC1211_R6(210, 5)

            frmGenerator.udFLRate.Value = ParameterArray_GC1211_R6(211, 0) / ParameterArray_GC1211_R6(211, 5)

            frmGenerator.udOCTh.Value = ParameterArray_GC1211_R6(212, 0) / ParameterArray_GC1211_R6(212, 5)

            frmGenerator.udOCDelay.Value = ParameterArray_GC1211_R6(213, 0) / ParameterArray_GC1211_R6(213, 5)

            ' Overcurrent and load-unbalance actions use list 154, while the phase-rotation and
            ' overload actions use 153.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(214, 0), 154)

            frmGenerator.udGenRate.Value = ParameterArray_GC1211_R6(218, 0) / ParameterArray_GC1211_R6(218, 5)

            frmGenerator.udLoadMonTh.Value = ParameterArray_GC1211_R6(219, 0) / ParameterArray_GC1211_R6(219, 5)

            frmGenerator.udOLDelay.Value = ParameterArray_GC1211_R6(220, 0) / ParameterArray_GC1211_R6(220, 5)

            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(221, 0), 153)

            ' Voltage and frequency limits are stored as enable/threshold pairs in the order
            ' under-shutdown, under-warning, over-shutdown, over-warning: 194–201 for voltage and
            ' 202–209 for frequency. Shutdowns are assigned here before warnings, so the indices
            ' jump back and forth.
            frmGenerator.chUVShut.CheckState = ParameterArray_GC1211_R6(194, 0)

            frmGenerator.udUVShutTh.Value = ParameterArray_GC1211_R6(195, 0) / ParameterArray_GC1211_R6(195, 5)

            frmGenerator.chOVShut.CheckState = ParameterArray_GC1211_R6(198, 0)

            frmGenerator.udOVShutTh.Value = ParameterArray_GC1211_R6(199, 0) / ParameterArray_GC1211_R6(199, 5)

            frmGenerator.chUVWar.CheckState = ParameterArray_GC1211_R6(196, 0)

            frmGenerator.udUVWarTh.Value = ParameterArray_GC1211_R6(197, 0) / ParameterArray_GC1211_R6(197, 5)

            frmGenerator.chOVWar.CheckState = ParameterArray_GC1211_R6(200, 0)

            frmGenerator.udOVWarTh.Value = ParameterArray_GC1211_R6(201, 0) / ParameterArray_GC1211_R6(201, 5)

            frmGenerator.chUFShut.CheckState = ParameterArray_GC1211_R6(202, 0)

            frmGenerator.udUFShutTh.Value = ParameterArray_GC1211_R6(203, 0) / ParameterArray_GC1211_R6(203, 5)

            frmGenerator.chOFShut.CheckState = ParameterArray_GC1211_R6(206, 0)

            frmGenerator.udOFShutTh.Value = ParameterArray_GC1211_R6(207, 0) / ParameterArray_GC1211_R6(207, 5)

            frmGenerator.chUFWar.CheckState = ParameterArray_GC1211_R6(204, 0)

            frmGenerator.udUFWarTh.Value = ParameterArray_GC1211_R6(205, 0) / ParameterArray_GC1211_R6(205, 5)

            frmGenerator.chOFWar.CheckState = ParameterArray_GC1211_R6(208, 0)

            frmGenerator.udOFWarTh.Value = ParameterArray_GC1211_R6(209, 0) / ParameterArray_GC1211_R6(209, 5)

            frmGenerator.cbLoadUnbalAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(215, 0), 154)

            frmGenerator.udLoadUnbalTh.Value = ParameterArray_GC1211_R6(216, 0) / ParameterArray_GC1211_R6(216, 5)

            frmGenerator.udLoadUnbalDelay.Value = ParameterArray_GC1211_R6(217, 0) / ParameterArray_GC1211_R6(217, 5)

            '******************************************************************************************

            '                                     MAINS 
            '******************************************************************************************

            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(222, 0), 146)

            ' Mains settings run 222 to 237. Each limit has an enable index followed by a trip
            ' index and a return index, for example undervoltage 226, 227 and 228, each scaled by
            ' its own factor.
            frmMains.chMainsMonEn.CheckState = ParameterArray_GC1211_R6(223, 0)

            ' Although prefixed like a combo box, this control is set through CheckState, so the
            ' raw value must be 0, 1 or 2.
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArray_GC1211_R6(224, 0)

            ' Mains phase-rotation action uses list 156, whereas the generator's uses 153.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(225, 0), 156)

            frmMains.chUVEnable.CheckState = ParameterArray_GC1211_R6(226, 0)

            frmMains.udUVTrip.Value = ParameterArray_GC1211_R6(227, 0) / ParameterArray_GC1211_R6(227, 5)

            frmMains.udUVReturn.Value = ParameterArray_GC1211_R6(228, 0) / ParameterArray_GC1211_R6(228, 5)

            frmMains.chOVEnable.CheckState = ParameterArray_GC1211_R6(229, 0)

            frmMains.udOVTrip.Value = ParameterArray_GC1211_R6(230, 0) / ParameterArray_GC1211_R6(230, 5)

            frmMains.udOVReturn.Value = ParameterArray_GC1211_R6(231, 0) / ParameterArray_GC1211_R6(231, 5)

            frmMains.chUFEnable.CheckState = ParameterArray_GC1211_R6(232, 0)

            frmMains.udUFTrip.Value = ParameterArray_GC1211_R6(233, 0) / ParameterArray_GC1211_R6(233, 5)

            frmMains.udUFReturn.Value = ParameterArray_GC1211_R6(234, 0) / ParameterArray_GC1211_R6(234, 5)

            frmMains.chOFEnable.CheckState = ParameterArray_GC1211_R6(235, 0)

            frmMains.udOFTrip.Value = ParameterArray_GC1211_R6(236, 0) / ParameterArray_GC1211_R6(236, 5)

            frmMains.udOFReturn.Value = ParameterArray_GC1211_R6(237, 0) / ParameterArray_GC1211_R6(237, 5)

            '******************************************************************************************

            '                                     ENGINE 
            '******************************************************************************************

            frmEngine.udStartAttempts.Value = ParameterArray_GC1211_R6(238, 0) / ParameterArray_GC1211_R6(238, 5)

            ' Engine settings run 238 to 265. Flags take the raw value directly as a CheckState,
            ' while thresholds and delays are divided by their factor.
            frmEngine.chDisOil.CheckState = ParameterArray_GC1211_R6(239, 0)

            frmEngine.udDisOilTh.Value = ParameterArray_GC1211_R6(240, 0) / ParameterArray_GC1211_R6(240, 5)

            frmEngine.chPresMonStartSwitch.CheckState = ParameterArray_GC1211_R6(241, 0)

            frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC1211_R6(242, 0)

            frmEngine.udPresTranTime.Value = ParameterArray_GC1211_R6(243, 0) / ParameterArray_GC1211_R6(243, 5)

            frmEngine.udDisFreq.Value = ParameterArray_GC1211_R6(244, 0) / ParameterArray_GC1211_R6(244, 5)

            frmEngine.udDisSpeed.Value = ParameterArray_GC1211_R6(245, 0) / ParameterArray_GC1211_R6(245, 5)

            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(246, 0), 174)

            frmEngine.udTeeth.Value = ParameterArray_GC1211_R6(247, 0) / ParameterArray_GC1211_R6(247, 5)

            frmEngine.udWpointFreq.Value = ParameterArray_GC1211_R6(248, 0) / ParameterArray_GC1211_R6(248, 5)

            frmEngine.chUSShut.CheckState = ParameterArray_GC1211_R6(249, 0)

            frmEngine.udUSShutTh.Value = ParameterArray_GC1211_R6(250, 0) / ParameterArray_GC1211_R6(250, 5)

            frmEngine.udUSShutDelay.Value = ParameterArray_GC1211_R6(251, 0) / ParameterArray_GC1211_R6(251, 5)

            frmEngine.udOSShutTh.Value = ParameterArray_GC1211_R6(252, 0) / ParameterArray_GC1211_R6(252, 5)

            frmEngine.udOSShutDelay.Value = ParameterArray_GC1211_R6(253, 0) / ParameterArray_GC1211_R6(253, 5)

            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(254, 0), 153)

            frmEngine.udLowBatTh.Value = ParameterArray_GC1211_R6(255, 0) / ParameterArray_GC1211_R6(255, 5)

            frmEngine.udLowBatDelay.Value = ParameterArray_GC1211_R6(256, 0) / ParameterArray_GC1211_R6(256, 5)

            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(257, 0), 153)

            frmEngine.udHighBatTh.Value = ParameterArray_GC1211_R6(258, 0) / ParameterArray_GC1211_R6(258, 5)

            frmEngine.udHighBatDelay.Value = ParameterArray_GC1211_R6(259, 0) / ParameterArray_GC1211_R6(259, 5)

            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(260, 0), 153)

            frmEngine.udCAFailTh.Value = ParameterArray_GC1211_R6(261, 0) / ParameterArray_GC1211_R6(261, 5)

            frmEngine.udCADelay.Value = ParameterArray_GC1211_R6(262, 0) / ParameterArray_GC1211_R6(262, 5)

            ' The preheat time (263) and temperature (265) are assigned raw, without the column-5
            ' divisor applied to the neighbouring engine values.
            frmEngine.udPHTime.Value = ParameterArray_GC1211_R6(263, 0)

            frmEngine.chPHTempEn.CheckState = ParameterArray_GC1211_R6(264, 0)

            frmEngine.udPHTemp.Value = ParameterArray_GC1211_R6(265, 0)

            '---------------------------------------------------------------------------------------------

            '                                 MAINTENANCE 

            frmMaintenance.trAirFilter.Value = CInt(ParameterArray_GC1211_R6(269, 0) / ParameterArray_GC1211_R6(269, 5))

            ' Each filter interval feeds a TrackBar and a NumericUpDown from the same index (air
            ' 269, fuel 271, oil 267). TrackBar.Value is an Integer, so CInt rounds half to even:
            ' 25/10 = 2.5 becomes 2 while 35/10 = 3.5 becomes 4. The up-down controls below keep
            ' the unrounded value, and a rounded value outside the track bar's range throws.
            frmMaintenance.trFuelFilter.Value = CInt(ParameterArray_GC1211_R6(271, 0) / ParameterArray_GC1211_R6(271, 5))

            frmMaintenance.trOilFilter.Value = CInt(ParameterArray_GC1211_R6(267, 0) / ParameterArray_GC1211_R6(267, 5))

            frmMaintenance.udAirFilter.Value = ParameterArray_GC1211_R6(269, 0) / ParameterArray_GC1211_R6(269, 5)

            frmMaintenance.udFuelFilter.Value = ParameterArray_GC1211_R6(271, 0) / ParameterArray_GC1211_R6(271, 5)

            frmMaintenance.udOilFilter.Value = ParameterArray_GC1211_R6(267, 0) / ParameterArray_GC1211_R6(267, 5)

            ' Each service action sits one index before its interval (oil 266, air 268, fuel 270),
            ' and all three use list 155.
            frmMaintenance.cbAirAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(268, 0), 155)

            frmMaintenance.cbFuelAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(270, 0), 155)

            frmMaintenance.cbOilAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(266, 0), 155)

            '******************************************************************************************

            '                                     GOVERNOR
            '******************************************************************************************

            frmGovernor.udActSpeed.Value = ParameterArray_GC1211_R6(272, 0) / ParameterArray_GC1211_R6(272, 5)

            ' Governor settings occupy 272 to 294. The generator-side group 279–286 and the
            ' engine-side group 287–294 share the same eight-field layout: set speed, Kp, Ki, Kd,
            ' dither, trigger, load factor, unload factor.
            frmGovernor.cbActDir.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(273, 0), 171)

            frmGovernor.cbGovMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R6(274, 0), 185)

            ' Indices 275 to 278 are assigned raw, without the divisor.
            frmGovernor.udParaLow.Value = ParameterArray_GC1211_R6(275, 0)

            frmGovernor.udParaHigh.Value = ParameterArray_GC1211_R6(276, 0)

            frmGovernor.udCrankBoost.Value = ParameterArray_GC1211_R6(277, 0)

            frmGovernor.udDroop.Value = ParameterArray_GC1211_R6(278, 0)

            frmGovernor.udGenSetSpeed.Value = ParameterArray_GC1211_R6(279, 0) / ParameterArray_GC1211_R6(279, 5)

            frmGovernor.udGenPIDKp.Value = ParameterArray_GC1211_R6(280, 0) / ParameterArray_GC1211_R6(280, 5)

            frmGovernor.udGenPIDKi.Value = ParameterArray_GC1211_R6(281, 0) / ParameterArray_GC1211_R6(281, 5)

            frmGovernor.udGenPIDKd.Value = ParameterArray_GC1211_R6(282, 0) / ParameterArray_GC1211_R6(282, 5)

            frmGovernor.udGenDither.Value = ParameterArray_GC1211_R6(283, 0) / ParameterArray_GC1211_R6(283, 5)

            frmGovernor.udGenGSTrigger.Value = ParameterArray_GC1211_R6(284, 0) / ParameterArray_GC1211_R6(284, 5)

            frmGovernor.udGenLoadFact.Value = ParameterArray_GC1211_R6(285, 0) / ParameterArray_GC1211_R6(285, 5)

            frmGovernor.udGenUnloadFact.Value = ParameterArray_GC1211_R6(286, 0) / ParameterArray_GC1211_R6(286, 5)

            frmGovernor.udEngSetSpeed.Value = ParameterArray_GC1211_R6(287, 0) / ParameterArray_GC1211_R6(287, 5)

            frmGovernor.udEngPIDKp.Value = ParameterArray_GC1211_R6(288, 0) / ParameterArray_GC1211_R6(288, 5)

            frmGovernor.udEngPIDKi.Value = ParameterArray_GC1211_R6(289, 0) / ParameterArray_GC1211_R6(289, 5)

            frmGovernor.udEngPIDKd.Value = ParameterArray_GC1211_R6(290, 0) / ParameterArray_GC1211_R6(290, 5)

            frmGovernor.udEngDither.Value = ParameterArray_GC1211_R6(291, 0) / ParameterArray_GC1211_R6(291, 5)

            frmGovernor.udEngGSTrigger.Value = ParameterArray_GC1211_R6(292, 0) / ParameterArray_GC1211_R6(292, 5)

            frmGovernor.udEngLoadFact.Value = ParameterArray_GC1211_R6(293, 0) / ParameterArray_GC1211_R6(293, 5)

            frmGovernor.udEngUnloadFact.Value = ParameterArray_GC1211_R6(294, 0) / ParameterArray_GC1211_R6(294, 5)

            ' Get Engine Serial Number
            Dim rxChar As Char
            ' Rebuilds a 12-character serial from indices 301–312, one character per index, with
            ' Convert.ToChar turning each raw number into a character. The initial Chr(0) is
            ' always replaced inside the loop.
            rxChar = Chr(0)
            For i As Integer = 0 To 11
                rxChar = Convert.ToChar(ParameterArray_GC1211_R6(301 + i, 0))
                ' tempEngineString is module-level state that persists between calls. Its first 12
                ' characters are overwritten in place by removing position i and inserting the new
                ' character there, so its length never changes. It must already hold at least 12
                ' characters, or Remove throws.
                tempEngineString = tempEngineString.Remove(i, 1)
                tempEngineString = tempEngineString.Insert(i, rxChar)
            Next
            ' Every '#' becomes a space and trailing whitespace is trimmed, so "AB12C#######" is
            ' shown as "AB12C". A '#' in the middle becomes an inner space that TrimEnd keeps.
            If tempEngineString.Contains("#") = True Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd()
            Else
                ' With no '#' present, only trailing whitespace is removed.
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd()
            End If

            '********************************************************************************************

            '                              Get the name of Auxiliary Items

            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0) 'DI A
            ' Aux_Inputs_Strings must hold at least ten entries. Entries 0–4 name digital inputs A
            ' to E, 5–8 name the inputs on the InputSensorCalib page, and 9 is shown as the
            ' profile id.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1) 'DI B
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2) 'DI C
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3) 'DI D
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4) 'DI E

            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5) 'DI F
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6) 'ET DI
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7) 'DI H
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8) 'DI O
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9)

        Catch ex As Exception
            ' The exception itself is discarded, so the caller sees only False and must assume the
            ' forms are partly filled.
            Return False
        End Try

        ' Reached only after every assignment above has succeeded.
        Return True
    End Function

#End Region

End Module
