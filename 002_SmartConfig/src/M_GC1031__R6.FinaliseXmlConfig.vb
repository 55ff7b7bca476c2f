' Copies the settings shown on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, with a fixed row index for each setting. Check boxes are stored as
' their CheckState number and most combo boxes as their SelectedIndex. Some combo boxes are stored
' as the integer GetIntegerFromString returns for the selected text. Numeric boxes are multiplied
' by column 5 of the matching Parameter_array_GC1031_R6 row and rounded to a 16-bit integer. Three
' resistive sensor curves and the S4 curve are written as ten x/y pairs on alternating rows, and
' ten names are padded to 32 characters in Aux_Inputs_Strings32 before being copied into the last
' rows. The table must already hold every row used here; any exception stops the copying, leaves
' earlier rows updated and returns False.
Option Explicit On

Imports System.Math
Partial Module M_GC1031__R6
    ''' <summary>
    ''' Returns True only when every assignment below succeeded. There is no rollback: on False,
    ''' rows written before the failing step already hold their new values and later rows keep their
    ''' old ones. Typical causes are an empty combo selection, a scaled value outside the 16-bit
    ''' range, curve text that does not parse, a name longer than 32 characters, or a row index the
    ''' table does not have.
    ''' </summary>
    Function FinaliseXmlConfig_GC1031_R6() As Boolean

        ' Every conversion, parse and row access sits inside this single Try, so no exception from
        ' this method reaches its caller.
        Try
            ' indx1 counts through the name slots when they are blanked; Crtr_Pnt is the curve
            ' point number from 0 to 9; Starting_Point is the offset at which each name is placed
            ' in its 32-character slot.
            Dim indx1 As UInt16
            Dim Crtr_Pnt As Integer
            Dim Starting_Point As Integer


            ' These hold start times packed as hour * 100 + minute before they are converted to
            ' unsigned 16-bit values.
            Dim TempVar1 As Integer = 0
            Dim TempVar2 As Integer = 0
            Dim TempVar3 As Integer = 0

            ' The table takes the product file name; each setting is still found by row index
            ' only, so renaming the table does not change which row a value lands in.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            '###################################################
            ' Loading general Data Tab
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex 'cbPowerOnMode
            ' Convert.ToUInt16 on a CheckState uses the enum's number, so Unchecked is stored as
            ' 0, Checked as 1 and Indeterminate as 2. Every check box in this function is stored
            ' this way.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState) 'chPowerOnLampTest
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState) 'chDeepSleepEn
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState) 'chHistogramEn
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState) 'chAutoClearWarningEnable
            ' A combo box stored by SelectedIndex saves its position in the list, so reordering
            ' the list items changes what an existing saved number refers to. With nothing
            ' selected the index is -1 and it is stored without any exception.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex 'cbLanguage
            ' Contrast is the only plain numeric box converted to a signed 16-bit value. Convert
            ' rounds to the nearest integer, with halves going to the even neighbour, and throws
            ' OverflowException outside -32768 to 32767.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value) 'udContrast
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState) 'chPowerSaveMode
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex 'cbCommMode
            ' Val reads only the leading numeric part of the text and returns a Double. "12x"
            ' stores 12, and empty or non-numeric text stores 0 without raising an exception.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text) 'udMBSlave
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex 'cbMBBaudrate
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex 'cbParityBit
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbexOption.SelectedIndex  ' Exercise Option
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbCycl.SelectedIndex  ' Exercise Cycle
            ' The text of the selected item is passed, together with 200, rather than the item's
            ' index. If no item is selected, SelectedItem is Nothing, ToString throws, and the
            ' method returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = GetIntegerFromString(frmModule.cbEvOcc.SelectedItem.ToString, 200) 'Exercise Event Occurance
            ' The same row 15 receives one of two sources. Occurrence index 0 stores the cbEvDay
            ' list index; any other occurrence stores the numeric value of ndEvDay.
            If (frmModule.cbEvOcc.SelectedIndex = 0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = frmModule.cbEvDay.SelectedIndex  'Exercise Schedule Day
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(frmModule.ndEvDay.Value) 'Exercise Schedule Day
            End If
            ' Only the time part of the picker is used. For example, 14:35 gives 14 * 100 + 35 =
            ' 1435, and the largest possible result, 2359, fits in an unsigned 16-bit value.
            TempVar1 = frmModule.dpStart.Value.Hour * 100 + frmModule.dpStart.Value.Minute
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(TempVar1) 'Exercise time
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(frmModule.chbECOcise.CheckState) 'Exercise Exercise with Load
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = frmModule.cb45minBO.SelectedIndex ' Exercise Duration

            ' The two extra test exercises each use three consecutive rows: rows 19 to 21 for the
            ' first and 22 to 24 for the second, holding month index, day number and packed start
            ' time.
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbEvMon1.SelectedIndex 'Test Exercise on Month 1
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(frmModule.ndEvDay1.Value) ' Day Exercise 1
            ' Packed the same way as the main start time, so 06:05 becomes 605.
            TempVar2 = frmModule.dpEvStart1.Value.Hour * 100 + frmModule.dpEvStart1.Value.Minute
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = Convert.ToUInt16(TempVar2) 'Exercise time 1

            ' Same three-row layout as the first extra exercise, shifted by three rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = frmModule.cbEvMon2.SelectedIndex 'Test Exercise on Month 2
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(frmModule.ndEvDay2.Value) ' Day Exercise 2
            TempVar3 = frmModule.dpEvStart2.Value.Hour * 100 + frmModule.dpEvStart2.Value.Minute
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(TempVar3) 'Exercise time 2


            '###################################################
            ' Loading Digital Inputs Tab

            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 24) 'Digital Input A Source
            ' Digital inputs A to E each take five consecutive rows, starting at 25, 30, 35, 40
            ' and 45. The rows hold source (from the selected text), polarity, action and
            ' activation indexes, then the scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex  ' Digital Input A Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex  ' Digital Input A Action
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex  ' Digital Input A Activation
            ' The delay is multiplied by column 5 of the row with the same index, then rounded.
            ' With a factor of 10, a delay of 2.5 becomes 25. A product below 0 or above 65535
            ' throws OverflowException, and the method returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R6(29, 5)) ' Digital Input A Delay

            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 24) 'Digital Input B Source
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex   ' Digital Input B Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex   ' Digital Input B Action
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex   ' Digital Input B Activation
            ' Same scaling rule as input A, using row 34's own factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R6(34, 5))  ' Digital Input B Delay

            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 24) 'Digital Input C Source
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex   ' Digital Input C Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDICAction.SelectedIndex   ' Digital Input C Action
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex   ' Digital Input C Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R6(39, 5))  ' Digital Input C Delay

            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 24) 'Digital Input D Source
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex   ' Digital Input D Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex   ' Digital Input D Action
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex   ' Digital Input D Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R6(44, 5))  ' Digital Input D Delay

            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 24) 'Digital Input E Source
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex   ' Digital Input E Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex   ' Digital Input E Action
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex   ' Digital Input E Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R6(49, 5))  ' Digital Input E Delay


            '###################################################
            ' Loading Sensors / Digital Inputs Tab

            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 24) '  Engine Temperature Digital Input Source
            ' The engine temperature input uses rows 51 to 55. Row 50 holds its analog/digital
            ' selection, row 56 its fault action, and rows 57 to 76 are filled by the curve loop
            ' further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex   '   Engine Temperature Digital Input Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex  ' Engine Temperature Digital Input Action
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex  '  Engine Temperature Digital Input Activation
            ' Scaled by row 55's factor, following the same rule as the A to E delays.
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R6(55, 5))  '  Engine Temperature Digital Input Delay

            ' The H input uses rows 78 to 82, directly after the fuel-level selection in row 77,
            ' with the same five-field layout as inputs A to E.
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 24) '  D1H Digital Input Source
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex ' D1H Digital Input Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex  ' D1H Digital Input Action
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex  ' D1H Digital Input Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R6(82, 5))  ' D1H Digital Input Delay

            ' The LOP resistive input uses rows 113 to 117. Its selection is in row 112 and its
            ' curve in rows 123 to 142.
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 24) ' LOP Resistive Digital Input Source
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex          '  LOP Resistive Digital Input Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex             ' LOP Resistive Digital Input Action
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex      '  LOP Resistive Digital Input Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R6(117, 5))  ' LOP Resistive Digital Input Delay


            ' These three selection rows (50, 77, 112) sit just before the blocks they select,
            ' even though they are assigned here. Each assignment targets its own row, so the
            ' order of writing does not affect the result.
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex  ' Ai2H selection : Digital / Analog
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex ' Ai2F selection : Digital / Analog
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex ' Analog LOP Resistive / Digital Enable

            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex ' Temperature Circuit Fault Action
            ' The fuel level settings fill rows 83 to 91, between the H input block and the fuel
            ' curve that starts at row 92.
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState) ' FLS Low Shutdown Enable
            ' Threshold, capacity and theft threshold are each scaled by their own row's factor,
            ' and a negative product throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R6(84, 5)) ' FLS Low Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState) ' FLS Low Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R6(86, 5)) ' FLS Low Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R6(87, 5)) ' FLS tank capacity
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState) ' Fuel Theft Alarm Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R6(89, 5)) ' Fuel Theft threshold
            ' Row 90 stores the fault action index and row 91 the reference index; neither is
            ' scaled.
            frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex ' FLS Circuit Fault Action
            frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex ' FLS Reference
            ' The LOP shutdown and warning settings fill rows 118 to 122. Rows 119 and 121 also
            ' supply the factors used for the S4 thresholds below.
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState) ' LOP Low Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R6(119, 5)) ' LOP Low Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState) ' LOP Low Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R6(121, 5)) ' LOP Low Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex ' LOP Resistive Fault Action

            ' S4 uses rows 143 to 153 for selection, digital-input fields, shutdown, warning and
            ' fault action, and rows 154 to 173 for its ten-point curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex   ' S4 sensor selection
            ' Uses the same source lookup as the other digital inputs, with 24 passed alongside
            ' the selected text.
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 24) ' S4 Digital Input Source
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex ' S4 Digital Input Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex ' S4 Digital Input Action
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex ' S4 Digital Input Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R6(148, 5)) ' S4 Digital Input Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)  ' S4 Shutdown Enable
            ' The S4 shutdown threshold is scaled with the factor from row 119, the LOP shutdown
            ' threshold row, so a change to row 119's factor also changes how this value is
            ' stored.
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R6(119, 5)) ' S4 Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState) ' S4 Warning Enable
            ' The S4 warning threshold is scaled with the factor from row 121, the LOP warning
            ' threshold row, in the same way.
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R6(121, 5)) ' S4 Warning Threshold
            ' Row 153 stores the fault action index without scaling.
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex ' S4 Resistive Fault Action

            ' The curve branch is chosen by comparing the selected item's text with fixed strings,
            ' so renaming a list entry sends that selection to the default branch. With no
            ' selection, SelectedItem is Nothing, which VB compares as an empty string, so the
            ' default branch runs.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor") Then
                ' Point k writes x to row 154 + 2k and y to row 155 + 2k. So k = 0 uses rows 154
                ' and 155, and k = 9 uses rows 172 and 173, just before the outputs block at row
                ' 174.
                For Crtr_Pnt = 0 To 9
                    ' x is parsed with Double.Parse under the current culture and scaled by row
                    ' 154's factor for every point. y uses row 155's factor and a signed
                    ' conversion, so negative y values are kept. Empty or non-numeric text throws
                    ' FormatException.
                    frmMain.FileSavingDataSet.Tables(0).Rows(154 + Crtr_Pnt * 2).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(Crtr_Pnt).Text) * Parameter_array_GC1031_R6(154, 5))
                    frmMain.FileSavingDataSet.Tables(0).Rows(155 + Crtr_Pnt * 2).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(Crtr_Pnt).Text) * Parameter_array_GC1031_R6(155, 5))
                Next

            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor") Then
                ' For this sensor, x is multiplied by a fixed 10 instead of a table factor, so 2.5
                ' is stored as 25. y is handled exactly as in the 4-20 mA branch.
                For Crtr_Pnt = 0 To 9                                                                                              '0V -> 4mA
                    frmMain.FileSavingDataSet.Tables(0).Rows(154 + Crtr_Pnt * 2).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(Crtr_Pnt).Text) * 10)
                    frmMain.FileSavingDataSet.Tables(0).Rows(155 + Crtr_Pnt * 2).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(Crtr_Pnt).Text) * Parameter_array_GC1031_R6(155, 5))
                Next
            Else
                ' Any other selection, including none, ignores the S4 text boxes and writes x = 40
                ' and y = 100 into all ten points.
                For Crtr_Pnt = 0 To 9
                    frmMain.FileSavingDataSet.Tables(0).Rows(154 + Crtr_Pnt * 2).Item(3) = 40
                    frmMain.FileSavingDataSet.Tables(0).Rows(155 + Crtr_Pnt * 2).Item(3) = 100
                Next
            End If

            ' One loop fills three ten-point curves: LOP in rows 123 to 142, engine temperature in
            ' rows 57 to 76 and fuel level in rows 92 to 111. Each uses the first row of a pair
            ' for x and the second for y.
            For Crtr_Pnt = 0 To 9
                ' The x columns of these three curves use Integer.Parse, so text such as "12.5"
                ' throws FormatException and the method returns False. Only the y columns accept
                ' fractions.
                frmMain.FileSavingDataSet.Tables(0).Rows(123 + Crtr_Pnt * 2).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(Crtr_Pnt).Text)) ' LOP Level (%)
                ' Every LOP y point uses row 124's factor, not the factor of the row it is written
                ' to.
                frmMain.FileSavingDataSet.Tables(0).Rows(124 + Crtr_Pnt * 2).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(Crtr_Pnt).Text) * Parameter_array_GC1031_R6(124, 5)) ' LOP resist

                ' The x value is written unscaled, as the parsed integer; a negative number throws
                ' in the unsigned conversion.
                frmMain.FileSavingDataSet.Tables(0).Rows(57 + Crtr_Pnt * 2).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(Crtr_Pnt).Text)) ' Temp resist
                ' Temperatures are offset by 273 rather than scaled, so -40 is stored as 233 and
                ' 100 as 373. The signed conversion rounds any fraction to the nearest integer.
                frmMain.FileSavingDataSet.Tables(0).Rows(58 + Crtr_Pnt * 2).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(Crtr_Pnt).Text) + 273) ' Temp value (C)

                ' The fuel-level x points follow the same integer-only rule as the LOP and
                ' temperature x points.
                frmMain.FileSavingDataSet.Tables(0).Rows(92 + Crtr_Pnt * 2).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(Crtr_Pnt).Text)) ' FLS resist
                ' Every fuel-level y point uses row 93's factor, so volumes are scaled uniformly
                ' across the curve.
                frmMain.FileSavingDataSet.Tables(0).Rows(93 + Crtr_Pnt * 2).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(Crtr_Pnt).Text) * Parameter_array_GC1031_R6(93, 5)) ' FLS  Volume (L)
            Next


            '###################################################
            ' Loading Outputs Tab

            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 108)  ' Digital output A selection
            ' Outputs A to F each take two rows, from 174 to 185: source then polarity. Both come
            ' from GetIntegerFromString on the selected text, with 108 passed for sources and 167
            ' for polarities, rather than from the list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)  ' Digital output A Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 108)  ' Digital output B selection
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)  ' Digital output B Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 108)  ' Digital output C selection
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)  ' Digital output C Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 108)  ' Digital output D selection
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)  ' Digital output D Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 108) ' Digital output E selection
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167) ' Digital output E Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 108) ' Digital output F selection
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167) ' Digital output F Polarity

            '###################################################
            ' Loading Timers

            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R6(186, 5))
            ' The timers fill rows 186 to 203 in the order shown. Each is scaled by its own row's
            ' factor and rounded to an unsigned 16-bit value, so a scaled time above 65535 throws
            ' and the method returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R6(187, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R6(188, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R6(189, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1031_R6(190, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R6(191, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R6(192, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R6(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R6(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R6(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1031_R6(196, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1031_R6(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1031_R6(198, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R6(199, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R6(200, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R6(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R6(202, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1031_R6(203, 5))

            '###################################################
            ' Loading Generator Tab

            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 204 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps the value it held before this call.
                frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = 0
            End If

            ' Pole count, AC system and the other combo boxes on this tab store list indexes, so
            ' the item order on the generator form defines the saved numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = frmGenerator.cbPoles.SelectedIndex ' No of Poles
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = frmGenerator.cbACSys.SelectedIndex ' AC System
            ' From here to row 247, voltage and frequency protections alternate between an enable
            ' row (0, 1 or 2) and a threshold row scaled by its own factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R6(207, 5)) ' Load Voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R6(208, 5)) ' Load Frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState) 'chAltPhRevDetection
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex ' Phase Rotation Action
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState) 'cbLMAutoLoadTfr
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = Convert.ToUInt16(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R6(212, 5)) ' nominal voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R6(213, 5)) ' nominal Frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState) 'UV Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R6(215, 5)) ' UV Shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState) 'UV Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R6(217, 5)) ' UV Warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState) 'OV Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R6(219, 5)) ' OV Shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState) 'OV Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R6(221, 5)) ' OV Warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState) 'UF Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R6(223, 5)) ' UF Shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState) 'UF Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R6(225, 5)) ' UF Warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState) 'OF Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R6(227, 5)) ' OF Shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState) 'OF Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R6(229, 5)) ' OF Warning threshold
            ' Alternator CT Primary
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R6(230, 5))
            ' The overcurrent settings fill rows 231 to 233 as action index, scaled threshold and
            ' scaled delay, directly after the CT primary in row 230.
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = frmGenerator.cbOCAction.SelectedIndex ' OC Action
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R6(232, 5)) ' OC Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R6(233, 5)) ' OC Delay
            ' CT Location
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            ' Load rate, overload and load unbalance settings fill rows 235 to 241. Each group
            ' stores its action index first, then a scaled threshold and a scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R6(235, 5)) ' Gen Load Rate
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = frmGenerator.cbOLAction.SelectedIndex ' OL Action
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R6(237, 5)) ' Load Monitoring threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R6(238, 5)) ' OL Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex ' Load Unbalance Action
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R6(240, 5)) ' Load Unbalance Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R6(241, 5)) ' Load Unbalance Delay
            ' The external overload trip uses an enable row followed by its scaled threshold in
            ' row 243, the last generator row.
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState) ' External Overload Trip Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R6(243, 5)) ' External Overload Trip threshold


            '###################################################
            ' Loading Electrical Codes Tab
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState) '' mains monitoring enable
            ' The mains settings fill rows 244 to 259: monitoring enable, system index, phase
            ' reversal and its action, then enable, trip and return rows for UV, OV, UF and OF.
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = frmMains.cbMainsSys11.SelectedIndex '' Mains system
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState) 'cbMainsPhRevDetection
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex '' Mains phase rotation action
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState) '' Mains UV enable
            ' Within each mains pair, the trip value is scaled by the factor of the return row and
            ' the return value by the factor of the trip row. Here row 249 uses row 250's factor
            ' and row 250 uses row 249's, so changing either factor alters the other row's stored
            ' value.
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1031_R6(250, 5)) '' Mains UV trip
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1031_R6(249, 5)) '' Mains UV return
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState) '' Mains OV enable
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1031_R6(253, 5)) '' Mains OV trip
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1031_R6(252, 5)) '' Mains OV return
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState) '' Mains UF enable
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1031_R6(256, 5)) '' Mains UF trip
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1031_R6(255, 5)) '' Mains UF return
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState) '' Mains OF enable
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1031_R6(259, 5)) '' Mains OF trip
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1031_R6(258, 5)) '' Mains OF return


            '###################################################
            ' Loading Engine Tab
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R6(260, 5))
            ' The engine rows 260 to 282 have no inline labels, so the control names identify
            ' them. Check boxes store 0, 1 or 2, the three combo boxes store list indexes, and
            ' every numeric box is scaled by its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R6(262, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R6(266, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R6(267, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R6(268, 5))
            ' The engine speed source is saved as its list index, so item order matters.
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1031_R6(270, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R6(272, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R6(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R6(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R6(275, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R6(276, 5))
            ' The low and high battery settings each take three rows: action index, scaled
            ' threshold and scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R6(278, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R6(279, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R6(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R6(282, 5))

            '###################################################
            ' Loading Maintenance Tab

            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex ' Maintenance Action
            ' The maintenance settings fill rows 283 to 287: action index, scaled hours, then the
            ' due date split into day, month and year.
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R6(284, 5)) ' Maintenance Hours
            ' Day, month and year are each multiplied by their own row's factor. With a factor of
            ' 1 the values fit 16 bits; a large factor on the year can overflow and end the method
            ' with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R6(285, 5)) ' Maintenance DueDate
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R6(286, 5)) ' Maintenance DueDate
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R6(287, 5)) ' Maintenance DueDate

            '###################################################
            ' Loading Governor Tab

            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = frmGovernor.cbGovActApp.SelectedIndex 'Governor Actuator Application
            ' The governor settings fill rows 288 to 312, with combo indexes in rows 288, 290 and
            ' 302 and scaled numbers elsewhere.
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R6(289, 5)) ' Actuator Speed 1
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = frmGovernor.cbActDir1.SelectedIndex ' Actuator Direction 1
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R6(291, 5)) ' Crank Boost 1
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R6(292, 5)) ' Initial Low Speed Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R6(293, 5)) ' Initial Low Speed
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R6(294, 5)) ' PID Trigger Speed
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R6(295, 5)) ' Ramp Up Time
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R6(296, 5)) ' PID ON Time
            ' The PID gains are stored as rounded unsigned integers, so precision finer than the
            ' factor allows is lost. With a factor of 100, 1.234 is stored as 123.
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = Convert.ToUInt16(frmGovernor.udkp.Value * Parameter_array_GC1031_R6(297, 5)) ' Kp
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = Convert.ToUInt16(frmGovernor.udki.Value * Parameter_array_GC1031_R6(298, 5)) ' Ki
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = Convert.ToUInt16(frmGovernor.udkd.Value * Parameter_array_GC1031_R6(299, 5)) ' Kd
            ' The cold-switch enable is stored as 0, 1 or 2, and its angle is scaled in the next
            ' row.
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = Convert.ToUInt16(frmGovernor.chColdSwEn.CheckState) ' chColdSwEn
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmGovernor.udColdSwAngle.Value * Parameter_array_GC1031_R6(301, 5)) 'udColdSwAngle
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex 'cbSetSpeedSel1
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R6(303, 5)) 'Droop1
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R6(304, 5)) ' Generator Set speed
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R6(305, 5)) ' Generator PID Kp
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R6(306, 5)) 'Generator PID Ki
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R6(307, 5)) 'Generator PID Kd
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R6(308, 5)) 'Generator Dither
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R6(309, 5)) 'Generator GS Trigger
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R6(310, 5)) 'Generator Load Fact
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R6(311, 5)) 'Generator Unload Fact
            ' Row 312 is the last numeric row written. The name strings start at row 314.
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R6(312, 5)) 'Run Steps

            '###################################################
            ' Saving Aux Digital Input Strings 

            For indx1 = 0 To NumberOfAuxiliaryStings1X - 1
                Aux_Inputs_Strings32(indx1) = "                                "
            Next

            ' For a 32-character blank string this gives CInt(32 / 2) = 16, and the next line
            ' gives 16 - 16 = 0, so every name is placed at the start of its slot.
            Starting_Point = CInt(Aux_Inputs_Strings32(0).ToString.Length / 2)
            Starting_Point = 16 - Starting_Point
            ' Removing exactly as many spaces as the name has characters keeps the slot at 32
            ' characters after the insert. For example, "FUEL" becomes "FUEL" followed by 28
            ' spaces, and an empty name leaves 32 spaces. A name longer than 32 characters makes
            ' Remove throw ArgumentOutOfRangeException, and the method returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(Starting_Point, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(Starting_Point, DigitalInputs.tbDIAName.Text) '  DA Input string
            ' Slot 1 repeats the same two-step padding with the B input name.
            Starting_Point = CInt(Aux_Inputs_Strings32(1).ToString.Length / 2)
            Starting_Point = 16 - Starting_Point
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(Starting_Point, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(Starting_Point, DigitalInputs.tbDIBName.Text) '  DB Input string
            Starting_Point = CInt(Aux_Inputs_Strings32(2).ToString.Length / 2)
            Starting_Point = 16 - Starting_Point
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(Starting_Point, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(Starting_Point, DigitalInputs.tbDICName.Text) '   DC Input string
            Starting_Point = CInt(Aux_Inputs_Strings32(3).ToString.Length / 2)
            Starting_Point = 16 - Starting_Point
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(Starting_Point, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(Starting_Point, DigitalInputs.tbDIDName.Text) '   DD Input string
            Starting_Point = CInt(Aux_Inputs_Strings32(4).ToString.Length / 2)
            Starting_Point = 16 - Starting_Point
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(Starting_Point, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(Starting_Point, DigitalInputs.tbDIEName.Text) '   DE Input string

            Starting_Point = CInt(Aux_Inputs_Strings32(5).ToString.Length / 2)
            Starting_Point = 16 - Starting_Point
            ' Slots 5 to 8 take their names from InputSensorCalib rather than DigitalInputs, but
            ' use the same padding steps.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(Starting_Point, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(Starting_Point, InputSensorCalib.tbDIFName.Text) '   DF Input string

            Starting_Point = CInt(Aux_Inputs_Strings32(6).ToString.Length / 2)
            Starting_Point = 16 - Starting_Point
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(Starting_Point, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(Starting_Point, InputSensorCalib.tbEngTempDIName.Text) '  Ai2T Input string

            Starting_Point = CInt(Aux_Inputs_Strings32(7).ToString.Length / 2)
            Starting_Point = 16 - Starting_Point
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(Starting_Point, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(Starting_Point, InputSensorCalib.tbDIHName.Text) '  Ai2H Input string

            Starting_Point = CInt(Aux_Inputs_Strings32(8).ToString.Length / 2)
            Starting_Point = 16 - Starting_Point
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(Starting_Point, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(Starting_Point, InputSensorCalib.tbS4DigitalInputName.Text) ' F1S Input string

            Starting_Point = CInt(Aux_Inputs_Strings32(9).ToString.Length / 2)
            Starting_Point = 16 - Starting_Point
            ' The profile id is padded into slot 9 in the same way, so it is also limited to 32
            ' characters.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(Starting_Point, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(Starting_Point, frmModule.tbProfileId.Text) '  Profile Id string

            ' The ten padded strings go into rows 314 to 323 in slot order. These are the only
            ' string values this function writes into rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Aux_Inputs_Strings32(0) '  DA Input string
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Aux_Inputs_Strings32(1) '  DB Input string
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Aux_Inputs_Strings32(2) '   DC Input string
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Aux_Inputs_Strings32(3) '   DD Input string
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Aux_Inputs_Strings32(4) '   DE Input string
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Aux_Inputs_Strings32(5) '   DF Input string
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Aux_Inputs_Strings32(6) '  Ai2T Input string
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Aux_Inputs_Strings32(7) '  Ai2H Input string
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Aux_Inputs_Strings32(8) '  F1S Input string
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = Aux_Inputs_Strings32(9) '  Profile Id string

        Catch ex As Exception
            ' Parse errors, conversion overflows, missing selections and missing rows all end
            ' here. The exception itself is discarded, so the caller only sees False and cannot
            ' tell which setting failed.
            Return False
        End Try
        ' Reached only when every row assignment above has completed.
        Return True

    End Function

End Module
