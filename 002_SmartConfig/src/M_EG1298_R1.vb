''' <summary>
''' Moves one EG 1298 configuration profile between three places: the Windows Forms editor controls,
''' the integer table Parameter_array_1_7, and column 3 of frmMain.DataSet_string.Tables(0), whose
''' 90 rows InitialiseDataTable_1_7 lays out. ReadFromFile_1_7 parses the table text into column 0
''' of the array and mirrors it into column 1. InitialiseControlsFromFile_1_7 then fills the
''' controls from column 0. FinaliseConfiguration_1_7 reads the edited controls into column 1,
''' copies that into column 0, and PrepareDatatable_1_7 or UpdateDataTablesForVals17 write column 0
''' back to the table. Numbers are kept as integers scaled by each array row's column 5 factor,
''' while the five input names and the profile ID travel separately in Aux_Inputs_Strings as
''' 20-character padded strings.
''' </summary>
Module M_EG1298_R1

    ''' <summary>
    ''' Reads every editor control into column 1 of Parameter_array_1_7, copies rows 0 to 94 of
    ''' column 1 into column 0, then rebuilds Aux_Inputs_Strings from the five input names and the
    ''' profile ID. Any exception shows a message box and returns False, for example a combo box
    ''' with no selection (SelectedItem is Nothing, so ToString throws) or an out-of-range
    ''' conversion. Column 0 changes only at the copy loop, so a failure before it leaves column 0
    ''' as loaded. A failure in the name section after it leaves column 0 already updated but the
    ''' name slots partly rebuilt.
    ''' </summary>
    Friend Function FinaliseConfiguration_1_7() As Boolean
        Try

            ' CheckState is stored as its enum value, so Unchecked gives 0, Checked 1 and
            ' Indeterminate 2. InitialiseControlsFromFile_1_7 assigns the integer straight back to
            ' CheckState.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_POWER_ON_LAMP_TEST, 1) = frmModule.chPowerOnLampTest.CheckState
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DEEP_SLEEP_ENABLE, 1) = frmModule.chDeepSleepEn.CheckState
            ' The up-down's Decimal is converted implicitly when stored in the Integer element, so
            ' a fraction is rounded and no column 5 factor is applied on this line.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CONTRAST, 1) = frmModule.udContrast.Value
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_POWER_SAVE_MODE, 1) = frmModule.chPowerSaveMode.CheckState

            ' Val parses only the leading numeric part of the text and never throws on bad text:
            ' "12x" gives 12, and empty or non-numeric text gives 0. The Double result is rounded
            ' into the Integer element.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_SLAVE_ID, 1) = Val(frmModule.udMBSlave.Text)
            ' The second argument of GetIntegerFromString selects which list of option texts the
            ' selected text is looked up in. PrepareDatatable_1_7 and
            ' InitialiseControlsFromFile_1_7 pass a list number to GetStringFromInteger to turn
            ' the stored integer back into text.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_BAUDRATE, 1) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, 184)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_PARITYBIT, 1) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, 198)

            ' Stores the 12 engine ID characters as character codes, one per row from ID_ENG_CH0
            ' to ID_ENG_CH11, matching the AscW codes ReadFromFile_1_7 produces. If the masked
            ' text holds fewer than 12 characters, the index throws and the method returns False.
            For vcount As Integer = 0 To 11
                ' Convert.ToInt16 on a Char returns its UTF-16 code and throws OverflowException
                ' for codes above 32767.
                Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_ENG_CH0 + vcount, 1) = Convert.ToInt16(frmModule.mtEngNo.Text(vcount))
            Next

            ' Each of the five digital inputs fills five consecutive enum rows in the order
            ' source, polarity, action, activation, delay, so input B's rows start five members
            ' after input A's. ReadFromFile_1_7 and UpdateDataTablesForVals17 rely on this order.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_SOURCE, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 6)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_POLARITY, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_ACTION, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 153)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_ACTIVATION, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55)
            ' Delay in seconds times the row's column 5 factor, which is 1 for the delay rows, so
            ' 3 seconds is stored as 3. Convert.ToUInt16 rounds half to even, so 2.5 becomes 2,
            ' and it throws OverflowException for a negative result or one above 65535.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_DELAY, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_DELAY, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_SOURCE, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 6)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_POLARITY, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_ACTION, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 153)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_ACTIVATION, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_DELAY, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_DELAY, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_SOURCE, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 6)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_POLARITY, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_ACTION, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 153)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_ACTIVATION, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_DELAY, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_DELAY, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_SOURCE, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 6)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_POLARITY, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_ACTION, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 153)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_ACTIVATION, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_DELAY, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_DELAY, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_SOURCE, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 6)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_POLARITY, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_ACTION, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 153)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_ACTIVATION, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_DELAY, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_DELAY, 5))
            ' Each of the six outputs takes two enum rows, source then polarity, so output B's
            ' source is two rows after output A's.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_A_SOURCE, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 96)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_A_POLARITY, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_B_SOURCE, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 96)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_B_POLARITY, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_C_SOURCE, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 96)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_C_POLARITY, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_D_SOURCE, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 96)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_D_POLARITY, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_E_SOURCE, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 96)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_E_POLARITY, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_F_SOURCE, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 96)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_F_POLARITY, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timers follow the scaling rule: seconds times column 5. With factor 1 in these rows,
            ' a monitoring delay of 10 seconds is stored as 10, and a value above 65535 after
            ' scaling throws.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_MON_ON, 1) = Convert.ToUInt16(frmTimers.udEcoMonOn.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_MON_ON, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_STOP_HOLD, 1) = Convert.ToUInt16(frmTimers.udEcoStopHold.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_STOP_HOLD, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_FAIL_TO_STOP, 1) = Convert.ToUInt16(frmTimers.udEcoStopFail.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_FAIL_TO_STOP, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_POWER_SAVE, 1) = Convert.ToUInt16(frmTimers.udEcoPowerSave.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_POWER_SAVE, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_PAGE, 1) = Convert.ToUInt16(frmTimers.udEcoChangeOver.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_PAGE, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_DEEP_SLEEP, 1) = Convert.ToUInt16(frmTimers.udEcoDeepSleep.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_DEEP_SLEEP, 5))

            ' Poles are stored as poles / 2 - 1, so the entry "4" gives 1 and "2" gives 0. The
            ' slash yields a Double that is rounded into the Integer element, and
            ' PrepareDatatable_1_7 decodes it with (code + 1) * 2. A non-numeric item makes
            ' Convert.ToUInt16 throw and the method return False.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_ALT_POLES, 1) = (Convert.ToUInt16(frmGenerator.cbEcoPoles.SelectedItem.ToString) / 2) - 1
            ' The AC system choice goes through option list 194, the same number used when this
            ' row is turned back into text.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_ALT_SYS, 1) = GetIntegerFromString(frmGenerator.cbEcoAcSys.SelectedItem.ToString, 194)
            ' The CT primary is scaled like the other numeric fields: control value times column
            ' 5, which is 1 for this row, so 200 is stored as 200.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_CR_PRIM, 1) = Convert.ToUInt16(frmGenerator.udEcoCTPrim.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_CR_PRIM, 5))
            ' This row is set to 0 on every finalise, whatever value was loaded from the table.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_OC_RATING, 1) = 0
            ' The rating is kept in tenths with a literal factor of 10, equal to this row's column
            ' 5 value, so 12.5 is stored as 125. CStr and Double.Parse both follow the current
            ' culture, so the decimal separator survives the round trip. Convert.ToUInt32 throws
            ' for a negative result.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_LM_RATING, 1) = Convert.ToUInt32(Double.Parse(CStr(frmGenerator.udEcoGenRating.Value)) * 10)


            ' Speed sense source and the two speed actions are list choices, so they are stored as
            ' codes from lists 175 and 153, not as text.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_USE_MPU, 1) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 175)
            ' Flywheel teeth times factor 1, so 110 teeth is stored as 110. The under and over
            ' speed thresholds and delays below follow the same rule, with thresholds in RPM.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MPU_TEETH, 1) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MPU_TEETH, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_UNDERSPEED_ACTION, 1) = GetIntegerFromString(frmEngine.cbUnderSpdAction.SelectedItem.ToString, 153)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_THRESHOLD, 1) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_THRESHOLD, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_DELAY, 1) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_DELAY, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OVERSPEED_ACTION, 1) = GetIntegerFromString(frmEngine.cbOverSpdAction.SelectedItem.ToString, 153)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_THRESHOLD, 1) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_THRESHOLD, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_DELAY, 1) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_DELAY, 5))


            ' Governor values are scaled by column 5 like the rest. The three list choices use
            ' lists 171, 189 and 202, which the reverse conversions use too.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_ACT_SPEED, 1) = Convert.ToUInt16(frmGovernor.udActSpeed.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_ACT_SPEED, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_DIR, 1) = GetIntegerFromString(frmGovernor.cbActDir.SelectedItem.ToString, 171)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GOV_MODE, 1) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 189)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_POINT_SELECTION, 1) = GetIntegerFromString(frmGovernor.cbSetSpeedSel.SelectedItem.ToString, 202)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_CRANK_BOOST, 1) = Convert.ToUInt16(frmGovernor.udCrankBoost.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_CRANK_BOOST, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_PERCENT_DROOP, 1) = Convert.ToUInt16(frmGovernor.udDroop.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_PERCENT_DROOP, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_UP, 1) = Convert.ToUInt16(frmGovernor.udStepUpRate.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_UP, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_DOWN, 1) = Convert.ToUInt16(frmGovernor.udStepDownRate.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_DOWN, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_SPEED, 1) = Convert.ToUInt16(frmGovernor.udEcoSetSpeed.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_SPEED, 5))

            ' PID gains are stored as plain integers; their rows have factor 1, so a proportional
            ' gain of 200 is stored as 200.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KP, 1) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KP, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KI, 1) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KI, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KD, 1) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KD, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_DITHER, 1) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_DITHER, 5))
            ' The gain schedule trigger row has a column 5 factor of 10, so a control value of 0.4
            ' is stored as 4, the value the array starts with.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_GAIN_SCHEDULE, 1) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_GAIN_SCHEDULE, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_LOADING_FAC, 1) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_LOADING_FAC, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_UNLOADING_FAC, 1) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_UNLOADING_FAC, 5))

            ' Start-strategy rows: initial low speed delay, initial low speed, PID trigger speed
            ' and ramp-up time, all with factor 1.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED_DELAY, 1) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED_DELAY, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED, 1) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_PID_ON, 1) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_PID_ON, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RAMP_UP_TIME, 1) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RAMP_UP_TIME, 5))

            ' Rows 0 to 94 are every ID_CALIB_DATA_1_7 member before ID_CALIB_PARAM_LAST, so
            ' afterwards column 0 holds exactly what the controls showed. Array rows after 94 are
            ' not touched by this loop.
            For vcount As Integer = 0 To 94
                Parameter_array_1_7(vcount, 0) = Parameter_array_1_7(vcount, 1)

            Next

            ' Each slot is reset to 20 spaces so the Remove and Insert pairs below always start
            ' from a blank of fixed width, whatever an earlier call left there.
            For vcount As Integer = 0 To 5
                Aux_Inputs_Strings(vcount) = "                    "
            Next

            ' Start position at which each name is written into its 20-character slot.
            Dim sIndex As Integer

            'Aux 1
            sIndex = ((Aux_Inputs_Strings(0).ToString.Length) / 2)
            ' The length used here is the blank slot's, always 20, so sIndex is 10 - 10 = 0 and
            ' the name is written left-aligned. Remove(0, 4) then Insert(0, "Pump") leaves "Pump"
            ' followed by 16 spaces, still 20 characters. A name longer than 20 characters makes
            ' Remove throw, and the method returns False with the message.
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            ' Removing as many spaces as the name has characters before inserting keeps the slot
            ' at exactly 20 characters.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(sIndex, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(sIndex, DigitalInputs.tbDIAName.Text)

            'Aux 2
            sIndex = ((Aux_Inputs_Strings(1).ToString.Length) / 2)
            ' Input B's name goes into slot 1 by the same left-aligned rule, so it is also limited
            ' to 20 characters.
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(sIndex, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(sIndex, DigitalInputs.tbDIBName.Text)

            'Aux 3
            sIndex = ((Aux_Inputs_Strings(2).ToString.Length) / 2)
            ' Input C's name into slot 2, left-aligned, padded to 20.
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(sIndex, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(sIndex, DigitalInputs.tbDICName.Text)

            'Aux 4
            sIndex = ((Aux_Inputs_Strings(3).ToString.Length) / 2)
            ' Input D's name into slot 3, left-aligned, padded to 20.
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(sIndex, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(sIndex, DigitalInputs.tbDIDName.Text)

            'Aux 5
            sIndex = ((Aux_Inputs_Strings(4).ToString.Length) / 2)
            ' Input E's name into slot 4, left-aligned, padded to 20.
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(sIndex, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(sIndex, DigitalInputs.tbDIEName.Text)

            'profile id
            sIndex = ((Aux_Inputs_Strings(5).ToString.Length) / 2)
            ' The profile ID takes slot 5 by the same rule, so it too must fit in 20 characters.
            ' PrepareDatatable_1_7 writes this slot to table row 0.
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(sIndex, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(sIndex, frmModule.tbProfileId.Text)


        Catch ex As Exception
            ' Every failure in this method ends here with the same message, including bad control
            ' values and overlong names.
            MsgBox("Error in reading some files. Please reinstall the software.", MsgBoxStyle.Exclamation)
            Return False
        End Try

        ' True only when every control was read, column 0 was refreshed and all six slots were
        ' rebuilt.
        Return True

    End Function

    ''' <summary>
    ''' Parses column 3 of frmMain.DataSet_string.Tables(0) into column 0 of Parameter_array_1_7,
    ''' copies rows 0 to 94 into column 1, and rebuilds Aux_Inputs_Strings from the name rows. Row
    ''' numbers follow the layout InitialiseDataTable_1_7 creates, so the table needs at least 90
    ''' rows with convertible text in column 3. Numeric cells are multiplied by the row's column 5
    ''' factor and rounded into the Integer elements. Any exception returns False without a message
    ''' and can leave the array partly updated. Examples are text that does not convert, a missing
    ''' row, or an engine ID shorter than 12 characters.
    ''' </summary>
    Friend Function ReadFromFile_1_7() As Boolean

        Try
            Dim DataRow As Object
            Dim ChString As String = "ABC123DE4567"
            Dim temp_string As String
            Dim sIndex As Integer

            ' The renaming checks column 3 of every row, not only the option rows. A user-entered
            ' input name exactly equal to one of these texts is therefore rewritten too.
            For Each DataRow In frmMain.DataSet_string.Tables(0).Rows
                'Temp fix, while importing we rename old values to avoid exception
                If DataRow(3).Equals("Energise to stop") = True Then DataRow(3) = "Stop solenoid"
                If DataRow(3).Equals("ANLG_IN LOP") = True Then DataRow(3) = "Lube Oil Pressure"
                If DataRow(3).Equals("ANLG_IN Eng_Temp") = True Then DataRow(3) = "Engine Temperature Sensor"
                If DataRow(3).Equals("ANLG_IN Fuel_Level") = True Then DataRow(3) = "Fuel Level Sensor"
            Next

            'modules
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_POWER_ON_LAMP_TEST, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 151)
            ' Table rows 1 to 7 feed enum rows 0 to 6, one apart, because table row 0 holds the
            ' profile name, which the array has no row for.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DEEP_SLEEP_ENABLE, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            ' Contrast text is parsed as a Double, multiplied by the factor (1 here) and passed
            ' through Convert.ToUInt16. So "50" gives 50, "50.5" rounds half to even to 50, and a
            ' negative value throws.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CONTRAST, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(3).Item(3)) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CONTRAST, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_POWER_SAVE_MODE, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)

            ' The slave ID is converted the same way: "2" times factor 1 gives 2.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_SLAVE_ID, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(5).Item(3)) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_SLAVE_ID, 5))
            ' Baud rate and parity are option texts looked up in lists 184 and 198. The engine ID
            ' in row 8 is read later, after all numeric rows.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_BAUDRATE, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 184)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_PARITYBIT, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 198)

            ' The table gives each input six rows (source, name, polarity, action, activation,
            ' delay) while the array gives it five, so the strides differ. For vcount 2, input C,
            ' table row 9 + 12 = 21 feeds enum member ID_DIG_IN_A_SOURCE + 10, which is
            ' ID_DIG_IN_C_SOURCE. The name rows 10, 16, 22, 28 and 34 are skipped here and read at
            ' the end.
            For vcount As Integer = 0 To 4
                Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_SOURCE + 5 * vcount, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9 + 6 * vcount).Item(3), 5)
                Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_POLARITY + 5 * vcount, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11 + 6 * vcount).Item(3), 166)
                Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_ACTION + 5 * vcount, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12 + 6 * vcount).Item(3), 153)
                Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_ACTIVATION + 5 * vcount, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13 + 6 * vcount).Item(3), 55)
                ' Item(3) is an Object, so the multiplication is late-bound: the text "1" times
                ' factor 1 gives 1. Storing the Double rounds it half to even, so "2.5" becomes 2.
                Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_DELAY + 5 * vcount, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14 + 6 * vcount).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_DELAY + 5 * vcount, 5))
            Next

            ' Outputs take two table rows and two enum rows each, so both indexes advance by 2.
            ' vcount 5 reads rows 49 and 50 into ID_DIG_OUT_F_SOURCE and ID_DIG_OUT_F_POLARITY.
            For vcount As Integer = 0 To 5
                Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_A_SOURCE + 2 * vcount, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(39 + 2 * vcount).Item(3), 96)
                Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_A_POLARITY + 2 * vcount, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(40 + 2 * vcount).Item(3), 167)
            Next

            ' From here the table row numbers are literal: timers in rows 51 to 56, generator 57
            ' to 61, engine 62 to 69 and governor 70 to 89, in the same order as the enum.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_MON_ON, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(51).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_MON_ON, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_STOP_HOLD, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(52).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_STOP_HOLD, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_FAIL_TO_STOP, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(53).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_FAIL_TO_STOP, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_POWER_SAVE, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(54).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_POWER_SAVE, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_PAGE, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(55).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_PAGE, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_DEEP_SLEEP, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(56).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_DEEP_SLEEP, 5))

            ' Pole count text becomes the stored code poles / 2 - 1, so "4" gives 2 - 1 = 1.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_ALT_POLES, 0) = Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(57).Item(3) / 2) - 1)
            ' AC system text is turned into its code through list 194.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_ALT_SYS, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 194)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_CR_PRIM, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(59).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_CR_PRIM, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_OC_RATING, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(60).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_OC_RATING, 5))
            ' Rating text times this row's factor of 10 is stored in tenths, so "12.5" becomes
            ' 125.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_LM_RATING, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(61).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_LM_RATING, 5))

            ' Speed sense source text goes through list 175. Rows 64 and 67 go through list 153,
            ' the same list the input actions use.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_USE_MPU, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 175)
            ' Teeth text times factor 1: "110" gives 110.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MPU_TEETH, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(63).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MPU_TEETH, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_UNDERSPEED_ACTION, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(64).Item(3), 153)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_THRESHOLD, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(65).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_THRESHOLD, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_DELAY, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_DELAY, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OVERSPEED_ACTION, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 153)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_THRESHOLD, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_THRESHOLD, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_DELAY, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(69).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_DELAY, 5))

            ' Actuator speed is converted without the column 5 factor, which is 1 for this row, so
            ' the number is stored as written after rounding.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_ACT_SPEED, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70).Item(3))
            ' Direction, governing mode and set speed selection are option texts translated
            ' through lists 171, 189 and 202.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_DIR, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(71).Item(3), 171)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GOV_MODE, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(72).Item(3), 189)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_POINT_SELECTION, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73).Item(3), 202)
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_CRANK_BOOST, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(74).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_CRANK_BOOST, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_PERCENT_DROOP, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(75).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_PERCENT_DROOP, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_UP, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(76).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_UP, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_DOWN, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(77).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_DOWN, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_SPEED, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(78).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_SPEED, 5))

            ' Gains are scaled by column 5 (1 for these rows), so "200" is stored as 200.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KP, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(79).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KP, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KI, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(80).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KI, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KD, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KD, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_DITHER, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(82).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_DITHER, 5))
            ' The gain schedule trigger has factor 10, so "0.4" is stored as 4.
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_GAIN_SCHEDULE, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(83).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_GAIN_SCHEDULE, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_LOADING_FAC, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(84).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_LOADING_FAC, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_UNLOADING_FAC, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(85).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_UNLOADING_FAC, 5))

            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED_DELAY, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED_DELAY, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_PID_ON, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_PID_ON, 5))
            Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RAMP_UP_TIME, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(89).Item(3) * Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RAMP_UP_TIME, 5))

            ' Each of the engine ID's first 12 characters is stored as its AscW code. Any
            ' characters after the twelfth are ignored, and fewer than 12 make the index throw.
            temp_string = frmMain.DataSet_string.Tables(0).Rows(8).Item(3).ToString
            For vcount As Integer = 0 To 11
                ' AscW returns the UTF-16 code, so any character can be stored.
                ' PrepareDatatable_1_7 turns each code back into a character with Convert.ToChar.
                Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_ENG_CH0 + vcount, 0) = AscW(temp_string(vcount))
            Next

            ' Copying column 0 into column 1 makes the working copy start equal to the loaded
            ' profile. FinaliseConfiguration_1_7 later overwrites it from the controls.
            For Vcount As Integer = 0 To 94
                Parameter_array_1_7(Vcount, 1) = Parameter_array_1_7(Vcount, 0)

            Next

            ' Slots are reset to 20 spaces so the centring below always works on a blank of known
            ' width.
            For vcount As Integer = 0 To 5
                Aux_Inputs_Strings(vcount) = "                    "
            Next

            ' Input A's name comes from table row 10. The other inputs use rows 16, 22, 28 and 34,
            ' and the profile ID uses row 0.
            temp_string = frmMain.DataSet_string.Tables(0).Rows(10).Item(3).ToString
            ' Unlike FinaliseConfiguration_1_7, the start position is computed from the name
            ' itself, which centres it in the 20-character slot. The slash yields a Double rounded
            ' half to even when stored. A 4-character name gives 10 - 2 = 8: eight spaces, the
            ' name, eight spaces. A 5-character name gives 2.5, rounded to 2: eight spaces before
            ' and seven after. A 7-character name gives 3.5, rounded to 4: six before and seven
            ' after.
            sIndex = (temp_string.Length / 2)
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            ' A cell that already holds a 20-character padded string, as PrepareDatatable_1_7
            ' writes, gives sIndex 0 and is copied unchanged. With 21 or more characters, sIndex
            ' becomes 0 or negative and Remove runs past the end, so the method returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(sIndex, temp_string.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(sIndex, temp_string)

            ' Input B's name from table row 16, centred into slot 1 by the same rule.
            temp_string = frmMain.DataSet_string.Tables(0).Rows(16).Item(3).ToString
            sIndex = (temp_string.Length / 2)
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(sIndex, temp_string.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(sIndex, temp_string)

            ' Input C's name from table row 22, centred into slot 2.
            temp_string = frmMain.DataSet_string.Tables(0).Rows(22).Item(3).ToString
            sIndex = (temp_string.Length / 2)
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(sIndex, temp_string.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(sIndex, temp_string)

            ' Input D's name from table row 28, centred into slot 3.
            temp_string = frmMain.DataSet_string.Tables(0).Rows(28).Item(3).ToString
            sIndex = (temp_string.Length / 2)
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(sIndex, temp_string.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(sIndex, temp_string)

            ' Input E's name from table row 34, centred into slot 4.
            temp_string = frmMain.DataSet_string.Tables(0).Rows(34).Item(3).ToString
            sIndex = (temp_string.Length / 2)
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(sIndex, temp_string.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(sIndex, temp_string)

            ' The profile ID from table row 0 is centred into slot 5 by the same rule.
            temp_string = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            sIndex = (temp_string.Length / 2)
            sIndex = 10 - sIndex 'its 10-ChStringlen/2
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(sIndex, temp_string.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(sIndex, temp_string)


        Catch ex As Exception
            ' No message is shown here, unlike FinaliseConfiguration_1_7, and any rows parsed
            ' before the failure keep their new values.
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Writes column 0 of Parameter_array_1_7 back into column 3 of the table as display values,
    ''' then binds the table to frmFinalise.DataGridView1 so the result is shown. List codes become
    ''' option text through GetStringFromInteger, and numbers are divided by the row's column 5
    ''' factor. The pole code and the engine ID are decoded, and the padded names from
    ''' Aux_Inputs_Strings go into the name rows. The method expects the 90-row layout from
    ''' InitialiseDataTable_1_7. An exception shows a message and returns False with the table
    ''' partly written.
    ''' </summary>
    Friend Function PrepareDatatable_1_7() As Boolean
        Try
            Dim Chartemp1 As Char
            ' Twelve-character starting value. Its characters are replaced one by one below, and
            ' its length is what lets Remove and Insert work at every position from 0 to 11.
            Dim ChString As String = "ABC123DE4567"

            frmMain.DataSet_string.Tables(0).TableName = "EG 1298"

            ' List choices become option text: the lamp test, deep sleep and power save codes all
            ' use list 151.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_POWER_ON_LAMP_TEST, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DEEP_SLEEP_ENABLE, 0), 151)
            ' Division in Double keeps fractions: a stored 50 over factor 1 gives 50, written into
            ' the cell as a Double rather than as text.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = CDbl((Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CONTRAST, 0)) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CONTRAST, 5)))
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_POWER_SAVE_MODE, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = CDbl((Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_SLAVE_ID, 0)) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_SLAVE_ID, 5)))
            ' Baud rate and parity codes are turned back into the option texts of lists 184 and
            ' 198.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_BAUDRATE, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_PARITYBIT, 0), 198)

            ' Each stored code becomes a Char with Convert.ToChar, which throws for codes outside
            ' 0 to 65535. Removing one character and inserting one keeps ChString at exactly 12
            ' characters.
            For vcount As Integer = 0 To 11
                Chartemp1 = Convert.ToChar(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_ENG_CH0 + vcount, 0))
                ChString = ChString.Remove(vcount, 1)
                ChString = ChString.Insert(vcount, Chartemp1)
            Next

            ' The whole 12-character engine ID goes into the single row 8, where ReadFromFile_1_7
            ' expects it.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = ChString

            ' Input rows skip the name rows 10, 16, 22, 28 and 34, which are filled from
            ' Aux_Inputs_Strings at the end.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_SOURCE, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_POLARITY, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_ACTION, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_ACTIVATION, 0), 55)
            ' Delay shown in seconds: stored value over factor, so 3 over 1 gives 3.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_DELAY, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_DELAY, 5)))

            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_SOURCE, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_POLARITY, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_ACTION, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_ACTIVATION, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_DELAY, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_DELAY, 5)))

            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_SOURCE, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_POLARITY, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_ACTION, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_ACTIVATION, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_DELAY, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_DELAY, 5)))

            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_SOURCE, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_POLARITY, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_ACTION, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_ACTIVATION, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_DELAY, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_DELAY, 5)))

            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_SOURCE, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_POLARITY, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_ACTION, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_ACTIVATION, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_DELAY, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_DELAY, 5)))

            ' Outputs occupy rows 39 to 50 as source and polarity pairs, translated through lists
            ' 96 and 167.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_A_SOURCE, 0), 96)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_A_POLARITY, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_B_SOURCE, 0), 96)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_B_POLARITY, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_C_SOURCE, 0), 96)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_C_POLARITY, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_D_SOURCE, 0), 96)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_D_POLARITY, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_E_SOURCE, 0), 96)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_E_POLARITY, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_F_SOURCE, 0), 96)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_F_POLARITY, 0), 167)

            ' Timers are shown in seconds: stored value over factor 1, so 10 shows as 10.
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_MON_ON, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_MON_ON, 5)))
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_STOP_HOLD, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_STOP_HOLD, 5)))
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_FAIL_TO_STOP, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_FAIL_TO_STOP, 5)))
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_POWER_SAVE, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_POWER_SAVE, 5)))
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_PAGE, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_PAGE, 5)))
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_DEEP_SLEEP, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_DEEP_SLEEP, 5)))

            'ecomodule
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToString((Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_ALT_POLES, 0) + 1) * 2)
            ' Row 57 above is written as (code + 1) * 2, so a stored 1 shows as "4". This row
            ' turns the AC system code into its option text.
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = (GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_ALT_SYS, 0), 194))     'ECO AC system
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_CR_PRIM, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_CR_PRIM, 5)))
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_OC_RATING, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_OC_RATING, 5)))         'ECO Old Charging Alt Rating in Amps
            ' The rating is divided by a literal 10, which equals this row's column 5 value, so a
            ' stored 125 shows as 12.5.
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = CDbl(Convert.ToDouble(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_LM_RATING, 0)) / 10)          'ECO Loadmeas old rating

            '***'enginemodule
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_USE_MPU, 0), 175)
            ' Teeth, speed thresholds and speed delays are divided by their column 5 factors. The
            ' two speed actions are translated through list 153.
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MPU_TEETH, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MPU_TEETH, 5)))
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_UNDERSPEED_ACTION, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_THRESHOLD, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_THRESHOLD, 5)))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_DELAY, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_DELAY, 5)))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OVERSPEED_ACTION, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_THRESHOLD, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_THRESHOLD, 5)))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_DELAY, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_DELAY, 5)))

            'governermodule
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_ACT_SPEED, 0))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_DIR, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GOV_MODE, 0), 189)
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_POINT_SELECTION, 0), 202)
            ' Actuator speed in row 70, crank boost, droop and rows 86 to 89 are written as raw
            ' stored integers without dividing by column 5. Their factors are 1 in the array, so
            ' the shown value equals the stored one.
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_CRANK_BOOST, 0))
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_PERCENT_DROOP, 0))
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_UP, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_UP, 5)))
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_DOWN, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_DOWN, 5)))

            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED_DELAY, 0))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED, 0))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_PID_ON, 0))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RAMP_UP_TIME, 0))

            ' Set speed over factor 1, so a stored 1500 shows as 1500.
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_SPEED, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_SPEED, 5)))

            ' Gains over their factors, all 1, so the PID values show as stored.
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KP, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KP, 5)))
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KI, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KI, 5)))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KD, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KD, 5)))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_DITHER, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_DITHER, 5)))
            ' The gain schedule trigger has factor 10, so a stored 4 shows as 0.4.
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_GAIN_SCHEDULE, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_GAIN_SCHEDULE, 5)))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_LOADING_FAC, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_LOADING_FAC, 5)))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_UNLOADING_FAC, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_UNLOADING_FAC, 5)))

            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED_DELAY, 0))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED, 0))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_PID_ON, 0))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RAMP_UP_TIME, 0))

            ' The padded 20-character names are written as they are, so the table keeps the
            ' padding. ReadFromFile_1_7 copies such a cell back unchanged.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(5)

            ' Binding the table as the grid's data source shows the prepared values on
            ' frmFinalise.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            MsgBox("Some files are corrupted. Please reinstall the software.")
            ' The table may already be partly rewritten when this is reached.
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Writes the padded names, then every stored value from column 0 into the table as a plain
    ''' number: the stored integer divided by the row's column 5 factor. Unlike
    ''' PrepareDatatable_1_7, it does not translate list codes into text, does not decode the pole
    ''' code and leaves row 8, the engine ID, untouched. The loops rely on a fixed offset between
    ''' table row and enum member. The offset grows by one at the profile-name row, the engine ID
    ''' row and each of the five name rows that the array lacks.
    ''' </summary>
    Friend Function UpdateDataTablesForVals17() As Boolean
        Try
            ' Names go first, so they are in place even if a later row fails.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(5)


            ' Table rows 1 to 7 take enum members 0 to 6 with offset 1, because of the profile
            ' name in row 0.
            For vcount As Integer = 0 To 6
                frmMain.DataSet_string.Tables(0).Rows(1 + vcount).Item(3) = CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_POWER_ON_LAMP_TEST + vcount), 0) / CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_POWER_ON_LAMP_TEST + vcount), 5)))
            Next

            ' Row 9 is enum member 7, input A's source. The offset is now 2 because of the engine
            ' ID in row 8.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_SOURCE, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_SOURCE, 5)))

            ' Rows 11 to 15 take members 8 to 12 with offset 3, past input A's name row 10. The
            ' fifth step lands on row 15, input B's source, so each of these loops also writes the
            ' next input's source.
            For vcount As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(11 + vcount).Item(3) = CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_DIG_IN_A_POLARITY + vcount), 0) / CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_DIG_IN_A_POLARITY + vcount), 5)))
            Next

            ' Offset 4 past name row 16: rows 17 to 21 take members 13 to 17, ending on input C's
            ' source.
            For vcount As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(17 + vcount).Item(3) = CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_DIG_IN_B_POLARITY + vcount), 0) / CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_DIG_IN_B_POLARITY + vcount), 5)))
            Next

            ' Offset 5 past name row 22: rows 23 to 27 take members 18 to 22, ending on input D's
            ' source.
            For vcount As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(23 + vcount).Item(3) = CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_DIG_IN_C_POLARITY + vcount), 0) / CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_DIG_IN_C_POLARITY + vcount), 5)))
            Next

            ' Offset 6 past name row 28: rows 29 to 33 take members 23 to 27, ending on input E's
            ' source.
            For vcount As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(29 + vcount).Item(3) = CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_DIG_IN_D_POLARITY + vcount), 0) / CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_DIG_IN_D_POLARITY + vcount), 5)))
            Next

            ' With offset 7 after the last name row, 55 steps cover rows 35 to 89 from members 28
            ' to 82: input E, outputs, timers, generator, engine and governor. Row 57 therefore
            ' receives the stored pole code, for example 1. Row 61 receives the rating in tenths
            ' divided by 10, for example 12.5.
            For vcount As Integer = 0 To 54
                frmMain.DataSet_string.Tables(0).Rows(35 + vcount).Item(3) = CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_DIG_IN_E_POLARITY + vcount), 0) / CDbl(Parameter_array_1_7((ID_CALIB_DATA_1_7.ID_DIG_IN_E_POLARITY + vcount), 5)))
            Next

        Catch ex As Exception

            ' Rows written before the failure keep their new values.
            MsgBox("Some files are corrupted. Please reinstall the software.")
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Appends the 90 default rows, numbered 0 to 89 in the trailing comments, that every other
    ''' method in this module addresses by index. Each row holds module, group, parameter label and
    ''' value, and only column 3 is read or written elsewhere here. Rows.Add appends, so the table
    ''' must start empty with at least four columns, or the row indexes used elsewhere would point
    ''' at the wrong rows. There is no Try, so an exception reaches the caller; otherwise the result
    ''' is always True.
    ''' </summary>
    Friend Function InitialiseDataTable_1_7() As Boolean

        frmMain.DataSet_string.Tables(0).TableName = "EG 1298"

        ' Row 0 holds the profile name, which the other methods treat as the sixth padded name
        ' slot.
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "ID", "Profile Name", "Profile 1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Lamp Test Enable", "Enable") ' 1
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable") ' 2
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50") ' 3
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable") ' 4
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "MODBUS Slave ID", "2") ' 5
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600") ' 6
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None") ' 7
        ' The default engine ID has 12 characters, the count that ReadFromFile_1_7 and
        ' PrepareDatatable_1_7 handle.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "IDs", "Engine ID", "123456789123") ' 8
        ' Each digital input takes six rows: source, name, polarity, action, activation and delay.
        ' That is one more than the array uses, because the name is kept in Aux_Inputs_Strings.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input A", "Source", "Not Used") ' 9
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A") ' 10
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") ' 11
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") ' 12
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") ' 13
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1") ' 14
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used") ' 15
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B") ' 16
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") ' 17
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") ' 18
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") ' 19
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1") ' 20
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used") ' 21
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C") ' 22
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") ' 23
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") ' 24
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") ' 25
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1") ' 26
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used") ' 27
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D") ' 28
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") ' 29
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") ' 30
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") ' 31
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1") ' 32
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used") ' 33
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E") ' 34
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") ' 35
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") ' 36
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") ' 37
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1") ' 38
        ' Outputs take two rows each, source then polarity, rows 39 to 50.
        frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable") ' 39
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") ' 40
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable") ' 41
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") ' 42
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable") ' 43
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") ' 44
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable") ' 45
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") ' 46
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable") ' 47
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") ' 48
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable") ' 49
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") ' 50
        ' Timer rows 51 to 56 in the same order as the ID_TMR_OF members.
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "General", "Safety Monitoring Delay (sec)", "10") ' 51
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine solenoid hold delay (sec)", "5") ' 52
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Delay(sec)", "5") ' 53
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode delay (sec)", "30") ' 54
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5") ' 55
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Delay (sec)", "60") ' 56
        ' The table shows the real pole count, while the array stores poles / 2 - 1.
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Number of Poles", "4") ' 57
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator AC System", "1ph 2wire") ' 58
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Ratio", "200") ' 59
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0") ' 60
        ' The rating is shown in display units; the array keeps it in tenths.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Generator Rating", "0") ' 61
        ' Engine rows 62 to 69 in the same order as the speed-monitoring members of
        ' ID_CALIB_DATA_1_7.
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency") ' 62
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110") ' 63
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Action", "None") ' 64
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700") ' 65
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3") ' 66
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Action", "None") ' 67
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600") ' 68
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3") ' 69
        ' Governor rows 70 to 89 in the same order as the ID_EGOV members.
        frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actutator", "General", "Actuator Speed", "4") ' 70
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise") ' 71
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "Variable") ' 72
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Set Speed Selection", "Econoseek") ' 73
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cranking Steps", "50") ' 74
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0") ' 75
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM Stepup Rate", "10") ' 76
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM Stepdown Rate", "10") ' 77
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed/ Recovery", "10") ' 78
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen PID Parameters", "Proportional Gain", "25") ' 79
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100") ' 80
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50") ' 81
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100") ' 82
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1") ' 83
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100") ' 84
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UnLoading Factor", "100") ' 85
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Eng Start Strategy", "Init Low Speed Delay", "Isochronous") ' 86
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Init Low Speed", "Enable") ' 87
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID Trigger Speed", "1600") ' 88
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600") ' 89

        Return True

    End Function

    ''' <summary>
    ''' Row indexes into Parameter_array_1_7, numbered from 0 in declaration order, so ID_ENG_CH11
    ''' is 94 and ID_CALIB_PARAM_LAST is 95; the copy loops that run 0 To 94 depend on that count.
    ''' Inputs take five consecutive members each and outputs two, which the stride arithmetic in
    ''' ReadFromFile_1_7 and UpdateDataTablesForVals17 uses. Inserting a member shifts every later
    ''' row, so the array literal, the literal 94 and the literal 71 must move with it.
    ''' </summary>
    Public Enum ID_CALIB_DATA_1_7
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE

        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT

        ''' <summary>
        ''' Input members follow the order source, polarity, action, activation, delay; the name is
        ''' not stored in the array.
        ''' </summary>
        ID_DIG_IN_A_SOURCE
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY
        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY
        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY

        ''' <summary>
        ''' Output members come in source and polarity pairs for outputs A to F.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE
        ID_DIG_OUT_A_POLARITY
        ID_DIG_OUT_B_SOURCE
        ID_DIG_OUT_B_POLARITY
        ID_DIG_OUT_C_SOURCE
        ID_DIG_OUT_C_POLARITY
        ID_DIG_OUT_D_SOURCE
        ID_DIG_OUT_D_POLARITY
        ID_DIG_OUT_E_SOURCE
        ID_DIG_OUT_E_POLARITY
        ID_DIG_OUT_F_SOURCE
        ID_DIG_OUT_F_POLARITY


        ''' <summary>
        ''' Timer members 44 to 49.
        ''' </summary>
        ID_TMR_OF_MON_ON
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP

        ID_ALT_POLES
        ID_ALT_SYS
        ID_CM_CR_PRIM
        ID_CM_OC_RATING
        ID_LM_RATING

        ID_USE_MPU
        ID_MPU_TEETH
        ID_UNDERSPEED_ACTION
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OVERSPEED_ACTION
        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY

        ''' <summary>
        ''' Governor members 63 to 82; ID_EGOV_SET_SPEED is 71, the literal row read in
        ''' InitialiseControlsFromFile_1_7.
        ''' </summary>
        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR
        ID_EGOV_GOV_MODE
        ID_EGOV_SET_POINT_SELECTION
        ID_EGOV_CRANK_BOOST
        ID_EGOV_PERCENT_DROOP
        ID_EGOV_RPM_LIMIT_UP
        ID_EGOV_RPM_LIMIT_DOWN
        ID_EGOV_SET_SPEED
        ID_EGOV_GEN_KP
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME

        ''' <summary>
        ''' Twelve members hold the engine ID character codes in order, addressed as ID_ENG_CH0 plus
        ''' the character index.
        ''' </summary>
        ID_ENG_CH0
        ID_ENG_CH1
        ID_ENG_CH2
        ID_ENG_CH3
        ID_ENG_CH4
        ID_ENG_CH5
        ID_ENG_CH6
        ID_ENG_CH7
        ID_ENG_CH8
        ID_ENG_CH9
        ID_ENG_CH10
        ID_ENG_CH11

        ''' <summary>
        ''' Not a parameter; its value, 95, is the count of members before it.
        ''' </summary>
        ID_CALIB_PARAM_LAST
    End Enum


    ''' <summary>
    ''' Numbers the 90 table rows in the order InitialiseDataTable_1_7 adds them, so each member
    ''' equals its row index: ID_ENGINE_ID is 8 and ID_EGOV_RAMP_UP_TIME is 89. Unlike
    ''' ID_CALIB_DATA_1_7, it includes the profile name, the engine ID and the five input names. The
    ''' methods in this module index rows with literal numbers instead.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_1_7
        ID_PROFILE_NAME

        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE

        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT

        ''' <summary>
        ''' One row for the whole 12-character ID, against twelve members in ID_CALIB_DATA_1_7.
        ''' </summary>
        ID_ENGINE_ID

        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Each input's name row sits between source and polarity, which is why the table stride is
        ''' six.
        ''' </summary>
        ID_DIG_IN_A_NAME
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_NAME
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY
        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_NAME
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY
        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_NAME
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_NAME
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY

        ID_DIG_OUT_A_SOURCE
        ID_DIG_OUT_A_POLARITY
        ID_DIG_OUT_B_SOURCE
        ID_DIG_OUT_B_POLARITY
        ID_DIG_OUT_C_SOURCE
        ID_DIG_OUT_C_POLARITY
        ID_DIG_OUT_D_SOURCE
        ID_DIG_OUT_D_POLARITY
        ID_DIG_OUT_E_SOURCE
        ID_DIG_OUT_E_POLARITY
        ID_DIG_OUT_F_SOURCE
        ID_DIG_OUT_F_POLARITY


        ID_TMR_OF_MON_ON
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP

        ID_ALT_POLES
        ID_ALT_SYS
        ID_CM_CR_PRIM
        ID_CM_OC_RATING
        ID_LM_RATING

        ID_USE_MPU
        ID_MPU_TEETH
        ID_UNDERSPEED_ACTION
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OVERSPEED_ACTION
        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY

        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR
        ID_EGOV_GOV_MODE
        ID_EGOV_SET_POINT_SELECTION
        ID_EGOV_CRANK_BOOST
        ID_EGOV_PERCENT_DROOP
        ID_EGOV_RPM_LIMIT_UP
        ID_EGOV_RPM_LIMIT_DOWN
        ID_EGOV_SET_SPEED
        ID_EGOV_GEN_KP
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME

        ''' <summary>
        ''' Here the value is 90, the table's row count.
        ''' </summary>
        ID_CALIB_PARAM_LAST
    End Enum


    ''' <summary>
    ''' Event texts indexed from 0, fourteen entries, with index 0 the no-alarm text.
    ''' </summary>
    Public Event_descrition_1_7() As String = {"No Alarm", "High Speed", "Low Speed", "Emergency Stop", "Auxiliary Input A", "Auxiliary Input B", "Auxiliary Input C", "Auxiliary Input D", "Auxiliary Input E", "No Speed Signal", " Engine Start", "Engine Stop", "Configuration Modified", "Actuator Failure"}

    ''' <summary>
    ''' One row of 12 integers per ID_CALIB_DATA_1_7 member, followed by further rows that the 0 To
    ''' 94 copy loops leave alone. In this module, column 0 holds the value loaded from or written
    ''' to the table, and column 1 holds the working value taken from the controls. Column 5 is the
    ''' factor between the shown number and the stored integer: 1 for most rows, 10 for the
    ''' generator rating and the gain schedule trigger. So the rating row starts at 125, shown as
    ''' 12.5.
    ''' </summary>
    Friend Parameter_array_1_7(,) As Integer = New Integer(,) _
            {{0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 7, 1}, {0, 0, 0, 1, 1, 1, 0, 0, 0, 1, 7, 1}, _
             {50, 50, 0, 100, 1, 1, 1, 0, 1, 0, 7, 0}, {0, 0, 0, 1, 1, 1, 0, 0, 1, 1, 7, 1}, _
             {1, 1, 1, 247, 1, 1, 0, 0, 2, 0, 7, 0}, {3, 3, 0, 7, 1, 1, 0, 0, 2, 1, 7, 17}, _
             {0, 0, 0, 2, 1, 1, 0, 0, 2, 2, 7, 33}, {3, 3, 0, 4, 1, 1, 0, 1, 0, 0, 1, 20}, _
             {1, 1, 0, 1, 1, 1, 0, 1, 0, 1, 1, 9}, {0, 0, 0, 2, 1, 1, 0, 1, 0, 2, 1, 6}, _
             {3, 3, 0, 3, 1, 1, 0, 1, 0, 3, 1, 2}, {1, 1, 1, 60, 1, 1, 6, 1, 0, 4, 1, 0}, _
             {4, 4, 0, 4, 1, 1, 0, 1, 1, 0, 1, 20}, {0, 0, 0, 1, 1, 1, 0, 1, 1, 1, 1, 9}, _
             {0, 0, 0, 2, 1, 1, 0, 1, 1, 2, 1, 6}, {3, 3, 0, 3, 1, 1, 0, 1, 1, 3, 1, 2}, _
             {1, 1, 1, 60, 1, 1, 6, 1, 1, 4, 1, 0}, {0, 0, 0, 4, 1, 1, 0, 1, 2, 0, 1, 20}, _
             {1, 1, 0, 1, 1, 1, 0, 1, 2, 1, 1, 9}, {0, 0, 0, 2, 1, 1, 0, 1, 2, 2, 1, 6}, _
             {0, 0, 0, 3, 1, 1, 0, 1, 2, 3, 1, 2}, {0, 0, 1, 60, 1, 1, 6, 1, 2, 4, 1, 0}, _
             {0, 0, 0, 4, 1, 1, 0, 1, 3, 0, 1, 20}, {0, 0, 0, 1, 1, 1, 0, 1, 3, 1, 1, 9}, _
             {2, 2, 0, 2, 1, 1, 0, 1, 3, 2, 1, 6}, {2, 2, 0, 3, 1, 1, 0, 1, 3, 3, 1, 2}, _
             {2, 2, 1, 60, 1, 1, 6, 1, 3, 4, 1, 0}, {0, 0, 0, 4, 1, 1, 0, 1, 4, 0, 1, 20}, _
             {0, 0, 0, 1, 1, 1, 0, 1, 4, 1, 1, 9}, {0, 0, 0, 2, 1, 1, 0, 1, 4, 2, 1, 6}, _
             {0, 0, 0, 3, 1, 1, 0, 1, 4, 3, 1, 2}, {0, 0, 1, 60, 1, 1, 6, 1, 4, 4, 1, 0}, _
             {0, 0, 0, 9, 1, 1, 0, 2, 0, 0, 1, 21}, {1, 1, 0, 1, 1, 1, 0, 2, 0, 1, 1, 10}, _
             {2, 2, 0, 9, 1, 1, 0, 2, 1, 0, 1, 21}, {1, 1, 0, 1, 1, 1, 0, 2, 1, 1, 1, 10}, _
             {3, 3, 0, 9, 1, 1, 0, 2, 2, 0, 1, 21}, {1, 1, 0, 1, 1, 1, 0, 2, 2, 1, 1, 10}, _
             {4, 4, 0, 9, 1, 1, 0, 2, 3, 0, 1, 21}, {1, 1, 0, 1, 1, 1, 0, 2, 3, 1, 1, 10}, _
             {5, 5, 0, 9, 1, 1, 0, 2, 4, 0, 1, 21}, {1, 1, 0, 1, 1, 1, 0, 2, 4, 1, 1, 10}, _
             {6, 6, 0, 9, 1, 1, 0, 2, 5, 0, 1, 21}, {1, 1, 0, 1, 1, 1, 0, 2, 5, 1, 1, 10}, _
             {10, 10, 10, 60, 1, 1, 6, 3, 0, 0, 7, 0}, {10, 10, 0, 120, 1, 1, 6, 3, 0, 1, 7, 0}, _
             {30, 30, 10, 120, 1, 1, 6, 3, 0, 2, 7, 0}, {30, 30, 5, 1800, 1, 1, 6, 3, 0, 3, 7, 0}, _
             {0, 0, 1, 1800, 1, 1, 6, 3, 0, 4, 7, 0}, {5, 5, 5, 1800, 1, 1, 6, 3, 0, 5, 7, 0}, _
             {1, 1, 0, 3, 1, 1, 0, 4, 0, 0, 7, 22}, {0, 0, 0, 1, 1, 1, 0, 4, 0, 1, 7, 19}, _
             {100, 100, 0, 8000, 1, 1, 18, 4, 1, 0, 3, 0}, {66, 66, 0, 8000, 1, 1, 15, 4, 1, 1, 7, 0}, _
             {125, 125, 0, 6000, 5, 10, 11, 4, 2, 0, 7, 0}, {1, 1, 0, 1, 1, 1, 0, 5, 0, 0, 7, 15}, _
             {121, 121, 1, 300, 1, 1, 0, 5, 0, 1, 7, 0}, {1, 1, 0, 2, 1, 1, 0, 5, 0, 2, 7, 6}, _
             {1400, 1400, 0, 3600, 1, 1, 9, 5, 0, 3, 7, 0}, {3, 3, 1, 60, 1, 1, 6, 5, 0, 4, 7, 0}, _
             {2, 2, 0, 2, 1, 1, 0, 5, 0, 5, 8, 6}, {1600, 1600, 1000, 4000, 1, 1, 9, 5, 0, 6, 7, 0}, _
             {3, 3, 1, 20, 1, 1, 6, 5, 0, 7, 7, 0}, {4, 4, 1, 10, 1, 1, 16, 6, 0, 0, 7, 0}, _
             {0, 0, 0, 1, 1, 1, 0, 6, 0, 1, 7, 14}, {0, 0, 0, 1, 1, 1, 0, 6, 0, 2, 7, 18}, _
             {1, 1, 0, 2, 1, 1, 0, 6, 0, 3, 7, 23}, {50, 50, 50, 5000, 1, 1, 0, 6, 0, 4, 7, 0}, _
             {0, 0, 0, 4, 1, 1, 1, 6, 0, 5, 7, 0}, {20, 20, 1, 50, 1, 1, 14, 6, 0, 6, 7, 0}, _
             {20, 20, 1, 50, 1, 1, 14, 6, 0, 7, 7, 0}, {1500, 1500, 500, 4000, 1, 1, 9, 6, 0, 8, 7, 0}, _
             {200, 200, 0, 1000, 1, 1, 0, 6, 1, 0, 7, 0}, {40, 40, 0, 2000, 1, 1, 0, 6, 1, 1, 7, 0}, _
             {110, 110, 0, 1000, 1, 1, 0, 6, 1, 2, 7, 0}, {100, 100, 0, 1000, 1, 1, 0, 6, 1, 3, 7, 0}, _
             {4, 4, 0, 1000, 1, 10, 17, 6, 1, 4, 7, 0}, {400, 400, 0, 1000, 1, 1, 0, 6, 1, 5, 7, 0}, _
             {400, 400, 0, 1000, 1, 1, 0, 6, 1, 6, 7, 0}, {10, 10, 0, 180, 1, 1, 6, 6, 2, 0, 7, 0}, _
             {1100, 1100, 500, 1800, 1, 1, 9, 6, 2, 1, 7, 0}, {100, 100, 20, 2800, 1, 1, 9, 6, 2, 2, 7, 0}, _
             {3, 3, 1, 180, 1, 1, 6, 6, 2, 3, 7, 0}, {35, 35, 0, 255, 1, 1, 1, 7, 0, 0, 7, 0}, _
             {65, 65, 0, 255, 1, 1, 1, 7, 0, 1, 7, 0}, {66, 66, 0, 255, 1, 1, 1, 7, 0, 2, 7, 0}, _
             {67, 67, 0, 255, 1, 1, 1, 7, 0, 3, 7, 0}, {68, 68, 0, 255, 1, 1, 1, 7, 0, 4, 7, 0}, _
             {69, 69, 0, 255, 1, 1, 1, 7, 0, 5, 7, 0}, {70, 70, 0, 255, 1, 1, 1, 7, 0, 6, 7, 0}, _
             {48, 48, 0, 255, 1, 1, 1, 7, 0, 7, 7, 0}, {49, 49, 0, 255, 1, 1, 1, 7, 0, 8, 7, 0}, _
             {50, 50, 0, 255, 1, 1, 1, 7, 0, 9, 7, 0}, {51, 51, 0, 255, 1, 1, 1, 7, 0, 10, 7, 0}, _
             {35, 35, 0, 255, 1, 1, 1, 7, 0, 11, 7, 0}, {0, 99, 0, 9, 1, 1, 1, 7, 1, 0, 1, 0}, _
             {1, 99, 0, 9, 1, 1, 1, 7, 1, 1, 1, 0}, {2, 99, 0, 9, 1, 1, 1, 7, 1, 2, 1, 0}, _
             {3, 99, 0, 9, 1, 1, 1, 7, 1, 3, 1, 0}, {1, 99, 0, 9, 1, 1, 1, 7, 2, 0, 3, 0}, _
             {2, 99, 0, 9, 1, 1, 1, 7, 2, 1, 3, 0}, {3, 99, 0, 9, 1, 1, 1, 7, 2, 2, 3, 0}, _
             {4, 99, 0, 9, 1, 1, 1, 7, 2, 3, 3, 0}, {1, 1, 1, 1, 1, 1, 0, 8, 0, 0, 8, 0}}

    ''' <summary>
    ''' Pushes column 0 of Parameter_array_1_7 and the padded names into the editor controls.
    ''' Numbers are divided by the column 5 factor, and list codes become option text for
    ''' SelectedItem. It reads column 0 and Aux_Inputs_Strings as ReadFromFile_1_7 leaves them, plus
    ''' table rows 8, 10, 16, 22, 28 and 34. A NumericUpDown throws when given a value outside its
    ''' Minimum and Maximum. One out-of-range stored value therefore stops the method at that
    ''' control and returns False without a message, leaving later controls unchanged.
    ''' </summary>
    Public Function InitialiseControlsFromFile_1_7() As Boolean

        Try


            ' Governor controls are set first, so a failure here leaves every other page
            ' unchanged.
            frmGovernor.udActSpeed.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_ACT_SPEED, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_ACT_SPEED, 5)))
            ' Option texts are assigned to SelectedItem, so they must match the combo items' text
            ' to select them.
            frmGovernor.cbActDir.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_DIR, 0), 171)
            frmGovernor.cbGovMode.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GOV_MODE, 0), 189)
            frmGovernor.cbSetSpeedSel.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_POINT_SELECTION, 0), 202)
            ' Crank boost and droop are assigned undivided; their factors are 1.
            frmGovernor.udCrankBoost.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_CRANK_BOOST, 0))
            frmGovernor.udDroop.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_PERCENT_DROOP, 0))
            frmGovernor.udStepUpRate.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_UP, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_UP, 5)))
            frmGovernor.udStepDownRate.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_DOWN, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_LIMIT_DOWN, 5)))
            frmGovernor.udEcoSetSpeed.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_SPEED, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_SET_SPEED, 5)))

            ' Start-strategy controls are divided by factors of 1, so they show the stored
            ' integers.
            frmGovernor.udInitLowSpdDelay.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED_DELAY, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED_DELAY, 5)))
            frmGovernor.udInitLowSpd.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_INIT_LOW_SPEED, 5)))
            frmGovernor.udPidTrigSpd.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_PID_ON, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RPM_PID_ON, 5)))
            frmGovernor.udRampUpTime.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RAMP_UP_TIME, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_RAMP_UP_TIME, 5)))


            ' Row 71 is ID_EGOV_SET_SPEED, so this control shows the same value as udEcoSetSpeed
            ' above.
            frmGovernor.udGenSetSpeed.Value = CDbl(Parameter_array_1_7(71, 0) / CDbl(Parameter_array_1_7(71, 5)))

            frmGovernor.udGenPIDKp.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KP, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KP, 5)))
            frmGovernor.udGenPIDKi.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KI, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KI, 5)))
            frmGovernor.udGenPIDKd.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KD, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_KD, 5)))
            frmGovernor.udGenDither.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_DITHER, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_DITHER, 5)))
            ' The gain schedule trigger has factor 10, so a stored 4 shows as 0.4.
            frmGovernor.udGenGSTrigger.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_GAIN_SCHEDULE, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_GAIN_SCHEDULE, 5)))
            frmGovernor.udGenLoadFact.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_LOADING_FAC, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_LOADING_FAC, 5)))
            frmGovernor.udGenUnloadFact.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_UNLOADING_FAC, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_EGOV_GEN_UNLOADING_FAC, 5)))


            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_USE_MPU, 0), 175)
            ' Engine numbers are divided by factors of 1; the speed actions use list 153.
            frmEngine.udTeeth.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MPU_TEETH, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MPU_TEETH, 5)))
            frmEngine.cbUnderSpdAction.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_UNDERSPEED_ACTION, 0), 153)
            frmEngine.udUSShutTh.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_THRESHOLD, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_THRESHOLD, 5)))
            frmEngine.udUSShutDelay.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_DELAY, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_US_DELAY, 5)))
            frmEngine.cbOverSpdAction.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OVERSPEED_ACTION, 0), 153)
            frmEngine.udOSShutTh.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_THRESHOLD, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_THRESHOLD, 5)))
            frmEngine.udOSShutDelay.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_DELAY, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_OS_L1_DELAY, 5)))

            ''ecomodule()
            frmGenerator.cbEcoPoles.SelectedItem = Convert.ToString((Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_ALT_POLES, 0) + 1) * 2)
            ' The pole entry above is set to the text of (code + 1) * 2, for example "4" from code
            ' 1, so it selects the combo item with that text.
            frmGenerator.cbEcoAcSys.SelectedItem = (GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_ALT_SYS, 0), 194))
            frmGenerator.udEcoCTPrim.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_CR_PRIM, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CM_CR_PRIM, 5)))
            ' The rating in tenths is divided by its factor 10, so 125 shows as 12.5. This
            ' reverses the multiplication by 10 in FinaliseConfiguration_1_7.
            frmGenerator.udEcoGenRating.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_LM_RATING, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_LM_RATING, 5)))

            ''***'timers
            frmTimers.udEcoMonOn.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_MON_ON, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_MON_ON, 5)))
            ' Timer controls are divided by factors of 1, so a stored 10 shows as 10 seconds.
            frmTimers.udEcoStopHold.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_STOP_HOLD, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_STOP_HOLD, 5)))
            frmTimers.udEcoStopFail.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_FAIL_TO_STOP, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_FAIL_TO_STOP, 5)))
            frmTimers.udEcoPowerSave.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_POWER_SAVE, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_POWER_SAVE, 5)))
            frmTimers.udEcoChangeOver.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_PAGE, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_PAGE, 5)))
            frmTimers.udEcoDeepSleep.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_DEEP_SLEEP, 0) / CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_TMR_OF_DEEP_SLEEP, 5)))

            'outputs
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_A_SOURCE, 0), 96)
            ' Output sources use list 96 and polarities list 167, the lists
            ' FinaliseConfiguration_1_7 reads them back with.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_B_SOURCE, 0), 96)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_C_SOURCE, 0), 96)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_D_SOURCE, 0), 96)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_E_SOURCE, 0), 96)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_F_SOURCE, 0), 96)
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_A_POLARITY, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_B_POLARITY, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_C_POLARITY, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_D_POLARITY, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_E_POLARITY, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_OUT_F_POLARITY, 0), 167)

            'digitalinputs
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_SOURCE, 0), 5)
            ' The name from the table is overwritten further down by the trimmed value from
            ' Aux_Inputs_Strings, which is what the box ends with.
            DigitalInputs.tbDIAName.Text = frmMain.DataSet_string.Tables(0).Rows(10).Item(3)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_POLARITY, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_ACTION, 0), 153)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_ACTIVATION, 0), 55)
            ' Delays are assigned undivided; their factors are 1.
            DigitalInputs.udDIADelay.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_A_DELAY, 0))

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_SOURCE, 0), 5)
            DigitalInputs.tbDIBName.Text = frmMain.DataSet_string.Tables(0).Rows(16).Item(3)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_POLARITY, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_ACTION, 0), 153)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_ACTIVATION, 0), 55)
            DigitalInputs.udDIBDelay.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_B_DELAY, 0))

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_SOURCE, 0), 5)
            DigitalInputs.tbDICName.Text = frmMain.DataSet_string.Tables(0).Rows(22).Item(3)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_POLARITY, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_ACTION, 0), 153)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_ACTIVATION, 0), 55)
            DigitalInputs.udDICDelay.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_C_DELAY, 0))

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_SOURCE, 0), 5)
            DigitalInputs.tbDIDName.Text = frmMain.DataSet_string.Tables(0).Rows(28).Item(3)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_POLARITY, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_ACTION, 0), 153)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_ACTIVATION, 0), 55)
            DigitalInputs.udDIDDelay.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_D_DELAY, 0))

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_SOURCE, 0), 5)
            DigitalInputs.tbDIEName.Text = frmMain.DataSet_string.Tables(0).Rows(34).Item(3)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_POLARITY, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_ACTION, 0), 153)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_ACTIVATION, 0), 55)
            DigitalInputs.udDIEDelay.Value = CDbl(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DIG_IN_E_DELAY, 0))

            'module
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_POWER_ON_LAMP_TEST, 0)
            ' The stored 0, 1 or 2 is assigned straight to CheckState, here and in the line above,
            ' reversing FinaliseConfiguration_1_7.
            frmModule.chDeepSleepEn.CheckState = Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_DEEP_SLEEP_ENABLE, 0)
            ' Contrast is assigned undivided; its factor is 1.
            frmModule.udContrast.Value = (Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_CONTRAST, 0))
            frmModule.chPowerSaveMode.CheckState = Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_POWER_SAVE_MODE, 0)

            ' The communication mode is always set to MODBUS; no array row holds it.
            frmModule.cbCommMode.SelectedItem = "MODBUS"
            ' The slave ID is shown as text, which FinaliseConfiguration_1_7 reads back with Val.
            frmModule.udMBSlave.Text = CStr(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_SLAVE_ID, 0))
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_BAUDRATE, 0), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_1_7(ID_CALIB_DATA_1_7.ID_MODBUS_PARITYBIT, 0), 198)
            ' Twelve 'A' positions accept twelve required alphanumeric characters, matching the
            ' twelve engine ID members. The mask is set before Text so the value is applied
            ' through it.
            frmModule.mtEngNo.Mask = "AAAAAAAAAAAA"
            ' Unfilled positions show as '#'.
            frmModule.mtEngNo.PromptChar = "#"c
            frmModule.mtEngNo.Text = frmMain.DataSet_string.Tables(0).Rows(8).Item(3)

            ''Di Text
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()   'Remember to Trim this at the end before storing in EEPROM
            ' TrimEnd, here and in the line above, removes only trailing spaces. A name centred by
            ' ReadFromFile_1_7 keeps its leading spaces, for example eight before "Pump", and
            ' FinaliseConfiguration_1_7 writes them back as part of the name.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()   'Remember to Trim this at the end before storing in EEPROM
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()   'Remember to Trim this at the end before storing in EEPROM
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()    'Remember to Trim this at the end before storing in EEPROM
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()   'Remember to Trim this at the end before storing in EEPROM
            ' The profile ID is trimmed the same way and keeps any leading padding.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()    'profile id

        Catch ex As Exception
            ' No message is shown; controls set before the failure keep their new values.
            Return False
        End Try

        Return True
    End Function

End Module
