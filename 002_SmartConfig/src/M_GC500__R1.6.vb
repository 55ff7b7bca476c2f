Imports System.Management
Imports system
Imports system.ComponentModel
Imports System.Data.Odbc
Imports system.IO
Imports SEDEMAC.SerializerW
Imports SEDEMAC.CompressionW
Imports SEDEMAC.CryptographyW
Imports SEDEMAC.encode
Imports SEDEMAC.FrmProgressBarW

Imports itextsharp.text
Imports itextsharp.text.pdf
'file containing the function for GC 500

Partial Module M_GC500__R1
    Public Source0_5() As String
    Public Output_Source0_5() As String
    Public Parameter_array_0_5(,) As Integer
    Public Function UpdateDataTablesForVals_0_5() As Boolean
        frmMain.DataSet_string.Clear()
        frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v0_5"

        ' Label rows sit right after each parameter block (rows 9, 15, 21, 27, 33), so
        ' Aux_Inputs_Strings needs at least nine entries.
        frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = Aux_Inputs_Strings(0)
        frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Aux_Inputs_Strings(1)
        frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Aux_Inputs_Strings(2)
        frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Aux_Inputs_Strings(3)

        frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Aux_Inputs_Strings(4)

        frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Aux_Inputs_Strings(5)

        frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Aux_Inputs_Strings(6)
        frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Aux_Inputs_Strings(7)

        frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Aux_Inputs_Strings(8)

        frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = 1

        ' Parameter blocks alternate with label rows, so the row offset over the parameter index
        ' grows by one after each label. Rows 2 to 8 take parameters 1 to 7, rows 10 to 14 take 8
        ' to 12, and so on.
        For c As Integer = 0 To 6
            ' Each row gets the raw value in column 0 divided by the scale in column 5. VB "/" on
            ' Integers gives a Double, so 2300 with a scale of 100 shows as 23.0. A zero scale
            ' gives Infinity or NaN instead of throwing.
            frmMain.DataSet_string.Tables(0).Rows(2 + c).Item(3) = CType(Parameter_array_0_5(1 + c, 0) / Parameter_array_0_5(1 + c, 5), Double)
        Next

        For e As Integer = 0 To 4
            frmMain.DataSet_string.Tables(0).Rows(10 + e).Item(3) = CType(Parameter_array_0_5(8 + e, 0) / Parameter_array_0_5(8 + e, 5), Double)
        Next

        For m As Integer = 0 To 4
            frmMain.DataSet_string.Tables(0).Rows(16 + m).Item(3) = CType(Parameter_array_0_5(13 + m, 0) / Parameter_array_0_5(13 + m, 5), Double)
        Next

        For o As Integer = 0 To 4
            frmMain.DataSet_string.Tables(0).Rows(22 + o).Item(3) = CType(Parameter_array_0_5(18 + o, 0) / Parameter_array_0_5(18 + o, 5), Double)
        Next

        For s As Integer = 0 To 4
            frmMain.DataSet_string.Tables(0).Rows(28 + s).Item(3) = CType(Parameter_array_0_5(23 + s, 0) / Parameter_array_0_5(23 + s, 5), Double)
        Next

        For i As Integer = 0 To 36
            ' Rows 34 to 70 take parameters 28 to 64. Row 71 is not written by this function.
            frmMain.DataSet_string.Tables(0).Rows(34 + i).Item(3) = CType(Parameter_array_0_5(28 + i, 0) / Parameter_array_0_5(28 + i, 5), Double)
        Next

        For h As Integer = 0 To 33
            ' Rows 73 to 106 take parameters 65 to 98, which leaves row 72 and row 107 for the
            ' labels set above.
            frmMain.DataSet_string.Tables(0).Rows(73 + h).Item(3) = CType(Parameter_array_0_5(65 + h, 0) / Parameter_array_0_5(65 + h, 5), Double)
        Next

        For t As Integer = 0 To 110
            ' Rows 108 to 218 take parameters 99 to 209, so Parameter_array_0_5 needs at least 210
            ' rows and 6 columns or this loop throws.
            frmMain.DataSet_string.Tables(0).Rows(108 + t).Item(3) = CType(Parameter_array_0_5(99 + t, 0) / Parameter_array_0_5(99 + t, 5), Double)
        Next
        Return True
    End Function

    Function InitilizeControlsGC_500() As Boolean
        ' Any exception stops the remaining setup and returns False. Controls already changed keep
        ' their new state.
        Try

            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            NewTabPagesToBeHidden()

            frmMain.tsMains.Visible = False
            frmMain.tsGovernor.Visible = False

            ' Pages this model does not use are taken off the tab controls. This function never
            ' adds them back.
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.tpModComm)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)


            'Add Common for All Modules
            frmModule.cbPowerOnMode.SelectedItem = frmModule.cbPowerOnMode.Items(0)
            ' Items(0) above needs cbPowerOnMode to already hold at least one item.
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            frmModule.mtEngNo.Enabled = True

            'set general location and height as required 
            frmModule.pModGen.Location = New Point(0, 85)
            frmModule.pGeneral.Height = 220
            frmModule.pModGen.Height = 157
            frmModule.pModGenlampnDeep.Height = 120


            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True


            frmModule.tbProfileId.Text = "profile 1"
            frmModule.mtEngNo.Text = "#ABC123DE456"
            frmModule.chPowerSaveMode.Checked = True


            frmModule.pAutoClrWar.Location = New Point(0, 62)


            'Digital Inputs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)


            ' Digital inputs A to E and analog-as-digital inputs F to H share Source0_5 and
            ' Warning5, so both groups offer the same choices.
            SetDigitalInputSources(Source0_5)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()

            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"


            DigitalInputs.tbDICName.Text = "Auxiliary Input C"


            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"


            'Analog Inputs
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)

            SetAnalogAsDigitalInputSources(Source0_5)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()


            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            ' Setting SelectedItem by text only selects something if "Shutdown" is already in this
            ' list. This function does not fill it.
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"
            ' A NumericUpDown throws when Value lies outside Minimum..Maximum. The defaults 2, 10,
            ' 100 and 50 set here and below must fit the ranges of those controls.
            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.chOilAlarm.Checked = True

            'v5.14
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"


            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            InputSensorCalib.cbFuelAction.SelectedItem = "Shutdown"
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 50
            'v5.14
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            InputSensorCalib.cbRadAction.SelectedItem = "Shutdown"


            InputSensorCalib.cbFlsReference.SelectedIndex = 0

            InputSensorCalib.pFuelSenRef.Visible = True


            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = 0
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = 0
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = 0

            'Outputs
            SetOutputs(Output_Source0_5)


            'Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            frmTimers.pGenAltDetDelay.Location = New System.Drawing.Point(0, 91)

            frmTimers.pWarmUpDelay.Location = New System.Drawing.Point(0, 120)

            frmTimers.pGenRestOfBasic.Location = New System.Drawing.Point(0, 153)

            frmTimers.pMonitoring.Height = 410
            frmTimers.pMonitoring.Location = New System.Drawing.Point(146, 65)

            SetTimerCranking()
            SetTimerGeneral()


            'Alternator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            frmGenerator.rbAltFitYes.Checked = True
            frmGenerator.cbPoles.SelectedItem = "4"

            frmGenerator.cbACSys.Items.Clear()
            frmGenerator.cbACSys.Items.AddRange(AC_System_1_2)
            ' Items(0) needs AC_System_1_2 to hold at least one entry, or the Catch returns False.
            frmGenerator.cbACSys.SelectedItem = frmGenerator.cbACSys.Items(0)

            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False


            frmGenerator.cbDGPhaseRotAct.Items.Clear()
            frmGenerator.cbDGPhaseRotAct.Items.AddRange(Warning5)
            ' The list is cleared and refilled before SelectedIndex is set. An empty Warning5
            ' would make index 0 out of range and land in the Catch.
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = 0

            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pAltConfig.Width = 484
            'Engine
            frmEngine.pUnderOverSpeed.Location = New Point(0, 91)
            frmEngine.pSpeedMon.Height = 303


            frmEngine.lblWpointFreq.Enabled = False
            frmEngine.cbEngineSpeed.Enabled = False

            frmEngine.udTeeth.Enabled = False
            frmEngine.trTeeth.Enabled = False


            frmEngine.udWpointFreq.Enabled = False

            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"

            frmEngine.cbBattCharg.Checked = False


            ' The spin box and the track bar get the same 0 to 500 range so either one can show
            ' the same value.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500

            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500


            frmEngine.cbLowBatAction.Items.Clear()
            frmEngine.cbLowBatAction.Items.AddRange(Warning5)
            frmEngine.cbLowBatAction.SelectedIndex = 0


            frmEngine.cbHighBatAction.Items.Clear()
            frmEngine.cbHighBatAction.Items.AddRange(Warning5)
            frmEngine.cbHighBatAction.SelectedIndex = 0


            frmEngine.cbCAAction.Items.Clear()
            frmEngine.cbCAAction.Items.AddRange(Warning1)
            ' Index 0 likewise needs Warning1 to hold at least one entry.
            frmEngine.cbCAAction.SelectedIndex = 0


            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)

            frmEngine.cbEngineSpeed.Items.Clear()
            frmEngine.cbEngineSpeed.Items.AddRange(Engine_Speed_Sense1_2)
            ' Index 1 needs at least two entries in Engine_Speed_Sense1_2.
            frmEngine.cbEngineSpeed.SelectedIndex = 1

            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True

            frmEngine.lblUnderSpdAction.Visible = False
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False

            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Enabled = True


            frmEngine.pPreheat.Height = 162
            'Maintenance
            SetMaintenance()
            ' The maintenance panel height is set after SetMaintenance runs.
            frmMaintenance.pMaintenance12.Height = 150
            Return True
        Catch ex As Exception
            Return False

        End Try
    End Function
End Module
