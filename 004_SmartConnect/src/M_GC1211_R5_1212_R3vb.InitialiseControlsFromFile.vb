' Fills the controller's configuration screens from parameter data already held in shared storage.
' Each value comes from one of three sources: the numeric table
' ParameterArray_GC1211_R5_GC1212_R3, the first table of frmMain.DataSet_string, or the
' Aux_Inputs_Strings array. Combo boxes get the text that GetStringFromInteger returns for a
' stored code, and its second argument picks the list. Numeric boxes get the raw value in column 0
' divided by the column-5 entry of the same row, while check boxes take the raw number as a
' CheckState. The work ends with a few visibility and layout changes for this model and then the
' input names, all inside one Try that returns False on the first failure.
Partial Module M_GC1211_R5_1212_R3vb
    ''' <summary>
    ''' Returns True only when every control assignment below finishes without an exception. The
    ''' parameter array, the string data table and Aux_Inputs_Strings must all be filled before the
    ''' call, because this function only reads them. It writes straight into controls on Module1,
    ''' DigitalInputs, InputSensorCalib, frmOutputs, frmTimers1, frmGenerator1, frmMains,
    ''' frmEngine1, frmMaintenance and frmGovernor1. Scaled rows follow one rule: display = row(i,
    ''' 0) / row(i, 5). For example, a raw 125 with a divisor of 10 shows as 12.5. Rows without that
    ''' division, such as the delays and preheat values, are shown raw.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1212_GC1211() As Boolean
        ' One Try wraps the whole body, so the first assignment that throws stops the rest. That
        ' can be an out-of-range NumericUpDown or TrackBar value, an invalid CheckState, a
        ' non-string cell or a short array. Every control set before that point keeps its new
        ' value, and every control after it keeps its old one.
        Try
            '-----------------------------------------------
            '=========== System ============================
            '-----------------------------------------------
            '-----0 Language-------
            Module1.cbLanguage.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(0, 0), 21)
            '-----1 Control mode-------
            Module1.cbSMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(1, 0), 33)
            '-----2 Lamp test-------
            Module1.chLTest.CheckState = ParameterArray_GC1211_R5_GC1212_R3(2, 0)
            '------3 Deepsleep-------
            Module1.chDeepSleepEn.CheckState = ParameterArray_GC1211_R5_GC1212_R3(4, 0)
            '------4 Contrast-------
            Module1.udContrast.Value = ParameterArray_GC1211_R5_GC1212_R3(5, 0)
            '------5 Parameter save-------
            Module1.chPSave.CheckState = ParameterArray_GC1211_R5_GC1212_R3(6, 0)
            '------6 Engine No-------
            Module1.mtEngNo.Mask = "AAAAAAAAAAAA"
            ' The mask is twelve 'A' positions, meaning alphanumeric characters are required. Both
            ' the mask and the '#' prompt are set before Text so the loaded string is laid into
            ' those positions. Empty places show as '#', and characters the mask does not accept
            ' are not kept.
            Module1.mtEngNo.PromptChar = "#"c
            ' The engine number comes from column 3 of row 8 in the first table of DataSet_string.
            ' The phone numbers below use rows 9 to 11 of the same column. A DBNull cell cannot be
            ' cast to String, so it throws and makes the function return False.
            Module1.mtEngNo.Text = CType(frmMain.DataSet_string.Tables(0).Rows(8)(3), String)
            '------7 Server phone no-------
            Module1.mtServerPh.Text = CType(frmMain.DataSet_string.Tables(0).Rows(9)(3), String)
            '------8 Dealer phone no-------
            Module1.mtDealerPh.Text = CType(frmMain.DataSet_string.Tables(0).Rows(10)(3), String)
            '------9 Owner phone no-------
            Module1.mtOwnerPh.Text = CType(frmMain.DataSet_string.Tables(0).Rows(11)(3), String)
            '------10 Comm mode-------
            Module1.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(7, 0), 39)
            '------11 Modbus slave ID-------
            Module1.tbMBSlave.Text = ParameterArray_GC1211_R5_GC1212_R3(8, 0).ToString
            '------12 Modbus baudrate-------
            Module1.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(9, 0), 40)
            '-----------------------------------------------
            '=========== Digital inputs======================
            '-----------------------------------------------
            '-----1 DI A Source-------
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(24, 0), 2)
            '-----2 DI A Polarity-------
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(25, 0), 29)
            '-----3 DI A Action-------
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(26, 0), 24)
            '-----4 DI A Activation-------
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(27, 0), 6)
            '-----5 DI A Delay-------
            DigitalInputs.udDIADelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(28, 0))
            '-----6 DI B Source-------
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(29, 0), 2)
            '-----7 DI B Polarity-------
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(30, 0), 29)
            '-----8 DI B Action-------
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(31, 0), 24)
            '-----9 DI B Activation-------
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(32, 0), 6)
            '-----10 DI B Delay-------
            DigitalInputs.udDIBDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(33, 0))
            '-----11 DI C Source-------
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(34, 0), 2)
            '-----12 DI C Polarity-------
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(35, 0), 29)
            '-----13 DI C Action-------
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(36, 0), 24)
            '-----14 DI C Activation-------
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(37, 0), 6)
            '-----15 DI C Delay-------
            DigitalInputs.udDICDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(38, 0))
            '-----16 DI D Source-------
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(39, 0), 2)
            '-----17 DI D Polarity-------
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(40, 0), 29)
            '-----18 DI D Action-------
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(41, 0), 24)
            '-----19 DI D Activation-------
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(42, 0), 6)
            '-----20 DI D Delay-------
            DigitalInputs.udDIDDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(43, 0))
            '-----21 DI E Source-------
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(44, 0), 2)
            '-----22 DI E Polarity-------
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(45, 0), 29)
            '-----23 DI E Action-------
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(46, 0), 24)
            '-----24 DI E Activation-------
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(47, 0), 6)
            '-----25 DI E Delay-------
            DigitalInputs.udDIEDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(48, 0))
            '-----------------------------------------------
            '========== Input & Sensors ====================
            '-----------------------------------------------
            '-----1 LOP Source-------
            InputSensorCalib.cbAnaLOPSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(49, 0), 7)
            '-----2 ET Source-------
            InputSensorCalib.cbEngTempSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(55, 0), 8)
            '-----3 FL Source-------
            InputSensorCalib.cbAnaFLSSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(61, 0), 9)
            '-----4 LOP xy-------
            '-----5 ET xy-------
            '-----6 FL xy-------
            For i As Integer = 0 To 9 Step 1
                ' Calibration points are stored as interleaved x/y pairs, ten per curve. The
                ' oil-pressure curve uses indices 67 to 86, with x at 67 + 2i. For example, when i
                ' = 3 the x value is at 73. Each tbLOPx, tbLOPy, tbETx, tbETy, tbFLSx and tbFLSy
                ' array needs at least ten boxes. The x value is shown unscaled.
                InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC1211_R5_GC1212_R3(67 + (2 * i), 0).ToString
                ' The y value of the same point sits one index after x, so for i = 3 it is at 74.
                ' Only y is divided by its column-5 divisor, and the quotient is turned to text
                ' with the current culture's number format.
                InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC1211_R5_GC1212_R3(68 + (2 * i), 0) / ParameterArray_GC1211_R5_GC1212_R3(68 + (2 * i), 5)).ToString
                ' The engine-temperature curve follows the oil curve directly at 87 to 106. Its x
                ' is at 87 + 2i, which is index 93 for i = 3.
                InputSensorCalib.tbETx(i).Text = ParameterArray_GC1211_R5_GC1212_R3(87 + (2 * i), 0).ToString
                ' The temperature y is at 88 + 2i, which is 94 for i = 3. It is scaled by its own
                ' row's divisor, the same way the oil y is.
                InputSensorCalib.tbETy(i).Text = (ParameterArray_GC1211_R5_GC1212_R3(88 + (2 * i), 0) / ParameterArray_GC1211_R5_GC1212_R3(88 + (2 * i), 5)).ToString
                ' The fuel-level curve takes the last block, 107 to 126. Its x is at 107 + 2i, so
                ' i = 9 reads index 125, the last x of the three curves.
                InputSensorCalib.tbFLSx(i).Text = ParameterArray_GC1211_R5_GC1212_R3(107 + (2 * i), 0).ToString
                ' The fuel-level y is at 108 + 2i, so i = 9 reads index 126, the highest
                ' calibration index used here. Its value is divided by the column-5 entry of that
                ' same row.
                InputSensorCalib.tbFLSy(i).Text = (ParameterArray_GC1211_R5_GC1212_R3(108 + (2 * i), 0) / ParameterArray_GC1211_R5_GC1212_R3(108 + (2 * i), 5)).ToString
            Next
            '-----7 Input F Source -----------------
            InputSensorCalib.cbDIFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(50, 0), 2)
            InputSensorCalib.tbDIFName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(61)(3), String)
            '-----8 Input F Polarity----------------
            InputSensorCalib.cbDIFPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(51, 0), 29)
            '-----9 Input F Action----------------
            InputSensorCalib.cbDIFAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(52, 0), 24)
            '----10 Input F Activation------------
            InputSensorCalib.cbDIFActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(53, 0), 6)
            '----11 Input F Delay------------
            InputSensorCalib.udDIFDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(54, 0))
            '----12 Input G Source-----------
            InputSensorCalib.cbDIGSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(56, 0), 2)
            InputSensorCalib.tbDIGName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(68)(3), String)
            '----13 Input G Polarity-----------
            InputSensorCalib.cbDIGPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(57, 0), 29)
            '----14 Input G Action------------
            InputSensorCalib.cbDIGAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(58, 0), 24)
            '----15 Input G Activation-------------
            InputSensorCalib.cbDIGActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(59, 0), 6)
            '----16 Input G Delay-------------
            InputSensorCalib.udDIGDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(60, 0))
            '----17 Input H Source-----------
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(62, 0), 2)
            InputSensorCalib.tbDIHName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(75)(3), String)
            '----18 Input H Polarity-----------
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(63, 0), 29)
            '----19 Input H Action------------
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(64, 0), 24)
            '----20 Input H Activation-------------
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(65, 0), 6)
            '----21 Input H Delay-------------
            InputSensorCalib.udDIHDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(66, 0))
            '----22 Low Oil Pressure -------
            InputSensorCalib.cbLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(10, 0), 23)
            ' The low oil pressure threshold is stored at index 11 and divided by its column-5
            ' divisor. The quotient must lie within the up-down's Minimum and Maximum, or the
            ' Value setter throws and the load stops.
            InputSensorCalib.udLowThres.Value = (ParameterArray_GC1211_R5_GC1212_R3(11, 0)) / ParameterArray_GC1211_R5_GC1212_R3(11, 5)
            ' The raw number is converted to CheckState, where 0 means Unchecked, 1 means Checked
            ' and 2 means Indeterminate. Any other number is rejected by the setter and lands in
            ' the Catch.
            InputSensorCalib.chOilAlarm.CheckState = ParameterArray_GC1211_R5_GC1212_R3(12, 0)
            '----23 Temp -------------------
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(13, 0), 23)
            ' The temperature threshold at index 14 uses the same raw-over-divisor scaling as the
            ' oil threshold.
            InputSensorCalib.udTempThres.Value = (ParameterArray_GC1211_R5_GC1212_R3(14, 0)) / ParameterArray_GC1211_R5_GC1212_R3(14, 5)
            ' The temperature alarm flag at index 15 follows the same 0/1/2 CheckState rule as the
            ' oil alarm.
            InputSensorCalib.chTempAlarm.CheckState = ParameterArray_GC1211_R5_GC1212_R3(15, 0)
            '-----------24 Fuel Level---------------------
            InputSensorCalib.cbRadAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(23, 0), 23)
            ' The fuel action label is hidden for this model. No value is loaded into the matching
            ' combo box.
            InputSensorCalib.lbFuelAction.Visible = False
            ' The fuel action combo box is hidden together with its label. The fuel settings
            ' instead use the shutdown and warning check boxes below.
            InputSensorCalib.cbFuelAction.Visible = False
            ' The threshold label is given fixed text because the action it would describe is
            ' hidden.
            InputSensorCalib.lbFuelThres.Text = "Threshold"
            ' The fuel shutdown enable is read from index 16, and its threshold from the next
            ' index, 17.
            InputSensorCalib.chFuelShutdown.CheckState = ParameterArray_GC1211_R5_GC1212_R3(16, 0)
            ' The shutdown threshold is at index 17, divided by its own column-5 divisor.
            InputSensorCalib.udFuelThresh.Value = (ParameterArray_GC1211_R5_GC1212_R3(17, 0)) / ParameterArray_GC1211_R5_GC1212_R3(17, 5)
            ' The fuel warning enable is at index 18, paired with the warning threshold at 19.
            InputSensorCalib.chFuelWarning.CheckState = ParameterArray_GC1211_R5_GC1212_R3(18, 0)
            ' The warning threshold is at index 19 and is scaled like the shutdown threshold.
            InputSensorCalib.udFuelWarThresh.Value = (ParameterArray_GC1211_R5_GC1212_R3(19, 0)) / ParameterArray_GC1211_R5_GC1212_R3(19, 5)
            ' The fuel capacity is at index 20 and is scaled. It must fit within the up-down's
            ' allowed range.
            InputSensorCalib.udFuelCap.Value = (ParameterArray_GC1211_R5_GC1212_R3(20, 0)) / ParameterArray_GC1211_R5_GC1212_R3(20, 5)
            ' The fuel alarm flag is at index 21. It follows the same 0/1/2 CheckState rule as the
            ' other flags.
            InputSensorCalib.chFuelAlarm.CheckState = ParameterArray_GC1211_R5_GC1212_R3(21, 0)
            ' The fuel theft threshold is at index 22, the last of the fuel block 16 to 22.
            InputSensorCalib.udFuelTheftTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(22, 0)) / ParameterArray_GC1211_R5_GC1212_R3(22, 5)
            '-----------------------------------------------
            '============== Outputs ========================
            '-----------------------------------------------
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(132, 0), 15)
            ' Each output has its source at an even index: 132 + 2k for outputs A to F, with k
            ' from 0 to 5. Output B is therefore at 134.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(134, 0), 15)
            ' Output C's source is at 136, with k = 2. All six sources use list 15.
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(136, 0), 15)
            ' Output D's source is at 138, with k = 3.
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(138, 0), 15)
            ' Output E's source is at 140, with k = 4.
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(140, 0), 15)
            ' Output F's source is at 142, with k = 5, the last output.
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(142, 0), 15)
            '----------POLARITY------------------------
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(133, 0), 30)
            ' Each polarity sits one index after its output's source, at 133 + 2k. Output B
            ' therefore reads 135, and all polarities use list 30.
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(135, 0), 30)
            ' Output C's polarity is at 137, directly after its source at 136.
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(137, 0), 30)
            ' Output D's polarity is at 139.
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(139, 0), 30)
            ' Output E's polarity is at 141.
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(141, 0), 30)
            ' Output F's polarity is at 143, which closes the output block 132 to 143.
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(143, 0), 30)
            '-----------------------------------------------
            '================ Timers =======================
            '-----------------------------------------------
            '---------- 1 Crank time-----------------
            frmTimers1.udCrankTime.Value = (ParameterArray_GC1211_R5_GC1212_R3(144, 0)) / ParameterArray_GC1211_R5_GC1212_R3(144, 5)
            '---------- 2 Crank rest-----------------
            frmTimers1.udCrankRest.Value = (ParameterArray_GC1211_R5_GC1212_R3(145, 0)) / ParameterArray_GC1211_R5_GC1212_R3(145, 5)
            '---------- 3 Fuel to crank-----------------
            frmTimers1.udMonOn.Value = (ParameterArray_GC1211_R5_GC1212_R3(146, 0)) / ParameterArray_GC1211_R5_GC1212_R3(146, 5)
            '---------- 4 Mains transfer time-----------------
            frmTimers1.udMainsTrans.Value = (ParameterArray_GC1211_R5_GC1212_R3(147, 0)) / ParameterArray_GC1211_R5_GC1212_R3(147, 5)
            '---------- 5 Generator transfer time-----------------
            frmTimers1.udGenTrans.Value = (ParameterArray_GC1211_R5_GC1212_R3(148, 0)) / ParameterArray_GC1211_R5_GC1212_R3(148, 5)
            '---------- 6 Warm up time-----------------
            frmTimers1.udWarmupDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(149, 0)) / ParameterArray_GC1211_R5_GC1212_R3(149, 5)
            '---------- 7 Load Accept Delay-----------------
            frmTimers1.udStartDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(150, 0)) / ParameterArray_GC1211_R5_GC1212_R3(150, 5)
            '---------- 8 Load Reject Delay-----------------
            frmTimers1.udReturnDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(151, 0)) / ParameterArray_GC1211_R5_GC1212_R3(151, 5)
            '---------- 9 Cooling time-----------------
            frmTimers1.udCoolTime.Value = (ParameterArray_GC1211_R5_GC1212_R3(152, 0)) / ParameterArray_GC1211_R5_GC1212_R3(152, 5)
            '---------- 10 Delay stop solenoid -----------------
            frmTimers1.udStopSol.Value = (ParameterArray_GC1211_R5_GC1212_R3(153, 0)) / ParameterArray_GC1211_R5_GC1212_R3(153, 5)
            '---------- 11 Fail to stop-----------------
            frmTimers1.udFailStop.Value = (ParameterArray_GC1211_R5_GC1212_R3(154, 0)) / ParameterArray_GC1211_R5_GC1212_R3(154, 5)
            '---------- 12 Transition time-----------------
            frmTimers1.udTransTime.Value = (ParameterArray_GC1211_R5_GC1212_R3(155, 0)) / ParameterArray_GC1211_R5_GC1212_R3(155, 5)
            '---------- 13 Power save-----------------
            frmTimers1.udPowerSave.Value = (ParameterArray_GC1211_R5_GC1212_R3(156, 0)) / ParameterArray_GC1211_R5_GC1212_R3(156, 5)
            '---------- 14 Page display-----------------
            frmTimers1.udPageDisplay.Value = (ParameterArray_GC1211_R5_GC1212_R3(157, 0)) / ParameterArray_GC1211_R5_GC1212_R3(157, 5)
            '---------- 15 Deepsleep time-----------------
            frmTimers1.udDeepSleep.Value = (ParameterArray_GC1211_R5_GC1212_R3(158, 0)) / ParameterArray_GC1211_R5_GC1212_R3(158, 5)
            '-----------------------------------------------
            '=====Generator Protection 1====================
            '-----------------------------------------------
            '--------1 Alternator fitted-----------
            frmGenerator1.rbAltFitYes.Checked = Convert.ToBoolean(ParameterArray_GC1211_R5_GC1212_R3(159, 0))
            ' Both radio buttons read the same index 159, one as a negation of the other, so
            ' exactly one ends up checked. Convert.ToBoolean treats any non-zero value as True.
            frmGenerator1.rbAltFitNo.Checked = Not Convert.ToBoolean(ParameterArray_GC1211_R5_GC1212_R3(159, 0))
            '--------2 Poles-----------
            frmGenerator1.cbPoles.SelectedItem = Convert.ToString((ParameterArray_GC1211_R5_GC1212_R3(160, 0) + 1) * 2)
            '-------3 AC system-----------
            frmGenerator1.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(161, 0), 19)
            '--------4 Generator rated freq-----------
            frmGenerator1.udLoadFreq.Value = (ParameterArray_GC1211_R5_GC1212_R3(163, 0)) / ParameterArray_GC1211_R5_GC1212_R3(163, 5)
            '--------5 Generator rated voltage-----------
            frmGenerator1.udLoadVolt.Value = (ParameterArray_GC1211_R5_GC1212_R3(162, 0)) / ParameterArray_GC1211_R5_GC1212_R3(162, 5)
            '--------6 Phase sequence-----------
            frmGenerator1.cbDGPhaseSeq.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(164, 0), 34)
            '--------7 Phase rotation action-----------
            frmGenerator1.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(165, 0), 23)
            '--------22 CT Primary value-----------
            frmGenerator1.udCTPri.Value = (ParameterArray_GC1211_R5_GC1212_R3(313, 0)) / ParameterArray_GC1211_R5_GC1212_R3(313, 5)
            '-----------------------------------------------
            '=============== Gen Current monitoring ========
            '-----------------------------------------------
            '---------12 Full load rate -----------
            frmGenerator1.udFLRate.Value = (ParameterArray_GC1211_R5_GC1212_R3(182, 0)) / ParameterArray_GC1211_R5_GC1212_R3(182, 5)
            '----------13 OCA threshold------------
            frmGenerator1.udOCTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(183, 0)) / ParameterArray_GC1211_R5_GC1212_R3(183, 5)
            '----------14 Overcurrent delay ------------
            frmGenerator1.udOCDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(184, 0)) / ParameterArray_GC1211_R5_GC1212_R3(184, 5)
            '---------15 Overload action ------------
            frmGenerator1.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(185, 0), 24)
            '--------16 Ground fault rate-------------
            frmGenerator1.udGenRate.Value = (ParameterArray_GC1211_R5_GC1212_R3(189, 0)) / ParameterArray_GC1211_R5_GC1212_R3(189, 5)
            '---------17 Generator load monitor threshold------------
            frmGenerator1.udLoadMonTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(190, 0)) / ParameterArray_GC1211_R5_GC1212_R3(190, 5)
            '-----------18 Overload delay---------------
            frmGenerator1.udOLDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(191, 0)) / ParameterArray_GC1211_R5_GC1212_R3(191, 5)
            '-----------19 Overload action----------
            frmGenerator1.cbOLAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(192, 0), 23)
            '-------24 Undervoltage Shutdown enable------------
            frmGenerator1.chUVShut.CheckState = ParameterArray_GC1211_R5_GC1212_R3(166, 0)
            '-------25 Undervoltage shutdown threshold------------
            frmGenerator1.udUVShutTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(167, 0)) / ParameterArray_GC1211_R5_GC1212_R3(167, 5)
            '-------26 Overvoltage shutdown enable------------
            frmGenerator1.chOVShut.CheckState = ParameterArray_GC1211_R5_GC1212_R3(170, 0)
            '-------27 Overvoltage shutdown threshold-------------
            frmGenerator1.udOVShutTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(171, 0)) / ParameterArray_GC1211_R5_GC1212_R3(171, 5)
            '-------28 Undervoltage warning enable---------------
            frmGenerator1.chUVWar.CheckState = ParameterArray_GC1211_R5_GC1212_R3(168, 0)
            '-------29 Undervoltage warning threshold---------------
            frmGenerator1.udUVWarTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(169, 0)) / ParameterArray_GC1211_R5_GC1212_R3(169, 5)
            '-------30 Overvoltage warning enable--------------
            frmGenerator1.chOVWar.CheckState = ParameterArray_GC1211_R5_GC1212_R3(172, 0)
            '-------31 Overvoltage warning threshold----------------
            frmGenerator1.udOVWarTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(173, 0)) / ParameterArray_GC1211_R5_GC1212_R3(173, 5)
            '-------32 Underfrequency Shutdown enable-----------
            frmGenerator1.chUFShut.CheckState = ParameterArray_GC1211_R5_GC1212_R3(174, 0)
            '-------33 Underfrequency Shutdown threshold---------
            frmGenerator1.udUFShutTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(175, 0)) / ParameterArray_GC1211_R5_GC1212_R3(175, 5)
            '-------34 Overfrequency Shutdown enable-----------
            frmGenerator1.chOFShut.CheckState = ParameterArray_GC1211_R5_GC1212_R3(178, 0)
            '-------35 Overfrequency Shutdown threshold------------
            frmGenerator1.udOFShutTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(179, 0)) / ParameterArray_GC1211_R5_GC1212_R3(179, 5)
            '-------36 Underfrequency Warning enable------------
            frmGenerator1.chUFWar.CheckState = ParameterArray_GC1211_R5_GC1212_R3(176, 0)
            '-------37 Underfrequency Warning threshold------------
            frmGenerator1.udUFWarTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(177, 0)) / ParameterArray_GC1211_R5_GC1212_R3(177, 5)
            '-------38 Overfrequency Warning en------------
            frmGenerator1.chOFWar.CheckState = ParameterArray_GC1211_R5_GC1212_R3(180, 0)
            '-------39 Overfrequency Warning Th------------
            frmGenerator1.udOFWarTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(181, 0)) / ParameterArray_GC1211_R5_GC1212_R3(181, 5)

            '--------------1212 R3------------------
            frmGenerator1.pCurrMon.Height = 320
            ' Load-unbalance controls are made visible before their values are set. The
            ' load-unbalance label is the first of them.
            frmGenerator1.lbLoadUnbalAction.Visible = True
            ' The load-unbalance threshold label is shown.
            frmGenerator1.lbLoadUnbalTh.Visible = True
            ' The load-unbalance delay label is shown.
            frmGenerator1.lbLoadUnbalDelay.Visible = True
            ' The unit label beside the threshold is shown.
            frmGenerator1.lbLoadUnbalThUnit.Visible = True
            ' The action combo box is shown. It is then filled from index 186 using list 24.
            frmGenerator1.cbLoadUnbalAction.Visible = True
            ' The threshold up-down is shown. It is then filled from index 187, scaled by its
            ' divisor.
            frmGenerator1.udLoadUnbalTh.Visible = True
            ' The threshold trackbar is shown. This function does not set its value.
            frmGenerator1.trLoadUnbalTh.Visible = True
            ' The delay up-down is shown. It is then filled from index 188, scaled by its divisor.
            frmGenerator1.udLoadUnbalDelay.Visible = True
            ' The delay unit label is shown, which completes the group revealed inside the taller
            ' pCurrMon panel.
            frmGenerator1.lbLoadUnbalDelayUnit.Visible = True
            '---------20 Load unbalance shutdown action --------------
            frmGenerator1.cbLoadUnbalAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(186, 0), 24)
            '---------21 Load unbalance shutdown threhold--------------
            frmGenerator1.udLoadUnbalTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(187, 0)) / ParameterArray_GC1211_R5_GC1212_R3(187, 5)
            '---------22 Load unbalance untimer delay in second----------------
            frmGenerator1.udLoadUnbalDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(188, 0)) / ParameterArray_GC1211_R5_GC1212_R3(188, 5)
            '-----------------------------------------------
            '============ Mains Protection ================
            '-----------------------------------------------
            '-------- 1 Mains system----------
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(193, 0), 19)
            '-------- 2 Mains phase rotation detection-----------
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArray_GC1211_R5_GC1212_R3(194, 0)
            '-------- 3 Mains phase rotation action--------
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(195, 0), 26)
            '-------- 11 undervoltage enable-------------
            frmMains.chUVEnable.CheckState = ParameterArray_GC1211_R5_GC1212_R3(196, 0)
            '-------- 12 undervoltage trip threshold------------
            frmMains.udUVTrip.Value = (ParameterArray_GC1211_R5_GC1212_R3(197, 0)) / ParameterArray_GC1211_R5_GC1212_R3(197, 5)
            '-------- 13 undervoltage return threshold----------
            frmMains.udUVReturn.Value = (ParameterArray_GC1211_R5_GC1212_R3(198, 0)) / ParameterArray_GC1211_R5_GC1212_R3(198, 5)
            '-------- 14 Overvoltage Trip Enable ------------
            frmMains.chOVEnable.CheckState = ParameterArray_GC1211_R5_GC1212_R3(199, 0)
            '-------- 15 Overvoltage Trip Threshold --------
            frmMains.udOVTrip.Value = (ParameterArray_GC1211_R5_GC1212_R3(200, 0)) / ParameterArray_GC1211_R5_GC1212_R3(200, 5)
            '-------- 16 Overvoltage return threshold --------
            frmMains.udOVReturn.Value = (ParameterArray_GC1211_R5_GC1212_R3(201, 0)) / ParameterArray_GC1211_R5_GC1212_R3(201, 5)
            '--------17 Underfrequency trip enable--------
            frmMains.chUFEnable.CheckState = ParameterArray_GC1211_R5_GC1212_R3(202, 0)
            '-------18 Underfrequency trip threshold-------
            frmMains.udUFTrip.Value = (ParameterArray_GC1211_R5_GC1212_R3(203, 0)) / ParameterArray_GC1211_R5_GC1212_R3(203, 5)
            '-------19 Underfrequency Return threshold------
            frmMains.udUFReturn.Value = (ParameterArray_GC1211_R5_GC1212_R3(204, 0)) / ParameterArray_GC1211_R5_GC1212_R3(204, 5)
            '------20 Overfrequency trip enable-------
            frmMains.chOFEnable.CheckState = ParameterArray_GC1211_R5_GC1212_R3(205, 0)
            '-----21 Overfrequency trip threshold-----
            frmMains.udOFTrip.Value = (ParameterArray_GC1211_R5_GC1212_R3(206, 0)) / ParameterArray_GC1211_R5_GC1212_R3(206, 5)
            '-----22 Overfrequency return threshold----
            frmMains.udOFReturn.Value = (ParameterArray_GC1211_R5_GC1212_R3(207, 0)) / ParameterArray_GC1211_R5_GC1212_R3(207, 5)
            '-----------------------------------------------
            '================ ENGINE1 ======================
            '-----------------------------------------------
            '------1 Start attempts
            frmEngine1.udStartAttempts.Value = (ParameterArray_GC1211_R5_GC1212_R3(208, 0)) / ParameterArray_GC1211_R5_GC1212_R3(208, 5)
            '-----23 Disable immediate oil pressure protection enable
            frmEngine1.chDisOil.CheckState = ParameterArray_GC1211_R5_GC1212_R3(209, 0)
            '-----24 Disable immediate oil pressure threshold
            frmEngine1.udDisOilTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(210, 0)) / ParameterArray_GC1211_R5_GC1212_R3(210, 5)
            '-----25 Immediate oil pressure monitor enable after start
            frmEngine1.chPresMonStart.CheckState = ParameterArray_GC1211_R5_GC1212_R3(211, 0)
            '-----26 Disable immediate oil pressure protection after transition to ground
            frmEngine1.chDisOilSwitch.CheckState = ParameterArray_GC1211_R5_GC1212_R3(212, 0)
            '-----27 Pressure transition time
            frmEngine1.udPresTranTime.Value = (ParameterArray_GC1211_R5_GC1212_R3(213, 0)) / ParameterArray_GC1211_R5_GC1212_R3(213, 5)
            '-----28 Disable immeidate overspeed protection after start
            frmEngine1.udDisFreq.Value = (ParameterArray_GC1211_R5_GC1212_R3(214, 0)) / ParameterArray_GC1211_R5_GC1212_R3(214, 5)
            '-----29 Disable immediate overspeed protection after ground
            frmEngine1.udDisSpeed.Value = (ParameterArray_GC1211_R5_GC1212_R3(215, 0)) / ParameterArray_GC1211_R5_GC1212_R3(215, 5)
            '-----30 Engine speed source
            frmEngine1.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(216, 0), 37)
            '-----31 Engine ring gear teeth number
            frmEngine1.udTeeth.Value = (ParameterArray_GC1211_R5_GC1212_R3(217, 0)) / ParameterArray_GC1211_R5_GC1212_R3(217, 5)
            '-----32 Maximum frequency for W
            frmEngine1.udWpointFreq.Value = (ParameterArray_GC1211_R5_GC1212_R3(218, 0)) / ParameterArray_GC1211_R5_GC1212_R3(218, 5)
            '-----33 Underspeed shutdown enable
            frmEngine1.chUSShut.CheckState = ParameterArray_GC1211_R5_GC1212_R3(219, 0)
            '-----34 Underspeed shutdown threshold
            frmEngine1.udUSShutTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(220, 0)) / ParameterArray_GC1211_R5_GC1212_R3(220, 5)
            '-----35 Underspeed shutdown delay
            frmEngine1.udUSShutDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(221, 0)) / ParameterArray_GC1211_R5_GC1212_R3(221, 5)
            '-----36 Overspeed shutdown threshold
            frmEngine1.udOSShutTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(222, 0)) / ParameterArray_GC1211_R5_GC1212_R3(222, 5)
            '-----37 Overspeed shtudown delay
            frmEngine1.udOSShutDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(223, 0)) / ParameterArray_GC1211_R5_GC1212_R3(223, 5)
            '-----38 Low battery voltage action
            frmEngine1.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(224, 0), 23)
            '-----39 Low battery voltage threshold
            frmEngine1.udLowBatTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(225, 0)) / ParameterArray_GC1211_R5_GC1212_R3(225, 5)
            '-----41 Low battery voltage delay
            frmEngine1.udLowBatDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(226, 0)) / ParameterArray_GC1211_R5_GC1212_R3(226, 5)
            '-----43 High battery voltage action
            frmEngine1.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(227, 0), 23)
            '-----43 High battery voltage threshold
            frmEngine1.udHighBatTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(228, 0)) / ParameterArray_GC1211_R5_GC1212_R3(228, 5)
            '-----44 High battery voltage delay
            frmEngine1.udHighBatDelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(229, 0)) / ParameterArray_GC1211_R5_GC1212_R3(229, 5)
            '-----45 Charge alternator failure action
            frmEngine1.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(230, 0), 23)
            '-----46 Charge alternator failure threshold
            frmEngine1.udCAFailTh.Value = (ParameterArray_GC1211_R5_GC1212_R3(231, 0)) / ParameterArray_GC1211_R5_GC1212_R3(231, 5)
            '-----47 Charge alternator failure delay
            frmEngine1.udCADelay.Value = (ParameterArray_GC1211_R5_GC1212_R3(232, 0)) / ParameterArray_GC1211_R5_GC1212_R3(232, 5)
            '-----48 Preheat time(s)
            frmEngine1.udPHTime.Value = (ParameterArray_GC1211_R5_GC1212_R3(233, 0))
            '-----49 Preheat temp. source enable
            frmEngine1.chPHTempEn.CheckState = ParameterArray_GC1211_R5_GC1212_R3(234, 0)
            '-----50 Preheat Temp. threshold
            frmEngine1.udPHTemp.Value = (ParameterArray_GC1211_R5_GC1212_R3(235, 0))
            '--------------------------------------------------------------------
            '================ MAINTENANCES (ENGINE2) ==========================
            '--------------------------------------------------------------------
            ' Note that  1212 position!
            frmMaintenance.trAirFilter.Value = CInt((ParameterArray_GC1211_R5_GC1212_R3(239, 0)) / ParameterArray_GC1211_R5_GC1212_R3(239, 5))
            ' A TrackBar only takes whole numbers, so CInt rounds the scaled value half to even:
            ' 2.5 becomes 2 and 3.5 becomes 4. The fuel filter pair is action 240 and period 241.
            ' A rounded value outside the trackbar's Minimum to Maximum range throws.
            frmMaintenance.trFuelFilter.Value = CInt((ParameterArray_GC1211_R5_GC1212_R3(241, 0)) / ParameterArray_GC1211_R5_GC1212_R3(241, 5))
            ' The oil filter period is at 237, with its action at 236. The filter blocks run in
            ' the order oil 236/237, air 238/239 and fuel 240/241, with the action always one
            ' index before the period.
            frmMaintenance.trOilFilter.Value = CInt((ParameterArray_GC1211_R5_GC1212_R3(237, 0)) / ParameterArray_GC1211_R5_GC1212_R3(237, 5))
            '---------For editing box--------------------
            frmMaintenance.udAirFilter.Value = (ParameterArray_GC1211_R5_GC1212_R3(239, 0)) / ParameterArray_GC1211_R5_GC1212_R3(239, 5)
            ' The up-down boxes read the same indices as the trackbars but keep the unrounded
            ' quotient. For example, 2.5 appears as 2.5 here while the trackbar shows 2.
            frmMaintenance.udFuelFilter.Value = (ParameterArray_GC1211_R5_GC1212_R3(241, 0)) / ParameterArray_GC1211_R5_GC1212_R3(241, 5)
            ' The oil period is again read from index 237, so the box and the trackbar show the
            ' same setting.
            frmMaintenance.udOilFilter.Value = (ParameterArray_GC1211_R5_GC1212_R3(237, 0)) / ParameterArray_GC1211_R5_GC1212_R3(237, 5)
            ' The air filter action is at 238, one before its period at 239. All three filter
            ' actions use list 25.
            frmMaintenance.cbAirAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(238, 0), 25)
            ' The fuel filter action is at 240, one before its period at 241.
            frmMaintenance.cbFuelAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(240, 0), 25)
            ' The oil filter action is at 236, one before its period at 237.
            frmMaintenance.cbOilAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(236, 0), 25)
            '--------------------------------------------------------------------
            '================ GOVERNOR ========================================
            '--------------------------------------------------------------------
            '-----------50 Actuator speed ----------
            frmGovernor1.udActSpeed.Value = (ParameterArray_GC1211_R5_GC1212_R3(242, 0)) / ParameterArray_GC1211_R5_GC1212_R3(242, 5)
            '-----------51 Actuator direction ----------
            frmGovernor1.cbActDir.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(243, 0), 34)
            ' The governor mode code is at index 244 and is mapped through list 41. The
            ' speed-setting rows that follow start at 247 and are read unscaled.
            frmGovernor1.cbGovMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(244, 0), 41)
            '-----------53 Speed setting during crank ----------
            frmGovernor1.udCrankBoost.Value = (ParameterArray_GC1211_R5_GC1212_R3(247, 0))
            '-----------54 Load droop value ----------
            frmGovernor1.udDroop.Value = (ParameterArray_GC1211_R5_GC1212_R3(248, 0))
            '-----------55 Gen speed control ----------
            frmGovernor1.udGenSetSpeed.Value = (ParameterArray_GC1211_R5_GC1212_R3(249, 0)) / ParameterArray_GC1211_R5_GC1212_R3(249, 5)
            '-----------56 PID Kp parameter gen setting ----------
            frmGovernor1.udGenPIDKp.Value = (ParameterArray_GC1211_R5_GC1212_R3(250, 0)) / ParameterArray_GC1211_R5_GC1212_R3(250, 5)
            '-----------57 PID Ki parameter gen setting ----------
            frmGovernor1.udGenPIDKi.Value = (ParameterArray_GC1211_R5_GC1212_R3(251, 0)) / ParameterArray_GC1211_R5_GC1212_R3(251, 5)
            '-----------58 PID Kd parameter gen setting ----------
            frmGovernor1.udGenPIDKd.Value = (ParameterArray_GC1211_R5_GC1212_R3(252, 0)) / ParameterArray_GC1211_R5_GC1212_R3(252, 5)
            '-----------59 Dither window gen setting ----------
            frmGovernor1.udGenDither.Value = (ParameterArray_GC1211_R5_GC1212_R3(253, 0)) / ParameterArray_GC1211_R5_GC1212_R3(253, 5)
            '-----------60 Dither speed gen setting trigger ----------
            frmGovernor1.udGenGSTrigger.Value = (ParameterArray_GC1211_R5_GC1212_R3(254, 0)) / ParameterArray_GC1211_R5_GC1212_R3(254, 5)
            '-----------61 Load factor ----------
            frmGovernor1.udGenLoadFact.Value = (ParameterArray_GC1211_R5_GC1212_R3(255, 0)) / ParameterArray_GC1211_R5_GC1212_R3(255, 5)
            '-----------62 UnLoad factor ----------
            frmGovernor1.udGenUnloadFact.Value = (ParameterArray_GC1211_R5_GC1212_R3(256, 0)) / ParameterArray_GC1211_R5_GC1212_R3(256, 5)
            '-----------63 Speed setting during ground ----------
            frmGovernor1.udEngSetSpeed.Value = (ParameterArray_GC1211_R5_GC1212_R3(257, 0)) / ParameterArray_GC1211_R5_GC1212_R3(257, 5)
            '-----------64 PID Kp parameter ground setting ----------
            frmGovernor1.udEngPIDKp.Value = (ParameterArray_GC1211_R5_GC1212_R3(258, 0)) / ParameterArray_GC1211_R5_GC1212_R3(258, 5)
            '-----------65 PID Ki parameter ground setting ----------
            frmGovernor1.udEngPIDKi.Value = (ParameterArray_GC1211_R5_GC1212_R3(259, 0)) / ParameterArray_GC1211_R5_GC1212_R3(259, 5)
            '-----------66 PID Kd parameter ground setting ----------
            frmGovernor1.udEngPIDKd.Value = (ParameterArray_GC1211_R5_GC1212_R3(260, 0)) / ParameterArray_GC1211_R5_GC1212_R3(260, 5)
            '-----------67 Dither window ground setting ----------
            frmGovernor1.udEngDither.Value = (ParameterArray_GC1211_R5_GC1212_R3(261, 0)) / ParameterArray_GC1211_R5_GC1212_R3(261, 5)
            '-----------68 Dither speed ground setting trigger ----------
            frmGovernor1.udEngGSTrigger.Value = (ParameterArray_GC1211_R5_GC1212_R3(262, 0)) / ParameterArray_GC1211_R5_GC1212_R3(262, 5)
            '-----------69 Load factor ground setting ----------
            frmGovernor1.udEngLoadFact.Value = (ParameterArray_GC1211_R5_GC1212_R3(263, 0)) / ParameterArray_GC1211_R5_GC1212_R3(263, 5)
            '-----------70 UnLoad factor ground setting ----------
            frmGovernor1.udEngUnloadFact.Value = (ParameterArray_GC1211_R5_GC1212_R3(264, 0)) / ParameterArray_GC1211_R5_GC1212_R3(264, 5)
            '-----------76 System Paralleling Limit A ----------
            frmGovernor1.lbParallelingLimits.Visible = True
            ' The paralleling-limit controls are shown before any values are written into them.
            frmGovernor1.lb0Volt.Visible = True
            ' The upper-limit label is shown alongside the 0-volt label.
            frmGovernor1.lb5Volt.Visible = True
            ' The lower-limit up-down is shown. It is filled from index 245 after the upper limit.
            frmGovernor1.udParaLow.Visible = True
            ' The upper-limit up-down is shown. It is filled on the next assignment from index
            ' 246.
            frmGovernor1.udParaHigh.Visible = True
            ' The unit label for the lower limit is shown.
            frmGovernor1.lbl0VoltUnit.Visible = True
            ' The unit label for the upper limit is shown, which completes the paralleling group.
            frmGovernor1.lbl5VoltUnit.Visible = True

            ' The upper limit comes from index 246 with no divisor, so the raw stored number is
            ' shown. It must still lie within the up-down's range.
            frmGovernor1.udParaHigh.Value = (ParameterArray_GC1211_R5_GC1212_R3(246, 0))
            '-----------75 System Paralleling Limit A ----------
            frmGovernor1.udParaLow.Value = (ParameterArray_GC1211_R5_GC1212_R3(245, 0))
            '-----------------------------------------------
            '============ Strings========================
            '-----------------------------------------------
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0)
            ' The names come last, so any earlier failure leaves them unchanged.
            ' Aux_Inputs_Strings needs at least ten entries, or the indexing throws and the
            ' function returns False. Inputs A to E use entries 0 to 4.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1)
            ' Input C's name is entry 2.
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2)
            ' Input D's name is entry 3.
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3)
            ' Input E's name is entry 4, the last of the DigitalInputs form.
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4)
            ' Input F's name is entry 5. It replaces the string-table text set earlier from row
            ' 61.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5)
            ' Input G's name is entry 6. It replaces the earlier row-68 text.
            InputSensorCalib.tbDIGName.Text = Aux_Inputs_Strings(6)
            ' Input H's name is entry 7. It replaces the earlier row-75 text.
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7)
            ' Entry 8 is not an input name; it goes to the profile id box on Module1.
            Module1.tbProfileId.Text = Aux_Inputs_Strings(8)
            ' Entry 9 is the highest index read, so the array must hold at least ten strings.
            InputSensorCalib.tbAIDName.Text = Aux_Inputs_Strings(9)

        Catch
            ' A bare Catch catches every exception and discards it. The caller only learns that
            ' loading stopped somewhere, and the controls are left partly updated.
            Return False
        End Try
        ' This line is reached only when every assignment above completed.
        Return True
    End Function
End Module
