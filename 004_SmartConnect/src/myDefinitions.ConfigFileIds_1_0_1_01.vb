' Declares two integer enumerations that give each named entry a fixed position, one enum per
' layout. Both list mostly the same names in mostly the same order. ID_CONFIG_FILE_DATA_1_01 moves
' ID_ENGINE_ID to the front, drops ID_GSM_EN and adds communication and unbalance entries, so a
' shared name often has a different number in each enum. No member has an explicit value: each one
' is the previous value plus one, starting at 0, and the closing ID_CONFIG_FILE_LAST equals the
' entry count of its enum. Code that indexes data by these values must use the enum that matches
' the data's layout, and keep using it.
Partial Public Class myDefinitions

#Region " _____  DEFINITIONS   _____"

    ''' <summary>
    ''' Values are implicit and consecutive, so a member's value is its position in this list. The
    ''' trailing numbers are plain comments that the compiler does not check, so they must be
    ''' renumbered by hand after any insertion or removal. Adding a member anywhere except just
    ''' before ID_CONFIG_FILE_LAST shifts every later value up by one. That changes what any integer
    ''' already taken from this enum refers to.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA

        ''' <summary>
        ''' ID_DISPLAY_0 to ID_DISPLAY_2 take 0 to 2, but ID_DISPLAY_4 is 6 and ID_DISPLAY_5 is 7,
        ''' so from ID_DISPLAY_4 onward the digit in a display name is not its value.
        ''' </summary>
        ID_DISPLAY_0                          '0
        ID_DISPLAY_1                          '1
        ID_DISPLAY_2                          '2
        ''' <summary>
        ''' ID_GSM_EN exists only in this enum. ID_CONFIG_FILE_DATA_1_01 has no member with this
        ''' name, so code that names it compiles only against this type.
        ''' </summary>
        ID_GSM_EN                             '3
        ID_EXT_EVENT_LOG                      '4
        ID_DEEP_SLEEP_ENABLE                  '5
        ID_DISPLAY_4                          '6
        ID_DISPLAY_5                          '7
        ''' <summary>
        ''' ID_ENGINE_ID is 8 here but 0 in ID_CONFIG_FILE_DATA_1_01. From ID_SERVER_PHONE through
        ''' ID_CM_CT_LOC, each shared name is 2 higher in the other enum; for example, ID_LOP_ACTION
        ''' is 12 here and 14 there.
        ''' </summary>
        ID_ENGINE_ID                          '8
        ID_SERVER_PHONE                       '9
        ID_DEALER_PHONE                       '10
        ID_OWNER_PHONE                        '11
        ID_LOP_ACTION                         '12
        ID_LOP_THRESHOLD                      '13
        ID_LOP_OC_EN                          '14
        ID_HWT_ACTION                         '15
        ID_HWT_THRESHOLD                      '16
        ID_HWT_OC_EN                          '17
        ID_LFL_ACTION                         '18
        ID_LFL_THRESHOLD                      '19
        ID_GEN_TANK_SIZE                      '20
        ID_FUEL_THEFT_ALARM_EN                '21
        ID_LWL_ACTION                         '22
        ''' <summary>
        ''' Digital inputs A to E each take five consecutive values in the fixed order SOURCE,
        ''' POLARITY, ACTION, ACTIVATION, DELAY. They start at 23 with a stride of 5, so
        ''' ID_DIG_IN_C_DELAY is 23 + 2*5 + 4 = 37.
        ''' </summary>
        ID_DIG_IN_A_SOURCE                    '23
        ID_DIG_IN_A_POLARITY                  '24
        ID_DIG_IN_A_ACTION                    '25
        ID_DIG_IN_A_ACTIVATION                '26
        ID_DIG_IN_A_DELAY                     '27
        ID_DIG_IN_B_SOURCE                    '28
        ID_DIG_IN_B_POLARITY                  '29
        ID_DIG_IN_B_ACTION                    '30
        ID_DIG_IN_B_ACTIVATION                '31
        ID_DIG_IN_B_DELAY                     '32
        ID_DIG_IN_C_SOURCE                    '33
        ID_DIG_IN_C_POLARITY                  '34
        ID_DIG_IN_C_ACTION                    '35
        ID_DIG_IN_C_ACTIVATION                '36
        ID_DIG_IN_C_DELAY                     '37
        ID_DIG_IN_D_SOURCE                    '38
        ID_DIG_IN_D_POLARITY                  '39
        ID_DIG_IN_D_ACTION                    '40
        ID_DIG_IN_D_ACTIVATION                '41
        ID_DIG_IN_D_DELAY                     '42
        ID_DIG_IN_E_SOURCE                    '43
        ID_DIG_IN_E_POLARITY                  '44
        ID_DIG_IN_E_ACTION                    '45
        ID_DIG_IN_E_ACTIVATION                '46
        ID_DIG_IN_E_DELAY                     '47
        ''' <summary>
        ''' From here on, an ID_AN_IN sensor entry sits before each of inputs F, G and H, which
        ''' raises the stride to 6: F starts at 49, G at 55 and H at 61, so ID_DIG_IN_G_ACTION is 55
        ''' + 2 = 57. A stride-5 formula counted from input A gives the wrong entry for F to H.
        ''' </summary>
        ID_AN_IN_A_SENSOR                     '48
        ID_DIG_IN_F_SOURCE                    '49
        ID_DIG_IN_F_POLARITY                  '50
        ID_DIG_IN_F_ACTION                    '51
        ID_DIG_IN_F_ACTIVATION                '52
        ID_DIG_IN_F_DELAY                     '53
        ID_AN_IN_B_SENSOR                     '54
        ID_DIG_IN_G_SOURCE                    '55
        ID_DIG_IN_G_POLARITY                  '56
        ID_DIG_IN_G_ACTION                    '57
        ID_DIG_IN_G_ACTIVATION                '58
        ID_DIG_IN_G_DELAY                     '59
        ID_AN_IN_C_SENSOR                     '60
        ID_DIG_IN_H_SOURCE                    '61
        ID_DIG_IN_H_POLARITY                  '62
        ID_DIG_IN_H_ACTION                    '63
        ID_DIG_IN_H_ACTIVATION                '64
        ID_DIG_IN_H_DELAY                     '65
        ''' <summary>
        ''' Each of the three ID_CUST_SENS blocks holds ten R/V pairs in 20 consecutive values, with
        ''' R before V. The blocks start at 66, 86 and 106, so pair k of block s has R at 66 +
        ''' 20*(s-1) + 2*(k-1) and V one higher; for example, ID_CUST_SENS_2_R4 is 66 + 20 + 6 = 92.
        ''' </summary>
        ID_CUST_SENS_1_R1                     '66
        ID_CUST_SENS_1_V1                     '67
        ID_CUST_SENS_1_R2                     '68
        ID_CUST_SENS_1_V2                     '69
        ID_CUST_SENS_1_R3                     '70
        ID_CUST_SENS_1_V3                     '71
        ID_CUST_SENS_1_R4                     '72
        ID_CUST_SENS_1_V4                     '73
        ID_CUST_SENS_1_R5                     '74
        ID_CUST_SENS_1_V5                     '75
        ID_CUST_SENS_1_R6                     '76
        ID_CUST_SENS_1_V6                     '77
        ID_CUST_SENS_1_R7                     '78
        ID_CUST_SENS_1_V7                     '79
        ID_CUST_SENS_1_R8                     '80
        ID_CUST_SENS_1_V8                     '81
        ID_CUST_SENS_1_R9                     '82
        ID_CUST_SENS_1_V9                     '83
        ID_CUST_SENS_1_R10                    '84
        ID_CUST_SENS_1_V10                    '85
        ID_CUST_SENS_2_R1                     '86
        ID_CUST_SENS_2_V1                     '87
        ID_CUST_SENS_2_R2                     '88
        ID_CUST_SENS_2_V2                     '89
        ID_CUST_SENS_2_R3                     '90
        ID_CUST_SENS_2_V3                     '91
        ID_CUST_SENS_2_R4                     '92
        ID_CUST_SENS_2_V4                     '93
        ID_CUST_SENS_2_R5                     '94
        ID_CUST_SENS_2_V5                     '95
        ID_CUST_SENS_2_R6                     '96
        ID_CUST_SENS_2_V6                     '97
        ID_CUST_SENS_2_R7                     '98
        ID_CUST_SENS_2_V7                     '99
        ID_CUST_SENS_2_R8                     '100
        ID_CUST_SENS_2_V8                     '101
        ID_CUST_SENS_2_R9                     '102
        ID_CUST_SENS_2_V9                     '103
        ID_CUST_SENS_2_R10                    '104
        ID_CUST_SENS_2_V10                    '105
        ID_CUST_SENS_3_R1                     '106
        ID_CUST_SENS_3_V1                     '107
        ID_CUST_SENS_3_R2                     '108
        ID_CUST_SENS_3_V2                     '109
        ID_CUST_SENS_3_R3                     '110
        ID_CUST_SENS_3_V3                     '111
        ID_CUST_SENS_3_R4                     '112
        ID_CUST_SENS_3_V4                     '113
        ID_CUST_SENS_3_R5                     '114
        ID_CUST_SENS_3_V5                     '115
        ID_CUST_SENS_3_R6                     '116
        ID_CUST_SENS_3_V6                     '117
        ID_CUST_SENS_3_R7                     '118
        ID_CUST_SENS_3_V7                     '119
        ID_CUST_SENS_3_R8                     '120
        ID_CUST_SENS_3_V8                     '121
        ID_CUST_SENS_3_R9                     '122
        ID_CUST_SENS_3_V9                     '123
        ID_CUST_SENS_3_R10                    '124
        ID_CUST_SENS_3_V10                    '125
        ''' <summary>
        ''' Six digital outputs, A to F, follow as SOURCE/POLARITY pairs from 126 to 137. Output n,
        ''' counting A as 0, has SOURCE at 126 + 2n and POLARITY one higher, so ID_DIG_OUT_D_SOURCE
        ''' is 126 + 6 = 132.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE                   '126
        ID_DIG_OUT_A_POLARITY                 '127
        ID_DIG_OUT_B_SOURCE                   '128
        ID_DIG_OUT_B_POLARITY                 '129
        ID_DIG_OUT_C_SOURCE                   '130
        ID_DIG_OUT_C_POLARITY                 '131
        ID_DIG_OUT_D_SOURCE                   '132
        ID_DIG_OUT_D_POLARITY                 '133
        ID_DIG_OUT_E_SOURCE                   '134
        ID_DIG_OUT_E_POLARITY                 '135
        ID_DIG_OUT_F_SOURCE                   '136
        ID_DIG_OUT_F_POLARITY                 '137
        ''' <summary>
        ''' Timer and count entries run from 138 to 151. ID_MON_COUNT_MAINS and ID_MON_COUNT_DG sit
        ''' between timers, so the ID_TMR_OF names do not form one unbroken run.
        ''' </summary>
        ID_TMR_OF_CRANKING                    '138
        ID_TMR_OF_CRANK_REST                  '139
        ID_TMR_OF_MON_ON                      '140
        ID_MON_COUNT_MAINS                    '141
        ID_MON_COUNT_DG                       '142
        ID_TMR_OF_START                       '143
        ID_TMR_OF_RETURN                      '144
        ID_TMR_OF_COOLING                     '145
        ID_TMR_OF_STOP_HOLD                   '146
        ID_TMR_OF_FAIL_TO_STOP                '147
        ID_TMR_OF_TRANSFER                    '148
        ID_TMR_OF_POWER_SAVE                  '149
        ID_TMR_OF_PAGE                        '150
        ID_TMR_OF_DEEP_SLEEP                  '151
        ID_ALT_TYPE                           '152
        ID_ALT_POLES                          '153
        ID_ALT_SYSTEM                         '154
        ID_ALT_LOADING_VOLT                   '155
        ID_ALT_LOADING_FREQ                   '156
        ID_ALT_PHASE_DIR                      '157
        ID_PH_ROT_ALARM_EN                    '158
        ''' <summary>
        ''' The UV, OV, UF and OF groups each hold SHUT_EN, SHUT_THRESHOLD, WARN_EN and
        ''' WARN_THRESHOLD, in that order, four entries per group from 159. So ID_OF_WARN_THRESHOLD
        ''' is 159 + 3*4 + 3 = 174.
        ''' </summary>
        ID_UV_SHUT_EN                         '159
        ID_UV_SHUT_THRESHOLD                  '160
        ID_UV_WARN_EN                         '161
        ID_UV_WARN_THRESHOLD                  '162
        ID_OV_SHUT_EN                         '163
        ID_OV_SHUT_THRESHOLD                  '164
        ID_OV_WARN_EN                         '165
        ID_OV_WARN_THRESHOLD                  '166
        ID_UF_SHUT_EN                         '167
        ID_UF_SHUT_THRESHOLD                  '168
        ID_UF_WARN_EN                         '169
        ID_UF_WARN_THRESHOLD                  '170
        ID_OF_SHUT_EN                         '171
        ID_OF_SHUT_THRESHOLD                  '172
        ID_OF_WARN_EN                         '173
        ID_OF_WARN_THRESHOLD                  '174
        ''' <summary>
        ''' The ID_CM entries end with ID_CM_CT_LOC at 180, and ID_LM_RATING follows at 181.
        ''' ID_CONFIG_FILE_DATA_1_01 places three ID_CM_UNBALANCE entries between these two, which
        ''' widens the offset for every later shared name from 2 to 5.
        ''' </summary>
        ID_CM_CR_PRIM                         '175
        ID_CM_OC_RATING                       '176
        ID_CM_OC_THRESHOLD                    '177
        ID_CM_OC_DELAY                        '178
        ID_CM_OC_ACTION                       '179
        ID_CM_CT_LOC                          '180
        ID_LM_RATING                          '181
        ID_LM_THRESHOLD                       '182
        ID_LM_DELAY                           '183
        ID_LM_ACTION                          '184
        ID_MAIN_EN                            '185
        ID_MAINS_UV_THRESHOLD                 '186
        ID_MAINS_OV_THRESHOLD                 '187
        ID_MAINS_SYSTEM                       '188
        ID_START_ATTEMPTS                     '189
        ID_START_USE_LOP                      '190
        ID_START_LOP_THRESHOLD                '191
        ID_START_LOP_AT_CRANK                 '192
        ID_START_USE_LLOP                     '193
        ID_START_LLOP_DELAY                   '194
        ID_START_DISCONN_FREQ                 '195
        ID_START_DISCONN_RPM                  '196
        ID_USE_MPU                            '197
        ID_MPU_TEETH                          '198
        ID_WPOINT_FACTOR                      '199
        ''' <summary>
        ''' ID_US has an _EN entry but ID_OS does not: ID_OS_THRESHOLD follows ID_US_DELAY directly.
        ''' So the US group spans three values (200 to 202) and the OS group two (203 to 204).
        ''' </summary>
        ID_US_EN                              '200
        ID_US_THRESHOLD                       '201
        ID_US_DELAY                           '202
        ID_OS_THRESHOLD                       '203
        ID_OS_DELAY                           '204
        ''' <summary>
        ''' The LOW_VBAT and HIGH_VBAT groups, and the CA group after them, all use the order
        ''' ACTION, THRESHOLD, DELAY. The LM group above instead puts ACTION last.
        ''' </summary>
        ID_LOW_VBAT_ACTION                    '205
        ID_LOW_VBAT_THRESHOLD                 '206
        ID_LOW_VBAT_DELAY                     '207
        ID_HIGH_VBAT_ACTION                   '208
        ID_HIGH_VBAT_THRESHOLD                '209
        ID_HIGH_VBAT_DELAY                    '210
        ID_CA_ACTION                          '211
        ID_CA_THRESHOLD                       '212
        ID_CA_DELAY                           '213
        ''' <summary>
        ''' The ten ID_EGR entries, 214 to 223, form INIT, RPM and TR subgroups, each ending with a
        ''' _STATE entry at 215, 218 and 222. ID_EGR_TEMP_EN comes last.
        ''' </summary>
        ID_EGR_INIT_TIME                      '214
        ID_EGR_INIT_STATE                     '215
        ID_EGR_RPM_LOW                        '216
        ID_EGR_RPM_HIGH                       '217
        ID_EGR_RPM_STATE                      '218
        ID_EGR_TR_LOW_RPM                     '219
        ID_EGR_TR_HIGH_RPM                    '220
        ID_EGR_TR_TIME                        '221
        ID_EGR_TR_STATE                       '222
        ID_EGR_TEMP_EN                        '223
        ID_PH_TIMER                           '224
        ID_PH_TEMP_EN                         '225
        ID_PH_TEMP_VALUE                      '226
        ''' <summary>
        ''' Three MAINT pairs, OIL, AIR and FUEL, each put ACTION before THRESHOLD, from 227 to 232.
        ''' So ID_MAINT_FUEL_THRESHOLD is 227 + 2*2 + 1 = 232.
        ''' </summary>
        ID_MAINT_OIL_ACTION                   '227
        ID_MAINT_OIL_THRESHOLD                '228
        ID_MAINT_AIR_ACTION                   '229
        ID_MAINT_AIR_THRESHOLD                '230
        ID_MAINT_FUEL_ACTION                  '231
        ID_MAINT_FUEL_THRESHOLD               '232
        ''' <summary>
        ''' Four shared ID_EGOV entries, 233 to 236, are followed by a GEN block and an ENG block of
        ''' eight entries each, in identical field order. So each ENG entry is its GEN counterpart
        ''' plus 8; for example, ID_EGOV_ENG_KI is 239 + 8 = 247.
        ''' </summary>
        ID_EGOV_ACT_SPEED                     '233
        ID_EGOV_DIR                           '234
        ID_EGOV_GOV_MODE                      '235
        ID_EGOV_CRANK_BOOST                   '236
        ID_EGOV_GEN_SET_SPEED                 '237
        ID_EGOV_GEN_KP                        '238
        ID_EGOV_GEN_KI                        '239
        ID_EGOV_GEN_KD                        '240
        ID_EGOV_GEN_DITHER                    '241
        ID_EGOV_GEN_GAIN_SCHEDULE             '242
        ID_EGOV_GEN_LOADING_FAC               '243
        ID_EGOV_GEN_UNLOADING_FAC             '244
        ID_EGOV_ENG_SET_SPEED                 '245
        ID_EGOV_ENG_KP                        '246
        ID_EGOV_ENG_KI                        '247
        ID_EGOV_ENG_KD                        '248
        ID_EGOV_ENG_DITHER                    '249
        ID_EGOV_ENG_GAIN_SCHEDULE             '250
        ID_EGOV_ENG_LOADING_FAC               '251
        ID_EGOV_ENG_UNLOADING_FAC             '252

        ''' <summary>
        ''' ID_CONFIG_FILE_LAST takes 253, one past ID_EGOV_ENG_UNLOADING_FAC, which equals the
        ''' number of entries before it. It can size a 253-element array or act as the exclusive
        ''' bound of a 0-based loop, and it moves automatically when members are added above it. It
        ''' is not an entry itself, so a value equal to it lies outside the table.
        ''' </summary>
        ID_CONFIG_FILE_LAST

    End Enum
    ''' <summary>
    ''' Same implicit numbering from 0 and the same names where shared, but the positions differ, so
    ''' a number cannot be cast from one enum to the other. For example, 12 is ID_LOP_ACTION in
    ''' ID_CONFIG_FILE_DATA but ID_DEALER_PHONE here. Converting between the two must go through the
    ''' name, and a name found in only one enum has no counterpart.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_1_01

        ''' <summary>
        ''' Putting ID_ENGINE_ID at 0 moves ID_DISPLAY_0 to ID_DISPLAY_2 up to 1 to 3.
        ''' ID_EXT_EVENT_LOG through ID_DISPLAY_5 keep the values 4 to 7 they have in the other
        ''' enum, because the missing ID_GSM_EN cancels the shift.
        ''' </summary>
        ID_ENGINE_ID                          '0
        ID_DISPLAY_0                          '1
        ID_DISPLAY_1                          '2
        ID_DISPLAY_2                          '3
        ID_EXT_EVENT_LOG                      '4
        ID_DEEP_SLEEP_ENABLE                  '5
        ID_DISPLAY_4                          '6
        ID_DISPLAY_5                          '7
        ''' <summary>
        ''' ID_COMM_MODE, ID_MODBUS_SLAVE_ID and ID_MODBUS_BAUDRATE exist only in this enum. With
        ''' ID_GSM_EN absent the net gain is two, so from ID_SERVER_PHONE (11 here, 9 there) to
        ''' ID_CM_CT_LOC (182 here, 180 there) each shared name is 2 higher than in
        ''' ID_CONFIG_FILE_DATA.
        ''' </summary>
        ID_COMM_MODE                          '8
        ID_MODBUS_SLAVE_ID                    '9
        ID_MODBUS_BAUDRATE                    '10
        ID_SERVER_PHONE                       '11
        ID_DEALER_PHONE                       '12
        ID_OWNER_PHONE                        '13
        ID_LOP_ACTION                         '14
        ID_LOP_THRESHOLD                      '15
        ID_LOP_OC_EN                          '16
        ID_HWT_ACTION                         '17
        ID_HWT_THRESHOLD                      '18
        ID_HWT_OC_EN                          '19
        ID_LFL_ACTION                         '20
        ID_LFL_THRESHOLD                      '21
        ID_GEN_TANK_SIZE                      '22
        ID_FUEL_THEFT_ALARM_EN                '23
        ID_LWL_ACTION                         '24
        ''' <summary>
        ''' The digital input blocks keep the same internal shape as in the other enum, offset by 2.
        ''' A starts at 25 with a stride of 5, and the interleaved ID_AN_IN entries again raise the
        ''' stride to 6 for F, G and H at 51, 57 and 63. So ID_DIG_IN_H_DELAY is 63 + 4 = 67.
        ''' </summary>
        ID_DIG_IN_A_SOURCE                    '25
        ID_DIG_IN_A_POLARITY                  '26
        ID_DIG_IN_A_ACTION                    '27
        ID_DIG_IN_A_ACTIVATION                '28
        ID_DIG_IN_A_DELAY                     '29
        ID_DIG_IN_B_SOURCE                    '30
        ID_DIG_IN_B_POLARITY                  '31
        ID_DIG_IN_B_ACTION                    '32
        ID_DIG_IN_B_ACTIVATION                '33
        ID_DIG_IN_B_DELAY                     '34
        ID_DIG_IN_C_SOURCE                    '35
        ID_DIG_IN_C_POLARITY                  '36
        ID_DIG_IN_C_ACTION                    '37
        ID_DIG_IN_C_ACTIVATION                '38
        ID_DIG_IN_C_DELAY                     '39
        ID_DIG_IN_D_SOURCE                    '40
        ID_DIG_IN_D_POLARITY                  '41
        ID_DIG_IN_D_ACTION                    '42
        ID_DIG_IN_D_ACTIVATION                '43
        ID_DIG_IN_D_DELAY                     '44
        ID_DIG_IN_E_SOURCE                    '45
        ID_DIG_IN_E_POLARITY                  '46
        ID_DIG_IN_E_ACTION                    '47
        ID_DIG_IN_E_ACTIVATION                '48
        ID_DIG_IN_E_DELAY                     '49
        ID_AN_IN_A_SENSOR                     '50
        ID_DIG_IN_F_SOURCE                    '51
        ID_DIG_IN_F_POLARITY                  '52
        ID_DIG_IN_F_ACTION                    '53
        ID_DIG_IN_F_ACTIVATION                '54
        ID_DIG_IN_F_DELAY                     '55
        ID_AN_IN_B_SENSOR                     '56
        ID_DIG_IN_G_SOURCE                    '57
        ID_DIG_IN_G_POLARITY                  '58
        ID_DIG_IN_G_ACTION                    '59
        ID_DIG_IN_G_ACTIVATION                '60
        ID_DIG_IN_G_DELAY                     '61
        ID_AN_IN_C_SENSOR                     '62
        ID_DIG_IN_H_SOURCE                    '63
        ID_DIG_IN_H_POLARITY                  '64
        ID_DIG_IN_H_ACTION                    '65
        ID_DIG_IN_H_ACTIVATION                '66
        ID_DIG_IN_H_DELAY                     '67
        ''' <summary>
        ''' The custom sensor blocks start at 68, 88 and 108 here, with the 20-entry R/V layout
        ''' unchanged. So ID_CUST_SENS_3_V10 is 108 + 2*9 + 1 = 127.
        ''' </summary>
        ID_CUST_SENS_1_R1                     '68
        ID_CUST_SENS_1_V1                     '69
        ID_CUST_SENS_1_R2                     '70
        ID_CUST_SENS_1_V2                     '71
        ID_CUST_SENS_1_R3                     '72
        ID_CUST_SENS_1_V3                     '73
        ID_CUST_SENS_1_R4                     '74
        ID_CUST_SENS_1_V4                     '75
        ID_CUST_SENS_1_R5                     '76
        ID_CUST_SENS_1_V5                     '77
        ID_CUST_SENS_1_R6                     '78
        ID_CUST_SENS_1_V6                     '79
        ID_CUST_SENS_1_R7                     '80
        ID_CUST_SENS_1_V7                     '81
        ID_CUST_SENS_1_R8                     '82
        ID_CUST_SENS_1_V8                     '83
        ID_CUST_SENS_1_R9                     '84
        ID_CUST_SENS_1_V9                     '85
        ID_CUST_SENS_1_R10                    '86
        ID_CUST_SENS_1_V10                    '87
        ID_CUST_SENS_2_R1                     '88
        ID_CUST_SENS_2_V1                     '89
        ID_CUST_SENS_2_R2                     '90
        ID_CUST_SENS_2_V2                     '91
        ID_CUST_SENS_2_R3                     '92
        ID_CUST_SENS_2_V3                     '93
        ID_CUST_SENS_2_R4                     '94
        ID_CUST_SENS_2_V4                     '95
        ID_CUST_SENS_2_R5                     '96
        ID_CUST_SENS_2_V5                     '97
        ID_CUST_SENS_2_R6                     '98
        ID_CUST_SENS_2_V6                     '99
        ID_CUST_SENS_2_R7                     '100
        ID_CUST_SENS_2_V7                     '101
        ID_CUST_SENS_2_R8                     '102
        ID_CUST_SENS_2_V8                     '103
        ID_CUST_SENS_2_R9                     '104
        ID_CUST_SENS_2_V9                     '105
        ID_CUST_SENS_2_R10                    '106
        ID_CUST_SENS_2_V10                    '107
        ID_CUST_SENS_3_R1                     '108
        ID_CUST_SENS_3_V1                     '109
        ID_CUST_SENS_3_R2                     '110
        ID_CUST_SENS_3_V2                     '111
        ID_CUST_SENS_3_R3                     '112
        ID_CUST_SENS_3_V3                     '113
        ID_CUST_SENS_3_R4                     '114
        ID_CUST_SENS_3_V4                     '115
        ID_CUST_SENS_3_R5                     '116
        ID_CUST_SENS_3_V5                     '117
        ID_CUST_SENS_3_R6                     '118
        ID_CUST_SENS_3_V6                     '119
        ID_CUST_SENS_3_R7                     '120
        ID_CUST_SENS_3_V7                     '121
        ID_CUST_SENS_3_R8                     '122
        ID_CUST_SENS_3_V8                     '123
        ID_CUST_SENS_3_R9                     '124
        ID_CUST_SENS_3_V9                     '125
        ID_CUST_SENS_3_R10                    '126
        ID_CUST_SENS_3_V10                    '127
        ''' <summary>
        ''' The output pairs move to 128 to 139. Output n, counting A as 0, now has SOURCE at 128 +
        ''' 2n, so ID_DIG_OUT_F_POLARITY is 128 + 10 + 1 = 139.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE                   '128
        ID_DIG_OUT_A_POLARITY                 '129
        ID_DIG_OUT_B_SOURCE                   '130
        ID_DIG_OUT_B_POLARITY                 '131
        ID_DIG_OUT_C_SOURCE                   '132
        ID_DIG_OUT_C_POLARITY                 '133
        ID_DIG_OUT_D_SOURCE                   '134
        ID_DIG_OUT_D_POLARITY                 '135
        ID_DIG_OUT_E_SOURCE                   '136
        ID_DIG_OUT_E_POLARITY                 '137
        ID_DIG_OUT_F_SOURCE                   '138
        ID_DIG_OUT_F_POLARITY                 '139
        ID_TMR_OF_CRANKING                    '140
        ID_TMR_OF_CRANK_REST                  '141
        ID_TMR_OF_MON_ON                      '142
        ID_MON_COUNT_MAINS                    '143
        ID_MON_COUNT_DG                       '144
        ID_TMR_OF_START                       '145
        ID_TMR_OF_RETURN                      '146
        ID_TMR_OF_COOLING                     '147
        ID_TMR_OF_STOP_HOLD                   '148
        ID_TMR_OF_FAIL_TO_STOP                '149
        ID_TMR_OF_TRANSFER                    '150
        ID_TMR_OF_POWER_SAVE                  '151
        ID_TMR_OF_PAGE                        '152
        ID_TMR_OF_DEEP_SLEEP                  '153
        ID_ALT_TYPE                           '154
        ID_ALT_POLES                          '155
        ID_ALT_SYSTEM                         '156
        ID_ALT_LOADING_VOLT                   '157
        ID_ALT_LOADING_FREQ                   '158
        ID_ALT_PHASE_DIR                      '159
        ID_PH_ROT_ALARM_EN                    '160
        ID_UV_SHUT_EN                         '161
        ID_UV_SHUT_THRESHOLD                  '162
        ID_UV_WARN_EN                         '163
        ID_UV_WARN_THRESHOLD                  '164
        ID_OV_SHUT_EN                         '165
        ID_OV_SHUT_THRESHOLD                  '166
        ID_OV_WARN_EN                         '167
        ID_OV_WARN_THRESHOLD                  '168
        ID_UF_SHUT_EN                         '169
        ID_UF_SHUT_THRESHOLD                  '170
        ID_UF_WARN_EN                         '171
        ID_UF_WARN_THRESHOLD                  '172
        ID_OF_SHUT_EN                         '173
        ID_OF_SHUT_THRESHOLD                  '174
        ID_OF_WARN_EN                         '175
        ID_OF_WARN_THRESHOLD                  '176
        ID_CM_CR_PRIM                         '177
        ID_CM_OC_RATING                       '178
        ID_CM_OC_THRESHOLD                    '179
        ID_CM_OC_DELAY                        '180
        ID_CM_OC_ACTION                       '181
        ID_CM_CT_LOC                          '182
        ''' <summary>
        ''' The three ID_CM_UNBALANCE entries exist only in this enum. Placing them after
        ''' ID_CM_CT_LOC raises the offset against ID_CONFIG_FILE_DATA from 2 to 5 for everything
        ''' from ID_LM_RATING (186 here, 181 there) to the end; for example,
        ''' ID_EGOV_ENG_UNLOADING_FAC is 257 here and 252 there.
        ''' </summary>
        ID_CM_UNBALANCE_ACTION                '183
        ID_CM_UNBALANCE_TH                    '184
        ID_CM_UNBALANCE_DELAY                 '185
        ID_LM_RATING                          '186
        ID_LM_THRESHOLD                       '187
        ID_LM_DELAY                           '188
        ID_LM_ACTION                          '189
        ID_MAIN_EN                            '190
        ID_MAINS_UV_THRESHOLD                 '191
        ID_MAINS_OV_THRESHOLD                 '192
        ID_MAINS_SYSTEM                       '193
        ID_START_ATTEMPTS                     '194
        ID_START_USE_LOP                      '195
        ID_START_LOP_THRESHOLD                '196
        ID_START_LOP_AT_CRANK                 '197
        ID_START_USE_LLOP                     '198
        ID_START_LLOP_DELAY                   '199
        ID_START_DISCONN_FREQ                 '200
        ID_START_DISCONN_RPM                  '201
        ID_USE_MPU                            '202
        ID_MPU_TEETH                          '203
        ID_WPOINT_FACTOR                      '204
        ID_US_EN                              '205
        ID_US_THRESHOLD                       '206
        ID_US_DELAY                           '207
        ID_OS_THRESHOLD                       '208
        ID_OS_DELAY                           '209
        ID_LOW_VBAT_ACTION                    '210
        ID_LOW_VBAT_THRESHOLD                 '211
        ID_LOW_VBAT_DELAY                     '212
        ID_HIGH_VBAT_ACTION                   '213
        ID_HIGH_VBAT_THRESHOLD                '214
        ID_HIGH_VBAT_DELAY                    '215
        ID_CA_ACTION                          '216
        ID_CA_THRESHOLD                       '217
        ID_CA_DELAY                           '218
        ID_EGR_INIT_TIME                      '219
        ID_EGR_INIT_STATE                     '220
        ID_EGR_RPM_LOW                        '221
        ID_EGR_RPM_HIGH                       '222
        ID_EGR_RPM_STATE                      '223
        ID_EGR_TR_LOW_RPM                     '224
        ID_EGR_TR_HIGH_RPM                    '225
        ID_EGR_TR_TIME                        '226
        ID_EGR_TR_STATE                       '227
        ID_EGR_TEMP_EN                        '228
        ID_PH_TIMER                           '229
        ID_PH_TEMP_EN                         '230
        ID_PH_TEMP_VALUE                      '231
        ID_MAINT_OIL_ACTION                   '232
        ID_MAINT_OIL_THRESHOLD                '233
        ID_MAINT_AIR_ACTION                   '234
        ID_MAINT_AIR_THRESHOLD                '235
        ID_MAINT_FUEL_ACTION                  '236
        ID_MAINT_FUEL_THRESHOLD               '237
        ''' <summary>
        ''' The GEN and ENG blocks keep the plus-8 relation: ID_EGOV_GEN_SET_SPEED is 242 and
        ''' ID_EGOV_ENG_SET_SPEED is 250.
        ''' </summary>
        ID_EGOV_ACT_SPEED                     '238
        ID_EGOV_DIR                           '239
        ID_EGOV_GOV_MODE                      '240
        ID_EGOV_CRANK_BOOST                   '241
        ID_EGOV_GEN_SET_SPEED                 '242
        ID_EGOV_GEN_KP                        '243
        ID_EGOV_GEN_KI                        '244
        ID_EGOV_GEN_KD                        '245
        ID_EGOV_GEN_DITHER                    '246
        ID_EGOV_GEN_GAIN_SCHEDULE             '247
        ID_EGOV_GEN_LOADING_FAC               '248
        ID_EGOV_GEN_UNLOADING_FAC             '249
        ID_EGOV_ENG_SET_SPEED                 '250
        ID_EGOV_ENG_KP                        '251
        ID_EGOV_ENG_KI                        '252
        ID_EGOV_ENG_KD                        '253
        ID_EGOV_ENG_DITHER                    '254
        ID_EGOV_ENG_GAIN_SCHEDULE             '255
        ID_EGOV_ENG_LOADING_FAC               '256
        ID_EGOV_ENG_UNLOADING_FAC             '257

        ''' <summary>
        ''' ID_CONFIG_FILE_LAST is 258 here, five more than in ID_CONFIG_FILE_DATA: three comm
        ''' entries and three unbalance entries added, minus ID_GSM_EN. Arrays or loops sized from
        ''' it therefore differ between the two layouts, and must use the LAST of the enum that
        ''' matches the data.
        ''' </summary>
        ID_CONFIG_FILE_LAST

    End Enum

#End Region

End Class
