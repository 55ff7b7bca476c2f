' Copies a stored parameter set from the module-wide Parameter_array_GC711_R2 and the text entries
' in Aux_Inputs_Strings onto controls spread over nine forms: module, digital inputs, sensor
' calibration, outputs, timers, generator, engine, maintenance and governor. Each array row is one
' parameter. Column 0 holds its stored integer, and for scaled fields column 5 holds the divisor
' that turns it into the shown value, so 2305 over 100 shows as 23.05. Rows are grouped by
' feature, and each sensor's settings are followed by its twenty curve rows. Both arrays and the
' buffer temp_string_engine must be filled before the call. A failure partway through is reported
' only as False.
Imports System.IO.Ports
Imports System.Threading
Partial Module M_GC711_R2
    ''' <summary>
    ''' Returns True once every control has been written and False as soon as any write throws. The
    ''' method checks no values itself, so an out-of-range stored number is caught only when a
    ''' control rejects it.
    ''' </summary>
    Function InitialiseControlsFromFile_GC711_R2() As Boolean
        ' One counter is shared by the three curve loops further down; each For restarts it at 0,
        ' so no value carries from one loop to the next.
        Dim iIndex As Integer
        ' A single Try covers the whole copy. An exception on any line skips every line after it,
        ' while controls already written keep their new values, so a failed load can leave the
        ' forms half updated.
        Try
            '****************************************
            '       Power on mode
            '****************************************
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC711_R2(0, 0)
            '****************************************
            '       Lamp test
            '****************************************
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC711_R2(1, 0)
            '****************************************
            '       Deep sleep enable
            '****************************************
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC711_R2(2, 0)
            '****************************************
            '       Auto clear warning enable
            '****************************************
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC711_R2(3, 0)
            '****************************************
            '       Contrast
            '****************************************
            frmModule.udContrast.Value = Parameter_array_GC711_R2(4, 0)
            '****************************************
            '       Power saving mode
            '****************************************
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC711_R2(5, 0)
            '****************************************
            '       DIA
            '****************************************
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(6, 0), 53)
            ' Each digital input uses five consecutive rows: source, polarity, action, activation
            ' and delay. Input n (A = 0 up to E = 4) therefore starts at row 6 + 5n, which gives
            ' rows 6 to 10 for DIA. The source line above matches a name returned by
            ' GetStringFromInteger against the list items, while this line and the next two select
            ' by list position.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC711_R2(7, 0)
            ' Because the stored number is a list position, the items must stay in the same order
            ' as when the value was saved. A number past the last item makes the SelectedIndex
            ' setter throw, which ends the load through the Catch.
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC711_R2(8, 0)
            ' Activation, like polarity and action, is a plain position with no translation
            ' between the stored value and the list.
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC711_R2(9, 0)
            ' Delays are copied as stored, with no division by the column-5 factor that the
            ' thresholds further down use, so the saved number must already be in the control's
            ' own units. If the control will not accept the value, the load ends here.
            DigitalInputs.udDIADelay.Value = Parameter_array_GC711_R2(10, 0)
            '****************************************
            '       DIB
            '****************************************
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(11, 0), 53)
            ' DIB occupies rows 11 to 15 (6 + 5 × 1), so its polarity is at row 12, one row after
            ' its source.
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC711_R2(12, 0)
            ' Row 13 is DIB's action, the same block offset (+2) as row 8 for DIA.
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC711_R2(13, 0)
            ' Activation is offset +3 in every digital-input block: 9, 14, 19, 24 and 29.
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC711_R2(14, 0)
            ' Row 15 closes the DIB block; it is unscaled like every digital-input delay.
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC711_R2(15, 0)
            '****************************************
            '       DIC
            '****************************************
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(16, 0), 53)
            ' DIC starts at 6 + 5 × 2 = 16, so its polarity, action, activation and delay are rows
            ' 17 to 20.
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC711_R2(17, 0)
            ' DIC action at row 18; reordering the action list changes what a stored 18-row value
            ' selects.
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC711_R2(18, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC711_R2(19, 0)
            ' DIC delay at row 20, taken as stored.
            DigitalInputs.udDICDelay.Value = Parameter_array_GC711_R2(20, 0)
            '****************************************
            '       DID
            '****************************************
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(21, 0), 53)
            ' DID uses rows 21 to 25 and follows the same five-field order as the other inputs.
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC711_R2(22, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC711_R2(23, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC711_R2(24, 0)
            ' DID delay at row 25, unscaled.
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC711_R2(25, 0)
            '****************************************
            '       DIE
            '****************************************
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(26, 0), 53)
            ' DIE is the last of the five blocks and uses rows 26 to 30. Row 31, directly after
            ' it, begins the engine-temperature settings.
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC711_R2(27, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC711_R2(28, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC711_R2(29, 0)
            ' After row 30 the numbering stops being one block per input. The sensor groups below
            ' each take eleven setting rows followed by twenty curve rows that the loop further
            ' down fills.
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC711_R2(30, 0)
            '****************************************
            '       Eng temp HW T select
            '****************************************
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC711_R2(31, 0)
            '****************************************
            '       Eng temp DI select
            '****************************************
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(32, 0), 53)
            '****************************************
            '       Eng temp DI polarity
            '****************************************
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC711_R2(33, 0)
            '****************************************
            '       Eng temp DI action
            '****************************************
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC711_R2(34, 0)
            '****************************************
            '       Eng temp DI activation
            '****************************************
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC711_R2(35, 0)
            ' The engine-temperature input delay at row 36 is unscaled like the plain
            ' digital-input delays, while the two thresholds after it are divided by their own
            ' column-5 factor. The temperature settings run from row 31 to row 41, and rows 42 to
            ' 61 hold its curve.
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC711_R2(36, 0)
            '****************************************
            '       Eng temp shutdown enable
            '****************************************
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC711_R2(37, 0)
            '****************************************
            '       Sensor temp shutdown thresh
            '****************************************
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_GC711_R2(38, 0) / Parameter_array_GC711_R2(38, 5)
            '****************************************
            '       Eng temp warning enable
            '****************************************
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC711_R2(39, 0)
            '****************************************
            '       Eng temp warning thresh
            '****************************************
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_GC711_R2(40, 0) / Parameter_array_GC711_R2(40, 5)
            '****************************************
            '       Eng temp circuit fault action
            '****************************************
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC711_R2(41, 0)
            '****************************************
            '       Fuel level analog input
            '****************************************
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC711_R2(62, 0)
            '****************************************
            '       Fuel level DI source
            '****************************************       
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(63, 0), 53)
            '****************************************
            '       Fuel level DI circuit polarity
            '****************************************
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC711_R2(64, 0)
            '****************************************
            '       Fuel level DI action
            '****************************************
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC711_R2(65, 0)
            '****************************************
            '       Fuel level DI activation
            '****************************************
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC711_R2(66, 0)
            ' The fuel-level delay at row 67 is also unscaled. This group's settings run from row
            ' 62 to row 76, with its curve in rows 77 to 96, so the capacity and theft threshold
            ' between them are scaled by their own rows' divisors.
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC711_R2(67, 0)
            '****************************************
            '       Fuel level shutdown enable
            '****************************************
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC711_R2(68, 0)
            '****************************************
            '       Fuel level shutdown thresh.
            '****************************************
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC711_R2(69, 0) / Parameter_array_GC711_R2(69, 5)
            '****************************************
            '       Fuel level warning enable
            '****************************************
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC711_R2(70, 0)
            '****************************************
            '       Fuel level warning thresh
            '****************************************
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC711_R2(71, 0) / Parameter_array_GC711_R2(71, 5)
            '****************************************
            '       Fuel capacity
            '****************************************
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC711_R2(72, 0) / Parameter_array_GC711_R2(72, 5)
            '****************************************
            '       Fuel theft alarm
            '****************************************
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC711_R2(73, 0)
            '****************************************
            '       Fuel theft threshold
            '****************************************
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC711_R2(74, 0) / Parameter_array_GC711_R2(74, 5)
            '****************************************
            '       FLS theft alarm action
            '****************************************
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC711_R2(75, 0)
            '****************************************
            '       Fuel level reference
            '****************************************
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC711_R2(76, 0)
            '****************************************
            '       LOP Analog input source
            '****************************************
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC711_R2(97, 0)
            '****************************************
            '       LOP Resistive  DI source
            '****************************************       
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(98, 0), 53)
            '****************************************
            '       LOP Resistive sensor DI polarity 
            '****************************************
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC711_R2(99, 0)
            '****************************************
            '       LOP Resistive sensor DI action
            '****************************************
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC711_R2(100, 0)
            '****************************************
            '       LOP Resistive sensor DI activation
            '****************************************
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC711_R2(101, 0)
            ' The resistive LOP delay is at row 102. That group's settings occupy rows 97 to 107
            ' and its curve rows 108 to 127, and the loop below reads those curve rows.
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC711_R2(102, 0)
            '****************************************
            '       LOP shutdown enable
            '****************************************
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC711_R2(103, 0)
            '****************************************
            '       LOP shutdown thresh
            '****************************************
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC711_R2(104, 0) / Parameter_array_GC711_R2(104, 5)
            '****************************************
            '       LOP warning enable
            '****************************************
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC711_R2(105, 0)
            '****************************************
            '       LOP warning thresh
            '****************************************
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC711_R2(106, 0) / Parameter_array_GC711_R2(106, 5)
            '****************************************
            '       LOP circuit fault action
            '****************************************
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC711_R2(107, 0)
            '****************************************
            '       LOP current input selection
            '****************************************
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = Parameter_array_GC711_R2(128, 0)
            '****************************************
            '       LOP current DI source
            '****************************************       
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(129, 0), 53)
            '****************************************
            '       LOP current DI polarity 
            '****************************************
            InputSensorCalib.cbDIOPolarity.SelectedIndex = Parameter_array_GC711_R2(130, 0)
            '****************************************
            '       LOP current DI action
            '****************************************
            InputSensorCalib.cbDIOAction.SelectedIndex = Parameter_array_GC711_R2(131, 0)
            '****************************************
            '       LOP current DI activation
            '****************************************
            InputSensorCalib.cbDIOActivation.SelectedIndex = Parameter_array_GC711_R2(132, 0)
            ' The current-input LOP delay is at row 133. That group's settings cover rows 128 to
            ' 138, and its curve in rows 139 to 158 is read only under the selection test below.
            ' Output settings begin at row 159.
            InputSensorCalib.udDIODelay.Value = Parameter_array_GC711_R2(133, 0)
            '****************************************
            '       LOP current shutdown enable
            '****************************************
            InputSensorCalib.chLOPCurShtEn.CheckState = Parameter_array_GC711_R2(134, 0)
            '****************************************
            '       LOP current shutdown thresh
            '****************************************
            InputSensorCalib.udLOPCurShtThresh.Value = Parameter_array_GC711_R2(135, 0) / Parameter_array_GC711_R2(135, 5)
            '****************************************
            '       LOP current warning enable
            '****************************************
            InputSensorCalib.chLOPCurWarnEn.CheckState = Parameter_array_GC711_R2(136, 0)
            '****************************************
            '       LOP current warning thresh
            '****************************************
            InputSensorCalib.udLOPCurWarnThresh.Value = Parameter_array_GC711_R2(137, 0) / Parameter_array_GC711_R2(137, 5)
            '****************************************
            '       LOP current circuit fault action
            '****************************************
            InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex = Parameter_array_GC711_R2(138, 0)
            ' Fills three ten-point curves in one pass. Each point is an x row followed by its y
            ' row, so point i of a table starting at row b uses rows b + 2i and b + 2i + 1. For i
            ' = 3 that gives rows 114/115 for LOP, 48/49 for temperature and 83/84 for fuel level.
            ' Each text-box array must hold at least ten entries, or index 9 throws.
            For iIndex = 0 To 9
                ' x values are shown exactly as stored with no divisor, unlike the matching y on
                ' the next line. The LOP table runs from row 108 to row 127.
                InputSensorCalib.tbLOPx(iIndex).Text = Parameter_array_GC711_R2(108 + (2 * iIndex), 0).ToString
                ' y is the raw value divided by that same row's column-5 factor. A raw 350 with a
                ' divisor of 10 shows "35", and the last point reads rows 126 and 127.
                InputSensorCalib.tbLOPy(iIndex).Text = (Parameter_array_GC711_R2(109 + (2 * iIndex), 0) / Parameter_array_GC711_R2(109 + (2 * iIndex), 5)).ToString
                ' The temperature table begins at row 42, immediately after the temperature fault
                ' action at row 41, and ends at row 61.
                InputSensorCalib.tbETx(iIndex).Text = Parameter_array_GC711_R2(42 + (2 * iIndex), 0).ToString
                ' Each y row has its own divisor, so points within one curve can be scaled
                ' differently if the array says so.
                InputSensorCalib.tbETy(iIndex).Text = (Parameter_array_GC711_R2(43 + (2 * iIndex), 0) / Parameter_array_GC711_R2(43 + (2 * iIndex), 5)).ToString
                ' The fuel-level table starts at row 77, straight after the fuel reference at row
                ' 76, and ends at row 96.
                InputSensorCalib.tbFLSx(iIndex).Text = Parameter_array_GC711_R2(77 + (2 * iIndex), 0).ToString
                ' Like the other two curves, only the y side is scaled. A stored x of 40 appears
                ' as "40" whatever its row's column 5 holds.
                InputSensorCalib.tbFLSy(iIndex).Text = (Parameter_array_GC711_R2(78 + (2 * iIndex), 0) / Parameter_array_GC711_R2(78 + (2 * iIndex), 5)).ToString
            Next
            ' Tests the item just selected from row 128, so it must run after that assignment;
            ' moved earlier, it would test whatever the list held before the load. The comparison
            ' is against the item's value, so renaming either entry in the list changes which
            ' branch runs. Only these two selections read curve rows 139 to 158.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                ' The same b + 2i pairing as above, starting at row 139.
                For iIndex = 0 To 9
                    ' x here uses a fixed divisor of 10 instead of column 5, so a stored 45 at row
                    ' 139 shows as 4.5. The Double result is assigned directly to Text and depends
                    ' on implicit conversion to a string.
                    InputSensorCalib.tbLOPCurrx(iIndex).Text = Parameter_array_GC711_R2(139 + (2 * iIndex), 0) / 10
                    ' y still uses each row's own column-5 factor, reading rows 140, 142 and so on
                    ' up to 158.
                    InputSensorCalib.tbLOPCurry(iIndex).Text = (Parameter_array_GC711_R2(140 + (2 * iIndex), 0) / Parameter_array_GC711_R2(140 + (2 * iIndex), 5)).ToString
                Next
            Else
                ' For any other selection the stored curve rows are not read at all, and every
                ' point gets the same fixed pair.
                For iIndex = 0 To 9
                    ' All ten x boxes receive 4, which converts implicitly to the text "4".
                    InputSensorCalib.tbLOPCurrx(iIndex).Text = 4
                    ' All ten y boxes receive 40, so after such a load the table shows ten
                    ' identical points whatever rows 139 to 158 contain.
                    InputSensorCalib.tbLOPCurry(iIndex).Text = 40
                Next
            End If
            '****************************************
            '       DOA Source
            '****************************************
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(159, 0), 116)
            ' Output sources and polarities interleave. Output k (A = 0 up to F = 5) has its
            ' source at row 159 + 2k and its polarity at 160 + 2k, so DOB uses rows 161 and 162.
            ' The source lookups pass 116 where the input-source lookups pass 53.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(161, 0), 116)
            ' DOC: 159 + 2 × 2 = 163, with its polarity at 164.
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(163, 0), 116)
            ' DOD's source is at row 165 and its polarity at 166.
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(165, 0), 116)
            ' DOE's source is at row 167.
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(167, 0), 116)
            ' DOF at row 169 is the last source. Its polarity at row 170 is the last output row,
            ' and the timer rows start at 171.
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R2(169, 0), 116)
            '****************************************
            '       DOA Polarity
            '****************************************
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC711_R2(160, 0)
            ' Polarities are read from the even rows paired with the sources above and select by
            ' list position, so row 162 belongs to DOB.
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC711_R2(162, 0)
            ' Row 164 pairs with DOC's source at 163.
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC711_R2(164, 0)
            ' Row 166 pairs with DOD's source at 165.
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC711_R2(166, 0)
            ' Row 168 pairs with DOE's source at 167.
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC711_R2(168, 0)
            ' Row 170 pairs with DOF's source at 169, completing the six outputs.
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC711_R2(170, 0)
            '****************************************
            '       Crank on time
            '****************************************
            frmTimers.udCrankTime.Value = Parameter_array_GC711_R2(171, 0) / Parameter_array_GC711_R2(171, 5)
            '****************************************
            '       Crank rest time
            '****************************************
            frmTimers.udCrankRest.Value = Parameter_array_GC711_R2(172, 0) / Parameter_array_GC711_R2(172, 5)
            '****************************************
            '       Manual Start Delay
            '****************************************
            frmTimers.udManStartDelay.Value = Parameter_array_GC711_R2(173, 0) / Parameter_array_GC711_R2(173, 5)
            '****************************************
            '       Auto start delay
            '****************************************
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC711_R2(174, 0) / Parameter_array_GC711_R2(174, 5)
            '****************************************
            '       Mins on time to run
            '****************************************
            frmTimers.udMonOn.Value = Parameter_array_GC711_R2(175, 0) / Parameter_array_GC711_R2(175, 5)
            '****************************************
            '       Genset transfer time
            '****************************************
            frmTimers.udGenTrans.Value = Parameter_array_GC711_R2(176, 0) / Parameter_array_GC711_R2(176, 5)
            '****************************************
            '       Cooling down time before stop
            '****************************************
            frmTimers.udCoolTime.Value = Parameter_array_GC711_R2(177, 0) / Parameter_array_GC711_R2(177, 5)
            '****************************************
            '       Stop solenoid delay
            '****************************************
            frmTimers.udStopSol.Value = Parameter_array_GC711_R2(179, 0) / Parameter_array_GC711_R2(179, 5)
            '****************************************
            '       Fail to stop delay delay
            '****************************************
            frmTimers.udFailStop.Value = Parameter_array_GC711_R2(178, 0) / Parameter_array_GC711_R2(178, 5)
            '****************************************
            '       Power save time
            '****************************************
            frmTimers.udPowerSave.Value = Parameter_array_GC711_R2(180, 0) / Parameter_array_GC711_R2(180, 5)
            '****************************************
            '       Page display time
            '****************************************
            frmTimers.udPageDisplay.Value = Parameter_array_GC711_R2(181, 0) / Parameter_array_GC711_R2(181, 5)
            '****************************************
            '       Deep sleep time
            '****************************************
            frmTimers.udDeepSleep.Value = Parameter_array_GC711_R2(182, 0) / Parameter_array_GC711_R2(182, 5)
            '****************************************
            '       Audible alarm time
            '****************************************
            frmTimers.udAudAlarm.Value = Parameter_array_GC711_R2(183, 0) / Parameter_array_GC711_R2(183, 5)
            '****************************************
            '       Test mode time
            '****************************************
            frmTimers.udTestMode.Value = Parameter_array_GC711_R2(184, 0) / Parameter_array_GC711_R2(184, 5)
            '****************************************
            '       Alternator fitted
            '****************************************
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC711_R2(185, 0))
            ' Both radio buttons are set explicitly from the same row, so exactly one ends up
            ' checked whatever the grouping does. Convert.ToBoolean treats any nonzero stored
            ' value as fitted and zero as not fitted.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC711_R2(185, 0))
            '****************************************
            '       Number of poles
            '****************************************
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC711_R2(186, 0)
            '****************************************
            '       Generator AC system
            '****************************************
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC711_R2(187, 0)
            '****************************************
            '       Load Voltage
            '****************************************
            frmGenerator.udLoadVolt.Value = Parameter_array_GC711_R2(188, 0) / Parameter_array_GC711_R2(188, 5)
            '****************************************
            '       Load Frequency
            '****************************************
            frmGenerator.udLoadFreq.Value = Parameter_array_GC711_R2(189, 0) / Parameter_array_GC711_R2(189, 5)
            '****************************************
            '       Ph rev detect
            '****************************************
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC711_R2(190, 0)
            '****************************************
            '       Mains phase rotation action
            '****************************************
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC711_R2(191, 0)
            '****************************************
            '       Gen UV shutdown
            '****************************************
            frmGenerator.chUVShut.CheckState = Parameter_array_GC711_R2(192, 0)
            '****************************************
            '       Gen UV shutdown thresh
            '****************************************
            frmGenerator.udUVShutTh.Value = Parameter_array_GC711_R2(193, 0) / Parameter_array_GC711_R2(193, 5)
            '****************************************
            '       Gen Ov Shutdown
            '****************************************
            frmGenerator.chOVShut.CheckState = Parameter_array_GC711_R2(196, 0)
            '****************************************
            '       Gen OV shutdown thresh
            '****************************************
            frmGenerator.udOVShutTh.Value = Parameter_array_GC711_R2(197, 0) / Parameter_array_GC711_R2(197, 5)
            '****************************************
            '       Gen UV warning
            '****************************************
            frmGenerator.chUVWar.CheckState = Parameter_array_GC711_R2(194, 0)
            '****************************************
            '       Gen UV warning Thresh
            '****************************************
            frmGenerator.udUVWarTh.Value = Parameter_array_GC711_R2(195, 0) / Parameter_array_GC711_R2(195, 5)
            '****************************************
            '       Gen OV warning
            '****************************************
            frmGenerator.chOVWar.CheckState = Parameter_array_GC711_R2(198, 0)
            '****************************************
            '       Gen OV warning thresh
            '****************************************
            frmGenerator.udOVWarTh.Value = Parameter_array_GC711_R2(199, 0) / Parameter_array_GC711_R2(199, 5)
            '****************************************
            '       Gen UF shutdown
            '****************************************
            frmGenerator.chUFShut.CheckState = Parameter_array_GC711_R2(200, 0)
            '****************************************
            '       Gen UF shutdown thresh
            '****************************************
            frmGenerator.udUFShutTh.Value = Parameter_array_GC711_R2(201, 0) / Parameter_array_GC711_R2(201, 5)
            '****************************************
            '       Gen OF shutdown
            '****************************************
            frmGenerator.chOFShut.CheckState = Parameter_array_GC711_R2(204, 0)
            '****************************************
            '       Gen OF shutdown thresh
            '****************************************
            frmGenerator.udOFShutTh.Value = Parameter_array_GC711_R2(205, 0) / Parameter_array_GC711_R2(205, 5)
            '****************************************
            '       Gen UF warning
            '****************************************
            frmGenerator.chUFWar.CheckState = Parameter_array_GC711_R2(202, 0)
            '****************************************
            '       Gen UF warning thresh
            '****************************************
            frmGenerator.udUFWarTh.Value = Parameter_array_GC711_R2(203, 0) / Parameter_array_GC711_R2(203, 5)
            '****************************************
            '       Gen OF warning 
            '****************************************
            frmGenerator.chOFWar.CheckState = Parameter_array_GC711_R2(206, 0)
            '****************************************
            '       Gen OF warning thresh
            '****************************************
            frmGenerator.udOFWarTh.Value = Parameter_array_GC711_R2(207, 0) / Parameter_array_GC711_R2(207, 5)
            '****************************************
            '       Start attempts
            '****************************************
            frmEngine.udStartAttempts.Value = Parameter_array_GC711_R2(208, 0) / Parameter_array_GC711_R2(208, 5)
            '****************************************
            '       Discrete Oil pressure input enable
            '****************************************
            frmEngine.chDisOil.CheckState = Parameter_array_GC711_R2(209, 0)
            '****************************************
            '       Discrete Oil pressure input thresh
            '****************************************
            frmEngine.udDisOilTh.Value = Parameter_array_GC711_R2(210, 0) / Parameter_array_GC711_R2(210, 5)
            '****************************************
            '       Pressure monitor start switch
            '****************************************
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC711_R2(211, 0)
            '****************************************
            '       Pressure monitor start sensor
            '****************************************
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC711_R2(212, 0)
            '****************************************
            '       Discrete Oil pressure input
            '****************************************
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC711_R2(213, 0)
            '****************************************
            '       Press monitor transfer time
            '****************************************
            frmEngine.udPresTranTime.Value = Parameter_array_GC711_R2(214, 0) / Parameter_array_GC711_R2(214, 5)
            '****************************************
            '       DIS OIL PRES FREQ
            '****************************************
            frmEngine.udDisFreq.Value = Parameter_array_GC711_R2(215, 0) / Parameter_array_GC711_R2(215, 5)
            '****************************************
            '       DIS OIL PRES SPEED
            '****************************************
            frmEngine.udDisSpeed.Value = Parameter_array_GC711_R2(216, 0) / Parameter_array_GC711_R2(216, 5)
            '****************************************
            '       chrg alt failure
            '****************************************
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_GC711_R2(217, 0)
            '****************************************
            '       chrg alt failure thresh>clear
            '****************************************
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_GC711_R2(218, 0) / Parameter_array_GC711_R2(218, 5)
            '****************************************
            '       Engine speed
            '****************************************
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC711_R2(219, 0)
            '****************************************
            '       Number of teeth
            '****************************************
            frmEngine.udTeeth.Value = Parameter_array_GC711_R2(220, 0) / Parameter_array_GC711_R2(220, 5)
            '****************************************
            '       Wpoint Freq
            '****************************************
            frmEngine.udWpointFreq.Value = Parameter_array_GC711_R2(221, 0) / Parameter_array_GC711_R2(221, 5)
            '****************************************
            '       US shutdown
            '****************************************
            frmEngine.chUSShut.CheckState = Parameter_array_GC711_R2(222, 0)
            '****************************************
            '       US shutdown thresh
            '****************************************
            frmEngine.udUSShutTh.Value = Parameter_array_GC711_R2(223, 0) / Parameter_array_GC711_R2(223, 5)
            '****************************************
            '       US delay
            '****************************************
            frmEngine.udUSShutDelay.Value = Parameter_array_GC711_R2(224, 0) / Parameter_array_GC711_R2(224, 5)
            '****************************************
            '       OS shutdown thresh
            '****************************************
            frmEngine.udOSShutTh.Value = Parameter_array_GC711_R2(225, 0) / Parameter_array_GC711_R2(225, 5)
            '****************************************
            '       OS shutdown delay
            '****************************************
            frmEngine.udOSShutDelay.Value = Parameter_array_GC711_R2(226, 0) / Parameter_array_GC711_R2(226, 5)
            '****************************************
            '       Overspeed limit 2
            '****************************************
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC711_R2(227, 0) / Parameter_array_GC711_R2(227, 5)
            '****************************************
            '       Low bat voltage action
            '****************************************
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC711_R2(228, 0)
            '****************************************
            '       Low bat voltage
            '****************************************
            frmEngine.udLowBatTh.Value = Parameter_array_GC711_R2(229, 0) / Parameter_array_GC711_R2(229, 5)
            '****************************************
            '       Low bat voltage delay
            '****************************************
            frmEngine.udLowBatDelay.Value = Parameter_array_GC711_R2(230, 0) / Parameter_array_GC711_R2(230, 5)
            '****************************************
            '       High bat voltage action
            '****************************************
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC711_R2(231, 0)
            '****************************************
            '       High bat voltage 
            '****************************************
            frmEngine.udHighBatTh.Value = Parameter_array_GC711_R2(232, 0) / Parameter_array_GC711_R2(232, 5)
            '****************************************
            '       High bat voltage delay
            '****************************************
            frmEngine.udHighBatDelay.Value = Parameter_array_GC711_R2(233, 0) / Parameter_array_GC711_R2(233, 5)
            '****************************************
            '       S7CA action
            '****************************************
            frmEngine.cbCAAction.SelectedIndex = Parameter_array_GC711_R2(234, 0)
            '****************************************
            '       S7CA failure
            '****************************************
            frmEngine.udCAFailTh.Value = Parameter_array_GC711_R2(235, 0) / Parameter_array_GC711_R2(235, 5)
            '****************************************
            '       S7CA delay
            '****************************************
            frmEngine.udCADelay.Value = Parameter_array_GC711_R2(236, 0) / Parameter_array_GC711_R2(236, 5)
            '****************************************
            '       Preheat time
            '****************************************
            frmEngine.udPHTime.Value = Parameter_array_GC711_R2(237, 0)
            '****************************************
            '       Preheat temp enable
            '****************************************
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC711_R2(238, 0)
            '****************************************
            '       Preheat temp thresh
            '****************************************
            frmEngine.udPHTemp.Value = Parameter_array_GC711_R2(239, 0)
            '****************************************
            '        Oil filter action
            '****************************************
            frmMaintenance.cbOilAction.SelectedIndex = Parameter_array_GC711_R2(240, 0)
            '****************************************
            '       Oil filter hrs
            '****************************************
            frmMaintenance.udOilFilter.Value = Parameter_array_GC711_R2(241, 0) / Parameter_array_GC711_R2(241, 5)
            '****************************************
            '       Air filter action
            '****************************************
            frmMaintenance.cbAirAction.SelectedIndex = Parameter_array_GC711_R2(242, 0)
            '****************************************
            '       Air filter hours
            '****************************************
            frmMaintenance.udAirFilter.Value = Parameter_array_GC711_R2(243, 0) / Parameter_array_GC711_R2(243, 5)
            '****************************************
            '       Fuel action
            '****************************************
            frmMaintenance.cbFuelAction.SelectedIndex = Parameter_array_GC711_R2(244, 0)
            '****************************************
            '       Fuel hours
            '****************************************
            frmMaintenance.udFuelFilter.Value = Parameter_array_GC711_R2(245, 0) / Parameter_array_GC711_R2(245, 5)
            '****************************************
            '****************************************
            '       Governor output
            '****************************************
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC711_R2(246, 0)
            '****************************************
            '       Actuator speed time 1
            '****************************************
            frmGovernor.udActSpeed1.Value = Parameter_array_GC711_R2(247, 0) / Parameter_array_GC711_R2(247, 5)
            '****************************************
            '       Actuator direction 1
            '****************************************
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC711_R2(248, 0)
            '****************************************
            '       Set speed select
            '****************************************
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC711_R2(255, 0)
            '****************************************
            '       Crank boost 1
            '****************************************
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC711_R2(249, 0)
            '****************************************
            '	       Gov init low speed delay
            '****************************************
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC711_R2(250, 0) / Parameter_array_GC711_R2(250, 5)
            '****************************************
            '	       Gov init low speed 
            '****************************************
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC711_R2(251, 0) / Parameter_array_GC711_R2(251, 5)
            '****************************************
            '	       Gov PID trig speed
            '****************************************
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC711_R2(252, 0) / Parameter_array_GC711_R2(252, 5)
            '****************************************
            '	       Gov ramp up time
            '****************************************
            frmGovernor.udRampUpTime.Value = Parameter_array_GC711_R2(253, 0) / Parameter_array_GC711_R2(253, 5)
            '****************************************
            '	       Gov PID on time
            '****************************************
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC711_R2(254, 0) / Parameter_array_GC711_R2(254, 5)
            '*********************************
            '       Gov set speed (Generator)
            '*********************************
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC711_R2(256, 0) / Parameter_array_GC711_R2(256, 5)
            '*********************************
            '       Gov PID Kp (Generator)
            '*********************************
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC711_R2(257, 0) / Parameter_array_GC711_R2(257, 5)
            '*********************************
            '       Gov PID Ki (Generator)
            '*********************************
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC711_R2(258, 0) / Parameter_array_GC711_R2(258, 5)
            '*********************************
            '       Gov PID Kd (Generator)
            '*********************************
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC711_R2(259, 0) / Parameter_array_GC711_R2(259, 5)
            '*********************************
            '       Gov dither (Generator)
            '*********************************
            frmGovernor.udGenDither.Value = Parameter_array_GC711_R2(260, 0) / Parameter_array_GC711_R2(260, 5)
            '*********************************
            '       Gov GS Trigger (Generator)
            '*********************************
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC711_R2(261, 0) / Parameter_array_GC711_R2(261, 5)
            '*********************************
            '       Gov Load factor (Generator)
            '*********************************
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC711_R2(262, 0) / Parameter_array_GC711_R2(262, 5)
            '*********************************
            '       Gov Unload factor (Generator)
            '*********************************
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC711_R2(263, 0) / Parameter_array_GC711_R2(263, 5)
            '*********************************
            '       Gov set speed (Engine)
            '*********************************
            frmGovernor.udEngSetSpeed.Value = Parameter_array_GC711_R2(264, 0) / Parameter_array_GC711_R2(264, 5)
            '*********************************
            '       Gov PID Kp (Engine)
            '*********************************
            frmGovernor.udEngPIDKp.Value = Parameter_array_GC711_R2(265, 0) / Parameter_array_GC711_R2(265, 5)
            '*********************************
            '       Gov PID Ki (Engine)
            '*********************************
            frmGovernor.udEngPIDKi.Value = Parameter_array_GC711_R2(266, 0) / Parameter_array_GC711_R2(266, 5)
            '*********************************
            '       Gov PID Kd (Engine)
            '*********************************
            frmGovernor.udEngPIDKd.Value = Parameter_array_GC711_R2(267, 0) / Parameter_array_GC711_R2(267, 5)
            '*********************************
            '       Gov dither (Engine)
            '*********************************
            frmGovernor.udEngDither.Value = Parameter_array_GC711_R2(268, 0) / Parameter_array_GC711_R2(268, 5)
            '*********************************
            '       Gov GS Trigger (Engine)
            '*********************************
            frmGovernor.udEngGSTrigger.Value = Parameter_array_GC711_R2(269, 0) / Parameter_array_GC711_R2(269, 5)
            '*********************************
            '       Gov Load factor (Engine)
            '*********************************
            frmGovernor.udEngLoadFact.Value = Parameter_array_GC711_R2(270, 0) / Parameter_array_GC711_R2(270, 5)
            '*********************************
            '       Gov Unload factor (Engine)
            '*********************************
            frmGovernor.udEngUnloadFact.Value = Parameter_array_GC711_R2(271, 0) / Parameter_array_GC711_R2(271, 5)
            '*********************************
            '       Gov run steps
            '*********************************
            frmGovernor.udRunSteps.Value = Parameter_array_GC711_R2(272, 0) / Parameter_array_GC711_R2(272, 5)
            '********************************************************
            '       Set-up engine serial number
            '********************************************************
            Dim temp_char As Char = ""
            ' The engine serial number is stored one character per row in twelve rows, 273 to 284.
            ' Each pass overwrites position l of the shared temp_string_engine in place. That
            ' string must already hold at least twelve characters, or Remove throws and the load
            ' fails. Characters after position 11 keep whatever the string held before.
            For l = 0 To 11
                ' Each stored number is used as a character code, so 65 becomes "A". A number
                ' outside the Char range throws and ends the load.
                temp_char = Convert.ToChar(Parameter_array_GC711_R2(273 + l, 0))
                ' Removing one character and then inserting one at the same index replaces exactly
                ' that position. The length stays the same, so the next index still points to the
                ' right place.
                temp_string_engine = temp_string_engine.Remove(l, 1)
                ' CStr turns the Char into a one-character string for Insert.
                temp_string_engine = temp_string_engine.Insert(l, CStr(temp_char))
            Next
            ' When the buffer contains a '#', every '#' is shown as a space and trailing spaces
            ' are then cut, so "AB12########" displays as "AB12". A '#' in the middle becomes an
            ' embedded space rather than being removed.
            If temp_string_engine.Contains("#") Then
                ' Replace runs before TrimEnd so that '#' characters at the end are trimmed along
                ' with ordinary trailing spaces.
                frmModule.tbEngineSerNum.Text = temp_string_engine.Replace("#", " ").TrimEnd()
            Else
                ' With no '#', only trailing whitespace is removed; leading spaces are kept.
                frmModule.tbEngineSerNum.Text = temp_string_engine.ToString.TrimEnd()
            End If
            '********************************************************
            'Digital Inputs labels
            '********************************************************
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            ' In Aux_Inputs_Strings, slots 0 to 4 name digital inputs A to E, slots 5 to 8 name
            ' the inputs on the sensor calibration form, and slot 9 holds the profile ID. TrimEnd
            ' drops trailing padding, and a slot left as Nothing makes ToString throw, so the load
            ' returns False.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            ' Slot 2 names DIC, matching its settings in rows 16 to 20.
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            ' Slot 4 names DIE, the last plain digital input.
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            '********************************************************
            'Sensor Inputs labels
            '********************************************************
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            ' Slot 6 names the engine-temperature input, whose settings were loaded from rows 31
            ' to 41.
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            ' Slot 7 names the fuel-level input from rows 62 to 76.
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            ' Slot 8 names the current-input LOP channel from rows 128 to 138.
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()
            '******************************************************
            'Profile ID
            '*****************************************************
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
        Catch ex As Exception
            ' The exception is dropped, so the caller learns only that loading stopped, not which
            ' row or control caused it. Controls written before the failure are not restored.
            Return False
        End Try
        ' Reached only when every assignment and all three curve loops have completed without an
        ' exception.
        Return True
    End Function
End Module
