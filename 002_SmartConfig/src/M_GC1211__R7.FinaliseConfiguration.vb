' Copies the values entered on the module, sensor, digital input, output, timer, generator, mains,
' engine, maintenance and governor forms into column 0 of the shared ParameterArray_GC1211_R7
' table, one row per parameter, and fills the shared Aux_Inputs_Strings name slots. Numeric
' entries are multiplied by the factor held in column 5 of the table and converted to 16-bit
' integers. Check boxes become their CheckState number, and combo boxes become either their index
' or the result of GetIntegerFromString. The column-5 factors must already be in the table before
' this runs. A single Try block turns any failure into a False result, and rows written before the
' failing line keep their new values.
Partial Module M_GC1211__R7
    ''' <summary>
    ''' Returns True once every row and name slot has been written. Returns False as soon as any
    ''' conversion, parse or lookup throws: for example, a combo box with no selection (SelectedItem
    ''' is Nothing, so ToString throws), a product that does not fit an unsigned 16-bit integer, or
    ''' non-numeric calibration text. Callers should check the result before using the table.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1211R7() As Boolean


        Try
            '----------------------------------------------------------
            '                 SCANG ASSIGNMENTS
            '-----------------------------------------------------------

            '--------------------------------------------------------
            '                 MODULE PANEL SECTION
            '--------------------------------------------------------

            ParameterArray_GC1211_R7(0, 0) = 1
            ' SelectedIndex is stored as is, so a combo box with nothing selected gives -1 here
            ' rather than an exception.
            ParameterArray_GC1211_R7(1, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' Convert.ToUInt16 on a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate, and every check box row in this method uses that encoding.
            ParameterArray_GC1211_R7(2, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)

            ' Row 3 is always written as 0 and is not read from any control.
            ParameterArray_GC1211_R7(3, 0) = 0
            ParameterArray_GC1211_R7(4, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' CShort rounds the decimal control value to the nearest whole number with halves to
            ' even, so 4.5 becomes 4 and 5.5 becomes 6. No column-5 factor is applied to this row.
            ParameterArray_GC1211_R7(5, 0) = CShort(frmModule.udContrast.Value)
            ParameterArray_GC1211_R7(6, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ParameterArray_GC1211_R7(7, 0) = frmModule.cbCommMode.SelectedIndex

            ' Val reads the leading number from the text and gives 0 when there is none, so "12x"
            ' becomes 12 and an empty box becomes 0 instead of failing. CInt then rounds halves to
            ' even.
            ParameterArray_GC1211_R7(8, 0) = CInt(Val(frmModule.udMBSlave.Text))
            ParameterArray_GC1211_R7(9, 0) = frmModule.cbMBBaudrate.SelectedIndex

            '--------------------------------------------------------
            '                GENERATOR PARAM
            '--------------------------------------------------------
            ParameterArray_GC1211_R7(10, 0) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 153)
            ' Most numeric rows follow this pattern: the control value is multiplied by the row's
            ' column-5 factor and CUShort rounds halves to even. For example, 2.5 with a factor of
            ' 10 gives 25, while a negative product or one above 65535 throws and the method
            ' returns False.
            ParameterArray_GC1211_R7(11, 0) = CUShort(InputSensorCalib.udLowThres.Value * ParameterArray_GC1211_R7(11, 5))
            ParameterArray_GC1211_R7(12, 0) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)
            ' The temperature action passes its selected text with 153 to GetIntegerFromString,
            ' the same second argument used for the low level action in row 10 and the sensor
            ' action in row 31.
            ParameterArray_GC1211_R7(13, 0) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 153)
            ParameterArray_GC1211_R7(14, 0) = CUShort(InputSensorCalib.udTempThres.Value * ParameterArray_GC1211_R7(14, 5))
            ParameterArray_GC1211_R7(15, 0) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            '--------------------------------------------------------
            '                FUEL LEVEL PARAMS
            '--------------------------------------------------------
            If (InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower)) Then
                ' Rows 16 to 22 come from the analog fuel-level controls when the resistive source
                ' combo box text is "Fuel Level", compared without regard to case because both
                ' sides are lowered. Otherwise the same rows come from the fuel sensor controls in
                ' the Else branch.
                ParameterArray_GC1211_R7(16, 0) = Convert.ToUInt16(InputSensorCalib.chLFLAn3ShDn.CheckState)
                ParameterArray_GC1211_R7(17, 0) = CUShort(InputSensorCalib.udLFLAn3ShThresh.Value * ParameterArray_GC1211_R7(17, 5))
                ParameterArray_GC1211_R7(18, 0) = Convert.ToUInt16(InputSensorCalib.ChAn3LoFlLvlNotEn.CheckState)
                ' Row 19 is scaled with row 17's column-5 factor, not its own, in both branches,
                ' so this notification threshold follows whatever factor row 17 holds.
                ParameterArray_GC1211_R7(19, 0) = CUShort(InputSensorCalib.UdAn3NotiThresh.Value * ParameterArray_GC1211_R7(17, 5))
                ParameterArray_GC1211_R7(20, 0) = CUShort(InputSensorCalib.UdAn3FlTankCap.Value * ParameterArray_GC1211_R7(20, 5))
                ParameterArray_GC1211_R7(21, 0) = Convert.ToUInt16(InputSensorCalib.ChAn3FlTheftWarnEn.CheckState)
                ParameterArray_GC1211_R7(22, 0) = CUShort(InputSensorCalib.UdAn3FlThrftThresh.Value * ParameterArray_GC1211_R7(22, 5))
            Else
                ' These are the same seven rows as the fuel-level branch, filled from the fuel
                ' sensor controls, so only one of the two control sets reaches the table on each
                ' run.
                ParameterArray_GC1211_R7(16, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
                ParameterArray_GC1211_R7(17, 0) = CUShort(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC1211_R7(17, 5))
                ParameterArray_GC1211_R7(18, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
                ' This line also uses row 17's factor, as the other branch does.
                ParameterArray_GC1211_R7(19, 0) = CUShort(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC1211_R7(17, 5))
                ParameterArray_GC1211_R7(20, 0) = CUShort(InputSensorCalib.udFuelCap.Value * ParameterArray_GC1211_R7(20, 5))
                ParameterArray_GC1211_R7(21, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
                ParameterArray_GC1211_R7(22, 0) = CUShort(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC1211_R7(22, 5))
            End If

            '--------------------------------------------------------
            '                Other Sensor params
            '--------------------------------------------------------
            ParameterArray_GC1211_R7(23, 0) = CUShort(InputSensorCalib.udSenLowVolt.Value * ParameterArray_GC1211_R7(23, 5))
            ParameterArray_GC1211_R7(24, 0) = CUShort(InputSensorCalib.udSenHighVolt.Value * ParameterArray_GC1211_R7(24, 5))
            ParameterArray_GC1211_R7(25, 0) = Convert.ToUInt16(InputSensorCalib.chTankTyp.CheckState)
            '---------------------------------------------------------------------------
            ParameterArray_GC1211_R7(26, 0) = CUShort(InputSensorCalib.udTankWidth.Value * ParameterArray_GC1211_R7(26, 5))
            ParameterArray_GC1211_R7(27, 0) = CUShort(InputSensorCalib.udTankLen1.Value * ParameterArray_GC1211_R7(27, 5))
            ParameterArray_GC1211_R7(28, 0) = CUShort(InputSensorCalib.udTankHeight1.Value * ParameterArray_GC1211_R7(28, 5))
            ParameterArray_GC1211_R7(29, 0) = CUShort(InputSensorCalib.udTankLen2.Value * ParameterArray_GC1211_R7(29, 5))
            ParameterArray_GC1211_R7(30, 0) = CUShort(InputSensorCalib.udTankHeight2.Value * ParameterArray_GC1211_R7(30, 5))
            '-----------------------------------------------------------------------------
            ParameterArray_GC1211_R7(31, 0) = GetIntegerFromString(InputSensorCalib.cbS3LOPAction.SelectedItem.ToString, 153)
            ' This threshold uses row 32's factor, and its action in row 31 goes through
            ' GetIntegerFromString with 153 like the other sensor actions.
            ParameterArray_GC1211_R7(32, 0) = CUShort(InputSensorCalib.udS3LOPThreshold.Value * ParameterArray_GC1211_R7(32, 5))
            ParameterArray_GC1211_R7(33, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurCktAlarm.CheckState)

            '-----------------------------------------------------------------------------
            '                SCANG PART1 DIGITAL INPUTS
            '-----------------------------------------------------------------------------
            'DIA
            ParameterArray_GC1211_R7(34, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 39)
            ' Each of the five digital inputs A to E takes five consecutive rows starting at 34:
            ' source, polarity, action, activation and delay. Input N (0 for A) therefore starts
            ' at row 34 + 5 × N, so input E spans rows 54 to 58. Sources go through
            ' GetIntegerFromString with 39, while polarity, action and activation store the raw
            ' SelectedIndex.
            ParameterArray_GC1211_R7(35, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ParameterArray_GC1211_R7(36, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            ParameterArray_GC1211_R7(37, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Each input's delay uses the factor at its own row: 38, 43, 48, 53 and 58.
            ParameterArray_GC1211_R7(38, 0) = CUShort(DigitalInputs.udDIADelay.Value * ParameterArray_GC1211_R7(38, 5))
            'DIB
            ParameterArray_GC1211_R7(39, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 39)
            ParameterArray_GC1211_R7(40, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            ParameterArray_GC1211_R7(41, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            ParameterArray_GC1211_R7(42, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            ParameterArray_GC1211_R7(43, 0) = CUShort(DigitalInputs.udDIBDelay.Value * ParameterArray_GC1211_R7(43, 5))
            'DIC
            ParameterArray_GC1211_R7(44, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 39)
            ParameterArray_GC1211_R7(45, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            ParameterArray_GC1211_R7(46, 0) = DigitalInputs.cbDICAction.SelectedIndex
            ParameterArray_GC1211_R7(47, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            ParameterArray_GC1211_R7(48, 0) = CUShort(DigitalInputs.udDICDelay.Value * ParameterArray_GC1211_R7(48, 5))
            'DID
            ParameterArray_GC1211_R7(49, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 39)
            ParameterArray_GC1211_R7(50, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            ParameterArray_GC1211_R7(51, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            ParameterArray_GC1211_R7(52, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            ParameterArray_GC1211_R7(53, 0) = CUShort(DigitalInputs.udDIDDelay.Value * ParameterArray_GC1211_R7(53, 5))
            'DIE
            ParameterArray_GC1211_R7(54, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 39)
            ParameterArray_GC1211_R7(55, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            ParameterArray_GC1211_R7(56, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            ParameterArray_GC1211_R7(57, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            ParameterArray_GC1211_R7(58, 0) = CUShort(DigitalInputs.udDIEDelay.Value * ParameterArray_GC1211_R7(58, 5))

            '-----------------------------------------------------------------------------
            '                DATA PART2 OTHER SENSOR INPUTS
            '-----------------------------------------------------------------------------

            If (InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower)) Then
                ' With "Fuel Level" selected, row 59 holds the fixed code 3 instead of the combo
                ' box index. The same case-insensitive text test decides rows 16 to 22 and the
                ' calibration tables below.
                ParameterArray_GC1211_R7(59, 0) = 3
            Else
                ' Any other selection stores its index directly, so the first entry gives 0.
                ParameterArray_GC1211_R7(59, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            End If
            ' Rows 60 to 64 repeat the digital input layout (source, polarity, action, activation,
            ' delay) for the input tied to this sensor. Rows 66 to 70, 72 to 76 and 78 to 82
            ' follow the same layout after the selection rows 65, 71 and 77.
            ParameterArray_GC1211_R7(60, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 39)
            ParameterArray_GC1211_R7(61, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            ParameterArray_GC1211_R7(62, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            ParameterArray_GC1211_R7(63, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ParameterArray_GC1211_R7(64, 0) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC1211_R7(64, 5))

            ' Rows 65, 71 and 77 store the sensor source selections as plain indices, and each
            ' precedes a five-row digital input block.
            ParameterArray_GC1211_R7(65, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ParameterArray_GC1211_R7(66, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 39)
            ParameterArray_GC1211_R7(67, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            ParameterArray_GC1211_R7(68, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            ParameterArray_GC1211_R7(69, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ParameterArray_GC1211_R7(70, 0) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC1211_R7(70, 5))

            ParameterArray_GC1211_R7(71, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ParameterArray_GC1211_R7(72, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 39)
            ParameterArray_GC1211_R7(73, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            ParameterArray_GC1211_R7(74, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            ParameterArray_GC1211_R7(75, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ParameterArray_GC1211_R7(76, 0) = CUShort(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC1211_R7(76, 5))

            ParameterArray_GC1211_R7(77, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ParameterArray_GC1211_R7(78, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 39)
            ParameterArray_GC1211_R7(79, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            ParameterArray_GC1211_R7(80, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            ParameterArray_GC1211_R7(81, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            ParameterArray_GC1211_R7(82, 0) = CUShort(InputSensorCalib.udDIODelay.Value * ParameterArray_GC1211_R7(82, 5))


            ' Ten calibration points fill four tables of interleaved x,y pairs: rows 83 to 102,
            ' 103 to 122, 123 to 142 and 143 to 162. For R = 9 the x rows are 101, 121, 141 and
            ' 161 and the y rows are 102, 122, 142 and 162, the last row before the outputs at
            ' 163.
            For R As Integer = 0 To 9 '10 ETap points
                ' The "Fuel Level" test is repeated on every pass and chooses the source of both
                ' the first and the third table.
                If (InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower)) Then
                    ' With "Fuel Level" selected, the first table is filled from
                    ' LOP_Resistive_Default_X and LOP_Resistive_Default_Y rather than the text
                    ' boxes. Y goes through CStr and Double.Parse before scaling.
                    ParameterArray_GC1211_R7(83 + (2 * R), 0) = Convert.ToUInt16(LOP_Resistive_Default_X(R))
                    ' All ten y values in a table use the factor from the table's first y row (84
                    ' here), not the factor of the row being written.
                    ParameterArray_GC1211_R7(84 + (2 * R), 0) = Convert.ToUInt16(Double.Parse(CStr(LOP_Resistive_Default_Y(R))) * ParameterArray_GC1211_R7(84, 5))
                Else
                    ' Integer.Parse accepts only whole numbers, so x text such as "1.5" or an
                    ' empty box throws FormatException and the method returns False.
                    ' Convert.ToUInt16 then rejects negative values.
                    ParameterArray_GC1211_R7(83 + (2 * R), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(R).Text))
                    ' Convert.ToUInt16 of a Double rounds to the nearest whole number with halves
                    ' to even, and throws OverflowException outside 0 to 65535.
                    ParameterArray_GC1211_R7(84 + (2 * R), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(R).Text) * ParameterArray_GC1211_R7(84, 5))
                End If

                ' The second table is always filled from the tbETx and tbETy boxes, whichever
                ' source is selected, and y is scaled with row 104's factor.
                ParameterArray_GC1211_R7(103 + (2 * R), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(R).Text))
                ParameterArray_GC1211_R7(104 + (2 * R), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(R).Text) * ParameterArray_GC1211_R7(104, 5))

                If (InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower)) Then
                    ' With "Fuel Level" selected, the third table takes the tbLOPx and tbLOPy
                    ' values that the first table would otherwise hold, and the FLS boxes are not
                    ' read.
                    ParameterArray_GC1211_R7(123 + (2 * R), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(R).Text))
                    ' This branch parses Y with Double.Parse, as the other branch does, so text
                    ' with a decimal part is accepted.
                    ParameterArray_GC1211_R7(124 + (2 * R), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(R).Text) * ParameterArray_GC1211_R7(124, 5))
                Else
                    ' Otherwise the third table comes from the FLS boxes, scaled with row 124's
                    ' factor.
                    ParameterArray_GC1211_R7(123 + (2 * R), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(R).Text))
                    ParameterArray_GC1211_R7(124 + (2 * R), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(R).Text) * ParameterArray_GC1211_R7(124, 5))
                End If

                ' In the fourth table both columns are parsed as Double and scaled: x with row
                ' 143's factor and y with row 144's factor.
                ParameterArray_GC1211_R7(143 + (2 * R), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(R).Text) * ParameterArray_GC1211_R7(143, 5))
                ' This y uses Convert.ToInt16, so values from -32768 to 32767 are accepted, unlike
                ' every other table value in this loop, which must be 0 to 65535.
                ParameterArray_GC1211_R7(144 + (2 * R), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(R).Text) * ParameterArray_GC1211_R7(144, 5))

            Next

            '-----------------------------------------------------------------------------
            '                OUTPUTS  CONFIG
            '-----------------------------------------------------------------------------

            ParameterArray_GC1211_R7(163, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 134)
            ' Outputs A to F each fill two rows starting at 163: source then polarity. Both go
            ' through GetIntegerFromString, with 134 for sources and 167 for polarities, so output
            ' F ends at row 174.
            ParameterArray_GC1211_R7(164, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            ParameterArray_GC1211_R7(165, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 134)
            ParameterArray_GC1211_R7(166, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            ParameterArray_GC1211_R7(167, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 134)
            ParameterArray_GC1211_R7(168, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            ParameterArray_GC1211_R7(169, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 134)
            ParameterArray_GC1211_R7(170, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            ParameterArray_GC1211_R7(171, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 134)
            ParameterArray_GC1211_R7(172, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            ParameterArray_GC1211_R7(173, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 134)
            ParameterArray_GC1211_R7(174, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timer rows 175 to 189 each scale their control by their own column-5 factor. For
            ' example, a crank time of 5 with a factor of 1 gives 5.
            ParameterArray_GC1211_R7(175, 0) = CUShort(frmTimers.udCrankTime.Value * ParameterArray_GC1211_R7(175, 5))
            ParameterArray_GC1211_R7(176, 0) = CUShort(frmTimers.udCrankRest.Value * ParameterArray_GC1211_R7(176, 5))
            ParameterArray_GC1211_R7(177, 0) = CUShort(frmTimers.udStartDelay.Value * ParameterArray_GC1211_R7(177, 5))
            ParameterArray_GC1211_R7(178, 0) = CUShort(frmTimers.udMonOn.Value * ParameterArray_GC1211_R7(178, 5))
            ParameterArray_GC1211_R7(179, 0) = CUShort(frmTimers.udMainsTrans.Value * ParameterArray_GC1211_R7(179, 5))
            ParameterArray_GC1211_R7(180, 0) = CUShort(frmTimers.udGenTrans.Value * ParameterArray_GC1211_R7(180, 5))
            ParameterArray_GC1211_R7(181, 0) = CUShort(frmTimers.udWarmUpDelay.Value * ParameterArray_GC1211_R7(181, 5))
            ParameterArray_GC1211_R7(182, 0) = CUShort(frmTimers.udReturnDelay.Value * ParameterArray_GC1211_R7(182, 5))
            ParameterArray_GC1211_R7(183, 0) = CUShort(frmTimers.udCoolTime.Value * ParameterArray_GC1211_R7(183, 5))
            ParameterArray_GC1211_R7(184, 0) = CUShort(frmTimers.udFailStop.Value * ParameterArray_GC1211_R7(184, 5))
            ParameterArray_GC1211_R7(185, 0) = CUShort(frmTimers.udStopSol.Value * ParameterArray_GC1211_R7(185, 5))
            ParameterArray_GC1211_R7(186, 0) = CUShort(frmTimers.udTransTime.Value * ParameterArray_GC1211_R7(186, 5))
            ParameterArray_GC1211_R7(187, 0) = CUShort(frmTimers.udPowerSave.Value * ParameterArray_GC1211_R7(187, 5))
            ParameterArray_GC1211_R7(188, 0) = CUShort(frmTimers.udPageDisplay.Value * ParameterArray_GC1211_R7(188, 5))
            ParameterArray_GC1211_R7(189, 0) = CUShort(frmTimers.udDeepSleep.Value * ParameterArray_GC1211_R7(189, 5))

            ''------------------------------------------
            ''       EMC
            ''------------------------------------------

            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 190 changes only when exactly one of the two radio buttons is checked. If
                ' neither or both are checked, the row keeps the value it already held.
                ParameterArray_GC1211_R7(190, 0) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                ParameterArray_GC1211_R7(190, 0) = 0
            End If
            ' Pole count and AC system are stored as raw indices.
            ParameterArray_GC1211_R7(191, 0) = frmGenerator.cbPoles.SelectedIndex
            ParameterArray_GC1211_R7(192, 0) = frmGenerator.cbACSys.SelectedIndex

            ' Load voltage and frequency each use their own row's factor, so a frequency of 50
            ' with a factor of 10 gives 500.
            ParameterArray_GC1211_R7(193, 0) = CUShort(frmGenerator.udLoadVolt.Value * ParameterArray_GC1211_R7(193, 5))
            ParameterArray_GC1211_R7(194, 0) = CUShort(frmGenerator.udLoadFreq.Value * ParameterArray_GC1211_R7(194, 5))
            ParameterArray_GC1211_R7(195, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ' The phase rotation action uses 153, while the overcurrent and unbalance actions at
            ' rows 217 and 218 use 154.
            ParameterArray_GC1211_R7(196, 0) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 153)
            ParameterArray_GC1211_R7(197, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ParameterArray_GC1211_R7(198, 0) = CUShort(frmGenerator.udUVShutTh.Value * ParameterArray_GC1211_R7(198, 5))

            ParameterArray_GC1211_R7(199, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' Each warning threshold uses its shutdown row's factor: 200 uses 198's, 204 uses
            ' 202's, 208 uses 206's and 212 uses 210's. A change to a shutdown factor therefore
            ' also changes the matching warning value.
            ParameterArray_GC1211_R7(200, 0) = CUShort(frmGenerator.udUVWarTh.Value * ParameterArray_GC1211_R7(198, 5))
            ParameterArray_GC1211_R7(201, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            ParameterArray_GC1211_R7(202, 0) = CUShort(frmGenerator.udOVShutTh.Value * ParameterArray_GC1211_R7(202, 5))
            ParameterArray_GC1211_R7(203, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            ParameterArray_GC1211_R7(204, 0) = CUShort(frmGenerator.udOVWarTh.Value * ParameterArray_GC1211_R7(202, 5))
            ParameterArray_GC1211_R7(205, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ParameterArray_GC1211_R7(206, 0) = CUShort(frmGenerator.udUFShutTh.Value * ParameterArray_GC1211_R7(206, 5))
            ParameterArray_GC1211_R7(207, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            ParameterArray_GC1211_R7(208, 0) = CUShort(frmGenerator.udUFWarTh.Value * ParameterArray_GC1211_R7(206, 5))
            ParameterArray_GC1211_R7(209, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ParameterArray_GC1211_R7(210, 0) = CUShort(frmGenerator.udOFShutTh.Value * ParameterArray_GC1211_R7(210, 5))
            ParameterArray_GC1211_R7(211, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            ParameterArray_GC1211_R7(212, 0) = CUShort(frmGenerator.udOFWarTh.Value * ParameterArray_GC1211_R7(210, 5))
            ' Rows 213 to 223 each use their own row's factor.
            ParameterArray_GC1211_R7(213, 0) = CUShort(frmGenerator.udCTPri.Value * ParameterArray_GC1211_R7(213, 5))
            ParameterArray_GC1211_R7(214, 0) = CUShort(frmGenerator.udFLRate.Value * ParameterArray_GC1211_R7(214, 5))
            ParameterArray_GC1211_R7(215, 0) = CUShort(frmGenerator.udOCTh.Value * ParameterArray_GC1211_R7(215, 5))
            ParameterArray_GC1211_R7(216, 0) = CUShort(frmGenerator.udOCDelay.Value * ParameterArray_GC1211_R7(216, 5))
            ParameterArray_GC1211_R7(217, 0) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)
            ParameterArray_GC1211_R7(218, 0) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction.SelectedItem.ToString, 154)
            ParameterArray_GC1211_R7(219, 0) = CUShort(frmGenerator.udLoadUnbalTh.Value * ParameterArray_GC1211_R7(219, 5))
            ParameterArray_GC1211_R7(220, 0) = CUShort(frmGenerator.udLoadUnbalDelay.Value * ParameterArray_GC1211_R7(220, 5))
            ParameterArray_GC1211_R7(221, 0) = CUShort(frmGenerator.udGenRate.Value * ParameterArray_GC1211_R7(221, 5))
            ParameterArray_GC1211_R7(222, 0) = CUShort(frmGenerator.udLoadMonTh.Value * ParameterArray_GC1211_R7(222, 5))
            ParameterArray_GC1211_R7(223, 0) = CUShort(frmGenerator.udOLDelay.Value * ParameterArray_GC1211_R7(223, 5))
            ' The overload action goes back to 153, unlike the two actions above it that use 154.
            ParameterArray_GC1211_R7(224, 0) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 153)

            ''-------------------------------------------
            ''                 Mains Data
            ''-------------------------------------------

            ParameterArray_GC1211_R7(225, 0) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 146)
            ' Row 225 stores the mains system through GetIntegerFromString with 146, and row 228
            ' stores the rotation action with 156.
            ParameterArray_GC1211_R7(226, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' This control's CheckState is read the same way as a check box, giving 0, 1 or 2.
            ParameterArray_GC1211_R7(227, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            ParameterArray_GC1211_R7(228, 0) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 156)
            ParameterArray_GC1211_R7(229, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' Trip and return rows swap factors: row 230 is scaled by row 231's factor and row 231
            ' by row 230's. The same swap holds for 233/234, 236/237 and 239/240, so the result
            ' differs from using each row's own factor only when the paired factors differ.
            ParameterArray_GC1211_R7(230, 0) = CUShort(frmMains.udUVTrip.Value * ParameterArray_GC1211_R7(231, 5))
            ParameterArray_GC1211_R7(231, 0) = CUShort(frmMains.udUVReturn.Value * ParameterArray_GC1211_R7(230, 5))
            ParameterArray_GC1211_R7(232, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            ParameterArray_GC1211_R7(233, 0) = CUShort(frmMains.udOVTrip.Value * ParameterArray_GC1211_R7(234, 5))
            ParameterArray_GC1211_R7(234, 0) = CUShort(frmMains.udOVReturn.Value * ParameterArray_GC1211_R7(233, 5))
            ParameterArray_GC1211_R7(235, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            ParameterArray_GC1211_R7(236, 0) = CUShort(frmMains.udUFTrip.Value * ParameterArray_GC1211_R7(237, 5))
            ParameterArray_GC1211_R7(237, 0) = CUShort(frmMains.udUFReturn.Value * ParameterArray_GC1211_R7(236, 5))
            ParameterArray_GC1211_R7(238, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            ParameterArray_GC1211_R7(239, 0) = CUShort(frmMains.udOFTrip.Value * ParameterArray_GC1211_R7(240, 5))
            ParameterArray_GC1211_R7(240, 0) = CUShort(frmMains.udOFReturn.Value * ParameterArray_GC1211_R7(239, 5))

            ''-----------------------------------------------
            ''                Engine Data
            ''-----------------------------------------------

            ParameterArray_GC1211_R7(241, 0) = CUShort(frmEngine.udStartAttempts.Value * ParameterArray_GC1211_R7(241, 5))
            ParameterArray_GC1211_R7(242, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ParameterArray_GC1211_R7(243, 0) = CUShort(frmEngine.udDisOilTh.Value * ParameterArray_GC1211_R7(243, 5))
            ParameterArray_GC1211_R7(244, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            ParameterArray_GC1211_R7(245, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ParameterArray_GC1211_R7(246, 0) = CUShort(frmEngine.udPresTranTime.Value * ParameterArray_GC1211_R7(246, 5))
            ParameterArray_GC1211_R7(247, 0) = CUShort(frmEngine.udDisFreq.Value * ParameterArray_GC1211_R7(247, 5))
            ParameterArray_GC1211_R7(248, 0) = CUShort(frmEngine.udDisSpeed.Value * ParameterArray_GC1211_R7(248, 5))
            ' The engine speed selection, and the low battery, high battery and charge alternator
            ' actions at rows 257, 260 and 263, store raw SelectedIndex values rather than using
            ' GetIntegerFromString.
            ParameterArray_GC1211_R7(249, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ParameterArray_GC1211_R7(250, 0) = CUShort(frmEngine.udTeeth.Value * ParameterArray_GC1211_R7(250, 5))
            ParameterArray_GC1211_R7(251, 0) = CUShort(frmEngine.udWpointFreq.Value * ParameterArray_GC1211_R7(251, 5))
            ParameterArray_GC1211_R7(252, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ParameterArray_GC1211_R7(253, 0) = CUShort(frmEngine.udUSShutTh.Value * ParameterArray_GC1211_R7(253, 5))
            ParameterArray_GC1211_R7(254, 0) = CUShort(frmEngine.udUSShutDelay.Value * ParameterArray_GC1211_R7(254, 5))
            ParameterArray_GC1211_R7(255, 0) = CUShort(frmEngine.udOSShutTh.Value * ParameterArray_GC1211_R7(255, 5))
            ParameterArray_GC1211_R7(256, 0) = CUShort(frmEngine.udOSShutDelay.Value * ParameterArray_GC1211_R7(256, 5))
            ParameterArray_GC1211_R7(257, 0) = frmEngine.cbLowBatAction.SelectedIndex
            ' Battery thresholds scale with their own row's factor. For example, 10.5 with a
            ' factor of 10 gives 105.
            ParameterArray_GC1211_R7(258, 0) = CUShort(frmEngine.udLowBatTh.Value * ParameterArray_GC1211_R7(258, 5))
            ParameterArray_GC1211_R7(259, 0) = CUShort(frmEngine.udLowBatDelay.Value * ParameterArray_GC1211_R7(259, 5))
            ParameterArray_GC1211_R7(260, 0) = frmEngine.cbHighBatAction.SelectedIndex
            ParameterArray_GC1211_R7(261, 0) = CUShort(frmEngine.udHighBatTh.Value * ParameterArray_GC1211_R7(261, 5))
            ParameterArray_GC1211_R7(262, 0) = CUShort(frmEngine.udHighBatDelay.Value * ParameterArray_GC1211_R7(262, 5))
            ParameterArray_GC1211_R7(263, 0) = frmEngine.cbCAAction.SelectedIndex
            ParameterArray_GC1211_R7(264, 0) = CUShort(frmEngine.udCAFailTh.Value * ParameterArray_GC1211_R7(264, 5))
            ParameterArray_GC1211_R7(265, 0) = CUShort(frmEngine.udCADelay.Value * ParameterArray_GC1211_R7(265, 5))
            ParameterArray_GC1211_R7(266, 0) = CUShort(frmEngine.udPHTime.Value * ParameterArray_GC1211_R7(266, 5))
            ParameterArray_GC1211_R7(267, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            ParameterArray_GC1211_R7(268, 0) = CUShort(frmEngine.udPHTemp.Value * ParameterArray_GC1211_R7(268, 5))

            '-----------------------------------------------
            '               MAINTENANCE SECTION
            '-----------------------------------------------
            ParameterArray_GC1211_R7(270, 0) = CUShort(frmMaintenance.udOilFilter.Value * ParameterArray_GC1211_R7(270, 5))
            ' Each maintenance item writes its interval row before its action row (270 then 269,
            ' and so on). The rows do not depend on each other, so the order has no effect on the
            ' result. Action rows use 155.
            ParameterArray_GC1211_R7(269, 0) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 155)
            ParameterArray_GC1211_R7(272, 0) = CUShort(frmMaintenance.udAirFilter.Value * ParameterArray_GC1211_R7(272, 5))
            ParameterArray_GC1211_R7(271, 0) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 155)
            ParameterArray_GC1211_R7(274, 0) = CUShort(frmMaintenance.udFuelFilter.Value * ParameterArray_GC1211_R7(274, 5))
            ParameterArray_GC1211_R7(273, 0) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 155)

            '-----------------------------------------------
            '               GOVERNOR SECTION
            '-----------------------------------------------
            ParameterArray_GC1211_R7(275, 0) = CUShort(frmGovernor.udActSpeed.Value * ParameterArray_GC1211_R7(275, 5))
            ' Actuator direction uses 171 and governor mode uses 185 as the GetIntegerFromString
            ' argument.
            ParameterArray_GC1211_R7(276, 0) = GetIntegerFromString(frmGovernor.cbActDir.SelectedItem.ToString, 171)
            ParameterArray_GC1211_R7(277, 0) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 185)
            ' Row 279 is written before 278, but neither reads the other, so the order does not
            ' matter.
            ParameterArray_GC1211_R7(279, 0) = CUShort(frmGovernor.udParaHigh.Value * ParameterArray_GC1211_R7(279, 5))
            ParameterArray_GC1211_R7(278, 0) = CUShort(frmGovernor.udParaLow.Value * ParameterArray_GC1211_R7(278, 5))
            ParameterArray_GC1211_R7(280, 0) = CUShort(frmGovernor.udCrankBoost.Value * ParameterArray_GC1211_R7(280, 5))
            ParameterArray_GC1211_R7(281, 0) = CUShort(frmGovernor.udDroop.Value * ParameterArray_GC1211_R7(281, 5))
            ParameterArray_GC1211_R7(282, 0) = CUShort(frmGovernor.udGenSetSpeed.Value * ParameterArray_GC1211_R7(282, 5))
            ' Governor gains are scaled by their row's factor and then rounded by CUShort. For
            ' example, a Kp of 0.25 with a factor of 10 gives 2.5, which rounds to 2.
            ParameterArray_GC1211_R7(283, 0) = CUShort(frmGovernor.udGenPIDKp.Value * ParameterArray_GC1211_R7(283, 5))
            ParameterArray_GC1211_R7(284, 0) = CUShort(frmGovernor.udGenPIDKi.Value * ParameterArray_GC1211_R7(284, 5))
            ParameterArray_GC1211_R7(285, 0) = CUShort(frmGovernor.udGenPIDKd.Value * ParameterArray_GC1211_R7(285, 5))
            ParameterArray_GC1211_R7(286, 0) = CUShort(frmGovernor.udGenDither.Value * ParameterArray_GC1211_R7(286, 5))
            ParameterArray_GC1211_R7(287, 0) = CUShort(frmGovernor.udGenGSTrigger.Value * ParameterArray_GC1211_R7(287, 5))
            ParameterArray_GC1211_R7(288, 0) = CUShort(frmGovernor.udGenLoadFact.Value * ParameterArray_GC1211_R7(288, 5))
            ParameterArray_GC1211_R7(289, 0) = CUShort(frmGovernor.udGenUnloadFact.Value * ParameterArray_GC1211_R7(289, 5))
            ParameterArray_GC1211_R7(290, 0) = CUShort(frmGovernor.udEngSetSpeed.Value * ParameterArray_GC1211_R7(290, 5))
            ParameterArray_GC1211_R7(291, 0) = CUShort(frmGovernor.udEngPIDKp.Value * ParameterArray_GC1211_R7(291, 5))
            ParameterArray_GC1211_R7(292, 0) = CUShort(frmGovernor.udEngPIDKi.Value * ParameterArray_GC1211_R7(292, 5))
            ParameterArray_GC1211_R7(293, 0) = CUShort(frmGovernor.udEngPIDKd.Value * ParameterArray_GC1211_R7(293, 5))
            ParameterArray_GC1211_R7(294, 0) = CUShort(frmGovernor.udEngDither.Value * ParameterArray_GC1211_R7(294, 5))
            ParameterArray_GC1211_R7(295, 0) = CUShort(frmGovernor.udEngGSTrigger.Value * ParameterArray_GC1211_R7(295, 5))
            ParameterArray_GC1211_R7(296, 0) = CUShort(frmGovernor.udEngLoadFact.Value * ParameterArray_GC1211_R7(296, 5))
            ParameterArray_GC1211_R7(297, 0) = CUShort(frmGovernor.udEngUnloadFact.Value * ParameterArray_GC1211_R7(297, 5))

            '-----------------------------------------------------------------------------
            '                D ENGINE SERIAL NUMBER 12 BYTES
            '-----------------------------------------------------------------------------
            Dim ifinal As UInt16 = 0
            ' The result of StringPadding is read at positions 0 to 11, so it must hold at least
            ' 12 characters. A shorter string makes ElementAt throw and the method return False.
            Dim engineSerialNumber As String = StringPadding(frmModule.tbEngineSerNum.Text, 12)

            For i As Integer = 0 To 11
                ' Each character becomes its UTF-16 code in rows 304 to 315, so "A" gives 65.
                ' Convert.ToInt16 throws for codes above 32767.
                ParameterArray_GC1211_R7((304 + i), 0) = Convert.ToInt16(engineSerialNumber.ElementAt(i))
            Next

            ' ifinal, declared as UInt16 above, serves as the counter here. All ten name slots are
            ' reset to 20 spaces before any name is written, so no text from an earlier run
            ' remains.
            For ifinal = 0 To 9 Step 1 ' 10 de aux inputs names
                Aux_Inputs_Strings(ifinal) = "                    "
            Next

            ' With the 20-space slots, pos is always 10 minus half of 20, which is 0, so each name
            ' is written at the start of its slot.
            Dim pos As Integer

            ' Worked example: Length is 20, 20 / 2 gives 10.0, CInt gives 10, and 10 - 10 gives 0.
            pos = CInt(Aux_Inputs_Strings(0).ToString.Length / 2) : pos = 10 - pos
            ' Remove takes out as many spaces as the name has characters and Insert puts the name
            ' in their place, so the slot stays 20 characters long: "PUMP" gives "PUMP" followed
            ' by 16 spaces. A name longer than 20 characters makes Remove throw and the method
            ' return False, and an empty name leaves the slot as 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(pos, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(pos, DigitalInputs.tbDIAName.Text)

            pos = CInt(Aux_Inputs_Strings(1).ToString.Length / 2) : pos = 10 - pos
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(pos, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(pos, DigitalInputs.tbDIBName.Text)

            pos = CInt(Aux_Inputs_Strings(2).ToString.Length / 2) : pos = 10 - pos
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(pos, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(pos, DigitalInputs.tbDICName.Text)

            pos = CInt(Aux_Inputs_Strings(3).ToString.Length / 2) : pos = 10 - pos
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(pos, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(pos, DigitalInputs.tbDIDName.Text)

            pos = CInt(Aux_Inputs_Strings(4).ToString.Length / 2) : pos = 10 - pos
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(pos, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(pos, DigitalInputs.tbDIEName.Text)

            pos = CInt(Aux_Inputs_Strings(5).ToString.Length / 2) : pos = 10 - pos
            ' Slots 5 to 8 take their names from the sensor calibration form rather than the
            ' digital input form.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(pos, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(pos, InputSensorCalib.tbDIFName.Text)

            pos = CInt(Aux_Inputs_Strings(6).ToString.Length / 2) : pos = 10 - pos
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(pos, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(pos, InputSensorCalib.tbEngTempDIName.Text)

            pos = CInt(Aux_Inputs_Strings(7).ToString.Length / 2) : pos = 10 - pos
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(pos, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(pos, InputSensorCalib.tbDIHName.Text)

            pos = CInt(Aux_Inputs_Strings(8).ToString.Length / 2) : pos = 10 - pos
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(pos, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(pos, InputSensorCalib.tbDIOName.Text)

            pos = CInt(Aux_Inputs_Strings(9).ToString.Length / 2) : pos = 10 - pos
            ' Slot 9 holds the profile identifier from the module form, not an input name, padded
            ' to 20 characters the same way.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(pos, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(pos, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' Every exception is caught here, whatever its type, and it is neither logged nor
            ' passed on. Callers learn only that the method failed, and the table and name slots
            ' stay partly updated.
            Return False
        End Try

        ' True is reached only when every assignment above has succeeded.
        Return True

    End Function

End Module
