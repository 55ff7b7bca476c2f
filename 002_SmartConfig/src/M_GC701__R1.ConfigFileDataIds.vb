' Declares the enumeration that gives each configuration data item of this device an integer
' identifier. No member has an explicit value, so every identifier is set purely by position, from
' 0 for the first member to 340 for the last. The numbers in the trailing comments hold only while
' the member order stays exactly as written.
Partial Module M_GC701__R1


#Region "CONFIG_FILE_DATA class"

    ''' <summary>
    ''' Uses the default Integer underlying type and has 341 members with no gaps. Inserting,
    ''' removing or reordering a member shifts the value of every member after it, and leaves the
    ''' recorded index comments stale. Appending new members after the last one keeps all existing
    ''' values.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_GC701_R1
        'page 9 Profile and general settings
        '-----------------------------------
        ID_PROFILE_NAME             '0
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_LOAD_HISTOGRAM_ENABLE
        ID_WARNING_AUTOCLEAR_LATCH
        ID_LANGUAGE
        ID_CONTRAST
        ID_POWER_SAVE_MODE          '8
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT

        'page 10 Scheduler and cyclic timer
        '----------------------------------
        ID_SCHEDULER_EN_1           '13
        ID_SCHEDULER_OCCR_1
        ID_SCHEDULER_START_DAY_1
        ID_SCHEDULER_START_TIME_1
        ID_SCHEDULER_DG_ON_TIME_1
        ID_SCHEDULER_LOAD_EN_1

        ID_SCHEDULER_EN_2
        ID_SCHEDULER_OCCR_2
        ID_SCHEDULER_START_DAY_2
        ID_SCHEDULER_START_TIME_2
        ID_SCHEDULER_DG_ON_TIME_2
        ID_SCHEDULER_LOAD_EN_2

        ID_CYCLIC_TIMER_EN
        ID_CYCLIC_DG_OFF_TIME       '26
        ID_CYCLIC_DG_ON_TIME
        '-----------------------------------

        ' page 13-14 Digital inputs
        '---------------------------
        ID_DIG_IN_A_SOURCE          '28
        ID_DIG_IN_A_NAME
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY           '33

        ID_DIG_IN_B_SOURCE          '34
        ID_DIG_IN_B_NAME
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY           '39

        ID_DIG_IN_C_SOURCE          '40
        ID_DIG_IN_C_NAME
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY           '45

        ID_DIG_IN_D_SOURCE          '46
        ID_DIG_IN_D_NAME
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY           '51

        ID_DIG_IN_E_SOURCE          '52
        ID_DIG_IN_E_NAME
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY           '57

        ID_AN_IN_G_SENSOR           '58
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY           '64
        '---------------------------

        'page 42-43 Analog inputs
        ' page 44 - Protections
        '--------------------------------------------------------
        ' HWT
        ID_HWT_SHUTDOWN_EN          '65
        ID_HWT_SHUTDOWN_THRESHOLD
        ID_HWT_WARNING_EN
        ID_HWT_WARNING_THRESHOLD
        ID_HWT_OC_EN
        ' Custom Sens HWT
        ID_CUST_SENS_2_R1           '70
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
        ID_CUST_SENS_2_R10          'R1...R10
        ID_CUST_SENS_2_V10

        ' Dig In H
        ID_AN_IN_H_SENSOR           '90
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY

        ' LFL
        ID_LFL_SHUTDOWN_EN          '97
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_NOTIFICATION_EN
        ID_LFL_NOTIFICATION_THRESHOLD
        ID_LFL_FUEL_TANK_CAPACITY
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_LFL_OC_EN

        ''' <summary>
        ''' This single member takes 105, which is why the following table starts at 106 rather than
        ''' 105.
        ''' </summary>
        ID_FUEL_SENS_REFERENCE      ' Referencia del sensor (sin control de tipo)
        ' Custom Sens LFL
        ID_CUST_SENS_3_R1           '106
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
        ID_CUST_SENS_3_R10          'R1...R10
        ID_CUST_SENS_3_V10

        ' Dig In F
        ID_AN_IN_F_SENSOR           '126
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        ' LOP
        ID_LOP_SHUTDOWN_EN          '133
        ID_LOP_SHUTDOWN_THRESHOLD
        ID_LOP_WARNING_EN
        ID_LOP_WARNING_THRESHOLD
        ID_LOP_OC_EN

        ' Custom Sens LOP
        ID_CUST_SENS_4_R1           '138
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

        ' Digital input I
        ID_AN_IN_I_SENSOR           '158
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_NAME
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY

        ' Analog IN"4"
        ID_SENS4_SHUTDOWN_EN        '165
        ID_SENS4_SHUTDOWN_THRESHOLD
        ID_SENS4_WARNING_EN
        ID_SENS4_WARNING_THRESHOLD
        ID_SENS4_OC_EN

        '----------------------------------------------------------
        ' Custom Sens for Sensor type 1 (analog input 4)
        '----------------------------------------------------------
        ID_CUST_SENS_1_I1           '170
        ID_CUST_SENS_1_O1
        ID_CUST_SENS_1_I2
        ID_CUST_SENS_1_O2
        ID_CUST_SENS_1_I3
        ID_CUST_SENS_1_O3
        ID_CUST_SENS_1_I4
        ID_CUST_SENS_1_O4
        ID_CUST_SENS_1_I5
        ID_CUST_SENS_1_O5
        ID_CUST_SENS_1_I6
        ID_CUST_SENS_1_O6
        ID_CUST_SENS_1_I7
        ID_CUST_SENS_1_O7
        ID_CUST_SENS_1_I8
        ID_CUST_SENS_1_O8
        ID_CUST_SENS_1_I9
        ID_CUST_SENS_1_O9
        ID_CUST_SENS_1_I10
        ID_CUST_SENS_1_O10          'IN10...OUT10

        ' page 45 - Digital outputs
        '---------------------------------
        ID_DIG_OUT_A_SOURCE         '190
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
        ID_DIG_OUT_F_POLARITY       '201

        ' page 46-47 Timers and Monitorings
        ' -------------------------------------
        '       Timers
        '-------------
        ID_TMR_OF_CRANKING          '202
        ID_TMR_OF_CRANK_REST
        ID_TMR_MANUAL_MODE_START
        ID_TMR_AUTO_MODE_START
        ID_TMR_OF_MON_ON

        '       Monitorings
        '--------------------
        ID_MON_COUNT_MAINS          '207
        ID_MON_COUNT_DG
        ID_TMR_OF_WARMUP
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP
        ID_TMR_OF_AUDIBLE_ALARM
        ID_TMR_OF_AUTO_EXIT         '219

        ' page 48 alternator settings
        '----------------------------
        ID_ALT_TYPE                 '220
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ         '224

        ' page 48 Genset conection check
        '-------------------------------
        ID_DG_PHASE_ROT_EN          '225
        ID_DG_PHASE_ROT_ACTION
        ID_AUTO_LOAD_TRANSFER

        ' page 49 Gen set protections
        '----------------------------
        ' UV
        ID_UV_SHUT_EN               '228             ' Activación Under Voltage shutdown (MQ)
        ID_UV_SHUT_THRESHOLD                         ' Valor Under Voltage shutdown (MQ)
        ID_UV_WARN_EN                                ' Activación Under Voltage warning
        ID_UV_WARN_THRESHOLD                         ' Valor Under Voltage warning
        ' OV
        ID_OV_SHUT_EN               '232             ' Activación Over Voltage shutdown (MQ)
        ID_OV_SHUT_THRESHOLD                         ' Valor Over Voltage shutdown (MQ)
        ID_OV_WARN_EN                                ' Activación Over Voltage warning
        ID_OV_WARN_THRESHOLD                         ' Valor Over Voltage warning
        ' UF
        ID_UF_SHUT_EN               '236             ' Activación Under Frequency shutdown (MQ)
        ID_UF_SHUT_THRESHOLD                         ' Valor Under Frequency shutdown (MQ)
        ID_UF_WARN_EN                                ' Activación Under Frequency warning
        ID_UF_WARN_THRESHOLD                         ' Valor Under Frequency warning
        ' OF
        ID_OF_SHUT_EN               '240             ' Activación Over Frequency shutdown (MQ)
        ID_OF_SHUT_THRESHOLD                         ' Valor Over Frequency shutdown (MQ)
        ID_OF_WARN_EN                                ' Activación Over Frequency warning
        ID_OF_WARN_THRESHOLD                         ' Valor Over Frequency warning

        'CM
        ID_CM_CR_PRIM               '244
        ID_CM_OC_ACTION                              ' Sobre intensidad
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_CT_CORRECTION         '248

        ''' <summary>
        ''' This member stands alone at 249, between the two groups.
        ''' </summary>
        ID_CT_LOCATION              '249

        'LM
        ID_LM_RATING                '250
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION      '254
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        ID_LM_EXT_OVLD_TRIP_EN      '257
        ID_LM_EXT_OVLD_TRIP_THRESH

        ' page 50 Mains config and protections
        '---------------------------------------
        ' Configuration
        ID_MAINS_MON_ON             '259
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_PARTIAL_HEALTHY_EN '263

        ' UV
        ID_MAINS_UV_EN                               ' Activación Under Voltage
        ID_MAINS_UV_TRIP_THRESH                      ' Valor Under Voltage trip
        ID_MAINS_UV_RETURN_THRESH
        ' OV
        ID_MAINS_OV_EN
        ID_MAINS_OV_TRIP_THRESH
        ID_MAINS_OV_RETURN_THRESH
        ' UF
        ID_MAINS_UF_EN
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH
        ' OF
        ID_MAINS_OF_EN
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH   '275

        'page 51 - DG Starting 
        '---------------------
        ID_START_ATTEMPTS           '276
        ''' <summary>
        ''' These members continue from 277 to 286 in order.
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
        ID_START_CA_THRESHOLD     '286

        ' page 51 -DEEPSEA - ENGINE SIGNAL
        '----------------------------------
        ID_USE_MPU                '287
        ''' <summary>
        ''' This block runs from 287 to 307. The low-battery, high-battery and CA triples sit at
        ''' 296, 299 and 302.
        ''' </summary>
        ID_MPU_TEETH
        ID_WPOINT_FACTOR
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY
        ID_OS_L2_THRESHOLD
        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY
        ID_PH_TIMER              '305
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        'page 52 - MAINTENANCE 
        '----------------------
        ID_FILT_MAINT_ACTION
        ID_FILT_MAINT_THRESHOLD
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR

        ' page 53 GOVERNOR ACTUATOR
        ID_EGOV_ACT_APPLICATION
        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR
        ID_EGOV_CRANK_BOOST
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ID_EGOV_INIT_LOW_SPEED
        ' page 54 GOVERNOR SPEED TRIM
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME
        ID_EGOV_PID_ON_TIME
        ID_EGOV_SET_POINT_SELECTION
        ID_EGOV_PERCENT_DROOP
        ' page 55 GOVERNOR SPEED TRIM ENGINES TAB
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
        ' page 56 GOVERNOR TAB RUNNING ENGINE SPEED
        ID_EGOV_RUNNING_STEPS     '340
    End Enum


#End Region


End Module
