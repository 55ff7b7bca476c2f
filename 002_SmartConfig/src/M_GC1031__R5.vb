Partial Module M_GC1031__R5

    '***********************************************
    '******** DO IT ONCE FOR PRODUCT ***************
    '***********************************************

    'Internal Common Constants Initialization-----------------------------------------------------
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10 '10 is the max number defined today

End Module
