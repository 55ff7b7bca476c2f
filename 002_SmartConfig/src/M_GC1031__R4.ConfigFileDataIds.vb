Partial Module M_GC1031__R4

    ''' <summary>
    ''' Each value is the position of one setting in this controller's configuration file, numbered
    ''' 0 to 318 with no gaps. Every member has an explicit number, so moving a line changes no
    ''' value. Renumbering, or inserting a member in the middle, shifts the position of every later
    ''' setting. A member given a number that is already used still compiles, and both names then
    ''' address the same position.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_GC1031_R4

        ''' <summary>
        ''' Position 0 is the first entry. The profile name comes before every other setting.
        ''' </summary>
        ID_PROFILE_NAME         = 0
        ''' <summary>
        ''' Positions 1 to 14 are single general settings in a fixed order. Swapping the numbers of
        ''' two members swaps the positions their names address, and the compiler does not report
        ''' it.
        ''' </summary>
        ID_POWER_ON_MODE        = 1
        ID_POWER_ON_LAMP_TEST   = 2
        ID_DEEP_SLEEP_ENABLE    = 3
        ID_LOAD_HISTOGRAM_ENABLE = 4
        ID_WARNING_AUTOCLEAR_LATCH = 5
        ID_LANGUAGE                = 6
        ID_CONTRAST                = 7
        ID_POWER_SAVE_MODE         = 8
        ID_COMM_MODE               = 9
        ID_MODBUS_SLAVE_ID         = 10
        ID_MODBUS_BAUDRATE         = 11
        ID_MODBUS_PARITYBIT        = 12
        ID_EXERCISE_OPTION         = 13
        ID_STD_CYCLE               = 14
        ''' <summary>
        ''' Digital inputs A to E each take six consecutive positions in the same field order:
        ''' source, name, polarity, action, activation, delay. With A counted as 0, block k starts
        ''' at 25 + 6 × k. Input D therefore starts at 43 and its delay is at 48.
        ''' </summary>
        ID_EVENT_OCCR              = 15
        ID_EVENT_DAY               = 16
        ID_START_TIME              = 17
        ''' <summary>
        ''' One setting at 18 is followed by two events of three positions each: month, day, start
        ''' time. Event m starts at 19 + 3 × (m − 1), so event 2 starts at 22 and its start time is
        ''' at 24.
        ''' </summary>
        ID_45MIN_BURN_OFF           = 18
        ID_45MIN_EVENT1_MONTH       = 19
        ID_45MIN_EVENT1_DAY         = 20
        ID_45MIN_EVENT1_START_TIME  = 21
        ID_45MIN_EVENT2_MONTH       = 22
        ID_45MIN_EVENT2_DAY         = 23
        ID_45MIN_EVENT2_START_TIME  = 24
        ''' <summary>
        ''' Input A's block covers 25 to 30, and the five evenly spaced blocks A to E end at 25 + 6
        ''' × 5 − 1 = 54.
        ''' </summary>
        ID_DIG_IN_A_SOURCE          = 25
        ID_DIG_IN_A_NAME            = 26
        ID_DIG_IN_A_POLARITY        = 27
        ID_DIG_IN_A_ACTION          = 28
        ID_DIG_IN_A_ACTIVATION      = 29
        ID_DIG_IN_A_DELAY           = 30
        ID_DIG_IN_B_SOURCE          = 31
        ID_DIG_IN_B_NAME            = 32
        ID_DIG_IN_B_POLARITY        = 33
        ID_DIG_IN_B_ACTION          = 34
        ID_DIG_IN_B_ACTIVATION      = 35
        ID_DIG_IN_B_DELAY           = 36
        ID_DIG_IN_C_SOURCE          = 37
        ID_DIG_IN_C_NAME            = 38
        ID_DIG_IN_C_POLARITY        = 39
        ID_DIG_IN_C_ACTION          = 40
        ID_DIG_IN_C_ACTIVATION      = 41
        ID_DIG_IN_C_DELAY           = 42
        ID_DIG_IN_D_SOURCE          = 43
        ID_DIG_IN_D_NAME            = 44
        ID_DIG_IN_D_POLARITY        = 45
        ID_DIG_IN_D_ACTION          = 46
        ID_DIG_IN_D_ACTIVATION      = 47
        ID_DIG_IN_D_DELAY           = 48
        ''' <summary>
        ''' Input E, at 49 = 25 + 6 × 4, is the last block with the plain six-field layout. The next
        ''' position, 55, starts a different pattern.
        ''' </summary>
        ID_DIG_IN_E_SOURCE          = 49
        ID_DIG_IN_E_NAME            = 50
        ID_DIG_IN_E_POLARITY        = 51
        ID_DIG_IN_E_ACTION          = 52
        ID_DIG_IN_E_ACTIVATION      = 53
        ID_DIG_IN_E_DELAY           = 54
        ''' <summary>
        ''' Input G breaks the six-field pattern. An analog sensor setting comes first at 55, and
        ''' the six digital fields follow at 56 to 61 in the A to E order. G's source is therefore
        ''' at 56, not at 55.
        ''' </summary>
        ID_AN_IN_G_SENSOR           = 55
        ID_DIG_IN_G_SOURCE          = 56
        ID_DIG_IN_G_NAME            = 57
        ID_DIG_IN_G_POLARITY        = 58
        ID_DIG_IN_G_ACTION          = 59
        ID_DIG_IN_G_ACTIVATION      = 60
        ID_DIG_IN_G_DELAY           = 61
        ''' <summary>
        ''' Position 62 is one setting between G's delay at 61 and the start of table 2 at 63.
        ''' </summary>
        ID_HWT_OC_EN                = 62
        ''' <summary>
        ''' A custom sensor table takes 20 positions as ten interleaved pairs, not ten R values
        ''' followed by ten V values. Pair n starts at the table's first position + 2 × (n − 1).
        ''' Here R4 is 63 + 6 = 69 and V4 is 70.
        ''' </summary>
        ID_CUST_SENS_2_R1           = 63
        ID_CUST_SENS_2_V1           = 64
        ID_CUST_SENS_2_R2           = 65
        ID_CUST_SENS_2_V2           = 66
        ID_CUST_SENS_2_R3           = 67
        ID_CUST_SENS_2_V3           = 68
        ID_CUST_SENS_2_R4           = 69
        ID_CUST_SENS_2_V4           = 70
        ID_CUST_SENS_2_R5           = 71
        ID_CUST_SENS_2_V5           = 72
        ID_CUST_SENS_2_R6           = 73
        ID_CUST_SENS_2_V6           = 74
        ID_CUST_SENS_2_R7           = 75
        ID_CUST_SENS_2_V7           = 76
        ID_CUST_SENS_2_R8           = 77
        ID_CUST_SENS_2_V8           = 78
        ID_CUST_SENS_2_R9           = 79
        ID_CUST_SENS_2_V9           = 80
        ID_CUST_SENS_2_R10          = 81
        ''' <summary>
        ''' Table 2 ends with V10 at 63 + 2 × 9 + 1 = 82, immediately before input H's analog
        ''' sensor.
        ''' </summary>
        ID_CUST_SENS_2_V10          = 82
        ''' <summary>
        ''' Input H repeats G's layout: analog sensor at 83, then the six digital fields at 84 to 89
        ''' in the same order. H's delay is at 89.
        ''' </summary>
        ID_AN_IN_H_SENSOR           = 83
        ID_DIG_IN_H_SOURCE          = 84
        ID_DIG_IN_H_NAME            = 85
        ID_DIG_IN_H_POLARITY        = 86
        ID_DIG_IN_H_ACTION          = 87
        ID_DIG_IN_H_ACTIVATION      = 88
        ID_DIG_IN_H_DELAY           = 89
        ''' <summary>
        ''' Positions 90 to 98 are nine single settings between input H's fields and table 3. Fuel
        ''' tank capacity at 94 sits between the notification threshold and the theft alarm.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN          = 90
        ID_LFL_SHUTDOWN_THRESHOLD   = 91
        ID_LFL_NOTIFICATION_EN      = 92
        ID_LFL_NOTIFICATION_THRESHOLD =93
        ID_LFL_FUEL_TANK_CAPACITY   = 94
        ID_FUEL_THEFT_ALARM_EN      = 95
        ID_FUEL_THEFT_THRESHOLD     = 96
        ID_LFL_OC_EN                = 97
        ID_FUEL_SENS_REFERENCE      = 98
        ''' <summary>
        ''' Table 3 uses the same R/V interleaving as table 2 and covers 99 to 118. Pair n starts at
        ''' 99 + 2 × (n − 1), so pair 10 is at 117 and 118.
        ''' </summary>
        ID_CUST_SENS_3_R1           = 99
        ID_CUST_SENS_3_V1           = 100
        ID_CUST_SENS_3_R2           = 101
        ID_CUST_SENS_3_V2           = 102
        ID_CUST_SENS_3_R3           = 103
        ID_CUST_SENS_3_V3           = 104
        ID_CUST_SENS_3_R4           = 105
        ID_CUST_SENS_3_V4           = 106
        ID_CUST_SENS_3_R5           = 107
        ID_CUST_SENS_3_V5           = 108
        ID_CUST_SENS_3_R6           = 109
        ID_CUST_SENS_3_V6           = 110
        ID_CUST_SENS_3_R7           = 111
        ID_CUST_SENS_3_V7           = 112
        ID_CUST_SENS_3_R8           = 113
        ID_CUST_SENS_3_V8           = 114
        ID_CUST_SENS_3_R9           = 115
        ID_CUST_SENS_3_V9           = 116
        ID_CUST_SENS_3_R10          = 117
        ID_CUST_SENS_3_V10          = 118
        ''' <summary>
        ''' Input F's block ends at 140, after its analog sensor, digital fields, oil pressure
        ''' settings and table 4.
        ''' </summary>
        ID_AN_IN_F_SENSOR           = 119
        ''' <summary>
        ''' Input F's digital fields follow its analog sensor at 119 and take 120 to 125, in the
        ''' same field order as inputs A to E.
        ''' </summary>
        ID_DIG_IN_F_SOURCE          = 120
        ID_DIG_IN_F_NAME            = 121
        ID_DIG_IN_F_POLARITY        = 122
        ID_DIG_IN_F_ACTION          = 123
        ID_DIG_IN_F_ACTIVATION      = 124
        ID_DIG_IN_F_DELAY           = 125
        ID_LOP_SHUTDOWN_EN          = 126
        ID_LOP_SHUTDOWN_THRESHOLD   = 127
        ID_LOP_WARNING_EN           = 128
        ID_LOP_WARNING_THRESHOLD    = 129
        ID_LOP_OC_EN                = 130
        ''' <summary>
        ''' Table 4 covers 131 to 150 in R/V pairs, so V10 is at 131 + 19 = 150.
        ''' </summary>
        ID_CUST_SENS_4_R1           = 131
        ID_CUST_SENS_4_V1           = 132
        ID_CUST_SENS_4_R2           = 133
        ID_CUST_SENS_4_V2           = 134
        ID_CUST_SENS_4_R3           = 135
        ID_CUST_SENS_4_V3           = 136
        ID_CUST_SENS_4_R4           = 137
        ID_CUST_SENS_4_V4           = 138
        ID_CUST_SENS_4_R5           = 139
        ID_CUST_SENS_4_V5           = 140
        ID_CUST_SENS_4_R6           = 141
        ID_CUST_SENS_4_V6           = 142
        ID_CUST_SENS_4_R7           = 143
        ID_CUST_SENS_4_V7           = 144
        ID_CUST_SENS_4_R8           = 145
        ID_CUST_SENS_4_V8           = 146
        ID_CUST_SENS_4_R9           = 147
        ID_CUST_SENS_4_V9           = 148
        ID_CUST_SENS_4_R10          = 149
        ID_CUST_SENS_4_V10          = 150
        ID_AN_IN_I_SENSOR           = 151
        ID_DIG_IN_I_SOURCE          = 152
        ID_DIG_IN_I_NAME            = 153
        ID_DIG_IN_I_POLARITY        = 154
        ID_DIG_IN_I_ACTION          = 155
        ID_DIG_IN_I_ACTIVATION      = 156
        ID_DIG_IN_I_DELAY           = 157
        ID_LOP_I_SHUTDOWN_EN        = 158
        ID_LOP_I_SHUTDOWN_THRESHOLD = 159
        ID_LOP_I_WARNING_EN         = 160
        ID_LOP_I_WARNING_THRESHOLD  = 161
        ID_LOP_I_OC_EN              = 162
        ''' <summary>
        ''' Table 1 stores I/O pairs rather than R/V pairs, with the same interleaving. Pair n
        ''' starts at 163 + 2 × (n − 1), so I5 is at 171 and O5 is at 172.
        ''' </summary>
        ID_CUST_SENS_1_I1           = 163
        ID_CUST_SENS_1_O1           = 164
        ID_CUST_SENS_1_I2           = 165
        ID_CUST_SENS_1_O2           = 166
        ID_CUST_SENS_1_I3           = 167
        ID_CUST_SENS_1_O3           = 168
        ID_CUST_SENS_1_I4           = 169
        ID_CUST_SENS_1_O4           = 170
        ID_CUST_SENS_1_I5           = 171
        ID_CUST_SENS_1_O5           = 172
        ''' <summary>
        ''' Each of the six digital outputs takes two positions, source then polarity. Output F
        ''' therefore starts at 183 + 2 × 5 = 193.
        ''' </summary>
        ID_CUST_SENS_1_I6           = 173
        ID_CUST_SENS_1_O6           = 174
        ID_CUST_SENS_1_I7           = 175
        ID_CUST_SENS_1_O7           = 176
        ID_CUST_SENS_1_I8           = 177
        ID_CUST_SENS_1_O8           = 178
        ID_CUST_SENS_1_I9           = 179
        ID_CUST_SENS_1_O9           = 180
        ID_CUST_SENS_1_I10          = 181
        ID_CUST_SENS_1_O10          = 182
        ''' <summary>
        ''' With output A counted as 0, output k has its source at 183 + 2 × k and its polarity one
        ''' position higher. For output C (k = 2) that gives 187 and 188.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE         = 183
        ID_DIG_OUT_A_POLARITY       = 184
        ID_DIG_OUT_B_SOURCE         = 185
        ID_DIG_OUT_B_POLARITY       = 186
        ID_DIG_OUT_C_SOURCE         = 187
        ID_DIG_OUT_C_POLARITY       = 188
        ID_DIG_OUT_D_SOURCE         = 189
        ID_DIG_OUT_D_POLARITY       = 190
        ID_DIG_OUT_E_SOURCE         = 191
        ID_DIG_OUT_E_POLARITY       = 192
        ID_DIG_OUT_F_SOURCE         = 193
        ID_DIG_OUT_F_POLARITY       = 194
        ''' <summary>
        ''' From here the settings are single values rather than repeated blocks, so each position
        ''' has to be checked on its own.
        ''' </summary>
        ID_TMR_OF_CRANKING          = 195
        ''' <summary>
        ''' Positions 195 to 212 form a run of 18 single values. The two count settings at 200 and
        ''' 201 sit inside the timer run, between the timers at 199 and 202, so not every position
        ''' in this range is a timer.
        ''' </summary>
        ID_TMR_OF_CRANK_REST        = 196
        ID_TMR_MANUAL_MODE_START    = 197
        ID_TMR_AUTO_MODE_START      = 198
        ID_TMR_OF_MON_ON            = 199
        ID_MON_COUNT_MAINS          = 200
        ID_MON_COUNT_DG             = 201
        ID_TMR_OF_WARMUP            = 202
        ID_TMR_OF_RETURN            = 203
        ID_TMR_OF_COOLING           = 204
        ID_TMR_OF_FAIL_TO_STOP      = 205
        ID_TMR_OF_STOP_HOLD         = 206
        ID_TMR_OF_TRANSFER          = 207
        ID_TMR_OF_POWER_SAVE        = 208
        ID_TMR_OF_PAGE              = 209
        ID_TMR_OF_DEEP_SLEEP        = 210
        ID_TMR_OF_AUDIBLE_ALARM     = 211
        ID_TMR_OF_AUTO_EXIT         = 212
        ''' <summary>
        ''' Five alternator settings take 213 to 217, followed by the phase rotation pair at 218 and
        ''' 219.
        ''' </summary>
        ID_ALT_TYPE                 = 213
        ID_ALT_POLES                = 214
        ID_ALT_SYS                  = 215
        ID_ALT_LOADING_VOLT         = 216
        ID_ALT_LOADING_FREQ         = 217
        ID_PHASE_REVERSE_ENABLE     = 218
        ID_DG_PHASE_ROT_ACTION      = 219
        ID_AUTO_LOAD_TRANSFER       = 220
        ID_GENSET_NOMINAL_VOLTAGE   = 221
        ID_GENSET_NOMINAL_FREQUENCY = 222
        ''' <summary>
        ''' Generator voltage and frequency protections form four groups of four positions: shutdown
        ''' enable, shutdown threshold, warning enable, warning threshold. Group g, counting
        ''' under-voltage as 0, starts at 223 + 4 × g. Over-frequency (g = 3) therefore starts at
        ''' 235, and its warning threshold is at 238.
        ''' </summary>
        ID_UV_SHUT_EN               = 223
        ID_UV_SHUT_THRESHOLD        = 224
        ID_UV_WARN_EN               = 225
        ID_UV_WARN_THRESHOLD        = 226
        ID_OV_SHUT_EN               = 227
        ID_OV_SHUT_THRESHOLD        = 228
        ID_OV_WARN_EN               = 229
        ID_OV_WARN_THRESHOLD        = 230
        ID_UF_SHUT_EN               = 231
        ID_UF_SHUT_THRESHOLD        = 232
        ID_UF_WARN_EN               = 233
        ID_UF_WARN_THRESHOLD        = 234
        ID_OF_SHUT_EN               = 235
        ID_OF_SHUT_THRESHOLD        = 236
        ID_OF_WARN_EN               = 237
        ID_OF_WARN_THRESHOLD        = 238
        ''' <summary>
        ''' Positions 239 to 243 are current settings, and 244 to 252 are load settings. Load has
        ''' two action, threshold, delay triples: 245 to 247 for overload and 248 to 250 for
        ''' unbalance.
        ''' </summary>
        ID_CM_CR_PRIM               = 239
        ID_CM_OC_ACTION             = 240
        ID_CM_OC_THRESHOLD          = 241
        ID_CM_OC_DELAY              = 242
        ID_CT_LOCATION              = 243
        ID_LM_RATING                = 244
        ID_LM_ACTION                = 245
        ID_LM_THRESHOLD             = 246
        ID_LM_DELAY                 = 247
        ID_LM_UNBALANCE_ACTION      = 248
        ID_LM_UNBALANCE_TH          = 249
        ID_LM_UNBALANCE_DELAY       = 250
        ID_LM_EXT_OVLD_TRIP_EN      = 251
        ID_LM_EXT_OVLD_TRIP_THRESH  = 252
        ID_MAINS_MON_ON             = 253
        ID_MAINS_SYSTEM             = 254
        ID_MAINS_PHASE_REVERSE_ENABLE = 255
        ID_MAINS_PHASE_ROT_ACTION   = 256
        ''' <summary>
        ''' Mains protections form four groups of three positions: enable, trip threshold, return
        ''' threshold. Group g starts at 257 + 3 × g. Under-frequency (g = 2) is therefore at 263 to
        ''' 265, and over-frequency is at 266 to 268.
        ''' </summary>
        ID_MAINS_UV_EN              = 257
        ID_MAINS_UV_TRIP_THRESH     = 258
        ID_MAINS_UV_RETURN_THRESH   = 259
        ID_MAINS_OV_EN              = 260
        ID_MAINS_OV_TRIP_THRESH     = 261
        ID_MAINS_OV_RETURN_THRESH   = 262
        ID_MAINS_UF_EN              = 263
        ID_MAINS_UF_TRIP_THRESH     = 264
        ID_MAINS_UF_RETURN_THRESH   = 265
        ID_MAINS_OF_EN              = 266
        ID_MAINS_OF_TRIP_THRESH     = 267
        ID_MAINS_OF_RETURN_THRESH   = 268
        ''' <summary>
        ''' Among the start settings, the pairs with and without an extra L are not in matching
        ''' order. The use flags are at 270 and 274, but the before-crank monitors put the
        ''' L-prefixed one first, at 272, and the other at 273.
        ''' </summary>
        ID_START_ATTEMPTS           = 269
        ID_START_USE_LOP            = 270
        ID_START_LOP_THRESHOLD      = 271
        ID_MON_LLOP_BEFORE_CRANK    = 272
        ID_MON_LOP_BEFORE_CRANK     = 273
        ID_START_USE_LLOP           = 274
        ID_START_LLOP_DELAY         = 275
        ID_START_DISCONN_FREQ       = 276
        ID_START_DISCONN_RPM        = 277
        ''' <summary>
        ''' Two settings at 278 and 279 sit between the start disconnect values and the speed
        ''' checks.
        ''' </summary>
        ID_USE_MPU                  = 278
        ID_MPU_TEETH                = 279
        ID_US_EN                    = 280
        ID_US_THRESHOLD             = 281
        ID_US_DELAY                 = 282
        ''' <summary>
        ''' Positions 280 to 282 are an enable, threshold, delay triple. Level 1 at 283 and 284 has
        ''' a threshold and a delay, but level 2 has only a threshold, at 285.
        ''' </summary>
        ID_OS_L1_THRESHOLD          = 283
        ''' <summary>
        ''' The filter maintenance date is stored as three separate positions, day, month and year.
        ''' They follow the threshold at 293.
        ''' </summary>
        ID_OS_L1_DELAY              = 284
        ID_OS_L2_THRESHOLD          = 285
        ''' <summary>
        ''' Battery voltage checks use two action, threshold, delay triples: low at 286 to 288, and
        ''' high at 289 to 291. Each high field is its low counterpart + 3.
        ''' </summary>
        ID_LOW_VBAT_ACTION          = 286
        ID_LOW_VBAT_THRESHOLD       = 287
        ID_LOW_VBAT_DELAY           = 288
        ID_HIGH_VBAT_ACTION         = 289
        ID_HIGH_VBAT_THRESHOLD      = 290
        ID_HIGH_VBAT_DELAY          = 291
        ID_FILT_MAINT_ACTION        = 292
        ID_FILT_MAINT_THRESHOLD     = 293
        ID_FILT_MAINT_THRESHOLD_DAY   = 294
        ID_FILT_MAINT_THRESHOLD_MONTH = 295
        ID_FILT_MAINT_THRESHOLD_YEAR  = 296
        ''' <summary>
        ''' Governor settings take the twenty positions 297 to 316. The PID gains sit together at
        ''' 309, 310 and 311 in KP, KI, KD order.
        ''' </summary>
        ID_EGOV_ACT_APPLICATION     = 297
        ID_EGOV_ACT_SPEED           = 298
        ID_EGOV_DIR                 = 299
        ID_EGOV_CRANK_BOOST         = 300
        ID_EGOV_INIT_LOW_SPEED_DELAY = 301
        ID_EGOV_INIT_LOW_SPEED      = 302
        ID_EGOV_RPM_PID_ON          = 303
        ID_EGOV_RAMP_UP_TIME        = 304
        ID_EGOV_PID_ON_TIME         = 305
        ID_EGOV_SET_POINT_SELECTION = 306
        ID_EGOV_PERCENT_DROOP       = 307
        ID_EGOV_GEN_SET_SPEED       = 308
        ID_EGOV_GEN_KP              = 309
        ID_EGOV_GEN_KI              = 310
        ID_EGOV_GEN_KD              = 311
        ID_EGOV_GEN_DITHER          = 312
        ID_EGOV_GEN_GAIN_SCHEDULE   = 313
        ID_EGOV_GEN_LOADING_FAC     = 314
        ID_EGOV_GEN_UNLOADING_FAC   = 315
        ID_EGOV_RUNNING_STEPS       = 316
        ''' <summary>
        ''' The last two positions still count in the numbering. The highest value is 318, so an
        ''' array indexed by these IDs needs 319 entries, and removing either member changes that
        ''' count.
        ''' </summary>
        ID_DUMMY1 = 317
        ''' <summary>
        ''' No member follows this one, so 318 is the highest value in the enum.
        ''' </summary>
        ID_DUMMY2 =318
    End Enum

End Module
