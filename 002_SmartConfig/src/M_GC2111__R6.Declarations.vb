Partial Module M_GC2111__R6

#Region "Globle Parameters Array GC2111 R6"



    ''' <summary>
    ''' Dim at module level makes these three Private to this module, so code outside it cannot read
    ''' or set them. Integer fields start at 0 even without the initialiser.
    ''' </summary>
    Dim NightModeStartHour As Integer = 0
    Dim NightModeStartMin As Integer = 0
    Dim NightModeStartTime As Integer = 0


    ''' <summary>
    ''' Each row is one parameter of 12 integers. Visual Basic requires every inner brace to hold
    ''' the same count, so a row with 11 or 13 values fails to compile rather than loading short.
    ''' </summary>
    Public ParameterArray_GC2111_R6(,) As Integer = {
{1, 1, 1, 1, 1, 1, 0, 0, 0, 0, 8, 0}, 'Generator Nominal Voltage
{0, 0, 0, 1, 1, 1, 0, 0, 0, 1, 8, 13}, 'Generator Voltage Ph Ph/Ph N
{0, 0, 0, 1, 1, 1, 0, 0, 0, 2, 8, 1}, 'Generator Nominal Frequency
{0, 0, 0, 1, 1, 1, 0, 0, 0, 3, 8, 1}, 'Generator CT Primary
{50, 50, 0, 100, 1, 1, 1, 0, 1, 0, 8, 0}, 'No of Poles
{0, 0, 0, 1, 1, 1, 0, 0, 1, 1, 8, 1}, 'Gen Configuration
{1, 1, 0, 1, 1, 1, 0, 0, 2, 0, 2, 16}, 'Alarm Acknowledge
{26, 26, 1, 247, 1, 1, 0, 0, 2, 1, 2, 0}, 'Engine Speed
{3, 3, 0, 7, 1, 1, 0, 0, 2, 2, 2, 17}, 'Mains Transition Time
{0, 0, 0, 2, 1, 1, 0, 0, 2, 3, 2, 33}, 'Internal Flag  24Hr
{0, 0, 0, 1, 1, 1, 0, 0, 3, 0, 7, 1}, 'Mains Failure Action
{0, 0, 0, 4, 1, 1, 0, 0, 3, 1, 7, 8}, 'Mains Nominal Voltage
{0, 0, 0, 3, 1, 1, 0, 0, 3, 2, 7, 2}, 'Mains CT Primary
{1, 1, 1, 60, 1, 1, 6, 0, 3, 3, 7, 0}, 'Mains Under Voltage
{0, 0, 0, 4, 1, 1, 0, 0, 3, 4, 7, 8}, 'Mains Over Voltage
{0, 0, 0, 3, 1, 1, 0, 0, 3, 5, 7, 2}, 'Mains CT Rating
{1, 1, 1, 60, 1, 1, 6, 0, 3, 6, 7, 0}, 'Mains Under Frequency
{0, 0, 0, 4, 1, 1, 0, 0, 3, 7, 7, 8}, 'Mains Over Frequency
{0, 0, 0, 3, 1, 1, 0, 0, 3, 8, 7, 2}, 'Mains CT Rating
{1, 1, 1, 60, 1, 1, 6, 0, 3, 9, 7, 0}, 'Mains Return Voltage
{0, 0, 0, 4, 1, 1, 0, 0, 3, 10, 7, 8}, 'Mains Earth Fault Current
{0, 0, 0, 3, 1, 1, 0, 0, 3, 11, 7, 2}, 'Mains CT Rating
{1, 1, 1, 60, 1, 1, 6, 0, 3, 12, 7, 0}, 'Mains Return Frequency
{1, 1, 0, 1, 1, 1, 0, 0, 4, 0, 2, 11}, 'Enable
{465, 465, 400, 550, 1, 10, 2, 0, 4, 1, 1, 0}, 'Phase Difference
{10, 10, 5, 300, 1, 1, 6, 0, 4, 2, 1, 0}, 'Vector Shift
{270, 270, 1, 720, 1, 1, 23, 0, 4, 3, 1, 0}, 'Reset Safety Time
{0, 0, 0, 1, 1, 1, 0, 0, 5, 0, 2, 11}, 'Enable
{240, 240, 1, 720, 1, 1, 23, 0, 5, 1, 2, 0}, 'Mains ROCOF
{240, 240, 1, 720, 1, 1, 23, 0, 5, 2, 2, 0}, 'Gen ROCOF
{0, 0, 0, 1, 1, 1, 0, 0, 6, 0, 2, 1}, 'Enable
{110, 110, 0, 2359, 1, 100, 23, 0, 6, 1, 2, 0}, 'Start Fail Time
{240, 240, 1, 1440, 1, 1, 23, 0, 6, 2, 2, 0}, 'Start Delay
{2, 2, 0, 20, 1, 1, 0, 1, 0, 0, 8, 20}, 'Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 0, 1, 8, 9}, 'Direction
{3, 3, 0, 4, 1, 1, 0, 1, 0, 2, 8, 8}, 'Measurement Type
{2, 2, 0, 3, 1, 1, 0, 1, 0, 3, 8, 2}, 'CT Primary
{10, 10, 1, 180, 1, 1, 6, 1, 0, 4, 8, 0}, 'CT Secondary
{6, 6, 0, 20, 1, 1, 0, 1, 1, 0, 2, 20}, 'Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 1, 1, 2, 9}, 'Direction
{3, 3, 0, 4, 1, 1, 0, 1, 1, 2, 2, 8}, 'Measurement Type
{1, 1, 0, 3, 1, 1, 0, 1, 1, 3, 2, 2}, 'CT Primary
{1, 1, 1, 180, 1, 1, 6, 1, 1, 4, 2, 0}, 'CT Secondary
{5, 5, 0, 20, 1, 1, 0, 1, 2, 0, 8, 20}, 'Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 2, 1, 8, 9}, 'Direction
{3, 3, 0, 4, 1, 1, 0, 1, 2, 2, 8, 8}, 'Measurement Type
{2, 2, 0, 3, 1, 1, 0, 1, 2, 3, 8, 2}, 'CT Primary
{10, 10, 1, 180, 1, 1, 6, 1, 2, 4, 8, 0}, 'CT Secondary
{4, 4, 0, 20, 1, 1, 0, 1, 3, 0, 2, 20}, 'Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 3, 1, 2, 9}, 'Direction
{3, 3, 0, 4, 1, 1, 0, 1, 3, 2, 2, 8}, 'Measurement Type
{2, 2, 0, 3, 1, 1, 0, 1, 3, 3, 2, 2}, 'CT Primary
{10, 10, 1, 180, 1, 1, 6, 1, 3, 4, 2, 0}, 'CT Secondary
{3, 3, 0, 20, 1, 1, 0, 1, 4, 0, 2, 20}, 'Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 4, 1, 2, 9}, 'Direction
{3, 3, 0, 4, 1, 1, 0, 1, 4, 2, 2, 8}, 'Measurement Type
{2, 2, 0, 3, 1, 1, 0, 1, 4, 3, 2, 2}, 'CT Primary
{10, 10, 1, 180, 1, 1, 6, 1, 4, 4, 2, 0}, 'CT Secondary
{1, 1, 0, 20, 1, 1, 0, 1, 5, 0, 8, 20}, 'Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 5, 1, 8, 9}, 'Direction
{4, 4, 0, 4, 1, 1, 0, 1, 5, 2, 8, 8}, 'Measurement Type
{2, 2, 0, 3, 1, 1, 0, 1, 5, 3, 8, 2}, 'CT Primary
{10, 10, 1, 180, 1, 1, 6, 1, 5, 4, 8, 0}, 'CT Secondary
{1, 1, 0, 20, 1, 1, 0, 1, 6, 0, 2, 20}, 'Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 6, 1, 2, 9}, 'Direction
{3, 3, 0, 4, 1, 1, 0, 1, 6, 2, 2, 8}, 'Measurement Type
{2, 2, 0, 3, 1, 1, 0, 1, 6, 3, 2, 2}, 'CT Primary
{10, 10, 1, 180, 1, 1, 6, 1, 6, 4, 2, 0}, 'CT Secondary
{1, 1, 0, 20, 1, 1, 0, 1, 7, 0, 2, 20}, 'Coupling
{1, 1, 0, 1, 1, 1, 0, 1, 7, 1, 2, 9}, 'Direction
{4, 4, 0, 4, 1, 1, 0, 1, 7, 2, 2, 8}, 'Measurement Type
{3, 3, 0, 3, 1, 1, 0, 1, 7, 3, 2, 2}, 'CT Primary
{1, 1, 1, 180, 1, 1, 6, 1, 7, 4, 2, 0}, 'CT Secondary
{17, 17, 0, 20, 1, 1, 0, 1, 8, 0, 2, 20}, 'Coupling
{1, 1, 0, 1, 1, 1, 0, 1, 8, 1, 2, 9}, 'Direction
{4, 4, 0, 4, 1, 1, 0, 1, 8, 2, 2, 8}, 'Measurement Type
{3, 3, 0, 3, 1, 1, 0, 1, 8, 3, 2, 2}, 'CT Primary
{120, 120, 1, 180, 1, 1, 6, 1, 8, 4, 2, 0}, 'CT Secondary
{2, 2, 0, 3, 1, 1, 0, 1, 9, 0, 8, 24}, 'Generator Engine Group Number
{0, 0, 0, 20, 1, 1, 0, 1, 9, 1, 8, 20}, 'Engine Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 9, 2, 8, 9}, 'Direction
{0, 0, 0, 4, 1, 1, 0, 1, 9, 3, 8, 8}, 'Measurement Type
{0, 0, 0, 3, 1, 1, 0, 1, 9, 4, 8, 2}, 'CT Primary
{1, 1, 1, 180, 1, 1, 6, 1, 9, 5, 8, 0}, 'CT Secondary
{0, 0, 0, 1, 1, 1, 0, 1, 9, 6, 2, 1}, 'Set No
{20, 20, 0, 98, 1, 10, 4, 1, 9, 7, 8, 0}, 'Start Value
{0, 0, 0, 1, 1, 1, 0, 1, 9, 8, 8, 1}, 'Type
{30, 30, 2, 100, 1, 10, 4, 1, 9, 9, 8, 0}, 'Stop Value
{1, 1, 0, 2, 1, 1, 0, 1, 9, 10, 8, 6}, 'Latch Type
{10, 10, 0, 1000, 1, 1, 7, 1, 9, 11, 8, 0}, 'Start Value
{0, 0, 0, 100, 1, 10, 4, 1, 9, 12, 8, 0}, 'Stop Value
{30, 30, 0, 1000, 1, 1, 7, 1, 9, 13, 8, 0}, 'Start Value
{10, 10, 0, 100, 1, 10, 4, 1, 9, 14, 8, 0}, 'Stop Value
{48, 48, 0, 1000, 1, 1, 7, 1, 9, 15, 8, 0}, 'Start Value
{20, 20, 0, 100, 1, 10, 4, 1, 9, 16, 8, 0}, 'Stop Value
{64, 64, 0, 1000, 1, 1, 7, 1, 9, 17, 8, 0}, 'Start Value
{30, 30, 0, 100, 1, 10, 4, 1, 9, 18, 8, 0}, 'Stop Value
{80, 80, 0, 1000, 1, 1, 7, 1, 9, 19, 8, 0}, 'Start Value
{40, 40, 0, 100, 1, 10, 4, 1, 9, 20, 8, 0}, 'Stop Value
{97, 97, 0, 1000, 1, 1, 7, 1, 9, 21, 8, 0}, 'Start Value
{50, 50, 0, 100, 1, 10, 4, 1, 9, 22, 8, 0}, 'Stop Value
{97, 97, 0, 1000, 1, 1, 7, 1, 9, 23, 8, 0}, 'Start Value
{50, 50, 0, 100, 1, 10, 4, 1, 9, 24, 8, 0}, 'Stop Value
{97, 97, 0, 1000, 1, 1, 7, 1, 9, 25, 8, 0}, 'Start Value
{50, 50, 0, 100, 1, 10, 4, 1, 9, 26, 8, 0}, 'Stop Value
{97, 97, 0, 1000, 1, 1, 7, 1, 9, 27, 8, 0}, 'Start Value
{50, 50, 0, 100, 1, 10, 4, 1, 9, 28, 8, 0}, 'Stop Value
{97, 97, 0, 1000, 1, 1, 7, 1, 9, 29, 8, 0}, 'Start Value
{50, 50, 0, 100, 1, 10, 4, 1, 9, 30, 8, 0}, 'Stop Value
{2, 2, 0, 2, 1, 1, 0, 1, 10, 0, 8, 5}, 'Generator Engine Group Number
{0, 0, 0, 20, 1, 1, 0, 1, 10, 1, 8, 20}, 'Engine Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 10, 2, 8, 9}, 'Direction
{0, 0, 0, 4, 1, 1, 0, 1, 10, 3, 8, 8}, 'Measurement Type
{0, 0, 0, 3, 1, 1, 0, 1, 10, 4, 8, 2}, 'CT Primary
{1, 1, 1, 180, 1, 1, 6, 1, 10, 5, 8, 0}, 'CT Secondary
{0, 0, 0, 1, 1, 1, 0, 1, 10, 6, 8, 1}, 'Enable
{10, 10, 0, 78, 1, 1, 1, 1, 10, 7, 8, 0}, 'Start value
{0, 0, 0, 1, 1, 1, 0, 1, 10, 8, 8, 1}, 'Type
{12, 12, 2, 80, 1, 1, 1, 1, 10, 9, 8, 0}, 'Stop value
{250, 250, 2, 1000, 1, 1, 10, 1, 10, 10, 8, 0}, 'Power SD Start
{0, 0, 0, 1, 1, 1, 0, 1, 10, 11, 8, 1}, 'Enable
{50, 50, 1, 100, 1, 1, 13, 1, 10, 12, 8, 0}, 'Multi Set Start
{22, 22, 0, 1000, 1, 10, 22, 1, 10, 13, 8, 0}, 'Mains Power Start
{1, 1, 0, 1, 1, 1, 0, 1, 10, 14, 8, 1}, 'Enable
{10, 10, 0, 1000, 1, 1, 7, 1, 10, 15, 8, 0}, 'Start Value
{0, 0, 0, 100, 1, 1, 1, 1, 10, 16, 8, 0}, 'Stop Value
{27, 27, 0, 1000, 1, 1, 7, 1, 10, 17, 8, 0}, 'Start Value
{10, 10, 0, 100, 1, 1, 1, 1, 10, 18, 8, 0}, 'Stop Value
{44, 44, 0, 1000, 1, 1, 7, 1, 10, 19, 8, 0}, 'Start Value
{20, 20, 0, 100, 1, 1, 1, 1, 10, 20, 8, 0}, 'Stop Value
{61, 61, 0, 1000, 1, 1, 7, 1, 10, 21, 8, 0}, 'Start Value
{30, 30, 0, 100, 1, 1, 1, 1, 10, 22, 8, 0}, 'Stop Value
{78, 78, 0, 1000, 1, 1, 7, 1, 10, 23, 8, 0}, 'Start Value
{40, 40, 0, 100, 1, 1, 1, 1, 10, 24, 8, 0}, 'Stop Value
{95, 95, 0, 1000, 1, 1, 7, 1, 10, 25, 8, 0}, 'Start Value
{50, 50, 0, 100, 1, 1, 1, 1, 10, 26, 8, 0}, 'Stop Value
{112, 112, 0, 1000, 1, 1, 7, 1, 10, 27, 8, 0}, 'Start Value
{60, 60, 0, 100, 1, 1, 1, 1, 10, 28, 8, 0}, 'Stop Value
{129, 129, 0, 1000, 1, 1, 7, 1, 10, 29, 8, 0}, 'Start Value
{70, 70, 0, 100, 1, 1, 1, 1, 10, 30, 8, 0}, 'Stop Value
{146, 146, 0, 1000, 1, 1, 7, 1, 10, 31, 8, 0}, 'Start Value
{80, 80, 0, 100, 1, 1, 1, 1, 10, 32, 8, 0}, 'Stop Value
{180, 180, 0, 1000, 1, 1, 7, 1, 10, 33, 8, 0}, 'Start Value
{100, 100, 0, 100, 1, 1, 1, 1, 10, 34, 8, 0}, 'Stop Value
{2, 2, 0, 3, 1, 1, 0, 1, 11, 0, 8, 4}, 'Generator Engine Group Number
{0, 0, 0, 20, 1, 1, 0, 1, 11, 1, 8, 20}, 'Engine Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 11, 2, 8, 9}, 'Direction
{0, 0, 0, 4, 1, 1, 0, 1, 11, 3, 8, 8}, 'Measurement Type
{1, 1, 0, 3, 1, 1, 0, 1, 11, 4, 8, 2}, 'CT Primary
{1, 1, 1, 180, 1, 1, 6, 1, 11, 5, 8, 0}, 'CT Secondary
{0, 0, 0, 2, 1, 1, 0, 1, 11, 6, 8, 6}, 'Status Timer
{110, 110, 25, 300, 1, 1, 5, 1, 11, 7, 8, 0}, 'Nominal Frequency
{0, 0, 0, 1, 1, 1, 0, 1, 11, 8, 8, 1}, 'Type
{46, 46, 0, 5000, 1, 1, 7, 1, 11, 9, 8, 0}, 'Start Value
{388, 388, 268, 573, 1, 1, 5, 1, 11, 10, 8, 0}, 'Stop Value
{53, 53, 0, 5000, 1, 1, 7, 1, 11, 11, 8, 0}, 'Start Value
{383, 383, 268, 573, 1, 1, 5, 1, 11, 12, 8, 0}, 'Stop Value
{60, 60, 0, 5000, 1, 1, 7, 1, 11, 13, 8, 0}, 'Start Value
{378, 378, 268, 573, 1, 1, 5, 1, 11, 14, 8, 0}, 'Stop Value
{70, 70, 0, 5000, 1, 1, 7, 1, 11, 15, 8, 0}, 'Start Value
{373, 373, 268, 573, 1, 1, 5, 1, 11, 16, 8, 0}, 'Stop Value
{80, 80, 0, 5000, 1, 1, 7, 1, 11, 17, 8, 0}, 'Start Value
{368, 368, 268, 573, 1, 1, 5, 1, 11, 18, 8, 0}, 'Stop Value
{93, 93, 0, 5000, 1, 1, 7, 1, 11, 19, 8, 0}, 'Start Value
{363, 363, 268, 573, 1, 1, 5, 1, 11, 20, 8, 0}, 'Stop Value
{120, 120, 0, 5000, 1, 1, 7, 1, 11, 21, 8, 0}, 'Start Value
{358, 358, 268, 573, 1, 1, 5, 1, 11, 22, 8, 0}, 'Stop Value
{222, 222, 0, 5000, 1, 1, 7, 1, 11, 23, 8, 0}, 'Start Value
{338, 338, 268, 573, 1, 1, 5, 1, 11, 24, 8, 0}, 'Stop Value
{458, 458, 0, 5000, 1, 1, 7, 1, 11, 25, 8, 0}, 'Start Value
{318, 318, 268, 573, 1, 1, 5, 1, 11, 26, 8, 0}, 'Stop Value
{458, 458, 0, 5000, 1, 1, 7, 1, 11, 27, 8, 0}, 'Start Value
{318, 318, 268, 573, 1, 1, 5, 1, 11, 28, 8, 0}, 'Stop Value
{1, 1, 0, 2, 1, 1, 0, 1, 12, 0, 8, 27}, 'Generator Engine Group Number
{16, 16, 0, 20, 1, 1, 0, 1, 12, 1, 8, 20}, 'Engine Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 12, 2, 8, 9}, 'Direction
{0, 0, 0, 4, 1, 1, 0, 1, 12, 3, 8, 8}, 'Measurement Type
{0, 0, 0, 3, 1, 1, 0, 1, 12, 4, 8, 2}, 'CT Primary
{1, 1, 1, 180, 1, 1, 6, 1, 12, 5, 8, 0}, 'CT Secondary
{50, 50, 20, 60, 1, 1, 5, 1, 12, 6, 2, 0}, 'Gen Over Volt Shutdown
{30, 30, 18, 55, 1, 1, 5, 1, 12, 7, 2, 0}, 'Gen Under Volt Shutdown
{10, 10, 5, 300, 1, 1, 6, 1, 12, 8, 2, 0}, 'Gen Over Volt Shutdown
{10, 10, 1, 720, 1, 1, 23, 1, 12, 9, 2, 0}, 'Gen Under Volt Shutdown
{1, 1, 0, 1, 1, 1, 0, 1, 12, 10, 2, 1}, 'Enable
{35, 35, 0, 1000, 1, 1, 7, 1, 12, 11, 2, 0}, 'Start value
{318, 318, 268, 573, 1, 1, 5, 1, 12, 12, 2, 0}, 'Stop value
{50, 50, 0, 1000, 1, 1, 7, 1, 12, 13, 2, 0}, 'Start value
{318, 318, 268, 573, 1, 1, 5, 1, 12, 14, 2, 0}, 'Stop value
{70, 70, 0, 1000, 1, 1, 7, 1, 12, 15, 2, 0}, 'Start value
{318, 318, 268, 573, 1, 1, 5, 1, 12, 16, 2, 0}, 'Stop value
{90, 90, 0, 1000, 1, 1, 7, 1, 12, 17, 2, 0}, 'Start value
{318, 318, 268, 573, 1, 1, 5, 1, 12, 18, 2, 0}, 'Stop value
{100, 100, 0, 1000, 1, 1, 7, 1, 12, 19, 2, 0}, 'Start value
{318, 318, 268, 573, 1, 1, 5, 1, 12, 20, 2, 0}, 'Stop value
{200, 200, 0, 1000, 1, 1, 7, 1, 12, 21, 2, 0}, 'Start value
{318, 318, 268, 573, 1, 1, 5, 1, 12, 22, 2, 0}, 'Stop value
{500, 500, 0, 1000, 1, 1, 7, 1, 12, 23, 2, 0}, 'Start value
{318, 318, 268, 573, 1, 1, 5, 1, 12, 24, 2, 0}, 'Stop value
{800, 800, 0, 1000, 1, 1, 7, 1, 12, 25, 2, 0}, 'Start value
{318, 318, 268, 573, 1, 1, 5, 1, 12, 26, 2, 0}, 'Stop value
{1000, 1000, 0, 1000, 1, 1, 7, 1, 12, 27, 2, 0}, 'Start value
{318, 318, 268, 573, 1, 1, 5, 1, 12, 28, 2, 0}, 'Stop value
{1000, 1000, 0, 1000, 1, 1, 7, 1, 12, 29, 2, 0}, 'Start value
{318, 318, 268, 573, 1, 1, 5, 1, 12, 30, 2, 0}, 'Stop value
{1, 1, 0, 2, 1, 1, 0, 1, 13, 0, 8, 28}, 'Generator Engine Group Number
{15, 15, 0, 20, 1, 1, 0, 1, 13, 1, 8, 20}, 'Engine Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 13, 2, 8, 9}, 'Direction
{0, 0, 0, 4, 1, 1, 0, 1, 13, 3, 8, 8}, 'Measurement Type
{0, 0, 0, 3, 1, 1, 0, 1, 13, 4, 8, 2}, 'CT Primary
{1, 1, 1, 180, 1, 1, 6, 1, 13, 5, 8, 0}, 'CT Secondary
{0, 0, 0, 3, 1, 1, 0, 1, 13, 6, 8, 8}, 'Alarm Type
{100, 100, 0, 10000, 1, 10, 0, 1, 13, 7, 8, 0}, 'Start Value
{1, 1, 0, 1, 1, 1, 5, 1, 13, 8, 8, 32}, 'Action Type
{0, 0, 0, 1, 1, 1, 0, 1, 13, 9, 8, 1}, 'Enable
{35, 35, 0, 1000, 1, 1, 7, 1, 13, 10, 8, 0}, 'Start value
{10, 10, 0, 10000, 1, 10, 0, 1, 13, 11, 8, 0}, 'Stop Value
{50, 50, 0, 1000, 1, 1, 7, 1, 13, 12, 8, 0}, 'Start value
{20, 20, 0, 10000, 1, 10, 0, 1, 13, 13, 8, 0}, 'Stop Value
{70, 70, 0, 1000, 1, 1, 7, 1, 13, 14, 8, 0}, 'Start value
{40, 40, 0, 10000, 1, 10, 0, 1, 13, 15, 8, 0}, 'Stop Value
{90, 90, 0, 1000, 1, 1, 7, 1, 13, 16, 8, 0}, 'Start value
{50, 50, 0, 10000, 1, 10, 0, 1, 13, 17, 8, 0}, 'Stop Value
{100, 100, 0, 1000, 1, 1, 7, 1, 13, 18, 8, 0}, 'Start value
{60, 60, 0, 10000, 1, 10, 0, 1, 13, 19, 8, 0}, 'Stop Value
{200, 200, 0, 1000, 1, 1, 7, 1, 13, 20, 8, 0}, 'Start value
{70, 70, 0, 10000, 1, 10, 0, 1, 13, 21, 8, 0}, 'Stop Value
{300, 300, 0, 1000, 1, 1, 7, 1, 13, 22, 8, 0}, 'Start value
{80, 80, 0, 10000, 1, 10, 0, 1, 13, 23, 8, 0}, 'Stop Value
{400, 400, 0, 1000, 1, 1, 7, 1, 13, 24, 8, 0}, 'Start value
{90, 90, 0, 10000, 1, 10, 0, 1, 13, 25, 8, 0}, 'Stop Value
{500, 500, 0, 1000, 1, 1, 7, 1, 13, 26, 8, 0}, 'Start value
{100, 100, 0, 10000, 1, 10, 0, 1, 13, 27, 8, 0}, 'Stop Value
{600, 600, 0, 1000, 1, 1, 7, 1, 13, 28, 8, 0}, 'Start value
{120, 120, 0, 10000, 1, 10, 0, 1, 13, 29, 8, 0}, 'Stop Value
{1, 1, 0, 3, 1, 1, 0, 1, 14, 0, 2, 31}, 'Generator Engine Group Number
{15, 15, 0, 20, 1, 1, 0, 1, 14, 1, 8, 20}, 'Engine Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 14, 2, 8, 9}, 'Direction
{0, 0, 0, 4, 1, 1, 0, 1, 14, 3, 8, 8}, 'Measurement Type
{0, 0, 0, 3, 1, 1, 0, 1, 14, 4, 8, 2}, 'CT Primary
{1, 1, 1, 180, 1, 1, 6, 1, 14, 5, 8, 0}, 'CT Secondary
{0, 0, 0, 1, 1, 1, 0, 1, 14, 6, 2, 1}, 'Enable
{12, 12, 0, 98, 1, 10, 4, 1, 14, 7, 2, 0}, 'Start value
{0, 0, 0, 1, 1, 1, 0, 1, 14, 8, 2, 1}, 'Enable
{12, 12, 0, 100, 1, 10, 4, 1, 14, 9, 2, 0}, 'Stop value
{0, 0, 0, 2, 1, 1, 0, 1, 14, 10, 2, 6}, 'Latch Type
{400, 400, 400, 2000, 1, 100, 21, 1, 14, 11, 2, 0}, 'Start value
{0, 0, 0, 100, 1, 10, 4, 1, 14, 12, 2, 0}, 'Stop value
{600, 600, 400, 2000, 1, 100, 21, 1, 14, 13, 2, 0}, 'Start value
{10, 10, 0, 100, 1, 10, 4, 1, 14, 14, 2, 0}, 'Stop value
{700, 700, 400, 2000, 1, 100, 21, 1, 14, 15, 2, 0}, 'Start value
{20, 20, 0, 100, 1, 10, 4, 1, 14, 16, 2, 0}, 'Stop value
{900, 900, 400, 2000, 1, 100, 21, 1, 14, 17, 2, 0}, 'Start value
{30, 30, 0, 100, 1, 10, 4, 1, 14, 18, 2, 0}, 'Stop value
{1000, 1000, 400, 2000, 1, 100, 21, 1, 14, 19, 2, 0}, 'Start value
{40, 40, 0, 100, 1, 10, 4, 1, 14, 20, 2, 0}, 'Stop value
{1200, 1200, 400, 2000, 1, 100, 21, 1, 14, 21, 2, 0}, 'Start value
{50, 50, 0, 100, 1, 10, 4, 1, 14, 22, 2, 0}, 'Stop value
{1400, 1400, 400, 2000, 1, 100, 21, 1, 14, 23, 2, 0}, 'Start value
{60, 60, 0, 100, 1, 10, 4, 1, 14, 24, 2, 0}, 'Stop value
{1500, 1500, 400, 2000, 1, 100, 21, 1, 14, 25, 2, 0}, 'Start value
{70, 70, 0, 100, 1, 10, 4, 1, 14, 26, 2, 0}, 'Stop value
{1700, 1700, 400, 2000, 1, 100, 21, 1, 14, 27, 2, 0}, 'Start value
{80, 80, 0, 100, 1, 10, 4, 1, 14, 28, 2, 0}, 'Stop value
{2000, 2000, 400, 2000, 1, 100, 21, 1, 14, 29, 2, 0}, 'Start value
{90, 90, 0, 100, 1, 10, 4, 1, 14, 30, 2, 0}, 'Stop value
{1, 1, 0, 2, 1, 1, 0, 1, 15, 0, 2, 36}, 'Generator Engine Group Number
{15, 15, 0, 20, 1, 1, 0, 1, 15, 1, 8, 20}, 'Engine Coupling
{0, 0, 0, 1, 1, 1, 0, 1, 15, 2, 8, 9}, 'Direction
{0, 0, 0, 4, 1, 1, 0, 1, 15, 3, 8, 8}, 'Measurement Type
{0, 0, 0, 3, 1, 1, 0, 1, 15, 4, 8, 2}, 'CT Primary
{1, 1, 1, 180, 1, 1, 6, 1, 15, 5, 8, 0}, 'CT Secondary
{1, 1, 0, 1, 1, 1, 0, 1, 15, 6, 8, 1}, 'Enable
{10, 10, 0, 78, 1, 1, 1, 1, 15, 7, 8, 0}, 'Start Value
{0, 0, 0, 1, 1, 1, 0, 1, 15, 8, 8, 1}, 'Type
{20, 20, 2, 80, 1, 1, 1, 1, 15, 9, 8, 0}, 'Stop Value
{0, 0, 0, 1, 1, 1, 0, 1, 15, 10, 8, 1}, 'Enable
{10, 10, 1, 100, 1, 1, 13, 1, 15, 11, 8, 0}, 'Multi Set Stop
{50, 50, 0, 1000, 1, 10, 22, 1, 15, 12, 8, 0}, 'Mains Power Stop
{1, 1, 0, 1, 1, 1, 0, 1, 15, 13, 8, 1}, 'Enable
{0, 0, 0, 500, 1, 100, 2, 1, 15, 14, 8, 0}, 'Neutral Cont Open Delay
{500, 500, 0, 500, 1, 100, 2, 1, 15, 15, 8, 0}, 'Neutral Cont Open Duration
{0, 0, 0, 1, 1, 1, 0, 1, 15, 16, 8, 1}, 'Enable
{600, 600, 0, 3000, 1, 1, 24, 1, 15, 17, 8, 0}, 'Start Value
{1000, 1000, 0, 3000, 1, 1, 24, 1, 15, 18, 8, 0}, 'Start Value 
{200, 200, 0, 3000, 1, 1, 24, 1, 15, 19, 8, 0}, 'Normal Stop Value 
{600, 600, 0, 3000, 1, 1, 24, 1, 15, 20, 8, 0}, 'ECU Stop
{150, 150, 0, 3000, 1, 1, 24, 1, 15, 21, 8, 0}, 'Multi Set Action
{52, 52, 0, 66, 1, 1, 0, 2, 0, 0, 8, 21}, 'Measurement Type
{1, 1, 0, 1, 1, 1, 0, 2, 0, 1, 8, 10}, 'Alarm Action
{29, 29, 0, 66, 1, 1, 0, 2, 1, 0, 8, 21}, 'Measurement Type
{1, 1, 0, 1, 1, 1, 0, 2, 1, 1, 8, 10}, 'Alarm Action
{61, 61, 0, 66, 1, 1, 0, 2, 2, 0, 8, 21}, 'Measurement Type
{1, 1, 0, 1, 1, 1, 0, 2, 2, 1, 8, 10}, 'Alarm Action
{9, 9, 0, 66, 1, 1, 0, 2, 3, 0, 8, 21}, 'Measurement Type
{1, 1, 0, 1, 1, 1, 0, 2, 3, 1, 8, 10}, 'Alarm Action
{30, 30, 0, 66, 1, 1, 0, 2, 4, 0, 8, 21}, 'Measurement Type
{1, 1, 0, 1, 1, 1, 0, 2, 4, 1, 8, 10}, 'Alarm Action
{6, 6, 0, 66, 1, 1, 0, 2, 5, 0, 8, 21}, 'Measurement Type
{1, 1, 0, 1, 1, 1, 0, 2, 5, 1, 8, 10}, 'Alarm Action
{7, 7, 0, 66, 1, 1, 0, 2, 6, 0, 8, 21}, 'Measurement Type
{1, 1, 0, 1, 1, 1, 0, 2, 6, 1, 8, 10}, 'Alarm Action
{4, 4, 1, 10, 1, 1, 6, 3, 0, 0, 2, 0}, 'Pre timer
{10, 10, 2, 60, 1, 1, 6, 3, 0, 1, 8, 0}, 'Cooling timer
{3, 3, 1, 10, 1, 1, 6, 3, 0, 2, 8, 0}, 'Start Retry Timer
{5, 5, 1, 10, 1, 1, 6, 3, 0, 3, 8, 0}, 'Start Retry Timer
{10, 10, 10, 60, 1, 1, 6, 3, 1, 0, 8, 0}, 'Run Timer
{5, 5, 1, 30, 1, 1, 6, 3, 1, 1, 2, 0}, 'Stop to start Timer
{5, 5, 1, 30, 1, 1, 6, 3, 1, 2, 8, 0}, 'Start to stop Timer
{30, 30, 10, 60, 1, 1, 6, 3, 1, 3, 2, 0}, 'Electrical trip
{60, 60, 59, 600, 1, 1, 6, 3, 1, 4, 2, 0}, 'Fail to start
{60, 60, 59, 300, 1, 1, 6, 3, 1, 5, 8, 0}, 'Fail to stop
{30, 30, 10, 120, 1, 1, 6, 3, 1, 6, 8, 0}, 'No of crank attempts
{10, 10, 0, 120, 1, 1, 6, 3, 1, 7, 8, 0}, 'No of crank attempts
{5, 5, 1, 60, 1, 1, 6, 3, 1, 8, 8, 0}, 'No of crank attempts
{60, 60, 0, 120, 1, 1, 6, 3, 1, 9, 2, 0}, 'Fuel values stabilise time
{30, 30, 0, 60, 1, 1, 6, 3, 1, 10, 2, 0}, 'After crank timeout
{59, 59, 5, 1800, 1, 1, 6, 3, 1, 11, 8, 0}, 'Maintenance values stabilise time
{60, 60, 1, 300, 1, 1, 6, 3, 1, 12, 8, 0}, 'Start relay timeout
{1, 1, 1, 720, 1, 1, 23, 3, 1, 13, 8, 0}, 'Gen Power RI Time
{1, 1, 0, 1, 1, 1, 0, 4, 0, 0, 8, 11}, 'Terminal Voltage
{1, 1, 0, 3, 1, 1, 0, 4, 0, 1, 8, 22}, 'Frequency Input
{0, 0, 0, 1, 1, 1, 0, 4, 0, 2, 8, 19}, 'Engine Always Idle
{185, 185, 180, 270, 1, 1, 20, 4, 0, 3, 2, 0}, 'Idle Speed
{47, 47, 44, 56, 1, 1, 8, 4, 0, 4, 2, 0}, 'Idle Frequency
{0, 0, 0, 1, 1, 1, 0, 4, 0, 5, 8, 1}, 'Idle Flag
{0, 0, 0, 3, 1, 1, 0, 4, 0, 6, 8, 8}, 'Idle Frequency Source
{0, 0, 0, 1, 1, 1, 0, 4, 0, 7, 8, 1}, 'Type
{0, 0, 0, 1, 1, 1, 0, 4, 0, 8, 8, 1}, 'Type
{1, 1, 0, 1, 1, 1, 0, 4, 1, 0, 8, 1}, 'Engine Info
{184, 184, 180, 225, 1, 1, 20, 4, 1, 1, 2, 0}, 'High Idle Speed
{1, 1, 0, 1, 1, 1, 0, 4, 1, 2, 8, 1}, 'Enable
{189, 189, 185, 230, 1, 1, 20, 4, 1, 3, 2, 0}, 'High Idle Freq.
{1, 1, 0, 1, 1, 1, 0, 4, 1, 4, 8, 1}, 'Enable
{264, 264, 235, 270, 1, 1, 20, 4, 1, 5, 2, 0}, 'Low Idle Speed
{1, 1, 0, 1, 1, 1, 0, 4, 1, 6, 8, 1}, 'Enable
{260, 260, 230, 265, 1, 1, 20, 4, 1, 7, 2, 0}, 'Low Idle Freq
{1, 1, 0, 1, 1, 1, 0, 4, 2, 0, 8, 1}, 'Standby Input Status
{470, 470, 440, 490, 1, 10, 8, 4, 2, 1, 2, 0}, 'Standby Speed
{1, 1, 0, 1, 1, 1, 0, 4, 2, 2, 8, 1}, 'Enable
{480, 480, 450, 500, 1, 10, 8, 4, 2, 3, 2, 0}, 'Standby Freq
{1, 1, 0, 1, 1, 1, 0, 4, 2, 4, 8, 1}, 'Enable
{530, 530, 520, 560, 1, 10, 8, 4, 2, 5, 2, 0}, 'Af(start)
{1, 1, 0, 1, 1, 1, 0, 4, 2, 6, 8, 1}, 'Enable
{520, 520, 510, 550, 1, 10, 8, 4, 2, 7, 2, 0}, 'Af(Stop)
{100, 100, 0, 8000, 1, 1, 18, 4, 3, 0, 8, 0}, 'Nominal Battery Voltage
{3, 3, 0, 3, 1, 1, 0, 4, 3, 1, 8, 8}, 'CT Primary
{44, 44, 5, 10000, 1, 1, 3, 4, 3, 2, 8, 0}, 'CT Rating
{3, 3, 1, 600, 1, 1, 6, 4, 3, 3, 8, 0}, 'Special Input Delay
{1000, 1000, 900, 1100, 100, 1000, 0, 4, 3, 4, 8, 0}, 'Nom Frequency
{1, 1, 0, 1, 1, 1, 0, 4, 3, 5, 8, 29}, 'Auto Backup Baud Rate
{0, 0, 0, 1, 1, 1, 0, 4, 4, 0, 8, 1}, 'Type
{0, 0, 0, 8000, 1, 1, 18, 4, 4, 1, 8, 0}, 'Battery Nominal Voltage
{15, 15, 2, 100, 1, 10, 3, 4, 4, 2, 8, 0}, 'Battery Over Voltage
{0, 0, 0, 4, 1, 1, 0, 4, 4, 3, 8, 8}, 'Type
{0, 0, 0, 99, 1, 10, 3, 4, 4, 4, 8, 0}, 'Battery Under Voltage
{0, 0, 0, 4, 1, 1, 0, 4, 4, 5, 8, 8}, 'Type
{5, 5, 1, 180, 1, 1, 6, 4, 4, 6, 8, 0}, 'Battery Volt Transient Time
{8, 8, 0, 800, 1, 1, 11, 4, 5, 0, 8, 0}, 'Engine stop value
{1, 1, 1, 800, 1, 1, 15, 4, 5, 1, 8, 0}, 'To be determined
{3, 3, 0, 3, 1, 1, 0, 4, 5, 1, 8, 8}, 'Type
{111, 111, 100, 150, 1, 1, 1, 4, 5, 2, 8, 0}, 'Engine Stopped Value
{3, 3, 1, 60, 1, 1, 6, 4, 5, 3, 8, 0}, 'Delay Timer
{3, 3, 0, 3, 1, 1, 0, 4, 5, 4, 8, 8}, 'Type
{25, 25, 5, 100, 1, 1, 1, 4, 5, 5, 8, 0}, 'Engine Stopped Value
{10, 10, 1, 600, 1, 1, 6, 4, 5, 6, 8, 0}, 'Delay Timer
{60, 60, 50, 100, 1, 1, 1, 4, 5, 7, 8, 0}, 'Before crank timeout
{1, 1, 0, 1, 1, 1, 0, 5, 0, 0, 2, 1}, 'Rotation Frequency
{1, 1, 0, 1, 1, 1, 0, 5, 0, 1, 2, 19}, 'Rotation Speed
{0, 0, 0, 1, 1, 1, 0, 5, 0, 2, 8, 1}, 'Always report current RPM
{0, 0, 0, 1, 1, 1, 0, 5, 0, 3, 8, 3}, 'Spare
{0, 0, 0, 1, 1, 1, 0, 5, 0, 4, 8, 1}, 'Spare
{1, 1, 0, 1, 1, 1, 0, 5, 1, 0, 8, 11}, 'J1939 Enable
{100, 100, 99, 228, 1, 1, 20, 5, 1, 1, 1, 0}, 'Rated Speed
{130, 130, 124, 230, 1, 1, 20, 5, 1, 2, 1, 0}, 'PreHeat Start
{1, 1, 0, 1, 1, 1, 0, 5, 2, 0, 8, 11}, 'Mains Power Status
{280, 280, 250, 285, 1, 1, 20, 5, 2, 1, 1, 0}, 'Activate
{278, 278, 248, 283, 1, 1, 20, 5, 2, 2, 1, 0}, 'Deactivate
{1, 1, 0, 1, 1, 1, 0, 5, 3, 0, 8, 11}, 'Warm Up
{450, 450, 400, 480, 1, 10, 8, 5, 3, 1, 2, 0}, 'Activate
{460, 460, 410, 490, 1, 10, 8, 5, 3, 2, 2, 0}, 'Deactivate
{1, 1, 0, 1, 1, 1, 0, 5, 4, 0, 8, 11}, 'Engine Output No Load
{540, 540, 520, 600, 1, 10, 8, 5, 4, 1, 2, 0}, 'Activate
{530, 530, 510, 590, 1, 10, 8, 5, 4, 2, 2, 0}, 'Deactivate
{3, 3, 1, 10, 1, 1, 0, 6, 0, 0, 8, 0}, 'Throttle Type
{0, 0, 0, 1, 1, 1, 0, 6, 0, 1, 8, 1}, 'Load OFB
{40, 40, 5, 100, 1, 10, 4, 6, 0, 2, 8, 0}, 'Before Stabilise Time
{0, 0, 0, 1, 1, 1, 0, 6, 0, 3, 8, 1}, 'Governor Control
{0, 0, 0, 1, 1, 1, 0, 6, 0, 4, 8, 1}, 'Down
{0, 0, 0, 1, 1, 1, 0, 6, 0, 5, 8, 1}, 'Up
{1, 1, 0, 30, 1, 10, 6, 6, 0, 6, 8, 0}, 'Download
{20, 20, 10, 25, 1, 1, 8, 6, 0, 7, 8, 0}, 'Up
{600, 600, 150, 800, 1, 1, 9, 6, 0, 8, 8, 0}, 'Start Value
{0, 0, 0, 1, 1, 1, 0, 6, 0, 9, 8, 1}, 'Stabilize Flag
{80, 80, 50, 300, 1, 10, 2, 6, 0, 10, 8, 0}, 'Stabilize Time
{1, 1, 0, 1, 1, 1, 0, 6, 1, 0, 8, 15}, 'Integral Window Flag
{110, 110, 1, 300, 1, 1, 0, 6, 1, 1, 8, 0}, 'Integral Window
{1, 1, 0, 1, 1, 1, 0, 6, 1, 2, 8, 1}, 'Enable
{1380, 1380, 1300, 1500, 1, 1, 9, 6, 1, 3, 8, 0}, 'Maximum Limit
{10, 10, 1, 60, 1, 1, 6, 6, 1, 4, 8, 0}, 'Governor Duration
{1650, 1650, 1500, 1680, 1, 1, 9, 6, 1, 5, 8, 0}, 'Min Limit
{10, 10, 1, 20, 1, 1, 6, 6, 1, 6, 8, 0}, 'Governor Duration
{120, 120, 100, 200, 1, 1, 1, 6, 1, 7, 8, 0}, 'Actuator Pos on IDLE Start
{4, 4, 0, 4, 1, 1, 0, 6, 2, 0, 8, 8}, 'Type
{100, 100, 80, 120, 1, 10, 2, 6, 2, 1, 8, 0}, 'Offset
{60, 60, 5, 1800, 1, 1, 6, 6, 2, 2, 8, 0}, 'Duration
{1, 1, 0, 4, 1, 1, 0, 6, 2, 3, 8, 8}, 'Type
{140, 140, 120, 150, 1, 10, 2, 6, 2, 4, 8, 0}, 'High Idle Offset
{30, 30, 5, 1800, 1, 1, 6, 6, 2, 5, 8, 0}, 'High Idle Duration
{0, 0, 0, 1, 1, 1, 0, 6, 2, 6, 8, 1}, 'Type
{4, 4, 0, 4, 1, 1, 0, 6, 3, 0, 8, 8}, 'Enable
{40, 40, 0, 350, 1, 10, 2, 6, 3, 1, 8, 0}, 'High Idle Speed
{60, 60, 5, 60, 1, 1, 6, 6, 3, 2, 8, 0}, 'High Idle Duration
{0, 0, 0, 1, 1, 1, 0, 6, 3, 3, 8, 1}, 'Type
{3, 3, 1, 900, 1, 1, 6, 6, 4, 0, 2, 0}, 'Start Fuel Ramp
{0, 0, 0, 1, 1, 1, 0, 6, 4, 1, 2, 1}, 'Type
{25, 25, 10, 300, 1, 1, 5, 6, 4, 2, 2, 0}, 'Start Fuel Level
{0, 0, 0, 1, 1, 1, 0, 6, 4, 3, 2, 1}, 'CSS Control
{0, 0, 0, 1, 1, 1, 0, 7, 0, 0, 2, 12}, 'Timer Power Mode
{500, 500, 10, 65000, 10, 1, 12, 7, 0, 1, 2, 0}, 'Timer Power Hours
{1, 1, 1, 31, 1, 1, 0, 7, 1, 0, 2, 0}, 'Timer Power Hours
{1, 1, 1, 12, 1, 1, 0, 7, 1, 1, 2, 0}, 'Timer Power Hours
{2030, 2030, 2015, 2075, 1, 1, 0, 7, 1, 2, 2, 0} 'Timer Power Hours
}

    ''' <summary>
    ''' Position 0 is "Not Used", and the names run from 0 to 21, which is 22 entries.
    ''' </summary>
    Friend DigitalInputSources_GC2111_R6() As String = New String() _
        {"Not Used", "User Configured", "Low Fuel LVL Switch", "Low Lube Oil Press Switch", "High Engine Temp Switch",
         "Low Water LVL Switch", "Emergency Stop", "Remote Start / Stop", "Simulate Start", "Simulate Stop",
         "Simulate Auto", "Close Gen/Open Mains Switch", "Close Mains/Open Gen Switch", "Simulate Mains",
         "V-Belt Broken Switch", "Mains Contactor Latched", "Genset Contactor Latched", "Battery Charger Fail",
         "Smoke Fire", "Mode Select Switch", "Ambient Temp. Switch", "Controller Idle Mode"}

    ''' <summary>
    ''' Position 0 is "Disable", and the names run from 0 to 66, which is 67 entries.
    ''' </summary>
    Friend DigitalOutputSources_GC2111_R6() As String = New String() _
        {"Disable", "Sounder Alarm", "Battery Over Volt", "Battery Under Volt", "Charge Alt Shutdown",
         "Charge Alt Warning", "Close Gen Contactor", "Close Mains Contactor", "Mains Failure", "Common Alarm",
         "Common Electric Trip", "Common Shutdown", "Common Warning", "Cooling Down", "Dig In A", "Dig In B", "Dig In C",
         "Dig In D", "Dig In E", "Dig In F", "Dig In G ", "Dig In H ", "Dig In I ", "Dig In J (LOP Resistive) ",
         "Dig In K (Anlg In Fuel LVL)", "Dig In L (Anlg In Eng Temp)", "Dig In M (Auxiliary Sensor 1)",
         "Dig In N (Auxiliary Sensor 2)", "Dig In O (Auxiliary Sensor 3)", "Dig In P (Auxiliary Sensor 4)",
         "Emergency Stop", "Stop Solenoid", "Fail To Start", "Fail To Stop", "Fuel Relay", "Gen Available",
         "R Phase OV Shutdown", "R Phase UV Shutdown", "Y Phase OV Shutdown", "Y Phase UV Shutdown",
         "B Phase OV Shutdown", "B Phase UV Shutdown", "Gen Over Current ", "High Engine Temp", "Low Fuel LVL",
         "LFL Sensor Notification", "Low LOP", "Mains High Volt", "Mains Low Volt", "Pressure Open Circuit",
         "Open Gen Contactor", "Open Mains Contactor", "Over Freq Shutdown", "Over Speed Shutdown",
         "Gross Over Speed Shutdown", "Start Relay", "Temp Sensor Open Circuit", "Under Freq Shutdown",
         "Under Speed Shutdown", "Maintenance Due", "Stop Mode", "Auto Mode", "Manual Mode", "Reserved", "Preheat Output",
         "ECU Start", "Malfunction Indicator Lamp"}

    ''' <summary>
    ''' Position 0 is "No Alarm". Each later position is the event or fault whose text is shown, so
    ''' inserting a name shifts every message after it.
    ''' </summary>
    Friend EventLogArray_GC2111_R6() As String = New String() _
        {"No Alarm", "Low Oil Pressure", "Low Fuel level", "High Eng Temp", "Low Water Level Switch", "Over Speed",
         "Gross Over Speed", "Under Speed", "R Phase Over Voltage", "R Phase Under Voltage", "Y Phase Over Voltage",
         "Y Phase Under Voltage", "B Phase Over Voltage", "B Phase Under Voltage", "Over Frequency",
         "Under Frequency", "Emergency Stop", "Charge Fail", "Battery Over Voltage", "Battery Under Voltage",
         "Over Current", "Maintenance Due", "Over Load", "Aux_A", "Aux_B", "Aux_C", "Aux_D", "Aux_E", "Aux_F",
         "Aux_G", "Aux_H", "Aux_I", "Aux_J", "Aux_K", "Aux_L", "Aux_M", "Aux_N", "Aux_O", "Aux_P", "Fail To Stop",
         "Fuel Theft", "Unbalanced Load", "No Speed Signal", "Fail To Start", "LOP Sensor - Ckt Open/Gnd",
         "LOP Sensor - Ckt Open", "Eng Temp - Ckt Opn", "DG Phase Reversed", "Mains Phase Reversed", "V Belt Broken",
         "LOP Sensor - Over Value", "Shelter Temp - Ckt Open", "Aux S2- Ckt Open", "Aux_S2",
         "High Oil Pressure Detected", "Battery Charger Fail", "Smoke Fire", "Engine Start", "Engine Stop",
         "Config Modified By Master", "Config Modified By User", "High Shelter Temp", "High Canopy Fan Current",
         "Low Canopy Fan Current", "Invalid DG Run", "LOP Sensor - Short to battery", "Amber Lamp", "Red Lamp",
         "MIL Lamp", "Protect Lamp", "HO2S heater cntrl unit Lo B1S1__P0031__SPN=3223__FMI=4",
         "HO2S heater cntrl unit HI B1S1__P0032__SPN=3223__FMI=3", "Manifold abs press ckt Lo I/P__P0107__SPN=3563__FMI=4",
         "Manifold abs press ckt Hi I/P__P0108__SPN=3563__FMI=3", "Intake air temp ckt low I/P__P0112__SPN=105__FMI=4",
         "Intake air temp ckt Hi I/P__P0113__SPN=105__FMI=3", "Eng coolant Temp ckt Lo I/P__P0117__SPN=110__FMI=4",
         "Eng coolant Temp ckt Hi I/P__P0118__SPN=110__FMI=3", "Pedal pos s/w A ckt range prob__P0121__SPN=51__FMI=13",
         "Pedal pos s/W A ckt low__P0122__SPN=51__FMI=4", "Pedal pos s/W A ckt High__P0123__SPN=51__FMI=3",
         "O2 sens ckt low voltage(B1S1)__P0131__SPN=3217__FMI=4", "O2 sens ckt high Vtg(B1S1)__P0132__SPN=3217__FMI=3",
         "O2 sens ckt slow response__P0133__SPN=3217__FMI=13", "O2 sens ckt low vtg (B1S1)__P0134__SPN=3217__FMI=31",
         "Eng coolant OV temp condition__P0217__SPN=110__FMI=16", "Turb charg sensA ckt rng__P0236__SPN=1127__FMI=31",
         "Turb charg sensA ckt Lo__P0237__SPN=1127__FMI=4", "Turb charg sensA ckt Hi__P0238__SPN=1127__FMI=3",
         "Crank shft oil press s/w Lo vtg__P0335__SPN=636__FMI=31", "Crank shft oil press s/w Hi vtg__P0340__SPN=637__FMI=4",
         "Eng oil press s/w low vtg__P0522__SPN=100__FMI=4", "Eng oil press s/w high vtg__P0523__SPN=100__FMI=3",
         "Eng oil press too low__P0524__SPN=100__FMI=18", "System voltage low__P0562__SPN=167__FMI=4",
         "System voltage high__P0563__SPN=167__FMI=3", "Throt ACT cont range__P0638__SPN=3464__FMI=7",
         "ACT supply vtg A ckt open__P0657__SPN=650__FMI=5", "ACT supply vtg A ckt low__P0658__SPN=650__FMI=4",
         "ACT supply vtg A ckt high__P0659__SPN=650__FMI=3", "Throt ACT zero pos not match__P1517",
         "Throt ACT zero cycle incmplt__P1518__SPN=3464__FMI=13", "Throt driver temp pre warn__P1630__SPN=3464__FMI=0",
         "Throt driver temp warning__P1631__SPN=3464__FMI=0", "Throt driver temp shutdown__P1632__SPN=3464__FMI=14",
         "Throt driver OV vtg shut dn__P1633__SPN=3464__FMI=14", "Throt ACT cntrl motr ckt open__P2100__SPN=3464__FMI=5",
         "Throt ACT cntrl motor ckt Lo__P2102__SPN=3464__FMI=4", "Throt ACT cntrl motor ckt Hi__P2103__SPN=3464__FMI=3",
         "Throt ACT cntrl sysstuck opn__P2111__SPN=3464__FMI=7", "Throt ACT cntrl sysstuck clos__P2112__SPN=3464__FMI=7",
         "System too lean off Idle__P2177__SPN=1695__FMI=18", "System too reach off Idle__P2178__SPN=1695__FMI=16",
         "System too lean at high load__P2191__SPN=1695__FMI=18",
         "System too reach at high load__P2192__SPN=1695__FMI=16", "O2sens sig ckt shrt heat ckt__P2231__SPN=3217__FMI=14",
         "Ign coil A prim cntrl ckt Lo__P2300__SPN=1268__FMI=5", "Ign coil A prim cntrl ckt Hi__P2301__SPN=1268__FMI=6",
         "Ign coil A second cntrl ckt__P2302__SPN=1393__FMI=31", "Ign coil B prim cntrl ckt Lo__P2303__SPN=1269__FMI=5",
         "Ign coil B prim cntrl ckt Hi__P2304__SPN=1269__FMI=6", "Ign coil B secondary ckt__P2305__SPN=1394__FMI=31",
         "Ign coil C prim cntrl ckt Lo__P2306__SPN=1270__FMI=5", "Ign coil C prim cntrl ckt Hi__P2307__SPN=1270__FMI=6",
         "Ign coil C secondary ckt__P2308__SPN=1395__FMI=31", "Ign coil D secondary ckt Lo__P2309__SPN=1271__FMI=5",
         "Ign coil D secondary ckt Hi__P2310__SPN=1271__FMI=6", "Ign coil D second cntrl ckt__P2311__SPN=1396__FMI=31",
         "Ign coil E secondary ckt Lo__P2312__SPN=1272__FMI=5", "Ign coil E secondary ckt Hi__P2313__SPN=1272__FMI=6",
         "Ign coil E second cntrl ckt__P2314__SPN=1397__FMI=31", "Ign coil F secondary ckt Lo__P2315__SPN=1273__FMI=5",
         "Ign coil F secondary ckt Hi__P2316__SPN=1273__FMI=6", "Ign coil F second cntrl ckt__P2317__SPN=1398__FMI=31"}

#End Region


End Module
