Partial Module M_GC1211__R8

#Region "To Write Config from GUI To xml file "

    'GC1211-R8
    Public Function FinaliseConfiguration_GC1211R8() As Boolean

        ' loopNum drives only the loop that resets the ten name slots, and its unsigned 16-bit
        ' range easily covers 0 to 9.
        Dim loopNum As UInt16
        ' ConfigSerialNum holds the serial number text returned by StringPadding. The loop that
        ' stores its characters reads exactly its first 12 characters.
        Dim ConfigSerialNum As String
        ' startColumn is the insert position shared by all ten name blocks. Each block recomputes
        ' it from the slot it is about to fill, so no value carries over from one block to the
        ' next.
        Dim startColumn As Integer


        ' Copies every screen value into column 0 of ParameterArray_GC1211_R8 and the ten input
        ' names into Aux_Inputs_Strings. It returns True only when every step succeeds, and False
        ' on the first exception.
        Try

            ' Rows 0 and 3 get the fixed values 1 and 0, whatever the screens show.
            ParameterArray_GC1211_R8(0, 0) = 1

            ' SelectedIndex is the position in the list, so reordering the list items changes the
            ' stored codes. It is -1 when nothing is selected.
            ParameterArray_GC1211_R8(1, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate. A
            ' three-state box left indeterminate therefore stores 2, in this and every other
            ' checkbox row.
            ParameterArray_GC1211_R8(2, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ParameterArray_GC1211_R8(3, 0) = 0
            ' Row 4 stores the CheckState code, not a Boolean, so its value is 0, 1 or 2 rather
            ' than True or False.
            ParameterArray_GC1211_R8(4, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Contrast is converted to a signed Int16, so a negative up-down value is stored
            ' rather than rejected.
            ParameterArray_GC1211_R8(5, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            ParameterArray_GC1211_R8(6, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ParameterArray_GC1211_R8(7, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads only the leading numeric part of the text and returns 0 for text that does
            ' not start with a number, so this row never raises an exception.
            ParameterArray_GC1211_R8(8, 0) = Val(frmModule.udMBSlave.Text)
            ParameterArray_GC1211_R8(9, 0) = frmModule.cbMBBaudrate.SelectedIndex


            ' SelectedItem is Nothing when no entry is chosen, and calling ToString on it throws
            ' NullReferenceException, ending in a False result. This applies to every row filled
            ' through GetIntegerFromString.
            ParameterArray_GC1211_R8(10, 0) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 153)
            ' Column 0 of a row receives the value and column 5 holds its scale factor, which this
            ' function reads but never writes. Convert.ToUInt16 rounds to the nearest integer,
            ' with halves going to the even one, so a scaled result of 2.5 is stored as 2 and 3.5
            ' as 4. A negative result or one above 65535 throws OverflowException.
            ParameterArray_GC1211_R8(11, 0) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * ParameterArray_GC1211_R8(11, 5))
            ParameterArray_GC1211_R8(12, 0) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)
            ' Rows 13 to 15 mirror rows 10 to 12 for temperature. The action comes from the list
            ' text with the same second argument, 153. The threshold is scaled by row 14's own
            ' factor, and a checkbox follows.
            ParameterArray_GC1211_R8(13, 0) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 153)   'Alarm
            ' For example, if row 14's factor is 10 and udTempThres shows 95.5, the product 955 is
            ' stored. A factor of 1 would store 96, because 95.5 rounds to the even integer.
            ParameterArray_GC1211_R8(14, 0) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC1211_R8(14, 5))
            ParameterArray_GC1211_R8(15, 0) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            ' The analog LOP resistive input can be set to "Fuel Level", and the text is compared
            ' without regard to case. In that mode rows 16 to 24 come from the An3 controls
            ' instead of the fuel sender controls. The same test is repeated for row 61 and twice
            ' inside the curve loop, so all four places must change together.
            If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                ' Both branches write exactly rows 16 to 24, so all nine rows are refreshed
                ' whichever mode is chosen. Only the controls they read differ.
                ParameterArray_GC1211_R8(16, 0) = Convert.ToUInt16(InputSensorCalib.chLFLAn3ShDn.CheckState)
                ParameterArray_GC1211_R8(17, 0) = Convert.ToUInt16(InputSensorCalib.udLFLAn3ShThresh.Value * ParameterArray_GC1211_R8(17, 5))
                ParameterArray_GC1211_R8(18, 0) = Convert.ToUInt16(InputSensorCalib.ChAn3LoFlLvlNotEn.CheckState)
                ' Row 19 is scaled with row 17's factor, not its own, so the notification
                ' threshold shares the factor of the threshold in row 17. The Else branch does the
                ' same.
                ParameterArray_GC1211_R8(19, 0) = Convert.ToUInt16(InputSensorCalib.UdAn3NotiThresh.Value * ParameterArray_GC1211_R8(17, 5))
                ParameterArray_GC1211_R8(20, 0) = Convert.ToUInt16(InputSensorCalib.UdAn3FlTankCap.Value * ParameterArray_GC1211_R8(20, 5))
                ParameterArray_GC1211_R8(21, 0) = Convert.ToUInt16(InputSensorCalib.ChAn3FlTheftWarnEn.CheckState)
                ParameterArray_GC1211_R8(22, 0) = Convert.ToUInt16(InputSensorCalib.UdAn3FlThrftThresh.Value * ParameterArray_GC1211_R8(22, 5))
                ' In fuel level mode the pump start and stop thresholds come from the udLOPFUEL
                ' controls rather than from udPumpStrThresh and udPumpStopThresh.
                ParameterArray_GC1211_R8(23, 0) = Convert.ToUInt16(InputSensorCalib.udLOPFUELpumpstr.Value * ParameterArray_GC1211_R8(23, 5))
                ParameterArray_GC1211_R8(24, 0) = Convert.ToUInt16(InputSensorCalib.udLOPFUELpumpstop.Value * ParameterArray_GC1211_R8(24, 5))
            Else
                ParameterArray_GC1211_R8(16, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
                ParameterArray_GC1211_R8(17, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC1211_R8(17, 5))
                ParameterArray_GC1211_R8(18, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
                ParameterArray_GC1211_R8(19, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC1211_R8(17, 5))
                ParameterArray_GC1211_R8(20, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC1211_R8(20, 5))
                ParameterArray_GC1211_R8(21, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
                ParameterArray_GC1211_R8(22, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC1211_R8(22, 5))
                ParameterArray_GC1211_R8(23, 0) = Convert.ToUInt16(InputSensorCalib.udPumpStrThresh.Value * ParameterArray_GC1211_R8(23, 5))
                ParameterArray_GC1211_R8(24, 0) = Convert.ToUInt16(InputSensorCalib.udPumpStopThresh.Value * ParameterArray_GC1211_R8(24, 5))
            End If
            ' Rows 25 and 26 are written after the If, so the sensor voltage limits come from the
            ' same two controls in both modes.
            ParameterArray_GC1211_R8(25, 0) = Convert.ToUInt16(InputSensorCalib.udSenLowVolt.Value * ParameterArray_GC1211_R8(25, 5))
            ParameterArray_GC1211_R8(26, 0) = Convert.ToUInt16(InputSensorCalib.udSenHighVolt.Value * ParameterArray_GC1211_R8(26, 5))

            ' Row 27 is the tank type checkbox code. Rows 28 to 32 hold width, two lengths and two
            ' heights, each scaled by its own row's factor.
            ParameterArray_GC1211_R8(27, 0) = Convert.ToUInt16(InputSensorCalib.chTankTyp.CheckState)
            ParameterArray_GC1211_R8(28, 0) = Convert.ToUInt16(InputSensorCalib.udTankWidth.Value * ParameterArray_GC1211_R8(28, 5))
            ParameterArray_GC1211_R8(29, 0) = Convert.ToUInt16(InputSensorCalib.udTankLen1.Value * ParameterArray_GC1211_R8(29, 5))
            ParameterArray_GC1211_R8(30, 0) = Convert.ToUInt16(InputSensorCalib.udTankHeight1.Value * ParameterArray_GC1211_R8(30, 5))
            ParameterArray_GC1211_R8(31, 0) = Convert.ToUInt16(InputSensorCalib.udTankLen2.Value * ParameterArray_GC1211_R8(31, 5))
            ParameterArray_GC1211_R8(32, 0) = Convert.ToUInt16(InputSensorCalib.udTankHeight2.Value * ParameterArray_GC1211_R8(32, 5))
            ' Rows 33 to 35 form the S3 LOP group: an action from the list text, a scaled
            ' threshold, then a circuit alarm checkbox.
            ParameterArray_GC1211_R8(33, 0) = GetIntegerFromString(InputSensorCalib.cbS3LOPAction.SelectedItem.ToString, 153)
            ParameterArray_GC1211_R8(34, 0) = Convert.ToUInt16(InputSensorCalib.udS3LOPThreshold.Value * ParameterArray_GC1211_R8(34, 5))
            ParameterArray_GC1211_R8(35, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurCktAlarm.CheckState)

            ' Digital inputs A to E each take five consecutive rows (source, polarity, action,
            ' activation and delay), starting at 36 + 5 × k for input k, with A = 0. Input C, for
            ' example, fills rows 46 to 50. Only the source goes through GetIntegerFromString,
            ' with 40 as the second argument. The other three lists store SelectedIndex.
            ParameterArray_GC1211_R8(36, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 40)
            ParameterArray_GC1211_R8(37, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ParameterArray_GC1211_R8(38, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            ParameterArray_GC1211_R8(39, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is the only scaled value in each input group. With a factor of 10 in row
            ' 40, a delay of 1.5 is stored as 15.
            ParameterArray_GC1211_R8(40, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC1211_R8(40, 5))

            ' Input B uses rows 41 to 45 in the same layout as input A.
            ParameterArray_GC1211_R8(41, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 40)
            ParameterArray_GC1211_R8(42, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            ParameterArray_GC1211_R8(43, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            ParameterArray_GC1211_R8(44, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            ParameterArray_GC1211_R8(45, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC1211_R8(45, 5))

            ParameterArray_GC1211_R8(46, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 40)
            ParameterArray_GC1211_R8(47, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            ParameterArray_GC1211_R8(48, 0) = DigitalInputs.cbDICAction.SelectedIndex
            ParameterArray_GC1211_R8(49, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            ParameterArray_GC1211_R8(50, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC1211_R8(50, 5))

            ParameterArray_GC1211_R8(51, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 40)
            ParameterArray_GC1211_R8(52, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            ParameterArray_GC1211_R8(53, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            ParameterArray_GC1211_R8(54, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            ParameterArray_GC1211_R8(55, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC1211_R8(55, 5))

            ' Input E ends the block at row 60. Row 61, which follows, depends on the LOP source
            ' mode.
            ParameterArray_GC1211_R8(56, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 40)
            ParameterArray_GC1211_R8(57, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            ParameterArray_GC1211_R8(58, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            ParameterArray_GC1211_R8(59, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            ParameterArray_GC1211_R8(60, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC1211_R8(60, 5))

            ' In fuel level mode row 61 gets the fixed code 3 instead of the selected index.
            ' Outside that mode the index of the selected source is stored as it stands.
            If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                ParameterArray_GC1211_R8(61, 0) = 3
            Else
                ' SelectedIndex would be -1 with nothing selected. That case never reaches this
                ' line, because the test above has already called ToString on a SelectedItem of
                ' Nothing and thrown.
                ParameterArray_GC1211_R8(61, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            End If

            ' Rows 62 to 66 repeat the five-row digital input layout for the LOP resistive input:
            ' source, polarity, action, activation and scaled delay.
            ParameterArray_GC1211_R8(62, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 40)
            ParameterArray_GC1211_R8(63, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            ParameterArray_GC1211_R8(64, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            ParameterArray_GC1211_R8(65, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ParameterArray_GC1211_R8(66, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC1211_R8(66, 5))

            ' Rows 67 and 73 store analog source choices as list positions. Each is followed by a
            ' five-row digital input group, at rows 68 to 72 and rows 74 to 78.
            ParameterArray_GC1211_R8(67, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ParameterArray_GC1211_R8(68, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 40)
            ParameterArray_GC1211_R8(69, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            ParameterArray_GC1211_R8(70, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            ParameterArray_GC1211_R8(71, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' Row 72 is scaled by its own factor, like every other input delay row.
            ParameterArray_GC1211_R8(72, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC1211_R8(72, 5))

            ParameterArray_GC1211_R8(73, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ParameterArray_GC1211_R8(74, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 40)
            ParameterArray_GC1211_R8(75, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            ParameterArray_GC1211_R8(76, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            ParameterArray_GC1211_R8(77, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex

            ParameterArray_GC1211_R8(78, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC1211_R8(78, 5))

            ' Row 79 stores the LOP current selection as a list position. Rows 80 to 84 then hold
            ' the DIO group in the same five-row layout.
            ParameterArray_GC1211_R8(79, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex

            ParameterArray_GC1211_R8(80, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 40)

            ParameterArray_GC1211_R8(81, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            ParameterArray_GC1211_R8(82, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            ParameterArray_GC1211_R8(83, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            ' Row 84 is the last single-value row before the curves, which start at row 85.
            ParameterArray_GC1211_R8(84, 0) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC1211_R8(84, 5))


            ' Four curves of 10 points each are stored as x,y pairs in rows 85-104, 105-124,
            ' 125-144 and 145-164. For point 3, the second curve uses rows 111 and 112. Every y in
            ' a curve is scaled by the factor of that curve's first y row (86, 106, 126 or 146),
            ' not by its own row's factor.
            For pointNum As Integer = 0 To 9
                ' In fuel level mode the first curve is filled from the LOP_Resistive_Default
                ' tables instead of the text boxes, and the LOP text boxes feed the third curve
                ' instead.
                If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                    ' In fuel level mode the x value from LOP_Resistive_Default_X goes through
                    ' Convert.ToUInt16 unscaled, unlike the y value on the next line.
                    ParameterArray_GC1211_R8(85 + 2 * pointNum, 0) = Convert.ToUInt16(LOP_Resistive_Default_X(pointNum))
                    ' The default y entries go through Double.Parse and row 86's factor, the same
                    ' path the text box y values take in the Else branch. For point 4 the pair
                    ' lands in rows 93 and 94.
                    ParameterArray_GC1211_R8(86 + 2 * pointNum, 0) = Convert.ToUInt16(Double.Parse(LOP_Resistive_Default_Y(pointNum)) * ParameterArray_GC1211_R8(86, 5))

                Else
                    ' Integer.Parse rejects fractional or empty text with FormatException.
                    ' Double.Parse follows the current culture, so the decimal separator typed
                    ' must match the Windows regional settings.
                    ParameterArray_GC1211_R8(85 + 2 * pointNum, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(pointNum).Text))
                    ' Here the y text is scaled by row 86's factor. With a factor of 10, the text
                    ' 2.35 gives 23.5, which rounds to the even integer 24.
                    ParameterArray_GC1211_R8(86 + 2 * pointNum, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(pointNum).Text) * ParameterArray_GC1211_R8(86, 5))


                End If
                ' The engine temperature curve is always read from its own text boxes, whichever
                ' LOP source mode is selected.
                ParameterArray_GC1211_R8(105 + 2 * pointNum, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(pointNum).Text))
                ' Engine temperature pairs fill rows 105 to 124, so point 9 lands in rows 123 and
                ' 124. Every y value in this curve uses row 106's factor.
                ParameterArray_GC1211_R8(106 + 2 * pointNum, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(pointNum).Text) * ParameterArray_GC1211_R8(106, 5))

                ' The third curve, rows 125 to 144, comes from the LOP text boxes in fuel level
                ' mode and from the FLS text boxes otherwise. The FLS boxes are therefore not read
                ' at all in fuel level mode.
                If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                    ParameterArray_GC1211_R8(125 + 2 * pointNum, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(pointNum).Text))
                    ParameterArray_GC1211_R8(126 + 2 * pointNum, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(pointNum).Text) * ParameterArray_GC1211_R8(126, 5))
                Else
                    ' Outside fuel level mode the FLS boxes fill this curve, and an empty or
                    ' non-integer x box throws FormatException here.
                    ParameterArray_GC1211_R8(125 + 2 * pointNum, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(pointNum).Text))
                    ParameterArray_GC1211_R8(126 + 2 * pointNum, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(pointNum).Text) * ParameterArray_GC1211_R8(126, 5))

                End If

                ' This curve scales its x values as well, using row 145's factor.
                ParameterArray_GC1211_R8(145 + 2 * pointNum, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(pointNum).Text) * ParameterArray_GC1211_R8(145, 5))
                ' The y values here are converted to a signed Int16, so negative values down to
                ' -32768 are accepted where the unsigned rows would reject them.
                ParameterArray_GC1211_R8(146 + 2 * pointNum, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(pointNum).Text) * ParameterArray_GC1211_R8(146, 5))
            Next

            ' Six outputs, A to F, take two rows each: the source at 165 + 2 × k and the polarity
            ' right after it. Output D, for instance, uses rows 171 and 172. Every source passes
            ' 135 and every polarity passes 167 as the second argument.
            ParameterArray_GC1211_R8(165, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 135)
            ParameterArray_GC1211_R8(166, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            ParameterArray_GC1211_R8(167, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 135)
            ParameterArray_GC1211_R8(168, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            ParameterArray_GC1211_R8(169, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 135)
            ParameterArray_GC1211_R8(170, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            ParameterArray_GC1211_R8(171, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 135)
            ParameterArray_GC1211_R8(172, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            ParameterArray_GC1211_R8(173, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 135)
            ParameterArray_GC1211_R8(174, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            ParameterArray_GC1211_R8(175, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 135)
            ' Output F ends at row 176, and the timer rows begin at row 177.
            ParameterArray_GC1211_R8(176, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Rows 177 to 191 hold fifteen timer settings from frmTimers, each scaled by its own
            ' row's factor. If row 177's factor is 10 and udCrankTime shows 3.5, row 177 receives
            ' 35.
            ParameterArray_GC1211_R8(177, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC1211_R8(177, 5))
            ParameterArray_GC1211_R8(178, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC1211_R8(178, 5))
            ParameterArray_GC1211_R8(179, 0) = Convert.ToUInt16(frmTimers.udStartDelay.Value * ParameterArray_GC1211_R8(179, 5))
            ParameterArray_GC1211_R8(180, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC1211_R8(180, 5))
            ParameterArray_GC1211_R8(181, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC1211_R8(181, 5))
            ParameterArray_GC1211_R8(182, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC1211_R8(182, 5))
            ParameterArray_GC1211_R8(183, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC1211_R8(183, 5))
            ParameterArray_GC1211_R8(184, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC1211_R8(184, 5))
            ParameterArray_GC1211_R8(185, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC1211_R8(185, 5))
            ParameterArray_GC1211_R8(186, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC1211_R8(186, 5))
            ParameterArray_GC1211_R8(187, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC1211_R8(187, 5))
            ParameterArray_GC1211_R8(188, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC1211_R8(188, 5))
            ParameterArray_GC1211_R8(189, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC1211_R8(189, 5))
            ParameterArray_GC1211_R8(190, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC1211_R8(190, 5))
            ' After rounding, each scaled product has to fall between 0 and 65535. A factor of 100
            ' with a value of 700 gives 70000, which throws OverflowException and ends the
            ' function with False.
            ParameterArray_GC1211_R8(191, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC1211_R8(191, 5))


            ' If both buttons or neither are checked, row 192 is left unchanged and keeps whatever
            ' the table held before.
            If frmGenerator.rbAltFitYes.Checked And Not (frmGenerator.rbAltFitNo.Checked) Then
                ParameterArray_GC1211_R8(192, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked And Not (frmGenerator.rbAltFitYes.Checked) Then
                ParameterArray_GC1211_R8(192, 0) = 0
            End If
            ' Rows 193 and 194 store list positions for poles and AC system. They are written
            ' whether or not row 192 was changed above.
            ParameterArray_GC1211_R8(193, 0) = frmGenerator.cbPoles.SelectedIndex
            ParameterArray_GC1211_R8(194, 0) = frmGenerator.cbACSys.SelectedIndex
            ParameterArray_GC1211_R8(195, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC1211_R8(195, 5))
            ParameterArray_GC1211_R8(196, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC1211_R8(196, 5))
            ParameterArray_GC1211_R8(197, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ' The phase rotation action passes 153, the same second argument as the sensor alarm
            ' action rows.
            ParameterArray_GC1211_R8(198, 0) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 153) 'alarms
            ParameterArray_GC1211_R8(199, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Each protection has a shutdown checkbox and threshold followed by a warning checkbox
            ' and threshold. Both thresholds use the shutdown threshold's factor: row 202 uses row
            ' 200's, 206 uses 204's, 210 uses 208's and 214 uses 212's.
            ParameterArray_GC1211_R8(200, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC1211_R8(200, 5))
            ParameterArray_GC1211_R8(201, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ParameterArray_GC1211_R8(202, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC1211_R8(200, 5))
            ParameterArray_GC1211_R8(203, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            ParameterArray_GC1211_R8(204, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC1211_R8(204, 5))
            ParameterArray_GC1211_R8(205, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            ParameterArray_GC1211_R8(206, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC1211_R8(204, 5))
            ParameterArray_GC1211_R8(207, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ParameterArray_GC1211_R8(208, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC1211_R8(208, 5))
            ParameterArray_GC1211_R8(209, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            ParameterArray_GC1211_R8(210, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC1211_R8(208, 5))
            ParameterArray_GC1211_R8(211, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ParameterArray_GC1211_R8(212, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC1211_R8(212, 5))
            ParameterArray_GC1211_R8(213, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            ParameterArray_GC1211_R8(214, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC1211_R8(212, 5))
            ' Rows 215 to 218 hold the CT primary, full load rating, overcurrent threshold and
            ' overcurrent delay, each scaled by its own row.
            ParameterArray_GC1211_R8(215, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC1211_R8(215, 5))
            ParameterArray_GC1211_R8(216, 0) = Convert.ToUInt16(frmGenerator.udFLRate.Value * ParameterArray_GC1211_R8(216, 5))
            ParameterArray_GC1211_R8(217, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC1211_R8(217, 5))
            ParameterArray_GC1211_R8(218, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC1211_R8(218, 5))
            ' The overcurrent and load unbalance actions pass 154, while the overload action at
            ' row 227 passes 153.
            ParameterArray_GC1211_R8(219, 0) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)
            ParameterArray_GC1211_R8(220, 0) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction.SelectedItem.ToString, 154)
            ' Rows 221 to 223 are the load unbalance threshold, delay and activation threshold,
            ' each with its own factor.
            ParameterArray_GC1211_R8(221, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh.Value * ParameterArray_GC1211_R8(221, 5))
            ParameterArray_GC1211_R8(222, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay.Value * ParameterArray_GC1211_R8(222, 5))
            ParameterArray_GC1211_R8(223, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalActThresh.Value * ParameterArray_GC1211_R8(223, 5))
            ParameterArray_GC1211_R8(224, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC1211_R8(224, 5))
            ParameterArray_GC1211_R8(225, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArray_GC1211_R8(225, 5))
            ParameterArray_GC1211_R8(226, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArray_GC1211_R8(226, 5))
            ParameterArray_GC1211_R8(227, 0) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 153)
            ' mains page
            ParameterArray_GC1211_R8(228, 0) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 146)
            ' The mains system row above passes 146 and the mains phase rotation action passes
            ' 156, both different from the generator action arguments.
            ParameterArray_GC1211_R8(229, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ParameterArray_GC1211_R8(230, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            ParameterArray_GC1211_R8(231, 0) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 156)
            ' Mains protections run in four groups of three (an enable checkbox, a trip value and
            ' a return value): under-voltage at rows 232 to 234, over-voltage at 235 to 237,
            ' under-frequency at 238 to 240 and over-frequency at 241 to 243.
            ParameterArray_GC1211_R8(232, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ParameterArray_GC1211_R8(233, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC1211_R8(234, 5))
            ParameterArray_GC1211_R8(234, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC1211_R8(233, 5))
            ParameterArray_GC1211_R8(235, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            ParameterArray_GC1211_R8(236, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC1211_R8(237, 5))
            ParameterArray_GC1211_R8(237, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC1211_R8(236, 5))
            ParameterArray_GC1211_R8(238, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            ParameterArray_GC1211_R8(239, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC1211_R8(240, 5))
            ParameterArray_GC1211_R8(240, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC1211_R8(239, 5))
            ParameterArray_GC1211_R8(241, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            ParameterArray_GC1211_R8(242, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC1211_R8(243, 5))
            ParameterArray_GC1211_R8(243, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC1211_R8(242, 5))

            ' engine page
            ParameterArray_GC1211_R8(244, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC1211_R8(244, 5))
            ' Row 245 is a checkbox tied by layout to the threshold in row 246. Rows 247 and 248
            ' are two more checkboxes, stored as CheckState codes.
            ParameterArray_GC1211_R8(245, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ParameterArray_GC1211_R8(246, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC1211_R8(246, 5))
            ParameterArray_GC1211_R8(247, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            ParameterArray_GC1211_R8(248, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ParameterArray_GC1211_R8(249, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC1211_R8(249, 5))
            ParameterArray_GC1211_R8(250, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC1211_R8(250, 5))
            ParameterArray_GC1211_R8(251, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC1211_R8(251, 5))
            ' The engine speed source is stored as a list position. Rows 253 and 254 then hold a
            ' tooth count and a frequency, both scaled by their own rows.
            ParameterArray_GC1211_R8(252, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ParameterArray_GC1211_R8(253, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC1211_R8(253, 5))
            ParameterArray_GC1211_R8(254, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * ParameterArray_GC1211_R8(254, 5))
            ' Row 255 is the checkbox for the speed shutdown, and rows 256 and 257 hold the
            ' under-speed threshold and delay. Over-speed has its threshold and delay in rows 258
            ' and 259 but no checkbox row in this function.
            ParameterArray_GC1211_R8(255, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ParameterArray_GC1211_R8(256, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC1211_R8(256, 5))
            ParameterArray_GC1211_R8(257, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC1211_R8(257, 5))
            ParameterArray_GC1211_R8(258, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC1211_R8(258, 5))
            ParameterArray_GC1211_R8(259, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC1211_R8(259, 5))
            ' The action rows 260, 263 and 266 store SelectedIndex directly, so they follow list
            ' order. Most action rows elsewhere go through GetIntegerFromString on the item text
            ' instead.
            ParameterArray_GC1211_R8(260, 0) = frmEngine.cbLowBatAction.SelectedIndex
            ParameterArray_GC1211_R8(261, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC1211_R8(261, 5))
            ParameterArray_GC1211_R8(262, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC1211_R8(262, 5))
            ParameterArray_GC1211_R8(263, 0) = frmEngine.cbHighBatAction.SelectedIndex
            ParameterArray_GC1211_R8(264, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC1211_R8(264, 5))
            ParameterArray_GC1211_R8(265, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC1211_R8(265, 5))
            ParameterArray_GC1211_R8(266, 0) = frmEngine.cbCAAction.SelectedIndex
            ParameterArray_GC1211_R8(267, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC1211_R8(267, 5))
            ParameterArray_GC1211_R8(268, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC1211_R8(268, 5))
            ' Rows 269 to 271 are a preheat time, a temperature enable checkbox and a temperature,
            ' with the up-down values scaled by their own rows.
            ParameterArray_GC1211_R8(269, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC1211_R8(269, 5))
            ParameterArray_GC1211_R8(270, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            ParameterArray_GC1211_R8(271, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC1211_R8(271, 5))
            ' Row 272 stores a list position, and rows 273 to 276 are four checkbox codes.
            ParameterArray_GC1211_R8(272, 0) = frmEngine.cbEngNewEngType.SelectedIndex
            ParameterArray_GC1211_R8(273, 0) = Convert.ToUInt16(frmEngine.chEngNewEngSpeed.CheckState)
            ParameterArray_GC1211_R8(274, 0) = Convert.ToUInt16(frmEngine.chEngNewLOP.CheckState)
            ParameterArray_GC1211_R8(275, 0) = Convert.ToUInt16(frmEngine.chEngNewCoolTemp.CheckState)
            ParameterArray_GC1211_R8(276, 0) = Convert.ToUInt16(frmEngine.chEngNewRunHrs.CheckState)
            ' From row 277 the layout repeats in triples of action index, activation index and
            ' scaled delay, for five groups ending at row 291. The triple for group n, counted
            ' from 0, starts at 277 + 3 × n, so the fourth group uses rows 286 to 288.
            ParameterArray_GC1211_R8(277, 0) = frmEngine.cbEngNewComFailAct.SelectedIndex
            ParameterArray_GC1211_R8(278, 0) = frmEngine.cbEngNewComFailActiv.SelectedIndex
            ParameterArray_GC1211_R8(279, 0) = Convert.ToUInt16(frmEngine.udEngNewComFailActivDelay.Value * ParameterArray_GC1211_R8(279, 5))
            ParameterArray_GC1211_R8(280, 0) = frmEngine.cbEngNewAmberAct.SelectedIndex
            ParameterArray_GC1211_R8(281, 0) = frmEngine.cbEngNewAmberActiv.SelectedIndex
            ParameterArray_GC1211_R8(282, 0) = Convert.ToUInt16(frmEngine.udEngNewAmberDelay.Value * ParameterArray_GC1211_R8(282, 5))
            ParameterArray_GC1211_R8(283, 0) = frmEngine.cbEngNewRedAct.SelectedIndex
            ParameterArray_GC1211_R8(284, 0) = frmEngine.cbEngNewRedActiv.SelectedIndex
            ParameterArray_GC1211_R8(285, 0) = Convert.ToUInt16(frmEngine.udEngNewRedDelay.Value * ParameterArray_GC1211_R8(285, 5))
            ParameterArray_GC1211_R8(286, 0) = frmEngine.cbEngNewMalfunAct.SelectedIndex
            ParameterArray_GC1211_R8(287, 0) = frmEngine.cbEngNewMalfunActiv.SelectedIndex
            ParameterArray_GC1211_R8(288, 0) = Convert.ToUInt16(frmEngine.udEngNewMalfunDelay.Value * ParameterArray_GC1211_R8(288, 5))
            ParameterArray_GC1211_R8(289, 0) = frmEngine.cbEngNewProtectAct.SelectedIndex
            ParameterArray_GC1211_R8(290, 0) = frmEngine.cbEngNewProtectActiv.SelectedIndex
            ParameterArray_GC1211_R8(291, 0) = Convert.ToUInt16(frmEngine.udEngNewProtectDelay.Value * ParameterArray_GC1211_R8(291, 5))
            ' Rows 292 to 295 pair a list index with a scaled threshold, first for LOP and then
            ' for coolant temperature.
            ParameterArray_GC1211_R8(292, 0) = frmEngine.cbLOPAction.SelectedIndex
            ParameterArray_GC1211_R8(293, 0) = Convert.ToUInt16(frmEngine.udEngLowLvlShutThresh.Value * ParameterArray_GC1211_R8(293, 5))
            ParameterArray_GC1211_R8(294, 0) = frmEngine.cbCoolTempAction.SelectedIndex
            ParameterArray_GC1211_R8(295, 0) = Convert.ToUInt16(frmEngine.udEngHighLvlShutThresh.Value * ParameterArray_GC1211_R8(295, 5))


            ' maintenance page
            ParameterArray_GC1211_R8(297, 0) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * ParameterArray_GC1211_R8(297, 5))
            ' Each maintenance interval row is written before its action row, which has the lower
            ' number. The rows are independent, so this order has no effect on the result.
            ParameterArray_GC1211_R8(296, 0) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 155)
            ' The air filter uses rows 298 and 299, with the same argument, 155, as the oil filter
            ' action.
            ParameterArray_GC1211_R8(299, 0) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * ParameterArray_GC1211_R8(299, 5))
            ParameterArray_GC1211_R8(298, 0) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 155)
            ParameterArray_GC1211_R8(301, 0) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * ParameterArray_GC1211_R8(301, 5))
            ' The fuel filter pair, rows 300 and 301, closes the maintenance rows. The governor
            ' rows start at 302.
            ParameterArray_GC1211_R8(300, 0) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 155)

            ' Actuator speed is scaled. Direction and governor mode come from the list text, with
            ' 171 and 185 as second arguments.
            ParameterArray_GC1211_R8(302, 0) = Convert.ToUInt16(frmGovernor.udActSpeed.Value * ParameterArray_GC1211_R8(302, 5))
            ParameterArray_GC1211_R8(303, 0) = GetIntegerFromString(frmGovernor.cbActDir.SelectedItem.ToString, 171)
            ParameterArray_GC1211_R8(304, 0) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 185)

            ' The high row is written before the low one. Each row is independent, so swapping
            ' these lines changes nothing.
            ParameterArray_GC1211_R8(306, 0) = Convert.ToUInt16(frmGovernor.udParaHigh.Value * ParameterArray_GC1211_R8(306, 5))
            ParameterArray_GC1211_R8(305, 0) = Convert.ToUInt16(frmGovernor.udParaLow.Value * ParameterArray_GC1211_R8(305, 5))
            ParameterArray_GC1211_R8(307, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost.Value * ParameterArray_GC1211_R8(307, 5))
            ' A fractional setting in these rows needs a factor that turns it into a whole number,
            ' or rounding drops the fraction.
            ParameterArray_GC1211_R8(308, 0) = Convert.ToUInt16(frmGovernor.udDroop.Value * ParameterArray_GC1211_R8(308, 5))
            ParameterArray_GC1211_R8(309, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * ParameterArray_GC1211_R8(309, 5))
            ' With a factor of 100, a Kp of 0.25 stores 25. With a factor of 1, 0.5 rounds to 0
            ' and 1.5 to 2, because halves go to the even integer.
            ParameterArray_GC1211_R8(310, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * ParameterArray_GC1211_R8(310, 5))
            ParameterArray_GC1211_R8(311, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * ParameterArray_GC1211_R8(311, 5))
            ParameterArray_GC1211_R8(312, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * ParameterArray_GC1211_R8(312, 5))
            ParameterArray_GC1211_R8(313, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * ParameterArray_GC1211_R8(313, 5))
            ParameterArray_GC1211_R8(314, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * ParameterArray_GC1211_R8(314, 5))
            ParameterArray_GC1211_R8(315, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * ParameterArray_GC1211_R8(315, 5))
            ParameterArray_GC1211_R8(316, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * ParameterArray_GC1211_R8(316, 5))
            ' Rows 317 to 324 repeat the pattern of rows 309 to 316 for the engine: set speed,
            ' three PID gains, dither, trigger, load factor and unload factor, each scaled by its
            ' own row.
            ParameterArray_GC1211_R8(317, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * ParameterArray_GC1211_R8(317, 5))
            ParameterArray_GC1211_R8(318, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * ParameterArray_GC1211_R8(318, 5))
            ParameterArray_GC1211_R8(319, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * ParameterArray_GC1211_R8(319, 5))
            ParameterArray_GC1211_R8(320, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * ParameterArray_GC1211_R8(320, 5))
            ParameterArray_GC1211_R8(321, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * ParameterArray_GC1211_R8(321, 5))
            ParameterArray_GC1211_R8(322, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * ParameterArray_GC1211_R8(322, 5))
            ParameterArray_GC1211_R8(323, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * ParameterArray_GC1211_R8(323, 5))
            ' Row 324 is the last numeric row written before the serial number. No row from 325 to
            ' 330 is assigned anywhere in this function, so those rows keep whatever they held
            ' before.
            ParameterArray_GC1211_R8(324, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * ParameterArray_GC1211_R8(324, 5))


            ' The loop below reads 12 characters from the result of StringPadding, which is called
            ' with 12 as its second argument.
            ConfigSerialNum = StringPadding(frmModule.tbEngineSerNum.Text, 12)
            ' For a serial that starts with A, row 331 receives 65, the UTF-16 code of A. The
            ' twelfth character goes to row 342.
            For loop1Num As Integer = 0 To 11
                ' Each row holds the UTF-16 code of one character of the serial number, in rows
                ' 331 to 342. ElementAt throws ArgumentOutOfRangeException if ConfigSerialNum has
                ' fewer than 12 characters. Convert.ToInt16 throws OverflowException for a
                ' character code above 32767. Either case ends in a False result.
                ParameterArray_GC1211_R8(331 + loop1Num, 0) = Convert.ToInt16(ConfigSerialNum.ElementAt(loop1Num))
            Next

            'clear the array before loading again
            For loopNum = 0 To 9
                ' All ten slots are reset first so that a shorter name entered now does not leave
                ' characters from an earlier, longer name after it. The name blocks below rely on
                ' this fixed 20-character width.
                Aux_Inputs_Strings(loopNum) = "                    "
            Next
            'digital input A
            startColumn = Aux_Inputs_Strings(0).ToString.Length / 2
            ' Right after the reset the slot is 20 spaces. The / operator gives the Double 10, so
            ' this line sets startColumn to 10 − 10 = 0, and the name therefore starts at column
            ' 0.
            startColumn = 10 - startColumn
            ' Remove needs the name to fit in the 20-character field. A name longer than 20
            ' characters throws ArgumentOutOfRangeException, and the Catch then makes the whole
            ' function return False. An empty name removes nothing and leaves the slot as 20
            ' spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(startColumn, DigitalInputs.tbDIAName.Text.Length)
            ' Remove takes out as many spaces as the name is long, and Insert puts the name back
            ' at the same place. For a name of 20 characters or fewer, the slot stays exactly 20
            ' characters wide: PUMP replaces the first 4 spaces and leaves 16 trailing spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(startColumn, DigitalInputs.tbDIAName.Text)
            'digital input B
            startColumn = Aux_Inputs_Strings(1).ToString.Length / 2
            ' Slot 1 goes through the same steps. Because the slot was just reset, startColumn is
            ' again 0.
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(startColumn, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(startColumn, DigitalInputs.tbDIBName.Text)
            'digital input C
            startColumn = Aux_Inputs_Strings(2).ToString.Length / 2
            ' Slots 2 to 4 take their names from DigitalInputs, like slots 0 and 1.
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(startColumn, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(startColumn, DigitalInputs.tbDICName.Text)
            'digital input D
            startColumn = Aux_Inputs_Strings(3).ToString.Length / 2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(startColumn, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(startColumn, DigitalInputs.tbDIDName.Text)
            'digital input E
            startColumn = Aux_Inputs_Strings(4).ToString.Length / 2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(startColumn, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(startColumn, DigitalInputs.tbDIEName.Text)
            'digital input F
            startColumn = Aux_Inputs_Strings(5).ToString.Length / 2
            startColumn = 10 - startColumn
            ' Slot 5 takes its name from InputSensorCalib.tbDIFName rather than from
            ' DigitalInputs.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(startColumn, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(startColumn, InputSensorCalib.tbDIFName.Text)
            'Engine high temp module name
            startColumn = Aux_Inputs_Strings(6).ToString.Length / 2
            startColumn = 10 - startColumn
            ' Slots 6 to 8 take their names from InputSensorCalib text boxes and use the same
            ' column-0 placement.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(startColumn, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(startColumn, InputSensorCalib.tbEngTempDIName.Text)
            'DIH name
            startColumn = Aux_Inputs_Strings(7).ToString.Length / 2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(startColumn, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(startColumn, InputSensorCalib.tbDIHName.Text)
            'digital input O
            startColumn = Aux_Inputs_Strings(8).ToString.Length / 2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(startColumn, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(startColumn, InputSensorCalib.tbDIOName.Text)
            'profile id
            startColumn = Aux_Inputs_Strings(9).ToString.Length / 2
            startColumn = 10 - startColumn
            ' Slot 9 holds the profile ID from frmModule rather than an input name. The same
            ' 20-character limit applies, so an ID longer than 20 characters makes the function
            ' return False.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(startColumn, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(startColumn, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' Any exception from any step lands here. That includes a SelectedItem that is
            ' Nothing, bad text in a curve box, or a scaled value outside the range of its
            ' conversion. Rows assigned before the failing step keep their new values and the rest
            ' keep what they held before, so a False result can leave the table partly updated.
            Return False
        End Try

        ' Reached only when no step threw.
        Return True
    End Function

#End Region

End Module
