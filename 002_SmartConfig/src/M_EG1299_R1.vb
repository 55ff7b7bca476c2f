' Holds one device model's parameter table and the routine that fills that table from the
' configuration forms. The event text list is a separate array cloned from the sibling module, so
' changing its entries here leaves the sibling's list as it was. FinaliseConfiguration_1_5 reads
' every relevant control on the module, input, output, timer, generator, engine and governor
' forms. It scales numeric values by each row's column 5 and writes them into column 1 of
' Parameter_array_1_5. After all rows are written it mirrors column 1 into column 0 and builds the
' six fixed-width name strings in Aux_Inputs_Strings. It reports success as True and any failure
' as False, after showing a message.
Partial Module M_EG1299_R1
    ' Source and event texts of this model: the same list as its sibling revision.
    Friend Event_descrition_1_5() As String = CType(M_EG1298_R1.Event_descrition_1_7.Clone(), String())


    ''' <summary>
    ''' One row per parameter ID, in the order given by the trailing comments, with 12 integer
    ''' columns per row. Rows start with equal values in columns 0 and 1, so those are the defaults
    ''' until FinaliseConfiguration_1_5 runs. That routine writes column 1, copies it to column 0,
    ''' and reads column 5 as the scale factor for numeric entries. Columns 2 to 4 and 6 to 11 are
    ''' not read in this module. The routine addresses rows by literal index, so inserting or
    ''' reordering a row shifts every later parameter out of step with the code.
    ''' </summary>
    Friend Parameter_array_1_5(,) As Integer = {
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '0. ID_POWER_ON_LAMP_TEST
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '1. ID_DEEP_SLEEP_ENABLE
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '2. ID_CONTRAST
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '3. ID_POWER_SAVE_MODE
        {2, 2, 1, 247, 1, 1, 0, 0, 0, 0, 0, 0}, '4. ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 0, 0, 0, 0, 0}, '5. ID_MODBUS_BAUDRATE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '6. ID_MODBUS_PARITYBIT
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '7. ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '8. ID_DIG_IN_A_POLARITY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '9. ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '10. ID_DIG_IN_A_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '11. ID_DIG_IN_A_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '12. ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '13. ID_DIG_IN_B_POLARITY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '14. ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '15. ID_DIG_IN_B_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '16. ID_DIG_IN_B_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '17. ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '18. ID_DIG_IN_C_POLARITY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '19. ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '20. ID_DIG_IN_C_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '21. ID_DIG_IN_C_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '22. ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '23. ID_DIG_IN_D_POLARITY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '24. ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '25. ID_DIG_IN_D_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '26. ID_DIG_IN_D_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '27. ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '28. ID_DIG_IN_E_POLARITY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '29. ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '30. ID_DIG_IN_E_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '31. ID_DIG_IN_E_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '32. ID_DIG_OUT_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '33. ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '34. ID_DIG_OUT_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '35. ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '36. ID_DIG_OUT_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '37. ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '38. ID_DIG_OUT_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '39. ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '40. ID_DIG_OUT_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '41. ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '42. ID_DIG_OUT_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '43. ID_DIG_OUT_F_POLARITY
        {10, 10, 10, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '44. ID_TMR_OF_MON_ON
        {5, 5, 0, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '45. ID_TMR_OF_STOP_HOLD
        {10, 10, 10, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '46. ID_TMR_OF_FAIL_TO_STOP
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '47. ID_TMR_OF_POWER_SAVE
        {5, 5, 1, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '48. ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '49. ID_TMR_OF_DEEP_SLEEP
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '50. ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '51. ID_ALT_SYS
        {200, 200, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '52. ID_CM_CR_PRIM
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '53. ID_CM_OC_RATING
        {0, 0, 0, 60000, 5, 10, 0, 0, 0, 0, 0, 0}, '54. ID_LM_RATING
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '55. ID_USE_MPU
        {110, 110, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '56. ID_MPU_TEETH
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '57. ID_UNDERSPEED_ACTION
        {700, 700, 0, 3600, 1, 1, 0, 0, 0, 0, 0, 0}, '58. ID_US_THRESHOLD
        {3, 3, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '59. ID_US_DELAY
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '60. ID_OVERSPEED_ACTION
        {1600, 1600, 700, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '61. ID_OS_L1_THRESHOLD
        {3, 3, 1, 20, 1, 1, 0, 0, 0, 0, 0, 0}, '62. ID_OS_L1_DELAY
        {4, 4, 1, 10, 1, 1, 0, 0, 0, 0, 0, 0}, '63. ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '64. ID_EGOV_DIR
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '65. ID_EGOV_GOV_MODE
        {3, 3, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '66. ID_EGOV_SET_POINT_SELECTION
        {50, 50, 50, 5000, 1, 1, 0, 0, 0, 0, 0, 0}, '67. ID_EGOV_CRANK_BOOST
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '68. ID_EGOV_PERCENT_DROOP
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '69. ID_FIXED_SPEED_ENABLE
        {10, 10, 1, 50, 1, 1, 0, 0, 0, 0, 0, 0}, '70. ID_EGOV_RPM_LIMIT_UP
        {10, 10, 1, 50, 1, 1, 0, 0, 0, 0, 0, 0}, '71. ID_EGOV_RPM_LIMIT_DOWN
        {500, 500, 500, 4000, 10, 1, 0, 0, 0, 0, 0, 0}, '72. ID_EGOV_SET_SPEED
        {1500, 1500, 600, 3000, 10, 1, 0, 0, 0, 0, 0, 0}, '73. ID_EGOV_RPM_RECOVERY
        {300, 300, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '74. ID_EGOV_VLT_LOW_RECOVERY
        {100, 100, 0, 100, 10, 1, 0, 0, 0, 0, 0, 0}, '75. ID_EGOV_LOW_LOAD_LIMIT_ENTRY
        {100, 100, 0, 100, 10, 1, 0, 0, 0, 0, 0, 0}, '76. ID_EGOV_LOW_LOAD_LIMIT_EXIT
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '77. ID_EGOV_INIT_HIGH_IDLE_TIME
        {10, 10, 10, 300, 15, 1, 0, 0, 0, 0, 0, 0}, '78. ID_EGOV_RECOVERY_TIME
        {300, 300, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '79. ID_EGOV_VLT_LOW_SATURATION
        {1500, 1500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '80. ID_EGOV_RPM_R1
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '81. ID_EGOV_LOAD_L1
        {1500, 1500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '82. ID_EGOV_RPM_R2
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '83. ID_EGOV_LOAD_L2
        {1500, 1500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '84. ID_EGOV_RPM_R3
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '85. ID_EGOV_LOAD_L3
        {1500, 1500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '86. ID_EGOV_RPM_R4
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '87. ID_EGOV_LOAD_L4
        {1500, 1500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '88. ID_EGOV_RPM_R5
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '89. ID_EGOV_LOAD_L5
        {1500, 1500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '90. ID_EGOV_RPM_R6
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '91. ID_EGOV_LOAD_L6
        {1500, 1500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '92. ID_EGOV_RPM_R7
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '93. ID_EGOV_LOAD_L7
        {1500, 1500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '94. ID_EGOV_RPM_R8
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '95. ID_EGOV_LOAD_L8
        {1500, 1500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '96. ID_EGOV_RPM_R9
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '97. ID_EGOV_LOAD_L9
        {1450, 1450, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '98. ID_EGOV_RPM_R10
        {95, 95, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '99. ID_EGOV_LOAD_L10
        {1500, 1500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '100. ID_EGOV_RPM_R11
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '101. ID_EGOV_LOAD_L11
        {25, 25, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '102. ID_EGOV_GEN_KP
        {100, 100, 0, 2000, 1, 1, 0, 0, 0, 0, 0, 0}, '103. ID_EGOV_GEN_KI
        {50, 50, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '104. ID_EGOV_GEN_KD
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '105. ID_EGOV_GEN_DITHER
        {10, 10, 0, 1000, 1, 10, 0, 0, 0, 0, 0, 0}, '106. ID_EGOV_GEN_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '107. ID_EGOV_GEN_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '108. ID_EGOV_GEN_UNLOADING_FAC
        {0, 0, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '109. ID_EGOV_INIT_LOW_SPEED_DELAY
        {500, 500, 500, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '110. ID_EGOV_INIT_LOW_SPEED
        {1600, 1600, 20, 2800, 1, 1, 0, 0, 0, 0, 0, 0}, '111. ID_EGOV_RPM_PID_ON
        {180, 180, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '112. ID_EGOV_RAMP_UP_TIME
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '113. ID_ENG_CH0
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '114. ID_ENG_CH1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '115. ID_ENG_CH2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '116. ID_ENG_CH3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '117. ID_ENG_CH4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '118. ID_ENG_CH5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '119. ID_ENG_CH6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '120. ID_ENG_CH7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '121. ID_ENG_CH8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '122. ID_ENG_CH9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '123. ID_ENG_CH10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '124. ID_ENG_CH11
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0} '125. ID_CALIB_PARAM_LAST
    }

    ''' <summary>
    ''' Requires that every combo box it reads has a selection, that the engine number text holds at
    ''' least 12 characters, and that each name box holds at most 20 characters. Any exception,
    ''' whether a missing selection, a parse error or a UShort overflow, ends the whole method in
    ''' the Catch block with False.
    ''' </summary>
    Friend Function FinaliseConfiguration_1_5() As Boolean
        Try
            ' CheckState converts as Unchecked 0, Checked 1 and Indeterminate 2, so a three-state
            ' box could store 2 in a row whose defaults are 0 or 1.
            Parameter_array_1_5(0, 1) = CUShort(frmModule.chPowerOnLampTest.CheckState)  '0
            Parameter_array_1_5(1, 1) = CUShort(frmModule.chDeepSleepEn.CheckState)  '1
            ' CShort rounds the Decimal up-down value to the nearest whole number, so a contrast
            ' of 50 is stored as 50.
            Parameter_array_1_5(2, 1) = CShort(frmModule.udContrast.Value) '6
            Parameter_array_1_5(3, 1) = CUShort(frmModule.chPowerSaveMode.CheckState)  '66
            ' Val reads only the leading numeric part and never throws: "12abc" gives 12 and empty
            ' text gives 0. The resulting Double is converted implicitly to Integer.
            Parameter_array_1_5(4, 1) = Val(frmModule.udMBSlave.Text) '311
            ' The selected text goes to GetIntegerFromString along with a per-list number. If
            ' nothing is selected, SelectedItem is Nothing and ToString throws, which sends
            ' control to the Catch block.
            Parameter_array_1_5(5, 1) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, 184) '312
            Parameter_array_1_5(6, 1) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, 198) '313
            ' Rows 113 to 124 receive the first 12 characters of the engine number as their UTF-16
            ' codes, for example "A" becomes 65 and "0" becomes 48. If the text is shorter than 12
            ' characters, ElementAt throws.
            For k As Integer = 0 To 11 Step 1
                Parameter_array_1_5(113 + k, 1) = Convert.ToInt16(frmModule.mtEngNo.Text.ElementAt(k)) '81
            Next

            ' Inputs A to E each take five consecutive rows in the order source, polarity, action,
            ' activation, delay. Each field reuses the same list number on every channel: 5, 166,
            ' 153 and 55.
            Parameter_array_1_5(7, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 5) '12
            Parameter_array_1_5(8, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166) '13
            Parameter_array_1_5(9, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 153) '14
            Parameter_array_1_5(10, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55) '15
            ' The delay is multiplied by column 5 of its own row, which is 1, so 5 stays 5.
            ' CUShort rounds halves to even and throws on a negative product.
            Parameter_array_1_5(11, 1) = CUShort(DigitalInputs.udDIADelay.Value * Parameter_array_1_5(11, 5)) '16
            Parameter_array_1_5(12, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 5) '17
            Parameter_array_1_5(13, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166) '18
            Parameter_array_1_5(14, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 153) '19
            Parameter_array_1_5(15, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55) '20
            Parameter_array_1_5(16, 1) = CUShort(DigitalInputs.udDIBDelay.Value * Parameter_array_1_5(16, 5)) '21
            Parameter_array_1_5(17, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 5) '22
            Parameter_array_1_5(18, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166) '23
            Parameter_array_1_5(19, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 153) '24
            Parameter_array_1_5(20, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55) '25
            Parameter_array_1_5(21, 1) = CUShort(DigitalInputs.udDICDelay.Value * Parameter_array_1_5(21, 5)) '26
            Parameter_array_1_5(22, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 5) '27
            Parameter_array_1_5(23, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166) '28
            Parameter_array_1_5(24, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 153) '29
            Parameter_array_1_5(25, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55) '30
            Parameter_array_1_5(26, 1) = CUShort(DigitalInputs.udDIDDelay.Value * Parameter_array_1_5(26, 5)) '31
            Parameter_array_1_5(27, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 5) '32
            Parameter_array_1_5(28, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166) '33
            Parameter_array_1_5(29, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 153) '34
            Parameter_array_1_5(30, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55) '35
            Parameter_array_1_5(31, 1) = CUShort(DigitalInputs.udDIEDelay.Value * Parameter_array_1_5(31, 5)) '36

            ' Outputs A to F take paired rows, source then polarity, with list numbers 96 and 167
            ' for every channel.
            Parameter_array_1_5(32, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 96)          '37
            Parameter_array_1_5(33, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)           '38
            Parameter_array_1_5(34, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 96)          '39
            Parameter_array_1_5(35, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)            '40
            Parameter_array_1_5(36, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 96)          '41
            Parameter_array_1_5(37, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)            '42
            Parameter_array_1_5(38, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 96)          '43
            Parameter_array_1_5(39, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)            '44
            Parameter_array_1_5(40, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 96)          '45
            Parameter_array_1_5(41, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)            '46
            Parameter_array_1_5(42, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 96)          '47
            Parameter_array_1_5(43, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)            '48


            ' Every timer row has a column 5 of 1, so the stored value equals the up-down value;
            ' for example 30 is stored as 30.
            Parameter_array_1_5(44, 1) = CUShort(frmTimers.udEcoMonOn.Value * Parameter_array_1_5(44, 5)) '57
            Parameter_array_1_5(45, 1) = CUShort(frmTimers.udEcoStopHold.Value * Parameter_array_1_5(45, 5)) '58
            Parameter_array_1_5(46, 1) = CUShort(frmTimers.udEcoStopFail.Value * Parameter_array_1_5(46, 5)) '59
            Parameter_array_1_5(47, 1) = CUShort(frmTimers.udEcoPowerSave.Value * Parameter_array_1_5(47, 5)) '60
            Parameter_array_1_5(48, 1) = CUShort(frmTimers.udEcoChangeOver.Value * Parameter_array_1_5(48, 5)) '61
            Parameter_array_1_5(49, 1) = CUShort(frmTimers.udEcoDeepSleep.Value * Parameter_array_1_5(49, 5)) '62

            ' Stores half the pole count minus one, computed in Double and then converted to
            ' Integer. For example, "4" gives 4 / 2 - 1 = 1, and "2" gives 0.
            Parameter_array_1_5(50, 1) = (Convert.ToUInt16(frmGenerator.cbEcoPoles.SelectedItem.ToString) / 2) - 1  '70
            Parameter_array_1_5(51, 1) = GetIntegerFromString(frmGenerator.cbEcoAcSys.SelectedItem.ToString, 194) '71
            Parameter_array_1_5(52, 1) = CUShort(frmGenerator.udEcoCTPrim.Value * Parameter_array_1_5(52, 5)) '72
            ' Row 53 is always written as 0, whatever the forms show.
            Parameter_array_1_5(53, 1) = 0 '73 "Nominal Voltage denoted "
            ' The literal 10 here matches row 54's column 5, but it is hard-coded and not read
            ' from the table. The Value is turned into text and parsed back, so 12.5 is stored as
            ' 125. A rating above 6553.5 exceeds the UShort range after the multiplication and
            ' throws.
            Parameter_array_1_5(54, 1) = CUShort(Double.Parse(frmGenerator.udEcoGenRating.Value) * 10) '74 Using this Parameter for Nominal Current 
            '''''''''''''''''''''''''''''''''''''''
            Parameter_array_1_5(55, 1) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 175) '75
            ' Row 56 has a column 5 of 1, so the tooth count is stored unchanged; for example 110
            ' stays 110.
            Parameter_array_1_5(56, 1) = CUShort(frmEngine.udTeeth.Value * Parameter_array_1_5(56, 5)) '76
            Parameter_array_1_5(57, 1) = GetIntegerFromString(frmEngine.cbUnderSpdAction.SelectedItem.ToString, 153) '77

            ' The underspeed threshold and delay both scale by 1. A threshold of 700 is stored as
            ' 700.
            Parameter_array_1_5(58, 1) = CUShort(frmEngine.udUSShutTh.Value * Parameter_array_1_5(58, 5)) '78
            Parameter_array_1_5(59, 1) = CUShort(frmEngine.udUSShutDelay.Value * Parameter_array_1_5(59, 5)) '79
            Parameter_array_1_5(60, 1) = GetIntegerFromString(frmEngine.cbOverSpdAction.SelectedItem.ToString, 153) '80
            Parameter_array_1_5(61, 1) = CUShort(frmEngine.udOSShutTh.Value * Parameter_array_1_5(61, 5)) '81
            Parameter_array_1_5(62, 1) = CUShort(frmEngine.udOSShutDelay.Value * Parameter_array_1_5(62, 5)) '82

            ' Only column 5 is read as the scale. Rows 72, 73, 75 and 76 carry 10 in column 4 but
            ' 1 in column 5, so their values are stored unscaled.
            Parameter_array_1_5(63, 1) = CUShort(frmGovernor.udActSpeed.Value * Parameter_array_1_5(63, 5)) '83
            Parameter_array_1_5(64, 1) = GetIntegerFromString(frmGovernor.cbActDir.SelectedItem.ToString, 171) '84
            Parameter_array_1_5(65, 1) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 188) '85
            Parameter_array_1_5(66, 1) = GetIntegerFromString(frmGovernor.cbSetSpeedSel.SelectedItem.ToString, 202) '86
            Parameter_array_1_5(67, 1) = CUShort(frmGovernor.udCrankBoost.Value * Parameter_array_1_5(67, 5)) '87
            Parameter_array_1_5(68, 1) = CUShort(frmGovernor.udDroop.Value * Parameter_array_1_5(68, 5)) '88
            Parameter_array_1_5(69, 1) = CUShort(frmGovernor.chEcoVarSpeed.CheckState) '89
            Parameter_array_1_5(70, 1) = CUShort(frmGovernor.udStepUpRate.Value * Parameter_array_1_5(70, 5)) '90
            Parameter_array_1_5(71, 1) = CUShort(frmGovernor.udStepDownRate.Value * Parameter_array_1_5(71, 5)) '91
            Parameter_array_1_5(72, 1) = CUShort(frmGovernor.udEcoSetSpeed.Value * Parameter_array_1_5(72, 5)) '92
            Parameter_array_1_5(73, 1) = CUShort(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_1_5(73, 5)) '93
            Parameter_array_1_5(74, 1) = CUShort(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_1_5(74, 5)) '94
            Parameter_array_1_5(75, 1) = CUShort(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_1_5(75, 5)) '95
            Parameter_array_1_5(76, 1) = CUShort(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_1_5(76, 5)) '96
            ' This reads the Value of a control named like a combo box and scales it by row 77's
            ' column 5, which is 1.
            Parameter_array_1_5(77, 1) = CUShort(frmGovernor.cbEcoIdle.Value * Parameter_array_1_5(77, 5)) '97
            Parameter_array_1_5(78, 1) = CUShort(frmGovernor.udEcoRecovTime.Value * Parameter_array_1_5(78, 5)) '98
            Parameter_array_1_5(79, 1) = CUShort(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_1_5(79, 5)) '99
            Dim num As Integer
            ' Eleven points of the RPM/load curve fill rows 80 to 101, alternating RPM and load.
            For num = 0 To 10
                ' X values go to the even rows 80 to 100 and Y values to the odd rows 81 to 101.
                ' Every X uses row 80's scale and every Y uses row 81's scale, both 1. When num is
                ' 10 the loop writes rows 100 and 101. Double.Parse follows the current culture,
                ' so text it cannot parse throws.
                Parameter_array_1_5(80 + 2 * num, 1) = CUShort(Double.Parse(frmGovernor.tbRpmLoadx(num).Text) * Parameter_array_1_5(80, 5)) '100 to 121
                Parameter_array_1_5(81 + 2 * num, 1) = CUShort(Double.Parse(frmGovernor.tbRpmLoady(num).Text) * Parameter_array_1_5(81, 5)) '100 to 121
            Next
            Parameter_array_1_5(102, 1) = CUShort(frmGovernor.udGenPIDKp.Value * Parameter_array_1_5(102, 5)) '122
            Parameter_array_1_5(103, 1) = CUShort(frmGovernor.udGenPIDKi.Value * Parameter_array_1_5(103, 5)) '123
            Parameter_array_1_5(104, 1) = CUShort(frmGovernor.udGenPIDKd.Value * Parameter_array_1_5(104, 5)) '124
            Parameter_array_1_5(105, 1) = CUShort(frmGovernor.udGenDither.Value * Parameter_array_1_5(105, 5)) '125
            ' Row 106 has a column 5 of 10, so a gain schedule of 2.5 is stored as 25.
            Parameter_array_1_5(106, 1) = CUShort(frmGovernor.udGenGSTrigger.Value * Parameter_array_1_5(106, 5)) '126
            Parameter_array_1_5(107, 1) = CUShort(frmGovernor.udGenLoadFact.Value * Parameter_array_1_5(107, 5)) '127
            Parameter_array_1_5(108, 1) = CUShort(frmGovernor.udGenUnloadFact.Value * Parameter_array_1_5(108, 5)) '128
            Parameter_array_1_5(109, 1) = CUShort(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_1_5(109, 5)) '130
            Parameter_array_1_5(110, 1) = CUShort(frmGovernor.udInitLowSpd.Value * Parameter_array_1_5(110, 5)) '131
            Parameter_array_1_5(111, 1) = CUShort(frmGovernor.udPidTrigSpd.Value * Parameter_array_1_5(111, 5)) '132
            Parameter_array_1_5(112, 1) = CUShort(frmGovernor.udRampUpTime.Value * Parameter_array_1_5(112, 5)) '133
            Dim i As UShort
            Dim j As Integer
            ' Copies column 1 into column 0 for rows 0 to 124, so row 125 keeps its initial
            ' values. If an earlier line throws, this copy never runs: column 1 is left partly
            ' updated while column 0 still holds the previous values.
            For i = 0 To 124 Step 1
                Parameter_array_1_5(i, 0) = Parameter_array_1_5(i, 1)
            Next
            ' Entries 0 to 5 are reset to 20 spaces, so text from an earlier call does not remain.
            For i = 0 To 5
                Aux_Inputs_Strings(i) = "                    "
            Next
            ' The length divided by 2 is 20 / 2 = 10, a Double converted back to Integer. The next
            ' line gives 10 - 10 = 0, so each name is written from the first character.
            j = Aux_Inputs_Strings(0).ToString.Length / 2
            j = 10 - j
            ' Removing as many characters as the name holds and then inserting the name leaves a
            ' 20-character string. For example, "PUMP" becomes "PUMP" followed by 16 spaces. A
            ' name longer than 20 characters makes Remove throw, and by then column 0 has already
            ' been copied.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(j, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(j, DigitalInputs.tbDIAName.Text)

            ' Inputs B, C, D and E repeat the same padding into entries 1 to 4, each under the
            ' same 20-character limit.
            j = Aux_Inputs_Strings(1).ToString.Length / 2
            j = 10 - j
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(j, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(j, DigitalInputs.tbDIBName.Text)

            j = Aux_Inputs_Strings(2).ToString.Length / 2
            j = 10 - j
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(j, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(j, DigitalInputs.tbDICName.Text)

            j = Aux_Inputs_Strings(3).ToString.Length / 2
            j = 10 - j
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(j, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(j, DigitalInputs.tbDIDName.Text)

            j = Aux_Inputs_Strings(4).ToString.Length / 2
            j = 10 - j
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(j, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(j, DigitalInputs.tbDIEName.Text)

            ' Entry 5 holds the profile ID instead of an input name, padded the same way.
            j = Aux_Inputs_Strings(5).ToString.Length / 2
            j = 10 - j
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(j, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(j, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' Every failure cause shows this same message, so the message alone does not tell
            ' which control or value failed.
            MsgBox("Error in reading some files. Please reinstall the software.", MsgBoxStyle.Exclamation, Nothing)
            ' False tells the caller that the table and name strings may be only partly written.
            Return False
        End Try
        ' True is reached only after every row, the column 0 copy and all six name strings have
        ' been written.
        Return True
    End Function

End Module
