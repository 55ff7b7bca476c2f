' Gives each calibration parameter of this controller model a fixed, zero-based integer position,
' and declares a two-dimensional integer array beside it. Because no member has an explicit value,
' each one is worth one more than the member above it, so inserting, removing or reordering a
' member shifts the number of every member after it. The array is declared without bounds, so it
' is Nothing until it is assigned or ReDim'd.
Imports SmartConfig.sCommonFunctions

Partial Module M_GC2111_R99999

    ''' <summary>
    ''' The parameter array this module's functions use. It holds no rows: nothing reaches this model.
    ''' </summary>
    Friend Parameter_array_2_299999(,) As Integer

    ''' <summary>
    ''' Define the calibration data parameters ID
    ''' </summary>
    Public Enum ID_CALIB_DATA_2_299999
        ''' <summary>
        ''' The first member gets the implicit value 0, so any member's value equals the number of
        ''' members declared above it.
        ''' </summary>
        ID_ACTIVE_PROFILE
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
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
        ''' Each digital input takes five consecutive members in the same order: SOURCE, POLARITY,
        ''' ACTION, ACTIVATION, DELAY. Here A runs from 16 to 20 and B starts at 21, so code that
        ''' steps from one input to the next must add 5, for inputs A through I.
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
        ''' Each custom sensor table has 20 members that alternate R and V, from point 1 to point
        ''' 10. Point n's R is at base plus 2 times (n minus 1), and its V is one higher. For table
        ''' 4 the base is 72, so R3 is 76 and V3 is 77.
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
        ''' The fuel section repeats the layout used just above: a selector at 92, one five-member
        ''' digital input (K), its own thresholds, and then a 20-member table. Its table is numbered
        ''' 3, so the tables run 4, 3, 2 going down the enum.
        ''' </summary>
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
        ''' Table 3 runs from 107 to 126, the same as table 4 shifted by 35.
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
        ''' The engine temperature section again uses the selector, input L, settings and table
        ''' layout. Its table, number 2, starts at 151 minus 15, which is 136.
        ''' </summary>
        ID_AN_ENG_TEMP_SENS
        ID_DIG_IN_L_SOURCE
        ID_DIG_IN_L_POLARITY
        ID_DIG_IN_L_ACTION
        ID_DIG_IN_L_ACTIVATION
        ID_DIG_IN_L_DELAY
        ID_ENG_TEMP_ACTION
        ID_ENG_TEMP_THRESHOLD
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
        ''' Analog sections S1 and S2 each begin with a selector, then one digital input (M or N),
        ''' then four threshold members, then a table. S1's selector is 156 and S2's is 186, 30
        ''' apart, which is the size of one section.
        ''' </summary>
        ID_ANLG_S1_SELECTION
        ID_DIG_IN_M_SOURCE
        ID_DIG_IN_M_POLARITY
        ID_DIG_IN_M_ACTION
        ID_DIG_IN_M_ACTIVATION
        ID_DIG_IN_M_DELAY
        ID_ANLG_S1_ACTION
        ID_ANLG_S1_THRESHOLD
        ID_ANLG_S1_THRESHOLD_TYPE
        ID_ANLG_S1_OC_EN
        ''' <summary>
        ''' The S1 table uses the same R/V alternation as the custom tables and covers 166 to 185.
        ''' S2's matching table covers 196 to 215.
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
        ''' <summary>
        ''' S3 follows the same shape, but it has separate shutdown and warning members instead of a
        ''' single action and threshold.
        ''' </summary>
        ID_ANLG_S3_CURR_SELECTION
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
        ''' <summary>
        ''' Digital outputs take only two members each, SOURCE then POLARITY. A starts at 247, and
        ''' the nine pairs, including the two PFC outputs, end at 264.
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
        ID_DIG_OUT_PFC_A_SOURCE
        ID_DIG_OUT_PFC_A_POLARITY
        ID_DIG_OUT_PFC_B_SOURCE
        ID_DIG_OUT_PFC_B_POLARITY
        ''' <summary>
        ''' The timers form a contiguous block from 265 to 282. The two MON_COUNT members sit inside
        ''' it, so the block is not made up of timers alone.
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
        ''' The alternator block runs into the under and over voltage and frequency limits. Each
        ''' limit has an EN member directly followed by its THRESHOLD, first SHUT and then WARN.
        ''' </summary>
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        ID_ALT_VLT_LOST_SHUT_EN
        ID_AUTO_LOAD_TRANSFER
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
        ''' <summary>
        ''' The current, earth leakage and load monitoring groups follow an order of action,
        ''' threshold, delay. This block starts at 308.
        ''' </summary>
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
        ''' <summary>
        ''' Mains limits come in triples of EN, TRIP and RETURN, so each limit has two thresholds
        ''' rather than one.
        ''' </summary>
        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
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
        ''' The cranking and start-disconnect settings begin at 340. LLOP and LOP members alternate
        ''' here instead of forming separate groups.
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
        ''' The battery and CA supervision groups each follow an order of action, threshold, delay,
        ''' starting at 359.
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
        ''' The maintenance threshold comes first, followed by a date split into three separate
        ''' members for day, month and year, at 373, 374 and 375.
        ''' </summary>
        ID_FILT_MAINT_ACTION
        ID_FILT_MAINT_THRESHOLD
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR
        ''' <summary>
        ''' This last member is a terminator, not a parameter. Its value, 376, equals the number of
        ''' real members above it, and it moves automatically when a member is added before it.
        ''' </summary>
        ID_CALIB_PARAM_LAST
    End Enum

End Module
