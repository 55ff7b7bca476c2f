Partial Public Class MyFunctions

#Region "Convert industry standard objects"

    ''' <summary>
    ''' Returns cb_item index from string according to target combobox
    ''' </summary>
    ''' <param name="local_string"></param>
    ''' <param name="select_table"></param>
    ''' <returns></returns>
    ''' <remarks>local_string to be replaced with index</remarks>
    Friend Shared Function GetIntegerFromString(ByVal local_string As String, ByVal select_table As Integer) As UShort

        'suppose not found
        GetIntegerFromString = &HFFFF
        ' Table codes must match the ones in GetStringFromInteger. Then
        ' GetStringFromInteger(GetIntegerFromString(s, t), t) gives back s for any s found in
        ' table t. The Case order has no effect. Duplicate entries give the lowest index.
        Select Case select_table
            ' Each branch below follows one pattern: a linear scan of the table for that code,
            ' stopping at the first entry equal to local_string. The scan makes one comparison per
            ' entry up to the match, so an entry at index 4 is found after five comparisons.
            Case 2
                ' For an empty table the bounds run from 0 to -1, so the body never runs and the
                ' result stays &HFFFF. A table that is Nothing throws NullReferenceException at
                ' Length instead.
                For i = 0 To Source.Length - 1
                    ' String.Equals is ordinal and case-sensitive here, so a value that differs
                    ' from an entry only in letter case or by a trailing space is not found and
                    ' gives &HFFFF. A Nothing local_string matches nothing, but a Nothing entry
                    ' reached before the match throws.
                    If Source(i).Equals(local_string) Then
                        ' CUShort is exact only while a table has fewer than 65535 entries. Index
                        ' 65535 would equal the not-found value.
                        GetIntegerFromString = CUShort(i)
                        ' Exit For is what keeps the first match; without it a later equal entry
                        ' would overwrite the result with its higher index.
                        Exit For
                    End If
                Next
            Case 3
                For i = 0 To Source1_2.Length - 1
                    If Source1_2(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 4
                For i = 0 To Source1_4.Length - 1
                    If Source1_4(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 5
                For i = 0 To Source1_5.Length - 1
                    If Source1_5(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 6
                For i = 0 To Activation_Choices.Length - 1
                    If Activation_Choices(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            ' Codes 7 to 12 map in order onto Sensor_Selection4 to Sensor_Selection9, so the table
            ' suffix is the code minus three: code 7 searches Sensor_Selection4 and code 12
            ' searches Sensor_Selection9.
            Case 7
                For i = 0 To Sensor_Selection4.Length - 1
                    If Sensor_Selection4(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 8
                For i = 0 To Sensor_Selection5.Length - 1
                    If Sensor_Selection5(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 9
                For i = 0 To Sensor_Selection6.Length - 1
                    If Sensor_Selection6(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 10
                For i = 0 To Sensor_Selection7.Length - 1
                    If Sensor_Selection7(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 11
                For i = 0 To Sensor_Selection8.Length - 1
                    If Sensor_Selection8(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 12
                For i = 0 To Sensor_Selection9.Length - 1
                    If Sensor_Selection9(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 13
                For i = 0 To AnInpPolarity.Length - 1
                    If AnInpPolarity(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            ' Codes 14 to 18 select Output_Source and then its variants 1_1, 1_2, 1_4 and 1_5, in
            ' that order.
            Case 14
                For i = 0 To Output_Source.Length - 1
                    If Output_Source(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 15
                For i = 0 To Output_Source1_1.Length - 1
                    If Output_Source1_1(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 16
                For i = 0 To Output_Source1_2.Length - 1
                    If Output_Source1_2(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 17
                For i = 0 To Output_Source1_4.Length - 1
                    If Output_Source1_4(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 18
                For i = 0 To Output_Source1_5.Length - 1
                    If Output_Source1_5(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            ' Codes 19 and 47 search AC_System and AC_System_1_2, two separate arrays, so the same
            ' string can give a different index, or &HFFFF, depending on which code is passed.
            Case 19
                For i = 0 To AC_System.Length - 1
                    If AC_System(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 20
                For i = 0 To Variable_Speed.Length - 1
                    If Variable_Speed(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 21
                For i = 0 To Languages.Length - 1
                    If Languages(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 22
                For i = 0 To Enable.Length - 1
                    If Enable(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            ' Codes 23 to 28 select Warning1 to Warning6, so the warning number is the code minus
            ' 22: code 25 searches Warning3.
            Case 23
                For i = 0 To Warning1.Length - 1
                    If Warning1(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 24
                For i = 0 To Warning2.Length - 1
                    If Warning2(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 25
                For i = 0 To Warning3.Length - 1
                    If Warning3(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 26
                For i = 0 To Warning4.Length - 1
                    If Warning4(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 27
                For i = 0 To Warning5.Length - 1
                    If Warning5(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 28
                For i = 0 To Warning6.Length - 1
                    If Warning6(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 29
                For i = 0 To Activation_type.Length - 1
                    ' Unlike every other table, this one matches on Contains, not Equals. A
                    ' partial string is accepted, and the first entry that contains it wins, so
                    ' the entry order in Activation_type decides the result. A Nothing argument
                    ' throws here instead of giving &HFFFF.
                    If Activation_type(i).Contains(local_string) Then
                        ' Because an entry only has to contain the argument, the full text of a
                        ' later entry can still stop at an earlier one. If entry 0 contains the
                        ' whole text of entry 2 and that text is passed, the loop stops at i = 0
                        ' and returns 0, not 2. Contains is ordinal and case-sensitive, like
                        ' Equals.
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 30
                For i = 0 To Active_state.Length - 1
                    If Active_state(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 31
                For i = 0 To Yes_No.Length - 1
                    If Yes_No(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 32
                For i = 0 To CT_Location.Length - 1
                    If CT_Location(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 33
                For i = 0 To Start_Mode.Length - 1
                    If Start_Mode(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 34
                For i = 0 To Direction.Length - 1
                    If Direction(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            ' Code 35 has no branch, so passing it returns &HFFFF without any search.
            Case 36
                For i = 0 To Off_On_tabel.Length - 1
                    If Off_On_tabel(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 37
                For i = 0 To Engine_Speed_Sense.Length - 1
                    If Engine_Speed_Sense(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 38
                For i = 0 To Engine_Speed_SenseEG.Length - 1
                    If Engine_Speed_SenseEG(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 39   'ET comm
                For i = 0 To Communication_Mode.Length - 1
                    If Communication_Mode(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 40   'ET baud
                For i = 0 To MB_Baudrate.Length - 1
                    If MB_Baudrate(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            ' Codes 41, 42 and 44 select the three Gov_Modes arrays. Code 43, which falls between
            ' them by number, selects EG_Gov_Mode and sits further down.
            Case 41
                For i = 0 To Gov_Modes.Length - 1
                    If Gov_Modes(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 42
                For i = 0 To Gov_Modes_1_2.Length - 1
                    If Gov_Modes_1_2(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 44
                For i = 0 To Gov_Modes_Universal.Length - 1
                    If Gov_Modes_Universal(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 45
                For i = 0 To Set_Point_Selection.Length - 1
                    If Set_Point_Selection(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            ' Code 49 sits next to code 45: both search a set-point array, the EG variant here and
            ' the plain one at code 45.
            Case 49   'Setpoint selection EG
                For i = 0 To Set_Point_SelectionEG.Length - 1
                    If Set_Point_SelectionEG(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 46
                For i = 0 To Power_On_Modes_1_2.Length - 1
                    If Power_On_Modes_1_2(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 47
                For i = 0 To AC_System_1_2.Length - 1
                    If AC_System_1_2(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 48
                For i = 0 To StartSeq.Length - 1
                    If StartSeq(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next

            Case 50   'Parity bit
                For i = 0 To Parity_Bit.Length - 1
                    If Parity_Bit(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 43   'EG Gov mode
                For i = 0 To EG_Gov_Mode.Length - 1
                    If EG_Gov_Mode(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
            Case 51 'Week days
                For i = 0 To Week_Days.Length - 1
                    If Week_Days(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next

            ' Code 52 is the highest code handled. Any larger or negative code, and codes 1 and
            ' 35, leave the result at &HFFFF.
            Case 52 'Scheduler Occurance
                For i = 0 To Scheduler_Occurance.Length - 1
                    If Scheduler_Occurance(i).Equals(local_string) Then
                        GetIntegerFromString = CUShort(i)
                        Exit For
                    End If
                Next
        End Select
    End Function

    ''' <summary>
    ''' Returns string according to target combobox index
    ''' </summary>
    ''' <param name="local_int"></param>
    ''' <param name="select_table"></param>
    ''' <returns></returns>
    ''' <remarks>local_int to be replaced with string</remarks>
    Friend Shared Function GetStringFromInteger(ByVal local_int As Integer, ByVal select_table As Integer) As String
        ' There is no Case Else, so a table code not listed here (1, 35 and so on) returns
        ' Nothing.
        Select Case select_table
            Case 2
                ' ElementAt throws ArgumentOutOfRangeException for a negative or too-large index.
                ' This includes 65535, the not-found value from GetIntegerFromString, so that
                ' value must not be passed back in unchecked.
                GetStringFromInteger = Source.ElementAt(local_int)
            ' Every code from 2 to 52 except 35 indexes here the very array that the same code
            ' searches in GetIntegerFromString. The two methods stay inverse only while both
            ' Select blocks name the same array for each code, so a new table code has to be added
            ' to both.
            Case 3
                GetStringFromInteger = Source1_2.ElementAt(local_int)
            Case 4
                GetStringFromInteger = Source1_4.ElementAt(local_int)
            Case 5
                GetStringFromInteger = Source1_5.ElementAt(local_int)
            Case 6
                ' On an array, ElementAt reads the element by index rather than enumerating, so
                ' every branch costs the same whatever the position.
                GetStringFromInteger = Activation_Choices.ElementAt(local_int)
            Case 7
                GetStringFromInteger = Sensor_Selection4.ElementAt(local_int)
            Case 8
                GetStringFromInteger = Sensor_Selection5.ElementAt(local_int)
            Case 9
                GetStringFromInteger = Sensor_Selection6.ElementAt(local_int)
            Case 10
                GetStringFromInteger = Sensor_Selection7.ElementAt(local_int)
            Case 11
                GetStringFromInteger = Sensor_Selection8.ElementAt(local_int)
            Case 12
                GetStringFromInteger = Sensor_Selection9.ElementAt(local_int)
            Case 14
                GetStringFromInteger = Output_Source.ElementAt(local_int)
            Case 15
                GetStringFromInteger = Output_Source1_1.ElementAt(local_int)
            Case 16
                GetStringFromInteger = Output_Source1_2.ElementAt(local_int)
            Case 17
                GetStringFromInteger = Output_Source1_4.ElementAt(local_int)
            Case 18
                GetStringFromInteger = Output_Source1_5.ElementAt(local_int)
            Case 19
                GetStringFromInteger = AC_System.ElementAt(local_int)
            Case 20
                GetStringFromInteger = Variable_Speed.ElementAt(local_int)
            Case 22
                GetStringFromInteger = Enable.ElementAt(local_int)
            Case 21
                GetStringFromInteger = Languages.ElementAt(local_int)
            Case 23
                GetStringFromInteger = Warning1.ElementAt(local_int)
            Case 24
                GetStringFromInteger = Warning2.ElementAt(local_int)
            Case 25
                GetStringFromInteger = Warning3.ElementAt(local_int)
            Case 26
                GetStringFromInteger = Warning4.ElementAt(local_int)
            Case 27
                GetStringFromInteger = Warning5.ElementAt(local_int)
            Case 28
                GetStringFromInteger = Warning6.ElementAt(local_int)
            ' For code 29 the round trip is not exact. GetIntegerFromString accepts a partial
            ' string, and this branch returns the whole entry that contained it, so a fragment
            ' comes back as the full entry.
            Case 29
                GetStringFromInteger = Activation_type.ElementAt(local_int)
            Case 13
                GetStringFromInteger = AnInpPolarity.ElementAt(local_int)
            Case 30
                GetStringFromInteger = Active_state.ElementAt(local_int)
            Case 31
                GetStringFromInteger = Yes_No.ElementAt(local_int)
            Case 32
                GetStringFromInteger = CT_Location.ElementAt(local_int)
            Case 33
                GetStringFromInteger = Start_Mode.ElementAt(local_int)
            Case 34
                GetStringFromInteger = Direction.ElementAt(local_int)
            Case 36
                GetStringFromInteger = Off_On_tabel.ElementAt(local_int)
            Case 37
                GetStringFromInteger = Engine_Speed_Sense.ElementAt(local_int)
            Case 38
                GetStringFromInteger = Engine_Speed_SenseEG.ElementAt(local_int)
            Case 39
                GetStringFromInteger = Communication_Mode.ElementAt(local_int)
            Case 40
                ' The returned string is the entry itself, with the exact text and casing that
                ' GetIntegerFromString needs to find it again.
                GetStringFromInteger = MB_Baudrate.ElementAt(local_int)
            Case 41
                GetStringFromInteger = Gov_Modes.ElementAt(local_int)
            Case 42
                GetStringFromInteger = Gov_Modes_1_2.ElementAt(local_int)
            Case 44
                GetStringFromInteger = Gov_Modes_Universal.ElementAt(local_int)
            Case 45
                GetStringFromInteger = Set_Point_Selection.ElementAt(local_int)
            Case 49
                GetStringFromInteger = Set_Point_SelectionEG.ElementAt(local_int)
            Case 46
                GetStringFromInteger = Power_On_Modes_1_2.ElementAt(local_int)
            Case 47
                GetStringFromInteger = AC_System_1_2.ElementAt(local_int)
            Case 48
                GetStringFromInteger = StartSeq.ElementAt(local_int)
            Case 50
                GetStringFromInteger = Parity_Bit.ElementAt(local_int)
            Case 43
                GetStringFromInteger = EG_Gov_Mode.ElementAt(local_int)
            Case 51
                GetStringFromInteger = Week_Days.ElementAt(local_int)
            Case 52
                GetStringFromInteger = Scheduler_Occurance.ElementAt(local_int)
        End Select
    End Function

#End Region

#Region "Generate datatype for dataset"

    ''' <summary>
    ''' Prepares a given datatable depending on the active parameter_set and optionally loads variables
    ''' </summary>
    ''' <param name="FromFile">Indicates if the file is used for reading</param>
    ''' <param name="FileName">Filename used for reading</param>
    ''' <returns>Return true if succesful</returns>
    ''' <remarks></remarks>
    Friend Shared Function GenerateDataTable(ByVal FromFile As Boolean, ByVal FileName As String) As Boolean
        'physical access from controller
        If FromFile Then

            ' The first table is removed before ReadXml so the table read from the file becomes
            ' Tables(0), which the rest of this function and the grid use. This throws if the data
            ' set holds no table.
            Dim old_tables(frmMain.DataSet_string.Tables.Count - 1) As DataTable
            ' CopyTo stores references to every table, including the one about to be removed, so
            ' RestoreTables can later put back exactly the tables present at this point.
            frmMain.DataSet_string.Tables.CopyTo(old_tables, 0)
            ' The file's table ends up at index 0 only if the set held exactly one table here. If
            ' it held a second table, that table moves to index 0, and ReadXml appends after it.
            frmMain.DataSet_string.Tables.RemoveAt(0)

            'Try to read table
            Try
                ' ReadXml adds the tables from the file to the data set. Only Tables(0) and its
                ' TableName are looked at afterwards.
                frmMain.DataSet_string.ReadXml(FileName)
            Catch ex As Exception
                ' Any exception from ReadXml, whether the file is missing or the XML is malformed,
                ' lands here and shows the same message.
                MsgBox("Requested configuration does not exist or error in reading the configuration.", vbExclamation)
                ' The tables held before the read are put back before returning False.
                RestoreTables(old_tables)
                ' This is one of the two exits that return False. The tables held on entry are
                ' back in DataSet_string by now.
                Return False
            End Try
            'Check version
            'Fix for 1_1 = 1_1
            Dim ds_name As String = frmMain.DataSet_string.Tables(0).TableName


#Region "Legacy GC1201"
            'New root node for 1_1
            If ds_name.Contains("v1_1") And Not ds_name.Contains("v1_12") And frmMain.Parameter_set = 11 Then
                ' The tests run in order and the first match wins. A name with v1_12 also contains
                ' v1_1, hence the exclusion here. Names with v1_01 or v1_02 also contain v1_0, so
                ' those tests must stay above the plain v1_0 test. For example, a name holding
                ' v1_02 fails the first three tests, matches the fourth and never reaches the v1_0
                ' branch.
                ReadFromFile_1_1()
                frmMain.Parameter_set = 11
                ' Setting SelectedItem can raise the combo box's selection-change handlers, and
                ' they run before the GoTo.
                frmMain.cbProdSelect.SelectedItem = "PRIRIDOR"
                ' The GoTo skips the Prepare step below, so a table loaded from file is used as
                ' read and is not prepared again. The function still returns True.
                GoTo Exit_function
            ElseIf ds_name.Contains("v1_12") Then
                ' A v1_12 name is accepted whatever set is active and switches the set to 112. A
                ' name with only v1_1 is accepted above only when set 11 is already active;
                ' otherwise none of the version tests matches it and it falls to the tests further
                ' down.
                ReadFromFile_1_1()
                frmMain.Parameter_set = 112
                frmMain.cbProdSelect.SelectedItem = "PRIRIDOR"
                GoTo Exit_function
            ElseIf ds_name.Contains("v1_01") Then
                ReadFromFile_1_01()
                frmMain.Parameter_set = 101
                ' Only the v1_01, v1_0 and last two name branches set tsslVersion. The v1_1 and
                ' v1_12 branches set cbProdSelect instead, and the v1_02 branch sets both, so a
                ' branch that skips the label leaves its earlier text in place.
                frmMain.tsslVersion.Text = "GC 1201"
                GoTo Exit_function
            ElseIf ds_name.Contains("v1_02") Then
                ReadFromFile_1_0()
                frmMain.Parameter_set = 102
                frmMain.tsslVersion.Text = "V1.02"
                'GC1201 1_2
                frmMain.cbProdSelect.SelectedItem = "PRIRIDOR"
                GoTo Exit_function
            ElseIf ds_name.Contains("v1_0") And frmMain.Parameter_set = 10 Then
                ' Like the v1_1 branch, this one also needs the active set to be 10 already. A
                ' v1_0 name under any other set falls through to the later tests.
                ReadFromFile_1_0()
                frmMain.Parameter_set = 10
                frmMain.tsslVersion.Text = "GC 1201"
                GoTo Exit_function
                'Mini ECU's
            ElseIf ds_name.Contains("GC 1202") Then
                ReadFromFile_1_01()
                ' Both of the last two names switch the active set to 10 yet are read with the
                ' 1_01 reader. Code that later branches on Parameter_set therefore treats them as
                ' set 10; for example, FinaliseConfiguration then calls FinaliseConfiguration_1_0.
                frmMain.Parameter_set = 10
                frmMain.tsslVersion.Text = "GC 1202"
                GoTo Exit_function
            ElseIf ds_name.Contains("GC 1203") Then
                ReadFromFile_1_01()
                frmMain.Parameter_set = 10
                frmMain.tsslVersion.Text = "GC 1203"
                GoTo Exit_function
#End Region
#Region "New GC1201/GC1202/GC1203"
        ElseIf frmMain.Parameter_set = 113 Then
                ' The 113 and 103 branches test only the active set, not ds_name. While one of
                ' those sets is active, any file whose name matched none of the tests above goes
                ' to that set's reader, and Parameter_set is left unchanged.
                M_GC1211_R5_1212_R3vb.ReadFromFile_GC1212_GC1211()
                GoTo Exit_function
        ElseIf frmMain.Parameter_set = 103 Then
                ' Unless the reader throws, control goes straight to Exit_function and True is
                ' returned.
                M_GC1201_R4_1202_R8_1203_R2.ReadFromFile_103()
                GoTo Exit_function
#End Region
            Else
                ' The name matched no known version and the active set is neither 113 nor 103. The
                ' toolbar buttons are enabled again before failing.
                MessageBox.Show("Incompatible configuration file selected", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                frmMain.SaveToolStripButton.Enabled = True
                frmMain.OpenToolStripButton.Enabled = True
                ' Unlike the read-failure path above, this path also re-enables the Save and Open
                ' buttons. RestoreTables then drops the table the file supplied.
                RestoreTables(old_tables)
                Return False
            End If
        End If

        'It is standard parameter set
        If frmMain.Parameter_set = 10 Or frmMain.Parameter_set = 102 Then
            'Standard
            PrepareDatatable_1_0()
        ElseIf frmMain.Parameter_set = 101 Then
            ' Set 101 has its own prepare routine, while 10 and 102 share the 1_0 routine,
            ' matching how the file branches pair their readers.
            PrepareDatatable_1_01()
        ElseIf frmMain.Parameter_set = 103 Then
            M_GC1201_R4_1202_R8_1203_R2.PrepareDataTable_103()
        ElseIf frmMain.Parameter_set = 11 Or frmMain.Parameter_set = 112 Then
            ' Sets 11 and 112 share one prepare routine, as they share ReadFromFile_1_1 on the
            ' file path.
            PrepareDatatable_1_1()
        ElseIf frmMain.Parameter_set = 113 Then
            ' A set value not listed in this chain, such as 12, matches no branch, so nothing is
            ' prepared and True is still returned.
            M_GC1211_R5_1212_R3vb.PrepareDataTable_GC1212_1211()
        End If

' Every file branch that succeeds jumps here past the prepare chain, and the prepare chain falls
' through to here. So True comes back on every path except the two Return False exits above.
Exit_function:
        Return True

    End Function

    ''' <summary>
    ''' Rebuilds DataSet_string from the snapshot taken before ReadXml. After Reset, none of the
    ''' snapshot tables belongs to a data set, which AddRange needs; the removed first table already
    ''' belonged to none.
    ''' </summary>
    Private Shared Sub RestoreTables(ByVal old_tables As DataTable())
        ' Reset, not Tables.Clear, so that the relations and keys ReadXml infers for nested
        ' elements do not block removing the tables read.
        frmMain.DataSet_string.Reset()
        ' AddRange restores the snapshot order, so the original first table is at index 0 again.
        ' Relations that Reset removed are not re-created.
        frmMain.DataSet_string.Tables.AddRange(old_tables)
    End Sub

#End Region

#Region "Start finalisation of configuration"
    ''' <summary>
    ''' Runs the version-specific finalisation for the active parameter set, then rebuilds and shows
    ''' the table in frmFinalise. It always returns True.
    ''' </summary>
    Friend Shared Function FinaliseConfiguration() As Boolean

        ' Set 12 matches but does nothing, and a set with no branch skips finalisation. Both still
        ' reach the grid step below.
        If frmMain.Parameter_set = 10 Or frmMain.Parameter_set = 102 Then
            ' Sets 10 and 102 share one finaliser, as they share the 1_0 prepare routine in
            ' GenerateDataTable.
            FinaliseConfiguration_1_0()
        ElseIf frmMain.Parameter_set = 101 Then
            FinaliseConfiguration_1_01()
        ElseIf frmMain.Parameter_set = 11 Or frmMain.Parameter_set = 112 Then
            FinaliseConfiguration_1_1()
        ElseIf frmMain.Parameter_set = 12 Then
        ElseIf frmMain.Parameter_set = 15 Then
            ' Sets 15, 24 and 16 have finalisers here but no prepare branch in GenerateDataTable,
            ' so for them the rebuild below prepares nothing.
            FinaliseConfiguration_1_5()
        ElseIf frmMain.Parameter_set = 24 Then
            FinaliseConfiguration_2_4()
        ElseIf frmMain.Parameter_set = 16 Then
            FinaliseConfiguration_1_6()
        ElseIf frmMain.Parameter_set = 113 Then
            M_GC1211_R5_1212_R3vb.FinaliseConfiguration_GC1212_GC1211()
        ElseIf frmMain.Parameter_set = 103 Then
            M_GC1201_R4_1202_R8_1203_R2.FinaliseConfiguration_103()
        End If

        'Connect grid
        GenerateDataTable(False, "")
        ' Binds the first table only. Any other tables in DataSet_string are not shown.
        frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        ' Sorting is turned off so the grid keeps the row order of the table.
        For Each header As DataGridViewColumn In frmFinalise.DataGridView1.Columns
            ' The setting belongs to each column object. Columns created by a later rebind keep
            ' their default sort mode unless this loop runs again.
            header.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' GenerateDataTable's result is discarded; called with FromFile False, it returns True on
        ' every path anyway.
        Return True

    End Function

#End Region

End Class
