Option Strict Off
Option Explicit On

Partial Public Class MyFunctions

    ''' <summary>
    ''' Sets up the screens for the engine governors EG1299 (R1.0), parameter set "15", and EG1298
    ''' (R1.0), set "17": the lists of the controls that InitialiseControlsFromFile_1_5/_1_7 and
    ''' FinaliseConfiguration_1_5/_1_7 read and write (digital inputs A-E, outputs A-F, speed sensing,
    ''' governor and Modbus). Returns False when a step fails.
    ''' </summary>
    Friend Shared Function InitilizeControlsEG1_5And1_7() As Boolean
        Try
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()

            NewTabPagesToBeHidden()

            ' The governors have no analog inputs, mains or maintenance screens.
            frmMain.tsAnaInput.Visible = False
            frmMain.tsMains.Visible = False
            frmMain.tsMaintanance.Visible = False

            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)

            ' The engine number is sent as 12 characters.
            frmModule.mtEngNo.Enabled = True
            frmModule.mtEngNo.Mask = "AAAAAAAAAAAA"
            frmModule.mtEngNo.PromptChar = "#"c
            frmModule.mtEngNo.Text = "ABC123DE4567"

            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            frmModule.lblPowerOnMode.Visible = False
            frmModule.cbPowerOnMode.Visible = False
            SetDropDownProperties(frmModule.cbMBBaudrate, MB_Baudrate)
            SetDropDownProperties(frmModule.cbParityBit, Parity_Bit)

            ' Digital inputs A to E (table ids 5 and 6, 166, 153 and 55).
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            SetDigitalInputSources(If(frmMain.Parameter_set = "15", Source1_5, Source1_7))
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning1)
            SetDigitalInputActivation()

            ' Digital outputs A to F (table ids 96 and 167).
            SetOutputs(Output_Source1_5)

            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpTimerCrank)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpTimerGen)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            SetTimerEGGeneral()

            ' Generator: only the load page, with the AC system of table id 194.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenAltConfig)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenVoltMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenFreqMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            SetDropDownProperties(frmGenerator.cbEcoAcSys, AC_System_1_2)
            frmGenerator.cbEcoPoles.SelectedItem = "4"
            SetGeneratorLoadMon(Warning1, Warning1)

            ' Engine: speed sensing (table id 175) with under and over speed actions (153).
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCrankDis)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngBatMon)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngChAltMon)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngPreheat)
            SetEngSpeedMon(Engine_Speed_Sense1_2)
            frmEngine.lblUnderSpdAction.Visible = True
            frmEngine.cbUnderSpdAction.Visible = True
            SetDropDownProperties(frmEngine.cbUnderSpdAction, Warning1)
            SetDropDownProperties(frmEngine.cbOverSpdAction, Warning1)

            ' Governor: direction (171), mode (188 for EG1299, 189 for EG1298) and set point (202).
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)
            SetDropDownProperties(frmGovernor.cbActDir, Direction)
            SetDropDownProperties(frmGovernor.cbGovMode, If(frmMain.Parameter_set = "15", EG_Gov_Mode, EG98_Gov_Mode))
            SetDropDownProperties(frmGovernor.cbSetSpeedSel, Set_Point_Selection12)
            frmGovernor.lbSetSpeedSel.Visible = True
            frmGovernor.cbSetSpeedSel.Visible = True

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
