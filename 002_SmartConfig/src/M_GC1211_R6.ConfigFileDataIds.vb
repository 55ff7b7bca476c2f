' Declares, in one part of a partial module, an enumeration that gives each configuration data
' item a named integer identifier. No member has an explicit value, so each member's value is its
' position in the list, counting from zero. Blank lines group related members but do not change
' the numbering. The members repeat a few shapes: six-member blocks per lettered digital input,
' alternating pairs for ten-point tables, SOURCE and POLARITY pairs per digital output, and flat
' runs of members prefixed TMR_OF, ALT, MAINS, START and EGOV. Because the numbering is
' positional, the declaration order fixes every numeric value.
Partial Module M_GC1211_R6

    ''' <summary>
    ''' With no As clause the underlying type is Integer. The 316 members run from 0 to 315, so
    ''' inserting or removing a member anywhere but the end changes the value of every member after
    ''' it.
    ''' </summary>
    Public Enum ConfigFileDataGC1211R6
        ''' <summary>
        ''' First member, value 0, which is also the value of any variable of this enum type left
        ''' unassigned.
        ''' </summary>
        ID_PROFILE_ID

        ''' <summary>
        ''' This member is 1, and the unbroken run through ID_DIG_IN_E_DELAY ends at 44. Each
        ''' lettered input takes six consecutive values in the order SOURCE, NAME, POLARITY, ACTION,
        ''' ACTIVATION, DELAY, so A_SOURCE is 15, B_SOURCE is 21 and E_SOURCE is 39.
        ''' </summary>
        ID_LANGUAGE
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_EXT_EVENT_LOG
        ID_DEEP_SLEEP_ENABLE
        ID_ENGINE_ID
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_SERVER_PHONE
        ID_DEALER_PHONE
        ID_OWNER_PHONE
        ID_DIG_IN_A_SOURCE
        ID_DIG_IN_A_NAME
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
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

        ''' <summary>
        ''' Value 45. This sensor member comes before input F's block, which spans 46 to 51, so the
        ''' stride of 6 from inputs A to E does not carry on to F.
        ''' </summary>
        ID_AN_IN_A_SENSOR
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        ID_LOP_ACTION
        ID_LOP_THRESHOLD
        ID_LOP_OC_EN
        ''' <summary>
        ''' The ten point pairs alternate R and V, so R_n is 55 + 2(n-1) and V_n follows it
        ''' directly; for n = 10, R10 is 73 and V10 is 74.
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


        ''' <summary>
        ''' Value 75, after two blank lines; input G's block follows at 76 to 81.
        ''' </summary>
        ID_AN_IN_B_SENSOR
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN
        ''' <summary>
        ''' Same alternating layout as the first table, starting at 85: R_n is 85 + 2(n-1), so V10
        ''' is 104.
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

        ''' <summary>
        ''' Value 105. Input H runs from 106 to 111, then seven ID_LFL, ID_GEN and ID_FUEL members
        ''' (112 to 118) come before the third table.
        ''' </summary>
        ID_AN_IN_C_SENSOR
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ''' <summary>
        ''' The third table starts at 119, so R10 is 137 and V10 is 138.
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

        ID_AN_IN_D_SENSOR
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_NAME
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY

        ID_LOP_4_20_ACTION
        ID_LOP_4_20_THRESHOLD
        ID_LOP_4_20_OC_EN
        ID_CUST_SENS_4_I1
        ID_CUST_SENS_4_P1
        ID_CUST_SENS_4_I2
        ID_CUST_SENS_4_P2
        ID_CUST_SENS_4_I3
        ID_CUST_SENS_4_P3
        ID_CUST_SENS_4_I4
        ID_CUST_SENS_4_P4
        ID_CUST_SENS_4_I5
        ID_CUST_SENS_4_P5
        ID_CUST_SENS_4_I6
        ID_CUST_SENS_4_P6
        ID_CUST_SENS_4_I7
        ID_CUST_SENS_4_P7
        ID_CUST_SENS_4_I8
        ID_CUST_SENS_4_P8
        ID_CUST_SENS_4_I9
        ID_CUST_SENS_4_P9
        ID_CUST_SENS_4_I10
        ID_CUST_SENS_4_P10

        ''' <summary>
        ''' The ID_AUX_AN_INP members span 169 to 174. Their NAME member comes last, unlike the
        ''' lettered inputs, where NAME is second.
        ''' </summary>
        ID_AUX_AN_INP_SOURCE
        ID_AUX_AN_INP_POLARITY
        ID_AUX_AN_INP_ACTION
        ID_AUX_AN_INP_DELAY
        ID_AUX_AN_INP_THRESHOLD
        ID_AN_AUX_INP_NAME

        ''' <summary>
        ''' Each output takes a SOURCE and POLARITY pair, so the SOURCE of the output at letter
        ''' index k (A = 0) is 175 + 2k; F_SOURCE is 185 and F_POLARITY is 186.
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
        ''' Values 187 to 201. ID_MON_COUNT_MAINS and ID_MON_COUNT_DG (191 and 192) sit inside this
        ''' run, so not every member here has the ID_TMR_OF prefix.
        ''' </summary>
        ID_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST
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

        ''' <summary>
        ''' Largest unbroken run, 51 members from 202 to 252. Each setting's EN, THRESHOLD or TRIP
        ''' and RETURN members sit next to each other, e.g. ID_UV_SHUT_EN is 209 and
        ''' ID_UV_SHUT_THRESHOLD is 210.
        ''' </summary>
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYSTEM
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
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

        ''' <summary>
        ''' Values 253 to 286.
        ''' </summary>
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

        ''' <summary>
        ''' Final run, values 287 to 315.
        ''' </summary>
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
        ''' <summary>
        ''' Last member, value 315. Adding new members after it leaves every existing value
        ''' unchanged.
        ''' </summary>
        ID_EGR_TEMP_CUTOFF
    End Enum


End Module
