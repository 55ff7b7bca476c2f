' Gives each configuration data item a fixed, explicit integer so code can refer to an item by
' name rather than by a raw number. The 407 members run from 0 to 406 with no gaps and no repeats.
' They form runs in this order: general and profile settings, digital inputs, analog channels with
' their thresholds and ten-point tables, digital outputs, timers, alternator and load settings,
' mains limits, start and speed settings, battery values, and maintenance. Inside most runs the
' members follow a fixed stride, so one value can be derived from another, but the stride and run
' length change between runs.
Partial Module M_GC2112__R40

    ''' <summary>
    ''' No underlying type is given, so it is Integer. Every value is written out, so inserting a
    ''' member never shifts the others. The compiler silently accepts a reused number, though,
    ''' leaving two names with one value, so check the neighbours before adding one.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_GC2112_R40
        ''' <summary>
        ''' Zero is also the default of an unassigned variable of this enum type, so such a variable
        ''' reads as this member.
        ''' </summary>
        ID_ACTIVE_PROFILE = 0
        ID_PROFILE_NAME = 1
        ID_POWER_ON_MODE = 2
        ID_POWER_ON_LAMP_TEST = 3
        ID_CONTRAST = 4
        ID_POWER_SAVE_MODE = 5
        ID_COMM_MODE = 6
        ID_MODBUS_SLAVE_ID = 7
        ID_MODBUS_BAUDRATE = 8
        ID_MODBUS_PARITYBIT = 9
        ID_BTS_FUEL_SAVER_EN = 10
        ID_BTS_VOLT_THRESH = 11
        ID_TMR_BTS_MON_ON = 12
        ID_TMR_BTS_BATT_CHARG = 13
        ID_CYCLIC_TIMER_EN = 14
        ''' <summary>
        ''' Each digital input takes six consecutive values in the order source, name, polarity,
        ''' action, activation, delay, so its delay is its source plus 5; for input C, 32 + 5 = 37.
        ''' </summary>
        ID_CYCLIC_DG_OFF_TIME = 15
        ID_CYCLIC_DG_ON_TIME = 16
        ID_NIGHT_MODE = 17
        ID_NIGHT_MODE_START_TIME = 18
        ID_NIGHT_MODE_OFF_DURATION = 19
        ID_DIG_IN_A_SOURCE = 20
        ID_DIG_IN_A_NAME = 21
        ID_DIG_IN_A_POLARITY = 22
        ID_DIG_IN_A_ACTION = 23
        ID_DIG_IN_A_ACTIVATION = 24
        ID_DIG_IN_A_DELAY = 25
        ID_DIG_IN_B_SOURCE = 26
        ID_DIG_IN_B_NAME = 27
        ID_DIG_IN_B_POLARITY = 28
        ID_DIG_IN_B_ACTION = 29
        ID_DIG_IN_B_ACTIVATION = 30
        ID_DIG_IN_B_DELAY = 31
        ID_DIG_IN_C_SOURCE = 32
        ID_DIG_IN_C_NAME = 33
        ID_DIG_IN_C_POLARITY = 34
        ID_DIG_IN_C_ACTION = 35
        ID_DIG_IN_C_ACTIVATION = 36
        ID_DIG_IN_C_DELAY = 37
        ID_DIG_IN_D_SOURCE = 38
        ID_DIG_IN_D_NAME = 39
        ID_DIG_IN_D_POLARITY = 40
        ID_DIG_IN_D_ACTION = 41
        ID_DIG_IN_D_ACTIVATION = 42
        ID_DIG_IN_D_DELAY = 43
        ID_DIG_IN_E_SOURCE = 44
        ID_DIG_IN_E_NAME = 45
        ID_DIG_IN_E_POLARITY = 46
        ID_DIG_IN_E_ACTION = 47
        ID_DIG_IN_E_ACTIVATION = 48
        ID_DIG_IN_E_DELAY = 49
        ID_DIG_IN_F_SOURCE = 50
        ID_DIG_IN_F_NAME = 51
        ID_DIG_IN_F_POLARITY = 52
        ID_DIG_IN_F_ACTION = 53
        ID_DIG_IN_F_ACTIVATION = 54
        ID_DIG_IN_F_DELAY = 55
        ID_DIG_IN_G_SOURCE = 56
        ID_DIG_IN_G_NAME = 57
        ID_DIG_IN_G_POLARITY = 58
        ID_DIG_IN_G_ACTION = 59
        ID_DIG_IN_G_ACTIVATION = 60
        ID_DIG_IN_G_DELAY = 61
        ID_DIG_IN_H_SOURCE = 62
        ID_DIG_IN_H_NAME = 63
        ID_DIG_IN_H_POLARITY = 64
        ID_DIG_IN_H_ACTION = 65
        ID_DIG_IN_H_ACTIVATION = 66
        ID_DIG_IN_H_DELAY = 67
        ID_DIG_IN_I_SOURCE = 68
        ID_DIG_IN_I_NAME = 69
        ID_DIG_IN_I_POLARITY = 70
        ID_DIG_IN_I_ACTION = 71
        ID_DIG_IN_I_ACTIVATION = 72
        ID_DIG_IN_I_DELAY = 73
        ID_AN_LOP_RES_SENS = 74
        ID_DIG_IN_J_SOURCE = 75
        ''' <summary>
        ''' Enable and threshold come in pairs with the enable first, so each threshold is its
        ''' enable plus 1 (81 to 82, 83 to 84).
        ''' </summary>
        ID_DIG_IN_J_NAME = 76
        ID_DIG_IN_J_POLARITY = 77
        ID_DIG_IN_J_ACTION = 78
        ID_DIG_IN_J_ACTIVATION = 79
        ID_DIG_IN_J_DELAY = 80
        ''' <summary>
        ''' Each ten-point table is twenty values of alternating pairs: point n of a table based at
        ''' b uses b + 2(n − 1) and the V member one above. Here b = 86, so point 10 is 104 and 105.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_EN = 81
        ID_LOP_RES_SHUTDOWN_THRESHOLD = 82
        ID_LOP_RES_WARNING_EN = 83
        ID_LOP_RES_WARNING_THRESHOLD = 84
        ID_LOP_RES_OC_EN = 85
        ID_CUST_SENS_4_R1 = 86
        ID_CUST_SENS_4_V1 = 87
        ID_CUST_SENS_4_R2 = 88
        ID_CUST_SENS_4_V2 = 89
        ID_CUST_SENS_4_R3 = 90
        ID_CUST_SENS_4_V3 = 91
        ID_CUST_SENS_4_R4 = 92
        ID_CUST_SENS_4_V4 = 93
        ID_CUST_SENS_4_R5 = 94
        ID_CUST_SENS_4_V5 = 95
        ID_CUST_SENS_4_R6 = 96
        ID_CUST_SENS_4_V6 = 97
        ID_CUST_SENS_4_R7 = 98
        ID_CUST_SENS_4_V7 = 99
        ID_CUST_SENS_4_R8 = 100
        ''' <summary>
        ''' From 74 to 267 each analog channel repeats one layout: its sensor or selection value,
        ''' one digital input's six values, its own settings, then a twenty-value table. Fuel level
        ''' spans 106 to 141.
        ''' </summary>
        ID_CUST_SENS_4_V8 = 101
        ID_CUST_SENS_4_R9 = 102
        ID_CUST_SENS_4_V9 = 103
        ID_CUST_SENS_4_R10 = 104
        ID_CUST_SENS_4_V10 = 105
        ID_AN_FUEL_LVL_SENS = 106
        ID_DIG_IN_K_SOURCE = 107
        ID_DIG_IN_K_NAME = 108
        ID_DIG_IN_K_POLARITY = 109
        ID_DIG_IN_K_ACTION = 110
        ID_DIG_IN_K_ACTIVATION = 111
        ID_DIG_IN_K_DELAY = 112
        ID_LFL_SHUTDOWN_EN = 113
        ID_LFL_SHUTDOWN_THRESHOLD = 114
        ID_LFL_WARNING_EN = 115
        ID_LFL_WARNING_THRESHOLD = 116
        ''' <summary>
        ''' The table number falls as values rise (table 4 at 86, table 3 here, table 2 at 152), so
        ''' the number in a name does not give its position.
        ''' </summary>
        ID_GEN_TANK_SIZE = 117
        ID_FUEL_THEFT_ALARM_EN = 118
        ID_FUEL_THEFT_THRESHOLD = 119
        ID_FUEL_LITRS_PER_HOUR_THRESHOLD = 120
        ID_FUEL_DISPLAY_IN_LITRS_EN = 121
        ID_CUST_SENS_3_R1 = 122
        ID_CUST_SENS_3_V1 = 123
        ID_CUST_SENS_3_R2 = 124
        ID_CUST_SENS_3_V2 = 125
        ID_CUST_SENS_3_R3 = 126
        ID_CUST_SENS_3_V3 = 127
        ID_CUST_SENS_3_R4 = 128
        ID_CUST_SENS_3_V4 = 129
        ID_CUST_SENS_3_R5 = 130
        ID_CUST_SENS_3_V5 = 131
        ID_CUST_SENS_3_R6 = 132
        ID_CUST_SENS_3_V6 = 133
        ID_CUST_SENS_3_R7 = 134
        ID_CUST_SENS_3_V7 = 135
        ID_CUST_SENS_3_R8 = 136
        ''' <summary>
        ''' The count of settings between a channel's input and its table varies: five for 81 to 85,
        ''' nine for 113 to 121, three for 149 to 151. A table's base therefore cannot be found from
        ''' the channel's first value with one offset.
        ''' </summary>
        ID_CUST_SENS_3_V8 = 137
        ID_CUST_SENS_3_R9 = 138
        ID_CUST_SENS_3_V9 = 139
        ID_CUST_SENS_3_R10 = 140
        ID_CUST_SENS_3_V10 = 141
        ID_AN_ENG_TEMP_SENS = 142
        ID_DIG_IN_L_SOURCE = 143
        ID_DIG_IN_L_NAME = 144
        ID_DIG_IN_L_POLARITY = 145
        ID_DIG_IN_L_ACTION = 146
        ID_DIG_IN_L_ACTIVATION = 147
        ID_DIG_IN_L_DELAY = 148
        ID_ENG_TEMP_ACTION = 149
        ID_ENG_TEMP_THRESHOLD = 150
        ID_ENG_TEMP_OC_EN = 151
        ID_CUST_SENS_2_R1 = 152
        ID_CUST_SENS_2_V1 = 153
        ID_CUST_SENS_2_R2 = 154
        ID_CUST_SENS_2_V2 = 155
        ID_CUST_SENS_2_R3 = 156
        ID_CUST_SENS_2_V3 = 157
        ID_CUST_SENS_2_R4 = 158
        ID_CUST_SENS_2_V4 = 159
        ID_CUST_SENS_2_R5 = 160
        ID_CUST_SENS_2_V5 = 161
        ID_CUST_SENS_2_R6 = 162
        ID_CUST_SENS_2_V6 = 163
        ID_CUST_SENS_2_R7 = 164
        ID_CUST_SENS_2_V7 = 165
        ID_CUST_SENS_2_R8 = 166
        ID_CUST_SENS_2_V8 = 167
        ID_CUST_SENS_2_R9 = 168
        ID_CUST_SENS_2_V9 = 169
        ID_CUST_SENS_2_R10 = 170
        ID_CUST_SENS_2_V10 = 171
        ID_ANLG_S1_SELECTION = 172
        ID_DIG_IN_M_SOURCE = 173
        ID_DIG_IN_M_NAME = 174
        ID_DIG_IN_M_POLARITY = 175
        ID_DIG_IN_M_ACTION = 176
        ID_DIG_IN_M_ACTIVATION = 177
        ID_DIG_IN_M_DELAY = 178
        ID_ANLG_HIGH_SHELT_THRESH = 179
        ID_ANLG_LOW_SHELT_THRESH = 180
        ID_ANLG_SHELT_MON_DELAY = 181
        ID_ANLG_SHELT_RUN_TIME = 182
        ID_ANLG_SHELT_TEMP_OC_EN = 183
        ID_SENS_S1_R1 = 184
        ID_SENS_S1_V1 = 185
        ID_SENS_S1_R2 = 186
        ID_SENS_S1_V2 = 187
        ID_SENS_S1_R3 = 188
        ID_SENS_S1_V3 = 189
        ID_SENS_S1_R4 = 190
        ID_SENS_S1_V4 = 191
        ID_SENS_S1_R5 = 192
        ID_SENS_S1_V5 = 193
        ID_SENS_S1_R6 = 194
        ID_SENS_S1_V6 = 195
        ID_SENS_S1_R7 = 196
        ID_SENS_S1_V7 = 197
        ID_SENS_S1_R8 = 198
        ID_SENS_S1_V8 = 199
        ID_SENS_S1_R9 = 200
        ID_SENS_S1_V9 = 201
        ID_SENS_S1_R10 = 202
        ID_SENS_S1_V10 = 203
        ID_ANLG_S2_SELECTION = 204
        ID_DIG_IN_N_SOURCE = 205
        ID_DIG_IN_N_NAME = 206
        ID_DIG_IN_N_POLARITY = 207
        ID_DIG_IN_N_ACTION = 208
        ID_DIG_IN_N_ACTIVATION = 209
        ID_DIG_IN_N_DELAY = 210
        ID_ANLG_S2_ACTION = 211
        ID_ANLG_S2_THRESHOLD = 212
        ID_ANLG_S2_THRESHOLD_TYPE = 213
        ID_ANLG_S2_OC_EN = 214
        ID_ANA_S2_NAME = 215
        ID_SENS_S2_R1 = 216
        ID_SENS_S2_V1 = 217
        ID_SENS_S2_R2 = 218
        ID_SENS_S2_V2 = 219
        ID_SENS_S2_R3 = 220
        ID_SENS_S2_V3 = 221
        ID_SENS_S2_R4 = 222
        ID_SENS_S2_V4 = 223
        ID_SENS_S2_R5 = 224
        ID_SENS_S2_V5 = 225
        ID_SENS_S2_R6 = 226
        ID_SENS_S2_V6 = 227
        ID_SENS_S2_R7 = 228
        ID_SENS_S2_V7 = 229
        ID_SENS_S2_R8 = 230
        ID_SENS_S2_V8 = 231
        ID_SENS_S2_R9 = 232
        ID_SENS_S2_V9 = 233
        ID_SENS_S2_R10 = 234
        ID_SENS_S2_V10 = 235
        ID_ANLG_S3_SELECTION = 236
        ID_DIG_IN_O_SOURCE = 237
        ID_DIG_IN_O_NAME = 238
        ID_DIG_IN_O_POLARITY = 239
        ID_DIG_IN_O_ACTION = 240
        ID_DIG_IN_O_ACTIVATION = 241
        ID_DIG_IN_O_DELAY = 242
        ID_ANLG_S3_CURR_SHUTDOWN_EN = 243
        ID_ANLG_S3_CURR_SHUTDOWN_THRESHOLD = 244
        ID_ANLG_S3_CURR_WARNING_EN = 245
        ID_ANLG_S3_CURR_WARNING_THRESHOLD = 246
        ID_ANLG_S3_CURR_OC_EN = 247
        ID_SENS_S3_I1 = 248
        ID_SENS_S3_V1 = 249
        ID_SENS_S3_I2 = 250
        ID_SENS_S3_V2 = 251
        ID_SENS_S3_I3 = 252
        ID_SENS_S3_V3 = 253
        ID_SENS_S3_I4 = 254
        ID_SENS_S3_V4 = 255
        ID_SENS_S3_I5 = 256
        ID_SENS_S3_V5 = 257
        ID_SENS_S3_I6 = 258
        ID_SENS_S3_V6 = 259
        ID_SENS_S3_I7 = 260
        ID_SENS_S3_V7 = 261
        ID_SENS_S3_I8 = 262
        ''' <summary>
        ''' This channel's run is only its selection value and input P, 268 to 274; the digital
        ''' outputs follow directly.
        ''' </summary>
        ID_SENS_S3_V8 = 263
        ID_SENS_S3_I9 = 264
        ID_SENS_S3_V9 = 265
        ID_SENS_S3_I10 = 266
        ID_SENS_S3_V10 = 267
        ID_ANLG_S4_SELECTION = 268
        ID_DIG_IN_P_SOURCE = 269
        ''' <summary>
        ''' Each digital output takes two values, source then polarity, so output k (A = 0) has its
        ''' source at 275 + 2k. For G, k = 6 gives 287, with polarity at 288.
        ''' </summary>
        ID_DIG_IN_P_NAME = 270
        ID_DIG_IN_P_POLARITY = 271
        ID_DIG_IN_P_ACTION = 272
        ID_DIG_IN_P_ACTIVATION = 273
        ID_DIG_IN_P_DELAY = 274
        ID_DIG_OUT_A_SOURCE = 275
        ID_DIG_OUT_A_POLARITY = 276
        ID_DIG_OUT_B_SOURCE = 277
        ID_DIG_OUT_B_POLARITY = 278
        ID_DIG_OUT_C_SOURCE = 279
        ID_DIG_OUT_C_POLARITY = 280
        ID_DIG_OUT_D_SOURCE = 281
        ID_DIG_OUT_D_POLARITY = 282
        ID_DIG_OUT_E_SOURCE = 283
        ID_DIG_OUT_E_POLARITY = 284
        ID_DIG_OUT_F_SOURCE = 285
        ID_DIG_OUT_F_POLARITY = 286
        ID_DIG_OUT_G_SOURCE = 287
        ID_DIG_OUT_G_POLARITY = 288
        ID_TMR_OF_CRANKING = 289
        ID_TMR_OF_CRANK_REST = 290
        ID_TMR_MANUAL_MODE_START = 291
        ID_TMR_AUTO_MODE_START = 292
        ID_TMR_OF_MON_ON = 293
        ID_MON_COUNT_MAINS = 294
        ID_MON_COUNT_DG = 295
        ID_TMR_OF_WARM_UP = 296
        ID_TMR_OF_RETURN = 297
        ID_TMR_OF_COOLING = 298
        ID_TMR_OF_FAIL_TO_STOP = 299
        ID_TMR_OF_STOP_HOLD = 300
        ID_TMR_OF_TRANSFER = 301
        ID_TMR_OF_POWER_SAVE = 302
        ID_TMR_OF_PAGE = 303
        ID_TMR_OF_DEEP_SLEEP = 304
        ID_TMR_OF_AUDIBLE_ALARM = 305
        ID_TMR_OF_TEST_MODE = 306
        ID_ALT_TYPE = 307
        ID_ALT_POLES = 308
        ID_ALT_SYS = 309
        ID_ALT_LOADING_VOLT = 310
        ''' <summary>
        ''' UV, OV, UF and OF each use four members in the order shutdown enable, shutdown
        ''' threshold, warning enable, warning threshold. Each group starts four above the previous
        ''' one: 316, 320, 324, 328.
        ''' </summary>
        ID_ALT_LOADING_FREQ = 311
        ID_DG_PHASE_ROT_EN = 312
        ID_DG_PHASE_ROT_ACTION = 313
        ID_AUTO_LOAD_TRANSFER = 314
        ID_ALT_WAVE_DETECTION_EN = 315
        ID_UV_SHUT_EN = 316
        ID_UV_SHUT_THRESHOLD = 317
        ID_UV_WARN_EN = 318
        ID_UV_WARN_THRESHOLD = 319
        ID_OV_SHUT_EN = 320
        ID_OV_SHUT_THRESHOLD = 321
        ID_OV_WARN_EN = 322
        ID_OV_WARN_THRESHOLD = 323
        ID_UF_SHUT_EN = 324
        ID_UF_SHUT_THRESHOLD = 325
        ID_UF_WARN_EN = 326
        ID_UF_WARN_THRESHOLD = 327
        ID_OF_SHUT_EN = 328
        ID_OF_SHUT_THRESHOLD = 329
        ID_OF_WARN_EN = 330
        ID_OF_WARN_THRESHOLD = 331
        ID_LOAD_CT_RATIO = 332
        ID_CM_OC_ACTION = 333
        ID_CM_OC_THRESHOLD = 334
        ID_CM_OC_DELAY = 335
        ID_CM_CT_CORRECTION = 336
        ID_CT_LOCATION = 337
        ID_FAN_CURR_MON_EN = 338
        ID_FAN_CURR_CT_RATIO = 339
        ID_FAN_CURR_HIGH_THRESHOLD = 340
        ID_FAN_CURR_HIGH_ACTION = 341
        ID_FAN_CURR_LOW_THRESHOLD = 342
        ID_FAN_CURR_LOW_ACTION = 343
        ID_FAN_CURR_MON_DELAY = 344
        ID_LM_RATING = 345
        ID_LM_ACTION = 346
        ID_LM_THRESHOLD = 347
        ID_LM_DELAY = 348
        ID_LM_UNBALANCE_ACTION = 349
        ID_LM_UNBALANCE_TH = 350
        ID_LM_UNBALANCE_DELAY = 351
        ID_LM_UNBALANCE_LOAD_ACT_THRESHOLD = 352
        ''' <summary>
        ''' Each mains limit takes three values: enable, trip threshold, return threshold. The
        ''' groups begin at 358, 361, 364 and 367.
        ''' </summary>
        ID_MAINS_MON_ON = 353
        ID_MAINS_SYSTEM = 354
        ID_MAINS_PHASE_ROT_EN = 355
        ID_MAINS_PHASE_ROT_ACTION = 356
        ID_MAINS_3_PHASE_DISPLAY = 357
        ID_MAINS_UV_EN = 358
        ID_MAINS_UV_TRIP_THRESH = 359
        ID_MAINS_UV_RETURN_THRESH = 360
        ID_MAINS_OV_EN = 361
        ID_MAINS_OV_TRIP_THRESH = 362
        ID_MAINS_OV_RETURN_THRESH = 363
        ID_MAINS_UF_EN = 364
        ''' <summary>
        ''' LOP and LLOP members are interleaved (371, 373, 374, 375), so order by name is not order
        ''' by value.
        ''' </summary>
        ID_MAINS_UF_TRIP_THRESH = 365
        ID_MAINS_UF_RETURN_THRESH = 366
        ID_MAINS_OF_EN = 367
        ID_MAINS_OF_TRIP_THRESH = 368
        ID_MAINS_OF_RETURN_THRESH = 369
        ID_START_ATTEMPTS = 370
        ID_START_USE_LOP = 371
        ID_START_LOP_THRESHOLD = 372
        ID_MON_LLOP_BEFORE_CRANK = 373
        ID_MON_LOP_BEFORE_CRANK = 374
        ID_START_USE_LLOP = 375
        ID_START_LLOP_DELAY = 376
        ID_START_DISCONN_FREQ = 377
        ID_START_DISCONN_RPM = 378
        ID_START_USE_CA_VOLT = 379
        ID_START_CA_THRESHOLD = 380
        ID_USE_MPU = 381
        ID_MPU_TEETH = 382
        ID_US_EN = 383
        ''' <summary>
        ''' Battery and the group at 395 repeat action, threshold, delay in three-value groups
        ''' starting at 389, 392 and 395.
        ''' </summary>
        ID_US_THRESHOLD = 384
        ID_US_DELAY = 385
        ID_OS_L1_THRESHOLD = 386
        ID_OS_L1_DELAY = 387
        ID_OS_L2_THRESHOLD = 388
        ID_LOW_VBAT_ACTION = 389
        ID_LOW_VBAT_THRESHOLD = 390
        ID_LOW_VBAT_DELAY = 391
        ID_HIGH_VBAT_ACTION = 392
        ID_HIGH_VBAT_THRESHOLD = 393
        ID_HIGH_VBAT_DELAY = 394
        ID_CA_ACTION = 395
        ID_CA_THRESHOLD = 396
        ''' <summary>
        ''' The maintenance threshold is spread over a general value and separate day, month and
        ''' year values, 403 to 406.
        ''' </summary>
        ID_CA_DELAY = 397
        ID_PH_TIMER = 398
        ID_PH_TEMP_EN = 399
        ID_PH_TEMP_VALUE = 400
        ''' <summary>
        ''' This member holds the highest value. Because the values start at 0 with no gaps, the
        ''' member count is 406 + 1 = 407, and a member appended after it would take 407.
        ''' </summary>
        ID_AMB_TEMP_EN_DIS = 401
        ID_FILT_MAINT_ACTION = 402
        ID_FILT_MAINT_THRESHOLD = 403
        ID_FILT_MAINT_THRESHOLD_DAY = 404
        ID_FILT_MAINT_THRESHOLD_MONTH = 405
        ID_FILT_MAINT_THRESHOLD_YEAR = 406
    End Enum

End Module
