' Gives every setting in this module's configuration file its own integer identifier. The settings
' are grouped by page: home page, digital inputs, seven analog inputs, outputs, timers, generator,
' current, load, mains, engine and governor. No member has an explicit value, so Visual Basic
' numbers them from 0 in declaration order, 524 members in all (0 to 523). A member's value is
' therefore its position in the list. Inserting, removing or reordering a member renumbers every
' member after it.
Partial Module M_GC2X__R4

#Region "Enumeration"

#Region "Collection of enumerations related to the reading / writing process"
    ''' <summary>
    ''' The underlying type defaults to Integer. Because the values are implicit, any numbers that
    ''' were stored or exchanged keep their meaning only while the member order stays the same.
    ''' Appending at the end is the only change that leaves existing numbers untouched.
    ''' </summary>
    Enum ID_CONFIG_FILE_DATA_GC2X_R4
        ' One enumeration by value to read / write
        'Home Page
        ID_PROFILE_NAME
        ''' <summary>
        ''' ID_PROFILE_NAME, the first member, is 0 and this one is 1. The home-page block ends with
        ''' ID_MODBUS_PARITYBIT at 12.
        ''' </summary>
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

        ''' <summary>
        ''' Blank lines separate groups only visually and numbering carries on, so this is 13 and
        ''' ID_SCHEDULER_LOAD_EN_2 is 31.
        ''' </summary>
        ID_BTS_FUEL_SAVER_EN
        ID_BTS_VOLT_THRESH
        ID_TMR_BTS_MON_ON
        ID_TMR_BTS_BATT_CHARG
        ID_CYCLIC_TIMER_EN
        ID_CYCLIC_DG_OFF_TIME
        ID_CYCLIC_DG_ON_TIME
        ''' <summary>
        ''' Both scheduler slots list the same six fields in the same order. A slot-2 member is
        ''' therefore its slot-1 counterpart plus 6: this is 20 and ID_SCHEDULER_EN_2 is 26.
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

        ''' <summary>
        ''' Night-mode members take 32 to 34.
        ''' </summary>
        ID_NIGHT_MODE
        ID_NIGHT_MODE_START_TIME
        ID_NIGHT_MODE_OFF_DURATION

        'Digital inputs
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

        ' analog input 1
        ID_AN_LOP_RES_SENS
        ''' <summary>
        ''' Each analog-input block opens with a selection member followed by a six-member
        ''' digital-input block lettered on from I. Here ID_AN_LOP_RES_SENS is 89 and
        ''' ID_DIG_IN_J_SOURCE is 90.
        ''' </summary>
        ID_DIG_IN_J_SOURCE
        ID_DIG_IN_J_NAME
        ID_DIG_IN_J_POLARITY
        ID_DIG_IN_J_ACTION
        ID_DIG_IN_J_ACTIVATION
        ID_DIG_IN_J_DELAY
        ''' <summary>
        ''' The enable and threshold members follow the embedded block, starting here at 96.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_EN
        ID_LOP_RES_SHUTDOWN_THRESHOLD
        ID_LOP_RES_WARNING_EN
        ID_LOP_RES_WARNING_THRESHOLD
        ID_LOP_RES_OC_EN
        ''' <summary>
        ''' These twenty members form ten R/V pairs interleaved as R1, V1, R2, V2 up to R10, V10.
        ''' Point n has R at 101 + 2(n − 1) and V one higher, so the table runs from 101 to 120.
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

        ' analog input 2
        ID_AN_FUEL_LVL_SENS
        ''' <summary>
        ''' Analog input 2 starts at 121 with ID_AN_FUEL_LVL_SENS, and this member is 122. Before
        ''' its table it carries tank-size, theft and reference members that input 1 lacks.
        ''' </summary>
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
        ''' This table uses suffix 3, while analog input 1 uses 4 and analog input 3 uses 2. The
        ''' suffix does not follow block order, so tables must be matched by name, not by counting.
        ''' Values run from 137 to 156.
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

        'analog input 3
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
        ''' <summary>
        ''' Same ten-pair layout, numbered 169 to 188.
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

        ' analog input 4
        ID_ANLG_S1_SELECTION
        ''' <summary>
        ''' Analog inputs 4 to 7 differ from 1 to 3: a threshold-type member follows the embedded
        ''' digital block, and a name member sits just before the table. ID_ANLG_S1_SELECTION is 189
        ''' and this member is 190.
        ''' </summary>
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
        ''' <summary>
        ''' Only the S1 block has these four extra members, which makes it 38 members long against
        ''' 34 for S2.
        ''' </summary>
        ID_ANLG_SHELT_TEMP_THRESHOLD
        ID_ANLG_SHELT_TEMP_HYSTERESIS
        ID_ANLG_SHELT_TEMP_DELAY
        ID_ANLG_SHELT_TEMP_RUN_DURATION
        ID_ANA_S1_NAME
        ''' <summary>
        ''' The S1 table runs from 207 to 226.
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

        ' analog input 5
        ID_ANLG_S2_SELECTION
        ''' <summary>
        ''' ID_ANLG_S2_SELECTION is 227 and this member is 228.
        ''' </summary>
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

        ' analog input 6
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

        ' analog input 7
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
        ''' <summary>
        ''' The S4 table runs from 309 to 328.
        ''' </summary>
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

        'digital outputs
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Digital outputs A to G are source/polarity pairs from 329 to 342, so output k (A = 0)
        ''' has its source at 329 + 2k.
        ''' </summary>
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

        'pre-configured custom outputs
        ID_DIG_OUT_PFC_A_SOURCE
        ''' <summary>
        ''' The two pre-configured outputs take 343 to 346.
        ''' </summary>
        ID_DIG_OUT_PFC_A_POLARITY
        ID_DIG_OUT_PFC_B_SOURCE
        ID_DIG_OUT_PFC_B_POLARITY


        'generator timers
        ID_TMR_OF_CRANKING
        ''' <summary>
        ''' Generator timers run from ID_TMR_OF_CRANKING at 347 to 365. The two blank lines above
        ''' add nothing to the numbering.
        ''' </summary>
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

        'Generator
        ID_ALT_TYPE
        ''' <summary>
        ''' The generator block runs from 366 to 390. Under- and over-voltage and frequency each
        ''' repeat shutdown enable, shutdown threshold, warning enable and warning threshold in that
        ''' order.
        ''' </summary>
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

        'Current monitoring
        ID_LOAD_CT_RATIO
        ''' <summary>
        ''' Current-monitoring members take 391 to 402.
        ''' </summary>
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CT_LOCATION
        ID_CURR_MONITOR
        ID_EARTH_CT_RATIO
        ID_HIGH_CURR_ACTION
        ID_HIGH_CURR_THRESHOLD
        ID_CURR_DELAY
        ID_LOW_CURR_ACTION
        ID_LOW_CURR_THRESHOLD

        'Load monitoring
        ID_LM_RATING
        ''' <summary>
        ''' Load-monitoring members take 403 to 411.
        ''' </summary>
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        ID_LM_EXT_OVLD_TRIP_EN
        ID_LM_EXT_OVLD_TRIP_THRESH

        'Mains settings
        ID_MAINS_MON_ON
        ''' <summary>
        ''' Mains members take 412 to 428. UV, OV, UF and OF each repeat enable, trip threshold and
        ''' return threshold.
        ''' </summary>
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_PARTIAL_HEALTHY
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


        'Engine settings

        ID_START_ATTEMPTS
        ''' <summary>
        ''' The engine block starts with ID_START_ATTEMPTS at 429. Start settings end at 439,
        ''' speed-sensing members take 440 to 447, and battery members take 448 to 453.
        ''' </summary>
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

        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY

        ' common alarm
        ID_CA_ACTION
        ''' <summary>
        ''' Common alarm takes 454 to 456, preheating 457 to 459, and filter maintenance 460 to 464,
        ''' with day, month and year as separate members.
        ''' </summary>
        ID_CA_THRESHOLD
        ID_CA_DELAY

        ' preheating
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        ' filter action traget
        ID_FILT_MAINT_ACTION
        ID_FILT_MAINT_THRESHOLD
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR

        'GOV
        ID_EGOV_ACT_APPLICATION
        ''' <summary>
        ''' The governor block starts with ID_EGOV_ACT_APPLICATION at 465.
        ''' </summary>
        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR
        ID_EGOV_GOV_MODE
        ID_EGOV_RPM_RECOVERY
        ID_EGOV_VLT_LOW_RECOVERY
        ID_EGOV_LOW_LOAD_LIMIT_ENTRY
        ID_EGOV_LOW_LOAD_LIMIT_EXIT
        ID_EGOV_RECOVERY_TIME
        ID_EGOV_VLT_LOW_SATURATION
        ID_EGOV_RPM_LIMIT_UP
        ID_EGOV_RPM_LIMIT_DOWN
        ''' <summary>
        ''' Eleven RPM/load pairs are interleaved from ID_EGOV_RPM_R1 at 477 to ID_EGOV_LOAD_L11 at
        ''' 498.
        ''' </summary>
        ID_EGOV_RPM_R1
        ID_EGOV_LOAD_L1
        ID_EGOV_RPM_R2
        ID_EGOV_LOAD_L2
        ID_EGOV_RPM_R3
        ID_EGOV_LOAD_L3
        ID_EGOV_RPM_R4
        ID_EGOV_LOAD_L4
        ID_EGOV_RPM_R5
        ID_EGOV_LOAD_L5
        ID_EGOV_RPM_R6
        ID_EGOV_LOAD_L6
        ID_EGOV_RPM_R7
        ID_EGOV_LOAD_L7
        ID_EGOV_RPM_R8
        ID_EGOV_LOAD_L8
        ID_EGOV_RPM_R9
        ID_EGOV_LOAD_L9
        ID_EGOV_RPM_R10
        ID_EGOV_LOAD_L10
        ID_EGOV_RPM_R11
        ID_EGOV_LOAD_L11

        ID_EGOV_SET_POINT_SELECTION
        ''' <summary>
        ''' ID_EGOV_SET_POINT_SELECTION is 499.
        ''' </summary>
        ID_EGOV_PERCENT_DROOP
        ID_EGOV_SET_SPEED
        ''' <summary>
        ''' The GEN and ENG groups list set speed, KP, KI, KD, dither, gain schedule, loading and
        ''' unloading in the same order. An ENG member is its GEN counterpart plus 8: GEN_KP is 502
        ''' and ENG_KP is 510.
        ''' </summary>
        ID_EGOV_GEN_KP
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC
        ID_EGOV_ENG_SET_SPEED
        ID_EGOV_ENG_KP
        ID_EGOV_ENG_KI
        ID_EGOV_ENG_KD
        ID_EGOV_ENG_DITHER
        ID_EGOV_ENG_GAIN_SCHEDULE
        ID_EGOV_ENG_LOADING_FAC
        ID_EGOV_ENG_UNLOADING_FAC
        ID_EGOV_CRANK_BOOST
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME
        ID_EGOV_PID_ON_TIME
        ''' <summary>
        ''' ID_EGOV_RUNNING_STEPS is the last member at 523. A member appended after it would take
        ''' 524.
        ''' </summary>
        ID_EGOV_RUNNING_STEPS


    End Enum
#End Region

#End Region

End Module
