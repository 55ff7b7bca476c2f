' Holds a single enumeration that gives every configuration data item for this module an Integer
' identifier. The items are grouped as profile, settings, communication, digital inputs and
' outputs, timers, electrical and mechanical protections, and governor parameters. Each value is
' set only by its position in the declaration.
Partial Module M_EG1299__R2

    ''' <summary>
    ''' No member has an explicit value, so Visual Basic numbers them as Integer from 0 in
    ''' declaration order. ID_PROFILE_NAME is 0, and each later member is one more than the one
    ''' before. Inserting, removing or reordering a member shifts every value after it. Any number
    ''' already saved or exchanged under the old order would then name a different item.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_EG1299_R2

        '---------------------------------------------------------------------
        '       PROFILE
        '---------------------------------------------------------------------
        ID_PROFILE_NAME


        '---------------------------------------------------------------------
        '       SETTINGS
        '---------------------------------------------------------------------
        ID_POWER_ON_LAMP_TEST
        ''' <summary>
        ''' The settings group runs from ID_POWER_ON_LAMP_TEST = 1 to ID_POWER_SAVE_MODE = 5.
        ''' </summary>
        ID_DEEP_SLEEP_ENABLE
        ID_ENERGY_METERING_SCREEN_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE


        '---------------------------------------------------------------------
        '       COMMUNICATION
        '---------------------------------------------------------------------
        ID_COMM_MODE
        ''' <summary>
        ''' Counting on from ID_COMM_MODE = 6, ID_MODBUS_SLAVE_ID is 7, ID_MODBUS_PARITYBIT is 9 and
        ''' ID_ENGINE_ID is 10.
        ''' </summary>
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT

        'CANBUS ID
        ID_ENGINE_ID


        '---------------------------------------------------------------------
        '       DIGITAL INPUTS
        '---------------------------------------------------------------------

        'DIGITAL INPUT A
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Each digital input takes six consecutive values in the same field order, so input A
        ''' spans 11 to 16 and input E spans 35 to 40. For input n (A = 0), a field's value is 11 +
        ''' 6n plus the field's offset. For example, ID_DIG_IN_C_DELAY = 11 + 12 + 5 = 28.
        ''' </summary>
        ID_DIG_IN_A_NAME
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY

        'DIGITAL INPUT B
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_NAME
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY

        'DIGITAL INPUT C
        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_NAME
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY

        'DIGITAL INPUT D
        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_NAME
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY

        'DIGITAL INPUT E
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_NAME
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY


        '---------------------------------------------------------------------
        '       DIGITAL OUTPUTS
        '---------------------------------------------------------------------

        'DIGITAL OUTPUT A
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Each output takes two values, source first and then polarity. Output A is 41 and 42, and
        ''' output F ends at 52.
        ''' </summary>
        ID_DIG_OUT_A_POLARITY

        'DIGITAL OUTPUT B
        ID_DIG_OUT_B_SOURCE
        ID_DIG_OUT_B_POLARITY

        'DIGITAL OUTPUT C
        ID_DIG_OUT_C_SOURCE
        ID_DIG_OUT_C_POLARITY

        'DIGITAL OUTPUT D
        ID_DIG_OUT_D_SOURCE
        ID_DIG_OUT_D_POLARITY

        'DIGITAL OUTPUT E
        ID_DIG_OUT_E_SOURCE
        ID_DIG_OUT_E_POLARITY

        'DIGITAL OUTPUT F
        ID_DIG_OUT_F_SOURCE
        ID_DIG_OUT_F_POLARITY


        '---------------------------------------------------------------------
        '       TIMERS
        '---------------------------------------------------------------------
        ID_TMR_OF_MON_ON
        ''' <summary>
        ''' The timers occupy 53 (ID_TMR_OF_MON_ON) through 59 (ID_TMR_OF_AUTO_EXIT).
        ''' </summary>
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP
        ID_TMR_OF_AUTO_EXIT


        '---------------------------------------------------------------------
        '       ELECTRICAL PROTECTIONS
        '---------------------------------------------------------------------
        ID_ALT_POLES
        ''' <summary>
        ''' The electrical protection items run from ID_ALT_POLES = 60 to ID_LM_UNBALANCE_DELAY =
        ''' 69.
        ''' </summary>
        ID_ALT_SYS
        ID_CM_CR_PRIM
        ID_LM_RATING
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY


        '---------------------------------------------------------------------
        '       MECHANICAL PROTECTIONS
        '---------------------------------------------------------------------
        ID_USE_MPU
        ''' <summary>
        ''' The mechanical items start at ID_USE_MPU = 70, and the overspeed group ends at
        ''' ID_OS_L1_DELAY = 78.
        ''' </summary>
        ID_MPU_TEETH
        ID_WPOINT_FACTOR

        ' UNDERSPEED
        ID_UNDERSPEED_ACTION
        ID_US_THRESHOLD
        ID_US_DELAY

        ' OVERSPEED
        ID_OVERSPEED_ACTION
        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY


        '---------------------------------------------------------------------
        '       GOVERNOR PARAMETERS
        '---------------------------------------------------------------------
        ID_EGOV_ACT_SPEED
        ''' <summary>
        ''' The governor parameters begin at ID_EGOV_ACT_SPEED = 79, and the eighteen members here
        ''' reach 96 at ID_EGOV_LOW_LOAD_MIN_RUN_TIME.
        ''' </summary>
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
        ID_EGOV_LOW_LOAD_MIN_RUN_TIME

        ' LOAD SHED SPEED SP
        ID_EGOV_RPM_R1
        ''' <summary>
        ''' Speed and load entries alternate, so ID_EGOV_RPM_Rk is 95 + 2k and ID_EGOV_LOAD_Lk is 96
        ''' + 2k. For k = 11 that gives 117 and 118.
        ''' </summary>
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

        'ENGINE CONTROLLER GENERAL PARAMETERS
        ID_EGOV_GEN_KP
        ''' <summary>
        ''' The general controller items span 119 (ID_EGOV_GEN_KP) to 125
        ''' (ID_EGOV_GEN_UNLOADING_FAC).
        ''' </summary>
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC

        'ENGINE CONTROLLER DYNAMICS PARAMETERS
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ''' <summary>
        ''' The last group runs from 126 to ID_EGOV_PID_ON_TIME = 130, giving 131 members in all.
        ''' Appending new members after it leaves every existing value unchanged.
        ''' </summary>
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME
        ID_EGOV_PID_ON_TIME

    End Enum

End Module
