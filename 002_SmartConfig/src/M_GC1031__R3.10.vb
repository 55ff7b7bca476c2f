Partial Module M_GC1031__R3

    ''' <summary>
    ''' One row per ID_CALIB_DATA_GC1031_R3 member (309 rows) and 12 columns: value, second value, min, max, ...,
    ''' scale divisor in column 5. The factory values are not held here yet.
    ''' </summary>
    Friend Parameter_array_GC1031_R3(308, 11) As Integer

    Enum ID_CALIB_DATA_GC1031_R3
        ID_POWER_ON_MODE = 0        '     CBHMI_Settings.asp Page
        ID_POWER_ON_LAMP_TEST = 1
        ID_DEEP_SLEEP_ENABLE = 2
        ID_LOAD_HISTOGRAM_ENABLE = 3
        ID_WARNING_AUTOCLEAR_LATCH = 4
        ID_LANGUAGE = 5
        ID_DAYLIGHT_SAVING = 6
        ID_CONTRAST = 7
        ID_POWER_SAVE_MODE = 8
        ID_COMM_MODE = 9
        ID_MODBUS_SLAVE_ID = 10
        ID_MODBUS_BAUDRATE = 11
        ID_MODBUS_PARITYBIT = 12
        ID_EXERCISE_OPTION = 13        'CBHMI_GenCtrl_Pheripheral.asp Page
        ID_STD_CYCLE = 14
        ID_EVENT_OCCR = 15          'CBHMI_GenCtrl_Pheripheral.asp
        ID_EVENT_DAY = 16
        ID_START_TIME = 17
        ID_ECO_CISE = 18
        ID_45MIN_BURN_OFF = 19
        ID_45MIN_EVENT1_MONTH = 20
        ID_45MIN_EVENT1_DAY = 21
        ID_45MIN_EVENT1_START_TIME = 22
        ID_45MIN_EVENT2_MONTH = 23
        ID_45MIN_EVENT2_DAY = 24
        ID_45MIN_EVENT2_START_TIME = 25
        ID_DIG_IN_A_SOURCE = 26     'CBHMI_Itepage_SettingsAnninCustomsensor.asp
        ID_DIG_IN_A_POLARITY = 27
        ID_DIG_IN_A_ACTION = 28
        ID_DIG_IN_A_ACTIVATION = 29
        ID_DIG_IN_A_DELAY = 30
        ID_DIG_IN_B_SOURCE = 31
        ID_DIG_IN_B_POLARITY = 32
        ID_DIG_IN_B_ACTION = 33
        ID_DIG_IN_B_ACTIVATION = 34
        ID_DIG_IN_B_DELAY = 35
        ID_DIG_IN_C_SOURCE = 36
        ID_DIG_IN_C_POLARITY = 37
        ID_DIG_IN_C_ACTION = 38
        ID_DIG_IN_C_ACTIVATION = 39
        ID_DIG_IN_C_DELAY = 40
        ID_DIG_IN_D_SOURCE = 41
        ID_DIG_IN_D_POLARITY = 42
        ID_DIG_IN_D_ACTION = 43
        ID_DIG_IN_D_ACTIVATION = 44
        ID_DIG_IN_D_DELAY = 45
        ID_DIG_IN_E_SOURCE = 46
        ID_DIG_IN_E_POLARITY = 47
        ID_DIG_IN_E_ACTION = 48
        ID_DIG_IN_E_ACTIVATION = 49
        ID_DIG_IN_E_DELAY = 50
        ID_AN_IN_G_SENSOR = 51     'CBHMI_SettingsFuelcustom.asp
        ID_DIG_IN_G_SOURCE = 52
        ID_DIG_IN_G_POLARITY = 53
        ID_DIG_IN_G_ACTION = 54
        ID_DIG_IN_G_ACTIVATION = 55
        ID_DIG_IN_G_DELAY = 56
        ID_HWT_OC_EN = 57
        ID_CUST_SENS_2_R1 = 58
        ID_CUST_SENS_2_V1 = 59
        ID_CUST_SENS_2_R2 = 60
        ID_CUST_SENS_2_V2 = 61
        ID_CUST_SENS_2_R3 = 62
        ID_CUST_SENS_2_V3 = 63
        ID_CUST_SENS_2_R4 = 64
        ID_CUST_SENS_2_V4 = 65
        ID_CUST_SENS_2_R5 = 66
        ID_CUST_SENS_2_V5 = 67
        ID_CUST_SENS_2_R6 = 68
        ID_CUST_SENS_2_V6 = 69
        ID_CUST_SENS_2_R7 = 70
        ID_CUST_SENS_2_V7 = 71
        ID_CUST_SENS_2_R8 = 72
        ID_CUST_SENS_2_V8 = 73
        ID_CUST_SENS_2_R9 = 74
        ID_CUST_SENS_2_V9 = 75
        ID_CUST_SENS_2_R10 = 76
        ID_CUST_SENS_2_V10 = 77
        ID_AN_IN_H_SENSOR = 78     ' CBHMI_SettingsHwtcustom.asp
        ID_DIG_IN_H_SOURCE = 79
        ID_DIG_IN_H_POLARITY = 80
        ID_DIG_IN_H_ACTION = 81
        ID_DIG_IN_H_ACTIVATION = 82
        ID_DIG_IN_H_DELAY = 83
        ID_LFL_SHUTDOWN_EN = 84    'CBHMI_Itepage_SettingsLFL.asp
        ID_LFL_SHUTDOWN_THRESHOLD = 85
        ID_LFL_NOTIFICATION_EN = 86
        ID_LFL_NOTIFICATION_THRESHOLD = 87
        ID_LFL_FUEL_TANK_CAPACITY = 88
        ID_FUEL_THEFT_ALARM_EN = 89
        ID_FUEL_THEFT_THRESHOLD = 90
        ID_LFL_OC_EN = 91
        ID_FUEL_SENS_REFERENCE = 92
        ID_CUST_SENS_3_R1 = 93
        ID_CUST_SENS_3_V1 = 94
        ID_CUST_SENS_3_R2 = 95
        ID_CUST_SENS_3_V2 = 96
        ID_CUST_SENS_3_R3 = 97
        ID_CUST_SENS_3_V3 = 98
        ID_CUST_SENS_3_R4 = 99
        ID_CUST_SENS_3_V4 = 100
        ID_CUST_SENS_3_R5 = 101
        ID_CUST_SENS_3_V5 = 102
        ID_CUST_SENS_3_R6 = 103
        ID_CUST_SENS_3_V6 = 104
        ID_CUST_SENS_3_R7 = 105
        ID_CUST_SENS_3_V7 = 106
        ID_CUST_SENS_3_R8 = 107
        ID_CUST_SENS_3_V8 = 108
        ID_CUST_SENS_3_R9 = 109
        ID_CUST_SENS_3_V9 = 110
        ID_CUST_SENS_3_R10 = 111
        ID_CUST_SENS_3_V10 = 112
        ID_AN_IN_F_SENSOR = 113
        ID_DIG_IN_F_SOURCE = 114
        ID_DIG_IN_F_POLARITY = 115
        ID_DIG_IN_F_ACTION = 116
        ID_DIG_IN_F_ACTIVATION = 117
        ID_DIG_IN_F_DELAY = 118
        ID_LOP_SHUTDOWN_EN = 119      'CBHMI_Itepage_SettingsLOP.asp
        ID_LOP_SHUTDOWN_THRESHOLD = 120
        ID_LOP_WARNING_EN = 121
        ID_LOP_WARNING_THRESHOLD = 122
        ID_LOP_OC_EN = 123
        ID_CUST_SENS_4_R1 = 124
        ID_CUST_SENS_4_V1 = 125
        ID_CUST_SENS_4_R2 = 126
        ID_CUST_SENS_4_V2 = 127
        ID_CUST_SENS_4_R3 = 128
        ID_CUST_SENS_4_V3 = 129
        ID_CUST_SENS_4_R4 = 130
        ID_CUST_SENS_4_V4 = 131
        ID_CUST_SENS_4_R5 = 132
        ID_CUST_SENS_4_V5 = 133
        ID_CUST_SENS_4_R6 = 134
        ID_CUST_SENS_4_V6 = 135
        ID_CUST_SENS_4_R7 = 136
        ID_CUST_SENS_4_V7 = 137
        ID_CUST_SENS_4_R8 = 138
        ID_CUST_SENS_4_V8 = 139
        ID_CUST_SENS_4_R9 = 140
        ID_CUST_SENS_4_V9 = 141
        ID_CUST_SENS_4_R10 = 142
        ID_CUST_SENS_4_V10 = 143

        ID_AN_IN_I_SENSOR = 144      'CBHMI_SettingsLOPCustomsensor.asp
        ID_DIG_IN_I_SOURCE = 145     ' Dropdown Menu Pop UP options
        ID_DIG_IN_I_POLARITY = 146
        ID_DIG_IN_I_ACTION = 147
        ID_DIG_IN_I_ACTIVATION = 148
        ID_DIG_IN_I_DELAY = 149
        ID_LOP_I_SHUTDOWN_EN = 150
        ID_LOP_I_SHUTDOWN_THRESHOLD = 151
        ID_LOP_I_WARNING_EN = 152
        ID_LOP_I_WARNING_THRESHOLD = 153
        ID_LOP_I_OC_EN = 154

        ID_CUST_SENS_1_I1 = 155     'CBHMI_Itepage_SettingsCoolantcustomsens.asp
        ID_CUST_SENS_1_O1 = 156
        ID_CUST_SENS_1_I2 = 157
        ID_CUST_SENS_1_O2 = 158
        ID_CUST_SENS_1_I3 = 159
        ID_CUST_SENS_1_O3 = 160
        ID_CUST_SENS_1_I4 = 161
        ID_CUST_SENS_1_O4 = 162
        ID_CUST_SENS_1_I5 = 163
        ID_CUST_SENS_1_O5 = 164
        ID_CUST_SENS_1_I6 = 165
        ID_CUST_SENS_1_O6 = 166
        ID_CUST_SENS_1_I7 = 167
        ID_CUST_SENS_1_O7 = 168
        ID_CUST_SENS_1_I8 = 169
        ID_CUST_SENS_1_O8 = 170
        ID_CUST_SENS_1_I9 = 171
        ID_CUST_SENS_1_O9 = 172
        ID_CUST_SENS_1_I10 = 173
        ID_CUST_SENS_1_O10 = 174

        '        DigitalOUT SOURC polarity
        ID_DIG_OUT_A_SOURCE = 175
        ID_DIG_OUT_A_POLARITY = 176
        ID_DIG_OUT_B_SOURCE = 177
        ID_DIG_OUT_B_POLARITY = 178
        ID_DIG_OUT_C_SOURCE = 179
        ID_DIG_OUT_C_POLARITY = 180
        ID_DIG_OUT_D_SOURCE = 181
        ID_DIG_OUT_D_POLARITY = 182
        ID_DIG_OUT_E_SOURCE = 183
        ID_DIG_OUT_E_POLARITY = 184
        ID_DIG_OUT_F_SOURCE = 185
        ID_DIG_OUT_F_POLARITY = 186

        ID_TMR_OF_CRANKING = 187             'CBHMI_SettingstimeDComments.asp
        ID_TMR_OF_CRANK_REST = 188
        ID_TMR_MANUAL_MODE_START = 189
        ID_TMR_AUTO_MODE_START = 190
        ID_TMR_OF_MON_ON = 191
        ID_MON_COUNT_MAINS = 192
        ID_MON_COUNT_DG = 193
        ID_TMR_OF_WARMUP = 194
        ID_TMR_OF_RETURN = 195
        ID_TMR_OF_COOLING = 196
        ID_TMR_OF_FAIL_TO_STOP = 197
        ID_TMR_OF_STOP_HOLD = 198
        ID_TMR_OF_TRANSFER = 199
        ID_TMR_OF_POWER_SAVE = 200
        ID_TMR_OF_PAGE = 201
        ID_TMR_OF_DEEP_SLEEP = 202
        ID_TMR_OF_AUDIBLE_ALARM = 203
        ID_TMR_OF_AUTO_EXIT = 204

        ID_ALT_TYPE = 205    ' CBHMI_SettingsGencontrolDAlternator.asp
        ID_ALT_POLES = 206
        ID_ALT_SYS = 207
        ID_ALT_LOADING_VOLT = 208
        ID_ALT_LOADING_FREQ = 209
        ID_PHASE_REVERSE_ENABLE = 210
        ID_DG_PHASE_ROT_ACTION = 211
        ID_AUTO_LOAD_TRANSFER = 212

        ID_GENSET_NOMINAL_VOLTAGE = 213  ' CBHMI_SettingsRatingNomialvoltage.asp
        ID_GENSET_NOMINAL_FREQUENCY = 214
        ID_UV_SHUT_EN = 215
        ID_UV_SHUT_THRESHOLD = 216
        ID_UV_WARN_EN = 217
        ID_UV_WARN_THRESHOLD = 218
        ID_OV_SHUT_EN = 219
        ID_OV_SHUT_THRESHOLD = 220
        ID_OV_WARN_EN = 221
        ID_OV_WARN_THRESHOLD = 222
        ID_UF_SHUT_EN = 223
        ID_UF_SHUT_THRESHOLD = 224
        ID_UF_WARN_EN = 225
        ID_UF_WARN_THRESHOLD = 226
        ID_OF_SHUT_EN = 227
        ID_OF_SHUT_THRESHOLD = 228
        ID_OF_WARN_EN = 229
        ID_OF_WARN_THRESHOLD = 230

        ID_CM_CR_PRIM = 231       'CBHMI_SettingsRatingCurrentDcomments.asp
        ID_CM_OC_ACTION = 232
        ID_CM_OC_THRESHOLD = 233
        ID_CM_OC_DELAY = 234
        ID_CT_LOCATION = 235
        ID_LM_RATING = 236
        ID_LM_ACTION = 237
        ID_LM_THRESHOLD = 238
        ID_LM_DELAY = 239
        ID_LM_UNBALANCE_ACTION = 240
        ID_LM_UNBALANCE_TH = 241
        ID_LM_UNBALANCE_DELAY = 242
        ID_LM_EXT_OVLD_TRIP_EN = 243

        ID_LM_EXT_OVLD_TRIP_THRESH = 244

        'mains setting
        ID_MAINS_MON_ON = 245         'cbhmi_comments.html
        ID_MAINS_SYSTEM = 246
        ID_MAINS_PHASE_REVERSE_ENABLE = 247
        ID_MAINS_PHASE_ROT_ACTION = 248
        ID_MAINS_UV_EN = 249
        ID_MAINS_UV_TRIP_THRESH = 250
        ID_MAINS_UV_RETURN_THRESH = 251
        ID_MAINS_OV_EN = 252
        ID_MAINS_OV_TRIP_THRESH = 253
        ID_MAINS_OV_RETURN_THRESH = 254
        ID_MAINS_UF_EN = 255
        ID_MAINS_UF_TRIP_THRESH = 256
        ID_MAINS_UF_RETURN_THRESH = 257
        ID_MAINS_OF_EN = 258
        ID_MAINS_OF_TRIP_THRESH = 259
        ID_MAINS_OF_RETURN_THRESH = 260

        '         cbHMI_GenCtrl_EngineStartActions.asp page

        ID_START_ATTEMPTS = 261
        ID_START_USE_LOP = 262
        ID_START_LOP_THRESHOLD = 263
        ID_MON_LLOP_BEFORE_CRANK = 264
        ID_MON_LOP_BEFORE_CRANK = 265
        ID_START_USE_LLOP = 266
        ID_START_LLOP_DELAY = 267
        ID_START_DISCONN_FREQ = 268
        ID_START_DISCONN_RPM = 269

        ' CBHMI_GenCtrl_Action.asp
        ID_USE_MPU = 270
        ID_MPU_TEETH = 271
        ID_US_EN = 272
        ID_US_THRESHOLD = 273
        ID_US_DELAY = 274
        ID_OS_L1_THRESHOLD = 275
        ID_OS_L1_DELAY = 276
        ID_OS_L2_THRESHOLD = 277
        ID_LOW_VBAT_ACTION = 278
        ID_LOW_VBAT_THRESHOLD = 279
        ID_LOW_VBAT_DELAY = 280
        ID_HIGH_VBAT_ACTION = 281
        ID_HIGH_VBAT_THRESHOLD = 282
        ID_HIGH_VBAT_DELAY = 283
        ID_FILT_MAINT_ACTION = 284
        ID_FILT_MAINT_THRESHOLD = 285
        ID_FILT_MAINT_THRESHOLD_DAY = 286
        ID_FILT_MAINT_THRESHOLD_MONTH = 287
        ID_FILT_MAINT_THRESHOLD_YEAR = 288

        ' EGOV Config
        ID_EGOV_ACT_APPLICATION = 289
        ID_EGOV_ACT_SPEED = 290
        ID_EGOV_DIR = 291
        ID_EGOV_CRANK_BOOST = 292
        ID_EGOV_INIT_LOW_SPEED_DELAY = 293
        ID_EGOV_INIT_LOW_SPEED = 294

        ID_EGOV_RPM_PID_ON = 295
        ID_EGOV_RAMP_UP_TIME = 296
        ID_EGOV_PID_ON_TIME = 297
        ID_EGOV_SET_POINT_SELECTION = 298    'cbhmi_gencontrol
        ID_EGOV_PERCENT_DROOP = 299

        'pid
        ID_EGOV_GEN_SET_SPEED = 300
        ID_EGOV_GEN_KP = 301
        ID_EGOV_GEN_KI = 302
        ID_EGOV_GEN_KD = 303
        ID_EGOV_GEN_DITHER = 304
        ID_EGOV_GEN_GAIN_SCHEDULE = 305
        ID_EGOV_GEN_LOADING_FAC = 306
        ID_EGOV_GEN_UNLOADING_FAC = 307
        ID_EGOV_RUNNING_STEPS = 308


    End Enum

End Module
