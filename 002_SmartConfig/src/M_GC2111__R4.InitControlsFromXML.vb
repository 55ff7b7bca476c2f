Partial Module M_GC2111__R4
    'Copies data from the dataset to the controls
    Public Function InitControlsFromXML_GC2111_R4() As Boolean
        ' Any exception anywhere below returns False and drops its details. This includes a
        ' missing row, a bad cast, a value outside a NumericUpDown's Minimum..Maximum, a list
        ' index out of range or an unparsable date. Controls assigned before the failing line keep
        ' their new values, so a False result can leave the screens half loaded.
        Try
            ' Column 3 of table 0 holds each stored value, and the row number is the parameter's
            ' index. Column 5 of the ParameterArray_GC2111_R4 entry with the same index is the
            ' divisor applied before display. A stored 300 with a divisor of 10 shows as 30.
            With frmMain.FileSavingDataSet.Tables(0)
                'module
                frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(CInt(.Rows(1)(3)), 193)
                ' The With block evaluated the table once, so every .Rows below reads that same
                ' table object. CheckState accepts only Unchecked (0), Checked (1) and
                ' Indeterminate (2). A stored 3 makes the setter throw, and the method then
                ' returns False with the screens partly filled.
                frmModule.chPowerOnLampTest.CheckState = CType(.Rows(2)(3), CheckState)
                ' Like row 2, row 3 is cast straight to CheckState with no divisor from
                ' ParameterArray_GC2111_R4, so it must already hold 0, 1 or 2.
                frmModule.chDeepSleepEn.CheckState = CType(.Rows(3)(3), CheckState)
                ' Convert.ToUInt16 rounds to the nearest whole number, with halves going to the
                ' even one, and throws on negatives or values above 65535. A NumericUpDown throws
                ' if the result is outside its Minimum..Maximum.
                frmModule.udContrast.Value = CType(Convert.ToUInt16(Convert.ToDouble(.Rows(4)(3)) / ParameterArray_GC2111_R4(4, 5)), Decimal)
                ' Row 5 is another direct CheckState cast with no divisor. It sits between the
                ' contrast value and the communication mode in the row order.
                frmModule.chPowerSaveMode.CheckState = CType(.Rows(5)(3), CheckState)
                ' GetStringFromInteger receives the stored integer and the list number 182, and
                ' its result becomes the selected item. The list number is the only thing that
                ' differs between combo boxes loaded this way, so a copied line needs its number
                ' checked too.
                frmModule.cbCommMode.SelectedItem = GetStringFromInteger(CInt(.Rows(6)(3)), 182)
                ' This writes Text rather than Value, so the number is not checked against
                ' Minimum/Maximum at this point the way a Value assignment is.
                frmModule.udMBSlave.Text = CType(Convert.ToUInt16(Convert.ToDouble(.Rows(7)(3)) / ParameterArray_GC2111_R4(7, 5)), UInteger)
                ' Baud rate and parity (rows 8 and 9) go through lists 184 and 198. CInt rounds a
                ' fractional numeric cell half to even before the lookup, so a stored 2.5 is
                ' looked up as 2.
                frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(CInt(.Rows(8)(3)), 184)
                frmModule.cbParityBit.SelectedItem = GetStringFromInteger(CInt(.Rows(9)(3)), 198)
                ' Row 10 enables the block whose threshold, delay and duration follow in rows 11
                ' to 13.
                frmModule.chBtsEn.CheckState = CType(.Rows(10)(3), CheckState)
                ' There is no UInt16 step here, so a fractional quotient such as 12.5 is kept.
                frmModule.udBtsTh.Value = CType(Convert.ToDouble(.Rows(11)(3)) / ParameterArray_GC2111_R4(11, 5), Decimal)
                ' Unlike row 11, this quotient passes through Convert.ToUInt16, which rounds half
                ' to even. A stored 125 with a divisor of 10 gives 12.5 and shows as 12, while 135
                ' gives 13.5 and shows as 14.
                frmModule.udBtsDelay.Value = Convert.ToUInt16(Convert.ToDouble(.Rows(12)(3)) / ParameterArray_GC2111_R4(12, 5))
                ' Rounds the same way as row 12. A zero divisor makes the Double quotient
                ' infinite, Convert.ToUInt16 then throws OverflowException, and the load returns
                ' False.
                frmModule.udBtsDGDuratn.Value = Convert.ToUInt16(Convert.ToDouble(.Rows(13)(3)) / ParameterArray_GC2111_R4(13, 5))
                ' Row 14 is read as a CheckState, and the off and on durations for the same
                ' feature follow in rows 15 and 16. The cast value must be 0, 1 or 2.
                frmModule.cbCyclicDGMode.CheckState = CType(.Rows(14)(3), CheckState)
                ' The off and on durations use the same UInt16 rounding as rows 12 and 13, so a
                ' negative stored value throws instead of being clamped.
                frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(.Rows(15)(3)) / ParameterArray_GC2111_R4(15, 5))
                frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(.Rows(16)(3)) / ParameterArray_GC2111_R4(16, 5))
                ' Row 17 is the last fixed row before the night-mode start time, whose index is
                ' taken from NumberOfAuxiliaryStings rather than written out.
                frmModule.chNightModeEnable.CheckState = CType(.Rows(17)(3), CheckState)
                ' The row index comes from NumberOfAuxiliaryStings rather than a literal. Changing
                ' that value changes which row is read as the start time.
                NightModeStartTime = CType(.Rows(NumberOfAuxiliaryStings)(3), Integer)
                ' The start time is packed as HHMM. 1830 gives 1830 \ 100 = 18 hours and 1830 Mod
                ' 100 = 30 minutes.
                NightModeStartHour = NightModeStartTime \ 100
                ' VB's \ and Mod both truncate toward zero, so a negative packed value splits into
                ' two negative parts. -130 gives -1 hour and -30 minutes, which the next line
                ' turns into 22:30 on the previous day. NightModeStartTime, NightModeStartHour and
                ' NightModeStartMin are not declared in this method, so they keep these values
                ' after it returns.
                NightModeStartMin = NightModeStartTime Mod 100
                ' AddMinutes carries over, so a minute part above 59 moves into the next hour.
                ' 1275 gives 12:00 plus 75 minutes, which is 13:15.
                frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
                ' This value is used without a divisor, unlike its neighbours.
                frmModule.udNIghtModeOffDuration.Value = CType(.Rows(19)(3), Decimal)
                'Digital Inputs
                DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(CInt(.Rows(20)(3)), 27)
                ' Each digital input takes five consecutive rows in the same order: source (list
                ' 27), polarity (list 166), action (list 159), activation (list 55) and delay.
                ' Input A starts at row 20, so input k starts at row 20 + 5k, and the ninth input,
                ' I, ends at row 64.
                DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(21)(3)), 166)
                DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(CInt(.Rows(22)(3)), 159)
                DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(23)(3)), 55)
                DigitalInputs.udDIADelay.Value = Convert.ToDouble(.Rows(24)(3) / ParameterArray_GC2111_R4(24, 5))
                ' Input B repeats input A's five-row layout starting at row 25, with the same four
                ' list numbers.
                DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(CInt(.Rows(25)(3)), 27)
                DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(26)(3)), 166)
                DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(CInt(.Rows(27)(3)), 159)
                DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(28)(3)), 55)
                ' Input B's delay comes from row 29 and uses row 29's own divisor, the same
                ' pairing of value row and divisor index as at row 24.
                DigitalInputs.udDIBDelay.Value = Convert.ToDouble(.Rows(29)(3) / ParameterArray_GC2111_R4(29, 5))
                ' Input C occupies rows 30 to 34.
                DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(CInt(.Rows(30)(3)), 27)
                DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(31)(3)), 166)
                DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(CInt(.Rows(32)(3)), 159)
                DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(33)(3)), 55)
                DigitalInputs.udDICDelay.Value = Convert.ToDouble(.Rows(34)(3) / ParameterArray_GC2111_R4(34, 5))
                ' Input D occupies rows 35 to 39.
                DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(CInt(.Rows(35)(3)), 27)
                DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(36)(3)), 166)
                DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(CInt(.Rows(37)(3)), 159)
                DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(38)(3)), 55)
                DigitalInputs.udDIDDelay.Value = Convert.ToDouble(.Rows(39)(3) / ParameterArray_GC2111_R4(39, 5))
                ' Input E occupies rows 40 to 44, the last of the first group of five inputs.
                DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(CInt(.Rows(40)(3)), 27)
                DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(41)(3)), 166)
                DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(CInt(.Rows(42)(3)), 159)
                DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(43)(3)), 55)
                DigitalInputs.udDIEDelay.Value = Convert.ToDouble(.Rows(44)(3) / ParameterArray_GC2111_R4(44, 5))
                ' The second group begins with input F at row 45. The layout and list numbers are
                ' unchanged.
                DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(CInt(.Rows(45)(3)), 27)
                DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(46)(3)), 166)
                DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(CInt(.Rows(47)(3)), 159)
                DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(48)(3)), 55)
                DigitalInputs.udDI2FDelay.Value = Convert.ToDouble(.Rows(49)(3) / ParameterArray_GC2111_R4(49, 5))
                ' Input G occupies rows 50 to 54.
                DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(CInt(.Rows(50)(3)), 27)
                DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(51)(3)), 166)
                DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(CInt(.Rows(52)(3)), 159)
                DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(53)(3)), 55)
                DigitalInputs.udDI2GDelay.Value = Convert.ToDouble(.Rows(54)(3) / ParameterArray_GC2111_R4(54, 5))
                ' Input H occupies rows 55 to 59.
                DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(CInt(.Rows(55)(3)), 27)
                DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(56)(3)), 166)
                DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(CInt(.Rows(57)(3)), 159)
                DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(58)(3)), 55)
                DigitalInputs.udDI2HDelay.Value = Convert.ToDouble(.Rows(59)(3) / ParameterArray_GC2111_R4(59, 5))
                DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(CInt(.Rows(60)(3)), 27)
                DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(61)(3)), 166)
                DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(CInt(.Rows(62)(3)), 159)
                DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(63)(3)), 55)
                DigitalInputs.udDI2IDelay.Value = Convert.ToDouble(.Rows(64)(3) / ParameterArray_GC2111_R4(64, 5))

                ' Lubricating Oil Pressure Analog
                InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(CInt(.Rows(65)(3)), 65)
                ' After its source row at 65, the LOP analog block reuses the five-row
                ' digital-input layout in rows 66 to 70, with the same lists 27, 166, 159 and 55
                ' as the Digital Inputs screen.
                InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(CInt(.Rows(66)(3)), 27)
                InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(67)(3)), 166)
                InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(CInt(.Rows(68)(3)), 159)
                InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(CInt(.Rows(69)(3)), 55)
                InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(.Rows(70)(3) / ParameterArray_GC2111_R4(70, 5))
                ' Shutdown and warning each have an enable row followed by a threshold row (71/72
                ' and 73/74). As with the delays, each threshold quotient keeps its fraction.
                InputSensorCalib.chLOPShutDownEnable.CheckState = CType(.Rows(71)(3), CheckState)
                InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(.Rows(72)(3) / ParameterArray_GC2111_R4(72, 5))
                InputSensorCalib.chLOPLevelWarningEnable.CheckState = CType(.Rows(73)(3), CheckState)
                InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(.Rows(74)(3) / ParameterArray_GC2111_R4(74, 5))
                ' Row 75 ends the LOP settings. Rows 76 to 95 hold its ten calibration pairs,
                ' which the loop further down reads.
                InputSensorCalib.chOilAlarm.CheckState = CType(.Rows(75)(3), CheckState)
                'FLS
                InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(CInt(.Rows(96)(3)), 67)
                ' FLS follows its source row at 96 with the same five-row digital-input layout,
                ' here rows 97 to 101.
                InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(CInt(.Rows(97)(3)), 27)
                InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(98)(3)), 166)
                InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(CInt(.Rows(99)(3)), 159)
                InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(100)(3)), 55)
                InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(.Rows(101)(3) / ParameterArray_GC2111_R4(101, 5))

                ' Fuel shutdown and notification come as enable/threshold pairs at rows 102/103
                ' and 104/105, followed by capacity at row 106.
                InputSensorCalib.chFlsShutdownEnable.CheckState = CType(.Rows(102)(3), CheckState)
                InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(.Rows(103)(3) / ParameterArray_GC2111_R4(103, 5))
                InputSensorCalib.chFlsWarningEnable.CheckState = CType(.Rows(104)(3), CheckState)
                InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(.Rows(105)(3) / ParameterArray_GC2111_R4(105, 5))
                InputSensorCalib.udFuelCap.Value = Convert.ToDouble(.Rows(106)(3) / ParameterArray_GC2111_R4(106, 5))

                ' The theft alarm and its threshold are rows 107 and 108, and consumption is row
                ' 109. The loop's FLS calibration pairs begin at row 111.
                InputSensorCalib.chFuelTheftAlarm.CheckState = CType(.Rows(107)(3), CheckState)
                InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(.Rows(108)(3) / ParameterArray_GC2111_R4(108, 5))
                InputSensorCalib.udFuelConsumptn.Value = Convert.ToDouble(.Rows(109)(3) / ParameterArray_GC2111_R4(109, 5))
                'htw
                InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(CInt(.Rows(131)(3)), 68)
                ' The engine-temperature block has its source at row 131 and the digital-input
                ' layout at rows 132 to 136. Action (list 153) and threshold follow at 137 and
                ' 138, and its calibration pairs are rows 140 to 159.
                InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(CInt(.Rows(132)(3)), 27)
                InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(133)(3)), 166)
                InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(CInt(.Rows(134)(3)), 159)
                InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(CInt(.Rows(135)(3)), 55)
                InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(.Rows(136)(3) / ParameterArray_GC2111_R4(136, 5))
                InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(CInt(.Rows(137)(3)), 153)
                InputSensorCalib.udTempThres.Value = Convert.ToDouble(.Rows(138)(3) / ParameterArray_GC2111_R4(138, 5))
                ' Row 139 is the last engine-temperature setting read here before the S1 block at
                ' row 160.
                InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = CType(.Rows(139)(3), CheckState)
                'S1
                InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(CInt(.Rows(160)(3)), 75)
                ' S1 has the same shape starting at row 160. Its threshold, delay and duration
                ' rows run from 166 to 169, and its calibration pairs from 171 to 190.
                InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(CInt(.Rows(161)(3)), 27)
                InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(162)(3)), 166)
                InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(CInt(.Rows(163)(3)), 159)
                InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(164)(3)), 55)
                InputSensorCalib.udDIMDelay.Value = Convert.ToDouble(.Rows(165)(3) / ParameterArray_GC2111_R4(165, 5))
                InputSensorCalib.udS1ShelterHighThreshold.Value = Convert.ToDouble(.Rows(166)(3) / ParameterArray_GC2111_R4(166, 5))
                InputSensorCalib.udS1ShelterLowThreshold.Value = Convert.ToDouble(.Rows(167)(3) / ParameterArray_GC2111_R4(167, 5))
                InputSensorCalib.udS1ShelterMonitoringDelay.Value = Convert.ToDouble(.Rows(168)(3) / ParameterArray_GC2111_R4(168, 5))
                InputSensorCalib.udS1ShelterDGRunDuration.Value = Convert.ToDouble(.Rows(169)(3) / ParameterArray_GC2111_R4(169, 5))
                InputSensorCalib.chS1ShelterNotification.CheckState = CType(.Rows(170)(3), CheckState)
                'S2
                InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(CInt(.Rows(191)(3)), 63)
                ' The S2 block starts at row 191. It has the digital-input layout at 192 to 196,
                ' an action from list 154 at 197, a threshold at 198, a threshold type from list
                ' 203 at 199, and the circuit alarm at 200.
                InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(CInt(.Rows(192)(3)), 27)
                InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(193)(3)), 166)
                InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(CInt(.Rows(194)(3)), 159)
                InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(CInt(.Rows(195)(3)), 55)
                InputSensorCalib.udDINDelay.Value = Convert.ToDouble(.Rows(196)(3) / ParameterArray_GC2111_R4(196, 5))
                ' List 154 also serves the generator's over-current and overload actions at rows
                ' 320 and 333.
                InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(CInt(.Rows(197)(3)), 154)
                InputSensorCalib.udS2Threshold.Value = Convert.ToDouble(.Rows(198)(3) / ParameterArray_GC2111_R4(198, 5))
                InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(CInt(.Rows(199)(3)), 203)
                InputSensorCalib.chS2CktAlarm.CheckState = CType(.Rows(200)(3), CheckState)
                'LOP current
                InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(CInt(.Rows(221)(3)), 64)
                ' The LOP current block has its selection at row 221 from list 64 and the
                ' digital-input layout at 222 to 226. Shutdown and warning enable/threshold pairs
                ' follow at 227 to 230, the circuit alarm at 231, and calibration pairs at 232 to
                ' 251.
                InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(CInt(.Rows(222)(3)), 27)
                InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(223)(3)), 166)
                InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(CInt(.Rows(224)(3)), 159)
                InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(CInt(.Rows(225)(3)), 55)
                InputSensorCalib.udDIODelay.Value = Convert.ToDouble(.Rows(226)(3) / ParameterArray_GC2111_R4(226, 5))
                InputSensorCalib.chLOPCurShtEn.CheckState = CType(.Rows(227)(3), CheckState)
                InputSensorCalib.udLOPCurShtThresh.Value = Convert.ToDouble(.Rows(228)(3) / ParameterArray_GC2111_R4(228, 5))
                InputSensorCalib.chLOPCurWarnEn.CheckState = CType(.Rows(229)(3), CheckState)
                InputSensorCalib.udLOPCurWarnThresh.Value = Convert.ToDouble(.Rows(230)(3) / ParameterArray_GC2111_R4(230, 5))
                InputSensorCalib.chLOPCurCktAlarm.CheckState = CType(.Rows(231)(3), CheckState)
                ' S4
                InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(CInt(.Rows(252)(3)), 74)
                ' S4 has only its selection at row 252 and the five digital-input rows 253 to 257.
                ' No calibration pairs are loaded for it below.
                InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(CInt(.Rows(253)(3)), 27)
                InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(CInt(.Rows(254)(3)), 166)
                InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(CInt(.Rows(255)(3)), 159)
                InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(CInt(.Rows(256)(3)), 55)
                ' Row 257 is the last input row read before the loop. The output rows start right
                ' after, at 258.
                InputSensorCalib.udS4DigitalInputDelay.Value = Convert.ToDouble(.Rows(257)(3) / ParameterArray_GC2111_R4(257, 5))
                'temperature and resistive calibration
                For i As Integer = 0 To 9
                    ' The x values are rounded to UInt16 with no divisor. A negative value or one
                    ' above 65535 throws.
                    InputSensorCalib.tbETx(i).Text = CType(Convert.ToUInt16(Convert.ToDouble(.Rows(140 + 2 * i)(3))), String)
                    ' The ET and S1 y values have 273 subtracted instead of being divided, so a
                    ' stored 373 shows as 100.
                    InputSensorCalib.tbETy(i).Text = CType(Convert.ToDouble(.Rows(141 + 2 * i)(3)) - 273, String)
                    ' FLS x values come from the odd rows 111, 113 … 129 and y values from the
                    ' even row after each, so i = 9 reads rows 129 and 130.
                    InputSensorCalib.tbFLSx(i).Text = CType(Convert.ToUInt16(Convert.ToDouble(.Rows(111 + 2 * i)(3))), String)
                    ' The other y values use the divisor of their own row, 112 + 2i, not the x
                    ' row's divisor.
                    InputSensorCalib.tbFLSy(i).Text = CType(Convert.ToDouble(.Rows(112 + 2 * i)(3)) / ParameterArray_GC2111_R4(112 + 2 * i, 5), String)
                    ' LOP pairs start right after row 75: i = 0 reads rows 76 and 77, and i = 9
                    ' reads rows 94 and 95. Each pass writes one point of all six curves, so an
                    ' exception at i = 5 leaves points 0 to 4 of every curve loaded and the rest
                    ' unchanged.
                    InputSensorCalib.tbLOPx(i).Text = CType(Convert.ToUInt16(Convert.ToDouble(.Rows(76 + 2 * i)(3))), String)
                    InputSensorCalib.tbLOPy(i).Text = CType(Convert.ToDouble(.Rows(77 + 2 * i)(3)) / ParameterArray_GC2111_R4(77 + 2 * i, 5), String)
                    ' S1 x rows run from 171 to 189. Its y values use the same minus-273 rule as
                    ' the engine-temperature curve, not a divisor.
                    InputSensorCalib.tbS1x(i).Text = CType(Convert.ToUInt16(Convert.ToDouble(.Rows(171 + 2 * i)(3))), String)
                    InputSensorCalib.tbS1y(i).Text = CType(Convert.ToDouble(.Rows(172 + 2 * i)(3)) - 273, String)
                    ' S2 pairs occupy rows 201 to 220. For example, i = 4 reads x from row 209 and
                    ' y from row 210.
                    InputSensorCalib.tbS2x(i).Text = CType(Convert.ToUInt16(Convert.ToDouble(.Rows(201 + 2 * i)(3))), String)
                    InputSensorCalib.tbS2y(i).Text = CType(Convert.ToDouble(.Rows(202 + 2 * i)(3)) / ParameterArray_GC2111_R4(202 + 2 * i, 5), String)
                    ' LOP-current pairs occupy rows 232 to 251. All twelve text-box collections
                    ' indexed in this loop need at least ten entries, or the first index past the
                    ' end throws and the load returns False.
                    InputSensorCalib.tbLOPCurrx(i).Text = CType(Convert.ToUInt16(Convert.ToDouble(.Rows(232 + 2 * i)(3))), String)
                    InputSensorCalib.tbLOPCurry(i).Text = CType(Convert.ToDouble(.Rows(233 + 2 * i)(3)) / ParameterArray_GC2111_R4(233 + 2 * i, 5), String)
                Next i
                'outputs
                frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(CInt(.Rows(258)(3)), 123)
                ' Each digital output owns two adjacent rows, source then polarity, starting at
                ' 258. Output A uses 258 and 259, B uses 260 and 261, and cbDOPfcB uses 274 and
                ' 275. The sources are loaded first and the polarities after, but the row index
                ' alone decides the pairing.
                frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(CInt(.Rows(260)(3)), 123)
                frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(CInt(.Rows(262)(3)), 123)
                frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(CInt(.Rows(264)(3)), 123)
                frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(CInt(.Rows(266)(3)), 123)
                frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(CInt(.Rows(268)(3)), 123)
                frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(CInt(.Rows(270)(3)), 123)
                frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(CInt(.Rows(272)(3)), 123)
                frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(CInt(.Rows(274)(3)), 123)

                ' Polarities are the odd rows 259 to 275 and use list 167, not the input polarity
                ' list 166.
                frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(CInt(.Rows(259)(3)), 167)
                frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(CInt(.Rows(261)(3)), 167)
                frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(CInt(.Rows(263)(3)), 167)
                frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(CInt(.Rows(265)(3)), 167)
                frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(CInt(.Rows(267)(3)), 167)
                frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(CInt(.Rows(269)(3)), 167)
                frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(CInt(.Rows(271)(3)), 167)
                frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(CInt(.Rows(273)(3)), 167)
                frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(CInt(.Rows(275)(3)), 167)
                'Timers
                frmTimers.udCrankTime.Value = Convert.ToDouble(.Rows(276)(3) / ParameterArray_GC2111_R4(276, 5))
                ' Timer rows 276 to 293 each use their own divisor. A stored 50 with a divisor of
                ' 10 gives a Value of 5, and 55 gives 5.5.
                frmTimers.udCrankRest.Value = Convert.ToDouble(.Rows(277)(3) / ParameterArray_GC2111_R4(277, 5))
                frmTimers.udManStartDelay.Value = Convert.ToDouble(.Rows(278)(3) / ParameterArray_GC2111_R4(278, 5))
                frmTimers.udAutoStartDelay.Value = Convert.ToDouble(.Rows(279)(3) / ParameterArray_GC2111_R4(279, 5))
                frmTimers.udMonOn.Value = Convert.ToDouble(.Rows(280)(3) / ParameterArray_GC2111_R4(280, 5))
                frmTimers.udMainsTrans.Value = Convert.ToDouble(.Rows(281)(3) / ParameterArray_GC2111_R4(281, 5))
                frmTimers.udGenTrans.Value = Convert.ToDouble(.Rows(282)(3) / ParameterArray_GC2111_R4(282, 5))
                frmTimers.udWarmUpDelay.Value = Convert.ToDouble(.Rows(283)(3) / ParameterArray_GC2111_R4(283, 5))
                frmTimers.udReturnDelay.Value = Convert.ToDouble(.Rows(284)(3) / ParameterArray_GC2111_R4(284, 5))
                frmTimers.udCoolTime.Value = Convert.ToDouble(.Rows(285)(3) / ParameterArray_GC2111_R4(285, 5))
                ' Row 287 feeds udStopSol and row 286 feeds udFailStop, the reverse of the
                ' surrounding sequence. Swapping the indices would swap the two settings.
                frmTimers.udStopSol.Value = Convert.ToDouble(.Rows(287)(3) / ParameterArray_GC2111_R4(287, 5))
                frmTimers.udFailStop.Value = Convert.ToDouble(.Rows(286)(3) / ParameterArray_GC2111_R4(286, 5))
                ' After the swapped pair, the order runs in sequence again from row 288 to row
                ' 293.
                frmTimers.udTransTime.Value = Convert.ToDouble(.Rows(288)(3) / ParameterArray_GC2111_R4(288, 5))
                frmTimers.udPowerSave.Value = Convert.ToDouble(.Rows(289)(3) / ParameterArray_GC2111_R4(289, 5))
                frmTimers.udPageDisplay.Value = Convert.ToDouble(.Rows(290)(3) / ParameterArray_GC2111_R4(290, 5))
                frmTimers.udDeepSleep.Value = Convert.ToDouble(.Rows(291)(3) / ParameterArray_GC2111_R4(291, 5))
                frmTimers.udAudAlarm.Value = Convert.ToDouble(.Rows(292)(3) / ParameterArray_GC2111_R4(292, 5))
                frmTimers.udTestMode.Value = Convert.ToDouble(.Rows(293)(3) / ParameterArray_GC2111_R4(293, 5))
                'generator
                If .Rows(294)(3) = 1 Then
                    ' Only a stored 1 counts as Yes in this comparison. A 0, a 2 or any other
                    ' number selects No.
                    frmGenerator.rbAltFitYes.Checked = True
                    ' Both radio buttons are set on each path, so the pair ends with exactly one
                    ' checked whatever was selected before.
                    frmGenerator.rbAltFitNo.Checked = False
                Else
                    frmGenerator.rbAltFitYes.Checked = False
                    frmGenerator.rbAltFitNo.Checked = True
                End If
                ' The raw value is used as a list position rather than passed through
                ' GetStringFromInteger. A value at or above the item count, or below -1, throws
                ' and returns False. A value of -1 clears the selection.
                frmGenerator.cbPoles.SelectedIndex = CInt(.Rows(295)(3))
                ' List 194 also serves the mains system selector at row 340.
                frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(CInt(.Rows(296)(3)), 194)

                ' Load voltage and frequency keep fractional quotients. With a divisor of 10, a
                ' stored 2305 gives a Value of 230.5.
                frmGenerator.udLoadVolt.Value = Convert.ToDouble(.Rows(297)(3) / ParameterArray_GC2111_R4(297, 5))
                frmGenerator.udLoadFreq.Value = Convert.ToDouble(.Rows(298)(3) / ParameterArray_GC2111_R4(298, 5))
                frmGenerator.chAltPhRevDetection.CheckState = CType(.Rows(299)(3), CheckState)
                ' The generator phase-rotation action uses list 159, the same list as the
                ' digital-input actions.
                frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(CInt(.Rows(300)(3)), 159)


                ' Rows 301 and 302 are plain check states. The protection pairs that follow start
                ' at row 303.
                frmGenerator.cbLMAutoLoadTfr.CheckState = CType(.Rows(301)(3), CheckState)
                frmGenerator.chAltWaveDetection.CheckState = CType(.Rows(302)(3), CheckState)
                frmGenerator.chUVShut.CheckState = CType(.Rows(303)(3), CheckState)
                ' Protection settings come as enable/threshold pairs: under-voltage shutdown at
                ' 303/304 and warning at 305/306. Over-voltage, under-frequency and over-frequency
                ' follow in the same shape up to row 318.
                frmGenerator.udUVShutTh.Value = Convert.ToDouble(.Rows(304)(3) / ParameterArray_GC2111_R4(304, 5))
                frmGenerator.chUVWar.CheckState = CType(.Rows(305)(3), CheckState)
                frmGenerator.udUVWarTh.Value = Convert.ToDouble(.Rows(306)(3) / ParameterArray_GC2111_R4(306, 5))
                frmGenerator.chOVShut.CheckState = CType(.Rows(307)(3), CheckState)
                frmGenerator.udOVShutTh.Value = Convert.ToDouble(.Rows(308)(3) / ParameterArray_GC2111_R4(308, 5))
                frmGenerator.chOVWar.CheckState = CType(.Rows(309)(3), CheckState)
                frmGenerator.udOVWarTh.Value = Convert.ToDouble(.Rows(310)(3) / ParameterArray_GC2111_R4(310, 5))
                frmGenerator.chUFShut.CheckState = CType(.Rows(311)(3), CheckState)
                frmGenerator.udUFShutTh.Value = Convert.ToDouble(.Rows(312)(3) / ParameterArray_GC2111_R4(312, 5))
                frmGenerator.chUFWar.CheckState = CType(.Rows(313)(3), CheckState)
                frmGenerator.udUFWarTh.Value = Convert.ToDouble(.Rows(314)(3) / ParameterArray_GC2111_R4(314, 5))
                frmGenerator.chOFShut.CheckState = CType(.Rows(315)(3), CheckState)
                frmGenerator.udOFShutTh.Value = Convert.ToDouble(.Rows(316)(3) / ParameterArray_GC2111_R4(316, 5))
                frmGenerator.chOFWar.CheckState = CType(.Rows(317)(3), CheckState)
                frmGenerator.udOFWarTh.Value = Convert.ToDouble(.Rows(318)(3) / ParameterArray_GC2111_R4(318, 5))
                ' CT primary, over-current action, threshold, delay and calibration factor run in
                ' order from row 319 to row 323.
                frmGenerator.udCTPri.Value = Convert.ToDouble(.Rows(319)(3) / ParameterArray_GC2111_R4(319, 5))
                frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(CInt(.Rows(320)(3)), 154)
                frmGenerator.udOCTh.Value = Convert.ToDouble(.Rows(321)(3) / ParameterArray_GC2111_R4(321, 5))
                frmGenerator.udOCDelay.Value = Convert.ToDouble(.Rows(322)(3) / ParameterArray_GC2111_R4(322, 5))
                frmGenerator.udCTCalibFac.Value = Convert.ToDouble(.Rows(323)(3) / ParameterArray_GC2111_R4(323, 5))
                ' CT location comes from list 169. Fan-current monitoring starts at the next row,
                ' 325.
                frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(CInt(.Rows(324)(3)), 169)

                frmGenerator.chFanCurrMonEnable.CheckState = CType(.Rows(325)(3), CheckState)
                ' The fan CT ratio keeps a fractional quotient like the thresholds around it.
                frmGenerator.udFanCtRatio.Value = Convert.ToDouble(.Rows(326)(3) / ParameterArray_GC2111_R4(326, 5))
                ' Fan rows are interleaved threshold-then-action: high threshold is row 327 and
                ' high action 328, low threshold is 329 and low action 330. The row index, not the
                ' line order, decides which setting lands where.
                frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(CInt(.Rows(328)(3)), 159)
                frmGenerator.udFanHighThreshold.Value = Convert.ToDouble(.Rows(327)(3) / ParameterArray_GC2111_R4(327, 5))
                frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(CInt(.Rows(330)(3)), 159)
                frmGenerator.udFanLowThreshold.Value = Convert.ToDouble(.Rows(329)(3) / ParameterArray_GC2111_R4(329, 5))
                frmGenerator.udFanCurrDelay.Value = Convert.ToDouble(.Rows(331)(3) / ParameterArray_GC2111_R4(331, 5))
                ' The generator rating at row 332 sits between the fan block and the overload
                ' block.
                frmGenerator.udGenRate.Value = Convert.ToDouble(.Rows(332)(3) / ParameterArray_GC2111_R4(332, 5))

                ' Overload uses action list 154 at row 333, with its threshold and delay in rows
                ' 334 and 335.
                frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(CInt(.Rows(333)(3)), 154)
                frmGenerator.udLoadMonTh.Value = Convert.ToDouble(.Rows(334)(3) / ParameterArray_GC2111_R4(334, 5))
                frmGenerator.udOLDelay.Value = Convert.ToDouble(.Rows(335)(3) / ParameterArray_GC2111_R4(335, 5))

                ' Load unbalance uses list 159 for its action, unlike the overload action above.
                ' Its three rows end the generator section at 338.
                frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(CInt(.Rows(336)(3)), 159)
                frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(.Rows(337)(3) / ParameterArray_GC2111_R4(337, 5))
                frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(.Rows(338)(3) / ParameterArray_GC2111_R4(338, 5))
                'mains
                frmMains.chMainsMonEn.CheckState = CType(.Rows(339)(3), CheckState)
                ' Mains rows start at 339 with the monitoring enable, followed by the system type
                ' from list 194.
                frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(CInt(.Rows(340)(3)), 194)
                frmMains.cbMainsPhRevDetection.CheckState = CType(.Rows(341)(3), CheckState)
                ' Mains phase-rotation action uses list 156, while the generator's equivalent at
                ' row 300 uses 159.
                frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(CInt(.Rows(342)(3)), 156)
                frmMains.chUVEnable.CheckState = CType(.Rows(343)(3), CheckState)
                ' Each mains limit is a triple of enable, trip and return rows: under-voltage 343
                ' to 345, over-voltage 346 to 348, under-frequency 349 to 351 and over-frequency
                ' 352 to 354.
                frmMains.udUVTrip.Value = Convert.ToDouble(.Rows(344)(3) / ParameterArray_GC2111_R4(344, 5))
                frmMains.udUVReturn.Value = Convert.ToDouble(.Rows(345)(3) / ParameterArray_GC2111_R4(345, 5))
                frmMains.chOVEnable.CheckState = CType(.Rows(346)(3), CheckState)
                frmMains.udOVTrip.Value = Convert.ToDouble(.Rows(347)(3) / ParameterArray_GC2111_R4(347, 5))
                frmMains.udOVReturn.Value = Convert.ToDouble(.Rows(348)(3) / ParameterArray_GC2111_R4(348, 5))
                frmMains.chUFEnable.CheckState = CType(.Rows(349)(3), CheckState)
                frmMains.udUFTrip.Value = Convert.ToDouble(.Rows(350)(3) / ParameterArray_GC2111_R4(350, 5))
                frmMains.udUFReturn.Value = Convert.ToDouble(.Rows(351)(3) / ParameterArray_GC2111_R4(351, 5))
                frmMains.chOFEnable.CheckState = CType(.Rows(352)(3), CheckState)
                frmMains.udOFTrip.Value = Convert.ToDouble(.Rows(353)(3) / ParameterArray_GC2111_R4(353, 5))
                frmMains.udOFReturn.Value = Convert.ToDouble(.Rows(354)(3) / ParameterArray_GC2111_R4(354, 5))
                'engine
                frmEngine.udStartAttempts.Value = Convert.ToDouble(.Rows(355)(3))
                frmEngine.chDisOil.CheckState = CType(.Rows(356)(3), CheckState)
                frmEngine.udDisOilTh.Value = Convert.ToDouble(.Rows(357)(3) / ParameterArray_GC2111_R4(357, 5))
                frmEngine.chPresMonStartSwitch.CheckState = CType(.Rows(358)(3), CheckState)
                frmEngine.chPresMonStartSensor.CheckState = CType(.Rows(359)(3), CheckState)
                frmEngine.chDisOilSwitch.CheckState = CType(.Rows(360)(3), CheckState)
                frmEngine.udPresTranTime.Value = Convert.ToDouble(.Rows(361)(3) / ParameterArray_GC2111_R4(361, 5))
                frmEngine.udDisFreq.Value = Convert.ToDouble(.Rows(362)(3) / ParameterArray_GC2111_R4(362, 5))
                frmEngine.udDisSpeed.Value = Convert.ToDouble(.Rows(363)(3) / ParameterArray_GC2111_R4(363, 5))
                frmEngine.cbChrgAltVolten.CheckState = CType(.Rows(364)(3), CheckState)
                frmEngine.udChrgAltVoltThresh.Value = Convert.ToDouble(.Rows(365)(3) / ParameterArray_GC2111_R4(365, 5))
                ' The speed source comes from list 175. The tooth count that follows at row 367
                ' keeps any fractional quotient.
                frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(CInt(.Rows(366)(3)), 175)
                frmEngine.udTeeth.Value = Convert.ToDouble(.Rows(367)(3) / ParameterArray_GC2111_R4(367, 5))
                ' Under-speed has an enable row at 368. Over-speed, at rows 371 to 373, is read
                ' only as thresholds and a delay.
                frmEngine.chUSShut.CheckState = CType(.Rows(368)(3), CheckState)
                frmEngine.udUSShutTh.Value = Convert.ToDouble(.Rows(369)(3) / ParameterArray_GC2111_R4(369, 5))
                frmEngine.udUSShutDelay.Value = Convert.ToDouble(.Rows(370)(3) / ParameterArray_GC2111_R4(370, 5))
                frmEngine.udOSShutTh.Value = Convert.ToDouble(.Rows(371)(3) / ParameterArray_GC2111_R4(371, 5))
                frmEngine.udOSShutDelay.Value = Convert.ToDouble(.Rows(372)(3) / ParameterArray_GC2111_R4(372, 5))
                frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble(.Rows(373)(3) / ParameterArray_GC2111_R4(373, 5))
                ' Low battery, high battery and charging alternator share one layout of action
                ' (list 159), threshold and delay, across rows 374 to 382.
                frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(CInt(.Rows(374)(3)), 159)
                frmEngine.udLowBatTh.Value = Convert.ToDouble(.Rows(375)(3) / ParameterArray_GC2111_R4(375, 5))
                frmEngine.udLowBatDelay.Value = Convert.ToDouble(.Rows(376)(3) / ParameterArray_GC2111_R4(376, 5))
                frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(CInt(.Rows(377)(3)), 159)
                frmEngine.udHighBatTh.Value = Convert.ToDouble(.Rows(378)(3) / ParameterArray_GC2111_R4(378, 5))
                frmEngine.udHighBatDelay.Value = Convert.ToDouble(.Rows(379)(3) / ParameterArray_GC2111_R4(379, 5))
                frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(CInt(.Rows(380)(3)), 159)
                frmEngine.udCAFailTh.Value = Convert.ToDouble(.Rows(381)(3) / ParameterArray_GC2111_R4(381, 5))
                frmEngine.udCADelay.Value = Convert.ToDouble(.Rows(382)(3) / ParameterArray_GC2111_R4(382, 5))
                ' Pre-heat time, enable and temperature take rows 383 to 385. Row 386 is the last
                ' engine row.
                frmEngine.udPHTime.Value = Convert.ToDouble(.Rows(383)(3) / ParameterArray_GC2111_R4(383, 5))
                frmEngine.chPHTempEn.CheckState = CType(.Rows(384)(3), CheckState)
                frmEngine.udPHTemp.Value = Convert.ToDouble(.Rows(385)(3) / ParameterArray_GC2111_R4(385, 5))
                frmEngine.chAmbienttemp.CheckState = CType(.Rows(386)(3), CheckState)
                'maintenance
                Dim dateFormat As New System.Globalization.DateTimeFormatInfo
                'The dateFormat must be long, ie: dd/MM/yyyy to be grater than 2000, else, will be interpreted as 19/mm/yyyy
                dateFormat.ShortDatePattern = "dd/MM/yyyy"
                ' The separator is set explicitly so that the "/"-joined text below parses
                ' regardless of the machine's regional settings. The pattern makes the first part
                ' the day and the second the month.
                dateFormat.DateSeparator = "/"
                ' The maintenance action uses list 155 and the hours value comes from row 388. The
                ' due date is built from rows 389 to 391.
                frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(CInt(.Rows(387)(3)), 155)
                frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble(.Rows(388)(3) / ParameterArray_GC2111_R4(388, 5))
                ' Convert.ToUInt16 on the raw cells rounds half to even and throws for a negative
                ' value or one above 65535. A day, month or year like that ends the load here,
                ' before the date text is built.
                Dim serdueday As UInt16 = Convert.ToUInt16(.Rows(389)(3))
                Dim serduemonth As UInt16 = Convert.ToUInt16(.Rows(390)(3))
                Dim serdueyear As UInt16 = Convert.ToUInt16(.Rows(391)(3))
                ' The day, month and year are each divided and then turned into text. A non-whole
                ' quotient produces text such as "2.5", which fails to parse, so the load returns
                ' False.
                Dim serduedate As String = CType(Convert.ToDouble(.Rows(389)(3) / ParameterArray_GC2111_R4(389, 5)), String) + "/" + CType(Convert.ToDouble(.Rows(390)(3) / ParameterArray_GC2111_R4(390, 5)), String) + "/" + CType(Convert.ToDouble(.Rows(391)(3) / ParameterArray_GC2111_R4(391, 5)), String)
                ' A day that does not exist in the given month throws FormatException and returns
                ' False.
                frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(serduedate, dateFormat)
                Dim labelText As String
                labelText = String.Empty
                Dim tmpint As Integer = CInt(labelText.Length / 2)
                Dim ii As Integer
                ' The loop fills 18 slots, 0 to 17, so Aux_Inputs_Strings needs at least 18
                ' elements. Slots 0 to 16 hold input names and slot 17 holds the profile ID.
                For ii = 0 To 17
                    ' Each slot is reset to 20 spaces because the Remove/Insert centring below
                    ' depends on a field of exactly that width. Aux_Inputs_Strings keeps the
                    ' padded form; only the text boxes get trimmed text.
                    Aux_Inputs_Strings(ii) = "                    "
                    ' The row is 391 + ii + 2, so ii = 0 reads row 393 and ii = 17 reads row 410.
                    ' Row 392 is not read by this loop.
                    labelText = .Rows(391 + (ii + 2))(3).ToString()
                    ' Length / 2 is a Double, and CInt rounds it half to even, so odd lengths can
                    ' round either way: 5 gives 2 and 7 gives 4. A 7-character name therefore
                    ' starts at 10 - 4 = 6.
                    tmpint = CInt(labelText.Length / 2)
                    ' The name is centred in a 20-character field. Any name longer than 20
                    ' characters makes the start negative or the Remove count run past the field,
                    ' which throws and returns False. For example, 21 characters gives CInt(10.5)
                    ' = 10 under half-to-even rounding, start 0 and count 21.
                    tmpint = 10 - tmpint
                    ' Remove and then Insert of the same length keep the slot at exactly 20
                    ' characters. A 5-character name starts at 10 - 2 = 8 and fills columns 8 to
                    ' 12.
                    Aux_Inputs_Strings(ii) = Aux_Inputs_Strings(ii).ToString.Remove(tmpint, labelText.Length)
                    ' Insert puts the name back at the index Remove cleared. A 20-character name
                    ' gives 10 - 10 = 0 and fills the whole slot.
                    Aux_Inputs_Strings(ii) = Aux_Inputs_Strings(ii).ToString.Insert(tmpint, labelText)
                Next ii
                ' TrimEnd removes only the right padding, so a centred name keeps its leading
                ' spaces. "ABCDE" shows as eight spaces followed by ABCDE. An empty row gives 20
                ' spaces, which trims to an empty box.
                DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
                ' Slot k was read from row 393 + k, so this box shows row 394 and the box above
                ' shows row 393.
                DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
                DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
                DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
                DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
                DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
                DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
                DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
                DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()
                ' Slots 9 to 16 fill boxes on the sensor calibration screen rather than the
                ' digital inputs screen. Slot 9, from row 402, goes to tbDIFName.
                InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()
                InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd()
                InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd()
                InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd()
                InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd()
                InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd()
                ' Slot 15, from row 408, fills the S4 name box, and slot 16, from row 409, fills
                ' tbS2AuxName.
                InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd()
                InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd()
                'profile ID
                frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd()

                ' True is returned only after every control above has been assigned.
                Return True
            End With
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
