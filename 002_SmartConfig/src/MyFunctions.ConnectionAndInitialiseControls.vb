' Handles the serial-port link to the controller and the set-up of the configuration screens, all
' through the shared port frmMain.com1. Each exchange clears the input buffer, writes a short
' zero-padded request, waits a fixed time and reads a reply whose leading bytes show success.
' connect must run first: it sets the port's baud rate, timeouts and name and opens it, and the
' other exchanges rely on that. Once the product attributes are read, Initialise_Controls chooses
' a screen initialiser from frmMain.Parameter_set and marks every form as initialised.
Imports System.Threading

Partial Public Class MyFunctions
    ''' <summary>
    ''' Bitwise CRC-16 over the first lbuf bytes, processed least-significant bit first, with start
    ''' value 0 and no final XOR; lbuf of 0 returns 0, and lbuf larger than buf throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Friend Shared Function GetCRC(ByVal buf() As Byte, ByVal lbuf As Integer) As UInt16
        Dim CRC As UInt16 = 0
        Dim res As Integer
        For j = 0 To lbuf - 1
            CRC = CRC Xor buf(j)
            For i = 0 To 7
                ' -(CRC And 1) is -1 (all bits set) when the low bit is 1 and 0 otherwise, so the
                ' mask below gives either 40961 or 0 without a branch; for one byte of value 1,
                ' the first step gives CRC = 0 Xor 40961 = 40961.
                res = (-(CRC And 1))
                res = 40961 And res
                CRC = (CRC >> 1) Xor res

            Next
        Next

        Return CRC
    End Function
    ''' <summary>
    ''' Opens the port if needed and sends the open-connection request; returns True only when the
    ''' reply starts with 15,15, and on that path records the profile, bootloader and bout(4) values
    ''' from the reply.
    ''' </summary>
    Friend Shared Function connect() As Boolean
        Try
            ' bin holds 10 zeroed bytes and only the first 7 are sent; bout is 65 bytes, so a read
            ' of up to 62 stays in range.
            Dim bin(9) As Byte, bout(64) As Byte
            bin(0) = 0 : bin(1) = 1
            frmMain.com1.BaudRate = 9600
            frmMain.com1.Handshake = IO.Ports.Handshake.None

            ' These timeouts stay on com1 and also govern the reads and writes in Polling,
            ' Disconnect and Get_Device_Info.
            frmMain.com1.ReadTimeout = 4000
            frmMain.com1.WriteTimeout = 4000

            If frmMain.com1.IsOpen = False Then
                ' The port name is set only while the port is closed, because SerialPort does not
                ' allow PortName to change on an open port.
                frmMain.com1.PortName = frmMain.GC1200_ComPort

                Try
                    frmMain.com1.Open()
                Catch ex2 As Exception
                    Return False
                End Try
            End If

            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(bin, 0, 7) 'Send a open connection message
            Catch ex3 As Exception
                Return False
            End Try

            Try
                frmMain.com1.DiscardOutBuffer()
                Thread.Sleep(60)
                ' Read returns whatever has arrived, which may be fewer than 62 bytes, and throws
                ' on the 4000 ms timeout, which returns False; that path leaves the port open.
                frmMain.com1.Read(bout, 0, 62)
            Catch ex4 As Exception
                Return False
            End Try

            If (bout(0) = 15 And bout(1) = 15) Then 'continue with configuration
                DiffvaluefromBTforMK = bout(4)
                frmMain.active_profile = bout(2)
                ' Byte 3 maps 1 to 2 and 0 to 1; any other value gives 4.
                If bout(3) = 1 Then
                    frmMain.bootloaderVersion = 2 'bootloader R2
                ElseIf bout(3) = 0 Then
                    frmMain.bootloaderVersion = 1 'bootloader R1
                Else
                    frmMain.bootloaderVersion = 4
                End If
                Return True

            Else  'Unlock failed, i.e.not controlcompact
                ' Only a wrong reply closes the port here; failures in the write or read return
                ' False with the port still open.
                frmMain.com1.Close()
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Keep-alive check: sends a 2-byte request (2, 0) and expects 239 as the first reply byte.
    ''' Only a read that throws can return False, and only once Counter_response exceeds 2; a failed
    ''' write or a wrong reply adds to the counter but still returns True. The counter is not reset
    ''' on success, so, for example, two wrong replies and then one read timeout bring it to 3 and
    ''' close the port.
    ''' </summary>
    Friend Shared Function Polling() As Boolean
        Dim bin(9) As Byte, bout(7) As Byte
        bin(0) = 2

        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(bin, 0, 2) 'Send a polling message
        Catch ex2 As Exception

            ' A failed write is only counted; the read below still runs.
            frmMain.Counter_response += 1
        End Try

        Try
            frmMain.com1.DiscardOutBuffer()
            Thread.Sleep(60)
            frmMain.com1.Read(bout, 0, 2)

            If (bout(0) = 239) Then
                Return True
            Else
                frmMain.Counter_response += 1
            End If

        Catch ex As Exception
            frmMain.Counter_response += 1
            If frmMain.Counter_response > 2 Then
                ' The counter is reset before closing so that counting starts again from zero
                ' after this shutdown.
                frmMain.Counter_response = 0
                If frmMain.com1.IsOpen = True Then

                    Try
                        Try
                            frmMain.com1.Close()
                        Catch ex2 As Exception

                        End Try
                    Finally
                        ' Dispose sits in Finally, so it runs even if Close throws; the inner
                        ' Catch keeps a Close failure from escaping.
                        frmMain.com1.Dispose()
                    End Try
                End If
                Return False
            End If
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Sends the close-connection request (0, 2) and closes the port only when the reply starts
    ''' with 15,15; a port that is already closed counts as success. Without that acknowledgement it
    ''' returns False and leaves the port open.
    ''' </summary>
    Friend Shared Function Disconnect() As Boolean
        Dim bin(9) As Byte, bout(7) As Byte
        If frmMain.com1.IsOpen = True Then
            bin(0) = 0 : bin(1) = 2
            Try
                frmMain.com1.DiscardInBuffer()
                ' A failed write is ignored, so the reply check below decides the result.
                frmMain.com1.Write(bin, 0, 7) 'Send a Close connection message
            Catch ex As Exception

            End Try

            Try
                frmMain.com1.DiscardOutBuffer()
                Thread.Sleep(50)
                frmMain.com1.Read(bout, 0, 7)  'Read back the device response

                If (bout(0) = 15 And bout(1) = 15) Then
                    frmMain.com1.Close()
                    Return True
                Else
                    Return False
                End If
            Catch ex2 As Exception
                Return False
            End Try
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Requests device information (0, 10) and fills Product_ID, Device_Parameter_set or the
    ''' AuthenticateDevice inputs, and Firmware_version from the reply. Product_ID is set to the
    ''' "GCxxxx" placeholder first, so any failure leaves that value in place.
    ''' </summary>
    Friend Shared Function Get_Device_Info() As Boolean
        Dim bin(9) As Byte, bout(64) As Byte
        bin(0) = 0 : bin(1) = 10
        frmMain.Product_ID = "GCxxxx"
        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(bin, 0, 7) 'Send a device info request
        Catch ex3 As Exception
            Return False
        End Try

        Try
            ' Waits 500 ms, longer than the other exchanges, before reading up to 62 bytes.
            Thread.Sleep(500)
            frmMain.com1.Read(bout, 0, 62)

            If (bout(0) = 15 And bout(1) = 15) Then
                ' When byte 2 is 255, identity comes from what the application already holds (the
                ' product label and Parameter_set), not from the device.
                If bout(2) = 255 Then
                    frmMain.Product_ID = frmMain.lblProdDisp.Text
                    frmMain.Device_Parameter_set = frmMain.Parameter_set
                Else
                    ' Bytes 2, 3, 42 and 43 of the reply are passed on in that order.
                    AuthenticateDevice(bout(2), bout(3), bout(42), bout(43)) 'check the unitid and product type of the device
                End If

                ' Byte 25 is stored in both branches, but only after the 15,15 header check
                ' passes.
                frmMain.Firmware_version = bout(25)    'Subversion
            Else
                Return False
            End If
        Catch ex4 As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' No return type is declared, so the result is typed Object, and every path that returns gives
    ''' True, including after Application.ExitThread. The product attribute file must read
    ''' successfully before any screen initialiser runs; any failure shows the same message and ends
    ''' the message loop on this thread.
    ''' </summary>
    Friend Shared Function Initialise_Controls()
        Try

            If ReadProductProperties.ReadProductAttributeFile() = True Then
                Dim return_value As Boolean = False
                ' Set before dispatch, so it is already True even when no branch matches or the
                ' chosen initialiser fails.
                frmMain.f_ProdAssign_complete = True
                ' Exact string matches pick the initialiser; some pairs of values share one. A
                ' Parameter_set matching no branch leaves return_value False, which leads to the
                ' restart message below.
                If frmMain.Parameter_set = "12" Or frmMain.Parameter_set = "18" Then
                    return_value = InitilizeControlsGC1200And1100()
                ElseIf frmMain.Parameter_set = "122" Or frmMain.Parameter_set = "182" Then
                    return_value = InitilizeControlsGC1200v2And1100v2()
                ElseIf frmMain.Parameter_set = "123" Or frmMain.Parameter_set = "183" Then
                    return_value = InitilizeControlsGC1200v3And1100v3()
                ElseIf frmMain.Parameter_set = "124" Or frmMain.Parameter_set = "184" Then
                    return_value = InitilizeControlsGC1200R4And1100R4()
                ElseIf frmMain.Parameter_set = "GC1200_R6" Then
                    return_value = InitilizeControls_GC1200R6()
                ElseIf frmMain.Parameter_set = "15" Or frmMain.Parameter_set = "17" Then
                    return_value = InitilizeControlsEG1_5And1_7()
                ElseIf frmMain.Parameter_set = "EG1299_R2" Then
                    return_value = InitilizeControls_EG1299_R2
                ElseIf frmMain.Parameter_set = "21" Then
                    return_value = InitilizeControlsGC_2111()
                ElseIf frmMain.Parameter_set = "GC2111_R2" Then
                    return_value = InitilizeControlsGC_2111_R2()
                ElseIf frmMain.Parameter_set = "GC2111_R3" Then
                    return_value = InitilizeControlsGC_2111_R3()
                ElseIf frmMain.Parameter_set = "GC2111_R4" Then
                    return_value = InitilizeControlsGC_2111_R4()
                ElseIf frmMain.Parameter_set = "GC2111_R5" Then
                    return_value = InitilizeControlsGC_2111_R5()
                ElseIf frmMain.Parameter_set = "GC2111_R6" Then
                    return_value = InitilizeControlsGC_2111_R6()
                ElseIf frmMain.Parameter_set = "GC2113_R1" Then
                    return_value = InitilizeControlsGC_2113_R1()
                ElseIf frmMain.Parameter_set = "GC2112_R40" Then
                    return_value = InitilizeControlsGC_2112_R40()
                ElseIf frmMain.Parameter_set = "23" Then
                    return_value = InitilizeControlsGC_2112_R1()
                ElseIf frmMain.Parameter_set = "GC2X_R1" Then
                    return_value = InitilizeControlsGC2X_R1()
                ElseIf frmMain.Parameter_set = "GC1X_R1" Then
                    return_value = InitilizeControlsGC1X_R1()
                ElseIf frmMain.Parameter_set = "GC1100_R6" Then
                    return_value = InitilizeControlsGC1100_R6()
                ElseIf frmMain.Parameter_set = "GC1031_R1" Then
                    return_value = InitilizeControlsGC1031_R1()
                ElseIf frmMain.Parameter_set = "GC1031_R2" Then
                    return_value = InitilizeControlsGC1031_R2()
                ElseIf frmMain.Parameter_set = "GC1031_R3" Then
                    return_value = InitilizeControlsGC1031_R3()
                ElseIf frmMain.Parameter_set = "GC1031_R4" Then
                    return_value = InitilizeControlsGC1031_R4()
                ElseIf frmMain.Parameter_set = "GC1031_R5" Then
                    return_value = InitilizeControlsGC1031_R5()
                ElseIf frmMain.Parameter_set = "GC1031_R6" Then
                    return_value = InitilizeControlsGC1031_R6()
                ElseIf frmMain.Parameter_set = "GC1031_R7" Then
                    return_value = InitilizeControlsGC1031_R7()
                ElseIf frmMain.Parameter_set = "GC2X_R2" Then
                    return_value = InitilizeControlsGC2X_R2()
                ElseIf frmMain.Parameter_set = "GC2X_R3" Then
                    return_value = InitilizeControlsGC2X_R3()
                ElseIf frmMain.Parameter_set = "GC2X_R4" Then
                    return_value = InitilizeControlsGC2X_R4()
                ElseIf frmMain.Parameter_set = "20" Then
                    return_value = InitilizeControlsGC_2100_R1()
                ElseIf frmMain.Parameter_set = "5" Then
                    return_value = InitilizeControlsGC_500()
                ElseIf frmMain.Parameter_set = "GC500_R2" Then
                    return_value = InitilizeControlsGC500_R2()
                ElseIf frmMain.Parameter_set = "GC500_R3" Then
                    return_value = InitilizeControlsGC500_R3()
                ElseIf frmMain.Parameter_set = "GC600_R1" Then
                    return_value = InitilizeControlsGC600_R1()
                ElseIf frmMain.Parameter_set = "GC700_R1" Then
                    return_value = InitilizeControls_GC700_R1()
                ElseIf frmMain.Parameter_set = "GC701_R1" Then
                    return_value = InitilizeControls_GC701_R1()
                ElseIf frmMain.Parameter_set = "88" Then
                    return_value = InitilizeControls_GC711_R1()
                ElseIf frmMain.Parameter_set = "GC711_R2" Then
                    return_value = InitilizeControls_GC711_R2()
                ElseIf frmMain.Parameter_set = "GC611_R2" Then
                    return_value = InitilizeControls_GC611_R2()
                ElseIf frmMain.Parameter_set = "GC811_R1" Then
                    return_value = InitilizeControlsGC811_R1()
                ElseIf frmMain.Parameter_set = "GC1213_R1" Then
                    return_value = InitilizeControlsGC1213_R1()
                ElseIf frmMain.Parameter_set = "GC1203_R3" Then
                    return_value = InitilizeControls_GC1203_R3()
                ElseIf frmMain.Parameter_set = "GC1204_R1" Then
                    return_value = InitilizeControls_GC1204_R1()
                ElseIf frmMain.Parameter_set = "GC1111_R1" Then
                    return_value = InitilizeControls_GC1111R1()
                ElseIf frmMain.Parameter_set = "GC1111_R2" Then
                    return_value = InitilizeControls_GC1111R2()
                ElseIf frmMain.Parameter_set = "GC1211_R6" Then
                    return_value = InitilizeControls_GC1211R6()
                ElseIf frmMain.Parameter_set = "GC1211_R7" Then
                    return_value = InitilizeControls_GC1211R7()
                ElseIf frmMain.Parameter_set = "GC1211_R8" Then
                    return_value = InitilizeControls_GC1211R8()
                ElseIf frmMain.Parameter_set = "SGC110_R2" Then
                    return_value = InitilizeControlsSGC110_R2()
                ElseIf frmMain.Parameter_set = "SGC110_R3" Then
                    return_value = InitilizeControlsSGC110_R3()
                ElseIf frmMain.Parameter_set = "SGC120_R2" Then
                    return_value = InitilizeControlsSGC120_R2()
                ElseIf frmMain.Parameter_set = "SGC120_R3" Then
                    return_value = InitilizeControlsSGC120_R3()
                ElseIf frmMain.Parameter_set = "SGC421_R2" Then
                    return_value = InitilizeControlsSGC421_R2()
                ElseIf frmMain.Parameter_set = "SGC421_R3" Then
                    return_value = InitilizeControlsSGC421_R3()
                End If

                ' These flags are set whatever return_value holds, before the check at the end.
                frmModule.f_frmModule1_init_complete = True
                DigitalInputs.f_DigitalInputs_init_complete = True
                InputSensorCalib.f_InputSensorCalib_init_complete = True
                frmOutputs.f_frmOutputs_init_complete = True
                frmTimers.f_frmTimers1_init_complete = True
                frmGenerator.f_frmGenerator1_init_complete = True
                frmMains.f_frmMains_init_complete = True
                frmEngine.f_frmEngine1_init_complete = True
                frmMaintenance.f_frmMaintenance_init_complete = True
                frmGovernor.f_frmGovernor1_init_complete = True
                ' The main panel is emptied and shows only lblStart before any failure message.
                frmMain.lbMain.Controls.Clear()
                frmMain.lbMain.Controls.Add(frmMain.lblStart)
                frmMain.lblStart.Enabled = True
                ' Only a False from the chosen initialiser, or no matching Parameter_set, reaches
                ' this message.
                If return_value = False Then
                    MsgBox("Something seems to have gone wrong." & vbCrLf &
                           "Please restart the application.", MsgBoxStyle.Exclamation)
                    Application.ExitThread()
                End If
            Else
                MsgBox("Something seems to have gone wrong." & vbCrLf &
                       "Please restart the application.", MsgBoxStyle.Exclamation)
                Application.ExitThread()
            End If

        Catch ex1 As Exception
            ' Any exception, including one thrown by an initialiser or by the attribute-file read,
            ' ends here with the same message and exit.
            MsgBox("Something seems to have gone wrong." & vbCrLf &
                   "Please restart the application.", MsgBoxStyle.Exclamation)
            Application.ExitThread()
        End Try
        Return True
    End Function

End Class
