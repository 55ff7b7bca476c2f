Imports ATS
Imports System.Reflection

Partial Module M_SGC120_R2
    ''' <summary>
    ''' Fan types of row 137 (1 no fan fail; 2 and 4 read voltage and current pairs, 3 scales the
    ''' voltage by ten, as M_SGC120_R3 tests the same row).
    ''' </summary>
    Friend Enum eAccuFanType
        NoFanFail = 1
        GroupprotectionwithsharedLogic = 2
        TwoAccuBoxesFC_IN = 3
        TwoAccuBoxesFC_IN_OUT = 4
    End Enum

    ' Source and event texts of this model: the same list as its sibling revision.
    Friend DigitalInputSources_SGC120_R2() As String = CType(M_SGC120_R3.DigitalInputSources_SGC120_R3.Clone(), String())
    Friend DigitalOutputSources_SGC120_R2() As String = CType(M_SGC120_R3.DigitalOutputSources_SGC120_R3.Clone(), String())
    Friend EventLogArray_SGC120_R2() As String = CType(M_SGC120_R3.EventLogArray_SGC120_R3.Clone(), String())

    ''' <summary>
    ''' Fixed count of auxiliary text entries; visible only within this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X = 10


End Module 'M_SGC120_R2
