Option Strict Off

Imports System.IO
Imports System.Security.Cryptography
Imports SmartConfig.MainTasksMy.DataTablesMy
Imports System.Windows.Forms
Imports System.Management
Imports SmartConfig.ReadWriteConfiguration

Partial Public Class MyFunctions

    ''' <summary>
    ''' Returns True when the configuration was loaded. With FromFile set, the XML at FileName is
    ''' read into frmMain.DataSet_string and passed to the reader that matches the first table's
    ''' name. Otherwise the result of SetPrepareDatatableConfigurations is returned, and FileName is
    ''' not used.
    ''' </summary>
    Friend Shared Function GenerateDataTable(ByVal FromFile As Boolean, ByVal FileName As String) As Boolean
        ' FromFile picks between two independent paths: the file path below changes
        ' DataSet_string, Parameter_set, f_first_open and the status text, while the other path
        ' only delegates and returns its result unchanged.
        If FromFile Then
            ' This runs outside the Try, so DataSet_string must already hold at least one table,
            ' or RemoveAt throws before the file is touched. The removed table is put back when
            ' the read below fails.
            Dim previousFirstTable = frmMain.DataSet_string.Tables(0)
            ' After removal, the saved reference is the only way back to this table, and the
            ' restore steps re-add this exact object, so its columns and rows come back as they
            ' were before the call.
            frmMain.DataSet_string.Tables.RemoveAt(0)
            ' Only the ReadXml call is guarded. The readers called later run outside this Try, so
            ' an exception thrown inside one of them leaves this function without restoring the
            ' removed table or showing a message here.
            Try
                ' Only an exception from ReadXml sends control to the Catch block, whether the
                ' file is missing, locked or not valid XML. A readable file with unexpected
                ' content passes here and is judged only by its first table name below.
                frmMain.DataSet_string.ReadXml(FileName)
            Catch ex As Exception
                ' Reset drops whatever part of the file was read before the table is put back.
                frmMain.DataSet_string.Reset()
                ' After Reset the collection is empty, so the saved table becomes the only table
                ' in DataSet_string. Any tables it held besides the first before the call are not
                ' brought back.
                frmMain.DataSet_string.Tables.Add(previousFirstTable)
                ' The same message covers a missing file and a file that cannot be parsed as XML.
                MsgBox("Requested configuration does not exist " & "or error in reading the configuration.", MsgBoxStyle.Exclamation)
                ' A failed read returns before frmMain.Parameter_set, frmOpening.f_first_open or
                ' the status text is touched, so the caller keeps the same model state as before
                ' the call.
                Return False
            End Try

            ' The model and revision of the file come only from the name of the first table after
            ' the read. The rest of the content plays no part in choosing the reader.
            Dim firstTable = frmMain.DataSet_string.Tables(0).TableName

            ' f_first_open False means a model was already chosen, and the file is accepted only
            ' if its first table name pairs with the current Parameter_set code. On first open,
            ' the model is taken from the file instead.
            If frmOpening.f_first_open = False Then
                ' String.Equals on a String is ordinal and case-sensitive, so "eg 1299" or a name
                ' with trailing spaces matches no branch. Each branch needs both the table name
                ' and the current code to agree. For example, a file whose first table is "EG
                ' 1298" opened while Parameter_set is "15" matches nothing and ends in the Else
                ' message.
                If ((firstTable.Equals("EG 1299") And frmMain.Parameter_set = "15")) Then
                    ' ReadFromFile_1_5 receives no arguments, while ReadParameters further down is
                    ' given FileName. Its Boolean result alone decides between the jump and Return
                    ' False.
                    If ReadFromFile_1_5() Then
                        ' Every successful reader in this branch jumps to the shared label, which
                        ' returns True. The branch changes no model state on success, because the
                        ' model is already chosen.
                        GoTo next_code
                    Else
                        ' When a reader reports failure, DataSet_string is left as ReadXml filled
                        ' it. There is no Reset and the removed table is not re-added, unlike the
                        ' unmatched-name case and the failed-read case.
                        Return False
                    End If
                ElseIf (firstTable.Equals("EG 1298") And frmMain.Parameter_set = "17") Then
                    ' EG 1298 pairs with code "17" and EG 1299 above pairs with "15". These are
                    ' the codes the first-open cases assign for the same tables, so changing a
                    ' code in one branch only would make later files of that model fail the check
                    ' here.
                    If ReadFromFile_1_7() Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_v0_5") And frmMain.Parameter_set = "5") Then
                    ' Parameter_set_v0_5 pairs with code "5", the same code the first-open case
                    ' for this table stores.
                    If ReadFromFile_0_5() Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("ParameterSet_GC500_R2") And frmMain.Parameter_set = "GC500_R2") Then
                    ' When a model is already selected, this and several other revisions are read
                    ' with ReadParameters(FileName). On first open, the same table names go to
                    ' their own ReadFromFile_ routine, for example v1_84, v1_24, v2_3, GC500_R2
                    ' and GC711_R2. A change to how a revision is read has to cover both paths.
                    If ReadParameters(FileName) Then
                        ' ReadParameters is passed the same FileName that ReadXml has just loaded.
                        ' Its Boolean result alone decides between this jump and Return False.
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("ParameterSet_GC500_R3") And frmMain.Parameter_set = "GC500_R3") Then
                    ' GC500_R3 uses the same ReadParameters call as GC500_R2. The two branches
                    ' differ only in the table name and the code they check.
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_GC700_R1") And frmMain.Parameter_set = "GC700_R1") Then
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_GC701_R1") And frmMain.Parameter_set = "GC701_R1") Then
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_GC711_R1") And frmMain.Parameter_set = "88") Then
                    ' Parameter_set_GC711_R1 pairs with the code "88" rather than a name-shaped
                    ' code like its R2 sibling. The first-open case for this table also stores
                    ' "88", so a file loaded there passes this check later.
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_GC711_R2") And frmMain.Parameter_set = "GC711_R2") Then
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_GC611_R2") And frmMain.Parameter_set = "GC611_R2") Then
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("GC 1100") And frmMain.Parameter_set = "18") Then
                    ' "GC 1100" with code "18" goes to ReadFromFile_1_8 in both branches, so its
                    ' reader does not depend on whether a model was selected first.
                    If ReadFromFile_1_8() Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_v1_82") And frmMain.Parameter_set = "182") Then
                    ' The v1_82 and v1_83 tables keep their own ReadFromFile_ routines in both
                    ' branches. Only v1_84 in this family switches to ReadParameters here.
                    If ReadFromFile_1_82() Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_v1_83") And frmMain.Parameter_set = "183") Then
                    If ReadFromFile_1_83() Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_v1_84") And frmMain.Parameter_set = "184") Then
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                    '        GC 1200 SuperGensets
                ElseIf (firstTable.Equals("GC 1200") And frmMain.Parameter_set = "12") Then
                    If ReadFromFile_1_2() Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_v1_22") And frmMain.Parameter_set = "122") Then
                    If ReadFromFile_1_22() Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_v1_23") And frmMain.Parameter_set = "123") Then
                    If ReadFromFile_1_23() Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_v1_24") And frmMain.Parameter_set = "124") Then
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                    '        GC 2X SuperGensets
                ElseIf (firstTable.Equals("v2_1") And frmMain.Parameter_set = "21") Then
                    ' "v2_1" with code "21" is read by ReadFromFile_2_1 in both branches, while
                    ' "Parameter_set_v2_3" below switches to ReadParameters here.
                    If ReadFromFile_2_1() Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_v2_3") And frmMain.Parameter_set = "23") Then
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_GC2599_R1") And frmMain.Parameter_set = "GC2X_R1") Then
                    ' The GC2599 R1 table pairs with the code "GC2X_R1", whose prefix differs from
                    ' the table name. The first-open case stores this same code, so the table name
                    ' and the code have to be changed together in both branches.
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("Parameter_set_GC2599_R3") And frmMain.Parameter_set = "GC2X_R3") Then
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("ParameterSet_GC2100_R5") And frmMain.Parameter_set = "GC2X_R4") Then
                    ' Two table names, ParameterSet_GC2100_R5 here and ParameterSet_GC2200_R4
                    ' below, both accept code "GC2X_R4", so either file loads when that code is
                    ' current. Neither name has a case in the first-open Select, which never
                    ' stores "GC2X_R4". These files therefore load only after Parameter_set holds
                    ' that code from outside this function. On first open they fall into Case
                    ' Else.
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("ParameterSet_GC2200_R4") And frmMain.Parameter_set = "GC2X_R4") Then
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("ParameterSet_SGC421_R2") And frmMain.Parameter_set = "SGC421_R2") Then
                    ' SGC421_R2 and SGC421_R3 also appear only in this branch. On first open both
                    ' fall through to Case Else and return False with no message.
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                ElseIf (firstTable.Equals("ParameterSet_SGC421_R3") And frmMain.Parameter_set = "SGC421_R3") Then
                    If ReadParameters(FileName) Then
                        GoTo next_code
                    Else
                        Return False
                    End If
                Else
                    ' The file's tables are dropped and the configuration open before it is put back.
                    frmMain.DataSet_string.Reset()
                    ' After Reset and the re-add, DataSet_string holds only the saved table. The
                    ' file's tables and any other tables present before the call are gone.
                    frmMain.DataSet_string.Tables.Add(previousFirstTable)
                    ' This message differs from the read-failure one because the file was read as
                    ' XML, but its first table name does not pair with the current code.
                    MsgBox("Unable to open the file. Restart the application and select " & "a suitable product configuration.", MsgBoxStyle.Information)
                    ' Parameter_set and f_first_open are unchanged here, so the next file is
                    ' checked against the same model again.
                    Return False
                End If
            Else
                ' On first open, the reader runs before any state is changed. Parameter_set,
                ' f_first_open and the status text are set only after the reader succeeds, so a
                ' failed read leaves the application still in first-open state.
                Select Case firstTable
                    ' Each reader case below follows the same steps after success. It stores the
                    ' code that the selected-model branch will later compare against, clears
                    ' f_first_open so the next file goes through that branch, and sets the status
                    ' text.
                    Case "EG 1298"
                        ' The first-open branch calls a ReadFromFile_ routine for every model it
                        ' recognises and never calls ReadParameters. This includes the revisions
                        ' that the selected-model branch reads with ReadParameters(FileName).
                        If ReadFromFile_1_7() Then
                            frmMain.Parameter_set = "17"
                            frmOpening.f_first_open = False
                            ' The status text is a fixed label for each case and is not built from
                            ' the table name. For example, "Parameter_set_v1_82" shows "GC1100
                            ' (R2.0)".
                            frmMain.tsslVersion.Text = "EG1298 (R1.0)"
                        Else
                            ' On failure f_first_open stays True, so the next file goes through
                            ' this Select again, while DataSet_string keeps what ReadXml loaded.
                            Return False
                        End If
                    Case "EG 1299"
                        If ReadFromFile_1_5() Then
                            frmMain.Parameter_set = "15"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "EG1299 (R1.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_v0_5"
                        If ReadFromFile_0_5() Then
                            frmMain.Parameter_set = "5"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC500 (R1.0)"
                        Else
                            Return False
                        End If
                    Case "ParameterSet_GC500_R2"
                        If ReadFromFile_GC500_R2() Then
                            ' The stored code "GC500_R2" is the one the selected-model branch
                            ' pairs with the same table name, so a second GC500_R2 file opened
                            ' later passes that check.
                            frmMain.Parameter_set = "GC500_R2"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC500 (R2.0)"
                        Else
                            Return False
                        End If
                    Case "ParameterSet_GC500_R3"
                        If ReadFromFile_GC500_R3() Then
                            frmMain.Parameter_set = "GC500_R3"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC500 (R3.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_GC700_R1"
                        If ReadFromFile_GC700_R1() Then
                            frmMain.Parameter_set = "GC700_R1"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC700 (R1.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_GC701_R1"
                        If ReadFromFile_GC701_R1() Then
                            frmMain.Parameter_set = "GC701_R1"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC701 (R1.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_GC711_R1"
                        If ReadFromFile_GC711_R1() Then
                            ' The stored code is "88", which is the only code the selected-model
                            ' branch pairs with Parameter_set_GC711_R1, so a later GC711 R1 file
                            ' is accepted.
                            frmMain.Parameter_set = "88"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC711 (R1.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_GC711_R2"
                        If ReadFromFile_GC711_R2() Then
                            frmMain.Parameter_set = "GC711_R2"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC711 (R2.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_GC611_R2"
                        If ReadFromFile_GC611_R2() Then
                            frmMain.Parameter_set = "GC611_R2"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC611 (R2.0)"
                        Else
                            Return False
                        End If
                    Case "GC 1100"
                        If ReadFromFile_1_8() Then
                            frmMain.Parameter_set = "18"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1100 (R1.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_v1_82"
                        If ReadFromFile_1_82() Then
                            frmMain.Parameter_set = "182"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1100 (R2.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_v1_83"
                        If ReadFromFile_1_83() Then
                            frmMain.Parameter_set = "183"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1100 (R3.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_v1_84"
                        If ReadFromFile_1_84() Then
                            frmMain.Parameter_set = "184"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1100 (R4.0)"
                        Else
                            Return False
                        End If
                    Case "GC 1200"
                        If ReadFromFile_1_2() Then
                            frmMain.Parameter_set = "12"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1200 (R1.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_v1_22"
                        If ReadFromFile_1_22() Then
                            frmMain.Parameter_set = "122"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1200 (R2.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_v1_23"
                        If ReadFromFile_1_23() Then
                            frmMain.Parameter_set = "123"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1200 (R3.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_v1_24"
                        If ReadFromFile_1_24() Then
                            frmMain.Parameter_set = "124"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1200 (R4.0)"
                        Else
                            Return False
                        End If
                    Case "v2_1"
                        If ReadFromFile_2_1() Then
                            ' The table "v2_1" maps to code "21" with the label GC2111, and
                            ' "Parameter_set_v2_3" below maps to "23" with GC2112. In this
                            ' function these model names appear only in the status text.
                            frmMain.Parameter_set = "21"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC2111 (R1.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_v2_3"
                        If ReadFromFile_2_3() Then
                            frmMain.Parameter_set = "23"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC2112 (R1.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_GC2599_R1"
                        If ReadFromFile_GC2X_R1() Then
                            ' The code "GC2X_R1" stored for the GC2599 R1 table is the one the
                            ' selected-model branch checks for that table. Any rename has to
                            ' change both places together.
                            frmMain.Parameter_set = "GC2X_R1"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC2599 (R1.0)"
                        Else
                            Return False
                        End If
                    Case "Parameter_set_GC2599_R3"
                        If ReadFromFile_GC2X_R3() Then
                            frmMain.Parameter_set = "GC2X_R3"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC2599 (R3.0)"
                        Else
                            Return False
                        End If
                    ' The GC1031, GC1200_R6 and GC600_R1 files can be loaded only on first open.
                    ' The branch for an already selected model has no case for them, so opening
                    ' them later shows the "Unable to open" message.
                    Case "ParameterSet_GC1031_R1"
                        ' After any GC1031 case, Parameter_set holds a "GC1031_Rn" code that no
                        ' ElseIf in the selected-model branch tests. While f_first_open stays
                        ' False, every later file opened through this function ends in the "Unable
                        ' to open" message, whatever its model.
                        If ReadFromFile_GC1031_R1() Then
                            frmMain.Parameter_set = "GC1031_R1"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1031 (R1.0)"
                        Else
                            Return False
                        End If
                    Case "ParameterSet_GC1031_R2"
                        If ReadFromFile_GC1031_R2() Then
                            frmMain.Parameter_set = "GC1031_R2"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1031 (R2.0)"
                        Else
                            Return False
                        End If
                    Case "ParameterSet_GC1031_R3"
                        If ReadFromFile_GC1031_R3() Then
                            frmMain.Parameter_set = "GC1031_R3"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1031 (R3.0)"
                        Else
                            Return False
                        End If
                    Case "ParameterSet_GC1031_R4"
                        If ReadFromFile_GC1031_R4() Then
                            frmMain.Parameter_set = "GC1031_R4"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1031 (R4.0)"
                        Else
                            Return False
                        End If
                    Case "ParameterSet_GC1031_R5"
                        If ReadFromFile_GC1031_R5() Then
                            frmMain.Parameter_set = "GC1031_R5"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1031 (R5.0)"
                        Else
                            Return False
                        End If
                    Case "ParameterSet_GC1031_R6"
                        If ReadFromFile_GC1031_R6() Then
                            frmMain.Parameter_set = "GC1031_R6"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1031 (R6.0)"
                        Else
                            Return False
                        End If
                    Case "ParameterSet_GC1031_R7"
                        If ReadFromFile_GC1031_R7() Then
                            frmMain.Parameter_set = "GC1031_R7"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1031 (R7.0)"
                        Else
                            Return False
                        End If
                    Case "ParameterSet_GC1200_R6"
                        ' The same holds after GC1200_R6. Its code "GC1200_R6" has no pairing in
                        ' the selected-model branch, so later files of any model are refused
                        ' there.
                        If ReadFromFile_GC1200_R6() Then
                            frmMain.Parameter_set = "GC1200_R6"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC1200 (R6.0)"
                        Else
                            Return False
                        End If
                    Case "ParameterSet_GC600_R1"
                        ' The code "GC600_R1" is likewise never tested by the selected-model
                        ' branch, so this case also leaves later file opens with the "Unable to
                        ' open" message.
                        If ReadFromFile_GC600_R1() Then
                            frmMain.Parameter_set = "GC600_R1"
                            frmOpening.f_first_open = False
                            frmMain.tsslVersion.Text = "GC600 (R1.0)"
                        Else
                            Return False
                        End If
                    ' These eight files only change the status bar text. No reader runs, and
                    ' Parameter_set and f_first_open stay as they are. The function still returns
                    ' True, so the next file opened is again handled as a first open.
                    Case "ParameterSet_GC1213_R1"
                        ' The version text can be updated here even though the data was not passed
                        ' to any reader.
                        frmMain.tsslVersion.Text = "GC1213 (R1.0)"
                    ' In these status-only cases DataSet_string still holds the tables ReadXml
                    ' loaded. tsslVersion now names a model while Parameter_set keeps whatever
                    ' value it had before the call.
                    Case "ParameterSet_GC1111_R1"
                        frmMain.tsslVersion.Text = "GC1111 (R1.0)"
                    ' For example, if a GC1111 R1 file is opened and then a GC500 R2 file, the
                    ' second is still read by ReadFromFile_GC500_R2 and replaces this status text.
                    Case "ParameterSet_GC1111_R2"
                        frmMain.tsslVersion.Text = "GC1111 (R2.0)"
                    Case "ParameterSet_GC1211_R6"
                        frmMain.tsslVersion.Text = "GC1211 (R6.0)"
                    Case "ParameterSet_GC1211_R7"
                        frmMain.tsslVersion.Text = "GC1211 (R7.0)"
                    Case "ParameterSet_GC1211_R8"
                        frmMain.tsslVersion.Text = "GC1211 (R8.0)"
                    Case "ParameterSet_GC1203_R3"
                        frmMain.tsslVersion.Text = "GC1203 (R3.0)"
                    Case "ParameterSet_GC1204_R1"
                        frmMain.tsslVersion.Text = "GC1204 (R1.0)"
                    ' An unrecognised first table name on first open returns False without a
                    ' message. The selected-model branch shows a message instead.
                    Case Else
                        ' Unlike the selected-model Else, there is no Reset and no re-add here.
                        ' DataSet_string keeps the file's tables and the removed first table is
                        ' not restored.
                        Return False
                End Select
            End If
        Else
            ' Nothing is read from disk here, and DataSet_string is not changed by this function.
            Return SetPrepareDatatableConfigurations()
        End If
' This is reached by every successful GoTo above and by every Select case that completes. Every
' failure has already returned False.
next_code:
        ' The label is reached only through the GoTo jumps and by falling out of the Select. The
        ' non-file path returns before it, so on the file path this is the only place that returns
        ' True.
        Return True
    End Function

End Class
