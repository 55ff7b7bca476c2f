Partial Module M_GC1141__R1

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Const Source As Integer = 7
    Private Const Action As Integer = 157
    Private Const WeekDay As Integer = 199
    Private Const ACSystem As Integer = 194
    Private Const ActionThreePhase As Integer = 153
    Private Const Activation As Integer = 55
    Private Const AnalogFuelSource As Integer = 71
    Private Const AnalogHwtSource As Integer = 70
    Private Const AnalogLOPResistiveSource As Integer = 72
    Private Const Baudrate As Integer = 184
    Private Const CommMode As Integer = 182
    Private Const GenAction As Integer = 154
    Private Const GenLocation As Integer = 169
    Private Const GovActApp As Integer = 201
    Private Const GovActDir As Integer = 171
    Private Const GovSetSpeedSel As Integer = 202
    Private Const MagSens As Integer = 175
    Private Const MainsAction As Integer = 157
    Private Const MaintActions As Integer = 155
    Private Const OutputsDOPolarity As Integer = 167
    Private Const OutputsDOSource As Integer = 93
    Private Const ParityBit As Integer = 198
    Private Const Polarity As Integer = 166
    Private Const PowerOnMode As Integer = 193
    Private Const ScheduleOccurrence As Integer = 200

End Module
