Partial Module M_GC2X__R3

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Const Aux_In_Action As Integer = 157
    Private Const Aux_In_Activation As Integer = 55
    Private Const Aux_In_Polarity As Integer = 166
    Private Const Aux_In_Source As Integer = 12
    Private Const Aux_Out_Source As Integer = 138
    Private Const SpeedSetSelection As Integer = 202

End Module
