Imports SmartConfig.CLS_General
Imports SmartConfig.CLS_SGC110_R3
Partial Module M_SGC110__R3
    ''' <summary>
    ''' No member has an explicit value, so each takes its position counting from 0. Inserting,
    ''' removing or moving one renumbers every member after it, and any number already stored or
    ''' sent for a later setting would then name a different one.
    ''' </summary>
    Enum ID_CONFIG_FILE_DATA_SGC110_R3
        ''' <summary>
        ''' First member, value 0, and ID_POWER_ON_MODE is 1.
        ''' </summary>
        ID_PROFILE_NAME
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_WARNING_AUTOCLEAR_LATCH
        ID_LANGUAGE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT
        ''' <summary>
        ''' Two scheduler slots of six members each, in the same order. Slot 2 starts at 18, six
        ''' above slot 1 at 12.
        ''' </summary>
        ID_SCHEDULER_EN_1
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
        ''' <summary>
        ''' Inputs A to E take six members each in the same order, so ID_DIG_IN_B_SOURCE at 30 is
        ''' six above ID_DIG_IN_A_SOURCE at 24.
        ''' </summary>
        ID_DIG_IN_A_SOURCE
        ID_DIG_IN_A_NAME
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION ' for these action in three source 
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
        ID_AN_IN_G_SENSOR 'Analog input sensor G
        ID_DIG_IN_G_SOURCE 'Analog input sensor G
        ID_DIG_IN_G_NAME 'Analog input sensor G
        ID_DIG_IN_G_POLARITY 'Analog input sensor G
        ID_DIG_IN_G_ACTION 'Analog input sensor G
        ID_DIG_IN_G_ACTIVATION 'Analog input sensor G
        ID_DIG_IN_G_DELAY 'Analog input sensor G
        ID_ENG_TEMP_OC_EN
        ''' <summary>
        ''' Twenty members alternating R and V, pair 1 to pair 10, with values 62 to 81. The third
        ''' and fourth sensor tables follow the same pattern.
        ''' </summary>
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
        ID_AN_IN_H_SENSOR
        ID_DIG_IN_H_SOURCE 'Analog input sensor H
        ID_DIG_IN_H_NAME 'Analog input sensor H
        ID_DIG_IN_H_POLARITY 'Analog input sensor H
        ID_DIG_IN_H_ACTION 'Analog input sensor H
        ID_DIG_IN_H_ACTIVATION 'Analog input sensor H
        ID_DIG_IN_H_DELAY 'Analog input sensor H
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_NOTIFICATION_EN
        ID_LFL_NOTIFICATION_THRESHOLD
        ID_LFL_FUEL_TANK_CAPACITY
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_LFL_OC_EN
        ID_FUEL_SENS_REFERENCE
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
        ''' Input F comes after H here, not after E. Sorting the inputs by letter would shift the
        ''' value of every member from ID_AN_IN_H_SENSOR on.
        ''' </summary>
        ID_AN_IN_F_SENSOR
        ID_DIG_IN_F_SOURCE 'Analog input sensor F
        ID_DIG_IN_F_NAME 'Analog input sensor F
        ID_DIG_IN_F_POLARITY 'Analog input sensor F
        ID_DIG_IN_F_ACTION 'Analog input sensor F
        ID_DIG_IN_F_ACTIVATION 'Analog input sensor F
        ID_DIG_IN_F_DELAY 'Analog input sensor F
        ID_LOP_RES_OC_EN
        ID_CUST_SENS_4_R1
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
        ID_AN_IN_I_SENSOR
        ID_DIG_IN_I_SOURCE 'Analog input sensor I
        ID_DIG_IN_I_NAME 'Analog input sensor I
        ID_DIG_IN_I_POLARITY 'Analog input sensor I
        ID_DIG_IN_I_ACTION 'Analog input sensor I
        ID_DIG_IN_I_ACTIVATION 'Analog input sensor I
        ID_DIG_IN_I_DELAY 'Analog input sensor I
        ID_SENS4_SHUTDOWN_EN
        ID_SENS4_SHUTDOWN_THRESHOLD
        ID_SENS4_WARNING_EN
        ID_SENS4_WARNING_THRESHOLD
        ID_SENS4_OC_EN
        ID_CUST_SENS_1_I1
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
        ID_CUST_SENS_1_O10
        ''' <summary>
        ''' Six outputs with two members each, source then polarity, with values 178 to 189.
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
        ID_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST
        ID_TMR_MANUAL_MODE_START
        ID_TMR_AUTO_MODE_START
        ID_TMR_OF_MON_ON
        ID_MON_COUNT_MAINS
        ID_MON_COUNT_DG
        ID_TMR_OF_WARMUP
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_TRANSFER ' newly added
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP
        ID_TMR_OF_AUDIBLE_ALARM
        ID_TMR_OF_AUTO_EXIT
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        ID_AUTO_LOAD_TRANSFER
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
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_CT_CORRECTION
        ID_CT_LOCATION
        ID_LM_RATING
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_PARTIAL_HEALTHY_EN ' Mains partial healthy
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
        ID_MON_LLOP_BEFORE_CRANK
        ID_MON_LOP_BEFORE_CRANK
        ID_START_USE_LLOP
        ID_START_LLOP_DELAY
        ID_START_DISCONN_FREQ
        ID_START_DISCONN_RPM
        ID_START_USE_CA_VOLT
        ID_START_CA_THRESHOLD
        ID_USE_MPU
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
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE
        ID_ENGINE_TYPE
        ID_OIL_PRESS_ECU_EN 'ECU oil pressure Enable/Disable
        ID_COOLENT_TEMP_ECU_EN 'ECU coolant temerature Enable/Disable
        ID_ENGINE_SPEED_ECU_EN 'ECU Engine RPM Speed Enable/Disable
        ID_ENGINE_RUN_HOURS_FROM_ECU 'ECU running hr   'newly added
        ID_BATT_VTG_FROM_ECU 'Battery Vtg from ECU Enable/Disable
        ID_SPEED_TO_ECU 'Altenator speed to ECU
        ID_REQ_SPEED 'Required speed
        ID_START_ENG_CMD_ECU 'Engine start command to ECU
        ID_PREHEAT_CMD_ECU 'Preheat command to ECU
        ID_SGC_SOURCE_ADDRESS 'SGC control unit ID(Source address)
        ID_ECU_SOURCE_ADDRESS 'Engine Control unit(Destination address)
        ID_COMM_FAILURE_ALARM_ACTION 'Communication failure alarm action  Newly added 10-07-2015
        ID_COMM_FAILURE_ACTIVATION 'Communication failure alarm activation   Newly added 10-07-2015
        ID_COMM_FAILURE_ACTIVATION_DELAY 'Communication failure activation delay   Newly added 10-07-2015
        ID_CAN_AMBER_LAMP_ACTION 'AMBER lamp action 
        ID_CAN_AMBER_LAMP_ACTIVATION 'AMBER lamp activation
        ID_CAN_AMBER_LAMP_ACTIVATION_DELAY 'AMBER lamp activation delay
        ID_CAN_RED_LAMP_ACTION 'RED lamp action  ' newly added 
        ID_CAN_RED_LAMP_ACTIVATION 'RED lamp activation  ' newly added 
        ID_CAN_RED_LAMP_ACTIVATION_DELAY 'RED lamp activation delay  ' newly added 
        ID_CAN_MIL_LAMP_ACTION 'MIL lamp action  ' newly added 
        ID_CAN_MIL_LAMP_ACTIVATION 'MIL lamp activation  ' newly added 
        ID_CAN_MIL_LAMP_ACTIVATION_DELAY 'MIL lamp activation delay  ' newly added 
        ID_CAN_PROTECT_LAMP_ACTION 'Protect lamp action  ' newly added 
        ID_CAN_PROTECT_LAMP_ACTIVATION 'Protect lamp activation  ' newly added 
        ID_CAN_PROTECT_LAMP_ACTIVATION_DELAY 'Protect lamp activation delay
        ''' <summary>
        ''' These LOP_RES members sit far from ID_LOP_RES_OC_EN, which is 125, while this one is
        ''' 321. Settings that share a name prefix need not be next to each other in value, so don't
        ''' regroup them.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_EN ' Newly added 04-05-2016
        ID_LOP_RES_SHUTDOWN_THRESHOLD ' Newly added 04-05-2016
        ID_LOP_RES_WARNING_EN ' Newly added 04-05-2016
        ID_LOP_RES_WARNING_THRESHOLD ' Newly added 04-05-2016
        ''' <summary>
        ''' ID_ENG_TEMP_SHUTDOWN_EN is 325 while ID_ENG_TEMP_OC_EN is 61, so the same rule applies
        ''' here.
        ''' </summary>
        ID_ENG_TEMP_SHUTDOWN_EN ' Newly added 04-05-2016
        ID_ENG_TEMP_SHUTDOWN_THRESHOLD ' Newly added 04-05-2016
        ID_ENG_TEMP_WARNING_EN ' Newly added 04-05-2016
        ID_ENG_TEMP_WARNING_THRESHOLD ' Newly added 04-05-2016
        ID_FILT_MAINT_ACTION ' Newly added 13-05-2016
        ID_FILT_MAINT_THRESHOLD ' Newly added 13-05-2016
        ID_FILT_MAINT_THRESHOLD_DAY ' Newly added 13-05-2016
        ID_FILT_MAINT_THRESHOLD_MONTH ' Newly added 13-05-2016
        ID_FILT_MAINT_THRESHOLD_YEAR ' Newly added 13-05-2016
        'Egov
        ID_EGOV_ACT_APPLICATION
        ''' <summary>
        ''' The 'Egov comment line takes no value, so ID_EGOV_ACT_APPLICATION is 334 and this member
        ''' is 335.
        ''' </summary>
        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR ' newly added
        ID_EGOV_CRANK_BOOST ' newly added 
        ID_EGOV_INIT_LOW_SPEED_DELAY ' newly added
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME
        ID_EGOV_PID_ON_TIME
        ID_EGOV_SET_POINT_SELECTION
        ID_EGOV_PERCENT_DROOP
        ID_EGOV_GEN_SET_SPEED
        ID_EGOV_GEN_KP
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE ' 'newly added(Generator P2)
        ID_EGOV_GEN_LOADING_FAC ' 'newly added(Generator P2)
        ID_EGOV_GEN_UNLOADING_FAC ' 'newly added(Generator P2)
        ''' <summary>
        ''' Last member, value 353, so the enum holds 354 members. Adding new settings after it is
        ''' the only change that leaves every earlier value as it is.
        ''' </summary>
        ID_EGOV_RUNNING_STEPS ' newly added
    End Enum
    
End Module
