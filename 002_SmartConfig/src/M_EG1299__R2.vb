' Holds the fixed data for one device family and registers that data with the main form. A
' two-dimensional integer table supplies one row of twelve values per entry, and two string arrays
' supply the labels for event log entries and digital output sources. SetProductFunctionNames
' reads the version text shown in frmMain's status strip and picks the parameter file and device
' name for the EG1299, EG1291 or EG1298 release. It then writes one fixed set of routine, array
' and module names into frmMain.ProductProperties as text. These names tie this module to the rest
' of the program only through string values, so they have to be kept in step by hand whenever a
' member is renamed.
Imports System.Management 

Partial Module M_EG1299__R2

    '' Number of strings in the program configuration file.
    '' Each line of information is one individual string.
    Friend Const NumberOfAuxiliaryStings As Integer = 6


    ''' <summary>
    ''' Each row holds twelve integers. Rows are sorted by their eighth, ninth and tenth values,
    ''' which form a three-level position: the tenth restarts at 0 whenever the ninth changes, the
    ''' ninth restarts at 0 whenever the eighth changes, and no two rows share a triple. For
    ''' example, rows 6,1,0 through 6,1,29 run without gaps before 6,2,0. The first two values match
    ''' in most rows but differ in a few, such as 20 and 3. A nonzero twelfth value appears only in
    ''' rows whose seventh value is 0.
    ''' </summary>
    Friend Parameter_array_EG1299_R2(,) As Integer = {
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 7, 1},
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 1, 7, 1},
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 2, 7, 1},
        {50, 50, 0, 100, 1, 1, 1, 0, 1, 0, 7, 0},
        {0, 0, 0, 1, 1, 1, 0, 0, 1, 1, 7, 1},
        {0, 0, 0, 1, 1, 1, 0, 0, 2, 0, 7, 16},
        {1, 1, 1, 247, 1, 1, 0, 0, 2, 1, 7, 0},
        {3, 3, 0, 7, 1, 1, 0, 0, 2, 2, 7, 17},
        {0, 0, 0, 2, 1, 1, 0, 0, 2, 3, 7, 33},
        {3, 3, 0, 5, 1, 1, 0, 1, 0, 0, 1, 20},
        {0, 0, 0, 1, 1, 1, 0, 1, 0, 1, 1, 9},
        {0, 0, 0, 2, 1, 1, 0, 1, 0, 2, 1, 6},
        {0, 0, 0, 3, 1, 1, 0, 1, 0, 3, 1, 2},
        {1, 1, 1, 60, 1, 1, 6, 1, 0, 4, 1, 0},
        {4, 4, 0, 5, 1, 1, 0, 1, 1, 0, 1, 20},
        {0, 0, 0, 1, 1, 1, 0, 1, 1, 1, 1, 9},
        {0, 0, 0, 2, 1, 1, 0, 1, 1, 2, 1, 6},
        {0, 0, 0, 3, 1, 1, 0, 1, 1, 3, 1, 2},
        {1, 1, 1, 60, 1, 1, 6, 1, 1, 4, 1, 0},
        {0, 0, 0, 5, 1, 1, 0, 1, 2, 0, 1, 20},
        {1, 1, 0, 1, 1, 1, 0, 1, 2, 1, 1, 9},
        {0, 0, 0, 2, 1, 1, 0, 1, 2, 2, 1, 6},
        {0, 0, 0, 3, 1, 1, 0, 1, 2, 3, 1, 2},
        {0, 0, 1, 60, 1, 1, 6, 1, 2, 4, 1, 0},
        {0, 0, 0, 5, 1, 1, 0, 1, 3, 0, 1, 20},
        {0, 0, 0, 1, 1, 1, 0, 1, 3, 1, 1, 9},
        {2, 2, 0, 2, 1, 1, 0, 1, 3, 2, 1, 6},
        {2, 2, 0, 3, 1, 1, 0, 1, 3, 3, 1, 2},
        {2, 2, 1, 60, 1, 1, 6, 1, 3, 4, 1, 0},
        {0, 0, 0, 5, 1, 1, 0, 1, 4, 0, 1, 20},
        {0, 0, 0, 1, 1, 1, 0, 1, 4, 1, 1, 9},
        {0, 0, 0, 2, 1, 1, 0, 1, 4, 2, 1, 6},
        {0, 0, 0, 3, 1, 1, 0, 1, 4, 3, 1, 2},
        {0, 0, 1, 60, 1, 1, 6, 1, 4, 4, 1, 0},
        {0, 0, 0, 12, 1, 1, 0, 2, 0, 0, 1, 21},
        {1, 1, 0, 1, 1, 1, 0, 2, 0, 1, 1, 10},
        {2, 2, 0, 12, 1, 1, 0, 2, 1, 0, 1, 21},
        {1, 1, 0, 1, 1, 1, 0, 2, 1, 1, 1, 10},
        {3, 3, 0, 12, 1, 1, 0, 2, 2, 0, 1, 21},
        {1, 1, 0, 1, 1, 1, 0, 2, 2, 1, 1, 10},
        {4, 4, 0, 12, 1, 1, 0, 2, 3, 0, 1, 21},
        {1, 1, 0, 1, 1, 1, 0, 2, 3, 1, 1, 10},
        {5, 5, 0, 12, 1, 1, 0, 2, 4, 0, 1, 21},
        {1, 1, 0, 1, 1, 1, 0, 2, 4, 1, 1, 10},
        {6, 6, 0, 12, 1, 1, 0, 2, 5, 0, 1, 21},
        {1, 1, 0, 1, 1, 1, 0, 2, 5, 1, 1, 10},
        {10, 10, 10, 60, 1, 1, 6, 3, 0, 0, 7, 0},
        {10, 10, 0, 120, 1, 1, 6, 3, 0, 1, 7, 0},
        {30, 30, 10, 120, 1, 1, 6, 3, 0, 2, 7, 0},
        {30, 30, 5, 1800, 1, 1, 6, 3, 0, 3, 7, 0},
        {30, 30, 1, 1800, 1, 1, 6, 3, 0, 4, 7, 0},
        {5, 5, 5, 1800, 1, 1, 6, 3, 0, 5, 7, 0},
        {10, 10, 10, 1800, 1, 1, 6, 3, 0, 6, 7, 0},
        {1, 1, 0, 3, 1, 1, 0, 4, 0, 0, 7, 22},
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 1, 7, 19},
        {100, 100, 0, 8000, 1, 1, 18, 4, 1, 0, 3, 0},
        {150, 150, 10, 6000, 5, 10, 34, 4, 2, 0, 7, 0},
        {0, 0, 0, 3, 1, 1, 0, 4, 2, 1, 7, 34},
        {110, 110, 50, 150, 1, 1, 1, 4, 2, 2, 7, 0},
        {30, 30, 1, 600, 1, 1, 6, 4, 2, 3, 7, 0},
        {0, 0, 0, 3, 1, 1, 0, 4, 2, 4, 7, 34},
        {10, 10, 5, 200, 1, 1, 1, 4, 2, 5, 7, 0},
        {10, 10, 1, 600, 1, 1, 6, 4, 2, 6, 7, 0},
        {1, 1, 0, 2, 1, 1, 0, 5, 0, 0, 7, 15},
        {121, 121, 1, 300, 1, 1, 0, 5, 0, 1, 7, 0},
        {274, 274, 0, 1000, 1, 1, 8, 5, 0, 2, 7, 0},
        {1, 1, 0, 2, 1, 1, 0, 5, 0, 3, 7, 6},
        {1400, 1400, 0, 3600, 1, 1, 9, 5, 0, 4, 7, 0},
        {3, 3, 1, 60, 1, 1, 6, 5, 0, 5, 7, 0},
        {2, 2, 0, 2, 1, 1, 0, 5, 0, 6, 8, 6},
        {1600, 1600, 1000, 4000, 1, 1, 9, 5, 0, 7, 7, 0},
        {3, 3, 1, 20, 1, 1, 6, 5, 0, 8, 7, 0},
        {4, 4, 1, 10, 1, 1, 16, 6, 0, 0, 7, 0},
        {0, 0, 0, 1, 1, 1, 0, 6, 0, 1, 7, 14},
        {0, 0, 0, 1, 1, 1, 0, 6, 0, 2, 7, 18},
        {0, 0, 0, 2, 1, 1, 0, 6, 0, 3, 7, 23},
        {50, 50, 50, 5000, 1, 1, 0, 6, 0, 4, 7, 0},
        {0, 0, 0, 4, 1, 1, 1, 6, 0, 5, 7, 0},
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 6, 1, 1},
        {20, 3, 1, 50, 1, 1, 14, 6, 0, 7, 7, 0},
        {20, 3, 1, 50, 1, 1, 14, 6, 0, 8, 7, 0},
        {1500, 1500, 500, 4000, 1, 1, 9, 6, 0, 9, 7, 0},
        {1050, 1050, 600, 3000, 1, 1, 9, 6, 1, 0, 7, 0},
        {100, 100, 0, 300, 1, 1, 2, 6, 1, 1, 7, 0},
        {5, 5, 0, 100, 1, 1, 1, 6, 1, 2, 7, 0},
        {7, 7, 0, 100, 1, 1, 1, 6, 1, 3, 7, 0},
        {25, 25, 10, 300, 1, 1, 6, 6, 1, 4, 7, 0},
        {25, 25, 10, 300, 1, 1, 6, 6, 1, 5, 7, 0},
        {100, 100, 0, 300, 1, 1, 2, 6, 1, 6, 7, 0},
        {25, 25, 10, 300, 1, 1, 6, 6, 1, 7, 7, 0},
        {1000, 1000, 400, 4000, 1, 1, 9, 6, 1, 8, 7, 0},
        {10, 0, 0, 130, 1, 1, 1, 6, 1, 9, 7, 0},
        {1050, 1100, 400, 4000, 1, 1, 9, 6, 1, 10, 7, 0},
        {15, 10, 0, 130, 1, 1, 1, 6, 1, 11, 7, 0},
        {1100, 1150, 400, 4000, 1, 1, 9, 6, 1, 12, 7, 0},
        {20, 20, 0, 130, 1, 1, 1, 6, 1, 13, 7, 0},
        {1150, 1200, 400, 4000, 1, 1, 9, 6, 1, 14, 7, 0},
        {30, 30, 0, 130, 1, 1, 1, 6, 1, 15, 7, 0},
        {1200, 1250, 400, 4000, 1, 1, 9, 6, 1, 16, 7, 0},
        {40, 40, 0, 130, 1, 1, 1, 6, 1, 17, 7, 0},
        {1250, 1300, 400, 4000, 1, 1, 9, 6, 1, 18, 7, 0},
        {50, 50, 0, 130, 1, 1, 1, 6, 1, 19, 7, 0},
        {1300, 1350, 400, 4000, 1, 1, 9, 6, 1, 20, 7, 0},
        {60, 60, 0, 130, 1, 1, 1, 6, 1, 21, 7, 0},
        {1350, 1400, 400, 4000, 1, 1, 9, 6, 1, 22, 7, 0},
        {70, 70, 0, 130, 1, 1, 1, 6, 1, 23, 7, 0},
        {1400, 1450, 400, 4000, 1, 1, 9, 6, 1, 24, 7, 0},
        {80, 80, 0, 130, 1, 1, 1, 6, 1, 25, 7, 0},
        {1450, 1475, 400, 4000, 1, 1, 9, 6, 1, 26, 7, 0},
        {90, 90, 0, 130, 1, 1, 1, 6, 1, 27, 7, 0},
        {1500, 1500, 400, 4000, 1, 1, 9, 6, 1, 28, 7, 0},
        {100, 100, 0, 130, 1, 1, 1, 6, 1, 29, 7, 0},
        {150, 150, 0, 1000, 1, 1, 0, 6, 2, 0, 7, 0},
        {100, 100, 0, 2000, 1, 1, 0, 6, 2, 1, 7, 0},
        {200, 0, 0, 1000, 1, 1, 0, 6, 2, 2, 7, 0},
        {100, 30, 0, 1000, 1, 1, 0, 6, 2, 3, 7, 0},
        {40, 40, 0, 1000, 1, 10, 17, 6, 2, 4, 7, 0},
        {300, 300, 0, 1000, 1, 1, 0, 6, 2, 5, 7, 0},
        {300, 300, 0, 1000, 1, 1, 0, 6, 2, 6, 7, 0},
        {2, 2, 0, 180, 1, 1, 6, 6, 3, 0, 7, 0},
        {1100, 1100, 500, 1800, 1, 1, 9, 6, 3, 1, 7, 0},
        {100, 100, 20, 2800, 1, 1, 9, 6, 3, 2, 7, 0},
        {3, 3, 1, 180, 1, 1, 6, 6, 3, 3, 7, 0},
        {3, 3, 1, 180, 1, 1, 6, 6, 3, 4, 7, 0},
        {35, 35, 0, 255, 1, 1, 1, 7, 0, 0, 7, 0},
        {65, 65, 0, 255, 1, 1, 1, 7, 0, 1, 7, 0},
        {66, 66, 0, 255, 1, 1, 1, 7, 0, 2, 7, 0},
        {67, 67, 0, 255, 1, 1, 1, 7, 0, 3, 7, 0},
        {68, 68, 0, 255, 1, 1, 1, 7, 0, 4, 7, 0},
        {69, 69, 0, 255, 1, 1, 1, 7, 0, 5, 7, 0},
        {70, 70, 0, 255, 1, 1, 1, 7, 0, 6, 7, 0},
        {48, 48, 0, 255, 1, 1, 1, 7, 0, 7, 7, 0},
        {49, 49, 0, 255, 1, 1, 1, 7, 0, 8, 7, 0},
        {50, 50, 0, 255, 1, 1, 1, 7, 0, 9, 7, 0},
        {51, 51, 0, 255, 1, 1, 1, 7, 0, 10, 7, 0},
        {35, 35, 0, 255, 1, 1, 1, 7, 0, 11, 7, 0}}
    
    ' Store each letter that precedes each parameter to form the ID of the parameter
    Dim temp_string_engine As String = "ABCDEFGHIJ12"


    ''' <summary>
    ''' Labels are reached by position, with "No Alarm" at index 0, so inserting an entry shifts
    ''' every later label to a new index. SetProductFunctionNames records this field's name as text
    ''' in ProductProperties.EventLogArrayName, so renaming the field leaves that text unchanged.
    ''' </summary>
    Public EventLogArray_EG1299_R2() As String = {"No Alarm", "Over Speed", "Under Speed",
                            "Emergency Stop", "Auxiliary Input A", "Auxiliary Input B", "Auxiliary Input C",
                            "Auxiliary Input D", "Auxiliary Input E", "No Speed Signal",
                            "Engine Start", "Engine Stop", "Switched to Fixed Mode",
                            "Switched to Variable Mode", "Configuration Modified", "Actuator Failure",
                            "Over Load", "Unbalanced Load"}

    ''' <summary>
    ''' Index 0 is "Disable", and indexes 1 to 5 are Digital Input A to E, so an input letter sits
    ''' one position past its alphabetical offset.
    ''' </summary>
    Public DigitalOutputSources_EG1299_R2() As String = {"Disable", "Digital Input A", "Digital Input B", "Digital Input C", "Digital Input D", "Digital Input E",
                                     "Emergency Stop", "Over Speed", "Under Speed", "Engine Running", "Speed Sensor Loss",
                                     "Actuator Failure", "Common Alarm", "Common Warning", "Common Shutdown"}

    ''' <summary>
    ''' Declared without a return type, so the function's result comes back as Object. It has to run
    ''' before anything reads the names stored in frmMain.ProductProperties, because this is where
    ''' those names are filled in.
    ''' </summary>
    Private Function SetProductFunctionNames()
        'Get product ID
        Dim temp As String = frmMain.Product_ID

        ' The status strip text must match one of the three literals exactly. If none matches,
        ' FileName and DeviceName keep whatever values they already had, yet every assignment
        ' after End If still runs.
        If (frmMain.tsslVersion.Text = "EG1299 (R2.0)") Then
            ' These values will be used to identify and load the correct configuration file
            frmMain.ProductProperties.FileName = "ParameterSet_EG1299_R2"
            ' DeviceName is set to the same text that was matched, so the label and the stored
            ' device name stay identical.
            frmMain.ProductProperties.DeviceName = "EG1299 (R2.0)"
        ElseIf (frmMain.tsslVersion.Text = "EG1291 (R1.0)") Then
            ' These values will be used to identify and load the correct configuration file
            frmMain.ProductProperties.FileName = "ParameterSet_EG1291_R1"
            ' EG1291 gets its own parameter file name, but the assignments after End If give it
            ' the same EG1299_R2 routine names as the other releases.
            frmMain.ProductProperties.DeviceName = "EG1291 (R1.0)"
        ElseIf (frmMain.tsslVersion.Text = "EG1298 (R2.0)") Then
            ' These values will be used to identify and load the correct configuration file
            frmMain.ProductProperties.FileName = "ParameterSet_EG1298_R2"
            ' EG1298 likewise differs only in FileName and DeviceName; everything from here on is
            ' shared by all three branches.
            frmMain.ProductProperties.DeviceName = "EG1298 (R2.0)"
        End If

        ' These assignments sit outside the If, so they happen for every version, including one
        ' that matched no branch. The values are plain strings, which the compiler never checks
        ' against real members.
        frmMain.ProductProperties.FinalizeConfiguration = "FinaliseConfiguration_EG1299_R2"
        ' Like the line above, this is stored without trailing parentheses, unlike the
        ' InitializeDatatable and InitializeControlsFromFile values that follow.
        frmMain.ProductProperties.PrepareDatatable = "PrepareDatatable_EG1299_R2"
        ' The trailing "()" is part of the stored text, so any code comparing or using this value
        ' receives it with the parentheses included.
        frmMain.ProductProperties.InitializeDatatable = "InitialiseDataTable_EG1299_R2()"
        frmMain.ProductProperties.InitializeControlsFromFile = "InitialiseControlsFromFile_EG1299_R2()"

        ' XML Names
        frmMain.ProductProperties.FinalizeXMLConfiguration = "FinaliseXmlConfig_EG1299_R2()"
        ' The XML-related names follow the same pattern as the non-XML ones, each stored with "()"
        ' at the end.
        frmMain.ProductProperties.InitializeXMLDatatable = "InitXmlDataTable_EG1299_R2()"
        ' This holds the XML counterpart of InitializeControlsFromFile and is kept as a separate
        ' property, so each of the two can be renamed on its own.
        frmMain.ProductProperties.InitializeControlsFromXMLFile = "InitControlsFromXML_EG1299_R2()"

        ' Event log values
        frmMain.ProductProperties.EventLogArrayName = "EventLogArray_EG1299_R2"

        ' Product Class Name
        frmMain.ProductProperties.ClassName = "M_EG1299__R2"

        ' No path returns anything else, so the caller always gets True, even when the version
        ' text matched no branch.
        Return True
    End Function

End Module
