Partial Class frmGenerator
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'EcoCTPrimUnit
        '
        Me.EcoCTPrimUnit.BackColor = System.Drawing.Color.Transparent
        Me.EcoCTPrimUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.EcoCTPrimUnit.ForeColor = System.Drawing.Color.Black
        Me.EcoCTPrimUnit.Location = New System.Drawing.Point(272, 136)
        Me.EcoCTPrimUnit.Name = "EcoCTPrimUnit"
        Me.EcoCTPrimUnit.Size = New System.Drawing.Size(38, 20)
        Me.EcoCTPrimUnit.TabIndex = 30
        Me.EcoCTPrimUnit.Text = "/ 5"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox7.Image = My.Resources.Resources.AlternatorDiag1
        Me.PictureBox7.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 23
        Me.PictureBox7.TabStop = False
        '
        'cbEcoAcSys
        '
        Me.cbEcoAcSys.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEcoAcSys.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEcoAcSys.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEcoAcSys.ForeColor = System.Drawing.Color.Black
        Me.cbEcoAcSys.FormattingEnabled = True
        Me.cbEcoAcSys.Items.AddRange(New Object() {"1 Ph 2 Wire", "3 Ph 4 Wire"})
        Me.cbEcoAcSys.Location = New System.Drawing.Point(193, 96)
        Me.cbEcoAcSys.Name = "cbEcoAcSys"
        Me.cbEcoAcSys.Size = New System.Drawing.Size(144, 30)
        Me.cbEcoAcSys.TabIndex = 5
        '
        'lblEcoAcSys
        '
        Me.lblEcoAcSys.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoAcSys.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoAcSys.ForeColor = System.Drawing.Color.Black
        Me.lblEcoAcSys.Location = New System.Drawing.Point(3, 99)
        Me.lblEcoAcSys.Name = "lblEcoAcSys"
        Me.lblEcoAcSys.Size = New System.Drawing.Size(168, 25)
        Me.lblEcoAcSys.TabIndex = 6
        Me.lblEcoAcSys.Text = "Alternator AC System"
        Me.lblEcoAcSys.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lblEcoAcSys, "Selection of a single phase or three phase genset")
        '
        'cbEcoPoles
        '
        Me.cbEcoPoles.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEcoPoles.DisplayMember = "1"
        Me.cbEcoPoles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEcoPoles.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEcoPoles.ForeColor = System.Drawing.Color.Black
        Me.cbEcoPoles.FormatString = "N0"
        Me.cbEcoPoles.Items.AddRange(New Object() {"2", "4", "6", "8"})
        Me.cbEcoPoles.Location = New System.Drawing.Point(193, 62)
        Me.cbEcoPoles.Name = "cbEcoPoles"
        Me.cbEcoPoles.Size = New System.Drawing.Size(47, 30)
        Me.cbEcoPoles.TabIndex = 4
        Me.cbEcoPoles.ValueMember = "1"
        '
        'lblEcoPoles
        '
        Me.lblEcoPoles.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoPoles.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoPoles.ForeColor = System.Drawing.Color.Black
        Me.lblEcoPoles.Location = New System.Drawing.Point(3, 65)
        Me.lblEcoPoles.Name = "lblEcoPoles"
        Me.lblEcoPoles.Size = New System.Drawing.Size(168, 25)
        Me.lblEcoPoles.TabIndex = 4
        Me.lblEcoPoles.Text = "Number Of Poles"
        Me.lblEcoPoles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttGenerator.SetToolTip(Me.lblEcoPoles, "Number of poles on the alternator")
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label30.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(524, 50)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "   Generator Configuration     "
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ttGenerator
        '
        Me.ttGenerator.AutomaticDelay = 50
        Me.ttGenerator.AutoPopDelay = 32767
        Me.ttGenerator.InitialDelay = 50
        Me.ttGenerator.ReshowDelay = 10
        Me.ttGenerator.ShowAlways = True
        Me.ttGenerator.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttGenerator.ToolTipTitle = "Info"
        '
        'frmGenerator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(840, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcGenrator)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGenerator"
        Me.tcGenrator.ResumeLayout(False)
        Me.tpGenAltConfig.ResumeLayout(False)
        Me.pAltConfig.ResumeLayout(False)
        Me.pAltConfig.PerformLayout()
        Me.pBAndSParameter.ResumeLayout(False)
        CType(Me.trNominalFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udNominalFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trNominalVoltage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udNominalVoltage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadVolt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadVolt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGenVoltMon.ResumeLayout(False)
        Me.pVoltMon.ResumeLayout(False)
        Me.pVoltMon.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOVWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOVWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOVShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOVShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUVWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUVWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUVShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUVShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGenFreqMon.ResumeLayout(False)
        Me.pFreqMon.ResumeLayout(False)
        Me.pFreqMon.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOFWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOFWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOFShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOFShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUFWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUFWarTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUFShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUFShutTh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGenCurrMon.ResumeLayout(False)
        Me.pCurrMon.ResumeLayout(False)
        Me.GrossOverCurrentPanel.ResumeLayout(False)
        CType(Me.trGrossOverCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGrossOverCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UnbalancedLoad.ResumeLayout(False)
        CType(Me.trLoadUnbalActThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadUnbalActThresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pCTLocation.ResumeLayout(False)
        Me.pCM.ResumeLayout(False)
        Me.pEngCTcorrectn.ResumeLayout(False)
        CType(Me.udCTCalibFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCTCalibFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOCTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOCTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadUnbalDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOCDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadUnbalDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOCDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadUnbalTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadUnbalTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udFLRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trFLRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCTPri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCTPri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEarthCurrMon.ResumeLayout(False)
        Me.pFanCurrentMon.ResumeLayout(False)
        Me.cpFanEarthHighCurrentAction.ResumeLayout(False)
        Me.cpFanEarthCTRatio.ResumeLayout(False)
        CType(Me.udFanCtRatio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trFanCtRatio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpFanEarthCurrentMonitoring.ResumeLayout(False)
        Me.cpFanEarthCurrentMonitoring.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpFanEarthHighCurrThreshold.ResumeLayout(False)
        CType(Me.udFanHighThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trFanHighThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpFanEarthLowCurrentAction.ResumeLayout(False)
        Me.cpFanEarthLowCurrentThreshold.ResumeLayout(False)
        CType(Me.udFanLowThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trFanLowThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cpFanEarthCurrentDelay.ResumeLayout(False)
        CType(Me.udFanCurrDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trFanCurrDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pEarthCurrMon.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trECMCurrDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udECMCurrDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trECMCurrThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udECMCurrThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEarthRatio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEarthRatio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGenLoadMon.ResumeLayout(False)
        Me.pLoadMon.ResumeLayout(False)
        Me.pLoadMon.PerformLayout()
        Me.pFullLoadRating.ResumeLayout(False)
        Me.pFullLoadRating.PerformLayout()
        CType(Me.trGrossOverLoadUpDn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGrossOverLoadUpDn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trDGIdleRunDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDGIdleRunDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trDGIdleRunThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDGIdleRunThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUnbalLoadActThresh11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUnbalLoadActThresh11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadUnbalDelay11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadUnbalDelay11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadUnbalTh11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadUnbalTh11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOLDelay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOLDelay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadMonTh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadMonTh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udFullLoadCurr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trFullLoadCurr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trUnbalLoadActThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trExtOLTripThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udExtOLTripThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udUnbalLoadActThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadUnbalDelay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadUnbalDelay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadUnbalTh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadUnbalTh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trOLDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udOLDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trLoadMonTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udLoadMonTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGenConfig.ResumeLayout(False)
        Me.pEGGenConfig.ResumeLayout(False)
        CType(Me.udEcoOCRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoOCRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoGenRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoCTPrim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoCTPrim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
