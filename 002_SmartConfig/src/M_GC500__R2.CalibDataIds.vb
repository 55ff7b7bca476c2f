' Numbers the calibration data items of M_GC500__R2 with a single enum whose members take
' consecutive Integer values from 0, so each item can be addressed by a fixed index. No member
' sets an explicit value, so each value follows only from its position. There are 331 members,
' running from 0 to 330. Option Strict Off permits implicit narrowing conversions between these
' values and other numeric types anywhere in the file.
Option Strict Off
Option Explicit On
Partial Module M_GC500__R2

    ''' <summary>
    ''' The underlying type defaults to Integer. Values start at 0 and rise by one per member, so
    ''' inserting, removing or reordering a member renumbers every member after it. For example,
    ''' adding one before ID_LANGUAGE (5) moves ID_EGOV_RUNNING_STEPS from 330 to 331.
    ''' </summary>
    Public Enum ID_CALIB_DATA_GC500_R2
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_LOAD_HISTOGRAM_ENABLE
        ID_WARNING_AUTOCLEAR_LATCH
        ''' <summary>
        ''' ID_LANGUAGE is 5, counting from ID_POWER_ON_MODE at 0.
        ''' </summary>
        ID_LANGUAGE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT
        ''' <summary>
        ''' The two scheduler groups hold six members each in the same order, so ID_SCHEDULER_EN_1
        ''' is 12 and ID_SCHEDULER_EN_2 is 18. Any group-2 field equals its group-1 counterpart plus
        ''' 6.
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
        ID_CYCLIC_TIMER_EN
        ID_CYCLIC_DG_OFF_TIME
        ID_CYCLIC_DG_ON_TIME
        ''' <summary>
        ''' Inputs A to E form five consecutive five-member groups (SOURCE, POLARITY, ACTION,
        ''' ACTIVATION, DELAY) starting at 27, so ID_DIG_IN_B_SOURCE is 32 and ID_DIG_IN_E_SOURCE is
        ''' 47.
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
        ID_AN_IN_G_SENSOR
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY
        ID_HWT_SHUTDOWN_EN
        ID_HWT_SHUTDOWN_THRESHOLD
        ID_HWT_WARNING_EN
        ID_HWT_WARNING_THRESHOLD
        ID_HWT_OC_EN
        ''' <summary>
        ''' Each custom sensor table is 20 members alternating R and V for points 1 to 10. For table
        ''' 2, point k's R is 63 + 2(k-1) and its V follows directly, so ID_CUST_SENS_2_R10 is 81
        ''' and ID_CUST_SENS_2_V10 is 82.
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
        ID_LFL_FUEL_TANK_CAPACITY
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_LFL_OC_EN
        ID_FUEL_SENS_REFERENCE
        ''' <summary>
        ''' Table 3 has the same layout starting at 98, which is 35 after table 2's start because
        ''' the H input and LFL members sit between them.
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
        ''' <summary>
        ''' Table 4 starts at 129 with the same R/V alternation.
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
        ID_AN_IN_I_SENSOR
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY
        ID_SENS4_SHUTDOWN_EN
        ID_SENS4_SHUTDOWN_THRESHOLD
        ID_SENS4_WARNING_EN
        ID_SENS4_WARNING_THRESHOLD
        ID_SENS4_OC_EN
        ID_CUST_SENS_1_I1
        ID_CUST_SENS_1_O1
        ID_CUST_SENS_1_I2
        ID_CUST_SENS_1_O2
        ID_CUST_SENS_1_I3
        ID_CUST_SENS_1_O3
        ID_CUST_SENS_1_I4
        ID_CUST_SENS_1_O4
        ID_CUST_SENS_1_I5
        ID_CUST_SENS_1_O5
        ID_CUST_SENS_1_I6
        ID_CUST_SENS_1_O6
        ID_CUST_SENS_1_I7
        ID_CUST_SENS_1_O7
        ID_CUST_SENS_1_I8
        ID_CUST_SENS_1_O8
        ID_CUST_SENS_1_I9
        ID_CUST_SENS_1_O9
        ID_CUST_SENS_1_I10
        ID_CUST_SENS_1_O10
        ''' <summary>
        ''' Outputs A to F take two members each, SOURCE then POLARITY, spanning 180 to 191. Output
        ''' n's SOURCE (with A as 0) is 180 + 2n, so ID_DIG_OUT_F_SOURCE is 190.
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
        ''' The timer and monitoring block begins at 192.
        ''' </summary>
        ID_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST
        ID_TMR_MANUAL_MODE_START
        ID_TMR_AUTO_MODE_START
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
        ID_TMR_OF_AUTO_EXIT
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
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
        ID_CM_CR_PRIM
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_CT_CORRECTION
        ID_CT_LOCATION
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
        ID_MAINS_PARTIAL_HEALTHY_EN
        ''' <summary>
        ''' The mains UV, OV, UF and OF checks are each three consecutive members (EN, TRIP, RETURN)
        ''' starting at 254. ID_MAINS_OF_EN is therefore 263 and ID_MAINS_OF_RETURN_THRESH is 265.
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
        ID_WPOINT_FACTOR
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
        ''' The filter maintenance date is held as three separate members, with day at 300, month at
        ''' 301 and year at 302.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR
        'Engine Governor
        ID_EGOV_ACT_APPLICATION
        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR
        ID_EGOV_CRANK_BOOST
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME
        ID_EGOV_PID_ON_TIME
        ID_EGOV_SET_POINT_SELECTION
        ID_EGOV_PERCENT_DROOP
        ''' <summary>
        ''' The generator and engine groups are eight members each in matching order: SET_SPEED, KP,
        ''' KI, KD, DITHER, GAIN_SCHEDULE, LOADING_FAC, UNLOADING_FAC. ID_EGOV_GEN_SET_SPEED is 314
        ''' and ID_EGOV_ENG_SET_SPEED is 322, so each engine member equals its generator counterpart
        ''' plus 8.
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
        ''' <summary>
        ''' This last member is 330, so an array indexed by these values needs 331 entries, from 0
        ''' through 330.
        ''' </summary>
        ID_EGOV_RUNNING_STEPS
    End Enum

End Module
