' Gathers the settings shown on the configuration forms (frmModule, DigitalInputs,
' InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance) into
' column 0 of the shared two-dimensional ParameterArray_GC2111_R3, then writes fixed-width name
' strings into Aux_Inputs_Strings. Up-down values are multiplied by a factor that the same row
' already holds in column 5 before being converted to a 16-bit integer, so column 5 has to be
' filled before this runs. Combo boxes give their SelectedIndex or a number parsed from their text
' by GetIntegerFromString, and check boxes give their CheckState. One Try spans the whole pass, so
' any failure returns False with only the rows written so far updated.
Imports System.Drawing.Imaging
Imports iTextSharp
Imports iTextSharp.text.pdf
Imports OBROVAN.MS.ATSCommon

Partial Module M_GC2111__R3

    ''' <summary>
    ''' Returns True when every row and every name slot was written, and False as soon as any read,
    ''' parse or conversion throws. Rows written before the failing step hold their new values and
    ''' later rows keep whatever they held before, so a False result leaves ParameterArray_GC2111_R3
    ''' partly updated.
    ''' </summary>
    Public Function FinaliseConfiguration_GC2111_R3() As Boolean
        ' Loop counter for the 18 name slots, 0 to 17, in Aux_Inputs_Strings.
        Dim y As UInt16
        ' Loop counter for the ten calibration points, 0 to 9; each point fills two consecutive
        ' rows in every sensor table.
        Dim x As Int32
        ' The Catch below has no filter, so all of these end the pass the same way:
        ' FormatException from Int32.Parse or Double.Parse, OverflowException from
        ' Convert.ToUInt16 or Convert.ToInt16 on an out-of-range value,
        ' ArgumentOutOfRangeException from String.Remove, and NullReferenceException from a combo
        ' box with no SelectedItem.
        Try
            ' Row 0 is set to 1 on every call before any form value is read, so it holds 1 even
            ' when the pass fails later.
            ParameterArray_GC2111_R3(0, 0) = 1

            'Genset Settings
            'PowerOn mode
            ParameterArray_GC2111_R3(1, 0) = Convert.ToUInt16(frmModule.cbPowerOnMode.SelectedIndex)

            'Power-on lamp test
            ParameterArray_GC2111_R3(2, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)

            'DeepSleep Enable
            ParameterArray_GC2111_R3(3, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)

            'LCD Contrast
            ParameterArray_GC2111_R3(4, 0) = Convert.ToInt16(frmModule.udContrast.Value)

            'PowerSave Mode
            ParameterArray_GC2111_R3(5, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)

            'Communication Mode
            ParameterArray_GC2111_R3(6, 0) = Convert.ToUInt16(frmModule.cbCommMode.SelectedIndex)

            'Modbus Slave Addr
            ParameterArray_GC2111_R3(7, 0) = Convert.ToInt16(frmModule.udMBSlave.Value)

            'Modbus Baudrate
            ParameterArray_GC2111_R3(8, 0) = Convert.ToUInt16(frmModule.cbMBBaudrate.SelectedIndex)

            'Parity Bit
            ParameterArray_GC2111_R3(9, 0) = Convert.ToUInt16(frmModule.cbParityBit.SelectedIndex)

            'BTS Enable
            ParameterArray_GC2111_R3(10, 0) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            'BTS Threshold
            ParameterArray_GC2111_R3(11, 0) = Convert.ToUInt16(frmModule.udBtsTh.Value * ParameterArray_GC2111_R3(11, 5))

            'BtsDelay
            ParameterArray_GC2111_R3(12, 0) = Convert.ToUInt16(frmModule.udBtsDelay.Value * ParameterArray_GC2111_R3(12, 5))

            'BtsDGDuration
            ParameterArray_GC2111_R3(13, 0) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * ParameterArray_GC2111_R3(13, 5))

            'Cyclic DG mode Enable
            ParameterArray_GC2111_R3(14, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)

            'cyclic dg mode off duration
            ParameterArray_GC2111_R3(15, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2111_R3(15, 5))

            'cyclic dg mode on duration
            'dg running duration
            ParameterArray_GC2111_R3(16, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2111_R3(16, 5))

            'Night Mode
            'night mode enable
            NightModeStartTime = (frmModule.dpNIghtModeStartTime.Value.Hour * 100) + frmModule.dpNIghtModeStartTime.Value.Minute
            ' NightModeStartTime, computed just above, packs the picker's time as hour times 100
            ' plus minute, so 22:30 becomes 2230 and 06:05 becomes 605; the row after this one
            ' stores it. CheckState converts as Unchecked 0, Checked 1 and Indeterminate 2, which
            ' is the value every check box in this method contributes.
            ParameterArray_GC2111_R3(17, 0) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)

            'night mode start time
            ParameterArray_GC2111_R3(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(NightModeStartTime)

            'night mode off duration
            ParameterArray_GC2111_R3(19, 0) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2111_R3(19, 5))

            'Digital Input Settings
            'Digital input A
            'Source
            ParameterArray_GC2111_R3(20, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(21, 0) = Convert.ToUInt16(DigitalInputs.cbDIAPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(22, 0) = Convert.ToUInt16(DigitalInputs.cbDIAAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(23, 0) = Convert.ToUInt16(DigitalInputs.cbDIAActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(24, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC2111_R3(24, 5))

            'Digital input B
            'Source
            ParameterArray_GC2111_R3(25, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(26, 0) = Convert.ToUInt16(DigitalInputs.cbDIBPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(27, 0) = Convert.ToUInt16(DigitalInputs.cbDIBAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(28, 0) = Convert.ToUInt16(DigitalInputs.cbDIBActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(29, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC2111_R3(29, 5))

            'Digital input C
            'Source
            ParameterArray_GC2111_R3(30, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(31, 0) = Convert.ToUInt16(DigitalInputs.cbDICPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(32, 0) = Convert.ToUInt16(DigitalInputs.cbDICAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(33, 0) = Convert.ToUInt16(DigitalInputs.cbDICActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(34, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC2111_R3(34, 5))

            'Digital input D
            'Source
            ParameterArray_GC2111_R3(35, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(36, 0) = Convert.ToUInt16(DigitalInputs.cbDIDPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(37, 0) = Convert.ToUInt16(DigitalInputs.cbDIDAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(38, 0) = Convert.ToUInt16(DigitalInputs.cbDIDActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(39, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC2111_R3(39, 5))

            'Digital input E
            'Source
            ParameterArray_GC2111_R3(40, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(41, 0) = Convert.ToUInt16(DigitalInputs.cbDIEPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(42, 0) = Convert.ToUInt16(DigitalInputs.cbDIEAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(43, 0) = Convert.ToUInt16(DigitalInputs.cbDIEActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(44, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC2111_R3(44, 5))

            'Digital input F
            'Source
            ParameterArray_GC2111_R3(45, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(46, 0) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(47, 0) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(48, 0) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(49, 0) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2111_R3(49, 5))

            'Digital input G
            'Source
            ParameterArray_GC2111_R3(50, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(51, 0) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(52, 0) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(53, 0) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(54, 0) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2111_R3(54, 5))

            'Digital input H
            'Source
            ParameterArray_GC2111_R3(55, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(56, 0) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(57, 0) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(58, 0) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(59, 0) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2111_R3(59, 5))

            'Digital input I
            'Source
            ParameterArray_GC2111_R3(60, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(61, 0) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(62, 0) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(63, 0) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(64, 0) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2111_R3(64, 5))

            'LOP Resistive DI
            'LOP Resistive DI:Source
            ParameterArray_GC2111_R3(66, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 26)

            'LOP Resistive DI:Polarity
            ParameterArray_GC2111_R3(67, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)

            'LOP Resistive DI:Action
            ParameterArray_GC2111_R3(68, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)

            'LOP Resistive DI:Activation
            ParameterArray_GC2111_R3(69, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)

            'LOP Resistive DI:Delay
            ParameterArray_GC2111_R3(70, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2111_R3(70, 5))

            'Digital input H
            'Source
            ParameterArray_GC2111_R3(97, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(98, 0) = Convert.ToUInt16(InputSensorCalib.cbDIHPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(99, 0) = Convert.ToUInt16(InputSensorCalib.cbDIHAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(100, 0) = Convert.ToUInt16(InputSensorCalib.cbDIHActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(101, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2111_R3(101, 5))

            'Engine Temperature DI
            'Engine Temperature DI:Source
            ParameterArray_GC2111_R3(132, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 26)

            'Engine Temperature DI:Polarity
            ParameterArray_GC2111_R3(133, 0) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)

            'Engine Temperature DI:Action
            ParameterArray_GC2111_R3(134, 0) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)

            'Engine Temperature DI:Activation
            ParameterArray_GC2111_R3(135, 0) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)

            'Engine Temperature DI:Delay
            ParameterArray_GC2111_R3(136, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2111_R3(136, 5))

            'Digital input M
            'Source
            ParameterArray_GC2111_R3(161, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(162, 0) = Convert.ToUInt16(InputSensorCalib.cbDIMPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(163, 0) = Convert.ToUInt16(InputSensorCalib.cbDIMAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(164, 0) = Convert.ToUInt16(InputSensorCalib.cbDIMActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(165, 0) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2111_R3(165, 5))

            'Digital input N
            'Source
            ParameterArray_GC2111_R3(192, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(193, 0) = Convert.ToUInt16(InputSensorCalib.cbDINPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(194, 0) = Convert.ToUInt16(InputSensorCalib.cbDINAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(195, 0) = Convert.ToUInt16(InputSensorCalib.cbDINActiv.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(196, 0) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * ParameterArray_GC2111_R3(196, 5))

            'Digital input O
            'Source
            ParameterArray_GC2111_R3(222, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 26)

            'Polarity
            ParameterArray_GC2111_R3(223, 0) = Convert.ToUInt16(InputSensorCalib.cbDIOPolarity.SelectedIndex)

            'Action
            ParameterArray_GC2111_R3(224, 0) = Convert.ToUInt16(InputSensorCalib.cbDIOAction.SelectedIndex)

            'Activation
            ParameterArray_GC2111_R3(225, 0) = Convert.ToUInt16(InputSensorCalib.cbDIOActivation.SelectedIndex)

            'Delay
            ParameterArray_GC2111_R3(226, 0) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC2111_R3(226, 5))

            'LOPINPUT
            ParameterArray_GC2111_R3(65, 0) = Convert.ToUInt16(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)
            'LOPSHUT
            ParameterArray_GC2111_R3(71, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' This threshold row follows its enable row and is stored as the entered value times
            ' the column 5 factor, rounded by Convert.ToUInt16. With a factor of 10, an entry of
            ' 1.5 is stored as 15. A product below 0 or above 65535 throws OverflowException, and
            ' the method returns False.
            ParameterArray_GC2111_R3(72, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2111_R3(72, 5))
            'LOPWARN
            ParameterArray_GC2111_R3(73, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            ' The warning threshold for the same resistive oil pressure input is scaled by this
            ' row's own column 5 factor, not by the shutdown row's factor.
            ParameterArray_GC2111_R3(74, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2111_R3(74, 5))
            'LOPCUTOFF
            ParameterArray_GC2111_R3(75, 0) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)
            'Analog FLS input
            ParameterArray_GC2111_R3(96, 0) = Convert.ToUInt16(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            'fuel shutdown enable:chFlsShutdownEnable
            ParameterArray_GC2111_R3(102, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            'fuel shutdown  threshold:udFuelShutThresh
            ParameterArray_GC2111_R3(103, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2111_R3(103, 5))
            'fuel warning enable:chFlsWarningEnable
            ParameterArray_GC2111_R3(104, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            'fuel warning threshold:udFuelNotThresh
            ParameterArray_GC2111_R3(105, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2111_R3(105, 5))

            'Tank capacity:udFuelCap
            ParameterArray_GC2111_R3(106, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC2111_R3(106, 5))
            'Theft Alarm Enable: chFuelTheftAlarm
            ParameterArray_GC2111_R3(107, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            'Theft Threshold
            ParameterArray_GC2111_R3(108, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2111_R3(108, 5))
            'Consumption Rate Div Factor
            ParameterArray_GC2111_R3(109, 0) = Convert.ToUInt16(InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2111_R3(109, 5))
            'Bitfield Fuel OLSD
            ParameterArray_GC2111_R3(110, 0) = 1
            'Analog HWT input
            ParameterArray_GC2111_R3(131, 0) = Convert.ToUInt16(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            'HWT Action
            ParameterArray_GC2111_R3(137, 0) = Convert.ToUInt16(InputSensorCalib.cbTempAction.SelectedIndex)
            'High Water Temp Threshold
            ParameterArray_GC2111_R3(138, 0) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC2111_R3(138, 5))
            'SensorFailDetection
            ParameterArray_GC2111_R3(139, 0) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            'S1 SENSOR SLECTION
            ParameterArray_GC2111_R3(160, 0) = Convert.ToUInt16(InputSensorCalib.cbS1SensorSelection.SelectedIndex)

            'S1-SHELTER HIGH THRESHOLD
            ParameterArray_GC2111_R3(166, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2111_R3(166, 5))

            'S1-SHELTER LOW THRESHOLD
            ParameterArray_GC2111_R3(167, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2111_R3(167, 5))

            'S1-SHELTER-MONITORING DELAY
            ParameterArray_GC2111_R3(168, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2111_R3(168, 5))

            'S1-SHELTER-dg-run-duration
            ParameterArray_GC2111_R3(169, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2111_R3(169, 5))

            'S1 SHELTER NOTIFICATION_ENABLE
            ParameterArray_GC2111_R3(170, 0) = Convert.ToUInt16(InputSensorCalib.chS1ShelterNotification.CheckState)
            'S2 SENSOR SELECTION
            ParameterArray_GC2111_R3(191, 0) = Convert.ToUInt16(InputSensorCalib.cbS2SensorSelection.SelectedIndex)

            'S2 ACTION
            ParameterArray_GC2111_R3(197, 0) = Convert.ToUInt16(InputSensorCalib.cbS2Action.SelectedIndex)

            'S2 THRESHOLD
            ParameterArray_GC2111_R3(198, 0) = Convert.ToUInt16(InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2111_R3(198, 5))

            'S2 THRESHOLD_TYPE
            ParameterArray_GC2111_R3(199, 0) = Convert.ToUInt16(InputSensorCalib.cbS2ThresholdType.SelectedIndex)

            'S2 Circuit Alarm Enable
            ParameterArray_GC2111_R3(200, 0) = Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)

            'LOP Select Current/Resistive:
            ParameterArray_GC2111_R3(221, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)
            ' Rows 227 to 231 hold the current-type oil pressure settings in this order: shutdown
            ' enable, shutdown threshold, warning enable, warning threshold and circuit alarm.
            ' They follow the current/resistive selector in row 221 and the digital input O block
            ' in rows 222 to 226.
            ParameterArray_GC2111_R3(227, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            ' The shutdown threshold for the current-type sensor is scaled by row 228's own column
            ' 5 factor.
            ParameterArray_GC2111_R3(228, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2111_R3(228, 5))
            ' The warning enable gives 0 or 1, or 2 if the box is in the indeterminate state.
            ParameterArray_GC2111_R3(229, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            ' The warning threshold is scaled by row 230's column 5 factor; a product over 65535
            ' sends control to the Catch.
            ParameterArray_GC2111_R3(230, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2111_R3(230, 5))
            ' The circuit alarm enable is the last row before this sensor's ten-point table in
            ' rows 232 to 251.
            ParameterArray_GC2111_R3(231, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurCktAlarm.CheckState)

            'S4 SENSOR SELECTION
            ParameterArray_GC2111_R3(252, 0) = Convert.ToUInt16(InputSensorCalib.cbS4SensorSelection.SelectedIndex)

            'S4 DIGITAL INPUT SOURCE
            ParameterArray_GC2111_R3(253, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 26)

            'S4 DIGITAL INPUT POLARITY
            ParameterArray_GC2111_R3(254, 0) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex)

            'S4 DIGITAL INPUT ACTION
            ParameterArray_GC2111_R3(255, 0) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)

            'S4 DIGITAL INPUT ACTIVATION
            ParameterArray_GC2111_R3(256, 0) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)

            'S4 DIGITAL INPUT DELAY
            ParameterArray_GC2111_R3(257, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2111_R3(257, 5))

            'LEVEL CALIBARION
            For x = 0 To 9
                ' Each of the six calibration tables takes 20 rows: point x puts its x value in
                ' row base+2x and its y value in the row right after. The tables fill exactly the
                ' gaps left by the rows written above: 76-95, 111-130, 140-159, 171-190, 201-220
                ' and 232-251. The x text is parsed as a whole number, so text such as 12.5 or an
                ' empty box throws FormatException, and a negative number throws OverflowException
                ' in Convert.ToUInt16.
                ParameterArray_GC2111_R3(76 + 2 * x, 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(x).Text))
                ' Every y point in this table is scaled by the factor in row 77, column 5, the row
                ' of the first point, not by each point's own row. With a factor of 10, a y text
                ' of 2.5 becomes 25. Double.Parse reads the text using the current culture's
                ' decimal separator.
                ParameterArray_GC2111_R3(77 + 2 * x, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(x).Text) * ParameterArray_GC2111_R3(77, 5))

                ' Fuel level x points go to rows 111, 113 and so on up to 129, right after the
                ' fuel settings in rows 96 to 110.
                ParameterArray_GC2111_R3(111 + 2 * x, 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(x).Text))
                ' All ten fuel level y points use the factor from row 112, column 5, in the same
                ' way as the oil pressure table.
                ParameterArray_GC2111_R3(112 + 2 * x, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(x).Text) * ParameterArray_GC2111_R3(112, 5))

                ' Engine temperature x points go to rows 140 to 158 in steps of 2 and are parsed
                ' as whole numbers, like the other x columns.
                ParameterArray_GC2111_R3(140 + 2 * x, 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(x).Text))
                ' The y value gets 273 added instead of a column 5 factor, and Convert.ToInt16
                ' rounds the sum. An entry of 25 is stored as 298, and -40 as 233. A sum outside
                ' -32768 to 32767 throws OverflowException.
                ParameterArray_GC2111_R3(141 + 2 * x, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(x).Text) + 273)

                ' S1 sensor x points fill rows 171 to 189 in steps of 2, between the S1
                ' notification row 170 and the S2 sensor selection in row 191.
                ParameterArray_GC2111_R3(171 + 2 * x, 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS1x(x).Text))
                ' S1 y values use the same plus-273 offset as the engine temperature table, so an
                ' entry of 0 is stored as 273.
                ParameterArray_GC2111_R3(172 + 2 * x, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(x).Text) + 273)

                ' S2 x points fill rows 201 to 219 in steps of 2, just before the oil pressure
                ' current/resistive selector in row 221.
                ParameterArray_GC2111_R3(201 + 2 * x, 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS2x(x).Text))
                ' All ten S2 y values use the factor from row 202 and go through Convert.ToInt16.
                ' The product is rounded into the signed 16-bit range, -32768 to 32767, and throws
                ' outside it.
                ParameterArray_GC2111_R3(202 + 2 * x, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS2y(x).Text) * ParameterArray_GC2111_R3(202, 5))

                'LOP current parameters
                ParameterArray_GC2111_R3(232 + 2 * x, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(x).Text) * ParameterArray_GC2111_R3(232, 5))
                'LOP Current-Current(mA)
                ParameterArray_GC2111_R3(233 + 2 * x, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(x).Text) * ParameterArray_GC2111_R3(233, 5))

            Next x

            'Digital output A
            'Source
            ParameterArray_GC2111_R3(258, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 122)

            'Polarity 
            ParameterArray_GC2111_R3(259, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            'Digital output B
            'Source
            ParameterArray_GC2111_R3(260, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 122)

            'Polariy 
            ParameterArray_GC2111_R3(261, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            'Digital output C
            'Source 
            ParameterArray_GC2111_R3(262, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 122)

            'Polarity
            ParameterArray_GC2111_R3(263, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            'Digital output D
            'Source
            ParameterArray_GC2111_R3(264, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 122)

            'Polarity 
            ParameterArray_GC2111_R3(265, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            'Digital output E
            'Source
            ParameterArray_GC2111_R3(266, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 122)

            'Polarity
            ParameterArray_GC2111_R3(267, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            'Digital output F
            'Source
            ParameterArray_GC2111_R3(268, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 122)

            'Polarity 
            ParameterArray_GC2111_R3(269, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            'Digital output G
            'Source
            ParameterArray_GC2111_R3(270, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 122)

            'Polarity 
            ParameterArray_GC2111_R3(271, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)

            'Analog output A
            'Source
            ParameterArray_GC2111_R3(272, 0) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 122)

            'Polarity
            ParameterArray_GC2111_R3(273, 0) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)

            'Analog output B
            'Source
            ParameterArray_GC2111_R3(274, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 122)

            'Polarity
            ParameterArray_GC2111_R3(275, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)

            'Timers
            'Crank Time
            ParameterArray_GC2111_R3(276, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC2111_R3(276, 5))

            'Crank Rest Time
            ParameterArray_GC2111_R3(277, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC2111_R3(277, 5))

            'Manual Start Delay
            ParameterArray_GC2111_R3(278, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * ParameterArray_GC2111_R3(278, 5))

            'Auto Start Delay
            ParameterArray_GC2111_R3(279, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * ParameterArray_GC2111_R3(279, 5))

            'Monitoring On Delay
            ParameterArray_GC2111_R3(280, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC2111_R3(280, 5))

            'Mains Transfer Delay
            ParameterArray_GC2111_R3(281, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC2111_R3(281, 5))

            'Generator Transfer Delay
            ParameterArray_GC2111_R3(282, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC2111_R3(282, 5))

            'Warm Up Delay
            ParameterArray_GC2111_R3(283, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC2111_R3(283, 5))

            'Return Delay
            ParameterArray_GC2111_R3(284, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC2111_R3(284, 5))

            'Cool Down Time
            ParameterArray_GC2111_R3(285, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC2111_R3(285, 5))

            'Failed to Stop Delay
            ParameterArray_GC2111_R3(286, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC2111_R3(286, 5))

            'Stop Solenoid Delay
            ParameterArray_GC2111_R3(287, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC2111_R3(287, 5))

            'ATS Transfer Time
            ParameterArray_GC2111_R3(288, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC2111_R3(288, 5))

            'Power Save Timer
            ParameterArray_GC2111_R3(289, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC2111_R3(289, 5))

            'Page Display Time
            ParameterArray_GC2111_R3(290, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC2111_R3(290, 5))

            'DeepSleep time
            ParameterArray_GC2111_R3(291, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC2111_R3(291, 5))

            'Audible Alarm Time
            ParameterArray_GC2111_R3(292, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * ParameterArray_GC2111_R3(292, 5))

            'TEST MODE DURATION
            ParameterArray_GC2111_R3(293, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * ParameterArray_GC2111_R3(293, 5))

            'Generator

            'Alt Fitted

            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 294 is written only when exactly one of the two radio buttons is checked; 1
                ' means the yes button.
                ParameterArray_GC2111_R3(294, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' 0 means the no button. If both or neither button were checked, neither branch
                ' runs and row 294 keeps whatever it held before this call.
                ParameterArray_GC2111_R3(294, 0) = 0
            End If

            'Poles
            ParameterArray_GC2111_R3(295, 0) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)

            'AC System
            ParameterArray_GC2111_R3(296, 0) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)

            'Load Nominal Voltage
            ParameterArray_GC2111_R3(297, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC2111_R3(297, 5))

            'Load Nominal Frequency
            ParameterArray_GC2111_R3(298, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC2111_R3(298, 5))

            'Alternator Phase Residual Detect
            ParameterArray_GC2111_R3(299, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)

            'Genset Phase Rotation Action
            ParameterArray_GC2111_R3(300, 0) = Convert.ToUInt16(frmGenerator.cbDGPhaseRotAct.SelectedIndex)

            'Auto Load transfer
            ParameterArray_GC2111_R3(301, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)

            'Alt wave detection
            ParameterArray_GC2111_R3(302, 0) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)

            'Alternator voltage
            'UV Shut
            ParameterArray_GC2111_R3(303, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' The under-voltage shutdown threshold follows its enable row 303 and is scaled by row
            ' 304's column 5 factor. The generator voltage and frequency limits below repeat this
            ' enable-then-threshold pair through row 318.
            ParameterArray_GC2111_R3(304, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC2111_R3(304, 5))

            'UV Warning
            ParameterArray_GC2111_R3(305, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' The under-voltage warning threshold goes to row 306, scaled by its own row's factor.
            ParameterArray_GC2111_R3(306, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC2111_R3(306, 5))

            'OV Shut
            ParameterArray_GC2111_R3(307, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            ' The over-voltage shutdown threshold goes to row 308, scaled by row 308's factor.
            ParameterArray_GC2111_R3(308, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC2111_R3(308, 5))

            'OV Warning
            ParameterArray_GC2111_R3(309, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            ' The over-voltage warning threshold goes to row 310. Each of the four voltage
            ' thresholds is stored as entered in its own up-down control.
            ParameterArray_GC2111_R3(310, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC2111_R3(310, 5))

            'Alternator Freq
            'Underfreq Shut
            ParameterArray_GC2111_R3(311, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ' The under-frequency shutdown threshold goes to row 312; with a factor of 10, an
            ' entry of 45.5 is stored as 455.
            ParameterArray_GC2111_R3(312, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC2111_R3(312, 5))

            'Underfreq Warning
            ParameterArray_GC2111_R3(313, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            ' The under-frequency warning threshold goes to row 314, scaled by its own factor.
            ParameterArray_GC2111_R3(314, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC2111_R3(314, 5))

            'Overfreq Shut
            ParameterArray_GC2111_R3(315, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ' The over-frequency shutdown threshold goes to row 316.
            ParameterArray_GC2111_R3(316, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC2111_R3(316, 5))

            'Overfreq Warning
            ParameterArray_GC2111_R3(317, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            ' The over-frequency warning threshold goes to row 318, the last enable-then-threshold
            ' pair of the generator limits.
            ParameterArray_GC2111_R3(318, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC2111_R3(318, 5))

            'Alternator Current
            'CT Primary
            ParameterArray_GC2111_R3(319, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC2111_R3(319, 5))

            'Over current Action and enable (0 disabled)
            ParameterArray_GC2111_R3(320, 0) = Convert.ToUInt16(frmGenerator.cbOCAction.SelectedIndex)

            'Overcurrent Threshold
            ParameterArray_GC2111_R3(321, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC2111_R3(321, 5))

            'Over Current Delay
            ParameterArray_GC2111_R3(322, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC2111_R3(322, 5))

            'CT Calibration Factor
            ParameterArray_GC2111_R3(323, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * ParameterArray_GC2111_R3(323, 5))
            ' CT location is stored as the combo box's SelectedIndex with no scaling. A combo with
            ' nothing selected gives -1, which Convert.ToUInt16 rejects with OverflowException, so
            ' the pass returns False; the same holds for every SelectedIndex read here.
            ParameterArray_GC2111_R3(324, 0) = Convert.ToUInt16(frmGenerator.cbCTLocation.SelectedIndex)

            'Fan Current
            'Enable
            ParameterArray_GC2111_R3(325, 0) = Convert.ToUInt16(frmGenerator.chFanCurrMonEnable.CheckState)

            'Fan Current CT Ratio
            ParameterArray_GC2111_R3(326, 0) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * ParameterArray_GC2111_R3(326, 5))

            'Fan High:Action 
            ParameterArray_GC2111_R3(328, 0) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)

            'Fan High:Threshold   
            ParameterArray_GC2111_R3(327, 0) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2111_R3(327, 5))

            'Fan Low: Action
            ParameterArray_GC2111_R3(330, 0) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)

            'Fan Low:Threshold
            ParameterArray_GC2111_R3(329, 0) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2111_R3(329, 5))

            'Genset Current delay
            ParameterArray_GC2111_R3(331, 0) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2111_R3(331, 5))

            'Genset Rate
            ParameterArray_GC2111_R3(332, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC2111_R3(332, 5))

            'Overload Warning:Action
            ParameterArray_GC2111_R3(333, 0) = Convert.ToUInt16(frmGenerator.cbOLAction.SelectedIndex)

            'Overlaod Threshold
            ParameterArray_GC2111_R3(334, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArray_GC2111_R3(334, 5))

            'Overload Delay
            ParameterArray_GC2111_R3(335, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArray_GC2111_R3(335, 5))

            'Load Unbalance
            'LU Ph1:Action
            ParameterArray_GC2111_R3(336, 0) = Convert.ToUInt16(frmGenerator.cbLoadUnbalAction1.SelectedIndex)


            'LU Ph1:Threshold
            ParameterArray_GC2111_R3(337, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * ParameterArray_GC2111_R3(337, 5))

            'LU Ph1: Delay
            ParameterArray_GC2111_R3(338, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * ParameterArray_GC2111_R3(338, 5))

            'MAINS
            'Mains monitoring
            'Enable main monitoring
            ParameterArray_GC2111_R3(339, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)

            'single 1 phase
            ParameterArray_GC2111_R3(340, 0) = Convert.ToUInt16(frmMains.cbMainsSys11.SelectedIndex)

            'Ph revn detection
            ParameterArray_GC2111_R3(341, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)

            'genset phase rotn action
            ParameterArray_GC2111_R3(342, 0) = Convert.ToUInt16(frmMains.cbMainsPhaseRotAct.SelectedIndex)
            'Mains voltage
            ''UV enable
            ParameterArray_GC2111_R3(343, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            'uv trip
            ParameterArray_GC2111_R3(344, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC2111_R3(345, 5))
            'uv ret
            ParameterArray_GC2111_R3(345, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC2111_R3(344, 5))
            'ov enable
            ParameterArray_GC2111_R3(346, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            'ov trip
            ParameterArray_GC2111_R3(347, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC2111_R3(348, 5))
            'Ov ret
            ParameterArray_GC2111_R3(348, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC2111_R3(347, 5))
            'uf enable
            ParameterArray_GC2111_R3(349, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            'uf trip
            ParameterArray_GC2111_R3(350, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC2111_R3(351, 5))
            'uf ret
            ParameterArray_GC2111_R3(351, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC2111_R3(350, 5))
            'OF enable
            ParameterArray_GC2111_R3(352, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            'of trip
            ParameterArray_GC2111_R3(353, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC2111_R3(354, 5))
            'of ret
            ParameterArray_GC2111_R3(354, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC2111_R3(353, 5))

            'Engine
            'Control
            'Start Attempts
            ParameterArray_GC2111_R3(355, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC2111_R3(355, 5))

            'Disconnect at Low Oil Press
            ParameterArray_GC2111_R3(356, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ' This oil pressure threshold pairs with the disconnect check box in row 356 and is
            ' scaled by row 357's column 5 factor.
            ParameterArray_GC2111_R3(357, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC2111_R3(357, 5))

            'Pressure monitor start switch
            ParameterArray_GC2111_R3(358, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)

            'PressMonitr start sensor
            ParameterArray_GC2111_R3(359, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)

            'Disable oil change

            ParameterArray_GC2111_R3(360, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)

            'Primer on-time
            ParameterArray_GC2111_R3(361, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC2111_R3(361, 5))

            'Disconnect frequency
            ParameterArray_GC2111_R3(362, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC2111_R3(362, 5))

            'Disconnect Speed
            ParameterArray_GC2111_R3(363, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC2111_R3(363, 5))

            'Charge Alternator Voltage
            'CHGVOLT_ENABLE
            ParameterArray_GC2111_R3(364, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            'Chrg alt volt thresh
            ParameterArray_GC2111_R3(365, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2111_R3(365, 5))

            'Engine speed
            'Speed input
            ParameterArray_GC2111_R3(366, 0) = Convert.ToUInt16(frmEngine.cbEngineSpeed.SelectedIndex)

            'Gen set teeth
            ParameterArray_GC2111_R3(367, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC2111_R3(367, 5))

            'Under Speed 
            'Under Spd enable

            ParameterArray_GC2111_R3(368, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)

            'UnderSpeed Shut Thresh
            ParameterArray_GC2111_R3(369, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC2111_R3(369, 5))

            'UnderSpeedshutDelay
            ParameterArray_GC2111_R3(370, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC2111_R3(370, 5))


            'Over Speed
            'Overshutth
            ParameterArray_GC2111_R3(371, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC2111_R3(371, 5))

            'OverShutDelay
            ParameterArray_GC2111_R3(372, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC2111_R3(372, 5))

            'Over Speed Limit2
            ParameterArray_GC2111_R3(373, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2111_R3(373, 5))

            'Low Battery Voltage
            'Low Batt Action
            ParameterArray_GC2111_R3(374, 0) = Convert.ToUInt16(frmEngine.cbLowBatAction.SelectedIndex)
            'Low Bat Thresh
            ParameterArray_GC2111_R3(375, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC2111_R3(375, 5))

            'Low bat del
            ParameterArray_GC2111_R3(376, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC2111_R3(376, 5))

            'High Battery Voltage
            'High Batt Action
            ParameterArray_GC2111_R3(377, 0) = Convert.ToUInt16(frmEngine.cbHighBatAction.SelectedIndex)
            'Higjh Bat Thresh
            ParameterArray_GC2111_R3(378, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC2111_R3(378, 5))

            'High Bat del
            ParameterArray_GC2111_R3(379, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC2111_R3(379, 5))

            'Charge Alt Fail
            'Chrg Alt Action
            ParameterArray_GC2111_R3(380, 0) = Convert.ToUInt16(frmEngine.cbCAAction.SelectedIndex)
            'Charge Alt Thresh
            ParameterArray_GC2111_R3(381, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC2111_R3(381, 5))

            'Charge Alt Delay
            ParameterArray_GC2111_R3(382, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC2111_R3(382, 5))

            'Pre-heating timer
            ParameterArray_GC2111_R3(383, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC2111_R3(383, 5))

            'Pre-heat enable
            ParameterArray_GC2111_R3(384, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)

            'Pre-heat Temp
            ParameterArray_GC2111_R3(385, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC2111_R3(385, 5))

            'Maintenance Due Hours
            'Mnance Action
            ParameterArray_GC2111_R3(386, 0) = Convert.ToUInt16(frmMaintenance.cbMnanceAction.SelectedIndex)
            'Mnce hr value
            ParameterArray_GC2111_R3(387, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2111_R3(387, 5))
            'Mnce serv due
            ParameterArray_GC2111_R3(388, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2111_R3(388, 5))
            ' The service due date is split across three rows, each multiplied by its own row's
            ' factor: day in row 388, month here in row 389 and year in row 390. Before scaling,
            ' day runs 1 to 31 and month 1 to 12.
            ParameterArray_GC2111_R3(389, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2111_R3(389, 5))
            ' The year is stored as the full four-digit number times row 390's factor, and the
            ' product must stay at or below 65535 or Convert.ToUInt16 throws.
            ParameterArray_GC2111_R3(390, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2111_R3(390, 5))

            'String conversion for Auxiliary inputs
            For y = 0 To 17
                ' Each of the 18 slots is reset to 20 spaces, so a name from an earlier call never
                ' carries over and every slot starts at a fixed width of 20.
                Aux_Inputs_Strings(y) = "                    "
            Next y

            ' This is the position where each name is inserted; the same variable is reused for
            ' all 18 slots.
            Dim StartPosition As Integer
            ' The length measured is that of the 20-space blank, not of the name, so this gives
            ' Round(20 / 2) = 10 for every slot.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(0).ToString().Length / 2)
            ' 10 - 10 gives 0, so each name is placed at the left edge of its slot.
            StartPosition = 10 - StartPosition
            ' Remove drops as many blanks as the name has characters, starting at position 0, so a
            ' 4-character name leaves 16 spaces. A name longer than 20 characters makes Remove
            ' throw ArgumentOutOfRangeException, which ends the pass with False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            ' Inserting the name at position 0 brings the length back to 20, so a name such as
            ' FUEL becomes FUEL followed by 16 spaces. An empty name removes nothing and inserts
            ' nothing, leaving the 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Insert(StartPosition, DigitalInputs.tbDIAName.Text)

            ' Slot 1 takes the digital input B name from DigitalInputs; the same arithmetic again
            ' gives position 0.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(1).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            ' The number of blanks removed equals the name's length, so the slot stays 20
            ' characters for any name of up to 20.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Insert(StartPosition, DigitalInputs.tbDIBName.Text)

            ' Slot 2 takes the digital input C name.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(2).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Insert(StartPosition, DigitalInputs.tbDICName.Text)

            ' Slot 3 takes the digital input D name.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(3).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Insert(StartPosition, DigitalInputs.tbDIDName.Text)

            ' Slot 4 takes the digital input E name.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(4).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Insert(StartPosition, DigitalInputs.tbDIEName.Text)

            ' Slot 5 takes the tbDI2FName text. Slots 0 to 8 all come from the DigitalInputs form,
            ' in the same order as the input blocks in rows 20 to 64.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(5).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Remove(StartPosition, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Insert(StartPosition, DigitalInputs.tbDI2FName.Text)

            ' Slot 6 takes the tbDI2GName text.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(6).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Remove(StartPosition, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Insert(StartPosition, DigitalInputs.tbDI2GName.Text)

            ' Slot 7 takes the tbDI2HName text.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(7).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Remove(StartPosition, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Insert(StartPosition, DigitalInputs.tbDI2HName.Text)

            ' Slot 8 takes the tbDI2IName text, the last name read from DigitalInputs.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(8).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Remove(StartPosition, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Insert(StartPosition, DigitalInputs.tbDI2IName.Text)

            ' From slot 9 onward, names come from InputSensorCalib; this slot takes tbDIFName.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(9).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            ' As in every slot, a name longer than 20 characters throws here before anything is
            ' inserted.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString().Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString().Insert(StartPosition, InputSensorCalib.tbDIFName.Text)

            ' Slot 10 takes the tbDIHName text.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(10).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString().Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString().Insert(StartPosition, InputSensorCalib.tbDIHName.Text)

            ' Slot 11 takes the engine temperature digital input name.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(11).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString().Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString().Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)

            ' Slot 12 takes the tbDIMName text.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(12).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString().Remove(StartPosition, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString().Insert(StartPosition, InputSensorCalib.tbDIMName.Text)

            ' Slot 13 takes the tbDINName text.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(13).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString().Remove(StartPosition, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString().Insert(StartPosition, InputSensorCalib.tbDINName.Text)

            ' Slot 14 takes the tbDIOName text.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(14).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString().Remove(StartPosition, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString().Insert(StartPosition, InputSensorCalib.tbDIOName.Text)

            ' Slot 15 takes the S4 digital input name.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(15).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString().Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString().Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)

            ' Slot 16 takes the S2 auxiliary name.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(16).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString().Remove(StartPosition, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString().Insert(StartPosition, InputSensorCalib.tbS2AuxName.Text)

            ' Slot 17 is filled from frmModule.tbProfileId rather than from an input name, but it
            ' goes through the same 20-character left-aligned padding.
            StartPosition = System.Math.Round(Aux_Inputs_Strings(17).ToString().Length / 2)
            StartPosition = 10 - StartPosition
            ' The profile id has the same 20-character limit as the input names; a longer id
            ' throws in Remove and the method returns False.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString().Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString().Insert(StartPosition, frmModule.tbProfileId.Text)

        Catch

            ' The function returns Boolean, so assigning 0 makes the result False, and Exit
            ' Function skips the success assignment below. No exception details are kept, so the
            ' caller cannot tell which control caused the failure.
            FinaliseConfiguration_GC2111_R3 = 0
            Exit Function
        End Try

        ' This is reached only when the whole Try block finished without an exception; 1 converts
        ' to True.
        FinaliseConfiguration_GC2111_R3 = 1

    End Function

End Module
