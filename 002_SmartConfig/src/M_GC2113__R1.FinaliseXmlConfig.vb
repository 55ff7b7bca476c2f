' Collects the settings shown on the module, digital-input, sensor-calibration, output, timer,
' generator, mains, engine and maintenance forms into column 3 of the first table of
' frmMain.FileSavingDataSet. Each parameter has a fixed row position from 0 to 446. Numeric
' entries are multiplied by a factor read from column 5 of ParameterArray_GC2113_R1, usually under
' the same row index, and then narrowed to 16-bit integers. Check boxes are stored by CheckState,
' and combo boxes by SelectedIndex or through GetIntegerFromString. The table must already contain
' rows 0 to 446 before the call, and ParameterArray_GC2113_R1 must use the same row order. The
' function only fills the table in memory; nothing here writes a file, and success is reported
' through the Boolean result.
Partial Module M_GC2113__R1
    ''' <summary>
    ''' Returns True only when every statement in the Try block completes. The first exception of
    ''' any kind jumps to the Catch and returns False: an empty selection, unparsable text, a result
    ''' outside its 16-bit range, or a row index past the end of the table. Rows assigned before the
    ''' failing statement keep their new values, so a False result can leave the table partly
    ''' updated.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC2113_R1() As Boolean

        'rev7    

        'this function just put the current form's parameter values to the dataset object.
        'after the dataset table rows are populated, the dataset object will be save to the XML file.

        Try

            'PARAM_GeneralInfo
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 1

            'PARAM_ModuleParam

            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = CUShort(frmModule.cbPowerOnMode.SelectedIndex)
            ' Check boxes are stored through CheckState, so CUShort gives 0 for Unchecked, 1 for
            ' Checked and 2 for Indeterminate. A three-state box can therefore write a 2 into a
            ' row that otherwise holds only 0 or 1.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CUShort(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = CUShort(frmModule.chDeepSleepEn.CheckState)
            ' Contrast is narrowed with CType to the signed Int16, not to UShort like its
            ' neighbours. NumericUpDown.Value is a Decimal, so a fractional entry is rounded to
            ' the nearest whole number, with halves going to the even neighbour. A value outside
            ' -32768 to 32767 throws and ends the function with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = CType(frmModule.udContrast.Value, Int16)
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = CUShort(frmModule.chPowerSaveMode.CheckState)
            ' CUShort of a SelectedIndex throws OverflowException when the combo box has no
            ' selection, because SelectedIndex is then -1. The whole function then returns False
            ' instead of storing a marker value.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = CUShort(frmModule.cbCommMode.SelectedIndex)
            ' The slave address is stored as entered, with no scale factor from
            ' ParameterArray_GC2113_R1; only CUShort rounding applies.
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = CUShort(frmModule.udMBSlave.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = CUShort(frmModule.cbMBBaudrate.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = CUShort(frmModule.cbParityBit.SelectedIndex)
            ' Row 10 closes the module-parameter block that starts at row 1; the warning groups
            ' start at row 11.
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = CUShort(frmModule.chCANJ1939.CheckState)

            'PARAM_Warning
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbAmberAction.SelectedIndex
            ' The amber action and activation indexes are assigned without CUShort, so they go
            ' into the cell as Integer. An empty selection is written as -1 here rather than
            ' failing, unlike the CUShort rows above.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbAmberActiv.SelectedIndex
            ' Delay rows multiply the displayed value by the column-5 factor of the same row
            ' before narrowing. For example, if row 13 held a factor of 10, an amber delay of 2.5
            ' would be stored as 25. A product below 0 or above 65535 makes CUShort throw.
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = CUShort(frmModule.udAmberDelay.Value * ParameterArray_GC2113_R1(13, 5))

            ' Each warning group takes three consecutive rows in the same order: action index,
            ' activation index, then scaled delay. The red group uses rows 14 to 16.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbRedAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = frmModule.cbRedActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = CUShort(frmModule.udRedDelay.Value * ParameterArray_GC2113_R1(16, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = frmModule.cbMalfunAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = frmModule.cbMalfunActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = CUShort(frmModule.udMalfunDelay.Value * ParameterArray_GC2113_R1(19, 5))

            ' The pro group fills rows 20 to 22 with the same action, activation and scaled-delay
            ' pattern as the amber and red groups.
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbProAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = frmModule.cbProActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = CUShort(frmModule.udProDelay.Value * ParameterArray_GC2113_R1(22, 5))

            ' The BTS enable flag comes first. The three rows after it are narrowed with CShort
            ' rather than CUShort.
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = CUShort(frmModule.chBtsEn.CheckState)
            ' CShort accepts scaled results from -32768 to 32767. A negative threshold is
            ' therefore stored, while a scaled value above 32767 throws even though it would fit a
            ' UShort.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = CShort(frmModule.udBtsTh.Value * ParameterArray_GC2113_R1(24, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = CShort(frmModule.udBtsDelay.Value * ParameterArray_GC2113_R1(25, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = CShort(frmModule.udBtsDGDuratn.Value * ParameterArray_GC2113_R1(26, 5))

            ' cbCyclicDGMode is read through CheckState, so row 27 receives 0, 1 or 2 like the
            ' other check boxes. It does not receive a list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = CUShort(frmModule.cbCyclicDGMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = CShort(frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2113_R1(28, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = CShort(frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2113_R1(29, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = CUShort(frmModule.chNightModeEnable.CheckState)
            ' The start time is packed as hours times 100 plus minutes: 21:30 becomes 2130 and
            ' 00:05 becomes 5. The largest possible value, 2359, fits in a UShort.
            ' NightModeStartTime is not declared in this function, so the packed value stays set
            ' after the call returns.
            NightModeStartTime = frmModule.dpNIghtModeStartTime.Value.Hour * 100 + frmModule.dpNIghtModeStartTime.Value.Minute
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = CUShort(NightModeStartTime)
            ' The off duration uses CShort like the cyclic-mode on and off times. Scaled values
            ' above 32767 therefore fail here.
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = CShort(frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2113_R1(32, 5))

            ' Input-source combos are converted from the text of the selected item, not from its
            ' index, using GetIntegerFromString with 30 as the second argument. The same argument
            ' appears for every input-source combo in this function. If nothing is selected,
            ' SelectedItem is Nothing, the ToString call throws, and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 30)
            ' For inputs A to E, polarity, action and activation are stored as raw Integer indexes
            ' and accept -1. From input F onward the same fields go through CUShort and fail on an
            ' empty selection.
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = CUShort(DigitalInputs.udDIADelay.Value * ParameterArray_GC2113_R1(37, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = CUShort(DigitalInputs.udDIBDelay.Value * ParameterArray_GC2113_R1(42, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = CUShort(DigitalInputs.udDICDelay.Value * ParameterArray_GC2113_R1(47, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = CUShort(DigitalInputs.udDIDDelay.Value * ParameterArray_GC2113_R1(52, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = CUShort(DigitalInputs.udDIEDelay.Value * ParameterArray_GC2113_R1(57, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 30)
            ' From this input onward, polarity, action and activation are wrapped in CUShort, so a
            ' combo with no selection ends the function with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = CUShort(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = CUShort(DigitalInputs.cbDI2FAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = CUShort(DigitalInputs.cbDI2FActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = CUShort(DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2113_R1(62, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = CUShort(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = CUShort(DigitalInputs.cbDI2GAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = CUShort(DigitalInputs.cbDI2GActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = CUShort(DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2113_R1(67, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = CUShort(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = CUShort(DigitalInputs.cbDI2HAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = CUShort(DigitalInputs.cbDI2HActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = CUShort(DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2113_R1(72, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = CUShort(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = CUShort(DigitalInputs.cbDI2IAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = CUShort(DigitalInputs.cbDI2IActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = CUShort(DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2113_R1(77, 5))

            'PARAM_Sensor
            'LOP
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = CUShort(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)
            ' The LOP resistive block fills rows 78 to 88. Its digital-input source uses the same
            ' GetIntegerFromString conversion as the standalone inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = CUShort(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = CUShort(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = CUShort(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            ' Sensor delays and thresholds follow the same rule as the warning delays: the value
            ' is multiplied by its row's column-5 factor, and the result must land between 0 and
            ' 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2113_R1(83, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = CUShort(InputSensorCalib.chLOPShutDownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = CUShort(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2113_R1(85, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = CUShort(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = CUShort(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2113_R1(87, 5))
            ' Rows 89 to 108 are left for the LOP curve points, which the loop further down
            ' writes. That is why the next block jumps to row 109.
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = CUShort(InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex)

            'FLS
            frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3) = CUShort(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            ' The FLS block occupies rows 109 to 123, and its ten-point curve takes rows 124 to
            ' 143.
            frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = CUShort(InputSensorCalib.cbDIHPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = CUShort(InputSensorCalib.cbDIHAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = CUShort(InputSensorCalib.cbDIHActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = CUShort(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2113_R1(114, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = CUShort(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2113_R1(116, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = CUShort(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2113_R1(118, 5))
            ' Fuel capacity goes through the same scaling. A large capacity with a large factor
            ' can exceed 65535 and make the whole save fail.
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = CUShort(InputSensorCalib.udFuelCap.Value * ParameterArray_GC2113_R1(119, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = CUShort(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2113_R1(121, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = CUShort(InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2113_R1(122, 5))
            ' Row 123 is always set to the constant 1, whatever the form shows. Rows 0 and 278 are
            ' handled the same way.
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = 1

            'Hwt
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = CUShort(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            ' The engine-temperature block occupies rows 144 to 152, and its curve takes rows 153
            ' to 172.
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = CUShort(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = CUShort(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = CUShort(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2113_R1(149, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = CUShort(InputSensorCalib.cbTempAction.SelectedIndex)
            ' The temperature threshold is only multiplied by its factor. Unlike the curve y
            ' values below, it gets no +273 offset.
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = CUShort(InputSensorCalib.udTempThres.Value * ParameterArray_GC2113_R1(151, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = CUShort(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            'Shelter
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = CUShort(InputSensorCalib.cbS1SensorSelection.SelectedIndex)
            ' The shelter block occupies rows 173 to 183, and its curve takes rows 184 to 203.
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = CUShort(InputSensorCalib.cbDIMPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = CUShort(InputSensorCalib.cbDIMAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = CUShort(InputSensorCalib.cbDIMActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = CUShort(InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2113_R1(178, 5))
            ' The high and low shelter thresholds are stored in separate rows. Nothing here checks
            ' that the high value exceeds the low one.
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = CUShort(InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2113_R1(179, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = CUShort(InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2113_R1(180, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = CUShort(InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2113_R1(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = CUShort(InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2113_R1(182, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = CUShort(InputSensorCalib.chS1ShelterNotification.CheckState)

            'S2 Inlet Air Filter
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = CUShort(InputSensorCalib.cbS2SensorSelection.SelectedIndex)
            ' The S2 block occupies rows 204 to 213, and its curve takes rows 214 to 233.
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = CUShort(InputSensorCalib.cbDINPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = CUShort(InputSensorCalib.cbDINAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = CUShort(InputSensorCalib.cbDINActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = CUShort(InputSensorCalib.udDINDelay.Value * ParameterArray_GC2113_R1(239, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = CUShort(InputSensorCalib.cbS2Action.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = CUShort(InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2113_R1(211, 5))
            ' The threshold type is stored as its list index in row 212, after the threshold value
            ' in row 211.
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = CUShort(InputSensorCalib.cbS2ThresholdType.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = CUShort(InputSensorCalib.chS2CktAlarm.CheckState)

            'lop current
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = CUShort(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)
            ' The LOP current block occupies rows 234 to 244, and its curve takes rows 245 to 264.
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = CUShort(InputSensorCalib.cbDIOPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = CUShort(InputSensorCalib.cbDIOAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = CUShort(InputSensorCalib.cbDIOActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = CUShort(InputSensorCalib.udDIODelay.Value * ParameterArray_GC2113_R1(239, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = CUShort(InputSensorCalib.chLOPCurShtEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = CUShort(InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2113_R1(241, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = CUShort(InputSensorCalib.chLOPCurWarnEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = CUShort(InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2113_R1(243, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = CUShort(InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex)

            'other sensor
            '--------------
            'PARAM_S4TankLevelPressureSen
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = CUShort(InputSensorCalib.cbS4SensorSelection.SelectedIndex)
            ' The S4 block runs from row 265 to row 286. It has no curve rows, so the output group
            ' follows directly at row 287.
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 30)
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = CUShort(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = CUShort(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = CUShort(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = CUShort(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2113_R1(270, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = CUShort(InputSensorCalib.chS4FuelVoltShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = CUShort(InputSensorCalib.udS4FuelVoltShutThre.Value * ParameterArray_GC2113_R1(272, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = CUShort(InputSensorCalib.chS4FuelVoltNoti.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = CUShort(InputSensorCalib.udS4FuelVoltNotiThre.Value * ParameterArray_GC2113_R1(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = CUShort(InputSensorCalib.chS4FuelVoltWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = CUShort(InputSensorCalib.udS4FuelVoltWarThre.Value * ParameterArray_GC2113_R1(276, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = CUShort(InputSensorCalib.udS4FuelVoltConsum.Value * ParameterArray_GC2113_R1(277, 5))
            ' Row 278 is fixed at 1, like rows 0 and 123.
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = 1
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = CUShort(InputSensorCalib.udS4_SenLowVolt.Value * ParameterArray_GC2113_R1(279, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = CUShort(InputSensorCalib.udS4_SenHighVolt.Value * ParameterArray_GC2113_R1(280, 5))
            ' The tank-type flag is taken from CheckState. The width, length and height rows after
            ' it are each scaled by their own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = CUShort(InputSensorCalib.chS4_TankTyp.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = CUShort(InputSensorCalib.udS4_TankWidth.Value * ParameterArray_GC2113_R1(282, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = CUShort(InputSensorCalib.udS4_TankLen1.Value * ParameterArray_GC2113_R1(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = CUShort(InputSensorCalib.udS4_TankHeight1.Value * ParameterArray_GC2113_R1(284, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = CUShort(InputSensorCalib.udS4_TankLen2.Value * ParameterArray_GC2113_R1(285, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = CUShort(InputSensorCalib.udS4_TankHeight2.Value * ParameterArray_GC2113_R1(286, 5))

            'sensor curves
            For q As Integer = 0 To 9
                ' Each of the ten passes writes one point for each of the six curves. Point q goes
                ' to row base+2q for x and base+2q+1 for y, so at q=9 the engine-temperature pair
                ' lands in rows 171 and 172. Integer.Parse rejects blank text or a decimal such as
                ' "1.5", and the exception makes the function return False.
                frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * q).Item(3) = CUShort(Integer.Parse(InputSensorCalib.tbETx(q).Text))       'eng temp new x
                ' Temperature y values are offset by 273 instead of being scaled. An entry of 25
                ' is stored as 298 and -40 as 233. CShort rounds halves to even, so 25.5 becomes
                ' 298.5 and is stored as 298.
                frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * q).Item(3) = CShort(Double.Parse(InputSensorCalib.tbETy(q).Text) + 273)   'eng temp new y
                frmMain.FileSavingDataSet.Tables(0).Rows(124 + 2 * q).Item(3) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(q).Text))  'fls x
                ' All ten FLS y points use the factor stored for row 125, the first y row, rather
                ' than each row's own entry. If that factor were 10, an entry of 12.34 would
                ' become 123.4 and be stored as 123.
                frmMain.FileSavingDataSet.Tables(0).Rows(125 + 2 * q).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(q).Text) * ParameterArray_GC2113_R1(125, 5)) 'fls y 
                frmMain.FileSavingDataSet.Tables(0).Rows(89 + 2 * q).Item(3) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(q).Text)) 'lop x
                ' All LOP y points likewise use the row 90 factor, the first LOP y row.
                frmMain.FileSavingDataSet.Tables(0).Rows(90 + 2 * q).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(q).Text) * ParameterArray_GC2113_R1(90, 5))   'lop y
                frmMain.FileSavingDataSet.Tables(0).Rows(184 + 2 * q).Item(3) = CUShort(Integer.Parse(InputSensorCalib.tbS1x(q).Text))      'shelter x
                ' Shelter y values get the same +273 offset and signed CShort narrowing as the
                ' engine-temperature curve.
                frmMain.FileSavingDataSet.Tables(0).Rows(185 + 2 * q).Item(3) = CShort(Double.Parse(InputSensorCalib.tbS1y(q).Text) + 273)  'shelter y
                frmMain.FileSavingDataSet.Tables(0).Rows(214 + 2 * q).Item(3) = CUShort(Integer.Parse(InputSensorCalib.tbS2x(q).Text))       'S2 x
                ' All S2 y points use the row 215 factor.
                frmMain.FileSavingDataSet.Tables(0).Rows(215 + 2 * q).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbS2y(q).Text) * ParameterArray_GC2113_R1(215, 5))    'S2 y 
                ' The LOP current curve is the only one whose x values are parsed as Double and
                ' scaled, using the row 245 factor, instead of being parsed as Integer.
                ' Double.Parse follows the current culture, so the decimal separator typed in
                ' these boxes must match it.
                frmMain.FileSavingDataSet.Tables(0).Rows(245 + 2 * q).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbLOPCurrx(q).Text) * ParameterArray_GC2113_R1(245, 5))    'lop curr x
                frmMain.FileSavingDataSet.Tables(0).Rows(246 + 2 * q).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbLOPCurry(q).Text) * ParameterArray_GC2113_R1(246, 5))    'lop curr y
            Next

            'PARAM_OutputGroup
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 126)
            ' Each of the seven outputs, A to G, takes two rows: source, then polarity, covering
            ' rows 287 to 300. Sources use 126 and polarities use 167 as the second argument to
            ' GetIntegerFromString. Both come from the text of the selected item.
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 126)
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 126)
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 126)
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 126)
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 126)
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 126)
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)

            'PARAM_Timers
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = CUShort(frmTimers.udCrankTime.Value * ParameterArray_GC2113_R1(301, 5))
            ' The timer rows 301 to 318 each multiply the entered value by the factor of their own
            ' row. The same CUShort range of 0 to 65535 applies.
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = CUShort(frmTimers.udCrankRest.Value * ParameterArray_GC2113_R1(302, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = CUShort(frmTimers.udManStartDelay.Value * ParameterArray_GC2113_R1(303, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = CUShort(frmTimers.udAutoStartDelay.Value * ParameterArray_GC2113_R1(304, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = CUShort(frmTimers.udMonOn.Value * ParameterArray_GC2113_R1(305, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = CUShort(frmTimers.udMainsTrans.Value * ParameterArray_GC2113_R1(306, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = CUShort(frmTimers.udGenTrans.Value * ParameterArray_GC2113_R1(307, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = CUShort(frmTimers.udWarmUpDelay.Value * ParameterArray_GC2113_R1(308, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = CUShort(frmTimers.udReturnDelay.Value * ParameterArray_GC2113_R1(309, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = CUShort(frmTimers.udCoolTime.Value * ParameterArray_GC2113_R1(310, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = CUShort(frmTimers.udFailStop.Value * ParameterArray_GC2113_R1(311, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = CUShort(frmTimers.udStopSol.Value * ParameterArray_GC2113_R1(312, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = CUShort(frmTimers.udTransTime.Value * ParameterArray_GC2113_R1(313, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = CUShort(frmTimers.udPowerSave.Value * ParameterArray_GC2113_R1(314, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = CUShort(frmTimers.udPageDisplay.Value * ParameterArray_GC2113_R1(315, 5))
            ' The test-mode timer in row 318 is the last timer row. The generator parameters start
            ' at row 319.
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = CUShort(frmTimers.udDeepSleep.Value * ParameterArray_GC2113_R1(316, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = CUShort(frmTimers.udAudAlarm.Value * ParameterArray_GC2113_R1(317, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = CUShort(frmTimers.udTestMode.Value * ParameterArray_GC2113_R1(318, 5))

            'PARAM_Generator      
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 319 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps whatever value it already held in the
                ' table.
                frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = 0
            End If

            ' Pole count and AC system are stored as list indexes. Reordering the items in either
            ' combo box changes the stored values.
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = CUShort(frmGenerator.cbPoles.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = CUShort(frmGenerator.cbACSys.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = CUShort(frmGenerator.udLoadVolt.Value * ParameterArray_GC2113_R1(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = CUShort(frmGenerator.udLoadFreq.Value * ParameterArray_GC2113_R1(323, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = CUShort(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = CUShort(frmGenerator.cbDGPhaseRotAct.SelectedIndex)
            ' cbLMAutoLoadTfr is read through CheckState, so row 326 holds 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = CUShort(frmGenerator.cbLMAutoLoadTfr.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = CUShort(frmGenerator.chAltWaveDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = CUShort(frmGenerator.chUVShut.CheckState)
            ' Under- and over-voltage and frequency limits each take a pair of rows, an enable
            ' flag followed by a scaled threshold. This layout runs from row 328 to row 343.
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = CUShort(frmGenerator.udUVShutTh.Value * ParameterArray_GC2113_R1(329, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = CUShort(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = CUShort(frmGenerator.udUVWarTh.Value * ParameterArray_GC2113_R1(331, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = CUShort(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = CUShort(frmGenerator.udOVShutTh.Value * ParameterArray_GC2113_R1(333, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = CUShort(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = CUShort(frmGenerator.udOVWarTh.Value * ParameterArray_GC2113_R1(335, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = CUShort(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = CUShort(frmGenerator.udUFShutTh.Value * ParameterArray_GC2113_R1(337, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = CUShort(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = CUShort(frmGenerator.udUFWarTh.Value * ParameterArray_GC2113_R1(339, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = CUShort(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = CUShort(frmGenerator.udOFShutTh.Value * ParameterArray_GC2113_R1(341, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = CUShort(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) = CUShort(frmGenerator.udOFWarTh.Value * ParameterArray_GC2113_R1(343, 5))
            ' The CT primary value is scaled by the row 344 factor. A high primary rating
            ' multiplied by a factor above 1 can exceed 65535 and fail the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = CUShort(frmGenerator.udCTPri.Value * ParameterArray_GC2113_R1(344, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = CUShort(frmGenerator.cbOCAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = CUShort(frmGenerator.udOCTh.Value * ParameterArray_GC2113_R1(346, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = CUShort(frmGenerator.udOCDelay.Value * ParameterArray_GC2113_R1(347, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = CUShort(frmGenerator.udCTCalibFac.Value * ParameterArray_GC2113_R1(348, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = CUShort(frmGenerator.cbCTLocation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = CUShort(frmGenerator.udGrossOverCurrent.Value * ParameterArray_GC2113_R1(350, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = CUShort(frmGenerator.chFanCurrMonEnable.CheckState)

            ' The fan CT ratio fills row 352. The fan high and low limits follow in rows 353 to
            ' 356.
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = CUShort(frmGenerator.udFanCtRatio.Value * ParameterArray_GC2113_R1(352, 5))

            ' The action rows 354 and 356 are assigned before their threshold rows 353 and 355.
            ' Each statement targets its own row, so this order does not change the result.
            frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) = CUShort(frmGenerator.cbFanHighAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = CUShort(frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2113_R1(353, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) = CUShort(frmGenerator.cbFanLowAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) = CUShort(frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2113_R1(355, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) = CUShort(frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2113_R1(357, 5))
            ' The generator rating and full-load current are stored independently. No relation
            ' between them is enforced here.
            frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) = CUShort(frmGenerator.udGenRate.Value * ParameterArray_GC2113_R1(358, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) = CUShort(frmGenerator.udFullLoadCurr.Value * ParameterArray_GC2113_R1(359, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3) = CUShort(frmGenerator.cbOLAction1.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) = CUShort(frmGenerator.udLoadMonTh1.Value * ParameterArray_GC2113_R1(361, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) = CUShort(frmGenerator.udOLDelay1.Value * ParameterArray_GC2113_R1(362, 5))
            ' The load-unbalance block uses rows 363 to 366: action index, then scaled threshold,
            ' delay and activation threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) = CUShort(frmGenerator.cbLoadUnbalAction11.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) = CUShort(frmGenerator.udLoadUnbalTh11.Value * ParameterArray_GC2113_R1(364, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) = CUShort(frmGenerator.udLoadUnbalDelay11.Value * ParameterArray_GC2113_R1(365, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) = CUShort(frmGenerator.udUnbalLoadActThresh11.Value * ParameterArray_GC2113_R1(366, 5))
            ' The idle-run settings use rows 367 to 370. The mode index comes first and the action
            ' index last, with the scaled threshold and delay in between.
            frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) = CUShort(frmGenerator.cbDGIdleRun.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) = CUShort(frmGenerator.udDGIdleRunThresh.Value * ParameterArray_GC2113_R1(368, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) = CUShort(frmGenerator.udDGIdleRunDelay.Value * ParameterArray_GC2113_R1(369, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) = CUShort(frmGenerator.cbDGIdleRunAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) = CUShort(frmGenerator.udGrossOverLoadUpDn.Value * ParameterArray_GC2113_R1(371, 5))

            'PARAM_Mains
            frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) = CUShort(frmMains.chMainsMonEn.CheckState)
            ' The mains section covers rows 372 to 388. cbMainsPhRevDetection is read through
            ' CheckState, so it stores 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) = CUShort(frmMains.cbMainsSys11.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) = CUShort(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) = CUShort(frmMains.cbMainsPhaseRotAct.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) = CUShort(frmMains.chMainsPartialHealthyDetect.CheckState)
            ' Each mains limit takes three rows: an enable flag, a trip value and a return value.
            ' UV uses rows 377 to 379, OV 380 to 382, UF 383 to 385 and OF 386 to 388.
            frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) = CUShort(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) = CUShort(frmMains.udUVTrip.Value * ParameterArray_GC2113_R1(379, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) = CUShort(frmMains.udUVReturn.Value * ParameterArray_GC2113_R1(378, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) = CUShort(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) = CUShort(frmMains.udOVTrip.Value * ParameterArray_GC2113_R1(382, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) = CUShort(frmMains.udOVReturn.Value * ParameterArray_GC2113_R1(381, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3) = CUShort(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) = CUShort(frmMains.udUFTrip.Value * ParameterArray_GC2113_R1(385, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) = CUShort(frmMains.udUFReturn.Value * ParameterArray_GC2113_R1(384, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3) = CUShort(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) = CUShort(frmMains.udOFTrip.Value * ParameterArray_GC2113_R1(388, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) = CUShort(frmMains.udOFReturn.Value * ParameterArray_GC2113_R1(387, 5))

            'PARAM_Engine
            frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) = CUShort(frmEngine.udStartAttempts.Value * ParameterArray_GC2113_R1(389, 5))
            ' The engine section fills rows 389 to 422. Start attempts are scaled by the row 389
            ' factor like any other numeric entry.
            frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) = CUShort(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3) = CUShort(frmEngine.udDisOilTh.Value * ParameterArray_GC2113_R1(391, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3) = CUShort(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3) = CUShort(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3) = CUShort(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) = CUShort(frmEngine.udPresTranTime.Value * ParameterArray_GC2113_R1(395, 5))
            ' Disconnect frequency and speed are independent rows. Each is narrowed on its own, so
            ' either can fail the save without the other being involved.
            frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3) = CUShort(frmEngine.udDisFreq.Value * ParameterArray_GC2113_R1(396, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) = CUShort(frmEngine.udDisSpeed.Value * ParameterArray_GC2113_R1(397, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) = CUShort(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3) = CUShort(frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2113_R1(399, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) = CUShort(frmEngine.cbEngineSpeed.SelectedIndex)
            ' The tooth count is scaled by its row factor. The speed-source index in row 400 is
            ' written just before it.
            frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) = CUShort(frmEngine.udTeeth.Value * ParameterArray_GC2113_R1(401, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3) = CUShort(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) = CUShort(frmEngine.udUSShutTh.Value * ParameterArray_GC2113_R1(403, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) = CUShort(frmEngine.udUSShutDelay.Value * ParameterArray_GC2113_R1(404, 5))
            ' The over-speed threshold, its delay and the second speed limit take rows 405 to 407.
            ' All of them need a scaled result between 0 and 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3) = CUShort(frmEngine.udOSShutTh.Value * ParameterArray_GC2113_R1(405, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) = CUShort(frmEngine.udOSShutDelay.Value * ParameterArray_GC2113_R1(406, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) = CUShort(frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2113_R1(407, 5))

            ' Low and high battery each use three rows, action index, scaled threshold and scaled
            ' delay, in rows 408 to 413.
            frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) = CUShort(frmEngine.cbLowBatAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3) = CUShort(frmEngine.udLowBatTh.Value * ParameterArray_GC2113_R1(409, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) = CUShort(frmEngine.udLowBatDelay.Value * ParameterArray_GC2113_R1(410, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3) = CUShort(frmEngine.cbHighBatAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3) = CUShort(frmEngine.udHighBatTh.Value * ParameterArray_GC2113_R1(412, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3) = CUShort(frmEngine.udHighBatDelay.Value * ParameterArray_GC2113_R1(413, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) = CUShort(frmEngine.cbBattCharg.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) = CUShort(frmEngine.cbCAAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) = CUShort(frmEngine.udCAFailTh.Value * ParameterArray_GC2113_R1(416, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3) = CUShort(frmEngine.udCADelay.Value * ParameterArray_GC2113_R1(417, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) = CUShort(frmEngine.chChargAlter.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3) = CUShort(frmEngine.udPHTime.Value * ParameterArray_GC2113_R1(419, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) = CUShort(frmEngine.chPHTempEn.CheckState)
            ' The preheat temperature is scaled by its factor only. It does not use the +273
            ' offset applied to the temperature curves.
            frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3) = CUShort(frmEngine.udPHTemp.Value * ParameterArray_GC2113_R1(421, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3) = CUShort(frmEngine.chAmbienttemp.CheckState)

            'PARAM_Maintenance
            frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3) = CUShort(frmMaintenance.cbMnanceAction.SelectedIndex)
            ' The maintenance section fills rows 423 to 427, with the action index first and the
            ' scaled hours value next.
            frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3) = CUShort(frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2113_R1(424, 5))
            ' The due date is split into separate day, month and year rows, each multiplied by its
            ' own factor. A four-digit year with a factor of 1 fits, but a factor of 100 would
            ' push the year past 65535 and the save would fail.
            frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2113_R1(425, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2113_R1(426, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2113_R1(427, 5))

            'PARAM_AUX_Inputs  - table rows from 429 - 446.
            For r As UInt16 = 0 To 17
                ' Every name slot is reset to 20 spaces before filling, so no text from an earlier
                ' call survives. Aux_Inputs_Strings is not declared in this function, so the
                ' padded names remain available after it returns.
                Aux_Inputs_Strings(r) = "                    "
            Next
            ' length and index are Integer. The division on the next line produces a Double, which
            ' is converted back to Integer when it is assigned.
            Dim length, index As Integer

            ' For the 20-space buffer, 20 / 2 gives 10.0, so length becomes 10 and index becomes
            ' 10 - 10 = 0. Each name is therefore written from column 0.
            length = Aux_Inputs_Strings(0).ToString.Length / 2

            index = 10 - length
            ' Removing as many spaces as the name has characters and then inserting the name at
            ' index 0 left-aligns it in a fixed 20-character field. For example, "FUEL" removes 4
            ' spaces and gives "FUEL" followed by 16 spaces. An empty name leaves 20 spaces. A
            ' name longer than 20 characters makes Remove throw, and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(index, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(index, DigitalInputs.tbDIAName.Text)

            length = Aux_Inputs_Strings(1).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(index, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(index, DigitalInputs.tbDIBName.Text)

            length = Aux_Inputs_Strings(2).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(index, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(index, DigitalInputs.tbDICName.Text)

            length = Aux_Inputs_Strings(3).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(index, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(index, DigitalInputs.tbDIDName.Text)

            length = Aux_Inputs_Strings(4).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(index, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(index, DigitalInputs.tbDIEName.Text)

            length = Aux_Inputs_Strings(5).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(index, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(index, DigitalInputs.tbDI2FName.Text)

            length = Aux_Inputs_Strings(6).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(index, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(index, DigitalInputs.tbDI2GName.Text)

            length = Aux_Inputs_Strings(7).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(index, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(index, DigitalInputs.tbDI2HName.Text)

            length = Aux_Inputs_Strings(8).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(index, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(index, DigitalInputs.tbDI2IName.Text)

            length = Aux_Inputs_Strings(9).ToString.Length / 2
            index = 10 - length
            ' Slots 9 to 16 take their names from text boxes on InputSensorCalib rather than
            ' DigitalInputs. They follow the same 20-character rule.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(index, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(index, InputSensorCalib.tbDIFName.Text)

            length = Aux_Inputs_Strings(10).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(index, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(index, InputSensorCalib.tbDIHName.Text)

            length = Aux_Inputs_Strings(11).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(index, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(index, InputSensorCalib.tbEngTempDIName.Text)

            length = Aux_Inputs_Strings(12).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(index, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(index, InputSensorCalib.tbDIMName.Text)

            length = Aux_Inputs_Strings(13).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(index, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(index, InputSensorCalib.tbDINName.Text)

            length = Aux_Inputs_Strings(14).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(index, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(index, InputSensorCalib.tbDIOName.Text)

            length = Aux_Inputs_Strings(15).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(index, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(index, InputSensorCalib.tbS4DigitalInputName.Text)

            length = Aux_Inputs_Strings(16).ToString.Length / 2
            index = 10 - length
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(index, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(index, InputSensorCalib.tbS2AuxName.Text)

            length = Aux_Inputs_Strings(17).ToString.Length / 2
            index = 10 - length
            ' Slot 17 holds the profile id from frmModule, padded the same way as the input names.
            ' It is therefore also limited to 20 characters.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(index, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(index, frmModule.tbProfileId.Text)

            'for all strings  assign value to data set
            For r As UInt16 = 0 To 17
                ' Slot r lands in row 427 + (2 + r): slot 0 goes to row 429 and slot 17 to row
                ' 446. Row 428 is not written anywhere in this function.
                frmMain.FileSavingDataSet.Tables(0).Rows(427 + (2 + r)).Item(3) = Aux_Inputs_Strings(r)
            Next

        Catch
            ' The Catch has no filter, so every exception type is caught and its details are
            ' discarded. A caller only sees False and cannot tell which control or row stopped the
            ' copy.
            Return False
        End Try

        ' This point is reached only when no statement in the Try block threw, meaning rows 0 to
        ' 427 and 429 to 446 have all been assigned in this call.
        Return True
    End Function


End Module
