' Copies every setting the user has entered across the configuration forms (module, input sensors,
' digital inputs, outputs, timers, generator, mains, engine, maintenance, governor) into column 0
' of the shared ParameterArray_GC1211_R6, one row per parameter. Check boxes and list positions
' are stored as they are, and named list choices are turned into codes by GetIntegerFromString.
' Numeric spin boxes and map points are multiplied by a factor already held in column 5 of the
' array and then converted to 16-bit integers. Text fields are split into one character or digit
' per row, and input names are laid into the ten fixed-width Aux_Inputs_Strings buffers. Option
' Strict Off is what lets CheckState, Decimal and Double values be assigned to array elements
' without explicit casts.
Option Strict Off
Option Explicit On

Imports System.IO.File
Imports SmartConfig.APManagement

Partial Module M_GC1211_R6

    ''' <summary>
    ''' Returns True only when every control read, parse and conversion succeeds; any exception
    ''' returns False. Rows written before the failing step keep their new values, because nothing
    ''' is rolled back. The column 5 factors must already be in the array before this is called,
    ''' since nearly every numeric row multiplies by them.
    ''' </summary>
    Function FinaliseConfiguration_GC1211R6() As Boolean

        'Finalising the configurations of the module before uploading into the PC
        Try
            'Set application
            ParameterArray_GC1211_R6(0, 0) = 1
            'Module Configurations -------------------------------------------------------------------------------
            'Genset configurations---------------------------------------------------------------------------------
            ParameterArray_GC1211_R6(1, 0) = My.Forms.frmModule.cbPowerOnMode.SelectedIndex 'Power up mode
            ' A CheckState becomes Unchecked = 0, Checked = 1 or Indeterminate = 2, so every check
            ' box row below stores one of those three numbers.
            ParameterArray_GC1211_R6(2, 0) = My.Forms.frmModule.chPowerOnLampTest.CheckState 'PowerOnLampTest
            ParameterArray_GC1211_R6(3, 0) = 0 'AutoPageEn Is no longer In HcBasic2...

            ParameterArray_GC1211_R6(4, 0) = My.Forms.frmModule.chDeepSleepEn.CheckState    'deep Sleep enable
            ' Contrast is the one spin box here that is not multiplied by a column 5 factor; the
            ' entered value is only rounded into Int16.
            ParameterArray_GC1211_R6(5, 0) = CType(My.Forms.frmModule.udContrast.Value, Int16) 'Display Contrast
            ParameterArray_GC1211_R6(6, 0) = My.Forms.frmModule.chPowerSaveMode.CheckState 'PowerSaveEn
            ' SelectedIndex stores the item's position in the list, not its text, so reordering
            ' the list items changes the value that is uploaded.
            ParameterArray_GC1211_R6(7, 0) = My.Forms.frmModule.cbCommMode.SelectedIndex 'modbus comm mode
            ' Val reads leading digits and never throws: "17" gives 17, "17x" gives 17 and an
            ' empty box gives 0.
            ParameterArray_GC1211_R6(8, 0) = Val(My.Forms.frmModule.udMBSlave.Text) 'Modbus Slave ID

            ParameterArray_GC1211_R6(9, 0) = My.Forms.frmModule.cbMBBaudrate.SelectedIndex 'baud rate
            ' The row index here is the NumberOfAuxiliaryStings constant rather than a literal,
            ' and the same constant sets where the auxiliary names are placed further down, so a
            ' change to it affects both. If nothing is selected, SelectedItem is Nothing,
            ' .ToString throws and the function returns False; this holds for every
            ' GetIntegerFromString call.
            ParameterArray_GC1211_R6(NumberOfAuxiliaryStings, 0) = GetIntegerFromString(My.Forms.InputSensorCalib.cbLowAction.SelectedItem.ToString, 153) 'Low action 
            ' This is the scaling pattern used throughout: the value is multiplied by the factor
            ' in column 5 of its row, and CType rounds to the nearest integer with halves going to
            ' the even neighbour. For example, 2.5 with a factor of 10 stores 25. A result that is
            ' negative or above 65535 raises OverflowException, which ends in False.
            ParameterArray_GC1211_R6(11, 0) = CType(My.Forms.InputSensorCalib.udLowThres.Value * ParameterArray_GC1211_R6(11, 5), UInt16) 'Low Threshold
            ParameterArray_GC1211_R6(12, 0) = CType(My.Forms.InputSensorCalib.chOilAlarm.CheckState, UInt16) 'Oil Alarm

            ' Action lists on the sensor pages all pass 153, so they share one code table with row
            ' 10.
            ParameterArray_GC1211_R6(13, 0) = GetIntegerFromString(My.Forms.InputSensorCalib.cbTempAction.SelectedItem.ToString, 153)
            ParameterArray_GC1211_R6(14, 0) = CType(My.Forms.InputSensorCalib.udTempThres.Value * ParameterArray_GC1211_R6(14, 5), UInt16) 'Temp Threshold OR Analogue Water Temp
            ParameterArray_GC1211_R6(15, 0) = My.Forms.InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState 'Circuit Fault Alarm

            ' The fuel level block fills rows 16–22 with shutdown, warning, tank capacity and
            ' theft settings, and each threshold is scaled as in row 11.
            ParameterArray_GC1211_R6(16, 0) = My.Forms.InputSensorCalib.chFlsShutdownEnable.CheckState 'Low Fuel Shutdown Enable
            ParameterArray_GC1211_R6(17, 0) = CType(My.Forms.InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC1211_R6(17, 5), UInt16) 'Shutdown Threshold
            ParameterArray_GC1211_R6(18, 0) = My.Forms.InputSensorCalib.chFlsWarningEnable.CheckState 'Low Fuel Warning Enable
            ' The notification threshold is multiplied by row 17's factor, the same one used for
            ' the shutdown threshold, not by its own row 19 factor.
            ParameterArray_GC1211_R6(19, 0) = CType(My.Forms.InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC1211_R6(17, 5), UInt16) 'Notification Threshold
            ParameterArray_GC1211_R6(20, 0) = CType(My.Forms.InputSensorCalib.udFuelCap.Value * ParameterArray_GC1211_R6(20, 5), UInt16) 'Fuel Tank Capacity
            ParameterArray_GC1211_R6(21, 0) = CType(My.Forms.InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16) 'theft Alarm
            ParameterArray_GC1211_R6(22, 0) = CType(My.Forms.InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC1211_R6(22, 5), UInt16) 'theft Threshold

            ' The S3 block fills rows 23–25 in the same shape as the low and temperature blocks:
            ' action code, scaled threshold, then check box.
            ParameterArray_GC1211_R6(23, 0) = GetIntegerFromString(My.Forms.InputSensorCalib.cbS3LOPAction.SelectedItem.ToString, 153)
            ParameterArray_GC1211_R6(24, 0) = CType(My.Forms.InputSensorCalib.udS3LOPThreshold.Value * ParameterArray_GC1211_R6(24, 5), UInt16)
            ParameterArray_GC1211_R6(25, 0) = CType(My.Forms.InputSensorCalib.chLOPCurCktAlarm.CheckState, UInt16)

            'Digital Input A   (Fixed Inputs)
            ParameterArray_GC1211_R6(26, 0) = GetIntegerFromString(My.Forms.DigitalInputs.cbDIASource.SelectedItem.ToString, 38)
            ParameterArray_GC1211_R6(27, 0) = My.Forms.DigitalInputs.cbDIAPolarity.SelectedIndex
            ParameterArray_GC1211_R6(28, 0) = My.Forms.DigitalInputs.cbDIAAction.SelectedIndex
            ParameterArray_GC1211_R6(29, 0) = My.Forms.DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay uses its own row's factor, so a delay of 3 with a factor of 10 stores 30.
            ParameterArray_GC1211_R6(30, 0) = CType(My.Forms.DigitalInputs.udDIADelay.Value * ParameterArray_GC1211_R6(30, 5), UInt16)
            'Digital Input B   (Fixed Inputs)
            ParameterArray_GC1211_R6(31, 0) = GetIntegerFromString(My.Forms.DigitalInputs.cbDIBSource.SelectedItem.ToString, 38)
            ParameterArray_GC1211_R6(32, 0) = My.Forms.DigitalInputs.cbDIBPolarity.SelectedIndex
            ParameterArray_GC1211_R6(33, 0) = My.Forms.DigitalInputs.cbDIBAction.SelectedIndex
            ParameterArray_GC1211_R6(34, 0) = My.Forms.DigitalInputs.cbDIBActiv.SelectedIndex
            ' Same layout as DIA, shifted by five rows.
            ParameterArray_GC1211_R6(35, 0) = CType(My.Forms.DigitalInputs.udDIBDelay.Value * ParameterArray_GC1211_R6(35, 5), UInt16)
            'Digital Input C   (Fixed Inputs)
            ParameterArray_GC1211_R6(36, 0) = GetIntegerFromString(My.Forms.DigitalInputs.cbDICSource.SelectedItem.ToString, 38)
            ParameterArray_GC1211_R6(37, 0) = My.Forms.DigitalInputs.cbDICPolarity.SelectedIndex
            ParameterArray_GC1211_R6(38, 0) = My.Forms.DigitalInputs.cbDICAction.SelectedIndex
            ParameterArray_GC1211_R6(39, 0) = My.Forms.DigitalInputs.cbDICActiv.SelectedIndex
            ParameterArray_GC1211_R6(40, 0) = CType(My.Forms.DigitalInputs.udDICDelay.Value * ParameterArray_GC1211_R6(40, 5), UInt16)
            'Digital Input D   (Fixed Inputs)
            ParameterArray_GC1211_R6(41, 0) = GetIntegerFromString(My.Forms.DigitalInputs.cbDIDSource.SelectedItem.ToString, 38)
            ParameterArray_GC1211_R6(42, 0) = My.Forms.DigitalInputs.cbDIDPolarity.SelectedIndex
            ParameterArray_GC1211_R6(43, 0) = My.Forms.DigitalInputs.cbDIDAction.SelectedIndex
            ParameterArray_GC1211_R6(44, 0) = My.Forms.DigitalInputs.cbDIDActiv.SelectedIndex
            ' DID ends at row 45; DIE fills the last fixed block, up to row 50.
            ParameterArray_GC1211_R6(45, 0) = CType(My.Forms.DigitalInputs.udDIDDelay.Value * ParameterArray_GC1211_R6(45, 5), UInt16)
            'Digital Input E   (Fixed Inputs)
            ParameterArray_GC1211_R6(46, 0) = GetIntegerFromString(My.Forms.DigitalInputs.cbDIESource.SelectedItem.ToString, 38)
            ParameterArray_GC1211_R6(47, 0) = My.Forms.DigitalInputs.cbDIEPolarity.SelectedIndex
            ParameterArray_GC1211_R6(48, 0) = My.Forms.DigitalInputs.cbDIEAction.SelectedIndex
            ParameterArray_GC1211_R6(49, 0) = My.Forms.DigitalInputs.cbDIEActiv.SelectedIndex
            ParameterArray_GC1211_R6(50, 0) = CType(My.Forms.DigitalInputs.udDIEDelay.Value * ParameterArray_GC1211_R6(50, 5), UInt16)

            'Analog Inputs  
            'analog Low Oil Pressure  **** P Switch LOP setup menu
            ParameterArray_GC1211_R6(51, 0) = My.Forms.InputSensorCalib.cbAnalogLOPResSource.SelectedIndex 'Analog Resistance source 
            ' The digital-use source list shares table 38 with the fixed digital inputs.
            ParameterArray_GC1211_R6(52, 0) = GetIntegerFromString(My.Forms.InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 38)
            ParameterArray_GC1211_R6(53, 0) = My.Forms.InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            ParameterArray_GC1211_R6(54, 0) = My.Forms.InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            ParameterArray_GC1211_R6(55, 0) = My.Forms.InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ' The last row of the low oil pressure group; the engine temperature group starts at
            ' row 57.
            ParameterArray_GC1211_R6(56, 0) = CType(My.Forms.InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC1211_R6(56, 5), UInt16)
            'analog Engine Temperature  **** HOT Terminator setup menu
            ParameterArray_GC1211_R6(57, 0) = My.Forms.InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The engine temperature group repeats the layout of rows 52–56 in rows 58–62.
            ParameterArray_GC1211_R6(58, 0) = GetIntegerFromString(My.Forms.InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 38)
            ParameterArray_GC1211_R6(59, 0) = My.Forms.InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            ParameterArray_GC1211_R6(60, 0) = My.Forms.InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            ParameterArray_GC1211_R6(61, 0) = My.Forms.InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ParameterArray_GC1211_R6(62, 0) = CType(My.Forms.InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC1211_R6(62, 5), UInt16)
            'analog Fuel Level   **** Low Fuel Menu
            ParameterArray_GC1211_R6(63, 0) = My.Forms.InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' The fuel level group uses the DIH controls for its five digital-use rows, 64–68.
            ParameterArray_GC1211_R6(64, 0) = GetIntegerFromString(My.Forms.InputSensorCalib.cbDIHSource.SelectedItem.ToString, 38)
            ParameterArray_GC1211_R6(65, 0) = My.Forms.InputSensorCalib.cbDIHPolarity.SelectedIndex
            ParameterArray_GC1211_R6(66, 0) = My.Forms.InputSensorCalib.cbDIHAction.SelectedIndex
            ParameterArray_GC1211_R6(67, 0) = My.Forms.InputSensorCalib.cbDIHActiv.SelectedIndex
            ParameterArray_GC1211_R6(68, 0) = CType(My.Forms.InputSensorCalib.udDIHDelay.Value * ParameterArray_GC1211_R6(68, 5), UInt16)
            'analog S3 Input   **** LOP Current Ckt Menu
            ParameterArray_GC1211_R6(69, 0) = My.Forms.InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' The S3 group uses the DIO controls for rows 70–74.
            ParameterArray_GC1211_R6(70, 0) = GetIntegerFromString(My.Forms.InputSensorCalib.cbDIOSource.SelectedItem.ToString, 38)
            ParameterArray_GC1211_R6(71, 0) = My.Forms.InputSensorCalib.cbDIOPolarity.SelectedIndex
            ParameterArray_GC1211_R6(72, 0) = My.Forms.InputSensorCalib.cbDIOAction.SelectedIndex
            ParameterArray_GC1211_R6(73, 0) = My.Forms.InputSensorCalib.cbDIOActivation.SelectedIndex
            ParameterArray_GC1211_R6(74, 0) = CType(My.Forms.InputSensorCalib.udDIODelay.Value * ParameterArray_GC1211_R6(74, 5), UInt16)

            ' This loop fills four ten-point maps of X,Y pairs, 80 rows in all, with point i at
            ' base + 2i for X and base + 2i + 1 for Y. The low oil pressure map uses rows 75–94,
            ' temperature 95–114, fuel level 115–134 and current 135–154. For example, i = 3
            ' writes LOP X to row 81 and LOP Y to row 82.
            For i As Integer = 0 To 9
                'analog Low La Oil Pressure Map Values X, Y
                ParameterArray_GC1211_R6(75 + (2 * i), 0) = CType(Integer.Parse(My.Forms.InputSensorCalib.tbLOPx(i).Text), UInt16)
                ' Y may have a fraction. All ten Y points are multiplied by the factor in row 76,
                ' the first Y row, not by the factor of their own row.
                ParameterArray_GC1211_R6(76 + (2 * i), 0) = CType(Double.Parse(My.Forms.InputSensorCalib.tbLOPy(i).Text) * ParameterArray_GC1211_R6(76, 5), UInt16)
                'temp X, Y Map values
                ParameterArray_GC1211_R6(95 + (2 * i), 0) = CType(Integer.Parse(My.Forms.InputSensorCalib.tbETx(i).Text), UInt16)
                ' The temperature Y points all use row 96's factor, in the same way as the low oil
                ' pressure map uses row 76.
                ParameterArray_GC1211_R6(96 + (2 * i), 0) = CType(Double.Parse(My.Forms.InputSensorCalib.tbETy(i).Text) * ParameterArray_GC1211_R6(96, 5), UInt16)

                ' The fuel level map follows the same pattern: X is parsed unscaled, and every Y
                ' uses row 116's factor.
                ParameterArray_GC1211_R6(115 + (2 * i), 0) = CType(Integer.Parse(My.Forms.InputSensorCalib.tbFLSx(i).Text), UInt16)
                ParameterArray_GC1211_R6(116 + (2 * i), 0) = CType(Double.Parse(My.Forms.InputSensorCalib.tbFLSy(i).Text) * ParameterArray_GC1211_R6(116, 5), UInt16)

                'analog Low Oil Pressure  **** P Switch setup menu
                ParameterArray_GC1211_R6(135 + (2 * i), 0) = CType(Double.Parse(My.Forms.InputSensorCalib.tbLOPCurrx(i).Text) * ParameterArray_GC1211_R6(135, 5), UInt16) 'ensure the array points are checked...
                ' This map's Y goes to Int16 instead of UInt16, so negative values down to -32768
                ' are accepted, while values outside that range overflow and give False.
                ParameterArray_GC1211_R6(136 + (2 * i), 0) = CType(Double.Parse(My.Forms.InputSensorCalib.tbLOPCurry(i).Text) * ParameterArray_GC1211_R6(136, 5), Int16)
            Next

            'Digital Outputs  
            ParameterArray_GC1211_R6(160, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDOASource.SelectedItem.ToString, 133)
            ParameterArray_GC1211_R6(161, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ParameterArray_GC1211_R6(162, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDOBSource.SelectedItem.ToString, 133)
            ParameterArray_GC1211_R6(163, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ParameterArray_GC1211_R6(164, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDOCSource.SelectedItem.ToString, 133)
            ParameterArray_GC1211_R6(165, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ParameterArray_GC1211_R6(166, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDODSource.SelectedItem.ToString, 133)
            ParameterArray_GC1211_R6(167, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ParameterArray_GC1211_R6(168, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDOESource.SelectedItem.ToString, 133)
            ParameterArray_GC1211_R6(169, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ParameterArray_GC1211_R6(170, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDOFSource.SelectedItem.ToString, 133)
            ParameterArray_GC1211_R6(171, 0) = GetIntegerFromString(My.Forms.frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            'Timers  
            ParameterArray_GC1211_R6(172, 0) = CType(My.Forms.frmTimers.udCrankTime.Value * ParameterArray_GC1211_R6(172, 5), UInt16)
            ParameterArray_GC1211_R6(173, 0) = CType(My.Forms.frmTimers.udCrankRest.Value * ParameterArray_GC1211_R6(173, 5), UInt16)
            ParameterArray_GC1211_R6(174, 0) = CType(My.Forms.frmTimers.udMonOn.Value * ParameterArray_GC1211_R6(174, 5), UInt16)
            ParameterArray_GC1211_R6(175, 0) = CType(My.Forms.frmTimers.udMainsTrans.Value * ParameterArray_GC1211_R6(175, 5), UInt16)
            ParameterArray_GC1211_R6(176, 0) = CType(My.Forms.frmTimers.udGenTrans.Value * ParameterArray_GC1211_R6(176, 5), UInt16)
            ParameterArray_GC1211_R6(177, 0) = CType(My.Forms.frmTimers.udWarmUpDelay.Value * ParameterArray_GC1211_R6(177, 5), UInt16)
            ParameterArray_GC1211_R6(178, 0) = CType(My.Forms.frmTimers.udStartDelay.Value * ParameterArray_GC1211_R6(178, 5), UInt16)
            ParameterArray_GC1211_R6(179, 0) = CType(My.Forms.frmTimers.udReturnDelay.Value * ParameterArray_GC1211_R6(179, 5), UInt16)
            ParameterArray_GC1211_R6(180, 0) = CType(My.Forms.frmTimers.udCoolTime.Value * ParameterArray_GC1211_R6(180, 5), UInt16)
            ParameterArray_GC1211_R6(181, 0) = CType(My.Forms.frmTimers.udFailStop.Value * ParameterArray_GC1211_R6(181, 5), UInt16)
            ParameterArray_GC1211_R6(182, 0) = CType(My.Forms.frmTimers.udStopSol.Value * ParameterArray_GC1211_R6(182, 5), UInt16)
            ParameterArray_GC1211_R6(183, 0) = CType(My.Forms.frmTimers.udTransTime.Value * ParameterArray_GC1211_R6(183, 5), UInt16)
            ParameterArray_GC1211_R6(184, 0) = CType(My.Forms.frmTimers.udPowerSave.Value * ParameterArray_GC1211_R6(184, 5), UInt16)
            ParameterArray_GC1211_R6(185, 0) = CType(My.Forms.frmTimers.udPageDisplay.Value * ParameterArray_GC1211_R6(185, 5), UInt16)
            ' Deep sleep delay is the last timer row; the generator settings start at row 187.
            ParameterArray_GC1211_R6(186, 0) = CType(My.Forms.frmTimers.udDeepSleep.Value * ParameterArray_GC1211_R6(186, 5), UInt16)

            'GenSet  
            If My.Forms.frmGenerator.rbAltFitYes.Checked _
                    And Not My.Forms.frmGenerator.rbAltFitNo.Checked Then
                ParameterArray_GC1211_R6(187, 0) = 1
            ElseIf My.Forms.frmGenerator.rbAltFitNo.Checked _
                    And Not My.Forms.frmGenerator.rbAltFitYes.Checked Then
                ParameterArray_GC1211_R6(187, 0) = 0
            End If

            ' Pole count and AC system are stored as list positions.
            ParameterArray_GC1211_R6(188, 0) = My.Forms.frmGenerator.cbPoles.SelectedIndex
            ParameterArray_GC1211_R6(189, 0) = My.Forms.frmGenerator.cbACSys.SelectedIndex
            ParameterArray_GC1211_R6(190, 0) = CType(My.Forms.frmGenerator.udLoadVolt.Value * ParameterArray_GC1211_R6(190, 5), UInt16)
            ParameterArray_GC1211_R6(191, 0) = CType(My.Forms.frmGenerator.udLoadFreq.Value * ParameterArray_GC1211_R6(191, 5), UInt16)
            ParameterArray_GC1211_R6(192, 0) = My.Forms.frmGenerator.chAltPhRevDetection.CheckState
            ' The generator phase rotation action uses table 153, the same table as the sensor
            ' actions.
            ParameterArray_GC1211_R6(193, 0) = GetIntegerFromString(My.Forms.frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 153)

            ' Each generator voltage or frequency protection takes four rows: shutdown enable,
            ' shutdown threshold, warning enable and warning threshold. Under-voltage uses rows
            ' 194–197.
            ParameterArray_GC1211_R6(194, 0) = My.Forms.frmGenerator.chUVShut.CheckState
            ParameterArray_GC1211_R6(195, 0) = CType(My.Forms.frmGenerator.udUVShutTh.Value * ParameterArray_GC1211_R6(195, 5), UInt16)
            ParameterArray_GC1211_R6(196, 0) = My.Forms.frmGenerator.chUVWar.CheckState
            ' The warning threshold is multiplied by the shutdown row's factor (row 195), so both
            ' thresholds share one scale; the same holds for rows 201, 205 and 209.
            ParameterArray_GC1211_R6(197, 0) = CType(My.Forms.frmGenerator.udUVWarTh.Value * ParameterArray_GC1211_R6(195, 5), UInt16)

            ' Over-voltage uses rows 198–201, with the warning threshold scaled by row 199's
            ' factor.
            ParameterArray_GC1211_R6(198, 0) = My.Forms.frmGenerator.chOVShut.CheckState
            ParameterArray_GC1211_R6(199, 0) = CType(My.Forms.frmGenerator.udOVShutTh.Value * ParameterArray_GC1211_R6(199, 5), UInt16)
            ParameterArray_GC1211_R6(200, 0) = My.Forms.frmGenerator.chOVWar.CheckState
            ParameterArray_GC1211_R6(201, 0) = CType(My.Forms.frmGenerator.udOVWarTh.Value * ParameterArray_GC1211_R6(199, 5), UInt16)

            ' Under-frequency uses rows 202–205, with the warning threshold scaled by row 203's
            ' factor.
            ParameterArray_GC1211_R6(202, 0) = My.Forms.frmGenerator.chUFShut.CheckState
            ParameterArray_GC1211_R6(203, 0) = CType(My.Forms.frmGenerator.udUFShutTh.Value * ParameterArray_GC1211_R6(203, 5), UInt16)
            ParameterArray_GC1211_R6(204, 0) = My.Forms.frmGenerator.chUFWar.CheckState
            ParameterArray_GC1211_R6(205, 0) = CType(My.Forms.frmGenerator.udUFWarTh.Value * ParameterArray_GC1211_R6(203, 5), UInt16)

            ' Over-frequency uses rows 206–209, with the warning threshold scaled by row 207's
            ' factor.
            ParameterArray_GC1211_R6(206, 0) = My.Forms.frmGenerator.chOFShut.CheckState
            ParameterArray_GC1211_R6(207, 0) = CType(My.Forms.frmGenerator.udOFShutTh.Value * ParameterArray_GC1211_R6(207, 5), UInt16)
            ParameterArray_GC1211_R6(208, 0) = My.Forms.frmGenerator.chOFWar.CheckState
            ParameterArray_GC1211_R6(209, 0) = CType(My.Forms.frmGenerator.udOFWarTh.Value * ParameterArray_GC1211_R6(207, 5), UInt16)

            ParameterArray_GC1211_R6(210, 0) = CType(My.Forms.frmGenerator.udCTPri.Value * ParameterArray_GC1211_R6(210, 5), UInt16)
            ParameterArray_GC1211_R6(211, 0) = CType(My.Forms.frmGenerator.udFLRate.Value * ParameterArray_GC1211_R6(211, 5), UInt16)

            ' Over-current is stored as threshold, delay, then action. Its action uses table 154,
            ' a different table from the 153 action lists.
            ParameterArray_GC1211_R6(212, 0) = CType(My.Forms.frmGenerator.udOCTh.Value * ParameterArray_GC1211_R6(212, 5), UInt16)
            ParameterArray_GC1211_R6(213, 0) = CType(My.Forms.frmGenerator.udOCDelay.Value * ParameterArray_GC1211_R6(213, 5), UInt16)
            ParameterArray_GC1211_R6(214, 0) = GetIntegerFromString(My.Forms.frmGenerator.cbOCAction.SelectedItem.ToString, 154)

            ' Load unbalance stores its action first (table 154), then the threshold and delay in
            ' rows 216–217.
            ParameterArray_GC1211_R6(215, 0) = GetIntegerFromString(My.Forms.frmGenerator.cbLoadUnbalAction.SelectedItem.ToString, 154)
            ParameterArray_GC1211_R6(216, 0) = CType(My.Forms.frmGenerator.udLoadUnbalTh.Value * ParameterArray_GC1211_R6(216, 5), UInt16)
            ParameterArray_GC1211_R6(217, 0) = CType(My.Forms.frmGenerator.udLoadUnbalDelay.Value * ParameterArray_GC1211_R6(217, 5), UInt16)

            ' Rows 218–221 hold the generator rating, load monitor threshold, overload delay and
            ' an overload action from table 153.
            ParameterArray_GC1211_R6(218, 0) = CType(My.Forms.frmGenerator.udGenRate.Value * ParameterArray_GC1211_R6(218, 5), UInt16)
            ParameterArray_GC1211_R6(219, 0) = CType(My.Forms.frmGenerator.udLoadMonTh.Value * ParameterArray_GC1211_R6(219, 5), UInt16)
            ParameterArray_GC1211_R6(220, 0) = CType(My.Forms.frmGenerator.udOLDelay.Value * ParameterArray_GC1211_R6(220, 5), UInt16)
            ParameterArray_GC1211_R6(221, 0) = GetIntegerFromString(My.Forms.frmGenerator.cbOLAction.SelectedItem.ToString, 153)

            'Mains  
            ParameterArray_GC1211_R6(222, 0) = GetIntegerFromString(My.Forms.frmMains.cbMainsSys11.SelectedItem.ToString, 146)
            ParameterArray_GC1211_R6(223, 0) = CType(My.Forms.frmMains.chMainsMonEn.CheckState, UInt16)
            ParameterArray_GC1211_R6(224, 0) = CType(My.Forms.frmMains.cbMainsPhRevDetection.CheckState, UInt16)
            ParameterArray_GC1211_R6(225, 0) = GetIntegerFromString(My.Forms.frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 156)
            ' Each mains check takes three rows: enable, trip and return. Under-voltage uses
            ' 226–228, over-voltage 229–231, under-frequency 232–234 and over-frequency 235–237.
            ParameterArray_GC1211_R6(226, 0) = CType(My.Forms.frmMains.chUVEnable.CheckState, UInt16)
            ParameterArray_GC1211_R6(227, 0) = CType(My.Forms.frmMains.udUVTrip.Value * ParameterArray_GC1211_R6(228, 5), UInt16)
            ParameterArray_GC1211_R6(228, 0) = CType(My.Forms.frmMains.udUVReturn.Value * ParameterArray_GC1211_R6(227, 5), UInt16)
            ParameterArray_GC1211_R6(229, 0) = CType(My.Forms.frmMains.chOVEnable.CheckState, UInt16)
            ParameterArray_GC1211_R6(230, 0) = CType(My.Forms.frmMains.udOVTrip.Value * ParameterArray_GC1211_R6(231, 5), UInt16)
            ParameterArray_GC1211_R6(231, 0) = CType(My.Forms.frmMains.udOVReturn.Value * ParameterArray_GC1211_R6(230, 5), UInt16)
            ParameterArray_GC1211_R6(232, 0) = CType(My.Forms.frmMains.chUFEnable.CheckState, UInt16)
            ParameterArray_GC1211_R6(233, 0) = CType(My.Forms.frmMains.udUFTrip.Value * ParameterArray_GC1211_R6(234, 5), UInt16)
            ParameterArray_GC1211_R6(234, 0) = CType(My.Forms.frmMains.udUFReturn.Value * ParameterArray_GC1211_R6(233, 5), UInt16)
            ParameterArray_GC1211_R6(235, 0) = CType(My.Forms.frmMains.chOFEnable.CheckState, UInt16)
            ParameterArray_GC1211_R6(236, 0) = CType(My.Forms.frmMains.udOFTrip.Value * ParameterArray_GC1211_R6(237, 5), UInt16)
            ParameterArray_GC1211_R6(237, 0) = CType(My.Forms.frmMains.udOFReturn.Value * ParameterArray_GC1211_R6(236, 5), UInt16)

            'Engine
            ParameterArray_GC1211_R6(238, 0) = CType(My.Forms.frmEngine.udStartAttempts.Value * ParameterArray_GC1211_R6(238, 5), UInt16)
            ParameterArray_GC1211_R6(239, 0) = CType(My.Forms.frmEngine.chDisOil.CheckState, UInt16)
            ParameterArray_GC1211_R6(240, 0) = CType(My.Forms.frmEngine.udDisOilTh.Value * ParameterArray_GC1211_R6(240, 5), UInt16)
            ParameterArray_GC1211_R6(241, 0) = CType(My.Forms.frmEngine.chPresMonStartSwitch.CheckState, UInt16)
            ParameterArray_GC1211_R6(242, 0) = CType(My.Forms.frmEngine.chDisOilSwitch.CheckState, UInt16)
            ParameterArray_GC1211_R6(243, 0) = CType(My.Forms.frmEngine.udPresTranTime.Value * ParameterArray_GC1211_R6(243, 5), UInt16)
            ParameterArray_GC1211_R6(244, 0) = CType(My.Forms.frmEngine.udDisFreq.Value * ParameterArray_GC1211_R6(244, 5), UInt16)
            ParameterArray_GC1211_R6(245, 0) = CType(My.Forms.frmEngine.udDisSpeed.Value * ParameterArray_GC1211_R6(245, 5), UInt16)

            ' Engine speed source is a list position, and the teeth count is scaled by row 247's
            ' factor.
            ParameterArray_GC1211_R6(246, 0) = My.Forms.frmEngine.cbEngineSpeed.SelectedIndex
            ParameterArray_GC1211_R6(247, 0) = CType(My.Forms.frmEngine.udTeeth.Value * ParameterArray_GC1211_R6(247, 5), UInt16)

            ParameterArray_GC1211_R6(248, 0) = CType(My.Forms.frmEngine.udWpointFreq.Value * ParameterArray_GC1211_R6(248, 5), UInt16)
            ' Under-speed has an enable check box; over-speed in rows 252–253 stores only a
            ' threshold and a delay.
            ParameterArray_GC1211_R6(249, 0) = CType(My.Forms.frmEngine.chUSShut.CheckState, UInt16)
            ParameterArray_GC1211_R6(250, 0) = CType(My.Forms.frmEngine.udUSShutTh.Value * ParameterArray_GC1211_R6(250, 5), UInt16)
            ParameterArray_GC1211_R6(251, 0) = CType(My.Forms.frmEngine.udUSShutDelay.Value * ParameterArray_GC1211_R6(251, 5), UInt16)
            ParameterArray_GC1211_R6(252, 0) = CType(My.Forms.frmEngine.udOSShutTh.Value * ParameterArray_GC1211_R6(252, 5), UInt16)
            ParameterArray_GC1211_R6(253, 0) = CType(My.Forms.frmEngine.udOSShutDelay.Value * ParameterArray_GC1211_R6(253, 5), UInt16)
            ' Battery actions are stored as list positions, unlike the generator actions, which go
            ' through GetIntegerFromString.
            ParameterArray_GC1211_R6(254, 0) = My.Forms.frmEngine.cbLowBatAction.SelectedIndex
            ParameterArray_GC1211_R6(255, 0) = CType(My.Forms.frmEngine.udLowBatTh.Value * ParameterArray_GC1211_R6(255, 5), UInt16)
            ParameterArray_GC1211_R6(256, 0) = CType(My.Forms.frmEngine.udLowBatDelay.Value * ParameterArray_GC1211_R6(256, 5), UInt16)
            ParameterArray_GC1211_R6(257, 0) = My.Forms.frmEngine.cbHighBatAction.SelectedIndex
            ParameterArray_GC1211_R6(258, 0) = CType(My.Forms.frmEngine.udHighBatTh.Value * ParameterArray_GC1211_R6(258, 5), UInt16)
            ParameterArray_GC1211_R6(259, 0) = CType(My.Forms.frmEngine.udHighBatDelay.Value * ParameterArray_GC1211_R6(259, 5), UInt16)

            ' cbCAAction is also stored by position, followed by its scaled threshold and delay.
            ParameterArray_GC1211_R6(260, 0) = My.Forms.frmEngine.cbCAAction.SelectedIndex
            ParameterArray_GC1211_R6(261, 0) = CType(My.Forms.frmEngine.udCAFailTh.Value * ParameterArray_GC1211_R6(261, 5), UInt16)
            ParameterArray_GC1211_R6(262, 0) = CType(My.Forms.frmEngine.udCADelay.Value * ParameterArray_GC1211_R6(262, 5), UInt16)

            ' Rows 263–265 store a scaled time, an enable check box and a scaled temperature.
            ParameterArray_GC1211_R6(263, 0) = CType(My.Forms.frmEngine.udPHTime.Value * ParameterArray_GC1211_R6(263, 5), UInt16)
            ParameterArray_GC1211_R6(264, 0) = CType(My.Forms.frmEngine.chPHTempEn.CheckState, UInt16)
            ParameterArray_GC1211_R6(265, 0) = CType(My.Forms.frmEngine.udPHTemp.Value * ParameterArray_GC1211_R6(265, 5), UInt16)

            'Maintenance
            ParameterArray_GC1211_R6(267, 0) = CType(My.Forms.frmMaintenance.udOilFilter.Value * ParameterArray_GC1211_R6(267, 5), UInt16)
            ParameterArray_GC1211_R6(266, 0) = GetIntegerFromString(My.Forms.frmMaintenance.cbOilAction.SelectedItem.ToString, 155)

            ParameterArray_GC1211_R6(269, 0) = CType(My.Forms.frmMaintenance.udAirFilter.Value * ParameterArray_GC1211_R6(269, 5), UInt16)
            ParameterArray_GC1211_R6(268, 0) = GetIntegerFromString(My.Forms.frmMaintenance.cbAirAction.SelectedItem.ToString, 155)

            ParameterArray_GC1211_R6(271, 0) = CType(My.Forms.frmMaintenance.udFuelFilter.Value * ParameterArray_GC1211_R6(271, 5), UInt16)
            ParameterArray_GC1211_R6(270, 0) = GetIntegerFromString(My.Forms.frmMaintenance.cbFuelAction.SelectedItem.ToString, 155)

            'Governor
            ParameterArray_GC1211_R6(272, 0) = CType(My.Forms.frmGovernor.udActSpeed.Value * ParameterArray_GC1211_R6(272, 5), UInt16) 'act speed
            ParameterArray_GC1211_R6(273, 0) = GetIntegerFromString(My.Forms.frmGovernor.cbActDir.SelectedItem.ToString, 171) 'act direction
            ParameterArray_GC1211_R6(274, 0) = GetIntegerFromString(My.Forms.frmGovernor.cbGovMode.SelectedItem.ToString, 185) 'governor mode_setting

            ' The high value goes to row 276 and the low value to row 275; the order of assignment
            ' does not matter because the rows are independent.
            ParameterArray_GC1211_R6(276, 0) = CType(My.Forms.frmGovernor.udParaHigh.Value * ParameterArray_GC1211_R6(276, 5), UInt16)
            ParameterArray_GC1211_R6(275, 0) = CType(My.Forms.frmGovernor.udParaLow.Value * ParameterArray_GC1211_R6(275, 5), UInt16)
            ParameterArray_GC1211_R6(277, 0) = CType(My.Forms.frmGovernor.udCrankBoost.Value * ParameterArray_GC1211_R6(277, 5), UInt16)
            ParameterArray_GC1211_R6(278, 0) = CType(My.Forms.frmGovernor.udDroop.Value * ParameterArray_GC1211_R6(278, 5), UInt16)

            ' Two parameter sets of eight rows follow, Gen in rows 279–286 and Eng in rows
            ' 287–294, both in the order setpoint, Kp, Ki, Kd, dither, GS trigger, load factor,
            ' unload factor. Fractional gains become integers through their factor; for example,
            ' Kp 0.25 with a factor of 100 stores 25.
            ParameterArray_GC1211_R6(279, 0) = CType(My.Forms.frmGovernor.udGenSetSpeed.Value * ParameterArray_GC1211_R6(279, 5), UInt16)
            ParameterArray_GC1211_R6(280, 0) = CType(My.Forms.frmGovernor.udGenPIDKp.Value * ParameterArray_GC1211_R6(280, 5), UInt16)
            ParameterArray_GC1211_R6(281, 0) = CType(My.Forms.frmGovernor.udGenPIDKi.Value * ParameterArray_GC1211_R6(281, 5), UInt16)
            ParameterArray_GC1211_R6(282, 0) = CType(My.Forms.frmGovernor.udGenPIDKd.Value * ParameterArray_GC1211_R6(282, 5), UInt16)
            ParameterArray_GC1211_R6(283, 0) = CType(My.Forms.frmGovernor.udGenDither.Value * ParameterArray_GC1211_R6(283, 5), UInt16)
            ParameterArray_GC1211_R6(284, 0) = CType(My.Forms.frmGovernor.udGenGSTrigger.Value * ParameterArray_GC1211_R6(284, 5), UInt16)
            ParameterArray_GC1211_R6(285, 0) = CType(My.Forms.frmGovernor.udGenLoadFact.Value * ParameterArray_GC1211_R6(285, 5), UInt16)
            ParameterArray_GC1211_R6(286, 0) = CType(My.Forms.frmGovernor.udGenUnloadFact.Value * ParameterArray_GC1211_R6(286, 5), UInt16)
            ParameterArray_GC1211_R6(287, 0) = CType(My.Forms.frmGovernor.udEngSetSpeed.Value * ParameterArray_GC1211_R6(287, 5), UInt16)
            ParameterArray_GC1211_R6(288, 0) = CType(My.Forms.frmGovernor.udEngPIDKp.Value * ParameterArray_GC1211_R6(288, 5), UInt16)
            ParameterArray_GC1211_R6(289, 0) = CType(My.Forms.frmGovernor.udEngPIDKi.Value * ParameterArray_GC1211_R6(289, 5), UInt16)
            ParameterArray_GC1211_R6(290, 0) = CType(My.Forms.frmGovernor.udEngPIDKd.Value * ParameterArray_GC1211_R6(290, 5), UInt16)
            ParameterArray_GC1211_R6(291, 0) = CType(My.Forms.frmGovernor.udEngDither.Value * ParameterArray_GC1211_R6(291, 5), UInt16)
            ParameterArray_GC1211_R6(292, 0) = CType(My.Forms.frmGovernor.udEngGSTrigger.Value * ParameterArray_GC1211_R6(292, 5), UInt16)
            ParameterArray_GC1211_R6(293, 0) = CType(My.Forms.frmGovernor.udEngLoadFact.Value * ParameterArray_GC1211_R6(293, 5), UInt16)
            ParameterArray_GC1211_R6(294, 0) = CType(My.Forms.frmGovernor.udEngUnloadFact.Value * ParameterArray_GC1211_R6(294, 5), UInt16)

            'Module Configuration ------------------------------------
            Dim engineSerialNumber As String = StringPadding(My.Forms.frmModule.tbEngineSerNum.Text, 12)
            For i As Integer = 0 To 11
                ' Convert.ToInt16 on a Char stores its UTF-16 code, for example 'A' gives 65. A
                ' character with a code above 32767 overflows and gives False.
                ParameterArray_GC1211_R6(301 + i, 0) = Convert.ToInt16(engineSerialNumber.ElementAt(i))
            Next

            ' Each phone field stores its first ten characters as single digits, one per row:
            ' server in rows 313–322, dealer in 323–332 and owner in 333–342. Val on a character
            ' gives the digit ('7' gives 7) and 0 for anything that is not a digit. Text shorter
            ' than ten characters makes ElementAt throw, so the function returns False.
            For i As Integer = 0 To 9
                ParameterArray_GC1211_R6(313 + i, 0) = Val(My.Forms.frmModule.mtServerPh.Text.ElementAt(i))
            Next

            For i As Integer = 0 To 9
                ParameterArray_GC1211_R6(323 + i, 0) = Val(My.Forms.frmModule.mtDealerPh.Text.ElementAt(i))
            Next

            For i As Integer = 0 To 9
                ParameterArray_GC1211_R6(333 + i, 0) = Val(My.Forms.frmModule.mtOwnerPh.Text.ElementAt(i))
            Next

            'Concatenate strings for auxillary inputs
            Dim StringCounter As UInt16
            ' All ten buffers are reset to 20 spaces first, so each call starts from blank text
            ' and a shorter name never keeps leftover characters from the previous call.
            For StringCounter = 0 To 9
                Aux_Inputs_Strings(StringCounter) = "                    "
            Next

            ' The start column is NumberOfAuxiliaryStings minus half the buffer length (20 / 2 =
            ' 10). Remove then takes out as many spaces as the name has, and Insert puts the name
            ' in their place, so the buffer stays 20 characters long. For example, with a start of
            ' 5 the name "PUMP" occupies columns 5–8. If the start plus the name length is more
            ' than 20, Remove throws and the function returns False.
            Dim SpaceID As Integer
            'Aux input DIA
            SpaceID = Aux_Inputs_Strings(0).ToString.Length / 2
            SpaceID = NumberOfAuxiliaryStings - SpaceID
            ' Removing exactly the name's length before the Insert is what keeps the buffer at its
            ' fixed width.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(SpaceID, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(SpaceID, DigitalInputs.tbDIAName.Text)

            'Aux input DIB
            SpaceID = Aux_Inputs_Strings(1).ToString.Length / 2
            SpaceID = NumberOfAuxiliaryStings - SpaceID
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(SpaceID, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(SpaceID, DigitalInputs.tbDIBName.Text)

            'Aux input DIC
            SpaceID = Aux_Inputs_Strings(2).ToString.Length / 2
            SpaceID = NumberOfAuxiliaryStings - SpaceID
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(SpaceID, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(SpaceID, DigitalInputs.tbDICName.Text)
            'Aux input DID
            SpaceID = Aux_Inputs_Strings(3).ToString.Length / 2
            SpaceID = NumberOfAuxiliaryStings - SpaceID
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(SpaceID, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(SpaceID, DigitalInputs.tbDIDName.Text)
            'Aux input DIE
            SpaceID = Aux_Inputs_Strings(4).ToString.Length / 2
            SpaceID = NumberOfAuxiliaryStings - SpaceID
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(SpaceID, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(SpaceID, DigitalInputs.tbDIEName.Text)
            'Aux input DIF
            SpaceID = Aux_Inputs_Strings(5).ToString.Length / 2
            SpaceID = NumberOfAuxiliaryStings - SpaceID
            ' Slots 5–8 take their names from text boxes on the InputSensorCalib page instead of
            ' DigitalInputs.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(SpaceID, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(SpaceID, InputSensorCalib.tbDIFName.Text)
            'Aux input DIG
            SpaceID = Aux_Inputs_Strings(6).ToString.Length / 2
            SpaceID = NumberOfAuxiliaryStings - SpaceID
            ' Slot 6 is named from the engine temperature digital-use text box.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(SpaceID, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(SpaceID, InputSensorCalib.tbEngTempDIName.Text)
            'Aux input DIH
            SpaceID = Aux_Inputs_Strings(7).ToString.Length / 2
            SpaceID = NumberOfAuxiliaryStings - SpaceID
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(SpaceID, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(SpaceID, InputSensorCalib.tbDIHName.Text)
            'Aux input DIO
            SpaceID = Aux_Inputs_Strings(8).ToString.Length / 2
            SpaceID = NumberOfAuxiliaryStings - SpaceID
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(SpaceID, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(SpaceID, InputSensorCalib.tbDIOName.Text)

            ' Slot 9 holds the profile ID from the module form, placed in the same way as the
            ' input names.
            SpaceID = Aux_Inputs_Strings(9).ToString.Length / 2
            SpaceID = NumberOfAuxiliaryStings - SpaceID
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(SpaceID, My.Forms.frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(SpaceID, My.Forms.frmModule.tbProfileId.Text)

            ' This is reached only when every step above completed, so True means all rows and all
            ' ten buffers were written in this call.
            Return True
        Catch ex As Exception
            ' A missing selection, unparsable text, an overflowing conversion or a string that is
            ' too short all end here. The exception is discarded, so the caller only sees False
            ' and cannot tell which step failed.
            Return False
        End Try

    End Function
End Module
