' Assigns a fixed integer position to each configuration data field of the module by declaring
' them as one enumeration, with no other code. Every member takes its value from its place in the
' declaration, starting at zero and rising by one, so the order of the lines is the numbering.
' Members form consecutive blocks separated by starred comment lines, and several blocks repeat a
' fixed field pattern. Inserting, removing or reordering a member shifts the value of every member
' after it, so any code or stored data that relies on these numbers must change with it.
Partial Module M_GC1100_R1


    ''' <summary>
    ''' No member has an explicit initializer, so each value is implied by position, and the
    ''' trailing numeric comments are only annotations that the compiler does not check. Counting
    ''' through to the end, ID_EGOV_RUNNING_STEPS is 297 and ID_CALIB_PARAM_LAST is 298, which
    ''' equals the number of members declared before it.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_1_8
        '*******************************
        ID_PROFILE_NAME             ' 00
        ''' <summary>
        ''' ID_PROFILE_NAME is 0 because it is the first member and has no initializer, so this
        ''' member is 1, and the general block runs through 14.
        ''' </summary>
        ID_ACTIVE_PROFILE           ' 01
        ID_POWER_ON_MODE            ' 02
        ID_POWER_ON_LAMP_TEST       ' 03
        ID_DEEP_SLEEP_ENABLE        ' 04
        ID_LOAD_HISTOGRAM_ENABLE    ' 05
        ID_CONTRAST                 ' 06
        ID_POWER_SAVE_MODE          ' 07
        ID_COMM_MODE                ' 08
        ID_MODBUS_SLAVE_ID          ' 09
        ID_MODBUS_BAUDRATE          ' 10
        ID_MODBUS_PARITYBIT         ' 11
        ID_SERVER_PHONE             ' 12
        ID_DEALER_PHONE             ' 13
        ID_OWNER_PHONE              ' 14
        '*******************************
        ID_SCHEDULER_EN_1           ' 15
        ID_SCHEDULER_OCCR_1         ' 16
        ID_SCHEDULER_START_DAY_1    ' 17
        ID_SCHEDULER_START_TIME_1   ' 18
        ID_SCHEDULER_DG_ON_TIME_1   ' 19
        ID_SCHEDULER_LOAD_EN_1      ' 20
        ''' <summary>
        ''' The two scheduler slots use the same six-field layout in the same order, so each slot-2
        ''' field equals its slot-1 counterpart plus 6. For example, occurrence is 16 in slot 1 and
        ''' 16 + 6 = 22 in slot 2.
        ''' </summary>
        ID_SCHEDULER_EN_2           ' 21
        ID_SCHEDULER_OCCR_2         ' 22
        ID_SCHEDULER_START_DAY_2    ' 23
        ID_SCHEDULER_START_TIME_2   ' 24
        ID_SCHEDULER_DG_ON_TIME_2   ' 25
        ID_SCHEDULER_LOAD_EN_2      ' 26
        '*******************************
        ID_DIG_IN_A_SOURCE          ' 27
        ID_DIG_IN_A_NAME            ' 28
        ID_DIG_IN_A_POLARITY        ' 29
        ID_DIG_IN_A_ACTION          ' 30
        ID_DIG_IN_A_ACTIVATION      ' 31
        ID_DIG_IN_A_DELAY           ' 32
        ''' <summary>
        ''' Inputs A to E each take six consecutive values in the order source, name, polarity,
        ''' action, activation, delay. For the input with zero-based letter index k, source is 27 +
        ''' 6k, so B is 33 and E is 27 + 24 = 51.
        ''' </summary>
        ID_DIG_IN_B_SOURCE          ' 33
        ID_DIG_IN_B_NAME            ' 34
        ID_DIG_IN_B_POLARITY        ' 35
        ID_DIG_IN_B_ACTION          ' 36
        ID_DIG_IN_B_ACTIVATION      ' 37
        ID_DIG_IN_B_DELAY           ' 38
        ID_DIG_IN_C_SOURCE          ' 39
        ID_DIG_IN_C_NAME            ' 40
        ID_DIG_IN_C_POLARITY        ' 41
        ID_DIG_IN_C_ACTION          ' 42
        ID_DIG_IN_C_ACTIVATION      ' 43
        ID_DIG_IN_C_DELAY           ' 44
        ID_DIG_IN_D_SOURCE          ' 45
        ID_DIG_IN_D_NAME            ' 46
        ID_DIG_IN_D_POLARITY        ' 47
        ID_DIG_IN_D_ACTION          ' 48
        ID_DIG_IN_D_ACTIVATION      ' 49
        ID_DIG_IN_D_DELAY           ' 50
        ID_DIG_IN_E_SOURCE          ' 51
        ID_DIG_IN_E_NAME            ' 52
        ID_DIG_IN_E_POLARITY        ' 53
        ID_DIG_IN_E_ACTION          ' 54
        ID_DIG_IN_E_ACTIVATION      ' 55
        ID_DIG_IN_E_DELAY           ' 56
        '*******************************
        ID_AN_IN_G_SENSOR           ' 57
        ''' <summary>
        ''' An analog sensor member sits just before this six-field group, so G's source is 58
        ''' rather than continuing the A to E stride. The six fields still follow the same order as
        ''' A to E.
        ''' </summary>
        ID_DIG_IN_G_SOURCE          ' 58
        ID_DIG_IN_G_NAME            ' 59
        ID_DIG_IN_G_POLARITY        ' 60
        ID_DIG_IN_G_ACTION          ' 61
        ID_DIG_IN_G_ACTIVATION      ' 62
        ID_DIG_IN_G_DELAY           ' 63
        '*******************************
        ID_HWT_ACTION               ' 64
        ID_HWT_THRESHOLD            ' 65
        ID_HWT_OC_EN                ' 66
        ''' <summary>
        ''' Each custom sensor table interleaves R and V members, giving twenty members for ten
        ''' points. For table 2 the base is 67, so R_n = 67 + 2(n - 1) and V_n = R_n + 1. Point 5
        ''' gives R5 = 75 and V5 = 76, and point 10 gives R10 = 85 and V10 = 86.
        ''' </summary>
        ID_CUST_SENS_2_R1           ' 67
        ID_CUST_SENS_2_V1           ' 68
        ID_CUST_SENS_2_R2           ' 69
        ID_CUST_SENS_2_V2           ' 70
        ID_CUST_SENS_2_R3           ' 71
        ID_CUST_SENS_2_V3           ' 72
        ID_CUST_SENS_2_R4           ' 73
        ID_CUST_SENS_2_V4           ' 74
        ID_CUST_SENS_2_R5           ' 75
        ID_CUST_SENS_2_V5           ' 76
        ID_CUST_SENS_2_R6           ' 77
        ID_CUST_SENS_2_V6           ' 78
        ID_CUST_SENS_2_R7           ' 79
        ID_CUST_SENS_2_V7           ' 80
        ID_CUST_SENS_2_R8           ' 81
        ID_CUST_SENS_2_V8           ' 82
        ID_CUST_SENS_2_R9           ' 83
        ID_CUST_SENS_2_V9           ' 84
        ID_CUST_SENS_2_R10          ' 85
        ID_CUST_SENS_2_V10          ' 86
        '*******************************
        ID_AN_IN_H_SENSOR           ' 87
        ''' <summary>
        ''' Input H repeats the G arrangement, with an analog sensor member at 87 followed by its
        ''' six digital fields from 88 to 93. Seven threshold and enable members then follow before
        ''' its custom sensor table.
        ''' </summary>
        ID_DIG_IN_H_SOURCE          ' 88
        ID_DIG_IN_H_NAME            ' 89
        ID_DIG_IN_H_POLARITY        ' 90
        ID_DIG_IN_H_ACTION          ' 91
        ID_DIG_IN_H_ACTIVATION      ' 92
        ID_DIG_IN_H_DELAY           ' 93
        ID_LFL_SHUTDOWN_EN          ' 94
        ID_LFL_SHUTDOWN_THRESHOLD   ' 95
        ID_LFL_NOTIFICATION_EN      ' 96
        ID_LFL_NOTIFICATION_THRESHOLD ' 97
        ID_FUEL_THEFT_ALARM_EN      ' 98
        ID_FUEL_THEFT_THRESHOLD     ' 99
        ID_LFL_OC_EN                ' 100
        ''' <summary>
        ''' The layout matches table 2, with base 101. For example, R7 = 101 + 12 = 113 and V10 =
        ''' 101 + 19 = 120.
        ''' </summary>
        ID_CUST_SENS_3_R1           ' 101
        ID_CUST_SENS_3_V1           ' 102
        ID_CUST_SENS_3_R2           ' 103
        ID_CUST_SENS_3_V2           ' 104
        ID_CUST_SENS_3_R3           ' 105
        ID_CUST_SENS_3_V3           ' 106
        ID_CUST_SENS_3_R4           ' 107
        ID_CUST_SENS_3_V4           ' 108
        ID_CUST_SENS_3_R5           ' 109
        ID_CUST_SENS_3_V5           ' 110
        ID_CUST_SENS_3_R6           ' 111
        ID_CUST_SENS_3_V6           ' 112
        ID_CUST_SENS_3_R7           ' 113
        ID_CUST_SENS_3_V7           ' 114
        ID_CUST_SENS_3_R8           ' 115
        ID_CUST_SENS_3_V8           ' 116
        ID_CUST_SENS_3_R9           ' 117
        ID_CUST_SENS_3_V9           ' 118
        ID_CUST_SENS_3_R10          ' 119
        ID_CUST_SENS_3_V10          ' 120
        '*******************************
        ID_AN_IN_F_SENSOR           ' 121
        ''' <summary>
        ''' Input F is declared after H, so letters do not follow alphabetical order in value. F's
        ''' analog member is 121 and its source is 122.
        ''' </summary>
        ID_DIG_IN_F_SOURCE          ' 122
        ID_DIG_IN_F_NAME            ' 123
        ID_DIG_IN_F_POLARITY        ' 124
        ID_DIG_IN_F_ACTION          ' 125
        ID_DIG_IN_F_ACTIVATION      ' 126
        ID_DIG_IN_F_DELAY           ' 127
        ID_LOP_SHUTDOWN_EN          ' 128
        ID_LOP_SHUTDOWN_THRESHOLD   ' 129
        ID_LOP_WARNING_EN           ' 130
        ID_LOP_WARNING_THRESHOLD    ' 131
        ID_LOP_OC_EN                ' 132
        ''' <summary>
        ''' This table has the same interleaved layout with base 133. V10 = 133 + 19 = 152, which is
        ''' the last member before the digital outputs.
        ''' </summary>
        ID_CUST_SENS_4_R1           ' 133
        ID_CUST_SENS_4_V1           ' 134
        ID_CUST_SENS_4_R2           ' 135
        ID_CUST_SENS_4_V2           ' 136
        ID_CUST_SENS_4_R3           ' 137
        ID_CUST_SENS_4_V3           ' 138
        ID_CUST_SENS_4_R4           ' 139
        ID_CUST_SENS_4_V4           ' 140
        ID_CUST_SENS_4_R5           ' 141
        ID_CUST_SENS_4_V5           ' 142
        ID_CUST_SENS_4_R6           ' 143
        ID_CUST_SENS_4_V6           ' 144
        ID_CUST_SENS_4_R7           ' 145
        ID_CUST_SENS_4_V7           ' 146
        ID_CUST_SENS_4_R8           ' 147
        ID_CUST_SENS_4_V8           ' 148
        ID_CUST_SENS_4_R9           ' 149
        ID_CUST_SENS_4_V9           ' 150
        ID_CUST_SENS_4_R10          ' 151
        ID_CUST_SENS_4_V10          ' 152
        '*******************************
        ID_DIG_OUT_A_SOURCE         ' 153
        ID_DIG_OUT_A_POLARITY       ' 154
        ''' <summary>
        ''' Outputs take two values each, source then polarity. For zero-based letter index k,
        ''' source is 153 + 2k and polarity is 154 + 2k, so F's source is 153 + 10 = 163.
        ''' </summary>
        ID_DIG_OUT_B_SOURCE         ' 155
        ID_DIG_OUT_B_POLARITY       ' 156
        ID_DIG_OUT_C_SOURCE         ' 157
        ID_DIG_OUT_C_POLARITY       ' 158
        ID_DIG_OUT_D_SOURCE         ' 159
        ID_DIG_OUT_D_POLARITY       ' 160
        ID_DIG_OUT_E_SOURCE         ' 161
        ID_DIG_OUT_E_POLARITY       ' 162
        ID_DIG_OUT_F_SOURCE         ' 163
        ID_DIG_OUT_F_POLARITY       ' 164
        '*******************************
        ID_TMR_OF_CRANKING          ' 165
        ''' <summary>
        ''' The timer and monitor-count block occupies 165 to 180, sixteen members with no repeating
        ''' pattern.
        ''' </summary>
        ID_TMR_OF_CRANK_REST        ' 166
        ID_TMR_OF_START             ' 167
        ID_TMR_OF_MON_ON            ' 168
        ID_MON_COUNT_MAINS          ' 169
        ID_MON_COUNT_DG             ' 170
        ID_TMR_OF_WARMUP            ' 171
        ID_TMR_OF_RETURN            ' 172
        ID_TMR_OF_COOLING           ' 173
        ID_TMR_OF_FAIL_TO_STOP      ' 174
        ID_TMR_OF_STOP_HOLD         ' 175
        ID_TMR_OF_TRANSFER          ' 176
        ID_TMR_OF_POWER_SAVE        ' 177
        ID_TMR_OF_PAGE              ' 178
        ID_TMR_OF_DEEP_SLEEP        ' 179
        ID_TMR_OF_AUDIBLE_ALARM     ' 180
        '*******************************
        ID_ALT_TYPE                 ' 181
        ''' <summary>
        ''' The block from ID_ALT_TYPE through ID_LM_EXT_OVLD_TRIP_THRESH spans 181 to 218.
        ''' </summary>
        ID_ALT_POLES                ' 182
        ID_ALT_SYS                  ' 183
        ID_ALT_LOADING_VOLT         ' 184
        ID_ALT_LOADING_FREQ         ' 185
        ID_DG_PHASE_ROT_EN          ' 186
        ID_DG_PHASE_ROT_ACTION      ' 187
        ID_AUTO_LOAD_TRANSFER       ' 188
        ''' <summary>
        ''' The UV, OV, UF and OF checks each take four members in the order shut enable, shut
        ''' threshold, warn enable, warn threshold. Each check starts 4 after the previous one, at
        ''' 189, 193, 197 and 201.
        ''' </summary>
        ID_UV_SHUT_EN               ' 189
        ID_UV_SHUT_THRESHOLD        ' 190
        ID_UV_WARN_EN               ' 191
        ID_UV_WARN_THRESHOLD        ' 192
        ID_OV_SHUT_EN               ' 193
        ID_OV_SHUT_THRESHOLD        ' 194
        ID_OV_WARN_EN               ' 195
        ID_OV_WARN_THRESHOLD        ' 196
        ID_UF_SHUT_EN               ' 197
        ID_UF_SHUT_THRESHOLD        ' 198
        ID_UF_WARN_EN               ' 199
        ID_UF_WARN_THRESHOLD        ' 200
        ID_OF_SHUT_EN               ' 201
        ID_OF_SHUT_THRESHOLD        ' 202
        ID_OF_WARN_EN               ' 203
        ID_OF_WARN_THRESHOLD        ' 204
        ID_CM_CR_PRIM               ' 205
        ID_CM_OC_ACTION             ' 206
        ID_CM_OC_THRESHOLD          ' 207
        ID_CM_OC_DELAY              ' 208
        ID_CM_CT_CORRECTION         ' 209
        ID_LM_RATING                ' 210
        ID_LM_ACTION                ' 211
        ID_LM_THRESHOLD             ' 212
        ID_LM_DELAY                 ' 213
        ID_LM_UNBALANCE_ACTION      ' 214
        ID_LM_UNBALANCE_TH          ' 215
        ID_LM_UNBALANCE_DELAY       ' 216
        ID_LM_EXT_OVLD_TRIP_EN      ' 217
        ID_LM_EXT_OVLD_TRIP_THRESH  ' 218
        '*******************************
        ID_MAINS_MON_ON             ' 219
        ID_MAINS_SYSTEM             ' 220
        ID_MAINS_PHASE_ROT_EN       ' 221
        ID_MAINS_PHASE_ROT_ACTION   ' 222
        ''' <summary>
        ''' The mains checks use triples of enable, trip threshold and return threshold. UV starts
        ''' at 223, and each later check starts 3 higher, so OV is 226, UF is 229 and OF is 232,
        ''' ending the block at 234.
        ''' </summary>
        ID_MAINS_UV_EN              ' 223
        ID_MAINS_UV_TRIP_THRESH     ' 224
        ID_MAINS_UV_RETURN_THRESH   ' 225
        ID_MAINS_OV_EN              ' 226
        ID_MAINS_OV_TRIP_THRESH     ' 227
        ID_MAINS_OV_RETURN_THRESH   ' 228
        ID_MAINS_UF_EN              ' 229
        ID_MAINS_UF_TRIP_THRESH     ' 230
        ID_MAINS_UF_RETURN_THRESH   ' 231
        ID_MAINS_OF_EN              ' 232
        ID_MAINS_OF_TRIP_THRESH     ' 233
        ID_MAINS_OF_RETURN_THRESH   ' 234
        '*******************************
        ID_START_ATTEMPTS           ' 235
        ''' <summary>
        ''' The start-up block runs from 235 to 247 and is followed by two short blocks, 248 to 250
        ''' and 251 to 253.
        ''' </summary>
        ID_START_USE_LOP            ' 236
        ID_START_LOP_THRESHOLD      ' 237
        ID_MON_LLOP_BEFORE_CRANK    ' 238
        ID_MON_LOP_BEFORE_CRANK     ' 239
        ID_START_USE_LLOP           ' 240
        ID_START_LLOP_DELAY         ' 241
        ID_START_DISCONN_FREQ       ' 242
        ID_START_DISCONN_RPM        ' 243
        ID_START_USE_CA_VOLT        ' 244
        ID_START_CA_THRESHOLD       ' 245
        ID_USE_MPU                  ' 246
        ID_MPU_TEETH                ' 247
        '*******************************
        ID_US_EN                    ' 248
        ID_US_THRESHOLD             ' 249
        ID_US_DELAY                 ' 250
        '*******************************
        ID_OS_L1_THRESHOLD          ' 251
        ID_OS_L1_DELAY              ' 252
        ID_OS_L2_THRESHOLD          ' 253
        '*******************************
        ID_LOW_VBAT_ACTION          ' 254
        ''' <summary>
        ''' The battery, charge and temperature members fill 254 to 265.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD       ' 255
        ID_LOW_VBAT_DELAY           ' 256
        ID_HIGH_VBAT_ACTION         ' 257
        ID_HIGH_VBAT_THRESHOLD      ' 258
        ID_HIGH_VBAT_DELAY          ' 259
        ID_CA_ACTION                ' 260
        ID_CA_THRESHOLD             ' 261
        ID_CA_DELAY                 ' 262
        ID_PH_TIMER                 ' 263
        ID_PH_TEMP_EN               ' 264
        ID_PH_TEMP_VALUE            ' 265

        '*******************************
        ID_FILT_MAINT_ACTION        ' 266
        ID_FILT_MAINT_THRESHOLD     ' 267
        '*******************************
        ID_FILT_MAINT_THRESHOLD_DAY
        ''' <summary>
        ''' These three members carry no numeric comment, but by position they are 268, 269 and 270,
        ''' following the threshold at 267. That is why the next block's annotations begin at 271.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR
        '*******************************
        ID_EGOV_ACT_APPLICATION                                  ' 1    ' 271
        ''' <summary>
        ''' Each governor member carries two annotations: its one-based position within the governor
        ''' run, then its enum value. The enum value is always 270 plus that position, so position 2
        ''' is 272.
        ''' </summary>
        ID_EGOV_ACT_SPEED                                        ' 2    ' 272
        '*******************************
        ID_EGOV_DIR                                              ' 3    ' 273
        '*******************************
        ID_EGOV_CRANK_BOOST                                      ' 4    ' 274
        ''' <summary>
        ''' The crank boost through ramp-up members are positions 4 to 8, which gives enum values
        ''' 274 to 278.
        ''' </summary>
        ID_EGOV_INIT_LOW_SPEED_DELAY                             ' 5    ' 275
        ID_EGOV_INIT_LOW_SPEED                                   ' 6    ' 276
        ID_EGOV_RPM_PID_ON                                       ' 7    ' 277
        ID_EGOV_RAMP_UP_TIME                                     ' 8    ' 278
        '*******************************
        ID_EGOV_SET_POINT_SELECTION                              ' 9    ' 279
        ''' <summary>
        ''' The generator set-point group runs from position 9 to 18, which gives values 279 to 288.
        ''' Its last eight members (set speed, Kp, Ki, Kd, dither, gain schedule, loading factor,
        ''' unloading factor) recur in the same order in the engine group.
        ''' </summary>
        ID_EGOV_PERCENT_DROOP                                    ' 10   ' 280
        ID_EGOV_GEN_SET_SPEED                                    ' 11   ' 281
        ID_EGOV_GEN_KP                                           ' 12   ' 282
        ID_EGOV_GEN_KI                                           ' 13   ' 283
        ID_EGOV_GEN_KD                                           ' 14   ' 284
        ID_EGOV_GEN_DITHER                                       ' 15   ' 285
        ID_EGOV_GEN_GAIN_SCHEDULE                                ' 16   ' 286
        ID_EGOV_GEN_LOADING_FAC                                  ' 17   ' 287
        ID_EGOV_GEN_UNLOADING_FAC                                ' 18   ' 288
        '*******************************
        ID_EGOV_ENG_SET_SPEED                                    ' 19   ' 289
        ''' <summary>
        ''' Each engine member is its generator counterpart plus 8 in value. For example, the
        ''' generator Kp is 282 and the engine Kp is 282 + 8 = 290.
        ''' </summary>
        ID_EGOV_ENG_KP                                           ' 20   ' 290
        ID_EGOV_ENG_KI                                           ' 21   ' 291
        ID_EGOV_ENG_KD                                           ' 22   ' 292
        ID_EGOV_ENG_DITHER                                       ' 23   ' 293
        ID_EGOV_ENG_GAIN_SCHEDULE                                ' 24   ' 294
        ID_EGOV_ENG_LOADING_FAC                                  ' 25   ' 295
        ''' <summary>
        ''' This member is 296. ID_EGOV_RUNNING_STEPS follows at 297 and ID_CALIB_PARAM_LAST at 298.
        ''' Any member added before ID_CALIB_PARAM_LAST raises its value by one, so it keeps
        ''' equalling the count of members above it.
        ''' </summary>
        ID_EGOV_ENG_UNLOADING_FAC                                ' 26   ' 296
        '*******************************
        ID_EGOV_RUNNING_STEPS                                    ' 27   ' 297
        '*******************************
        ID_CALIB_PARAM_LAST
    End Enum

End Module
