' Copies the values currently shown on the configuration forms (frmModule, InputSensorCalib,
' DigitalInputs, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance,
' frmGovernor) into column 3 of the first table of frmMain.FileSavingDataSet, one parameter per
' row. Numeric entries are multiplied by a per-row factor from column 5 of
' ParameterArray_GC1211_R8 and converted to 16-bit integers. List selections are stored as their
' index or as the integer GetIntegerFromString derives from the item text, and check boxes as
' their CheckState. Text fields become character codes or fixed-width strings. The table must
' already hold every row written here, up to row 353. Whether the analogue LOP source is set to
' "Fuel Level" decides which controls fill several rows and where the LOP curve is written.
Partial Module M_GC1211__R8
    ''' <summary>
    ''' Returns True only after every assignment below has run; any exception stops the copy at that
    ''' point and returns False. Rows written before the failure keep their new values, because
    ''' nothing is rolled back.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC1211R8() As Boolean
        Try
            ' Row 0 always receives the constant 1, whatever the forms show.
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = 1          ' Config type selection
            ' SelectedIndex is passed through unchanged, so a combo box with nothing selected
            ' contributes -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = frmModule.cbPowerOnMode.SelectedIndex      ' Power On Mode
            ' CheckState converts as Unchecked = 0, Checked = 1 and Indeterminate = 2, so a
            ' three-state box can put a 2 here.
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Row 3 is forced to 0 on every save and takes nothing from the forms.
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = 0          '3rd index = DO31 now used for Low Fuel 
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)       ' DeepSleepEn
            ' Contrast goes through Convert.ToInt16, the signed conversion, so it accepts
            ' -32768..32767 where the other numeric rows accept 0..65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = Convert.ToInt16(frmModule.udContrast.Value) ' contrast

            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = frmModule.cbCommMode.SelectedIndex     ' CommMode
            ' Val reads the leading numeric part of the text and returns a Double: "12x" gives 12,
            ' and empty or non-numeric text gives 0 rather than an exception.
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = Val(frmModule.udMBSlave.Text)           ' modbusID
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = frmModule.cbMBBaudrate.SelectedIndex

            'S1
            frmMain.FileSavingDataSet.Tables(0).Rows(10)(3) = InputSensorCalib.cbLowAction.SelectedIndex
            ' Scaled rows follow one pattern: the control value times the factor in
            ' ParameterArray_GC1211_R8(row, 5), rounded to the nearest whole number (halves to
            ' even). For example, 2.5 with a factor of 10 stores 25. A negative result, or one
            ' above 65535, raises OverflowException and makes the function return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * ParameterArray_GC1211_R8(11, 5))     ' LOF Shut Thresh
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)                                  'OIL Alarm
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = InputSensorCalib.cbTempAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC1211_R8(14, 5))     '   Engine Temp Shut Thresh
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)               'HWT CKt Fault Alarm

            ' The case-insensitive test against "Fuel Level" chooses which controls fill rows
            ' 16–24. The same test appears again for row 61 and in the curve loop, so all three
            ' places follow the same selection.
            If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                ' In the fuel-level case these nine rows come from the An3/LOP fuel controls, and
                ' the Fls controls are ignored.
                frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = Convert.ToUInt16(InputSensorCalib.chLFLAn3ShDn.CheckState)
                frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = Convert.ToUInt16(InputSensorCalib.udLFLAn3ShThresh.Value * ParameterArray_GC1211_R8(17, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = Convert.ToUInt16(InputSensorCalib.ChAn3LoFlLvlNotEn.CheckState)
                frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = Convert.ToUInt16(InputSensorCalib.UdAn3NotiThresh.Value * ParameterArray_GC1211_R8(19, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = Convert.ToUInt16(InputSensorCalib.UdAn3FlTankCap.Value * ParameterArray_GC1211_R8(20, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = Convert.ToUInt16(InputSensorCalib.ChAn3FlTheftWarnEn.CheckState)
                frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = Convert.ToUInt16(InputSensorCalib.UdAn3FlThrftThresh.Value * ParameterArray_GC1211_R8(22, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = Convert.ToUInt16(InputSensorCalib.udLOPFUELpumpstr.Value * ParameterArray_GC1211_R8(23, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = Convert.ToUInt16(InputSensorCalib.udLOPFUELpumpstop.Value * ParameterArray_GC1211_R8(24, 5))
            Else
                ' In any other case the same nine rows come from the fuel level sensor controls.
                ' Each row keeps the same scale factor in either branch.
                frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
                frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC1211_R8(17, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
                frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC1211_R8(19, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC1211_R8(20, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
                frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC1211_R8(22, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = Convert.ToUInt16(InputSensorCalib.udPumpStrThresh.Value * ParameterArray_GC1211_R8(23, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = Convert.ToUInt16(InputSensorCalib.udPumpStopThresh.Value * ParameterArray_GC1211_R8(24, 5))
            End If

            ' From here on, rows are written the same way whichever LOP source is selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = Convert.ToUInt16(InputSensorCalib.udSenLowVolt.Value * ParameterArray_GC1211_R8(25, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = Convert.ToUInt16(InputSensorCalib.udSenHighVolt.Value * ParameterArray_GC1211_R8(26, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = Convert.ToUInt16(InputSensorCalib.chTankTyp.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = Convert.ToUInt16(InputSensorCalib.udTankWidth.Value * ParameterArray_GC1211_R8(28, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = Convert.ToUInt16(InputSensorCalib.udTankLen1.Value * ParameterArray_GC1211_R8(29, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = Convert.ToUInt16(InputSensorCalib.udTankHeight1.Value * ParameterArray_GC1211_R8(30, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = Convert.ToUInt16(InputSensorCalib.udTankLen2.Value * ParameterArray_GC1211_R8(31, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = Convert.ToUInt16(InputSensorCalib.udTankHeight2.Value * ParameterArray_GC1211_R8(32, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = InputSensorCalib.cbS3LOPAction.SelectedIndex
            ' Row 34 is scaled with the factor of row 11, not row 34. Changing row 11's factor in
            ' ParameterArray_GC1211_R8 therefore changes both thresholds.
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = Convert.ToUInt16(InputSensorCalib.udS3LOPThreshold.Value * ParameterArray_GC1211_R8(11, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurCktAlarm.CheckState)

            'DI sources

            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 40)        'Error Handling for "Not Usd" correction
            ' Polarity, action and activation store list positions, so inserting or reordering
            ' items in these combo boxes changes the values saved.
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Delays use the same scaling as the thresholds above. A delay whose scaled value goes
            ' over 65535 aborts the whole copy.
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC1211_R8(40, 5))

            ' Inputs B to E repeat the five-row layout at rows 41–45, 46–50, 51–55 and 56–60. Each
            ' row takes its own scale factor from ParameterArray_GC1211_R8.
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 40)
            frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC1211_R8(45, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 40)
            frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC1211_R8(50, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 40)
            frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(54)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC1211_R8(55, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 40)
            frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(58)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(60)(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC1211_R8(60, 5))

            '61 alert onliness
            If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                ' When the LOP source is "Fuel Level", row 61 gets the fixed value 3 instead of
                ' the combo box index.
                frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) = 3
            Else
                ' Otherwise the index of the source list itself is stored.
                frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            End If

            ' The LOP resistive input used as a digital input occupies rows 62–66, in the same
            ' five-row order as the DigitalInputs channels.
            frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 40)
            frmMain.FileSavingDataSet.Tables(0).Rows(63)(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(64)(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(65)(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(66)(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC1211_R8(66, 5))

            ' Row 67 stores the position in the analogue temperature source list.
            frmMain.FileSavingDataSet.Tables(0).Rows(67)(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex

            ' The engine temperature digital-input settings fill rows 68–72, in the same source,
            ' polarity, action, activation and delay order.
            frmMain.FileSavingDataSet.Tables(0).Rows(68)(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 40)
            frmMain.FileSavingDataSet.Tables(0).Rows(69)(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(70)(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(71)(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(72)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC1211_R8(72, 5))

            '73 alarmonliness
            frmMain.FileSavingDataSet.Tables(0).Rows(73)(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex

            ' The DIH channel occupies rows 74–78. Row 73 just above stores the analogue
            ' fuel-level source index.
            frmMain.FileSavingDataSet.Tables(0).Rows(74)(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 40)
            frmMain.FileSavingDataSet.Tables(0).Rows(75)(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(76)(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(77)(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(78)(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC1211_R8(78, 5))

            '79 alarmonly
            frmMain.FileSavingDataSet.Tables(0).Rows(79)(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex

            ' The DIO channel occupies rows 80–84. Row 79 just above stores the LOP current
            ' selection index.
            frmMain.FileSavingDataSet.Tables(0).Rows(80)(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 40)
            frmMain.FileSavingDataSet.Tables(0).Rows(81)(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(82)(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(83)(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(84)(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC1211_R8(84, 5))
            'Correction for Low Fuel: LOP changes to FLS if LOP source set to fuel level.
            'S2 analog inputs

            'Send the EF and LF interchange based on low fuel source analogue LOP.
            For i As Integer = 0 To 9
                ' For each of the ten points i, the loop writes pairs (x at the even offset, y at
                ' the next row) into four 20-row tables. For example, i = 0 fills rows 85/86,
                ' 105/106, 125/126 and 145/146, and i = 9 fills rows 103/104, 123/124, 143/144 and
                ' 163/164.
                If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                    ' In the fuel-level case the LOP points go into the fuel-level table at rows
                    ' 125–144, and rows 85–104 are left with whatever they held before this call.
                    frmMain.FileSavingDataSet.Tables(0).Rows(125 + (2 * i))(3) = Convert.ToUInt16(CInt(InputSensorCalib.tbLOPx(i).Text))                    'LOPx into FLSx
                    ' Dividing the text by 1 converts it to a number without scaling, so y values
                    ' are stored as typed (rounded), unlike the scaled y values in the other
                    ' branch.
                    frmMain.FileSavingDataSet.Tables(0).Rows(126 + (2 * i))(3) = Convert.ToUInt16(InputSensorCalib.tbLOPy(i).Text / 1)                'LOPy
                Else
                    ' x values go through CInt first, which rounds halves to even ("2.5" gives 2,
                    ' "3.5" gives 4). Non-numeric text throws InvalidCastException, and negative
                    ' text overflows the UInt16 conversion.
                    frmMain.FileSavingDataSet.Tables(0).Rows(85 + (2 * i))(3) = Convert.ToUInt16(CInt(InputSensorCalib.tbLOPx(i).Text))                    'LOPx
                    ' Every LOP y point uses the factor of row 86, the table's first y row, not a
                    ' factor for its own row.
                    frmMain.FileSavingDataSet.Tables(0).Rows(86 + (2 * i))(3) = Convert.ToUInt16(InputSensorCalib.tbLOPy(i).Text * (ParameterArray_GC1211_R8(86, 5)))     'LOPy
                End If
                ' Engine temperature points always go to rows 105–124, whichever LOP source is
                ' selected.
                frmMain.FileSavingDataSet.Tables(0).Rows(105 + (2 * i))(3) = Convert.ToUInt16(CInt(InputSensorCalib.tbETx(i).Text))                             'ETx
                ' ETy is converted with Convert.ToInt16, so negative temperature values are
                ' accepted where the other y columns reject them.
                frmMain.FileSavingDataSet.Tables(0).Rows(106 + (2 * i))(3) = Convert.ToInt16(InputSensorCalib.tbETy(i).Text * ParameterArray_GC1211_R8(106, 5))      'ETy
                ' In the fuel-level case this branch writes the same LOP values into rows 125–144
                ' as the branch above. In any other case it fills those rows from the fuel-level
                ' text boxes.
                If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                    frmMain.FileSavingDataSet.Tables(0).Rows(125 + (2 * i))(3) = Convert.ToUInt16(CInt(InputSensorCalib.tbLOPx(i).Text))                    'LOPx
                    frmMain.FileSavingDataSet.Tables(0).Rows(126 + (2 * i))(3) = Convert.ToUInt16(InputSensorCalib.tbLOPy(i).Text / 1)                'LOPy
                Else
                    ' The FLS x values use the same CInt-then-UInt16 path as the LOP x values.
                    frmMain.FileSavingDataSet.Tables(0).Rows(125 + (2 * i))(3) = Convert.ToUInt16(CInt(InputSensorCalib.tbFLSx(i).Text))                    'FLSx
                    ' Every FLS y point uses row 126's factor.
                    frmMain.FileSavingDataSet.Tables(0).Rows(126 + (2 * i))(3) = Convert.ToUInt16(InputSensorCalib.tbFLSy(i).Text * ParameterArray_GC1211_R8(126, 5))      'FLSy
                End If

                ' In the LOP current table both coordinates are scaled: every x uses row 145's
                ' factor and every y uses row 146's factor.
                frmMain.FileSavingDataSet.Tables(0).Rows(145 + (2 * i))(3) = Convert.ToUInt16(InputSensorCalib.tbLOPCurrx(i).Text * ParameterArray_GC1211_R8(145, 5))      'LOP_Currentx
                frmMain.FileSavingDataSet.Tables(0).Rows(146 + (2 * i))(3) = Convert.ToUInt16(InputSensorCalib.tbLOPCurry(i).Text * ParameterArray_GC1211_R8(146, 5))      'LOP_Currenty
            Next


            'DO sources
            frmMain.FileSavingDataSet.Tables(0).Rows(165)(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 135)
            ' Digital outputs A–F take rows 165–176 in source/polarity pairs. Sources pass 135 and
            ' polarities pass 167 to GetIntegerFromString, so both rows are derived from item text
            ' rather than list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(166)(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(167)(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 135)
            frmMain.FileSavingDataSet.Tables(0).Rows(168)(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(169)(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 135)
            frmMain.FileSavingDataSet.Tables(0).Rows(170)(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(171)(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 135)
            frmMain.FileSavingDataSet.Tables(0).Rows(172)(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(173)(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 135)
            frmMain.FileSavingDataSet.Tables(0).Rows(174)(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(175)(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 135)
            frmMain.FileSavingDataSet.Tables(0).Rows(176)(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            'Timers Config
            frmMain.FileSavingDataSet.Tables(0).Rows(177)(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC1211_R8(177, 5))
            ' Timer rows 177–191 each take the control value times their own factor. Any timer
            ' whose scaled value falls outside 0..65535 fails the whole copy.
            frmMain.FileSavingDataSet.Tables(0).Rows(178)(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC1211_R8(178, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) = Convert.ToUInt16(frmTimers.udStartDelay.Value * ParameterArray_GC1211_R8(179, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC1211_R8(180, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC1211_R8(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC1211_R8(182, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(183)(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC1211_R8(183, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC1211_R8(184, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC1211_R8(185, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(186)(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC1211_R8(186, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC1211_R8(187, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC1211_R8(188, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC1211_R8(189, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC1211_R8(190, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC1211_R8(191, 5))

            'generator config
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 192 is written only when exactly one of the two radio buttons is checked. If
                ' neither is checked, the row keeps its previous value.
                frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = 0
            End If
            ' Pole count and AC system store list positions in rows 193 and 194.
            frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) = frmGenerator.cbPoles.SelectedIndex

            frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) = frmGenerator.cbACSys.SelectedIndex
            ' Generator limits alternate between an enable row (CheckState) and a threshold row
            ' (scaled value): UV shutdown at 199/200 through OF warning at 213/214.
            frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC1211_R8(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC1211_R8(196, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(197)(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(199)(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(200)(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC1211_R8(200, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(201)(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(202)(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC1211_R8(202, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(203)(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC1211_R8(204, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(205)(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC1211_R8(206, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC1211_R8(208, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC1211_R8(210, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC1211_R8(212, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC1211_R8(214, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC1211_R8(215, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(216)(3) = Convert.ToUInt16(frmGenerator.udFLRate.Value * ParameterArray_GC1211_R8(216, 5))

            ' The over-current rows are written out of numeric order: action to 219, threshold to
            ' 217, delay to 218. Each cell is independent, so the order of the statements does not
            ' matter, but the row numbers must stay as they are.
            frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) = frmGenerator.cbOCAction.SelectedIndex               'OC Action
            frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC1211_R8(217, 5))            ' OC Th
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC1211_R8(218, 5))           'Delay

            ' Load unbalance uses rows 220–223: the action index, then three scaled values for
            ' threshold, delay and activation threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows(220)(3) = frmGenerator.cbLoadUnbalAction.SelectedIndex               'Load Unbalance Action
            frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh.Value * ParameterArray_GC1211_R8(221, 5))            ' Load Unbalance Th
            frmMain.FileSavingDataSet.Tables(0).Rows(222)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay.Value * ParameterArray_GC1211_R8(222, 5))           'Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalActThresh.Value * ParameterArray_GC1211_R8(223, 5))           'Threshold

            frmMain.FileSavingDataSet.Tables(0).Rows(224)(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC1211_R8(224, 5))

            ' Overload has the same shape: the action goes to row 227, after threshold 225 and
            ' delay 226. Row 224 above holds the scaled generator rating.
            frmMain.FileSavingDataSet.Tables(0).Rows(227)(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArray_GC1211_R8(225, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(226)(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArray_GC1211_R8(226, 5))


            'Mains Config
            frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Mains enable goes to row 229 and the mains system index to row 228, again written in
            ' reverse order.
            frmMain.FileSavingDataSet.Tables(0).Rows(228)(3) = frmMains.cbMainsSys11.SelectedIndex

            frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex

            frmMain.FileSavingDataSet.Tables(0).Rows(232)(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' In each mains trip/return pair, each row is scaled with the other row's factor: trip
            ' row 233 uses row 234's factor and return row 234 uses row 233's. The same cross
            ' pairing holds for 236/237, 239/240 and 242/243, so editing either factor changes the
            ' other row's stored value.
            frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC1211_R8(234, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC1211_R8(233, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(235)(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC1211_R8(237, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC1211_R8(236, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC1211_R8(240, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC1211_R8(239, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC1211_R8(243, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC1211_R8(242, 5))

            'Engine Config
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC1211_R8(244, 5))
            ' Engine settings start at row 244 with the scaled start-attempt count. Oil disconnect
            ' enable and threshold follow at 245/246.
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC1211_R8(246, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC1211_R8(249, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC1211_R8(250, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC1211_R8(251, 5))
            ' Engine speed source is a list position. Teeth and W-point frequency in rows 253/254
            ' are scaled like any threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC1211_R8(253, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * ParameterArray_GC1211_R8(254, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ' Under/over-speed, battery, charge alternator and preheat settings in rows 255–271
            ' mix enable check boxes, action indices and scaled thresholds and delays, with one
            ' value per row.
            frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC1211_R8(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC1211_R8(257, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC1211_R8(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC1211_R8(259, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(260)(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(261)(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC1211_R8(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC1211_R8(262, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(263)(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC1211_R8(264, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC1211_R8(265, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(266)(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(267)(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC1211_R8(267, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(268)(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC1211_R8(268, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(269)(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC1211_R8(269, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(270)(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(271)(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC1211_R8(271, 5))

            'Engine Protection Config
            frmMain.FileSavingDataSet.Tables(0).Rows(272)(3) = frmEngine.cbEngNewEngType.SelectedIndex
            ' Engine protection rows 272–291 store the engine type index, four CheckState flags,
            ' then four groups (communication fail, amber, red, malfunction, protect) of action
            ' index, activation index and scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(273)(3) = Convert.ToUInt16(frmEngine.chEngNewEngSpeed.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(274)(3) = Convert.ToUInt16(frmEngine.chEngNewLOP.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(275)(3) = Convert.ToUInt16(frmEngine.chEngNewCoolTemp.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) = Convert.ToUInt16(frmEngine.chEngNewRunHrs.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(277)(3) = frmEngine.cbEngNewComFailAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(278)(3) = frmEngine.cbEngNewComFailActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(279)(3) = Convert.ToUInt16(frmEngine.udEngNewComFailActivDelay.Value * ParameterArray_GC1211_R8(279, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(280)(3) = frmEngine.cbEngNewAmberAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(281)(3) = frmEngine.cbEngNewAmberActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(282)(3) = Convert.ToUInt16(frmEngine.udEngNewAmberDelay.Value * ParameterArray_GC1211_R8(282, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(283)(3) = frmEngine.cbEngNewRedAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(284)(3) = frmEngine.cbEngNewRedActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(285)(3) = Convert.ToUInt16(frmEngine.udEngNewRedDelay.Value * ParameterArray_GC1211_R8(285, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(286)(3) = frmEngine.cbEngNewMalfunAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(287)(3) = frmEngine.cbEngNewMalfunActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(288)(3) = Convert.ToUInt16(frmEngine.udEngNewMalfunDelay.Value * ParameterArray_GC1211_R8(288, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(289)(3) = frmEngine.cbEngNewProtectAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(290)(3) = frmEngine.cbEngNewProtectActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(291)(3) = Convert.ToUInt16(frmEngine.udEngNewProtectDelay.Value * ParameterArray_GC1211_R8(291, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(292)(3) = frmEngine.cbLOPAction.SelectedIndex
            ' The LOP action index and its shutdown threshold go to rows 292/293. The coolant
            ' temperature pair follows at 294/295.
            frmMain.FileSavingDataSet.Tables(0).Rows(293)(3) = Convert.ToUInt16(frmEngine.udEngLowLvlShutThresh.Value * ParameterArray_GC1211_R8(293, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(294)(3) = frmEngine.cbCoolTempAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(295)(3) = Convert.ToUInt16(frmEngine.udEngHighLvlShutThresh.Value * ParameterArray_GC1211_R8(295, 5))

            'Maintenance Config
            frmMain.FileSavingDataSet.Tables(0).Rows(296)(3) = frmMaintenance.cbOilAction.SelectedIndex           'OilFilterAction
            ' Maintenance rows 296–301 pair each filter's action index with its scaled interval.
            frmMain.FileSavingDataSet.Tables(0).Rows(297)(3) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * ParameterArray_GC1211_R8(297, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(298)(3) = frmMaintenance.cbAirAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(299)(3) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * ParameterArray_GC1211_R8(299, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(300)(3) = frmMaintenance.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(301)(3) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * ParameterArray_GC1211_R8(301, 5))

            'Governor Config
            frmMain.FileSavingDataSet.Tables(0).Rows(302)(3) = Convert.ToUInt16(frmGovernor.udActSpeed.Value * ParameterArray_GC1211_R8(302, 5))
            ' Governor rows 302–324 are all scaled values, except the direction index in row 303
            ' and the mode in row 304.
            frmMain.FileSavingDataSet.Tables(0).Rows(303)(3) = frmGovernor.cbActDir.SelectedIndex
            ' Governor mode is derived from the selected item text with the argument 185, not from
            ' its index.
            frmMain.FileSavingDataSet.Tables(0).Rows(304)(3) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 185)

            frmMain.FileSavingDataSet.Tables(0).Rows(305)(3) = Convert.ToUInt16(frmGovernor.udParaLow.Value * ParameterArray_GC1211_R8(305, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(306)(3) = Convert.ToUInt16(frmGovernor.udParaHigh.Value * ParameterArray_GC1211_R8(306, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(307)(3) = Convert.ToUInt16(frmGovernor.udCrankBoost.Value * ParameterArray_GC1211_R8(307, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(308)(3) = Convert.ToUInt16(frmGovernor.udDroop.Value * ParameterArray_GC1211_R8(308, 5))

            ' The generator and engine governor blocks (rows 309–316 and 317–324) have the same
            ' eight-field layout: set speed, Kp, Ki, Kd, dither, trigger, load and unload factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * ParameterArray_GC1211_R8(309, 5))     ' GenSpeed
            frmMain.FileSavingDataSet.Tables(0).Rows(310)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * ParameterArray_GC1211_R8(310, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(311)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * ParameterArray_GC1211_R8(311, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(312)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * ParameterArray_GC1211_R8(312, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * ParameterArray_GC1211_R8(313, 5))         ' Dither
            frmMain.FileSavingDataSet.Tables(0).Rows(314)(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * ParameterArray_GC1211_R8(314, 5))         ' Gen Speed Trigger
            frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * ParameterArray_GC1211_R8(315, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * ParameterArray_GC1211_R8(316, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * ParameterArray_GC1211_R8(317, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * ParameterArray_GC1211_R8(318, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * ParameterArray_GC1211_R8(319, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(320)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * ParameterArray_GC1211_R8(320, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * ParameterArray_GC1211_R8(321, 5))         ' Dither
            frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * ParameterArray_GC1211_R8(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323)(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * ParameterArray_GC1211_R8(323, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * ParameterArray_GC1211_R8(324, 5))

            'Module Config.
            ' MODULE CONFIG

            'Engine Serial Number
            Dim EngineSerNum As String = StringPadding(frmModule.tbEngineSerNum.Text, 12)
            ' Each of the first 12 characters of the padded serial number is stored as its Asc
            ' character code in rows 331–342. If the string is shorter than 12, ElementAt throws
            ' and the function returns False.
            For i As Integer = 0 To 11
                frmMain.FileSavingDataSet.Tables(0).Rows(331 + i)(3) = Asc(EngineSerNum.ElementAt(i))
            Next
            Dim serverPhone As String = StringPadding(frmModule.mtServerPh.Text, 10)

            ' Aux_Inputs_Strings is shared state outside this function. All ten entries are reset
            ' to a 20-space string before the names are placed, so text from an earlier call
            ' cannot remain.
            For i As UInt16 = 0 To 9

                Aux_Inputs_Strings(i) = "                    "
            Next

            ' With the 20-space blank, Length / 2 gives 10 and textSpace becomes 10 - 10 = 0, so
            ' each name is written starting at the first position.
            Dim textSpace As Integer = Aux_Inputs_Strings(0).ToString.Length / 2
            textSpace = 10 - textSpace
            ' Remove deletes as many spaces as the name has characters, and Insert then puts the
            ' name in their place, keeping the entry at 20 characters. For example, "Fuel" gives
            ' "Fuel" followed by 16 spaces. A name longer than 20 characters makes Remove throw,
            ' so the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(textSpace, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(textSpace, DigitalInputs.tbDIAName.Text)
            '2nd channel
            textSpace = Aux_Inputs_Strings(1).ToString.Length / 2
            ' Channels 2 to 5 repeat the same remove-then-insert step with the DigitalInputs B–E
            ' names.
            textSpace = 10 - textSpace
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(textSpace, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(textSpace, DigitalInputs.tbDIBName.Text)
            '3rd channel
            textSpace = Aux_Inputs_Strings(2).ToString.Length / 2
            textSpace = 10 - textSpace
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(textSpace, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(textSpace, DigitalInputs.tbDICName.Text)
            '4th channel
            textSpace = Aux_Inputs_Strings(3).ToString.Length / 2
            textSpace = 10 - textSpace
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(textSpace, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(textSpace, DigitalInputs.tbDIDName.Text)
            '5th channel
            textSpace = Aux_Inputs_Strings(4).ToString.Length / 2
            textSpace = 10 - textSpace
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(textSpace, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(textSpace, DigitalInputs.tbDIEName.Text)
            '6th channel
            textSpace = Aux_Inputs_Strings(5).ToString.Length / 2
            textSpace = 10 - textSpace
            ' Channels 6 to 9 take their names from InputSensorCalib instead: DIF, engine
            ' temperature, DIH and DIO.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(textSpace, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(textSpace, InputSensorCalib.tbDIFName.Text)
            '7th channel
            textSpace = Aux_Inputs_Strings(6).ToString.Length / 2
            textSpace = 10 - textSpace
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(textSpace, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(textSpace, InputSensorCalib.tbEngTempDIName.Text)
            '8th channel
            textSpace = Aux_Inputs_Strings(7).ToString.Length / 2
            textSpace = 10 - textSpace
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(textSpace, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(textSpace, InputSensorCalib.tbDIHName.Text)
            '9th channel
            textSpace = Aux_Inputs_Strings(8).ToString.Length / 2
            textSpace = 10 - textSpace
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(textSpace, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(textSpace, InputSensorCalib.tbDIOName.Text)
            'last.
            textSpace = Aux_Inputs_Strings(9).ToString.Length / 2
            textSpace = 10 - textSpace
            ' The tenth entry holds the profile id text from frmModule, not an input name.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(textSpace, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(textSpace, frmModule.tbProfileId.Text)

            ' The ten fixed-width strings go to rows 344–353 (342 + i + 2), stored as strings,
            ' unlike the numeric rows above.
            For i As UInt16 = 0 To 9
                frmMain.FileSavingDataSet.Tables(0).Rows(342 + i + 2)(3) = Aux_Inputs_Strings(i)
            Next

        Catch ex As Exception
            ' Every failure ends here: empty selections, non-numeric text, values that overflow
            ' after scaling, names longer than the 20-character blank and missing table rows. The
            ' caller sees only False, without the exception.
            Return False
        End Try
        ' Reaching this line means every control was read and every row written.
        Return True
    End Function

End Module
