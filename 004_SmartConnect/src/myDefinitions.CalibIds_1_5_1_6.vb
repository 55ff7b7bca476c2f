' Two enumerations give each calibration parameter a fixed integer index, one enumeration per
' parameter layout, both nested in the partial class myDefinitions. No member has an explicit
' value, so Visual Basic numbers members from 0 in declaration order, and a member's value is its
' position. Many names occur in both enumerations at different positions. A value from one layout
' can therefore reach the other only by looking up the same name, never by reusing the number.
' Each enumeration ends with ID_CALIB_PARAM_LAST, whose value equals the count of parameters
' before it.
Imports System.IO.Path
Imports Microsoft.VisualBasic

Partial Public Class myDefinitions

    ''' <summary>
    ''' Layout of 121 parameters numbered 0 to 120. Inserting, deleting or reordering a member
    ''' shifts the value of every member after it, so data stored or exchanged by index would then
    ''' be read against the wrong names.
    ''' </summary>
    Public Enum ID_CALIB_DATA_1_5
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT
        ''' <summary>
        ''' Digital inputs A to E each take five consecutive values in the order source, polarity,
        ''' action, activation, delay. Input k (A = 0) therefore starts at 7 + 5k:
        ''' ID_DIG_IN_C_SOURCE is 7 + 10 = 17 and ID_DIG_IN_E_DELAY is 31.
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
        ''' Outputs A to F take two values each, source then polarity, starting at 32, so
        ''' ID_DIG_OUT_F_POLARITY is 32 + 2*5 + 1 = 43.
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
        ID_TMR_OF_MON_ON
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP
        ''' <summary>
        ''' ID_ALT_SYS has no same-named member in ID_CALIB_DATA_1_6, which has ID_ALT_SYSTEM
        ''' instead. Likewise ID_OS_L1_THRESHOLD and ID_OS_L1_DELAY have no same-named members
        ''' there, so a name-based mapping between the layouts has to handle such members
        ''' separately.
        ''' </summary>
        ID_ALT_POLES
        ID_ALT_SYS
        ''' <summary>
        ''' ID_CM_CR_PRIM is 52 here but 312 in ID_CALIB_DATA_1_6, where it comes after all the
        ''' channel entries.
        ''' </summary>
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
        ID_FIXED_SPEED_ENABLE
        ID_EGOV_RPM_LIMIT_UP
        ID_EGOV_RPM_LIMIT_DOWN
        ID_EGOV_SET_SPEED
        ID_EGOV_RPM_RECOVERY
        ID_EGOV_VLT_LOW_RECOVERY
        ID_EGOV_LOW_LOAD_LIMIT_ENTRY
        ID_EGOV_LOW_LOAD_LIMIT_EXIT
        ID_EGOV_INIT_HIGH_IDLE_TIME
        ID_EGOV_RECOVERY_TIME
        ID_EGOV_VLT_LOW_SATURATION
        ''' <summary>
        ''' Eleven RPM/load pairs alternate from 80, so ID_EGOV_RPM_Rn is 80 + 2(n - 1) and
        ''' ID_EGOV_LOAD_Ln is one more; for n = 11 that gives 100 and 101.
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
        ''' <summary>
        ''' These seven generator governor members take values 102 to 108.
        ''' </summary>
        ID_EGOV_GEN_KP
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC
        ''' <summary>
        ''' The twelve channel entries CH0 to CH11 occupy 109 to 120, so ID_ENG_CHn is 109 + n.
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
        ''' Equals 121, the number of members before it, which makes it usable as an element count
        ''' for this layout only while it stays the last member.
        ''' </summary>
        ID_CALIB_PARAM_LAST
    End Enum

    ''' <summary>
    ''' Layout of 313 parameters numbered 0 to 312. The same shift rule applies: any inserted or
    ''' reordered member renumbers everything after it.
    ''' </summary>
    Public Enum ID_CALIB_DATA_1_6
        ID_DISPLAY_0
        ID_DISPLAY_1
        ID_DISPLAY_2
        ID_EXT_EVENT_LOG
        ''' <summary>
        ''' ID_DEEP_SLEEP_ENABLE is 4 here but 1 in ID_CALIB_DATA_1_5, and ID_MODBUS_SLAVE_ID is 8
        ''' here against 4 there. This is why shared names cannot share numbers.
        ''' </summary>
        ID_DEEP_SLEEP_ENABLE
        ID_DISPLAY_4
        ID_DISPLAY_5
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_LOP_ACTION
        ID_LOP_THRESHOLD
        ID_LOP_OC_EN
        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_LWL_ACTION
        ''' <summary>
        ''' Inputs A to E use the same five-member block as the other layout but start at 24, so
        ''' ID_DIG_IN_C_SOURCE is 34 here, not 17.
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
        ''' From here on, each of inputs F, G and H is preceded by an ID_AN_IN_x_SENSOR entry, so
        ''' the stride grows from five to six. The sensor entries are 49, 55 and 61, and the F, G
        ''' and H source entries are 50, 56 and 62. A stride of five applied past input E would land
        ''' on the wrong members.
        ''' </summary>
        ID_AN_IN_A_SENSOR
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY
        ID_AN_IN_B_SENSOR
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY
        ID_AN_IN_C_SENSOR
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        ''' <summary>
        ''' Three custom sensor tables of ten R/V pairs each, twenty members per table, start at 67.
        ''' Point n of sensor s has its R entry at 67 + 20(s - 1) + 2(n - 1) and its V entry one
        ''' higher. Sensor 3, point 10 therefore gives R = 67 + 40 + 18 = 125 and V = 126.
        ''' </summary>
        ID_CUST_SENS_1_R1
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
        ID_AUX_AN_INP_SOURCE
        ID_AUX_AN_INP_POLARITY
        ID_AUX_AN_INP_ACTION
        ID_AUX_AN_INP_DELAY
        ID_AUX_AN_INP_THRESHOLD
        ''' <summary>
        ''' Six output pairs, source then polarity, occupy 132 to 143, so the same output index maps
        ''' to 100 more than in ID_CALIB_DATA_1_5.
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
        ID_ALT_SYSTEM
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
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_SEQUENCE
        ID_MAINS_PHASE_ROT_ACTION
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
        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR
        ID_EGOV_GOV_MODE
        ID_EGOV_GOV_LIMIT_LOW
        ID_EGOV_GOV_LIMIT_HIGH
        ID_EGOV_CRANK_BOOST
        ID_EGOV_PERCENT_DROOP
        ''' <summary>
        ''' The generator and engine governor blocks each hold eight members in the same order: set
        ''' speed, KP, KI, KD, dither, gain schedule, loading factor, unloading factor. Each engine
        ''' member is its generator counterpart plus 8, so ID_EGOV_GEN_KP is 249 and ID_EGOV_ENG_KP
        ''' is 257.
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
        ID_EGR_INIT_OFF_TIME
        ID_EGR_TRANSIENT_RATE
        ID_EGR_TRANSIENT_OFF_TIME
        ID_EGR_LOAD_CUTOFF_LOW
        ID_EGR_LOAD_CUTOFF_HIGH
        ID_EGR_TEMP_CUTOFF
        ''' <summary>
        ''' ID_ENG_CHn is 270 + n here, ending at 281 for CH11, against 109 + n in the other layout.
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
        ''' Three PH tables of ten channels each follow, so ID_PH_p_CHc is 282 + 10(p - 1) + c;
        ''' ID_PH_3_CH9 is 282 + 20 + 9 = 311.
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
        ''' <summary>
        ''' Value 312, placed after every channel table instead of beside ID_CM_OC_RATING (181).
        ''' </summary>
        ID_CM_CR_PRIM
        ''' <summary>
        ''' Equals 313, the number of members before it. Like its counterpart in the other layout,
        ''' it holds that count only while it stays last.
        ''' </summary>
        ID_CALIB_PARAM_LAST
    End Enum


End Class
