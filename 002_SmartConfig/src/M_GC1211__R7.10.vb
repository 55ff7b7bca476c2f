Option Explicit On
Option Strict On


Partial Module M_GC1211__R7
    ''' <summary>
    ''' One row per CalibDataGC1211R7 member (316 rows) and 12 columns: value, second value, min, max, ...,
    ''' scale divisor in column 5. The factory values are not held here yet.
    ''' </summary>
    Friend ParameterArray_GC1211_R7(315, 11) As Integer

    ''' <summary>
    ''' Members take consecutive values from 0 in declaration order, so each parameter number is set
    ''' only by position. Inserting, removing or reordering a member shifts every later value. For
    ''' example, ID_ENG_CH11 is 315 and the enum holds 316 members. Append new members at the end
    ''' unless every later number is meant to change.
    ''' </summary>
    Enum CalibDataGC1211R7
        ID_LANGUAGE = 0 ' Parámetro 0 en toda la familia
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_EXT_EVENT_LOG
        ID_DEEP_SLEEP_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        '---------C_MODBUS_000---------
        ID_COMM_MODE
        ''' <summary>
        ''' The dashed header lines are comments and take no number, so ID_COMM_MODE is 7, this
        ''' member is 8 and ID_MODBUS_BAUDRATE is 9. Which group a member belongs to, and its value,
        ''' come from its position alone, not from the nearest header.
        ''' </summary>
        ID_MODBUS_SLAVE_ID
        '---------C_MODBUS_001
        ID_MODBUS_BAUDRATE
        '---------C_LOP
        ID_LOP_ACTION
        ID_LOP_THRESHOLD
        '---------C_HWT
        ID_LOP_OC_EN
        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        '---------C_LFL
        ID_HWT_OC_EN
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
        '---------C_FUEL
        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_FUEL_LOW_VTG
        ID_FUEL_HIGH_VTG
        ID_TANK_WITH_STEP_EN
        ID_TANK_WIDTH
        ID_TANK_LENGTH_1
        ID_TANK_HEIGHT_1
        ID_TANK_LENGTH_2
        ID_TANK_HEIGHT_2
        '---------C_LOP_4_20---------
        ID_LOP_4_20_ACTION
        ID_LOP_4_20_THRESHOLD
        ID_LOP_4_20_OC_EN
        '---------C_DIG_INPUT_A---------
        ID_DIG_IN_A_SOURCE
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY
        '---------C_DIG_INPUT_B---------
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY
        '---------C_DIG_INPUT_C---------
        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY
        '---------C_DIG_INPUT_D---------
        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY
        '---------C_DIG_INPUT_E---------
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ''' <summary>
        ''' This member is 58. The single analog sensor member after it takes 59, so input F starts
        ''' at 60 instead of directly after E. Every later analog member pushes the next five-member
        ''' digital block along by one in the same way.
        ''' </summary>
        ID_DIG_IN_E_DELAY
        '---------C_AN_INPUT_1---------
        ID_AN_IN_A_SENSOR
        '---------C_DIG_INPUT_F---------
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY
        '---------C_AN_INPUT_2---------
        ID_AN_IN_B_SENSOR
        '---------C_DIG_INPUT_G---------
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY
        '---------C_AN_INPUT_3---------
        ID_AN_IN_C_SENSOR
        '---------C_DIG_INPUT_H---------
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        '---------C_AN_INPUT_4---------
        ID_AN_IN_D_SENSOR
        '---------C_DIG_INPUT_I---------
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY
        '---------C_CUST_SENS_1 Mapeo R-Vp
        ID_CUST_SENS_1_R1
        ''' <summary>
        ''' Each custom sensor table is 10 interleaved point pairs, 20 consecutive values. Sensor 1
        ''' spans 83 to 102, with R1 at 83, this member at 84, R10 at 101 and V10 at 102. Sensors 2,
        ''' 3 and 4 follow in blocks of 20 starting at 103, 123 and 143.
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
        '---------C_CUST_SENS_2 Mapeo R-Vp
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
        '---------C_CUST_SENS_3 Mapeo R-Vp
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
        '---------C_CUST_SENS_4 Mapeo I-Vp
        ID_CUST_SENS_4_I1
        ID_CUST_SENS_4_P1
        ID_CUST_SENS_4_I2
        ID_CUST_SENS_4_P2
        ID_CUST_SENS_4_I3
        ID_CUST_SENS_4_P3
        ID_CUST_SENS_4_I4
        ID_CUST_SENS_4_P4
        ID_CUST_SENS_4_I5
        ID_CUST_SENS_4_P5
        ID_CUST_SENS_4_I6
        ID_CUST_SENS_4_P6
        ID_CUST_SENS_4_I7
        ID_CUST_SENS_4_P7
        ID_CUST_SENS_4_I8
        ID_CUST_SENS_4_P8
        ID_CUST_SENS_4_I9
        ID_CUST_SENS_4_P9
        ID_CUST_SENS_4_I10
        ID_CUST_SENS_4_P10
        '---------C_DIG_OUT_A---------
        ID_DIG_OUT_A_SOURCE
        ID_DIG_OUT_A_POLARITY
        '---------C_DIG_OUT_B ---------
        ID_DIG_OUT_B_SOURCE
        ID_DIG_OUT_B_POLARITY
        '---------C_DIG_OUT_C ---------
        ID_DIG_OUT_C_SOURCE
        ID_DIG_OUT_C_POLARITY
        '--------- C_DIG_OUT_D ---------
        ID_DIG_OUT_D_SOURCE
        ID_DIG_OUT_D_POLARITY
        '--------- C_DIG_OUT_E ---------
        ID_DIG_OUT_E_SOURCE
        ID_DIG_OUT_E_POLARITY
        '--------- C_DIG_OUT_F ---------
        ID_DIG_OUT_F_SOURCE
        ''' <summary>
        ''' Each output has only a source and a polarity, two values per output. They run from A at
        ''' 163 to this member at 174, so the timer block starts at 175.
        ''' </summary>
        ID_DIG_OUT_F_POLARITY
        ' ----------------------------------
        ' LEVEL 3 - Group 2: C_DG_TIME_SET
        ID_TMR_OF_CRANKING '       C_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST '     C_TMR_OF_CRANK_REST
        ID_TMR_CRANK_START '       C_TMR_CRANK_START
        ID_TMR_OF_MON_ON '         C_TMR_OF_MON_ON
        ID_MON_COUNT_MAINS '       C_MON_COUNT_MAINS
        ID_MON_COUNT_DG '          C_MON_COUNT_DG
        ID_TMR_OF_WARMUP '         C_TMR_OF_WARMUP
        ID_TMR_OF_RETURN '         C_TMR_OF_RETURN 
        ID_TMR_OF_COOLING '        C_TMR_OF_COOLING
        ID_TMR_OF_STOP_HOLD '      C_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP '   C_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_TRANSFER '       C_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE '     C_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE '           C_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP '     C_TMR_OF_DEEP_SLEEP
        '------------------------------------
        ' NIVEL 3 - Grupo 3: C_GENERATOR
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS_1
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_SEQUENCE
        ID_DG_PHASE_ROT_ACTION
        '---------C_GEN_VOLTAGE---------
        ID_UV_SHUT_EN
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        ID_UV_WARN_THRESHOLD
        ID_OV_SHUT_EN
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        ID_OV_WARN_THRESHOLD
        '---------C_GEN_FREQUENCY---------
        ID_UF_SHUT_EN
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        ID_UF_WARN_THRESHOLD
        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        ID_OF_WARN_THRESHOLD
        '---------C_GEN. CURRENT---------
        ID_CM_CR_PRIM_1
        ID_CM_OC_RATING
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_OC_ACTION
        ID_CM_UNBALANCE_ACTION
        ID_CM_UNBALANCE_TH
        ID_CM_UNBALANCE_DELAY
        '---------C_LOAD_MONITORING---------
        ID_LM_RATING
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_ACTION
        '---------C_MAINS---------
        'GRUPO C_MAINS_MONITORING---------
        ID_MAINS_SYSTEM
        ID_MAINS_MON_ON_1
        ID_MAINS_PHASE_SEQUENCE
        ID_MAINS_PHASE_ROT_ACTION
        'GRUPO C_MAINS_UV ---------
        ID_MAINS_UV_EN
        ID_MAINS_UV_TRIP_THRESH
        ID_MAINS_UV_RETURN_THRESH
        'GRUPO C_MAINS_OV ------------------------------
        ID_MAINS_OV_EN
        ID_MAINS_OV_TRIP_THRESH
        ID_MAINS_OV_RETURN_THRESH
        'GRUPO C_MAINS_UF ------------------------------
        ID_MAINS_UF_EN
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH
        'GRUPO C_MAINS_OF ------------------------------
        ID_MAINS_OF_EN
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH
        ' -------------------------------------------
        ' LEVEL 4 - Group 2: C_ENGINE_START_SET
        ID_START_ATTEMPTS '           C_START_ATTEMPTS
        ID_START_USE_LOP '            C_START_USE_LOP
        ID_START_LOP_THRESHOLD '      C_START_LOP_THRESHOLD
        ID_START_LOP_AT_CRANK '       C_START_LOP_AT_CRANK
        ID_START_USE_LLOP '           C_START_USE_LLOP
        ID_START_LLOP_DELAY '         C_START_LLOP_DELAY
        ID_START_DISCONN_FREQ '       C_START_DISCONN_FREQ
        ID_START_DISCONN_RPM '        C_START_DISCONN_RPM
        '------------------------------------
        ' NIVEL 4 - Grupo 3 : C_OVER_SPEED
        ID_USE_MPU
        ID_MPU_TEETH
        ID_WPOINT_FACTOR
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OS_THRESHOLD
        ID_OS_DELAY
        ' -------------------------------------------
        ' LEVEL 5 - Group 2: C_BATTERY
        ID_LOW_VBAT_ACTION       '         C_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD    '         C_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY        '         C_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION      '         C_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD   '         C_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY       '         C_HIGH_VBAT_DELAY
        '--------------------
        ' LEVEL 5 - Group 3: C_CHG_ALTERNATOR
        ID_CA_ACTION
        ID_CA_THRESHOLD '           NO_DATA
        ID_CA_DELAY
        '--------------------
        ' LEVEL 5 - Group 4: C_PRE_HEAT
        ID_PH_TIMER
        ID_PH_TEMP_EN '             NO_DATA
        ID_PH_TEMP_VALUE
        '--------------------
        ' LEVEL 5 - Group 5: Maint. Counters (For g2) C_MAINT_COUNTER  Contador Mantenimiento
        ID_MAINT_OIL_ACTION
        ID_MAINT_OIL_THRESHOLD '    NO_DATA
        ID_MAINT_AIR_ACTION
        ID_MAINT_AIR_THRESHOLD '    NO_DATA
        ID_MAINT_FUEL_ACTION
        ID_MAINT_FUEL_THRESHOLD '   NO_DATA
        ' -------------------------------------------
        ' LEVEL 4 - Group 4: C_EGOV
        ID_EGOV_ACT_SPEED
        ''' <summary>
        ''' The level labels in the headers do not steer numbering. This block, labelled Level 4,
        ''' comes after the Level 5 groups, so ID_EGOV_ACT_SPEED is 275 and this member is 276.
        ''' </summary>
        ID_EGOV_DIR
        ID_EGOV_GOV_MODE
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
        ID_EGR_INIT_OFF_TIME
        ID_EGR_TRANSIENT_RATE
        ID_EGR_TRANSIENT_OFF_TIME
        ID_EGR_LOAD_CUTOFF_LOW
        ID_EGR_LOAD_CUTOFF_HIGH
        ID_EGR_TEMP_CUTOFF
        ' -------------------------------------------
        ' LEVEL 6 - Group 2: C_ENG_CALIBRATION
        ID_ENG_CH0
        ''' <summary>
        ''' The twelve channel members are the last in the enum and run from 304 to 315, so this one
        ''' is 305.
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
    End Enum

End Module
