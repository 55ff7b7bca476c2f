' Declares one Integer-backed enumeration that names each item of configuration file data with a
' consecutive number, grouped by the same headings the comments use. The members carry no explicit
' values, so each ID's number is its position in the list. Any code that stores, reads or indexes
' data by these numbers therefore depends on this exact order. Adding, removing or moving a member
' renumbers every member after it.
Option Explicit On

Imports System.Math


Imports SmartConfig.M_Shared
Imports SmartConfig.F_frmMain

Partial Module M_GC1100_R3

    ''' <summary>
    ''' No member sets a value, so numbering starts at 0 and goes up by one per member:
    ''' ID_PROFILE_NAME is 0, ID_ACTIVE_PROFILE is 1 and ID_POWER_ON_MODE is 2. New IDs belong
    ''' directly above ID_CALIB_PARAM_LAST so the earlier numbers stay the same.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_1_83

        ''' <summary>
        ''' As the first member this is 0, which is also the default value of an uninitialised
        ''' variable of this enum type.
        ''' </summary>
        ID_PROFILE_NAME

        'DEVICE CONFIGURATOR
        ID_ACTIVE_PROFILE
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_LOAD_HISTOGRAM_ENABLE
        ID_WARNING_AUTOCLEAR_LATCH
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT

        'SCHEDULER
        ID_SCHEDULER_EN_1
        ''' <summary>
        ''' Scheduler slot 1 has six members, and slot 2 below repeats them in the same order, so
        ''' matching fields are always six numbers apart (ID_SCHEDULER_EN_1 + 6 =
        ''' ID_SCHEDULER_EN_2).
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
        ID_CYCLIC_TIMER_EN
        ID_CYCLIC_DG_OFF_TIME
        ID_CYCLIC_DG_ON_TIME

        'INPUT CONFIGURATOR
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Each digital input block A to E has the same six members in the same order, so the same
        ''' field in neighbouring inputs is six numbers apart.
        ''' </summary>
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
        ID_AN_IN_G_SENSOR
        ''' <summary>
        ''' Input G follows E directly, and its analog sensor member comes before its six digital
        ''' members. Input H and input F appear further down, each after a protection block, so the
        ''' input letters are not in alphabetical order.
        ''' </summary>
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        'BASIC PROTECTIONS - HIGH WATER TEMPERATURE
        ID_HWT_SHUTDOWN_EN
        ID_HWT_SHUTDOWN_THRESHOLD
        ID_HWT_WARNING_EN
        ID_HWT_WARNING_THRESHOLD
        ID_HWT_OC_EN
        ''' <summary>
        ''' Custom sensor table 2 alternates an R and a V member for points 1 to 10, which gives 20
        ''' members. Tables 3 and 4 below use the same layout, so point n's R member is 2 × (n − 1)
        ''' after the table's R1, and its V member is one after that.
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

        ' INPUT CONFIGURATOR
        ID_AN_IN_H_SENSOR
        ''' <summary>
        ''' Input H sits between the water temperature table and the tank protections, apart from
        ''' the other inputs. Like input G it has one analog sensor member followed by six digital
        ''' members.
        ''' </summary>
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY

        ' BASIC PROTECTIONS - TANK
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_NOTIFICATION_EN
        ID_LFL_NOTIFICATION_THRESHOLD
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_LFL_OC_EN
        ID_FUEL_SENS_REFERENCE
        ''' <summary>
        ''' This table follows ID_FUEL_SENS_REFERENCE and has the same 20-member R/V layout as table
        ''' 2.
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

        ' INPUT CONFIGURATOR
        ID_AN_IN_F_SENSOR
        ''' <summary>
        ''' Input F comes after the tank block and uses the same seven-member shape as inputs G and
        ''' H.
        ''' </summary>
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        ' BASIC PROTECTIONS - LOP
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

        ' DATA OUT CONFIGURATOR
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Each digital output has a source member followed by a polarity member, so output n's
        ''' source is 2 × n after output A's source, counting A as 0.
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

        ' TIMERS
        ID_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST
        ID_TMR_MANUAL_MODE_START
        ID_TMR_AUTO_MODE_START
        ID_TMR_OF_MON_ON
        ''' <summary>
        ''' These two members are grouped with the timers even though their names do not begin with
        ''' ID_TMR_, so they are numbered as part of this block.
        ''' </summary>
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

        ' APPLICATION CONFIGURATOR
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ

        '   APPLICATION OPTIONS
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        ID_AUTO_LOAD_TRANSFER

        ' BASIC PROTECTIONS - DG VOLTAGE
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

        ' CURRENT TRANSFORMER CONFIGURATOR
        ID_CM_CR_PRIM
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_CT_CORRECTION
        ID_CT_LOCATION

        ' BASIC PROTECTIONS - LOAD MANAGEMENT
        ID_LM_RATING
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        ID_LM_EXT_OVLD_TRIP_EN
        ID_LM_EXT_OVLD_TRIP_THRESH

        ' APPLICATION CONFIGURATOR
        ID_MAINS_MON_ON
        ''' <summary>
        ''' A second application configurator group starts here, apart from the one above the
        ''' application options. Members with the same heading are therefore not always next to each
        ''' other.
        ''' </summary>
        ID_MAINS_SYSTEM

        ' BASIC PROTECTIONS - MAINS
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

        ' BASIC CONFIGURATOR / BASIC PROTECTIONS - STARTER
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

        ' BASIC CONFIGURATOR
        ID_USE_MPU
        ID_MPU_TEETH

        'BASIC PROTECTIONS - OVER SPEED
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY

        ' MAINTENANCE
        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY
        ID_OS_L2_THRESHOLD

        ' BASIC PROTECTIONS - LOW/HIGH BATTERY VOLTAGE
        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY

        ' MAINTENANCE
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE
        ID_FILT_MAINT_ACTION
        ID_FILT_MAINT_THRESHOLD
        ''' <summary>
        ''' Day, month and year are three separate IDs that follow the single threshold member, each
        ''' with its own number.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR

        ' ELECTRONIC GOVERNOR ACTUATOR CONFIGURATOR
        ID_EGOV_ACT_APPLICATION
        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR

        ' ELECTRONIC GOVERNOR ACTUATOR ADVANCED
        ID_EGOV_CRANK_BOOST
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME
        ID_EGOV_SET_POINT_SELECTION
        ID_EGOV_PERCENT_DROOP
        ''' <summary>
        ''' The generator governor group has eight members. The engine group starting at
        ''' ID_EGOV_ENG_SET_SPEED repeats them in the same order, so matching members are eight
        ''' numbers apart.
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

        ' ELECTRONIC GOVERNOR RUNNING STEPS
        ID_EGOV_RUNNING_STEPS

        ''' <summary>
        ''' This member is one more than ID_EGOV_RUNNING_STEPS, and its value equals the number of
        ''' members declared before it. That lets it act as a count or an upper bound for the IDs,
        ''' provided it stays the last member.
        ''' </summary>
        ID_CALIB_PARAM_LAST


    End Enum

End Module
