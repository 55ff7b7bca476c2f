Imports System.IO.Ports
Imports System

Partial Module M_EG1299__R2

    ''' <summary>
    ''' Copies one parameter set into the controls of several forms. Any exception stops the copy at
    ''' that point: controls already filled keep their new values, later ones stay as they were, and
    ''' the function returns False. It returns True only when every assignment completes.
    ''' </summary>
    Function InitialiseControlsFromFile_EG1299_R2() As Boolean
        ' Column 0 of Parameter_array_EG1299_R2 holds each parameter's stored value, and column 5
        ' of the same row is the divisor for most numeric controls. This function reads rows 0 to
        ' 135, but not in index order. Because a failure keeps earlier assignments, the order of
        ' the lines decides which controls are already filled when an exception stops the load.
        Try
            ' CheckState accepts 0, 1 or 2; any other stored value throws and ends the load.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_EG1299_R2(0, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_EG1299_R2(1, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_EG1299_R2(2, 0)
            ' The contrast value is copied as stored, with no column 5 divisor, so a stored 7
            ' shows as 7.
            frmModule.udContrast.Value = Parameter_array_EG1299_R2(3, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_EG1299_R2(4, 0)
            ' SelectedIndex throws for an index outside the item list, so the stored value must
            ' fit the combo's items.
            frmModule.cbCommMode.SelectedIndex = Parameter_array_EG1299_R2(5, 0)
            ' The slave address goes in through Text as the number's string form rather than
            ' through Value, so a stored 17 becomes "17".
            frmModule.udMBSlave.Text = Parameter_array_EG1299_R2(6, 0).ToString
            ' The second argument of GetStringFromInteger stays the same for each kind of control.
            ' Every input source passes 5, every input polarity 166, every action 153 and every
            ' activation 55, so a change to one list code must be made for all controls of that
            ' kind.
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(7, 0), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(8, 0), 198)
            '--------------------------------------------------------------------------------------
            '  Digital Inputs
            '--------------------------------------------------------------------------------------
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(9, 0), 5)
            ' This name is replaced later in this function by Aux_Inputs_Strings(0); this value
            ' stays only if the load fails in between. The rows for inputs A to E step by 6 (12,
            ' 18, 24, 30, 36).
            DigitalInputs.tbDIAName.Text = frmMain.DataSet_string.Tables(0).Rows(12)(3)
            ' Input A takes five consecutive parameters in the order source, polarity, action,
            ' activation and delay, starting at index 9. The name between source and polarity
            ' comes from the string table, not from the parameter array.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(10, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(11, 0), 153)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(12, 0), 55)
            ' The delay is copied as stored, with no column 5 divisor. Lowercase value is the same
            ' Value property, because Visual Basic ignores case in names.
            DigitalInputs.udDIADelay.value = Parameter_array_EG1299_R2(13, 0)
            ' Each input block steps by 5 parameter indexes, so input B starts at 14, input C at
            ' 19 and input E at 29.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(14, 0), 5)
            DigitalInputs.tbDIBName.Text = frmMain.DataSet_string.Tables(0).Rows(18)(3)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(15, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(16, 0), 153)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(17, 0), 55)
            ' Input B's delay is index 18: 14 plus the four fields before it.
            DigitalInputs.udDIBDelay.value = Parameter_array_EG1299_R2(18, 0)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(19, 0), 5)
            DigitalInputs.tbDICName.Text = frmMain.DataSet_string.Tables(0).Rows(24)(3)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(20, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(21, 0), 153)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(22, 0), 55)
            DigitalInputs.udDICDelay.value = Parameter_array_EG1299_R2(23, 0)
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(24, 0), 5)
            DigitalInputs.tbDIDName.Text = frmMain.DataSet_string.Tables(0).Rows(30)(3)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(25, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(26, 0), 153)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(27, 0), 55)
            DigitalInputs.udDIDDelay.value = Parameter_array_EG1299_R2(28, 0)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(29, 0), 5)
            DigitalInputs.tbDIEName.Text = frmMain.DataSet_string.Tables(0).Rows(36)(3)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(30, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(31, 0), 153)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(32, 0), 55)
            ' Input E's delay, index 33, is the last input parameter; the outputs continue at 34.
            DigitalInputs.udDIEDelay.value = Parameter_array_EG1299_R2(33, 0)
            '--------------------------------------------------------------------------------------
            '  Digital Outputs
            '--------------------------------------------------------------------------------------
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(34, 0), 132)
            ' Each output uses two parameters: source at an even index (34 to 44) and polarity at
            ' the next odd one, so output C uses 38 and 39.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(36, 0), 132)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(38, 0), 132)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(40, 0), 132)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(42, 0), 132)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(44, 0), 132)
            ' Polarities are set only after all six sources. A failure in this group can therefore
            ' leave the sources filled and the polarities unchanged.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(35, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(37, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(39, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(41, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(43, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(45, 0), 167)
            '--------------------------------------------------------------------------------------
            '  Shutdown timers
            '--------------------------------------------------------------------------------------
            frmTimers.udEcoMonOn.Value = Parameter_array_EG1299_R2(46, 0) / Parameter_array_EG1299_R2(46, 5)
            ' Like the timer above it, each timer shows column 0 divided by column 5 of its row.
            ' For example, a stored 300 with a divisor of 10 shows as 30.
            frmTimers.udEcoStopHold.Value = Parameter_array_EG1299_R2(47, 0) / Parameter_array_EG1299_R2(47, 5)
            frmTimers.udEcoStopFail.Value = Parameter_array_EG1299_R2(48, 0) / Parameter_array_EG1299_R2(48, 5)
            frmTimers.udEcoPowerSave.Value = Parameter_array_EG1299_R2(49, 0) / Parameter_array_EG1299_R2(49, 5)
            frmTimers.udEcoChangeOver.Value = Parameter_array_EG1299_R2(50, 0) / Parameter_array_EG1299_R2(50, 5)
            frmTimers.udEcoDeepSleep.Value = Parameter_array_EG1299_R2(51, 0) / Parameter_array_EG1299_R2(51, 5)
            ' Index 52 ends the timer group; the generator settings start at 53.
            frmTimers.udEcoAutoExitConfig.Value = Parameter_array_EG1299_R2(52, 0) / Parameter_array_EG1299_R2(52, 5)
            '--------------------------------------------------------------------------------------
            '  Generator Protection
            '--------------------------------------------------------------------------------------
            frmGenerator.cbEcoPoles.SelectedItem = Convert.ToString((Parameter_array_EG1299_R2(53, 0) + 1) * 2)
            ' The line above turns the stored pole code into a pole count as (code + 1) × 2, so
            ' code 0 selects "2" and code 1 selects "4". The AC system list instead goes through
            ' GetStringFromInteger with 194.
            frmGenerator.cbEcoAcSys.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(54, 0), 194)
            ' The CT primary and the rating both use the column 5 divisor, so a stored 1500 with
            ' divisor 10 shows as 150.
            frmGenerator.udEcoCTPrim.Value = Parameter_array_EG1299_R2(55, 0) / Parameter_array_EG1299_R2(55, 5)
            frmGenerator.udGenRate.Value = Parameter_array_EG1299_R2(56, 0) / Parameter_array_EG1299_R2(56, 5)
            ' Set by position, so this list's item order must match the stored codes.
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_EG1299_R2(57, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_EG1299_R2(58, 0) / Parameter_array_EG1299_R2(58, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_EG1299_R2(59, 0) / Parameter_array_EG1299_R2(59, 5)
            ' Like the overload action, this action is set by position through SelectedIndex, not
            ' through GetStringFromInteger as the engine actions are.
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_EG1299_R2(60, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_EG1299_R2(61, 0) / Parameter_array_EG1299_R2(61, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_EG1299_R2(62, 0) / Parameter_array_EG1299_R2(62, 5)
            '--------------------------------------------------------------------------------------
            '  Engine Protection
            '--------------------------------------------------------------------------------------
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(63, 0), 174)
            ' The tooth count is also divided by column 5, so it depends on that row's divisor as
            ' much as on the stored count.
            frmEngine.udTeeth.Value = Parameter_array_EG1299_R2(64, 0) / Parameter_array_EG1299_R2(64, 5)
            frmEngine.udWpointFreq.Value = Parameter_array_EG1299_R2(65, 0) / Parameter_array_EG1299_R2(65, 5)
            ' Under-speed and over-speed actions use list code 153, the same one as the digital
            ' input actions.
            frmEngine.cbUnderSpdAction.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(66, 0), 153)
            frmEngine.udUSShutTh.Value = Parameter_array_EG1299_R2(67, 0) / Parameter_array_EG1299_R2(67, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_EG1299_R2(68, 0) / Parameter_array_EG1299_R2(68, 5)
            frmEngine.cbOverSpdAction.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(69, 0), 153)
            frmEngine.udOSShutTh.Value = Parameter_array_EG1299_R2(70, 0) / Parameter_array_EG1299_R2(70, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_EG1299_R2(71, 0) / Parameter_array_EG1299_R2(71, 5)
            '--------------------------------------------------------------------------------------
            '  Droop Std Engine
            '--------------------------------------------------------------------------------------
            frmGovernor.udGenPIDKp.Value = Parameter_array_EG1299_R2(112, 0) / Parameter_array_EG1299_R2(112, 5)
            ' The PID gains use indexes 112 to 118 and are read before index 72. If the load fails
            ' partway, these controls may already hold new values while lower-indexed governor
            ' settings do not.
            frmGovernor.udGenPIDKi.Value = Parameter_array_EG1299_R2(113, 0) / Parameter_array_EG1299_R2(113, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_EG1299_R2(114, 0) / Parameter_array_EG1299_R2(114, 5)
            frmGovernor.udGenDither.Value = Parameter_array_EG1299_R2(115, 0) / Parameter_array_EG1299_R2(115, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_EG1299_R2(116, 0) / Parameter_array_EG1299_R2(116, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_EG1299_R2(117, 0) / Parameter_array_EG1299_R2(117, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_EG1299_R2(118, 0) / Parameter_array_EG1299_R2(118, 5)
            ' From here the governor block returns to index order from 72 to 89, then jumps to 119
            ' to 123. Indexes 90 to 111 belong to the curve loop below.
            frmGovernor.udActSpeed.Value = Parameter_array_EG1299_R2(72, 0) / Parameter_array_EG1299_R2(72, 5)
            frmGovernor.cbActDir.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(73, 0), 171)
            frmGovernor.cbGovMode.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(74, 0), 190)
            frmGovernor.cbSetSpeedSel.SelectedItem = GetStringFromInteger(Parameter_array_EG1299_R2(75, 0), 202)
            ' These two are copied without the column 5 divisor.
            frmGovernor.udCrankBoost.Value = Parameter_array_EG1299_R2(76, 0)
            ' Droop, like crank boost above it, skips the column 5 divisor, so a stored 5 shows as
            ' 5.
            frmGovernor.udDroop.Value = Parameter_array_EG1299_R2(77, 0)
            ' Variable speed is a check box, so its stored value is cast straight to CheckState,
            ' the same way as the module check boxes.
            frmGovernor.chEcoVarSpeed.CheckState = Parameter_array_EG1299_R2(78, 0)
            frmGovernor.udStepUpRate.Value = Parameter_array_EG1299_R2(79, 0) / Parameter_array_EG1299_R2(79, 5)
            frmGovernor.udStepDownRate.Value = Parameter_array_EG1299_R2(80, 0) / Parameter_array_EG1299_R2(80, 5)
            frmGovernor.udEcoSetSpeed.Value = Parameter_array_EG1299_R2(81, 0) / Parameter_array_EG1299_R2(81, 5)
            frmGovernor.udEcoRPMRecovery.Value = Parameter_array_EG1299_R2(82, 0) / Parameter_array_EG1299_R2(82, 5)
            frmGovernor.udEcoLowVoltRec.Value = Parameter_array_EG1299_R2(83, 0) / Parameter_array_EG1299_R2(83, 5)
            frmGovernor.udEcoLowLoadEntry.Value = Parameter_array_EG1299_R2(84, 0) / Parameter_array_EG1299_R2(84, 5)
            frmGovernor.udEcoLowLoadExit.Value = Parameter_array_EG1299_R2(85, 0) / Parameter_array_EG1299_R2(85, 5)
            ' Despite its prefix, this control is set through Value and uses the column 5 divisor
            ' like the numeric controls around it.
            frmGovernor.cbEcoIdle.Value = Parameter_array_EG1299_R2(86, 0) / Parameter_array_EG1299_R2(86, 5)
            frmGovernor.udEcoRecovTime.Value = Parameter_array_EG1299_R2(87, 0) / Parameter_array_EG1299_R2(87, 5)
            frmGovernor.udEcoLowSatuVolt.Value = Parameter_array_EG1299_R2(88, 0) / Parameter_array_EG1299_R2(88, 5)
            frmGovernor.udEcoStepUpRate.Value = Parameter_array_EG1299_R2(89, 0) / Parameter_array_EG1299_R2(89, 5)
            ' Indexes 119 to 123 follow the PID block at 112 to 118; the curve loop fills the gap
            ' between 89 and 112.
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_EG1299_R2(119, 0) / Parameter_array_EG1299_R2(119, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_EG1299_R2(120, 0) / Parameter_array_EG1299_R2(120, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_EG1299_R2(121, 0) / Parameter_array_EG1299_R2(121, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_EG1299_R2(122, 0) / Parameter_array_EG1299_R2(122, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_EG1299_R2(123, 0) / Parameter_array_EG1299_R2(123, 5)
            ' The speed/load curve has 11 points, with x at even indexes 90 to 110 and y at odd
            ' indexes 91 to 111; point 10 uses 110 and 111.
            For i As Integer = 0 To 10
                ' Text receives the stored number in string form, with no divisor. tbRpmLoadx and
                ' tbRpmLoady are indexed up to 10, so a shorter collection throws and ends the
                ' load.
                frmGovernor.tbRpmLoadx(i).Text = Parameter_array_EG1299_R2(90 + (i * 2), 0)
                ' For i = 3, x comes from index 96 and y from index 97.
                frmGovernor.tbRpmLoady(i).Text = Parameter_array_EG1299_R2(91 + (i * 2), 0)
            Next

            ' Nothing gives the Char its default value, character code 0. Each pass of the loop
            ' overwrites it before it is used.
            Dim char_temp As Char = Nothing
            ' The loop runs over positions 0 to 11, one pass for each of the twelve engine number
            ' parameters.
            For i As Integer = 0 To 11
                ' Twelve parameters from index 124 to 135 each hold one character code of the
                ' engine number. Convert.ToChar throws for a value outside 0 to 65535.
                char_temp = Convert.ToChar(Parameter_array_EG1299_R2(124 + i, 0))
                ''''''''''''''''''''''''''Change char array to string array"
                temp_string_engine = temp_string_engine.Remove(i, 1)
                ' Remove followed by Insert at the same position replaces the single character at
                ' i. temp_string_engine is not local to this function, so it keeps its contents
                ' between calls. It must be at least 12 characters long, because Remove throws
                ' once i passes its end.
                temp_string_engine = temp_string_engine.Insert(i, char_temp)
            Next
            ' '#' marks unused positions; each one becomes a space and the trailing ones are
            ' trimmed, so "AB12########" shows as "AB12".
            If temp_string_engine.Contains("#") Then
                ' Inner '#' characters become spaces as well, so "A#B#########" shows as "A B".
                frmModule.mtEngNo.Text = temp_string_engine.Replace("#", " ").ToString.TrimEnd()
            Else
                ' Without any '#', only trailing whitespace is trimmed; leading and inner spaces
                ' stay.
                frmModule.mtEngNo.Text = temp_string_engine.ToString.TrimEnd()
            End If

            'Strings
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            ' Aux_Inputs_Strings(1) replaces the name read earlier from row 18, with trailing
            ' whitespace removed.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            ' This overwrites the input C name taken from row 24.
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            ' This overwrites the input D name taken from row 30.
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            ' This overwrites the input E name taken from row 36. The five names are set only
            ' after the engine number has loaded, so a failure there leaves the string table names
            ' in place.
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            ' The sixth auxiliary string holds the profile id, not an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()

        Catch ex As Exception
            ' Integer 0 converts to False for the Boolean return.
            Return 0
        End Try
        ' Integer 1 converts to True.
        Return 1
    End Function

End Module
