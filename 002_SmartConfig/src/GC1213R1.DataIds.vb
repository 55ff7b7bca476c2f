' Declares two integer enumerations on the partial GC1213R1 class that number setting identifiers
' in two different layouts. Neither enum assigns explicit values, so each member takes its
' position from 0, and any insertion, removal or reordering renumbers every member after it.
' CalibDataGC1213R1 has 315 members and ConfigFileDataGC1213R1 has 287. Many names appear in both
' but at different values: ID_LOP_ACTION is 10 in the first and 52 in the second. An integer taken
' from one enum therefore does not identify the same-named member of the other.
Partial Public Class GC1213R1

    ''' <summary>
    ''' Values run 0 to 314 in declaration order. Compared with ConfigFileDataGC1213R1, this enum
    ''' has no profile, engine, phone or input-name members. It places the ID_LOP_*, ID_HWT_*,
    ''' ID_LFL_*, fuel-theft and ID_LWL_ACTION members right after ID_MODBUS_BAUDRATE. It ends with
    ''' ID_ENG_CH* and ID_PH_*_CH* members that the other enum lacks.
    ''' </summary>
    Public Enum CalibDataGC1213R1
        ''' <summary>
        ''' First member, so its value is 0; a member added above it shifts every value in this enum
        ''' by one.
        ''' </summary>
        ID_LANGUAGE
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_EXT_EVENT_LOG
        ID_DEEP_SLEEP_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ''' <summary>
        ''' Value 10 here; in ConfigFileDataGC1213R1 the same name is 52, because that enum puts the
        ''' profile, engine and phone members and six input blocks ahead of it.
        ''' </summary>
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
        ID_LWL_ACTION
        ''' <summary>
        ''' Each lettered digital input takes five consecutive values in the order SOURCE, POLARITY,
        ''' ACTION, ACTIVATION, DELAY, starting here at 24, so input A runs 24 to 28 and input E
        ''' runs 44 to 48.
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
        ''' This member sits between input blocks E and F with value 49, and the B and C sensor
        ''' members likewise follow F and G. The letters therefore keep no fixed stride of five: F
        ''' starts at 50, G at 56 and H at 62.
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
        ''' <summary>
        ''' Three tables of ten R/V pairs follow, each pair R before V, with the tables 20 values
        ''' apart. Sensor 1 covers 67 to 86, sensor 2 starts at 87 and sensor 3 covers 107 to 126.
        ''' Pair n of sensor s has its R at 67 + 20*(s-1) + 2*(n-1); for sensor 2, pair 3, that
        ''' gives 91.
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
        ''' These five members take 127 to 131 and lack the ACTIVATION member that the lettered
        ''' inputs carry; the matching name entry exists only in ConfigFileDataGC1213R1, as
        ''' ID_AN_AUX_INP_NAME.
        ''' </summary>
        ID_AUX_AN_INP_SOURCE
        ID_AUX_AN_INP_POLARITY
        ID_AUX_AN_INP_ACTION
        ID_AUX_AN_INP_DELAY
        ID_AUX_AN_INP_THRESHOLD
        ''' <summary>
        ''' Six outputs, A to F, each a SOURCE then POLARITY pair, occupy 132 to 143.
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
        ''' ID_TMR_OF_START comes after ID_TMR_OF_WARMUP here, with value 150, but third in the
        ''' timer group of ConfigFileDataGC1213R1, with value 160. The two enums thus differ in
        ''' relative order, not only in offset.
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
        ''' <summary>
        ''' From this member to ID_EGR_TEMP_CUTOFF, both enums list the same names in the same
        ''' order. ID_ALT_TYPE is 159 here and 173 in ConfigFileDataGC1213R1, a constant gap of 14
        ''' that holds only while both tails stay in step.
        ''' </summary>
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYSTEM
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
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
        ''' <summary>
        ''' Mains voltage and frequency limits use three members each (EN, TRIP_THRESH,
        ''' RETURN_THRESH), unlike the generator limits above, which use groups of four with
        ''' separate SHUT and WARN members.
        ''' </summary>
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
        ID_EGOV_ACT_SPEED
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
        ''' <summary>
        ''' ID_ENG_CH0 to ID_ENG_CH11 take 273 to 284, and the three ID_PH_*_CH0 to CH9 series take
        ''' 285 to 294, 295 to 304 and 305 to 314; none of these names exist in
        ''' ConfigFileDataGC1213R1.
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
        ''' Last member, with value 314, giving the enum 315 members; appending after it leaves
        ''' every earlier value unchanged.
        ''' </summary>
        ID_PH_3_CH9
    End Enum

    ''' <summary>
    ''' Values run 0 to 286 in declaration order, and the grouping comments inside it assign no
    ''' values. Compared with CalibDataGC1213R1, it adds ID_PROFILE_ID, ID_ENGINE_ID, three phone
    ''' members, a NAME member in each of the eight digital input blocks and ID_AN_AUX_INP_NAME,
    ''' fourteen extra members in all. It omits the channel members.
    ''' </summary>
    Public Enum ConfigFileDataGC1213R1

        'Profile Information
        ID_PROFILE_ID
        'GENERAL PAGE
        ID_LANGUAGE
        ''' <summary>
        ''' Value 2 here versus 1 in CalibDataGC1213R1, since ID_PROFILE_ID takes 0 and ID_LANGUAGE
        ''' takes 1.
        ''' </summary>
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_EXT_EVENT_LOG
        ID_DEEP_SLEEP_ENABLE
        ''' <summary>
        ''' This member exists only in this enum, at value 6. It pushes ID_CONTRAST through
        ''' ID_MODBUS_BAUDRATE two above their CalibDataGC1213R1 values, so ID_CONTRAST is 7 here
        ''' against 5 there.
        ''' </summary>
        ID_ENGINE_ID
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ''' <summary>
        ''' The three phone members take 12 to 14 and are absent from CalibDataGC1213R1.
        ''' </summary>
        ID_SERVER_PHONE
        ID_DEALER_PHONE
        ID_OWNER_PHONE
        'INPUT PAGE
        'INPUT-1
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Each digital input block here has six members, with NAME second, so input A runs 15 to
        ''' 20 against 24 to 28 in CalibDataGC1213R1.
        ''' </summary>
        ID_DIG_IN_A_NAME
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY
        'INPUT-2
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_NAME
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY
        'INPUT-3
        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_NAME
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY
        'INPUT-4
        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_NAME
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY
        'INPUT-5
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_NAME
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY
        'CUSTOMER SENSOR-1
        ID_AN_IN_A_SENSOR
        'INPUT-6
        ID_DIG_IN_F_SOURCE
        ''' <summary>
        ''' Input F runs 46 to 51, after ID_AN_IN_A_SENSOR at 45; in this enum the lettered and
        ''' sensor blocks are interleaved with other groups as well.
        ''' </summary>
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY
        'LOW OIL PRESSURE
        ID_LOP_ACTION
        ''' <summary>
        ''' ID_LOP_ACTION is 52, this member is 53 and ID_LOP_OC_EN is 54. Here this group follows
        ''' input F instead of following ID_MODBUS_BAUDRATE as in CalibDataGC1213R1.
        ''' </summary>
        ID_LOP_THRESHOLD
        ID_LOP_OC_EN
        'CUSTOMER SENSOR 1 RESISTIVE
        ID_CUST_SENS_1_R1
        ''' <summary>
        ''' ID_CUST_SENS_1_R1 is 55 and this member is 56. Sensor 2's table starts at 85 and sensor
        ''' 3's at 119, so the tables sit at no fixed stride here, unlike the 20-value spacing in
        ''' CalibDataGC1213R1.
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
        'CUSTOMER SENSOR-2
        ID_AN_IN_B_SENSOR
        'INPUT-7
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY
        'HIGH WATER TEMPERATURE
        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN
        'CUSTOMER SENSOR 2 RESISTIVE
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
        'CUSTOMER SENSOR-3
        ID_AN_IN_C_SENSOR
        'INPUT-8
        ID_DIG_IN_H_SOURCE
        ''' <summary>
        ''' Input H runs 106 to 111, after ID_AN_IN_C_SENSOR at 105.
        ''' </summary>
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        'LOW FUEL LEVEL
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
        ID_GEN_TANK_SIZE
        'FUEL THEFT DETECTION
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        'CUSTOMER SENSOR 3 RESISTIVE
        ID_CUST_SENS_3_R1
        ''' <summary>
        ''' ID_CUST_SENS_3_R1 is 119 and this table ends with V10 at 138, just before ID_LWL_ACTION
        ''' at 139.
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
        'LOW WATER LEVEL
        ID_LWL_ACTION
        'AUXILIARY ANALOG INPUT
        ID_AUX_AN_INP_SOURCE
        ID_AUX_AN_INP_POLARITY
        ID_AUX_AN_INP_ACTION
        ID_AUX_AN_INP_DELAY
        ID_AUX_AN_INP_THRESHOLD
        ''' <summary>
        ''' Value 145. Unlike the lettered inputs, whose NAME member comes second, this name member
        ''' closes its group. Its ID_AN_AUX prefix also differs from the group's ID_AUX_AN prefix.
        ''' </summary>
        ID_AN_AUX_INP_NAME
        'OUTPUT PAGE
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Outputs A to F take 146 to 157 in the same SOURCE then POLARITY pairs as in
        ''' CalibDataGC1213R1, where they take 132 to 143.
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
        'GENERATOR PAGE
        'TIMER
        ID_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST
        ''' <summary>
        ''' Value 160, placed third in the timer group; ID_TMR_OF_CRANKING is 158 and
        ''' ID_TMR_OF_DEEP_SLEEP ends the group at 172.
        ''' </summary>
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
        ' ALTERNATOR 
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYSTEM
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ' PHASE SEQUENCE
        ID_DG_PHASE_SEQUENCE
        ID_DG_PHASE_ROT_ACTION
        ' UNDER VOLTAGE
        ID_UV_SHUT_EN
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        ID_UV_WARN_THRESHOLD
        ' OVER VOLTAGE
        ID_OV_SHUT_EN
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        ID_OV_WARN_THRESHOLD
        ' UNDER FREQUENCY
        ID_UF_SHUT_EN
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        ID_UF_WARN_THRESHOLD
        ' OVER FREQUENCY
        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        ID_OF_WARN_THRESHOLD
        ' CURRENT
        ID_CM_CR_PRIM
        ID_CM_OC_RATING
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_OC_ACTION
        ID_CM_UNBALANCE_ACTION
        ID_CM_UNBALANCE_TH
        ID_CM_UNBALANCE_DELAY
        ' LOADING MANAGEMENT
        ID_LM_RATING
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_ACTION
        'MAINS PAGE
        ' MAINS SYSTEM
        ID_MAINS_SYSTEM
        ID_MAINS_MON_ON
        ' PHASE SEQUENCE
        ID_MAINS_PHASE_SEQUENCE
        ID_MAINS_PHASE_ROT_ACTION
        ' INSIDE LIMIT ALARM
        ' UNDER VOLTAGE
        ID_MAINS_UV_EN
        ID_MAINS_UV_TRIP_THRESH
        ID_MAINS_UV_RETURN_THRESH
        ' OVER VOLTAGE
        ID_MAINS_OV_EN
        ID_MAINS_OV_TRIP_THRESH
        ID_MAINS_OV_RETURN_THRESH
        ' UNDER FREQUENCY
        ID_MAINS_UF_EN
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH
        ' OVER FREQUENCY
        ID_MAINS_OF_EN
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH
        'START PAGE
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
        ' UNDER SPEED
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        ' OVER SPEED
        ID_OS_THRESHOLD
        ID_OS_DELAY
        ' LOW BATTERY
        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ' HIGH BATTERY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY
        ' CHARGE ALTERNATOR
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY
        ' PRELUBE
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE
        ' SERVICE MAINTENANCE
        ID_MAINT_OIL_ACTION
        ID_MAINT_OIL_THRESHOLD
        ID_MAINT_AIR_ACTION
        ID_MAINT_AIR_THRESHOLD
        ID_MAINT_FUEL_ACTION
        ID_MAINT_FUEL_THRESHOLD
        'ENGINE PAGE
        'EGOV -SPEED ADJUSTMENT
        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR
        ID_EGOV_GOV_MODE
        ID_EGOV_GOV_LIMIT_LOW
        ID_EGOV_GOV_LIMIT_HIGH
        ID_EGOV_CRANK_BOOST
        ID_EGOV_PERCENT_DROOP
        'EGOV - SPEED CONTROL(GENERIC SETTINGS) 
        ID_EGOV_GEN_SET_SPEED
        ID_EGOV_GEN_KP
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC
        'EGOV-SPEED CONTROL(TUNED FOR ENGINE)
        ID_EGOV_ENG_SET_SPEED
        ID_EGOV_ENG_KP
        ID_EGOV_ENG_KI
        ID_EGOV_ENG_KD
        ID_EGOV_ENG_DITHER
        ID_EGOV_ENG_GAIN_SCHEDULE
        ID_EGOV_ENG_LOADING_FAC
        ID_EGOV_ENG_UNLOADING_FAC
        'EGOV-ENGINE GOING RUNNING(EGR) CONFIGURATION
        ID_EGR_INIT_OFF_TIME
        ID_EGR_TRANSIENT_RATE
        ID_EGR_TRANSIENT_OFF_TIME
        ID_EGR_LOAD_CUTOFF_LOW
        ID_EGR_LOAD_CUTOFF_HIGH
        ''' <summary>
        ''' Last member, with value 286, giving 287 members. CalibDataGC1213R1 has the same name at
        ''' 272 and continues with channel members after it.
        ''' </summary>
        ID_EGR_TEMP_CUTOFF
    End Enum


End Class
