' Copies the settings currently shown on the configuration forms into column 3 of the first table
' of frmMain.FileSavingDataSet, one setting per row, so that the table can then be written out as
' the XML configuration. Most values come straight from a combo box index, a check box state or a
' parsed text box. Numeric spin-box values are first multiplied by the factor in column 5 of
' ParameterArrayGC1213_R1 for the same row and stored as whole numbers. Text fields are spread one
' character per row, and input names are laid into fixed-width strings kept in Aux_Inputs_Strings.
' The table must already hold at least 326 rows, because the last write goes to row 325, and every
' form must be loaded with valid values before the call.
Option Explicit On
Imports System.Math
Imports System.IO

Partial Public Class GC1213R1

    ''' <summary>
    ''' Returns True only when every assignment below succeeded. Any exception (a parse error, a
    ''' conversion overflow, a missing selection or a string index out of range) returns False. Rows
    ''' written before the failing line keep their new values, because nothing is rolled back.
    ''' </summary>
    Function FinaliseXmlConfig_GC1231_R1() As Boolean
        Try
            ' The table takes the product's file name. This happens before any row is touched, so
            ' the name changes even if a later step fails.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName
            ' Row 0 is always written as 1, whatever the forms show.
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = 1
            ' SelectedIndex is stored as it is, with no range conversion, so an empty selection
            ' stores -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate. Every
            ' check-box row in this method follows the same pattern.
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = CUShort(frmModule.chPowerOnLampTest.CheckState)
            ' Row 3 is always written as 0, whatever the forms show.
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = 0
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = CUShort(frmModule.chDeepSleepEn.CheckState)
            ' CShort is used here rather than CUShort, so this row can hold negative values from
            ' -32768 to 32767.
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = CShort(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = CUShort(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading numeric part of the text and returns 0 when there is none. A
            ' non-numeric slave address therefore stores 0 instead of throwing.
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = Val(frmModule.udMBSlave.Text)
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = frmModule.cbMBBaudrate.SelectedIndex
            ' The row index here is the value of NumberOfAuxiliaryStings, not a literal. Changing
            ' that value moves this write to a different row.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = InputSensorCalib.cbLowAction.SelectedIndex
            ' The spin-box value is multiplied by its row's factor and rounded by CUShort, which
            ' rounds halves to even. For example, 2.5 with a factor of 10 stores 25, and 0.25 with
            ' a factor of 10 gives 2.5, which stores 2. A negative or too-large product throws an
            ' OverflowException, so the whole method returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = CUShort(InputSensorCalib.udLowThres.Value * ParameterArrayGC1213_R1(11, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = CUShort(InputSensorCalib.chOilAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = InputSensorCalib.cbTempAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = CUShort(InputSensorCalib.udTempThres.Value * ParameterArrayGC1213_R1(14, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = CUShort(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = CUShort(InputSensorCalib.udFuelShutThresh.Value * ParameterArrayGC1213_R1(17, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = CUShort(InputSensorCalib.udFuelNotThresh.Value * ParameterArrayGC1213_R1(19, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = CUShort(InputSensorCalib.udFuelCap.Value * ParameterArrayGC1213_R1(20, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = CUShort(InputSensorCalib.udFuelTheftTh.Value * ParameterArrayGC1213_R1(22, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = InputSensorCalib.cbRadAction.SelectedIndex
            ' The selected item's text is turned into an integer by GetIntegerFromString, so the
            ' stored value depends on the item's text, not its position in the list. If nothing is
            ' selected, SelectedItem is Nothing and the ToString call throws, which ends the
            ' method with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 35)
            ' Each digital input uses five consecutive rows in the order source, polarity, action,
            ' activation, delay. Input A takes rows 24 to 28, B takes 29 to 33, C takes 34 to 38,
            ' D takes 39 to 43 and E takes 44 to 48.
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is scaled by the factor held for row 28 itself. Each block's delay uses
            ' its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = CUShort(DigitalInputs.udDIADelay.Value * ParameterArrayGC1213_R1(28, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 35)
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = CUShort(DigitalInputs.udDIBDelay.Value * ParameterArrayGC1213_R1(33, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 35)
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = CUShort(DigitalInputs.udDICDelay.Value * ParameterArrayGC1213_R1(38, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 35)
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43)(3) = CUShort(DigitalInputs.udDIDDelay.Value * ParameterArrayGC1213_R1(43, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(44)(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 35)
            frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) = CUShort(DigitalInputs.udDIEDelay.Value * ParameterArrayGC1213_R1(48, 5))
            ' Three sensor blocks of six rows follow: 49 to 54, 55 to 60 and 61 to 66. Each block
            ' is an analog source selection followed by a digital-input block in the same five-row
            ' order as above.
            frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 35)
            frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(54)(3) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArrayGC1213_R1(54, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 35)
            frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(58)(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(60)(3) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArrayGC1213_R1(60, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 35)
            frmMain.FileSavingDataSet.Tables(0).Rows(63)(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(64)(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(65)(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(66)(3) = CUShort(InputSensorCalib.udDIHDelay.Value * ParameterArrayGC1213_R1(66, 5))

            ' Stores three ten-point calibration tables, with x and y values interleaved. The
            ' first table uses rows 67 to 86, the second 87 to 106 and the third 107 to 126. For
            ' example, Iloop = 3 writes rows 73/74, 93/94 and 113/114.
            For Iloop As Integer = 0 To 9
                ' Integer.Parse needs a whole number. Text that is empty or has a decimal point
                ' throws a FormatException, and the method returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(67 + 2 * Iloop)(3) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(Iloop).Text))
                ' Every y point of this table is scaled by the factor of row 68, the first y row,
                ' not by the factor of the row being written.
                frmMain.FileSavingDataSet.Tables(0).Rows(68 + 2 * Iloop)(3) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(Iloop).Text) * ParameterArrayGC1213_R1(68, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(87 + 2 * Iloop)(3) = CUShort(Integer.Parse(InputSensorCalib.tbETx(Iloop).Text))
                ' These y values go through CShort, so they may be negative, unlike the other two
                ' tables. The scale factor is fixed to row 88 for all ten points.
                frmMain.FileSavingDataSet.Tables(0).Rows(88 + 2 * Iloop)(3) = CShort(Double.Parse(InputSensorCalib.tbETy(Iloop).Text) * ParameterArrayGC1213_R1(88, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(107 + 2 * Iloop)(3) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(Iloop).Text))
                ' All ten y points of this table use the factor of row 108.
                frmMain.FileSavingDataSet.Tables(0).Rows(108 + 2 * Iloop)(3) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(Iloop).Text) * ParameterArrayGC1213_R1(108, 5))
            Next Iloop

            ' The last input block takes rows 127 to 131. Its selection source is mapped through
            ' GetIntegerFromString with the same second argument, 35, used by the other
            ' digital-input sources.
            frmMain.FileSavingDataSet.Tables(0).Rows(127)(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 35)
            frmMain.FileSavingDataSet.Tables(0).Rows(128)(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(129)(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(130)(3) = CUShort(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArrayGC1213_R1(130, 5))
            ' Rows 130 and 131 are both derived from udS4DigitalInputDelay, each scaled by its own
            ' row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(131)(3) = CUShort(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArrayGC1213_R1(131, 5))

            'Outputs
            frmMain.FileSavingDataSet.Tables(0).Rows(132)(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 129)
            ' Output rows come in source/polarity pairs, from 132/133 for output A through 142/143
            ' for output F. Sources are mapped with the argument 129 and polarities with 167, so
            ' each list's item text must be understood by GetIntegerFromString under that
            ' argument.
            frmMain.FileSavingDataSet.Tables(0).Rows(133)(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(134)(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 129)
            frmMain.FileSavingDataSet.Tables(0).Rows(135)(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(136)(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 129)
            frmMain.FileSavingDataSet.Tables(0).Rows(137)(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(138)(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 129)
            frmMain.FileSavingDataSet.Tables(0).Rows(139)(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(140)(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 129)
            frmMain.FileSavingDataSet.Tables(0).Rows(141)(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(142)(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 129)
            frmMain.FileSavingDataSet.Tables(0).Rows(143)(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            'Timers
            frmMain.FileSavingDataSet.Tables(0).Rows(144)(3) = CUShort(frmTimers.udCrankTime.Value * ParameterArrayGC1213_R1(144, 5))
            ' Timer rows 144 to 158 each take the spin-box value times the factor of their own
            ' row. A timer whose scaled value is above 65535 makes the method fail.
            frmMain.FileSavingDataSet.Tables(0).Rows(145)(3) = CUShort(frmTimers.udCrankRest.Value * ParameterArrayGC1213_R1(145, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(146)(3) = CUShort(frmTimers.udMonOn.Value * ParameterArrayGC1213_R1(146, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(147)(3) = CUShort(frmTimers.udMainsTrans.Value * ParameterArrayGC1213_R1(147, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(148)(3) = CUShort(frmTimers.udGenTrans.Value * ParameterArrayGC1213_R1(148, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(149)(3) = CUShort(frmTimers.udWarmUpDelay.Value * ParameterArrayGC1213_R1(149, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(150)(3) = CUShort(frmTimers.udStartDelay.Value * ParameterArrayGC1213_R1(150, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(151)(3) = CUShort(frmTimers.udReturnDelay.Value * ParameterArrayGC1213_R1(151, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(152)(3) = CUShort(frmTimers.udCoolTime.Value * ParameterArrayGC1213_R1(152, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(153)(3) = CUShort(frmTimers.udFailStop.Value * ParameterArrayGC1213_R1(153, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(154)(3) = CUShort(frmTimers.udStopSol.Value * ParameterArrayGC1213_R1(154, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(155)(3) = CUShort(frmTimers.udTransTime.Value * ParameterArrayGC1213_R1(155, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(156)(3) = CUShort(frmTimers.udPowerSave.Value * ParameterArrayGC1213_R1(156, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(157)(3) = CUShort(frmTimers.udPageDisplay.Value * ParameterArrayGC1213_R1(157, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(158)(3) = CUShort(frmTimers.udDeepSleep.Value * ParameterArrayGC1213_R1(158, 5))
            'Generator
            If (frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 159 is set only when exactly one of the two radio buttons is checked. If
                ' neither or both are checked, the row keeps whatever value it already had.
                frmMain.FileSavingDataSet.Tables(0).Rows(159)(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(159)(3) = 0
            End If
            ' The rows from here to 193 are not written in strict order: 186 comes before 184, and
            ' 193 before 191. Each line targets its own row, so the order of these assignments has
            ' no effect on the result.
            frmMain.FileSavingDataSet.Tables(0).Rows(160)(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(161)(3) = frmGenerator.cbACSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(162)(3) = CUShort(frmGenerator.udLoadVolt.Value * ParameterArrayGC1213_R1(162, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(163)(3) = CUShort(frmGenerator.udLoadFreq.Value * ParameterArrayGC1213_R1(163, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(164)(3) = CUShort(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(165)(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(166)(3) = CUShort(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(167)(3) = CUShort(frmGenerator.udUVShutTh.Value * ParameterArrayGC1213_R1(167, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(168)(3) = CUShort(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(169)(3) = CUShort(frmGenerator.udUVWarTh.Value * ParameterArrayGC1213_R1(169, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(170)(3) = CUShort(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(171)(3) = CUShort(frmGenerator.udOVShutTh.Value * ParameterArrayGC1213_R1(171, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(172)(3) = CUShort(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(173)(3) = CUShort(frmGenerator.udOVWarTh.Value * ParameterArrayGC1213_R1(173, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(174)(3) = CUShort(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(175)(3) = CUShort(frmGenerator.udUFShutTh.Value * ParameterArrayGC1213_R1(175, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(176)(3) = CUShort(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(177)(3) = CUShort(frmGenerator.udUFWarTh.Value * ParameterArrayGC1213_R1(177, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(178)(3) = CUShort(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) = CUShort(frmGenerator.udOFShutTh.Value * ParameterArrayGC1213_R1(179, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) = CUShort(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) = CUShort(frmGenerator.udOFWarTh.Value * ParameterArrayGC1213_R1(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) = CUShort(frmGenerator.udCTPri.Value * ParameterArrayGC1213_R1(182, 5))
            ' Each protection group pairs an action index with a scaled threshold and a scaled
            ' delay. In this group, the action goes to row 186 and the threshold and delay go to
            ' rows 184 and 185.
            frmMain.FileSavingDataSet.Tables(0).Rows(186)(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) = CUShort(frmGenerator.udOCTh.Value * ParameterArrayGC1213_R1(184, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) = CUShort(frmGenerator.udOCDelay.Value * ParameterArrayGC1213_R1(185, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) = CUShort(frmGenerator.udGenRate.Value * ParameterArrayGC1213_R1(190, 5))
            ' This group stores its action in row 193 and its threshold and delay in rows 191 and
            ' 192.
            frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) = CUShort(frmGenerator.udLoadMonTh.Value * ParameterArrayGC1213_R1(191, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = CUShort(frmGenerator.udOLDelay.Value * ParameterArrayGC1213_R1(192, 5))
            ' The load-unbalance action, threshold and delay use rows 187, 188 and 189.
            frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) = CUShort(frmGenerator.udLoadUnbalTh1.Value * ParameterArrayGC1213_R1(188, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) = CUShort(frmGenerator.udLoadUnbalDelay1.Value * ParameterArrayGC1213_R1(189, 5))
            'Mains
            frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) = CUShort(frmMains.chMainsMonEn.CheckState)
            ' Mains rows 194 to 209 are written slightly out of order: the system selection goes
            ' to row 194 after the enable flag has gone to row 195.
            frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) = CUShort(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(197)(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) = CUShort(frmMains.chUVEnable.CheckState)
            ' In each trip/return pair, each value takes its scale factor from the other row of
            ' the pair. Here row 199 uses the factor of row 200, and row 200 uses the factor of
            ' row 199. Changing one pair's factor in ParameterArrayGC1213_R1 therefore alters the
            ' other value.
            frmMain.FileSavingDataSet.Tables(0).Rows(199)(3) = CUShort(frmMains.udUVTrip.Value * ParameterArrayGC1213_R1(200, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(200)(3) = CUShort(frmMains.udUVReturn.Value * ParameterArrayGC1213_R1(199, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(201)(3) = CUShort(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(202)(3) = CUShort(frmMains.udOVTrip.Value * ParameterArrayGC1213_R1(203, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(203)(3) = CUShort(frmMains.udOVReturn.Value * ParameterArrayGC1213_R1(202, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) = CUShort(frmMains.chUFEnable.CheckState)
            ' The frequency pairs follow the same swapped-factor pattern: row 205 uses the factor
            ' of row 206, and row 208 uses the factor of row 209.
            frmMain.FileSavingDataSet.Tables(0).Rows(205)(3) = CUShort(frmMains.udUFTrip.Value * ParameterArrayGC1213_R1(206, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) = CUShort(frmMains.udUFReturn.Value * ParameterArrayGC1213_R1(205, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) = CUShort(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) = CUShort(frmMains.udOFTrip.Value * ParameterArrayGC1213_R1(209, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) = CUShort(frmMains.udOFReturn.Value * ParameterArrayGC1213_R1(208, 5))
            'Engine
            frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = CUShort(frmEngine.udStartAttempts.Value * ParameterArrayGC1213_R1(210, 5))
            ' Engine rows 210 to 237 mix check-box states, combo indexes and scaled spin-box
            ' values. Even the start-attempt count at row 210 is multiplied by its row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) = CUShort(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) = CUShort(frmEngine.udDisOilTh.Value * ParameterArrayGC1213_R1(212, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) = CUShort(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) = CUShort(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) = CUShort(frmEngine.udPresTranTime.Value * ParameterArrayGC1213_R1(215, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(216)(3) = CUShort(frmEngine.udDisFreq.Value * ParameterArrayGC1213_R1(216, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) = CUShort(frmEngine.udDisSpeed.Value * ParameterArrayGC1213_R1(217, 5))
            ' This is a plain list position with no scaling, so reordering the combo box items
            ' changes the stored code.
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) = CUShort(frmEngine.udTeeth.Value * ParameterArrayGC1213_R1(219, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(220)(3) = CUShort(frmEngine.udWpointFreq.Value * ParameterArrayGC1213_R1(220, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) = CUShort(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(222)(3) = CUShort(frmEngine.udUSShutTh.Value * ParameterArrayGC1213_R1(222, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) = CUShort(frmEngine.udUSShutDelay.Value * ParameterArrayGC1213_R1(223, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(224)(3) = CUShort(frmEngine.udOSShutTh.Value * ParameterArrayGC1213_R1(224, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) = CUShort(frmEngine.udOSShutDelay.Value * ParameterArrayGC1213_R1(225, 5))
            ' Each battery and charge-alternator group is stored as action, threshold, delay in
            ' three consecutive rows: 226 to 228, 229 to 231 and 232 to 234.
            frmMain.FileSavingDataSet.Tables(0).Rows(226)(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(227)(3) = CUShort(frmEngine.udLowBatTh.Value * ParameterArrayGC1213_R1(227, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(228)(3) = CUShort(frmEngine.udLowBatDelay.Value * ParameterArrayGC1213_R1(228, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) = CUShort(frmEngine.udHighBatTh.Value * ParameterArrayGC1213_R1(230, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) = CUShort(frmEngine.udHighBatDelay.Value * ParameterArrayGC1213_R1(231, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232)(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) = CUShort(frmEngine.udCAFailTh.Value * ParameterArrayGC1213_R1(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) = CUShort(frmEngine.udCADelay.Value * ParameterArrayGC1213_R1(234, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(235)(3) = CUShort(frmEngine.udPHTime.Value * ParameterArrayGC1213_R1(235, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = CUShort(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = CUShort(frmEngine.udPHTemp.Value * ParameterArrayGC1213_R1(237, 5))
            'Maintenance
            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = frmMaintenance.cbOilAction.SelectedIndex
            ' Maintenance rows 238 to 243 come in action/interval pairs, one pair each for the
            ' oil, air and fuel filters.
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = CUShort(frmMaintenance.udOilFilter.Value * ParameterArrayGC1213_R1(239, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = frmMaintenance.cbAirAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = CUShort(frmMaintenance.udAirFilter.Value * ParameterArrayGC1213_R1(241, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = frmMaintenance.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = CUShort(frmMaintenance.udFuelFilter.Value * ParameterArrayGC1213_R1(243, 5))
            'Governor
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = CUShort(frmGovernor.udActSpeed.Value * ParameterArrayGC1213_R1(244, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = frmGovernor.cbActDir.SelectedIndex
            ' Governor mode is mapped through GetIntegerFromString with the argument 188, unlike
            ' the plain SelectedIndex used for the actuator direction just above.
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 188)
            ' Rows 247 to 266 are all scaled spin-box values. The generator-side set covers 251 to
            ' 258 and the engine-side set covers 259 to 266, in the same order of speed, PID
            ' gains, dither, trigger and load factors.
            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = CUShort(frmGovernor.udParaLow.Value * ParameterArrayGC1213_R1(247, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) = CUShort(frmGovernor.udParaHigh.Value * ParameterArrayGC1213_R1(248, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) = CUShort(frmGovernor.udCrankBoost.Value * ParameterArrayGC1213_R1(249, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) = CUShort(frmGovernor.udDroop.Value * ParameterArrayGC1213_R1(250, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) = CUShort(frmGovernor.udGenSetSpeed.Value * ParameterArrayGC1213_R1(251, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) = CUShort(frmGovernor.udGenPIDKp.Value * ParameterArrayGC1213_R1(252, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) = CUShort(frmGovernor.udGenPIDKi.Value * ParameterArrayGC1213_R1(253, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) = CUShort(frmGovernor.udGenPIDKd.Value * ParameterArrayGC1213_R1(254, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) = CUShort(frmGovernor.udGenDither.Value * ParameterArrayGC1213_R1(255, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) = CUShort(frmGovernor.udGenGSTrigger.Value * ParameterArrayGC1213_R1(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) = CUShort(frmGovernor.udGenLoadFact.Value * ParameterArrayGC1213_R1(257, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) = CUShort(frmGovernor.udGenUnloadFact.Value * ParameterArrayGC1213_R1(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) = CUShort(frmGovernor.udEngSetSpeed.Value * ParameterArrayGC1213_R1(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260)(3) = CUShort(frmGovernor.udEngPIDKp.Value * ParameterArrayGC1213_R1(260, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(261)(3) = CUShort(frmGovernor.udEngPIDKi.Value * ParameterArrayGC1213_R1(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) = CUShort(frmGovernor.udEngPIDKd.Value * ParameterArrayGC1213_R1(262, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(263)(3) = CUShort(frmGovernor.udEngDither.Value * ParameterArrayGC1213_R1(263, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) = CUShort(frmGovernor.udEngGSTrigger.Value * ParameterArrayGC1213_R1(264, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) = CUShort(frmGovernor.udEngLoadFact.Value * ParameterArrayGC1213_R1(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(266)(3) = CUShort(frmGovernor.udEngUnloadFact.Value * ParameterArrayGC1213_R1(266, 5))

            Dim TempString As String
            ' StringPadding is asked for a 12-character result. If it returns fewer than 12
            ' characters, ElementAt in the loop below throws and the method returns False.
            TempString = StringPadding(frmModule.tbEngineSerNum.Text, 12) 'padding the string to the maximum length in the xml configuration file
            For Iloop As Integer = 0 To 11
                ' Each character is stored as its numeric code from Asc, one per row, in rows 273
                ' to 284. The phone-number loops below store the characters themselves instead.
                frmMain.FileSavingDataSet.Tables(0).Rows(273 + Iloop)(3) = Asc(TempString.ElementAt(Iloop))
            Next Iloop

            Dim TempStringServer As String
            ' The phone text is padded to NumberOfAuxiliaryStings characters, but the loop reads
            ' exactly ten. The padded string must therefore be at least ten characters long, or
            ' ElementAt throws.
            TempStringServer = StringPadding(frmModule.mtServerPh.Text, NumberOfAuxiliaryStings) 'padding the string to the maximum length in the xml configuration file
            For Iloop As Integer = 0 To 9
                ' ElementAt on a String yields a Char, so these rows (285 to 294) receive
                ' characters, not character codes as in the serial-number rows.
                frmMain.FileSavingDataSet.Tables(0).Rows(285 + Iloop)(3) = TempStringServer.ElementAt(Iloop)
            Next Iloop

            Dim TempStringDealer As String
            TempStringDealer = StringPadding(frmModule.mtDealerPh.Text, NumberOfAuxiliaryStings) 'padding the string to the maximum length in the xml configuration file
            For Iloop As Integer = 0 To 9
                ' The second phone number uses rows 295 to 304, in the same form as the one above.
                frmMain.FileSavingDataSet.Tables(0).Rows(295 + Iloop)(3) = TempStringDealer.ElementAt(Iloop)
            Next Iloop

            Dim TempStringOwner As String
            TempStringOwner = StringPadding(frmModule.mtOwnerPh.Text, NumberOfAuxiliaryStings) 'padding the string to the maximum length in the xml configuration file
            For Iloop As Integer = 0 To 9
                ' The third phone number uses rows 305 to 314, directly after the second.
                frmMain.FileSavingDataSet.Tables(0).Rows(305 + Iloop)(3) = TempStringOwner.ElementAt(Iloop)
            Next Iloop

            Dim CenteringPointer As Int32
            ' Every slot is reset to the same run of twenty spaces, so text from an earlier call
            ' cannot survive into this save.
            For Iloop As UInt16 = 0 To 9 'Making sure no junk is being saving to the file
                Aux_Inputs_Strings(Iloop) = "                    " ' Reset to the normal state
            Next Iloop

            ' All slots were just reset to twenty spaces, so this is always CInt(20 / 2) = 10, and
            ' the same start index results for every name below.
            CenteringPointer = CInt(Aux_Inputs_Strings(0).ToString.Length / 2) 'Getting the center point
            ' The start position is NumberOfAuxiliaryStings minus 10. It does not depend on the
            ' length of the name being placed.
            CenteringPointer = NumberOfAuxiliaryStings - CenteringPointer
            ' Remove deletes as many spaces as the name has characters, and Insert puts the name
            ' in their place, so the slot stays twenty characters long. For example, a four-letter
            ' name replaces four spaces starting at CenteringPointer. A name that runs past the
            ' end of the twenty spaces makes Remove throw, and the method returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(CenteringPointer, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(CenteringPointer, DigitalInputs.tbDIAName.Text)
            CenteringPointer = CInt(Aux_Inputs_Strings(1).ToString.Length / 2) 'Getting the center point
            CenteringPointer = NumberOfAuxiliaryStings - CenteringPointer
            ' Slots 0 to 4 hold the names of digital inputs A to E from the DigitalInputs form.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(CenteringPointer, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(CenteringPointer, DigitalInputs.tbDIBName.Text)
            CenteringPointer = CInt(Aux_Inputs_Strings(2).ToString.Length / 2) 'Getting the center point
            CenteringPointer = NumberOfAuxiliaryStings - CenteringPointer
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(CenteringPointer, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(CenteringPointer, DigitalInputs.tbDICName.Text)
            CenteringPointer = CInt(Aux_Inputs_Strings(3).ToString.Length / 2) 'Getting the center point
            CenteringPointer = NumberOfAuxiliaryStings - CenteringPointer
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(CenteringPointer, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(CenteringPointer, DigitalInputs.tbDIDName.Text)
            CenteringPointer = CInt(Aux_Inputs_Strings(4).ToString.Length / 2) 'Getting the center point
            CenteringPointer = NumberOfAuxiliaryStings - CenteringPointer
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(CenteringPointer, (DigitalInputs.tbDIEName.Text.Length))
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(CenteringPointer, DigitalInputs.tbDIEName.Text)
            CenteringPointer = CInt(Aux_Inputs_Strings(5).ToString.Length / 2) 'Getting the center point
            CenteringPointer = NumberOfAuxiliaryStings - CenteringPointer
            ' Slots 5 to 7 and slot 9 take their names from InputSensorCalib, in the same
            ' Remove-then-Insert way.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(CenteringPointer, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(CenteringPointer, InputSensorCalib.tbDIFName.Text)
            CenteringPointer = CInt(Aux_Inputs_Strings(6).ToString.Length / 2) 'Getting the center point
            CenteringPointer = NumberOfAuxiliaryStings - CenteringPointer
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(CenteringPointer, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(CenteringPointer, InputSensorCalib.tbEngTempDIName.Text)
            CenteringPointer = CInt(Aux_Inputs_Strings(7).ToString.Length / 2) 'Getting the center point
            CenteringPointer = NumberOfAuxiliaryStings - CenteringPointer
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(CenteringPointer, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(CenteringPointer, InputSensorCalib.tbDIHName.Text)
            CenteringPointer = CInt(Aux_Inputs_Strings(8).ToString.Length / 2) 'Getting the center point
            CenteringPointer = NumberOfAuxiliaryStings - CenteringPointer
            ' Slot 8 holds the profile identifier from frmModule, not an input name, and it is
            ' subject to the same length limit.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(CenteringPointer, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(CenteringPointer, frmModule.tbProfileId.Text)
            CenteringPointer = CInt(Aux_Inputs_Strings(9).ToString.Length / 2) 'Getting the center point
            CenteringPointer = NumberOfAuxiliaryStings - CenteringPointer
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(CenteringPointer, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(CenteringPointer, InputSensorCalib.tbS4DigitalInputName.Text)

            For Iloop As UInt16 = 0 To 9
                ' The ten fixed-width strings go to rows 316 to 325; Iloop = 0 gives 314 + 2 =
                ' 316. Row 315 is not written by this method.
                frmMain.FileSavingDataSet.Tables(0).Rows(314 + (Iloop + 2))(3) = Aux_Inputs_Strings(Iloop)
            Next Iloop

        Catch ex As Exception
            ' The exception is discarded, and the caller only learns that the save data is
            ' incomplete.
            Return False
        End Try
        ' This is reached only when every row above was written without an exception.
        Return True
    End Function


End Class
