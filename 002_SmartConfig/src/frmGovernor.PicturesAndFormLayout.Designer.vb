Partial Class frmGovernor 
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox3.Image = My.Resources.Resources.actuator1
        Me.PictureBox3.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 33
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox2.Image = My.Resources.Resources.actuator3
        Me.PictureBox2.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 33
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox1.Image = My.Resources.Resources.actuator4
        Me.PictureBox1.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox4.Image = My.Resources.Resources.actuator5
        Me.PictureBox4.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 37
        Me.PictureBox4.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox6.Image = My.Resources.Resources.actuator6
        Me.PictureBox6.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 33
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox5.Image = My.Resources.Resources.actuator
        Me.PictureBox5.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 33
        Me.PictureBox5.TabStop = False
        '
        'frmGovernor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(840, 545)
        Me.Controls.Add(Me.tcGovernor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGovernor"
        Me.Text = "frmGovernor1"
        Me.tcGovernor.ResumeLayout(False)
        Me.tpGovGen.ResumeLayout(False)
        Me.pGen1.ResumeLayout(False)
        Me.pGen1.PerformLayout()
        Me.cpGoverningModepGen1.ResumeLayout(False)
        CType(Me.trActSpeed1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udActSpeed1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pGeneral.ResumeLayout(False)
        Me.pGeneral.PerformLayout()
        Me.cpGovParalleling.ResumeLayout(False)
        Me.cpGovParalleling.PerformLayout()
        CType(Me.udParaLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udParaHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trParaLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trParaHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udActSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trActSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pGovGenGCUtility.ResumeLayout(False)
        Me.pGovGenGCUtility.PerformLayout()
        Me.pGovGen98Handle.ResumeLayout(False)
        Me.pGovGen98Handle.PerformLayout()
        CType(Me.udStepUpRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trStepUpRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trStepDownRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStepDownRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCrankBoost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDroop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCrankBoost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGovGenPID.ResumeLayout(False)
        Me.pGenGains.ResumeLayout(False)
        Me.pGenGains.PerformLayout()
        Me.pGenEgovEcono.ResumeLayout(False)
        Me.pGenEgovEcono.PerformLayout()
        Me.pGenPIDEco.ResumeLayout(False)
        Me.pGenPIDEco.PerformLayout()
        CType(Me.trGenUnloadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenUnloadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenPIDKp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenPIDKp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenLoadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenLoadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenPIDKd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenPIDKd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenGSTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenGSTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenPIDKi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenPIDKi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenDither, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenDither, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDroop1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGovEngPID.ResumeLayout(False)
        Me.pEngGains.ResumeLayout(False)
        Me.pEngGains.PerformLayout()
        CType(Me.udEngSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngUnloadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngPIDKp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngLoadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngPIDKd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngGSTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngPIDKi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngDither, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngUnloadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngPIDKp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngLoadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngPIDKd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngGSTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngPIDKi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngDither, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pEGR.ResumeLayout(False)
        Me.pEGR.PerformLayout()
        CType(Me.udEGRTempCutOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRLoadCutOffHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRLoadCutOffLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRTrasnientOffTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRTransientRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRInitialOffTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEco.ResumeLayout(False)
        Me.pEconoscope.ResumeLayout(False)
        Me.pEconoscope.PerformLayout()
        Me.gbRL.ResumeLayout(False)
        Me.tlRpmLoad.ResumeLayout(False)
        Me.tlRpmLoad.PerformLayout()
        Me.flpVariableSpeed.ResumeLayout(False)
        Me.cpRecoveryMode.ResumeLayout(False)
        Me.cpRecoveryMode.PerformLayout()
        CType(Me.udEcoRPMRecovery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoRPMRecovery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpRecoveryTime.ResumeLayout(False)
        Me.cpRecoveryTime.PerformLayout()
        CType(Me.udEcoRecovTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoRecovTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpLowVoltRecovery.ResumeLayout(False)
        Me.cpLowVoltRecovery.PerformLayout()
        CType(Me.udEcoLowVoltRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoLowVoltRec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpLowLoadEntryLimit.ResumeLayout(False)
        Me.cpLowLoadEntryLimit.PerformLayout()
        CType(Me.udEcoLowLoadEntry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoLowLoadEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpLowLoadExitLimit.ResumeLayout(False)
        Me.cpLowLoadExitLimit.PerformLayout()
        CType(Me.udEcoLowLoadExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoLowLoadExit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpInitialIdleTime.ResumeLayout(False)
        Me.cpInitialIdleTime.PerformLayout()
        CType(Me.cbEcoIdle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoIdle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpLowSaturationVoltage.ResumeLayout(False)
        Me.cpLowSaturationVoltage.PerformLayout()
        CType(Me.udEcoLowSatuVolt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoLowSatuVolt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpStepUpRate.ResumeLayout(False)
        Me.cpStepUpRate.PerformLayout()
        CType(Me.udEcoStepUpRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoStepUpRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpStepDownRate.ResumeLayout(False)
        Me.cpStepDownRate.PerformLayout()
        CType(Me.trEcoStepDownRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoStepDownRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEngStartStrategy.ResumeLayout(False)
        Me.pEngStrtStrtgy.ResumeLayout(False)
        Me.pEngStrtStrtgy.PerformLayout()
        CType(Me.trkp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udkp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trColdSwAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udColdSwAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCurrLTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCurrLTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCurrHTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCurrHTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udkd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pGovEngStrtStrtgy.ResumeLayout(False)
        Me.pGovEngStrtStrtgy.PerformLayout()
        Me.cpInitFixPosition.ResumeLayout(False)
        Me.cpInitFixPosition.PerformLayout()
        CType(Me.udInitFixPostn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trInitFixPostn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpPIDOnTime.ResumeLayout(False)
        CType(Me.trPIDOnTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udPIDOnTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udInitLowSpd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udPidTrigSpd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trInitLowSpd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trPidTrigSpd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udRampUpTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trRampUpTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trInitLowSpdDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udInitLowSpdDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCrankBoost1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCrankBoost1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGovStartStop.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.trRunSteps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udRunSteps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
