' Copies the settings entered across the configuration forms into column 0 of
' Parameter_array_GC1031_R4, one value per row, and then fills the first ten Aux_Inputs_Strings
' entries with 20-character name labels. Numeric settings are stored as the control value times
' the factor held in column 5 of a row, so that column must already be filled before
' FinaliseConfiguration_GC1031_R4 runs. The row number is the only link between a control and its
' setpoint. The function returns True when every step completes, or False if any step throws; rows
' and labels written before the failure keep their new values.
Partial Module M_GC1031__R4
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_1031_R4() As String = {"No Alarm"}

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10
    ''' <summary>
    ''' Reads each form in turn, in a fixed order: module, digital inputs, sensor calibration,
    ''' outputs, timers, generator, mains, engine, maintenance and governor. Each row's value is
    ''' written into column 0. Rows are mostly filled in ascending order, but the analog source rows
    ''' 49, 76 and 111 are written out of sequence, after the digital rows around them. Every
    ''' failure is caught by the single handler at the end: a missing selection, unparsable text, an
    ''' out-of-range conversion or an overlong name. The caller only sees the Boolean result.
    ''' </summary>
    Function FinaliseConfiguration_GC1031_R4() As Boolean
        'SmartConfig/Smart Connect Software refers to Parameter Array as "setpoints" hence the # of variables to set is a constant
        'MenuCaptions_array & Parameter_array is the name for the parameters inted for the GenComm classes (Do Not Remove)
        Dim hours As Integer = 0
        Dim Minutes As Integer = 0
        Dim Minutes1 As Integer = 0
        Dim Minutes2 As Integer = 0

        ' n serves only as the counter of the label-reset loop near the end of the function.
        Dim n As UInt16
        Try

            ' frmModule supplies rows 0 to 23: general display, communication and scheduled-event
            ' settings.
            With frmModule
                ' Combo boxes store their SelectedIndex, so the written value follows the order of
                ' the items in each list; reordering a list's items changes what reaches the
                ' parameter row.
                Parameter_array_GC1031_R4(0, 0) = .cbPowerOnMode.SelectedIndex
                ' Check boxes store CheckState as a number: 0 for unchecked, 1 for checked and 2
                ' for indeterminate.
                Parameter_array_GC1031_R4(1, 0) = CUShort(.chPowerOnLampTest.CheckState)
                Parameter_array_GC1031_R4(2, 0) = CUShort(.chDeepSleepEn.CheckState)
                Parameter_array_GC1031_R4(3, 0) = CUShort(.chHistogramEn.CheckState)
                Parameter_array_GC1031_R4(4, 0) = CUShort(.chAutoClearWarningEnable.CheckState)
                Parameter_array_GC1031_R4(5, 0) = .cbLanguage.SelectedIndex
                ' Contrast is stored as entered, without any column 5 factor.
                Parameter_array_GC1031_R4(6, 0) = CShort(.udContrast.Value)
                Parameter_array_GC1031_R4(7, 0) = CUShort(.chPowerSaveMode.CheckState)
                Parameter_array_GC1031_R4(8, 0) = .cbCommMode.SelectedIndex
                ' Val reads only the leading numeric part of the text and gives 0 when there is
                ' none, so an empty or non-numeric slave field writes 0 instead of failing; CInt
                ' then rounds any fraction.
                Parameter_array_GC1031_R4(9, 0) = CInt(Val(.udMBSlave.Text))
                ' NumberOfAuxiliaryStings1X is 10, so this value lands in row 10, between rows 9
                ' and 11.
                Parameter_array_GC1031_R4(NumberOfAuxiliaryStings1X, 0) = .cbMBBaudrate.SelectedIndex
                Parameter_array_GC1031_R4(11, 0) = .cbParityBit.SelectedIndex
                Parameter_array_GC1031_R4(12, 0) = .cbexOption.SelectedIndex
                Parameter_array_GC1031_R4(13, 0) = .cbCycl.SelectedIndex
                ' The text of the selected item goes through GetIntegerFromString, with 200 as its
                ' second argument. If nothing is selected, SelectedItem is Nothing and the
                ' ToString call throws, so the function returns False.
                Parameter_array_GC1031_R4(14, 0) = GetIntegerFromString(.cbEvOcc.SelectedItem.ToString, 200)

                ' Row 15 comes from different controls depending on the occurrence choice: index 0
                ' stores the position in the day list, and any other choice stores the numeric day
                ' from ndEvDay.
                If .cbEvOcc.SelectedIndex = 0 Then 'weekly
                    Parameter_array_GC1031_R4(15, 0) = .cbEvDay.SelectedIndex

                Else 'monthly
                    Parameter_array_GC1031_R4(15, 0) = CUShort(.ndEvDay.Value)
                End If
                ' Start times are packed as hour*100 + minute: 07:05 gives 700 + 5 = 705 and 23:59
                ' gives 2359, which fits well inside UShort.
                hours = .dpStart.Value.Hour * 100
                Minutes = .dpStart.Value.Minute
                Parameter_array_GC1031_R4(16, 0) = CUShort(hours + Minutes)

                Parameter_array_GC1031_R4(17, 0) = .cb45minBO.SelectedIndex
                Parameter_array_GC1031_R4(18, 0) = .cbEvMon1.SelectedIndex
                Parameter_array_GC1031_R4(19, 0) = CUShort(.ndEvDay1.Value)
                ' The second event's start time uses the same HHMM packing as row 16, so 18:30
                ' gives 1830.
                hours = .dpEvStart1.Value.Hour * 100
                Minutes1 = .dpEvStart1.Value.Minute
                Parameter_array_GC1031_R4(20, 0) = CUShort(hours + Minutes1)
                Parameter_array_GC1031_R4(21, 0) = .cbEvMon2.SelectedIndex
                Parameter_array_GC1031_R4(22, 0) = CUShort(.ndEvDay2.Value)
                ' The third event follows the same packing into row 23; its minutes go through
                ' Minutes2 while hours is overwritten again.
                hours = .dpEvStart2.Value.Hour * 100
                Minutes2 = .dpEvStart2.Value.Minute
                Parameter_array_GC1031_R4(23, 0) = CUShort(hours + Minutes2)

            End With

            ' Inputs A to E take five consecutive rows each, starting at row 24: source, polarity,
            ' action, activation and delay, with the delay last.
            With DigitalInputs
                'DIA
                Parameter_array_GC1031_R4(24, 0) = GetIntegerFromString(.cbDIASource.SelectedItem.ToString, 22)
                Parameter_array_GC1031_R4(25, 0) = .cbDIAPolarity.SelectedIndex
                Parameter_array_GC1031_R4(26, 0) = .cbDIAAction.SelectedIndex
                Parameter_array_GC1031_R4(27, 0) = .cbDIAActiv.SelectedIndex
                ' The delay is scaled by its own row's factor, so 2.5 with a factor of 10 stores
                ' 25. CUShort rounds to the nearest whole number, with ties to even, and throws an
                ' OverflowException below 0 or above 65535, which ends the function with False.
                Parameter_array_GC1031_R4(28, 0) = CUShort(.udDIADelay.Value * Parameter_array_GC1031_R4(28, 5))

                'DIB
                Parameter_array_GC1031_R4(29, 0) = GetIntegerFromString(.cbDIBSource.SelectedItem.ToString, 22)
                Parameter_array_GC1031_R4(30, 0) = .cbDIBPolarity.SelectedIndex
                Parameter_array_GC1031_R4(31, 0) = .cbDIBAction.SelectedIndex
                Parameter_array_GC1031_R4(32, 0) = .cbDIBActiv.SelectedIndex
                ' Input B repeats the same five-row layout at rows 29 to 33, scaled by row 33's
                ' factor.
                Parameter_array_GC1031_R4(33, 0) = CUShort(.udDIBDelay.Value * Parameter_array_GC1031_R4(33, 5))

                'DIC
                Parameter_array_GC1031_R4(34, 0) = GetIntegerFromString(.cbDICSource.SelectedItem.ToString, 22)
                Parameter_array_GC1031_R4(35, 0) = .cbDICPolarity.SelectedIndex
                Parameter_array_GC1031_R4(36, 0) = .cbDICAction.SelectedIndex
                Parameter_array_GC1031_R4(37, 0) = .cbDICActiv.SelectedIndex
                Parameter_array_GC1031_R4(38, 0) = CUShort(.udDICDelay.Value * Parameter_array_GC1031_R4(38, 5))

                'DID
                Parameter_array_GC1031_R4(39, 0) = GetIntegerFromString(.cbDIDSource.SelectedItem.ToString, 22)
                Parameter_array_GC1031_R4(40, 0) = .cbDIDPolarity.SelectedIndex
                Parameter_array_GC1031_R4(41, 0) = .cbDIDAction.SelectedIndex
                Parameter_array_GC1031_R4(42, 0) = .cbDIDActiv.SelectedIndex
                Parameter_array_GC1031_R4(43, 0) = CUShort(.udDIDDelay.Value * Parameter_array_GC1031_R4(43, 5))

                'DIE
                Parameter_array_GC1031_R4(44, 0) = GetIntegerFromString(.cbDIESource.SelectedItem.ToString, 22)
                Parameter_array_GC1031_R4(45, 0) = .cbDIEPolarity.SelectedIndex
                Parameter_array_GC1031_R4(46, 0) = .cbDIEAction.SelectedIndex
                Parameter_array_GC1031_R4(47, 0) = .cbDIEActiv.SelectedIndex
                Parameter_array_GC1031_R4(48, 0) = CUShort(.udDIEDelay.Value * Parameter_array_GC1031_R4(48, 5))

            End With

            ' Layout of the sensor calibration rows: DIF uses 50 to 55, the ET table 56 to 75, DIH
            ' 77 to 81, fuel settings 82 to 90, the fuel table 91 to 110, LOP 112 to 141 and S4
            ' 142 to 172.
            With InputSensorCalib

                'DIF
                Parameter_array_GC1031_R4(50, 0) = GetIntegerFromString(.cbEngineTempDISource.SelectedItem.ToString, 22)
                Parameter_array_GC1031_R4(51, 0) = .cbEngineTempDIPolarity.SelectedIndex
                Parameter_array_GC1031_R4(52, 0) = .cbEngineTempDIAction.SelectedIndex
                Parameter_array_GC1031_R4(53, 0) = .cbEngineTempDIActivation.SelectedIndex
                ' The DIF delay is scaled by the factor stored for row 54.
                Parameter_array_GC1031_R4(54, 0) = CUShort(.udEngineTempDIDelay.Value * Parameter_array_GC1031_R4(54, 5))

                'DIH
                Parameter_array_GC1031_R4(77, 0) = GetIntegerFromString(.cbDIHSource.SelectedItem.ToString, 22)
                Parameter_array_GC1031_R4(78, 0) = .cbDIHPolarity.SelectedIndex
                Parameter_array_GC1031_R4(79, 0) = .cbDIHAction.SelectedIndex
                Parameter_array_GC1031_R4(80, 0) = .cbDIHActiv.SelectedIndex
                ' DIH follows the same five-row pattern as the other digital inputs, at rows 77 to
                ' 81.
                Parameter_array_GC1031_R4(81, 0) = CUShort(.udDIHDelay.Value * Parameter_array_GC1031_R4(81, 5))

                'LOP Resistive
                Parameter_array_GC1031_R4(112, 0) = GetIntegerFromString(.cbLOPResistiveDISource.SelectedItem.ToString, 22)
                Parameter_array_GC1031_R4(113, 0) = .cbLOPResistiveDIPolarity.SelectedIndex
                Parameter_array_GC1031_R4(114, 0) = .cbLOPResistiveDIAction.SelectedIndex
                Parameter_array_GC1031_R4(115, 0) = .cbLOPResistiveDIActivation.SelectedIndex
                ' The LOP digital delay is row 116, and its factor comes from the same row.
                Parameter_array_GC1031_R4(116, 0) = CUShort(.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R4(116, 5))

                'Analog inputs
                Parameter_array_GC1031_R4(49, 0) = .cbAnalogHwtSource.SelectedIndex
                ' The analog source selections go to rows 49, 76 and 111; each sits just ahead of
                ' a group of rows filled in this block.
                Parameter_array_GC1031_R4(76, 0) = .cbAnalogFLSSource.SelectedIndex
                Parameter_array_GC1031_R4(111, 0) = .cbAnalogLOPResSource.SelectedIndex


                'DIF
                Parameter_array_GC1031_R4(55, 0) = .cbEngineTempCktFaultAction.SelectedIndex
                'DIH
                Parameter_array_GC1031_R4(82, 0) = CUShort(.chFlsShutdownEnable.CheckState)
                ' The fuel shutdown threshold, warning threshold, capacity and theft threshold are
                ' each scaled by their own row's factor.
                Parameter_array_GC1031_R4(83, 0) = CUShort(.udFuelShutThresh.Value * Parameter_array_GC1031_R4(83, 5))
                Parameter_array_GC1031_R4(84, 0) = CUShort(.chFlsWarningEnable.CheckState)
                Parameter_array_GC1031_R4(85, 0) = CUShort(.udFuelNotThresh.Value * Parameter_array_GC1031_R4(85, 5))
                Parameter_array_GC1031_R4(86, 0) = CUShort(.udFuelCap.Value * Parameter_array_GC1031_R4(86, 5))
                Parameter_array_GC1031_R4(87, 0) = CUShort(.chFuelTheftAlarm.CheckState)
                Parameter_array_GC1031_R4(88, 0) = CUShort(.udFuelTheftTh.Value * Parameter_array_GC1031_R4(88, 5))

                Parameter_array_GC1031_R4(89, 0) = .cbFuelAction.SelectedIndex
                ' Row 90 stores the position of the fuel-level reference choice in its list.
                Parameter_array_GC1031_R4(90, 0) = .cbFlsReference.SelectedIndex

                'LOP Resistive
                Parameter_array_GC1031_R4(117, 0) = CUShort(.chLOPShutDownEnable.CheckState)
                ' The LOP shutdown and warning thresholds, rows 118 and 120, are each scaled by
                ' their own factor; the S4 thresholds below borrow these same two factors.
                Parameter_array_GC1031_R4(118, 0) = CUShort(.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R4(118, 5))
                Parameter_array_GC1031_R4(119, 0) = CUShort(.chLOPLevelWarningEnable.CheckState)
                Parameter_array_GC1031_R4(120, 0) = CUShort(.udLOPWarningThreshold.Value * Parameter_array_GC1031_R4(120, 5))
                Parameter_array_GC1031_R4(121, 0) = .cbLOPResCircuitFaultAction.SelectedIndex


                ' Fills three ten-point tables in one pass. Each table stores pairs with x in one
                ' row and y in the next. For i = 3, the LOP pair goes to rows 128 and 129, ET to
                ' 62 and 63, and fuel to 97 and 98.
                For i As Integer = 0 To 9
                    ' x values must be whole numbers: Integer.Parse throws on empty text or on
                    ' decimals such as "1.5", which makes the function return False.
                    Parameter_array_GC1031_R4(122 + 2 * i, 0) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                    ' Every LOP y value uses the factor of row 123, the first y row, rather than
                    ' its own row's factor.
                    Parameter_array_GC1031_R4(123 + 2 * i, 0) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC1031_R4(123, 5))

                    'ET
                    Parameter_array_GC1031_R4(56 + 2 * i, 0) = CUShort(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                    ' ET y is stored as the entered temperature plus 273, with no factor: 95
                    ' becomes 368 and -20 becomes 253. CShort rounds and throws outside -32768 to
                    ' 32767.
                    Parameter_array_GC1031_R4(57 + 2 * i, 0) = CShort(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)
                    'FLS
                    Parameter_array_GC1031_R4(91 + 2 * i, 0) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                    ' Every fuel y value is scaled by row 92's factor, the first fuel y row, in
                    ' the same way as the LOP table.
                    Parameter_array_GC1031_R4(92 + 2 * i, 0) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC1031_R4(92, 5))
                Next

                'S4 sensor
                Parameter_array_GC1031_R4(142, 0) = .cbS4SensorSelection.SelectedIndex
                ' S4's digital input uses the same source, polarity, action, activation and delay
                ' layout as the other inputs, at rows 143 to 147.
                Parameter_array_GC1031_R4(143, 0) = GetIntegerFromString(.cbS4DigitalInputSource.SelectedItem.ToString, 22)
                Parameter_array_GC1031_R4(144, 0) = .cbS4DigitalInputPolarity.SelectedIndex
                Parameter_array_GC1031_R4(145, 0) = .cbS4DigitalInputAction.SelectedIndex
                Parameter_array_GC1031_R4(146, 0) = .cbS4DigitalInputActivation.SelectedIndex
                ' The S4 delay is scaled by its own row's factor, row 147.
                Parameter_array_GC1031_R4(147, 0) = CUShort(.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R4(147, 5))


                Parameter_array_GC1031_R4(148, 0) = CUShort(.chS4ShutdownEnable.CheckState) 'enable
                ' The S4 thresholds take the factors of rows 118 and 120, the LOP threshold rows,
                ' so changing those factors also changes how S4 thresholds are stored.
                Parameter_array_GC1031_R4(149, 0) = CUShort(.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R4(118, 5)) 'threshold
                Parameter_array_GC1031_R4(150, 0) = CUShort(.chS4WarningEnable.CheckState) 'warning
                Parameter_array_GC1031_R4(151, 0) = CUShort(.udS4WarningThreshold.Value * Parameter_array_GC1031_R4(120, 5)) 'warning threshold
                ' Row 152 stores the position of the S4 circuit-fault action in its list.
                Parameter_array_GC1031_R4(152, 0) = .cbS4CircuitFaultAction.SelectedIndex


                ' Rows 153 to 172 are filled according to the text of the selected sensor. A
                ' selection whose text differs from both literals, including no selection, falls
                ' through to the fixed default table.
                If .cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                    For i As Integer = 0 To 9
                        ' For the 4-20 mA sensor, both x and y are scaled by row 154's factor and
                        ' stored with CShort, so negative calibration points are accepted here,
                        ' unlike the CUShort rows.
                        Parameter_array_GC1031_R4(153 + 2 * i, 0) = CShort(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC1031_R4(154, 5))
                        Parameter_array_GC1031_R4(154 + 2 * i, 0) = CShort(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R4(154, 5))
                    Next
                ElseIf .cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                    For i As Integer = 0 To 9
                        ' For the 0-5V sensor, x is volts times 10, so 2.5 V gives 25, stored with
                        ' CUShort; y is still scaled by row 154's factor.
                        Parameter_array_GC1031_R4(153 + 2 * i, 0) = CUShort(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10)
                        Parameter_array_GC1031_R4(154 + 2 * i, 0) = CShort(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R4(154, 5)) ' UC50x5 for modif
                    Next
                Else
                    For i As Integer = 0 To 9
                        ' For any other selection, every point is written as the same 40 and 100
                        ' pair, and the S4 text boxes are not read.
                        Parameter_array_GC1031_R4(153 + 2 * i, 0) = 40
                        Parameter_array_GC1031_R4(154 + 2 * i, 0) = 100
                    Next
                End If

            End With
            ' Outputs A to F take two rows each, from 173 to 184. The source text goes through
            ' GetIntegerFromString with 106 as the second argument, and the polarity text with
            ' 167.
            With frmOutputs
                Parameter_array_GC1031_R4(173, 0) = GetIntegerFromString(.cbDOASource.SelectedItem.ToString, 106)
                ' Polarity also comes from the item text rather than SelectedIndex, so an empty
                ' polarity box throws and the function returns False.
                Parameter_array_GC1031_R4(174, 0) = GetIntegerFromString(.cbDOAPol.SelectedItem.ToString, 167)

                Parameter_array_GC1031_R4(175, 0) = GetIntegerFromString(.cbDOBSource.SelectedItem.ToString, 106)
                Parameter_array_GC1031_R4(176, 0) = GetIntegerFromString(.cbDOBPol.SelectedItem.ToString, 167)

                Parameter_array_GC1031_R4(177, 0) = GetIntegerFromString(.cbDOCSource.SelectedItem.ToString, 106)
                Parameter_array_GC1031_R4(178, 0) = GetIntegerFromString(.cbDOCPol.SelectedItem.ToString, 167)

                Parameter_array_GC1031_R4(179, 0) = GetIntegerFromString(.cbDODSource.SelectedItem.ToString, 106)
                Parameter_array_GC1031_R4(180, 0) = GetIntegerFromString(.cbDODPol.SelectedItem.ToString, 167)

                Parameter_array_GC1031_R4(181, 0) = GetIntegerFromString(.cbDOESource.SelectedItem.ToString, 106)
                Parameter_array_GC1031_R4(182, 0) = GetIntegerFromString(.cbDOEPol.SelectedItem.ToString, 167)


                Parameter_array_GC1031_R4(183, 0) = GetIntegerFromString(.cbDOFSource.SelectedItem.ToString, 106)
                Parameter_array_GC1031_R4(184, 0) = GetIntegerFromString(.cbDOFPol.SelectedItem.ToString, 167)

            End With

            ' Timer rows 185 to 202 are each the control value times their own row's factor; a
            ' crank time of 5 with a factor of 10 stores 50.
            With frmTimers
                Parameter_array_GC1031_R4(185, 0) = CUShort(.udCrankTime.Value * Parameter_array_GC1031_R4(185, 5))
                Parameter_array_GC1031_R4(186, 0) = CUShort(.udCrankRest.Value * Parameter_array_GC1031_R4(186, 5))
                Parameter_array_GC1031_R4(187, 0) = CUShort(.udManStartDelay.Value * Parameter_array_GC1031_R4(187, 5))
                Parameter_array_GC1031_R4(188, 0) = CUShort(.udAutoStartDelay.Value * Parameter_array_GC1031_R4(188, 5))
                Parameter_array_GC1031_R4(189, 0) = CUShort(.udMonOn.Value * Parameter_array_GC1031_R4(189, 5))
                Parameter_array_GC1031_R4(190, 0) = CUShort(.udMainsTrans.Value * Parameter_array_GC1031_R4(190, 5))
                Parameter_array_GC1031_R4(191, 0) = CUShort(.udGenTrans.Value * Parameter_array_GC1031_R4(191, 5))
                Parameter_array_GC1031_R4(192, 0) = CUShort(.udWarmUpDelay.Value * Parameter_array_GC1031_R4(192, 5))
                Parameter_array_GC1031_R4(193, 0) = CUShort(.udReturnDelay.Value * Parameter_array_GC1031_R4(193, 5))
                Parameter_array_GC1031_R4(194, 0) = CUShort(.udCoolTime.Value * Parameter_array_GC1031_R4(194, 5))
                Parameter_array_GC1031_R4(195, 0) = CUShort(.udFailStop.Value * Parameter_array_GC1031_R4(195, 5))
                Parameter_array_GC1031_R4(196, 0) = CUShort(.udStopSol.Value * Parameter_array_GC1031_R4(196, 5))
                Parameter_array_GC1031_R4(197, 0) = CUShort(.udTransTime.Value * Parameter_array_GC1031_R4(197, 5))
                Parameter_array_GC1031_R4(198, 0) = CUShort(.udPowerSave.Value * Parameter_array_GC1031_R4(198, 5))
                Parameter_array_GC1031_R4(199, 0) = CUShort(.udPageDisplay.Value * Parameter_array_GC1031_R4(199, 5))
                Parameter_array_GC1031_R4(200, 0) = CUShort(.udDeepSleep.Value * Parameter_array_GC1031_R4(200, 5))
                Parameter_array_GC1031_R4(201, 0) = CUShort(.udAudAlarm.Value * Parameter_array_GC1031_R4(201, 5))
                Parameter_array_GC1031_R4(202, 0) = CUShort(.udTestMode.Value * Parameter_array_GC1031_R4(202, 5))

            End With

            With frmGenerator
                ' Row 203 is written only when exactly one of the two radio buttons is checked.
                ' Otherwise it keeps the value it held before this call.
                If .rbAltFitYes.Checked = True And .rbAltFitNo.Checked = False Then
                    Parameter_array_GC1031_R4(203, 0) = 1
                ElseIf .rbAltFitNo.Checked = True And .rbAltFitYes.Checked = False Then
                    Parameter_array_GC1031_R4(203, 0) = 0
                End If

                ' Pole count, AC system and phase-rotation action are stored as list positions, so
                ' their meaning depends on the item order in each combo box.
                Parameter_array_GC1031_R4(204, 0) = .cbPoles.SelectedIndex
                Parameter_array_GC1031_R4(205, 0) = .cbACSys.SelectedIndex
                Parameter_array_GC1031_R4(206, 0) = CUShort(.udLoadVolt.Value * Parameter_array_GC1031_R4(206, 5))
                Parameter_array_GC1031_R4(207, 0) = CUShort(.udLoadFreq.Value * Parameter_array_GC1031_R4(207, 5))
                ' Row 210 reads CheckState from cbLMAutoLoadTfr, so that control is used as a
                ' check box here.
                Parameter_array_GC1031_R4(208, 0) = CUShort(.chAltPhRevDetection.CheckState)
                Parameter_array_GC1031_R4(209, 0) = .cbDGPhaseRotAct.SelectedIndex
                Parameter_array_GC1031_R4(210, 0) = CUShort(.cbLMAutoLoadTfr.CheckState)
                Parameter_array_GC1031_R4(211, 0) = CUShort(.udNominalVoltage.Value * Parameter_array_GC1031_R4(211, 5))
                Parameter_array_GC1031_R4(212, 0) = CUShort(.udNominalFreq.Value * Parameter_array_GC1031_R4(212, 5))
                Parameter_array_GC1031_R4(213, 0) = CUShort(.chUVShut.CheckState)
                Parameter_array_GC1031_R4(214, 0) = CUShort(.udUVShutTh.Value * Parameter_array_GC1031_R4(214, 5))

                ' Each generator warning threshold (rows 216, 220, 224 and 228) is scaled with the
                ' factor of the matching shutdown threshold row (214, 218, 222 and 226), not its
                ' own.
                Parameter_array_GC1031_R4(215, 0) = CUShort(.chUVWar.CheckState)

                'add undervoltage warning threshold
                Parameter_array_GC1031_R4(216, 0) = CUShort(.udUVWarTh.Value * Parameter_array_GC1031_R4(214, 5))


                Parameter_array_GC1031_R4(217, 0) = CUShort(.chOVShut.CheckState)
                Parameter_array_GC1031_R4(218, 0) = CUShort(.udOVShutTh.Value * Parameter_array_GC1031_R4(218, 5))


                Parameter_array_GC1031_R4(219, 0) = CUShort(.chOVWar.CheckState)

                ' The over-voltage warning value therefore follows row 218's factor: 250 with a
                ' factor of 10 stores 2500, whatever row 220's factor holds.
                Parameter_array_GC1031_R4(220, 0) = CUShort(.udOVWarTh.Value * Parameter_array_GC1031_R4(218, 5))

                Parameter_array_GC1031_R4(221, 0) = CUShort(.chUFShut.CheckState)
                Parameter_array_GC1031_R4(222, 0) = CUShort(.udUFShutTh.Value * Parameter_array_GC1031_R4(222, 5))

                Parameter_array_GC1031_R4(223, 0) = CUShort(.chUFWar.CheckState)

                ' The under-frequency warning likewise uses row 222's factor, and the
                ' over-frequency warning below uses row 226's.
                Parameter_array_GC1031_R4(224, 0) = CUShort(.udUFWarTh.Value * Parameter_array_GC1031_R4(222, 5))


                Parameter_array_GC1031_R4(225, 0) = CUShort(.chOFShut.CheckState)
                Parameter_array_GC1031_R4(226, 0) = CUShort(.udOFShutTh.Value * Parameter_array_GC1031_R4(226, 5))

                Parameter_array_GC1031_R4(227, 0) = CUShort(.chOFWar.CheckState)

                Parameter_array_GC1031_R4(228, 0) = CUShort(.udOFWarTh.Value * Parameter_array_GC1031_R4(226, 5))

                Parameter_array_GC1031_R4(229, 0) = CUShort(.udCTPri.Value * Parameter_array_GC1031_R4(229, 5))
                Parameter_array_GC1031_R4(230, 0) = .cbOCAction.SelectedIndex
                ' The over-current threshold and delay each use their own row's factor; the CT
                ' location is stored as a list position.
                Parameter_array_GC1031_R4(231, 0) = CUShort(.udOCTh.Value * Parameter_array_GC1031_R4(231, 5))
                Parameter_array_GC1031_R4(232, 0) = CUShort(.udOCDelay.Value * Parameter_array_GC1031_R4(232, 5))
                Parameter_array_GC1031_R4(233, 0) = .cbCTLocation.SelectedIndex
                Parameter_array_GC1031_R4(234, 0) = CUShort(.udGenRate.Value * Parameter_array_GC1031_R4(234, 5))
                Parameter_array_GC1031_R4(235, 0) = .cbOLAction.SelectedIndex
                Parameter_array_GC1031_R4(236, 0) = CUShort(.udLoadMonTh.Value * Parameter_array_GC1031_R4(236, 5))
                Parameter_array_GC1031_R4(237, 0) = CUShort(.udOLDelay.Value * Parameter_array_GC1031_R4(237, 5))

                ' Load unbalance occupies rows 238 to 240: action as a list position, then
                ' threshold and delay, each with its own factor.
                Parameter_array_GC1031_R4(238, 0) = .cbLoadUnbalAction1.SelectedIndex
                Parameter_array_GC1031_R4(239, 0) = CUShort(.udLoadUnbalTh1.Value * Parameter_array_GC1031_R4(239, 5))
                Parameter_array_GC1031_R4(240, 0) = CUShort(.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R4(240, 5))


                ' The external overload trip rows 241 and 242 close the generator section.
                Parameter_array_GC1031_R4(241, 0) = CUShort(.chExtOLTripEn.CheckState) ' yes/no
                Parameter_array_GC1031_R4(242, 0) = CUShort(.udExtOLTripThresh.Value * Parameter_array_GC1031_R4(242, 5)) ' udExtOLTripThresh : Ext OL trip threshold value 

            End With

            ' Mains rows 243 to 258 hold the enable, system, phase rotation and four trip/return
            ' pairs.
            With frmMains
                Parameter_array_GC1031_R4(243, 0) = CUShort(.chMainsMonEn.CheckState)
                Parameter_array_GC1031_R4(244, 0) = .cbMainsSys11.SelectedIndex
                Parameter_array_GC1031_R4(245, 0) = CUShort(.cbMainsPhRevDetection.CheckState)
                Parameter_array_GC1031_R4(246, 0) = .cbMainsPhaseRotAct.SelectedIndex

                Parameter_array_GC1031_R4(247, 0) = CUShort(.chUVEnable.CheckState)
                ' In each mains pair the trip value is scaled by the return row's factor, and the
                ' return value by the trip row's factor. For example, row 248 uses 249, row 249
                ' uses 248, and likewise up to rows 257 and 258. A trip of 180 with row 249's
                ' factor at 10 stores 1800.
                Parameter_array_GC1031_R4(248, 0) = CUShort(.udUVTrip.Value * Parameter_array_GC1031_R4(249, 5))
                Parameter_array_GC1031_R4(249, 0) = CUShort(.udUVReturn.Value * Parameter_array_GC1031_R4(248, 5))

                Parameter_array_GC1031_R4(250, 0) = CUShort(.chOVEnable.CheckState)
                Parameter_array_GC1031_R4(251, 0) = CUShort(.udOVTrip.Value * Parameter_array_GC1031_R4(252, 5))
                Parameter_array_GC1031_R4(252, 0) = CUShort(.udOVReturn.Value * Parameter_array_GC1031_R4(251, 5))

                Parameter_array_GC1031_R4(253, 0) = CUShort(.chUFEnable.CheckState)
                Parameter_array_GC1031_R4(254, 0) = CUShort(.udUFTrip.Value * Parameter_array_GC1031_R4(255, 5))
                Parameter_array_GC1031_R4(255, 0) = CUShort(.udUFReturn.Value * Parameter_array_GC1031_R4(254, 5))

                Parameter_array_GC1031_R4(256, 0) = CUShort(.chOFEnable.CheckState)
                Parameter_array_GC1031_R4(257, 0) = CUShort(.udOFTrip.Value * Parameter_array_GC1031_R4(258, 5))
                Parameter_array_GC1031_R4(258, 0) = CUShort(.udOFReturn.Value * Parameter_array_GC1031_R4(257, 5))
            End With
            With frmEngine
                ' Engine rows 259 to 281 run in this order: start attempts, oil and
                ' crank-disconnect options, speed sensing, speed limits and battery monitoring.
                Parameter_array_GC1031_R4(259, 0) = CUShort(.udStartAttempts.Value * Parameter_array_GC1031_R4(259, 5))
                Parameter_array_GC1031_R4(260, 0) = CUShort(.chDisOil.CheckState)
                Parameter_array_GC1031_R4(261, 0) = CUShort(.udDisOilTh.Value * Parameter_array_GC1031_R4(261, 5))
                Parameter_array_GC1031_R4(262, 0) = CUShort(.chPresMonStartSwitch.CheckState)
                Parameter_array_GC1031_R4(263, 0) = CUShort(.chPresMonStartSensor.CheckState)
                Parameter_array_GC1031_R4(264, 0) = CUShort(.chDisOilSwitch.CheckState)
                Parameter_array_GC1031_R4(265, 0) = CUShort(.udPresTranTime.Value * Parameter_array_GC1031_R4(265, 5))
                Parameter_array_GC1031_R4(266, 0) = CUShort(.udDisFreq.Value * Parameter_array_GC1031_R4(266, 5))
                Parameter_array_GC1031_R4(267, 0) = CUShort(.udDisSpeed.Value * Parameter_array_GC1031_R4(267, 5))
                Parameter_array_GC1031_R4(268, 0) = .cbEngineSpeed.SelectedIndex
                ' The teeth count is also multiplied by a factor, so with a factor of 1 it is
                ' stored as entered.
                Parameter_array_GC1031_R4(269, 0) = CUShort(.udTeeth.Value * Parameter_array_GC1031_R4(269, 5))
                Parameter_array_GC1031_R4(270, 0) = CUShort(.chUSShut.CheckState)
                Parameter_array_GC1031_R4(271, 0) = CUShort(.udUSShutTh.Value * Parameter_array_GC1031_R4(271, 5))
                Parameter_array_GC1031_R4(272, 0) = CUShort(.udUSShutDelay.Value * Parameter_array_GC1031_R4(272, 5))
                Parameter_array_GC1031_R4(273, 0) = CUShort(.udOSShutTh.Value * Parameter_array_GC1031_R4(273, 5))
                Parameter_array_GC1031_R4(274, 0) = CUShort(.udOSShutDelay.Value * Parameter_array_GC1031_R4(274, 5))
                Parameter_array_GC1031_R4(275, 0) = CUShort(.udOvrSpdLmit2.Value * Parameter_array_GC1031_R4(275, 5))
                Parameter_array_GC1031_R4(276, 0) = .cbLowBatAction.SelectedIndex
                ' Low and high battery actions are list positions; their thresholds and delays use
                ' their own rows' factors.
                Parameter_array_GC1031_R4(277, 0) = CUShort(.udLowBatTh.Value * Parameter_array_GC1031_R4(277, 5))
                Parameter_array_GC1031_R4(278, 0) = CUShort(.udLowBatDelay.Value * Parameter_array_GC1031_R4(278, 5))
                Parameter_array_GC1031_R4(279, 0) = .cbHighBatAction.SelectedIndex
                Parameter_array_GC1031_R4(280, 0) = CUShort(.udHighBatTh.Value * Parameter_array_GC1031_R4(280, 5))
                Parameter_array_GC1031_R4(281, 0) = CUShort(.udHighBatDelay.Value * Parameter_array_GC1031_R4(281, 5))
            End With

            ' Maintenance rows 282 to 286 hold the action, the hours value and the service due
            ' date.
            With frmMaintenance
                Parameter_array_GC1031_R4(282, 0) = .cbMnanceAction.SelectedIndex
                Parameter_array_GC1031_R4(283, 0) = CUShort(.udMnanceHrsValue.Value * Parameter_array_GC1031_R4(283, 5))
                ' The due date is split into day, month and year, each multiplied by its own
                ' factor. A four-digit year fits in UShort only while the year factor keeps the
                ' product below 65536.
                Parameter_array_GC1031_R4(284, 0) = CUShort(.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R4(284, 5))
                Parameter_array_GC1031_R4(285, 0) = CUShort(.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R4(285, 5))
                Parameter_array_GC1031_R4(286, 0) = CUShort(.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R4(286, 5))
            End With

            With frmGovernor
                ' Governor rows 287 to 308 run in this order: actuator settings, start-up speeds
                ' and timings, PID gains and load factors.
                Parameter_array_GC1031_R4(287, 0) = .cbGovActApp.SelectedIndex
                Parameter_array_GC1031_R4(288, 0) = CUShort(.udActSpeed1.Value * Parameter_array_GC1031_R4(288, 5))
                Parameter_array_GC1031_R4(289, 0) = .cbActDir1.SelectedIndex
                Parameter_array_GC1031_R4(290, 0) = CUShort(.udCrankBoost1.Value * Parameter_array_GC1031_R4(290, 5))
                Parameter_array_GC1031_R4(291, 0) = CUShort(.udInitLowSpdDelay.Value * Parameter_array_GC1031_R4(291, 5))
                Parameter_array_GC1031_R4(292, 0) = CUShort(.udInitLowSpd.Value * Parameter_array_GC1031_R4(292, 5))
                Parameter_array_GC1031_R4(293, 0) = CUShort(.udPidTrigSpd.Value * Parameter_array_GC1031_R4(293, 5))
                Parameter_array_GC1031_R4(294, 0) = CUShort(.udRampUpTime.Value * Parameter_array_GC1031_R4(294, 5))
                Parameter_array_GC1031_R4(295, 0) = CUShort(.udPIDOnTime.Value * Parameter_array_GC1031_R4(295, 5))
                Parameter_array_GC1031_R4(296, 0) = .cbSetSpeedSel1.SelectedIndex
                Parameter_array_GC1031_R4(297, 0) = CUShort(.udDroop1.Value * Parameter_array_GC1031_R4(297, 5))
                Parameter_array_GC1031_R4(298, 0) = CUShort(.udGenSetSpeed.Value * Parameter_array_GC1031_R4(298, 5))
                Parameter_array_GC1031_R4(299, 0) = CUShort(.udGenPIDKp.Value * Parameter_array_GC1031_R4(299, 5))
                Parameter_array_GC1031_R4(300, 0) = CUShort(.udGenPIDKi.Value * Parameter_array_GC1031_R4(300, 5))
                Parameter_array_GC1031_R4(301, 0) = CUShort(.udGenPIDKd.Value * Parameter_array_GC1031_R4(301, 5))
                Parameter_array_GC1031_R4(302, 0) = CUShort(.udGenDither.Value * Parameter_array_GC1031_R4(302, 5))
                Parameter_array_GC1031_R4(303, 0) = CUShort(.udGenGSTrigger.Value * Parameter_array_GC1031_R4(303, 5))
                Parameter_array_GC1031_R4(304, 0) = CUShort(.udGenLoadFact.Value * Parameter_array_GC1031_R4(304, 5))
                Parameter_array_GC1031_R4(305, 0) = CUShort(.udGenUnloadFact.Value * Parameter_array_GC1031_R4(305, 5))
                ' Every governor gain and speed is scaled by its own row's factor, so a Kp of 1.25
                ' with a factor of 100 stores 125.
                Parameter_array_GC1031_R4(306, 0) = CUShort(.udRunSteps.Value * Parameter_array_GC1031_R4(306, 5))

                ' Rows 307 and 308 are always written as 0, whatever the governor form shows.
                Parameter_array_GC1031_R4(307, 0) = 0
                Parameter_array_GC1031_R4(308, 0) = 0
            End With


            ' The first ten labels are reset to a 20-space string, so each one starts at the same
            ' width; Aux_Inputs_Strings must have at least ten entries.
            For n = 0 To 9
                Aux_Inputs_Strings(n) = "                    "
            Next

            Dim k As Integer

            ' For the 20-character blank string, Length / 2 is 10. Subtracting that from
            ' NumberOfAuxiliaryStings1X (10) leaves k = 0, so the name is placed at the start of
            ' the label.
            k = Aux_Inputs_Strings(0).ToString.Length / 2 ' find the middle of the String 
            k = NumberOfAuxiliaryStings1X - k
            ' Removing as many spaces as the name has characters before inserting it keeps the
            ' label at 20 characters: a 4-character name gives the name plus 16 spaces. A name
            ' longer than 20 characters makes Remove throw, and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(k, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(k, DigitalInputs.tbDIAName.Text)

            ' Label 1 gets input B's name with the same placement and length rules as label 0.
            k = Aux_Inputs_Strings(1).ToString.Length / 2 ' find the middle of the String 
            k = NumberOfAuxiliaryStings1X - k
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(k, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(k, DigitalInputs.tbDIBName.Text)

            k = Aux_Inputs_Strings(2).ToString.Length / 2 ' find the middle of the String 
            k = NumberOfAuxiliaryStings1X - k
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(k, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(k, DigitalInputs.tbDICName.Text)

            k = Aux_Inputs_Strings(3).ToString.Length / 2 ' find the middle of the String 
            k = NumberOfAuxiliaryStings1X - k
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(k, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(k, DigitalInputs.tbDIDName.Text)

            k = Aux_Inputs_Strings(4).ToString.Length / 2 ' find the middle of the String 
            k = NumberOfAuxiliaryStings1X - k
            ' Label 4 is the last one taken from DigitalInputs; labels 5 to 8 read their names
            ' from InputSensorCalib.
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(k, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(k, DigitalInputs.tbDIEName.Text)

            k = Aux_Inputs_Strings(5).ToString.Length / 2 ' find the middle of the String 
            k = NumberOfAuxiliaryStings1X - k
            ' Label 5 holds the DIF name, label 6 the engine-temperature input name, label 7 DIH
            ' and label 8 the S4 input.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(k, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(k, InputSensorCalib.tbDIFName.Text)

            k = Aux_Inputs_Strings(6).ToString.Length / 2 ' find the middle of the String 
            k = NumberOfAuxiliaryStings1X - k
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(k, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(k, InputSensorCalib.tbEngTempDIName.Text)

            k = Aux_Inputs_Strings(7).ToString.Length / 2 ' find the middle of the String 
            k = NumberOfAuxiliaryStings1X - k
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(k, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(k, InputSensorCalib.tbDIHName.Text)

            k = Aux_Inputs_Strings(8).ToString.Length / 2 ' find the middle of the String 
            k = NumberOfAuxiliaryStings1X - k
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(k, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(k, InputSensorCalib.tbS4DigitalInputName.Text)

            k = Aux_Inputs_Strings(9).ToString.Length / 2 ' find the middle of the String
            k = NumberOfAuxiliaryStings1X - k
            ' Label 9 holds the profile id from frmModule rather than an input name, using the
            ' same 20-character placement.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(k, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(k, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' Any exception from the steps above lands here. The parameter rows and labels changed
            ' before the failure are not restored.
            Return False
        End Try
        ' This is reached only when every row and all ten labels have been written.
        Return True
    End Function
End Module
