' Gathers settings from the configuration screens (frmModule, DigitalInputs, InputSensorCalib,
' frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance, frmGovernor) into
' column 0 of the shared table Parameter_array_GC2X_R1, one row per address from
' Param_array_GC2X_Addr. Combo boxes give their SelectedIndex or a number derived from their text,
' and check boxes give their CheckState. Numeric fields are multiplied by a scale factor read from
' column GC2X_COEFFICIENT_ADDR, so that column must be filled before the function runs. Sensor
' curves come from text box arrays as X/Y pairs two rows apart. Aux_Inputs_Strings is then rebuilt
' as 20-character name fields, and the result is True, or False on any exception.
Partial Module M_GC2X__R1

    ''' <summary>
    ''' Returns True once all the assignments below have run. The results are not returned as
    ''' values. They are written in place into the module-level arrays, so callers read
    ''' Parameter_array_GC2X_R1 and Aux_Inputs_Strings afterwards. The order of steps matters where
    ''' a later line reads a cell that an earlier line wrote, as the two scheduler occurrence checks
    ''' do.
    ''' </summary>
    Function FinaliseConfiguration_GC2X_R1() As Boolean
        ' A single Try covers the whole body. Any exception jumps straight to the Catch and
        ' returns False: a combo box with no selection, curve text that cannot be parsed, or a
        ' scaled value outside the target integer range. Rows written before the failing line keep
        ' their new values, because nothing is rolled back.
        Try

            ' TempInt is reused for scheduler 1's duration, then scheduler 2's duration, then the
            ' insert position of each name string. Each use assigns it before reading it, so no
            ' value carries over from one use to the next.
            Dim TempInt As Integer = 0
            ' Both scheduler start times are built as plain integers in HHMM form. They are
            ' converted to UInt16 only when they are stored in the table.
            Dim SchedStartTime1 As Integer = 0
            Dim SchedStartTime2 As Integer = 0

            ' SelectedIndex is stored as it is, so the position of each item in cbPowerOnMode is
            ' the code the table receives. Reordering the list items changes the stored values.
            ' With no selection, SelectedIndex is -1, which this line passes on unchanged.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_STARTUP_MODE_8BIT_ADDR, 0) = frmModule.cbPowerOnMode.SelectedIndex

            ' Check boxes contribute their CheckState enumeration as a number: 0 for Unchecked, 1
            ' for Checked and 2 for Indeterminate. The enable flags further down use the same
            ' pattern.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_STARTUP_LED_TEST_8BIT_ADDR, 0) = frmModule.chPowerOnLampTest.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DEEPSLEEP_MODE_EN_8BIT_ADDR, 0) = frmModule.chDeepSleepEn.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_BEHISTOGRAM_EN_8BIT_ADDR, 0) = frmModule.chHistogramEn.CheckState
            'Auto Clear Warning
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_AUTO_CLEAR_WARNING_EN_8BIT_ADDR, 0) = frmModule.chAutoClearWarningEnable.CheckState

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LANGUAGE_8BIT_ADDR, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast goes through Convert.ToInt16 without a coefficient. The Decimal from the
            ' NumericUpDown is rounded to the nearest whole number, and halves go to the even
            ' neighbour, so 7.5 becomes 8 and 6.5 becomes 6.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LCD_CONTRAST_8BIT_ADDR, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PWR_SAVE_EN_8BIT_ADDR, 0) = frmModule.chPowerSaveMode.CheckState

            'Communication
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_COM_MODE_8BIT_ADDR, 0) = frmModule.cbCommMode.SelectedIndex
            ' The Modbus slave number is taken directly from the up-down control, with no scaling.
            ' Convert.ToUInt16 throws OverflowException for a negative value, which ends the
            ' function through the Catch with False.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_MODBUS_SLAVE_ADDRESS_5BIT_ADDR, 0) = Convert.ToUInt16(frmModule.udMBSlave.Value)
            ' Baud rate and parity are stored as list positions, not as the rates or parity
            ' letters shown. The stored code therefore depends on the order of the combo box
            ' items.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_MODBUS_BAUDRATE_4BIT_ADDR, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PARITY_BIT_3BIT_ADDR, 0) = frmModule.cbParityBit.SelectedIndex
            'Unbalance condition

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_UNBALANCE_EN_8BIT_ADDR, 0) = frmModule.chBtsEn.CheckState
            ' Scaled values multiply the on-screen number by the factor held in the
            ' GC2X_COEFFICIENT_ADDR column of the named row, then round into UInt16. For instance,
            ' with a coefficient of 10 a threshold of 23.4 is stored as 234. A product above 65535
            ' or below zero throws, and the function returns False.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_UNBALANCE_V_16BIT_ADDR, 0) = Convert.ToUInt16(frmModule.udBtsTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_UNBALANCE_V_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' The delay follows the same rule: with a coefficient of 1, a delay entered as 5 is
            ' stored as 5.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LBS_SYNC_ON_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(frmModule.udBtsDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LBS_SYNC_ON_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SHORT_BREAK_DG_DURATION_16BIT_ADDR, 0) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SHORT_BREAK_DG_DURATION_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            'Cyclic DG Request
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CYCLIC_DG_EN_8BIT_ADDR, 0) = frmModule.cbCyclicDGMode.CheckState
            ' The cyclic DG off and on durations use Convert.ToInt16. Their scaled products must
            ' fit -32768 to 32767, rather than the 0 to 65535 allowed by the UInt16 rows around
            ' them.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CYCLIC_DG_MODE_OFF_16BIT_ADDR, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CYCLIC_DG_MODE_OFF_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CYCLIC_DG_MODE_ON_16BIT_ADDR, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CYCLIC_DG_MODE_ON_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            'Scheduler1
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ALARM_EN1_8BIT_ADDR, 0) = frmModule.cbSchedEnable1.CheckState
            ' The occurrence selection is written first because the If below reads it back from
            ' the table to decide which day control to use.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHEDULER_OCCURRENCE1_8BIT_ADDR, 0) = frmModule.cbShedOccur1.SelectedIndex

            ' Occurrence index 1 selects a weekday schedule, and the weekday combo position is
            ' stored. Any other index, including -1 when nothing is chosen, stores the numeric
            ' month-day value instead. Both branches write scheduler 1's day into row
            ' NumberOfAuxiliaryStings.
            If Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHEDULER_OCCURRENCE1_8BIT_ADDR, 0) = 1 Then
                'Week Day Combo 1
                Parameter_array_GC2X_R1(NumberOfAuxiliaryStings, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                'Month Day Numerial UD
                Parameter_array_GC2X_R1(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' The start time is packed as HHMM decimal: hour times 100 plus minute, with the hour
            ' in 24-hour form from the date-time picker. For example, 14:35 gives 1400 + 35 =
            ' 1435, and 00:05 gives 5.
            SchedStartTime1 = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute

            ' The duration uses the same packing from two up-down controls: 2 hours and 30 minutes
            ' give 200 + 30 = 230. CInt rounds the Decimal sum. The minutes are added as they are,
            ' so the control's own range decides what the lower two digits can hold.
            TempInt = CInt((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)

            'Value 1
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHEDULER_START_16BIT_ADDR, 0) = Convert.ToUInt16(SchedStartTime1)

            'Scheduler1
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHEDULER_DURATION_16BIT_ADDR, 0) = Convert.ToUInt16(TempInt)

            ' The scheduler load-enable flag is independent of the scheduler enable above it. Each
            ' check box is stored on its own row.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHDULER_LOAD_EN1_8BIT_ADDR, 0) = frmModule.chSchdLoadEn1.CheckState

            'Scheduler 2
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ALARM_EN2_8BIT_ADDR, 0) = frmModule.cbSchedEnable2.CheckState
            ' Scheduler 2 repeats the scheduler 1 steps. Its occurrence is again written before it
            ' is tested on the next line.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHEDULER_OCCURRENCE2_8BIT_ADDR, 0) = frmModule.cbShedOccur2.SelectedIndex

            ' As for scheduler 1, index 1 stores the weekday position and any other occurrence
            ' stores the month-day number, here in row E_SCHEDULER_DATE2_8BIT_ADDR.
            If (Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHEDULER_OCCURRENCE2_8BIT_ADDR, 0) = 1) Then
                'Week day combo 2
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHEDULER_DATE2_8BIT_ADDR, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                'Month Day Numerical Ud
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHEDULER_DATE2_8BIT_ADDR, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' Same HHMM packing as scheduler 1: 06:00 gives 600.
            SchedStartTime2 = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' TempInt is overwritten here with scheduler 2's duration. Scheduler 1's duration was
            ' already stored above, so reusing the variable loses nothing.
            TempInt = CInt((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHEDULER_START2_16BIT_ADDR, 0) = Convert.ToUInt16(SchedStartTime2)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHEDULER_DURATION2_16BIT_ADDR, 0) = Convert.ToUInt16(TempInt)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SCHDULER_LOAD_EN2_8BIT_ADDR, 0) = frmModule.chSchdLoadEn2.CheckState

            ' Digital input sources are stored from the selected item's text through
            ' MyFunctions.GetIntegerFromString, not from the list position, so the stored value
            ' follows the item's wording. If SelectedItem is Nothing, ToString throws
            ' NullReferenceException and the function ends with False.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_A_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 11)
            ' Polarity, action and activation are list positions. The fifth row of each input
            ' group is the scaled delay.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_A_POLARITY_8BIT_ADDR, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_A_ACTION_8BIT_ADDR, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_A_ACTIVATION_8BIT_ADDR, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay uses the same scale rule as the other numeric fields. With a coefficient
            ' of 10, 1.5 becomes 15.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_A_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_A_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' Inputs B to E and 2F to 2I repeat input A's five-row pattern, each with its own
            ' controls and row addresses. An input added in the same style would take five rows
            ' here and a name slot in Aux_Inputs_Strings further down.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_B_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_B_POLARITY_8BIT_ADDR, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_B_ACTION_8BIT_ADDR, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_B_ACTIVATION_8BIT_ADDR, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_B_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_B_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_C_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_C_POLARITY_8BIT_ADDR, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_C_ACTION_8BIT_ADDR, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_C_ACTIVATION_8BIT_ADDR, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_C_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_C_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_D_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_D_POLARITY_8BIT_ADDR, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_D_ACTION_8BIT_ADDR, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_D_ACTIVATION_8BIT_ADDR, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_D_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_D_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_E_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_E_POLARITY_8BIT_ADDR, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_E_ACTION_8BIT_ADDR, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_E_ACTIVATION_8BIT_ADDR, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_E_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_E_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' The 2F to 2I group also reads from DigitalInputs. Their names fill slots 5 to 8 of
            ' Aux_Inputs_Strings below.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2F_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2F_POLARITY_8BIT_ADDR, 0) = DigitalInputs.cbDI2FPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2F_ACTION_8BIT_ADDR, 0) = DigitalInputs.cbDI2FAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2F_ACTIVATION_8BIT_ADDR, 0) = DigitalInputs.cbDI2FActiv.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2F_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2F_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2G_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2G_POLARITY_8BIT_ADDR, 0) = DigitalInputs.cbDI2GPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2G_ACTION_8BIT_ADDR, 0) = DigitalInputs.cbDI2GAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2G_ACTIVATION_8BIT_ADDR, 0) = DigitalInputs.cbDI2GActiv.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2G_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2G_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2H_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2H_POLARITY_8BIT_ADDR, 0) = DigitalInputs.cbDI2HPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2H_ACTION_8BIT_ADDR, 0) = DigitalInputs.cbDI2HAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2H_ACTIVATION_8BIT_ADDR, 0) = DigitalInputs.cbDI2HActiv.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2H_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2H_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2I_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2I_POLARITY_8BIT_ADDR, 0) = DigitalInputs.cbDI2IPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2I_ACTION_8BIT_ADDR, 0) = DigitalInputs.cbDI2IAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2I_ACTIVATION_8BIT_ADDR, 0) = DigitalInputs.cbDI2IActiv.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2I_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_2I_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            '********************************INPUT SENSORS && CALIBRATION SENSOR ADDRESS STARTS*************************************
            'LOP Sensor Address
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_SENSOR_SELECTION_8BIT_ADDR, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            'H/W V2 Screen Layout : LOP Resistive Sensor, LOP Current Sensor
            'LOP Resistive Digitial Input
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_RESISTIVE_DI_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 11)
            ' The LOP resistive digital input block stores the source from item text, then
            ' polarity, action and activation as list positions, and then a scaled 16-bit delay.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_RESISTIVE_DI_POLARITY_8BIT_ADDR, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_RESISTIVE_DI_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_RESISTIVE_DI_ACTIVATION_8BIT_ADDR, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_RESISTIVE_DI_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_RESISTIVE_DI_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            'LOP Level Shutdown Threshold 
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_LEVEL_SHUTDOWN_ENABLE_8BIT_ADDR, 0) = InputSensorCalib.chLOPShutDownEnable.CheckState
            ' The LOP shutdown and warning settings are each an enable CheckState plus a threshold
            ' scaled by a coefficient cell. The two thresholds are stored independently, in
            ' whatever relation the user entered them.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_LEVEL_SHUTDOWN_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_LEVEL_SHUTDOWN_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_LEVEL_WARNING_ENABLE_8BIT_ADDR, 0) = InputSensorCalib.chLOPLevelWarningEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_LEVEL_WARNING_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_LEVEL_WARNING_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' The LOP circuit fault action is stored as a list position from
            ' cbLOPResCircuitFaultAction.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_CKT_FAULT_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            'FLS Sensor Address
            Parameter_array_GC2X_R1(107, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex

            'FLS Digital Input
            Parameter_array_GC2X_R1(108, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 11)
            ' The FLS block addresses rows by the literal numbers 107 to 121 instead of
            ' Param_array_GC2X_Addr members, so these rows do not move if the enumeration is
            ' renumbered. Rows 109 to 111 take polarity, action and activation as list positions.
            Parameter_array_GC2X_R1(109, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC2X_R1(110, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC2X_R1(111, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ' Row 112 multiplies the delay by the coefficient cell in row 112.
            Parameter_array_GC2X_R1(112, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC2X_R1(112, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            'FLS Shutdown, Warning and Theft
            Parameter_array_GC2X_R1(113, 0) = InputSensorCalib.chFlsShutdownEnable.CheckState
            ' Rows 113 to 119 pair enable flags with scaled values: shutdown 113/114, warning
            ' 115/116, capacity 117 and theft 118/119. Each scaled value rounds through
            ' Convert.ToUInt16 after multiplying by its own row's coefficient.
            Parameter_array_GC2X_R1(114, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC2X_R1(114, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(115, 0) = InputSensorCalib.chFlsWarningEnable.CheckState
            Parameter_array_GC2X_R1(116, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC2X_R1(116, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(117, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC2X_R1(117, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(118, 0) = InputSensorCalib.chFuelTheftAlarm.CheckState
            Parameter_array_GC2X_R1(119, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC2X_R1(119, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' Rows 120 and 121 take the fuel action and the reference selection as list positions.
            Parameter_array_GC2X_R1(120, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_GC2X_R1(121, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            'ETI Sensor Address
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_SENSOR_SELECTION_8BIT_ADDR, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex

            'ETI Resistive Digital Input
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_RESISTIVE_DI_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 11)
            ' The ETI resistive digital input follows the same five-row layout as the LOP one
            ' above, reading InputSensorCalib's engine temperature controls.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_RESISTIVE_DI_POLARITY_8BIT_ADDR, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_RESISTIVE_DI_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_RESISTIVE_DI_ACTIVATION_8BIT_ADDR, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_RESISTIVE_DI_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_RESISTIVE_DI_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            'ETI Level Shutdown Threshold 
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_LEVEL_SHUTDOWN_ENABLE_8BIT_ADDR, 0) = InputSensorCalib.chEngineTempShutdownEnable.CheckState
            ' The ETI shutdown and warning thresholds are scaled by their own rows' coefficients,
            ' as the LOP ones are, and each has its own CheckState enable row.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_LEVEL_SHUTDOWN_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_LEVEL_SHUTDOWN_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            'ETI Level Warning Threshold
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_LEVEL_WARNING_ENABLE_8BIT_ADDR, 0) = InputSensorCalib.chEngineTempWarningEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_LEVEL_WARNING_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_LEVEL_WARNING_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' The ETI circuit fault action is a list position.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_CKT_FAULT_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex


            'StS Sensor Address
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUXSENSOR_SELECTION_8BIT_ADDR, 0) = InputSensorCalib.cbS1SensorSelection.SelectedIndex

            'Digital Input I Parameter Address for Stepper Sensor-1 & Shelter Tempreture Sensor
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_DIGITAL_INPUT_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 11)
            ' The S1 auxiliary digital input rows are the source from item text through
            ' GetIntegerFromString, then the polarity, action and activation positions, and then a
            ' scaled 16-bit delay.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_DIGITAL_INPUT_POLARITY_8BIT_ADDR, 0) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_DIGITAL_INPUT_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbDIMAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_DIGITAL_INPUT_ACTIVATION_8BIT_ADDR, 0) = InputSensorCalib.cbDIMActiv.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_DIGITAL_INPUT_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_DIGITAL_INPUT_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            'Corresponding Stepper Sensor-1 & Shelter Temp. Address
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_SENSOR_THRESHOLD_TYPE_8BIT_ADDR, 0) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            ' The S1 threshold type, shutdown settings and warning settings are stored whatever
            ' sensor is chosen in cbS1SensorSelection. Only the curve and the circuit fault action
            ' further down depend on that choice.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_SHUTDOWN_ENABLE_8BIT_ADDR, 0) = InputSensorCalib.chS1AuxShutdownEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_SHUTDOWN_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_SHUTDOWN_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_WARNING_ENABLE_8BIT_ADDR, 0) = InputSensorCalib.chS1AuxWarningEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_WARNING_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_WARNING_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            ' The shelter high and low thresholds, monitoring delay and DG run duration are also
            ' written unconditionally, each scaled by its own row's coefficient.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1SHELTERHIGH_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1SHELTERHIGH_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1SHELTERLOW_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1SHELTERLOW_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1SHELTER_MONITORING_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1SHELTER_MONITORING_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1SHELTER_DG_RUN_DURATION_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1SHELTER_DG_RUN_DURATION_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            'STS based Stepper Sensor
            'Stepper Sensor-1 address
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                'STS based Stepper Sensor

                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_CIRCUIT_FAULT_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex

                ' The branch depends on the selected item's text: S1 Sensor, Shelter Temperature
                ' Sensor, or anything else. Because the comparison is against item text, renaming
                ' a list entry moves it into the Else branch. Ten points are written, X at
                ' E_STEPPER_SENSOR1_X1 + 2i and Y at E_STEPPER_SENSOR1_Y1 + 2i, so point 3 (i = 2)
                ' lands four rows after the first.
                For Par_index As Integer = 0 To 9
                    ' X values go through Int32.Parse, so text with a decimal point, or blank
                    ' text, throws FormatException and the function returns False. A negative X
                    ' then fails in Convert.ToUInt16.
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_STEPPER_SENSOR1_X1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS1x(Par_index).Text))
                    ' For the S1 curve, Y is parsed as Double, multiplied by the fixed factor 10
                    ' rather than a coefficient cell, and rounded into Int16, so it may be
                    ' negative. For example, 3.7 becomes 37 and -2.5 becomes -25.
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_STEPPER_SENSOR1_Y1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbS1y(Par_index).Text)) * 10)
                Next

                ''Shelter Temp Sensor(0.371 KOhms)
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then

                ' In the shelter case, the circuit fault action comes from
                ' pS1ShelterCktFaultAction instead of cbS1AuxCircuitFaultAction.
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_CIRCUIT_FAULT_ACTION_8BIT_ADDR, 0) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex

                For Par_index As Integer = 0 To 9

                    ' X handling here is identical to the S1 branch: whole numbers only, 0 to
                    ' 65535.
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_STEPPER_SENSOR1_X1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS1x(Par_index).Text))
                    ' Shelter curve Y values are offset by 273 instead of being scaled, then
                    ' rounded into Int16. For example, 25 becomes 298 and -10 becomes 263. A
                    ' fractional entry keeps its fraction until rounding, so 25.6 gives 298.6 and
                    ' is stored as 299.
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_STEPPER_SENSOR1_Y1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbS1y(Par_index).Text)) + 273)
                Next

            Else
                ' For any other selection, the fault action comes from cbS1AuxCircuitFaultAction
                ' and the curve is cleared.
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S1AUX_CIRCUIT_FAULT_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex

                For Par_index As Integer = 0 To 9

                    ' All ten X and Y rows of the S1 curve are set to 0. A curve left from an
                    ' earlier call therefore does not survive switching the sensor away from the
                    ' two curve types.
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_STEPPER_SENSOR1_X1_16BIT_ADDR + (2 * Par_index), 0) = 0
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_STEPPER_SENSOR1_Y1_16BIT_ADDR + (2 * Par_index), 0) = 0
                Next
            End If

            'Stepper Sensor-2 address
            'STS based Stepper Sensor
            ''S2-Single Digital DIGITAL_INPUT_IIIIIIII address
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S2AUXSENSOR_SELECTION_8BIT_ADDR, 0) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            ' The S2 single digital input uses the same source, polarity, action, activation and
            ' delay layout. Its selection is stored just above as a list position, and unlike S1,
            ' its curve below is written whatever the selection.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLE_DIGITAL_INPUT_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLE_DIGITAL_INPUT_POLARITY_8BIT_ADDR, 0) = InputSensorCalib.cbDINPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLE_DIGITAL_INPUT_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbDINAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLE_DIGITAL_INPUT_ACTIVATION_8BIT_ADDR, 0) = InputSensorCalib.cbDINActiv.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLE_DIGITAL_INPUT_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLE_DIGITAL_INPUT_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            ' The S2 threshold type is a list position, followed by a shutdown pair and a warning
            ' pair, each made of an enable CheckState and a scaled threshold.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLE_DIGITAL_INPUT_THRESHOLD_TYPE_8BIT_ADDR, 0) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLEDINPUT_SHUTDOWNENABLE_8BIT_ADDR, 0) = InputSensorCalib.chS2ShutdownEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLEDINPUT_SHUTDOWNTHRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLEDINPUT_SHUTDOWNTHRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLEDINPUT_WARNING_ENABLE_8BIT_ADDR, 0) = InputSensorCalib.chS2WarningEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLEDINPUT_WARNING_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLEDINPUT_WARNING_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' The S2 circuit fault action is a list position from cbS2CircuitFaultAction.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SINGLE_DIGITAL_INPUT_CKT_FAULT_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex

            'STS based Stepper Sensor
            'Stepper Sensor-3 address
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_SELECTION_8BIT_ADDR, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' The S3 selection comes from cbLOPCurrSelectn, and the item text of the same control
            ' later decides how the S3 curve is encoded. Its digital input group follows the usual
            ' five-row layout.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_1X_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_1X_POLARITY_8BIT_ADDR, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_1X_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_1X_ACTIVATION_16BIT_ADDR, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_1X_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_1X_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' S3 stores its threshold type, shutdown enable and threshold, warning enable and
            ' threshold, and then circuit fault action, in the same order as S2.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SEERSOR_THRESHOLD_TYPE_8BIT_ADDR, 0) = InputSensorCalib.cbS3ThresholdType.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_SHUTDOWN_ENABLE_8BIT_ADDR, 0) = InputSensorCalib.chLOPCurShtEn.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_SHUTDOWN_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_SHUTDOWN_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_WARNING_ENABLE_8BIT_ADDR, 0) = InputSensorCalib.chLOPCurWarnEn.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_WARNING_THRESHOLD_8BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_WARNING_THRESHOLD_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_CIRCUIT_FAULT_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex


            'STS based Stepper Sensor
            'Stepper Sensor-4 address
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_SELECTION_8BIT_ADDR, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' S4 mirrors S3: a selection index, a digital input group, and then threshold
            ' settings. The S4 curve is written later according to cbS4SensorSelection's text.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_DI_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_DI_POLARITY_8BIT_ADDR, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_DI_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_DI_ACTIVATION_8BIT_ADDR, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_DI_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIGITAL_INPUT_1X_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' The S4 threshold type and circuit fault action are list positions. Its shutdown and
            ' warning entries are enable-plus-scaled-threshold pairs.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_THRESHOLD_TYPE_8BIT_ADDR, 0) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_SHUTDOWN_ENABLE_8BIT_ADDR, 0) = InputSensorCalib.chS4ShutdownEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_SHUTDOWN_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_SHUTDOWN_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_WARNING_ENABLE_8BIT_ADDR, 0) = InputSensorCalib.chS4WarningEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_WARNING_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_WARNING_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_CIRCUIT_FAULT_ACTION_8BIT_ADDR, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            'ETI Array
            For Par_index As Integer = 0 To 9
                ' One loop fills four curves at once, ten points each: ETI, FLS, LOP and S2. Each
                ' X comes from Int32.Parse, and each pair sits two rows after the previous one,
                ' starting at the curve's X1 and Y1 rows. These four curves are written on every
                ' call, regardless of the sensor selections.
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_X1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(Par_index).Text))
                ' ETI Y values are offset by 273 and rounded into Int16, as in the shelter curve,
                ' so 90 becomes 363.
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ETI_Y1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbETy(Par_index).Text)) + 273)

                'FLS Array
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_FLS_X_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(Par_index).Text))
                ' FLS Y values are scaled by the coefficient held on E_FLS_Y_16BIT_ADDR, the first
                ' Y row, for all ten points. With a coefficient of 10, 42.5 is stored as 425. The
                ' result must fit 0 to 65535.
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_FLS_Y_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbFLSy(Par_index).Text)) * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_FLS_Y_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

                'LOP Array
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_X_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(Par_index).Text))
                ' LOP Y values likewise use the coefficient on E_LOP_Y_16BIT_ADDR for every point,
                ' and must stay between 0 and 65535 after scaling.
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_Y_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPy(Par_index).Text)) * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOP_Y_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

                'S2-Single Digial Input Parameter address
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S2AUX_SENSOR_X1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS2x(Par_index).Text))
                ' S2 Y values use Convert.ToInt16 after scaling by the first Y row's coefficient.
                ' They may be negative, but they must lie between -32768 and 32767.
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S2AUX_SENSOR_Y1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbS2y(Par_index).Text)) * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S2AUX_SENSOR_Y1_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Next

            'STS based Stepper Sensor
            'Stepper Sensor-3 address
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                '0-20mA Sensor
                For Par_index As Integer = 0 To 9
                    ' The S3 Sensor and Lube Oil Pressure selections share this encoding: a
                    ' whole-number X from Int32.Parse, and a Y scaled by the coefficient on
                    ' E_S3SENSOR_Y1_16BIT_ADDR into Int16.
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_X1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPCurrx(Par_index).Text))
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_Y1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbLOPCurry(Par_index).Text)) * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_Y1_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                '0-5V Sensor
                For Par_index As Integer = 0 To 9
                    ' For the 0-5V Sensor selection, X is parsed as Double and multiplied by 10,
                    ' so 2.5 is stored as 25. Anything beyond one decimal place is rounded away:
                    ' 2.47 gives 24.7, which is stored as 25.
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_X1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPCurrx(Par_index).Text)) * 10)
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_Y1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbLOPCurry(Par_index).Text)) * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_Y1_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
                Next

            Else
                For Par_index As Integer = 0 To 9
                    ' For any other S3 selection, the curve is filled with fixed values, X = 4 and
                    ' Y = 40, on all ten points, and the text boxes are not read.
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_X1_16BIT_ADDR + (2 * Par_index), 0) = 4
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S3SENSOR_Y1_16BIT_ADDR + (2 * Par_index), 0) = 40
                Next

            End If

            'STS based Stepper Sensor
            'Stepper Sensor-4 address
            'S4 Sensor
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
                For Par_index As Integer = 0 To 9
                    ' The S4 Sensor selection stores an integer X and a Y scaled by the
                    ' coefficient on E_S4SENSOR_Y1_16BIT_ADDR into Int16, in the same way as S3.
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_X1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS4x(Par_index).Text))
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_Y1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbS4y(Par_index).Text)) * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_Y1_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
                Next

            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For Par_index As Integer = 0 To 9
                    ' For S4, 0-5V Sensor scales X by 10 as it does for S3, so 4.5 becomes 45.
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_X1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbS4x(Par_index).Text)) * 10)
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_Y1_16BIT_ADDR + (2 * Par_index), 0) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbS4y(Par_index).Text)) * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_Y1_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
                Next
            Else
                '0-10k Sensor
                For Par_index As Integer = 0 To 9

                    ' Any other S4 selection stores the same fixed values, 4 and 40, on all ten
                    ' points, matching the S3 fallback.
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_X1_16BIT_ADDR + (2 * Par_index), 0) = 4
                    Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_S4SENSOR_Y1_16BIT_ADDR + (2 * Par_index), 0) = 40
                Next

            End If

            '********************************INPUSENSOR_ADDR ENDS****************************************

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_A_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 100)
            ' Relay and PFC outputs store both source and polarity from the selected item text
            ' through GetIntegerFromString. All sources pass one constant and all polarities pass
            ' another. Unlike the inputs, polarity here is not a list position.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_A_POLARITY_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_B_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_B_POLARITY_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_C_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_C_POLARITY_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_D_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_D_POLARITY_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_E_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_E_POLARITY_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_F_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_F_POLARITY_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_G_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RELAY_OUTPUT_G_POLARITY_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            ' The two PFC outputs follow the relay output pattern: a source row and a polarity row
            ' each.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PFC_OUTPUT_A_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PFC_OUTPUT_A_POLARITY_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PFC_OUTPUT_B_SOURCE_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PFC_OUTPUT_B_POLARITY_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)

            ' Timer values from frmTimers are each multiplied by their own row's coefficient. Rows
            ' named 8BIT still go through Convert.ToUInt16, so the conversion alone does not limit
            ' them to 255.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CRANK_TIME_8BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CRANK_TIME_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_REST_8BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_REST_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_MAN_START_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_MAN_START_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_AUTO_MODE_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_AUTO_MODE_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_START_ON_DURATION_16BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_START_ON_DURATION_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CB_CLOSED_TRANSFER_8BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CB_CLOSED_TRANSFER_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CBC_CLOSED_TRANSFER_8BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CBC_CLOSED_TRANSFER_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_WARMUP_DELAY_8BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_WARMUP_DELAY_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RETURN_TIME_8BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RETURN_TIME_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' The cooling, fail-to-stop, stop solenoid and transfer times follow the same
            ' scale-and-round rule. A negative product throws, and the function ends with False.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_COOLING_PERIOD_16BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_COOLING_PERIOD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_FAIL_TO_STOP_TIME_16BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_FAIL_TO_STOP_TIME_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_STOP_SOLNOID_TIME_16BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_STOP_SOLNOID_TIME_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_TRANSFER_TIME_16Bit_ADDR, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_TRANSFER_TIME_16Bit_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' The six module timer rows, one for each of ud1ModuleTimers to ud6ModuleTimers, share
            ' the scaling rule and sit on their own rows.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ONE_MODULE_TIMERS_16BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ONE_MODULE_TIMERS_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_TWO_MODULE_TIMERS_16BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_TWO_MODULE_TIMERS_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_THREE_MODULE_TIMERS_16BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_THREE_MODULE_TIMERS_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_FOUR_MODULE_TIMERS_16BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_FOUR_MODULE_TIMERS_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_FIVE_MODULE_TIMERS_16BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.ud5ModuleTimers.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_FIVE_MODULE_TIMERS_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SIX_MODULE_TIMERS_16BIT_ADDR, 0) = Convert.ToUInt16(frmTimers.ud6ModuleTimers.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SIX_MODULE_TIMERS_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            'Generator Menu
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Alternator fitted is set to 1 only when Yes is checked and No is not.
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ALTERNATOR_FITTED_8BIT_ADDR, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' It is set to 0 only when No is checked and Yes is not. If neither or both are
                ' checked, neither branch runs, and the row keeps whatever value it already held.
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ALTERNATOR_FITTED_8BIT_ADDR, 0) = 0
            End If
            ' The pole setting is stored as the list position converted to UInt16, not as the
            ' number shown. A SelectedIndex of -1 throws here.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ALTERNATOR_POLES_8BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ALTERNATOR_SYSTEM_8BIT_ADDR, 0) = frmGenerator.cbACSys.SelectedIndex
            ' Nominal voltage and frequency are scaled by their own coefficients. With a
            ' coefficient of 10, 50 is stored as 500.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_NOMINAL_VOLTAGE_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_NOMINAL_VOLTAGE_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_NOMINAL_FREQUENCY_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_NOMINAL_FREQUENCY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ALT_PH_REV_DETECTION_CHECK_8BIT_ADDR, 0) = frmGenerator.chAltPhRevDetection.CheckState
            ' The phase rotation action is a list position. The reversal detection flag just above
            ' it is a CheckState.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DG_PHASE_ROT_ACTION_8BIT_ADDR, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex

            'Breaker Back feed Cecking
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_AUTO_LOAD_TRANS_8BIT_ADDR, 0) = frmGenerator.cbLMAutoLoadTfr.CheckState


            'Generator protection
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UNDERVOLT_SHUTDOWN_8BIT_ADDR, 0) = frmGenerator.chUVShut.CheckState
            ' Each generator protection follows the pair pattern: a CheckState enable row, then a
            ' scaled threshold row. This covers under-voltage, over-voltage, under-frequency and
            ' over-frequency, each with a shutdown and a warning.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UV_SHUTDOWN_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UV_SHUTDOWN_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UV_WARNING_8BIT_ADDR, 0) = frmGenerator.chUVWar.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UV_WARNING_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UV_WARNING_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OVERVOLT_SHUTDOWN_8BIT_ADDR, 0) = frmGenerator.chOVShut.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OV_SHUTDOWN_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OV_SHUTDOWN_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OV_WARNING_8BIT_ADDR, 0) = frmGenerator.chOVWar.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OV_WARNING_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OV_WARNING_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UNDERFREQ_SHUTDOWN_8BIT_ADDR, 0) = frmGenerator.chUFShut.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UFS_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UFS_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UNDERFREQ_WARNING_8BIT_ADDR, 0) = frmGenerator.chUFWar.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UFW_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_UFW_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OVERFREQ_SHUTDOWN_8BIT_ADDR, 0) = frmGenerator.chOFShut.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OFS_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OFS_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OVERFREQ_WARNING_8BIT_ADDR, 0) = frmGenerator.chOFWar.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OFW_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_OFW_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' The CT primary is scaled like a threshold. Overcurrent then stores an action
            ' position, a scaled threshold and a scaled delay.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_CT_PRIMARY_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GEN_CT_PRIMARY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERCURRENT_ACTION_8BIT_ADDR, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERCURRENT_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERCURRENT_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERCURRENT_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERCURRENT_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' The CT location is a list position, and the earth fault CT ratio is scaled by its
            ' coefficient.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CT_LOCATION_8BIT_ADDR, 0) = frmGenerator.cbCTLocation.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_EARTH_FAULT_CT_RATIO_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udEarthRatio.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_EARTH_FAULT_CT_RATIO_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' ECM current uses the action, threshold and delay triple that overcurrent uses, and
            ' that overload and load unbalance use below.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECM_CURRENT_ACTION_8BIT_ADDR, 0) = frmGenerator.cbECMCurrActn.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECM_CURRENT_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udECMCurrThresh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECM_CURRENT_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECM_CURRENT_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udECMCurrDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECM_CURRENT_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            ' The load ramp-up rate is scaled like the other numeric fields.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOAD_RAMP_UP_8BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOAD_RAMP_UP_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERLOAD_ACTION_8BIT_ADDR, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERLOAD_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERLOAD_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERLOAD_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERLOAD_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOAD_UNBALANCE_ACTION1_8BIT_ADDR, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            ' Load unbalance stores an action, a threshold and a delay. External overload, below,
            ' stores an enable flag and a threshold.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOAD_UNBALANCE_THRESHOLD1_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOAD_UNBALANCE_THRESHOLD1_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOAD_UNBALANCE_DELAY1_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOAD_UNBALANCE_DELAY1_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_EXTERNAL_OVERLOAD_TRIP_ENABLE1_8BIT_ADDR, 0) = frmGenerator.chExtOLTripEn.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_EXTERNAL_OVERLOAD_THRESHOLD1_16BIT_ADDR, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_EXTERNAL_OVERLOAD_THRESHOLD1_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' The mains settings come from frmMains: a monitoring enable, a system type position,
            ' and the phase reversal options.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_MAINS_MONITORING_ENABLE_8BIT_ADDR, 0) = frmMains.chMainsMonEn.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SYSTEM_TYPE_SELECTION_8BIT_ADDR, 0) = frmMains.cbMainsSys11.SelectedIndex

            ' cbMainsPhRevDetection contributes its CheckState, like the other enable flags.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_MAINS_PHASE_REV_DETECTION_8BIT_ADDR, 0) = frmMains.cbMainsPhRevDetection.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_MAINS_PHASE_ROT_ACTION_8BIT_ADDR, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex

            ' The mains inhibit blocks for under-voltage, over-voltage, under-frequency and
            ' over-frequency each store an enable CheckState, a trip level and a return level. The
            ' trip and return levels are written as two separate rows, each multiplied by a value
            ' from the coefficient column.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_UNDEVOLTAGE_ENABLE_8BIT_ADDR, 0) = frmMains.chUVEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_UNDERVOLTAGE_TRIP_16BIT_ADDR, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_UNDERVOLTAGE_RETURN_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_UNDERVOLTAGE_RETURN_16BIT_ADDR, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_UNDERVOLTAGE_TRIP_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_OVERVOLTAGE_ENABLE_8BIT_ADDR, 0) = frmMains.chOVEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_OVERVOLTAGE_TRIP_16BIT_ADDR, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_OVERVOLTAGE_RETURN_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_OVERVOLTAGE_RETURN_16BIT_ADDR, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_OVERVOLTAGE_TRIP_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_UNDERFREQUENCY_ENABLE_8BIT_ADDR, 0) = frmMains.chUFEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_UNDERFREQUENCY_TRIP_16BIT_ADDR, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_UNDERFREQUENCY_RETURN_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_UNDERFREQUENCY_RETURN_16BIT_ADDR, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_UNDERFREQUENCY_TRIP_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_OVERFREQUENCY_ENABLE_8BIT_ADDR, 0) = frmMains.chOFEnable.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_OVERFREQUENCY_TRIP_16BIT_ADDR, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_OVERFREQUENCY_RETURN_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_OVERFREQUENCY_RETURN_16BIT_ADDR, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INHIBIT_OVERFREQUENCY_TRIP_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            '**************Engine Menu***********

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_START_ATTEMPT_8BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_START_ATTEMPT_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' The engine menu starts with start attempts, which are scaled by a coefficient even
            ' though they are a count. With a coefficient of 1, the number is stored as entered.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DISABLE_AUTO_ACTIONS_STWCH_8BIT_ADDR, 0) = frmEngine.chDisOil.CheckState
            ' The disable-oil level pairs with chDisOil on the row above: a CheckState flag
            ' followed by a scaled level.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DISABLE_OIL_LEVEL_8BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DISABLE_OIL_LEVEL_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' The pressure monitoring switch and sensor sources are two independent CheckState
            ' rows, so both, one or neither can be set.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PRES_SRC_SWCH_8BIT_ADDR, 0) = frmEngine.chPresMonStartSwitch.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PRES_SRC_SENSOR_8BIT_ADDR, 0) = frmEngine.chPresMonStartSensor.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DISABLE_AUTO_ACTION_PRES_8BIT_ADDR, 0) = frmEngine.chDisOilSwitch.CheckState

            ' The pressure transfer time is scaled like a timer.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PRES_TRANS_8BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PRES_TRANS_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' The disconnect frequency and speed levels are scaled by their own coefficients.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIS_ENGINE_SETTING_8BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DIS_ENGINE_SETTING_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_SPEED_SD_LEVEL_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_SPEED_SD_LEVEL_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CHGR_ALT_VOLT_MON_EN_8BIT_ADDR, 0) = frmEngine.cbChrgAltVolten.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CHGR_ALT_VOLT_THRES_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CHGR_ALT_VOLT_THRES_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' The engine speed source is a list position. The pickup teeth count after it is
            ' scaled through its coefficient like a measured value.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENG_SPD_SRC_8BIT_ADDR, 0) = frmEngine.cbEngineSpeed.SelectedIndex


            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SPEED_PICKUP_TEETH_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_SPEED_PICKUP_TEETH_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' Under-speed stores an enable, a threshold and a delay. Over-speed stores a
            ' threshold, a delay and a second limit, with no enable row of its own.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_UNDERSPEED_SHUTDOWN_8BIT_ADDR, 0) = frmEngine.chUSShut.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_UNDERSPEED_SHUTDOWN_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_UNDERSPEED_SHUTDOWN_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_UNDERSPEED_SHUTDOWN_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_UNDERSPEED_SHUTDOWN_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_OVERSPEED_THRESHOLD_15_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_OVERSPEED_THRESHOLD_15_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERSPEED_SHUTDOWN_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVERSPEED_SHUTDOWN_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVER_SPEED_LIMIT2_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_OVER_SPEED_LIMIT2_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' The low and high battery monitors each store an action position, a scaled threshold
            ' and a scaled delay. With a coefficient of 10, 11.5 is stored as 115.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOW_BATTERY_VOLTAGE_ACTION_8BIT_ADDR, 0) = frmEngine.cbLowBatAction.SelectedIndex

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOW_BATTERY_VOLTAGE_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOW_BATTERY_VOLTAGE_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOW_BATTERY_VOLTAGE_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_LOW_BATTERY_VOLTAGE_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_HIGH_BATTERY_VOLTAGE_ACTION_8BIT_ADDR, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_HIGH_BATTERY_VOLTAGE_THRESHOLD_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_HIGH_BATTERY_VOLTAGE_THRESHOLD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_HIGH_BATTERY_VOLTAGE_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_HIGH_BATTERY_VOLTAGE_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' Charging and oil pressure monitoring use the same action, threshold and delay
            ' triple.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CHARGING_OIL_PRESS_ACTION_8BIT_ADDR, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CHARGING_OIL_PRESS_MON_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CHARGING_OIL_PRESS_MON_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CHARGING_OIL_PRESS_MON_DELAY_16BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CHARGING_OIL_PRESS_MON_DELAY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' Preheat time and temperature level are scaled, with a CheckState between them that
            ' enables the temperature condition.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PREHEAT_TIME_8BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PREHEAT_TIME_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PREHEAT_TEMP_ENABLE_8BIT_ADDR, 0) = frmEngine.chPHTempEn.CheckState
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PREHEAT_TEMPLEVEL_8BIT_ADDR, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PREHEAT_TEMPLEVEL_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            '*****************End Of Ennine Menu**************************
            'Maintenance Menu
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_MAINTENANCE_ACTION_8BIT_ADDR, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' Maintenance hours are scaled by their coefficient, and the action before them is a
            ' list position.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_MAINTENANCE_HOURS_16BIT_ADDR, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_MAINTENANCE_HOURS_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            'Service due date

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_TBM_DATE_8BIT_ADDR, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_TBM_DATE_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' The service due date is split into three rows, day, month and year, each multiplied
            ' by its own coefficient. With a coefficient of 1, day 7 and month 3 store 7 and 3,
            ' and the four-digit year is stored whole within 0 to 65535.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_TBM_MONTH_8BIT_ADDR, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_TBM_MONTH_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_TBM_YEAR_8BIT_ADDR, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_TBM_YEAR_8BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            ' The governor actuator application and polarity are list positions, and the actuator
            ' speed is scaled.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GOVERNOR_ACTUATOR_8BIT_ADDR, 0) = frmGovernor.cbGovActApp.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ACTUATOR_SPEED_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ACTUATOR_SPEED_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ACTUATOR_POLARITY_8BIT_ADDR, 0) = frmGovernor.cbActDir1.SelectedIndex

            ' The governing mode is a list position. The eco settings that follow are each scaled
            ' by their own row's coefficient.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GOVERNING_MODE_8BIT_ADDR, 0) = frmGovernor.cbGoverningModepGen1.SelectedIndex
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RPM_RECOVERY_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RPM_RECOVERY_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_LOW_VOLTAGE_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_LOW_VOLTAGE_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_LOW_LOAD_ENTRY_LEVEL_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_LOW_LOAD_ENTRY_LEVEL_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_LOW_LOAD_EXIT_LEVEL_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_LOW_LOAD_EXIT_LEVEL_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RECOVERY_TIME_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEcoRecovTime.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RECOVERY_TIME_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_LOW_SAT_VOLTAGE_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_LOW_SAT_VOLTAGE_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RAMP_UP_RATE_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEcoStepUpRate.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RAMP_UP_RATE_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RAMP_DOWN_RATE_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEcoStepDownRate.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RAMP_DOWN_RATE_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            'Array Parameter
            For Par_index As Integer = 0 To 10
                ' The RPM/load curve has eleven points, indices 0 to 10, one more than the sensor
                ' curves. X is parsed as Double and scaled by the coefficient of the first X row,
                ' shared by all points.
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RPM_FREQ_X1_16BIT_ADDR + (Par_index * 2), 0) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoadx(Par_index).Text) * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RPM_FREQ_X1_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
                ' Y rows are two apart like X rows, so point i sits at E_ECO_RPM_FREQ_Y1 + 2i.
                ' Every Y uses the first Y row's coefficient.
                Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RPM_FREQ_Y1_16BIT_ADDR + (Par_index * 2), 0) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoady(Par_index).Text) * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ECO_RPM_FREQ_Y1_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Next

            ' The generator speed selection uses GetIntegerFromString on the item text, with its
            ' own constant argument, as the input and output sources do.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GENERATOR_SELECTION1_8BIT_ADDR, 0) = MyFunctions.GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DROOP_PERCENTAGE1_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_DROOP_PERCENTAGE1_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GENERATOR_SET_SPEED_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GENERATOR_SET_SPEED_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            ' The generator PID gains go through Convert.ToUInt16, so a negative gain throws and
            ' returns False. A fractional gain survives only as far as the coefficient scales it:
            ' 0.25 with a coefficient of 100 is stored as 25, but with a coefficient of 1 it is
            ' stored as 0.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PID_KP_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PID_KP_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PID_KI_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PID_KI_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PID_KD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PID_KD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GENERATOR_DITHER_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GENERATOR_DITHER_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GENERATOR_GS_TRIGGER_ADDRESS_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GENERATOR_GS_TRIGGER_ADDRESS_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GENERATOR_LOAD_FACTOR_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GENERATOR_LOAD_FACTOR_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GENERATOR_UNLOAD_FACTOR_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GENERATOR_UNLOAD_FACTOR_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            ' The engine set speed and PID gains repeat the generator block, using frmGovernor's
            ' engine controls and their own rows.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_SET_SPEED_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_SET_SPEED_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GOV_KP_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GOV_KP_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GOV_KI_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GOV_KI_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GOV_KD_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GOV_KD_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_DITHER_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_DITHER_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_GS_TRIGGER_ADDRESS_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_GS_TRIGGER_ADDRESS_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_LOAD_FACTOR_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_LOAD_FACTOR_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_UNLOAD_FACTOR_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_ENGINE_UNLOAD_FACTOR_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))

            ' Crank boost, initial low-speed delay and speed, PID trigger speed, ramp-up time and
            ' run steps are each scaled by their own coefficient.
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CRANK_BOOST_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_CRANK_BOOST_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INIT_LOW_SPEED_DELAY_8_10BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_INIT_LOW_SPEED_DELAY_8_10BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GOVERNOR_LOW_SPD_12BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_GOVERNOR_LOW_SPD_12BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PID_TRIGGER_SPEED_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_PID_TRIGGER_SPEED_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RAMP_UP_TIME_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RAMP_UP_TIME_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))
            Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RUN_STEP_16BIT_ADDR, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC2X_R1(Param_array_GC2X_Addr.E_RUN_STEP_16BIT_ADDR, Param_array_GC2X_Addr.GC2X_COEFFICIENT_ADDR))


            'Auxiliary input names
            ReDim Aux_Inputs_Strings(21)
            ' The ReDim above discards any earlier names, and this loop fills slots 0 to 20 with
            ' twenty spaces each.
            For Str_index As Integer = 0 To 20
                ' The padding length of 20 sets the field width, and through Length / 2 it also
                ' sets the insert position computed below.
                Aux_Inputs_Strings(Str_index) = "                    "
            Next

            'Digital_Input_I_Name
            TempInt = Aux_Inputs_Strings(0).Length / 2
            ' Length / 2 is 20 / 2 = 10, and 10 - 10 = 0, so each name is written starting at
            ' position 0. The names are left-aligned, not centred.
            TempInt = 10 - TempInt
            ' Removing as many spaces as the name has characters, before inserting the name, keeps
            ' the field at 20 characters: a 4-character name leaves 16 trailing spaces. A name
            ' longer than 20 characters makes Remove throw ArgumentOutOfRangeException, and the
            ' Catch returns False. An empty name leaves the 20 spaces untouched.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).Remove(TempInt, DigitalInputs.tbDIAName.Text.Length)
            ' Insert puts the name's text into the gap that Remove just opened, so the result is
            ' the name followed by spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).Insert(TempInt, DigitalInputs.tbDIAName.Text)

            'Digital_Input_II_Name
            TempInt = Aux_Inputs_Strings(1).Length / 2
            TempInt = 10 - TempInt
            ' Slot 1 holds input B's name. Slots 0 to 8 follow the DigitalInputs controls A to E
            ' and 2F to 2I, in that order.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).Remove(TempInt, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).Insert(TempInt, DigitalInputs.tbDIBName.Text)

            'Digital_Input_III_Name
            TempInt = Aux_Inputs_Strings(2).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).Remove(TempInt, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).Insert(TempInt, DigitalInputs.tbDICName.Text)

            'Digital_Input_IIII_Name
            TempInt = Aux_Inputs_Strings(3).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).Remove(TempInt, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).Insert(TempInt, DigitalInputs.tbDIDName.Text)

            'Digital_Input_IIIII_Name
            TempInt = Aux_Inputs_Strings(4).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).Remove(TempInt, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).Insert(TempInt, DigitalInputs.tbDIEName.Text)
            'Digital_Input_F_Name

            TempInt = Aux_Inputs_Strings(5).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).Remove(TempInt, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).Insert(TempInt, DigitalInputs.tbDI2FName.Text)
            'Digital_Input_G_Name
            TempInt = Aux_Inputs_Strings(6).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).Remove(TempInt, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).Insert(TempInt, DigitalInputs.tbDI2GName.Text)
            'Digital_Input_H_Name
            TempInt = Aux_Inputs_Strings(7).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).Remove(TempInt, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).Insert(TempInt, DigitalInputs.tbDI2HName.Text)
            'Digital_Input_I_Name
            TempInt = Aux_Inputs_Strings(8).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).Remove(TempInt, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).Insert(TempInt, DigitalInputs.tbDI2IName.Text)

            'LOP_resistive_Name
            TempInt = Aux_Inputs_Strings(9).Length / 2
            TempInt = 10 - TempInt
            ' Slot 9 is filled from InputSensorCalib.tbDIFName and slot 10 from tbDIHName. Each
            ' name's place is set by the slot number used, not by the heading text above it.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).Remove(TempInt, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).Insert(TempInt, InputSensorCalib.tbDIFName.Text)

            'ETI_Resistive_Name
            TempInt = Aux_Inputs_Strings(10).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).Remove(TempInt, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).Insert(TempInt, InputSensorCalib.tbDIHName.Text)

            'ETI_Temperature_Name
            TempInt = Aux_Inputs_Strings(11).Length / 2
            TempInt = 10 - TempInt
            ' Slots 11 to 15 hold the engine temperature, DIM, DIN, DIO and S4 digital input
            ' names, all taken from InputSensorCalib.
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).Remove(TempInt, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).Insert(TempInt, InputSensorCalib.tbEngTempDIName.Text)

            'DIM_Name
            TempInt = Aux_Inputs_Strings(12).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).Remove(TempInt, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).Insert(TempInt, InputSensorCalib.tbDIMName.Text)


            'DIN_Name
            TempInt = Aux_Inputs_Strings(13).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).Remove(TempInt, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).Insert(TempInt, InputSensorCalib.tbDINName.Text)


            'DIO_Name
            TempInt = Aux_Inputs_Strings(14).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).Remove(TempInt, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).Insert(TempInt, InputSensorCalib.tbDIOName.Text)


            'S4 Digital Input Name
            TempInt = Aux_Inputs_Strings(15).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).Remove(TempInt, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).Insert(TempInt, InputSensorCalib.tbS4DigitalInputName.Text)

            'S1 Auxiliary Name
            TempInt = Aux_Inputs_Strings(16).Length / 2
            TempInt = 10 - TempInt
            ' Slots 16 to 19 carry the S1 to S4 auxiliary names, with the same 20-character,
            ' left-aligned layout.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).Remove(TempInt, InputSensorCalib.tbS1AuxiliaryName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).Insert(TempInt, InputSensorCalib.tbS1AuxiliaryName.Text)

            'S2 Auxiliary Name
            TempInt = Aux_Inputs_Strings(17).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).Remove(TempInt, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).Insert(TempInt, InputSensorCalib.tbS2AuxName.Text)


            'S3 Auxiliary Name
            TempInt = Aux_Inputs_Strings(18).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).Remove(TempInt, InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).Insert(TempInt, InputSensorCalib.tbS3AuxSensorAlarmName.Text)

            'S4 Auxiliary Name
            TempInt = Aux_Inputs_Strings(19).Length / 2
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).Remove(TempInt, InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).Insert(TempInt, InputSensorCalib.tbS4AuxSensorAlarmName.Text)

            'Profile ID
            TempInt = Aux_Inputs_Strings(20).Length / 2
            TempInt = 10 - TempInt
            ' Slot 20 carries the profile ID from frmModule, padded to 20 characters in the same
            ' way as the input names.
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).Remove(TempInt, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).Insert(TempInt, frmModule.tbProfileId.Text)
            ' True is returned only after the last name is placed, which means every assignment
            ' above ran without an exception.
            Return True
        Catch
            ' Any exception, whatever its kind, ends here with False. The exception itself is
            ' discarded, so callers cannot tell which setting failed.
            Return False
        End Try

    End Function


End Module
