' Declares, as part of a partial module, one enumeration that gives each calibration setting of
' this configuration a small integer. No member sets a value, so each takes its position in
' declaration order counted from zero, and the list order is the numbering. Related settings are
' grouped: general and communication settings, then the BTS, cyclic and night-mode groups. After
' those come the digital inputs and the analog sensor setups, each setup with a twenty-member R/V
' or I/V table. The list ends with digital outputs, timers, and the ALT, LM, MAINS, START, VBAT
' and maintenance groups.
Partial Module M_GC2111__R6

    ''' <summary>
    ''' The underlying type is Integer by default, and the members run from 0 to 421, 422 names in
    ''' all. Inserting, removing or reordering a member changes the value of every member after it.
    ''' Any value saved or exchanged under the old order would then name a different setting, so new
    ''' members go after the last one if existing values are to hold.
    ''' </summary>
    Public Enum ID_CALIB_DATA_GC2111_R6
        ''' <summary>
        ''' First member, value 0. Each name below is one greater than the one above it, so
        ''' ID_CONTRAST is 4 and ID_COMM_MODE is 6.
        ''' </summary>
        ID_ACTIVE_PROFILE
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_PASSWORD_LOCK_EN
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT
        ID_CAN_J1939
        ID_CAN_AMBER_LAMP_ACTION
        ID_CAN_AMBER_LAMP_ACTIVATION
        ID_CAN_AMBER_LAMP_ACTIVATION_DELAY
        ID_CAN_RED_LAMP_ACTION
        ID_CAN_RED_LAMP_ACTIVATION
        ID_CAN_RED_LAMP_ACTIVATION_DELAY
        ID_CAN_MIL_LAMP_ACTION
        ID_CAN_MIL_LAMP_ACTIVATION
        ID_CAN_MIL_LAMP_ACTIVATION_DELAY
        ID_CAN_PROTECT_LAMP_ACTION
        ID_CAN_PROTECT_LAMP_ACTIVATION
        ID_CAN_PROTECT_LAMP_ACTIVATION_DELAY
        ID_BTS_FUEL_SAVER_EN
        ID_BTS_VOLT_THRESH
        ID_TMR_BTS_MON_ON
        ID_TMR_BTS_BATT_CHARG
        ID_CYCLIC_TIMER_EN
        ID_CYCLIC_DG_OFF_TIME
        ID_CYCLIC_DG_ON_TIME
        ID_NIGHT_MODE
        ID_NIGHT_MODE_START_TIME
        ID_NIGHT_MODE_OFF_DURATION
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
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY
        ID_AN_LOP_RES_SENS
        ID_DIG_IN_J_SOURCE
        ID_DIG_IN_J_POLARITY
        ID_DIG_IN_J_ACTION
        ID_DIG_IN_J_ACTIVATION
        ID_DIG_IN_J_DELAY
        ID_LOP_RES_SHUTDOWN_EN
        ID_LOP_RES_SHUTDOWN_THRESHOLD
        ID_LOP_RES_WARNING_EN
        ID_LOP_RES_WARNING_THRESHOLD
        ID_LOP_RES_OC_EN
        ''' <summary>
        ''' Ten R/V pairs, R before V, fill 89 to 108. The k-th pair has R at 89 + 2 × (k − 1) and V
        ''' one after it, so R3 is 93 and V3 is 94.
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
        ID_AN_FUEL_LVL_SENS
        ID_DIG_IN_K_SOURCE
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
        ID_FUEL_LITRS_PER_HOUR_THRESHOLD
        ID_FUEL_DISPLAY_IN_LITRS_EN
        ''' <summary>
        ''' Same twenty-member layout as the table above, here from 124 to 143. The tables appear in
        ''' the order 4, 3, 2 and then S1, S2, S3, so the number in a name does not follow its
        ''' position.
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
        ID_AN_ENG_TEMP_SENS
        ID_DIG_IN_L_SOURCE
        ID_DIG_IN_L_POLARITY
        ID_DIG_IN_L_ACTION
        ID_DIG_IN_L_ACTIVATION
        ID_DIG_IN_L_DELAY
        ID_ENG_TEMP_ACTION
        ID_ENG_TEMP_THRESHOLD
        ID_ENG_TEMP_OC_EN
        ''' <summary>
        ''' Third table of this shape, 153 to 172, placed after the ENG_TEMP limit members.
        ''' </summary>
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
        ''' Each of S1 to S4 opens with a selection member, then a five-member digital input block
        ''' (M, N, O, P in turn), then its own limit members. The count of limit members differs:
        ''' five for S1, four for S2, five for S3 and eight for S4. No fixed stride separates one S
        ''' block from the next.
        ''' </summary>
        ID_ANLG_S1_SELECTION
        ID_DIG_IN_M_SOURCE
        ID_DIG_IN_M_POLARITY
        ID_DIG_IN_M_ACTION
        ID_DIG_IN_M_ACTIVATION
        ID_DIG_IN_M_DELAY
        ID_ANLG_HIGH_SHELT_THRESH
        ID_ANLG_LOW_SHELT_THRESH
        ID_ANLG_SHELT_MON_DELAY
        ID_ANLG_SHELT_RUN_TIME
        ID_ANLG_SHELT_TEMP_OC_EN
        ''' <summary>
        ''' S1 table, 184 to 203, two members per point with R before V.
        ''' </summary>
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
        ID_ANLG_S2_SELECTION
        ID_DIG_IN_N_SOURCE
        ID_DIG_IN_N_POLARITY
        ID_DIG_IN_N_ACTION
        ID_DIG_IN_N_ACTIVATION
        ID_DIG_IN_N_DELAY
        ID_ANLG_S2_ACTION
        ID_ANLG_S2_THRESHOLD
        ID_ANLG_S2_THRESHOLD_TYPE
        ID_ANLG_S2_OC_EN
        ''' <summary>
        ''' S2 table, 214 to 233, following the four S2 limit members directly.
        ''' </summary>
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
        ID_ANLG_S3_SELECTION
        ID_DIG_IN_O_SOURCE
        ID_DIG_IN_O_POLARITY
        ID_DIG_IN_O_ACTION
        ID_DIG_IN_O_ACTIVATION
        ID_DIG_IN_O_DELAY
        ID_ANLG_S3_CURR_SHUTDOWN_EN
        ID_ANLG_S3_CURR_SHUTDOWN_THRESHOLD
        ID_ANLG_S3_CURR_WARNING_EN
        ID_ANLG_S3_CURR_WARNING_THRESHOLD
        ID_ANLG_S3_CURR_OC_EN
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
        ID_ANLG_S4_SELECTION
        ID_DIG_IN_P_SOURCE
        ID_DIG_IN_P_POLARITY
        ID_DIG_IN_P_ACTION
        ID_DIG_IN_P_ACTIVATION
        ID_DIG_IN_P_DELAY
        ''' <summary>
        ''' Eight fuel limit members belonging to the S4 block, 271 to 278. They mirror the names of
        ''' the LFL and fuel theft members earlier in the list but are separate values.
        ''' </summary>
        ID_FUEL_VLT_SENS_LFL_SHUTDOWN_EN
        ID_FUEL_VLT_SENS_LFL_SHUTDOWN_THRESHOLD
        ID_FUEL_VLT_SENS_LFL_WARNING_EN
        ID_FUEL_VLT_SENS_LFL_WARNING_THRESHOLD
        ID_FUEL_VLT_SENS_FUEL_THEFT_ALARM_EN
        ID_FUEL_VLT_SENS_FUEL_THEFT_THRESHOLD
        ID_FUEL_VLT_SENS_FUEL_LITRS_PER_HOUR_THRESHOLD
        ID_FUEL_VLT_SENS_FUEL_DISPLAY_IN_LITRS_EN
        ''' <summary>
        ''' Tank geometry members, 279 to 286, between the S4 limits and the outputs.
        ''' </summary>
        ID_FUEL_TANK_SENSOR_LOW_VTG
        ID_FUEL_TANK_SENSOR_HIGH_VTG
        ID_FUEL_TANK_WITH_STEP
        ID_FUEL_TANK_WIDTH
        ID_FUEL_TANK_L1
        ID_FUEL_TANK_H1
        ID_FUEL_TANK_L2
        ID_FUEL_TANK_H2
        ''' <summary>
        ''' Seven outputs, A to G, each only a source/polarity pair with no action or delay, from
        ''' 287 to 300. Counting A as 0, output k's source is 287 + 2 × k, so G_SOURCE is 299.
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
        ''' Timer and monitor-count members, 301 to 318. The two MON_COUNT members sit among the TMR
        ''' members rather than in a group of their own.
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
        ''' <summary>
        ''' ALT and DG group, 319 to 343, each shutdown and warning limit given as an enable member
        ''' followed by its threshold.
        ''' </summary>
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        ID_AUTO_LOAD_TRANSFER
        ID_ALT_WAVE_DETECTION_EN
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
        ID_CM_CT_CORRECTION
        ID_CT_LOCATION
        ID_FAN_CURR_MON_EN
        ID_FAN_CURR_CT_RATIO
        ID_FAN_CURR_HIGH_THRESHOLD
        ID_FAN_CURR_HIGH_ACTION
        ID_FAN_CURR_LOW_THRESHOLD
        ID_FAN_CURR_LOW_ACTION
        ID_FAN_CURR_MON_DELAY
        ID_LM_RATING
        ID_LM_FULL_LOAD_CURRENT
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        ID_LM_UNBALANCE_LOAD_ACT_THRESHOLD
        ''' <summary>
        ''' MAINS group, 366 to 382. Each limit after the display member is a triple: enable, trip
        ''' threshold, return threshold.
        ''' </summary>
        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_3_PHASE_DISPLAY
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
        ''' START group from 383. The two MON_*_BEFORE_CRANK members are placed between
        ''' START_LOP_THRESHOLD and START_USE_LLOP, not at the end of the group.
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
        ''' Battery limits use action, threshold, delay triples, low at 402 to 404 and high at 405
        ''' to 407.
        ''' </summary>
        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY
        ID_VBATT_MON_J1939
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY
        ID_CA_BY_J1939
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE
        ID_AMB_TEMP_EN_DIS
        ID_FILT_MAINT_ACTION
        ID_FILT_MAINT_THRESHOLD
        ''' <summary>
        ''' The threshold is held as separate day, month and year members, 419 to 421, following the
        ''' action and the plain threshold member.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ''' <summary>
        ''' Last member, 421. A setting added after it takes 422 and leaves every existing value
        ''' unchanged.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_YEAR
    End Enum
End Module
