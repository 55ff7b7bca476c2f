Imports System.Math

Partial Module M_GC1203__R3

#Region "Formatting"
    'First, for each Subsection, everything is updated including OLD values. For Change Measure, no values are updated. For loading a new file, everything is updated including the OLD values.
#End Region

    ''' <summary>
    ''' Formats the configuration screen with the values from the file
    ''' Scaled values are divided by their stored coefficients
    ''' </summary>
    ''' <returns>True if all controls were set, otherwise False</returns>
    Public Function InitialiseControlsFromFile_GC1203_R3() As Boolean
        ' Any exception aborts the rest of the load and returns False, so controls already set
        ' keep the file's values while later ones keep their previous values. Typical triggers are
        ' a value outside a NumericUpDown or TrackBar range, an index with no ComboBox item, or a
        ' CheckState outside 0 to 2.
        Try


            '###Module
            frmModule.cbPowerOnMode.SelectedIndex = ParameterArray_GC1203_R3(0, 0)               '---coefficent changed R3---
            ' The integer converts straight to CheckState, where 0 is unchecked, 1 checked and 2
            ' indeterminate.
            frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC1203_R3(1, 0)
            frmModule.chDeepSleepEn.CheckState = ParameterArray_GC1203_R3(3, 0)
            frmModule.udContrast.Value = ParameterArray_GC1203_R3(4, 0)
            frmModule.chPowerSaveMode.CheckState = ParameterArray_GC1203_R3(5, 0)

            ' The phone numbers come from rows 7 to 9, column 3 of the string table rather than
            ' from the parameter array. A DBNull cell fails the String conversion and makes the
            ' load return False.
            frmModule.mtServerPh.Text = frmMain.DataSet_string.Tables(0).Rows(7).Item(3)          '---R3---
            frmModule.mtDealerPh.Text = frmMain.DataSet_string.Tables(0).Rows(8).Item(3)          '---R3---
            frmModule.mtOwnerPh.Text = frmMain.DataSet_string.Tables(0).Rows(9).Item(3)           '---R3---

            ' Assigning SelectedItem with a string that is not in the list does not throw. The
            ' ComboBox keeps its previous selection and the load can still return True, so the
            ' returned text must match an item exactly.
            frmModule.cbCommMode.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(2, 0), 182)     '---coefficent changed R3---
            ' The slave address is shown as the raw stored number, with no coefficient applied.
            frmModule.udMBSlave.Text = ParameterArray_GC1203_R3(6, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(7, 0), 184)   '---coefficent changed R3---
            frmModule.cbParityBit.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(8, 0), 198)    '---coefficent changed R3---

            '##DigitalInputs
            'Digital Inputs Text in IO
            'Active Level is also NC/NC
            DigitalInputs.cbDIASource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(19, 0), 36)      '---coefficent changed R3---
            ' The second argument of GetStringFromInteger is the same for every field of one kind:
            ' 36 for sources, 166 for polarity, 154 for action and 55 for activation. A new input
            ' must reuse the matching value.
            DigitalInputs.cbDIAPolarity.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(20, 0), 166)   '---coefficent changed R3---
            DigitalInputs.cbDIAAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(21, 0), 154)     '---coefficent changed R3---
            'Level is also trip/warning
            DigitalInputs.cbDIAActiv.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(22, 0), 55)       '---coefficent changed R3---
            ' The delay is taken raw with no coefficient, so the stored value must already be
            ' within the control's range.
            DigitalInputs.udDIADelay.Value = ParameterArray_GC1203_R3(23, 0)

            DigitalInputs.cbDIBSource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(24, 0), 36)     '---coefficent changed R3---
            DigitalInputs.cbDIBPolarity.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(25, 0), 166)  '---coefficent changed R3---
            DigitalInputs.cbDIBAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(26, 0), 154)    '---coefficent changed R3---
            DigitalInputs.cbDIBActiv.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(27, 0), 55)      '---coefficent changed R3---
            DigitalInputs.udDIBDelay.Value = ParameterArray_GC1203_R3(28, 0)

            DigitalInputs.cbDICSource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(29, 0), 36)     '---coefficent changed R3---
            DigitalInputs.cbDICPolarity.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(30, 0), 166)  '---coefficent changed R3---
            DigitalInputs.cbDICAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(31, 0), 154)    '---coefficent changed R3---
            DigitalInputs.cbDICActiv.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(32, 0), 55)      '---coefficent changed R3---
            DigitalInputs.udDICDelay.Value = ParameterArray_GC1203_R3(33, 0)

            DigitalInputs.cbDIDSource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(34, 0), 36)     '---coefficent changed R3---
            DigitalInputs.cbDIDPolarity.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(35, 0), 166)  '---coefficent changed R3---
            DigitalInputs.cbDIDAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(36, 0), 154)    '---coefficent changed R3---
            DigitalInputs.cbDIDActiv.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(37, 0), 55)      '---coefficent changed R3---
            DigitalInputs.udDIDDelay.Value = ParameterArray_GC1203_R3(38, 0)

            DigitalInputs.cbDIESource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(39, 0), 36)     '---coefficent changed R3---
            DigitalInputs.cbDIEPolarity.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(40, 0), 166)  '---coefficent changed R3---
            DigitalInputs.cbDIEAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(41, 0), 154)    '---coefficent changed R3---
            DigitalInputs.cbDIEActiv.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(42, 0), 55)      '---coefficent changed R3---
            DigitalInputs.udDIEDelay.Value = ParameterArray_GC1203_R3(43, 0)

            '###Input sensor & calibration

            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = ParameterArray_GC1203_R3(44, 0)                    '---update from MS v1.20 to  R3---
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = ParameterArray_GC1203_R3(50, 0)                       '---update from MS v1.20 to  R3---
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = ParameterArray_GC1203_R3(56, 0)                   '-------------R3-------------


            ' Each curve has 10 points in 20 consecutive rows, with x at even rows and y at odd
            ' rows. LOP uses 62 to 81, ET 82 to 101 and FLS 102 to 121. For example, i = 3 reads
            ' LOP x from 68 and y from 69.
            For i = 0 To 9
                'repeating 2 times x & y , cosidering i = 0 to 9
                InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC1203_R3(62 + 2 * i, 0).ToString              '---coefficent changed R3---
                ' Column 0 of a row holds the stored integer and column 5 its coefficient, so a
                ' stored 125 with coefficient 10 shows as 12.5. A zero coefficient gives NaN or
                ' Infinity here, which only fails later when assigned to a Decimal control.
                InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC1203_R3(63 + 2 * i, 0) / ParameterArray_GC1203_R3(63 + 2 * i, 5)).ToString  '---coefficent changed R3---

                'frequently change in Calibration
                InputSensorCalib.tbETx(i).Text = ParameterArray_GC1203_R3(82 + 2 * i, 0).ToString        '-------------R3-------------
                ' ToString uses the current culture, so the decimal separator in these text boxes
                ' follows the machine's regional settings.
                InputSensorCalib.tbETy(i).Text = (ParameterArray_GC1203_R3(83 + 2 * i, 0) / ParameterArray_GC1203_R3(83 + 2 * i, 5)).ToString  '---coefficent changed R3---

                InputSensorCalib.tbFLSx(i).Text = ParameterArray_GC1203_R3(102 + 2 * i, 0).ToString         '-------------R3-------------
                InputSensorCalib.tbFLSy(i).Text = (ParameterArray_GC1203_R3(103 + 2 * i, 0) / ParameterArray_GC1203_R3(103 + 2 * i, 5)).ToString  '---coefficent changed R3---

            Next

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(45, 0), 36)    '---coefficent changed R3---
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(46, 0), 166)  '---coefficent changed R3---
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(47, 0), 154)    '---coefficent changed R3---
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(48, 0), 55) '---coefficent changed R3---
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC1203_R3(49, 0)

            InputSensorCalib.cbEngineTempDISource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(51, 0), 36)     '---coefficent changed R3---
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(52, 0), 166)  '---coefficent changed R3---
            InputSensorCalib.cbEngineTempDIAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(53, 0), 154)    '---coefficent changed R3---
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(54, 0), 55) '---coefficent changed R3---
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC1203_R3(55, 0)

            InputSensorCalib.cbDIHSource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(57, 0), 36)     '-------------R3-------------
            InputSensorCalib.cbDIHPolarity.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(58, 0), 166)  '-------------R3-------------
            InputSensorCalib.cbDIHAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(59, 0), 154)    '-------------R3-------------
            InputSensorCalib.cbDIHActiv.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(60, 0), 55)      '-------------R3-------------
            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC1203_R3(61, 0)

            'Thresholds
            'Thresholds are absolute, then they should be read from file, as is 
            'ActivLevel is also TripWarning
            InputSensorCalib.cbLowAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(9, 0), 153)               '---coefficent changed R3---
            InputSensorCalib.udLowThres.Value = ParameterArray_GC1203_R3(NumberOfAuxiliaryStings, 0) / ParameterArray_GC1203_R3(NumberOfAuxiliaryStings, 5)    '---Coefficient changed R3---
            InputSensorCalib.chOilAlarm.CheckState = ParameterArray_GC1203_R3(11, 0)

            InputSensorCalib.cbTempAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(12, 0), 153)             '---coefficent changed R3---
            InputSensorCalib.udTempThres.Value = ParameterArray_GC1203_R3(13, 0) / ParameterArray_GC1203_R3(13, 5)                '---Coefficient changed R3---
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC1203_R3(14, 0)                                      '-------------R3-------------

            InputSensorCalib.cbFuelAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(15, 0), 153)           '---coefficent changed R3---
            InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC1203_R3(16, 0) / ParameterArray_GC1203_R3(16, 5)           '---Coefficient changed R3---
            InputSensorCalib.udFuelCap.Value = ParameterArray_GC1203_R3(17, 0) / ParameterArray_GC1203_R3(17, 5)                  '---Coefficient changed R3---
            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC1203_R3(18, 0)


            '###Outputs
            'Set IO addresses
            frmOutputs.cbDOASource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(122, 0), 130)     '---coefficent changed R3---
            frmOutputs.cbDOBSource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(124, 0), 130)     '---coefficent changed R3---
            frmOutputs.cbDOCSource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(126, 0), 130)     '---coefficent changed R3---
            frmOutputs.cbDODSource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(128, 0), 130)     '---coefficent changed R3---
            frmOutputs.cbDOESource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(130, 0), 130)     '---coefficent changed R3---
            frmOutputs.cbDOFSource.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(132, 0), 130)     '-------------R3-------------

            frmOutputs.cbDOAPol.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(123, 0), 167)        '---coefficent changed R3---
            frmOutputs.cbDOBPol.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(125, 0), 167)        '---coefficent changed R3---
            frmOutputs.cbDOCPol.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(127, 0), 167)        '---coefficent changed R3---
            frmOutputs.cbDODPol.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(129, 0), 167)        '---coefficent changed R3---
            frmOutputs.cbDOEPol.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(131, 0), 167)        '---coefficent changed R3---
            frmOutputs.cbDOFPol.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(133, 0), 167)        '-------------R3-------------


            '###Timers
            frmTimers.udCrankTime.Value = ParameterArray_GC1203_R3(134, 0) / ParameterArray_GC1203_R3(134, 5)        '---Coefficient changed R3---
            frmTimers.udCrankRest.Value = ParameterArray_GC1203_R3(135, 0) / ParameterArray_GC1203_R3(135, 5)        '---Coefficient changed R3---
            frmTimers.udMonOn.Value = ParameterArray_GC1203_R3(136, 0) / ParameterArray_GC1203_R3(136, 5)            '---Coefficient changed R3---
            frmTimers.udMainsTrans.Value = ParameterArray_GC1203_R3(137, 0) / ParameterArray_GC1203_R3(137, 5)       '---Coefficient changed R3---
            frmTimers.udGenTrans.Value = ParameterArray_GC1203_R3(138, 0) / ParameterArray_GC1203_R3(138, 5)         '---Coefficient changed R3---
            frmTimers.udWarmUpDelay.Value = ParameterArray_GC1203_R3(139, 0) / ParameterArray_GC1203_R3(139, 5)      '---Coefficient changed R3---
            frmTimers.udAudAlarm.Value = ParameterArray_GC1203_R3(140, 0) / ParameterArray_GC1203_R3(140, 5)         '---Coefficient changed R3---
            frmTimers.udReturnDelay.Value = ParameterArray_GC1203_R3(141, 0) / ParameterArray_GC1203_R3(141, 5)      '---Coefficient changed R3---
            frmTimers.udCoolTime.Value = ParameterArray_GC1203_R3(142, 0) / ParameterArray_GC1203_R3(142, 5)         '---Coefficient changed R3---
            frmTimers.udFailStop.Value = ParameterArray_GC1203_R3(143, 0) / ParameterArray_GC1203_R3(143, 5)         '---Coefficient changed R3---
            frmTimers.udStopSol.Value = ParameterArray_GC1203_R3(144, 0) / ParameterArray_GC1203_R3(144, 5)          '---Coefficient changed R3---
            frmTimers.udTransTime.Value = ParameterArray_GC1203_R3(145, 0) / ParameterArray_GC1203_R3(145, 5)        '---Coefficient changed R3---
            frmTimers.udPowerSave.Value = ParameterArray_GC1203_R3(146, 0) / ParameterArray_GC1203_R3(146, 5)        '---Coefficient changed R3---
            frmTimers.udPageDisplay.Value = ParameterArray_GC1203_R3(147, 0) / ParameterArray_GC1203_R3(147, 5)      '---Coefficient changed R3---
            frmTimers.udDeepSleep.Value = ParameterArray_GC1203_R3(148, 0) / ParameterArray_GC1203_R3(148, 5)        '---Coefficient changed R3---
            frmTimers.ud1ModuleTimers.Value = ParameterArray_GC1203_R3(149, 0) / ParameterArray_GC1203_R3(149, 5)    '-------------R3-------------
            frmTimers.ud2ModuleTimers.Value = ParameterArray_GC1203_R3(150, 0) / ParameterArray_GC1203_R3(150, 5)    '-------------R3-------------
            frmTimers.ud3ModuleTimers.Value = ParameterArray_GC1203_R3(151, 0) / ParameterArray_GC1203_R3(151, 5)    '-------------R3-------------
            frmTimers.ud4ModuleTimers.Value = ParameterArray_GC1203_R3(152, 0) / ParameterArray_GC1203_R3(152, 5)    '-------------R3-------------

            '###Alternator
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(ParameterArray_GC1203_R3(153, 0))                    '-------------R3-------------
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(ParameterArray_GC1203_R3(153, 0))                 '-------------R3-------------
            'Poles 2 to 8 Slider, ParameterArray_GC1203_R3 value is 0 So? Pole is 2 
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((ParameterArray_GC1203_R3(154, 0) + 1) * 2)          '---coefficent changed R3---
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC1203_R3(155, 0), 146)           '---coefficent changed R3---
            ' The frequency is stored at 157 and the voltage at 156, the opposite of the order the
            ' lines appear in.
            frmGenerator.udLoadFreq.Value = ParameterArray_GC1203_R3(157, 0) / ParameterArray_GC1203_R3(157, 5)       '---Coefficient changed R3---
            frmGenerator.udLoadVolt.Value = ParameterArray_GC1203_R3(156, 0) / ParameterArray_GC1203_R3(156, 5)       '---Coefficient changed R3---

            'Temp
            'CTPri is not Primary, it is Current Transformer Secondary.
            frmGenerator.udCTPri.Value = ParameterArray_GC1203_R3(174, 0) / ParameterArray_GC1203_R3(174, 5)         '---Coefficient changed R3---
            frmGenerator.udFLRate.Value = ParameterArray_GC1203_R3(175, 0) / ParameterArray_GC1203_R3(175, 5)         '---Coefficient changed R3---
            frmGenerator.udOCTh.Value = ParameterArray_GC1203_R3(176, 0) / ParameterArray_GC1203_R3(176, 5)           '---Coefficient changed R3---
            frmGenerator.udOCDelay.Value = ParameterArray_GC1203_R3(177, 0) / ParameterArray_GC1203_R3(177, 5)        '---Coefficient changed R3---
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1203_R3(178, 0), 154)         '---coefficent changed R3---
            frmGenerator.cbCTLocation.SelectedIndex = ParameterArray_GC1203_R3(179, 0)                                 '---update from MS v1.20 to  R3---
            frmGenerator.udGenRate.Value = ParameterArray_GC1203_R3(180, 0) / ParameterArray_GC1203_R3(180, 5)         '-------------R3-------------
            frmGenerator.udLoadMonTh.Value = ParameterArray_GC1203_R3(181, 0) / ParameterArray_GC1203_R3(181, 5)       '-------------R3-------------
            frmGenerator.udOLDelay.Value = ParameterArray_GC1203_R3(182, 0) / ParameterArray_GC1203_R3(182, 5)         '-------------R3-------------
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1203_R3(183, 0), 153)         '---coefficent changed R3---

            ' Each under or over check box is paired with the threshold in the row after it, for
            ' example 158 with 159 and 162 with 163.
            frmGenerator.chUVShut.CheckState = ParameterArray_GC1203_R3(158, 0)
            frmGenerator.udUVShutTh.Value = ParameterArray_GC1203_R3(159, 0) / ParameterArray_GC1203_R3(159, 5)        '---Coefficient changed R3---
            frmGenerator.chOVShut.CheckState = ParameterArray_GC1203_R3(162, 0)
            frmGenerator.udOVShutTh.Value = ParameterArray_GC1203_R3(163, 0) / ParameterArray_GC1203_R3(163, 5)        '---Coefficient changed R3---

            frmGenerator.chUVWar.CheckState = ParameterArray_GC1203_R3(160, 0)
            frmGenerator.udUVWarTh.Value = ParameterArray_GC1203_R3(161, 0) / ParameterArray_GC1203_R3(161, 5)         '---Coefficient changed R3---
            frmGenerator.chOVWar.CheckState = ParameterArray_GC1203_R3(164, 0)
            frmGenerator.udOVWarTh.Value = ParameterArray_GC1203_R3(165, 0) / ParameterArray_GC1203_R3(165, 5)         '---Coefficient changed R3---

            frmGenerator.chUFShut.CheckState = ParameterArray_GC1203_R3(166, 0)
            frmGenerator.udUFShutTh.Value = ParameterArray_GC1203_R3(167, 0) / ParameterArray_GC1203_R3(167, 5)        '---Coefficient changed R3---
            frmGenerator.chOFShut.CheckState = ParameterArray_GC1203_R3(170, 0)
            frmGenerator.udOFShutTh.Value = ParameterArray_GC1203_R3(171, 0) / ParameterArray_GC1203_R3(171, 5)        '---Coefficient changed R3---

            frmGenerator.chUFWar.CheckState = ParameterArray_GC1203_R3(168, 0)
            frmGenerator.udUFWarTh.Value = ParameterArray_GC1203_R3(169, 0) / ParameterArray_GC1203_R3(169, 5)         '---Coefficient changed R3---
            frmGenerator.chOFWar.CheckState = ParameterArray_GC1203_R3(172, 0)
            frmGenerator.udOFWarTh.Value = ParameterArray_GC1203_R3(173, 0) / ParameterArray_GC1203_R3(173, 5)         '---Coefficient changed R3---

            'load unbalance
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(ParameterArray_GC1203_R3(184, 0), 153) '---coefficent changed R3---
            frmGenerator.udLoadUnbalTh1.Value = ParameterArray_GC1203_R3(185, 0) / ParameterArray_GC1203_R3(185, 5)   '---Coefficient changed R3---
            frmGenerator.udLoadUnbalDelay1.Value = ParameterArray_GC1203_R3(186, 0) / ParameterArray_GC1203_R3(186, 5) '---Coefficient changed R3---

            '##Mains
            frmMains.cbMainsSys.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(188, 0), 146)        '---coefficent changed R3---
            frmMains.chMainsEnable.CheckState = ParameterArray_GC1203_R3(187, 0)
            frmMains.chbPhaseRevDetect.CheckState = ParameterArray_GC1203_R3(189, 0)
            frmMains.cbPhaseRevAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(190, 0), 156)   '---coefficent changed R3---
            frmMains.udMainsLow.Value = ParameterArray_GC1203_R3(191, 0) / ParameterArray_GC1203_R3(191, 5)          '---Coefficient changed R3---
            frmMains.udMainsHigh.Value = ParameterArray_GC1203_R3(192, 0) / ParameterArray_GC1203_R3(192, 5)         '---Coefficient changed R3---

            '##Engine
            'Engine addresses
            frmEngine.udStartAttempts.Value = ParameterArray_GC1203_R3(193, 0) / ParameterArray_GC1203_R3(193, 5)       '---Coefficient changed R3---
            frmEngine.chDisOil.CheckState = ParameterArray_GC1203_R3(194, 0)
            frmEngine.udDisOilTh.Value = ParameterArray_GC1203_R3(195, 0) / ParameterArray_GC1203_R3(195, 5)        '---Coefficient changed R3---
            frmEngine.chPresMonStartSensor.CheckState = ParameterArray_GC1203_R3(196, 0)
            frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC1203_R3(197, 0)                                     '-------------R3-------------
            frmEngine.udPresTranTime.Value = ParameterArray_GC1203_R3(198, 0) / ParameterArray_GC1203_R3(198, 5)      '-------------R3-------------
            frmEngine.udDisFreq.Value = ParameterArray_GC1203_R3(199, 0) / ParameterArray_GC1203_R3(199, 5)           '---Coefficient changed R3---
            frmEngine.udDisSpeed.Value = ParameterArray_GC1203_R3(200, 0) / ParameterArray_GC1203_R3(200, 5)          '---Coefficient changed R3---
            frmEngine.cbEngineSpeed.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(201, 0), 174)       '---coefficent changed R3---
            frmEngine.udTeeth.Value = ParameterArray_GC1203_R3(202, 0) / ParameterArray_GC1203_R3(202, 5)             '---Coefficient changed R3---
            frmEngine.udWpointFreq.Value = ParameterArray_GC1203_R3(203, 0) / ParameterArray_GC1203_R3(203, 5)        '---Coefficient changed R3---
            frmEngine.chUSShut.CheckState = ParameterArray_GC1203_R3(204, 0)
            frmEngine.udUSShutTh.Value = ParameterArray_GC1203_R3(205, 0) / ParameterArray_GC1203_R3(205, 5)           '---Coefficient changed R3---
            frmEngine.udUSShutDelay.Value = ParameterArray_GC1203_R3(206, 0) / ParameterArray_GC1203_R3(206, 5)        '---Coefficient changed R3---
            frmEngine.udOSShutTh.Value = ParameterArray_GC1203_R3(207, 0) / ParameterArray_GC1203_R3(207, 5)           '---Coefficient changed R3---
            frmEngine.udOSShutDelay.Value = ParameterArray_GC1203_R3(208, 0) / ParameterArray_GC1203_R3(208, 5)        '---Coefficient changed R3---
            frmEngine.udHealthySpdThresh.Value = ParameterArray_GC1203_R3(209, 0) / ParameterArray_GC1203_R3(209, 5)   '-------------R3-------------

            'rounding is not required, as is imported from file.
            frmEngine.cbLowBatAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(210, 0), 153)       '---coefficent changed R3---
            frmEngine.udLowBatTh.Value = ParameterArray_GC1203_R3(211, 0) / ParameterArray_GC1203_R3(211, 5)           '---Coefficient changed R3---
            frmEngine.udLowBatDelay.Value = ParameterArray_GC1203_R3(212, 0) / ParameterArray_GC1203_R3(212, 5)        '---Coefficient changed R3---
            frmEngine.cbHighBatAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(213, 0), 153)      '---coefficent changed R3---
            frmEngine.udHighBatTh.Value = ParameterArray_GC1203_R3(214, 0) / ParameterArray_GC1203_R3(214, 5)           '---Coefficient changed R3---
            frmEngine.udHighBatDelay.Value = ParameterArray_GC1203_R3(215, 0) / ParameterArray_GC1203_R3(215, 5)        '---Coefficient changed R3---
            frmEngine.cbCAAction.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(216, 0), 153)          '---coefficent changed R3---
            frmEngine.udCAFailTh.Value = ParameterArray_GC1203_R3(217, 0) / ParameterArray_GC1203_R3(217, 5)           '---Coefficient changed R3---
            frmEngine.udCADelay.Value = ParameterArray_GC1203_R3(218, 0) / ParameterArray_GC1203_R3(218, 5)            '---Coefficient changed R3---

            '###Preheating
            frmEngine.udPHTime.Value = ParameterArray_GC1203_R3(229, 0)
            frmEngine.chPHTempEn.CheckState = ParameterArray_GC1203_R3(230, 0)
            frmEngine.udPHTemp.Value = ParameterArray_GC1203_R3(231, 0)

            '###Maintenance
            frmMaintenance.trAirFilter.Value = ParameterArray_GC1203_R3(235, 0) / ParameterArray_GC1203_R3(235, 5)     '---Coefficient changed R3---
            frmMaintenance.trFuelFilter.Value = ParameterArray_GC1203_R3(237, 0) / ParameterArray_GC1203_R3(237, 5)    '---Coefficient changed R3---
            frmMaintenance.trOilFilter.Value = ParameterArray_GC1203_R3(233, 0) / ParameterArray_GC1203_R3(233, 5)     '---Coefficient changed R3---

            'Read from file. update both
            frmMaintenance.udAirFilter.Value = ParameterArray_GC1203_R3(235, 0) / ParameterArray_GC1203_R3(235, 5)    '---Coefficient changed R3---
            frmMaintenance.udFuelFilter.Value = ParameterArray_GC1203_R3(237, 0) / ParameterArray_GC1203_R3(237, 5)   '---Coefficient changed R3---
            frmMaintenance.udOilFilter.Value = ParameterArray_GC1203_R3(233, 0) / ParameterArray_GC1203_R3(233, 5)    '---Coefficient changed R3---

            'set induvidual reset address
            frmMaintenance.cbAirAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1203_R3(234, 0), 165)     '---coefficent changed R3---
            frmMaintenance.cbFuelAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1203_R3(236, 0), 165)    '---coefficent changed R3---
            frmMaintenance.cbOilAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1203_R3(232, 0), 165)     '---coefficent changed R3---

            '###Genset speed control
            'Governor address
            frmGovernor.udActSpeed.Value = ParameterArray_GC1203_R3(238, 0) / ParameterArray_GC1203_R3(238, 5)        '---Coefficient changed R3---
            frmGovernor.cbActDir.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(239, 0), 171)         '---coefficent changed R3---
            frmGovernor.cbGovMode.SelectedItem() = GetStringFromInteger(ParameterArray_GC1203_R3(240, 0), 185)        '---coefficent changed R3---
            ' The crank boost and droop values are used raw, unlike the coefficient-scaled
            ' governor values around them.
            frmGovernor.udCrankBoost.Value = ParameterArray_GC1203_R3(241, 0)                                         '-------------R3-------------
            frmGovernor.udDroop.Value = ParameterArray_GC1203_R3(242, 0)                                              '-------------R3-------------

            frmGovernor.udGenSetSpeed.Value = ParameterArray_GC1203_R3(243, 0) / ParameterArray_GC1203_R3(243, 5)     '---Coefficient changed R3---
            frmGovernor.udGenPIDKp.Value = ParameterArray_GC1203_R3(244, 0) / ParameterArray_GC1203_R3(244, 5)        '---Coefficient changed R3---
            frmGovernor.udGenPIDKi.Value = ParameterArray_GC1203_R3(245, 0) / ParameterArray_GC1203_R3(245, 5)        '---Coefficient changed R3---
            frmGovernor.udGenPIDKd.Value = ParameterArray_GC1203_R3(246, 0) / ParameterArray_GC1203_R3(246, 5)        '---Coefficient changed R3---
            frmGovernor.udGenDither.Value = ParameterArray_GC1203_R3(247, 0) / ParameterArray_GC1203_R3(247, 5)       '---Coefficient changed R3---
            frmGovernor.udGenGSTrigger.Value = ParameterArray_GC1203_R3(248, 0) / ParameterArray_GC1203_R3(248, 5)    '---Coefficient changed R3---
            frmGovernor.udGenLoadFact.Value = ParameterArray_GC1203_R3(249, 0) / ParameterArray_GC1203_R3(249, 5)     '---Coefficient changed R3---
            frmGovernor.udGenUnloadFact.Value = ParameterArray_GC1203_R3(250, 0) / ParameterArray_GC1203_R3(250, 5)   '---Coefficient changed R3---
            frmGovernor.udEngSetSpeed.Value = ParameterArray_GC1203_R3(251, 0) / ParameterArray_GC1203_R3(251, 5)     '---Coefficient changed R3---
            frmGovernor.udEngPIDKp.Value = ParameterArray_GC1203_R3(252, 0) / ParameterArray_GC1203_R3(252, 5)        '---Coefficient changed R3---
            frmGovernor.udEngPIDKi.Value = ParameterArray_GC1203_R3(253, 0) / ParameterArray_GC1203_R3(253, 5)        '---Coefficient changed R3---
            frmGovernor.udEngPIDKd.Value = ParameterArray_GC1203_R3(254, 0) / ParameterArray_GC1203_R3(254, 5)        '---Coefficient changed R3---
            frmGovernor.udEngDither.Value = ParameterArray_GC1203_R3(255, 0) / ParameterArray_GC1203_R3(255, 5)       '---Coefficient changed R3---
            frmGovernor.udEngGSTrigger.Value = ParameterArray_GC1203_R3(256, 0) / ParameterArray_GC1203_R3(256, 5)    '---Coefficient changed R3---
            frmGovernor.udEngLoadFact.Value = ParameterArray_GC1203_R3(257, 0) / ParameterArray_GC1203_R3(257, 5)     '---Coefficient changed R3---
            frmGovernor.udEngUnloadFact.Value = ParameterArray_GC1203_R3(258, 0) / ParameterArray_GC1203_R3(258, 5)   '---Coefficient changed R3---

            'This equipments serial number is stored from index 259 onwards
            Dim tempChar As Char = ""
            ' The bound is inclusive, so the loop writes NumberOfAuxiliaryStings + 1 characters
            ' taken from rows 259 onward.
            For i = 0 To NumberOfAuxiliaryStings
                ' Each stored value is treated as one character code.
                tempChar = Convert.ToChar(ParameterArray_GC1203_R3(259 + i, 0))
                ' The character at position i is overwritten in place, so tempEngineString must
                ' already be at least as long as the number of characters written. Otherwise
                ' Remove throws and the load returns False.
                tempEngineString = tempEngineString.Remove(i, 1)
                tempEngineString = tempEngineString.Insert(i, tempChar)
            Next
            ' The '#' characters are turned into spaces and trailing spaces are removed, so
            ' "AB12####" shows as "AB12".
            If tempEngineString.Contains("#") Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd
            Else
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd
            End If
        Catch exc As Exception
            ' The exception detail is discarded, so the caller only learns that loading stopped
            ' somewhere.
            Return False
        End Try

        ' True only means no exception occurred. Combo values that matched no item are not
        ' detected and still reach this line.
        Return True
    End Function

End Module
