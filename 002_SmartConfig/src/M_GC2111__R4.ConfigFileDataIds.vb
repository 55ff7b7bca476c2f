' Gives every configuration setting of this module a number through one enumeration, whose members
' run in a fixed order through presets, general, communication, battery, night mode, input,
' sensor, output, timer, alternator, protection, mains, start and maintenance settings. The module
' is declared Partial, so it may be combined with other Partial declarations of the same module,
' and any code in the module can use these names. No member has an explicit value, so each
' member's Integer value is its position counted from zero, and the 410 members span 0 to 409.
Partial Module M_GC2111__R4

    ''' <summary>
    ''' Visual Basic gives the first member 0 and each later member the previous value plus one.
    ''' ID_POWER_ON_MODE is 2 because the two preset members come before it. Inserting, deleting or
    ''' moving any member changes the value of every member after it. The quoted headings inside the
    ''' block have no effect on numbering; only the order counts.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_GC2111_R4

        '' PRESETS

        ID_ACTIVE_PROFILE
        ''' <summary>
        ''' ID_ACTIVE_PROFILE above is 0 and this member is 1; these are the only two values below
        ''' the general group.
        ''' </summary>
        ID_PROFILE_NAME


        ''GENERAL

        ID_POWER_ON_MODE
        ''' <summary>
        ''' The general group, from ID_POWER_ON_MODE above to ID_POWER_SAVE_MODE, spans values 2
        ''' through 6.
        ''' </summary>
        ID_POWER_ON_LAMP_TEST
        ID_PASSWORD_LOCK_EN
        ID_CONTRAST
        ID_POWER_SAVE_MODE

        '' COMMUNICATION

        ID_COMM_MODE
        ''' <summary>
        ''' Communication settings run from 7 (ID_COMM_MODE) to 10 (ID_MODBUS_PARITYBIT).
        ''' </summary>
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT


        ''BATTERY MANAGEMENT

        ID_BTS_FUEL_SAVER_EN
        ''' <summary>
        ''' Battery management values run from 11 to 17, and the night mode group after them takes
        ''' 18 through 20.
        ''' </summary>
        ID_BTS_VOLT_THRESH
        ID_TMR_BTS_MON_ON
        ID_TMR_BTS_BATT_CHARG
        ID_CYCLIC_TIMER_EN
        ID_CYCLIC_DG_OFF_TIME
        ID_CYCLIC_DG_ON_TIME


        ''NIGHT MODE

        ID_NIGHT_MODE
        ID_NIGHT_MODE_START_TIME
        ID_NIGHT_MODE_OFF_DURATION


        ''DIGITAL INPUT CONFIGURATION

        '' - DIGITAL IN A


        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Each lettered digital input uses six consecutive values in the fixed order source, name,
        ''' polarity, action, activation, delay. ID_DIG_IN_A_SOURCE above is 21, so this member is
        ''' 22.
        ''' </summary>
        ID_DIG_IN_A_NAME
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY

        ' - DIGITAL IN B
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_NAME
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY

        ' - DIGITAL IN C

        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_NAME
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY


        ' - DIGITAL IN D

        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_NAME
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY

        ' - DIGITAL IN E

        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_NAME
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY

        ' - DIGITAL IN F

        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        ' - DIGITAL IN G

        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        ' - DIGITAL IN H

        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY

        ' - DIGITAL IN I

        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_NAME
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY

        ' - LOW OIL PRESSURE

        ID_AN_LOP_RES_SENS

        ' - DIGITAL IN J

        ID_DIG_IN_J_SOURCE
        ID_DIG_IN_J_NAME
        ID_DIG_IN_J_POLARITY
        ID_DIG_IN_J_ACTION
        ID_DIG_IN_J_ACTIVATION
        ID_DIG_IN_J_DELAY

        ''SHUTDOWN
        ID_LOP_RES_SHUTDOWN_EN
        ''' <summary>
        ''' The shutdown, warning and OC_EN members that follow input J take 82 through 86.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_THRESHOLD
        ''WARNING

        ID_LOP_RES_WARNING_EN
        ID_LOP_RES_WARNING_THRESHOLD

        ''OCB
        ID_LOP_RES_OC_EN


        ''CUSTOM SENSOR 4

        ID_CUST_SENS_4_R1
        ''' <summary>
        ''' Each calibration table here is twenty members alternating R and V. Pair n of CUST_SENS_4
        ''' has R at 87 + 2(n - 1) and V one above it, so R5 is 95, V5 is 96, and V10 closes the
        ''' table at 106.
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

        ' - FUEL LEVEL

        ID_AN_FUEL_LVL_SENS

        ' - DIGITAL IN K

        ID_DIG_IN_K_SOURCE
        ''' <summary>
        ''' ID_AN_FUEL_LVL_SENS above is 107, and input K fills 108 through 113 in the same
        ''' six-field order as the other inputs.
        ''' </summary>
        ID_DIG_IN_K_NAME
        ID_DIG_IN_K_POLARITY
        ID_DIG_IN_K_ACTION
        ID_DIG_IN_K_ACTIVATION

        ID_DIG_IN_K_DELAY
        ''SHUTDOWN
        ID_LFL_SHUTDOWN_EN
        ''' <summary>
        ''' The threshold members after K run from 114 to 117, and the tank and fuel-rate members
        ''' after them from 118 to 122.
        ''' </summary>
        ID_LFL_SHUTDOWN_THRESHOLD
        ''WARNING
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD

        ''GEN TANK
        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ''ROC
        ID_FUEL_LITRS_PER_HOUR_THRESHOLD
        ID_FUEL_DISPLAY_IN_LITRS_EN

        ''CUSTOM SENSOR 3

        ID_CUST_SENS_3_R1
        ''' <summary>
        ''' This table uses the same alternating layout, from R1 at 123 to V10 at 142.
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

        ' - ENGINE TEMPERATURE

        ID_AN_ENG_TEMP_SENS

        ' - DIGITAL IN L

        ID_DIG_IN_L_SOURCE
        ''' <summary>
        ''' ID_AN_ENG_TEMP_SENS above is 143. Input L occupies 144 through 149, and the three engine
        ''' temperature members after it take 150 to 152.
        ''' </summary>
        ID_DIG_IN_L_NAME
        ID_DIG_IN_L_POLARITY
        ID_DIG_IN_L_ACTION
        ID_DIG_IN_L_ACTIVATION
        ID_DIG_IN_L_DELAY

        ''OCB
        ID_ENG_TEMP_ACTION
        ID_ENG_TEMP_THRESHOLD

        ''OCB
        ID_ENG_TEMP_OC_EN

        '' CUSTOM SENSOR 2

        ID_CUST_SENS_2_R1
        ''' <summary>
        ''' The CUST_SENS_2 table spans 153 to 172, with R at 153 + 2(n - 1) for pair n.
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

        '''''' ANALOG CONFIG '''''

        ID_ANLG_S1_SELECTION

        ' - DIGITAL IN M

        ID_DIG_IN_M_SOURCE
        ''' <summary>
        ''' ID_ANLG_S1_SELECTION is 173 and input M takes 174 through 179. Each of the S1 to S4
        ''' selection members is followed directly by one lettered input block.
        ''' </summary>
        ID_DIG_IN_M_NAME
        ID_DIG_IN_M_POLARITY
        ID_DIG_IN_M_ACTION
        ID_DIG_IN_M_ACTIVATION
        ID_DIG_IN_M_DELAY


        ''SHELT DET

        ID_ANLG_HIGH_SHELT_THRESH
        ID_ANLG_LOW_SHELT_THRESH
        ID_ANLG_SHELT_MON_DELAY
        ID_ANLG_SHELT_RUN_TIME
        ID_ANLG_SHELT_TEMP_OC_EN

        ''' <summary>
        ''' The S1 group members before this table take 180 to 184. The table itself reuses the R
        ''' and V alternation and covers 185 to 204.
        ''' </summary>
        ID_SENS_S1_R1
        ID_SENS_S1_V1
        ID_SENS_S1_R2
        ID_SENS_S1_V2
        ID_SENS_S1_R3
        ID_SENS_S1_V3
        ID_SENS_S1_R4
        ID_SENS_S1_V4
        ID_SENS_S1_R5
        ID_SENS_S1_V5
        ID_SENS_S1_R6
        ID_SENS_S1_V6
        ID_SENS_S1_R7
        ID_SENS_S1_V7
        ID_SENS_S1_R8
        ID_SENS_S1_V8
        ID_SENS_S1_R9
        ID_SENS_S1_V9
        ID_SENS_S1_R10
        ID_SENS_S1_V10


        ID_ANLG_S2_SELECTION


        ' - DIGITAL IN N

        ID_DIG_IN_N_SOURCE
        ''' <summary>
        ''' ID_ANLG_S2_SELECTION is 205, and input N spans 206 to 211.
        ''' </summary>
        ID_DIG_IN_N_NAME
        ID_DIG_IN_N_POLARITY
        ID_DIG_IN_N_ACTION
        ID_DIG_IN_N_ACTIVATION
        ID_DIG_IN_N_DELAY

        ''SHELT DET

        ID_ANLG_S2_ACTION
        ID_ANLG_S2_THRESHOLD
        ID_ANLG_S2_THRESHOLD_TYPE

        ''OCB

        ID_ANLG_S2_OC_EN
        ''NOMINAL SENSOR 3
        ID_ANA_S2_NAME

        ''' <summary>
        ''' The S2 action, threshold, threshold type, OC_EN and name members take 212 to 216, so
        ''' this table starts at 217 and ends at 236.
        ''' </summary>
        ID_SENS_S2_R1
        ID_SENS_S2_V1
        ID_SENS_S2_R2
        ID_SENS_S2_V2
        ID_SENS_S2_R3
        ID_SENS_S2_V3
        ID_SENS_S2_R4
        ID_SENS_S2_V4
        ID_SENS_S2_R5
        ID_SENS_S2_V5
        ID_SENS_S2_R6
        ID_SENS_S2_V6
        ID_SENS_S2_R7
        ID_SENS_S2_V7
        ID_SENS_S2_R8
        ID_SENS_S2_V8
        ID_SENS_S2_R9
        ID_SENS_S2_V9
        ID_SENS_S2_R10
        ID_SENS_S2_V10

        ID_ANLG_S3_SELECTION

        ' - DIGITAL IN O

        ID_DIG_IN_O_SOURCE
        ''' <summary>
        ''' The S3 selection member is 237, input O takes 238 to 243, and the current members after
        ''' it take 244 to 248.
        ''' </summary>
        ID_DIG_IN_O_NAME
        ID_DIG_IN_O_POLARITY
        ID_DIG_IN_O_ACTION
        ID_DIG_IN_O_ACTIVATION
        ID_DIG_IN_O_DELAY


        ''CURRENT
        ID_ANLG_S3_CURR_SHUTDOWN_EN
        ID_ANLG_S3_CURR_SHUTDOWN_THRESHOLD
        ID_ANLG_S3_CURR_WARNING_EN
        ID_ANLG_S3_CURR_WARNING_THRESHOLD

        ''OCB
        ID_ANLG_S3_CURR_OC_EN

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

        ID_ANLG_S4_SELECTION

        ' - DIGITAL IN P

        ID_DIG_IN_P_SOURCE
        ''' <summary>
        ''' Input P follows ID_ANLG_S4_SELECTION (269) directly, taking 270 to 275, and is the last
        ''' input block.
        ''' </summary>
        ID_DIG_IN_P_NAME
        ID_DIG_IN_P_POLARITY
        ID_DIG_IN_P_ACTION
        ID_DIG_IN_P_ACTIVATION
        ID_DIG_IN_P_DELAY

        '''''' DIGITAL OUT CONFIGURATION '''''

        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Each digital output has only two members, source then polarity. Outputs A to G and the
        ''' two PFC outputs fill 276 through 293 in pairs, starting with A at 276 and ending with
        ''' PFC_B_POLARITY at 293.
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

        ID_DIG_OUT_PFC_A_SOURCE
        ID_DIG_OUT_PFC_A_POLARITY

        ID_DIG_OUT_PFC_B_SOURCE
        ID_DIG_OUT_PFC_B_POLARITY

        '''''' TIMERS FOR GE2100''''''

        ID_TMR_OF_CRANKING
        ''' <summary>
        ''' The eighteen timer and monitoring count members take 294 through 311.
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




        ''''''ALTERNATOR TAB'''''''
        ID_ALT_TYPE
        ''' <summary>
        ''' The alternator group spans 312 to 320.
        ''' </summary>
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        ID_AUTO_LOAD_TRANSFER
        ID_ALT_WAVE_DETECTION_EN

        ''''''PROTECTIONS''''''

        ''GENERATOR UV
        ID_UV_SHUT_EN
        ''' <summary>
        ''' Each of the four generator limit groups repeats shutdown enable, shutdown threshold,
        ''' warning enable and warning threshold in that order. This gives UV 321 to 324, OV 325 to
        ''' 328, UF 329 to 332 and OF 333 to 336.
        ''' </summary>
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        ID_UV_WARN_THRESHOLD

        ''GENERATOR OV
        ID_OV_SHUT_EN
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        ID_OV_WARN_THRESHOLD

        ''GENERATOR UF
        ID_UF_SHUT_EN
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        ID_UF_WARN_THRESHOLD

        ''GENERATOR OF
        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        ID_OF_WARN_THRESHOLD

        ''LOAD MONITORING''''

        ID_LOAD_CT_RATIO

        'Common
        ID_CM_OC_ACTION
        ''' <summary>
        ''' ID_LOAD_CT_RATIO above is 337, and the common group runs from 338 to 342.
        ''' </summary>
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_CT_CORRECTION
        ID_CT_LOCATION

        ''Fan
        ID_FAN_CURR_MON_EN
        ''' <summary>
        ''' Fan current settings take 343 through 349, and the stator group after them takes 350
        ''' through 356.
        ''' </summary>
        ID_FAN_CURR_CT_RATIO
        ID_FAN_CURR_HIGH_THRESHOLD
        ID_FAN_CURR_HIGH_ACTION
        ID_FAN_CURR_LOW_THRESHOLD
        ID_FAN_CURR_LOW_ACTION
        ID_FAN_CURR_MON_DELAY

        ''Stator
        ID_LM_RATING
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY



        '' MAINS

        ID_MAINS_MON_ON
        ''' <summary>
        ''' Mains settings fill 357 to 372. After the four leading members, each of UV, OV, UF and
        ''' OF gets an enable, a trip threshold and a return threshold in that order, so
        ''' ID_MAINS_UV_EN is 361.
        ''' </summary>
        ID_MAINS_SYSTEM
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

        '''GENERATOR START & TIER 4

        ID_START_ATTEMPTS
        ''' <summary>
        ''' Start settings span 373 to 383, and the MPU pair after them is 384 and 385.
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

        '' MPU

        ID_USE_MPU
        ID_MPU_TEETH

        ''' US SENSOR

        ID_US_EN
        ''' <summary>
        ''' The US members take 386 to 388, and the OS members take 389 to 391.
        ''' </summary>
        ID_US_THRESHOLD
        ID_US_DELAY


        '''OS SENSOR

        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY
        ID_OS_L2_THRESHOLD

        ''' VBAT

        ID_LOW_VBAT_ACTION
        ''' <summary>
        ''' The low and high battery voltage groups each repeat action, threshold and delay, taking
        ''' 392 to 394 and 395 to 397.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY


        ''' CRANKCASE''

        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY

        '' PRE HEATER

        ID_PH_TIMER
        ''' <summary>
        ''' The CA members are 398 to 400, the pre-heater members 401 to 403, and the ambient
        ''' temperature member 404.
        ''' </summary>
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        '' AMBIENT TEMP

        ID_AMB_TEMP_EN_DIS


        '' FILTER MAINT

        ID_FILT_MAINT_ACTION
        ''' <summary>
        ''' The filter maintenance group closes the enum: action is 405 and the year threshold is
        ''' 409, the highest value. A member added at the very end becomes 410 and shifts nothing
        ''' before it.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR

    End Enum

End Module
