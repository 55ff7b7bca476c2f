' Gathers the settings entered on the module, digital-input, sensor-calibration, output, timer,
' generator, mains, engine, maintenance and governor forms into the shared
' Parameter_array_GC500_R3 table and the Aux_Inputs_Strings32 name list. Each setting goes to
' column 0 of a fixed row. Numeric entries are first multiplied by a scale factor read from column
' 5 of a row, so column 5 must already be filled when this function runs. Check boxes become their
' CheckState number, most combo boxes their list position, and some combo boxes an integer decoded
' from the item text, while names go into fixed 32-character fields. Any exception stops the fill
' and returns False, and rows written before it keep their new values.
Imports SmartConfig.myDefinitions

Partial Module M_GC500__R3

    ''' <summary>
    ''' Returns True once every row and name string has been written, and False as soon as any read,
    ''' parse or conversion throws. Rows written before the failure keep their new values, so a
    ''' False result leaves the table partly updated rather than unchanged.
    ''' </summary>
    Function FinaliseConfiguration_GC500_R3() As Boolean
        ' Counter for the ten-entry name-string reset loop further down; 0 to 9 fits easily in
        ' UInt16.
        Dim uLoop As UInt16
        ' Column at which each name is inserted into its 32-character string; it is recomputed
        ' before every insertion and always works out to 0.
        Dim StartPosition As Integer
        ' All reads share one handler, so a missing selection, unparsable text or out-of-range
        ' conversion anywhere below jumps straight to the Catch and skips every later row.
        Try

            ' convert schedule settings 1 & 2 back to hhmm format
            Dim Start1Time_hhmm As Integer = 0
            ' These start at 0 but each is overwritten from the schedule controls before it is
            ' used, so the initial value never reaches the array.
            Dim Duration1_hhmm As Integer = 0
            Dim Start2Time_hhmm As Integer = 0
            Dim Duration2_hhmm As Integer = 0

            ' A combo box position is stored as the value itself, so the order of items in these
            ' lists is part of the stored encoding; inserting or reordering an item shifts the
            ' code of every later item.
            Parameter_array_GC500_R3(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' Convert.ToUInt16 on a CheckState gives its enumeration value: 0 for Unchecked, 1 for
            ' Checked and 2 for Indeterminate, so a three-state check box could write 2.
            Parameter_array_GC500_R3(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_GC500_R3(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC500_R3(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_GC500_R3(4, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            Parameter_array_GC500_R3(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast goes through Convert.ToInt16, so unlike most rows here a negative value
            ' down to -32768 is accepted rather than throwing; a fractional Decimal is rounded to
            ' the nearest whole number, with halves going to the even number.
            Parameter_array_GC500_R3(6, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_GC500_R3(7, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_GC500_R3(8, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads only the leading numeric part of the text, so "12x" gives 12 and text with
            ' no leading number gives 0; CInt then rounds any fraction to the nearest integer.
            Parameter_array_GC500_R3(9, 0) = CInt(Val(frmModule.udMBSlave.Text))
            ' Baud rate and parity are stored as list positions, not as the rate or parity itself,
            ' so the item order in both lists is the encoding.
            Parameter_array_GC500_R3(10, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC500_R3(11, 0) = frmModule.cbParityBit.SelectedIndex
            Parameter_array_GC500_R3(12, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' The occurrence index decides how row 14 is read: that single row holds either a
            ' weekday list position or a day-of-month number.
            Parameter_array_GC500_R3(13, 0) = frmModule.cbShedOccur1.SelectedIndex
            If Parameter_array_GC500_R3(13, 0) = 1 Then  ' Weekly
                Parameter_array_GC500_R3(14, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' For any occurrence other than index 1, the month-day spinner value is stored, so
                ' code that reads row 14 has to check row 13 first to know which meaning applies.
                Parameter_array_GC500_R3(14, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' Packs the picker's clock time as hours*100+minutes, so 14:30 becomes 1430 and 07:05
            ' becomes 705; seconds and the date part are dropped.
            Start1Time_hhmm = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Packs the duration the same way: 2 hours and 45 minutes gives 2*100+45 = 245. The
            ' 100D literal keeps the arithmetic in Decimal until CInt rounds it, and minutes of 60
            ' or more spill into the hundreds digit, so 1 h 75 min gives 175.
            Duration1_hhmm = CInt(frmModule.udSchedDurationHrs1.Value * 100D + frmModule.udSchedDurationMins1.Value)
            ' Convert.ToUInt16 throws OverflowException for a negative value or one above 65535,
            ' so only packed values in that range get past this point.
            Parameter_array_GC500_R3(15, 0) = Convert.ToUInt16(Start1Time_hhmm)
            Parameter_array_GC500_R3(16, 0) = Convert.ToUInt16(Duration1_hhmm)
            Parameter_array_GC500_R3(17, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            Parameter_array_GC500_R3(18, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            ' Schedule 2 repeats the schedule 1 layout six rows later: enable, occurrence, day,
            ' start, duration and load enable sit in rows 18 to 23 instead of 12 to 17.
            Parameter_array_GC500_R3(19, 0) = frmModule.cbShedOccur2.SelectedIndex
            If Parameter_array_GC500_R3(19, 0) = 1 Then
                Parameter_array_GC500_R3(20, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_GC500_R3(20, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            Start2Time_hhmm = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            Duration2_hhmm = CInt(frmModule.udSchedDurationHrs2.Value * 100D + frmModule.udSchedDurationMins2.Value)
            Parameter_array_GC500_R3(21, 0) = Convert.ToUInt16(Start2Time_hhmm)
            Parameter_array_GC500_R3(22, 0) = Convert.ToUInt16(Duration2_hhmm)
            Parameter_array_GC500_R3(23, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            ' This control is read through CheckState like a check box, so it stores 0, 1 or 2.
            Parameter_array_GC500_R3(24, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' From here on, a numeric entry is stored as the control value multiplied by the
            ' factor in column 5 of a row, then rounded. With a factor of 10, a value of 2.5 is
            ' stored as 25, and 2.25 becomes 22 because the midpoint rounds to even. The cyclic
            ' off and on times are stored signed.
            Parameter_array_GC500_R3(25, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC500_R3(25, 5))
            Parameter_array_GC500_R3(26, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC500_R3(26, 5))
            ' The source code for each input comes from the selected item's display text through
            ' GetIntegerFromString rather than from its list position. SelectedItem is Nothing
            ' when nothing is selected, and calling ToString on it throws, which ends the fill
            ' with False.
            Parameter_array_GC500_R3(27, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 16)
            ' Polarity, action and activation cycle are list positions, following the same
            ' index-as-code rule as the module settings.
            Parameter_array_GC500_R3(28, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC500_R3(29, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC500_R3(30, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Each delay is scaled by its own row's factor and must round into the range 0 to
            ' 65535.
            Parameter_array_GC500_R3(31, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC500_R3(31, 5))
            ' Inputs B to E repeat input A's five-row pattern of source, polarity, action,
            ' activation and delay, starting at rows 32, 37, 42 and 47.
            Parameter_array_GC500_R3(32, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 16)
            Parameter_array_GC500_R3(33, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC500_R3(34, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC500_R3(35, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC500_R3(36, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC500_R3(36, 5))
            Parameter_array_GC500_R3(37, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 16)
            Parameter_array_GC500_R3(38, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC500_R3(39, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC500_R3(40, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC500_R3(41, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC500_R3(41, 5))
            Parameter_array_GC500_R3(42, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 16)
            Parameter_array_GC500_R3(43, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC500_R3(44, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC500_R3(45, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC500_R3(46, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC500_R3(46, 5))
            Parameter_array_GC500_R3(47, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 16)
            Parameter_array_GC500_R3(48, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC500_R3(49, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC500_R3(50, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC500_R3(51, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC500_R3(51, 5))

            ' Rows here are filled out of numeric order. Each assignment is independent, so order
            ' matters only for how far the fill gets before an exception. The engine-temperature,
            ' DIH and resistive LOP input blocks use the same five-row pattern as inputs A to E.
            Parameter_array_GC500_R3(53, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 16) ' engine temp DI  source
            Parameter_array_GC500_R3(54, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex   ' engine temp DI polarity
            Parameter_array_GC500_R3(55, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex    ' engine temp DI action 
            Parameter_array_GC500_R3(56, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex   ' engine temp DI activation cycle
            Parameter_array_GC500_R3(57, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC500_R3(57, 5))  ' engine temp DI delay 

            Parameter_array_GC500_R3(84, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 16)
            Parameter_array_GC500_R3(85, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC500_R3(86, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC500_R3(87, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC500_R3(88, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC500_R3(88, 5))

            Parameter_array_GC500_R3(119, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 16)  ' LOP (Resistive) DI  source
            Parameter_array_GC500_R3(120, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex  ' LOP (Resistive) DI polarity
            Parameter_array_GC500_R3(121, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex  ' LOP (Resistive) DI action 
            Parameter_array_GC500_R3(122, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex   ' LOP (Resistive) DI activation cycle
            Parameter_array_GC500_R3(123, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC500_R3(123, 5))  ' LOP (Resistive) DI delay 


            ' Each analogue source selection sits in the row just before its sensor's
            ' digital-input block (52 before 53, 83 before 84, 118 before 119) and is stored as a
            ' list position.
            Parameter_array_GC500_R3(52, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex  ' engine temp analogue output selected source
            Parameter_array_GC500_R3(83, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex  ' Flueid Level analogue output selected source
            Parameter_array_GC500_R3(118, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex  ' LOP Resistive analogue output selected source

            Parameter_array_GC500_R3(58, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)    ' engine temp shutdown enable
            ' Thresholds are scaled by their own row's factor; the enable rows between them take
            ' the CheckState number.
            Parameter_array_GC500_R3(59, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC500_R3(59, 5))  ' engine temp shutdown threshold
            Parameter_array_GC500_R3(60, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)    ' engine temp warning enable
            Parameter_array_GC500_R3(61, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC500_R3(61, 5))  ' engine temp warning threshold
            ' The circuit-fault action is a list position and is not scaled.
            Parameter_array_GC500_R3(62, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            Parameter_array_GC500_R3(89, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)    ' FLS shutdown enable
            Parameter_array_GC500_R3(90, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC500_R3(90, 5))
            Parameter_array_GC500_R3(91, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)    ' FLS warning enable
            Parameter_array_GC500_R3(92, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC500_R3(92, 5))
            ' Capacity follows the per-row scaling rule, as do the theft threshold two rows down.
            Parameter_array_GC500_R3(93, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC500_R3(93, 5))  ' FLS Capacity (starting full level)
            Parameter_array_GC500_R3(94, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)    ' Fuel theft / rate alarm enable
            Parameter_array_GC500_R3(95, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC500_R3(95, 5))  ' fuel theft % fuel rate change
            ' The fuel rate action and the empty/full reference are list positions, so the list
            ' order defines their codes.
            Parameter_array_GC500_R3(96, 0) = InputSensorCalib.cbFuelAction.SelectedIndex     ' fuel rate action
            Parameter_array_GC500_R3(97, 0) = InputSensorCalib.cbFlsReference.SelectedIndex     ' empty/full reference level 

            Parameter_array_GC500_R3(124, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)    ' LOP shutdown enable
            Parameter_array_GC500_R3(125, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC500_R3(125, 5))  ' LOP shutdown threshold
            Parameter_array_GC500_R3(126, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)    ' LOP warning enables
            Parameter_array_GC500_R3(127, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC500_R3(127, 5))  ' LOP warning threshold
            Parameter_array_GC500_R3(128, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex   ' LOP (Resistive) circuit fault action
            ' Fills three ten-point sensor tables in one pass, each stored as interleaved x,y
            ' pairs: LOP in rows 129 to 148, engine temperature in 63 to 82 and fuel level in 98
            ' to 117. For iLoop = 3, LOP writes rows 135 and 136, ET rows 69 and 70, and FLS rows
            ' 104 and 105. Each table ends one row before the next block starts, so raising the
            ' point count would overwrite other settings.
            For iLoop As Integer = 0 To 9
                ' Each x value goes through Integer.Parse, so it must be a whole number; text such
                ' as "2.5" or an empty box throws FormatException, and the function returns False.
                Parameter_array_GC500_R3(129 + 2 * iLoop, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(iLoop).Text))
                ' LOP y text has its commas turned into dots and is then parsed with the invariant
                ' culture, so "1,5" and "1.5" both read as 1.5 regardless of regional settings;
                ' frmMain.CommaConvDot serves only as an intermediate holder here.
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(iLoop).Text.Replace(",", ".")
                ' Every LOP y point is scaled by the factor of row 130, the first y row, not by
                ' its own row; the ET and fuel tables below do the same with rows 64 and 99.
                Parameter_array_GC500_R3(130 + 2 * iLoop, 0) = Convert.ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC500_R3(130, 5))
                ' parameter inputs for ET Sensor
                Parameter_array_GC500_R3(63 + 2 * iLoop, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(iLoop).Text))
                ' Unlike LOP y, ET y text is parsed with the current culture and no comma
                ' replacement, and it is stored signed, so a negative scaled value is allowed.
                Parameter_array_GC500_R3(64 + 2 * iLoop, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(iLoop).Text) * Parameter_array_GC500_R3(64, 5))
                ' parameter inputs for Fuel Level Sensor
                Parameter_array_GC500_R3(98 + 2 * iLoop, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(iLoop).Text))
                ' Fuel-level y values are parsed the same way as ET but stored unsigned, so a
                ' negative scaled value throws OverflowException.
                Parameter_array_GC500_R3(99 + 2 * iLoop, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(iLoop).Text) * Parameter_array_GC500_R3(99, 5))
            Next

            ' The S4 selection is stored as a list position here, while the branch below compares
            ' the item's display text, so both the list order and the exact item strings matter.
            Parameter_array_GC500_R3(149, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex

            Parameter_array_GC500_R3(150, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 16)  ' S4 sensor DI Source
            Parameter_array_GC500_R3(151, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex  ' S4 sensor DI Polarity
            Parameter_array_GC500_R3(152, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex  ' S4 sensor DI Action
            Parameter_array_GC500_R3(153, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex  ' S4 sensor DI Activation
            Parameter_array_GC500_R3(154, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC500_R3(154, 5))  ' S4 sensor DI Delay
            Parameter_array_GC500_R3(155, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState) ' S4 sensor Shutdown Enable
            ' The S4 shutdown and warning thresholds are scaled with the factors of the resistive
            ' LOP threshold rows 125 and 127, so changing those two factors also changes how the
            ' S4 thresholds are encoded.
            Parameter_array_GC500_R3(156, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC500_R3(125, 5))  ' S4 sensor Shutdown Threshold
            Parameter_array_GC500_R3(157, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)  ' S4 sensor Warning Enable
            Parameter_array_GC500_R3(158, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC500_R3(127, 5))  ' S4 sensor Warning Threshod
            Parameter_array_GC500_R3(159, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex  ' S4  sensor circuit fault action

            ' fill LOP transfer function parameters
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For iLoop As Integer = 0 To 9
                    ' In this case x values are stored signed; all ten points use the factors of
                    ' rows 160 and 161, and the text is parsed with the current culture.
                    Parameter_array_GC500_R3(160 + 2 * iLoop, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(iLoop).Text) * Parameter_array_GC500_R3(160, 5))
                    Parameter_array_GC500_R3(161 + 2 * iLoop, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(iLoop).Text) * Parameter_array_GC500_R3(161, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For iLoop As Integer = 0 To 9
                    ' This case differs from the one above only in storing x unsigned, so a
                    ' negative scaled x throws here but not there.
                    Parameter_array_GC500_R3(160 + 2 * iLoop, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(iLoop).Text) * Parameter_array_GC500_R3(160, 5))
                    Parameter_array_GC500_R3(161 + 2 * iLoop, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(iLoop).Text) * Parameter_array_GC500_R3(161, 5))
                Next
            Else
                ' For any other selection, fixed constants fill the ten points instead of the text
                ' boxes being read, so the S4 rows always get a value whatever those boxes
                ' contain.
                For iLoop As Integer = 0 To 9
                    ' fill default values into x and y paramters if S4 sensor curves are not selected. 
                    Parameter_array_GC500_R3(160 + 2 * iLoop, 0) = 40      ' x values 
                    Parameter_array_GC500_R3(161 + 2 * iLoop, 0) = 100     ' y value 
                Next
            End If

            ' Outputs A to F each take a source row and a polarity row, in rows 180 to 191. Both
            ' come from the item text through GetIntegerFromString, with one second argument used
            ' for every source and another for every polarity.
            Parameter_array_GC500_R3(180, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 119)
            Parameter_array_GC500_R3(181, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC500_R3(182, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 119)
            Parameter_array_GC500_R3(183, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC500_R3(184, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 119)
            Parameter_array_GC500_R3(185, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC500_R3(186, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 119)
            Parameter_array_GC500_R3(187, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC500_R3(188, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 119)
            Parameter_array_GC500_R3(189, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC500_R3(190, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 119)
            Parameter_array_GC500_R3(191, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            ' Timers fill rows 192 to 209, each multiplied by its own row's factor; a scaled
            ' result that is negative or above 65535 throws OverflowException.
            Parameter_array_GC500_R3(192, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC500_R3(192, 5))
            Parameter_array_GC500_R3(193, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC500_R3(193, 5))
            Parameter_array_GC500_R3(194, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC500_R3(194, 5))
            Parameter_array_GC500_R3(195, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC500_R3(195, 5))
            Parameter_array_GC500_R3(196, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC500_R3(196, 5))
            Parameter_array_GC500_R3(197, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC500_R3(197, 5))
            Parameter_array_GC500_R3(198, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC500_R3(198, 5))
            Parameter_array_GC500_R3(199, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC500_R3(199, 5))
            Parameter_array_GC500_R3(200, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC500_R3(200, 5))
            Parameter_array_GC500_R3(201, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC500_R3(201, 5))
            Parameter_array_GC500_R3(202, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC500_R3(202, 5))
            Parameter_array_GC500_R3(203, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC500_R3(203, 5))
            Parameter_array_GC500_R3(204, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC500_R3(204, 5))
            Parameter_array_GC500_R3(205, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC500_R3(205, 5))
            Parameter_array_GC500_R3(206, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC500_R3(206, 5))
            Parameter_array_GC500_R3(207, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC500_R3(207, 5))
            Parameter_array_GC500_R3(208, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC500_R3(208, 5))
            Parameter_array_GC500_R3(209, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC500_R3(209, 5))
            ' Row 210 is set only when exactly one of the two radio buttons is checked; if both or
            ' neither are checked, it keeps whatever it held before the call.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                Parameter_array_GC500_R3(210, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_GC500_R3(210, 0) = 0
            End If
            ' Pole count and AC system are stored as list positions.
            Parameter_array_GC500_R3(211, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_GC500_R3(212, 0) = frmGenerator.cbACSys.SelectedIndex
            Parameter_array_GC500_R3(213, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC500_R3(213, 5))
            Parameter_array_GC500_R3(214, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC500_R3(214, 5))
            Parameter_array_GC500_R3(215, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC500_R3(216, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_GC500_R3(217, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_GC500_R3(218, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_GC500_R3(219, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC500_R3(219, 5))
            Parameter_array_GC500_R3(220, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' Each under/over voltage and under/over frequency warning threshold reuses the factor
            ' of its matching shutdown row (219, 223, 227, 231), so the warning and shutdown in
            ' each pair are encoded with the same factor.
            Parameter_array_GC500_R3(221, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC500_R3(219, 5))
            Parameter_array_GC500_R3(222, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC500_R3(223, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC500_R3(223, 5))
            Parameter_array_GC500_R3(224, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_GC500_R3(225, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC500_R3(223, 5))
            Parameter_array_GC500_R3(226, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC500_R3(227, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC500_R3(227, 5))
            Parameter_array_GC500_R3(228, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC500_R3(229, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC500_R3(227, 5))
            Parameter_array_GC500_R3(230, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC500_R3(231, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC500_R3(231, 5))
            Parameter_array_GC500_R3(232, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC500_R3(233, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC500_R3(231, 5))
            ' CT primary, overcurrent, CT calibration, rating, overload and unbalance values
            ' follow the per-row scaling rule, while the action rows between them are list
            ' positions.
            Parameter_array_GC500_R3(234, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC500_R3(234, 5))
            Parameter_array_GC500_R3(235, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_GC500_R3(236, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC500_R3(236, 5))
            Parameter_array_GC500_R3(237, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC500_R3(237, 5))
            Parameter_array_GC500_R3(238, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_GC500_R3(238, 5))
            Parameter_array_GC500_R3(239, 0) = frmGenerator.cbCTLocation.SelectedIndex
            Parameter_array_GC500_R3(240, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC500_R3(240, 5))
            Parameter_array_GC500_R3(241, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_GC500_R3(242, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC500_R3(242, 5))
            Parameter_array_GC500_R3(243, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC500_R3(243, 5))
            Parameter_array_GC500_R3(244, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_GC500_R3(245, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC500_R3(245, 5))
            Parameter_array_GC500_R3(246, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC500_R3(246, 5))
            ' 'StageTrB_13___________________
            Parameter_array_GC500_R3(247, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            ' The external overload threshold is scaled by its own row factor, and its enable is
            ' the CheckState number in row 247.
            Parameter_array_GC500_R3(248, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC500_R3(248, 5))

            ' Mains settings fill rows 249 to 265, with enables and phase settings stored as check
            ' states or list positions and each trip and return threshold scaled.
            Parameter_array_GC500_R3(249, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            Parameter_array_GC500_R3(250, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_GC500_R3(251, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_GC500_R3(252, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_GC500_R3(253, 0) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            Parameter_array_GC500_R3(254, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_GC500_R3(255, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC500_R3(256, 5))
            Parameter_array_GC500_R3(256, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC500_R3(255, 5))
            Parameter_array_GC500_R3(257, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_GC500_R3(258, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC500_R3(259, 5))
            Parameter_array_GC500_R3(259, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC500_R3(258, 5))
            Parameter_array_GC500_R3(260, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_GC500_R3(261, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC500_R3(262, 5))
            Parameter_array_GC500_R3(262, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC500_R3(261, 5))
            Parameter_array_GC500_R3(263, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_GC500_R3(264, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC500_R3(265, 5))
            Parameter_array_GC500_R3(265, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC500_R3(264, 5))
            ' Engine rows 266 to 297 mix scaled numbers, check states and list positions in the
            ' same way; the start-attempt count is also multiplied by a factor even though it is
            ' entered as a count.
            Parameter_array_GC500_R3(266, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC500_R3(266, 5))
            Parameter_array_GC500_R3(267, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_GC500_R3(268, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC500_R3(268, 5))
            Parameter_array_GC500_R3(269, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_GC500_R3(270, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_GC500_R3(271, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_GC500_R3(272, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC500_R3(272, 5))
            Parameter_array_GC500_R3(273, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC500_R3(273, 5))
            Parameter_array_GC500_R3(274, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC500_R3(274, 5))
            Parameter_array_GC500_R3(275, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_GC500_R3(276, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC500_R3(276, 5))
            Parameter_array_GC500_R3(277, 0) = frmEngine.cbEngineSpeed.SelectedIndex   ' W-point /flywheel
            Parameter_array_GC500_R3(278, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC500_R3(278, 5))
            Parameter_array_GC500_R3(279, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_GC500_R3(279, 5))
            Parameter_array_GC500_R3(280, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)     ' enabling underspeed shutdown function
            Parameter_array_GC500_R3(281, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC500_R3(281, 5))     '   underspeed shudown threshold 
            Parameter_array_GC500_R3(282, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC500_R3(282, 5))    ' Underspeed High 
            Parameter_array_GC500_R3(283, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC500_R3(283, 5))    ' overspeed limit 1 shutdown threshold 
            Parameter_array_GC500_R3(284, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC500_R3(284, 5))      ' Overspeed high delay
            Parameter_array_GC500_R3(285, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC500_R3(285, 5))     ' overspeed warning threshold
            ' The low-battery, high-battery and charging-alternator groups each follow the same
            ' pattern: an action list position, then a scaled threshold, then a scaled delay.
            Parameter_array_GC500_R3(286, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_GC500_R3(287, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC500_R3(287, 5))    'low battery threshold 
            Parameter_array_GC500_R3(288, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC500_R3(288, 5))    ' low batery delay
            Parameter_array_GC500_R3(289, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC500_R3(290, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC500_R3(290, 5))     'high battery threshold 
            Parameter_array_GC500_R3(291, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC500_R3(291, 5))     '  high battery delay
            Parameter_array_GC500_R3(292, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_GC500_R3(293, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC500_R3(293, 5))     ' charging fail threshold
            Parameter_array_GC500_R3(294, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC500_R3(294, 5))   ' delay
            Parameter_array_GC500_R3(295, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC500_R3(295, 5))  ' preheat time 
            Parameter_array_GC500_R3(296, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)     ' preheat temp enable
            Parameter_array_GC500_R3(297, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC500_R3(297, 5))  ' preheat temp
            ' The maintenance action is a list position.
            Parameter_array_GC500_R3(298, 0) = frmMaintenance.cbMnanceAction.SelectedIndex 'Maintenace Action
            Parameter_array_GC500_R3(299, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC500_R3(299, 5))  ' mainetance due hours
            ' The service due date is split into day, month and year rows, each multiplied by its
            ' row factor; with a factor of 1, day 15 of month 3 stores 15 and 3, and the full
            ' four-digit year is stored, not a two-digit one.
            Parameter_array_GC500_R3(300, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC500_R3(300, 5))  ' date: Day
            Parameter_array_GC500_R3(301, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC500_R3(301, 5))  ' date: month
            Parameter_array_GC500_R3(302, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC500_R3(302, 5))  ' date: year
            ' 'StageTrB_14___________________
            Parameter_array_GC500_R3(303, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor settings fill rows 303 to 330. Actuator application, actuator direction and
            ' set-speed selection are list positions, and every other value is scaled by its own
            ' row factor.
            Parameter_array_GC500_R3(304, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC500_R3(304, 5)) ' min actuator speed
            Parameter_array_GC500_R3(305, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC500_R3(306, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC500_R3(306, 5))
            Parameter_array_GC500_R3(307, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC500_R3(307, 5)) ' Initial low speed delay (initial low speed duration)
            Parameter_array_GC500_R3(308, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC500_R3(308, 5))
            Parameter_array_GC500_R3(309, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC500_R3(309, 5))
            Parameter_array_GC500_R3(310, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC500_R3(310, 5))
            Parameter_array_GC500_R3(311, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC500_R3(311, 5))
            Parameter_array_GC500_R3(312, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_GC500_R3(313, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC500_R3(313, 5))
            ' Generator and engine control sets (set speed, Kp, Ki, Kd, dither, trigger, load
            ' factor, unload factor) occupy parallel eight-row blocks, 314 to 321 and 322 to 329,
            ' in the same order.
            Parameter_array_GC500_R3(314, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC500_R3(314, 5))
            Parameter_array_GC500_R3(315, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC500_R3(315, 5))
            Parameter_array_GC500_R3(316, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC500_R3(316, 5))
            Parameter_array_GC500_R3(317, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC500_R3(317, 5))
            Parameter_array_GC500_R3(318, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC500_R3(318, 5))
            Parameter_array_GC500_R3(319, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC500_R3(319, 5))
            Parameter_array_GC500_R3(320, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC500_R3(320, 5))
            Parameter_array_GC500_R3(321, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC500_R3(321, 5))
            Parameter_array_GC500_R3(322, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC500_R3(322, 5))
            Parameter_array_GC500_R3(323, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC500_R3(323, 5))
            Parameter_array_GC500_R3(324, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC500_R3(324, 5))
            Parameter_array_GC500_R3(325, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC500_R3(325, 5))
            Parameter_array_GC500_R3(326, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC500_R3(326, 5))
            Parameter_array_GC500_R3(327, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC500_R3(327, 5))
            Parameter_array_GC500_R3(328, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC500_R3(328, 5))
            Parameter_array_GC500_R3(329, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC500_R3(329, 5))
            Parameter_array_GC500_R3(330, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC500_R3(330, 5))

            ' Each of entries 0 to 9 starts as 32 spaces so every input name and the profile ID
            ' leave a fixed-width field padded with trailing blanks.
            For uLoop = 0 To 9
                ' The reset runs on every call, so a name left from an earlier call cannot survive
                ' when the new name is shorter.
                Aux_Inputs_Strings32(uLoop) = "                                "
            Next

            ' Half the length of a fresh 32-space string is 16, and the next line gives 16 - 16 =
            ' 0, so each name is inserted at the start of its field and is left-aligned.
            StartPosition = CInt((Aux_Inputs_Strings32(0).ToString.Length) / 2)
            StartPosition = 16 - StartPosition
            ' Removes as many spaces as the name has characters and then inserts the name, so the
            ' string stays 32 characters long; "Fuel" becomes "Fuel" followed by 28 spaces. An
            ' empty name leaves the 32 spaces untouched. A name longer than 32 characters makes
            ' Remove throw ArgumentOutOfRangeException, which ends the function with False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)     ' place DIA / term No. 9 Name

            StartPosition = CInt((Aux_Inputs_Strings32(1).ToString.Length) / 2)
            StartPosition = 16 - StartPosition
            ' Entries 1 to 4 take the names of inputs B to E from the digital-input form, and
            ' entries 5 to 8 take the DIF, engine-temperature DI, DIH and S4 DI names from the
            ' sensor-calibration form, all placed by the same left-aligned rule.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)     ' place DIB / term No. 10 Name

            StartPosition = CInt((Aux_Inputs_Strings32(2).ToString.Length) / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)     ' place DIC / term No. 11 Name

            StartPosition = CInt((Aux_Inputs_Strings32(3).ToString.Length) / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)

            StartPosition = CInt((Aux_Inputs_Strings32(4).ToString.Length) / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)

            StartPosition = CInt((Aux_Inputs_Strings32(5).ToString.Length) / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)

            StartPosition = CInt((Aux_Inputs_Strings32(6).ToString.Length) / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)

            StartPosition = CInt((Aux_Inputs_Strings32(7).ToString.Length) / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)

            StartPosition = CInt((Aux_Inputs_Strings32(8).ToString.Length) / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)


            StartPosition = CInt((Aux_Inputs_Strings32(9).ToString.Length) / 2)
            StartPosition = 16 - StartPosition
            ' Entry 9 holds the profile ID text instead of an input name, placed with the same
            ' 32-character rule, so a profile ID longer than 32 characters also makes the function
            ' return False.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)
            ' True is reached only after every row and all ten strings have been written.
            Return True
        Catch ex As Exception
            ' The exception is discarded without a message or log, so a caller learns only that
            ' the fill failed, not which control or row caused it.
            Return False
        End Try

    End Function


End Module
