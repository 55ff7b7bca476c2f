' Defines the integer identifiers for a device's configuration parameters and for its value-choice
' tables, plus the Win32 declarations used to ask Windows for device-interface notifications. In
' both enumerations of myDefinitions only the first member is given a value, and each later member
' is one more than the one before it, so a member's value is fixed by its position alone. The
' device-detection part pairs broadcast-structure layouts with RegisterDeviceNotification and
' UnregisterDeviceNotification. A filter built from one of those layouts has to be placed in
' unmanaged memory and passed to registration, and the handle registration returns is what
' unregistration later takes. Option Strict Off lets implicit narrowing conversions and late
' binding compile anywhere in this file.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Partial Public Class myDefinitions
    ''' <summary>
    ''' Only ID_LANGUAGE is given a value, and each later member counts up by one, so inserting,
    ''' removing or reordering a member renumbers every member after it. Worked out: the ten
    ''' settings from ID_LANGUAGE to ID_MODBUS_BAUDRATE take 0 to 9, so ID_PH_1_CH0 is 10 and
    ''' ID_PH_3_CH9 is 39.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_2_4
        ID_LANGUAGE = 0
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_EXT_EVENT_LOG
        ID_DEEP_SLEEP_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ''' <summary>
        ''' Three groups of ten channels, CH0 to CH9, sit back to back, so group g, channel c has
        ''' the value 10 + 10*(g-1) + c; for example ID_PH_2_CH4 = 10 + 10 + 4 = 24.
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

        ''' <summary>
        ''' Analog input A opens a block made of the sensor choice, a five-member multiple-events
        ''' input, a three-member action/threshold/enable group and a 20-member custom sensor table;
        ''' with ID_AN_IN_A_SENSOR at 85 the block spans 85 to 113, which puts ID_AN_IN_B_SENSOR on
        ''' 114.
        ''' </summary>
        ID_AN_IN_A_SENSOR

        'multiple events
        ID_DIG_IN_M_SOURCE
        ID_DIG_IN_M_POLARITY
        ID_DIG_IN_M_ACTION
        ID_DIG_IN_M_ACTIVATION
        ID_DIG_IN_M_DELAY

        ID_LOP_ACTION
        ID_LOP_THRESHOLD
        ID_LOP_OC_EN

        'custom sensor 1
        ID_CUST_SENS_1_R1
        ''' <summary>
        ''' Together with R1 just above, ten R and V entries alternate R1, V1, R2, V2 through R10,
        ''' V10, so Rk sits 2*(k-1) after R1 and Vk one past Rk; here R1 is 94, this V1 is 95 and
        ''' V10 is 113.
        ''' </summary>
        ID_CUST_SENS_1_V1
        ID_CUST_SENS_1_R2
        ID_CUST_SENS_1_V2
        ID_CUST_SENS_1_R3
        ID_CUST_SENS_1_V3
        ID_CUST_SENS_1_R4
        ID_CUST_SENS_1_V4
        ID_CUST_SENS_1_R5
        ID_CUST_SENS_1_V5
        ID_CUST_SENS_1_R6
        ID_CUST_SENS_1_V6
        ID_CUST_SENS_1_R7
        ID_CUST_SENS_1_V7
        ID_CUST_SENS_1_R8
        ID_CUST_SENS_1_V8
        ID_CUST_SENS_1_R9
        ID_CUST_SENS_1_V9
        ID_CUST_SENS_1_R10
        ID_CUST_SENS_1_V10

        ''' <summary>
        ''' Inputs B to F repeat input A's 29-member layout, but input C carries a seven-member
        ''' group where the others have three, which makes C's block 33 long; so B starts at 114, C
        ''' at 143, D at 176, E at 205 and F at 234.
        ''' </summary>
        ID_AN_IN_B_SENSOR

        'multiple events
        ID_DIG_IN_N_SOURCE
        ID_DIG_IN_N_POLARITY
        ID_DIG_IN_N_ACTION
        ID_DIG_IN_N_ACTIVATION
        ID_DIG_IN_N_DELAY

        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN

        'custom sensor 2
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

        ID_AN_IN_C_SENSOR

        'multiple events
        ID_DIG_IN_O_SOURCE
        ID_DIG_IN_O_POLARITY
        ID_DIG_IN_O_ACTION
        ID_DIG_IN_O_ACTIVATION
        ID_DIG_IN_O_DELAY

        ''' <summary>
        ''' These seven members replace the three-member action/threshold/enable group that the
        ''' other analog inputs carry, and they are why input C's block runs to 33 entries.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD

        'custom sensor 3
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

        ID_AN_IN_D_SENSOR

        'multiple events
        ID_DIG_IN_P_SOURCE
        ID_DIG_IN_P_POLARITY
        ID_DIG_IN_P_ACTION
        ID_DIG_IN_P_ACTIVATION
        ID_DIG_IN_P_DELAY

        ID_TP_ACTION
        ID_TP_THRESHOLD
        ID_TP_OC_EN

        'custom sensor 4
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

        ID_AN_IN_E_SENSOR

        'multiple events
        ID_DIG_IN_Q_SOURCE
        ID_DIG_IN_Q_POLARITY
        ID_DIG_IN_Q_ACTION
        ID_DIG_IN_Q_ACTIVATION
        ID_DIG_IN_Q_DELAY

        ID_INT_ACTION
        ID_INT_THRESHOLD
        ID_INT_OC_EN

        'custom sensor 5
        ID_CUST_SENS_5_R1
        ID_CUST_SENS_5_V1
        ID_CUST_SENS_5_R2
        ID_CUST_SENS_5_V2
        ID_CUST_SENS_5_R3
        ID_CUST_SENS_5_V3
        ID_CUST_SENS_5_R4
        ID_CUST_SENS_5_V4
        ID_CUST_SENS_5_R5
        ID_CUST_SENS_5_V5
        ID_CUST_SENS_5_R6
        ID_CUST_SENS_5_V6
        ID_CUST_SENS_5_R7
        ID_CUST_SENS_5_V7
        ID_CUST_SENS_5_R8
        ID_CUST_SENS_5_V8
        ID_CUST_SENS_5_R9
        ID_CUST_SENS_5_V9
        ID_CUST_SENS_5_R10
        ID_CUST_SENS_5_V10

        ID_AN_IN_F_SENSOR

        'multiple events
        ID_DIG_IN_R_SOURCE
        ID_DIG_IN_R_POLARITY
        ID_DIG_IN_R_ACTION
        ID_DIG_IN_R_ACTIVATION
        ID_DIG_IN_R_DELAY

        ID_EGT_ACTION
        ID_EGT_THRESHOLD
        ID_EGT_OC_EN

        'custom sensor 6
        ID_CUST_SENS_6_R1
        ID_CUST_SENS_6_V1
        ID_CUST_SENS_6_R2
        ID_CUST_SENS_6_V2
        ID_CUST_SENS_6_R3
        ID_CUST_SENS_6_V3
        ID_CUST_SENS_6_R4
        ID_CUST_SENS_6_V4
        ID_CUST_SENS_6_R5
        ID_CUST_SENS_6_V5
        ID_CUST_SENS_6_R6
        ID_CUST_SENS_6_V6
        ID_CUST_SENS_6_R7
        ID_CUST_SENS_6_V7
        ID_CUST_SENS_6_R8
        ID_CUST_SENS_6_V8
        ID_CUST_SENS_6_R9
        ID_CUST_SENS_6_V9
        ID_CUST_SENS_6_R10
        ID_CUST_SENS_6_V10

        ID_AN_IN_G_SENSOR

        ID_ANX_ACTION
        ID_ANX_THRESHOLD
        ID_ANX_OC_EN

        'custom sensor 7
        ID_CUST_SENS_7_R1
        ID_CUST_SENS_7_V1
        ID_CUST_SENS_7_R2
        ID_CUST_SENS_7_V2
        ID_CUST_SENS_7_R3
        ID_CUST_SENS_7_V3
        ID_CUST_SENS_7_R4
        ID_CUST_SENS_7_V4
        ID_CUST_SENS_7_R5
        ID_CUST_SENS_7_V5
        ID_CUST_SENS_7_R6
        ID_CUST_SENS_7_V6
        ID_CUST_SENS_7_R7
        ID_CUST_SENS_7_V7
        ID_CUST_SENS_7_R8
        ID_CUST_SENS_7_V8
        ID_CUST_SENS_7_R9
        ID_CUST_SENS_7_V9
        ID_CUST_SENS_7_R10
        ID_CUST_SENS_7_V10

        ID_AN_IN_H_SENSOR

        ID_ANY_ACTION
        ID_ANY_THRESHOLD
        ID_ANY_OC_EN

        'custom sensor 8
        ID_CUST_SENS_8_R1
        ID_CUST_SENS_8_V1
        ID_CUST_SENS_8_R2
        ID_CUST_SENS_8_V2
        ID_CUST_SENS_8_R3
        ID_CUST_SENS_8_V3
        ID_CUST_SENS_8_R4
        ID_CUST_SENS_8_V4
        ID_CUST_SENS_8_R5
        ID_CUST_SENS_8_V5
        ID_CUST_SENS_8_R6
        ID_CUST_SENS_8_V6
        ID_CUST_SENS_8_R7
        ID_CUST_SENS_8_V7
        ID_CUST_SENS_8_R8
        ID_CUST_SENS_8_V8
        ID_CUST_SENS_8_R9
        ID_CUST_SENS_8_V9
        ID_CUST_SENS_8_R10
        ID_CUST_SENS_8_V10

        ID_AN_IN_I_SENSOR

        ID_ANZ_ACTION
        ID_ANZ_THRESHOLD
        ID_ANZ_OC_EN

        'custom sensor 9
        ID_CUST_SENS_9_R1
        ID_CUST_SENS_9_V1
        ID_CUST_SENS_9_R2
        ID_CUST_SENS_9_V2
        ID_CUST_SENS_9_R3
        ID_CUST_SENS_9_V3
        ID_CUST_SENS_9_R4
        ID_CUST_SENS_9_V4
        ID_CUST_SENS_9_R5
        ID_CUST_SENS_9_V5
        ID_CUST_SENS_9_R6
        ID_CUST_SENS_9_V6
        ID_CUST_SENS_9_R7
        ID_CUST_SENS_9_V7
        ID_CUST_SENS_9_R8
        ID_CUST_SENS_9_V8
        ID_CUST_SENS_9_R9
        ID_CUST_SENS_9_V9
        ID_CUST_SENS_9_R10
        ID_CUST_SENS_9_V10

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

        ID_DIG_OUT_H_SOURCE
        ID_DIG_OUT_H_POLARITY

        ID_DIG_OUT_I_SOURCE
        ID_DIG_OUT_I_POLARITY

        ''' <summary>
        ''' From here the groups simply continue the count: the fourteen timer and count settings
        ''' take 353 to 366, and ID_ALT_TYPE is 367.
        ''' </summary>
        ID_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST
        ID_TMR_OF_MON_ON
        ID_MON_COUNT_MAINS
        ID_MON_COUNT_DG
        ID_TMR_OF_START
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP

        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ

        ID_DG_PHASE_SEQUENCE
        ID_DG_PHASE_ROT_ACTION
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
        ID_CM_OC_RATING
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_OC_ACTION
        ID_CM_UNBALANCE_ACTION
        ID_CM_UNBALANCE_TH
        ID_CM_UNBALANCE_DELAY
        ID_LM_RATING
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_ACTION

        ID_LOAD_SHARING
        ID_LOAD_FAIL_TO_SYNC
        ID_LOAD_SHARING_ACTION

        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_SEQUENCE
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
        ID_START_ATTEMPTS
        ID_START_USE_LOP
        ID_START_LOP_THRESHOLD
        ID_START_LOP_AT_CRANK
        ID_START_USE_LLOP
        ID_START_LLOP_DELAY
        ID_START_DISCONN_FREQ
        ID_START_DISCONN_RPM

        ID_USE_MPU
        ID_MPU_TEETH
        ID_WPOINT_FACTOR

        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY

        ID_OS_THRESHOLD
        ID_OS_DELAY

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

        ID_MAINT_OIL_ACTION
        ID_MAINT_OIL_THRESHOLD
        ID_MAINT_AIR_ACTION
        ID_MAINT_AIR_THRESHOLD
        ID_MAINT_FUEL_ACTION
        ID_MAINT_FUEL_THRESHOLD

        'egov parameters
        ID_EGOV_ACT_SPEED
        ''' <summary>
        ''' With ID_EGOV_ACT_SPEED just above at 455, the governor settings run to 478, and the GEN
        ''' and ENG groups mirror each other eight members apart, for example ID_EGOV_GEN_KP 464 and
        ''' ID_EGOV_ENG_KP 472.
        ''' </summary>
        ID_EGOV_DIR
        ID_EGOV_GOV_MODE
        ID_EGOV_SET_POINT_SELECTION
        ID_EGOV_GOV_LIMIT_LOW
        ID_EGOV_GOV_LIMIT_HIGH

        ID_EGOV_CRANK_BOOST
        ID_EGOV_PERCENT_DROOP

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

        'egr parameters
        ID_EGR_INIT_OFF_TIME
        ID_EGR_TRANSIENT_RATE
        ID_EGR_TRANSIENT_OFF_TIME
        ID_EGR_LOAD_CUTOFF_LOW
        ID_EGR_LOAD_CUTOFF_HIGH
        ID_EGR_TEMP_CUTOFF

        'engine data
        ID_ENG_CH0
        ''' <summary>
        ''' With ID_ENG_CH0 just above at 485, the twelve engine channels run to 496, and three
        ''' four-member pin groups follow at 497, 501 and 505.
        ''' </summary>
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

        'pins for DTC 778
        ID_PIN_1_CH0
        ID_PIN_1_CH1
        ID_PIN_1_CH2
        ID_PIN_1_CH3

        'pins for DTC WAV 
        ID_PIN_2_CH0
        ID_PIN_2_CH1
        ID_PIN_2_CH2
        ID_PIN_2_CH3

        'pins for DTC NORMAL
        ID_PIN_3_CH0
        ID_PIN_3_CH1
        ID_PIN_3_CH2
        ID_PIN_3_CH3

        ID_ACTIVE_PROFILE
        ''' <summary>
        ''' Go by position rather than the name: by the running count ID_ACTIVE_PROFILE is 509,
        ''' ID_CALIB_PARAM_LAST is 510 and ID_ENGINE_ID, which comes after it, is 511.
        ''' </summary>
        ID_CALIB_PARAM_LAST
        ID_ENGINE_ID

    End Enum

    ''' <summary>
    ''' Each table id after No_Table_ID counts up by one, so DUMMY_TABLE_ID is 1 and SOURCE_TABLE_ID
    ''' is 2; as with the parameter ids, any insertion renumbers every table after it.
    ''' </summary>
    Public Enum ID_TABLES
        'first table IS no_table
        No_Table_ID = 0
        DUMMY_TABLE_ID
        SOURCE_TABLE_ID
        Source1_2_TABLE_ID
        Source1_4_TABLE_ID
        Source1_5_TABLE_ID
        ACTIVATION_CHOICES_TABLE_ID
        SENSOR_SELECTION4_TABLE_ID
        SENSOR_SELECTION5_TABLE_ID
        SENSOR_SELECTION6_TABLE_ID
        SENSOR_SELECTION7_TABLE_ID
        SENSOR_SELECTION8_TABLE_ID
        SENSOR_SELECTION9_TABLE_ID
        AUX_AN_POL_TABLE_ID
        OUTPUT_SOURCE_TABLE_ID
        OUTPUT_SOURCE1_1_TABLE_ID
        OUTPUT_SOURCE1_2_TABLE_ID
        OUTPUT_SOURCE1_4_TABLE_ID
        OUTPUT_SOURCE1_5_TABLE_ID
        AC_SYSTEM_TABLE_ID
        VARIABLE_MODE_TABLE_ID
        LANGUAGES_TABLE_ID
        ENABLE_TABLE_ID
        WARNING1_TABLE_ID
        WARNING2_TABLE_ID
        WARNING3_TABLE_ID
        WARNING4_TABLE_ID
        WARNING5_TABLE_ID
        WARNING6_TABLE_ID
        ACTIVATION_TYPE_TABLE_ID
        ACTIV_STATE_TABLE_ID
        YES_NO_TABLE_ID
        CT_LOCATION_TABLE_ID
        START_MODE_TABLE_ID
        DIRECTION_TABLE_ID
        NO_OF_POLES_TABLE_ID
        OFF_ON_TABLE_ID
        ENGINE_SPEED_TABLE_ID
        ENGINE_SPEED_EGTABLE_ID
        COMMUNICATION_MODE_TABLE_ID
        MODBUS_BAUDRATE_TABLE_ID
        GOV_MODE_TABLE_ID
        GOV_MODE_TABLE_ID_1_2
        EG_Gov_Mode_TABLE_ID
        GOV_MODE_UNIV_TABLE_ID
        SET_SPEED_TABLE_ID_1_2
        POWER_ON_MODE_1_2
        AC_SYSTEM_TABLE_1_2
        StartSeq_TABLE_ID_1_2
        Set_Point_SelectionEG_ID
        PARITY_BIT_TABLE_ID
        WEEK_DAYS_TABLE_ID
        ''' <summary>
        ''' This is the 53rd table id, so its value is 52.
        ''' </summary>
        SCHEDULER_OCRANCE_TABLE_ID
    End Enum
End Class

''' <summary>
''' Groups the Win32 device-notification interop; it holds no state and consists only of a value
''' enum, three marshalling layouts and two shared P/Invoke declarations.
''' </summary>
Public Class myDeviceDetection

    ''' <summary>
    ''' Device type and flag values used with RegisterDeviceNotification and DEV_BROADCAST_HDR.
    ''' </summary>
    Public Enum DEVICE_NOTIFY As Integer
        ''' <summary>
        ''' 4 is a flag passed in RegisterDeviceNotification's Flags argument, while 5 is a
        ''' device-type value for the dbch_devicetype or dbcc_devicetype field; they share this enum
        ''' but go in different places.
        ''' </summary>
        DEVICE_NOTIFY_ALL_INTERFACE_CLASSES = 4
        DBT_DEVTYP_DEVICEINTERFACE = 5
    End Enum

    ''' <summary>
    ''' Declared as a class with sequential layout, so it is a reference type whose three 4-byte
    ''' integers marshal in declared order as 12 bytes; reading only this header from a broadcast
    ''' gives the device type, which decides which fuller layout to read next.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> Public Class DEV_BROADCAST_HDR
        Public dbch_size As Integer  ' Length of struct in bytes.
        Public dbch_devicetype As Integer '  One of the values in Remarks.
        Public dbch_reserved As Integer
    End Class   'DEV_BROADCAST_HDR

    ''' <summary>
    ''' The name field is a single 16-bit slot at the start of the native variable-length name, so
    ''' this layout holds at most one character; Marshal.SizeOf on it gives the fixed part plus that
    ''' slot, which is the value dbcc_size must hold when it is passed as a filter.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> Public Class DEV_BROADCAST_DEVICEINTERFACE
        Public dbcc_size As Integer  ' Length of struct in bytes.
        Public dbcc_devicetype As Integer '  One of the values in Remarks.
        Public dbcc_reserved As Integer
        ''' <summary>
        ''' When the flags include DEVICE_NOTIFY_ALL_INTERFACE_CLASSES, Windows ignores this GUID;
        ''' otherwise only interfaces of this class are reported.
        ''' </summary>
        Public dbcc_classguid As Guid
        Public dbcc_name As Short
    End Class   'DEV_BROADCAST_DEVICEINTERFACE

    ''' <summary>
    ''' CharSet Unicode makes each Char marshal as two bytes, matching the wide-character
    ''' device-interface name, and the fixed 255-element array lets Marshal.PtrToStructure copy that
    ''' name into managed memory, where the text ends at its first null character.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> Public Class DEV_BROADCAST_DEVICEINTERFACE_1
        Public dbcc_size As Integer  ' Length of struct in bytes.
        Public dbcc_devicetype As Integer '  One of the values in Remarks.
        Public dbcc_reserved As Integer
        Public dbcc_classguid As Guid
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> _
      Public dbcc_name() As Char '  truncated at 255 chars
    End Class   'DEV_BROADCAST_DEVICEINTERFACE_1

    ''' <summary>
    ''' Takes the handle that should receive the notices, an unmanaged pointer to a filter
    ''' structure, and flags such as DEVICE_NOTIFY_ALL_INTERFACE_CLASSES. It returns a notification
    ''' handle, or zero on failure, in which case SetLastError lets Marshal.GetLastWin32Error report
    ''' the cause. The returned handle must be kept so it can later be passed to
    ''' UnregisterDeviceNotification.
    ''' </summary>
    <DllImport("user32.dll", SetLastError:=True)> Public Shared _
        Function RegisterDeviceNotification(ByVal IntPtr As IntPtr, ByVal NotificationFilter As IntPtr, ByVal Flags As Integer) As IntPtr
    End Function    'RegisterDeviceNotification

    ''' <summary>
    ''' Releases a handle returned by RegisterDeviceNotification. The native return is a BOOL, so
    ''' zero means failure and any nonzero value means success. SetLastError is not set here, so a
    ''' failure's error code is not kept for Marshal.GetLastWin32Error.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto)> Public Shared _
    Function UnregisterDeviceNotification(ByVal hHandle As IntPtr) As UInt32
    End Function    'UnregisterDeviceNotification

End Class
