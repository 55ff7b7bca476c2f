' Gives each configuration data item of the SGC120_R2 module a fixed integer identifier. Numbering
' starts at 0 and follows declaration order with no gaps. The enum is declared Public inside a
' module, so code in the same assembly can use its name without naming the module. The comment
' headings only group members. Each member's value comes from its position alone, so reordering or
' inserting a member renumbers every identifier after it.
Option Strict Off
Option Explicit On

Imports System
Imports System.Array
Imports System.Threading

Partial Module M_SGC120_R2
    ''' <summary>
    ''' No underlying type is given, so the values are Integer. Only the first member has an
    ''' explicit value, so each later member is one more than the one before it. The sequence ends
    ''' at 352 for ID_EGOV_RUNNING_STEPS, which makes 353 identifiers.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_SGC120_R2

        ''' <summary>
        ''' The explicit zero anchors the whole sequence. For example, ID_POWER_ON_MODE is 1 and
        ''' ID_MODBUS_PARITYBIT is 11, so the scheduler group begins at 12.
        ''' </summary>
        ID_PROFILE_NAME = 0
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_WARNING_AUTOCLEAR_LATCH
        ID_LANGUAGE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT
        'Timer Scheduler
        ID_SCHEDULER_EN_1
        ID_SCHEDULER_OCCR_1
        ID_SCHEDULER_START_DAY_1
        ID_SCHEDULER_START_TIME_1
        ID_SCHEDULER_DG_ON_TIME_1
        ID_SCHEDULER_LOAD_EN_1
        ''' <summary>
        ''' The second scheduler slot repeats the first slot's six fields in the same order.
        ''' ID_SCHEDULER_EN_2 is therefore 18, and matching fields of the two slots differ by
        ''' exactly 6.
        ''' </summary>
        ID_SCHEDULER_EN_2
        ID_SCHEDULER_OCCR_2
        ID_SCHEDULER_START_DAY_2
        ID_SCHEDULER_START_TIME_2
        ID_SCHEDULER_DG_ON_TIME_2
        ID_SCHEDULER_LOAD_EN_2
        'Digital Input
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Input A's block starts with ID_DIG_IN_A_SOURCE at 24 and runs to its delay at 29. Inputs
        ''' B to E each take the next six values in the same field order, so E's source is 48.
        ''' </summary>
        ID_DIG_IN_A_NAME
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY

        ''' <summary>
        ''' ID_DIG_IN_B_SOURCE is 24 + 6 = 30. A field of inputs A to E is its A counterpart plus 6
        ''' per letter step. Past E this no longer holds, because sensor entries are interleaved.
        ''' </summary>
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

        'Analog Input
        'Engine Temperature
        ID_AN_IN_G_SENSOR
        'Digital Input G
        ID_DIG_IN_G_SOURCE
        ''' <summary>
        ''' Input G comes after ID_AN_IN_G_SENSOR at 54, so its fields take 55 to 60. The later
        ''' input blocks run G, H, F, I, so letter order does not predict value order after E.
        ''' </summary>
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY
        ''' <summary>
        ''' ID_ENG_TEMP_OC_EN is 61. It sits between input G's delay and the custom sensor 2 table.
        ''' </summary>
        ID_ENG_TEMP_OC_EN
        'Custom Sensor 2
        ID_CUST_SENS_2_R1
        ''' <summary>
        ''' Custom sensors 2, 3 and 4 each store ten R/V pairs as twenty consecutive values, R
        ''' first. Sensor 2 runs from 62 to 81, so pair n's R is 62 + 2(n - 1) and its V is one
        ''' above. Pair 10 gives R = 80, V = 81.
        ''' </summary>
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
        'Digital Input H
        ID_AN_IN_H_SENSOR
        ''' <summary>
        ''' Input H comes after ID_AN_IN_H_SENSOR at 82 and takes 83 through 88.
        ''' </summary>
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        'Low Fuel Level
        ID_LFL_SHUTDOWN_EN
        ''' <summary>
        ''' The low fuel and fuel theft items take 89 to 95. ID_LFL_OC_EN follows at 96 and
        ''' ID_FUEL_SENS_REFERENCE at 97.
        ''' </summary>
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_NOTIFICATION_EN
        ID_LFL_NOTIFICATION_THRESHOLD
        ID_LFL_FUEL_TANK_CAPACITY
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        'Oil Compensate
        ID_LFL_OC_EN
        'Fuel Sensor Ref
        ID_FUEL_SENS_REFERENCE
        'Custom Sensor 3
        ID_CUST_SENS_3_R1
        ''' <summary>
        ''' Custom sensor 3's table takes 98 (R1) through 117 (V10).
        ''' </summary>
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
        'Digital Input F
        ID_AN_IN_F_SENSOR
        ''' <summary>
        ''' Input F comes after H in value order despite its letter. ID_AN_IN_F_SENSOR is 118, and
        ''' F's six fields take 119 to 124.
        ''' </summary>
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY
        'Oil Compensate
        ID_LOP_RES_OC_EN
        'Custom Sensor 4
        ID_CUST_SENS_4_R1
        ''' <summary>
        ''' ID_LOP_RES_OC_EN is 125, so sensor 4's table runs from 126 to 145.
        ''' </summary>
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
        'Digital Input I
        ID_AN_IN_I_SENSOR
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_NAME
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY
        'Sensor 4 Protect
        ID_SENS4_SHUTDOWN_EN
        ID_SENS4_SHUTDOWN_THRESHOLD
        ID_SENS4_WARNING_EN
        ID_SENS4_WARNING_THRESHOLD
        'Oil Compensate
        ID_SENS4_OC_EN
        'Custom Sensor 1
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
        'Digital Out
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Digital outputs A to F each have only a source and a polarity, so they take two values
        ''' apiece, 178 to 189. Output C's source is 178 + 2 × 2 = 182.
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
        'Timers
        ID_TMR_OF_CRANKING
        ''' <summary>
        ''' The timer group starts with ID_TMR_OF_CRANKING at 190. The heading above
        ''' ID_MON_COUNT_MAINS does not restart numbering, which continues from 195 to
        ''' ID_TMR_OF_AUTO_EXIT at 207.
        ''' </summary>
        ID_TMR_OF_CRANK_REST
        ID_TMR_MANUAL_MODE_START
        ID_TMR_AUTO_MODE_START
        ID_TMR_OF_MON_ON
        'Start Attempts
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
        'Alternator
        ID_ALT_TYPE
        ''' <summary>
        ''' The alternator items take 208 to 214, and ID_AUTO_LOAD_TRANSFER is 215.
        ''' </summary>
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        'Auto Load Transfer
        ID_AUTO_LOAD_TRANSFER
        'Under Voltage
        ID_UV_SHUT_EN
        ''' <summary>
        ''' Each generator limit block holds four values: shutdown enable, shutdown threshold,
        ''' warning enable, warning threshold. The UV, OV, UF and OF blocks start at 216, 220, 224
        ''' and 228.
        ''' </summary>
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        ID_UV_WARN_THRESHOLD
        'Over Voltage
        ID_OV_SHUT_EN
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        ID_OV_WARN_THRESHOLD
        'Under Freq
        ID_UF_SHUT_EN
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        ID_UF_WARN_THRESHOLD
        'Over Freq
        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        ID_OF_WARN_THRESHOLD
        'Current Meseasement
        ID_CM_CR_PRIM
        ''' <summary>
        ''' The current items take 232 to 237, and the load items take 238 to 244.
        ''' </summary>
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_CT_CORRECTION
        ID_CT_LOCATION
        'Load Measurement
        ID_LM_RATING
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        'Mains
        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_PARTIAL_HEALTHY_EN
        'Under Voltage
        ID_MAINS_UV_EN
        ''' <summary>
        ''' The mains items take 245 to 249. After them come four three-value enable/trip/return
        ''' blocks starting at 250, 253, 256 and 259.
        ''' </summary>
        ID_MAINS_UV_TRIP_THRESH
        ID_MAINS_UV_RETURN_THRESH
        'Over Voltage
        ID_MAINS_OV_EN
        ID_MAINS_OV_TRIP_THRESH
        ID_MAINS_OV_RETURN_THRESH
        'Under Freq
        ID_MAINS_UF_EN
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH
        'Over Freq
        ID_MAINS_OF_EN
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH
        'Start Attemps
        ID_START_ATTEMPTS
        ID_START_USE_LOP
        ID_START_LOP_THRESHOLD
        'Starting
        ID_MON_LLOP_BEFORE_CRANK
        ''' <summary>
        ''' The start attempt items take 262 to 264, and the starting items take 265 to 272.
        ''' </summary>
        ID_MON_LOP_BEFORE_CRANK
        ID_START_USE_LLOP
        ID_START_LLOP_DELAY
        ID_START_DISCONN_FREQ
        ID_START_DISCONN_RPM
        ID_START_USE_CA_VOLT
        ID_START_CA_THRESHOLD
        'Speed
        ID_USE_MPU
        ID_MPU_TEETH
        ID_WPOINT_FACTOR
        'Under Speed
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        'Over Speed
        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY
        ID_OS_L2_THRESHOLD
        'Low Batt Voltage
        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        'High Batt Voltage
        ID_HIGH_VBAT_ACTION
        ''' <summary>
        ''' The battery voltage items take 282 to 287. The charger alternator and preheat items take
        ''' 288 to 293.
        ''' </summary>
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY
        'Charger Alternator
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE
        'ENGINE
        'J1939 Engine Control
        ID_ENGINE_TYPE
        ''' <summary>
        ''' The J1939 engine items take 294 (ID_ENGINE_TYPE) to 304.
        ''' </summary>
        ID_SOURCE_ADDRESS
        ID_TARGET_SPEED
        ID_OIL_PRESS_ECU_EN
        ID_COOLENT_TEMP_ECU_EN
        ID_ENGINE_SPEED_ECU_EN
        ID_ENGINE_RUN_HOURS_FROM_ECU
        ID_BATT_VTG_FROM_ECU
        ID_PREHEAT_CMD_ECU
        ID_START_ENG_CMD_ECU
        ID_STOP_ENG_CMD_ECU
        'CAN protect
        ID_COMM_FAILURE_ALARM_ACTION
        ''' <summary>
        ''' The CAN protection items form five three-value groups of action, activation and delay.
        ''' They start at 305, 308, 311, 314 and 317.
        ''' </summary>
        ID_COMM_FAILURE_ACTIVATION
        ID_COMM_FAILURE_ACTIVATION_DELAY
        'CAN Protect Amber
        ID_CAN_AMBER_LAMP_ACTION
        ID_CAN_AMBER_LAMP_ACTIVATION
        ID_CAN_AMBER_LAMP_ACTIVATION_DELAY
        'CAN Protect Red
        ID_CAN_RED_LAMP_ACTION
        ID_CAN_RED_LAMP_ACTIVATION
        ID_CAN_RED_LAMP_ACTIVATION_DELAY
        'CAN Protect MIL
        ID_CAN_MIL_LAMP_ACTION
        ID_CAN_MIL_LAMP_ACTIVATION
        ID_CAN_MIL_LAMP_ACTIVATION_DELAY
        'CAN Protect Prot
        ID_CAN_PROTECT_LAMP_ACTION
        ID_CAN_PROTECT_LAMP_ACTIVATION
        ID_CAN_PROTECT_LAMP_ACTIVATION_DELAY
        'Low Oil Pres
        ID_LOP_RES_SHUTDOWN_EN
        ''' <summary>
        ''' Low oil pressure takes 320 to 323 and engine temperature takes 324 to 327.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_THRESHOLD
        ID_LOP_RES_WARNING_EN
        ID_LOP_RES_WARNING_THRESHOLD
        'Eng Temp
        ID_ENG_TEMP_SHUTDOWN_EN
        ID_ENG_TEMP_SHUTDOWN_THRESHOLD
        ID_ENG_TEMP_WARNING_EN
        ID_ENG_TEMP_WARNING_THRESHOLD
        'Maintenance
        ID_FILT_MAINT_ACTION
        ''' <summary>
        ''' The maintenance items take 328 to 332.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR
        'Electronic Go Verner
        ID_EGOV_ACT_APPLICATION
        ''' <summary>
        ''' The electronic governor group takes the last twenty values, from 333 to 352.
        ''' </summary>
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
        ID_EGOV_GEN_SET_SPEED
        ID_EGOV_GEN_KP
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC
        ID_EGOV_RUNNING_STEPS
    End Enum
End Module
