' Assigns fixed integer identifiers to one set of device parameters in two numberings. The first
' is a dense list of 210 entries. The second has 219 entries because it also carries a profile
' name and a name for each digital input. Both enums declare the shared parameters in the same
' order, so the second is the first with nine name entries spliced in, and every parameter after a
' splice point has a higher value there. Members share names but not values, so a parameter moved
' between the two numberings has to be matched by member name, not by integer.
Partial Module M_GC500__R1

    ''' <summary>
    ''' Every value is written out explicitly, and the run from 0 to 210 has no gaps or repeats, so
    ''' a member's value equals its position in the list. Adding or removing an entry anywhere but
    ''' the end shifts every value after it, and the second enum needs the same change to keep the
    ''' shared order.
    ''' </summary>
    Public Enum ID_CALIB_DATA_0_5 As Integer
        ''' <summary>
        ''' First entry. In the second enum it is followed by ID_PROFILE_NAME, which has no
        ''' counterpart here.
        ''' </summary>
        ID_ACTIVE_PROFILE = 0
        ID_POWER_ON_MODE = 1
        ''' <summary>
        ''' Each digital input A to E takes five consecutive values in the fixed order source,
        ''' polarity, action, activation, delay, so input A spans 7 to 11 and input E spans 27 to
        ''' 31.
        ''' </summary>
        ID_POWER_ON_LAMP_TEST = 2
        ID_DEEP_SLEEP_ENABLE = 3
        ID_WARNING_AUTOCLEAR_LATCH = 4
        ID_CONTRAST = 5
        ID_POWER_SAVE_MODE = 6
        ID_DIG_IN_A_SOURCE = 7
        ID_DIG_IN_A_POLARITY = 8
        ID_DIG_IN_A_ACTION = 9
        ID_DIG_IN_A_ACTIVATION = 10
        ID_DIG_IN_A_DELAY = 11
        ID_DIG_IN_B_SOURCE = 12
        ID_DIG_IN_B_POLARITY = 13
        ID_DIG_IN_B_ACTION = 14
        ID_DIG_IN_B_ACTIVATION = 15
        ID_DIG_IN_B_DELAY = 16
        ID_DIG_IN_C_SOURCE = 17
        ID_DIG_IN_C_POLARITY = 18
        ID_DIG_IN_C_ACTION = 19
        ID_DIG_IN_C_ACTIVATION = 20
        ID_DIG_IN_C_DELAY = 21
        ID_DIG_IN_D_SOURCE = 22
        ID_DIG_IN_D_POLARITY = 23
        ID_DIG_IN_D_ACTION = 24
        ID_DIG_IN_D_ACTIVATION = 25
        ID_DIG_IN_D_DELAY = 26
        ''' <summary>
        ''' Inputs G, H and F follow in that order, not in letter order. Each opens with an AN_IN
        ''' sensor entry ahead of its five digital fields, so G runs 32 to 37, H runs 63 to 68 and F
        ''' runs 97 to 102.
        ''' </summary>
        ID_DIG_IN_E_SOURCE = 27
        ID_DIG_IN_E_POLARITY = 28
        ID_DIG_IN_E_ACTION = 29
        ID_DIG_IN_E_ACTIVATION = 30
        ID_DIG_IN_E_DELAY = 31
        ID_AN_IN_G_SENSOR = 32
        ''' <summary>
        ''' The five HWT entries (38 to 42) come between input G's fields and table 2.
        ''' </summary>
        ID_DIG_IN_G_SOURCE = 33
        ID_DIG_IN_G_POLARITY = 34
        ID_DIG_IN_G_ACTION = 35
        ID_DIG_IN_G_ACTIVATION = 36
        ID_DIG_IN_G_DELAY = 37
        ''' <summary>
        ''' Each CUST_SENS table holds ten R and V pairs, which makes twenty consecutive values with
        ''' R before V in each pair. Table 2 covers 43 to 62, and point n's R value is 43 + 2 × (n −
        ''' 1); for example, R5 = 51 and V5 = 52.
        ''' </summary>
        ID_HWT_SHUTDOWN_EN = 38
        ID_HWT_SHUTDOWN_THRESHOLD = 39
        ID_HWT_WARNING_EN = 40
        ID_HWT_WARNING_THRESHOLD = 41
        ID_HWT_OC_EN = 42
        ID_CUST_SENS_2_R1 = 43
        ID_CUST_SENS_2_V1 = 44
        ID_CUST_SENS_2_R2 = 45
        ID_CUST_SENS_2_V2 = 46
        ID_CUST_SENS_2_R3 = 47
        ID_CUST_SENS_2_V3 = 48
        ID_CUST_SENS_2_R4 = 49
        ID_CUST_SENS_2_V4 = 50
        ID_CUST_SENS_2_R5 = 51
        ID_CUST_SENS_2_V5 = 52
        ID_CUST_SENS_2_R6 = 53
        ID_CUST_SENS_2_V6 = 54
        ID_CUST_SENS_2_R7 = 55
        ID_CUST_SENS_2_V7 = 56
        ID_CUST_SENS_2_R8 = 57
        ID_CUST_SENS_2_V8 = 58
        ID_CUST_SENS_2_R9 = 59
        ID_CUST_SENS_2_V9 = 60
        ID_CUST_SENS_2_R10 = 61
        ID_CUST_SENS_2_V10 = 62
        ID_AN_IN_H_SENSOR = 63
        ID_DIG_IN_H_SOURCE = 64
        ID_DIG_IN_H_POLARITY = 65
        ID_DIG_IN_H_ACTION = 66
        ID_DIG_IN_H_ACTIVATION = 67
        ID_DIG_IN_H_DELAY = 68
        ''' <summary>
        ''' The LFL and fuel entries fill 69 to 76. That is eight values, where the HWT and LOP
        ''' groups use five.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN = 69
        ID_LFL_SHUTDOWN_THRESHOLD = 70
        ID_LFL_NOTIFICATION_EN = 71
        ID_LFL_NOTIFICATION_THRESHOLD = 72
        ID_FUEL_THEFT_ALARM_EN = 73
        ID_FUEL_THEFT_THRESHOLD = 74
        ID_LFL_OC_EN = 75
        ID_FUEL_SENS_REFERENCE = 76
        ''' <summary>
        ''' Table 3 spans 77 to 96 with the same R-then-V layout. Each of G, H and F is followed by
        ''' its own table: 2, 3 and 4 respectively.
        ''' </summary>
        ID_CUST_SENS_3_R1 = 77
        ID_CUST_SENS_3_V1 = 78
        ID_CUST_SENS_3_R2 = 79
        ID_CUST_SENS_3_V2 = 80
        ID_CUST_SENS_3_R3 = 81
        ID_CUST_SENS_3_V3 = 82
        ID_CUST_SENS_3_R4 = 83
        ID_CUST_SENS_3_V4 = 84
        ID_CUST_SENS_3_R5 = 85
        ID_CUST_SENS_3_V5 = 86
        ID_CUST_SENS_3_R6 = 87
        ID_CUST_SENS_3_V6 = 88
        ID_CUST_SENS_3_R7 = 89
        ID_CUST_SENS_3_V7 = 90
        ID_CUST_SENS_3_R8 = 91
        ID_CUST_SENS_3_V8 = 92
        ID_CUST_SENS_3_R9 = 93
        ID_CUST_SENS_3_V9 = 94
        ID_CUST_SENS_3_R10 = 95
        ID_CUST_SENS_3_V10 = 96
        ID_AN_IN_F_SENSOR = 97
        ID_DIG_IN_F_SOURCE = 98
        ID_DIG_IN_F_POLARITY = 99
        ID_DIG_IN_F_ACTION = 100
        ID_DIG_IN_F_ACTIVATION = 101
        ID_DIG_IN_F_DELAY = 102
        ''' <summary>
        ''' The LOP group (103 to 107) mirrors the HWT group's five-entry layout of shutdown enable
        ''' and threshold, warning enable and threshold, then OC enable.
        ''' </summary>
        ID_LOP_SHUTDOWN_EN = 103
        ID_LOP_SHUTDOWN_THRESHOLD = 104
        ID_LOP_WARNING_EN = 105
        ID_LOP_WARNING_THRESHOLD = 106
        ID_LOP_OC_EN = 107
        ''' <summary>
        ''' Table 4 spans 108 to 127 and is the last table. Its V10 at 127 ends the per-input
        ''' region.
        ''' </summary>
        ID_CUST_SENS_4_R1 = 108
        ID_CUST_SENS_4_V1 = 109
        ID_CUST_SENS_4_R2 = 110
        ID_CUST_SENS_4_V2 = 111
        ID_CUST_SENS_4_R3 = 112
        ID_CUST_SENS_4_V3 = 113
        ID_CUST_SENS_4_R4 = 114
        ID_CUST_SENS_4_V4 = 115
        ID_CUST_SENS_4_R5 = 116
        ID_CUST_SENS_4_V5 = 117
        ID_CUST_SENS_4_R6 = 118
        ID_CUST_SENS_4_V6 = 119
        ID_CUST_SENS_4_R7 = 120
        ID_CUST_SENS_4_V7 = 121
        ID_CUST_SENS_4_R8 = 122
        ID_CUST_SENS_4_V8 = 123
        ID_CUST_SENS_4_R9 = 124
        ID_CUST_SENS_4_V9 = 125
        ID_CUST_SENS_4_R10 = 126
        ID_CUST_SENS_4_V10 = 127
        ''' <summary>
        ''' Outputs A to F take two values each, source then polarity, from 128 to 139. They get no
        ''' name entry in the second enum, so they are not part of the offset growth there.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE = 128
        ID_DIG_OUT_A_POLARITY = 129
        ID_DIG_OUT_B_SOURCE = 130
        ID_DIG_OUT_B_POLARITY = 131
        ID_DIG_OUT_C_SOURCE = 132
        ID_DIG_OUT_C_POLARITY = 133
        ID_DIG_OUT_D_SOURCE = 134
        ID_DIG_OUT_D_POLARITY = 135
        ID_DIG_OUT_E_SOURCE = 136
        ID_DIG_OUT_E_POLARITY = 137
        ID_DIG_OUT_F_SOURCE = 138
        ID_DIG_OUT_F_POLARITY = 139
        ''' <summary>
        ''' The TMR_OF entries run 140 to 153, with ID_MON_COUNT_DG placed among them at 144.
        ''' </summary>
        ID_TMR_OF_CRANKING = 140
        ID_TMR_OF_CRANK_REST = 141
        ID_TMR_OF_START = 142
        ID_TMR_OF_MON_ON = 143
        ID_MON_COUNT_DG = 144
        ID_TMR_OF_WARMUP = 145
        ID_TMR_OF_COOLING = 146
        ID_TMR_OF_FAIL_TO_STOP = 147
        ID_TMR_OF_STOP_HOLD = 148
        ID_TMR_OF_TRANSFER = 149
        ID_TMR_OF_POWER_SAVE = 150
        ID_TMR_OF_PAGE = 151
        ID_TMR_OF_DEEP_SLEEP = 152
        ID_TMR_OF_AUDIBLE_ALARM = 153
        ID_ALT_TYPE = 154
        ID_ALT_POLES = 155
        ID_ALT_SYS = 156
        ''' <summary>
        ''' UV, OV, UF and OF each take four values: shut enable, shut threshold, warn enable, warn
        ''' threshold. Together the sixteen entries fill 162 to 177, and within this group each
        ''' threshold is its EN value plus one.
        ''' </summary>
        ID_ALT_LOADING_VOLT = 157
        ID_ALT_LOADING_FREQ = 158
        ID_DG_PHASE_ROT_EN = 159
        ID_DG_PHASE_ROT_ACTION = 160
        ID_AUTO_LOAD_TRANSFER = 161
        ID_UV_SHUT_EN = 162
        ID_UV_SHUT_THRESHOLD = 163
        ID_UV_WARN_EN = 164
        ID_UV_WARN_THRESHOLD = 165
        ID_OV_SHUT_EN = 166
        ID_OV_SHUT_THRESHOLD = 167
        ID_OV_WARN_EN = 168
        ID_OV_WARN_THRESHOLD = 169
        ID_UF_SHUT_EN = 170
        ID_UF_SHUT_THRESHOLD = 171
        ID_UF_WARN_EN = 172
        ID_UF_WARN_THRESHOLD = 173
        ID_OF_SHUT_EN = 174
        ID_OF_SHUT_THRESHOLD = 175
        ID_OF_WARN_EN = 176
        ID_OF_WARN_THRESHOLD = 177
        ID_START_ATTEMPTS = 178
        ID_START_USE_LOP = 179
        ID_START_LOP_THRESHOLD = 180
        ID_MON_LLOP_BEFORE_CRANK = 181
        ID_MON_LOP_BEFORE_CRANK = 182
        ID_START_USE_LLOP = 183
        ID_START_LLOP_DELAY = 184
        ID_START_DISCONN_FREQ = 185
        ID_START_DISCONN_RPM = 186
        ID_START_USE_CA_VOLT = 187
        ID_START_CA_THRESHOLD = 188
        ID_USE_MPU = 189
        ID_US_EN = 190
        ''' <summary>
        ''' Low VBAT, high VBAT and CA each use an action, threshold, delay triple, starting at 196,
        ''' 199 and 202.
        ''' </summary>
        ID_US_THRESHOLD = 191
        ID_US_DELAY = 192
        ID_OS_L1_THRESHOLD = 193
        ID_OS_L1_DELAY = 194
        ID_OS_L2_THRESHOLD = 195
        ID_LOW_VBAT_ACTION = 196
        ID_LOW_VBAT_THRESHOLD = 197
        ID_LOW_VBAT_DELAY = 198
        ID_HIGH_VBAT_ACTION = 199
        ID_HIGH_VBAT_THRESHOLD = 200
        ID_HIGH_VBAT_DELAY = 201
        ID_CA_ACTION = 202
        ID_CA_THRESHOLD = 203
        ID_CA_DELAY = 204
        ID_PH_TIMER = 205
        ID_PH_TEMP_EN = 206
        ID_PH_TEMP_VALUE = 207
        ID_FILT_MAINT_ACTION = 208
        ID_FILT_MAINT_THRESHOLD = 209
        ''' <summary>
        ''' Not a parameter. At 210 it equals the number of members before it, one past the final
        ''' entry ID_FILT_MAINT_THRESHOLD at 209.
        ''' </summary>
        ID_CALIB_PARAM_LAST = 210
    End Enum

    ''' <summary>
    ''' Holds the same parameters in the same order as ID_CALIB_DATA_0_5, plus a name entry after
    ''' ID_ACTIVE_PROFILE and one after each digital input's SOURCE. Each insertion raises
    ''' everything below it by one, so the gap between the two enums grows from 0 to 9 along the
    ''' list.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_0_5 As Integer
        ID_ACTIVE_PROFILE = 0
        ''' <summary>
        ''' This is the first insertion, so from ID_POWER_ON_MODE on every value is one higher than
        ''' in the first enum; for example, ID_CONTRAST goes from 5 to 6.
        ''' </summary>
        ID_PROFILE_NAME = 1
        ID_POWER_ON_MODE = 2
        ID_POWER_ON_LAMP_TEST = 3
        ID_DEEP_SLEEP_ENABLE = 4
        ID_WARNING_AUTOCLEAR_LATCH = 5
        ID_CONTRAST = 6
        ID_POWER_SAVE_MODE = 7
        ID_DIG_IN_A_SOURCE = 8
        ''' <summary>
        ''' Each NAME sits between SOURCE and POLARITY, which makes each digital input block six
        ''' values long here instead of five. After input A's name the offset is 2, so
        ''' ID_DIG_IN_A_POLARITY moves from 8 to 10.
        ''' </summary>
        ID_DIG_IN_A_NAME = 9
        ID_DIG_IN_A_POLARITY = 10
        ID_DIG_IN_A_ACTION = 11
        ID_DIG_IN_A_ACTIVATION = 12
        ID_DIG_IN_A_DELAY = 13
        ID_DIG_IN_B_SOURCE = 14
        ''' <summary>
        ''' The offset grows by one per input: ID_DIG_IN_B_POLARITY is 13 in the first enum and 16
        ''' here, an offset of 3.
        ''' </summary>
        ID_DIG_IN_B_NAME = 15
        ID_DIG_IN_B_POLARITY = 16
        ID_DIG_IN_B_ACTION = 17
        ID_DIG_IN_B_ACTIVATION = 18
        ID_DIG_IN_B_DELAY = 19
        ID_DIG_IN_C_SOURCE = 20
        ID_DIG_IN_C_NAME = 21
        ID_DIG_IN_C_POLARITY = 22
        ID_DIG_IN_C_ACTION = 23
        ID_DIG_IN_C_ACTIVATION = 24
        ID_DIG_IN_C_DELAY = 25
        ID_DIG_IN_D_SOURCE = 26
        ID_DIG_IN_D_NAME = 27
        ID_DIG_IN_D_POLARITY = 28
        ID_DIG_IN_D_ACTION = 29
        ID_DIG_IN_D_ACTIVATION = 30
        ID_DIG_IN_D_DELAY = 31
        ID_DIG_IN_E_SOURCE = 32
        ID_DIG_IN_E_NAME = 33
        ID_DIG_IN_E_POLARITY = 34
        ID_DIG_IN_E_ACTION = 35
        ID_DIG_IN_E_ACTIVATION = 36
        ID_DIG_IN_E_DELAY = 37
        ID_AN_IN_G_SENSOR = 38
        ID_DIG_IN_G_SOURCE = 39
        ''' <summary>
        ''' After input G's name the offset is 7, and it holds through the HWT group and table 2, so
        ''' ID_HWT_SHUTDOWN_EN is 38 in the first enum and 45 here.
        ''' </summary>
        ID_DIG_IN_G_NAME = 40
        ID_DIG_IN_G_POLARITY = 41
        ID_DIG_IN_G_ACTION = 42
        ID_DIG_IN_G_ACTIVATION = 43
        ID_DIG_IN_G_DELAY = 44
        ID_HWT_SHUTDOWN_EN = 45
        ID_HWT_SHUTDOWN_THRESHOLD = 46
        ID_HWT_WARNING_EN = 47
        ID_HWT_WARNING_THRESHOLD = 48
        ID_HWT_OC_EN = 49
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
        ID_AN_IN_H_SENSOR = 70
        ID_DIG_IN_H_SOURCE = 71
        ''' <summary>
        ''' Input H's name raises the offset to 8, so ID_LFL_SHUTDOWN_EN moves from 69 to 77.
        ''' </summary>
        ID_DIG_IN_H_NAME = 72
        ID_DIG_IN_H_POLARITY = 73
        ID_DIG_IN_H_ACTION = 74
        ID_DIG_IN_H_ACTIVATION = 75
        ID_DIG_IN_H_DELAY = 76
        ID_LFL_SHUTDOWN_EN = 77
        ID_LFL_SHUTDOWN_THRESHOLD = 78
        ID_LFL_NOTIFICATION_EN = 79
        ID_LFL_NOTIFICATION_THRESHOLD = 80
        ID_FUEL_THEFT_ALARM_EN = 81
        ID_FUEL_THEFT_THRESHOLD = 82
        ID_LFL_OC_EN = 83
        ID_FUEL_SENS_REFERENCE = 84
        ID_CUST_SENS_3_R1 = 85
        ID_CUST_SENS_3_V1 = 86
        ID_CUST_SENS_3_R2 = 87
        ID_CUST_SENS_3_V2 = 88
        ID_CUST_SENS_3_R3 = 89
        ID_CUST_SENS_3_V3 = 90
        ID_CUST_SENS_3_R4 = 91
        ID_CUST_SENS_3_V4 = 92
        ID_CUST_SENS_3_R5 = 93
        ID_CUST_SENS_3_V5 = 94
        ID_CUST_SENS_3_R6 = 95
        ID_CUST_SENS_3_V6 = 96
        ID_CUST_SENS_3_R7 = 97
        ID_CUST_SENS_3_V7 = 98
        ID_CUST_SENS_3_R8 = 99
        ID_CUST_SENS_3_V8 = 100
        ID_CUST_SENS_3_R9 = 101
        ID_CUST_SENS_3_V9 = 102
        ID_CUST_SENS_3_R10 = 103
        ID_CUST_SENS_3_V10 = 104
        ID_AN_IN_F_SENSOR = 105
        ID_DIG_IN_F_SOURCE = 106
        ''' <summary>
        ''' Input F's name is the ninth and last insertion. From here on every member sits exactly 9
        ''' above its counterpart; for example, ID_LOP_SHUTDOWN_EN goes from 103 to 112 and
        ''' ID_TMR_OF_CRANKING from 140 to 149.
        ''' </summary>
        ID_DIG_IN_F_NAME = 107
        ID_DIG_IN_F_POLARITY = 108
        ID_DIG_IN_F_ACTION = 109
        ID_DIG_IN_F_ACTIVATION = 110
        ID_DIG_IN_F_DELAY = 111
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
        ''' No insertion falls among the outputs, timers or later groups, so the offset stays 9 to
        ''' the end. Converting a raw value between the enums needs the offset for its region, which
        ''' is 0, 1 to 9 depending on where it lies, or a match by member name.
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
        ID_TMR_OF_CRANKING = 149
        ID_TMR_OF_CRANK_REST = 150
        ID_TMR_OF_START = 151
        ID_TMR_OF_MON_ON = 152
        ID_MON_COUNT_DG = 153
        ID_TMR_OF_WARMUP = 154
        ID_TMR_OF_COOLING = 155
        ID_TMR_OF_FAIL_TO_STOP = 156
        ID_TMR_OF_STOP_HOLD = 157
        ID_TMR_OF_TRANSFER = 158
        ID_TMR_OF_POWER_SAVE = 159
        ID_TMR_OF_PAGE = 160
        ID_TMR_OF_DEEP_SLEEP = 161
        ID_TMR_OF_AUDIBLE_ALARM = 162
        ID_ALT_TYPE = 163
        ID_ALT_POLES = 164
        ID_ALT_SYS = 165
        ID_ALT_LOADING_VOLT = 166
        ID_ALT_LOADING_FREQ = 167
        ID_DG_PHASE_ROT_EN = 168
        ID_DG_PHASE_ROT_ACTION = 169
        ID_AUTO_LOAD_TRANSFER = 170
        ID_UV_SHUT_EN = 171
        ID_UV_SHUT_THRESHOLD = 172
        ID_UV_WARN_EN = 173
        ID_UV_WARN_THRESHOLD = 174
        ID_OV_SHUT_EN = 175
        ID_OV_SHUT_THRESHOLD = 176
        ID_OV_WARN_EN = 177
        ID_OV_WARN_THRESHOLD = 178
        ID_UF_SHUT_EN = 179
        ID_UF_SHUT_THRESHOLD = 180
        ID_UF_WARN_EN = 181
        ID_UF_WARN_THRESHOLD = 182
        ID_OF_SHUT_EN = 183
        ID_OF_SHUT_THRESHOLD = 184
        ID_OF_WARN_EN = 185
        ID_OF_WARN_THRESHOLD = 186
        ID_START_ATTEMPTS = 187
        ID_START_USE_LOP = 188
        ID_START_LOP_THRESHOLD = 189
        ID_MON_LLOP_BEFORE_CRANK = 190
        ID_MON_LOP_BEFORE_CRANK = 191
        ID_START_USE_LLOP = 192
        ID_START_LLOP_DELAY = 193
        ID_START_DISCONN_FREQ = 194
        ID_START_DISCONN_RPM = 195
        ID_START_USE_CA_VOLT = 196
        ID_START_CA_THRESHOLD = 197
        ID_USE_MPU = 198
        ID_US_EN = 199
        ID_US_THRESHOLD = 200
        ID_US_DELAY = 201
        ID_OS_L1_THRESHOLD = 202
        ID_OS_L1_DELAY = 203
        ID_OS_L2_THRESHOLD = 204
        ID_LOW_VBAT_ACTION = 205
        ID_LOW_VBAT_THRESHOLD = 206
        ID_LOW_VBAT_DELAY = 207
        ID_HIGH_VBAT_ACTION = 208
        ID_HIGH_VBAT_THRESHOLD = 209
        ID_HIGH_VBAT_DELAY = 210
        ID_CA_ACTION = 211
        ID_CA_THRESHOLD = 212
        ID_CA_DELAY = 213
        ID_PH_TIMER = 214
        ID_PH_TEMP_EN = 215
        ID_PH_TEMP_VALUE = 216
        ID_FILT_MAINT_ACTION = 217
        ID_FILT_MAINT_THRESHOLD = 218
        ''' <summary>
        ''' End marker at 219: the 210 shared entries plus the nine name entries, one past
        ''' ID_FILT_MAINT_THRESHOLD at 218.
        ''' </summary>
        ID_CALIB_PARAM_LAST = 219
    End Enum

End Module
