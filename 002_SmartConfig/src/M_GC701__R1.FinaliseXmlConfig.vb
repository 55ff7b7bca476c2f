' Copies every setting shown on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one parameter per row at a fixed row index, and reports success as a
' Boolean. Check boxes are stored as their CheckState number and combo boxes mostly as their
' SelectedIndex. Numeric up-down values are multiplied by column 5 of Parameter_array_GC701_R1
' before being cast to a 16-bit integer, normally the entry for the same row. Calibration tables
' are written as interleaved x/y pairs, and the ten auxiliary names are padded in the shared
' Aux_Inputs_Strings array before being copied into rows 332 to 341. The table must already hold
' at least 342 rows of at least four columns, because any exception raised on the way is swallowed
' and turns into a False result, leaving rows written before the failure with their new values.
Option Explicit On

Imports SmartConfig.myDefinitions
Imports SmartConfig.myFunctions
Partial Module M_GC701__R1

    ''' <summary>
    ''' Every assignment addresses a row by position, so the row order of Tables(0) is the contract
    ''' between this function and whatever built the table; inserting or reordering a row shifts the
    ''' meaning of every later parameter. Only column 3 of each row is changed here, and the other
    ''' columns are left as they were.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC701_R1() As Boolean

        ' One Try spans the whole body, so the first failing conversion, parse, missing selection
        ' or bad row index stops the copy at that point and nothing already written is rolled
        ' back.
        Try

            ' i drives the ten-point calibration loops and x drives the ten-entry reset of
            ' Aux_Inputs_Strings further down.
            Dim i As Integer, x As UInt16
            ' Working values for scheduler 1 in packed hhmm form, held as Integer so the
            ' arithmetic cannot overflow before they are narrowed to UInt16.
            Dim schedstarttimehhmm As Integer = 0
            Dim schedduration As Integer = 0

            ' Scheduler 2 gets its own pair of working values so the two scheduler blocks do not
            ' depend on each other.
            Dim schedstarttimehhmm2 As Integer = 0
            Dim schedduration2 As Integer = 0

            ' The table is renamed to the product file name before any value is written; this is
            ' the only change the function makes outside column 3 of the rows.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName
            '/************************/
            ' write profile data into structure
            '/************************/

            '************* Module Page ************
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState is cast to its enumeration number, so Unchecked stores 0, Checked 1 and
            ' Indeterminate 2; a box that allows three states can therefore store 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16)
            ' Rows 1 to 4 hold four independent on/off flags, written in the same CheckState form
            ' as the lamp test above.
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = CType(frmModule.chDeepSleepEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = CType(frmModule.chHistogramEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = CType(frmModule.chAutoClearWarningEnable.CheckState, UInt16)
            ' SelectedIndex is stored unchanged, so a combo box with no selection writes -1
            ' instead of failing, and the stored number depends on the order of the items in the
            ' list.
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is cast to signed Int16, giving a range of -32768 to 32767; CType rounds a
            ' fractional Decimal to the nearest even whole number and raises OverflowException
            ' outside that range.
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = CType(frmModule.udContrast.Value, Int16)
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)

            ' Communication mode is stored as an index, like the baud rate and parity below.
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading numeric part of the text and yields 0 for empty or non-numeric
            ' text, so this row never throws; the Double that Val returns is stored as is.
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = Val(frmModule.udMBSlave.Text)

            ' The row index here is the constant NumberOfAuxiliaryStings1X, the same constant used
            ' further down as the offset for the auxiliary name strings, so changing it moves both
            ' this baud-rate value and the text layout.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X)(3) = frmModule.cbMBBaudrate.SelectedIndex
            ' Parity is an index into its combo box list, so reordering that list changes the
            ' stored meaning.
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = frmModule.cbParityBit.SelectedIndex

            'My Schedulers

            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = CType(frmModule.cbSchedEnable1.CheckState, UInt16)
            ' Occurrence is written before the day field because the test below reads it back from
            ' the table.
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = frmModule.cbShedOccur1.SelectedIndex
            ' Reading back the cell just written: occurrence index 1 stores the weekday combo
            ' index in row 14, and any other index stores the month-day up-down value instead, so
            ' row 14 holds one of two kinds of value depending on row 13.
            If (frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = 1) Then
                   ' The weekday index is stored as an Integer and may be -1 when no weekday is
                   ' selected.
                   frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                   ' The month-day value is rounded to even by CType and must be non-negative to
                   ' fit UInt16.
                   frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = CType(frmModule.udSchedulerMonthDay1.Value, UInt16)
            End If
            ' Start time is packed as hour*100+minute, so 14:35 becomes 1435; the largest possible
            ' value, 2359 for 23:59, fits in UInt16.
            schedstarttimehhmm = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Duration uses the same packing, hours*100+minutes, so 2 h 30 min becomes 230; the
            ' up-down values are Decimal, so the sum is converted to Integer before storage.
            schedduration = CType((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value, Integer)

            ' The cast to UInt16 raises OverflowException above 65535; a duration of 656 hours
            ' packs to 65600 and ends the function with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = CType(schedstarttimehhmm, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = CType(schedduration, UInt16)

            ' The load enable closes scheduler 1's six-row block, rows 12 to 17; scheduler 2
            ' repeats the same layout in rows 18 to 23.
            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = CType(frmModule.chSchdLoadEn1.CheckState, UInt16)
            '-------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = CType(frmModule.cbSchedEnable2.CheckState, UInt16)
            ' Written before the day field for the same reason as scheduler 1: the next test reads
            ' row 19 back.
            frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = frmModule.cbShedOccur2.SelectedIndex
            ' Occurrence index 1 selects the weekday combo for row 20; any other index selects the
            ' month-day value.
            If (frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = 1) Then
                   frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                   frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = CType(frmModule.udSchedulerMonthDay2.Value, UInt16)
            End If
            ' Packed the same way as scheduler 1, so 06:05 becomes 605.
            schedstarttimehhmm2 = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' Hours and minutes are combined in Decimal and converted to Integer, so 10 h 0 min
            ' becomes 1000.
            schedduration2 = CType((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value, Integer)

            ' The same UInt16 limit applies as for scheduler 1.
            frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = CType(schedstarttimehhmm2, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = CType(schedduration2, UInt16)

            ' The load enable closes the second block at row 23.
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = CType(frmModule.chSchdLoadEn2.CheckState, UInt16)
            '-------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = CType(frmModule.cbCyclicDGMode.CheckState, UInt16)
            ' Cyclic off and on times are scaled by their own rows' multipliers and cast to signed
            ' Int16; with a factor of 10, an up-down value of 1.5 stores 15.
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = CType(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC701_R1(25, 5), Int16)
            ' The on time uses row 26's multiplier, independent of the off time's factor in row
            ' 25.
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = CType(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC701_R1(26, 5), Int16)

            '************* Digital Inputs Page ************

            frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 34)
            ' The source on the row above is derived from the selected item's text through
            ' GetIntegerFromString, not from its index, so the combo box needs a selection;
            ' calling ToString on Nothing throws and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ' Polarity, action and activation are plain SelectedIndex values, so each may be -1
            ' without an error.
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is the up-down value times column 5 of the parameter array for row 31;
            ' CType to UInt16 rounds halves to even, so a product of 12.5 stores 12 and 13.5
            ' stores 14, and a negative product overflows.
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = CType(DigitalInputs.udDIADelay.Value * Parameter_array_GC701_R1(31, 5), UInt16)

            ' Input B repeats input A's five-row layout at rows 32 to 36; inputs C, D and E follow
            ' at rows 37, 42 and 47, each five rows apart.
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 34)
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            ' Each delay uses the multiplier of its own row, so B's scale comes from row 36, not
            ' row 31.
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = CType(DigitalInputs.udDIBDelay.Value * Parameter_array_GC701_R1(36, 5), UInt16)

            ' Input C, rows 37 to 41, same source, polarity, action, activation and delay order.
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 34)
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = CType(DigitalInputs.udDICDelay.Value * Parameter_array_GC701_R1(41, 5), UInt16)

            ' Input D, rows 42 to 46.
            frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 34)
            frmMain.FileSavingDataSet.Tables(0).Rows(43)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) = CType(DigitalInputs.udDIDDelay.Value * Parameter_array_GC701_R1(46, 5), UInt16)

            ' Input E, rows 47 to 51; row 52 is skipped here and written by the analog source
            ' block further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 34)
            frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) = CType(DigitalInputs.udDIEDelay.Value * Parameter_array_GC701_R1(51, 5), UInt16)

            '************* Sensor and Calibration Page *************

            ' Engine Temp.Source
            frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 34)
            ' The engine temperature input's digital settings occupy rows 53 to 57 in the same
            ' five-field order as inputs A to E; this page writes its rows out of numeric order,
            ' which is harmless because every row is addressed directly.
            frmMain.FileSavingDataSet.Tables(0).Rows(54)(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' The delay multiplier comes from row 57, the row being written.
            frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) = CType(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC701_R1(57, 5), UInt16)

            'DI H Source
            frmMain.FileSavingDataSet.Tables(0).Rows(84)(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 34)
            ' DI H uses the five-field layout at rows 84 to 88, with its source taken from the
            ' item text as before.
            frmMain.FileSavingDataSet.Tables(0).Rows(85)(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(86)(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(87)(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(88)(3) = CType(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC701_R1(88, 5), UInt16)

            'LOP Resisitve Source
            frmMain.FileSavingDataSet.Tables(0).Rows(119)(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 34)
            ' LOP resistive digital settings occupy rows 119 to 123.
            frmMain.FileSavingDataSet.Tables(0).Rows(120)(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(121)(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(122)(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ' The delay multiplier comes from row 123.
            frmMain.FileSavingDataSet.Tables(0).Rows(123)(3) = CType(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC701_R1(123, 5), UInt16)

            ' Analog Source
            frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The analog source selectors sit in the first row of each sensor's region, rows 52,
            ' 83 and 118, just before the digital fields written above; the line above writes row
            ' 52.
            frmMain.FileSavingDataSet.Tables(0).Rows(83)(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(118)(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            ' Each analog sensor pairs an enable flag with a scaled threshold, shutdown in rows 58
            ' and 59 and warning in rows 60 and 61, followed by the circuit-fault action index in
            ' row 62.
            frmMain.FileSavingDataSet.Tables(0).Rows(58)(3) = CType(InputSensorCalib.chEngineTempShutdownEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) = CType(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC701_R1(59, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(60)(3) = CType(InputSensorCalib.chEngineTempWarningEnable.CheckState, UInt16)
            ' The warning threshold is scaled by row 61's factor, separate from the shutdown
            ' factor in row 59.
            frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) = CType(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC701_R1(61, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex


            ' Fuel level uses the same shutdown and warning pairing in rows 89 to 92.
            frmMain.FileSavingDataSet.Tables(0).Rows(89)(3) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(90)(3) = CType(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC701_R1(90, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(91)(3) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(92)(3) = CType(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC701_R1(92, 5), UInt16)

            ' Capacity, theft alarm and theft threshold follow in rows 93 to 95, with capacity and
            ' threshold scaled by their own rows' multipliers.
            frmMain.FileSavingDataSet.Tables(0).Rows(93)(3) = CType(InputSensorCalib.udFuelCap.Value * Parameter_array_GC701_R1(93, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(94)(3) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(95)(3) = CType(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC701_R1(95, 5), UInt16)
            ' Fuel action and reference are indexes into their combo lists.
            frmMain.FileSavingDataSet.Tables(0).Rows(96)(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(97)(3) = InputSensorCalib.cbFlsReference.SelectedIndex


            ' LOP resistive thresholds follow the same layout in rows 124 to 128.
            frmMain.FileSavingDataSet.Tables(0).Rows(124)(3) = CType(InputSensorCalib.chLOPShutDownEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(125)(3) = CType(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC701_R1(125, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(126)(3) = CType(InputSensorCalib.chLOPLevelWarningEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(127)(3) = CType(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC701_R1(127, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(128)(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex



            'S4 Sensor and Calibration
            frmMain.FileSavingDataSet.Tables(0).Rows(149)(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 sensor selection index in row 149 is followed by its digital fields in rows
            ' 150 to 154, in the same order as the other inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(150)(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 34)
            frmMain.FileSavingDataSet.Tables(0).Rows(151)(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(152)(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(153)(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(154)(3) = CType(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC701_R1(154, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(155)(3) = CType(InputSensorCalib.chS4ShutdownEnable.CheckState, UInt16)
            ' The S4 shutdown threshold takes its multiplier from row 125 of the parameter array,
            ' the same entry used for the LOP shutdown threshold, so changing that entry rescales
            ' both.
            frmMain.FileSavingDataSet.Tables(0).Rows(156)(3) = CType(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC701_R1(125, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(157)(3) = CType(InputSensorCalib.chS4WarningEnable.CheckState, UInt16)
            ' Likewise, the S4 warning threshold shares the row-127 multiplier with the LOP
            ' warning threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows(158)(3) = CType(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC701_R1(127, 5), UInt16)
            ' The circuit-fault action index in row 159 ends the S4 settings; the calibration
            ' points start at row 160.
            frmMain.FileSavingDataSet.Tables(0).Rows(159)(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' The branch is chosen by comparing the selected item with a literal text, so renaming
            ' a combo item changes which branch runs; any item other than the two listed falls
            ' through to the fixed values below.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                   ' The ten points are written as interleaved x/y pairs: i = 0 writes rows 160
                   ' and 161, and i = 9 writes rows 178 and 179, so the table fills rows 160 to
                   ' 179 exactly.
                   For i = 0 To 9
                          ' Every x uses the row-160 multiplier and every y the row-161
                          ' multiplier, not a factor per row. Double.Parse follows the current
                          ' culture and throws on empty or non-numeric text, which ends in False.
                          frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * i)(3) = CType(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC701_R1(160, 5), Int16) ' user interface is in percent
                          frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * i)(3) = CType(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC701_R1(161, 5), Int16) ' user interface is in percent

                   Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                   For i = 0 To 9
                          ' For the 0-5V selection, x is multiplied by the literal 10 and cast to
                          ' UInt16, so an entry of 2.5 stores 25 and a negative entry overflows,
                          ' while y keeps the row-161 factor and the Int16 range.
                          frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * i)(3) = CType(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10, UInt16) ' user interface is in percent
                          frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * i)(3) = CType(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC701_R1(161, 5), Int16) ' user interface is in percent

                   Next
            Else
                   For i = 0 To 9
                          ' Any other selection writes the same fixed pair to all ten points
                          ' without reading the text boxes, so their contents cannot make this
                          ' branch fail.
                          frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * i)(3) = 40 ' generic
                          frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * i)(3) = 100 ' generic

                   Next
            End If

            'LOP Resisitve Sensor
            For i = 0 To 9
                   ' One loop fills three tables with the same interleaving as S4: LOP points go
                   ' to rows 129 to 148, engine temperature to rows 63 to 82 and fuel level to
                   ' rows 98 to 117. Integer.Parse rejects text with a decimal part such as 12.5,
                   ' and Convert.ToUInt16 throws on negatives; either ends in False.
                   frmMain.FileSavingDataSet.Tables(0).Rows(129 + 2 * i)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text)) 'Perc value
                   ' LOP y values all use the row-130 multiplier, while the x values above are
                   ' stored unscaled.
                   frmMain.FileSavingDataSet.Tables(0).Rows(130 + 2 * i)(3) = CType(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC701_R1(130, 5), UInt16) ' user interface is in mm

                   ' barographs
                   frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * i)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text)) 'temp value celsius
                   ' Temperature y values are stored signed, as Int16, with the row-64 multiplier
                   ' for every point.
                   frmMain.FileSavingDataSet.Tables(0).Rows(64 + 2 * i)(3) = CType(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_GC701_R1(64, 5), Int16) ' user interface is in % 0 to 100%
                   ' barographs
                   frmMain.FileSavingDataSet.Tables(0).Rows(98 + 2 * i)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text)) ' percv
                   ' Fuel y values use the row-99 multiplier and must be non-negative after
                   ' scaling to fit UInt16.
                   frmMain.FileSavingDataSet.Tables(0).Rows(99 + 2 * i)(3) = CType(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC701_R1(99, 5), UInt16)

            Next


            '************* Digital Outputs Page *************

            frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 114)
            ' Outputs A to F fill rows 180 to 191 in source/polarity pairs, the source on the row
            ' above and the polarity here. Both go through GetIntegerFromString with different
            ' second arguments, 114 for sources and 167 for polarities, so each combo needs a
            ' selected item.
            frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            ' Output B, rows 182 and 183.
            frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 114)
            frmMain.FileSavingDataSet.Tables(0).Rows(183)(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            ' Output C, rows 184 and 185.
            frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 114)
            frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            ' Output D, rows 186 and 187.
            frmMain.FileSavingDataSet.Tables(0).Rows(186)(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 114)
            frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            ' Output E, rows 188 and 189.
            frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 114)
            frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            ' Output F, rows 190 and 191, the last of the output pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 114)
            frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            '************* Timers Page *************
            frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = CType(frmTimers.udCrankTime.Value * Parameter_array_GC701_R1(192, 5), UInt16)
            ' The timers fill rows 192 to 209 in order, each up-down value multiplied by its own
            ' row's factor; a scaled product above 65535 or below zero stops the function with
            ' False.
            frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) = CType(frmTimers.udCrankRest.Value * Parameter_array_GC701_R1(193, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) = CType(frmTimers.udManStartDelay.Value * Parameter_array_GC701_R1(194, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) = CType(frmTimers.udAutoStartDelay.Value * Parameter_array_GC701_R1(195, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) = CType(frmTimers.udMonOn.Value * Parameter_array_GC701_R1(196, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(197)(3) = CType(frmTimers.udMainsTrans.Value * Parameter_array_GC701_R1(197, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) = CType(frmTimers.udGenTrans.Value * Parameter_array_GC701_R1(198, 5), UInt16)
            ' The warm-up, return and cool-down delays follow the transfer timers without gaps.
            frmMain.FileSavingDataSet.Tables(0).Rows(199)(3) = CType(frmTimers.udWarmUpDelay.Value * Parameter_array_GC701_R1(199, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(200)(3) = CType(frmTimers.udReturnDelay.Value * Parameter_array_GC701_R1(200, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(201)(3) = CType(frmTimers.udCoolTime.Value * Parameter_array_GC701_R1(201, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(202)(3) = CType(frmTimers.udFailStop.Value * Parameter_array_GC701_R1(202, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(203)(3) = CType(frmTimers.udStopSol.Value * Parameter_array_GC701_R1(203, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) = CType(frmTimers.udTransTime.Value * Parameter_array_GC701_R1(204, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(205)(3) = CType(frmTimers.udPowerSave.Value * Parameter_array_GC701_R1(205, 5), UInt16)
            ' The display and sleep timers take rows 205 to 207, and the alarm and test mode
            ' timers close the page at rows 208 and 209.
            frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) = CType(frmTimers.udPageDisplay.Value * Parameter_array_GC701_R1(206, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) = CType(frmTimers.udDeepSleep.Value * Parameter_array_GC701_R1(207, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) = CType(frmTimers.udAudAlarm.Value * Parameter_array_GC701_R1(208, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) = CType(frmTimers.udTestMode.Value * Parameter_array_GC701_R1(209, 5), UInt16)


            '************* Generator Protection Page *************
            If (frmGenerator.rbAltFitYes.Checked And Not frmGenerator.rbAltFitNo.Checked) Then
                   ' Row 210 is written only when exactly one of the two radio buttons is checked;
                   ' if both or neither are checked, the row keeps whatever value it held before.
                   frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = &H1
            ElseIf (frmGenerator.rbAltFitNo.Checked And Not frmGenerator.rbAltFitYes.Checked) Then
                   frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = &H0
            End If

            ' Pole count and AC system are stored as indexes, so their meaning follows the item
            ' order in each combo box.
            frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) = frmGenerator.cbACSys.SelectedIndex

            ' Voltage and frequency are scaled by their rows' multipliers; with a factor of 10, a
            ' frequency of 49.5 stores 495.
            frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) = CType(frmGenerator.udLoadVolt.Value * Parameter_array_GC701_R1(213, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) = CType(frmGenerator.udLoadFreq.Value * Parameter_array_GC701_R1(214, 5), UInt16)

            ' Phase reversal detection is a CheckState flag, and its action on the next line is an
            ' index.
            frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(216)(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex

            ' The auto load transfer flag is read from CheckState, so it stores 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) = CType(frmGenerator.cbLMAutoLoadTfr.CheckState, UInt16)

            ' Each protection here uses four consecutive rows, shutdown enable and threshold then
            ' warning enable and threshold: undervoltage 218 to 221, overvoltage 222 to 225,
            ' underfrequency 226 to 229 and overfrequency 230 to 233.
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = CType(frmGenerator.chUVShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) = CType(frmGenerator.udUVShutTh.Value * Parameter_array_GC701_R1(219, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(220)(3) = CType(frmGenerator.chUVWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) = CType(frmGenerator.udUVWarTh.Value * Parameter_array_GC701_R1(221, 5), UInt16)

            ' Overvoltage rows 222 to 225, each threshold scaled by its own row's multiplier.
            frmMain.FileSavingDataSet.Tables(0).Rows(222)(3) = CType(frmGenerator.chOVShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) = CType(frmGenerator.udOVShutTh.Value * Parameter_array_GC701_R1(223, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(224)(3) = CType(frmGenerator.chOVWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) = CType(frmGenerator.udOVWarTh.Value * Parameter_array_GC701_R1(225, 5), UInt16)

            ' Underfrequency rows 226 to 229.
            frmMain.FileSavingDataSet.Tables(0).Rows(226)(3) = CType(frmGenerator.chUFShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(227)(3) = CType(frmGenerator.udUFShutTh.Value * Parameter_array_GC701_R1(227, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(228)(3) = CType(frmGenerator.chUFWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) = CType(frmGenerator.udUFWarTh.Value * Parameter_array_GC701_R1(229, 5), UInt16)

            ' Overfrequency rows 230 to 233.
            frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) = CType(frmGenerator.chOFShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) = CType(frmGenerator.udOFShutTh.Value * Parameter_array_GC701_R1(231, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(232)(3) = CType(frmGenerator.chOFWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) = CType(frmGenerator.udOFWarTh.Value * Parameter_array_GC701_R1(233, 5), UInt16)


            ' Current transformer primary, overcurrent action, threshold and delay, calibration
            ' factor, location and generator rating take rows 234 to 240; action and location are
            ' indexes and the rest are scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) = CType(frmGenerator.udCTPri.Value * Parameter_array_GC701_R1(234, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(235)(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = CType(frmGenerator.udOCTh.Value * Parameter_array_GC701_R1(236, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = CType(frmGenerator.udOCDelay.Value * Parameter_array_GC701_R1(237, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = CType(frmGenerator.udCTCalibFac.Value * Parameter_array_GC701_R1(238, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = CType(frmGenerator.udGenRate.Value * Parameter_array_GC701_R1(240, 5), UInt16)

            ' Overload action, threshold and delay take rows 241 to 243.
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = CType(frmGenerator.udLoadMonTh.Value * Parameter_array_GC701_R1(242, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = CType(frmGenerator.udOLDelay.Value * Parameter_array_GC701_R1(243, 5), UInt16)

            ' Load unbalance action, threshold and delay take rows 244 to 246.
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = CType(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC701_R1(245, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = CType(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC701_R1(246, 5), UInt16)

            '+++++++++++++++++++++++++++++++++++++++++++++++++++++ ExtOLSenabled
            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = CType(frmGenerator.chExtOLTripEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) = CType(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC701_R1(248, 5), UInt16)


            '************* Mains Protection Page *************
            frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) = CType(frmMains.chMainsMonEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) = CType(frmMains.chMainsPartialHealthyDetect.CheckState, UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) = CType(frmMains.chUVEnable.CheckState, UInt16)
            ' Within each trip/return pair the multipliers are crossed: the trip value in row 255
            ' uses the factor for row 256 and the return value in row 256 uses the factor for row
            ' 255, and the three pairs below do the same, so editing either factor rescales the
            ' neighbouring field.
            frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) = CType(frmMains.udUVTrip.Value * Parameter_array_GC701_R1(256, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) = CType(frmMains.udUVReturn.Value * Parameter_array_GC701_R1(255, 5), UInt16)

            ' Overvoltage enable, trip and return in rows 257 to 259.
            frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) = CType(frmMains.chOVEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) = CType(frmMains.udOVTrip.Value * Parameter_array_GC701_R1(259, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) = CType(frmMains.udOVReturn.Value * Parameter_array_GC701_R1(258, 5), UInt16)

            ' Underfrequency enable, trip and return in rows 260 to 262.
            frmMain.FileSavingDataSet.Tables(0).Rows(260)(3) = CType(frmMains.chUFEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(261)(3) = CType(frmMains.udUFTrip.Value * Parameter_array_GC701_R1(262, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) = CType(frmMains.udUFReturn.Value * Parameter_array_GC701_R1(261, 5), UInt16)

            ' Overfrequency enable, trip and return in rows 263 to 265, the end of the mains page.
            frmMain.FileSavingDataSet.Tables(0).Rows(263)(3) = CType(frmMains.chOFEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) = CType(frmMains.udOFTrip.Value * Parameter_array_GC701_R1(265, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) = CType(frmMains.udOFReturn.Value * Parameter_array_GC701_R1(264, 5), UInt16)


            '************* Engine Protection Page *************

            frmMain.FileSavingDataSet.Tables(0).Rows(266)(3) = CType(frmEngine.udStartAttempts.Value * Parameter_array_GC701_R1(266, 5), UInt16)
            ' Engine rows 266 to 297 follow in order; the start attempts count on the row above is
            ' scaled like any other up-down value.
            frmMain.FileSavingDataSet.Tables(0).Rows(267)(3) = CType(frmEngine.chDisOil.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(268)(3) = CType(frmEngine.udDisOilTh.Value * Parameter_array_GC701_R1(268, 5), UInt16)
            ' The oil-pressure monitoring options are stored as separate CheckState values in rows
            ' 269 to 271.
            frmMain.FileSavingDataSet.Tables(0).Rows(269)(3) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(270)(3) = CType(frmEngine.chPresMonStartSensor.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(271)(3) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16)
            ' Pressure transition time, disconnect frequency and disconnect speed are scaled
            ' values in rows 272 to 274.
            frmMain.FileSavingDataSet.Tables(0).Rows(272)(3) = CType(frmEngine.udPresTranTime.Value * Parameter_array_GC701_R1(272, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(273)(3) = CType(frmEngine.udDisFreq.Value * Parameter_array_GC701_R1(273, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(274)(3) = CType(frmEngine.udDisSpeed.Value * Parameter_array_GC701_R1(274, 5), UInt16)

            ' Charging alternator voltage enable and threshold take rows 275 and 276.
            frmMain.FileSavingDataSet.Tables(0).Rows(275)(3) = CType(frmEngine.cbChrgAltVolten.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) = CType(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC701_R1(276, 5), UInt16)

            ' The speed source is an index; teeth and W-point frequency are scaled values in rows
            ' 278 and 279.
            frmMain.FileSavingDataSet.Tables(0).Rows(277)(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(278)(3) = CType(frmEngine.udTeeth.Value * Parameter_array_GC701_R1(278, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(279)(3) = CType(frmEngine.udWpointFreq.Value * Parameter_array_GC701_R1(279, 5), UInt16)

            ' Underspeed shutdown enable, threshold and delay take rows 280 to 282; overspeed has
            ' no enable row and uses rows 283 to 285.
            frmMain.FileSavingDataSet.Tables(0).Rows(280)(3) = CType(frmEngine.chUSShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(281)(3) = CType(frmEngine.udUSShutTh.Value * Parameter_array_GC701_R1(281, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(282)(3) = CType(frmEngine.udUSShutDelay.Value * Parameter_array_GC701_R1(282, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(283)(3) = CType(frmEngine.udOSShutTh.Value * Parameter_array_GC701_R1(283, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(284)(3) = CType(frmEngine.udOSShutDelay.Value * Parameter_array_GC701_R1(284, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(285)(3) = CType(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC701_R1(285, 5), UInt16)


            ' Low battery, high battery and charge alternator failure each store an action index,
            ' a scaled threshold and a scaled delay in three consecutive rows: 286 to 288, 289 to
            ' 291 and 292 to 294.
            frmMain.FileSavingDataSet.Tables(0).Rows(286)(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(287)(3) = CType(frmEngine.udLowBatTh.Value * Parameter_array_GC701_R1(287, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(288)(3) = CType(frmEngine.udLowBatDelay.Value * Parameter_array_GC701_R1(288, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(289)(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(290)(3) = CType(frmEngine.udHighBatTh.Value * Parameter_array_GC701_R1(290, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(291)(3) = CType(frmEngine.udHighBatDelay.Value * Parameter_array_GC701_R1(291, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(292)(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(293)(3) = CType(frmEngine.udCAFailTh.Value * Parameter_array_GC701_R1(293, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(294)(3) = CType(frmEngine.udCADelay.Value * Parameter_array_GC701_R1(294, 5), UInt16)

            ' Preheat time, temperature enable and temperature take rows 295 to 297.
            frmMain.FileSavingDataSet.Tables(0).Rows(295)(3) = CType(frmEngine.udPHTime.Value * Parameter_array_GC701_R1(295, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(296)(3) = CType(frmEngine.chPHTempEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(297)(3) = CType(frmEngine.udPHTemp.Value * Parameter_array_GC701_R1(297, 5), UInt16)

            '************* System And Maintenance Page *************

            frmMain.FileSavingDataSet.Tables(0).Rows(298)(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' The maintenance action index on the row above is followed by the scaled service
            ' hours.
            frmMain.FileSavingDataSet.Tables(0).Rows(299)(3) = CType(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC701_R1(299, 5), UInt16)
            ' The service due date is split into day, month and year, each multiplied by its own
            ' row's factor and stored in rows 300 to 302; a four-digit year fits UInt16 only while
            ' the scaled product stays at or below 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(300)(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC701_R1(300, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(301)(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC701_R1(301, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(302)(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC701_R1(302, 5), UInt16)


            '************* Governor Page *************

            frmMain.FileSavingDataSet.Tables(0).Rows(303)(3) = frmGovernor.cbGovActApp.SelectedIndex

                                                                              ' GoverNor/Actuator Pulse Application

            frmMain.FileSavingDataSet.Tables(0).Rows(304)(3) = CType(frmGovernor.udActSpeed1.Value * Parameter_array_GC701_R1(304, 5), UInt16)
            ' The pulse settings after the application index fill rows 304 to 312; direction and
            ' set-speed selection are indexes, and the rest are scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(305)(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(306)(3) = CType(frmGovernor.udCrankBoost1.Value * Parameter_array_GC701_R1(306, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(307)(3) = CType(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC701_R1(307, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(308)(3) = CType(frmGovernor.udInitLowSpd.Value * Parameter_array_GC701_R1(308, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) = CType(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC701_R1(309, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(310)(3) = CType(frmGovernor.udRampUpTime.Value * Parameter_array_GC701_R1(310, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(311)(3) = CType(frmGovernor.udPIDOnTime.Value * Parameter_array_GC701_R1(311, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(312)(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex

                                                                              ' GoverNor/Actuator PID Application

            frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) = CType(frmGovernor.udDroop1.Value * Parameter_array_GC701_R1(313, 5), UInt16)
            ' PID settings for the generator and engine loops fill rows 313 to 330; the gains are
            ' cast to UInt16, so a scaled gain is rounded to even, meaning 0.45 with a factor of
            ' 10 gives 4.5 and stores 4.
            frmMain.FileSavingDataSet.Tables(0).Rows(314)(3) = CType(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC701_R1(314, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) = CType(frmGovernor.udGenPIDKp.Value * Parameter_array_GC701_R1(315, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) = CType(frmGovernor.udGenPIDKi.Value * Parameter_array_GC701_R1(316, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) = CType(frmGovernor.udGenPIDKd.Value * Parameter_array_GC701_R1(317, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) = CType(frmGovernor.udGenDither.Value * Parameter_array_GC701_R1(318, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) = CType(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC701_R1(319, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(320)(3) = CType(frmGovernor.udGenLoadFact.Value * Parameter_array_GC701_R1(320, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) = CType(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC701_R1(321, 5), UInt16)
            ' The engine loop mirrors the generator fields one for one, eight rows later: set
            ' speed, Kp, Ki, Kd, dither, trigger, load factor and unload factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) = CType(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC701_R1(322, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(323)(3) = CType(frmGovernor.udEngPIDKp.Value * Parameter_array_GC701_R1(323, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) = CType(frmGovernor.udEngPIDKi.Value * Parameter_array_GC701_R1(324, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(325)(3) = CType(frmGovernor.udEngPIDKd.Value * Parameter_array_GC701_R1(325, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(326)(3) = CType(frmGovernor.udEngDither.Value * Parameter_array_GC701_R1(326, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(327)(3) = CType(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC701_R1(327, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(328)(3) = CType(frmGovernor.udEngLoadFact.Value * Parameter_array_GC701_R1(328, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(329)(3) = CType(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC701_R1(329, 5), UInt16)
            ' Run steps, in row 330, is the last numeric parameter written.
            frmMain.FileSavingDataSet.Tables(0).Rows(330)(3) = CType(frmGovernor.udRunSteps.Value * Parameter_array_GC701_R1(330, 5), UInt16)


            ' Auxiliary Inputs Strings

            ' clear global string array
            For x = 0 To 9
                   ' Every slot is reset to 20 spaces on each call, so the padding arithmetic
                   ' below always starts from a 20-character string, whatever an earlier call left
                   ' in the shared array.
                   Aux_Inputs_Strings(x) = "                    " ' 20 spaces
            Next x


            ' Spaces holds the start offset of the current name and is recomputed for each of the
            ' ten slots.
            Dim Spaces As Integer

            ' fill global string array with Strings from Forms

            Spaces = CType(Math.Round(Aux_Inputs_Strings(0).ToString.Length / 2), Integer)

            ' Half the blank length, Math.Round(20 / 2) = 10, is subtracted from
            ' NumberOfAuxiliaryStings1X to give the offset where the name starts; since the halved
            ' length is always exactly 10 here, the offset depends only on that constant.
            Spaces = NumberOfAuxiliaryStings1X - Spaces

            ' Remove drops as many spaces as the name has characters, starting at the offset, and
            ' Insert puts the name there, so a name that fits keeps the string at 20 characters; a
            ' 4-character name replaces 4 spaces. If the offset plus the name length exceeds 20,
            ' Remove raises ArgumentOutOfRangeException and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Spaces, DigitalInputs.tbDIAName.Text.Length)
            ' remove the empty space
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Spaces, DigitalInputs.tbDIAName.Text) ' input new Aux input Name


            '------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

            Spaces = CType(Math.Round(Aux_Inputs_Strings(1).ToString.Length / 2), Integer)

            ' Slot 1 takes input B's name with the same offset rule.
            Spaces = NumberOfAuxiliaryStings1X - Spaces

            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Spaces, DigitalInputs.tbDIBName.Text.Length)
            ' remove the empty space
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Spaces, DigitalInputs.tbDIBName.Text) ' input new Aux input Name         

            '------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

            Spaces = CType(Math.Round(Aux_Inputs_Strings(2).ToString.Length / 2), Integer)

            ' Slot 2 takes input C's name.
            Spaces = NumberOfAuxiliaryStings1X - Spaces

            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Spaces, DigitalInputs.tbDICName.Text.Length)
            ' remove the empty space
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Spaces, DigitalInputs.tbDICName.Text) ' input new Aux input Name         


            '------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

            Spaces = CType(Math.Round(Aux_Inputs_Strings(3).ToString.Length / 2), Integer)

            ' Slot 3 takes input D's name.
            Spaces = NumberOfAuxiliaryStings1X - Spaces

            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Spaces, DigitalInputs.tbDIDName.Text.Length)
            ' remove the empty space
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Spaces, DigitalInputs.tbDIDName.Text) ' input new Aux input Name         

            '------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

            Spaces = CType(Math.Round(Aux_Inputs_Strings(4).ToString.Length / 2), Integer)

            ' Slot 4 takes input E's name, the last one read from the digital inputs page.
            Spaces = NumberOfAuxiliaryStings1X - Spaces

            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Spaces, DigitalInputs.tbDIEName.Text.Length)
            ' remove the empty space
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Spaces, DigitalInputs.tbDIEName.Text) ' input new Aux input Name         

            '------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

            Spaces = CType(Math.Round(Aux_Inputs_Strings(5).ToString.Length / 2), Integer)

            Spaces = NumberOfAuxiliaryStings1X - Spaces

            ' Slots 5 to 8 take their names from the sensor calibration page instead of the
            ' digital inputs page.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Spaces, InputSensorCalib.tbDIFName.Text.Length)
            ' remove the empty space
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Spaces, InputSensorCalib.tbDIFName.Text) ' input new Aux input Name         

            '------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

            Spaces = CType(Math.Round(Aux_Inputs_Strings(6).ToString.Length / 2), Integer)

            Spaces = NumberOfAuxiliaryStings1X - Spaces

            ' Slot 6 holds the engine temperature input's name.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Spaces, InputSensorCalib.tbEngTempDIName.Text.Length)
            ' remove the empty space
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Spaces, InputSensorCalib.tbEngTempDIName.Text) ' input new Aux input Name         

            '------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

            Spaces = CType(Math.Round(Aux_Inputs_Strings(7).ToString.Length / 2), Integer)

            Spaces = NumberOfAuxiliaryStings1X - Spaces

            ' Slot 7 holds the DI H name.
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Spaces, InputSensorCalib.tbDIHName.Text.Length)
            ' remove the empty space
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Spaces, InputSensorCalib.tbDIHName.Text) ' input new Aux input Name         

            '------------------------------------------------------------------------------------------------------------------------------------------------------------------- 

            Spaces = CType(Math.Round(Aux_Inputs_Strings(8).ToString.Length / 2), Integer)

            Spaces = NumberOfAuxiliaryStings1X - Spaces

            ' Slot 8 holds the S4 digital input name.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Spaces, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            ' remove the empty space
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Spaces, InputSensorCalib.tbS4DigitalInputName.Text) ' input new Aux input Name         
            '------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            Spaces = CType(Math.Round(Aux_Inputs_Strings(9).ToString.Length / 2), Integer)

            Spaces = NumberOfAuxiliaryStings1X - Spaces

            ' The last slot carries the profile ID from the module page, padded by the same rule,
            ' so it shares the 20-character limit of the input names.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Spaces, frmModule.tbProfileId.Text.Length)
            ' remove the empty space
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Spaces, frmModule.tbProfileId.Text) ' input new Aux input Name         

            '------------------------------------------------------------------------------------------------------------------------------------------------------------------- 


            ' Aux Text        
            frmMain.FileSavingDataSet.Tables(0).Rows(332)(3) = Aux_Inputs_Strings(0)
            ' The ten padded strings land in rows 332 to 341 in slot order, slot 0 on the row
            ' above; these are the only string values the function writes into the table.
            frmMain.FileSavingDataSet.Tables(0).Rows(333)(3) = Aux_Inputs_Strings(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(334)(3) = Aux_Inputs_Strings(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(335)(3) = Aux_Inputs_Strings(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(336)(3) = Aux_Inputs_Strings(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(337)(3) = Aux_Inputs_Strings(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(338)(3) = Aux_Inputs_Strings(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(339)(3) = Aux_Inputs_Strings(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(340)(3) = Aux_Inputs_Strings(8)
            frmMain.FileSavingDataSet.Tables(0).Rows(341)(3) = Aux_Inputs_Strings(9)

            ' Reached only after every row has been written; it is the only way the function
            ' returns True.
            Return True


            '/************/
        Catch

            ' A bare Catch takes every exception type, including format, overflow, null reference
            ' and index errors, so callers see only False with no detail, and rows written before
            ' the failure keep their new values.
            Return False


        End Try


    End Function

End Module
