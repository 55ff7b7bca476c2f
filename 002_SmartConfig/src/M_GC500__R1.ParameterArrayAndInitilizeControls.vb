' Holds one controller's parameter defaults and the routines that load them into the configuration
' screens. Parameter_array_0_5 has 211 rows of 12 integers. UpdateDataTablesForVals_0_5 divides
' column 0 of each row by column 5 and writes the result into column 3 of the first table in
' frmMain.DataSet_string, which it renames "Parameter_set_v0_5". Rows of that table that hold
' Aux_Inputs_Strings entries are skipped by the numeric copies. InitilizeControlsGC_500 separately
' reshapes the module, input, output, timer, alternator, engine and maintenance forms: it removes
' tab pages, hides, disables or moves controls, refills combo boxes and loads default values.
' Source0_5 and Output_Source0_5 are the choice lists passed to the source helpers.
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
    ''' <summary>
    ''' Two source choices passed to both SetDigitalInputSources and SetAnalogAsDigitalInputSources,
    ''' so digital inputs and analog inputs used as digital offer the same list.
    ''' </summary>
    Public Source0_5() As String = {"Not Used", "User Configured"}
    ''' <summary>
    ''' Single-entry list handed to SetOutputs, so the output source list built there starts from
    ''' just this one choice.
    ''' </summary>
    Public Output_Source0_5() As String = {"Disable"}
    ''' <summary>
    ''' Row index equals the number in each trailing comment, 0 to 210, and
    ''' UpdateDataTablesForVals_0_5 addresses rows purely by index. Inserting or removing a row
    ''' therefore shifts every later mapping into the data table. Only column 0 (raw value) and
    ''' column 5 (divisor) are read here. Column 5 is 1 or 10 and never 0. For example, row 104
    ''' gives 98 / 10 = 9.8. In every row, columns 0 and 1 are equal and columns 6 to 11 are zero.
    ''' </summary>
    Public Parameter_array_0_5(,) As Integer = {
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '0. ID_ACTIVE_PROFILE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '1. ID_POWER_ON_MODE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '2. ID_POWER_ON_LAMP_TEST
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '3. ID_DEEP_SLEEP_ENABLE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '4. ID_WARNING_AUTOCLEAR_LATCH
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '5. ID_CONTRAST
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '6. ID_POWER_SAVE_MODE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '7. ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '8. ID_DIG_IN_A_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '9. ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '10. ID_DIG_IN_A_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '11. ID_DIG_IN_A_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '12. ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '13. ID_DIG_IN_B_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '14. ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '15. ID_DIG_IN_B_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '16. ID_DIG_IN_B_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '17. ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '18. ID_DIG_IN_C_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '19. ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '20. ID_DIG_IN_C_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '21. ID_DIG_IN_C_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '22. ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '23. ID_DIG_IN_D_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '24. ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '25. ID_DIG_IN_D_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '26. ID_DIG_IN_D_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '27. ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '28. ID_DIG_IN_E_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '29. ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '30. ID_DIG_IN_E_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '31. ID_DIG_IN_E_DELAY
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '32. ID_AN_IN_G_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '33. ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '34. ID_DIG_IN_G_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '35. ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '36. ID_DIG_IN_G_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '37. ID_DIG_IN_G_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '38. ID_HWT_SHUTDOWN_EN
        {30, 30, 27, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '39. ID_HWT_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '40. ID_HWT_WARNING_EN
        {25, 25, 25, 298, 1, 1, 0, 0, 0, 0, 0, 0}, '41. ID_HWT_WARNING_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '42. ID_HWT_OC_EN
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '43. ID_CUST_SENS_2_R1
        {125, 125, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '44. ID_CUST_SENS_2_V1
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '45. ID_CUST_SENS_2_R2
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '46. ID_CUST_SENS_2_V2
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '47. ID_CUST_SENS_2_R3
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '48. ID_CUST_SENS_2_V3
        {93, 93, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '49. ID_CUST_SENS_2_R4
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '50. ID_CUST_SENS_2_V4
        {120, 120, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '51. ID_CUST_SENS_2_R5
        {85, 85, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '52. ID_CUST_SENS_2_V5
        {220, 220, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '53. ID_CUST_SENS_2_R6
        {65, 65, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '54. ID_CUST_SENS_2_V6
        {458, 458, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '55. ID_CUST_SENS_2_R7
        {45, 45, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '56. ID_CUST_SENS_2_V7
        {700, 700, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '57. ID_CUST_SENS_2_R8
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '58. ID_CUST_SENS_2_V8
        {850, 850, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '59. ID_CUST_SENS_2_R9
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '60. ID_CUST_SENS_2_V9
        {1000, 1000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '61. ID_CUST_SENS_2_R10
        {25, 25, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '62. ID_CUST_SENS_2_V10
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '63. ID_AN_IN_H_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '64. ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '65. ID_DIG_IN_H_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '66. ID_DIG_IN_H_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '67. ID_DIG_IN_H_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '68. ID_DIG_IN_H_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '69. ID_LFL_SHUTDOWN_EN
        {10, 10, 0, 78, 1, 1, 0, 0, 0, 0, 0, 0}, '70. ID_LFL_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '71. ID_LFL_NOTIFICATION_EN
        {15, 15, 2, 80, 1, 1, 0, 0, 0, 0, 0, 0}, '72. ID_LFL_NOTIFICATION_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '73. ID_FUEL_THEFT_ALARM_EN
        {50, 50, 1, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '74. ID_FUEL_THEFT_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '75. ID_LFL_OC_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '76. ID_FUEL_SENS_REFERENCE
        {14, 14, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '77. ID_CUST_SENS_3_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '78. ID_CUST_SENS_3_V1
        {22, 22, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '79. ID_CUST_SENS_3_R2
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '80. ID_CUST_SENS_3_V2
        {37, 37, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '81. ID_CUST_SENS_3_R3
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '82. ID_CUST_SENS_3_V3
        {74, 74, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '83. ID_CUST_SENS_3_R4
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '84. ID_CUST_SENS_3_V4
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '85. ID_CUST_SENS_3_R5
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '86. ID_CUST_SENS_3_V5
        {139, 139, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '87. ID_CUST_SENS_3_R6
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '88. ID_CUST_SENS_3_V6
        {159, 159, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '89. ID_CUST_SENS_3_R7
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '90. ID_CUST_SENS_3_V7
        {171, 171, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '91. ID_CUST_SENS_3_R8
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '92. ID_CUST_SENS_3_V8
        {174, 174, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '93. ID_CUST_SENS_3_R9
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '94. ID_CUST_SENS_3_V9
        {184, 184, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '95. ID_CUST_SENS_3_R10
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '96. ID_CUST_SENS_3_V10
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '97. ID_AN_IN_F_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '98. ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '99. ID_DIG_IN_F_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '100. ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '101. ID_DIG_IN_F_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '102. ID_DIG_IN_F_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '103. ID_LOP_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '104. ID_LOP_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '105. ID_LOP_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '106. ID_LOP_WARNING_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '107. ID_LOP_OC_EN
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '108. ID_CUST_SENS_4_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '109. ID_CUST_SENS_4_V1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '110. ID_CUST_SENS_4_R2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '111. ID_CUST_SENS_4_V2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '112. ID_CUST_SENS_4_R3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '113. ID_CUST_SENS_4_V3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '114. ID_CUST_SENS_4_R4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '115. ID_CUST_SENS_4_V4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '116. ID_CUST_SENS_4_R5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '117. ID_CUST_SENS_4_V5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '118. ID_CUST_SENS_4_R6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '119. ID_CUST_SENS_4_V6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '120. ID_CUST_SENS_4_R7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '121. ID_CUST_SENS_4_V7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '122. ID_CUST_SENS_4_R8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '123. ID_CUST_SENS_4_V8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '124. ID_CUST_SENS_4_R9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '125. ID_CUST_SENS_4_V9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '126. ID_CUST_SENS_4_R10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '127. ID_CUST_SENS_4_V10
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '128. ID_DIG_OUT_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '129. ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '130. ID_DIG_OUT_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '131. ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '132. ID_DIG_OUT_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '133. ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '134. ID_DIG_OUT_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '135. ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '136. ID_DIG_OUT_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '137. ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '138. ID_DIG_OUT_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '139. ID_DIG_OUT_F_POLARITY
        {5, 5, 1, 15, 1, 1, 0, 0, 0, 0, 0, 0}, '140. ID_TMR_OF_CRANKING
        {5, 5, 2, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '141. ID_TMR_OF_CRANK_REST
        {5, 5, 0, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '142. ID_TMR_OF_START
        {10, 10, 10, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '143. ID_TMR_OF_MON_ON
        {3, 3, 1, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '144. ID_MON_COUNT_DG
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '145. ID_TMR_OF_WARMUP
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '146. ID_TMR_OF_COOLING
        {10, 10, 10, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '147. ID_TMR_OF_FAIL_TO_STOP
        {5, 5, 0, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '148. ID_TMR_OF_STOP_HOLD
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '149. ID_TMR_OF_TRANSFER
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '150. ID_TMR_OF_POWER_SAVE
        {5, 5, 1, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '151. ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '152. ID_TMR_OF_DEEP_SLEEP
        {60, 60, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '153. ID_TMR_OF_AUDIBLE_ALARM
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '154. ID_ALT_TYPE
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '155. ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '156. ID_ALT_SYS
        {100, 100, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '157. ID_ALT_LOADING_VOLT
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '158. ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '159. ID_DG_PHASE_ROT_EN
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '160. ID_DG_PHASE_ROT_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '161. ID_AUTO_LOAD_TRANSFER
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '162. ID_UV_SHUT_EN
        {180, 180, 50, 295, 1, 1, 0, 0, 0, 0, 0, 0}, '163. ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '164. ID_UV_WARN_EN
        {180, 180, 55, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '165. ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '166. ID_OV_SHUT_EN
        {260, 260, 105, 350, 1, 1, 0, 0, 0, 0, 0, 0}, '167. ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '168. ID_OV_WARN_EN
        {260, 260, 100, 345, 1, 1, 0, 0, 0, 0, 0, 0}, '169. ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '170. ID_UF_SHUT_EN
        {450, 450, 100, 590, 1, 10, 0, 0, 0, 0, 0, 0}, '171. ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '172. ID_UF_WARN_EN
        {450, 450, 110, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '173. ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '174. ID_OF_SHUT_EN
        {550, 550, 260, 750, 1, 10, 0, 0, 0, 0, 0, 0}, '175. ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '176. ID_OF_WARN_EN
        {550, 550, 250, 740, 1, 10, 0, 0, 0, 0, 0, 0}, '177. ID_OF_WARN_THRESHOLD
        {3, 3, 1, 9, 1, 1, 0, 0, 0, 0, 0, 0}, '178. ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '179. ID_START_USE_LOP
        {40, 40, 5, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '180. ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '181. ID_MON_LLOP_BEFORE_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '182. ID_MON_LOP_BEFORE_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '183. ID_START_USE_LLOP
        {30, 30, 0, 30, 1, 10, 0, 0, 0, 0, 0, 0}, '184. ID_START_LLOP_DELAY
        {20, 20, 10, 70, 1, 1, 0, 0, 0, 0, 0, 0}, '185. ID_START_DISCONN_FREQ
        {600, 600, 150, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '186. ID_START_DISCONN_RPM
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '187. ID_START_USE_CA_VOLT
        {50, 50, 50, 300, 1, 10, 0, 0, 0, 0, 0, 0}, '188. ID_START_CA_THRESHOLD
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '189. ID_USE_MPU
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '190. ID_US_EN
        {700, 700, 0, 3600, 1, 1, 0, 0, 0, 0, 0, 0}, '191. ID_US_THRESHOLD
        {3, 3, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '192. ID_US_DELAY
        {1600, 1600, 700, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '193. ID_OS_L1_THRESHOLD
        {3, 3, 1, 20, 1, 1, 0, 0, 0, 0, 0, 0}, '194. ID_OS_L1_DELAY
        {100, 100, 100, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '195. ID_OS_L2_THRESHOLD
        {2, 2, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '196. ID_LOW_VBAT_ACTION
        {90, 90, 80, 310, 1, 10, 0, 0, 0, 0, 0, 0}, '197. ID_LOW_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '198. ID_LOW_VBAT_DELAY
        {2, 2, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '199. ID_HIGH_VBAT_ACTION
        {180, 180, 90, 320, 1, 10, 0, 0, 0, 0, 0, 0}, '200. ID_HIGH_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '201. ID_HIGH_VBAT_DELAY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '202. ID_CA_ACTION
        {100, 100, 0, 350, 1, 10, 0, 0, 0, 0, 0, 0}, '203. ID_CA_THRESHOLD
        {30, 30, 5, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '204. ID_CA_DELAY
        {1, 1, 1, 900, 1, 1, 0, 0, 0, 0, 0, 0}, '205. ID_PH_TIMER
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '206. ID_PH_TEMP_EN
        {60, 60, 10, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '207. ID_PH_TEMP_VALUE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '208. ID_FILT_MAINT_ACTION
        {100, 100, 10, 65000, 10, 1, 0, 0, 0, 0, 0, 0}, '209. ID_FILT_MAINT_THRESHOLD
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0} '210. ID_CALIB_PARAM_LAST
    }
    ''' <summary>
    ''' Copies the parameter defaults into column 3 of the first DataSet_string table and always
    ''' returns True if it finishes. A parameter p lands on row p plus the number of string rows
    ''' before it (rows 1, 9, 15, 21, 27, 33, 40, 72, 107). The table needs at least 219 rows. There
    ''' is no Try, so a short table or a missing Aux_Inputs_Strings entry throws to the caller after
    ''' some rows have already been written.
    ''' </summary>
    Public Function UpdateDataTablesForVals_0_5() As Boolean
        ' Renames the table on every call. Tables(0) requires the dataset to already contain a
        ' table.
        frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v0_5"

        ' These nine writes fill exactly the rows the numeric loops below skip, using
        ' Aux_Inputs_Strings indexes 0 to 8, so that array needs at least nine entries.
        frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = Aux_Inputs_Strings(0)
        frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Aux_Inputs_Strings(1)
        frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Aux_Inputs_Strings(2)
        frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Aux_Inputs_Strings(3)

        frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Aux_Inputs_Strings(4)

        ' Row 107 is filled out of sequence with index 5. Each write is independent, so their
        ' order does not change the result.
        frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Aux_Inputs_Strings(5)

        frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Aux_Inputs_Strings(6)
        frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Aux_Inputs_Strings(7)

        ' Row 1 takes the last string entry (index 8), which is why parameter 1 starts at row 2
        ' rather than row 1.
        frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Aux_Inputs_Strings(8)

        ' Row 0 is set to the literal 1, not taken from parameter 0, whose column 0 is 0.
        frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = 1

        ' Parameters 1 to 7 go to rows 2 to 8 (offset +1). The / operator on two Integers divides
        ' in floating point, so the CType to Double does not change the value. For example, c = 4
        ' reads parameter 5: 50 / 1 = 50.0 into row 6.
        For c As Integer = 0 To 6
            frmMain.DataSet_string.Tables(0).Rows(2 + c).Item(3) = CType(Parameter_array_0_5(1 + c, 0) / Parameter_array_0_5(1 + c, 5), Double)
        Next

        ' Offset +2 because row 9 holds a string: parameters 8 to 12 fill rows 10 to 14.
        For e As Integer = 0 To 4
            frmMain.DataSet_string.Tables(0).Rows(10 + e).Item(3) = CType(Parameter_array_0_5(8 + e, 0) / Parameter_array_0_5(8 + e, 5), Double)
        Next

        ' Offset +3 past string row 15: parameters 13 to 17 fill rows 16 to 20.
        For m As Integer = 0 To 4
            frmMain.DataSet_string.Tables(0).Rows(16 + m).Item(3) = CType(Parameter_array_0_5(13 + m, 0) / Parameter_array_0_5(13 + m, 5), Double)
        Next

        ' Offset +4 past string row 21: parameters 18 to 22 fill rows 22 to 26.
        For o As Integer = 0 To 4
            frmMain.DataSet_string.Tables(0).Rows(22 + o).Item(3) = CType(Parameter_array_0_5(18 + o, 0) / Parameter_array_0_5(18 + o, 5), Double)
        Next

        ' Offset +5 past string row 27: parameters 23 to 27 fill rows 28 to 32. Row 33 is then
        ' left for its string.
        For s As Integer = 0 To 4
            frmMain.DataSet_string.Tables(0).Rows(28 + s).Item(3) = CType(Parameter_array_0_5(23 + s, 0) / Parameter_array_0_5(23 + s, 5), Double)
        Next

        For i As Integer = 0 To 36
            ' Rows 34 to 39 take parameters 28 to 33 and rows 41 to 71 take 34 to 64, leaving row 40 for its label.
            frmMain.DataSet_string.Tables(0).Rows(34 + i + If(i >= 6, 1, 0)).Item(3) = CType(Parameter_array_0_5(28 + i, 0) / Parameter_array_0_5(28 + i, 5), Double)
        Next

        ' Offset +8, since eight string rows (1, 9, 15, 21, 27, 33, 40, 72) precede row 73:
        ' parameters 65 to 98 fill rows 73 to 106. For example, parameter 74 gives 50 / 1 = 50.0
        ' in row 82.
        For h As Integer = 0 To 33
            frmMain.DataSet_string.Tables(0).Rows(73 + h).Item(3) = CType(Parameter_array_0_5(65 + h, 0) / Parameter_array_0_5(65 + h, 5), Double)
        Next

        ' Offset +9 past string row 107: parameters 99 to 209 fill rows 108 to 218, and parameter
        ' 210 is never copied. Traced example: parameter 171 gives 450 / 10 = 45.0 in row 180, and
        ' parameter 104 gives 9.8 in row 113.
        For t As Integer = 0 To 110
            frmMain.DataSet_string.Tables(0).Rows(108 + t).Item(3) = CType(Parameter_array_0_5(99 + t, 0) / Parameter_array_0_5(99 + t, 5), Double)
        Next
        ' Reached only if every write succeeded. Failures surface as exceptions, never as False.
        Return True
    End Function

    ''' <summary>
    ''' Configures all the forms for this controller in one pass and returns True on success. Any
    ''' exception jumps to the Catch and returns False. Changes made before the failing step are
    ''' kept, and every later step is skipped, so the forms can be left half configured.
    ''' </summary>
    Function InitilizeControlsGC_500() As Boolean
        Try

            ' Empties the lbMain panel and shows lblStart before any form is reshaped.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            ' Called before the page removals below, so pages it hides are already handled when
            ' the specific removals run.
            NewTabPagesToBeHidden()

            frmMain.tsMains.Visible = False
            frmMain.tsGovernor.Visible = False

            ' Strips five module pages that this controller does not use.
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.tpModComm)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)


            'Add Common for All Modules
            frmModule.cbPowerOnMode.SelectedItem = frmModule.cbPowerOnMode.Items(0)
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            frmModule.mtEngNo.Enabled = True

            'set general location and height as required 
            frmModule.pModGen.Location = New Point(0, 85)
            ' Fixed pixel sizes paired with the location set just above. If controls are added to
            ' these panels, these values need to change with them.
            frmModule.pGeneral.Height = 220
            frmModule.pModGen.Height = 157
            frmModule.pModGenlampnDeep.Height = 120


            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            ' Deep sleep controls are both shown and enabled, since another setup path may have
            ' hidden or disabled them.
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True


            ' Default texts loaded into the profile and engine number boxes. mtEngNo was enabled
            ' above, so the engine number stays editable.
            frmModule.tbProfileId.Text = "profile 1"
            frmModule.mtEngNo.Text = "#ABC123DE456"
            frmModule.chPowerSaveMode.Checked = True


            ' Moves the auto-clear warning panel to a fixed position within its parent.
            frmModule.pAutoClrWar.Location = New Point(0, 62)


            'Digital Inputs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            ' Only digital pages A to E remain. Names for inputs F, G and H are set on
            ' InputSensorCalib further down instead.
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)


            ' Each helper fills one list for the remaining digital inputs: sources from Source0_5,
            ' then polarities, then actions from Warning5, then activation choices.
            SetDigitalInputSources(Source0_5)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()

            ' Default names for the five remaining digital inputs.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"


            DigitalInputs.tbDICName.Text = "Auxiliary Input C"


            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"


            'Analog Inputs
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            ' Removes five analog pages, leaving those that the analog-as-digital helpers below
            ' fill.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)

            ' Same four-step pattern as the digital inputs, using the same Source0_5 and Warning5
            ' lists.
            SetAnalogAsDigitalInputSources(Source0_5)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()


            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            ' Input G's name goes into the box named for engine temperature.
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"
            ' Setting a NumericUpDown Value outside its Minimum to Maximum range throws
            ' ArgumentOutOfRangeException, which would make the routine return False. The same
            ' holds for the other .Value assignments here.
            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.chOilAlarm.Checked = True

            'v5.14
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"


            ' Circuit fault warnings start switched on for the temperature input.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            InputSensorCalib.cbFuelAction.SelectedItem = "Shutdown"
            ' 10 and 50 (two lines down) equal column 0 of parameter rows 70 and 74.
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 50
            'v5.14
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            ' Units label shown next to the fuel theft threshold.
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            InputSensorCalib.cbRadAction.SelectedItem = "Shutdown"


            ' SelectedIndex 0 requires at least one item in the list, or it throws.
            InputSensorCalib.cbFlsReference.SelectedIndex = 0

            ' Shows the fuel sensor reference panel, whose choice was reset to index 0 just above.
            InputSensorCalib.pFuelSenRef.Visible = True


            ' All three analog source selectors start on their first entry.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = 0
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = 0
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = 0

            'Outputs
            SetOutputs(Output_Source0_5)


            'Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' Removes two timer pages that this controller does not use.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            ' The three general timer panels are stacked at y = 91, 120 and 153.
            frmTimers.pGenAltDetDelay.Location = New System.Drawing.Point(0, 91)

            frmTimers.pWarmUpDelay.Location = New System.Drawing.Point(0, 120)

            frmTimers.pGenRestOfBasic.Location = New System.Drawing.Point(0, 153)

            frmTimers.pMonitoring.Height = 410
            ' The monitoring panel is placed at a fixed position beside the general timer panels.
            frmTimers.pMonitoring.Location = New System.Drawing.Point(146, 65)

            ' Timer helpers run after the panels are positioned.
            SetTimerCranking()
            SetTimerGeneral()


            'Alternator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenCurrMon)
            ' Removes four alternator pages, leaving configuration panel pAltConfig for the
            ' settings below.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            ' Alternator marked as fitted. Pole count "4" equals column 0 of parameter row 155.
            frmGenerator.rbAltFitYes.Checked = True
            frmGenerator.cbPoles.SelectedItem = "4"

            ' Clear before AddRange so entries from an earlier setup are not kept. Items(0) then
            ' throws if AC_System_1_2 is empty.
            frmGenerator.cbACSys.Items.Clear()
            frmGenerator.cbACSys.Items.AddRange(AC_System_1_2)
            frmGenerator.cbACSys.SelectedItem = frmGenerator.cbACSys.Items(0)

            ' CT location choice is hidden, together with its label.
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False


            ' Phase rotation action uses the Warning5 list. Index 0 equals column 0 of parameter
            ' row 160.
            frmGenerator.cbDGPhaseRotAct.Items.Clear()
            frmGenerator.cbDGPhaseRotAct.Items.AddRange(Warning5)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = 0

            ' Resizes the alternator configuration panel to a fixed size.
            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pAltConfig.Width = 484
            'Engine
            frmEngine.pUnderOverSpeed.Location = New Point(0, 91)
            ' Fixed height paired with the under and over speed panel location set just above.
            frmEngine.pSpeedMon.Height = 303


            ' Engine speed source and tooth count controls are disabled, but remain visible.
            frmEngine.lblWpointFreq.Enabled = False
            frmEngine.cbEngineSpeed.Enabled = False

            frmEngine.udTeeth.Enabled = False
            frmEngine.trTeeth.Enabled = False


            ' The frequency box is disabled here, and its range is widened further down.
            frmEngine.udWpointFreq.Enabled = False

            ' Both speed actions are set to "Shutdown". Below, the under-speed action is hidden
            ' and the over-speed action is greyed out, so users cannot change either value.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"

            ' Battery charging option starts unchecked.
            frmEngine.cbBattCharg.Checked = False


            ' The numeric box and track bar get the same 0 to 500 range. Lowering a NumericUpDown
            ' or TrackBar Maximum below its current Value pulls that Value down to the new
            ' Maximum.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500

            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500


            ' Low battery actions come from Warning5 and start at index 0.
            frmEngine.cbLowBatAction.Items.Clear()
            frmEngine.cbLowBatAction.Items.AddRange(Warning5)
            frmEngine.cbLowBatAction.SelectedIndex = 0


            ' High battery actions use the same Warning5 list and also start at index 0.
            frmEngine.cbHighBatAction.Items.Clear()
            frmEngine.cbHighBatAction.Items.AddRange(Warning5)
            frmEngine.cbHighBatAction.SelectedIndex = 0


            ' This action list uses Warning1 rather than the Warning5 list used for the battery
            ' actions.
            frmEngine.cbCAAction.Items.Clear()
            frmEngine.cbCAAction.Items.AddRange(Warning1)
            frmEngine.cbCAAction.SelectedIndex = 0


            ' Over-speed panel placed at a fixed offset inside its parent.
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)

            ' SelectedIndex 1 needs at least two entries in Engine_Speed_Sense1_2. Code can still
            ' set the selection even though the box was disabled above.
            frmEngine.cbEngineSpeed.Items.Clear()
            frmEngine.cbEngineSpeed.Items.AddRange(Engine_Speed_Sense1_2)
            frmEngine.cbEngineSpeed.SelectedIndex = 1

            ' Under-speed shutdown option is shown.
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True

            ' The under-speed action is hidden. The over-speed action stays visible but greyed
            ' out.
            frmEngine.lblUnderSpdAction.Visible = False
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False

            ' This enables the under-speed action, but it stays hidden because Visible was set to
            ' False above.
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Enabled = True


            ' Fixed height for the preheat panel.
            frmEngine.pPreheat.Height = 162
            'Maintenance
            SetMaintenance()
            ' Adjusted after SetMaintenance so this height is the one that stays.
            frmMaintenance.pMaintenance12.Height = 150
            ' Returned only after every step above has run.
            Return True
        Catch ex As Exception
            ' The exception is swallowed and its details dropped. The caller sees only False.
            Return False

        End Try
    End Function
End Module
