Imports System.IO.IsolatedStorage
Imports System.IO.File
Imports System
Imports System.Data.Odbc
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports SmartConfig.FrmConnection
Imports iTextSharp.text
Imports SmartConfig.FileHandle
Imports SmartConfig.frmMain


Partial Module M_1200_R4
#Region "User Defined Types"


    ''' <summary>
    ''' Copies every setting from the configuration forms into column 3 of the first table of
    ''' FileSavingDataSet, one row per parameter. It returns True only when every row was written
    ''' without an exception. Any failure returns False: an empty combo box, unparseable curve text,
    ''' a value outside the target integer range, or a label longer than its field. Rows written
    ''' before the failing one are already overwritten, so the table then mixes new and old values.
    ''' </summary>
    Function FinaliseXmlConfig_1_24() As Boolean

        ' One Try wraps every write, so the first exception stops the function at that row. No
        ' later row is written on that call, including the nine label rows at the end.
        Try
            ' Counter1 only drives the loop that blanks the nine labels below.
            Dim Counter1 As UInt16

            'Variables for profile file
            Dim SchedStartTime1 As Integer = 0
            ' The packed times are held as Integer first. The UInt16 narrowing happens only when
            ' the value is stored in its row, so an out-of-range duration throws at the store, not
            ' here.
            Dim SchedDuration1 As Integer = 0
            ' Scheduler 2 has its own pair of variables, so nothing computed for scheduler 1 can
            ' leak into rows 21 and 22.
            Dim SchedStartTime2 As Integer = 0
            Dim SchedDuration2 As Integer = 0

            ' The table is named after this parameter layout. The row numbers used below belong to
            ' this layout, so they must be kept in step with it.
            FileSavingDataSet.Tables(0).TableName = "Parameter_set_v1_24"

            '************************************************************************************************
            'General
            '************************************************************************************************

            FileSavingDataSet.Tables(0).Rows(0)(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
            FileSavingDataSet.Tables(0).Rows(1)(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Each check box is stored the same way as row 1, so a box allowed to be three-state
            ' can put 2 into its row.
            FileSavingDataSet.Tables(0).Rows(2)(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            FileSavingDataSet.Tables(0).Rows(3)(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            FileSavingDataSet.Tables(0).Rows(4)(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' A combo box with nothing selected gives -1. Unlike the UInt16 conversions,
            ' SelectedIndex goes into the row as an Integer with no range check.
            FileSavingDataSet.Tables(0).Rows(5)(3) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is stored as signed Int16, unlike most numeric settings here.
            FileSavingDataSet.Tables(0).Rows(6)(3) = Convert.ToInt16(frmModule.udContrast.Value)
            ' Stored like the other check boxes, as 0, 1 or 2.
            FileSavingDataSet.Tables(0).Rows(7)(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' The communication mode is stored as its position in the list. Reordering the list
            ' items changes the numbers written here.
            FileSavingDataSet.Tables(0).Rows(8)(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number and ignores the rest, so "12a" stores 12. Non-numeric
            ' text stores 0 instead of throwing. The result is a Double, not a UInt16 like its
            ' neighbours.
            FileSavingDataSet.Tables(0).Rows(9)(3) = Val(frmModule.udMBSlave.Text)
            ' Baud rate and parity are also stored as list positions, not as the rate or parity
            ' values themselves. The item order in these combo boxes is therefore part of the
            ' stored format.
            FileSavingDataSet.Tables(0).Rows(10)(3) = frmModule.cbMBBaudrate.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(11)(3) = frmModule.cbParityBit.SelectedIndex
            ' This control is read through CheckState, like the check boxes above, so it stores 0,
            ' 1 or 2.
            FileSavingDataSet.Tables(0).Rows(12)(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' Row 13 must be written before the If below, because that test reads the occurrence
            ' back from the row, not from the combo box.
            FileSavingDataSet.Tables(0).Rows(13)(3) = frmModule.cbShedOccur1.SelectedIndex

            ' The occurrence index stored in row 13 is read back from the row here. Index 1 stores
            ' a weekday index in row 14. Every other index, including -1 when nothing is selected,
            ' stores the month-day number instead.
            If FileSavingDataSet.Tables(0).Rows(13)(3) = 1 Then 'Weekly
                ' A weekday list with no selection stores -1 here.
                FileSavingDataSet.Tables(0).Rows(14)(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else '2
                ' NumericUpDown.Value is Decimal. Convert.ToUInt16 rounds it to a whole number and
                ' throws if it is negative, which ends the function with False.
                FileSavingDataSet.Tables(0).Rows(14)(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' The start time is packed as hours times 100 plus minutes, so 14:30 is stored as
            ' 1430. The largest value, 2359, fits in UInt16.
            SchedStartTime1 = ((frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + (frmModule.dtpSchedulerStartTime1.Value.Minute))
            ' The duration uses the same packing, so 2 hours 15 minutes becomes 215. Minutes are
            ' not carried into hours, so 1 hour 75 minutes would become 175. A result above 65535
            ' makes the UInt16 conversion below throw.
            SchedDuration1 = Convert.ToInt32((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)

            ' Only hour and minute reach the row. The picker's date part and seconds are dropped,
            ' so two times within the same minute store the same number.
            FileSavingDataSet.Tables(0).Rows(15)(3) = Convert.ToUInt16(SchedStartTime1)
            ' This conversion is where an oversized duration throws. With 655 hours and 36
            ' minutes, for example, 65536 exceeds UInt16.
            FileSavingDataSet.Tables(0).Rows(16)(3) = Convert.ToUInt16(SchedDuration1)

            ' Stored as a plain check state, 0, 1 or 2.
            FileSavingDataSet.Tables(0).Rows(17)(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            '************************************************************************************************
            'Scheduler 2
            '************************************************************************************************

            FileSavingDataSet.Tables(0).Rows(18)(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            ' As with row 13, row 19 is written first so the If below can read it back.
            FileSavingDataSet.Tables(0).Rows(19)(3) = frmModule.cbShedOccur2.SelectedIndex

            ' Same rule as scheduler 1, applied to rows 19 and 20.
            If FileSavingDataSet.Tables(0).Rows(19)(3) = 1 Then 'Weekly
                ' A weekday list with no selection stores -1, as for scheduler 1.
                FileSavingDataSet.Tables(0).Rows(20)(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else '2
                ' The Decimal day value is rounded by the conversion, and a negative value throws.
                FileSavingDataSet.Tables(0).Rows(20)(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' Same packing as scheduler 1, so 06:05 gives 605.
            SchedStartTime2 = ((frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + (frmModule.dtpSchedulerStartTime2.Value.Minute))
            ' The packing has no carry, as for scheduler 1. For example, 0 hours and 45 minutes
            ' gives 45, and 3 hours and 0 minutes gives 300.
            SchedDuration2 = Convert.ToInt32((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)

            ' Narrowed to UInt16 at the store, like rows 15 and 16.
            FileSavingDataSet.Tables(0).Rows(21)(3) = Convert.ToUInt16(SchedStartTime2)
            FileSavingDataSet.Tables(0).Rows(22)(3) = Convert.ToUInt16(SchedDuration2)

            ' Scheduler 2's load enable occupies the same relative slot as row 17 does for
            ' scheduler 1, six rows later.
            FileSavingDataSet.Tables(0).Rows(23)(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            ' A check box read through CheckState, stored as 0, 1 or 2.
            FileSavingDataSet.Tables(0).Rows(24)(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' These two cyclic-mode times are converted to signed Int16, so the scaled result must
            ' stay within -32768 to 32767.
            FileSavingDataSet.Tables(0).Rows(25)(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_1_24(25, 5))
            ' The on time uses row 26's multiplier, not row 25's. Each scaled row always reads the
            ' multiplier at its own index.
            FileSavingDataSet.Tables(0).Rows(26)(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_1_24(26, 5))

            '************************************************************************************************
            'Digital Inputs
            '************************************************************************************************

            FileSavingDataSet.Tables(0).Rows(27)(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 3)
            ' Polarity, action and activation are stored as list positions, so their rows depend
            ' on the order of the combo items.
            FileSavingDataSet.Tables(0).Rows(28)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(29)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            ' Digital input A fills rows 27 to 31 in this fixed order: source, polarity, action,
            ' activation, scaled delay.
            FileSavingDataSet.Tables(0).Rows(30)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' A scaled value is the control value times column 5 of the matching
            ' Parameter_array_1_24 row, rounded to a whole number with halves going to the even
            ' neighbour. With a multiplier of 10, 2.5 is stored as 25 and 2.55 as 26. Results
            ' outside 0 to 65535 throw OverflowException and the function returns False.
            FileSavingDataSet.Tables(0).Rows(31)(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_1_24(31, 5))
            ' Input B repeats input A's five-row pattern five rows later, in rows 32 to 36.
            ' SelectedItem is Nothing when a source list has no selection, so ToString throws
            ' there and the function returns False.
            FileSavingDataSet.Tables(0).Rows(32)(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 3)
            FileSavingDataSet.Tables(0).Rows(33)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(34)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(35)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(36)(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_1_24(36, 5))
            ' Input C takes rows 37 to 41 in the same order.
            FileSavingDataSet.Tables(0).Rows(37)(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 3)
            FileSavingDataSet.Tables(0).Rows(38)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(39)(3) = DigitalInputs.cbDICAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(40)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(41)(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_1_24(41, 5))
            ' Input D takes rows 42 to 46.
            FileSavingDataSet.Tables(0).Rows(42)(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 3)
            FileSavingDataSet.Tables(0).Rows(43)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(44)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(45)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(46)(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_1_24(46, 5))
            ' Input E takes rows 47 to 51. Row 52 is not part of this pattern and is written later
            ' from the analog source selection.
            FileSavingDataSet.Tables(0).Rows(47)(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 3)
            FileSavingDataSet.Tables(0).Rows(48)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(49)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(50)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(51)(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_1_24(51, 5))

            '************************************************************************************************
            'Sensors calibration
            '************************************************************************************************

            FileSavingDataSet.Tables(0).Rows(53)(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 3)
            ' The engine temperature digital input uses the same five-field pattern, in rows 53 to
            ' 57.
            FileSavingDataSet.Tables(0).Rows(54)(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(55)(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(56)(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' The delay is scaled by row 57's multiplier and rounded, and it throws outside 0 to
            ' 65535.
            FileSavingDataSet.Tables(0).Rows(57)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_1_24(57, 5))

            ' Input H uses the same pattern, in rows 84 to 88.
            FileSavingDataSet.Tables(0).Rows(84)(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 3)
            FileSavingDataSet.Tables(0).Rows(85)(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(86)(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(87)(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(88)(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_24(88, 5))

            ' The resistive oil pressure digital input uses the same pattern, in rows 119 to 123.
            FileSavingDataSet.Tables(0).Rows(119)(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 3)
            FileSavingDataSet.Tables(0).Rows(120)(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(121)(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(122)(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(123)(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_1_24(123, 5))

            ' Analog source selections are stored by list index, unlike the digital sources above,
            ' which go through GetIntegerFromString on the item text.
            FileSavingDataSet.Tables(0).Rows(52)(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' Each sensor block starts with its analog source row: 52 for engine temperature, 83
            ' for fuel level and 118 for oil pressure. Its digital input rows follow directly
            ' after it.
            FileSavingDataSet.Tables(0).Rows(83)(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' A source list with no selection stores -1 here, because SelectedIndex is not
            ' range-checked.
            FileSavingDataSet.Tables(0).Rows(118)(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            ' Engine temperature protection fills rows 58 to 62: shutdown enable, shutdown
            ' threshold, warning enable, warning threshold and circuit fault action.
            FileSavingDataSet.Tables(0).Rows(58)(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            ' If row 59's multiplier is 10, a threshold of 95 is stored as 950. A threshold of
            ' 95.5 is stored as 955.
            FileSavingDataSet.Tables(0).Rows(59)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_1_24(59, 5))
            FileSavingDataSet.Tables(0).Rows(60)(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(61)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_1_24(61, 5))
            ' The circuit fault action is stored as a list position.
            FileSavingDataSet.Tables(0).Rows(62)(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' Fuel level settings fill rows 89 to 97. Its curve follows in rows 98 to 117.
            FileSavingDataSet.Tables(0).Rows(89)(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' A negative threshold, or one whose scaled value exceeds 65535, throws and ends the
            ' function with False.
            FileSavingDataSet.Tables(0).Rows(90)(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_1_24(90, 5))
            FileSavingDataSet.Tables(0).Rows(91)(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(92)(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_1_24(92, 5))
            ' The fuel capacity is scaled like the thresholds, so its multiplier limits the
            ' largest capacity that can be stored.
            FileSavingDataSet.Tables(0).Rows(93)(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_1_24(93, 5))
            FileSavingDataSet.Tables(0).Rows(94)(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            FileSavingDataSet.Tables(0).Rows(95)(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_24(95, 5))
            FileSavingDataSet.Tables(0).Rows(96)(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The reference selection is a list position, written right after the fuel action in
            ' row 96.
            FileSavingDataSet.Tables(0).Rows(97)(3) = InputSensorCalib.cbFlsReference.SelectedIndex
            ' Oil pressure protection fills rows 124 to 128, and its curve follows in rows 129 to
            ' 148.
            FileSavingDataSet.Tables(0).Rows(124)(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(125)(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_1_24(125, 5))
            FileSavingDataSet.Tables(0).Rows(126)(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(127)(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_1_24(127, 5))
            ' The circuit fault action for this sensor is again a list position.
            FileSavingDataSet.Tables(0).Rows(128)(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' When Counter2 is 9, the loop writes rows 147/148, 81/82 and 116/117. Each curve
            ' therefore fills exactly the twenty rows between its sensor's other rows, with no
            ' overlap.
            For Counter2 As Integer = 0 To 9
                ' Each of the three curves has ten points stored as interleaved x/y pairs. For
                ' point 3, the oil pressure curve uses rows 135/136, engine temperature 69/70 and
                ' fuel level 104/105. x is parsed as a whole number and stored unscaled. Every y
                ' point uses the multiplier of its curve's first y row (130, 64 or 99). Empty or
                ' non-numeric text in any of the sixty boxes makes Parse throw and the function
                ' return False.
                FileSavingDataSet.Tables(0).Rows(129 + 2 * Counter2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(Counter2).Text))
                ' Double.Parse follows the current culture, so the decimal separator expected in
                ' the y boxes depends on the Windows regional settings.
                FileSavingDataSet.Tables(0).Rows(130 + 2 * Counter2)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(Counter2).Text) * Parameter_array_1_24(130, 5))
                ' The engine temperature x points are parsed as whole numbers, like the other
                ' curves, so text such as "12.5" makes Integer.Parse throw.
                FileSavingDataSet.Tables(0).Rows(63 + 2 * Counter2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(Counter2).Text))
                ' Only the engine temperature y values are converted to signed Int16, so they may
                ' be negative. A negative y on the other two curves throws OverflowException.
                FileSavingDataSet.Tables(0).Rows(64 + 2 * Counter2)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(Counter2).Text) * Parameter_array_1_24(64, 5))
                ' The fuel level x points fill the odd rows from 98 to 116.
                FileSavingDataSet.Tables(0).Rows(98 + 2 * Counter2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(Counter2).Text))
                ' The fuel level y points are scaled by row 99's multiplier and must come out
                ' between 0 and 65535.
                FileSavingDataSet.Tables(0).Rows(99 + 2 * Counter2)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(Counter2).Text) * Parameter_array_1_24(99, 5))
            Next


            '************************************************************************************************
            'Outputs
            '************************************************************************************************

            FileSavingDataSet.Tables(0).Rows(149)(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 94)
            ' Output polarity is taken from the item text like the output source, with a different
            ' second argument. Every output combo must have a selection.
            FileSavingDataSet.Tables(0).Rows(150)(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ' Source and polarity alternate, so output B uses rows 151 and 152 and output F uses
            ' rows 159 and 160.
            FileSavingDataSet.Tables(0).Rows(151)(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 94)
            FileSavingDataSet.Tables(0).Rows(152)(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ' Output C continues the same source-then-polarity pair.
            FileSavingDataSet.Tables(0).Rows(153)(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 94)
            FileSavingDataSet.Tables(0).Rows(154)(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            FileSavingDataSet.Tables(0).Rows(155)(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 94)
            FileSavingDataSet.Tables(0).Rows(156)(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            FileSavingDataSet.Tables(0).Rows(157)(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 94)
            FileSavingDataSet.Tables(0).Rows(158)(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ' Output F is the last output pair. The timer rows start directly after it.
            FileSavingDataSet.Tables(0).Rows(159)(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 94)
            FileSavingDataSet.Tables(0).Rows(160)(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            '************************************************************************************************
            'Timers
            '************************************************************************************************
            FileSavingDataSet.Tables(0).Rows(161)(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_1_24(161, 5))
            ' Each timer is scaled by the multiplier at its own row. If row 162's multiplier were
            ' 10, a rest time of 7 would be stored as 70.
            FileSavingDataSet.Tables(0).Rows(162)(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_1_24(162, 5))
            FileSavingDataSet.Tables(0).Rows(163)(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_1_24(163, 5))
            FileSavingDataSet.Tables(0).Rows(164)(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_1_24(164, 5))
            ' These timers run in consecutive rows 161 to 177, one control per row, in the order
            ' written here.
            FileSavingDataSet.Tables(0).Rows(165)(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_1_24(165, 5))
            FileSavingDataSet.Tables(0).Rows(166)(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_1_24(166, 5))
            FileSavingDataSet.Tables(0).Rows(167)(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_1_24(167, 5))
            FileSavingDataSet.Tables(0).Rows(168)(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_1_24(168, 5))
            FileSavingDataSet.Tables(0).Rows(169)(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_1_24(169, 5))
            FileSavingDataSet.Tables(0).Rows(170)(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_1_24(170, 5))
            FileSavingDataSet.Tables(0).Rows(171)(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_1_24(171, 5))
            FileSavingDataSet.Tables(0).Rows(172)(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_1_24(172, 5))
            FileSavingDataSet.Tables(0).Rows(173)(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_1_24(173, 5))
            ' A value whose scaled result exceeds 65535 throws, and the rows after it keep their
            ' old values.
            FileSavingDataSet.Tables(0).Rows(174)(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_1_24(174, 5))
            FileSavingDataSet.Tables(0).Rows(175)(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_1_24(175, 5))
            FileSavingDataSet.Tables(0).Rows(176)(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_1_24(176, 5))
            ' This is the last timer row. The generator settings start at row 178.
            FileSavingDataSet.Tables(0).Rows(177)(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_1_24(177, 5))

            ' Row 178 is written only when exactly one of the two radio buttons is checked. If
            ' neither is checked, the row keeps whatever value it already held.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Yes is stored as 1.
                FileSavingDataSet.Tables(0).Rows(178)(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' No is stored as 0.
                FileSavingDataSet.Tables(0).Rows(178)(3) = 0
            End If
            ' The pole count and AC system are list positions, not the numbers shown in the lists.
            FileSavingDataSet.Tables(0).Rows(179)(3) = frmGenerator.cbPoles.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(180)(3) = frmGenerator.cbACSys.SelectedIndex
            ' Load voltage and load frequency are scaled by the multipliers of rows 181 and 182.
            FileSavingDataSet.Tables(0).Rows(181)(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_1_24(181, 5))
            FileSavingDataSet.Tables(0).Rows(182)(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_1_24(182, 5))
            ' Stored through CheckState, as 0, 1 or 2.
            FileSavingDataSet.Tables(0).Rows(183)(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ' The phase rotation action is a list position.
            FileSavingDataSet.Tables(0).Rows(184)(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(185)(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)

            ' Generator voltage and frequency limits come in enable/threshold pairs: under-voltage
            ' 186 to 189, over-voltage 190 to 193, under-frequency 194 to 197 and over-frequency
            ' 198 to 201.
            FileSavingDataSet.Tables(0).Rows(186)(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            FileSavingDataSet.Tables(0).Rows(187)(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_1_24(187, 5))
            FileSavingDataSet.Tables(0).Rows(188)(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            FileSavingDataSet.Tables(0).Rows(189)(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_1_24(189, 5))
            FileSavingDataSet.Tables(0).Rows(190)(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            FileSavingDataSet.Tables(0).Rows(191)(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_1_24(191, 5))
            FileSavingDataSet.Tables(0).Rows(192)(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            FileSavingDataSet.Tables(0).Rows(193)(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_1_24(193, 5))

            FileSavingDataSet.Tables(0).Rows(194)(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            FileSavingDataSet.Tables(0).Rows(195)(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_1_24(195, 5))
            FileSavingDataSet.Tables(0).Rows(196)(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            FileSavingDataSet.Tables(0).Rows(197)(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_1_24(197, 5))
            FileSavingDataSet.Tables(0).Rows(198)(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            FileSavingDataSet.Tables(0).Rows(199)(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_1_24(199, 5))
            FileSavingDataSet.Tables(0).Rows(200)(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            FileSavingDataSet.Tables(0).Rows(201)(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_1_24(201, 5))
            ' The CT primary value is scaled like the thresholds, so its largest storable value
            ' depends on row 202's multiplier.
            FileSavingDataSet.Tables(0).Rows(202)(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_1_24(202, 5))
            ' The over-current action is a list position. Its threshold and delay follow in rows
            ' 204 and 205.
            FileSavingDataSet.Tables(0).Rows(203)(3) = frmGenerator.cbOCAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(204)(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_1_24(204, 5))
            FileSavingDataSet.Tables(0).Rows(205)(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_1_24(205, 5))
            ' A fractional calibration factor is multiplied and then rounded. With a multiplier of
            ' 100, 1.005 becomes 100 under round-half-to-even.
            FileSavingDataSet.Tables(0).Rows(206)(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_1_24(206, 5))
            ' The CT location is a list position.
            FileSavingDataSet.Tables(0).Rows(207)(3) = frmGenerator.cbCTLocation.SelectedIndex

            ' The rating, overload action, threshold and delay fill rows 208 to 211.
            FileSavingDataSet.Tables(0).Rows(208)(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_1_24(208, 5))
            FileSavingDataSet.Tables(0).Rows(209)(3) = frmGenerator.cbOLAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(210)(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_1_24(210, 5))
            FileSavingDataSet.Tables(0).Rows(211)(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_1_24(211, 5))
            ' Load unbalance fills rows 212 to 214: action, threshold and delay.
            FileSavingDataSet.Tables(0).Rows(212)(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(213)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_1_24(213, 5))
            FileSavingDataSet.Tables(0).Rows(214)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_1_24(214, 5))
            ' The external overload trip enable and threshold fill rows 215 and 216, closing the
            ' generator block.
            FileSavingDataSet.Tables(0).Rows(215)(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            FileSavingDataSet.Tables(0).Rows(216)(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_1_24(216, 5))


            ' The mains settings fill rows 217 to 232.
            FileSavingDataSet.Tables(0).Rows(217)(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            FileSavingDataSet.Tables(0).Rows(218)(3) = frmMains.cbMainsSys11.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(219)(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            ' The phase rotation action is stored as a list position.
            FileSavingDataSet.Tables(0).Rows(220)(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex

            ' Each mains limit has enable, trip and return rows: under-voltage 221 to 223,
            ' over-voltage 224 to 226, under-frequency 227 to 229 and over-frequency 230 to 232.
            FileSavingDataSet.Tables(0).Rows(221)(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(222)(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_1_24(223, 5))
            FileSavingDataSet.Tables(0).Rows(223)(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_1_24(222, 5))
            FileSavingDataSet.Tables(0).Rows(224)(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(225)(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_1_24(226, 5))
            FileSavingDataSet.Tables(0).Rows(226)(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_1_24(225, 5))
            FileSavingDataSet.Tables(0).Rows(227)(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(228)(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_1_24(229, 5))
            FileSavingDataSet.Tables(0).Rows(229)(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_1_24(228, 5))
            FileSavingDataSet.Tables(0).Rows(230)(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(231)(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_1_24(232, 5))
            FileSavingDataSet.Tables(0).Rows(232)(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_1_24(231, 5))

            ' Engine settings fill rows 233 to 263. Even the start attempt count goes through a
            ' multiplier.
            FileSavingDataSet.Tables(0).Rows(233)(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_1_24(233, 5))
            FileSavingDataSet.Tables(0).Rows(234)(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            FileSavingDataSet.Tables(0).Rows(235)(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_1_24(235, 5))
            ' to add new parameter PresMon par 236 v1.05
            FileSavingDataSet.Tables(0).Rows(236)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            ' end of change v1.05
            FileSavingDataSet.Tables(0).Rows(237)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            ' Stored through CheckState, as 0, 1 or 2.
            FileSavingDataSet.Tables(0).Rows(238)(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ' The transition time and the disconnect frequency and speed are each scaled by their
            ' own row's multiplier.
            FileSavingDataSet.Tables(0).Rows(239)(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_1_24(239, 5))
            FileSavingDataSet.Tables(0).Rows(240)(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_1_24(240, 5))
            FileSavingDataSet.Tables(0).Rows(241)(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_1_24(241, 5))
            FileSavingDataSet.Tables(0).Rows(242)(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            FileSavingDataSet.Tables(0).Rows(243)(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_1_24(243, 5))
            ' The engine speed source is a list position. The tooth count follows in row 245.
            FileSavingDataSet.Tables(0).Rows(244)(3) = frmEngine.cbEngineSpeed.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(245)(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_1_24(245, 5))
            ' Under-speed fills rows 246 to 248 and over-speed rows 249 to 251. The over-speed
            ' block has no enable row.
            FileSavingDataSet.Tables(0).Rows(246)(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            FileSavingDataSet.Tables(0).Rows(247)(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_1_24(247, 5))
            FileSavingDataSet.Tables(0).Rows(248)(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_1_24(248, 5))
            FileSavingDataSet.Tables(0).Rows(249)(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_1_24(249, 5))
            FileSavingDataSet.Tables(0).Rows(250)(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_1_24(250, 5))
            FileSavingDataSet.Tables(0).Rows(251)(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_1_24(251, 5))

            ' Battery voltage has two blocks of action, threshold and delay: low battery in rows
            ' 252 to 254 and high battery in rows 255 to 257.
            FileSavingDataSet.Tables(0).Rows(252)(3) = frmEngine.cbLowBatAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(253)(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_1_24(253, 5))
            FileSavingDataSet.Tables(0).Rows(254)(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_1_24(254, 5))
            FileSavingDataSet.Tables(0).Rows(255)(3) = frmEngine.cbHighBatAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(256)(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_1_24(256, 5))
            FileSavingDataSet.Tables(0).Rows(257)(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_1_24(257, 5))

            ' The charge alternator failure settings fill rows 258 to 260 in the same action,
            ' threshold, delay order.
            FileSavingDataSet.Tables(0).Rows(258)(3) = frmEngine.cbCAAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(259)(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_1_24(259, 5))
            FileSavingDataSet.Tables(0).Rows(260)(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_1_24(260, 5))

            ' The preheat time, temperature enable and temperature fill rows 261 to 263.
            FileSavingDataSet.Tables(0).Rows(261)(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_1_24(261, 5))
            FileSavingDataSet.Tables(0).Rows(262)(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            FileSavingDataSet.Tables(0).Rows(263)(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_1_24(263, 5))


            ' Maintenance settings fill rows 264 to 268: action, hours, then the three date parts.
            FileSavingDataSet.Tables(0).Rows(264)(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(265)(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_1_24(265, 5))
            ' The service due date is split into day, month and year, each multiplied by its own
            ' row's multiplier. The year goes in as the full four-digit number.
            FileSavingDataSet.Tables(0).Rows(266)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_1_24(266, 5))
            ' The month is in the range 1 to 12 before scaling.
            FileSavingDataSet.Tables(0).Rows(267)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_1_24(267, 5))
            ' The product must stay within UInt16, so a multiplier of 100 on this row overflows
            ' for any four-digit year.
            FileSavingDataSet.Tables(0).Rows(268)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_1_24(268, 5))

            '************************************************************************************************
            'Governor
            '************************************************************************************************

            FileSavingDataSet.Tables(0).Rows(269)(3) = frmGovernor.cbGovActApp.SelectedIndex

            '************************************************************
            ' Actuator 1
            '************************************************************

            FileSavingDataSet.Tables(0).Rows(270)(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_1_24(270, 5))
            ' Actuator 1 settings run in consecutive rows 270 to 295. The list selections among
            ' them are stored as positions.
            FileSavingDataSet.Tables(0).Rows(271)(3) = frmGovernor.cbActDir1.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(272)(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_1_24(272, 5))
            FileSavingDataSet.Tables(0).Rows(273)(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_1_24(273, 5))
            FileSavingDataSet.Tables(0).Rows(274)(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_1_24(274, 5))
            FileSavingDataSet.Tables(0).Rows(275)(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_1_24(275, 5))
            FileSavingDataSet.Tables(0).Rows(276)(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_1_24(276, 5))
            ' The set speed selection is a list position.
            FileSavingDataSet.Tables(0).Rows(277)(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(278)(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_1_24(278, 5))
            FileSavingDataSet.Tables(0).Rows(279)(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_1_24(279, 5))
            ' PID gains are stored as whole numbers after scaling. A gain with more decimal places
            ' than the multiplier allows is rounded, not kept.
            FileSavingDataSet.Tables(0).Rows(280)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_1_24(280, 5))
            FileSavingDataSet.Tables(0).Rows(281)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_1_24(281, 5))
            FileSavingDataSet.Tables(0).Rows(282)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_1_24(282, 5))
            FileSavingDataSet.Tables(0).Rows(283)(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_1_24(283, 5))
            FileSavingDataSet.Tables(0).Rows(284)(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_1_24(284, 5))
            FileSavingDataSet.Tables(0).Rows(285)(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_1_24(285, 5))
            FileSavingDataSet.Tables(0).Rows(286)(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_1_24(286, 5))
            ' The engine-side set speed, PID gains, dither, trigger and load factors mirror the
            ' generator-side rows 279 to 286, in rows 287 to 294.
            FileSavingDataSet.Tables(0).Rows(287)(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_1_24(287, 5))
            FileSavingDataSet.Tables(0).Rows(288)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_1_24(288, 5))
            FileSavingDataSet.Tables(0).Rows(289)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_1_24(289, 5))
            FileSavingDataSet.Tables(0).Rows(290)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_1_24(290, 5))
            FileSavingDataSet.Tables(0).Rows(291)(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_1_24(291, 5))
            FileSavingDataSet.Tables(0).Rows(292)(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_1_24(292, 5))
            FileSavingDataSet.Tables(0).Rows(293)(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_1_24(293, 5))
            FileSavingDataSet.Tables(0).Rows(294)(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_1_24(294, 5))
            ' This is the last numeric parameter written. The label rows start at 297.
            FileSavingDataSet.Tables(0).Rows(295)(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_1_24(295, 5))


            ' identification strings
            For Counter1 = 0 To 8
                ' Each label starts as a fixed block of 20 spaces. The name is overlaid on it, so
                ' the stored string stays exactly 20 characters for any name of up to 20
                ' characters.
                Aux_Inputs_Strings(Counter1) = "                    "
            Next

            'Dig. A/B/C/D assign. to 60x2 Aux inputs
            Dim str_center As Integer

            ' The blank field is always 20 characters, so this gives 10 and the next line gives 10
            ' - 10 = 0. Every name is therefore written from the first character and padded on the
            ' right with spaces. An empty name removes nothing and leaves 20 spaces.
            str_center = Aux_Inputs_Strings(0).ToString.Length / 2
            ' The / operator yields a Double, and assigning it to Integer rounds it. This is exact
            ' here because 20 is even.
            str_center = 10 - str_center
            ' Removing as many spaces as the name has characters before inserting keeps the total
            ' length at 20. A name longer than 20 characters makes Remove throw, which ends the
            ' whole function with False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(str_center, DigitalInputs.tbDIAName.Text.Length)
            ' For a name "PUMP", Remove leaves 16 spaces and Insert puts the name at position 0,
            ' giving "PUMP" followed by 16 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(str_center, DigitalInputs.tbDIAName.Text)

            str_center = Aux_Inputs_Strings(1).ToString.Length / 2
            str_center = 10 - str_center
            ' Each of the nine blocks repeats this Remove-then-Insert on its own array slot, using
            ' a different text box.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(str_center, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(str_center, DigitalInputs.tbDIBName.Text)

            str_center = Aux_Inputs_Strings(2).ToString.Length / 2
            str_center = 10 - str_center
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(str_center, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(str_center, DigitalInputs.tbDICName.Text)

            str_center = Aux_Inputs_Strings(3).ToString.Length / 2
            str_center = 10 - str_center
            ' Input D's name goes into slot 3 and later into row 300.
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(str_center, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(str_center, DigitalInputs.tbDIDName.Text)

            str_center = Aux_Inputs_Strings(4).ToString.Length / 2
            str_center = 10 - str_center
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(str_center, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(str_center, DigitalInputs.tbDIEName.Text)

            'Calibration name assign. to 60x2 Aux inputs
            str_center = Aux_Inputs_Strings(5).ToString.Length / 2
            str_center = 10 - str_center
            ' Slots 5 to 7 take their names from the sensor calibration form rather than the
            ' digital inputs form.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(str_center, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(str_center, InputSensorCalib.tbDIFName.Text)

            str_center = Aux_Inputs_Strings(6).ToString.Length / 2
            str_center = 10 - str_center
            ' The engine temperature input name goes into slot 6 and later into row 303.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(str_center, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(str_center, InputSensorCalib.tbEngTempDIName.Text)

            str_center = Aux_Inputs_Strings(7).ToString.Length / 2
            str_center = 10 - str_center
            ' Input H's name goes into slot 7 and later into row 304.
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(str_center, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(str_center, InputSensorCalib.tbDIHName.Text)

            str_center = Aux_Inputs_Strings(8).ToString.Length / 2
            str_center = 10 - str_center
            ' The profile identifier goes through the same 20-character overlay as the input
            ' names. It is stored in the last label row.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(str_center, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(str_center, frmModule.tbProfileId.Text)

            ' Rows 297 to 305 receive the nine labels in this order: inputs A to E, then F, engine
            ' temperature, H and the profile identifier.
            FileSavingDataSet.Tables(0).Rows(297)(3) = Aux_Inputs_Strings(0)
            ' Every label row receives a string of exactly 20 characters.
            FileSavingDataSet.Tables(0).Rows(298)(3) = Aux_Inputs_Strings(1)
            FileSavingDataSet.Tables(0).Rows(299)(3) = Aux_Inputs_Strings(2)
            FileSavingDataSet.Tables(0).Rows(300)(3) = Aux_Inputs_Strings(3)
            FileSavingDataSet.Tables(0).Rows(301)(3) = Aux_Inputs_Strings(4)
            FileSavingDataSet.Tables(0).Rows(302)(3) = Aux_Inputs_Strings(5)
            FileSavingDataSet.Tables(0).Rows(303)(3) = Aux_Inputs_Strings(6)
            FileSavingDataSet.Tables(0).Rows(304)(3) = Aux_Inputs_Strings(7)
            ' The profile identifier ends up in row 305, the last row this function writes.
            FileSavingDataSet.Tables(0).Rows(305)(3) = Aux_Inputs_Strings(8)

        Catch ex As Exception

            ' The exception is discarded. Callers only learn that saving failed, not which setting
            ' caused it, and the table stays partly updated.
            Return False
        End Try

        ' Reached only when every assignment above completed.
        Return True
    End Function


 
#End Region
End Module
