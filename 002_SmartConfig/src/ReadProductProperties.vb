' Loads per-product memory-map and feature settings from XML resources embedded in the assembly,
' chosen by the text of frmMain.tsslVersion. The results go into shared fields of
' ReadProductProperties and into the frmMain.ProductProperties instance. ReadProductAttributeFile
' is the entry point: it derives a series name and a two-character revision id from the status
' text, then reads the series' DeviceMap resource into the shared address and size fields. For the
' listed parameter sets it then calls ParseControllerAppConfig, which picks a ProductConfig
' resource, finds the product and the best matching revision node, and hands that node to
' FillProductProperties to copy its children by position. ProductProperties is a plain property
' bag with three read-only AppSettings lookups.
Imports System.Xml
Imports System.Reflection

''' <summary>
''' Each property only reads or writes its backing field with no checks, so an unset Integer
''' property reads 0 and an unset String property reads Nothing. Some of these are filled by
''' FillProductProperties through frmMain.ProductProperties.
''' </summary>
Public Class ProductProperties
    Dim device_name As String
    Dim parameter_set As String
    Dim file_name As String
    Dim pfc_relays As Integer
    Dim governing_mode As Integer
    Dim mpu_support As Integer
    Dim ct_load As Integer
    Dim rtc_support As Integer
    Dim mains_sensing As Integer
    Dim rs485_Support As Integer
    Dim input_5V As Integer
    Dim eeprom_support As Integer
    ''' <summary>
    ''' In the 1X layout of FillProductProperties, this is filled from the same XML child as the
    ''' shared inpt48V field.
    ''' </summary>
    Dim voltage_source As Integer
    Dim finalize_Configuration As String
    Dim prepare_Datatable As String
    Dim initialize_Datatable As String
    Dim initialize_ControlsFromFile As String
    Dim finalize_XMLConfiguration As String
    Dim initialize_XMLDatatable As String
    Dim initialize_ControlsFromXMLFile As String
    Dim eventLog_ArrayName As String
    Dim class_Name As String


    Public Property DeviceName As String
        Get
            Return device_name
        End Get
        Set(value As String)
            device_name = value
        End Set
    End Property

    Public Property ParameterSet As String
        Get
            Return parameter_set
        End Get
        Set(value As String)
            parameter_set = value
        End Set
    End Property

    Public Property FileName As String
        Get
            Return file_name
        End Get
        Set(value As String)
            file_name = value
        End Set
    End Property


    Public Property PFCRelays As Integer
        Get
            Return pfc_relays
        End Get
        Set(value As Integer)
            pfc_relays = value
        End Set
    End Property

    Public Property GoverningMode As Integer
        Get
            Return governing_mode
        End Get
        Set(value As Integer)
            governing_mode = value
        End Set
    End Property


    Public Property MPUSupport As Integer
        Get
            Return mpu_support
        End Get
        Set(value As Integer)
            mpu_support = value
        End Set
    End Property

    Public Property RTC As Integer
        Get
            Return rtc_support
        End Get
        Set(value As Integer)
            rtc_support = value
        End Set
    End Property

    Public Property MainsSensing As Integer
        Get
            Return mains_sensing
        End Get
        Set(value As Integer)
            mains_sensing = value
        End Set
    End Property

    Public Property CTLoad As Integer
        Get
            Return ct_load
        End Get
        Set(value As Integer)
            ct_load = value
        End Set
    End Property

    Public Property RS485Support As Integer
        Get
            Return rs485_Support
        End Get
        Set(value As Integer)
            rs485_Support = value
        End Set
    End Property

    Public Property Input5V As Integer
        Get
            Return input_5V
        End Get
        Set(value As Integer)
            input_5V = value
        End Set
    End Property

    Public Property EEPROM As Integer
        Get
            Return eeprom_support
        End Get
        Set(value As Integer)
            eeprom_support = value
        End Set
    End Property

    Public Property VoltageSource As Integer
        Get
            Return voltage_source
        End Get
        Set(value As Integer)
            voltage_source = value
        End Set
    End Property


    Public Property FinalizeConfiguration As String

        Get
            Return finalize_Configuration
        End Get
        Set(value As String)
            finalize_Configuration = value
        End Set
    End Property

    Public Property PrepareDatatable As String

        Get
            Return prepare_Datatable
        End Get
        Set(value As String)
            prepare_Datatable = value
        End Set
    End Property

    Public Property InitializeDatatable As String

        Get
            Return initialize_Datatable
        End Get
        Set(value As String)
            initialize_Datatable = value
        End Set
    End Property

    Public Property InitializeControlsFromFile As String

        Get
            Return initialize_ControlsFromFile
        End Get
        Set(value As String)
            initialize_ControlsFromFile = value
        End Set
    End Property
    Public Property FinalizeXMLConfiguration As String

        Get
            Return finalize_XMLConfiguration
        End Get
        Set(value As String)
            finalize_XMLConfiguration = value
        End Set
    End Property

    Public Property InitializeXMLDatatable As String

        Get
            Return initialize_XMLDatatable
        End Get
        Set(value As String)
            initialize_XMLDatatable = value
        End Set
    End Property

    Public Property InitializeControlsFromXMLFile As String

        Get
            Return initialize_ControlsFromXMLFile
        End Get
        Set(value As String)
            initialize_ControlsFromXMLFile = value
        End Set
    End Property
    Public Property EventLogArrayName As String

        Get
            Return eventLog_ArrayName
        End Get
        Set(value As String)
            eventLog_ArrayName = value
        End Set
    End Property
    Public Property ClassName As String

        Get
            Return class_Name
        End Get
        Set(value As String)
            class_Name = value
        End Set
    End Property

    'AppSettings Items
    Public ReadOnly Property ApplicationName As String

        Get
            ' The value is read from the application configuration on every access. If the
            ' applicationName key is absent, Item returns Nothing and ToString throws
            ' NullReferenceException.
            Return System.Configuration.ConfigurationManager.AppSettings.Item("applicationName").ToString
        End Get
    End Property

    Public ReadOnly Property Devices As String

        Get
            Return System.Configuration.ConfigurationManager.AppSettings.Item("devices").ToString
        End Get
    End Property
    Public ReadOnly Property DevicesPrefix As String

        Get
            ' The key is looked up as spelled here, devicesPerfix, so the configuration entry must
            ' use that exact spelling.
            Return System.Configuration.ConfigurationManager.AppSettings.Item("devicesPerfix").ToString
        End Get
    End Property

End Class

''' <summary>
''' Every field is Friend Shared, so values from earlier calls stay visible program-wide. Any field
''' that a later call does not reach keeps its old value.
''' </summary>
Public Class ReadProductProperties
    ''' <summary>
    ''' Filled from the SeriesConfiguration children 0 to 7, in document order.
    ''' </summary>
    Friend Shared productSeries As String
    Friend Shared parameterSectorSize As Integer
    Friend Shared firmwareStartAddress As Integer
    Friend Shared firmwareSectorStartAddress As Integer
    Friend Shared firmwareImageAllocatedSize As Integer
    Friend Shared firmwareSectorSize As Integer
    Friend Shared productSpecificFileStartAddress As Integer
    Friend Shared invalidFlashAddress As Integer

    ''' <summary>
    ''' Filled from the Revision node's children. Indices 11, 12 and 13 are read only under
    ''' conditions in ReadProductAttributeFile.
    ''' </summary>
    Friend Shared parameterSet As String
    Friend Shared numberOfProfiles As Integer
    Friend Shared integerParamsStartAddress As Integer
    Friend Shared guiIntegerParamsPerProfile As Integer
    Friend Shared auxStringParamsStartAddress As Integer
    Friend Shared auxStringsPerProfile As Integer
    Friend Shared auxStringParamLengthPerString As Integer
    Friend Shared eventLogStartAddress As Integer
    Friend Shared eventLogNumberOfEvents As Integer
    Friend Shared eventLogLengthPerEvent As Integer
    Friend Shared passwordReadAddress As Integer
    Friend Shared charNumberOfEngineId As Integer
    Friend Shared flashSupportParams As String
    Friend Shared supportParamsStartAddress As Integer
    Friend Shared GUIMaxIntegerParamsPerProfile As Integer
    Friend Shared MaxAuxStringsPerProfile As Integer

    ''' <summary>
    ''' Feature flags filled by FillProductProperties. Which ones get set depends on whether the 2X
    ''' or the 1X layout is used.
    ''' </summary>
    Friend Shared buzzerSupport As Integer
    Friend Shared can1Module As Integer
    Friend Shared can2Module As Integer
    Friend Shared rs232Support As Integer
    Friend Shared eeprom As Integer
    Friend Shared pfcRelays As Integer
    Friend Shared mpuSupport As Integer
    Friend Shared governingMode As Integer
    Friend Shared rs485Support As Integer
    Friend Shared rtc As Integer
    Friend Shared mainsSensing As Integer
    Friend Shared ctLoad As Integer
    Friend Shared inpt5V As Integer
    Friend Shared inpt48V As Integer
    ''' <summary>
    ''' Returns False when the DeviceMap resource is missing or when any step inside the Try throws,
    ''' such as a missing node, text that does not convert, or a failure in
    ''' ParseControllerAppConfig. Otherwise it returns True, including for parameter sets that skip
    ''' ParseControllerAppConfig.
    ''' </summary>
    Friend Shared Function ReadProductAttributeFile() As Boolean
        Dim productRevision As String = frmMain.tsslVersion.Text
        Dim prodName As String = productRevision
        Dim prodRevisionId As String = frmMain.tsslVersion.Text

        ' Takes the text before the '(' minus one more character. For example, "2XSeries (R4)" has
        ' IndexOf 9, and Substring(0, 8) gives "2XSeries". With no '(', IndexOf is -1 and
        ' Substring throws; because this runs before the Try, the exception reaches the caller.
        Dim prodSeries As String = productRevision.Substring(0, productRevision.IndexOf("(") - 1)
        ' Exactly the two characters after '(' become the revision id, e.g. "R4". If fewer than
        ' two characters remain, Substring throws, and this is also outside the Try.
        Dim prodId As String = productRevision.Substring(productRevision.IndexOf("(") + 1, 2)
        Dim revisionString As String = String.Empty
        ' The id is inserted as-is into the XPath literal, e.g. Revision[@Id='R4'].
        revisionString = "/PriridorControllerDeviceMap/Product/Revision[@Id='" & prodId & "']"
        '2XSeries_DeviceMap.xml
        '1XSeries_DeviceMap.xml

        Try

            Dim priridorControllerDeviceMapNodes As XmlNodeList
            Dim device_nodearray As XmlNodeList
            Dim resourceNames() As String = Assembly.GetExecutingAssembly().GetManifestResourceNames()
            ' With prodSeries "2XSeries", this looks up the resource named
            ' SmartConfig.2XSeries_DeviceMap.xml. An unknown name yields Nothing rather than an
            ' exception.
            Dim resourceFileStream As System.IO.Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("SmartConfig." + prodSeries + "_DeviceMap.xml")


            If resourceFileStream Is Nothing Then
                Return False
            End If

            If Not resourceFileStream Is Nothing Then
                ' Using disposes the reader on every exit path, including when the outer Catch
                ' returns False.
                Using file_reader As System.IO.StreamReader = New System.IO.StreamReader(resourceFileStream)
                Dim strmXmlFile As String

                Dim xmlDoc As New XmlDocument
                strmXmlFile = file_reader.ReadToEnd

                xmlDoc.LoadXml(strmXmlFile)

                ' Children are read by position, so element order matters, and an XML comment node
                ' inside SeriesConfiguration would count as a child and shift every index. If
                ' SeriesConfiguration is missing, SelectSingleNode returns Nothing and the
                ' ChildNodes access throws into the outer Catch.
                priridorControllerDeviceMapNodes = xmlDoc.SelectSingleNode("/PriridorControllerDeviceMap/SeriesConfiguration").ChildNodes
                Dim priridorDeviceMapLength As Integer = priridorControllerDeviceMapNodes.Count

                productSeries = priridorControllerDeviceMapNodes.Item(0).InnerText
                ' Decimal text is assigned through implicit String-to-Integer conversion.
                ' Non-numeric text throws into the outer Catch.
                parameterSectorSize = priridorControllerDeviceMapNodes.Item(1).InnerText
                ' Prefixing "&" lets the implicit conversion read the text as a VB literal. For
                ' example, an element holding H8000 becomes &H8000, which is 32768.
                firmwareStartAddress = "&" + priridorControllerDeviceMapNodes.Item(2).InnerText
                firmwareSectorStartAddress = "&" + priridorControllerDeviceMapNodes.Item(3).InnerText
                firmwareImageAllocatedSize = "&" + priridorControllerDeviceMapNodes.Item(4).InnerText
                firmwareSectorSize = priridorControllerDeviceMapNodes.Item(5).InnerText
                productSpecificFileStartAddress = "&" + priridorControllerDeviceMapNodes.Item(6).InnerText
                invalidFlashAddress = "&" + priridorControllerDeviceMapNodes.Item(7).InnerText

                ' Selects the Revision node whose Id matches the two-character id from the status
                ' text. If there is no match, SelectSingleNode returns Nothing, the ChildNodes
                ' access throws, and the method returns False.
                device_nodearray = xmlDoc.SelectSingleNode(revisionString).ChildNodes

                parameterSet = device_nodearray.Item(0).InnerText
                numberOfProfiles = device_nodearray.Item(1).InnerText
                integerParamsStartAddress = "&" + device_nodearray.Item(2).InnerText
                guiIntegerParamsPerProfile = device_nodearray.Item(3).InnerText

                ' This tests frmMain.Parameter_set, not the parameterSet just read from child 0.
                ' For any other set, children 12 and 13 need not exist, and the two shared fields
                ' keep their earlier values.
                If frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC1031_R7" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
                    GUIMaxIntegerParamsPerProfile = device_nodearray.Item(12).InnerText
                    MaxAuxStringsPerProfile = device_nodearray.Item(13).InnerText
                End If

                ' A conversion failure here only writes to the console. If child 4 fails, child 6
                ' is not assigned either, and both fields keep their previous values.
                Try
                    auxStringParamsStartAddress = "&" + device_nodearray.Item(4).InnerText
                    auxStringParamLengthPerString = device_nodearray.Item(6).InnerText
                Catch ex As Exception
                    Console.WriteLine("Not an integer")
                End Try

                auxStringsPerProfile = device_nodearray.Item(5).InnerText

                eventLogStartAddress = "&" + device_nodearray.Item(7).InnerText
                eventLogNumberOfEvents = device_nodearray.Item(8).InnerText
                eventLogLengthPerEvent = device_nodearray.Item(9).InnerText

                flashSupportParams = device_nodearray.Item(10).InnerText

                ' Child 11 is read only when child 10 is exactly "Y". Otherwise
                ' supportParamsStartAddress is left unchanged.
                If flashSupportParams = "Y" Then
                    supportParamsStartAddress = "&" + device_nodearray.Item(11).InnerText
                End If

                ' Sets not listed here finish with True without loading any product configuration,
                ' so feature flags from a previous call remain.
                If frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC1X_R1" Or frmMain.Parameter_set = "GC1031_R1" Or frmMain.Parameter_set = "GC1031_R2" Or frmMain.Parameter_set = "GC701_R1" Or frmMain.Parameter_set = "GC700_R1" Or frmMain.Parameter_set = "GC500_R2" Or frmMain.Parameter_set = "GC1031_R3" Or frmMain.Parameter_set = "GC1031_R4" Or frmMain.Parameter_set = "GC1031_R5" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC1031_R7" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
                    ParseControllerAppConfig(prodId, prodName)
                End If

                End Using
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Declared without a return type, so it returns Object and always returns Nothing; its only
    ''' effect is through FillProductProperties. ProductRevision is the two-character id such as
    ''' "R4", and prodName is the full status text.
    ''' </summary>
    Friend Shared Function ParseControllerAppConfig(ProductRevision As String, prodName As String)

        Dim objXMLnode As XmlNode
        Dim fillProductProps As Boolean = False
        Dim resourceFileStream As System.IO.Stream

        ' The branches test a mix of the shared parameterSet and frmMain.Parameter_set. If neither
        ' branch matches, resourceFileStream stays Nothing and the StreamReader constructor throws
        ' ArgumentNullException, which the Catch in ReadProductAttributeFile turns into False.
        If parameterSet.Equals("GC2X_R1") Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
            resourceFileStream = Assembly.GetExecutingAssembly().GetManifestResourceStream("SmartConfig.2XSeries_ProductConfig.xml")
        ElseIf parameterSet.Equals("GC1X_R1") Or parameterSet.Equals("GC1031_R1") Or parameterSet.Equals("GC1031_R2") Or frmMain.Parameter_set = "GC701_R1" Or frmMain.Parameter_set = "GC700_R1" Or frmMain.Parameter_set = "GC500_R2" Or parameterSet.Equals("GC1031_R3") Or parameterSet.Equals("GC1031_R4") Or parameterSet.Equals("GC1031_R5") Or parameterSet.Equals("GC1031_R6") Or parameterSet.Equals("GC1200_R6") Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC1100_R6" Or parameterSet.Equals("GC600_R1") Or parameterSet.Equals("GC1031_R7") Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
            resourceFileStream = Assembly.GetExecutingAssembly().GetManifestResourceStream("SmartConfig.1XSeries_ProductConfig.xml")
        End If

        Dim file_reader As System.IO.StreamReader = New System.IO.StreamReader(resourceFileStream)
        Dim strmXmlFile As String

        Dim xmlDoc As New XmlDocument
        strmXmlFile = file_reader.ReadToEnd
        file_reader.Close()
        xmlDoc.LoadXml(strmXmlFile)

        ' Splitting "R4" on "R" gives {"", "4"}, so prodRevision(1) is the numeric part. An id
        ' with no R gives a one-element array, and index 1 throws.
        Dim prodRevision() As String = Split(ProductRevision, "R")
        ' The product is matched by the first space-separated word of the status text, e.g.
        ' "2XSeries" from "2XSeries (R4)". If no Product has that Name, objXMLnode is Nothing and
        ' the next access throws.
        objXMLnode = xmlDoc.SelectSingleNode("PRIRIDOR/PriridorControllerAppConfiguration/Product[@Name='" & Split(prodName, " ")(0) & "']")

        ' When a Revision with exactly the requested number exists, it is used directly.
        If Not objXMLnode.SelectSingleNode("Revision[@Id = '" & prodRevision(1) & "']") Is Nothing And fillProductProps.Equals(False) Then
            fillProductProps = FillProductProperties(objXMLnode.SelectSingleNode("Revision[@Id = '" & prodRevision(1) & "']"))
        Else
            ' Otherwise the code falls back to the highest revision at or below the requested one.
            ' FillProductProperties always returns True, so the flag stops any later match once a
            ' node is filled. For example, a request for 4 with Revision Ids 1 and 2 present tries
            ' 4 and 3, fills from 2 and skips 1. If no revision exists, nothing is filled, and a
            ' non-numeric revision makes Integer.Parse throw.
            For i As Integer = Integer.Parse(prodRevision(1)) To 1 Step -1
                If Not objXMLnode.SelectSingleNode("Revision[@Id = '" & i.ToString() & "']") Is Nothing And fillProductProps.Equals(False) Then
                    fillProductProps = FillProductProperties(objXMLnode.SelectSingleNode("Revision[@Id = '" & i.ToString() & "']"))
                End If
            Next
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Copies a Revision node's children by position, with the layout chosen by the parameter set.
    ''' It returns True in every case, even when neither branch matches and nothing is copied. A
    ''' child whose text will not convert to Integer throws to the caller.
    ''' </summary>
    Friend Shared Function FillProductProperties(xmlNode As XmlNode) As Boolean

        If parameterSet.Equals("GC2X_R1") Or parameterSet.Equals("GC2X_R2") Or parameterSet.Equals("GC2X_R3") Or parameterSet.Equals("GC2X_R4") Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
            ' 2X layout: children 0 to 4 go only to shared fields, children 5 to 7 go only to
            ' frmMain.ProductProperties, and child 8 is the file name.
            buzzerSupport = xmlNode.ChildNodes(0).InnerText
            can1Module = xmlNode.ChildNodes(1).InnerText
            can2Module = xmlNode.ChildNodes(2).InnerText
            rs232Support = xmlNode.ChildNodes(3).InnerText
            eeprom = xmlNode.ChildNodes(4).InnerText
            'PFC Relays
            frmMain.ProductProperties.PFCRelays = xmlNode.ChildNodes(5).InnerText
            'MPU support
            frmMain.ProductProperties.MPUSupport = xmlNode.ChildNodes(6).InnerText
            'Governing mode
            frmMain.ProductProperties.GoverningMode = xmlNode.ChildNodes(7).InnerText

            frmMain.ProductProperties.FileName = xmlNode.ChildNodes(8).InnerText

        ElseIf parameterSet.Equals("GC1X_R1") Or parameterSet.Equals("GC1031_R1") Or parameterSet.Equals("GC1031_R2") Or parameterSet.Equals("GC701_R1") Or parameterSet.Equals("GC700_R1") Or frmMain.Parameter_set = "GC500_R2" Or parameterSet.Equals("GC1031_R3") Or parameterSet.Equals("GC1031_R4") Or parameterSet.Equals("GC1031_R5") Or parameterSet.Equals("GC1031_R6") Or parameterSet.Equals("GC1200_R6") Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC600_R1" Or parameterSet.Equals("GC1031_R7") Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
            ' 1X layout: children 0 to 9 go to shared fields, and children 1 to 9 are written
            ' again into frmMain.ProductProperties. Child 9 feeds both inpt48V and VoltageSource,
            ' child 10 is not read, and child 11 is the file name, so the node needs at least
            ' twelve children.
            can1Module = xmlNode.ChildNodes(0).InnerText
            eeprom = xmlNode.ChildNodes(1).InnerText
            mpuSupport = xmlNode.ChildNodes(2).InnerText
            governingMode = xmlNode.ChildNodes(3).InnerText
            rs485Support = xmlNode.ChildNodes(4).InnerText
            rtc = xmlNode.ChildNodes(5).InnerText
            mainsSensing = xmlNode.ChildNodes(6).InnerText
            ctLoad = xmlNode.ChildNodes(7).InnerText
            inpt5V = xmlNode.ChildNodes(8).InnerText
            inpt48V = xmlNode.ChildNodes(9).InnerText
            frmMain.ProductProperties.EEPROM = xmlNode.ChildNodes(1).InnerText
            'MPU support
            frmMain.ProductProperties.MPUSupport = xmlNode.ChildNodes(2).InnerText
            'Governing mode
            frmMain.ProductProperties.GoverningMode = xmlNode.ChildNodes(3).InnerText

            frmMain.ProductProperties.RS485Support = xmlNode.ChildNodes(4).InnerText

            frmMain.ProductProperties.RTC = xmlNode.ChildNodes(5).InnerText

            frmMain.ProductProperties.MainsSensing = xmlNode.ChildNodes(6).InnerText

            frmMain.ProductProperties.CTLoad = xmlNode.ChildNodes(7).InnerText

            frmMain.ProductProperties.Input5V = xmlNode.ChildNodes(8).InnerText

            frmMain.ProductProperties.VoltageSource = xmlNode.ChildNodes(9).InnerText


            frmMain.ProductProperties.FileName = xmlNode.ChildNodes(11).InnerText

        End If

        Return True
    End Function
End Class
