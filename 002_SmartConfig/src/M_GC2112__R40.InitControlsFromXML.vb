' Fills the configuration forms from a settings table loaded earlier. Every value comes from one
' column (aux_XMLColumn) of the first table in frmMain.FileSavingDataSet, at a row found by adding
' a fixed offset to the base index aux_ArrayValue. Numeric rows are divided by the factor stored
' at the same index of ParameterArray_GC2112_R40 under ParameterArrayRange. Coded rows are turned
' into item text through GetStringFromInteger, and 0/1 flags go straight into check boxes. The
' targets are frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator,
' frmMains, frmEngine and frmMaintenance. The caller must set aux_ArrayValue, aux_XMLColumn and
' the table before calling, and it learns only through the Boolean result whether every row was
' applied.
Partial Module M_GC2112__R40
    ''' <summary>
    ''' Writes rows in a fixed layout relative to aux_ArrayValue into the controls, one after
    ''' another. It returns True once all of them are written and False as soon as any read,
    ''' conversion or assignment throws. The offsets are not read in ascending order. The sensor
    ''' sections jump ahead (to 94, 129, 158, 189, 219, 250), and the calibration loop goes back to
    ''' the twenty-row tables that lie between them, so any new row has to be placed at its exact
    ''' offset rather than appended after the last one read. Cells come back as Object, and the
    ''' arithmetic and assignments depend on VB's late-bound conversions.
    ''' </summary>
    Public Function InitControlsFromXML_GC2112_R40() As Boolean

        ' One Try covers the whole load, so a single bad row stops every assignment after it.
        ' Controls already written keep the new values and the rest keep what they showed before,
        ' because nothing is rolled back.
        Try
            'Param 1
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue).Item(aux_XMLColumn), 193)    'Power ON mode                      (switch into the selected mode after ECU start-up )
            'Param 2
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 1).Item(aux_XMLColumn)
            'Param 3
            frmModule.udContrast.Value = Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 2).Item(aux_XMLColumn)) / ParameterArray_GC2112_R40(aux_ArrayValue + 2, ParameterArrayRange)))
            'Param 4
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 3).Item(aux_XMLColumn)
            'Param 5
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 4).Item(aux_XMLColumn), 182)
            ' The slave address is the sixth row of the module block (offset 5). Convert.ToUInt16
            ' rounds the quotient to the nearest whole number with halves going to the even
            ' neighbour, so 2.5 becomes 2 and 3.5 becomes 4. A negative result or one above 65535
            ' throws OverflowException. Text is assigned rather than Value, so the rounded number
            ' goes in as its decimal string.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 5).Item(aux_XMLColumn)) / ParameterArray_GC2112_R40(aux_ArrayValue + 5, ParameterArrayRange))
            'Param 6
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 6).Item(aux_XMLColumn), 184)
            'Parap 7
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 7).Item(aux_XMLColumn), 198)
            'Param 8
            frmModule.chBtsEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 8).Item(aux_XMLColumn)
            'Param 9
            frmModule.udBtsTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 9).Item(aux_XMLColumn)) / ParameterArray_GC2112_R40(aux_ArrayValue + 9, ParameterArrayRange)
            'Param 10
            frmModule.udBtsDelay.Value = Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 10).Item(aux_XMLColumn)) / ParameterArray_GC2112_R40(aux_ArrayValue + 10, ParameterArrayRange)))
            'Param 11
            frmModule.udBtsDGDuratn.Value = Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 11).Item(aux_XMLColumn)) / ParameterArray_GC2112_R40(aux_ArrayValue + 11, ParameterArrayRange)))
            'Param 12
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 12).Item(aux_XMLColumn)
            'Param 13
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 13).Item(aux_XMLColumn)) / ParameterArray_GC2112_R40(aux_ArrayValue + 13, ParameterArrayRange))
            'Param 14
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 14).Item(aux_XMLColumn)) / ParameterArray_GC2112_R40(aux_ArrayValue + 14, ParameterArrayRange))
            'Param 15
            frmModule.chNightModeEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 15).Item(aux_XMLColumn)
            'Param 16
            NightModeStartTime = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 16).Item(aux_XMLColumn)
            ' The start time is stored as one number with the hour in the hundreds. For an
            ' integral value, integer division by 100 keeps the hour, so a stored 2130 gives 21.
            NightModeStartHour = NightModeStartTime \ 100
            ' Mod 100 keeps the last two digits as minutes, so 2130 gives 30. Nothing limits the
            ' result to 0..59: a stored 1275 gives 75.
            NightModeStartMin = NightModeStartTime Mod 100
            ' Only the time of day is carried, so the picker is set to midnight of the current day
            ' plus the two parts. Extra minutes carry into the next hour (1275 shows as 13:15),
            ' and an hour of 24 or more moves the value into a later day.
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            'Param 17
            frmModule.udNIghtModeOffDuration.Value = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 17).Item(aux_XMLColumn)

            'Param 18 - Inputs DIA
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 18).Item(aux_XMLColumn), 31)
            ' Each digital input takes five consecutive rows in the order source, polarity,
            ' action, activation, delay, which for DIA are offsets 18 to 22. Rows of the same kind
            ' always pass the same second argument to GetStringFromInteger: every input source 31,
            ' every input polarity 166, every input action 159 and every activation 55.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 19).Item(aux_XMLColumn), 166)
            ' The action code for DIA is at offset 20. SelectedItem finds its entry by comparing
            ' item values, so the text returned must equal one of the combo box's items exactly,
            ' and renaming an item without changing what the lookup returns breaks the match.
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 20).Item(aux_XMLColumn), 159)
            ' The activation code for DIA is at offset 21, the fourth row of its block.
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 21).Item(aux_XMLColumn), 55)
            ' The delay is the raw value divided by the factor at the same index; a stored 50 with
            ' a factor of 10 sets 5. CDbl wraps the late-bound division of the Object cell. A
            ' result outside the up-down's Minimum..Maximum raises ArgumentOutOfRangeException,
            ' which ends the load with False.
            DigitalInputs.udDIADelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 22).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 22, ParameterArrayRange))

            'Param 19 - Inputs DIB
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 23).Item(aux_XMLColumn), 31)
            ' DIB follows five rows after DIA, at offsets 23 to 27, with polarity at 24.
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 24).Item(aux_XMLColumn), 166)
            ' DIB's action code is at offset 25.
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 25).Item(aux_XMLColumn), 159)
            ' DIB's activation code is at offset 26.
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 26).Item(aux_XMLColumn), 55)
            ' DIB's delay is at offset 27 and is divided by the factor stored at index
            ' aux_ArrayValue + 27. Every scaled value in this method pairs its row index with the
            ' same factor index in this way.
            DigitalInputs.udDIBDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 27).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 27, ParameterArrayRange))

            'Param 20 - Inputs DIC
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 28).Item(aux_XMLColumn), 31)
            ' DIC starts at 18 + 5 × 2 = 28, because each input's block begins at base 18 plus
            ' five times its position. Its polarity is therefore at 29.
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 29).Item(aux_XMLColumn), 166)
            ' DIC's action code is at offset 30.
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 30).Item(aux_XMLColumn), 159)
            ' DIC's activation code is at offset 31.
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 31).Item(aux_XMLColumn), 55)
            ' DIC's delay is at 28 + 4 = 32, the fifth row of its block.
            DigitalInputs.udDICDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 32).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 32, ParameterArrayRange))

            'Param 21 - Inputs DID
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 33).Item(aux_XMLColumn), 31)
            ' DID starts at 18 + 5 × 3 = 33, so its polarity row is 34.
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 34).Item(aux_XMLColumn), 166)
            ' DID's action code is at offset 35.
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 35).Item(aux_XMLColumn), 159)
            ' DID's activation code is at offset 36.
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 36).Item(aux_XMLColumn), 55)
            ' DID's delay is at offset 37. A stored 0 gives 0 whatever the factor. A factor of 0
            ' ends the load with False, because either the division or the conversion of an
            ' infinite or NaN quotient to the up-down's Decimal Value throws.
            DigitalInputs.udDIDDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 37).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 37, ParameterArrayRange))

            'Param 22 - Inputs DIE
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 38).Item(aux_XMLColumn), 31)
            ' DIE, the fifth input, uses offsets 38 to 42, with polarity at 39.
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 39).Item(aux_XMLColumn), 166)
            ' DIE's action code is at offset 40.
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 40).Item(aux_XMLColumn), 159)
            ' DIE's activation code is at offset 41.
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 41).Item(aux_XMLColumn), 55)
            ' DIE's delay is at offset 42.
            DigitalInputs.udDIEDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 42).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 42, ParameterArrayRange))

            'Param 23 - Inputs DI2F
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 43).Item(aux_XMLColumn), 31)
            ' DI2F continues the same five-row stride at offsets 43 to 47, with polarity at 44.
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 44).Item(aux_XMLColumn), 166)
            ' DI2F's action code is at offset 45.
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 45).Item(aux_XMLColumn), 159)
            ' DI2F's activation code is at offset 46.
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 46).Item(aux_XMLColumn), 55)
            ' DI2F's delay is at offset 47.
            DigitalInputs.udDI2FDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 47).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 47, ParameterArrayRange))

            'Param 24 - Inputs DI2G
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 48).Item(aux_XMLColumn), 31)
            ' DI2G uses offsets 48 to 52, with polarity at 49.
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 49).Item(aux_XMLColumn), 166)
            ' DI2G's action code is at offset 50.
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 50).Item(aux_XMLColumn), 159)
            ' DI2G's activation code is at offset 51.
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 51).Item(aux_XMLColumn), 55)
            ' DI2G's delay is at offset 52.
            DigitalInputs.udDI2GDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 52).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 52, ParameterArrayRange))

            'Param 25 - Inputs DI2H
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 53).Item(aux_XMLColumn), 31)
            ' DI2H uses offsets 53 to 57, with polarity at 54.
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 54).Item(aux_XMLColumn), 166)
            ' DI2H's action code is at offset 55.
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 55).Item(aux_XMLColumn), 159)
            ' DI2H's activation code is at offset 56.
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 56).Item(aux_XMLColumn), 55)
            ' DI2H's delay is at offset 57.
            DigitalInputs.udDI2HDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 57).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 57, ParameterArrayRange))

            'Param 26 - Inputs DI2I
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 58).Item(aux_XMLColumn), 31)
            ' DI2I, the ninth input on DigitalInputs, ends this run at offsets 58 to 62, with
            ' polarity at 59. The next row, 63, starts the LOP section on InputSensorCalib.
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 59).Item(aux_XMLColumn), 166)
            ' DI2I's action code is at offset 60.
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 60).Item(aux_XMLColumn), 159)
            ' DI2I's activation code is at offset 61.
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 61).Item(aux_XMLColumn), 55)
            ' DI2I's delay is at offset 62, the last row of the nine-input run.
            DigitalInputs.udDI2IDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 62).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 62, ParameterArrayRange))

            'Param 27 - Inputs Analog LOP
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 63).Item(aux_XMLColumn), 65)
            'Param 28 - Inputs Resistive LOP
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 64).Item(aux_XMLColumn), 31)
            ' The resistive LOP digital input uses the same five-row layout and the same second
            ' arguments as the inputs above, at offsets 64 to 68, with polarity at 65.
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 65).Item(aux_XMLColumn), 166)
            ' The LOP input's action code is at offset 66.
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 66).Item(aux_XMLColumn), 159)
            ' The LOP input's activation code is at offset 67.
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 67).Item(aux_XMLColumn), 55)
            ' The LOP input's delay is at offset 68 and is scaled like the other input delays.
            InputSensorCalib.udLOPResistiveDIDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 68).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 68, ParameterArrayRange))
            'Param 29 - Inputs LOP ShutDown
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 69).Item(aux_XMLColumn)
            ' The shutdown threshold is at offset 70, paired with its enable flag at 69. Flag and
            ' threshold are written independently, so a disabled shutdown still loads its
            ' threshold.
            InputSensorCalib.udLOPShutDownThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 70).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 70, ParameterArrayRange))
            'Param 30 - Inputs LOP level warning
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 71).Item(aux_XMLColumn)
            ' The warning threshold is at offset 72, after its flag at 71. A raw 15 with a factor
            ' of 10 gives 1.5.
            InputSensorCalib.udLOPWarningThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 72).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 72, ParameterArrayRange))
            'Param 31 - INputs LOP - CircuitFaultAction
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 73).Item(aux_XMLColumn), 153)
            'Param 32 - Inputs Analog FLS
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 94).Item(aux_XMLColumn), 67)
            'Param 33 - DIH
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 95).Item(aux_XMLColumn), 31)
            ' DIH repeats the five-row input layout at offsets 95 to 99, right after the FLS
            ' source row at 94. Offsets 74 to 93, between the LOP rows and here, hold the LOP
            ' table that the loop below reads.
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 96).Item(aux_XMLColumn), 166)
            ' DIH's action code is at offset 97.
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 97).Item(aux_XMLColumn), 159)
            ' DIH's activation code is at offset 98.
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 98).Item(aux_XMLColumn), 55)
            ' DIH's delay is at offset 99.
            InputSensorCalib.udDIHDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 99).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 99, ParameterArrayRange))
            'Param 31 - Inputs FLS Shutdown
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 100).Item(aux_XMLColumn)
            ' The fuel shutdown threshold is at offset 101, next to its enable flag at 100.
            InputSensorCalib.udFuelShutThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 101).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 101, ParameterArrayRange))
            'Param 32 - Inputs FLS Warning
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 102).Item(aux_XMLColumn)
            ' The fuel warning threshold is at offset 103, after its flag at 102.
            InputSensorCalib.udFuelNotThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 103).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 103, ParameterArrayRange))
            'Param 33 - Inputs FLS Tank Height
            InputSensorCalib.udFuelCap.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 104).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 104, ParameterArrayRange))
            'Param 34 - Inputs FLS Fluel Theft Alarm
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 105).Item(aux_XMLColumn)
            ' The theft threshold is at offset 106, after its flag at 105. The tank value read
            ' just before it (104) has no flag of its own.
            InputSensorCalib.udFuelTheftTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 106).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 106, ParameterArrayRange))
            'Param 35 - Inputs H22 Consumptn
            InputSensorCalib.udFuelConsumptn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 107).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 107, ParameterArrayRange))
            'Param 36 - Inputs Analog HWT
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 129).Item(aux_XMLColumn), 68)
            'Param 37 - DI3
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 130).Item(aux_XMLColumn), 31)
            ' The engine-temperature digital input uses offsets 130 to 134 in the five-row layout,
            ' directly after the HWT source row at 129.
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 131).Item(aux_XMLColumn), 166)
            ' Its action code is at offset 132.
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 132).Item(aux_XMLColumn), 159)
            ' Its activation code is at offset 133.
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 133).Item(aux_XMLColumn), 55)
            ' Its delay is at offset 134.
            InputSensorCalib.udEngineTempDIDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 134).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 134, ParameterArrayRange))
            'Param 38 - Temp action
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 135).Item(aux_XMLColumn), 153)
            ' The temperature threshold is at offset 136. It follows the action at 135, which
            ' passes the same second argument (153) as the LOP circuit-fault action.
            InputSensorCalib.udTempThres.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 136).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 136, ParameterArrayRange))
            'Param 39 - Temp warning
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 137).Item(aux_XMLColumn)
            'Param 40 - Aux S1 Sensor selection
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 158).Item(aux_XMLColumn), 75)
            'Param 41 - DIM
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 159).Item(aux_XMLColumn), 31)
            ' DIM takes offsets 159 to 163, after the S1 sensor selection at 158, with polarity at
            ' 160.
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 160).Item(aux_XMLColumn), 166)
            ' DIM's action code is at offset 161.
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 161).Item(aux_XMLColumn), 159)
            ' DIM's activation code is at offset 162.
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 162).Item(aux_XMLColumn), 55)
            ' DIM's delay is at offset 163.
            InputSensorCalib.udDIMDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 163).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 163, ParameterArrayRange))
            'Param 42 - Aux S1 Protection Threshold
            InputSensorCalib.udS1ShelterHighThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 164).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 164, ParameterArrayRange))
            ' The S1 high threshold, low threshold, monitoring delay and run duration are four
            ' consecutive scaled rows, 164 to 167. The low threshold at 165 is scaled separately
            ' from the high one, and nothing here compares the two.
            InputSensorCalib.udS1ShelterLowThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 165).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 165, ParameterArrayRange))
            ' The S1 monitoring delay is at offset 166.
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 166).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 166, ParameterArrayRange))
            ' The S1 run duration is at offset 167. The S1 notification flag follows at 168, and
            ' the S1 table at 169 to 188 is read in the loop.
            InputSensorCalib.udS1ShelterDGRunDuration.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 167).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 167, ParameterArrayRange))
            'Param 43 - Aux S1 Protection Notification
            InputSensorCalib.chS1ShelterNotification.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 168).Item(aux_XMLColumn)
            'Param 44 - Aux S2 Sensor selection
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 189).Item(aux_XMLColumn), 63)
            'Param 45 - DIN
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 190).Item(aux_XMLColumn), 31)
            ' DIN takes offsets 190 to 194, after the S2 sensor selection at 189, with polarity at
            ' 191.
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 191).Item(aux_XMLColumn), 166)
            ' DIN's action code is at offset 192.
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 192).Item(aux_XMLColumn), 159)
            ' DIN's activation code is at offset 193.
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 193).Item(aux_XMLColumn), 55)
            ' DIN's delay is at offset 194.
            InputSensorCalib.udDINDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 194).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 194, ParameterArrayRange))
            'Param 46 - Aux S2 Protection Threshold and Action
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 195).Item(aux_XMLColumn), 154)
            ' The S2 threshold is at offset 196, between the action at 195 and the threshold type
            ' at 197.
            InputSensorCalib.udS2Threshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 196).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 196, ParameterArrayRange))
            ' The threshold type at offset 197 is a coded row decoded with its own second argument
            ' (203).
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 197).Item(aux_XMLColumn), 203)
            'Param 47 - Aux S2 Protection Notification
            InputSensorCalib.chS2CktAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 198).Item(aux_XMLColumn)
            'Param 48 - Aux S3 Sensor selection
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 219).Item(aux_XMLColumn), 64)
            'Param 49 - DIO 
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 220).Item(aux_XMLColumn), 31)
            ' DIO takes offsets 220 to 224, after the S3 selection at 219, with polarity at 221.
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 221).Item(aux_XMLColumn), 166)
            ' DIO's action code is at offset 222.
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 222).Item(aux_XMLColumn), 159)
            ' DIO's activation code is at offset 223.
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 223).Item(aux_XMLColumn), 55)
            ' DIO's delay is at offset 224.
            InputSensorCalib.udDIODelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 224).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 224, ParameterArrayRange))
            'Param 50 - Aux S3 Protection Threshold and Action
            InputSensorCalib.chLOPCurShtEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 225).Item(aux_XMLColumn)
            ' The current shutdown threshold is at offset 226, after its enable flag at 225.
            InputSensorCalib.udLOPCurShtThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 226).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 226, ParameterArrayRange))
            ' The warning flag at offset 227 is a bare check-state number like the other flags: 0
            ' unchecks the box and 1 checks it.
            InputSensorCalib.chLOPCurWarnEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 227).Item(aux_XMLColumn)
            ' The current warning threshold is at offset 228. The S3 circuit-fault action follows
            ' at 229, and the S3 table occupies 230 to 249.
            InputSensorCalib.udLOPCurWarnThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 228).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 228, ParameterArrayRange))
            'Param 51 - Aux S3 Protection Notification
            InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 229).Item(aux_XMLColumn), 161)
            'Param 52 - Aux S4 Sensor selecion
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 250).Item(aux_XMLColumn), 74)
            'Param 53 - DI4
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 251).Item(aux_XMLColumn), 31)
            ' The S4 digital input uses offsets 251 to 255, after the S4 selection at 250, with
            ' polarity at 252.
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 252).Item(aux_XMLColumn), 166)
            ' The S4 action code is at offset 253.
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 253).Item(aux_XMLColumn), 159)
            ' The S4 activation code is at offset 254.
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 254).Item(aux_XMLColumn), 55)
            ' The S4 delay at offset 255 is the last row before the output commands begin at 256.
            InputSensorCalib.udS4DigitalInputDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 255).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 255, ParameterArrayRange))
            'Parame 56 - Engine temperature table   (2x10 matrix)
            For i As Integer = 0 To 9

                ' Each calibration table is ten x/y pairs in twenty rows, with x at base + 2i and
                ' y at base + 2i + 1. The engine-temperature table has base 138, so i = 3 reads x
                ' from row 144 and y from row 145. X values are not divided by any factor.
                ' Convert.ToUInt16 rounds them to whole numbers (halves to even), and the UInt16
                ' becomes the text box's string.
                InputSensorCalib.tbETx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 138 + (2 * i)).Item(aux_XMLColumn)))

                ' Y is shifted by 273 instead of being divided, so a stored 373 shows as 100 and a
                ' stored 0 as -273. The Double difference goes into Text as its string form.
                InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 139 + (2 * i)).Item(aux_XMLColumn)) - 273


                'Param 57 - FLS sensor  (2x10)
                InputSensorCalib.tbFLSx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 109 + (2 * i)).Item(aux_XMLColumn)))
                ' The FLS table pairs start at offsets 109 (x) and 110 (y). Y is divided by the
                ' factor at its own row index, so each point can carry a different factor.
                InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 110 + (2 * i)).Item(aux_XMLColumn)) / ParameterArray_GC2112_R40(aux_ArrayValue + 110 + (2 * i), ParameterArrayRange)

                'Param 58 - LOP Sensor selection matrix 2x10
                InputSensorCalib.tbLOPx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 74 + (2 * i)).Item(aux_XMLColumn)))
                ' The LOP table reads x from 74 + 2i and y from 75 + 2i, ending at rows 92 and 93
                ' for i = 9.
                InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 75 + (2 * i)).Item(aux_XMLColumn)) / ParameterArray_GC2112_R40(aux_ArrayValue + 75 + (2 * i), ParameterArrayRange)

                'Param 59 - AUX S1 Select Protection Threshold
                InputSensorCalib.tbS1x(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 169 + (2 * i)).Item(aux_XMLColumn)))
                ' The S1 table uses rows 169 + 2i and 170 + 2i, and its y values take the same 273
                ' shift as the engine-temperature table.
                InputSensorCalib.tbS1y(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 170 + (2 * i)).Item(aux_XMLColumn)) - 273


                'Param 60 - AUX S2 Select Protection Threshold
                InputSensorCalib.tbS2x(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 199 + (2 * i)).Item(aux_XMLColumn)))
                ' The S2 table uses rows 199 + 2i and 200 + 2i, with y scaled by its own row's
                ' factor.
                InputSensorCalib.tbS2y(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 200 + (2 * i)).Item(aux_XMLColumn)) / ParameterArray_GC2112_R40(aux_ArrayValue + 200 + (2 * i), ParameterArrayRange)

                'Param 61 -AUX S3 Select protection table
                InputSensorCalib.tbLOPCurrx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 230 + (2 * i)).Item(aux_XMLColumn)))
                ' The S3 table uses rows 230 + 2i and 231 + 2i, so the last y is row 249. All six
                ' tables are filled in one pass over i. A throw part-way through therefore leaves
                ' the earlier tables filled one entry deeper than the later ones.
                InputSensorCalib.tbLOPCurry(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 231 + (2 * i)).Item(aux_XMLColumn)) / ParameterArray_GC2112_R40(aux_ArrayValue + 231 + (2 * i), ParameterArrayRange)

            Next

            'Param 62 - Output commands A
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 256).Item(aux_XMLColumn), 127)
            'Param 63 - Output commands B
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 258).Item(aux_XMLColumn), 127)
            'Param 64 - Output commands C
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 260).Item(aux_XMLColumn), 127)
            'Param 65 - Output commands D
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 262).Item(aux_XMLColumn), 127)
            'Param 66 - Output commands E
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 264).Item(aux_XMLColumn), 127)
            'Param 67 - Output commands F
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 266).Item(aux_XMLColumn), 127)
            'Param 68 - Output commands G
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 268).Item(aux_XMLColumn), 127)

            'Param 69 - A Output Polarity
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 257).Item(aux_XMLColumn), 167)
            'Param 70 - B Output Polarity
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 259).Item(aux_XMLColumn), 167)
            'Param 71 - C Output Polarity
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 261).Item(aux_XMLColumn), 167)
            'Param 72 - D Output Polarity
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 263).Item(aux_XMLColumn), 167)
            'Param 73 - E Output Polarity
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 265).Item(aux_XMLColumn), 167)
            'Param 74 - F Output Polarity
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 267).Item(aux_XMLColumn), 167)
            'Param 75 -G Output Polarity
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 269).Item(aux_XMLColumn), 167)


            'Param 76 - Crank Time
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 270).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 270, ParameterArrayRange))
            'Param 77 - Crank rest
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 271).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 271, ParameterArrayRange))
            'Param 78 - Manual start delay
            frmTimers.udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 272).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 272, ParameterArrayRange))
            'Param 79 - Auto start delay
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 273).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 273, ParameterArrayRange))
            'Param 80 - Mon on
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 274).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 274, ParameterArrayRange))
            'Param 81 - Mains trans time
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 275).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 275, ParameterArrayRange))
            'Param 82 - Gen trans time
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 276).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 276, ParameterArrayRange))
            'Param 83 - Warm up delay
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 277).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 277, ParameterArrayRange))
            'Param 84 - Return delay
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 278).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 278, ParameterArrayRange))
            'Param 85 - Cool time
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 279).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 279, ParameterArrayRange))
            'Param 86 - stop sol
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 281).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 281, ParameterArrayRange))
            'Param 87 - fail stop
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 280).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 280, ParameterArrayRange))
            'Param 88 - trans time
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 282).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 282, ParameterArrayRange))
            'Param 89 - power save
            frmTimers.udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 283).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 283, ParameterArrayRange))
            'Param 90 - page display
            frmTimers.udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 284).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 284, ParameterArrayRange))
            'Param 91 - Deepsleep
            frmTimers.udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 285).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 285, ParameterArrayRange))
            'Param 92 - Aud. Alarm
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 286).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 286, ParameterArrayRange))
            'Param 93 - Test Mode
            frmTimers.udTestMode.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 287).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 287, ParameterArrayRange))

            'Param 94 - Generator Configuration: Alt fit
            If frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 288).Item(aux_XMLColumn) = 1 Then
                ' Only a stored value of exactly 1 counts as yes. The comparison is late-bound on
                ' the Object cell.
                frmGenerator.rbAltFitYes.Checked = True
                ' Both buttons are set in each branch, so the pair never shows both or neither
                ' checked, whatever container they sit in.
                frmGenerator.rbAltFitNo.Checked = False
            Else
                ' Any stored value other than 1, such as 0 or 2, ends up here.
                frmGenerator.rbAltFitYes.Checked = False
                ' No is checked whenever the row is not 1.
                frmGenerator.rbAltFitNo.Checked = True
            End If
            'Param 95 - Alt poles
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 289).Item(aux_XMLColumn)
            'Param 96 - AC system
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 290).Item(aux_XMLColumn), 194)
            'Param 97 - Load volt
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 291).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 291, ParameterArrayRange))
            'Param 98 - Load Freq
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 292).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 292, ParameterArrayRange))
            'Param 99 - Alt phase sequence detection
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 293).Item(aux_XMLColumn)
            'Param 100 - DG phase rotation action
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 294).Item(aux_XMLColumn), 159)
            'Param 101 - Load management
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 295).Item(aux_XMLColumn)
            'Param 102 - Alt wave detection
            frmGenerator.chAltWaveDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 296).Item(aux_XMLColumn)
            'Param 103 - UV Shut
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 297).Item(aux_XMLColumn)
            ' The generator UV shutdown threshold is at offset 298, paired with the flag at 297.
            ' Every generator voltage and frequency protection keeps flag-then-threshold in
            ' adjacent rows from 297 to 312.
            frmGenerator.udUVShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 298).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 298, ParameterArrayRange))
            'Param 104 -UV war
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 299).Item(aux_XMLColumn)
            ' The UV warning threshold is at offset 300, after flag 299.
            frmGenerator.udUVWarTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 300).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 300, ParameterArrayRange))
            'Param 105 - OV shut
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 301).Item(aux_XMLColumn)
            ' The OV shutdown threshold is at offset 302, after flag 301.
            frmGenerator.udOVShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 302).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 302, ParameterArrayRange))
            'Param 106 - OV war
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 303).Item(aux_XMLColumn)
            ' The OV warning threshold is at offset 304, after flag 303.
            frmGenerator.udOVWarTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 304).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 304, ParameterArrayRange))
            'Param 107 - UF shut
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 305).Item(aux_XMLColumn)
            ' The UF shutdown threshold is at offset 306, after flag 305.
            frmGenerator.udUFShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 306).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 306, ParameterArrayRange))
            'Param 108 - UF war
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 307).Item(aux_XMLColumn)
            ' The UF warning threshold is at offset 308, after flag 307.
            frmGenerator.udUFWarTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 308).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 308, ParameterArrayRange))
            'Param 109 - OF shut
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 309).Item(aux_XMLColumn)
            ' The OF shutdown threshold is at offset 310, after flag 309.
            frmGenerator.udOFShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 310).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 310, ParameterArrayRange))
            'Param 110 - OF war
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 311).Item(aux_XMLColumn)
            ' The OF warning threshold at offset 312 closes the run of eight flag/threshold pairs.
            frmGenerator.udOFWarTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 312).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 312, ParameterArrayRange))

            'Param 111 - CT primary
            frmGenerator.udCTPri.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 313).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 313, ParameterArrayRange))
            'Param 112 - OC action
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 314).Item(aux_XMLColumn), 154)
            'Param 113 - OC th
            frmGenerator.udOCTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 315).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 315, ParameterArrayRange))
            'Param 114 - OC delay
            frmGenerator.udOCDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 316).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 316, ParameterArrayRange))
            'Param 115 - CT calib factor
            frmGenerator.udCTCalibFac.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 317).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 317, ParameterArrayRange))
            'Param 116 - CT location
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 318).Item(aux_XMLColumn), 169)
            'Param 117 - Fan Curr Enable
            frmGenerator.chFanCurrMonEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 319).Item(aux_XMLColumn)
            'Param 118 - Fan CT ratio
            frmGenerator.udFanCtRatio.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 320).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 320, ParameterArrayRange))
            'Param 119 - Fan High
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 322).Item(aux_XMLColumn), 159)
            ' In the fan rows the threshold comes before its action (threshold 321, action 322),
            ' the reverse of the order in which these statements read them. The offsets, not the
            ' statement order, tie each value to its row.
            frmGenerator.udFanHighThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 321).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 321, ParameterArrayRange))
            'Param 120 - Fan Low
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 324).Item(aux_XMLColumn), 159)
            ' The low-current threshold is at offset 323 and its action at 324. The fan monitoring
            ' delay follows at 325.
            frmGenerator.udFanLowThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 323).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 323, ParameterArrayRange))
            'Param 121 - Fan Monitor Delay
            frmGenerator.udFanCurrDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 325).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 325, ParameterArrayRange))
            'Param 122 - GenRate
            frmGenerator.udGenRate.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 326).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 326, ParameterArrayRange))
            'Param 123 - OL action
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 327).Item(aux_XMLColumn), 154)
            ' The overload threshold is at offset 328, after the OL action at 327. That action
            ' passes the same second argument (154) as the OC and S2 actions.
            frmGenerator.udLoadMonTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 328).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 328, ParameterArrayRange))
            'Param 124 - OL delay
            frmGenerator.udOLDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 329).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 329, ParameterArrayRange))
            'Param 125 - UnbalLoad38
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 330).Item(aux_XMLColumn), 159)
            ' The unbalance threshold at offset 331 and delay at 332 follow the action at 330.
            frmGenerator.udLoadUnbalTh1.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 331).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 331, ParameterArrayRange))
            ' The unbalance delay is at offset 332. The activation threshold read next, at 333, is
            ' the last generator row.
            frmGenerator.udLoadUnbalDelay1.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 332).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 332, ParameterArrayRange))
            'Param 126 - UnbalLoadActTh
            frmGenerator.udUnbalLoadActThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 333).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 333, ParameterArrayRange))
            'Param 127 - Mains Monitor period
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 334).Item(aux_XMLColumn)
            'Param 128 - AC system 11 Mains
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 335).Item(aux_XMLColumn), 194)
            'Param 129 - Mains phase sequence detection period
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 336).Item(aux_XMLColumn)
            'Param 130 - Mains phase roatation action
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 337).Item(aux_XMLColumn), 156)
            'Param 131 - Mains partial healthy detect
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 338).Item(aux_XMLColumn)
            'Param 132 - UV
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 339).Item(aux_XMLColumn)
            ' The mains UV trip is at offset 340 and its return at 341, after the enable at 339.
            ' Each mains protection keeps enable, trip and return in three adjacent rows, up to
            ' 350.
            frmMains.udUVTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 340).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 340, ParameterArrayRange))
            ' The UV return level at offset 341 is scaled separately, and nothing here checks it
            ' against the trip level.
            frmMains.udUVReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 341).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 341, ParameterArrayRange))
            'Param 133 - OV
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 342).Item(aux_XMLColumn)
            ' The OV trip is at offset 343, after enable 342.
            frmMains.udOVTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 343).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 343, ParameterArrayRange))
            ' The OV return is at offset 344.
            frmMains.udOVReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 344).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 344, ParameterArrayRange))
            'Param 134 - UF
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 345).Item(aux_XMLColumn)
            ' The UF trip is at offset 346, after enable 345.
            frmMains.udUFTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 346).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 346, ParameterArrayRange))
            ' The UF return is at offset 347.
            frmMains.udUFReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 347).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 347, ParameterArrayRange))
            'Param 135 - OF
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 348).Item(aux_XMLColumn)
            ' The OF trip is at offset 349, after enable 348.
            frmMains.udOFTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 349).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 349, ParameterArrayRange))
            ' The OF return at offset 350 is the last mains row. Start attempts at 351 are taken
            ' unscaled.
            frmMains.udOFReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 350).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 350, ParameterArrayRange))
            'Param 136 - Start attempts
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 351).Item(aux_XMLColumn))
            'Param 137
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 352).Item(aux_XMLColumn)
            ' The oil-disconnect threshold is at offset 353, after its flag at 352.
            frmEngine.udDisOilTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 353).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 353, ParameterArrayRange))
            'Param 138
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 354).Item(aux_XMLColumn)
            ' The sensor flag at offset 355 follows the switch flag at 354, and both are plain
            ' check-state rows.
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 355).Item(aux_XMLColumn)
            'Param 139
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 356).Item(aux_XMLColumn)
            'Param 140 - Pres tran time
            frmEngine.udPresTranTime.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 357).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 357, ParameterArrayRange))
            'Param 141 - Dis Freq
            frmEngine.udDisFreq.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 358).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 358, ParameterArrayRange))
            'Param 142 - Dis Speed
            frmEngine.udDisSpeed.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 359).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 359, ParameterArrayRange))
            'Param 143 - charge alt volet enable
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 360).Item(aux_XMLColumn)

            'Param 144 - Charge alt volt Thres
            frmEngine.udChrgAltVoltThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 361).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 361, ParameterArrayRange))

            'Param 145 - Engine Speed Detection
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 362).Item(aux_XMLColumn), 175)
            'Param 146 - Teeth
            frmEngine.udTeeth.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 363).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 363, ParameterArrayRange))
            'Param 147 - U over speed shut
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 364).Item(aux_XMLColumn)
            ' The under-speed threshold is at offset 365 and its delay at 366, after the enable at
            ' 364.
            frmEngine.udUSShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 365).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 365, ParameterArrayRange))
            ' The under-speed delay is at offset 366.
            frmEngine.udUSShutDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 366).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 366, ParameterArrayRange))
            'Param 148 - over speed slow
            frmEngine.udOSShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 367).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 367, ParameterArrayRange))
            ' The over-speed delay is at offset 368, after its threshold at 367; this pair has no
            ' enable row. The second limit follows at 369.
            frmEngine.udOSShutDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 368).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 368, ParameterArrayRange))
            'Param 149 - over speed limit
            frmEngine.udOvrSpdLmit2.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 369).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 369, ParameterArrayRange))
            'Param 150 - Low bat action
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 370).Item(aux_XMLColumn), 159)
            ' The low-battery threshold is at offset 371 and its delay at 372, after the action at
            ' 370.
            frmEngine.udLowBatTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 371).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 371, ParameterArrayRange))
            ' The low-battery delay is at offset 372.
            frmEngine.udLowBatDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 372).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 372, ParameterArrayRange))
            'Param 151 - High bat action
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 373).Item(aux_XMLColumn), 159)
            ' The high-battery threshold is at offset 374, after the action at 373.
            frmEngine.udHighBatTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 374).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 374, ParameterArrayRange))
            ' The high-battery delay is at offset 375.
            frmEngine.udHighBatDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 375).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 375, ParameterArrayRange))
            'Param 152 - CA Failure
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 376).Item(aux_XMLColumn), 159)
            ' The charge-alternator failure threshold is at offset 377, after the action at 376.
            frmEngine.udCAFailTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 377).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 377, ParameterArrayRange))
            ' The charge-alternator delay is at offset 378.
            frmEngine.udCADelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 378).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 378, ParameterArrayRange))
            'Param 153 - Post heatup
            frmEngine.udPHTime.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 379).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 379, ParameterArrayRange))
            ' The post-heat temperature flag at offset 380 sits between the time at 379 and the
            ' temperature at 381.
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 380).Item(aux_XMLColumn)
            ' The post-heat temperature is at offset 381. The ambient flag at 382 is the last
            ' engine row.
            frmEngine.udPHTemp.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 381).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 381, ParameterArrayRange))

            'Param 154 - Ambient temperature
            frmEngine.chAmbienttemp.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 382).Item(aux_XMLColumn)

            'Param 155 - Manintenance action
            Dim dateTimeFormatInfo As New System.Globalization.DateTimeFormatInfo
            ' A fixed day/month/year pattern is set on a local DateTimeFormatInfo, so the due date
            ' below parses day-first whatever the machine's culture.
            dateTimeFormatInfo.ShortDatePattern = "dd/MM/yyyy"
            ' The separator has to match the "/" used when the date text is joined below.
            dateTimeFormatInfo.DateSeparator = "/"
            ' The maintenance action code is at offset 383 and is decoded with its own second
            ' argument (155).
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 383).Item(aux_XMLColumn), 155)
            'Param 156 - Manintenance action
            frmMaintenance.udMnanceHrsValue.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 384).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 384, ParameterArrayRange))
            ' Day, month and year are stored in three rows, 385 to 387. Convert.ToUInt16 throws
            ' for a negative or above-65535 value, which ends the load with False before the date
            ' is built.
            Dim aux_DayValue As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 385).Item(aux_XMLColumn))
            ' The month comes from offset 386, converted the same way.
            Dim aux_MonthValue As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 386).Item(aux_XMLColumn))
            ' The year comes from offset 387.
            Dim aux_YearValue As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 387).Item(aux_XMLColumn))
            ' The date text is built from the same three rows, each divided by its own factor and
            ' joined with "/". With factors of 1, a stored day of 5 and month of 3 give "5/3/"
            ' followed by the year digits.
            Dim aux_MDate_str As String = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 385).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 385, ParameterArrayRange)) & "/" & Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 386).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 386, ParameterArrayRange)) & "/" & Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 387).Item(aux_XMLColumn) / ParameterArray_GC2112_R40(aux_ArrayValue + 387, ParameterArrayRange))
            ' Convert.ToDateTime reads the text day-first, so "5/3/…" is the fifth day of the
            ' third month. A date that does not exist, such as day 31 of month 2, throws
            ' FormatException and the method returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(aux_MDate_str, dateTimeFormatInfo)

            ' Eighteen text rows (389 to 406) are each centred in a 20-character field held in
            ' Aux_Inputs_Strings before being copied to the text boxes.
            Dim aux_Text As String = String.Empty
            ' The starting value is 0, taken from the empty text, and the loop overwrites it.
            Dim centerLineInArray As Integer = aux_Text.Length / 2
            ' The loop runs i from 0 to 17, so Aux_Inputs_Strings must hold at least 18 entries.
            For i As Integer = 0 To 17
                ' Each slot is reset to 20 spaces first, so a shorter name never keeps characters
                ' from an earlier load.
                Aux_Inputs_Strings(i) = "                    "
                ' ToString on the cell gives the stored name; a DBNull cell gives an empty string.
                aux_Text = frmMain.FileSavingDataSet.Tables(0).Rows(aux_ArrayValue + 389 + i).Item(aux_XMLColumn).ToString
                ' Length / 2 is Double division, rounded to Integer on assignment with halves
                ' going to even. Length 5 gives 2 and length 7 gives 4.
                centerLineInArray = aux_Text.Length / 2
                ' The start column is 10 minus half the length; for "PUMP" (length 4) it is 8.
                centerLineInArray = 10 - centerLineInArray  'Spaces available for center
                ' Removing as many spaces as the name is long keeps the field at 20 characters
                ' after the insert: "PUMP" removes 4 spaces at column 8, leaving 16. A
                ' 21-character name gives start 0 and tries to remove 21 characters from 20. That
                ' throws ArgumentOutOfRangeException, and the load returns False.
                Aux_Inputs_Strings(i) = Aux_Inputs_Strings(i).ToString.Remove(centerLineInArray, aux_Text.Length)
                ' Inserting at the start column gives 8 spaces, "PUMP", then 8 spaces. An empty
                ' name inserts nothing, and the slot stays 20 spaces.
                Aux_Inputs_Strings(i) = Aux_Inputs_Strings(i).ToString.Insert(centerLineInArray, aux_Text)
            Next i
            ' TrimEnd drops only the right-hand padding, so the box keeps the left padding before
            ' the name, for example eight spaces then "PUMP". An empty name becomes an empty box.
            ' Slots 0 to 8 go to DigitalInputs in input order.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            ' Slot 1 comes from row 390.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            ' Slot 2 comes from row 391.
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            ' Slot 3 comes from row 392.
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            ' Slot 4 comes from row 393.
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            ' Slot 5 comes from row 394.
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            ' Slot 6 comes from row 395.
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            ' Slot 7 comes from row 396.
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            ' Slot 8 comes from row 397, the last name on DigitalInputs.
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            ' Slots 9 to 16 go to InputSensorCalib, and slot 9 comes from row 398.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
            ' Slot 10 comes from row 399.
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd
            ' Slot 11 comes from row 400.
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd
            ' Slot 12 comes from row 401.
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd
            ' Slot 13 comes from row 402.
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd
            ' Slot 14 comes from row 403.
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd
            ' Slot 15 comes from row 404.
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd
            ' Slot 16 comes from row 405.
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd
            ' The last slot, from row 406, is the profile id on frmModule, and it keeps the same
            ' left padding as the names.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd


            ' This is reached only after every row above has been applied without an exception.
            Return True
        Catch ex As Exception
            ' Any exception ends up here: a missing row, a failed conversion, a control value out
            ' of range, a date that does not exist or a name that is too long. The exception is
            ' discarded, so the caller sees only False, with the forms partly updated.
            Return False
        End Try
    End Function


End Module
