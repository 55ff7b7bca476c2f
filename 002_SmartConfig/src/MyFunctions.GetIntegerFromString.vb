' Converts a text value into its zero-based position within one of many string arrays, where a
' numeric selector picks the array, and returns that position as a UInt16. The one shared function
' first seeds its result with 65535. It then dispatches on select_table to a single branch, and
' that branch scans its array from index 0 and returns the first element that equals local_string
' when both are lowercased. The arrays are reached through myDefinitions and through holders such
' as M_GC2X__R1 or M_SGC421__R3, and nothing here writes to them. A selector with no branch shows
' a message box and then returns 65535, while a known selector with no match returns 65535
' silently.
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Net.Sockets
Partial Public Class MyFunctions

#Region "Other Functions"


    ''' <summary>
    ''' Get index of Parameters
    ''' </summary>
    ''' <param name="local_string">string variable</param>
    ''' <param name="select_table">select table for getting the index</param>
    ''' <returns>returns index of parameters</returns>
    Friend Shared Function GetIntegerFromString(ByVal local_string As String, ByVal select_table As Integer) As UInt16
        ' Assigning to the function name sets the value returned when control reaches End
        ' Function. Every branch leaves early through Return on a hit, so 65535 comes back only
        ' when no element matched or when select_table had no branch. &HFFFF is an Integer literal
        ' equal to 65535, which fits UInt16 exactly, so this assignment never overflows.
        GetIntegerFromString = &HFFFF
        ' The selector chooses both the holder and the array member to search. The Case constants
        ' are not in numeric order, but each appears once, so the written order never changes
        ' which branch runs. Values with no branch go to Case Else, for example 0, 1, 50, 52, 111,
        ' 112, 121, 150 and 207 to 210.
        Select Case select_table
            ' Table 2 scans myDefinitions.Source. Suppose the array held three entries and the
            ' second lowercased to the same text as local_string. The loop would compare index 0
            ' and fail, compare index 1 and succeed, and return 1 without reading index 2.
            Case 2

                'EICON_INPUTS Parameters
                For i As Integer = 0 To myDefinitions.Source.Length - 1
                    ' Both sides go through ToLower, which follows the current culture, so the
                    ' match ignores letter case but not spaces: a leading or trailing blank in
                    ' local_string prevents any hit. If local_string is Nothing, the first
                    ' iteration throws NullReferenceException. An empty array never enters the
                    ' loop body, so the result is 65535 and local_string is never touched.
                    If myDefinitions.Source(i).ToLower.Equals(local_string.ToLower) Then
                        ' CUShort accepts indexes from 0 to 65535. The loop bound is Length - 1,
                        ' so a match at index 65536 or above would make CUShort throw
                        ' OverflowException while integer overflow checks are on, as they are by
                        ' default.
                        Return CUShort(i)
                    End If
                Next

            ' Table 3 searches myDefinitions.Source1_2 under the same first-match rule. When an
            ' array holds the same text twice, ignoring case, only the lower index is ever
            ' returned, so the later copy cannot be reached through this function.
            Case 3
                'EICON_INPUTS Parameters
                For i As Integer = 0 To myDefinitions.Source1_2.Length - 1
                    ' After lowercasing, String.Equals compares ordinally, character by character.
                    ' Two strings that look the same but use different Unicode compositions
                    ' therefore do not match.
                    If myDefinitions.Source1_2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 4 reads myDefinitions.Source1_4. When a known selector's loop finds nothing,
            ' control leaves the Select Case with no message. An unknown selector produces the
            ' dialog, so the dialog is the only visible difference between the two cases, since
            ' both return 65535.
            Case 4
                'EICON_INPUTS Parameters
                For i As Integer = 0 To myDefinitions.Source1_4.Length - 1
                    If myDefinitions.Source1_4(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 5 reads myDefinitions.Source1_5. The returned number is a position in this
            ' array only, so code that turns it back into text must index this same array and not
            ' one chosen by a neighbouring selector.
            Case 5

                'EICON_INPUTS Parameters
                For i As Integer = 0 To myDefinitions.Source1_5.Length - 1
                    If myDefinitions.Source1_5(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 6 maps to myDefinitions.Source1_7, not Source1_6. Selector numbers and array
            ' suffixes follow no single pattern, so the Case label is the only reliable link
            ' between a number and its array.
            Case 6

                'EICON_INPUTS Parameters
                For i As Integer = 0 To myDefinitions.Source1_7.Length - 1
                    If myDefinitions.Source1_7(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 7 maps to myDefinitions.Source1_8, one suffix above the selector, as with
            ' table 6.
            Case 7

                'EICON_INPUTS Parameters
                For i As Integer = 0 To myDefinitions.Source1_8.Length - 1
                    If myDefinitions.Source1_8(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 8 reads Source1_99, the last Source array on myDefinitions searched here. The
            ' next selector, 9, switches to a holder object instead.
            Case 8
                'EICON_INPUTS Parameters
                For i As Integer = 0 To myDefinitions.Source1_99.Length - 1
                    If myDefinitions.Source1_99(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 9 is the first selector that reads from a holder, M_GC2111_31__R1. Selector 98
            ' searches Output_Source2_1 on the same holder, so one holder can supply both an input
            ' table and an output table under two unrelated numbers.
            Case 9

                'EICON_INPUTS R1 Parameters
                For i As Integer = 0 To M_GC2111_31__R1.Source2_1.Length - 1
                    If M_GC2111_31__R1.Source2_1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 51 is written among the low-numbered tables but is matched by value alone.
            ' It searches M_GC2100_R1.Source2_0, and the output array of that holder,
            ' Output_Source2_0, is selector 97.
            Case 51

                'EICON_INPUTS R1 Parameters
                For i As Integer = 0 To M_GC2100_R1.Source2_0.Length - 1
                    If M_GC2100_R1.Source2_0(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 10 searches M_GC2112__R1.Source2_3, and that holder's Output_Source2_3 is
            ' selector 99. The two arrays are separate, so the same text can give different
            ' indexes under 10 and 99, or match under only one of them.
            Case 10

                'EICON_INPUTS R3 Parameters
                For i As Integer = 0 To M_GC2112__R1.Source2_3.Length - 1
                    If M_GC2112__R1.Source2_3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 11, 12 and 13 cover the holders M_GC2X__R1, M_GC2X__R3 and M_GC2X__R4.
            ' Their output arrays use selectors 100, 138 and 139, which are not next to one
            ' another.
            Case 11

                ' Digital Inputs GC2X Parameters
                For i As Integer = 0 To M_GC2X__R1.DigitalInputSources_2X_R1.Length - 1
                    ' The upper bound Length - 1 is computed once, when the loop starts. The array
                    ' is then indexed through the holder on each pass until a hit or the bound is
                    ' reached.
                    If M_GC2X__R1.DigitalInputSources_2X_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 12 reads DigitalInputSources_2X_R3, while the R4 holder under selector 13
            ' spells its member DigitalInputSources_GC2X_R4 with a GC prefix. Renaming either
            ' member means editing its own branch here.
            Case 12

                ' Digital Inputs GC2X Parameters
                For i As Integer = 0 To M_GC2X__R3.DigitalInputSources_2X_R3.Length - 1
                    If M_GC2X__R3.DigitalInputSources_2X_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 13 reads M_GC2X__R4, whose output partner is selector 139.
            Case 13

                ' Digital Inputs GC2X Parameters
                For i As Integer = 0 To M_GC2X__R4.DigitalInputSources_GC2X_R4.Length - 1
                    If M_GC2X__R4.DigitalInputSources_GC2X_R4(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 14 reads M_GC1X_R1.DigitalInputSources_1X_R1, and the same holder's
            ' DigitalOutputSources_1X_R1 is searched under selector 101.
            Case 14

                'Digital Input GC1X Parameters
                For i As Integer = 0 To M_GC1X_R1.DigitalInputSources_1X_R1.Length - 1
                    If M_GC1X_R1.DigitalInputSources_1X_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 33 and 34 are written before 19 to 28 but are matched by value only. They
            ' read the M_GC700__R1 and M_GC701__R1 holders, whose output arrays are selectors 113
            ' and 114, an offset of 80.
            Case 33

                'Digital Input GC700_R1 Parameters
                For i As Integer = 0 To M_GC700__R1.DigitalInputSources_GC700_R1.Length - 1
                    If M_GC700__R1.DigitalInputSources_GC700_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 34 reads the GC701 input array, and output selector 114 reads the matching
            ' output array on the same holder.
            Case 34



                'Digital Input GC701_R1 Parameters
                For i As Integer = 0 To M_GC701__R1.DigitalInputSources_GC701_R1.Length - 1
                    If M_GC701__R1.DigitalInputSources_GC701_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 19 to 25 form a run of seven consecutive numbers, one for each M_GC1031
            ' holder from __R1 to __R7. Their output arrays use the parallel run 103 to 109, so in
            ' this family the output selector is always the input selector plus 84. For example,
            ' 22 pairs with 106.
            Case 19

                'Digital Input GC1031_R1 Parameters
                For i As Integer = 0 To M_GC1031__R1.DigitalInputSources_1031_R1.Length - 1
                    If M_GC1031__R1.DigitalInputSources_1031_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 20 reads M_GC1031__R2, and its output partner is 104, which is 20 + 84.
            Case 20

                'Digital Input GC1031_R2 Parameters
                For i As Integer = 0 To M_GC1031__R2.DigitalInputSources_1031_R2.Length - 1
                    If M_GC1031__R2.DigitalInputSources_1031_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' From __R3 onward the member names carry a GC prefix, as in
            ' DigitalInputSources_GC1031_R3, while __R1 and __R2 use DigitalInputSources_1031_R1
            ' and DigitalInputSources_1031_R2. Each branch spells its own member exactly.
            Case 21

                'Digital Input GC1031_R3 Parameters
                For i As Integer = 0 To M_GC1031__R3.DigitalInputSources_GC1031_R3.Length - 1
                    If M_GC1031__R3.DigitalInputSources_GC1031_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 22 reads M_GC1031__R4, and its output partner is 106.
            Case 22

                'Digital Input GC1031_R4 Parameters
                For i As Integer = 0 To M_GC1031__R4.DigitalInputSources_GC1031_R4.Length - 1
                    If M_GC1031__R4.DigitalInputSources_GC1031_R4(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 23 reads M_GC1031__R5, and its output partner is 107.
            Case 23

                'Digital Input GC1031_R5 Parameters
                For i As Integer = 0 To M_GC1031__R5.DigitalInputSources_GC1031_R5.Length - 1
                    If M_GC1031__R5.DigitalInputSources_GC1031_R5(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 24 reads M_GC1031__R6, and its output partner is 108.
            Case 24
                'Digital Input GC1031_R6 Parameters
                For i As Integer = 0 To M_GC1031__R6.DigitalInputSources_GC1031_R6.Length - 1
                    If M_GC1031__R6.DigitalInputSources_GC1031_R6(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 25 reads M_GC1031__R7, the last of the run, and its output partner is 109.
            Case 25

                'Digital Input GC1031_R7 Parameters
                For i As Integer = 0 To M_GC1031__R7.DigitalInputSources_GC1031_R7.Length - 1
                    If M_GC1031__R7.DigitalInputSources_GC1031_R7(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 26 to 29 cover M_GC2111__R2, __R4, __R5 and __R6, with no __R3 holder in
            ' this function. Their output arrays are selectors 122 to 125, an offset of 96. For
            ' example, 28 pairs with 124.
            Case 26

                ' Digital Input GC2111 Parameters
                For i As Integer = 0 To M_GC2111__R2.DigitalInputSources_GC2111_R2.Length - 1
                    If M_GC2111__R2.DigitalInputSources_GC2111_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selector 27 reads M_GC2111__R4, and its output partner is 123.
            Case 27

                ' Digital Input GC2111 Parameters
                For i As Integer = 0 To M_GC2111__R4.DigitalInputSources_GC2111_R4.Length - 1
                    If M_GC2111__R4.DigitalInputSources_GC2111_R4(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 28 reads M_GC2111__R5, and its output partner is 124.
            Case 28

                ' Digital Input GC2111 Parameters
                For i As Integer = 0 To M_GC2111__R5.DigitalInputSources_GC2111_R5.Length - 1
                    If M_GC2111__R5.DigitalInputSources_GC2111_R5(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 29 reads M_GC2111__R6, and its output partner is 125.
            Case 29

                ' Digital Input GC2111 Parameters
                For i As Integer = 0 To M_GC2111__R6.DigitalInputSources_GC2111_R6.Length - 1
                    If M_GC2111__R6.DigitalInputSources_GC2111_R6(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 30 reads the input array of M_GC2113__R1, and the output array of that holder
            ' is selector 126.
            Case 30

                ' Digital Input GC2113 Parameters
                For i As Integer = 0 To M_GC2113__R1.DigitalInputSources_GC2113_R1.Length - 1
                    If M_GC2113__R1.DigitalInputSources_GC2113_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Table 31 has no label comment. It searches the input array of M_GC2112__R40, and
            ' selector 127 reads the output array of the same holder.
            Case 31
                For i As Integer = 0 To M_GC2112__R40.DigitalInputSources_GC2112_R40.Length - 1
                    If M_GC2112__R40.DigitalInputSources_GC2112_R40(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 49 reads M_GC500__R1.Source0_5, an array named Source rather than
            ' DigitalInputSources. Its output partner is Output_Source0_5 under selector 110.
            Case 49
                For i As Integer = 0 To M_GC500__R1.Source0_5.Length - 1
                    If M_GC500__R1.Source0_5(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 15 and 16 read the M_GC500__R2 and M_GC500__R3 holders. Their output
            ' arrays are 118 and 119, an offset of 103 for this pair.
            Case 15

                ' Digital Input GC500 Parameters
                For i As Integer = 0 To M_GC500__R2.DigitalInputSources_GC500_R2.Length - 1
                    If M_GC500__R2.DigitalInputSources_GC500_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 16

                ' Digital Input GC500 Parameters
                For i As Integer = 0 To M_GC500__R3.DigitalInputSources_GC500_R3.Length - 1
                    If M_GC500__R3.DigitalInputSources_GC500_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 17 reads M_GC600__R1, whose output partner is 120. Selector 121 has no branch
            ' and reaches Case Else.
            Case 17

                ' Digital Input GC600 Parameters
                For i As Integer = 0 To M_GC600__R1.DigitalInputSources_GC600_R1.Length - 1
                    If M_GC600__R1.DigitalInputSources_GC600_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 18 reads M_GC1100_R6.DigitalInputSources_GC1100_R6. No selector in this
            ' function reads an output array from an M_GC1100 holder, so this holder is searched
            ' only for input names.
            Case 18

                ' Digital Input GC1100 Parameters
                For i As Integer = 0 To M_GC1100_R6.DigitalInputSources_GC1100_R6.Length - 1
                    If M_GC1100_R6.DigitalInputSources_GC1100_R6(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 53 and 54 read members named inputSource_... instead of
            ' DigitalInputSources_.... M_GC711_R1 pairs with output selector 115 and M_GC611_R2
            ' with 117. Selector 116 reads an M_GC711_R2 holder that has no input selector here.
            Case 53

                ' Digital Input GC711_R1 Parameters
                For i As Integer = 0 To M_GC711_R1.inputSource_GC711_R1.Length - 1
                    If M_GC711_R1.inputSource_GC711_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 54 reads M_GC611_R2.inputSource_GC611_R2, and output selector 117 reads
            ' Output_Source_GC611_R2 on the same holder.
            Case 54

                ' Digital Input GC611_R2 Parameters
                For i As Integer = 0 To M_GC611_R2.inputSource_GC611_R2.Length - 1
                    If M_GC611_R2.inputSource_GC611_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 32 reads M_GC811__R1, whose output partner is selector 128, an offset of 96.
            Case 32

                ' Digital Input GC811 Parameters
                For i As Integer = 0 To M_GC811__R1.DigitalInputSources_GC811_R1.Length - 1
                    If M_GC811__R1.DigitalInputSources_GC811_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selectors 35, 36 and 37 read the M_GC1213_R1, M_GC1203__R3 and M_GC1204__R1 holders.
            ' Their outputs are 129, 130 and 131, a fixed offset of 94.
            Case 35

                'Digital Input GC1213 Parameters
                For i As Integer = 0 To M_GC1213_R1.DigitalInputSources_GC1213_R1.Length - 1
                    If M_GC1213_R1.DigitalInputSources_GC1213_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 36 reads M_GC1203__R3, and its output partner is 130.
            Case 36

                'Digital Input GC1203 Parameters
                For i As Integer = 0 To M_GC1203__R3.DigitalInputSources_GC1203_R3.Length - 1
                    If M_GC1203__R3.DigitalInputSources_GC1203_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 37 reads M_GC1204__R1, and its output partner is 131.
            Case 37

                'Digital Input GC1204 Parameters
                For i As Integer = 0 To M_GC1204__R1.DigitalInputSources_GC1204_R1.Length - 1
                    If M_GC1204__R1.DigitalInputSources_GC1204_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 38 to 40 read M_GC1211_R6, M_GC1211__R7 and M_GC1211__R8. The R6 holder
            ' name has a single underscore and the other two have a double one. Their outputs are
            ' 133 to 135, an offset of 95.
            Case 38

                'Digital Input GC1211 Parameters
                For i As Integer = 0 To M_GC1211_R6.DigitalInputSources_GC1211R6.Length - 1
                    If M_GC1211_R6.DigitalInputSources_GC1211R6(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 39

                'Digital Input GC1211 Parameters
                For i As Integer = 0 To M_GC1211__R7.DigitalInputSources_GC1211R7.Length - 1
                    If M_GC1211__R7.DigitalInputSources_GC1211R7(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 40

                'Digital Input GC1211 Parameters
                For i As Integer = 0 To M_GC1211__R8.DigitalInputSources_GC1211R8.Length - 1
                    If M_GC1211__R8.DigitalInputSources_GC1211R8(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 41 and 42 read M_GC1111_R1 and M_GC1111_R2, and their outputs are 136 and
            ' 137, also an offset of 95.
            Case 41

                ' Digital Inputs GC1111 Parameters
                For i As Integer = 0 To M_GC1111_R1.DigitalInputSources_GC1111R1.Length - 1
                    If M_GC1111_R1.DigitalInputSources_GC1111R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 42

                ' Digital Inputs GC1111 Parameters
                For i As Integer = 0 To M_GC1111_R2.DigitalInputSources_GC1111R2.Length - 1
                    If M_GC1111_R2.DigitalInputSources_GC1111R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selectors 43 and 44 read the M_SGC110__R2 and M_SGC110__R3 holders, and their
            ' outputs are 140 and 141, an offset of 97.
            Case 43
                'Digital Inputs SGC110 Parameters


                For i As Integer = 0 To M_SGC110__R2.DigitalInputSources_SGC110_R2.Length - 1
                    If M_SGC110__R2.DigitalInputSources_SGC110_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 44

                'Digital Inputs SGC110 Parameters
                For i As Integer = 0 To M_SGC110__R3.DigitalInputSources_SGC110_R3.Length - 1
                    If M_SGC110__R3.DigitalInputSources_SGC110_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 45 and 46 read M_SGC120_R2 and M_SGC120_R3, and their outputs are 142 and
            ' 143, again an offset of 97.
            Case 45

                'Digital Inputs SGC120 R2 Parameters
                For i As Integer = 0 To M_SGC120_R2.DigitalInputSources_SGC120_R2.Length - 1
                    If M_SGC120_R2.DigitalInputSources_SGC120_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 46

                'Digital Inputs SGC120 R3 Parameters
                For i As Integer = 0 To M_SGC120_R3.DigitalInputSources_SGC120_R3.Length - 1
                    If M_SGC120_R3.DigitalInputSources_SGC120_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 47 and 48 read holders named M_SGC421, but the members are named
            ' DigitalInputSources_SGC4XX_R2 and _R3. Their outputs are 144 and 145, an offset of
            ' 97.
            Case 47

                'Digital Input SGC421 Parameters
                For i As Integer = 0 To M_SGC421__R2.DigitalInputSources_SGC4XX_R2.Length - 1
                    If M_SGC421__R2.DigitalInputSources_SGC4XX_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 48

                'Digital Input SGC421 Parameters
                For i As Integer = 0 To M_SGC421__R3.DigitalInputSources_SGC4XX_R3.Length - 1
                    If M_SGC421__R3.DigitalInputSources_SGC4XX_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 55 to 92 all search arrays on myDefinitions rather than on holders.
            ' Selector 55 searches Activation_Choices.
            Case 55

                'Activation Choices
                For i As Integer = 0 To myDefinitions.Activation_Choices.Length - 1
                    If myDefinitions.Activation_Choices(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 56 to 61 read Sensor_Selection4 to Sensor_Selection9, so the array suffix
            ' is the selector minus 52. For example, 58 reads Sensor_Selection6. The pattern stops
            ' at 62.
            Case 56

                'Sensor Selection 4
                For i As Integer = 0 To myDefinitions.Sensor_Selection4.Length - 1
                    If myDefinitions.Sensor_Selection4(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 57

                'Sensor Selection 5
                For i As Integer = 0 To myDefinitions.Sensor_Selection5.Length - 1
                    If myDefinitions.Sensor_Selection5(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 58

                'Sensor Selection 6
                For i As Integer = 0 To myDefinitions.Sensor_Selection6.Length - 1
                    If myDefinitions.Sensor_Selection6(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 59

                'Sensor Selection 7
                For i As Integer = 0 To myDefinitions.Sensor_Selection7.Length - 1
                    If myDefinitions.Sensor_Selection7(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 60

                'Sensor Selection 8
                For i As Integer = 0 To myDefinitions.Sensor_Selection8.Length - 1
                    If myDefinitions.Sensor_Selection8(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 61

                'Sensor Selection 9
                For i As Integer = 0 To myDefinitions.Sensor_Selection9.Length - 1
                    If myDefinitions.Sensor_Selection9(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 62 to 65 read Sensor_Selection15 to 18, which is the selector minus 47.
            ' Selector 66 breaks the run with Sensor_SelectionJ1939, and 67 and 68 resume with 19
            ' and 20.
            Case 62

                'Sensor Selection 15
                For i As Integer = 0 To myDefinitions.Sensor_Selection15.Length - 1
                    If myDefinitions.Sensor_Selection15(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 63

                'Sensor Selection 16
                For i As Integer = 0 To myDefinitions.Sensor_Selection16.Length - 1
                    If myDefinitions.Sensor_Selection16(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 64

                'Sensor Selection 17
                For i As Integer = 0 To myDefinitions.Sensor_Selection17.Length - 1
                    If myDefinitions.Sensor_Selection17(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 65

                'Sensor Selection 18
                For i As Integer = 0 To myDefinitions.Sensor_Selection18.Length - 1
                    If myDefinitions.Sensor_Selection18(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Table 66 reads Sensor_SelectionJ1939, a named array placed between numbered ones.
            ' Its indexes are positions in this array only, not in the numbered Sensor_Selection
            ' arrays around it.
            Case 66

                'Sensor Selection J1939
                For i As Integer = 0 To myDefinitions.Sensor_SelectionJ1939.Length - 1
                    If myDefinitions.Sensor_SelectionJ1939(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 67

                'Sensor Selection 19
                For i As Integer = 0 To myDefinitions.Sensor_Selection19.Length - 1
                    If myDefinitions.Sensor_Selection19(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 68

                'Sensor Selection 20
                For i As Integer = 0 To myDefinitions.Sensor_Selection20.Length - 1
                    If myDefinitions.Sensor_Selection20(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 69 to 71 read Sensor_Selection21 to 23, the selector minus 48, and carry
            ' no label comment. Selector 72 jumps to Sensor_Selection26, so no selector in this
            ' function reaches Sensor_Selection24 or Sensor_Selection25.
            Case 69
                For i As Integer = 0 To myDefinitions.Sensor_Selection21.Length - 1
                    If myDefinitions.Sensor_Selection21(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 70
                For i As Integer = 0 To myDefinitions.Sensor_Selection22.Length - 1
                    If myDefinitions.Sensor_Selection22(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 71
                For i As Integer = 0 To myDefinitions.Sensor_Selection23.Length - 1
                    If myDefinitions.Sensor_Selection23(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 72 to 86 read Sensor_Selection26 to Sensor_Selection40 in order, so the
            ' array suffix is the selector minus 46. For example, 80 reads Sensor_Selection34.
            Case 72
                For i As Integer = 0 To myDefinitions.Sensor_Selection26.Length - 1
                    If myDefinitions.Sensor_Selection26(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 73
                For i As Integer = 0 To myDefinitions.Sensor_Selection27.Length - 1
                    If myDefinitions.Sensor_Selection27(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 74
                For i As Integer = 0 To myDefinitions.Sensor_Selection28.Length - 1
                    If myDefinitions.Sensor_Selection28(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 75
                For i As Integer = 0 To myDefinitions.Sensor_Selection29.Length - 1
                    If myDefinitions.Sensor_Selection29(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 76
                For i As Integer = 0 To myDefinitions.Sensor_Selection30.Length - 1
                    If myDefinitions.Sensor_Selection30(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 77
                For i As Integer = 0 To myDefinitions.Sensor_Selection31.Length - 1
                    If myDefinitions.Sensor_Selection31(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 78 reads Sensor_Selection32, which is 78 - 46, and follows the same scan
            ' and first-match rule as the other sensor tables.
            Case 78
                For i As Integer = 0 To myDefinitions.Sensor_Selection32.Length - 1
                    If myDefinitions.Sensor_Selection32(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 79
                For i As Integer = 0 To myDefinitions.Sensor_Selection33.Length - 1
                    If myDefinitions.Sensor_Selection33(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 80
                For i As Integer = 0 To myDefinitions.Sensor_Selection34.Length - 1
                    If myDefinitions.Sensor_Selection34(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 81
                For i As Integer = 0 To myDefinitions.Sensor_Selection35.Length - 1
                    If myDefinitions.Sensor_Selection35(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 82
                For i As Integer = 0 To myDefinitions.Sensor_Selection36.Length - 1
                    If myDefinitions.Sensor_Selection36(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 83
                For i As Integer = 0 To myDefinitions.Sensor_Selection37.Length - 1
                    If myDefinitions.Sensor_Selection37(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 84 reads Sensor_Selection38, which is 84 - 46.
            Case 84
                For i As Integer = 0 To myDefinitions.Sensor_Selection38.Length - 1
                    If myDefinitions.Sensor_Selection38(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 85
                For i As Integer = 0 To myDefinitions.Sensor_Selection39.Length - 1
                    If myDefinitions.Sensor_Selection39(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 86 reads Sensor_Selection40 and ends the numbered sensor run.
            Case 86
                For i As Integer = 0 To myDefinitions.Sensor_Selection40.Length - 1
                    If myDefinitions.Sensor_Selection40(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 87 and 88 read the two ET_OBROVAN sensor arrays on myDefinitions, one of
            ' them the 1K variant. Selector 89 then reads AnInpPolarity.
            Case 87
                For i As Integer = 0 To myDefinitions.Sensor_SelectionET_OBROVAN.Length - 1
                    If myDefinitions.Sensor_SelectionET_OBROVAN(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 88
                For i As Integer = 0 To myDefinitions.Sensor_SelectionET_OBROVAN1K.Length - 1
                    If myDefinitions.Sensor_SelectionET_OBROVAN1K(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 89
                For i As Integer = 0 To myDefinitions.AnInpPolarity.Length - 1
                    If myDefinitions.AnInpPolarity(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 90, 91, 92, 95 and 96 read Output_Source arrays on myDefinitions. Between
            ' them, 93 and 94 switch to holders, and selector 97 begins the run of holder-based
            ' output tables.
            Case 90
                ' Relay Output source
                For i As Integer = 0 To myDefinitions.Output_Source.Length - 1
                    If myDefinitions.Output_Source(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 91
                ' Relay Output source
                For i As Integer = 0 To myDefinitions.Output_Source1_1.Length - 1
                    If myDefinitions.Output_Source1_1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 92
                ' Relay Output source
                For i As Integer = 0 To myDefinitions.Output_Source1_2.Length - 1
                    If myDefinitions.Output_Source1_2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 93 reads M_GC1200__R2.Output_Source1_22 and 94 reads
            ' M_1200_R4.Output_Source1_24. The second holder name has no GC prefix, so each holder
            ' name must match its declaration character for character.
            Case 93
                ' Relay Output source
                For i As Integer = 0 To M_GC1200__R2.Output_Source1_22.Length - 1
                    If M_GC1200__R2.Output_Source1_22(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 94
                ' Relay Output source
                For i As Integer = 0 To M_1200_R4.Output_Source1_24.Length - 1
                    If M_1200_R4.Output_Source1_24(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 95 and 96 return to myDefinitions, reading Output_Source1_4 and
            ' Output_Source1_5.
            Case 95
                ' Relay Output source
                For i As Integer = 0 To myDefinitions.Output_Source1_4.Length - 1
                    If myDefinitions.Output_Source1_4(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 96
                ' Relay Output source
                For i As Integer = 0 To myDefinitions.Output_Source1_5.Length - 1
                    If myDefinitions.Output_Source1_5(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 98 is written before 97, which has no effect. It reads the output array of
            ' M_GC2111_31__R1, the same holder that table 9 searches for inputs.
            Case 98
                ' Relay Output source
                For i As Integer = 0 To M_GC2111_31__R1.Output_Source2_1.Length - 1
                    If M_GC2111_31__R1.Output_Source2_1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 97
                ' Relay OUput source
                For i As Integer = 0 To M_GC2100_R1.Output_Source2_0.Length - 1
                    If M_GC2100_R1.Output_Source2_0(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selector 99 reads M_GC2112__R1.Output_Source2_3, the output partner of input table
            ' 10.
            Case 99
                'Relay OUput source
                For i As Integer = 0 To M_GC2112__R1.Output_Source2_3.Length - 1
                    If M_GC2112__R1.Output_Source2_3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selectors 100 and 101 read the output arrays of M_GC2X__R1 and M_GC1X_R1, the
            ' partners of input selectors 11 and 14.
            Case 100

                ' Relay Output source GC2X
                For i As Integer = 0 To M_GC2X__R1.DigitalOutputSources_2X_R1.Length - 1
                    If M_GC2X__R1.DigitalOutputSources_2X_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 101

                ' Relay Output source GC1X
                For i As Integer = 0 To M_GC1X_R1.DigitalOutputSources_1X_R1.Length - 1
                    If M_GC1X_R1.DigitalOutputSources_1X_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selector 102 reads M_GC1200_R6.DigitalOutputSources_1200_R6. No input selector in
            ' this function reads an M_GC1200 holder.
            Case 102

                ' Relay Output source GC1200
                For i As Integer = 0 To M_GC1200_R6.DigitalOutputSources_1200_R6.Length - 1
                    If M_GC1200_R6.DigitalOutputSources_1200_R6(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selectors 113 and 114 are written before 103 and read the GC700 and GC701 output
            ' arrays. Selectors 111 and 112 have no branch and reach Case Else.
            Case 113

                'Digital Output GC700_R1 Parameters
                For i As Integer = 0 To M_GC700__R1.DigitalOutputSources_GC700_R1.Length - 1
                    If M_GC700__R1.DigitalOutputSources_GC700_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next


            Case 114

                'Digital Output GC701_R1 Parameters
                For i As Integer = 0 To M_GC701__R1.DigitalOutputSources_GC701_R1.Length - 1
                    If M_GC701__R1.DigitalOutputSources_GC701_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selectors 103 to 109 read the seven M_GC1031 output arrays in holder order. As with
            ' the inputs, __R1 and __R2 leave the GC prefix out of the member name, while __R3 to
            ' __R7 include it.
            Case 103

                'Digital Output GC1031_R1 Parameters
                For i As Integer = 0 To M_GC1031__R1.DigitalOutputSources_1031_R1.Length - 1
                    If M_GC1031__R1.DigitalOutputSources_1031_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 104

                'Digital Output GC1031_R2 Parameters
                For i As Integer = 0 To M_GC1031__R2.DigitalOutputSources_1031_R2.Length - 1
                    If M_GC1031__R2.DigitalOutputSources_1031_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 105

                'Digital Output GC1031_R3 Parameters
                For i As Integer = 0 To M_GC1031__R3.DigitalOutputSources_GC1031_R3.Length - 1
                    If M_GC1031__R3.DigitalOutputSources_GC1031_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 106

                'Digital Output GC1031_R4 Parameters
                For i As Integer = 0 To M_GC1031__R4.DigitalOutputSources_GC1031_R4.Length - 1
                    If M_GC1031__R4.DigitalOutputSources_GC1031_R4(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selector 107 reads the M_GC1031__R5 output array and pairs with input selector 23.
            Case 107

                'Digital Output GC1031_R5 Parameters
                For i As Integer = 0 To M_GC1031__R5.DigitalOutputSources_GC1031_R5.Length - 1
                    If M_GC1031__R5.DigitalOutputSources_GC1031_R5(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 108

                'Digital Output GC1031_R6 Parameters
                For i As Integer = 0 To M_GC1031__R6.DigitalOutputSources_GC1031_R6.Length - 1
                    If M_GC1031__R6.DigitalOutputSources_GC1031_R6(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 109

                'Digital Output GC1031_R7 Parameters
                For i As Integer = 0 To M_GC1031__R7.DigitalOutputSources_GC1031_R7.Length - 1
                    If M_GC1031__R7.DigitalOutputSources_GC1031_R7(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 128 to 131 read the output arrays of M_GC811__R1, M_GC1213_R1,
            ' M_GC1203__R3 and M_GC1204__R1. These partner input selectors 32, 35, 36 and 37.
            Case 128

                'Digital Output GC811_R1 Parameters
                For i As Integer = 0 To M_GC811__R1.DigitalOutputSources_GC811_R1.Length - 1
                    If M_GC811__R1.DigitalOutputSources_GC811_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 129
                'Digital Output GC1213_R1 Parameters
                For i As Integer = 0 To M_GC1213_R1.DigitalOutputSources_GC1213_R1.Length - 1
                    If M_GC1213_R1.DigitalOutputSources_GC1213_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 130

                'Digital Output GC1203_R3 Parameters
                For i As Integer = 0 To M_GC1203__R3.DigitalOutputSources_GC1203_R3.Length - 1
                    If M_GC1203__R3.DigitalOutputSources_GC1203_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 131

                'Digital Output GC1204_R1 Parameters
                For i As Integer = 0 To M_GC1204__R1.DigitalOutputSources_GC1204_R1.Length - 1
                    If M_GC1204__R1.DigitalOutputSources_GC1204_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 165 sits among the output tables but reads
            ' myDefinitions.MaintenanceActionGC1X. Its place in the Select Case has no effect on
            ' dispatch, since only its value is compared.
            Case 165
                'Maintenance Action GC1X Parameters
                For i As Integer = 0 To myDefinitions.MaintenanceActionGC1X.Length - 1
                    If myDefinitions.MaintenanceActionGC1X(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selector 110 reads M_GC500__R1.Output_Source0_5, the partner of input selector 49.
            ' Selectors 118 and 119 then read the M_GC500__R2 and M_GC500__R3 output arrays.
            Case 110


                ' Relay Output source
                For i As Integer = 0 To M_GC500__R1.Output_Source0_5.Length - 1
                    If M_GC500__R1.Output_Source0_5(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next


            Case 118

                ' Relay Output source GC500_R2
                For i As Integer = 0 To M_GC500__R2.DigitalOutputSources_GC500_R2.Length - 1
                    If M_GC500__R2.DigitalOutputSources_GC500_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 119

                ' Relay Output source GC500_R3
                For i As Integer = 0 To M_GC500__R3.DigitalOutputSources_GC500_R3.Length - 1
                    If M_GC500__R3.DigitalOutputSources_GC500_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 120 reads the output array of M_GC600__R1, the partner of input 17.
            Case 120

                'Digital Output GC600_R1 Parameters
                For i As Integer = 0 To M_GC600__R1.DigitalOutputSources_GC600_R1.Length - 1
                    If M_GC600__R1.DigitalOutputSources_GC600_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selectors 115 to 117 read members named Output_Source_... on M_GC711_R1, M_GC711_R2
            ' and M_GC611_R2, not the DigitalOutputSources_... form used by most neighbouring
            ' holders.
            Case 115

                'Digital Output GC711_R1 Parameters
                For i As Integer = 0 To M_GC711_R1.Output_Source_GC711_R1.Length - 1
                    If M_GC711_R1.Output_Source_GC711_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 116


                'Digital Output GC711_R2 Parameters
                For i As Integer = 0 To M_GC711_R2.Output_Source_GC711_R2.Length - 1
                    If M_GC711_R2.Output_Source_GC711_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 117

                'Digital Output GC611_R2 Parameters
                For i As Integer = 0 To M_GC611_R2.Output_Source_GC611_R2.Length - 1
                    If M_GC611_R2.Output_Source_GC611_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 122 to 125 read the M_GC2111 output arrays for __R2, __R4, __R5 and __R6,
            ' matching input selectors 26 to 29.
            Case 122

                ' Digital Outputs GC2111 Parameters
                For i As Integer = 0 To M_GC2111__R2.DigitalOutputSources_GC2111_R2.Length - 1
                    If M_GC2111__R2.DigitalOutputSources_GC2111_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 123

                ' Digital Outputs GC2111 Parameters
                For i As Integer = 0 To M_GC2111__R4.DigitalOutputSources_GC2111_R4.Length - 1
                    If M_GC2111__R4.DigitalOutputSources_GC2111_R4(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 124

                ' Digital Outputs GC2111 Parameters
                For i As Integer = 0 To M_GC2111__R5.DigitalOutputSources_GC2111_R5.Length - 1
                    If M_GC2111__R5.DigitalOutputSources_GC2111_R5(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 125

                ' Digital Outputs GC2111 Parameters
                For i As Integer = 0 To M_GC2111__R6.DigitalOutputSources_GC2111_R6.Length - 1
                    If M_GC2111__R6.DigitalOutputSources_GC2111_R6(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selectors 126 and 127 read the output arrays of M_GC2113__R1 and M_GC2112__R40, the
            ' partners of inputs 30 and 31.
            Case 126

                ' Digital Outputs GC2113 Parameters
                For i As Integer = 0 To M_GC2113__R1.DigitalOutputSources_GC2113_R1.Length - 1
                    If M_GC2113__R1.DigitalOutputSources_GC2113_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 127
                For i As Integer = 0 To M_GC2112__R40.DigitalOutputSources_GC2112_R40.Length - 1
                    If M_GC2112__R40.DigitalOutputSources_GC2112_R40(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 138 and 139 read the output arrays of M_GC2X__R3 and M_GC2X__R4, the
            ' partners of input selectors 12 and 13.
            Case 138

                'Digital Output GC2X_R3 Parameters
                For i As Integer = 0 To M_GC2X__R3.DigitalOutputSources_2X_R3.Length - 1
                    If M_GC2X__R3.DigitalOutputSources_2X_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 139

                'Digital Output GC2X_R4 Parameters
                For i As Integer = 0 To M_GC2X__R4.DigitalOutputSources_GC2X_R4.Length - 1
                    If M_GC2X__R4.DigitalOutputSources_GC2X_R4(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 132 reads the output array of M_EG1299__R2. No input selector in this
            ' function reads that holder.
            Case 132

                'Digital Output EG1299___R2 Parameters
                For i As Integer = 0 To M_EG1299__R2.DigitalOutputSources_EG1299_R2.Length - 1
                    If M_EG1299__R2.DigitalOutputSources_EG1299_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 136 and 137 read the M_GC1111_R1 and M_GC1111_R2 output arrays, the
            ' partners of inputs 41 and 42.
            Case 136

                ' Digital Outputs GC1111 Parameters
                For i As Integer = 0 To M_GC1111_R1.DigitalOutputSources_GC1111R1.Length - 1
                    If M_GC1111_R1.DigitalOutputSources_GC1111R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 137

                ' Digital Outputs GC1111 Parameters
                For i As Integer = 0 To M_GC1111_R2.DigitalOutputSources_GC1111R2.Length - 1
                    If M_GC1111_R2.DigitalOutputSources_GC1111R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selectors 133 to 135 read the M_GC1211 output arrays for R6, R7 and R8, the partners
            ' of inputs 38 to 40.
            Case 133

                'Digital Output GC1211 Parameters
                For i As Integer = 0 To M_GC1211_R6.DigitalOutputSources_GC1211R6.Length - 1
                    If M_GC1211_R6.DigitalOutputSources_GC1211R6(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 134

                'Digital Output GC1211 Parameters
                For i As Integer = 0 To M_GC1211__R7.DigitalOutputSources_GC1211R7.Length - 1
                    If M_GC1211__R7.DigitalOutputSources_GC1211R7(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 135

                'Digital Output GC1211 Parameters
                For i As Integer = 0 To M_GC1211__R8.DigitalOutputSources_GC1211R8.Length - 1
                    If M_GC1211__R8.DigitalOutputSources_GC1211R8(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 140 to 145 read the output arrays of the SGC110, SGC120 and SGC421
            ' holders, each 97 above its input selector.
            Case 140

                'Digital Outputs SGC110 Parameters
                For i As Integer = 0 To M_SGC110__R2.DigitalOutputSources_SGC110_R2.Length - 1
                    If M_SGC110__R2.DigitalOutputSources_SGC110_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 141

                'Digital Outputs SGC110 Parameters
                For i As Integer = 0 To M_SGC110__R3.DigitalOutputSources_SGC110_R3.Length - 1
                    If M_SGC110__R3.DigitalOutputSources_SGC110_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 142

                'Digital Output SGC120 R2 Parameters
                For i As Integer = 0 To M_SGC120_R2.DigitalOutputSources_SGC120_R2.Length - 1
                    If M_SGC120_R2.DigitalOutputSources_SGC120_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 143

                'Digital Output SGC120 R3 Parameters
                For i As Integer = 0 To M_SGC120_R3.DigitalOutputSources_SGC120_R3.Length - 1
                    If M_SGC120_R3.DigitalOutputSources_SGC120_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 144

                'Digital Output SGC421 Parameters
                For i As Integer = 0 To M_SGC421__R2.DigitalOutputSources_SGC4XX_R2.Length - 1
                    If M_SGC421__R2.DigitalOutputSources_SGC4XX_R2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 145

                'Digital Output SGC421 Parameters
                For i As Integer = 0 To M_SGC421__R3.DigitalOutputSources_SGC4XX_R3.Length - 1
                    If M_SGC421__R3.DigitalOutputSources_SGC4XX_R3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Every selector from 146 to 213 reads an array on myDefinitions. Selector 146
            ' searches AC_System.
            Case 146

                'AC System
                For i As Integer = 0 To myDefinitions.AC_System.Length - 1
                    If myDefinitions.AC_System(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 172 is written between 146 and 147 but matches only the value 172. Selector
            ' 173 follows 171 much further down.
            Case 172

                'No of poles
                For i As Integer = 0 To myDefinitions.No_Of_Poles.Length - 1
                    If myDefinitions.No_Of_Poles(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 147

                'Variable Speed
                For i As Integer = 0 To myDefinitions.Variable_Speed.Length - 1
                    If myDefinitions.Variable_Speed(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 148 and 149 read Languages and InternationalLanguages. Selector 150 has no
            ' branch and reaches Case Else with its message.
            Case 148

                For i As Integer = 0 To myDefinitions.Languages.Length - 1
                    If myDefinitions.Languages(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 149
                ' International Languages
                For i As Integer = 0 To myDefinitions.InternationalLanguages.Length - 1
                    If myDefinitions.InternationalLanguages(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 151 and 152 read Enable and J1939_Enable. The result is a position in the
            ' array, so it is a setting value only if the caller treats it as one.
            Case 151
                ' Enable
                For i As Integer = 0 To myDefinitions.Enable.Length - 1
                    If myDefinitions.Enable(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            Case 152
                ' J1939_Enable
                For i As Integer = 0 To myDefinitions.J1939_Enable.Length - 1
                    If myDefinitions.J1939_Enable(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next

            ' Selectors 153 to 163 read Warning1 to Warning11, so the array number is the selector
            ' minus 152. For example, 158 reads Warning6.
            Case 153

                ' Warning1
                For i As Integer = 0 To myDefinitions.Warning1.Length - 1
                    If myDefinitions.Warning1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 154
                ' Warning2
                For i As Integer = 0 To myDefinitions.Warning2.Length - 1
                    If myDefinitions.Warning2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 155
                ' Warning3
                For i As Integer = 0 To myDefinitions.Warning3.Length - 1
                    If myDefinitions.Warning3(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 156
                ' Warning4
                For i As Integer = 0 To myDefinitions.Warning4.Length - 1
                    If myDefinitions.Warning4(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 157
                ' Warning5
                For i As Integer = 0 To myDefinitions.Warning5.Length - 1
                    If myDefinitions.Warning5(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 158
                ' Warning6
                For i As Integer = 0 To myDefinitions.Warning6.Length - 1
                    If myDefinitions.Warning6(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 159
                ' Warning7
                For i As Integer = 0 To myDefinitions.Warning7.Length - 1
                    If myDefinitions.Warning7(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 160
                ' Warning8
                For i As Integer = 0 To myDefinitions.Warning8.Length - 1
                    If myDefinitions.Warning8(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 161
                ' Warning9
                For i As Integer = 0 To myDefinitions.Warning9.Length - 1
                    If myDefinitions.Warning9(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 162
                ' Warning10
                For i As Integer = 0 To myDefinitions.Warning10.Length - 1
                    If myDefinitions.Warning10(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 163
                ' Warning11
                For i As Integer = 0 To myDefinitions.Warning11.Length - 1
                    If myDefinitions.Warning11(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 164 reads DGIdleRunType. Selector 165 is handled earlier among the output
            ' tables, and 166 continues here.
            Case 164

                'DG Idle Run Type
                For i As Integer = 0 To myDefinitions.DGIdleRunType.Length - 1
                    If myDefinitions.DGIdleRunType(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 166
                ' Activation_type
                For i As Integer = 0 To myDefinitions.Activation_type.Length - 1
                    If myDefinitions.Activation_type(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 167
                ' Active_state
                For i As Integer = 0 To myDefinitions.Active_state.Length - 1
                    If myDefinitions.Active_state(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Suppose this array held No at index 0 and Yes at index 1. Passing YES lowercases
            ' both sides to yes, fails at index 0, matches at index 1 and returns 1. Passing Y
            ' matches nothing and returns 65535 with no message.
            Case 168

                'Yes/No
                For i As Integer = 0 To myDefinitions.Yes_No.Length - 1
                    If myDefinitions.Yes_No(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 169

                'CT_Location
                For i As Integer = 0 To myDefinitions.CT_Location.Length - 1
                    If myDefinitions.CT_Location(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 170
                'Start_Mode
                For i As Integer = 0 To myDefinitions.Start_Mode.Length - 1
                    If myDefinitions.Start_Mode(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 171
                'Direction
                For i As Integer = 0 To myDefinitions.Direction.Length - 1
                    If myDefinitions.Direction(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 173 reads Off_On_tabel, spelled as it stands on myDefinitions.
            Case 173
                'OFf/ON
                For i As Integer = 0 To myDefinitions.Off_On_tabel.Length - 1
                    If myDefinitions.Off_On_tabel(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 174 to 181 read the Engine_Speed_Sense variants. Selector 181 is written
            ' before 180, which has no effect.
            Case 174
                'Engine_Speed_Sense
                For i As Integer = 0 To myDefinitions.Engine_Speed_Sense.Length - 1
                    If myDefinitions.Engine_Speed_Sense(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 175

                'Engine_Speed_Sense (1-2)
                For i As Integer = 0 To myDefinitions.Engine_Speed_Sense1_2.Length - 1
                    If myDefinitions.Engine_Speed_Sense1_2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 176
                '.Engine_Speed_SenseJ1939
                For i As Integer = 0 To myDefinitions.Engine_Speed_SenseJ1939.Length - 1
                    If myDefinitions.Engine_Speed_SenseJ1939(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 177
                '.Engine_Speed_Sense_GC1031_R1
                For i As Integer = 0 To myDefinitions.Engine_Speed_Sense_GC1031_R1.Length - 1
                    If myDefinitions.Engine_Speed_Sense_GC1031_R1(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 178
                '.EngineSpeedSense_GC2X
                For i As Integer = 0 To myDefinitions.EngineSpeedSense_GC2X.Length - 1
                    If myDefinitions.EngineSpeedSense_GC2X(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 179
                '.EngineSpeedSense_Seq
                For i As Integer = 0 To myDefinitions.EngineSpeedSense_Seq.Length - 1
                    If myDefinitions.EngineSpeedSense_Seq(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 181
                '.Engine_Speed_SenseEG
                For i As Integer = 0 To myDefinitions.Engine_Speed_SenseEG.Length - 1
                    If myDefinitions.Engine_Speed_SenseEG(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 180
                '.EngineSpeedSenseSource
                For i As Integer = 0 To myDefinitions.EngineSpeedSenseSource.Length - 1
                    If myDefinitions.EngineSpeedSenseSource(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 182 and 183 read Communication_Mode and its GC1203_1204 variant. The two
            ' arrays may list different choices, so their indexes are not interchangeable.
            Case 182
                'Communication_Mode
                For i As Integer = 0 To myDefinitions.Communication_Mode.Length - 1
                    If myDefinitions.Communication_Mode(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 183
                'Communication_Mode For GC1203 and GC1204
                For i As Integer = 0 To myDefinitions.Communication_Mode_GC1203_1204.Length - 1
                    If myDefinitions.Communication_Mode_GC1203_1204(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 184 matches text against MB_Baudrate, so the caller must pass the exact
            ' wording stored there, ignoring case. The result is a position in that array, not a
            ' baud rate.
            Case 184
                'MB_Baudrate
                For i As Integer = 0 To myDefinitions.MB_Baudrate.Length - 1
                    If myDefinitions.MB_Baudrate(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 185 to 191 read governor-mode tables. In written order 191 follows 187,
            ' while 188 to 190 appear much later, after 198.
            Case 185
                'Gov_Modes
                For i As Integer = 0 To myDefinitions.Gov_Modes.Length - 1
                    If myDefinitions.Gov_Modes(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 186

                'Gov_Modes_1_2
                For i As Integer = 0 To myDefinitions.Gov_Modes_1_2.Length - 1
                    If myDefinitions.Gov_Modes_1_2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 187

                'Governing_Modes in the table 
                For i As Integer = 0 To myDefinitions.Governing_Modes.Length - 1
                    If myDefinitions.Governing_Modes(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 191

                'Gov_Modes_Universal
                For i As Integer = 0 To myDefinitions.Gov_Modes_Universal.Length - 1
                    If myDefinitions.Gov_Modes_Universal(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 192
                'Set_Point_Selection
                For i As Integer = 0 To myDefinitions.Set_Point_Selection.Length - 1
                    If myDefinitions.Set_Point_Selection(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 197 is written between 192 and 193. It reads Set_Point_SelectionEG, a
            ' separate array from Set_Point_Selection under 192.
            Case 197
                'Set_Point_SelectionEG
                For i As Integer = 0 To myDefinitions.Set_Point_SelectionEG.Length - 1
                    If myDefinitions.Set_Point_SelectionEG(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 193
                ' Power on modes 1-2
                For i As Integer = 0 To myDefinitions.Power_On_Modes_1_2.Length - 1
                    If myDefinitions.Power_On_Modes_1_2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 194
                'AC_System_1_2 Choices
                For i As Integer = 0 To myDefinitions.AC_System_1_2.Length - 1
                    If myDefinitions.AC_System_1_2(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 195
                'AC_System_BandS Choices
                For i As Integer = 0 To myDefinitions.AC_System_BandS.Length - 1
                    If myDefinitions.AC_System_BandS(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 196
                'StartSeq
                For i As Integer = 0 To myDefinitions.StartSeq.Length - 1
                    If myDefinitions.StartSeq(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 198 reads Parity_Bit. The returned number is a position in that array, not
            ' a parity setting by itself.
            Case 198
                'Parity_Bit
                For i As Integer = 0 To myDefinitions.Parity_Bit.Length - 1
                    If myDefinitions.Parity_Bit(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 188, 189 and 190 read EG_Gov_Mode, EG98_Gov_Mode and PIDGoverningModes,
            ' the rest of the governor group started at 185.
            Case 188
                'EG_Gov_Mode
                For i As Integer = 0 To myDefinitions.EG_Gov_Mode.Length - 1
                    If myDefinitions.EG_Gov_Mode(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 189
                'EG98_Gov_Mode
                For i As Integer = 0 To myDefinitions.EG98_Gov_Mode.Length - 1
                    If myDefinitions.EG98_Gov_Mode(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 190
                'PIDGoverningModes
                For i As Integer = 0 To myDefinitions.PIDGoverningModes.Length - 1
                    If myDefinitions.PIDGoverningModes(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 199 and 200 read Week_Days and Scheduler_Occurance. A day or occurrence
            ' name comes back as its array position.
            Case 199
                ' Week_Days
                For i As Integer = 0 To myDefinitions.Week_Days.Length - 1
                    If myDefinitions.Week_Days(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 200
                ' Scheduler_Occurance
                For i As Integer = 0 To myDefinitions.Scheduler_Occurance.Length - 1
                    If myDefinitions.Scheduler_Occurance(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 201
                'Actuator_Mode
                For i As Integer = 0 To myDefinitions.Actuator_Mode.Length - 1
                    If myDefinitions.Actuator_Mode(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 202
                'Set_Point_Selection12
                For i As Integer = 0 To myDefinitions.Set_Point_Selection12.Length - 1
                    If myDefinitions.Set_Point_Selection12(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 203
                'Threshold_Type
                For i As Integer = 0 To myDefinitions.Threshold_Type.Length - 1
                    If myDefinitions.Threshold_Type(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 204
                'Sensor_Reference
                For i As Integer = 0 To myDefinitions.Sensor_Reference.Length - 1
                    If myDefinitions.Sensor_Reference(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 205 and 206 read two FanEarthCurrentMonitoring arrays, the second being
            ' the OBROVAN variant.
            Case 205
                'FanEarthCurrentMonitoring
                For i As Integer = 0 To myDefinitions.FanEarthCurrentMonitoring.Length - 1
                    If myDefinitions.FanEarthCurrentMonitoring(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 206
                'FanEarthCurrentMonitoring_OBROVAN
                For i As Integer = 0 To myDefinitions.FanEarthCurrentMonitoring_OBROVAN.Length - 1
                    If myDefinitions.FanEarthCurrentMonitoring_OBROVAN(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selectors 207 to 210 have no branch and reach Case Else. Selector 211 reads
            ' Engine_Type.
            Case 211
                'ENGINE_TYPE
                For i As Integer = 0 To myDefinitions.Engine_Type.Length - 1
                    If myDefinitions.Engine_Type(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            Case 212
                'ECU_Comm_Fail_Activation
                For i As Integer = 0 To myDefinitions.ECU_Comm_Fail_Activation.Length - 1
                    If myDefinitions.ECU_Comm_Fail_Activation(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Selector 213 is the highest value with a branch. Anything above it, and any negative
            ' select_table, reaches Case Else.
            Case 213
                'Set_Point_SelectionOBROVAN_1K
                For i As Integer = 0 To myDefinitions.Set_Point_SelectionOBROVAN_1K.Length - 1
                    If myDefinitions.Set_Point_SelectionOBROVAN_1K(i).ToLower.Equals(local_string.ToLower) Then
                        Return CUShort(i)
                    End If
                Next
            ' Case Else handles every selector without a branch. MsgBox shows a modal dialog that
            ' blocks the calling thread until it is dismissed. The function then ends and returns
            ' the 65535 set at the top. The message shows neither select_table nor local_string.
            Case Else
                MsgBox("Value is not set for the parameter")
        End Select
    End Function


#End Region
End Class
