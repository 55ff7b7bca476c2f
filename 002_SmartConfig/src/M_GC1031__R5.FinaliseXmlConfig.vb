' Copies the settings shown on the configuration forms into column 3 of fixed rows of the first
' table of frmMain.FileSavingDataSet, one parameter per row. Check boxes are stored as their
' CheckState number, and combo boxes as SelectedIndex or as a number taken from the selected text.
' Numeric fields are multiplied by the per-row factor in column 5 of Parameter_array_GC1031_R5
' before conversion to UInt16 or Int16. Calibration curves are written as ten x/y pairs on
' consecutive rows, and input names are placed into space-padded strings at the end. The first
' exception stops the copy and returns False.
Option Explicit On

Partial Module M_GC1031__R5

	''' <summary>
	''' Returns True only when every assignment below has succeeded. There is no rollback: on False,
	''' the rows written before the failing statement keep their new values and the later rows keep
	''' whatever they held before. It reads the controls' current state directly, so the forms must
	''' already hold the values to be saved when it is called.
	''' </summary>
	Function FinaliseXmlConfig_GC1031_R5() As Boolean
		' One Try covers the whole copy. Each of these throws and ends the copy at that statement:
		' a text box that will not parse, a combo box with no selection (SelectedItem is Nothing,
		' so ToString fails), and a scaled value outside the UInt16 or Int16 range.
		Try
			' Scratch values for packing the picker times below into an HHMM number.
			Dim itemp As Integer = 0
			Dim itemp2 As Integer = 0
			Dim itemp3 As Integer = 0
			' Counter for clearing the ten name buffers near the end.
			Dim ubTemp As UInt16

			' Start column at which each name is written into its padded buffer.
			Dim istring As Integer

			' The table is renamed to the product's file name before any row is filled.
			frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName
			'Module Settings
			frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
			' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate, and
			' the same encoding applies to every check box stored below.
			frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex
			' Contrast is the one module value stored as signed Int16. Convert rounds a fractional
			' Decimal to the nearest whole number instead of truncating.
			frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
			frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex
			' Val reads the leading numeric part of the text and returns 0 when there is none, so
			' a non-numeric slave address is saved as 0 rather than failing the copy.
			frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
			' The row index is the constant NumberOfAuxiliaryStings1X, not a literal. The same
			' constant sets the name start column further down, so changing it moves both.
			frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbexOption.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbCycl.SelectedIndex
			' Row 14 gets a number parsed out of the selected item's text by GetIntegerFromString
			' (second argument 200), not the index. The test just below still branches on the
			' index.
			frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = GetIntegerFromString(frmModule.cbEvOcc.SelectedItem.ToString, 200)
			' The meaning of row 15 depends on the occurrence choice. Index 0 stores the cbEvDay
			' list position, and any other choice stores the numeric day from ndEvDay.
			If (frmModule.cbEvOcc.SelectedIndex = 0) Then
				frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = frmModule.cbEvDay.SelectedIndex
			Else
				frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(frmModule.ndEvDay.Value)
			End If
			' Only the time of day is used, packed as hour*100 + minute. For example, 14:35 gives
			' 1400 + 35 = 1435, and the largest value, 23:59, gives 2359, which fits UInt16.
			itemp = frmModule.dpStart.Value.Hour * 100
			itemp2 = frmModule.dpStart.Value.Minute
			itemp3 = itemp + itemp2
			frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(itemp3)
			frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = frmModule.cb45minBO.SelectedIndex
			' The second event uses rows 18 to 20 and the third uses rows 21 to 23. Each is a
			' month index, a day number and a start time packed the same HHMM way.
			frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = frmModule.cbEvMon1.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = Convert.ToUInt16(frmModule.ndEvDay1.Value)
			itemp = frmModule.dpEvStart1.Value.Hour * 100
			itemp2 = frmModule.dpEvStart1.Value.Minute
			itemp3 = itemp + itemp2
			frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(itemp3)
			frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = frmModule.cbEvMon2.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(frmModule.ndEvDay2.Value)
			itemp = frmModule.dpEvStart2.Value.Hour * 100
			itemp2 = frmModule.dpEvStart2.Value.Minute
			itemp3 = itemp + itemp2
			frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(itemp3)
			' Digital input A fills five consecutive rows, 24 to 28: source (a number from the
			' selected text, via GetIntegerFromString with 23), polarity, action and activation
			' indices, then the scaled delay. Inputs B, C, D and E repeat the pattern at 29–33,
			' 34–38, 39–43 and 44–48.
			frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 23)
			frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
			' The delay is multiplied by the factor in column 5 of the row's own entry in
			' Parameter_array_GC1031_R5, then rounded to the nearest integer by Convert.ToUInt16.
			' For example, if that factor were 10, a 2.5 delay would store 25. A negative product,
			' or one above 65535, throws OverflowException and the function returns False.
			frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R5(28, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 23)
			frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R5(33, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 23)
			frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R5(38, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 23)
			frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R5(43, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 23)
			frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R5(48, 5))
			' Row 49 is skipped here and filled a few statements later. The same five-row
			' digital-input pattern follows for engine temperature (50–54), DIH (77–81) and the
			' resistive LOP input (112–116), with the rows between them used by the sensor
			' settings and curves.
			frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 23)
			frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R5(54, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 23)
			frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R5(81, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 23)
			frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R5(116, 5))
			' Each analog sensor's source index goes to the row just before its digital-input
			' group (49, 76, 111). Each row is written only once, so the order of these writes
			' does not affect the result.
			frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
			' Row 55 holds the engine temperature circuit fault action. It sits between the
			' temperature input group and the temperature curve at rows 56 to 75.
			frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
			' Fuel level settings fill rows 82 to 90: shutdown enable and threshold, warning
			' enable and threshold, capacity, theft alarm and threshold, then the action and
			' reference indices.
			frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R5(83, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R5(85, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R5(86, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R5(88, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex
			' Resistive LOP limits use rows 117 to 121: shutdown enable and threshold, warning
			' enable and threshold, and the circuit fault action.
			frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R5(118, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R5(120, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
			' The S4 sensor block runs from row 142 (sensor type) through its digital-input group
			' at 143–147 to its limits and fault action at 148–152.
			frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 23)
			frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R5(147, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
			' The S4 shutdown and warning thresholds are scaled with the factors stored for rows
			' 118 and 120, the LOP threshold rows, not with those of rows 149 and 151. A factor
			' change on the LOP rows therefore also changes what these rows store.
			frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R5(118, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R5(120, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
			' The branch is chosen by comparing the selected item with fixed texts, so renaming a
			' combo entry sends it to the Else branch. The S4 curve takes rows 153 to 172, with x
			' at 153+2i and y at 154+2i. The last pair, i = 9, lands on rows 171 and 172.
			If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor") Then
				For i As Integer = 0 To 9
					' For the 4-20mA sensor, x uses the row 153 factor and is stored unsigned,
					' while y uses the row 154 factor and is stored as Int16, so negative y values
					' are accepted. Double.Parse follows the current culture's decimal separator
					' and throws on empty or non-numeric text.
					frmMain.FileSavingDataSet.Tables(0).Rows(153 + (2 * i)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC1031_R5(153, 5))
					frmMain.FileSavingDataSet.Tables(0).Rows(154 + (2 * i)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R5(154, 5))
				Next
			ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor") Then
				For i As Integer = 0 To 9
					' For the 0-5V sensor, x is multiplied by a fixed 10 instead of a table
					' factor. For example, 2.5 in the box is stored as 25, and a value above
					' 6553.5 overflows UInt16.
					frmMain.FileSavingDataSet.Tables(0).Rows(153 + (2 * i)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10)
					frmMain.FileSavingDataSet.Tables(0).Rows(154 + (2 * i)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R5(154, 5))
				Next

			Else
				' For any other sensor choice, the text boxes are ignored and all ten pairs are
				' filled with the constants 40 and 100.
				For i As Integer = 0 To 9
					frmMain.FileSavingDataSet.Tables(0).Rows(153 + (2 * i)).Item(3) = 40
					frmMain.FileSavingDataSet.Tables(0).Rows(154 + (2 * i)).Item(3) = 100
				Next
			End If

			' One loop writes three ten-point curves: LOP at rows 122–141, engine temperature at
			' 56–75 and fuel level at 91–110, each with x on the even offset and y on the next
			' row. The x values go through Integer.Parse, so text with a decimal point fails the
			' save, and a negative x overflows UInt16.
			For i As Integer = 0 To 9
				frmMain.FileSavingDataSet.Tables(0).Rows(122 + (2 * i)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
				frmMain.FileSavingDataSet.Tables(0).Rows(123 + (2 * i)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC1031_R5(123, 5))
				frmMain.FileSavingDataSet.Tables(0).Rows(56 + (2 * i)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
				' Temperature y values get no factor. They are offset by 273 and stored signed:
				' −20 becomes 253, 105 becomes 378, and 20.6 becomes 293.6, which rounds to 294.
				frmMain.FileSavingDataSet.Tables(0).Rows(57 + (2 * i)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)
				frmMain.FileSavingDataSet.Tables(0).Rows(91 + (2 * i)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
				frmMain.FileSavingDataSet.Tables(0).Rows(92 + (2 * i)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC1031_R5(92, 5))
			Next

			' Outputs A to F take rows 173 to 184 as source then polarity pairs. Both come from
			' the selected text through GetIntegerFromString, with 107 for sources and 167 for
			' polarities, so the item text rather than the list position decides the stored value.
			frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 107)
			frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
			frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 107)
			frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
			frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 107)
			frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
			frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 107)
			frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
			frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 107)
			frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
			frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 107)
			frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

			' Timers fill rows 185 to 202, each value multiplied by its own row's factor and
			' stored unsigned.
			frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R5(185, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R5(186, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R5(187, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R5(188, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1031_R5(189, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R5(190, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R5(191, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R5(192, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R5(193, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R5(194, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1031_R5(195, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1031_R5(196, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1031_R5(197, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R5(198, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R5(199, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R5(200, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R5(201, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1031_R5(202, 5))

			' Row 203 is written only when exactly one of the two radio buttons is checked: 1 for
			' Yes alone and 0 for No alone. If neither or both are checked, the row keeps its
			' previous content.
			If (frmGenerator.rbAltFitYes.Checked And Not frmGenerator.rbAltFitNo.Checked) Then
				frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = 1
			ElseIf (frmGenerator.rbAltFitNo.Checked And Not frmGenerator.rbAltFitYes.Checked) Then
				frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = 0
			End If

			' Generator settings continue from row 204 to row 242: poles and AC system, load
			' voltage and frequency, phase rotation, nominal values, and the under- and
			' over-voltage and frequency enable/threshold pairs.
			frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = frmGenerator.cbPoles.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = frmGenerator.cbACSys.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R5(206, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R5(207, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
			' Although named like a combo box, this control is read through CheckState, so it is
			' stored with the same 0/1/2 check-box encoding.
			frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = Convert.ToUInt16(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R5(211, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = Convert.ToUInt16(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R5(212, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R5(214, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R5(216, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R5(218, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R5(220, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R5(222, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R5(224, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R5(226, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R5(228, 5))
			' CT primary, then overcurrent action, threshold and delay at 230–232, CT location at
			' 233, rating at 234, overload action, threshold and delay at 235–237, and unbalance
			' at 238–240.
			frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R5(229, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = frmGenerator.cbOCAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R5(231, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R5(232, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R5(234, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = frmGenerator.cbOLAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R5(236, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R5(237, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R5(239, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R5(240, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R5(242, 5))

			' Mains settings use rows 243 to 258: monitoring enable, system, phase reversal
			' detection and action, then four enable/trip/return triples.
			frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = frmMains.cbMainsSys11.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
			' Trip and return values are scaled with each other's row factors: row 248 uses 249's
			' and row 249 uses 248's. The same crossing repeats for 251/252, 254/255 and 257/258,
			' so a change to either factor of a pair affects the other row's stored value.
			frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1031_R5(249, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1031_R5(248, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1031_R5(252, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1031_R5(251, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1031_R5(255, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1031_R5(254, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1031_R5(258, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1031_R5(257, 5))

			' Engine settings run from row 259 to row 281: start attempts, crank disconnect by oil
			' pressure, frequency and speed, speed source and teeth count, speed protection, then
			' battery limits.
			frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R5(259, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R5(261, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R5(265, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R5(266, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R5(267, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1031_R5(269, 5))

			' Under- and over-speed protection take rows 270 to 275. Only under-speed has an
			' enable flag here, and the over-speed rows hold a threshold, a delay and a second
			' limit.
			frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R5(271, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R5(272, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R5(273, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R5(274, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R5(275, 5))
			' The low and high battery groups, rows 276–278 and 279–281, each store an action
			' index, then a scaled threshold and a scaled delay.
			frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = frmEngine.cbLowBatAction.SelectedIndex

			frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R5(277, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R5(278, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R5(280, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R5(281, 5))

			' Maintenance uses rows 282 to 286. The service due date is split into day, month and
			' year rows, each multiplied by its factor. A four-digit year fits UInt16 only while
			' the product stays below 65536.
			frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R5(283, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R5(284, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R5(285, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R5(286, 5))

			' Governor settings fill rows 287 to 314: actuator setup, start-up speed profile, two
			' sets of PID gains, current thresholds, cold-start angle, droop and load/unload
			' factors, each scaled by its own row factor.
			frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R5(288, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = frmGovernor.cbActDir1.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R5(290, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R5(291, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R5(292, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R5(293, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R5(294, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R5(295, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = Convert.ToUInt16(frmGovernor.chNoLoadPIDGain.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = Convert.ToUInt16(frmGovernor.udkp.Value * Parameter_array_GC1031_R5(297, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = Convert.ToUInt16(frmGovernor.udki.Value * Parameter_array_GC1031_R5(298, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = Convert.ToUInt16(frmGovernor.udkd.Value * Parameter_array_GC1031_R5(299, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = Convert.ToUInt16(frmGovernor.udCurrHTh.Value * Parameter_array_GC1031_R5(300, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmGovernor.udCurrLTh.Value * Parameter_array_GC1031_R5(301, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = Convert.ToUInt16(frmGovernor.chColdSwEn.CheckState)
			frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = Convert.ToUInt16(frmGovernor.udColdSwAngle.Value * Parameter_array_GC1031_R5(303, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
			frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R5(305, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R5(306, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R5(307, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R5(308, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R5(309, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R5(310, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R5(311, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R5(312, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R5(313, 5))
			frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R5(314, 5))
			' All ten name buffers are reset to the same run of spaces on every call. This ensures
			' earlier names never survive and every buffer starts with the same length.
			For ubTemp = 0 To 9
				Aux_Inputs_Strings(ubTemp) = "                    "
			Next

			' The start column is NumberOfAuxiliaryStings1X minus half the buffer length. The "/"
			' gives a Double, and CInt rounds half to even, so an odd length of 21 gives 10. For
			' example, with a 20-character buffer and a constant of 12, the name would start at 12
			' − 10 = 2.
			istring = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)
			istring = NumberOfAuxiliaryStings1X - istring
			' Remove deletes exactly as many spaces as the name has characters, starting at the
			' start column, and Insert puts the name in their place. The buffer keeps its length
			' and the name simply overwrites padding. A negative start, or a name longer than the
			' spaces left after the start, makes Remove throw and the function return False.
			Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(istring, DigitalInputs.tbDIAName.Text.Length)
			Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(istring, DigitalInputs.tbDIAName.Text)
			istring = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)
			istring = NumberOfAuxiliaryStings1X - istring
			Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(istring, DigitalInputs.tbDIBName.Text.Length)
			Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(istring, DigitalInputs.tbDIBName.Text)
			istring = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)
			istring = NumberOfAuxiliaryStings1X - istring
			Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(istring, DigitalInputs.tbDICName.Text.Length)
			Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(istring, DigitalInputs.tbDICName.Text)
			istring = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)
			istring = NumberOfAuxiliaryStings1X - istring
			Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(istring, DigitalInputs.tbDIDName.Text.Length)
			Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(istring, DigitalInputs.tbDIDName.Text)
			istring = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)
			istring = NumberOfAuxiliaryStings1X - istring
			Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(istring, DigitalInputs.tbDIEName.Text.Length)
			Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(istring, DigitalInputs.tbDIEName.Text)
			istring = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)
			istring = NumberOfAuxiliaryStings1X - istring
			' Buffers 5 to 8 take their names from the sensor calibration form (DIF, engine
			' temperature input, DIH, S4 input) instead of the digital inputs form.
			Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(istring, InputSensorCalib.tbDIFName.Text.Length)
			Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(istring, InputSensorCalib.tbDIFName.Text)
			istring = CInt(Aux_Inputs_Strings(6).ToString.Length / 2)
			istring = NumberOfAuxiliaryStings1X - istring
			Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(istring, InputSensorCalib.tbEngTempDIName.Text.Length)
			Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(istring, InputSensorCalib.tbEngTempDIName.Text)
			istring = CInt(Aux_Inputs_Strings(7).ToString.Length / 2)
			istring = NumberOfAuxiliaryStings1X - istring
			Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(istring, InputSensorCalib.tbDIHName.Text.Length)
			Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(istring, InputSensorCalib.tbDIHName.Text)
			istring = CInt(Aux_Inputs_Strings(8).ToString.Length / 2)
			istring = NumberOfAuxiliaryStings1X - istring
			Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(istring, InputSensorCalib.tbS4DigitalInputName.Text.Length)
			Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(istring, InputSensorCalib.tbS4DigitalInputName.Text)
			istring = CInt(Aux_Inputs_Strings(9).ToString.Length / 2)
			istring = NumberOfAuxiliaryStings1X - istring
			' The profile id goes through the same padding step, so it has the same maximum length
			' as the input names.
			Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(istring, frmModule.tbProfileId.Text.Length)
			Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(istring, frmModule.tbProfileId.Text)

			' The ten padded strings are stored in buffer order at rows 316 to 325. Row 315 is not
			' written here.
			frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Aux_Inputs_Strings(0)
			frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Aux_Inputs_Strings(1)
			frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Aux_Inputs_Strings(2)
			frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Aux_Inputs_Strings(3)
			frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Aux_Inputs_Strings(4)
			frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Aux_Inputs_Strings(5)
			frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Aux_Inputs_Strings(6)
			frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = Aux_Inputs_Strings(7)
			frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = Aux_Inputs_Strings(8)
			frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = Aux_Inputs_Strings(9)

		Catch ex As Exception
			' The exception is discarded, so the caller learns only that the copy stopped, not
			' which setting caused it.
			Return False
		End Try
		' Reached only after every row above, including the padded names, has been assigned.
		Return True
	End Function
End Module
