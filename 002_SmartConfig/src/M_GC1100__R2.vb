' Gathers every setting from the configuration forms (module, digital inputs, sensor calibration,
' outputs, timers, generator, mains, engine, maintenance and governor) into the shared
' two-dimensional Parameter_array_1_82, then rebuilds the auxiliary input name strings.
' FinaliseConfiguration_1_82 first fills the column indexed by temp one row at a time. List
' choices become codes through GetIntegerFromString, check boxes become their CheckState number,
' and numeric fields become integers scaled by an entry in the IncDec column. Only after every row
' is filled are rows 0 to 286 copied into the WriteVal column, and then Aux_Inputs_Strings is
' rebuilt from nine name text boxes. Any exception ends the function with False and undoes
' nothing; success returns True.
Partial Module M_GC1100__R2
    ''' <summary>
    ''' Returns True only when every control was read and converted. On False, the temp column may
    ''' be partly refreshed. WriteVal is unchanged if the failure happened before the copy loop, but
    ''' already refreshed if it happened while the name strings were being built.
    ''' </summary>
    Public Function FinaliseConfiguration_1_82() As Boolean
        ' A single Try covers the whole body, so the first failure stops every later step. Typical
        ' causes are a combo box with nothing selected (SelectedItem is Nothing, so ToString
        ' throws), a scaled value outside 0 to 65535 reaching Convert.ToUInt16, and text that
        ' Integer.Parse or Double.Parse cannot read.
        Try
            ' Loop counter shared by the copy loop and the string reset loop. UInt16 is wide
            ' enough for the highest row index, 286.
            Dim temp3 As UInt16

            ' These four locals hold the two schedulers' start times and durations, packed as
            ' hours times 100 plus minutes before they are stored.
            Dim duration1 As Integer = 0
            Dim stime1 As Integer = 0
            Dim duration2 As Integer = 0
            Dim stime2 As Integer = 0


            ' The profile revision row is set to 1 on every call, whatever the forms contain.
            Parameter_array_1_82(fn_PROFILEREVISION, temp) = 1

            '*********************************************
            '         DISPLAY CONFIGURATION VALUES
            '*********************************************


            Parameter_array_1_82(Fn_POWER_ON_MODE, temp) = GetIntegerFromString(frmModule.cbPowerOnMode.SelectedItem.ToString, strPowerOnMode)
            ' CheckState is a standard enum, so a check box stores 0 when unchecked, 1 when
            ' checked and 2 when indeterminate. Every CheckState line below follows this same
            ' mapping.
            Parameter_array_1_82(Fn_POWER_ON_LAMP_TEST, temp) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_1_82(Fn_DEEPSLEEP_EN, temp) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_1_82(Fn_HISTOGRAM_EN, temp) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            ' Contrast is stored through a signed conversion and is not multiplied by an IncDec
            ' factor. The Decimal value from the up-down control is rounded to a whole number and
            ' stored as-is.
            Parameter_array_1_82(Fn_CONTRAST, temp) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_1_82(Fn_POWER_SAVE_MODE, temp) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_1_82(Fn_COMM_MODE, temp) = GetIntegerFromString(frmModule.cbCommMode.SelectedItem.ToString, strCommMode)
            ' Val reads only the leading numeric part of the text, so "12" gives 12, "7x" gives 7
            ' and an empty box gives 0. CInt then rounds the result to an integer, so this line
            ' does not throw on malformed text.
            Parameter_array_1_82(Fn_MODBUS_SLAVE_ID, temp) = CInt(Val(frmModule.udMBSlave.Text))
            Parameter_array_1_82(Fn_MODUBS_BAUDRATE, temp) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, strMBBaudrate)
            Parameter_array_1_82(Fn_MODUBS_PARITY, temp) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, strParityBit)
            ' Scheduler 1 is written as a group: enable flag, occurrence, date, start time,
            ' duration and load-start flag. Scheduler 2 below repeats the same steps with its own
            ' controls and rows.
            Parameter_array_1_82(Fn_SCHEDULER_ENABLE_1, temp) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            Parameter_array_1_82(Fn_SCHEDULER_OCCUR_SELT_1, temp) = GetIntegerFromString(frmModule.cbShedOccur1.SelectedItem.ToString, strScheduleOccur)
            ' This test reads the occurrence code stored on the line just above, so that line must
            ' come first. The same date row then holds one of two meanings: the weekday code from
            ' strWeekDay when the occurrence equals Schedulerweek, otherwise the day-of-month
            ' number from the up-down control.
            If (Parameter_array_1_82(Fn_SCHEDULER_OCCUR_SELT_1, temp)) = Schedulerweek Then
                Parameter_array_1_82(Fn_SCHEDULER_DATE_1, temp) = GetIntegerFromString(frmModule.cbSchedulerWeekDay1.SelectedItem.ToString, strWeekDay)
            Else
                Parameter_array_1_82(Fn_SCHEDULER_DATE_1, temp) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If



            ' The start time is packed as HHMM, so 14:35 gives 14 * 100 + 35 = 1435. Any time of
            ' day falls between 0 and 2359, which fits the UInt16 store two lines below.
            stime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration is packed the same way: 2 hours 30 minutes gives 2 * 100 + 30 = 230.
            ' CInt rounds the Decimal sum. A total above 65535, for example 656 hours giving
            ' 65600, makes Convert.ToUInt16 throw when the value is stored, and the function then
            ' returns False.
            duration1 = CInt(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)
            Parameter_array_1_82(Fn_SCHEDULER_STARTTIME_1, temp) = Convert.ToUInt16(stime1)
            Parameter_array_1_82(Fn_SCHEDULER_DURATION_1, temp) = Convert.ToUInt16(duration1)
            Parameter_array_1_82(Fn_SCHEDULER_LOADSTART_1, temp) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            ' Scheduler 2 mirrors scheduler 1 field for field. It uses its own controls but the
            ' same lookup lists, strScheduleOccur and strWeekDay.
            Parameter_array_1_82(Fn_SCHEDULER_ENABLE_2, temp) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_1_82(Fn_SCHEDULER_OCCUR_SELT_2, temp) = GetIntegerFromString(frmModule.cbShedOccur2.SelectedItem.ToString, strScheduleOccur)


            ' As with scheduler 1, the occurrence code stored just above decides whether the date
            ' row gets a weekday code or a day-of-month number.
            If (Parameter_array_1_82(Fn_SCHEDULER_OCCUR_SELT_2, temp)) = Schedulerweek Then
                Parameter_array_1_82(Fn_SCHEDULER_DATE_2, temp) = GetIntegerFromString(frmModule.cbSchedulerWeekDay2.SelectedItem.ToString, strWeekDay)
            Else
                Parameter_array_1_82(Fn_SCHEDULER_DATE_2, temp) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' Uses the same HHMM packing as scheduler 1: 06:05 gives 605.
            stime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            duration2 = CInt(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)
            Parameter_array_1_82(Fn_SCHEDULER_STARTTIME_2, temp) = Convert.ToUInt16(stime2)
            Parameter_array_1_82(Fn_SCHEDULER_DURATION_2, temp) = Convert.ToUInt16(duration2)
            Parameter_array_1_82(Fn_SCHEDULER_LOADSTART_2, temp) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)


            'TestMode is not a tunable parameter as per Aug 7 2013 approved list of configurable parameters

            Parameter_array_1_82(Fn_DIA_SOURCE, temp) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, strDigycomSource)
            ' Each digital input fills five rows in a fixed order: source, polarity, failure
            ' action, activation and delay. The first four are list codes; only the delay is a
            ' scaled number.
            Parameter_array_1_82(Fn_DIA_POLARITY, temp) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, strPolarity)
            Parameter_array_1_82(Fn_DIA_INPUT_FAILURE_ACTION, temp) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_DIA_INPUT_ACTIVATION, temp) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, strActivation)
            ' The delay is the up-down value multiplied by the IncDec entry of the same row, which
            ' turns a fractional setting into a whole number. For example, 2.5 with a factor of 10
            ' stores 25. Convert.ToUInt16 rounds any remaining fraction to the nearest whole
            ' number, with exact halves going to the even neighbour, so 2.5 becomes 2. A negative
            ' or too-large product throws.
            Parameter_array_1_82(Fn_DIA_INPUT_DELAY, temp) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_1_82(Fn_DIA_INPUT_DELAY, IncDec))

            ' Inputs B to E repeat input A's five-row pattern. Only the controls on DigitalInputs
            ' and the Fn_ row constants change.
            Parameter_array_1_82(Fn_DIB_SOURCE, temp) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, strDigycomSource)
            Parameter_array_1_82(Fn_DIB_POLARITY, temp) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, strPolarity)
            Parameter_array_1_82(Fn_DIB_INPUT_FAILURE_ACTION, temp) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_DIB_INPUT_ACTIVATION, temp) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, strActivation)
            Parameter_array_1_82(Fn_DIB_INPUT_DELAY, temp) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_1_82(Fn_DIB_INPUT_DELAY, IncDec))

            Parameter_array_1_82(Fn_DIC_SOURCE, temp) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, strDigycomSource)
            Parameter_array_1_82(Fn_DIC_POLARITY, temp) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, strPolarity)
            Parameter_array_1_82(Fn_DIC_INPUT_FAILURE_ACTION, temp) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_DIC_INPUT_ACTIVATION, temp) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, strActivation)
            Parameter_array_1_82(Fn_DIC_INPUT_DELAY, temp) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_1_82(Fn_DIC_INPUT_DELAY, IncDec))

            Parameter_array_1_82(Fn_DID_SOURCE, temp) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, strDigycomSource)
            Parameter_array_1_82(Fn_DID_POLARITY, temp) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, strPolarity)
            Parameter_array_1_82(Fn_DID_INPUT_FAILURE_ACTION, temp) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_DID_INPUT_ACTIVATION, temp) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, strActivation)
            Parameter_array_1_82(Fn_DID_INPUT_DELAY, temp) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_1_82(Fn_DID_INPUT_DELAY, IncDec))

            Parameter_array_1_82(Fn_DIE_SOURCE, temp) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, strDigycomSource)
            Parameter_array_1_82(Fn_DIE_POLARITY, temp) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, strPolarity)
            Parameter_array_1_82(Fn_DIE_INPUT_FAILURE_ACTION, temp) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_DIE_INPUT_ACTIVATION, temp) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, strActivation)
            Parameter_array_1_82(Fn_DIE_INPUT_DELAY, temp) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_1_82(Fn_DIE_INPUT_DELAY, IncDec))


            Parameter_array_1_82(Fn_DIFUNC, temp) = GetIntegerFromString(InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString, 70)

            Parameter_array_1_82(Fn_DIGFUNC, temp) = GetIntegerFromString(InputSensorCalib.cbAnalogFLSSource.SelectedItem.ToString, 71)

            Parameter_array_1_82(Fn_AIFUNC, temp) = GetIntegerFromString(InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString, 72)

            ' The engine-temperature digital function uses the same five fields as the digital
            ' inputs, but reads them from InputSensorCalib.
            Parameter_array_1_82(Fn_DIHFUNC_SOURCE, temp) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, strDigycomSource)
            Parameter_array_1_82(Fn_DIHFUNC_POLARITY, temp) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIPolarity.SelectedItem.ToString, strPolarity)
            Parameter_array_1_82(Fn_DIHFUNC_ACTION, temp) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIAction.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_DIHFUNC_ACTIVATION, temp) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIActivation.SelectedItem.ToString, strActivation)
            Parameter_array_1_82(Fn_DIHFUNC_DELAY, temp) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_1_82(Fn_DIHFUNC_DELAY, IncDec))


            ' The Fn_DIJFUNC rows are filled from the controls named DIH on InputSensorCalib. Keep
            ' this pairing if either side is renamed.
            Parameter_array_1_82(Fn_DIJFUNC_SOURCE, temp) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, strDigycomSource)
            Parameter_array_1_82(Fn_DIJFUNC_POLARITY, temp) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, strPolarity)

            Parameter_array_1_82(Fn_DIJFUNC_ACTION, temp) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_DIJFUNC_ACTIVATION, temp) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, strActivation)
            Parameter_array_1_82(Fn_DIJFUNC_DELAY, temp) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_82(Fn_DIJFUNC_DELAY, IncDec))

            ' The resistive oil-pressure input as a digital function follows the same source,
            ' polarity, action, activation and delay layout.
            Parameter_array_1_82(Fn_LOP_RES_DIFUNC_SOURCE, temp) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, strDigycomSource)
            Parameter_array_1_82(Fn_LOP_RES_DIFUNC_POLARITY, temp) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem.ToString, strPolarity)
            Parameter_array_1_82(Fn_LOP_RES_DIFUNC_ACTION, temp) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIAction.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_LOP_RES_DIFUNC_ACTIVATION, temp) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem.ToString, strActivation)
            Parameter_array_1_82(Fn_LOP_RES_DIFUNC_DELAY, temp) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_1_82(Fn_LOP_RES_DIFUNC_DELAY, IncDec))

            ' The shutdown action comes from the strAlarm_action list. The threshold on the next
            ' line is scaled by its own row's IncDec entry.
            Parameter_array_1_82(Fn_ENG_TEMP_SHUTDOWN_ACTION, temp) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_ENG_TEMP_SHUTDOWN_THRESHOLD, temp) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * Parameter_array_1_82(Fn_ENG_TEMP_SHUTDOWN_THRESHOLD, IncDec))

            ' Each sensor block below pairs an enable check box with a scaled threshold, stored in
            ' alternating rows.
            Parameter_array_1_82(Fn_SENSOR_HWT_FALL_ALRM, temp) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            Parameter_array_1_82(Fn_FLS_SHUT_EN, temp) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' The fuel shutdown, notification and theft thresholds are each scaled by their own
            ' row's IncDec value before the UInt16 conversion, so each must be non-negative and
            ' fit in 16 bits after scaling.
            Parameter_array_1_82(Fn_FUEL_SHUTDOWN_THRESH, temp) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_1_82(Fn_FUEL_SHUTDOWN_THRESH, IncDec))
            Parameter_array_1_82(Fn_FLS_WARN_EN, temp) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_1_82(Fn_FUEL_NOTIFICATION_THRESH, temp) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_1_82(Fn_FUEL_NOTIFICATION_THRESH, IncDec))
            Parameter_array_1_82(Fn_FUEL_THEFT_EN, temp) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_1_82(Fn_FUEL_THEFT_THRESH, temp) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_82(Fn_FUEL_THEFT_THRESH, IncDec))
            Parameter_array_1_82(Fn_FUEL_CKT_OPEN_EN, temp) = Convert.ToUInt16(InputSensorCalib.chFuelCktOpenAlarm.CheckState)

            ' The oil-pressure shutdown and warning pairs follow the same enable-then-threshold
            ' layout as the fuel rows above.
            Parameter_array_1_82(Fn_LOP_SHUT_EN, temp) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_1_82(Fn_LOP_SHUTDOWN_TH, temp) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_1_82(Fn_LOP_SHUTDOWN_TH, IncDec))
            Parameter_array_1_82(Fn_LOP_WARN_EN, temp) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_1_82(Fn_LOP_WARNANING_TH, temp) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_1_82(Fn_LOP_WARNANING_TH, IncDec))
            Parameter_array_1_82(Fn_LOP_RES_OIL_LEVEL_EN, temp) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)


            ' Writes three ten-point sensor curves, using Index 0 to 9 to pick each text box from
            ' the tbLOPx/tbLOPy, tbETx/tbETy and tbFLSx/tbFLSy arrays. Rows within one axis are
            ' spaced two apart, so Index 2 writes Fn_DIG_LOP_X1 + 4 and Fn_DIG_LOP_Y1 + 4.
            For Index As Integer = 0 To 9
                ' X values go through Integer.Parse, so the text must be a whole number. An entry
                ' like "3.5" or an empty box throws, and the function returns False. The curve's
                ' remaining points stay unwritten.
                Parameter_array_1_82(Fn_DIG_LOP_X1 + Index * 2, temp) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(Index).Text))
                ' Every Y point of a curve is scaled by the IncDec entry of the curve's first Y
                ' row, not by its own row. For example, "1.5" with a factor of 10 stores 15.
                Parameter_array_1_82(Fn_DIG_LOP_Y1 + Index * 2, temp) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(Index).Text) * Parameter_array_1_82(Fn_DIG_LOP_Y1, IncDec))

                Parameter_array_1_82(Fn_DIF_ENG_COOLANT_TEMP_X1 + Index * 2, temp) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(Index).Text))
                ' Coolant-temperature Y values use a signed 16-bit conversion, so a negative entry
                ' such as -5 (with a factor of 1) converts. The oil-pressure and fuel-level Y
                ' values use UInt16, where the same entry would throw.
                Parameter_array_1_82(Fn_DIF_ENG_COOLANT_TEMP_Y1 + Index * 2, temp) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(Index).Text) * Parameter_array_1_82(Fn_DIF_ENG_COOLANT_TEMP_Y1, IncDec))

                Parameter_array_1_82(Fn_AIF_FUEL_LEVEL_X1 + Index * 2, temp) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(Index).Text))
                ' Fuel-level Y values are converted the same way as the oil-pressure Y values:
                ' parsed as Double, multiplied by the first Y row's factor, then converted to
                ' UInt16.
                Parameter_array_1_82(Fn_AIF_FUEL_LEVEL_Y1 + Index * 2, temp) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(Index).Text) * Parameter_array_1_82(Fn_AIF_FUEL_LEVEL_Y1, IncDec))
            Next
            '*********************************************
            '         DIGITAL OUTPUTS CONFIGURATION VALUES
            '*********************************************
            Parameter_array_1_82(Fn_DOA_SRC_4, temp) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, strNewVirtOutputSources)

            ' Output polarity is decoded with the strPolarity2 list, not the strPolarity list used
            ' by the digital inputs. The output sources all use strNewVirtOutputSources.
            Parameter_array_1_82(Fn_DOA_POLARITY, temp) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, strPolarity2)

            ' Outputs B to F repeat output A's source-and-polarity pair. The number at the end of
            ' each source constant's name is part of the name only and is not used in the
            ' calculation.
            Parameter_array_1_82(Fn_DOB_SRC_5, temp) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, strNewVirtOutputSources)

            Parameter_array_1_82(Fn_DOB_POLARITY, temp) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, strPolarity2)

            Parameter_array_1_82(Fn_DOC_SRC_7, temp) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, strNewVirtOutputSources)

            Parameter_array_1_82(Fn_DOC_POLARITY, temp) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, strPolarity2)

            Parameter_array_1_82(Fn_DOD_SRC_8, temp) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, strNewVirtOutputSources)

            Parameter_array_1_82(Fn_DOD_POLARITY, temp) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, strPolarity2)

            Parameter_array_1_82(Fn_DOE_SRC_9, temp) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, strNewVirtOutputSources)

            Parameter_array_1_82(Fn_DOE_POLARITY, temp) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, strPolarity2)

            Parameter_array_1_82(Fn_DOF_SRC_10, temp) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, strNewVirtOutputSources)

            Parameter_array_1_82(Fn_DOF_POLARITY, temp) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, strPolarity2)

            '*********************************************
            '       TIMER CONFIGURATION VALUES
            '*********************************************
            Parameter_array_1_82(Fn_CRANKTIME, temp) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_1_82(Fn_CRANKTIME, IncDec))
            ' Every timer row follows the same rule: the up-down value times the row's own IncDec
            ' entry, rounded into UInt16. A product above 65535 throws and ends the function with
            ' False.
            Parameter_array_1_82(Fn_CRANKREST, temp) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_1_82(Fn_CRANKREST, IncDec))
            Parameter_array_1_82(Fn_START_DELAY, temp) = Convert.ToUInt16(frmTimers.udStartDelay.Value * Parameter_array_1_82(Fn_START_DELAY, IncDec))
            Parameter_array_1_82(Fn_MON_ON, temp) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_1_82(Fn_MON_ON, IncDec))
            Parameter_array_1_82(Fn_MAINS_TRANS, temp) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_1_82(Fn_MAINS_TRANS, IncDec))
            Parameter_array_1_82(Fn_GEN_TRANS, temp) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_1_82(Fn_GEN_TRANS, IncDec))
            Parameter_array_1_82(Fn_WARM_UP_DELAY, temp) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_1_82(Fn_WARM_UP_DELAY, IncDec))
            Parameter_array_1_82(Fn_RETURN_DELAY, temp) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_1_82(Fn_RETURN_DELAY, IncDec))
            Parameter_array_1_82(Fn_COOLTIME, temp) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_1_82(Fn_COOLTIME, IncDec))
            Parameter_array_1_82(Fn_FAIL_STOP_DELAY, temp) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_1_82(Fn_FAIL_STOP_DELAY, IncDec))
            Parameter_array_1_82(Fn_STOP_SOL_TIME, temp) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_1_82(Fn_STOP_SOL_TIME, IncDec))
            Parameter_array_1_82(Fn_DO_TRANS_TIME, temp) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_1_82(Fn_DO_TRANS_TIME, IncDec))
            Parameter_array_1_82(Fn_POWERSAVETIME, temp) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_1_82(Fn_POWERSAVETIME, IncDec))
            Parameter_array_1_82(Fn_PAGEDISPLAYTIME, temp) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_1_82(Fn_PAGEDISPLAYTIME, IncDec))
            Parameter_array_1_82(Fn_DEEPSLEEP_TIMEOUT, temp) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_1_82(Fn_DEEPSLEEP_TIMEOUT, IncDec))
            Parameter_array_1_82(Fn_AUDIBLEALARMTIME, temp) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_1_82(Fn_AUDIBLEALARMTIME, IncDec))

            '******************************************
            '       GENERATOR CONFIGURATION VALUES
            ' *****************************************
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' The alternator-fit row changes only when exactly one of the two radio buttons is
                ' checked. If both or neither are checked, neither branch runs and the row keeps
                ' the value it held before this call.
                Parameter_array_1_82(Fn_Alterante_Fit, temp) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_1_82(Fn_Alterante_Fit, temp) = 0

            End If
            ' The selected pole count is converted as halved minus one: 2 poles stores 0, 4 poles
            ' stores 1 and 6 poles stores 2. VB's / operator yields a Double here. A list item
            ' that is not a number makes Convert.ToUInt16 throw.
            Parameter_array_1_82(Fn_NO_OF_ENG_POLES, temp) = ((Convert.ToUInt16(frmGenerator.cbPoles.SelectedItem.ToString()) / 2) - 1)
            ' The generator AC system code comes from the strACSystem list. The mains AC system
            ' below uses the same list.
            Parameter_array_1_82(Fn_AC_SYS, temp) = GetIntegerFromString(frmGenerator.cbACSys.SelectedItem.ToString, strACSystem)
            Parameter_array_1_82(Fn_GEN_NOMINAL_VOLT, temp) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_1_82(Fn_GEN_NOMINAL_VOLT, IncDec))
            Parameter_array_1_82(Fn_GEN_NOMINAL_FREQ, temp) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_1_82(Fn_GEN_NOMINAL_FREQ, IncDec))
            ' The phase-rotation detection flag and its action, chosen from strAlarm_action, are
            ' stored in separate rows.
            Parameter_array_1_82(Fn_GEN_PHASEROTDETECT, temp) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_1_82(Fn_GEN_PHASEROTACTION, temp) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_GEN_BREAKER_CLOSE, temp) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            ' The under-voltage, over-voltage, under-frequency and over-frequency groups each
            ' store a shutdown enable and threshold followed by a warning enable and threshold.
            Parameter_array_1_82(Fn_GEN_UV_SHUT_EN, temp) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_1_82(Fn_GEN_UV_SHUT_TH, temp) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_1_82(Fn_GEN_UV_SHUT_TH, IncDec))
            Parameter_array_1_82(Fn_GEN_UV_WARN_EN, temp) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_1_82(Fn_GEN_UV_WARN_TH, temp) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_1_82(Fn_GEN_UV_SHUT_TH, IncDec))

            Parameter_array_1_82(Fn_GEN_OV_SHUT_EN, temp) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_1_82(Fn_GEN_OV_SHUT_TH, temp) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_1_82(Fn_GEN_OV_SHUT_TH, IncDec))
            Parameter_array_1_82(Fn_GEN_OV_WARN_EN, temp) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_1_82(Fn_GEN_OV_WARN_TH, temp) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_1_82(Fn_GEN_OV_SHUT_TH, IncDec))

            Parameter_array_1_82(Fn_GEN_UF_SHUT_EN, temp) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_1_82(Fn_GEN_UF_SHUT_TH, temp) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_1_82(Fn_GEN_UF_SHUT_TH, IncDec))
            Parameter_array_1_82(Fn_GEN_UF_WARN_EN, temp) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_1_82(Fn_GEN_UF_WARN_TH, temp) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_1_82(Fn_GEN_UF_SHUT_TH, IncDec))

            Parameter_array_1_82(Fn_GEN_OF_SHUT_EN, temp) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_1_82(Fn_GEN_OF_SHUT_TH, temp) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_1_82(Fn_GEN_OF_SHUT_TH, IncDec))
            Parameter_array_1_82(Fn_GEN_OF_WARN_EN, temp) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_1_82(Fn_GEN_OF_WARN_TH, temp) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_1_82(Fn_GEN_OF_SHUT_TH, IncDec))

            ' The current-transformer primary, over-current settings, calibration factor, CT
            ' location and generator rating are stored in turn. Each numeric value is scaled by
            ' its own row's IncDec entry.
            Parameter_array_1_82(Fn_GEN_CURR_TRANS_PRIM, temp) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_1_82(Fn_GEN_CURR_TRANS_PRIM, IncDec))
            ' Over-current and overload actions are decoded with the strAction list, not
            ' strAlarm_action.
            Parameter_array_1_82(Fn_GEN_OC_ACT, temp) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, strAction)
            Parameter_array_1_82(Fn_GEN_OC_TH, temp) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_1_82(Fn_GEN_OC_TH, IncDec))
            Parameter_array_1_82(Fn_GEN_OC_DELAY, temp) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_1_82(Fn_GEN_OC_DELAY, IncDec))
            Parameter_array_1_82(Fn_GEN_CT_CALIB_FAC, temp) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_1_82(Fn_GEN_CT_CALIB_FAC, IncDec))
            Parameter_array_1_82(Fn_GEN_CT_LOC, temp) = GetIntegerFromString(frmGenerator.cbCTLocation.SelectedItem.ToString, strCtLocation)
            Parameter_array_1_82(Fn_GEN_RATED, temp) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_1_82(Fn_GEN_RATED, IncDec))

            Parameter_array_1_82(Fn_GEN_OL_ACT, temp) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, strAction)
            Parameter_array_1_82(Fn_GEN_OL_THRES1, temp) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_1_82(Fn_GEN_OL_THRES1, IncDec))
            Parameter_array_1_82(Fn_GEN_OL_DELAY, temp) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_1_82(Fn_GEN_OL_DELAY, IncDec))

            ' This row receives the load-unbalance action code from strAlarm_action. The numeric
            ' unbalance threshold and its delay go into the two Fn_GEN_SYM_UNBAL rows that follow.
            Parameter_array_1_82(Fn_GEN_LOAD_UNBAL_THRES_1, temp) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString, strAlarm_action)

            Parameter_array_1_82(Fn_GEN_SYM_UNBAL_THRESH_1, temp) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_1_82(Fn_GEN_SYM_UNBAL_THRESH_1, IncDec))
            Parameter_array_1_82(Fn_GEN_SYM_UNBAL_DELAY_1, temp) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_1_82(Fn_GEN_SYM_UNBAL_DELAY_1, IncDec))


            ' The external overload trip is stored as an enable flag plus a scaled threshold.
            Parameter_array_1_82(Fn_EXT_OL_FUNC_EN, temp) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_1_82(Fn_EXT_OL_THRES, temp) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_1_82(Fn_EXT_OL_THRES, IncDec))

            '************************************
            '       MAINS SETTING CONFIGURATION VALUES
            ' ***********************************
            Parameter_array_1_82(Fn_MAINS_EN, temp) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The mains AC system is decoded with strACSystem, the same list the generator uses at
            ' Fn_AC_SYS.
            Parameter_array_1_82(Fn_MAIN_SIGN_JUM_1, temp) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, strACSystem)
            ' The mains phase-rotation check flag and its action are stored the same way as the
            ' generator's.
            Parameter_array_1_82(Fn_MAINS_PHASE_ROT_CHECK_EN, temp) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_1_82(Fn_MAINS_PHASE_DET_ACTION, temp) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, strAlarm_action)
            ' Each mains protection group (UV, OV, UF, OF) stores an enable flag, then a trip
            ' value and a return value, each multiplied by an IncDec entry before conversion.
            Parameter_array_1_82(Fn_UV_EN, temp) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_1_82(Fn_UV_TRIP, temp) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_1_82(Fn_UV_RETURN, IncDec))
            Parameter_array_1_82(Fn_UV_RETURN, temp) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_1_82(Fn_UV_TRIP, IncDec))

            Parameter_array_1_82(Fn_OV_EN, temp) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_1_82(Fn_OV_TRIP, temp) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_1_82(Fn_OV_RETURN, IncDec))
            Parameter_array_1_82(Fn_OV_RETURN, temp) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_1_82(Fn_OV_TRIP, IncDec))

            Parameter_array_1_82(Fn_UF_EN, temp) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_1_82(Fn_UF_TRIP, temp) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_1_82(Fn_UF_RETURN, IncDec))
            Parameter_array_1_82(Fn_UF_RETURN, temp) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_1_82(Fn_UF_TRIP, IncDec))

            Parameter_array_1_82(Fn_OF_EN, temp) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_1_82(Fn_OF_TRIP, temp) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_1_82(Fn_OF_RETURN, IncDec))
            Parameter_array_1_82(Fn_OF_RETURN, temp) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_1_82(Fn_OF_TRIP, IncDec))


            '**************************************
            '       ENGINE SETTING CONFIGURATION VALUES
            ' *************************************
            Parameter_array_1_82(Fn_START_ATTEMPTS, temp) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_1_82(Fn_START_ATTEMPTS, IncDec))
            ' The disconnect-on-oil-pressure settings are stored as an enable flag and a scaled
            ' pressure threshold, followed by the pressure-monitor start flags for switch and
            ' sensor.
            Parameter_array_1_82(Fn_DIS_OIL_ENABLE, temp) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_1_82(Fn_DIS_OIL_PRESSURE, temp) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_1_82(Fn_DIS_OIL_PRESSURE, IncDec))
            Parameter_array_1_82(Fn_MON_START_SW, temp) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_1_82(Fn_MON_START_SEN, temp) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_1_82(Fn_DIS_OIL_SWITCH_EN, temp) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_1_82(Fn_PRES_TRANS_TIME, temp) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_1_82(Fn_PRES_TRANS_TIME, IncDec))
            ' The two disconnect thresholds come from the frequency and speed up-down controls,
            ' each scaled by its own row's factor.
            Parameter_array_1_82(Fn_DIS_RPM1, temp) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_1_82(Fn_DIS_RPM1, IncDec))
            Parameter_array_1_82(Fn_DIS_RPM2, temp) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_1_82(Fn_DIS_RPM2, IncDec))
            Parameter_array_1_82(Fn_CHRG_ALT_EN, temp) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_1_82(Fn_CHRG_ALT_VOLT_THRESH, temp) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_1_82(Fn_CHRG_ALT_VOLT_THRESH, IncDec))
            ' The rated engine speed is chosen from a list and stored as the code that
            ' strTachoRatedRpm assigns to it, not as a typed number.
            Parameter_array_1_82(Fn_TACHO_RATED_RPM, temp) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, strTachoRatedRpm)
            ' The flywheel tooth count is scaled like any other numeric field, so the row's IncDec
            ' entry must keep the product within UInt16.
            Parameter_array_1_82(Fn_FLY_WHEEL_TEETH, temp) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_1_82(Fn_FLY_WHEEL_TEETH, IncDec))
            ' The under-speed and over-speed settings store an enable, a threshold and a delay,
            ' each numeric value scaled by its own row.
            Parameter_array_1_82(Fn_US_SHUT_EN, temp) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_1_82(Fn_US_SHUT_TH, temp) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_1_82(Fn_US_SHUT_TH, IncDec))
            Parameter_array_1_82(Fn_US_SHUT_DELAY, temp) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_1_82(Fn_US_SHUT_DELAY, IncDec))
            Parameter_array_1_82(Fn_OS_SHUT_TH, temp) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_1_82(Fn_OS_SHUT_TH, IncDec))
            Parameter_array_1_82(Fn_OS_SHUT_DELAY, temp) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_1_82(Fn_OS_SHUT_DELAY, IncDec))
            Parameter_array_1_82(Fn_OVER_SPD_LIMIT, temp) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_1_82(Fn_OVER_SPD_LIMIT, IncDec))
            ' Low and high battery voltage each store an action from strAlarm_action, a scaled
            ' threshold and a scaled delay.
            Parameter_array_1_82(Fn_LOW_BAT_ACT, temp) = GetIntegerFromString(frmEngine.cbLowBatAction.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_LOW_BAT_VOLT_TH, temp) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_1_82(Fn_LOW_BAT_VOLT_TH, IncDec))
            Parameter_array_1_82(Fn_LOW_BAT_VOLT_DELAY, temp) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_1_82(Fn_LOW_BAT_VOLT_DELAY, IncDec))
            Parameter_array_1_82(Fn_HIGH_BAT_ACT, temp) = GetIntegerFromString(frmEngine.cbHighBatAction.SelectedItem.ToString, strAlarm_action)
            Parameter_array_1_82(Fn_HIGH_BAT_VOLT_TH, temp) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_1_82(Fn_HIGH_BAT_VOLT_TH, IncDec))
            Parameter_array_1_82(Fn_HIGH_BAT_VOLT_DELAY, temp) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_1_82(Fn_HIGH_BAT_VOLT_DELAY, IncDec))

            ' The charging-alternator failure action is decoded with the strWarning_action list,
            ' unlike the battery actions above, which use strAlarm_action.
            Parameter_array_1_82(Fn_CHRG_ALT_ACT, temp) = GetIntegerFromString(frmEngine.cbCAAction.SelectedItem.ToString, strWarning_action)
            Parameter_array_1_82(Fn_CHRG_ALT_FAIL_TH, temp) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_1_82(Fn_CHRG_ALT_FAIL_TH, IncDec))
            Parameter_array_1_82(Fn_CHRG_ALT_FAIL_DELAY, temp) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_1_82(Fn_CHRG_ALT_FAIL_DELAY, IncDec))
            ' The preheat time, the preheat temperature enable and the temperature threshold are
            ' stored in that order.
            Parameter_array_1_82(Fn_PH_TIME, temp) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_1_82(Fn_PH_TIME, IncDec))
            Parameter_array_1_82(Fn_PH_TEMP_EN, temp) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_1_82(Fn_PH_TEMP, temp) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_1_82(Fn_PH_TEMP, IncDec))


            ' The maintenance alarm type comes from strMnanceAlarmType. The maintenance hours
            ' value is scaled by its own row's factor.
            Parameter_array_1_82(Fn_ENG_MNTNCE_ALARM_TYPE, temp) = GetIntegerFromString(frmMaintenance.cbMnanceAction.SelectedItem.ToString, strMnanceAlarmType)
            Parameter_array_1_82(Fn_ENG_MNTNCE_HR, temp) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_1_82(Fn_ENG_MNTNCE_HR, IncDec))

            ' The service due date is split into three rows: day, month and year, all taken from
            ' the same DateTimePicker value. Each part is still multiplied by its row's IncDec
            ' entry, so a factor above 1 on the year row would push a four-digit year past 65535
            ' and throw.
            Parameter_array_1_82(Fn_NEXT_SER_DUE_DATE_DAY, temp) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_1_82(Fn_NEXT_SER_DUE_DATE_DAY, IncDec))

            Parameter_array_1_82(Fn_NEXT_SER_DUE_DATE_MON, temp) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_1_82(Fn_NEXT_SER_DUE_DATE_MON, IncDec))

            Parameter_array_1_82(Fn_NEXT_SER_DUE_DATE_YEAR, temp) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_1_82(Fn_NEXT_SER_DUE_DATE_YEAR, IncDec))

            ' The governor actuator application and actuator 1 settings are stored next. Direction
            ' and set-speed selection are list codes; every other value is scaled.
            Parameter_array_1_82(Fn_ACTUATOR_APPLICATION, temp) = GetIntegerFromString(frmGovernor.cbGovActApp.SelectedItem.ToString, strActuatorApplication)
            Parameter_array_1_82(Fn_ACTUATOR1_STARTUP_TARGET_SPEED, temp) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_1_82(Fn_ACTUATOR1_STARTUP_TARGET_SPEED, IncDec))
            Parameter_array_1_82(Fn_ACTUATOR1_DIRECTION, temp) = GetIntegerFromString(frmGovernor.cbActDir1.SelectedItem.ToString, strActuatorDirection)
            Parameter_array_1_82(Fn_ACTUATOR1_STARTUP_CRANKBOOST, temp) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_1_82(Fn_ACTUATOR1_STARTUP_CRANKBOOST, IncDec))
            Parameter_array_1_82(Fn_ACTUATOR1_ENG_HOLD_TIME, temp) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_1_82(Fn_ACTUATOR1_ENG_HOLD_TIME, IncDec))
            Parameter_array_1_82(Fn_ACTUATOR1_STARTUP_TARGET_SPEED_HOLD, temp) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_1_82(Fn_ACTUATOR1_STARTUP_TARGET_SPEED_HOLD, IncDec))
            Parameter_array_1_82(Fn_ACTUATOR1_PID_EN_SPEED, temp) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_1_82(Fn_ACTUATOR1_PID_EN_SPEED, IncDec))
            Parameter_array_1_82(Fn_ACTUATOR1_ENG_RAMP_UP, temp) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_1_82(Fn_ACTUATOR1_ENG_RAMP_UP, IncDec))
            Parameter_array_1_82(Fn_ACTUATOR1_TARGET_SETSPEED_SEL, temp) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, strActuatorTargetSetSpeedSel)
            Parameter_array_1_82(Fn_ACTUATOR1_DROOP_PERCENT, temp) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_1_82(Fn_ACTUATOR1_DROOP_PERCENT, IncDec))

            Parameter_array_1_82(Fn_GEN_DEFAULT_TARGET_SETSPEED, temp) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_1_82(Fn_GEN_DEFAULT_TARGET_SETSPEED, IncDec))
            ' The PID gains are scaled by IncDec so that fractional gains become integers. For
            ' example, if the row's factor were 100, a Kp of 0.25 would store 25.
            Parameter_array_1_82(Fn_GEN_PID_KP_GAIN, temp) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_1_82(Fn_GEN_PID_KP_GAIN, IncDec))
            Parameter_array_1_82(Fn_GEN_PID_KI_GAIN, temp) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_1_82(Fn_GEN_PID_KI_GAIN, IncDec))
            Parameter_array_1_82(Fn_GEN_PID_KD_GAIN, temp) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_1_82(Fn_GEN_PID_KD_GAIN, IncDec))
            Parameter_array_1_82(Fn_GEN_PID_DITHER, temp) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_1_82(Fn_GEN_PID_DITHER, IncDec))
            ' The gain-scheduling trigger and the load and unload factors are scaled the same way
            ' for the generator loop.
            Parameter_array_1_82(Fn_GEN_PID_GAIN_SHEDULING_TRIGGER, temp) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_1_82(Fn_GEN_PID_GAIN_SHEDULING_TRIGGER, IncDec))
            Parameter_array_1_82(Fn_GEN_PID_GAIN_SHEDULING_LOAD_Y_FACTOR, temp) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_1_82(Fn_GEN_PID_GAIN_SHEDULING_LOAD_Y_FACTOR, IncDec))
            Parameter_array_1_82(Fn_GEN_PID_GAIN_SHEDULING_UNLOAD_Y_FACTOR, temp) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_1_82(Fn_GEN_PID_GAIN_SHEDULING_UNLOAD_Y_FACTOR, IncDec))

            ' The engine loop repeats the generator loop's eight settings, with its own controls
            ' and rows.
            Parameter_array_1_82(Fn_ENG_DEFAULT_TARGET_SETSPEED, temp) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_1_82(Fn_ENG_DEFAULT_TARGET_SETSPEED, IncDec))
            Parameter_array_1_82(Fn_ENG_PID_KP_GAIN, temp) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_1_82(Fn_ENG_PID_KP_GAIN, IncDec))
            Parameter_array_1_82(Fn_ENG_PID_KI_GAIN, temp) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_1_82(Fn_ENG_PID_KI_GAIN, IncDec))
            Parameter_array_1_82(Fn_ENG_PID_KD_GAIN, temp) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_1_82(Fn_ENG_PID_KD_GAIN, IncDec))
            Parameter_array_1_82(Fn_ENG_PID_DITHER, temp) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_1_82(Fn_ENG_PID_DITHER, IncDec))
            Parameter_array_1_82(Fn_ENG_PID_GAIN_SHEDULING_TRIGGER, temp) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_1_82(Fn_ENG_PID_GAIN_SHEDULING_TRIGGER, IncDec))
            Parameter_array_1_82(Fn_ENG_PID_GAIN_SHEDULING_LOAD_Y_FACTOR, temp) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_1_82(Fn_ENG_PID_GAIN_SHEDULING_LOAD_Y_FACTOR, IncDec))
            Parameter_array_1_82(Fn_ENG_PID_GAIN_SHEDULING_UNLOAD_Y_FACTOR, temp) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_1_82(Fn_ENG_PID_GAIN_SHEDULING_UNLOAD_Y_FACTOR, IncDec))

            ' Run steps is the last value written to the temp column before the copy.
            Parameter_array_1_82(Fn_RUN_STEPS, temp) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_1_82(Fn_RUN_STEPS, IncDec))

            ' This copy runs only after every row above converted without throwing, so WriteVal is
            ' never left with a partial set from this pass. It copies rows 0 to 286 inclusive, 287
            ' rows in all; rows above 286 are not copied.
            For temp3 = 0 To 286
                Parameter_array_1_82(temp3, WriteVal) = Parameter_array_1_82(temp3, temp)
            Next

            ' The nine name slots are reset to the same 20-space blank, so each name is laid into
            ' a clean field and no characters from an earlier, longer name remain.
            For temp3 = 0 To 8
                Aux_Inputs_Strings(temp3) = "                    "
            Next
            ' This holds the column where each name is inserted. It is recomputed from the blank's
            ' length for every slot.
            Dim offsetChar As Integer

            ' With the 20-character blank, Length / 2 gives 10. VB's / yields a Double, which is
            ' converted to Integer on assignment. 10 - 10 then gives 0, so each name starts at
            ' column 0.
            offsetChar = (Aux_Inputs_Strings(0).ToString.Length / 2)
            offsetChar = 10 - offsetChar
            ' Remove deletes as many spaces as the name has characters, and Insert puts the name
            ' in their place, so the slot stays 20 characters long. For example, "PUMP" becomes
            ' "PUMP" followed by 16 spaces. A name longer than 20 characters makes Remove throw
            ' ArgumentOutOfRangeException; the function returns False even though WriteVal was
            ' already copied.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(offsetChar, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(offsetChar, DigitalInputs.tbDIAName.Text)

            offsetChar = (Aux_Inputs_Strings(1).ToString.Length / 2)
            offsetChar = 10 - offsetChar
            ' Slots 1 to 4 take the names of digital inputs B to E from DigitalInputs, using the
            ' same remove-then-insert steps.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(offsetChar, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(offsetChar, DigitalInputs.tbDIBName.Text)

            offsetChar = (Aux_Inputs_Strings(2).ToString.Length / 2)
            offsetChar = 10 - offsetChar
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(offsetChar, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(offsetChar, DigitalInputs.tbDICName.Text)

            offsetChar = (Aux_Inputs_Strings(3).ToString.Length / 2)
            offsetChar = 10 - offsetChar
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(offsetChar, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(offsetChar, DigitalInputs.tbDIDName.Text)

            offsetChar = (Aux_Inputs_Strings(4).ToString.Length / 2)
            offsetChar = 10 - offsetChar
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(offsetChar, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(offsetChar, DigitalInputs.tbDIEName.Text)

            offsetChar = (Aux_Inputs_Strings(5).ToString.Length / 2)
            offsetChar = 10 - offsetChar
            ' Slots 5 to 7 take their names from InputSensorCalib: the DIF name, the
            ' engine-temperature DI name and the DIH name.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(offsetChar, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(offsetChar, InputSensorCalib.tbDIFName.Text)

            offsetChar = (Aux_Inputs_Strings(6).ToString.Length / 2)
            offsetChar = 10 - offsetChar
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(offsetChar, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(offsetChar, InputSensorCalib.tbEngTempDIName.Text)

            offsetChar = (Aux_Inputs_Strings(7).ToString.Length / 2)
            offsetChar = 10 - offsetChar
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(offsetChar, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(offsetChar, InputSensorCalib.tbDIHName.Text)

            offsetChar = (Aux_Inputs_Strings(8).ToString.Length / 2)
            offsetChar = 10 - offsetChar
            ' Slot 8 holds the profile ID from frmModule rather than an input name, and is subject
            ' to the same 20-character limit.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(offsetChar, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(offsetChar, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' The exception is discarded without a message. The caller sees only False, and any
            ' rows or strings written before the failure keep their new values.
            Return False
        End Try
        ' Reached only when every conversion, the copy loop and all nine name insertions
        ' completed.
        Return True
    End Function
End Module
