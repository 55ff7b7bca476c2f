Partial Module M_SGC120_R2

    ''' <summary>
    ''' Copies every screen value into column 0 of Parameter_array_SGC120_R2 and every input name
    ''' into slots 0-9 of Aux_Inputs_Strings32. Column 5 of a row is only read here, as the
    ''' multiplier that turns the on-screen number into the stored integer. Any exception returns
    ''' False, for example an empty selection, unparsable curve text or a scaled value outside the
    ''' target integer range. Rows already written before the failure keep their new values, because
    ''' nothing is restored.
    ''' </summary>
    Function FinaliseConfiguration_SGC120_R2() As Boolean

        'Returns true if configuration completed

        Try

            ' K_scr is used only as the counter of the loop that blanks the ten name slots near
            ' the end.
            Dim K_scr As UShort
            ' One counter serves every curve loop below. Each For starts it again at 0, so no loop
            ' depends on the value an earlier loop left behind.
            Dim index As Integer
            ' These four locals hold the packed schedule values before conversion. Each is
            ' overwritten before it is read, so the starting 0 never reaches the array.
            Dim Schedule_Duration1 As Integer = 0
            Dim Schedule_Start_Time1 As Integer = 0
            Dim Schedule_Duration2 As Integer = 0
            Dim Schedule_Start_Time2 As Integer = 0

            ' SelectedIndex stores the item's position in the list, not its text, so reordering or
            ' inserting items changes the stored code. With nothing selected the value written is
            ' -1.
            Parameter_array_SGC120_R2(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState is stored as its enum number: 0 unchecked, 1 checked, 2 indeterminate.
            Parameter_array_SGC120_R2(1, 0) = frmModule.chPowerOnLampTest.CheckState
            ' Stored the same way as row 1, so an indeterminate box writes 2 here.
            Parameter_array_SGC120_R2(2, 0) = frmModule.chDeepSleepEn.CheckState
            Parameter_array_SGC120_R2(3, 0) = frmModule.chHistogramEn.CheckState
            ' The language is stored as a list position, like row 0, so the order of the language
            ' items decides the stored number.
            Parameter_array_SGC120_R2(4, 0) = frmModule.cbLanguage.SelectedIndex
            ' Convert.ToInt16 on the up-down value rounds to nearest and keeps the result signed.
            Parameter_array_SGC120_R2(5, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            ' Power save mode is stored as the box's CheckState number, like rows 1-3.
            Parameter_array_SGC120_R2(6, 0) = frmModule.chPowerSaveMode.CheckState

            ' Communication mode is stored as a list position. Nothing else in this function reads
            ' it back.
            Parameter_array_SGC120_R2(7, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number and ignores the rest, so "12a" gives 12 and non-numeric
            ' text gives 0 rather than an error. CInt then rounds any fraction.
            Parameter_array_SGC120_R2(8, 0) = CInt(Val(frmModule.udMBSlave.Text))
            ' Baud rate and parity are stored as their list positions, not as the rates or
            ' settings shown in the list. Changing the item order of either combo box changes the
            ' stored codes.
            Parameter_array_SGC120_R2(9, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_SGC120_R2(10, 0) = frmModule.cbParityBit.SelectedIndex

            Parameter_array_SGC120_R2(11, 0) = frmModule.cbSchedEnable1.CheckState
            ' Row 12 must be written before the branch below. A SelectedIndex of -1 (no selection)
            ' is neither 0 nor 1, so it falls into the monthly Else branch.
            Parameter_array_SGC120_R2(12, 0) = frmModule.cbShedOccur1.SelectedIndex

            ' This test reads back the occurrence just stored, so row 12 must be written before
            ' it.
            If Parameter_array_SGC120_R2(12, 0) = 0 Then 'daily - module sets days to "all"
                ' Daily writes a fixed 0 and reads neither day control.
                Parameter_array_SGC120_R2(13, 0) = 0
            ElseIf Parameter_array_SGC120_R2(12, 0) = 1 Then ' weekly - day selected from schedule tab
                ' Weekly stores the weekday's list position, so the first item in the list becomes
                ' 0.
                Parameter_array_SGC120_R2(13, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else 'monthly - day selected from schedule tab
                ' The Else branch handles every occurrence index other than 0 and 1, including -1.
                ' Convert.ToUInt16 rounds a fractional up-down value and throws for a negative
                ' one, which ends the function with False.
                Parameter_array_SGC120_R2(13, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' Start time is packed as HHMM, so 14:30 becomes 14*100+30 = 1430. The largest value,
            ' 2359, fits easily in 16 bits.
            Schedule_Start_Time1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Duration is packed the same way, hours times 100 plus minutes, so 2 h 15 min gives
            ' 215. A result above 65535, e.g. 656 hours, makes the conversion below throw.
            Schedule_Duration1 = frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value
            ' The minutes never exceed 59 and the hours never exceed 23, so the value lies between
            ' 0 and 2359 and this conversion cannot overflow. 00:05 packs as 5, with no leading
            ' zero.
            Parameter_array_SGC120_R2(14, 0) = Convert.ToUInt16(Schedule_Start_Time1)
            ' Minutes are not carried into hours. If the minute control allows more than 59, then
            ' 1 h 75 min packs as 175.
            Parameter_array_SGC120_R2(15, 0) = Convert.ToUInt16(Schedule_Duration1)
            ' The load enable is stored as a CheckState number, so it can be 0, 1 or 2.
            Parameter_array_SGC120_R2(16, 0) = frmModule.chSchdLoadEn1.CheckState

            ' Schedule 2 repeats schedule 1's layout six rows further on, in rows 17-22, and reads
            ' the second set of controls.
            Parameter_array_SGC120_R2(17, 0) = frmModule.cbSchedEnable2.CheckState
            Parameter_array_SGC120_R2(18, 0) = frmModule.cbShedOccur2.SelectedIndex

            ' Same rule as schedule 1, reading back row 18.
            If Parameter_array_SGC120_R2(18, 0) = 0 Then 'daily - module sets days to "all"
                ' Daily again writes a fixed 0, whatever the day controls show.
                Parameter_array_SGC120_R2(19, 0) = 0
            ElseIf Parameter_array_SGC120_R2(18, 0) = 1 Then ' weekly - day selected from schedule tab
                ' Weekly stores the list position of the second weekday control.
                Parameter_array_SGC120_R2(19, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else 'monthly - day selected from schedule tab
                ' As in schedule 1, an occurrence of -1 or any index above 1 lands here and reads
                ' the month-day control.
                Parameter_array_SGC120_R2(19, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' Packed as HHMM, so 06:45 gives 645 and the largest possible value is 2359.
            Schedule_Start_Time2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' The same 65535 limit applies once row 21 is converted on the next lines.
            Schedule_Duration2 = frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value
            ' Both schedule 2 values pass through Convert.ToUInt16, which throws only when the
            ' duration is too large.
            Parameter_array_SGC120_R2(20, 0) = Convert.ToUInt16(Schedule_Start_Time2)
            Parameter_array_SGC120_R2(21, 0) = Convert.ToUInt16(Schedule_Duration2)
            Parameter_array_SGC120_R2(22, 0) = frmModule.chSchdLoadEn2.CheckState


            ' SelectedItem is Nothing when no item is chosen, and ToString on it throws. Every
            ' source combo box here must have a selection or the function returns False.
            Parameter_array_SGC120_R2(23, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 45)
            ' Polarity, action and activation are stored as list positions. Only the source goes
            ' through GetIntegerFromString, on the item text.
            Parameter_array_SGC120_R2(24, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_SGC120_R2(25, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_SGC120_R2(26, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Every delay and threshold follows this pattern: the screen value times the row's
            ' column-5 multiplier, then Convert.ToUInt16. The conversion rounds to nearest (halves
            ' to even) and throws OverflowException below 0 or above 65535. For example 2.5 with a
            ' multiplier of 10 stores 25.
            Parameter_array_SGC120_R2(27, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_SGC120_R2(27, 5))

            ' Input B uses input A's five-row layout five rows later, in rows 28-32.
            Parameter_array_SGC120_R2(28, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 45)
            Parameter_array_SGC120_R2(29, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_SGC120_R2(30, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_SGC120_R2(31, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            ' Each input's delay is scaled by the multiplier in its own row, so the five delays
            ' can use different scales.
            Parameter_array_SGC120_R2(32, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_SGC120_R2(32, 5))

            ' Input C fills rows 33-37 in the same order: source, polarity, action, activation,
            ' delay.
            Parameter_array_SGC120_R2(33, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 45)
            Parameter_array_SGC120_R2(34, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_SGC120_R2(35, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_SGC120_R2(36, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_SGC120_R2(37, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_SGC120_R2(37, 5))


            ' Input D fills rows 38-42.
            Parameter_array_SGC120_R2(38, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 45)
            Parameter_array_SGC120_R2(39, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_SGC120_R2(40, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_SGC120_R2(41, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_SGC120_R2(42, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_SGC120_R2(42, 5))


            ' Input E fills rows 43-47. Row 48, just after it, is written further down.
            Parameter_array_SGC120_R2(43, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 45)
            Parameter_array_SGC120_R2(44, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_SGC120_R2(45, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_SGC120_R2(46, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_SGC120_R2(47, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_SGC120_R2(47, 5))


            ' The engine temperature input's digital settings use the same five-row layout in rows
            ' 49-53, with the source again taken from the item text.
            Parameter_array_SGC120_R2(49, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 45)
            Parameter_array_SGC120_R2(50, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_SGC120_R2(51, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_SGC120_R2(52, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' This delay uses the multiplier in row 53, not one of the A-E rows.
            Parameter_array_SGC120_R2(53, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_SGC120_R2(53, 5))


            ' This block fills rows 76-80, after the temperature curve rows 55-74 and the source
            ' in row 75.
            Parameter_array_SGC120_R2(76, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 45)
            Parameter_array_SGC120_R2(77, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_SGC120_R2(78, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_SGC120_R2(79, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_SGC120_R2(80, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_SGC120_R2(80, 5))


            ' These rows, 111-115, sit between the LOP source in row 110 and the LOP curve, which
            ' starts at row 117.
            Parameter_array_SGC120_R2(111, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 45)
            Parameter_array_SGC120_R2(112, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_SGC120_R2(113, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_SGC120_R2(114, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_SGC120_R2(115, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_SGC120_R2(115, 5))

            ' These rows sit between the input blocks and curve blocks, so the writing order does
            ' not follow row order. That does not matter, because only column 0 is written and the
            ' only rows read back from column 0 are 12 and 18.
            Parameter_array_SGC120_R2(48, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The temperature input's circuit fault action is stored as a list position.
            Parameter_array_SGC120_R2(54, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            ' Row 75 follows the last temperature curve row, 74.
            Parameter_array_SGC120_R2(75, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_SGC120_R2(81, 0) = InputSensorCalib.chFlsShutdownEnable.CheckState
            ' Column 5 is read as it stands. A multiplier of 0 therefore stores 0 whatever is
            ' entered, and no error is raised.
            Parameter_array_SGC120_R2(82, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_SGC120_R2(82, 5))
            Parameter_array_SGC120_R2(83, 0) = InputSensorCalib.chFlsWarningEnable.CheckState
            Parameter_array_SGC120_R2(84, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_SGC120_R2(84, 5))
            ' The capacity times its multiplier must fit in 16 bits. With a multiplier of 100, 500
            ' stores 50000, while 700 gives 70000 and makes the function return False.
            Parameter_array_SGC120_R2(85, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_SGC120_R2(85, 5))
            Parameter_array_SGC120_R2(86, 0) = InputSensorCalib.chFuelTheftAlarm.CheckState
            ' The theft threshold uses its own multiplier, from row 87.
            Parameter_array_SGC120_R2(87, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_SGC120_R2(87, 5))
            Parameter_array_SGC120_R2(88, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The reference and the fuel action are stored as list positions.
            Parameter_array_SGC120_R2(89, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' Rows 110 and 116 are written here, on either side of the LOP digital block 111-115
            ' that was filled above.
            Parameter_array_SGC120_R2(110, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            Parameter_array_SGC120_R2(116, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' Each curve has 10 points stored as interleaved x/y rows: LOP in rows 117-136, engine
            ' temperature in 55-74 and fuel level in 90-109. For index 9 the LOP pair lands in
            ' rows 135 and 136.
            For index = 0 To 9
                '//UPDATE LOP PARAMETERS
                Parameter_array_SGC120_R2(117 + index * 2, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(index).Text)) '//x axis
                ' Commas are turned into dots and the next line parses with the invariant culture,
                ' so "2,5" and "2.5" both read as 2.5. Text such as "1.234,5" becomes "1.234.5",
                ' fails to parse, and the function returns False. The temperature and fuel level y
                ' values below are parsed with the current culture and skip this replacement.
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(index).Text.Replace(",", ".")
                ' Every LOP y point is scaled by the multiplier of row 118, the first LOP y row,
                ' not by its own row's.
                Parameter_array_SGC120_R2(118 + index * 2, 0) = Convert.ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC120_R2(118, 5)) '//y axis


                '//UPDATE TEMPERATURE PARAMETERS
                Parameter_array_SGC120_R2(55 + index * 2, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(index).Text)) '//x axis
                ' For example 90 entered gives 363. Convert.ToInt16 keeps the result signed and
                ' rounds to nearest.
                Parameter_array_SGC120_R2(56 + index * 2, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(index).Text) + 273) '//y axis - in Kelvin

                '//UPDATE FUEL LEVEL SENSOR PARAMETERS
                Parameter_array_SGC120_R2(90 + index * 2, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(index).Text)) '//x axis 16bit
                ' Every fuel level y point uses the row 91 multiplier.
                Parameter_array_SGC120_R2(91 + index * 2, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(index).Text) * Parameter_array_SGC120_R2(91, 5)) '//y axis

            Next

            'update S4 configuration parameters
            Parameter_array_SGC120_R2(137, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex

            ' S4's digital settings fill rows 138-142 in the same source, polarity, action,
            ' activation, delay order as inputs A-E.
            Parameter_array_SGC120_R2(138, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 45)
            ' Polarity, action and activation are list positions, as for the other inputs.
            Parameter_array_SGC120_R2(139, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_SGC120_R2(140, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_SGC120_R2(141, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            ' The S4 delay uses the multiplier in row 142.
            Parameter_array_SGC120_R2(142, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_SGC120_R2(142, 5))

            ' The shutdown and warning pairs store an enable as a CheckState number, followed by a
            ' threshold scaled by its own row's multiplier.
            Parameter_array_SGC120_R2(143, 0) = InputSensorCalib.chS4ShutdownEnable.CheckState
            ' A threshold times its multiplier must stay between 0 and 65535, or the function
            ' returns False.
            Parameter_array_SGC120_R2(144, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_SGC120_R2(144, 5))

            Parameter_array_SGC120_R2(145, 0) = InputSensorCalib.chS4WarningEnable.CheckState
            Parameter_array_SGC120_R2(146, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_SGC120_R2(146, 5))

            ' Row 147 is written before the curve branch, so it is stored whichever sensor is
            ' selected.
            Parameter_array_SGC120_R2(147, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' The sensor choice is matched by its exact displayed text, so renaming a combo box
            ' item sends that choice to the Else branch.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' Integer.Parse rejects decimal text such as "1.5", and an empty box throws too.
                ' Either failure leaves rows 0-147 already updated and returns False.
                For index = 0 To 9
                    ' For the 4-20 mA sensor, x values are whole numbers stored unscaled and only
                    ' y is multiplied, by the row 149 factor.
                    Parameter_array_SGC120_R2(148 + index * 2, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS4x(index).Text)) 'x axis
                    ' The same comma-to-dot step as the LOP curve, so "3,2" is read as 3.2.
                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(index).Text.Replace(",", ".")
                    ' y goes through Convert.ToInt16, so it may be negative, down to -32768,
                    ' unlike the unsigned rows elsewhere.
                    Parameter_array_SGC120_R2(149 + index * 2, 0) = Convert.ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC120_R2(149, 5)) 'y axis
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                ' This loop also writes ten points into rows 148-167. Only the parsing and scaling
                ' of x differ from the 4-20 mA branch.
                For index = 0 To 9
                    ' For the 0-5 V sensor, x is parsed as a decimal and scaled by the row 148
                    ' multiplier.
                    Parameter_array_SGC120_R2(148 + index * 2, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(index).Text) * Parameter_array_SGC120_R2(148, 5)) 'x axis
                    ' Both x and y are parsed with the current culture and without the comma
                    ' replacement, unlike the 4-20 mA branch. With a multiplier of 100 in row 148,
                    ' for example, an x of 2.5 stores 250.
                    Parameter_array_SGC120_R2(149 + index * 2, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(index).Text) * Parameter_array_SGC120_R2(149, 5)) 'y axis
                Next
            Else
                ' Any other selection overwrites all 20 curve rows (148-167) with 4 and 100, so
                ' none keep points from an earlier sensor choice.
                For index = 0 To 9
                    ' This case reads no text boxes, so empty or invalid S4 curve text cannot make
                    ' it fail.
                    Parameter_array_SGC120_R2(148 + index * 2, 0) = 4
                    Parameter_array_SGC120_R2(149 + index * 2, 0) = 100
                Next
            End If

            ' Outputs A-F fill rows 168-179 as source/polarity pairs. Both values come from the
            ' item text through GetIntegerFromString, not from SelectedIndex.
            Parameter_array_SGC120_R2(168, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 142)
            ' Polarity rows pass 167 and source rows pass 142 as the second argument. The same
            ' pair of calls repeats for outputs B-F.
            Parameter_array_SGC120_R2(169, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            ' Output B fills rows 170 and 171.
            Parameter_array_SGC120_R2(170, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 142)
            Parameter_array_SGC120_R2(171, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            ' Output C fills rows 172 and 173.
            Parameter_array_SGC120_R2(172, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 142)
            Parameter_array_SGC120_R2(173, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            ' Output D fills rows 174 and 175.
            Parameter_array_SGC120_R2(174, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 142)
            Parameter_array_SGC120_R2(175, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            ' Output E fills rows 176 and 177.
            Parameter_array_SGC120_R2(176, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 142)
            Parameter_array_SGC120_R2(177, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            ' Output F fills rows 178 and 179, the last output rows before the timers.
            Parameter_array_SGC120_R2(178, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 142)
            Parameter_array_SGC120_R2(179, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timer rows 180-197 each use their own multiplier from column 5.
            Parameter_array_SGC120_R2(180, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_SGC120_R2(180, 5))
            ' Like every scaled row, a timer rounds to the nearest integer after scaling. With a
            ' multiplier of 10, 2.55 gives 25.5, which rounds to the even 26.
            Parameter_array_SGC120_R2(181, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_SGC120_R2(181, 5))
            Parameter_array_SGC120_R2(182, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_SGC120_R2(182, 5))
            Parameter_array_SGC120_R2(183, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC120_R2(183, 5))
            Parameter_array_SGC120_R2(184, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_SGC120_R2(184, 5))
            Parameter_array_SGC120_R2(185, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_SGC120_R2(185, 5))
            Parameter_array_SGC120_R2(186, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_SGC120_R2(186, 5))
            ' The warm-up delay uses row 187's own multiplier.
            Parameter_array_SGC120_R2(187, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC120_R2(187, 5))
            Parameter_array_SGC120_R2(188, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_SGC120_R2(188, 5))
            Parameter_array_SGC120_R2(189, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_SGC120_R2(189, 5))
            Parameter_array_SGC120_R2(190, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_SGC120_R2(190, 5))
            Parameter_array_SGC120_R2(191, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_SGC120_R2(191, 5))
            Parameter_array_SGC120_R2(192, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_SGC120_R2(192, 5))
            ' The power save timer stores its value times its own multiplier, like the other
            ' timers.
            Parameter_array_SGC120_R2(193, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_SGC120_R2(193, 5))
            Parameter_array_SGC120_R2(194, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_SGC120_R2(194, 5))
            Parameter_array_SGC120_R2(195, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_SGC120_R2(195, 5))
            Parameter_array_SGC120_R2(196, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_SGC120_R2(196, 5))
            ' This is the last timer row. The generator settings start at row 198.
            Parameter_array_SGC120_R2(197, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_SGC120_R2(197, 5))

            ' When both or neither radio button is checked, row 198 keeps whatever it held before.
            If (frmGenerator.rbAltFitYes.Checked And Not frmGenerator.rbAltFitNo.Checked) Then

                ' 1 is written only when Yes is checked and No is not. The And evaluates both
                ' checks.
                Parameter_array_SGC120_R2(198, 0) = 1

            ElseIf (frmGenerator.rbAltFitNo.Checked And Not frmGenerator.rbAltFitYes.Checked) Then

                ' 0 is written only when No is checked and Yes is not.
                Parameter_array_SGC120_R2(198, 0) = 0

            End If


            ' Poles and AC system are stored as list positions, not as the numbers shown.
            Parameter_array_SGC120_R2(199, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_SGC120_R2(200, 0) = frmGenerator.cbACSys.SelectedIndex
            ' The load voltage times its multiplier must fit in 16 bits.
            Parameter_array_SGC120_R2(201, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_SGC120_R2(201, 5))
            Parameter_array_SGC120_R2(202, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_SGC120_R2(202, 5))
            ' Phase reversal detection is a CheckState number. The action that follows is a list
            ' position.
            Parameter_array_SGC120_R2(203, 0) = frmGenerator.chAltPhRevDetection.CheckState
            Parameter_array_SGC120_R2(204, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_SGC120_R2(205, 0) = frmGenerator.cbLMAutoLoadTfr.CheckState
            Parameter_array_SGC120_R2(206, 0) = frmGenerator.chUVShut.CheckState
            ' The shutdown threshold uses the multiplier in row 207.
            Parameter_array_SGC120_R2(207, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_SGC120_R2(207, 5))
            Parameter_array_SGC120_R2(208, 0) = frmGenerator.chUVWar.CheckState
            ' The warning threshold is scaled by row 207's multiplier, the same one as the
            ' shutdown threshold, so this function never reads column 5 of row 209.
            Parameter_array_SGC120_R2(209, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_SGC120_R2(207, 5))
            Parameter_array_SGC120_R2(210, 0) = frmGenerator.chOVShut.CheckState
            Parameter_array_SGC120_R2(211, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_SGC120_R2(211, 5))
            Parameter_array_SGC120_R2(212, 0) = frmGenerator.chOVWar.CheckState
            ' Row 213 likewise uses row 211's multiplier, shared with the over-voltage shutdown
            ' threshold.
            Parameter_array_SGC120_R2(213, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_SGC120_R2(211, 5))
            Parameter_array_SGC120_R2(214, 0) = frmGenerator.chUFShut.CheckState
            Parameter_array_SGC120_R2(215, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_SGC120_R2(215, 5))
            Parameter_array_SGC120_R2(216, 0) = frmGenerator.chUFWar.CheckState
            ' Row 217 uses row 215's multiplier.
            Parameter_array_SGC120_R2(217, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_SGC120_R2(215, 5))
            Parameter_array_SGC120_R2(218, 0) = frmGenerator.chOFShut.CheckState
            Parameter_array_SGC120_R2(219, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_SGC120_R2(219, 5))
            Parameter_array_SGC120_R2(220, 0) = frmGenerator.chOFWar.CheckState
            ' Row 221 uses row 219's multiplier, as the other three warning thresholds do with
            ' their shutdown rows.
            Parameter_array_SGC120_R2(221, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_SGC120_R2(219, 5))
            ' The CT primary times its multiplier must stay within 65535.
            Parameter_array_SGC120_R2(222, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_SGC120_R2(222, 5))
            Parameter_array_SGC120_R2(223, 0) = frmGenerator.cbOCAction.SelectedIndex
            ' The over-current threshold and its delay each use their own multiplier.
            Parameter_array_SGC120_R2(224, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_SGC120_R2(224, 5))
            Parameter_array_SGC120_R2(225, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_SGC120_R2(225, 5))
            ' The calibration factor goes through the same scale-and-round step, so fractions
            ' finer than the multiplier allows are lost. With a multiplier of 100, 1.005 gives
            ' 100.5, which rounds to the even 100.
            Parameter_array_SGC120_R2(226, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_SGC120_R2(226, 5))
            Parameter_array_SGC120_R2(227, 0) = frmGenerator.cbCTLocation.SelectedIndex
            ' The generator rating is scaled by row 228's multiplier.
            Parameter_array_SGC120_R2(228, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_SGC120_R2(228, 5))
            Parameter_array_SGC120_R2(229, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_SGC120_R2(230, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC120_R2(230, 5))
            Parameter_array_SGC120_R2(231, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_SGC120_R2(231, 5))
            ' Load unbalance stores its action as a list position, then its threshold and delay as
            ' scaled values.
            Parameter_array_SGC120_R2(232, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_SGC120_R2(233, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC120_R2(233, 5))
            Parameter_array_SGC120_R2(234, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC120_R2(234, 5))

            ' The mains block fills rows 235-251, with enable flags as CheckState numbers and
            ' system selections as list positions.
            Parameter_array_SGC120_R2(235, 0) = frmMains.chMainsMonEn.CheckState
            Parameter_array_SGC120_R2(236, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_SGC120_R2(237, 0) = frmMains.cbMainsPhRevDetection.CheckState
            Parameter_array_SGC120_R2(238, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_SGC120_R2(239, 0) = frmMains.chMainsPartialHealthyDetect.CheckState
            ' The under-voltage enable comes first, then its trip and return values.
            Parameter_array_SGC120_R2(240, 0) = frmMains.chUVEnable.CheckState
            Parameter_array_SGC120_R2(241, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_SGC120_R2(242, 5))
            Parameter_array_SGC120_R2(242, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_SGC120_R2(241, 5))
            Parameter_array_SGC120_R2(243, 0) = frmMains.chOVEnable.CheckState
            Parameter_array_SGC120_R2(244, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_SGC120_R2(245, 5))
            Parameter_array_SGC120_R2(245, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_SGC120_R2(244, 5))
            Parameter_array_SGC120_R2(246, 0) = frmMains.chUFEnable.CheckState
            Parameter_array_SGC120_R2(247, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_SGC120_R2(248, 5))
            Parameter_array_SGC120_R2(248, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_SGC120_R2(247, 5))
            Parameter_array_SGC120_R2(249, 0) = frmMains.chOFEnable.CheckState
            Parameter_array_SGC120_R2(250, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_SGC120_R2(251, 5))
            Parameter_array_SGC120_R2(251, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_SGC120_R2(250, 5))

            ' Start attempts are also multiplied by row 252's factor before conversion.
            Parameter_array_SGC120_R2(252, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_SGC120_R2(252, 5))
            Parameter_array_SGC120_R2(253, 0) = frmEngine.chDisOil.CheckState
            Parameter_array_SGC120_R2(254, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_SGC120_R2(254, 5))
            ' The two pressure monitoring choices go into separate rows, 255 and 256, each as a
            ' CheckState number.
            Parameter_array_SGC120_R2(255, 0) = frmEngine.chPresMonStartSwitch.CheckState
            Parameter_array_SGC120_R2(256, 0) = frmEngine.chPresMonStartSensor.CheckState
            Parameter_array_SGC120_R2(257, 0) = frmEngine.chDisOilSwitch.CheckState
            Parameter_array_SGC120_R2(258, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_SGC120_R2(258, 5))
            ' The disconnect frequency and speed each use their own multiplier.
            Parameter_array_SGC120_R2(259, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_SGC120_R2(259, 5))
            Parameter_array_SGC120_R2(260, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_SGC120_R2(260, 5))
            Parameter_array_SGC120_R2(261, 0) = frmEngine.cbChrgAltVolten.CheckState
            ' The charge alternator threshold uses row 262's multiplier.
            Parameter_array_SGC120_R2(262, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC120_R2(262, 5))

            ' Engine speed is stored as a list position.
            Parameter_array_SGC120_R2(263, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ' The number of teeth goes through the same scaling, so it is stored times row 264's
            ' multiplier.
            Parameter_array_SGC120_R2(264, 0) = Convert.ToUInt16((frmEngine.udTeeth.Value * Parameter_array_SGC120_R2(264, 5)))
            Parameter_array_SGC120_R2(265, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_SGC120_R2(265, 5))
            Parameter_array_SGC120_R2(266, 0) = frmEngine.chUSShut.CheckState
            ' The under-speed and over-speed thresholds and delays each use their own multipliers,
            ' from rows 267-271.
            Parameter_array_SGC120_R2(267, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_SGC120_R2(267, 5))
            Parameter_array_SGC120_R2(268, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_SGC120_R2(268, 5))
            Parameter_array_SGC120_R2(269, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_SGC120_R2(269, 5))
            Parameter_array_SGC120_R2(270, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_SGC120_R2(270, 5))
            Parameter_array_SGC120_R2(271, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC120_R2(271, 5))
            ' The low and high battery blocks each store an action as a list position, followed by
            ' a scaled threshold and a scaled delay.
            Parameter_array_SGC120_R2(272, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_SGC120_R2(273, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_SGC120_R2(273, 5))
            Parameter_array_SGC120_R2(274, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_SGC120_R2(274, 5))
            Parameter_array_SGC120_R2(275, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_SGC120_R2(276, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_SGC120_R2(276, 5))
            Parameter_array_SGC120_R2(277, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_SGC120_R2(277, 5))

            ' The charge alternator failure block follows the same action, threshold, delay order.
            Parameter_array_SGC120_R2(278, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_SGC120_R2(279, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_SGC120_R2(279, 5))
            Parameter_array_SGC120_R2(280, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_SGC120_R2(280, 5))

            ' The preheat time is scaled. The preheat temperature enable is a CheckState number.
            Parameter_array_SGC120_R2(281, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_SGC120_R2(281, 5))
            Parameter_array_SGC120_R2(282, 0) = frmEngine.chPHTempEn.CheckState
            Parameter_array_SGC120_R2(283, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_SGC120_R2(283, 5))
            Parameter_array_SGC120_R2(284, 0) = frmEngine.cbEngType.SelectedIndex
            ' The ECU source address and target speed are scaled by their own multipliers.
            Parameter_array_SGC120_R2(285, 0) = Convert.ToUInt16(frmEngine.udEngSourceAddress.Value * Parameter_array_SGC120_R2(285, 5))
            Parameter_array_SGC120_R2(286, 0) = Convert.ToUInt16(frmEngine.udEngTargetSpeed.Value * Parameter_array_SGC120_R2(286, 5))
            ' Rows 287-294 are the ECU options, each a CheckState number.
            Parameter_array_SGC120_R2(287, 0) = frmEngine.chEngOilPressFrmECU.CheckState
            Parameter_array_SGC120_R2(288, 0) = frmEngine.chEngCoolTempFrmECU.CheckState
            Parameter_array_SGC120_R2(289, 0) = frmEngine.chEngSpeedFrmECU.CheckState
            Parameter_array_SGC120_R2(290, 0) = frmEngine.chEngRunHrsFrmECU.CheckState
            Parameter_array_SGC120_R2(291, 0) = frmEngine.chEngBatVoltFrmECU.CheckState
            Parameter_array_SGC120_R2(292, 0) = frmEngine.chEngPreheatCmdToECU.CheckState
            Parameter_array_SGC120_R2(293, 0) = frmEngine.chEngStrtCmdToECU.CheckState
            Parameter_array_SGC120_R2(294, 0) = frmEngine.chEngStopCmdToECU.CheckState
            ' Each ECU fault block from here to row 309 stores an action and an activation as list
            ' positions, then a scaled delay.
            Parameter_array_SGC120_R2(295, 0) = frmEngine.cbEngCommAct.SelectedIndex
            Parameter_array_SGC120_R2(296, 0) = frmEngine.cbEngCommActiv.SelectedIndex
            Parameter_array_SGC120_R2(297, 0) = Convert.ToUInt16(frmEngine.udEngCommActivDelay.Value * Parameter_array_SGC120_R2(297, 5))
            Parameter_array_SGC120_R2(298, 0) = frmEngine.cbEngAmberAction.SelectedIndex
            Parameter_array_SGC120_R2(299, 0) = frmEngine.cbEngAmberActiv.SelectedIndex
            Parameter_array_SGC120_R2(300, 0) = Convert.ToUInt16(frmEngine.udEngAmberActivDelay.Value * Parameter_array_SGC120_R2(300, 5))
            Parameter_array_SGC120_R2(301, 0) = frmEngine.cbEngRedAction.SelectedIndex
            Parameter_array_SGC120_R2(302, 0) = frmEngine.cbEngRedActiv.SelectedIndex
            Parameter_array_SGC120_R2(303, 0) = Convert.ToUInt16(frmEngine.udEngRedActivDelay.Value * Parameter_array_SGC120_R2(303, 5))
            Parameter_array_SGC120_R2(304, 0) = frmEngine.cbEngMalfunAction.SelectedIndex
            Parameter_array_SGC120_R2(305, 0) = frmEngine.cbEngMalfunActiv.SelectedIndex
            Parameter_array_SGC120_R2(306, 0) = Convert.ToUInt16(frmEngine.udEngMalfunActivDelay.Value * Parameter_array_SGC120_R2(306, 5))
            Parameter_array_SGC120_R2(307, 0) = frmEngine.cbEngProAction.SelectedIndex
            Parameter_array_SGC120_R2(308, 0) = frmEngine.cbEngProActiv.SelectedIndex
            Parameter_array_SGC120_R2(309, 0) = Convert.ToUInt16(frmEngine.udEngProActivDelay.Value * Parameter_array_SGC120_R2(309, 5))
            ' The level shutdown and warning pairs in rows 310-317 use each row's own multiplier.
            Parameter_array_SGC120_R2(310, 0) = frmEngine.chEngLowLvlShut.CheckState
            Parameter_array_SGC120_R2(311, 0) = Convert.ToUInt16(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC120_R2(311, 5))
            Parameter_array_SGC120_R2(312, 0) = frmEngine.chEngLowLvlWar.CheckState
            Parameter_array_SGC120_R2(313, 0) = Convert.ToUInt16(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC120_R2(313, 5))
            Parameter_array_SGC120_R2(314, 0) = frmEngine.chEngHighLvlShut.CheckState
            Parameter_array_SGC120_R2(315, 0) = Convert.ToUInt16(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC120_R2(315, 5))
            Parameter_array_SGC120_R2(316, 0) = frmEngine.chEngHighLvlWar.CheckState
            Parameter_array_SGC120_R2(317, 0) = Convert.ToUInt16(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC120_R2(317, 5))

            ' The maintenance action is a list position. The hours value is scaled.
            Parameter_array_SGC120_R2(318, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            Parameter_array_SGC120_R2(319, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC120_R2(319, 5))
            ' Day, month and year of the due date go into three rows, each times its own
            ' multiplier. The year times its multiplier must stay within 65535.
            Parameter_array_SGC120_R2(320, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC120_R2(320, 5))
            ' The day (1-31) and the month (1-12) come from the picker's date and are multiplied
            ' like any other row.
            Parameter_array_SGC120_R2(321, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC120_R2(321, 5))
            Parameter_array_SGC120_R2(322, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC120_R2(322, 5))

            ' The governor application is stored as a list position.
            Parameter_array_SGC120_R2(323, 0) = frmGovernor.cbGovActApp.SelectedIndex

            ' The governor values in rows 324-342 are scaled by their own multipliers, except the
            ' direction and set-speed selections, which are list positions.
            Parameter_array_SGC120_R2(324, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_SGC120_R2(324, 5))
            Parameter_array_SGC120_R2(325, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_SGC120_R2(326, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC120_R2(326, 5))
            Parameter_array_SGC120_R2(327, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC120_R2(327, 5))
            Parameter_array_SGC120_R2(328, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC120_R2(328, 5))
            Parameter_array_SGC120_R2(329, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC120_R2(329, 5))
            Parameter_array_SGC120_R2(330, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_SGC120_R2(330, 5))
            Parameter_array_SGC120_R2(331, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC120_R2(331, 5))
            Parameter_array_SGC120_R2(332, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_SGC120_R2(333, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_SGC120_R2(333, 5))
            Parameter_array_SGC120_R2(334, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC120_R2(334, 5))
            ' PID gains lose fractions finer than their multiplier allows. With a multiplier of
            ' 100, Kp 1.256 becomes 125.6, which rounds to 126.
            Parameter_array_SGC120_R2(335, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC120_R2(335, 5))
            Parameter_array_SGC120_R2(336, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC120_R2(336, 5))
            Parameter_array_SGC120_R2(337, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC120_R2(337, 5))
            Parameter_array_SGC120_R2(338, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_SGC120_R2(338, 5))
            Parameter_array_SGC120_R2(339, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC120_R2(339, 5))
            Parameter_array_SGC120_R2(340, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC120_R2(340, 5))
            Parameter_array_SGC120_R2(341, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC120_R2(341, 5))
            ' This is the last numeric row. Only the name strings remain after it.
            Parameter_array_SGC120_R2(342, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_SGC120_R2(342, 5))

            'clear the aux input strings, then update them with the input names
            For K_scr = 0 To 9
                ' Every slot is reset first, so characters from a previous, longer name cannot
                ' survive past the end of a new, shorter one.
                Aux_Inputs_Strings32(K_scr) = "                                "
            Next

            'Update all strings with name string in the array "Aux_input_strings32"
            Dim Start_point As Integer = Aux_Inputs_Strings32(0).ToString.Length / 2
            ' Each slot was just reset to 32 spaces, so 32 / 2 gives 16 and 16 - 16 gives 0. Every
            ' name therefore starts at position 0 and is not centred.
            Start_point = 16 - Start_point
            ' Removing as many spaces as the name has characters before inserting keeps the slot
            ' at full width. A 10-character name replaces positions 0-9 and leaves 22 spaces after
            ' it. A name longer than the blank makes Remove throw, which ends the whole function
            ' with False. An empty name leaves the slot all spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(Start_point, DigitalInputs.tbDIAName.Text.Length)
            ' Insert puts back as many characters as Remove took out, so the slot stays 32
            ' characters long.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(Start_point, DigitalInputs.tbDIAName.Text)

            ' Slot 1 is again 32 spaces wide, so Start_point is again 0.
            Start_point = Aux_Inputs_Strings32(1).ToString.Length / 2
            Start_point = 16 - Start_point
            ' Input B's name follows the same Remove-then-Insert step and the same 32-character
            ' limit.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(Start_point, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(Start_point, DigitalInputs.tbDIBName.Text)

            Start_point = Aux_Inputs_Strings32(2).ToString.Length / 2
            Start_point = 16 - Start_point
            ' Input C's name goes into slot 2.
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(Start_point, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(Start_point, DigitalInputs.tbDICName.Text)

            Start_point = Aux_Inputs_Strings32(3).ToString.Length / 2
            Start_point = 16 - Start_point
            ' Input D's name goes into slot 3.
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(Start_point, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(Start_point, DigitalInputs.tbDIDName.Text)

            Start_point = Aux_Inputs_Strings32(4).ToString.Length / 2
            Start_point = 16 - Start_point
            ' Input E's name goes into slot 4.
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(Start_point, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(Start_point, DigitalInputs.tbDIEName.Text)


            Start_point = Aux_Inputs_Strings32(5).ToString.Length / 2
            Start_point = 16 - Start_point
            ' Slots 5-8 take their names from the sensor screen rather than the digital input
            ' screen.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(Start_point, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(Start_point, InputSensorCalib.tbDIFName.Text)

            Start_point = Aux_Inputs_Strings32(6).ToString.Length / 2
            Start_point = 16 - Start_point
            ' The engine temperature input's name goes into slot 6.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(Start_point, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(Start_point, InputSensorCalib.tbEngTempDIName.Text)

            Start_point = Aux_Inputs_Strings32(7).ToString.Length / 2
            Start_point = 16 - Start_point
            ' Slot 7 takes the name of the input whose settings are in rows 76-80.
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(Start_point, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(Start_point, InputSensorCalib.tbDIHName.Text)

            Start_point = Aux_Inputs_Strings32(8).ToString.Length / 2
            Start_point = 16 - Start_point
            ' Slot 8 takes the S4 digital input's name.
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(Start_point, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(Start_point, InputSensorCalib.tbS4DigitalInputName.Text)

            Start_point = Aux_Inputs_Strings32(9).ToString.Length / 2
            Start_point = 16 - Start_point
            ' Slot 9 takes the profile id from the module screen rather than an input name.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(Start_point, frmModule.tbProfileId.Text.Length)
            ' The profile id obeys the same 32-character limit as the input names.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(Start_point, frmModule.tbProfileId.Text)

            ' True is reached only when every row and every name slot above was written without an
            ' exception.
            Return True
        Catch

            ' The exception is discarded. Callers only see False and cannot tell which screen
            ' value failed.
            Return False

        End Try

    End Function

End Module
