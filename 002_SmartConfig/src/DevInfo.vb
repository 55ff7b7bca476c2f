' Queries a connected controller over the main form's serial port for its identity and flash
' status, decodes the fixed-offset reply bytes into a DeviceInformation object, and shows them as
' description/value rows in a fixed-size grid form. Loading the form calls LoadNewDeviceInfo,
' which sends one request, and a second one for bootloader version 2 or 4 or certain parameter
' sets, reusing the same send and receive buffers for both. DisplayDeviceInfo then reads the
' decoded deviceInfo fields, picks a row layout and window height from the same bootloader and
' parameter-set tests, and fills dtDeviceInfo, which LoadNewDeviceInfo binds to the grid. A raw
' byte of 255 is generally rendered as "NA".
Imports System.IO
Imports System.Threading

Public Class DevInfo
    ''' <summary>
    ''' Rebuilt from scratch on every DisplayDeviceInfo call with two text columns, Description and
    ''' Value, and bound to the grid only after a successful build.
    ''' </summary>
    Public dtDeviceInfo As New DataTable
    Public Newrecv_block(64) As Byte

    ''' <summary>
    ''' Request frame: only bytes 0 and 1 are set, and the first 7 of its 10 bytes are written to
    ''' the port.
    ''' </summary>
    Public send_buffer(9) As Byte
    Public recv_buffer(7) As Byte
    Public send_block(64) As Byte
    ''' <summary>
    ''' Receives both replies in turn. The second request overwrites the first reply, so every field
    ''' from the first reply must be decoded before that request goes out.
    ''' </summary>
    Public recv_block(64) As Byte


    ' These are the new byte packets to read and write. This will have the parameter details
    Dim send_packet(64) As Byte
    Dim recv_packet(64) As Byte
    Dim recv_packet_flag As Boolean = False

    Public recv_block1(64) As Byte
    Dim flagFirmwareIsAbsent = False


    ''' <summary>
    ''' Scratch fields for unpacking the 16-bit packed time and date words of the second reply.
    ''' </summary>
    Dim TimeInfo As UInt16
    Dim DateInfo As UInt16
    Dim Seconds, Mins, Hours, Day, Month As Byte
    Dim Year As UInt16
    Dim f_firmware_absent = False

    ''' <summary>
    ''' Decoded values held as strings. LoadNewDeviceInfo fills them and DisplayDeviceInfo reads
    ''' them, so the display step only has meaning after a load.
    ''' </summary>
    Dim deviceInfo As DeviceInformation

    ''' <summary>
    ''' Runs the device query when the form loads. On success it sets the window icon from the
    ''' application directory and shows the form; otherwise it reports the failure and closes. Any
    ''' exception raised here is caught without a message.
    ''' </summary>
    Private Sub frmDeviceInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If LoadNewDeviceInfo() Then
                Me.Icon = New Icon(Path.Combine(myDefinitions.Directory, "AppIcon.ico"))
                Me.Show()
            Else
                MsgBox("Error in reading device information.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the first reply starts with two bytes of 15, decoding completes and
    ''' DisplayDeviceInfo builds its table. A bad header, an exception anywhere, or a failure inside
    ''' the second exchange returns False.
    ''' </summary>
    Public Function LoadNewDeviceInfo() As Boolean
        Try
            ' A fresh object on each call, so no value from an earlier query carries into this
            ' one.
            deviceInfo = New DeviceInformation
            send_buffer(0) = 0
            send_buffer(1) = 10
            ' Clearing stale input first makes the reply start at index 0 of recv_block, which
            ' every fixed offset below relies on. The half-second pause gives the device time to
            ' answer before up to 62 bytes are read.
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(send_buffer, 0, 7)
            System.Threading.Thread.Sleep(500)
            frmMain.com1.Read(recv_block, 0, 62)

            ' Both header bytes must be 15; any other reply is rejected here.
            If recv_block(0) = 15 And recv_block(1) = 15 Then
                Dim Newrecv_block = recv_block
                Dim swappedValue As Integer
                ' For these parameter sets, bytes 2 and 3 form one big-endian product id that is
                ' split into hundreds and remainder. For example, bytes 0x04, 0x7F read
                ' little-endian as 0x7F04, swap to 0x047F = 1151, and give MSB "11" and LSB "51".
                ' For other parameter sets, byte 2 and byte 3 are taken directly as the two
                ' halves.
                If frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC1200_R6" _
                    Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC1031_R7" _
                    Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" _
                    Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
                    Dim actualValue As Integer = CInt(BitConverter.ToUInt16(recv_block, 2))
                    swappedValue = (((actualValue And &HFF00) >> 8) Or ((actualValue And &HFF) << 8))

                    deviceInfo.ProductIdMSB = (swappedValue \ 100).ToString()
                    deviceInfo.ProductIdLSB = (swappedValue Mod 100).ToString()
                Else
                    deviceInfo.ProductIdMSB = GetValue(recv_block(2).ToString())
                    deviceInfo.ProductIdLSB = GetValue(recv_block(3).ToString())
                End If
                ' Each serial part is a little-endian 32-bit word shown as 8 hex digits with
                ' leading zeros. The display joins the parts in reverse order, D-C-B-A.
                deviceInfo.SerialNumberPartA = Hex(BitConverter.ToInt32(recv_block, 4)).ToString().PadLeft(8, "0")
                deviceInfo.SerialNumberPartB = Hex(BitConverter.ToInt32(recv_block, 8)).ToString().PadLeft(8, "0")
                deviceInfo.SerialNumberPartC = Hex(BitConverter.ToInt32(recv_block, 12)).ToString().PadLeft(8, "0")
                deviceInfo.SerialNumberPartD = Hex(BitConverter.ToInt32(recv_block, 16)).ToString().PadLeft(8, "0")
                ' GetValue turns 255 into "NA" and passes every other byte through as its decimal
                ' text.
                deviceInfo.BootloaderRevision = GetValue(recv_block(20).ToString())
                deviceInfo.BootloaderVersion = GetValue(recv_block(21).ToString())
                deviceInfo.FirmwarePartNumber = GetValue(recv_block(22).ToString())
                deviceInfo.ParameterSet = GetValue(recv_block(23).ToString())
                deviceInfo.FirmwareRevision = GetValue(recv_block(24).ToString())
                deviceInfo.FirmwareVersion = GetValue(recv_block(25).ToString())
                ' Only the byte pair 255, 255 gives "NA". Any other pair is read as a
                ' little-endian Int16 and shown in hex, so bytes 0x34, 0x12 show "1234" and bytes
                ' 0x00, 0x80 show "8000".
                deviceInfo.FirmwareChecksum = (If(recv_block(26).ToString() <> "255" Or (recv_block(27).ToString() <> "255" And (recv_block(26).ToString <> "0" Or recv_block(27).ToString <> "0")), Hex(BitConverter.ToInt16(recv_block, 26)).ToString(), "NA"))


                ' Bytes 28 to 35 hold the firmware timestamp: seconds, minutes and hours at 28-30,
                ' day and month at 32-33, and a little-endian year at 34-35; byte 31 is not used.
                ' A 255 in byte 28 or byte 34 means no date.
                Dim tempString As String
                If recv_block(28).ToString() <> "255" And recv_block(34).ToString <> "255" Then
                    tempString = BitConverter.ToUInt16(recv_block, 34).ToString + "-" + recv_block(33).ToString + "-" +
                        recv_block(32).ToString + " " + recv_block(30).ToString + ":" + recv_block(29).ToString + ":" + recv_block(28).ToString()
                    Dim dateValue As DateTime
                    ' The text is built as year-month-day hours:minutes:seconds and parsed with
                    ' the current culture. An impossible value such as month 13 fails the parse
                    ' and gives "NA"; a valid one is stored in the current culture's format.
                    If Date.TryParse(tempString, dateValue) Then
                        deviceInfo.FirmwareUpdatedDate = dateValue.ToString()
                    Else
                        deviceInfo.FirmwareUpdatedDate = "NA"
                    End If
                Else
                    deviceInfo.FirmwareUpdatedDate = "NA"

                End If

                ' Same 255, 255 rule as the firmware checksum, applied to bytes 36 and 37.
                deviceInfo.CfgzChecksum = (If(recv_block(36).ToString() <> "255" Or (recv_block(37).ToString() <> "255" And (recv_block(36).ToString <> "0" Or recv_block(37).ToString <> "0")), Hex(BitConverter.ToInt16(recv_block, 36)).ToString(), "NA"))
                deviceInfo.LanguageWritingStatus = GetValue(recv_block(38).ToString())
                deviceInfo.IconAndStringsWritingStatus = GetValue(recv_block(39).ToString())
                ' Bytes 40 and 41 are two character codes, and both being 255 gives "NA". If
                ' either one is 48 (the character '0'), a fixed two-letter series is used instead
                ' of the characters themselves.
                If (recv_block(40).ToString() <> "255") Or (recv_block(41).ToString() <> "255") Then
                    If (recv_block(40).ToString() = "48" Or recv_block(41).ToString() = "48") Then
                        deviceInfo.ProductSeries = "GC"
                    Else
                        deviceInfo.ProductSeries = Chr(recv_block(40)) + Chr(recv_block(41))
                    End If
                Else
                    deviceInfo.ProductSeries = "NA"
                End If
                deviceInfo.ParameterSetRevision = GetValue(recv_block(42).ToString())
                deviceInfo.ProductRevision = GetValue(recv_block(43).ToString())
                ' The id is the little-endian 32-bit value at bytes 44 to 47, unless byte 44 alone
                ' is 255, in which case "0" is stored.
                deviceInfo.PcbpId = If(GetValue(recv_block(44).ToString()) <> "NA", BitConverter.ToInt32(recv_block, 44), "0")
                deviceInfo.PcbpIdRevision = GetValue(recv_block(48).ToString())
                ' Same timestamp layout as the firmware date, shifted to bytes 49 to 56: year at
                ' 55-56, byte 52 unused, and the guard on bytes 49 and 56.
                If recv_block(49).ToString() <> "255" And recv_block(56).ToString <> "255" Then
                    tempString = BitConverter.ToUInt16(recv_block, 55).ToString + "-" + recv_block(54).ToString + "-" +
                        recv_block(53).ToString + " " + recv_block(51).ToString + ":" + recv_block(50).ToString + ":" + recv_block(49).ToString()
                    Dim dateValue As DateTime
                    If Date.TryParse(tempString, dateValue) Then
                        deviceInfo.CfgzUpdatedDate = dateValue.ToString()
                    Else
                        deviceInfo.CfgzUpdatedDate = "NA"
                    End If
                Else
                    deviceInfo.CfgzUpdatedDate = "NA"

                End If

                ' Byte 49, which is also the seconds of the parameter date, becomes the product
                ' version unless it is 255 or 0, both of which give "0". The block below replaces
                ' it with byte 57.
                deviceInfo.ProductVersion = If(recv_block(49).ToString() <> "255" And recv_block(49).ToString <> "0" = True, recv_block(49).ToString(), "0")


                ' The second request is sent only for bootloader version 2 or 4 or the listed
                ' parameter sets. It supplies the PLM ids, the product-info checksum and the
                ' product-info date, which are set nowhere else.
                If frmMain.bootloaderVersion = 2 Or frmMain.bootloaderVersion = 4 _
                    Or frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" Or frmMain.Parameter_set = "24" Or frmMain.Parameter_set = "2000" Or frmMain.Parameter_set = "GC2X_R1" Then

                    ' Taken before the second request, because that reply overwrites recv_block.
                    deviceInfo.ProductVersion = If(recv_block(57).ToString() <> "255" And recv_block(57).ToString <> "0" = True, recv_block(57).ToString(), "0")
                    send_buffer(0) = 0
                    send_buffer(1) = 14
                    ' A failure in this exchange returns False at once, skipping the version
                    ' padding and the display.
                    Try
                        frmMain.com1.DiscardInBuffer()
                        frmMain.com1.Write(send_buffer, 0, 7)
                        System.Threading.Thread.Sleep(500)
                        frmMain.com1.Read(recv_block, 0, 62)

                        ' A second reply without the two 15 header bytes is passed over rather
                        ' than rejected: those fields stay unset and the method carries on to the
                        ' display.
                        If recv_block(0) = 15 And recv_block(1) = 15 Then
                            If frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC1200_R6" _
                    Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC1031_R7" _
                    Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" _
                    Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then

                                ' A 255 in the first byte of either id gives the fixed not-found
                                ' text. Otherwise the little-endian 32-bit value at bytes 2-5 or
                                ' 6-9 is used.
                                deviceInfo.FirmwarePLMId = If(GetValue(recv_block(2).ToString()) <> "NA", BitConverter.ToInt32(recv_block, 2), "Firmware PLM Id not Found")
                                deviceInfo.BootloaderPLMId = If(GetValue(recv_block(6).ToString()) <> "NA", BitConverter.ToInt32(recv_block, 6), "Bootloader PLM Id Not Found")
                                deviceInfo.CfgcChecksum = (If(recv_block(10).ToString() <> "255" Or (recv_block(11).ToString() <> "255" And (recv_block(10).ToString <> "0" Or recv_block(11).ToString <> "0")), Hex(BitConverter.ToInt16(recv_block, 10)).ToString(), "NA"))

                                ' For these parameter sets the date is packed in the FAT/MS-DOS
                                ' layout. Bytes 12-13 hold hours in bits 11-15, minutes in bits
                                ' 5-10 and halved seconds in bits 0-4. Bytes 14-15 hold year minus
                                ' 1980 in bits 9-15, month in bits 5-8 and day in bits 0-4. For
                                ' example, a time word of 0x6B8A decodes to 13 hours, 28 minutes
                                ' and 10 × 2 = 20 seconds.
                                If (recv_block(12).ToString() <> "255" And recv_block(15).ToString() <> "255") Then
                                    TimeInfo = BitConverter.ToUInt16(recv_block, 12)
                                    Seconds = (TimeInfo And &H1F) * 2
                                    Mins = (TimeInfo And &H7E0) >> 5
                                    Hours = (TimeInfo And &HF800) >> 11
                                    DateInfo = BitConverter.ToUInt16(recv_block, 14)
                                    Day = DateInfo And &H1F
                                    Month = (DateInfo And &H1E0) >> 5
                                    Year = ((DateInfo And &HFE00) >> 9) + 1980
                                    tempString = Year.ToString + "-" + Month.ToString + "-" + Day.ToString + " " + Hours.ToString + ":" + Mins.ToString + ":" + Seconds.ToString
                                    Dim dateValue As DateTime
                                    If Date.TryParse(tempString, dateValue) Then
                                        deviceInfo.CfgcUpdatedDate = dateValue.ToString()
                                    Else
                                        deviceInfo.CfgcUpdatedDate = "NA"
                                    End If
                                Else
                                    deviceInfo.CfgcUpdatedDate = "NA"

                                End If

                            Else
                                deviceInfo.FirmwarePLMId = If(GetValue(recv_block(2).ToString()) <> "NA", BitConverter.ToInt32(recv_block, 2), "Firmware PLM Id not Found")
                                deviceInfo.BootloaderPLMId = If(GetValue(recv_block(6).ToString()) <> "NA", BitConverter.ToInt32(recv_block, 6), "Bootloader PLM Id Not Found")
                                deviceInfo.CfgcChecksum = (If(recv_block(10).ToString() <> "255" Or (recv_block(11).ToString() <> "255" And (recv_block(10).ToString <> "0" Or recv_block(11).ToString <> "0")), Hex(BitConverter.ToInt16(recv_block, 10)).ToString(), "NA"))

                                ' For the other parameter sets, the product-info date uses the
                                ' byte-per-field layout of the first reply at bytes 12 to 19, with
                                ' byte 15 unused and the guard on bytes 12 and 16.
                                If recv_block(12).ToString() <> "255" And recv_block(16).ToString <> "255" Then
                                    tempString = BitConverter.ToUInt16(recv_block, 18).ToString + "-" + recv_block(17).ToString + "-" +
                                                        recv_block(16).ToString + " " + recv_block(14).ToString + ":" + recv_block(13).ToString + ":" + recv_block(12).ToString()
                                    Dim dateValue As DateTime
                                    If Date.TryParse(tempString, dateValue) Then
                                        deviceInfo.CfgcUpdatedDate = dateValue.ToString()
                                    Else
                                        deviceInfo.CfgcUpdatedDate = "NA"
                                    End If
                                Else
                                    deviceInfo.CfgcUpdatedDate = "NA"

                                End If
                            End If
                        End If
                    Catch ex As Exception

                        Return False
                    End Try
                End If

                ' Pads single-digit versions to two digits, so "7" becomes "07". ProductVersion is
                ' never "NA", so a version of "0" becomes "00"; the other versions skip the
                ' numeric conversion when they are "NA".
                If (deviceInfo.ProductVersion) <> "NA" Then
                    If (Convert.ToInt16(deviceInfo.ProductVersion) < 10) Then
                        deviceInfo.ProductVersion = "0" + deviceInfo.ProductVersion
                    End If
                End If

                If (deviceInfo.FirmwareVersion) <> "NA" Then
                    If (Convert.ToInt16(deviceInfo.FirmwareVersion) < 10) Then
                        deviceInfo.FirmwareVersion = "0" + deviceInfo.FirmwareVersion
                    End If
                End If

                If (deviceInfo.BootloaderVersion) <> "NA" Then
                    If (Convert.ToInt16(deviceInfo.BootloaderVersion) < 10) Then
                        deviceInfo.BootloaderVersion = "0" + deviceInfo.BootloaderVersion
                    End If
                End If

                ' The table is bound to the grid only after it has been built without error.
                If DisplayDeviceInfo() Then

                    dgvDeviceInfo.DataSource = dtDeviceInfo
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If


        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds dtDeviceInfo from deviceInfo and fixes the window size. It must run after
    ''' LoadNewDeviceInfo has filled deviceInfo, and it returns False if any step throws.
    ''' </summary>
    Public Function DisplayDeviceInfo() As Boolean
        Try

            dtDeviceInfo = New DataTable
            dtDeviceInfo.Columns.Add("Description")
            dtDeviceInfo.Columns.Add("Value")

            Dim ProductId As String
            ' Recombines the halves as MSB × 100 + LSB, so "11" and "51" give "1151" and "12" and
            ' "1" give "1201". If either half is "NA", the id is "NA".
            If deviceInfo.ProductIdMSB <> "NA" And deviceInfo.ProductIdLSB <> "NA" Then
                ProductId = Convert.ToString(Convert.ToInt32(deviceInfo.ProductIdMSB) * 100 + deviceInfo.ProductIdLSB)
            Else
                ProductId = "NA"
            End If

            ' Setting the minimum and maximum to the same size locks the window. The branches
            ' below change only the height, to fit the number of rows they add.
            Me.Size = New System.Drawing.Size(450, 300)
            Me.MinimumSize = New System.Drawing.Size(450, 300)
            Me.MaximumSize = New System.Drawing.Size(450, 300)
            ' The three layouts follow the same tests as the second request in LoadNewDeviceInfo:
            ' bootloader version 2 or 4 first, then the listed parameter sets, then everything
            ' else. Rows that use second-reply fields therefore appear only where that reply was
            ' requested.
            If frmMain.bootloaderVersion = 2 Or frmMain.bootloaderVersion = 4 Then


                If (ProductId = "1151") Then
                    dtDeviceInfo.Rows.Add("Product id", "DGC1.1 (R" + deviceInfo.ProductRevision + "." + deviceInfo.ProductVersion + ")")
                ElseIf (ProductId = "121" Or ProductId = "120" Or ProductId = "110" Or ProductId = "410" Or ProductId = "420" Or ProductId = "421") Then
                    dtDeviceInfo.Rows.Add("Product Id", If(ProductId.ToString <> "NA", "S" + deviceInfo.ProductSeries + ProductId + " (R" + deviceInfo.ProductRevision + "." + deviceInfo.ProductVersion + ")", "NA"))
                Else
                    dtDeviceInfo.Rows.Add("Product Id", If(ProductId.ToString <> "NA", deviceInfo.ProductSeries + ProductId + " (R" + deviceInfo.ProductRevision + "." + deviceInfo.ProductVersion + ")", "NA"))
                End If

                dtDeviceInfo.Rows.Add("Serial No.", deviceInfo.SerialNumberPartD + "-" + deviceInfo.SerialNumberPartC + "-" + deviceInfo.SerialNumberPartB + "-" + deviceInfo.SerialNumberPartA)

                ' When the revision is known but the version is "NA", the version is shown as 0.
                dtDeviceInfo.Rows.Add("Bootloader PLM id", If((deviceInfo.BootloaderRevision) <> "NA", "SM" + deviceInfo.BootloaderPLMId + " (R" + deviceInfo.BootloaderRevision + "." + If(deviceInfo.BootloaderVersion <> "NA", deviceInfo.BootloaderVersion, "0") + ")", "Bootloader Info Not Found"))
                dtDeviceInfo.Rows.Add("Firmware PLM id", If((deviceInfo.FirmwareRevision) <> "NA", "SM" + deviceInfo.FirmwarePLMId + " (R" + deviceInfo.FirmwareRevision + "." + If(deviceInfo.FirmwareVersion <> "NA", deviceInfo.FirmwareVersion, "0") + ")", "Firmware Info Not Found"))


                dtDeviceInfo.Rows.Add("Firmware Checksum(Hex)", deviceInfo.FirmwareChecksum)
                dtDeviceInfo.Rows.Add("Firmware Updated Date", deviceInfo.FirmwareUpdatedDate)

                dtDeviceInfo.Rows.Add("Parameter Checksum(Hex)", deviceInfo.CfgzChecksum)
                dtDeviceInfo.Rows.Add("Parameter Updated Date", deviceInfo.CfgzUpdatedDate)

                dtDeviceInfo.Rows.Add("Product Info Checksum(Hex)", deviceInfo.CfgcChecksum)
                dtDeviceInfo.Rows.Add("Product Info Updated Date", deviceInfo.CfgcUpdatedDate)

                ' Only status 6 counts as icons and strings flashed. For languages, status 2 and
                ' status 4 both count as flashed in this layout.
                dtDeviceInfo.Rows.Add("Icons & String Package Flash status", If(deviceInfo.IconAndStringsWritingStatus = "6", "Icons And Strings Flashed", "No Icons And Strings Flashed"))
                dtDeviceInfo.Rows.Add("Language Package Flash status ", If(deviceInfo.LanguageWritingStatus = "4" Or deviceInfo.LanguageWritingStatus = "2", "Languages Flashed", "No Languages Flashed"))

                ' These two parameter sets use a shorter window, 260 high instead of 300.
                If frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1031_R7" Then
                    Me.Size = New System.Drawing.Size(450, 260)
                    Me.MinimumSize = New System.Drawing.Size(450, 260)
                    Me.MaximumSize = New System.Drawing.Size(450, 260)
                End If
            ElseIf frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" Or frmMain.Parameter_set = "24" Or frmMain.Parameter_set = "2000" Or frmMain.Parameter_set = "GC2X_R1" Then


                dtDeviceInfo.Rows.Add("Product Id", If(ProductId.ToString <> "NA", deviceInfo.ProductSeries + ProductId + " (R" + deviceInfo.ProductRevision + "." + deviceInfo.ProductVersion + ")", "NA"))
                dtDeviceInfo.Rows.Add("Serial No.", deviceInfo.SerialNumberPartD + "-" + deviceInfo.SerialNumberPartC + "-" + deviceInfo.SerialNumberPartB + "-" + deviceInfo.SerialNumberPartA)

                dtDeviceInfo.Rows.Add("Bootloader revision", If((deviceInfo.BootloaderRevision) <> "NA", "SM " + deviceInfo.BootloaderPLMId + " R" + deviceInfo.BootloaderRevision + "." + If(deviceInfo.BootloaderVersion <> "NA", deviceInfo.BootloaderVersion, "0"), "Bootloader Info Not Found"))
                dtDeviceInfo.Rows.Add("Firmware revision", If(deviceInfo.FirmwareRevision <> "NA", "SM " + deviceInfo.FirmwarePLMId + " R" + deviceInfo.FirmwareRevision + "." + If(deviceInfo.FirmwareVersion <> "NA", deviceInfo.FirmwareVersion, "0"), "Firmware Info Not Found"))

                dtDeviceInfo.Rows.Add("Firmware checksum", deviceInfo.FirmwareChecksum)
                dtDeviceInfo.Rows.Add("Firmware update date", deviceInfo.FirmwareUpdatedDate)

                dtDeviceInfo.Rows.Add("Parameter flash checksum", deviceInfo.CfgzChecksum)

                dtDeviceInfo.Rows.Add("Regional Language Flash status ", If(deviceInfo.LanguageWritingStatus = "4" Or deviceInfo.LanguageWritingStatus = "2", "Regional Languages Flashed", "No Regional Languages Flashed"))
                dtDeviceInfo.Rows.Add("Icons & String pack status", If(deviceInfo.IconAndStringsWritingStatus = "6", "Icons And Strings Flashed", "No Icons And Strings Flashed"))

                ' This layout adds nine rows and shrinks the window to 240.
                Me.Size = New System.Drawing.Size(450, 240)
                Me.MinimumSize = New System.Drawing.Size(450, 240)
                Me.MaximumSize = New System.Drawing.Size(450, 240)

            Else

                ' Two product ids get fixed display names here instead of series plus id.
                If (ProductId = "1251") Then

                    dtDeviceInfo.Rows.Add("Product id", "DGC1.0 (R" + deviceInfo.ProductRevision + "." + deviceInfo.ProductVersion + ")")

                ElseIf (ProductId = "1151") Then

                    dtDeviceInfo.Rows.Add("Product id", "DGC1.1 (R" + deviceInfo.ProductRevision + "." + deviceInfo.ProductVersion + ")")

                Else
                    dtDeviceInfo.Rows.Add("Product Id", If(ProductId.ToString <> "NA", deviceInfo.ProductSeries + ProductId + " (R" + deviceInfo.ProductRevision + "." + deviceInfo.ProductVersion + ")", "NA"))
                End If

                dtDeviceInfo.Rows.Add("Serial No.", deviceInfo.SerialNumberPartD + "-" + deviceInfo.SerialNumberPartC + "-" + deviceInfo.SerialNumberPartB + "-" + deviceInfo.SerialNumberPartA)

                ' In this layout the firmware row uses the part number from byte 22, and the
                ' bootloader row shows revision and version without PLM ids, because no second
                ' reply is requested for this case.
                dtDeviceInfo.Rows.Add("Bootloader revision", If(deviceInfo.BootloaderRevision <> "NA", deviceInfo.BootloaderRevision + "." + deviceInfo.BootloaderVersion, "Bootloader Info Not Found"))
                dtDeviceInfo.Rows.Add("Firmware revision", If(deviceInfo.FirmwareRevision <> "NA", "SFWB" + deviceInfo.FirmwarePartNumber + " - " + "R" + deviceInfo.FirmwareRevision + "V" + deviceInfo.FirmwareVersion, "Firmware Info Not Found"))


                dtDeviceInfo.Rows.Add("Firmware update date", deviceInfo.FirmwareUpdatedDate)

                ' The listed product ids show a language row: status 2 for set 1 and status 4 for
                ' both sets. All other ids show the icons and strings row instead.
                If ProductId <> "0" And ProductId <> "NA" And (ProductId = "1201" Or ProductId = "1202" Or ProductId = "1203" Or ProductId = "1211" Or ProductId = "1212" Or ProductId = "1121" Or ProductId = "1122") = True Then
                    If deviceInfo.LanguageWritingStatus = "2" Then
                        dtDeviceInfo.Rows.Add("Regional language status", "Language Set 1 Flashed")
                    ElseIf deviceInfo.LanguageWritingStatus = "4" Then
                        dtDeviceInfo.Rows.Add("Regional language status", "Language Set 1 and 2 Flashed")
                    Else
                        dtDeviceInfo.Rows.Add("Regional language status", "No Regional Languages Flashed")
                    End If
                Else
                    dtDeviceInfo.Rows.Add("Icons & String pack status", If(deviceInfo.IconAndStringsWritingStatus = "6", "Icons And Strings Flashed", "No Icons And Strings Flashed"))

                End If

                dtDeviceInfo.Rows.Add("Firmware checksum", deviceInfo.FirmwareChecksum)
                dtDeviceInfo.Rows.Add("Parameter flash checksum", deviceInfo.CfgzChecksum)

                ' Eight rows in this layout, so the window height drops to 220.
                Me.Size = New System.Drawing.Size(450, 220)
                Me.MinimumSize = New System.Drawing.Size(450, 220)
                Me.MaximumSize = New System.Drawing.Size(450, 220)
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Maps the decimal text of a byte: "255" becomes "NA", and any other text, "0" included, is
    ''' returned unchanged.
    ''' </summary>
    Public Function GetValue(ByVal value As String) As String
        If value = "255" Then
            GetValue = "NA"
        ElseIf value = "0" Then
            GetValue = "0"
        Else
            GetValue = value
        End If
    End Function


End Class
