' Collects the configuration entered across the Module1, DigitalInputs, frmOutputs, frmTimers1,
' frmGenerator1, frmEngine1 and frmGovernor1 screens into the shared two-dimensional
' Parameter_array_1_5 and the Aux_Inputs_Strings name slots. Each numbered row gets its value in
' column 1 in one of three ways: a checkbox state, a combo selection passed through
' GetIntegerFromString, or a control value multiplied by the per-row factor already held in column
' 5. Only after every row is read are rows 0 to 120 copied into column 0, so an exception during
' the reads leaves column 0 as it was. The six name slots are rebuilt as 20-character strings
' after that copy.
Imports System.Drawing.Printing
Imports System.IO.Ports

Partial Public Class MyFunctions
    ''' <summary>
    ''' Reads every screen into column 1 of Parameter_array_1_5, then copies rows 0 to 120 into
    ''' column 0. It returns True when every read succeeds. An exception shows the message box and
    ''' returns False, and column 1 keeps whatever rows were filled before it.
    ''' </summary>
    Friend Shared Function FinaliseConfiguration_1_5() As Boolean
        'THis function updates the main data array to be sent to the load point from all the form data.
        Try
            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate, and
            ' rows 0, 1 and 3 store that number directly.
            Parameter_array_1_5(0, 1) = CUShort(Module1.chLTest.CheckState)
            Parameter_array_1_5(1, 1) = CUShort(Module1.chDeepSleepEn.CheckState)
            ' Contrast goes through CShort, the only signed conversion here, so a value outside
            ' -32768 to 32767 raises OverflowException and ends in the catch.
            Parameter_array_1_5(2, 1) = CShort(Module1.udContrast.Value)
            Parameter_array_1_5(3, 1) = CUShort(Module1.chPSave.CheckState)
            ' Val reads the leading number and yields 0 instead of throwing when there is none, so
            ' "12abc" stores 12 and an empty box stores 0.
            Parameter_array_1_5(4, 1) = Val(Module1.tbMBSlave.Text)
            ' If nothing is selected, SelectedItem is Nothing and the ToString call throws,
            ' sending control to the catch; the same holds for every combo read below. The second
            ' argument is passed as is and is the same for every combo of the same kind.
            Parameter_array_1_5(5, 1) = GetIntegerFromString(Module1.cbMBBaudrate.SelectedItem.ToString, 40)
            Parameter_array_1_5(6, 1) = GetIntegerFromString(Module1.cbParityBit.SelectedItem.ToString, 50)

            Dim CharC As Integer
            ' Rows 109 to 120 hold the twelve characters of the engine number, one UTF-16 code per
            ' row. A text shorter than 12 characters makes ElementAt throw, and the method returns
            ' False.
            For CharC = 0 To 11
                Parameter_array_1_5(109 + CharC, 1) = Convert.ToInt16(Module1.mtEngNo.Text.ElementAt(CharC))
            Next


            ' Inputs A to E use five consecutive rows each, starting at 7, 12, 17, 22 and 27. Each
            ' block follows the order source, polarity, action, when, delay, and each passes the
            ' second arguments 5, 29, 23 and 6.
            Parameter_array_1_5(7, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 5) ' 7 DIA SOURCE SELECT
            Parameter_array_1_5(8, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 29) ' 8 DIA polarity
            Parameter_array_1_5(9, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 23) ' 9 DIA ACTION
            Parameter_array_1_5(10, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 6) ' 10 dia when
            ' The delay is multiplied by the factor in column 5 of the same row, then CUShort
            ' rounds to the nearest whole number with halves going to even. A delay of 2.5 with a
            ' factor of 1 stores 2. A product that rounds outside 0 to 65535 throws
            ' OverflowException.
            Parameter_array_1_5(11, 1) = CUShort(DigitalInputs.udDIADelay.Value * Parameter_array_1_5(11, 5))    ' 11 DIA delay

            Parameter_array_1_5(12, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 5)
            Parameter_array_1_5(13, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_5(14, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 23)
            Parameter_array_1_5(15, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 6)
            Parameter_array_1_5(16, 1) = CUShort(DigitalInputs.udDIBDelay.Value * Parameter_array_1_5(16, 5))

            Parameter_array_1_5(17, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 5)
            Parameter_array_1_5(18, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_5(19, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 23)
            Parameter_array_1_5(20, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 6)
            Parameter_array_1_5(21, 1) = CUShort(DigitalInputs.udDICDelay.Value * Parameter_array_1_5(21, 5))

            Parameter_array_1_5(22, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 5)
            Parameter_array_1_5(23, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_5(24, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 23)
            Parameter_array_1_5(25, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 6)
            Parameter_array_1_5(26, 1) = CUShort(DigitalInputs.udDIDDelay.Value * Parameter_array_1_5(26, 5))

            Parameter_array_1_5(27, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 5)
            Parameter_array_1_5(28, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_5(29, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 23)
            Parameter_array_1_5(30, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 6)
            Parameter_array_1_5(31, 1) = CUShort(DigitalInputs.udDIEDelay.Value * Parameter_array_1_5(31, 5))

            ' Outputs A to F take the row pairs 32 to 43, with source first and polarity second.
            Parameter_array_1_5(32, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 18)
            Parameter_array_1_5(33, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 30)

            Parameter_array_1_5(34, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 18)
            Parameter_array_1_5(35, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 30)

            Parameter_array_1_5(36, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 18)
            Parameter_array_1_5(37, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 30)

            Parameter_array_1_5(38, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 18)
            Parameter_array_1_5(39, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 30)

            Parameter_array_1_5(40, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 18)
            Parameter_array_1_5(41, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 30)

            Parameter_array_1_5(42, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 18)
            Parameter_array_1_5(43, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 30)

            ' Timer rows 44 to 49 use the same scale-and-round pattern as the input delays.
            Parameter_array_1_5(44, 1) = CUShort(frmTimers1.udEcoMonOn.Value * Parameter_array_1_5(44, 5))
            Parameter_array_1_5(45, 1) = CUShort(frmTimers1.udEcoStopHold.Value * Parameter_array_1_5(45, 5))
            Parameter_array_1_5(46, 1) = CUShort(frmTimers1.udEcoStopFail.Value * Parameter_array_1_5(46, 5))
            Parameter_array_1_5(47, 1) = CUShort(frmTimers1.udEcoPowerSave.Value * Parameter_array_1_5(47, 5))
            Parameter_array_1_5(48, 1) = CUShort(frmTimers1.udEcoChangeOver.Value * Parameter_array_1_5(48, 5))
            Parameter_array_1_5(49, 1) = CUShort(frmTimers1.udEcoDeepSleep.Value * Parameter_array_1_5(49, 5))

            ' The pole count is stored as half of it minus one, so 4 poles store 1 and 2 poles
            ' store 0. Convert.ToUInt16 throws on text that is not a whole non-negative number.
            Parameter_array_1_5(50, 1) = (Convert.ToUInt16(frmGenerator1.cbEcoPoles.SelectedItem.ToString) / 2) - 1
            Parameter_array_1_5(51, 1) = GetIntegerFromString(frmGenerator1.cbEcoAcSys.SelectedItem.ToString, 47)
            Parameter_array_1_5(52, 1) = CUShort(frmGenerator1.udEcoCTPrim.Value * Parameter_array_1_5(52, 5))
            Parameter_array_1_5(53, 1) = CUShort(frmGenerator1.udEcoLoadRating.Value * Parameter_array_1_5(53, 5))
            ' The generator rating ignores column 5 and uses a fixed factor of 10. The value is
            ' turned into text and parsed back as a Double, so 12.5 stores 125.
            Parameter_array_1_5(54, 1) = CUShort(Double.Parse(CStr(frmGenerator1.udEcoGenRating.Value)) * 10)

            Parameter_array_1_5(55, 1) = GetIntegerFromString(frmEngine1.cbEngineSpeed.SelectedItem.ToString, 38)
            Parameter_array_1_5(56, 1) = CUShort(frmEngine1.udTeeth.Value * Parameter_array_1_5(56, 5))
            Parameter_array_1_5(57, 1) = GetIntegerFromString(frmEngine1.cbUnderSpdAction.SelectedItem.ToString, 23)
            Parameter_array_1_5(58, 1) = CUShort(frmEngine1.udUSShutTh.Value * Parameter_array_1_5(58, 5))
            Parameter_array_1_5(59, 1) = CUShort(frmEngine1.udUSShutDelay.Value * Parameter_array_1_5(59, 5))
            Parameter_array_1_5(60, 1) = GetIntegerFromString(frmEngine1.cbOverSpdAction.SelectedItem.ToString, 23)
            Parameter_array_1_5(61, 1) = CUShort(frmEngine1.udOSShutTh.Value * Parameter_array_1_5(61, 5))
            Parameter_array_1_5(62, 1) = CUShort(frmEngine1.udOSShutDelay.Value * Parameter_array_1_5(62, 5))

            Parameter_array_1_5(63, 1) = CUShort(frmGovernor1.udActSpeed.Value * Parameter_array_1_5(63, 5))
            Parameter_array_1_5(64, 1) = GetIntegerFromString(frmGovernor1.cbActDir.SelectedItem.ToString, 34)

            Parameter_array_1_5(65, 1) = GetIntegerFromString(frmGovernor1.cbGovMode.SelectedItem.ToString, 43)
            Parameter_array_1_5(66, 1) = GetIntegerFromString(frmGovernor1.cbSetSpeedSel.SelectedItem.ToString, 49)
            Parameter_array_1_5(67, 1) = CUShort(frmGovernor1.udCrankBoost.Value * Parameter_array_1_5(67, 5))
            Parameter_array_1_5(68, 1) = CUShort(frmGovernor1.udDroop.Value * Parameter_array_1_5(68, 5))
            Parameter_array_1_5(69, 1) = CUShort(frmGovernor1.chEcoVarSpeed.CheckState)
            Parameter_array_1_5(70, 1) = CUShort(frmGovernor1.udStepUpRate.Value * Parameter_array_1_5(70, 5))
            Parameter_array_1_5(71, 1) = CUShort(frmGovernor1.udStepDownRate.Value * Parameter_array_1_5(71, 5))
            Parameter_array_1_5(72, 1) = CUShort(frmGovernor1.udEcoSetSpeed.Value * Parameter_array_1_5(72, 5))
            Parameter_array_1_5(73, 1) = CUShort(frmGovernor1.udEcoRPMRecovery.Value * Parameter_array_1_5(73, 5))
            Parameter_array_1_5(74, 1) = CUShort(frmGovernor1.udEcoLowVoltRec.Value * Parameter_array_1_5(74, 5))
            Parameter_array_1_5(75, 1) = CUShort(frmGovernor1.udEcoLowLoadEntry.Value * Parameter_array_1_5(75, 5))
            Parameter_array_1_5(76, 1) = CUShort(frmGovernor1.udEcoLowLoadExit.Value * Parameter_array_1_5(76, 5))
            Parameter_array_1_5(77, 1) = CUShort(frmGovernor1.cbEcoIdle.Value * Parameter_array_1_5(77, 5))
            Parameter_array_1_5(78, 1) = CUShort(frmGovernor1.udEcoRecovTime.Value * Parameter_array_1_5(78, 5))
            Parameter_array_1_5(79, 1) = CUShort(frmGovernor1.udEcoLowSatuVolt.Value * Parameter_array_1_5(79, 5))


            Dim loadpointcounter As Integer
            ' Eleven load points fill rows 80 to 101 in x,y pairs, with point n going to rows
            ' 80+2n and 81+2n. Point 3 lands in rows 86 and 87, and point 10 lands in rows 100 and
            ' 101. Every x uses the factor in row 80, column 5, and every y uses the factor in row
            ' 81, column 5.
            For loadpointcounter = 0 To 10 Step 1
                ' Double.Parse throws FormatException on an empty or non-numeric text box, which
                ' ends the reads with the earlier rows already written.
                Parameter_array_1_5(80 + (2 * loadpointcounter), 1) = CUShort(Double.Parse(frmGovernor1.tbRpmLoadx(loadpointcounter).Text) * Parameter_array_1_5(80, 5))
                Parameter_array_1_5(81 + (2 * loadpointcounter), 1) = CUShort(Double.Parse(frmGovernor1.tbRpmLoady(loadpointcounter).Text) * Parameter_array_1_5(81, 5))
            Next

            ' The PID gains and the remaining governor settings fill rows 102 to 108, just before
            ' the engine number rows, so every row from 0 to 120 has been written by the time the
            ' copy runs.
            Parameter_array_1_5(102, 1) = CUShort(frmGovernor1.udGenPIDKp.Value * Parameter_array_1_5(102, 5))
            Parameter_array_1_5(103, 1) = CUShort(frmGovernor1.udGenPIDKi.Value * Parameter_array_1_5(103, 5))
            Parameter_array_1_5(104, 1) = CUShort(frmGovernor1.udGenPIDKd.Value * Parameter_array_1_5(104, 5))
            Parameter_array_1_5(105, 1) = CUShort(frmGovernor1.udGenDither.Value * Parameter_array_1_5(105, 5))
            Parameter_array_1_5(106, 1) = CUShort(frmGovernor1.udGenGSTrigger.Value * Parameter_array_1_5(106, 5))
            Parameter_array_1_5(107, 1) = CUShort(frmGovernor1.udGenLoadFact.Value * Parameter_array_1_5(107, 5))
            Parameter_array_1_5(108, 1) = CUShort(frmGovernor1.udGenUnloadFact.Value * Parameter_array_1_5(108, 5))

            Dim newarraycounter As UShort
            ' This loop is reached only if every read above succeeded, so column 0 is either fully
            ' refreshed or left untouched by a failed read. Row 120, the last engine number
            ' character, is the highest row this method writes.
            For newarraycounter = 0 To 120 Step 1
                Parameter_array_1_5(newarraycounter, 0) = Parameter_array_1_5(newarraycounter, 1)
            Next

            ' Each of the six name slots is reset to 20 spaces, so every call lays its names over
            ' a blank 20-character field.
            For newarraycounter = 0 To 5 Step 1
                Aux_Inputs_Strings(newarraycounter) = "                    "
            Next

            ' The string is always 20 long here, so start_index is 20 / 2 = 10 and then 10 - 10 = 0. The
            ' name is written from index 0.
            Dim start_index = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)
            ' These steps run after the copy into column 0, so a failure in any name slot returns
            ' False with column 0 already holding the new values.
            start_index = 10 - start_index
            ' Remove drops as many leading spaces as the name has characters, and Insert puts the
            ' name in their place, so the length stays at 20. For example, "PUMP" gives PUMP
            ' followed by 16 spaces. An empty name leaves 20 spaces, and a name longer than 20
            ' characters makes Remove throw.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(start_index, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(start_index, DigitalInputs.tbDIAName.Text)

            start_index = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)
            start_index = 10 - start_index
            ' Slots 1 to 4 repeat the same remove-and-insert steps for the names of inputs B to E.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(start_index, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(start_index, DigitalInputs.tbDIBName.Text)

            start_index = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)
            start_index = 10 - start_index
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(start_index, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(start_index, DigitalInputs.tbDICName.Text)

            start_index = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)
            start_index = 10 - start_index
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(start_index, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(start_index, DigitalInputs.tbDIDName.Text)

            start_index = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)
            start_index = 10 - start_index
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(start_index, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(start_index, DigitalInputs.tbDIEName.Text)

            start_index = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)
            start_index = 10 - start_index
            ' Slot 5 holds the profile identifier from Module1 instead of an input name, padded to
            ' 20 characters in the same way.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(start_index, Module1.tbProfileId.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(start_index, Module1.tbProfileId.Text)

        Catch ex As Exception
            ' The same message is shown for every kind of exception, including bad form input and
            ' overflow, with the exception's own message in it.
            MsgBox("Some settings could not be read: " & ex.Message & " Please check every setup screen.", MsgBoxStyle.Exclamation)
            ' False tells the caller that gathering did not complete. If the failure came in the
            ' name slots, column 0 already has the new values.
            Return False
        End Try

        ' This line is reached only when every row and every name slot was filled without an
        ' exception.
        Return True
    End Function

End Class
