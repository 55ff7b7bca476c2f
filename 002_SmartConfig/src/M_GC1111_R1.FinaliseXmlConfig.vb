' Copies the settings on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one value per fixed row index from 0 to 294, and reports success as a
' Boolean. It reads the forms in one pass: module, sensor calibration, digital inputs, outputs,
' timers, generator, mains, engine and maintenance. Numeric entries are multiplied by the column-5
' factor that ParameterArray_GC1111_R1 holds for the target row and narrowed to 16-bit integers.
' Combo boxes give their index, check boxes their state, and text fields become character codes or
' fixed-width labels built in the shared Aux_Inputs_Strings array. The forms must already hold
' valid selections and text, because the first failing conversion ends the pass.
Imports System.Data.OleDb
Imports System.Reflection

Partial Module M_GC1111_R1

    ''' <summary>
    ''' All writes sit inside one Try, so the first bad entry stops the function and it returns
    ''' False. Rows assigned before that point keep their new values because nothing is restored, so
    ''' callers must treat False as an incomplete dataset rather than an unchanged one.
    ''' </summary>
    Function FinaliseXmlConfig_GC1111R1() As Boolean
        'This function is used to write the resultant data to the embedded data file
        'returns True if the operation was successful and false if not
        Try
            'Rowindex 0= variable name (hidden)
            '         1= string description row visible in the view
            '         2= unused now
            '         3= resulting value
            'Save GC settings to the dataset
            'Module profile
            '-----------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 1 'Profile_ID
            ' SelectedIndex is stored as is, so a combo box with no selection writes -1 and the
            ' stored code depends on the order of items in the list; reordering a list's items
            ' changes the meaning of values already saved.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = frmModule.cbPowerOnMode.SelectedIndex 'PowerOn_Mode 
            ' Convert.ToUInt16 on a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate, so a three-state box could store 2 here.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState) 'PowerOn_LampTestEN
            ' Row 3 is written as the constant 0 whatever the forms show.
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = 0 'RemovedUnusedComItemGoingToSpare
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState) 'DeepSleep_EN
            ' CType to Int16 rounds a fractional up/down value to the nearest integer, and a value
            ' outside -32768 to 32767 throws OverflowException, which the Catch turns into False.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = CType(frmModule.udContrast.Value, Int16) 'GP_Contrast
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = frmModule.cbCommMode.SelectedIndex 'type of communication
            ' Val reads the leading numeric part of the text and returns 0 when there is none, so
            ' a blank or non-numeric slave address stores 0 instead of failing.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Val(frmModule.udMBSlave.Text) 'MB_Slave_Address
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = frmModule.cbMBBaudrate.SelectedIndex 'MB_Speed

            ' Action combo boxes store their position in the list, with -1 when nothing is
            ' selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = InputSensorCalib.cbLowAction.SelectedIndex 'LOP_Action

            ' Scaled pattern used throughout: control value times the row's column-5 factor, then
            ' CType to UInt16, which rounds to nearest with ties to even. For example, 1.5 with a
            ' factor of 10 stores 15, and 0.25 with a factor of 10 gives 2.5, which stores 2. A
            ' negative result or one above 65535 throws OverflowException and the function returns
            ' False.
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = CType(InputSensorCalib.udLowThres.Value * ParameterArray_GC1111_R1(11, 5), UInt16) 'LOP_Thres

            ' Enable flags use the same CheckState conversion as the module check boxes, giving 0,
            ' 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState) 'DisOil_Alarm_EN

            ' Temperature action is stored as the list position of the selected item.
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = InputSensorCalib.cbTempAction.SelectedIndex 'HEC_Action

            ' Threshold scaled with the factor of row 14, its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = CType(InputSensorCalib.udTempThres.Value * ParameterArray_GC1111_R1(14, 5), UInt16) 'HEC_Thres


            ' Each enable flag sits next to the threshold row that it controls in this block.
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState) 'Hwt_Circuit_Fault_EN

            ' Rows 16 to 22 hold the fuel settings: shutdown flag and threshold, warning flag and
            ' threshold, capacity, then theft flag and threshold. Every numeric value is scaled by
            ' its own row factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState) 'FLS_Shutdown_EN
            '17 FLS_Shutdown_THRES
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) =
                CType(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC1111_R1(17, 5), UInt16)
            '18 FLS_Wr_EN
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState) 'FLS_Wr_EN
            '19 FLS_Wr_THRES
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) =
                CType(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC1111_R1(19, 5), UInt16)
            '20 FLS_Capacity
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) =
                CType(InputSensorCalib.udFuelCap.Value * ParameterArray_GC1111_R1(20, 5), UInt16)

            ' Theft flag stored as 0, 1 or 2 from its CheckState.
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState) 'Fuel_Theft_Alarm_EN

            ' Theft threshold uses the factor of row 22, its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) =
                CType(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC1111_R1(22, 5), UInt16) 'Fuel_Theft

            ' Rows 23 to 25 hold the S3 settings in the order action, threshold, alarm flag.
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = InputSensorCalib.cbS3LOPAction.SelectedIndex 'S3LOP_Action

            ' This threshold is scaled by the factor of row 11 rather than row 24, so it is
            ' converted exactly like the LOP threshold; changing row 11's factor changes both.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) =
                CType(InputSensorCalib.udS3LOPThreshold.Value * ParameterArray_GC1111_R1(11, 5), UInt16) 'S3LOP_THRES

            ' Alarm flag stored from its CheckState.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurCktAlarm.CheckState) 'LOPCurCkt_Alarm_EN

            ' Digital inputs A to E each take five consecutive rows, starting at 26, 31, 36, 41
            ' and 46: source, polarity, priority, activation and delay. The source row passes the
            ' selected item's text and 41 to GetIntegerFromString. If no item is selected,
            ' SelectedItem is Nothing and ToString throws, which ends the function with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 41) 'digital input A source configuration
            ' Polarity, priority and activation are stored as list positions, so -1 is written
            ' when nothing is chosen.
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex 'D_Input_A_Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex 'D_Input_A_Priority

            ' Activation index for input A.
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex 'D_Input_A_Activation
            ' Delay scaled by the factor of row 30; each later input's delay uses the factor of
            ' its own delay row (35, 40, 45, 50).
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) =
                 CType(DigitalInputs.udDIADelay.Value * ParameterArray_GC1111_R1(30, 5), UInt16) 'D_Input_A_Delay

            ' Input B block starts at row 31, five rows after A's.
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 41)
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex 'D_Input_B_Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex 'D_Input_B_Priority

            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex 'D_Input_B_Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) =
                 CType(DigitalInputs.udDIBDelay.Value * ParameterArray_GC1111_R1(35, 5), UInt16) 'D_Input_B_Delay

            ' Input C block starts at row 36.
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 41)
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex 'D_Input_C_Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICAction.SelectedIndex 'D_Input_C_Priority

            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex 'D_Input_C_Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) =
                 CType(DigitalInputs.udDICDelay.Value * ParameterArray_GC1111_R1(40, 5), UInt16) 'D_Input_C_Delay

            ' Input D block starts at row 41.
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 41)
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex 'D_Input_D_Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex 'D_Input_D_Priority

            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex 'D_Input_D_Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) =
                 CType(DigitalInputs.udDIDDelay.Value * ParameterArray_GC1111_R1(45, 5), UInt16) 'D_Input_D_Delay

            ' Input E block starts at row 46.
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 41)
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex 'D_Input_E_Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex 'D_Input_E_Priority

            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex 'D_Input_E_Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) =
                 CType(DigitalInputs.udDIEDelay.Value * ParameterArray_GC1111_R1(50, 5), UInt16) 'D_Input_E_Delay

            ' Rows 51 to 68 hold three sensor-linked inputs of six rows each, starting at 51, 57
            ' and 63. Each block has an analog source index followed by the same five
            ' digital-input rows as the inputs above.
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex 'Analog_LOP_Res_Source
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 41)
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex  'LOP_Resistive_DI_Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex 'LOP_Resistive_DI_Priority
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex 'LOP_Resistive_DI_Activation
            ' Delay scaled with the factor of row 56, its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) =
                 CType(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC1111_R1(56, 5), UInt16) 'LOP_Resistive_DI_Delay

            ' Second six-row block, for engine temperature, starts at row 57.
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex 'Analog_HWT_Source
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 41)
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex  'Engine_Temp_DI_Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex 'Engine_Temp_DI_Priority
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex 'Engine_Temp_DI_Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) =
                 CType(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC1111_R1(62, 5), UInt16) 'Engine_Temp_DI_Delay

            ' Third six-row block starts at row 63; its digital part comes from the DIH controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 41)
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) =
                 CType(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC1111_R1(68, 5), UInt16)

            ' Row 69 stores a single selection index between the DIH and DIO blocks.
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex

            ' Rows 70 to 74 repeat the five digital-input rows for the DIO controls, without an
            ' analog source row in front.
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 41)
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = InputSensorCalib.cbDIOActivation.SelectedIndex 'D_Input_O_Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) =
                CType(InputSensorCalib.udDIODelay.Value * ParameterArray_GC1111_R1(74, 5), UInt16)


            ' Each pass writes one point of four ten-point curves as adjacent x,y rows. The curves
            ' occupy rows 75–94, 95–114, 115–134 and 135–154. For example, x = 3 writes rows
            ' 81–82, 101–102, 121–122 and 141–142.
            For x As Integer = 0 To 9
                ' Int32.Parse throws FormatException on empty or non-numeric text, and a negative
                ' result fails the UInt16 narrowing. Either case ends the function with False, so
                ' all ten boxes must hold non-negative whole numbers.
                frmMain.FileSavingDataSet.Tables(0).Rows(75 + (2 * x)).Item(3) = CType(Int32.Parse(InputSensorCalib.tbLOPx(x).Text), UInt16) 'LOP_x_value
                ' All ten y points of this curve use the single factor of row 76, not the factor
                ' of their own rows.
                frmMain.FileSavingDataSet.Tables(0).Rows(76 + (2 * x)).Item(3) =
                    CType(Double.Parse(InputSensorCalib.tbLOPy(x).Text) * ParameterArray_GC1111_R1(76, 5), UInt16) 'LOP_y_value

                ' Engine temperature x values are stored unscaled, like the LOP x values.
                frmMain.FileSavingDataSet.Tables(0).Rows(95 + (2 * x)).Item(3) = CType(Int32.Parse(InputSensorCalib.tbETx(x).Text), UInt16) 'Engine_Temp_x_value
                ' The y values here are narrowed to Int16 rather than UInt16, so negative
                ' temperatures are accepted within -32768 to 32767 after scaling by row 96's
                ' factor.
                frmMain.FileSavingDataSet.Tables(0).Rows(96 + (2 * x)).Item(3) =
                    CType(Double.Parse(InputSensorCalib.tbETy(x).Text) * ParameterArray_GC1111_R1(96, 5), Int16) 'Engine_Temp_y_value

                ' FLS x values are stored unscaled; the y values use row 116's factor for all ten
                ' points.
                frmMain.FileSavingDataSet.Tables(0).Rows(115 + (2 * x)).Item(3) = CType(Int32.Parse(InputSensorCalib.tbFLSx(x).Text), UInt16) 'FLS_x_value
                frmMain.FileSavingDataSet.Tables(0).Rows(116 + (2 * x)).Item(3) = CType((Double.Parse(InputSensorCalib.tbFLSy(x).Text) * ParameterArray_GC1111_R1(116, 5)), UInt16) 'FLS_y_value

                ' Both coordinates of this curve are parsed as Double and scaled, x with row 135's
                ' factor and y with row 136's factor. Fractional x entries are therefore accepted
                ' here, unlike in the three curves above.
                frmMain.FileSavingDataSet.Tables(0).Rows(135 + (2 * x)).Item(3) = CType(Double.Parse(InputSensorCalib.tbLOPCurrx(x).Text) * ParameterArray_GC1111_R1(135, 5), UInt16) 'LOP_Curr_x_value
                frmMain.FileSavingDataSet.Tables(0).Rows(136 + (2 * x)).Item(3) = CType(Double.Parse(InputSensorCalib.tbLOPCurry(x).Text) * ParameterArray_GC1111_R1(136, 5), UInt16) 'LOP_Curr_y_value
            Next

            ' Rows 155 to 159 hold the S4 digital input, in the order source, polarity, action and
            ' two delay-derived rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 41)
            frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex

            ' Scaled with the factor of row 158.
            frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) =
                CType(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC1111_R1(158, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) =
                CType(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC1111_R1(159, 5), UInt16)

            ' Outputs A to F occupy rows 160 to 171 as source and polarity pairs. Both are read as
            ' item text through GetIntegerFromString, with 136 for sources and 167 for polarities,
            ' so an unselected output throws and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 136)
            frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 136)
            frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 136)
            frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 136)
            frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 136)
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 136)
            frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timer rows 172 to 186 each multiply the up/down value by the factor of the same row.
            ' For example, with a factor of 10, a value of 2.5 would store 25.
            frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) = CType(frmTimers.udCrankTime.Value * ParameterArray_GC1111_R1(172, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = CType(frmTimers.udCrankRest.Value * ParameterArray_GC1111_R1(173, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = CType(frmTimers.udMonOn.Value * ParameterArray_GC1111_R1(174, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = CType(frmTimers.udMainsTrans.Value * ParameterArray_GC1111_R1(175, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = CType(frmTimers.udGenTrans.Value * ParameterArray_GC1111_R1(176, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = CType(frmTimers.udWarmUpDelay.Value * ParameterArray_GC1111_R1(177, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = CType(frmTimers.udStartDelay.Value * ParameterArray_GC1111_R1(178, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = CType(frmTimers.udReturnDelay.Value * ParameterArray_GC1111_R1(179, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = CType(frmTimers.udCoolTime.Value * ParameterArray_GC1111_R1(180, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = CType(frmTimers.udFailStop.Value * ParameterArray_GC1111_R1(181, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = CType(frmTimers.udStopSol.Value * ParameterArray_GC1111_R1(182, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = CType(frmTimers.udTransTime.Value * ParameterArray_GC1111_R1(183, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = CType(frmTimers.udPowerSave.Value * ParameterArray_GC1111_R1(184, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = CType(frmTimers.udPageDisplay.Value * ParameterArray_GC1111_R1(185, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = CType(frmTimers.udDeepSleep.Value * ParameterArray_GC1111_R1(186, 5), UInt16)

            'frmGenerator
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = 1
            ' Row 187 is written only when exactly one of the two radio buttons is checked. If
            ' both are checked or both are clear, neither condition holds and the row keeps
            ' whatever value it already had.
            If frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = 0

            ' Pole count and AC system are stored as list positions.
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = frmGenerator.cbACSys.SelectedIndex
            ' Load voltage and frequency are scaled by their own row factors.
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = CType(frmGenerator.udLoadVolt.Value * ParameterArray_GC1111_R1(190, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = CType(frmGenerator.udLoadFreq.Value * ParameterArray_GC1111_R1(191, 5), UInt16)
            ' Rows 192 to 209 mostly alternate an enable flag with its scaled threshold; row 193
            ' is a phase rotation action index.
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = CType(frmGenerator.udUVShutTh.Value * ParameterArray_GC1111_R1(195, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = CType(frmGenerator.udUVWarTh.Value * ParameterArray_GC1111_R1(197, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = CType(frmGenerator.udOVShutTh.Value * ParameterArray_GC1111_R1(199, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = CType(frmGenerator.udOVWarTh.Value * ParameterArray_GC1111_R1(201, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = CType(frmGenerator.udUFShutTh.Value * ParameterArray_GC1111_R1(203, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = CType(frmGenerator.udUFWarTh.Value * ParameterArray_GC1111_R1(205, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = CType(frmGenerator.udOFShutTh.Value * ParameterArray_GC1111_R1(207, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = CType(frmGenerator.udOFWarTh.Value * ParameterArray_GC1111_R1(209, 5), UInt16)
            ' Rows 210 and 211 store scaled values with no enable flag.
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = CType(frmGenerator.udCTPri.Value * ParameterArray_GC1111_R1(210, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = CType(frmGenerator.udFLRate.Value * ParameterArray_GC1111_R1(211, 5), UInt16)
            ' Row 214 is written before rows 212 and 213. Each statement targets a distinct row,
            ' so the order of these writes does not change the result.
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = CType(frmGenerator.udOCTh.Value * ParameterArray_GC1111_R1(212, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = CType(frmGenerator.udOCDelay.Value * ParameterArray_GC1111_R1(213, 5), UInt16)
            ' Rows 215 to 217 hold the load unbalance action index, its scaled threshold and its
            ' scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = frmGenerator.cbLoadUnbalAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = CType(frmGenerator.udLoadUnbalTh.Value * ParameterArray_GC1111_R1(216, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = CType(frmGenerator.udLoadUnbalDelay.Value * ParameterArray_GC1111_R1(217, 5), UInt16)
            ' Row 218 holds a scaled rating.
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = CType(frmGenerator.udGenRate.Value * ParameterArray_GC1111_R1(218, 5), UInt16)

            ' As with row 214, the action for row 221 is written before its threshold and delay in
            ' rows 219 and 220.
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = CType(frmGenerator.udLoadMonTh.Value * ParameterArray_GC1111_R1(219, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = CType(frmGenerator.udOLDelay.Value * ParameterArray_GC1111_R1(220, 5), UInt16)

            'frmMains
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Row 223's enable flag is written before row 222's system index; both rows are
            ' distinct, so the order is harmless.
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            ' Although named with a cb prefix, this control is read through CheckState, like the
            ' check boxes.
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            ' Rows 226 to 237 hold four protection groups of three rows each: enable flag, trip
            ' value and return value.
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = CType(frmMains.udUVTrip.Value * ParameterArray_GC1111_R1(228, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = CType(frmMains.udUVReturn.Value * ParameterArray_GC1111_R1(227, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = CType(frmMains.udOVTrip.Value * ParameterArray_GC1111_R1(231, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = CType(frmMains.udOVReturn.Value * ParameterArray_GC1111_R1(230, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = CType(frmMains.udUFTrip.Value * ParameterArray_GC1111_R1(234, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = CType(frmMains.udUFReturn.Value * ParameterArray_GC1111_R1(233, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = CType(frmMains.udOFTrip.Value * ParameterArray_GC1111_R1(237, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = CType(frmMains.udOFReturn.Value * ParameterArray_GC1111_R1(236, 5), UInt16)

            'frmEngine
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = CType(frmEngine.udStartAttempts.Value * ParameterArray_GC1111_R1(238, 5), UInt16)
            ' Engine rows 238 to 265 mix flags, list indexes and scaled values. Each scaled value
            ' uses its own row's factor, including the start attempts count in row 238.
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = CType(frmEngine.udDisOilTh.Value * ParameterArray_GC1111_R1(240, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = CType(frmEngine.udPresTranTime.Value * ParameterArray_GC1111_R1(243, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = CType(frmEngine.udDisFreq.Value * ParameterArray_GC1111_R1(244, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = CType(frmEngine.udDisSpeed.Value * ParameterArray_GC1111_R1(245, 5), UInt16)
            ' Speed source is stored as a list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            ' Tooth count is multiplied by row 247's factor like the other scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = CType(frmEngine.udTeeth.Value * ParameterArray_GC1111_R1(247, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = CType(frmEngine.udWpointFreq.Value * ParameterArray_GC1111_R1(248, 5), UInt16)
            ' Row 249's flag is followed by scaled threshold and delay rows; the over-speed pair
            ' in rows 252 and 253 has no flag row here.
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = CType(frmEngine.udUSShutTh.Value * ParameterArray_GC1111_R1(250, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = CType(frmEngine.udUSShutDelay.Value * ParameterArray_GC1111_R1(251, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = CType(frmEngine.udOSShutTh.Value * ParameterArray_GC1111_R1(252, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = CType(frmEngine.udOSShutDelay.Value * ParameterArray_GC1111_R1(253, 5), UInt16)
            ' Battery and charge alternator settings form three triples of action index, scaled
            ' threshold and scaled delay, at rows 254, 257 and 260.
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = CType(frmEngine.udLowBatTh.Value * ParameterArray_GC1111_R1(255, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = CType(frmEngine.udLowBatDelay.Value * ParameterArray_GC1111_R1(256, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = CType(frmEngine.udHighBatTh.Value * ParameterArray_GC1111_R1(258, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = CType(frmEngine.udHighBatDelay.Value * ParameterArray_GC1111_R1(259, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = CType(frmEngine.udCAFailTh.Value * ParameterArray_GC1111_R1(261, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = CType(frmEngine.udCADelay.Value * ParameterArray_GC1111_R1(262, 5), UInt16)
            ' Rows 263 to 265 hold a scaled time, a flag and a scaled temperature.
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = CType(frmEngine.udPHTime.Value * ParameterArray_GC1111_R1(263, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = CType(frmEngine.udPHTemp.Value * ParameterArray_GC1111_R1(265, 5), UInt16)

            'frmMaintenance
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = frmMaintenance.cbOilAction.SelectedIndex
            ' Maintenance rows 266 to 271 alternate an action index with its scaled interval, for
            ' three filters.
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = CType(frmMaintenance.udOilFilter.Value * ParameterArray_GC1111_R1(267, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = frmMaintenance.cbAirAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = CType(frmMaintenance.udAirFilter.Value * ParameterArray_GC1111_R1(269, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = frmMaintenance.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = CType(frmMaintenance.udFuelFilter.Value * ParameterArray_GC1111_R1(271, 5), UInt16)
            'engine serial number
            Dim engineSerialNumber As String = StringPadding(frmModule.tbEngineSerNum.Text, 12)
            ' Rows 272 to 283 receive one character code each from Asc, which gives the code in
            ' the current code page. ElementAt(K) with K up to 11 needs the string returned by
            ' StringPadding to be at least 12 characters long; a shorter one throws and the
            ' function returns False.
            For K As Integer = 0 To 11
                frmMain.FileSavingDataSet.Tables(0).Rows(272 + K).Item(3) = Asc(engineSerialNumber.ElementAt(K))
            Next

            ' The ten shared label entries are reset to the blank template before each name is
            ' overlaid, so text from an earlier save cannot remain in the entries.
            For i As UInt16 = 0 To 9
                Aux_Inputs_Strings(i) = "                    "
            Next

            'note, the spaces in the strings below are needed.
            'input A label
            Dim intx As Int32 = CType(Aux_Inputs_Strings(0).ToString.Length / 2, Int32)
            ' The start column is NumberOfAuxiliaryStings minus half the blank's length; for a
            ' 20-character blank, Length / 2 is 10.
            intx = NumberOfAuxiliaryStings - intx
            ' Remove deletes exactly as many blank characters as the name has, and Insert then
            ' puts the name in their place, so the entry keeps its original length. If intx is
            ' negative, or intx plus the name length exceeds the blank's length, Remove throws
            ' ArgumentOutOfRangeException and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(intx, DigitalInputs.tbDIAName.Text.Length)
            ' Worked case: with intx at 8 and the name PUMP, characters 8 to 11 become PUMP and
            ' the entry still has its original length.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(intx, DigitalInputs.tbDIAName.Text)

            'input B label
            intx = CType(Aux_Inputs_Strings(1).ToString.Length / 2, Int32)
            ' Every label slot recomputes intx from its own blank, so each name starts at the same
            ' column.
            intx = NumberOfAuxiliaryStings - intx
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(intx, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(intx, DigitalInputs.tbDIBName.Text)

            'input C label
            intx = CType(Aux_Inputs_Strings(2).ToString.Length / 2, Int32)
            intx = NumberOfAuxiliaryStings - intx
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(intx, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(intx, DigitalInputs.tbDICName.Text)

            'input D label
            intx = CType(Aux_Inputs_Strings(3).ToString.Length / 2, Int32)
            intx = NumberOfAuxiliaryStings - intx
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(intx, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(intx, DigitalInputs.tbDIDName.Text)

            'input E label
            intx = CType(Aux_Inputs_Strings(4).ToString.Length / 2, Int32)
            intx = NumberOfAuxiliaryStings - intx
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(intx, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(intx, DigitalInputs.tbDIEName.Text)

            'input F label
            intx = CType(Aux_Inputs_Strings(5).ToString.Length / 2, Int32)
            intx = NumberOfAuxiliaryStings - intx
            ' Slots 5 to 8 take their names from InputSensorCalib text boxes instead of
            ' DigitalInputs.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(intx, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(intx, InputSensorCalib.tbDIFName.Text)

            'input G label -engine temp digital input label
            intx = CType(Aux_Inputs_Strings(6).ToString.Length / 2, Int32)
            intx = NumberOfAuxiliaryStings - intx
            ' Slot 6 holds the engine temperature digital input name, padded the same way as the
            ' others.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(intx, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(intx, InputSensorCalib.tbEngTempDIName.Text)

            'input H label
            intx = CType(Aux_Inputs_Strings(7).ToString.Length / 2, Int32)
            intx = NumberOfAuxiliaryStings - intx
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(intx, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(intx, InputSensorCalib.tbDIHName.Text)

            'input I label
            intx = CType(Aux_Inputs_Strings(8).ToString.Length / 2, Int32)
            intx = NumberOfAuxiliaryStings - intx
            ' Slot 8 takes the DIO input's name.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(intx, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(intx, InputSensorCalib.tbDIOName.Text)

            'profile ID label
            intx = CType(Aux_Inputs_Strings(9).ToString.Length / 2, Int32)
            intx = NumberOfAuxiliaryStings - intx
            ' Slot 9 holds the profile ID text rather than an input name, overlaid with the same
            ' Remove and Insert steps, so a profile ID longer than the blank space throws.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(intx, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(intx, frmModule.tbProfileId.Text)

            ' Rows 285 to 294 receive the ten padded strings, so column 3 holds text in these rows
            ' while earlier rows hold numbers. Row 284 is not written by this function.
            For i As UInt16 = 0 To 9
                frmMain.FileSavingDataSet.Tables(0).Rows(283 + 2 + i).Item(3) = Aux_Inputs_Strings(i)
            Next


        Catch ex As Exception
            ' Any exception from parsing, overflow, a missing selection or a label that does not
            ' fit is discarded here. No row is restored and no message is shown.
            Return False
        End Try
        ' Reached only after every assignment in the Try block has completed.
        Return True
    End Function



End Module
