' Copies every setting from the configuration screens into column 0 of the shared
' Parameter_array_GC1031_R7 table and into the ten Aux_Inputs_Strings32 name slots. The screens
' covered are module, digital inputs, sensor calibration, outputs, timers, generator, mains,
' engine, maintenance and governor. Numeric boxes are multiplied by a scale factor read from
' column 5 and rounded to 16-bit integers, list boxes are stored as their index or as a number
' taken from the item text, and check boxes as their CheckState value. Column 5 has to be filled
' before this runs. Everything sits in one Try block, so the first bad entry stops the copy and
' yields False.
Partial Module M_GC1031__R7
    ''' <summary>
    ''' Take values from screens to Parameters array
    ''' </summary>
    ''' <returns>True if all values were taken from the screens, False on error</returns>
    Function FinaliseConfiguration_GC1031_R7() As Boolean
        ' Rows are written in order with no rollback. An exception partway through leaves the
        ' earlier rows updated and the later rows holding their old values, and the caller only
        ' sees False.
        Try
            ' i is only the loop counter for blanking the name strings near the end. The evstart
            ' variables hold the packed start times built further down.
            Dim i As UInt16
            Dim evstart1, evstart2, evstart As Integer
            evstart = 0
            evstart1 = 0
            evstart2 = 0

            'Module
            Parameter_array_GC1031_R7(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' Converting a CheckState gives its enum value: 0 for Unchecked, 1 for Checked and 2
            ' for Indeterminate. All the check-box rows below follow this same pattern.
            Parameter_array_GC1031_R7(1, 0) = System.Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)

            Parameter_array_GC1031_R7(2, 0) = System.Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC1031_R7(3, 0) = System.Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_GC1031_R7(4, 0) = System.Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            Parameter_array_GC1031_R7(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' This row is converted with ToInt16 and not ToUInt16, so it can hold a signed value.
            ' Decimal-to-integer conversion rounds to the nearest whole number, with ties going to
            ' the even number.
            Parameter_array_GC1031_R7(6, 0) = System.Convert.ToInt16(frmModule.udContrast.Value)

            Parameter_array_GC1031_R7(7, 0) = System.Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_GC1031_R7(8, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading numeric part of the text and returns 0 when there is none, so
            ' "12abc" gives 12 and "abc" gives 0. CInt then rounds the result, so a bad slave
            ' address becomes 0 instead of raising an error.
            Parameter_array_GC1031_R7(9, 0) = CInt(Val(frmModule.udMBSlave.Text))
            ' The row index comes from the NumberOfAuxiliaryStings1X constant instead of a
            ' literal, so changing that constant moves where this index is written.
            Parameter_array_GC1031_R7(NumberOfAuxiliaryStings1X, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC1031_R7(11, 0) = frmModule.cbParityBit.SelectedIndex

            'Other buttons
            Parameter_array_GC1031_R7(12, 0) = frmModule.cbexOption.SelectedIndex
            'Exercise
            Parameter_array_GC1031_R7(13, 0) = frmModule.cbCycl.SelectedIndex
            ' The stored value comes from the selected item's text through GetIntegerFromString,
            ' not from its position in the list. If nothing is selected, SelectedItem is Nothing
            ' and ToString throws, which ends the function with False.
            Parameter_array_GC1031_R7(14, 0) = GetIntegerFromString(frmModule.cbEvOcc.SelectedItem.ToString, 200)
            'if the Check =To week day= is selected	then put the selected index
            'if the Check =To Month date= then put the Iteger value 1-31 from the ndEvDay box
            If (frmModule.cbEvOcc.SelectedIndex = 0) Then
                ' Row 15 is shared by two meanings. When the first occurrence option is chosen it
                ' holds a weekday list index; otherwise it holds the day number from ndEvDay.
                Parameter_array_GC1031_R7(15, 0) = frmModule.cbEvDay.SelectedIndex
            Else
                Parameter_array_GC1031_R7(15, 0) = System.Convert.ToUInt16(frmModule.ndEvDay.Value)
            End If

            'Exercise Starting Time calculation in Hrs and Mins
            evstart = frmModule.dpStart.Value.Hour * 100 + frmModule.dpStart.Value.Minute
            ' The time is packed as hours times 100 plus minutes, so 14:35 becomes 1435. The
            ' largest value is 2359, which fits easily in UInt16.
            Parameter_array_GC1031_R7(16, 0) = System.Convert.ToUInt16(evstart)


            Parameter_array_GC1031_R7(17, 0) = System.Convert.ToUInt16(frmModule.chbECOcise.CheckState)
            Parameter_array_GC1031_R7(18, 0) = frmModule.cb45minBO.SelectedIndex
            'Exercise Starting Time #1 calculation in Hrs and Mins
            Parameter_array_GC1031_R7(19, 0) = frmModule.cbEvMon1.SelectedIndex
            ' Unlike row 15, this slot has no branch. Both the month-style index (row 19) and the
            ' day number (row 20) are always stored for the first extra exercise.
            Parameter_array_GC1031_R7(20, 0) = System.Convert.ToUInt16(frmModule.ndEvDay1.Value)
            evstart1 = frmModule.dpEvStart1.Value.Hour * 100 + frmModule.dpEvStart1.Value.Minute
            ' This uses the same hour*100+minute packing, so 06:05 is stored as 605.
            Parameter_array_GC1031_R7(21, 0) = System.Convert.ToUInt16(evstart1)
            'Exercise Starting Time #2 calculation in Hrs and Mins
            Parameter_array_GC1031_R7(22, 0) = frmModule.cbEvMon2.SelectedIndex
            Parameter_array_GC1031_R7(23, 0) = System.Convert.ToUInt16(frmModule.ndEvDay2.Value)
            ' The second extra exercise repeats the same three-row layout in rows 22 to 24.
            evstart2 = frmModule.dpEvStart2.Value.Hour * 100 + frmModule.dpEvStart2.Value.Minute
            Parameter_array_GC1031_R7(24, 0) = System.Convert.ToUInt16(evstart2)
            'DIG A
            Parameter_array_GC1031_R7(25, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 25)
            Parameter_array_GC1031_R7(26, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC1031_R7(27, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC1031_R7(28, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is multiplied by the factor in column 5 of the same row before rounding.
            ' For example, 2.5 with a factor of 10 stores 25. A negative product, or one above
            ' 65535, throws OverflowException and the function returns False.
            Parameter_array_GC1031_R7(29, 0) = System.Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R7(29, 5))
            'DIG B
            Parameter_array_GC1031_R7(30, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 25)
            Parameter_array_GC1031_R7(31, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC1031_R7(32, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC1031_R7(33, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC1031_R7(34, 0) = System.Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R7(34, 5))
            'DIG C
            Parameter_array_GC1031_R7(35, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 25)
            Parameter_array_GC1031_R7(36, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC1031_R7(37, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC1031_R7(38, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC1031_R7(39, 0) = System.Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R7(39, 5))
            'DIG D
            Parameter_array_GC1031_R7(40, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 25)
            Parameter_array_GC1031_R7(41, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC1031_R7(42, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC1031_R7(43, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC1031_R7(44, 0) = System.Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R7(44, 5))
            'DIG E
            Parameter_array_GC1031_R7(45, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 25)
            Parameter_array_GC1031_R7(46, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC1031_R7(47, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC1031_R7(48, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC1031_R7(49, 0) = System.Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R7(49, 5))

            ' The engine-temperature digital input uses the same five-row layout at rows 51 to 55.
            ' Row 50 is left for the analog source set further down.
            Parameter_array_GC1031_R7(51, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 25)
            Parameter_array_GC1031_R7(52, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC1031_R7(53, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC1031_R7(54, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC1031_R7(55, 0) = System.Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R7(55, 5))

            ' The H input uses rows 78 to 82. Row 77, just before it, is filled later with the
            ' fuel-level analog source.
            Parameter_array_GC1031_R7(78, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 25)
            Parameter_array_GC1031_R7(79, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC1031_R7(80, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC1031_R7(81, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC1031_R7(82, 0) = System.Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R7(82, 5))

            'Resistive Low Oil Pressure DI
            Parameter_array_GC1031_R7(113, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 25)
            Parameter_array_GC1031_R7(114, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC1031_R7(115, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC1031_R7(116, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC1031_R7(117, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R7(117, 5))

            'Analog Input Calibration
            Parameter_array_GC1031_R7(50, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            Parameter_array_GC1031_R7(77, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_GC1031_R7(112, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            Parameter_array_GC1031_R7(56, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            Parameter_array_GC1031_R7(83, 0) = System.Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' Thresholds are scaled like the delays. For example, 15.5 with a factor of 10 stores
            ' 155, so the value shown on screen is the stored number divided by the factor.
            Parameter_array_GC1031_R7(84, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R7(84, 5))
            Parameter_array_GC1031_R7(85, 0) = System.Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC1031_R7(86, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R7(86, 5))

            ' Fuel capacity and the fuel-theft threshold are each scaled by the factor in their
            ' own row's column 5.
            Parameter_array_GC1031_R7(87, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R7(87, 5))
            Parameter_array_GC1031_R7(88, 0) = System.Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC1031_R7(89, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R7(89, 5))
            Parameter_array_GC1031_R7(90, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_GC1031_R7(91, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            Parameter_array_GC1031_R7(118, 0) = System.Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_GC1031_R7(119, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R7(119, 5))
            Parameter_array_GC1031_R7(120, 0) = System.Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC1031_R7(121, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R7(121, 5))
            Parameter_array_GC1031_R7(122, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' Ten calibration points are written for each of three curves as x,y pairs. LOP points
            ' go to rows 123 to 142, engine-temperature points to rows 57 to 76, and fuel-level
            ' points to rows 92 to 111.
            For j As Integer = 0 To 9
                ' Integer.Parse accepts only whole numbers, so an x entry such as "1.5" or an
                ' empty box throws and ends the function with False.
                Parameter_array_GC1031_R7(123 + 2 * j, 0) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(j).Text))
                ' All ten y values use the factor stored in row 124, the first y row, not the
                ' factor of their own row. Double.Parse follows the current culture's decimal
                ' separator.
                Parameter_array_GC1031_R7(124 + 2 * j, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(j).Text) * Parameter_array_GC1031_R7(124, 5))
                Parameter_array_GC1031_R7(57 + 2 * j, 0) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(j).Text))
                ' Temperatures are not scaled; 273 is added instead. So 25 is stored as 298 and
                ' -40 as 233. ToInt16 keeps the sign if the result is still below zero.
                Parameter_array_GC1031_R7(58 + 2 * j, 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(j).Text) + 273)
                Parameter_array_GC1031_R7(92 + 2 * j, 0) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(j).Text))
                ' Fuel-level y values all share the factor from row 93, the first y row of that
                ' curve.
                Parameter_array_GC1031_R7(93 + 2 * j, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(j).Text) * Parameter_array_GC1031_R7(93, 5))
            Next

            'S4 CALIBRATION
            Parameter_array_GC1031_R7(143, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' As with the other inputs, the source value is read from the selected item's text, so
            ' an empty selection ends the function with False.
            Parameter_array_GC1031_R7(144, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 25)
            Parameter_array_GC1031_R7(145, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC1031_R7(146, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC1031_R7(147, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_GC1031_R7(148, 0) = System.Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R7(148, 5))
            Parameter_array_GC1031_R7(149, 0) = System.Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            Parameter_array_GC1031_R7(150, 0) = System.Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R7(119, 5))
            Parameter_array_GC1031_R7(151, 0) = System.Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            Parameter_array_GC1031_R7(152, 0) = System.Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R7(121, 5))
            ' The circuit-fault action is stored as a list index like the other action rows.
            Parameter_array_GC1031_R7(153, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            ' The selected item's text picks one of three ways to fill the S4 curve in rows 154 to
            ' 173. The text must match exactly; any other choice falls through to fixed values.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor") Then
                For k As Integer = 0 To 9
                    ' In the 4-20mA case, x uses row 154's factor and y uses row 155's factor for
                    ' all ten pairs, both stored as signed 16-bit values.
                    Parameter_array_GC1031_R7(154 + 2 * k, 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(k).Text) * Parameter_array_GC1031_R7(154, 5))
                    Parameter_array_GC1031_R7(155 + 2 * k, 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(k).Text) * Parameter_array_GC1031_R7(155, 5))
                Next
            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor") Then
                For k As Integer = 0 To 9
                    ' In the 0-5V case, x is multiplied by a fixed 10 and not by a column 5
                    ' factor, so 2.5 is stored as 25. The y values still use row 155's factor.
                    Parameter_array_GC1031_R7(154 + 2 * k, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(k).Text) * 10)
                    Parameter_array_GC1031_R7(155 + 2 * k, 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(k).Text) * Parameter_array_GC1031_R7(155, 5))
                Next
            Else
                For k As Integer = 0 To 9
                    ' For any other sensor type, the ten pairs are overwritten with the constants
                    ' 40 and 100, and whatever is in the S4 text boxes is ignored.
                    Parameter_array_GC1031_R7(154 + 2 * k, 0) = 40
                    Parameter_array_GC1031_R7(155 + 2 * k, 0) = 100
                Next
            End If

            'DO A
            Parameter_array_GC1031_R7(174, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 109)
            Parameter_array_GC1031_R7(175, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            'DO B
            Parameter_array_GC1031_R7(176, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 109)
            Parameter_array_GC1031_R7(177, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            'DO C
            Parameter_array_GC1031_R7(178, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 109)
            Parameter_array_GC1031_R7(179, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            'DO D
            Parameter_array_GC1031_R7(180, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 109)
            Parameter_array_GC1031_R7(181, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            'DO E
            Parameter_array_GC1031_R7(182, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 109)
            Parameter_array_GC1031_R7(183, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            'DO F
            Parameter_array_GC1031_R7(184, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 109)
            Parameter_array_GC1031_R7(185, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            ' Each timer in rows 186 to 203 is scaled by its own row's column 5 factor. For
            ' example, a crank time of 5 with a factor of 1 stores 5.
            Parameter_array_GC1031_R7(186, 0) = System.Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R7(186, 5))
            Parameter_array_GC1031_R7(187, 0) = System.Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R7(187, 5))
            Parameter_array_GC1031_R7(188, 0) = System.Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R7(188, 5))
            ' A timer whose scaled value exceeds 65535 throws here, so very large timer entries
            ' make the whole function return False.
            Parameter_array_GC1031_R7(189, 0) = System.Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R7(189, 5))
            Parameter_array_GC1031_R7(190, 0) = System.Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1031_R7(190, 5))
            Parameter_array_GC1031_R7(191, 0) = System.Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R7(191, 5))
            Parameter_array_GC1031_R7(192, 0) = System.Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R7(192, 5))
            Parameter_array_GC1031_R7(193, 0) = System.Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R7(193, 5))
            Parameter_array_GC1031_R7(194, 0) = System.Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R7(194, 5))
            Parameter_array_GC1031_R7(195, 0) = System.Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R7(195, 5))
            Parameter_array_GC1031_R7(196, 0) = System.Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1031_R7(196, 5))
            Parameter_array_GC1031_R7(197, 0) = System.Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1031_R7(197, 5))
            Parameter_array_GC1031_R7(198, 0) = System.Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1031_R7(198, 5))
            Parameter_array_GC1031_R7(199, 0) = System.Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R7(199, 5))
            Parameter_array_GC1031_R7(200, 0) = System.Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R7(200, 5))

            ' The deep-sleep and audible-alarm timers use the same scaling even though they sit
            ' apart in the code.
            Parameter_array_GC1031_R7(201, 0) = System.Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R7(201, 5))

            Parameter_array_GC1031_R7(202, 0) = System.Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R7(202, 5))
            Parameter_array_GC1031_R7(203, 0) = System.Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1031_R7(203, 5))

            ' Row 204 is written only when exactly one of the two option buttons is checked. If
            ' both or neither are checked, the row keeps whatever value it held before this call.
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                Parameter_array_GC1031_R7(204, 0) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                Parameter_array_GC1031_R7(204, 0) = 0
            End If

            ' The pole count and AC system are stored as list indexes, so the order of items in
            ' these lists sets the stored codes.
            Parameter_array_GC1031_R7(205, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_GC1031_R7(206, 0) = frmGenerator.cbACSys.SelectedIndex
            ' Voltage and frequency settings are scaled before rounding. For example, 230 V with a
            ' factor of 10 stores 2300.
            Parameter_array_GC1031_R7(207, 0) = System.Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R7(207, 5))
            Parameter_array_GC1031_R7(208, 0) = System.Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R7(208, 5))
            Parameter_array_GC1031_R7(209, 0) = System.Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC1031_R7(210, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_GC1031_R7(211, 0) = System.Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_GC1031_R7(212, 0) = System.Convert.ToUInt16(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R7(212, 5))
            Parameter_array_GC1031_R7(213, 0) = System.Convert.ToUInt16(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R7(213, 5))
            Parameter_array_GC1031_R7(214, 0) = System.Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Each protection has an enable flag followed by a scaled threshold. Under/over
            ' voltage and frequency occupy rows 214 to 229 in shutdown/warning pairs.
            Parameter_array_GC1031_R7(215, 0) = System.Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R7(215, 5))
            Parameter_array_GC1031_R7(216, 0) = System.Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' The warning threshold is scaled by the factor kept in the shutdown threshold's row,
            ' row 215.
            Parameter_array_GC1031_R7(217, 0) = System.Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R7(215, 5))

            Parameter_array_GC1031_R7(218, 0) = System.Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC1031_R7(219, 0) = System.Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R7(219, 5))
            Parameter_array_GC1031_R7(220, 0) = System.Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            ' Over-voltage warning and shutdown thresholds share the factor from row 219.
            Parameter_array_GC1031_R7(221, 0) = System.Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R7(219, 5))

            Parameter_array_GC1031_R7(222, 0) = System.Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC1031_R7(223, 0) = System.Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R7(223, 5))
            Parameter_array_GC1031_R7(224, 0) = System.Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            ' Both frequency warning thresholds reuse their shutdown row's factor, 223 and 227.
            Parameter_array_GC1031_R7(225, 0) = System.Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R7(223, 5))
            Parameter_array_GC1031_R7(226, 0) = System.Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC1031_R7(227, 0) = System.Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R7(227, 5))
            Parameter_array_GC1031_R7(228, 0) = System.Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC1031_R7(229, 0) = System.Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R7(227, 5))
            ' Current and load settings follow the same pattern as above: actions as list indexes,
            ' thresholds and delays scaled by their own row's factor.
            Parameter_array_GC1031_R7(230, 0) = System.Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R7(230, 5))
            Parameter_array_GC1031_R7(231, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_GC1031_R7(232, 0) = System.Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R7(232, 5))
            Parameter_array_GC1031_R7(233, 0) = System.Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R7(233, 5))
            Parameter_array_GC1031_R7(234, 0) = frmGenerator.cbCTLocation.SelectedIndex
            Parameter_array_GC1031_R7(235, 0) = System.Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R7(235, 5))
            Parameter_array_GC1031_R7(236, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_GC1031_R7(237, 0) = System.Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R7(237, 5))
            Parameter_array_GC1031_R7(238, 0) = System.Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R7(238, 5))
            ' Load unbalance takes three rows: action index, scaled threshold, scaled delay.
            Parameter_array_GC1031_R7(239, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_GC1031_R7(240, 0) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R7(240, 5))
            Parameter_array_GC1031_R7(241, 0) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R7(241, 5))
            Parameter_array_GC1031_R7(242, 0) = System.Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_GC1031_R7(243, 0) = System.Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R7(243, 5))

            ' The mains monitoring enable, system type and phase-rotation settings fill rows 244
            ' to 247.
            Parameter_array_GC1031_R7(244, 0) = System.Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            Parameter_array_GC1031_R7(245, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_GC1031_R7(246, 0) = System.Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_GC1031_R7(247, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex

            ' Each mains protection is one enable row followed by a trip and return pair:
            ' under-voltage in 248 to 250, over-voltage in 251 to 253, under-frequency in 254 to
            ' 256 and over-frequency in 257 to 259.
            Parameter_array_GC1031_R7(248, 0) = System.Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_GC1031_R7(249, 0) = System.Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1031_R7(250, 5))
            Parameter_array_GC1031_R7(250, 0) = System.Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1031_R7(249, 5))

            Parameter_array_GC1031_R7(251, 0) = System.Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_GC1031_R7(252, 0) = System.Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1031_R7(253, 5))
            Parameter_array_GC1031_R7(253, 0) = System.Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1031_R7(252, 5))

            Parameter_array_GC1031_R7(254, 0) = System.Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_GC1031_R7(255, 0) = System.Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1031_R7(256, 5))
            Parameter_array_GC1031_R7(256, 0) = System.Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1031_R7(255, 5))

            Parameter_array_GC1031_R7(257, 0) = System.Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_GC1031_R7(258, 0) = System.Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1031_R7(259, 5))
            Parameter_array_GC1031_R7(259, 0) = System.Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1031_R7(258, 5))

            'Engine
            Parameter_array_GC1031_R7(260, 0) = System.Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R7(260, 5))   'Start Attempts
            Parameter_array_GC1031_R7(261, 0) = System.Convert.ToUInt16(frmEngine.chDisOil.CheckState)                                           'Disconnect Oil and Cranking check box
            Parameter_array_GC1031_R7(262, 0) = System.Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R7(262, 5)) 'Disconnect Oil and Cranking
            Parameter_array_GC1031_R7(263, 0) = System.Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)                          'Use the start swicth for pressure monitoring
            Parameter_array_GC1031_R7(264, 0) = System.Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)             'Use the engine pressure sensor
            Parameter_array_GC1031_R7(265, 0) = System.Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)           'Disconnecting the oil pemp using the oil switch input
            Parameter_array_GC1031_R7(266, 0) = System.Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R7(266, 5))       'Cranking to oil pressure transition time
            'speed
            Parameter_array_GC1031_R7(267, 0) = System.Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R7(267, 5))
            Parameter_array_GC1031_R7(268, 0) = System.Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R7(268, 5))
            Parameter_array_GC1031_R7(269, 0) = System.Convert.ToUInt16(frmEngine.udEngMinAlterVolt.Value * Parameter_array_GC1031_R7(269, 5))
            ' Speed sensing is chosen by list index. The tooth count is stored as its scaled value
            ' and not as a raw integer.
            Parameter_array_GC1031_R7(270, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_GC1031_R7(271, 0) = System.Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1031_R7(271, 5))
            Parameter_array_GC1031_R7(272, 0) = System.Convert.ToUInt16(frmEngine.chUSShut.CheckState)    'under speed Shutdown check box
            Parameter_array_GC1031_R7(273, 0) = System.Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R7(273, 5))  'under speed Shutdown Threshold
            'under speed Shutdown Delay
            Parameter_array_GC1031_R7(274, 0) = System.Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R7(274, 5))
            Parameter_array_GC1031_R7(275, 0) = System.Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R7(275, 5))           'overSpeed Shutdown Threshold
            Parameter_array_GC1031_R7(276, 0) = System.Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R7(276, 5))        'overSpeed Shutdown Delay
            Parameter_array_GC1031_R7(277, 0) = System.Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R7(277, 5)) '2 overSpeed Shutdown Threshold
            ' Each battery limit is stored as action index, scaled threshold and scaled delay. For
            ' example, a threshold of 10.5 with a factor of 10 stores 105.
            Parameter_array_GC1031_R7(278, 0) = frmEngine.cbLowBatAction.SelectedIndex    'Low Battery Action
            Parameter_array_GC1031_R7(279, 0) = System.Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R7(279, 5))  'Low Battery Action Threshold
            Parameter_array_GC1031_R7(280, 0) = System.Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R7(280, 5))   'Low Battery Action Delay
            Parameter_array_GC1031_R7(281, 0) = frmEngine.cbHighBatAction.SelectedIndex     'High Battery Action
            Parameter_array_GC1031_R7(282, 0) = System.Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R7(282, 5))     'High Battery Action Threshold
            Parameter_array_GC1031_R7(283, 0) = System.Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R7(283, 5))   'High Battery Action Delay


            '=====================MAINTENANCE=========================================================================================
            Parameter_array_GC1031_R7(284, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            Parameter_array_GC1031_R7(285, 0) = System.Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R7(285, 5))
            ' The due date is split into day, month and year, each scaled by its own row's factor.
            ' A year multiplied by a factor above 1 could exceed 65535 and throw.
            Parameter_array_GC1031_R7(286, 0) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R7(286, 5))
            Parameter_array_GC1031_R7(287, 0) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R7(287, 5))
            Parameter_array_GC1031_R7(288, 0) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R7(288, 5))


            '===============================================GOVERNOR ===========================================
            Parameter_array_GC1031_R7(289, 0) = frmGovernor.cbGovActApp.SelectedIndex
            Parameter_array_GC1031_R7(290, 0) = System.Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R7(290, 5))
            Parameter_array_GC1031_R7(291, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC1031_R7(292, 0) = System.Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R7(292, 5))
            Parameter_array_GC1031_R7(293, 0) = System.Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R7(293, 5))
            Parameter_array_GC1031_R7(294, 0) = System.Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R7(294, 5))
            Parameter_array_GC1031_R7(295, 0) = System.Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R7(295, 5))
            Parameter_array_GC1031_R7(296, 0) = System.Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R7(296, 5))
            Parameter_array_GC1031_R7(297, 0) = System.Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R7(297, 5))
            ' The PID gains become integers only through their factor. For example, a gain of 0.25
            ' with a factor of 100 stores 25, while a factor of 1 would round it to 0.
            Parameter_array_GC1031_R7(298, 0) = System.Convert.ToUInt16(frmGovernor.udkp.Value * Parameter_array_GC1031_R7(298, 5))
            Parameter_array_GC1031_R7(299, 0) = System.Convert.ToUInt16(frmGovernor.udki.Value * Parameter_array_GC1031_R7(299, 5))
            Parameter_array_GC1031_R7(300, 0) = System.Convert.ToUInt16(frmGovernor.udkd.Value * Parameter_array_GC1031_R7(300, 5))
            Parameter_array_GC1031_R7(301, 0) = System.Convert.ToUInt16(frmGovernor.chColdSwEn.CheckState)
            Parameter_array_GC1031_R7(302, 0) = System.Convert.ToUInt16(frmGovernor.udColdSwAngle.Value * Parameter_array_GC1031_R7(302, 5))
            Parameter_array_GC1031_R7(303, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_GC1031_R7(304, 0) = System.Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R7(304, 5))
            Parameter_array_GC1031_R7(305, 0) = System.Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R7(305, 5))
            Parameter_array_GC1031_R7(306, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R7(306, 5))
            Parameter_array_GC1031_R7(307, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R7(307, 5))
            Parameter_array_GC1031_R7(308, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R7(308, 5))
            Parameter_array_GC1031_R7(309, 0) = System.Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R7(309, 5))
            Parameter_array_GC1031_R7(310, 0) = System.Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R7(310, 5))
            Parameter_array_GC1031_R7(311, 0) = System.Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R7(311, 5))
            Parameter_array_GC1031_R7(312, 0) = System.Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R7(312, 5))
            Parameter_array_GC1031_R7(313, 0) = System.Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R7(313, 5))


            'Digital input A Name
            For i = 0 To 9
                Aux_Inputs_Strings32(i) = "                                "
            Next i
            ' VB's / returns a Double that is converted back to Integer. When the blank is 32
            ' spaces long, s1 becomes 16 and then 16 - 16 = 0, so the name starts at the first
            ' character.
            Dim s1 As Integer = Aux_Inputs_Strings32(0).ToString.Length / 2
            s1 = 16 - s1
            ' Exactly as many blanks are removed as the name has characters, so after the insert
            ' the string keeps its original length. For example, "Fuel" with s1 = 0 gives "Fuel"
            ' followed by 28 spaces. A name longer than the blank makes Remove throw, and the
            ' function returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(s1, DigitalInputs.tbDIAName.Text.Length)
            ' Inserting at the same position s1 puts the name where the blanks were removed. Any
            ' unused positions stay as trailing spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(s1, DigitalInputs.tbDIAName.Text)

            'Digital input B Name
            s1 = Aux_Inputs_Strings32(1).ToString.Length / 2
            s1 = 16 - s1
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(s1, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(s1, DigitalInputs.tbDIBName.Text)

            'Digital input C Name
            s1 = Aux_Inputs_Strings32(2).ToString.Length / 2
            s1 = 16 - s1
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(s1, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(s1, DigitalInputs.tbDICName.Text)

            'Digital input D Name
            s1 = Aux_Inputs_Strings32(3).ToString.Length / 2
            s1 = 16 - s1
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(s1, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(s1, DigitalInputs.tbDIDName.Text)

            'Digital input E Name
            s1 = Aux_Inputs_Strings32(4).ToString.Length / 2
            s1 = 16 - s1
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(s1, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(s1, DigitalInputs.tbDIEName.Text)


            'GGE LOP NAME
            s1 = Aux_Inputs_Strings32(5).ToString.Length / 2
            s1 = 16 - s1
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(s1, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(s1, InputSensorCalib.tbDIFName.Text)

            'GGE ET NAME
            s1 = Aux_Inputs_Strings32(6).ToString.Length / 2
            s1 = 16 - s1
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(s1, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(s1, InputSensorCalib.tbEngTempDIName.Text)

            'GGE HWT NAME
            s1 = Aux_Inputs_Strings32(7).ToString.Length / 2
            s1 = 16 - s1
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(s1, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(s1, InputSensorCalib.tbDIHName.Text)


            'S4 Name
            s1 = Aux_Inputs_Strings32(8).ToString.Length / 2
            s1 = 16 - s1
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(s1, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(s1, InputSensorCalib.tbS4DigitalInputName.Text)

            'Module -> Profile Name
            s1 = Aux_Inputs_Strings32(9).ToString.Length / 2
            s1 = 16 - s1
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(s1, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(s1, frmModule.tbProfileId.Text)


            ' Reaching this line means every row and all ten name slots were written without an
            ' exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded. The caller cannot tell which entry failed, and rows
            ' written before the failure keep their new values.
            Return False
        End Try

    End Function

End Module
