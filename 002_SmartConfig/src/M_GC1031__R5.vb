Partial Module M_GC1031__R5
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend EventLogArray_1031_R5() As String


    '***********************************************
    '******** DO IT ONCE FOR PRODUCT ***************
    '***********************************************

    'Internal Common Constants Initialization-----------------------------------------------------
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10 '10 is the max number defined today

End Module
