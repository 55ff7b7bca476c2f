Partial Module M_GC1204__R1
#Region "ENUMERATED DATA"
    ''' <summary>
    ''' Members have no explicit values, so each is numbered from 0 in declaration order. Inserting,
    ''' removing or reordering a member renumbers every member after it. ID_DISPLAY_1 is 0 and
    ''' ID_DISPLAY_5 is 5 in both enums.
    ''' </summary>
    Enum ConfigFileData_GC1204_R1
        ID_DISPLAY_1
        ID_DISPLAY_2
        ID_COMM_MODE
        ID_DEEP_SLEEP_ENABLE
        ID_DISPLAY_4
        ID_DISPLAY_5

        ''' <summary>
        ''' These four members exist only in this enum. Every later member here is therefore 4
        ''' higher than the member of the same name in CalibData_GC1204_R1.
        ''' </summary>
        ID_ENGINE_ID
        ID_SERVER_PHONE
        ID_DEALER_PHONE
        ID_OWNER_PHONE


        ''' <summary>
        ''' Value 10 here but 6 in CalibData_GC1204_R1. Casting between the two enums by integer
        ''' maps to a different setting: 10 read as CalibData_GC1204_R1 is ID_LOP_THRESHOLD.
        ''' </summary>
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITY


        ID_LOP_ACTION
        ID_LOP_THRESHOLD
        ID_LOP_OC_EN


        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN


        ID_LFL_ACTION
        ID_LFL_THRESHOLD


        ID_GEN_TANK_SIZE

        ID_FUEL_THEFT_ALARM_EN


        ''' <summary>
        ''' Each digital input group has five members in a fixed order: source, polarity, action,
        ''' activation, delay. Group A starts at 23, B at 28, C at 33, D at 38 and E at 43.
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
        ''' The analog sensor slots sit between digital input groups E to H. Group F therefore
        ''' starts at 49 rather than 48, G at 55 and H at 61. Removing an analog slot shifts every
        ''' group after it.
        ''' </summary>
        ID_AN_IN_A_SENSOR   'analog input

        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        ID_AN_IN_B_SENSOR   'analog input

        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        ID_AN_IN_C_SENSOR   'analog input

        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY


        ''' <summary>
        ''' Three custom sensors of ten R/V pairs each, interleaved R then V, with a stride of 20
        ''' per sensor. Sensor s, point p has R at 66 + 20*(s-1) + 2*(p-1) and V one higher. For
        ''' example, ID_CUST_SENS_2_V3 is 66 + 20 + 4 + 1 = 91.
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

        ''' <summary>
        ''' Output groups have two members each. ID_DIG_OUT_A_SOURCE is 126 and
        ''' ID_DIG_OUT_F_POLARITY is 137.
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
        ''' Value 138. The timer block runs through ID_TMR_ALT_EXCITATION_ACT_DELAY at 156.
        ''' </summary>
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
        ID_TMR_IDLE_RUN
        ID_TMR_SPEED_BELOW_IDLE_TIME
        ID_TMR_ALT_EXCITATION_PULSE
        ID_TMR_ALT_EXCITATION_ACT_DELAY

        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYSTEM
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ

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

        ID_CT_LOCATION

        ID_LM_RATING
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_ACTION

        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY

        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_UV_THRESHOLD
        ID_MAINS_OV_THRESHOLD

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
        ID_IDLE_SPEED

        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY

        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY

        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY

        ID_EGR_INIT_TIME
        ID_EGR_INIT_STATE
        ID_EGR_RPM_LOW
        ID_EGR_RPM_HIGH
        ID_EGR_RPM_STATE
        ID_EGR_TR_LOW_RPM
        ID_EGR_TR_HIGH_RPM
        ID_EGR_TR_TIME
        ID_EGR_TR_STATE
        ID_EGR_TEMP_EN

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
        ID_EGOV_MODE
        ID_EGOV_CRANKING_STEPS
        ID_EGOV_LOAD_DROOP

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
        ''' <summary>
        ''' Last member, value 262, so this enum has 263 members.
        ''' </summary>
        ID_EGOV_ENG_UNLOADING_FAC

    End Enum

    ''' <summary>
    ''' One row per CalibData_GC1204_R1 member (300 rows) and 12 columns: value, second value, min, max, ...,
    ''' scale divisor in column 5. The factory values are not held here yet.
    ''' </summary>
    Friend ParameterArray_GC1204_R1(299, 11) As Integer

    ''' <summary>
    ''' Same names and order as ConfigFileData_GC1204_R1, except ID_ENGINE_ID and the three phone
    ''' members are absent. The calibration channels are appended after the governor settings.
    ''' Same-named members agree only up to ID_DISPLAY_5; from ID_MODBUS_SLAVE_ID on, they are 4
    ''' lower here.
    ''' </summary>
    Enum CalibData_GC1204_R1

        ID_DISPLAY_1
        ID_DISPLAY_2
        ID_COMM_MODE
        ID_DEEP_SLEEP_ENABLE
        ID_DISPLAY_4
        ID_DISPLAY_5

        ''' <summary>
        ''' Value 6 here but 10 in ConfigFileData_GC1204_R1.
        ''' </summary>
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITY


        ID_LOP_ACTION
        ID_LOP_THRESHOLD
        ID_LOP_OC_EN


        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN


        ID_LFL_ACTION
        ID_LFL_THRESHOLD


        ID_GEN_TANK_SIZE

        ID_FUEL_THEFT_ALARM_EN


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


        ID_AN_IN_A_SENSOR   'analog input

        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        ID_AN_IN_B_SENSOR   'analog input

        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        ID_AN_IN_C_SENSOR   'analog input

        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY


        ''' <summary>
        ''' Value 62. This uses the same R/V layout as the other enum, starting 4 lower, so
        ''' ID_CUST_SENS_2_V3 is 87 here.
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
        ID_TMR_IDLE_RUN
        ID_TMR_SPEED_BELOW_IDLE_TIME
        ID_TMR_ALT_EXCITATION_PULSE
        ID_TMR_ALT_EXCITATION_ACT_DELAY

        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYSTEM
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ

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

        ID_CT_LOCATION

        ID_LM_RATING
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_ACTION

        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY

        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_UV_THRESHOLD
        ID_MAINS_OV_THRESHOLD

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
        ID_IDLE_SPEED

        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY

        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY

        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY

        ID_EGR_INIT_TIME
        ID_EGR_INIT_STATE
        ID_EGR_RPM_LOW
        ID_EGR_RPM_HIGH
        ID_EGR_RPM_STATE
        ID_EGR_TR_LOW_RPM
        ID_EGR_TR_HIGH_RPM
        ID_EGR_TR_TIME
        ID_EGR_TR_STATE
        ID_EGR_TEMP_EN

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
        ID_EGOV_MODE
        ID_EGOV_CRANKING_STEPS
        ID_EGOV_LOAD_DROOP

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
        ''' <summary>
        ''' Value 258, matching 262 for the same name in ConfigFileData_GC1204_R1.
        ''' </summary>
        ID_EGOV_ENG_UNLOADING_FAC

        ''' <summary>
        ''' Eleven engine channels, CH0 to CH10, valued 259 to 269. Adding a channel shifts all
        ''' three phase blocks.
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

        ''' <summary>
        ''' Each phase block has ten channels, CH0 to CH9. PH_1 starts at 270, PH_2 at 280 and PH_3
        ''' at 290, so channel c of phase n is 270 + 10*(n-1) + c.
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
        ''' <summary>
        ''' Last member, value 299, so this enum has 300 members.
        ''' </summary>
        ID_PH_3_CH9

    End Enum

#End Region


End Module
