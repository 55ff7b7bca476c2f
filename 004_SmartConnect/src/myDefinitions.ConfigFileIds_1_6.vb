Partial Public Class myDefinitions


#Region "Disp Enumerations"

    ''' <summary>
    ''' Fields of the configuration file, numbered by declaration order. Only ID_DISPLAY_0 has an
    ''' explicit value, so each later member is one more than the member above it. Adding, removing
    ''' or reordering a member shifts every field after it, and a position stored under the old
    ''' numbering would then name a different field. New fields belong just above
    ''' ID_CONFIG_FILE_LAST. That member has no value of its own, so it equals the number of fields
    ''' before it.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_1_6
        ''' <summary>
        ''' The explicit zero makes positions start at 0, so ID_DISPLAY_1 is 1, ID_DISPLAY_2 is 2
        ''' and ID_EXT_EVENT_LOG is 3.
        ''' </summary>
        ID_DISPLAY_0 = 0  'VDC
        ID_DISPLAY_1                  '/VDC
        ID_DISPLAY_2                  ' B2B Bus Voltage Range(Copied to V14.x)
        ID_EXT_EVENT_LOG              ' Copy to V1.6, V1.5 & V1.4



        ''' <summary>
        ''' ID_DEEP_SLEEP_ENABLE holds position 4, the slot between ID_DISPLAY_2 and ID_DISPLAY_4.
        ''' Its name breaks the display numbering, but only its position matters.
        ''' </summary>
        ID_DEEP_SLEEP_ENABLE          ' (Copied to V13.x)
        ID_DISPLAY_4                  '/VDC
        ID_DISPLAY_5                  '/VDC
        ID_PROFILE_ID      '(Copied to V11.x & V10.x)
        ID_ENGINE_ID                  '/VDC
        ID_SERVER_PHONE   '(Copied to V11.x)
        ID_DEALER_PHONE               '(Copied to V11.x)
        ID_OWNER_PHONE                '(Copied to V11.x)
        ID_COMM_MODE  '(Copied to V11.x)
        ID_MODBUS_SLAVE_ID   '(Copied to V11.x)
        ID_MODBUS_BAUDRATE       '(Copied to V11.x)

        ID_LOP_ACTION
        ID_LOP_THRESHOLD  '(From V7.5)
        ID_LOP_OC_EN  '(from V7.5)

        ID_HWT_ACTION
        ID_HWT_THRESHOLD  '(From V7.5)
        ID_HWT_OC_EN  '(From V7.5)

        ID_LFL_SHUTDOWN_EN ' (From V1.3)
        ID_LFL_SHUTDOWN_THRESHOLD  '( from V1.3)
        ID_LFL_WARNING_EN '    (From   V1.3)
        ID_LFL_WARNING_THRESHOLD  '(From V1.3)

        ID_GEN_TANK_SIZE  '(From V1.3)
        ID_FUEL_THEFT_ALARM_EN  '(From V1.3)
        ID_FUEL_THEFT_THRESHOLD  '(From V1.3)
        ID_LWL_ACTION  '(From V1.3 no action)


        ''' <summary>
        ''' Each digital input takes six consecutive positions in the same order, source through
        ''' delay. A is 29 to 34, B is 35 to 40, and so on to E at 53 to 58. Stepping from one input
        ''' to the next by adding six works only within A to E.
        ''' </summary>
        ID_DIG_IN_A_SOURCE  '(from V1.2)
        ID_DIG_IN_A_NAME  '(from V1.2)
        ID_DIG_IN_A_POLARITY  '(from V1.2)
        ID_DIG_IN_A_ACTION  '(from V1.2)
        ID_DIG_IN_A_ACTIVATION  '(from V1.2)
        ID_DIG_IN_A_DELAY  '(from V1.2)

        ID_DIG_IN_B_SOURCE  '(from V1.2)
        ID_DIG_IN_B_NAME  '(from V1.2)
        ID_DIG_IN_B_POLARITY  '(from V1.2)
        ID_DIG_IN_B_ACTION  '(from V1.2)
        ID_DIG_IN_B_ACTIVATION  '(from V1.2)
        ID_DIG_IN_B_DELAY  '(from V1.2)

        ID_DIG_IN_C_SOURCE  '(from V1.2)
        ID_DIG_IN_C_NAME  '(from V1.2)
        ID_DIG_IN_C_POLARITY  '(from V1.2)
        ID_DIG_IN_C_ACTION  '(from V1.2)
        ID_DIG_IN_C_ACTIVATION  '(from V1.2)
        ID_DIG_IN_C_DELAY  '(from V1.2)

        ID_DIG_IN_D_SOURCE  '(from V1.2)
        ID_DIG_IN_D_NAME  '(from V1.2)
        ID_DIG_IN_D_POLARITY  '(from V1.2)
        ID_DIG_IN_D_ACTION  '(from V1.2)
        ID_DIG_IN_D_ACTIVATION  '(from V1.2)
        ID_DIG_IN_D_DELAY  '(from V1.2)

        ID_DIG_IN_E_SOURCE  '(from V1.2)
        ID_DIG_IN_E_NAME  '(from V1.2)
        ID_DIG_IN_E_POLARITY  '(from V1.2)
        ID_DIG_IN_E_ACTION  '(from V1.2)
        ID_DIG_IN_E_ACTIVATION  '(from V1.2)
        ID_DIG_IN_E_DELAY  '(from V1.2)

        ''' <summary>
        ''' Analog sensor fields are interleaved with digital inputs F, G and H. ID_AN_IN_A_SENSOR
        ''' is 59, F runs 60 to 65, ID_AN_IN_B_SENSOR is 66, G is 67 to 72, ID_AN_IN_C_SENSOR is 73
        ''' and H is 74 to 79. A stride of six from E lands on 59, not on F.
        ''' </summary>
        ID_AN_IN_A_SENSOR

        ID_DIG_IN_F_SOURCE  '(from V1.8)
        ID_DIG_IN_F_NAME  '(from V1.8)
        ID_DIG_IN_F_POLARITY  '(from V1.8)
        ID_DIG_IN_F_ACTION  '(from V1.8)
        ID_DIG_IN_F_ACTIVATION  '(from V1.8)
        ID_DIG_IN_F_DELAY  '(from V1.8)

        ID_AN_IN_B_SENSOR


        ID_DIG_IN_G_SOURCE  '(from V1.8)
        ID_DIG_IN_G_NAME  '(from V1.8)
        ID_DIG_IN_G_POLARITY  '(from V1.8)
        ID_DIG_IN_G_ACTION   '(from V1.8)
        ID_DIG_IN_G_ACTIVATION  '(from V1.8)
        ID_DIG_IN_G_DELAY  '(from V1.8)

        ID_AN_IN_C_SENSOR


        ID_DIG_IN_H_SOURCE  '(from V1.8)
        ID_DIG_IN_H_NAME  '(from V1.8)
        ID_DIG_IN_H_POLARITY  '(from V1.8)
        ID_DIG_IN_H_ACTION  '(from V1.8)
        ID_DIG_IN_H_ACTIVATION  '(from V1.8)
        ID_DIG_IN_H_DELAY  '(from V1.8)


        ''' <summary>
        ''' Three custom sensors, each with ten _R/_V pairs, take twenty positions per sensor
        ''' starting at 80. ID_CUST_SENS_n_Rk is 80 + 20×(n−1) + 2×(k−1), and the matching _V is one
        ''' more. For example, ID_CUST_SENS_2_R1 is 100 and ID_CUST_SENS_3_V10 is 139.
        ''' </summary>
        ID_CUST_SENS_1_R1  '(From V1.1)
        ID_CUST_SENS_1_V1  '(From V1.1)
        ID_CUST_SENS_1_R2  '(From V1.1)
        ID_CUST_SENS_1_V2  '(From V1.1)
        ID_CUST_SENS_1_R3  '(From V1.1)
        ID_CUST_SENS_1_V3  '(From V1.1)
        ID_CUST_SENS_1_R4  '(From V1.1)
        ID_CUST_SENS_1_V4  '(From V1.1)
        ID_CUST_SENS_1_R5  '(From V1.1)
        ID_CUST_SENS_1_V5  '(From V1.1)
        ID_CUST_SENS_1_R6  '(From V1.1)
        ID_CUST_SENS_1_V6  '(From V1.1)
        ID_CUST_SENS_1_R7  '(From V1.1)
        ID_CUST_SENS_1_V7  '(From V1.1)
        ID_CUST_SENS_1_R8  '(From V1.1)
        ID_CUST_SENS_1_V8  '(From V1.1)
        ID_CUST_SENS_1_R9  '(From V1.1)
        ID_CUST_SENS_1_V9  '(From V1.1)
        ID_CUST_SENS_1_R10  '(From V1.1)
        ID_CUST_SENS_1_V10  '(From V1.1)
        ID_CUST_SENS_2_R1   '(From V1.1)
        ID_CUST_SENS_2_V1   '(From V1.1)
        ID_CUST_SENS_2_R2   '(From V1.1)
        ID_CUST_SENS_2_V2   '(From V1.1)
        ID_CUST_SENS_2_R3   '(From V1.1)
        ID_CUST_SENS_2_V3   '(From V1.1)
        ID_CUST_SENS_2_R4  '(From V1.1)
        ID_CUST_SENS_2_V4   '(From V1.1)
        ID_CUST_SENS_2_R5   '(From V1.1)
        ID_CUST_SENS_2_V5   '(From V1.1)
        ID_CUST_SENS_2_R6   '(From V1.1)
        ID_CUST_SENS_2_V6   '(From V1.1)
        ID_CUST_SENS_2_R7   '(From V1.1)
        ID_CUST_SENS_2_V7   '(From V1.1)
        ID_CUST_SENS_2_R8   '(From V1.1)
        ID_CUST_SENS_2_V8   '(From V1.1)
        ID_CUST_SENS_2_R9   '(From V1.1)
        ID_CUST_SENS_2_V9   '(From V1.1)
        ID_CUST_SENS_2_R10   '(From V1.1)
        ID_CUST_SENS_2_V10  '(From V1.1)
        ID_CUST_SENS_3_R1   '(From V1.1)
        ID_CUST_SENS_3_V1   '(From V1.1)
        ID_CUST_SENS_3_R2   '(From V1.1)
        ID_CUST_SENS_3_V2   '(From V1.1)
        ID_CUST_SENS_3_R3   '(From V1.1)
        ID_CUST_SENS_3_V3   '(From V1.1)
        ID_CUST_SENS_3_R4   '(From V1.1)
        ID_CUST_SENS_3_V4   '(From V1.1)
        ID_CUST_SENS_3_R5   '(From V1.1)
        ID_CUST_SENS_3_V5   '(From V1.1)
        ID_CUST_SENS_3_R6   '(From V1.1)
        ID_CUST_SENS_3_V6   '(From V1.1)
        ID_CUST_SENS_3_R7   '(From V1.1)
        ID_CUST_SENS_3_V7   '(From V1.1)
        ID_CUST_SENS_3_R8   '(From V1.1)
        ID_CUST_SENS_3_V8   '(From V1.1)
        ID_CUST_SENS_3_R9   '(From V1.1)
        ID_CUST_SENS_3_V9   '(From V1.1)
        ID_CUST_SENS_3_R10   '(From V1.1)
        ID_CUST_SENS_3_V10  '(From V1.1)

        ''' <summary>
        ''' The auxiliary analog input uses 140 to 145. Unlike the digital inputs, its name comes
        ''' last and there is no activation field.
        ''' </summary>
        ID_AUX_AN_INP_SOURCE  '(from V7.2)
        ID_AUX_AN_INP_POLARITY  '(from V7.2)
        ID_AUX_AN_INP_ACTION  '(from V7.2)
        ID_AUX_AN_INP_DELAY  '(from V7.2)
        ID_AUX_AN_INP_THRESHOLD  '(from V7.2)
        ID_AN_AUX_INP_NAME  '(from V7.2)

        ''' <summary>
        ''' Each digital output is a source/polarity pair, from A at 146 and 147 through F at 156
        ''' and 157.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE  '(from V9.3)
        ID_DIG_OUT_A_POLARITY  '(from V9.3)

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
        ''' Timer fields run from 158 to 171. ID_MON_COUNT_MAINS and ID_MON_COUNT_DG sit among them
        ''' at 161 and 162 and keep those places even though their names are not timers.
        ''' </summary>
        ID_TMR_OF_CRANKING  '(From V6.1)
        ID_TMR_OF_CRANK_REST  '(From V6.1)
        ID_TMR_OF_MON_ON  '(From V6.1) Last displayed "TMR OF AUTO STOP" Timer of Crank Rest
        ID_MON_COUNT_MAINS  '(From V1.0 no action)
        ID_MON_COUNT_DG  '(From V1.0 no action)
        ID_TMR_OF_START  'All   'Start ( V7.6 and V7.7), only start (V11.2 ), Monitoring on (V10.1, V10.2, V10.3, V7.0, V7.1) (V7.3 , V7.4, V7.5, V7.6, v7.7, V 10.1, V10.2, V10.3, V6.1 ?,6.2 ?,6.3?, 6.4) (V1.0, to V4.0, To V8.0, To V11.0, To V13.0) Monitoring On (V9.0, V9.1, 9.2, 9.3)(V12.1 TO V12.3) (V13.3) (V13.7, 13.8, WH V1.0, WH V2.0) (VT V1.0) (V6.2 ?, V6.3?)  'Begin Monitoring  (V3.1, V3.2, V5.1 to V5.5, V14.0, V14.3)
        ID_TMR_OF_RETURN  '(From V1.0)
        ID_TMR_OF_COOLING  '(From V1.0)

        ID_TMR_OF_STOP_HOLD   '(From V1.0)
        ID_TMR_OF_FAIL_TO_STOP  '(From V1.0)
        ID_TMR_OF_TRANSFER  '(From V3.1)
        ID_TMR_OF_POWER_SAVE  '(From V3.1)

        ID_TMR_OF_PAGE        '(From V13.8)
        ID_TMR_OF_DEEP_SLEEP  '(From V13.8)

        ID_ALT_TYPE  '(From V1.0)
        ID_ALT_POLES  '(From V1.0)

        ID_ALT_SYSTEM  '(From V12.2 / V9.2)
        ID_ALT_LOADING_VOLT  '(From V12.2 / V9.2)
        ID_ALT_LOADING_FREQ  '(From V12.2 / V9.2)


        ID_DG_PHASE_SEQUENCE
        ID_DG_PHASE_ROT_ACTION

        ID_UV_SHUT_EN '    (From   V1.0)
        ID_UV_SHUT_THRESHOLD  '(From V1.0)
        ID_UV_WARN_EN  '(From V1.0)
        ID_UV_WARN_THRESHOLD  '(From V1.0)
        ID_OV_SHUT_EN  '(From V1.0)
        ID_OV_SHUT_THRESHOLD  '(From V1.0)
        ID_OV_WARN_EN  '(From V1.0)
        ID_OV_WARN_THRESHOLD  '(From V1.0)

        ID_UF_SHUT_EN '    (From V1.0)
        ID_UF_SHUT_THRESHOLD  '(From V1.0)
        ID_UF_WARN_EN  '(From V1.0)
        ID_UF_WARN_THRESHOLD  '(From V1.0)
        ID_OF_SHUT_EN  '(From V1.0)
        ID_OF_SHUT_THRESHOLD  '(From V1.0)
        ID_OF_WARN_EN  '(From V1.0)
        ID_OF_WARN_THRESHOLD  '(From V1.0)

        ID_CM_CR_PRIM  '(From V1.0)
        ID_CM_OC_RATING  '(From V1.0)
        ID_CM_OC_THRESHOLD  '(From V1.0)
        ID_CM_OC_DELAY  '(From V1.0)
        ID_CM_OC_ACTION  '(From V1.0)
        ID_CM_UNBALANCE_ACTION  '(From V1.0)
        ID_CM_UNBALANCE_TH  '(From V1.0)
        ID_CM_UNBALANCE_DELAY  '(From V1.0)

        ID_LM_RATING  '(From V1.0)???
        ID_LM_THRESHOLD  '(From V1.0)???
        ID_LM_DELAY  '(From V1.0)???
        ID_LM_ACTION  '(From V1.0)???

        ID_MAINS_UV_EN  '(From V3.2)
        ID_MAINS_UV_TRIP_THRESH  '(From V3.2)
        ID_MAINS_UV_RETURN_THRESH  '(From V3.2)


        ID_MAINS_OV_EN   '(From V3.2)
        ID_MAINS_OV_TRIP_THRESH  '(From V3.2)
        ID_MAINS_OV_RETURN_THRESH  '(From V3.2)

        ID_MAINS_UF_EN  '(From V3.2)
        ID_MAINS_UF_TRIP_THRESH  '(From V3.2)
        ID_MAINS_UF_RETURN_THRESH  '(From V3.2)


        ID_MAINS_OF_EN  '(From V3.2)
        ID_MAINS_OF_TRIP_THRESH     '(From V3.2)
        ID_MAINS_OF_RETURN_THRESH  '(From V3.2)

        ID_MAINS_SYSTEM  '(From V1.0)
        ID_MAINS_PHASE_SEQUENCE  '(From V1.7)
        ID_MAINS_PHASE_ROT_ACTION  '(From V1.7)

        ID_START_ATTEMPTS  '(From V1.0)
        ID_START_USE_LOP  '(From V7.3)
        ID_START_LOP_THRESHOLD  '(From V7.3)
        ID_START_LOP_AT_CRANK  '(From V7.3)
        ID_START_USE_LLOP  '(From V9.6 / 7.3)
        ID_START_LLOP_DELAY  '(From V9.6 / 7.3)
        ID_START_DISCONN_FREQ  '(From V2.0 / 4.0 / 6.1 / 7.0 / 9.3 / 10.2 / 11.0 / 13.1)
        ID_START_DISCONN_RPM  '(From V3.2)
        ID_USE_MPU  '(From V1.0)
        ID_MPU_TEETH  '(From V1.0)
        ID_WPOINT_FACTOR  '(From V1.0)

        ID_US_EN  '(From V1.0)
        ID_US_THRESHOLD  '(From V1.0)
        ID_US_DELAY  '(From V1.0)
        ID_OS_THRESHOLD  '(From V1.0)
        ID_OS_DELAY  '(From V1.0)

        ID_LOW_VBAT_ACTION  '(From V1.0)
        ID_LOW_VBAT_THRESHOLD  '(From V1.0)
        ID_LOW_VBAT_DELAY ' (From V1.0)
        ID_HIGH_VBAT_ACTION  '(From V1.0)
        ID_HIGH_VBAT_THRESHOLD  '(From V1.0)
        ID_HIGH_VBAT_DELAY  '(From V1.0)

        ID_CA_ACTION  '(From V1.0)
        ID_CA_THRESHOLD  '(From V1.0)
        ID_CA_DELAY  '(From V7.5) 

        ID_PH_TIMER  '(From V12.2)
        ID_PH_TEMP_EN  '(From V12.2 / 9.2)
        ID_PH_TEMP_VALUE  '(From V12.2 / 9.2)

        ID_MAINT_OIL_ACTION  '(From V2.0/5.4/5.5/7.5)
        ID_MAINT_OIL_THRESHOLD  '(From V2.0/5.4/5.5/7.5)
        ID_MAINT_AIR_ACTION  '(From V2.0/5.4/5.5/7.5)
        ID_MAINT_AIR_THRESHOLD  '(From V2.0/5.4/5.5/7.5)
        ID_MAINT_FUEL_ACTION  '(From V2.0/5.4/5.5/7.5)
        ID_MAINT_FUEL_THRESHOLD  '(From V2.0/5.4/5.5/7.5)

        ID_EGOV_ACT_SPEED  '(From V1.8/5.5/7.6/9.1/11.0)
        ID_EGOV_DIR  '(From V1.8/5.5/7.6/9.1/11.0)
        ID_EGOV_GOV_MODE  '(From V1.8/5.5/7.6/9.1/11.0)
        ID_EGOV_GOV_LIMIT_LOW  '(From V1.8/5.5/7.6/9.1/11.0)
        ID_EGOV_GOV_LIMIT_HIGH  '(From V1.8/5.5/7.6/9.1/11.0)
        ID_EGOV_CRANK_BOOST  '(From V1.8/5.5/7.6/9.1/11.0)

        ID_EGOV_PERCENT_DROOP	'(From V9.1/11.2)
        ID_EGOV_GEN_SET_SPEED   '(From V9.1/11.2)
        ID_EGOV_GEN_KP    '(From V9.1/11.2)
        ID_EGOV_GEN_KI	'(From V9.1/11.2)
        ID_EGOV_GEN_KD	'(From V9.1/11.2)
        ID_EGOV_GEN_DITHER	'(From V8.0/13.6)
        ID_EGOV_GEN_GAIN_SCHEDULE	'(From V8.0/13.6)
        ID_EGOV_GEN_LOADING_FAC	'(From V8.0/13.6)
        ID_EGOV_GEN_UNLOADING_FAC	'(From V8.0/13.6)

        ID_EGOV_ENG_SET_SPEED   '(From V9.1/11.2)
        ID_EGOV_ENG_KP    '(From V9.1/11.2)
        ID_EGOV_ENG_KI	'(From V9.1/11.2)
        ID_EGOV_ENG_KD	'(From V9.1/11.2)
        ID_EGOV_ENG_DITHER	'(From V8.0/13.6)
        ID_EGOV_ENG_GAIN_SCHEDULE	'(From V8.0/13.6)
        ID_EGOV_ENG_LOADING_FAC	'(From V8.0/13.6)
        ID_EGOV_ENG_UNLOADING_FAC	'(From V8.0/13.6)

        ' Not present in v2.5
        ID_EGR_INIT_OFF_TIME
        '(From V9.1)
        ID_EGR_TRANSIENT_RATE
        '(From V9.1)
        ID_EGR_TRANSIENT_OFF_TIME
        '(From V9.1)
        ID_EGR_LOAD_CUTOFF_LOW
        '(From V9.1)
        ID_EGR_LOAD_CUTOFF_HIGH
        '(From V9.1)
        ID_EGR_TEMP_CUTOFF
        '(From V9.1)


        ID_CONFIG_FILE_LAST
    End Enum

#End Region
End Class
