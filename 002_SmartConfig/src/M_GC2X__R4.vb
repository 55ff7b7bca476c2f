' Copies the settings shown on the configuration forms into column 0 of Parameter_array_GC2X_R4,
' one row per setting, and then builds the 32-character name strings in
' myDefinitions.Aux_Inputs_Strings32. FinaliseConfiguration_GC2X_R4 does all of this in a single
' pass over the forms: module page, digital inputs, sensor calibration, outputs, timers,
' generator, mains, engine, maintenance and governor. Numeric entries are multiplied by the factor
' already held in column 5 of a row, so those factors must be in place before the call.
' Calibration tables occupy runs of rows as x/y pairs, and some of them are only rewritten for
' particular sensor selections. The function returns False on the first exception, and the rows
' written before that point keep their new values. The model's input source, output source and
' event texts start as copies of the R1 revision's lists.
Imports SmartConfig.MyFunctions

Partial Module M_GC2X__R4
    ''' <summary>
    ''' Values of ProductProperties.GoverningMode: 0 no governing, 2 Econoseek (as the sibling
    ''' revisions test them).
    ''' </summary>
    Friend Enum GoverningMode_Enum
        NoGoverning = 0
        Econoseek = 2
    End Enum

    Dim NightModeStartHour As Integer = 0
    Dim NightModeStartMin As Integer = 0
    ''' <summary>
    ''' Module-level, so it keeps the last encoded night-mode start time (hours × 100 + minutes)
    ''' between calls; FinaliseConfiguration_GC2X_R4 overwrites it every time it runs.
    ''' </summary>
    Dim NightModeStartTime As Integer = 0
    ' Source and event texts of this model: the same list as its sibling revision.
    Friend DigitalInputSources_GC2X_R4() As String = CType(M_GC2X__R1.DigitalInputSources_2X_R1.Clone(), String())
    ''' <summary>
    ''' Same pattern for output sources: a separate array whose elements start equal to the R1 list.
    ''' </summary>
    Friend DigitalOutputSources_GC2X_R4() As String = CType(M_GC2X__R1.DigitalOutputSources_2X_R1.Clone(), String())
    ''' <summary>
    ''' Event log texts, again a separate array cloned from the R1 list so later edits to either
    ''' list stay apart.
    ''' </summary>
    Friend EventLogArray_GC2X_R4() As String = CType(M_GC2X__R1.EventLogArray_2X_R1.Clone(), String())

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 21


    ''' <summary>
    ''' Reads every control in a fixed order and writes one row of column 0 per setting. It returns
    ''' True only when every row and every name string has been produced. Any rows whose sensor
    ''' selection does not match a branch below keep whatever they held before the call. Callers
    ''' must have filled column 5 with the scale factors and loaded the forms' lists first, because
    ''' unselected combo boxes and non-numeric text boxes throw here.
    ''' </summary>
    Public Function FinaliseConfiguration_GC2X_R4() As Boolean
        Dim i As Integer
        Dim SchedStartTime1 As Integer
        Dim SchedStartTime2 As Integer
        Dim SchedDuration1 As Integer
        Dim SchedDuration2 As Integer
        Dim textStart As Integer


        ' Every failure inside, whether a null SelectedItem, a text box that does not parse, or a
        ' conversion overflow, falls through to the Catch and gives False. No rollback happens, so
        ' column 0 can be left half updated.
        Try
            SchedStartTime1 = 0
            SchedStartTime2 = 0
            SchedDuration2 = 0
            SchedDuration1 = 0

            'Start Generating Chunks

            'Application Module 
            Parameter_array_GC2X_R4(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts through its enum value: Unchecked gives 0, Checked gives 1 and
            ' Indeterminate gives 2. Every check box below is stored this way.
            Parameter_array_GC2X_R4(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_GC2X_R4(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC2X_R4(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_GC2X_R4(4, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            Parameter_array_GC2X_R4(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is stored signed and without a column-5 factor. Convert.ToInt16 rounds a
            ' fractional Decimal to the nearest whole number, with halves going to the even
            ' neighbour.
            Parameter_array_GC2X_R4(6, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_GC2X_R4(7, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_GC2X_R4(8, 0) = frmModule.cbCommMode.SelectedIndex

            ' The slave number is stored as entered, with no column-5 scaling; a value outside
            ' 0..65535 would throw OverflowException and end the function with False.
            Parameter_array_GC2X_R4(9, 0) = Convert.ToUInt16(frmModule.udMBSlave.Value)


            Parameter_array_GC2X_R4(10, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC2X_R4(11, 0) = frmModule.cbParityBit.SelectedIndex
            Parameter_array_GC2X_R4(12, 0) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Scaled entries follow one rule: the control value times this row's column-5 factor,
            ' rounded to the nearest whole number. If column 5 held 10, an entry of 12.5 would
            ' store 125. Negative or over-range products throw OverflowException for UInt16.
            Parameter_array_GC2X_R4(13, 0) = Convert.ToUInt16(frmModule.udBtsTh.Value * Parameter_array_GC2X_R4(13, 5))
            Parameter_array_GC2X_R4(14, 0) = Convert.ToUInt16(frmModule.udBtsDelay.Value * Parameter_array_GC2X_R4(14, 5))
            Parameter_array_GC2X_R4(15, 0) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_GC2X_R4(15, 5))
            Parameter_array_GC2X_R4(16, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' Cyclic off and on durations use Convert.ToInt16, so the product may be negative but
            ' must stay within -32768..32767.
            Parameter_array_GC2X_R4(17, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC2X_R4(17, 5))
            Parameter_array_GC2X_R4(18, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC2X_R4(18, 5))
            Parameter_array_GC2X_R4(19, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            Parameter_array_GC2X_R4(20, 0) = frmModule.cbShedOccur1.SelectedIndex
            ' Occurrence index 1 selects the weekday form of the day. Every other index, including
            ' -1 when nothing is selected, stores the month-day control instead.
            If Parameter_array_GC2X_R4(20, 0) = 1 Then
                ' NumberOfAuxiliaryStings is 21 here, so row 21 holds either a weekday list index
                ' or a day-of-month number, depending on row 20.
                Parameter_array_GC2X_R4(NumberOfAuxiliaryStings, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                Parameter_array_GC2X_R4(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' Start time is packed as hours × 100 + minutes, so 14:35 becomes 1435 and midnight
            ' becomes 0. Minutes never exceed 59, which keeps the last two digits as a valid
            ' minute.
            SchedStartTime1 = CInt((frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + _
                                frmModule.dtpSchedulerStartTime1.Value.Minute)

            ' Duration uses the same packing from two numeric controls: 2 hours and 30 minutes
            ' gives 230. CInt rounds a fractional Decimal to the nearest whole number.
            SchedDuration1 = CInt(frmModule.udSchedDurationHrs1.Value * 100 + _
                                                        frmModule.udSchedDurationMins1.Value)

            ' Both packed values are non-negative and at most 2359 for a start time, so the UInt16
            ' conversion succeeds for any picker value.
            Parameter_array_GC2X_R4(22, 0) = Convert.ToUInt16(SchedStartTime1)
            Parameter_array_GC2X_R4(23, 0) = Convert.ToUInt16(SchedDuration1)

            ' Load flag for schedule 1 closes its block of rows 19..24; schedule 2 repeats the
            ' same layout in rows 25..30.
            Parameter_array_GC2X_R4(24, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            Parameter_array_GC2X_R4(25, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_GC2X_R4(26, 0) = frmModule.cbShedOccur2.SelectedIndex

            ' Same rule as schedule 1: occurrence index 1 stores the weekday index in row 27, and
            ' anything else stores the month day.
            If Parameter_array_GC2X_R4(26, 0) = 1 Then
                Parameter_array_GC2X_R4(27, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_GC2X_R4(27, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' Packed the same way as schedule 1, for example 06:05 becomes 605.
            SchedStartTime2 = CInt((frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + _
                                frmModule.dtpSchedulerStartTime2.Value.Minute)

            ' Hours × 100 + minutes again: 0 hours and 45 minutes stores 45.
            SchedDuration2 = CInt(frmModule.udSchedDurationHrs2.Value * 100 + _
                                                        frmModule.udSchedDurationMins2.Value)

            Parameter_array_GC2X_R4(28, 0) = Convert.ToUInt16(SchedStartTime2)
            Parameter_array_GC2X_R4(29, 0) = Convert.ToUInt16(SchedDuration2)

            ' Last row of schedule 2; night mode follows in rows 31..33.
            Parameter_array_GC2X_R4(30, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            'night mode timer

            NightModeStartTime = CInt(frmModule.dpNIghtModeStartTime.Value.Hour * 100 + _
                                        frmModule.dpNIghtModeStartTime.Value.Minute)

            ' The night-mode start time has just been packed into the module field
            ' NightModeStartTime as hours × 100 + minutes, so a 22:00 start gives 2200.
            Parameter_array_GC2X_R4(31, 0) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
            ' Row 32 takes the packed start from the module field rather than from the picker
            ' directly, so the field and the row always match after a successful call.
            Parameter_array_GC2X_R4(32, 0) = Convert.ToUInt16(NightModeStartTime)


            ' Off duration is scaled by row 33's factor and stored signed.
            Parameter_array_GC2X_R4(33, 0) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * _
                                                    Parameter_array_GC2X_R4(33, 5))

            'digital inputs


            'Digital Input Section 
            Parameter_array_GC2X_R4(34, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 13)
            ' Each general digital input takes five consecutive rows: source, polarity, action,
            ' activation and scaled delay. DIA uses 34..38, DIB 39..43, DIC 44..48, DID 49..53,
            ' DIE 54..58, DI2F 59..63, DI2G 64..68, DI2H 69..73 and DI2I 74..78.
            Parameter_array_GC2X_R4(35, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC2X_R4(36, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC2X_R4(37, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            Parameter_array_GC2X_R4(38, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * _
                                                    Parameter_array_GC2X_R4(38, 5))

            ' The source row is produced by GetIntegerFromString from the selected item's text,
            ' with 13 as the second argument for every input source. If no item is selected,
            ' SelectedItem is Nothing, ToString throws, and the function returns False.
            Parameter_array_GC2X_R4(39, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(40, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC2X_R4(41, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC2X_R4(42, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC2X_R4(43, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * _
                                                    Parameter_array_GC2X_R4(43, 5))

            Parameter_array_GC2X_R4(44, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(45, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC2X_R4(46, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC2X_R4(47, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC2X_R4(48, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * _
                                                    Parameter_array_GC2X_R4(48, 5))

            Parameter_array_GC2X_R4(49, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(50, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC2X_R4(51, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC2X_R4(52, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC2X_R4(53, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * _
                                                    Parameter_array_GC2X_R4(53, 5))

            Parameter_array_GC2X_R4(54, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(55, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC2X_R4(56, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC2X_R4(57, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC2X_R4(58, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * _
                                                    Parameter_array_GC2X_R4(58, 5))

            ' The second group of inputs (DI2F..DI2I) keeps the same five-row pattern, continuing
            ' at row 59.
            Parameter_array_GC2X_R4(59, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(60, 0) = DigitalInputs.cbDI2FPolarity.SelectedIndex
            Parameter_array_GC2X_R4(61, 0) = DigitalInputs.cbDI2FAction.SelectedIndex
            Parameter_array_GC2X_R4(62, 0) = DigitalInputs.cbDI2FActiv.SelectedIndex
            Parameter_array_GC2X_R4(63, 0) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * _
                                                    Parameter_array_GC2X_R4(63, 5))

            Parameter_array_GC2X_R4(64, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(65, 0) = DigitalInputs.cbDI2GPolarity.SelectedIndex
            Parameter_array_GC2X_R4(66, 0) = DigitalInputs.cbDI2GAction.SelectedIndex
            Parameter_array_GC2X_R4(67, 0) = DigitalInputs.cbDI2GActiv.SelectedIndex
            Parameter_array_GC2X_R4(68, 0) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * _
                                                    Parameter_array_GC2X_R4(68, 5))

            Parameter_array_GC2X_R4(69, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(70, 0) = DigitalInputs.cbDI2HPolarity.SelectedIndex
            Parameter_array_GC2X_R4(71, 0) = DigitalInputs.cbDI2HAction.SelectedIndex
            Parameter_array_GC2X_R4(72, 0) = DigitalInputs.cbDI2HActiv.SelectedIndex
            Parameter_array_GC2X_R4(73, 0) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * _
                                                    Parameter_array_GC2X_R4(73, 5))

            Parameter_array_GC2X_R4(74, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(75, 0) = DigitalInputs.cbDI2IPolarity.SelectedIndex
            Parameter_array_GC2X_R4(76, 0) = DigitalInputs.cbDI2IAction.SelectedIndex
            Parameter_array_GC2X_R4(77, 0) = DigitalInputs.cbDI2IActiv.SelectedIndex
            Parameter_array_GC2X_R4(78, 0) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * _
                                                    Parameter_array_GC2X_R4(78, 5))


            'Input Sensor Chunks

            'LOP
            Parameter_array_GC2X_R4(79, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' The lube oil pressure block occupies rows 79..89: analog source selection,
            ' digital-input settings in rows 80..84, then shutdown and warning enables and
            ' thresholds. Its 10-point table is written later into rows 90..109.
            Parameter_array_GC2X_R4(80, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(81, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC2X_R4(82, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC2X_R4(83, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC2X_R4(84, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * _
                                                    Parameter_array_GC2X_R4(150, 5))

            Parameter_array_GC2X_R4(85, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_GC2X_R4(86, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * _
                                                    Parameter_array_GC2X_R4(86, 5))

            Parameter_array_GC2X_R4(87, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC2X_R4(88, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * _
                                                    Parameter_array_GC2X_R4(88, 5))

            ' Row 89 ends the lube oil pressure block; rows 90..109 are left for the calibration
            ' pairs filled in the table loop further down.
            Parameter_array_GC2X_R4(89, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex


            'FLS Chunk 
            Parameter_array_GC2X_R4(110, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' The fuel level block uses rows 110..124 in the same shape as the oil pressure block,
            ' followed by fuel capacity, theft alarm, fuel action and reference. Its table
            ' occupies rows 125..144.
            Parameter_array_GC2X_R4(111, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(112, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC2X_R4(113, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC2X_R4(114, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC2X_R4(115, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * _
                                                    Parameter_array_GC2X_R4(115, 5))

            Parameter_array_GC2X_R4(116, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_GC2X_R4(117, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * _
                                                    Parameter_array_GC2X_R4(117, 5))

            Parameter_array_GC2X_R4(118, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC2X_R4(119, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * _
                                                    Parameter_array_GC2X_R4(119, 5))

            ' Capacity is scaled by row 120's own factor, like the thresholds around it.
            Parameter_array_GC2X_R4(120, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * _
                                                    Parameter_array_GC2X_R4(120, 5))

            Parameter_array_GC2X_R4(121, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC2X_R4(122, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * _
                                                    Parameter_array_GC2X_R4(122, 5))

            Parameter_array_GC2X_R4(123, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' Row 124 is the last fuel level row before its calibration pairs, which start at 125.
            Parameter_array_GC2X_R4(124, 0) = InputSensorCalib.cbFlsReference.SelectedIndex


            'ETemp Chunk
            Parameter_array_GC2X_R4(145, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The engine temperature block occupies rows 145..155, and its table follows in rows
            ' 156..175.
            Parameter_array_GC2X_R4(146, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(147, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC2X_R4(148, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC2X_R4(149, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC2X_R4(150, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * _
                                                    Parameter_array_GC2X_R4(84, 5))

            Parameter_array_GC2X_R4(151, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            Parameter_array_GC2X_R4(152, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * _
                                                    Parameter_array_GC2X_R4(152, 5))

            Parameter_array_GC2X_R4(153, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_GC2X_R4(154, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * _
                                                    Parameter_array_GC2X_R4(154, 5))

            ' Row 155 closes the engine temperature block; the pairs in 156..175 are written in
            ' the shared table loop below.
            Parameter_array_GC2X_R4(155, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex


            'S1 Chunk - Table chunk 1
            Parameter_array_GC2X_R4(176, 0) = InputSensorCalib.cbS1SensorSelection.SelectedIndex
            ' The S1 block occupies rows 176..191. Row 187 is written later, because its source
            ' control depends on the sensor selection. The S1 table occupies rows 192..211.
            Parameter_array_GC2X_R4(177, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(178, 0) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            Parameter_array_GC2X_R4(179, 0) = InputSensorCalib.cbDIMAction.SelectedIndex
            Parameter_array_GC2X_R4(180, 0) = InputSensorCalib.cbDIMActiv.SelectedIndex
            Parameter_array_GC2X_R4(181, 0) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * _
                                                    Parameter_array_GC2X_R4(181, 5))

            Parameter_array_GC2X_R4(182, 0) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            Parameter_array_GC2X_R4(183, 0) = Convert.ToUInt16(InputSensorCalib.chS1AuxShutdownEnable.CheckState)
            Parameter_array_GC2X_R4(184, 0) = Convert.ToUInt16(InputSensorCalib.udS1AuxShutdownThreshold.Value * _
                                                    Parameter_array_GC2X_R4(184, 5))

            Parameter_array_GC2X_R4(185, 0) = Convert.ToUInt16(InputSensorCalib.chS1AuxWarningEnable.CheckState)
            Parameter_array_GC2X_R4(186, 0) = Convert.ToUInt16(InputSensorCalib.udS1AuxWarningThreshold.Value * _
                                                    Parameter_array_GC2X_R4(186, 5))

            ' The shelter thresholds, monitoring delay and run duration in rows 188..191 are
            ' written whatever sensor is selected for S1.
            Parameter_array_GC2X_R4(188, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * _
                                    Parameter_array_GC2X_R4(188, 5))

            Parameter_array_GC2X_R4(189, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * _
                        Parameter_array_GC2X_R4(189, 5))

            Parameter_array_GC2X_R4(190, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * _
                        Parameter_array_GC2X_R4(190, 5))


            Parameter_array_GC2X_R4(191, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * _
                        Parameter_array_GC2X_R4(191, 5))


            ' The branch is chosen by the displayed text of the selected item, not by its index.
            ' An entry with any other text, or no selection, takes the final Else branch, which
            ' leaves the table rows untouched.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then

                ' In the S1 Sensor case, the circuit fault action comes from the auxiliary fault
                ' control.
                Parameter_array_GC2X_R4(187, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex

                ' Ten x/y pairs: x goes to row 192 + 2i and y to 193 + 2i, so i = 0 writes rows
                ' 192/193 and i = 9 writes rows 210/211.
                For i = 0 To 9
                    Parameter_array_GC2X_R4(192 + 2 * i, 0) = _
                                    Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(i).Text))
                    ' Commas are turned into dots and the text is parsed with the invariant
                    ' culture, so both "12,5" and "12.5" read as 12.5. Multiplying by 10 then
                    ' stores 125, rounded to the nearest whole number.
                    frmMain.CommaConvDot = InputSensorCalib.tbS1y(i).Text.Replace(",", ".")
                    Parameter_array_GC2X_R4(193 + 2 * i, 0) = _
                                    Convert.ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * 10)
                Next

            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then

                    ' For the shelter sensor, the fault action comes from the shelter control
                    ' rather than the auxiliary one, but it still lands in row 187.
                    Parameter_array_GC2X_R4(187, 0) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex


                    For i = 0 To 9
                        Parameter_array_GC2X_R4(192 + 2 * i, 0) = _
                                        Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(i).Text))
                        ' Shelter y values are parsed with the current culture, with no comma
                        ' replacement, and offset by 273 instead of scaled. An entry of 25 stores
                        ' 298 and an entry of -10 stores 263.
                        Parameter_array_GC2X_R4(193 + 2 * i, 0) = _
                                        Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(i).Text) + 273)
                    Next


            Else

                ' Any other selection writes only the fault action, so rows 192..211 keep what
                ' they held before the call.
                Parameter_array_GC2X_R4(187, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
            End If


            'S2 Chunk - Table chunk 2

            Parameter_array_GC2X_R4(212, 0) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            ' The S2 block occupies rows 212..223 in the same shape as S1, without the shelter
            ' rows. Its table, rows 224..243, is filled in the shared loop below.
            Parameter_array_GC2X_R4(213, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(214, 0) = InputSensorCalib.cbDINPolarity.SelectedIndex
            Parameter_array_GC2X_R4(215, 0) = InputSensorCalib.cbDINAction.SelectedIndex
            Parameter_array_GC2X_R4(216, 0) = InputSensorCalib.cbDINActiv.SelectedIndex
            Parameter_array_GC2X_R4(217, 0) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * _
                                                    Parameter_array_GC2X_R4(217, 5))

            Parameter_array_GC2X_R4(218, 0) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            Parameter_array_GC2X_R4(219, 0) = Convert.ToUInt16(InputSensorCalib.chS2ShutdownEnable.CheckState)
            Parameter_array_GC2X_R4(220, 0) = Convert.ToUInt16(InputSensorCalib.udS2ShutdownThreshold.Value * _
                                                    Parameter_array_GC2X_R4(220, 5))

            Parameter_array_GC2X_R4(221, 0) = Convert.ToUInt16(InputSensorCalib.chS2WarningEnable.CheckState)
            Parameter_array_GC2X_R4(222, 0) = Convert.ToUInt16(InputSensorCalib.udS2WarningThreshold.Value * _
                                                    Parameter_array_GC2X_R4(222, 5))

            Parameter_array_GC2X_R4(223, 0) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex

            'S3 Chunk - Table chunk 3

            Parameter_array_GC2X_R4(244, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' The S3 block occupies rows 244..255, and its selection comes from cbLOPCurrSelectn.
            ' That same control's text later decides how the S3 table in rows 256..275 is read.
            Parameter_array_GC2X_R4(245, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(246, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            Parameter_array_GC2X_R4(247, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            Parameter_array_GC2X_R4(248, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            Parameter_array_GC2X_R4(249, 0) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * _
                                                    Parameter_array_GC2X_R4(249, 5))

            Parameter_array_GC2X_R4(250, 0) = InputSensorCalib.cbS3ThresholdType.SelectedIndex
            Parameter_array_GC2X_R4(251, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            Parameter_array_GC2X_R4(252, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * _
                                                    Parameter_array_GC2X_R4(252, 5))

            Parameter_array_GC2X_R4(253, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            Parameter_array_GC2X_R4(254, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * _
                                                    Parameter_array_GC2X_R4(254, 5))

            Parameter_array_GC2X_R4(255, 0) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex


            'S4 Chunk - Table chunk 4
            Parameter_array_GC2X_R4(276, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 block occupies rows 276..287, and its table follows in rows 288..307.
            Parameter_array_GC2X_R4(277, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 13)
            Parameter_array_GC2X_R4(278, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC2X_R4(279, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC2X_R4(280, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_GC2X_R4(281, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * _
                                                    Parameter_array_GC2X_R4(249, 5))

            Parameter_array_GC2X_R4(282, 0) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            Parameter_array_GC2X_R4(283, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            Parameter_array_GC2X_R4(284, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * _
                                                    Parameter_array_GC2X_R4(284, 5))

            Parameter_array_GC2X_R4(285, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            Parameter_array_GC2X_R4(286, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * _
                                                    Parameter_array_GC2X_R4(286, 5))

            Parameter_array_GC2X_R4(287, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            'setting up ETemp Calibration Table

            For i = 0 To 9
                ' One loop fills four tables at once, each as 10 x/y pairs. Here, i = 3 writes
                ' engine temperature rows 162/163, fuel rows 131/132, oil pressure rows 96/97 and
                ' S2 rows 230/231. Temperature y values get +273 in the same way as the shelter
                ' table.
                Parameter_array_GC2X_R4(156 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                Parameter_array_GC2X_R4(157 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)
                Parameter_array_GC2X_R4(125 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' Every fuel y value is scaled by row 126's factor, the first y row of the table,
                ' so one factor governs the whole table.
                Parameter_array_GC2X_R4(126 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC2X_R4(126, 5))
                ' Oil pressure x values must be whole numbers, since Integer.Parse rejects "1.5"
                ' and the function would then return False.
                Parameter_array_GC2X_R4(90 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' The same comma-to-dot step as in the S1 table, so the y text parses regardless
                ' of which decimal separator was typed.
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(i).Text.Replace(",", ".")
                ' Every oil pressure y value uses row 91's factor, the first y row of that table.
                Parameter_array_GC2X_R4(91 + 2 * i, 0) =
                Convert.ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC2X_R4(91, 5))
                ' S2 y values are stored signed, scaled by row 225's factor for all ten pairs.
                Parameter_array_GC2X_R4(224 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(i).Text))
                frmMain.CommaConvDot = InputSensorCalib.tbS2y(i).Text.Replace(",", ".")
                Parameter_array_GC2X_R4(225 + 2 * i, 0) =
                     Convert.ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC2X_R4(225, 5))
            Next

            'setting-up LOP & S2 & Fuel Level Sensor calibration tables
            'Monitoring and Tank1 Sensor selection

            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then

                ' For these three selections, x is a whole number and y is scaled by row 257's
                ' factor. Any selection outside this branch and the 0-5V branch leaves rows
                ' 256..275 unchanged.
                For i = 0 To 9
                    Parameter_array_GC2X_R4(256 + 2 * i, 0) = _
                                    Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPCurrx(i).Text))
                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurry(i).Text.Replace(",", ".")
                    Parameter_array_GC2X_R4(257 + 2 * i, 0) = _
                                    Convert.ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC2X_R4(257, 5))
                Next

                'If "0-5V Sensor" was selected then condiguration is different y-value -> percent (0 - 100%)
            ElseIf (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor") Then
                ' With a 0-5V sensor, x is a voltage that may have a decimal part. It is stored in
                ' tenths, so "2,5" or "2.5" becomes 25.
                For i = 0 To 9

                    ' The comma is replaced before parsing so that the x text reads the same
                    ' whichever separator was used.
                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurrx(i).Text.Replace(",", ".")
                    Parameter_array_GC2X_R4(256 + 2 * i, 0) = _
                                    Convert.ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * 10)

                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurry(i).Text.Replace(",", ".")
                    ' The y side is handled as in the other branch: signed, and scaled by row
                    ' 257's factor.
                    Parameter_array_GC2X_R4(257 + 2 * i, 0) = _
                Convert.ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC2X_R4(257, 5))

                Next

            End If

            'S4 Chunk - Table chunk 4
            'monitoring and S2 Current Sensor selection

            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor") Or (InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor") Then

                ' The S4 table follows the S3 rules: whole-number x, and y scaled by row 289's
                ' factor. Selections that match neither branch leave rows 288..307 as they were.
                For i = 0 To 9
                    Parameter_array_GC2X_R4(288 + 2 * i, 0) = _
                                    Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS4x(i).Text))
                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(i).Text.Replace(",", ".")
                    Parameter_array_GC2X_R4(289 + 2 * i, 0) = _
                                 Convert.ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC2X_R4(289, 5))
                Next

            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then

                For i = 0 To 9

                    frmMain.CommaConvDot = InputSensorCalib.tbS4x(i).Text.Replace(",", ".")
                    ' A 0-5V S4 sensor stores x in tenths, so 4.8 V becomes 48.
                    Parameter_array_GC2X_R4(288 + 2 * i, 0) = _
                                    Convert.ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * 10)

                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(i).Text.Replace(",", ".")
                    Parameter_array_GC2X_R4(289 + 2 * i, 0) = _
                                 Convert.ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC2X_R4(289, 5))

                Next
            End If

            'Digital Outputs

            'Digital Outputs Chunk 
            Parameter_array_GC2X_R4(308, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 139)
            ' Nine outputs, each taking a source row and then a polarity row, fill rows 308..325.
            ' Sources pass 139 and polarities pass 167 as GetIntegerFromString's second argument.
            Parameter_array_GC2X_R4(309, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R4(310, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 139)
            Parameter_array_GC2X_R4(311, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            Parameter_array_GC2X_R4(312, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 139)
            Parameter_array_GC2X_R4(313, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R4(314, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 139)
            Parameter_array_GC2X_R4(315, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            Parameter_array_GC2X_R4(316, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 139)
            Parameter_array_GC2X_R4(317, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R4(318, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 139)
            Parameter_array_GC2X_R4(319, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            Parameter_array_GC2X_R4(320, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 139)
            Parameter_array_GC2X_R4(321, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            ' The last two outputs, Pfc A and Pfc B, follow the same source/polarity pairing and
            ' take rows 322..325.
            Parameter_array_GC2X_R4(322, 0) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 139)
            Parameter_array_GC2X_R4(323, 0) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R4(324, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 139)
            Parameter_array_GC2X_R4(325, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)

            'determining timers for Timers and Devices Menu
            Parameter_array_GC2X_R4(326, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * _
                                                    Parameter_array_GC2X_R4(326, 5))

            ' The timer rows 326..344 are each multiplied by their own column-5 factor before the
            ' UInt16 conversion.
            Parameter_array_GC2X_R4(327, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * _
                                                    Parameter_array_GC2X_R4(327, 5))

            Parameter_array_GC2X_R4(328, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * _
                                                    Parameter_array_GC2X_R4(328, 5))

            Parameter_array_GC2X_R4(329, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * _
                                                    Parameter_array_GC2X_R4(329, 5))



            Parameter_array_GC2X_R4(330, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * _
                                                    Parameter_array_GC2X_R4(330, 5))

            Parameter_array_GC2X_R4(331, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * _
                                                    Parameter_array_GC2X_R4(331, 5))

            Parameter_array_GC2X_R4(332, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * _
                                                    Parameter_array_GC2X_R4(332, 5))

            Parameter_array_GC2X_R4(333, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * _
                                                    Parameter_array_GC2X_R4(333, 5))

            Parameter_array_GC2X_R4(334, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * _
                                                    Parameter_array_GC2X_R4(334, 5))


            Parameter_array_GC2X_R4(335, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * _
                                                    Parameter_array_GC2X_R4(335, 5))

            Parameter_array_GC2X_R4(336, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * _
                                                    Parameter_array_GC2X_R4(336, 5))

            Parameter_array_GC2X_R4(337, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * _
                                                    Parameter_array_GC2X_R4(337, 5))


            Parameter_array_GC2X_R4(338, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * _
                                                    Parameter_array_GC2X_R4(338, 5))

            ' The six module timers take rows 339..344, one per control, in order.
            Parameter_array_GC2X_R4(339, 0) = Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * _
                                                    Parameter_array_GC2X_R4(339, 5))

            Parameter_array_GC2X_R4(340, 0) = Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * _
                                                    Parameter_array_GC2X_R4(340, 5))

            Parameter_array_GC2X_R4(341, 0) = Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * _
                                                    Parameter_array_GC2X_R4(341, 5))

            Parameter_array_GC2X_R4(342, 0) = Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * _
                                                    Parameter_array_GC2X_R4(342, 5))

            Parameter_array_GC2X_R4(343, 0) = Convert.ToUInt16(frmTimers.ud5ModuleTimers.Value * _
                                                    Parameter_array_GC2X_R4(343, 5))

            Parameter_array_GC2X_R4(344, 0) = Convert.ToUInt16(frmTimers.ud6ModuleTimers.Value * _
                                                    Parameter_array_GC2X_R4(344, 5))

            'Mains and Generator Chunk
            'Generator Section
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 345 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps its previous value.
                Parameter_array_GC2X_R4(345, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_GC2X_R4(345, 0) = 0
            End If


            ' The pole index goes through Convert.ToUInt16, so no selection (index -1) throws
            ' OverflowException and the function returns False.
            Parameter_array_GC2X_R4(346, 0) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            Parameter_array_GC2X_R4(347, 0) = frmGenerator.cbACSys.SelectedIndex
            ' Load voltage and load frequency are scaled by their own rows' factors.
            Parameter_array_GC2X_R4(348, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC2X_R4(348, 5))

            Parameter_array_GC2X_R4(349, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * _
                                                    Parameter_array_GC2X_R4(349, 5))


            Parameter_array_GC2X_R4(350, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC2X_R4(351, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex

            Parameter_array_GC2X_R4(352, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_GC2X_R4(353, 0) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)
            ' Generator protections come in enable/threshold pairs: under-voltage shutdown
            ' 354/355, under-voltage warning 356/357, over-voltage 358..361, under-frequency
            ' 362..365 and over-frequency 366..369.
            Parameter_array_GC2X_R4(354, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_GC2X_R4(355, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * _
                                                    Parameter_array_GC2X_R4(355, 5))

            Parameter_array_GC2X_R4(356, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_GC2X_R4(357, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * _
                                                    Parameter_array_GC2X_R4(357, 5))

            Parameter_array_GC2X_R4(358, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC2X_R4(359, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * _
                                                    Parameter_array_GC2X_R4(359, 5))

            Parameter_array_GC2X_R4(360, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_GC2X_R4(361, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * _
                                                    Parameter_array_GC2X_R4(361, 5))

            Parameter_array_GC2X_R4(362, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC2X_R4(363, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * _
                                                    Parameter_array_GC2X_R4(363, 5))

            Parameter_array_GC2X_R4(364, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC2X_R4(365, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * _
                                                    Parameter_array_GC2X_R4(365, 5))

            Parameter_array_GC2X_R4(366, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC2X_R4(367, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * _
                                                    Parameter_array_GC2X_R4(367, 5))

            Parameter_array_GC2X_R4(368, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC2X_R4(369, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * _
                                                    Parameter_array_GC2X_R4(369, 5))


            ' The CT primary value is scaled by row 370's factor; over-current action, threshold
            ' and delay follow in rows 371..373.
            Parameter_array_GC2X_R4(370, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * _
                                                    Parameter_array_GC2X_R4(370, 5))


            Parameter_array_GC2X_R4(371, 0) = frmGenerator.cbOCAction.SelectedIndex


            Parameter_array_GC2X_R4(372, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * _
                                                    Parameter_array_GC2X_R4(372, 5))


            Parameter_array_GC2X_R4(373, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * _
                                                    Parameter_array_GC2X_R4(373, 5))

            Parameter_array_GC2X_R4(374, 0) = frmGenerator.cbCTLocation.SelectedIndex
            ' Fan/earth current monitoring covers rows 375..381: mode, CT ratio, the high and low
            ' actions and thresholds, and a shared delay in row 379.
            Parameter_array_GC2X_R4(375, 0) = frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex


            Parameter_array_GC2X_R4(376, 0) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * _
                                                    Parameter_array_GC2X_R4(376, 5))


            Parameter_array_GC2X_R4(377, 0) = frmGenerator.cbFanHighAction.SelectedIndex

            Parameter_array_GC2X_R4(378, 0) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * _
                                                    Parameter_array_GC2X_R4(378, 5))

            Parameter_array_GC2X_R4(380, 0) = frmGenerator.cbFanLowAction.SelectedIndex

            Parameter_array_GC2X_R4(381, 0) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * _
                                                    Parameter_array_GC2X_R4(381, 5))

            ' Row 379 is written after 380 and 381. Each row depends only on its own control and
            ' factor, so the order of these assignments does not change the result.
            Parameter_array_GC2X_R4(379, 0) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * _
                                                    Parameter_array_GC2X_R4(379, 5))

            ' The generator rating and the overload action, threshold and delay take rows
            ' 382..385.
            Parameter_array_GC2X_R4(382, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * _
                                                    Parameter_array_GC2X_R4(382, 5))


            Parameter_array_GC2X_R4(383, 0) = frmGenerator.cbOLAction.SelectedIndex

            Parameter_array_GC2X_R4(384, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * _
                                                    Parameter_array_GC2X_R4(384, 5))


            Parameter_array_GC2X_R4(385, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * _
                                                    Parameter_array_GC2X_R4(385, 5))

            ' Load unbalance takes rows 386..388 (action, threshold, delay), and the external
            ' overload trip enable and threshold follow in 389/390.
            Parameter_array_GC2X_R4(386, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex

            Parameter_array_GC2X_R4(387, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * _
                                                    Parameter_array_GC2X_R4(387, 5))


            Parameter_array_GC2X_R4(388, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * _
                                                    Parameter_array_GC2X_R4(388, 5))

            'extenal overload trip
            Parameter_array_GC2X_R4(389, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_GC2X_R4(390, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * _
                                                    Parameter_array_GC2X_R4(390, 5))


            'Mains Section

            Parameter_array_GC2X_R4(391, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)

            ' Mains settings occupy rows 391..407: monitoring enable, system, phase rotation
            ' settings, partial-healthy detection, and then enable/trip/return triples for
            ' under-voltage, over-voltage, under-frequency and over-frequency.
            Parameter_array_GC2X_R4(392, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_GC2X_R4(393, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)

            Parameter_array_GC2X_R4(394, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_GC2X_R4(395, 0) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            Parameter_array_GC2X_R4(396, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_GC2X_R4(397, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * _
                                                    Parameter_array_GC2X_R4(398, 5))

            Parameter_array_GC2X_R4(398, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * _
                                                    Parameter_array_GC2X_R4(397, 5))

            Parameter_array_GC2X_R4(399, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_GC2X_R4(400, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * _
                                                    Parameter_array_GC2X_R4(401, 5))

            Parameter_array_GC2X_R4(401, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * _
                                                    Parameter_array_GC2X_R4(400, 5))

            Parameter_array_GC2X_R4(402, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_GC2X_R4(403, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * _
                                                    Parameter_array_GC2X_R4(404, 5))

            Parameter_array_GC2X_R4(404, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * _
                                                    Parameter_array_GC2X_R4(403, 5))

            Parameter_array_GC2X_R4(405, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_GC2X_R4(406, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * _
                                                    Parameter_array_GC2X_R4(407, 5))

            Parameter_array_GC2X_R4(407, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * _
                                                    Parameter_array_GC2X_R4(406, 5))

            'Diesel Genset Constants Chunk 1
            Parameter_array_GC2X_R4(408, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * _
                                                    Parameter_array_GC2X_R4(408, 5))

            ' Engine settings run from row 408 to row 438, with each numeric entry scaled by its
            ' row's factor and each check box stored as its CheckState value.
            Parameter_array_GC2X_R4(409, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_GC2X_R4(410, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * _
                                                    Parameter_array_GC2X_R4(410, 5))


            Parameter_array_GC2X_R4(411, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_GC2X_R4(412, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_GC2X_R4(413, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_GC2X_R4(414, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * _
                                                    Parameter_array_GC2X_R4(414, 5))


            Parameter_array_GC2X_R4(415, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * _
                                                    Parameter_array_GC2X_R4(415, 5))


            Parameter_array_GC2X_R4(416, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * _
                                                    Parameter_array_GC2X_R4(416, 5))


            Parameter_array_GC2X_R4(417, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_GC2X_R4(418, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * _
                                                    Parameter_array_GC2X_R4(418, 5))


            ' The engine speed source is stored as a list index, and the tooth count is scaled by
            ' row 420's factor.
            Parameter_array_GC2X_R4(419, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_GC2X_R4(420, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * _
                                                    Parameter_array_GC2X_R4(420, 5))


            Parameter_array_GC2X_R4(421, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_GC2X_R4(422, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * _
                                                    Parameter_array_GC2X_R4(422, 5))

            Parameter_array_GC2X_R4(423, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * _
                                                    Parameter_array_GC2X_R4(423, 5))

            Parameter_array_GC2X_R4(424, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * _
                                                    Parameter_array_GC2X_R4(424, 5))


            Parameter_array_GC2X_R4(425, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * _
                                                    Parameter_array_GC2X_R4(425, 5))


            Parameter_array_GC2X_R4(426, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * _
                                                    Parameter_array_GC2X_R4(426, 5))

            ' Low battery (427..429) and high battery (430..432) each store an action index, a
            ' scaled threshold and a scaled delay.
            Parameter_array_GC2X_R4(427, 0) = frmEngine.cbLowBatAction.SelectedIndex

            Parameter_array_GC2X_R4(428, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * _
                                                    Parameter_array_GC2X_R4(428, 5))

            Parameter_array_GC2X_R4(429, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * _
                                                    Parameter_array_GC2X_R4(429, 5))

            Parameter_array_GC2X_R4(430, 0) = frmEngine.cbHighBatAction.SelectedIndex

            Parameter_array_GC2X_R4(431, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * _
                                                    Parameter_array_GC2X_R4(431, 5))

            Parameter_array_GC2X_R4(432, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * _
                                                    Parameter_array_GC2X_R4(432, 5))


            'Add Chunk for Crank Attempts
            Parameter_array_GC2X_R4(433, 0) = frmEngine.cbCAAction.SelectedIndex

            Parameter_array_GC2X_R4(434, 0) = _
                                                    Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC2X_R4(434, 5))

            Parameter_array_GC2X_R4(435, 0) = _
                                                     Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC2X_R4(435, 5))

            Parameter_array_GC2X_R4(436, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * _
                                                    Parameter_array_GC2X_R4(436, 5))

            Parameter_array_GC2X_R4(437, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_GC2X_R4(438, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * _
                                                    Parameter_array_GC2X_R4(438, 5))

            'maintenance

            Parameter_array_GC2X_R4(439, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' Maintenance starts with the action index in row 439 and the scaled hour count in row
            ' 440.
            Parameter_array_GC2X_R4(440, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * _
                                                    Parameter_array_GC2X_R4(440, 5))

            ' The due date is split into day, month and year, each multiplied by its row's factor.
            ' With factors of 1, 15 March of a given year stores 15 in row 441, 3 in row 442 and
            ' the four-digit year in row 443, which is within UInt16 range.
            Parameter_array_GC2X_R4(441, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * _
                                                    Parameter_array_GC2X_R4(441, 5))

            Parameter_array_GC2X_R4(442, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * _
                                                    Parameter_array_GC2X_R4(442, 5))

            Parameter_array_GC2X_R4(443, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * _
                                                    Parameter_array_GC2X_R4(443, 5))

            'GIVER Genset Constants

            'Governor_Chunk
            Parameter_array_GC2X_R4(444, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor settings run from row 444 to row 502: actuator setup, governing mode in row
            ' 447, the Econoseek tuning values in rows 448..455, the RPM/load table, and then the
            ' generator and engine PID sets.
            Parameter_array_GC2X_R4(445, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * _
                                                        Parameter_array_GC2X_R4(445, 5))

            Parameter_array_GC2X_R4(446, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC2X_R4(447, 0) = frmGovernor.cbGoverningModepGen1.SelectedIndex
            ' These Econoseek tuning values in rows 448..455 are written whatever governing mode
            ' is selected in row 447.
            Parameter_array_GC2X_R4(448, 0) = Convert.ToUInt16(frmGovernor.udEcoRPMRecovery.Value * _
                                                      Parameter_array_GC2X_R4(448, 5))

            Parameter_array_GC2X_R4(449, 0) = Convert.ToUInt16(frmGovernor.udEcoLowVoltRec.Value * _
                                                      Parameter_array_GC2X_R4(449, 5))

            Parameter_array_GC2X_R4(450, 0) = Convert.ToUInt16(frmGovernor.udEcoLowLoadEntry.Value * _
                                                      Parameter_array_GC2X_R4(450, 5))

            Parameter_array_GC2X_R4(451, 0) = Convert.ToUInt16(frmGovernor.udEcoLowLoadExit.Value * _
                                                      Parameter_array_GC2X_R4(451, 5))

            Parameter_array_GC2X_R4(452, 0) = Convert.ToUInt16(frmGovernor.udEcoRecovTime.Value * _
                                                      Parameter_array_GC2X_R4(452, 5))

            Parameter_array_GC2X_R4(453, 0) = Convert.ToUInt16(frmGovernor.udEcoLowSatuVolt.Value * _
                                                      Parameter_array_GC2X_R4(453, 5))

            Parameter_array_GC2X_R4(454, 0) = Convert.ToUInt16(frmGovernor.udEcoStepUpRate.Value * _
                                                      Parameter_array_GC2X_R4(454, 5))

            Parameter_array_GC2X_R4(455, 0) = Convert.ToUInt16(frmGovernor.udEcoStepDownRate.Value * _
                                                      Parameter_array_GC2X_R4(455, 5))


            'setting up Eco Table
            For i = 0 To 10
                ' The RPM/load table has 11 pairs, unlike the 10 of the sensor tables: rows 456 +
                ' 2i and 457 + 2i, so i = 10 writes rows 476/477. These values are parsed with the
                ' current culture and no comma replacement. All x values use row 456's factor and
                ' all y values use row 457's.
                Parameter_array_GC2X_R4(456 + 2 * i, 0) = _
                        Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoadx(i).Text) * _
                                                        Parameter_array_GC2X_R4(456, 5))

                Parameter_array_GC2X_R4(457 + 2 * i, 0) = _
                        Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoady(i).Text) * _
                                                        Parameter_array_GC2X_R4(457, 5))
            Next

            'GIVER part 2 
            Parameter_array_GC2X_R4(478, 0) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
            ' Row 478 is produced by GetIntegerFromString with 202 as the second argument. The
            ' droop and generator PID values follow from row 479.
            Parameter_array_GC2X_R4(479, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * _
                                                      Parameter_array_GC2X_R4(479, 5))

            Parameter_array_GC2X_R4(480, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * _
                                                      Parameter_array_GC2X_R4(480, 5))

            Parameter_array_GC2X_R4(481, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * _
                                                      Parameter_array_GC2X_R4(481, 5))

            Parameter_array_GC2X_R4(482, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * _
                                                      Parameter_array_GC2X_R4(482, 5))

            Parameter_array_GC2X_R4(483, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * _
                                                      Parameter_array_GC2X_R4(483, 5))

            Parameter_array_GC2X_R4(484, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * _
                                                      Parameter_array_GC2X_R4(484, 5))

            Parameter_array_GC2X_R4(485, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * _
                                                      Parameter_array_GC2X_R4(485, 5))

            Parameter_array_GC2X_R4(486, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * _
                                                      Parameter_array_GC2X_R4(486, 5))

            Parameter_array_GC2X_R4(487, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * _
                                                      Parameter_array_GC2X_R4(487, 5))

            ' The engine-side set speed, PID gains, dither, trigger and load factors mirror the
            ' generator set, in rows 488..495.
            Parameter_array_GC2X_R4(488, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * _
                                                      Parameter_array_GC2X_R4(488, 5))

            Parameter_array_GC2X_R4(489, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * _
                                                      Parameter_array_GC2X_R4(489, 5))

            Parameter_array_GC2X_R4(490, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * _
                                                      Parameter_array_GC2X_R4(490, 5))

            Parameter_array_GC2X_R4(491, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * _
                                                      Parameter_array_GC2X_R4(491, 5))


            Parameter_array_GC2X_R4(492, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * _
                                                      Parameter_array_GC2X_R4(492, 5))

            Parameter_array_GC2X_R4(493, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * _
                                                      Parameter_array_GC2X_R4(493, 5))

            Parameter_array_GC2X_R4(494, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * _
                                                      Parameter_array_GC2X_R4(494, 5))

            Parameter_array_GC2X_R4(495, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * _
                                                      Parameter_array_GC2X_R4(495, 5))

            ' Crank boost, initial low-speed delay and speed, PID trigger speed, ramp-up time, PID
            ' on time and run steps take the final rows, 496..502.
            Parameter_array_GC2X_R4(496, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * _
                                                      Parameter_array_GC2X_R4(496, 5))

            Parameter_array_GC2X_R4(497, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * _
                                                      Parameter_array_GC2X_R4(497, 5))

            Parameter_array_GC2X_R4(498, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * _
                                                      Parameter_array_GC2X_R4(498, 5))

            Parameter_array_GC2X_R4(499, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * _
                                                      Parameter_array_GC2X_R4(499, 5))

            Parameter_array_GC2X_R4(500, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * _
                                                      Parameter_array_GC2X_R4(500, 5))

            Parameter_array_GC2X_R4(501, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * _
                                                      Parameter_array_GC2X_R4(501, 5))

            Parameter_array_GC2X_R4(502, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * _
                                                      Parameter_array_GC2X_R4(502, 5))

            'Initiate Aux_Inputs_Strings (needed for Definitions part)  
            ReDim myDefinitions.Aux_Inputs_Strings32(21)

            ' ReDim without Preserve discards the old array and makes 22 elements, numbered 0..21.
            ' Only 0..20 get a 32-space template here, so element 21 holds Nothing after this
            ' step.
            For i = 0 To 20
                myDefinitions.Aux_Inputs_Strings32(i) = "                                "
            Next i

            'Theft Alarm string input DIA 

            textStart = myDefinitions.Aux_Inputs_Strings32(0).Length / 2
            ' Length / 2 gives 16.0 for a 32-space string, which is stored as 16, and 16 - 16
            ' leaves textStart at 0. Every name is therefore written from the first character.
            textStart = 16 - textStart

            ' Removing as many spaces as the name has characters and then inserting the name keeps
            ' each entry exactly 32 characters long. "Door" becomes "Door" followed by 28 spaces.
            ' A name longer than 32 characters makes Remove throw, and the function returns False.
            myDefinitions.Aux_Inputs_Strings32(0) = myDefinitions.Aux_Inputs_Strings32(0).Remove(textStart, DigitalInputs.tbDIAName.Text.Length)
            ' Insert runs on the shortened string from Remove, so the name takes the place of the
            ' spaces it displaced instead of pushing the total past 32.
            myDefinitions.Aux_Inputs_Strings32(0) = myDefinitions.Aux_Inputs_Strings32(0).Insert(textStart, DigitalInputs.tbDIAName.Text)


            'Theft Alarm string input DIB

            textStart = myDefinitions.Aux_Inputs_Strings32(1).Length / 2
            textStart = 16 - textStart

            ' Indexes 0..8 follow the nine digital inputs in order, DIA to DI2I, each padded by
            ' the same remove-then-insert step.
            myDefinitions.Aux_Inputs_Strings32(1) = myDefinitions.Aux_Inputs_Strings32(1).Remove(textStart, DigitalInputs.tbDIBName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(1) = myDefinitions.Aux_Inputs_Strings32(1).Insert(textStart, DigitalInputs.tbDIBName.Text)

            'Theft Alarm string input DIC

            textStart = myDefinitions.Aux_Inputs_Strings32(2).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(2) = myDefinitions.Aux_Inputs_Strings32(2).Remove(textStart, DigitalInputs.tbDICName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(2) = myDefinitions.Aux_Inputs_Strings32(2).Insert(textStart, DigitalInputs.tbDICName.Text)

            'Theft Alarm string input DID

            textStart = myDefinitions.Aux_Inputs_Strings32(3).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(3) = myDefinitions.Aux_Inputs_Strings32(3).Remove(textStart, DigitalInputs.tbDIDName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(3) = myDefinitions.Aux_Inputs_Strings32(3).Insert(textStart, DigitalInputs.tbDIDName.Text)

            'Theft Alarm string input DIE


            textStart = myDefinitions.Aux_Inputs_Strings32(4).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(4) = myDefinitions.Aux_Inputs_Strings32(4).Remove(textStart, DigitalInputs.tbDIEName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(4) = myDefinitions.Aux_Inputs_Strings32(4).Insert(textStart, DigitalInputs.tbDIEName.Text)

            'Theft Alarm string input DI2F

            textStart = myDefinitions.Aux_Inputs_Strings32(5).Length / 2
            textStart = 16 - textStart

            ' Index 5 begins the DI2 names (F, G, H, I) for indexes 5..8.
            myDefinitions.Aux_Inputs_Strings32(5) = myDefinitions.Aux_Inputs_Strings32(5).Remove(textStart, DigitalInputs.tbDI2FName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(5) = myDefinitions.Aux_Inputs_Strings32(5).Insert(textStart, DigitalInputs.tbDI2FName.Text)

            'Theft Alarm string input DI2G

            textStart = myDefinitions.Aux_Inputs_Strings32(6).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(6) = myDefinitions.Aux_Inputs_Strings32(6).Remove(textStart, DigitalInputs.tbDI2GName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(6) = myDefinitions.Aux_Inputs_Strings32(6).Insert(textStart, DigitalInputs.tbDI2GName.Text)

            'Theft Alarm string input DI2H

            textStart = myDefinitions.Aux_Inputs_Strings32(7).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(7) = myDefinitions.Aux_Inputs_Strings32(7).Remove(textStart, DigitalInputs.tbDI2HName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(7) = myDefinitions.Aux_Inputs_Strings32(7).Insert(textStart, DigitalInputs.tbDI2HName.Text)

            'Theft Alarm string input DI2I

            textStart = myDefinitions.Aux_Inputs_Strings32(8).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(8) = myDefinitions.Aux_Inputs_Strings32(8).Remove(textStart, DigitalInputs.tbDI2IName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(8) = myDefinitions.Aux_Inputs_Strings32(8).Insert(textStart, DigitalInputs.tbDI2IName.Text)

            ' Analog Input

            'Theft Alarm string input DIF

            textStart = myDefinitions.Aux_Inputs_Strings32(9).Length / 2
            textStart = 16 - textStart

            ' Indexes 9..19 take their names from the sensor calibration page: DIF, DIH, engine
            ' temperature, DIM, DIN, DIO, the S4 digital input, and the S1, S2, S3 and S4
            ' auxiliary alarm names.
            myDefinitions.Aux_Inputs_Strings32(9) = myDefinitions.Aux_Inputs_Strings32(9).Remove(textStart, InputSensorCalib.tbDIFName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(9) = myDefinitions.Aux_Inputs_Strings32(9).Insert(textStart, InputSensorCalib.tbDIFName.Text)

            'Theft Alarm string input DIH

            textStart = myDefinitions.Aux_Inputs_Strings32(10).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(10) = myDefinitions.Aux_Inputs_Strings32(10).Remove(textStart, InputSensorCalib.tbDIHName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(10) = myDefinitions.Aux_Inputs_Strings32(10).Insert(textStart, InputSensorCalib.tbDIHName.Text)

            'Theft Alarm string input ETempDI

            textStart = myDefinitions.Aux_Inputs_Strings32(11).Length / 2
            textStart = 16 - textStart

            ' Index 11 holds the engine temperature digital input's name, with the same
            ' 32-character padding.
            myDefinitions.Aux_Inputs_Strings32(11) = myDefinitions.Aux_Inputs_Strings32(11).Remove(textStart, InputSensorCalib.tbEngTempDIName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(11) = myDefinitions.Aux_Inputs_Strings32(11).Insert(textStart, InputSensorCalib.tbEngTempDIName.Text)


            'DIM
            'Theft Alarm string input DIM

            textStart = myDefinitions.Aux_Inputs_Strings32(12).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(12) = myDefinitions.Aux_Inputs_Strings32(12).Remove(textStart, InputSensorCalib.tbDIMName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(12) = myDefinitions.Aux_Inputs_Strings32(12).Insert(textStart, InputSensorCalib.tbDIMName.Text)

            'DIN
            'Theft Alarm string input DIN

            textStart = myDefinitions.Aux_Inputs_Strings32(13).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(13) = myDefinitions.Aux_Inputs_Strings32(13).Remove(textStart, InputSensorCalib.tbDINName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(13) = myDefinitions.Aux_Inputs_Strings32(13).Insert(textStart, InputSensorCalib.tbDINName.Text)

            'DIO
            'Theft Alarm string input DIO

            textStart = myDefinitions.Aux_Inputs_Strings32(14).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(14) = myDefinitions.Aux_Inputs_Strings32(14).Remove(textStart, InputSensorCalib.tbDIOName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(14) = myDefinitions.Aux_Inputs_Strings32(14).Insert(textStart, InputSensorCalib.tbDIOName.Text)

            'S4DigitalInputName
            'Theft Alarm string input S4DigitalInputName

            textStart = myDefinitions.Aux_Inputs_Strings32(15).Length / 2
            textStart = 16 - textStart

            ' Index 15 uses the S4 digital input name, while index 19 further down uses the S4
            ' auxiliary alarm name; the two come from different text boxes.
            myDefinitions.Aux_Inputs_Strings32(15) = myDefinitions.Aux_Inputs_Strings32(15).Remove(textStart, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(15) = myDefinitions.Aux_Inputs_Strings32(15).Insert(textStart, InputSensorCalib.tbS4DigitalInputName.Text)

            'S1AuxiliaryName
            'Thefe Alarm string input S1AuxiliaryName

            textStart = myDefinitions.Aux_Inputs_Strings32(16).Length / 2
            textStart = 16 - textStart

            ' The S1 auxiliary name goes to index 16, with S2 at 17, S3 at 18 and S4 at 19.
            myDefinitions.Aux_Inputs_Strings32(16) = myDefinitions.Aux_Inputs_Strings32(16).Remove(textStart, InputSensorCalib.tbS1AuxiliaryName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(16) = myDefinitions.Aux_Inputs_Strings32(16).Insert(textStart, InputSensorCalib.tbS1AuxiliaryName.Text)

            'S2AuxName
            'Thefe Alarm string input S2AuxName

            textStart = myDefinitions.Aux_Inputs_Strings32(17).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(17) = myDefinitions.Aux_Inputs_Strings32(17).Remove(textStart, InputSensorCalib.tbS2AuxName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(17) = myDefinitions.Aux_Inputs_Strings32(17).Insert(textStart, InputSensorCalib.tbS2AuxName.Text)

            'S3AuxSensorAlarmName
            'Theft Alarm string input S3AuxSensorAlarmName

            textStart = myDefinitions.Aux_Inputs_Strings32(18).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(18) = myDefinitions.Aux_Inputs_Strings32(18).Remove(textStart, InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(18) = myDefinitions.Aux_Inputs_Strings32(18).Insert(textStart, InputSensorCalib.tbS3AuxSensorAlarmName.Text)

            'S4AuxSensorAlarmName
            'Thefe Alarm string input S4AuxSensorAlarmName

            textStart = myDefinitions.Aux_Inputs_Strings32(19).Length / 2
            textStart = 16 - textStart

            myDefinitions.Aux_Inputs_Strings32(19) = myDefinitions.Aux_Inputs_Strings32(19).Remove(textStart, InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(19) = myDefinitions.Aux_Inputs_Strings32(19).Insert(textStart, InputSensorCalib.tbS4AuxSensorAlarmName.Text)

            'Custom string input

            textStart = myDefinitions.Aux_Inputs_Strings32(20).Length / 2
            textStart = 16 - textStart

            ' The last filled slot, index 20, takes the profile identifier from the module page
            ' and pads it to 32 characters like the input names.
            myDefinitions.Aux_Inputs_Strings32(20) = myDefinitions.Aux_Inputs_Strings32(20).Remove(textStart, frmModule.tbProfileId.Text.Length)
            myDefinitions.Aux_Inputs_Strings32(20) = myDefinitions.Aux_Inputs_Strings32(20).Insert(textStart, frmModule.tbProfileId.Text)
        Catch ex As Exception
            ' The exception itself is discarded, so callers see only False and cannot tell which
            ' control caused the failure.
            Return False
        End Try
        ' Reached only when every row assignment and all 21 name strings have completed without an
        ' exception.
        Return True
    End Function
End Module
