' Numbers the calibration data items of the M_GC1100_R1 module through one enum,
' ID_CALIB_DATA_1_8, that has no explicit initializers, so each member's value is its zero-based
' position in the list. Because values come only from order, inserting, deleting or moving a
' member shifts every member after it, and any stored or exchanged numeric ID would then name a
' different item. Related settings sit in fixed-stride runs, so an item's value can be worked out
' from the first member of its run plus an offset.
Partial Module M_GC1100_R1

    ''======================================================================================================================================================================================================================================================================
    ''======================================================================================================================================================================================================================================================================
    ''DEFINE CALIB DATA ID COMMAND
    Public Enum ID_CALIB_DATA_1_8
        ''' <summary>
        ''' First member, so it takes the value 0 under the default enum numbering, and the
        ''' underlying type is Integer because none is given.
        ''' </summary>
        ID_ACTIVE_PROFILE
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_LOAD_HISTOGRAM_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT
        ''' <summary>
        ''' Each scheduler slot spans six consecutive values in the order EN, OCCR, START_DAY,
        ''' START_TIME, DG_ON_TIME, LOAD_EN; slot 1 starts at 11 and slot 2 at 17, so a slot-n field
        ''' equals its slot-1 value plus 6 times (n - 1).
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
        ''' Digital inputs A to E each take five consecutive values in the order SOURCE, POLARITY,
        ''' ACTION, ACTIVATION, DELAY; A_SOURCE is 23, so E_DELAY is 23 + 4*5 + 4 = 47.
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
        ''' From here inputs G, H and F each begin with an AN_IN_x_SENSOR entry ahead of their five
        ''' DIG_IN fields, and they come in the order G, H, F rather than alphabetically; their
        ''' sensor entries are 48, 77 and 110, with differing runs of other entries between them.
        ''' </summary>
        ID_AN_IN_G_SENSOR
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY
        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN
        ''' <summary>
        ''' Each custom sensor table interleaves ten R/V pairs, R1 V1 up to R10 V10, so Vk is Rk + 1
        ''' and Rk is R1 + 2*(k - 1); here R1 is 57, giving R10 = 57 + 18 = 75 and V10 = 76. Tables
        ''' 3 and 4 repeat this layout from 90 and 121.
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
        ID_AN_IN_H_SENSOR
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_NOTIFICATION_EN
        ID_LFL_NOTIFICATION_THRESHOLD
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_LFL_OC_EN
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
        ID_AN_IN_F_SENSOR
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY
        ID_LOP_SHUTDOWN_EN
        ID_LOP_SHUTDOWN_THRESHOLD
        ID_LOP_WARNING_EN
        ID_LOP_WARNING_THRESHOLD
        ID_LOP_OC_EN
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
        ''' Digital outputs A to F take two values each, SOURCE then POLARITY, starting at 141;
        ''' output F's POLARITY is 141 + 5*2 + 1 = 152.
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
        ''' The timer run starts at 153, but ID_MON_COUNT_MAINS and ID_MON_COUNT_DG sit inside it,
        ''' so the TMR_OF names do not form one unbroken range of values.
        ''' </summary>
        ID_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST
        ID_TMR_OF_START
        ID_TMR_OF_MON_ON
        ID_MON_COUNT_MAINS
        ID_MON_COUNT_DG
        ID_TMR_OF_WARMUP
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP
        ID_TMR_OF_AUDIBLE_ALARM
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        ID_AUTO_LOAD_TRANSFER
        ''' <summary>
        ''' Generator UV, OV, UF and OF limits each take four values (SHUT_EN, SHUT_THRESHOLD,
        ''' WARN_EN, WARN_THRESHOLD); ID_UV_SHUT_EN is 177, so ID_OF_WARN_THRESHOLD is 177 + 3*4 + 3
        ''' = 192.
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
        ID_CM_CR_PRIM
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_CT_CORRECTION
        ID_LM_RATING
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        ID_LM_EXT_OVLD_TRIP_EN
        ID_LM_EXT_OVLD_TRIP_THRESH
        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ''' <summary>
        ''' Mains UV, OV, UF and OF limits each take three values (EN, TRIP_THRESH, RETURN_THRESH)
        ''' starting at 211, ending with ID_MAINS_OF_RETURN_THRESH at 222.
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
        ID_FILT_MAINT_ACTION
        ID_FILT_MAINT_THRESHOLD
        ''' <summary>
        ''' DAY, MONTH and YEAR are three separate IDs, 256 to 258, directly after
        ''' ID_FILT_MAINT_THRESHOLD at 255.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR
        ID_EGOV_ACT_APPLICATION 
        ID_EGOV_ACT_SPEED 
        ID_EGOV_DIR 
        ID_EGOV_CRANK_BOOST 
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME
        ID_EGOV_SET_POINT_SELECTION
        ID_EGOV_PERCENT_DROOP 
        ''' <summary>
        ''' The GEN and ENG governor sets list the same eight fields in the same order, so each
        ''' ID_EGOV_ENG_x equals the matching ID_EGOV_GEN_x + 8; for example GEN_SET_SPEED is 269
        ''' and ENG_SET_SPEED is 277.
        ''' </summary>
        ID_EGOV_GEN_SET_SPEED 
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
        ID_EGOV_RUNNING_STEPS
        ''' <summary>
        ''' Three PH tables of thirteen channels each (CH0 to CH12) follow, so ID_PH_n_CHk equals
        ''' 286 + 13*(n - 1) + k; ID_PH_2_CH0 is therefore 299 and ID_PH_3_CH12 is 324.
        ''' </summary>
        ID_PH_1_CH0
        ID_PH_1_CH1
        ID_PH_1_CH2
        ID_PH_1_CH3
        ID_PH_1_CH4
        ID_PH_1_CH5
        ID_PH_1_CH6
        ID_PH_1_CH7
        ID_PH_1_CH8
        ID_PH_1_CH9
        ID_PH_1_CH10
        ID_PH_1_CH11
        ID_PH_1_CH12
        ID_PH_2_CH0
        ID_PH_2_CH1
        ID_PH_2_CH2
        ID_PH_2_CH3
        ID_PH_2_CH4
        ID_PH_2_CH5
        ID_PH_2_CH6
        ID_PH_2_CH7
        ID_PH_2_CH8
        ID_PH_2_CH9
        ID_PH_2_CH10
        ID_PH_2_CH11
        ID_PH_2_CH12
        ID_PH_3_CH0
        ID_PH_3_CH1
        ID_PH_3_CH2
        ID_PH_3_CH3
        ID_PH_3_CH4
        ID_PH_3_CH5
        ID_PH_3_CH6
        ID_PH_3_CH7
        ID_PH_3_CH8
        ID_PH_3_CH9
        ID_PH_3_CH10
        ID_PH_3_CH11
        ID_PH_3_CH12
        ''' <summary>
        ''' Sentinel with value 325, equal to the number of members above it, so it can bound a loop
        ''' over every ID or size a per-ID array; new members must go above it to keep that
        ''' equality.
        ''' </summary>
        ID_CALIB_PARAM_LAST
    End Enum
    ''======================================================================================================================================================================================================================================================================
    ''======================================================================================================================================================================================================================================================================

End Module
