' Loads a connected controller's event log into a shared DataSet when the form opens. The reader
' routine and event-description table are chosen from the main form's parameter-set code. The Load
' handler clears the shared tables, pauses the main form's polling, dispatches on that code, then
' resumes polling. A False result from the reader, or an unrecognised code, shows an error and
' closes the form, and with no device connected the form closes at once. The Shown handler sets
' the window icon and shows the form.
Imports System.IO
Imports SmartConfig.Definition_EG1299_R2

Partial Public Class frmEventLog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Start address handed unchanged to every reader in the Load dispatch that takes an address;
    ''' nothing in this form's Load or Shown handlers assigns it.
    ''' </summary>
    Protected externalEepromEventLogAddress As Integer
    ''' <summary>
    ''' Event count, set back to 0 at the end of Load on both the connected and the disconnected
    ''' path, after any reader has run.
    ''' </summary>
    Protected numberOfEvents As UInt16


    ''' <summary>
    ''' Shared, so one DataSet is kept across all instances of this form and can be reached without
    ''' one. Load clears its tables first so a new read does not sit beside tables left from an
    ''' earlier opening.
    ''' </summary>
    Public Shared data As New DataSet

    ''' <summary>
    ''' Success is tracked in noException, which starts False, so any path that never assigns it
    ''' counts as a failed read.
    ''' </summary>
    Private Sub frmEventLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim noException As Boolean = False
        ' SetEventLogMap runs ahead of the connection check, so it is called even when no device
        ' is connected.
        SetEventLogMap()
        data.Tables.Clear()
        If My.Forms.frmMain.f_gcu_connected Then
            ' Polling stays off for the whole read and is switched back on once the Select
            ' finishes, after success and failure alike.
            My.Forms.frmMain.f_do_polling = False
            ' Parameter_set is a string code, and each case pairs a reader with that product's
            ' description table. Several codes share one pair: "12", "122", "123", "18", "182" and
            ' "183" all use the 16-byte reader with myDefinitions.Event_descrition_1_2.
            Select Case My.Forms.frmMain.Parameter_set

                Case "17"
                    noException = ReadEventLog16ByteLogic((externalEepromEventLogAddress), M_EG1298_R1.Event_descrition_1_7)

                Case "15"
                    noException = ReadEventLog16ByteLogic((externalEepromEventLogAddress), M_EG1299_R1.Event_descrition_1_5)

                Case "EG1299_R2"
                    noException = ReadEventLog16ByteLogic((externalEepromEventLogAddress), M_EG1299__R2.EventLogArray_EG1299_R2)

                Case "5" 'GC-500 V2.0 
                    ' This reader, like Read_Event_8bytes for GC1203_R3 and GC1204_R1, takes no
                    ' arguments, so it gets neither the start address nor a description table.
                    noException = Read_Event_Log_GC_500()

                Case "GC500_R2"
                    ' GC500_R2, GC700_R1 and GC701_R1 use the 10-byte reader variant without date
                    ' and time.
                    noException = ReadEventLog10ByteLogic_WithoutDateTime((externalEepromEventLogAddress), M_GC500__R2.EventLogArray_GC500_R2)

                Case "GC500_R3"

                    ' This 32-byte extended reader is shared by GC500_R3, GC1100_R6, both SGC120
                    ' codes, GC1200_R6 and GC1031 R6/R7; GC2X_R3 uses the plain 32-byte variant
                    ' instead.
                    noException = ReadEventLogExtendedParams32Byte_GC1031R6((externalEepromEventLogAddress), M_GC500__R3.EventLogArray_GC500_R3)
                Case "GC600_R1"
                    ' GC600_R1 and both SGC110 codes go through the internal-EE 10-byte reader.
                    noException = ReadEventLogInternalEE10Byte_GC1KNewBTL((externalEepromEventLogAddress), M_GC600__R1.EventLogArray_GC600_R1)
                Case "88"
                    noException = ReadEventLogExtendedParams10Byte((externalEepromEventLogAddress), M_GC711_R1.Event_descrition_GC711_R1)
                Case "GC711_R2"
                    noException = ReadEventLogExtendedParams10Byte((externalEepromEventLogAddress), M_GC711_R2.Event_descrition_GC711_R2)
                Case "GC611_R2"
                    noException = ReadEventLogExtendedParams10Byte((externalEepromEventLogAddress), M_GC611_R2.Event_descrition_GC611_R2)

                Case "12", "122", "123", "18", "182", "183"

                    noException = ReadEventLog16ByteLogic((externalEepromEventLogAddress), myDefinitions.Event_descrition_1_2)


                ' Same description table as the group above, but read with the extended 16-byte
                ' reader instead of the 16-byte one.
                Case "124", "184"

                    noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), myDefinitions.Event_descrition_1_2)

                Case "20"


                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC2100_R1.Event_descrition_2_0)

                Case "21"

                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC2111_31__R1.Event_descrition_2_1)

                ' Both revisions, R2 and R3, decode with the R2 table.
                Case "GC2111_R2", "GC2111_R3"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC2111__R2.EventLogArray_GC2111_R2)
                Case "GC2111_R4"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC2111__R4.EventLogArray_GC2111_R4)
                Case "GC2111_R5"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC2111__R5.EventLogArray_GC2111_R5)
                Case "GC2111_R6"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC2111__R6.EventLogArray_GC2111_R6)
                Case "GC2113_R1"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC2113__R1.EventLogArray_GC2113_R1)
                Case "GC2112_R40"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC2112__R40.EventLogArray_GC2112_R40)
                Case "23"


                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC2112__R1.Event_descrition_2_3)

                Case "GC2X_R1"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC2X__R1.EventLogArray_2X_R1)
                Case "GC700_R1"

                    noException = ReadEventLog10ByteLogic_WithoutDateTime((externalEepromEventLogAddress), M_GC700__R1.EventLogArray_GC700_R1)

                Case "GC701_R1"

                    noException = ReadEventLog10ByteLogic_WithoutDateTime((externalEepromEventLogAddress), M_GC701__R1.EventLogArray_GC701_R1)

                Case "GC1X_R1"
                    ' Here the reader depends on the EEPROM type: a kb-type EEPROM gets the
                    ' 10-byte reader, and any other type ends up with the extended 16-byte reader.
                    If frmMain.ProductProperties.EEPROM.Equals(M_GCXX_Var.EEPROM_type.EEPROM_kb) Then
                        noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC1X_R1.EventLogArray_1X_R1)
                    Else
                        If My.Forms.frmMain.lblProdDisp.Text.Contains("GC1200 (R5.0)") Then
                            noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_GC1X_R1.EventLogArray_1X_R1)
                        Else
                            noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_GC1X_R1.EventLogArray_1X_R1)
                        End If
                    End If





                Case "GC1100_R6"

                    noException = ReadEventLogExtendedParams32Byte_GC1031R6((externalEepromEventLogAddress), M_GC1100_R6.EventLogArray_GC1100_R6)

                Case "SGC110_R2"

                    noException = ReadEventLogInternalEE10Byte_GC1KNewBTL((externalEepromEventLogAddress), M_SGC110__R2.EventLogArray_SGC110_R2)
                Case "SGC110_R3"

                    noException = ReadEventLogInternalEE10Byte_GC1KNewBTL((externalEepromEventLogAddress), M_SGC110__R3.EventLogArray_SGC110_R3)

                Case "SGC120_R2"

                    noException = ReadEventLogExtendedParams32Byte_GC1031R6((externalEepromEventLogAddress), M_SGC120_R2.EventLogArray_SGC120_R2)
                Case "SGC120_R3"

                    noException = ReadEventLogExtendedParams32Byte_GC1031R6((externalEepromEventLogAddress), M_SGC120_R3.EventLogArray_SGC120_R3)
                Case "GC1200_R6"

                    noException = ReadEventLogExtendedParams32Byte_GC1031R6((externalEepromEventLogAddress), M_GC1200_R6.EventLogArray_1200_R6)

                Case "GC811_R1"
                    noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_GC811__R1.EventLogArray_GC811_R1)


                Case "GC1031_R1"
                    noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_GC1031__R1.EventLogArray_1031_R1)

                Case "GC1031_R2"
                    noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_GC1031__R2.EventLogArray_1031_R2)

                Case "GC1031_R3"
                    noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_GC1031__R3.EventLogArray_1031_R3)

                Case "GC1031_R4"
                    noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_GC1031__R4.EventLogArray_1031_R4)

                Case "GC1031_R5"
                    noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_GC1031__R5.EventLogArray_1031_R5)

                Case "GC1031_R6"
                    noException = ReadEventLogExtendedParams32Byte_GC1031R6((externalEepromEventLogAddress), M_GC1031__R6.EventLogArray_1031_R6)

                Case "GC1031_R7"
                    noException = ReadEventLogExtendedParams32Byte_GC1031R6((externalEepromEventLogAddress), M_GC1031__R7.EventLogArray_1031_R7)

                Case "GC2X_R2"
                    noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_GC2X__R2.EventLogArray_2X_R2)


                Case "GC2X_R3"

                    noException = ReadEventLogExtendedParams32Byte((externalEepromEventLogAddress), M_GC2X__R3.EventLogArray_2X_R3)
                Case "GC2X_R4"

                    noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_GC2X__R4.EventLogArray_GC2X_R4)
                Case "SGC421_R2"
                    noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_SGC421__R2.EventLogArray_SGC4XX_R2)

                Case "SGC421_R3"
                    noException = ReadEventLogExtendedParams16Byte((externalEepromEventLogAddress), M_SGC421__R3.EventLogArray_SGC4XX_R3)

                Case "GC1213_R1"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC1213_R1.EventLogArray_GC1213_R1)

                Case "GC1211_R6"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC1211_R6.EventLogArray_GC1211R6)


                Case "GC1111_R1"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC1111_R1.EventLogArray_GC1111R1)
                ' GC1211_R8 decodes with the R7 table.
                Case "GC1211_R7", "GC1211_R8"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC1211__R7.EventLogArray_GC1211R7)

                Case "GC1111_R2"
                    noException = ReadEventLog10ByteLogic((externalEepromEventLogAddress), M_GC1111_R2.EventLogArray_GC1111R2)

                Case "GC1203_R3", "GC1204_R1"
                    noException = Read_Event_8bytes()


                ' An unrecognised code leaves noException False, so it gets the same message and
                ' close as a failed read.
                Case Else
                    noException = False
            End Select

            ' After Close, execution still carries on to the statement below, so polling is
            ' restored even when the form is closing.
            If Not noException Then
                MsgBox("Error in reading event log. Please try again later.")
                Me.Close()
            End If
            My.Forms.frmMain.f_do_polling = True
        Else
            ' No reader runs on this path, and polling is left as it was.
            MsgBox("No device found. Please connect a device.")
            Me.Close()
        End If

        numberOfEvents = 0
    End Sub

    ''' <summary>
    ''' Handles the form's first display. Any exception while building the icon, not only a missing
    ''' file, is caught and followed by the same Show call.
    ''' </summary>
    Private Sub frmEventLog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' The icon is read from a file in the application directory. If the file is missing or
            ' unreadable, the form stays open with its default icon.
            Me.Icon = New Icon(Path.Combine(myDefinitions.Directory, "AppIcon.ico"))
            MyBase.Show()
        Catch ex As Exception
            MyBase.Show()
        End Try
    End Sub

End Class
