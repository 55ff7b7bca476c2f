' Declares one part of a partial module holding a public enumeration that gives each configuration
' data item its own Integer identifier. No member has an explicit value, so Visual Basic numbers
' them from 0 in declaration order: ID_ACTIVE_PROFILE is 0, ID_PROFILE_NAME is 1, and
' ID_FILT_MAINT_THRESHOLD_YEAR, the last, is 439. A member's position is therefore its value, and
' inserting, removing or moving one renumbers every member after it. Members are grouped by
' setting area, with repeated six-member digital-input blocks and twenty-member tables of
' alternating point pairs.
Partial Module M_GC2111__R6
    'Variable
    Public Enum ID_CONFIG_FILE_DATA_GC2111_R6

        '    ID_CONFIG_FILE_DATA_GC2111_R6
        ID_ACTIVE_PROFILE
        ''' <summary>
        ''' Value 1, because ID_ACTIVE_PROFILE before it takes the implicit starting value 0.
        ''' </summary>
        ID_PROFILE_NAME
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_PASSWORD_LOCK_EN
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ''' <summary>
        ''' The Modbus slave ID, baud rate and parity bit take 8, 9 and 10.
        ''' </summary>
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT
        ID_CAN_J1939
        ''' <summary>
        ''' The amber, red, MIL and protect lamps each use three members in the same order: action,
        ''' activation, then delay. Amber runs 12 to 14 and protect runs 21 to 23, so a lamp's delay
        ''' is always its action plus 2.
        ''' </summary>
        ID_CAN_AMBER_LAMP_ACTION
        ID_CAN_AMBER_LAMP_ACTIVATION
        ID_CAN_AMBER_LAMP_ACTIVATION_DELAY
        ID_CAN_RED_LAMP_ACTION
        ID_CAN_RED_LAMP_ACTIVATION
        ID_CAN_RED_LAMP_ACTIVATION_DELAY
        ID_CAN_MIL_LAMP_ACTION
        ID_CAN_MIL_LAMP_ACTIVATION
        ID_CAN_MIL_LAMP_ACTIVATION_DELAY
        ID_CAN_PROTECT_LAMP_ACTION
        ID_CAN_PROTECT_LAMP_ACTIVATION
        ID_CAN_PROTECT_LAMP_ACTIVATION_DELAY

        ''' <summary>
        ''' Value 24. The four BTS members run 24 to 27.
        ''' </summary>
        ID_BTS_FUEL_SAVER_EN
        ID_BTS_VOLT_THRESH
        ID_TMR_BTS_MON_ON
        ID_TMR_BTS_BATT_CHARG
        'Load Shedding
        ID_CYCLIC_TIMER_EN
        ''' <summary>
        ''' Value 29. The cyclic timer and night mode members fill 28 to 33.
        ''' </summary>
        ID_CYCLIC_DG_OFF_TIME
        ID_CYCLIC_DG_ON_TIME
        ID_NIGHT_MODE
        ID_NIGHT_MODE_START_TIME
        ID_NIGHT_MODE_OFF_DURATION

        'DIGITAL INPUT A
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Value 35. Input A occupies 34 to 39. Every digital input block A to P lists source,
        ''' name, polarity, action, activation and delay in that order, so a field's offset inside
        ''' its block is fixed, for example name is source plus 1.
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

        'DIGITAL INPUT F 
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        'DIGITAL INPUT G
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        'DIGITAL INPUT H
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY

        'DIGITAL INPUT I
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_NAME
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY

        ID_AN_LOP_RES_SENS

        'DIGITAL INPUT J
        ID_DIG_IN_J_SOURCE
        ID_DIG_IN_J_NAME
        ID_DIG_IN_J_POLARITY
        ID_DIG_IN_J_ACTION
        ID_DIG_IN_J_ACTIVATION
        ID_DIG_IN_J_DELAY

        'LOP RESISTANCE
        ID_LOP_RES_SHUTDOWN_EN
        ''' <summary>
        ''' Value 96. The LOP resistance members run 95 to 99.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_THRESHOLD
        ID_LOP_RES_WARNING_EN
        ID_LOP_RES_WARNING_THRESHOLD
        ID_LOP_RES_OC_EN

        'CUST SENSOR 4
        'Sequence 1
        ID_CUST_SENS_4_R1
        ''' <summary>
        ''' Value 101. The table runs 100 to 119 with each R directly followed by its V, so R n is
        ''' 100 + 2(n - 1): R5 is 108, V5 is 109 and V10 is 119.
        ''' </summary>
        ID_CUST_SENS_4_V1
        'Sequence 2
        ID_CUST_SENS_4_R2
        ID_CUST_SENS_4_V2
        'Sequence 3
        ID_CUST_SENS_4_R3
        ID_CUST_SENS_4_V3
        'Sequence 4
        ID_CUST_SENS_4_R4
        ID_CUST_SENS_4_V4
        'Sequence 5
        ID_CUST_SENS_4_R5
        ID_CUST_SENS_4_V5
        'Sequence 6
        ID_CUST_SENS_4_R6
        ID_CUST_SENS_4_V6
        'Sequence 7
        ID_CUST_SENS_4_R7
        ID_CUST_SENS_4_V7
        'Sequence 8
        ID_CUST_SENS_4_R8
        ID_CUST_SENS_4_V8
        'Sequence 9
        ID_CUST_SENS_4_R9
        ID_CUST_SENS_4_V9
        'Sequence 10
        ID_CUST_SENS_4_R10
        ID_CUST_SENS_4_V10
        'ID_SENS_4
        ID_AN_FUEL_LVL_SENS

        'DIGITAL INPUT K
        ID_DIG_IN_K_SOURCE
        ID_DIG_IN_K_NAME
        ID_DIG_IN_K_POLARITY
        ID_DIG_IN_K_ACTION
        ID_DIG_IN_K_ACTIVATION
        ID_DIG_IN_K_DELAY

        'LOW FUEL LEVEL
        ID_LFL_SHUTDOWN_EN
        ''' <summary>
        ''' Value 128. The low fuel level, tank size and fuel theft members fill 127 to 134.
        ''' </summary>
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_FUEL_LITRS_PER_HOUR_THRESHOLD

        'DISPLAY FUEL IN LITERS
        ID_FUEL_DISPLAY_IN_LITRS_EN

        'CUST SENSOR 3
        'Sequence 1
        ID_CUST_SENS_3_R1
        ''' <summary>
        ''' Value 137, right after R1 at 136. This table ends at V10 = 155.
        ''' </summary>
        ID_CUST_SENS_3_V1
        'Sequence 2
        ID_CUST_SENS_3_R2
        ID_CUST_SENS_3_V2
        'Sequence 3
        ID_CUST_SENS_3_R3
        ID_CUST_SENS_3_V3
        'Sequence 4
        ID_CUST_SENS_3_R4
        ID_CUST_SENS_3_V4
        'Sequence 5
        ID_CUST_SENS_3_R5
        ID_CUST_SENS_3_V5
        'Sequence 6
        ID_CUST_SENS_3_R6
        ID_CUST_SENS_3_V6
        'Sequence 7
        ID_CUST_SENS_3_R7
        ID_CUST_SENS_3_V7
        'Sequence 8
        ID_CUST_SENS_3_R8
        ID_CUST_SENS_3_V8
        'Sequence 9
        ID_CUST_SENS_3_R9
        ID_CUST_SENS_3_V9
        'Sequence 10
        ID_CUST_SENS_3_R10
        ID_CUST_SENS_3_V10
        'ID_SENS_3
        ID_AN_ENG_TEMP_SENS

        'DIGITAL INPUT L
        ID_DIG_IN_L_SOURCE
        ID_DIG_IN_L_NAME
        ID_DIG_IN_L_POLARITY
        ID_DIG_IN_L_ACTION
        ID_DIG_IN_L_ACTIVATION
        ID_DIG_IN_L_DELAY

        'ENGINE TEMPERATURE
        ID_ENG_TEMP_ACTION
        ''' <summary>
        ''' Value 164. The engine temperature members run 163 to 165.
        ''' </summary>
        ID_ENG_TEMP_THRESHOLD
        ID_ENG_TEMP_OC_EN

        'CUST SENSOR 2
        'Sequence 1
        ID_CUST_SENS_2_R1
        ''' <summary>
        ''' Value 167. This R/V table spans 166 to 185.
        ''' </summary>
        ID_CUST_SENS_2_V1
        'Sequence 2
        ID_CUST_SENS_2_R2
        ID_CUST_SENS_2_V2
        'Sequence 3
        ID_CUST_SENS_2_R3
        ID_CUST_SENS_2_V3
        'Sequence 4
        ID_CUST_SENS_2_R4
        ID_CUST_SENS_2_V4
        'Sequence5
        ID_CUST_SENS_2_R5
        ID_CUST_SENS_2_V5
        'Sequence 6
        ID_CUST_SENS_2_R6
        ID_CUST_SENS_2_V6
        'Sequence 7
        ID_CUST_SENS_2_R7
        ID_CUST_SENS_2_V7
        'Sequence 8
        ID_CUST_SENS_2_R8
        ID_CUST_SENS_2_V8
        'Sequence 9
        ID_CUST_SENS_2_R9
        ID_CUST_SENS_2_V9
        'Sequence 10
        ID_CUST_SENS_2_R10
        ID_CUST_SENS_2_V10
        'ID_SENS_2
        ID_ANLG_S1_SELECTION

        'DIGITAL INPUT M
        ID_DIG_IN_M_SOURCE
        ID_DIG_IN_M_NAME
        ID_DIG_IN_M_POLARITY
        ID_DIG_IN_M_ACTION
        ID_DIG_IN_M_ACTIVATION
        ID_DIG_IN_M_DELAY

        'ANALOG SHELT
        ID_ANLG_HIGH_SHELT_THRESH
        ''' <summary>
        ''' Value 194. The five members from the high threshold to the open-circuit enable run 193
        ''' to 197.
        ''' </summary>
        ID_ANLG_LOW_SHELT_THRESH
        ID_ANLG_SHELT_MON_DELAY
        ID_ANLG_SHELT_RUN_TIME
        ID_ANLG_SHELT_TEMP_OC_EN

        'SENS S1
        'Groupe 1
        ID_SENS_S1_R1
        ''' <summary>
        ''' Value 199. R1 is 198 and V10 is 217.
        ''' </summary>
        ID_SENS_S1_V1
        'Groupe 2
        ID_SENS_S1_R2
        ID_SENS_S1_V2
        'Groupe 3
        ID_SENS_S1_R3
        ID_SENS_S1_V3
        'Groupe 4
        ID_SENS_S1_R4
        ID_SENS_S1_V4
        'Groupe 5
        ID_SENS_S1_R5
        ID_SENS_S1_V5
        'Groupe 6
        ID_SENS_S1_R6
        ID_SENS_S1_V6
        'Groupe 7
        ID_SENS_S1_R7
        ID_SENS_S1_V7
        'Groupe 8
        ID_SENS_S1_R8
        ID_SENS_S1_V8
        'Groupe 9
        ID_SENS_S1_R9
        ID_SENS_S1_V9
        'Groupe 10
        ID_SENS_S1_R10
        ID_SENS_S1_V10


        'ANALOG SENSOR 3
        ID_ANLG_S2_SELECTION

        'DIGITAL INPUT N
        ID_DIG_IN_N_SOURCE
        ''' <summary>
        ''' Value 220. Input N runs 219 to 224, directly after ID_ANLG_S2_SELECTION at 218.
        ''' </summary>
        ID_DIG_IN_N_NAME
        ID_DIG_IN_N_POLARITY
        ID_DIG_IN_N_ACTION
        ID_DIG_IN_N_ACTIVATION
        ID_DIG_IN_N_DELAY

        'ANALOG SENSOR 2
        ID_ANLG_S2_ACTION
        ''' <summary>
        ''' Value 226. The five analog S2 members, name included, fill 225 to 229.
        ''' </summary>
        ID_ANLG_S2_THRESHOLD
        ID_ANLG_S2_THRESHOLD_TYPE
        ID_ANLG_S2_OC_EN
        ID_ANA_S2_NAME

        'SENS S2
        'Groupe 1
        ID_SENS_S2_R1
        ''' <summary>
        ''' Value 231. This table spans 230 to 249.
        ''' </summary>
        ID_SENS_S2_V1
        'Groupe 2
        ID_SENS_S2_R2
        ID_SENS_S2_V2
        'Groupe 3
        ID_SENS_S2_R3
        ID_SENS_S2_V3
        'Groupe 4
        ID_SENS_S2_R4
        ID_SENS_S2_V4
        'Groupe 5
        ID_SENS_S2_R5
        ID_SENS_S2_V5
        'Groupe 6
        ID_SENS_S2_R6
        ID_SENS_S2_V6
        'Groupe 7
        ID_SENS_S2_R7
        ID_SENS_S2_V7
        'Groupe 8
        ID_SENS_S2_R8
        ID_SENS_S2_V8
        'Groupe 9
        ID_SENS_S2_R9
        ID_SENS_S2_V9
        'Groupe 10
        ID_SENS_S2_R10
        ID_SENS_S2_V10

        'ANALOG INPUTS 1
        'Low fuel level switch
        ID_ANLG_S3_SELECTION

        'DIGITAL INPUT o
        ID_DIG_IN_O_SOURCE
        ''' <summary>
        ''' Value 252. Input O runs 251 to 256.
        ''' </summary>
        ID_DIG_IN_O_NAME
        ID_DIG_IN_O_POLARITY
        ID_DIG_IN_O_ACTION
        ID_DIG_IN_O_ACTIVATION
        ID_DIG_IN_O_DELAY

        'ANALOG INPUT 1
        ID_ANLG_S3_CURR_SHUTDOWN_EN
        ''' <summary>
        ''' Value 258. The five current members run 257 to 261.
        ''' </summary>
        ID_ANLG_S3_CURR_SHUTDOWN_THRESHOLD
        ID_ANLG_S3_CURR_WARNING_EN
        ID_ANLG_S3_CURR_WARNING_THRESHOLD
        ID_ANLG_S3_CURR_OC_EN


        ' SENSOR 3
        'Selection de courant 4-20mA
        ID_SENS_S3_I1
        ID_SENS_S3_V1
        ID_SENS_S3_I2
        ID_SENS_S3_V2
        ID_SENS_S3_I3
        ID_SENS_S3_V3
        ID_SENS_S3_I4
        ID_SENS_S3_V4
        ID_SENS_S3_I5
        ID_SENS_S3_V5
        ID_SENS_S3_I6
        ID_SENS_S3_V6
        ID_SENS_S3_I7
        ID_SENS_S3_V7
        ID_SENS_S3_I8
        ID_SENS_S3_V8
        ID_SENS_S3_I9
        ID_SENS_S3_V9
        ID_SENS_S3_I10
        ID_SENS_S3_V10


        ' D1 and D2 Analog Inputs

        'DIGITAL INPUT P
        ID_ANLG_S4_SELECTION
        ''' <summary>
        ''' Value 283. ID_ANLG_S4_SELECTION sits just before it at 282, inside the block heading for
        ''' input P.
        ''' </summary>
        ID_DIG_IN_P_SOURCE
        ID_DIG_IN_P_NAME
        ID_DIG_IN_P_POLARITY
        ID_DIG_IN_P_ACTION
        ID_DIG_IN_P_ACTIVATION
        ID_DIG_IN_P_DELAY

        'FUEL VOLTAGE SENSOR
        ID_FUEL_VLT_SENS_LFL_SHUTDOWN_EN
        ''' <summary>
        ''' Value 290. The seven fuel voltage sensor members run 289 to 295, followed by the display
        ''' flag at 296.
        ''' </summary>
        ID_FUEL_VLT_SENS_LFL_SHUTDOWN_THRESHOLD
        ID_FUEL_VLT_SENS_LFL_WARNING_EN
        ID_FUEL_VLT_SENS_LFL_WARNING_THRESHOLD
        ID_FUEL_VLT_SENS_FUEL_THEFT_ALARM_EN
        ID_FUEL_VLT_SENS_FUEL_THEFT_THRESHOLD
        ID_FUEL_VLT_SENS_FUEL_LITRS_PER_HOUR_THRESHOLD
        'HIDE THIS FIELD
        ID_FUEL_VLT_SENS_FUEL_DISPLAY_IN_LITRS_EN
        ''' <summary>
        ''' Value 297. The sensor voltages, step flag and width fill 297 to 300.
        ''' </summary>
        ID_FUEL_TANK_SENSOR_LOW_VTG
        ID_FUEL_TANK_SENSOR_HIGH_VTG
        ID_FUEL_TANK_WITH_STEP
        ID_FUEL_TANK_WIDTH
        'LEVEL
        ID_FUEL_TANK_L1
        ''' <summary>
        ''' Value 302. L1, H1, L2 and H2 take 301 to 304.
        ''' </summary>
        ID_FUEL_TANK_H1
        ID_FUEL_TANK_L2
        ID_FUEL_TANK_H2

        'DIGITAL OUTPUT
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Value 306. Outputs A to G each use two members, source then polarity, so an output's
        ''' source is 305 + 2k for the k-th output counting from 0: G's source is 317 and its
        ''' polarity is 318.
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
        ID_DIG_OUT_G_SOURCE
        ID_DIG_OUT_G_POLARITY

        'TIMER
        ID_TMR_OF_CRANKING
        ''' <summary>
        ''' Value 320. The eighteen timer and monitoring-count members run 319 to 336.
        ''' </summary>
        ID_TMR_OF_CRANK_REST
        ID_TMR_MANUAL_MODE_START
        ID_TMR_AUTO_MODE_START
        ID_TMR_OF_MON_ON
        ID_MON_COUNT_MAINS
        ID_MON_COUNT_DG
        ID_TMR_OF_WARM_UP
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP
        ID_TMR_OF_AUDIBLE_ALARM
        ID_TMR_OF_TEST_MODE

        'Alternator
        ID_ALT_TYPE
        ''' <summary>
        ''' Value 338. The nine alternator members run 337 to 345.
        ''' </summary>
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        ID_AUTO_LOAD_TRANSFER
        ID_ALT_WAVE_DETECTION_EN

        'DG Voltage
        ID_UV_SHUT_EN
        ''' <summary>
        ''' Value 347. The UV, OV, UF and OF protections each list shutdown enable, shutdown
        ''' threshold, warning enable and warning threshold. They start at 346, 350, 354 and 358.
        ''' </summary>
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        'Sans condition
        ID_UV_WARN_THRESHOLD

        ID_OV_SHUT_EN
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        'Sans condition
        ID_OV_WARN_THRESHOLD

        'DG Frequency
        ID_UF_SHUT_EN
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        'Sans condition
        ID_UF_WARN_THRESHOLD

        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        'Sans condition
        ID_OF_WARN_THRESHOLD

        ''' <summary>
        ''' Value 362. The overcurrent action, threshold and delay follow at 363 to 365, then CT
        ''' correction is 366 and CT location is 367.
        ''' </summary>
        ID_LOAD_CT_RATIO
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY

        'Avec correction d'angle de sens.
        ID_CM_CT_CORRECTION

        ID_CT_LOCATION

        'Fan
        ID_FAN_CURR_MON_EN
        ''' <summary>
        ''' Value 369. The fan current members run 368 to 374.
        ''' </summary>
        ID_FAN_CURR_CT_RATIO
        ID_FAN_CURR_HIGH_THRESHOLD
        ID_FAN_CURR_HIGH_ACTION
        ID_FAN_CURR_LOW_THRESHOLD
        ID_FAN_CURR_LOW_ACTION
        ID_FAN_CURR_MON_DELAY

        'LM
        ID_LM_RATING
        ''' <summary>
        ''' Value 376. The load members run 375 to 379 and the unbalance members run 380 to 383.
        ''' </summary>
        ID_LM_FULL_LOAD_CURRENT
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY

        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        ID_LM_UNBALANCE_LOAD_ACT_THRESHOLD

        'Mains protection
        ID_MAINS_MON_ON
        ''' <summary>
        ''' Value 385. Mains monitoring, phase rotation and the three-phase display flag fill 384 to
        ''' 388.
        ''' </summary>
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION

        ID_MAINS_3_PHASE_DISPLAY

        'Mains voltage 
        ID_MAINS_UV_EN
        ''' <summary>
        ''' Value 390. The mains UV, OV, UF and OF limits each use three members: enable, trip, then
        ''' return. They start at 389, 392, 395 and 398.
        ''' </summary>
        ID_MAINS_UV_TRIP_THRESH
        ID_MAINS_UV_RETURN_THRESH

        ID_MAINS_OV_EN
        ID_MAINS_OV_TRIP_THRESH
        ID_MAINS_OV_RETURN_THRESH

        'Mains frequency
        ID_MAINS_UF_EN
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH

        ID_MAINS_OF_EN
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH

        'Actions
        ID_START_ATTEMPTS
        ''' <summary>
        ''' Value 402. The eleven start members run 401 to 411.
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

        ID_USE_MPU
        ''' <summary>
        ''' Value 413, after ID_USE_MPU at 412.
        ''' </summary>
        ID_MPU_TEETH

        'Overspeed
        ID_US_EN
        'Avec condition = Engine frequency + DG LOP
        ID_US_THRESHOLD
        ''' <summary>
        ''' Value 416. The US enable and threshold are 414 and 415, and the three OS members are 417
        ''' to 419.
        ''' </summary>
        ID_US_DELAY

        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY
        ID_OS_L2_THRESHOLD

        'Battery voltage
        ID_LOW_VBAT_ACTION
        ''' <summary>
        ''' Value 421. Low battery uses 420 to 422, high battery uses 423 to 425, and the J1939 flag
        ''' is 426.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY

        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY
        ID_VBATT_MON_J1939

        'Charge Alternator
        ID_CA_ACTION
        ''' <summary>
        ''' Value 428. The charge alternator members run 427 to 430.
        ''' </summary>
        ID_CA_THRESHOLD
        ID_CA_DELAY
        ID_CA_BY_J1939

        'Plant Heating
        ID_PH_TIMER
        ''' <summary>
        ''' Value 432. Plant heating fills 431 to 433 and the ambient temperature flag is 434.
        ''' </summary>
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        'Ambient Temperature
        ID_AMB_TEMP_EN_DIS

        'Maintenance
        ID_FILT_MAINT_ACTION
        ''' <summary>
        ''' Value 436, after the action at 435. The year threshold is the final member at 439, so
        ''' the enum holds 440 members.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR

    End Enum

End Module
