Option Strict Off
Option Explicit On

''' <summary>
''' Shared definitions of the configuration screens: the event-log record, the folder of the
''' application files and the choice lists that fill the drop-downs.
''' </summary>
''' <remarks>
''' MyFunctions.GetIntegerFromString and GetStringFromInteger map a list entry to the number stored
''' in the configuration and back by its position (table ids 2 to 213), so the order of every list
''' is the order of the numbers the controller uses. Entries are matched without regard to case.
''' </remarks>
Public Module myDefinitions

#Region "Event log"
    ''' <summary>
    ''' One event-log record as the event-log readers decode it.
    ''' </summary>
    Public Structure Event_Log
        ''' <summary>
        ''' Used as an index into Event_descrition_1_2, whose 44 entries cover ids 0 to 43; "No
        ''' Event" is id 0 and "Configuration Modified" is id 43.
        ''' </summary>
        Dim Event_id As UShort
        ''' <summary>
        ''' Used as an index into the module's Event_Type array (0 "None" to 4 "Shutdown"). Outside
        ''' this structure, the bare name Event_Type refers to that array, not to this field.
        ''' </summary>
        Dim Event_Type As UShort
        Dim Event_time As DateTime
        ''' <summary>Engine run time in minutes.</summary>
        Dim Engine_Hours As Single
        Dim Engine_Speed As UInt32
        Dim Total_KW As UInt32
        Dim LOP_units As UInt32
        Dim Mains_Hours As UInt32
        Dim Sit_Batt_Hours As UInt32
        ''' <summary>
        ''' Held as a Single like Engine_Hours, while the other counters in the record are unsigned
        ''' integers.
        ''' </summary>
        Dim Sit_Batt_Volt As Single
    End Structure

    ''' <summary>Text of an event's type byte: the action the alarm took.</summary>
    Public Event_Type() As String = {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"}

    ''' <summary>Event descriptions of the GC1200 and GC1100 sets R1 to R4, indexed by event id.</summary>
    Public Event_descrition_1_2() As String = {"No Event", "Low Oil Pressure", "High Engine Temperature", "Low Fuel Level",
        "Low Water Level", "Emergency Stop", "Over Speed", "Gross Over Speed", "Under Speed", "Fail To Start", "Fail To Stop",
        "Charging Alternator Fail", "Low Battery Voltage", "High Battery Voltage", "Generator Over Voltage",
        "Generator Under Voltage", "Generator Over Frequency", "Generator Under Frequency", "Generator Over Current",
        "Generator Over Load", "Unbalanced Load", "Generator Phase Reversal", "Mains Over Voltage", "Mains Under Voltage",
        "Mains Over Frequency", "Mains Under Frequency", "Mains Phase Reversal", "Oil Pressure Open Circuit",
        "Temperature Sensor Open Circuit", "Fuel Sensor Open Circuit", "MPU Loss", "Maintenance Due", "Auxiliary Input A",
        "Auxiliary Input B", "Auxiliary Input C", "Auxiliary Input D", "Auxiliary Input E", "Auxiliary Input F",
        "Auxiliary Input G", "Auxiliary Input H", "Auxiliary Input I", "Engine Start", "Engine Stop", "Configuration Modified"}
#End Region

    ''' <summary>Folder of the application files (AppIcon.ico).</summary>
    Public ReadOnly Property Directory As String
        Get
            ' Read on each call rather than cached. The module is in scope across the project, so
            ' an unqualified Directory in project code names this property, not
            ' System.IO.Directory; the tests therefore write System.IO.Directory in full.
            Return My.Application.Info.DirectoryPath
        End Get
    End Property

    ''' <summary>Names of the auxiliary inputs, 20 characters each, as they are sent to the controller.</summary>
    Public Aux_Inputs_Strings() As Object = Enumerable.Repeat(Of Object)(Space(20), 22).ToArray()
    ''' <summary>Names of the auxiliary inputs, 32 characters each, for the sets with longer names.</summary>
    Public Aux_Inputs_Strings32() As Object = Enumerable.Repeat(Of Object)(Space(32), 22).ToArray()

#Region "Digital input sources"
    ''' <summary>
    ''' This is the base list of 12 input sources, indices 0 to 11. Each later SourceX list takes
    ''' the one before it and adds entries with Concat, so an entry keeps its index in every longer
    ''' list. For example, "Remote start" is 7 everywhere, and the first added entry, "Close
    ''' generator / open mains", is 12.
    ''' </summary>
    Public Source() As String = {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch",
        "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto"}
    ''' <summary>
    ''' Module fields are initialised in the order they are declared. If this line moved above
    ''' Source, Concat would receive Nothing and the module's initialisation would throw. This list
    ''' has 15 entries; "Simulate Mains" is 14.
    ''' </summary>
    Public Source1_2() As String = Source.Concat({"Close generator / open mains", "Close mains / open generator", "Simulate Mains"}).ToArray()
    ''' <summary>
    ''' 16 entries, and "V-belt broken switch" is 15. A new source must be appended at the end so
    ''' that the numbers already stored keep their meaning.
    ''' </summary>
    Public Source1_4() As String = Source1_2.Concat({"V-belt broken switch"}).ToArray()
    ''' <summary>
    ''' 18 entries: the two latched-contactor sources take 16 and 17.
    ''' </summary>
    Public Source1_5() As String = Source1_4.Concat({"Mains contactor latched", "Genset contactor latched"}).ToArray()
    ''' <summary>
    ''' 20 entries: "Battery charger fail" is 18 and "Smoke fire" is 19.
    ''' </summary>
    Public Source1_7() As String = Source1_5.Concat({"Battery charger fail", "Smoke fire"}).ToArray()
    ''' <summary>
    ''' 22 entries: the remote mute and acknowledge sources are 20 and 21.
    ''' </summary>
    Public Source1_8() As String = Source1_7.Concat({"Remote alarm mute", "Remote alarm acknowledge"}).ToArray()
    ''' <summary>
    ''' The longest list, with 26 entries: the panel-lock and load-inhibit sources take 22 to 25.
    ''' </summary>
    Public Source1_99() As String = Source1_8.Concat({"Stop and panel lock", "External panel lock", "Generator load inhibit", "Mains load inhibit"}).ToArray()

    ''' <summary>
    ''' Index 0 is close-to-activate and 1 is open-to-activate.
    ''' </summary>
    Public Activation_type() As String = {"Close to Activate", "Open to Activate"}
    Public Activation_Choices() As String = {"Never", "From Engine Start", "From Monitoring On", "Always"}
    ''' <summary>
    ''' This is Activation_Choices with "While Fuel Relay On" added as 4. It is written out as a
    ''' separate literal, so editing one list does not change the other.
    ''' </summary>
    Public ECU_Comm_Fail_Activation() As String = {"Never", "From Engine Start", "From Monitoring On", "Always", "While Fuel Relay On"}
#End Region

#Region "Alarm actions"
    ''' <summary>
    ''' The alarm-action lists share words but not positions. "Warning" is 1 here and in Warning2,
    ''' but 2 in Warning5. A stored number is only meaningful together with the list its drop-down
    ''' uses.
    ''' </summary>
    Public Warning1() As String = {"None", "Warning", "Shutdown"}
    Public Warning2() As String = {"None", "Warning", "Electrical Trip", "Shutdown"}
    ''' <summary>
    ''' This list has no "None", so 0 means "Notification" here, whereas 0 means no action in most
    ''' of the other lists.
    ''' </summary>
    Public Warning3() As String = {"Notification", "Warning"}
    Public Warning4() As String = {"None", "Notification"}
    ''' <summary>
    ''' Same entries and order as the event-log Event_Type array, so an index from this list reads
    ''' the same as an event's type.
    ''' </summary>
    Public Warning5() As String = {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"}
    Public Warning6() As String = {"None", "Notification", "Warning", "Shutdown"}
    ''' <summary>
    ''' Same entries as Warning5, but a separate array, so one can change without the other.
    ''' </summary>
    Public Warning7() As String = {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"}
    ''' <summary>
    ''' Warning8, Warning9 and Warning11 hold the same three entries as three separate arrays.
    ''' </summary>
    Public Warning8() As String = {"None", "Notification", "Warning"}
    Public Warning9() As String = {"None", "Notification", "Warning"}
    Public Warning10() As String = {"None", "Warning", "Electrical Trip"}
    Public Warning11() As String = {"None", "Notification", "Warning"}
    ''' <summary>
    ''' Like Warning3, this has no "None" entry: 0 is "Notification" and 2 is "Shutdown".
    ''' </summary>
    Public MaintenanceActionGC1X() As String = {"Notification", "Warning", "Shutdown"}
#End Region

#Region "Analog input sensor selections"
    ''' <summary>
    ''' Each sensor list starts with "Not used" at 0 and the pin as a digital input at 1. Sensor
    ''' kinds start at 2, so the same sensor can sit at a different index in another list.
    ''' </summary>
    Public Sensor_Selection4() As String = {"Not used", "Digital Input F", "Lube Oil Pressure"}
    Public Sensor_Selection5() As String = {"Not used", "Digital Input G", "Engine Temperature Sensor"}
    Public Sensor_Selection6() As String = {"Not used", "Digital Input H", "Fuel Level Sensor"}
    Public Sensor_Selection7() As String = {"Not used", "Digital Input I", "Auxiliary Sensor"}
    Public Sensor_Selection8() As String = {"Not used", "Digital Input J", "Auxiliary Sensor"}
    Public Sensor_Selection9() As String = {"Not used", "Digital Input K", "Auxiliary Sensor"}
    Public Sensor_Selection15() As String = {"Not used", "Digital Input M", "S1 Sensor"}
    Public Sensor_Selection16() As String = {"Not used", "Digital Input N", "S2 Sensor"}
    Public Sensor_Selection17() As String = {"Not used", "Digital Input O", "Lube Oil Pressure"}
    ''' <summary>
    ''' Same entries as Sensor_Selection4, but a separate array.
    ''' </summary>
    Public Sensor_Selection18() As String = {"Not used", "Digital Input F", "Lube Oil Pressure"}
    Public Sensor_SelectionJ1939() As String = {"Not used", "Digital Input F", "Lube Oil Pressure", "Lube Oil Pressure By J1939"}
    Public Sensor_Selection19() As String = {"Not used", "Digital Input H", "Fuel Level Sensor"}
    Public Sensor_Selection20() As String = {"Not used", "Digital Input G", "Engine Temperature Sensor"}
    Public Sensor_Selection21() As String = {"Not used", "Digital Input G", "Engine Temperature Sensor", "Coolent Temperature By J1939"}
    Public Sensor_Selection22() As String = {"Not used", "Digital Input L", "Engine Coolant Temperature Sensor"}
    Public Sensor_Selection23() As String = {"Not used", "Digital Input H", "Fuel Level Sensor", "Fuel Lvl 0-5V Sensor"}
    Public Sensor_Selection26() As String = {"Not used", "Digital Input J", "Lube Oil Pressure"}
    ''' <summary>
    ''' Here "Lube Oil Pressure" is 3, while it is 2 in Sensor_Selection4 and Sensor_Selection17.
    ''' </summary>
    Public Sensor_Selection27() As String = {"Not used", "Digital Input O", "S3 Sensor", "Lube Oil Pressure", "0-5V Sensor"}
    Public Sensor_Selection28() As String = {"Not used", "Digital Input P", "S4 Sensor (4-20 mA LOP)", "0-5V Sensor"}
    Public Sensor_Selection29() As String = {"Not used", "Digital Input M", "S1 Sensor", "Shelter Temperature Sensor"}
    Public Sensor_Selection30() As String = {"Not used", "Digital Input M", "Shelter Temperature Sensor"}
    Public Sensor_Selection31() As String = {"Not used", "Digital Input O", "LOP 4-20mA Sensor"}
    Public Sensor_Selection32() As String = {"Not used", "Digital Input P", "S4 Sensor", "LOP (0-5V) Sensor", "Fuel 0-5V Sensor"}
    Public Sensor_Selection33() As String = {"Not used", "Digital Input P", "S4 Sensor", "LOP 4-20mA Sensor"}
    Public Sensor_Selection34() As String = {"Not used", "Digital Input O", "S3 Sensor", "LOP 4-20mA Sensor", "LOP 0-5V Sensor"}
    Public Sensor_Selection35() As String = {"Not used", "Digital Input O", "0-5V Sensor", "4-20mA Sensor"}
    Public Sensor_Selection36() As String = {"Not used", "Digital Input P", "S4 Sensor", "0-5V Sensor", "4-20mA Sensor"}
    Public Sensor_Selection37() As String = {"Not used", "Digital Input O", "S3 Sensor", "4-20mA Sensor", "0-5V Sensor"}
    ''' <summary>
    ''' Same four entries as Sensor_SelectionJ1939, where 3 selects the pressure read over J1939.
    ''' </summary>
    Public Sensor_Selection38() As String = {"Not used", "Digital Input F", "Lube Oil Pressure", "Lube Oil Pressure By J1939"}
    Public Sensor_Selection39() As String = {"Not used", "Digital Input O", "Lube Oil Pressure", "S3 Sensor"}
    Public Sensor_Selection40() As String = {"Not used", "Digital Input P", "LOP 0-5V Sensor", "LOP 4-20mA Sensor"}
    Public Sensor_SelectionET_OBROVAN() As String = {"Not used", "Digital Input G", "Engine Coolant Temperature Sensor"}
    Public Sensor_SelectionET_OBROVAN1K() As String = {"Not used", "Digital Input G", "Engine Coolant Temperature Sensor", "Coolent Temperature By J1939"}
    ''' <summary>
    ''' The order is the reverse of Threshold_Type's direction: here 0 activates above the
    ''' threshold, while in Threshold_Type 0 is "Less Than Threshold".
    ''' </summary>
    Public AnInpPolarity() As String = {"Activate Above Threshold", "Activate Below Threshold"}
    Public Threshold_Type() As String = {"Less Than Threshold", "Greater Than Threshold"}
    ''' <summary>
    ''' Index 0 is "Engine Body" and 1 is "Battery Negative".
    ''' </summary>
    Public Sensor_Reference() As String = {"Engine Body", "Battery Negative"}
#End Region

#Region "Digital output sources"
    ''' <summary>
    ''' The base list of 32 output sources, indices 0 to 31, with "Disable" at 0 and "Under Speed
    ''' Shutdown" at 31. The later lists extend it with Concat, in the same way as the input
    ''' sources.
    ''' </summary>
    Public Output_Source() As String = {"Disable", "Sounder Alarm", "Battery Over Volt", "Battery Under Volt", "Charge Alt Shutdown",
        "Charge Alt Warning", "Close Gen Contactor", "Close Mains Contactor", "Common Alarm", "Common Electric Trip",
        "Common Shutdown", "Common Warning", "Cooling Down", "Digital Input A", "Digital Input B", "Digital Input C",
        "Digital Input D", "Digital Input E", "Emergency Stop", "Stop Solenoid", "Fail To Start", "Fail To Stop", "Fuel Relay",
        "Gen Available", "High Engine Temp", "Low Fuel LVL", "Low LOP", "Open Gen Contactor", "Open Mains Contactor",
        "Over Speed Shutdown", "Start Relay", "Under Speed Shutdown"}
    ''' <summary>
    ''' 34 entries: "Mains Failure" is 32 and "Maintenance Due" is 33.
    ''' </summary>
    Public Output_Source1_1() As String = Output_Source.Concat({"Mains Failure", "Maintenance Due"}).ToArray()
    ''' <summary>
    ''' 35 entries: "Preheat Output" is 34.
    ''' </summary>
    Public Output_Source1_2() As String = Output_Source1_1.Concat({"Preheat Output"}).ToArray()
    ''' <summary>
    ''' 38 entries: the three mode outputs are 35 to 37.
    ''' </summary>
    Public Output_Source1_4() As String = Output_Source1_2.Concat({"Stop Mode", "Auto Mode", "Manual Mode"}).ToArray()
    ''' <summary>
    ''' 40 entries: "Calling For Scheduler Run" is 38 and "MPU Loss" is 39.
    ''' </summary>
    Public Output_Source1_5() As String = Output_Source1_4.Concat({"Calling For Scheduler Run", "MPU Loss"}).ToArray()
    ''' <summary>
    ''' Index 0 de-energises the output and 1 energises it.
    ''' </summary>
    Public Active_state() As String = {"De-energise", "Energise"}
#End Region

#Region "Generator, mains and engine"
    Public AC_System() As String = {"1 Ph 2 Wire", "3 Ph 4 Wire"}
    Public AC_System_1_2() As String = {"1 Phase", "3 Phase"}
    ''' <summary>
    ''' "3 Ph 4 Wire" is 2 here but 1 in AC_System, because "1 Ph 3 Wire" is inserted between them.
    ''' </summary>
    Public AC_System_BandS() As String = {"1 Ph 2 Wire", "1 Ph 3 Wire", "3 Ph 4 Wire"}
    ''' <summary>
    ''' The entries are display texts and the stored value is the position, so 8 poles is stored as
    ''' 3, not as 8.
    ''' </summary>
    Public No_Of_Poles() As String = {"2", "4", "6", "8"}
    Public CT_Location() As String = {"On Alt Output Cable", "On Load Cable"}
    Public FanEarthCurrentMonitoring() As String = {"Earth Current", "Fan Current"}
    ''' <summary>
    ''' Same entries as FanEarthCurrentMonitoring, but a separate array.
    ''' </summary>
    Public FanEarthCurrentMonitoring_OBROVAN() As String = {"Earth Current", "Fan Current"}
    Public DGIdleRunType() As String = {"Disable", "Using Percent Current", "Using Percent Load"}
    Public Variable_Speed() As String = {"Disable", "Enable"}
    Public Engine_Speed_Sense() As String = {"MPU", "Alternator frequency"}
    Public Engine_Speed_Sense1_2() As String = {"MPU", "Alternator frequency", "W-Point"}
    Public Engine_Speed_SenseJ1939() As String = {"MPU", "Alternator frequency", "W-Point", "Speed Monitoring By J1939"}
    ''' <summary>
    ''' Same entries as EngineSpeedSenseSource, where 3 is "Reserved" instead of the J1939 option.
    ''' </summary>
    Public Engine_Speed_Sense_GC1031_R1() As String = {"MPU", "Alternator frequency", "W-Point", "Reserved"}
    Public EngineSpeedSense_GC2X() As String = {"MPU", "Alternator frequency", "W-Point", "Speed Monitoring By J1939"}
    ''' <summary>
    ''' The first two entries are swapped compared with the other speed-sense lists: 0 is
    ''' "Alternator frequency" here, but "MPU" elsewhere.
    ''' </summary>
    Public EngineSpeedSense_Seq() As String = {"Alternator frequency", "MPU", "W-Point", "Speed Monitoring By J1939"}
    Public EngineSpeedSenseSource() As String = {"MPU", "Alternator frequency", "W-Point", "Reserved"}
    Public Engine_Speed_SenseEG() As String = {"MPU", "Alternator frequency"}
    Public Engine_Type() As String = {"None", "Generic J1939", "Scania", "Volvo", "Iveco", "Deutz - EMR", "MTU", "Cummins"}
    ''' <summary>
    ''' Matches the first two entries of Engine_Type, so 0 and 1 mean the same in both lists.
    ''' </summary>
    Public J1939_Enable() As String = {"None", "Generic J1939"}
    Public Start_Mode() As String = {"Manual", "Auto"}
    Public StartSeq() As String = {"Only Primary", "All"}
#End Region

#Region "Governor"
    Public Direction() As String = {"Clockwise", "Anti clockwise"}
    Public Actuator_Mode() As String = {"As E-Governor", "As Start / Stop Device"}
    Public PIDGoverningModes() As String = {"PID isochronous", "PID paralleling", "PID droop"}
    Public Gov_Modes_Universal() As String = {"Universal isochronous", "Universal paralleling", "Universal droop"}
    ''' <summary>
    ''' Six entries: the PID modes at 0 to 2, then the Universal modes at 3 to 5. It must follow
    ''' both lists it joins, or Concat would receive Nothing.
    ''' </summary>
    Public Gov_Modes() As String = PIDGoverningModes.Concat(Gov_Modes_Universal).ToArray()
    ''' <summary>
    ''' Same entries as PIDGoverningModes, but a separate array.
    ''' </summary>
    Public Gov_Modes_1_2() As String = {"PID isochronous", "PID paralleling", "PID droop"}
    Public Governing_Modes() As String = {"Fixed Speed", "Variable"}
    Public EG_Gov_Mode() As String = {"Isochronous", "Paralleling", "Droop"}
    Public EG98_Gov_Mode() As String = {"Isochronous", "Droop"}
    Public Set_Point_Selection() As String = {"Isochronous", "Paralleling", "Droop"}
    Public Set_Point_SelectionEG() As String = {"Isochronous", "Paralleling", "Droop"}
    Public Set_Point_Selection12() As String = {"Fixed Speed (0 % Droop)", "Speed Bias Input (0-5 V)", "Load Based Droop", "Econoseek"}
    ''' <summary>
    ''' "Load Based Droop" is 1 here but 2 in Set_Point_Selection12.
    ''' </summary>
    Public Set_Point_SelectionOBROVAN_1K() As String = {"Fixed Speed (0 % Droop)", "Load Based Droop"}
#End Region

#Region "Module"
    Public Languages() As String = {"English", "Chinese"}
    ''' <summary>
    ''' English is 0 in every language list, but other languages move between lists: Spanish is 2
    ''' here and 1 in the three shorter lists.
    ''' </summary>
    Public InternationalLanguages() As String = {"English", "Chinese", "Spanish", "French", "Portuguese", "Russian"}
    Public BriggsStrattonLanguages() As String = {"English", "Spanish", "French"}
    Public LandaDorLanguages() As String = {"English", "Spanish"}
    Public PrinoviaPelrirexLanguages() As String = {"English", "Spanish", "Portuguese"}
    Public Power_On_Modes_1_2() As String = {"Stop", "Manual", "Auto"}
    Public Communication_Mode() As String = {"None", "MODBUS", "GSM"}
    Public Communication_Mode_GC1203_1204() As String = {"None", "MODBUS"}
    ''' <summary>
    ''' The baud rates are texts, stored by position: "9600" is 3 and "115200" is 7.
    ''' </summary>
    Public MB_Baudrate() As String = {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"}
    Public Parity_Bit() As String = {"None", "Even", "Odd"}
    ''' <summary>
    ''' In Enable, Yes_No and Off_On_tabel, 0 is the off choice and 1 is the on choice.
    ''' </summary>
    Public Enable() As String = {"Disable", "Enable"}
    Public Yes_No() As String = {"No", "Yes"}
    Public Off_On_tabel() As String = {"Off", "On"}
    ''' <summary>
    ''' Monday is 0 and Sunday is 6, unlike .NET DayOfWeek, where Sunday is 0 and Monday is 1.
    ''' </summary>
    Public Week_Days() As String = {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"}
    Public Scheduler_Occurance() As String = {"Daily", "Weekly", "Monthly"}
    Public AutoExercise_New() As String = {"Disable", "Enable"}
    Public StandardCycle() As String = {"20 min run", "Custom run"}
    ''' <summary>
    ''' January is 0, one less than DateTime.Month, so month 12 is index 11.
    ''' </summary>
    Public AutoEx_Ev1_month() As String = {"January", "February", "March", "April", "May", "June", "July", "August",
        "September", "October", "November", "December"}
    ''' <summary>
    ''' ToArray makes a separate array with the same months, so changing an entry of one month list
    ''' leaves the other as it is.
    ''' </summary>
    Public AutoEx_Ev2_month() As String = AutoEx_Ev1_month.ToArray()
#End Region

End Module
