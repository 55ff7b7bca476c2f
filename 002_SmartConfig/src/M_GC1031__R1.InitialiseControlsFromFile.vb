' Copies a parameter set already loaded into Parameter_array_GC1031_R1 and Aux_Inputs_Strings onto
' the controls of the configuration forms, one form group after another: module settings, digital
' inputs, sensor calibration, outputs, timers, generator, mains, engine, maintenance and governor.
' Each parameter row keeps its stored number in column 0, and scaled rows keep a divisor in column
' 5, so a shown value is column 0 divided by column 5 of the same row. Some controls (the schedule
' occurrence combos and the S4 sensor selection) are set before code that reads them back to
' choose how later rows are shown, so that order must be kept. The function returns True when
' every assignment succeeds and False on the first exception, and controls written before that
' exception keep their new values.
Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text

Partial Module M_GC1031__R1


#Region "Function to initialise the configuration file - UPDATED MAIN VERSION"

    ''' <summary>
    ''' Reads only from the two shared arrays and writes only to form controls, so both arrays must
    ''' be filled before the call. Row numbers are hard-wired throughout, so the row layout of
    ''' Parameter_array_GC1031_R1 and these control assignments have to be kept in step.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1031_R1() As Boolean
        ' One Try covers every assignment. An out-of-range SelectedIndex, a NumericUpDown value
        ' outside its Minimum/Maximum, an unparsable date or a zero column 5 divisor each throws,
        ' jumps to the Catch and skips every later control. Controls already written are not
        ' rolled back.
        Try

            'Updated 09/03/2016 - updated main moduel settings


            'Module Settings (3 tabs)
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC1031_R1(0, 0)
            ' CheckState takes the stored number as the enum value, so 0 gives Unchecked, 1 gives
            ' Checked and 2 gives Indeterminate; any other number throws and ends the load through
            ' the Catch.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC1031_R1(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC1031_R1(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_GC1031_R1(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC1031_R1(4, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC1031_R1(5, 0)
            ' Contrast is an unscaled row: column 0 goes straight into the up-down without the
            ' column 5 divisor.
            frmModule.udContrast.Value = Parameter_array_GC1031_R1(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC1031_R1(7, 0)
            '---------------------
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC1031_R1(8, 0)
            ' The slave ID is passed as a string through Text, unlike the other up-downs here,
            ' which are set through Value.
            frmModule.udMBSlave.Text = Parameter_array_GC1031_R1(9, 0).ToString    'Modbus Slave ID
            ' The baud-rate index comes from the row numbered by NumberOfAuxiliaryStings1X rather
            ' than a literal. The same name also fills the S4 y breakpoints further down, so
            ' changing it affects both places.
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC1031_R1(NumberOfAuxiliaryStings1X, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC1031_R1(11, 0)
            '--------------------------------------
            frmModule.cbSchedEnable1.CheckState = Parameter_array_GC1031_R1(12, 0)
            ' The occurrence must be set before the If below, because the If reads SelectedItem
            ' back to decide how row 14 is used.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_GC1031_R1(13, 0)
            ' The selected item is compared as text, and any occurrence other than "Weekly" sends
            ' row 14 to the month-day up-down instead of the weekday list.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC1031_R1(14, 0)
            Else
                ' Row 14 is shared: the same stored number is a weekday list index in the weekly
                ' case and a day number otherwise, so it is range-checked by whichever control
                ' receives it.
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_GC1031_R1(14, 0)
            End If

            Dim myHours As Integer = 0
            Dim myMinutes As Integer = 0

            Dim DateTimeFormat As New System.Globalization.DateTimeFormatInfo
            DateTimeFormat.TimeSeparator = ":"
            Dim tempINT32 As Integer
            ' Row 15 packs the start time as hours times 100 plus minutes. For example, 1730 gives
            ' 1730 \ 100 = 17 hours and 1730 Mod 100 = 30 minutes.
            tempINT32 = Parameter_array_GC1031_R1(15, 0)
            myHours = tempINT32 \ 100
            myMinutes = tempINT32 Mod 100
            ' The picker gets today's date with the decoded time added to midnight. Minutes of 60
            ' or more are not rejected and roll into the next hour, so a stored 1075 becomes
            ' 11:15.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(myHours).AddMinutes(myMinutes)
            '---------------------
            Dim myDuration As Integer = 0
            myDuration = 0
            ' Row 16 holds the duration in the same hours*100+minutes packing as the start time.
            ' For example, 245 splits into 2 hours and 45 minutes for the two up-downs.
            myDuration = Parameter_array_GC1031_R1(16, 0)
            frmModule.udSchedDurationHrs1.Value = myDuration \ 100
            frmModule.udSchedDurationMins1.Value = myDuration Mod 100
            '-----------------------------------
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_GC1031_R1(17, 0)
            '-------------------------------------------------
            frmModule.cbSchedEnable2.CheckState = Parameter_array_GC1031_R1(18, 0)
            ' Schedule 2 repeats schedule 1 with every row shifted by six (18 to 23 instead of 12
            ' to 17). Again, the occurrence is set before it is tested.
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_GC1031_R1(19, 0)
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC1031_R1(20, 0)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_GC1031_R1(20, 0)
            End If

            Dim myHours2 As Integer = 0
            Dim myMinutes2 As Integer = 0

            Dim DateTimeFormat2 As New System.Globalization.DateTimeFormatInfo
            DateTimeFormat2.TimeSeparator = ":"
            Dim tempINT32_2 As Integer
            ' Same hours*100+minutes decoding as for schedule 1, here taken from row 21.
            tempINT32_2 = Parameter_array_GC1031_R1(21, 0)
            myHours2 = tempINT32_2 \ 100
            myMinutes2 = tempINT32_2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(myHours2).AddMinutes(myMinutes2)
            '---------------------
            myDuration = Parameter_array_GC1031_R1(22, 0)
            ' myDuration is reused from schedule 1 but overwritten from row 22 just above, so
            ' schedule 1's value does not carry into schedule 2.
            frmModule.udSchedDurationHrs2.Value = myDuration \ 100
            frmModule.udSchedDurationMins2.Value = myDuration Mod 100
            '---------------------
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_GC1031_R1(23, 0)


            '-------------------------------------------------
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_GC1031_R1(24, 0)
            ' The cyclic off and on times are unscaled rows, copied without the column 5 divisor.
            frmModule.udCyclicDGModeOff.Value = Parameter_array_GC1031_R1(25, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_GC1031_R1(26, 0)

            '-------------
            'Digital inputs
            With DigitalInputs
                ' Each digital input block uses five consecutive rows: source, polarity, action,
                ' activation and delay. Input A uses 27 to 31, and B to E start at 32, 37, 42 and
                ' 47. The source is selected by the string GetStringFromInteger returns for the
                ' stored code, not by list position, so the source combo's item order does not
                ' have to follow the codes.
                .cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(27, 0), 19)
                ' Polarity, action and activation are list positions, so the stored number must be
                ' below the combo's item count or the assignment throws.
                .cbDIAPolarity.SelectedIndex = Parameter_array_GC1031_R1(28, 0) 'Index oject should be use and not Convert.ToBoolean
                .cbDIAAction.SelectedIndex = Parameter_array_GC1031_R1(29, 0)
                .cbDIAActiv.SelectedIndex = Parameter_array_GC1031_R1(30, 0)
                ' The delay is written unscaled into the up-down.
                .udDIADelay.Value = Parameter_array_GC1031_R1(31, 0)
                '----------------
                .cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(32, 0), 19)
                .cbDIBPolarity.SelectedIndex = Parameter_array_GC1031_R1(33, 0)
                .cbDIBAction.SelectedIndex = Parameter_array_GC1031_R1(34, 0)
                .cbDIBActiv.SelectedIndex = Parameter_array_GC1031_R1(35, 0)
                .udDIBDelay.Value = Parameter_array_GC1031_R1(36, 0)
                '-------------------
                .cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(37, 0), 19)
                .cbDICPolarity.SelectedIndex = Parameter_array_GC1031_R1(38, 0)
                .cbDICAction.SelectedIndex = Parameter_array_GC1031_R1(39, 0)
                .cbDICActiv.SelectedIndex = Parameter_array_GC1031_R1(40, 0)
                .udDICDelay.Value = Parameter_array_GC1031_R1(41, 0)
                '-------------------
                .cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(42, 0), 19)
                .cbDIDPolarity.SelectedIndex = Parameter_array_GC1031_R1(43, 0)
                .cbDIDAction.SelectedIndex = Parameter_array_GC1031_R1(44, 0)
                .cbDIDActiv.SelectedIndex = Parameter_array_GC1031_R1(45, 0)
                .udDIDDelay.Value = Parameter_array_GC1031_R1(46, 0)
                '-------------------
                .cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(47, 0), 19)
                .cbDIEPolarity.SelectedIndex = Parameter_array_GC1031_R1(48, 0) 'Index oject should be use and not Convert.ToBoolean
                .cbDIEAction.SelectedIndex = Parameter_array_GC1031_R1(49, 0)
                .cbDIEActiv.SelectedIndex = Parameter_array_GC1031_R1(50, 0)
                .udDIEDelay.Value = Parameter_array_GC1031_R1(51, 0)
            End With

            '---------------------------------------------------------
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC1031_R1(118, 0)   'Low level of fuel
            ' The analog source choices for the three sensors come from scattered rows (118, 52
            ' and 83), not a contiguous block, and are set by index.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC1031_R1(52, 0)       'Engine temperature
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC1031_R1(83, 0)       'Fuel level %
            '''''''''---------Input Sensor Calibration new digital input
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(53, 0), 19)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC1031_R1(54, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC1031_R1(55, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC1031_R1(56, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC1031_R1(57, 0)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(84, 0), 19)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC1031_R1(85, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC1031_R1(86, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC1031_R1(87, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC1031_R1(88, 0)
            ' The S4 sensor selection is set here, well before the S4 breakpoint table, because
            ' that table's If reads this combo's SelectedItem to decide how rows 160 to 179 are
            ' shown.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC1031_R1(149, 0)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(150, 0), 19)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC1031_R1(151, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC1031_R1(152, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC1031_R1(153, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC1031_R1(154, 0)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(119, 0), 19)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC1031_R1(120, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC1031_R1(121, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC1031_R1(122, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC1031_R1(123, 0)


            '''''''''''---------------------------------
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC1031_R1(58, 0)
            ' Thresholds are scaled as column 0 divided by column 5 of the same row. For example,
            ' a stored 950 with a divisor of 10 shows 95. The quotient can carry decimals, which
            ' the up-down keeps if its DecimalPlaces allows.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_GC1031_R1(59, 0) / Parameter_array_GC1031_R1(59, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC1031_R1(60, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_GC1031_R1(61, 0) / Parameter_array_GC1031_R1(61, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC1031_R1(62, 0)
            '------------------------------------------------------------------
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC1031_R1(89, 0)
            ' The fuel thresholds, capacity and theft threshold follow the same per-row scaling,
            ' each row with its own divisor.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC1031_R1(90, 0) / Parameter_array_GC1031_R1(90, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC1031_R1(91, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC1031_R1(92, 0) / Parameter_array_GC1031_R1(92, 5)
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC1031_R1(93, 0) / Parameter_array_GC1031_R1(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC1031_R1(94, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC1031_R1(95, 0) / Parameter_array_GC1031_R1(95, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC1031_R1(96, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC1031_R1(97, 0)
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC1031_R1(124, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC1031_R1(125, 0) / Parameter_array_GC1031_R1(125, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC1031_R1(126, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC1031_R1(127, 0) / Parameter_array_GC1031_R1(127, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R1(128, 0)
            'S4 sensor
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC1031_R1(155, 0)
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC1031_R1(156, 0) / Parameter_array_GC1031_R1(125, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC1031_R1(157, 0)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC1031_R1(158, 0) / Parameter_array_GC1031_R1(127, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R1(159, 0)
            ''''''''---------------------------------
            ' Table for sensor calibration
            ''''''''DGTC Sensor 10 breakpoints
            For tblRow As Integer = 0 To 9

                'LOP status
                InputSensorCalib.tbLOPx(tblRow).Text = Parameter_array_GC1031_R1((129 + (2 * tblRow)), 0).ToString
                ' The 10-point tables interleave x and y rows: breakpoint r uses row base+2r for x
                ' and base+2r+1 for y. So r = 3 reads LOP rows 135 and 136, engine-temperature
                ' rows 69 and 70, and fuel rows 104 and 105. x is shown raw, while y is divided by
                ' its own row's column 5 divisor.
                InputSensorCalib.tbLOPy(tblRow).Text = (Parameter_array_GC1031_R1((130 + (2 * tblRow)), 0) / Parameter_array_GC1031_R1((130 + (2 * tblRow)), 5)).ToString
                'Engine temperature
                InputSensorCalib.tbETx(tblRow).Text = Parameter_array_GC1031_R1((63 + (2 * tblRow)), 0).ToString
                ' Engine-temperature pairs span rows 63 to 82, ending just before the fuel analog
                ' source at row 83.
                InputSensorCalib.tbETy(tblRow).Text = (Parameter_array_GC1031_R1((64 + (2 * tblRow)), 0) / Parameter_array_GC1031_R1((64 + (2 * tblRow)), 5)).ToString
                'Fuel level sensor LOP table
                InputSensorCalib.tbFLSx(tblRow).Text = Parameter_array_GC1031_R1((98 + (2 * tblRow)), 0).ToString
                ' Fuel pairs span rows 98 to 117, ending just before the LOP analog source at row
                ' 118. The LOP pairs span 129 to 148, just before the S4 selection at 149.
                InputSensorCalib.tbFLSy(tblRow).Text = (Parameter_array_GC1031_R1((99 + (2 * tblRow)), 0) / Parameter_array_GC1031_R1((99 + (2 * tblRow)), 5)).ToString

            Next

            'Updated 24/03/2016
            ''''''''S4 sensor 10 breakpoints - depend on dropdown menu
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' For the 4-20 mA choice, both coordinates are scaled by their own row's divisor.
                ' The pairs run from rows 160/161 to 178/179, which is the last row before the
                ' digital output block at 180.
                For tblRow As Integer = 0 To 9
                    InputSensorCalib.tbS4x(tblRow).Text = (Parameter_array_GC1031_R1((160 + (2 * tblRow)), 0) / Parameter_array_GC1031_R1((160 + (2 * tblRow)), 5)).ToString
                    InputSensorCalib.tbS4y(tblRow).Text = (Parameter_array_GC1031_R1((161 + (2 * tblRow)), 0) / Parameter_array_GC1031_R1((161 + (2 * tblRow)), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For tblRow As Integer = 0 To 9
                    ' For the 0-5V choice, x ignores column 5 and is divided by a fixed 10, so a
                    ' stored 25 shows as 2.5. The result is converted to text by the assignment to
                    ' Text.
                    InputSensorCalib.tbS4x(tblRow).Text = Parameter_array_GC1031_R1((160 + (2 * tblRow)), 0) / 10
                    InputSensorCalib.tbS4y(tblRow).Text = (Parameter_array_GC1031_R1((161 + (2 * tblRow)), 0) / Parameter_array_GC1031_R1((161 + (2 * tblRow)), 5)).ToString
                Next
            Else
                ' When neither sensor type is selected, no stored rows are read. Every x box gets
                ' 4 and every y box gets the value of NumberOfAuxiliaryStings1X.
                For tblRow As Integer = 0 To 9
                    InputSensorCalib.tbS4x(tblRow).Text = 4
                    InputSensorCalib.tbS4y(tblRow).Text = NumberOfAuxiliaryStings1X
                Next
            End If


            'Tab(4) Digital Outputs
            With frmOutputs
                ' Output sources sit on the even rows 180 to 190 for outputs A to F. They are
                ' mapped to strings with a second argument of 103, where the inputs use 19.
                .cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(180, 0), 103)
                .cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(182, 0), 103)
                .cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(184, 0), 103)
                .cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(186, 0), 103)
                .cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(188, 0), 103)
                .cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R1(190, 0), 103)
                '''''''Digital output polarity
                .cbDOAPol.SelectedIndex = Parameter_array_GC1031_R1(181, 0)
                ' Each polarity sits on the odd row right after its source row, so output B's pair
                ' is rows 182 and 183.
                .cbDOBPol.SelectedIndex = Parameter_array_GC1031_R1(183, 0)
                .cbDOCPol.SelectedIndex = Parameter_array_GC1031_R1(185, 0)
                .cbDODPol.SelectedIndex = Parameter_array_GC1031_R1(187, 0)
                .cbDOEPol.SelectedIndex = Parameter_array_GC1031_R1(189, 0)
                .cbDOFPol.SelectedIndex = Parameter_array_GC1031_R1(191, 0)
            End With

            'Tab(5) Timers
            With frmTimers
                ' Every timer is divided by its own column 5 divisor; for example, a stored 50
                ' with divisor 10 shows 5. The rows run 192 to 209 in control order, except for
                ' the two noted below.
                .udCrankTime.Value = Parameter_array_GC1031_R1(192, 0) / Parameter_array_GC1031_R1(192, 5)
                .udCrankRest.Value = Parameter_array_GC1031_R1(193, 0) / Parameter_array_GC1031_R1(193, 5)
                .udManStartDelay.Value = Parameter_array_GC1031_R1(194, 0) / Parameter_array_GC1031_R1(194, 5)
                .udAutoStartDelay.Value = Parameter_array_GC1031_R1(195, 0) / Parameter_array_GC1031_R1(195, 5)
                .udMonOn.Value = Parameter_array_GC1031_R1(196, 0) / Parameter_array_GC1031_R1(196, 5)
                .udMainsTrans.Value = Parameter_array_GC1031_R1(197, 0) / Parameter_array_GC1031_R1(197, 5)
                .udGenTrans.Value = Parameter_array_GC1031_R1(198, 0) / Parameter_array_GC1031_R1(198, 5)
                .udWarmUpDelay.Value = Parameter_array_GC1031_R1(199, 0) / Parameter_array_GC1031_R1(199, 5)
                .udReturnDelay.Value = Parameter_array_GC1031_R1(200, 0) / Parameter_array_GC1031_R1(200, 5)
                .udCoolTime.Value = Parameter_array_GC1031_R1(201, 0) / Parameter_array_GC1031_R1(201, 5)
                ' Row 203 feeds the stop solenoid time and row 202 the fail-to-stop time, so these
                ' two are read out of row order. Keep that pairing if rows are renumbered.
                .udStopSol.Value = Parameter_array_GC1031_R1(203, 0) / Parameter_array_GC1031_R1(203, 5)
                .udFailStop.Value = Parameter_array_GC1031_R1(202, 0) / Parameter_array_GC1031_R1(202, 5)
                .udTransTime.Value = Parameter_array_GC1031_R1(204, 0) / Parameter_array_GC1031_R1(204, 5)
                .udPowerSave.Value = Parameter_array_GC1031_R1(205, 0) / Parameter_array_GC1031_R1(205, 5)
                .udPageDisplay.Value = Parameter_array_GC1031_R1(206, 0) / Parameter_array_GC1031_R1(206, 5)
                .udDeepSleep.Value = Parameter_array_GC1031_R1(207, 0) / Parameter_array_GC1031_R1(207, 5)
                .udAudAlarm.Value = Parameter_array_GC1031_R1(208, 0) / Parameter_array_GC1031_R1(208, 5)
                .udTestMode.Value = Parameter_array_GC1031_R1(209, 0) / Parameter_array_GC1031_R1(209, 5)
            End With

            'Tab(6) Generator
            With frmGenerator
                ' The alternator-fitted flag is one row shown as a radio pair. Convert.ToBoolean
                ' makes any non-zero value True, so exactly one of Yes/No ends up checked: 2
                ' selects Yes and 0 selects No.
                .rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC1031_R1(210, 0))
                .rbAltFitNo.Checked = Not (Convert.ToBoolean(Parameter_array_GC1031_R1(210, 0)))
                .cbPoles.SelectedIndex = Parameter_array_GC1031_R1(211, 0)
                .cbACSys.SelectedIndex = Parameter_array_GC1031_R1(212, 0)
                .udLoadVolt.Value = Parameter_array_GC1031_R1(213, 0) / Parameter_array_GC1031_R1(213, 5)
                .udLoadFreq.Value = Parameter_array_GC1031_R1(214, 0) / Parameter_array_GC1031_R1(214, 5)
                '''''''Updated 24/03/2016
                '''''''Alternator phase reversal detection
                .chAltPhRevDetection.CheckState = Parameter_array_GC1031_R1(215, 0)
                ' The phase-rotation action is a list index, while detection enable on row 215 is
                ' a CheckState.
                .cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R1(216, 0)
                '''''''never used 
                .cbLMAutoLoadTfr.CheckState = Parameter_array_GC1031_R1(217, 0)
                ' Nominal voltage and frequency are scaled rows, each with its own divisor.
                .udNominalVoltage.Value = Parameter_array_GC1031_R1(218, 0) / Parameter_array_GC1031_R1(218, 5)
                .udNominalFreq.Value = Parameter_array_GC1031_R1(219, 0) / Parameter_array_GC1031_R1(219, 5)
                '''''''Alternator UV protection
                .chUVShut.CheckState = Parameter_array_GC1031_R1(220, 0)
                .udUVShutTh.Value = Parameter_array_GC1031_R1(221, 0) / Parameter_array_GC1031_R1(221, 5)
                ' The voltage protection rows are stored by type (UV shutdown 220-221, UV warning
                ' 222-223, OV shutdown 224-225, OV warning 226-227) but set here shutdown-first,
                ' so the row numbers jump back and forth.
                .chOVShut.CheckState = Parameter_array_GC1031_R1(224, 0)
                .udOVShutTh.Value = Parameter_array_GC1031_R1(225, 0) / Parameter_array_GC1031_R1(225, 5)
                .chUVWar.CheckState = Parameter_array_GC1031_R1(222, 0)
                .udUVWarTh.Value = Parameter_array_GC1031_R1(223, 0) / Parameter_array_GC1031_R1(223, 5)
                .chOVWar.CheckState = Parameter_array_GC1031_R1(226, 0)
                .udOVWarTh.Value = Parameter_array_GC1031_R1(227, 0) / Parameter_array_GC1031_R1(227, 5)
                '''''''Alternator UF protection
                .chUFShut.CheckState = Parameter_array_GC1031_R1(228, 0)
                .udUFShutTh.Value = Parameter_array_GC1031_R1(229, 0) / Parameter_array_GC1031_R1(229, 5)
                ' Frequency protection uses the same layout on rows 228 to 235: UF shutdown, UF
                ' warning, OF shutdown, OF warning.
                .chOFShut.CheckState = Parameter_array_GC1031_R1(232, 0)
                .udOFShutTh.Value = Parameter_array_GC1031_R1(233, 0) / Parameter_array_GC1031_R1(233, 5)
                .chUFWar.CheckState = Parameter_array_GC1031_R1(230, 0)
                .udUFWarTh.Value = Parameter_array_GC1031_R1(231, 0) / Parameter_array_GC1031_R1(231, 5)
                .chOFWar.CheckState = Parameter_array_GC1031_R1(234, 0)
                .udOFWarTh.Value = Parameter_array_GC1031_R1(235, 0) / Parameter_array_GC1031_R1(235, 5)
                '''''''Over Current protection
                .udCTPri.Value = Parameter_array_GC1031_R1(236, 0) / Parameter_array_GC1031_R1(236, 5)
                ' The over-current action is a list index on row 237, sitting between the scaled
                ' CT primary (236) and the scaled threshold and delay (238, 239).
                .cbOCAction.SelectedIndex = Parameter_array_GC1031_R1(237, 0)
                .udOCTh.Value = Parameter_array_GC1031_R1(238, 0) / Parameter_array_GC1031_R1(238, 5)
                .udOCDelay.Value = Parameter_array_GC1031_R1(239, 0) / Parameter_array_GC1031_R1(239, 5)
                .cbCTLocation.SelectedIndex = Parameter_array_GC1031_R1(240, 0)
                '''''
                .udGenRate.Value = Parameter_array_GC1031_R1(241, 0) / Parameter_array_GC1031_R1(241, 5)
                ' Overload follows the same shape: a scaled rating on 241, an action index on 242,
                ' then a scaled threshold and delay on 243 and 244.
                .cbOLAction.SelectedIndex = Parameter_array_GC1031_R1(242, 0)
                .udLoadMonTh.Value = Parameter_array_GC1031_R1(243, 0) / Parameter_array_GC1031_R1(243, 5)
                .udOLDelay.Value = Parameter_array_GC1031_R1(244, 0) / Parameter_array_GC1031_R1(244, 5)
                '''''''not used yet
                .cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC1031_R1(245, 0)
                ' Load unbalance on rows 245 to 247 repeats the action, threshold and delay
                ' pattern.
                .udLoadUnbalTh1.Value = Parameter_array_GC1031_R1(246, 0) / Parameter_array_GC1031_R1(246, 5)
                .udLoadUnbalDelay1.Value = Parameter_array_GC1031_R1(247, 0) / Parameter_array_GC1031_R1(247, 5)
                '''''''not used yet
                .chExtOLTripEn.CheckState = Parameter_array_GC1031_R1(248, 0)
                ' The external overload trip enable (248) and its scaled threshold (249) close the
                ' generator block.
                .udExtOLTripThresh.Value = Parameter_array_GC1031_R1(249, 0) / Parameter_array_GC1031_R1(249, 5)
            End With

            'Tab(7) Mains
            With frmMains
                ' Mains uses rows 250 to 265 in order. Each enable row is followed by a trip row
                ' and a return row, both scaled by their own divisor.
                .chMainsMonEn.CheckState = Parameter_array_GC1031_R1(250, 0)
                .cbMainsSys11.SelectedIndex = Parameter_array_GC1031_R1(251, 0)
                '''''''Updated 24/03/2016
                .cbMainsPhRevDetection.CheckState = Parameter_array_GC1031_R1(252, 0)
                .cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R1(253, 0)
                '''
                .chUVEnable.CheckState = Parameter_array_GC1031_R1(254, 0)
                .udUVTrip.Value = Parameter_array_GC1031_R1(255, 0) / Parameter_array_GC1031_R1(255, 5)
                .udUVReturn.Value = Parameter_array_GC1031_R1(256, 0) / Parameter_array_GC1031_R1(256, 5)
                .chOVEnable.CheckState = Parameter_array_GC1031_R1(257, 0)
                .udOVTrip.Value = Parameter_array_GC1031_R1(258, 0) / Parameter_array_GC1031_R1(258, 5)
                .udOVReturn.Value = Parameter_array_GC1031_R1(259, 0) / Parameter_array_GC1031_R1(259, 5)
                .chUFEnable.CheckState = Parameter_array_GC1031_R1(260, 0)
                .udUFTrip.Value = Parameter_array_GC1031_R1(261, 0) / Parameter_array_GC1031_R1(261, 5)
                .udUFReturn.Value = Parameter_array_GC1031_R1(262, 0) / Parameter_array_GC1031_R1(262, 5)
                .chOFEnable.CheckState = Parameter_array_GC1031_R1(263, 0)
                .udOFTrip.Value = Parameter_array_GC1031_R1(264, 0) / Parameter_array_GC1031_R1(264, 5)
                .udOFReturn.Value = Parameter_array_GC1031_R1(265, 0) / Parameter_array_GC1031_R1(265, 5)
            End With

            'Tab(8) Engine

            With frmEngine

                ' Start attempts also go through the column 5 divisor, so the shown count is row
                ' 266 column 0 divided by that row's divisor.
                .udStartAttempts.Value = Parameter_array_GC1031_R1(266, 0) / Parameter_array_GC1031_R1(266, 5)
                .chDisOil.CheckState = Parameter_array_GC1031_R1(267, 0)
                .udDisOilTh.Value = Parameter_array_GC1031_R1(268, 0) / Parameter_array_GC1031_R1(268, 5)

                ' The three pressure-monitoring options on rows 269 to 271 are plain CheckState
                ' values.
                .chPresMonStartSwitch.CheckState = Parameter_array_GC1031_R1(269, 0)
                .chPresMonStartSensor.CheckState = Parameter_array_GC1031_R1(270, 0)
                .chDisOilSwitch.CheckState = Parameter_array_GC1031_R1(271, 0)
                .udPresTranTime.Value = Parameter_array_GC1031_R1(272, 0) / Parameter_array_GC1031_R1(272, 5)
                .udDisFreq.Value = Parameter_array_GC1031_R1(273, 0) / Parameter_array_GC1031_R1(273, 5)


                .udDisSpeed.Value = Parameter_array_GC1031_R1(274, 0) / Parameter_array_GC1031_R1(274, 5)
                .cbChrgAltVolten.CheckState = Parameter_array_GC1031_R1(275, 0)
                .udChrgAltVoltThresh.Value = Parameter_array_GC1031_R1(276, 0) / Parameter_array_GC1031_R1(276, 5)
                ' The engine speed source is a list index, while the tooth count on row 278 right
                ' after it is scaled.
                .cbEngineSpeed.SelectedIndex = Parameter_array_GC1031_R1(277, 0)

                .udTeeth.Value = Parameter_array_GC1031_R1(278, 0) / Parameter_array_GC1031_R1(278, 5)
                .chUSShut.CheckState = Parameter_array_GC1031_R1(279, 0)
                .udUSShutTh.Value = Parameter_array_GC1031_R1(280, 0) / Parameter_array_GC1031_R1(280, 5)
                .udUSShutDelay.Value = Parameter_array_GC1031_R1(281, 0) / Parameter_array_GC1031_R1(281, 5)
                .udOSShutTh.Value = Parameter_array_GC1031_R1(282, 0) / Parameter_array_GC1031_R1(282, 5)
                .udOSShutDelay.Value = Parameter_array_GC1031_R1(283, 0) / Parameter_array_GC1031_R1(283, 5)



                ' A second overspeed limit sits on row 284, after the overspeed shutdown threshold
                ' and delay on 282 and 283.
                .udOvrSpdLmit2.Value = Parameter_array_GC1031_R1(284, 0) / Parameter_array_GC1031_R1(284, 5)


                ' Low battery, high battery and charge alternator each take three rows: action
                ' index, scaled threshold and scaled delay (285-287, 288-290, 291-293).
                .cbLowBatAction.SelectedIndex = Parameter_array_GC1031_R1(285, 0)
                .udLowBatTh.Value = Parameter_array_GC1031_R1(286, 0) / Parameter_array_GC1031_R1(286, 5)
                .udLowBatDelay.Value = Parameter_array_GC1031_R1(287, 0) / Parameter_array_GC1031_R1(287, 5)
                .cbHighBatAction.SelectedIndex = Parameter_array_GC1031_R1(288, 0)
                .udHighBatTh.Value = Parameter_array_GC1031_R1(289, 0) / Parameter_array_GC1031_R1(289, 5)
                .udHighBatDelay.Value = Parameter_array_GC1031_R1(290, 0) / Parameter_array_GC1031_R1(290, 5)
                .cbCAAction.SelectedIndex = Parameter_array_GC1031_R1(291, 0)
                .udCAFailTh.Value = Parameter_array_GC1031_R1(292, 0) / Parameter_array_GC1031_R1(292, 5)
                .udCADelay.Value = Parameter_array_GC1031_R1(293, 0) / Parameter_array_GC1031_R1(293, 5)
                ' Preheat time and temperature on rows 294 and 296 are written unscaled, unlike
                ' the scaled rows before them.
                .udPHTime.Value = Parameter_array_GC1031_R1(294, 0)
                .chPHTempEn.CheckState = Parameter_array_GC1031_R1(295, 0)
                .udPHTemp.Value = Parameter_array_GC1031_R1(296, 0)
            End With

            'Tab(9) Maintenance
            With frmMaintenance
                ' The maintenance action index and the scaled hour limit come first, then the due
                ' date.
                .cbMnanceAction.SelectedIndex = Parameter_array_GC1031_R1(297, 0)
                .udMnanceHrsValue.Value = Parameter_array_GC1031_R1(298, 0) / Parameter_array_GC1031_R1(298, 5)

                Dim DateTextBoxFormat As New System.Globalization.DateTimeFormatInfo
                DateTextBoxFormat.ShortDatePattern = "dd/MM/yyyy"
                DateTextBoxFormat.DateSeparator = "/"
                ' The due date is stored as three rows, joined with "/" in the order 299, 300,
                ' 301. The ShortDatePattern above makes the parse read them as day, month and
                ' year. An impossible combination such as month 13 or day 0 makes
                ' Convert.ToDateTime throw, which ends the load as a failure.
                Dim myString As String = Parameter_array_GC1031_R1(299, 0) & "/" & Parameter_array_GC1031_R1(300, 0) & "/" & Parameter_array_GC1031_R1(301, 0)
                .dpMnanceSerDueDate.Value = Convert.ToDateTime(myString, DateTextBoxFormat)


            End With

            'Tab(10) Governor
            With frmGovernor
                ' The governor rows run 302 to 329: actuator and ramp settings first, then the
                ' generator PID set (312 to 320) and the engine PID set (321 to 329).
                .cbGovActApp.SelectedIndex = Parameter_array_GC1031_R1(302, 0)
                .udActSpeed1.Value = Parameter_array_GC1031_R1(303, 0) / Parameter_array_GC1031_R1(303, 5)
                .cbActDir1.SelectedIndex = Parameter_array_GC1031_R1(304, 0)
                ' Row 311 is read before rows 305 to 310, so the set-speed selection is not in row
                ' order with its neighbours.
                .cbSetSpeedSel1.SelectedIndex = Parameter_array_GC1031_R1(311, 0) 'group speed engine and generator
                ' Crank boost (305) and droop (312) are written unscaled; the other governor
                ' values are divided by their column 5 divisor.
                .udCrankBoost1.Value = Parameter_array_GC1031_R1(305, 0)
                .udInitLowSpdDelay.Value = Parameter_array_GC1031_R1(306, 0) / Parameter_array_GC1031_R1(306, 5)
                .udInitLowSpd.Value = Parameter_array_GC1031_R1(307, 0) / Parameter_array_GC1031_R1(307, 5)
                .udPidTrigSpd.Value = Parameter_array_GC1031_R1(308, 0) / Parameter_array_GC1031_R1(308, 5)
                .udRampUpTime.Value = Parameter_array_GC1031_R1(309, 0) / Parameter_array_GC1031_R1(309, 5)
                .udPIDOnTime.Value = Parameter_array_GC1031_R1(310, 0) / Parameter_array_GC1031_R1(310, 5)

                'GENERATOR
                .udGenSetSpeed.Value = Parameter_array_GC1031_R1(313, 0) / Parameter_array_GC1031_R1(313, 5)
                .udDroop1.Value = Parameter_array_GC1031_R1(312, 0)
                ' Kp, Ki and Kd each have their own divisor, so a fractional gain comes from a
                ' larger whole number in column 0; for example, 125 over 100 shows 1.25.
                .udGenPIDKp.Value = Parameter_array_GC1031_R1(314, 0) / Parameter_array_GC1031_R1(314, 5)
                .udGenPIDKi.Value = Parameter_array_GC1031_R1(315, 0) / Parameter_array_GC1031_R1(315, 5)
                .udGenPIDKd.Value = Parameter_array_GC1031_R1(316, 0) / Parameter_array_GC1031_R1(316, 5)
                .udGenDither.Value = Parameter_array_GC1031_R1(317, 0) / Parameter_array_GC1031_R1(317, 5)
                .udGenGSTrigger.Value = Parameter_array_GC1031_R1(318, 0) / Parameter_array_GC1031_R1(318, 5)
                .udGenLoadFact.Value = Parameter_array_GC1031_R1(319, 0) / Parameter_array_GC1031_R1(319, 5)
                .udGenUnloadFact.Value = Parameter_array_GC1031_R1(320, 0) / Parameter_array_GC1031_R1(320, 5)

                'ENGINE 
                .udEngSetSpeed.Value = Parameter_array_GC1031_R1(321, 0) / Parameter_array_GC1031_R1(321, 5)
                ' The engine PID rows mirror the generator ones eight rows later (322 to 324
                ' against 314 to 316).
                .udEngPIDKp.Value = Parameter_array_GC1031_R1(322, 0) / Parameter_array_GC1031_R1(322, 5)
                .udEngPIDKi.Value = Parameter_array_GC1031_R1(323, 0) / Parameter_array_GC1031_R1(323, 5)
                .udEngPIDKd.Value = Parameter_array_GC1031_R1(324, 0) / Parameter_array_GC1031_R1(324, 5)
                .udEngDither.Value = Parameter_array_GC1031_R1(325, 0) / Parameter_array_GC1031_R1(325, 5)
                .udEngGSTrigger.Value = Parameter_array_GC1031_R1(326, 0) / Parameter_array_GC1031_R1(326, 5)
                .udEngLoadFact.Value = Parameter_array_GC1031_R1(327, 0) / Parameter_array_GC1031_R1(327, 5)
                .udEngUnloadFact.Value = Parameter_array_GC1031_R1(328, 0) / Parameter_array_GC1031_R1(328, 5)
                ' Run steps on row 329 is the highest parameter row this function reads.
                .udRunSteps.Value = Parameter_array_GC1031_R1(329, 0) / Parameter_array_GC1031_R1(329, 5)
            End With


            ' Names come from Aux_Inputs_Strings entries 0 to 9 in order, and TrimEnd strips
            ' trailing white-space so the boxes show only the name. A Nothing entry makes ToString
            ' throw and ends the load as a failure.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            ' Entries 5 to 8 belong to inputs on the sensor calibration form rather than the
            ' digital inputs form.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()

            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()
            ' Entry 9 is not an input name: it fills the profile ID box on the module form.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()


        Catch EX As Exception
            ' The exception is discarded, so callers see only False and cannot tell which control
            ' failed. Every control set before the failure keeps its new value.
            InitialiseControlsFromFile_GC1031_R1 = False
            Exit Function
        End Try

        ' Reached only when no assignment threw.
        InitialiseControlsFromFile_GC1031_R1 = True

    End Function

#End Region


End Module
