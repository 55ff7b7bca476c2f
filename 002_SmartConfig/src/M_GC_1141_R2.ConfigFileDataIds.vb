' Assigns a sequential integer ID to each configuration setting, grouped by area: profile and
' display, communication, schedulers, cyclic timer, digital inputs with their analog sensors and
' custom sensor tables, digital outputs, timers, alternator and mains protections, engine
' starting, speed, battery, maintenance and governor settings. No member has an explicit value, so
' declaration order alone fixes every ID. Many groups repeat one member layout, which gives fixed
' strides between matching IDs, and a final member closes the list.
Imports System
Partial Module M_GC_1141_R2
    ''' <summary>
    ''' Members take the default Integer values 0, 1, 2 and so on; inserting, removing or reordering
    ''' a member shifts the value of every member after it, while comment lines between members take
    ''' no value.
    ''' </summary>
    Enum ID_CONFIG_FILE_DATA_1_92

        ''' <summary>
        ''' ID_PROFILE_NAME is 0 and ID_ACTIVE_PROFILE is 1; ID_WARNING_AUTOCLEAR_LATCH, after the
        ''' section comment, continues at 6.
        ''' </summary>
        ID_PROFILE_NAME
        ID_ACTIVE_PROFILE
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_LOAD_HISTOGRAM_ENABLE

        ' 3. RELAY AND ALARM MANAGEMENT
        ID_WARNING_AUTOCLEAR_LATCH
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT


        '4. SCHEDULER 
        ' SCHEDULER 1
        ID_SCHEDULER_EN_1
        ID_SCHEDULER_OCCR_1
        ID_SCHEDULER_START_DAY_1
        ID_SCHEDULER_START_TIME_1
        ID_SCHEDULER_DG_ON_TIME_1
        ID_SCHEDULER_LOAD_EN_1

        ' SCHEDULER 2
        ID_SCHEDULER_EN_2
        ''' <summary>
        ''' Scheduler 2 keeps scheduler 1's six-member order, so each of its IDs is the matching
        ''' scheduler 1 ID plus 6: ID_SCHEDULER_OCCR_1 is 14 and ID_SCHEDULER_OCCR_2 is 20.
        ''' </summary>
        ID_SCHEDULER_OCCR_2
        ID_SCHEDULER_START_DAY_2
        ID_SCHEDULER_START_TIME_2
        ID_SCHEDULER_DG_ON_TIME_2
        ID_SCHEDULER_LOAD_EN_2

        ID_CYCLIC_TIMER_EN
        ID_CYCLIC_DG_OFF_TIME
        ID_CYCLIC_DG_ON_TIME

        '7	DIGITAL INPUT A MANAGEMENT
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Inputs A to E share the six-member order source through delay, so input B's IDs are
        ''' input A's plus 6: ID_DIG_IN_A_SOURCE is 28, this member 29, ID_DIG_IN_B_SOURCE 34.
        ''' </summary>
        ID_DIG_IN_A_NAME
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY

        '8	DIGITAL INPUT B MANAGEMENT
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_NAME
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY

        '9	DIGITAL INPUT C MANAGEMENT
        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_NAME
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY

        '10	DIGITAL INPUT D MANAGEMENT
        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_NAME
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY

        '11	DIGITAL INPUT E MANAGEMENT
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_NAME
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY

        '12	DIGITAL INPUT G1 MANAGEMNET
        ID_AN_IN_G_SENSOR
        ''' <summary>
        ''' Inputs G, H and F put an ID_AN_IN_x_SENSOR member ahead of their six digital members and
        ''' are followed by a protection group and a custom sensor table, so they do not sit at the
        ''' fixed stride of inputs A to E.
        ''' </summary>
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        '14.2 HORN WATER TEMP MANAGEMENT
        ID_HWT_SHUTDOWN_EN
        ''' <summary>
        ''' Shutdown and warning each take an enable and a threshold, then ID_HWT_OC_EN; the LOP
        ''' group below uses the same five-member order.
        ''' </summary>
        ID_HWT_SHUTDOWN_THRESHOLD
        ID_HWT_WARNING_EN
        ID_HWT_WARNING_THRESHOLD
        ID_HWT_OC_EN


        ''' <summary>
        ''' Custom sensor table 2 interleaves ten R and V points over twenty consecutive values, so
        ''' point k's R is ID_CUST_SENS_2_R1 plus 2*(k-1) and its V one more; for k = 3 that is R1
        ''' plus 4 and plus 5. Tables 3 and 4 use the same layout.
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

        '12	DIGITAL INPUT H1 MANAGEMNET
        ID_AN_IN_H_SENSOR
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY

        ''' <summary>
        ''' Seven members, two more than the HWT and LOP groups, because the fuel theft enable and
        ''' threshold sit between the notification pair and ID_LFL_OC_EN.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_NOTIFICATION_EN
        ID_LFL_NOTIFICATION_THRESHOLD
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_LFL_OC_EN

        ''' <summary>
        ''' An extra member between this group and custom table 3, with no counterpart before tables
        ''' 2 and 4.
        ''' </summary>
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

        '12	DIGITAL INPUT F1 MANAGEMNET
        ID_AN_IN_F_SENSOR
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        ID_LOP_SHUTDOWN_EN
        ID_LOP_SHUTDOWN_THRESHOLD
        ID_LOP_WARNING_EN
        ID_LOP_WARNING_THRESHOLD
        ID_LOP_OC_EN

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

        '14.11	DIGITAL OUTPUT A MANAGEMENT
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Outputs A to F are consecutive source and polarity pairs, so output k's source is
        ''' ID_DIG_OUT_A_SOURCE plus 2*(k-1); output D's source is A's plus 6.
        ''' </summary>
        ID_DIG_OUT_A_POLARITY

        ' 14.12	DIGITAL OUTPUT B MANAGEMENT
        ID_DIG_OUT_B_SOURCE
        ID_DIG_OUT_B_POLARITY

        ' 14.13	DIGITAL OUTPUT C MANAGEMENT
        ID_DIG_OUT_C_SOURCE
        ID_DIG_OUT_C_POLARITY

        ID_DIG_OUT_D_SOURCE
        ID_DIG_OUT_D_POLARITY

        ID_DIG_OUT_E_SOURCE
        ID_DIG_OUT_E_POLARITY

        ID_DIG_OUT_F_SOURCE
        ID_DIG_OUT_F_POLARITY

        '15	TIMERS MANAGEMENT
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
        ID_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP
        ID_TMR_OF_AUDIBLE_ALARM

        '16.2.1	GENERAL
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ

        '16.2.2	DG PROTECTIONS
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        '16.2.3	LOAD TRANSFER

        ID_AUTO_LOAD_TRANSFER

        '16.2.4	VOLTAGE
        '1.	UV
        ID_UV_SHUT_EN
        ''' <summary>
        ''' Undervoltage, overvoltage, underfrequency and overfrequency each list shutdown enable,
        ''' shutdown threshold, warning enable, warning threshold, so ID_OV_SHUT_EN is ID_UV_SHUT_EN
        ''' plus 4.
        ''' </summary>
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        ID_UV_WARN_THRESHOLD
        '2.	OV
        ID_OV_SHUT_EN
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        ID_OV_WARN_THRESHOLD
        '3.	UF
        ID_UF_SHUT_EN
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        ID_UF_WARN_THRESHOLD
        '4.	OF
        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        ID_OF_WARN_THRESHOLD

        ' 16.2.5	LOAD CURRENT
        'FOR EACH CURRENT SOURCE POSSIBLE
        ID_CM_CR_PRIM
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_CT_CORRECTION
        ID_CT_LOCATION

        '16.2.6	LOAD MANAGEMENT
        ID_LM_RATING
        '2. LOAD OVER CURRENT TRIP
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        '3. LOAD UNBALANCE
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        '4.EXT OVERLOAD TRIP
        ID_LM_EXT_OVLD_TRIP_EN
        ID_LM_EXT_OVLD_TRIP_THRESH

        'MAINS
        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ''' <summary>
        ''' The four mains limits each take an enable, a trip threshold and a return threshold, a
        ''' stride of three: ID_MAINS_OV_EN is ID_MAINS_UV_EN plus 3, ID_MAINS_OF_EN plus 9.
        ''' </summary>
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

        '16.7	STARTING ENGINE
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

        '16.3	ENGINE
        '16.3.1	RPM FROM MPUMENT 
        ID_USE_MPU
        ID_MPU_TEETH

        '16.3.2	OVERSPEED
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY
        ID_OS_L2_THRESHOLD

        '16.4	BATTERY VOLT
        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY

        '16.5	CHARGE ALTERNATOR
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY

        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        ID_FILT_MAINT_ACTION
        ID_FILT_MAINT_THRESHOLD
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR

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
        ''' Generator and engine blocks list the same eight settings in the same order, so each
        ''' ID_EGOV_ENG_ member is its ID_EGOV_GEN_ counterpart plus 8.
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
        ''' <summary>
        ''' Follows the engine block and has no generator counterpart.
        ''' </summary>
        ID_EGOV_RUNNING_STEPS

        ''' <summary>
        ''' Its value equals the number of IDs declared above it, and stays so while new IDs are
        ''' added before this line.
        ''' </summary>
        ID_CALIB_PARAM_LAST
    End Enum

End Module
