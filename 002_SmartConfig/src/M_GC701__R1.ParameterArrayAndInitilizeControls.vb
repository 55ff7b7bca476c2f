' Holds the GC701 R1 parameter table and two dropdown source lists, and reshapes the shared
' configuration forms for this model. InitilizeControls_GC701_R1 removes tab pages the model does
' not use, shows, hides, enables, moves and relabels controls, and passes model-specific
' definition lists to the shared setup routines in M_Initilization_Controls. It then runs the
' generic 1X setup routines and ends with GC701_TestMode_to_AutoExit, which takes its bounds from
' row 209 of the parameter table. All state is shared through these module-level arrays and the
' forms' default instances, so the order of calls decides which value each control ends up with.
' The routine returns True when every step completes and False as soon as any step throws.
Partial Module M_GC701__R1
    ''' <summary>
    ''' Parameter table of 331 rows (indexes 0 to 330) by 12 columns; the trailing comment on each
    ''' row gives its index and parameter name, and code addresses rows by that index. Inserting or
    ''' deleting a row moves every later row, so a fixed index such as 209 in
    ''' GC701_TestMode_to_AutoExit would then read a different parameter. Columns 0 and 1 hold the
    ''' same value in every row. GC701_TestMode_to_AutoExit reads column 2 as a minimum and column 3
    ''' as a maximum; row 209 gives 1 and 720, and its column 0 value of 60 lies inside that range.
    ''' Columns 4 and 5 vary by row (0, 1 or 10, and 1, 10 or 1000) but are not read in this file.
    ''' Columns 6 to 11 are zero in every row. Rows whose columns 2 and 3 are both 0, such as the
    ''' CUST_SENS point pairs and the scheduler start times, carry no range here.
    ''' </summary>
    Public Parameter_array_GC701_R1(,) As Integer = {
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '0. ID_POWER_ON_MODE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '1. ID_POWER_ON_LAMP_TEST
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '2. ID_DEEP_SLEEP_ENABLE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '3. ID_LOAD_HISTOGRAM_ENABLE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '4. ID_WARNING_AUTOCLEAR_LATCH
        {0, 0, 0, 5, 1, 1, 0, 0, 0, 0, 0, 0}, '5. ID_LANGUAGE
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '6. ID_CONTRAST
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '7. ID_POWER_SAVE_MODE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '8. ID_COMM_MODE
        {2, 2, 1, 247, 1, 1, 0, 0, 0, 0, 0, 0}, '9. ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 0, 0, 0, 0, 0}, '10. ID_MODBUS_BAUDRATE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '11. ID_MODBUS_PARITYBIT
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '12. ID_SCHEDULER_EN_1
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '13. ID_SCHEDULER_OCCR_1
        {1, 1, 1, 31, 1, 1, 0, 0, 0, 0, 0, 0}, '14. ID_SCHEDULER_START_DAY_1
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '15. ID_SCHEDULER_START_TIME_1
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '16. ID_SCHEDULER_DG_ON_TIME_1
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '17. ID_SCHEDULER_LOAD_EN_1
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '18. ID_SCHEDULER_EN_2
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '19. ID_SCHEDULER_OCCR_2
        {1, 1, 1, 31, 1, 1, 0, 0, 0, 0, 0, 0}, '20. ID_SCHEDULER_START_DAY_2
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '21. ID_SCHEDULER_START_TIME_2
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '22. ID_SCHEDULER_DG_ON_TIME_2
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '23. ID_SCHEDULER_LOAD_EN_2
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '24. ID_CYCLIC_TIMER_EN
        {1, 1, 0, 9999, 1, 1, 0, 0, 0, 0, 0, 0}, '25. ID_CYCLIC_DG_OFF_TIME
        {1, 1, 0, 9999, 1, 1, 0, 0, 0, 0, 0, 0}, '26. ID_CYCLIC_DG_ON_TIME
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '27. ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '28. ID_DIG_IN_A_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '29. ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '30. ID_DIG_IN_A_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '31. ID_DIG_IN_A_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '32. ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '33. ID_DIG_IN_B_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '34. ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '35. ID_DIG_IN_B_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '36. ID_DIG_IN_B_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '37. ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '38. ID_DIG_IN_C_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '39. ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '40. ID_DIG_IN_C_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '41. ID_DIG_IN_C_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '42. ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '43. ID_DIG_IN_D_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '44. ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '45. ID_DIG_IN_D_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '46. ID_DIG_IN_D_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '47. ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '48. ID_DIG_IN_E_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '49. ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '50. ID_DIG_IN_E_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '51. ID_DIG_IN_E_DELAY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '52. ID_AN_IN_G_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '53. ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '54. ID_DIG_IN_G_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '55. ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '56. ID_DIG_IN_G_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '57. ID_DIG_IN_G_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '58. ID_HWT_SHUTDOWN_EN
        {30, 30, 27, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '59. ID_HWT_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '60. ID_HWT_WARNING_EN
        {25, 25, 25, 298, 1, 1, 0, 0, 0, 0, 0, 0}, '61. ID_HWT_WARNING_THRESHOLD
        {1, 1, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '62. ID_HWT_OC_EN
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '63. ID_CUST_SENS_2_R1
        {125, 125, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '64. ID_CUST_SENS_2_V1
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '65. ID_CUST_SENS_2_R2
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '66. ID_CUST_SENS_2_V2
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '67. ID_CUST_SENS_2_R3
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '68. ID_CUST_SENS_2_V3
        {93, 93, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '69. ID_CUST_SENS_2_R4
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '70. ID_CUST_SENS_2_V4
        {120, 120, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '71. ID_CUST_SENS_2_R5
        {85, 85, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '72. ID_CUST_SENS_2_V5
        {220, 220, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '73. ID_CUST_SENS_2_R6
        {65, 65, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '74. ID_CUST_SENS_2_V6
        {458, 458, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '75. ID_CUST_SENS_2_R7
        {45, 45, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '76. ID_CUST_SENS_2_V7
        {700, 700, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '77. ID_CUST_SENS_2_R8
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '78. ID_CUST_SENS_2_V8
        {850, 850, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '79. ID_CUST_SENS_2_R9
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '80. ID_CUST_SENS_2_V9
        {1000, 1000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '81. ID_CUST_SENS_2_R10
        {25, 25, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '82. ID_CUST_SENS_2_V10
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '83. ID_AN_IN_H_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '84. ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '85. ID_DIG_IN_H_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '86. ID_DIG_IN_H_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '87. ID_DIG_IN_H_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '88. ID_DIG_IN_H_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '89. ID_LFL_SHUTDOWN_EN
        {10, 10, 0, 78, 1, 1, 0, 0, 0, 0, 0, 0}, '90. ID_LFL_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '91. ID_LFL_NOTIFICATION_EN
        {15, 15, 2, 80, 1, 1, 0, 0, 0, 0, 0, 0}, '92. ID_LFL_NOTIFICATION_THRESHOLD
        {50, 50, 2, 1000, 10, 1, 0, 0, 0, 0, 0, 0}, '93. ID_LFL_FUEL_TANK_CAPACITY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '94. ID_FUEL_THEFT_ALARM_EN
        {50, 50, 1, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '95. ID_FUEL_THEFT_THRESHOLD
        {1, 1, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '96. ID_LFL_OC_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '97. ID_FUEL_SENS_REFERENCE
        {14, 14, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '98. ID_CUST_SENS_3_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '99. ID_CUST_SENS_3_V1
        {22, 22, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '100. ID_CUST_SENS_3_R2
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '101. ID_CUST_SENS_3_V2
        {37, 37, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '102. ID_CUST_SENS_3_R3
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '103. ID_CUST_SENS_3_V3
        {74, 74, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '104. ID_CUST_SENS_3_R4
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '105. ID_CUST_SENS_3_V4
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '106. ID_CUST_SENS_3_R5
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '107. ID_CUST_SENS_3_V5
        {139, 139, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '108. ID_CUST_SENS_3_R6
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '109. ID_CUST_SENS_3_V6
        {159, 159, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '110. ID_CUST_SENS_3_R7
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '111. ID_CUST_SENS_3_V7
        {171, 171, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '112. ID_CUST_SENS_3_R8
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '113. ID_CUST_SENS_3_V8
        {174, 174, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '114. ID_CUST_SENS_3_R9
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '115. ID_CUST_SENS_3_V9
        {184, 184, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '116. ID_CUST_SENS_3_R10
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '117. ID_CUST_SENS_3_V10
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '118. ID_AN_IN_F_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '119. ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '120. ID_DIG_IN_F_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '121. ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '122. ID_DIG_IN_F_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '123. ID_DIG_IN_F_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '124. ID_LOP_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '125. ID_LOP_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '126. ID_LOP_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '127. ID_LOP_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '128. ID_LOP_OC_EN
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '129. ID_CUST_SENS_4_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '130. ID_CUST_SENS_4_V1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '131. ID_CUST_SENS_4_R2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '132. ID_CUST_SENS_4_V2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '133. ID_CUST_SENS_4_R3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '134. ID_CUST_SENS_4_V3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '135. ID_CUST_SENS_4_R4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '136. ID_CUST_SENS_4_V4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '137. ID_CUST_SENS_4_R5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '138. ID_CUST_SENS_4_V5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '139. ID_CUST_SENS_4_R6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '140. ID_CUST_SENS_4_V6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '141. ID_CUST_SENS_4_R7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '142. ID_CUST_SENS_4_V7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '143. ID_CUST_SENS_4_R8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '144. ID_CUST_SENS_4_V8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '145. ID_CUST_SENS_4_R9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '146. ID_CUST_SENS_4_V9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '147. ID_CUST_SENS_4_R10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '148. ID_CUST_SENS_4_V10
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '149. ID_AN_IN_I_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '150. ID_DIG_IN_I_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '151. ID_DIG_IN_I_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '152. ID_DIG_IN_I_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '153. ID_DIG_IN_I_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '154. ID_DIG_IN_I_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '155. ID_SENS4_SHUTDOWN_EN
        {10, 10, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '156. ID_SENS4_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '157. ID_SENS4_WARNING_EN
        {20, 20, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '158. ID_SENS4_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '159. ID_SENS4_OC_EN
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '160. ID_CUST_SENS_1_I1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '161. ID_CUST_SENS_1_O1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '162. ID_CUST_SENS_1_I2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '163. ID_CUST_SENS_1_O2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '164. ID_CUST_SENS_1_I3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '165. ID_CUST_SENS_1_O3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '166. ID_CUST_SENS_1_I4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '167. ID_CUST_SENS_1_O4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '168. ID_CUST_SENS_1_I5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '169. ID_CUST_SENS_1_O5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '170. ID_CUST_SENS_1_I6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '171. ID_CUST_SENS_1_O6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '172. ID_CUST_SENS_1_I7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '173. ID_CUST_SENS_1_O7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '174. ID_CUST_SENS_1_I8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '175. ID_CUST_SENS_1_O8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '176. ID_CUST_SENS_1_I9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '177. ID_CUST_SENS_1_O9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '178. ID_CUST_SENS_1_I10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '179. ID_CUST_SENS_1_O10
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '180. ID_DIG_OUT_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '181. ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '182. ID_DIG_OUT_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '183. ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '184. ID_DIG_OUT_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '185. ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '186. ID_DIG_OUT_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '187. ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '188. ID_DIG_OUT_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '189. ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '190. ID_DIG_OUT_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '191. ID_DIG_OUT_F_POLARITY
        {5, 5, 1, 15, 1, 1, 0, 0, 0, 0, 0, 0}, '192. ID_TMR_OF_CRANKING
        {5, 5, 2, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '193. ID_TMR_OF_CRANK_REST
        {5, 5, 0, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '194. ID_TMR_MANUAL_MODE_START
        {5, 5, 0, 43200, 1, 1, 0, 0, 0, 0, 0, 0}, '195. ID_TMR_AUTO_MODE_START
        {10, 10, 10, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '196. ID_TMR_OF_MON_ON
        {2, 2, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '197. ID_MON_COUNT_MAINS
        {3, 3, 1, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '198. ID_MON_COUNT_DG
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '199. ID_TMR_OF_WARMUP
        {5, 5, 0, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '200. ID_TMR_OF_RETURN
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '201. ID_TMR_OF_COOLING
        {10, 10, 10, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '202. ID_TMR_OF_FAIL_TO_STOP
        {5, 5, 0, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '203. ID_TMR_OF_STOP_HOLD
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '204. ID_TMR_OF_TRANSFER
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '205. ID_TMR_OF_POWER_SAVE
        {5, 5, 1, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '206. ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '207. ID_TMR_OF_DEEP_SLEEP
        {60, 60, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '208. ID_TMR_OF_AUDIBLE_ALARM
        {60, 60, 1, 720, 1, 1, 0, 0, 0, 0, 0, 0}, '209. ID_TMR_OF_AUTO_EXIT
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '210. ID_ALT_TYPE
        {1, 1, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '211. ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '212. ID_ALT_SYS
        {100, 100, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '213. ID_ALT_LOADING_VOLT
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '214. ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '215. ID_DG_PHASE_ROT_EN
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '216. ID_DG_PHASE_ROT_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '217. ID_AUTO_LOAD_TRANSFER
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '218. ID_UV_SHUT_EN
        {180, 180, 50, 295, 1, 1, 0, 0, 0, 0, 0, 0}, '219. ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '220. ID_UV_WARN_EN
        {180, 180, 55, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '221. ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '222. ID_OV_SHUT_EN
        {260, 260, 105, 350, 1, 1, 0, 0, 0, 0, 0, 0}, '223. ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '224. ID_OV_WARN_EN
        {260, 260, 100, 345, 1, 1, 0, 0, 0, 0, 0, 0}, '225. ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '226. ID_UF_SHUT_EN
        {450, 450, 100, 590, 1, 10, 0, 0, 0, 0, 0, 0}, '227. ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '228. ID_UF_WARN_EN
        {450, 450, 110, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '229. ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '230. ID_OF_SHUT_EN
        {550, 550, 260, 750, 1, 10, 0, 0, 0, 0, 0, 0}, '231. ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '232. ID_OF_WARN_EN
        {550, 550, 250, 740, 1, 10, 0, 0, 0, 0, 0, 0}, '233. ID_OF_WARN_THRESHOLD
        {200, 200, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '234. ID_CM_CR_PRIM
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '235. ID_CM_OC_ACTION
        {120, 120, 5, 10000, 1, 1, 0, 0, 0, 0, 0, 0}, '236. ID_CM_OC_THRESHOLD
        {10, 10, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '237. ID_CM_OC_DELAY
        {900, 900, 900, 1100, 1, 1000, 0, 0, 0, 0, 0, 0}, '238. ID_CM_CT_CORRECTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '239. ID_CT_LOCATION
        {40, 40, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '240. ID_LM_RATING
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '241. ID_LM_ACTION
        {110, 110, 50, 150, 1, 1, 0, 0, 0, 0, 0, 0}, '242. ID_LM_THRESHOLD
        {30, 30, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '243. ID_LM_DELAY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '244. ID_LM_UNBALANCE_ACTION
        {10, 10, 5, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '245. ID_LM_UNBALANCE_TH
        {10, 10, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '246. ID_LM_UNBALANCE_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '247. ID_LM_EXT_OVLD_TRIP_EN
        {50, 50, 50, 150, 1, 1, 0, 0, 0, 0, 0, 0}, '248. ID_LM_EXT_OVLD_TRIP_THRESH
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '249. ID_MAINS_MON_ON
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '250. ID_MAINS_SYSTEM
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '251. ID_MAINS_PHASE_ROT_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '252. ID_MAINS_PHASE_ROT_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '253. ID_MAINS_PARTIAL_HEALTHY_EN
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '254. ID_MAINS_UV_EN
        {150, 150, 50, 298, 1, 1, 0, 0, 0, 0, 0, 0}, '255. ID_MAINS_UV_TRIP_THRESH
        {180, 180, 52, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '256. ID_MAINS_UV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '257. ID_MAINS_OV_EN
        {250, 250, 102, 350, 1, 1, 0, 0, 0, 0, 0, 0}, '258. ID_MAINS_OV_TRIP_THRESH
        {280, 280, 100, 348, 1, 1, 0, 0, 0, 0, 0, 0}, '259. ID_MAINS_OV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '260. ID_MAINS_UF_EN
        {200, 200, 100, 590, 1, 10, 0, 0, 0, 0, 0, 0}, '261. ID_MAINS_UF_TRIP_THRESH
        {300, 300, 110, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '262. ID_MAINS_UF_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '263. ID_MAINS_OF_EN
        {600, 600, 260, 750, 1, 10, 0, 0, 0, 0, 0, 0}, '264. ID_MAINS_OF_TRIP_THRESH
        {650, 650, 250, 740, 1, 10, 0, 0, 0, 0, 0, 0}, '265. ID_MAINS_OF_RETURN_THRESH
        {3, 3, 1, 9, 1, 1, 0, 0, 0, 0, 0, 0}, '266. ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '267. ID_START_USE_LOP
        {40, 40, 5, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '268. ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '269. ID_MON_LLOP_BEFORE_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '270. ID_MON_LOP_BEFORE_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '271. ID_START_USE_LLOP
        {30, 30, 0, 30, 1, 10, 0, 0, 0, 0, 0, 0}, '272. ID_START_LLOP_DELAY
        {20, 20, 10, 70, 1, 1, 0, 0, 0, 0, 0, 0}, '273. ID_START_DISCONN_FREQ
        {600, 600, 150, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '274. ID_START_DISCONN_RPM
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '275. ID_START_USE_CA_VOLT
        {50, 50, 50, 300, 1, 10, 0, 0, 0, 0, 0, 0}, '276. ID_START_CA_THRESHOLD
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '277. ID_USE_MPU
        {110, 110, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '278. ID_MPU_TEETH
        {110, 110, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '279. ID_WPOINT_FACTOR
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '280. ID_US_EN
        {700, 700, 0, 3600, 1, 1, 0, 0, 0, 0, 0, 0}, '281. ID_US_THRESHOLD
        {3, 3, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '282. ID_US_DELAY
        {1600, 1600, 700, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '283. ID_OS_L1_THRESHOLD
        {3, 3, 1, 20, 1, 1, 0, 0, 0, 0, 0, 0}, '284. ID_OS_L1_DELAY
        {100, 100, 100, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '285. ID_OS_L2_THRESHOLD
        {2, 2, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '286. ID_LOW_VBAT_ACTION
        {90, 90, 80, 310, 1, 10, 0, 0, 0, 0, 0, 0}, '287. ID_LOW_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '288. ID_LOW_VBAT_DELAY
        {2, 2, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '289. ID_HIGH_VBAT_ACTION
        {180, 180, 90, 320, 1, 10, 0, 0, 0, 0, 0, 0}, '290. ID_HIGH_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '291. ID_HIGH_VBAT_DELAY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '292. ID_CA_ACTION
        {100, 100, 0, 350, 1, 10, 0, 0, 0, 0, 0, 0}, '293. ID_CA_THRESHOLD
        {30, 30, 5, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '294. ID_CA_DELAY
        {1, 1, 1, 900, 1, 1, 0, 0, 0, 0, 0, 0}, '295. ID_PH_TIMER
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '296. ID_PH_TEMP_EN
        {60, 60, 10, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '297. ID_PH_TEMP_VALUE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '298. ID_FILT_MAINT_ACTION
        {100, 100, 10, 65000, 10, 1, 0, 0, 0, 0, 0, 0}, '299. ID_FILT_MAINT_THRESHOLD
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '300. ID_FILT_MAINT_THRESHOLD_DAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '301. ID_FILT_MAINT_THRESHOLD_MONTH
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '302. ID_FILT_MAINT_THRESHOLD_YEAR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '303. ID_EGOV_ACT_APPLICATION
        {4, 4, 1, 10, 1, 1, 0, 0, 0, 0, 0, 0}, '304. ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '305. ID_EGOV_DIR
        {50, 50, 50, 5000, 10, 1, 0, 0, 0, 0, 0, 0}, '306. ID_EGOV_CRANK_BOOST
        {0, 0, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '307. ID_EGOV_INIT_LOW_SPEED_DELAY
        {500, 500, 500, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '308. ID_EGOV_INIT_LOW_SPEED
        {1600, 1600, 20, 2800, 1, 1, 0, 0, 0, 0, 0, 0}, '309. ID_EGOV_RPM_PID_ON
        {180, 180, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '310. ID_EGOV_RAMP_UP_TIME
        {60, 60, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '311. ID_EGOV_PID_ON_TIME
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '312. ID_EGOV_SET_POINT_SELECTION
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '313. ID_EGOV_PERCENT_DROOP
        {1500, 1500, 500, 4000, 10, 1, 0, 0, 0, 0, 0, 0}, '314. ID_EGOV_GEN_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '315. ID_EGOV_GEN_KP
        {100, 100, 0, 2000, 1, 1, 0, 0, 0, 0, 0, 0}, '316. ID_EGOV_GEN_KI
        {50, 50, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '317. ID_EGOV_GEN_KD
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '318. ID_EGOV_GEN_DITHER
        {10, 10, 0, 1000, 1, 10, 0, 0, 0, 0, 0, 0}, '319. ID_EGOV_GEN_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '320. ID_EGOV_GEN_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '321. ID_EGOV_GEN_UNLOADING_FAC
        {1500, 1500, 500, 4000, 10, 1, 0, 0, 0, 0, 0, 0}, '322. ID_EGOV_ENG_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '323. ID_EGOV_ENG_KP
        {100, 100, 0, 2000, 1, 1, 0, 0, 0, 0, 0, 0}, '324. ID_EGOV_ENG_KI
        {50, 50, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '325. ID_EGOV_ENG_KD
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '326. ID_EGOV_ENG_DITHER
        {10, 10, 0, 1000, 1, 10, 0, 0, 0, 0, 0, 0}, '327. ID_EGOV_ENG_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '328. ID_EGOV_ENG_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '329. ID_EGOV_ENG_UNLOADING_FAC
        {100, 100, 0, 500, 1, 1, 0, 0, 0, 0, 0, 0} '330. ID_EGOV_RUNNING_STEPS
    }
    ''' <summary>
    ''' Two entries, so index 0 is "Not Used" and index 1 is "User Configured". This matches the 0
    ''' to 1 range in columns 2 and 3 of each DIG_IN_*_SOURCE row, for example row 27. The same
    ''' array fills both the plain digital inputs and the analog inputs used as digital ones.
    ''' </summary>
    Friend DigitalInputSources_GC701_R1() As String = {"Not Used", "User Configured"}
    ''' <summary>
    ''' A single entry, so index 0 is the only choice. This agrees with the DIG_OUT_*_SOURCE rows
    ''' (180, 182, 184, 186, 188, 190), whose columns 2 and 3 are both 0.
    ''' </summary>
    Public DigitalOutputSources_GC701_R1() As String = {"Disable"}

    ''' <summary>
    ''' Adapts every configuration form to this model in a fixed order: module settings, digital
    ''' inputs, analog inputs, outputs, timers, generator, mains, engine, maintenance, governor,
    ''' then the generic 1X routines and the auto-exit timer. No return type is declared, so the
    ''' result is typed as Object, and callers receive True or False.
    ''' </summary>
    Public Function InitilizeControls_GC701_R1()
        ' Once any statement below throws, the remaining steps are skipped. Changes already made
        ' to the forms stay in place, so the forms can be left partly configured when the function
        ' returns False.
        Try
            ' Clears every child control from lbMain before lblStart is shown. Any content placed
            ' there before this call is removed.
            frmMain.lbMain.Controls.Clear()
            ' Shows lblStart after lbMain has been emptied.
            frmMain.lblStart.Show()

            frmMain.tsUpdateFacProfiles.Visible = True '[10Jan12][Marine Definition]
            frmMain.tsGenerator.Enabled = False    '[22Jun11] To disable the Generator tool strip
            frmMain.tsGovernor.Enabled = False     '[22Jun11] To disable the Governor tool strip
            ' Takes the BTS page and the auto exercise page off the module tab control, so neither
            ' page can be reached on this model.
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2) 'WOBUS
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' Places the general module panel at (0, 83). The fuel saver label and combo box above
            ' it are hidden on the two preceding lines.
            frmModule.pModGen.Location = New Point(0, 83)
            ' Deep sleep is both shown and enabled. Its parameter, row 2, is an on/off value with
            ' a range of 0 to 1.
            frmModule.lbDeepSleepEn.Visible = True 'ECO sprint4
            frmModule.chDeepSleepEn.Visible = True 'ECO sprint4
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            ' Power-on mode is shown. Row 0 allows values 0 to 2 for it.
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            ' The shared setup routines fill the module pages, and each one is given the
            ' definition list for this model where the model's choices differ. Here that is the
            ' power-on modes and, two lines below, the communication modes.
            M_Initilization_Controls.SetModuleGeneral(myDefinitions.Power_On_Modes_1_2)
            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(myDefinitions.Communication_Mode)
            M_Initilization_Controls.SetModuleSheduler()
            M_Initilization_Controls.SetModuleBTS() 'wobus
            ' Configures the cyclic timer controls. Rows 25 and 26 give both cyclic times a range
            ' of 0 to 9999.
            M_Initilization_Controls.SetModuleCyclic()

            'Input DropDowns Initializing Code 
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF) '[Digital input Definiitions]
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG) '[Digital input Definiitions]
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH) '[Digital input Definiitions]
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI) '[Digital input Definiitions]
            ' The same two-entry list is passed both to the plain digital inputs and to the analog
            ' inputs used as digital ones, so both kinds of input offer the same source choices.
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_GC701_R1)
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_GC701_R1)
            'to fill DigitalInputPolarities dropdown
            M_Initilization_Controls.SetDigitalInputPolarities()
            ' The action dropdowns are filled from Warning5. Each DIG_IN_*_ACTION row allows
            ' indexes 0 to 4, and row 29 starts at 4.
            M_Initilization_Controls.SetDigitalInputAction(myDefinitions.Warning5)
            ' Fills the activation dropdowns. The ACTIVATION rows allow indexes 0 to 3 and default
            ' to 2.
            M_Initilization_Controls.SetDigitalInputActivation()

            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            '[Added to avoid hardcoded values ] [26-10-11]
            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            ' Analog inputs used as digital inputs get the same Warning5 action list as the plain
            ' digital inputs, which keeps their action ranges alike (0 to 4 in rows 55, 86, 121
            ' and 152).
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(myDefinitions.Warning5)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()

            'Input Sensor-Calib  Code
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon) '[22Jun11] 
            ' Removes the sensor pages this model lacks. The pages that remain host the engine
            ' temperature, lube oil pressure, fuel level and analog input 4 settings configured
            ' below.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor) '[22Jun11] 
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor) '[22Jun11] 
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens) '[22Jun11] 
            ' Input G is named through the engine temperature text box, and F and H through their
            ' own boxes. Each name is tied to the analog page on which that input's sensor is
            ' chosen.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            ' The tab caption and the panel heading are both set to "Analog Input 4", so the two
            ' labels match.
            InputSensorCalib.tpS4Sensor.Text = "Analog Input 4"                '[Added to avoid hardcoded values ] [26-10-11]
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"    '[10Jan12][Marine Definition]
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"
            '[Added to avoid hardcoded values ] [26-10-11]
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, myDefinitions.Sensor_Selection5)
            ' Both engine temperature alarm checkboxes start unchecked when the forms are
            ' initialised.
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, myDefinitions.Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            ' Circuit fault handling uses a dropdown filled from Warning5 rather than a checkbox.
            ' This fits row 62, which allows values 0 to 4 instead of on/off.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"     '[Added to avoid hardcoded values ] [26-10-11]
            ' Lube oil pressure follows the same pattern as engine temperature: the sensor list,
            ' cleared shutdown and warning checkboxes, and a Warning5 dropdown for circuit faults
            ' with the checkbox hidden. Row 128 allows values 0 to 4 for that fault action.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, myDefinitions.Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, myDefinitions.Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            ' Fuel level follows the same pattern. Row 96 allows values 0 to 4 for its circuit
            ' fault action.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, myDefinitions.Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, myDefinitions.Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False

            ' The fuel sensor reference dropdown is filled and its panel is shown two lines below.
            ' Row 97 allows values 0 to 1 for the reference.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, myDefinitions.Sensor_Reference)  '[Added to avoid hardcoded values ] [26-10-11]
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            ' The unit shown beside the fuel theft threshold. Row 95 allows 1 to 100 for that
            ' threshold and starts at 50.
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            ' Tank capacity is shown and fuel consumption is hidden, so only capacity can be
            ' edited. Row 93 gives capacity a range of 2 to 1000, with 10 in column 4.
            InputSensorCalib.udFuelCap.Visible = True                         'Sprint4_ECO
            InputSensorCalib.subpFuelTankCap.Visible = True                   'Sprint4_ECO
            InputSensorCalib.subpFuelConsumption.Visible = False              'Sprint4_ECO

            ' Analog input 4 gets its sensor list, and then the routine for the rest of its
            ' properties runs. Row 149 allows sensor indexes 0 to 4.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, myDefinitions.Sensor_Selection32)     'WOBUS
            M_Initilization_Controls.SetAnalogSensor4Properties()       'WOBUS
            InputSensorCalib.chS4ShutdownEnable.Checked = False                'WOBUS
            InputSensorCalib.chS4WarningEnable.Checked = False                 'WOBUS
            ' The threshold type dropdown is filled first and then disabled and hidden together
            ' with its label, Label143. The user cannot change it on this model, but it still
            ' holds the list.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, myDefinitions.Threshold_Type)             'WOBUS
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, myDefinitions.Warning5)              'WOBUS
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"            'WOBUS
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"                         'WOBUS
            InputSensorCalib.cbS4ThresholdType.Enabled = False             'WOBUS
            InputSensorCalib.Label143.Enabled = False                      'WOBUS
            InputSensorCalib.cbS4ThresholdType.Visible = False             'WOBUS    
            InputSensorCalib.Label143.Visible = False                      'WOBUS   

            'Output Code
            M_Initilization_Controls.SetOutputs(DigitalOutputSources_GC701_R1)
            ' Outputs are set up with the single "Disable" source list, so each output source
            ' dropdown offers only index 0.
            M_Initilization_Controls.SetOutputPFCApplicationSettings()
            ' Removes the two timer pages this model does not use.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            'Timers Code
            frmTimers.udTransTime.Enabled = False
            ' Transfer timing controls are disabled, so users cannot edit those values from the
            ' timers form on this model.
            frmTimers.trTransTime.Enabled = False
            frmTimers.lbTransTime.Enabled = False
            frmTimers.udGenTrans.Enabled = False
            frmTimers.trGenTrans.Enabled = False
            frmTimers.lbGenTrans.Enabled = False  '[01Feb12][FSA]
            ' The deep sleep timer stays editable. Row 207 allows 5 to 1800 and starts at 60.
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            ' Fixed panel sizes and positions for this model's timers layout. The double-crank
            ' panel is placed at (0, 123) and shown.
            frmTimers.pMonitoring.Height = 502
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True

            frmTimers.pCranking.Height = 195  '16 Apr 08
            ' Caps the mains transfer spinner and slider at 300. Both controls are set so the
            ' spinner and slider cannot disagree on the limit.
            frmTimers.udMainsTrans.Maximum = 300  '[10Jan12][Marine Definition]
            frmTimers.trMainsTrans.Maximum = 300  '[10Jan12][Marine Definition]
            ' A maximum of 30 matches column 3 of row 194, ID_TMR_MANUAL_MODE_START.
            frmTimers.udManStartDelay.Maximum = 30  '[10Jan12][Marine Definition]
            frmTimers.trManStartDelay.Maximum = 30  '[10Jan12][Marine Definition]  
            ' A maximum of 43200 matches column 3 of row 195, ID_TMR_AUTO_MODE_START.
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200

            ' The shared timer routines run after the maxima above are set. If they set the same
            ' properties, their values are the ones that remain.
            M_Initilization_Controls.SetTimerCranking()
            M_Initilization_Controls.SetTimerGeneral()
            M_Initilization_Controls.SetTimerEGGeneral1()

            'Generator Module 
            frmGenerator.pCurrMon.Height = 315      '18 Apr 08
            ' Sets the load monitoring panel height. It is set again to 374 further down, and that
            ' later value is the one that stays.
            frmGenerator.pLoadMon.Height = 201      '18 Apr 08
            frmGenerator.pEngCTcorrectn.Visible = False

            '[HFC-PD_2]
            frmGenerator.cbLoadUnbalAction.Enabled = True
            ' Load unbalance, overcurrent and overload controls are all enabled. A few of them are
            ' enabled twice in this block, with no change in the result.
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.udOCDelay.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True
            ' The FL rate spinner and slider are disabled on this model.
            frmGenerator.udFLRate.Enabled = False    'Alignment
            frmGenerator.trFLRate.Enabled = False    'Alignment

            frmGenerator.pAltConfig.Height = 297    'Alignment(SE) [Idlemode Timers Gov]
            frmGenerator.pAltConfig.Height = 335    'Alignment(SE) [Idlemode Timers Gov]

            ' Places the current monitoring panel at (1, 82) and the CT location panel at (0,
            ' 215).
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215) 'DeFecto
            frmGenerator.pCM.Height = 139
            ' These settings replace the hidden CT correction panel and the current and load panel
            ' heights set at the top of this section. These values are the ones the form keeps.
            ' Row 238, ID_CM_CT_CORRECTION, allows 900 to 1100.
            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 374
            ' Makes the whole load unbalance group visible, labels and units included, to go with
            ' the enabled controls above. Rows 244 to 246 hold its action, threshold and delay.
            frmGenerator.lbLoadUnbalAction.Visible = True
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True
            frmGenerator.cbLoadUnbalAction.Visible = True
            frmGenerator.udLoadUnbalTh.Visible = True
            frmGenerator.trLoadUnbalTh.Visible = True
            frmGenerator.udLoadUnbalDelay.Visible = True
            frmGenerator.trLoadUnbalDelay.Visible = True
            ' Fills the alternator dropdowns with the pole, AC system and action lists. Row 211
            ' allows pole indexes 0 to 3 and row 212 allows system indexes 0 to 1.
            M_Initilization_Controls.SetGeneratorAlternatorConfig(myDefinitions.No_Of_Poles, myDefinitions.AC_System_1_2, myDefinitions.Warning5)
            ' Alternator fit is set to No by checking the No button and unchecking the Yes button.
            frmGenerator.rbAltFitYes.Checked = False
            frmGenerator.rbAltFitNo.Checked = True
            ' The checkboxes are cleared after the voltage monitoring routine runs. Any checked
            ' state it leaves is overridden, so every under- and over-voltage alarm starts
            ' unchecked.
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            frmGenerator.chUVShut.Checked = False
            frmGenerator.chUVWar.Checked = False
            frmGenerator.chOVShut.Checked = False
            frmGenerator.chOVWar.Checked = False
            ' Frequency monitoring follows the same order: the shared routine runs first, then all
            ' four frequency alarm checkboxes are cleared.
            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()
            frmGenerator.chOFShut.Checked = False
            frmGenerator.chOFWar.Checked = False
            frmGenerator.chUFShut.Checked = False
            frmGenerator.chUFWar.Checked = False
            ' The CT location list goes to current monitoring. Row 239 allows indexes 0 to 1.
            M_Initilization_Controls.SetGeneratorCurrentMon(myDefinitions.Warning5, myDefinitions.CT_Location)            'Defacto

            ' Load monitoring takes Warning5 for both of its action dropdowns. Rows 241 and 244
            ' each allow 0 to 4.
            M_Initilization_Controls.SetGeneratorLoadMon(myDefinitions.Warning5, myDefinitions.Warning5)
            ' Earth current monitoring also uses the Warning5 action list.
            M_Initilization_Controls.SetGenrEarthCurrMon(myDefinitions.Warning5)


            'Mains Module
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            ' The mains monitoring page is removed before its panel height is fixed and its shared
            ' routines run.
            frmMains.pMainsMon11.Height = 249      '18 Apr 08
            ' Mains configuration takes the AC system list and Warning4. The mains phase rotation
            ' action in row 252 allows only 0 to 1.
            M_Initilization_Controls.SetMainsConfig11Config(myDefinitions.AC_System_1_2, myDefinitions.Warning4)
            M_Initilization_Controls.SetMainsVoltageMonitoring()
            M_Initilization_Controls.SetMainsFrequencyMonitoring()
            M_Initilization_Controls.SetMainsApplicationSettings()
            ' The unit labels are written after the mains routines run, so "Volt Ph-N" replaces
            ' whatever those routines set on all four voltage threshold units.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"
            ' Mains monitoring starts off, which agrees with row 249's value of 0.
            frmMains.chMainsMonEn.Checked = False

            '-------------------------ObjectModify_Engine---------------------
            '[01Feb12][ObjectModify_Engine]
            frmEngine.lbDisFreq.Enabled = False
            ' Crank disconnect frequency is disabled (label, spinner and slider). Row 273 still
            ' holds a range of 10 to 70 for it.
            frmEngine.udDisFreq.Enabled = False
            frmEngine.trDisFreq.Enabled = False
            '[01Feb12][ObjectName_NewScreenshot]
            frmEngine.trChrgAltVoltThresh.Enabled = True
            ' The charging alternator voltage threshold and the MPU teeth count are editable. Rows
            ' 276 and 278 allow 50 to 300 and 1 to 300.
            frmEngine.udChrgAltVoltThresh.Enabled = True
            frmEngine.udTeeth.Enabled = True

            ' Battery charging starts unchecked and the charging alternator voltage check starts
            ' checked.
            frmEngine.cbBattCharg.Checked = False       'Eco_Sprint3
            frmEngine.cbChrgAltVolten.Checked = True      'Eco_Sprint3
            ' cbEngineSpeed is filled here, before its index is set to 0 near the end of the
            ' function. If the list were empty, that later assignment would throw and the function
            ' would return False.
            M_Initilization_Controls.SetDropDownProperties(frmEngine.cbEngineSpeed, myDefinitions.EngineSpeedSenseSource)
            ' Layout positions and height for the engine speed panels on this model.
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)
            frmEngine.pSpeedMon.Height = 361

            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Setting SelectedItem by text selects "Shutdown" only if the list already contains
            ' that string. The combo box is then hidden, so the choice cannot be changed here.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            ' The over-speed action is fixed in the same way and disabled, together with its
            ' label.
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            ' Sets the preheat panel height for this model.
            frmEngine.pPreheat.Height = 162
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            ' Spinner and slider share the range 0 to 1000, which is columns 2 and 3 of row 279,
            ' ID_WPOINT_FACTOR. The range is set before the value, because assigning a Value
            ' outside the current bounds throws ArgumentOutOfRangeException, and here that would
            ' end the routine with False.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 1000
            frmEngine.trWpointFreq.Minimum = 0       '[10Jan12][Slider minimum set to 0]
            frmEngine.trWpointFreq.Maximum = 1000    '[10Jan12]
            ' 274 lies inside the 0 to 1000 range just set, so both assignments are accepted.
            frmEngine.udWpointFreq.Value = 274
            frmEngine.trWpointFreq.Value = 274       '[10Jan12]


            ' The engine routines run after the direct settings above. Anything they set on the
            ' same controls replaces the earlier values.
            M_Initilization_Controls.SetEngCrankDisconnect()
            M_Initilization_Controls.SetEngSpeedMon(myDefinitions.EngineSpeedSenseSource)
            ' Battery monitoring gets Warning5 for both of its actions. Rows 286 and 289 each
            ' allow 0 to 4.
            M_Initilization_Controls.SetEngBattMon(myDefinitions.Warning5, myDefinitions.Warning5)
            M_Initilization_Controls.SetEngChrgAlt(myDefinitions.Warning5)
            M_Initilization_Controls.SetEngPreheat()
            M_Initilization_Controls.SetMaintenance()

            '[10Jan12][Marine Definition]
            M_Initilization_Controls.SetDropDownProperties(frmMaintenance.cbMnanceAction, myDefinitions.MaintenanceActionGC1X)

            'Governer Module
            '[HFC_PD1]
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)      '[01Feb11]
            ' The engine PID, generator PID and economy pages are taken off the governor tab
            ' control, while the generator and engine governor routines further down still run.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)      '[01Feb11]
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)      '[01Feb11]
            ' Selects the actuator direction by text. Like the other SelectedItem assignments, it
            ' takes effect only when the list contains that string. Row 305 allows 0 to 1.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"          '[15Jan12]
            ' Hides every economy-mode control (variable speed, step rates, economy set speed and
            ' set-point selection) together with its label, unit and slider.
            frmGovernor.lblEcoVarSpeed.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.chEcoVarSpeed.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblStepUpRate.Visible = False        '[09Jan2012]_[EconomyMode]
            frmGovernor.udStepUpRate.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblStepUpRateUnit.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.trStepUpRate.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.udStepDownRate.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblStepDownRate.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblStepDownRateUnit.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.trStepDownRate.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblEcoSetSpeed.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.udEcoSetSpeed.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblEcoSetSpeedUnit.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.trEcoSetSpeed.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lbSetSpeedSel.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.cbSetSpeedSel.Visible = False           '[09Jan2012]_[EconomyMode]
            ' Droop is disabled. Row 313 still allows 0 to 4 for it.
            frmGovernor.udDroop.Enabled = False          '[10Jan12][Marine Definition] Droop set to disable
            'Panel T R
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            ' Fixed sizes and positions for the governor panels on this model.
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)

            ' The pGen1 panel is shown and the general panel is hidden, and the second direction
            ' combo also gets "Anti clockwise".
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"

            'Disabling Supervision & showing Only Isoch and Droop
            frmGovernor.cbGovMode.Items.Clear()      '[01Feb11]
            ' The list is emptied before the model's modes are added, so running this routine
            ' again does not add duplicates. The next line picks Items(0), which throws if
            ' Gov_Modes_1_2 is empty.
            frmGovernor.cbGovMode.Items.AddRange(myDefinitions.Gov_Modes_1_2)    '[01Feb11]
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)  '[01Feb11] 

            ' The generator governor setup gets the set-point selection list for this model. Row
            ' 312 allows indexes 0 to 3.
            M_Initilization_Controls.SetGovernorGenEgov(myDefinitions.Set_Point_Selection12)
            M_Initilization_Controls.SetGovernorEngEgov()
            ' Index 1 requires at least two items in cbGovActApp. If there are fewer, the
            ' assignment throws and the function returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1            '[ADmode]
            M_Initilization_Controls.SetGovernorApplicationSettings()

            ' The generic 1X routines run after all the model-specific settings. Where they touch
            ' the same controls, their values replace those set earlier.
            M_Initilization_Controls.Module1X_R1()
            M_Initilization_Controls.NewTabPagesToBeHidden()
            M_Initilization_Controls.AnalogInputs1X_R1()
            M_Initilization_Controls.Timers1X_R1()
            ' Sets the outputs panel height to 325, between the generic timer and generator
            ' routines.
            frmOutputs.pOutputs.Height = 325  '[1031 model FSA]
            M_Initilization_Controls.Generator1X_R1()
            M_Initilization_Controls.Maintenance1X_R1()
            M_Initilization_Controls.Governer1X_R1()
            ' Selects the first engine speed source after the generic routines have run. The list
            ' was filled earlier in this function.
            frmEngine.cbEngineSpeed.SelectedIndex = 0
            M_Initilization_Controls.GC1X_application_settings()
            ' Runs last, so its label, tooltip and bounds for the test mode controls are not
            ' overwritten by the timer routines that ran earlier.
            GC701_TestMode_to_AutoExit()  '[06Dec2018,HFC]
            ' Reached only when every step above completed without an exception.
            Return True

        Catch ex As Exception
            ' The exception is discarded without being reported. The caller learns of the failure
            ' only from the False return.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Turns the timer form's test mode controls into the auto-exit setting by relabelling them and
    ''' taking their bounds from row 209 of the parameter table. There is no Try block, so an
    ''' exception passes to the caller; when called from InitilizeControls_GC701_R1 it makes that
    ''' function return False.
    ''' </summary>
    Public Function GC701_TestMode_to_AutoExit()
        ' Only the caption, unit and tooltip are changed. The controls keep their original names.
        frmTimers.lblTestMode.Text = "Auto Exit Config Mode"
        frmTimers.lblTestModeUnit.Text = "sec"
        ' The tooltip is attached to the label, not to the spinner or the slider.
        frmTimers.ttTimer.SetToolTip(frmTimers.lblTestMode, "Time duration for which if the controller is idle, it saves the changes and automatically exits the configuration mode")
        ' Row 209 gives a maximum of 720 (column 3) and a minimum of 1 (column 2), so both the
        ' spinner and the slider span 1 to 720 seconds. If rows are added or removed above 209,
        ' this index must change with them.
        frmTimers.udTestMode.Maximum = Parameter_array_GC701_R1(209, 3)
        frmTimers.udTestMode.Minimum = Parameter_array_GC701_R1(209, 2)
        frmTimers.trTestMode.Maximum = Parameter_array_GC701_R1(209, 3)
        frmTimers.trTestMode.Minimum = Parameter_array_GC701_R1(209, 2)
        ' Returns True whenever the assignments above complete. Failures show up only as
        ' exceptions.
        Return True
    End Function
End Module
