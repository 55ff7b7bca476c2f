' Drives a byte protocol to a device over the shared serial port frmMain.com1 and stores what the
' device reports in frmMain fields. connect sets up and opens the port. Polling, Get_Device_Info
' and Disconnect reuse that open port without reopening it, so connect must succeed first.
' Commands go out as fixed-length byte buffers, and most replies count only when they start with
' 0F 0F. The two Set functions then pick a per-model routine from frmMain.Parameter_set.
Partial Public Class MyFunctions
    ''---- USB Protocol Calculate CRC ----''''
    Friend Shared Function GetCRC(ByVal buf As Byte(), ByVal lbuf As Integer) As UInt16
        ' Computes the reflected CRC-16 (polynomial A001, start value 0) over the first lbuf bytes
        ' of buf, and an lbuf of 0 returns 0. For the single byte 01, the eight shift steps give
        ' C0C1.
        Dim Crc As UInt16 = 0
        Dim i, j As Integer
        Dim Carry As Integer
        For i = 0 To lbuf - 1
            Crc = Crc Xor buf(i)
            For j = 0 To 7
                ' Negating the low bit gives -1 (all bits set) or 0, so the mask below yields A001
                ' or 0 without a branch.
                Carry = -(Crc And &H1I)
                Carry = &HA001 And Carry
                Crc = Crc >> &H1I
                Crc = Crc Xor Carry
            Next j
        Next i
        Return Crc
    End Function
    ''''-------- Connect for USB Protocol -------------''''
    Friend Shared Function connect() As Boolean
        ' Opens the port named in frmMain.GC1200_ComPort and sends a 7-byte command that starts 00
        ' 01. A failing step only closes the port and falls through. The reply buffer then stays
        ' zero, the header check fails and False is returned.
        Dim b(9) As Byte
        Dim a(64) As Byte
        b(0) = &H0
        b(1) = &H1
        frmMain.com1.WriteBufferSize = 192
        frmMain.com1.ReadBufferSize = 128
        frmMain.com1.BaudRate = 9600
        frmMain.com1.Handshake = IO.Ports.Handshake.None
        frmMain.com1.ReadTimeout = 500
        frmMain.com1.WriteTimeout = 500
        frmMain.com1.PortName = frmMain.GC1200_ComPort
        Try
            frmMain.com1.Open()
        Catch ex As Exception
            frmMain.com1.Close()
        End Try

        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(b, 0, 7)
        Catch ex As Exception
            frmMain.com1.Close()
        End Try

        Try
            frmMain.com1.DiscardOutBuffer()
            ' Waits 50 ms for the reply, then reads up to 62 bytes, of which only the first four
            ' are inspected.
            System.Threading.Thread.Sleep(50)
            frmMain.com1.Read(a, 0, 62)
        Catch ex As Exception
            frmMain.com1.Close()
        End Try


        If (a(0) = &HF And a(1) = &HF) Then
            ' Byte 2 of the reply is the active profile. A byte 3 of 1 sets the bootloader flag to
            ' 2, and any other value sets it to 1.
            frmMain.active_profile = a(2)

            If a(3) = 1 Then
                frmMain.IsNewBootLoader = 2
            Else
                frmMain.IsNewBootLoader = 1
            End If

            Return True
        Else
            frmMain.com1.Close()

            Return False
        End If

    End Function

    Friend Shared Function Polling() As Boolean
        ' Sends a 2-byte command whose first byte is 02 and expects EF as the first reply byte. A
        ' failed write, a wrong reply and a read error each add to frmMain.Counter_response, which
        ' a success does not reset. Only a read error tests the count: at 2, a failing read raises
        ' it to 3, resets it to 0, closes and disposes the port and returns False. Every other
        ' path returns True.
        Dim b(9) As Byte
        Dim a(7) As Byte

        b(0) = &H2

        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(b, 0, 2)
        Catch ex As Exception
            frmMain.Counter_response += 1
        End Try


        Try
            frmMain.com1.Read(a, 0, 2)

            If a(0) = &HEF Then
                Return True
            Else
                frmMain.Counter_response += 1
            End If
        Catch ex As Exception
            frmMain.Counter_response += 1
            If frmMain.Counter_response > 2 Then
                frmMain.Counter_response = 0

                If frmMain.com1.IsOpen() Then
                    Try
                        frmMain.com1.Close()
                    Catch
                    Finally
                        frmMain.com1.Dispose()
                    End Try
                End If

                Return False
            End If
        End Try

        Return True
    End Function
    ''''-------- Disconnect for USB Protocol -------------''''
    Friend Shared Function Disconnect() As Boolean
        ' Sends the 7-byte command 00 02 and disposes the port once the reply starts 0F 0F. A
        ' closed port counts as already disconnected and returns True. A write error only shows a
        ' message, and the read is still tried.
        Dim b(9) As Byte
        Dim a(7) As Byte
        If frmMain.com1.IsOpen Then
            b(0) = &H0
            b(1) = &H2
            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(b, 0, 7)
            Catch ex As Exception
                MsgBox("Cannot communicate with the device. Try re-inserting the usb.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel)
            End Try


            Try
                frmMain.com1.DiscardOutBuffer()
                frmMain.com1.Read(a, 0, 7)

                If (a(0) = &HF And a(1) = &HF) Then
                    frmMain.com1.Dispose()
                    Return True
                Else : Return False
                End If
            Catch ex As Exception
                MsgBox("Cannot communicate with the device. Try re-inserting the usb.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel)
                Return False
            End Try
        Else
            MsgBox("Device is already disconnected.")
            Return True
        End If
    End Function
    Friend Shared Function Get_Device_Info() As Boolean
        ' Sends command 00 0A, waits 500 ms and decodes the reply into frmMain fields. It returns
        ' False on a read error, a missing 0F 0F header or an unknown product ID, and True
        ' otherwise.
        Dim b(9) As Byte
        Dim a(64) As Byte

        b(0) = &H0
        b(1) = &HA

        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(b, 0, 7)
        Catch ex As Exception
            Return False
        End Try


        Try
            System.Threading.Thread.Sleep(500)
            frmMain.com1.Read(a, 0, 62)

            If (a(0) = &HF And a(1) = &HF) Then

                ' A product byte of FF keeps the current label text and Parameter_set as the
                ' device's values, and Exit Try skips to the True return.
                If a(2) = &HFF Then

                    frmMain.Product_ID = frmMain.lblProdDisp.Text
                    frmMain.Device_Parameter_set = frmMain.Parameter_set
                    Exit Try
                End If

                frmMain.Firmware_version = a(25)

                Dim HD As Byte = a(42)

                ' Builds the ID from the decimal text of bytes 2 and 3, with byte 3 padded to two
                ' digits: bytes 12 and 1 give "121" and then "1201". The string is then compared
                ' with numbers through implicit conversion.
                Dim prod_id As String = (a(2).ToString + a(3).ToString)
                If prod_id <> &HFF AndAlso a(3).ToString.Length < 2 Then
                    prod_id = (a(2).ToString + a(3).ToString.PadLeft(2, "0"c))
                End If

                ' Byte 42 picks the set per model. A value below the model's threshold, or FF,
                ' gives the base set, which is 10 or 11. Exactly the listed value gives 103 or
                ' 113. Any other value leaves both fields unchanged but still returns True. For
                ' 1201, a byte 42 of 3 gives 10 and 4 gives 103.
                If prod_id = 1201 Then
                    If (HD < 4) Or HD = &HFF Then
                        frmMain.Device_Parameter_set = 10
                        frmMain.Product_ID = "GC1201/02/03"
                    Else
                        If HD = 4 Then
                            frmMain.Device_Parameter_set = 103 'IS_HD_122
                            frmMain.Product_ID = "GC1201 (R4.0)/GC1202 (R8.0)/GC1203 (R2.0)"
                        End If
                    End If
                ElseIf prod_id = 1202 Then
                    If (HD < 8) Or HD = &HFF Then
                        frmMain.Device_Parameter_set = 10
                        frmMain.Product_ID = "GC1201/02/03"
                    Else
                        If HD = 8 Then
                            frmMain.Device_Parameter_set = 103 'IS_HD_122
                            frmMain.Product_ID = "GC1201 (R4.0)/GC1202 (R8.0)/GC1203 (R2.0)"
                        End If
                    End If
                ElseIf prod_id = 1203 Then
                    If (HD < 2) Or HD = &HFF Then
                        frmMain.Device_Parameter_set = 10
                        frmMain.Product_ID = "GC1201/02/03"
                    Else
                        If HD = 2 Then
                            frmMain.Device_Parameter_set = 103 'IS_HD_122
                            frmMain.Product_ID = "GC1201 (R4.0)/GC1202 (R8.0)/GC1203 (R2.0)"
                        End If
                    End If
                ElseIf prod_id = 1211 Then
                    If (HD < 4) Or HD = &HFF Then
                        frmMain.Device_Parameter_set = 11
                        frmMain.Product_ID = "GC1211/12"
                    Else
                        If HD = 5 Then
                            frmMain.Device_Parameter_set = 113 'IS_HD_123
                            frmMain.Product_ID = "GC1211 (R5.0)/GC1212 (R3.0)"
                        End If
                    End If
                ElseIf prod_id = 1212 Then
                    If (HD < 2) Or HD = &HFF Then
                        frmMain.Device_Parameter_set = 11
                        frmMain.Product_ID = "GC1211/12"
                    Else
                        If HD = 3 Then
                            frmMain.Device_Parameter_set = 113 'IS_HD_123
                            frmMain.Product_ID = "GC1211 (R5.0)/GC1212 (R3.0)"
                        End If
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch
            Return False
        End Try

        Return True
    End Function

    Friend Shared Function SetFinalizeConfigurations() As Boolean
        ' Several set numbers share one finalise routine, and an unlisted set returns False
        ' without calling anything.
        Dim b As Boolean = False
        Select Case frmMain.Parameter_set
            Case 10, 102
                b = FinaliseConfiguration_1_0()
            Case 101
                b = FinaliseConfiguration_1_01()
            Case 11, 112
                b = FinaliseConfiguration_1_1()
            Case 15
                b = FinaliseConfiguration_1_5()
            Case 113
                b = M_GC1211_R5_1212_R3vb.FinaliseConfiguration_GC1212_GC1211()
            Case 103
                b = M_GC1201_R4_1202_R8_1203_R2.FinaliseConfiguration_103()
            Case Else
                Return b
        End Select
        Return b
    End Function

    Friend Shared Function SetPrepareDatatableConfigurations() As Boolean
        ' Uses the same mapping as SetFinalizeConfigurations, but picks the data table routine; an
        ' unlisted set returns False.
        Dim b As Boolean = False
        Select Case frmMain.Parameter_set
            Case 10, 102
                b = PrepareDatatable_1_0()
            Case 101
                b = PrepareDatatable_1_01()
            Case 11, 112
                b = PrepareDatatable_1_1()
            Case 15
                b = PrepareDatatable_1_5()
            Case 113
                b = M_GC1211_R5_1212_R3vb.PrepareDataTable_GC1212_1211()
            Case 103
                b = M_GC1201_R4_1202_R8_1203_R2.PrepareDataTable_103()
            Case Else
                Return b
        End Select
        Return b
    End Function

End Class
