Partial Module M_GC1141__R1

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Friend Const Source As Integer = 7
    Friend Const Action As Integer = 157
    Friend Const WeekDay As Integer = 199
    Friend Const ACSystem As Integer = 194
    Friend Const ActionThreePhase As Integer = 153
    Friend Const Activation As Integer = 55
    Friend Const AnalogFuelSource As Integer = 71
    Friend Const AnalogHwtSource As Integer = 70
    Friend Const AnalogLOPResistiveSource As Integer = 72
    Friend Const Baudrate As Integer = 184
    Friend Const CommMode As Integer = 182
    Friend Const GenAction As Integer = 154
    Friend Const GenLocation As Integer = 169
    Friend Const GovActApp As Integer = 201
    Friend Const GovActDir As Integer = 171
    Friend Const GovSetSpeedSel As Integer = 202
    Friend Const MagSens As Integer = 175
    Friend Const MainsAction As Integer = 157
    Friend Const MaintActions As Integer = 155
    Friend Const OutputsDOPolarity As Integer = 167
    Friend Const OutputsDOSource As Integer = 93
    Friend Const ParityBit As Integer = 198
    Friend Const Polarity As Integer = 166
    Friend Const PowerOnMode As Integer = 193
    Friend Const ScheduleOccurrence As Integer = 200

End Module
