' Gives each calibration parameter a fixed zero-based position under two separate numbering
' schemes, one enum per scheme, each running from 0 up to one below its closing
' ID_CALIB_PARAM_LAST member. The two enums share many member names but give them different
' numbers and orders, and each has members the other lacks. A value only means something together
' with the enum it came from. Both lists run without gaps or repeats, so the closing member equals
' the number of parameters before it: 317 in the first enum and 270 in the second. Every value is
' written out by hand, so inserting a member anywhere but just above the closing one means
' renumbering every member after it.
Partial Public Class myDefinitions

    ''' <summary>
    ''' Starts with ID_ACTIVE_PROFILE at 0 and runs through the display, communication, scheduler,
    ''' DIG_IN, DIG_OUT and TMR groups to the EGOV and PH groups at the end. A number here is a
    ''' position in this order only and is not an identifier shared with ID_CALIB_DATA_1_4.
    ''' </summary>
    Public Enum ID_CALIB_DATA_1_2 As Integer
        'This is guidance to add new smart config parameters.
        'Such as update in both ID_CALIB_DATA_1_2 and ID_CALIB_DATA_1_4 enum.
        'Then update in both CLS_Mcb910.InitCalibDataIndexesArray and CLS_Mcb920.InitCalibDataIndexesArray function.
        'Then update in both CLS_Mcb910.cs and CLS_Mcb920.cs files whatever command and response.
        'Then update in CLS_Mcb910.CreateAllSctFiles and CLS_Mcb920.CreateAllSctFiles function.
        'Then update in Calib_LOAD_SCT_Command_Response and Calib_LOAD_SCT_CommunicationCommands function in frmCalib form.
        'User has to make two copy of sdd file and sct file. 
        'Rename their name with Proper name which is correspond to Calibration name and Check the list of Parameters mention if any of this parameter removed from the calibration then remove those parameters from calibration list from ID_CALIB_DATA_1_2 and ID_CALIB_DATA_1_4
        'and add new parameters at Proper index which is correspond to MCB920 send reply sequence.
        'Update Page_Down and Page_UP events and CommandReceived event of Frmcalib.
        'Update Calibration count and unused param index and NEW_CALIBID_ONLY
        ID_ACTIVE_PROFILE = 0
        ''' <summary>
        ''' ID_POWER_ON_MODE is 1 here but 0 in ID_CALIB_DATA_1_4, because ID_ACTIVE_PROFILE sits at
        ''' the front of this list and at the back of the other. Converting between the two enums
        ''' must go by name, not by number.
        ''' </summary>
        ID_POWER_ON_MODE = 1
        ID_POWER_ON_LAMP_TEST = 2
        ID_DEEP_SLEEP_ENABLE = 3
        ID_CONTRAST = 4
        ID_POWER_SAVE_MODE = 5
        ID_COMM_MODE = 6
        ID_MODBUS_SLAVE_ID = 7
        ID_MODBUS_BAUDRATE = 8
        ID_MODBUS_PARITYBIT = 9
        ''' <summary>
        ''' The SCHEDULER block (10 to 15) exists only in this enum; ID_CALIB_DATA_1_4 has no
        ''' SCHEDULER members.
        ''' </summary>
        ID_SCHEDULER_EN = 10
        ID_SCHEDULER_OCCR = 11
        ID_SCHEDULER_START_DAY = 12
        ID_SCHEDULER_START_TIME = 13
        ID_SCHEDULER_DG_ON_TIME = 14
        ID_SCHEDULER_LOAD_EN = 15
        ''' <summary>
        ''' Each digital input takes five consecutive slots in the order SOURCE, POLARITY, ACTION,
        ''' ACTIVATION, DELAY, so input A starts at 16, B at 21, C at 26, D at 31 and E at 36.
        ''' Adding a field to one input means renumbering every later member.
        ''' </summary>
        ID_DIG_IN_A_SOURCE = 16
        ID_DIG_IN_A_POLARITY = 17
        ID_DIG_IN_A_ACTION = 18
        ID_DIG_IN_A_ACTIVATION = 19
        ID_DIG_IN_A_DELAY = 20
        ID_DIG_IN_B_SOURCE = 21
        ID_DIG_IN_B_POLARITY = 22
        ID_DIG_IN_B_ACTION = 23
        ID_DIG_IN_B_ACTIVATION = 24
        ID_DIG_IN_B_DELAY = 25
        ID_DIG_IN_C_SOURCE = 26
        ID_DIG_IN_C_POLARITY = 27
        ID_DIG_IN_C_ACTION = 28
        ID_DIG_IN_C_ACTIVATION = 29
        ID_DIG_IN_C_DELAY = 30
        ID_DIG_IN_D_SOURCE = 31
        ID_DIG_IN_D_POLARITY = 32
        ID_DIG_IN_D_ACTION = 33
        ID_DIG_IN_D_ACTIVATION = 34
        ID_DIG_IN_D_DELAY = 35
        ID_DIG_IN_E_SOURCE = 36
        ID_DIG_IN_E_POLARITY = 37
        ID_DIG_IN_E_ACTION = 38
        ID_DIG_IN_E_ACTIVATION = 39
        ID_DIG_IN_E_DELAY = 40
        ''' <summary>
        ''' Inputs G, H and F each put an AN_IN sensor slot directly before their five DIG_IN slots,
        ''' followed by their own threshold and enable fields and then a CUST_SENS table. The order
        ''' here is G, H, F, not alphabetical.
        ''' </summary>
        ID_AN_IN_G_SENSOR = 41
        ID_DIG_IN_G_SOURCE = 42
        ID_DIG_IN_G_POLARITY = 43
        ID_DIG_IN_G_ACTION = 44
        ID_DIG_IN_G_ACTIVATION = 45
        ID_DIG_IN_G_DELAY = 46
        ID_HWT_ACTION = 47
        ID_HWT_THRESHOLD = 48
        ID_HWT_OC_EN = 49
        ''' <summary>
        ''' Each CUST_SENS table interleaves ten R/V pairs as R1, V1, R2, V2 and so on, so Rn sits
        ''' at start + 2(n-1) and Vn one above it. For CUST_SENS_2, which starts at 50, R10 is 50 +
        ''' 18 = 68 and V10 is 69, making the table 20 slots long.
        ''' </summary>
        ID_CUST_SENS_2_R1 = 50
        ID_CUST_SENS_2_V1 = 51
        ID_CUST_SENS_2_R2 = 52
        ID_CUST_SENS_2_V2 = 53
        ID_CUST_SENS_2_R3 = 54
        ID_CUST_SENS_2_V3 = 55
        ID_CUST_SENS_2_R4 = 56
        ID_CUST_SENS_2_V4 = 57
        ID_CUST_SENS_2_R5 = 58
        ID_CUST_SENS_2_V5 = 59
        ID_CUST_SENS_2_R6 = 60
        ID_CUST_SENS_2_V6 = 61
        ID_CUST_SENS_2_R7 = 62
        ID_CUST_SENS_2_V7 = 63
        ID_CUST_SENS_2_R8 = 64
        ID_CUST_SENS_2_V8 = 65
        ID_CUST_SENS_2_R9 = 66
        ID_CUST_SENS_2_V9 = 67
        ID_CUST_SENS_2_R10 = 68
        ID_CUST_SENS_2_V10 = 69
        ''' <summary>
        ''' The H block follows straight after V10 at 69, so lengthening the CUST_SENS_2 table moves
        ''' every value from here down to ID_CALIB_PARAM_LAST.
        ''' </summary>
        ID_AN_IN_H_SENSOR = 70
        ID_DIG_IN_H_SOURCE = 71
        ID_DIG_IN_H_POLARITY = 72
        ID_DIG_IN_H_ACTION = 73
        ID_DIG_IN_H_ACTIVATION = 74
        ID_DIG_IN_H_DELAY = 75
        ID_LFL_SHUTDOWN_EN = 76
        ID_LFL_SHUTDOWN_THRESHOLD = 77
        ID_LFL_WARNING_EN = 78
        ID_LFL_WARNING_THRESHOLD = 79
        ID_GEN_TANK_SIZE = 80
        ID_FUEL_THEFT_ALARM_EN = 81
        ID_FUEL_THEFT_THRESHOLD = 82
        ''' <summary>
        ''' ID_FUEL_LITRS_PER_HOUR_THRESHOLD, ID_FUEL_DISPLAY_IN_LITRS_EN and ID_LFL_OC_EN (83 to
        ''' 85) have no counterpart in ID_CALIB_DATA_1_4, whose LFL and fuel group stops at
        ''' ID_FUEL_THEFT_THRESHOLD.
        ''' </summary>
        ID_FUEL_LITRS_PER_HOUR_THRESHOLD = 83
        ID_FUEL_DISPLAY_IN_LITRS_EN = 84
        ID_LFL_OC_EN = 85
        ID_CUST_SENS_3_R1 = 86
        ID_CUST_SENS_3_V1 = 87
        ID_CUST_SENS_3_R2 = 88
        ID_CUST_SENS_3_V2 = 89
        ID_CUST_SENS_3_R3 = 90
        ID_CUST_SENS_3_V3 = 91
        ID_CUST_SENS_3_R4 = 92
        ID_CUST_SENS_3_V4 = 93
        ID_CUST_SENS_3_R5 = 94
        ID_CUST_SENS_3_V5 = 95
        ID_CUST_SENS_3_R6 = 96
        ID_CUST_SENS_3_V6 = 97
        ID_CUST_SENS_3_R7 = 98
        ID_CUST_SENS_3_V7 = 99
        ID_CUST_SENS_3_R8 = 100
        ID_CUST_SENS_3_V8 = 101
        ID_CUST_SENS_3_R9 = 102
        ID_CUST_SENS_3_V9 = 103
        ID_CUST_SENS_3_R10 = 104
        ID_CUST_SENS_3_V10 = 105
        ''' <summary>
        ''' Input F comes after H in this list, whereas ID_CALIB_DATA_1_4 places DIG_IN_F directly
        ''' after E, so ID_DIG_IN_F_SOURCE is 107 here and 69 there.
        ''' </summary>
        ID_AN_IN_F_SENSOR = 106
        ID_DIG_IN_F_SOURCE = 107
        ID_DIG_IN_F_POLARITY = 108
        ID_DIG_IN_F_ACTION = 109
        ID_DIG_IN_F_ACTIVATION = 110
        ID_DIG_IN_F_DELAY = 111
        ''' <summary>
        ''' LOP here has separate SHUTDOWN and WARNING enable/threshold pairs, while
        ''' ID_CALIB_DATA_1_4 uses a single ID_LOP_ACTION and ID_LOP_THRESHOLD. The two lists
        ''' therefore differ field by field even inside groups with matching names.
        ''' </summary>
        ID_LOP_SHUTDOWN_EN = 112
        ID_LOP_SHUTDOWN_THRESHOLD = 113
        ID_LOP_WARNING_EN = 114
        ID_LOP_WARNING_THRESHOLD = 115
        ID_LOP_OC_EN = 116
        ID_CUST_SENS_4_R1 = 117
        ID_CUST_SENS_4_V1 = 118
        ID_CUST_SENS_4_R2 = 119
        ID_CUST_SENS_4_V2 = 120
        ID_CUST_SENS_4_R3 = 121
        ID_CUST_SENS_4_V3 = 122
        ID_CUST_SENS_4_R4 = 123
        ID_CUST_SENS_4_V4 = 124
        ID_CUST_SENS_4_R5 = 125
        ID_CUST_SENS_4_V5 = 126
        ID_CUST_SENS_4_R6 = 127
        ID_CUST_SENS_4_V6 = 128
        ID_CUST_SENS_4_R7 = 129
        ID_CUST_SENS_4_V7 = 130
        ID_CUST_SENS_4_R8 = 131
        ID_CUST_SENS_4_V8 = 132
        ID_CUST_SENS_4_R9 = 133
        ID_CUST_SENS_4_V9 = 134
        ID_CUST_SENS_4_R10 = 135
        ID_CUST_SENS_4_V10 = 136
        ''' <summary>
        ''' Each digital output takes two slots, SOURCE then POLARITY, so the six outputs A to F
        ''' fill 137 to 148. ID_CALIB_DATA_1_4 has a seventh output G, which makes its block 14
        ''' slots long.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE = 137
        ID_DIG_OUT_A_POLARITY = 138
        ID_DIG_OUT_B_SOURCE = 139
        ID_DIG_OUT_B_POLARITY = 140
        ID_DIG_OUT_C_SOURCE = 141
        ID_DIG_OUT_C_POLARITY = 142
        ID_DIG_OUT_D_SOURCE = 143
        ID_DIG_OUT_D_POLARITY = 144
        ID_DIG_OUT_E_SOURCE = 145
        ID_DIG_OUT_E_POLARITY = 146
        ID_DIG_OUT_F_SOURCE = 147
        ID_DIG_OUT_F_POLARITY = 148
        ''' <summary>
        ''' Timer and count fields fill 149 to 164. ID_TMR_OF_DEEP_SLEEP, ID_TMR_OF_AUDIBLE_ALARM
        ''' and ID_TMR_OF_TEST_MODE appear only in this list.
        ''' </summary>
        ID_TMR_OF_CRANKING = 149
        ID_TMR_OF_CRANK_REST = 150
        ID_TMR_OF_MON_ON = 151
        ID_MON_COUNT_MAINS = 152
        ID_MON_COUNT_DG = 153
        ID_TMR_OF_START = 154
        ID_TMR_OF_RETURN = 155
        ID_TMR_OF_COOLING = 156
        ID_TMR_OF_STOP_HOLD = 157
        ID_TMR_OF_FAIL_TO_STOP = 158
        ID_TMR_OF_TRANSFER = 159
        ID_TMR_OF_POWER_SAVE = 160
        ID_TMR_OF_PAGE = 161
        ID_TMR_OF_DEEP_SLEEP = 162
        ID_TMR_OF_AUDIBLE_ALARM = 163
        ID_TMR_OF_TEST_MODE = 164
        ID_ALT_TYPE = 165
        ID_ALT_POLES = 166
        ID_ALT_SYS = 167
        ID_ALT_LOADING_VOLT = 168
        ID_ALT_LOADING_FREQ = 169
        ''' <summary>
        ''' ID_DG_PHASE_ROT_EN through ID_AUTO_LOAD_TRANSFER (170 to 173) are only in this enum; the
        ''' other enum goes straight from ID_ALT_LOADING_FREQ to ID_UV_SHUT_EN.
        ''' </summary>
        ID_DG_PHASE_ROT_EN = 170
        ID_DG_PHASE_ROT_ACTION = 171
        ID_ALT_VLT_LOST_SHUT_EN = 172
        ID_AUTO_LOAD_TRANSFER = 173
        ''' <summary>
        ''' The UV, OV, UF and OF groups each take four slots: EN and THRESHOLD for shutdown, then
        ''' EN and THRESHOLD for warning. They therefore start at 174, 178, 182 and 186.
        ''' </summary>
        ID_UV_SHUT_EN = 174
        ID_UV_SHUT_THRESHOLD = 175
        ID_UV_WARN_EN = 176
        ID_UV_WARN_THRESHOLD = 177
        ID_OV_SHUT_EN = 178
        ID_OV_SHUT_THRESHOLD = 179
        ID_OV_WARN_EN = 180
        ID_OV_WARN_THRESHOLD = 181
        ID_UF_SHUT_EN = 182
        ID_UF_SHUT_THRESHOLD = 183
        ID_UF_WARN_EN = 184
        ID_UF_WARN_THRESHOLD = 185
        ID_OF_SHUT_EN = 186
        ID_OF_SHUT_THRESHOLD = 187
        ID_OF_WARN_EN = 188
        ID_OF_WARN_THRESHOLD = 189
        ''' <summary>
        ''' This CM group has no ID_CM_OC_RATING but adds UNBALANCE fields and ID_CM_CT_CORRECTION.
        ''' As a result, ID_CM_OC_THRESHOLD is ID_CM_CR_PRIM + 1 here but + 2 in ID_CALIB_DATA_1_4.
        ''' </summary>
        ID_CM_CR_PRIM = 190
        ID_CM_OC_THRESHOLD = 191
        ID_CM_OC_DELAY = 192
        ID_CM_OC_ACTION = 193
        ID_CM_UNBALANCE_ACTION = 194
        ID_CM_UNBALANCE_TH = 195
        ID_CM_UNBALANCE_DELAY = 196
        ID_CM_CT_CORRECTION = 197
        ID_LM_RATING = 198
        ID_LM_THRESHOLD = 199
        ID_LM_DELAY = 200
        ID_LM_ACTION = 201
        ID_MAINS_MON_ON = 202
        ID_MAINS_SYSTEM = 203
        ID_MAINS_PHASE_ROT_EN = 204
        ID_MAINS_PHASE_ROT_ACTION = 205
        ''' <summary>
        ''' Each MAINS limit takes three slots (EN, TRIP_THRESH, RETURN_THRESH), so UV, OV, UF and
        ''' OF start at 206, 209, 212 and 215.
        ''' </summary>
        ID_MAINS_UV_EN = 206
        ID_MAINS_UV_TRIP_THRESH = 207
        ID_MAINS_UV_RETURN_THRESH = 208
        ID_MAINS_OV_EN = 209
        ID_MAINS_OV_TRIP_THRESH = 210
        ID_MAINS_OV_RETURN_THRESH = 211
        ID_MAINS_UF_EN = 212
        ID_MAINS_UF_TRIP_THRESH = 213
        ID_MAINS_UF_RETURN_THRESH = 214
        ID_MAINS_OF_EN = 215
        ID_MAINS_OF_TRIP_THRESH = 216
        ID_MAINS_OF_RETURN_THRESH = 217
        ''' <summary>
        ''' ID_START_ATTEMPTS through ID_START_DISCONN_RPM appear in both lists in the same order,
        ''' at 218 to 225 here and 237 to 244 there, a fixed offset of 19. The CA_VOLT and MPU
        ''' members after them exist only here.
        ''' </summary>
        ID_START_ATTEMPTS = 218
        ID_START_USE_LOP = 219
        ID_START_LOP_THRESHOLD = 220
        ID_START_LOP_AT_CRANK = 221
        ID_START_USE_LLOP = 222
        ID_START_LLOP_DELAY = 223
        ID_START_DISCONN_FREQ = 224
        ID_START_DISCONN_RPM = 225
        ID_START_USE_CA_VOLT = 226
        ID_START_CA_THRESHOLD = 227
        ID_USE_MPU = 228
        ID_MPU_TEETH = 229
        ''' <summary>
        ''' Speed protection here uses ID_US_EN, two OS levels and ID_HEALTHY_SPEED_THRESHOLD;
        ''' ID_CALIB_DATA_1_4 instead has ID_US_ACTION and a single ID_OS group.
        ''' </summary>
        ID_US_EN = 230
        ID_US_THRESHOLD = 231
        ID_US_DELAY = 232
        ID_OS_L1_THRESHOLD = 233
        ID_OS_L1_DELAY = 234
        ID_OS_L2_THRESHOLD = 235
        ID_HEALTHY_SPEED_THRESHOLD = 236
        ''' <summary>
        ''' The six VBAT members keep the same order in both lists (ACTION, THRESHOLD, DELAY for
        ''' low, then for high), at 237 to 242 here and 251 to 256 there.
        ''' </summary>
        ID_LOW_VBAT_ACTION = 237
        ID_LOW_VBAT_THRESHOLD = 238
        ID_LOW_VBAT_DELAY = 239
        ID_HIGH_VBAT_ACTION = 240
        ID_HIGH_VBAT_THRESHOLD = 241
        ID_HIGH_VBAT_DELAY = 242
        ID_CA_ACTION = 243
        ID_CA_THRESHOLD = 244
        ID_CA_DELAY = 245
        ''' <summary>
        ''' ID_PH_TIMER through ID_FILT_MAINT_THRESHOLD_YEAR (246 to 253) have no match in
        ''' ID_CALIB_DATA_1_4.
        ''' </summary>
        ID_PH_TIMER = 246
        ID_PH_TEMP_EN = 247
        ID_PH_TEMP_VALUE = 248
        ID_FILT_MAINT_ACTION = 249
        ID_FILT_MAINT_THRESHOLD = 250
        ID_FILT_MAINT_THRESHOLD_DAY = 251
        ID_FILT_MAINT_THRESHOLD_MONTH = 252
        ID_FILT_MAINT_THRESHOLD_YEAR = 253
        'egov
        ID_EGOV_ACT_SPEED = 254
        ''' <summary>
        ''' The EGOV group (254 to 277) exists only in this enum. Its GEN and ENG halves each use
        ''' eight slots in the order SET_SPEED, KP, KI, KD, DITHER, GAIN_SCHEDULE, LOADING_FAC,
        ''' UNLOADING_FAC, with GEN starting at 262 and ENG at 270.
        ''' </summary>
        ID_EGOV_DIR = 255
        ID_EGOV_GOV_MODE = 256
        ID_EGOV_SET_POINT_SELECTION = 257
        ID_EGOV_GOV_LIMIT_LOW = 258
        ID_EGOV_GOV_LIMIT_HIGH = 259
        ID_EGOV_CRANK_BOOST = 260
        ID_EGOV_PERCENT_DROOP = 261
        ID_EGOV_GEN_SET_SPEED = 262
        ID_EGOV_GEN_KP = 263
        ID_EGOV_GEN_KI = 264
        ID_EGOV_GEN_KD = 265
        ID_EGOV_GEN_DITHER = 266
        ID_EGOV_GEN_GAIN_SCHEDULE = 267
        ID_EGOV_GEN_LOADING_FAC = 268
        ID_EGOV_GEN_UNLOADING_FAC = 269
        ID_EGOV_ENG_SET_SPEED = 270
        ID_EGOV_ENG_KP = 271
        ID_EGOV_ENG_KI = 272
        ID_EGOV_ENG_KD = 273
        ID_EGOV_ENG_DITHER = 274
        ID_EGOV_ENG_GAIN_SCHEDULE = 275
        ID_EGOV_ENG_LOADING_FAC = 276
        ID_EGOV_ENG_UNLOADING_FAC = 277
        ''' <summary>
        ''' Each of the three PH groups takes 13 slots, three CD members and then ten CH members, so
        ''' group n starts at 278 + 13(n-1): 278, 291 and 304. ID_CALIB_DATA_1_4 keeps only the CH
        ''' members, ten per group.
        ''' </summary>
        ID_PH_1_CD0 = 278
        ID_PH_1_CD1 = 279
        ID_PH_1_CD2 = 280
        ID_PH_1_CH0 = 281
        ID_PH_1_CH1 = 282
        ID_PH_1_CH2 = 283
        ID_PH_1_CH3 = 284
        ID_PH_1_CH4 = 285
        ID_PH_1_CH5 = 286
        ID_PH_1_CH6 = 287
        ID_PH_1_CH7 = 288
        ID_PH_1_CH8 = 289
        ID_PH_1_CH9 = 290
        ID_PH_2_CD0 = 291
        ID_PH_2_CD1 = 292
        ID_PH_2_CD2 = 293
        ID_PH_2_CH0 = 294
        ID_PH_2_CH1 = 295
        ID_PH_2_CH2 = 296
        ID_PH_2_CH3 = 297
        ID_PH_2_CH4 = 298
        ID_PH_2_CH5 = 299
        ID_PH_2_CH6 = 300
        ID_PH_2_CH7 = 301
        ID_PH_2_CH8 = 302
        ID_PH_2_CH9 = 303
        ID_PH_3_CD0 = 304
        ID_PH_3_CD1 = 305
        ID_PH_3_CD2 = 306
        ID_PH_3_CH0 = 307
        ID_PH_3_CH1 = 308
        ID_PH_3_CH2 = 309
        ID_PH_3_CH3 = 310
        ID_PH_3_CH4 = 311
        ID_PH_3_CH5 = 312
        ID_PH_3_CH6 = 313
        ID_PH_3_CH7 = 314
        ID_PH_3_CH8 = 315
        ID_PH_3_CH9 = 316
        ''' <summary>
        ''' Equals 317, the number of members above it, because the list runs from 0 to 316 without
        ''' gaps. When a member is added directly above, this value must rise by one, or both names
        ''' will share one value.
        ''' </summary>
        ID_CALIB_PARAM_LAST = 317 'Append new enum above this.
    End Enum

    ''' <summary>
    ''' Starts with ID_POWER_ON_MODE at 0 and ends its groups with the PIN members, placing
    ''' ID_ACTIVE_PROFILE last at 269. It holds 270 parameters against 317 in ID_CALIB_DATA_1_2.
    ''' </summary>
    Public Enum ID_CALIB_DATA_1_4 As Integer
        'This is guidance to add new smart config parameters.
        'Such as update in both ID_CALIB_DATA_1_2 and ID_CALIB_DATA_1_4 enum.
        'Then update in both CLS_Mcb910.InitCalibDataIndexesArray and CLS_Mcb920.InitCalibDataIndexesArray function.
        'Then update in both CLS_Mcb910.cs and CLS_Mcb920.cs files whatever command and response.
        'Then update in CLS_Mcb910.CreateAllSctFiles and CLS_Mcb920.CreateAllSctFiles function.
        'Then update in Calib_LOAD_SCT_Command_Response and Calib_LOAD_SCT_CommunicationCommands function in frmCalib form.
        'User has to make two copy of sdd file and sct file. 
        'Rename their name with Proper name which is correspond to Calibration name and Check the list of Parameters mention if any of this parameter removed from the calibration then remove those parameters from calibration list from ID_CALIB_DATA_1_2 and ID_CALIB_DATA_1_4
        'and add new parameters at Proper index which is correspond to MCB920 send reply sequence.
        'Update Page_Down and Page_UP events and CommandReceived event of Frmcalib.
        'Update Calibration count and unused param index and NEW_CALIBID_ONLY
        'power on mode 
        ID_POWER_ON_MODE = 0
        ID_POWER_ON_LAMP_TEST = 1

        'Diagnostic 
        ID_EXT_EVENT_LOG = 2

        ' EnergySave
        ID_FUEL_SAVER_MODE = 3
        ''' <summary>
        ''' ID_EXT_EVENT_LOG at 2 and the FUEL_SAVER and CYCLIC members (3 to 7) have no counterpart
        ''' in ID_CALIB_DATA_1_2. That is why ID_CONTRAST is 8 here but 4 there.
        ''' </summary>
        ID_CYCLIC_DG_MODE = 4
        ID_CYCLIC_START_WITH = 5
        ID_CYCLIC_DG_ON_TIME = 6
        ID_CYCLIC_DG_OFF_TIME = 7


        ' Display Setup
        ID_CONTRAST = 8
        ID_POWER_SAVE_MODE = 9

        ' Communication Setup
        ID_COMM_MODE = 10
        ID_MODBUS_SLAVE_ID = 11
        ''' <summary>
        ''' The communication group ends at ID_MODBUS_BAUDRATE because this list has no
        ''' ID_MODBUS_PARITYBIT, so the next group starts at 13.
        ''' </summary>
        ID_MODBUS_BAUDRATE = 12
        'User Access Code
        ID_PH_1_CH0 = 13
        ''' <summary>
        ''' Three groups of ten CH slots each (13 to 22, 23 to 32, 33 to 42), without the CD members
        ''' of ID_CALIB_DATA_1_2. Here they come before the inputs rather than at the end.
        ''' </summary>
        ID_PH_1_CH1 = 14
        ID_PH_1_CH2 = 15
        ID_PH_1_CH3 = 16
        ID_PH_1_CH4 = 17
        ID_PH_1_CH5 = 18
        ID_PH_1_CH6 = 19
        ID_PH_1_CH7 = 20
        ID_PH_1_CH8 = 21
        ID_PH_1_CH9 = 22
        ID_PH_2_CH0 = 23
        ID_PH_2_CH1 = 24
        ID_PH_2_CH2 = 25
        ID_PH_2_CH3 = 26
        ID_PH_2_CH4 = 27
        ID_PH_2_CH5 = 28
        ID_PH_2_CH6 = 29
        ID_PH_2_CH7 = 30
        ID_PH_2_CH8 = 31
        ID_PH_2_CH9 = 32
        ID_PH_3_CH0 = 33
        ID_PH_3_CH1 = 34
        ID_PH_3_CH2 = 35
        ID_PH_3_CH3 = 36
        ID_PH_3_CH4 = 37
        ID_PH_3_CH5 = 38
        ID_PH_3_CH6 = 39
        ID_PH_3_CH7 = 40
        ID_PH_3_CH8 = 41
        ID_PH_3_CH9 = 42

        ' Inputs
        ID_DIG_IN_A_SOURCE = 43
        ''' <summary>
        ''' Inputs use the same five-slot layout as the other list but start at 43: A at 43, B at
        ''' 48, C at 53, D at 58 and E at 63. F follows at 69, after the single ID_AN_IN_A_SENSOR
        ''' slot at 68.
        ''' </summary>
        ID_DIG_IN_A_POLARITY = 44
        ID_DIG_IN_A_ACTION = 45
        ID_DIG_IN_A_ACTIVATION = 46
        ID_DIG_IN_A_DELAY = 47
        ID_DIG_IN_B_SOURCE = 48
        ID_DIG_IN_B_POLARITY = 49
        ID_DIG_IN_B_ACTION = 50
        ID_DIG_IN_B_ACTIVATION = 51
        ID_DIG_IN_B_DELAY = 52
        ID_DIG_IN_C_SOURCE = 53
        ID_DIG_IN_C_POLARITY = 54
        ID_DIG_IN_C_ACTION = 55
        ID_DIG_IN_C_ACTIVATION = 56
        ID_DIG_IN_C_DELAY = 57
        ID_DIG_IN_D_SOURCE = 58
        ID_DIG_IN_D_POLARITY = 59
        ID_DIG_IN_D_ACTION = 60
        ID_DIG_IN_D_ACTIVATION = 61
        ID_DIG_IN_D_DELAY = 62
        ID_DIG_IN_E_SOURCE = 63
        ID_DIG_IN_E_POLARITY = 64
        ID_DIG_IN_E_ACTION = 65
        ID_DIG_IN_E_ACTIVATION = 66
        ID_DIG_IN_E_DELAY = 67
        ''' <summary>
        ''' The AN_IN sensors here are lettered A, B, C and D, while ID_CALIB_DATA_1_2 letters them
        ''' G, H and F, so sensor letters do not pair up by name between the two lists.
        ''' </summary>
        ID_AN_IN_A_SENSOR = 68
        ID_DIG_IN_F_SOURCE = 69
        ID_DIG_IN_F_POLARITY = 70
        ID_DIG_IN_F_ACTION = 71
        ID_DIG_IN_F_ACTIVATION = 72
        ID_DIG_IN_F_DELAY = 73
        ID_LOP_ACTION = 74
        ID_LOP_THRESHOLD = 75
        ID_LOP_OC_EN = 76
        ''' <summary>
        ''' CUST_SENS_1 spans 77 to 96 with the same R/V interleave; for example, R5 is 77 + 2 × 4 =
        ''' 85 and V5 is 86.
        ''' </summary>
        ID_CUST_SENS_1_R1 = 77
        ID_CUST_SENS_1_V1 = 78
        ID_CUST_SENS_1_R2 = 79
        ID_CUST_SENS_1_V2 = 80
        ID_CUST_SENS_1_R3 = 81
        ID_CUST_SENS_1_V3 = 82
        ID_CUST_SENS_1_R4 = 83
        ID_CUST_SENS_1_V4 = 84
        ID_CUST_SENS_1_R5 = 85
        ID_CUST_SENS_1_V5 = 86
        ID_CUST_SENS_1_R6 = 87
        ID_CUST_SENS_1_V6 = 88
        ID_CUST_SENS_1_R7 = 89
        ID_CUST_SENS_1_V7 = 90
        ID_CUST_SENS_1_R8 = 91
        ID_CUST_SENS_1_V8 = 92
        ID_CUST_SENS_1_R9 = 93
        ID_CUST_SENS_1_V9 = 94
        ID_CUST_SENS_1_R10 = 95
        ID_CUST_SENS_1_V10 = 96
        ID_AN_IN_B_SENSOR = 97
        ID_DIG_IN_G_SOURCE = 98
        ID_DIG_IN_G_POLARITY = 99
        ID_DIG_IN_G_ACTION = 100
        ID_DIG_IN_G_ACTIVATION = 101
        ID_DIG_IN_G_DELAY = 102
        ''' <summary>
        ''' ID_ST_ACTION, ID_ST_THRESHOLD and ID_ST_OC_EN follow input G in the same position the
        ''' HWT fields take in ID_CALIB_DATA_1_2. Because the names differ, they are separate
        ''' members.
        ''' </summary>
        ID_ST_ACTION = 103
        ID_ST_THRESHOLD = 104
        ID_ST_OC_EN = 105
        ID_CUST_SENS_2_R1 = 106
        ID_CUST_SENS_2_V1 = 107
        ID_CUST_SENS_2_R2 = 108
        ID_CUST_SENS_2_V2 = 109
        ID_CUST_SENS_2_R3 = 110
        ID_CUST_SENS_2_V3 = 111
        ID_CUST_SENS_2_R4 = 112
        ID_CUST_SENS_2_V4 = 113
        ID_CUST_SENS_2_R5 = 114
        ID_CUST_SENS_2_V5 = 115
        ID_CUST_SENS_2_R6 = 116
        ID_CUST_SENS_2_V6 = 117
        ID_CUST_SENS_2_R7 = 118
        ID_CUST_SENS_2_V7 = 119
        ID_CUST_SENS_2_R8 = 120
        ID_CUST_SENS_2_V8 = 121
        ID_CUST_SENS_2_R9 = 122
        ID_CUST_SENS_2_V9 = 123
        ID_CUST_SENS_2_R10 = 124
        ID_CUST_SENS_2_V10 = 125
        ID_AN_IN_C_SENSOR = 126
        ID_DIG_IN_H_SOURCE = 127
        ID_DIG_IN_H_POLARITY = 128
        ID_DIG_IN_H_ACTION = 129
        ID_DIG_IN_H_ACTIVATION = 130
        ID_DIG_IN_H_DELAY = 131
        ID_LFL_SHUTDOWN_EN = 132
        ID_LFL_SHUTDOWN_THRESHOLD = 133
        ID_LFL_WARNING_EN = 134
        ID_LFL_WARNING_THRESHOLD = 135
        ID_GEN_TANK_SIZE = 136
        ID_FUEL_THEFT_ALARM_EN = 137
        ID_FUEL_THEFT_THRESHOLD = 138
        ''' <summary>
        ''' CUST_SENS_3 follows straight after ID_FUEL_THEFT_THRESHOLD at 138, without the extra
        ''' fuel and LFL fields the other list has at this point.
        ''' </summary>
        ID_CUST_SENS_3_R1 = 139
        ID_CUST_SENS_3_V1 = 140
        ID_CUST_SENS_3_R2 = 141
        ID_CUST_SENS_3_V2 = 142
        ID_CUST_SENS_3_R3 = 143
        ID_CUST_SENS_3_V3 = 144
        ID_CUST_SENS_3_R4 = 145
        ID_CUST_SENS_3_V4 = 146
        ID_CUST_SENS_3_R5 = 147
        ID_CUST_SENS_3_V5 = 148
        ID_CUST_SENS_3_R6 = 149
        ID_CUST_SENS_3_V6 = 150
        ID_CUST_SENS_3_R7 = 151
        ID_CUST_SENS_3_V7 = 152
        ID_CUST_SENS_3_R8 = 153
        ID_CUST_SENS_3_V8 = 154
        ID_CUST_SENS_3_R9 = 155
        ID_CUST_SENS_3_V9 = 156
        ID_CUST_SENS_3_R10 = 157
        ID_CUST_SENS_3_V10 = 158
        ID_AN_IN_D_SENSOR = 159
        ''' <summary>
        ''' ID_AN_IN_D_SENSOR (159) and the BTS pair (160, 161) end the inputs. The D sensor has no
        ''' DIG_IN block or CUST_SENS table of its own in this list.
        ''' </summary>
        ID_BTS_ACTION = 160
        ID_BTS_UV_THRESHOLD = 161


        ' Outputs
        ID_DIG_OUT_A_SOURCE = 162
        ID_DIG_OUT_A_POLARITY = 163
        ID_DIG_OUT_B_SOURCE = 164
        ID_DIG_OUT_B_POLARITY = 165
        ID_DIG_OUT_C_SOURCE = 166
        ID_DIG_OUT_C_POLARITY = 167
        ID_DIG_OUT_D_SOURCE = 168
        ID_DIG_OUT_D_POLARITY = 169
        ID_DIG_OUT_E_SOURCE = 170
        ID_DIG_OUT_E_POLARITY = 171
        ID_DIG_OUT_F_SOURCE = 172
        ID_DIG_OUT_F_POLARITY = 173
        ''' <summary>
        ''' Output G (174, 175) exists only in this list.
        ''' </summary>
        ID_DIG_OUT_G_SOURCE = 174
        ID_DIG_OUT_G_POLARITY = 175
        ' Timers
        ID_TMR_OF_CRANKING = 176
        ID_TMR_OF_CRANK_REST = 177
        ID_TMR_OF_MON_ON = 178
        ID_MON_COUNT_MAINS = 179
        ID_MON_COUNT_DG = 180
        ID_TMR_OF_START = 181
        ID_TMR_OF_RETURN = 182
        ID_TMR_OF_COOLING = 183
        ID_TMR_OF_STOP_HOLD = 184
        ID_TMR_OF_FAIL_TO_STOP = 185
        ID_TMR_OF_TRANSFER = 186
        ID_TMR_OF_POWER_SAVE = 187
        ID_TMR_OF_PAGE = 188
        ''' <summary>
        ''' The two AVIATION_LAMP times and the two TMR_DG_START members (189 to 192) exist only in
        ''' this enum. They sit between ID_TMR_OF_PAGE and ID_ALT_TYPE, where the DEEP_SLEEP,
        ''' AUDIBLE_ALARM and TEST_MODE timers sit in the other list.
        ''' </summary>
        ID_AVIATION_LAMP_START_TIME = 189
        ID_AVIATION_LAMP_STOP_TIME = 190
        ID_TMR_DG_START_BTS_LOW = 191
        ID_TMR_DG_START_HIGH_ST = 192

        ' Alternate Characteristics
        ID_ALT_TYPE = 193
        ID_ALT_POLES = 194
        ID_ALT_SYS = 195
        ID_ALT_LOADING_VOLT = 196
        ID_ALT_LOADING_FREQ = 197

        ' Gen Parameters
        ID_UV_SHUT_EN = 198
        ID_UV_SHUT_THRESHOLD = 199
        ID_UV_WARN_EN = 200
        ID_UV_WARN_THRESHOLD = 201
        ID_OV_SHUT_EN = 202
        ID_OV_SHUT_THRESHOLD = 203
        ID_OV_WARN_EN = 204
        ID_OV_WARN_THRESHOLD = 205
        ID_UF_SHUT_EN = 206
        ID_UF_SHUT_THRESHOLD = 207
        ID_UF_WARN_EN = 208
        ID_UF_WARN_THRESHOLD = 209
        ID_OF_SHUT_EN = 210
        ID_OF_SHUT_THRESHOLD = 211
        ID_OF_WARN_EN = 212
        ID_OF_WARN_THRESHOLD = 213

        ' Current Monitoring
        ID_CM_CR_PRIM = 214
        ''' <summary>
        ''' This CM group takes five slots (214 to 218) against eight in ID_CALIB_DATA_1_2, and
        ''' ID_CM_OC_RATING appears only here.
        ''' </summary>
        ID_CM_OC_RATING = 215
        ID_CM_OC_THRESHOLD = 216
        ID_CM_OC_DELAY = 217
        ID_CM_OC_ACTION = 218

        ' Load Monitoring
        ID_LM_RATING = 219
        ID_LM_THRESHOLD = 220
        ID_LM_DELAY = 221
        ID_LM_ACTION = 222

        ' Mains Parameters
        ID_MAINS_MON_ON = 223
        ''' <summary>
        ''' There are no MAINS_PHASE_ROT members here, so the MAINS UV group follows ID_MAINS_SYSTEM
        ''' directly at 225 rather than after two PHASE_ROT slots as in the other list.
        ''' </summary>
        ID_MAINS_SYSTEM = 224
        ID_MAINS_UV_EN = 225
        ID_MAINS_UV_TRIP_THRESH = 226
        ID_MAINS_UV_RETURN_THRESH = 227
        ID_MAINS_OV_EN = 228
        ID_MAINS_OV_TRIP_THRESH = 229
        ID_MAINS_OV_RETURN_THRESH = 230
        ID_MAINS_UF_EN = 231
        ID_MAINS_UF_TRIP_THRESH = 232
        ID_MAINS_UF_RETURN_THRESH = 233
        ID_MAINS_OF_EN = 234
        ID_MAINS_OF_TRIP_THRESH = 235
        ID_MAINS_OF_RETURN_THRESH = 236

        ' Gen Set Paramaters
        ID_START_ATTEMPTS = 237
        ID_START_USE_LOP = 238
        ID_START_LOP_THRESHOLD = 239
        ID_START_LOP_AT_CRANK = 240
        ID_START_USE_LLOP = 241
        ID_START_LLOP_DELAY = 242
        ID_START_DISCONN_FREQ = 243
        ID_START_DISCONN_RPM = 244

        ' Protections
        ID_US_ACTION = 245
        ''' <summary>
        ''' ID_US_ACTION, THRESHOLD and DELAY and ID_OS_ACTION, THRESHOLD and DELAY form two
        ''' matching three-slot groups starting at 245 and 248.
        ''' </summary>
        ID_US_THRESHOLD = 246
        ID_US_DELAY = 247
        ID_OS_ACTION = 248
        ID_OS_THRESHOLD = 249
        ID_OS_DELAY = 250

        ' Batt Volt Alarm
        ID_LOW_VBAT_ACTION = 251
        ID_LOW_VBAT_THRESHOLD = 252
        ID_LOW_VBAT_DELAY = 253
        ID_HIGH_VBAT_ACTION = 254
        ID_HIGH_VBAT_THRESHOLD = 255
        ID_HIGH_VBAT_DELAY = 256

        'User Pin Code
        ID_PIN_1_CH0 = 257
        ''' <summary>
        ''' Three PIN groups of four CH slots each, with group n starting at 257 + 4(n-1): 257, 261
        ''' and 265. These members exist only in this list.
        ''' </summary>
        ID_PIN_1_CH1 = 258
        ID_PIN_1_CH2 = 259
        ID_PIN_1_CH3 = 260
        ID_PIN_2_CH0 = 261
        ID_PIN_2_CH1 = 262
        ID_PIN_2_CH2 = 263
        ID_PIN_2_CH3 = 264
        ID_PIN_3_CH0 = 265
        ID_PIN_3_CH1 = 266
        ID_PIN_3_CH2 = 267
        ID_PIN_3_CH3 = 268
        ''' <summary>
        ''' ID_ACTIVE_PROFILE is last here (269) but first (0) in ID_CALIB_DATA_1_2, so a parameter
        ''' appended above ID_CALIB_PARAM_LAST lands after this member.
        ''' </summary>
        ID_ACTIVE_PROFILE = 269
        ''' <summary>
        ''' Equals 270, the number of members above it, since values run from 0 to 269 without gaps.
        ''' It must rise by one for each member appended.
        ''' </summary>
        ID_CALIB_PARAM_LAST = 270 'Append new enum above this.
    End Enum

End Class
