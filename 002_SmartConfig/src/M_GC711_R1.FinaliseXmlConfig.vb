' Copies the settings entered on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one fixed row per setting, so the dataset can be saved as this
' model's parameter file. Values take a few forms: combo-box indexes, check states converted to
' numbers, up-down values multiplied by the per-row scale in column 5 of Parameter_array_GC711_R1
' and rounded to integers, calibration tables read from text boxes, serial-number character codes,
' and fixed-width label strings. The function needs the forms and the dataset rows to exist
' already, and it reads and writes shared module state such as Aux_Inputs_Strings and
' NumberOfAuxiliaryStings. An exception stops the copy part-way and returns False, and rows
' written before it keep their new values.
Partial Module M_GC711_R1

#Region "FINALISE XML CONFIGURATION FILE"

    ''' <summary>
    ''' Returns True only when every assignment below completes. Each scaled value reads its factor
    ''' from Parameter_array_GC711_R1 with the same index as its target row, so a row number and its
    ''' scale index must change together.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC711_R1() As Boolean

        ' A single Try covers the whole copy. Any bad entry stops the copy at that point instead
        ' of skipping just that field: an empty combo selection, unparsable text, a scaled value
        ' outside the target integer range, or a label too long for its slot.
        Try

#Region "XML SAVING FILE"

            ' DataSet.WriteXml uses the table name as the element name for each row, so renaming
            ' here changes the element names in any XML written from this dataset afterwards.
            frmMain.FileSavingDataSet.Tables(0).TableName = "Parameter_set_GC711_R1"
#End Region

#Region "SELECTED PRODUCT VALUES SAVE ON XML"

            ' Column 3 of each row receives the value to save. A combo box's SelectedIndex is
            ' stored as it is, so the position of an item in its list is the saved code.
            ' Reordering the items changes what existing files mean, and an empty selection is
            ' stored as -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so a
            ' three-state check box can save a value other than 0 or 1.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' Contrast uses Convert.ToInt16 without the column 5 scale. The up-down value is
            ' rounded to the nearest whole number, ties to even, and may be negative down to
            ' -32768.
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' GetIntegerFromString receives the selected item's display text and 53, and its
            ' result is stored, so this row depends on the item's text rather than its index.
            ' SelectedItem is Nothing when nothing is selected, and ToString then throws, which
            ' makes the function return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString(), 53)
            ' Input A stores its source, then polarity, action and activation as indexes in rows 6
            ' to 9, followed by its delay. Inputs B to E repeat the same five-row block starting
            ' at rows 11, 16, 21 and 26.
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Input A's delay is written to the row whose index is NumberOfAuxiliaryStings, and it
            ' is scaled by that same row of Parameter_array_GC711_R1, so this assignment follows
            ' that shared value. Delays are multiplied by their row's scale and rounded: a scale
            ' of 10 turns 2.5 into 25. A negative result or one above 65535 makes Convert.ToUInt16
            ' throw.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC711_R1(NumberOfAuxiliaryStings, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString(), 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            ' Input B's delay uses row 15 both as the target and as the scale index; inputs C to E
            ' do the same at rows 20, 25 and 30.
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC711_R1(15, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString(), 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC711_R1(20, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString(), 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC711_R1(25, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString(), 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC711_R1(30, 5))
            ' The engine temperature block starts here with the analog source index. Rows 32 to 36
            ' hold a digital-input group (source, polarity, action, activation, delay), followed
            ' by shutdown and warning enables with their scaled thresholds and the fault action in
            ' row 41. Rows 42 to 61 hold its calibration table, filled in the loop further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString(), 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' The delay and the two thresholds in this block are each scaled by their own row (36,
            ' 38 and 40) rather than by a shared factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC711_R1(36, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC711_R1(38, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC711_R1(40, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            ' The fuel level block follows the same layout as engine temperature. It ends with the
            ' scaled capacity, the theft alarm and its threshold, then the action and reference
            ' indexes in rows 72 to 76. Its table occupies rows 77 to 96.
            frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(63)(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString(), 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(64)(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(65)(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(66)(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(67)(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC711_R1(67, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(68)(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(69)(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC711_R1(69, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(70)(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(71)(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC711_R1(71, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(72)(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC711_R1(72, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(73)(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(74)(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC711_R1(74, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(75)(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(76)(3) = InputSensorCalib.cbFlsReference.SelectedIndex
            ' The resistive oil pressure block repeats the layout from row 97, with its fault
            ' action in row 107 and its table in rows 108 to 127.
            frmMain.FileSavingDataSet.Tables(0).Rows(97)(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(98)(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString(), 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(99)(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(100)(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(101)(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(102)(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC711_R1(102, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(103)(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(104)(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC711_R1(104, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(105)(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(106)(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC711_R1(106, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(107)(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            ' The current-type oil pressure block starts at row 128 with the selection index and
            ' ends with the fault action in row 138. Its table fills rows 139 to 158 below.
            frmMain.FileSavingDataSet.Tables(0).Rows(128)(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(129)(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString(), 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(130)(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(131)(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(132)(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(133)(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_GC711_R1(133, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(134)(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(135)(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC711_R1(135, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(136)(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(137)(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC711_R1(137, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(138)(3) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex

#Region "LOP CURR TABLE"
            ' Only the two selections named here save the text-box table, and every other
            ' selection writes a fixed table. The match is on the exact item text, so renaming
            ' either item in the combo box sends saving to the fixed branch.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then

                ' Ten points are saved as interleaved pairs: point i puts its x in row 139 + 2i
                ' and its y in row 140 + 2i. Point 0 uses rows 139 and 140, and point 9 uses rows
                ' 157 and 158.
                For lopcurrTAB As Integer = 0 To 9

                    ' X values use a fixed factor of 10 instead of column 5, so an entry of 4.2 is
                    ' stored as 42. Double.Parse follows the current culture's decimal separator
                    ' and throws on empty or non-numeric text.
                    frmMain.FileSavingDataSet.Tables(0).Rows(139 + (2 * lopcurrTAB))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(lopcurrTAB).Text) * 10)
                    ' Every y value is scaled by the factor for row 140, the first y row, and
                    ' converted with Convert.ToInt16. Y points may therefore be negative, but they
                    ' must stay within -32768 to 32767 after scaling.
                    frmMain.FileSavingDataSet.Tables(0).Rows(140 + (2 * lopcurrTAB))(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(lopcurrTAB).Text) * Parameter_array_GC711_R1(140, 5))

                Next lopcurrTAB
            Else
                ' For any other selection, every pair gets x = 4 and y = 40 whatever the text
                ' boxes hold, so the user's table is not saved.
                For lopcurrTAB As Integer = 0 To 9

                    frmMain.FileSavingDataSet.Tables(0).Rows(139 + (2 * lopcurrTAB))(3) = 4
                    frmMain.FileSavingDataSet.Tables(0).Rows(140 + (2 * lopcurrTAB))(3) = 40

                Next lopcurrTAB
            End If
#End Region

#Region "LOP/ET/FLS TABLES"
            '--------------------------start-LOP(20)--//--ET(20)---//---FLS(20)--TABLES----//
            For lopTab As Integer = 0 To 9

                ' The three tables share one loop and use the same ten-point pair layout: oil
                ' pressure at rows 108 to 127, engine temperature at rows 42 to 61, and fuel level
                ' at rows 77 to 96. X values go through Integer.Parse, so text containing a
                ' decimal point throws and the save fails.
                frmMain.FileSavingDataSet.Tables(0).Rows(108 + (2 * lopTab))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(lopTab).Text))
                ' As with the current table, all ten y values use the scale of the table's first y
                ' row: 109 here, and 43 and 78 below.
                frmMain.FileSavingDataSet.Tables(0).Rows(109 + (2 * lopTab))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(lopTab).Text) * Parameter_array_GC711_R1(109, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(42 + (2 * lopTab))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(lopTab).Text))
                ' Engine temperature is the only one of these three tables whose y values go
                ' through Convert.ToInt16, which allows negative points. Oil pressure and fuel y
                ' values are unsigned, so a negative entry fails the save.
                frmMain.FileSavingDataSet.Tables(0).Rows(43 + (2 * lopTab))(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(lopTab).Text) * Parameter_array_GC711_R1(43, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(77 + (2 * lopTab))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(lopTab).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(78 + (2 * lopTab))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(lopTab).Text) * Parameter_array_GC711_R1(78, 5))

            Next lopTab

            '--------------------------end-LOP(20)--//--ET(20)---//---FLS(20)--TABLES----//
#End Region

            ' Output sources pass 115 and polarities pass 167 as the second argument to
            ' GetIntegerFromString. The two kinds alternate through rows 159 to 170 for outputs A
            ' to F.
            frmMain.FileSavingDataSet.Tables(0).Rows(159)(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString(), 115)
            frmMain.FileSavingDataSet.Tables(0).Rows(160)(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(161)(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString(), 115)
            frmMain.FileSavingDataSet.Tables(0).Rows(162)(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(163)(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString(), 115)
            frmMain.FileSavingDataSet.Tables(0).Rows(164)(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(165)(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString(), 115)
            frmMain.FileSavingDataSet.Tables(0).Rows(166)(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(167)(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString(), 115)
            frmMain.FileSavingDataSet.Tables(0).Rows(168)(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(169)(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString(), 115)
            frmMain.FileSavingDataSet.Tables(0).Rows(170)(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString(), 167)
            ' Timers fill rows 171 to 184. Each is the up-down value times its row's scale,
            ' rounded, and it must fall within 0 to 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(171)(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC711_R1(171, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(172)(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC711_R1(172, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(173)(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC711_R1(173, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(174)(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC711_R1(174, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(175)(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC711_R1(175, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(176)(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC711_R1(176, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(177)(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC711_R1(177, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(178)(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC711_R1(178, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC711_R1(179, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC711_R1(180, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC711_R1(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC711_R1(182, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(183)(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC711_R1(183, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC711_R1(184, 5))
            ' Row 185 is set only when exactly one of the two radio buttons is checked. If neither
            ' or both are checked, the row keeps whatever value it held before this call.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) = 0
            End If

            ' Generator settings fill rows 186 to 207. Poles and AC system are stored as indexes,
            ' load voltage and frequency are scaled, and then come enable-and-threshold pairs for
            ' the UV, OV, UF and OF checks.
            frmMain.FileSavingDataSet.Tables(0).Rows(186)(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) = frmGenerator.cbACSys.SelectedIndex
            ' Load voltage and frequency use their rows' scales: a scale of 10 would turn 415 into
            ' 4150 and 50.0 into 500, both within the UInt16 range.
            frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC711_R1(188, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC711_R1(189, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC711_R1(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC711_R1(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(197)(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC711_R1(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(199)(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC711_R1(199, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(200)(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(201)(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC711_R1(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202)(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(203)(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC711_R1(203, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(205)(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC711_R1(205, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC711_R1(207, 5))
            ' Engine settings fill rows 208 to 239. The start-attempt count is multiplied by its
            ' row's scale like the other up-down values rather than stored directly.
            frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC711_R1(208, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC711_R1(210, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC711_R1(214, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC711_R1(215, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(216)(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC711_R1(216, 5))
            ' cbChrgAltVolten is read through CheckState like the other enables, so it is stored
            ' as 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC711_R1(218, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(220)(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC711_R1(220, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_GC711_R1(221, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(222)(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC711_R1(223, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(224)(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC711_R1(224, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC711_R1(225, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(226)(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC711_R1(226, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(227)(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC711_R1(227, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(228)(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC711_R1(229, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC711_R1(230, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(232)(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC711_R1(232, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC711_R1(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(235)(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC711_R1(235, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC711_R1(236, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC711_R1(237, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC711_R1(239, 5))
            ' Maintenance uses rows 240 and 241. Governor settings continue from row 242 to row
            ' 268.
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC711_R1(241, 5))
            ' The governor rows store three indexes (rows 242, 244 and 251), and the rest are
            ' scaled values. Rows 252 to 259 and 260 to 267 hold the Gen and Eng groups with the
            ' same layout: set speed, PID Kp, Ki and Kd, dither, GS trigger, load factor and
            ' unload factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = frmGovernor.cbGovActApp.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC711_R1(243, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC711_R1(245, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC711_R1(246, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC711_R1(247, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC711_R1(248, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC711_R1(249, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC711_R1(250, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC711_R1(252, 5))
            ' PID gains are scaled and rounded like the other values, so precision finer than the
            ' row's scale is lost. With a scale of 100, 0.125 gives 12.5, which rounds to 12
            ' because ties go to even.
            frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC711_R1(253, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC711_R1(254, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC711_R1(255, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC711_R1(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC711_R1(257, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC711_R1(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC711_R1(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260)(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC711_R1(260, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(261)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC711_R1(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC711_R1(262, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(263)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC711_R1(263, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC711_R1(264, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC711_R1(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(266)(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC711_R1(266, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(267)(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC711_R1(267, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(268)(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC711_R1(268, 5))
            ' The serial number passes through StringPadding with a length of 12 before its
            ' characters are saved. The loop below reads exactly 12 characters, so a shorter
            ' result makes ElementAt throw and the save returns False.
            Dim engineSerNum As String = StringPadding(frmModule.tbEngineSerNum.Text, 12)
            For s As Integer = 0 To 11
                ' Asc stores each character's code in the current ANSI code page, one character
                ' per row from 269 to 280.
                frmMain.FileSavingDataSet.Tables(0).Rows(269 + s)(3) = Asc(engineSerNum.ElementAt(s))
            Next s
#End Region

            'Initializing the inputs label strings
            For InNd As UInt16 = 0 To 9
                ' Each of the ten label slots is reset to the same blank string first. This stops
                ' text from an earlier save surviving and gives every slot the same length for the
                ' offset arithmetic below.
                Aux_Inputs_Strings(InNd) = "                    "
            Next InNd

            ' Length / 2 is floating-point division converted back to Integer. For a 20-character
            ' blank this gives 10, and the value is the same for every slot because each was just
            ' reset.
            Dim Half_Of_String As Integer = Aux_Inputs_Strings(0).ToString.Length / 2 'Percentage of the string space - customisation lable
            ' The name starts at NumberOfAuxiliaryStings minus half the blank width. Remove
            ' deletes as many blanks as the name has characters, and Insert puts the name in their
            ' place, so the slot keeps its original length. A name that runs past the end of the
            ' blank, or an offset below zero, makes Remove throw and the save fail.
            Half_Of_String = NumberOfAuxiliaryStings - Half_Of_String
            'Digital input A
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Remove(Half_Of_String, DigitalInputs.tbDIAName.Text.Length)
            ' Input A's name fills slot 0. Slots 1 to 8 follow for the other inputs and slot 9
            ' holds the profile ID, each recomputing the same offset before placing its text.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Insert(Half_Of_String, DigitalInputs.tbDIAName.Text)

            'Digute input B
            Half_Of_String = Aux_Inputs_Strings(1).ToString.Length / 2 'Percentage of the string space - customisation lable
            Half_Of_String = NumberOfAuxiliaryStings - Half_Of_String
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Remove(Half_Of_String, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Insert(Half_Of_String, DigitalInputs.tbDIBName.Text)

            'Digute input C
            Half_Of_String = Aux_Inputs_Strings(2).ToString.Length / 2 'Percentage of the string space - customisation lable
            Half_Of_String = NumberOfAuxiliaryStings - Half_Of_String
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Remove(Half_Of_String, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Insert(Half_Of_String, DigitalInputs.tbDICName.Text)

            'Digute input D
            Half_Of_String = Aux_Inputs_Strings(3).ToString.Length / 2 'Percentage of the string space - customisation lable
            Half_Of_String = NumberOfAuxiliaryStings - Half_Of_String
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Remove(Half_Of_String, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Insert(Half_Of_String, DigitalInputs.tbDIDName.Text)

            'Digute input E
            Half_Of_String = Aux_Inputs_Strings(4).ToString.Length / 2 'Percentage of the string space - customisation lable
            Half_Of_String = NumberOfAuxiliaryStings - Half_Of_String
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Remove(Half_Of_String, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Insert(Half_Of_String, DigitalInputs.tbDIEName.Text)

            'Digute input F
            Half_Of_String = Aux_Inputs_Strings(5).ToString.Length / 2 'Percentage of the string space - customisation lable
            Half_Of_String = NumberOfAuxiliaryStings - Half_Of_String
            ' Input F's name is read from InputSensorCalib, as are the ETDI, H and O names below,
            ' while inputs A to E come from DigitalInputs.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Remove(Half_Of_String, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Insert(Half_Of_String, InputSensorCalib.tbDIFName.Text)

            'ETDI
            Half_Of_String = Aux_Inputs_Strings(6).ToString.Length / 2 'Percentage of the string space - customisation lable
            Half_Of_String = NumberOfAuxiliaryStings - Half_Of_String
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Remove(Half_Of_String, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Insert(Half_Of_String, InputSensorCalib.tbEngTempDIName.Text)

            'Digute input H
            Half_Of_String = Aux_Inputs_Strings(7).ToString.Length / 2 'Percentage of the string space - customisation lable
            Half_Of_String = NumberOfAuxiliaryStings - Half_Of_String
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Remove(Half_Of_String, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Insert(Half_Of_String, InputSensorCalib.tbDIHName.Text)

            'Digute input O
            Half_Of_String = Aux_Inputs_Strings(8).ToString.Length / 2 'Percentage of the string space - customisation lable
            Half_Of_String = NumberOfAuxiliaryStings - Half_Of_String
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Remove(Half_Of_String, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Insert(Half_Of_String, InputSensorCalib.tbDIOName.Text)

            'Product Id
            Half_Of_String = Aux_Inputs_Strings(9).ToString.Length / 2 'Percentage of the string space - customisation lable
            Half_Of_String = NumberOfAuxiliaryStings - Half_Of_String
            ' The last slot holds frmModule.tbProfileId under the same fixed-width rule, so a
            ' profile ID longer than the space after the offset fails the save.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString().Remove(Half_Of_String, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString().Insert(Half_Of_String, frmModule.tbProfileId.Text)

            ' Slots 0 to 9 go to rows 282 to 291, and these rows receive strings instead of the
            ' numbers stored above. The expression 280 + (N + 2) starts two rows after 280, so
            ' this loop does not write row 281.
            For N As UInt16 = 0 To 9
                frmMain.FileSavingDataSet.Tables(0).Rows(280 + (N + 2))(3) = Aux_Inputs_Strings(N)
            Next


        Catch ex As Exception
            ' Every failure ends here with no message or logging, and the dataset stays partly
            ' updated. Rows written before the failing line keep their new values, and the table
            ' name has already changed.
            Return False
        End Try

        ' Reached only when every row above was written without an exception.
        Return True


    End Function


#End Region
End Module
