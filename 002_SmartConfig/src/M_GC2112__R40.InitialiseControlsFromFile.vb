' Fills the settings screens on several forms (module, digital inputs, sensor calibration,
' outputs, timers, generator, mains, engine, maintenance) from the rows of
' ParameterArray_GC2112_R40 and the text in Aux_Inputs_Strings. Each parameter occupies one row of
' that array: column 0 holds the stored integer, and for scaled quantities column 5 holds a
' divisor, so the displayed value is column 0 divided by column 5. Choice fields pass the stored
' number through getstringfromInteger to get the list entry to select, while check boxes take the
' number directly as a CheckState. Option Strict Off is what allows these implicit number-to-enum
' and double-to-decimal conversions. Both the array and the string list must already be loaded
' before the call, and a True result means every assignment succeeded.
Option Strict Off
Option Explicit On


Partial Module M_GC2112__R40
	
	''' <summary>
	''' Returns True only when every control was written. Any exception stops the fill at that point
	''' and returns False, so the forms can be left partly updated, with no record of which
	''' assignment failed.
	''' </summary>
	Public Function InitialiseControlsFromFile_GC2112_R40() As Boolean
		
		' A single Try surrounds every assignment, so their order matters. A failure in one
		' section, such as an out-of-range value, leaves every later section, including the name
		' text boxes near the end, showing whatever those controls held before.
		Try
			' Holds the day/month/year text that is assembled for the maintenance due date further
			' down.
			Dim date_string As String
			' Reads the fourth column of the second row of the first table in
			' frmMain.DataSet_string. A table with fewer rows or columns throws here, before
			' anything else is filled. Aux_Inputs_Strings(17) overwrites this text near the end,
			' so it stays visible only when the function fails before that point.
			frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables(0).Rows(1).Item(3)
			' getstringfromInteger turns the stored number into the entry to select, and its
			' second argument picks the mapping used. Controls of the same kind share one argument
			' throughout this function: 31 for every input source, 166 for every input polarity,
			' 159 for the digital-input actions and 55 for the activations.
			frmModule.cbPowerOnMode.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(1, 0), 193)
			' Assigning a number to CheckState relies on implicit conversion to the CheckState
			' enum: 0 is Unchecked, 1 is Checked and 2 is Indeterminate.
			frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC2112_R40(2, 0)
			' This unscaled value is copied straight into the NumericUpDown. A value outside the
			' control's Minimum..Maximum raises ArgumentOutOfRangeException and ends the fill with
			' False.
			frmModule.udContrast.Value = ParameterArray_GC2112_R40(3, 0)
			frmModule.chPowerSaveMode.CheckState = ParameterArray_GC2112_R40(4, 0)
			frmModule.cbCommMode.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(5, 0), 182)
			' The slave address goes in through Text as a string rather than through Value, so it
			' is not checked against a numeric range here.
			frmModule.udMBSlave.Text = ParameterArray_GC2112_R40(6, 0).ToString()
			frmModule.cbMBBaudrate.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(7, 0), 184)
			frmModule.cbParityBit.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(8, 0), 198)
			frmModule.chBtsEn.CheckState = ParameterArray_GC2112_R40(9, 0)
			' This is a scaled parameter: column 0 holds the stored integer and column 5 its
			' divisor, so a stored 125 with divisor 10 shows 12.5. The quotient must fall within
			' the control's range, or the fill stops with False.
			frmModule.udBtsTh.Value = ParameterArray_GC2112_R40(10, 0) / ParameterArray_GC2112_R40(10, 5)
			' Delays and durations in this module section are copied unscaled, with no column-5
			' divisor.
			frmModule.udBtsDelay.Value = ParameterArray_GC2112_R40(11, 0)
			frmModule.udBtsDGDuratn.Value = ParameterArray_GC2112_R40(12, 0)
			frmModule.cbCyclicDGMode.CheckState = ParameterArray_GC2112_R40(13, 0)
			frmModule.udCyclicDGModeOff.Value = ParameterArray_GC2112_R40(14, 0)
			frmModule.udCyclicDGModeOn.Value = ParameterArray_GC2112_R40(15, 0)
			frmModule.chNightModeEnable.CheckState = ParameterArray_GC2112_R40(16, 0)
			' The night-mode start is kept as a single integer in HHMM form.
			NightModeStartTime = ParameterArray_GC2112_R40(17, 0)
			' Integer division by 100 gives the hour and Mod 100 gives the minute, so 2230 yields
			' hour 22 and minute 30.
			NightModeStartHour = NightModeStartTime \ 100
			NightModeStartMin = (NightModeStartTime Mod 100)
			' The picker gets today's date at midnight plus those hours and minutes. Only the time
			' part carries the stored setting.
			frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
			' The row index here comes from NumberOfAuxiliaryStings rather than a literal, so this
			' field moves whenever that value changes.
			frmModule.udNIghtModeOffDuration.Value = ParameterArray_GC2112_R40(NumberOfAuxiliaryStings, 0)
			
			' Digital inputs A to E and 2F to 2I each use five consecutive rows (source, polarity,
			' action, activation, delay) starting at row 19. Input A occupies rows 19–23 and input
			' 2I occupies rows 59–63.
			DigitalInputs.cbDIASource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(19, 0), 31)
			DigitalInputs.cbDIAPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(20, 0), 166)
			DigitalInputs.cbDIAAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(21, 0), 159)
			DigitalInputs.cbDIAActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(22, 0), 55)
			DigitalInputs.udDIADelay.Value = ParameterArray_GC2112_R40(23, 0)
			DigitalInputs.cbDIBSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(24, 0), 31)
			DigitalInputs.cbDIBPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(25, 0), 166)
			DigitalInputs.cbDIBAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(26, 0), 159)
			DigitalInputs.cbDIBActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(27, 0), 55)
			DigitalInputs.udDIBDelay.Value = ParameterArray_GC2112_R40(28, 0)
			DigitalInputs.cbDICSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(29, 0), 31)
			DigitalInputs.cbDICPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(30, 0), 166)
			DigitalInputs.cbDICAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(31, 0), 159)
			DigitalInputs.cbDICActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(32, 0), 55)
			DigitalInputs.udDICDelay.Value = ParameterArray_GC2112_R40(33, 0)
			DigitalInputs.cbDIDSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(34, 0), 31)
			DigitalInputs.cbDIDPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(35, 0), 166)
			DigitalInputs.cbDIDAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(36, 0), 159)
			DigitalInputs.cbDIDActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(37, 0), 55)
			DigitalInputs.udDIDDelay.Value = ParameterArray_GC2112_R40(38, 0)
			DigitalInputs.cbDIESource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(39, 0), 31)
			DigitalInputs.cbDIEPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(40, 0), 166)
			DigitalInputs.cbDIEAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(41, 0), 159)
			DigitalInputs.cbDIEActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(42, 0), 55)
			DigitalInputs.udDIEDelay.Value = ParameterArray_GC2112_R40(43, 0)
			DigitalInputs.cbDI2FSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(44, 0), 31)
			DigitalInputs.cbDI2FPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(45, 0), 166)
			DigitalInputs.cbDI2FAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(46, 0), 159)
			DigitalInputs.cbDI2FActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(47, 0), 55)
			DigitalInputs.udDI2FDelay.Value = ParameterArray_GC2112_R40(48, 0)
			DigitalInputs.cbDI2GSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(49, 0), 31)
			DigitalInputs.cbDI2GPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(50, 0), 166)
			DigitalInputs.cbDI2GAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(51, 0), 159)
			DigitalInputs.cbDI2GActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(52, 0), 55)
			DigitalInputs.udDI2GDelay.Value = ParameterArray_GC2112_R40(53, 0)
			DigitalInputs.cbDI2HSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(54, 0), 31)
			DigitalInputs.cbDI2HPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(55, 0), 166)
			DigitalInputs.cbDI2HAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(56, 0), 159)
			DigitalInputs.cbDI2HActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(57, 0), 55)
			DigitalInputs.udDI2HDelay.Value = ParameterArray_GC2112_R40(58, 0)
			DigitalInputs.cbDI2ISource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(59, 0), 31)
			DigitalInputs.cbDI2IPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(60, 0), 166)
			DigitalInputs.cbDI2IAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(61, 0), 159)
			DigitalInputs.cbDI2IActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(62, 0), 55)
			DigitalInputs.udDI2IDelay.Value = ParameterArray_GC2112_R40(63, 0)
			
			' Each analog sensor block starts with a source or sensor-selection row, followed by a
			' digital-input group with the same five-row layout. The LOP resistive block covers
			' rows 64–74, and its calibration points fill rows 75–94 in the loop below.
			InputSensorCalib.cbAnalogLOPResSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(64, 0), 65)
			InputSensorCalib.cbLOPResistiveDISource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(65, 0), 31)
			InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(66, 0), 166)
			InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(67, 0), 159)
			InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(68, 0), 55)
			InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC2112_R40(69, 0)
			InputSensorCalib.chLOPShutDownEnable.CheckState = ParameterArray_GC2112_R40(70, 0)
			' The shutdown and warning thresholds (rows 71 and 73) each carry their own divisor,
			' so two thresholds on one sensor can be scaled differently.
			InputSensorCalib.udLOPShutDownThreshold.Value = ParameterArray_GC2112_R40(71, 0) / ParameterArray_GC2112_R40(71, 5)
			InputSensorCalib.chLOPLevelWarningEnable.CheckState = ParameterArray_GC2112_R40(72, 0)
			InputSensorCalib.udLOPWarningThreshold.Value = ParameterArray_GC2112_R40(73, 0) / ParameterArray_GC2112_R40(73, 5)
			InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(74, 0), 153)
			
			' The FLS block covers rows 95–108. Row 109 is not read here, and the FLS calibration
			' pairs start at row 110.
			InputSensorCalib.cbAnalogFLSSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(95, 0), 67)
			InputSensorCalib.cbDIHSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(96, 0), 31)
			InputSensorCalib.cbDIHPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(97, 0), 166)
			InputSensorCalib.cbDIHAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(98, 0), 159)
			InputSensorCalib.cbDIHActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(99, 0), 55)
			InputSensorCalib.udDIHDelay.Value = ParameterArray_GC2112_R40(100, 0)
			InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArray_GC2112_R40(101, 0)
			InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC2112_R40(102, 0) / ParameterArray_GC2112_R40(102, 5)
			InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArray_GC2112_R40(103, 0)
			InputSensorCalib.udFuelNotThresh.Value = ParameterArray_GC2112_R40(104, 0) / ParameterArray_GC2112_R40(104, 5)
			' Capacity, theft threshold and consumption are each divided by their own column-5
			' divisor, just as the thresholds are.
			InputSensorCalib.udFuelCap.Value = ParameterArray_GC2112_R40(105, 0) / ParameterArray_GC2112_R40(105, 5)
			InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC2112_R40(106, 0)
			InputSensorCalib.udFuelTheftTh.Value = ParameterArray_GC2112_R40(107, 0) / ParameterArray_GC2112_R40(107, 5)
			InputSensorCalib.udFuelConsumptn.Value = ParameterArray_GC2112_R40(108, 0) / ParameterArray_GC2112_R40(108, 5)
			
			' Rows 130–138 hold the Hwt / engine-temperature settings. The table for this sensor
			' (tbETx/tbETy) is read from rows 139–158 in the loop.
			InputSensorCalib.cbAnalogHwtSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(130, 0), 68)
			InputSensorCalib.cbEngineTempDISource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(131, 0), 31)
			InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(132, 0), 166)
			InputSensorCalib.cbEngineTempDIAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(133, 0), 159)
			InputSensorCalib.cbEngineTempDIActivation.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(134, 0), 55)
			InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC2112_R40(135, 0)
			InputSensorCalib.cbTempAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(136, 0), 153)
			InputSensorCalib.udTempThres.Value = ParameterArray_GC2112_R40(137, 0) / ParameterArray_GC2112_R40(137, 5)
			InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC2112_R40(138, 0)
			
			' S1 uses rows 159–169, and its table occupies rows 170–189.
			InputSensorCalib.cbS1SensorSelection.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(159, 0), 75)
			InputSensorCalib.cbDIMSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(160, 0), 31)
			InputSensorCalib.cbDIMPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(161, 0), 166)
			InputSensorCalib.cbDIMAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(162, 0), 159)
			InputSensorCalib.cbDIMActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(163, 0), 55)
			InputSensorCalib.udDIMDelay.Value = ParameterArray_GC2112_R40(164, 0)
			InputSensorCalib.udS1ShelterHighThreshold.Value = ParameterArray_GC2112_R40(165, 0) / ParameterArray_GC2112_R40(165, 5)
			InputSensorCalib.udS1ShelterLowThreshold.Value = ParameterArray_GC2112_R40(166, 0) / ParameterArray_GC2112_R40(166, 5)
			InputSensorCalib.udS1ShelterMonitoringDelay.Value = ParameterArray_GC2112_R40(167, 0) / ParameterArray_GC2112_R40(167, 5)
			InputSensorCalib.udS1ShelterDGRunDuration.Value = ParameterArray_GC2112_R40(168, 0) / ParameterArray_GC2112_R40(168, 5)
			InputSensorCalib.chS1ShelterNotification.CheckState = ParameterArray_GC2112_R40(169, 0)
			
			' S2 uses rows 190–199, and its table occupies rows 200–219.
			InputSensorCalib.cbS2SensorSelection.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(190, 0), 63)
			InputSensorCalib.cbDINSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(191, 0), 31)
			InputSensorCalib.cbDINPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(192, 0), 166)
			InputSensorCalib.cbDINAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(193, 0), 159)
			InputSensorCalib.cbDINActiv.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(194, 0), 55)
			InputSensorCalib.udDINDelay.Value = ParameterArray_GC2112_R40(195, 0)
			InputSensorCalib.cbS2Action.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(196, 0), 154)
			InputSensorCalib.udS2Threshold.Value = ParameterArray_GC2112_R40(197, 0) / ParameterArray_GC2112_R40(197, 5)
			InputSensorCalib.cbS2ThresholdType.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(198, 0), 203)
			InputSensorCalib.chS2CktAlarm.CheckState = ParameterArray_GC2112_R40(199, 0)
			
			' The LOP current block uses rows 220–230, and its table occupies rows 231–250.
			InputSensorCalib.cbLOPCurrSelectn.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(220, 0), 64)
			InputSensorCalib.cbDIOSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(221, 0), 31)
			InputSensorCalib.cbDIOPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(222, 0), 166)
			InputSensorCalib.cbDIOAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(223, 0), 159)
			InputSensorCalib.cbDIOActivation.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(224, 0), 55)
			InputSensorCalib.udDIODelay.Value = ParameterArray_GC2112_R40(225, 0)
			InputSensorCalib.chLOPCurShtEn.CheckState = ParameterArray_GC2112_R40(226, 0)
			InputSensorCalib.udLOPCurShtThresh.Value = ParameterArray_GC2112_R40(227, 0) / ParameterArray_GC2112_R40(227, 5)
			InputSensorCalib.chLOPCurWarnEn.CheckState = ParameterArray_GC2112_R40(228, 0)
			InputSensorCalib.udLOPCurWarnThresh.Value = ParameterArray_GC2112_R40(229, 0) / ParameterArray_GC2112_R40(229, 5)
			InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(230, 0), 161)
			
			' S4 closes the sensor section at rows 251–256 and has no calibration table in the
			' loop.
			InputSensorCalib.cbS4SensorSelection.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(251, 0), 74)
			InputSensorCalib.cbS4DigitalInputSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(252, 0), 31)
			InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(253, 0), 166)
			InputSensorCalib.cbS4DigitalInputAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(254, 0), 159)
			InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(255, 0), 55)
			InputSensorCalib.udS4DigitalInputDelay.Value = ParameterArray_GC2112_R40(256, 0)

            ' Each sensor table has ten x/y points stored interleaved: point i has x at row
            ' base+2i and y at row base+2i+1. For the LOP table with i = 3, x is at row 81 and y
            ' at row 82. Each tb…x and tb…y control array must hold at least ten text boxes.
            For i As Integer = 0 To 9								'set the Calibration 
                ' x values are shown as the raw stored integer, with no divisor.
                InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC2112_R40(75 + (2 * i), 0).ToString()
                ' y values for the LOP, FLS, S2 and LOP-current tables are divided by their
                ' column-5 divisor before being converted to text.
                InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC2112_R40(76 + (2 * i), 0) / ParameterArray_GC2112_R40(76 + (2 * i), 5)).ToString()
                InputSensorCalib.tbETx(i).Text = ParameterArray_GC2112_R40(139 + (2 * i), 0).ToString()
                ' Temperature y values are shown as the stored value minus 273, so a stored 298
                ' displays as 25. No divisor is applied.
                InputSensorCalib.tbETy(i).Text = (ParameterArray_GC2112_R40(140 + (2 * i), 0) - 273).ToString()
                InputSensorCalib.tbFLSx(i).Text = ParameterArray_GC2112_R40(110 + (2 * i), 0).ToString()
                InputSensorCalib.tbFLSy(i).Text = (ParameterArray_GC2112_R40(111 + (2 * i), 0) / ParameterArray_GC2112_R40(111 + (2 * i), 5)).ToString()
                InputSensorCalib.tbS1x(i).Text = ParameterArray_GC2112_R40(170 + (2 * i), 0).ToString()
                InputSensorCalib.tbS1y(i).Text = (ParameterArray_GC2112_R40(171 + (2 * i), 0) - 273).ToString()
                InputSensorCalib.tbS2x(i).Text = ParameterArray_GC2112_R40(200 + (2 * i), 0).ToString()
                InputSensorCalib.tbS2y(i).Text = (ParameterArray_GC2112_R40(201 + (2 * i), 0) / ParameterArray_GC2112_R40(201 + (2 * i), 5)).ToString()
                InputSensorCalib.tbLOPCurrx(i).Text = ParameterArray_GC2112_R40(231 + (2 * i), 0).ToString()
                InputSensorCalib.tbLOPCurry(i).Text = (ParameterArray_GC2112_R40(232 + (2 * i), 0) / ParameterArray_GC2112_R40(232 + (2 * i), 5)).ToString()
            Next
			
			' Outputs A to G are stored as interleaved pairs, with the source on the odd row and
			' the polarity on the following even row. Output A uses rows 257/258 and output G uses
			' rows 269/270. All sources are loaded first, then all polarities.
			frmOutputs.cbDOASource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(257, 0), 127)
			frmOutputs.cbDOBSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(259, 0), 127)
			frmOutputs.cbDOCSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(261, 0), 127)
			frmOutputs.cbDODSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(263, 0), 127)
			frmOutputs.cbDOESource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(265, 0), 127)
			frmOutputs.cbDOFSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(267, 0), 127)
			frmOutputs.cbDOGSource.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(269, 0), 127)
			
			frmOutputs.cbDOAPol.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(258, 0), 167)
			frmOutputs.cbDOBPol.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(260, 0), 167)
			frmOutputs.cbDOCPol.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(262, 0), 167)
			frmOutputs.cbDODPol.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(264, 0), 167)
			frmOutputs.cbDOEPol.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(266, 0), 167)
			frmOutputs.cbDOFPol.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(268, 0), 167)
			frmOutputs.cbDOGPol.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(270, 0), 167)
			
			' Timer rows 271–288 are all scaled by column 5.
			frmTimers.udCrankTime.Value = ParameterArray_GC2112_R40(271, 0) / ParameterArray_GC2112_R40(271, 5)
			frmTimers.udCrankRest.Value = ParameterArray_GC2112_R40(272, 0) / ParameterArray_GC2112_R40(272, 5)
			frmTimers.udManStartDelay.Value = ParameterArray_GC2112_R40(273, 0) / ParameterArray_GC2112_R40(273, 5)
			frmTimers.udAutoStartDelay.Value = ParameterArray_GC2112_R40(274, 0) / ParameterArray_GC2112_R40(274, 5)
			frmTimers.udMonOn.Value = ParameterArray_GC2112_R40(275, 0) / ParameterArray_GC2112_R40(275, 5)
			frmTimers.udMainsTrans.Value = ParameterArray_GC2112_R40(276, 0) / ParameterArray_GC2112_R40(276, 5)
			frmTimers.udGenTrans.Value = ParameterArray_GC2112_R40(277, 0) / ParameterArray_GC2112_R40(277, 5)
			frmTimers.udWarmUpDelay.Value = ParameterArray_GC2112_R40(278, 0) / ParameterArray_GC2112_R40(278, 5)
			frmTimers.udReturnDelay.Value = ParameterArray_GC2112_R40(279, 0) / ParameterArray_GC2112_R40(279, 5)
			frmTimers.udCoolTime.Value = ParameterArray_GC2112_R40(280, 0) / ParameterArray_GC2112_R40(280, 5)
			' udStopSol reads row 282 and udFailStop reads row 281, the reverse of the order of
			' these two lines.
			frmTimers.udStopSol.Value = ParameterArray_GC2112_R40(282, 0) / ParameterArray_GC2112_R40(282, 5)
			frmTimers.udFailStop.Value = ParameterArray_GC2112_R40(281, 0) / ParameterArray_GC2112_R40(281, 5)
			frmTimers.udTransTime.Value = ParameterArray_GC2112_R40(283, 0) / ParameterArray_GC2112_R40(283, 5)
			frmTimers.udPowerSave.Value = ParameterArray_GC2112_R40(284, 0) / ParameterArray_GC2112_R40(284, 5)
			frmTimers.udPageDisplay.Value = ParameterArray_GC2112_R40(285, 0) / ParameterArray_GC2112_R40(285, 5)
			frmTimers.udDeepSleep.Value = ParameterArray_GC2112_R40(286, 0) / ParameterArray_GC2112_R40(286, 5)
			frmTimers.udAudAlarm.Value = ParameterArray_GC2112_R40(287, 0) / ParameterArray_GC2112_R40(287, 5)
			frmTimers.udTestMode.Value = ParameterArray_GC2112_R40(288, 0) / ParameterArray_GC2112_R40(288, 5)
			
			' One row holds the flag for both radio buttons: any non-zero value checks Yes and
			' zero checks No. Both buttons are set explicitly, so the pair stays consistent
			' however they are grouped.
			frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(ParameterArray_GC2112_R40(289, 0))
			frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(ParameterArray_GC2112_R40(289, 0))
			' The stored number is used directly as the list index instead of going through
			' getstringfromInteger. It must lie between -1 and the item count minus one, or
			' SelectedIndex throws.
			frmGenerator.cbPoles.SelectedIndex = ParameterArray_GC2112_R40(290, 0)
			frmGenerator.cbACSys.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(291, 0), 194)
			frmGenerator.udLoadVolt.Value = ParameterArray_GC2112_R40(292, 0) / ParameterArray_GC2112_R40(292, 5)
			frmGenerator.udLoadFreq.Value = ParameterArray_GC2112_R40(293, 0) / ParameterArray_GC2112_R40(293, 5)
			frmGenerator.chAltPhRevDetection.CheckState = ParameterArray_GC2112_R40(294, 0)
			frmGenerator.cbDGPhaseRotAct.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(295, 0), 154)
			frmGenerator.cbLMAutoLoadTfr.CheckState = ParameterArray_GC2112_R40(296, 0)
			frmGenerator.chAltWaveDetection.CheckState = ParameterArray_GC2112_R40(297, 0)
			' The voltage and frequency limits are stored as a shutdown enable/threshold pair
			' followed by a warning pair: under-voltage at rows 298–301, over-voltage at 302–305,
			' under-frequency at 306–309 and over-frequency at 310–313. The lines here set both
			' shutdowns before the warnings.
			frmGenerator.chUVShut.CheckState = ParameterArray_GC2112_R40(298, 0)
			frmGenerator.udUVShutTh.Value = ParameterArray_GC2112_R40(299, 0) / ParameterArray_GC2112_R40(299, 5)
			frmGenerator.chOVShut.CheckState = ParameterArray_GC2112_R40(302, 0)
			frmGenerator.udOVShutTh.Value = ParameterArray_GC2112_R40(303, 0) / ParameterArray_GC2112_R40(303, 5)
			frmGenerator.chUVWar.CheckState = ParameterArray_GC2112_R40(300, 0)
			frmGenerator.udUVWarTh.Value = ParameterArray_GC2112_R40(301, 0) / ParameterArray_GC2112_R40(301, 5)
			frmGenerator.chOVWar.CheckState = ParameterArray_GC2112_R40(304, 0)
			frmGenerator.udOVWarTh.Value = ParameterArray_GC2112_R40(305, 0) / ParameterArray_GC2112_R40(305, 5)
			frmGenerator.chUFShut.CheckState = ParameterArray_GC2112_R40(306, 0)
			frmGenerator.udUFShutTh.Value = ParameterArray_GC2112_R40(307, 0) / ParameterArray_GC2112_R40(307, 5)
			frmGenerator.chOFShut.CheckState = ParameterArray_GC2112_R40(310, 0)
			frmGenerator.udOFShutTh.Value = ParameterArray_GC2112_R40(311, 0) / ParameterArray_GC2112_R40(311, 5)
			frmGenerator.chUFWar.CheckState = ParameterArray_GC2112_R40(308, 0)
			frmGenerator.udUFWarTh.Value = ParameterArray_GC2112_R40(309, 0) / ParameterArray_GC2112_R40(309, 5)
			frmGenerator.chOFWar.CheckState = ParameterArray_GC2112_R40(312, 0)
			frmGenerator.udOFWarTh.Value = ParameterArray_GC2112_R40(313, 0) / ParameterArray_GC2112_R40(313, 5)
			frmGenerator.udCTPri.Value = ParameterArray_GC2112_R40(314, 0) / ParameterArray_GC2112_R40(314, 5)
			frmGenerator.cbOCAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(315, 0), 154)
			frmGenerator.udOCTh.Value = ParameterArray_GC2112_R40(316, 0) / ParameterArray_GC2112_R40(316, 5)
			frmGenerator.udOCDelay.Value = ParameterArray_GC2112_R40(317, 0) / ParameterArray_GC2112_R40(317, 5)
			frmGenerator.udCTCalibFac.Value = ParameterArray_GC2112_R40(318, 0) / ParameterArray_GC2112_R40(318, 5)
			frmGenerator.cbCTLocation.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(319, 0), 169)
			frmGenerator.chFanCurrMonEnable.CheckState = ParameterArray_GC2112_R40(320, 0)
			frmGenerator.udFanCtRatio.Value = ParameterArray_GC2112_R40(321, 0) / ParameterArray_GC2112_R40(321, 5)
			' For the fan current limits, the action sits on the row after its threshold: the high
			' threshold is row 322 with its action at 323, and the low threshold is row 324 with
			' its action at 325.
			frmGenerator.cbFanHighAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(323, 0), 159)
			frmGenerator.udFanHighThreshold.Value = ParameterArray_GC2112_R40(322, 0) / ParameterArray_GC2112_R40(322, 5)
			frmGenerator.cbFanLowAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(325, 0), 159)
			frmGenerator.udFanLowThreshold.Value = ParameterArray_GC2112_R40(324, 0) / ParameterArray_GC2112_R40(324, 5)
			frmGenerator.udFanCurrDelay.Value = ParameterArray_GC2112_R40(326, 0) / ParameterArray_GC2112_R40(326, 5)
			frmGenerator.udGenRate.Value = ParameterArray_GC2112_R40(327, 0) / ParameterArray_GC2112_R40(327, 5)
			frmGenerator.cbOLAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(328, 0), 154)
			frmGenerator.udLoadMonTh.Value = ParameterArray_GC2112_R40(329, 0) / ParameterArray_GC2112_R40(329, 5)
			frmGenerator.udOLDelay.Value = ParameterArray_GC2112_R40(330, 0) / ParameterArray_GC2112_R40(330, 5)
			frmGenerator.cbLoadUnbalAction1.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(331, 0), 154)
			frmGenerator.udLoadUnbalTh1.Value = ParameterArray_GC2112_R40(332, 0) / ParameterArray_GC2112_R40(332, 5)
			frmGenerator.udLoadUnbalDelay1.Value = ParameterArray_GC2112_R40(333, 0) / ParameterArray_GC2112_R40(333, 5)
			frmGenerator.udUnbalLoadActThresh.Value = ParameterArray_GC2112_R40(334, 0) / ParameterArray_GC2112_R40(334, 5)
			
			' The mains settings occupy rows 335–351, and each trip/return pair is scaled by its
			' own divisor.
			frmMains.chMainsMonEn.CheckState = ParameterArray_GC2112_R40(335, 0)
			' This list uses the same second argument (194) as cbACSys on the generator form.
			frmMains.cbMainsSys11.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(336, 0), 194)
			frmMains.cbMainsPhRevDetection.CheckState = ParameterArray_GC2112_R40(337, 0)
			frmMains.cbMainsPhaseRotAct.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(338, 0), 156)
			frmMains.chMainsPartialHealthyDetect.CheckState = ParameterArray_GC2112_R40(339, 0)
			frmMains.chUVEnable.CheckState = ParameterArray_GC2112_R40(340, 0)
			frmMains.udUVTrip.Value = ParameterArray_GC2112_R40(341, 0) / ParameterArray_GC2112_R40(341, 5)
			frmMains.udUVReturn.Value = ParameterArray_GC2112_R40(342, 0) / ParameterArray_GC2112_R40(342, 5)
			frmMains.chOVEnable.CheckState = ParameterArray_GC2112_R40(343, 0)
			frmMains.udOVTrip.Value = ParameterArray_GC2112_R40(344, 0) / ParameterArray_GC2112_R40(344, 5)
			frmMains.udOVReturn.Value = ParameterArray_GC2112_R40(345, 0) / ParameterArray_GC2112_R40(345, 5)
			frmMains.chUFEnable.CheckState = ParameterArray_GC2112_R40(346, 0)
			frmMains.udUFTrip.Value = ParameterArray_GC2112_R40(347, 0) / ParameterArray_GC2112_R40(347, 5)
			frmMains.udUFReturn.Value = ParameterArray_GC2112_R40(348, 0) / ParameterArray_GC2112_R40(348, 5)
			frmMains.chOFEnable.CheckState = ParameterArray_GC2112_R40(349, 0)
			frmMains.udOFTrip.Value = ParameterArray_GC2112_R40(350, 0) / ParameterArray_GC2112_R40(350, 5)
			frmMains.udOFReturn.Value = ParameterArray_GC2112_R40(351, 0) / ParameterArray_GC2112_R40(351, 5)
			
			' The engine settings run from row 352 to row 383. Most numeric ones are scaled, but
			' the PH time and temperature at rows 380 and 382 are copied unscaled.
			frmEngine.udStartAttempts.Value = ParameterArray_GC2112_R40(352, 0) / ParameterArray_GC2112_R40(352, 5)
			frmEngine.chDisOil.CheckState = ParameterArray_GC2112_R40(353, 0)
			frmEngine.udDisOilTh.Value = ParameterArray_GC2112_R40(354, 0) / ParameterArray_GC2112_R40(354, 5)
			frmEngine.chPresMonStartSwitch.CheckState = ParameterArray_GC2112_R40(355, 0)
			frmEngine.chPresMonStartSensor.CheckState = ParameterArray_GC2112_R40(356, 0)
			frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC2112_R40(357, 0)
			frmEngine.udPresTranTime.Value = ParameterArray_GC2112_R40(358, 0) / ParameterArray_GC2112_R40(358, 5)
			frmEngine.udDisFreq.Value = ParameterArray_GC2112_R40(359, 0) / ParameterArray_GC2112_R40(359, 5)
			frmEngine.udDisSpeed.Value = ParameterArray_GC2112_R40(360, 0) / ParameterArray_GC2112_R40(360, 5)
			frmEngine.cbChrgAltVolten.CheckState = ParameterArray_GC2112_R40(361, 0)
			frmEngine.udChrgAltVoltThresh.Value = ParameterArray_GC2112_R40(362, 0) / ParameterArray_GC2112_R40(362, 5)
			frmEngine.cbEngineSpeed.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(363, 0), 175)
			frmEngine.udTeeth.Value = ParameterArray_GC2112_R40(364, 0) / ParameterArray_GC2112_R40(364, 5)
			frmEngine.chUSShut.CheckState = ParameterArray_GC2112_R40(365, 0)
			frmEngine.udUSShutTh.Value = ParameterArray_GC2112_R40(366, 0) / ParameterArray_GC2112_R40(366, 5)
			frmEngine.udUSShutDelay.Value = ParameterArray_GC2112_R40(367, 0) / ParameterArray_GC2112_R40(367, 5)
			frmEngine.udOSShutTh.Value = ParameterArray_GC2112_R40(368, 0) / ParameterArray_GC2112_R40(368, 5)
			frmEngine.udOSShutDelay.Value = ParameterArray_GC2112_R40(369, 0) / ParameterArray_GC2112_R40(369, 5)
			frmEngine.udOvrSpdLmit2.Value = ParameterArray_GC2112_R40(370, 0) / ParameterArray_GC2112_R40(370, 5)
			frmEngine.cbLowBatAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(371, 0), 159)
			frmEngine.udLowBatTh.Value = ParameterArray_GC2112_R40(372, 0) / ParameterArray_GC2112_R40(372, 5)
			frmEngine.udLowBatDelay.Value = ParameterArray_GC2112_R40(373, 0) / ParameterArray_GC2112_R40(373, 5)
			frmEngine.cbHighBatAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(374, 0), 159)
			frmEngine.udHighBatTh.Value = ParameterArray_GC2112_R40(375, 0) / ParameterArray_GC2112_R40(375, 5)
			frmEngine.udHighBatDelay.Value = ParameterArray_GC2112_R40(376, 0) / ParameterArray_GC2112_R40(376, 5)
			frmEngine.cbCAAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(377, 0), 159)
			frmEngine.udCAFailTh.Value = ParameterArray_GC2112_R40(378, 0) / ParameterArray_GC2112_R40(378, 5)
			frmEngine.udCADelay.Value = ParameterArray_GC2112_R40(379, 0) / ParameterArray_GC2112_R40(379, 5)
			frmEngine.udPHTime.Value = ParameterArray_GC2112_R40(380, 0)
			frmEngine.chPHTempEn.CheckState = ParameterArray_GC2112_R40(381, 0)
			frmEngine.udPHTemp.Value = ParameterArray_GC2112_R40(382, 0)
			frmEngine.chAmbienttemp.CheckState = ParameterArray_GC2112_R40(383, 0)
			
			' A format provider with a day-first short pattern makes the assembled text parse as
			' day, then month, then year, independent of the machine's culture settings.
			Dim DateFormatInfo As New System.Globalization.DateTimeFormatInfo
			DateFormatInfo.ShortDatePattern = "dd/MM/yyyy"
			DateFormatInfo.DateSeparator = "/"
			
			' Rows 386, 387 and 388 are joined into day/month/year text in that order.
			date_string = CStr(ParameterArray_GC2112_R40(386, 0)) & "/" & CStr(ParameterArray_GC2112_R40(387, 0)) & "/" & CStr(ParameterArray_GC2112_R40(388, 0))
			' The action and the hours value are applied before the date, so a failure parsing the
			' date leaves both of them set but the date picker unchanged.
			frmMaintenance.cbMnanceAction.SelectedItem = getstringfromInteger(ParameterArray_GC2112_R40(384, 0), 155)
			frmMaintenance.udMnanceHrsValue.Value = ParameterArray_GC2112_R40(385, 0) / ParameterArray_GC2112_R40(385, 5)
			' A day, month and year that do not form a real date, such as month 13 or day 31 in a
			' 30-day month, make the conversion throw FormatException, and the function returns
			' False.
			frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(date_string, DateFormatInfo)
			
			' Aux_Inputs_Strings holds the display names: indices 0–8 go to digital inputs A to
			' 2I, 9–16 to the names on the sensor form, and 17 to the profile id. TrimEnd drops
			' trailing white space. A Nothing entry throws on ToString and ends the fill.
			DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString().TrimEnd()
			DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString().TrimEnd()
			DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString().TrimEnd()
			DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString().TrimEnd()
			DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString().TrimEnd()
			DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString().TrimEnd()
			DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString().TrimEnd()
			DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString().TrimEnd()
			DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString().TrimEnd()
			
			' Names 9–16 label the digital-input groups on the sensor calibration form, in the
			' order shown.
			InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString().TrimEnd()
			InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString().TrimEnd()
			InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString().TrimEnd()
			InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString().TrimEnd()
			InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString().TrimEnd()
			InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString().TrimEnd()
			InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString().TrimEnd()
			InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString().TrimEnd()
			
			' This replaces the profile id written from the dataset at the start. It is the final
			' assignment, so reaching it means every earlier control was filled.
			frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString().TrimEnd()
			
			
		Catch Exception As Exception
			' The exception is neither logged nor rethrown, so callers see only False and the
			' controls keep whatever was assigned up to the failure.
			Return False
		End Try
		
		' This line is reached only when every assignment above completed without throwing.
		Return True
		
	End Function
	
End Module
