' Copies every setting on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one fixed row index per parameter, after renaming that table to the
' product's file name. Numeric entries are multiplied by column 5 of Parameter_array_GC1031_R2 and
' cast to UInt16 or Int16. Check boxes are stored as their CheckState number, and combo boxes as
' their index or as a number from GetIntegerFromString. Calibration curves go into alternating x/y
' rows, and ten names are laid into blank buffers that fill rows 313 to 322. The table must
' already hold those rows and the forms must be populated, because one Try turns any failure into
' a False result.
Partial Module M_GC1031__R2

    ''' <summary>
    ''' Returns True only when every assignment completes, and False on the first exception of any
    ''' kind. Nothing is rolled back: after a False, rows written before the failing step keep their
    ''' new values and later rows keep their old ones. The table needs at least 323 rows (indices up
    ''' to 322), each with a fourth column, or the indexer throws and the result is False.
    ''' </summary>
    Function FinaliseXmlConfig_GC1031_R2() As Boolean

        ' One Try covers the whole sequence. A null SelectedItem, text that fails Double.Parse or
        ' Integer.Parse, a scaled value outside UInt16 or Int16 range, a missing row, or a name
        ' too long for its buffer all give the same False, with no sign of which setting failed.
        Try
            ' Counter for resetting the ten name buffers near the end; a UInt16 easily covers its
            ' 0 to 9 range.
            Dim index_uint16 As UInt16

            ' Holds the insertion position of each name inside its blank buffer. It first takes
            ' half the buffer length, which the / operator produces as a Double and which is
            ' converted implicitly, and then the offset from NumberOfAuxiliaryStings1X.
            Dim Str_start_temporary As Integer
            ' Start times of the exercise schedules are packed into one number before storage;
            ' each is computed from its picker just before use.
            Dim Reg_Wr_Val_EvStart As Integer
            Dim Reg_Wr_Val_EvStart1 As Integer
            Dim Reg_Wr_Val_EvStart2 As Integer

            'udate the file table rows with values
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            Reg_Wr_Val_EvStart1 = 0
            Reg_Wr_Val_EvStart2 = 0

            Reg_Wr_Val_EvStart = 0
            '*****************************MODULE********************************************'
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex 'Power on mode
            ' CUShort of a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate, so a three-state box can store 2. Every enable flag below uses the
            ' same conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = CUShort(frmModule.chPowerOnLampTest.CheckState) 'Power on lamp test

            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CUShort(frmModule.chDeepSleepEn.CheckState) 'Deep sleep enable
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = CUShort(frmModule.chHistogramEn.CheckState) 'Histogram enable
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = CUShort(frmModule.chAutoClearWarningEnable.CheckState) 'Auto clear warnings
            ' Combo settings store the position of the chosen item, so reordering the items in a
            ' combo changes the codes written for existing choices.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex 'Language
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = CUShort(frmModule.chbDaylight.CheckState) 'Daylight saving
            ' The up-down Value is a Decimal, and CType to Int16 rounds it to a whole number, with
            ' ties going to even. Unlike most numeric settings, no factor from
            ' Parameter_array_GC1031_R2 is applied here. A value outside the Int16 range throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = CType(frmModule.udContrast.Value, Int16) 'Display contrast
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = CUShort(frmModule.chPowerSaveMode.CheckState) 'Energy saving mode
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = frmModule.cbCommMode.SelectedIndex 'Communication mode
            ' The row index comes from NumberOfAuxiliaryStings1X rather than a literal, so
            ' changing that constant moves the slave ID and also shifts where the names are placed
            ' at the end. Val reads the leading numeric part of the text and gives 0 when the text
            ' does not start with a number, so this step does not throw on bad text.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = Val(frmModule.udMBSlave.Text) 'Modbus Slave ID

            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbMBBaudrate.SelectedIndex 'Baud rate
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbParityBit.SelectedIndex 'Parity bit
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbexOption.SelectedIndex 'Expansion option

            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbCycl.SelectedIndex
            ' GetIntegerFromString receives the selected item's display text and 200. If nothing
            ' is selected, SelectedItem is Nothing and ToString throws, so the occurrence combo
            ' must have a selection. Its SelectedIndex is tested again just below to decide how
            ' row 16 is filled.
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = GetIntegerFromString(frmModule.cbEvOcc.SelectedItem.ToString, 200)

            ''''''''''''''''''''''''''''''
            ' Occurance 
            ''''''''''''''''''''''''''''''
            If (frmModule.cbEvOcc.SelectedIndex = 0) Then 'Everyweek eg 1
                ' When the occurrence index is 0, row 16 takes the weekday combo's index; for any
                ' other occurrence it takes the numeric day from ndEvDay. Row 16 therefore has two
                ' meanings, and it has to be read together with row 15.
                frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = frmModule.cbEvDay.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = CType(frmModule.ndEvDay.Value, UInt16)
            End If
            ' Packs the start time as hour * 100 + minute, so 14:30 becomes 1430 and 07:05 becomes
            ' 705. The largest value, 2359, fits the UInt16 cast that follows. Seconds and the
            ' date part of the picker are dropped.
            Reg_Wr_Val_EvStart = (frmModule.dpStart.Value.Hour * 100) + frmModule.dpStart.Value.Minute
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = CType(Reg_Wr_Val_EvStart, UInt16)

            ' The eco exercise flag sits between the first schedule (rows 15 to 17) and the two
            ' fixed schedules that follow.
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = CUShort(frmModule.chbECOcise.CheckState) 'Eco exercise

            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cb45minBO.SelectedIndex
            ' The second schedule (rows 20 to 22) and the third (rows 23 to 25) always store both
            ' the weekday index and the numeric day. Row 16, by contrast, stores only one of the
            ' two.
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbEvMon1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = CType(frmModule.ndEvDay1.Value, UInt16)
            ' Same hour * 100 + minute packing as the first start time; for example, 06:45 gives
            ' 645.
            Reg_Wr_Val_EvStart1 = (frmModule.dpEvStart1.Value.Hour * 100) + frmModule.dpEvStart1.Value.Minute
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = CType(Reg_Wr_Val_EvStart1, UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = frmModule.cbEvMon2.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = CType(frmModule.ndEvDay2.Value, UInt16)
            ' Third start time, packed the same way; 23:00 gives 2300.
            Reg_Wr_Val_EvStart2 = (frmModule.dpEvStart2.Value.Hour * 100) + frmModule.dpEvStart2.Value.Minute
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = CType(Reg_Wr_Val_EvStart2, UInt16)
            '*****************************END OF MODULE********************************************'

            '*****************************DIGITAL IO********************************************'
            ''''''''''''''''''''''''''''''
            ' DI A 
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 20) 'Digital input A source
            ' Each digital input uses five consecutive rows: source, polarity, action, activation
            ' and delay. A occupies rows 26 to 30, B 31 to 35, C 36 to 40, D 41 to 45 and E 46 to
            ' 50.
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex 'Digital input A polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex 'Digital input A action
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex 'Digital input A activation
            ' The delay is the up-down value times column 5 of Parameter_array_GC1031_R2 for the
            ' same row, then rounded into UInt16. If that entry held 10, for instance, a delay of
            ' 2.5 would be stored as 25. A negative product, or one above 65535, throws
            ' OverflowException and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = CType(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R2(30, 5), UInt16) 'Digital input A delay

            ''''''''''''''''''''''''''''''
            ' DI B 
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 20) 'Digital input B source
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex 'Digital input B polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex 'Digital input B action
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex 'Digital input B activation
            ' As for input A, the scale factor is read from the row being written, here row 35.
            ' Inputs C to E follow the same rule with rows 40, 45 and 50.
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = CType(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R2(35, 5), UInt16) 'Digital input B delay

            ''''''''''''''''''''''''''''''
            ' DI C 
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 20) 'Digital input C source
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex 'Digital input C polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICAction.SelectedIndex 'Digital input C action
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex 'Digital input C activation
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = CType(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R2(40, 5), UInt16) 'Digital input C delay

            ''''''''''''''''''''''''''''''
            ' DI D 
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 20) 'Digital input D source
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex 'Digital input D polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex 'Digital input D action
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex 'Digital input D activation
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = CType(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R2(45, 5), UInt16) 'Digital input D delay

            ''''''''''''''''''''''''''''''
            ' DI E 
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 20) 'Digital input E source
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex 'Digital input E polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex 'Digital input E action
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex 'Digital input E activation
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = CType(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R2(50, 5), UInt16) 'Digital input E delay

            ''''''''''''''''''''''''''''''
            ' INPUT, SENSORS, CALIB
            ''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''
            ' GEN TEMP
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 20) 'Engine temperature DI source
            ' The engine temperature digital settings reuse the five-row layout in rows 52 to 56.
            ' Row 51, just before them, is filled further down with the analogue source.
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex 'Engine temperature DI Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex 'Engine temperature DI Action
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex 'Engine temperature DI Activation
            ' Scaled by the factor in row 56's own entry, like the digital input delays.
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = CType(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R2(56, 5), UInt16)
            ''''''''''''''''''''''''''''''
            ' DIH DIGITAL
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 20) 'DIH Digital input H source
            ' DIH occupies rows 79 to 83. These come right after row 78, the FLS analogue source,
            ' which in turn follows the engine temperature curve in rows 58 to 77.
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex 'DIH Digital input H polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex 'DIH Digital input H action
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex 'DIH Digital input H activation
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = CType(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R2(83, 5), UInt16) 'DIH Digital input H delay


            ''''''''''''''''''''''''''''''
            'Pt100 Digital Input
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 20) 'DIH Digital input LOP_res source
            ' The LOP_res digital block uses rows 114 to 118, after analogue source row 113 and
            ' the FLS curve in rows 93 to 112.
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex 'DIH Digital input LOP_res polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex 'DIH Digital input LOP_res action
            frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex 'DIH Digital input LOP_res activation
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = CType(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R2(118, 5), UInt16) 'DIH Digital input LOP_res delay


            ''''''''''''''''''''''''''''''
            ' eat fls lop argument list
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex 'Analogue heat warm temperature input source
            ' The three analogue source rows (51, 78 and 113) each sit just before the block they
            ' select for, but are written here out of row order. Each assignment targets a fixed
            ' index, so the statement order does not matter.
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex 'Analogue FLS input source
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex 'Analogue LOP_res input source

            ''''''''''''''''''''''''''''''
            ' CUST SENS ET
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex 'Temp sensor circuit fault action

            ''''''''''''''''''''''''''''''
            ' FLS
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState) 'FLS shutdown enable
            ' FLS thresholds, capacity and theft threshold are each scaled by their own row's
            ' column 5 entry (85, 87, 88 and 90) before the UInt16 cast.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = CType(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R2(85, 5), UInt16) 'FLS shutdown threshold

            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState) 'FLS warning enable

            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = CType(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R2(87, 5), UInt16) 'FLS notification threshold

            ' Tank capacity must stay within 65535 after scaling; a larger product throws and ends
            ' the function with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = CType(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R2(88, 5), UInt16) 'FLS tank capacity
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState) 'FLS theft alarm
            frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = CType(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R2(90, 5), UInt16) 'FLS theft theshold
            frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex 'FLS circuit fault action
            ' The fault action and the reference are stored as indices, so their meaning follows
            ' the item order in those combos.
            frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex 'FLS reference

            ''''''''''''''''''''''''''''''
            'LOP_res LOP
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = CUShort(InputSensorCalib.chLOPShutDownEnable.CheckState) 'LOP_res LOP shutdown enable
            ' The LOP_res shutdown and warning thresholds use their own rows' factors, 120 and
            ' 122. The S4 thresholds further down borrow these same two factors.
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = CType(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R2(120, 5), UInt16) 'LOP_res LOP shutdown Threshold LOP_res LOP

            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = CUShort(InputSensorCalib.chLOPLevelWarningEnable.CheckState) 'LOP_res LOP warning enable

            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = CType(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R2(122, 5), UInt16) 'LOP_res LOP notification threshold

            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex 'LOP_res LOP circuit fault action
            ''''''''''''''''''''''''''''''
            'Pt100 Sensor
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex 'S4 Sensor selection
            ' The S4 digital block uses rows 145 to 149, right after sensor selection row 144, in
            ' the same five-row layout as the other inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 20) 'S4 Digital input source
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex 'S4 Digital input polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex 'S4 Digital input action
            frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex 'S4 Digital input activation
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = CType(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R2(149, 5), UInt16) 'S4 Digital input delay

            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = CUShort(InputSensorCalib.chS4ShutdownEnable.CheckState) 'S4 LOP shutdown enable
            ' Scaled with the factor stored for row 120, not row 151, so the S4 and LOP_res
            ' shutdown thresholds share one scaling. Changing row 120's entry affects both values.
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = CType(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R2(120, 5), UInt16) 'S4 LOP shutdown Threshold LOP_res LOP

            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = CUShort(InputSensorCalib.chS4WarningEnable.CheckState) 'S4 LOP warning enable

            ' Likewise, this uses row 122's factor, which is shared with the LOP_res warning
            ' threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = CType(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R2(122, 5), UInt16) 'S4 LOP notification threshold

            frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex 'S4 LOP circuit fault action

            ' The test compares the selected item with fixed display strings, so renaming either
            ' combo entry sends the code into the last branch. Every branch fills ten x/y pairs in
            ' rows 155 to 174, with x at 155 + 2*i and y at 156 + 2*i; for example, i = 3 writes
            ' rows 161 and 162.
            If ((InputSensorCalib.cbS4SensorSelection.SelectedItem) = "S4 Sensor (4-20 mA LOP)") Then
                For index_int As Integer = 0 To 9
                    ' x is stored as entered, rounded into UInt16. y is scaled by row 156's
                    ' factor, one factor for all ten y rows, and cast to Int16 so it can be
                    ' negative.
                    frmMain.FileSavingDataSet.Tables(0).Rows(155 + (2 * index_int)).Item(3) = CType(Double.Parse(InputSensorCalib.tbS4x(index_int).Text), UInt16)

                    frmMain.FileSavingDataSet.Tables(0).Rows(156 + (2 * index_int)).Item(3) = CType(Double.Parse(InputSensorCalib.tbS4y(index_int).Text) * Parameter_array_GC1031_R2(156, 5), Int16)
                Next
            ElseIf ((InputSensorCalib.cbS4SensorSelection.SelectedItem) = "0-5V Sensor") Then
                For index_int As Integer = 0 To 9
                    ' In this branch x is multiplied by 10 before the cast, so 2.5 is stored as 25
                    ' and 5 as 50. A blank or non-numeric text box makes Double.Parse throw, and
                    ' the function returns False.
                    frmMain.FileSavingDataSet.Tables(0).Rows(155 + (2 * index_int)).Item(3) = CType((Double.Parse(InputSensorCalib.tbS4x(index_int).Text) * 10), UInt16)
                    ' y is handled exactly as in the other sensor branch; only the x scaling
                    ' differs.
                    frmMain.FileSavingDataSet.Tables(0).Rows(156 + (2 * index_int)).Item(3) = CType(Double.Parse(InputSensorCalib.tbS4y(index_int).Text) * Parameter_array_GC1031_R2(156, 5), Int16)
                Next
            Else
                For index_int As Integer = 0 To 9
                    ' For any other selection, including no selection, all ten pairs are
                    ' overwritten with the constants 40 and 100 and the text boxes are ignored.
                    frmMain.FileSavingDataSet.Tables(0).Rows(155 + (2 * index_int)).Item(3) = (4 * 10)
                    frmMain.FileSavingDataSet.Tables(0).Rows(156 + (2 * index_int)).Item(3) = (100)
                Next
            End If
            ' One loop fills three more ten-pair curves, each with x then y in alternating rows:
            ' LOP_res in rows 124 to 143, engine temperature in 58 to 77 and FLS in 93 to 112. For
            ' i = 9 it writes 142/143, 76/77 and 111/112, which end just before rows 144, 78 and
            ' 113.
            For index_int As Integer = 0 To 9
                ' The x columns are read with Integer.Parse, so text such as 1.5 throws
                ' FormatException, while the y columns use Double.Parse and accept decimals. Both
                ' parsers use the current culture's number format.
                frmMain.FileSavingDataSet.Tables(0).Rows(124 + (2 * index_int)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbLOPx(index_int).Text), UInt16)

                ' Every LOP_res y value uses row 125's factor, whatever its own row.
                frmMain.FileSavingDataSet.Tables(0).Rows(125 + (2 * index_int)).Item(3) = CType(Double.Parse(InputSensorCalib.tbLOPy(index_int).Text) * Parameter_array_GC1031_R2(125, 5), UInt16)
                frmMain.FileSavingDataSet.Tables(0).Rows(58 + (2 * index_int)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbETx(index_int).Text), UInt16)
                ' Engine temperature y values get 273 added, with no scale factor, and are cast to
                ' Int16. So 85 is stored as 358 and -10 as 263; this is the only curve that gets
                ' an offset.
                frmMain.FileSavingDataSet.Tables(0).Rows(59 + (2 * index_int)).Item(3) = CType((Double.Parse(InputSensorCalib.tbETy(index_int).Text) + 273), Int16)
                frmMain.FileSavingDataSet.Tables(0).Rows(93 + (2 * index_int)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbFLSx(index_int).Text), UInt16)
                ' Every FLS y value is scaled by row 94's factor and must stay within 0 to 65535
                ' after scaling.
                frmMain.FileSavingDataSet.Tables(0).Rows(94 + (2 * index_int)).Item(3) = CType(Double.Parse(InputSensorCalib.tbFLSy(index_int).Text) * Parameter_array_GC1031_R2(94, 5), UInt16)
            Next

            '*****************************END OF DIGITAL IO********************************************'
            ''''''''''''''''''''''''''''''
            ' Output A
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 104)  'Output A source
            ' Each output stores its source and polarity through GetIntegerFromString, with 104
            ' and 167 passed as the second argument respectively. Outputs A to F take consecutive
            ' row pairs from 175 to 186, and each needs a selection in both combos.
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167) 'Output A polarity
            ''''''''''''''''''''''''''''''
            ' Output B
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 104)  'Output B source
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167) 'Output B polarity
            ''''''''''''''''''''''''''''''
            ' Output C
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 104)  'Output C source
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167) 'Output C polarity
            ''''''''''''''''''''''''''''''
            ' Output D
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 104)  'Output D source
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167) 'Output D polarity
            ''''''''''''''''''''''''''''''
            ' Output E
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 104)  'Output E source
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167) 'Output E polarity
            ''''''''''''''''''''''''''''''
            ' Output F
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 104)  'Output F source
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167) 'Output F polarity
            '*****************************TIMERS********************************************
            'Crank_and_Rest
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = CType(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R2(187, 5), UInt16)  'Crank time
            ' Crank, delay and transfer timers fill rows 187 to 199, each scaled by its own row's
            ' column 5 entry.
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = CType(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R2(188, 5), UInt16) 'Rest time
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = CType(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R2(189, 5), UInt16)  'Manual start delay
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = CType(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R2(190, 5), UInt16) 'Remote start delay
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = CType(frmTimers.udMonOn.Value * Parameter_array_GC1031_R2(191, 5), UInt16)  'Monitor time
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = CType(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R2(192, 5), UInt16)  'Mains transition
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = CType(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R2(193, 5), UInt16) 'Genset transition

            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = CType(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R2(194, 5), UInt16) 'Warm-up delay
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = CType(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R2(195, 5), UInt16) 'Return delay
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = CType(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R2(196, 5), UInt16) 'Cool-down time
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = CType(frmTimers.udFailStop.Value * Parameter_array_GC1031_R2(197, 5), UInt16) 'Fail to stop

            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = CType(frmTimers.udStopSol.Value * Parameter_array_GC1031_R2(198, 5), UInt16)  'Stop solenoid
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = CType(frmTimers.udTransTime.Value * Parameter_array_GC1031_R2(199, 5), UInt16)  'Transition time

            '*****************************TIMERS********************************************
            'SysCfg
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = CType(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R2(200, 5), UInt16) 'Power save mode timer
            ' The system timers continue in rows 200 to 204 under the same scaling rule.
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = CType(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R2(201, 5), UInt16) 'Page dispaly timer
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = CType(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R2(202, 5), UInt16) 'Deep sleep timer
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = CType(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R2(203, 5), UInt16) 'Audible alarn timer
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = CType(frmTimers.udTestMode.Value * Parameter_array_GC1031_R2(204, 5), UInt16) 'Test mode timer

            '*****************************GENERATOR********************************************
            ''''''''''''''''''''''''''''''
            ' GEN CONFIG
            ''''''''''''''''''''''''''''''
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 205 changes only when exactly one of the two alternator radio buttons is
                ' checked. If neither is checked, both tests fail and the row keeps whatever value
                ' it already held.
                frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = 1 '"Yes"
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = 0 '"No"
            End If
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = frmGenerator.cbPoles.SelectedIndex 'Alternator poles

            ' The AC system is stored as the selected index, as are the poles above.
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = frmGenerator.cbACSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = CType(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R2(208, 5), UInt16) 'Load voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = CType(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R2(209, 5), UInt16) 'Load frequency

            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = CUShort(frmGenerator.chAltPhRevDetection.CheckState) 'Alternator phase rotation detection
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex 'Alternator phase rotation action
            ' This value is stored as its CheckState number, 0, 1 or 2, like the check boxes.
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = CUShort(frmGenerator.cbLMAutoLoadTfr.CheckState)

            ''''''''''''''''''''''''''''''
            ' GEN PROTECTIONS
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = CType(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R2(213, 5), UInt16) 'Nominal voltage
            ' Generator protections fill rows 213 to 244 and alternate between enable flags
            ' (CheckState numbers) and thresholds scaled by their own rows' factors. Action combos
            ' store their indices.
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = CType(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R2(214, 5), UInt16) 'Nominal frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = CUShort(frmGenerator.chUVShut.CheckState) 'Under voltage shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = CType(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R2(216, 5), UInt16) 'Under voltage shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = CUShort(frmGenerator.chUVWar.CheckState) 'Under voltage warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = CType(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R2(218, 5), UInt16) 'Under voltage warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = CUShort(frmGenerator.chOVShut.CheckState) 'Over voltage shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = CType(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R2(220, 5), UInt16) 'Over voltage shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = CUShort(frmGenerator.chOVWar.CheckState) 'Over voltage warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = CType(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R2(222, 5), UInt16) 'Over voltage warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = CUShort(frmGenerator.chUFShut.CheckState) 'Under frequency shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = CType(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R2(224, 5), UInt16) 'Under frequency shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = CUShort(frmGenerator.chUFWar.CheckState) 'Under frequency warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = CType(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R2(226, 5), UInt16) 'Under frequency warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = CUShort(frmGenerator.chOFShut.CheckState) 'Over frequency shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = CType(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R2(228, 5), UInt16) 'Over frequency shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = CUShort(frmGenerator.chOFWar.CheckState) 'Over frequency warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = CType(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R2(230, 5), UInt16) 'Over frequency warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = CType(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R2(231, 5), UInt16) 'Current transfer primary
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = frmGenerator.cbOCAction.SelectedIndex 'Overcurrent action
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = CType(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R2(233, 5), UInt16) 'Overcurrent full load rating threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = CType(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R2(234, 5), UInt16) 'Overcurrent alarm delay
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = frmGenerator.cbCTLocation.SelectedIndex 'Current transfer location
            ' The generator rating is cast to UInt16 after scaling, so any product above 65535
            ' throws and the whole function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = CType(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R2(236, 5), UInt16) 'Generator rating (VA)
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = frmGenerator.cbOLAction.SelectedIndex 'Overload action
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = CType(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R2(238, 5), UInt16) 'Load monitoring threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = CType(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R2(239, 5), UInt16) 'Overload monitoring delay
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex 'Load unbalance action
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = CType(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R2(241, 5), UInt16) 'Load unbalance threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = CType(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R2(242, 5), UInt16) 'Load unbalance alarm delay

            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = CUShort(frmGenerator.chExtOLTripEn.CheckState) 'External overload trip enable
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = CType(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R2(244, 5), UInt16) 'External overload trip threshold

            '*****************************MAINS********************************************
            ''''''''''''''''''''''''''''''
            ' MAINS MONITORING
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = CUShort(frmMains.chMainsMonEn.CheckState) 'Mains monitorring enable
            ' The mains settings fill rows 245 to 260, starting with the monitoring flag, the
            ' system index and the phase rotation settings.
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = frmMains.cbMainsSys11.SelectedIndex 'Mains system

            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = CUShort(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex 'Mains phase rotation action
            ''''''''''''''''''''''''''''''
            ' MAINS PROTECTIONS
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = CUShort(frmMains.chUVEnable.CheckState) 'Under voltage enable
            ' The mains trip and return values take their factors crosswise. The trip in row 250
            ' uses row 251's entry and the return in row 251 uses row 250's, and the same swap
            ' holds for 253/254, 256/257 and 259/260. Where the two entries of a pair differ, each
            ' value is scaled by its partner's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = CType(frmMains.udUVTrip.Value * Parameter_array_GC1031_R2(251, 5), UInt16) 'Under voltage trip
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = CType(frmMains.udUVReturn.Value * Parameter_array_GC1031_R2(250, 5), UInt16) 'Under voltage return
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = CUShort(frmMains.chOVEnable.CheckState) 'Over voltage enable
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = CType(frmMains.udOVTrip.Value * Parameter_array_GC1031_R2(254, 5), UInt16) 'Over voltage trip
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = CType(frmMains.udOVReturn.Value * Parameter_array_GC1031_R2(253, 5), UInt16) 'Over voltage return
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = CUShort(frmMains.chUFEnable.CheckState) 'Under frequency enable
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = CType(frmMains.udUFTrip.Value * Parameter_array_GC1031_R2(257, 5), UInt16) 'Under frequency trip
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = CType(frmMains.udUFReturn.Value * Parameter_array_GC1031_R2(256, 5), UInt16) 'Under frequency return
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = CUShort(frmMains.chOFEnable.CheckState) 'Over frequency enable
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = CType(frmMains.udOFTrip.Value * Parameter_array_GC1031_R2(260, 5), UInt16) 'Over frequency trip
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = CType(frmMains.udOFReturn.Value * Parameter_array_GC1031_R2(259, 5), UInt16) 'Over frequency return

            '*****************************ENGINE********************************************
            ''''''''''''''''''''''''''''''
            ' ENGINE MONITORING
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = CType(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R2(261, 5), UInt16) 'Start attempts

            ' Engine monitoring settings go into rows 261 to 271. Flags are stored as CheckState
            ' numbers and numeric values are scaled by their own rows' factors.
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = CUShort(frmEngine.chDisOil.CheckState) 'Disable oil pressure monitoring till
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = CType(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R2(263, 5), UInt16) 'Disable oil pressure monitoring till flag
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = CUShort(frmEngine.chPresMonStartSwitch.CheckState) 'Pressure monitoring after start
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = CUShort(frmEngine.chPresMonStartSensor.CheckState) 'LOP monitoring after start
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = CUShort(frmEngine.chDisOilSwitch.CheckState) 'Disable oil pressure monitoring till flag switch

            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = CType(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R2(267, 5), UInt16) 'Oil pressure timer
            '''''''''''''''''''''''''''''
            'frequency based
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = CType(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R2(268, 5), UInt16) 'Disable oil pressure monitoring till frequency
            ' The frequency and speed limits that hold off oil pressure monitoring are scaled
            ' separately, by the factors in rows 268 and 269.
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = CType(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R2(269, 5), UInt16) 'Disable oil pressure monitoring till speed

            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex 'Engine speed

            ' The tooth count goes through the same scaling and UInt16 cast as the other numeric
            ' settings.
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = CType(frmEngine.udTeeth.Value * Parameter_array_GC1031_R2(271, 5), UInt16) 'Number of teeth
            '''''''''''''''''''''''''''''
            ' underspeed protection
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = CUShort(frmEngine.chUSShut.CheckState) 'Underspeed shutdown enable
            ' The underspeed and overspeed settings fill rows 272 to 277. The overspeed block has
            ' no enable flag of its own in this table.
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = CType(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R2(273, 5), UInt16) 'Underspeed shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = CType(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R2(274, 5), UInt16) 'Underspeed shutdown delay
            ''''''''''''''''''''''''''''''
            ' overspeed protection
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = CType(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R2(275, 5), UInt16) 'Overspeed shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = CType(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R2(276, 5), UInt16) 'Overspeed shutdown delay
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = CType(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R2(277, 5), UInt16) 'Pre-overspeed shutdown threshold
            ''''''''''''''''''''''''''''''
            ' low battery protection
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = frmEngine.cbLowBatAction.SelectedIndex 'Low battery action
            ' The low and high battery blocks (rows 278 to 283) each store an action index, a
            ' scaled threshold and a scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = CType(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R2(279, 5), UInt16) 'Low battery threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = CType(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R2(280, 5), UInt16) 'Low battery delay

            ''''''''''''''''''''''''''''''
            ' high battery protection
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = frmEngine.cbHighBatAction.SelectedIndex 'High battery action
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = CType(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R2(282, 5), UInt16) 'High battery threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = CType(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R2(283, 5), UInt16) 'High battery delay

            ' The preheat time and threshold are scaled by the factors in rows 284 and 286;
            ' between them, row 285 stores the enable flag.
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = CType(frmEngine.udPHTime.Value * Parameter_array_GC1031_R2(284, 5), UInt16) 'Preheat time
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = CUShort(frmEngine.chPHTempEn.CheckState) 'Preheat temperature enable
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = CType(frmEngine.udPHTemp.Value * Parameter_array_GC1031_R2(286, 5), UInt16) 'Preheat temperature threshold
            '*****************************END OF ENGINE********************************************

            '*****************************MNANCE********************************************
            ''''''''''''''''''''''''''''''
            ' MAINTAINANCE ALERT
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex 'Maintainance action
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = CType(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R2(288, 5), UInt16) 'Hours to service

            ' The service due date is split into day, month and year in rows 289 to 291, each
            ' multiplied by its own factor. The year fits UInt16 only while its scaled product
            ' stays below 65536.
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R2(289, 5), UInt16) 'Date to service
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R2(290, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R2(291, 5), UInt16)

            '*****************************ENGINE********************************************
            ''''''''''''''''''''''''''''''
            ' Governor Startup
            ''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = frmGovernor.cbGovActApp.SelectedIndex 'Actuator application
            ' Governor settings fill rows 292 to 311. The two direction and application combos
            ' store indices, and every other value is scaled and cast to UInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = CType(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R2(293, 5), UInt16) 'Actuator speed
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = frmGovernor.cbActDir1.SelectedIndex 'Actuator direction
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = CType(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R2(295, 5), UInt16) 'Crank boost

            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = CType(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R2(296, 5), UInt16) 'Initial low speed delay
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = CType(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R2(297, 5), UInt16) 'Initial low speed
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = CType(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R2(298, 5), UInt16) 'PID trigger speed
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = CType(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R2(299, 5), UInt16) 'Ramp up time

            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = CType(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R2(300, 5), UInt16) 'PID on time
            'Governor Operation

            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex 'Set speed select
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = CType(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R2(302, 5), UInt16) 'Droop

            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = CType(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R2(303, 5), UInt16) 'Generator set speed
            ' PID gains are unsigned after the cast, so a negative scaled gain throws
            ' OverflowException and ends the function with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = CType(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R2(304, 5), UInt16) 'Generator PID - Kp
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = CType(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R2(305, 5), UInt16) 'Generator PID - Ki
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = CType(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R2(306, 5), UInt16) 'Generator PID - Kd
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = CType(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R2(307, 5), UInt16) 'Generator speed dither
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = CType(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R2(308, 5), UInt16) 'Generator speed trigger limit

            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = CType(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R2(309, 5), UInt16) 'Generator load factor
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = CType(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R2(310, 5), UInt16) 'Generator unload factor
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = CType(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R2(311, 5), UInt16) 'Run steps
            ''''''''''''''''''''''''''''''

            For index_uint16 = 0 To 9
                ' On every call, each of the ten name buffers is reset to a run of blanks, 20 as
                ' written, so names from an earlier call do not linger. Aux_Inputs_Strings is
                ' declared outside this function.
                Aux_Inputs_Strings(index_uint16) = "                    "
            Next

            ' Half the buffer length: 20 / 2 = 10. The division is exact, so its conversion to
            ' Integer involves no rounding.
            Str_start_temporary = Aux_Inputs_Strings(0).ToString.Length / 2
            ' The insertion point is NumberOfAuxiliaryStings1X minus that half length. The same
            ' constant also picks the slave ID row earlier, so both uses move together.
            Str_start_temporary = NumberOfAuxiliaryStings1X - Str_start_temporary
            ' Removing as many blanks as the name has characters and then inserting the name at
            ' the same spot keeps the buffer at full length; a 6-character name replaces 6 blanks.
            ' If the position plus the name length exceeds the buffer length, Remove throws
            ' ArgumentOutOfRangeException and the function returns False. An empty name leaves the
            ' buffer blank.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Str_start_temporary, DigitalInputs.tbDIAName.Text.Length)
            ' Insert places the name where Remove just opened room, and the blanks on both sides
            ' stay as padding.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Str_start_temporary, DigitalInputs.tbDIAName.Text)

            Str_start_temporary = Aux_Inputs_Strings(1).ToString.Length / 2
            Str_start_temporary = NumberOfAuxiliaryStings1X - Str_start_temporary
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Str_start_temporary, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Str_start_temporary, DigitalInputs.tbDIBName.Text)

            Str_start_temporary = Aux_Inputs_Strings(2).ToString.Length / 2
            Str_start_temporary = NumberOfAuxiliaryStings1X - Str_start_temporary
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Str_start_temporary, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Str_start_temporary, DigitalInputs.tbDICName.Text)

            Str_start_temporary = Aux_Inputs_Strings(3).ToString.Length / 2
            Str_start_temporary = NumberOfAuxiliaryStings1X - Str_start_temporary
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Str_start_temporary, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Str_start_temporary, DigitalInputs.tbDIDName.Text)

            Str_start_temporary = Aux_Inputs_Strings(4).ToString.Length / 2
            Str_start_temporary = NumberOfAuxiliaryStings1X - Str_start_temporary
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Str_start_temporary, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Str_start_temporary, DigitalInputs.tbDIEName.Text)

            Str_start_temporary = Aux_Inputs_Strings(5).ToString.Length / 2
            Str_start_temporary = NumberOfAuxiliaryStings1X - Str_start_temporary
            ' From slot 5 onward, the names come from InputSensorCalib text boxes instead of
            ' DigitalInputs. They are still placed by the same remove-then-insert rule.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Str_start_temporary, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Str_start_temporary, InputSensorCalib.tbDIFName.Text)

            Str_start_temporary = Aux_Inputs_Strings(6).ToString.Length / 2
            Str_start_temporary = NumberOfAuxiliaryStings1X - Str_start_temporary
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Str_start_temporary, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Str_start_temporary, InputSensorCalib.tbEngTempDIName.Text)

            Str_start_temporary = Aux_Inputs_Strings(7).ToString.Length / 2
            Str_start_temporary = NumberOfAuxiliaryStings1X - Str_start_temporary
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Str_start_temporary, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Str_start_temporary, InputSensorCalib.tbDIHName.Text)

            Str_start_temporary = Aux_Inputs_Strings(8).ToString.Length / 2
            Str_start_temporary = NumberOfAuxiliaryStings1X - Str_start_temporary
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Str_start_temporary, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Str_start_temporary, InputSensorCalib.tbS4DigitalInputName.Text)

            Str_start_temporary = Aux_Inputs_Strings(9).ToString.Length / 2
            Str_start_temporary = NumberOfAuxiliaryStings1X - Str_start_temporary
            ' Slot 9 takes the profile ID text from frmModule rather than an input name, with the
            ' same length limit.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Str_start_temporary, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Str_start_temporary, frmModule.tbProfileId.Text)

            ' The ten padded strings go into rows 313 to 322 in slot order. This function writes
            ' nothing to row 312.
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Aux_Inputs_Strings(0)
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Aux_Inputs_Strings(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Aux_Inputs_Strings(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Aux_Inputs_Strings(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Aux_Inputs_Strings(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Aux_Inputs_Strings(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Aux_Inputs_Strings(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Aux_Inputs_Strings(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Aux_Inputs_Strings(8)
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Aux_Inputs_Strings(9)

        Catch ex As Exception
            ' The exception is neither logged nor rethrown, so a caller only sees False and
            ' whatever partial updates were already made.
            Return False
        End Try

        ' Reached only after the last name row has been written without error.
        Return True

    End Function

End Module
