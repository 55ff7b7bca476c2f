Imports SmartConfig.M_CalibFileAccess
Imports SmartConfig.M_FileToComMapping
Imports SmartConfig.M_CalibMapping
Imports SmartConfig.FileAccess
Imports SmartConfig.M_FileJetDueToCalibTable

Partial Module M_GC1203__R3

#Region "CUSTOMER TABLE ENUM"

    ''' <summary>
    ''' Members take implicit values from 0 upward in the order listed, so adding, removing or
    ''' moving one renumbers every member after it. Each member's position is its place in the list
    ''' kept in saved configuration files.
    ''' </summary>
    Public Enum ConfigFileData_GC1203_R3

        ''' <summary>
        ''' This is 0. Blank lines and section comments take no value, so the numbering runs on
        ''' unbroken across sections.
        ''' </summary>
        ID_DISPLAY_1
        ID_DISPLAY_2
        ID_COMM_MODE
        ID_DEEP_SLEEP_ENABLE
        ID_DISPLAY_4
        ID_DISPLAY_5
        ''' <summary>
        ''' The four members from here to ID_OWNER_PHONE exist only in this enum.
        ''' CalibData_GC1203_R3 has no member of these names.
        ''' </summary>
        ID_ENGINE_ID
        ID_SERVER_PHONE
        ID_DEALER_PHONE
        ID_OWNER_PHONE
        ''' <summary>
        ''' From here on, a member has a value 4 higher than the same-named member of
        ''' CalibData_GC1203_R3. For example, ID_MODBUS_SLAVE_ID is 10 here and 6 there, so one
        ''' enum's value cannot stand for the other's.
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

        ' Digital Inputs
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
        ''' The analog sensor entries sit between digital input blocks E/F, F/G and G/H rather than
        ''' in a group of their own. Their values follow that order: ID_AN_IN_A_SENSOR is 48, B is
        ''' 54 and C is 60.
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

        ' Custom Sensor 1
        ID_CUST_SENS_1_R1
        ''' <summary>
        ''' Each R is followed by its V, ten pairs per sensor, so every custom sensor block takes 20
        ''' values. Sensor 1 runs from 66 to 85, sensor 2 from 86 to 105 and sensor 3 from 106 to
        ''' 125.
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

        ' Custom Sensor 2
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

        ' Custom Sensor 3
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

        ' Digital Outputs
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Each output has two entries, so the six outputs take 126 to 137 and the timers start at
        ''' 138.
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

        ' Timers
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

        ' Alternator
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYSTEM
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ

        ' PROTECTION LIMIT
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

        ' CURRENT MEASUREMENT
        ID_CM_CR_PRIM
        ID_CM_OC_RATING
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_OC_ACTION
        ID_CT_LOCATION

        ' Load Management
        ID_LM_RATING
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_ACTION

        ' Load unbalance
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY


        ' Mains Measurement
        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_UV_THRESHOLD
        ID_MAINS_OV_THRESHOLD

        ' Start Sequence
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

        ' Under and Over Speed
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OS_THRESHOLD
        ID_OS_DELAY

        ' Idle speed
        ID_IDLE_SPEED


        ' Battery Voltage 
        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY

        ' Battery Charger Alternator 
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY

        ' EGR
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

        ' Preheat 1
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        ' Maintenance
        ID_MAINT_OIL_ACTION
        ID_MAINT_OIL_THRESHOLD
        ID_MAINT_AIR_ACTION
        ID_MAINT_AIR_THRESHOLD
        ID_MAINT_FUEL_ACTION
        ID_MAINT_FUEL_THRESHOLD

        ' Electronic Governor Setting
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
        ''' This is the last member, 262, so the enum holds 263 entries. A member appended after it
        ''' does not shift any existing value.
        ''' </summary>
        ID_EGOV_ENG_UNLOADING_FAC

    End Enum

#End Region



#Region "CALIBRATION ENUM"

    ''' <summary>
    ''' One row per CalibData_GC1203_R3 member (300 rows) and 12 columns: value, second value, min, max, ...,
    ''' scale divisor in column 5. The factory values are not held here yet.
    ''' </summary>
    Friend ParameterArray_GC1203_R3(299, 11) As Integer

    ''' <summary>
    ''' This is the list exchanged with the device, with implicit values from 0 in listed order.
    ''' Relative to ConfigFileData_GC1203_R3 it drops the engine ID and phone number entries and
    ''' appends the engine curve channels at the end. Reordering here renumbers every later member.
    ''' </summary>
    Public Enum CalibData_GC1203_R3
        ID_DISPLAY_1
        ID_DISPLAY_2
        ID_COMM_MODE
        ID_DEEP_SLEEP_ENABLE
        ID_DISPLAY_4
        ID_DISPLAY_5

        ''' <summary>
        ''' This is 6, while the member of the same name in ConfigFileData_GC1203_R3 is 10. The gap
        ''' of 4 holds for every shared member after this point.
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

        ' Digital Inputs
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

        ' Custom Sensor 1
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

        ' Custom Sensor 2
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

        ' Custom Sensor 3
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

        ' Digital Outputs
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

        ' Timers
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

        ' Alternator
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYSTEM
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ

        ' PROTECTION LIMIT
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

        ' CURRENT MEASUREMENT
        ID_CM_CR_PRIM
        ID_CM_OC_RATING
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_OC_ACTION
        ID_CT_LOCATION

        ' Load Management
        ID_LM_RATING
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_ACTION

        ' Load unbalance
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY


        ' Mains Measurement
        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_UV_THRESHOLD
        ID_MAINS_OV_THRESHOLD

        ' Start Sequence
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


        ' Under and Over Speed
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OS_THRESHOLD
        ID_OS_DELAY

        ' Idle speed
        ID_IDLE_SPEED

        ' Battery Voltage 
        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY

        ' Battery Charger Alternator 
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY

        ' EGR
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

        ' Preheat 1
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        ' Maintenance
        ID_MAINT_OIL_ACTION
        ID_MAINT_OIL_THRESHOLD
        ID_MAINT_AIR_ACTION
        ID_MAINT_AIR_THRESHOLD
        ID_MAINT_FUEL_ACTION
        ID_MAINT_FUEL_THRESHOLD

        ' Electronic Governor Setting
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
        ID_EGOV_ENG_UNLOADING_FAC

        ''' <summary>
        ''' The curve channels come after the last shared member, ID_EGOV_ENG_UNLOADING_FAC, which
        ''' is 258. ID_ENG_CH0 is 259, and CH0 to CH10 make 11 channels ending at 269.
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
        ''' Each ID_PH_n block has ten channels, CH0 to CH9, unlike the eleven of ID_ENG. ID_PH_1
        ''' runs from 270 to 279 and ID_PH_2 from 280 to 289.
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
        ''' This is the last member, 299, so the enum holds 300 entries, 37 more than
        ''' ConfigFileData_GC1203_R3.
        ''' </summary>
        ID_PH_3_CH9

    End Enum

#End Region

End Module
