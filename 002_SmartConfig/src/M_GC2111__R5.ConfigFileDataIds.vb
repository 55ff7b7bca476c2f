' Declares one enumeration that gives each configuration data item a fixed Integer id, numbered
' densely from 0 to 439 with no gaps or repeats. The members are laid out in blocks. General,
' communication and timer settings come first, then digital inputs A to I, then seven analog
' sensor blocks. Each sensor block opens with a sensor or selector entry and carries its own
' digital input and alarm settings; all but the last end in a ten-point calibration table. Digital
' outputs, timers and protection settings follow. Every value is written out explicitly, so adding
' or moving a member means renumbering everything after it by hand, and Visual Basic accepts
' duplicate enum values without any error.
Partial Module M_GC2111__R5

#Region "Enums"

    ''' <summary>
    ''' No As clause is given, so the underlying type is Integer. Renaming a member keeps its
    ''' number, but changing a value changes which number that name stands for everywhere it is
    ''' used.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_GC2111_R5
        ''' <summary>
        ''' Zero is the default of any unassigned variable of this enum type, so such a variable
        ''' reads as ID_ACTIVE_PROFILE rather than as no item.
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
        ID_CAN_J1939 = 11
        ''' <summary>
        ''' The CAN lamp entries run from 12 to 23 in groups of three, ACTION, ACTIVATION and
        ''' ACTIVATION_DELAY, in the order AMBER, RED, MIL, PROTECT. For example, RED starts at 12 +
        ''' 3 = 15 and PROTECT at 12 + 9 = 21.
        ''' </summary>
        ID_CAN_AMBER_LAMP_ACTION = 12
        ID_CAN_AMBER_LAMP_ACTIVATION = 13
        ID_CAN_AMBER_LAMP_ACTIVATION_DELAY = 14
        ID_CAN_RED_LAMP_ACTION = 15
        ID_CAN_RED_LAMP_ACTIVATION = 16
        ID_CAN_RED_LAMP_ACTIVATION_DELAY = 17
        ID_CAN_MIL_LAMP_ACTION = 18
        ID_CAN_MIL_LAMP_ACTIVATION = 19
        ID_CAN_MIL_LAMP_ACTIVATION_DELAY = 20
        ID_CAN_PROTECT_LAMP_ACTION = 21
        ID_CAN_PROTECT_LAMP_ACTIVATION = 22
        ID_CAN_PROTECT_LAMP_ACTIVATION_DELAY = 23
        ID_BTS_FUEL_SAVER_EN = 24
        ID_BTS_VOLT_THRESH = 25
        ID_TMR_BTS_MON_ON = 26
        ID_TMR_BTS_BATT_CHARG = 27
        ID_CYCLIC_TIMER_EN = 28
        ID_CYCLIC_DG_OFF_TIME = 29
        ID_CYCLIC_DG_ON_TIME = 30
        ID_NIGHT_MODE = 31
        ID_NIGHT_MODE_START_TIME = 32
        ID_NIGHT_MODE_OFF_DURATION = 33
        ID_DIG_IN_A_SOURCE = 34
        ID_DIG_IN_A_NAME = 35
        ID_DIG_IN_A_POLARITY = 36
        ID_DIG_IN_A_ACTION = 37
        ID_DIG_IN_A_ACTIVATION = 38
        ID_DIG_IN_A_DELAY = 39
        ID_DIG_IN_B_SOURCE = 40
        ID_DIG_IN_B_NAME = 41
        ID_DIG_IN_B_POLARITY = 42
        ID_DIG_IN_B_ACTION = 43
        ID_DIG_IN_B_ACTIVATION = 44
        ID_DIG_IN_B_DELAY = 45
        ID_DIG_IN_C_SOURCE = 46
        ID_DIG_IN_C_NAME = 47
        ID_DIG_IN_C_POLARITY = 48
        ID_DIG_IN_C_ACTION = 49
        ID_DIG_IN_C_ACTIVATION = 50
        ID_DIG_IN_C_DELAY = 51
        ID_DIG_IN_D_SOURCE = 52
        ID_DIG_IN_D_NAME = 53
        ID_DIG_IN_D_POLARITY = 54
        ID_DIG_IN_D_ACTION = 55
        ID_DIG_IN_D_ACTIVATION = 56
        ID_DIG_IN_D_DELAY = 57
        ID_DIG_IN_E_SOURCE = 58
        ID_DIG_IN_E_NAME = 59
        ID_DIG_IN_E_POLARITY = 60
        ID_DIG_IN_E_ACTION = 61
        ID_DIG_IN_E_ACTIVATION = 62
        ID_DIG_IN_E_DELAY = 63
        ID_DIG_IN_F_SOURCE = 64
        ID_DIG_IN_F_NAME = 65
        ID_DIG_IN_F_POLARITY = 66
        ID_DIG_IN_F_ACTION = 67
        ID_DIG_IN_F_ACTIVATION = 68
        ID_DIG_IN_F_DELAY = 69
        ID_DIG_IN_G_SOURCE = 70
        ID_DIG_IN_G_NAME = 71
        ID_DIG_IN_G_POLARITY = 72
        ID_DIG_IN_G_ACTION = 73
        ID_DIG_IN_G_ACTIVATION = 74
        ID_DIG_IN_G_DELAY = 75
        ID_DIG_IN_H_SOURCE = 76
        ID_DIG_IN_H_NAME = 77
        ID_DIG_IN_H_POLARITY = 78
        ID_DIG_IN_H_ACTION = 79
        ID_DIG_IN_H_ACTIVATION = 80
        ID_DIG_IN_H_DELAY = 81
        ID_DIG_IN_I_SOURCE = 82
        ID_DIG_IN_I_NAME = 83
        ID_DIG_IN_I_POLARITY = 84
        ID_DIG_IN_I_ACTION = 85
        ID_DIG_IN_I_ACTIVATION = 86
        ID_DIG_IN_I_DELAY = 87

        ''' <summary>
        ''' The first sensor block runs from 88 to 119: the sensor entry, its own digital input J at
        ''' 89 to 94, five alarm settings at 95 to 99, then the calibration table.
        ''' </summary>
        ID_AN_LOP_RES_SENS = 88
        ID_DIG_IN_J_SOURCE = 89
        ID_DIG_IN_J_NAME = 90
        ID_DIG_IN_J_POLARITY = 91
        ID_DIG_IN_J_ACTION = 92
        ID_DIG_IN_J_ACTIVATION = 93
        ID_DIG_IN_J_DELAY = 94
        ID_LOP_RES_SHUTDOWN_EN = 95
        ID_LOP_RES_SHUTDOWN_THRESHOLD = 96
        ID_LOP_RES_WARNING_EN = 97
        ID_LOP_RES_WARNING_THRESHOLD = 98
        ID_LOP_RES_OC_EN = 99
        ''' <summary>
        ''' Ten calibration points are stored as R then V pairs, with point n at 100 + 2(n - 1) and
        ''' its V one higher. Point 5 gives R5 = 108 and V5 = 109, and point 10 closes the block at
        ''' 119.
        ''' </summary>
        ID_CUST_SENS_4_R1 = 100
        ID_CUST_SENS_4_V1 = 101
        ID_CUST_SENS_4_R2 = 102
        ID_CUST_SENS_4_V2 = 103
        ID_CUST_SENS_4_R3 = 104
        ID_CUST_SENS_4_V3 = 105
        ID_CUST_SENS_4_R4 = 106
        ID_CUST_SENS_4_V4 = 107
        ID_CUST_SENS_4_R5 = 108
        ID_CUST_SENS_4_V5 = 109
        ID_CUST_SENS_4_R6 = 110
        ID_CUST_SENS_4_V6 = 111
        ID_CUST_SENS_4_R7 = 112
        ID_CUST_SENS_4_V7 = 113
        ID_CUST_SENS_4_R8 = 114
        ID_CUST_SENS_4_V8 = 115
        ID_CUST_SENS_4_R9 = 116
        ID_CUST_SENS_4_V9 = 117
        ID_CUST_SENS_4_R10 = 118
        ID_CUST_SENS_4_V10 = 119

        ''' <summary>
        ''' The second sensor block, 120 to 155, is the largest at 36 ids: the sensor entry, digital
        ''' input K at 121 to 126, nine settings at 127 to 135, then a table with the same pair
        ''' layout starting at 136.
        ''' </summary>
        ID_AN_FUEL_LVL_SENS = 120
        ID_DIG_IN_K_SOURCE = 121
        ID_DIG_IN_K_NAME = 122
        ID_DIG_IN_K_POLARITY = 123
        ID_DIG_IN_K_ACTION = 124
        ID_DIG_IN_K_ACTIVATION = 125
        ID_DIG_IN_K_DELAY = 126
        ID_LFL_SHUTDOWN_EN = 127
        ID_LFL_SHUTDOWN_THRESHOLD = 128
        ID_LFL_WARNING_EN = 129
        ID_LFL_WARNING_THRESHOLD = 130
        ''' <summary>
        ''' ID_GEN_TANK_SIZE sits between the warning and theft settings and has no counterpart in
        ''' the matching group at 289 to 296.
        ''' </summary>
        ID_GEN_TANK_SIZE = 131
        ID_FUEL_THEFT_ALARM_EN = 132
        ID_FUEL_THEFT_THRESHOLD = 133
        ID_FUEL_LITRS_PER_HOUR_THRESHOLD = 134
        ID_FUEL_DISPLAY_IN_LITRS_EN = 135
        ID_CUST_SENS_3_R1 = 136
        ID_CUST_SENS_3_V1 = 137
        ID_CUST_SENS_3_R2 = 138
        ID_CUST_SENS_3_V2 = 139
        ID_CUST_SENS_3_R3 = 140
        ID_CUST_SENS_3_V3 = 141
        ID_CUST_SENS_3_R4 = 142
        ID_CUST_SENS_3_V4 = 143
        ID_CUST_SENS_3_R5 = 144
        ID_CUST_SENS_3_V5 = 145
        ID_CUST_SENS_3_R6 = 146
        ID_CUST_SENS_3_V6 = 147
        ID_CUST_SENS_3_R7 = 148
        ID_CUST_SENS_3_V7 = 149
        ID_CUST_SENS_3_R8 = 150
        ID_CUST_SENS_3_V8 = 151
        ID_CUST_SENS_3_R9 = 152
        ID_CUST_SENS_3_V9 = 153
        ID_CUST_SENS_3_R10 = 154
        ID_CUST_SENS_3_V10 = 155

        ''' <summary>
        ''' The third sensor block, 156 to 185, has only three settings at 163 to 165 before its
        ''' table. It is therefore two ids shorter than the first block, and CUST_SENS_2 point n is
        ''' at 166 + 2(n - 1).
        ''' </summary>
        ID_AN_ENG_TEMP_SENS = 156
        ID_DIG_IN_L_SOURCE = 157
        ID_DIG_IN_L_NAME = 158
        ID_DIG_IN_L_POLARITY = 159
        ID_DIG_IN_L_ACTION = 160
        ID_DIG_IN_L_ACTIVATION = 161
        ID_DIG_IN_L_DELAY = 162
        ID_ENG_TEMP_ACTION = 163
        ID_ENG_TEMP_THRESHOLD = 164
        ID_ENG_TEMP_OC_EN = 165
        ID_CUST_SENS_2_R1 = 166
        ID_CUST_SENS_2_V1 = 167
        ID_CUST_SENS_2_R2 = 168
        ID_CUST_SENS_2_V2 = 169
        ID_CUST_SENS_2_R3 = 170
        ID_CUST_SENS_2_V3 = 171
        ID_CUST_SENS_2_R4 = 172
        ID_CUST_SENS_2_V4 = 173
        ID_CUST_SENS_2_R5 = 174
        ID_CUST_SENS_2_V5 = 175
        ID_CUST_SENS_2_R6 = 176
        ID_CUST_SENS_2_V6 = 177
        ID_CUST_SENS_2_R7 = 178
        ID_CUST_SENS_2_V7 = 179
        ID_CUST_SENS_2_R8 = 180
        ID_CUST_SENS_2_V8 = 181
        ID_CUST_SENS_2_R9 = 182
        ID_CUST_SENS_2_V9 = 183
        ID_CUST_SENS_2_R10 = 184
        ID_CUST_SENS_2_V10 = 185

        ''' <summary>
        ''' Blocks S1, S2 and S3 share one shape of 32 ids: selector, digital input (M, N, O), five
        ''' settings, then a ten-point table. Each therefore starts 32 after the previous one, at
        ''' 186, 218 and 250.
        ''' </summary>
        ID_ANLG_S1_SELECTION = 186
        ID_DIG_IN_M_SOURCE = 187
        ID_DIG_IN_M_NAME = 188
        ID_DIG_IN_M_POLARITY = 189
        ID_DIG_IN_M_ACTION = 190
        ID_DIG_IN_M_ACTIVATION = 191
        ID_DIG_IN_M_DELAY = 192
        ID_ANLG_HIGH_SHELT_THRESH = 193
        ID_ANLG_LOW_SHELT_THRESH = 194
        ID_ANLG_SHELT_MON_DELAY = 195
        ID_ANLG_SHELT_RUN_TIME = 196
        ID_ANLG_SHELT_TEMP_OC_EN = 197
        ID_SENS_S1_R1 = 198
        ID_SENS_S1_V1 = 199
        ID_SENS_S1_R2 = 200
        ID_SENS_S1_V2 = 201
        ID_SENS_S1_R3 = 202
        ID_SENS_S1_V3 = 203
        ID_SENS_S1_R4 = 204
        ID_SENS_S1_V4 = 205
        ID_SENS_S1_R5 = 206
        ID_SENS_S1_V5 = 207
        ID_SENS_S1_R6 = 208
        ID_SENS_S1_V6 = 209
        ID_SENS_S1_R7 = 210
        ID_SENS_S1_V7 = 211
        ID_SENS_S1_R8 = 212
        ID_SENS_S1_V8 = 213
        ID_SENS_S1_R9 = 214
        ID_SENS_S1_V9 = 215
        ID_SENS_S1_R10 = 216
        ID_SENS_S1_V10 = 217

        ID_ANLG_S2_SELECTION = 218
        ID_DIG_IN_N_SOURCE = 219
        ID_DIG_IN_N_NAME = 220
        ID_DIG_IN_N_POLARITY = 221
        ID_DIG_IN_N_ACTION = 222
        ID_DIG_IN_N_ACTIVATION = 223
        ID_DIG_IN_N_DELAY = 224
        ID_ANLG_S2_ACTION = 225
        ID_ANLG_S2_THRESHOLD = 226
        ID_ANLG_S2_THRESHOLD_TYPE = 227
        ID_ANLG_S2_OC_EN = 228
        ''' <summary>
        ''' The fifth S2 setting keeps this block at 32 ids, so its table starts at 218 + 12 = 230,
        ''' just as S1's starts at 186 + 12 = 198.
        ''' </summary>
        ID_ANA_S2_NAME = 229
        ID_SENS_S2_R1 = 230
        ID_SENS_S2_V1 = 231
        ID_SENS_S2_R2 = 232
        ID_SENS_S2_V2 = 233
        ID_SENS_S2_R3 = 234
        ID_SENS_S2_V3 = 235
        ID_SENS_S2_R4 = 236
        ID_SENS_S2_V4 = 237
        ID_SENS_S2_R5 = 238
        ID_SENS_S2_V5 = 239
        ID_SENS_S2_R6 = 240
        ID_SENS_S2_V6 = 241
        ID_SENS_S2_R7 = 242
        ID_SENS_S2_V7 = 243
        ID_SENS_S2_R8 = 244
        ID_SENS_S2_V8 = 245
        ID_SENS_S2_R9 = 246
        ID_SENS_S2_V9 = 247
        ID_SENS_S2_R10 = 248
        ID_SENS_S2_V10 = 249

        ID_ANLG_S3_SELECTION = 250
        ID_DIG_IN_O_SOURCE = 251
        ID_DIG_IN_O_NAME = 252
        ID_DIG_IN_O_POLARITY = 253
        ID_DIG_IN_O_ACTION = 254
        ID_DIG_IN_O_ACTIVATION = 255
        ID_DIG_IN_O_DELAY = 256
        ID_ANLG_S3_CURR_SHUTDOWN_EN = 257
        ID_ANLG_S3_CURR_SHUTDOWN_THRESHOLD = 258
        ID_ANLG_S3_CURR_WARNING_EN = 259
        ID_ANLG_S3_CURR_WARNING_THRESHOLD = 260
        ID_ANLG_S3_CURR_OC_EN = 261
        ID_SENS_S3_I1 = 262
        ID_SENS_S3_V1 = 263
        ID_SENS_S3_I2 = 264
        ID_SENS_S3_V2 = 265
        ID_SENS_S3_I3 = 266
        ID_SENS_S3_V3 = 267
        ID_SENS_S3_I4 = 268
        ID_SENS_S3_V4 = 269
        ID_SENS_S3_I5 = 270
        ID_SENS_S3_V5 = 271
        ID_SENS_S3_I6 = 272
        ID_SENS_S3_V6 = 273
        ID_SENS_S3_I7 = 274
        ID_SENS_S3_V7 = 275
        ID_SENS_S3_I8 = 276
        ID_SENS_S3_V8 = 277
        ID_SENS_S3_I9 = 278
        ID_SENS_S3_V9 = 279
        ID_SENS_S3_I10 = 280
        ID_SENS_S3_V10 = 281

        ''' <summary>
        ''' S4, 282 to 304, has no calibration table. After its digital input P at 283 to 288 come
        ''' eight fuel alarm settings and then eight tank entries.
        ''' </summary>
        ID_ANLG_S4_SELECTION = 282
        ID_DIG_IN_P_SOURCE = 283
        ID_DIG_IN_P_NAME = 284
        ID_DIG_IN_P_POLARITY = 285
        ID_DIG_IN_P_ACTION = 286
        ID_DIG_IN_P_ACTIVATION = 287
        ID_DIG_IN_P_DELAY = 288
        ''' <summary>
        ''' These eight mirror the settings at 127 to 135 with GEN_TANK_SIZE left out. The first
        ''' four are 162 above their counterparts (127 + 162 = 289) and the last four are 161 above
        ''' (132 + 161 = 293).
        ''' </summary>
        ID_FUEL_VLT_SENS_LFL_SHUTDOWN_EN = 289
        ID_FUEL_VLT_SENS_LFL_SHUTDOWN_THRESHOLD = 290
        ID_FUEL_VLT_SENS_LFL_WARNING_EN = 291
        ID_FUEL_VLT_SENS_LFL_WARNING_THRESHOLD = 292
        ID_FUEL_VLT_SENS_FUEL_THEFT_ALARM_EN = 293
        ID_FUEL_VLT_SENS_FUEL_THEFT_THRESHOLD = 294
        ID_FUEL_VLT_SENS_FUEL_LITRS_PER_HOUR_THRESHOLD = 295
        ID_FUEL_VLT_SENS_FUEL_DISPLAY_IN_LITRS_EN = 296
        ID_FUEL_TANK_SENSOR_LOW_VTG = 297
        ID_FUEL_TANK_SENSOR_HIGH_VTG = 298
        ID_FUEL_TANK_WITH_STEP = 299
        ID_FUEL_TANK_WIDTH = 300
        ''' <summary>
        ''' Tank levels come as L then H pairs for two steps, 301 to 304, and 304 closes the last
        ''' sensor block.
        ''' </summary>
        ID_FUEL_TANK_L1 = 301
        ID_FUEL_TANK_H1 = 302
        ID_FUEL_TANK_L2 = 303
        ID_FUEL_TANK_H2 = 304

        ''' <summary>
        ''' Digital outputs A to G use two ids each, SOURCE then POLARITY, so output k (A = 0) has
        ''' SOURCE at 305 + 2k. Output G gives 317 and 318.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE = 305
        ID_DIG_OUT_A_POLARITY = 306
        ID_DIG_OUT_B_SOURCE = 307
        ID_DIG_OUT_B_POLARITY = 308
        ID_DIG_OUT_C_SOURCE = 309
        ID_DIG_OUT_C_POLARITY = 310
        ID_DIG_OUT_D_SOURCE = 311
        ID_DIG_OUT_D_POLARITY = 312
        ID_DIG_OUT_E_SOURCE = 313
        ID_DIG_OUT_E_POLARITY = 314
        ID_DIG_OUT_F_SOURCE = 315
        ID_DIG_OUT_F_POLARITY = 316
        ID_DIG_OUT_G_SOURCE = 317
        ID_DIG_OUT_G_POLARITY = 318
        ''' <summary>
        ''' Timer and monitoring-count entries run from 319 to 336 with no repeating stride, so each
        ''' must be found by name rather than by offset.
        ''' </summary>
        ID_TMR_OF_CRANKING = 319
        ID_TMR_OF_CRANK_REST = 320
        ID_TMR_MANUAL_MODE_START = 321
        ID_TMR_AUTO_MODE_START = 322
        ID_TMR_OF_MON_ON = 323
        ID_MON_COUNT_MAINS = 324
        ID_MON_COUNT_DG = 325
        ID_TMR_OF_WARM_UP = 326
        ID_TMR_OF_RETURN = 327
        ID_TMR_OF_COOLING = 328
        ID_TMR_OF_FAIL_TO_STOP = 329
        ID_TMR_OF_STOP_HOLD = 330
        ID_TMR_OF_TRANSFER = 331
        ID_TMR_OF_POWER_SAVE = 332
        ID_TMR_OF_PAGE = 333
        ID_TMR_OF_DEEP_SLEEP = 334
        ID_TMR_OF_AUDIBLE_ALARM = 335
        ID_TMR_OF_TEST_MODE = 336
        ID_ALT_TYPE = 337
        ID_ALT_POLES = 338
        ID_ALT_SYS = 339
        ID_ALT_LOADING_VOLT = 340
        ID_ALT_LOADING_FREQ = 341
        ID_DG_PHASE_ROT_EN = 342
        ID_DG_PHASE_ROT_ACTION = 343
        ID_AUTO_LOAD_TRANSFER = 344
        ID_ALT_WAVE_DETECTION_EN = 345
        ''' <summary>
        ''' The four groups UV, OV, UF and OF take four ids each, EN, THRESHOLD, WARN_EN,
        ''' WARN_THRESHOLD, starting at 346, 350, 354 and 358. OF_WARN_THRESHOLD therefore lands at
        ''' 358 + 3 = 361.
        ''' </summary>
        ID_UV_SHUT_EN = 346
        ID_UV_SHUT_THRESHOLD = 347
        ID_UV_WARN_EN = 348
        ID_UV_WARN_THRESHOLD = 349
        ID_OV_SHUT_EN = 350
        ID_OV_SHUT_THRESHOLD = 351
        ID_OV_WARN_EN = 352
        ID_OV_WARN_THRESHOLD = 353
        ID_UF_SHUT_EN = 354
        ID_UF_SHUT_THRESHOLD = 355
        ID_UF_WARN_EN = 356
        ID_UF_WARN_THRESHOLD = 357
        ID_OF_SHUT_EN = 358
        ID_OF_SHUT_THRESHOLD = 359
        ID_OF_WARN_EN = 360
        ID_OF_WARN_THRESHOLD = 361
        ID_LOAD_CT_RATIO = 362
        ID_CM_OC_ACTION = 363
        ID_CM_OC_THRESHOLD = 364
        ID_CM_OC_DELAY = 365
        ID_CM_CT_CORRECTION = 366
        ID_CT_LOCATION = 367
        ID_FAN_CURR_MON_EN = 368
        ID_FAN_CURR_CT_RATIO = 369
        ID_FAN_CURR_HIGH_THRESHOLD = 370
        ID_FAN_CURR_HIGH_ACTION = 371
        ID_FAN_CURR_LOW_THRESHOLD = 372
        ID_FAN_CURR_LOW_ACTION = 373
        ID_FAN_CURR_MON_DELAY = 374
        ID_LM_RATING = 375
        ID_LM_FULL_LOAD_CURRENT = 376
        ID_LM_ACTION = 377
        ID_LM_THRESHOLD = 378
        ID_LM_DELAY = 379
        ID_LM_UNBALANCE_ACTION = 380
        ID_LM_UNBALANCE_TH = 381
        ID_LM_UNBALANCE_DELAY = 382
        ID_LM_UNBALANCE_LOAD_ACT_THRESHOLD = 383
        ID_MAINS_MON_ON = 384
        ID_MAINS_SYSTEM = 385
        ID_MAINS_PHASE_ROT_EN = 386
        ID_MAINS_PHASE_ROT_ACTION = 387
        ID_MAINS_3_PHASE_DISPLAY = 388
        ''' <summary>
        ''' The mains UV, OV, UF and OF groups take three ids each, EN, TRIP_THRESH, RETURN_THRESH,
        ''' starting at 389 + 3k. OF gives 389 + 9 = 398 and ends at 400.
        ''' </summary>
        ID_MAINS_UV_EN = 389
        ID_MAINS_UV_TRIP_THRESH = 390
        ID_MAINS_UV_RETURN_THRESH = 391
        ID_MAINS_OV_EN = 392
        ID_MAINS_OV_TRIP_THRESH = 393
        ID_MAINS_OV_RETURN_THRESH = 394
        ID_MAINS_UF_EN = 395
        ID_MAINS_UF_TRIP_THRESH = 396
        ID_MAINS_UF_RETURN_THRESH = 397
        ID_MAINS_OF_EN = 398
        ID_MAINS_OF_TRIP_THRESH = 399
        ID_MAINS_OF_RETURN_THRESH = 400
        ''' <summary>
        ''' The start settings from 401 to 411 interleave LOP, LLOP, disconnect and CA_VOLT entries
        ''' without a fixed stride, so no offset rule applies to them.
        ''' </summary>
        ID_START_ATTEMPTS = 401
        ID_START_USE_LOP = 402
        ID_START_LOP_THRESHOLD = 403
        ID_MON_LLOP_BEFORE_CRANK = 404
        ID_MON_LOP_BEFORE_CRANK = 405
        ID_START_USE_LLOP = 406
        ID_START_LLOP_DELAY = 407
        ID_START_DISCONN_FREQ = 408
        ID_START_DISCONN_RPM = 409
        ID_START_USE_CA_VOLT = 410
        ID_START_CA_THRESHOLD = 411
        ID_USE_MPU = 412
        ID_MPU_TEETH = 413
        ID_US_EN = 414
        ID_US_THRESHOLD = 415
        ID_US_DELAY = 416
        ID_OS_L1_THRESHOLD = 417
        ID_OS_L1_DELAY = 418
        ID_OS_L2_THRESHOLD = 419
        ID_LOW_VBAT_ACTION = 420
        ID_LOW_VBAT_THRESHOLD = 421
        ID_LOW_VBAT_DELAY = 422
        ID_HIGH_VBAT_ACTION = 423
        ID_HIGH_VBAT_THRESHOLD = 424
        ID_HIGH_VBAT_DELAY = 425
        ID_VBATT_MON_J1939 = 426
        ID_CA_ACTION = 427
        ID_CA_THRESHOLD = 428
        ID_CA_DELAY = 429
        ID_CA_BY_J1939 = 430
        ID_PH_TIMER = 431
        ID_PH_TEMP_EN = 432
        ID_PH_TEMP_VALUE = 433
        ID_AMB_TEMP_EN_DIS = 434
        ID_FILT_MAINT_ACTION = 435
        ID_FILT_MAINT_THRESHOLD = 436
        ID_FILT_MAINT_THRESHOLD_DAY = 437
        ID_FILT_MAINT_THRESHOLD_MONTH = 438
        ''' <summary>
        ''' ID_FILT_MAINT_THRESHOLD_YEAR holds the highest value, 439, so the enum has 440 members
        ''' and any array indexed by these values needs 440 slots. A member appended after it would
        ''' take 440.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_YEAR = 439

    End Enum

#End Region

#Region "Variables"

#End Region

#Region "Procedures"

#End Region

End Module
