''' <summary>
''' Copies the settings shown on the Module, DigitalInputs, frmOutputs, frmTimers, frmGenerator,
''' frmEngine and frmGovernor screens into column 0 of Parameter_array_EG1299_R2, one fixed row per
''' parameter, and builds six 20-character labels in Aux_Inputs_Strings. Numeric boxes are
''' multiplied by the factor already held in column 5 of their row, so those factors must be loaded
''' before this runs. Check boxes store their CheckState number, some combo boxes store
''' SelectedIndex, and the rest store an integer that GetIntegerFromString finds from the item text.
''' All the work sits in one Try block, so the first control that cannot be converted stops the copy
''' and the result is False. The labels stay in Aux_Inputs_Strings, and this function never copies
''' them into the table.
''' </summary>
Module M_EG1299__R2

    ''' <summary>
    ''' Returns False on the first exception, such as an empty combo selection, unparsable text
    ''' or a scaled value outside 0 to 65535. Rows written before the failure keep their new
    ''' values, so the table can be left partly updated.
    ''' </summary>
    Friend Function FinaliseConfiguration_EG1299_R2() As Boolean
        ' Rows are written strictly in the order below, so after a failure exactly the rows before
        ' the failing statement hold new values. Every scaled row reads column 5 of its own row,
        ' and a factor of 0 there stores 0 whatever the screen shows.
        Try
            'Module
            Parameter_array_EG1299_R2(0, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' CheckState converts to its enum number: Unchecked gives 0, Checked gives 1 and
            ' Indeterminate gives 2.
            Parameter_array_EG1299_R2(1, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Same CheckState rule as row 0, so an indeterminate box stores 2 here too.
            Parameter_array_EG1299_R2(2, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            ' Contrast goes through Int16, so unlike the UInt16 rows it accepts negative
            ' values.
            Parameter_array_EG1299_R2(3, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            ' Row 4 follows the same CheckState rule and skips the Int16 path used for contrast.
            Parameter_array_EG1299_R2(4, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' SelectedIndex is stored unconverted, so -1 lands in the table when nothing is
            ' selected.
            Parameter_array_EG1299_R2(5, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val yields 0 for text that does not start with a number instead of throwing, so
            ' a blank slave address is stored as 0 rather than failing.
            Parameter_array_EG1299_R2(6, 0) = CInt(Val(frmModule.udMBSlave.Text))
            ' Unlike row 5, the baud rate comes from the item text through GetIntegerFromString,
            ' not from its list position. If no item is selected, SelectedItem is Nothing,
            ' ToString throws and the function returns False.
            Parameter_array_EG1299_R2(7, 0) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, 184)
            ' The parity row uses the same text lookup, with its own second argument.
            Parameter_array_EG1299_R2(8, 0) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, 198)
            ' The loop below reads exactly 12 characters, so the padded text must be at least
            ' 12 long or ElementAt throws and the function returns False.
            Dim eng_n_text As String = StringPadding(frmModule.mtEngNo.Text, 12)

            ' n is declared outside the loop, so after the loop it is left at 12 and is not used
            ' again.
            Dim n As Integer
            ' Twelve passes, n = 0 to 11, fill rows 124 to 135. Convert.ToInt16 of a Char gives
            ' its code, so 'A' stores 65, and a character whose code is above 32767 throws
            ' OverflowException.
            For n = 0 To 11
                ' Each character is stored as its UTF-16 code in rows 124 to 135, away from
                ' the other Module rows.
                Parameter_array_EG1299_R2(124 + n, 0) = Convert.ToInt16(eng_n_text.ElementAt(n))
            Next n

            'DigitalInputs
            Parameter_array_EG1299_R2(9, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 5)
            ' Input A's polarity, action and activation rows all use the text lookup. Each of
            ' those three arguments is shared by the matching row of the other four inputs.
            Parameter_array_EG1299_R2(10, 0) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166)
            Parameter_array_EG1299_R2(11, 0) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 153)
            Parameter_array_EG1299_R2(12, 0) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55)
            ' The decimal value is multiplied by the column 5 factor of the same row and
            ' rounded to the nearest whole number, so 1.5 with a factor of 10 stores 15. A
            ' negative result or one above 65535 raises OverflowException.
            Parameter_array_EG1299_R2(13, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_EG1299_R2(13, 5))
            ' Each input takes five consecutive rows: source, polarity, action, activation and
            ' delay. Input k therefore starts at row 9 + 5k, so input B starts at 14 and input C
            ' at 19.
            Parameter_array_EG1299_R2(14, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 5)
            Parameter_array_EG1299_R2(15, 0) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166)
            Parameter_array_EG1299_R2(16, 0) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 153)
            Parameter_array_EG1299_R2(17, 0) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55)
            ' Input B's delay is scaled by the factor in row 18, its own row, as every delay row
            ' is.
            Parameter_array_EG1299_R2(18, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_EG1299_R2(18, 5))
            Parameter_array_EG1299_R2(19, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 5)
            Parameter_array_EG1299_R2(20, 0) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166)
            Parameter_array_EG1299_R2(21, 0) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 153)
            Parameter_array_EG1299_R2(22, 0) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55)
            Parameter_array_EG1299_R2(23, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_EG1299_R2(23, 5))
            ' Input D takes rows 24 to 28, following the same five-row pattern.
            Parameter_array_EG1299_R2(24, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 5)
            Parameter_array_EG1299_R2(25, 0) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166)
            Parameter_array_EG1299_R2(26, 0) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 153)
            Parameter_array_EG1299_R2(27, 0) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55)
            Parameter_array_EG1299_R2(28, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_EG1299_R2(28, 5))
            ' Input E takes rows 29 to 33, the last of the digital input block.
            Parameter_array_EG1299_R2(29, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 5)
            Parameter_array_EG1299_R2(30, 0) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166)
            Parameter_array_EG1299_R2(31, 0) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 153)
            Parameter_array_EG1299_R2(32, 0) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55)
            ' Row 33 is the last digital input row, and the outputs begin at row 34.
            Parameter_array_EG1299_R2(33, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_EG1299_R2(33, 5))
            'Outputs
            Parameter_array_EG1299_R2(34, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 132)
            ' Output k takes rows 34 + 2k and 35 + 2k, so output F ends at row 45. Every source
            ' row shares one lookup argument and every polarity row shares another.
            Parameter_array_EG1299_R2(35, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_EG1299_R2(36, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 132)
            Parameter_array_EG1299_R2(37, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_EG1299_R2(38, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 132)
            Parameter_array_EG1299_R2(39, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_EG1299_R2(40, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 132)
            Parameter_array_EG1299_R2(41, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_EG1299_R2(42, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 132)
            Parameter_array_EG1299_R2(43, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_EG1299_R2(44, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 132)
            Parameter_array_EG1299_R2(45, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            'timers
            Parameter_array_EG1299_R2(46, 0) = Convert.ToUInt16(frmTimers.udEcoMonOn.Value * Parameter_array_EG1299_R2(46, 5))
            ' Convert.ToUInt16 rounds halves to the even number. With a factor of 10, a screen
            ' value of 0.25 becomes 2.5 and is stored as 2, while 0.35 becomes 3.5 and is stored
            ' as 4.
            Parameter_array_EG1299_R2(47, 0) = Convert.ToUInt16(frmTimers.udEcoStopHold.Value * Parameter_array_EG1299_R2(47, 5))
            Parameter_array_EG1299_R2(48, 0) = Convert.ToUInt16(frmTimers.udEcoStopFail.Value * Parameter_array_EG1299_R2(48, 5))
            Parameter_array_EG1299_R2(49, 0) = Convert.ToUInt16(frmTimers.udEcoPowerSave.Value * Parameter_array_EG1299_R2(49, 5))
            Parameter_array_EG1299_R2(50, 0) = Convert.ToUInt16(frmTimers.udEcoChangeOver.Value * Parameter_array_EG1299_R2(50, 5))
            Parameter_array_EG1299_R2(51, 0) = Convert.ToUInt16(frmTimers.udEcoDeepSleep.Value * Parameter_array_EG1299_R2(51, 5))
            ' Row 52 is the last timer row, and row 53 starts the generator block.
            Parameter_array_EG1299_R2(52, 0) = Convert.ToUInt16(frmTimers.udEcoAutoExitConfig.Value * Parameter_array_EG1299_R2(52, 5))

            'Generator
            Parameter_array_EG1299_R2(53, 0) = CInt((Convert.ToUInt16(frmGenerator.cbEcoPoles.SelectedItem.ToString) / 2) - 1)
            ' The pole count on the line above is parsed from the item text, halved and reduced by
            ' one, so "4" stores 1 and "2" stores 0. Text that is not a number, or that makes the
            ' result negative, throws. The AC system row instead goes through
            ' GetIntegerFromString.
            Parameter_array_EG1299_R2(54, 0) = GetIntegerFromString(frmGenerator.cbEcoAcSys.SelectedItem.ToString, 194)
            ' The CT primary value is scaled by its own row's factor, and a result above 65535
            ' throws.
            Parameter_array_EG1299_R2(55, 0) = Convert.ToUInt16(frmGenerator.udEcoCTPrim.Value * Parameter_array_EG1299_R2(55, 5))
            Parameter_array_EG1299_R2(56, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_EG1299_R2(56, 5))
            ' The overload action is stored as a raw SelectedIndex, so reordering the list items
            ' changes the stored number. It is -1 when nothing is selected.
            Parameter_array_EG1299_R2(57, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_EG1299_R2(58, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_EG1299_R2(58, 5))
            Parameter_array_EG1299_R2(59, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_EG1299_R2(59, 5))
            ' The unbalance action follows the same SelectedIndex rule as row 57.
            Parameter_array_EG1299_R2(60, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_EG1299_R2(61, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_EG1299_R2(61, 5))
            Parameter_array_EG1299_R2(62, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_EG1299_R2(62, 5))

            'Engine
            Parameter_array_EG1299_R2(63, 0) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 174)
            ' The teeth count is scaled like the other numeric rows, so a factor of 1 stores the
            ' count unchanged.
            Parameter_array_EG1299_R2(64, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_EG1299_R2(64, 5))
            Parameter_array_EG1299_R2(65, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_EG1299_R2(65, 5))
            ' The under-speed action uses the same lookup argument as the digital input action
            ' rows, so both lists map their text to the same numbers.
            Parameter_array_EG1299_R2(66, 0) = GetIntegerFromString(frmEngine.cbUnderSpdAction.SelectedItem.ToString, 153)
            Parameter_array_EG1299_R2(67, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_EG1299_R2(67, 5))
            Parameter_array_EG1299_R2(68, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_EG1299_R2(68, 5))
            ' The over-speed action uses the same lookup argument as row 66.
            Parameter_array_EG1299_R2(69, 0) = GetIntegerFromString(frmEngine.cbOverSpdAction.SelectedItem.ToString, 153)
            Parameter_array_EG1299_R2(70, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_EG1299_R2(70, 5))
            Parameter_array_EG1299_R2(71, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_EG1299_R2(71, 5))

            'Governor
            Parameter_array_EG1299_R2(72, 0) = Convert.ToUInt16(frmGovernor.udActSpeed.Value * Parameter_array_EG1299_R2(72, 5))
            ' The actuator direction, governor mode and set-speed selection rows each read item
            ' text, so an empty selection on any of them ends the function with False.
            Parameter_array_EG1299_R2(73, 0) = GetIntegerFromString(frmGovernor.cbActDir.SelectedItem.ToString, 171)
            Parameter_array_EG1299_R2(74, 0) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 190)
            Parameter_array_EG1299_R2(75, 0) = GetIntegerFromString(frmGovernor.cbSetSpeedSel.SelectedItem.ToString, 202)
            Parameter_array_EG1299_R2(76, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost.Value * Parameter_array_EG1299_R2(76, 5))
            Parameter_array_EG1299_R2(77, 0) = Convert.ToUInt16(frmGovernor.udDroop.Value * Parameter_array_EG1299_R2(77, 5))
            ' Row 78 stores 0, 1 or 2 from CheckState, with no factor from column 5.
            Parameter_array_EG1299_R2(78, 0) = Convert.ToUInt16(frmGovernor.chEcoVarSpeed.CheckState)
            Parameter_array_EG1299_R2(79, 0) = Convert.ToUInt16(frmGovernor.udStepUpRate.Value * Parameter_array_EG1299_R2(79, 5))
            Parameter_array_EG1299_R2(80, 0) = Convert.ToUInt16(frmGovernor.udStepDownRate.Value * Parameter_array_EG1299_R2(80, 5))
            Parameter_array_EG1299_R2(81, 0) = Convert.ToUInt16(frmGovernor.udEcoSetSpeed.Value * Parameter_array_EG1299_R2(81, 5))
            Parameter_array_EG1299_R2(82, 0) = Convert.ToUInt16(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_EG1299_R2(82, 5))
            Parameter_array_EG1299_R2(83, 0) = Convert.ToUInt16(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_EG1299_R2(83, 5))
            Parameter_array_EG1299_R2(84, 0) = Convert.ToUInt16(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_EG1299_R2(84, 5))
            Parameter_array_EG1299_R2(85, 0) = Convert.ToUInt16(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_EG1299_R2(85, 5))
            Parameter_array_EG1299_R2(86, 0) = Convert.ToUInt16(frmGovernor.cbEcoIdle.Value * Parameter_array_EG1299_R2(86, 5))
            Parameter_array_EG1299_R2(87, 0) = Convert.ToUInt16(frmGovernor.udEcoRecovTime.Value * Parameter_array_EG1299_R2(87, 5))
            Parameter_array_EG1299_R2(88, 0) = Convert.ToUInt16(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_EG1299_R2(88, 5))
            Parameter_array_EG1299_R2(89, 0) = Convert.ToUInt16(frmGovernor.udEcoStepUpRate.Value * Parameter_array_EG1299_R2(89, 5))
            ' i is declared here and reused only by the curve loop below.
            Dim i As Integer
            ' Eleven curve points fill rows 90 to 111, x at even rows and y at odd rows; i =
            ' 10 writes rows 110 and 111. Every x uses the factor in row 90 and every y the
            ' factor in row 91, not the factor of its own row.
            For i = 0 To 10
                ' Double.Parse follows the current culture and throws on empty or non-numeric
                ' text, which makes the function return False.
                Parameter_array_EG1299_R2(90 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoadx(i).Text) * Parameter_array_EG1299_R2(90, 5))
                ' For i = 3 this writes row 97. A y text of "40" with a factor of 10 stores 400,
                ' and text such as "-1" makes ToUInt16 throw.
                Parameter_array_EG1299_R2(91 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoady(i).Text) * Parameter_array_EG1299_R2(91, 5))
            Next i

            ' The PID gains in rows 112 to 114 are scaled like the other rows. For example, a Kp
            ' of 0.5 with a factor of 100 stores 50.
            Parameter_array_EG1299_R2(112, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_EG1299_R2(112, 5))
            Parameter_array_EG1299_R2(113, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_EG1299_R2(113, 5))
            Parameter_array_EG1299_R2(114, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_EG1299_R2(114, 5))
            Parameter_array_EG1299_R2(115, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_EG1299_R2(115, 5))
            Parameter_array_EG1299_R2(116, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_EG1299_R2(116, 5))
            Parameter_array_EG1299_R2(117, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_EG1299_R2(117, 5))
            Parameter_array_EG1299_R2(118, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_EG1299_R2(118, 5))
            Parameter_array_EG1299_R2(119, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_EG1299_R2(119, 5))
            Parameter_array_EG1299_R2(120, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_EG1299_R2(120, 5))
            Parameter_array_EG1299_R2(121, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_EG1299_R2(121, 5))
            Parameter_array_EG1299_R2(122, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_EG1299_R2(122, 5))
            ' Row 123 is the last scaled row. Rows 124 to 135 were already filled by the engine
            ' number loop near the top.
            Parameter_array_EG1299_R2(123, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_EG1299_R2(123, 5))

            ' j is a UInt16, so the loop below counts 0 to 5 without any sign handling.
            Dim j As UInt16

            ' Each of the six labels starts as 20 spaces, so its length stays 20 after a name
            ' replaces the same number of spaces.
            For j = 0 To 5
                'initialize array
                Aux_Inputs_Strings(j) = "                    "
            Next
            'insert names
            Dim position As Integer
            ' With a 20-character buffer, position = 10 - 20 / 2 = 0, so each name is written
            ' from the first character and trailing spaces fill the rest of the 20.
            position = Convert.ToInt16(Aux_Inputs_Strings(0).ToString.Length / 2)
            position = 10 - position
            ' A name longer than 20 characters makes Remove throw, and the function returns
            ' False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(position, DigitalInputs.tbDIAName.Text.Length)
            ' Remove takes out as many spaces as the name has characters, and Insert puts the name
            ' in their place. A 4-character name yields the name plus 16 spaces, and an empty name
            ' leaves all 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(position, DigitalInputs.tbDIAName.Text)
            ' The position is recomputed for each slot. Every slot was just reset to 20 spaces, so
            ' it is always 0.
            position = Convert.ToInt16(Aux_Inputs_Strings(1).ToString.Length / 2)
            position = 10 - position
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(position, DigitalInputs.tbDIBName.Text.Length)
            ' Slot 1 takes input B's name under the same 20-character rule.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(position, DigitalInputs.tbDIBName.Text)
            position = Convert.ToInt16(Aux_Inputs_Strings(2).ToString.Length / 2)
            position = 10 - position
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(position, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(position, DigitalInputs.tbDICName.Text)
            position = Convert.ToInt16(Aux_Inputs_Strings(3).ToString.Length / 2)
            position = 10 - position
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(position, DigitalInputs.tbDIDName.Text.Length)
            ' Slot 3 takes input D's name under the same rule.
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(position, DigitalInputs.tbDIDName.Text)
            position = Convert.ToInt16(Aux_Inputs_Strings(4).ToString.Length / 2)
            position = 10 - position
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(position, DigitalInputs.tbDIEName.Text.Length)
            ' Slot 4 takes input E's name, the last of the input names.
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(position, DigitalInputs.tbDIEName.Text)
            position = Convert.ToInt16(Aux_Inputs_Strings(5).ToString.Length / 2)
            position = 10 - position
            ' Slot 5 holds the profile ID from the Module screen rather than a digital input
            ' name.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(position, frmModule.tbProfileId.Text.Length)
            ' Once slot 5 is filled, all six labels are set, but they stay only in
            ' Aux_Inputs_Strings.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(position, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' The exception detail is discarded, and callers only see False.
            Return False
        End Try

        ' This line is reached only when every row from 0 to 135 and all six labels were written
        ' without an exception.
        Return True

    End Function

End Module
