' Handles edits on the engine settings form. Each handler marks pending changes in
' frmMain.f_save_changes, but only once f_frmEngine1_init_complete is set, so values written while
' the form loads are not counted as user edits. The ECU-source checkboxes keep other forms in
' step: they move sensor options into and out of InputSensorCalib combo boxes, show or hide tabs,
' and read the frmOutputs output sources to decide which preheat controls can be used. Paired
' warning and shutdown thresholds push each other to keep a fixed gap. Leave handlers refill blank
' numeric boxes with their minimum, and the new-engine type choice resets a block of related
' controls to defaults.
Imports System
Imports System.Management
Imports System.Collections.Generic
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

Partial Public Class frmEngine
    Inherits System.Windows.Forms.Form

    Private Sub udEngMalfunActivDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngMalfunActivDelay.ValueChanged

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' When the user clears the box and leaves it, Controls(1), the text part of the NumericUpDown,
    ''' is refilled with Minimum so the box does not stay blank. Every Leave handler below repeats
    ''' this pattern.
    ''' </summary>
    Private Sub udEngMalfunActivDelay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEngMalfunActivDelay.Leave

        If (Me.udEngMalfunActivDelay.Controls(1).Text = String.Empty) Then
            Me.udEngMalfunActivDelay.Controls(1).Text = CStr(Me.udEngMalfunActivDelay.Minimum)
        End If

    End Sub

    ''' <summary>
    ''' The enable logic runs even before initialisation completes, so loading a saved action also
    ''' sets whether the activation and delay controls can be edited.
    ''' </summary>
    Private Sub cbEngProAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEngProAction.SelectedIndexChanged

        ' A "None" action makes the activation condition and delay meaningless, so both are greyed
        ' out while their values stay as they are.
        If (cbEngProAction.SelectedItem = "None") Then
            Me.cbEngProActiv.Enabled = False
            Me.udEngProActivDelay.Enabled = False
        Else
            Me.cbEngProActiv.Enabled = True
            Me.udEngProActivDelay.Enabled = True
        End If


        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbEngProActiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEngProActiv.SelectedIndexChanged

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngProActivDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngProActivDelay.ValueChanged

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngProActivDelay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEngProActivDelay.Leave

        If (Me.udEngProActivDelay.Controls(1).Text = String.Empty) Then
            Me.udEngProActivDelay.Controls(1).Text = CStr(Me.udEngProActivDelay.Minimum)
        End If
    End Sub

    ''' <summary>
    ''' Switches lube oil pressure between ECU-supplied and locally sensed. The first branch also
    ''' runs when the box is unchecked but the resistive input still selects "Lube Oil Pressure";
    ''' that input is then reset to "Not used" as well.
    ''' </summary>
    Private Sub chEngOilPressFrmECU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngOilPressFrmECU.CheckedChanged
        If (f_frmEngine1_init_complete) Then
            If chEngOilPressFrmECU.Checked Or (InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower)) Then
                ' Removing the oil pressure tab here and adding it back below leaves it present
                ' and placed last among the tabs.
                tcEngine.TabPages.Remove(tpEngOilPressure)
                ' The selection moves to "Not used" before the option is removed from the list, so
                ' the combo box still holds a selected item for later SelectedItem.ToString calls
                ' on it.
                If (InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower)) Then
                    InputSensorCalib.cbAnalogLOPResSource.SelectedItem = "Not used"
                End If
                ' Which current-input list carries a lube oil pressure option depends on the
                ' parameter set: SGC120_R3 uses the S4 sensor list, SGC421_R2 and SGC421_R3 use
                ' cbLOPCurrSelectn, and other sets have only the resistive input.
                If (frmMain.Parameter_set = "SGC120_R3") Then
                    If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                        InputSensorCalib.cbS4SensorSelection.SelectedItem = "Not used"
                    End If
                ElseIf frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                    ' Lowercasing both sides makes this match ignore case, unlike the exact match
                    ' used for the S4 list.
                    If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower)) Then

                        InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Not used"
                    End If

                End If
                ' With the selections cleared, the LOP options are taken out of the lists, so the
                ' sensor form cannot assign lube oil pressure to a local input while this branch
                ' is in effect.
                InputSensorCalib.cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
                If (frmMain.Parameter_set = "SGC120_R3") Then
                    InputSensorCalib.cbS4SensorSelection.Items.Remove("S4 Sensor (4-20 mA LOP)")
                ElseIf frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                    InputSensorCalib.cbLOPCurrSelectn.Items.Remove("Lube Oil Pressure")
                End If
                tcEngine.TabPages.Add(tpEngOilPressure)
                ' The fault action is forced to "None" and locked here; the else branch unlocks it
                ' but keeps whatever choice it holds.
                Me.cbEngOPFaultAct.SelectedItem = "None"
                Me.cbEngOPFaultAct.Enabled = False

            Else
                ' Unchecked with no analog LOP selection: the LOP options are offered again on the
                ' sensor form, and the oil pressure tab is hidden.
                InputSensorCalib.cbAnalogLOPResSource.Items.Add("Lube Oil Pressure")
                If (frmMain.Parameter_set = "SGC120_R3") Then
                    InputSensorCalib.cbS4SensorSelection.Items.Add("S4 Sensor (4-20 mA LOP)")
                ElseIf frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                    InputSensorCalib.cbLOPCurrSelectn.Items.Add("Lube Oil Pressure")
                End If

                tcEngine.TabPages.Remove(tpEngOilPressure)
                Me.cbEngOPFaultAct.Enabled = True
            End If
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the oil pressure handler, for coolant temperature. The "Engine
    ''' Coolant Temperature Sensor" option of cbAnalogHwtSource is cleared and removed while the ECU
    ''' supplies coolant temperature, or when that option is selected at the time the box changes.
    ''' </summary>
    Private Sub chEngCoolTempFrmECU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngCoolTempFrmECU.CheckedChanged
        If (f_frmEngine1_init_complete) Then
            If chEngCoolTempFrmECU.Checked Or (InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Engine Coolant Temperature Sensor".ToLower)) Then
                tcEngine.TabPages.Remove(tpEngCoolTemp)
                If (InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Engine Coolant Temperature Sensor".ToLower)) Then
                    InputSensorCalib.cbAnalogHwtSource.SelectedItem = "Not used"
                End If
                InputSensorCalib.cbAnalogHwtSource.Items.Remove("Engine Coolant Temperature Sensor")

                ' Remove then Add leaves tpEngCoolTemp shown and placed last.
                tcEngine.TabPages.Add(tpEngCoolTemp)
                Me.cbEngCTempCktFltAct.SelectedItem = "None"
                Me.cbEngCTempCktFltAct.Enabled = False
                ' The preheat timing controls become usable when any of the nine digital outputs,
                ' including the two Pfc outputs, has a source containing "Preheat", or when the
                ' preheat command goes to the ECU. chEngPreheatCmdToECU_CheckedChanged uses the
                ' same test, so change both together.
                If (((frmOutputs.cbDOASource.SelectedItem.ToString.Contains("Preheat") Or _
                (frmOutputs.cbDOBSource.SelectedItem.ToString.Contains("Preheat"))) Or _
                (frmOutputs.cbDOCSource.SelectedItem.ToString.Contains("Preheat"))) Or _
                (frmOutputs.cbDODSource.SelectedItem.ToString.Contains("Preheat"))) Or _
                (frmOutputs.cbDOESource.SelectedItem.ToString.Contains("Preheat")) Or _
                (frmOutputs.cbDOFSource.SelectedItem.ToString.Contains("Preheat")) Or _
                (frmOutputs.cbDOGSource.SelectedItem.ToString.Contains("Preheat")) Or _
                (frmOutputs.cbDOPfcASource.SelectedItem.ToString.Contains("Preheat")) Or _
                (frmOutputs.cbDOPfcBSource.SelectedItem.ToString.Contains("Preheat")) Or _
                (chEngPreheatCmdToECU.Checked) Then
                    Me.udPHTime.Enabled = True
                    Me.trPHTime.Enabled = True
                    ' chPHTempEn is enabled here because this branch has a coolant temperature
                    ' source, the ECU. The preheat handler uses the same condition before enabling
                    ' it.
                    Me.chPHTempEn.Enabled = True
                Else
                    Me.udPHTime.Enabled = False
                    Me.trPHTime.Enabled = False
                    Me.chPHTempEn.Enabled = False
                End If
            Else
                ' Without ECU coolant data, the coolant option returns to the sensor form, and the
                ' temperature-based preheat option is cleared and locked. udPHTime and trPHTime
                ' keep their current state.
                InputSensorCalib.cbAnalogHwtSource.Items.Add("Engine Coolant Temperature Sensor")
                tcEngine.TabPages.Remove(tpEngCoolTemp)
                Me.cbEngCTempCktFltAct.Enabled = True
                Me.chPHTempEn.Checked = False
                Me.chPHTempEn.Enabled = False
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' When speed comes from the ECU, the local speed source is pinned to "Alternator frequency"
    ''' and the tooth-count controls are locked. Unchecking only re-enables the source combo box;
    ''' udTeeth and trTeeth are not re-enabled here.
    ''' </summary>
    Private Sub chEngSpeedFrmECU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngSpeedFrmECU.CheckedChanged
        If (f_frmEngine1_init_complete) Then
            If (chEngSpeedFrmECU.Checked) Then
                Me.cbEngineSpeed.SelectedItem = "Alternator frequency"
                Me.cbEngineSpeed.Enabled = False
                Me.udTeeth.Enabled = False
                Me.trTeeth.Enabled = False
            Else
                Me.cbEngineSpeed.Enabled = True
            End If
            frmMain.f_save_changes = True
        End If

    End Sub


    Private Sub chEngRunHrsFrmECU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngRunHrsFrmECU.CheckedChanged

        If (f_frmEngine1_init_complete) Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub chEngBatVoltFrmECU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngBatVoltFrmECU.CheckedChanged

        If (f_frmEngine1_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The outer test treats preheat as in use when the command goes to the ECU or any digital
    ''' output source contains "Preheat". The inner test checks for a coolant temperature source,
    ''' either the analog input or the ECU.
    ''' </summary>
    Private Sub chEngPreheatCmdToECU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngPreheatCmdToECU.CheckedChanged

        If (f_frmEngine1_init_complete) Then
            If (chEngPreheatCmdToECU.Checked Or ((((((((((frmOutputs.cbDOASource.SelectedItem.ToString.Contains("Preheat") Or _
            (frmOutputs.cbDOBSource.SelectedItem.ToString.Contains("Preheat"))) Or _
            (frmOutputs.cbDOCSource.SelectedItem.ToString.Contains("Preheat"))) Or _
            (frmOutputs.cbDODSource.SelectedItem.ToString.Contains("Preheat"))) Or _
            (frmOutputs.cbDOESource.SelectedItem.ToString.Contains("Preheat"))) Or _
            (frmOutputs.cbDOFSource.SelectedItem.ToString.Contains("Preheat"))) Or _
            (frmOutputs.cbDOGSource.SelectedItem.ToString.Contains("Preheat"))) Or _
            (frmOutputs.cbDOPfcASource.SelectedItem.ToString.Contains("Preheat"))) Or _
            (frmOutputs.cbDOPfcBSource.SelectedItem.ToString.Contains("Preheat")))))) Then
                ' Example: the command to the ECU is checked and no coolant source is selected.
                ' The preheat time stays editable, while chPHTempEn is unchecked and locked
                ' because there is no coolant temperature source.
                If (((InputSensorCalib.cbAnalogHwtSource.SelectedItem = "Engine Coolant Temperature Sensor") Or chEngCoolTempFrmECU.Checked)) Then
                    Me.udPHTime.Enabled = True
                    Me.trPHTime.Enabled = True
                    Me.chPHTempEn.Enabled = True
                Else
                    Me.udPHTime.Enabled = True
                    Me.trPHTime.Enabled = True
                    Me.chPHTempEn.Checked = False
                    Me.chPHTempEn.Enabled = False
                End If
            Else ' Disable Preheating features
                Me.udPHTime.Enabled = False
                Me.trPHTime.Enabled = False
                Me.chPHTempEn.Checked = False
                Me.chPHTempEn.Enabled = False
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chEngStrtCmdToECU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngStrtCmdToECU.CheckedChanged

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub chEngStopCmdToECU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngStopCmdToECU.CheckedChanged
        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' The enable state follows the checkbox even during loading, before the init flag is set.
    ''' </summary>
    Private Sub chEngLowLvlShut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngLowLvlShut.CheckedChanged
        If (chEngLowLvlShut.Checked) Then
            Me.udEngLowLvlShutThresh.Enabled = True

        Else
            Me.udEngLowLvlShutThresh.Enabled = False

        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the low-level shutdown threshold below the warning threshold by at least 0.2. Example:
    ''' warning is 2.0 and shutdown is raised to 2.0, so warning becomes 2.2. The warning handler
    ''' then sees 2.2 above 2.0 and changes nothing, so the pair does not loop.
    ''' </summary>
    Private Sub udEngLowLvlShutThresh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngLowLvlShutThresh.ValueChanged
        If (f_frmEngine1_init_complete) Then
            If (Me.udEngLowLvlShutThresh.Value >= Me.udEngLowLvlWarThresh.Value) Then
                ' 0.2 is a Double, so the sum is a Double and CDec converts it back to Decimal for
                ' Value. The new value must lie within the warning control's Minimum and Maximum,
                ' because NumericUpDown rejects out-of-range values with an exception.
                Me.udEngLowLvlWarThresh.Value = CDec(Me.udEngLowLvlShutThresh.Value + 0.2)
            End If

            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngLowLvlShutThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEngLowLvlShutThresh.Leave
        If (Me.udEngLowLvlShutThresh.Controls(1).Text = String.Empty) Then
            Me.udEngLowLvlShutThresh.Controls(1).Text = CStr(Me.udEngLowLvlShutThresh.Minimum)
        End If

    End Sub

    Private Sub chEngLowLvlWar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngLowLvlWar.CheckedChanged
        If (chEngLowLvlWar.Checked) Then
            Me.udEngLowLvlWarThresh.Enabled = True

        Else
            Me.udEngLowLvlWarThresh.Enabled = False

        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the shutdown handler: lowering the warning to or below shutdown drags shutdown down
    ''' to warning minus 0.2. For example, with shutdown at 1.5 and warning set to 1.5, shutdown
    ''' becomes 1.3.
    ''' </summary>
    Private Sub udEngLowLvlWarThresh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngLowLvlWarThresh.ValueChanged
        If (f_frmEngine1_init_complete) Then
            If (Me.udEngLowLvlWarThresh.Value <= Me.udEngLowLvlShutThresh.Value) Then
                Me.udEngLowLvlShutThresh.Value = CDec(Me.udEngLowLvlWarThresh.Value - 0.2)
            End If

            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub udEngLowLvlWarThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEngLowLvlWarThresh.Leave
        If (Me.udEngLowLvlWarThresh.Controls(1).Text = String.Empty) Then
            Me.udEngLowLvlWarThresh.Controls(1).Text = CStr(Me.udEngLowLvlWarThresh.Minimum)
        End If


    End Sub

    Private Sub cbEngOPFaultAct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEngOPFaultAct.SelectedIndexChanged

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub chEngHighLvlShut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngHighLvlShut.CheckedChanged
        If (chEngHighLvlShut.Checked) Then
            Me.udEngHighLvlShutThresh.Enabled = True

        Else
            Me.udEngHighLvlShutThresh.Enabled = False
        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' High levels work the other way round: shutdown must stay above warning, with a gap of 2.
    ''' Example: warning is 90 and shutdown is lowered to 90, so warning becomes 88. For parameter
    ''' set GC1211_R8 this handler does nothing, and that includes not setting f_save_changes.
    ''' </summary>
    Private Sub udEngHighLvlShutThresh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngHighLvlShutThresh.ValueChanged
        If (f_frmEngine1_init_complete) Then
            If frmMain.Parameter_set <> "GC1211_R8" Then

                If (Me.udEngHighLvlShutThresh.Value <= Me.udEngHighLvlWarThresh.Value) Then
                    Me.udEngHighLvlWarThresh.Value = Me.udEngHighLvlShutThresh.Value - 2

                End If

                frmMain.f_save_changes = True
            End If
        End If

    End Sub

    Private Sub udEngHighLvlShutThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEngHighLvlShutThresh.Leave
        If (Me.udEngHighLvlShutThresh.Controls(1).Text = String.Empty) Then
            Me.udEngHighLvlShutThresh.Controls(1).Text = CStr(Me.udEngHighLvlShutThresh.Minimum)
        End If

    End Sub

    Private Sub chEngHighLvlWar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngHighLvlWar.CheckedChanged
        If (chEngHighLvlWar.Checked) Then
            Me.udEngHighLvlWarThresh.Enabled = True

        Else
            Me.udEngHighLvlWarThresh.Enabled = False

        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Raising the warning to or above shutdown pushes shutdown to warning plus 2; for example,
    ''' shutdown 95 with warning set to 95 makes shutdown 97. Unlike the shutdown handler, this one
    ''' runs for every parameter set, and the shutdown handler it triggers sees 97 above 95 and
    ''' stops.
    ''' </summary>
    Private Sub udEngHighLvlWarThresh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngHighLvlWarThresh.ValueChanged
        If (f_frmEngine1_init_complete) Then
            If (Me.udEngHighLvlWarThresh.Value >= Me.udEngHighLvlShutThresh.Value) Then
                Me.udEngHighLvlShutThresh.Value = Me.udEngHighLvlWarThresh.Value + 2
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngHighLvlWarThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEngHighLvlWarThresh.Leave
        If (Me.udEngHighLvlWarThresh.Controls(1).Text = String.Empty) Then
            Me.udEngHighLvlWarThresh.Controls(1).Text = CStr(Me.udEngHighLvlWarThresh.Minimum)
        End If


    End Sub

    Private Sub cbEngCTempCktFltAct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEngCTempCktFltAct.SelectedIndexChanged

        If (f_frmEngine1_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub


    Private Sub udEngSourceAddress_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngSourceAddress.ValueChanged
        If (f_frmEngine1_init_complete) Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub udEngSourceAddress_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEngSourceAddress.Leave
        If (Me.udEngSourceAddress.Controls(1).Text = String.Empty) Then
            Me.udEngSourceAddress.Controls(1).Text = CStr(Me.udEngSourceAddress.Minimum)
        End If

    End Sub

    Private Sub udEngTargetSpeed_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngTargetSpeed.Leave
        If (Me.udEngTargetSpeed.Controls(1).Text = String.Empty) Then
            Me.udEngTargetSpeed.Controls(1).Text = CStr(Me.udEngTargetSpeed.Minimum)
        End If

    End Sub

    Private Sub udEngTargetSpeed_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngTargetSpeed.ValueChanged
        If (f_frmEngine1_init_complete) Then
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Applies defaults for the chosen engine type. Index 0 clears and locks every related control,
    ''' and any other index enables them with defaults. The init flag guards the whole handler, so
    ''' choosing the type during loading keeps the loaded values.
    ''' </summary>
    Private Sub cbEngNewEngType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEngNewEngType.SelectedIndexChanged
        If f_frmEngine1_init_complete Then
            ' Index 0 sets required speed to 500, both addresses to 0, the com-fail delay to 1 and
            ' every other delay to 0. It leaves each action and activation combo box at its first
            ' entry and every checkbox unchecked.
            If Me.cbEngNewEngType.SelectedIndex = 0 Then
                Me.chEngNewLOP.Enabled = False
                Me.chEngNewLOP.Checked = False
                Me.chEngNewCoolTemp.Enabled = False
                Me.chEngNewCoolTemp.Checked = False
                Me.chEngNewEngSpeed.Enabled = False
                Me.chEngNewEngSpeed.Checked = False
                Me.chEngNewRunHrs.Enabled = False
                Me.chEngNewRunHrs.Checked = False
                Me.chEngNewBattVolt.Enabled = False
                Me.chEngNewBattVolt.Checked = False
                Me.chEngNewSpeed.Enabled = False
                Me.chEngNewSpeed.Checked = False
                Me.udEngNewEngReqSpeed.Enabled = False
                Me.udEngNewEngReqSpeed.Value = 500
                Me.chEngNewStartStop.Enabled = False
                Me.chEngNewStartStop.Checked = False
                Me.chEngNewPreheat.Enabled = False
                Me.chEngNewPreheat.Checked = False
                Me.udEngNewEngSGCAddress.Enabled = False
                Me.udEngNewEngSGCAddress.Value = 0
                Me.udEngNewEngECUAddress.Enabled = False
                Me.udEngNewEngECUAddress.Value = 0
                Me.cbEngNewComFailAct.Enabled = False
                Me.cbEngNewComFailAct.SelectedIndex = 0
                Me.cbEngNewComFailActiv.Enabled = False
                Me.cbEngNewComFailActiv.SelectedIndex = 0
                Me.udEngNewComFailActivDelay.Enabled = False
                Me.udEngNewComFailActivDelay.Value = 1
                Me.cbEngNewAmberAct.Enabled = False
                Me.cbEngNewAmberAct.SelectedIndex = 0
                Me.cbEngNewAmberActiv.Enabled = False
                Me.cbEngNewAmberActiv.SelectedIndex = 0
                Me.udEngNewAmberDelay.Enabled = False
                Me.udEngNewAmberDelay.Value = 0
                Me.cbEngNewRedAct.Enabled = False
                Me.cbEngNewRedAct.SelectedIndex = 0
                Me.cbEngNewRedActiv.Enabled = False
                Me.cbEngNewRedActiv.SelectedIndex = 0
                Me.udEngNewRedDelay.Enabled = False
                Me.udEngNewRedDelay.Value = 0
                Me.cbEngNewMalfunAct.Enabled = False
                Me.cbEngNewMalfunAct.SelectedIndex = 0
                Me.cbEngNewMalfunActiv.Enabled = False
                Me.cbEngNewMalfunActiv.SelectedIndex = 0
                Me.udEngNewMalfunDelay.Enabled = False
                Me.udEngNewMalfunDelay.Value = 0
                Me.cbEngNewProtectAct.Enabled = False
                Me.cbEngNewProtectAct.SelectedIndex = 0
                Me.cbEngNewProtectActiv.Enabled = False
                Me.cbEngNewProtectActiv.SelectedIndex = 0
                Me.udEngNewProtectDelay.Enabled = False
                Me.udEngNewProtectDelay.Value = 0
            Else
                ' For a selected engine type, every data checkbox is ticked except battery
                ' voltage. Required speed is 1500, the SGC address is 3 and the ECU address is 0.
                Me.chEngNewLOP.Enabled = True
                Me.chEngNewLOP.Checked = True
                Me.chEngNewCoolTemp.Enabled = True
                Me.chEngNewCoolTemp.Checked = True
                Me.chEngNewEngSpeed.Enabled = True
                Me.chEngNewEngSpeed.Checked = True
                Me.chEngNewRunHrs.Enabled = True
                Me.chEngNewRunHrs.Checked = True
                Me.chEngNewBattVolt.Enabled = True
                Me.chEngNewBattVolt.Checked = False
                Me.chEngNewSpeed.Enabled = True
                Me.chEngNewSpeed.Checked = True
                Me.udEngNewEngReqSpeed.Enabled = True
                Me.udEngNewEngReqSpeed.Value = 1500
                Me.chEngNewStartStop.Enabled = True
                Me.chEngNewStartStop.Checked = True
                Me.chEngNewPreheat.Enabled = True
                Me.chEngNewPreheat.Checked = True
                Me.udEngNewEngSGCAddress.Enabled = True
                Me.udEngNewEngSGCAddress.Value = 3
                Me.udEngNewEngECUAddress.Enabled = True
                Me.udEngNewEngECUAddress.Value = 0
                Me.cbEngNewComFailAct.Enabled = True
                Me.cbEngNewComFailActiv.Enabled = True
                Me.udEngNewComFailActivDelay.Enabled = True
                ' For GC1211_R8 the communication-failure defaults are "None", "Never" and delay
                ' 1. Other sets default to "Warning" while the fuel relay is on, after a delay of
                ' 3.
                If (frmMain.Parameter_set = "GC1211_R8") Then
                    Me.cbEngNewComFailAct.SelectedItem = "None"
                    Me.cbEngNewComFailActiv.SelectedItem = "Never"
                    Me.udEngNewComFailActivDelay.Value = 1
                Else
                    Me.cbEngNewComFailAct.SelectedItem = "Warning"
                    Me.cbEngNewComFailActiv.SelectedItem = "While Fuel Relay On"
                    Me.udEngNewComFailActivDelay.Value = 3
                End If

                Me.cbEngNewAmberAct.Enabled = True
                ' For GC1211_R8 the amber, red, malfunction and protect actions all default to
                ' "None". Otherwise red defaults to "Shutdown" and the others to "Warning".
                ' Activations default to "Never" and delays to 0 for all sets.
                If (frmMain.Parameter_set = "GC1211_R8") Then
                    Me.cbEngNewAmberAct.SelectedItem = "None"
                Else
                    Me.cbEngNewAmberAct.SelectedItem = "Warning"
                End If

                Me.cbEngNewAmberActiv.Enabled = True
                Me.cbEngNewAmberActiv.SelectedItem = "Never"
                Me.udEngNewAmberDelay.Enabled = True
                Me.udEngNewAmberDelay.Value = 0
                Me.cbEngNewRedAct.Enabled = True
                If (frmMain.Parameter_set = "GC1211_R8") Then
                    Me.cbEngNewRedAct.SelectedItem = "None"
                Else
                    Me.cbEngNewRedAct.SelectedItem = "Shutdown"
                End If
                Me.cbEngNewRedActiv.Enabled = True
                Me.cbEngNewRedActiv.SelectedItem = "Never"
                Me.udEngNewRedDelay.Enabled = True
                Me.udEngNewRedDelay.Value = 0
                Me.cbEngNewMalfunAct.Enabled = True
                If (frmMain.Parameter_set = "GC1211_R8") Then
                    Me.cbEngNewMalfunAct.SelectedItem = "None"
                Else
                    Me.cbEngNewMalfunAct.SelectedItem = "Warning"
                End If

                Me.cbEngNewMalfunActiv.Enabled = True
                Me.cbEngNewMalfunActiv.SelectedItem = "Never"
                Me.udEngNewMalfunDelay.Enabled = True
                Me.udEngNewMalfunDelay.Value = 0
                Me.cbEngNewProtectAct.Enabled = True
                If (frmMain.Parameter_set = "GC1211_R8") Then
                    Me.cbEngNewProtectAct.SelectedItem = "None"
                Else
                    Me.cbEngNewProtectAct.SelectedItem = "Warning"
                End If
                Me.cbEngNewProtectActiv.Enabled = True
                Me.cbEngNewProtectActiv.SelectedItem = "Never"
                Me.udEngNewProtectDelay.Enabled = True
                Me.udEngNewProtectDelay.Value = 0
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

End Class
