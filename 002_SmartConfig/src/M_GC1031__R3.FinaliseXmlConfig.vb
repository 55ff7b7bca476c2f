' Copies the settings shown on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one row per parameter at a fixed row index. Check boxes are stored as
' their CheckState number. Combo boxes are stored either as their SelectedIndex or as
' GetIntegerFromString of the selected text. Numeric boxes are multiplied by a factor from column
' 5 of Parameter_array_GC1031_R3 and converted to 16-bit integers, and times of day are packed as
' hour*100+minute. Calibration curves are written as alternating x/y rows, and ten names are
' padded into fixed-width strings in Aux_Inputs_Strings before being stored in the last rows. The
' function returns True when every assignment succeeds and False on the first exception, leaving
' the rows written before it already changed.
Partial Module M_GC1031__R3
    '******************************************************************************************************
    ' Finalise the setting of the xml config message
    '******************************************************************************************************
    Public Function FinaliseXmlConfig_GC1031_R3() As Boolean
        ' startTime, EvDateCal1 and EvDateCal2 hold packed times of day, and startColumn holds the
        ' position where each name is placed in its padded string. They are Integer, so a product
        ' like hour*100 is computed at full width before the UInt16 conversion narrows it.
        Dim startColumn, EvDateCal1, EvDateCal2, startTime As Integer
        ' i only drives the loop that blanks Aux_Inputs_Strings, and UInt16 covers its range of 0
        ' to 9.
        Dim i As UInt16

        ' Everything sits in one Try, so any of these failures ends the function with False: a row
        ' index past the end of the table, an empty combo selection, unparsable text, or a scaled
        ' value outside the target integer range. Assignments made before the failure are not
        ' rolled back, so the table can hold a mix of new and old values.
        Try
            ' Each of these is overwritten below before it is read.
            startTime = 0 ' initialise
            EvDateCal1 = 0
            EvDateCal2 = 0

            ' Renames the first table to the product file name. When a DataSet is written as XML,
            ' the table name becomes the element name of each row, so this sets the row tag of any
            ' XML produced from the table.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName



            ' Column 3 of each row receives the value to save, and the row index is the
            ' parameter's fixed slot, so the rows must stay in the order the table was built with.
            ' SelectedIndex is -1 when nothing is selected, and that -1 is stored as is.
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' Convert.ToUInt16 on a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate. The same holds for every check box saved below.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex

            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToUInt16(frmModule.chbDaylight.CheckState)
            ' Contrast uses a signed 16-bit conversion, so a negative up-down value is kept. The
            ' Decimal is rounded to the nearest integer, with ties going to the even number.
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)


            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = frmModule.cbCommMode.SelectedIndex

            ' Val reads the leading number of the text and gives 0 when the text does not start
            ' with a number. A blank or non-numeric entry therefore saves as 0 instead of raising
            ' an exception.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = Val(frmModule.udMBSlave.Text)
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbParityBit.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbexOption.SelectedIndex



            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbCycl.SelectedIndex

            '----------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = GetIntegerFromString(frmModule.cbEvOcc.SelectedItem.ToString, 200)
            ' Row 15, just above, stores GetIntegerFromString of the selected item's text with 200
            ' rather than its index; an empty selection makes ToString throw, and the function
            ' returns False. Row 16 then depends on row 15. When the first occurrence entry is
            ' chosen, row 16 stores the list position from cbEvDay; for any other entry it stores
            ' the number from ndEvDay.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = frmModule.cbEvDay.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(frmModule.ndEvDay.Value)
            End If

            '-------------------------
            startTime = frmModule.dpStart.Value.Hour * 100
            ' Packs the start time as hour*100 + minute, so 06:30 becomes 630 and 23:59 becomes
            ' 2359; the largest result fits in UInt16. The picker's seconds are dropped.
            startTime = startTime + (frmModule.dpStart.Value.Minute)
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(startTime)
            '--------------------------

            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = Convert.ToUInt16(frmModule.chbECOcise.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cb45minBO.SelectedIndex

            '---------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbEvMon1.SelectedIndex
            ' Row 20 stores the list position from cbEvMon1, and row 21 stores the numeric value
            ' of ndEvDay1 rounded to UInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = Convert.ToUInt16(frmModule.ndEvDay1.Value)

            '-----------------------
            EvDateCal1 = frmModule.dpEvStart1.Value.Hour * 100
            ' Same hour*100 + minute packing as the start time; for example 18:05 gives 1805.
            EvDateCal1 = EvDateCal1 + (frmModule.dpEvStart1.Value.Minute)
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(EvDateCal1)
            '-----------------------

            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = frmModule.cbEvMon2.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(frmModule.ndEvDay2.Value)


            '----------------------
            EvDateCal2 = frmModule.dpEvStart2.Value.Hour * 100
            ' Same packing for the second event time, so 00:45 gives 45.
            EvDateCal2 = EvDateCal2 + (frmModule.dpEvStart2.Value.Minute)
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToUInt16(EvDateCal2)
            '----------------------

            '----------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 21)
            ' Each digital input takes a block of five rows: the source, from the selected text
            ' via GetIntegerFromString with 21; polarity, action and activation as list positions;
            ' and a scaled delay. Inputs A to E fill rows 26 to 50 in steps of five.
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is the up-down value times the factor in column 5 of
            ' Parameter_array_GC1031_R3 for the same row, rounded to the nearest integer. With a
            ' factor of 10, a delay of 2.5 stores 25. A result below 0 or above 65535 throws
            ' OverflowException, and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R3(30, 5))
            '=========================================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 21)
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R3(35, 5))
            '==========================================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 21)
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R3(40, 5))
            '==========================================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 21)
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R3(45, 5))
            '==========================================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 21)
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R3(50, 5))
            '=========================================================================

            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 21)
            ' The engine temperature digital input uses the same five-row layout at rows 52 to 56.
            ' Row 51, just before the block, is written further down from cbAnalogHwtSource.
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R3(56, 5)) 'index 56
            ''----------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 21)
            ' Input H takes rows 79 to 83, after the engine temperature curve at rows 58 to 77 and
            ' the analog source at row 78.
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R3(83, 5))

            '=========================================================================================
            '' Resistive Sensing
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 21)
            ' The resistive LOP digital input takes rows 114 to 118 in the same source, polarity,
            ' action, activation and delay layout.
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R3(118, 5))

            ' The three analog source selections fill rows 51, 78 and 113, each sitting just
            ' before its input block. Writing them after the blocks changes nothing, because every
            ' assignment targets its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex ' index 51
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex 'index 57
            '===========================
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' Fuel thresholds and capacity are each scaled by their own row's factor. The enable
            ' flags between them are stored as CheckState numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R3(85, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R3(87, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R3(88, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R3(90, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex


            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' LOP shutdown and warning each store an enable flag followed by a threshold scaled by
            ' that threshold row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R3(120, 5))


            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)


            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R3(122, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            '' S4 Sensor Addition
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 digital input takes rows 145 to 149 with the same source, polarity, action,
            ' activation and delay pattern. Row 144 holds the sensor selection's list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 21)
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R3(149, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R3(120, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R3(122, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            ' SelectedItem is compared with literal texts, so these branches depend on the exact
            ' item strings in cbS4SensorSelection; any item that matches neither text goes to the
            ' final Else branch.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For j As Integer = 0 To 9
                    ' Each of the ten curve points uses two rows, x at 155 + 2j and y at 156 + 2j,
                    ' so j = 9 writes rows 173 and 174. Here x is parsed as Double and rounded to
                    ' UInt16. y is multiplied by the row 156 factor and kept signed as Int16.
                    frmMain.FileSavingDataSet.Tables(0).Rows(155 + 2 * j).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(j).Text)) ' index 155 to 174 for x and y
                    frmMain.FileSavingDataSet.Tables(0).Rows(156 + 2 * j).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(j).Text) * Parameter_array_GC1031_R3(156, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For j As Integer = 0 To 9
                    ' For this sensor the x text is multiplied by 10 before rounding, so "2.5"
                    ' becomes 25 and "0.25" becomes 2, because 2.5 rounds to the even value.
                    ' Double.Parse follows the current culture's decimal separator.
                    frmMain.FileSavingDataSet.Tables(0).Rows(155 + 2 * j).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(j).Text) * 10) ' index 155 to 174 for x and y
                    frmMain.FileSavingDataSet.Tables(0).Rows(156 + 2 * j).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(j).Text) * Parameter_array_GC1031_R3(156, 5))
                Next

            Else
                For j As Integer = 0 To 9
                    ' Any other selection fills all ten x rows with 40 and all ten y rows with 100
                    ' without reading the text boxes, so bad text in those boxes cannot make the
                    ' save fail.
                    frmMain.FileSavingDataSet.Tables(0).Rows(155 + 2 * j).Item(3) = 40
                    frmMain.FileSavingDataSet.Tables(0).Rows(156 + 2 * j).Item(3) = 100

                Next
            End If

            '----------------------
            For j As Integer = 0 To 9
                ' One loop writes three ten-point curves at once: LOP at rows 124 to 143, engine
                ' temperature at rows 58 to 77 and fuel level at rows 93 to 112, each with x on
                ' one row and y on the next. Each x uses Integer.Parse, so empty text or text with
                ' a decimal point throws, and the function returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(124 + 2 * j).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(j).Text)) ' index 124 to 142 for x
                ' The LOP y values all use the factor of row 125, and the fuel y values below use
                ' the factor of row 94, so one factor applies to every point of a curve.
                frmMain.FileSavingDataSet.Tables(0).Rows(125 + 2 * j).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(j).Text) * Parameter_array_GC1031_R3(125, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(58 + 2 * j).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(j).Text)) ' index 58, 60, 62,...76
                ' Temperature y values are offset by 273 instead of scaled, so 25 becomes 298 and
                ' -40 becomes 233. The signed Int16 also allows results below zero.
                frmMain.FileSavingDataSet.Tables(0).Rows(59 + 2 * j).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(j).Text) + 273.0)
                frmMain.FileSavingDataSet.Tables(0).Rows(93 + 2 * j).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(j).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(94 + 2 * j).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(j).Text) * Parameter_array_GC1031_R3(94, 5))
            Next


            '--------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 105)
            ' Digital outputs A to F take consecutive source/polarity pairs at rows 175 to 186.
            ' Sources pass the selected text to GetIntegerFromString with 105, and polarities pass
            ' it with 167.
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 105)
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 105)
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 105)
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 105)
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 105)
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timer settings fill rows 187 to 204, each multiplied by its own row's factor and
            ' rounded to UInt16. A timer whose scaled value passes 65535 throws OverflowException
            ' and makes the save fail.
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R3(187, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R3(188, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R3(189, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R3(190, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1031_R3(191, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R3(192, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R3(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R3(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R3(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R3(196, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1031_R3(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1031_R3(198, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1031_R3(199, 5)) 'index 199
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R3(200, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R3(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R3(202, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R3(203, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1031_R3(204, 5))

            ' Row 205 is written only when exactly one of the two radio buttons is checked. If
            ' neither or both are checked, the row keeps whatever value it held before this call.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked() = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked() = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = 0
            End If
            '-------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = frmGenerator.cbPoles.SelectedIndex

            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = frmGenerator.cbACSys.SelectedIndex

            ' Load voltage and frequency are scaled by their own rows' factors, as are nominal
            ' voltage and frequency in rows 213 and 214.
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R3(208, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R3(209, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex

            ' The CheckState of cbLMAutoLoadTfr is stored, giving 0, 1 or 2 like the check boxes.
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R3(213, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R3(214, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Generator voltage and frequency protections are stored as pairs of an enable flag
            ' and a scaled threshold. Under and over voltage use rows 215 to 222, and under and
            ' over frequency use rows 223 to 230.
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R3(216, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R3(218, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R3(220, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R3(222, 5))


            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R3(224, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R3(226, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R3(228, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R3(230, 5))

            ' Current and load settings follow in rows 231 to 244. Action choices are stored as
            ' list positions, and thresholds and delays are stored as scaled, rounded values.
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R3(231, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R3(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R3(234, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R3(236, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R3(238, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R3(239, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R3(241, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R3(242, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R3(244, 5))


            ' Mains monitoring takes rows 245 to 260. Each of the under/over voltage and frequency
            ' groups is an enable flag followed by two scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1031_R3(251, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1031_R3(250, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1031_R3(254, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1031_R3(253, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1031_R3(257, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1031_R3(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1031_R3(260, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1031_R3(259, 5))

            ' Engine settings start at row 261. Even a plain count such as start attempts is
            ' multiplied by its row's factor before conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R3(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R3(263, 5))


            '-----------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            '-----------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R3(267, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R3(268, 5))
            '----------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R3(269, 5))
            ' The speed source choice is stored as a list position, while the teeth count and
            ' speed limits below are scaled numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex

            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1031_R3(271, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R3(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R3(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R3(275, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R3(276, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R3(277, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            ' Low and high battery groups store an action list position, a scaled threshold and a
            ' scaled delay in rows 278 to 283.
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R3(279, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R3(280, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R3(282, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R3(283, 5))
            ' Maintenance settings are read from frmMaintenance and written into the same table at
            ' rows 284 to 288.
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R3(285, 5))
            ' The due date is split into day, month and year rows, each multiplied by its row's
            ' factor. The scaled year must stay within 0 to 65535, or the conversion throws and
            ' the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R3(286, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R3(287, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R3(288, 5))
            '=========================================
            '==========================================
            '======frmGovernor setting section=========


            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor settings fill rows 289 to 308. List selections are stored as positions, and
            ' numeric settings are stored as scaled, rounded UInt16 values.
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R3(290, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R3(292, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R3(293, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R3(294, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R3(295, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R3(296, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R3(297, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R3(299, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R3(300, 5))
            ' PID gains are scaled like any other field, so a fractional gain keeps only as many
            ' decimal places as the row's factor allows. With a factor of 100, 0.15 becomes 15 and
            ' 0.155 becomes 16.
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R3(301, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R3(302, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R3(303, 5))


            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R3(304, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R3(305, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R3(306, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R3(307, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R3(308, 5))
            '==========================================



            For i = 0 To 9
                ' Every slot is reset to the same run of spaces, so names from an earlier call
                ' cannot remain. The names below are then written over these spaces.
                Aux_Inputs_Strings(i) = "                    "
            Next

            ' Half the blank string's length is subtracted from NumberOfAuxiliaryStings1X to get
            ' the position of the name. The division yields a Double, which VB rounds to Integer
            ' with ties going to the even value.
            startColumn = Aux_Inputs_Strings(0).ToString.Length / 2
            startColumn = NumberOfAuxiliaryStings1X - startColumn
            ' Remove takes out as many spaces as the name has characters, and Insert places the
            ' name at that same position, so the string length stays fixed. If startColumn is
            ' negative, or startColumn plus the name length exceeds the string length, Remove
            ' throws and the function returns False. An empty name leaves the blanks unchanged.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(startColumn, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(startColumn, DigitalInputs.tbDIAName.Text)

            startColumn = Aux_Inputs_Strings(1).ToString.Length / 2
            startColumn = NumberOfAuxiliaryStings1X - startColumn
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(startColumn, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(startColumn, DigitalInputs.tbDIBName.Text)

            startColumn = Aux_Inputs_Strings(2).ToString.Length / 2
            startColumn = NumberOfAuxiliaryStings1X - startColumn
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(startColumn, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(startColumn, DigitalInputs.tbDICName.Text)

            startColumn = Aux_Inputs_Strings(3).ToString.Length / 2
            startColumn = NumberOfAuxiliaryStings1X - startColumn
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(startColumn, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(startColumn, DigitalInputs.tbDIDName.Text)

            startColumn = Aux_Inputs_Strings(4).ToString.Length / 2
            startColumn = NumberOfAuxiliaryStings1X - startColumn
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(startColumn, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(startColumn, DigitalInputs.tbDIEName.Text)

            startColumn = Aux_Inputs_Strings(5).ToString.Length / 2
            startColumn = NumberOfAuxiliaryStings1X - startColumn
            ' Slot 5 takes its name from InputSensorCalib rather than DigitalInputs. Slots 6 to 8
            ' take the engine temperature, H and S4 input names.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(startColumn, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(startColumn, InputSensorCalib.tbDIFName.Text)


            startColumn = Aux_Inputs_Strings(6).ToString.Length / 2
            startColumn = NumberOfAuxiliaryStings1X - startColumn
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(startColumn, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(startColumn, InputSensorCalib.tbEngTempDIName.Text)

            startColumn = Aux_Inputs_Strings(7).ToString.Length / 2
            startColumn = NumberOfAuxiliaryStings1X - startColumn
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(startColumn, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(startColumn, InputSensorCalib.tbDIHName.Text)

            startColumn = Aux_Inputs_Strings(8).ToString.Length / 2
            startColumn = NumberOfAuxiliaryStings1X - startColumn
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(startColumn, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(startColumn, InputSensorCalib.tbS4DigitalInputName.Text)

            startColumn = Aux_Inputs_Strings(9).ToString.Length / 2
            startColumn = NumberOfAuxiliaryStings1X - startColumn
            ' The last slot holds the profile id text from frmModule, padded the same way as the
            ' input names.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(startColumn, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(startColumn, frmModule.tbProfileId.Text)

            ' The ten padded strings go into rows 310 to 319 in slot order, so these rows hold
            ' text while the rows written earlier hold numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Aux_Inputs_Strings(0)
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Aux_Inputs_Strings(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = Aux_Inputs_Strings(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Aux_Inputs_Strings(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Aux_Inputs_Strings(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Aux_Inputs_Strings(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Aux_Inputs_Strings(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Aux_Inputs_Strings(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Aux_Inputs_Strings(8)
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Aux_Inputs_Strings(9)


            '-------------------------------------------------------------------
        Catch ex As Exception
            ' The exception is neither shown nor kept, so the caller only sees False and cannot
            ' tell which field failed.
            Return False
        End Try
        ' True is returned only when every assignment above has completed without an exception.
        Return True
    End Function

End Module
