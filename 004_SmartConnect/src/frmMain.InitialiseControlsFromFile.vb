' Fills the main form's controls from a loaded file. It first runs the common Initialise_Controls
' step, then picks one loader according to the value of Parameter_set. After that it sets the
' init-complete flag of each related form and module.
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Public Methods"

    Public Sub InitialiseControlsFromFile()
        Initialise_Controls()
        ' Codes 102 and 10 share one loader, and 112 and 11 share another. Any value not listed
        ' here gets only Initialise_Controls.
        If Parameter_set = 102 Or Parameter_set = 10 Then
            InitialiseControlsFromFile_1_0()
        ElseIf Parameter_set = 103 Then
            M_GC1201_R4_1202_R8_1203_R2.InitialiseControlsFromFile_103()
        ElseIf Parameter_set = 101 Then
            InitialiseControlsFromFile_1_01()
        ElseIf Parameter_set = 112 Or Parameter_set = 11 Then
            InitialiseControlsFromFile_1_1()
        ElseIf Parameter_set = 113 Then
            M_GC1211_R5_1212_R3vb.InitialiseControlsFromFile_GC1212_GC1211()
        End If

        ' These flags are set after the branch above has finished, whichever branch ran, even when
        ' no loader matched.
        InputSensorCalib.f_InputSensorCalib_init_complete = True
        DigitalInputs.f_DigitalInputs_init_complete = True
        frmEngine1.f_frmEngine1_init_complete = True
        frmGenerator1.f_frmGenerator1_init_complete = True
        frmGovernor1.f_frmGovernor1_init_complete = True
        InputSensorCalib.f_InputSensorCalib_init_complete = True
        frmMains.f_frmMains_init_complete = True
        frmMaintenance.f_frmMaintenance_init_complete = True
        Module1.f_frmModule1_init_complete = True
        frmOutputs.f_frmOutputs_init_complete = True
        frmTimers1.f_frmTimers1_init_complete = True
    End Sub
#End Region ' "Public Methods"

End Class
