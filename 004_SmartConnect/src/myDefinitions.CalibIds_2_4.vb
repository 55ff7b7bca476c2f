' Gives each calibration parameter of layout 2_4 a fixed integer ID by its position in the
' ID_CALIB_DATA_2_4 enum. Only ID_LANGUAGE is set explicitly, to 0; each later member is one more
' than the one before, with no gaps. Its numeric value therefore depends on how many members come
' before it, so inserting, removing or moving an entry renumbers everything after it. The members
' are grouped by controller area, and each group fills a contiguous range. ID_CALIB_PARAM_LAST
' closes the list at 509, which is the number of parameters ahead of it.
Partial Public Class myDefinitions

#Region " Description "
    ' This file contains common declarations shared by the various SmartConfig modules.
#End Region

#Region "List of calibration constants"
    ' HOW-TO
    '  When modifying the list or the number of parameters found in SmartController in MODULE_TYPES.H, add (or remove) 
    '   the parameters as close as possible to the order in MODULE_TYPES.H (in the "enum ID_CALIB_DATA") - 
    '   which is also the order found in the ControllerConfig Word document - and assign a number to the constant 
    '   (following the enum). See the below code for an example.
    '  Also, ensure that the length of the array (in the Partial Public myDefinitions class - Global Configuration 
    '   file) holding the dropdown lists for the enums is at least as large as the number of enums.
    '  Important: For dialins, retain the previous order (where applicable) to support older versions and avoid
    '   confusion. This can be done by reserving constants for removed parameters and later leaving holes in the 
    '   parameter list.
    Public Enum ID_CALIB_DATA_2_4
        '   Common Settings --------------------------------------------------------------------------
        ID_LANGUAGE = 0
        ''' <summary>
        ''' Common settings fill IDs 0 to 9, so this member is 1 and ID_MODBUS_BAUDRATE is 9.
        ''' </summary>
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_EXT_EVENT_LOG
        ID_DEEP_SLEEP_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE

        '   Pulse inputs -----------------------------------------------------------------------------
        ID_PH_1_CH0
        ''' <summary>
        ''' Pulse inputs are three groups of ten channels starting at ID_PH_1_CH0 = 10, so
        ''' ID_PH_n_CHk = 10 + 10*(n-1) + k. For example, ID_PH_2_CH3 = 10 + 10 + 3 = 23. This
        ''' member is 11.
        ''' </summary>
        ID_PH_1_CH1
        ID_PH_1_CH2
        ID_PH_1_CH3
        ID_PH_1_CH4
        ID_PH_1_CH5
        ID_PH_1_CH6
        ID_PH_1_CH7
        ID_PH_1_CH8
        ID_PH_1_CH9

        ''' <summary>
        ''' The second pulse group starts at 20.
        ''' </summary>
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

        ''' <summary>
        ''' The third pulse group starts at 30 and ends with ID_PH_3_CH9 = 39.
        ''' </summary>
        ID_PH_3_CH0
        ID_PH_3_CH1
        ID_PH_3_CH2
        ID_PH_3_CH3
        ID_PH_3_CH4
        ID_PH_3_CH5
        ID_PH_3_CH6
        ID_PH_3_CH7
        ID_PH_3_CH8
        ID_PH_3_CH9

        '   Digital Inputs ----------------------------------------------------------------------------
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

        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY

        ''' <summary>
        ''' ID_DIG_IN_I_SOURCE = 80, and the digital-input block ends at ID_DIG_IN_I_DELAY = 84.
        ''' </summary>
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY

        '   Analog Input A ----------------------------------------------------------------------------
        ID_AN_IN_A_SENSOR

        ''' <summary>
        ''' Analog input A begins with its sensor at 85. Digital input M's five fields follow at 86
        ''' to 90, in the same field order as the A-to-I block.
        ''' </summary>
        ID_DIG_IN_M_SOURCE
        ID_DIG_IN_M_POLARITY
        ID_DIG_IN_M_ACTION
        ID_DIG_IN_M_ACTIVATION
        ID_DIG_IN_M_DELAY

        ''' <summary>
        ''' Low oil pressure action, threshold and enable take 91 to 93.
        ''' </summary>
        ID_LOP_ACTION
        ID_LOP_THRESHOLD
        ID_LOP_OC_EN

        ''' <summary>
        ''' The custom sensor table is ten R/V pairs, 20 IDs, with R first in each pair. For table
        ''' 1, Rk = 94 + 2*(k-1) and Vk = Rk + 1, so R5 = 102, V5 = 103 and V10 = 113.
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
        '   Analog Input B ----------------------------------------------------------------------------
        ID_AN_IN_B_SENSOR

        ''' <summary>
        ''' Analog input B repeats A's 29-entry shape: sensor 114, digital input N 115 to 119, HWT
        ''' 120 to 122.
        ''' </summary>
        ID_DIG_IN_N_SOURCE
        ID_DIG_IN_N_POLARITY
        ID_DIG_IN_N_ACTION
        ID_DIG_IN_N_ACTIVATION
        ID_DIG_IN_N_DELAY

        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN

        ''' <summary>
        ''' Custom sensor table 2 spans 123 to 142.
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
        '   Analog Input C ----------------------------------------------------------------------------
        ID_AN_IN_C_SENSOR

        ''' <summary>
        ''' Analog input C starts at 143, and digital input O takes 144 to 148.
        ''' </summary>
        ID_DIG_IN_O_SOURCE
        ID_DIG_IN_O_POLARITY
        ID_DIG_IN_O_ACTION
        ID_DIG_IN_O_ACTIVATION
        ID_DIG_IN_O_DELAY

        ''' <summary>
        ''' Unlike the other analog groups, C has four LFL shutdown/warning fields (149 to 152) plus
        ''' tank size and fuel theft fields (153 to 155). That makes C 33 entries long, four more
        ''' than A or B.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD

        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD

        ''' <summary>
        ''' Custom sensor table 3 spans 156 to 175.
        ''' </summary>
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
        '   Analog Input D ----------------------------------------------------------------------------
        ID_AN_IN_D_SENSOR

        ''' <summary>
        ''' Analog input D has A's shape: sensor 176, digital input P 177 to 181, TP 182 to 184,
        ''' custom table 4 185 to 204.
        ''' </summary>
        ID_DIG_IN_P_SOURCE
        ID_DIG_IN_P_POLARITY
        ID_DIG_IN_P_ACTION
        ID_DIG_IN_P_ACTIVATION
        ID_DIG_IN_P_DELAY

        ID_TP_ACTION
        ID_TP_THRESHOLD
        ID_TP_OC_EN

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
        '   Analog Input E ----------------------------------------------------------------------------
        ID_AN_IN_E_SENSOR

        ''' <summary>
        ''' Analog input E starts at 205: digital input Q 206 to 210, INT 211 to 213, custom table 5
        ''' 214 to 233.
        ''' </summary>
        ID_DIG_IN_Q_SOURCE
        ID_DIG_IN_Q_POLARITY
        ID_DIG_IN_Q_ACTION
        ID_DIG_IN_Q_ACTIVATION
        ID_DIG_IN_Q_DELAY

        ID_INT_ACTION
        ID_INT_THRESHOLD
        ID_INT_OC_EN

        ID_CUST_SENS_5_R1
        ID_CUST_SENS_5_V1
        ID_CUST_SENS_5_R2
        ID_CUST_SENS_5_V2
        ID_CUST_SENS_5_R3
        ID_CUST_SENS_5_V3
        ID_CUST_SENS_5_R4
        ID_CUST_SENS_5_V4
        ID_CUST_SENS_5_R5
        ID_CUST_SENS_5_V5
        ID_CUST_SENS_5_R6
        ID_CUST_SENS_5_V6
        ID_CUST_SENS_5_R7
        ID_CUST_SENS_5_V7
        ID_CUST_SENS_5_R8
        ID_CUST_SENS_5_V8
        ID_CUST_SENS_5_R9
        ID_CUST_SENS_5_V9
        ID_CUST_SENS_5_R10
        ID_CUST_SENS_5_V10
        '   Analog Input F ----------------------------------------------------------------------------
        ID_AN_IN_F_SENSOR

        ''' <summary>
        ''' Analog input F starts at 234: digital input R 235 to 239, EGT 240 to 242, custom table 6
        ''' 243 to 262.
        ''' </summary>
        ID_DIG_IN_R_SOURCE
        ID_DIG_IN_R_POLARITY
        ID_DIG_IN_R_ACTION
        ID_DIG_IN_R_ACTIVATION
        ID_DIG_IN_R_DELAY

        ID_EGT_ACTION
        ID_EGT_THRESHOLD
        ID_EGT_OC_EN

        ID_CUST_SENS_6_R1
        ID_CUST_SENS_6_V1
        ID_CUST_SENS_6_R2
        ID_CUST_SENS_6_V2
        ID_CUST_SENS_6_R3
        ID_CUST_SENS_6_V3
        ID_CUST_SENS_6_R4
        ID_CUST_SENS_6_V4
        ID_CUST_SENS_6_R5
        ID_CUST_SENS_6_V5
        ID_CUST_SENS_6_R6
        ID_CUST_SENS_6_V6
        ID_CUST_SENS_6_R7
        ID_CUST_SENS_6_V7
        ID_CUST_SENS_6_R8
        ID_CUST_SENS_6_V8
        ID_CUST_SENS_6_R9
        ID_CUST_SENS_6_V9
        ID_CUST_SENS_6_R10
        ID_CUST_SENS_6_V10
        '   Analog Input G ----------------------------------------------------------------------------
        ID_AN_IN_G_SENSOR

        ''' <summary>
        ''' Analog input G has no digital-input block, so it is 24 entries long: sensor 263, ANX
        ''' action/threshold/enable 264 to 266.
        ''' </summary>
        ID_ANX_ACTION

        ID_ANX_THRESHOLD

        ID_ANX_OC_EN

        ''' <summary>
        ''' Custom sensor table 7 spans 267 to 286.
        ''' </summary>
        ID_CUST_SENS_7_R1
        ID_CUST_SENS_7_V1
        ID_CUST_SENS_7_R2
        ID_CUST_SENS_7_V2
        ID_CUST_SENS_7_R3
        ID_CUST_SENS_7_V3
        ID_CUST_SENS_7_R4
        ID_CUST_SENS_7_V4
        ID_CUST_SENS_7_R5
        ID_CUST_SENS_7_V5
        ID_CUST_SENS_7_R6
        ID_CUST_SENS_7_V6
        ID_CUST_SENS_7_R7
        ID_CUST_SENS_7_V7
        ID_CUST_SENS_7_R8
        ID_CUST_SENS_7_V8
        ID_CUST_SENS_7_R9
        ID_CUST_SENS_7_V9
        ID_CUST_SENS_7_R10
        ID_CUST_SENS_7_V10
        '   Analog Input H ----------------------------------------------------------------------------
        ID_AN_IN_H_SENSOR

        ''' <summary>
        ''' Analog input H repeats G's 24-entry shape: sensor 287, ANY fields 288 to 290, custom
        ''' table 8 291 to 310.
        ''' </summary>
        ID_ANY_ACTION

        ID_ANY_THRESHOLD

        ID_ANY_OC_EN

        ID_CUST_SENS_8_R1
        ID_CUST_SENS_8_V1
        ID_CUST_SENS_8_R2
        ID_CUST_SENS_8_V2
        ID_CUST_SENS_8_R3
        ID_CUST_SENS_8_V3
        ID_CUST_SENS_8_R4
        ID_CUST_SENS_8_V4
        ID_CUST_SENS_8_R5
        ID_CUST_SENS_8_V5
        ID_CUST_SENS_8_R6
        ID_CUST_SENS_8_V6
        ID_CUST_SENS_8_R7
        ID_CUST_SENS_8_V7
        ID_CUST_SENS_8_R8
        ID_CUST_SENS_8_V8
        ID_CUST_SENS_8_R9
        ID_CUST_SENS_8_V9
        ID_CUST_SENS_8_R10
        ID_CUST_SENS_8_V10
        '   Analog Input I ----------------------------------------------------------------------------
        ID_AN_IN_I_SENSOR

        ID_ANZ_ACTION
        ID_ANZ_THRESHOLD
        ID_ANZ_OC_EN

        ''' <summary>
        ''' Custom sensor table 9 spans 315 to 334 and ends the analog section.
        ''' </summary>
        ID_CUST_SENS_9_R1
        ID_CUST_SENS_9_V1
        ID_CUST_SENS_9_R2
        ID_CUST_SENS_9_V2
        ID_CUST_SENS_9_R3
        ID_CUST_SENS_9_V3
        ID_CUST_SENS_9_R4
        ID_CUST_SENS_9_V4
        ID_CUST_SENS_9_R5
        ID_CUST_SENS_9_V5
        ID_CUST_SENS_9_R6
        ID_CUST_SENS_9_V6
        ID_CUST_SENS_9_R7
        ID_CUST_SENS_9_V7
        ID_CUST_SENS_9_R8
        ID_CUST_SENS_9_V8
        ID_CUST_SENS_9_R9
        ID_CUST_SENS_9_V9
        ID_CUST_SENS_9_R10
        ID_CUST_SENS_9_V10

        'Digital Output (A to I, CHANGED TO I TO ACCOUNT FOR CHANNEL "J")
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Digital outputs are source/polarity pairs starting at ID_DIG_OUT_A_SOURCE = 335, so the
        ''' source of letter i (A = 0) is 335 + 2*i. ID_DIG_OUT_I_POLARITY is 352.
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
        ID_DIG_OUT_H_SOURCE
        ID_DIG_OUT_H_POLARITY
        ID_DIG_OUT_I_SOURCE
        ID_DIG_OUT_I_POLARITY

        'Timers
        ID_TMR_OF_CRANKING
        ''' <summary>
        ''' The timer block spans 353 to 366. The two monitor counts sit inside it at 356 and 357,
        ''' so timer IDs after them are not a plain run of timer entries.
        ''' </summary>
        ID_TMR_OF_CRANK_REST
        ID_TMR_OF_MON_ON
        ID_MON_COUNT_MAINS
        ID_MON_COUNT_DG
        ID_TMR_OF_START
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP

        'Alternator settings
        ID_ALT_TYPE
        ''' <summary>
        ''' Alternator settings span 367 (ID_ALT_TYPE) to 389. Each protection has
        ''' enable-then-threshold pairs for shutdown and warning, in the order UV, OV, UF, OF.
        ''' </summary>
        ID_ALT_POLES
        ID_ALT_SYS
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

        'Current monitor settings
        ID_CM_CR_PRIM
        ''' <summary>
        ''' Current monitor settings span 390 to 397.
        ''' </summary>
        ID_CM_OC_RATING
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_OC_ACTION
        ID_CM_UNBALANCE_ACTION
        ID_CM_UNBALANCE_TH
        ID_CM_UNBALANCE_DELAY

        'Load monitor settings
        ID_LM_RATING
        ''' <summary>
        ''' Load monitor settings span 398 to 401, and the three load-sharing entries follow at 402
        ''' to 404.
        ''' </summary>
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_ACTION

        ID_LOAD_SHARING
        ID_LOAD_FAIL_TO_SYNC
        ID_LOAD_SHARING_ACTION

        'Mains monitor settings
        ID_MAINS_MON_ON
        ''' <summary>
        ''' Mains monitor settings span 405 to 420. Each of UV, OV, UF and OF has an enable, trip
        ''' threshold and return threshold.
        ''' </summary>
        ID_MAINS_SYSTEM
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

        ' Start up settings

        ID_START_ATTEMPTS
        ''' <summary>
        ''' Start-up settings span 421 (ID_START_ATTEMPTS) to 436 (ID_OS_DELAY).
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

        ' Battery Monitor
        ID_LOW_VBAT_ACTION
        ''' <summary>
        ''' Battery monitor settings span 437 to 442, as action, threshold and delay for low and
        ''' then high voltage.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY
        ' Charge Alternator Monitor
        ID_CA_ACTION
        ''' <summary>
        ''' Charge alternator action, threshold and delay take 443 to 445.
        ''' </summary>
        ID_CA_THRESHOLD
        ID_CA_DELAY
        ' Heating settings
        ID_PH_TIMER
        ''' <summary>
        ''' Heating settings take 446 to 448, and the maintenance action/threshold pairs for oil,
        ''' air and fuel follow at 449 to 454.
        ''' </summary>
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        ID_MAINT_OIL_ACTION
        ID_MAINT_OIL_THRESHOLD
        ID_MAINT_AIR_ACTION
        ID_MAINT_AIR_THRESHOLD
        ID_MAINT_FUEL_ACTION
        ID_MAINT_FUEL_THRESHOLD

        'Electronic governor
        ID_EGOV_ACT_SPEED
        ''' <summary>
        ''' Electronic governor settings span 455 to 477. The GEN and ENG sub-blocks have the same
        ''' eight fields in the same order, so an ENG field is always its GEN counterpart plus 8.
        ''' For example, ID_EGOV_GEN_KP = 460 and ID_EGOV_ENG_KP = 468.
        ''' </summary>
        ID_EGOV_DIR
        ID_EGOV_GOV_MODE
        ID_EGOV_SET_POINT_SELECTION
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

        ''' <summary>
        ''' The six EGR settings take 478 to 483.
        ''' </summary>
        ID_EGR_INIT_OFF_TIME
        ID_EGR_TRANSIENT_RATE
        ID_EGR_TRANSIENT_OFF_TIME
        ID_EGR_LOAD_CUTOFF_LOW
        ID_EGR_LOAD_CUTOFF_HIGH
        ID_EGR_TEMP_CUTOFF

        'Engine variables
        ID_ENG_CH0
        ''' <summary>
        ''' Engine variable channels 0 to 11 take 484 to 495, so ID_ENG_CHk = 484 + k.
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

        'Peripheral Bus
        ID_PIN_1_CH0
        ''' <summary>
        ''' Peripheral bus has three groups of four channels from ID_PIN_1_CH0 = 496, so
        ''' ID_PIN_n_CHk = 496 + 4*(n-1) + k. For example, ID_PIN_2_CH1 = 501. This member is 497.
        ''' </summary>
        ID_PIN_1_CH1
        ID_PIN_1_CH2
        ID_PIN_1_CH3
        ID_PIN_2_CH0
        ID_PIN_2_CH1
        ID_PIN_2_CH2
        ID_PIN_2_CH3
        ID_PIN_3_CH0
        ID_PIN_3_CH1
        ID_PIN_3_CH2
        ID_PIN_3_CH3

        'Active profile
        ID_ACTIVE_PROFILE
        ''' <summary>
        ''' ID_ACTIVE_PROFILE is 508, the last real parameter, which places this end marker at 509.
        ''' Because numbering starts at 0 with no gaps, this value equals the number of parameters
        ''' before it, and it moves whenever an entry is added or removed.
        ''' </summary>
        ID_CALIB_PARAM_LAST

    End Enum
#End Region


End Class
