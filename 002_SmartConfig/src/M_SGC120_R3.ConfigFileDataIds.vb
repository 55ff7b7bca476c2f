' Gives every configuration data item in this module a fixed integer identifier, declared as one
' enumeration inside a partial module so that other parts of the module can use it. Every member
' has its value written out, and the values run contiguously from 0 to 353 with no gaps or
' repeats, for 354 members in all. Related settings sit in consecutive runs, and many are repeated
' blocks with a fixed stride. For those blocks, the identifier of a repeated item equals the first
' block's member plus a multiple of the stride.
Partial Module M_SGC120_R3

    ''' <summary>
    ''' Visual Basic accepts duplicate enum values silently, and every value here is written by
    ''' hand. Inserting a member anywhere but after ID_EGOV_RUNNING_STEPS therefore means
    ''' renumbering every member after it. The listed order, not alphabetical order, decides each
    ''' number.
    ''' </summary>
    Enum ID_CONFIG_FILE_DATA_SGC120_R3
        ID_PROFILE_NAME = 0
        ID_POWER_ON_MODE = 1
        ID_POWER_ON_LAMP_TEST = 2
        ID_DEEP_SLEEP_ENABLE = 3
        ID_WARNING_AUTOCLEAR_LATCH = 4
        ID_LANGUAGE = 5
        ID_CONTRAST = 6
        ID_POWER_SAVE_MODE = 7
        ID_COMM_MODE = 8
        ID_MODBUS_SLAVE_ID = 9
        ID_MODBUS_BAUDRATE = 10
        ID_MODBUS_PARITYBIT = 11
        ''' <summary>
        ''' Two scheduler blocks of six fields each, in the same field order. A scheduler 2 field is
        ''' its scheduler 1 counterpart plus 6; for example, ID_SCHEDULER_START_TIME_2 = 15 + 6 =
        ''' 21.
        ''' </summary>
        ID_SCHEDULER_EN_1 = 12
        ID_SCHEDULER_OCCR_1 = 13
        ID_SCHEDULER_START_DAY_1 = 14
        ID_SCHEDULER_START_TIME_1 = 15
        ID_SCHEDULER_DG_ON_TIME_1 = 16
        ID_SCHEDULER_LOAD_EN_1 = 17
        ID_SCHEDULER_EN_2 = 18
        ID_SCHEDULER_OCCR_2 = 19
        ID_SCHEDULER_START_DAY_2 = 20
        ID_SCHEDULER_START_TIME_2 = 21
        ID_SCHEDULER_DG_ON_TIME_2 = 22
        ID_SCHEDULER_LOAD_EN_2 = 23
        ''' <summary>
        ''' Digital inputs A to E take six consecutive IDs each, in the order source, name,
        ''' polarity, action, activation, delay. A field of input n (A = 0) is its input A
        ''' counterpart plus 6n, so input D delay is 29 + 18 = 47.
        ''' </summary>
        ID_DIG_IN_A_SOURCE = 24
        ID_DIG_IN_A_NAME = 25
        ID_DIG_IN_A_POLARITY = 26
        ID_DIG_IN_A_ACTION = 27
        ID_DIG_IN_A_ACTIVATION = 28
        ID_DIG_IN_A_DELAY = 29
        ID_DIG_IN_B_SOURCE = 30
        ID_DIG_IN_B_NAME = 31
        ID_DIG_IN_B_POLARITY = 32
        ID_DIG_IN_B_ACTION = 33
        ID_DIG_IN_B_ACTIVATION = 34
        ID_DIG_IN_B_DELAY = 35
        ID_DIG_IN_C_SOURCE = 36
        ID_DIG_IN_C_NAME = 37
        ID_DIG_IN_C_POLARITY = 38
        ID_DIG_IN_C_ACTION = 39
        ID_DIG_IN_C_ACTIVATION = 40
        ID_DIG_IN_C_DELAY = 41
        ID_DIG_IN_D_SOURCE = 42
        ID_DIG_IN_D_NAME = 43
        ID_DIG_IN_D_POLARITY = 44
        ID_DIG_IN_D_ACTION = 45
        ID_DIG_IN_D_ACTIVATION = 46
        ID_DIG_IN_D_DELAY = 47
        ID_DIG_IN_E_SOURCE = 48
        ID_DIG_IN_E_NAME = 49
        ID_DIG_IN_E_POLARITY = 50
        ID_DIG_IN_E_ACTION = 51
        ID_DIG_IN_E_ACTIVATION = 52
        ID_DIG_IN_E_DELAY = 53

        ID_AN_IN_G_SENSOR = 54
        ID_DIG_IN_G_SOURCE = 55
        ID_DIG_IN_G_NAME = 56
        ID_DIG_IN_G_POLARITY = 57
        ID_DIG_IN_G_ACTION = 58
        ID_DIG_IN_G_ACTIVATION = 59
        ID_DIG_IN_G_DELAY = 60

        ID_ENG_TEMP_OC_EN = 61
        ''' <summary>
        ''' Ten R/V points are stored interleaved, R before V. Point k's R is 62 + 2(k - 1) and its
        ''' V is one more, so R4 is 68 and V4 is 69. Sensors 3 and 4 use the same layout starting at
        ''' 98 and 126.
        ''' </summary>
        ID_CUST_SENS_2_R1 = 62
        ID_CUST_SENS_2_V1 = 63
        ID_CUST_SENS_2_R2 = 64
        ID_CUST_SENS_2_V2 = 65
        ID_CUST_SENS_2_R3 = 66
        ID_CUST_SENS_2_V3 = 67
        ID_CUST_SENS_2_R4 = 68
        ID_CUST_SENS_2_V4 = 69
        ID_CUST_SENS_2_R5 = 70
        ID_CUST_SENS_2_V5 = 71
        ID_CUST_SENS_2_R6 = 72
        ID_CUST_SENS_2_V6 = 73
        ID_CUST_SENS_2_R7 = 74
        ID_CUST_SENS_2_V7 = 75
        ID_CUST_SENS_2_R8 = 76
        ID_CUST_SENS_2_V8 = 77
        ID_CUST_SENS_2_R9 = 78
        ID_CUST_SENS_2_V9 = 79
        ID_CUST_SENS_2_R10 = 80
        ID_CUST_SENS_2_V10 = 81

        ID_AN_IN_H_SENSOR = 82
        ID_DIG_IN_H_SOURCE = 83
        ID_DIG_IN_H_NAME = 84
        ID_DIG_IN_H_POLARITY = 85
        ID_DIG_IN_H_ACTION = 86
        ID_DIG_IN_H_ACTIVATION = 87
        ID_DIG_IN_H_DELAY = 88

        ''' <summary>
        ''' The LFL limits come as shutdown enable and threshold, then notification enable and
        ''' threshold, followed by the tank capacity at 93.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN = 89
        ID_LFL_SHUTDOWN_THRESHOLD = 90
        ID_LFL_NOTIFICATION_EN = 91
        ID_LFL_NOTIFICATION_THRESHOLD = 92
        ID_LFL_FUEL_TANK_CAPACITY = 93

        ID_FUEL_THEFT_ALARM_EN = 94
        ID_FUEL_THEFT_THRESHOLD = 95

        ID_LFL_OC_EN = 96
        ID_FUEL_SENS_REFERENCE = 97
        ''' <summary>
        ''' Same interleaved R/V layout as sensor 2, starting at 98, so R7 is 98 + 12 = 110 and V10
        ''' ends the table at 117.
        ''' </summary>
        ID_CUST_SENS_3_R1 = 98
        ID_CUST_SENS_3_V1 = 99
        ID_CUST_SENS_3_R2 = 100
        ID_CUST_SENS_3_V2 = 101
        ID_CUST_SENS_3_R3 = 102
        ID_CUST_SENS_3_V3 = 103
        ID_CUST_SENS_3_R4 = 104
        ID_CUST_SENS_3_V4 = 105
        ID_CUST_SENS_3_R5 = 106
        ID_CUST_SENS_3_V5 = 107
        ID_CUST_SENS_3_R6 = 108
        ID_CUST_SENS_3_V6 = 109
        ID_CUST_SENS_3_R7 = 110
        ID_CUST_SENS_3_V7 = 111
        ID_CUST_SENS_3_R8 = 112
        ID_CUST_SENS_3_V8 = 113
        ID_CUST_SENS_3_R9 = 114
        ID_CUST_SENS_3_V9 = 115
        ID_CUST_SENS_3_R10 = 116
        ID_CUST_SENS_3_V10 = 117

        ID_AN_IN_F_SENSOR = 118
        ID_DIG_IN_F_SOURCE = 119
        ID_DIG_IN_F_NAME = 120
        ID_DIG_IN_F_POLARITY = 121
        ID_DIG_IN_F_ACTION = 122
        ID_DIG_IN_F_ACTIVATION = 123
        ID_DIG_IN_F_DELAY = 124

        ID_LOP_RES_OC_EN = 125
        ID_CUST_SENS_4_R1 = 126
        ID_CUST_SENS_4_V1 = 127
        ID_CUST_SENS_4_R2 = 128
        ID_CUST_SENS_4_V2 = 129
        ID_CUST_SENS_4_R3 = 130
        ID_CUST_SENS_4_V3 = 131
        ID_CUST_SENS_4_R4 = 132
        ID_CUST_SENS_4_V4 = 133
        ID_CUST_SENS_4_R5 = 134
        ID_CUST_SENS_4_V5 = 135
        ID_CUST_SENS_4_R6 = 136
        ID_CUST_SENS_4_V6 = 137
        ID_CUST_SENS_4_R7 = 138
        ID_CUST_SENS_4_V7 = 139
        ID_CUST_SENS_4_R8 = 140
        ID_CUST_SENS_4_V8 = 141
        ID_CUST_SENS_4_R9 = 142
        ID_CUST_SENS_4_V9 = 143
        ID_CUST_SENS_4_R10 = 144
        ID_CUST_SENS_4_V10 = 145

        ID_AN_IN_I_SENSOR = 146
        ID_DIG_IN_I_SOURCE = 147
        ID_DIG_IN_I_NAME = 148
        ID_DIG_IN_I_POLARITY = 149
        ID_DIG_IN_I_ACTION = 150
        ID_DIG_IN_I_ACTIVATION = 151
        ID_DIG_IN_I_DELAY = 152

        ID_SENS4_SHUTDOWN_EN = 153
        ID_SENS4_SHUTDOWN_THRESHOLD = 154
        ID_SENS4_WARNING_EN = 155
        ID_SENS4_WARNING_THRESHOLD = 156
        ID_SENS4_OC_EN = 157

        ''' <summary>
        ''' Sensor 1's table uses I/O pairs instead of R/V but keeps the same interleaving, ten
        ''' points from 158 to 177. For example, I5 is 158 + 8 = 166 and O5 is 167.
        ''' </summary>
        ID_CUST_SENS_1_I1 = 158
        ID_CUST_SENS_1_O1 = 159
        ID_CUST_SENS_1_I2 = 160
        ID_CUST_SENS_1_O2 = 161
        ID_CUST_SENS_1_I3 = 162
        ID_CUST_SENS_1_O3 = 163
        ID_CUST_SENS_1_I4 = 164
        ID_CUST_SENS_1_O4 = 165
        ID_CUST_SENS_1_I5 = 166
        ID_CUST_SENS_1_O5 = 167
        ID_CUST_SENS_1_I6 = 168
        ID_CUST_SENS_1_O6 = 169
        ID_CUST_SENS_1_I7 = 170
        ID_CUST_SENS_1_O7 = 171
        ID_CUST_SENS_1_I8 = 172
        ID_CUST_SENS_1_O8 = 173
        ID_CUST_SENS_1_I9 = 174
        ID_CUST_SENS_1_O9 = 175
        ID_CUST_SENS_1_I10 = 176
        ID_CUST_SENS_1_O10 = 177

        ''' <summary>
        ''' Digital outputs A to F take two IDs each, source then polarity, so output n (A = 0)
        ''' starts at 178 + 2n. Output E's source is therefore 186.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE = 178
        ID_DIG_OUT_A_POLARITY = 179
        ID_DIG_OUT_B_SOURCE = 180
        ID_DIG_OUT_B_POLARITY = 181
        ID_DIG_OUT_C_SOURCE = 182
        ID_DIG_OUT_C_POLARITY = 183
        ID_DIG_OUT_D_SOURCE = 184
        ID_DIG_OUT_D_POLARITY = 185
        ID_DIG_OUT_E_SOURCE = 186
        ID_DIG_OUT_E_POLARITY = 187
        ID_DIG_OUT_F_SOURCE = 188
        ID_DIG_OUT_F_POLARITY = 189

        ''' <summary>
        ''' Not every member of the run from 190 to 207 is a timer. ID_MON_COUNT_MAINS and
        ''' ID_MON_COUNT_DG sit between ID_TMR_OF_MON_ON and ID_TMR_OF_WARMUP.
        ''' </summary>
        ID_TMR_OF_CRANKING = 190
        ID_TMR_OF_CRANK_REST = 191
        ID_TMR_MANUAL_MODE_START = 192
        ID_TMR_AUTO_MODE_START = 193
        ID_TMR_OF_MON_ON = 194
        ID_MON_COUNT_MAINS = 195
        ID_MON_COUNT_DG = 196
        ID_TMR_OF_WARMUP = 197
        ID_TMR_OF_RETURN = 198
        ID_TMR_OF_COOLING = 199
        ID_TMR_OF_FAIL_TO_STOP = 200
        ID_TMR_OF_STOP_HOLD = 201
        ID_TMR_OF_TRANSFER = 202
        ID_TMR_OF_POWER_SAVE = 203
        ID_TMR_OF_PAGE = 204
        ID_TMR_OF_DEEP_SLEEP = 205
        ID_TMR_OF_AUDIBLE_ALARM = 206
        ID_TMR_OF_AUTO_EXIT = 207

        ID_ALT_TYPE = 208
        ID_ALT_POLES = 209
        ID_ALT_SYS = 210
        ID_ALT_LOADING_VOLT = 211
        ID_ALT_LOADING_FREQ = 212
        ID_DG_PHASE_ROT_EN = 213
        ID_DG_PHASE_ROT_ACTION = 214
        ID_AUTO_LOAD_TRANSFER = 215

        ''' <summary>
        ''' Generator limits come as four quantities (UV, OV, UF, OF). Each has a shutdown enable,
        ''' shutdown threshold, warning enable and warning threshold, so each quantity starts four
        ''' after the previous one: 216, 220, 224, 228.
        ''' </summary>
        ID_UV_SHUT_EN = 216
        ID_UV_SHUT_THRESHOLD = 217
        ID_UV_WARN_EN = 218
        ID_UV_WARN_THRESHOLD = 219
        ID_OV_SHUT_EN = 220
        ID_OV_SHUT_THRESHOLD = 221
        ID_OV_WARN_EN = 222
        ID_OV_WARN_THRESHOLD = 223
        ID_UF_SHUT_EN = 224
        ID_UF_SHUT_THRESHOLD = 225
        ID_UF_WARN_EN = 226
        ID_UF_WARN_THRESHOLD = 227
        ID_OF_SHUT_EN = 228
        ID_OF_SHUT_THRESHOLD = 229
        ID_OF_WARN_EN = 230
        ID_OF_WARN_THRESHOLD = 231

        ''' <summary>
        ''' Current and load settings share one contiguous run from 232 to 244. Load unbalance
        ''' reuses the action, threshold, delay order of the load block just before it.
        ''' </summary>
        ID_CM_CR_PRIM = 232
        ID_CM_OC_ACTION = 233
        ID_CM_OC_THRESHOLD = 234
        ID_CM_OC_DELAY = 235
        ID_CM_CT_CORRECTION = 236
        ID_CT_LOCATION = 237
        ID_LM_RATING = 238
        ID_LM_ACTION = 239
        ID_LM_THRESHOLD = 240
        ID_LM_DELAY = 241
        ID_LM_UNBALANCE_ACTION = 242
        ID_LM_UNBALANCE_TH = 243
        ID_LM_UNBALANCE_DELAY = 244

        ID_MAINS_MON_ON = 245
        ID_MAINS_SYSTEM = 246
        ID_MAINS_PHASE_ROT_EN = 247
        ID_MAINS_PHASE_ROT_ACTION = 248
        ID_MAINS_PARTIAL_HEALTHY_EN = 249
        ''' <summary>
        ''' Each of the four mains limits has an enable, a trip threshold and a return threshold,
        ''' three IDs apiece from 250. ID_MAINS_OF_EN is therefore 250 + 9 = 259.
        ''' </summary>
        ID_MAINS_UV_EN = 250
        ID_MAINS_UV_TRIP_THRESH = 251
        ID_MAINS_UV_RETURN_THRESH = 252
        ID_MAINS_OV_EN = 253
        ID_MAINS_OV_TRIP_THRESH = 254
        ID_MAINS_OV_RETURN_THRESH = 255
        ID_MAINS_UF_EN = 256
        ID_MAINS_UF_TRIP_THRESH = 257
        ID_MAINS_UF_RETURN_THRESH = 258
        ID_MAINS_OF_EN = 259
        ID_MAINS_OF_TRIP_THRESH = 260
        ID_MAINS_OF_RETURN_THRESH = 261

        '//START PROTECTION SUMMARY
        ID_START_ATTEMPTS = 262

        ID_START_USE_LOP = 263
        ID_START_LOP_THRESHOLD = 264
        ID_MON_LLOP_BEFORE_CRANK = 265
        ID_MON_LOP_BEFORE_CRANK = 266

        ID_START_USE_LLOP = 267
        ID_START_LLOP_DELAY = 268
        ID_START_DISCONN_FREQ = 269
        ID_START_DISCONN_RPM = 270
        ID_START_USE_CA_VOLT = 271
        ID_START_CA_THRESHOLD = 272

        '//MPU
        ID_USE_MPU = 273
        ID_MPU_TEETH = 274
        ID_WPOINT_FACTOR = 275
        ID_US_EN = 276
        ID_US_THRESHOLD = 277
        ID_US_DELAY = 278
        ''' <summary>
        ''' Overspeed has two level thresholds, but only level 1 has a delay ID, so
        ''' ID_OS_L2_THRESHOLD is followed directly by the battery settings.
        ''' </summary>
        ID_OS_L1_THRESHOLD = 279
        ID_OS_L1_DELAY = 280
        ID_OS_L2_THRESHOLD = 281
        ID_LOW_VBAT_ACTION = 282
        ''' <summary>
        ''' Low and high battery use the same action, threshold, delay order, three apart: 282 and
        ''' 285.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD = 283
        ID_LOW_VBAT_DELAY = 284
        ID_HIGH_VBAT_ACTION = 285
        ID_HIGH_VBAT_THRESHOLD = 286
        ID_HIGH_VBAT_DELAY = 287

        '//Charge Alternator'
        ID_CA_ACTION = 288
        ID_CA_THRESHOLD = 289
        ID_CA_DELAY = 290

        '//Pre Heating'
        ID_PH_TIMER = 291
        ID_PH_TEMP_EN = 292
        ID_PH_TEMP_VALUE = 293

        ID_ENGINE_TYPE = 294
        ID_OIL_PRESS_ECU_EN = 295
        ID_COOLENT_TEMP_ECU_EN = 296
        ID_ENGINE_SPEED_ECU_EN = 297

        ID_ENGINE_RUN_HOURS_FROM_ECU = 298
        ID_BATT_VTG_FROM_ECU = 299

        ID_SPEED_TO_ECU = 300
        ID_REQ_SPEED = 301
        ID_START_ENG_CMD_ECU = 302
        ID_PREHEAT_CMD_ECU = 303
        ID_SGC_SOURCE_ADDRESS = 304
        ID_ECU_SOURCE_ADDRESS = 305
        ''' <summary>
        ''' Comm failure and each of the four CAN lamps share the triple action, activation,
        ''' activation delay. From 306 the blocks step by 3, so the amber lamp starts at 309, the
        ''' red lamp at 312, the MIL lamp at 315 and the protect lamp at 318.
        ''' </summary>
        ID_COMM_FAILURE_ALARM_ACTION = 306
        ID_COMM_FAILURE_ACTIVATION = 307
        ID_COMM_FAILURE_ACTIVATION_DELAY = 308
        ID_CAN_AMBER_LAMP_ACTION = 309
        ID_CAN_AMBER_LAMP_ACTIVATION = 310
        ID_CAN_AMBER_LAMP_ACTIVATION_DELAY = 311
        ID_CAN_RED_LAMP_ACTION = 312
        ID_CAN_RED_LAMP_ACTIVATION = 313
        ID_CAN_RED_LAMP_ACTIVATION_DELAY = 314
        ID_CAN_MIL_LAMP_ACTION = 315
        ID_CAN_MIL_LAMP_ACTIVATION = 316
        ID_CAN_MIL_LAMP_ACTIVATION_DELAY = 317
        ID_CAN_PROTECT_LAMP_ACTION = 318
        ID_CAN_PROTECT_LAMP_ACTIVATION = 319
        ID_CAN_PROTECT_LAMP_ACTIVATION_DELAY = 320

'//Engine ECU Config
        ID_LOP_RES_SHUTDOWN_EN = 321
        ID_LOP_RES_SHUTDOWN_THRESHOLD = 322
        ID_LOP_RES_WARNING_EN = 323
        ID_LOP_RES_WARNING_THRESHOLD = 324
        ''' <summary>
        ''' The LOP resistive and engine temperature limits use the same four-field order as the
        ''' generator limits: shutdown enable, shutdown threshold, warning enable, warning
        ''' threshold.
        ''' </summary>
        ID_ENG_TEMP_SHUTDOWN_EN = 325
        ID_ENG_TEMP_SHUTDOWN_THRESHOLD = 326
        ID_ENG_TEMP_WARNING_EN = 327
        ID_ENG_TEMP_WARNING_THRESHOLD = 328


        ID_FILT_MAINT_ACTION = 329
        ID_FILT_MAINT_THRESHOLD = 330
        ''' <summary>
        ''' The maintenance due date is held as three separate IDs for day, month and year, next to
        ''' a separate threshold ID.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_DAY = 331
        ID_FILT_MAINT_THRESHOLD_MONTH = 332
        ID_FILT_MAINT_THRESHOLD_YEAR = 333

        '// Electronic GOverner Configuration
        ID_EGOV_ACT_APPLICATION = 334
        ID_EGOV_ACT_SPEED = 335
        ID_EGOV_DIR = 336
        ID_EGOV_CRANK_BOOST = 337
        ID_EGOV_INIT_LOW_SPEED_DELAY = 338
        ID_EGOV_INIT_LOW_SPEED = 339
        ID_EGOV_RPM_PID_ON = 340
        ID_EGOV_RAMP_UP_TIME = 341
        ID_EGOV_PID_ON_TIME = 342
        ID_EGOV_SET_POINT_SELECTION = 343
        ID_EGOV_PERCENT_DROOP = 344
        ID_EGOV_GEN_SET_SPEED = 345
        ''' <summary>
        ''' The three gain terms occupy consecutive IDs 346, 347 and 348, in KP, KI, KD order.
        ''' </summary>
        ID_EGOV_GEN_KP = 346
        ID_EGOV_GEN_KI = 347
        ID_EGOV_GEN_KD = 348
        ID_EGOV_GEN_DITHER = 349
        ID_EGOV_GEN_GAIN_SCHEDULE = 350
        ID_EGOV_GEN_LOADING_FAC = 351
        ID_EGOV_GEN_UNLOADING_FAC = 352
        ''' <summary>
        ''' This is the highest value in the enumeration. A setting added after it would take 354
        ''' without moving any earlier identifier.
        ''' </summary>
        ID_EGOV_RUNNING_STEPS = 353


    End Enum

End Module
