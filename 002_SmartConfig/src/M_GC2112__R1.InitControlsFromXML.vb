Option Strict Off
Option Explicit On

Imports SmartConfig.myDefinitions
Imports SmartConfig.MyFunctions
Imports System.Globalization

Partial Module M_GC2112__R1

    ''' <summary>
    ''' Fills the settings controls from table 0 of frmMain.FileSavingDataSet. Column 3 of each row
    ''' holds the stored value. The row index is the parameter number and is also the first index
    ''' into Parameter_array_2_3, whose column 5 is the divisor from stored to shown value: a stored
    ''' 125 with divisor 10 shows as 12.5. Returns True only if every assignment below succeeds.
    ''' </summary>
    Public Function InitControlsFromXML_2_3() As Boolean
        ' One Try spans every assignment, so the steps run strictly in order and the first
        ' exception skips all later controls, including the name slots and profile id filled at
        ' the end. Row 0 is never read; the first control takes row 1. The name loop reads up to
        ' row 376, so table 0 needs at least 377 rows, and a shorter table throws at the first
        ' missing index.
        Try
            ' The second argument to GetStringFromInteger is the same for every control of one
            ' kind in this function: 10 for each source, 166 for each input polarity, 159 for most
            ' action lists, 55 for each activation.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3), 193)
            ' The stored number becomes a CheckState: 0 is unchecked, 1 checked, 2 indeterminate.
            ' The CheckState setter rejects any other number with an exception, which ends the
            ' load.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            ' Convert.ToUInt16 rounds the scaled value to a whole number, with midpoints going to
            ' the even neighbour. It throws on a negative result or one above 65535. Assigning a
            ' Value outside the control's Minimum to Maximum also throws. Either way the load
            ' returns False.
            frmModule.udContrast.Value = Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)) / Parameter_array_2_3(3, 5)))
            ' Like the lamp-test flag, the stored object goes straight to CheckState. With Option
            ' Strict Off the conversion happens at run time, so a DBNull or non-numeric entry
            ' throws and ends the load.
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' The raw cell object is passed to GetStringFromInteger without scaling or conversion.
            ' Only the second argument differs between list controls, here 182 for communication
            ' mode.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3), 182)
            ' The slave address is written through Text rather than Value. The divided and rounded
            ' UInt16 is assigned as its string form, so a stored 17 with divisor 1 gives the text
            ' 17. The rounding and the 0 to 65535 limit of Convert.ToUInt16 still apply before the
            ' assignment.
            frmModule.udMBSlave.Text = Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_2_3(6, 5)))
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3), 184)
            ' Rows 5, 7 and 8 all feed lists, each with its own second argument. Row 6, between
            ' them, is the numeric slave address.
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3), 198)
            ' Row 9 is the enable flag for the group on rows 10 to 12: a threshold, a delay and a
            ' duration.
            frmModule.chBtsEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)
            ' There is no UInt16 step here, so a fractional scaled value is kept.
            frmModule.udBtsTh.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)) / Parameter_array_2_3(10, 5))
            ' Unlike the threshold before it, delay and duration are rounded to whole numbers. A
            ' stored 35 with divisor 10 gives 3.5, which rounds to 4. A stored 25 gives 2.5, which
            ' rounds to 2.
            frmModule.udBtsDelay.Value = Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)) / Parameter_array_2_3(11, 5)))
            frmModule.udBtsDGDuratn.Value = Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)) / Parameter_array_2_3(12, 5)))
            ' Row 13 goes to CheckState, so it must hold 0, 1 or 2. The off and on times on rows
            ' 14 and 15 after it are both rounded to whole numbers.
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) / Parameter_array_2_3(14, 5)))
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)) / Parameter_array_2_3(15, 5)))
            ' The first input block begins here. Each of DIA, DIB, DIC, DID, DIE, DI2F, DI2G, DI2H
            ' and DI2I takes five consecutive rows, in the order source, polarity, action,
            ' activation and delay. DIA uses rows 16 to 20, and each later input starts five rows
            ' on.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3), 10)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3), 166)
            ' Unlike its neighbours, this row index comes from NumberOfAuxiliaryStings rather than
            ' a literal. The DIA action list therefore shows whichever row that value names, while
            ' the polarity and activation around it read rows 17 and 19.
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), 159)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3), 55)
            DigitalInputs.udDIADelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) / Parameter_array_2_3(20, 5)))
            ' DIB reads rows 21 to 25, five after DIA, with the same list arguments for source,
            ' polarity, action and activation.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3), 10)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3), 159)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3), 55)
            DigitalInputs.udDIBDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) / Parameter_array_2_3(25, 5)))
            ' DIC reads rows 26 to 30.
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3), 10)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3), 159)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3), 55)
            DigitalInputs.udDICDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) / Parameter_array_2_3(30, 5)))
            ' DID reads rows 31 to 35.
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3), 10)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3), 159)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), 55)
            DigitalInputs.udDIDDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) / Parameter_array_2_3(35, 5)))
            ' DIE reads rows 36 to 40.
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3), 10)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3), 159)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), 55)
            DigitalInputs.udDIEDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) / Parameter_array_2_3(40, 5)))
            ' DI2F continues the run at rows 41 to 45. The naming changes from DIE to DI2F, but
            ' the five-row stride does not.
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3), 10)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3), 159)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3), 55)
            DigitalInputs.udDI2FDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) / Parameter_array_2_3(45, 5)))
            ' DI2G reads rows 46 to 50.
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3), 10)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3), 159)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3), 55)
            DigitalInputs.udDI2GDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) / Parameter_array_2_3(50, 5)))
            ' DI2H reads rows 51 to 55.
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3), 10)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), 159)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3), 55)
            DigitalInputs.udDI2HDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) / Parameter_array_2_3(55, 5)))
            ' DI2I is the last block in the run, at rows 56 to 60. Its delay on row 60 is the last
            ' value before the sensor settings start on row 61.
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3), 10)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3), 159)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3), 55)
            DigitalInputs.udDI2IDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) / Parameter_array_2_3(60, 5)))
            ' The sensor settings start here. The LOP analog source on row 61 uses its own list
            ' argument, 65, and rows 62 to 66 repeat the five-row input pattern for the input that
            ' goes with it.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3), 65)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3), 10)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3), 159)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) / Parameter_array_2_3(66, 5)))
            ' Rows 67 to 71 alternate flags and thresholds: the shutdown flag on 67 with its
            ' threshold on 68, the warning flag on 69 with its threshold on 70, then an alarm flag
            ' on 71.
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3)
            ' Each threshold is scaled by the divisor of its own row, so a stored 15 with divisor
            ' 10 shows 1.5.
            InputSensorCalib.udLOPShutDownThreshold.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) / Parameter_array_2_3(68, 5)))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) / Parameter_array_2_3(70, 5)))
            InputSensorCalib.chOilAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3)
            ' The row jumps from 71 to 92 because rows 72 to 91 hold the LOP curve points, which
            ' the loop below reads. FLS then follows the same layout as LOP: a source, a five-row
            ' input block on rows 93 to 97, and then thresholds.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3), 67)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3), 10)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3), 159)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3), 55)
            InputSensorCalib.udDIHDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) / Parameter_array_2_3(97, 5)))
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(98).Item(3)
            ' The fuel thresholds, capacity, theft threshold and consumption on rows 99 to 105
            ' keep fractional values, since none of them passes through Convert.ToUInt16.
            InputSensorCalib.udFuelShutThresh.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(99).Item(3) / Parameter_array_2_3(99, 5)))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(100).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(101).Item(3) / Parameter_array_2_3(101, 5)))
            InputSensorCalib.udFuelCap.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(102).Item(3) / Parameter_array_2_3(102, 5)))
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(103).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(104).Item(3) / Parameter_array_2_3(104, 5)))
            ' Row 105 ends the FLS settings read here. Row 106 is not read by this function, and
            ' the FLS curve starts on row 107.
            InputSensorCalib.udFuelConsumptn.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(105).Item(3) / Parameter_array_2_3(105, 5)))

            ' Rows 107 to 126 are left to the curve loop. The engine temperature group starts on
            ' row 127 with list argument 68, followed by its input block on rows 128 to 132.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3), 68)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3), 10)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(129).Item(3), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(130).Item(3), 159)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(131).Item(3), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3) / Parameter_array_2_3(132, 5)))

            ' The temperature action on row 133 uses list argument 153, not the 159 of the input
            ' action lists. The ECM current action on row 296 also uses 153.
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3), 153)
            InputSensorCalib.udTempThres.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3) / Parameter_array_2_3(134, 5)))
            ' After row 135, the ET curve takes rows 136 to 155, so the next single setting is the
            ' S1 selection on row 156.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3)
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3), 75)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3), 10)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3), 166)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3), 159)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3), 55)
            InputSensorCalib.udDIMDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) / Parameter_array_2_3(161, 5)))

            ' Rows 162 to 165 hold the four S1 shelter values, each scaled by its own divisor. The
            ' notification flag on row 166 follows, and the S1 curve then fills rows 167 to 186.
            InputSensorCalib.udS1ShelterHighThreshold.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) / Parameter_array_2_3(162, 5)))
            InputSensorCalib.udS1ShelterLowThreshold.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) / Parameter_array_2_3(163, 5)))
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) / Parameter_array_2_3(164, 5)))
            InputSensorCalib.udS1ShelterDGRunDuration.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) / Parameter_array_2_3(165, 5)))
            InputSensorCalib.chS1ShelterNotification.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3)
            ' The S2 group starts on row 187, after the S1 curve. Its input block is on rows 188
            ' to 192, and its action, threshold, threshold type and alarm flag are on rows 193 to
            ' 196.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3), 63)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3), 10)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3), 166)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3), 159)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3), 55)
            InputSensorCalib.udDINDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_2_3(192, 5)))
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3), 154)
            InputSensorCalib.udS2Threshold.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_2_3(194, 5)))
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3), 203)
            InputSensorCalib.chS2CktAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3)
            ' Row 217 follows the S2 curve on rows 197 to 216. The LOP current selection and the
            ' S4 selection after it each use one selection row plus a five-row input block,
            ' together covering rows 217 to 228.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3), 73)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3), 10)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3), 159)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3), 55)
            InputSensorCalib.udDIODelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / Parameter_array_2_3(222, 5)))
            ' The S4 selection on row 223 begins the last input block, rows 224 to 228. Its delay
            ' is the last sensor value before the outputs start on row 229.
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3), 74)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3), 10)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3), 166)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3), 159)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3), 55)
            InputSensorCalib.udS4DigitalInputDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) / Parameter_array_2_3(228, 5)))

            ' TmpIdx indexes the point arrays. Each of tbETx, tbETy, tbFLSx, tbFLSy, tbLOPx,
            ' tbLOPy, tbS1x, tbS1y, tbS2x and tbS2y needs at least 10 elements, or the loop throws
            ' at the first missing one.
            Dim TmpIdx As Integer
            ' All five curves are filled in the same pass, point by point. A bad value in any
            ' curve stops the loop, leaving the earlier points of every curve already shown.
            For TmpIdx = 0 To 9 Step 1
                ' Each curve has 10 points stored as x,y row pairs, with x on one row and y on the
                ' next. For TmpIdx 9 the ET pair is rows 154 and 155. The ranges are 72-91 for
                ' LOP, 107-126 for FLS, 136-155 for ET, 167-186 for S1 and 197-216 for S2. The x
                ' values are not divided by a scale, and Convert.ToUInt16 rounds them to whole
                ' numbers.
                InputSensorCalib.tbETx(TmpIdx).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(136 + 2 * TmpIdx).Item(3)))
                ' The ET and S1 y values are not divided by a scale; 273 is subtracted instead, so
                ' a stored 373 shows as 100.
                InputSensorCalib.tbETy(TmpIdx).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(137 + 2 * TmpIdx).Item(3)) - 273
                ' FLS x is read from row 107 + 2 * TmpIdx, so point 0 reads row 107 and point 9
                ' reads row 125. The UInt16 result is written to Text as its string form.
                InputSensorCalib.tbFLSx(TmpIdx).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(107 + 2 * TmpIdx).Item(3)))
                ' FLS y is divided by the divisor of its own row, so a stored 455 with divisor 10
                ' shows 45.5. The Double reaches Text through an implicit string conversion that
                ' uses the current culture, so the decimal separator depends on the machine. A
                ' zero divisor does not throw here; it shows an infinity or NaN text instead.
                InputSensorCalib.tbFLSy(TmpIdx).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(108 + 2 * TmpIdx).Item(3)) / Parameter_array_2_3(108 + 2 * TmpIdx, 5))
                ' LOP x values start at row 72, so point 0 reads row 72 with its y on row 73, and
                ' point 9 reads rows 90 and 91.
                InputSensorCalib.tbLOPx(TmpIdx).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(72 + 2 * TmpIdx).Item(3)))
                InputSensorCalib.tbLOPy(TmpIdx).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(73 + 2 * TmpIdx).Item(3)) / Parameter_array_2_3(73 + 2 * TmpIdx, 5))

                InputSensorCalib.tbS1x(TmpIdx).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(167 + 2 * TmpIdx).Item(3)))
                ' Like ET y, S1 y subtracts 273 and uses no divisor. A stored 298 shows as 25, and
                ' a stored value below 273 shows as a negative number.
                InputSensorCalib.tbS1y(TmpIdx).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(168 + 2 * TmpIdx).Item(3)) - 273
                InputSensorCalib.tbS2x(TmpIdx).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197 + 2 * TmpIdx).Item(3)))
                ' S2 y uses the divisor of its own row, as FLS and LOP do. Point 9 reads x from
                ' row 215 and y from row 216.
                InputSensorCalib.tbS2y(TmpIdx).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198 + 2 * TmpIdx).Item(3)) / Parameter_array_2_3(198 + 2 * TmpIdx, 5))
            Next TmpIdx

            ' Each output uses two adjacent rows, source on the odd row and polarity on the next
            ' even row, from 229/230 for DOA to 245/246 for DOPfcB.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3), 99)
            ' The sources of all nine outputs are assigned first, with list argument 99, and the
            ' matching polarity rows are filled in a second pass below. Splitting them by line
            ' order does not change which row a control reads.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3), 99)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3), 99)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3), 99)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3), 99)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3), 99)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3), 99)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3), 99)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3), 99)

            ' Output polarity uses list argument 167, not the 166 used for input polarity. DOA
            ' polarity is on row 230, one after its source.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3), 167)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3), 167)
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3), 167)
            ' DOPfcB polarity on row 246 is the last output row; the timers begin on row 247.
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3), 167)

            ' The timers occupy rows 247 to 264 and keep fractions, so a stored 105 with divisor
            ' 10 sets 10.5. Apart from the swapped pair below, they follow line order with one row
            ' per control.
            frmTimers.udCrankTime.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / Parameter_array_2_3(247, 5)))
            frmTimers.udCrankRest.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_2_3(248, 5)))
            frmTimers.udManStartDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / Parameter_array_2_3(249, 5)))
            frmTimers.udAutoStartDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / Parameter_array_2_3(250, 5)))
            frmTimers.udMonOn.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / Parameter_array_2_3(251, 5)))
            frmTimers.udMainsTrans.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / Parameter_array_2_3(252, 5)))
            frmTimers.udGenTrans.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / Parameter_array_2_3(253, 5)))
            frmTimers.udWarmUpDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_array_2_3(254, 5)))
            frmTimers.udReturnDelay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_2_3(255, 5)))
            frmTimers.udCoolTime.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_2_3(256, 5)))
            ' udStopSol reads row 258 and udFailStop row 257, out of line order. The row number,
            ' not the line position, decides which stored value a control gets.
            frmTimers.udStopSol.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_2_3(258, 5)))
            ' udFailStop takes row 257, the row skipped between udCoolTime on row 256 and
            ' udStopSol on row 258.
            frmTimers.udFailStop.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) / Parameter_array_2_3(257, 5)))
            frmTimers.udTransTime.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_2_3(259, 5)))
            ' udPowerSave through udTestMode read rows 260 to 264, the last timer rows. Row 265
            ' after them is the alternator flag tested below.
            frmTimers.udPowerSave.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) / Parameter_array_2_3(260, 5)))
            frmTimers.udPageDisplay.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_2_3(261, 5)))
            frmTimers.udDeepSleep.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_array_2_3(262, 5)))
            frmTimers.udAudAlarm.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) / Parameter_array_2_3(263, 5)))
            frmTimers.udTestMode.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / Parameter_array_2_3(264, 5)))
            ' Only a stored 1 selects Yes; 0 and every other value select No. Both buttons are
            ' set, so exactly one of the pair ends up checked.
            If frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = 1 Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' The stored value is used directly as the list position, not looked up as text. It
            ' must therefore be a zero-based index within cbPoles.Items; a value outside that
            ' range throws and the load returns False.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3)
            ' The AC system selection uses list argument 194, the same one the mains system on row
            ' 307 uses.
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3), 194)
            frmGenerator.udLoadVolt.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_2_3(268, 5)))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) / Parameter_array_2_3(269, 5)))
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3), 159)
            ' Row 272 is not read by this function. After the phase-rotation action on row 271,
            ' the next value is row 273, read as a CheckState.
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3)
            ' Rows 274 to 289 are eight flag-and-threshold pairs, in the order under-voltage,
            ' over-voltage, under-frequency and over-frequency, with shutdown before warning in
            ' each. Each flag row is even and its threshold follows on the next odd row.
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3)
            frmGenerator.udUVShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) / Parameter_array_2_3(275, 5)))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) / Parameter_array_2_3(277, 5)))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_2_3(279, 5)))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_2_3(281, 5)))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_2_3(283, 5)))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_2_3(285, 5)))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_2_3(287, 5)))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) / Parameter_array_2_3(289, 5)))
            ' The CT primary on row 290 comes before the over-current group on rows 291 to 293: an
            ' action with list argument 154, then a threshold and a delay.
            frmGenerator.udCTPri.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / Parameter_array_2_3(290, 5)))
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3), 154)
            frmGenerator.udOCTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) / Parameter_array_2_3(292, 5)))
            frmGenerator.udOCDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_2_3(293, 5)))
            ' Row 294 is a list value with argument 169, and row 295 is a scaled ratio. The ECM
            ' current group on rows 296 to 298 follows.
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3), 169)
            frmGenerator.udEarthRatio.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_2_3(295, 5)))
            frmGenerator.cbECMCurrActn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3), 153)
            frmGenerator.udECMCurrThresh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / Parameter_array_2_3(297, 5)))
            frmGenerator.udECMCurrDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) / Parameter_array_2_3(298, 5)))
            ' Row 299 is followed by two action, threshold and delay groups: overload on rows 300
            ' to 302 with list argument 154, and load unbalance on rows 303 to 305 with list
            ' argument 159.
            frmGenerator.udGenRate.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_2_3(299, 5)))
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3), 154)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / Parameter_array_2_3(301, 5)))
            frmGenerator.udOLDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) / Parameter_array_2_3(302, 5)))
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3), 159)
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / Parameter_array_2_3(304, 5)))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) / Parameter_array_2_3(305, 5)))

            ' The mains group runs from row 306 to row 321. Its enable flag comes first, and its
            ' system list reuses argument 194.
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3)
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3), 194)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3)
            ' The mains phase-rotation action uses list argument 156, not the 159 used by the
            ' generator's action on row 271.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3), 156)
            ' Rows 310 to 321 are four triples of enable flag, trip level and return level, for
            ' under-voltage, over-voltage, under-frequency and over-frequency. Each trip and
            ' return level is scaled by the divisor of its own row.
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3)
            frmMains.udUVTrip.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / Parameter_array_2_3(311, 5)))
            frmMains.udUVReturn.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) / Parameter_array_2_3(312, 5)))
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3)
            frmMains.udOVTrip.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) / Parameter_array_2_3(314, 5)))
            frmMains.udOVReturn.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) / Parameter_array_2_3(315, 5)))
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3)
            frmMains.udUFTrip.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) / Parameter_array_2_3(317, 5)))
            frmMains.udUFReturn.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / Parameter_array_2_3(318, 5)))
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3)
            frmMains.udOFTrip.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_array_2_3(320, 5)))
            frmMains.udOFReturn.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_array_2_3(321, 5)))

            ' The start attempt count is stored unscaled, with no divisor.
            frmEngine.udStartAttempts.Value = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3)))
            ' The engine settings run from row 323 to row 352, mixing CheckState flags with scaled
            ' values. Rows 325 to 327 are three flags in a row.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3)
            frmEngine.udDisOilTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_2_3(324, 5)))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3)
            frmEngine.udPresTranTime.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_2_3(328, 5)))
            frmEngine.udDisFreq.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_2_3(329, 5)))
            frmEngine.udDisSpeed.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_2_3(330, 5)))
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) / Parameter_array_2_3(332, 5)))
            ' Row 333 is a list value with argument 175. The teeth count on row 334 after it is
            ' still divided by its divisor, unlike the start attempts on row 322.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3), 175)
            frmEngine.udTeeth.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) / Parameter_array_2_3(334, 5)))
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3)
            frmEngine.udUSShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) / Parameter_array_2_3(336, 5)))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) / Parameter_array_2_3(337, 5)))
            ' The over-speed threshold and delay on rows 338 and 339 have no flag read before
            ' them, unlike under-speed, whose flag is on row 335.
            frmEngine.udOSShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) / Parameter_array_2_3(338, 5)))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) / Parameter_array_2_3(339, 5)))
            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) / Parameter_array_2_3(340, 5)))
            ' Low battery, high battery and the CA group each use three rows (action, threshold
            ' and delay) on rows 341 to 349, all with action list argument 159.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3), 159)
            frmEngine.udLowBatTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) / Parameter_array_2_3(342, 5)))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) / Parameter_array_2_3(343, 5)))
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3), 159)
            frmEngine.udHighBatTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) / Parameter_array_2_3(345, 5)))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) / Parameter_array_2_3(346, 5)))
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3), 159)
            frmEngine.udCAFailTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) / Parameter_array_2_3(348, 5)))
            frmEngine.udCADelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) / Parameter_array_2_3(349, 5)))
            ' Row 350 is a scaled time. Row 351 is then a flag, followed by the value on row 352,
            ' which is the last engine setting.
            frmEngine.udPHTime.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) / Parameter_array_2_3(350, 5)))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3)
            frmEngine.udPHTemp.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) / Parameter_array_2_3(352, 5)))

            ' The service due date is rebuilt from three rows and parsed with this format instead
            ' of the current culture. The order of its parts therefore does not depend on the
            ' machine's regional settings.
            Dim DateFormat As New DateTimeFormatInfo
            ' tmp_str collects the joined day, month and year text before the parse.
            Dim tmp_str As String
            ' ShortDatePattern fixes the day, month, year order. DateSeparator matches the "/"
            ' used to join the parts.
            DateFormat.ShortDatePattern = "dd/MM/yyyy"
            DateFormat.DateSeparator = "/"
            ' The maintenance action on row 353 uses list argument 155, and the hours value on row
            ' 354 is scaled as usual. Neither depends on DateFormat.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3), 155)
            frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) / Parameter_array_2_3(354, 5)))

            ' These conversions throw on a negative, non-numeric or over-65535 stored value, which
            ' ends the load before the date is parsed.
            Dim tmp1 As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3))
            Dim tmp2 As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3))
            Dim tmp3 As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3))
            ' Rows 355, 356 and 357 give day, month and year, each divided by its own scale. Each
            ' result must be a whole number: a fraction would carry a decimal separator into the
            ' joined text, the parse would fail, and the load would return False.
            tmp_str = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) / Parameter_array_2_3(355, 5))) & "/" & Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) / Parameter_array_2_3(356, 5))) & "/" & Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) / Parameter_array_2_3(357, 5)))
            ' Convert.ToDateTime reads the text in day, month, year order through DateFormat. A
            ' stored day of 5 and month of 3 with divisors of 1 give text beginning 5/3/, which is
            ' read as day 5 of month 3, not month 5. A combination that names no real day, such as
            ' day 31 with month 2, fails the parse and returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(tmp_str, DateFormat)

            Dim tmpstr As String = String.Empty
            ' posit starts at 0 from the empty string and is recomputed for every name.
            Dim posit As Integer = (CInt(tmpstr.Length / 2))
            ' The loop rewrites all 18 slots of Aux_Inputs_Strings, indices 0 to 17, so the array
            ' must hold at least 18 entries.
            Dim i As Integer
            For i = 0 To 17
                ' Each slot is reset to 20 spaces before the name is placed, so a short name never
                ' keeps characters left from an earlier load.
                Aux_Inputs_Strings(i) = ("                    ") 'Name can have maximum of 20 characters
                ' The 18 names come from consecutive rows 359 to 376 (357 + i + 2), in the order
                ' of the assignments below. Slots 0 to 8 go to DigitalInputs, 9 to 16 to
                ' InputSensorCalib, and 17 to frmModule, so the row order and this mapping must
                ' change together.
                tmpstr = (frmMain.FileSavingDataSet.Tables(0).Rows(357 + (i + 2)).Item(3).ToString) 'Name can have maximum of 20 characters
                posit = CInt(tmpstr.Length / 2)
                ' A 20-character name gives posit 0 and fills the whole field. A 19-character name
                ' also gives posit 0, because 9.5 rounds to 10, which leaves one trailing space.
                posit = 10 - posit
                ' This centres the name in a 20-character field. posit is 10 minus half the name
                ' length, and CInt rounds a .5 half to the nearest even integer. A 6-character
                ' name gets posit 7: 7 spaces, the name, then 7 spaces. A 5-character name gets
                ' posit 8, since 2.5 rounds to 2: 8 spaces, the name, then 7 spaces. A name longer
                ' than 20 characters makes Remove run past the end and throw, so the whole load
                ' returns False.
                Aux_Inputs_Strings(i) = Aux_Inputs_Strings(i).ToString.Remove(posit, tmpstr.Length)
                ' Remove deleted exactly tmpstr.Length spaces, so inserting the name restores the
                ' 20-character length. A 6-character name at posit 7 leaves 14 spaces after Remove
                ' and 20 characters after Insert.
                Aux_Inputs_Strings(i) = Aux_Inputs_Strings(i).ToString.Insert(posit, tmpstr)
            Next
            ' Only trailing spaces are trimmed, so the leading padding from the centring stays in
            ' the text box. A 4-character name shows with 8 spaces in front. An empty stored name
            ' gives posit 10, removes and inserts nothing, and ends up as empty text.
            DigitalInputs.tbDIAName.Text = (Aux_Inputs_Strings(0).ToString.TrimEnd)
            ' Slots 1 to 8 go to the other eight inputs, DIB through DI2I, in the same order as
            ' their setting blocks.
            DigitalInputs.tbDIBName.Text = (Aux_Inputs_Strings(1).ToString.TrimEnd)
            DigitalInputs.tbDICName.Text = (Aux_Inputs_Strings(2).ToString.TrimEnd)
            DigitalInputs.tbDIDName.Text = (Aux_Inputs_Strings(3).ToString.TrimEnd)
            DigitalInputs.tbDIEName.Text = (Aux_Inputs_Strings(4).ToString.TrimEnd)
            DigitalInputs.tbDI2FName.Text = (Aux_Inputs_Strings(5).ToString.TrimEnd)
            DigitalInputs.tbDI2GName.Text = (Aux_Inputs_Strings(6).ToString.TrimEnd)
            DigitalInputs.tbDI2HName.Text = (Aux_Inputs_Strings(7).ToString.TrimEnd)
            DigitalInputs.tbDI2IName.Text = (Aux_Inputs_Strings(8).ToString.TrimEnd)
            ' Slot 9, from row 368, fills tbDIFName on InputSensorCalib. The other sensor slots
            ' follow in order up to tbS2AuxName in slot 16, from row 375.
            InputSensorCalib.tbDIFName.Text = (Aux_Inputs_Strings(9).ToString.TrimEnd)
            InputSensorCalib.tbDIHName.Text = (Aux_Inputs_Strings(10).ToString.TrimEnd)
            InputSensorCalib.tbEngTempDIName.Text = (Aux_Inputs_Strings(11).ToString.TrimEnd)
            InputSensorCalib.tbDIMName.Text = (Aux_Inputs_Strings(12).ToString.TrimEnd)
            InputSensorCalib.tbDINName.Text = (Aux_Inputs_Strings(13).ToString.TrimEnd)
            InputSensorCalib.tbDIOName.Text = (Aux_Inputs_Strings(14).ToString.TrimEnd)
            InputSensorCalib.tbS4DigitalInputName.Text = (Aux_Inputs_Strings(15).ToString.TrimEnd)
            InputSensorCalib.tbS2AuxName.Text = (Aux_Inputs_Strings(16).ToString.TrimEnd)

            ' Slot 17 holds the profile id rather than an input name, and gets the same centring
            ' and trailing trim.
            frmModule.tbProfileId.Text = (Aux_Inputs_Strings(17).ToString.TrimEnd)


            ' True is set only after every control has been filled.
            InitControlsFromXML_2_3 = True
        Catch ex As Exception
            ' Any exception ends the load here: a failed conversion, a value outside a control's
            ' range, or a missing row. Controls set before the failing line keep their new values,
            ' so a False result can leave the screens partly filled from the file and partly as
            ' they were.
            InitControlsFromXML_2_3 = False
        End Try

    End Function

End Module
