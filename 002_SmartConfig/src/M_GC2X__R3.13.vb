Partial Module M_GC2X__R3

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Friend Const Aux_In_Action As Integer = 157
    Friend Const Aux_In_Activation As Integer = 55
    Friend Const Aux_In_Polarity As Integer = 166
    Friend Const Aux_In_Source As Integer = 12
    Friend Const Aux_Out_Source As Integer = 138
    Friend Const SpeedSetSelection As Integer = 202

End Module
