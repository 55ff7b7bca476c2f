Partial Module M_GC2100_R1
    ''' <summary>
    ''' Copies every setting from the setup forms into column 3 of table 0 of
    ''' frmMain.FileSavingDataSet, one parameter per row at a fixed row index. Returns True only
    ''' when every assignment succeeds. Any exception makes it return False: a parse error, an
    ''' overflow in a conversion, or a combo box with nothing selected. Rows already assigned before
    ''' the failure keep their new values, because nothing is rolled back.
    ''' </summary>
    Public Function FinaliseXmlConfig_2_0() As Boolean
        ' Every statement down to the input-name loop runs inside this single Try, so the first
        ' exception from any form stops all later writes. The order of the sections therefore
        ' decides which rows still hold their values from before the call. For example, a bad S1
        ' curve point leaves S2, the outputs, the timers and everything after them unchanged.
        Try
            ' slotIndex is used only as the loop counter for writing the input names at the end.
            Dim slotIndex As UInt16
            ' The four schedule variables are Integer, so each packed value can be built first and
            ' then range-checked by a single UInt16 conversion per row. Their zero start values
            ' are never read, because each one is assigned before its row is written.
            Dim SchedDurVal As Integer = 0
            Dim SchedTimeVal As Integer = 0
            Dim SchedDurVal2 As Integer = 0
            Dim SchedTimeVal2 As Integer = 0

            'MAIN
            frmMain.FileSavingDataSet.Tables(0).TableName = "Parameter_set_v2_0"
            ' Row positions follow the parameter order of the stored set, and column 3 is the
            ' value column, so moving a write to another row changes which parameter the value
            ' lands in. Rows 0 to 453 must already exist, or Rows(n) throws and the function
            ' returns False. SelectedIndex is -1 when nothing is selected, and rows filled
            ' straight from SelectedIndex then hold -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate. The
            ' same conversion is used for every check box below.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' The language is stored as its position in cbLanguage, not as any text. Inserting or
            ' reordering items in that list therefore changes what a saved position means when the
            ' row is read back. Every row filled from SelectedIndex in this function follows the
            ' same rule.
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = frmModule.cbLanguage.SelectedIndex
            ' No Parameter_array_2_0 factor is applied to this row, unlike the threshold rows
            ' below. The value is only rounded to the nearest whole number with halves going to
            ' even, so 2.5 is stored as 2 and 3.5 as 4.
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number of the text and gives 0 when the text does not start
            ' with one, so this line never throws. "12abc" stores 12.
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = Val(frmModule.udMBSlave.Text)
            ' cbMBBaudrate and cbParityBit are saved as the index of the chosen entry, not as the
            ' entry's text. The meaning of rows 10 and 11 therefore depends on the order of their
            ' item lists.
            frmMain.FileSavingDataSet.Tables(0).Rows(10)(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = frmModule.cbParityBit.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Scaled values are the on-screen value multiplied by column 5 of the matching
            ' Parameter_array_2_0 row, then rounded to the nearest whole number, with halves going
            ' to the even one. For a factor of 10, 12.5 becomes 125. A result below 0 or above
            ' 65535 throws OverflowException and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = Convert.ToUInt16(frmModule.udBtsTh.Value * Parameter_array_2_0(13, 5))
            ' Each scaled row picks its factor by its own row number here, so row 14 uses
            ' Parameter_array_2_0(14, 5). With a factor of 10, a value of 3.4 is stored as 34, and
            ' 0.05 gives 0.5, which rounds to the even 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = Convert.ToUInt16(frmModule.udBtsDelay.Value * Parameter_array_2_0(14, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_2_0(15, 5))
            ' cbCyclicDGMode is read through CheckState, so it is converted exactly like the check
            ' boxes and stores 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' Convert.ToInt16 keeps negative results, unlike the unsigned rows. The range is
            ' -32768 to 32767.
            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_2_0(17, 5))
            ' With a factor of 10, the largest on-screen value that still fits rows 17 and 18 is
            ' 3276.7, which becomes 32767. A value of -1.5 becomes -15, which only these Int16
            ' rows can hold.
            frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_2_0(18, 5))

            ' Schedule 1 writes its enable to row 19 and its occurrence to row 20, then its start
            ' time, duration and load enable to rows 22 to 24.
            frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' This write must stay above the If, because the test reads the occurrence back from
            ' row 20 rather than from the combo box. Moved lower, the test would see whatever
            ' value an earlier save left there.
            frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = frmModule.cbShedOccur1.SelectedIndex
            ' Row 20 now holds the occurrence index just read. Index 1 stores the weekday index;
            ' any other value stores the day of the month.
            If frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = 1 Then
                ' The weekday is stored as its list position, so an empty weekday list saves -1
                ' and the save carries on.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' The month day comes from a numeric control and is rounded through
                ' Convert.ToUInt16. The weekday branch instead stores the raw SelectedIndex, so
                ' only the weekday branch can save -1.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' StringCenterOffset is used only in the input-name section.
            Dim StringCenterOffset As Integer
            ' The start time is packed as HHMM in decimal, so 14:35 becomes 1435. The largest
            ' value, 2359, fits in UInt16. Only hour and minute are used; the date part and the
            ' seconds of the picker are ignored.
            SchedTimeVal = (frmModule.dtpSchedulerStartTime1.Value.Hour) * 100 + (frmModule.dtpSchedulerStartTime1.Value.Minute)
            ' The duration uses the same packing, hours * 100 + minutes, so 2 h 30 min becomes
            ' 230. A result above 65535, such as 656 hours, overflows the UInt16 conversion two
            ' lines down and the function returns False.
            SchedDurVal = Convert.ToInt32(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)
            ' SchedTimeVal is built from Hour (0 to 23) and Minute (0 to 59), so it lies between 0
            ' and 2359 and this conversion cannot overflow. Of the two packed schedule rows, only
            ' the duration row below can fail.
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = Convert.ToUInt16(SchedTimeVal)
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = Convert.ToUInt16(SchedDurVal)
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            ' Schedule 2 mirrors schedule 1. Its enable, occurrence, start time, duration and load
            ' enable sit six rows after the matching schedule 1 rows, and its day goes to row 27.
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = frmModule.cbShedOccur2.SelectedIndex
            ' As for schedule 1, the test reads the occurrence back from row 26, so it depends on
            ' the line above having run. An occurrence of 1 saves the weekday index. Anything
            ' else, including -1 from an empty list, saves the month day.
            If frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' Schedule 2 uses the same HHMM and hours * 100 + minutes packing as schedule 1 and
            ' stores the results in rows 28 and 29.
            SchedTimeVal2 = (frmModule.dtpSchedulerStartTime2.Value.Hour) * 100 + (frmModule.dtpSchedulerStartTime2.Value.Minute)
            ' The sum is taken as shown, without carrying minutes into hours. So 3 h and 5 min
            ' gives 305, and 1 h and 75 min gives 175.
            SchedDurVal2 = Convert.ToInt32(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = Convert.ToUInt16(SchedTimeVal2)
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = Convert.ToUInt16(SchedDurVal2)
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            'Dig Inputs
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_2_0(31, 5))

            ' Input B fills rows 36 to 40 in the same order as input A: source, polarity, action,
            ' activation and delay. At five rows per input, input C starts at 41 and input E ends
            ' at 55.
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_2_0(36, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43)(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_2_0(41, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_2_0(46, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(54)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_2_0(51, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 51)
            ' Unlike inputs A to E, these indices go through Convert.ToUInt16. An input with
            ' nothing selected (-1) therefore throws OverflowException and the function returns
            ' False.
            frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(58)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            ' With a factor of 10, a delay of 2.5 becomes 25. With a factor of 1, it rounds to the
            ' even 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(60)(3) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * Parameter_array_2_0(60, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(63)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(64)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(65)(3) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * Parameter_array_2_0(65, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(66)(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(67)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(68)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(69)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(70)(3) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * Parameter_array_2_0(70, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(71)(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(72)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(73)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(74)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(75)(3) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * Parameter_array_2_0(75, 5))

            'LOP
            frmMain.FileSavingDataSet.Tables(0).Rows(76)(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            ' The LOP block uses rows 76 to 86 for its settings and leaves rows 87 to 106 to its
            ' calibration curve, which the sensor-curve loop further down fills. Its source combo
            ' follows the same SelectedItem.ToString rule as the digital inputs, so an empty
            ' selection ends the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(77)(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(78)(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(79)(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(80)(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(81)(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_2_0(81, 5))

            ' Enable and threshold are independent rows. A threshold is saved even when its enable
            ' box is unchecked, so the stored threshold survives turning the alarm off and on
            ' again.
            frmMain.FileSavingDataSet.Tables(0).Rows(82)(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(83)(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_2_0(83, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(84)(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            ' With a factor of 10, a threshold of 1.25 becomes 12, because 12.5 rounds to even,
            ' while 1.26 becomes 13.
            frmMain.FileSavingDataSet.Tables(0).Rows(85)(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_2_0(85, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(86)(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            'FLS
            frmMain.FileSavingDataSet.Tables(0).Rows(107)(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(108)(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(109)(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(110)(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(111)(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(112)(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_2_0(112, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(113)(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(114)(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_2_0(114, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(115)(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(116)(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_2_0(116, 5))
            ' udFuelCap goes through the same scaled UInt16 conversion as the thresholds. With a
            ' factor of 1, 1000.5 is stored as 1000. With a factor of 100, anything above 655.35
            ' overflows.
            frmMain.FileSavingDataSet.Tables(0).Rows(117)(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_2_0(117, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(118)(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(119)(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_2_0(119, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(120)(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(121)(3) = InputSensorCalib.cbFlsReference.SelectedIndex

            'ECT
            frmMain.FileSavingDataSet.Tables(0).Rows(142)(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' Engine temperature settings take rows 142 to 152. Rows 153 to 172 are its curve,
            ' written later by the sensor-curve loop.
            frmMain.FileSavingDataSet.Tables(0).Rows(143)(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(144)(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(145)(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(146)(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(147)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_2_0(147, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(148)(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(149)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_2_0(149, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(150)(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(151)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_2_0(151, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(152)(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            'S1
            frmMain.FileSavingDataSet.Tables(0).Rows(173)(3) = InputSensorCalib.cbS1SensorSelection.SelectedIndex
            ' S1 settings take rows 173 to 188, with row 184 filled later inside the sensor
            ' branch, and its curve follows at rows 189 to 208.
            frmMain.FileSavingDataSet.Tables(0).Rows(174)(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(175)(3) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(176)(3) = InputSensorCalib.cbDIMAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(177)(3) = InputSensorCalib.cbDIMActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(178)(3) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * Parameter_array_2_0(178, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) = Convert.ToUInt16(InputSensorCalib.chS1AuxShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) = Convert.ToUInt16(InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_2_0(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) = Convert.ToUInt16(InputSensorCalib.chS1AuxWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(183)(3) = Convert.ToUInt16(InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_2_0(183, 5))
            ' Rows 185 to 188 are written for every S1 selection, not only inside the shelter
            ' branch. The shelter values therefore stay saved while another sensor is selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_2_0(185, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(186)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_2_0(186, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_2_0(187, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_2_0(188, 5))
            ' The branch is chosen by the item text, not by the index stored in row 173. Renaming
            ' this combo item sends the save into the last branch. Row 184 is filled inside each
            ' branch because its source control depends on the selected sensor.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                ' The ten calibration points are stored as interleaved pairs: the x of point pts
                ' goes to row 189 + 2 * pts and its y to row 190 + 2 * pts. Point 0 uses rows 189
                ' and 190, and point 9 uses rows 207 and 208.
                For pts = 0 To 9
                    ' Integer.Parse throws FormatException on empty or non-integer text, and a
                    ' negative x overflows the UInt16 conversion. Either case makes the function
                    ' return False.
                    frmMain.FileSavingDataSet.Tables(0).Rows(189 + pts * 2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(pts).Text))
                    ' Here y is stored in tenths with a fixed factor of 10 rather than a
                    ' Parameter_array_2_0 factor, so 12.3 becomes 123.
                    frmMain.FileSavingDataSet.Tables(0).Rows(190 + pts * 2)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(pts).Text) * 10)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' For the shelter sensor the circuit-fault action comes from
                ' pS1ShelterCktFaultAction. The other two branches read cbS1AuxCircuitFaultAction
                ' into the same row 184.
                frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex
                For pts = 0 To 9
                    ' x is parsed exactly as in the S1 Sensor branch; only the y conversion
                    ' differs between the two branches.
                    frmMain.FileSavingDataSet.Tables(0).Rows(189 + pts * 2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(pts).Text))
                    ' The shelter temperature y is stored with 273 added, so 25 becomes 298 and
                    ' -40 becomes 233.
                    frmMain.FileSavingDataSet.Tables(0).Rows(190 + pts * 2)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(pts).Text) + 273)
                Next
            Else
                ' This branch fills row 184 from the same combo as the S1 Sensor branch, so the
                ' two differ only in the curve rows.
                frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                For pts = 0 To 9
                    ' When neither sensor text matches, all 20 curve rows are zeroed so no earlier
                    ' points remain.
                    frmMain.FileSavingDataSet.Tables(0).Rows(189 + pts * 2)(3) = 0
                    frmMain.FileSavingDataSet.Tables(0).Rows(190 + pts * 2)(3) = 0
                Next
            End If

            'S2
            frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            ' S2 settings take rows 209 to 220. Its curve at rows 221 to 240 is written
            ' unconditionally in the sensor-curve loop, not in a branch on cbS2SensorSelection as
            ' the S1, S3 and S4 curves are.
            frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) = InputSensorCalib.cbDINPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) = InputSensorCalib.cbDINAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) = InputSensorCalib.cbDINActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * Parameter_array_2_0(214, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(216)(3) = Convert.ToUInt16(InputSensorCalib.chS2ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) = Convert.ToUInt16(InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_2_0(217, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = Convert.ToUInt16(InputSensorCalib.chS2WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) = Convert.ToUInt16(InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_2_0(219, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(220)(3) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex

            'lop fuel s3
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' Rows 241 to 252 hold the S3 settings. The combo whose index is saved in row 241 is
            ' the same one whose item text picks the curve branch below.
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_2_0(246, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = InputSensorCalib.cbS3ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_2_0(249, 5))
            ' With a factor of 100, a threshold of 0.456 becomes 46, and 655.36 gives 65536, which
            ' overflows and ends the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_2_0(251, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex
            ' Rows 253 to 272 hold this curve as x, y pairs in the same interleaved layout as S1.
            ' Every y point uses the factor of row 254, the first y row.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                ' Or evaluates both comparisons, and either text selects the whole-number x
                ' branch. The texts must match the combo items exactly for the curve to be saved
                ' rather than replaced with defaults.
                For pts = 0 To 9
                    ' Convert.ToUInt16 after Integer.Parse rejects x values above 65535 as well as
                    ' negative ones. A decimal point in the text makes Integer.Parse fail, so
                    ' whole numbers are required here.
                    frmMain.FileSavingDataSet.Tables(0).Rows(253 + pts * 2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPCurrx(pts).Text))
                    ' y is scaled by the factor of row 254 and stored as Int16, so negative values
                    ' fit. With a factor of 10, 4.25 becomes 42, because 42.5 rounds to the even
                    ' number.
                    frmMain.FileSavingDataSet.Tables(0).Rows(254 + pts * 2)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(pts).Text) * Parameter_array_2_0(254, 5))
                Next
            ElseIf (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor") Then
                For pts = 0 To 9
                    ' For the 0-5V sensor, x is read as volts and stored in tenths, so 2.5 becomes
                    ' 25. The other sensor types store x as a whole number parsed with
                    ' Integer.Parse.
                    frmMain.FileSavingDataSet.Tables(0).Rows(253 + pts * 2)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(pts).Text) * 10)
                    frmMain.FileSavingDataSet.Tables(0).Rows(254 + pts * 2)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(pts).Text) * Parameter_array_2_0(254, 5))
                Next
            Else
                For pts = 0 To 9
                    ' When no sensor text matches, every point is set to x = 4 and y = 40. S4 uses
                    ' the same defaults.
                    frmMain.FileSavingDataSet.Tables(0).Rows(253 + pts * 2)(3) = 4
                    frmMain.FileSavingDataSet.Tables(0).Rows(254 + pts * 2)(3) = 40
                Next
            End If

            'S4
            frmMain.FileSavingDataSet.Tables(0).Rows(273)(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' S4 settings take rows 273 to 284 and its curve rows 285 to 304. The source combo
            ' follows the same SelectedItem.ToString rule, so an empty selection ends the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(274)(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 51)
            frmMain.FileSavingDataSet.Tables(0).Rows(275)(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(277)(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(278)(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_2_0(246, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(279)(3) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(280)(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(281)(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_2_0(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282)(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(283)(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_2_0(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284)(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            ' Rows 285 to 304 hold the S4 curve as interleaved x, y pairs, and every y point uses
            ' the factor of row 286. As with S1 and S3, the branch depends on the item text rather
            ' than the stored index.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
                For pts = 0 To 9
                    ' x must be whole-number text between 0 and 65535. With a factor of 10 on row
                    ' 286, a y of -3.2 becomes -32.
                    frmMain.FileSavingDataSet.Tables(0).Rows(285 + pts * 2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS4x(pts).Text))
                    frmMain.FileSavingDataSet.Tables(0).Rows(286 + pts * 2)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(pts).Text) * Parameter_array_2_0(286, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For pts = 0 To 9
                    ' The 0-5V x is stored in tenths here too, so 3.2 becomes 32.
                    frmMain.FileSavingDataSet.Tables(0).Rows(285 + pts * 2)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(pts).Text) * 10)
                    frmMain.FileSavingDataSet.Tables(0).Rows(286 + pts * 2)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(pts).Text) * Parameter_array_2_0(286, 5))
                Next
            Else
                For pts = 0 To 9
                    ' The fallback writes the same 4 and 40 into all ten S4 points, so any curve
                    ' from an earlier save is overwritten.
                    frmMain.FileSavingDataSet.Tables(0).Rows(285 + pts * 2)(3) = 4
                    frmMain.FileSavingDataSet.Tables(0).Rows(286 + pts * 2)(3) = 40
                Next
            End If

            'sensor curves
            For pts = 0 To 9
                ' Within each pass the four curves are written point by point: engine temperature
                ' first, then FLS, LOP and S2. A parse failure at FLS point 3 therefore leaves
                ' engine temperature points 0 to 3 and the other curves' points 0 to 2 written,
                ' and every later point unchanged.
                frmMain.FileSavingDataSet.Tables(0).Rows(153 + pts * 2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(pts).Text))
                ' The engine temperature y is stored with 273 added, as for the shelter sensor, so
                ' 90 becomes 363.
                frmMain.FileSavingDataSet.Tables(0).Rows(154 + pts * 2)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(pts).Text) + 273)
                ' As with every x in this loop, the FLS x must be whole-number text that fits 0 to
                ' 65535.
                frmMain.FileSavingDataSet.Tables(0).Rows(122 + pts * 2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(pts).Text))
                ' FLS and LOP y go through Convert.ToUInt16, so a negative y throws and the
                ' function returns False. Engine temperature and S2 y use Int16 and accept
                ' negative values.
                frmMain.FileSavingDataSet.Tables(0).Rows(123 + pts * 2)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(pts).Text) * Parameter_array_2_0(123, 5))
                ' LOP pairs go to rows 87 to 106, with point 9 ending at rows 105 and 106. The y
                ' factor always comes from row 88.
                frmMain.FileSavingDataSet.Tables(0).Rows(87 + pts * 2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(pts).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(88 + pts * 2)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(pts).Text) * Parameter_array_2_0(88, 5))
                ' S2 pairs go to rows 221 to 240, and every S2 y uses the factor of row 222.
                ' Because that y is stored as Int16, -5 with a factor of 10 is saved as -50.
                frmMain.FileSavingDataSet.Tables(0).Rows(221 + pts * 2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(pts).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(222 + pts * 2)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS2y(pts).Text) * Parameter_array_2_0(222, 5))
            Next

            'outputs
            frmMain.FileSavingDataSet.Tables(0).Rows(305)(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem, 97)
            ' Each output takes a source row and a polarity row, seven pairs in rows 305 to 318.
            ' Source texts are passed with 97 as the second argument and polarity texts with 167,
            ' and each result is stored as returned. Every combo read here through ToString needs
            ' a selection, or ToString throws and the save ends.
            frmMain.FileSavingDataSet.Tables(0).Rows(306)(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(307)(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 97)
            frmMain.FileSavingDataSet.Tables(0).Rows(308)(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 97)
            frmMain.FileSavingDataSet.Tables(0).Rows(310)(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(311)(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 97)
            frmMain.FileSavingDataSet.Tables(0).Rows(312)(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 97)
            frmMain.FileSavingDataSet.Tables(0).Rows(314)(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 97)
            frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 97)
            frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)

            'timers
            frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_2_0(319, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(320)(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_2_0(320, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_2_0(321, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_2_0(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323)(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_2_0(323, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_2_0(324, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(325)(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_2_0(325, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(326)(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_2_0(326, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(327)(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_2_0(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(328)(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_2_0(328, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(329)(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_2_0(329, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(330)(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_2_0(330, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(331)(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_2_0(331, 5))
            ' The six module timers fill rows 332 to 337 in order, from ud1ModuleTimers to
            ' ud6ModuleTimers.
            frmMain.FileSavingDataSet.Tables(0).Rows(332)(3) = Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * Parameter_array_2_0(332, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(333)(3) = Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * Parameter_array_2_0(333, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(334)(3) = Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * Parameter_array_2_0(334, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(335)(3) = Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * Parameter_array_2_0(335, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(336)(3) = Convert.ToUInt16(frmTimers.ud5ModuleTimers.Value * Parameter_array_2_0(336, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(337)(3) = Convert.ToUInt16(frmTimers.ud6ModuleTimers.Value * Parameter_array_2_0(337, 5))

            'generator
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 338 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, neither branch runs and the row keeps the value it
                ' held before this call.
                frmMain.FileSavingDataSet.Tables(0).Rows(338)(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(338)(3) = 0
            End If
            ' An empty selection (-1) overflows Convert.ToUInt16 here and the function returns
            ' False.
            frmMain.FileSavingDataSet.Tables(0).Rows(339)(3) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(340)(3) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            ' With a factor of 10, a value of 230 is stored as 2300, and 415.25 is stored as 4152,
            ' because 4152.5 rounds to even.
            frmMain.FileSavingDataSet.Tables(0).Rows(341)(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_2_0(341, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(342)(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_2_0(342, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(343)(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ' Unlike rows 339 and 340, this index is stored raw, so an empty selection saves -1
            ' instead of ending the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(344)(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(345)(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(346)(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(347)(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_2_0(347, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(348)(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(349)(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_2_0(349, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(350)(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(351)(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_2_0(351, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(352)(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(353)(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_2_0(353, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(354)(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(355)(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_2_0(355, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(356)(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(357)(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_2_0(357, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(358)(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(359)(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_2_0(359, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(360)(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(361)(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_2_0(361, 5))
            ' udCTPri goes through the same scaled conversion, so with a factor of 1 any value
            ' above 65535 overflows.
            frmMain.FileSavingDataSet.Tables(0).Rows(362)(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_2_0(362, 5))
            ' Each action combo in this block is stored raw, while its threshold and delay rows
            ' are scaled. So an action of -1 is saved, but a negative threshold ends the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(363)(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(364)(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_2_0(364, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(365)(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_2_0(365, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(366)(3) = frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(367)(3) = Convert.ToUInt16(frmGenerator.udEarthRatio.Value * Parameter_array_2_0(367, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(368)(3) = frmGenerator.cbECMCurrActn.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(369)(3) = Convert.ToUInt16(frmGenerator.udECMCurrThresh.Value * Parameter_array_2_0(369, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(370)(3) = Convert.ToUInt16(frmGenerator.udECMCurrDelay.Value * Parameter_array_2_0(370, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(371)(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_2_0(371, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(372)(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(373)(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_2_0(373, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(374)(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_2_0(374, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(375)(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(376)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_2_0(376, 5))
            ' With a factor of 1, a delay of 0.5 rounds to 0 and 1.5 rounds to 2, since halves go
            ' to the even number.
            frmMain.FileSavingDataSet.Tables(0).Rows(377)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_2_0(377, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(378)(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(379)(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_2_0(379, 5))

            'mains
            frmMain.FileSavingDataSet.Tables(0).Rows(380)(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Mains settings take rows 380 to 395: the enable, the system index, and the phase
            ' reversal enable with its action. Four groups of an enable followed by two scaled
            ' values then fill rows 384 to 395.
            frmMain.FileSavingDataSet.Tables(0).Rows(381)(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(382)(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(383)(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(384)(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(385)(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_2_0(386, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(386)(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_2_0(385, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(387)(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(388)(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_2_0(389, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(389)(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_2_0(388, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(390)(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(391)(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_2_0(392, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(392)(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_2_0(391, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(393)(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(394)(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_2_0(395, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(395)(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_2_0(394, 5))

            'engine
            frmMain.FileSavingDataSet.Tables(0).Rows(396)(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_2_0(396, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(397)(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(398)(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_2_0(398, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(399)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(400)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(401)(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(402)(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_2_0(402, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(403)(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_2_0(403, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(404)(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_2_0(404, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(405)(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(406)(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_2_0(406, 5))
            ' The engine speed choice is stored as a raw index, as are the actions at rows 415,
            ' 418 and 421, so an empty selection in any of them saves -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(407)(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(408)(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_2_0(408, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(409)(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(410)(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_2_0(410, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(411)(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_2_0(411, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(412)(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_2_0(412, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(413)(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_2_0(413, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(414)(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_2_0(414, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(415)(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(416)(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_2_0(416, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(417)(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_2_0(417, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(418)(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(419)(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_2_0(419, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(420)(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_2_0(420, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(421)(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(422)(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_2_0(422, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(423)(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_2_0(423, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(424)(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_2_0(424, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(425)(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(426)(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_2_0(426, 5))

            'maintenance
            frmMain.FileSavingDataSet.Tables(0).Rows(427)(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' With a factor of 1, 250.5 is stored as 250 after rounding to even. With a factor of
            ' 10, the largest value that fits is 6553.5.
            frmMain.FileSavingDataSet.Tables(0).Rows(428)(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_2_0(428, 5))
            ' The due date is split into day, month and full year across three rows, each scaled
            ' by its own factor. The year times its factor must stay within 65535, or the
            ' conversion throws and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(429)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_2_0(429, 5))
            ' With a factor of 1, the day row holds 1 to 31 and the month row 1 to 12.
            frmMain.FileSavingDataSet.Tables(0).Rows(430)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_2_0(430, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(431)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_2_0(431, 5))

            'input names
            Aux_Inputs_Strings = New Object(21) {}
            ' Filling every slot before any name is inserted ensures that each Remove below starts
            ' from a 20-character string.
            For pts = 0 To 20
                ' Every slot starts as exactly 20 spaces. The offset arithmetic and the fixed slot
                ' width below depend on that length.
                Aux_Inputs_Strings(pts) = "                    "
            Next

            ' The pad is always 20 spaces, so Length / 2 is 10 and the offset comes out as 0. Each
            ' name is therefore placed at the start of its slot, not centred. Remove takes out as
            ' many spaces as the name has characters, and Insert puts the name in their place, so
            ' the result stays exactly 20 characters: "Pump" becomes "Pump" followed by 16 spaces.
            StringCenterOffset = Aux_Inputs_Strings(0).ToString.Length / 2
            ' The division gives a Double, which is converted back to Integer on assignment. With
            ' the 20-space pad it is exactly 10, so no rounding takes place.
            StringCenterOffset = 10 - StringCenterOffset
            ' A name longer than 20 characters makes Remove run past the end of the pad and throw
            ' ArgumentOutOfRangeException, and the whole function then returns False. An empty
            ' name leaves the slot as 20 spaces. The same limit holds for every name below,
            ' including the profile id.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StringCenterOffset, DigitalInputs.tbDIAName.Text.Length)
            ' Insert works on the string returned by Remove, so the name takes the place of the
            ' removed spaces. A 7-character name leaves 13 trailing spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StringCenterOffset, DigitalInputs.tbDIAName.Text)
            StringCenterOffset = Aux_Inputs_Strings(1).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StringCenterOffset, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StringCenterOffset, DigitalInputs.tbDIBName.Text)
            StringCenterOffset = Aux_Inputs_Strings(2).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StringCenterOffset, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StringCenterOffset, DigitalInputs.tbDICName.Text)
            StringCenterOffset = Aux_Inputs_Strings(3).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StringCenterOffset, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StringCenterOffset, DigitalInputs.tbDIDName.Text)
            StringCenterOffset = Aux_Inputs_Strings(4).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StringCenterOffset, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StringCenterOffset, DigitalInputs.tbDIEName.Text)
            StringCenterOffset = Aux_Inputs_Strings(5).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            ' Slots 0 to 8 take the names of digital inputs A to E and F to I, in the same order
            ' as their settings rows 31 to 75.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StringCenterOffset, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StringCenterOffset, DigitalInputs.tbDI2FName.Text)
            StringCenterOffset = Aux_Inputs_Strings(6).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StringCenterOffset, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StringCenterOffset, DigitalInputs.tbDI2GName.Text)
            StringCenterOffset = Aux_Inputs_Strings(7).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StringCenterOffset, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StringCenterOffset, DigitalInputs.tbDI2HName.Text)
            StringCenterOffset = Aux_Inputs_Strings(8).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StringCenterOffset, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StringCenterOffset, DigitalInputs.tbDI2IName.Text)
            StringCenterOffset = Aux_Inputs_Strings(9).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            ' Slots 9 to 19 take their names from InputSensorCalib in this fixed order. Reordering
            ' these blocks changes which row, from 433 onward, each name lands in.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StringCenterOffset, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StringCenterOffset, InputSensorCalib.tbDIFName.Text)
            StringCenterOffset = Aux_Inputs_Strings(10).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(StringCenterOffset, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(StringCenterOffset, InputSensorCalib.tbDIHName.Text)
            StringCenterOffset = Aux_Inputs_Strings(11).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(StringCenterOffset, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(StringCenterOffset, InputSensorCalib.tbEngTempDIName.Text)
            StringCenterOffset = Aux_Inputs_Strings(12).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(StringCenterOffset, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(StringCenterOffset, InputSensorCalib.tbDIMName.Text)
            StringCenterOffset = Aux_Inputs_Strings(13).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(StringCenterOffset, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(StringCenterOffset, InputSensorCalib.tbDINName.Text)
            StringCenterOffset = Aux_Inputs_Strings(14).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(StringCenterOffset, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(StringCenterOffset, InputSensorCalib.tbDIOName.Text)
            StringCenterOffset = Aux_Inputs_Strings(15).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(StringCenterOffset, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(StringCenterOffset, InputSensorCalib.tbS4DigitalInputName.Text)
            StringCenterOffset = Aux_Inputs_Strings(16).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(StringCenterOffset, InputSensorCalib.tbS1AuxiliaryName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(StringCenterOffset, InputSensorCalib.tbS1AuxiliaryName.Text)
            StringCenterOffset = Aux_Inputs_Strings(17).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(StringCenterOffset, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(StringCenterOffset, InputSensorCalib.tbS2AuxName.Text)
            StringCenterOffset = Aux_Inputs_Strings(18).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Remove(StringCenterOffset, InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Insert(StringCenterOffset, InputSensorCalib.tbS3AuxSensorAlarmName.Text)
            StringCenterOffset = Aux_Inputs_Strings(19).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Remove(StringCenterOffset, InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Insert(StringCenterOffset, InputSensorCalib.tbS4AuxSensorAlarmName.Text)
            StringCenterOffset = Aux_Inputs_Strings(20).ToString.Length / 2
            StringCenterOffset = 10 - StringCenterOffset
            ' The profile id is padded into the same 20-character slot as the input names. A
            ' profile id longer than 20 characters therefore ends the save here, after every
            ' numeric row has already been written.
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Remove(StringCenterOffset, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Insert(StringCenterOffset, frmModule.tbProfileId.Text)

            ' Slots 0 to 20 go to rows 433 to 453 (431 + 0 + 2 up to 431 + 20 + 2). Slot 20, the
            ' profile id, lands in row 453.
            For slotIndex = 0 To 20
                ' Each row receives the padded 20-character string from its slot. Column 3 of rows
                ' 433 to 453 thus receives text, while the rows above receive numbers.
                frmMain.FileSavingDataSet.Tables(0).Rows(431 + slotIndex + 2)(3) = Aux_Inputs_Strings(slotIndex)
            Next

        Catch ex As Exception
            ' Returning here skips the True below. Rows and Aux_Inputs_Strings already changed
            ' keep their partial state.
            FinaliseXmlConfig_2_0 = False
            ' Exit Function leaves with False already set. Without it, execution would fall
            ' through to the True assignment after End Try.
            Exit Function
        End Try
        ' This line is reached only when every assignment above has succeeded.
        FinaliseXmlConfig_2_0 = True
    End Function

End Module
