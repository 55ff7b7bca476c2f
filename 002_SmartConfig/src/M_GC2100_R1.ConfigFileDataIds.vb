' Gives every configuration data item a fixed integer identifier through one enumeration whose
' members are numbered only by their position. Numbering starts at 0 and rises by one per member,
' and no member after the first has an explicit value. Related items sit in contiguous runs, such
' as six per ID_DIG_IN_ block, twenty per R/V table and two per ID_DIG_OUT_ block. An item's
' number can therefore be worked out from the first member of its run plus an offset. Because the
' enumeration is declared in a module, it can be named without the module prefix.
Partial Module M_GC2100_R1

#Region "Enums"

    ''' <summary>
    ''' The underlying type is Integer by default, and the values run from 0 to 452, which gives 453
    ''' members. Inserting, removing or reordering any member renumbers every member after it, so
    ''' new items belong at the end if existing numbers must keep their meaning.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_2_0
        ''' <summary>
        ''' Only this member has an explicit value, and each later member is its predecessor plus
        ''' one, so ID_POWER_ON_MODE is 1 and ID_CONTRAST is 7.
        ''' </summary>
        ID_PROFILE_NAME = 0
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_LOAD_HISTOGRAM_ENABLE
        ID_AUTO_CLEAR_WARNINGS
        ID_LANGUAGE_SUPPORT
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT
        ID_BTS_FUEL_SAVER_EN
        ID_BTS_VOLT_THRESH
        ID_TMR_BTS_MON_ON
        ID_TMR_BTS_BATT_CHARG
        ID_CYCLIC_TIMER_EN
        ID_CYCLIC_DG_OFF_TIME
        ID_CYCLIC_DG_ON_TIME
        ''' <summary>
        ''' Each scheduler slot holds six consecutive members, so slot 1 starts at 20 and slot 2
        ''' starts at 26. Any field of slot 2 is its slot 1 value plus 6.
        ''' </summary>
        ID_SCHEDULER_EN_1
        ID_SCHEDULER_OCCR_1
        ID_SCHEDULER_START_DAY_1
        ID_SCHEDULER_START_TIME_1
        ID_SCHEDULER_DG_ON_TIME_1
        ID_SCHEDULER_LOAD_EN_1
        ID_SCHEDULER_EN_2
        ID_SCHEDULER_OCCR_2
        ID_SCHEDULER_START_DAY_2
        ID_SCHEDULER_START_TIME_2
        ID_SCHEDULER_DG_ON_TIME_2
        ID_SCHEDULER_LOAD_EN_2
        ID_DIG_IN_A_SOURCE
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
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_NAME
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY
        ID_AN_LOP_RES_SENS
        ID_DIG_IN_J_SOURCE
        ID_DIG_IN_J_NAME
        ID_DIG_IN_J_POLARITY
        ID_DIG_IN_J_ACTION
        ID_DIG_IN_J_ACTIVATION
        ID_DIG_IN_J_DELAY
        ''' <summary>
        ''' These five members take the values 93 to 97, just before the table that follows at 98.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_EN
        ID_LOP_RES_SHUTDOWN_THRESHOLD
        ID_LOP_RES_WARNING_EN
        ID_LOP_RES_WARNING_THRESHOLD
        ID_LOP_RES_OC_EN
        ''' <summary>
        ''' Each table stores ten points as alternating pairs, R then V, in twenty consecutive
        ''' members. Here point k's R is 98 + 2(k - 1) and its V is one more, so R10 is 116 and V10
        ''' is 117.
        ''' </summary>
        ID_CUST_SENS_4_R1
        ID_CUST_SENS_4_V1
        ID_CUST_SENS_4_R2
        ID_CUST_SENS_4_V2
        ID_CUST_SENS_4_R3
        ID_CUST_SENS_4_V3
        ID_CUST_SENS_4_R4
        ID_CUST_SENS_4_V4
        ID_CUST_SENS_4_R5
        ID_CUST_SENS_4_V5
        ID_CUST_SENS_4_R6
        ID_CUST_SENS_4_V6
        ID_CUST_SENS_4_R7
        ID_CUST_SENS_4_V7
        ID_CUST_SENS_4_R8
        ID_CUST_SENS_4_V8
        ID_CUST_SENS_4_R9
        ID_CUST_SENS_4_V9
        ID_CUST_SENS_4_R10
        ID_CUST_SENS_4_V10
        ''' <summary>
        ''' This group starts at 118, with block K source at 119. It has nine setting members
        ''' between block K and its table, whereas the group above has five.
        ''' </summary>
        ID_AN_FUEL_LVL_SENS
        ID_DIG_IN_K_SOURCE
        ID_DIG_IN_K_NAME
        ID_DIG_IN_K_POLARITY
        ID_DIG_IN_K_ACTION
        ID_DIG_IN_K_ACTIVATION
        ID_DIG_IN_K_DELAY
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_LFL_OC_ACTION
        ID_FUEL_LEVEL_REFERENCE
        ''' <summary>
        ''' This table runs from 134 to 153 and uses the same R/V pair layout as the table above.
        ''' </summary>
        ID_CUST_SENS_3_R1
        ID_CUST_SENS_3_V1
        ID_CUST_SENS_3_R2
        ID_CUST_SENS_3_V2
        ID_CUST_SENS_3_R3
        ID_CUST_SENS_3_V3
        ID_CUST_SENS_3_R4
        ID_CUST_SENS_3_V4
        ID_CUST_SENS_3_R5
        ID_CUST_SENS_3_V5
        ID_CUST_SENS_3_R6
        ID_CUST_SENS_3_V6
        ID_CUST_SENS_3_R7
        ID_CUST_SENS_3_V7
        ID_CUST_SENS_3_R8
        ID_CUST_SENS_3_V8
        ID_CUST_SENS_3_R9
        ID_CUST_SENS_3_V9
        ID_CUST_SENS_3_R10
        ID_CUST_SENS_3_V10
        ''' <summary>
        ''' This group starts at 154, with block L source at 155, and its table begins at 166.
        ''' </summary>
        ID_AN_ENG_TEMP_SENS
        ID_DIG_IN_L_SOURCE
        ID_DIG_IN_L_NAME
        ID_DIG_IN_L_POLARITY
        ID_DIG_IN_L_ACTION
        ID_DIG_IN_L_ACTIVATION
        ID_DIG_IN_L_DELAY
        ID_ENG_TEMP_SHUTDOWN_EN
        ID_ENG_TEMP_SHUTDOWN_THRESHOLD
        ID_ENG_TEMP_WARNING_EN
        ID_ENG_TEMP_WARNING_THRESHOLD
        ID_ENG_TEMP_OC_EN
        ID_CUST_SENS_2_R1
        ID_CUST_SENS_2_V1
        ID_CUST_SENS_2_R2
        ID_CUST_SENS_2_V2
        ID_CUST_SENS_2_R3
        ID_CUST_SENS_2_V3
        ID_CUST_SENS_2_R4
        ID_CUST_SENS_2_V4
        ID_CUST_SENS_2_R5
        ID_CUST_SENS_2_V5
        ID_CUST_SENS_2_R6
        ID_CUST_SENS_2_V6
        ID_CUST_SENS_2_R7
        ID_CUST_SENS_2_V7
        ID_CUST_SENS_2_R8
        ID_CUST_SENS_2_V8
        ID_CUST_SENS_2_R9
        ID_CUST_SENS_2_V9
        ID_CUST_SENS_2_R10
        ID_CUST_SENS_2_V10
        ''' <summary>
        ''' The S1 group spans 38 members, from 186 to 223. It holds this selection member, block M
        ''' at 187, six threshold members, four ID_ANLG_SHELT_ members found only in this group, a
        ''' name at 203 and a ten-point table starting at 204.
        ''' </summary>
        ID_ANLG_S1_SELECTION
        ID_DIG_IN_M_SOURCE
        ID_DIG_IN_M_NAME
        ID_DIG_IN_M_POLARITY
        ID_DIG_IN_M_ACTION
        ID_DIG_IN_M_ACTIVATION
        ID_DIG_IN_M_DELAY
        ID_ANLG_S1_THRESHOLD_TYPE
        ID_ANLG_S1_SHUTDOWN_EN
        ID_ANLG_S1_SHUTDOWN_THRESHOLD
        ID_ANLG_S1_WARNING_EN
        ID_ANLG_S1_WARNING_THRESHOLD
        ID_ANLG_S1_OC_EN
        ID_ANLG_SHELT_TEMP_THRESHOLD
        ID_ANLG_SHELT_TEMP_HYSTERESIS
        ID_ANLG_SHELT_TEMP_DELAY
        ID_ANLG_SHELT_TEMP_RUN_DURATION
        ID_ANA_S1_NAME
        ID_SENS_S1_R1
        ID_SENS_S1_V1
        ID_SENS_S1_R2
        ID_SENS_S1_V2
        ID_SENS_S1_R3
        ID_SENS_S1_V3
        ID_SENS_S1_R4
        ID_SENS_S1_V4
        ID_SENS_S1_R5
        ID_SENS_S1_V5
        ID_SENS_S1_R6
        ID_SENS_S1_V6
        ID_SENS_S1_R7
        ID_SENS_S1_V7
        ID_SENS_S1_R8
        ID_SENS_S1_V8
        ID_SENS_S1_R9
        ID_SENS_S1_V9
        ID_SENS_S1_R10
        ID_SENS_S1_V10
        ''' <summary>
        ''' S2 repeats the S1 layout without the four ID_ANLG_SHELT_ members, so it spans 34
        ''' members, from 224 to 257. Its name is at 237 and its table starts at 238.
        ''' </summary>
        ID_ANLG_S2_SELECTION
        ID_DIG_IN_N_SOURCE
        ID_DIG_IN_N_NAME
        ID_DIG_IN_N_POLARITY
        ID_DIG_IN_N_ACTION
        ID_DIG_IN_N_ACTIVATION
        ID_DIG_IN_N_DELAY
        ID_ANLG_S2_THRESHOLD_TYPE
        ID_ANLG_S2_SHUTDOWN_EN
        ID_ANLG_S2_SHUTDOWN_THRESHOLD
        ID_ANLG_S2_WARNING_EN
        ID_ANLG_S2_WARNING_THRESHOLD
        ID_ANLG_S2_OC_EN
        ID_ANA_S2_NAME
        ID_SENS_S2_R1
        ID_SENS_S2_V1
        ID_SENS_S2_R2
        ID_SENS_S2_V2
        ID_SENS_S2_R3
        ID_SENS_S2_V3
        ID_SENS_S2_R4
        ID_SENS_S2_V4
        ID_SENS_S2_R5
        ID_SENS_S2_V5
        ID_SENS_S2_R6
        ID_SENS_S2_V6
        ID_SENS_S2_R7
        ID_SENS_S2_V7
        ID_SENS_S2_R8
        ID_SENS_S2_V8
        ID_SENS_S2_R9
        ID_SENS_S2_V9
        ID_SENS_S2_R10
        ID_SENS_S2_V10
        ID_ANLG_S3_CURR_SELECTION
        ID_DIG_IN_O_SOURCE
        ID_DIG_IN_O_NAME
        ID_DIG_IN_O_POLARITY
        ID_DIG_IN_O_ACTION
        ID_DIG_IN_O_ACTIVATION
        ID_DIG_IN_O_DELAY
        ID_ANLG_S3_THRESHOLD_TYPE
        ID_ANLG_S3_CURR_SHUTDOWN_EN
        ID_ANLG_S3_CURR_SHUTDOWN_THRESHOLD
        ID_ANLG_S3_CURR_WARNING_EN
        ID_ANLG_S3_CURR_WARNING_THRESHOLD
        ID_ANLG_S3_CURR_OC_EN
        ID_ANA_S3_NAME
        ID_SENS_S3_I1
        ID_SENS_S3_V1
        ID_SENS_S3_I2
        ID_SENS_S3_V2
        ID_SENS_S3_I3
        ID_SENS_S3_V3
        ID_SENS_S3_I4
        ID_SENS_S3_V4
        ID_SENS_S3_I5
        ID_SENS_S3_V5
        ID_SENS_S3_I6
        ID_SENS_S3_V6
        ID_SENS_S3_I7
        ID_SENS_S3_V7
        ID_SENS_S3_I8
        ID_SENS_S3_V8
        ID_SENS_S3_I9
        ID_SENS_S3_V9
        ID_SENS_S3_I10
        ID_SENS_S3_V10
        ID_ANLG_S4_CURR_SELECTION
        ID_DIG_IN_P_SOURCE
        ID_DIG_IN_P_NAME
        ID_DIG_IN_P_POLARITY
        ID_DIG_IN_P_ACTION
        ID_DIG_IN_P_ACTIVATION
        ID_DIG_IN_P_DELAY
        ID_ANLG_S4_THRESHOLD_TYPE
        ID_ANLG_S4_CURR_SHUTDOWN_EN
        ID_ANLG_S4_CURR_SHUTDOWN_THRESHOLD
        ID_ANLG_S4_CURR_WARNING_EN
        ID_ANLG_S4_CURR_WARNING_THRESHOLD
        ID_ANLG_S4_CURR_OC_EN
        ID_ANA_S4_NAME
        ID_SENS_S4_I1
        ID_SENS_S4_V1
        ID_SENS_S4_I2
        ID_SENS_S4_V2
        ID_SENS_S4_I3
        ID_SENS_S4_V3
        ID_SENS_S4_I4
        ID_SENS_S4_V4
        ID_SENS_S4_I5
        ID_SENS_S4_V5
        ID_SENS_S4_I6
        ID_SENS_S4_V6
        ID_SENS_S4_I7
        ID_SENS_S4_V7
        ID_SENS_S4_I8
        ID_SENS_S4_V8
        ID_SENS_S4_I9
        ID_SENS_S4_V9
        ID_SENS_S4_I10
        ID_SENS_S4_V10
        ''' <summary>
        ''' The ID_DIG_OUT_ blocks A to G take two members each, source then polarity. Block n (with
        ''' A as 0) has its source at 326 + 2n, and block G polarity, at 339, ends the run.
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
        ID_DIG_OUT_G_SOURCE
        ID_DIG_OUT_G_POLARITY
        ''' <summary>
        ''' From here the members are single settings rather than repeated blocks, beginning at 340
        ''' with this member.
        ''' </summary>
        ID_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST
        ID_TMR_MANUAL_MODE_START
        ID_TMR_AUTO_MODE_START
        ID_TMR_OF_MON_ON
        ID_MON_COUNT_MAINS
        ID_MON_COUNT_DG
        ID_TMR_OF_WARM_UP
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP
        ID_TMR_OF_AUDIBLE_ALARM
        ID_TMR_OF_TEST_MODE
        ID_TMR_OF_AUTO_CNFG_EXIT
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        ID_AUTO_LOAD_TRANSFER
        ''' <summary>
        ''' Four limit groups follow, each holding enable then threshold for shutdown, then enable
        ''' then threshold for warning. Each group therefore takes four members: UV from 367, OV
        ''' from 371, UF from 375 and OF from 379.
        ''' </summary>
        ID_UV_SHUT_EN
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        ID_UV_WARN_THRESHOLD
        ID_OV_SHUT_EN
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        ID_OV_WARN_THRESHOLD
        ID_UF_SHUT_EN
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        ID_UF_WARN_THRESHOLD
        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        ID_OF_WARN_THRESHOLD
        ID_LOAD_CT_RATIO
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CT_LOCATION
        ID_EARTH_CT_RATIO
        ID_EARTH_LEAK_CURR_ACTION
        ID_EARTH_LEAK_CURR_THRESHOLD
        ID_EARTH_LEAK_CURR_DELAY
        ID_LM_RATING
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        ID_LM_EXT_OVLD_TRIP_EN
        ID_LM_EXT_OVLD_TRIP_THRESH
        ''' <summary>
        ''' The mains settings begin at 401 with this member, and the two phase rotation members sit
        ''' at 403 and 404.
        ''' </summary>
        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ''' <summary>
        ''' The mains limits use triples of enable, trip threshold and return threshold: UV from
        ''' 405, OV from 408, UF from 411 and OF from 414.
        ''' </summary>
        ID_MAINS_UV_EN
        ID_MAINS_UV_TRIP_THRESH
        ID_MAINS_UV_RETURN_THRESH
        ID_MAINS_OV_EN
        ID_MAINS_OV_TRIP_THRESH
        ID_MAINS_OV_RETURN_THRESH
        ID_MAINS_UF_EN
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH
        ID_MAINS_OF_EN
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH
        ''' <summary>
        ''' The starting settings run from 417 here to 427 at ID_START_CA_THRESHOLD.
        ''' </summary>
        ID_START_ATTEMPTS
        ID_START_USE_LOP
        ID_START_LOP_THRESHOLD
        ID_MON_LLOP_BEFORE_CRANK
        ID_MON_LOP_BEFORE_CRANK
        ID_START_USE_LLOP
        ID_START_LLOP_DELAY
        ID_START_DISCONN_FREQ
        ID_START_DISCONN_RPM
        ID_START_USE_CA_VOLT
        ID_START_CA_THRESHOLD
        ID_USE_MPU
        ID_MPU_TEETH
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY
        ID_OS_L2_THRESHOLD
        ''' <summary>
        ''' The ID_LOW_VBAT_, ID_HIGH_VBAT_ and ID_CA_ groups each use a triple of action, threshold
        ''' and delay, starting at 436, 439 and 442.
        ''' </summary>
        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE
        ''' <summary>
        ''' The ID_FILT_MAINT_ group holds an action, a threshold, and separate day, month and year
        ''' members. Its year member, at 452, is the highest value in the enumeration.
        ''' </summary>
        ID_FILT_MAINT_ACTION
        ID_FILT_MAINT_THRESHOLD
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR

    End Enum

#End Region

End Module
