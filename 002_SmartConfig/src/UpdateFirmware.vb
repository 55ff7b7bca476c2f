Public Class UpdateFirmware

    Public FirmwareFile As String

    ''' <summary>
    ''' Returns False for an unrecognised parameter set, when flashing reports failure or on an error; otherwise
    ''' True, including when no image is needed.
    ''' </summary>
    Public Function updateProductFirmware() As Boolean
        Try
            ' Several sets share one image, so changing one file name here may affect other
            ' models.
            Select Case frmMain.Parameter_set
                Case "17" 'HB DN50
                    FirmwareFile = "NA"
                Case "15" 'HBL
                    FirmwareFile = "Data\SM0001627_R2V2.hex"
                Case "5" 'JE Lambda
                    FirmwareFile = "Data\SM0003540_R1V1.hex"
                Case "18" 'HBL ATEX
                    FirmwareFile = "Data\SM0001579_R1V0.hex"
                Case "182" 'HB ATEX
                    FirmwareFile = "Data\SM0004089_R0V0.hex"
                Case "183" 'HB SIL
                    FirmwareFile = "Data\SM0004089_R1V6.hex"
                Case "19" 'JE(W) Lambda
                    FirmwareFile = "Data\SM0004089_R0V0.hex"
                Case "192" 'JE(W) Lambda SIL
                    FirmwareFile = "Data\SM0004089_R1V6.hex"
                Case "12" 'HBL Lambda
                    FirmwareFile = "Data\SM0001579_R1V0.hex"
                Case "122" 'HB UV2 Lambda
                    FirmwareFile = "Data\SM0004089_R0V0.hex"
                Case "123" 'HB UV2 Lambda SIL
                    FirmwareFile = "Data\SM0004089_R1V6.hex"
                Case "21" 'HB UV2
                    FirmwareFile = "Data\SM0003220_R2V2.hex"
                ' Unknown sets return without a message and leave FirmwareFile at its earlier
                ' value.
                Case Else
                    Return False
            End Select

            ' "NA" marks a model with no newer image, so nothing is flashed and the user is only
            ' told.
            If FirmwareFile <> "NA" Then
                If frmMain.Parameter_set <> "21" Then
                    If frmUpdFw.Update_Firmware(IO.Path.Combine(My.Application.Info.DirectoryPath, FirmwareFile)) = False Then
                        Return False
                    End If
                Else
                    If frmUpdFw.Update_Firmware(IO.Path.Combine(My.Application.Info.DirectoryPath, FirmwareFile)) = False Then
                        Return False
                    End If
                End If
            Else
                MsgBox("You have the latest firmware on your device.", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            MsgBox("Something seems to have gone wrong, try re-inserting the device and try again.", MsgBoxStyle.YesNoCancel)
            Return False
        End Try
        Return True
    End Function

End Class
