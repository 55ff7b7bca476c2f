Partial Friend Module M_GC2112__R40
    ''' <summary>
    ''' InitControlsFromXML_GC2112_R40 counts rows from aux_ArrayValue (row 1, the power-on mode, as the
    ''' module's other functions place it), reads the text of column aux_XMLColumn (3) and divides by the
    ''' scale factor in column ParameterArrayRange (5).
    ''' </summary>
    Friend Const aux_ArrayValue As Integer = 1
    Friend Const aux_XMLColumn As Integer = 3
    Friend Const ParameterArrayRange As Integer = 5

    Dim NightModeStartHour As Integer = 0
    Dim NightModeStartMin As Integer = 0
    Dim NightModeStartTime As Integer = 0
    ' Source and event texts of this model: the same list as its sibling revision.
    Friend DigitalInputSources_GC2112_R40() As String = CType(M_GC2111__R5.DigitalInputSources_GC2111_R5.Clone(), String())
    Friend DigitalOutputSources_GC2112_R40() As String = CType(M_GC2111__R5.DigitalOutputSources_GC2111_R5.Clone(), String())
    Friend EventLogArray_GC2112_R40() As String = CType(M_GC2111__R5.EventLogArray_GC2111_R5.Clone(), String())


    ''' <summary>
    ''' Fixed count of auxiliary text entries shared across the tool.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 18

End Module
