' Copies a saved settings table into the controls of several configuration forms. The single
' function walks the first table of frmMain.FileSavingDataSet row by row, always reading column 3,
' and each row's position ties it to one fixed control. Each value is converted on the way in: it
' may be divided by the per-row divisor in column 5 of Parameter_array_EG1299_R2, mapped through
' GetStringFromInteger, used as a list index, or turned from character codes into text. The shared
' module strings temp_string_engine and Aux_Inputs_Strings are rebuilt as scratch buffers before
' their text reaches the forms. The dataset must be filled before the call, and the first
' exception stops the copy, so controls set before the failing row keep their new values.
Partial Module M_EG1299__R2

    ''' <summary>
    ''' Returns True only when every row from 0 to 142 has been read and assigned, except row 136,
    ''' which is not read here. Any missing row, unconvertible value or rejected control value lands
    ''' in the Catch block and gives False.
    ''' </summary>
    Public Function InitControlsFromXML_EG1299_R2() As Boolean
        Try
            ' CheckState is assigned straight from the stored object, so the value must convert
            ' implicitly to the CheckState enum (0 unchecked, 1 checked, 2 indeterminate).
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(0)(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1)(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2)(3)

            ' The stored raw value is divided by its row's divisor, and Convert.ToUInt16 then
            ' rounds to the nearest whole number, with ties going to the even number. For example,
            ' raw 50 with divisor 10 gives 5. A negative result throws, and the function returns
            ' False.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(3)(3)) / Parameter_array_EG1299_R2(3, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4)(3)
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(5)(3), 182)
            ' The slave address goes in through Text rather than Value, so the stored value is
            ' shown as its string form.
            frmModule.udMBSlave.Text = frmMain.FileSavingDataSet.Tables(0).Rows(6)(3).ToString()
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(7)(3), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(8)(3), 198)

            ' Each digital input uses five consecutive rows in a fixed order: source, polarity,
            ' action, activation and delay. Input A uses rows 9–13, and B, C, D and E start at
            ' rows 14, 19, 24 and 29. Polarity, action and activation are stored as list
            ' positions, not as text.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(9)(3), 5)
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(10)(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11)(3)

            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(12)(3)
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) / Parameter_array_EG1299_R2(13, 5))

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(14)(3), 5)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(15)(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(16)(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(17)(3)
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) / Parameter_array_EG1299_R2(18, 5))

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(19)(3), 5)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20)(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(21)(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(22)(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) / Parameter_array_EG1299_R2(23, 5))

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(24)(3), 5)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(25)(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(26)(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(27)(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) / Parameter_array_EG1299_R2(28, 5))

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(29)(3), 5)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30)(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31)(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(32)(3)
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) / Parameter_array_EG1299_R2(33, 5))

            ' The output rows interleave. Source values sit at even rows 34–44 and polarity values
            ' at odd rows 35–45, one pair per output A–F. This block takes every second row,
            ' starting at 34.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34)(3), 132)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(36)(3), 132)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(38)(3), 132)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(40)(3), 132)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42)(3), 132)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44)(3), 132)

            ' These are the odd rows of the same interleaved pairs, so output A's polarity (row
            ' 35) directly follows its source (row 34).
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35)(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(37)(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39)(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41)(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43)(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45)(3)

            ' Timer settings occupy rows 46–52, and each one is scaled by the divisor stored for
            ' the same row index.
            frmTimers.udEcoMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) / Parameter_array_EG1299_R2(46, 5))
            frmTimers.udEcoStopHold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) / Parameter_array_EG1299_R2(47, 5))
            frmTimers.udEcoStopFail.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) / Parameter_array_EG1299_R2(48, 5))
            frmTimers.udEcoPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) / Parameter_array_EG1299_R2(49, 5))
            frmTimers.udEcoChangeOver.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) / Parameter_array_EG1299_R2(50, 5))
            frmTimers.udEcoDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) / Parameter_array_EG1299_R2(51, 5))
            frmTimers.udEcoAutoExitConfig.Value = frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) / Parameter_array_EG1299_R2(52, 5)

            ' Generator settings run from row 53 to row 62. Pole count and AC system are list
            ' positions, and the action rows go through GetStringFromInteger with lookup argument
            ' 153.
            frmGenerator.cbEcoPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(53)(3)
            frmGenerator.cbEcoAcSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54)(3)
            frmGenerator.udEcoCTPrim.Value = frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) / Parameter_array_EG1299_R2(55, 5)
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) / Parameter_array_EG1299_R2(56, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(57)(3), 153)
            frmGenerator.udLoadMonTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(58)(3) / Parameter_array_EG1299_R2(58, 5)
            frmGenerator.udOLDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) / Parameter_array_EG1299_R2(59, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(60)(3), 153)
            frmGenerator.udLoadUnbalTh1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) / Parameter_array_EG1299_R2(61, 5)
            frmGenerator.udLoadUnbalDelay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) / Parameter_array_EG1299_R2(62, 5)

            ' Engine settings span rows 63–71. Speed mode and both trip actions are list
            ' positions, while teeth count and thresholds are scaled by their row divisors.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(63)(3)
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(64)(3) / Parameter_array_EG1299_R2(64, 5))
            frmEngine.udWpointFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(65)(3) / Parameter_array_EG1299_R2(65, 5))

            frmEngine.cbUnderSpdAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(66)(3)
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(67)(3) / Parameter_array_EG1299_R2(67, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(68)(3) / Parameter_array_EG1299_R2(68, 5))
            frmEngine.cbOverSpdAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(69)(3)
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(70)(3) / Parameter_array_EG1299_R2(70, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(71)(3) / Parameter_array_EG1299_R2(71, 5))

            ' Governor settings run from row 72 through row 123, with the rpm/load curve in the
            ' middle of this range.
            frmGovernor.udActSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(72)(3) / Parameter_array_EG1299_R2(72, 5)
            frmGovernor.cbActDir.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(73)(3), 171)
            frmGovernor.cbGovMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(74)(3), 190)
            frmGovernor.cbSetSpeedSel.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(75)(3), 202)
            ' Rows 76–78 are assigned as stored, without any divisor.
            frmGovernor.udCrankBoost.Value = frmMain.FileSavingDataSet.Tables(0).Rows(76)(3)
            frmGovernor.udDroop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(77)(3)
            frmGovernor.chEcoVarSpeed.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(78)(3)
            frmGovernor.udStepUpRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(79)(3) / Parameter_array_EG1299_R2(79, 5)
            frmGovernor.udStepDownRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(80)(3) / Parameter_array_EG1299_R2(80, 5)
            frmGovernor.udEcoSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(81)(3) / Parameter_array_EG1299_R2(81, 5)
            frmGovernor.udEcoRPMRecovery.Value = frmMain.FileSavingDataSet.Tables(0).Rows(82)(3) / Parameter_array_EG1299_R2(82, 5)
            frmGovernor.udEcoLowVoltRec.Value = frmMain.FileSavingDataSet.Tables(0).Rows(83)(3) / Parameter_array_EG1299_R2(83, 5)
            frmGovernor.udEcoLowLoadEntry.Value = frmMain.FileSavingDataSet.Tables(0).Rows(84)(3) / Parameter_array_EG1299_R2(84, 5)
            frmGovernor.udEcoLowLoadExit.Value = frmMain.FileSavingDataSet.Tables(0).Rows(85)(3) / Parameter_array_EG1299_R2(85, 5)
            frmGovernor.cbEcoIdle.Value = frmMain.FileSavingDataSet.Tables(0).Rows(86)(3) / Parameter_array_EG1299_R2(86, 5)
            frmGovernor.udEcoRecovTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(87)(3) / Parameter_array_EG1299_R2(87, 5)
            frmGovernor.udEcoLowSatuVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(88)(3) / Parameter_array_EG1299_R2(88, 5)
            frmGovernor.udEcoStepUpRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(89)(3) / Parameter_array_EG1299_R2(89, 5)
            ' The curve has eleven points stored as interleaved x/y pairs. Point j's x comes from
            ' row 90+2j and its y from row 91+2j, so j=0 uses rows 90–91 and j=10 uses rows
            ' 110–111. The next setting therefore starts at row 112.
            For j As Integer = 0 To 10
                frmGovernor.tbRpmLoadx(j).Text = frmMain.FileSavingDataSet.Tables(0).Rows(90 + (2 * j))(3)
                frmGovernor.tbRpmLoady(j).Text = frmMain.FileSavingDataSet.Tables(0).Rows(91 + (2 * j))(3)
            Next
            ' PID gains, dither, load factors and start-up timing fill rows 112–123, each scaled
            ' by its own divisor.
            frmGovernor.udGenPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(112)(3) / Parameter_array_EG1299_R2(112, 5)
            frmGovernor.udGenPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows(113)(3) / Parameter_array_EG1299_R2(113, 5)
            frmGovernor.udGenPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(114)(3) / Parameter_array_EG1299_R2(114, 5)
            frmGovernor.udGenDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows(115)(3) / Parameter_array_EG1299_R2(115, 5)
            frmGovernor.udGenGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows(116)(3) / Parameter_array_EG1299_R2(116, 5)
            frmGovernor.udGenLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(117)(3) / Parameter_array_EG1299_R2(117, 5)
            frmGovernor.udGenUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(118)(3) / Parameter_array_EG1299_R2(118, 5)
            frmGovernor.udInitLowSpdDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(119)(3) / Parameter_array_EG1299_R2(119, 5)
            frmGovernor.udInitLowSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(120)(3) / Parameter_array_EG1299_R2(120, 5)
            frmGovernor.udPidTrigSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(121)(3) / Parameter_array_EG1299_R2(121, 5)
            frmGovernor.udRampUpTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(122)(3) / Parameter_array_EG1299_R2(122, 5)
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123)(3) / Parameter_array_EG1299_R2(123, 5))

            Dim t1 As Object
            Dim T As Char
            T = ""

            ' Rows 124–135 each hold one character code of a 12-character engine number. Chr turns
            ' each code into a character, which then overwrites position j of the shared buffer.
            For j As Integer = 0 To 11
                t1 = frmMain.FileSavingDataSet.Tables(0).Rows(124 + j)(3)
                T = Chr(frmMain.FileSavingDataSet.Tables(0).Rows(124 + j)(3))
                ' Remove followed by Insert swaps exactly one character, so the buffer keeps its
                ' length. It must already be at least 12 characters long, or Remove throws and the
                ' function returns False.
                temp_string_engine = temp_string_engine.Remove(j, 1)
                temp_string_engine = temp_string_engine.Insert(j, T)
            Next
            ' '#' marks padding in the stored engine number. It becomes a space and trailing
            ' spaces are trimmed, so "AB12########" is shown as "AB12".
            If temp_string_engine.Contains("#") Then
                frmModule.mtEngNo.Text = temp_string_engine.Replace("#", " ").ToString().TrimEnd()
            Else
                frmModule.mtEngNo.Text = temp_string_engine.ToString().TrimEnd()
            End If

            Dim len As Integer
            Dim Index As Integer

            ' Every name slot is reset to 20 spaces, so text from an earlier load cannot leak into
            ' this one. Each name is then centred inside this 20-character field.
            For j As Integer = 0 To 5
                Aux_Inputs_Strings(j) = "                    "
            Next
            Dim temp_name As String

            ' Input names start at row 137, after the engine number rows.
            temp_name = frmMain.FileSavingDataSet.Tables(0).Rows(137)(3).ToString()
            ' To centre a name, half its length (rounded by CInt, ties to even) is subtracted from
            ' 10 to get the start index. For example, "PUMP" has length 4, so len is 2 and Index
            ' is 8. A 7-character name gives 3.5, which rounds to 4, so Index is 6. An empty name
            ' leaves the slot as all spaces.
            len = CInt(temp_name.Length() / 2)
            Index = 10 - len

            ' The step removes as many spaces as the name has characters and then inserts the
            ' name, so the slot stays 20 characters long. A name longer than 20 characters makes
            ' Remove throw, and the load returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Remove(Index, temp_name.Length())
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Insert(Index, temp_name)

            ' Rows 138–142 repeat the same centring for slots 1–5.
            temp_name = frmMain.FileSavingDataSet.Tables(0).Rows(138)(3).ToString()
            len = CInt(temp_name.Length() / 2)
            Index = 10 - len

            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Remove(Index, temp_name.Length())
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Insert(Index, temp_name)


            temp_name = frmMain.FileSavingDataSet.Tables(0).Rows(139)(3).ToString()
            len = CInt(temp_name.Length() / 2)
            Index = 10 - len

            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Remove(Index, temp_name.Length())
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Insert(Index, temp_name)


            temp_name = frmMain.FileSavingDataSet.Tables(0).Rows(140)(3).ToString()
            len = CInt(temp_name.Length() / 2)
            Index = 10 - len

            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Remove(Index, temp_name.Length())
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Insert(Index, temp_name)


            temp_name = frmMain.FileSavingDataSet.Tables(0).Rows(141)(3).ToString()
            len = CInt(temp_name.Length() / 2)
            Index = 10 - len

            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Remove(Index, temp_name.Length())
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Insert(Index, temp_name)


            temp_name = frmMain.FileSavingDataSet.Tables(0).Rows(142)(3).ToString()
            len = CInt(temp_name.Length() / 2)
            Index = 10 - len

            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Remove(Index, temp_name.Length())
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Insert(Index, temp_name)


            ' TrimEnd removes only the right-hand padding, so the leading spaces from centring
            ' stay in the text. "PUMP" therefore appears as eight spaces followed by "PUMP".
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString().TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString().TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString().TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString().TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString().TrimEnd()
            ' The sixth slot, filled from row 142, becomes the profile id rather than an input
            ' name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(5).ToString().TrimEnd()

            ' True is reached only after every assignment above has succeeded.
            Return True

        Catch ex As Exception
            ' The exception is discarded, so the caller learns only that loading failed, not which
            ' row caused it.
            Return False
        End Try
    End Function


End Module
