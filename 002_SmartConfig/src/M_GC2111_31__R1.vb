' Gathers the settings shown across several configuration forms into the shared two-dimensional
' table Parameter_array_2_1, then builds the padded name texts held in Aux_Inputs_Strings. Each
' setting gets a fixed row: list choices go through GetIntegerFromString, check boxes store their
' CheckState number, and numeric boxes are multiplied by the factor kept in column 5 of the same
' row. Column 5 must therefore be filled before FinaliseConfiguration_2_1 runs, and the forms must
' have a selection in every list it reads. Results are written to column 1 and then copied into
' column 0. Any exception along the way makes the function return False and leaves the rows
' written so far in place.
Imports PRIRIDOR_GC21
Partial Module M_GC2111_31__R1
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend Event_descrition_2_1() As String = {"No Alarm"}

#Region "Configuration Initialize"
    ''' <summary>
    ''' Reads the forms in a fixed order and returns True only when every read, conversion and
    ''' string edit succeeded. A failure stops at the first exception, so rows after that point keep
    ''' their old values and the copy into column 0 at the end is skipped.
    ''' </summary>
    Public Function FinaliseConfiguration_2_1() As Boolean
        Try
            ' Row 0 is always set to 1 and reads nothing from the forms.
            Parameter_array_2_1(0, 1) = 1
            ' For list settings, the selected item's text goes to GetIntegerFromString together
            ' with a fixed number, and its result is stored. If a list has no selection,
            ' SelectedItem is Nothing, the ToString call throws NullReferenceException, and the
            ' Catch returns False.
            Parameter_array_2_1(1, 1) = GetIntegerFromString(frmModule.cbPowerOnMode.SelectedItem.ToString, 193)
            ' CheckState converts through its enum value: Unchecked gives 0, Checked 1 and
            ' Indeterminate 2, so a three-state box can store 2.
            Parameter_array_2_1(2, 1) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Contrast is stored signed and without a column-5 factor. Convert.ToInt16 rounds to
            ' the nearest whole number and throws outside -32768 to 32767.
            Parameter_array_2_1(3, 1) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_2_1(4, 1) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_2_1(5, 1) = GetIntegerFromString(frmModule.cbCommMode.SelectedItem.ToString, 182)
            ' Val reads only the leading number in the text and returns 0 when there is none, so
            ' "12x" gives 12 and an empty box gives 0. CInt then rounds the result.
            Parameter_array_2_1(6, 1) = CInt(Val(frmModule.udMBSlave.Text))
            Parameter_array_2_1(7, 1) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, 184)
            Parameter_array_2_1(8, 1) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, 198)
            Parameter_array_2_1(9, 1) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Numeric boxes are scaled by the factor in column 5 of their own row before
            ' conversion. For example, 1.5 with factor 10 stores 15, while 2.25 with factor 10
            ' gives 22.5, which rounds to the even 22. A product below 0 or above 65535 throws
            ' OverflowException.
            Parameter_array_2_1(10, 1) = Convert.ToUInt16(frmModule.udBtsTh.Value * Parameter_array_2_1(10, 5))
            Parameter_array_2_1(11, 1) = Convert.ToUInt16(frmModule.udBtsDelay.Value * Parameter_array_2_1(11, 5))
            Parameter_array_2_1(12, 1) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_2_1(12, 5))
            ' Although named like a list, this control is read through its CheckState, the same
            ' way as the check boxes.
            Parameter_array_2_1(13, 1) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The two cyclic time rows use Convert.ToInt16, so they accept the signed 16-bit range
            ' rather than 0 to 65535.
            Parameter_array_2_1(14, 1) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_2_1(14, 5))
            Parameter_array_2_1(15, 1) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_2_1(15, 5))
            ' Each of the nine inputs on the DigitalInputs form fills five consecutive rows:
            ' source, polarity, action, activation and delay. They start at 16 + 5 × k, so input A
            ' uses rows 16–20 and the last one uses rows 56–60. Every block passes the same fixed
            ' numbers to GetIntegerFromString: 9, 166, 159 and 55.
            Parameter_array_2_1(16, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 9)
            Parameter_array_2_1(17, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(18, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(19, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55)
            ' The delay in each block is the fifth row, and it is scaled by that row's own
            ' column-5 factor.
            Parameter_array_2_1(20, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_2_1(20, 5))
            Parameter_array_2_1(21, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 9)
            Parameter_array_2_1(22, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(23, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(24, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55)
            Parameter_array_2_1(25, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_2_1(25, 5))
            Parameter_array_2_1(26, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 9)
            Parameter_array_2_1(27, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(28, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(29, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55)
            Parameter_array_2_1(30, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_2_1(30, 5))
            Parameter_array_2_1(31, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 9)
            Parameter_array_2_1(32, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(33, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(34, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55)
            Parameter_array_2_1(35, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_2_1(35, 5))
            Parameter_array_2_1(36, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 9)
            Parameter_array_2_1(37, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(38, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(39, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55)
            Parameter_array_2_1(40, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_2_1(40, 5))
            Parameter_array_2_1(41, 1) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 9)
            Parameter_array_2_1(42, 1) = GetIntegerFromString(DigitalInputs.cbDI2FPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(43, 1) = GetIntegerFromString(DigitalInputs.cbDI2FAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(44, 1) = GetIntegerFromString(DigitalInputs.cbDI2FActiv.SelectedItem.ToString, 55)
            Parameter_array_2_1(45, 1) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * Parameter_array_2_1(45, 5))
            Parameter_array_2_1(46, 1) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 9)
            Parameter_array_2_1(47, 1) = GetIntegerFromString(DigitalInputs.cbDI2GPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(48, 1) = GetIntegerFromString(DigitalInputs.cbDI2GAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(49, 1) = GetIntegerFromString(DigitalInputs.cbDI2GActiv.SelectedItem.ToString, 55)
            Parameter_array_2_1(50, 1) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * Parameter_array_2_1(50, 5))
            Parameter_array_2_1(51, 1) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 9)
            Parameter_array_2_1(52, 1) = GetIntegerFromString(DigitalInputs.cbDI2HPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(53, 1) = GetIntegerFromString(DigitalInputs.cbDI2HAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(54, 1) = GetIntegerFromString(DigitalInputs.cbDI2HActiv.SelectedItem.ToString, 55)
            Parameter_array_2_1(55, 1) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * Parameter_array_2_1(55, 5))
            Parameter_array_2_1(56, 1) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 9)
            Parameter_array_2_1(57, 1) = GetIntegerFromString(DigitalInputs.cbDI2IPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(58, 1) = GetIntegerFromString(DigitalInputs.cbDI2IAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(59, 1) = GetIntegerFromString(DigitalInputs.cbDI2IActiv.SelectedItem.ToString, 55)
            Parameter_array_2_1(60, 1) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * Parameter_array_2_1(60, 5))
            ' The InputSensorCalib form repeats the same five-row layout for five more inputs, at
            ' rows 62–66, 93–97, 128–132, 157–161 and 187–191.
            Parameter_array_2_1(62, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 9)
            Parameter_array_2_1(63, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(64, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(65, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem.ToString, 55)
            Parameter_array_2_1(66, 1) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_2_1(66, 5))
            ' This block sits between the fuel-level rows and the next sensor's rows, which is why
            ' its numbering jumps from 66 to 93.
            Parameter_array_2_1(93, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 9)
            Parameter_array_2_1(94, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(95, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(96, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 55)
            Parameter_array_2_1(97, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_2_1(97, 5))
            Parameter_array_2_1(128, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 9)
            Parameter_array_2_1(129, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(130, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(131, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIActivation.SelectedItem.ToString, 55)
            Parameter_array_2_1(132, 1) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_2_1(132, 5))
            Parameter_array_2_1(157, 1) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 9)
            Parameter_array_2_1(158, 1) = GetIntegerFromString(InputSensorCalib.cbDIMPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(159, 1) = GetIntegerFromString(InputSensorCalib.cbDIMAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(160, 1) = GetIntegerFromString(InputSensorCalib.cbDIMActiv.SelectedItem.ToString, 55)
            Parameter_array_2_1(161, 1) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * Parameter_array_2_1(161, 5))
            Parameter_array_2_1(187, 1) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 9)
            Parameter_array_2_1(188, 1) = GetIntegerFromString(InputSensorCalib.cbDINPolarity.SelectedItem.ToString, 166)
            Parameter_array_2_1(189, 1) = GetIntegerFromString(InputSensorCalib.cbDINAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(190, 1) = GetIntegerFromString(InputSensorCalib.cbDINActiv.SelectedItem.ToString, 55)
            Parameter_array_2_1(191, 1) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * Parameter_array_2_1(191, 5))
            ' Each analog source choice sits in the row just before its five-row input block: 61,
            ' 92, 127, 156 and 186. These rows are written after the blocks, which does not matter
            ' because nothing is read back until the copy into column 0.
            Parameter_array_2_1(61, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString, 65)
            ' Rows 67–71 hold the shutdown and warning enables and thresholds for this sensor. The
            ' thresholds are scaled by their own column-5 factors.
            Parameter_array_2_1(67, 1) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_2_1(68, 1) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_2_1(68, 5))
            Parameter_array_2_1(69, 1) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_2_1(70, 1) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_2_1(70, 5))
            Parameter_array_2_1(71, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)
            ' Rows 92 and 98–106 hold this sensor's settings, ending with row 106, which is always
            ' set to 1 instead of being read from the form.
            Parameter_array_2_1(92, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogFLSSource.SelectedItem.ToString, 67)
            Parameter_array_2_1(98, 1) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_2_1(99, 1) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_2_1(99, 5))
            Parameter_array_2_1(100, 1) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_2_1(101, 1) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_2_1(101, 5))
            ' Capacity, theft threshold and consumption are numeric boxes and go through the same
            ' scale-and-round step, so each product must fit in 0 to 65535.
            Parameter_array_2_1(102, 1) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_2_1(102, 5))
            Parameter_array_2_1(103, 1) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_2_1(104, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_2_1(104, 5))
            Parameter_array_2_1(105, 1) = Convert.ToUInt16(InputSensorCalib.udFuelConsumptn.Value * Parameter_array_2_1(105, 5))
            Parameter_array_2_1(106, 1) = 1
            ' Rows 127 and 133–135 hold this sensor's source, action, threshold and circuit-fault
            ' check box. Its action list uses the fixed number 153 rather than 159.
            Parameter_array_2_1(127, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString, 68)
            Parameter_array_2_1(133, 1) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 153)
            Parameter_array_2_1(134, 1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * Parameter_array_2_1(134, 5))
            Parameter_array_2_1(135, 1) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            ' Rows 156 and 162–165 and rows 186 and 192–195 follow the same pattern for the two
            ' sensors S1 and S2. Their threshold-type lists use the fixed number 203.
            Parameter_array_2_1(156, 1) = GetIntegerFromString(InputSensorCalib.cbS1SensorSelection.SelectedItem.ToString, 62)
            Parameter_array_2_1(162, 1) = GetIntegerFromString(InputSensorCalib.cbS1Action.SelectedItem.ToString, 154)
            Parameter_array_2_1(163, 1) = Convert.ToUInt16(InputSensorCalib.udS1Thresh.Value * Parameter_array_2_1(163, 5))
            Parameter_array_2_1(164, 1) = GetIntegerFromString(InputSensorCalib.cbS1ThresholdType.SelectedItem.ToString, 203)
            Parameter_array_2_1(165, 1) = Convert.ToUInt16(InputSensorCalib.chS1CktAlarm.CheckState)
            Parameter_array_2_1(186, 1) = GetIntegerFromString(InputSensorCalib.cbS2SensorSelection.SelectedItem.ToString, 63)
            Parameter_array_2_1(192, 1) = GetIntegerFromString(InputSensorCalib.cbS2Action.SelectedItem.ToString, 154)
            Parameter_array_2_1(193, 1) = Convert.ToUInt16(InputSensorCalib.udS2Threshold.Value * Parameter_array_2_1(193, 5))
            Parameter_array_2_1(194, 1) = GetIntegerFromString(InputSensorCalib.cbS2ThresholdType.SelectedItem.ToString, 203)
            Parameter_array_2_1(195, 1) = Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)
            ' Each pass fills one point of five ten-point tables, with x in the even row and y in
            ' the next row. For example, pass 3 writes LOP x to row 78 and LOP y to row 79. The
            ' tables end at rows 91, 126, 155, 185 and 215.
            For i_2_1 As Integer = 0 To 9
                ' Int32.Parse rejects decimals, so "1.5" throws FormatException. Convert.ToUInt16
                ' then rejects negative values, so "-5" throws OverflowException.
                Parameter_array_2_1(72 + 2 * i_2_1, 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(i_2_1).Text))
                ' Every y point in this table is multiplied by the factor stored in row 73, column
                ' 5, so all ten points share the first point's factor.
                Parameter_array_2_1(73 + 2 * i_2_1, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i_2_1).Text) * Parameter_array_2_1(73, 5))
                Parameter_array_2_1(107 + 2 * i_2_1, 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(i_2_1).Text))
                ' As with the table above, all ten y points use the factor from row 108, column 5.
                Parameter_array_2_1(108 + 2 * i_2_1, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i_2_1).Text) * Parameter_array_2_1(108, 5))
                Parameter_array_2_1(136 + 2 * i_2_1, 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(i_2_1).Text))
                ' The ET y value is not scaled; 273 is added before the signed conversion, so 25
                ' becomes 298 and -10 becomes 263.
                Parameter_array_2_1(137 + 2 * i_2_1, 1) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i_2_1).Text) + 273)
                Parameter_array_2_1(166 + 2 * i_2_1, 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS1x(i_2_1).Text))
                ' The S1 and S2 y points are converted with Convert.ToInt16 after scaling by the
                ' row-167 or row-197 factor, so negative values are allowed.
                Parameter_array_2_1(167 + 2 * i_2_1, 1) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(i_2_1).Text) * Parameter_array_2_1(167, 5))
                Parameter_array_2_1(196 + 2 * i_2_1, 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS2x(i_2_1).Text))
                Parameter_array_2_1(197 + 2 * i_2_1, 1) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS2y(i_2_1).Text) * Parameter_array_2_1(197, 5))
            Next
            ' Each output uses two rows in a row: the source with fixed number 98, then the
            ' polarity with fixed number 167. This runs through rows 216–233, the last two pairs
            ' coming from the Pfc outputs.
            Parameter_array_2_1(216, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 98)
            Parameter_array_2_1(217, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_2_1(218, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 98)
            Parameter_array_2_1(219, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_2_1(220, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 98)
            Parameter_array_2_1(221, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_2_1(222, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 98)
            Parameter_array_2_1(223, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_2_1(224, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 98)
            Parameter_array_2_1(225, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_2_1(226, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 98)
            Parameter_array_2_1(227, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            Parameter_array_2_1(228, 1) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 98)
            Parameter_array_2_1(229, 1) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            Parameter_array_2_1(230, 1) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 98)
            Parameter_array_2_1(231, 1) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
            Parameter_array_2_1(232, 1) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 98)
            Parameter_array_2_1(233, 1) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)
            ' Rows 234–251 are the timer boxes, each multiplied by its own column-5 factor and
            ' rounded. A timer whose product passes 65535 makes the whole function fail.
            Parameter_array_2_1(234, 1) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_2_1(234, 5))
            Parameter_array_2_1(235, 1) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_2_1(235, 5))
            Parameter_array_2_1(236, 1) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_2_1(236, 5))
            Parameter_array_2_1(237, 1) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_2_1(237, 5))
            Parameter_array_2_1(238, 1) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_2_1(238, 5))
            Parameter_array_2_1(239, 1) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_2_1(239, 5))
            Parameter_array_2_1(240, 1) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_2_1(240, 5))
            Parameter_array_2_1(241, 1) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_2_1(241, 5))
            Parameter_array_2_1(242, 1) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_2_1(242, 5))
            Parameter_array_2_1(243, 1) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_2_1(243, 5))
            Parameter_array_2_1(244, 1) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_2_1(244, 5))
            Parameter_array_2_1(245, 1) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_2_1(245, 5))
            Parameter_array_2_1(246, 1) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_2_1(246, 5))
            Parameter_array_2_1(247, 1) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_2_1(247, 5))
            Parameter_array_2_1(248, 1) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_2_1(248, 5))
            Parameter_array_2_1(249, 1) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_2_1(249, 5))
            Parameter_array_2_1(250, 1) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_2_1(250, 5))
            Parameter_array_2_1(251, 1) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_2_1(251, 5))
            ' Row 252 is written only when exactly one of the two radio buttons is checked. If
            ' neither or both are checked, the row keeps its previous value.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                Parameter_array_2_1(252, 1) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_2_1(252, 1) = 0
            End If
            ' The pole count text is halved and reduced by 1, so 2 poles store 0, 4 poles store 1
            ' and 6 poles store 2. A non-numeric item makes Convert.ToUInt16 throw.
            Parameter_array_2_1(253, 1) = CInt(Convert.ToUInt16(frmGenerator.cbPoles.SelectedItem.ToString) / 2 - 1)
            ' The same fixed number, 194, is used again at row 294 for the mains system list.
            Parameter_array_2_1(254, 1) = GetIntegerFromString(frmGenerator.cbACSys.SelectedItem.ToString, 194)
            Parameter_array_2_1(255, 1) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_2_1(255, 5))
            Parameter_array_2_1(256, 1) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_2_1(256, 5))
            Parameter_array_2_1(257, 1) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_2_1(258, 1) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 154)
            Parameter_array_2_1(259, 1) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_2_1(260, 1) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_2_1(261, 1) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_2_1(262, 1) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_2_1(262, 5))
            Parameter_array_2_1(263, 1) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_2_1(264, 1) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_2_1(264, 5))
            Parameter_array_2_1(265, 1) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_2_1(266, 1) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_2_1(266, 5))
            Parameter_array_2_1(267, 1) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_2_1(268, 1) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_2_1(268, 5))
            Parameter_array_2_1(269, 1) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_2_1(270, 1) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_2_1(270, 5))
            Parameter_array_2_1(271, 1) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_2_1(272, 1) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_2_1(272, 5))
            Parameter_array_2_1(273, 1) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_2_1(274, 1) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_2_1(274, 5))
            Parameter_array_2_1(275, 1) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_2_1(276, 1) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_2_1(276, 5))
            ' Rows 277–292 cover CT and current settings, each an action list, a scaled threshold
            ' and a scaled delay. The action lists reuse 153 or 154, and the CT location list uses
            ' 169.
            Parameter_array_2_1(277, 1) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_2_1(277, 5))
            Parameter_array_2_1(278, 1) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)
            Parameter_array_2_1(279, 1) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_2_1(279, 5))
            Parameter_array_2_1(280, 1) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_2_1(280, 5))
            Parameter_array_2_1(281, 1) = GetIntegerFromString(frmGenerator.cbCTLocation.SelectedItem.ToString, 169)
            Parameter_array_2_1(282, 1) = Convert.ToUInt16(frmGenerator.udEarthRatio.Value * Parameter_array_2_1(282, 5))
            Parameter_array_2_1(283, 1) = GetIntegerFromString(frmGenerator.cbECMCurrActn.SelectedItem.ToString, 153)
            Parameter_array_2_1(284, 1) = Convert.ToUInt16(frmGenerator.udECMCurrThresh.Value * Parameter_array_2_1(284, 5))
            Parameter_array_2_1(285, 1) = Convert.ToUInt16(frmGenerator.udECMCurrDelay.Value * Parameter_array_2_1(285, 5))
            ' Rows 286–292 hold the rating, the load-monitor action with its threshold and delay,
            ' and the load-unbalance action with its threshold and delay.
            Parameter_array_2_1(286, 1) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_2_1(286, 5))
            Parameter_array_2_1(287, 1) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 154)
            Parameter_array_2_1(288, 1) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_2_1(288, 5))
            Parameter_array_2_1(289, 1) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_2_1(289, 5))
            Parameter_array_2_1(290, 1) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString, 154)
            Parameter_array_2_1(291, 1) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_2_1(291, 5))
            Parameter_array_2_1(292, 1) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_2_1(292, 5))
            ' Rows 293–308 come from the mains form: an enable, the system and phase-rotation
            ' settings, then four groups each made of an enable, a trip value and a return value.
            Parameter_array_2_1(293, 1) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            Parameter_array_2_1(294, 1) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 194)
            Parameter_array_2_1(295, 1) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_2_1(296, 1) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 156)
            Parameter_array_2_1(297, 1) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_2_1(298, 1) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_2_1(299, 5))
            Parameter_array_2_1(299, 1) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_2_1(298, 5))
            Parameter_array_2_1(300, 1) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_2_1(301, 1) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_2_1(302, 5))
            Parameter_array_2_1(302, 1) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_2_1(301, 5))
            Parameter_array_2_1(303, 1) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_2_1(304, 1) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_2_1(305, 5))
            Parameter_array_2_1(305, 1) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_2_1(304, 5))
            Parameter_array_2_1(306, 1) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_2_1(307, 1) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_2_1(308, 5))
            Parameter_array_2_1(308, 1) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_2_1(307, 5))
            ' The start-attempt count is also multiplied by its column-5 factor, so with a factor
            ' of 1 the count is stored unchanged.
            Parameter_array_2_1(309, 1) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_2_1(309, 5))
            Parameter_array_2_1(310, 1) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_2_1(311, 1) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_2_1(311, 5))
            Parameter_array_2_1(312, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_2_1(313, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_2_1(314, 1) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_2_1(315, 1) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_2_1(315, 5))
            Parameter_array_2_1(316, 1) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_2_1(316, 5))
            Parameter_array_2_1(317, 1) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_2_1(317, 5))
            Parameter_array_2_1(318, 1) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_2_1(319, 1) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_2_1(319, 5))
            ' The engine speed source list uses the fixed number 175, and the tooth count that
            ' follows is scaled like the other numeric boxes.
            Parameter_array_2_1(320, 1) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 175)
            Parameter_array_2_1(321, 1) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_2_1(321, 5))
            Parameter_array_2_1(322, 1) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_2_1(323, 1) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_2_1(323, 5))
            Parameter_array_2_1(324, 1) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_2_1(324, 5))
            Parameter_array_2_1(325, 1) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_2_1(325, 5))
            Parameter_array_2_1(326, 1) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_2_1(326, 5))
            Parameter_array_2_1(327, 1) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_2_1(327, 5))
            ' Rows 328–336 hold three groups, each made of an action list with fixed number 159, a
            ' scaled threshold and a scaled delay.
            Parameter_array_2_1(328, 1) = GetIntegerFromString(frmEngine.cbLowBatAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(329, 1) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_2_1(329, 5))
            Parameter_array_2_1(330, 1) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_2_1(330, 5))
            Parameter_array_2_1(331, 1) = GetIntegerFromString(frmEngine.cbHighBatAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(332, 1) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_2_1(332, 5))
            Parameter_array_2_1(333, 1) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_2_1(333, 5))
            Parameter_array_2_1(334, 1) = GetIntegerFromString(frmEngine.cbCAAction.SelectedItem.ToString, 159)
            Parameter_array_2_1(335, 1) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_2_1(335, 5))
            Parameter_array_2_1(336, 1) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_2_1(336, 5))
            ' Rows 337–339 take the pre-heat time, its temperature enable and the temperature
            ' value.
            Parameter_array_2_1(337, 1) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_2_1(337, 5))
            Parameter_array_2_1(338, 1) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_2_1(339, 1) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_2_1(339, 5))
            ' Rows 340–344 hold the maintenance action, the hour value and the due date split into
            ' day, month and year, each scaled by its row factor.
            Parameter_array_2_1(340, 1) = GetIntegerFromString(frmMaintenance.cbMnanceAction.SelectedItem.ToString, 155)
            Parameter_array_2_1(341, 1) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_2_1(341, 5))
            ' The day, month and year are stored as separate numbers, so day 15 with factor 1
            ' stores 15. The year must stay at or under 65535 after scaling, or the conversion
            ' throws.
            Parameter_array_2_1(342, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_2_1(342, 5))
            Parameter_array_2_1(343, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_2_1(343, 5))
            Parameter_array_2_1(344, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_2_1(344, 5))
            Dim x As UShort
            ' This is reached only after every row above converted without error. It copies column
            ' 1 of rows 0 through 344 into column 0, so both columns hold the same values once the
            ' function returns True.
            For x = 0 To 344
                Parameter_array_2_1(x, 0) = Parameter_array_2_1(x, 1)
            Next
            For x = 0 To 16
                ' All 17 name slots are first reset to the same run of spaces, so names from an
                ' earlier call do not carry over.
                Aux_Inputs_Strings(x) = "                    "
            Next
            ' With the space run in place, Length / 2 is 10 and 10 - 10 leaves index at 0, so each
            ' name is placed at the very start of its slot. The same computation repeats before
            ' every slot.
            Dim index As Integer = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)
            index = 10 - index
            ' Removing as many spaces as the name has letters and then inserting the name keeps
            ' the slot's total length. For example, "Fuel" replaces four spaces and is followed by
            ' the remaining sixteen. A name longer than the space run makes Remove throw
            ' ArgumentOutOfRangeException, which turns into False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Remove(index, DigitalInputs.tbDIAName.Text.Length)
            ' Slots 0 to 8 take the nine DigitalInputs names in the same order as the row blocks
            ' 16 to 60.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Insert(index, DigitalInputs.tbDIAName.Text)
            index = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Remove(index, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Insert(index, DigitalInputs.tbDIBName.Text)
            index = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Remove(index, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Insert(index, DigitalInputs.tbDICName.Text)
            index = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Remove(index, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Insert(index, DigitalInputs.tbDIDName.Text)
            index = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Remove(index, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Insert(index, DigitalInputs.tbDIEName.Text)
            index = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Remove(index, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Insert(index, DigitalInputs.tbDI2FName.Text)
            index = CInt(Aux_Inputs_Strings(6).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Remove(index, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Insert(index, DigitalInputs.tbDI2GName.Text)
            index = CInt(Aux_Inputs_Strings(7).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Remove(index, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Insert(index, DigitalInputs.tbDI2HName.Text)
            index = CInt(Aux_Inputs_Strings(8).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Remove(index, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Insert(index, DigitalInputs.tbDI2IName.Text)
            index = CInt(Aux_Inputs_Strings(9).ToString.Length / 2)
            index = 10 - index
            ' Slots 9 to 15 take names from the InputSensorCalib form, in the same order as its
            ' input blocks and then the S1 and S2 auxiliary names.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString().Remove(index, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString().Insert(index, InputSensorCalib.tbDIFName.Text)
            index = CInt(Aux_Inputs_Strings(10).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString().Remove(index, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString().Insert(index, InputSensorCalib.tbDIHName.Text)
            index = CInt(Aux_Inputs_Strings(11).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString().Remove(index, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString().Insert(index, InputSensorCalib.tbEngTempDIName.Text)
            index = CInt(Aux_Inputs_Strings(12).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString().Remove(index, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString().Insert(index, InputSensorCalib.tbDIMName.Text)
            index = CInt(Aux_Inputs_Strings(13).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString().Remove(index, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString().Insert(index, InputSensorCalib.tbDINName.Text)
            index = CInt(Aux_Inputs_Strings(14).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString().Remove(index, InputSensorCalib.tbS1AuxName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString().Insert(index, InputSensorCalib.tbS1AuxName.Text)
            index = CInt(Aux_Inputs_Strings(15).ToString.Length / 2)
            index = 10 - index
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString().Remove(index, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString().Insert(index, InputSensorCalib.tbS2AuxName.Text)
            index = CInt(Aux_Inputs_Strings(16).ToString.Length / 2)
            index = 10 - index
            ' Slot 16 holds the profile id from frmModule, padded the same way as the input names.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString().Remove(index, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString().Insert(index, frmModule.tbProfileId.Text)
        Catch ex As Exception
            ' Any exception lands here, so the caller learns only that something failed, not which
            ' field caused it.
            Return False
        End Try
        ' True is returned only after every row and all 17 name slots were written.
        Return True
    End Function

#End Region
End Module
