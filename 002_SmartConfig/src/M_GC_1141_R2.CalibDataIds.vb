' Gives each calibration parameter of the device configuration a fixed integer index by declaring
' the parameters in order as members of one enumeration inside the partial module. No member has
' an explicit value, so Visual Basic numbers them from 0 in declaration order. The trailing
' numeric comments record the resulting index at checkpoints. Related settings, such as digital
' inputs, sensor curves, relay outputs, timers, alarms and governor tuning, each fill one
' contiguous range, and a final sentinel closes the list.
Imports SmartConfig.M_GlobalFunctions
Imports SmartConfig.M_ADV_1_92_R2
Imports SmartConfig.M_GC_1141_R1

Partial Module M_GC_1141_R2

    ''' <summary>
    ''' The underlying type defaults to Integer. Every value comes from position, so inserting,
    ''' removing or reordering a member shifts the index of every member after it and makes the
    ''' later numeric comments wrong. Adding just before ID_CALIB_PARAM_LAST is the only edit that
    ''' keeps every existing index.
    ''' </summary>
    Public Enum ID_CALIB_DATA_1_92

        ''' <summary>
        ''' ID_ACTIVE_PROFILE takes 0, and the six general settings fill 0 to 5, which is why
        ''' ID_CONTRAST lands on 6.
        ''' </summary>
        ID_ACTIVE_PROFILE
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_LOAD_HISTOGRAM_ENABLE
        ID_WARNING_AUTOCLEAR_LATCH

        ID_CONTRAST                    '6
        ID_POWER_SAVE_MODE

        'RS485
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID            '9
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT

        'Factory
        ID_SCHEDULER_EN_1
        ID_SCHEDULER_OCCR_1
        ID_SCHEDULER_START_DAY_1
        ID_SCHEDULER_START_TIME_1        '15
        ID_SCHEDULER_DG_ON_TIME_1
        ID_SCHEDULER_LOAD_EN_1

        ''' <summary>
        ''' The two scheduler slots have six members each, at 12 to 17 and 18 to 23, so matching
        ''' fields are six apart; for example, START_TIME_1 is 15 and START_TIME_2 is 21.
        ''' </summary>
        ID_SCHEDULER_EN_2
        ID_SCHEDULER_OCCR_2
        ID_SCHEDULER_START_DAY_2
        ID_SCHEDULER_START_TIME_2        '21
        ID_SCHEDULER_DG_ON_TIME_2
        ID_SCHEDULER_LOAD_EN_2

        ''' <summary>
        ''' The cyclic timer enable, off time and on time take 24 to 26.
        ''' </summary>
        ID_CYCLIC_TIMER_EN
        ID_CYCLIC_DG_OFF_TIME
        ID_CYCLIC_DG_ON_TIME

        'Digital inputs
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Inputs A to E each use five consecutive members in the same order, starting at 27 for A.
        ''' Input k, counting A as 0, starts at 27 + 5k, so E starts at 47 and its delay is 51.
        ''' </summary>
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY                '31

        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY                '36


        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY                '41

        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY                '46

        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY                '51

        'HWT Alarm
        ID_AN_IN_G_SENSOR
        ''' <summary>
        ''' Inputs G, H and F put an analog sensor member ahead of the same five fields, giving six
        ''' members each. G's sensor is 52, so this source is 53 and its delay is 57.
        ''' </summary>
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY                '57

        ''' <summary>
        ''' The HWT shutdown, warning and OC settings take 58 to 62.
        ''' </summary>
        ID_HWT_SHUTDOWN_EN
        ID_HWT_SHUTDOWN_THRESHOLD
        ID_HWT_WARNING_EN
        ID_HWT_WARNING_THRESHOLD
        ID_HWT_OC_EN                    '62

        ''' <summary>
        ''' Each custom sensor table holds ten interleaved R/V pairs, so Rn sits at base + 2(n - 1)
        ''' and Vn one above it. With base 63, R4 is 69, V4 is 70 and V10 ends the table at 82.
        ''' </summary>
        ID_CUST_SENS_2_R1
        ID_CUST_SENS_2_V1
        ID_CUST_SENS_2_R2
        ID_CUST_SENS_2_V2
        ID_CUST_SENS_2_R3

        ID_CUST_SENS_2_V3                '68
        ID_CUST_SENS_2_R4
        ID_CUST_SENS_2_V4
        ID_CUST_SENS_2_R5
        ID_CUST_SENS_2_V5

        ID_CUST_SENS_2_R6                '73
        ID_CUST_SENS_2_V6
        ID_CUST_SENS_2_R7
        ID_CUST_SENS_2_V7
        ID_CUST_SENS_2_R8

        ID_CUST_SENS_2_V8                '78
        ID_CUST_SENS_2_R9
        ID_CUST_SENS_2_V9
        ID_CUST_SENS_2_R10
        ID_CUST_SENS_2_V10                '82

        'Digital inputs H
        ID_AN_IN_H_SENSOR
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY                '88

        'LFL Alarm
        ID_LFL_SHUTDOWN_EN                '89
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_NOTIFICATION_EN
        ID_LFL_NOTIFICATION_THRESHOLD
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD           '94
        ID_LFL_OC_EN
        'SPECIAL HERE
        ID_FUEL_SENS_REFERENCE          '96

        ''' <summary>
        ''' Table 3 begins at 97 because ID_FUEL_SENS_REFERENCE takes 96, between the LFL block
        ''' ending at 95 and this table. With the same interleaving, R6 is 107 and V6 is 108.
        ''' </summary>
        ID_CUST_SENS_3_R1
        ID_CUST_SENS_3_V1
        ID_CUST_SENS_3_R2
        ID_CUST_SENS_3_V2
        ID_CUST_SENS_3_R3
        ID_CUST_SENS_3_V3                  '102
        ID_CUST_SENS_3_R4
        ID_CUST_SENS_3_V4
        ID_CUST_SENS_3_R5
        ID_CUST_SENS_3_V5
        ID_CUST_SENS_3_R6
        ID_CUST_SENS_3_V6                  '108
        ID_CUST_SENS_3_R7
        ID_CUST_SENS_3_V7
        ID_CUST_SENS_3_R8
        ID_CUST_SENS_3_V8
        ID_CUST_SENS_3_R9
        ID_CUST_SENS_3_V9                  '114
        ID_CUST_SENS_3_R10
        ID_CUST_SENS_3_V10             '116

        'Digital inputs F

        ID_AN_IN_F_SENSOR
        ''' <summary>
        ''' Input F is declared after H, so its six members take 117 to 122, away from inputs A to E
        ''' at 27 to 51.
        ''' </summary>
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY                  '122

        'LOP Alarm

        ID_LOP_SHUTDOWN_EN             '123
        ID_LOP_SHUTDOWN_THRESHOLD
        ID_LOP_WARNING_EN
        ID_LOP_WARNING_THRESHOLD
        ID_LOP_OC_EN                        '127


        ''' <summary>
        ''' Table 4 uses base 128, so its V10 is 128 + 19 = 147.
        ''' </summary>
        ID_CUST_SENS_4_R1
        ID_CUST_SENS_4_V1
        ID_CUST_SENS_4_R2
        ID_CUST_SENS_4_V2
        ID_CUST_SENS_4_R3

        ID_CUST_SENS_4_V3           '133
        ID_CUST_SENS_4_R4
        ID_CUST_SENS_4_V4
        ID_CUST_SENS_4_R5
        ID_CUST_SENS_4_V5
        ID_CUST_SENS_4_R6           '138
        ID_CUST_SENS_4_V6
        ID_CUST_SENS_4_R7
        ID_CUST_SENS_4_V7
        ID_CUST_SENS_4_R8
        ID_CUST_SENS_4_V8           '143
        ID_CUST_SENS_4_R9
        ID_CUST_SENS_4_V9
        ID_CUST_SENS_4_R10
        ID_CUST_SENS_4_V10             '147

        'Relay

        ID_DIG_OUT_A_SOURCE          '148
        ''' <summary>
        ''' Relay outputs A to F each use a source and polarity pair. Output k, counting A as 0, has
        ''' its source at 148 + 2k, and F's polarity closes the block at 159.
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
        ID_DIG_OUT_F_POLARITY             '159

        ''' <summary>
        ''' The timer and monitor-count members run as one unbroken block from 160 to 176.
        ''' </summary>
        ID_TMR_OF_CRANKING                  '160
        ID_TMR_OF_CRANK_REST
        ID_TMR_MANUAL_MODE_START
        ID_TMR_AUTO_MODE_START
        ID_TMR_OF_MON_ON          '164
        ID_MON_COUNT_MAINS      '165
        ID_MON_COUNT_DG           '166
        ID_TMR_OF_WARMUP           '167
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP
        ID_TMR_OF_AUDIBLE_ALARM             '176

        'Mains DG
        ID_ALT_TYPE                                    '177
        ''' <summary>
        ''' The alternator and DG phase-rotation settings take 177 to 183, and ID_AUTO_LOAD_TRANSFER
        ''' follows at 184.
        ''' </summary>
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        'load transfer
        ID_AUTO_LOAD_TRANSFER

        'LM Alarm
        ID_UV_SHUT_EN               '185
        ''' <summary>
        ''' Each voltage and frequency limit is an enable followed by its threshold. The eight pairs
        ''' from 185 to 200 therefore put enables on odd indexes and thresholds on even ones.
        ''' </summary>
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN         '187
        ID_UV_WARN_THRESHOLD
        ID_OV_SHUT_EN                '189
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN                   '191
        ID_OV_WARN_THRESHOLD
        ID_UF_SHUT_EN                   '193
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN     '195
        ID_UF_WARN_THRESHOLD
        ID_OF_SHUT_EN            '197
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN       ' 199
        ID_OF_WARN_THRESHOLD

        ID_CM_CR_PRIM                     '201

        ''' <summary>
        ''' The current-measurement OC action, threshold and delay take 202 to 204, after the CT
        ''' primary at 201.
        ''' </summary>
        ID_CM_OC_ACTION         '202
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY            '204

        ID_CM_CT_CORRECTION
        ID_CT_LOCATION
        ID_LM_RATING
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        ID_LM_EXT_OVLD_TRIP_EN
        ID_LM_EXT_OVLD_TRIP_THRESH  '215

        'Mains MON
        ID_MAINS_MON_ON        '216
        ID_MAINS_SYSTEM        '217
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION

        ''' <summary>
        ''' The mains UV, OV, UF and OF checks each use an enable, a trip threshold and a return
        ''' threshold, so their enables are three apart at 220, 223, 226 and 229.
        ''' </summary>
        ID_MAINS_UV_EN
        ID_MAINS_UV_TRIP_THRESH    '221
        ID_MAINS_UV_RETURN_THRESH
        ID_MAINS_OV_EN                              '223
        ID_MAINS_OV_TRIP_THRESH
        ID_MAINS_OV_RETURN_THRESH
        ID_MAINS_UF_EN
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH
        ID_MAINS_OF_EN                    '229
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH

        'starter
        ID_START_ATTEMPTS              '232
        ''' <summary>
        ''' The starter settings run from 232 to 242, with the two disconnect criteria at 239 and
        ''' 240.
        ''' </summary>
        ID_START_USE_LOP
        ID_START_LOP_THRESHOLD
        ID_MON_LLOP_BEFORE_CRANK
        ID_MON_LOP_BEFORE_CRANK
        ID_START_USE_LLOP
        ID_START_LLOP_DELAY
        ID_START_DISCONN_FREQ
        ID_START_DISCONN_RPM          '240
        ID_START_USE_CA_VOLT          '241
        ID_START_CA_THRESHOLD

        'us governor
        ID_USE_MPU                          '243
        ''' <summary>
        ''' The MPU, underspeed and overspeed settings fill 243 to 250.
        ''' </summary>
        ID_MPU_TEETH                       '244
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        'os governor
        ID_OS_L1_THRESHOLD              '248
        ID_OS_L1_DELAY                       '249
        ID_OS_L2_THRESHOLD

        'battery
        ID_LOW_VBAT_ACTION                    '251
        ''' <summary>
        ''' The low- and high-battery groups mirror each other as action, threshold and delay, at
        ''' 251 to 253 and 254 to 256.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY

        'coolant alarm
        ID_CA_ACTION                              '257
        ID_CA_THRESHOLD
        ID_CA_DELAY

        'pre-heat
        ID_PH_TIMER                                    '260
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        'air filter maintainance
        ID_FILT_MAINT_ACTION
        ID_FILT_MAINT_THRESHOLD
        ''' <summary>
        ''' The filter-maintenance day, month and year members take 265 to 267, after the action at
        ''' 263 and threshold at 264.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR

        'act_program
        ID_EGOV_ACT_APPLICATION                '268
        ''' <summary>
        ''' The actuator program settings take 268 to 273.
        ''' </summary>
        ID_EGOV_ACT_SPEED                          '269
        ID_EGOV_DIR                                            '270
        ID_EGOV_CRANK_BOOST                        '271
        ID_EGOV_INIT_LOW_SPEED_DELAY      '272
        ID_EGOV_INIT_LOW_SPEED                '273

        'pid gen set
        ID_EGOV_RPM_PID_ON                            '274
        ID_EGOV_RAMP_UP_TIME
        ID_EGOV_SET_POINT_SELECTION
        ID_EGOV_PERCENT_DROOP
        ID_EGOV_GEN_SET_SPEED        '278
        ID_EGOV_GEN_KP          '279
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC  ' 285

        'pid engine part
        ID_EGOV_ENG_SET_SPEED          '286
        ''' <summary>
        ''' The engine PID members mirror the eight generator fields from GEN_SET_SPEED at 278,
        ''' offset by 8; for example, GEN_KP is 279 and ENG_KP is 287.
        ''' </summary>
        ID_EGOV_ENG_KP
        ID_EGOV_ENG_KI
        ID_EGOV_ENG_KD
        ID_EGOV_ENG_DITHER
        ID_EGOV_ENG_GAIN_SCHEDULE
        ID_EGOV_ENG_LOADING_FAC
        ID_EGOV_ENG_UNLOADING_FAC  '293


        ''' <summary>
        ''' ID_EGOV_RUNNING_STEPS is the last real parameter, at 294.
        ''' </summary>
        ID_EGOV_RUNNING_STEPS

        ''' <summary>
        ''' The sentinel takes 295, which equals the number of parameters declared before it, and it
        ''' stays last so that it keeps matching the count.
        ''' </summary>
        ID_CALIB_PARAM_LAST

    End Enum

End Module
