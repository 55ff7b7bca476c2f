' Declares one enumeration that gives every configuration setting an integer identifier, grouped
' by section comments from basic settings through scheduler, inputs, sensor tables, protections,
' timers, mains limits, starting and governor tuning. No member sets an explicit value, so each
' member's number is its position in declaration order, counting from zero. The order of the lines
' alone therefore fixes every identifier's value. The module holds no state or logic of its own.
Partial Module M_GC500__R3
    ''' <summary>
    ''' With no As clause the underlying type is Integer, and the 341 members run without gaps from
    ''' 0 (ID_PROFILE_NAME) to 340 (ID_EGOV_RUNNING_STEPS). Inserting, deleting or moving any member
    ''' shifts every later value by one, so a number saved before such a change would afterwards
    ''' name a different setting.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_GC500_R3
        'BASIC SETTINGS 
        ID_PROFILE_NAME
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_LOAD_HISTOGRAM_ENABLE
        ID_WARNING_AUTOCLEAR_LATCH
        ID_LANGUAGE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ''' <summary>
        ''' Closes the basic block at 12, so the scheduler block starts at 13.
        ''' </summary>
        ID_MODBUS_PARITYBIT

        'SCHEDULER CONFIG
        ID_SCHEDULER_EN_1
        ''' <summary>
        ''' Both scheduler slots list the same six fields in the same order. Slot 1 spans 13–18 and
        ''' slot 2 spans 19–24, so a slot 2 field equals its slot 1 counterpart plus 6, e.g.
        ''' ID_SCHEDULER_START_TIME_1 = 16 and ID_SCHEDULER_START_TIME_2 = 22.
        ''' </summary>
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

        'CYCLIC TIMER CONFIG
        ID_CYCLIC_TIMER_EN
        ID_CYCLIC_DG_OFF_TIME
        ID_CYCLIC_DG_ON_TIME

        'DIGITAL INPUT
        'A
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Inputs A to E have six fields each with a stride of 6: A_SOURCE = 28, B_SOURCE = 34 and
        ''' so on up to E_SOURCE = 52, ending at E_DELAY = 57.
        ''' </summary>
        ID_DIG_IN_A_NAME
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY
        'B
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_NAME
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY
        'C
        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_NAME
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY
        'D
        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_NAME
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY
        'E
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_NAME
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY
        'G
        ID_AN_IN_G_SENSOR
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        'HWT 
        ID_HWT_SHUTDOWN_EN
        ID_HWT_SHUTDOWN_THRESHOLD
        ID_HWT_WARNING_EN
        ID_HWT_WARNING_THRESHOLD
        ID_HWT_OC_EN

        'CUSTOM SENSOR 2
        ID_CUST_SENS_2_R1
        ''' <summary>
        ''' Each custom sensor table holds ten interleaved pairs. For table 2, Rk = 70 + 2(k−1) and
        ''' Vk = Rk + 1, so R5 = 78, V5 = 79 and V10 = 89.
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

        'DIGITAL INPUT 
        'H
        ID_AN_IN_H_SENSOR
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY

        'LFL PROTECTIONS
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_NOTIFICATION_EN
        ID_LFL_NOTIFICATION_THRESHOLD
        ID_LFL_FUEL_TANK_CAPACITY
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_LFL_OC_EN
        ID_FUEL_SENS_REFERENCE

        'CUSTOM SENSOR 3
        ID_CUST_SENS_3_R1
        ''' <summary>
        ''' Custom sensor 3 occupies 106–125 using the same R/V pairing as table 2.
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

        'DIGITAL INPUT 
        'F
        ID_AN_IN_F_SENSOR
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        'LOP PROTECTIONS
        ID_LOP_SHUTDOWN_EN
        ID_LOP_SHUTDOWN_THRESHOLD
        ID_LOP_WARNING_EN
        ID_LOP_WARNING_THRESHOLD
        ID_LOP_OC_EN

        'CUSTOM SENSOR 4
        ID_CUST_SENS_4_R1
        ''' <summary>
        ''' Custom sensor 4 occupies 138–157 with the same pairing.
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

        'DIGITAL INPUT 
        'I
        ID_AN_IN_I_SENSOR
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_NAME
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY

        'SENSOR 4
        ID_SENS4_SHUTDOWN_EN
        ID_SENS4_SHUTDOWN_THRESHOLD
        ID_SENS4_WARNING_EN
        ID_SENS4_WARNING_THRESHOLD
        ID_SENS4_OC_EN

        'CUSTOM SENSOR 1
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

        'DIGITAL OUTPUTS 1,2,3,4,5,6
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Each of the six outputs has SOURCE then POLARITY, so output n's SOURCE is 190 + 2(n−1),
        ''' e.g. F_SOURCE = 200 and F_POLARITY = 201.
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

        'TIMERS CONFIGURATION
        ID_TMR_OF_CRANKING
        ''' <summary>
        ''' The timer block holds 18 members, 202–219, and includes the two ID_MON_COUNT entries
        ''' between timer entries.
        ''' </summary>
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

        'ALTERNATOR CONFIGURATION
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ

        'GEN SET SETTING - R3
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        ID_AUTO_LOAD_TRANSFER

        'PROTECTIONS
        'GEN undervoltage
        ID_UV_SHUT_EN
        ''' <summary>
        ''' UV, OV, UF and OF each list SHUT_EN, SHUT_THRESHOLD, WARN_EN, WARN_THRESHOLD from 228
        ''' with a stride of 4, so ID_OF_WARN_THRESHOLD = 243.
        ''' </summary>
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        ID_UV_WARN_THRESHOLD

        'GEN overvoltage
        ID_OV_SHUT_EN
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        ID_OV_WARN_THRESHOLD

        'GEN underfrequency
        ID_UF_SHUT_EN
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        ID_UF_WARN_THRESHOLD

        'GEN overfrequency
        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        ID_OF_WARN_THRESHOLD

        'CM - R3
        ID_CM_CR_PRIM
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_CT_CORRECTION

        'LM - R3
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

        'MAINS
        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_PARTIAL_HEALTHY_EN
        'UNDER VOLT
        ID_MAINS_UV_EN
        ''' <summary>
        ''' Each mains limit has three members in the order EN, TRIP, RETURN: UV is 264–266, OV
        ''' 267–269, UF 270–272 and OF 273–275.
        ''' </summary>
        ID_MAINS_UV_TRIP_THRESH
        ID_MAINS_UV_RETURN_THRESH
        'OVER VOLT
        ID_MAINS_OV_EN
        ID_MAINS_OV_TRIP_THRESH
        ID_MAINS_OV_RETURN_THRESH
        'UNDER FRED
        ID_MAINS_UF_EN
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH
        'OVER FRE
        ID_MAINS_OF_EN
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH

        'Starting configuration D
        ID_START_ATTEMPTS
        ''' <summary>
        ''' The starting block holds eleven members, 276–286.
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

        'CONFIGURATION 

        'CONFIGURATION  - DG RPM
        ID_USE_MPU
        ID_MPU_TEETH
        ID_WPOINT_FACTOR 'date: 25/2/2020

        'CONFIGURATION  - US level
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY

        'CONFIGURATION  - OS LEVEL 01
        ID_OS_L1_THRESHOLD
        ''' <summary>
        ''' Level 1 has a threshold and a delay (293, 294) while level 2 has only a threshold at
        ''' 295, so block lengths here are not uniform.
        ''' </summary>
        ID_OS_L1_DELAY

        'CONFIGURATION  - OS LEVEL 02
        ID_OS_L2_THRESHOLD

        'CONFIGURATION  - LOW BATTERY
        ID_LOW_VBAT_ACTION
        ''' <summary>
        ''' Low battery (296–298), high battery (299–301) and the CA block (302–304) all use the
        ''' order ACTION, THRESHOLD, DELAY.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY

        'CONFIGURATION  - HIGH BATTERY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY

        'CONFIGURATION  - CA config
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY

        'CONFIGURATION  - PH
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        'CONFIGURATION  - Filter maint
        ID_FILT_MAINT_ACTION
        ID_FILT_MAINT_THRESHOLD
        ''' <summary>
        ''' The threshold and its DAY, MONTH and YEAR parts are separate members, 309–312.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR

        'EGOV - R3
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
        ''' The GEN and ENG groups list the same eight fields in the same order, so an ENG member
        ''' equals its GEN counterpart plus 8. For example, GEN_SET_SPEED = 324 and ENG_SET_SPEED =
        ''' 332, and GEN_KP = 325 and ENG_KP = 333.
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
        ''' Highest value, 340. Appending new members after this line is the only change that keeps
        ''' every existing value unchanged.
        ''' </summary>
        ID_EGOV_RUNNING_STEPS
    End Enum

End Module
