' Event handlers for the communication, scheduler, cyclic generator, BTS and night-mode settings
' keep dependent controls in step and record that the page has unsaved edits. Nearly every handler
' sets frmMain.f_save_changes only once f_frmModule1_init_complete is true, so values written
' while the form is being filled do not count as user edits, and that flag has to be raised only
' after loading ends. Check boxes enable or disable the controls they govern, occurrence combos
' pick which day field is visible, up-downs and track bars mirror each other, Leave handlers
' refill blank fields, and KeyPress handlers filter typed characters. The BTS check box also
' reaches into frmMains and InputSensorCalib, adding or removing a sensor choice under a removal
' flag.
Partial Public Class frmModule
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checking cyclic mode clears cbFuelSaverMode, so ticking this box cannot leave both modes
    ''' checked; the on and off time up-downs and track bars are usable only while cyclic mode is
    ''' checked.
    ''' </summary>
    Private Sub cbCyclicDGMode_CheckedChanged(sender As Object, e As EventArgs) Handles cbCyclicDGMode.CheckedChanged
        If (cbCyclicDGMode.Checked) Then
            cbFuelSaverMode.Checked = False
            udCyclicDGModeOff.Enabled = True
            trCyclicDGModeOff.Enabled = True
            udCyclicDGModeOn.Enabled = True
            trCyclicDGModeOn.Enabled = True
        Else
            udCyclicDGModeOff.Enabled = False
            trCyclicDGModeOff.Enabled = False
            udCyclicDGModeOn.Enabled = False
            trCyclicDGModeOn.Enabled = False
        End If
        ' The init guard keeps check states written during loading from marking the page changed;
        ' the same guard recurs in the handlers below.
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Blank and short entries are treated differently: an empty field silently becomes ten zeros,
    ''' while a partial entry such as "12345" (length 5) raises a warning, is replaced by ten zeros
    ''' and takes focus back so the user re-enters it.
    ''' </summary>
    Private Sub mtServerPh_Leave_1(sender As Object, e As EventArgs) Handles mtServerPh.Leave
        If mtServerPh.Text = "" Then
            mtServerPh.Text = "0000000000"
        ElseIf mtServerPh.Text.Length < 10 Then
            MsgBox("Please enter valid Server phone number.", , "Server phone number")
            mtServerPh.Text = "0000000000"
            mtServerPh.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same rules as the server number: empty becomes ten zeros, and fewer than ten characters
    ''' warns, resets to zeros and refocuses.
    ''' </summary>
    Private Sub mtDealerPh_Leave_1(sender As Object, e As EventArgs) Handles mtDealerPh.Leave
        If mtDealerPh.Text = "" Then
            mtDealerPh.Text = "0000000000"
        ElseIf mtDealerPh.Text.Length < 10 Then
            MsgBox("Please enter valid Dealer phone number.", , "Dealer phone number")
            mtDealerPh.Text = "0000000000"
            mtDealerPh.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same ten-character rule for the owner number.
    ''' </summary>
    Private Sub mtOwnerPh_Leave_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mtOwnerPh.Leave
        If mtOwnerPh.Text = "" Then
            mtOwnerPh.Text = "0000000000"
        ElseIf mtOwnerPh.Text.Length < 10 Then
            MsgBox("Please enter valid Owner phone number.", , "Owner phone number")
            mtOwnerPh.Text = "0000000000"
            mtOwnerPh.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Warns and refocuses on a short number but, unlike the Leave_1 handlers, keeps the entered
    ''' text and sets the save flag without checking the init flag.
    ''' </summary>
    Private Sub mtServerPh_Leave(sender As Object, e As EventArgs)
        If mtServerPh.Text.Length < 10 Then
            MsgBox("Please enter valid Server phone number.", , "Server phone number")
            mtServerPh.Focus()
        End If
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Same check for the dealer number, keeping the text and marking the page unconditionally.
    ''' </summary>
    Private Sub mtDealerPh_Leave(sender As Object, e As EventArgs)
        If mtDealerPh.Text.Length < 10 Then
            MsgBox("Please enter valid Dealer phone number.", , "Dealer phone number")
            mtDealerPh.Focus()
        End If
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Same check for the owner number, keeping the text and marking the page unconditionally.
    ''' </summary>
    Private Sub mtOwnerPh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mtOwnerPh.Text.Length < 10 Then
            MsgBox("Please enter valid Owner phone number.", , "Owner phone number")
            mtOwnerPh.Focus()
        End If
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' International numbers use a length of 13 instead of 10: empty becomes thirteen zeros, and
    ''' any shorter entry warns, resets to thirteen zeros and refocuses.
    ''' </summary>
    Private Sub mtServerPhInt_Leave(sender As Object, e As EventArgs) Handles mtServerPhInt.Leave
        If mtServerPhInt.Text = "" Then
            mtServerPhInt.Text = "0000000000000"
        ElseIf mtServerPhInt.Text.Length < 13 Then
            MsgBox("Please enter valid Server phone number.", , "Server phone number")
            mtServerPhInt.Text = "0000000000000"
            mtServerPhInt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same thirteen-character rule for the dealer international number.
    ''' </summary>
    Private Sub mtDealerPhInt_Leave(sender As Object, e As EventArgs) Handles mtDealerPhInt.Leave
        If mtDealerPhInt.Text = "" Then
            mtDealerPhInt.Text = "0000000000000"
        ElseIf mtDealerPhInt.Text.Length < 13 Then
            MsgBox("Please enter valid Dealer phone number.", , "Dealer phone number")
            mtDealerPhInt.Text = "0000000000000"
            mtDealerPhInt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same thirteen-character rule for the owner international number.
    ''' </summary>
    Private Sub mtOwnerPhInt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mtOwnerPhInt.Leave
        If mtOwnerPhInt.Text = "" Then
            mtOwnerPhInt.Text = "0000000000000"
        ElseIf mtOwnerPhInt.Text.Length < 13 Then
            MsgBox("Please enter valid Owner phone number.", , "Owner phone number")
            mtOwnerPhInt.Text = "0000000000000"
            mtOwnerPhInt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only the day field matching the chosen occurrence is shown: Daily shows the note and hides
    ''' both day pickers, Weekly shows the weekday combo, Monthly shows the month-day up-down; any
    ''' other item leaves visibility as it was.
    ''' </summary>
    Private Sub cbShedOccur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShedOccur1.SelectedIndexChanged
        If cbShedOccur1.SelectedItem = "Daily" Then
            lblSchdDailyNote1.Visible = True
            cbSchedulerWeekDay1.Visible = False
            udSchedulerMonthDay1.Visible = False
            ' Daily resets the month day to 1 so a hidden, stale month day is not kept with a
            ' daily schedule; that write raises udSchedulerMonthDay_ValueChanged, which marks the
            ' page only after init.
            udSchedulerMonthDay1.Value = 1
        ElseIf cbShedOccur1.SelectedItem = "Weekly" Then
            lblSchdDailyNote1.Visible = False
            cbSchedulerWeekDay1.Visible = True
            udSchedulerMonthDay1.Visible = False
        ElseIf cbShedOccur1.SelectedItem = "Monthly" Then
            lblSchdDailyNote1.Visible = False
            cbSchedulerWeekDay1.Visible = False
            udSchedulerMonthDay1.Visible = True
        End If
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Enabling is applied to every schedule 1 control at once, both day pickers included;
    ''' visibility stays with cbShedOccur_SelectedIndexChanged, so a hidden picker becomes enabled
    ''' but is still not shown.
    ''' </summary>
    Private Sub cbSchedEnable_CheckedChanged(sender As Object, e As EventArgs) Handles cbSchedEnable1.CheckedChanged
        If cbSchedEnable1.Checked Then
            cbShedOccur1.Enabled = True
            udSchedulerMonthDay1.Enabled = True
            cbSchedulerWeekDay1.Enabled = True
            lblSchdDailyNote1.Enabled = True
            dtpSchedulerStartTime1.Enabled = True
            lblSchedulerStartTime1Unit.Enabled = True
            udSchedDurationHrs1.Enabled = True
            lblSchedDuration1Hr.Enabled = True
            udSchedDurationMins1.Enabled = True
            lblSchedDuration1Min.Enabled = True
            chSchdLoadEn1.Enabled = True
        ElseIf cbSchedEnable1.Checked = False Then
            cbShedOccur1.Enabled = False
            udSchedulerMonthDay1.Enabled = False
            cbSchedulerWeekDay1.Enabled = False
            lblSchdDailyNote1.Enabled = False
            dtpSchedulerStartTime1.Enabled = False
            lblSchedulerStartTime1Unit.Enabled = False
            udSchedDurationHrs1.Enabled = False
            lblSchedDuration1Hr.Enabled = False
            udSchedDurationMins1.Enabled = False
            lblSchedDuration1Min.Enabled = False
            chSchdLoadEn1.Enabled = False
        End If
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Load-enable, start time, month day and weekday carry no dependent controls; their handlers
    ''' only mark the page after init.
    ''' </summary>
    Private Sub chSchdLoadEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSchdLoadEn1.CheckedChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub dtpSchedulerStartTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpSchedulerStartTime1.ValueChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub udSchedulerMonthDay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSchedulerMonthDay1.ValueChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub cbSchedulerWeekDay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSchedulerWeekDay1.SelectedIndexChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' For the four listed parameter sets the minutes floor depends on the hours: 0 hours gives a
    ''' minutes minimum of 1, so the duration cannot be 0 h 0 min, while 1 to 99 hours allow 0
    ''' minutes. Other parameter sets leave the minimum untouched, and because the rule sits inside
    ''' the init guard it is applied only when the hours change after loading.
    ''' </summary>
    Private Sub udSchedDurationHrs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSchedDurationHrs1.ValueChanged
        If f_frmModule1_init_complete Then
            If frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
                If udSchedDurationHrs1.Value < 1 Or udSchedDurationHrs1.Value > 99 Then
                    ' Raising Minimum above the current minutes makes the NumericUpDown lift its
                    ' Value to 1, so 0 h 0 min becomes 0 h 1 min, which fires
                    ' udSchedDurationMins_ValueChanged as well.
                    udSchedDurationMins1.Minimum = 1
                Else
                    udSchedDurationMins1.Minimum = 0
                End If
            End If
            ' An hours edit marks the page changed for every parameter set.
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub tbProfileId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbProfileId.TextChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub mtEngNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mtEngNo.TextChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Attached only to mtDealerPhInt.TextChanged; the other five phone fields share
    ''' mtOwnerPhInt_TextChanged_1 below.
    ''' </summary>
    Private Sub mtOwnerPhInt_TextChanged(sender As Object, e As EventArgs) Handles mtDealerPhInt.TextChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Parity and baud-rate selections have no dependent controls and only mark the page after
    ''' init.
    ''' </summary>
    Private Sub cbParityBit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbParityBit.SelectedIndexChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub cbMBBaudrate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMBBaudrate.SelectedIndexChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' This is a shared change marker for the owner and server international numbers and the
    ''' owner, dealer and server local numbers.
    ''' </summary>
    Private Sub mtOwnerPhInt_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mtOwnerPhInt.TextChanged, mtDealerPh.TextChanged, mtServerPhInt.TextChanged, mtOwnerPh.TextChanged, mtServerPh.TextChanged
        ' Zero-fills written by the Leave_1 handlers arrive here too, so a reset number also marks
        ' the page changed once loading is done.
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub udSchedDurationMins_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSchedDurationMins1.ValueChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The cyclic start choice only marks the page; it does not enable or disable anything.
    ''' </summary>
    Private Sub cbCyclicModeStart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCyclicModeStart.SelectedIndexChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Controls(1) is the NumericUpDown's edit box; testing its text catches a field the user
    ''' cleared, which would otherwise stay blank, and writes back 1, which VB converts to the
    ''' string "1".
    ''' </summary>
    Private Sub udMBSlave_Leave(sender As Object, e As EventArgs) Handles udMBSlave.Leave
        If udMBSlave.Controls(1).Text = "" Then
            udMBSlave.Controls(1).Text = 1
        End If
    End Sub

    ''' <summary>
    ''' Schedule 2's enable box marks the page in this Click handler, while its CheckedChanged
    ''' handler below only toggles controls; a change of Checked made from code raises no Click, so
    ''' it does not mark the page here.
    ''' </summary>
    Private Sub cbSchedEnable2_Click(sender As Object, e As EventArgs) Handles cbSchedEnable2.Click
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same occurrence logic as schedule 1, applied to the schedule 2 controls.
    ''' </summary>
    Private Sub cbShedOccur2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbShedOccur2.SelectedIndexChanged
        If cbShedOccur2.SelectedItem = "Daily" Then
            lblSchdDailyNote2.Visible = True
            cbSchedulerWeekDay2.Visible = False
            udSchedulerMonthDay2.Visible = False
            ' Daily resets the hidden month day to 1, as for schedule 1; the write reaches
            ' udSchedulerMonthDay2_ValueChanged.
            udSchedulerMonthDay2.Value = 1
        ElseIf cbShedOccur2.SelectedItem = "Weekly" Then
            lblSchdDailyNote2.Visible = False
            cbSchedulerWeekDay2.Visible = True
            udSchedulerMonthDay2.Visible = False
        ElseIf cbShedOccur2.SelectedItem = "Monthly" Then
            lblSchdDailyNote2.Visible = False
            cbSchedulerWeekDay2.Visible = False
            udSchedulerMonthDay2.Visible = True
        End If
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udSchedulerMonthDay2_ValueChanged(sender As Object, e As EventArgs) Handles udSchedulerMonthDay2.ValueChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbSchedulerWeekDay2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSchedulerWeekDay2.SelectedIndexChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub dtpSchedulerStartTime2_ValueChanged(sender As Object, e As EventArgs) Handles dtpSchedulerStartTime2.ValueChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same hours-to-minutes floor as udSchedDurationHrs_ValueChanged, applied to the schedule 2
    ''' up-downs: 0 hours forces at least 1 minute for the four listed sets.
    ''' </summary>
    Private Sub udSchedDurationHrs2_ValueChanged(sender As Object, e As EventArgs) Handles udSchedDurationHrs2.ValueChanged
        If f_frmModule1_init_complete Then
            If frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
                If udSchedDurationHrs2.Value < 1 Or udSchedDurationHrs2.Value > 99 Then
                    udSchedDurationMins2.Minimum = 1
                Else
                    udSchedDurationMins2.Minimum = 0
                End If
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udSchedDurationMins2_ValueChanged(sender As Object, e As EventArgs) Handles udSchedDurationMins2.ValueChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chSchdLoadEn2_CheckedChanged(sender As Object, e As EventArgs) Handles chSchdLoadEn2.CheckedChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Histogram enable only marks the page after init.
    ''' </summary>
    Private Sub chHistogramEn_CheckedChanged(sender As Object, e As EventArgs) Handles chHistogramEn.CheckedChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles every schedule 2 control together, mirroring cbSchedEnable_CheckedChanged, but
    ''' leaves the change flag to cbSchedEnable2_Click.
    ''' </summary>
    Private Sub cbSchedEnable2_CheckedChanged(sender As Object, e As EventArgs) Handles cbSchedEnable2.CheckedChanged

        If cbSchedEnable2.Checked Then
            cbShedOccur2.Enabled = True
            udSchedulerMonthDay2.Enabled = True
            cbSchedulerWeekDay2.Enabled = True
            lblSchdDailyNote2.Enabled = True
            dtpSchedulerStartTime2.Enabled = True
            lblSchedulerStartTime2Unit.Enabled = True
            udSchedDurationHrs2.Enabled = True
            lblSchedDuration2Hr.Enabled = True
            udSchedDurationMins2.Enabled = True
            lblSchedDuration2Min.Enabled = True
            chSchdLoadEn2.Enabled = True
        ElseIf cbSchedEnable2.Checked = False Then
            cbShedOccur2.Enabled = False
            udSchedulerMonthDay2.Enabled = False
            cbSchedulerWeekDay2.Enabled = False
            lblSchdDailyNote2.Enabled = False
            dtpSchedulerStartTime2.Enabled = False
            lblSchedulerStartTime2Unit.Enabled = False
            udSchedDurationHrs2.Enabled = False
            lblSchedDuration2Hr.Enabled = False
            udSchedDurationMins2.Enabled = False
            lblSchedDuration2Min.Enabled = False
            chSchdLoadEn2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A blank month-day edit box is restored to "1" on leaving, the same value the Daily choice
    ''' writes.
    ''' </summary>
    Private Sub udSchedulerMonthDay1_Leave(sender As Object, e As EventArgs) Handles udSchedulerMonthDay1.Leave
        If udSchedulerMonthDay1.Controls(1).Text = "" Then
            udSchedulerMonthDay1.Controls(1).Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Same blank-to-"1" refill for the schedule 2 month day.
    ''' </summary>
    Private Sub udSchedulerMonthDay2_Leave(sender As Object, e As EventArgs) Handles udSchedulerMonthDay2.Leave
        If udSchedulerMonthDay2.Controls(1).Text = "" Then
            udSchedulerMonthDay2.Controls(1).Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Turning BTS on enables its threshold, delay and generator-duration controls; the extra work
    ''' on frmMains and InputSensorCalib runs only after InputSensorCalib has finished its own init
    ''' and only for the seven parameter sets listed.
    ''' </summary>
    Private Sub chBtsEn_CheckedChanged(sender As Object, e As EventArgs) Handles chBtsEn.CheckedChanged
        If chBtsEn.Checked = True Then
            udBtsTh.Enabled = True
            trBtsTh.Enabled = True
            udBtsDelay.Enabled = True
            trBtsDelay.Enabled = True
            udBtsDGDuratn.Enabled = True
            trBtsDGDuratn.Enabled = True
            If InputSensorCalib.f_InputSensorCalib_init_complete Then
                ' For those sets the partial-healthy panel follows the BTS box, and the shelter
                ' temperature choice returns to the S1 sensor list.
                If (frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3") Then
                    frmMains.pMainsPartialHealthyDetection.Enabled = True
                    ' flagS1SheltRemoved records that the unchecked branch removed the item, so it
                    ' is added back once and not duplicated on repeated checks.
                    If InputSensorCalib.flagS1SheltRemoved = True Then
                        InputSensorCalib.cbS1SensorSelection.Items.Add("Shelter Temperature Sensor")
                        InputSensorCalib.flagS1SheltRemoved = False
                    End If
                End If

            End If
        Else
            udBtsTh.Enabled = False
            trBtsTh.Enabled = False
            udBtsDelay.Enabled = False
            trBtsDelay.Enabled = False
            udBtsDGDuratn.Enabled = False
            trBtsDGDuratn.Enabled = False
            If InputSensorCalib.f_InputSensorCalib_init_complete Then
                If (frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3") Then
                    ' Disabling the panel also unticks the partial-healthy check box, so that
                    ' feature is not left switched on while its panel is greyed out.
                    frmMains.pMainsPartialHealthyDetection.Enabled = False
                    frmMains.chMainsPartialHealthyDetect.Checked = False
                    ' The selection is moved to index 0 before the item is removed, so the combo
                    ' does not keep the removed choice selected; the match ignores case by
                    ' lowering both sides.
                    If (InputSensorCalib.cbS1SensorSelection.SelectedItem.ToString.ToLower.Equals("Shelter Temperature Sensor".ToLower)) Then
                        InputSensorCalib.cbS1SensorSelection.SelectedIndex = 0
                    End If
                    ' The flag pairs each removal with one later Add, so unchecking twice does not
                    ' try to remove the item again.
                    If InputSensorCalib.flagS1SheltRemoved = False Then
                        InputSensorCalib.cbS1SensorSelection.Items.Remove("Shelter Temperature Sensor")
                        InputSensorCalib.flagS1SheltRemoved = True
                    End If

                End If
            End If
        End If

        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udBtsTh_ValueChanged(sender As Object, e As EventArgs) Handles udBtsTh.ValueChanged
        ' The track bar holds ten times the up-down value, giving one decimal place in integer
        ' steps: a threshold of 4.8 puts the track bar at 48.
        trBtsTh.Value = udBtsTh.Value * 10

        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trBtsTh_Scroll(sender As Object, e As EventArgs) Handles trBtsTh.Scroll
        ' Dividing by 10 undoes the scaling (48 gives 4.8); assigning udBtsTh.Value raises
        ' udBtsTh_ValueChanged, which writes the same track bar value back and marks the page, so
        ' this handler needs no flag of its own.
        udBtsTh.Value = trBtsTh.Value / 10
    End Sub

    Private Sub udBtsTh_Leave(sender As Object, e As EventArgs) Handles udBtsTh.Leave
        If udBtsTh.Controls(1).Text = "" Then
            ' A blank edit box is refilled from the track bar, divided by 10, so the text shows
            ' the last committed threshold.
            udBtsTh.Controls(1).Text = trBtsTh.Value / 10
        End If
    End Sub

    Private Sub udBtsDelay_ValueChanged(sender As Object, e As EventArgs) Handles udBtsDelay.ValueChanged
        ' Delay track bar and up-down share one scale, so values are copied one to one.
        trBtsDelay.Value = udBtsDelay.Value
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trBtsDelay_Scroll(sender As Object, e As EventArgs) Handles trBtsDelay.Scroll
        ' Writing Value raises udBtsDelay_ValueChanged, which marks the page after init.
        udBtsDelay.Value = trBtsDelay.Value

    End Sub

    Private Sub udBtsDelay_Leave(sender As Object, e As EventArgs) Handles udBtsDelay.Leave
        If udBtsDelay.Controls(1).Text = "" Then
            ' A blank delay field is refilled with the track bar's value.
            udBtsDelay.Controls(1).Text = trBtsDelay.Value
        End If
    End Sub

    Private Sub udBtsDGDuratn_ValueChanged(sender As Object, e As EventArgs) Handles udBtsDGDuratn.ValueChanged
        ' Generator duration also uses a one-to-one scale between up-down and track bar.
        trBtsDGDuratn.Value = udBtsDGDuratn.Value
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trBtsDGDuratn_Scroll(sender As Object, e As EventArgs) Handles trBtsDGDuratn.Scroll
        ' Writing Value raises udBtsDGDuratn_ValueChanged, which marks the page after init.
        udBtsDGDuratn.Value = trBtsDGDuratn.Value
    End Sub

    Private Sub udBtsDGDuratn_Leave(sender As Object, e As EventArgs) Handles udBtsDGDuratn.Leave
        ' A blank duration field is refilled with the track bar's value.
        If udBtsDGDuratn.Controls(1).Text = "" Then
            udBtsDGDuratn.Controls(1).Text = trBtsDGDuratn.Value
        End If
    End Sub

    ''' <summary>
    ''' Slave number changes only mark the page after init.
    ''' </summary>
    Private Sub udMBSlave_ValueChanged(sender As Object, e As EventArgs) Handles udMBSlave.ValueChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udCyclicDGModeOff_Leave(sender As Object, e As EventArgs) Handles udCyclicDGModeOff.Leave
        ' A blank cyclic off time is refilled with trCyclicDGModeOff's value when focus leaves.
        If udCyclicDGModeOff.Controls(1).Text = "" Then
            udCyclicDGModeOff.Controls(1).Text = trCyclicDGModeOff.Value
        End If
    End Sub

    Private Sub udCyclicDGModeOn_Leave(sender As Object, e As EventArgs) Handles udCyclicDGModeOn.Leave
        ' A blank cyclic on time is refilled with trCyclicDGModeOn's value when focus leaves.
        If udCyclicDGModeOn.Controls(1).Text = "" Then
            udCyclicDGModeOn.Controls(1).Text = trCyclicDGModeOn.Value
        End If
    End Sub

    Private Sub chAutoClrWarEn_CheckedChanged(sender As Object, e As EventArgs) Handles chAutoClearWarningEnable.CheckedChanged
        ' Auto-clear warning changes only mark the page after init.
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Characters outside '0'..'9' (codes 48–57) are swallowed by setting KeyChar to Chr(0). Enter
    ''' (13), Backspace (8) and Ctrl+C (3) pass through untouched, so a sign or decimal point can't be typed
    ''' into these fields.
    ''' </summary>
    Private Sub udTimer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles udSchedDurationHrs1.KeyPress, udSchedDurationMins1.KeyPress, dtpSchedulerStartTime1.KeyPress, udSchedulerMonthDay1.KeyPress, udMBSlave.KeyPress, udSchedDurationMins2.KeyPress, udSchedDurationHrs2.KeyPress, dtpSchedulerStartTime2.KeyPress, udSchedulerMonthDay2.KeyPress, udContrast.KeyPress, udCyclicDGModeOn.KeyPress, udCyclicDGModeOff.KeyPress, udBtsDGDuratn.KeyPress, udBtsDelay.KeyPress
        ' The nesting gives three exemptions before the digit range test; a letter such as 'a'
        ' (97) lies above 57 and is dropped.
        If Not (Asc(e.KeyChar) = 13) Then
            If Not ((Asc(e.KeyChar) = 8) Or (Asc(e.KeyChar) = 3)) Then
                If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                    e.KeyChar = Chr(0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Language changes only mark the page after init.
    ''' </summary>
    Private Sub cbLanguage_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cbLanguage.SelectedIndexChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The accepted ranges are 46–57 for '.', '/' and the digits, 65–90 for 'A'–'Z' and 97–122 for
    ''' 'a'–'z'. Anything else, including space and '-', shows a warning and the key is dropped.
    ''' Backspace (8) and Ctrl+C (3) are exempt.
    ''' </summary>
    Private Sub tbEngineSerNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbEngineSerNum.KeyPress
        If Not ((Asc(e.KeyChar) = 8) Or (Asc(e.KeyChar) = 3)) Then
            ' The three range tests are joined by And, so a key is rejected only when it lies
            ' outside all three ranges: 'Z' (90) passes through the second range, while '_' (95)
            ' falls between 90 and 97 and is rejected.
            If ((Asc(e.KeyChar) < 46) Or Asc(e.KeyChar) > 57) And (Asc(e.KeyChar) < 65 Or Asc(e.KeyChar) > 90) And (Asc(e.KeyChar) < 97 Or Asc(e.KeyChar) > 122) Then
                ' The message box appears for every rejected keystroke, before the character is
                ' discarded.
                MsgBox("Please enter valid data. Only special characters(Only '.' ,'/') and alphanumeric characters are allowed.", MsgBoxStyle.Exclamation)
                e.KeyChar = Chr(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Serial number edits mark the page after init, whether typed or pasted.
    ''' </summary>
    Private Sub tbEngineSerNum_TextChanged(sender As System.Object, e As EventArgs) Handles tbEngineSerNum.TextChanged
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The night-mode box enables its start time and its off-duration up-down and track bar
    ''' together; unchecking greys them out but leaves their values as they are.
    ''' </summary>
    Private Sub chNightModeEnable_CheckedChanged(sender As Object, e As EventArgs) Handles chNightModeEnable.CheckedChanged
        If chNightModeEnable.Checked Then
            dpNIghtModeStartTime.Enabled = True
            udNIghtModeOffDuration.Enabled = True
            trNIghtModeOffDuration.Enabled = True
        Else
            dpNIghtModeStartTime.Enabled = False
            udNIghtModeOffDuration.Enabled = False
            trNIghtModeOffDuration.Enabled = False
        End If
        If f_frmModule1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
End Class
