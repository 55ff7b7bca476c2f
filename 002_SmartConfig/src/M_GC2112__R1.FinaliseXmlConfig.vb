Imports System.Drawing.Drawing2D
Imports System.Xml
Imports ClassComPort

Partial Module M_GC2112__R1

    ''' <summary>
    ''' Copies every setup screen into column 3 of the first table, one setting per fixed row
    ''' number, so the row indices define the file layout. Returns True only when every line runs.
    ''' Any exception returns False, for example an empty selection, unparsable text, a value
    ''' outside the target integer range, or an over-long name. Rows written before the failing line
    ''' keep their new values, so a False result can leave the table partly updated.
    ''' </summary>
    Public Function FinaliseXmlConfig_2_3() As Boolean
        ' Every write goes to column 3 of table 0 at a fixed row index, up to row 376. The table
        ' must therefore already hold at least 377 rows and four columns, or the first missing
        ' index throws and the function returns False. Because everything sits in one Try, the
        ' first failing line stops all later writes, and the caller receives only False, never the
        ' exception itself. The table is renamed first, so the rename happens even when a later
        ' line fails.
        Try

            'Add Create XML content
            frmMain.FileSavingDataSet.Tables(0).TableName = "Parameter_set_v2_3"
            ' Row 0 always receives 1, independent of any screen.
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = 1  'FW version

            ' Combo box settings are stored as their SelectedIndex. With nothing selected,
            ' SelectedIndex is -1, which Convert.ToUInt16 cannot represent, so the save fails with
            ' False.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = Convert.ToUInt16(frmModule.cbPowerOnMode.SelectedIndex)
            ' Check boxes are stored from CheckState: 0 for unchecked, 1 for checked, 2 for
            ' indeterminate.
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Contrast is stored signed, in the range -32768 to 32767, unlike most rows, which use
            ' UInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = Convert.ToInt16(frmModule.udContrast.Value)
            ' Row 4 follows the same check box rule as row 2, so anything that reads this row must
            ' accept 0, 1 and 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' Rows 5 to 8 hold the communication settings, all read from frmModule. The list
            ' position is stored, so the third entry of cbCommMode is saved as 2. Reordering the
            ' items on the form therefore changes what every saved value means.
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = Convert.ToUInt16(frmModule.cbCommMode.SelectedIndex)
            ' The slave number is written as entered, with no factor, so 17 is stored as 17. A
            ' value below 0 or above 65535 cannot be converted and the save returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = Convert.ToUInt16(frmModule.udMBSlave.Value)
            ' The baud rate is saved as its list position, not as the rate itself, so the order of
            ' the items in cbMBBaudrate is part of the saved layout.
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = Convert.ToUInt16(frmModule.cbMBBaudrate.SelectedIndex)
            ' Parity is also a list position. An empty selection gives -1, which fails here,
            ' leaving rows 0 to 7 already updated and row 8 onward untouched.
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = Convert.ToUInt16(frmModule.cbParityBit.SelectedIndex)


            ' Rows 9 to 15 come from frmModule: an enable flag at row 9, three scaled signed
            ' values at rows 10 to 12, then a second flag at row 13 with its two scaled times at
            ' rows 14 and 15.
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Numeric settings are multiplied by the factor in column 5 of Parameter_array_2_3 to
            ' reach device units. With a factor of 10, 2.5 becomes 25. A scaled result outside
            ' -32768 to 32767 throws and the save returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(10)(3) = Convert.ToInt16(frmModule.udBtsTh.Value * Parameter_array_2_3(10, 5))
            ' This delay is scaled by the factor at its own row, 11. With a factor of 1, a delay
            ' of 30 stays 30, while a scaled result above 32767 fails the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = Convert.ToInt16(frmModule.udBtsDelay.Value * Parameter_array_2_3(11, 5))
            ' This uses the same signed scaling, with the factor of row 12. A factor of 10 turns
            ' 12.5 into 125.
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = Convert.ToInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_2_3(12, 5))
            ' The name begins with cb, but the value is read from CheckState, so it is saved as 0,
            ' 1 or 2 like the other check boxes.
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' Rows 14 and 15 hold the off and on times that belong with the flag at row 13. Each
            ' is scaled by the factor at its own row and stored signed, so negative scaled values
            ' down to -32768 are kept rather than failing.
            frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_2_3(14, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_2_3(15, 5))


            ' SelectedItem is Nothing when no entry is selected, so ToString throws and the save
            ' returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 10)
            ' These indexes are assigned without conversion, so an unselected box stores -1 here.
            ' The UInt16 rows further down fail instead in the same situation.
            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Scaled values converted to UInt16 must lie between 0 and 65535, otherwise the
            ' conversion throws. Convert.ToUInt16 rounds halves to even, so 2.5 becomes 2 and 3.5
            ' becomes 4.
            frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_2_3(31, 5))

            ' Digital inputs form blocks of five rows: source, polarity, action, activation and
            ' delay. Channel A starts at row 16 and B at row 21. Counting A as 0, channel k starts
            ' at row 16 + 5k, so channel E (k = 4) starts at row 36, and channel I (k = 8) ends
            ' the series at row 60.
            frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 10) 'reserved
            ' The polarity of channel B is stored as its raw list index, by the same rule as
            ' channel A.
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_2_3(36, 5))

            ' Channel C fills rows 26 to 30 in the same five-row order.
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 10) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = DigitalInputs.cbDICPolarity.SelectedIndex 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_2_3(41, 5))

            ' Channel D fills rows 31 to 35.
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 10) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_2_3(46, 5))

            ' Channel E fills rows 36 to 40. It is the last channel whose polarity, action and
            ' activation indexes are written without conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 10) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_2_3(51, 5))


            ' Channel F begins the second group of digital inputs at row 41. From here on, the
            ' list indexes pass through Convert.ToUInt16, so each stored index lies between 0 and
            ' 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 10) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(43)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(44)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            ' For channels F to I, the delay factor is read from the same index as the target row,
            ' here 45. With a factor of 10, a delay of 1.5 is stored as 15.
            frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * Parameter_array_2_3(45, 5))

            ' Channel G fills rows 46 to 50, with its delay scaled by the factor of row 50.
            frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 10) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * Parameter_array_2_3(50, 5))

            ' Channel H fills rows 51 to 55, with its delay scaled by the factor of row 55.
            frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 10) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(54)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * Parameter_array_2_3(55, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 10) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(58)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(60)(3) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * Parameter_array_2_3(60, 5))


            ' Rows 61 to 71 describe the oil input. The source index is at row 61, and a five-row
            ' digital input block at rows 62 to 66 follows the same order as the digital input
            ' channels. The shutdown and warning enable-and-threshold pairs and an alarm flag come
            ' after it.
            frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 10) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(63)(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(64)(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(65)(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            ' This delay uses the factor at its own row, 66. A factor of 10 stores 0.5 as 5.
            frmMain.FileSavingDataSet.Tables(0).Rows(66)(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_2_3(66, 5))

            ' Each enable flag is followed by its threshold: 67 with 68 for shutdown, and 69 with
            ' 70 for warning. The thresholds are converted to UInt16, so a negative scaled
            ' threshold fails the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(67)(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(68)(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_2_3(68, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(69)(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(70)(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_2_3(70, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(71)(3) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)

            ' Rows 72 to 91, between the oil settings and this one, are filled by the curve loop
            ' further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(92)(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            ' This continues the fuel block that starts at row 92. It holds a digital input block
            ' at rows 93 to 97, a shutdown flag and threshold at 98 and 99, and a warning flag and
            ' threshold at 100 and 101. Capacity, a theft flag and threshold, and consumption
            ' follow.
            frmMain.FileSavingDataSet.Tables(0).Rows(93)(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 10) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(94)(3) = Convert.ToUInt16(InputSensorCalib.cbDIHPolarity.SelectedIndex) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(95)(3) = Convert.ToUInt16(InputSensorCalib.cbDIHAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(96)(3) = Convert.ToUInt16(InputSensorCalib.cbDIHActiv.SelectedIndex)
            ' The delay of this digital input block is scaled by the factor of its own row, 97.
            frmMain.FileSavingDataSet.Tables(0).Rows(97)(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_2_3(97, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(98)(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(99)(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_2_3(99, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(100)(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(101)(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_2_3(101, 5))
            ' Capacity is scaled by the factor at row 102. With a factor of 10, any capacity above
            ' 6553.5 gives more than 65535 and fails the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(102)(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_2_3(102, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(103)(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(104)(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_2_3(104, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(105)(3) = Convert.ToUInt16(InputSensorCalib.udFuelConsumptn.Value * Parameter_array_2_3(105, 5))
            ' Row 106 always receives 1, whatever the screens show, and closes the fuel block just
            ' before the curve rows 107 to 126.
            frmMain.FileSavingDataSet.Tables(0).Rows(106)(3) = 1 'Dummy

            ' Rows 107 to 126 hold the fuel level curve written in the loop below.
            frmMain.FileSavingDataSet.Tables(0).Rows(127)(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            ' Rows 127 to 135 hold the engine temperature input: the source at 127, a digital
            ' input block at 128 to 132, then an action index, a scaled threshold and a circuit
            ' fault flag.
            frmMain.FileSavingDataSet.Tables(0).Rows(128)(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 10) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(129)(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex) 'reserved
            frmMain.FileSavingDataSet.Tables(0).Rows(130)(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(131)(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(132)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_2_3(132, 5))

            ' Unlike the oil and fuel blocks, this block stores one action index at row 133
            ' instead of separate shutdown and warning flags.
            frmMain.FileSavingDataSet.Tables(0).Rows(133)(3) = Convert.ToUInt16(InputSensorCalib.cbTempAction.SelectedIndex)
            ' The threshold is scaled by the factor of row 134 and stored unsigned, without the
            ' 273 offset applied to this input's curve y values, so a scaled value below 0 fails
            ' the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(134)(3) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * Parameter_array_2_3(134, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(135)(3) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            ' Rows 136 to 155 hold the engine temperature curve written in the loop below.
            frmMain.FileSavingDataSet.Tables(0).Rows(156)(3) = Convert.ToUInt16(InputSensorCalib.cbS1SensorSelection.SelectedIndex)
            ' Rows 156 to 166 hold the S1 input: the selection index at 156, a digital input block
            ' at 157 to 161, then high and low thresholds, a monitoring delay, a run duration and
            ' a notification flag at 162 to 166.
            frmMain.FileSavingDataSet.Tables(0).Rows(157)(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 10)
            frmMain.FileSavingDataSet.Tables(0).Rows(158)(3) = Convert.ToUInt16(InputSensorCalib.cbDIMPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(159)(3) = Convert.ToUInt16(InputSensorCalib.cbDIMAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(160)(3) = Convert.ToUInt16(InputSensorCalib.cbDIMActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(161)(3) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * Parameter_array_2_3(161, 5))


            ' Rows 162 to 165 each use the factor at their own row index. With a factor of 1, a
            ' high threshold of 35 is stored as 35, and a fractional 35.5 rounds to the even value
            ' 36.
            frmMain.FileSavingDataSet.Tables(0).Rows(162)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_2_3(162, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(163)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_2_3(163, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(164)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_2_3(164, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(165)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_2_3(165, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(166)(3) = Convert.ToUInt16(InputSensorCalib.chS1ShelterNotification.CheckState)

            ' Rows 167 to 186 hold the S1 curve written in the loop below.
            frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) = Convert.ToUInt16(InputSensorCalib.cbS2SensorSelection.SelectedIndex)
            ' Rows 187 to 196 hold the S2 input: the selection at 187, a digital input block at
            ' 188 to 192, then an action index, a threshold, a threshold type and a circuit alarm
            ' flag at 193 to 196.
            frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 10)
            frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) = Convert.ToUInt16(InputSensorCalib.cbDINPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) = Convert.ToUInt16(InputSensorCalib.cbDINAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) = Convert.ToUInt16(InputSensorCalib.cbDINActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * Parameter_array_2_3(222, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) = Convert.ToUInt16(InputSensorCalib.cbS2Action.SelectedIndex)
            ' The threshold is scaled by the factor of row 194. The threshold type at row 195 is a
            ' separate list index saved next to it.
            frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) = Convert.ToUInt16(InputSensorCalib.udS2Threshold.Value * Parameter_array_2_3(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) = Convert.ToUInt16(InputSensorCalib.cbS2ThresholdType.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) = Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)

            ' Rows 197 to 216 hold the S2 curve written in the loop below.
            frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) = Convert.ToUInt16(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)
            ' Rows 217 to 222 pair the cbLOPCurrSelectn index with a digital input block, and rows
            ' 223 to 228 do the same for the S4 selection. Neither block has curve rows after it.
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 10)
            frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) = Convert.ToUInt16(InputSensorCalib.cbDIOPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(220)(3) = Convert.ToUInt16(InputSensorCalib.cbDIOAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) = Convert.ToUInt16(InputSensorCalib.cbDIOActivation.SelectedIndex)
            ' This delay uses the factor at its own row, 222.
            frmMain.FileSavingDataSet.Tables(0).Rows(222)(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_2_3(222, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) = Convert.ToUInt16(InputSensorCalib.cbS4SensorSelection.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(224)(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 10) 'Don't care
            frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex) 'Don't care
            frmMain.FileSavingDataSet.Tables(0).Rows(226)(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(227)(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)
            ' Row 228 is the last single input setting. The output rows begin at 229, after the
            ' curve loop.
            frmMain.FileSavingDataSet.Tables(0).Rows(228)(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_2_3(228, 5))


            ' i indexes the ten curve points. Every text box array read in the loop must hold at
            ' least ten elements, indices 0 to 9, or the loop throws and the save returns False.
            Dim i As Integer
            ' Each curve has ten points stored as interleaved pairs, with x on one row and y on
            ' the next. For i = 9 the engine temperature curve uses rows 154 and 155. The five
            ' curves exactly fill the gaps between the single settings: 72-91, 107-126, 136-155,
            ' 167-186 and 197-216. A point count above 10 would overwrite the row after each
            ' curve, e.g. row 156 after the engine temperature curve.
            For i = 0 To 9
                ' Point i of the engine temperature curve puts x on row 136 + 2i and y on row 137
                ' + 2i, so i = 0 uses rows 136 and 137. All five curves are written in the same
                ' pass. A bad value in any curve at point i therefore stops the loop with the
                ' earlier points of every curve already saved.
                frmMain.FileSavingDataSet.Tables(0).Rows(136 + (2 * i))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Temperature y values are stored with 273 added, as a signed 16-bit value, so -20
                ' becomes 253 and 100 becomes 373. Convert.ToInt16 rounds a fractional result to
                ' the nearest whole number, with halves going to the even neighbour.
                frmMain.FileSavingDataSet.Tables(0).Rows(137 + (2 * i))(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)
                ' x values are parsed as whole numbers. Text with a decimal point, blank text, or
                ' a negative number throws, and the save returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(107 + (2 * i))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' All ten fuel level y values share the scale factor of row 108, the first y row
                ' of this curve, rather than using one factor per point.
                frmMain.FileSavingDataSet.Tables(0).Rows(108 + (2 * i))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_2_3(108, 5))
                ' Point i of the oil curve puts x on row 72 + 2i and y on row 73 + 2i, ending at
                ' rows 90 and 91 when i = 9.
                frmMain.FileSavingDataSet.Tables(0).Rows(72 + (2 * i))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' The ten oil pressure y values share the factor of row 73. Double.Parse follows
                ' the current culture, so the expected decimal separator depends on the Windows
                ' regional settings.
                frmMain.FileSavingDataSet.Tables(0).Rows(73 + (2 * i))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_2_3(73, 5))
                ' Point i of the S1 curve uses rows 167 + 2i and 168 + 2i, ending at rows 185 and
                ' 186.
                frmMain.FileSavingDataSet.Tables(0).Rows(167 + (2 * i))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(i).Text))
                ' Like the engine temperature curve, these y values carry the 273 offset and are
                ' stored signed.
                frmMain.FileSavingDataSet.Tables(0).Rows(168 + (2 * i))(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(i).Text) + 273)
                ' Point i of the S2 curve uses rows 197 + 2i and 198 + 2i, ending at rows 215 and
                ' 216.
                frmMain.FileSavingDataSet.Tables(0).Rows(197 + (2 * i))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(i).Text))
                ' The ten y values of this curve share the factor of row 198.
                frmMain.FileSavingDataSet.Tables(0).Rows(198 + (2 * i))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS2y(i).Text) * Parameter_array_2_3(198, 5))



            Next

            ' Each output occupies two consecutive rows, source then polarity, giving nine outputs
            ' in rows 229 to 246. Sources pass 99 and polarities pass 167 as the second argument
            ' of GetIntegerFromString.
            frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 99)
            ' Counting output A as 0 and PfcB as 8, output k has its source on row 229 + 2k and
            ' its polarity on row 230 + 2k. Output E (k = 4) therefore uses rows 237 and 238.
            frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ' No output row goes through a Convert call. The result of GetIntegerFromString goes
            ' straight into the cell.
            frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 99)
            frmMain.FileSavingDataSet.Tables(0).Rows(232)(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 99)
            frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(235)(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 99)
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 99)
            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 99)
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 99)
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            ' The two Pfc outputs follow the seven lettered outputs and take rows 243 to 246,
            ' ending just before the timers at 247.
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 99)
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 99)
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)

            ' Timer rows 247 to 264 each use the factor stored at their own row index.
            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_2_3(247, 5))
            ' With a factor of 10, 2.5 is stored as 25, while 0.05 becomes 0.5, which rounds to 0
            ' because halves go to the even neighbour. A negative entry fails the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_2_3(248, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_2_3(249, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_2_3(250, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_2_3(251, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_2_3(252, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_2_3(253, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_2_3(254, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_2_3(255, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_2_3(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_2_3(257, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_2_3(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_2_3(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260)(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_2_3(260, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(261)(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_2_3(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_2_3(262, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(263)(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_2_3(263, 5))
            ' Row 264 is the last timer row. The generator screen starts at row 265.
            frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_2_3(264, 5))


            ' Row 265 is written only when exactly one of the two buttons is checked. If both or
            ' neither are checked, the row keeps whatever value the table already held.
            If frmGenerator.rbAltFitYes.Checked And Not frmGenerator.rbAltFitNo.Checked Then
                ' Only Yes is checked, so 1 is stored.
                frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked And Not frmGenerator.rbAltFitYes.Checked Then
                ' Only No is checked, so 0 is stored.
                frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) = 0
            End If

            ' Rows 266 to 305 come from frmGenerator. The pole count and the AC system are list
            ' positions, so the first entry of cbPoles is saved as 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(266)(3) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(267)(3) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            ' The load voltage and frequency use the factors of rows 268 and 269. With a factor of
            ' 10, 50.0 is stored as 500.
            frmMain.FileSavingDataSet.Tables(0).Rows(268)(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_2_3(268, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(269)(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_2_3(269, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(270)(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(271)(3) = Convert.ToUInt16(frmGenerator.cbDGPhaseRotAct.SelectedIndex)
            ' Row 272 is not written by this function and keeps its existing value.
            frmMain.FileSavingDataSet.Tables(0).Rows(273)(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            ' Under voltage has a shutdown flag at 274 with its threshold at 275, and a warning
            ' flag at 276 with its threshold at 277. The same flag-then-threshold pattern repeats
            ' for over voltage at 278 to 281, under frequency at 282 to 285 and over frequency at
            ' 286 to 289.
            frmMain.FileSavingDataSet.Tables(0).Rows(274)(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(275)(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_2_3(275, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(277)(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_2_3(277, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(278)(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(279)(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_2_3(279, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(280)(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(281)(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_2_3(281, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(282)(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(283)(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_2_3(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284)(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(285)(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_2_3(285, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(286)(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(287)(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_2_3(287, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(288)(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(289)(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_2_3(289, 5))

            ' The CT primary is scaled by the factor of row 290. Rows 291 to 293 then hold the
            ' over-current action index, threshold and delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(290)(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_2_3(290, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(291)(3) = Convert.ToUInt16(frmGenerator.cbOCAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(292)(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_2_3(292, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(293)(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_2_3(293, 5))
            ' The CT location index is at 294. Rows 295 to 298 hold the earth ratio and then the
            ' cbECMCurrActn index with its threshold and delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(294)(3) = Convert.ToUInt16(frmGenerator.cbCTLocation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(295)(3) = Convert.ToUInt16(frmGenerator.udEarthRatio.Value * Parameter_array_2_3(295, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(296)(3) = Convert.ToUInt16(frmGenerator.cbECMCurrActn.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(297)(3) = Convert.ToUInt16(frmGenerator.udECMCurrThresh.Value * Parameter_array_2_3(297, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(298)(3) = Convert.ToUInt16(frmGenerator.udECMCurrDelay.Value * Parameter_array_2_3(298, 5))
            ' The generator rating is at 299. It is followed by the overload action, threshold and
            ' delay at 300 to 302, and the load unbalance action, threshold and delay at 303 to
            ' 305, each scaled value using its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(299)(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_2_3(299, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(300)(3) = Convert.ToUInt16(frmGenerator.cbOLAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(301)(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_2_3(301, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(302)(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_2_3(302, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(303)(3) = Convert.ToUInt16(frmGenerator.cbLoadUnbalAction1.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(304)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_2_3(304, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(305)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_2_3(305, 5))

            ' Rows 306 to 321 come from frmMains. Rows 306 to 309 hold the enable flag, the system
            ' index, the phase reversal flag (read through CheckState despite the cb prefix) and
            ' its action index.
            frmMain.FileSavingDataSet.Tables(0).Rows(306)(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(307)(3) = Convert.ToUInt16(frmMains.cbMainsSys11.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(308)(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) = Convert.ToUInt16(frmMains.cbMainsPhaseRotAct.SelectedIndex)

            ' Each mains limit has an enable flag followed by a trip value and a return value:
            ' under voltage at 310 to 312, over voltage at 313 to 315, under frequency at 316 to
            ' 318 and over frequency at 319 to 321.
            frmMain.FileSavingDataSet.Tables(0).Rows(310)(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(311)(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_2_3(312, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(312)(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_2_3(311, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(314)(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_2_3(315, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_2_3(314, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_2_3(318, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_2_3(317, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(320)(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_2_3(321, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_2_3(320, 5))

            ' Rows 322 to 352 come from frmEngine. Start attempts are scaled like the other
            ' numbers, so with a factor of 1, three attempts are stored as 3.
            frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_2_3(322, 5))
            ' Rows 323 to 332 mix CheckState flags at 323, 325 to 327 and 331 with scaled values
            ' at 324, 328 to 330 and 332.
            frmMain.FileSavingDataSet.Tables(0).Rows(323)(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_2_3(324, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(325)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(326)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(327)(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(328)(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_2_3(328, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(329)(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_2_3(329, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(330)(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_2_3(330, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(331)(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(332)(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_2_3(332, 5))

            ' The cbEngineSpeed index is at 333 and the scaled udTeeth value at 334. These are
            ' followed by the under-speed flag, threshold and delay at 335 to 337, and the
            ' over-speed threshold and delay at 338 and 339, which have no flag row.
            frmMain.FileSavingDataSet.Tables(0).Rows(333)(3) = Convert.ToUInt16(frmEngine.cbEngineSpeed.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(334)(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_2_3(334, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(335)(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(336)(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_2_3(336, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(337)(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_2_3(337, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(338)(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_2_3(338, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(339)(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_2_3(339, 5))

            ' Row 340 stands alone between the over-speed pair and the battery rows, scaled by its
            ' own factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(340)(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_2_3(340, 5))

            ' Rows 341 to 349 repeat an action, threshold and delay triple: low battery at 341 to
            ' 343, high battery at 344 to 346, and cbCAAction at 347 to 349.
            frmMain.FileSavingDataSet.Tables(0).Rows(341)(3) = Convert.ToUInt16(frmEngine.cbLowBatAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(342)(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_2_3(342, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(343)(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_2_3(343, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(344)(3) = Convert.ToUInt16(frmEngine.cbHighBatAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(345)(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_2_3(345, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(346)(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_2_3(346, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(347)(3) = Convert.ToUInt16(frmEngine.cbCAAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(348)(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_2_3(348, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(349)(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_2_3(349, 5))
            ' Rows 350 to 352 hold a scaled time, a CheckState flag and a scaled temperature.
            frmMain.FileSavingDataSet.Tables(0).Rows(350)(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_2_3(350, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(351)(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(352)(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_2_3(352, 5))

            ' The maintenance rows 353 to 357 hold an action index, scaled hours, and then the due
            ' date split over three rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(353)(3) = Convert.ToUInt16(frmMaintenance.cbMnanceAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(354)(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_2_3(354, 5))
            ' The due date is split into day, month and year on three rows, each multiplied by its
            ' own factor. The year row fails the save if the scaled year exceeds 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(355)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_2_3(355, 5))
            ' The month, 1 to 12, is multiplied by its factor. With a factor of 1, a due date in
            ' March stores 3.
            frmMain.FileSavingDataSet.Tables(0).Rows(356)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_2_3(356, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(357)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_2_3(357, 5))


            ' Every field is reset to 20 spaces before any name is placed, because the Remove and
            ' Insert pairs below assume a blank field of exactly that length. Without the reset,
            ' text left from an earlier save would remain after a shorter name.
            Dim j As UInt16
            ' Entries 0 to 17 of Aux_Inputs_Strings are used, so the array must have at least 18
            ' elements, or this loop throws and the save returns False.
            For j = 0 To 17
                ' Exactly twenty spaces are written, because the offset arithmetic below reads
                ' this length.
                Aux_Inputs_Strings(j) = "                    "
            Next

            ' ix always comes out as 0 here. The blank field is 20 characters, 20 / 2 = 10, and 10
            ' - 10 = 0. The name is therefore written from the first character and the rest of the
            ' field stays as trailing spaces. For example, "PUMP" becomes "PUMP" followed by 16
            ' spaces.
            Dim ix As Integer = (Aux_Inputs_Strings(0).ToString.Length / 2) '10
            ' ix is recomputed from each entry's own length before every use. Since every entry
            ' was just reset to 20 spaces, the result stays 0 for all 18 entries.
            ix = 10 - ix
            ' Remove takes out exactly as many spaces as the name has characters, so the Insert
            ' below restores a 20-character field. A name longer than 20 characters makes Remove
            ' throw, which ends the whole save with False. An empty name removes and inserts
            ' nothing and leaves 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(ix, DigitalInputs.tbDIAName.Text.Length)
            ' The text box is read once for its length and once for its text. Both reads see the
            ' same string, so the field is again exactly 20 characters after the Insert.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(ix, DigitalInputs.tbDIAName.Text)
            ' Entries 1 to 4 repeat the same steps for channels B to E and land on rows 360 to
            ' 363.
            ix = (Aux_Inputs_Strings(1).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(ix, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(ix, DigitalInputs.tbDIBName.Text)
            ix = (Aux_Inputs_Strings(2).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(ix, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(ix, DigitalInputs.tbDICName.Text)
            ix = (Aux_Inputs_Strings(3).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(ix, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(ix, DigitalInputs.tbDIDName.Text)
            ix = (Aux_Inputs_Strings(4).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(ix, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(ix, DigitalInputs.tbDIEName.Text)
            ' From entry 5 on, entry n lands on row 359 + n when copied below, so entry 5 goes to
            ' row 364.
            ix = (Aux_Inputs_Strings(5).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(ix, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(ix, DigitalInputs.tbDI2FName.Text)
            ix = (Aux_Inputs_Strings(6).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(ix, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(ix, DigitalInputs.tbDI2GName.Text)
            ix = (Aux_Inputs_Strings(7).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(ix, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(ix, DigitalInputs.tbDI2HName.Text)
            ix = (Aux_Inputs_Strings(8).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(ix, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(ix, DigitalInputs.tbDI2IName.Text)
            ix = (Aux_Inputs_Strings(9).ToString.Length / 2) '10
            ix = 10 - ix
            ' Entries 9 to 16 take their names from the sensor calibration screen rather than the
            ' digital inputs screen. They land on rows 368 to 375.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(ix, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(ix, InputSensorCalib.tbDIFName.Text)
            ' Entry 10 takes tbDIHName and lands on row 369.
            ix = (Aux_Inputs_Strings(10).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(ix, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(ix, InputSensorCalib.tbDIHName.Text)
            ' Entry 11 takes tbEngTempDIName and lands on row 370.
            ix = (Aux_Inputs_Strings(11).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(ix, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(ix, InputSensorCalib.tbEngTempDIName.Text)
            ix = (Aux_Inputs_Strings(12).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(ix, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(ix, InputSensorCalib.tbDIMName.Text)
            ' Entries 13 and 14 take tbDINName and tbDIOName and land on rows 372 and 373.
            ix = (Aux_Inputs_Strings(13).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(ix, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(ix, InputSensorCalib.tbDINName.Text)
            ix = (Aux_Inputs_Strings(14).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(ix, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(ix, InputSensorCalib.tbDIOName.Text)
            ' Entries 15 and 16 take tbS4DigitalInputName and tbS2AuxName and land on rows 374 and
            ' 375.
            ix = (Aux_Inputs_Strings(15).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(ix, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(ix, InputSensorCalib.tbS4DigitalInputName.Text)
            ix = (Aux_Inputs_Strings(16).ToString.Length / 2) '10
            ix = 10 - ix
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(ix, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(ix, InputSensorCalib.tbS2AuxName.Text)
            ix = (Aux_Inputs_Strings(17).ToString.Length / 2) '10
            ix = 10 - ix
            ' Entry 17 carries the profile id and lands on row 376. It has the same 20-character
            ' limit as the input names.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(ix, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(ix, frmModule.tbProfileId.Text)

            ' Names go to rows 357 + j + 2, so j = 0 lands on row 359 and j = 17 on row 376. Row
            ' 358 is not written by this function.
            For j = 0 To 17
                ' The 18 fixed-width fields are copied to rows 359 to 376 in order. This loop runs
                ' only after every field was built, so a name failure above means none of these
                ' rows is written.
                frmMain.FileSavingDataSet.Tables(0).Rows(357 + (j + 2))(3) = Aux_Inputs_Strings(j)
            Next

            ' Reached only when every row above was written without an exception.
            Return True

        Catch ex As Exception
            ' Returning False leaves the table and Aux_Inputs_Strings as far as they got. Rows
            ' written before the failure keep their new values. If the failure came during the
            ' name steps, entries that were already reset hold 20 spaces or a new name, while rows
            ' 359 to 376 still hold their previous contents.
            Return False
        End Try

    End Function

End Module
