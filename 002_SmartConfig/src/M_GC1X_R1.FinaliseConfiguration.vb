' Gathers the settings entered on the configuration forms (module, digital inputs, sensor
' calibration, outputs, timers, generator, mains, engine, maintenance and governor) and writes
' them into column 0 of the shared two-dimensional Parameter_array_GC1X_R1, one setting per row in
' a fixed row layout. Many rows are scaled first: the control value is multiplied by a factor read
' from column 5 of the array, usually on the same row, and then rounded into a 16-bit integer.
' Column 5 must therefore hold its factors before the method runs. After the numeric rows, it
' builds ten fixed-width name strings in Aux_Inputs_Strings by overwriting blanks at an offset
' derived from NumberOfAuxiliaryStings1X. The Boolean result tells the caller whether the whole
' sequence finished without an exception.
Partial Module M_GC1X_R1

   ''' <summary>
   ''' Reads the current state of the form controls into Parameter_array_GC1X_R1 group by group,
   ''' then fills Aux_Inputs_Strings(0) to (9). It returns True only when every read, parse and
   ''' conversion succeeds. The forms it reads must already hold list items and selections:
   ''' SelectedItem is Nothing when a list has no selection, and calling ToString on it throws,
   ''' which makes the method return False.
   ''' </summary>
   Function FinaliseConfiguration_GC1X_R1() As Boolean

      ' One Try covers every step, so the first failing conversion stops everything after it. Rows
      ' and strings written before that point keep their new values, and the later ones keep
      ' whatever they held before the call.
      Try

         ' Loop counter for the ten aux name strings; UShort covers the range 0 to 9.
         Dim i As UShort
         ' Scratch values for the two schedules. Each one packs two numbers as high*100+low before
         ' being narrowed to UInt16.
         Dim duration1 As Integer = 0
         Dim startTime1 As Integer = 0
         Dim duration2 As Integer = 0
         Dim startTime2 As Integer = 0

         ' Module Definitions

         Parameter_array_GC1X_R1(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
         ' Checkbox rows store the numeric CheckState value: 0 for unchecked, 1 for checked and 2
         ' for indeterminate. A checkbox that allows the third state can therefore put 2 into its
         ' row.
         Parameter_array_GC1X_R1(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
         Parameter_array_GC1X_R1(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
         Parameter_array_GC1X_R1(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
         Parameter_array_GC1X_R1(4, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
         Parameter_array_GC1X_R1(5, 0) = frmModule.cbLanguage.SelectedIndex
         ' Convert.ToInt16 on a Decimal rounds a fraction to the nearest even integer, so 2.5
         ' becomes 2 and 3.5 becomes 4. It throws OverflowException outside -32768..32767.
         Parameter_array_GC1X_R1(6, 0) = Convert.ToInt16(frmModule.udContrast.Value)
         Parameter_array_GC1X_R1(7, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
         Parameter_array_GC1X_R1(8, 0) = frmModule.cbCommMode.SelectedIndex
         ' Val reads only the leading numeric part of the text and returns 0 for empty or
         ' non-numeric text. A blank slave box therefore stores 0 instead of failing, and CInt
         ' then rounds any fraction.
         Parameter_array_GC1X_R1(9, 0) = CInt(Val(frmModule.udMBSlave.Text))
         ' The row index is the value of NumberOfAuxiliaryStings1X. The aux name offset further
         ' down uses the same value, so changing it moves both this entry and where the names are
         ' placed.
         Parameter_array_GC1X_R1(NumberOfAuxiliaryStings1X, 0) = frmModule.cbMBBaudrate.SelectedIndex
         Parameter_array_GC1X_R1(11, 0) = frmModule.cbParityBit.SelectedIndex

         'Schedule Settings
         Parameter_array_GC1X_R1(12, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
         ' The occurrence index written to row 13 decides what row 14 means, through the branch
         ' that follows.
         Parameter_array_GC1X_R1(13, 0) = frmModule.cbShedOccur1.SelectedIndex
         ' When the occurrence index is 1, row 14 gets the weekday list position. For any other
         ' index, including -1 when nothing is selected, row 14 gets the month-day number from the
         ' spin box.
         If Parameter_array_GC1X_R1(13, 0) = 1 Then
            Parameter_array_GC1X_R1(14, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
         Else
            Parameter_array_GC1X_R1(14, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
         End If
         ' The start time is packed as hour*100+minute, so 14:30 gives 1430 and 00:05 gives 5. The
         ' largest value, 23:59, gives 2359, which fits comfortably in UInt16.
         startTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
         ' The duration uses the same packing from the hours and minutes spin boxes: 2 hours and
         ' 15 minutes gives 2*100+15 = 215. The two values are only added, so minutes are not
         ' carried into hours.
         duration1 = Convert.ToInt32(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)
         Parameter_array_GC1X_R1(15, 0) = Convert.ToUInt16(startTime1)
         ' Convert.ToUInt16 throws OverflowException if the packed duration is negative or above
         ' 65535, and the method then returns False.
         Parameter_array_GC1X_R1(16, 0) = Convert.ToUInt16(duration1)
         Parameter_array_GC1X_R1(17, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

         ' The second schedule repeats the first one's layout on rows 18 to 23. Row 19 switches
         ' the meaning of row 20 between weekday and month-day exactly as row 13 does for row 14.
         Parameter_array_GC1X_R1(18, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
         Parameter_array_GC1X_R1(19, 0) = frmModule.cbShedOccur2.SelectedIndex
         If Parameter_array_GC1X_R1(19, 0) = 1 Then
            Parameter_array_GC1X_R1(20, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
         Else
            Parameter_array_GC1X_R1(20, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
         End If
         startTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
         duration2 = Convert.ToInt32(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)
         Parameter_array_GC1X_R1(21, 0) = Convert.ToUInt16(startTime2)
         Parameter_array_GC1X_R1(22, 0) = Convert.ToUInt16(duration2)
         Parameter_array_GC1X_R1(23, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

         Parameter_array_GC1X_R1(24, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
         ' Scaled rows multiply the spin-box value by the factor in column 5 and then round. For
         ' example, a value of 1.5 with a factor of 10 stores 15. These two rows use
         ' Convert.ToInt16, so a negative scaled result is accepted here, unlike the UInt16 rows.
         Parameter_array_GC1X_R1(25, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC1X_R1(25, 5))
         Parameter_array_GC1X_R1(26, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC1X_R1(26, 5))

         'Digital Inputs Group

         Parameter_array_GC1X_R1(27, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 14)
         ' Rows 27 to 31 describe input A as five consecutive rows: source, polarity, action,
         ' activation and delay. The source on row 27 comes from GetIntegerFromString on the item
         ' text. Polarity, action and activation store list positions, so their stored numbers
         ' depend on the order of the list items.
         Parameter_array_GC1X_R1(28, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
         Parameter_array_GC1X_R1(29, 0) = DigitalInputs.cbDIAAction.SelectedIndex
         Parameter_array_GC1X_R1(30, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
         ' Delay rows go through Convert.ToUInt16, so a negative scaled delay, or one above 65535,
         ' throws OverflowException and the method returns False.
         Parameter_array_GC1X_R1(31, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1X_R1(31, 5))

         ' Inputs B to E repeat the same five-row layout on rows 32-36, 37-41, 42-46 and 47-51.
         ' Row 52, which falls between blocks, is written later in the analog group.
         Parameter_array_GC1X_R1(32, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 14)
         Parameter_array_GC1X_R1(33, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
         Parameter_array_GC1X_R1(34, 0) = DigitalInputs.cbDIBAction.SelectedIndex
         Parameter_array_GC1X_R1(35, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
         Parameter_array_GC1X_R1(36, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1X_R1(36, 5))

         Parameter_array_GC1X_R1(37, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 14)
         Parameter_array_GC1X_R1(38, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
         Parameter_array_GC1X_R1(39, 0) = DigitalInputs.cbDICAction.SelectedIndex
         Parameter_array_GC1X_R1(40, 0) = DigitalInputs.cbDICActiv.SelectedIndex
         Parameter_array_GC1X_R1(41, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1X_R1(41, 5))

         Parameter_array_GC1X_R1(42, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 14)
         Parameter_array_GC1X_R1(43, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
         Parameter_array_GC1X_R1(44, 0) = DigitalInputs.cbDIDAction.SelectedIndex
         Parameter_array_GC1X_R1(45, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
         Parameter_array_GC1X_R1(46, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1X_R1(46, 5))

         Parameter_array_GC1X_R1(47, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 14)
         Parameter_array_GC1X_R1(48, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
         Parameter_array_GC1X_R1(49, 0) = DigitalInputs.cbDIEAction.SelectedIndex
         Parameter_array_GC1X_R1(50, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
         Parameter_array_GC1X_R1(51, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1X_R1(51, 5))

         ' The engine-temperature digital input uses the same five-row layout on rows 53-57, but
         ' it reads its controls from the sensor calibration form.
         Parameter_array_GC1X_R1(53, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 14)
         Parameter_array_GC1X_R1(54, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
         Parameter_array_GC1X_R1(55, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
         Parameter_array_GC1X_R1(56, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
         Parameter_array_GC1X_R1(57, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1X_R1(57, 5))

         ' Rows 84-88 and rows 119-123 hold two more five-row blocks. Each block starts right
         ' after an analog source row (83 and 118) that is filled further down.
         Parameter_array_GC1X_R1(84, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 14)
         Parameter_array_GC1X_R1(85, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
         Parameter_array_GC1X_R1(86, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
         Parameter_array_GC1X_R1(87, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
         Parameter_array_GC1X_R1(88, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1X_R1(88, 5))

         Parameter_array_GC1X_R1(119, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 14)
         Parameter_array_GC1X_R1(120, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
         Parameter_array_GC1X_R1(121, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
         Parameter_array_GC1X_R1(122, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
         Parameter_array_GC1X_R1(123, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1X_R1(123, 5))

         'Analog Sensors Group

         Parameter_array_GC1X_R1(52, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
         ' The analog source rows 52, 83 and 118 store list positions. Each sits directly before
         ' the digital-input block for the same input, so the two are set independently.
         Parameter_array_GC1X_R1(83, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
         Parameter_array_GC1X_R1(118, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

         ' Rows 58-62 hold the engine-temperature shutdown and warning flags, their thresholds
         ' scaled by each row's own column-5 factor, and the circuit-fault action position.
         Parameter_array_GC1X_R1(58, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
         Parameter_array_GC1X_R1(59, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC1X_R1(59, 5))
         Parameter_array_GC1X_R1(60, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
         Parameter_array_GC1X_R1(61, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC1X_R1(61, 5))
         Parameter_array_GC1X_R1(62, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

         'Fuel Level Transducer
         Parameter_array_GC1X_R1(89, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
         ' Fuel-level rows 89-97 mix flags, thresholds scaled by their own factors, the capacity,
         ' the theft threshold, the action position and the reference position. All numeric
         ' entries must scale to a value from 0 to 65535.
         Parameter_array_GC1X_R1(90, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1X_R1(90, 5))
         Parameter_array_GC1X_R1(91, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
         Parameter_array_GC1X_R1(92, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1X_R1(92, 5))
         Parameter_array_GC1X_R1(93, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1X_R1(93, 5))
         Parameter_array_GC1X_R1(94, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
         Parameter_array_GC1X_R1(95, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1X_R1(95, 5))
         Parameter_array_GC1X_R1(96, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
         Parameter_array_GC1X_R1(97, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

         'LOP
         Parameter_array_GC1X_R1(124, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
         ' LOP rows 124-128 follow the same flag, threshold and action pattern as the
         ' engine-temperature rows, and each threshold uses its own row's factor.
         Parameter_array_GC1X_R1(125, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1X_R1(125, 5))
         Parameter_array_GC1X_R1(126, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
         Parameter_array_GC1X_R1(127, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1X_R1(127, 5))
         Parameter_array_GC1X_R1(128, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

         'LOP resistive, Engine Temperature and FLS tables - values with scaling factors
         For k = 0 To 9

            ' For each k from 0 to 9 the loop writes three calibration tables as interleaved x/y
            ' pairs: LOP on rows 129-148, engine temperature on rows 63-82 and fuel level on rows
            ' 98-117. For k = 3, the LOP x value goes to row 135 and its y value to row 136. The x
            ' values go through Integer.Parse, so text such as 2.5 throws FormatException.
            Parameter_array_GC1X_R1(129 + k * 2, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(k).Text))
            ' Each y value is scaled by the factor of its table's first y row (130, 64 or 99),
            ' whatever row it lands on. Double.Parse follows the current culture's decimal
            ' separator, and unparsable text makes the method return False.
            Parameter_array_GC1X_R1(130 + k * 2, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(k).Text) * Parameter_array_GC1X_R1(130, 5))
            Parameter_array_GC1X_R1(63 + k * 2, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(k).Text))
            ' Engine-temperature y values go through Convert.ToInt16, so negative scaled values
            ' are stored as signed numbers. The LOP and fuel y values use UInt16 and must not
            ' scale below zero.
            Parameter_array_GC1X_R1(64 + k * 2, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(k).Text) * Parameter_array_GC1X_R1(64, 5))
            Parameter_array_GC1X_R1(98 + k * 2, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(k).Text))
            Parameter_array_GC1X_R1(99 + k * 2, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(k).Text) * Parameter_array_GC1X_R1(99, 5))

         Next

         'S4 table - values with scaling factors
         Parameter_array_GC1X_R1(149, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
         ' Rows 149-159 configure S4: row 149 holds the sensor selection position, rows 150-154
         ' hold a five-row digital-input block, and the enable, threshold and fault-action rows
         ' follow.
         Parameter_array_GC1X_R1(150, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 14)
         Parameter_array_GC1X_R1(151, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
         Parameter_array_GC1X_R1(152, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
         Parameter_array_GC1X_R1(153, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
         ' The S4 delay is scaled by its own factor on row 154, the same way as the other
         ' digital-input delays.
         Parameter_array_GC1X_R1(154, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1X_R1(154, 5))
         Parameter_array_GC1X_R1(155, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
         ' The S4 shutdown threshold takes its factor from LOP row 125, not from row 156.
         Parameter_array_GC1X_R1(156, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1X_R1(125, 5))
         Parameter_array_GC1X_R1(157, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
         ' The S4 warning threshold likewise takes its factor from LOP row 127, not from row 158.
         Parameter_array_GC1X_R1(158, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1X_R1(127, 5))
         Parameter_array_GC1X_R1(159, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

         ' The layout of the S4 table on rows 160-179 depends on the text of the selected item,
         ' compared as a string. Any other text, and also no selection at all (Nothing compares as
         ' an empty string), falls into the Else branch.
         If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
            For k = 0 To 9
               ' For the 4-20 mA choice, both x and y are stored as signed Int16 values, scaled by
               ' the factors on rows 160 and 161. For example, k = 9 writes rows 178 and 179.
               Parameter_array_GC1X_R1(160 + k * 2, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(k).Text) * Parameter_array_GC1X_R1(160, 5))
               Parameter_array_GC1X_R1(161 + k * 2, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(k).Text) * Parameter_array_GC1X_R1(161, 5))
            Next
         ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
            For k = 0 To 9
               ' For the 0-5 V choice, x goes through UInt16 and must scale to zero or above,
               ' while y stays signed as in the other branch.
               Parameter_array_GC1X_R1(160 + k * 2, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(k).Text) * Parameter_array_GC1X_R1(160, 5))
               Parameter_array_GC1X_R1(161 + k * 2, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(k).Text) * Parameter_array_GC1X_R1(161, 5))
            Next
         Else ' No S4 Sensor selected
            For k = 0 To 9
               ' With no S4 sensor selected, all ten pairs get the fixed values 40 and 100, so
               ' rows 160-179 are overwritten on every call whichever branch runs.
               Parameter_array_GC1X_R1(160 + k * 2, 0) = 40
               Parameter_array_GC1X_R1(161 + k * 2, 0) = 100
            Next
         End If
         '*********************************************
         'Outputs group
         'Relays
         Parameter_array_GC1X_R1(180, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 101)
         ' Relay rows alternate source and polarity for outputs A to F on rows 180-191. Both come
         ' from GetIntegerFromString on the item text, with 101 passed for the sources and 167 for
         ' the polarities.
         Parameter_array_GC1X_R1(181, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
         Parameter_array_GC1X_R1(182, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 101)
         Parameter_array_GC1X_R1(183, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
         Parameter_array_GC1X_R1(184, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 101)
         Parameter_array_GC1X_R1(185, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
         Parameter_array_GC1X_R1(186, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 101)
         Parameter_array_GC1X_R1(187, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
         Parameter_array_GC1X_R1(188, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 101)
         Parameter_array_GC1X_R1(189, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
         Parameter_array_GC1X_R1(190, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 101)
         Parameter_array_GC1X_R1(191, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
         '*********************************************

         'Timers group
         Parameter_array_GC1X_R1(192, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1X_R1(192, 5))
         Parameter_array_GC1X_R1(193, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1X_R1(193, 5))
         Parameter_array_GC1X_R1(194, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1X_R1(194, 5))
         Parameter_array_GC1X_R1(195, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1X_R1(195, 5))
         Parameter_array_GC1X_R1(196, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1X_R1(196, 5))
         Parameter_array_GC1X_R1(197, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1X_R1(197, 5))
         Parameter_array_GC1X_R1(198, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1X_R1(198, 5))
         Parameter_array_GC1X_R1(199, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1X_R1(199, 5))
         Parameter_array_GC1X_R1(200, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1X_R1(200, 5))
         Parameter_array_GC1X_R1(201, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1X_R1(201, 5))
         Parameter_array_GC1X_R1(202, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1X_R1(202, 5))
         Parameter_array_GC1X_R1(203, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1X_R1(203, 5))
         Parameter_array_GC1X_R1(204, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1X_R1(204, 5))
         Parameter_array_GC1X_R1(205, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1X_R1(205, 5))
         Parameter_array_GC1X_R1(206, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1X_R1(206, 5))
         Parameter_array_GC1X_R1(207, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1X_R1(207, 5))
         Parameter_array_GC1X_R1(208, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1X_R1(208, 5))
         Parameter_array_GC1X_R1(209, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1X_R1(209, 5))
         'Generator Group
         If frmGenerator.rbAltFitYes.Checked And frmGenerator.rbAltFitNo.Checked = False Then
            ' Row 210 is written only when exactly one of the two radio buttons is checked. If
            ' both or neither are checked, the row keeps its earlier value.
            Parameter_array_GC1X_R1(210, 0) = 1
         ElseIf frmGenerator.rbAltFitNo.Checked And frmGenerator.rbAltFitYes.Checked = False Then
            Parameter_array_GC1X_R1(210, 0) = 0
         End If
         ' The pole-count and AC-system rows store list positions, so reordering those lists
         ' changes the stored numbers.
         Parameter_array_GC1X_R1(211, 0) = frmGenerator.cbPoles.SelectedIndex
         Parameter_array_GC1X_R1(212, 0) = frmGenerator.cbACSys.SelectedIndex
         ' Load voltage and frequency are scaled by their own factors on rows 213 and 214.
         Parameter_array_GC1X_R1(213, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1X_R1(213, 5))
         Parameter_array_GC1X_R1(214, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1X_R1(214, 5))
         Parameter_array_GC1X_R1(215, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
         Parameter_array_GC1X_R1(216, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
         Parameter_array_GC1X_R1(217, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
         Parameter_array_GC1X_R1(218, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
         ' The under-voltage shutdown threshold on row 219 uses its own factor. The under-voltage
         ' warning on row 221 reuses that same factor.
         Parameter_array_GC1X_R1(219, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1X_R1(219, 5))
         Parameter_array_GC1X_R1(220, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
         ' Each generator warning threshold shares the factor of its shutdown row: under-voltage
         ' uses row 219, over-voltage 223, under-frequency 227 and over-frequency 231. The warning
         ' rows' own column-5 entries are not read.
         Parameter_array_GC1X_R1(221, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1X_R1(219, 5))
         Parameter_array_GC1X_R1(222, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
         Parameter_array_GC1X_R1(223, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1X_R1(223, 5))
         Parameter_array_GC1X_R1(224, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
         Parameter_array_GC1X_R1(225, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1X_R1(223, 5))
         Parameter_array_GC1X_R1(226, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
         Parameter_array_GC1X_R1(227, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1X_R1(227, 5))
         Parameter_array_GC1X_R1(228, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
         Parameter_array_GC1X_R1(229, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1X_R1(227, 5))
         Parameter_array_GC1X_R1(230, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
         Parameter_array_GC1X_R1(231, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1X_R1(231, 5))
         Parameter_array_GC1X_R1(232, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
         Parameter_array_GC1X_R1(233, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1X_R1(231, 5))
         ' Rows 234-240 cover the CT primary, the over-current action, threshold and delay, the CT
         ' calibration factor, the CT location position and the generator rating. Numeric entries
         ' use each row's own factor.
         Parameter_array_GC1X_R1(234, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1X_R1(234, 5))
         Parameter_array_GC1X_R1(235, 0) = frmGenerator.cbOCAction.SelectedIndex
         Parameter_array_GC1X_R1(236, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1X_R1(236, 5))
         Parameter_array_GC1X_R1(237, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1X_R1(237, 5))
         Parameter_array_GC1X_R1(238, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_GC1X_R1(238, 5))
         Parameter_array_GC1X_R1(239, 0) = frmGenerator.cbCTLocation.SelectedIndex
         Parameter_array_GC1X_R1(240, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1X_R1(240, 5))
         ' Rows 241-248 repeat the action, threshold and delay pattern for overload and load
         ' unbalance, followed by the external overload trip flag and its threshold.
         Parameter_array_GC1X_R1(241, 0) = frmGenerator.cbOLAction.SelectedIndex
         Parameter_array_GC1X_R1(242, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1X_R1(242, 5))
         Parameter_array_GC1X_R1(243, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1X_R1(243, 5))
         Parameter_array_GC1X_R1(244, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
         Parameter_array_GC1X_R1(245, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1X_R1(245, 5))
         Parameter_array_GC1X_R1(246, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1X_R1(246, 5))
         Parameter_array_GC1X_R1(247, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
         Parameter_array_GC1X_R1(248, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1X_R1(248, 5))
         'Mains Group
         Parameter_array_GC1X_R1(249, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
         ' Mains rows 249-253 store the monitoring flag, system position, phase-reversal flag,
         ' phase-rotation action position and partial-healthy flag.
         Parameter_array_GC1X_R1(250, 0) = frmMains.cbMainsSys11.SelectedIndex
         Parameter_array_GC1X_R1(251, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
         Parameter_array_GC1X_R1(252, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
         Parameter_array_GC1X_R1(253, 0) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
         Parameter_array_GC1X_R1(254, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
         ' Each mains trip/return pair takes its factor from the other row of the pair: trip row
         ' 255 uses row 256's factor and return row 256 uses row 255's. The same crossing applies
         ' to pairs 258/259, 261/262 and 264/265.
         Parameter_array_GC1X_R1(255, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1X_R1(256, 5))
         Parameter_array_GC1X_R1(256, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1X_R1(255, 5))
         Parameter_array_GC1X_R1(257, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
         Parameter_array_GC1X_R1(258, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1X_R1(259, 5))
         Parameter_array_GC1X_R1(259, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1X_R1(258, 5))
         Parameter_array_GC1X_R1(260, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
         Parameter_array_GC1X_R1(261, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1X_R1(262, 5))
         Parameter_array_GC1X_R1(262, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1X_R1(261, 5))
         Parameter_array_GC1X_R1(263, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
         Parameter_array_GC1X_R1(264, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1X_R1(265, 5))
         Parameter_array_GC1X_R1(265, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1X_R1(264, 5))
         'Engine Group
         Parameter_array_GC1X_R1(266, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1X_R1(266, 5))
         ' Engine rows 266-296 use each row's own factor for every numeric value. Start attempts
         ' are scaled the same way, even though they are a count.
         Parameter_array_GC1X_R1(267, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
         Parameter_array_GC1X_R1(268, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1X_R1(268, 5))
         Parameter_array_GC1X_R1(269, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
         Parameter_array_GC1X_R1(270, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
         Parameter_array_GC1X_R1(271, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
         Parameter_array_GC1X_R1(272, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1X_R1(272, 5))
         Parameter_array_GC1X_R1(273, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1X_R1(273, 5))
         Parameter_array_GC1X_R1(274, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1X_R1(274, 5))
         Parameter_array_GC1X_R1(275, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
         Parameter_array_GC1X_R1(276, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC1X_R1(276, 5))
         ' The engine speed source stores a list position, and the tooth count on the next row is
         ' scaled independently of that choice.
         Parameter_array_GC1X_R1(277, 0) = frmEngine.cbEngineSpeed.SelectedIndex
         Parameter_array_GC1X_R1(278, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1X_R1(278, 5))
         Parameter_array_GC1X_R1(279, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
         Parameter_array_GC1X_R1(280, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1X_R1(280, 5))
         Parameter_array_GC1X_R1(281, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1X_R1(281, 5))
         Parameter_array_GC1X_R1(282, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1X_R1(282, 5))
         Parameter_array_GC1X_R1(283, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1X_R1(283, 5))
         Parameter_array_GC1X_R1(284, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1X_R1(284, 5))
         ' The low and high battery blocks each hold an action position, a threshold and a delay.
         ' The charge-alternator block on rows 291-293 follows the same order.
         Parameter_array_GC1X_R1(285, 0) = frmEngine.cbLowBatAction.SelectedIndex
         Parameter_array_GC1X_R1(286, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1X_R1(286, 5))
         Parameter_array_GC1X_R1(287, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1X_R1(287, 5))
         Parameter_array_GC1X_R1(288, 0) = frmEngine.cbHighBatAction.SelectedIndex
         Parameter_array_GC1X_R1(289, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1X_R1(289, 5))
         Parameter_array_GC1X_R1(290, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1X_R1(290, 5))
         Parameter_array_GC1X_R1(291, 0) = frmEngine.cbCAAction.SelectedIndex
         Parameter_array_GC1X_R1(292, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC1X_R1(292, 5))
         Parameter_array_GC1X_R1(293, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC1X_R1(293, 5))
         ' The pre-heat time, temperature enable and temperature on rows 294-296 close the engine
         ' group.
         Parameter_array_GC1X_R1(294, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC1X_R1(294, 5))
         Parameter_array_GC1X_R1(295, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
         Parameter_array_GC1X_R1(296, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC1X_R1(296, 5))

         'Maintenance Group
         Parameter_array_GC1X_R1(297, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
         ' Maintenance rows 297-301 hold the action position, the hours value and the service due
         ' date.
         Parameter_array_GC1X_R1(298, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1X_R1(298, 5))
         ' The due date is split into day, month and year rows, each multiplied by its own factor.
         ' The year is the full four-digit value, so it fits UInt16 only while year times factor
         ' stays at or below 65535.
         Parameter_array_GC1X_R1(299, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1X_R1(299, 5))
         Parameter_array_GC1X_R1(300, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1X_R1(300, 5))
         Parameter_array_GC1X_R1(301, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1X_R1(301, 5))

         'Governor Group
         Parameter_array_GC1X_R1(302, 0) = frmGovernor.cbGovActApp.SelectedIndex
         ' Governor rows 302-305 hold the actuator application position, actuator speed, direction
         ' position and crank boost.
         Parameter_array_GC1X_R1(303, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1X_R1(303, 5))
         Parameter_array_GC1X_R1(304, 0) = frmGovernor.cbActDir1.SelectedIndex
         Parameter_array_GC1X_R1(305, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1X_R1(305, 5))

         ' Rows 306-310 hold the initial low-speed delay, low speed, PID trigger speed, ramp-up
         ' time and PID on time, each scaled by its own factor.
         Parameter_array_GC1X_R1(306, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1X_R1(306, 5))
         Parameter_array_GC1X_R1(307, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1X_R1(307, 5))
         Parameter_array_GC1X_R1(308, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1X_R1(308, 5))
         Parameter_array_GC1X_R1(309, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1X_R1(309, 5))
         Parameter_array_GC1X_R1(310, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1X_R1(310, 5))

         Parameter_array_GC1X_R1(311, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
         Parameter_array_GC1X_R1(312, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1X_R1(312, 5))
         ' The generator-mode PID set on rows 311-320 and the engine-mode set on rows 321-329 use
         ' the same field order. Gains such as Kp are scaled to integers, so a gain of 0.25 with a
         ' factor of 100 stores 25.
         Parameter_array_GC1X_R1(313, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1X_R1(313, 5))
         Parameter_array_GC1X_R1(314, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1X_R1(314, 5))
         Parameter_array_GC1X_R1(315, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1X_R1(315, 5))
         Parameter_array_GC1X_R1(316, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1X_R1(316, 5))
         Parameter_array_GC1X_R1(317, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1X_R1(317, 5))
         Parameter_array_GC1X_R1(318, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1X_R1(318, 5))
         Parameter_array_GC1X_R1(319, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1X_R1(319, 5))
         Parameter_array_GC1X_R1(320, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1X_R1(320, 5))

         Parameter_array_GC1X_R1(321, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC1X_R1(321, 5))
         Parameter_array_GC1X_R1(322, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC1X_R1(322, 5))
         Parameter_array_GC1X_R1(323, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC1X_R1(323, 5))
         Parameter_array_GC1X_R1(324, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC1X_R1(324, 5))
         Parameter_array_GC1X_R1(325, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC1X_R1(325, 5))
         Parameter_array_GC1X_R1(326, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC1X_R1(326, 5))
         Parameter_array_GC1X_R1(327, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC1X_R1(327, 5))
         Parameter_array_GC1X_R1(328, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC1X_R1(328, 5))
         ' The run-steps value on row 329 ends the numeric part of the array. Everything after
         ' this writes only Aux_Inputs_Strings.
         Parameter_array_GC1X_R1(329, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1X_R1(329, 5))

         'Aux input descriptors
         For i = 0 To 9
            ' Each of the ten aux strings is reset to the same blank run of spaces before a name
            ' is placed in it. A name shorter than the one stored last time therefore leaves no
            ' old characters behind.
            Aux_Inputs_Strings(i) = "                    "
         Next

         Dim return_index As Integer

         ' The `/` operator divides as floating point, and the assignment rounds the result to
         ' Integer using banker's rounding. For a blank of length L, this gives L/2 rounded.
         return_index = Aux_Inputs_Strings(0).ToString.Length / 2
         ' The name starts at NumberOfAuxiliaryStings1X minus half the blank length. The value is
         ' recomputed for every slot, but it is the same each time because all ten blanks are
         ' identical.
         return_index = NumberOfAuxiliaryStings1X - return_index

         'tbDIAName
         Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(return_index, DigitalInputs.tbDIAName.Text.Length)
         ' Remove followed by Insert overwrites exactly Text.Length spaces starting at
         ' return_index, so the string keeps the blank's length. If the name is longer than the
         ' spaces left after return_index, Remove throws ArgumentOutOfRangeException and the
         ' method returns False. An empty name leaves the blank unchanged.
         Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(return_index, DigitalInputs.tbDIAName.Text)

         'tbDIBName
         return_index = Aux_Inputs_Strings(1).ToString.Length / 2
         return_index = NumberOfAuxiliaryStings1X - return_index
         ' Input B goes into slot 1 using the same offset and overwrite, so it has the same length
         ' limit.
         Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(return_index, DigitalInputs.tbDIBName.Text.Length)
         Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(return_index, DigitalInputs.tbDIBName.Text)

         'tbDICName
         return_index = Aux_Inputs_Strings(2).ToString.Length / 2
         return_index = NumberOfAuxiliaryStings1X - return_index
         ' Input C fills slot 2 in the same way.
         Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(return_index, DigitalInputs.tbDICName.Text.Length)
         Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(return_index, DigitalInputs.tbDICName.Text)

         'tbDIDName
         return_index = Aux_Inputs_Strings(3).ToString.Length / 2
         return_index = NumberOfAuxiliaryStings1X - return_index
         ' Input D fills slot 3 in the same way.
         Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(return_index, DigitalInputs.tbDIDName.Text.Length)
         Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(return_index, DigitalInputs.tbDIDName.Text)

         'tbDIEName
         return_index = Aux_Inputs_Strings(4).ToString.Length / 2
         return_index = NumberOfAuxiliaryStings1X - return_index
         ' Input E fills slot 4, the last slot taken from the digital inputs form.
         Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(return_index, DigitalInputs.tbDIEName.Text.Length)
         Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(return_index, DigitalInputs.tbDIEName.Text)

         'tbDIFName 
         return_index = Aux_Inputs_Strings(5).ToString.Length / 2
         return_index = NumberOfAuxiliaryStings1X - return_index
         ' Slot 5 takes its name from the sensor calibration form. Slots 5 to 8 all read from that
         ' form rather than the digital inputs form.
         Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(return_index, InputSensorCalib.tbDIFName.Text.Length)
         Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(return_index, InputSensorCalib.tbDIFName.Text)

         'tbEngTempDIName
         return_index = Aux_Inputs_Strings(6).ToString.Length / 2
         return_index = NumberOfAuxiliaryStings1X - return_index
         ' The engine-temperature input name fills slot 6, matching the digital-input block on
         ' rows 53-57.
         Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(return_index, InputSensorCalib.tbEngTempDIName.Text.Length)
         Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(return_index, InputSensorCalib.tbEngTempDIName.Text)

         'tbDIHName
         return_index = Aux_Inputs_Strings(7).ToString.Length / 2
         return_index = NumberOfAuxiliaryStings1X - return_index
         ' The DIH name fills slot 7, matching the block on rows 84-88.
         Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(return_index, InputSensorCalib.tbDIHName.Text.Length)
         Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(return_index, InputSensorCalib.tbDIHName.Text)

         'tbS4DigitalInputName
         return_index = Aux_Inputs_Strings(8).ToString.Length / 2
         return_index = NumberOfAuxiliaryStings1X - return_index
         ' The S4 digital-input name fills slot 8, matching the block on rows 150-154.
         Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(return_index, InputSensorCalib.tbS4DigitalInputName.Text.Length)
         Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(return_index, InputSensorCalib.tbS4DigitalInputName.Text)

         'Profile ID
         return_index = Aux_Inputs_Strings(9).ToString.Length / 2
         return_index = NumberOfAuxiliaryStings1X - return_index
         ' The profile ID from the module form fills slot 9 with the same centred overwrite, so it
         ' has the same length limit as the input names.
         Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(return_index, frmModule.tbProfileId.Text.Length)
         Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(return_index, frmModule.tbProfileId.Text)


      Catch ex As Exception
         ' Any exception above ends the method here with False and shows no message, and the
         ' exception in ex is discarded. Typical causes are a failed parse, an out-of-range Int16
         ' or UInt16 conversion, a list with no selection, or a name too long for its blank.
         Return False
      End Try

      ' Reached only when every assignment and string step above has finished without an
      ' exception.
      Return True

   End Function

End Module
