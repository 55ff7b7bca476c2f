' Copies the settings from the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet. Each setting goes to a fixed row, so the table's row order is the
' only link between a control and its stored slot. Numeric controls are scaled by column 5 of
' ParameterArray_GC1211_R7 and converted to integers. The "Fuel Level" choice on the LOP source
' list decides which controls feed some fuel and table rows. The engine serial number is stored as
' character codes and the auxiliary names as 20-character strings. Any exception stops the copy
' and returns False, and rows already written keep their new values.
Partial Module M_GC1211__R7

    ''' <summary>
    ''' Returns True only after every assignment below has completed. An exception at any step stops
    ''' the copy at that point and returns False. Rows written before the failure are not restored,
    ''' so a False result does not mean the table is unchanged. A caller that writes the table out
    ''' should check the result first.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC1211R7() As Boolean
        Try
            ' Rows are addressed by position in Tables(0), and every value goes into column index
            ' 3. Row 0 always receives the constant 1, whatever the forms hold. Inserting or
            ' removing a row anywhere in the table would shift every later index used in this
            ' function.
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 1        'md_DIFQ - DATA_MODEL
            ' SelectedIndex is stored as it is, so the order of the combo box items defines the
            ' stored code. With no item selected, -1 is written.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = frmModule.cbPowerOnMode.SelectedIndex                                    'PowerOnMode 4-11-2013
            ' Converting a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate. A three-state box can therefore store 2 in any row filled this way.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = System.Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' The constant 0 fills row 3 so that every row after it keeps its position.
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = 0         'f_DeviceSeriesNumber - not needed anymore but the index should be matained

            ' Same CheckState-to-number conversion as row 2: 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = System.Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)             'b_EnableDeepSleep
            ' Convert.ToInt16 rounds the Decimal to the nearest whole number, with ties going to
            ' the even value, so 12.5 becomes 12. It throws for results outside -32768..32767, and
            ' the Catch then turns that into False.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = System.Convert.ToInt16(frmModule.udContrast.Value)                      'l_DisplayContrast

            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = System.Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)           'b_PowerSaveEnable
            ' The communication mode is stored as the list index, and rows 8 and 9 follow with the
            ' slave address and the baud-rate index.
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading numeric characters of the text and returns 0 when there are
            ' none. A blank slave address is therefore stored as 0 rather than failing the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Val(frmModule.udMBSlave.Text)
            ' The baud rate is stored as the list position, not as a rate. Reordering the list
            ' items changes what each stored number means.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            '  INPUT-SENSOR-CALIBRATION
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = InputSensorCalib.cbLowAction.SelectedIndex
            ' The control value is multiplied by the ParameterArray_GC1211_R7 entry in column 5
            ' for the same row before conversion. With the multiplier of 1000 implied by the
            ' trailing note, 2.5 becomes 2500. Convert.ToUInt16 rounds to the nearest integer and
            ' throws for negative results or results above 65535, which ends the save with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = System.Convert.ToUInt16((InputSensorCalib.udLowThres.Value) * ParameterArray_GC1211_R7(11, 5))  ' BAR x 1000
            ' The oil alarm checkbox is stored as 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = System.Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = InputSensorCalib.cbTempAction.SelectedIndex
            ' The temperature threshold uses the scale entry of row 14, following the same rule as
            ' row 11.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC1211_R7(14, 5))
            ' The circuit-fault warning checkbox is stored as 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = System.Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            ' The LOP source list decides which controls feed rows 16 to 22. The item text is
            ' compared case-insensitively with "Fuel Level". When it matches, the An3 controls are
            ' used; otherwise the fuel sensor controls are used. Both branches write the same
            ' seven rows with the same scale entries. If no item is selected, SelectedItem is
            ' Nothing, ToString throws, and the function returns False.
            If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                ' In this branch row 16 takes the An3 shutdown checkbox, and row 17 takes its
                ' threshold scaled by entry 17.
                frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = System.Convert.ToUInt16(InputSensorCalib.chLFLAn3ShDn.CheckState)
                frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udLFLAn3ShThresh.Value * ParameterArray_GC1211_R7(17, 5))
                ' The An3 notification enable and threshold go to rows 18 and 19.
                frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = System.Convert.ToUInt16(InputSensorCalib.ChAn3LoFlLvlNotEn.CheckState)                         ' ALT(V)-FUEL-AN3-FUEL-LEVEL     
                frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = System.Convert.ToUInt16(InputSensorCalib.UdAn3NotiThresh.Value * ParameterArray_GC1211_R7(19, 5))    ' ALT(V)-FUEL-NOTIFICATION-THRESH   
                ' The tank capacity is scaled by entry 20. For example, 200 with a multiplier of
                ' 10 stores 2000, and anything whose product exceeds 65535 aborts the save.
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = System.Convert.ToUInt16(InputSensorCalib.UdAn3FlTankCap.Value * ParameterArray_GC1211_R7(20, 5))    'FUEL-CAPACITY
                ' The An3 theft alarm enable and threshold fill rows 21 and 22, which completes
                ' the seven rows shared with the other branch.
                frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = System.Convert.ToUInt16(InputSensorCalib.ChAn3FlTheftWarnEn.CheckState)                         ' FUEL-THEFT-ALARM-ENABLE
                frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = System.Convert.ToUInt16(InputSensorCalib.UdAn3FlThrftThresh.Value * ParameterArray_GC1211_R7(22, 5))   'FUEL-THEFT-ALARM-THRESH
            Else
                ' This branch fills the same rows 16 to 22 from the fuel sensor controls, so the
                ' rows are always written whichever source is chosen.
                frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = System.Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
                frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC1211_R7(17, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = System.Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
                frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC1211_R7(19, 5))
                ' The fuel capacity here uses the same scale entry, 20, as the An3 capacity in the
                ' other branch.
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC1211_R7(20, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = System.Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
                frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC1211_R7(22, 5))
            End If
            ' Rows 23 and 24 hold the sensor low and high voltages. They are written the same way
            ' in both modes, each with its own scale entry.
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udSenLowVolt.Value * ParameterArray_GC1211_R7(23, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udSenHighVolt.Value * ParameterArray_GC1211_R7(24, 5))
            ' The tank type checkbox is stored as 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = System.Convert.ToUInt16(InputSensorCalib.chTankTyp.CheckState)

            ' Rows 26 to 30 hold the tank width and the two length/height pairs. Each is
            ' multiplied by its own row's scale entry before rounding.
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udTankWidth.Value * ParameterArray_GC1211_R7(26, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udTankLen1.Value * ParameterArray_GC1211_R7(27, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udTankHeight1.Value * ParameterArray_GC1211_R7(28, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udTankLen2.Value * ParameterArray_GC1211_R7(29, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udTankHeight2.Value * ParameterArray_GC1211_R7(30, 5))
            'S3 - LOP - ENGINE SWITCH 1
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = InputSensorCalib.cbS3LOPAction.SelectedIndex
            ' This threshold uses the scale entry of row 11, not row 32. Rows 11 and 32 are
            ' therefore always stored in the same units, and changing ParameterArray entry 11
            ' changes both.
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udS3LOPThreshold.Value * ParameterArray_GC1211_R7(11, 5))  ' BAR x 1000
            ' The LOP current-circuit alarm checkbox is stored as 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = System.Convert.ToUInt16(InputSensorCalib.chLOPCurCktAlarm.CheckState)
            ' ==============================================================================================================================================================================================
            'DIGITAL INPUTS 
            'High Coolant Temp Input
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 39)
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and delay. Input A starts at row 34, and the later inputs start at 39, 44, 49 and
            ' 54. The source row above is built from the item text by
            ' MyFunctions.GetIntegerFromString with 39 as the second argument, not from
            ' SelectedIndex. The other four rows use list indexes.
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ' The action is stored as a list index, like the polarity and activation rows around
            ' it.
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is scaled by this row's entry 38 before rounding to UInt16. For example,
            ' 1.5 with a multiplier of 10 stores 15.
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = System.Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC1211_R7(38, 5))
            'Emergency Stop Input
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 39)
            ' Input B repeats the five-row pattern in rows 39 to 43.
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            ' The input B delay uses the scale entry of row 43.
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = System.Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC1211_R7(43, 5))
            'Low Coolant level Input
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 39)
            ' Input C uses rows 44 to 48, with its source converted from text in the same way as
            ' the other inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            ' The input C delay uses the scale entry of row 48.
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = System.Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC1211_R7(48, 5))
            'External Shutdown Input
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 39)
            ' Input D uses rows 49 to 53.
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            ' The input D delay uses the scale entry of row 53.
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = System.Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC1211_R7(53, 5))
            'Governor Enable / Disable Input
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 39)
            ' Input E uses rows 54 to 58 and is the last block in this group.
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            ' The input E delay uses the scale entry of row 58, which ends the five-input group
            ' before the analog sensor rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = System.Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC1211_R7(58, 5))
            ' ==============================================================================================================================================================================================
            ' LOP SENSOR and GAUGE 
            If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                'in case of Fuel Level does not do nothing
                frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = 3
            Else
                'CHANGED TO data value (0-3)
                frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            End If
            ' Row 59 just above holds the fixed value 3 in Fuel Level mode and the list index
            ' otherwise. Rows 60 to 64 then hold this input's digital source, polarity, action,
            ' activation and delay in the same layout as the digital inputs. These five rows are
            ' written in every mode.
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 39)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ' The delay uses the scale entry of row 64.
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC1211_R7(64, 5))
            'Analog HighWaterTemperature Sensor and Gauge 
            'CHANGED TO data value (0-3)
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' Row 65 above holds the analog source index for the temperature sensor. Rows 66 to 70
            ' hold its digital five-row block, with the source converted from text using 39.
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 39)
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' The temperature input delay uses the scale entry of row 70.
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC1211_R7(70, 5))
            'Analog Fuel Level Sensor and gauge
            'CHANGED TO data value (0-3)
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' Row 71 holds the fuel sensor analog source index. Rows 72 to 76 hold its digital
            ' block, filled from the DIH controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 39)
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ' The delay uses the scale entry of row 76.
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC1211_R7(76, 5))
            'LOP CURRENT INPUT
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            'S? - LOP - ENGINE SWITCH 2
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 39)
            ' Row 77 above holds the current-input selection index. Row 78 and these rows, 79 to
            ' 82, form the five-row block for the second engine switch.
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
            ' The switch delay uses the scale entry of row 82. This is the last fixed row before
            ' the four ten-point tables.
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = System.Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC1211_R7(82, 5))
            ' ==============================================================================================================================================================================================
            For i As Integer = 0 To 9
                ' Each pass i fills an x,y pair at base+2i and base+2i+1 in four ten-point tables.
                ' The LOP table is at 83 to 102, the temperature table at 103 to 122, the fuel
                ' sensor table at 123 to 142, and the current table at 143 to 162. For i = 4, the
                ' temperature pair lands in rows 111 and 112. The Fuel Level text test is
                ' evaluated twice on every pass.
                If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                    'Fuel Level 0 - 100 in %
                    '  Updating the VALUES since it is using database
                    frmMain.FileSavingDataSet.Tables(0).Rows(123 + (i * 2)).Item(3) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                    ' In Fuel Level mode the LOP points go to rows 123 to 142 instead of 83 to
                    ' 102, and rows 83 to 102 keep the values they had before this call. Dividing
                    ' by 1 leaves y unscaled. Convert.ToUInt16 rounds a Double to the nearest
                    ' integer with ties to even, so 12.5 is stored as 12.
                    frmMain.FileSavingDataSet.Tables(0).Rows(124 + (i * 2)).Item(3) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) / 1)  'This field remains in % for Fuel Level
                Else
                    '' when saving resistor x,y needs to be Resistances therefore value x 1000 and Value x 100 
                    '  Updating the VALUES since it is using database
                    frmMain.FileSavingDataSet.Tables(0).Rows(83 + (i * 2)).Item(3) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                    ' Outside Fuel Level mode the LOP points go to rows 83 to 102. All ten y
                    ' values share the scale entry of row 84 rather than using per-row entries.
                    ' Integer.Parse throws on blank text or text with a decimal point such as
                    ' "12.5", which ends the save with False.
                    frmMain.FileSavingDataSet.Tables(0).Rows(84 + (i * 2)).Item(3) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * ParameterArray_GC1211_R7(84, 5)) 'This field remains in BAR for Not Fuel Level
                End If
                'NO MATTER WHAT OPTION IS CHOSEN ON LOP, ALWAYS TEMP RES TABLE NEEDS TO BE SAVED AS RESISTOR
                'When saving NEW values from the TEMP Resistor Table need to be saved mulitplied by its corresponding diviser/multiplier from PARAMETERARRAY 
                ' BUT keeping the USER DISPLAY VALUES THE SAME AFTER Screen UPDATES. 
                '' USER DEFINES DISPLAYED RESISTOR VALUE of the resistor x (Ohms) - 12.500 ~ 25.300 on field LOPCalib() 
                '  Updating the VALUES since it is using DATABASE: AFTER UPDATING the User Displayed RESISTANCE Value MULTIPLY it by PARAMETERARRAY and save it to the DATABASE
                frmMain.FileSavingDataSet.Tables(0).Rows(103 + (i * 2)).Item(3) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))  'TEMP RESISTOR TABLE (Temperature millidegrees Int16)
                ' Unlike most rows, y is stored as a signed Int16 after scaling by entry 104.
                ' Negative results are therefore kept within -32768..32767; for example, -2.5 with
                ' a multiplier of 10 stores -25.
                frmMain.FileSavingDataSet.Tables(0).Rows(104 + (i * 2)).Item(3) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * ParameterArray_GC1211_R7(104, 5)) ' ALWAYS Saving the Resistor Table as Resistor no matter if  LOP option is such in percentage, it just changes the visualization screen
                'Always Save the Other Resistor Table FLS as resistor
                If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                    ' LOP option is such in Fuel Level Percentage just for Visualization, Save it as Resistor no matter the option
                    frmMain.FileSavingDataSet.Tables(0).Rows(123 + (i * 2)).Item(3) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))  'FLS LOP ONLY FOR VISUALIZATION (Ohms)
                    ' In Fuel Level mode rows 123 to 142 end up holding the LOP text box values,
                    ' and tbFLSx and tbFLSy are not read. Both assignments to these rows in this
                    ' mode write identical values.
                    frmMain.FileSavingDataSet.Tables(0).Rows(124 + (i * 2)).Item(3) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) / 1)     ' Always Saving the Resistor Table as Resistor no matter if  LOP option is such in percentage, it just changes the visualization screen
                Else
                    ' RESISTOR TABLE
                    ' ENCODING SIDE PART.                 VALUE*MULT-DIV      ___________Ohms___________ 
                    ' FLS1 - Aux. 1 - Resistance x (Ohms) Ohms On the Database table = a number to be saved by decoder into parameter DB to be able to translate back the value 
                    frmMain.FileSavingDataSet.Tables(0).Rows(123 + (i * 2)).Item(3) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                    ' ENCODING SIDE PART.                Level*MULT-DIV      ___________%______________  
                    ' FLS1 - Aux. 1 - Resistor Level y (%) percentage on the DATABASE table = a number to be saved by decoder into parameter DB to be able to translate back the value
                    frmMain.FileSavingDataSet.Tables(0).Rows(124 + (i * 2)).Item(3) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * ParameterArray_GC1211_R7(124, 5))
                End If
                'ALWAYS Save
                ' CURRENT TABLE
                frmMain.FileSavingDataSet.Tables(0).Rows(143 + (i * 2)).Item(3) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(i).Text) * ParameterArray_GC1211_R7(143, 5))   'LOP-CURR-RESIS-MIN (mA)
                ' The current table fills rows 143 to 162. Every x uses the scale entry of row 143
                ' and every y uses the entry of row 144, so point i = 9 lands in rows 161 and 162
                ' with those same two multipliers. It is written in every mode.
                frmMain.FileSavingDataSet.Tables(0).Rows(144 + (i * 2)).Item(3) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * ParameterArray_GC1211_R7(144, 5))  'LOP-CURR-PRES-MIN (BAR)
            Next
            ' ==============================================================================================================================================================================================
            ' DIGITAL OUTPUTS
            'Digital Output A
            frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 134) ' source
            ' Each digital output takes two rows, source then polarity, starting at row 163. Both
            ' values come from the item text through GetIntegerFromString, with 134 for sources
            ' and 167 for polarities. A missing selection throws and returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)   'Polarity
            'Digital Output B
            frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 134)
            ' Output B takes rows 165 and 166.
            frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            'Digital Output C
            frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 134)
            ' Output C takes rows 167 and 168.
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            'Digital Output D
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 134)
            ' Output D takes rows 169 and 170.
            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            'Digital Output E
            frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 134)
            ' Output E takes rows 171 and 172.
            frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            'Digital Output F
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 134)
            ' Output F takes rows 173 and 174, which ends the output block before the timer rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            ' ==============================================================================================================================================================================================
            'GENERATOR TIMERS
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = System.Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC1211_R7(175, 5))
            ' Timer rows 175 to 189 each multiply their control by their own row's scale entry. A
            ' timer whose scaled value exceeds 65535 aborts the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = System.Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC1211_R7(176, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = System.Convert.ToUInt16(frmTimers.udStartDelay.Value * ParameterArray_GC1211_R7(177, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = System.Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC1211_R7(178, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = System.Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC1211_R7(179, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = System.Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC1211_R7(180, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = System.Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC1211_R7(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = System.Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC1211_R7(182, 5))
            ' The cool-down time follows the same per-row scaling as the other timers.
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = System.Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC1211_R7(183, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = System.Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC1211_R7(184, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = System.Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC1211_R7(185, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = System.Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC1211_R7(186, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = System.Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC1211_R7(187, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = System.Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC1211_R7(188, 5))
            ' Row 189, the last timer, holds the deep-sleep time. It is the final row of the timer
            ' block before the AC system rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = System.Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC1211_R7(189, 5))

            ' ==============================================================================================================================================================================================
            'GENERATOR AC SYSTEM
            If (frmGenerator.rbAltFitYes.Checked) And Not (frmGenerator.rbAltFitNo.Checked) _
        Then
                ' Row 190 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps whatever value it held before.
                frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked) And Not (frmGenerator.rbAltFitYes.Checked) _
        Then
                ' 0 is stored only when No is checked and Yes is not.
                frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = 0
            End If
            '   new dropdown for phase1phase, 1phase2wire, 2phase3wire and 3phase4wire
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = frmGenerator.cbPoles.SelectedIndex
            ' The pole and AC system selections in rows 191 and 192 are stored as list indexes.
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = frmGenerator.cbACSys.SelectedIndex
            ' The load voltage is scaled by entry 193. For example, 230 with a multiplier of 10
            ' stores 2300.
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = System.Convert.ToUInt16((frmGenerator.udLoadVolt.Value) * ParameterArray_GC1211_R7(193, 5))  'V
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = System.Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC1211_R7(194, 5))
            ' The phase-reversal checkbox is stored as 0, 1 or 2, and row 196 stores the reversal
            ' action index.
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = System.Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            ' Rows 197 to 212 alternate an enable checkbox with its scaled threshold for
            ' under/over voltage and under/over frequency, shutdown then warning.
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = System.Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = System.Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC1211_R7(198, 5))  'V
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = System.Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = System.Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC1211_R7(200, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = System.Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = System.Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC1211_R7(202, 5))  'V
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = System.Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = System.Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC1211_R7(204, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = System.Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = System.Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC1211_R7(206, 5))  'V
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = System.Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = System.Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC1211_R7(208, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = System.Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ' The over-frequency shutdown threshold uses the scale entry of row 210, following the
            ' same alternating pattern.
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = System.Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC1211_R7(210, 5))  'Hz
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = System.Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = System.Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC1211_R7(212, 5))
            ' The CT primary is scaled by entry 213. A large primary times its multiplier can
            ' exceed 65535 and end the save with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = System.Convert.ToUInt16((frmGenerator.udCTPri.Value) * ParameterArray_GC1211_R7(213, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = System.Convert.ToUInt16(frmGenerator.udFLRate.Value * ParameterArray_GC1211_R7(214, 5))
            ' Row 217 is written before rows 215 and 216. Every statement writes a different row
            ' and reads only form controls, so the order of statements does not affect the result.
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = System.Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC1211_R7(215, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = System.Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC1211_R7(216, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = frmGenerator.cbLoadUnbalAction.SelectedIndex
            ' The load-unbalance block keeps its action in row 218 and its threshold and delay in
            ' rows 219 and 220, each scaled by its own entry.
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalTh.Value * ParameterArray_GC1211_R7(219, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalDelay.Value * ParameterArray_GC1211_R7(220, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = System.Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC1211_R7(221, 5))
            ' The overload action goes to row 224 while its threshold and delay fill rows 222 and
            ' 223. As with row 217, the statement order does not matter.
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = System.Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArray_GC1211_R7(222, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = System.Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArray_GC1211_R7(223, 5))

            ' ==============================================================================================================================================================================================
            'MAINS MONITORING
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = System.Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Row 225 is written after row 226. Both are independent writes, so the order has no
            ' effect.
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = frmMains.cbMainsSys11.SelectedIndex   'FOR 2PH3W ONLY
            ' This control's CheckState is stored as 0, 1 or 2, like the checkbox rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = System.Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = System.Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' Trip and return rows are scaled with each other's ParameterArray entries. Row 230
            ' uses entry 231 and row 231 uses entry 230, and the same pairing applies to 233/234,
            ' 236/237 and 239/240. The stored value of each depends on the other row's multiplier.
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = System.Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC1211_R7(231, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = System.Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC1211_R7(230, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = System.Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            ' The over-voltage trip value in row 233 takes the scale entry of row 234.
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = System.Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC1211_R7(234, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = System.Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC1211_R7(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = System.Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            ' The under-frequency trip value in row 236 takes the scale entry of row 237.
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = System.Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC1211_R7(237, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = System.Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC1211_R7(236, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = System.Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            ' The over-frequency trip value in row 239 takes the scale entry of row 240.
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = System.Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC1211_R7(240, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = System.Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC1211_R7(239, 5))
            ' ==============================================================================================================================================================================================
            'ENGINE
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = System.Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC1211_R7(241, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = System.Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = System.Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC1211_R7(243, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = System.Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = System.Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ' The pressure transition time is scaled by entry 246, and rows 247 and 248 follow
            ' with their own entries.
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = System.Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC1211_R7(246, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = System.Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC1211_R7(247, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = System.Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC1211_R7(248, 5))
            'PHASE 1 PHASE 
            'Changed from string to graphic sign reference: INSM-0041-2014
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            ' 3 PHASE 3 Wire
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = System.Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC1211_R7(250, 5))
            ' The tooth count in row 250 and this frequency in row 251 are scaled independently by
            ' their own entries.
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = System.Convert.ToUInt16(frmEngine.udWpointFreq.Value * ParameterArray_GC1211_R7(251, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = System.Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = System.Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC1211_R7(253, 5))
            ' Underspeed uses rows 252 to 254 for the enable, threshold and delay, and overspeed
            ' uses rows 255 and 256 for the threshold and delay only.
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = System.Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC1211_R7(254, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = System.Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC1211_R7(255, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = System.Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC1211_R7(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            ' The low-battery group uses action row 257 followed by threshold and delay rows 258
            ' and 259. The high-battery group in rows 260 to 262 and the charge-alternator group
            ' in rows 263 to 265 use the same layout.
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = System.Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC1211_R7(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = System.Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC1211_R7(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = System.Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC1211_R7(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = System.Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC1211_R7(262, 5))
            ' The charge-alternator action is stored as a list index like the battery actions.
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = System.Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC1211_R7(264, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = System.Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC1211_R7(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = System.Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC1211_R7(266, 5))
            ' Rows 266 to 268 hold the preheat time, the temperature enable checkbox and the
            ' scaled temperature.
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = System.Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = System.Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC1211_R7(268, 5))
            ' ==============================================================================================================================================================================================
            'MAINTENANCE
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = frmMaintenance.cbOilAction.SelectedIndex
            ' Maintenance rows alternate an action index with a scaled interval: oil at 269 and
            ' 270, air at 271 and 272, and fuel at 273 and 274.
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = System.Convert.ToUInt16((frmMaintenance.udOilFilter.Value) * ParameterArray_GC1211_R7(270, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = frmMaintenance.cbAirAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = System.Convert.ToUInt16(frmMaintenance.udAirFilter.Value * ParameterArray_GC1211_R7(272, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = frmMaintenance.cbFuelAction.SelectedIndex
            ' The fuel filter interval uses the scale entry of row 274, which ends the maintenance
            ' block.
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = System.Convert.ToUInt16((frmMaintenance.udFuelFilter.Value) * ParameterArray_GC1211_R7(274, 5))
            ' ==============================================================================================================================================================================================
            'GOVERNOR & PERFORMANCE
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = System.Convert.ToUInt16(frmGovernor.udActSpeed.Value * ParameterArray_GC1211_R7(275, 5))
            ' Row 275 holds the scaled actuator speed, and row 276 stores the direction as a list
            ' index.
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = frmGovernor.cbActDir.SelectedIndex
            ' The governor mode is converted from the item text with GetIntegerFromString and 185.
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = MyFunctions.GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 185)
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = System.Convert.ToUInt16(frmGovernor.udParaLow.Value * ParameterArray_GC1211_R7(278, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = System.Convert.ToUInt16(frmGovernor.udParaHigh.Value * ParameterArray_GC1211_R7(279, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = System.Convert.ToUInt16(frmGovernor.udCrankBoost.Value * ParameterArray_GC1211_R7(280, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = System.Convert.ToUInt16(frmGovernor.udDroop.Value * ParameterArray_GC1211_R7(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = System.Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * ParameterArray_GC1211_R7(282, 5))
            ' Each PID gain is multiplied by its own scale entry and rounded. For example, 0.05
            ' with a multiplier of 100 stores 5, while a negative gain or one whose product
            ' exceeds 65535 throws and returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = System.Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * ParameterArray_GC1211_R7(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = System.Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * ParameterArray_GC1211_R7(284, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = System.Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * ParameterArray_GC1211_R7(285, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = System.Convert.ToUInt16(frmGovernor.udGenDither.Value * ParameterArray_GC1211_R7(286, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = System.Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * ParameterArray_GC1211_R7(287, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = System.Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * ParameterArray_GC1211_R7(288, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = System.Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * ParameterArray_GC1211_R7(289, 5))
            ' Rows 290 to 297 repeat, for the engine set, the layout of the generator set in rows
            ' 282 to 289: set speed, Kp, Ki, Kd, dither, trigger, load factor and unload factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = System.Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * ParameterArray_GC1211_R7(290, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = System.Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * ParameterArray_GC1211_R7(291, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = System.Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * ParameterArray_GC1211_R7(292, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = System.Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * ParameterArray_GC1211_R7(293, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = System.Convert.ToUInt16(frmGovernor.udEngDither.Value * ParameterArray_GC1211_R7(294, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = System.Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * ParameterArray_GC1211_R7(295, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = System.Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * ParameterArray_GC1211_R7(296, 5))
            ' Row 297 is the last fixed setting row written before the serial number rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = System.Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * ParameterArray_GC1211_R7(297, 5))
            ' =============================================================================================================================================================================================
            'ENGINE SERIAL NUMBER
            Dim SerNum As String
            Dim SerNumChar As Char
            ' The serial text is padded with MyFunctions.StringPadding using length 12. The loop
            ' below then reads positions 0 to 11, so a padded string shorter than 12 characters
            ' makes ElementAt throw and the save return False.
            SerNum = MyFunctions.StringPadding(frmModule.tbEngineSerNum.Text, 12)
            For cnti As Integer = 0 To 11 Step 1
                ' Each character goes to rows 304 to 315, one per row.
                SerNumChar = SerNum.ElementAt(cnti)
                ' Asc stores each character's numeric code. For example, a serial starting "AB1"
                ' puts 65, 66 and 49 in rows 304, 305 and 306.
                frmMain.FileSavingDataSet.Tables(0).Rows(304 + cnti).Item(3) = Asc(SerNumChar)
            Next
            'for lack of continuity maintaining the formal cod could jump a number now available, will be keeping the count on the format code of the next line
            '=============================================================================================================================================================================================
            'SERVER PHONE
            ' saving server phone
            Dim serverPhone As String
            ' The phone text is padded with MyFunctions.StringPadding to length 10 and kept in
            ' serverPhone.
            serverPhone = MyFunctions.StringPadding(frmModule.mtServerPh.Text, 10)
            ' =============================================================================================================================================================================================
            For cnt As UInt16 = 0 To 9
                ' All ten label slots are reset to 20 spaces before any name is placed, so no text
                ' from an earlier call remains in them.
                Aux_Inputs_Strings(cnt) = "                    "
            Next
            Dim Center As Integer
            ' Math.Round(20 / 2.0) gives 10 and the next line subtracts it from 10, so Center is
            ' 0. Each name is therefore placed at the start of its slot, left-aligned.
            Center = Math.Round(Aux_Inputs_Strings(0).ToString.Length / 2.0)
            Center = 10 - Center
            ' Remove(0, n) drops n spaces and Insert puts the n-character name in their place,
            ' keeping the length at 20. "OIL" becomes "OIL" followed by 17 spaces. A name longer
            ' than 20 characters makes Remove throw and returns False, and an empty name leaves 20
            ' spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Center, DigitalInputs.tbDIAName.Text.Length).Insert(Center, DigitalInputs.tbDIAName.Text)
            ' ==============================================================================================================================================================================================
            Center = Math.Round(Aux_Inputs_Strings(1).ToString.Length / 2.0)
            Center = 10 - Center
            ' Slot 1 takes the input B name using the same offset 0 calculation.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Center, DigitalInputs.tbDIBName.Text.Length).Insert(Center, DigitalInputs.tbDIBName.Text)
            ' ==============================================================================================================================================================================================
            ' ==============================================================================================================================================================================================
            Center = Math.Round(Aux_Inputs_Strings(2).ToString.Length / 2.0)
            Center = 10 - Center
            ' Slot 2 takes the input C name.
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Center, DigitalInputs.tbDICName.Text.Length).Insert(Center, DigitalInputs.tbDICName.Text)
            ' ==============================================================================================================================================================================================
            Center = Math.Round(Aux_Inputs_Strings(3).ToString.Length / 2.0)
            Center = 10 - Center
            ' Slot 3 takes the input D name.
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Center, DigitalInputs.tbDIDName.Text.Length).Insert(Center, DigitalInputs.tbDIDName.Text)
            ' ==============================================================================================================================================================================================
            Center = Math.Round(Aux_Inputs_Strings(4).ToString.Length / 2.0)
            Center = 10 - Center
            ' Slot 4 takes the input E name, the last one from the DigitalInputs form.
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Center, DigitalInputs.tbDIEName.Text.Length).Insert(Center, DigitalInputs.tbDIEName.Text)
            ' ==============================================================================================================================================================================================
            Center = Math.Round(Aux_Inputs_Strings(5).ToString.Length / 2.0)
            Center = 10 - Center
            ' Slots 5 to 8 take their names from InputSensorCalib, matching the analog-pin digital
            ' blocks.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Center, InputSensorCalib.tbDIFName.Text.Length).Insert(Center, InputSensorCalib.tbDIFName.Text)
            ' ==============================================================================================================================================================================================
            Center = Math.Round(Aux_Inputs_Strings(6).ToString.Length / 2.0)
            Center = 10 - Center
            ' Slot 6 takes the temperature input name.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Center, InputSensorCalib.tbEngTempDIName.Text.Length).Insert(Center, InputSensorCalib.tbEngTempDIName.Text)
            ' ==============================================================================================================================================================================================
            Center = Math.Round(Aux_Inputs_Strings(7).ToString.Length / 2.0)
            Center = 10 - Center
            ' Slot 7 takes the fuel sensor input name.
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Center, InputSensorCalib.tbDIHName.Text.Length).Insert(Center, InputSensorCalib.tbDIHName.Text)
            ' ==============================================================================================================================================================================================
            Center = Math.Round(Aux_Inputs_Strings(8).ToString.Length / 2.0)
            Center = 10 - Center
            ' Slot 8 takes the second engine switch name.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Center, InputSensorCalib.tbDIOName.Text.Length).Insert(Center, InputSensorCalib.tbDIOName.Text)
            ' ==============================================================================================================================================================================================
            Center = Math.Round(Aux_Inputs_Strings(9).ToString.Length / 2.0)
            Center = 10 - Center
            ' Slot 9 holds the profile id from frmModule. The loop after this writes slots 0 to 9
            ' to rows 317 to 326 (315 + 2 + k), and this function does not write row 316.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Center, frmModule.tbProfileId.Text.Length).Insert(Center, frmModule.tbProfileId.Text)
            ' Mand 9 cnt 9 Prof Id 
            ' ==============================================================================================================================================================================================
            'auxiliaryString
            For k As UInt16 = 0 To 9
                'AUX_Inputs_Strings:stateString(10)
                frmMain.FileSavingDataSet.Tables(0).Rows(315 + 2 + k).Item(3) = Aux_Inputs_Strings(k)
            Next
            ' =============================================================================================================================================================================================
        Catch     'G501RC
            ' This bare Catch handles every exception type, including parse failures, overflow in
            ' the UInt16/Int16 conversions and a Nothing SelectedItem. Nothing is reported and no
            ' row is restored.
            Return False
        End Try
        ' This line is reached only after every row above, up to row 326, has been written.
        Return True
    End Function

End Module
