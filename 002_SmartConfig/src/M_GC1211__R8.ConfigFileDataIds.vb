' Gives every data field of the GC1211 R8 configuration file an identifier, as members of one
' enumeration grouped under the section comments. No member has an explicit value. Visual Basic
' therefore numbers them as Integer from 0 in declaration order, from the file header through to
' the analogue calibration channels, 354 members in all. Each value depends only on its position,
' so the order of the declarations is the numbering these identifiers carry.
Partial Module M_GC1211__R8

#Region "Enumerations GC1211R8"

    ''' <summary>
    ''' Enumerations for GC1211 R8 config file data fields
    ''' </summary>
    Public Enum ConfigFileDataGC1211R8

        ' file header
        ID_PROFILE_ID
        ''' <summary>
        ''' ID_LANGUAGE is 1, directly after ID_PROFILE_ID at 0. Adding, removing or moving a member
        ''' changes the value of every member after it by the same amount.
        ''' </summary>
        ID_LANGUAGE

        ' parameters
        ID_POWER_ON_MODE
        ''' <summary>
        ''' The parameters group starts at 2 with ID_POWER_ON_MODE, so ID_POWER_ON_LAMP_TEST is 3
        ''' and ID_MODBUS_BAUDRATE closes the group at 11.
        ''' </summary>
        ID_POWER_ON_LAMP_TEST
        ID_EXT_EVENT_LOG
        ID_DEEP_SLEEP_ENABLE
        ID_ENGINE_ID
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE

        ' digital input
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Digital inputs A to E each take six consecutive values in one field order: source, name,
        ''' polarity, action, activation, delay. Input A spans 12 to 17, B spans 18 to 23, and so on
        ''' up to E at 36 to 41.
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

        ' analog input
        ID_AN_IN_A_SENSOR
        ''' <summary>
        ''' Each analog input block repeats one pattern: a sensor field, a six-field digital input
        ''' set in the same order as A to E, the fields for that channel, then ten interleaved
        ''' custom sensor pairs. Here the sensor field is 42 and input F spans 43 to 48.
        ''' </summary>
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY
        ID_LOP_ACTION
        ID_LOP_THRESHOLD
        ID_LOP_OC_EN
        ''' <summary>
        ''' Custom sensor 1 alternates R and V for points 1 to 10 and fills 52 to 71. Point n's R is
        ''' 50 + 2n and its V is 51 + 2n, so point 3 gives R at 56 and V at 57.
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
        ''' <summary>
        ''' Analog input B repeats that layout: the sensor field at 72, input G at 73 to 78, the
        ''' three HWT fields at 79 to 81, and custom sensor 2 at 82 to 101.
        ''' </summary>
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
        ''' Analog input C has its sensor field at 102 and input H at 103 to 108. Its extra level,
        ''' tank and pump fields run from 109 to 125, so custom sensor 3 begins at 126 and ends at
        ''' 145.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_PUMP_START_THRESHOLD
        ID_PUMP_STOP_THRESHOLD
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

        ' relay ouput
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Relay outputs A to F each take a source and then a polarity, starting at 176. Output n's
        ''' polarity is therefore two above its source, and output F's polarity is 187.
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

        ' delay timer
        ID_TMR_OF_CRANKING
        ''' <summary>
        ''' The delay timer group spans 188 to 202. That range also holds ID_MON_COUNT_MAINS and
        ''' ID_MON_COUNT_DG, whose names do not mark them as timers.
        ''' </summary>
        ID_TMR_OF_CRANK_REST
        ID_TMR_OF_START
        ID_TMR_OF_MON_ON
        ID_MON_COUNT_MAINS
        ID_MON_COUNT_DG
        ID_TMR_OF_WARMUP
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP

        ' alternator
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYSTEM
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        ''' <summary>
        ''' The alternator group spans 203 to 225. The last sixteen members, 210 to 225, pair an
        ''' enable with a threshold for shutdown and then for warning, in turn for UV, OV, UF and
        ''' OF.
        ''' </summary>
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

        ' current measurment
        ID_CM_CR_PRIM
        ''' <summary>
        ''' Current measurement spans 226 to 234.
        ''' </summary>
        ID_CM_OC_RATING
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_OC_ACTION
        ID_CM_UNBALANCE_ACTION
        ID_CM_UNBALANCE_TH
        ID_CM_UNBALANCE_DELAY
        ID_CM_UNBALANCE_LOAD_ACT_THRESHOLD

        ' load management
        ID_LM_RATING
        ''' <summary>
        ''' Load management spans 235 to 238.
        ''' </summary>
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_ACTION

        ' mains measure
        ID_MAINS_SYSTEM
        ''' <summary>
        ''' Mains measurement spans 239 to 254. From 243 on, UV, OV, UF and OF each take an enable,
        ''' a trip threshold and a return threshold, in that order.
        ''' </summary>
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

        ' start engine
        ID_START_ATTEMPTS
        ''' <summary>
        ''' The start engine group spans 255 to 270.
        ''' </summary>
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

        ' battery voltage
        ID_LOW_VBAT_ACTION
        ''' <summary>
        ''' Battery voltage spans 271 to 276, with action, threshold and delay for the low limit and
        ''' then for the high limit.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY

        ' canbus alarm
        ID_CA_ACTION
        ''' <summary>
        ''' The CAN bus alarm spans 277 to 279.
        ''' </summary>
        ID_CA_THRESHOLD
        ID_CA_DELAY

        ' preheat
        ID_PH_TIMER
        ''' <summary>
        ''' Preheat spans 280 to 282.
        ''' </summary>
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        ' J1939 comm
        ID_J1939_COMM_ENABLE
        ''' <summary>
        ''' J1939 communication spans 283 to 312. The comm-fail entry and each of the four lamps
        ''' take action, activation and delay, in that order.
        ''' </summary>
        ID_ENG_SPEED_FROM_ECU
        ID_LOP_FROM_ECU
        ID_COOLANT_TEMP_FROM_ECU
        ID_ENG_RUN_HOURS_FROM_ECU
        ID_COMM_FAIL_ACTION
        ID_COMM_FAIL_ACTIVATION
        ID_COMM_FAIL_ACTIVATION_DELAY
        ID_AMBER_LAMP_ACTION
        ID_AMBER_LAMP_ACTIVATION
        ID_AMBER_LAMP_ACTIVATION_DELAY
        ID_RED_LAMP_ACTION
        ID_RED_LAMP_ACTIVATION
        ID_RED_LAMP_ACTIVATION_DELAY
        ID_MALFUNCTION_LAMP_ACTION
        ID_MALFUNCTION_LAMP_ACTIVATION
        ID_MALFUNCTION_LAMP_ACTIVATION_DELAY
        ID_PROTECT_LAMP_ACTION
        ID_PROTECT_LAMP_ACTIVATION
        ID_PROTECT_LAMP_ACTIVATION_DELAY
        ID_LOP_J1939_ACTION
        ID_LOP_J1939_THRESHOLD
        ID_CLNT_TEMP_ACTION
        ID_CLNT_TEMP_THRESHOLD
        ID_MAINT_OIL_ACTION
        ID_MAINT_OIL_THRESHOLD
        ID_MAINT_AIR_ACTION
        ID_MAINT_AIR_THRESHOLD
        ID_MAINT_FUEL_ACTION
        ID_MAINT_FUEL_THRESHOLD

        ' eGov
        ID_EGOV_ACT_SPEED
        ''' <summary>
        ''' The eGov group spans 313 to 335. The GEN and ENG sets use the same eight-field order,
        ''' from set speed to unloading factor, so GEN_KP is 321 and ENG_KP is 329.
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

        ' EGR
        ID_EGR_INIT_OFF_TIME
        ''' <summary>
        ''' EGR spans 336 to 341.
        ''' </summary>
        ID_EGR_TRANSIENT_RATE
        ID_EGR_TRANSIENT_OFF_TIME
        ID_EGR_LOAD_CUTOFF_LOW
        ID_EGR_LOAD_CUTOFF_HIGH
        ID_EGR_TEMP_CUTOFF

        ' ANALOGUE CALIBRATION
        ID_ENG_CH0
        ''' <summary>
        ''' ID_ENG_CH0 is 342 and channel n is 342 + n, so ID_ENG_CH11 is 353, the highest value in
        ''' the enumeration.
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

#End Region

End Module
