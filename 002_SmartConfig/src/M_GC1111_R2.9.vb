Imports System.Runtime.CompilerServices
Imports PRIRIDOR_Smart_Config.Base_Template

Partial Module M_GC1111_R2

#Region "Properties"
#Region "Enums"
#End Region '"Enums"
#End Region 'Properties

    ''' <summary>
    ''' One row per CalibDataGC1111R2 member (287 rows) and 12 columns: value, second value, min, max, ...,
    ''' scale divisor in column 5. The factory values are not held here yet.
    ''' </summary>
    Friend ParameterArray_GC1111_R2(286, 11) As Integer

    ''' <summary>
    ''' Positions of the device calibration values. Only the first member has an explicit value, so
    ''' each value is its position. Inserting, removing or reordering a member renumbers every
    ''' member after it. ID_ENG_CH11 is 286, so the enum spans 287 positions, 0 to 286.
    ''' </summary>
    Public Enum CalibDataGC1111R2
        ''' <summary>
        ''' Numbering starts at 0 here, but the same name is 1 in ConfigFileDataGC1111R2, so a value
        ''' of one enum cannot index the other. For example, ID_LOP_ACTION is 10 here and 49 there.
        ''' </summary>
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
        ID_FUEL_LOW_VTG
        ID_FUEL_HIGH_VTG
        ID_TANK_WITH_STEP_EN
        ID_TANK_WIDTH
        ID_TANK_LENGTH_1
        ID_TANK_HEIGHT_1
        ID_TANK_LENGTH_2
        ID_TANK_HEIGHT_2

        ID_LOP_4_20_ACTION
        ID_LOP_4_20_THRESHOLD
        ID_LOP_4_20_OC_EN


        ''' <summary>
        ''' Each of inputs A to E takes five entries, SOURCE through DELAY, filling 34 to 58. The
        ''' config file enum adds a NAME entry, so its inputs take six.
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
        ''' From input F on, each digital input follows the analog sensor entry listed with it.
        ''' ID_AN_IN_A_SENSOR is 59 and ID_DIG_IN_F_SOURCE is 60.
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

        ID_AN_IN_D_SENSOR
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY

        ''' <summary>
        ''' Each custom table holds ten pairs with the two members of a pair adjacent, 20 entries
        ''' per table. Adding a point to one table shifts all later tables and settings by two.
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
        ID_TMR_OF_WARMUP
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
        ''' <summary>
        ''' The config file enum calls this ID_ALT_SYSTEM. ID_CM_CR_PRIM_1 and ID_MAINS_MON_ON_1
        ''' likewise drop the suffix there, so matching members of the two enums by name does not
        ''' pair these entries.
        ''' </summary>
        ID_ALT_SYS_1
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ


        ''' <summary>
        ''' The config file enum has ID_DG_PHASE_ROT_EN at this spot instead of
        ''' ID_DG_PHASE_SEQUENCE.
        ''' </summary>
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

        ID_CM_CR_PRIM_1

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

        ID_MAINS_SYSTEM
        ID_MAINS_MON_ON_1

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
        ''' <summary>
        ''' Twelve channel entries, 275 to 286, close the enum.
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

    End Enum

    ''' <summary>
    ''' Positions of the values in a saved configuration file. The order and content differ from
    ''' CalibDataGC1111R2: it adds file-only entries and groups each input with its sensor settings,
    ''' so file positions must come from this enum. ID_ENG_CH11 is 297, giving 298 positions, 11
    ''' more than the calibration enum.
    ''' </summary>
    Public Enum ConfigFileDataGC1111R2
        ''' <summary>
        ''' ID_PROFILE_ID has no calibration counterpart, so every shared setting sits at least one
        ''' position later here. ID_LANGUAGE is 1.
        ''' </summary>
        ID_PROFILE_ID = 0
        ID_LANGUAGE
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_EXT_EVENT_LOG
        ID_DEEP_SLEEP_ENABLE
        ''' <summary>
        ''' ID_ENGINE_ID also exists only here, between the power settings and the display settings.
        ''' </summary>
        ID_ENGINE_ID
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE

        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' NAME follows SOURCE for each digital input, giving six entries per input; the
        ''' calibration enum has no names. The nine inputs, A to I, account for nine of the eleven
        ''' extra positions.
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

        ''' <summary>
        ''' From here on, each analog input is followed by its digital input, its protection
        ''' settings and its custom table. The calibration enum keeps those settings in separate
        ''' blocks. For example, ID_LOP_ACTION comes right after the input F group, at 49.
        ''' </summary>
        ID_AN_IN_A_SENSOR

        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        ID_LOP_ACTION
        ID_LOP_THRESHOLD
        ID_LOP_OC_EN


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

        ID_AN_IN_B_SENSOR

        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN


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

        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        ''' <summary>
        ''' The fuel and tank settings sit with input H here, at 109 to 123. In the calibration enum
        ''' they come directly after the HWT settings.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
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

        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_NAME
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY

        ID_LOP_4_20_ACTION
        ID_LOP_4_20_THRESHOLD
        ID_LOP_4_20_OC_EN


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
        ID_TMR_OF_WARMUP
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

        ID_DG_PHASE_ROT_EN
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

        ID_MAINS_SYSTEM
        ID_MAINS_MON_ON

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
        ''' <summary>
        ''' ID_ENG_CH0 is 286 here and 275 in the calibration enum.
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

    End Enum

End Module
