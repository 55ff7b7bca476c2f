' Assigns a fixed Integer identifier to each configuration data item of the GC2111 R3, numbered
' contiguously from 0 to 408 with no gaps or repeats, so there are 409 members. Related settings
' sit in consecutive runs: an identity block, digital input blocks of six fields, sensor
' calibration tables of ten point pairs, then output, timer, alternator, mains, start and
' protection settings. The enum holds no logic and depends on no call order. Because the module is
' Partial, its other parts share this scope.
Partial Module M_GC2111__R3
    ''' <summary>
    ''' Every value is written out explicitly, so reordering lines does not change any number.
    ''' Inserting a member anywhere but the end means renumbering every later member by hand to keep
    ''' the sequence contiguous. The underlying type is the default Integer.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_GC2111_R3
        ''' <summary>
        ''' The first block holds general settings: profile, display, power saving and Modbus
        ''' communication, which run from 0 to 10. BTS, cyclic timer and night mode settings follow
        ''' up to 20.
        ''' </summary>
        ID_ACTIVE_PROFILE = 0
        ID_PROFILE_NAME = 1
        ID_POWER_ON_MODE = 2
        ID_POWER_ON_LAMP_TEST = 3
        ID_PASSWORD_LOCK_EN = 4
        ID_CONTRAST = 5
        ID_POWER_SAVE_MODE = 6
        ID_COMM_MODE = 7
        ID_MODBUS_SLAVE_ID = 8
        ID_MODBUS_BAUDRATE = 9
        ID_MODBUS_PARITYBIT = 10
        ID_BTS_FUEL_SAVER_EN = 11
        ID_BTS_VOLT_THRESH = 12
        ID_TMR_BTS_MON_ON = 13
        ID_TMR_BTS_BATT_CHARG = 14
        ID_CYCLIC_TIMER_EN = 15
        ID_CYCLIC_DG_OFF_TIME = 16
        ID_CYCLIC_DG_ON_TIME = 17
        ID_NIGHT_MODE = 18
        ID_NIGHT_MODE_START_TIME = 19
        ID_NIGHT_MODE_OFF_DURATION = 20
        ID_DIG_IN_A_SOURCE = 21
        ID_DIG_IN_A_NAME = 22
        ID_DIG_IN_A_POLARITY = 23
        ID_DIG_IN_A_ACTION = 24
        ID_DIG_IN_A_ACTIVATION = 25
        ID_DIG_IN_A_DELAY = 26
        ID_DIG_IN_B_SOURCE = 27
        ID_DIG_IN_B_NAME = 28
        ID_DIG_IN_B_POLARITY = 29
        ID_DIG_IN_B_ACTION = 30
        ID_DIG_IN_B_ACTIVATION = 31
        ID_DIG_IN_B_DELAY = 32
        ID_DIG_IN_C_SOURCE = 33
        ID_DIG_IN_C_NAME = 34
        ID_DIG_IN_C_POLARITY = 35
        ID_DIG_IN_C_ACTION = 36
        ID_DIG_IN_C_ACTIVATION = 37
        ID_DIG_IN_C_DELAY = 38
        ID_DIG_IN_D_SOURCE = 39
        ID_DIG_IN_D_NAME = 40
        ID_DIG_IN_D_POLARITY = 41
        ID_DIG_IN_D_ACTION = 42
        ID_DIG_IN_D_ACTIVATION = 43
        ID_DIG_IN_D_DELAY = 44
        ID_DIG_IN_E_SOURCE = 45
        ID_DIG_IN_E_NAME = 46
        ID_DIG_IN_E_POLARITY = 47
        ID_DIG_IN_E_ACTION = 48
        ID_DIG_IN_E_ACTIVATION = 49
        ID_DIG_IN_E_DELAY = 50
        ID_DIG_IN_F_SOURCE = 51
        ID_DIG_IN_F_NAME = 52
        ID_DIG_IN_F_POLARITY = 53
        ID_DIG_IN_F_ACTION = 54
        ID_DIG_IN_F_ACTIVATION = 55
        ID_DIG_IN_F_DELAY = 56
        ID_DIG_IN_G_SOURCE = 57
        ID_DIG_IN_G_NAME = 58
        ID_DIG_IN_G_POLARITY = 59
        ID_DIG_IN_G_ACTION = 60
        ID_DIG_IN_G_ACTIVATION = 61
        ID_DIG_IN_G_DELAY = 62
        ID_DIG_IN_H_SOURCE = 63
        ID_DIG_IN_H_NAME = 64
        ID_DIG_IN_H_POLARITY = 65
        ID_DIG_IN_H_ACTION = 66
        ID_DIG_IN_H_ACTIVATION = 67
        ID_DIG_IN_H_DELAY = 68
        ID_DIG_IN_I_SOURCE = 69
        ID_DIG_IN_I_NAME = 70
        ID_DIG_IN_I_POLARITY = 71
        ID_DIG_IN_I_ACTION = 72
        ID_DIG_IN_I_ACTIVATION = 73
        ID_DIG_IN_I_DELAY = 74
        ID_AN_LOP_RES_SENS = 75
        ID_DIG_IN_J_SOURCE = 76
        ID_DIG_IN_J_NAME = 77
        ID_DIG_IN_J_POLARITY = 78
        ID_DIG_IN_J_ACTION = 79
        ID_DIG_IN_J_ACTIVATION = 80
        ID_DIG_IN_J_DELAY = 81
        ID_LOP_RES_SHUTDOWN_EN = 82
        ID_LOP_RES_SHUTDOWN_THRESHOLD = 83
        ID_LOP_RES_WARNING_EN = 84
        ID_LOP_RES_WARNING_THRESHOLD = 85
        ID_LOP_RES_OC_EN = 86
        ''' <summary>
        ''' Each custom sensor table has ten R/V point pairs in twenty consecutive values, with R at
        ''' even offsets and V at odd offsets from the table start. For table 4, which starts at 87,
        ''' point 5 has R at 87 + 2×4 = 95 and V at 96.
        ''' </summary>
        ID_CUST_SENS_4_R1 = 87
        ID_CUST_SENS_4_V1 = 88
        ID_CUST_SENS_4_R2 = 89
        ID_CUST_SENS_4_V2 = 90
        ID_CUST_SENS_4_R3 = 91
        ID_CUST_SENS_4_V3 = 92
        ID_CUST_SENS_4_R4 = 93
        ID_CUST_SENS_4_V4 = 94
        ID_CUST_SENS_4_R5 = 95
        ID_CUST_SENS_4_V5 = 96
        ID_CUST_SENS_4_R6 = 97
        ID_CUST_SENS_4_V6 = 98
        ID_CUST_SENS_4_R7 = 99
        ID_CUST_SENS_4_V7 = 100
        ID_CUST_SENS_4_R8 = 101
        ID_CUST_SENS_4_V8 = 102
        ID_CUST_SENS_4_R9 = 103
        ID_CUST_SENS_4_V9 = 104
        ID_CUST_SENS_4_R10 = 105
        ID_CUST_SENS_4_V10 = 106
        ''' <summary>
        ''' The fuel level sensor at 107 is followed by input K (108 to 113) and then the low fuel
        ''' level thresholds. Tank size and fuel theft settings run through 122.
        ''' </summary>
        ID_AN_FUEL_LVL_SENS = 107
        ID_DIG_IN_K_SOURCE = 108
        ID_DIG_IN_K_NAME = 109
        ID_DIG_IN_K_POLARITY = 110
        ID_DIG_IN_K_ACTION = 111
        ID_DIG_IN_K_ACTIVATION = 112
        ID_DIG_IN_K_DELAY = 113
        ID_LFL_SHUTDOWN_EN = 114
        ID_LFL_SHUTDOWN_THRESHOLD = 115
        ID_LFL_WARNING_EN = 116
        ID_LFL_WARNING_THRESHOLD = 117
        ID_GEN_TANK_SIZE = 118
        ID_FUEL_THEFT_ALARM_EN = 119
        ID_FUEL_THEFT_THRESHOLD = 120
        ID_FUEL_LITRS_PER_HOUR_THRESHOLD = 121
        ID_FUEL_DISPLAY_IN_LITRS_EN = 122
        ''' <summary>
        ''' Custom sensor table 3 has the same layout of twenty R/V values, from 123 to 142.
        ''' </summary>
        ID_CUST_SENS_3_R1 = 123
        ID_CUST_SENS_3_V1 = 124
        ID_CUST_SENS_3_R2 = 125
        ID_CUST_SENS_3_V2 = 126
        ID_CUST_SENS_3_R3 = 127
        ID_CUST_SENS_3_V3 = 128
        ID_CUST_SENS_3_R4 = 129
        ID_CUST_SENS_3_V4 = 130
        ID_CUST_SENS_3_R5 = 131
        ID_CUST_SENS_3_V5 = 132
        ID_CUST_SENS_3_R6 = 133
        ID_CUST_SENS_3_V6 = 134
        ID_CUST_SENS_3_R7 = 135
        ID_CUST_SENS_3_V7 = 136
        ID_CUST_SENS_3_R8 = 137
        ID_CUST_SENS_3_V8 = 138
        ID_CUST_SENS_3_R9 = 139
        ID_CUST_SENS_3_V9 = 140
        ID_CUST_SENS_3_R10 = 141
        ID_CUST_SENS_3_V10 = 142
        ''' <summary>
        ''' The engine temperature sensor at 143 precedes input L (144 to 149), then the temperature
        ''' action, threshold and OC enable at 150 to 152.
        ''' </summary>
        ID_AN_ENG_TEMP_SENS = 143
        ID_DIG_IN_L_SOURCE = 144
        ID_DIG_IN_L_NAME = 145
        ID_DIG_IN_L_POLARITY = 146
        ID_DIG_IN_L_ACTION = 147
        ID_DIG_IN_L_ACTIVATION = 148
        ID_DIG_IN_L_DELAY = 149
        ID_ENG_TEMP_ACTION = 150
        ID_ENG_TEMP_THRESHOLD = 151
        ID_ENG_TEMP_OC_EN = 152
        ''' <summary>
        ''' Custom sensor table 2 has the same layout, from 153 to 172.
        ''' </summary>
        ID_CUST_SENS_2_R1 = 153
        ID_CUST_SENS_2_V1 = 154
        ID_CUST_SENS_2_R2 = 155
        ID_CUST_SENS_2_V2 = 156
        ID_CUST_SENS_2_R3 = 157
        ID_CUST_SENS_2_V3 = 158
        ID_CUST_SENS_2_R4 = 159
        ID_CUST_SENS_2_V4 = 160
        ID_CUST_SENS_2_R5 = 161
        ID_CUST_SENS_2_V5 = 162
        ID_CUST_SENS_2_R6 = 163
        ID_CUST_SENS_2_V6 = 164
        ID_CUST_SENS_2_R7 = 165
        ID_CUST_SENS_2_V7 = 166
        ID_CUST_SENS_2_R8 = 167
        ID_CUST_SENS_2_V8 = 168
        ID_CUST_SENS_2_R9 = 169
        ID_CUST_SENS_2_V9 = 170
        ID_CUST_SENS_2_R10 = 171
        ID_CUST_SENS_2_V10 = 172
        ''' <summary>
        ''' The S1 selection at 173 precedes input M (174 to 179). Then come the high and low
        ''' thresholds, delay, run time and OC enable, which share the SHELT tag.
        ''' </summary>
        ID_ANLG_S1_SELECTION = 173
        ID_DIG_IN_M_SOURCE = 174
        ID_DIG_IN_M_NAME = 175
        ID_DIG_IN_M_POLARITY = 176
        ID_DIG_IN_M_ACTION = 177
        ID_DIG_IN_M_ACTIVATION = 178
        ID_DIG_IN_M_DELAY = 179
        ID_ANLG_HIGH_SHELT_THRESH = 180
        ID_ANLG_LOW_SHELT_THRESH = 181
        ID_ANLG_SHELT_MON_DELAY = 182
        ID_ANLG_SHELT_RUN_TIME = 183
        ID_ANLG_SHELT_TEMP_OC_EN = 184
        ''' <summary>
        ''' The S1 sensor table has ten R/V pairs from 185 to 204, with the same even/odd layout.
        ''' </summary>
        ID_SENS_S1_R1 = 185
        ID_SENS_S1_V1 = 186
        ID_SENS_S1_R2 = 187
        ID_SENS_S1_V2 = 188
        ID_SENS_S1_R3 = 189
        ID_SENS_S1_V3 = 190
        ID_SENS_S1_R4 = 191
        ID_SENS_S1_V4 = 192
        ID_SENS_S1_R5 = 193
        ID_SENS_S1_V5 = 194
        ID_SENS_S1_R6 = 195
        ID_SENS_S1_V6 = 196
        ID_SENS_S1_R7 = 197
        ID_SENS_S1_V7 = 198
        ID_SENS_S1_R8 = 199
        ID_SENS_S1_V8 = 200
        ID_SENS_S1_R9 = 201
        ID_SENS_S1_V9 = 202
        ID_SENS_S1_R10 = 203
        ID_SENS_S1_V10 = 204
        ''' <summary>
        ''' The S2 selection at 205 precedes input N (206 to 211), then its action, threshold,
        ''' threshold type, OC enable and name.
        ''' </summary>
        ID_ANLG_S2_SELECTION = 205
        ID_DIG_IN_N_SOURCE = 206
        ID_DIG_IN_N_NAME = 207
        ID_DIG_IN_N_POLARITY = 208
        ID_DIG_IN_N_ACTION = 209
        ID_DIG_IN_N_ACTIVATION = 210
        ID_DIG_IN_N_DELAY = 211
        ID_ANLG_S2_ACTION = 212
        ID_ANLG_S2_THRESHOLD = 213
        ID_ANLG_S2_THRESHOLD_TYPE = 214
        ID_ANLG_S2_OC_EN = 215
        ''' <summary>
        ''' The name entry at 216 is spelled with ANA rather than ANLG. Any lookup by member name
        ''' must use this spelling as written.
        ''' </summary>
        ID_ANA_S2_NAME = 216
        ''' <summary>
        ''' The S2 sensor table has ten R/V pairs from 217 to 236.
        ''' </summary>
        ID_SENS_S2_R1 = 217
        ID_SENS_S2_V1 = 218
        ID_SENS_S2_R2 = 219
        ID_SENS_S2_V2 = 220
        ID_SENS_S2_R3 = 221
        ID_SENS_S2_V3 = 222
        ID_SENS_S2_R4 = 223
        ID_SENS_S2_V4 = 224
        ID_SENS_S2_R5 = 225
        ID_SENS_S2_V5 = 226
        ID_SENS_S2_R6 = 227
        ID_SENS_S2_V6 = 228
        ID_SENS_S2_R7 = 229
        ID_SENS_S2_V7 = 230
        ID_SENS_S2_R8 = 231
        ID_SENS_S2_V8 = 232
        ID_SENS_S2_R9 = 233
        ID_SENS_S2_V9 = 234
        ID_SENS_S2_R10 = 235
        ID_SENS_S2_V10 = 236
        ''' <summary>
        ''' The S3 selection at 237 precedes input O (238 to 243), then shutdown and warning enables
        ''' and thresholds plus OC enable up to 248.
        ''' </summary>
        ID_ANLG_S3_SELECTION = 237
        ID_DIG_IN_O_SOURCE = 238
        ID_DIG_IN_O_NAME = 239
        ID_DIG_IN_O_POLARITY = 240
        ID_DIG_IN_O_ACTION = 241
        ID_DIG_IN_O_ACTIVATION = 242
        ID_DIG_IN_O_DELAY = 243
        ID_ANLG_S3_CURR_SHUTDOWN_EN = 244
        ID_ANLG_S3_CURR_SHUTDOWN_THRESHOLD = 245
        ID_ANLG_S3_CURR_WARNING_EN = 246
        ID_ANLG_S3_CURR_WARNING_THRESHOLD = 247
        ID_ANLG_S3_CURR_OC_EN = 248
        ID_SENS_S3_I1 = 249
        ID_SENS_S3_V1 = 250
        ID_SENS_S3_I2 = 251
        ID_SENS_S3_V2 = 252
        ID_SENS_S3_I3 = 253
        ID_SENS_S3_V3 = 254
        ID_SENS_S3_I4 = 255
        ID_SENS_S3_V4 = 256
        ID_SENS_S3_I5 = 257
        ID_SENS_S3_V5 = 258
        ID_SENS_S3_I6 = 259
        ID_SENS_S3_V6 = 260
        ID_SENS_S3_I7 = 261
        ID_SENS_S3_V7 = 262
        ID_SENS_S3_I8 = 263
        ID_SENS_S3_V8 = 264
        ID_SENS_S3_I9 = 265
        ID_SENS_S3_V9 = 266
        ID_SENS_S3_I10 = 267
        ID_SENS_S3_V10 = 268
        ''' <summary>
        ''' The S4 selection at 269 precedes input P (270 to 275), the last digital input block.
        ''' </summary>
        ID_ANLG_S4_SELECTION = 269
        ID_DIG_IN_P_SOURCE = 270
        ID_DIG_IN_P_NAME = 271
        ID_DIG_IN_P_POLARITY = 272
        ID_DIG_IN_P_ACTION = 273
        ID_DIG_IN_P_ACTIVATION = 274
        ID_DIG_IN_P_DELAY = 275
        ''' <summary>
        ''' Digital outputs use pairs of two values, SOURCE then POLARITY, with no name, action or
        ''' delay fields. Outputs A to G take 276 to 289 (7 × 2 = 14), and PFC outputs A and B
        ''' follow at 290 to 293.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE = 276
        ID_DIG_OUT_A_POLARITY = 277
        ID_DIG_OUT_B_SOURCE = 278
        ID_DIG_OUT_B_POLARITY = 279
        ID_DIG_OUT_C_SOURCE = 280
        ID_DIG_OUT_C_POLARITY = 281
        ID_DIG_OUT_D_SOURCE = 282
        ID_DIG_OUT_D_POLARITY = 283
        ID_DIG_OUT_E_SOURCE = 284
        ID_DIG_OUT_E_POLARITY = 285
        ID_DIG_OUT_F_SOURCE = 286
        ID_DIG_OUT_F_POLARITY = 287
        ID_DIG_OUT_G_SOURCE = 288
        ID_DIG_OUT_G_POLARITY = 289
        ID_DIG_OUT_PFC_A_SOURCE = 290
        ID_DIG_OUT_PFC_A_POLARITY = 291
        ID_DIG_OUT_PFC_B_SOURCE = 292
        ID_DIG_OUT_PFC_B_POLARITY = 293
        ''' <summary>
        ''' The timer settings run from 294 to 311. The two monitoring counts at 299 and 300, for
        ''' mains and DG, sit inside this run.
        ''' </summary>
        ID_TMR_OF_CRANKING = 294
        ID_TMR_OF_CRANK_REST = 295
        ID_TMR_MANUAL_MODE_START = 296
        ID_TMR_AUTO_MODE_START = 297
        ID_TMR_OF_MON_ON = 298
        ID_MON_COUNT_MAINS = 299
        ID_MON_COUNT_DG = 300
        ID_TMR_OF_WARM_UP = 301
        ID_TMR_OF_RETURN = 302
        ID_TMR_OF_COOLING = 303
        ID_TMR_OF_FAIL_TO_STOP = 304
        ID_TMR_OF_STOP_HOLD = 305
        ID_TMR_OF_TRANSFER = 306
        ID_TMR_OF_POWER_SAVE = 307
        ID_TMR_OF_PAGE = 308
        ID_TMR_OF_DEEP_SLEEP = 309
        ID_TMR_OF_AUDIBLE_ALARM = 310
        ID_TMR_OF_TEST_MODE = 311
        ''' <summary>
        ''' Alternator setup, phase rotation, auto load transfer and wave detection run from 312 to
        ''' 320.
        ''' </summary>
        ID_ALT_TYPE = 312
        ID_ALT_POLES = 313
        ID_ALT_SYS = 314
        ID_ALT_LOADING_VOLT = 315
        ID_ALT_LOADING_FREQ = 316
        ID_DG_PHASE_ROT_EN = 317
        ID_DG_PHASE_ROT_ACTION = 318
        ID_AUTO_LOAD_TRANSFER = 319
        ID_ALT_WAVE_DETECTION_EN = 320
        ''' <summary>
        ''' Generator voltage and frequency limits come in four EN/THRESHOLD groups in the order UV,
        ''' OV, UF, OF, with shutdown before warning in each. They span 321 to 336, which is 4 × 4.
        ''' </summary>
        ID_UV_SHUT_EN = 321
        ID_UV_SHUT_THRESHOLD = 322
        ID_UV_WARN_EN = 323
        ID_UV_WARN_THRESHOLD = 324
        ID_OV_SHUT_EN = 325
        ID_OV_SHUT_THRESHOLD = 326
        ID_OV_WARN_EN = 327
        ID_OV_WARN_THRESHOLD = 328
        ID_UF_SHUT_EN = 329
        ID_UF_SHUT_THRESHOLD = 330
        ID_UF_WARN_EN = 331
        ID_UF_WARN_THRESHOLD = 332
        ID_OF_SHUT_EN = 333
        ID_OF_SHUT_THRESHOLD = 334
        ID_OF_WARN_EN = 335
        ID_OF_WARN_THRESHOLD = 336
        ''' <summary>
        ''' The load CT, overcurrent, fan current and load monitoring settings run from 337 to 356.
        ''' </summary>
        ID_LOAD_CT_RATIO = 337
        ID_CM_OC_ACTION = 338
        ID_CM_OC_THRESHOLD = 339
        ID_CM_OC_DELAY = 340
        ID_CM_CT_CORRECTION = 341
        ID_CT_LOCATION = 342
        ID_FAN_CURR_MON_EN = 343
        ID_FAN_CURR_CT_RATIO = 344
        ID_FAN_CURR_HIGH_THRESHOLD = 345
        ID_FAN_CURR_HIGH_ACTION = 346
        ID_FAN_CURR_LOW_THRESHOLD = 347
        ID_FAN_CURR_LOW_ACTION = 348
        ID_FAN_CURR_MON_DELAY = 349
        ID_LM_RATING = 350
        ID_LM_ACTION = 351
        ID_LM_THRESHOLD = 352
        ID_LM_DELAY = 353
        ID_LM_UNBALANCE_ACTION = 354
        ID_LM_UNBALANCE_TH = 355
        ID_LM_UNBALANCE_DELAY = 356
        ''' <summary>
        ''' Mains limits use EN, TRIP_THRESH, RETURN_THRESH triples in the order UV, OV, UF, OF,
        ''' from 361 to 372. Each has a separate return level rather than one threshold.
        ''' </summary>
        ID_MAINS_MON_ON = 357
        ID_MAINS_SYSTEM = 358
        ID_MAINS_PHASE_ROT_EN = 359
        ID_MAINS_PHASE_ROT_ACTION = 360
        ID_MAINS_UV_EN = 361
        ID_MAINS_UV_TRIP_THRESH = 362
        ID_MAINS_UV_RETURN_THRESH = 363
        ID_MAINS_OV_EN = 364
        ID_MAINS_OV_TRIP_THRESH = 365
        ID_MAINS_OV_RETURN_THRESH = 366
        ID_MAINS_UF_EN = 367
        ID_MAINS_UF_TRIP_THRESH = 368
        ID_MAINS_UF_RETURN_THRESH = 369
        ID_MAINS_OF_EN = 370
        ID_MAINS_OF_TRIP_THRESH = 371
        ID_MAINS_OF_RETURN_THRESH = 372
        ''' <summary>
        ''' Start settings include attempts, the LOP and LLOP start checks, disconnect frequency and
        ''' RPM, charge alternator voltage and MPU, from 373 to 385. Underspeed and overspeed limits
        ''' follow through 391.
        ''' </summary>
        ID_START_ATTEMPTS = 373
        ID_START_USE_LOP = 374
        ID_START_LOP_THRESHOLD = 375
        ID_MON_LLOP_BEFORE_CRANK = 376
        ID_MON_LOP_BEFORE_CRANK = 377
        ID_START_USE_LLOP = 378
        ID_START_LLOP_DELAY = 379
        ID_START_DISCONN_FREQ = 380
        ID_START_DISCONN_RPM = 381
        ID_START_USE_CA_VOLT = 382
        ID_START_CA_THRESHOLD = 383
        ID_USE_MPU = 384
        ID_MPU_TEETH = 385
        ID_US_EN = 386
        ID_US_THRESHOLD = 387
        ID_US_DELAY = 388
        ID_OS_L1_THRESHOLD = 389
        ID_OS_L1_DELAY = 390
        ID_OS_L2_THRESHOLD = 391
        ''' <summary>
        ''' Battery low and high limits each take ACTION, THRESHOLD, DELAY, and so do the CA
        ''' settings, from 392 to 400.
        ''' </summary>
        ID_LOW_VBAT_ACTION = 392
        ID_LOW_VBAT_THRESHOLD = 393
        ID_LOW_VBAT_DELAY = 394
        ID_HIGH_VBAT_ACTION = 395
        ID_HIGH_VBAT_THRESHOLD = 396
        ID_HIGH_VBAT_DELAY = 397
        ID_CA_ACTION = 398
        ID_CA_THRESHOLD = 399
        ID_CA_DELAY = 400
        ''' <summary>
        ''' Preheat settings run from 401 to 403. Filter maintenance runs from 404 to 408, with its
        ''' threshold date split into separate DAY, MONTH and YEAR entries.
        ''' </summary>
        ID_PH_TIMER = 401
        ID_PH_TEMP_EN = 402
        ID_PH_TEMP_VALUE = 403
        ID_FILT_MAINT_ACTION = 404
        ID_FILT_MAINT_THRESHOLD = 405
        ID_FILT_MAINT_THRESHOLD_DAY = 406
        ID_FILT_MAINT_THRESHOLD_MONTH = 407
        ''' <summary>
        ''' This is the last member, 408. New settings appended after it keep all existing numbers
        ''' unchanged.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_YEAR = 408

    End Enum

End Module
