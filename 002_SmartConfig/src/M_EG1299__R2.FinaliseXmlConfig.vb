' Copies the settings shown on the configuration forms into the value column (index 3) of the
' first table of frmMain.FileSavingDataSet, with one fixed row per parameter. Check boxes are
' stored as their CheckState number. Combo boxes are stored either as their SelectedIndex or as
' the integer GetIntegerFromString returns for their text. Numeric fields are multiplied by column
' 5 of the matching Parameter_array_EG1299_R2 row and converted to UInt16. The engine number is
' stored as one character code per row, and five input names plus a profile id go through the
' module-level Aux_Inputs_Strings buffer. The table must already hold at least 143 rows in this
' order.
Imports ATS.Utility.String
Imports itextsharp.text
Imports ATS.Core.Utility
Partial Module M_EG1299__R2

    ''' <summary>
    ''' Returns True once every row has been written, and False as soon as any step throws.
    ''' </summary>
    Public Function FinaliseXmlConfig_EG1299_R2() As Boolean

        ' Any conversion below can throw: nothing selected, unparsable text, a scaled value
        ' outside the target range, or a missing row. The single Catch turns all of these into
        ' False, but rows written before the failure keep their new values.
        Try


            ' The table is renamed to the product file name before any value is written, so even a
            ' run that later fails leaves it renamed.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' CheckState becomes 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = CType(frmModule.chDeepSleepEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CType(frmModule.chHistogramEn.CheckState, UInt16)
            ' Contrast is the only row converted to Int16, so negative values survive. CType from
            ' a Decimal rounds to the nearest integer and throws OverflowException outside
            ' -32768..32767.
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = CType(frmModule.udContrast.Value, Int16)
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)

            ' SelectedIndex is -1 when nothing is selected, and that -1 is stored unchanged.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbCommMode.SelectedIndex 'GC-2100
            ' Val reads only the leading numeric part of the text (for example "12abc" gives 12)
            ' and gives 0 for empty or non-numeric text, so this row never makes the function
            ' fail. The stored value is a Double, not a rounded integer.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Val(frmModule.udMBSlave.Text)    'GC-2100
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = frmModule.cbMBBaudrate.SelectedIndex    'GC-2100
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbParityBit.SelectedIndex    'GC-2100

            ' If no item is selected, SelectedItem is Nothing and ToString throws, which returns
            ' False. The same holds for every GetIntegerFromString row below.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, digitalInSource)
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Scaled rows work the same way: the control value times the row's column-5 factor is
            ' rounded to the nearest integer, with ties going to the even one. For example, 0.25 ×
            ' 10 = 2.5 stores 2, and 2.5 × 10 stores 25. A negative product or one above 65535
            ' throws OverflowException.
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = CType(DigitalInputs.udDIADelay.Value * Parameter_array_EG1299_R2(13, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, digitalInSource)
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = CType(DigitalInputs.udDIBDelay.Value * Parameter_array_EG1299_R2(18, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, digitalInSource)
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = CType(DigitalInputs.udDICDelay.Value * Parameter_array_EG1299_R2(23, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, digitalInSource)
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = CType(DigitalInputs.udDIDDelay.Value * Parameter_array_EG1299_R2(28, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, digitalInSource)
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = CType(DigitalInputs.udDIEDelay.Value * Parameter_array_EG1299_R2(33, 5), UInt16)

            ' For outputs, both source and polarity go through GetIntegerFromString with separate
            ' lists. For the inputs above, polarity is stored as a raw SelectedIndex.
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, digitalOutSource)
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, outPolarity)
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, digitalOutSource)
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, outPolarity)
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, digitalOutSource)
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, outPolarity)
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, digitalOutSource)
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, outPolarity)
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, digitalOutSource)
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, outPolarity)
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, digitalOutSource)
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, outPolarity)

            'ECOMON
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = CType(frmTimers.udEcoMonOn.Value * Parameter_array_EG1299_R2(46, 5), UInt16)
            ' Each timer row uses its own factor from the row with the same index in
            ' Parameter_array_EG1299_R2, so reordering rows also requires reordering that array.
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = CType(frmTimers.udEcoStopHold.Value * Parameter_array_EG1299_R2(47, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = CType(frmTimers.udEcoStopFail.Value * Parameter_array_EG1299_R2(48, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = CType(frmTimers.udEcoPowerSave.Value * Parameter_array_EG1299_R2(49, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = CType(frmTimers.udEcoChangeOver.Value * Parameter_array_EG1299_R2(50, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = CType(frmTimers.udEcoDeepSleep.Value * Parameter_array_EG1299_R2(51, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = CType(frmTimers.udEcoAutoExitConfig.Value * Parameter_array_EG1299_R2(52, 5), UInt16)
            ' Poles and AC system are stored as raw indexes, so changing the order of the combo's
            ' items changes the saved numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = frmGenerator.cbEcoPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = frmGenerator.cbEcoAcSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = CType(frmGenerator.udEcoCTPrim.Value * Parameter_array_EG1299_R2(55, 5), UInt16)
            'Genset
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = CType(frmGenerator.udGenRate.Value * Parameter_array_EG1299_R2(56, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = CType(frmGenerator.udLoadMonTh.Value * Parameter_array_EG1299_R2(58, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = CType(frmGenerator.udOLDelay.Value * Parameter_array_EG1299_R2(59, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = CType(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_EG1299_R2(61, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = CType(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_EG1299_R2(62, 5), UInt16)

            'Engine
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = CType(frmEngine.udTeeth.Value * Parameter_array_EG1299_R2(64, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = CType(frmEngine.udWpointFreq.Value * Parameter_array_EG1299_R2(65, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = frmEngine.cbUnderSpdAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = CType(frmEngine.udUSShutTh.Value * Parameter_array_EG1299_R2(67, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = CType(frmEngine.udUSShutDelay.Value * Parameter_array_EG1299_R2(68, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = frmEngine.cbOverSpdAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = CType(frmEngine.udOSShutTh.Value * Parameter_array_EG1299_R2(70, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = CType(frmEngine.udOSShutDelay.Value * Parameter_array_EG1299_R2(71, 5), UInt16)
            'Governor
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = CType(frmGovernor.udActSpeed.Value * Parameter_array_EG1299_R2(72, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = frmGovernor.cbActDir.SelectedIndex
            ' Governor mode and set-speed selection are stored through GetIntegerFromString, not
            ' by position, unlike the actuator direction above.
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, govMode)
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = GetIntegerFromString(frmGovernor.cbSetSpeedSel.SelectedItem.ToString, setSpeedSel)
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = CType(frmGovernor.udCrankBoost.Value * Parameter_array_EG1299_R2(76, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = CType(frmGovernor.udDroop.Value * Parameter_array_EG1299_R2(77, 5), UInt16)
            ' Eco variable speed is stored as a CheckState number, like the module check boxes.
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = CType(frmGovernor.chEcoVarSpeed.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = CType(frmGovernor.udStepUpRate.Value * Parameter_array_EG1299_R2(79, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = CType(frmGovernor.udStepDownRate.Value * Parameter_array_EG1299_R2(80, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = CType(frmGovernor.udEcoSetSpeed.Value * Parameter_array_EG1299_R2(81, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = CType(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_EG1299_R2(82, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = CType(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_EG1299_R2(83, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = CType(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_EG1299_R2(84, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = CType(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_EG1299_R2(85, 5), UInt16)
            ' cbEcoIdle is read through its Value property and scaled like the up-down fields
            ' around it.
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = CType(frmGovernor.cbEcoIdle.Value * Parameter_array_EG1299_R2(86, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = CType(frmGovernor.udEcoRecovTime.Value * Parameter_array_EG1299_R2(87, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = CType(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_EG1299_R2(88, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = CType(frmGovernor.udEcoStepUpRate.Value * Parameter_array_EG1299_R2(89, 5), UInt16)

            'Speed Load Curve
            For i As Integer = 0 To 10
                ' The loop runs for i from 0 to 10, giving 11 curve points. X values go to even
                ' rows 90..110 and y values to odd rows 91..111, so i = 3 writes rows 96 and 97.
                ' Every x uses row 90's factor and every y uses row 91's. Double.Parse uses the
                ' current culture and throws FormatException on empty or non-numeric text.
                frmMain.FileSavingDataSet.Tables(0).Rows(90 + 2 * i).Item(3) = CType(Double.Parse(frmGovernor.tbRpmLoadx(i).Text) * Parameter_array_EG1299_R2(90, 5), UInt16)
                ' Both tbRpmLoadx and tbRpmLoady must hold at least 11 boxes, or indexing throws
                ' and the function returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(91 + 2 * i).Item(3) = CType(Double.Parse(frmGovernor.tbRpmLoady(i).Text) * Parameter_array_EG1299_R2(91, 5), UInt16)
            Next

            ' PID rows resume at 112, directly after the curve's last row, 111.
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = CType(frmGovernor.udGenPIDKp.Value * Parameter_array_EG1299_R2(112, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = CType(frmGovernor.udGenPIDKi.Value * Parameter_array_EG1299_R2(113, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = CType(frmGovernor.udGenPIDKd.Value * Parameter_array_EG1299_R2(114, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = CType(frmGovernor.udGenDither.Value * Parameter_array_EG1299_R2(115, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = CType(frmGovernor.udGenGSTrigger.Value * Parameter_array_EG1299_R2(116, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = CType(frmGovernor.udGenLoadFact.Value * Parameter_array_EG1299_R2(117, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = CType(frmGovernor.udGenUnloadFact.Value * Parameter_array_EG1299_R2(118, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = CType(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_EG1299_R2(119, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = CType(frmGovernor.udInitLowSpd.Value * Parameter_array_EG1299_R2(120, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = CType(frmGovernor.udPidTrigSpd.Value * Parameter_array_EG1299_R2(121, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = CType(frmGovernor.udRampUpTime.Value * Parameter_array_EG1299_R2(122, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = CType(frmGovernor.udPIDOnTime.Value * Parameter_array_EG1299_R2(123, 5), UInt16)

            ' The padded engine number is read at indexes 0 to 11. If StringPadding returns fewer
            ' than 12 characters, ElementAt throws ArgumentOutOfRangeException and the function
            ' returns False.
            Dim EngNumberString As String = StringPadding(frmModule.mtEngNo.Text, 12)
            For i As Integer = 0 To 11
                ' Asc stores each character's code as an integer, one per row, in rows 124 to 135.
                frmMain.FileSavingDataSet.Tables(0).Rows(124 + i).Item(3) = Asc(EngNumberString.ElementAt(i))
            Next

            Dim u As UInt16

            For u = 0 To 5
                ' Every slot is reset to 20 spaces before use, so text from an earlier call never
                ' leaks into a shorter new name.
                Aux_Inputs_Strings(u) = "                    "
            Next
            Dim a As Integer
            ' With the fixed 20-space buffer, half the length is 10, so a always ends up as 0 and
            ' the name is placed at the start.
            a = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)
            a = 10 - a
            ' Remove deletes as many spaces as the name has characters, and Insert puts the name
            ' in their place, so the result stays 20 characters long. For example, "Fuel" becomes
            ' "Fuel" followed by 16 spaces. An empty name leaves 20 spaces. A name longer than 20
            ' characters makes Remove throw ArgumentOutOfRangeException.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(a, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(a, DigitalInputs.tbDIAName.Text)

            a = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)
            a = 10 - a
            ' The same placement is applied to each remaining input name, each with its own slot.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(a, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(a, DigitalInputs.tbDIBName.Text)

            a = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)
            a = 10 - a
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(a, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(a, DigitalInputs.tbDICName.Text)

            a = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)
            a = 10 - a
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(a, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(a, DigitalInputs.tbDIDName.Text)

            a = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)
            a = 10 - a
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(a, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(a, DigitalInputs.tbDIEName.Text)

            a = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)
            a = 10 - a
            ' The sixth slot holds the profile id rather than an input name, under the same
            ' 20-character limit.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(a, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(a, frmModule.tbProfileId.Text)

            For u = 0 To 5
                ' 135 + (u + 2) maps slots 0..5 to rows 137..142.
                frmMain.FileSavingDataSet.Tables(0).Rows(135 + (u + 2)).Item(3) = Aux_Inputs_Strings(u)
            Next


        Catch ex As Exception
            ' The exception itself is discarded, so callers learn only that the copy failed, not
            ' which control caused it.
            Return False
        End Try
        ' Reached only after every row assignment has completed without an exception.
        Return True
    End Function

End Module
