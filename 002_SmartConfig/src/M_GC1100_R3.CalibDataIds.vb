' Assigns a fixed integer position from 0 to 295 to each calibration setting, grouped by function,
' with every value written out explicitly and the final member marking the end of the run.
Partial Module M_GC1100_R3

    ''' <summary>
    ''' Values climb by exactly one with no gaps or repeats. Because each one is written out by
    ''' hand, inserting a member in the middle means renumbering everything after it. Visual Basic
    ''' accepts two members with the same value without error, so a repeated or skipped number would
    ''' only show up as two settings sharing a slot or an unused hole.
    ''' </summary>
    Public Enum ID_CALIB_DATA_1_83
        ''' <summary>
        ''' The enum's underlying type is Integer by default, and its numbering starts at zero here.
        ''' </summary>
        ID_ACTIVE_PROFILE = 0
        ID_POWER_ON_MODE = 1
        ID_POWER_ON_LAMP_TEST = 2
        ID_DEEP_SLEEP_ENABLE = 3
        ID_LOAD_HISTOGRAM_ENABLE = 4
        ID_WARNING_AUTOCLEAR_LATCH = 5
        ID_CONTRAST = 6
        ''' <summary>
        ''' There are two scheduler blocks, each with six fields in the same order, so the second
        ''' block's fields are the first block's plus 6; for example, ID_SCHEDULER_EN_2 is 12 + 6 =
        ''' 18.
        ''' </summary>
        ID_POWER_SAVE_MODE = 7
        ID_COMM_MODE = 8
        ID_MODBUS_SLAVE_ID = 9
        ID_MODBUS_BAUDRATE = 10
        ID_MODBUS_PARITYBIT = 11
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
        ''' <summary>
        ''' Each digital input block has five fields in the fixed order source, polarity, action,
        ''' activation and delay. Inputs A to E sit back to back with a stride of 5, so
        ''' ID_DIG_IN_C_DELAY is 27 + 2*5 + 4 = 41.
        ''' </summary>
        ID_SCHEDULER_DG_ON_TIME_2 = 22
        ID_SCHEDULER_LOAD_EN_2 = 23
        ID_CYCLIC_TIMER_EN = 24
        ID_CYCLIC_DG_OFF_TIME = 25
        ID_CYCLIC_DG_ON_TIME = 26
        ID_DIG_IN_A_SOURCE = 27
        ID_DIG_IN_A_POLARITY = 28
        ID_DIG_IN_A_ACTION = 29
        ID_DIG_IN_A_ACTIVATION = 30
        ID_DIG_IN_A_DELAY = 31
        ID_DIG_IN_B_SOURCE = 32
        ID_DIG_IN_B_POLARITY = 33
        ID_DIG_IN_B_ACTION = 34
        ID_DIG_IN_B_ACTIVATION = 35
        ID_DIG_IN_B_DELAY = 36
        ID_DIG_IN_C_SOURCE = 37
        ID_DIG_IN_C_POLARITY = 38
        ID_DIG_IN_C_ACTION = 39
        ID_DIG_IN_C_ACTIVATION = 40
        ID_DIG_IN_C_DELAY = 41
        ID_DIG_IN_D_SOURCE = 42
        ID_DIG_IN_D_POLARITY = 43
        ID_DIG_IN_D_ACTION = 44
        ID_DIG_IN_D_ACTIVATION = 45
        ID_DIG_IN_D_DELAY = 46
        ''' <summary>
        ''' Input G breaks the stride of 5 by taking one extra leading field, ID_AN_IN_G_SENSOR.
        ''' That pushes its five digital fields to 53 through 57.
        ''' </summary>
        ID_DIG_IN_E_SOURCE = 47
        ID_DIG_IN_E_POLARITY = 48
        ID_DIG_IN_E_ACTION = 49
        ID_DIG_IN_E_ACTIVATION = 50
        ID_DIG_IN_E_DELAY = 51
        ID_AN_IN_G_SENSOR = 52
        ID_DIG_IN_G_SOURCE = 53
        ID_DIG_IN_G_POLARITY = 54
        ID_DIG_IN_G_ACTION = 55
        ID_DIG_IN_G_ACTIVATION = 56
        ID_DIG_IN_G_DELAY = 57
        ''' <summary>
        ''' The threshold-style settings that follow pair an enable flag with its threshold. The
        ''' pattern is enable, threshold, enable, threshold, then one more flag.
        ''' </summary>
        ID_HWT_SHUTDOWN_EN = 58
        ID_HWT_SHUTDOWN_THRESHOLD = 59
        ID_HWT_WARNING_EN = 60
        ID_HWT_WARNING_THRESHOLD = 61
        ID_HWT_OC_EN = 62
        ''' <summary>
        ''' Custom sensor table 2 alternates resistance and voltage points, starting at 63. Rn is 63
        ''' + 2*(n-1) and Vn is one more than Rn, so R5 is 63 + 8 = 71 and V5 is 72.
        ''' </summary>
        ID_CUST_SENS_2_R1 = 63
        ID_CUST_SENS_2_V1 = 64
        ID_CUST_SENS_2_R2 = 65
        ID_CUST_SENS_2_V2 = 66
        ID_CUST_SENS_2_R3 = 67
        ID_CUST_SENS_2_V3 = 68
        ID_CUST_SENS_2_R4 = 69
        ID_CUST_SENS_2_V4 = 70
        ID_CUST_SENS_2_R5 = 71
        ID_CUST_SENS_2_V5 = 72
        ID_CUST_SENS_2_R6 = 73
        ID_CUST_SENS_2_V6 = 74
        ID_CUST_SENS_2_R7 = 75
        ID_CUST_SENS_2_V7 = 76
        ID_CUST_SENS_2_R8 = 77
        ID_CUST_SENS_2_V8 = 78
        ID_CUST_SENS_2_R9 = 79
        ID_CUST_SENS_2_V9 = 80
        ID_CUST_SENS_2_R10 = 81
        ID_CUST_SENS_2_V10 = 82

        '************* AQUI COMIENZA GC1100
        ID_AN_IN_H_SENSOR = 83
        ''' <summary>
        ''' Input H has the same layout as input G: a sensor field at 83, then the five digital
        ''' fields at 84 to 88.
        ''' </summary>
        ID_DIG_IN_H_SOURCE = 84
        ID_DIG_IN_H_POLARITY = 85
        ID_DIG_IN_H_ACTION = 86
        ID_DIG_IN_H_ACTIVATION = 87
        ID_DIG_IN_H_DELAY = 88
        ID_LFL_SHUTDOWN_EN = 89
        ''' <summary>
        ''' Table 3 uses the same interleaving with base 97, so V10 is 97 + 2*9 + 1 = 116.
        ''' </summary>
        ID_LFL_SHUTDOWN_THRESHOLD = 90
        ID_LFL_NOTIFICATION_EN = 91
        ID_LFL_NOTIFICATION_THRESHOLD = 92
        ID_FUEL_THEFT_ALARM_EN = 93
        ID_FUEL_THEFT_THRESHOLD = 94
        ID_LFL_OC_EN = 95
        ID_FUEL_SENS_REFERENCE = 96

        ID_CUST_SENS_3_R1 = 97 'Custom settings - resistances 1-10, voltages 1-10
        ID_CUST_SENS_3_V1 = 98
        ID_CUST_SENS_3_R2 = 99
        ID_CUST_SENS_3_V2 = 100
        ID_CUST_SENS_3_R3 = 101
        ID_CUST_SENS_3_V3 = 102
        ID_CUST_SENS_3_R4 = 103
        ID_CUST_SENS_3_V4 = 104
        ID_CUST_SENS_3_R5 = 105
        ID_CUST_SENS_3_V5 = 106
        ID_CUST_SENS_3_R6 = 107
        ID_CUST_SENS_3_V6 = 108
        ID_CUST_SENS_3_R7 = 109
        ID_CUST_SENS_3_V7 = 110
        ID_CUST_SENS_3_R8 = 111
        ID_CUST_SENS_3_V8 = 112
        ID_CUST_SENS_3_R9 = 113
        ID_CUST_SENS_3_V9 = 114
        ID_CUST_SENS_3_R10 = 115
        ID_CUST_SENS_3_V10 = 116

        ''' <summary>
        ''' Input F is placed after H and table 3 rather than between E and G. Its position comes
        ''' only from the values written here, not from alphabetical order.
        ''' </summary>
        ID_AN_IN_F_SENSOR = 117
        ID_DIG_IN_F_SOURCE = 118
        ID_DIG_IN_F_POLARITY = 119
        ID_DIG_IN_F_ACTION = 120
        ID_DIG_IN_F_ACTIVATION = 121
        ID_DIG_IN_F_DELAY = 122
        ''' <summary>
        ''' This group has the same enable, threshold, enable, threshold, flag pattern as the block
        ''' starting at 58.
        ''' </summary>
        ID_LOP_SHUTDOWN_EN = 123
        ID_LOP_SHUTDOWN_THRESHOLD = 124
        ID_LOP_WARNING_EN = 125
        ID_LOP_WARNING_THRESHOLD = 126
        ID_LOP_OC_EN = 127

        ''' <summary>
        ''' Table 4 uses base 128, so R1 is 128 and V10 is 128 + 19 = 147.
        ''' </summary>
        ID_CUST_SENS_4_R1 = 128 'Custom settings - resistances 1-10, voltages 1-10
        ID_CUST_SENS_4_V1 = 129
        ID_CUST_SENS_4_R2 = 130
        ID_CUST_SENS_4_V2 = 131
        ID_CUST_SENS_4_R3 = 132
        ID_CUST_SENS_4_V3 = 133
        ID_CUST_SENS_4_R4 = 134
        ID_CUST_SENS_4_V4 = 135
        ID_CUST_SENS_4_R5 = 136
        ID_CUST_SENS_4_V5 = 137
        ID_CUST_SENS_4_R6 = 138
        ID_CUST_SENS_4_V6 = 139
        ID_CUST_SENS_4_R7 = 140
        ID_CUST_SENS_4_V7 = 141
        ID_CUST_SENS_4_R8 = 142
        ID_CUST_SENS_4_V8 = 143
        ID_CUST_SENS_4_R9 = 144
        ID_CUST_SENS_4_V9 = 145
        ID_CUST_SENS_4_R10 = 146
        ID_CUST_SENS_4_V10 = 147

        ''' <summary>
        ''' Each digital output has only two fields, source and polarity, giving a stride of 2.
        ''' Output E's source is 148 + 2*4 = 156.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE = 148
        ID_DIG_OUT_A_POLARITY = 149
        ID_DIG_OUT_B_SOURCE = 150
        ID_DIG_OUT_B_POLARITY = 151
        ID_DIG_OUT_C_SOURCE = 152
        ID_DIG_OUT_C_POLARITY = 153
        ID_DIG_OUT_D_SOURCE = 154
        ID_DIG_OUT_D_POLARITY = 155
        ID_DIG_OUT_E_SOURCE = 156
        ID_DIG_OUT_E_POLARITY = 157
        ID_DIG_OUT_F_SOURCE = 158
        ID_DIG_OUT_F_POLARITY = 159

        ID_TMR_OF_CRANKING = 160
        ID_TMR_OF_CRANK_REST = 161
        ID_TMR_MANUAL_MODE_START = 162
        ID_TMR_AUTO_MODE_START = 163
        ID_TMR_OF_MON_ON = 164
        ID_MON_COUNT_MAINS = 165
        ID_MON_COUNT_DG = 166
        ID_TMR_OF_WARMUP = 167
        ID_TMR_OF_RETURN = 168
        ID_TMR_OF_COOLING = 169
        ID_TMR_OF_FAIL_TO_STOP = 170
        ID_TMR_OF_STOP_HOLD = 171
        ID_TMR_OF_TRANSFER = 172
        ID_TMR_OF_POWER_SAVE = 173
        ID_TMR_OF_PAGE = 174
        ID_TMR_OF_DEEP_SLEEP = 175
        ID_TMR_OF_AUDIBLE_ALARM = 176

        ID_ALT_TYPE = 177
        ID_ALT_POLES = 178
        ID_ALT_SYS = 179
        ID_ALT_LOADING_VOLT = 180
        ID_ALT_LOADING_FREQ = 181
        ID_DG_PHASE_ROT_EN = 182
        ID_DG_PHASE_ROT_ACTION = 183
        ID_AUTO_LOAD_TRANSFER = 184

        ''' <summary>
        ''' This block holds four protections, each with a shutdown enable and threshold followed by
        ''' a warning enable and threshold. Each protection therefore spans 4 values, and
        ''' ID_OF_WARN_THRESHOLD ends the block at 185 + 15 = 200.
        ''' </summary>
        ID_UV_SHUT_EN = 185
        ID_UV_SHUT_THRESHOLD = 186
        ID_UV_WARN_EN = 187
        ID_UV_WARN_THRESHOLD = 188
        ID_OV_SHUT_EN = 189
        ID_OV_SHUT_THRESHOLD = 190
        ID_OV_WARN_EN = 191
        ID_OV_WARN_THRESHOLD = 192
        ID_UF_SHUT_EN = 193
        ID_UF_SHUT_THRESHOLD = 194
        ID_UF_WARN_EN = 195
        ID_UF_WARN_THRESHOLD = 196
        ID_OF_SHUT_EN = 197
        ID_OF_SHUT_THRESHOLD = 198
        ID_OF_WARN_EN = 199
        ID_OF_WARN_THRESHOLD = 200

        ID_CM_CR_PRIM = 201
        ID_CM_OC_ACTION = 202
        ID_CM_OC_THRESHOLD = 203
        ID_CM_OC_DELAY = 204
        ID_CM_CT_CORRECTION = 205
        ID_CT_LOCATION = 206
        ID_LM_RATING = 207
        ID_LM_ACTION = 208
        ID_LM_THRESHOLD = 209
        ID_LM_DELAY = 210
        ID_LM_UNBALANCE_ACTION = 211
        ID_LM_UNBALANCE_TH = 212
        ID_LM_UNBALANCE_DELAY = 213
        ID_LM_EXT_OVLD_TRIP_EN = 214
        ID_LM_EXT_OVLD_TRIP_THRESH = 215

        ID_MAINS_MON_ON = 216
        ID_MAINS_SYSTEM = 217
        ID_MAINS_PHASE_ROT_EN = 218
        ID_MAINS_PHASE_ROT_ACTION = 219
        ''' <summary>
        ''' After four general fields, the mains limits come as four triples of enable, trip
        ''' threshold and return threshold. ID_MAINS_OF_RETURN_THRESH is 220 + 3*3 + 2 = 231.
        ''' </summary>
        ID_MAINS_UV_EN = 220
        ID_MAINS_UV_TRIP_THRESH = 221
        ID_MAINS_UV_RETURN_THRESH = 222
        ID_MAINS_OV_EN = 223
        ID_MAINS_OV_TRIP_THRESH = 224
        ID_MAINS_OV_RETURN_THRESH = 225
        ID_MAINS_UF_EN = 226
        ID_MAINS_UF_TRIP_THRESH = 227
        ID_MAINS_UF_RETURN_THRESH = 228
        ID_MAINS_OF_EN = 229
        ID_MAINS_OF_TRIP_THRESH = 230
        ID_MAINS_OF_RETURN_THRESH = 231

        ID_START_ATTEMPTS = 232
        ID_START_USE_LOP = 233
        ID_START_LOP_THRESHOLD = 234
        ID_MON_LLOP_BEFORE_CRANK = 235
        ID_MON_LOP_BEFORE_CRANK = 236
        ID_START_USE_LLOP = 237
        ID_START_LLOP_DELAY = 238
        ID_START_DISCONN_FREQ = 239
        ID_START_DISCONN_RPM = 240
        ID_START_USE_CA_VOLT = 241
        ID_START_CA_THRESHOLD = 242
        ID_USE_MPU = 243
        ID_MPU_TEETH = 244

        ID_US_EN = 245
        ID_US_THRESHOLD = 246
        ID_US_DELAY = 247
        ID_OS_L1_THRESHOLD = 248
        ID_OS_L1_DELAY = 249
        ID_OS_L2_THRESHOLD = 250

        ID_LOW_VBAT_ACTION = 251
        ID_LOW_VBAT_THRESHOLD = 252
        ID_LOW_VBAT_DELAY = 253
        ID_HIGH_VBAT_ACTION = 254
        ID_HIGH_VBAT_THRESHOLD = 255
        ID_HIGH_VBAT_DELAY = 256

        ID_CA_ACTION = 257
        ID_CA_THRESHOLD = 258
        ID_CA_DELAY = 259

        ID_PH_TIMER = 260
        ID_PH_TEMP_EN = 261
        ID_PH_TEMP_VALUE = 262

        ID_FILT_MAINT_ACTION = 263
        ID_FILT_MAINT_THRESHOLD = 264
        ''' <summary>
        ''' The filter maintenance threshold is followed by three separate fields for day, month and
        ''' year, so it takes four consecutive slots instead of one.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_DAY = 265
        ID_FILT_MAINT_THRESHOLD_MONTH = 266
        ID_FILT_MAINT_THRESHOLD_YEAR = 267

        ID_EGOV_ACT_APPLICATION = 268
        ID_EGOV_ACT_SPEED = 269
        ID_EGOV_DIR = 270
        ID_EGOV_CRANK_BOOST = 271
        ID_EGOV_INIT_LOW_SPEED_DELAY = 272
        ID_EGOV_INIT_LOW_SPEED = 273
        ID_EGOV_RPM_PID_ON = 274
        ID_EGOV_RAMP_UP_TIME = 275


        ''' <summary>
        ''' The GEN and ENG groups list the same eight fields in the same order, so each ENG value
        ''' is its GEN counterpart plus 8; for example, ID_EGOV_ENG_KP is 279 + 8 = 287.
        ''' </summary>
        ID_EGOV_SET_POINT_SELECTION = 276
        ID_EGOV_PERCENT_DROOP = 277
        ID_EGOV_GEN_SET_SPEED = 278
        ID_EGOV_GEN_KP = 279
        ID_EGOV_GEN_KI = 280
        ID_EGOV_GEN_KD = 281
        ID_EGOV_GEN_DITHER = 282
        ID_EGOV_GEN_GAIN_SCHEDULE = 283
        ID_EGOV_GEN_LOADING_FAC = 284
        ID_EGOV_GEN_UNLOADING_FAC = 285
        ID_EGOV_ENG_SET_SPEED = 286
        ID_EGOV_ENG_KP = 287
        ID_EGOV_ENG_KI = 288
        ID_EGOV_ENG_KD = 289
        ID_EGOV_ENG_DITHER = 290
        ID_EGOV_ENG_GAIN_SCHEDULE = 291
        ID_EGOV_ENG_LOADING_FAC = 292
        ID_EGOV_ENG_UNLOADING_FAC = 293
        ID_EGOV_RUNNING_STEPS = 294
        ''' <summary>
        ''' Numbering starts at zero with no gaps, so this value equals the number of members before
        ''' it. Any member added after ID_EGOV_RUNNING_STEPS needs 295, and this member then moves
        ''' up by one.
        ''' </summary>
        ID_CALIB_PARAM_LAST = 295

    End Enum

End Module
