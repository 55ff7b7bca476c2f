Partial Module M_GC1031__R5
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_1031_R5() As String = {"No Alarm"}


    '***********************************************
    '******** DO IT ONCE FOR PRODUCT ***************
    '***********************************************

    'Internal Common Constants Initialization-----------------------------------------------------
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10 '10 is the max number defined today

End Module
