' Numbers the parameters of two related records with two enumerations whose members take
' consecutive integer values from zero, since only the first member of each gets an explicit
' value. The first covers display, Modbus, five digital inputs, six digital outputs, timers,
' protection, four governor screens and engine-hour channels. The second keeps the same groups in
' the same order but adds a profile name, an engine identifier and a name per digital input, and
' has no engine-hour channels. A member name found in both enumerations therefore usually has a
' different number in each, so values from one cannot stand for the other. Each enumeration ends
' with a member whose value equals the count of entries above it.
Partial Module M_EG1299_R1

#Region "Calibration"

    ''' <summary>
    ''' Only the first member is assigned explicitly, so each later member is one more than the one
    ''' above it; inserting or removing a member renumbers everything after it.
    ''' </summary>
    Public Enum ID_CALIB_DATA_1_5
        'Disp
        ID_POWER_ON_LAMP_TEST = 0
        ID_DEEP_SLEEP_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE

        'MODBUS
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT

        'Digital Inputs
        ID_DIG_IN_A_SOURCE
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY

        ''' <summary>
        ''' Each digital input takes five consecutive values in the same field order, so input B
        ''' starts at 12, five after input A's 7.
        ''' </summary>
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

        ''Digital Outputs
        ID_DIG_OUT_A_SOURCE
        ID_DIG_OUT_A_POLARITY
        ''' <summary>
        ''' Each output is a source and polarity pair, so output B's source is 34 and output F's
        ''' source is 42.
        ''' </summary>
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

        'RC - TIMERS
        ID_TMR_OF_MON_ON
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP

        'GEN. PROTECTION
        ID_ALT_POLES
        ID_ALT_SYS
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

        'EGOV - FIRST SCREEN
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

        ''EGOV - SECOND SCREEN
        ID_EGOV_RPM_RECOVERY
        ID_EGOV_VLT_LOW_RECOVERY
        ID_EGOV_LOW_LOAD_LIMIT_ENTRY
        ID_EGOV_LOW_LOAD_LIMIT_EXIT
        ID_EGOV_INIT_HIGH_IDLE_TIME
        ID_EGOV_RECOVERY_TIME
        ID_EGOV_VLT_LOW_SATURATION

        'EGOV - THIRD SCREEN
        ID_EGOV_RPM_R1
        ''' <summary>
        ''' The third governor screen alternates RPM and load entries for eleven points starting at
        ''' 80, so point k's RPM value is 78 + 2k; ID_EGOV_RPM_R11 is 100 and ID_EGOV_LOAD_L11 is
        ''' 101.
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

        'eGov - FOURTH SCREEN
        ID_EGOV_GEN_KP
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME

        'eGov - Engine Hours
        ID_ENG_CH0
        ''' <summary>
        ''' The twelve engine-hour channels take 113 to 124 and appear only in this enumeration.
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

        ''' <summary>
        ''' Equals 125, the number of members above it; keep it last so it stays equal to that
        ''' count.
        ''' </summary>
        ID_CALIB_PARAM_LAST
    End Enum

#End Region

#Region "Config File"
    ''' <summary>
    ''' The profile name takes 0, so every shared member sits at least one higher than in the
    ''' calibration enumeration: ID_POWER_ON_LAMP_TEST is 1 here but 0 there.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_1_5
        ID_PROFILE_NAME = 0

        'Disp
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE

        'MODBUS
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT

        ''' <summary>
        ''' This entry lies between the Modbus group and the inputs, which widens the gap to two, so
        ''' ID_DIG_IN_A_SOURCE is 9 here against 7 in the calibration enumeration.
        ''' </summary>
        ID_ENGINE_ID

        'Digital Inputs
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' The name field makes each input six values wide, so input B's source is 15 and the
        ''' inputs end at 38.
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

        ''Digital Outputs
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

        'RC - TIMERS
        ID_TMR_OF_MON_ON
        ''' <summary>
        ''' From the timers onward every shared member is exactly 7 above its calibration value, for
        ''' example ID_TMR_OF_MON_ON is 51 here and 44 there.
        ''' </summary>
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP

        'GEN. PROTECTION
        ID_ALT_POLES
        ID_ALT_SYS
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

        'EGOV - FIRST SCREEN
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

        'EGOV - SECOND SCREEN
        ID_EGOV_RPM_RECOVERY
        ID_EGOV_VLT_LOW_RECOVERY
        ID_EGOV_LOW_LOAD_LIMIT_ENTRY
        ID_EGOV_LOW_LOAD_LIMIT_EXIT
        ID_EGOV_INIT_HIGH_IDLE_TIME
        ID_EGOV_RECOVERY_TIME
        ID_EGOV_VLT_LOW_SATURATION

        'EGOV - THIRD SCREEN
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

        'GEN - FOURTH SCREEN
        ID_EGOV_GEN_KP
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME

        ''' <summary>
        ''' Equals 120, not 125, because this enumeration has no engine-hour channels; the two
        ''' members share a name but not a value, so neither can bound the other's parameters.
        ''' </summary>
        ID_CALIB_PARAM_LAST

    End Enum
#End Region


End Module
