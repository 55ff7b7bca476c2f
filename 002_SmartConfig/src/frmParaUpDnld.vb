#Region "Imports"

Imports System.Threading
Imports System.Globalization
Imports System.IO

#End Region

''' <summary>
''' Form that writes the selected configuration to the device or reads it back over frmMain.com1.
''' Each transfer starts with a command frame that the device must answer with 0x0F 0x0F. Then come
''' 62-byte CRC frames, each acknowledged, and a closing frame. Multi-byte values go out in
''' BitConverter order, which is low byte first on little-endian Windows. Everything runs on the UI
''' thread, and the Thread.Sleep calls block the window while they wait.
''' </summary>
Public Class frmParaUpDnld

#Region "Variable Declaration"

    ' Buffer to hold command needed to initiate flash erase and write operations.
    Protected sendBuffer(9) As Byte

    ' Buffer to hold the response from the device.
    Protected receiveBuffer(7) As Byte

    ' Buffer to hold the start address of the packet to receive data from device.
    Protected sendPacket(64) As Byte

    ' Buffer to hold the packet received from device.
    Protected receivePacket(64) As Byte

    ' Buffer to hold data for sending block of data to device.
    Protected sendBlock(64) As Byte

    ' Buffer to hold data of block received the device.
    Protected receiveBlock(64) As Byte

    ' Temporary buffer used for byte conversions.
    Protected temporaryBuffer(2) As Byte

    ' A flag bit to determine whether the flashing software has found a GCU.
    Private gcuFound As Boolean = False

    ' A flag bit that is used when determining the type of packet sent.
    Private firstPacket As Boolean = True

    ' A flag bit that is used when sending data to the device.
    Private newBlock As Boolean = True

    ' A flag bit that checks whether all parameters has been flashed to the device.
    Private flagSendPacket As Boolean = False

    ' A flag bit that checks whether a packet has been received from the device.
    Private flagPacketreceived As Boolean = False

    ''' <summary>
    ''' Column 0 holds the integer value sent to and read from the device; Parameters_DownloadFirst
    ''' also sends columns 2 to 11. This array is what gets written, and during validation it is
    ''' overwritten with the values read back.
    ''' </summary>
    Protected temporaryParameterArray(,) As Integer

    Protected defaultParameterArray(,) As Integer

    ''' <summary>
    ''' Clone of the same module array taken before writing, and compared against the read-back
    ''' values.
    ''' </summary>
    Protected expectedParameterArray(,) As Integer

    ''' <summary>
    ''' After validation this refers to the same array object as temporaryParameterArray.
    ''' </summary>
    Protected actualParameterArray(,) As Integer

    ''' <summary>
    ''' Independent clone filled by ReadIntegerParametersFromDevice and copied into the module array
    ''' only after the whole read has succeeded.
    ''' </summary>
    Protected parameterArrayPassed(,) As Integer

    ' Holds the byte counter that is used to count the number of bytes sent to the device on the same row.
    Protected packetByteCounter As Integer = 0

    Public Const shadowProfile As Integer = 16

    ' Holds the calculated cyclic redundancy code which is used as a simple checksum.
    Private crc As UInt16 = 0

    ' Holds a temporarily calculated cyclic redundancy code which is later used to check if the read crc value matches.
    Private temporaryCRC As UInt16 = 0

    ' Current time of upload / download
    Protected currentTime As DateTime


#Region "Application Specific Variables"

    Public PARAMETER_FLASH_START As Integer = &H10000400      'application-specific variable for defining integer parameter flash start address
    Public Const PARAMETER_FLASH_SIZE As Integer = &H1C00       'application-specific variable for defining parameter flash size
    Public AUX_STRING_FLASH_START As Integer = &H10003000     'application-specific variable for defining auxiliary string flash start address
    Public AUX_STRING_FLASH_START_12 As Integer = &H10003800     'application-specific variable for defining auxiliary string flash start address
    Public AUX_STRINGS_PER_PROFILE As Integer = 10             ' Per the total strings identified.
    Public Const auxiliaryStringsLength As Integer = 20

    Public Const PARAMETER_FLASH_START_FIRST As Integer = &H10000D00     'application-specific variable for defining integer parameter flash start address
    ''' <summary>
    ''' Advanced by 1024 each time Parameters_DownloadFirst crosses a sector. It is recomputed at
    ''' the start of that function for the listed sets.
    ''' </summary>
    Dim flash_start_addr_First As Integer = PARAMETER_FLASH_START_FIRST     'application-specific variable for defining integer parameter flash start address


    Public PARAMETER_FLASH_START_Series2 As Integer = &H10000800   'application-specific variable for defining integer parameter flash start address
    Public AUX_STRING_FLASH_START_Series2 As Integer = &H10008400  'application-specific variable for defining auxiliary string flash start address


    Dim flash_start_addr As Integer = PARAMETER_FLASH_START      'application-specific variable for defining integer parameter flash start address

#End Region

    ' Holds the product Series
    Protected productSeries As Integer = ReadProductProperties.productSeries

    ' Holds the flash sector size to program in bytes.
    Protected dFlashSectorSize As Integer = ReadProductProperties.parameterSectorSize

    '  Holds the invalid address to indicate other packets.
    Protected invalidFlashAddressToIndicate As Integer = ReadProductProperties.invalidFlashAddress

    ' Holds the actual number of profiles on the product
    Protected numberOfProfilesPerProduct As Integer = ReadProductProperties.numberOfProfiles

    ' Holds the integer parameters start address
    Protected integerParametersStartAddress As Integer = ReadProductProperties.integerParamsStartAddress

    '  Holds the number of integer parameters per profile 
    Protected guiIntegerParamsPerProfile As Integer = ReadProductProperties.guiIntegerParamsPerProfile

    ' Holds the aux. string parameters start address
    Protected stringParametersStartAddress As Integer = ReadProductProperties.auxStringParamsStartAddress

    '  Holds the number of aux. strings  per profile
    Protected auxStringsPerProfile As Integer = ReadProductProperties.auxStringsPerProfile

    ' Holds the length of each aux. string
    Protected auxStringParamLengthPerString As Integer = ReadProductProperties.auxStringParamLengthPerString

    '  Holds the support parameters flash setting
    Protected flashSupportParams As String = ReadProductProperties.flashSupportParams

    '  Holds the support parameters start address
    Protected supportParamsStartAddress As Integer = 0

    ''' <summary>
    ''' Field initializers run top to bottom, so this must stay below integerParametersStartAddress,
    ''' and packetAddress below this one; moved above, they would read 0. The ReadProductProperties
    ''' values are read once, when the form is constructed.
    ''' </summary>
    Protected startAddressCalculatedAsPerProfile As Integer = integerParametersStartAddress

    Protected packetAddress As Integer = startAddressCalculatedAsPerProfile
    Protected calibArrayLenght As Integer = guiIntegerParamsPerProfile

#End Region


#Region "Form Events"

    ''' <summary>
    ''' f_download_parameters is tested first, so if both flags are set the form writes.
    ''' </summary>
    Private Sub btDnUpld_Click11(sender As Object, e As EventArgs) Handles btDnUpld.Click

        ' On Click Cursor will be changed to Progress
        Me.Cursor = Cursors.WaitCursor

        ' If the form is called to write the configuration to the device
        If frmMain.f_download_parameters Then

            ' Write the parameters to the device
            Call Write_to_device_New()

            ' If form is called to read the configuration from the device
        ElseIf frmMain.f_upload_parameters Then

            ' Read the parameters fromt he device.
            Call ReadFromDevice()

        End If

    End Sub


    ''' <summary>Shows the form</summary>
    Private Sub frmParaUpDnld_Shown11(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Change Cursor to Normal
        Me.Cursor = Cursors.Default
        ' Assign Progress Bar value
        pbParameters.Value = 0
        ' Assign Form icon
        Me.Icon = New Icon(Path.Combine(myDefinitions.Directory, "AppIcon.ico"))

        ' When the form loads, if the form being called to write the configuration, assign the button to write,
        ' otherwise assign the button to read
        If frmMain.f_download_parameters = True Then
            ' Replaces the designer text so the button states the direction selected by frmMain's
            ' flags.
            btDnUpld.Text = "Write configuration"
        ElseIf frmMain.f_upload_parameters = True Then
            btDnUpld.Text = "Read configuration"
        End If

    End Sub

#End Region


#Region "Reset Device"

    Public Function resetDevice() As Boolean
        Try
            ' Write to reset device.
            sendBuffer(0) = &H0
            ' No reply is read, so True only means the 7 bytes were handed to the port. Bytes 2-6
            ' are sent as they stand from the previous command.
            sendBuffer(1) = &H11
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(sendBuffer, 0, 7)

        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
#End Region

#Region "Read Data Packet From Device"

    Public Function readDataPacketFromDevice() As Boolean
        Try
            Dim Packetbuffer(4) As Byte

            ' Address of the last profile's integer block. With 3 profiles of 300 words it is
            ' 2*300*2 = 1200 bytes past integerParametersStartAddress.
            packetAddress = integerParametersStartAddress + (numberOfProfilesPerProduct - 1) * guiIntegerParamsPerProfile * 2
            Packetbuffer = BitConverter.GetBytes(packetAddress)
            ' Set the flash start address.
            sendBuffer(0) = &H0
            ' Command 0x00 0x10 followed by the 4-byte address.
            sendBuffer(1) = &H10
            Array.Copy(Packetbuffer, 0, sendBuffer, 2, 4)

            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(sendBuffer, 0, 7)

            Thread.Sleep(100)
            frmMain.com1.DiscardOutBuffer()
            Thread.Sleep(50)
            frmMain.com1.Read(receivePacket, 0, 62)

            ' Check to see if the device sends back aknowledgement.
            If receivePacket(0) = &HF And receivePacket(1) = &HF Then
                MsgBox("packet recieved")
            End If

        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

#End Region


#Region "Parameter Download"

    Public Function Write_to_device_New() As Boolean
        Dim flagSuccessWrite As Boolean = False


        Try
            Me.Cursor = Cursors.WaitCursor

            ' First check whether the GUI is called to download the configuration to the device.
            If frmMain.f_download_parameters Then

                ' Display that the configuration is being written.
                lbConnect.Text = "Writing configuration on the device."
                ' The flash routines block the UI thread with Thread.Sleep, so the label text is
                ' painted only because of this explicit Refresh.
                Me.Refresh()

                ' Check whether the parameter array is assigned and then call the function FlashIntegerDataToDevice.
                If AssignParameterArraysForWritingAndValidation() = True Then

                    ' Write the configuration to the device.
                    If frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC500_R3" Or
                        frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC1100_R6" Or
                        frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC2X_R4" Or
                        frmMain.Parameter_set = "GC1031_R7" Or
                        frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or
                        frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or
                        frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
                        ' These sets store a profile as one block of padded integer words plus
                        ' 32-byte strings. WriteConfigurationtodevice writes that block in a
                        ' single session, always as profile number 10. All other sets write
                        ' integers and strings in two separate sessions. This set list must match
                        ' the lists in ReadIntegerParametersFromDevice and
                        ' ReadAuxiliaryStringsFromDevice.
                        If WriteConfigurationtodevice(temporaryParameterArray, 10) = True Then
                            MsgBox("Configuration is written on the device.", MsgBoxStyle.Information)
                            flagSuccessWrite = True
                        End If

                    Else
                        ' The string session starts only after the integer session has closed with
                        ' an acknowledgement. A failure in either one leads to the failure branch
                        ' below.
                        If FlashIntegerDataToDevice() = True Then
                            If FlashStringDataToDevice() = True Then
                                MsgBox("Configuration is written on the device.", MsgBoxStyle.Information)
                                flagSuccessWrite = True
                            End If
                        End If
                    End If

                Else
                    ' The version message is shown and the form closed already; nothing was sent.
                    frmMain.f_do_polling = True
                    Return False
                End If
            End If

            ' Check if the configuration is not successfully written to the device, a message is displayed.
            If flagSuccessWrite = False Then
                Call Disconnect()
                MsgBox("Unable to write the configuration on the device. Please try again.", MsgBoxStyle.Exclamation)
                Me.Close()
                ' Allows control of the GUI while writing the configuration to the device - the current mode is activated
                ' i.e. either normal or expert.
                frmMain.f_do_polling = True
            Else
                ' Allows control of the GUI when the configuration is successfully written to the device- the current mode is activated
                ' i.e. either normal or expert.
                frmMain.f_do_polling = True
                Me.Close()
            End If

            Return flagSuccessWrite

        Catch ex As Exception
            frmMain.f_do_polling = True
            Me.Cursor = Cursors.Default
            MsgBox("Unable to write the configuration on the device. Please try again.", MsgBoxStyle.Exclamation)
            Me.Close()
            Return flagSuccessWrite
        End Try
    End Function

#End Region



#Region "Flash Integer Data To Device"

    ''' <summary>
    ''' Writes column 0 of temporaryParameterArray as 16-bit words into the device's integer block.
    ''' The sequence is a command frame, 62-byte data frames split at sector ends, a trimmed last
    ''' frame, and a closing frame with the time stamp. It returns False as soon as any step is not
    ''' acknowledged.
    ''' </summary>
    Public Function FlashIntegerDataToDevice() As Boolean

        Dim writeCounter As UInt16 = 0
        Dim retryCounter As Integer = 0
        Dim dataByteBuffer(2) As Byte
        Dim flashAddressBuffer(4) As Byte
        Dim startAddress As Integer = 0

        If numberOfProfilesPerProduct > 1 Then
            If frmMain.Parameter_set = "GC1203_R3" Or frmMain.Parameter_set = "GC1204_R1" Then
                ' GC1203_R3 and GC1204_R1 write into the active profile's own block. With 300
                ' parameters, profile 2 starts 300*2 = 600 bytes past
                ' integerParametersStartAddress.
                startAddressCalculatedAsPerProfile = Math.Floor((integerParametersStartAddress + (frmMain.active_profile - 1) * guiIntegerParamsPerProfile * 2) / dFlashSectorSize)
                startAddressCalculatedAsPerProfile = startAddressCalculatedAsPerProfile * dFlashSectorSize

                startAddress = integerParametersStartAddress + (frmMain.active_profile - 1) * guiIntegerParamsPerProfile * 2
                flashAddressBuffer = BitConverter.GetBytes(startAddress)
            Else
                ' Other multi-profile sets write the block that follows numberOfProfilesPerProduct
                ' profile blocks. Example: base 0x1000 with 3 profiles of 300 words gives 0x1000 +
                ' 1800 = 0x1708, with a sector base of floor(0x1708 / 1024) * 1024 = 0x1400.
                startAddressCalculatedAsPerProfile = Math.Floor((integerParametersStartAddress + numberOfProfilesPerProduct * guiIntegerParamsPerProfile * 2) / dFlashSectorSize)
                startAddressCalculatedAsPerProfile = startAddressCalculatedAsPerProfile * dFlashSectorSize

                startAddress = integerParametersStartAddress + numberOfProfilesPerProduct * guiIntegerParamsPerProfile * 2
                flashAddressBuffer = BitConverter.GetBytes(startAddress)

            End If
        Else
            ' With a single profile, (numberOfProfilesPerProduct - 1) is 0, so the block starts at
            ' integerParametersStartAddress itself.
            startAddressCalculatedAsPerProfile = Math.Floor((integerParametersStartAddress + (numberOfProfilesPerProduct - 1) * guiIntegerParamsPerProfile * 2) / dFlashSectorSize)
            startAddressCalculatedAsPerProfile = startAddressCalculatedAsPerProfile * dFlashSectorSize

            startAddress = integerParametersStartAddress + (numberOfProfilesPerProduct - 1) * guiIntegerParamsPerProfile * 2
            flashAddressBuffer = BitConverter.GetBytes(startAddress)
        End If


        ' Set the sector number again
        sendBuffer(0) = &H0
        ' Command 0x00 0x04 is followed by the 4-byte start address. No data frame is sent until
        ' the device answers 0x0F 0x0F. Byte 6 of the 7-byte command keeps whatever was last
        ' stored there.
        sendBuffer(1) = &H4
        Array.Copy(flashAddressBuffer, 0, sendBuffer, 2, 4)

        ' Step 3: Erase the sector using the DeviceIO Write command
        Try
            ' Bytes still queued from an earlier exchange are dropped first, so the bytes read
            ' below can only be the reply to this command.
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(sendBuffer, 0, 7)
        Catch excepWriteStartAddress As Exception
            Return False
        End Try

        ' Wait for acknowledgement from the device.
        Try
            ' The fixed pause gives the device time to answer. Read then takes whatever has
            ' arrived, up to 7 bytes, or throws when the port's ReadTimeout passes with nothing
            ' received. Only the first two bytes are checked.
            Thread.Sleep(50)
            frmMain.com1.Read(receiveBuffer, 0, 7)

            If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                flagSendPacket = True
            Else
                Return False
            End If
        Catch exception As Exception
            Return False
        End Try

        If flagSendPacket Then
            flashAddressBuffer = BitConverter.GetBytes(startAddress)
            sendPacket(0) = flashAddressBuffer(0)
            sendPacket(1) = flashAddressBuffer(1)
            sendPacket(2) = flashAddressBuffer(2)
            sendPacket(3) = flashAddressBuffer(3)
            packetByteCounter = 0

            ' Step 4: Read Each parameter one-by-one and write to flash memory.
            For counterI = 0 To temporaryParameterArray.GetUpperBound(0)

                'Convert the respective data to the hex array
                dataByteBuffer = BitConverter.GetBytes(temporaryParameterArray(counterI, 0)) ' Sets the LSB byte.


                ' Only the two low bytes of each Integer are sent, so a parameter must fit in 16
                ' bits: 70000 goes out as 4464, and -5 goes out as 0xFFFB. A value of -1 or 65535
                ' becomes 0xFFFF, which the read-back loops in this class treat as an erased word
                ' and stop on.
                sendPacket(packetByteCounter + 4) = dataByteBuffer(0)
                sendPacket(packetByteCounter + 5) = dataByteBuffer(1)
                packetByteCounter += 2

                ' Check if GUI has filled the packet and ready to send to device.
                If packetByteCounter = 56 Then
                    ' 28 parameters of 2 bytes fill the 56-byte data area. The address is then
                    ' advanced by exactly 56, so the next packet continues where this one ended.
                    retryCounter = 0
                    ' Attempts run with retryCounter 0, 1, 2 and 3. After the fourth
                    ' unacknowledged try the If below returns False, so the Loop While test never
                    ' ends the loop by itself. An acknowledged frame leaves through Exit Do.
                    Do
                        Try

                            ' Compute the CRC value and send the command to 
                            frmMain.com1.DiscardInBuffer()

                            ' Frame layout: bytes 0-3 hold the flash address, bytes 4-59 up to 56
                            ' data bytes (28 parameters), and bytes 60-61 the CRC that GetCRC
                            ' computes over bytes 0-59. All 62 bytes are written. The CRC is
                            ' recomputed on every retry pass over the same frame.
                            crc = GetCRC(sendPacket, 60)
                            temporaryBuffer = BitConverter.GetBytes(crc)
                            sendPacket(60) = temporaryBuffer(0)
                            sendPacket(61) = temporaryBuffer(1)

                            Thread.Sleep(50)
                            frmMain.com1.Write(sendPacket, 0, 62)
                            Thread.Sleep(50)
                        Catch exceptionWriteCRC As Exception
                            Return False
                        End Try

                        Try
                            ' The CRC value is valid so send the command to write the block.
                            Thread.Sleep(100)
                            frmMain.com1.DiscardOutBuffer()
                            Thread.Sleep(100)
                            ' The acknowledgement is the pair 0x0F 0x0F. Any other pair counts as
                            ' a failed attempt, and the same frame is sent again.
                            frmMain.com1.Read(receiveBuffer, 0, 2)
                            ' Check to see if the device sends back aknowledgement.
                            If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then

                                ' Increment the start address and start to fill the packet array again.
                                startAddress = startAddress + 56
                                If startAddress = startAddressCalculatedAsPerProfile + dFlashSectorSize Then
                                    startAddressCalculatedAsPerProfile += dFlashSectorSize
                                End If
                                flashAddressBuffer = BitConverter.GetBytes(startAddress)
                                sendPacket(0) = flashAddressBuffer(0)
                                sendPacket(1) = flashAddressBuffer(1)
                                sendPacket(2) = flashAddressBuffer(2)
                                sendPacket(3) = flashAddressBuffer(3)
                                packetByteCounter = 0

                                ' Fill the entire packet with F's again.
                                For intCounter = 4 To 64
                                    sendPacket(intCounter) = &HFF
                                Next intCounter

                                writeCounter = writeCounter + 1
                                retryCounter = 0
                                Exit Do
                            End If
                        Catch exceptionReadACK As Exception
                            Return False
                        End Try
                        If retryCounter = 3 Then

                            Return False

                        End If
                        retryCounter += 1
                    Loop While retryCounter <= 4

                ElseIf startAddress + packetByteCounter = startAddressCalculatedAsPerProfile + dFlashSectorSize Then
                    ' This branch fires when the bytes gathered so far reach the end of the
                    ' current sector before 56 are collected. The sector base is the start address
                    ' rounded down to a multiple of dFlashSectorSize, which is added to it.
                    ' Example with a 1024-byte sector based at 0 and a start at 1000: 1000 + 24 =
                    ' 1024 is met after 12 parameters. That short packet still goes out as a
                    ' 62-byte frame with the CRC over 60 bytes, and writing resumes at 1024.
                    retryCounter = 0
                    Do
                        Try

                            ' Compute the CRC value and send the command to 
                            frmMain.com1.DiscardInBuffer()

                            crc = GetCRC(sendPacket, 60)
                            temporaryBuffer = BitConverter.GetBytes(crc)
                            sendPacket(60) = temporaryBuffer(0)
                            sendPacket(61) = temporaryBuffer(1)
                            frmMain.com1.Write(sendPacket, 0, 62)
                        Catch exceptionWriteCRC As Exception
                            Return False
                        End Try

                        Try
                            ' The CRC value is valid so send the command to write the block.
                            frmMain.com1.DiscardOutBuffer()
                            Thread.Sleep(50)
                            frmMain.com1.Read(receiveBuffer, 0, 2)
                            ' Check to see if the device sends back aknowledgement.
                            If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then

                                ' Increment the start address and start to fill the packet array again.
                                startAddressCalculatedAsPerProfile += dFlashSectorSize
                                startAddress = startAddressCalculatedAsPerProfile
                                flashAddressBuffer = BitConverter.GetBytes(startAddress)
                                sendPacket(0) = flashAddressBuffer(0)
                                sendPacket(1) = flashAddressBuffer(1)
                                sendPacket(2) = flashAddressBuffer(2)
                                sendPacket(3) = flashAddressBuffer(3)
                                packetByteCounter = 0

                                ' Fill the entire packet with F's again.
                                For intCounter = 4 To 64
                                    sendPacket(intCounter) = &HFF
                                Next intCounter

                                writeCounter = writeCounter + 1
                                retryCounter = 0
                                Exit Do
                            End If
                        Catch exceptionReadACK As Exception
                            Return False
                        End Try
                        If retryCounter = 3 Then
                            Return False
                        End If
                        retryCounter += 1
                    Loop While retryCounter <= 4

                End If
                ' The / operator yields a Double, so the bar runs from 0 to 100 and reaches 100 on
                ' the last parameter; assigning it to Value rounds it to an Integer.
                pbParameters.Value = (counterI / temporaryParameterArray.GetUpperBound(0)) * 100
            Next counterI

            retryCounter = 0
            Do
                Try

                    ' Compute the CRC value and send the command to 
                    frmMain.com1.DiscardInBuffer()

                    ' The last, partly filled packet is trimmed: the CRC covers the address plus
                    ' packetByteCounter data bytes and is placed right after them. Example: 10
                    ' data bytes left give a CRC over bytes 0-13, stored in bytes 14-15, in a
                    ' 16-byte frame. If a full packet has just gone out, packetByteCounter is 0
                    ' and a 6-byte frame holding only the address and CRC is still sent.
                    crc = GetCRC(sendPacket, packetByteCounter + 4)
                    temporaryBuffer = BitConverter.GetBytes(crc)
                    sendPacket(packetByteCounter + 4) = temporaryBuffer(0)
                    sendPacket(packetByteCounter + 5) = temporaryBuffer(1)
                    frmMain.com1.Write(sendPacket, 0, packetByteCounter + 6)
                Catch exceptionWriteCRC As Exception
                    Return False
                End Try

                Try
                    ' The CRC value is valid so send the command to write the block.
                    frmMain.com1.DiscardOutBuffer()
                    Thread.Sleep(50)
                    frmMain.com1.Read(receiveBuffer, 0, 2)
                    ' Check to see if the device sends back aknowledgement.
                    If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                        writeCounter = writeCounter + 1
                        retryCounter = 0
                        Exit Do
                    End If
                Catch exceptionReadACK As Exception
                    Return False
                End Try
                If retryCounter = 3 Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If
                retryCounter += 1
            Loop While retryCounter <= 4

            ' Send the closing packet with the indicator address.
            flashAddressBuffer = BitConverter.GetBytes(invalidFlashAddressToIndicate)
            ' The closing frame carries invalidFlashAddressToIndicate where data frames carry a
            ' flash address, which marks it as a non-data packet. Bytes 4-5 hold temporaryCRC and
            ' bytes 6-13 the local time of writing.
            sendPacket(0) = flashAddressBuffer(0)
            sendPacket(1) = flashAddressBuffer(1)
            sendPacket(2) = flashAddressBuffer(2)
            sendPacket(3) = flashAddressBuffer(3)
            ' temporaryCRC is assigned only when a packet is read from the device. This therefore
            ' sends the CRC of the last packet received in this form instance, or 0 if none has
            ' been read.
            temporaryBuffer = BitConverter.GetBytes(temporaryCRC)
            sendPacket(4) = temporaryBuffer(0)
            sendPacket(5) = temporaryBuffer(1)

            currentTime = Now
            ' Time stamp layout: byte 6 second, 7 minute, 8 hour, 9 day of week (Sunday = 0, as
            ' DayOfWeek numbers it), 10 day of month and 11 month 1-12. Each is the low byte of
            ' its Integer. Bytes 12-13 hold the year, low byte first.
            sendPacket(6) = BitConverter.GetBytes(currentTime.Second).First
            sendPacket(7) = BitConverter.GetBytes(currentTime.Minute).First
            sendPacket(8) = BitConverter.GetBytes(currentTime.Hour).First
            sendPacket(9) = BitConverter.GetBytes(currentTime.DayOfWeek).First
            sendPacket(10) = BitConverter.GetBytes(currentTime.Day).First
            sendPacket(11) = BitConverter.GetBytes(currentTime.Month).First

            temporaryBuffer = BitConverter.GetBytes(currentTime.Year)
            sendPacket(12) = temporaryBuffer(0)
            sendPacket(13) = temporaryBuffer(1)

            ' Always send the entire packet.
            retryCounter = 0
            Do
                Try

                    ' Compute the CRC value and send the command to 
                    frmMain.com1.DiscardInBuffer()

                    ' The closing frame goes out at full length with the CRC over 60 bytes. Bytes
                    ' 14-59 are not cleared and still hold whatever the last data frame left in
                    ' sendPacket.
                    crc = GetCRC(sendPacket, 60)
                    temporaryBuffer = BitConverter.GetBytes(crc)
                    sendPacket(60) = temporaryBuffer(0)
                    sendPacket(61) = temporaryBuffer(1)
                    frmMain.com1.Write(sendPacket, 0, 62)
                Catch exceptionWriteCRC As Exception
                    Return False
                End Try

                Try
                    ' The CRC value is valid so send the command to write the block.
                    frmMain.com1.DiscardOutBuffer()
                    Thread.Sleep(60)
                    frmMain.com1.Read(receiveBuffer, 0, 2)
                    ' Check to see if the device sends back aknowledgement.
                    If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                        retryCounter = 0
                        Return True
                    End If
                Catch exceptionReadACK As Exception
                    Return False
                End Try
                If retryCounter = 3 Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If
                retryCounter += 1
            Loop While retryCounter <= 4
        Else
            ' If no device was found by the system
            lbConnect.Text = "Device not found on any port."
            Me.Cursor = Cursors.Default
        End If

        Return False

    End Function

#End Region

#Region "Flash String Parameters To Device"
    ''' <summary>
    ''' Writes one profile's auxiliary strings as auxiliaryStringsLength single-byte characters
    ''' each. It uses the same frame, sector and closing rules as FlashIntegerDataToDevice.
    ''' </summary>
    Public Function FlashStringDataToDevice() As Boolean

        Dim writeCounter As UInt16 = 0
        Dim retryCounter As Integer = 0
        Dim flashAddressBuffer(4) As Byte
        Dim startAddress As Integer = 0

        ' Step 3: Erase the sector using the DeviceIO Write command
        If numberOfProfilesPerProduct > 1 Then
            ' Multi-profile products write the string block that follows
            ' numberOfProfilesPerProduct profiles. Example: 3 profiles of 10 strings of 20 bytes
            ' put it 600 bytes past stringParametersStartAddress.
            startAddressCalculatedAsPerProfile = Math.Floor((stringParametersStartAddress + (numberOfProfilesPerProduct) * auxStringsPerProfile * auxStringParamLengthPerString) / dFlashSectorSize)
            startAddressCalculatedAsPerProfile = startAddressCalculatedAsPerProfile * dFlashSectorSize

            startAddress = stringParametersStartAddress + (numberOfProfilesPerProduct) * auxStringsPerProfile * auxStringParamLengthPerString
            flashAddressBuffer = BitConverter.GetBytes(startAddress)
        Else
            startAddressCalculatedAsPerProfile = Math.Floor((stringParametersStartAddress + (numberOfProfilesPerProduct - 1) * auxStringsPerProfile * auxStringParamLengthPerString) / dFlashSectorSize)
            startAddressCalculatedAsPerProfile = startAddressCalculatedAsPerProfile * dFlashSectorSize

            startAddress = stringParametersStartAddress + (numberOfProfilesPerProduct - 1) * auxStringsPerProfile * auxStringParamLengthPerString
            flashAddressBuffer = BitConverter.GetBytes(startAddress)
        End If

        ' Set the sector number again
        sendBuffer(0) = &H0
        sendBuffer(1) = &H4
        Array.Copy(flashAddressBuffer, 0, sendBuffer, 2, 4)

        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(sendBuffer, 0, 7)
        Catch excepWriteStartAddress As Exception
            Return False
        End Try

        ' Wait for acknowledgement from the device.
        Try
            Thread.Sleep(50)
            frmMain.com1.Read(receiveBuffer, 0, 7)

            If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                flagSendPacket = True
            Else
                Return False
            End If
        Catch exception As Exception
            Return False
        End Try

        If flagSendPacket Then
            flashAddressBuffer = BitConverter.GetBytes(startAddress)
            sendPacket(0) = flashAddressBuffer(0)
            sendPacket(1) = flashAddressBuffer(1)
            sendPacket(2) = flashAddressBuffer(2)
            sendPacket(3) = flashAddressBuffer(3)
            packetByteCounter = 0
            ' Step 4: Read Each parameter one-by-one and write to flash memory.
            For counterI = 0 To auxStringsPerProfile - 1

                ' Each character becomes one byte via Asc, using the system ANSI code page, so
                ' every Aux_Inputs_Strings entry needs at least 20 characters or ElementAt throws.
                ' With 10 strings that is 200 bytes: three full packets of 56 and a final one of
                ' 32.
                For counterJ = 0 To auxiliaryStringsLength - 1


                    'Convert the respective data to the hex array
                    sendPacket(packetByteCounter + 4) = Asc(Aux_Inputs_Strings(counterI).ToString.ElementAt(counterJ))

                    packetByteCounter += 1

                    ' Check if GUI has filled the packet and ready to send to device.
                    If packetByteCounter = 56 Then

                        retryCounter = 0
                        Do
                            Try

                                ' Compute the CRC value and send the command to 
                                frmMain.com1.DiscardInBuffer()

                                crc = GetCRC(sendPacket, 60)
                                temporaryBuffer = BitConverter.GetBytes(crc)
                                sendPacket(60) = temporaryBuffer(0)
                                sendPacket(61) = temporaryBuffer(1)
                                frmMain.com1.Write(sendPacket, 0, 62)
                            Catch exceptionWriteCRC As Exception
                                Return False
                            End Try

                            Try
                                ' The CRC value is valid so send the command to write the block.
                                frmMain.com1.DiscardOutBuffer()
                                Thread.Sleep(50)
                                frmMain.com1.Read(receiveBuffer, 0, 2)
                                ' Check to see if the device sends back aknowledgement.
                                If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                                    ' Increment the start address and start to fill the packet array again.
                                    startAddress += 56
                                    If startAddress = startAddressCalculatedAsPerProfile + dFlashSectorSize Then
                                        startAddressCalculatedAsPerProfile += dFlashSectorSize
                                    End If
                                    flashAddressBuffer = BitConverter.GetBytes(startAddress)
                                    sendPacket(0) = flashAddressBuffer(0)
                                    sendPacket(1) = flashAddressBuffer(1)
                                    sendPacket(2) = flashAddressBuffer(2)
                                    sendPacket(3) = flashAddressBuffer(3)
                                    packetByteCounter = 0

                                    ' Fill the entire packet with F's again.
                                    For intCounter = 4 To 64
                                        sendPacket(intCounter) = &HFF
                                    Next intCounter

                                    writeCounter = writeCounter + 1

                                    retryCounter = 0
                                    Exit Do
                                End If
                            Catch exceptionReadACK As Exception
                                Return False
                            End Try
                            If retryCounter = 3 Then

                                Return False

                            End If
                            retryCounter += 1
                        Loop While retryCounter <= 4

                    ElseIf startAddress + packetByteCounter = startAddressCalculatedAsPerProfile + dFlashSectorSize Then
                        retryCounter = 0
                        Do
                            Try

                                ' Compute the CRC value and send the command to 
                                frmMain.com1.DiscardInBuffer()

                                crc = GetCRC(sendPacket, 60)
                                temporaryBuffer = BitConverter.GetBytes(crc)
                                sendPacket(60) = temporaryBuffer(0)
                                sendPacket(61) = temporaryBuffer(1)
                                frmMain.com1.Write(sendPacket, 0, 62)
                            Catch exceptionWriteCRC As Exception
                                Return False
                            End Try

                            Try
                                ' The CRC value is valid so send the command to write the block.
                                frmMain.com1.DiscardOutBuffer()
                                Thread.Sleep(50)
                                frmMain.com1.Read(receiveBuffer, 0, 2)
                                ' Check to see if the device sends back aknowledgement.
                                If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then

                                    ' Increment the start address and start to fill the packet array again.
                                    startAddressCalculatedAsPerProfile += dFlashSectorSize
                                    startAddress = startAddressCalculatedAsPerProfile
                                    flashAddressBuffer = BitConverter.GetBytes(startAddress)
                                    sendPacket(0) = flashAddressBuffer(0)
                                    sendPacket(1) = flashAddressBuffer(1)
                                    sendPacket(2) = flashAddressBuffer(2)
                                    sendPacket(3) = flashAddressBuffer(3)
                                    packetByteCounter = 0

                                    ' Fill the entire packet with F's again.
                                    For intCounter = 4 To 64
                                        sendPacket(intCounter) = &HFF
                                    Next intCounter

                                    writeCounter = writeCounter + 1
                                    retryCounter = 0
                                    Exit Do
                                End If
                            Catch exceptionReadACK As Exception
                                Return False
                            End Try
                            If retryCounter = 3 Then
                                Return False
                            End If

                            retryCounter += 1
                        Loop While retryCounter <= 4

                    End If

                Next

            Next

            retryCounter = 0
            Do
                Try
                    ' Compute the CRC value and send the command to 
                    frmMain.com1.DiscardInBuffer()

                    crc = GetCRC(sendPacket, packetByteCounter + 4)
                    temporaryBuffer = BitConverter.GetBytes(crc)
                    sendPacket(packetByteCounter + 4) = temporaryBuffer(0)
                    sendPacket(packetByteCounter + 5) = temporaryBuffer(1)
                    frmMain.com1.Write(sendPacket, 0, packetByteCounter + 6)
                Catch exceptionWriteCRC As Exception
                    Return False
                End Try

                Try
                    ' The CRC value is valid so send the command to write the block.
                    frmMain.com1.DiscardOutBuffer()
                    Thread.Sleep(50)
                    frmMain.com1.Read(receiveBuffer, 0, 2)
                    ' Check to see if the device sends back aknowledgement.
                    If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then

                        writeCounter = writeCounter + 1

                        retryCounter = 0
                        Exit Do
                    End If
                Catch exceptionReadACK As Exception
                    Return False
                End Try

                If retryCounter = 3 Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If
                retryCounter += 1

            Loop While retryCounter <= 4

            ' Send the closing packet with the indicator address.
            flashAddressBuffer = BitConverter.GetBytes(invalidFlashAddressToIndicate)

            sendPacket(0) = flashAddressBuffer(0)
            sendPacket(1) = flashAddressBuffer(1)
            sendPacket(2) = flashAddressBuffer(2)
            sendPacket(3) = flashAddressBuffer(3)

            currentTime = Now
            sendPacket(6) = BitConverter.GetBytes(currentTime.Second).First
            sendPacket(7) = BitConverter.GetBytes(currentTime.Minute).First
            sendPacket(8) = BitConverter.GetBytes(currentTime.Hour).First
            sendPacket(9) = BitConverter.GetBytes(currentTime.DayOfWeek).First
            sendPacket(10) = BitConverter.GetBytes(currentTime.Day).First
            sendPacket(11) = BitConverter.GetBytes(currentTime.Month).First

            temporaryBuffer = BitConverter.GetBytes(currentTime.Year)
            sendPacket(12) = temporaryBuffer(0)
            sendPacket(13) = temporaryBuffer(1)

            ' Always send the entire packet.
            retryCounter = 0
            Do
                Try

                    ' Compute the CRC value and send the command to 
                    frmMain.com1.DiscardInBuffer()

                    crc = GetCRC(sendPacket, 60)
                    temporaryBuffer = BitConverter.GetBytes(crc)
                    sendPacket(60) = temporaryBuffer(0)
                    sendPacket(61) = temporaryBuffer(1)
                    frmMain.com1.Write(sendPacket, 0, 62)
                Catch exceptionWriteCRC As Exception
                    Return False
                End Try

                Try
                    ' The CRC value is valid so send the command to write the block.
                    frmMain.com1.DiscardOutBuffer()
                    frmMain.com1.Read(receiveBuffer, 0, 2)
                    ' Check to see if the device sends back aknowledgement.
                    If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                        retryCounter = 0
                        Return True
                    End If
                Catch exceptionReadACK As Exception
                    Return False
                End Try
                If retryCounter = 3 Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If
                retryCounter += 1
            Loop While retryCounter <= 4

        End If

        Return False

    End Function

#End Region


#Region "Write Configuration to Device"

    Public Function WriteConfigurationtodevice(numericParameter, profileNumber) As Boolean
        Dim flagSendSuccess As Integer = &HF


        Dim convertNumcal(3) As Byte
        Dim packetCnt As Integer = 0
        Dim crcTempBuffer(3) As Byte
        Dim nextCrcVal As UInt16 = 0
        ' profileBytes holds 2570 bytes (indexes 0-2569). GUIMaxIntegerParamsPerProfile*2 +
        ' auxStringsPerProfile*32 must not exceed that, or the fill loops index past its end.
        Dim profileBytes(2569) As Byte ' packet of size 1 row
        Dim sendPacketL(64) As Byte
        Dim sendPacketH(9) As Byte
        Dim profileStartAddrBuff(4) As Byte
        Dim receivePacketTwo(7) As Byte
        Dim paramIdx As Integer = 0
        Dim crcIdx As Integer = 0
        Dim currentTime As DateTime
        Dim profileStartAddr As Integer = Math.Floor(integerParametersStartAddress + profileNumber * ReadProductProperties.GUIMaxIntegerParamsPerProfile * 2 + profileNumber * ReadProductProperties.MaxAuxStringsPerProfile * auxStringParamLengthPerString)
        ' Profiles lie back to back. Each takes GUIMaxIntegerParamsPerProfile words plus
        ' MaxAuxStringsPerProfile strings of auxStringParamLengthPerString bytes. Example: 400
        ' words and 10 strings of 32 bytes give 800 + 320 = 1120 bytes per profile, so profile 10
        ' starts 11200 bytes past integerParametersStartAddress.
        profileStartAddrBuff = BitConverter.GetBytes(CInt(integerParametersStartAddress + profileNumber * ReadProductProperties.GUIMaxIntegerParamsPerProfile * 2 + profileNumber * ReadProductProperties.MaxAuxStringsPerProfile * auxStringParamLengthPerString))

        sendPacketH(0) = &H0
        sendPacketH(1) = &H16
        sendPacketH(2) = profileStartAddrBuff(0)
        sendPacketH(3) = profileStartAddrBuff(1)
        sendPacketH(4) = profileStartAddrBuff(2)
        sendPacketH(5) = profileStartAddrBuff(3)

        For paramIdx = 0 To temporaryParameterArray.GetUpperBound(0) Step 1
            convertNumcal = BitConverter.GetBytes(temporaryParameterArray(paramIdx, 0))
            profileBytes(crcIdx) = convertNumcal(0)
            profileBytes(crcIdx + 1) = convertNumcal(1)
            crcIdx += 2
        Next

        ' Pads the integer area with zeros up to GUIMaxIntegerParamsPerProfile words so the
        ' strings start at a fixed offset. When fewer parameters than the maximum are present,
        ' crcIdx ends at GUIMaxIntegerParamsPerProfile*2. Example: 300 parameters with a maximum
        ' of 400 give 600 data bytes, then 200 zero bytes, with strings from offset 800.
        For crcIdx = crcIdx To (ReadProductProperties.GUIMaxIntegerParamsPerProfile * 2 - 1) Step 1
            profileBytes(crcIdx) = 0
        Next

        For idx = 0 To auxStringsPerProfile - 1
            For idy = 0 To 31
                ' Each string contributes exactly 32 characters as ANSI codes from Asc. Every
                ' Aux_Inputs_Strings32 entry must therefore hold at least 32 characters, or
                ' ElementAt throws and the write ends with False.
                profileBytes(crcIdx) = Asc(Aux_Inputs_Strings32(idx).ToString.ElementAt(idy))
                crcIdx += 1
            Next
        Next

        Try

            frmMain.com1.DiscardInBuffer()
            ' The header frame is 6 bytes, 0x00 0x16 followed by the block address, and it carries
            ' no CRC.
            frmMain.com1.Write(sendPacketH, 0, 6)

            Thread.Sleep(50)
            frmMain.com1.Read(receivePacketTwo, 0, 7)

            ' Checking whether the device is ready to receive the paramater data
            If (receivePacketTwo(0) = flagSendSuccess) And (receivePacketTwo(1) = flagSendSuccess) Then
                packetCnt = 4

                ' A frame goes out when bytes 4-59 hold 56 data bytes (packetCnt reaches 60) or at
                ' the last data byte, crcIdx - 1. Example: a 1120-byte block is sent as exactly 20
                ' frames.
                For cnt = 0 To crcIdx Step 1
                    sendPacketL(packetCnt) = profileBytes(cnt)
                    packetCnt += 1

                    ' Checking whether complete 64 bytes filled, Crc genaration, then write the packet to device
                    If ((packetCnt = 60) Or (cnt = crcIdx - 1)) Then

                        ' Unlike the other write paths, bytes 0-3 of every data frame here are the
                        ' fixed values 0x38, 0, 0, 0 rather than an advancing flash address.
                        sendPacketL(0) = &H38
                        sendPacketL(1) = &H0
                        sendPacketL(2) = &H0
                        sendPacketL(3) = &H0

                        ' Up to five attempts per frame. On the acknowledgement the payload area
                        ' 4-64 is refilled with 0xFF and packetCnt returns to 4 for the next
                        ' frame.
                        For i = 0 To 4 Step 1


                            frmMain.com1.DiscardInBuffer()
                            nextCrcVal = GetCRC(sendPacketL, 60)

                            crcTempBuffer = BitConverter.GetBytes(nextCrcVal)
                            sendPacketL(60) = crcTempBuffer(0)
                            sendPacketL(61) = crcTempBuffer(1)

                            frmMain.com1.Write(sendPacketL, 0, 62) ' writing packet to device
                            frmMain.com1.DiscardOutBuffer()

                            Thread.Sleep(50)
                            frmMain.com1.Read(receivePacketTwo, 0, 2)  ' Reading ack from device

                            If (receivePacketTwo(0) = flagSendSuccess) And (receivePacketTwo(1) = flagSendSuccess) Then
                                For count = 4 To 64 Step 1
                                    sendPacketL(count) = &HFF
                                Next
                                packetCnt = 4
                                i = 0
                                Exit For
                            ElseIf i = 4 Then
                                Return False
                            End If
                        Next

                    End If
                Next

                ' Closing packet with the last CRC value and the time stamp
                sendPacketL(0) = &H0
                ' Closing frame: bytes 0-1 are zero, bytes 2-3 hold the CRC of the last data
                ' frame, and bytes 4-11 hold the time stamp. The fields are in the same order as
                ' in the other closing frames but start two bytes earlier.
                sendPacketL(1) = &H0
                crcTempBuffer = BitConverter.GetBytes(nextCrcVal)
                sendPacketL(2) = crcTempBuffer(0)
                sendPacketL(3) = crcTempBuffer(1)

                currentTime = DateTime.Now
                sendPacketL(4) = BitConverter.GetBytes(currentTime.Second).First
                sendPacketL(5) = BitConverter.GetBytes(currentTime.Minute).First
                sendPacketL(6) = BitConverter.GetBytes(currentTime.Hour).First
                sendPacketL(7) = BitConverter.GetBytes(currentTime.DayOfWeek).First
                sendPacketL(8) = BitConverter.GetBytes(currentTime.Day).First
                sendPacketL(9) = BitConverter.GetBytes(currentTime.Month).First

                crcTempBuffer = BitConverter.GetBytes(currentTime.Year)
                sendPacketL(10) = crcTempBuffer(0)
                sendPacketL(11) = crcTempBuffer(1)

                ' Attempts run with retry 0 to 3, and a fourth failure returns False. On success
                ' the progress bar runs from 0 to 100 in 30 ms steps, about 3 seconds, before True
                ' is returned.
                For retry = 0 To 4 Step 1
                    frmMain.com1.DiscardInBuffer()
                    nextCrcVal = GetCRC(sendPacketL, 60)
                    crcTempBuffer = BitConverter.GetBytes(nextCrcVal)
                    sendPacketL(60) = crcTempBuffer(0)
                    sendPacketL(61) = crcTempBuffer(1)
                    frmMain.com1.Write(sendPacketL, 0, 62)

                    frmMain.com1.DiscardOutBuffer()
                    frmMain.com1.Read(receivePacketTwo, 0, 2)  ' Reading ack from device

                    If (receivePacketTwo(0) = flagSendSuccess) And (receivePacketTwo(1) = flagSendSuccess) Then
                        retry = 0
                        Dim int As Integer = 0
                        Do
                            System.Threading.Thread.Sleep(30)
                            pbParameters.Value = int
                            int = int + 1
                        Loop While int <= 100

                        Return True
                    ElseIf retry = 3 Then
                        Return False
                    End If
                Next

            End If
        Catch execption As Exception
            Return False
        End Try
        Return False
    End Function

#End Region

    Private Function AssignParameterArraysForWritingAndValidation() As Boolean
        ' Assign the parameterArray and then call the function FlashIntegerDataToDevice.
        Select Case frmMain.Parameter_set
            ' temporaryParameterArray is what gets sent. expectedParameterArray is a separate
            ' clone kept for validateWrittenParameters, which overwrites temporaryParameterArray
            ' with the values read back and compares the two.
            Case "17"
                temporaryParameterArray = M_EG1298_R1.Parameter_array_1_7.Clone      ' 17 corresponds to Version 1_7 from S4.7
                expectedParameterArray = M_EG1298_R1.Parameter_array_1_7.Clone
            Case "15"
                temporaryParameterArray = M_EG1299_R1.Parameter_array_1_5.Clone      ' 15 corresponds to Version 1_5 from S4.7
                expectedParameterArray = M_EG1299_R1.Parameter_array_1_5.Clone
            Case "EG1299_R2"
                temporaryParameterArray = M_EG1299__R2.Parameter_array_EG1299_R2.Clone
                expectedParameterArray = M_EG1299__R2.Parameter_array_EG1299_R2.Clone

                '************************************************GC**********************************************************************************
            Case "5"
                temporaryParameterArray = M_GC500__R1.Parameter_array_0_5.Clone      ' 5 corresponds to Version 0_5 from S4.7
                expectedParameterArray = M_GC500__R1.Parameter_array_0_5.Clone
            Case "GC500_R2"
                temporaryParameterArray = M_GC500__R2.Parameter_array_GC500_R2.Clone
                expectedParameterArray = M_GC500__R2.Parameter_array_GC500_R2.Clone
            Case "GC500_R3"
                temporaryParameterArray = M_GC500__R3.Parameter_array_GC500_R3.Clone
                expectedParameterArray = M_GC500__R3.Parameter_array_GC500_R3.Clone
            Case "18"
                temporaryParameterArray = M_GC1100_R1.Parameter_array_1_8.Clone      ' 18 corresponds to Version 1_8 from S4.7
                expectedParameterArray = M_GC1100_R1.Parameter_array_1_8.Clone
            Case "182"
                temporaryParameterArray = M_GC1100__R2.Parameter_array_1_82.Clone
                expectedParameterArray = M_GC1100__R2.Parameter_array_1_82.Clone
            Case "183"
                temporaryParameterArray = M_GC1100_R3.Parameter_array_1_83.Clone
                expectedParameterArray = M_GC1100_R3.Parameter_array_1_83.Clone
            Case "184"
                temporaryParameterArray = M_1100_R4.Parameter_array_1_84.Clone
                expectedParameterArray = M_1100_R4.Parameter_array_1_84.Clone
            Case "12"
                temporaryParameterArray = M_GC1200_R1.Parameter_array_1_2.Clone      ' 12 corresponds to Version 1_2 from S4.7
                expectedParameterArray = M_GC1200_R1.Parameter_array_1_2.Clone
                'Next versions                                                        ' Breaking limit between series 1 and 2
            Case "122"
                temporaryParameterArray = M_GC1200__R2.Parameter_array_1_22.Clone
                expectedParameterArray = M_GC1200__R2.Parameter_array_1_22.Clone
            Case "123"
                temporaryParameterArray = M_GC1200_R3.Parameter_array_1_23.Clone
                expectedParameterArray = M_GC1200_R3.Parameter_array_1_23.Clone
            Case "124"
                temporaryParameterArray = M_1200_R4.Parameter_array_1_24.Clone
                expectedParameterArray = M_1200_R4.Parameter_array_1_24.Clone


            Case "20"
                temporaryParameterArray = M_GC2100_R1.Parameter_array_2_0.Clone      ' 20 corresponds to Version 2_0 from S4.7
                expectedParameterArray = M_GC2100_R1.Parameter_array_2_0.Clone
            Case "21"
                temporaryParameterArray = M_GC2111_31__R1.Parameter_array_2_1.Clone  ' 21 corresponds to Version 2_1 from S4.7
                expectedParameterArray = M_GC2111_31__R1.Parameter_array_2_1.Clone
            Case "GC2111_R2"
                temporaryParameterArray = M_GC2111__R2.ParameterArray_GC2111_R2.Clone
                expectedParameterArray = M_GC2111__R2.ParameterArray_GC2111_R2.Clone
            Case "GC2111_R3"
                temporaryParameterArray = M_GC2111__R3.ParameterArray_GC2111_R3.Clone
                expectedParameterArray = M_GC2111__R3.ParameterArray_GC2111_R3.Clone
            Case "GC2111_R4"
                temporaryParameterArray = M_GC2111__R4.ParameterArray_GC2111_R4.Clone
                expectedParameterArray = M_GC2111__R4.ParameterArray_GC2111_R4.Clone
            Case "GC2112_R40"
                temporaryParameterArray = M_GC2112__R40.ParameterArray_GC2112_R40.Clone
                expectedParameterArray = M_GC2112__R40.ParameterArray_GC2112_R40.Clone
            Case "GC2111_R5"
                temporaryParameterArray = M_GC2111__R5.ParameterArray_GC2111_R5.Clone
                expectedParameterArray = M_GC2111__R5.ParameterArray_GC2111_R5.Clone
            Case "GC2111_R6"
                temporaryParameterArray = M_GC2111__R6.ParameterArray_GC2111_R6.Clone
                expectedParameterArray = M_GC2111__R6.ParameterArray_GC2111_R6.Clone
            Case "GC2113_R1"
                temporaryParameterArray = M_GC2113__R1.ParameterArray_GC2113_R1.Clone
                expectedParameterArray = M_GC2113__R1.ParameterArray_GC2113_R1.Clone
            Case "23"
                temporaryParameterArray = M_GC2112__R1.Parameter_array_2_3.Clone      ' Parameterarray of version 23
                expectedParameterArray = M_GC2112__R1.Parameter_array_2_3.Clone
            Case "GC2X_R1"
                temporaryParameterArray = M_GC2X__R1.Parameter_array_GC2X_R1.Clone
                expectedParameterArray = M_GC2X__R1.Parameter_array_GC2X_R1.Clone
            Case "GC1X_R1"
                temporaryParameterArray = M_GC1X_R1.Parameter_array_GC1X_R1.Clone      ' GC1X_R1 from S5
                expectedParameterArray = M_GC1X_R1.Parameter_array_GC1X_R1.Clone
            Case "GC1100_R6"
                temporaryParameterArray = M_GC1100_R6.Parameter_array_GC1100_R6.Clone      ' GC1100_R6 from S5
                expectedParameterArray = M_GC1100_R6.Parameter_array_GC1100_R6.Clone
            Case "SGC110_R2"
                temporaryParameterArray = M_SGC110__R2.Parameter_array_SGC110_R2.Clone      ' SGC110_R2 from S5
                expectedParameterArray = M_SGC110__R2.Parameter_array_SGC110_R2.Clone
            Case "SGC110_R3"
                temporaryParameterArray = M_SGC110__R3.Parameter_array_SGC110_R3.Clone      ' SGC110_R3 from S5
                expectedParameterArray = M_SGC110__R3.Parameter_array_SGC110_R3.Clone
            Case "SGC120_R2"
                temporaryParameterArray = M_SGC120_R2.Parameter_array_SGC120_R2.Clone      ' SGC120_R2 from S5
                expectedParameterArray = M_SGC120_R2.Parameter_array_SGC120_R2.Clone
            Case "SGC120_R3"
                temporaryParameterArray = M_SGC120_R3.Parameter_array_SGC120_R3.Clone      ' SGC120_R3 from S5
                expectedParameterArray = M_SGC120_R3.Parameter_array_SGC120_R3.Clone
            Case "GC1200_R6"
                temporaryParameterArray = M_GC1200_R6.Parameter_array_GC1200_R6.Clone      ' GC1200_R6 from S5
                expectedParameterArray = M_GC1200_R6.Parameter_array_GC1200_R6.Clone
            Case "GC600_R1"
                temporaryParameterArray = M_GC600__R1.Parameter_array_GC600_R1.Clone
                expectedParameterArray = M_GC600__R1.Parameter_array_GC600_R1.Clone
            Case "GC1031_R1"
                temporaryParameterArray = M_GC1031__R1.Parameter_array_GC1031_R1.Clone      ' GC1031_R1 from S6
                expectedParameterArray = M_GC1031__R1.Parameter_array_GC1031_R1.Clone
            Case "GC1031_R2"
                temporaryParameterArray = M_GC1031__R2.Parameter_array_GC1031_R2.Clone      ' GC1031_R2 from S6
                expectedParameterArray = M_GC1031__R2.Parameter_array_GC1031_R2.Clone
            Case "GC1031_R3"
                temporaryParameterArray = M_GC1031__R3.Parameter_array_GC1031_R3.Clone      ' GC1031_R3 from S6
                expectedParameterArray = M_GC1031__R3.Parameter_array_GC1031_R3.Clone
            Case "GC1031_R4"
                temporaryParameterArray = M_GC1031__R4.Parameter_array_GC1031_R4.Clone      ' GC1031_R4 from S6
                expectedParameterArray = M_GC1031__R4.Parameter_array_GC1031_R4.Clone
            Case "GC1031_R5"
                temporaryParameterArray = M_GC1031__R5.Parameter_array_GC1031_R5.Clone      ' GC1031_R5 from S6
                expectedParameterArray = M_GC1031__R5.Parameter_array_GC1031_R5.Clone
            Case "GC1031_R6"
                temporaryParameterArray = M_GC1031__R6.Parameter_array_GC1031_R6.Clone      ' GC1031_R6 from S6
                expectedParameterArray = M_GC1031__R6.Parameter_array_GC1031_R6.Clone
            Case "GC1031_R7"
                temporaryParameterArray = M_GC1031__R7.Parameter_array_GC1031_R7.Clone      ' GC1031_R7 from S6
                expectedParameterArray = M_GC1031__R7.Parameter_array_GC1031_R7.Clone
            Case "GC2X_R2"
                temporaryParameterArray = M_GC2X__R2.Parameter_array_GC2X_R2.Clone
                expectedParameterArray = M_GC2X__R2.Parameter_array_GC2X_R2.Clone
            Case "GC2X_R3"
                temporaryParameterArray = M_GC2X__R3.Parameter_array_GC2X_R3.Clone
                expectedParameterArray = M_GC2X__R3.Parameter_array_GC2X_R3.Clone
            Case "GC2X_R4"
                temporaryParameterArray = M_GC2X__R4.Parameter_array_GC2X_R4.Clone
                expectedParameterArray = M_GC2X__R4.Parameter_array_GC2X_R4.Clone
            Case "SGC421_R2"
                temporaryParameterArray = M_SGC421__R2.Parameter_array_SGC421_R2.Clone      ' SGC421_R2 from S6
                expectedParameterArray = M_SGC421__R2.Parameter_array_SGC421_R2.Clone
            Case "SGC421_R3"
                temporaryParameterArray = M_SGC421__R3.Parameter_array_SGC421_R3.Clone      ' SGC421_R3 from S6
                expectedParameterArray = M_SGC421__R3.Parameter_array_SGC421_R3.Clone
            Case "GC700_R1"
                temporaryParameterArray = M_GC700__R1.Parameter_array_GC700_R1.Clone
                expectedParameterArray = M_GC700__R1.Parameter_array_GC700_R1.Clone
            Case "GC701_R1"
                temporaryParameterArray = M_GC701__R1.Parameter_array_GC701_R1.Clone
                expectedParameterArray = M_GC701__R1.Parameter_array_GC701_R1.Clone
            Case "88"
                temporaryParameterArray = M_GC711_R1.Parameter_array_GC711_R1.Clone
                expectedParameterArray = M_GC711_R1.Parameter_array_GC711_R1.Clone
            Case "GC711_R2"
                temporaryParameterArray = M_GC711_R2.Parameter_array_GC711_R2.Clone
                expectedParameterArray = M_GC711_R2.Parameter_array_GC711_R2.Clone
            Case "GC611_R2"
                temporaryParameterArray = M_GC611_R2.Parameter_array_GC611_R2.Clone
                expectedParameterArray = M_GC611_R2.Parameter_array_GC611_R2.Clone
            Case "GC811_R1"
                temporaryParameterArray = M_GC811__R1.ParameterArrayGC811_R1.Clone
                expectedParameterArray = M_GC811__R1.ParameterArrayGC811_R1.Clone
            Case "GC1213_R1"
                temporaryParameterArray = M_GC1213_R1.ParameterArrayGC1213_R1.Clone
                expectedParameterArray = M_GC1213_R1.ParameterArrayGC1213_R1.Clone
            Case "GC1203_R3"
                temporaryParameterArray = M_GC1203__R3.ParameterArray_GC1203_R3.Clone
                expectedParameterArray = M_GC1203__R3.ParameterArray_GC1203_R3.Clone
            Case "GC1204_R1"
                temporaryParameterArray = M_GC1204__R1.ParameterArray_GC1204_R1.Clone
                expectedParameterArray = M_GC1204__R1.ParameterArray_GC1204_R1.Clone
            Case "GC1211_R6"
                temporaryParameterArray = M_GC1211_R6.ParameterArray_GC1211_R6.Clone
                expectedParameterArray = M_GC1211_R6.ParameterArray_GC1211_R6.Clone
            Case "GC1111_R1"
                temporaryParameterArray = M_GC1111_R1.ParameterArray_GC1111_R1.Clone
                expectedParameterArray = M_GC1111_R1.ParameterArray_GC1111_R1.Clone
            Case "GC1211_R7"
                temporaryParameterArray = M_GC1211__R7.ParameterArray_GC1211_R7.Clone
                expectedParameterArray = M_GC1211__R7.ParameterArray_GC1211_R7.Clone
            Case "GC1211_R8"
                temporaryParameterArray = M_GC1211__R8.ParameterArray_GC1211_R8.Clone
                expectedParameterArray = M_GC1211__R8.ParameterArray_GC1211_R8.Clone
            Case "GC1111_R2"
                temporaryParameterArray = M_GC1111_R2.ParameterArray_GC1111_R2.Clone
                expectedParameterArray = M_GC1111_R2.ParameterArray_GC1111_R2.Clone
            Case Else
                MsgBox("Software version of configuration file and device does not match." & vbNewLine & "Please select correct configuration file version.")
                Me.Close()
                Return False
        End Select
        Return True
    End Function


#Region "Validate Written Parameters"

    ''' <summary>
    ''' Reads the integer block back into temporaryParameterArray and the strings into the auxiliary
    ''' string arrays. It then compares column 0 entry by entry against expectedParameterArray, and
    ''' any differing entry returns False.
    ''' </summary>
    Public Function validateWrittenParameters() As Boolean
        Dim prioritySeries As UInt16 = 0
        Dim blockCounter As Integer = 0
        Dim checkVar As Boolean = False
        Dim parameterCRCBuffer(4) As Byte

        sendBuffer(0) = &H0
        sendBuffer(1) = &H3

        'Send the operator code

        ' Add the address as needed.


        If numberOfProfilesPerProduct > 1 Then

            ' For multi-profile products this reads the block after all profiles. That is the same
            ' address FlashIntegerDataToDevice writes for sets other than GC1203_R3 and GC1204_R1.
            parameterCRCBuffer = BitConverter.GetBytes(integerParametersStartAddress + numberOfProfilesPerProduct * guiIntegerParamsPerProfile * 2)

        Else
            parameterCRCBuffer = BitConverter.GetBytes(integerParametersStartAddress + (numberOfProfilesPerProduct - 1) * guiIntegerParamsPerProfile * 2)

        End If

        Array.Copy(parameterCRCBuffer, 0, sendBuffer, 2, 4)


        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(sendBuffer, 0, 7)

        Catch exceptionWriteACK As Exception
            Return False
        End Try

        Try

            frmMain.com1.Read(receiveBuffer, 0, 7)

            ' Check to see if the device sends back acknowledgement.
            If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then

                ' Acknowledgement is recieved from the device and can start receiving the data from device
                flagPacketreceived = True
            Else
                ' No packet is recieved from device. So start the configuration discovery
                Return False
            End If

        Catch exception As Exception
            Return False

        End Try

        ' If the flag is set then do the configuration discovery
        If flagPacketreceived Then

            While blockCounter < temporaryParameterArray.GetUpperBound(0)
                ' Clear the buffers
                Array.Clear(sendBuffer, 0, 7)
                sendBuffer(0) = &HF
                sendBuffer(1) = &HF

                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(sendBuffer, 0, 2)

                    ' Same retry rule as the integer read: at most four packets per request, with
                    ' 0x0F 0x00 asking for a repeat after a bad CRC.
                    For j = 0 To 4

                        frmMain.com1.DiscardOutBuffer()
                        Thread.Sleep(50)
                        frmMain.com1.Read(receivePacket, 0, 62)
                        ' Compute the CRC value
                        crc = GetCRC(receivePacket, 60)
                        temporaryCRC = BitConverter.ToUInt16(receivePacket, 60)

                        If crc = temporaryCRC Then

                            For x = 0 To 58 Step 2
                                prioritySeries = BitConverter.ToUInt16(receivePacket, x)

                                If prioritySeries <> &HFFFF Then


                                    temporaryParameterArray(blockCounter, 0) = prioritySeries

                                    blockCounter = blockCounter + 1


                                    If blockCounter > temporaryParameterArray.GetUpperBound(0) Then
                                        pbParameters.Value = 100
                                        checkVar = True
                                        GoTo [Exit]
                                    End If



                                Else
                                    ' An erased word means the block holds no parameters. checkVar
                                    ' stays False, so the validation returns False after the
                                    ' session is closed.
                                    MsgBox("The device does not contain any parameters.", MsgBoxStyle.Exclamation)
                                    GoTo [Exit]
                                End If

                            Next
                            Exit For

                        Else

                            If j = 3 Then
                                Return False

                            End If

                            ' Clear the buffers
                            Array.Clear(sendBuffer, 0, 7)
                            sendBuffer(0) = &HF
                            sendBuffer(1) = &H0

                            frmMain.com1.DiscardInBuffer()
                            frmMain.com1.Write(sendBuffer, 0, 2)

                        End If

                    Next

                Catch exceptionReadPacket As Exception
                    Me.Cursor = Cursors.Default
                    Return False

                End Try
                ' Refresh repaints the bar, because the Sleep calls keep the message loop from
                ' running during the read.
                pbParameters.Value = (blockCounter / temporaryParameterArray.GetUpperBound(0)) * 100
                Me.Refresh()
            End While
[Exit]:
            sendBuffer(0) = &H0
            sendBuffer(1) = &H0

            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(sendBuffer, 0, 2)
            Catch exceptionExit As Exception
                Return False

            End Try

            Try

                frmMain.com1.DiscardOutBuffer()
                frmMain.com1.Read(receiveBuffer, 0, 2)
            Catch exceptionRead As Exception
                Return False
            End Try

        End If
        ' And does not short-circuit, so the string read runs, and replaces the auxiliary strings
        ' with device content, even when the integer read failed.
        checkVar = checkVar And ReadAuxiliaryStringsFromDevice()
        ' actualParameterArray becomes the same array object as temporaryParameterArray, not a
        ' copy. The comparison below is between the device values and the clone taken before
        ' writing.
        actualParameterArray = temporaryParameterArray
        If checkVar = True Then
            If actualParameterArray.GetUpperBound(0) = expectedParameterArray.GetUpperBound(0) Then
                For blockidx = 0 To temporaryParameterArray.GetUpperBound(0)
                    If actualParameterArray(blockidx, 0) = expectedParameterArray(blockidx, 0) Then
                    Else
                        Return False
                    End If
                Next

            End If
        Else
            Return False

        End If

        Return True

    End Function
#End Region

#Region "Update Time of the access"

    Public Function UpadateDataTime() As Boolean

        Dim flagReady As Boolean = False
        Dim currentTime As DateTime
        Dim convertNumCal(2) As Byte

        ' Clears cached culture and time zone data so that Now below uses the system's current
        ' local time zone, even if it changed while the program was running.
        Globalization.CultureInfo.CurrentCulture.ClearCachedData()
        sendBuffer(0) = &H0
        sendBuffer(1) = &H6

        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(sendBuffer, 0, 7)
        Catch EXEP1 As Exception
            Return False
        End Try

        Try
            Thread.Sleep(100)
            frmMain.com1.Read(receiveBuffer, 0, 7)

            If (receiveBuffer(0) = &HF) And (receiveBuffer(1) = &HF) Then
                flagReady = True

            Else
                Return False
            End If

        Catch exception As Exception
            Return False

        End Try

        ' Zeroing sendBlock makes bytes 8-59 zero, so the CRC over 60 bytes covers a known frame.
        Array.Clear(sendBlock, 0, sendBlock.Length)

        If flagReady Then
            currentTime = Now

            ' Frame layout: bytes 0-5 hold second, minute, hour, day of week (Sunday = 0), day and
            ' month; bytes 6-7 the year, low byte first; and bytes 60-61 the CRC over bytes 0-59.
            sendBlock(0) = BitConverter.GetBytes(currentTime.Second).First
            sendBlock(1) = BitConverter.GetBytes(currentTime.Minute).First
            sendBlock(2) = BitConverter.GetBytes(currentTime.Hour).First
            sendBlock(3) = BitConverter.GetBytes(currentTime.DayOfWeek).First
            sendBlock(4) = BitConverter.GetBytes(currentTime.Day).First
            sendBlock(5) = BitConverter.GetBytes(currentTime.Month).First

            convertNumCal = BitConverter.GetBytes(currentTime.Year)
            sendBlock(6) = convertNumCal(0)
            sendBlock(7) = convertNumCal(1)

        End If


        ' Always send the entire packet.
        Dim counter = 0
        ' Up to four attempts, with counter running 0 to 3. An acknowledged frame returns True at
        ' once.
        Do
            Try
                ' Compute the CRC value and send the command to 
                frmMain.com1.DiscardInBuffer()
                crc = GetCRC(sendBlock, 60)
                temporaryBuffer = BitConverter.GetBytes(crc)
                sendBlock(60) = temporaryBuffer(0)
                sendBlock(61) = temporaryBuffer(1)
                frmMain.com1.Write(sendBlock, 0, 62)

            Catch exceptionWriteCRC As Exception
                Return False
            End Try

            Try
                ' The CRC value is valid so send the command to write the block.
                frmMain.com1.DiscardOutBuffer()
                Thread.Sleep(100)
                frmMain.com1.Read(receiveBuffer, 0, 2)
                ' Check to see if the device sends back aknowledgement.
                If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                    counter = 0
                    Return True
                End If

            Catch exceptionReadACK As Exception
                Return False

            End Try

            If counter = 3 Then
                Return False
            End If

            counter += 1

        Loop While counter <= 4

        Return True

    End Function



#End Region

#Region "Read from device"
    Protected Function ReadFromDevice() As Boolean

        Dim flagPass As Boolean = False
        Dim flagReadAux As Boolean = False
        Try
            ' If the parameters are to be read from the device, then read the configuration file associated to the device.
            If frmMain.f_upload_parameters Then

                ' The set reported by the device replaces the one chosen in the GUI before the
                ' array is picked, so the read uses the layout and parameter count the device has.
                Dim deviceParamSetName As String = frmMain.Device_Parameter_set

                ' Assign the version of the configuration file required by the device from the device to the GUI.
                ' This assignment links the GUI and the device for reading and writing.
                frmMain.Parameter_set = frmMain.Device_Parameter_set
                lbConnect.Text = "Device is connected"

                ' Assign appropriate paramater array and clone it to the defaultParamArray. Then, read the parameters from the device.
                If parameterArrayToBePassed() = True Then

                    ' The strings are read only after all integer parameters have arrived. Any
                    ' failure leaves flagReadAux False and skips every update below, so the module
                    ' arrays keep their previous values.
                    If ReadIntegerParametersFromDevice() = True Then

                        ' If all the parameters are unread yet, read them.
                        flagReadAux = ReadAuxiliaryStringsFromDevice()

                    End If
                End If
            End If

            ' If the parameters has been read from the device, then assign the value to the GUI controls.
            If flagReadAux = True Then

                ' Each result is stored before the results are combined, so all four steps run
                ' even if an earlier one fails.
                flagPass = AssignReadParametersToParameterArray()
                Dim flagInitializeDataTable As Boolean = InitialiseDataTable()
                Dim flagGenerateDataTable As Boolean = GenerateDataTable(False, "")

                Dim flagInitialiseControls As Boolean = frmMain.InitialiseControlsFromFile()

                flagPass = flagPass And flagInitializeDataTable And flagGenerateDataTable And flagInitialiseControls

            End If

            ' Check whether the device flashing fails.
            If flagPass = True Then
                MsgBox("Successfully read the configuration from the device.", MsgBoxStyle.Information)
                ' Restart the serial listener and allow control of the GUI
                frmMain.f_do_polling = True
                flagPass = False
                Me.Close()
                System.Threading.Thread.Sleep(50)
            Else
                MsgBox("Error in reading the configuration from the device. Please try again.", MsgBoxStyle.Exclamation)
                frmMain.CreateNewFile()
                ' Restart the serial listener and allow control of the GUI
                frmMain.f_do_polling = True
                flagPass = False
                Me.Close()
                System.Threading.Thread.Sleep(50)

            End If


        Catch exception As Exception
            Return flagPass
        End Try

        Return flagPass


    End Function

#End Region


#Region "Read Integer Parameters From Device"
    ' Note: The original readFromDevice() was modified to the ReadIntergerParametersFromDevice()
    ' so as to combine the reading of different types of parameters. readFromDevice() function was
    ' solely designed to read integer parameters only and is very specific to integer parameters.
    Protected Function ReadIntegerParametersFromDevice() As Boolean
        Dim blockCounter As Integer = 0
        Dim prioritySeries As UInt16 = 0

        Dim parameterCRCBuffer(4) As Byte
        Dim flagReadIP As Boolean = False

        ' Command 0x00 0x03 with the block address opens a read session. The device then answers
        ' each 0x0F 0x0F request with one 62-byte packet.
        sendBuffer(0) = &H0
        sendBuffer(1) = &H3

        If numberOfProfilesPerProduct > 1 Then

            ' Check if the profile parameters are being read/written.
            If frmMain.Parameter_set = "GC1203_R3" Or frmMain.Parameter_set = "GC1204_R1" Then
                ' GC1203_R3 and GC1204_R1 read the active profile's block, at base +
                ' (active_profile - 1) * guiIntegerParamsPerProfile * 2.
                parameterCRCBuffer = BitConverter.GetBytes(integerParametersStartAddress + (frmMain.active_profile - 1) * guiIntegerParamsPerProfile * 2)
            ElseIf frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC500_R3" Or
                    frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC1200_R6" Or
                    frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC2X_R4" Or
                    frmMain.Parameter_set = "GC1031_R7" Or
                    frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or
                    frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or
                    frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then


                ' These sets store each profile as GUIMaxIntegerParamsPerProfile words followed by
                ' MaxAuxStringsPerProfile strings of 32 bytes, and the block read here lies after
                ' numberOfProfilesPerProduct such profiles. It matches the address
                ' WriteConfigurationtodevice writes for profile number 10 only while
                ' numberOfProfilesPerProduct is 10 and auxStringParamLengthPerString is 32. Keep
                ' both formulas and the set lists in step.
                parameterCRCBuffer = BitConverter.GetBytes(integerParametersStartAddress + numberOfProfilesPerProduct * ReadProductProperties.GUIMaxIntegerParamsPerProfile * 2 + numberOfProfilesPerProduct * ReadProductProperties.MaxAuxStringsPerProfile * 32) 'this is with use of other profile elements added after integer params for 2 ints elements
            Else
                parameterCRCBuffer = BitConverter.GetBytes(integerParametersStartAddress + numberOfProfilesPerProduct * guiIntegerParamsPerProfile * 2)
            End If
        Else
            'In this case, there is only one profile and we skip all parameters information
            parameterCRCBuffer = BitConverter.GetBytes(integerParametersStartAddress + (numberOfProfilesPerProduct - 1) * guiIntegerParamsPerProfile * 2)
        End If

        Try
            Array.Copy(parameterCRCBuffer, 0, sendBuffer, 2, 4)

            Try
                ' DiscardInBuffer throws on a closed port, so it is skipped then. The Write below
                ' still throws, and its Catch returns False.
                If frmMain.com1.IsOpen Then frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(sendBuffer, 0, 7)
            Catch exceptionWriteACK As Exception
                Return False
            End Try

            Try
                Thread.Sleep(60)
                frmMain.com1.Read(receiveBuffer, 0, 7)

                ' Check to see if the device sends back acknowledgement.
                If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                    ' Acknowledgement is recieved from the device and 
                    ' can start receiving the data from device
                    flagPacketreceived = True
                Else
                    ' No packet is recieved from device. So start the configuration discovery
                    Return False
                End If
            Catch exception As Exception
                Return False
            End Try

            If flagPacketreceived Then
                ' Each 0x0F 0x0F request asks for the next packet. The reply is 62 bytes: 60 data
                ' bytes holding 30 words, then the CRC over them in bytes 60-61.
                While (blockCounter <= parameterArrayPassed.GetUpperBound(0))

                    Array.Clear(sendBuffer, 0, 7)
                    sendBuffer(0) = &HF
                    sendBuffer(1) = &HF

                    Try
                        frmMain.com1.DiscardInBuffer()
                        frmMain.com1.Write(sendBuffer, 0, 2)

                        ' Up to four packets per request. A CRC mismatch at intCounter 0 to 2 asks
                        ' for a repeat, and a mismatch at intCounter 3 fails the read, so the
                        ' fifth pass is never reached.
                        For intCounter = 0 To 4

                            frmMain.com1.DiscardOutBuffer()
                            Thread.Sleep(50)
                            frmMain.com1.Read(receivePacket, 0, 62)
                            ' Compute the CRC value
                            crc = GetCRC(receivePacket, 60)
                            temporaryCRC = BitConverter.ToUInt16(receivePacket, 60)

                            ' For other packets, compute the CRC and compare the CRC value with the incoming CRC value.
                            If crc = temporaryCRC Then
                                ' If the CRC values are the same then read the data from the packet into the data block array.
                                For packetcounter = 0 To 58 Step 2

                                    prioritySeries = BitConverter.ToUInt16(receivePacket, packetcounter)
                                    ' A word of 0xFFFF ends the read because it is taken as erased
                                    ' flash, so a parameter whose 16-bit value is 0xFFFF cannot be
                                    ' read back. Other words come back unsigned, from 0 to 65535,
                                    ' so a parameter written from -5 returns as 65531.
                                    If prioritySeries <> &HFFFF Then
                                        parameterArrayPassed(blockCounter, 0) = prioritySeries
                                        blockCounter = blockCounter + 1
                                        ' The read stops as soon as the last array slot is filled,
                                        ' even in mid-packet; the remaining words of that packet
                                        ' are ignored.
                                        If blockCounter > parameterArrayPassed.GetUpperBound(0) Then

                                            pbParameters.Value = 100

                                            GoTo [Exit]
                                        End If

                                    Else
                                        MsgBox("Device does not contain any parameters.", MsgBoxStyle.Information)
                                        Return False

                                    End If

                                Next
                                Exit For

                            Else
                                ' Check if the retry count is equal to 3, if so then go to the error display,
                                ' else start sending the request again
                                If intCounter = 3 Then
                                    ' Write Data Error
                                    Return False

                                End If

                                ' Clear the buffers
                                Array.Clear(sendBuffer, 0, 7)
                                ' 0x0F 0x00 asks the device to send the same packet again after a
                                ' CRC mismatch.
                                sendBuffer(0) = &HF
                                sendBuffer(1) = &H0

                                frmMain.com1.DiscardInBuffer()
                                frmMain.com1.Write(sendBuffer, 0, 2)

                            End If
                        Next

                    Catch exceptionReadPacket As Exception
                        Me.Cursor = Cursors.Default
                        Return False

                    End Try
                    ' update progress bar
                    pbParameters.Value = (blockCounter / parameterArrayPassed.GetUpperBound(0)) * 100
                    Me.Refresh()

                End While
[Exit]:
                ' 0x00 0x00 ends the read session. The device's 2-byte reply is read but its
                ' content is not checked.
                sendBuffer(0) = &H0
                sendBuffer(1) = &H0

                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(sendBuffer, 0, 2)
                Catch exceptionExit As Exception
                    Return False
                End Try

                Try

                    frmMain.com1.DiscardOutBuffer()
                    frmMain.com1.Read(receiveBuffer, 0, 2)

                    flagReadIP = True
                Catch exceptionRead As Exception
                    Return False

                End Try
            End If

        Catch ex As Exception
            Return False
        End Try

        Return flagReadIP

    End Function
#End Region

#Region "Read Strings From Device"


    ''' <summary>
    ''' Reads one profile's auxiliary strings character by character into the existing strings. It
    ''' uses 32-character rows for the one-block sets and auxiliaryStringsLength rows otherwise.
    ''' </summary>
    Protected Function ReadAuxiliaryStringsFromDevice() As Boolean

        Dim blockcounter As Integer = 0
        Dim parameterCRCBuffer(4) As Byte
        Dim rowCount As Integer = 0
        Dim columnCount As Integer = 0

        ' Step 1: Set the start address of the block to be written. Send the command with
        ' the address to the target to set up the block area. The block is written in *one*
        ' send operation so the start address is set to the beginning of the block area (aprameter area)
        ' with flash sector size of 1 KByte.
        sendBuffer(0) = &H0
        sendBuffer(1) = &H3


        If numberOfProfilesPerProduct > 1 Then

            If frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC500_R3" Or
                    frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC1200_R6" Or
                    frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC2X_R4" Or
                    frmMain.Parameter_set = "GC1031_R7" Or
                    frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or
                    frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or
                    frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then

                ' For these sets the strings sit GUIMaxIntegerParamsPerProfile*2 bytes into the
                ' block the integer read uses. That is where WriteConfigurationtodevice places
                ' them, after the zero-padded integer area. Example: with a maximum of 400 words
                ' the strings start 800 bytes after the integer block start.
                parameterCRCBuffer = BitConverter.GetBytes(integerParametersStartAddress _
                    + numberOfProfilesPerProduct * ReadProductProperties.GUIMaxIntegerParamsPerProfile * 2 _
                    + numberOfProfilesPerProduct * ReadProductProperties.MaxAuxStringsPerProfile * 32 + ReadProductProperties.GUIMaxIntegerParamsPerProfile * 2)    'For OldAppl, auxString after integer params and align to 64 bytes - then the *2 though obnoxious
            Else
                ' Other multi-profile sets keep strings in their own area, after
                ' numberOfProfilesPerProduct profiles of auxStringsPerProfile strings. This is the
                ' same address FlashStringDataToDevice writes.
                parameterCRCBuffer = BitConverter.GetBytes(stringParametersStartAddress + numberOfProfilesPerProduct * auxStringsPerProfile * auxStringParamLengthPerString)
            End If
        Else
            parameterCRCBuffer = BitConverter.GetBytes(stringParametersStartAddress + (numberOfProfilesPerProduct - 1) * auxStringsPerProfile * auxStringParamLengthPerString)

        End If


        ' Add the address as needed.
        Array.Copy(parameterCRCBuffer, 0, sendBuffer, 2, 4)


        ' Step 2: Erase the sector using the DeviceIO Write command
        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(sendBuffer, 0, 7)
        Catch exceptionWriteACK As Exception
            Return False
        End Try

        ' Wait for acknowledgement from the device.
        Try
            Thread.Sleep(60)
            frmMain.com1.Read(receiveBuffer, 0, 7)

            ' Check to see if the device sends back acknowledgement.
            If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then

                ' Acknowledgement is recieved from the device and can start receiving the data from device
                flagPacketreceived = True
            Else
                ' No packet is recieved from device. So start the configuration discovery
                Return False
            End If

        Catch exception As Exception
            Return False

        End Try

        ' If the flag is set then do the configuration discovery
        If flagPacketreceived Then

            ' blockcounter counts characters, not parameters. The loop ends after
            ' auxStringsPerProfile * auxStringParamLengthPerString bytes, and each packet supplies
            ' up to 60 of them from bytes 0-59, since read packets carry no address.
            While blockcounter < auxStringsPerProfile * auxStringParamLengthPerString
                Array.Clear(sendBuffer, 0, 7)
                sendBuffer(0) = &HF
                sendBuffer(1) = &HF

                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(sendBuffer, 0, 2)

                    For intCounter = 0 To 4

                        frmMain.com1.DiscardOutBuffer()
                        Thread.Sleep(50)
                        frmMain.com1.Read(receivePacket, 0, 62) 'Receive 62 bytes from device.
                        ' Compute the CRC value
                        crc = GetCRC(receivePacket, 60)
                        temporaryCRC = BitConverter.ToUInt16(receivePacket, 60)

                        ' Update the CRC value by using the computed value.
                        If crc = temporaryCRC Then
                            ' If the CRC values are the same then read the data from the packet into the block array, otherwise return error
                            ' to the calling function that the device did not receive packet successfuly.
                            If frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC500_R3" _
                                Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC1200_R6" _
                                Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC2X_R4" _
                                Or frmMain.Parameter_set = "GC1031_R7" _
                                Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" _
                                Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" _
                                Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" _
                                 Then
                                For packetcounter = 0 To 59
                                    ' Bytes go into 32-character rows, so byte 45 lands in row 1,
                                    ' column 13. Remove followed by Insert replaces one character,
                                    ' so each Aux_Inputs_Strings32 entry must already be long
                                    ' enough to hold the column, or Remove throws.
                                    rowCount = Math.Floor((blockcounter) / 32)
                                    columnCount = blockcounter - rowCount * 32
                                    Aux_Inputs_Strings32(rowCount) = Aux_Inputs_Strings32(rowCount).ToString.Remove(columnCount, 1)
                                    ' ChrW maps each received byte to the character with the same
                                    ' code, 0 to 255.
                                    Aux_Inputs_Strings32(rowCount) = Aux_Inputs_Strings32(rowCount).ToString.Insert(columnCount, ChrW(receivePacket(packetcounter)))
                                    blockcounter += 1

                                    ' If total bytes received is equal to the limit of string parameters per product then exit
                                    If blockcounter >= auxStringsPerProfile * auxStringParamLengthPerString Then
                                        GoTo [Exit]
                                    End If
                                Next packetcounter
                                Exit For
                            End If
                            For packetcounter = 0 To 59
                                ' The other sets use 20-character rows, so byte 45 lands in row 2,
                                ' column 5.
                                rowCount = Math.Floor((blockcounter) / auxiliaryStringsLength)
                                columnCount = blockcounter - rowCount * auxiliaryStringsLength
                                Aux_Inputs_Strings(rowCount) = Aux_Inputs_Strings(rowCount).ToString.Remove(columnCount, 1)
                                Aux_Inputs_Strings(rowCount) = Aux_Inputs_Strings(rowCount).ToString.Insert(columnCount, ChrW(receivePacket(packetcounter)))
                                blockcounter += 1

                                ' If total bytes received is equal to the limit of string parameters per product then exit
                                If blockcounter >= auxStringsPerProfile * auxStringParamLengthPerString Then
                                    GoTo [Exit]
                                End If
                            Next packetcounter
                            Exit For
                        Else
                            ' Check if the retry count is equal to 3, if so then go to the error display,
                            ' else start sending the request again
                            If intCounter = 3 Then
                                ' Write Data Error
                                Return False
                            End If

                            ' Clear the buffers
                            Array.Clear(sendBuffer, 0, 7)
                            sendBuffer(0) = &HF
                            sendBuffer(1) = &H0
                            frmMain.com1.DiscardInBuffer()
                            frmMain.com1.Write(sendBuffer, 0, 2)
                        End If

                    Next
                Catch exceptionReadPacket As Exception
                    Me.Cursor = Cursors.Default
                    Return False
                End Try

            End While

[Exit]:
            sendBuffer(0) = &H0
            sendBuffer(1) = &H0

            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(sendBuffer, 0, 2) ' writing packet to device
            Catch exceptionExit As Exception
                Return False
            End Try

            Try
                frmMain.com1.DiscardOutBuffer()
                frmMain.com1.Read(receiveBuffer, 0, 2)
            Catch exceptionRead As Exception
                Return False
            End Try
        End If

        Return True
    End Function


#End Region

#Region "Parameter Array To Be Passed"

    Protected Function parameterArrayToBePassed() As Boolean
        Dim paramArrayPassed As Boolean = True

        Try

            ' Clone makes an independent copy of the module's Integer array. The device read fills
            ' this copy, and the module array is overwritten only in
            ' AssignReadParametersToParameterArray once the integer and string reads have both
            ' succeeded. The cases here must match those of
            ' AssignParameterArraysForWritingAndValidation and
            ' AssignReadParametersToParameterArray.
            Select Case frmMain.Parameter_set

                Case "17"
                    parameterArrayPassed = M_EG1298_R1.Parameter_array_1_7.Clone     ' 17 corresponds to Version 1_7 from S4.7

                Case "15"
                    parameterArrayPassed = M_EG1299_R1.Parameter_array_1_5.Clone      ' 15 corresponds to Version 1_5 from S4.7
                Case "EG1299_R2"
                    parameterArrayPassed = M_EG1299__R2.Parameter_array_EG1299_R2.Clone
                    '****************************************************** GC *****************************************************
                Case "5"
                    parameterArrayPassed = M_GC500__R1.Parameter_array_0_5.Clone      ' 5 corresponds to Version 0_5  from S4.7
                Case "GC500_R2"
                    parameterArrayPassed = M_GC500__R2.Parameter_array_GC500_R2.Clone
                Case "GC500_R3"
                    parameterArrayPassed = M_GC500__R3.Parameter_array_GC500_R3.Clone
                Case "18"
                    parameterArrayPassed = M_GC1100_R1.Parameter_array_1_8.Clone     ' 18 corresponds to Version 1_8  from S4.7
                Case "182"
                    parameterArrayPassed = M_GC1100__R2.Parameter_array_1_82.Clone
                Case "183"
                    parameterArrayPassed = M_GC1100_R3.Parameter_array_1_83.Clone
                Case "184"
                    parameterArrayPassed = M_1100_R4.Parameter_array_1_84.Clone
                Case "12"
                    parameterArrayPassed = M_GC1200_R1.Parameter_array_1_2.Clone
                Case "122"
                    parameterArrayPassed = M_GC1200__R2.Parameter_array_1_22.Clone
                Case "123"
                    parameterArrayPassed = M_GC1200_R3.Parameter_array_1_23.Clone
                Case "124"
                    parameterArrayPassed = M_1200_R4.Parameter_array_1_24.Clone


                Case "21"
                    parameterArrayPassed = M_GC2111_31__R1.Parameter_array_2_1.Clone     ' 21 corresponds to Version 2_1  from S4.7
                Case "GC2111_R2"
                    parameterArrayPassed = M_GC2111__R2.ParameterArray_GC2111_R2.Clone
                Case "GC2111_R3"
                    parameterArrayPassed = M_GC2111__R3.ParameterArray_GC2111_R3.Clone
                Case "GC2111_R4"
                    parameterArrayPassed = M_GC2111__R4.ParameterArray_GC2111_R4.Clone
                Case "GC2111_R5"
                    parameterArrayPassed = M_GC2111__R5.ParameterArray_GC2111_R5.Clone
                Case "GC2111_R6"
                    parameterArrayPassed = M_GC2111__R6.ParameterArray_GC2111_R6.Clone
                Case "GC2113_R1"
                    parameterArrayPassed = M_GC2113__R1.ParameterArray_GC2113_R1.Clone
                Case "GC2112_R40"
                    parameterArrayPassed = M_GC2112__R40.ParameterArray_GC2112_R40.Clone
                Case "20"
                    parameterArrayPassed = M_GC2100_R1.Parameter_array_2_0.Clone      ' 20 corresponds to Version 2_0  from S4.7

                Case "23"
                    parameterArrayPassed = M_GC2112__R1.Parameter_array_2_3.Clone
                Case "GC2X_R1"
                    parameterArrayPassed = M_GC2X__R1.Parameter_array_GC2X_R1.Clone
                Case "GC1X_R1"
                    parameterArrayPassed = M_GC1X_R1.Parameter_array_GC1X_R1.Clone      ' GC1X_R1 from S5
                Case "GC1100_R6"
                    parameterArrayPassed = M_GC1100_R6.Parameter_array_GC1100_R6.Clone      ' GC1100_R6 from S5
                Case "SGC110_R2"
                    parameterArrayPassed = M_SGC110__R2.Parameter_array_SGC110_R2.Clone      ' SGC110_R2 from S5
                Case "SGC110_R3"
                    parameterArrayPassed = M_SGC110__R3.Parameter_array_SGC110_R3.Clone      ' SGC110_R3 from S5
                Case "SGC120_R2"
                    parameterArrayPassed = M_SGC120_R2.Parameter_array_SGC120_R2.Clone      ' SGC120_R2 from S5
                Case "SGC120_R3"
                    parameterArrayPassed = M_SGC120_R3.Parameter_array_SGC120_R3.Clone      ' SGC120_R3 from S5
                Case "GC1200_R6"
                    parameterArrayPassed = M_GC1200_R6.Parameter_array_GC1200_R6.Clone      ' GC1200_R6 from S5
                Case "GC600_R1"
                    parameterArrayPassed = M_GC600__R1.Parameter_array_GC600_R1.Clone
                Case "GC1031_R1"
                    parameterArrayPassed = M_GC1031__R1.Parameter_array_GC1031_R1.Clone      ' GC1031_R1 from S6
                Case "GC1031_R2"
                    parameterArrayPassed = M_GC1031__R2.Parameter_array_GC1031_R2.Clone      ' GC1031_R2 from S6
                Case "GC1031_R3"
                    parameterArrayPassed = M_GC1031__R3.Parameter_array_GC1031_R3.Clone      ' GC1031_R3 from S6
                Case "GC1031_R4"
                    parameterArrayPassed = M_GC1031__R4.Parameter_array_GC1031_R4.Clone      ' GC1031_R4 from S6
                Case "GC1031_R5"
                    parameterArrayPassed = M_GC1031__R5.Parameter_array_GC1031_R5.Clone      ' GC1031_R5 from S6
                Case "GC1031_R6"
                    parameterArrayPassed = M_GC1031__R6.Parameter_array_GC1031_R6.Clone      ' GC1031_R6 from S6
                Case "GC1031_R7"
                    parameterArrayPassed = M_GC1031__R7.Parameter_array_GC1031_R7.Clone      ' GC1031_R7 from S6
                Case "GC2X_R2"
                    parameterArrayPassed = M_GC2X__R2.Parameter_array_GC2X_R2.Clone
                Case "GC2X_R3"
                    parameterArrayPassed = M_GC2X__R3.Parameter_array_GC2X_R3.Clone
                Case "GC2X_R4"
                    parameterArrayPassed = M_GC2X__R4.Parameter_array_GC2X_R4.Clone
                Case "SGC421_R2"
                    parameterArrayPassed = M_SGC421__R2.Parameter_array_SGC421_R2.Clone      ' SGC421_R2 from S6
                Case "SGC421_R3"
                    parameterArrayPassed = M_SGC421__R3.Parameter_array_SGC421_R3.Clone      ' SGC421_R3 from S6
                Case "GC700_R1"
                    parameterArrayPassed = M_GC700__R1.Parameter_array_GC700_R1.Clone
                Case "GC701_R1"
                    parameterArrayPassed = M_GC701__R1.Parameter_array_GC701_R1.Clone
                Case "88"
                    parameterArrayPassed = M_GC711_R1.Parameter_array_GC711_R1.Clone
                Case "GC711_R2"
                    parameterArrayPassed = M_GC711_R2.Parameter_array_GC711_R2.Clone
                Case "GC611_R2"
                    parameterArrayPassed = M_GC611_R2.Parameter_array_GC611_R2.Clone
                Case "GC811_R1"
                    parameterArrayPassed = M_GC811__R1.ParameterArrayGC811_R1.Clone
                Case "GC1213_R1"
                    parameterArrayPassed = M_GC1213_R1.ParameterArrayGC1213_R1.Clone
                Case "GC1203_R3"
                    parameterArrayPassed = M_GC1203__R3.ParameterArray_GC1203_R3.Clone
                Case "GC1204_R1"
                    parameterArrayPassed = M_GC1204__R1.ParameterArray_GC1204_R1.Clone
                Case "GC1211_R6"
                    parameterArrayPassed = M_GC1211_R6.ParameterArray_GC1211_R6.Clone
                Case "GC1111_R1"
                    parameterArrayPassed = M_GC1111_R1.ParameterArray_GC1111_R1.Clone
                Case "GC1211_R7"
                    parameterArrayPassed = M_GC1211__R7.ParameterArray_GC1211_R7.Clone
                Case "GC1211_R8"
                    parameterArrayPassed = M_GC1211__R8.ParameterArray_GC1211_R8.Clone
                Case "GC1111_R2"
                    parameterArrayPassed = M_GC1111_R2.ParameterArray_GC1111_R2.Clone
                Case Else
                    Dim temporaryVariable As String = frmMain.Parameter_set
                    MsgBox("Software version of Configuration file and Device does not match." & vbNewLine & "Please select correct configuration file version.")
                    ' Not True gives False, which makes ReadFromDevice skip the reads and show its
                    ' error message.
                    paramArrayPassed = Not paramArrayPassed
                    Return paramArrayPassed

            End Select
        Catch exception As Exception
            paramArrayPassed = Not paramArrayPassed
            Return paramArrayPassed
        End Try

        Return paramArrayPassed

    End Function
#End Region


#Region "Assign Read Parameters To Parameter Array"

    ''' <summary>
    ''' Copies the parameters read from the device into the parameter array of the active configuration version.
    ''' </summary>
    Protected Function AssignReadParametersToParameterArray() As Boolean

        ' 1) Obtains the GUI control names and assigns the parameters to the GUI controls.
        ' Flow for the parameter update from GUI is as follows:
        ' a) Reads the device parameters at the time of Software - device link and sets the default parameter array
        ' with read values from the device.
        ' c) Whenever a parameter value is changed from the GUI, the event that the control raises
        ' is used to update the corresponding parameter in the temporary parameter array. This values are read and modified 
        ' while writing  the parameters to the device.
        ' d) Validate written parameters is a method that validates the each parameters written to the device and sends an error
        ' message if there is a mismatch in the original parameters prepared and the written parameters to the device.

        Dim retVal As Boolean = False

        Try
            ' Only column 0, the integer value, is copied; the other columns of the module array
            ' keep their values. The first dimensions agree because parameterArrayPassed was
            ' cloned from this same module array.
            Select Case frmMain.Parameter_set

                Case "15"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        ' Filling only int value with coloum zero.Second coloumn is (Float value)
                        M_EG1299_R1.Parameter_array_1_5(blockidx, 0) = parameterArrayPassed(blockidx, 0) ' 15 corresponds to Version 1_5  from S4.7
                    Next
                    retVal = True
                Case "EG1299_R2"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_EG1299__R2.Parameter_array_EG1299_R2(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "17"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        ' Filling only int value with coloum zero.Second coloumn is (Float value)
                        M_EG1298_R1.Parameter_array_1_7(blockidx, 0) = parameterArrayPassed(blockidx, 0) ' 17 corresponds to Version 1_7  from S4.7 // CAREFULL - 1298 is 1st appl in 799 adressmap = later 799-030
                    Next
                    retVal = True

                    '*************= GC ******************************************************************************************************************************                                    
                Case "5"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC500__R1.Parameter_array_0_5(blockidx, 0) = parameterArrayPassed(blockidx, 0)   ' 5 corresponds to Version 0_5  from S4.7
                    Next
                    retVal = True
                Case "GC500_R2"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC500__R2.Parameter_array_GC500_R2(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC500_R3"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC500__R3.Parameter_array_GC500_R3(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "18"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        ' Filling only int value with coloum zero.Second coloumn is (Float value)
                        M_GC1100_R1.Parameter_array_1_8(blockidx, 0) = parameterArrayPassed(blockidx, 0) ' 18 corresponds to Version 1_8  from S4.7
                    Next
                    retVal = True
                Case "182"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1100__R2.Parameter_array_1_82(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "183"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1100_R3.Parameter_array_1_83(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "184"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_1100_R4.Parameter_array_1_84(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "12"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1200_R1.Parameter_array_1_2(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "122"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1200__R2.Parameter_array_1_22(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "123"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1200_R3.Parameter_array_1_23(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "124"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_1200_R4.Parameter_array_1_24(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True


                Case "21"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2111_31__R1.Parameter_array_2_1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "20"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2100_R1.Parameter_array_2_0(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "23"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2112__R1.Parameter_array_2_3(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC700_R1"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC700__R1.Parameter_array_GC700_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC701_R1"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC701__R1.Parameter_array_GC701_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "88"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC711_R1.Parameter_array_GC711_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC711_R2"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC711_R2.Parameter_array_GC711_R2(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC611_R2"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC611_R2.Parameter_array_GC611_R2(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC2X_R1"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2X__R1.Parameter_array_GC2X_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1X_R1"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1X_R1.Parameter_array_GC1X_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1100_R6"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1100_R6.Parameter_array_GC1100_R6(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "SGC110_R2"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_SGC110__R2.Parameter_array_SGC110_R2(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "SGC110_R3"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_SGC110__R3.Parameter_array_SGC110_R3(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "SGC120_R2"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_SGC120_R2.Parameter_array_SGC120_R2(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "SGC120_R3"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_SGC120_R3.Parameter_array_SGC120_R3(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1200_R6"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1200_R6.Parameter_array_GC1200_R6(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC600_R1"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC600__R1.Parameter_array_GC600_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1031_R1"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1031__R1.Parameter_array_GC1031_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0) ' GC1031_R1 from S6
                    Next
                    retVal = True
                Case "GC1031_R2"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1031__R2.Parameter_array_GC1031_R2(blockidx, 0) = parameterArrayPassed(blockidx, 0)    ' GC1031_R2 from S6
                    Next
                    retVal = True
                Case "GC1031_R3"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1031__R3.Parameter_array_GC1031_R3(blockidx, 0) = parameterArrayPassed(blockidx, 0)    ' GC1031_R3 from S6
                    Next
                    retVal = True
                Case "GC1031_R4"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1031__R4.Parameter_array_GC1031_R4(blockidx, 0) = parameterArrayPassed(blockidx, 0)    ' GC1031_R4 from S6
                    Next
                    retVal = True
                Case "GC1031_R5"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1031__R5.Parameter_array_GC1031_R5(blockidx, 0) = parameterArrayPassed(blockidx, 0)    ' GC1031_R5 from S6
                    Next
                    retVal = True
                Case "GC1031_R6"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1031__R6.Parameter_array_GC1031_R6(blockidx, 0) = parameterArrayPassed(blockidx, 0)    ' GC1031_R6 from S6
                    Next
                    retVal = True
                Case "GC1031_R7"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1031__R7.Parameter_array_GC1031_R7(blockidx, 0) = parameterArrayPassed(blockidx, 0)    ' GC1031_R7 from S6
                    Next
                    retVal = True
                Case "GC2X_R2"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2X__R2.Parameter_array_GC2X_R2(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC2X_R3"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2X__R3.Parameter_array_GC2X_R3(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC2X_R4"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2X__R4.Parameter_array_GC2X_R4(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "SGC421_R2"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_SGC421__R2.Parameter_array_SGC421_R2(blockidx, 0) = parameterArrayPassed(blockidx, 0)    ' SGC421_R2 from S6
                    Next
                    retVal = True
                Case "SGC421_R3"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_SGC421__R3.Parameter_array_SGC421_R3(blockidx, 0) = parameterArrayPassed(blockidx, 0)    ' SGC421_R3 from S6
                    Next
                    retVal = True

                Case "GC2111_R2"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2111__R2.ParameterArray_GC2111_R2(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC2111_R3"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2111__R3.ParameterArray_GC2111_R3(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC2111_R4"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2111__R4.ParameterArray_GC2111_R4(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC2111_R5"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2111__R5.ParameterArray_GC2111_R5(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC2111_R6"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2111__R6.ParameterArray_GC2111_R6(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC2113_R1"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2113__R1.ParameterArray_GC2113_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC2112_R40"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC2112__R40.ParameterArray_GC2112_R40(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC811_R1"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC811__R1.ParameterArrayGC811_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1213_R1"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1213_R1.ParameterArrayGC1213_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1203_R3"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1203__R3.ParameterArray_GC1203_R3(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1204_R1"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1204__R1.ParameterArray_GC1204_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1211_R6"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1211_R6.ParameterArray_GC1211_R6(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1111_R1"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1111_R1.ParameterArray_GC1111_R1(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1211_R7"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1211__R7.ParameterArray_GC1211_R7(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1211_R8"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1211__R8.ParameterArray_GC1211_R8(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case "GC1111_R2"
                    For blockidx = 0 To parameterArrayPassed.GetUpperBound(0)
                        M_GC1111_R2.ParameterArray_GC1111_R2(blockidx, 0) = parameterArrayPassed(blockidx, 0)
                    Next
                    retVal = True
                Case Else
                    Return Not retVal
            End Select
            Return retVal
        Catch ex As Exception
            Return retVal
        End Try
    End Function

#End Region


#Region "Parameter Download For New Application"
    ''' <summary>
    ''' For sets 12/18, 122/182 and 123/183, writes columns 2 to 11 of the parameter rows to the
    ''' area at PARAMETER_FLASH_START_FIRST. It uses the same frame format as
    ''' FlashIntegerDataToDevice, with sectors fixed at 1024 bytes.
    ''' </summary>
    Public Function Parameters_DownloadFirst() As Boolean
        Dim writeCounter As UInt16 = 0
        Dim retryCounter As Integer = 0
        Dim parameterDataBuffer(2) As Byte
        Dim flashAddressBuffer(4) As Byte
        Dim blockCounter As Integer
        Dim currentTime As DateTime

        firstPacket = True
        newBlock = True

        ' For new APPL in Series 1 the order are:
        'Application Configuration Area 1 (14) - First address of Application
        'Application Configuration Area 2 (32) - Initial address 1040        

        If frmMain.Parameter_set = "12" Or frmMain.Parameter_set = "18" Then
            ' 0x10000D00 rounded down to a multiple of 1024 is 0x10000C00, so this sector ends at
            ' 0x10001000, 768 bytes after the first data byte.
            flash_start_addr_First = Math.Floor((PARAMETER_FLASH_START_FIRST) / 1024)
            flash_start_addr_First = flash_start_addr_First * 1024


            ' Step 1: Set the sector number Formation
            sendBuffer(0) = &H0
            sendBuffer(1) = &H4
            flashAddressBuffer = BitConverter.GetBytes(PARAMETER_FLASH_START_FIRST)
            Array.Copy(flashAddressBuffer, 0, sendBuffer, 2, 4)
        ElseIf frmMain.Parameter_set = "122" Or frmMain.Parameter_set = "182" Then
            flash_start_addr_First = Math.Floor((PARAMETER_FLASH_START_FIRST) / 1024)
            flash_start_addr_First = flash_start_addr_First * 1024


            ' Step 1: Set the sector number Formation
            sendBuffer(0) = &H0
            sendBuffer(1) = &H4
            flashAddressBuffer = BitConverter.GetBytes(PARAMETER_FLASH_START_FIRST)
            Array.Copy(flashAddressBuffer, 0, sendBuffer, 2, 4)
        ElseIf frmMain.Parameter_set = "123" Or frmMain.Parameter_set = "183" Then
            flash_start_addr_First = Math.Floor((PARAMETER_FLASH_START_FIRST) / 1024)
            flash_start_addr_First = flash_start_addr_First * 1024

            ' Step 1: Set the sector number Formation
            sendBuffer(0) = &H0
            sendBuffer(1) = &H4
            flashAddressBuffer = BitConverter.GetBytes(PARAMETER_FLASH_START_FIRST)
            Array.Copy(flashAddressBuffer, 0, sendBuffer, 2, 4)
        End If

        ' Erase the sector using the DeviceIO Write command
        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(sendBuffer, 0, 7)
        Catch exWriteFlash As Exception
            Return False
        End Try

        Try

            Thread.Sleep(50)
            frmMain.com1.Read(receiveBuffer, 0, 7)

            ' Check to see if the device sends back acknowledgement.
            If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                ' Now that acknowledgement is back, we go about formatting the data
                ' to be sent. For the approach taken with this CAN configuration example,
                ' the application writes data blocks with size equal to a multiple of the
                ' flash sector size. If available, one might chose to send data one sector
                ' at a time. 
                flagSendPacket = True
            Else
                ' No acknowledgement is recieved from the device. So start the configuration discovery routine
                Return False
            End If
        Catch exception As Exception
            Return False
        End Try

        If flagSendPacket Then

            ' First set the block counter.
            If frmMain.Parameter_set = "12" Or frmMain.Parameter_set = "18" Then
                blockCounter = PARAMETER_FLASH_START_FIRST
                temporaryParameterArray = M_GC1200_R1.Parameter_array_1_2.Clone
            ElseIf frmMain.Parameter_set = "122" Or frmMain.Parameter_set = "182" Then
                blockCounter = PARAMETER_FLASH_START_FIRST
                temporaryParameterArray = M_GC1200__R2.Parameter_array_1_22.Clone
            ElseIf frmMain.Parameter_set = "123" Or frmMain.Parameter_set = "183" Then
                blockCounter = PARAMETER_FLASH_START_FIRST
                temporaryParameterArray = M_GC1200_R3.Parameter_array_1_23.Clone
            Else
                ' Sets not listed above use a fixed 325 words per profile for the profile offset.
                blockCounter = PARAMETER_FLASH_START_FIRST + (frmMain.active_profile - 1) * 325 * 2
                temporaryParameterArray = M_GC1200_R1.Parameter_array_1_2.Clone
            End If

            ' Now set the flash address accordingly
            flashAddressBuffer = BitConverter.GetBytes(blockCounter)
            sendPacket(0) = flashAddressBuffer(0)
            sendPacket(1) = flashAddressBuffer(1)
            sendPacket(2) = flashAddressBuffer(2)
            sendPacket(3) = flashAddressBuffer(3)
            packetByteCounter = 0

            ' Step 4: Read Each parameter one-by-one and write to flash memory.
            For intCounterI = 0 To temporaryParameterArray.GetUpperBound(0)
                ' Columns 2 to 11 give 10 words, or 20 bytes, per row, so the 56-byte packets do
                ' not end on row boundaries.
                For intCounterJ = 2 To 11  ' Specific for NewApplication (inncounterI == 0), Meanwhile only with address size correspondent of install config
                    'Convert the respective data to the hex array
                    parameterDataBuffer = BitConverter.GetBytes(temporaryParameterArray(intCounterI, intCounterJ)) ' Sets the LSB byte.


                    sendPacket(packetByteCounter + 4) = parameterDataBuffer(0)
                    sendPacket(packetByteCounter + 5) = parameterDataBuffer(1)
                    packetByteCounter += 2

                    ' Check if GUI has filled the packet and ready to send to device.
                    If packetByteCounter = 56 Then

                        retryCounter = 0
                        Do
                            Try

                                ' Compute the CRC value and send the command to 
                                frmMain.com1.DiscardInBuffer()

                                crc = GetCRC(sendPacket, 60)
                                temporaryBuffer = BitConverter.GetBytes(crc)
                                sendPacket(60) = temporaryBuffer(0)
                                sendPacket(61) = temporaryBuffer(1)
                                frmMain.com1.Write(sendPacket, 0, 62)
                            Catch exceptionWriteCRC As Exception
                                Return False
                            End Try

                            Try
                                ' The CRC value is valid so send the command to write the block.
                                frmMain.com1.DiscardOutBuffer()
                                Thread.Sleep(50)
                                frmMain.com1.Read(receiveBuffer, 0, 2)
                                ' Check to see if the device sends back aknowledgement.
                                If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                                    ' Increment the start address and start to fill the packet array again.
                                    blockCounter = blockCounter + 56
                                    flashAddressBuffer = BitConverter.GetBytes(blockCounter)
                                    sendPacket(0) = flashAddressBuffer(0)
                                    sendPacket(1) = flashAddressBuffer(1)
                                    sendPacket(2) = flashAddressBuffer(2)
                                    sendPacket(3) = flashAddressBuffer(3)
                                    packetByteCounter = 0
                                    ' Fill the entire packet with F's again.
                                    For intCounter = 4 To 64
                                        sendPacket(intCounter) = &HFF
                                    Next intCounter
                                    writeCounter = writeCounter + 1
                                    retryCounter = 0
                                    Exit Do
                                End If
                            Catch exceptionReadACK As Exception

                            End Try

                            ' The acknowledgement read here has an empty Catch, so a read timeout
                            ' counts as one failed attempt instead of ending the write as it does
                            ' in FlashIntegerDataToDevice.
                            If retryCounter = 3 Then
                                Return False
                            End If

                            retryCounter += 1

                        Loop While retryCounter <= 4

                    ElseIf blockCounter + packetByteCounter = flash_start_addr_First + 1024 Then
                        ' If the new block is assigned to false and if the packetByteCounter reaches the sector size then
                        ' same process has to be carried out

                        retryCounter = 0
                        ' With 768 bytes to the sector end, 13 full packets take 728 bytes. The
                        ' 14th goes out early after 40 bytes, at 0x10001000, and writing continues
                        ' at the start of the next 1024-byte sector.
                        Do
                            Try

                                ' Compute the CRC value and send the command to 
                                frmMain.com1.DiscardInBuffer()

                                crc = GetCRC(sendPacket, 60)
                                temporaryBuffer = BitConverter.GetBytes(crc)
                                sendPacket(60) = temporaryBuffer(0)
                                sendPacket(61) = temporaryBuffer(1)
                                frmMain.com1.Write(sendPacket, 0, 62)
                            Catch exceptionWriteCRC As Exception
                                Return False
                            End Try

                            Try
                                ' The CRC value is valid so send the command to write the block.
                                frmMain.com1.DiscardOutBuffer()
                                Thread.Sleep(50)
                                frmMain.com1.Read(receiveBuffer, 0, 2)
                                ' Check to see if the device sends back aknowledgement.

                                If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then

                                    ' Increment the start address and start to fill the packet array again.
                                    flash_start_addr_First += 1024
                                    blockCounter = flash_start_addr_First
                                    flashAddressBuffer = BitConverter.GetBytes(blockCounter)
                                    sendPacket(0) = flashAddressBuffer(0)
                                    sendPacket(1) = flashAddressBuffer(1)
                                    sendPacket(2) = flashAddressBuffer(2)
                                    sendPacket(3) = flashAddressBuffer(3)
                                    packetByteCounter = 0

                                    ' Fill the entire packet with F's again.
                                    For intCounter = 4 To 64
                                        sendPacket(intCounter) = &HFF
                                    Next intCounter

                                    writeCounter = writeCounter + 1
                                    retryCounter = 0
                                    Exit Do
                                End If

                            Catch exceptionReadACK As Exception

                            End Try
                            If retryCounter = 3 Then
                                Return False
                            End If

                            retryCounter += 1

                        Loop While retryCounter <= 4
                    End If
                    pbParameters.Value = (intCounterI / temporaryParameterArray.GetUpperBound(0)) * 100
                Next intCounterJ
            Next intCounterI

            ' the last time it is possible that the packet is not completely filled, therefore decrement the loop
            ' pointer by 1 to get the total data filled and write this data. This last data may be less than
            ' block size and hence it is important that the packetByteCounter variable be set to the data boundary.
            retryCounter = 0
            Do
                Try

                    ' Compute the CRC value and send the command to 
                    frmMain.com1.DiscardInBuffer()

                    crc = GetCRC(sendPacket, packetByteCounter + 4)
                    temporaryBuffer = BitConverter.GetBytes(crc)
                    sendPacket(packetByteCounter + 4) = temporaryBuffer(0)
                    sendPacket(packetByteCounter + 5) = temporaryBuffer(1)
                    frmMain.com1.Write(sendPacket, 0, packetByteCounter + 6)
                Catch exceptionWriteCRC As Exception
                    Return False
                End Try

                Try
                    ' The CRC value is valid so send the command to write the block.
                    frmMain.com1.DiscardOutBuffer()
                    Thread.Sleep(50)
                    frmMain.com1.Read(receiveBuffer, 0, 2)
                    ' Check to see if the device sends back aknowledgement.
                    If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                        writeCounter = writeCounter + 1
                        retryCounter = 0
                        Exit Do
                    End If
                Catch exceptionReadACK As Exception

                End Try
                If retryCounter = 3 Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If

                retryCounter += 1

            Loop While retryCounter <= 4

            ' Send the closing packet with the flash start address
            flashAddressBuffer = BitConverter.GetBytes(&H40000) ' 0x40000 for flash start)
            ' This closing frame uses the fixed address 0x40000 instead of
            ' invalidFlashAddressToIndicate; the remaining fields match the closing frame of
            ' FlashIntegerDataToDevice.
            sendPacket(0) = flashAddressBuffer(0)
            sendPacket(1) = flashAddressBuffer(1)
            sendPacket(2) = flashAddressBuffer(2)
            sendPacket(3) = flashAddressBuffer(3)
            temporaryBuffer = BitConverter.GetBytes(temporaryCRC)
            sendPacket(4) = temporaryBuffer(0)
            sendPacket(5) = temporaryBuffer(1)

            currentTime = Now
            sendPacket(6) = BitConverter.GetBytes(currentTime.Second).First
            sendPacket(7) = BitConverter.GetBytes(currentTime.Minute).First
            sendPacket(8) = BitConverter.GetBytes(currentTime.Hour).First
            sendPacket(9) = BitConverter.GetBytes(currentTime.DayOfWeek).First
            sendPacket(10) = BitConverter.GetBytes(currentTime.Day).First
            sendPacket(11) = BitConverter.GetBytes(currentTime.Month).First

            temporaryBuffer = BitConverter.GetBytes(currentTime.Year)
            sendPacket(12) = temporaryBuffer(0)
            sendPacket(13) = temporaryBuffer(1)

            ' Always send the entire packet.
            retryCounter = 0
            Do
                Try

                    ' Compute the CRC value and send the command to 
                    frmMain.com1.DiscardInBuffer()

                    crc = GetCRC(sendPacket, 60)
                    temporaryBuffer = BitConverter.GetBytes(crc)
                    sendPacket(60) = temporaryBuffer(0)
                    sendPacket(61) = temporaryBuffer(1)
                    frmMain.com1.Write(sendPacket, 0, 62)
                Catch exceptionWriteCRC As Exception
                    Return False
                End Try

                Try
                    ' The CRC value is valid so send the command to write the block.
                    frmMain.com1.DiscardOutBuffer()
                    frmMain.com1.Read(receiveBuffer, 0, 2)
                    ' Check to see if the device sends back aknowledgement.
                    If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                        retryCounter = 0
                        Return True
                    End If
                Catch exceptionReadACK As Exception

                End Try
                If retryCounter = 3 Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If
                retryCounter += 1
            Loop While retryCounter <= 4
        Else
            'No Device Found.
            lbConnect.Text = "Device not found on any port."
            Me.Cursor = Cursors.Default
        End If


        Return True
    End Function
#End Region


End Class
