Partial Module M_GC2100_R1

    '=========================================================================
    ' InitialiseControlsFrom_GC2100_File_2
    ' Common
    '=========================================================================
    Public Function InitialiseControlsFromFile_2_0() As Boolean

        ' Copies the loaded parameters into the settings screens. Column 0 of Parameter_array_2_0
        ' holds the stored value. For scaled entries, column 5 holds the divisor, so the screen
        ' shows raw / divisor: raw 2350 with divisor 10 shows 235. Any exception stops loading
        ' where it happens and returns False. Controls already filled keep their new values, and
        ' later screens keep their old ones.
        Try
            ' Configuration
            frmModule.cbPowerOnMode.SelectedIndex = (Parameter_array_2_0(0, 0))
            ' CheckState accepts only 0, 1 or 2. Any other stored value throws and ends the load.
            frmModule.chPowerOnLampTest.CheckState = (Parameter_array_2_0(1, 0))
            ' Slots 1 to 4 and 7 go straight into CheckState, so a stored 2 is accepted. It shows
            ' the box as Indeterminate rather than checked, since 0 is Unchecked and 1 is Checked.
            frmModule.chDeepSleepEn.CheckState = (Parameter_array_2_0(2, 0))
            frmModule.chHistogramEn.CheckState = (Parameter_array_2_0(3, 0))
            frmModule.chAutoClearWarningEnable.CheckState = (Parameter_array_2_0(4, 0))
            ' Language, communication mode, baud rate and parity are stored as list positions. A
            ' stored number therefore means whatever item sits at that position, and inserting an
            ' item shifts every later value by one. A value of -1 clears the selection, and any
            ' other value outside the item range throws.
            frmModule.cbLanguage.SelectedIndex = (Parameter_array_2_0(5, 0))
            ' Contrast is unscaled, so the stored number is the number shown. It must lie within
            ' the control's Minimum and Maximum or the setter throws.
            frmModule.udContrast.Value = (Parameter_array_2_0(6, 0))
            frmModule.chPowerSaveMode.CheckState = (Parameter_array_2_0(7, 0))
            frmModule.cbCommMode.SelectedIndex = (Parameter_array_2_0(8, 0))
            ' udMBSlave is fed through Text as a string, not through Value. This assignment
            ' therefore does not pass through the Value range check that the other up-down
            ' controls hit.
            frmModule.udMBSlave.Text = (Parameter_array_2_0(9, 0)).ToString
            frmModule.cbMBBaudrate.SelectedIndex = (Parameter_array_2_0(10, 0))
            frmModule.cbParityBit.SelectedIndex = (Parameter_array_2_0(11, 0))
            ' Schedule 1 occupies slots 19 to 24 and schedule 2 slots 25 to 30. Both load before
            ' the BTS settings in slots 12 to 18, so a failure inside a schedule leaves the BTS
            ' controls untouched.
            frmModule.cbSchedEnable1.CheckState = (Parameter_array_2_0(19, 0))
            ' The occurrence must be selected before the branch below, because the branch reads
            ' SelectedItem back from this combo.
            frmModule.cbShedOccur1.SelectedIndex = (Parameter_array_2_0(20, 0))

            ' The same slot means a weekday index when the occurrence is "Weekly" and a day of the
            ' month otherwise. The test compares against the item text, so renaming that item
            ' sends every schedule into the month-day branch.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' The row is NumberOfAuxiliaryStings rather than a literal, so this field reads a
                ' different slot if that value changes. Schedule 2 takes its matching field from
                ' literal slot 27, one after its occurrence slot.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_2_0(NumberOfAuxiliaryStings, 0)
            Else
                ' The month day goes in unscaled and must lie within the up-down control's range.
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_2_0(NumberOfAuxiliaryStings, 0)
            End If
            Dim StartHour_1 As Integer = 0
            Dim StartMins_1 As Integer = 0
            Dim timeFormat_1 As New Globalization.DateTimeFormatInfo
            timeFormat_1.TimeSeparator = ":"
            ' The start time is stored as HHMM in one integer: 1430 splits into 14 hours and 30
            ' minutes. Only the time of day matters, and today's date carries it.
            Dim StartTime_1 As Integer = Parameter_array_2_0(22, 0)
            ' Integer division drops the minutes, so 1430 \ 100 gives 14. A stored value below
            ' 100, such as 45, gives hour 0 and 45 minutes.
            StartHour_1 = StartTime_1 \ 100
            StartMins_1 = StartTime_1 Mod 100
            ' Out-of-range parts are not rejected. A stored 1075 adds 10 hours and 75 minutes and
            ' shows 11:15, and an hour of 24 or more rolls into tomorrow's date.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(StartHour_1).AddMinutes(StartMins_1)
            Dim duration_1 As Integer = 0
            ' The duration uses the same HHMM packing: 230 becomes 2 h and 30 min.
            duration_1 = Parameter_array_2_0(23, 0)
            ' Hours and minutes land in two separate up-down controls. Mod 100 can yield up to 99
            ' minutes, which must still fit the minutes control's Maximum or the setter throws.
            frmModule.udSchedDurationHrs1.Value = duration_1 \ 100
            frmModule.udSchedDurationMins1.Value = duration_1 Mod 100
            ' The schedule's load-enable flag follows the same 0, 1 or 2 CheckState rule as the
            ' other check boxes.
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_2_0(24, 0)

            ' Each schedule 2 slot is its schedule 1 slot plus six: enable 25, occurrence 26, day
            ' 27, start 28, duration 29 and load enable 30.
            frmModule.cbSchedEnable2.CheckState = (Parameter_array_2_0(25, 0))
            frmModule.cbShedOccur2.SelectedIndex = (Parameter_array_2_0(26, 0))
            ' Same rule as schedule 1: one slot feeds either the weekday or the month day,
            ' depending on the text of the selected occurrence.
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_2_0(27, 0)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_2_0(27, 0)
            End If

            Dim StartHour_2 As Integer = 0
            Dim StartMins_2 As Integer = 0
            Dim timeFormat_2 As New Globalization.DateTimeFormatInfo
            timeFormat_2.TimeSeparator = ":"
            ' HHMM packing again: 905 gives 9 hours and 5 minutes.
            Dim StartTime_2 As Integer = Parameter_array_2_0(28, 0)
            StartHour_2 = StartTime_2 \ 100
            StartMins_2 = StartTime_2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(StartHour_2).AddMinutes(StartMins_2)
            ' duration_1 is reused here for schedule 2's HHMM duration in slot 29.
            duration_1 = Parameter_array_2_0(29, 0)
            ' The split is the same as for schedule 1: a stored 1545 gives 15 hours and 45
            ' minutes.
            frmModule.udSchedDurationHrs2.Value = duration_1 \ 100
            frmModule.udSchedDurationMins2.Value = duration_1 Mod 100
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_2_0(30, 0)

            ' BTS Control
            'Back To Auto (BTS)
            frmModule.chBtsEn.CheckState = (Parameter_array_2_0(12, 0))
            ' A scaled entry: the raw value is divided by its own divisor in column 5.
            frmModule.udBtsTh.Value = (Parameter_array_2_0(13, 0)) / (Parameter_array_2_0(13, 5))
            ' The BTS delay, udBtsDGDuratn and the two cyclic times in slots 14, 15, 17 and 18 are
            ' shown as stored, unlike the threshold in slot 13, which is divided by its divisor.
            frmModule.udBtsDelay.Value = (Parameter_array_2_0(14, 0))
            frmModule.udBtsDGDuratn.Value = (Parameter_array_2_0(15, 0))
            ' cbCyclicDGMode is set through CheckState, so it takes 0, 1 or 2 like the other
            ' enable flags.
            frmModule.cbCyclicDGMode.CheckState = (Parameter_array_2_0(16, 0))
            frmModule.udCyclicDGModeOff.Value = (Parameter_array_2_0(17, 0))
            frmModule.udCyclicDGModeOn.Value = (Parameter_array_2_0(18, 0))

            ' [ Digital inputs ]
            'Digital Input A Settings
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(31, 0), 51)
            ' Each field type passes its own fixed second argument to GetStringFromInteger: 51 for
            ' source, 166 for polarity, 157 for action and 55 for activation. Every input reuses
            ' the same number for that field. The combo is selected by matching the returned text
            ' against its items, so the text must equal an item exactly for that item to be
            ' selected.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_0(32, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_2_0(33, 0), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_0(34, 0), 55)
            ' Delays are stored unscaled and must fit the control's Minimum and Maximum, or the
            ' setter throws.
            DigitalInputs.udDIADelay.Value = Parameter_array_2_0(35, 0)
            'Digital Input B Settings
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(36, 0), 51)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_0(37, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_2_0(38, 0), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_0(39, 0), 55)
            DigitalInputs.udDIBDelay.Value = Parameter_array_2_0(40, 0)
            'Digital Input C Settings
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(41, 0), 51)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_0(42, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_2_0(43, 0), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_0(44, 0), 55)
            DigitalInputs.udDICDelay.Value = Parameter_array_2_0(45, 0)
            'Digital Input D Settings
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(46, 0), 51)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_0(47, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_2_0(48, 0), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_0(49, 0), 55)
            DigitalInputs.udDIDDelay.Value = Parameter_array_2_0(50, 0)
            'Digital Input E Settings
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(51, 0), 51)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_0(52, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_2_0(53, 0), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_0(54, 0), 55)
            DigitalInputs.udDIEDelay.Value = Parameter_array_2_0(55, 0)

            'Binary Input Settings next page
            'Digital Input F Settings
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(56, 0), 51)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_0(57, 0), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(Parameter_array_2_0(58, 0), 157)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_0(59, 0), 55)
            DigitalInputs.udDI2FDelay.Value = Parameter_array_2_0(60, 0)
            'Digital Input G Settings
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(61, 0), 51)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_0(62, 0), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(Parameter_array_2_0(63, 0), 157)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_0(64, 0), 55)
            DigitalInputs.udDI2GDelay.Value = Parameter_array_2_0(65, 0)
            'Digital Input H Settings
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(66, 0), 51)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_0(67, 0), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(Parameter_array_2_0(68, 0), 157)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_0(69, 0), 55)
            DigitalInputs.udDI2HDelay.Value = Parameter_array_2_0(70, 0)
            'Digital Input I Settings
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(71, 0), 51)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_0(72, 0), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(Parameter_array_2_0(73, 0), 157)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_0(74, 0), 55)
            DigitalInputs.udDI2IDelay.Value = Parameter_array_2_0(75, 0)

            'Measurement inputs(LOP)
            'Lube Oil Pressure Resistive Sensor
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = (Parameter_array_2_0(76, 0))
            ' As on the Digital Inputs screen, the digital-input source here is matched by text.
            ' Polarity, action and activation, however, are set by list position, so their stored
            ' values are indexes rather than values passed through GetStringFromInteger.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(77, 0), 51)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = (Parameter_array_2_0(78, 0))
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = (Parameter_array_2_0(79, 0))
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = (Parameter_array_2_0(80, 0))
            InputSensorCalib.udLOPResistiveDIDelay.Value = (Parameter_array_2_0(81, 0))

            ' The shutdown and warning enables sit in slots 82 and 84. Each is followed by its
            ' scaled threshold in 83 and 85.
            InputSensorCalib.chLOPShutDownEnable.CheckState = (Parameter_array_2_0(82, 0))
            ' The block from 76 to 106 belongs to lube oil pressure. Its 10-point table fills
            ' 87–106, which is why the fuel level block starts at 107.
            InputSensorCalib.udLOPShutDownThreshold.Value = (Parameter_array_2_0(83, 0)) / (Parameter_array_2_0(83, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = (Parameter_array_2_0(84, 0))
            ' A zero in a divisor column makes this conversion into Value fail, so loading stops
            ' at this line and returns False.
            InputSensorCalib.udLOPWarningThreshold.Value = (Parameter_array_2_0(85, 0)) / (Parameter_array_2_0(85, 5))
            ' Slot 86 is the last single LOP field. Slots 87 to 106 hold its calibration table,
            ' which the loop further down loads.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = (Parameter_array_2_0(86, 0))
            'LOP----------------------------------------------------------------------------------
            'Fuel Level Resistive Sensor
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = (Parameter_array_2_0(107, 0))
            ' The fuel level block repeats the LOP layout: analog source in 107, digital-input
            ' fields in 108 to 112, then flags and thresholds, with its table at 122 to 141.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(108, 0), 51)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = (Parameter_array_2_0(109, 0))
            InputSensorCalib.cbDIHAction.SelectedIndex = (Parameter_array_2_0(110, 0))
            InputSensorCalib.cbDIHActiv.SelectedIndex = (Parameter_array_2_0(111, 0))
            InputSensorCalib.udDIHDelay.Value = (Parameter_array_2_0(112, 0))

            InputSensorCalib.chFlsShutdownEnable.CheckState = (Parameter_array_2_0(113, 0))
            InputSensorCalib.udFuelShutThresh.Value = (Parameter_array_2_0(114, 0)) / (Parameter_array_2_0(114, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = (Parameter_array_2_0(115, 0))
            InputSensorCalib.udFuelNotThresh.Value = (Parameter_array_2_0(116, 0)) / (Parameter_array_2_0(116, 5))
            ' Fuel capacity is scaled like the thresholds, so with a divisor of 1 a stored 1200
            ' shows 1200.
            InputSensorCalib.udFuelCap.Value = (Parameter_array_2_0(117, 0)) / (Parameter_array_2_0(117, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = (Parameter_array_2_0(118, 0))
            InputSensorCalib.udFuelTheftTh.Value = (Parameter_array_2_0(119, 0)) / (Parameter_array_2_0(119, 5))
            ' The fuel action and reference in 120 and 121 are list positions. Slot 121 ends the
            ' field run before the table starts at 122.
            InputSensorCalib.cbFuelAction.SelectedIndex = (Parameter_array_2_0(120, 0))
            InputSensorCalib.cbFlsReference.SelectedIndex = (Parameter_array_2_0(121, 0))
            'FLS---------------------------------------------------------------------------------
            'Engine Head Water Temperature Sensor(ET)
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = (Parameter_array_2_0(142, 0))
            ' The engine temperature block holds its fields in 142 to 152 and its table in 153 to
            ' 172, whose y values are read with the 273 offset below.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(143, 0), 51)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = (Parameter_array_2_0(144, 0))
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = (Parameter_array_2_0(145, 0))
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = (Parameter_array_2_0(146, 0))
            InputSensorCalib.udEngineTempDIDelay.Value = (Parameter_array_2_0(147, 0))
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = (Parameter_array_2_0(148, 0))
            ' The thresholds here use the divisor and not the 273 offset that the table's y values
            ' get, so the two are stored on different rules.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = (Parameter_array_2_0(149, 0)) / (Parameter_array_2_0(149, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = (Parameter_array_2_0(150, 0))
            InputSensorCalib.udEngineTempWarningThreshold.Value = (Parameter_array_2_0(151, 0)) / (Parameter_array_2_0(151, 5))
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = (Parameter_array_2_0(152, 0))
            'Auxiliary Inputs
            'S1 sensor
            InputSensorCalib.cbS1SensorSelection.SelectedIndex = (Parameter_array_2_0(173, 0))
            ' The S1 block holds its fields in 173 to 188 and its table in 189 to 208. Slot 184,
            ' the circuit fault action, is skipped here and set later, once the S1 selection text
            ' is known.
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(174, 0), 51)
            InputSensorCalib.cbDIMPolarity.SelectedIndex = (Parameter_array_2_0(175, 0))
            InputSensorCalib.cbDIMAction.SelectedIndex = (Parameter_array_2_0(176, 0))
            InputSensorCalib.cbDIMActiv.SelectedIndex = (Parameter_array_2_0(177, 0))

            InputSensorCalib.udDIMDelay.Value = (Parameter_array_2_0(178, 0))

            ' The threshold type is an index. Slots 180 to 183 follow the usual pattern of an
            ' enable flag followed by its scaled threshold.
            InputSensorCalib.cbS1AuxThresholdType.SelectedIndex = (Parameter_array_2_0(179, 0))
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = (Parameter_array_2_0(180, 0))
            InputSensorCalib.udS1AuxShutdownThreshold.Value = (Parameter_array_2_0(181, 0)) / (Parameter_array_2_0(181, 5))
            InputSensorCalib.chS1AuxWarningEnable.CheckState = (Parameter_array_2_0(182, 0))
            InputSensorCalib.udS1AuxWarningThreshold.Value = (Parameter_array_2_0(183, 0)) / (Parameter_array_2_0(183, 5))

            ' The shelter thresholds, monitoring delay and run duration are stored unscaled.
            InputSensorCalib.udS1ShelterHighThreshold.Value = (Parameter_array_2_0(185, 0))
            ' The shelter high and low thresholds come from 185 and 186 and are shown as stored.
            InputSensorCalib.udS1ShelterLowThreshold.Value = (Parameter_array_2_0(186, 0))

            InputSensorCalib.udS1ShelterMonitoringDelay.Value = (Parameter_array_2_0(187, 0))
            ' Slot 188 closes the S1 fields, and the table begins at 189.
            InputSensorCalib.udS1ShelterDGRunDuration.Value = Parameter_array_2_0(188, 0)
            'S2 sensor
            InputSensorCalib.cbS2SensorSelection.SelectedIndex = (Parameter_array_2_0(209, 0))
            ' The S2 block holds its fields in 209 to 220 and its table in 221 to 240. The table
            ' loads in the shared loop below.
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(210, 0), 51)
            InputSensorCalib.cbDINPolarity.SelectedIndex = (Parameter_array_2_0(211, 0))
            InputSensorCalib.cbDINAction.SelectedIndex = (Parameter_array_2_0(212, 0))
            InputSensorCalib.cbDINActiv.SelectedIndex = (Parameter_array_2_0(213, 0))

            InputSensorCalib.udDINDelay.Value = (Parameter_array_2_0(214, 0))

            InputSensorCalib.cbS2ThresholdType.SelectedIndex = (Parameter_array_2_0(215, 0))
            InputSensorCalib.chS2ShutdownEnable.CheckState = (Parameter_array_2_0(216, 0))
            InputSensorCalib.udS2ShutdownThreshold.Value = (Parameter_array_2_0(217, 0)) / (Parameter_array_2_0(217, 5))
            InputSensorCalib.chS2WarningEnable.CheckState = (Parameter_array_2_0(218, 0))
            InputSensorCalib.udS2WarningThreshold.Value = (Parameter_array_2_0(219, 0)) / (Parameter_array_2_0(219, 5))
            ' Unlike S1, the S2 circuit fault action is set directly from slot 220, whatever
            ' sensor is selected.
            InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex = (Parameter_array_2_0(220, 0))
            Dim S2DATA As Integer = Parameter_array_2_0(217, 5)
            'S3 sensor
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = (Parameter_array_2_0(241, 0))
            ' S3 is loaded into the cbLOPCurrSelectn, udLOPCur… and DIO controls. Its fields are
            ' in 241 to 252 and its table in 253 to 272.
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(242, 0), 51)
            InputSensorCalib.cbDIOPolarity.SelectedIndex = (Parameter_array_2_0(243, 0))
            InputSensorCalib.cbDIOAction.SelectedIndex = (Parameter_array_2_0(244, 0))
            InputSensorCalib.cbDIOActivation.SelectedIndex = (Parameter_array_2_0(245, 0))

            InputSensorCalib.udDIODelay.Value = (Parameter_array_2_0(246, 0))

            InputSensorCalib.cbS3ThresholdType.SelectedIndex = (Parameter_array_2_0(247, 0))
            InputSensorCalib.chLOPCurShtEn.CheckState = (Parameter_array_2_0(248, 0))
            InputSensorCalib.udLOPCurShtThresh.Value = (Parameter_array_2_0(249, 0)) / (Parameter_array_2_0(249, 5))
            InputSensorCalib.chLOPCurWarnEn.CheckState = (Parameter_array_2_0(250, 0))
            InputSensorCalib.udLOPCurWarnThresh.Value = (Parameter_array_2_0(251, 0)) / (Parameter_array_2_0(251, 5))
            ' Slot 252 is the S3 circuit fault action, set directly as S2's is.
            InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex = (Parameter_array_2_0(252, 0))
            'S4 sensor
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = (Parameter_array_2_0(273, 0))
            ' The S4 block holds its fields in 273 to 284 and its table in 285 to 304. It is the
            ' last sensor range before the digital outputs at 305.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(274, 0), 51)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = (Parameter_array_2_0(275, 0))
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = (Parameter_array_2_0(276, 0))
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = (Parameter_array_2_0(277, 0))
            InputSensorCalib.udS4DigitalInputDelay.Value = (Parameter_array_2_0(278, 0))
            InputSensorCalib.cbS4ThresholdType.SelectedIndex = (Parameter_array_2_0(279, 0))
            InputSensorCalib.chS4ShutdownEnable.CheckState = (Parameter_array_2_0(280, 0))
            InputSensorCalib.udS4ShutdownThreshold.Value = (Parameter_array_2_0(281, 0)) / (Parameter_array_2_0(281, 5))
            InputSensorCalib.chS4WarningEnable.CheckState = (Parameter_array_2_0(282, 0))
            InputSensorCalib.udS4WarningThreshold.Value = (Parameter_array_2_0(283, 0)) / (Parameter_array_2_0(283, 5))
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = (Parameter_array_2_0(284, 0))


            ' Each calibration table has 10 points stored as interleaved x/y pairs. Point a has x
            ' at base + 2a and y at base + 2a + 1. For the lube oil table, point 0 is 87/88 and
            ' point 9 is 105/106. x is shown raw, and y is divided by its own divisor.
            For a As Integer = 0 To 9
                ' The loop fills four tables in one pass using the same point index a for each.
                ' Each of the eight text-box arrays must therefore hold at least 10 entries, or
                ' indexing throws.
                InputSensorCalib.tbLOPx(a).Text = (Parameter_array_2_0(87 + (2 * a), 0)).ToString
                ' ToString uses the current culture, so a scaled value like 2.5 can appear as
                ' "2,5" on some systems.
                InputSensorCalib.tbLOPy(a).Text = ((Parameter_array_2_0((88 + (2 * a)), 0)) / (Parameter_array_2_0(88 + (2 * a), 5))).ToString

                ' Engine temperature x at 153 + 2a is shown raw. Its y gets only the offset and no
                ' divisor.
                InputSensorCalib.tbETx(a).Text = Parameter_array_2_0(153 + (2 * a), 0).ToString
                ' Temperature y values are stored with an offset of 273: a stored 363 shows as 90.
                InputSensorCalib.tbETy(a).Text = ((Parameter_array_2_0(154 + (2 * a), 0)) - 273).ToString

                ' Fuel level point a reads slots 122 + 2a and 123 + 2a, so point 9 ends at 140 and
                ' 141.
                InputSensorCalib.tbFLSx(a).Text = (Parameter_array_2_0(122 + (2 * a), 0)).ToString
                InputSensorCalib.tbFLSy(a).Text = ((Parameter_array_2_0((123 + (2 * a)), 0)) / (Parameter_array_2_0(123 + (2 * a), 5))).ToString

                ' NewSiteWater(S2 SENSOR  water)
                InputSensorCalib.tbS2x(a).Text = (Parameter_array_2_0(221 + (2 * a), 0)).ToString
                ' S2 point 9 reads slots 239 and 240, the last slots of the S2 block.
                InputSensorCalib.tbS2y(a).Text = ((Parameter_array_2_0((222 + (2 * a)), 0)) / (Parameter_array_2_0(222 + (2 * a), 5))).ToString
                'NewSiteWater-----------------------------------------------------------------------------------------
            Next a

            ' S1 needs the selection text. This branch divides y by a fixed 10 rather than a
            ' stored divisor: 255 shows 25.5.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                ' Slot 184 is the S1 circuit fault action. Which control receives it depends on
                ' the S1 selection.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = (Parameter_array_2_0(184, 0))
                ' This table is filled after the shared loop because its meaning depends on the
                ' selection text already set from slot 173.
                For o As Integer = 0 To 9
                    ' x is shown raw from slot 189 + 2o, so point 9 uses slots 207 and 208.
                    InputSensorCalib.tbS1x(o).Text = (Parameter_array_2_0(189 + (2 * o), 0)).ToString
                    ' Assigning a number to Text converts it to a string in the current culture,
                    ' just as ToString does above.
                    InputSensorCalib.tbS1y(o).Text = (Parameter_array_2_0(190 + (2 * o), 0) / 10)
                Next o
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then ' NewSiteShelter
                ' The shelter selection sends slot 184 to pS1ShelterCktFaultAction instead of
                ' cbS1AuxCircuitFaultAction.
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = (Parameter_array_2_0(184, 0))
                For o As Integer = 0 To 9
                    InputSensorCalib.tbS1x(o).Text = (Parameter_array_2_0(189 + (2 * o), 0)).ToString
                    ' Shelter y values carry the same 273 offset as engine temperature, so a
                    ' stored 298 shows as 25.
                    InputSensorCalib.tbS1y(o).Text = Parameter_array_2_0(190 + (2 * o), 0) - 273
                Next o
            Else
                ' Any other selection text, including no selection, sends slot 184 to the
                ' auxiliary control. The stored table in 189 to 208 is then not shown.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = (Parameter_array_2_0(184, 0))
                For o As Integer = 0 To 9
                    ' Every point is reset to 0 for both x and y.
                    InputSensorCalib.tbS1x(o).Text = 0
                    InputSensorCalib.tbS1y(o).Text = 0
                Next o
            End If

            ' Both texts load the S3 table the same way: x raw, y divided by its divisor.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                ' Both matching texts read point o from slots 253 + 2o and 254 + 2o, so point 9
                ' comes from 271 and 272.
                For o As Integer = 0 To 9
                    InputSensorCalib.tbLOPCurrx(o).Text = (Parameter_array_2_0(253 + (2 * o), 0)).ToString
                    InputSensorCalib.tbLOPCurry(o).Text = ((Parameter_array_2_0(254 + (2 * o), 0)) / (Parameter_array_2_0(254 + (2 * o), 5))).ToString
                Next o
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For o As Integer = 0 To 9
                    ' For the 0-5V selection, x is divided by a fixed 10, so 25 shows 2.5. y keeps
                    ' its stored divisor.
                    InputSensorCalib.tbLOPCurrx(o).Text = Parameter_array_2_0(253 + (2 * o), 0) / 10
                    InputSensorCalib.tbLOPCurry(o).Text = ((Parameter_array_2_0(254 + (2 * o), 0)) / (Parameter_array_2_0(254 + (2 * o), 5))).ToString
                Next o
            Else ' NewSiteCurrent
                For o As Integer = 0 To 9
                    ' Any other selection ignores the stored table and fills each of the 10 points
                    ' with x 4 and y 40.
                    InputSensorCalib.tbLOPCurrx(o).Text = 4
                    InputSensorCalib.tbLOPCurry(o).Text = 40

                Next o
            End If

            'NewSite2-S4

            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
                ' S4 follows the same three cases as S3, with point o at slots 285 + 2o and 286 +
                ' 2o.
                For o As Integer = 0 To 9
                    InputSensorCalib.tbS4x(o).Text = (Parameter_array_2_0(285 + (2 * o), 0)).ToString
                    InputSensorCalib.tbS4y(o).Text = ((Parameter_array_2_0(286 + (2 * o), 0)) / (Parameter_array_2_0(286 + (2 * o), 5))).ToString
                Next o
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For o As Integer = 0 To 9
                    ' Here too x is scaled by a fixed 10, so a stored 48 shows 4.8.
                    InputSensorCalib.tbS4x(o).Text = Parameter_array_2_0(285 + (2 * o), 0) / 10
                    InputSensorCalib.tbS4y(o).Text = ((Parameter_array_2_0(286 + (2 * o), 0)) / (Parameter_array_2_0(286 + (2 * o), 5))).ToString
                Next o
            Else ' NewSiteCurrent
                For o As Integer = 0 To 9
                    ' Any other S4 selection writes 4 and 40 into every point and ignores slots
                    ' 285 to 304.
                    InputSensorCalib.tbS4x(o).Text = 4
                    InputSensorCalib.tbS4y(o).Text = 40
                Next o
            End If

            'End New Site2-S4

            ' [ Digital Outputs ]
            'Digital Output A
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(305, 0), 97)
            'Digital Output B
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(307, 0), 97)
            'Digital Output C
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(309, 0), 97)
            'Digital Output D
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(311, 0), 97)
            'Digital Output E
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(313, 0), 97)
            'Digital Output F
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(315, 0), 97)
            'Digital Output G
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(Parameter_array_2_0(317, 0), 97)
            'Digital Output Polarity
            frmOutputs.cbDOAPol.SelectedIndex = (Parameter_array_2_0(306, 0))
            ' Polarity is a list position, set by index, unlike the source, which is matched by
            ' text.
            frmOutputs.cbDOBPol.SelectedIndex = (Parameter_array_2_0(308, 0))
            ' Outputs A to G use interleaved pairs from slot 305: counting A as 0, output n has
            ' its source at 305 + 2n and its polarity at 306 + 2n, so G ends at 317 and 318. Every
            ' source uses the fixed second argument 97.
            frmOutputs.cbDOCPol.SelectedIndex = (Parameter_array_2_0(310, 0))
            frmOutputs.cbDODPol.SelectedIndex = (Parameter_array_2_0(312, 0))
            frmOutputs.cbDOEPol.SelectedIndex = (Parameter_array_2_0(314, 0))
            frmOutputs.cbDOFPol.SelectedIndex = (Parameter_array_2_0(316, 0))
            frmOutputs.cbDOGPol.SelectedIndex = (Parameter_array_2_0(318, 0))
            'timers
            frmTimers.udCrankTime.Value = (Parameter_array_2_0(319, 0)) / (Parameter_array_2_0(319, 5))
            ' The timer slots run consecutively from 319 to 337, each divided by its own divisor.
            ' Slots 329 and 330 are the only pair loaded out of slot order.
            frmTimers.udCrankRest.Value = (Parameter_array_2_0(320, 0)) / (Parameter_array_2_0(320, 5))
            frmTimers.udManStartDelay.Value = (Parameter_array_2_0(321, 0)) / (Parameter_array_2_0(321, 5))
            frmTimers.udAutoStartDelay.Value = (Parameter_array_2_0(322, 0)) / (Parameter_array_2_0(322, 5))
            frmTimers.udMonOn.Value = (Parameter_array_2_0(323, 0)) / (Parameter_array_2_0(323, 5))
            frmTimers.udMainsTrans.Value = (Parameter_array_2_0(324, 0)) / (Parameter_array_2_0(324, 5))
            frmTimers.udGenTrans.Value = (Parameter_array_2_0(325, 0)) / (Parameter_array_2_0(325, 5))
            frmTimers.udWarmUpDelay.Value = (Parameter_array_2_0(326, 0)) / (Parameter_array_2_0(326, 5))
            frmTimers.udReturnDelay.Value = (Parameter_array_2_0(327, 0)) / (Parameter_array_2_0(327, 5))
            frmTimers.udCoolTime.Value = (Parameter_array_2_0(328, 0)) / (Parameter_array_2_0(328, 5))
            ' The slot order differs from the screen order: slot 330 feeds udStopSol and slot 329
            ' feeds udFailStop.
            frmTimers.udStopSol.Value = (Parameter_array_2_0(330, 0)) / (Parameter_array_2_0(330, 5))
            frmTimers.udFailStop.Value = (Parameter_array_2_0(329, 0)) / (Parameter_array_2_0(329, 5))
            frmTimers.udTransTime.Value = (Parameter_array_2_0(331, 0)) / (Parameter_array_2_0(331, 5))
            ' The six module timers take slots 332 to 337 in order.
            frmTimers.ud1ModuleTimers.Value = (Parameter_array_2_0(332, 0)) / (Parameter_array_2_0(332, 5))
            frmTimers.ud2ModuleTimers.Value = (Parameter_array_2_0(333, 0)) / (Parameter_array_2_0(333, 5))
            frmTimers.ud3ModuleTimers.Value = (Parameter_array_2_0(334, 0)) / (Parameter_array_2_0(334, 5))
            frmTimers.ud4ModuleTimers.Value = (Parameter_array_2_0(335, 0)) / (Parameter_array_2_0(335, 5))
            frmTimers.ud5ModuleTimers.Value = (Parameter_array_2_0(336, 0)) / (Parameter_array_2_0(336, 5))
            frmTimers.ud6ModuleTimers.Value = (Parameter_array_2_0(337, 0)) / (Parameter_array_2_0(337, 5))
            'GENERATOR Tab
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_2_0(338, 0))
            ' Both radio buttons are set from the same slot, so exactly one of them ends up
            ' checked.
            frmGenerator.rbAltFitNo.Checked = Not (Convert.ToBoolean(Parameter_array_2_0(338, 0)))
            ' The pole count and AC system are list positions, in slots 339 and 340.
            frmGenerator.cbPoles.SelectedIndex = (Parameter_array_2_0(339, 0))
            frmGenerator.cbACSys.SelectedIndex = (Parameter_array_2_0(340, 0))
            frmGenerator.udLoadVolt.Value = (Parameter_array_2_0(341, 0)) / (Parameter_array_2_0(341, 5))
            frmGenerator.udLoadFreq.Value = (Parameter_array_2_0(342, 0)) / (Parameter_array_2_0(342, 5))
            ' The phase reversal flag in slot 343 is followed by its action index in slot 344.
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_2_0(343, 0)

            frmGenerator.cbDGPhaseRotAct.SelectedIndex = (Parameter_array_2_0(344, 0))
            ' cbLMAutoLoadTfr takes slot 345 through CheckState, like the other flags.
            frmGenerator.cbLMAutoLoadTfr.CheckState = (Parameter_array_2_0(345, 0))
            frmGenerator.chUVShut.CheckState = (Parameter_array_2_0(346, 0))
            frmGenerator.udUVShutTh.Value = (Parameter_array_2_0(347, 0) / (Parameter_array_2_0(347, 5)))
            ' In the slots, the voltage limits are ordered UV shutdown 346/347, UV warning
            ' 348/349, OV shutdown 350/351, OV warning 352/353. The frequency limits follow the
            ' same pattern at 354–361.
            frmGenerator.chOVShut.CheckState = (Parameter_array_2_0(350, 0))
            frmGenerator.udOVShutTh.Value = (Parameter_array_2_0(351, 0) / (Parameter_array_2_0(351, 5)))
            frmGenerator.chUVWar.CheckState = (Parameter_array_2_0(348, 0))
            frmGenerator.udUVWarTh.Value = (Parameter_array_2_0(349, 0) / (Parameter_array_2_0(349, 5)))
            frmGenerator.chOVWar.CheckState = (Parameter_array_2_0(352, 0))
            frmGenerator.udOVWarTh.Value = (Parameter_array_2_0(353, 0) / (Parameter_array_2_0(353, 5)))
            frmGenerator.chUFShut.CheckState = (Parameter_array_2_0(354, 0))
            frmGenerator.udUFShutTh.Value = (Parameter_array_2_0(355, 0) / (Parameter_array_2_0(355, 5)))
            ' Here the screen order puts OF shutdown (358) before UF warning (356). The voltage
            ' rows do the same, loading OV shutdown before UV warning.
            frmGenerator.chOFShut.CheckState = (Parameter_array_2_0(358, 0))
            frmGenerator.udOFShutTh.Value = (Parameter_array_2_0(359, 0) / (Parameter_array_2_0(359, 5)))
            frmGenerator.chUFWar.CheckState = (Parameter_array_2_0(356, 0))
            frmGenerator.udUFWarTh.Value = (Parameter_array_2_0(357, 0) / (Parameter_array_2_0(357, 5)))
            frmGenerator.chOFWar.CheckState = (Parameter_array_2_0(360, 0))
            frmGenerator.udOFWarTh.Value = (Parameter_array_2_0(361, 0) / (Parameter_array_2_0(361, 5)))
            ' From here the generator slots run in screen order: CT primary 362, overcurrent 363
            ' to 365, CT location 366, earth ratio 367, earth current 368 to 370, rating 371,
            ' overload 372 to 374, unbalance 375 to 377, and external trip 378 and 379.
            frmGenerator.udCTPri.Value = (Parameter_array_2_0(362, 0) / (Parameter_array_2_0(362, 5)))
            frmGenerator.cbOCAction.SelectedIndex = (Parameter_array_2_0(363, 0))
            frmGenerator.udOCTh.Value = (Parameter_array_2_0(364, 0) / (Parameter_array_2_0(364, 5)))
            ' Delays on this screen are divided by a divisor like thresholds, whereas the
            ' digital-input delays are shown as stored.
            frmGenerator.udOCDelay.Value = (Parameter_array_2_0(365, 0) / (Parameter_array_2_0(365, 5)))
            frmGenerator.cbCTLocation.SelectedIndex = (Parameter_array_2_0(366, 0))
            frmGenerator.udEarthRatio.Value = (Parameter_array_2_0(367, 0) / (Parameter_array_2_0(367, 5)))
            frmGenerator.cbECMCurrActn.SelectedIndex = (Parameter_array_2_0(368, 0))
            frmGenerator.udECMCurrThresh.Value = (Parameter_array_2_0(369, 0) / (Parameter_array_2_0(369, 5)))
            frmGenerator.udECMCurrDelay.Value = (Parameter_array_2_0(370, 0) / (Parameter_array_2_0(370, 5)))
            frmGenerator.udGenRate.Value = (Parameter_array_2_0(371, 0) / (Parameter_array_2_0(371, 5)))
            frmGenerator.cbOLAction.SelectedIndex = (Parameter_array_2_0(372, 0))
            frmGenerator.udLoadMonTh.Value = (Parameter_array_2_0(373, 0) / (Parameter_array_2_0(373, 5)))
            frmGenerator.udOLDelay.Value = (Parameter_array_2_0(374, 0) / (Parameter_array_2_0(374, 5)))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = (Parameter_array_2_0(375, 0))
            frmGenerator.udLoadUnbalTh1.Value = (Parameter_array_2_0(376, 0) / (Parameter_array_2_0(376, 5)))
            frmGenerator.udLoadUnbalDelay1.Value = (Parameter_array_2_0(377, 0) / (Parameter_array_2_0(377, 5)))
            frmGenerator.chExtOLTripEn.CheckState = (Parameter_array_2_0(378, 0))
            frmGenerator.udExtOLTripThresh.Value = (Parameter_array_2_0(379, 0) / (Parameter_array_2_0(379, 5)))
            'MAINs Tab----------------------------------------------------------------------------------------------------------------------
            'MAINS UV,UF warning enable params
            frmMains.chMainsMonEn.CheckState = (Parameter_array_2_0(380, 0))
            frmMains.cbMainsSys11.SelectedIndex = (Parameter_array_2_0(381, 0))
            frmMains.cbMainsPhRevDetection.CheckState = (Parameter_array_2_0(382, 0))
            frmMains.cbMainsPhaseRotAct.SelectedIndex = (Parameter_array_2_0(383, 0))
            frmMains.chUVEnable.CheckState = (Parameter_array_2_0(384, 0))
            ' The trip and return levels each have their own divisor, so the two can be scaled
            ' differently.
            frmMains.udUVTrip.Value = (Parameter_array_2_0(385, 0) / (Parameter_array_2_0(385, 5)))
            frmMains.udUVReturn.Value = (Parameter_array_2_0(386, 0) / (Parameter_array_2_0(386, 5)))
            frmMains.chOVEnable.CheckState = (Parameter_array_2_0(387, 0))
            frmMains.udOVTrip.Value = (Parameter_array_2_0(388, 0) / (Parameter_array_2_0(388, 5)))
            frmMains.udOVReturn.Value = (Parameter_array_2_0(389, 0) / (Parameter_array_2_0(389, 5)))
            frmMains.chUFEnable.CheckState = (Parameter_array_2_0(390, 0))
            frmMains.udUFTrip.Value = (Parameter_array_2_0(391, 0) / (Parameter_array_2_0(391, 5)))
            frmMains.udUFReturn.Value = (Parameter_array_2_0(392, 0) / (Parameter_array_2_0(392, 5)))
            frmMains.chOFEnable.CheckState = (Parameter_array_2_0(393, 0))
            frmMains.udOFTrip.Value = (Parameter_array_2_0(394, 0) / (Parameter_array_2_0(394, 5)))
            frmMains.udOFReturn.Value = (Parameter_array_2_0(395, 0) / (Parameter_array_2_0(395, 5)))
            'Engine Tab------------------------------------------------------------------------------------------------------------------------
            frmEngine.udStartAttempts.Value = (Parameter_array_2_0(396, 0) / (Parameter_array_2_0(396, 5)))
            frmEngine.chDisOil.CheckState = (Parameter_array_2_0(397, 0))
            frmEngine.udDisOilTh.Value = (Parameter_array_2_0(398, 0) / (Parameter_array_2_0(398, 5)))
            ' Slots 399 to 401 are three separate flags, each set through CheckState.
            frmEngine.chPresMonStartSwitch.CheckState = (Parameter_array_2_0(399, 0))
            frmEngine.chPresMonStartSensor.CheckState = (Parameter_array_2_0(400, 0))
            frmEngine.chDisOilSwitch.CheckState = (Parameter_array_2_0(401, 0))
            frmEngine.udPresTranTime.Value = (Parameter_array_2_0(402, 0) / (Parameter_array_2_0(402, 5)))
            frmEngine.udDisFreq.Value = (Parameter_array_2_0(403, 0) / (Parameter_array_2_0(403, 5)))
            frmEngine.udDisSpeed.Value = (Parameter_array_2_0(404, 0) / (Parameter_array_2_0(404, 5)))
            frmEngine.cbChrgAltVolten.CheckState = (Parameter_array_2_0(405, 0))
            frmEngine.udChrgAltVoltThresh.Value = (Parameter_array_2_0(406, 0) / (Parameter_array_2_0(406, 5)))
            ' The engine speed source is a list position. It is followed by the scaled teeth count
            ' in slot 408.
            frmEngine.cbEngineSpeed.SelectedIndex = (Parameter_array_2_0(407, 0))
            frmEngine.udTeeth.Value = (Parameter_array_2_0(408, 0) / (Parameter_array_2_0(408, 5)))
            frmEngine.chUSShut.CheckState = (Parameter_array_2_0(409, 0))
            frmEngine.udUSShutTh.Value = (Parameter_array_2_0(410, 0) / (Parameter_array_2_0(410, 5)))
            frmEngine.udUSShutDelay.Value = (Parameter_array_2_0(411, 0) / (Parameter_array_2_0(411, 5)))
            ' Overspeed has two limits and a delay in slots 412 to 414 but no enable slot, unlike
            ' underspeed, whose enable is in 409.
            frmEngine.udOSShutTh.Value = (Parameter_array_2_0(412, 0) / (Parameter_array_2_0(412, 5)))
            frmEngine.udOSShutDelay.Value = (Parameter_array_2_0(413, 0) / (Parameter_array_2_0(413, 5)))
            frmEngine.udOvrSpdLmit2.Value = (Parameter_array_2_0(414, 0) / (Parameter_array_2_0(414, 5)))
            ' Low battery, high battery and the charge alternator each take an action index
            ' followed by a scaled threshold and delay, in slots 415 to 417, 418 to 420 and 421 to
            ' 423.
            frmEngine.cbLowBatAction.SelectedIndex = (Parameter_array_2_0(415, 0))
            frmEngine.udLowBatTh.Value = (Parameter_array_2_0(416, 0) / (Parameter_array_2_0(416, 5)))
            frmEngine.udLowBatDelay.Value = (Parameter_array_2_0(417, 0) / (Parameter_array_2_0(417, 5)))
            frmEngine.cbHighBatAction.SelectedIndex = (Parameter_array_2_0(418, 0))
            frmEngine.udHighBatTh.Value = (Parameter_array_2_0(419, 0) / (Parameter_array_2_0(419, 5)))
            frmEngine.udHighBatDelay.Value = (Parameter_array_2_0(420, 0) / (Parameter_array_2_0(420, 5)))
            frmEngine.cbCAAction.SelectedIndex = (Parameter_array_2_0(421, 0))
            frmEngine.udCAFailTh.Value = (Parameter_array_2_0(422, 0) / (Parameter_array_2_0(422, 5)))
            frmEngine.udCADelay.Value = (Parameter_array_2_0(423, 0) / (Parameter_array_2_0(423, 5)))
            ' Preheat time and temperature are stored unscaled.
            frmEngine.udPHTime.Value = (Parameter_array_2_0(424, 0))
            ' Slot 425, the preheat temperature enable, sits between the unscaled time in 424 and
            ' the unscaled temperature in 426.
            frmEngine.chPHTempEn.CheckState = (Parameter_array_2_0(425, 0))
            frmEngine.udPHTemp.Value = (Parameter_array_2_0(426, 0))
            'Maintainence 
            Dim timeFormat_4 As New Globalization.DateTimeFormatInfo
            ' The date string puts the day first. The dd/MM/yyyy pattern makes it read day before
            ' month whatever the machine's culture: day 5 and month 3 give 5 March.
            timeFormat_4.ShortDatePattern = "dd/MM/yyyy"
            ' This separator matches the "/" used to join the three date parts below.
            timeFormat_4.DateSeparator = "/"
            ' Day, month and year come from slots 429, 430 and 431 in that order. The unscaled
            ' values are joined with "/".
            Dim dateString_1 As String = (Parameter_array_2_0(429, 0)) & "/" & (Parameter_array_2_0(430, 0)) & "/" & (Parameter_array_2_0(431, 0))
            ' The maintenance action index and scaled hours come from slots 427 and 428, just
            ' before the date slots.
            frmMaintenance.cbMnanceAction.SelectedIndex = (Parameter_array_2_0(427, 0))
            frmMaintenance.udMnanceHrsValue.Value = (Parameter_array_2_0(428, 0) / (Parameter_array_2_0(428, 5)))
            ' An impossible day or month makes the conversion throw. So does a date outside the
            ' picker's MinDate and MaxDate. Either way the load returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dateString_1, timeFormat_4)

            ' DIGITAL INPUTS
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString().TrimEnd()
            ' Names come from Aux_Inputs_Strings, not from Parameter_array_2_0. TrimEnd drops
            ' trailing white space, so a name padded with spaces shows without them. An entry that
            ' is Nothing makes the call throw, and the load returns False.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString().TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString().TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString().TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString().TrimEnd()

            ' Entries 5 to 8 name inputs F to I, following the 0 to 4 used for A to E.
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString().TrimEnd()
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString().TrimEnd()
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString().TrimEnd()
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString().TrimEnd()

            ' Entries 9 to 11 name the digital inputs of the lube oil pressure, fuel level and
            ' engine temperature sensors, in the same order as their parameter blocks.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString().TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString().TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString().TrimEnd()

            ' Entries 12 to 15 name the S1 to S4 digital inputs, and entries 16 to 19 hold the
            ' matching auxiliary names.
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString().TrimEnd()
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString().TrimEnd()
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString().TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString().TrimEnd()

            InputSensorCalib.tbS1AuxiliaryName.Text = Aux_Inputs_Strings(16).ToString().TrimEnd()
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(17).ToString().TrimEnd()
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = Aux_Inputs_Strings(18).ToString().TrimEnd()
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = Aux_Inputs_Strings(19).ToString().TrimEnd()

            ' Entry 20, the last of the 21 strings read, fills the profile id box on the module
            ' screen.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(20).ToString().TrimEnd()

        Catch ex As Exception
            ' The exception is neither logged nor passed on, so callers see only False and cannot
            ' tell which control failed.
            Return False
        End Try

        ' This is reached only when every assignment above succeeded.
        Return True
    End Function

End Module
