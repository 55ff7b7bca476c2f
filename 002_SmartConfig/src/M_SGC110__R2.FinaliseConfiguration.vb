Partial Module M_SGC110__R2

    '*****************************************************************************
    'Name    : Public Function FinaliseConfiguration_SGC110_R2() As Boolean
    'Outputs : Returns TRUE if the values of all forms were stored in
    '          Parameter_array_SGC110_R2, FALSE on an error
    '*****************************************************************************
    Public Function FinaliseConfiguration_SGC110_R2() As Boolean

        ' Any exception below ends the whole pass and returns False. Rows written before the
        ' failing line keep their new values, so after a False result the table can hold a mix of
        ' new and earlier settings. Typical causes are Convert overflow on a scaled value, Parse
        ' on bad text, and a combo box with no SelectedItem.
        Try


            ' Loop counter for the ten name buffers filled near the end. Its unsigned 16-bit range
            ' is far more than the 0 to 9 it steps through.
            Dim i As UInt16

            ' These hold clock values packed as hours * 100 + minutes before conversion to 16
            ' bits.
            Dim Occ1STime, Occ2STime As Integer
            ' These hold the packed durations of the two schedules before Convert.ToUInt16 narrows
            ' them. Overflow therefore shows up at the conversion, not in the addition.
            Dim Occ1Duration, Occ2Duration As Integer

            ' Point index shared by the sensor curve loops. Each loop runs it from 0 to 9 and
            ' turns it into a row offset of 2 * Occ or 2 * Occ + 1.
            Dim Occ As Integer

            ' This holds the start index for placing a name inside its 32-character buffer.
            Dim StartPosition As Integer

            'Page 0 - Mainboard Adjustements
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.LampInitModeId, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' A CheckState is stored as its numeric value: Unchecked 0, Checked 1, Indeterminate
            ' 2. The other checkbox rows follow this rule.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.LampInitTestID, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Deep sleep is stored from the checkbox alone. The Deep_Sleep_Time row on the timers
            ' page is written separately, so both rows are updated whatever this box shows.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.DeepSleepEnaID, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Histogram enable follows the CheckState rule. If the box is set to Indeterminate, 2
            ' is stored here rather than 0 or 1.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.HistogramEnaID, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            ' Language is stored as the list position, so the first entry gives 0. Adding an entry
            ' in the middle of the list shifts the value of every entry after it.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.LanguageID, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is converted to a signed 16-bit value, unlike most settings here, so a
            ' negative value does not throw.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.ContrastID, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            ' Power save mode is stored as a flag only. Its timeout comes from the Power_Save_Time
            ' row on the timers page.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.PowerSaveID, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' The communication mode is the selected list position. SelectedIndex is -1 when
            ' nothing is selected, and that value goes to the row as it is.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.CommMode, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads leading digits and never throws. Text "12x" stores 12, and text with no
            ' leading number stores 0, so a bad slave address is not reported through the False
            ' result.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.MBSlaveAddress, 0) = Val(frmModule.udMBSlave.Text)
            ' The baud rate row holds the list position, not the rate itself. For example, the
            ' third entry stores 2 whatever rate its text shows.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.MBBaudrate, 0) = frmModule.cbMBBaudrate.SelectedIndex
            ' Parity is stored by position in the same way, so the order of the list entries
            ' decides the stored code.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.ParityBit, 0) = frmModule.cbParityBit.SelectedIndex

            ' The control has a combo-box style name but is read through CheckState, so its
            ' numeric state is what gets stored.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.SchedEnaID1, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' The occurrence pattern is written first because the branch below reads it back from
            ' the table.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.ShedOccuPatternID1, 0) = frmModule.cbShedOccur1.SelectedIndex

            ' The day row depends on the occurrence pattern. Pattern 0 stores 0. Pattern 1 stores
            ' the weekday list position. Any other pattern stores the day of the month from the
            ' up-down control. If the pattern list is reordered, a value is written under the
            ' wrong meaning.
            If (Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.ShedOccuPatternID1, 0) = 0) Then
                ' Pattern 0 clears the day row to 0. Neither the weekday list nor the month-day
                ' control is read in that case.
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.Shed1DayWeekID, 0) = 0
            ElseIf (Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.ShedOccuPatternID1, 0) = 1) Then
                ' The weekday is stored as a zero-based list position. For example, selecting the
                ' third entry writes 2.
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.Shed1DayWeekID, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' The month day comes from an up-down control whose Decimal value is rounded to a
                ' whole number. A value of 15 stores 15.
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.Shed1DayWeekID, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' The start time is packed as hours * 100 + minutes. For example, 14:35 is stored as
            ' 1435 and 00:05 as 5. Only hour and minute are read from the picker, and the date
            ' part is ignored.
            Occ1STime = ((frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute)
            ' The duration is packed the same way as a clock time, as hours * 100 + minutes. For
            ' example, 2 h 30 min gives 230. The minutes field is added without a carry, so the
            ' packed value goes into one 16-bit row.
            Occ1Duration = (frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value
            ' The largest packed start time is 23:59, which gives 2359, so this conversion cannot
            ' overflow for any picker value.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.Sched1StartID, 0) = Convert.ToUInt16(Occ1STime)
            ' Packing fails once hours * 100 + minutes passes 65535. For example, 655 h 35 min
            ' gives 65535 and still fits, but 656 h gives 65600, which throws and makes the
            ' function return False.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.Sched1DurationID, 0) = Convert.ToUInt16(Occ1Duration)
            ' The load-control flag of schedule 1 is written after its times, but it does not
            ' depend on them.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.LoadControlSchedul1, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            ' The schedule 2 enable control is also read through CheckState, like schedule 1.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.SchedEnaID2, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            ' The second schedule repeats the first one's layout and packing with its own
            ' controls.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.ShedOccuPatternID2, 0) = frmModule.cbShedOccur2.SelectedIndex

            ' The pattern row of schedule 2 was written on the line above and is read back here.
            ' That earlier write must stay before this test.
            If (Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.ShedOccuPatternID2, 0) = 0) Then
                ' As for schedule 1, pattern 0 stores 0 in the day row of schedule 2.
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.Shed2DayWeekID, 0) = 0
            ElseIf (Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.ShedOccuPatternID2, 0) = 1) Then
                ' Weekday list position for schedule 2. The pattern comparison only works while
                ' the weekday entry is the second item of cbShedOccur2.
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.Shed2DayWeekID, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                ' Any pattern other than 0 or 1 falls here, so a third or later pattern always
                ' stores the month day.
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.Shed2DayWeekID, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' Same packing as the first schedule. For example, 06:00 gives 600.
            Occ2STime = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' With 1 h and 45 min, the packed duration is 145.
            Occ2Duration = (frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value
            ' Like Sched1StartID, this start row has an upper bound of 2359.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.Sched2StartID, 0) = Convert.ToUInt16(Occ2STime)
            ' Overflow gives the same result as for schedule 1: 656 hours or more throws.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.Sched2DurationID, 0) = Convert.ToUInt16(Occ2Duration)
            ' Schedule 2 load control is the last row of the main adjustments page.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_MainAdjustPage.LoadControlSchedul2, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)


            'Digital Inputs Page
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.ADigInputSrcID, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, &H2B)
            ' Polarity, action and activation are stored as list positions, so the order of the
            ' items in each list must stay fixed.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.ADigInputPolarityID, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ' The action code of input A is the list position of the action combo box.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.ADigInputActID, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            ' The activation code of input A is also a list position. After this row only the
            ' scaled delay of input A remains.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.ADigInputActivID, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Column 0 of a row takes the value and column 5 of the same row holds its scale
            ' factor. For example, 2.5 with a factor of 10 is stored as 25. Convert.ToUInt16
            ' rounds to the nearest whole number, with ties to even, so 12.5 gives 12 and 13.5
            ' gives 14. A negative result or one above 65535 throws and makes the function return
            ' False.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.ADigInputDelayID, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.ADigInputDelayID, 5))

            ' Input B uses its own five rows, with the same source decoding and second argument
            ' &H2B as input A.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.BDigInputSrcID, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, &H2B)
            ' Polarity of input B as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.BDigInputPolarityID, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            ' Action of input B as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.BDigInputActID, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            ' Activation of input B as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.BDigInputActivID, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            ' The delay of input B is scaled by the factor in column 5 of its own delay row, not
            ' by the factor of input A.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.BDigInputDelayID, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.BDigInputDelayID, 5))

            ' Input C repeats the same five-row pattern. Its source comes from the text of the
            ' selected item, not from its position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.CDigInputSrcID, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, &H2B)
            ' Polarity of input C.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.CDigInputPolarityID, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            ' Action of input C.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.CDigInputActID, 0) = DigitalInputs.cbDICAction.SelectedIndex
            ' Activation of input C.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.CDigInputActivID, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            ' For example, a delay of 1.5 with a factor of 10 stores 15 in the delay row of input
            ' C.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.CDigInputDelayID, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.CDigInputDelayID, 5))

            ' Input D follows the same layout. An empty source list leaves SelectedItem as
            ' Nothing, and the ToString call then throws.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.DDigInputSrcID, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, &H2B)
            ' Polarity of input D.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.DDigInputPolarityID, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            ' Action of input D.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.DDigInputActID, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            ' Activation of input D.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.DDigInputActivID, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            ' Delay of input D, scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.DDigInputDelayID, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.DDigInputDelayID, 5))

            ' Input E is the last of the five lettered inputs on the digital inputs page.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.EDigInputSrcID, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, &H2B)
            ' Polarity of input E.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.EDigInputPolarityID, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            ' Action of input E.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.EDigInputActID, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            ' Activation of input E.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.EDigInputActivID, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            ' Delay of input E. A result above 65535 after scaling ends the pass here.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.EDigInputDelayID, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_DinputMapPage.EDigInputDelayID, 5))

            ' Sensors Tab

            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.cltempDigitalinputSourceId, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, &H2B)
            ' The engine temperature digital input uses the same source, polarity, action,
            ' activation and delay pattern as the lettered inputs, but its rows are in the sensors
            ' group.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.cltempDigitalinputPolarityId, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            ' Action for the engine temperature input, stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.cltempDigitalinputActId, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            ' Activation for the engine temperature input, stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.cltempDigitalinputActivationId, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' Delay for the engine temperature input, scaled by its own factor. For example, 0.5
            ' with a factor of 10 stores 5.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.cltempDigitalinputDelayId, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.cltempDigitalinputDelayId, 5))

            ' Input H on the sensor page uses the same five-row pattern, with its source decoded
            ' from the item text using &H2B.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.DIHDigitalInputSourceId, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, &H2B)
            ' Polarity of input H.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.DIHDigitalInputPolarityId, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            ' Action of input H.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.DIHDigitalInputActId, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            ' Activation of input H.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.DIHDigitalInputActivationId, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ' Delay of input H, scaled by the factor of its own delay row.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.DIHDigitalInputDelayId, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.DIHDigitalInputDelayId, 5))

            ' The digital-input rows of the LOP resistive input are written here. Its curve points
            ' come later, in the loop.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.LOPResistiveDISourceId, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, &H2B)
            ' Polarity of the LOP resistive input.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.LOPResistiveDIPolarityId, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            ' Action of the LOP resistive input.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.LOPResistiveDIActId, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            ' Activation of the LOP resistive input.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.LOPResistiveDIActivationId, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ' Delay of the LOP resistive input, scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.LOPResistiveDIDelayId, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.LOPResistiveDIDelayId, 5))

            ' These three sources are stored as the list position, not decoded from the item text
            ' as the digital-input sources are. Reordering the list items changes the value
            ' written.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.AnalogHwtId, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The fuel level sensor source is a list position, like the source of the row above.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.AnalogFLSSrcId, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' The LOP resistive analog source is also a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.AnalogLopResSrcId, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            ' The circuit-fault action of the engine temperature sensor is stored as a list
            ' position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.EngineTempCktFaultActID, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' Fuel shutdown enable flag. The threshold on the next line is written whether or not
            ' this box is checked.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelSensorEnblId, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' The shutdown threshold is scaled by its own row factor. For example, 12.5 with a
            ' factor of 1 rounds to 12, because ties go to even.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelThresholdId, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelThresholdId, 5))
            ' The fuel warning flag is written separately from the shutdown flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelSensorWarningEnId, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            ' The notification threshold uses the factor of its own row, FuelNotificationID.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelNotificationID, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelNotificationID, 5))
            ' Tank capacity is scaled in the same way. For example, 6553.6 with a factor of 10
            ' gives 65536, which throws.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelCapacityID, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelCapacityID, 5))
            ' Fuel theft alarm enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelTheftAlarmEnableID, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ' The theft threshold is scaled by its own row factor. A negative product throws.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelTheftThresholdID, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelTheftThresholdID, 5))
            ' The fuel alarm action is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelAlarmActionID, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The fuel sensor reference is stored as the position of the selected item in
            ' cbFlsReference.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.WDFlsReference, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' The LOP resistive circuit-fault action is written before the curve loop. A parse
            ' failure inside the loop therefore leaves this row already updated.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.LOPResistiveCktFaultActId, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            ' Each curve has ten points stored as x,y pairs in 20 consecutive rows. Point Occ puts
            ' x at base + 2*Occ and y at base + 2*Occ + 1, so Occ = 3 uses base + 6 and base + 7.
            ' All ten y values are scaled by the factor in the first y row (base + 1), not by a
            ' factor in their own row. A blank or non-integer x text makes Integer.Parse throw.
            For Occ = 0 To 9
                ' LOP resistive x
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.LOPResistiveId + (2 * Occ), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(Occ).Text))
                ' LOP resistive y
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(Occ).Text.Replace(",", ".")
                ' Commas are turned into dots before Double.Parse, so a value typed with a comma
                ' as the decimal mark reaches the parser with a dot. The converted text is kept in
                ' the shared field frmMain.CommaConvDot and is replaced on every pass of the loop.
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.LOPResistiveId + 1 + (2 * Occ), 0) = Convert.ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.LOPResistiveId + 1, 5))
                ' Engine temperature x
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.EngineTempResistiveId + (2 * Occ), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(Occ).Text))
                ' Engine temperature y deg C convert to K
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.EngineTempResistiveId + 1 + (2 * Occ), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(Occ).Text.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture) + 273)
                ' Fuel level resistive x
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelLevelResistiveId + (2 * Occ), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(Occ).Text))
                ' Fuel level resistive y
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelLevelResistiveId + 1 + (2 * Occ), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(Occ).Text.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.FuelLevelResistiveId + 1, 5))
            Next

            'S4 Sensor Tab
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4SensorSelectionId, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 digital input is written whatever sensor is selected, before the curve branch
            ' below.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4DIGIntSourceId, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, &H2B)
            ' S4 polarity list position. The row name is used with its spelling as it stands.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4DIGIntPolariteyId, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            ' S4 action list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4DIGIntActionId, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            ' S4 activation list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4DIGIntActivationId, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            ' The S4 delay is scaled by the factor of its own row.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4DIGIntDelayId, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4DIGIntDelayId, 5))
            ' S4 shutdown enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4ShutID, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' The S4 shutdown threshold is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4ShutThresh, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4ShutThresh, 5))
            ' S4 warning enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4WarID, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            ' The S4 warning threshold is scaled by the factor of the S4WarThresh row.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4WarThresh, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4WarThresh, 5))
            ' The S4 circuit-fault action is stored as a list position. It is the last S4 row
            ' written before the curve branch.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4CircuitFaultAlarmID, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' The branch is chosen by comparing the selected item's exact text. If a list entry is
            ' renamed, that sensor falls through to the fixed-value branch. Both scaled branches
            ' use the factor of the S4Xparameter row for every x and the factor of the next row
            ' for every y. The 4-20 mA branch stores x as signed Int16. The 0-5 V branch stores x
            ' as UInt16, so a negative x throws there.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then

                ' Double.Parse here has no culture argument and no comma replacement, so the
                ' current culture decides which decimal mark is accepted. For example, with a
                ' factor of 100, 12.34 is stored as 1234.
                For Occ = 0 To 9
                    ' LOP resistive x
                    Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4Xparameter + (2 * Occ), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(Occ).Text) * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4Xparameter, 5))
                    ' LOP resistive y
                    Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4Xparameter + 1 + (2 * Occ), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(Occ).Text) * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4Xparameter + 1, 5))

                Next

            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then

                ' This loop has the same row layout as the 4-20 mA loop. It also parses with the
                ' current culture, and it keeps y as signed Int16.
                For Occ = 0 To 9

                    ' LOP resistive x
                    Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4Xparameter + (2 * Occ), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(Occ).Text) * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4Xparameter, 5))
                    ' LOP resistive y
                    Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4Xparameter + 1 + (2 * Occ), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(Occ).Text) * Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4Xparameter + 1, 5))
                Next

            Else

                ' For any other selection, all ten points are written with the same fixed pair.
                ' This overwrites the curve rows, so they do not keep a curve entered for a
                ' previous selection.
                For Occ = 0 To 9
                    ' The fixed x value is written directly, without multiplication by any column
                    ' 5 factor.
                    Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4Xparameter + (2 * Occ), 0) = 40
                    ' The fixed y value is written into every odd curve row in the same unscaled
                    ' way.
                    Parameter_array_SGC110_R2(guide_SGC110_R2.g_SensorsId.S4Xparameter + 1 + (2 * Occ), 0) = 100

                Next

            End If

            'Output Tab
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutA, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, &H8C)
            ' Each custom output uses two consecutive rows: the source at the base id and the
            ' polarity at base + 1. Source and polarity are decoded with different second
            ' arguments, &H8C and &HA7, and every output uses the same pair.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutA + 1, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, &HA7)
            ' Output B uses rows CustomDigOutB and CustomDigOutB + 1, in the same source and
            ' polarity pattern as output A.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutB, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, &H8C)
            ' The polarity of output B is decoded with &HA7.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutB + 1, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, &HA7)
            ' Source of output C. The text of the selected item is decoded, so renaming an item
            ' can change the stored value.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutC, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, &H8C)
            ' Polarity of output C.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutC + 1, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, &HA7)
            ' Source of output D.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutD, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, &H8C)
            ' Polarity of output D.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutD + 1, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, &HA7)
            ' Source of output E.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutE, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, &H8C)
            ' Polarity of output E.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutE + 1, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, &HA7)
            ' Output F is the last custom output. Its source row is written with &H8C.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutF, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, &H8C)
            ' The polarity of output F goes to row CustomDigOutF + 1.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Outputs.CustomDigOutF + 1, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, &HA7)

            'Timers Page
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Crank_Time, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Crank_Time, 5))
            ' Each timer is scaled by its own row's factor. For example, with a factor of 10, 7000
            ' becomes 70000, which exceeds 65535 and throws, returning False.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Crank_Rest, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Crank_Rest, 5))
            ' The manual start delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.ManStartDel, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.ManStartDel, 5))
            ' The auto start delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.AutoStartDel, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.AutoStartDel, 5))
            ' The monitoring-on time is scaled in the same way. A negative product throws.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.MonOnTime, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.MonOnTime, 5))
            ' The row named TransNeutTime reads the mains transfer control, udMainsTrans.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.TransNeutTime, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.TransNeutTime, 5))
            ' The row named TransGenTime reads the generator transfer control, udGenTrans.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.TransGenTime, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.TransGenTime, 5))
            ' Warm-up delay, scaled by its own factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Warm_Up, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Warm_Up, 5))
            ' Return delay, scaled by its own factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Return_Delay, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Return_Delay, 5))
            ' Cooling time, scaled by its own factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Cool_Time, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Cool_Time, 5))
            ' Fail-to-stop time, scaled by its own factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Fail_Stop, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Fail_Stop, 5))
            ' Stop solenoid time, scaled by its own factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Stop_Sol, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Stop_Sol, 5))
            ' Transfer time, scaled by its own factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Trans_Time, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Trans_Time, 5))
            ' This is the timeout that goes with the power save flag written on the main
            ' adjustments page.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Power_Save_Time, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Power_Save_Time, 5))
            ' Page display time, scaled by its own factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Page_Display_Time, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Page_Display_Time, 5))
            ' This is the timeout that goes with the deep sleep flag written on the main
            ' adjustments page.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Deep_Sleep_Time, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.Deep_Sleep_Time, 5))
            ' The audible alarm delay is scaled by its own factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.AudAlarmDel, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.AudAlarmDel, 5))
            ' The test mode timer is the last timer row.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.TestModeTimer, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Timerspage.TestModeTimer, 5))

            'Generator Page - diesel
            If (frmGenerator.rbAltFitYes.Checked And Not frmGenerator.rbAltFitNo.Checked) Then
                ' Yes is stored only when Yes is checked and No is not. If both or neither are
                ' checked, the row keeps whatever value it held before this call.
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.AlternatorFitted, 0) = CByte(1)
            ElseIf (frmGenerator.rbAltFitNo.Checked And Not frmGenerator.rbAltFitYes.Checked) Then
                ' The same exclusive test applies to No, with 0 stored as a byte.
                Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.AlternatorFitted, 0) = CByte(0)
            End If

            ' Both diesel / Gas
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.NoOfPoles, 0) = frmGenerator.cbPoles.SelectedIndex
            ' The AC system is stored as a list position, so the order of the list entries must
            ' match the codes.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.ACSystem, 0) = frmGenerator.cbACSys.SelectedIndex
            ' The voltage and frequency nominal values are scaled by their own row factors, so a
            ' fractional entry is rounded after scaling.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.L_N_V, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.L_N_V, 5))
            ' With a factor of 10, 49.95 becomes 499.5, which rounds to even and stores 500.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.NominalFreq, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.NominalFreq, 5))
            ' Alternator phase reversal detection flag, stored from the checkbox state.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.AltRevPhEn, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ' The generator phase rotation action is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.GenPhRevAct, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex

            ' Both diesel / Gas
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.LMASTATID, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            ' Under-voltage shutdown enable flag. The paired threshold is on the next line.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UVenID, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' The under-voltage shutdown threshold is scaled by the factor of its own row.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UVmainstripID, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UVmainstripID, 5))
            ' Under-voltage warning enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UVACenID, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UVACmainID, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UVmainstripID, 5))
            ' Over-voltage shutdown enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OVenID, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            ' The over-voltage shutdown threshold is scaled by the factor of its own row.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OVmainID, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OVmainID, 5))
            ' Over-voltage warning enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OVACenID, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OVACmainID, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OVmainID, 5))
            ' Under-frequency shutdown enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UFenID, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ' The under-frequency shutdown threshold is scaled by the factor of its own row.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UFmainsID, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UFmainsID, 5))
            ' Under-frequency warning enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UFACenID, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UFACmainsID, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.UFmainsID, 5))
            ' Over-frequency shutdown enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OFenID, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ' The over-frequency shutdown threshold is scaled by the factor of its own row.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OFmainsID, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OFmainsID, 5))
            ' Over-frequency warning enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OFACenID, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OFACmainsID, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OFmainsID, 5))
            ' The CT primary value is scaled by its own factor. With a factor of 1, 65536 or more
            ' throws.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.CTprimary, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.CTprimary, 5))
            ' The over-current action is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OCALARMACTION, 0) = frmGenerator.cbOCAction.SelectedIndex
            ' The over-current threshold is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.LDISET, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.LDISET, 5))
            ' The over-current delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.LDIDEL, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.LDIDEL, 5))
            ' The CT calibration factor is scaled and rounded like the other values. A fraction
            ' finer than 1 / factor is lost.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.CTusr, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.CTusr, 5))
            ' The CT location is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.CTLOC, 0) = frmGenerator.cbCTLocation.SelectedIndex
            ' The generator rating is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.GENRATE, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.GENRATE, 5))
            ' The overload action is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OVERLOADACT, 0) = frmGenerator.cbOLAction.SelectedIndex
            ' The overload threshold reads the load monitor control, udLoadMonTh.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OLSET, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OLSET, 5))
            ' The overload delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OLDEL, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.OLDEL, 5))
            ' The unbalance action is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.unbalaction, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            ' The unbalance threshold is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.unbalanc, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.unbalanc, 5))
            ' The unbalance delay is the last generator page row.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.unbaldel, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Genpage.unbaldel, 5))


            'Mains Page
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.MainOutlierMonId, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The mains system is stored as the position of the selected item in cbMainsSys11.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.MainsSys, 0) = frmMains.cbMainsSys11.SelectedIndex
            ' The control has a combo-box style name but is read through CheckState.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.MainRevPhID, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            ' The mains phase rotation action is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.MainPhRevAct, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            ' Partial healthy detection flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.MainPartialHealthyDetectid, 0) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            ' Mains under-voltage trip enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.UVtripID, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.UVTripthresholdID, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.UVTripthresholdID + 1, 5))
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.UVTripreturnID, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.UVTripthresholdID, 5))
            ' Mains over-voltage trip enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.OVtripID, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.OVTripthresholdID, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.OVTripthresholdID + 1, 5))
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.OVTripreturnID, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.OVTripthresholdID, 5))
            ' Mains under-frequency trip enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.UFtripID, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.UFTripthresholdID, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.UFTripthresholdID + 1, 5))
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.UFTripreturnID, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.UFTripthresholdID, 5))
            ' Mains over-frequency trip enable flag. The frequency trip and return values follow
            ' on the next two lines.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.OFtripID, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.OFTripthresholdID, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.OFTripthresholdID + 1, 5))
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.OFTripreturnID, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Mainspage.OFTripthresholdID, 5))

            'Engine Page
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.NoCrankAttempts, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.NoCrankAttempts, 5))
            ' The disconnect-on-oil enable flag is written before its threshold.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.DisOilMonId, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ' The oil disconnect threshold is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.DisOilTh, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.DisOilTh, 5))
            ' Pressure monitoring from the start switch flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.PresMonSwitchid, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            ' Pressure monitoring from the start sensor flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.PresMonSensorid, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            ' The oil disconnect switch flag is stored separately from the sensor threshold on the
            ' line above.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.DisOilMonswitchID, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ' The presence transition time is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.PresenseTransTime, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.PresenseTransTime, 5))
            ' The disconnect frequency is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngineDisFreq, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngineDisFreq, 5))
            ' The disconnect speed is scaled by its own row factor. With a factor of 1, a speed
            ' above 65535 throws.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngineDisSpeed, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngineDisSpeed, 5))
            ' Charge alternator voltage monitor flag, read from a checkbox with a combo-box style
            ' name.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.ChrgAlvoltmonitorid, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            ' The charge alternator voltage threshold is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.ChrgAlVoltThreshid, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.ChrgAlVoltThreshid, 5))
            ' The overspeed configuration comes from the position of the selected item in
            ' cbEngineSpeed.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.overspeedConfigid, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ' The teeth count goes through the same factor multiplication, so its row factor
            ' decides how the whole number is stored.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.NoTeethid, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.NoTeethid, 5))
            ' The row named WpointFreqid is scaled by its own factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.WpointFreqid, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.WpointFreqid, 5))
            ' Under-speed shutdown enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.USenID, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ' The under-speed threshold is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.USThreshAID, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.USThreshAID, 5))
            ' The under-speed shutdown delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.USshutdelID, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.USshutdelID, 5))
            ' The over-speed threshold is scaled by its own row factor. This block has no
            ' over-speed enable checkbox.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.OSThreshAID, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.OSThreshAID, 5))
            ' The over-speed shutdown delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.OSshutdelID, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.OSshutdelID, 5))
            ' The row named OSFC reads the second over-speed limit control, udOvrSpdLmit2.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.OSFC, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.OSFC, 5))
            ' The low battery action is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.LowBatLimitAct, 0) = frmEngine.cbLowBatAction.SelectedIndex
            ' The low battery threshold is scaled by its own row factor. For example, 10.5 with a
            ' factor of 10 stores 105.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.LowBatThresh, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.LowBatThresh, 5))
            ' The low battery alarm delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.LBaLAlrmDLY, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.LBaLAlrmDLY, 5))
            ' The high battery action is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.HihBatLimitAct, 0) = frmEngine.cbHighBatAction.SelectedIndex
            ' The high battery threshold is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.HigBatThresh, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.HigBatThresh, 5))
            ' The high battery alarm delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.HBaLAlrmDLY, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.HBaLAlrmDLY, 5))
            ' The row named CAAction is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.CAAction, 0) = frmEngine.cbCAAction.SelectedIndex
            ' The row named CAThresh is scaled by its own factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.CAThresh, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.CAThresh, 5))
            ' The row named CAAlrmDLY is scaled by its own factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.CAAlrmDLY, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.CAAlrmDLY, 5))
            ' The preheat time is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.PreHeatTime, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.PreHeatTime, 5))
            ' The preheat temperature enable flag is written before its threshold.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.PreHeatTempAct, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            ' The preheat temperature threshold is scaled by its own factor. A negative value
            ' throws, unlike the Int16 curve rows.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.PreHeatTempTh, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.PreHeatTempTh, 5))
            ' The engine type is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.CurrentEngineType, 0) = frmEngine.cbEngType.SelectedIndex
            ' The source address and target speed are scaled like the thresholds, so a value above
            ' 65535 after scaling throws.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.CurrentEngineSourceAdd, 0) = Convert.ToUInt16(frmEngine.udEngSourceAddress.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.CurrentEngineSourceAdd, 5))
            ' The target speed is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.CurrentEngineTargetSpeed, 0) = Convert.ToUInt16(frmEngine.udEngTargetSpeed.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.CurrentEngineTargetSpeed, 5))
            ' Flag for reading oil pressure from the ECU. It and the next seven rows store
            ' CheckState values.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngineOilPressENId, 0) = Convert.ToUInt16(frmEngine.chEngOilPressFrmECU.CheckState)
            ' Flag for reading coolant temperature from the ECU.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngineTempENId, 0) = Convert.ToUInt16(frmEngine.chEngCoolTempFrmECU.CheckState)
            ' Flag for reading engine speed from the ECU.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngineSpeedENId, 0) = Convert.ToUInt16(frmEngine.chEngSpeedFrmECU.CheckState)
            ' Flag for reading run hours from the ECU.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngineRunHrsENId, 0) = Convert.ToUInt16(frmEngine.chEngRunHrsFrmECU.CheckState)
            ' The battery-voltage-from-ECU checkbox is stored in the row named ChrgAlVoltrEng.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.ChrgAlVoltrEng, 0) = Convert.ToUInt16(frmEngine.chEngBatVoltFrmECU.CheckState)
            ' Flag for sending the preheat command to the ECU.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngPreheatENId, 0) = Convert.ToUInt16(frmEngine.chEngPreheatCmdToECU.CheckState)
            ' Flag for sending the start command to the ECU.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngstartENId, 0) = Convert.ToUInt16(frmEngine.chEngStrtCmdToECU.CheckState)
            ' Flag for sending the stop command to the ECU.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.StopENId, 0) = Convert.ToUInt16(frmEngine.chEngStopCmdToECU.CheckState)
            ' The communication failure action is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngComActID, 0) = frmEngine.cbEngCommAct.SelectedIndex
            ' The communication failure activation is stored in the row named ActivationId.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.ActivationId, 0) = frmEngine.cbEngCommActiv.SelectedIndex
            ' The communication activation delay is scaled by the factor of the DelayId row.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.DelayId, 0) = Convert.ToUInt16(frmEngine.udEngCommActivDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.DelayId, 5))
            ' Amber alarm action as a list position. The amber, red, malfunction and protection
            ' groups each have action, activation and delay rows.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngAmberAlrmActID, 0) = frmEngine.cbEngAmberAction.SelectedIndex
            ' Amber activation as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngAmberActivId, 0) = frmEngine.cbEngAmberActiv.SelectedIndex
            ' The amber delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngAmberActivDlyID, 0) = Convert.ToUInt16(frmEngine.udEngAmberActivDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngAmberActivDlyID, 5))
            ' Red alarm action as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngRedAlarmActID, 0) = frmEngine.cbEngRedAction.SelectedIndex
            ' Red activation as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngRedActivId, 0) = frmEngine.cbEngRedActiv.SelectedIndex
            ' The red delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngRedActivDlyID, 0) = Convert.ToUInt16(frmEngine.udEngRedActivDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngRedActivDlyID, 5))
            ' Malfunction alarm action as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngMalfunctionalarmActID, 0) = frmEngine.cbEngMalfunAction.SelectedIndex
            ' Malfunction activation as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngMalfunctionActivId, 0) = frmEngine.cbEngMalfunActiv.SelectedIndex
            ' The malfunction delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngMalfunctionalarmActivDlyID, 0) = Convert.ToUInt16(frmEngine.udEngMalfunActivDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngMalfunctionalarmActivDlyID, 5))
            ' Protection alarm action as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngProtectionAlarmActID, 0) = frmEngine.cbEngProAction.SelectedIndex
            ' Protection activation as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngProtectionActivId, 0) = frmEngine.cbEngProActiv.SelectedIndex
            ' The protection delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngProtectionactivDlyID, 0) = Convert.ToUInt16(frmEngine.udEngProActivDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngProtectionactivDlyID, 5))
            ' Low level shutdown enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngLowLevelShutONId, 0) = Convert.ToUInt16(frmEngine.chEngLowLvlShut.CheckState)
            ' The low level shutdown threshold is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngLowLevelShutThresh, 0) = Convert.ToUInt16(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngLowLevelShutThresh, 5))
            ' Low level warning enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngLowLevelWarningONId, 0) = Convert.ToUInt16(frmEngine.chEngLowLvlWar.CheckState)
            ' The low level warning threshold is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngLowLevelWarningThresh, 0) = Convert.ToUInt16(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngLowLevelWarningThresh, 5))
            ' High level shutdown enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngHighLevelShutONId, 0) = Convert.ToUInt16(frmEngine.chEngHighLvlShut.CheckState)
            ' The high level shutdown threshold is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngHighLevelShutThresh, 0) = Convert.ToUInt16(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngHighLevelShutThresh, 5))
            ' High level warning enable flag.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngHighLevelWarningONId, 0) = Convert.ToUInt16(frmEngine.chEngHighLvlWar.CheckState)
            ' The high level warning threshold is the last engine page row.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngHighLevelWarningThresh, 0) = Convert.ToUInt16(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Enginepage.EngHighLevelWarningThresh, 5))

            'Maintainance Page
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Maintaiance.MaintainAction, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' The maintenance hours are scaled by their own row factor. With a factor of 1, more
            ' than 65535 hours throws.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Maintaiance.MaintenanceHour, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Maintaiance.MaintenanceHour, 5))
            ' The due day and month are each stored in their own row and scaled by that row's
            ' factor. The time of day from the picker is not stored.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Maintaiance.MaintenanceDate, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Maintaiance.MaintenanceDate, 5))
            ' Months run from 1 to 12, so the row stays small unless its factor is large.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Maintaiance.MaintenanceMonth, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Maintaiance.MaintenanceMonth, 5))
            ' A four-digit year times a factor of 100 or more exceeds 65535 and throws, so the
            ' year row relies on a small factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Maintaiance.MaintenanceYear, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Maintaiance.MaintenanceYear, 5))

            ' Governor page
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.ActAppId, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' All governor numeric values, including the PID gains, are multiplied by their row
            ' factors and rounded to whole numbers. A gain smaller than half of 1 / factor is
            ' stored as 0.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.RemSpeed1AdjId, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.RemSpeed1AdjId, 5))
            ' The speed adjust direction is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.RemSpeedAdjDirId, 0) = frmGovernor.cbActDir1.SelectedIndex
            ' The crank boost value is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.CrankBoostId, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.CrankBoostId, 5))
            ' The initial low speed delay is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.InitLowSpdDelay, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.InitLowSpdDelay, 5))
            ' The initial low idle speed is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.InitLowIdleSet, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.InitLowIdleSet, 5))
            ' The PID trigger speed is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.PIDTriggerSet, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.PIDTriggerSet, 5))
            ' The ramp-up time is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.RampUpTime, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.RampUpTime, 5))
            ' The PID on time is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.PIDOnTime, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.PIDOnTime, 5))
            ' The set speed selection is stored as a list position.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.SetSpdnSlectID, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            ' Droop is scaled by its own factor. For example, 2.5 with a factor of 10 stores 25.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovParamDroopID, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovParamDroopID, 5))
            ' The generator set speed is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovparamSetspeedid, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovparamSetspeedid, 5))
            ' For example, Kp = 0.04 with a factor of 10 gives 0.4, which rounds to 0.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovparamKpID, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovparamKpID, 5))
            ' Ki is scaled and rounded in the same way as Kp.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovParamKiID, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovParamKiID, 5))
            ' Kd is scaled and rounded in the same way as Kp.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovParamKdID, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovParamKdID, 5))
            ' The dither value is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovParamDitherID, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.GovParamDitherID, 5))
            ' The trigger threshold speed is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.PidTrigThrshSpdId, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.PidTrigThrshSpdId, 5))
            ' The speed scaling load factor is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.SpdScalLoadFact, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.SpdScalLoadFact, 5))
            ' The speed scaling unload factor is scaled by its own row factor.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.SpdScalUnloadFact, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.SpdScalUnloadFact, 5))
            ' The running steps value is the last numeric row before the name buffers.
            Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.SwitchAvgRuningSteps, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_SGC110_R2(guide_SGC110_R2.g_Governor.SwitchAvgRuningSteps, 5))
            ' Every name buffer is reset to exactly 32 spaces on each call. The placement
            ' arithmetic below depends on this length, and the reset also removes any characters
            ' left from an earlier, longer name.
            For i = 0 To 9

                ' The loop writes indexes 0 to 9, so Aux_Inputs_Strings32 must hold at least ten
                ' entries. With fewer, the index error ends the pass and returns False.
                Aux_Inputs_Strings32(i) = "                                "
            Next i

            ' With the 32-space buffer this gives 32 / 2 = 16, then 16 - 16 = 0, so the name is
            ' placed at index 0. Remove takes out as many spaces as the name has characters and
            ' Insert puts the name in their place, so the string stays 32 long. For example,
            ' "PUMP" becomes "PUMP" followed by 28 spaces. An empty name leaves 32 spaces. A name
            ' longer than 32 characters makes Remove throw, and the function returns False.
            StartPosition = Aux_Inputs_Strings32(0).ToString.Length / 2
            ' This line does the 16 - 16 step of the centring arithmetic. The placement formula is
            ' kept here even though it always gives 0 for a 32-character buffer.
            StartPosition = 16 - StartPosition
            ' Remove takes out exactly as many spaces as the name has characters, starting at the
            ' computed position. A 33-character name goes past the end of the string.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            ' A 32-character name removes every space and fills the buffer exactly, leaving no
            ' padding.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)

            ' Slot 1 repeats the placement for the name of input B.
            StartPosition = Aux_Inputs_Strings32(1).ToString.Length / 2
            ' Start position of slot 1, which is 0 for the 32-space buffer.
            StartPosition = 16 - StartPosition
            ' The length of the input B name decides how many spaces are removed.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            ' The input B name is written into slot 1 at index 0.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)

            ' Slot 2 takes the name of input C.
            StartPosition = Aux_Inputs_Strings32(2).ToString.Length / 2
            ' Start position of slot 2.
            StartPosition = 16 - StartPosition
            ' Spaces are removed to make room for the input C name.
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            ' The input C name is written into slot 2.
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)

            ' Slot 3 takes the name of input D.
            StartPosition = Aux_Inputs_Strings32(3).ToString.Length / 2
            ' Start position of slot 3.
            StartPosition = 16 - StartPosition
            ' Spaces are removed to make room for the input D name.
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            ' The input D name is written into slot 3.
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)

            ' Slot 4 takes the name of input E, the last name from the digital inputs page.
            StartPosition = Aux_Inputs_Strings32(4).ToString.Length / 2
            ' Start position of slot 4.
            StartPosition = 16 - StartPosition
            ' Spaces are removed to make room for the input E name.
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            ' The input E name is written into slot 4.
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)

            ' Slot 5 is the first slot filled from the sensor calibration page.
            StartPosition = Aux_Inputs_Strings32(5).ToString.Length / 2
            ' Start position of slot 5, which is 0 as for every slot.
            StartPosition = 16 - StartPosition
            ' Slots 5 to 8 take their names from the sensor calibration page. Their order here
            ' fixes which slot each name lands in.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            ' The name from tbDIFName is inserted. An empty box leaves slot 5 as 32 spaces.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)

            ' Slot 6 holds the name of the engine temperature digital input.
            StartPosition = Aux_Inputs_Strings32(6).ToString.Length / 2
            ' Start position of slot 6.
            StartPosition = 16 - StartPosition
            ' Spaces are removed to make room for the engine temperature input name.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            ' The engine temperature input name is written into slot 6.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)

            ' Slot 7 holds the name of input H.
            StartPosition = Aux_Inputs_Strings32(7).ToString.Length / 2
            ' Start position of slot 7.
            StartPosition = 16 - StartPosition
            ' Spaces are removed to make room for the input H name.
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            ' The input H name is written into slot 7.
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)

            ' Slot 8 holds the S4 digital input name.
            StartPosition = Aux_Inputs_Strings32(8).ToString.Length / 2
            ' Start position of slot 8.
            StartPosition = 16 - StartPosition
            ' Spaces are removed to make room for the S4 name.
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            ' The S4 name is written into slot 8.
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)

            ' Slot 9 is the last buffer filled.
            StartPosition = Aux_Inputs_Strings32(9).ToString.Length / 2
            ' Start position of slot 9.
            StartPosition = 16 - StartPosition
            ' Slot 9 holds the profile id from the module page, not an input name. It goes through
            ' the same 32-character placement and the same 32-character limit.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            ' The profile id is inserted as text, unchanged. This is the last write, so reaching
            ' the line after it means the whole pass completed.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)

        Catch ex As Exception

            ' Reaching this point means at least one row or name was not written. Rows written
            ' before the failure are not restored.
            Return False

        End Try
        ' True is returned only after every row and all ten name buffers have been written.
        Return True
    End Function

End Module
