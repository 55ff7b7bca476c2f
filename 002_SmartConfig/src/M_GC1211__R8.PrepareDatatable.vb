Partial Module M_GC1211__R8

    ''' <summary>
    ''' Copies the setup values held in ParameterArray_GC1211_R8 into column 3 of
    ''' frmMain.DataSet_string.Tables(0), then binds that table to frmFinalise.DataGridView1. For
    ''' every entry, column 0 of the array row holds the raw value. For scaled entries, column 5 of
    ''' the same array row holds the divisor. Array rows 0 to 342 are each read once, roughly in
    ''' line order. Every table row from 0 to 341 is written exactly once, so the table must already
    ''' hold at least 342 rows. Only column 3 is touched. Returns True when every write succeeds and
    ''' False as soon as any step throws. Nothing is undone on failure: rows written before the
    ''' exception keep their new values and later rows keep their old ones.
    ''' </summary>
    Public Function PrepareDataTable_GC1211R8() As Boolean
        '
        ' Purpose : This Functions fills a dataset (DataSet_string) with data received from the device
        '           used for the Masterisation of the Setup Variables
        '
        Dim i As Integer
        ' Receives one serial character per pass of the loop below.
        Dim c As Char
        ' Only the length of this starting text matters. The loop below replaces positions 0 to 11
        ' one at a time, and Remove(i, 1) needs i to lie inside the string. It must therefore stay
        ' at least 12 characters long, or the last passes throw.
        Dim str_serial As String = "ABC123DE4567"

        ' Every write up to the grid binding runs inside this Try. A failure on any single row
        ' stops the rest of the fill at that point.
        Try

            '---------------------------------------------------------------------------------------
            ' General Parameters
            '---------------------------------------------------------------------------------------
            'Dataset Index        measure       offset
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(0, 0), 148)        'Nominal Power             -750/300000
            ' The second argument of GetStringFromInteger is the value listed as offset in the
            ' header. It differs between entries (148 for row 1, 170 here, 151 below), so it has
            ' to travel with the row whenever a parameter is added or moved.
            frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(1, 0), 170)        'Nominal Voltage           100/30500
            frmMain.DataSet_string.Tables(0).Rows(3)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(2, 0), 151)        'Nominal Current              5/25000
            frmMain.DataSet_string.Tables(0).Rows(4)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(3, 0), 151)        'Nominal Frequency           50/60
            frmMain.DataSet_string.Tables(0).Rows(5)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(4, 0), 151)        'Nominal Power Factor       0.5/1
            frmMain.DataSet_string.Tables(0).Rows(7)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(5, 0) / ParameterArray_GC1211_R8(5, 5))        'Fuse Blow Delay             0.020 --> 60.000 SEC 
            frmMain.DataSet_string.Tables(0).Rows(8)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(6, 0), 151)        'External OV Cut Output        net, gb2, gb3, none
            frmMain.DataSet_string.Tables(0).Rows(9)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(7, 0), 182)        'External OV Input Setting   trafo, generator, none
            frmMain.DataSet_string.Tables(0).Rows(10)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(8, 0) / ParameterArray_GC1211_R8(8, 5))       'External OV Setting       0.020-->60.000 SEC
            frmMain.DataSet_string.Tables(0).Rows(11)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(9, 0), 184)       'External OV Failure class    temp, volt, curr, grid f, gen ph
            '---------------------------------------------------------------------------------------
            ' Group 0    MAINS FAILURES SINGLE PHASE
            '---------------------------------------------------------------------------------------
            'Dataset Index     measure    offset
            frmMain.DataSet_string.Tables(0).Rows(49)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(10, 0), 153)        'Fuse Oper Input   none,net,trafo,gen,gb2,gb3
            frmMain.DataSet_string.Tables(0).Rows(50)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(11, 0) / ParameterArray_GC1211_R8(11, 5))        'Fuse Oper Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(51)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(12, 0), 151)       'Fuse Oper Operation         disable,warning,alarm,block
            '---------------------------------------------------------------------------------------
            ' Group 1    MAINS FAILURES THREE PHASE   
            '---------------------------------------------------------------------------------------
            'Dataset Index     measure    offset
            frmMain.DataSet_string.Tables(0).Rows(79)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(13, 0), 153)       'Fuse Oper Input              none,net,trafo,gen,gb2,gb3
            frmMain.DataSet_string.Tables(0).Rows(80)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(14, 0) / ParameterArray_GC1211_R8(14, 5))        'Fuse Oper Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(81)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(15, 0), 151)       'Fuse Oper Operation       disable,warning,alarm,block
            '---------------------------------------------------------------------------------------
            ' Group 2  INHIBIT FUNCTIONS   
            '---------------------------------------------------------------------------------------
            'Dataset Index     measure    offset
            frmMain.DataSet_string.Tables(0).Rows(109)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(16, 0), 151)      'Start Input              disable,enable
            ' Rows 109 to 125 follow array rows 16 to 32 one to one. Only rows 109, 111, 114 and
            ' 120 are lookups; the rest are scaled by their own divisors.
            frmMain.DataSet_string.Tables(0).Rows(110)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(17, 0) / ParameterArray_GC1211_R8(17, 5))       'Start Activ Delay   
            frmMain.DataSet_string.Tables(0).Rows(111)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(18, 0), 151)      'Start Output              disable,enable
            frmMain.DataSet_string.Tables(0).Rows(112)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(19, 0) / ParameterArray_GC1211_R8(19, 5))       'Start Deactiv Delay
            frmMain.DataSet_string.Tables(0).Rows(113)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(20, 0) / ParameterArray_GC1211_R8(20, 5))        'Mains Oper Trans Deactiv Delay
            frmMain.DataSet_string.Tables(0).Rows(114)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(21, 0), 151)       'Start Fail Input       disable,enable
            frmMain.DataSet_string.Tables(0).Rows(115)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(22, 0) / ParameterArray_GC1211_R8(22, 5))         'Start Fail Delay
            frmMain.DataSet_string.Tables(0).Rows(116)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(23, 0) / ParameterArray_GC1211_R8(23, 5))        'HSafety On Input Activation Delay 
            frmMain.DataSet_string.Tables(0).Rows(117)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(24, 0) / ParameterArray_GC1211_R8(24, 5))        'HSafety On Input Time After Trip    
            frmMain.DataSet_string.Tables(0).Rows(118)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(25, 0) / ParameterArray_GC1211_R8(25, 5))        'HSafety On Output Activation Delay   
            frmMain.DataSet_string.Tables(0).Rows(119)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(26, 0) / ParameterArray_GC1211_R8(26, 5))         'HSafety On Input Deactiv Delay
            frmMain.DataSet_string.Tables(0).Rows(120)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(27, 0), 151)     'HSafety On Input Reset    disable,enable
            frmMain.DataSet_string.Tables(0).Rows(121)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(28, 0) / ParameterArray_GC1211_R8(28, 5))         'Gear Engaged Input Time    
            frmMain.DataSet_string.Tables(0).Rows(122)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(29, 0) / ParameterArray_GC1211_R8(29, 5))         'Gear Engaged Output Time   
            frmMain.DataSet_string.Tables(0).Rows(123)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(30, 0) / ParameterArray_GC1211_R8(30, 5))         'Gear Engaged Analogic Time 
            frmMain.DataSet_string.Tables(0).Rows(124)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(31, 0) / ParameterArray_GC1211_R8(31, 5))        'Black Out Oper Deactiv Delay
            frmMain.DataSet_string.Tables(0).Rows(125)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(32, 0) / ParameterArray_GC1211_R8(32, 5))        'EmStop Engine Output Time   
            'Dataset Index     measure    offset
            frmMain.DataSet_string.Tables(0).Rows(153)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(33, 0), 153)      'MaxCurr Limit Input   none,net,trafo,gen,gb2,gb3,bu2
            frmMain.DataSet_string.Tables(0).Rows(154)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(34, 0) / ParameterArray_GC1211_R8(34, 5))        'MaxCurr Limit Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(155)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(35, 0), 151)      'MaxCurr Limit Operation disable,warning,alarm,block
            '---------------------------------------------------------------------------------------
            ' Group 3  ALARM MANAGEMENT  Switched Protections
            '---------------------------------------------------------------------------------------
            'Dataset Index     measure    offset
            frmMain.DataSet_string.Tables(0).Rows(12)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(36, 0), 40)        'Protect Numb    n.a -> 2
            ' Row 13 is skipped here. Each later protection block also leaves one row free: 19,
            ' 25, 31, 37, 44, 74, 104 and 148. Those rows receive the auxiliary input labels near
            ' the end of the function. Moving a protection row onto one of them would let the
            ' label overwrite it.
            frmMain.DataSet_string.Tables(0).Rows(14)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(37, 0), 166)       'Protect Input   bus,gen,gb1,gb2
            frmMain.DataSet_string.Tables(0).Rows(15)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(38, 0), 157)       'Protect Relay   none,r1,r2,..,r5,r6
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(39, 0), 55)        'Protect Statistic   disable,enable
            frmMain.DataSet_string.Tables(0).Rows(17)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(40, 0) / ParameterArray_GC1211_R8(40, 5))         'Protect Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(18)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(41, 0), 40)        'Protect Numb    n.a -> 2   
            frmMain.DataSet_string.Tables(0).Rows(20)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(42, 0), 166)       'Protect Input   bus,gen,gb1,gb2
            frmMain.DataSet_string.Tables(0).Rows(21)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(43, 0), 157)       'Protect Relay   none,r1,r2,..,r5,r6
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(44, 0), 55)        'Protect Statistic   disable,enable
            frmMain.DataSet_string.Tables(0).Rows(23)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(45, 0) / ParameterArray_GC1211_R8(45, 5))         'Protect Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(46, 0), 40)        'Protect Numb    n.a -> 2   
            frmMain.DataSet_string.Tables(0).Rows(26)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(47, 0), 166)       'Protect Input   bus,gen,gb1,gb2
            frmMain.DataSet_string.Tables(0).Rows(27)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(48, 0), 157)       'Protect Relay   none,r1,r2,..,r5,r6
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(49, 0), 55)        'Protect Statistic   disable,enable
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(50, 0) / ParameterArray_GC1211_R8(50, 5))        'Protect Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(51, 0), 40)        'Protect Numb    n.a -> 2     
            frmMain.DataSet_string.Tables(0).Rows(32)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(52, 0), 166)       'Protect Input   bus,gen,gb1,gb2
            frmMain.DataSet_string.Tables(0).Rows(33)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(53, 0), 157)       'Protect Relay   none,r1,r2,..,r5,r6
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(54, 0), 55)        'Protect Statistic   disable,enable
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(55, 0) / ParameterArray_GC1211_R8(55, 5))        'Protect Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(56, 0), 40)        'Protect Numb    n.a -> 2   
            frmMain.DataSet_string.Tables(0).Rows(38)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(57, 0), 166)       'Protect Input 1   bus,gen,gb1,gb2
            frmMain.DataSet_string.Tables(0).Rows(39)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(58, 0), 157)       'Protect Relay   none,r1,r2,..,r5,r6
            frmMain.DataSet_string.Tables(0).Rows(40)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(59, 0), 55)        'Protect Statistic   disable,enable
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(60, 0) / ParameterArray_GC1211_R8(60, 5))        'Protect Activation Delay
            ' Protection Select takes row 42, between the fifth block (rows 36 to 41) and the
            ' sixth. The sixth block therefore starts at row 43 and its free label row is 44
            ' instead of 43.
            frmMain.DataSet_string.Tables(0).Rows(42)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(61, 0), 84)        'Protection Select     no,emergency,..power,impedance
            frmMain.DataSet_string.Tables(0).Rows(43)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(62, 0), 40)        'Protect Numb    n.a -> 2   
            frmMain.DataSet_string.Tables(0).Rows(45)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(63, 0), 166)       'Protect Input 1   bus,gen,gb1,gb2
            frmMain.DataSet_string.Tables(0).Rows(46)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(64, 0), 157)       'Protect Relay   none,r1,r2,..,r5,r6
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(65, 0), 55)        'Protect Statistic   disable,enable
            frmMain.DataSet_string.Tables(0).Rows(48)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(66, 0) / ParameterArray_GC1211_R8(66, 5))       'Protect Activation Delay
            ' The remaining protection blocks sit far apart in the table: rows 72 to 78, 102 to
            ' 108 and 146 to 152. Each starts with a selector row and a Protect Numb row, then
            ' leaves its label row free (74, 104, 148).
            frmMain.DataSet_string.Tables(0).Rows(72)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(67, 0), 57)         'Priority Protect 1    no,CB_FB,..,mains sf
            frmMain.DataSet_string.Tables(0).Rows(73)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(68, 0), 40)        'Protect Numb    n.a -> 2   
            frmMain.DataSet_string.Tables(0).Rows(75)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(69, 0), 166)       'Protect Input 1   bus,gen,gb1,gb2
            frmMain.DataSet_string.Tables(0).Rows(76)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(70, 0), 157)       'Protect Relay   none,r1,r2,..,r5,r6
            frmMain.DataSet_string.Tables(0).Rows(77)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(71, 0), 55)        'Protect Statistic   disable,enable
            frmMain.DataSet_string.Tables(0).Rows(78)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(72, 0) / ParameterArray_GC1211_R8(72, 5))         'Priority Protect 1 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(102)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(73, 0), 71)       'Analogic Protect 1    disable,.warning,alarm,block
            frmMain.DataSet_string.Tables(0).Rows(103)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(74, 0), 40)      'Protect Numb    n.a -> 2   
            frmMain.DataSet_string.Tables(0).Rows(105)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(75, 0), 166)     'Protect Input 1   bus,gen,gb1,gb2
            frmMain.DataSet_string.Tables(0).Rows(106)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(76, 0), 157)     'Protect Relay   none,r1,r2,..,r5,r6
            frmMain.DataSet_string.Tables(0).Rows(107)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(77, 0), 55)      'Protect Statistic   disable,enable
            frmMain.DataSet_string.Tables(0).Rows(108)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(78, 0) / ParameterArray_GC1211_R8(78, 5))      'Protect Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(146)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(79, 0), 81)       'Mains Protect  no,sg,sg+,..,angle jump
            frmMain.DataSet_string.Tables(0).Rows(147)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(80, 0), 40)      'Protect Numb    n.a -> 2   
            frmMain.DataSet_string.Tables(0).Rows(149)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(81, 0), 166)     'Protect Input 1   bus,gen,gb1,gb2
            frmMain.DataSet_string.Tables(0).Rows(150)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(82, 0), 157)     'Protect Relay   none,r1,r2,..,r5,r6
            frmMain.DataSet_string.Tables(0).Rows(151)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(83, 0), 55)      'Protect Statistic   disable,enable
            frmMain.DataSet_string.Tables(0).Rows(152)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(84, 0) / ParameterArray_GC1211_R8(84, 5))      'Protect Activation Delay
            '---------------------------------------------------------------------------------------
            ' Group 3  ALARM MANAGEMENT  Unswitched Protections
            '---------------------------------------------------------------------------------------
            'Dataset Index     measure    offset
            frmMain.DataSet_string.Tables(0).Rows(52)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(85, 0) / ParameterArray_GC1211_R8(85, 5))       'Battery Under Volt Warn Thresh
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(86, 0) / ParameterArray_GC1211_R8(86, 5))       'Battery Under Volt Warn Delay
            frmMain.DataSet_string.Tables(0).Rows(54)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(87, 0) / ParameterArray_GC1211_R8(87, 5))       'Battery Under Volt Alarm Thresh
            frmMain.DataSet_string.Tables(0).Rows(55)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(88, 0) / ParameterArray_GC1211_R8(88, 5))       'Battery Under Volt Alarm Delay
            frmMain.DataSet_string.Tables(0).Rows(56)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(89, 0) / ParameterArray_GC1211_R8(89, 5))       'Battery Over Volt Warn Thresh
            frmMain.DataSet_string.Tables(0).Rows(57)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(90, 0) / ParameterArray_GC1211_R8(90, 5))       'Battery Over Volt Warn Delay
            frmMain.DataSet_string.Tables(0).Rows(58)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(91, 0) / ParameterArray_GC1211_R8(91, 5))       'Battery Over Volt Alarm Thresh
            frmMain.DataSet_string.Tables(0).Rows(59)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(92, 0) / ParameterArray_GC1211_R8(92, 5))       'Battery Over Volt Alarm Delay
            frmMain.DataSet_string.Tables(0).Rows(60)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(93, 0) / ParameterArray_GC1211_R8(93, 5))       'T1 Under Temp Alarm Thresh
            frmMain.DataSet_string.Tables(0).Rows(61)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(94, 0) / ParameterArray_GC1211_R8(94, 5))       'T1 Under Temp Alarm Delay
            frmMain.DataSet_string.Tables(0).Rows(62)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(95, 0) / ParameterArray_GC1211_R8(95, 5))       'T2 Under Temp Alarm Thresh
            frmMain.DataSet_string.Tables(0).Rows(63)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(96, 0) / ParameterArray_GC1211_R8(96, 5))       'T2 Under Temp Alarm Delay
            frmMain.DataSet_string.Tables(0).Rows(64)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(97, 0) / ParameterArray_GC1211_R8(97, 5))       'T1 Over Temp Warn Thresh
            frmMain.DataSet_string.Tables(0).Rows(65)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(98, 0) / ParameterArray_GC1211_R8(98, 5))       'T1 Over Temp Warn Delay
            frmMain.DataSet_string.Tables(0).Rows(66)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(99, 0) / ParameterArray_GC1211_R8(99, 5))       'T1 Over Temp Alarm Thresh
            frmMain.DataSet_string.Tables(0).Rows(67)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(100, 0) / ParameterArray_GC1211_R8(100, 5))     'T1 Over Temp Alarm Delay
            frmMain.DataSet_string.Tables(0).Rows(68)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(101, 0) / ParameterArray_GC1211_R8(101, 5))     'T2 Over Temp Warn Thresh
            frmMain.DataSet_string.Tables(0).Rows(69)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(102, 0) / ParameterArray_GC1211_R8(102, 5))     'T2 Over Temp Warn Delay
            frmMain.DataSet_string.Tables(0).Rows(70)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(103, 0) / ParameterArray_GC1211_R8(103, 5))    'T2 Over Temp Alarm Thresh
            frmMain.DataSet_string.Tables(0).Rows(71)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(104, 0) / ParameterArray_GC1211_R8(104, 5))    'T2 Over Temp Alarm Delay
            frmMain.DataSet_string.Tables(0).Rows(82)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(105, 0) / ParameterArray_GC1211_R8(105, 5))    'CoolOil Under Temp Alarm Thresh
            frmMain.DataSet_string.Tables(0).Rows(83)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(106, 0) / ParameterArray_GC1211_R8(106, 5))    'CoolOil Under Temp Alarm Delay
            frmMain.DataSet_string.Tables(0).Rows(84)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(107, 0) / ParameterArray_GC1211_R8(107, 5))    'CoolOil Low Temp Warn Thresh
            frmMain.DataSet_string.Tables(0).Rows(85)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(108, 0) / ParameterArray_GC1211_R8(108, 5))    'CoolOil Low Temp Warn Delay
            frmMain.DataSet_string.Tables(0).Rows(86)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(109, 0) / ParameterArray_GC1211_R8(109, 5))   'CoolOil Over Temp Warn Thresh
            frmMain.DataSet_string.Tables(0).Rows(87)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(110, 0) / ParameterArray_GC1211_R8(110, 5))   'CoolOil Over Temp Warn Delay
            frmMain.DataSet_string.Tables(0).Rows(88)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(111, 0) / ParameterArray_GC1211_R8(111, 5))  'CoolOil Over Temp Alarm Thresh
            frmMain.DataSet_string.Tables(0).Rows(89)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(112, 0) / ParameterArray_GC1211_R8(112, 5))  'CoolOil Over Temp Alarm Delay
            frmMain.DataSet_string.Tables(0).Rows(90)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(113, 0) / ParameterArray_GC1211_R8(113, 5))  'Inter Temp Warn Thresh  
            frmMain.DataSet_string.Tables(0).Rows(91)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(114, 0) / ParameterArray_GC1211_R8(114, 5))  'Inter Temp Warn Delay   
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(115, 0) / ParameterArray_GC1211_R8(115, 5))  'Inter Temp Alarm Thresh 
            frmMain.DataSet_string.Tables(0).Rows(93)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(116, 0) / ParameterArray_GC1211_R8(116, 5))  'Inter Temp Alarm Delay  
            frmMain.DataSet_string.Tables(0).Rows(94)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(117, 0) / ParameterArray_GC1211_R8(117, 5))  'Cool Level Warn Thresh   
            frmMain.DataSet_string.Tables(0).Rows(95)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(118, 0) / ParameterArray_GC1211_R8(118, 5))  'Cool Level Warn Delay    
            frmMain.DataSet_string.Tables(0).Rows(96)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(119, 0) / ParameterArray_GC1211_R8(119, 5))  'Cool Level Alarm Thresh  
            frmMain.DataSet_string.Tables(0).Rows(97)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(120, 0) / ParameterArray_GC1211_R8(120, 5))  'Cool Level Alarm Delay   
            frmMain.DataSet_string.Tables(0).Rows(98)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(121, 0) / ParameterArray_GC1211_R8(121, 5))  'Fuel Level Warn Thresh   
            frmMain.DataSet_string.Tables(0).Rows(99)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(122, 0) / ParameterArray_GC1211_R8(122, 5))  'Fuel Level Warn Delay    
            frmMain.DataSet_string.Tables(0).Rows(100)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(123, 0) / ParameterArray_GC1211_R8(123, 5))    'Fuel Level Alarm Thresh  
            frmMain.DataSet_string.Tables(0).Rows(101)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(124, 0) / ParameterArray_GC1211_R8(124, 5))  'Fuel Level Alarm Delay   
            frmMain.DataSet_string.Tables(0).Rows(126)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(125, 0) / ParameterArray_GC1211_R8(125, 5))  'Aux 4 Alarm Thresh        
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(126, 0) / ParameterArray_GC1211_R8(126, 5))  'Aux 4 Alarm Delay         
            frmMain.DataSet_string.Tables(0).Rows(128)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(127, 0) / ParameterArray_GC1211_R8(127, 5))  'Aux 4 Warn Thresh          
            frmMain.DataSet_string.Tables(0).Rows(129)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(128, 0) / ParameterArray_GC1211_R8(128, 5))  'Aux 4 Warn Delay           
            frmMain.DataSet_string.Tables(0).Rows(130)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(129, 0) / ParameterArray_GC1211_R8(129, 5))  'Aux 5 Alarm Thresh        
            frmMain.DataSet_string.Tables(0).Rows(131)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(130, 0) / ParameterArray_GC1211_R8(130, 5))  'Aux 5 Alarm Delay         
            frmMain.DataSet_string.Tables(0).Rows(132)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(131, 0) / ParameterArray_GC1211_R8(131, 5))  'Aux 5 Warn Thresh          
            frmMain.DataSet_string.Tables(0).Rows(133)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(132, 0) / ParameterArray_GC1211_R8(132, 5))  'Aux 5 Warn Delay           
            frmMain.DataSet_string.Tables(0).Rows(134)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(133, 0) / ParameterArray_GC1211_R8(133, 5))  'Aux 6 Alarm Thresh        
            frmMain.DataSet_string.Tables(0).Rows(135)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(134, 0) / ParameterArray_GC1211_R8(134, 5))  'Aux 6 Alarm Delay         
            frmMain.DataSet_string.Tables(0).Rows(136)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(135, 0) / ParameterArray_GC1211_R8(135, 5))  'Aux 6 Warn Thresh          
            frmMain.DataSet_string.Tables(0).Rows(137)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(136, 0) / ParameterArray_GC1211_R8(136, 5))  'Aux 6 Warn Delay           
            frmMain.DataSet_string.Tables(0).Rows(138)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(137, 0) / ParameterArray_GC1211_R8(137, 5))  'Aux 7 Alarm Thresh        
            frmMain.DataSet_string.Tables(0).Rows(139)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(138, 0) / ParameterArray_GC1211_R8(138, 5))  'Aux 7 Alarm Delay         
            frmMain.DataSet_string.Tables(0).Rows(140)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(139, 0) / ParameterArray_GC1211_R8(139, 5))  'Aux 7 Warn Thresh          
            frmMain.DataSet_string.Tables(0).Rows(141)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(140, 0) / ParameterArray_GC1211_R8(140, 5))  'Aux 7 Warn Delay           
            frmMain.DataSet_string.Tables(0).Rows(142)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(141, 0) / ParameterArray_GC1211_R8(141, 5))  'Aux 8 Alarm Thresh        
            frmMain.DataSet_string.Tables(0).Rows(143)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(142, 0) / ParameterArray_GC1211_R8(142, 5))  'Aux 8 Alarm Delay         
            frmMain.DataSet_string.Tables(0).Rows(144)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(143, 0) / ParameterArray_GC1211_R8(143, 5))  'Aux 8 Warn Thresh          
            frmMain.DataSet_string.Tables(0).Rows(145)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(144, 0) / ParameterArray_GC1211_R8(144, 5))  'Aux 8 Warn Delay           
            frmMain.DataSet_string.Tables(0).Rows(156)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(145, 0) / ParameterArray_GC1211_R8(145, 5))  'DEF Level Warn Thresh        
            frmMain.DataSet_string.Tables(0).Rows(157)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(146, 0) / ParameterArray_GC1211_R8(146, 5))  'DEF Level Warn Delay           
            frmMain.DataSet_string.Tables(0).Rows(158)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(147, 0) / ParameterArray_GC1211_R8(147, 5))  'DEF Level Alarm Thresh         
            frmMain.DataSet_string.Tables(0).Rows(159)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(148, 0) / ParameterArray_GC1211_R8(148, 5))  'DEF Level Alarm Delay          
            frmMain.DataSet_string.Tables(0).Rows(160)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(149, 0) / ParameterArray_GC1211_R8(149, 5))  'DPF Level Warn Thresh        
            frmMain.DataSet_string.Tables(0).Rows(161)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(150, 0) / ParameterArray_GC1211_R8(150, 5))  'DPF Level Warn Delay           
            frmMain.DataSet_string.Tables(0).Rows(162)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(151, 0) / ParameterArray_GC1211_R8(151, 5))  'DPF Level Alarm Thresh         
            frmMain.DataSet_string.Tables(0).Rows(163)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(152, 0) / ParameterArray_GC1211_R8(152, 5))  'DPF Level Alarm Delay          
            frmMain.DataSet_string.Tables(0).Rows(164)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(153, 0) / ParameterArray_GC1211_R8(153, 5))  'Soft Air Temp Warn Thresh        
            frmMain.DataSet_string.Tables(0).Rows(165)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(154, 0) / ParameterArray_GC1211_R8(154, 5))  'Soft Air Temp Warn Delay           
            frmMain.DataSet_string.Tables(0).Rows(166)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(155, 0) / ParameterArray_GC1211_R8(155, 5))  'Soft Air Temp Alarm Thresh         
            frmMain.DataSet_string.Tables(0).Rows(167)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(156, 0) / ParameterArray_GC1211_R8(156, 5))  'Soft Air Temp Alarm Delay          
            frmMain.DataSet_string.Tables(0).Rows(168)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(157, 0) / ParameterArray_GC1211_R8(157, 5))  'Soft Lube Oil Pressure Alarm Thresh 
            frmMain.DataSet_string.Tables(0).Rows(169)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(158, 0) / ParameterArray_GC1211_R8(158, 5))  'Soft Lube Oil Pressure Alarm Delay  
            frmMain.DataSet_string.Tables(0).Rows(170)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(159, 0) / ParameterArray_GC1211_R8(159, 5))  'Soft Fuel Pressure Alarm Thresh      
            frmMain.DataSet_string.Tables(0).Rows(171)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(160, 0) / ParameterArray_GC1211_R8(160, 5))  'Soft Fuel Pressure Alarm Delay       
            frmMain.DataSet_string.Tables(0).Rows(172)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(161, 0) / ParameterArray_GC1211_R8(161, 5))  'Soft Cool Level Warn Thresh         
            frmMain.DataSet_string.Tables(0).Rows(173)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(162, 0) / ParameterArray_GC1211_R8(162, 5))  'Soft Cool Level Warn Delay          
            frmMain.DataSet_string.Tables(0).Rows(174)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(163, 0) / ParameterArray_GC1211_R8(163, 5))  'Soft Cool Level Alarm Thresh        
            frmMain.DataSet_string.Tables(0).Rows(175)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(164, 0) / ParameterArray_GC1211_R8(164, 5))  'Soft Cool Level Alarm Delay         
            '---------------------------------------------------------------------------------------
            '   Group 4 ECU INIBITION FUNCTIONS
            '---------------------------------------------------------------------------------------
            'Dataset Index     measure    offset 
            frmMain.DataSet_string.Tables(0).Rows(176)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(165, 0), 135)    'Can1500-3200 Inhibition In     always, warmup et, warmup 1, warmup 2
            ' Rows 176 to 187 alternate Inhibition In and Ext Cause for six entries, read from
            ' array rows 165 to 176. The offsets 135 and 167 repeat for every pair.
            frmMain.DataSet_string.Tables(0).Rows(177)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(166, 0), 167)      'Can 1500-3200 Ext Cause      none,net,gb2,gb3
            frmMain.DataSet_string.Tables(0).Rows(178)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(167, 0), 135)   'Can1501-3200 Inhibition In     always, warmup et, warmup 1, warmup 2
            frmMain.DataSet_string.Tables(0).Rows(179)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(168, 0), 167)     'Can 1501-3200 Ext Cause      none,net,gb2,gb3
            frmMain.DataSet_string.Tables(0).Rows(180)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(169, 0), 135)   'Can1502-3200 Inhibition In     always, warmup et, warmup 1, warmup 2
            frmMain.DataSet_string.Tables(0).Rows(181)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(170, 0), 167)     'Can 1502-3200 Ext Cause      none,net,gb2,gb3
            frmMain.DataSet_string.Tables(0).Rows(182)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(171, 0), 135)   'Can1503-3200 Inhibition In     always, warmup et, warmup 1, warmup 2
            frmMain.DataSet_string.Tables(0).Rows(183)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(172, 0), 167)     'Can 1503-3200 Ext Cause      none,net,gb2,gb3
            frmMain.DataSet_string.Tables(0).Rows(184)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(173, 0), 135)   'Can1504-3200 Inhibition In     always, warmup et, warmup 1, warmup 2
            frmMain.DataSet_string.Tables(0).Rows(185)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(174, 0), 167)     'Can 1504-3200 Ext Cause      none,net,gb2,gb3
            frmMain.DataSet_string.Tables(0).Rows(186)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(175, 0), 135)   'Can1505-3200 Inhibition In     always, warmup et, warmup 1, warmup 2
            frmMain.DataSet_string.Tables(0).Rows(187)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(176, 0), 167)     'Can 1505-3200 Ext Cause      none,net,gb2,gb3
            frmMain.DataSet_string.Tables(0).Rows(188)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(177, 0) / ParameterArray_GC1211_R8(177, 5))     'Eng OverSpeed2 Cut Act Delay
            frmMain.DataSet_string.Tables(0).Rows(189)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(178, 0) / ParameterArray_GC1211_R8(178, 5))    'Eng OverSpeed2 Cut Deact Delay
            frmMain.DataSet_string.Tables(0).Rows(190)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(179, 0) / ParameterArray_GC1211_R8(179, 5))     'RPM Protect Cut Act Delay
            frmMain.DataSet_string.Tables(0).Rows(191)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(180, 0) / ParameterArray_GC1211_R8(180, 5))    'RPM Protect Cut Deact Delay
            frmMain.DataSet_string.Tables(0).Rows(192)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(181, 0) / ParameterArray_GC1211_R8(181, 5))   'Eng OverSpeed1 Cut Act Delay
            frmMain.DataSet_string.Tables(0).Rows(193)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(182, 0) / ParameterArray_GC1211_R8(182, 5))  'Eng OverSpeed1 Cut Deact Delay
            frmMain.DataSet_string.Tables(0).Rows(194)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(183, 0) / ParameterArray_GC1211_R8(183, 5))     'Gear Not Eng Act Delay
            frmMain.DataSet_string.Tables(0).Rows(195)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(184, 0) / ParameterArray_GC1211_R8(184, 5))     'Gear Not Eng Cut Act Delay
            frmMain.DataSet_string.Tables(0).Rows(196)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(185, 0) / ParameterArray_GC1211_R8(185, 5))    'Gear Not Eng Cut Deact Delay
            frmMain.DataSet_string.Tables(0).Rows(197)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(186, 0) / ParameterArray_GC1211_R8(186, 5))     'Eng Speed Low Act Delay
            frmMain.DataSet_string.Tables(0).Rows(198)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(187, 0) / ParameterArray_GC1211_R8(187, 5))    'Eng Speed Low Cut Act Delay
            frmMain.DataSet_string.Tables(0).Rows(199)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(188, 0) / ParameterArray_GC1211_R8(188, 5))   'Eng Speed Low Cut Deact Delay
            frmMain.DataSet_string.Tables(0).Rows(200)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(189, 0) / ParameterArray_GC1211_R8(189, 5))       'Eng Speed High Act Delay
            frmMain.DataSet_string.Tables(0).Rows(201)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(190, 0) / ParameterArray_GC1211_R8(190, 5))      'Eng Speed High Cut Act Delay
            frmMain.DataSet_string.Tables(0).Rows(202)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(191, 0) / ParameterArray_GC1211_R8(191, 5))     'Eng Speed High Cut Deact Delay
            frmMain.DataSet_string.Tables(0).Rows(203)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(192, 0), 168)      'Gen Low Disp Pressure Activation
            ' This value is neither a lookup nor a division: the raw value is raised by one and
            ' doubled. A raw 9 gives (9 + 1) * 2 = 20, and a raw 0 gives 2. The result is stored
            ' as text.
            frmMain.DataSet_string.Tables(0).Rows(204)(3) = Convert.ToString((ParameterArray_GC1211_R8(193, 0) + 1) * 2)      'Gen Low Disp Pressure percentage
            frmMain.DataSet_string.Tables(0).Rows(205)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(194, 0), 146)       'Gen Low Disp Pressure delay
            frmMain.DataSet_string.Tables(0).Rows(206)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(195, 0) / ParameterArray_GC1211_R8(195, 5))  'Gen High Disp Pressure Activation thr
            ' This computes the same kind of quotient as the surrounding lines, but through
            ' Convert.ToString. This cell therefore receives a String where its neighbours receive
            ' a Double.
            frmMain.DataSet_string.Tables(0).Rows(207)(3) = Convert.ToString(ParameterArray_GC1211_R8(196, 0) / ParameterArray_GC1211_R8(196, 5))   'Gen High Disp Pressure percentage
            frmMain.DataSet_string.Tables(0).Rows(208)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(197, 0), 151)    'Gen High Disp Pressure Activation delay
            frmMain.DataSet_string.Tables(0).Rows(209)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(198, 0), 153)      'Mains Overfreq Fail Consider
            frmMain.DataSet_string.Tables(0).Rows(210)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(199, 0), 168)      'Gen Underfreq Activation
            frmMain.DataSet_string.Tables(0).Rows(211)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(200, 0) / ParameterArray_GC1211_R8(200, 5))   'Gen Underfreq Activation Fuel Increase
            frmMain.DataSet_string.Tables(0).Rows(212)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(201, 0), 168)     'Gen Overfreq Activation
            frmMain.DataSet_string.Tables(0).Rows(213)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(202, 0) / ParameterArray_GC1211_R8(202, 5))   'Gen Overfreq Activation Fuel Decrease
            frmMain.DataSet_string.Tables(0).Rows(214)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(203, 0), 168)     'Gen Underfreq Activ Ext CR Change
            frmMain.DataSet_string.Tables(0).Rows(215)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(204, 0) / ParameterArray_GC1211_R8(204, 5))  'Gen Underfreq Activ Ext CR Change Thr
            frmMain.DataSet_string.Tables(0).Rows(216)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(205, 0), 168)     'Gen Overfreq Activ Ext CR Change
            frmMain.DataSet_string.Tables(0).Rows(217)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(206, 0) / ParameterArray_GC1211_R8(206, 5))  'Gen Overfreq Activ Ext CR Change Thr
            frmMain.DataSet_string.Tables(0).Rows(218)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(207, 0), 168)    'Gen Underfreq Activ Ext CR Send
            frmMain.DataSet_string.Tables(0).Rows(219)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(208, 0) / ParameterArray_GC1211_R8(208, 5))     'Gen Underfreq Activ Ext CR Send Thr
            frmMain.DataSet_string.Tables(0).Rows(220)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(209, 0), 168)     'Gen Overfreq Activ Ext CR Send
            frmMain.DataSet_string.Tables(0).Rows(221)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(210, 0) / ParameterArray_GC1211_R8(210, 5))    'Gen Overfreq Activ Ext CR Send Thr
            frmMain.DataSet_string.Tables(0).Rows(222)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(211, 0), 168)     'Gen Underfreq Activ Limit Cut
            frmMain.DataSet_string.Tables(0).Rows(223)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(212, 0) / ParameterArray_GC1211_R8(212, 5))     'Gen Underfreq Act Limit Cut Thr
            frmMain.DataSet_string.Tables(0).Rows(224)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(213, 0), 168)      'Gen Overfreq Act Limit Cut
            frmMain.DataSet_string.Tables(0).Rows(225)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(214, 0) / ParameterArray_GC1211_R8(214, 5))    'Gen Overfreq Act Limit Cut Thr
            frmMain.DataSet_string.Tables(0).Rows(226)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(215, 0) / ParameterArray_GC1211_R8(215, 5))   'Gen Low Disp Pressure Warn Thr
            frmMain.DataSet_string.Tables(0).Rows(227)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(216, 0) / ParameterArray_GC1211_R8(216, 5))   'Gen Low Disp Pressure Warn Del
            frmMain.DataSet_string.Tables(0).Rows(228)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(217, 0) / ParameterArray_GC1211_R8(217, 5))  'Gen Low Disp Pressure Alarm Thr
            frmMain.DataSet_string.Tables(0).Rows(229)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(218, 0) / ParameterArray_GC1211_R8(218, 5))  'Gen Low Disp Pressure Alarm Del
            frmMain.DataSet_string.Tables(0).Rows(230)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(219, 0), 154)      'Gear Change Freq Low Level Act
            frmMain.DataSet_string.Tables(0).Rows(231)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(220, 0), 154)     'Gear Change Freq High Level Act
            frmMain.DataSet_string.Tables(0).Rows(232)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(221, 0) / ParameterArray_GC1211_R8(221, 5))    'Gear Change Freq Low Level Thr
            frmMain.DataSet_string.Tables(0).Rows(233)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(222, 0) / ParameterArray_GC1211_R8(222, 5))   'Gear Change Frq Low Level HyTime
            frmMain.DataSet_string.Tables(0).Rows(234)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(223, 0) / ParameterArray_GC1211_R8(223, 5))   'Gear Change Freq High Level Thr
            frmMain.DataSet_string.Tables(0).Rows(235)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(224, 0) / ParameterArray_GC1211_R8(224, 5))  'Gear Change Frq High Level HyTime
            frmMain.DataSet_string.Tables(0).Rows(236)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(225, 0) / ParameterArray_GC1211_R8(225, 5))   'Eng Hours Maint Act Level Thr
            frmMain.DataSet_string.Tables(0).Rows(237)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(226, 0) / ParameterArray_GC1211_R8(226, 5))  'Eng Hrs Maint Act Reset Thr
            frmMain.DataSet_string.Tables(0).Rows(238)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(227, 0), 153)      'Eng Hrs Maint Warn Activation
            frmMain.DataSet_string.Tables(0).Rows(239)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(228, 0), 146)      'Eng Hrs Maint Warn Class
            frmMain.DataSet_string.Tables(0).Rows(240)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(229, 0) / ParameterArray_GC1211_R8(229, 5))  'Eng Hrs Maint Warn Activat Thr
            frmMain.DataSet_string.Tables(0).Rows(241)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(230, 0), 151)     'Eng Hrs Maint Warn Operation
            frmMain.DataSet_string.Tables(0).Rows(242)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(231, 0), 156)    'Eng Hrs Maint Alarm Activation
            frmMain.DataSet_string.Tables(0).Rows(243)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(232, 0), 151)     'Eng Hrs Maint Alarm Class
            frmMain.DataSet_string.Tables(0).Rows(244)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(233, 0) / ParameterArray_GC1211_R8(233, 5))    'Eng Throttle High Lev Act Thr
            frmMain.DataSet_string.Tables(0).Rows(245)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(234, 0) / ParameterArray_GC1211_R8(234, 5))    'Eng Throttle High Level act Del
            frmMain.DataSet_string.Tables(0).Rows(246)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(235, 0), 151)      'Eng Throttle High Lev Operation
            frmMain.DataSet_string.Tables(0).Rows(247)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(236, 0) / ParameterArray_GC1211_R8(236, 5))     'Eng Throttle Low Act Thr
            frmMain.DataSet_string.Tables(0).Rows(248)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(237, 0) / ParameterArray_GC1211_R8(237, 5))    'Eng Throttle Low Act Del
            frmMain.DataSet_string.Tables(0).Rows(249)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(238, 0), 151)     'Eng Throttle Low Act Operation
            frmMain.DataSet_string.Tables(0).Rows(250)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(239, 0) / ParameterArray_GC1211_R8(239, 5))  'Gen Eng Throttle Rest Act Thr
            frmMain.DataSet_string.Tables(0).Rows(251)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(240, 0) / ParameterArray_GC1211_R8(240, 5))  'Gen Eng Throttle Rest Act Del
            frmMain.DataSet_string.Tables(0).Rows(252)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(241, 0), 151)     'Gen Eng Throttle Rest Operation
            frmMain.DataSet_string.Tables(0).Rows(253)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(242, 0) / ParameterArray_GC1211_R8(242, 5))   'Eng Throttle Not Ena Act Thr
            frmMain.DataSet_string.Tables(0).Rows(254)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(243, 0) / ParameterArray_GC1211_R8(243, 5))   'Eng Throttle Not Ena Act Del
            '---------------------------------------------------------------------------------------
            ' Group 5 ELECTRICAL ALARMS MANAGEMENT
            '---------------------------------------------------------------------------------------
            'Dataset Index     measure    offset
            frmMain.DataSet_string.Tables(0).Rows(255)(3) = Convert.ToString(ParameterArray_GC1211_R8(244, 0))       'Meas Type 
            frmMain.DataSet_string.Tables(0).Rows(256)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(245, 0), 151)      'Meas Select VT        L1-N, L2-N, l3-N, L4-N, L12, L23, L31
            frmMain.DataSet_string.Tables(0).Rows(257)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(246, 0) / ParameterArray_GC1211_R8(246, 5))        'Meas OV1 Thresh
            frmMain.DataSet_string.Tables(0).Rows(258)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(247, 0), 151)      'Meas OV1 Operation    disable, warning, alarm, block
            frmMain.DataSet_string.Tables(0).Rows(259)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(248, 0), 151)      'Meas OV1 Pickup       off, pickup, delayed
            frmMain.DataSet_string.Tables(0).Rows(260)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(249, 0) / ParameterArray_GC1211_R8(249, 5))        'Meas OV1 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(261)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(250, 0) / ParameterArray_GC1211_R8(250, 5))        'Meas OV2 Thresh
            frmMain.DataSet_string.Tables(0).Rows(262)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(251, 0) / ParameterArray_GC1211_R8(251, 5))        'Meas OV2 Activation Delay
            ' Row 263 is a lookup with offset 174, while rows 264 and 265 under the same OV3 label
            ' are scaled values.
            frmMain.DataSet_string.Tables(0).Rows(263)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(252, 0), 174)       'Meas OV3  (implemented only in sequence startup of symmetrical load, I I reset it as above)
            frmMain.DataSet_string.Tables(0).Rows(264)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(253, 0) / ParameterArray_GC1211_R8(253, 5))        'Meas OV3  (implemented only in sequence startup of symmetrical load)
            frmMain.DataSet_string.Tables(0).Rows(265)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(254, 0) / ParameterArray_GC1211_R8(254, 5))        'Meas OV3  (implemented only in sequence startup of symmetrical load)
            frmMain.DataSet_string.Tables(0).Rows(266)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(255, 0), 151)      'Meas UV1 Operation    disable, warning, alarm, block
            frmMain.DataSet_string.Tables(0).Rows(267)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(256, 0) / ParameterArray_GC1211_R8(256, 5))        'Meas UV1 Thresh
            frmMain.DataSet_string.Tables(0).Rows(268)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(257, 0) / ParameterArray_GC1211_R8(257, 5))        'Meas UV1 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(269)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(258, 0) / ParameterArray_GC1211_R8(258, 5))        'Meas UV2 Thresh
            frmMain.DataSet_string.Tables(0).Rows(270)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(259, 0) / ParameterArray_GC1211_R8(259, 5))        'Meas UV2 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(271)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(260, 0), 153)      'Meas OVV1 Operation  disable, warning, alarm, block
            frmMain.DataSet_string.Tables(0).Rows(272)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(261, 0) / ParameterArray_GC1211_R8(261, 5))        'Meas OVV1 Thresh
            frmMain.DataSet_string.Tables(0).Rows(273)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(262, 0) / ParameterArray_GC1211_R8(262, 5))        'Meas OVV1 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(274)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(263, 0), 153)      'Meas OVV2 Operation  disable, warning, alarm, block
            frmMain.DataSet_string.Tables(0).Rows(275)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(264, 0) / ParameterArray_GC1211_R8(264, 5))        'Meas OVV2 Thresh
            frmMain.DataSet_string.Tables(0).Rows(276)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(265, 0) / ParameterArray_GC1211_R8(265, 5))      'Meas OVV2 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(277)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(266, 0), 153)       'Meas OVV3 Operation  disable, warning, alarm, block
            frmMain.DataSet_string.Tables(0).Rows(278)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(267, 0) / ParameterArray_GC1211_R8(267, 5))        'Meas OVV3 Thresh
            frmMain.DataSet_string.Tables(0).Rows(279)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(268, 0) / ParameterArray_GC1211_R8(268, 5))      'Meas OVV3 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(280)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(269, 0) / ParameterArray_GC1211_R8(269, 5))       'Meas UVV1 Thresh
            frmMain.DataSet_string.Tables(0).Rows(281)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(270, 0), 151)        'Meas UVV1 Operation  disable, warning, alarm, block
            frmMain.DataSet_string.Tables(0).Rows(282)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(271, 0) / ParameterArray_GC1211_R8(271, 5))      'Meas UVV1 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(283)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(272, 0), 152)      'Meas UF1 Operation   disable, warning, alarm, block, stop with timer
            frmMain.DataSet_string.Tables(0).Rows(284)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(273, 0), 151)      'Meas UF2 Operation   disable, warning, alarm, block, stop with timer
            frmMain.DataSet_string.Tables(0).Rows(285)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(274, 0), 151)      'Meas OF1 Operation   disable, warning, alarm, block
            frmMain.DataSet_string.Tables(0).Rows(286)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(275, 0), 151)      'Meas OF2 Operation   disable, warning, alarm, block
            frmMain.DataSet_string.Tables(0).Rows(287)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(276, 0), 151)      'Meas OF3 Operation   disable, warning, alarm, block
            ' In rows 288 to 301, how a row is rendered depends only on the call on its line: a
            ' lookup with offset 157, a lookup with offset 55, or a division. Adding or moving a
            ' row means copying that call together with its offset.
            frmMain.DataSet_string.Tables(0).Rows(288)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(277, 0), 157)       'Meas UF1 Thresh
            frmMain.DataSet_string.Tables(0).Rows(289)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(278, 0), 55)        'Meas UF1 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(290)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(279, 0) / ParameterArray_GC1211_R8(279, 5))         'Meas UF2 Thresh
            frmMain.DataSet_string.Tables(0).Rows(291)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(280, 0), 157)       'Meas UF2 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(292)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(281, 0), 55)        'Meas OF1 Thresh
            frmMain.DataSet_string.Tables(0).Rows(293)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(282, 0) / ParameterArray_GC1211_R8(282, 5))        'Meas OF1 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(294)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(283, 0), 157)      'Meas OF2 Thresh
            frmMain.DataSet_string.Tables(0).Rows(295)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(284, 0), 55)        'Meas OF2 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(296)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(285, 0) / ParameterArray_GC1211_R8(285, 5))        'Meas OF3 Thresh
            frmMain.DataSet_string.Tables(0).Rows(297)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(286, 0), 157)       'Meas OF3 Activation Delay
            ' These four rows are labelled as not used but are still read from array rows 287 to
            ' 290 and written. Dropping these lines would leave rows 298 to 301 holding their
            ' previous contents rather than values from the device.
            frmMain.DataSet_string.Tables(0).Rows(298)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(287, 0), 55)      'Not used (Meas OF3 Activation Delay)
            frmMain.DataSet_string.Tables(0).Rows(299)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(288, 0) / ParameterArray_GC1211_R8(288, 5))        'Not used (Meas OF3 Thresh)
            frmMain.DataSet_string.Tables(0).Rows(300)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(289, 0), 157)      'Not used  (Meas OF3 Activation Delay)
            frmMain.DataSet_string.Tables(0).Rows(301)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(290, 0), 55)       'Not used  (Meas OF3 Thresh)
            frmMain.DataSet_string.Tables(0).Rows(302)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(291, 0) / ParameterArray_GC1211_R8(291, 5))      'Meas OF3 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(303)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(292, 0), 153)       'Meas UFF1 Operation   disable, warning, alarm, block, stop with timer
            frmMain.DataSet_string.Tables(0).Rows(304)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(293, 0) / ParameterArray_GC1211_R8(293, 5))       'Meas UFF1 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(305)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(294, 0), 153)       'Meas UFF2 Operation   disable, warning, alarm, block, stop with timer
            frmMain.DataSet_string.Tables(0).Rows(306)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(295, 0) / ParameterArray_GC1211_R8(295, 5))         'Meas UFF2 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(307)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(296, 0), 155)       'Meas OFF1 Operation   disable, warning, alarm, block
            frmMain.DataSet_string.Tables(0).Rows(308)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(297, 0) / ParameterArray_GC1211_R8(297, 5))        'Meas OFF1 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(309)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(298, 0), 155)      'Meas OFF2 Operation   disable, warning, alarm, block
            frmMain.DataSet_string.Tables(0).Rows(310)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(299, 0) / ParameterArray_GC1211_R8(299, 5))         'Meas OFF2 Activation Delay
            frmMain.DataSet_string.Tables(0).Rows(311)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(300, 0), 155)     'Meas OFF3 Operation   disable, warning, alarm, block
            frmMain.DataSet_string.Tables(0).Rows(312)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(301, 0) / ParameterArray_GC1211_R8(301, 5))       'Meas OFF3 Activation Delay
            ' Written raw, without the column 5 divisor, so the cell shows the value exactly as
            ' read. Rows 316 to 320 below do the same.
            frmMain.DataSet_string.Tables(0).Rows(313)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(302, 0))        'No longer in status
            frmMain.DataSet_string.Tables(0).Rows(314)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(303, 0), 171)      'NoBalance Opertion,   disable, warning, alarm, history (missing  in GC1500)
            frmMain.DataSet_string.Tables(0).Rows(315)(3) = GetStringFromInteger(ParameterArray_GC1211_R8(304, 0), 185)      'NoBalance Power
            ' The delays in rows 316 to 319 are shown unscaled. A raw 50 appears as 50 here, while
            ' a scaled row with divisor 10 would show 5.
            frmMain.DataSet_string.Tables(0).Rows(316)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(305, 0))         'Nobalance Power Delay
            frmMain.DataSet_string.Tables(0).Rows(317)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(306, 0))       'Nobalance Freq Delay   (missing  in GC1500)
            frmMain.DataSet_string.Tables(0).Rows(318)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(307, 0))        'Nobalance Volt Delay   (missing  in GC1500)
            frmMain.DataSet_string.Tables(0).Rows(319)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(308, 0))        'Nobalance P.Factor Delay  (missing in GC1500)
            frmMain.DataSet_string.Tables(0).Rows(320)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(309, 0))         'No longer in status
            frmMain.DataSet_string.Tables(0).Rows(321)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(310, 0) / ParameterArray_GC1211_R8(310, 5))       'Loss Mains Avr Powr Thresh
            frmMain.DataSet_string.Tables(0).Rows(322)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(311, 0) / ParameterArray_GC1211_R8(311, 5))       'Loss Mains Avr PowrActivDel Thresh
            frmMain.DataSet_string.Tables(0).Rows(323)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(312, 0) / ParameterArray_GC1211_R8(312, 5))      'Loss Mains Inst Powr Thresh
            frmMain.DataSet_string.Tables(0).Rows(324)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(313, 0) / ParameterArray_GC1211_R8(313, 5))      'Loss Mains Inst Powr ActivDel
            frmMain.DataSet_string.Tables(0).Rows(325)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(314, 0) / ParameterArray_GC1211_R8(314, 5))        'Loss Mains actOil Press Alrm Act Thr
            frmMain.DataSet_string.Tables(0).Rows(326)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(315, 0) / ParameterArray_GC1211_R8(315, 5))     'Loss Mains actOil Press Alarm Act Del
            frmMain.DataSet_string.Tables(0).Rows(327)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(316, 0) / ParameterArray_GC1211_R8(316, 5))     'Loss Mains actOil Press Alarm Deact Thr
            ' Raw value with no divisor and no lookup.
            frmMain.DataSet_string.Tables(0).Rows(328)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(317, 0))       'V Phase Sequence Failure Range
            frmMain.DataSet_string.Tables(0).Rows(329)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(318, 0) / ParameterArray_GC1211_R8(318, 5))   'Vg Min gen (min high limit to open MCB) (THD in GC1500)
            frmMain.DataSet_string.Tables(0).Rows(330)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(319, 0) / ParameterArray_GC1211_R8(319, 5))   'Vg Max gen (max low  limit to open MCB) (THD in GC1500)
            frmMain.DataSet_string.Tables(0).Rows(331)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(320, 0) / ParameterArray_GC1211_R8(320, 5))      'Vm Min net (min high limit to open GCB)
            frmMain.DataSet_string.Tables(0).Rows(332)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(321, 0) / ParameterArray_GC1211_R8(321, 5))     'Vm Max net (max low limit to open GCB+GSM+GSS)
            frmMain.DataSet_string.Tables(0).Rows(333)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(322, 0) / ParameterArray_GC1211_R8(322, 5))      'Fg Min ok gen (min high Limit to open GCB)
            frmMain.DataSet_string.Tables(0).Rows(334)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(323, 0) / ParameterArray_GC1211_R8(323, 5))       'Fg Max ok gen (max low  Limit to open GCB)
            frmMain.DataSet_string.Tables(0).Rows(335)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(324, 0) / ParameterArray_GC1211_R8(324, 5))      'Fm Min grid  (min high Limit to open GCB)
            frmMain.DataSet_string.Tables(0).Rows(336)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(325, 0) / ParameterArray_GC1211_R8(325, 5))       'Fm Max grid (max low Limit to open GCB)
            frmMain.DataSet_string.Tables(0).Rows(337)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(326, 0) / ParameterArray_GC1211_R8(326, 5))      'Frequency window to open GCB
            frmMain.DataSet_string.Tables(0).Rows(338)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(327, 0) / ParameterArray_GC1211_R8(327, 5))      'gCB Time Closing for shipping
            frmMain.DataSet_string.Tables(0).Rows(339)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(328, 0) / ParameterArray_GC1211_R8(328, 5))      'gCB Time Opening for shipping
            frmMain.DataSet_string.Tables(0).Rows(340)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(329, 0) / ParameterArray_GC1211_R8(329, 5))      'mCB Time Closing for shipping
            frmMain.DataSet_string.Tables(0).Rows(341)(3) = Convert.ToDouble(ParameterArray_GC1211_R8(330, 0) / ParameterArray_GC1211_R8(330, 5))      'mCB Time Opening for shipping
            '
            ' Serial Number 
            '
            For i = 0 To 11
                ' Array rows 331 to 342 each supply one serial character. A value Convert.ToChar
                ' cannot turn into a Char throws, so the function returns False and row 6 keeps
                ' its previous value.
                c = Convert.ToChar(ParameterArray_GC1211_R8(331 + i, 0))
                ' Remove followed by Insert at the same index keeps the length at 12. Index i
                ' therefore always lines up with array row 331 + i, and after i = 11 every
                ' starting character has been overwritten.
                str_serial = str_serial.Remove(i, 1)    'This function replaces one chr with another one in a string, by removing one char, and inserting another.
                str_serial = str_serial.Insert(i, c)
            Next i
            ' Row 6 is skipped by the General Parameters block (rows 1 to 5, then 7), so this is
            ' its only write.
            frmMain.DataSet_string.Tables(0).Rows(6)(3) = str_serial
            '
            'Auxiliary Inputs
            '
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = Aux_Inputs_Strings(0)
            ' Labels 1 to 5 fill rows 19, 25, 31, 37 and 44. These are six rows apart except the
            ' last step, which is seven because of the Protection Select row at 42.
            frmMain.DataSet_string.Tables(0).Rows(19)(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(25)(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(31)(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(37)(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(44)(3) = Aux_Inputs_Strings(5)
            '
            frmMain.DataSet_string.Tables(0).Rows(74)(3) = Aux_Inputs_Strings(6)
            ' Labels 7 and 8 go to rows 104 and 148, the free rows of the Analogic and Mains
            ' protection blocks.
            frmMain.DataSet_string.Tables(0).Rows(104)(3) = Aux_Inputs_Strings(7)
            '
            frmMain.DataSet_string.Tables(0).Rows(148)(3) = Aux_Inputs_Strings(8)
            ' Row 0 is filled only here, because the general block starts at row 1. The label
            ' index (9) and the row order do not match.
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = Aux_Inputs_Strings(9)
            '
            'Refresh the datagridview1
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' Any exception ends up here and the exception object is dropped. That includes a
            ' missing table row, an array index out of range, a rejected conversion or a failure
            ' inside GetStringFromInteger. The caller only sees False, and the serial, aux label
            ' and grid binding steps after the failing line are skipped.
            Return False
        End Try

        ' Reached only when no statement in the Try block threw.
        Return True

    End Function

End Module
