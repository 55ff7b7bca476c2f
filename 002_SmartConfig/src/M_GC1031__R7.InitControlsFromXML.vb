' Copies a saved parameter set into the configuration forms. Every value comes from column 3 of a
' fixed row in table 0 of frmMain.FileSavingDataSet. Scaled quantities are divided by the factor
' in column 5 of the same row of Parameter_array_GC1031_R7, and the result goes into combo boxes,
' check boxes, numeric up-downs and text boxes on frmModule, DigitalInputs, InputSensorCalib,
' frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance and frmGovernor. The
' dataset and the parameter array must both be filled before the call, and the table needs at
' least 325 rows. The function also rebuilds the shared myDefinitions.Aux_Inputs_Strings32 name
' table. It returns True when every assignment succeeds and False on the first exception.
Option Explicit On
Option Infer On
Imports System.Globalization



Partial Module M_GC1031__R7


#Region "  Init Controls  "

	''' <summary> Load All Controls with values from XML parameter file </summary>
	Public Function InitControlsFromXML_GC1031_R7() As Boolean

		' Everything runs in one Try block, so the first bad value stops the load. Controls filled
		' before that point keep their new values, and controls after it keep whatever they showed
		' before. Nothing is rolled back, so a False result can leave the forms holding a mix of
		' old and new settings.
		Try

			' tab Module
			frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
			' Each setting is found by its row position alone, so adding, removing or reordering
			' rows in the parameter file shifts every mapping after that point. The Object cells
			' are converted implicitly to the property types. A cell that is not numeric throws
			' and ends the load.
			frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
			' CheckState accepts only 0 (Unchecked), 1 (Checked) or 2 (Indeterminate). Any other
			' stored number throws, and the whole load then returns False.
			frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
			frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
			frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
			' SelectedIndex must be -1 or a valid item index. A stored index beyond the list
			' length throws ArgumentOutOfRangeException and the function returns False.
			frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
			' The stored raw value is divided by the row's factor, and Convert.ToUInt16 then
			' rounds half to even. For example, raw 55 with factor 10 gives 5.5, which becomes 6.
			' A negative result or one above 65535 throws OverflowException.
			frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_GC1031_R7(6, 5))
			frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
			frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
			' The MODBUS slave address is scaled like the contrast value, but it is written to
			' Text as a number string instead of to Value.
			frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_GC1031_R7(9, 5))
			' The row for the baud-rate index comes from NumberOfAuxiliaryStings1X rather than a
			' literal, so any change to that value moves which row feeds this list.
			frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3)
			frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)
			frmModule.cbexOption.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)

			' Row 13 is an index into the cycle list. The next line selects cbEvOcc by item text
			' rather than by index.
			frmModule.cbCycl.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
			' The occurrence entry is chosen by matching the text that
			' MyFunctions.GetStringFromInteger returns for the stored number (with 200 as its
			' second argument). That text must equal one of the combo's items exactly for a
			' selection to take place.
			frmModule.cbEvOcc.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3), 200)

			' Row 15 feeds a different control depending on the occurrence just selected: cbEvDay
			' when index 0 is selected, otherwise ndEvDay. Because of this, cbEvOcc must be set
			' before this test.
			If frmModule.cbEvOcc.SelectedIndex = 0 Then
				frmModule.cbEvDay.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
			Else
				frmModule.ndEvDay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
			End If

			Dim i As Integer = 0
			Dim j As Integer = 0
			Dim myNetDateFormat As New DateTimeFormatInfo() With {
			.TimeSeparator = ":"
			}

			' The start time is stored as one integer in HHMM form. Integer division by 100 gives
			' the hours and the remainder gives the minutes.
			Dim nTimeHhmm As Integer = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)

			i = nTimeHhmm \ 100        'Integer division operator : The \ operator divides two numbers and returns an integer result.
			j = nTimeHhmm Mod 100

			' The picker receives today's date plus that offset. For example, 1430 becomes 14:30
			' today. Because AddMinutes takes any count, minute parts above 59 roll forward: 1275
			' becomes 13:15.
			frmModule.dpStart.Value = Today.AddHours(i).AddMinutes(j)

			frmModule.chbECOcise.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)

			frmModule.cb45minBO.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)

			' Event 1 uses three consecutive rows: the month index (row 19), the day (row 20) and
			' the start time in HHMM form (row 21).
			frmModule.cbEvMon1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
			frmModule.ndEvDay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
			myNetDateFormat.TimeSeparator = ":"

			' This is the same HHMM split as the main start time, reusing i and j.
			Dim nEvStart1Hhmm As Integer = frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)
			i = nEvStart1Hhmm \ 100
			j = nEvStart1Hhmm Mod 100

			frmModule.dpEvStart1.Value = Today.AddHours(i).AddMinutes(j)
			' Event 2 repeats the event 1 layout one block later, in rows 22 to 24.
			frmModule.cbEvMon2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)
			frmModule.ndEvDay2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
			myNetDateFormat.TimeSeparator = ":"

			Dim nEvStart2Hhmm As Integer = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)
			i = nEvStart2Hhmm \ 100
			j = nEvStart2Hhmm Mod 100

			' For example, a stored 905 gives 9 hours and 5 minutes after midnight today.
			frmModule.dpEvStart2.Value = Today.AddHours(i).AddMinutes(j)

			' tab Digital Inputs
			DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3), 25)
			' Each digital input occupies five consecutive rows: source, polarity, action,
			' activation and delay. Input A starts at row 25, and each later input starts five
			' rows on (B at 30, C at 35, D at 40, E at 45). The source is matched by item text
			' using GetStringFromInteger with 25.
			DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)
			DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
			DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
			' The delay is the raw value divided by its factor. NumericUpDown.Value throws when
			' the result falls outside the control's Minimum..Maximum, and that also ends the
			' load.
			DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) / Parameter_array_GC1031_R7(29, 5)

			DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3), 25)
			DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
			DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)
			DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)
			DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) / Parameter_array_GC1031_R7(34, 5)

			DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3), 25)
			DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)
			DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)
			DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)
			DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) / Parameter_array_GC1031_R7(39, 5)

			DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3), 25)
			DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)
			DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)
			DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)
			DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) / Parameter_array_GC1031_R7(44, 5)

			DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3), 25)
			DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)
			DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)
			DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
			DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) / Parameter_array_GC1031_R7(49, 5)

			' tab input Sensor Calib

			'Low Oil Pressure Resistive
			InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3)
			' The sensor digital-input blocks use the same five-row layout as the digital inputs,
			' each after its own source selector row. They are not in row order: LOP resistive is
			' at rows 112 to 117, engine temperature at 50 to 55, FLS at 77 to 82 and S4 at 143 to
			' 148.
			InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3), 25)
			InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3)
			InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3)
			InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3)
			InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) / Parameter_array_GC1031_R7(117, 5)

			'Engine Temp.
			InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
			' Engine temperature uses rows 51 to 55 for its digital-input settings. Its
			' circuit-fault action comes from row 56, which is assigned further down.
			InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3), 25)
			InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
			InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)
			InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
			InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) / Parameter_array_GC1031_R7(55, 5)

			'FLS
			InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3)
			' The FLS digital-input settings sit in rows 78 to 82, right after the FLS source
			' selector in row 77.
			InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3), 25)
			InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3)
			InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3)
			InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3)
			InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) / Parameter_array_GC1031_R7(82, 5)

			'S4
			InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3)
			InputSensorCalib.cbS4DigitalInputSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3), 25)
			InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3)
			InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3)
			InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3)
			' Unlike the other sensor and digital-input delays, the S4 delay is assigned as
			' stored, with no factor applied.
			InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3)

			InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3)
			' The S4 thresholds in rows 150 and 152 are divided by the factors of parameter rows
			' 119 and 121, which are also the LOP threshold rows. Changing those two factors
			' therefore changes how both the LOP and the S4 thresholds display.
			InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) / Parameter_array_GC1031_R7(119, 5)

			InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3)
			InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) / Parameter_array_GC1031_R7(121, 5)

			InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3)

			' This loads the engine-temperature circuit-fault action from row 56, the row just
			' after the engine-temperature digital-input block.
			InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)

			' The FLS alarm settings run from row 83 to row 91: shutdown, warning, capacity,
			' theft, action and reference. Each threshold is scaled by its own row's factor.
			InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)
			InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) / Parameter_array_GC1031_R7(84, 5)

			InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3)
			InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) / Parameter_array_GC1031_R7(86, 5)

			InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) / Parameter_array_GC1031_R7(87, 5)

			InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3)
			InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) / Parameter_array_GC1031_R7(89, 5)

			InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3)
			InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3)

			' The LOP resistive thresholds occupy rows 118 to 121, and its circuit-fault action is
			' in row 122.
			InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
			InputSensorCalib.udLOPShutDownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) / Parameter_array_GC1031_R7(119, 5)

			InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)
			InputSensorCalib.udLOPWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) / Parameter_array_GC1031_R7(121, 5)

			InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3)

			' Each curve has ten points stored as alternating x and y rows starting at a base row:
			' LOP at 123, ET at 57, FLS at 92. Point index n reads x from base + 2n and y from
			' base + 2n + 1. For example, LOP point 3 reads rows 129 and 130.
			For index As Integer = 0 To 9
				'LOP
				InputSensorCalib.tbLOPx(index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123 + 2 * index).Item(3)))
				' LOP x values are converted to UInt16 unscaled, while y values are divided by
				' their own row's factor and written to the box as Double text.
				InputSensorCalib.tbLOPy(index).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(124 + 2 * index).Item(3) / Parameter_array_GC1031_R7(124 + 2 * index, 5))

				'ET
				InputSensorCalib.tbETx(index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57 + 2 * index).Item(3)))
				' ET y values get no factor. Instead, 273 is subtracted, so a stored 373 is shown
				' as 100.
				InputSensorCalib.tbETy(index).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(58 + 2 * index).Item(3) - 273)

				'FLS
				InputSensorCalib.tbFLSx(index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(92 + 2 * index).Item(3)))
				' FLS y values are scaled by the factor of their own row, the same way as LOP.
				InputSensorCalib.tbFLSy(index).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(93 + 2 * index).Item(3) / Parameter_array_GC1031_R7(93 + 2 * index, 5))

			Next


				'For selection of S4 sensor


				If InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor" Then

					' The S4 table depends on the exact item text of the sensor selection set from
					' row 143 above. The ten points are read as x and y pairs from rows 154 to
					' 173.
					For index As Integer = 0 To 9

						' In the LOP 4-20mA case, both the x and the y values are divided by their
						' own rows' factors.
						InputSensorCalib.tbS4x(index).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * index).Item(3) / Parameter_array_GC1031_R7(154 + 2 * index, 5)).ToString
						InputSensorCalib.tbS4y(index).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(155 + 2 * index).Item(3) / Parameter_array_GC1031_R7(155 + 2 * index, 5)).ToString
					Next

				ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then

					For index As Integer = 0 To 9

						' In the 0-5V case, x is divided by NumberOfAuxiliaryStings1X instead of a
						' parameter factor. y is still scaled by its row's factor.
						InputSensorCalib.tbS4x(index).Text = frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * index).Item(3) / NumberOfAuxiliaryStings1X
						InputSensorCalib.tbS4y(index).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(155 + 2 * index).Item(3) / Parameter_array_GC1031_R7(155 + 2 * index, 5)).ToString
					Next
				Else
					' For any other S4 selection, rows 154 to 173 are ignored and all ten points
					' get the fixed values 4 and NumberOfAuxiliaryStings1X.
					For index As Integer = 0 To 9
						InputSensorCalib.tbS4x(index).Text = 4
						InputSensorCalib.tbS4y(index).Text = NumberOfAuxiliaryStings1X
					Next
				End If

			' tab output

			frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3), 109)
			' Each output has a pair of rows: the source in the even rows 174 to 184, matched by
			' item text via GetStringFromInteger with 109, and the polarity in the odd rows 175 to
			' 185.
			frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3), 109)
			frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3), 109)
			frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3), 109)
			frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3), 109)
			frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), 109)
			' Polarities are plain indexes into each output's polarity list.
			frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3)
			frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3)
			frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3)
			frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3)
			frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
			frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3)

			'tab timers

			frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_array_GC1031_R7(186, 5)
			' The timers use rows 186 to 203, and each one is the raw value divided by its row's
			' factor.
			frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / Parameter_array_GC1031_R7(187, 5)
			frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_GC1031_R7(188, 5)
			frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_GC1031_R7(189, 5)
			frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / Parameter_array_GC1031_R7(190, 5)
			frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_GC1031_R7(191, 5)
			frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_GC1031_R7(192, 5)
			frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC1031_R7(193, 5)
			frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_GC1031_R7(194, 5)
			frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC1031_R7(195, 5)
			' The mapping crosses here: udStopSol reads row 197 and udFailStop reads row 196. Keep
			' this pairing if these lines are reordered.
			frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC1031_R7(197, 5)
			frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_GC1031_R7(196, 5)
			frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / Parameter_array_GC1031_R7(198, 5)
			frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC1031_R7(199, 5)
			frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / Parameter_array_GC1031_R7(200, 5)
			frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC1031_R7(201, 5)
			frmTimers.udAudAlarm.Value = frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_GC1031_R7(202, 5)
			frmTimers.udTestMode.Value = frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / Parameter_array_GC1031_R7(203, 5)

			'tab generator
			If frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = 1 Then
				' Only a stored 1 selects Yes. Any other value, including 0, selects No. Both
				' buttons are set explicitly so the pair never shows the same state.
				frmGenerator.rbAltFitYes.Checked = True
				frmGenerator.rbAltFitNo.Checked = False
			Else
				frmGenerator.rbAltFitYes.Checked = False
				frmGenerator.rbAltFitNo.Checked = True
			End If

			' The generator settings continue sequentially from row 205 to row 243, alternating
			' check-box enables with their scaled thresholds.
			frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3)
			frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3)

			frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC1031_R7(207, 5)
			frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_GC1031_R7(208, 5)

			frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3)
			frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3)
			frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)
			frmGenerator.udNominalVoltage.Value = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / Parameter_array_GC1031_R7(212, 5)
			frmGenerator.udNominalFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_GC1031_R7(213, 5)
			frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3)
			frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / Parameter_array_GC1031_R7(215, 5)
			frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
			frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) / Parameter_array_GC1031_R7(217, 5)
			frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
			frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_array_GC1031_R7(219, 5)
			frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
			frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / Parameter_array_GC1031_R7(221, 5)
			frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3)
			frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / Parameter_array_GC1031_R7(223, 5)
			frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)
			frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_GC1031_R7(225, 5)
			frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)
			frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / Parameter_array_GC1031_R7(227, 5)
			frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3)
			frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_GC1031_R7(229, 5)
			frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) / Parameter_array_GC1031_R7(230, 5)
			' CInt rounds half to even before the index is applied, so a stored 2.5 would select
			' index 2.
			frmGenerator.cbOCAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3))
			frmGenerator.udOCTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) / Parameter_array_GC1031_R7(232, 5))
			frmGenerator.udOCDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_array_GC1031_R7(233, 5))
			frmGenerator.cbCTLocation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3))
			frmGenerator.udGenRate.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) / Parameter_array_GC1031_R7(235, 5))
			frmGenerator.cbOLAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3))
			frmGenerator.udLoadMonTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / Parameter_array_GC1031_R7(237, 5))
			frmGenerator.udOLDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) / Parameter_array_GC1031_R7(238, 5))
			frmGenerator.cbLoadUnbalAction1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3))
			frmGenerator.udLoadUnbalTh1.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_GC1031_R7(240, 5))
			frmGenerator.udLoadUnbalDelay1.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / Parameter_array_GC1031_R7(241, 5))
			' CheckState must come out as 0, 1 or 2, as for every check box here.
			frmGenerator.chExtOLTripEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3))
			frmGenerator.udExtOLTripThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / Parameter_array_GC1031_R7(243, 5))
			'End Region

			'Region "Mains Initializations"
			frmMains.chMainsMonEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3))
			' The mains rows run from 244 to 259. Each voltage or frequency limit is a triple of
			' rows: enable flag, trip value and return value, with both values scaled by their own
			' factors.
			frmMains.cbMainsSys11.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3))
			frmMains.cbMainsPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3))
			frmMains.cbMainsPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3))
			frmMains.chUVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3))
			frmMains.udUVTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / Parameter_array_GC1031_R7(249, 5))
			frmMains.udUVReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / Parameter_array_GC1031_R7(250, 5))
			frmMains.chOVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3))
			frmMains.udOVTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / Parameter_array_GC1031_R7(252, 5))
			frmMains.udOVReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / Parameter_array_GC1031_R7(253, 5))
			frmMains.chUFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3))
			frmMains.udUFTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_GC1031_R7(255, 5))
			frmMains.udUFReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_GC1031_R7(256, 5))
			frmMains.chOFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3))
			frmMains.udOFTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_GC1031_R7(258, 5))
			frmMains.udOFReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_GC1031_R7(259, 5))
			'End Region

			'Region "Engine P&M Initializations"
			frmEngine.udStartAttempts.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3))
			' The start-attempt count on the line above is not scaled. From here to row 283, each
			' up-down value is divided by its row's factor, and the combo boxes take CInt indexes.
			frmEngine.chDisOil.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3))
			frmEngine.udDisOilTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_array_GC1031_R7(262, 5))
			frmEngine.chPresMonStartSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3))
			frmEngine.chPresMonStartSensor.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3))
			frmEngine.chDisOilSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3))
			frmEngine.udPresTranTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) / Parameter_array_GC1031_R7(266, 5))
			frmEngine.udDisFreq.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) / Parameter_array_GC1031_R7(267, 5))
			frmEngine.udDisSpeed.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_GC1031_R7(268, 5))
			frmEngine.udEngMinAlterVolt.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) / Parameter_array_GC1031_R7(269, 5))
			frmEngine.cbEngineSpeed.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3))
			frmEngine.udTeeth.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) / Parameter_array_GC1031_R7(271, 5))
			frmEngine.chUSShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3))
			frmEngine.udUSShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_GC1031_R7(273, 5))
			frmEngine.udUSShutDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_GC1031_R7(274, 5))
			frmEngine.udOSShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) / Parameter_array_GC1031_R7(275, 5))
			frmEngine.udOSShutDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_GC1031_R7(276, 5))
			frmEngine.udOvrSpdLmit2.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) / Parameter_array_GC1031_R7(277, 5))
			frmEngine.cbLowBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3))
			frmEngine.udLowBatTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_GC1031_R7(279, 5))
			frmEngine.udLowBatDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) / Parameter_array_GC1031_R7(280, 5))
			frmEngine.cbHighBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3))
			frmEngine.udHighBatTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / Parameter_array_GC1031_R7(282, 5))
			frmEngine.udHighBatDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_GC1031_R7(283, 5))

			' This day-first format is used only to parse the maintenance due date assembled
			' below.
			Dim myNetDateFormat2 As New DateTimeFormatInfo() With {
			.ShortDatePattern = "dd/MM/yyyy",
			.DateSeparator = "/"
			}

			Dim myDate As String
			' The due date is stored as three separately scaled numbers in rows 286 to 288. These
			' rows are read before the maintenance action and hours in rows 284 and 285.
			Dim myDateDays As Double = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / Parameter_array_GC1031_R7(286, 5))
			Dim myDateMonths As Double = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_GC1031_R7(287, 5))
			Dim myDateYears As Double = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / Parameter_array_GC1031_R7(288, 5))

			' The parts are joined without zero padding. For example, day 5, month 3 and year 2020
			' give "5/3/2020".
			myDate = myDateDays & "/" & myDateMonths & "/" & myDateYears 'dd/mm/yyyy

			' Parsing uses the day-first pattern, so "5/3/2020" is read as the fifth day of the
			' third month. An impossible combination, such as day 31 with month 2, throws
			' FormatException, and the function returns False.
			frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(myDate, myNetDateFormat2)

			' The maintenance action index and service-hours value come from rows 284 and 285,
			' which sit just before the date rows.
			frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3)
			frmMaintenance.udMnanceHrsValue.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_GC1031_R7(285, 5))
			'End Region


			frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3)
			' The governor settings run from row 289 to row 313. Most of them are the raw value
			' divided by the factor of the row they come from.
			frmGovernor.udActSpeed1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / Parameter_array_GC1031_R7(290, 5)
			frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3)
			' Row 303 is read out of sequence, between rows 291 and 292. Its neighbours 302 and
			' 304 are handled further down.
			frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3)
			' The crank boost value goes in as stored, with no factor applied.
			frmGovernor.udCrankBoost1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) ' Modified on 4th-aug-2015-Versions-R4.2.4
			frmGovernor.udInitLowSpdDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_GC1031_R7(293, 5)
			frmGovernor.udInitLowSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_GC1031_R7(294, 5)
			frmGovernor.udPidTrigSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_GC1031_R7(295, 5)
			frmGovernor.udRampUpTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) / Parameter_array_GC1031_R7(296, 5)
			frmGovernor.udPIDOnTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / Parameter_array_GC1031_R7(297, 5)
			frmGovernor.udkp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) / Parameter_array_GC1031_R7(298, 5)
			frmGovernor.udki.Value = frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_GC1031_R7(299, 5)
			frmGovernor.udkd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) / Parameter_array_GC1031_R7(300, 5)
			frmGovernor.chColdSwEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3)
			' The cold-switch angle is in row 302. The droop value that follows skips to row 304,
			' because row 303 was already used above.
			frmGovernor.udColdSwAngle.Value = frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) / Parameter_array_GC1031_R7(302, 5)
			frmGovernor.udDroop1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / Parameter_array_GC1031_R7(304, 5)
			frmGovernor.udGenSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) / Parameter_array_GC1031_R7(305, 5)
			frmGovernor.udGenPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) / Parameter_array_GC1031_R7(306, 5)
			frmGovernor.udGenPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / Parameter_array_GC1031_R7(307, 5)
			frmGovernor.udGenPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / Parameter_array_GC1031_R7(308, 5)
			frmGovernor.udGenDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / Parameter_array_GC1031_R7(309, 5)
			frmGovernor.udGenGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / Parameter_array_GC1031_R7(310, 5)
			frmGovernor.udGenLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / Parameter_array_GC1031_R7(311, 5)
			frmGovernor.udGenUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) / Parameter_array_GC1031_R7(312, 5)
			frmGovernor.udRunSteps.Value = frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / Parameter_array_GC1031_R7(313, 5)

			'Screen Mapping
			Dim Idx As Integer

			' All ten name slots are reset to 32 spaces, so each name can be centred inside a
			' fixed-width field.
			For Idx = 0 To 9
				myDefinitions.Aux_Inputs_Strings32(Idx) = "                                "
			Next

			' Slot k receives the text of row 315 + k, so rows 315 to 324 fill slots 0 to 9.
			Dim OrigStr = frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3).ToString
			' In Visual Basic, / always divides as floating point. Assigning the result to an
			' Integer rounds half to even, so a length of 5 gives 2 and a length of 7 gives 4.
			Dim StrLen As Integer = OrigStr.Length / 2
			' The start position is 16 minus half the length, which centres the name in the
			' 32-character slot. For example, a six-character name starts at position 13 and
			' occupies positions 13 to 18.
			StrLen = 16 - StrLen
			' Exactly as many spaces are removed as the name has characters, and then the name is
			' inserted at the same spot, so the slot stays 32 characters long. A name of 33 or
			' more characters makes the removal run past the end and throws. An empty name removes
			' and inserts nothing.
			myDefinitions.Aux_Inputs_Strings32(0) = myDefinitions.Aux_Inputs_Strings32(0).ToString.Remove(StrLen, OrigStr.Length)
			myDefinitions.Aux_Inputs_Strings32(0) = myDefinitions.Aux_Inputs_Strings32(0).ToString.Insert(StrLen, OrigStr)

			' The same centring is repeated for each remaining slot. Only the source row and the
			' slot index change.
			OrigStr = frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3).ToString
			StrLen = OrigStr.Length / 2
			StrLen = 16 - StrLen

			myDefinitions.Aux_Inputs_Strings32(1) = myDefinitions.Aux_Inputs_Strings32(1).ToString.Remove(StrLen, OrigStr.Length)
			myDefinitions.Aux_Inputs_Strings32(1) = myDefinitions.Aux_Inputs_Strings32(1).ToString.Insert(StrLen, OrigStr)

			OrigStr = frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3).ToString
			StrLen = OrigStr.Length / 2
			StrLen = 16 - StrLen

			myDefinitions.Aux_Inputs_Strings32(2) = myDefinitions.Aux_Inputs_Strings32(2).ToString.Remove(StrLen, OrigStr.Length)
			myDefinitions.Aux_Inputs_Strings32(2) = myDefinitions.Aux_Inputs_Strings32(2).ToString.Insert(StrLen, OrigStr)

			OrigStr = frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3).ToString
			StrLen = OrigStr.Length / 2
			StrLen = 16 - StrLen

			myDefinitions.Aux_Inputs_Strings32(3) = myDefinitions.Aux_Inputs_Strings32(3).ToString.Remove(StrLen, OrigStr.Length)
			myDefinitions.Aux_Inputs_Strings32(3) = myDefinitions.Aux_Inputs_Strings32(3).ToString.Insert(StrLen, OrigStr)

			OrigStr = frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3).ToString
			StrLen = OrigStr.Length / 2
			StrLen = 16 - StrLen

			myDefinitions.Aux_Inputs_Strings32(4) = myDefinitions.Aux_Inputs_Strings32(4).ToString.Remove(StrLen, OrigStr.Length)
			myDefinitions.Aux_Inputs_Strings32(4) = myDefinitions.Aux_Inputs_Strings32(4).ToString.Insert(StrLen, OrigStr)

			OrigStr = frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3).ToString
			StrLen = OrigStr.Length / 2
			StrLen = 16 - StrLen

			myDefinitions.Aux_Inputs_Strings32(5) = myDefinitions.Aux_Inputs_Strings32(5).ToString.Remove(StrLen, OrigStr.Length)
			myDefinitions.Aux_Inputs_Strings32(5) = myDefinitions.Aux_Inputs_Strings32(5).ToString.Insert(StrLen, OrigStr)

			OrigStr = frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3).ToString
			StrLen = OrigStr.Length / 2
			StrLen = 16 - StrLen

			myDefinitions.Aux_Inputs_Strings32(6) = myDefinitions.Aux_Inputs_Strings32(6).ToString.Remove(StrLen, OrigStr.Length)
			myDefinitions.Aux_Inputs_Strings32(6) = myDefinitions.Aux_Inputs_Strings32(6).ToString.Insert(StrLen, OrigStr)

			OrigStr = frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3).ToString
			StrLen = OrigStr.Length / 2
			StrLen = 16 - StrLen

			myDefinitions.Aux_Inputs_Strings32(7) = myDefinitions.Aux_Inputs_Strings32(7).ToString.Remove(StrLen, OrigStr.Length)
			myDefinitions.Aux_Inputs_Strings32(7) = myDefinitions.Aux_Inputs_Strings32(7).ToString.Insert(StrLen, OrigStr)
			OrigStr = frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3).ToString
			StrLen = OrigStr.Length / 2
			StrLen = 16 - StrLen

			myDefinitions.Aux_Inputs_Strings32(8) = myDefinitions.Aux_Inputs_Strings32(8).ToString.Remove(StrLen, OrigStr.Length)
			myDefinitions.Aux_Inputs_Strings32(8) = myDefinitions.Aux_Inputs_Strings32(8).ToString.Insert(StrLen, OrigStr)
			OrigStr = frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3).ToString
			StrLen = OrigStr.Length / 2
			StrLen = 16 - StrLen

			myDefinitions.Aux_Inputs_Strings32(9) = myDefinitions.Aux_Inputs_Strings32(9).ToString.Remove(StrLen, OrigStr.Length)
			myDefinitions.Aux_Inputs_Strings32(9) = myDefinitions.Aux_Inputs_Strings32(9).ToString.Insert(StrLen, OrigStr)

			' TrimEnd removes only the trailing padding, so the leading centring spaces stay in
			' the text. For example, a six-character name is shown after 13 spaces.
			DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings32(0).ToString.TrimEnd()
			DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings32(1).ToString.TrimEnd()
			DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings32(2).ToString.TrimEnd()
			DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings32(3).ToString.TrimEnd()
			DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings32(4).ToString.TrimEnd()

			' Slots 5 to 8 name the sensor-based digital inputs: rows 320 to 323 feed the DIF,
			' engine temperature, DIH and S4 name boxes.
			InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings32(5).ToString.TrimEnd()
			InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings32(6).ToString.TrimEnd()
			InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings32(7).ToString.TrimEnd()
			InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings32(8).ToString.TrimEnd()

			' Slot 9, from row 324, is shown as the profile id rather than as an input name.
			frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings32(9).ToString.TrimEnd()

			' True is returned only after every assignment above, including the name table, has
			' completed.
			Return (True)

		Catch ex As Exception

			' The exception itself is discarded, so a caller sees only False and cannot tell which
			' row or control failed.
			Return (False)

		End Try

	End Function

#End Region

End Module
