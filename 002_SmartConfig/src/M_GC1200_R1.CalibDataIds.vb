' Declares, in part of the module, the enumeration that names each calibration setting and
' parameter of the device as a symbolic identifier. The members carry no explicit values, so each
' one's integer is its position in the list, counting from zero. Related settings sit in runs with
' the same layout, and ID_CALIB_PARAM_LAST closes the list, so its value equals the number of
' identifiers before it. Inserting, removing or reordering any member shifts the value of every
' member after it, including the closing one.
Partial Module M_GC1200_R1

#Region "Calibration parameters"

    ''' <summary>
    ''' Identifiers of calibration data and parameters of device.
    ''' </summary>
    Public Enum ID_CALIB_DATA_1_2

        ''' <summary>
        ''' Implicit numbering starts here at zero: ID_ACTIVE_PROFILE is 0, ID_POWER_ON_MODE is 1
        ''' and ID_COMM_MODE is 7.
        ''' </summary>
        ID_ACTIVE_PROFILE
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_LOAD_HISTOGRAM_ENABLE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE

        ''' <summary>
        ''' The three serial settings follow the general ones, so ID_MODBUS_SLAVE_ID is 8 and
        ''' ID_MODBUS_PARITYBIT is 10.
        ''' </summary>
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT

        ''' <summary>
        ''' Each scheduler slot lists the same six settings in the same order, so a member of slot 2
        ''' is its slot 1 counterpart plus 6; ID_SCHEDULER_EN_1 is 11 and ID_SCHEDULER_EN_2 is 17.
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
        'Digital input A
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Inputs A to E each take five members in the order source, polarity, action, activation,
        ''' delay; ID_DIG_IN_A_SOURCE is 23 and ID_DIG_IN_B_SOURCE is 28.
        ''' </summary>
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY
        'Digital input B
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY
        'Digital input C
        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY
        'Digital input D
        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY
        'Digital input E
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY
        'Digital inputs and Sensors G 
        ID_AN_IN_G_SENSOR
        ''' <summary>
        ''' Groups G, H and F open with an analog sensor member before the five digital input
        ''' members, so they span six values rather than five.
        ''' </summary>
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN
        'HWT sensor
        ID_CUST_SENS_2_R1
        ''' <summary>
        ''' Each custom sensor table holds ten points as R then V pairs, so V n always follows R n
        ''' directly and point n starts 2 × (n − 1) after R1.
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

        'Digital inputs and Sensors H 
        ID_AN_IN_H_SENSOR
        ''' <summary>
        ''' Same six-member layout as group G, sensor first.
        ''' </summary>
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY

        'Fuel Level
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_NOTIFICATION_EN
        ID_LFL_NOTIFICATION_THRESHOLD
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_LFL_OC_EN
        'LFL sensor
        ID_CUST_SENS_3_R1
        ''' <summary>
        ''' This table keeps the interleaved R and V order of the table before it, so the same
        ''' offsets from R1 apply.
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
        'lop digital inputs F
        ID_AN_IN_F_SENSOR
        ''' <summary>
        ''' Group F is listed after the fuel level block rather than beside inputs A to E, so its
        ''' values do not continue their five-step spacing.
        ''' </summary>
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        'Lube Oil Pressure
        ID_LOP_SHUTDOWN_EN
        ID_LOP_SHUTDOWN_THRESHOLD
        ID_LOP_WARNING_EN
        ID_LOP_WARNING_THRESHOLD
        ID_LOP_OC_EN
        'LOP sensor
        ID_CUST_SENS_4_R1
        ''' <summary>
        ''' Third sensor table with the same ten R and V pairs, placed after the oil pressure
        ''' settings.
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

        'Digital Outputs
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Each output A to F takes a source and a polarity member, two values apart from the next
        ''' output.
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

        'Generator timers
        ID_TMR_OF_CRANKING
        ''' <summary>
        ''' Two counter members sit in the middle of the timer run, and they count toward the
        ''' numbering like any other member.
        ''' </summary>
        ID_TMR_OF_CRANK_REST
        ID_TMR_OF_START
        ID_TMR_OF_MON_ON
        ID_MON_COUNT_MAINS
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

        'Alternator
        ID_ALT_TYPE
        ''' <summary>
        ''' Alternator settings come before the single system setting and the protection groups.
        ''' </summary>
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        'System Settings
        ID_AUTO_LOAD_TRANSFER
        'Gen protection
        ID_UV_SHUT_EN
        ''' <summary>
        ''' Under voltage, over voltage, under frequency and over frequency each use four members in
        ''' the order shutdown enable, shutdown threshold, warning enable, warning threshold, so the
        ''' same setting in the next group is four values later.
        ''' </summary>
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

        'Gen CCR
        ID_CM_CR_PRIM
        ''' <summary>
        ''' Current settings come before the load management run, which adds an unbalance triple and
        ''' an external overload pair.
        ''' </summary>
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_CT_CORRECTION
        
        'Gen Load Management
        ID_LM_RATING
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        'Gen Load Management
        ID_LM_EXT_OVLD_TRIP_EN
        ID_LM_EXT_OVLD_TRIP_THRESH
        
        'Mains settings
        ID_MAINS_MON_ON
        ''' <summary>
        ''' Each mains limit after the phase rotation pair has an enable, a trip threshold and a
        ''' return threshold, three values per limit.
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
        
        'Start & Stop & Cranking
        ID_START_ATTEMPTS
        ''' <summary>
        ''' Start settings mix the pressure and low pressure options before the disconnect options.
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

        'SPEED
        ID_USE_MPU
        ''' <summary>
        ''' Speed, battery and charge settings follow, with each battery and charge limit ordered
        ''' action, threshold, delay.
        ''' </summary>
        ID_MPU_TEETH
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

        'PH sensor

        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        'Maint filter
        ID_FILT_MAINT_ACTION
        ''' <summary>
        ''' The maintenance threshold is followed by day, month and year members in consecutive
        ''' order.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR

        'Electronic governor page

        ID_EGOV_ACT_APPLICATION
        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR
        ID_EGOV_CRANK_BOOST
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME
        ID_EGOV_SET_POINT_SELECTION
        ID_EGOV_PERCENT_DROOP

        ''' <summary>
        ''' The generator and engine runs list the same eight settings in the same order, so an
        ''' engine member is its generator counterpart plus 8; ID_EGOV_RUNNING_STEPS follows both
        ''' runs.
        ''' </summary>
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
        ID_EGOV_RUNNING_STEPS

        ' Phase Matching
        ID_PH_1_CH0
        ''' <summary>
        ''' Each phase block holds channels 0 to 12, thirteen members, so a channel in block 2 is
        ''' its block 1 counterpart plus 13 and block 3 adds 26.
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
        ID_PH_1_CH10
        ID_PH_1_CH11
        ID_PH_1_CH12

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
        ID_PH_2_CH10
        ID_PH_2_CH11
        ID_PH_2_CH12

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
        ID_PH_3_CH10
        ID_PH_3_CH11
        ID_PH_3_CH12

        ''' <summary>
        ''' Must stay the final member, because it takes its value from the count of members listed
        ''' before it.
        ''' </summary>
        ID_CALIB_PARAM_LAST
    End Enum

#End Region

End Module
