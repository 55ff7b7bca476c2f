' Copies a saved GC711 R2 configuration from the first table of frmMain.FileSavingDataSet into the
' controls of the module, digital input, sensor calibration, output, timer, generator, engine,
' maintenance and governor forms. Each setting sits in its own row at a fixed index and always in
' column 3, so a value is tied to its control only by row position. Most numeric rows are divided
' by the scale stored in column 5 of Parameter_array_GC711_R2 for the same row before they are
' shown. Combo boxes are filled either with a raw index or with a string from
' GetStringFromInteger. The engine serial number and the auxiliary input names are rebuilt in the
' shared buffers temp_string_engine and Aux_Inputs_Strings, and one block reads a combo box set
' earlier, so the order of the steps matters.
Option Strict Off
Option Explicit On

Partial Module M_GC711_R2

    ''' <summary>
    ''' Returns True only when every assignment below has run. If any step throws, the function
    ''' returns False, but controls set before the failing step keep their new values, so a False
    ''' result can leave the forms partly loaded with a mix of old and new settings. Option Strict
    ''' Off lets the untyped cell values become indexes, check states, decimals and text through
    ''' late-bound conversion.
    ''' </summary>
    Public Function InitControlsFromXML_GC711_R2() As Boolean

        ' A single Try covers the whole load. Any of these stops the remaining assignments: a
        ' SelectedIndex past the item count, a NumericUpDown value outside its Minimum and Maximum
        ' (ArgumentOutOfRangeException), a Convert.ToUInt16 overflow, a CheckState outside its
        ' enum, or a row index beyond the table.
        Try

            ' Row layout used below: 0–5 module, 6–30 five digital inputs of five rows each, 31–41
            ' engine temperature input, 42–61 its curve, 62–76 fuel level input, 77–96 its curve,
            ' 97–107 resistive oil pressure input, 108–127 its curve, 128–138 oil pressure current
            ' input, 139–158 its curve, 159–170 outputs, 171–184 timers, 185–207 generator,
            ' 208–239 engine, 240–245 maintenance, 246–272 governor, 273–284 serial characters,
            ' 286–295 names and profile ID.
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(0).Item(3)               'Power on Mode
            ' The stored integer becomes a CheckState value: 0 is Unchecked, 1 Checked and 2
            ' Indeterminate; any other number throws and ends the load.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(1).Item(3)             'PowerOn Lamp Test
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(2).Item(3)                 'Deep Sleep Enable
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(3).Item(3)      'Auto Clear Warning Enable
            ' The cell is converted to Double and divided by this row's scale. Convert.ToUInt16
            ' then rounds to the nearest whole number, with ties going to the even one, and throws
            ' OverflowException below 0 or above 65535. For example, a stored 125 with a scale of
            ' 10 gives 12.5, which rounds to 12.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(4).Item(3)) / Parameter_array_GC711_R2(4, 5))  '(mV) Contrast
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(5).Item(3)              'Power save mode

            '-------------------------DIGITAL INPUTS  AUXA 1----------------------------------
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(6).Item(3), 53)            'GC710 R2 Auxiliary 1 input
            ' Polarity, action and activation are stored as list positions, so the order of items
            ' in each combo box must match the saved encoding. Reordering the items shifts the
            ' meaning of every saved file.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(7).Item(3)               'GC710 R2 N.O.  /  N.C. Auxilliary 1
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(8).Item(3)                 'controller response
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(9).Item(3)                  'when this function is active
            ' The AUXB–AUXE blocks read their delay from the last of their five rows (15, 20, 25,
            ' 30), which puts AUXA's delay at row 10. This read follows NumberOfAuxiliaryStings,
            ' and the same name also divides the current-curve x values and centres the auxiliary
            ' names further down, so changing it affects all three places.
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(NumberOfAuxiliaryStings).Item(3) / Parameter_array_GC711_R2(NumberOfAuxiliaryStings, 5) 'sec

            '-------------------------DIGITAL INPUTS  AUXB 2----------------------------------

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(11).Item(3), 53)        'GC710 R2 Auxiliary 2  input
            ' The AUXB block covers rows 11–15 and has the same layout as AUXA: the source comes
            ' through a lookup string, then polarity, action and activation as indexes, then a
            ' scaled delay.
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(12).Item(3)           'GC710 R2 N.O.  /  N.C. Auxilliary 2
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(13).Item(3)             'controller response
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(14).Item(3)              'when this function is active
            ' The delay is shown in the unit of the form: a stored 50 with a scale of 10 displays
            ' 5. A result outside the control's range throws and skips everything below.
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(15).Item(3) / Parameter_array_GC711_R2(15, 5) 'sec

            '-------------------------DIGITAL INPUTS  AUXC 3----------------------------------

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(16).Item(3), 53)       'GC710 R2 Auxiliary 3 input
            ' The AUXC block covers rows 16–20 and uses the same five-row pattern.
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(17).Item(3)           'GC710 R2 N.O.  /  N.C. Auxilliary 3
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(18).Item(3)             'controller response
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(19).Item(3)              'when this function is active
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(20).Item(3) / Parameter_array_GC711_R2(20, 5) 'sec

            '-------------------------DIGITAL INPUTS  AUXD 4----------------------------------
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(21).Item(3), 53)              'GC710 R2 Auxiliary 4 input
            ' The AUXD block covers rows 21–25.
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(22).Item(3)         'GC710 R2 N.O.  /  N.C. Auxilliary 4
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(23).Item(3)           'controller response
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(24).Item(3)            'when this function is active
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(25).Item(3) / Parameter_array_GC711_R2(25, 5) 'sec

            '-------------------------DIGITAL INPUTS  AUXE 5----------------------------------
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(26).Item(3), 53)             'GC710 R2 Auxiliary 5 input
            ' The AUXE block covers rows 26–30, which ends the five-row digital input pattern. The
            ' blocks after it carry more settings per input.
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(27).Item(3)         'GC710 R2 N.O.  /  N.C. Auxilliary 5
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(28).Item(3)           'controller response
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(29).Item(3)            'when this function is active
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(30).Item(3) / Parameter_array_GC711_R2(30, 5) 'sec

            '-------------------------DIGITAL INPUTS  AUXF 6----------------------------------
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(31).Item(3)      'GC710 R2 Auxiliary 6 input
            ' This input has two source rows. Row 31 picks the analog source by index, and row 32
            ' picks the digital source by the string from lookup list 53.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(32).Item(3), 53)  'GC710 R2 Auxilliary 6 input
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(33).Item(3)  'GC710 R2 N.O.  /  N.C. Auxilliary 6
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(34).Item(3)      'controller response
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(35).Item(3)  '< When to activate
            ' Rows 33–36 follow the polarity, action, activation and delay order of the plain
            ' digital inputs. Rows 37–41 then add the shutdown and warning settings for
            ' temperature.
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(36).Item(3) / Parameter_array_GC711_R2(36, 5) 'sec
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(37).Item(3)  'Engine Temp shutdown enable
            ' The threshold is the stored value divided by row 38's scale. For example, a stored
            ' 950 with a scale of 10 shows 95.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(38).Item(3) / Parameter_array_GC711_R2(38, 5) 'C
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(39).Item(3)  'Engine Temp warning enable
            InputSensorCalib.udEngineTempWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(40).Item(3) / Parameter_array_GC711_R2(40, 5) 'C
            ' Rows 42–61 that follow belong to the temperature curve, so they are read in the loop
            ' further down rather than here.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(41).Item(3)    'Engine Temp circuit fault Action

            '-------------------------DIGITAL INPUTS  AUXG 7----------------------------------
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(62).Item(3)        'GC710 R2 Auxiliary 7 input
            ' This block starts at row 62, after the 20 engine temperature curve rows. As with the
            ' previous input, row 62 picks the analog source and row 63 the digital source.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(63).Item(3), 53)       'GC710 R2 Auxiliary 7 input
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(64).Item(3)        'GC710 R2 N.O.  /  N.C. Auxilliary 7
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(65).Item(3)          'controller response
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(66).Item(3)           'When active
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(67).Item(3) / Parameter_array_GC711_R2(67, 5) 'sec
            ' Rows 68–76 hold the fuel level settings. Each threshold and the capacity is divided
            ' by the scale of its own row.
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(68).Item(3)    'FLS Shutdown Enable
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(69).Item(3) / Parameter_array_GC711_R2(69, 5) 'Ltr
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(70).Item(3)    'FLS Warning Enable
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(71).Item(3) / Parameter_array_GC711_R2(71, 5) '< Threshold (Ltr)
            ' The capacity is read with the same scaling as the thresholds around it. For example,
            ' a stored 2000 with a scale of 10 shows 200.
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(72).Item(3) / Parameter_array_GC711_R2(72, 5)           '< Capacity (Ltr)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(73).Item(3)      '< Fuel theft alarm
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(74).Item(3) / Parameter_array_GC711_R2(74, 5) '< Fuel theft threshold (ltr)
            ' The fuel theft action is an index into cbFuelAction, so the order of its items must
            ' match the saved encoding.
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(75).Item(3)         'Fuel Theft Action
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(76).Item(3)       'FLS Sensor Reference

            '-------------------------DIGITAL INPUTS  AUXH 7 (Lube Oil Pressure)----------------------------------
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(97).Item(3)       'GC710 R2 Auxiliary 7 input
            ' The resistive oil pressure block starts at row 97, after the fuel level curve rows
            ' 77–96. The DI source comes through lookup list 53, like the other inputs.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(98).Item(3), 53)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(99).Item(3)  'GC710 R2 N.O.  /  N.C. Auxilliary 7
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(100).Item(3)         'controller response
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(101).Item(3)           'When active
            ' The delay at row 102 is scaled by its own column 5 entry, like the delays of the
            ' plain digital inputs.
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(102).Item(3) / Parameter_array_GC711_R2(102, 5) 'sec
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(103).Item(3)    'Lube Oil Pressure Shutdown Enable
            InputSensorCalib.udLOPShutDownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(104).Item(3) / Parameter_array_GC711_R2(104, 5) 'Ltr
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(105).Item(3)   'Lube Oil Pressure Level Warning Enable
            InputSensorCalib.udLOPWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(106).Item(3) / Parameter_array_GC711_R2(106, 5) 'Ltr
            ' Rows 108–127 after this hold the resistive oil pressure curve, which is loaded in
            ' the loop below.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(107).Item(3)         'Lube Oil Pressure Circuit Fault Action

            '-------------------------DIGITAL INPUTS  AUXI 7 (Lube Oil Pressure h/W)----------------------------------
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(128).Item(3), 77)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(129).Item(3), 53)
            ' Unlike the earlier inputs, polarity, action and activation here are matched by item
            ' text through lookup lists 166, 158 and 55, not set by index. Each combo box must
            ' therefore contain the exact string that the lookup returns.
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(130).Item(3), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(131).Item(3), 158)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(132).Item(3), 55)
            ' The row 133 delay is used as stored, with no division by the scale column, so the
            ' stored number is the value shown.
            InputSensorCalib.udDIODelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(133).Item(3)   'sec
            InputSensorCalib.chLOPCurShtEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(134).Item(3)    'Lube Oil Pressure Current Shutdown Enable
            ' Both current thresholds at rows 135 and 137 are divided by their own row scale.
            InputSensorCalib.udLOPCurShtThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(135).Item(3) / Parameter_array_GC711_R2(135, 5) 'Bar
            InputSensorCalib.chLOPCurWarnEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(136).Item(3)   'Lube Oil Pressure Current Warning Enable
            InputSensorCalib.udLOPCurWarnThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(137).Item(3) / Parameter_array_GC711_R2(137, 5) 'Bar
            ' The circuit fault action uses the same lookup list (158) as the action at row 131.
            InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(138).Item(3), 158)

            '-------------->Calibration Resistive Type1 S1 sensor<-------------------
            For i As Integer = 0 To 9
                ' Fills three 10-point curves at once. Point i of each curve is an x row followed
                ' by its y row: for the resistive oil pressure curve these are rows 108+2i and
                ' 109+2i, so i = 9 reads rows 126 and 127. The x value is rounded to a whole
                ' number through UInt16, so 150.6 shows as 151, and a negative value throws.
                InputSensorCalib.tbLOPx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(108 + 2 * i).Item(3)))    '(Ohm) Set point x1
                ' The y value is divided by the scale of its own row and shown as text. For
                ' example, a stored 35 with a scale of 10 shows 3.5.
                InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(109 + 2 * i).Item(3)) / Parameter_array_GC711_R2(109 + 2 * i, 5) '(Bar Y1) Set point x1

                ' The engine temperature curve uses rows 42–61, rounding x and scaling y in the
                ' same way.
                InputSensorCalib.tbETx(i).Text = Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(42 + 2 * i).Item(3))))    '(Ohm) Set point x1
                InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(43 + 2 * i).Item(3)) / Parameter_array_GC711_R2(43 + 2 * i, 5) '(Ltr Y1) Set point x1

                ' The fuel level curve uses rows 77–96.
                InputSensorCalib.tbFLSx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(77 + 2 * i).Item(3))) '(Ohm) Set point x1
                InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(78 + 2 * i).Item(3)) / Parameter_array_GC711_R2(78 + 2 * i, 5) '(Ltr Y1) Set point x1
            Next
            ' Compares the text selected at row 128 with the two strings. Or evaluates both sides,
            ' and with Option Strict Off this is a late-bound text comparison, so the strings must
            ' match the combo box items exactly.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                For Num_of_Strings As Integer = 0 To 9
                    ' The current curve occupies rows 139–158 (108+31 = 139), in x/y pairs. The x
                    ' value is divided by NumberOfAuxiliaryStings rather than by the row's scale;
                    ' i = 9 reads rows 157 and 158.
                    InputSensorCalib.tbLOPCurrx(Num_of_Strings).Text = frmMain.FileSavingDataSet.Tables(0).Rows.Item(108 + 31 + 2 * Num_of_Strings).Item(3) / NumberOfAuxiliaryStings
                    ' The y value uses the usual scale from column 5 of the same row.
                    InputSensorCalib.tbLOPCurry(Num_of_Strings).Text = (frmMain.FileSavingDataSet.Tables(0).Rows.Item(109 + 31 + 2 * Num_of_Strings).Item(3) / Parameter_array_GC711_R2(109 + 31 + 2 * Num_of_Strings, 5)).ToString
                Next
            Else
                ' For any other selection, including none, the stored rows 139–158 are ignored and
                ' every point gets x = 4 and y = 40.
                For Num_of_Strings As Integer = 0 To 9
                    InputSensorCalib.tbLOPCurrx(Num_of_Strings).Text = 4
                    InputSensorCalib.tbLOPCurry(Num_of_Strings).Text = 40
                Next
            End If

            '-------------------------DIGITAL OUTPUTS  ----------------------------------
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(155 + 4).Item(3), 116)   'Digit output Source
            ' Each output uses two adjacent rows: the source in the even row and the polarity in
            ' the odd row after it. Output A uses rows 159 and 160, and output F uses rows 169 and
            ' 170. Sources are matched through lookup list 116.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(157 + 4).Item(3), 116)   'Digit output Source
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(159 + 4).Item(3), 116)      'Digit output Source
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(161 + 4).Item(3), 116)      'Digit output Source
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(163 + 4).Item(3), 116)      'Digit output Source
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows.Item(165 + 4).Item(3), 116)      'Digit output Source

            ' Polarities are set by index into each combo box.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(156 + 4).Item(3)        'Digit output Polarity
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(158 + 4).Item(3)        'Digit output Polarity
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(160 + 4).Item(3)        'Digit output Polarity
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(162 + 4).Item(3)        'Digit output Polarity
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(164 + 4).Item(3)        'Digit output Polarity
            ' Row 170 is written directly here, and it equals 166+4 in the pattern of the lines
            ' above.
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(170).Item(3)        'Digit output Polarity

            '-------------------------TIMER DELAYS ----------------------------------

            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(167 + 4).Item(3) / Parameter_array_GC711_R2(167 + 4, 5)                        '(sec)  Crank Time
            ' The timers occupy rows 171–184, each divided by its own row scale. For example, a
            ' stored 100 with a scale of 10 shows 10 sec. The +4 offsets give the same rows as the
            ' plain numbers used from row 177 on.
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(168 + 4).Item(3) / Parameter_array_GC711_R2(168 + 4, 5)                      '(sec)  Crank Rest Time
            frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(169 + 4).Item(3) / Parameter_array_GC711_R2(169 + 4, 5)                '(sec) Man Start Delay
            frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(170 + 4).Item(3) / Parameter_array_GC711_R2(170 + 4, 5)              '(sec)  Auto Start Delay
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(171 + 4).Item(3) / Parameter_array_GC711_R2(171 + 4, 5)                      '(sec)  Mon On Delay
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(172 + 4).Item(3) / Parameter_array_GC711_R2(172 + 4, 5)                    '(sec)  Gen Trans Delay 
            ' Rows are read in the order 177, 179, 178 here. Each control is bound to its own row,
            ' so the reading order does not change the result.
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(177).Item(3) / Parameter_array_GC711_R2(177, 5)                    '(sec)  Cool Down Time
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(179).Item(3) / Parameter_array_GC711_R2(179, 5)                      '(sec)  Stop Solenoid Delay
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(178).Item(3) / Parameter_array_GC711_R2(178, 5)                    '(sec)  Fail to Stop
            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(180).Item(3) / Parameter_array_GC711_R2(180, 5)                  '(sec)  Power Save delay
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(181).Item(3) / Parameter_array_GC711_R2(181, 5)                '(sec)  Page Display delay
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(182).Item(3) / Parameter_array_GC711_R2(182, 5)                  '(sec)  DeepSleep delay
            frmTimers.udAudAlarm.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(183).Item(3) / Parameter_array_GC711_R2(183, 5)                    '(sec)  Audible Alarm Duration
            frmTimers.udTestMode.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(184).Item(3) / Parameter_array_GC711_R2(184, 5)                    '(sec)  Market Test Mode

            '---------------- Generator -----------------
            If (frmMain.FileSavingDataSet.Tables(0).Rows.Item(185).Item(3) = 1) Then
                ' Only a stored 1 in row 185 selects Yes; any other value selects No. Both radio
                ' buttons are set explicitly so that the pair always agrees.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' The pole count and AC system are indexes into their lists.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(186).Item(3)             'GC710 R2 Number of knobs
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(187).Item(3)             'GC710 R2 Number of knobs
            ' The nominal voltage and frequency are divided by their row scales. For example, a
            ' stored 2300 with a scale of 10 shows 230.
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(188).Item(3) / Parameter_array_GC711_R2(188, 5)                   'Nominal voltage
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(189).Item(3) / Parameter_array_GC711_R2(189, 5)                   'Nominal frequency
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(190).Item(3)     'Alternator Ph. Rev. detection
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(191).Item(3)      'Alternator Rotation Action
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(192).Item(3)           'Under Voltage Shut

            ' Each pair of voltage and frequency protection rows is an enable check state followed
            ' by a scaled threshold, running from row 192 to row 207.
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(193).Item(3) / Parameter_array_GC711_R2(193, 5)                  '#(% Nominal voltage) Under Voltage shut
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(194).Item(3)               'Under Voltage Warning
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(195).Item(3) / Parameter_array_GC711_R2(195, 5)                    '#(% Nominal voltage) Under Voltage Warning
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(196).Item(3)               'Over Voltage Shut
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(197).Item(3) / Parameter_array_GC711_R2(197, 5)                 '#(% Nominal voltage) Over Voltage Shut
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(198).Item(3)             '#'Over Voltage Warning
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(199).Item(3) / Parameter_array_GC711_R2(199, 5)                    '#(% Nominal voltage) Over Voltage Warning
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(200).Item(3)            'Under Frequency Shutdown
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(201).Item(3) / Parameter_array_GC711_R2(201, 5)                  '#(% Nominal Frequency) Under Frequncy Shut
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(202).Item(3)              'Under Frequency Warning
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(203).Item(3) / Parameter_array_GC711_R2(203, 5)                    '#(% Nominal Frequency) Under Frequncy Warning
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(204).Item(3)              'Over Frequency Shut
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(205).Item(3) / Parameter_array_GC711_R2(205, 5)                  '#(% Nominal Frequency) Over Frequncy Shut
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(206).Item(3)              'Over Frequency Warning
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(207).Item(3) / Parameter_array_GC711_R2(207, 5)                    '#(% Nominal Frequency) Over Frequncy Warning
            '---------------------------------------------

            '--------------------- Engine -----------------
            frmEngine.udStartAttempts.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(208).Item(3) 'Number of start attempts
            ' Row 208, the start attempts on the line above, is taken unscaled. The oil pressure
            ' rows 209–216 that follow mix check states and scaled values.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(209).Item(3)    'Disable OIL pressure deviation
            ' The threshold is the stored value divided by row 210's scale.
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(210).Item(3) / Parameter_array_GC711_R2(210, 5)       '#(%) Threshold
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(211).Item(3)    'Pressure Monitoring of Start Switch
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(212).Item(3)    'Pressure Monitoring of Start Sensor
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(213).Item(3)          'Disable Oil Pressure thru Switch
            ' The delay at row 214 is divided by its row scale.
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(214).Item(3) / Parameter_array_GC711_R2(214, 5)      'LOP Deviation Delay

            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(215).Item(3) / Parameter_array_GC711_R2(215, 5)            '(Hz) Disable Oil Pressure thru Frequency
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(216).Item(3) / Parameter_array_GC711_R2(216, 5)        '(Rpm) Disable Oil Pressure thru Speed

            ' Row 217 is read as a CheckState, so it must hold 0, 1 or 2.
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(217).Item(3)         'Charge Alternator Voltage
            frmEngine.udChrgAltVoltThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(218).Item(3) / Parameter_array_GC711_R2(218, 5)  '#(Volts) Charge Alternator Voltage Threshold
            ' The engine speed source is an index, and the tooth count and W-point frequency after
            ' it are scaled.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(219).Item(3)         'Engine Speed (Pulse or Teeth)
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(220).Item(3) / Parameter_array_GC711_R2(220, 5)                  'Flywheel Teeth
            frmEngine.udWpointFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(221).Item(3) / Parameter_array_GC711_R2(221, 5)            'W P Frequency
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(222).Item(3)                'US Shutdown
            ' The under-speed and over-speed rows 222–227 are a check state followed by scaled
            ' thresholds and delays.
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(223).Item(3) / Parameter_array_GC711_R2(223, 5)             '#(%) Nominal speed U/S Threshold
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(224).Item(3) / Parameter_array_GC711_R2(224, 5)            'U/S Delay
            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(225).Item(3) / Parameter_array_GC711_R2(225, 5)             '#(%) Nominal speed O/S Threshold
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(226).Item(3) / Parameter_array_GC711_R2(226, 5)            'O/S delay
            frmEngine.udOvrSpdLmit2.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(227).Item(3) / Parameter_array_GC711_R2(227, 5)        'Over Speed Limit 2
            ' The battery and charge alternator rows 228–236 each follow the pattern of an action
            ' index, then a scaled threshold, then a scaled delay.
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(228).Item(3)       'Low battery response
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(229).Item(3) / Parameter_array_GC711_R2(229, 5)            '(VDC) Low battery Threshold
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(230).Item(3) / Parameter_array_GC711_R2(230, 5)          '(sec) Low battery delay
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(231).Item(3)      'High battery response
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(232).Item(3) / Parameter_array_GC711_R2(232, 5)         '(VDC) High battery Threshold
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(233).Item(3) / Parameter_array_GC711_R2(233, 5)       '(sec) Hight battery delay
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(234).Item(3)       'Controller response Charge alternator
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(235).Item(3) / Parameter_array_GC711_R2(235, 5)              'Charge Alternator Fail Threshold
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(236).Item(3) / Parameter_array_GC711_R2(236, 5)               '(sec) Charge Alternator delay

            frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(237).Item(3) / Parameter_array_GC711_R2(237, 5)                 'Preheat time

            ' Rows 237–239 hold the preheat time, its enable state and the preheat temperature.
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows.Item(238).Item(3)               'Preheat time enable
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(239).Item(3) / Parameter_array_GC711_R2(239, 5)                    'Preheat time

            '----------------------------------------------


            frmMaintenance.cbOilAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(240).Item(3)   'OIL response
            ' The maintenance rows 240–245 are three pairs of an action index and a scaled
            ' interval.
            frmMaintenance.udOilFilter.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(241).Item(3) / Parameter_array_GC711_R2(241, 5)        '(Hours) Time

            frmMaintenance.cbAirAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(242).Item(3)     'AIR response
            frmMaintenance.udAirFilter.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(243).Item(3) / Parameter_array_GC711_R2(243, 5)          '(Hours) Time

            frmMaintenance.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(244).Item(3)        'Fuel response
            frmMaintenance.udFuelFilter.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(245).Item(3) / Parameter_array_GC711_R2(245, 5)          '(Hours) Time

            '------------------------- Governor -------------------------------------------
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(246).Item(3) 'GC711 R2 Governor/Actuator application
            ' The governor block covers rows 246–272. Row 255 is read out of order on the next
            ' lines, between rows 248 and 249, and row 249 (crank boost) is taken unscaled.
            frmGovernor.udActSpeed1.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(247).Item(3) / Parameter_array_GC711_R2(247, 5)               'GC711 R2 Actuator minimum speed
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(248).Item(3)    'GC711 R2 Governor/Actuator Direct or Reverse Action
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows.Item(255).Item(3)      'GC711 R2 SetSpeedDelayMode(not used)
            frmGovernor.udCrankBoost1.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(249).Item(3)              'Crank Boost Speed or Speed%
            frmGovernor.udInitLowSpdDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(250).Item(3) / Parameter_array_GC711_R2(250, 5)           'Ramp at start duration  (sec)
            frmGovernor.udInitLowSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(251).Item(3) / Parameter_array_GC711_R2(251, 5)        'Ramp low speed (RPM)
            frmGovernor.udPidTrigSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(252).Item(3) / Parameter_array_GC711_R2(252, 5)                         'RampTime (sec)
            frmGovernor.udRampUpTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(253).Item(3) / Parameter_array_GC711_R2(253, 5)      'PID Start threshold  (RPM)
            frmGovernor.udPIDOnTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(254).Item(3) / Parameter_array_GC711_R2(254, 5)          'PID ON time   (sec)
            ' The generator PID settings use rows 256–263 and the engine PID settings use rows
            ' 264–271. Each gain is shown as the stored value divided by its row scale.
            frmGovernor.udGenSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(256).Item(3) / Parameter_array_GC711_R2(256, 5)           'Generator Setpoint speed  (RPM)
            frmGovernor.udGenPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(257).Item(3) / Parameter_array_GC711_R2(257, 5)               'Gen (Kp)
            frmGovernor.udGenPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(258).Item(3) / Parameter_array_GC711_R2(258, 5)                 'Gen (Ki)
            frmGovernor.udGenPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(259).Item(3) / Parameter_array_GC711_R2(259, 5)                'Gen (Kd)
            frmGovernor.udGenDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(260).Item(3) / Parameter_array_GC711_R2(260, 5)               'Gen (dither)
            frmGovernor.udGenGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(261).Item(3) / Parameter_array_GC711_R2(261, 5)           'Gen load to start speed trigger threshold
            frmGovernor.udGenLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(262).Item(3) / Parameter_array_GC711_R2(262, 5)             'Gen Load Factor (%)
            frmGovernor.udGenUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(263).Item(3) / Parameter_array_GC711_R2(263, 5)             'Gen Unload Factor (%)
            frmGovernor.udEngSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(264).Item(3) / Parameter_array_GC711_R2(264, 5)               'Engine Setpoint speed  (RPM)
            frmGovernor.udEngPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(265).Item(3) / Parameter_array_GC711_R2(265, 5)                   'ENG (Kp)
            frmGovernor.udEngPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(266).Item(3) / Parameter_array_GC711_R2(266, 5)                    'ENG (Ki)
            frmGovernor.udEngPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(267).Item(3) / Parameter_array_GC711_R2(267, 5)                'ENG (Kd)
            frmGovernor.udEngDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(268).Item(3) / Parameter_array_GC711_R2(268, 5)               'ENG (dither)
            frmGovernor.udEngGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(269).Item(3) / Parameter_array_GC711_R2(269, 5)           'ENG load to start speed trigger threshol
            frmGovernor.udEngLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(270).Item(3) / Parameter_array_GC711_R2(270, 5)           'Engine Load Factor (%)
            frmGovernor.udEngUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(271).Item(3) / Parameter_array_GC711_R2(271, 5)         'Engine Unload Factor (%)
            ' The running step count is also divided by its row scale, so a scale other than 1
            ' makes the shown value differ from the stored one.
            frmGovernor.udRunSteps.Value = frmMain.FileSavingDataSet.Tables(0).Rows.Item(272).Item(3) / Parameter_array_GC711_R2(272, 5)         'Number of Running Steps

            ' Rebuilds the engine serial number from rows 273–284, one character code per row,
            ' into the shared buffer temp_string_engine.
            Dim serialChar As Char = Nothing
            For i As Integer = 0 To 11
                Dim temp As Object = frmMain.FileSavingDataSet.Tables(0).Rows.Item(273 + i).Item(3)
                ' Chr turns each stored code into a character; for example, 65 becomes "A". A code
                ' outside Chr's range throws.
                serialChar = Chr(frmMain.FileSavingDataSet.Tables(0).Rows.Item(273 + i).Item(3))
                ' Remove followed by Insert replaces exactly the character at position i, so the
                ' buffer keeps its length. The buffer needs at least 12 characters, or Remove
                ' throws at the first missing position. Any characters past position 11 keep
                ' whatever they held before.
                temp_string_engine = temp_string_engine.Remove(i, 1)
                temp_string_engine = temp_string_engine.Insert(i, serialChar)
            Next
            ' A "#" marks filler. For example, "AB12" followed by eight "#" shows as "AB12". A "#"
            ' inside the text also becomes a space but stays in place, while the buffer itself
            ' keeps the "#" characters.
            If temp_string_engine.Contains("#") Then
                frmModule.tbEngineSerNum.Text = temp_string_engine.Replace("#", " ").TrimEnd() 'Engine Alphabetic characters
            Else
                ' With no "#" present, only trailing spaces are removed.
                frmModule.tbEngineSerNum.Text = temp_string_engine.ToString.TrimEnd() 'Engine Alphabetic characters
            End If

            ' Resets all ten name buffers to the same fixed run of spaces, so that no text from an
            ' earlier load survives. This fixed width limits where a name can be placed.
            For i As Integer = 0 To 9
                Aux_Inputs_Strings(i) = "                    "
            Next

            Dim temp_string As String = Nothing
            ' length and start are Integers, so the half-length below is rounded when it is
            ' assigned.
            Dim length, start As Integer

            ' Rows 286–294 hold the nine input names and row 295 the profile ID. Each is centred
            ' on position NumberOfAuxiliaryStings inside its space-filled buffer.
            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows.Item(283 + 3).Item(3).ToString 'DIGITAL INPUTS  AUXA 1
            ' Length / 2 is a Double, and assigning it to an Integer rounds ties to the even
            ' number. A 7-character name gives 3.5, which becomes 4, and a 5-character name gives
            ' 2.5, which becomes 2.
            length = temp_string.Length / 2
            ' For a 7-character name, start is NumberOfAuxiliaryStings − 4. If start is negative,
            ' or the name runs past the end of the buffer, Remove throws and the load returns
            ' False.
            start = NumberOfAuxiliaryStings - length
            ' Removing exactly as many spaces as the name has characters and then inserting the
            ' name keeps each buffer at its fixed width.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(start, temp_string.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(start, temp_string)

            ' Row 287 is centred in the same way into buffer 1.
            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows.Item(284 + 3).Item(3).ToString 'DIGITAL INPUTS  AUXB 2
            length = temp_string.Length / 2
            start = NumberOfAuxiliaryStings - length
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(start, temp_string.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(start, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows.Item(285 + 3).Item(3).ToString 'DIGITAL INPUTS  AUXC 3
            length = temp_string.Length / 2
            start = NumberOfAuxiliaryStings - length
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(start, temp_string.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(start, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows.Item(286 + 3).Item(3).ToString 'DIGITAL INPUTS  AUXD 4
            length = temp_string.Length / 2
            start = NumberOfAuxiliaryStings - length
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(start, temp_string.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(start, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows.Item(287 + 3).Item(3).ToString 'DIGITAL INPUTS  AUXE 5
            length = temp_string.Length / 2
            start = NumberOfAuxiliaryStings - length
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(start, temp_string.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(start, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows.Item(288 + 3).Item(3).ToString 'DIGITAL INPUTS  AUXF 6
            length = temp_string.Length / 2
            start = NumberOfAuxiliaryStings - length
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(start, temp_string.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(start, temp_string)

            ' Row 292 goes into buffer 6, which feeds tbEngTempDIName below; buffer k goes to the
            ' k-th name box in the list of assignments.
            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows.Item(289 + 3).Item(3).ToString 'DIGITAL INPUTS  AUXG 7
            length = temp_string.Length / 2
            start = NumberOfAuxiliaryStings - length
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(start, temp_string.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(start, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows.Item(290 + 3).Item(3).ToString 'DIGITAL INPUTS  AUXH 8
            length = temp_string.Length / 2
            start = NumberOfAuxiliaryStings - length
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(start, temp_string.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(start, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows.Item(291 + 3).Item(3).ToString 'DIGITAL INPUTS  AUXI 9
            length = temp_string.Length / 2
            start = NumberOfAuxiliaryStings - length
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(start, temp_string.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(start, temp_string)


            ' The profile ID at row 295 uses the same centring into buffer 9.
            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows.Item(292 + 3).Item(3).ToString 'Profile ID
            length = temp_string.Length / 2
            start = NumberOfAuxiliaryStings - length
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(start, temp_string.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(start, temp_string)

            ' TrimEnd removes only the trailing padding. The leading spaces added by centring stay
            ' in the shown text, so a name placed at position 6 keeps six spaces in front of it.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd 'Profile ID
            ' Reached only when every assignment above has succeeded.
            Return True

        Catch ex As Exception
            ' The exception is dropped, so the caller learns only that some row failed, not which
            ' one.
            Return False
        End Try
    End Function
End Module
