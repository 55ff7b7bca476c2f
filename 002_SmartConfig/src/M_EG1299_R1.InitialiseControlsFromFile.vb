' Fills the configuration forms from values already loaded into Parameter_array_1_5 and the string
' tables. Each numeric parameter is read from column 0 of its row. Where the row's column 5 holds
' a scale, the raw value is divided by it before it goes into a spin box. List choices go through
' GetStringFromInteger, and check boxes take the raw value as a CheckState. Rows are grouped by
' form: 0-6 module, 7-31 digital inputs, 32-43 outputs, 44-49 timers, 50-54 generator, 55-62
' engine and 63-112 governor. The array, frmMain.DataSet_string and Aux_Inputs_Strings must be
' filled before InitialiseControlsFromFile_1_5 is called.
Partial Module M_EG1299_R1

#Region "Parameter file definition"

#End Region

#Region "Initialisation from file"

    ''' <summary>
    ''' This function initializes the GUI with values retrieved from parameter file
    ''' </summary>
    ''' <returns>True is everything was OK, False otherwise</returns>
    ''' <remarks></remarks>
    Public Function InitialiseControlsFromFile_1_5() As Boolean

        ' Any exception from a conversion, a row lookup or a control setter stops the fill at that
        ' point. Controls set before it keep their new values and later ones keep their old ones.
        ' The exception itself is discarded and the caller only sees False.
        Try

            'PID Parameters
            frmGovernor.udGenPIDKp.Value = CDec(Parameter_array_1_5(102, 0) / Parameter_array_1_5(102, 5))
            ' Scaled values divide the raw column 0 entry by the column 5 entry, so a raw 150 with
            ' a scale of 100 shows 1.5. A zero scale makes the conversion to Decimal fail. A
            ' result outside the spin box's Minimum to Maximum range makes the Value setter throw.
            ' Both cases end the fill with False.
            frmGovernor.udGenPIDKi.Value = CDec(Parameter_array_1_5(103, 0) / Parameter_array_1_5(103, 5))
            frmGovernor.udGenPIDKd.Value = CDec(Parameter_array_1_5(104, 0) / Parameter_array_1_5(104, 5))
            frmGovernor.udGenDither.Value = CDec(Parameter_array_1_5(105, 0) / Parameter_array_1_5(105, 5))
            frmGovernor.udGenGSTrigger.Value = CDec(Parameter_array_1_5(106, 0) / Parameter_array_1_5(106, 5))
            frmGovernor.udGenLoadFact.Value = CDec(Parameter_array_1_5(107, 0) / Parameter_array_1_5(107, 5))
            frmGovernor.udGenUnloadFact.Value = CDec(Parameter_array_1_5(108, 0) / Parameter_array_1_5(108, 5))
            frmGovernor.udActSpeed.Value = CDec(Parameter_array_1_5(63, 0) / Parameter_array_1_5(63, 5))
            ' GetStringFromInteger turns the stored code into the text assigned as the selected
            ' item, so that text must equal an entry in the combo box's list for the choice to
            ' show. The second argument differs per kind of list and is shared by similar lists,
            ' such as 153 for the speed protection actions and the input actions.
            frmGovernor.cbActDir.SelectedItem = GetStringFromInteger(Parameter_array_1_5(64, 0), 171)
            frmGovernor.cbGovMode.SelectedItem = GetStringFromInteger(Parameter_array_1_5(65, 0), 188)
            frmGovernor.cbSetSpeedSel.SelectedItem = GetStringFromInteger(Parameter_array_1_5(66, 0), 202)
            ' Crank boost, droop, contrast and the input delays are used raw, without the column 5
            ' scale.
            frmGovernor.udCrankBoost.Value = CDec(Parameter_array_1_5(67, 0))

            'Eco mode
            frmGovernor.udDroop.Value = CDec(Parameter_array_1_5(68, 0))
            ' Check boxes take the raw value as a CheckState: 0 is unchecked, 1 is checked and 2
            ' is indeterminate. Other values are rejected by the setter and end the fill with
            ' False.
            frmGovernor.chEcoVarSpeed.CheckState = CType(Parameter_array_1_5(69, 0), CheckState)

            frmGovernor.udStepUpRate.Value = CDec(Parameter_array_1_5(70, 0) / Parameter_array_1_5(70, 5))
            frmGovernor.udStepDownRate.Value = CDec(Parameter_array_1_5(71, 0) / Parameter_array_1_5(71, 5))
            frmGovernor.udEcoSetSpeed.Value = CDec(Parameter_array_1_5(72, 0) / Parameter_array_1_5(72, 5))
            frmGovernor.udEcoRPMRecovery.Value = CDec(Parameter_array_1_5(73, 0) / Parameter_array_1_5(73, 5))
            frmGovernor.udEcoLowVoltRec.Value = CDec(Parameter_array_1_5(74, 0) / Parameter_array_1_5(74, 5))
            frmGovernor.udEcoLowLoadEntry.Value = CDec(Parameter_array_1_5(75, 0) / Parameter_array_1_5(75, 5))
            frmGovernor.udEcoLowLoadExit.Value = CDec(Parameter_array_1_5(76, 0) / Parameter_array_1_5(76, 5))
            frmGovernor.cbEcoIdle.Value = CDec(Parameter_array_1_5(77, 0) / Parameter_array_1_5(77, 5))
            frmGovernor.udEcoRecovTime.Value = CDec(Parameter_array_1_5(78, 0) / Parameter_array_1_5(78, 5))
            frmGovernor.udEcoLowSatuVolt.Value = CDec(Parameter_array_1_5(79, 0) / Parameter_array_1_5(79, 5))
            frmGovernor.udInitLowSpdDelay.Value = CDec(Parameter_array_1_5(109, 0) / Parameter_array_1_5(109, 5))
            frmGovernor.udInitLowSpd.Value = CDec(Parameter_array_1_5(110, 0) / Parameter_array_1_5(110, 5))
            frmGovernor.udPidTrigSpd.Value = CDec(Parameter_array_1_5(111, 0) / Parameter_array_1_5(111, 5))
            frmGovernor.udRampUpTime.Value = CDec(Parameter_array_1_5(112, 0) / Parameter_array_1_5(112, 5))
            ' Eleven curve points, i from 0 to 10, are stored as interleaved pairs, with x at row
            ' 80 + 2i and y at row 81 + 2i. So i = 3 reads rows 86 and 87, and the last point
            ' reads rows 100 and 101, just below the PID rows that start at 102. These values go
            ' into text boxes unscaled.
            For i As Integer = 0 To 10
                frmGovernor.tbRpmLoadx(i).Text = Parameter_array_1_5(80 + (2 * i), 0).ToString
                frmGovernor.tbRpmLoady(i).Text = CStr(Parameter_array_1_5(81 + (2 * i), 0))
            Next

            '------ Tab ENGINE
            '''''''''''''''''Engine Speed
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_1_5(55, 0), 175)
            frmEngine.udTeeth.Value = CDec(Parameter_array_1_5(56, 0) / Parameter_array_1_5(56, 5))
            'Low speed protection
            frmEngine.cbUnderSpdAction.SelectedItem = GetStringFromInteger(Parameter_array_1_5(57, 0), 153)
            frmEngine.udUSShutTh.Value = CDec(Parameter_array_1_5(58, 0) / Parameter_array_1_5(58, 5))
            frmEngine.udUSShutDelay.Value = CDec(Parameter_array_1_5(59, 0) / Parameter_array_1_5(59, 5))
            'High speed protection
            frmEngine.cbOverSpdAction.SelectedItem = GetStringFromInteger(Parameter_array_1_5(60, 0), 153)
            frmEngine.udOSShutTh.Value = CDec(Parameter_array_1_5(61, 0) / Parameter_array_1_5(61, 5))
            frmEngine.udOSShutDelay.Value = CDec(Parameter_array_1_5(62, 0) / Parameter_array_1_5(62, 5))

            '------ Tab GENERATOR
            'Eco mode
            frmGenerator.cbEcoPoles.SelectedItem = Convert.ToString((Parameter_array_1_5(50, 0) + 1) * 2)
            ' Unlike the pole count just above, the AC system choice goes through
            ' GetStringFromInteger. The pole count is rebuilt as (code + 1) * 2, so code 0 gives
            ' "2" and code 2 gives "6".
            frmGenerator.cbEcoAcSys.SelectedItem = GetStringFromInteger(Parameter_array_1_5(51, 0), 194)
            frmGenerator.udEcoCTPrim.Value = CDec(Parameter_array_1_5(52, 0) / Parameter_array_1_5(52, 5))
            frmGenerator.udEcoGenRating.Value = CDec(Parameter_array_1_5(54, 0) / Parameter_array_1_5(54, 5))

            '------ Tab TIMERS
            frmTimers.udEcoMonOn.Value = CDec(Parameter_array_1_5(44, 0) / Parameter_array_1_5(44, 5))
            frmTimers.udEcoStopHold.Value = CDec(Parameter_array_1_5(45, 0) / Parameter_array_1_5(45, 5))
            frmTimers.udEcoStopFail.Value = CDec(Parameter_array_1_5(46, 0) / Parameter_array_1_5(46, 5))
            frmTimers.udEcoPowerSave.Value = CDec(Parameter_array_1_5(47, 0) / Parameter_array_1_5(47, 5))
            frmTimers.udEcoChangeOver.Value = CDec(Parameter_array_1_5(48, 0) / Parameter_array_1_5(48, 5))
            frmTimers.udEcoDeepSleep.Value = CDec(Parameter_array_1_5(49, 0) / Parameter_array_1_5(49, 5))


            '------ Tab OUTPUTS
            'Digital outputs
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_1_5(32, 0), 96)
            ' Output sources sit on even rows 32 to 42 and each output's polarity on the next odd
            ' row, so output A uses rows 32 and 33 and output F uses rows 42 and 43.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_5(34, 0), 96)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_1_5(36, 0), 96)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_1_5(38, 0), 96)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_1_5(40, 0), 96)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_1_5(42, 0), 96)
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_1_5(33, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_1_5(35, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_1_5(37, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_1_5(39, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_1_5(41, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_1_5(43, 0), 167)

            '------ Tab Digital Input
            'Binary input D-I
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_1_5(7, 0), 5)
            ' Each input uses five consecutive rows starting at 7 (source, polarity, action,
            ' activation, delay), so input B starts at row 12 and input E at row 27. Its name
            ' comes from column 3 of string-table rows 10, 16, 22, 28 and 34. CStr of a DBNull
            ' cell throws and ends the fill with False.
            DigitalInputs.tbDIAName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(10).Item(3))
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_5(8, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_5(9, 0), 153)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_5(10, 0), 55)
            DigitalInputs.udDIADelay.Value = CDec(Parameter_array_1_5(11, 0))
            'Binary input D-I
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_5(12, 0), 5)
            DigitalInputs.tbDIBName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(16).Item(3))
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_5(13, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_1_5(14, 0), 153)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_5(15, 0), 55)
            DigitalInputs.udDIBDelay.Value = CDec(Parameter_array_1_5(16, 0))
            'Binary input D-I
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_1_5(17, 0), 5)
            DigitalInputs.tbDICName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(22).Item(3))
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_5(18, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_1_5(19, 0), 153)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_5(20, 0), 55)
            DigitalInputs.udDICDelay.Value = CDec(Parameter_array_1_5(21, 0))
            'Binary input D-I
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_1_5(22, 0), 5)
            DigitalInputs.tbDIDName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(28).Item(3))
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_5(23, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_1_5(24, 0), 153)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_5(25, 0), 55)
            DigitalInputs.udDIDDelay.Value = CDec(Parameter_array_1_5(26, 0))
            'Binary input D-I
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_1_5(27, 0), 5)
            DigitalInputs.tbDIEName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(34).Item(3))
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_5(28, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_1_5(29, 0), 153)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_5(30, 0), 55)
            DigitalInputs.udDIEDelay.Value = CDec(Parameter_array_1_5(31, 0))

            '------- Tab Module (general)
            frmModule.chPowerOnLampTest.CheckState = CType(Parameter_array_1_5(0, 0), CheckState)
            ' Module settings take rows 0 to 6, with check boxes fed directly from the raw values.
            frmModule.chDeepSleepEn.CheckState = CType(Parameter_array_1_5(1, 0), CheckState)
            frmModule.udContrast.Value = CDec(Parameter_array_1_5(2, 0))
            frmModule.chPowerSaveMode.CheckState = CType(Parameter_array_1_5(3, 0), CheckState)
            ' The communication mode is always set to MODBUS; no parameter row is read for it.
            frmModule.cbCommMode.SelectedItem = "MODBUS"
            ' The slave address is assigned through Text rather than Value, as the unscaled
            ' number.
            frmModule.udMBSlave.Text = Parameter_array_1_5(4, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_1_5(5, 0), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_1_5(6, 0), 198)
            ' Mask and prompt are set before the text so that the engine number from string-table
            ' row 8 is placed into the twelve alphanumeric positions, with unfilled positions
            ' shown as #.
            frmModule.mtEngNo.Mask = "AAAAAAAAAAAA"
            frmModule.mtEngNo.PromptChar = "#"c
            frmModule.mtEngNo.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(8).Item(3))
            ' These lines run after the per-input assignments above, so the names left in the
            ' input boxes come from Aux_Inputs_Strings with trailing spaces trimmed. Entry 5
            ' supplies the profile id. A Nothing entry makes ToString throw, which ends the fill
            ' with False.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(5).ToString.TrimEnd

            ' Reached only when every assignment above succeeded.
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function


#End Region

End Module
