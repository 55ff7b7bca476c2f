' Copies the settings entered on the module, digital input, sensor calibration, output, timer,
' generator, mains, engine, maintenance and governor forms into column 0 of the shared
' Parameter_array_GC1031_R2 table, one row per setting. Numeric entries are multiplied by a factor
' read from column 5 of the table, usually from the same row, so column 5 must already be filled
' when this runs. Check boxes are stored as their CheckState number and list choices as their
' SelectedIndex, or as the result of GetIntegerFromString on the item text. The function then
' rebuilds the ten fixed-width strings in Aux_Inputs_Strings from the input name text boxes. It
' returns True only when every step finishes; the first exception stops the copy and returns
' False, and rows written before that point keep their new values.
Option Explicit On


Partial Module M_GC1031__R2


    ''' <summary>
    ''' Takes no arguments and reads the forms through their default instances, so it sees whatever
    ''' the user last entered. Its only outputs are the module-level Parameter_array_GC1031_R2 rows
    ''' and the Aux_Inputs_Strings slots. Callers must check the Boolean, because a False result
    ''' means the table holds a mix of new and old values.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1031_R2() As Boolean

        ' Every failure lands in the one Catch below: a FormatException from Integer.Parse or
        ' Double.Parse, an OverflowException from a Convert call, a NullReferenceException from
        ' SelectedItem with nothing selected, and an ArgumentOutOfRangeException from
        ' String.Remove.
        Try
            ' AuxiliaryString_Size is reused for two things: first it holds half the padded string
            ' length, then the column where an input name starts.
            Dim AuxiliaryString_Size As Integer
            Dim ii As Integer
            Dim Index As UShort
            ' tmp, tmpOn and tmpOff each hold a time of day packed as hour * 100 + minute before
            ' it is converted to UInt16.
            Dim tmp As Integer = 0
            Dim tmpOn As Integer = 0
            Dim tmpOff As Integer = 0

            '////////////////////////////////////////////////////
            '//Module
            '///////////////////////////////////////////////////

            Parameter_array_GC1031_R2(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' A CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
            ' Every ToUInt16(CheckState) and CInt(CheckState) row below uses this same encoding.
            Parameter_array_GC1031_R2(1, 0) = System.Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_GC1031_R2(2, 0) = System.Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC1031_R2(3, 0) = System.Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_GC1031_R2(4, 0) = System.Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            Parameter_array_GC1031_R2(5, 0) = frmModule.cbLanguage.SelectedIndex
            Parameter_array_GC1031_R2(6, 0) = System.Convert.ToUInt16(frmModule.chbDaylight.CheckState)
            ' Contrast is the only value in this block stored as signed Int16. Convert rounds a
            ' fractional value to the nearest whole number, with halves going to even, and it
            ' throws for values outside the Int16 range.
            Parameter_array_GC1031_R2(7, 0) = System.Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_GC1031_R2(8, 0) = System.Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_GC1031_R2(9, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads only the leading numeric part of the text and gives 0 when there is none,
            ' so this line does not throw on bad text. For example "7x" gives 7, and "12.6" gives
            ' 12.6, which CInt rounds to 13. The row index is NumberOfAuxiliaryStings1X, the same
            ' name used below to place the auxiliary input names.
            Parameter_array_GC1031_R2(NumberOfAuxiliaryStings1X, 0) = CInt(Val(frmModule.udMBSlave.Text))
            Parameter_array_GC1031_R2(11, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC1031_R2(12, 0) = frmModule.cbParityBit.SelectedIndex
            Parameter_array_GC1031_R2(13, 0) = frmModule.cbexOption.SelectedIndex

            '///////////////////////////////////
            'Event Log
            '///////////////////////////////////
            Parameter_array_GC1031_R2(14, 0) = frmModule.cbCycl.SelectedIndex
            ' The item's text is passed to GetIntegerFromString, not its index, so the stored
            ' value depends on how the list entries are worded. If nothing is selected,
            ' SelectedItem is Nothing and ToString throws, which makes the function return False.
            ' This holds for every GetIntegerFromString row below.
            Parameter_array_GC1031_R2(15, 0) = GetIntegerFromString(frmModule.cbEvOcc.SelectedItem.ToString, 200)
            ' The event day has two sources. When the first occurrence entry is selected, the day
            ' is the index chosen in cbEvDay; any other choice takes the number from ndEvDay
            ' instead. In both cases it goes to the same row 16.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                Parameter_array_GC1031_R2(16, 0) = frmModule.cbEvDay.SelectedIndex
            Else
                Parameter_array_GC1031_R2(16, 0) = System.Convert.ToUInt16(frmModule.ndEvDay.Value)
            End If
            ' The start time is packed as HHMM: 14:35 gives 1435 and 00:05 gives 5. The largest
            ' value is 2359, which fits in UInt16. The date part of the picker's value is ignored.
            tmp = (frmModule.dpStart.Value.Hour * 100) + frmModule.dpStart.Value.Minute
            Parameter_array_GC1031_R2(17, 0) = System.Convert.ToUInt16(tmp)
            Parameter_array_GC1031_R2(18, 0) = System.Convert.ToUInt16(frmModule.chbECOcise.CheckState)
            Parameter_array_GC1031_R2(19, 0) = frmModule.cb45minBO.SelectedIndex
            Parameter_array_GC1031_R2(20, 0) = frmModule.cbEvMon1.SelectedIndex
            Parameter_array_GC1031_R2(21, 0) = System.Convert.ToUInt16(frmModule.ndEvDay1.Value)
            ' The first monitored event start time uses the same HHMM packing, for example 06:30
            ' gives 630.
            tmpOn = (frmModule.dpEvStart1.Value.Hour * 100) + frmModule.dpEvStart1.Value.Minute
            Parameter_array_GC1031_R2(22, 0) = System.Convert.ToUInt16(tmpOn)
            Parameter_array_GC1031_R2(23, 0) = frmModule.cbEvMon2.SelectedIndex
            Parameter_array_GC1031_R2(24, 0) = System.Convert.ToUInt16(frmModule.ndEvDay2.Value)
            ' The second event start time is packed the same way into row 25.
            tmpOff = (frmModule.dpEvStart2.Value.Hour * 100) + frmModule.dpEvStart2.Value.Minute
            Parameter_array_GC1031_R2(25, 0) = System.Convert.ToUInt16(tmpOff)

            '////////////////////////////////////////////////////
            '//DigitalInputs
            '///////////////////////////////////////////////////
            Parameter_array_GC1031_R2(26, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 20)
            Parameter_array_GC1031_R2(27, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC1031_R2(28, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC1031_R2(29, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is multiplied by the factor stored in column 5 of its own row. For
            ' example, 2.5 with a factor of 10 gives 25. Rounding sends halves to even, so 0.25 *
            ' 10 = 2.5 is stored as 2. A negative product, or one above 65535, throws an
            ' OverflowException and the function returns False.
            Parameter_array_GC1031_R2(30, 0) = System.Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R2(30, 5))
            Parameter_array_GC1031_R2(31, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 20)
            Parameter_array_GC1031_R2(32, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC1031_R2(33, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC1031_R2(34, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC1031_R2(35, 0) = System.Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R2(35, 5))
            Parameter_array_GC1031_R2(36, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 20)
            Parameter_array_GC1031_R2(37, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC1031_R2(38, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC1031_R2(39, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC1031_R2(40, 0) = System.Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R2(40, 5))
            Parameter_array_GC1031_R2(41, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 20)
            Parameter_array_GC1031_R2(42, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC1031_R2(43, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC1031_R2(44, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC1031_R2(45, 0) = System.Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R2(45, 5))
            Parameter_array_GC1031_R2(46, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 20)
            Parameter_array_GC1031_R2(47, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC1031_R2(48, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC1031_R2(49, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC1031_R2(50, 0) = System.Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R2(50, 5))
            '////////////////////////////////////////////////////
            '//SENSOR CALIBRATION
            '///////////////////////////////////////////////////

            '////////////////////////////////
            '//Digital inputs
            '////////////////////////////////
            '//ET circuit fault
            Parameter_array_GC1031_R2(52, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 20)
            Parameter_array_GC1031_R2(53, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC1031_R2(54, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC1031_R2(55, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC1031_R2(56, 0) = System.Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R2(56, 5))
            '//DIH
            Parameter_array_GC1031_R2(79, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 20)
            Parameter_array_GC1031_R2(80, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC1031_R2(81, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC1031_R2(82, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC1031_R2(83, 0) = System.Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R2(83, 5))
            '//LOP - resistive
            Parameter_array_GC1031_R2(114, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 20)
            Parameter_array_GC1031_R2(115, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC1031_R2(116, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC1031_R2(117, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC1031_R2(118, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R2(118, 5))

            '//Analog source - 0 dis, 1 S1 sensor, 2 - S2 sensor, 3 - S3 sensor
            Parameter_array_GC1031_R2(51, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            Parameter_array_GC1031_R2(78, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_GC1031_R2(113, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            '// when 0of4-20mA sens is selected in source and sensor circuit fault
            '// detect=1 - Disable; 0 - Enable sensor circuit fault detect (2)
            Parameter_array_GC1031_R2(57, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            '////////////////////////////////////////
            '///FLS parameters
            '////////////////////////////////
            Parameter_array_GC1031_R2(84, 0) = CInt(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' The shutdown and warning thresholds each use the factor from their own row, so the
            ' two can be encoded differently if column 5 differs.
            Parameter_array_GC1031_R2(85, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R2(85, 5))
            Parameter_array_GC1031_R2(86, 0) = CInt(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC1031_R2(87, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R2(87, 5))
            ' Fuel capacity is scaled the same way. A capacity times its factor above 65535 makes
            ' the whole call fail.
            Parameter_array_GC1031_R2(88, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R2(88, 5))

            '//Fuel theft
            Parameter_array_GC1031_R2(89, 0) = CInt(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ' The fuel theft threshold is scaled by row 90's factor. The theft action and the
            ' level reference that follow are stored as list indexes.
            Parameter_array_GC1031_R2(90, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R2(90, 5))
            Parameter_array_GC1031_R2(91, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_GC1031_R2(92, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            '//Low oil presure Shutdown
            Parameter_array_GC1031_R2(119, 0) = CInt(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' The LOP shutdown and warning rows use the enable, threshold pattern. Their factors,
            ' from rows 120 and 122, are used again by the S4 thresholds below.
            Parameter_array_GC1031_R2(120, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R2(120, 5))
            '//Low oil presure Warning
            Parameter_array_GC1031_R2(121, 0) = CInt(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC1031_R2(122, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R2(122, 5))
            '//LOP Circuit fault action
            Parameter_array_GC1031_R2(123, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            ' Each pass writes one calibration point for three sensors, as an x row followed by
            ' the y row after it. For example, ii = 3 writes LOP rows 130 and 131, ET rows 64 and
            ' 65, and FLS rows 99 and 100. Ten passes fill rows 124 to 143, 58 to 77 and 93 to
            ' 112.
            For ii = 0 To 9
                '//LOP Calibration
                Parameter_array_GC1031_R2(124 + (2 * ii), 0) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(ii).Text))
                ' Every LOP y point is scaled by the factor of the first y row, 125, not by its
                ' own row's factor. For example, 1.5 with a factor of 10 gives 15.
                Parameter_array_GC1031_R2(125 + (2 * ii), 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(ii).Text) * Parameter_array_GC1031_R2(125, 5))

                '//ET calibration
                Parameter_array_GC1031_R2(58 + (2 * ii), 0) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(ii).Text))
                ' ET y points are not scaled. Instead 273 is added and the result is rounded into
                ' a signed Int16. For example, 25.4 gives 298.4, stored as 298, and -40 gives 233.
                Parameter_array_GC1031_R2(59 + (2 * ii), 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(ii).Text) + 273)
                '//FLS calibration
                Parameter_array_GC1031_R2(93 + (2 * ii), 0) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(ii).Text))
                ' FLS y points are all scaled by the factor of row 94, the first FLS y row.
                Parameter_array_GC1031_R2(94 + (2 * ii), 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(ii).Text) * Parameter_array_GC1031_R2(94, 5))

            Next ii
            '//S4 calibration
            Parameter_array_GC1031_R2(144, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            Parameter_array_GC1031_R2(145, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 20)
            Parameter_array_GC1031_R2(146, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC1031_R2(147, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC1031_R2(148, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_GC1031_R2(149, 0) = System.Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R2(149, 5))
            ' The CheckState is assigned without an explicit conversion, so the row receives its
            ' numeric value of 0, 1 or 2 through implicit conversion.
            Parameter_array_GC1031_R2(150, 0) = InputSensorCalib.chS4ShutdownEnable.CheckState
            ' The S4 shutdown threshold takes its factor from row 120, the LOP shutdown row. The
            ' S4 warning threshold on the next line takes its factor from row 122, the LOP warning
            ' row.
            Parameter_array_GC1031_R2(151, 0) = System.Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R2(120, 5))
            Parameter_array_GC1031_R2(152, 0) = InputSensorCalib.chS4WarningEnable.CheckState
            Parameter_array_GC1031_R2(153, 0) = System.Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R2(122, 5))
            Parameter_array_GC1031_R2(154, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            ' The branch is chosen by comparing the selected item's text with literal strings.
            ' Renaming a list entry therefore changes which branch runs. With no selection, or any
            ' other item, neither literal matches and the defaults branch runs.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' The ten x/y pairs fill rows 155 to 174 as signed Int16 values. Both columns are
                ' scaled by the factors of rows 155 and 156. Products outside -32768 to 32767
                ' throw an OverflowException.
                For i = 0 To 9
                    Parameter_array_GC1031_R2(155 + (2 * i), 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC1031_R2(155, 5))
                    Parameter_array_GC1031_R2(156 + (2 * i), 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R2(156, 5))
                Next i
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i = 0 To 9
                    ' For the voltage sensor, x is multiplied by a fixed 10 and not by a column-5
                    ' factor. For example, 2.5 gives 25, and 3.45 gives 34.5, stored as 34. A
                    ' negative x throws because the target type is UInt16.
                    Parameter_array_GC1031_R2(155 + (2 * i), 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10)
                    Parameter_array_GC1031_R2(156 + (2 * i), 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R2(156, 5))
                Next i
            Else
                For i = 0 To 9
                    ' Any other S4 selection writes the same constant pair into all ten points,
                    ' whatever is typed in the S4 text boxes.
                    Parameter_array_GC1031_R2(155 + (2 * i), 0) = 40        'mA*10
                    Parameter_array_GC1031_R2(156 + (2 * i), 0) = 100       'mbar
                Next i
            End If

            '////////////////////////////////////////////////////
            '//OUTPUTS
            '///////////////////////////////////////////////////

            Parameter_array_GC1031_R2(175, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 104)
            Parameter_array_GC1031_R2(176, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R2(177, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 104)
            Parameter_array_GC1031_R2(178, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R2(179, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 104)
            Parameter_array_GC1031_R2(180, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R2(181, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 104)
            Parameter_array_GC1031_R2(182, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R2(183, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 104)
            Parameter_array_GC1031_R2(184, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R2(185, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 104)
            Parameter_array_GC1031_R2(186, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)


            '////////////////////////////////////////////////////
            '//TIMERS
            '///////////////////////////////////////////////////
            Parameter_array_GC1031_R2(187, 0) = System.Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R2(187, 5))
            Parameter_array_GC1031_R2(188, 0) = System.Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R2(188, 5))
            Parameter_array_GC1031_R2(189, 0) = System.Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R2(189, 5))
            Parameter_array_GC1031_R2(190, 0) = System.Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R2(190, 5))
            Parameter_array_GC1031_R2(191, 0) = System.Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1031_R2(191, 5))
            Parameter_array_GC1031_R2(192, 0) = System.Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R2(192, 5))
            Parameter_array_GC1031_R2(193, 0) = System.Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R2(193, 5))
            Parameter_array_GC1031_R2(194, 0) = System.Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R2(194, 5))
            Parameter_array_GC1031_R2(195, 0) = System.Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R2(195, 5))
            Parameter_array_GC1031_R2(196, 0) = System.Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R2(196, 5))
            Parameter_array_GC1031_R2(197, 0) = System.Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1031_R2(197, 5))
            Parameter_array_GC1031_R2(198, 0) = System.Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1031_R2(198, 5))
            Parameter_array_GC1031_R2(199, 0) = System.Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1031_R2(199, 5))
            Parameter_array_GC1031_R2(200, 0) = System.Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R2(200, 5))
            Parameter_array_GC1031_R2(201, 0) = System.Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R2(201, 5))
            Parameter_array_GC1031_R2(202, 0) = System.Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R2(202, 5))
            Parameter_array_GC1031_R2(203, 0) = System.Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R2(203, 5))
            Parameter_array_GC1031_R2(204, 0) = System.Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1031_R2(204, 5))

            '////////////////////////////////////////////////////
            '//GENERATOR
            '///////////////////////////////////////////////////
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                Parameter_array_GC1031_R2(205, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_GC1031_R2(205, 0) = 0
            End If
            ' The pole count and AC system are stored as list indexes. The choice's position in
            ' the list, not its text, is what the row receives.
            Parameter_array_GC1031_R2(206, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_GC1031_R2(207, 0) = frmGenerator.cbACSys.SelectedIndex
            Parameter_array_GC1031_R2(208, 0) = System.Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R2(208, 5))
            Parameter_array_GC1031_R2(209, 0) = System.Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R2(209, 5))
            Parameter_array_GC1031_R2(210, 0) = System.Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC1031_R2(211, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_GC1031_R2(212, 0) = System.Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_GC1031_R2(213, 0) = System.Convert.ToUInt16(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R2(213, 5))
            Parameter_array_GC1031_R2(214, 0) = System.Convert.ToUInt16(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R2(214, 5))
            Parameter_array_GC1031_R2(215, 0) = System.Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_GC1031_R2(216, 0) = System.Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R2(216, 5))
            Parameter_array_GC1031_R2(217, 0) = System.Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' Each warning threshold uses the factor of its matching shutdown row (216, 220, 224
            ' and 228), so both members of a UV, OV, UF or OF pair are encoded with one factor.
            Parameter_array_GC1031_R2(218, 0) = System.Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R2(216, 5))
            Parameter_array_GC1031_R2(219, 0) = System.Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC1031_R2(220, 0) = System.Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R2(220, 5))
            Parameter_array_GC1031_R2(221, 0) = System.Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_GC1031_R2(222, 0) = System.Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R2(220, 5))
            Parameter_array_GC1031_R2(223, 0) = System.Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC1031_R2(224, 0) = System.Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R2(224, 5))
            Parameter_array_GC1031_R2(225, 0) = System.Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC1031_R2(226, 0) = System.Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R2(224, 5))
            Parameter_array_GC1031_R2(227, 0) = System.Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC1031_R2(228, 0) = System.Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R2(228, 5))
            Parameter_array_GC1031_R2(229, 0) = System.Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC1031_R2(230, 0) = System.Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R2(228, 5))
            ' The CT primary and the overcurrent threshold and delay rows that follow are each
            ' scaled by their own row's factor. The actions and the CT location are list indexes.
            Parameter_array_GC1031_R2(231, 0) = System.Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R2(231, 5))
            Parameter_array_GC1031_R2(232, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_GC1031_R2(233, 0) = System.Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R2(233, 5))
            Parameter_array_GC1031_R2(234, 0) = System.Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R2(234, 5))
            Parameter_array_GC1031_R2(235, 0) = frmGenerator.cbCTLocation.SelectedIndex
            ' Generator rating, overload, load unbalance and external overload trip rows run
            ' through 244, in the same enable or action, threshold, delay pattern.
            Parameter_array_GC1031_R2(236, 0) = System.Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R2(236, 5))
            Parameter_array_GC1031_R2(237, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_GC1031_R2(238, 0) = System.Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R2(238, 5))
            Parameter_array_GC1031_R2(239, 0) = System.Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R2(239, 5))
            Parameter_array_GC1031_R2(240, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_GC1031_R2(241, 0) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R2(241, 5))
            Parameter_array_GC1031_R2(242, 0) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R2(242, 5))
            Parameter_array_GC1031_R2(243, 0) = System.Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_GC1031_R2(244, 0) = System.Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R2(244, 5))

            '////////////////////////////////////////////////////
            '//MAINS
            '///////////////////////////////////////////////////
            Parameter_array_GC1031_R2(245, 0) = System.Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            Parameter_array_GC1031_R2(246, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_GC1031_R2(247, 0) = System.Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_GC1031_R2(248, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_GC1031_R2(249, 0) = System.Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_GC1031_R2(250, 0) = System.Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1031_R2(251, 5))
            Parameter_array_GC1031_R2(251, 0) = System.Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1031_R2(250, 5))
            Parameter_array_GC1031_R2(252, 0) = System.Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_GC1031_R2(253, 0) = System.Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1031_R2(254, 5))
            Parameter_array_GC1031_R2(254, 0) = System.Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1031_R2(253, 5))
            Parameter_array_GC1031_R2(255, 0) = System.Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_GC1031_R2(256, 0) = System.Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1031_R2(257, 5))
            Parameter_array_GC1031_R2(257, 0) = System.Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1031_R2(256, 5))
            Parameter_array_GC1031_R2(258, 0) = System.Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_GC1031_R2(259, 0) = System.Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1031_R2(260, 5))

            Parameter_array_GC1031_R2(260, 0) = System.Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1031_R2(259, 5))

            '////////////////////////////////////////////////////
            '//ENGINE
            '///////////////////////////////////////////////////
            Parameter_array_GC1031_R2(261, 0) = System.Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R2(261, 5))
            Parameter_array_GC1031_R2(262, 0) = System.Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_GC1031_R2(263, 0) = System.Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R2(263, 5))
            Parameter_array_GC1031_R2(264, 0) = System.Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_GC1031_R2(265, 0) = System.Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_GC1031_R2(266, 0) = System.Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_GC1031_R2(267, 0) = System.Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R2(267, 5))
            Parameter_array_GC1031_R2(268, 0) = System.Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R2(268, 5))
            Parameter_array_GC1031_R2(269, 0) = System.Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R2(269, 5))
            ' Engine speed sensing is stored as a list index. The teeth count that follows is
            ' scaled by row 271's factor.
            Parameter_array_GC1031_R2(270, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_GC1031_R2(271, 0) = System.Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1031_R2(271, 5))
            Parameter_array_GC1031_R2(272, 0) = System.Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_GC1031_R2(273, 0) = System.Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R2(273, 5))
            Parameter_array_GC1031_R2(274, 0) = System.Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R2(274, 5))
            Parameter_array_GC1031_R2(275, 0) = System.Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R2(275, 5))
            Parameter_array_GC1031_R2(276, 0) = System.Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R2(276, 5))
            Parameter_array_GC1031_R2(277, 0) = System.Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R2(277, 5))
            ' The low and high battery checks each take three rows: action index, scaled threshold
            ' and scaled delay.
            Parameter_array_GC1031_R2(278, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_GC1031_R2(279, 0) = System.Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R2(279, 5))
            Parameter_array_GC1031_R2(280, 0) = System.Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R2(280, 5))
            Parameter_array_GC1031_R2(281, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC1031_R2(282, 0) = System.Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R2(282, 5))
            Parameter_array_GC1031_R2(283, 0) = System.Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R2(283, 5))
            ' Preheat time and temperature fill rows 284 to 286, with the temperature enable
            ' stored as a CheckState number.
            Parameter_array_GC1031_R2(284, 0) = System.Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC1031_R2(284, 5))
            Parameter_array_GC1031_R2(285, 0) = System.Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_GC1031_R2(286, 0) = System.Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC1031_R2(286, 5))

            '////////////////////////////////////////////////////
            'MAINTENANCE ALARM
            '////////////////////////////////////////////////////
            Parameter_array_GC1031_R2(287, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            Parameter_array_GC1031_R2(288, 0) = System.Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R2(288, 5))
            ' The service due date is split into day, month and year rows, 289 to 291, each
            ' multiplied by its own factor. For example, a day of 17 with a factor of 1 is stored
            ' as 17.
            Parameter_array_GC1031_R2(289, 0) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R2(289, 5))
            Parameter_array_GC1031_R2(290, 0) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R2(290, 5))
            Parameter_array_GC1031_R2(291, 0) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R2(291, 5))

            '////////////////////////////////////////////////////
            'GOVERNOR PARAMETERS
            '////////////////////////////////////////////////////
            Parameter_array_GC1031_R2(292, 0) = frmGovernor.cbGovActApp.SelectedIndex
            Parameter_array_GC1031_R2(293, 0) = System.Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R2(293, 5))
            Parameter_array_GC1031_R2(294, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC1031_R2(295, 0) = System.Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R2(295, 5))
            Parameter_array_GC1031_R2(296, 0) = System.Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R2(296, 5))
            Parameter_array_GC1031_R2(297, 0) = System.Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R2(297, 5))
            Parameter_array_GC1031_R2(298, 0) = System.Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R2(298, 5))
            Parameter_array_GC1031_R2(299, 0) = System.Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R2(299, 5))
            Parameter_array_GC1031_R2(300, 0) = System.Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R2(300, 5))

            Parameter_array_GC1031_R2(301, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_GC1031_R2(302, 0) = System.Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R2(302, 5))

            Parameter_array_GC1031_R2(303, 0) = System.Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R2(303, 5))
            ' A fractional gain keeps its precision only if the row's factor is large enough. For
            ' example, 0.75 with a factor of 100 gives 75, but with a factor of 1 it rounds to 1.
            Parameter_array_GC1031_R2(304, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R2(304, 5))
            Parameter_array_GC1031_R2(305, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R2(305, 5))
            Parameter_array_GC1031_R2(306, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R2(306, 5))
            Parameter_array_GC1031_R2(307, 0) = System.Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R2(307, 5))
            Parameter_array_GC1031_R2(308, 0) = System.Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R2(308, 5))
            Parameter_array_GC1031_R2(309, 0) = System.Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R2(309, 5))
            Parameter_array_GC1031_R2(310, 0) = System.Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R2(310, 5))
            Parameter_array_GC1031_R2(311, 0) = System.Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R2(311, 5))

            '////////////////////////////////////////////////////
            'AUXILIARY INPUT NAMES
            '////////////////////////////////////////////////////
            For Index = 0 To 9
                Aux_Inputs_Strings(Index) = "                    "       ';20 spaces to clear the string
            Next Index

            '////////////////////////////////////////////////////
            'Let's adjust each input name to start at NumberOfAuxiliaryStings1X minus half
            'the string size
            '////////////////////////////////////////////////////

            AuxiliaryString_Size = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)       'lenght div by 2 string
            AuxiliaryString_Size = NumberOfAuxiliaryStings1X - AuxiliaryString_Size


            ' Remove deletes as many spaces as the name has characters, and Insert then puts the
            ' name at the start column, so the slot stays 20 characters long. For example, with a
            ' start column of 0, a 9-character name gives the name followed by 11 spaces. An empty
            ' name leaves 20 spaces. A negative start, or a start plus name length over 20, throws
            ' an ArgumentOutOfRangeException and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(AuxiliaryString_Size, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(AuxiliaryString_Size, DigitalInputs.tbDIAName.Text)

            AuxiliaryString_Size = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)       'lenght div by 2 string
            AuxiliaryString_Size = NumberOfAuxiliaryStings1X - AuxiliaryString_Size

            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(AuxiliaryString_Size, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(AuxiliaryString_Size, DigitalInputs.tbDIBName.Text)

            AuxiliaryString_Size = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)       'lenght div by 2 string
            AuxiliaryString_Size = NumberOfAuxiliaryStings1X - AuxiliaryString_Size

            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(AuxiliaryString_Size, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(AuxiliaryString_Size, DigitalInputs.tbDICName.Text)

            AuxiliaryString_Size = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)       'lenght div by 2 string
            AuxiliaryString_Size = NumberOfAuxiliaryStings1X - AuxiliaryString_Size

            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(AuxiliaryString_Size, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(AuxiliaryString_Size, DigitalInputs.tbDIDName.Text)

            AuxiliaryString_Size = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)       'lenght div by 2 string
            AuxiliaryString_Size = NumberOfAuxiliaryStings1X - AuxiliaryString_Size

            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(AuxiliaryString_Size, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(AuxiliaryString_Size, DigitalInputs.tbDIEName.Text)

            AuxiliaryString_Size = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)       'lenght div by 2 string
            AuxiliaryString_Size = NumberOfAuxiliaryStings1X - AuxiliaryString_Size

            ' Slots 5 to 8 take their names from the sensor calibration form (input F, the engine
            ' temperature input, DIH and the S4 input). Slots 0 to 4 take theirs from the digital
            ' inputs form.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(AuxiliaryString_Size, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(AuxiliaryString_Size, InputSensorCalib.tbDIFName.Text)

            AuxiliaryString_Size = CInt(Aux_Inputs_Strings(6).ToString.Length / 2)       'lenght div by 2 string
            AuxiliaryString_Size = NumberOfAuxiliaryStings1X - AuxiliaryString_Size

            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(AuxiliaryString_Size, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(AuxiliaryString_Size, InputSensorCalib.tbEngTempDIName.Text)

            AuxiliaryString_Size = CInt(Aux_Inputs_Strings(7).ToString.Length / 2)       'lenght div by 2 string
            AuxiliaryString_Size = NumberOfAuxiliaryStings1X - AuxiliaryString_Size

            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(AuxiliaryString_Size, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(AuxiliaryString_Size, InputSensorCalib.tbDIHName.Text)

            AuxiliaryString_Size = CInt(Aux_Inputs_Strings(8).ToString.Length / 2)       'lenght div by 2 string
            AuxiliaryString_Size = NumberOfAuxiliaryStings1X - AuxiliaryString_Size

            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(AuxiliaryString_Size, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(AuxiliaryString_Size, InputSensorCalib.tbS4DigitalInputName.Text)

            AuxiliaryString_Size = CInt(Aux_Inputs_Strings(9).ToString.Length / 2)       'lenght div by 2 string
            AuxiliaryString_Size = NumberOfAuxiliaryStings1X - AuxiliaryString_Size

            ' Slot 9 holds the profile id text from the module form, placed at the same start
            ' column and under the same length limit as the input names.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(AuxiliaryString_Size, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(AuxiliaryString_Size, frmModule.tbProfileId.Text)

        Catch ex As Exception
            Return False
        End Try

        ' Execution reaches this line only when every assignment above has completed without an
        ' exception.
        Return True

    End Function

End Module
