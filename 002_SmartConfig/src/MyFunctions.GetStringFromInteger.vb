' Turns two integers into display text: select_table chooses one of many predefined lists, and
' local_int chooses a zero-based position within that list. The lists live either on myDefinitions
' or on the M_ classes. This single Select Case is the only place that ties each numeric code to
' its list, so callers and this block must agree on the numbers. A code with no Case returns
' Nothing; a known code with an index outside its list fails inside ElementAt instead. Option
' Strict Off lets each looked-up element be assigned to the String result through an implicit
' conversion.
Option Strict Off
Option Explicit On

Imports System.Security.Cryptography
Imports System.Math


Partial Public Class MyFunctions

    ''' <summary>
    ''' Reads the shared lists at call time and writes nothing, so the same pair of arguments
    ''' returns whatever the chosen list holds at that moment. For example, GetStringFromInteger(3,
    ''' 168) returns the fourth entry of Yes_No, because ElementAt counts from zero.
    ''' </summary>
    Friend Shared Function GetStringFromInteger(ByVal local_int As Integer, ByVal select_table As Integer) As String
        ' Starts as Nothing, so a code that matches no Case already has its result before the
        ' Select runs; Case Else below assigns the same value again.
        Dim value As String = Nothing
        ' The Case labels are not in numeric order. VB compares select_table against them from top
        ' to bottom and takes the first match, so placement matters only if a label were repeated.
        ' A new code must use a number not already taken anywhere in this block.
        Select Case select_table
            ' Codes 2 through 8 read lists on myDefinitions. Because ElementAt is zero-based,
            ' local_int 0 gives the first entry, and for a five-entry list the largest usable
            ' index is 4.
            Case 2
                value = myDefinitions.Source.ElementAt(local_int)
            Case 3
                value = myDefinitions.Source1_2.ElementAt(local_int)
            Case 4
                value = myDefinitions.Source1_4.ElementAt(local_int)
            Case 5
                value = myDefinitions.Source1_5.ElementAt(local_int)
            Case 6
                value = myDefinitions.Source1_7.ElementAt(local_int)
            Case 7
                value = myDefinitions.Source1_8.ElementAt(local_int)
            Case 8
                value = myDefinitions.Source1_99.ElementAt(local_int)
            Case 9
                ' Codes 9, 10 and 51 switch from myDefinitions to lists held on M_ classes. 51
                ' sits between 9 and 10 here, but it is matched by value, not by position.
                value = M_GC2111_31__R1.Source2_1.ElementAt(local_int)

            Case 51
                value = M_GC2100_R1.Source2_0.ElementAt(local_int)

            Case 10
                value = M_GC2112__R1.Source2_3.ElementAt(local_int)
            Case 11
                value = M_GC2X__R1.DigitalInputSources_2X_R1.ElementAt(local_int)
            Case 12
                value = M_GC2X__R3.DigitalInputSources_2X_R3.ElementAt(local_int)
            Case 13
                value = M_GC2X__R4.DigitalInputSources_GC2X_R4.ElementAt(local_int)
            Case 14
                value = M_GC1X_R1.DigitalInputSources_1X_R1.ElementAt(local_int)
            ' Code 33 appears between 14 and 15 yet is reached only when select_table equals 33.
            ' Its output counterpart for the same class is code 113.
            Case 33
                value = M_GC700__R1.DigitalInputSources_GC700_R1.ElementAt(local_int)
            Case 15
                value = M_GC500__R2.DigitalInputSources_GC500_R2.ElementAt(local_int)
            Case 16
                value = M_GC500__R3.DigitalInputSources_GC500_R3.ElementAt(local_int)
            ' 18 is written before 17; matching by value makes this swap harmless.
            Case 18
                value = M_GC1100_R6.DigitalInputSources_GC1100_R6.ElementAt(local_int)
            Case 17
                value = M_GC600__R1.DigitalInputSources_GC600_R1.ElementAt(local_int)
            Case 34
                value = M_GC701__R1.DigitalInputSources_GC701_R1.ElementAt(local_int)
            ' Codes 19 to 25 step through the M_GC1031 revisions R1 to R7 in order, so code 19 + k
            ' reads revision R(k+1). For example, 22 reads M_GC1031__R4.
            Case 19
                value = M_GC1031__R1.DigitalInputSources_1031_R1.ElementAt(local_int)
            Case 20
                value = M_GC1031__R2.DigitalInputSources_1031_R2.ElementAt(local_int)
            Case 21
                value = M_GC1031__R3.DigitalInputSources_GC1031_R3.ElementAt(local_int)
            Case 22
                value = M_GC1031__R4.DigitalInputSources_GC1031_R4.ElementAt(local_int)
            Case 23
                value = M_GC1031__R5.DigitalInputSources_GC1031_R5.ElementAt(local_int)
            Case 24
                value = M_GC1031__R6.DigitalInputSources_GC1031_R6.ElementAt(local_int)
            Case 25
                value = M_GC1031__R7.DigitalInputSources_GC1031_R7.ElementAt(local_int)
            Case 26
                value = M_GC2111__R2.DigitalInputSources_GC2111_R2.ElementAt(local_int)
            Case 27
                value = M_GC2111__R4.DigitalInputSources_GC2111_R4.ElementAt(local_int)
            Case 28
                value = M_GC2111__R5.DigitalInputSources_GC2111_R5.ElementAt(local_int)
            Case 29
                value = M_GC2111__R6.DigitalInputSources_GC2111_R6.ElementAt(local_int)
            Case 30
                value = M_GC2113__R1.DigitalInputSources_GC2113_R1.ElementAt(local_int)
            Case 31
                value = M_GC2112__R40.DigitalInputSources_GC2112_R40.ElementAt(local_int)
            ' Code 49 reads Source0_5 on M_GC500__R1, whose output list is reached with code 110.
            Case 49
                value = M_GC500__R1.Source0_5.ElementAt(local_int)
            ' Code 50 reaches the same list as code 15, M_GC500__R2.DigitalInputSources_GC500_R2,
            ' so both codes return identical text for the same local_int.
            Case 50
                value = M_GC500__R2.DigitalInputSources_GC500_R2.ElementAt(local_int)
            ' Codes 53 and 54 read inputSource lists whose output lists are 115 and 117. Code 52
            ' has no Case, so GetStringFromInteger(0, 52) returns Nothing without touching any
            ' list.
            Case 53
                value = M_GC711_R1.inputSource_GC711_R1.ElementAt(local_int)
            Case 54
                value = M_GC611_R2.inputSource_GC611_R2.ElementAt(local_int)

            ' Code 32 is written after 54 but still fills the numeric gap between 31 and 33; its
            ' output counterpart is 128.
            Case 32
                value = M_GC811__R1.DigitalInputSources_GC811_R1.ElementAt(local_int)

            ' Input codes 35, 36 and 37 pair class for class with output codes 129, 130 and 131.
            Case 35
                value = M_GC1213_R1.DigitalInputSources_GC1213_R1.ElementAt(local_int)
            Case 36
                value = M_GC1203__R3.DigitalInputSources_GC1203_R3.ElementAt(local_int)
            Case 37
                value = M_GC1204__R1.DigitalInputSources_GC1204_R1.ElementAt(local_int)
            ' 41 and 42 are placed before 38 to 40. The output codes keep the same arrangement:
            ' 136 and 137 come before 133 to 135.
            Case 41
                value = M_GC1111_R1.DigitalInputSources_GC1111R1.ElementAt(local_int)
            Case 42
                value = M_GC1111_R2.DigitalInputSources_GC1111R2.ElementAt(local_int)
            Case 38
                value = M_GC1211_R6.DigitalInputSources_GC1211R6.ElementAt(local_int)
            Case 39
                value = M_GC1211__R7.DigitalInputSources_GC1211R7.ElementAt(local_int)
            Case 40
                value = M_GC1211__R8.DigitalInputSources_GC1211R8.ElementAt(local_int)

            Case 43
                ' Input codes 43 to 48 cover the SGC classes; each pairs with an output code
                ' exactly 97 higher.
                value = M_SGC110__R2.DigitalInputSources_SGC110_R2.ElementAt(local_int)

            Case 44
                value = M_SGC110__R3.DigitalInputSources_SGC110_R3.ElementAt(local_int)

            Case 45
                value = M_SGC120_R2.DigitalInputSources_SGC120_R2.ElementAt(local_int)

            Case 46
                value = M_SGC120_R3.DigitalInputSources_SGC120_R3.ElementAt(local_int)

            Case 47
                value = M_SGC421__R2.DigitalInputSources_SGC4XX_R2.ElementAt(local_int)

            Case 48
                value = M_SGC421__R3.DigitalInputSources_SGC4XX_R3.ElementAt(local_int)

            ' From 55 onward the lists are shared choice lists on myDefinitions rather than
            ' per-class input lists. Codes 56 through 88 form one unbroken run of Sensor_Selection
            ' variants.
            Case 55
                value = myDefinitions.Activation_Choices.ElementAt(local_int)
            Case 56
                value = myDefinitions.Sensor_Selection4.ElementAt(local_int)
            Case 57
                value = myDefinitions.Sensor_Selection5.ElementAt(local_int)
            Case 58
                value = myDefinitions.Sensor_Selection6.ElementAt(local_int)
            Case 59
                value = myDefinitions.Sensor_Selection7.ElementAt(local_int)
            Case 60
                value = myDefinitions.Sensor_Selection8.ElementAt(local_int)
            Case 61
                value = myDefinitions.Sensor_Selection9.ElementAt(local_int)
            Case 62
                value = myDefinitions.Sensor_Selection15.ElementAt(local_int)
            Case 63
                value = myDefinitions.Sensor_Selection16.ElementAt(local_int)
            Case 64
                value = myDefinitions.Sensor_Selection17.ElementAt(local_int)
            Case 65
                value = myDefinitions.Sensor_Selection18.ElementAt(local_int)
            Case 66
                ' The J1939 variant takes code 66 in the middle of the numbered sensor lists, so
                ' Sensor_Selection19 is at 67. The number inside a list's name is not its code.
                value = myDefinitions.Sensor_SelectionJ1939.ElementAt(local_int)
            Case 67
                value = myDefinitions.Sensor_Selection19.ElementAt(local_int)
            Case 68
                value = myDefinitions.Sensor_Selection20.ElementAt(local_int)
            Case 69
                value = myDefinitions.Sensor_Selection21.ElementAt(local_int)
            Case 70
                value = myDefinitions.Sensor_Selection22.ElementAt(local_int)
            Case 71
                value = myDefinitions.Sensor_Selection23.ElementAt(local_int)
            Case 72
                value = myDefinitions.Sensor_Selection26.ElementAt(local_int)
            Case 73
                value = myDefinitions.Sensor_Selection27.ElementAt(local_int)
            Case 74
                value = myDefinitions.Sensor_Selection28.ElementAt(local_int)
            Case 75
                value = myDefinitions.Sensor_Selection29.ElementAt(local_int)
            Case 76
                value = myDefinitions.Sensor_Selection30.ElementAt(local_int)
            Case 77
                value = myDefinitions.Sensor_Selection31.ElementAt(local_int)
            Case 78
                value = myDefinitions.Sensor_Selection32.ElementAt(local_int)
            Case 79
                value = myDefinitions.Sensor_Selection33.ElementAt(local_int)
            Case 80
                value = myDefinitions.Sensor_Selection34.ElementAt(local_int)
            Case 81
                value = myDefinitions.Sensor_Selection35.ElementAt(local_int)
            Case 82
                value = myDefinitions.Sensor_Selection36.ElementAt(local_int)
            Case 83
                value = myDefinitions.Sensor_Selection37.ElementAt(local_int)
            Case 84
                value = myDefinitions.Sensor_Selection38.ElementAt(local_int)
            Case 85
                value = myDefinitions.Sensor_Selection39.ElementAt(local_int)
            Case 86
                value = myDefinitions.Sensor_Selection40.ElementAt(local_int)
            Case 87
                ' Codes 87 and 88 close the sensor run. Code 89, the only number between this run
                ' and the output lists, is handled much further down with AnInpPolarity.
                value = myDefinitions.Sensor_SelectionET_OBROVAN.ElementAt(local_int)
            Case 88
                value = myDefinitions.Sensor_SelectionET_OBROVAN1K.ElementAt(local_int)
            Case 90
                ' Output lists begin at 90. Codes 90 to 99 mirror the layout of input codes 2 to
                ' 10, reading myDefinitions first and then M_ classes.
                value = myDefinitions.Output_Source.ElementAt(local_int)
            Case 91
                value = myDefinitions.Output_Source1_1.ElementAt(local_int)
            Case 92
                value = myDefinitions.Output_Source1_2.ElementAt(local_int)
            Case 93
                ' Codes 93 and 94 read from M_GC1200__R2 and M_1200_R4, while the neighbouring 92,
                ' 95 and 96 stay on myDefinitions. The owner of the list changes within this run.
                value = M_GC1200__R2.Output_Source1_22.ElementAt(local_int)
            Case 94
                value = M_1200_R4.Output_Source1_24.ElementAt(local_int)
            Case 95
                value = myDefinitions.Output_Source1_4.ElementAt(local_int)
            Case 96
                value = myDefinitions.Output_Source1_5.ElementAt(local_int)
            ' 98 is checked before 97; because every label is distinct, the order does not change
            ' the result.
            Case 98
                value = M_GC2111_31__R1.Output_Source2_1.ElementAt(local_int)
            Case 97
                value = M_GC2100_R1.Output_Source2_0.ElementAt(local_int)


            Case 99

                ' Code 99 reads M_GC2112__R1, the same class that input code 10 uses.
                value = M_GC2112__R1.Output_Source2_3.ElementAt(local_int)

            ' Codes 100 to 145 reach per-class digital output lists. 100 is placed after 101 and
            ' 102, and 138 and 139 sit here beside the other M_GC2X entries rather than in numeric
            ' position.
            Case 101
                value = M_GC1X_R1.DigitalOutputSources_1X_R1.ElementAt(local_int)
            Case 102
                value = M_GC1200_R6.DigitalOutputSources_1200_R6.ElementAt(local_int)
            Case 100
                value = M_GC2X__R1.DigitalOutputSources_2X_R1.ElementAt(local_int)
            Case 138
                value = M_GC2X__R3.DigitalOutputSources_2X_R3.ElementAt(local_int)
            Case 139
                value = M_GC2X__R4.DigitalOutputSources_GC2X_R4.ElementAt(local_int)
            ' Code 112 has no Case and falls to Case Else, so it returns Nothing; codes 118 and
            ' 121 in this range behave the same way.
            Case 110
                value = M_GC500__R1.Output_Source0_5.ElementAt(local_int)
            Case 111
                value = M_GC500__R2.DigitalOutputSources_GC500_R2.ElementAt(local_int)

            Case 119
                value = M_GC500__R3.DigitalOutputSources_GC500_R3.ElementAt(local_int)

            Case 120
                value = M_GC600__R1.DigitalOutputSources_GC600_R1.ElementAt(local_int)
            Case 113
                value = M_GC700__R1.DigitalOutputSources_GC700_R1.ElementAt(local_int)
            Case 114
                value = M_GC701__R1.DigitalOutputSources_GC701_R1.ElementAt(local_int)
            Case 115
                value = M_GC711_R1.Output_Source_GC711_R1.ElementAt(local_int)
            Case 116
                ' Code 116 reads M_GC711_R2, which has no input-list code of its own.
                value = M_GC711_R2.Output_Source_GC711_R2.ElementAt(local_int)
            Case 117
                value = M_GC611_R2.Output_Source_GC611_R2.ElementAt(local_int)

            Case 122
                ' Codes 122 to 127 pair with input codes 26 to 31, an offset of 96. For example,
                ' 127 and 31 both read M_GC2112__R40.
                value = M_GC2111__R2.DigitalOutputSources_GC2111_R2.ElementAt(local_int)
            Case 123
                value = M_GC2111__R4.DigitalOutputSources_GC2111_R4.ElementAt(local_int)
            Case 124
                value = M_GC2111__R5.DigitalOutputSources_GC2111_R5.ElementAt(local_int)
            Case 125
                value = M_GC2111__R6.DigitalOutputSources_GC2111_R6.ElementAt(local_int)
            Case 126
                value = M_GC2113__R1.DigitalOutputSources_GC2113_R1.ElementAt(local_int)
            Case 127
                value = M_GC2112__R40.DigitalOutputSources_GC2112_R40.ElementAt(local_int)
            Case 132
                ' 132 is the only code that reads an M_EG class. It is placed just before the
                ' settings lists but is matched only by its number.
                value = M_EG1299__R2.DigitalOutputSources_EG1299_R2.ElementAt(local_int)
            Case 146
                ' From 146 onward the lists are general setting choices on myDefinitions. They are
                ' interleaved with the remaining output codes below, such as 103 to 109 and 128 to
                ' 145, which appear after the Warning lists.
                value = myDefinitions.AC_System.ElementAt(local_int)
            Case 172
                ' 172 is placed ahead of 147, and 173 appears much later, so locate a code by
                ' searching for its number rather than by reading the block in order.
                value = myDefinitions.No_Of_Poles.ElementAt(local_int)
            Case 147
                value = myDefinitions.Variable_Speed.ElementAt(local_int)
            Case 151
                value = myDefinitions.Enable.ElementAt(local_int)
            Case 148
                value = myDefinitions.Languages.ElementAt(local_int)
            Case 149
                value = myDefinitions.InternationalLanguages.ElementAt(local_int)
            Case 152
                value = myDefinitions.J1939_Enable.ElementAt(local_int)
            Case 153
                ' Codes 153 through 163 select Warning1 through Warning11 in step, so code c gives
                ' Warning(c − 152). For example, 160 gives Warning8.
                value = myDefinitions.Warning1.ElementAt(local_int)
            Case 154
                value = myDefinitions.Warning2.ElementAt(local_int)
            Case 155
                value = myDefinitions.Warning3.ElementAt(local_int)
            Case 156
                value = myDefinitions.Warning4.ElementAt(local_int)
            Case 157
                value = myDefinitions.Warning5.ElementAt(local_int)
            Case 158
                value = myDefinitions.Warning6.ElementAt(local_int)
            Case 159
                value = myDefinitions.Warning7.ElementAt(local_int)
            Case 160
                value = myDefinitions.Warning8.ElementAt(local_int)
            Case 161
                value = myDefinitions.Warning9.ElementAt(local_int)

            Case 162
                value = myDefinitions.Warning10.ElementAt(local_int)
            Case 163
                value = myDefinitions.Warning11.ElementAt(local_int)

            Case 164
                ' Code 164 closes the block that began at 146. The settings lists resume at 165
                ' after the remaining output codes.
                value = myDefinitions.DGIdleRunType.ElementAt(local_int)

            Case 103
                ' These are the output counterparts of input codes 19 to 25: adding 84 to an input
                ' code in that run gives the output code for the same class. For example, 21 and
                ' 105 both read M_GC1031__R3.
                value = M_GC1031__R1.DigitalOutputSources_1031_R1.ElementAt(local_int)
            Case 104
                value = M_GC1031__R2.DigitalOutputSources_1031_R2.ElementAt(local_int)
            Case 105
                value = M_GC1031__R3.DigitalOutputSources_GC1031_R3.ElementAt(local_int)
            Case 106
                value = M_GC1031__R4.DigitalOutputSources_GC1031_R4.ElementAt(local_int)
            Case 107
                value = M_GC1031__R5.DigitalOutputSources_GC1031_R5.ElementAt(local_int)
            Case 108
                value = M_GC1031__R6.DigitalOutputSources_GC1031_R6.ElementAt(local_int)
            Case 109
                value = M_GC1031__R7.DigitalOutputSources_GC1031_R7.ElementAt(local_int)

            Case 128
                value = M_GC811__R1.DigitalOutputSources_GC811_R1.ElementAt(local_int)

            Case 129
                value = M_GC1213_R1.DigitalOutputSources_GC1213_R1.ElementAt(local_int)
            Case 136
                value = M_GC1111_R1.DigitalOutputSources_GC1111R1.ElementAt(local_int)
            Case 137
                value = M_GC1111_R2.DigitalOutputSources_GC1111R2.ElementAt(local_int)
            Case 133
                value = M_GC1211_R6.DigitalOutputSources_GC1211R6.ElementAt(local_int)
            Case 134
                value = M_GC1211__R7.DigitalOutputSources_GC1211R7.ElementAt(local_int)
            Case 135
                value = M_GC1211__R8.DigitalOutputSources_GC1211R8.ElementAt(local_int)
            Case 130
                value = M_GC1203__R3.DigitalOutputSources_GC1203_R3.ElementAt(local_int)
            Case 131
                value = M_GC1204__R1.DigitalOutputSources_GC1204_R1.ElementAt(local_int)

            Case 140
                ' Codes 140 to 145 pair with input codes 43 to 48; for example, 144 and 47 both
                ' read M_SGC421__R2.
                value = M_SGC110__R2.DigitalOutputSources_SGC110_R2.ElementAt(local_int)

            Case 141
                value = M_SGC110__R3.DigitalOutputSources_SGC110_R3.ElementAt(local_int)

            Case 142
                value = M_SGC120_R2.DigitalOutputSources_SGC120_R2.ElementAt(local_int)

            Case 143
                value = M_SGC120_R3.DigitalOutputSources_SGC120_R3.ElementAt(local_int)


            Case 144
                value = M_SGC421__R2.DigitalOutputSources_SGC4XX_R2.ElementAt(local_int)


            Case 145
                value = M_SGC421__R3.DigitalOutputSources_SGC4XX_R3.ElementAt(local_int)

            Case 165
                value = myDefinitions.MaintenanceActionGC1X.ElementAt(local_int)
            Case 166
                value = myDefinitions.Activation_type.ElementAt(local_int)
            Case 89
                ' Code 89 is the one value below 90 handled here. It fills the single gap between
                ' the sensor run that ends at 88 and the output run that starts at 90.
                value = myDefinitions.AnInpPolarity.ElementAt(local_int)
            Case 167
                value = myDefinitions.Active_state.ElementAt(local_int)
            Case 168
                value = myDefinitions.Yes_No.ElementAt(local_int)
            Case 169
                value = myDefinitions.CT_Location.ElementAt(local_int)
            Case 170
                value = myDefinitions.Start_Mode.ElementAt(local_int)
            Case 171
                value = myDefinitions.Direction.ElementAt(local_int)
            Case 173
                ' 173 follows 171 because 172, No_Of_Poles, was handled near the start of the
                ' settings lists.
                value = myDefinitions.Off_On_tabel.ElementAt(local_int)
            Case 174
                ' Codes 174 to 181 choose among the engine speed sense lists; 181 is placed before
                ' 180 and is matched by value.
                value = myDefinitions.Engine_Speed_Sense.ElementAt(local_int)
            Case 175
                value = myDefinitions.Engine_Speed_Sense1_2.ElementAt(local_int)
            Case 176
                value = myDefinitions.Engine_Speed_SenseJ1939.ElementAt(local_int)
            Case 177
                value = myDefinitions.Engine_Speed_Sense_GC1031_R1.ElementAt(local_int)
            Case 178
                value = myDefinitions.EngineSpeedSense_GC2X.ElementAt(local_int)
            Case 179
                value = myDefinitions.EngineSpeedSense_Seq.ElementAt(local_int)
            Case 181
                value = myDefinitions.Engine_Speed_SenseEG.ElementAt(local_int)
            Case 180
                value = myDefinitions.EngineSpeedSenseSource.ElementAt(local_int)
            Case 182
                ' 182 and 183 are alternative communication-mode lists for different classes of
                ' controller, so the caller's choice of code decides which set of options is
                ' returned.
                value = myDefinitions.Communication_Mode.ElementAt(local_int)
            Case 183
                value = myDefinitions.Communication_Mode_GC1203_1204.ElementAt(local_int)
            Case 184
                value = myDefinitions.MB_Baudrate.ElementAt(local_int)
            Case 185
                value = myDefinitions.Gov_Modes.ElementAt(local_int)
            Case 186
                value = myDefinitions.Gov_Modes_1_2.ElementAt(local_int)
            Case 187
                value = myDefinitions.Governing_Modes.ElementAt(local_int)
            Case 191
                ' Codes 185 to 191 cover the governing-mode lists, but 188 to 190 appear further
                ' down after 198, and 191 appears here.
                value = myDefinitions.Gov_Modes_Universal.ElementAt(local_int)
            Case 192
                value = myDefinitions.Set_Point_Selection.ElementAt(local_int)
            Case 197
                value = myDefinitions.Set_Point_SelectionEG.ElementAt(local_int)
            Case 193
                value = myDefinitions.Power_On_Modes_1_2.ElementAt(local_int)
            Case 194
                value = myDefinitions.AC_System_1_2.ElementAt(local_int)
            Case 195
                value = myDefinitions.AC_System_BandS.ElementAt(local_int)
            Case 196
                value = myDefinitions.StartSeq.ElementAt(local_int)
            Case 198
                value = myDefinitions.Parity_Bit.ElementAt(local_int)
            Case 188
                value = myDefinitions.EG_Gov_Mode.ElementAt(local_int)
            Case 189
                value = myDefinitions.EG98_Gov_Mode.ElementAt(local_int)
            Case 190
                value = myDefinitions.PIDGoverningModes.ElementAt(local_int)
            Case 199
                ' Codes 199 to 213 end the table. Code 150, BriggsStrattonLanguages, is placed
                ' among them although numerically it sits next to 148 and 149.
                value = myDefinitions.Week_Days.ElementAt(local_int)
            Case 200
                value = myDefinitions.Scheduler_Occurance.ElementAt(local_int)
            Case 201
                value = myDefinitions.Actuator_Mode.ElementAt(local_int)
            Case 202
                value = myDefinitions.Set_Point_Selection12.ElementAt(local_int)
            Case 203
                value = myDefinitions.Threshold_Type.ElementAt(local_int)
            Case 204
                value = myDefinitions.Sensor_Reference.ElementAt(local_int)
            Case 205
                value = myDefinitions.FanEarthCurrentMonitoring.ElementAt(local_int)
            Case 206
                value = myDefinitions.FanEarthCurrentMonitoring_OBROVAN.ElementAt(local_int)
            Case 207
                value = myDefinitions.AutoExercise_New.ElementAt(local_int)
            Case 208
                value = myDefinitions.StandardCycle.ElementAt(local_int)
            Case 209
                value = myDefinitions.AutoEx_Ev1_month.ElementAt(local_int)
            Case 210
                value = myDefinitions.AutoEx_Ev2_month.ElementAt(local_int)
            Case 150
                value = myDefinitions.BriggsStrattonLanguages.ElementAt(local_int)
            Case 211
                value = myDefinitions.Engine_Type.ElementAt(local_int)
            Case 212
                value = myDefinitions.ECU_Comm_Fail_Activation.ElementAt(local_int)
            Case 213
                value = myDefinitions.Set_Point_SelectionOBROVAN_1K.ElementAt(local_int)
            Case Else
                ' Every unlisted code lands here, including negatives, 0, 1, 52, 112, 118, 121 and
                ' anything above 213. No exception marks an unknown code, so a caller can tell it
                ' apart from a real entry only by testing the result for Nothing.
                value = Nothing
        End Select

        ' An unknown code reaches this line with Nothing. A known code whose local_int is negative
        ' or not less than the list's count never gets here, because ElementAt throws
        ' ArgumentOutOfRangeException first. So a bad index surfaces as an exception, while a bad
        ' code surfaces as Nothing.
        Return value
    End Function

End Class
