Partial Module M_GC2X__R3

    ''' <summary>
    ''' One row per ID_CALIB_DATA_GC2X_R3 member (503 rows) and 12 columns: value, second value, min, max, ...,
    ''' scale divisor in column 5. The factory values are not held here yet.
    ''' </summary>
    Friend Parameter_array_GC2X_R3(,) As Integer = {
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '0. ID_POWER_ON_MODE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '1. ID_POWER_ON_LAMP_TEST
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '2. ID_DEEP_SLEEP_ENABLE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '3. ID_LOAD_HISTOGRAM_ENABLE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '4. ID_AUTO_CLEAR_WARNINGS
        {0, 0, 0, 5, 1, 1, 0, 0, 0, 0, 0, 0}, '5. ID_LANGUAGE_SUPPORT
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '6. ID_CONTRAST
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '7. ID_POWER_SAVE_MODE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '8. ID_COMM_MODE
        {26, 26, 1, 247, 1, 1, 0, 0, 0, 0, 0, 0}, '9. ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 0, 0, 0, 0, 0}, '10. ID_MODBUS_BAUDRATE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '11. ID_MODBUS_PARITYBIT
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '12. ID_BTS_FUEL_SAVER_EN
        {120, 120, 120, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '13. ID_BTS_VOLT_THRESH
        {2, 2, 0, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '14. ID_TMR_BTS_MON_ON
        {1, 1, 0, 999, 1, 1, 0, 0, 0, 0, 0, 0}, '15. ID_TMR_BTS_BATT_CHARG
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '16. ID_CYCLIC_TIMER_EN
        {1, 1, 0, 9999, 1, 1, 0, 0, 0, 0, 0, 0}, '17. ID_CYCLIC_DG_OFF_TIME
        {1, 1, 0, 9999, 1, 1, 0, 0, 0, 0, 0, 0}, '18. ID_CYCLIC_DG_ON_TIME
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '19. ID_SCHEDULER_EN_1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '20. ID_SCHEDULER_OCCR_1
        {1, 1, 1, 31, 1, 1, 0, 0, 0, 0, 0, 0}, '21. ID_SCHEDULER_START_DAY_1
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '22. ID_SCHEDULER_START_TIME_1
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '23. ID_SCHEDULER_DG_ON_TIME_1
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '24. ID_SCHEDULER_LOAD_EN_1
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '25. ID_SCHEDULER_EN_2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '26. ID_SCHEDULER_OCCR_2
        {1, 1, 1, 31, 1, 1, 0, 0, 0, 0, 0, 0}, '27. ID_SCHEDULER_START_DAY_2
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '28. ID_SCHEDULER_START_TIME_2
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '29. ID_SCHEDULER_DG_ON_TIME_2
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '30. ID_SCHEDULER_LOAD_EN_2
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '31. ID_NIGHT_MODE
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '32. ID_NIGHT_MODE_START_TIME
        {1, 1, 0, 720, 1, 1, 0, 0, 0, 0, 0, 0}, '33. ID_NIGHT_MODE_OFF_DURATION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '34. ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '35. ID_DIG_IN_A_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '36. ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '37. ID_DIG_IN_A_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '38. ID_DIG_IN_A_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '39. ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '40. ID_DIG_IN_B_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '41. ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '42. ID_DIG_IN_B_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '43. ID_DIG_IN_B_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '44. ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '45. ID_DIG_IN_C_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '46. ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '47. ID_DIG_IN_C_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '48. ID_DIG_IN_C_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '49. ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '50. ID_DIG_IN_D_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '51. ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '52. ID_DIG_IN_D_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '53. ID_DIG_IN_D_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '54. ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '55. ID_DIG_IN_E_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '56. ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '57. ID_DIG_IN_E_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '58. ID_DIG_IN_E_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '59. ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '60. ID_DIG_IN_F_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '61. ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '62. ID_DIG_IN_F_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '63. ID_DIG_IN_F_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '64. ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '65. ID_DIG_IN_G_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '66. ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '67. ID_DIG_IN_G_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '68. ID_DIG_IN_G_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '69. ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '70. ID_DIG_IN_H_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '71. ID_DIG_IN_H_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '72. ID_DIG_IN_H_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '73. ID_DIG_IN_H_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '74. ID_DIG_IN_I_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '75. ID_DIG_IN_I_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '76. ID_DIG_IN_I_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '77. ID_DIG_IN_I_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '78. ID_DIG_IN_I_DELAY
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '79. ID_AN_LOP_RES_SENS
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '80. ID_DIG_IN_J_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '81. ID_DIG_IN_J_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '82. ID_DIG_IN_J_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '83. ID_DIG_IN_J_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '84. ID_DIG_IN_J_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '85. ID_LOP_RES_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '86. ID_LOP_RES_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '87. ID_LOP_RES_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '88. ID_LOP_RES_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '89. ID_LOP_RES_OC_EN
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '90. ID_CUST_SENS_4_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '91. ID_CUST_SENS_4_V1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '92. ID_CUST_SENS_4_R2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '93. ID_CUST_SENS_4_V2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '94. ID_CUST_SENS_4_R3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '95. ID_CUST_SENS_4_V3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '96. ID_CUST_SENS_4_R4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '97. ID_CUST_SENS_4_V4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '98. ID_CUST_SENS_4_R5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '99. ID_CUST_SENS_4_V5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '100. ID_CUST_SENS_4_R6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '101. ID_CUST_SENS_4_V6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '102. ID_CUST_SENS_4_R7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '103. ID_CUST_SENS_4_V7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '104. ID_CUST_SENS_4_R8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '105. ID_CUST_SENS_4_V8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '106. ID_CUST_SENS_4_R9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '107. ID_CUST_SENS_4_V9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '108. ID_CUST_SENS_4_R10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '109. ID_CUST_SENS_4_V10
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '110. ID_AN_FUEL_LVL_SENS
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '111. ID_DIG_IN_K_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '112. ID_DIG_IN_K_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '113. ID_DIG_IN_K_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '114. ID_DIG_IN_K_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '115. ID_DIG_IN_K_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '116. ID_LFL_SHUTDOWN_EN
        {10, 10, 0, 78, 1, 1, 0, 0, 0, 0, 0, 0}, '117. ID_LFL_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '118. ID_LFL_WARNING_EN
        {15, 15, 2, 80, 1, 1, 0, 0, 0, 0, 0, 0}, '119. ID_LFL_WARNING_THRESHOLD
        {50, 50, 2, 1000, 10, 1, 0, 0, 0, 0, 0, 0}, '120. ID_GEN_TANK_SIZE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '121. ID_FUEL_THEFT_ALARM_EN
        {50, 50, 1, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '122. ID_FUEL_THEFT_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '123. ID_LFL_OC_ACTION
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '124. ID_FUEL_LEVEL_REFERENCE
        {14, 14, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '125. ID_CUST_SENS_3_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '126. ID_CUST_SENS_3_V1
        {22, 22, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '127. ID_CUST_SENS_3_R2
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '128. ID_CUST_SENS_3_V2
        {37, 37, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '129. ID_CUST_SENS_3_R3
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '130. ID_CUST_SENS_3_V3
        {74, 74, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '131. ID_CUST_SENS_3_R4
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '132. ID_CUST_SENS_3_V4
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '133. ID_CUST_SENS_3_R5
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '134. ID_CUST_SENS_3_V5
        {139, 139, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '135. ID_CUST_SENS_3_R6
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '136. ID_CUST_SENS_3_V6
        {159, 159, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '137. ID_CUST_SENS_3_R7
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '138. ID_CUST_SENS_3_V7
        {171, 171, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '139. ID_CUST_SENS_3_R8
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '140. ID_CUST_SENS_3_V8
        {174, 174, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '141. ID_CUST_SENS_3_R9
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '142. ID_CUST_SENS_3_V9
        {184, 184, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '143. ID_CUST_SENS_3_R10
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '144. ID_CUST_SENS_3_V10
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '145. ID_AN_ENG_TEMP_SENS
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '146. ID_DIG_IN_L_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '147. ID_DIG_IN_L_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '148. ID_DIG_IN_L_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '149. ID_DIG_IN_L_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '150. ID_DIG_IN_L_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '151. ID_ENG_TEMP_SHUTDOWN_EN
        {110, 110, 27, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '152. ID_ENG_TEMP_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '153. ID_ENG_TEMP_WARNING_EN
        {25, 25, 25, 298, 1, 1, 0, 0, 0, 0, 0, 0}, '154. ID_ENG_TEMP_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '155. ID_ENG_TEMP_OC_EN
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '156. ID_CUST_SENS_2_R1
        {125, 125, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '157. ID_CUST_SENS_2_V1
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '158. ID_CUST_SENS_2_R2
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '159. ID_CUST_SENS_2_V2
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '160. ID_CUST_SENS_2_R3
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '161. ID_CUST_SENS_2_V3
        {93, 93, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '162. ID_CUST_SENS_2_R4
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '163. ID_CUST_SENS_2_V4
        {120, 120, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '164. ID_CUST_SENS_2_R5
        {85, 85, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '165. ID_CUST_SENS_2_V5
        {220, 220, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '166. ID_CUST_SENS_2_R6
        {65, 65, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '167. ID_CUST_SENS_2_V6
        {458, 458, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '168. ID_CUST_SENS_2_R7
        {45, 45, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '169. ID_CUST_SENS_2_V7
        {700, 700, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '170. ID_CUST_SENS_2_R8
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '171. ID_CUST_SENS_2_V8
        {850, 850, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '172. ID_CUST_SENS_2_R9
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '173. ID_CUST_SENS_2_V9
        {1000, 1000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '174. ID_CUST_SENS_2_R10
        {25, 25, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '175. ID_CUST_SENS_2_V10
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '176. ID_ANLG_S1_SELECTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '177. ID_DIG_IN_M_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '178. ID_DIG_IN_M_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '179. ID_DIG_IN_M_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '180. ID_DIG_IN_M_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '181. ID_DIG_IN_M_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '182. ID_ANLG_S1_THRESHOLD_TYPE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '183. ID_ANLG_S1_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '184. ID_ANLG_S1_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '185. ID_ANLG_S1_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '186. ID_ANLG_S1_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '187. ID_ANLG_S1_OC_EN
        {110, 110, 25, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '188. ID_ANLG_SHELT_TEMP_THRESHOLD
        {10, 10, 1, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '189. ID_ANLG_SHELT_TEMP_HYSTERESIS
        {5, 5, 5, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '190. ID_ANLG_SHELT_TEMP_DELAY
        {1, 1, 1, 720, 1, 1, 0, 0, 0, 0, 0, 0}, '191. ID_ANLG_SHELT_TEMP_RUN_DURATION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '192. ID_SENS_S1_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '193. ID_SENS_S1_V1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '194. ID_SENS_S1_R2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '195. ID_SENS_S1_V2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '196. ID_SENS_S1_R3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '197. ID_SENS_S1_V3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '198. ID_SENS_S1_R4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '199. ID_SENS_S1_V4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '200. ID_SENS_S1_R5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '201. ID_SENS_S1_V5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '202. ID_SENS_S1_R6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '203. ID_SENS_S1_V6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '204. ID_SENS_S1_R7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '205. ID_SENS_S1_V7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '206. ID_SENS_S1_R8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '207. ID_SENS_S1_V8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '208. ID_SENS_S1_R9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '209. ID_SENS_S1_V9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '210. ID_SENS_S1_R10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '211. ID_SENS_S1_V10
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '212. ID_ANLG_S2_SELECTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '213. ID_DIG_IN_N_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '214. ID_DIG_IN_N_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '215. ID_DIG_IN_N_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '216. ID_DIG_IN_N_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '217. ID_DIG_IN_N_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '218. ID_ANLG_S2_THRESHOLD_TYPE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '219. ID_ANLG_S2_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '220. ID_ANLG_S2_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '221. ID_ANLG_S2_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '222. ID_ANLG_S2_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '223. ID_ANLG_S2_OC_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '224. ID_SENS_S2_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '225. ID_SENS_S2_V1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '226. ID_SENS_S2_R2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '227. ID_SENS_S2_V2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '228. ID_SENS_S2_R3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '229. ID_SENS_S2_V3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '230. ID_SENS_S2_R4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '231. ID_SENS_S2_V4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '232. ID_SENS_S2_R5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '233. ID_SENS_S2_V5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '234. ID_SENS_S2_R6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '235. ID_SENS_S2_V6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '236. ID_SENS_S2_R7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '237. ID_SENS_S2_V7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '238. ID_SENS_S2_R8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '239. ID_SENS_S2_V8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '240. ID_SENS_S2_R9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '241. ID_SENS_S2_V9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '242. ID_SENS_S2_R10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '243. ID_SENS_S2_V10
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '244. ID_ANLG_S3_CURR_SELECTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '245. ID_DIG_IN_O_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '246. ID_DIG_IN_O_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '247. ID_DIG_IN_O_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '248. ID_DIG_IN_O_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '249. ID_DIG_IN_O_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '250. ID_ANLG_S3_THRESHOLD_TYPE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '251. ID_ANLG_S3_CURR_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '252. ID_ANLG_S3_CURR_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '253. ID_ANLG_S3_CURR_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '254. ID_ANLG_S3_CURR_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '255. ID_ANLG_S3_CURR_OC_EN
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '256. ID_SENS_S3_I1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '257. ID_SENS_S3_V1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '258. ID_SENS_S3_I2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '259. ID_SENS_S3_V2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '260. ID_SENS_S3_I3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '261. ID_SENS_S3_V3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '262. ID_SENS_S3_I4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '263. ID_SENS_S3_V4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '264. ID_SENS_S3_I5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '265. ID_SENS_S3_V5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '266. ID_SENS_S3_I6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '267. ID_SENS_S3_V6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '268. ID_SENS_S3_I7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '269. ID_SENS_S3_V7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '270. ID_SENS_S3_I8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '271. ID_SENS_S3_V8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '272. ID_SENS_S3_I9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '273. ID_SENS_S3_V9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '274. ID_SENS_S3_I10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '275. ID_SENS_S3_V10
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '276. ID_ANLG_S4_CURR_SELECTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '277. ID_DIG_IN_P_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '278. ID_DIG_IN_P_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '279. ID_DIG_IN_P_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '280. ID_DIG_IN_P_ACTIVATION
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '281. ID_DIG_IN_P_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '282. ID_ANLG_S4_THRESHOLD_TYPE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '283. ID_ANLG_S4_CURR_SHUTDOWN_EN
        {10, 10, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '284. ID_ANLG_S4_CURR_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '285. ID_ANLG_S4_CURR_WARNING_EN
        {20, 20, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '286. ID_ANLG_S4_CURR_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '287. ID_ANLG_S4_CURR_OC_EN
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '288. ID_SENS_S4_I1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '289. ID_SENS_S4_V1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '290. ID_SENS_S4_I2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '291. ID_SENS_S4_V2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '292. ID_SENS_S4_I3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '293. ID_SENS_S4_V3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '294. ID_SENS_S4_I4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '295. ID_SENS_S4_V4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '296. ID_SENS_S4_I5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '297. ID_SENS_S4_V5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '298. ID_SENS_S4_I6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '299. ID_SENS_S4_V6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '300. ID_SENS_S4_I7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '301. ID_SENS_S4_V7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '302. ID_SENS_S4_I8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '303. ID_SENS_S4_V8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '304. ID_SENS_S4_I9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '305. ID_SENS_S4_V9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '306. ID_SENS_S4_I10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '307. ID_SENS_S4_V10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '308. ID_DIG_OUT_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '309. ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '310. ID_DIG_OUT_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '311. ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '312. ID_DIG_OUT_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '313. ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '314. ID_DIG_OUT_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '315. ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '316. ID_DIG_OUT_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '317. ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '318. ID_DIG_OUT_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '319. ID_DIG_OUT_F_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '320. ID_DIG_OUT_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '321. ID_DIG_OUT_G_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '322. ID_DIG_OUT_PFC_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '323. ID_DIG_OUT_PFC_A_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '324. ID_DIG_OUT_PFC_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '325. ID_DIG_OUT_PFC_B_POLARITY
        {5, 5, 1, 15, 1, 1, 0, 0, 0, 0, 0, 0}, '326. ID_TMR_OF_CRANKING
        {5, 5, 2, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '327. ID_TMR_OF_CRANK_REST
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '328. ID_TMR_MANUAL_MODE_START
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '329. ID_TMR_AUTO_MODE_START
        {10, 10, 10, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '330. ID_TMR_OF_MON_ON
        {2, 2, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '331. ID_MON_COUNT_MAINS
        {3, 3, 1, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '332. ID_MON_COUNT_DG
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '333. ID_TMR_OF_WARM_UP
        {5, 5, 0, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '334. ID_TMR_OF_RETURN
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '335. ID_TMR_OF_COOLING
        {10, 10, 10, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '336. ID_TMR_OF_FAIL_TO_STOP
        {5, 5, 0, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '337. ID_TMR_OF_STOP_HOLD
        {5, 5, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '338. ID_TMR_OF_TRANSFER
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '339. ID_TMR_OF_POWER_SAVE
        {5, 5, 1, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '340. ID_TMR_OF_PAGE
        {5, 5, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '341. ID_TMR_OF_DEEP_SLEEP
        {60, 60, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '342. ID_TMR_OF_AUDIBLE_ALARM
        {600, 600, 1, 720, 1, 1, 0, 0, 0, 0, 0, 0}, '343. ID_TMR_OF_TEST_MODE
        {100, 100, 10, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '344. ID_TMR_OF_AUTO_CNFG_EXIT
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '345. ID_ALT_TYPE
        {1, 1, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '346. ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '347. ID_ALT_SYS
        {100, 100, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '348. ID_ALT_LOADING_VOLT
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '349. ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '350. ID_DG_PHASE_ROT_EN
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '351. ID_DG_PHASE_ROT_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '352. ID_AUTO_LOAD_TRANSFER
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '353. ID_ALT_WAVE_DETECTION_EN
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '354. ID_UV_SHUT_EN
        {180, 180, 50, 295, 1, 1, 0, 0, 0, 0, 0, 0}, '355. ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '356. ID_UV_WARN_EN
        {180, 180, 55, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '357. ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '358. ID_OV_SHUT_EN
        {260, 260, 105, 350, 1, 1, 0, 0, 0, 0, 0, 0}, '359. ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '360. ID_OV_WARN_EN
        {260, 260, 100, 345, 1, 1, 0, 0, 0, 0, 0, 0}, '361. ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '362. ID_UF_SHUT_EN
        {450, 450, 100, 590, 1, 10, 0, 0, 0, 0, 0, 0}, '363. ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '364. ID_UF_WARN_EN
        {450, 450, 110, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '365. ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '366. ID_OF_SHUT_EN
        {550, 550, 260, 750, 1, 10, 0, 0, 0, 0, 0, 0}, '367. ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '368. ID_OF_WARN_EN
        {550, 550, 250, 740, 1, 10, 0, 0, 0, 0, 0, 0}, '369. ID_OF_WARN_THRESHOLD
        {200, 200, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '370. ID_LOAD_CT_RATIO
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '371. ID_CM_OC_ACTION
        {120, 120, 5, 10000, 1, 1, 0, 0, 0, 0, 0, 0}, '372. ID_CM_OC_THRESHOLD
        {10, 10, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '373. ID_CM_OC_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '374. ID_CT_LOCATION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '375. ID_CURR_MONITOR
        {40, 40, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '376. ID_EARTH_CT_RATIO
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '377. ID_HIGH_CURR_ACTION
        {100, 100, 1, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '378. ID_HIGH_CURR_THRESHOLD
        {30, 30, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '379. ID_CURR_DELAY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '380. ID_LOW_CURR_ACTION
        {99, 99, 0, 99, 1, 10, 0, 0, 0, 0, 0, 0}, '381. ID_LOW_CURR_THRESHOLD
        {40, 40, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '382. ID_LM_RATING
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '383. ID_LM_ACTION
        {110, 110, 50, 150, 1, 1, 0, 0, 0, 0, 0, 0}, '384. ID_LM_THRESHOLD
        {30, 30, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '385. ID_LM_DELAY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '386. ID_LM_UNBALANCE_ACTION
        {10, 10, 5, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '387. ID_LM_UNBALANCE_TH
        {10, 10, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '388. ID_LM_UNBALANCE_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '389. ID_LM_EXT_OVLD_TRIP_EN
        {50, 50, 50, 150, 1, 1, 0, 0, 0, 0, 0, 0}, '390. ID_LM_EXT_OVLD_TRIP_THRESH
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '391. ID_MAINS_MON_ON
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '392. ID_MAINS_SYSTEM
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '393. ID_MAINS_PHASE_ROT_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '394. ID_MAINS_PHASE_ROT_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '395. ID_MAINS_PARTIAL_HEALTHY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '396. ID_MAINS_UV_EN
        {150, 150, 50, 298, 1, 1, 0, 0, 0, 0, 0, 0}, '397. ID_MAINS_UV_TRIP_THRESH
        {180, 180, 52, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '398. ID_MAINS_UV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '399. ID_MAINS_OV_EN
        {250, 250, 102, 350, 1, 1, 0, 0, 0, 0, 0, 0}, '400. ID_MAINS_OV_TRIP_THRESH
        {280, 280, 100, 348, 1, 1, 0, 0, 0, 0, 0, 0}, '401. ID_MAINS_OV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '402. ID_MAINS_UF_EN
        {200, 200, 100, 590, 1, 10, 0, 0, 0, 0, 0, 0}, '403. ID_MAINS_UF_TRIP_THRESH
        {300, 300, 110, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '404. ID_MAINS_UF_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '405. ID_MAINS_OF_EN
        {600, 600, 260, 750, 1, 10, 0, 0, 0, 0, 0, 0}, '406. ID_MAINS_OF_TRIP_THRESH
        {650, 650, 250, 740, 1, 10, 0, 0, 0, 0, 0, 0}, '407. ID_MAINS_OF_RETURN_THRESH
        {3, 3, 1, 9, 1, 1, 0, 0, 0, 0, 0, 0}, '408. ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '409. ID_START_USE_LOP
        {40, 40, 5, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '410. ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '411. ID_MON_LLOP_BEFORE_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '412. ID_MON_LOP_BEFORE_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '413. ID_START_USE_LLOP
        {30, 30, 0, 30, 1, 10, 0, 0, 0, 0, 0, 0}, '414. ID_START_LLOP_DELAY
        {20, 20, 10, 70, 1, 1, 0, 0, 0, 0, 0, 0}, '415. ID_START_DISCONN_FREQ
        {600, 600, 150, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '416. ID_START_DISCONN_RPM
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '417. ID_START_USE_CA_VOLT
        {50, 50, 50, 300, 1, 10, 0, 0, 0, 0, 0, 0}, '418. ID_START_CA_THRESHOLD
        {1, 1, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '419. ID_USE_MPU
        {110, 110, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '420. ID_MPU_TEETH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '421. ID_US_EN
        {700, 700, 0, 3600, 1, 1, 0, 0, 0, 0, 0, 0}, '422. ID_US_THRESHOLD
        {3, 3, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '423. ID_US_DELAY
        {1600, 1600, 700, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '424. ID_OS_L1_THRESHOLD
        {3, 3, 1, 20, 1, 1, 0, 0, 0, 0, 0, 0}, '425. ID_OS_L1_DELAY
        {100, 100, 100, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '426. ID_OS_L2_THRESHOLD
        {2, 2, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '427. ID_LOW_VBAT_ACTION
        {90, 90, 80, 310, 1, 10, 0, 0, 0, 0, 0, 0}, '428. ID_LOW_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '429. ID_LOW_VBAT_DELAY
        {2, 2, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '430. ID_HIGH_VBAT_ACTION
        {180, 180, 90, 320, 1, 10, 0, 0, 0, 0, 0, 0}, '431. ID_HIGH_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '432. ID_HIGH_VBAT_DELAY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '433. ID_CA_ACTION
        {100, 100, 0, 350, 1, 10, 0, 0, 0, 0, 0, 0}, '434. ID_CA_THRESHOLD
        {30, 30, 5, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '435. ID_CA_DELAY
        {1, 1, 1, 900, 1, 1, 0, 0, 0, 0, 0, 0}, '436. ID_PH_TIMER
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '437. ID_PH_TEMP_EN
        {60, 60, 10, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '438. ID_PH_TEMP_VALUE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '439. ID_FILT_MAINT_ACTION
        {100, 100, 10, 65000, 10, 1, 0, 0, 0, 0, 0, 0}, '440. ID_FILT_MAINT_THRESHOLD
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '441. ID_FILT_MAINT_THRESHOLD_DAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '442. ID_FILT_MAINT_THRESHOLD_MONTH
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '443. ID_FILT_MAINT_THRESHOLD_YEAR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '444. ID_EGOV_ACT_APPLICATION
        {4, 4, 1, 10, 1, 1, 0, 0, 0, 0, 0, 0}, '445. ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '446. ID_EGOV_DIR
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '447. ID_EGOV_GOV_MODE
        {600, 600, 600, 3000, 10, 1, 0, 0, 0, 0, 0, 0}, '448. ID_EGOV_RPM_RECOVERY
        {0, 0, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '449. ID_EGOV_VLT_LOW_RECOVERY
        {0, 0, 0, 100, 10, 1, 0, 0, 0, 0, 0, 0}, '450. ID_EGOV_LOW_LOAD_LIMIT_ENTRY
        {100, 100, 0, 100, 10, 1, 0, 0, 0, 0, 0, 0}, '451. ID_EGOV_LOW_LOAD_LIMIT_EXIT
        {25, 25, 10, 300, 15, 1, 0, 0, 0, 0, 0, 0}, '452. ID_EGOV_RECOVERY_TIME
        {100, 100, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '453. ID_EGOV_VLT_LOW_SATURATION
        {50, 50, 1, 50, 1, 1, 0, 0, 0, 0, 0, 0}, '454. ID_EGOV_RPM_LIMIT_UP
        {50, 50, 1, 50, 1, 1, 0, 0, 0, 0, 0, 0}, '455. ID_EGOV_RPM_LIMIT_DOWN
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '456. ID_EGOV_RPM_R1
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '457. ID_EGOV_LOAD_L1
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '458. ID_EGOV_RPM_R2
        {1500, 1500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '459. ID_EGOV_LOAD_L2
        {25, 25, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '460. ID_EGOV_RPM_R3
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '461. ID_EGOV_LOAD_L3
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '462. ID_EGOV_RPM_R4
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '463. ID_EGOV_LOAD_L4
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '464. ID_EGOV_RPM_R5
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '465. ID_EGOV_LOAD_L5
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '466. ID_EGOV_RPM_R6
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '467. ID_EGOV_LOAD_L6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '468. ID_EGOV_RPM_R7
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '469. ID_EGOV_LOAD_L7
        {1600, 1600, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '470. ID_EGOV_RPM_R8
        {1600, 1600, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '471. ID_EGOV_LOAD_L8
        {1600, 1600, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '472. ID_EGOV_RPM_R9
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '473. ID_EGOV_LOAD_L9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '474. ID_EGOV_RPM_R10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '475. ID_EGOV_LOAD_L10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '476. ID_EGOV_RPM_R11
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '477. ID_EGOV_LOAD_L11
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '478. ID_EGOV_SET_POINT_SELECTION
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '479. ID_EGOV_PERCENT_DROOP
        {500, 500, 500, 4000, 10, 1, 0, 0, 0, 0, 0, 0}, '480. ID_EGOV_SET_SPEED
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '481. ID_EGOV_GEN_KP
        {0, 0, 0, 2000, 1, 1, 0, 0, 0, 0, 0, 0}, '482. ID_EGOV_GEN_KI
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '483. ID_EGOV_GEN_KD
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '484. ID_EGOV_GEN_DITHER
        {0, 0, 0, 1000, 1, 10, 0, 0, 0, 0, 0, 0}, '485. ID_EGOV_GEN_GAIN_SCHEDULE
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '486. ID_EGOV_GEN_LOADING_FAC
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '487. ID_EGOV_GEN_UNLOADING_FAC
        {500, 500, 500, 4000, 10, 1, 0, 0, 0, 0, 0, 0}, '488. ID_EGOV_ENG_SET_SPEED
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '489. ID_EGOV_ENG_KP
        {0, 0, 0, 2000, 1, 1, 0, 0, 0, 0, 0, 0}, '490. ID_EGOV_ENG_KI
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '491. ID_EGOV_ENG_KD
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '492. ID_EGOV_ENG_DITHER
        {0, 0, 0, 1000, 1, 10, 0, 0, 0, 0, 0, 0}, '493. ID_EGOV_ENG_GAIN_SCHEDULE
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '494. ID_EGOV_ENG_LOADING_FAC
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '495. ID_EGOV_ENG_UNLOADING_FAC
        {50, 50, 50, 5000, 10, 1, 0, 0, 0, 0, 0, 0}, '496. ID_EGOV_CRANK_BOOST
        {0, 0, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '497. ID_EGOV_INIT_LOW_SPEED_DELAY
        {500, 500, 500, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '498. ID_EGOV_INIT_LOW_SPEED
        {20, 20, 20, 2800, 1, 1, 0, 0, 0, 0, 0, 0}, '499. ID_EGOV_RPM_PID_ON
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '500. ID_EGOV_RAMP_UP_TIME
        {1, 1, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '501. ID_EGOV_PID_ON_TIME
        {0, 0, 0, 500, 1, 1, 0, 0, 0, 0, 0, 0} '502. ID_EGOV_RUNNING_STEPS
    }

    ''' <summary>
    ''' Every member has an explicit number, and the numbers run without gaps from 0 to 502, which
    ''' makes 503 settings. The number identifies a setting, not the position of the line. Moving a
    ''' line keeps its value, but inserting a member in the middle means renumbering every member
    ''' after it. Visual Basic accepts two members with the same value without an error, so a number
    ''' duplicated while renumbering compiles silently and makes two names point at the same
    ''' setting.
    ''' </summary>
    Public Enum ID_CALIB_DATA_GC2X_R3
        ''' <summary>
        ''' Member values double as row indexes of Parameter_array_GC2X_R3, whose row N carries the
        ''' label of member N. Array row 0 holds 1 and 1, then min 0 and max 2, with 1 in columns 4
        ''' and 5. Columns 0 and 1 are equal in every row and columns 6 to 11 are zero in every row.
        ''' A member added to this enum therefore needs a row at the same position in the array,
        ''' holding all twelve columns, or every later row drifts one place away from its name.
        ''' </summary>
        ID_POWER_ON_MODE = 0
        ''' <summary>
        ''' Array row 1 is the first of many on/off rows: value 1 within min 0 and max 1, with 1 in
        ''' both columns 4 and 5. The same 0 to 1 range recurs for rows 2, 3, 4, 7 and 12, and for
        ''' most *_EN members further down.
        ''' </summary>
        ID_POWER_ON_LAMP_TEST = 1
        ID_DEEP_SLEEP_ENABLE = 2
        ID_LOAD_HISTOGRAM_ENABLE = 3
        ID_AUTO_CLEAR_WARNINGS = 4
        ''' <summary>
        ''' Array row 5 defaults to 0 within 0 to 5, so six codes are accepted and the default is
        ''' the lowest.
        ''' </summary>
        ID_LANGUAGE_SUPPORT = 5
        ''' <summary>
        ''' Array row 6 defaults to 50, the midpoint of its 0 to 100 range.
        ''' </summary>
        ID_CONTRAST = 6
        ID_POWER_SAVE_MODE = 7
        ''' <summary>
        ''' Array row 8 allows three codes, 0 to 2, and defaults to the first.
        ''' </summary>
        ID_COMM_MODE = 8
        ''' <summary>
        ''' Array row 9 defaults to 26 and sets min 1 and max 247, the usual span of Modbus serial
        ''' slave addresses, so 0 falls outside the range.
        ''' </summary>
        ID_MODBUS_SLAVE_ID = 9
        ''' <summary>
        ''' Array row 10 defaults to 3 within 0 to 7. That is eight codes, and the stored figure is
        ''' a code, not a rate, since it never exceeds 7.
        ''' </summary>
        ID_MODBUS_BAUDRATE = 10
        ''' <summary>
        ''' Array row 11 allows codes 0 to 2 and defaults to 0.
        ''' </summary>
        ID_MODBUS_PARITYBIT = 11
        ID_BTS_FUEL_SAVER_EN = 12
        ''' <summary>
        ''' Array row 13 defaults to 120 within 120 to 600 and has 10 in column 5, the column the
        ''' array summary calls the scale divisor. Divided, the default reads 12.0 and the range
        ''' reads 12.0 to 60.0, so the default sits on the lower bound.
        ''' </summary>
        ID_BTS_VOLT_THRESH = 13
        ''' <summary>
        ''' Array row 14 defaults to 2 within 0 to 600.
        ''' </summary>
        ID_TMR_BTS_MON_ON = 14
        ''' <summary>
        ''' Array row 15 defaults to 1 and allows up to 999.
        ''' </summary>
        ID_TMR_BTS_BATT_CHARG = 15
        ID_CYCLIC_TIMER_EN = 16
        ''' <summary>
        ''' Array rows 17 and 18 share a 0 to 9999 range with default 1, the widest range among the
        ''' timer-like rows near the start of the enum.
        ''' </summary>
        ID_CYCLIC_DG_OFF_TIME = 17
        ID_CYCLIC_DG_ON_TIME = 18
        ''' <summary>
        ''' The two scheduler blocks have the same shape. Each schedule 2 member equals its schedule
        ''' 1 counterpart plus 6, so EN runs 19 to 25 and LOAD_EN runs 24 to 30. Array rows 19 to 24
        ''' and 25 to 30 hold identical defaults.
        ''' </summary>
        ID_SCHEDULER_EN_1 = 19
        ''' <summary>
        ''' Array row 20 holds 0 in its value, min, max and column 4. The table therefore gives no
        ''' range for this member, as is also true of the start time and DG on-time rows of both
        ''' schedules.
        ''' </summary>
        ID_SCHEDULER_OCCR_1 = 20
        ''' <summary>
        ''' Array row 21 defaults to 1 within 1 to 31, so 0 is below the allowed range.
        ''' </summary>
        ID_SCHEDULER_START_DAY_1 = 21
        ''' <summary>
        ''' Array row 22 stores 1200 as its default while min and max are both 0 and column 4 is 0,
        ''' so the table carries a value but no range.
        ''' </summary>
        ID_SCHEDULER_START_TIME_1 = 22
        ''' <summary>
        ''' Array row 23 defaults to 5 and, like row 22, has 0 for both min and max.
        ''' </summary>
        ID_SCHEDULER_DG_ON_TIME_1 = 23
        ID_SCHEDULER_LOAD_EN_1 = 24
        ''' <summary>
        ''' Schedule 2 starts here at 25, six above EN_1 at 19.
        ''' </summary>
        ID_SCHEDULER_EN_2 = 25
        ID_SCHEDULER_OCCR_2 = 26
        ID_SCHEDULER_START_DAY_2 = 27
        ID_SCHEDULER_START_TIME_2 = 28
        ID_SCHEDULER_DG_ON_TIME_2 = 29
        ID_SCHEDULER_LOAD_EN_2 = 30
        ''' <summary>
        ''' Array row 31 is an on/off row with default 1.
        ''' </summary>
        ID_NIGHT_MODE = 31
        ''' <summary>
        ''' Array row 32 defaults to 1 and holds no range, with 0 in min, max and column 4.
        ''' </summary>
        ID_NIGHT_MODE_START_TIME = 32
        ''' <summary>
        ''' Array row 33 defaults to 1 within 0 to 720.
        ''' </summary>
        ID_NIGHT_MODE_OFF_DURATION = 33
        'DIG IN A
        ID_DIG_IN_A_SOURCE = 34
        ''' <summary>
        ''' Each digital input takes five consecutive settings in the fixed order source, polarity,
        ''' action, activation and delay. Every such block has the same default shape in the array:
        ''' source 0 with no range, polarity 0 to 1, action 4 in 0 to 4, activation 2 in 0 to 3, and
        ''' delay 1 in 1 to 180.
        ''' </summary>
        ID_DIG_IN_A_POLARITY = 35
        ''' <summary>
        ''' Array row 36 defaults to 4, which equals its max, so the default is the last of five
        ''' action codes, 0 to 4.
        ''' </summary>
        ID_DIG_IN_A_ACTION = 36
        ''' <summary>
        ''' Array row 37 defaults to 2 of four activation codes, 0 to 3.
        ''' </summary>
        ID_DIG_IN_A_ACTIVATION = 37
        ''' <summary>
        ''' Array row 38 defaults to 1, which is also its min, and allows up to 180.
        ''' </summary>
        ID_DIG_IN_A_DELAY = 38
        'DIG In B
        ID_DIG_IN_B_SOURCE = 39
        ID_DIG_IN_B_POLARITY = 40
        ID_DIG_IN_B_ACTION = 41
        ID_DIG_IN_B_ACTIVATION = 42
        ID_DIG_IN_B_DELAY = 43
        'DIG In C
        ID_DIG_IN_C_SOURCE = 44
        ''' <summary>
        ''' C has letter index 2: source 34 + 10 = 44 and polarity 45.
        ''' </summary>
        ID_DIG_IN_C_POLARITY = 45
        ID_DIG_IN_C_ACTION = 46
        ID_DIG_IN_C_ACTIVATION = 47
        ID_DIG_IN_C_DELAY = 48
        'DIG In D
        ID_DIG_IN_D_SOURCE = 49
        ''' <summary>
        ''' D has letter index 3: polarity 35 + 15 = 50.
        ''' </summary>
        ID_DIG_IN_D_POLARITY = 50
        ID_DIG_IN_D_ACTION = 51
        ID_DIG_IN_D_ACTIVATION = 52
        ID_DIG_IN_D_DELAY = 53
        'DIG In E
        ID_DIG_IN_E_SOURCE = 54
        ''' <summary>
        ''' E has letter index 4: source 54 and polarity 55.
        ''' </summary>
        ID_DIG_IN_E_POLARITY = 55
        ID_DIG_IN_E_ACTION = 56
        ID_DIG_IN_E_ACTIVATION = 57
        ID_DIG_IN_E_DELAY = 58
        'DIG In F
        ID_DIG_IN_F_SOURCE = 59
        ''' <summary>
        ''' F has letter index 5: polarity 35 + 25 = 60.
        ''' </summary>
        ID_DIG_IN_F_POLARITY = 60
        ID_DIG_IN_F_ACTION = 61
        ID_DIG_IN_F_ACTIVATION = 62
        ID_DIG_IN_F_DELAY = 63
        'DIG In G
        ID_DIG_IN_G_SOURCE = 64
        ''' <summary>
        ''' G has letter index 6: source 64 and polarity 65.
        ''' </summary>
        ID_DIG_IN_G_POLARITY = 65
        ID_DIG_IN_G_ACTION = 66
        ID_DIG_IN_G_ACTIVATION = 67
        ID_DIG_IN_G_DELAY = 68
        'DIG In H
        ID_DIG_IN_H_SOURCE = 69
        ''' <summary>
        ''' H has letter index 7: polarity 35 + 35 = 70.
        ''' </summary>
        ID_DIG_IN_H_POLARITY = 70
        ID_DIG_IN_H_ACTION = 71
        ID_DIG_IN_H_ACTIVATION = 72
        ID_DIG_IN_H_DELAY = 73
        'DIG In I
        ID_DIG_IN_I_SOURCE = 74
        ID_DIG_IN_I_POLARITY = 75
        ID_DIG_IN_I_ACTION = 76
        ID_DIG_IN_I_ACTIVATION = 77
        ID_DIG_IN_I_DELAY = 78
        'ANLG SENS LOP RESISTIVE
        ID_AN_LOP_RES_SENS = 79
        'DIG In J
        ID_DIG_IN_J_SOURCE = 80
        ''' <summary>
        ''' J starts at 80 rather than 79 because ID_AN_LOP_RES_SENS takes 79.
        ''' </summary>
        ID_DIG_IN_J_POLARITY = 81
        ''' <summary>
        ''' The A-to-I formula would put J's source at 79. J instead runs 80 to 84, one higher, so
        ''' any code that derives an input's ID from its letter index must add one from J onward.
        ''' </summary>
        ID_DIG_IN_J_ACTION = 82
        ID_DIG_IN_J_ACTIVATION = 83
        ID_DIG_IN_J_DELAY = 84
        'ANLG SENS LOP RESISTIVE_CFG
        ID_LOP_RES_SHUTDOWN_EN = 85
        ''' <summary>
        ''' Array row 86 defaults to 98 within 0 to 98 and has divisor 10, so the default reads 9.8
        ''' and equals the maximum.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_THRESHOLD = 86
        ID_LOP_RES_WARNING_EN = 87
        ''' <summary>
        ''' Array row 88 defaults to 100 within 2 to 100 with divisor 10, which reads 10.0 within
        ''' 0.2 to 10.0. The warning range starts 0.2 above the shutdown range's 0.
        ''' </summary>
        ID_LOP_RES_WARNING_THRESHOLD = 88
        ''' <summary>
        ''' Array row 89 allows five codes, 0 to 4, the same range as the digital inputs' action
        ''' rows, and defaults to 0.
        ''' </summary>
        ID_LOP_RES_OC_EN = 89
        ''' <summary>
        ''' Ten R/V pairs follow, alternating R then V. Pair k sits at 90 + 2(k - 1) and 91 + 2(k -
        ''' 1), so R10 is 108 and V10 is 109.
        ''' </summary>
        ID_CUST_SENS_4_R1 = 90
        ''' <summary>
        ''' Curve point rows 90 to 109 hold a default value but 0 for min, max and column 4, so the
        ''' table gives them no range. Sensor 4's defaults pair R with V as 10/0, 30/1, 48/2, 64/3
        ''' and 80/4.
        ''' </summary>
        ID_CUST_SENS_4_V1 = 91
        ID_CUST_SENS_4_R2 = 92
        ID_CUST_SENS_4_V2 = 93
        ID_CUST_SENS_4_R3 = 94
        ID_CUST_SENS_4_V3 = 95
        ID_CUST_SENS_4_R4 = 96
        ID_CUST_SENS_4_V4 = 97
        ID_CUST_SENS_4_R5 = 98
        ID_CUST_SENS_4_V5 = 99
        ''' <summary>
        ''' From point 6 through point 10, every R row of sensor 4 holds 96 and every V row holds 5.
        ''' The last five points therefore repeat the same pair, and the default curve is flat past
        ''' point 5.
        ''' </summary>
        ID_CUST_SENS_4_R6 = 100
        ID_CUST_SENS_4_V6 = 101
        ID_CUST_SENS_4_R7 = 102
        ID_CUST_SENS_4_V7 = 103
        ID_CUST_SENS_4_R8 = 104
        ID_CUST_SENS_4_V8 = 105
        ID_CUST_SENS_4_R9 = 106
        ID_CUST_SENS_4_V9 = 107
        ID_CUST_SENS_4_R10 = 108
        ''' <summary>
        ''' V10 at 109 closes sensor 4's table. The next value, 110, is ID_AN_FUEL_LVL_SENS, whose
        ''' array row 110 defaults to 2 within 0 to 2.
        ''' </summary>
        ID_CUST_SENS_4_V10 = 109
        'ANLG SENS FUEL DRAW
        ID_AN_FUEL_LVL_SENS = 110
        'DIG IN K
        ID_DIG_IN_K_SOURCE = 111
        ''' <summary>
        ''' K occupies 111 to 115, directly after the single fuel level member at 110. It has the
        ''' same five-setting shape and the same defaults as A to J.
        ''' </summary>
        ID_DIG_IN_K_POLARITY = 112
        ID_DIG_IN_K_ACTION = 113
        ID_DIG_IN_K_ACTIVATION = 114
        ID_DIG_IN_K_DELAY = 115
        'ANLG SENS FUEL DRAW_CFG
        ID_LFL_SHUTDOWN_EN = 116
        ''' <summary>
        ''' Array row 117 defaults to 10 within 0 to 78, with divisor 1.
        ''' </summary>
        ID_LFL_SHUTDOWN_THRESHOLD = 117
        ID_LFL_WARNING_EN = 118
        ''' <summary>
        ''' Array row 119 defaults to 15 within 2 to 80. Both ends of this warning range sit 2 above
        ''' the shutdown range of array row 117.
        ''' </summary>
        ID_LFL_WARNING_THRESHOLD = 119
        ''' <summary>
        ''' Array row 120 defaults to 50 within 2 to 1000 and has 10 in column 4. Only a handful of
        ''' rows carry anything other than 0 or 1 in that column.
        ''' </summary>
        ID_GEN_TANK_SIZE = 120
        ID_FUEL_THEFT_ALARM_EN = 121
        ''' <summary>
        ''' Array row 122 defaults to 50 within 1 to 100.
        ''' </summary>
        ID_FUEL_THEFT_THRESHOLD = 122
        ''' <summary>
        ''' Array row 123 allows action codes 0 to 4 and defaults to 0.
        ''' </summary>
        ID_LFL_OC_ACTION = 123
        ''' <summary>
        ''' Array row 124 is an on/off row defaulting to 1.
        ''' </summary>
        ID_FUEL_LEVEL_REFERENCE = 124
        ''' <summary>
        ''' Same alternating layout of ten pairs starting at 125. Pair k is at 125 + 2(k - 1) and
        ''' one above, so V10 is 144.
        ''' </summary>
        ID_CUST_SENS_3_R1 = 125
        ''' <summary>
        ''' Sensor 3's default curve has strictly rising R values: 14, 22, 37, 74, 110, 139, 159,
        ''' 171, 174 and 184. V rises in steps of 10 from 0 to 80 and then jumps to 100 at point 10.
        ''' </summary>
        ID_CUST_SENS_3_V1 = 126
        ID_CUST_SENS_3_R2 = 127
        ID_CUST_SENS_3_V2 = 128
        ID_CUST_SENS_3_R3 = 129
        ID_CUST_SENS_3_V3 = 130
        ID_CUST_SENS_3_R4 = 131
        ID_CUST_SENS_3_V4 = 132
        ID_CUST_SENS_3_R5 = 133
        ID_CUST_SENS_3_V5 = 134
        ID_CUST_SENS_3_R6 = 135
        ID_CUST_SENS_3_V6 = 136
        ID_CUST_SENS_3_R7 = 137
        ID_CUST_SENS_3_V7 = 138
        ID_CUST_SENS_3_R8 = 139
        ID_CUST_SENS_3_V8 = 140
        ID_CUST_SENS_3_R9 = 141
        ID_CUST_SENS_3_V9 = 142
        ID_CUST_SENS_3_R10 = 143
        ''' <summary>
        ''' V10 defaults to 100, the largest V in sensor 3's curve. The next value, 145, is
        ''' ID_AN_ENG_TEMP_SENS, with default 2 within 0 to 2.
        ''' </summary>
        ID_CUST_SENS_3_V10 = 144
        'ANLG SENS ENGINE TEMP
        ID_AN_ENG_TEMP_SENS = 145
        'DIG IN L
        ID_DIG_IN_L_SOURCE = 146
        ''' <summary>
        ''' L takes 146 to 150, placed after the engine temperature sensor selector at 145, with the
        ''' usual input defaults.
        ''' </summary>
        ID_DIG_IN_L_POLARITY = 147
        ID_DIG_IN_L_ACTION = 148
        ID_DIG_IN_L_ACTIVATION = 149
        ID_DIG_IN_L_DELAY = 150
        'ANLG SENS ENGINE TEMP_CFG
        ID_ENG_TEMP_SHUTDOWN_EN = 151
        ''' <summary>
        ''' Array row 152 defaults to 110 within 27 to 300, with divisor 1.
        ''' </summary>
        ID_ENG_TEMP_SHUTDOWN_THRESHOLD = 152
        ID_ENG_TEMP_WARNING_EN = 153
        ''' <summary>
        ''' Array row 154 defaults to 25, which equals its min, within 25 to 298. This warning range
        ''' sits 2 below the shutdown range of array row 152 at both ends, and the warning enable at
        ''' array row 153 defaults to 0.
        ''' </summary>
        ID_ENG_TEMP_WARNING_THRESHOLD = 154
        ''' <summary>
        ''' Array row 155 allows codes 0 to 4 and defaults to 0.
        ''' </summary>
        ID_ENG_TEMP_OC_EN = 155
        ''' <summary>
        ''' Same alternating layout of ten pairs starting at 156, ending with V10 at 175.
        ''' </summary>
        ID_CUST_SENS_2_R1 = 156
        ''' <summary>
        ''' Sensor 2's curve runs the other way from sensors 3 and 4. R rises through 35, 50, 70,
        ''' 93, 120, 220, 458, 700, 850 and 1000, while V falls through 125, 110, 100, 90, 85, 65,
        ''' 45, 35, 30 and 25.
        ''' </summary>
        ID_CUST_SENS_2_V1 = 157
        ID_CUST_SENS_2_R2 = 158
        ID_CUST_SENS_2_V2 = 159
        ID_CUST_SENS_2_R3 = 160
        ID_CUST_SENS_2_V3 = 161
        ID_CUST_SENS_2_R4 = 162
        ID_CUST_SENS_2_V4 = 163
        ID_CUST_SENS_2_R5 = 164
        ID_CUST_SENS_2_V5 = 165
        ID_CUST_SENS_2_R6 = 166
        ID_CUST_SENS_2_V6 = 167
        ID_CUST_SENS_2_R7 = 168
        ID_CUST_SENS_2_V7 = 169
        ID_CUST_SENS_2_R8 = 170
        ID_CUST_SENS_2_V8 = 171
        ID_CUST_SENS_2_R9 = 172
        ID_CUST_SENS_2_V9 = 173
        ID_CUST_SENS_2_R10 = 174
        ''' <summary>
        ''' V10 defaults to 25, the lowest V in sensor 2's curve.
        ''' </summary>
        ID_CUST_SENS_2_V10 = 175

        'ANLG SENS S1 SELECTION & Configuration
        ID_ANLG_S1_SELECTION = 176
        'DIG IN M
        ID_DIG_IN_M_SOURCE = 177
        ''' <summary>
        ''' M takes 177 to 181, between ID_ANLG_S1_SELECTION at 176 and ID_ANLG_S1_THRESHOLD_TYPE at
        ''' 182, so the S1 settings are split around a digital input block. Array row 176 defaults
        ''' to 0 within 0 to 2.
        ''' </summary>
        ID_DIG_IN_M_POLARITY = 178
        ID_DIG_IN_M_ACTION = 179
        ID_DIG_IN_M_ACTIVATION = 180
        ID_DIG_IN_M_DELAY = 181
        'Threshold type selection
        ID_ANLG_S1_THRESHOLD_TYPE = 182
        'ANLG SENS S1 SELECTION & Configuration for Voltage threshold
        ID_ANLG_S1_SHUTDOWN_EN = 183
        ''' <summary>
        ''' Array row 184 repeats the LOP resistive shutdown row exactly: 98 within 0 to 98, with
        ''' divisor 10.
        ''' </summary>
        ID_ANLG_S1_SHUTDOWN_THRESHOLD = 184
        ID_ANLG_S1_WARNING_EN = 185
        ''' <summary>
        ''' Array row 186 repeats row 88: 100 within 2 to 100, with divisor 10.
        ''' </summary>
        ID_ANLG_S1_WARNING_THRESHOLD = 186
        ''' <summary>
        ''' Array row 187 allows codes 0 to 4.
        ''' </summary>
        ID_ANLG_S1_OC_EN = 187
        'ANLG SENS S1 for Temp threshold
        ID_ANLG_SHELT_TEMP_THRESHOLD = 188
        ''' <summary>
        ''' Array row 189 defaults to 10 within 1 to 100. Array row 188, just above it, defaults to
        ''' 110 within 25 to 300.
        ''' </summary>
        ID_ANLG_SHELT_TEMP_HYSTERESIS = 189
        ''' <summary>
        ''' Array row 190 defaults to 5, which equals its min, within 5 to 300.
        ''' </summary>
        ID_ANLG_SHELT_TEMP_DELAY = 190
        ''' <summary>
        ''' Array row 191 defaults to 1 within 1 to 720.
        ''' </summary>
        ID_ANLG_SHELT_TEMP_RUN_DURATION = 191
        ''' <summary>
        ''' Ten R/V pairs for S1, 192 to 211. R is always even and V always odd in this range.
        ''' </summary>
        ID_SENS_S1_R1 = 192
        ''' <summary>
        ''' Every S1 and S2 curve point row holds 0 in its value, min, max and column 4. Unlike the
        ''' CUST_SENS tables, these carry no default curve.
        ''' </summary>
        ID_SENS_S1_V1 = 193
        ID_SENS_S1_R2 = 194
        ID_SENS_S1_V2 = 195
        ID_SENS_S1_R3 = 196
        ID_SENS_S1_V3 = 197
        ID_SENS_S1_R4 = 198
        ID_SENS_S1_V4 = 199
        ID_SENS_S1_R5 = 200
        ID_SENS_S1_V5 = 201
        ID_SENS_S1_R6 = 202
        ID_SENS_S1_V6 = 203
        ID_SENS_S1_R7 = 204
        ID_SENS_S1_V7 = 205
        ID_SENS_S1_R8 = 206
        ID_SENS_S1_V8 = 207
        ID_SENS_S1_R9 = 208
        ID_SENS_S1_V9 = 209
        ID_SENS_S1_R10 = 210
        ID_SENS_S1_V10 = 211

        'ANLG SENS S2 SELECTION & Configuration
        ID_ANLG_S2_SELECTION = 212
        'DIG IN N
        ID_DIG_IN_N_SOURCE = 213
        ''' <summary>
        ''' N takes 213 to 217. S2 has no counterpart to S1's four SHELT_TEMP members, so S2 spans
        ''' 212 to 243 (32 values) while S1 spans 176 to 211 (36 values).
        ''' </summary>
        ID_DIG_IN_N_POLARITY = 214
        ID_DIG_IN_N_ACTION = 215
        ID_DIG_IN_N_ACTIVATION = 216
        ID_DIG_IN_N_DELAY = 217
        ''' <summary>
        ''' Array row 218 is a 0 to 1 selector defaulting to 0.
        ''' </summary>
        ID_ANLG_S2_THRESHOLD_TYPE = 218
        ID_ANLG_S2_SHUTDOWN_EN = 219
        ''' <summary>
        ''' Array row 220 repeats the S1 shutdown row: 98 within 0 to 98, with divisor 10.
        ''' </summary>
        ID_ANLG_S2_SHUTDOWN_THRESHOLD = 220
        ID_ANLG_S2_WARNING_EN = 221
        ID_ANLG_S2_WARNING_THRESHOLD = 222
        ID_ANLG_S2_OC_EN = 223
        ''' <summary>
        ''' Ten R/V pairs for S2, 224 to 243, following the same even/odd alternation as S1.
        ''' </summary>
        ID_SENS_S2_R1 = 224
        ''' <summary>
        ''' Ten zeroed point rows follow for S2, as for S1.
        ''' </summary>
        ID_SENS_S2_V1 = 225
        ID_SENS_S2_R2 = 226
        ID_SENS_S2_V2 = 227
        ID_SENS_S2_R3 = 228
        ID_SENS_S2_V3 = 229
        ID_SENS_S2_R4 = 230
        ID_SENS_S2_V4 = 231
        ID_SENS_S2_R5 = 232
        ID_SENS_S2_V5 = 233
        ID_SENS_S2_R6 = 234
        ID_SENS_S2_V6 = 235
        ID_SENS_S2_R7 = 236
        ID_SENS_S2_V7 = 237
        ID_SENS_S2_R8 = 238
        ID_SENS_S2_V8 = 239
        ID_SENS_S2_R9 = 240
        ID_SENS_S2_V9 = 241
        ID_SENS_S2_R10 = 242
        ID_SENS_S2_V10 = 243

        'ANLG SENS S3 SELECTION & Configuration
        ID_ANLG_S3_CURR_SELECTION = 244
        'DIG IN O
        ID_DIG_IN_O_SOURCE = 245
        ''' <summary>
        ''' O takes 245 to 249. Array row 244 offers four codes, 0 to 3, where the S1 and S2
        ''' selectors offer three. Array row 249 has min 0 where the other inputs' delay rows show
        ''' 1.
        ''' </summary>
        ID_DIG_IN_O_POLARITY = 246
        ID_DIG_IN_O_ACTION = 247
        ID_DIG_IN_O_ACTIVATION = 248
        ID_DIG_IN_O_DELAY = 249
        ''' <summary>
        ''' Array row 250 is a 0 to 1 selector defaulting to 0.
        ''' </summary>
        ID_ANLG_S3_THRESHOLD_TYPE = 250
        ID_ANLG_S3_CURR_SHUTDOWN_EN = 251
        ''' <summary>
        ''' Array row 252 defaults to 98 within 0 to 98 with divisor 10, the same shape as the S1
        ''' and S2 shutdown rows.
        ''' </summary>
        ID_ANLG_S3_CURR_SHUTDOWN_THRESHOLD = 252
        ID_ANLG_S3_CURR_WARNING_EN = 253
        ID_ANLG_S3_CURR_WARNING_THRESHOLD = 254
        ID_ANLG_S3_CURR_OC_EN = 255
        ID_SENS_S3_I1 = 256
        ID_SENS_S3_V1 = 257
        ID_SENS_S3_I2 = 258
        ID_SENS_S3_V2 = 259
        ID_SENS_S3_I3 = 260
        ID_SENS_S3_V3 = 261
        ID_SENS_S3_I4 = 262
        ID_SENS_S3_V4 = 263
        ID_SENS_S3_I5 = 264
        ID_SENS_S3_V5 = 265
        ID_SENS_S3_I6 = 266
        ID_SENS_S3_V6 = 267
        ID_SENS_S3_I7 = 268
        ID_SENS_S3_V7 = 269
        ID_SENS_S3_I8 = 270
        ID_SENS_S3_V8 = 271
        ID_SENS_S3_I9 = 272
        ID_SENS_S3_V9 = 273
        ID_SENS_S3_I10 = 274
        ''' <summary>
        ''' V10 at 275 ends S3. S4 starts at 276 with the same 32-value layout, so each S4 member
        ''' equals its S3 counterpart plus 32.
        ''' </summary>
        ID_SENS_S3_V10 = 275

        'ANLG SENS S4 SELECTION & Configuration
        ID_ANLG_S4_CURR_SELECTION = 276
        'DIG IN P
        ID_DIG_IN_P_SOURCE = 277
        ''' <summary>
        ''' P takes 277 to 281, which is 32 above O's 245 to 249.
        ''' </summary>
        ID_DIG_IN_P_POLARITY = 278
        ID_DIG_IN_P_ACTION = 279
        ID_DIG_IN_P_ACTIVATION = 280
        ID_DIG_IN_P_DELAY = 281
        ID_ANLG_S4_THRESHOLD_TYPE = 282
        ID_ANLG_S4_CURR_SHUTDOWN_EN = 283
        ''' <summary>
        ''' Array row 284 defaults to 10 within 0 to 100 with divisor 1. The S3 row at 252 instead
        ''' holds 98 within 0 to 98 with divisor 10.
        ''' </summary>
        ID_ANLG_S4_CURR_SHUTDOWN_THRESHOLD = 284
        ID_ANLG_S4_CURR_WARNING_EN = 285
        ''' <summary>
        ''' Array row 286 defaults to 20 within 0 to 100 with divisor 1, so its default sits above
        ''' the shutdown default of 10.
        ''' </summary>
        ID_ANLG_S4_CURR_WARNING_THRESHOLD = 286
        ID_ANLG_S4_CURR_OC_EN = 287
        ''' <summary>
        ''' Same I/V layout for S4, from 288 up to V10 at 307.
        ''' </summary>
        ID_SENS_S4_I1 = 288
        ''' <summary>
        ''' S4's point rows repeat S3's defaults, ending with 96/5 for points 6 to 10.
        ''' </summary>
        ID_SENS_S4_V1 = 289
        ID_SENS_S4_I2 = 290
        ID_SENS_S4_V2 = 291
        ID_SENS_S4_I3 = 292
        ID_SENS_S4_V3 = 293
        ID_SENS_S4_I4 = 294
        ID_SENS_S4_V4 = 295
        ID_SENS_S4_I5 = 296
        ID_SENS_S4_V5 = 297
        ID_SENS_S4_I6 = 298
        ID_SENS_S4_V6 = 299
        ID_SENS_S4_I7 = 300
        ID_SENS_S4_V7 = 301
        ID_SENS_S4_I8 = 302
        ID_SENS_S4_V8 = 303
        ID_SENS_S4_I9 = 304
        ID_SENS_S4_V9 = 305
        ID_SENS_S4_I10 = 306
        ID_SENS_S4_V10 = 307

        'DIG OUT A SELECTION
        ID_DIG_OUT_A_SOURCE = 308
        ''' <summary>
        ''' Each digital output takes two settings, source then polarity. The nine outputs, A to G
        ''' followed by PFC A and PFC B, fill 308 to 325.
        ''' </summary>
        ID_DIG_OUT_A_POLARITY = 309
        'DIG OUT B SELECTION 
        ID_DIG_OUT_B_SOURCE = 310
        ''' <summary>
        ''' For output index n, with A as 0, source is 308 + 2n and polarity is 309 + 2n. B has n =
        ''' 1, giving 310 and 311. G has n = 6, giving 320 and 321. PFC B has n = 8, giving 324 and
        ''' 325. Every source row has no range and every polarity row is 0 to 1, default 0.
        ''' </summary>
        ID_DIG_OUT_B_POLARITY = 311
        'DIG OUT C SELECTION
        ID_DIG_OUT_C_SOURCE = 312
        ID_DIG_OUT_C_POLARITY = 313
        'DIG OUT D SELECTION
        ID_DIG_OUT_D_SOURCE = 314
        ID_DIG_OUT_D_POLARITY = 315
        'DIG OUT E SELECTION
        ID_DIG_OUT_E_SOURCE = 316
        ID_DIG_OUT_E_POLARITY = 317
        'DIG OUT F SELECTION
        ID_DIG_OUT_F_SOURCE = 318
        ID_DIG_OUT_F_POLARITY = 319
        'DIG OUT G SELECTION
        ID_DIG_OUT_G_SOURCE = 320
        ID_DIG_OUT_G_POLARITY = 321
        'DIG OUT PFC A SELECTION
        ID_DIG_OUT_PFC_A_SOURCE = 322
        ''' <summary>
        ''' PFC A has n = 7: source 322 and polarity 323.
        ''' </summary>
        ID_DIG_OUT_PFC_A_POLARITY = 323
        'DIG OUT PFC B SELECTION
        ID_DIG_OUT_PFC_B_SOURCE = 324
        ID_DIG_OUT_PFC_B_POLARITY = 325

        'TIMER AND COUNTERS
        ID_TMR_OF_CRANKING = 326
        ''' <summary>
        ''' Array row 327 defaults to 5 within 2 to 60. Array row 326, the cranking timer just
        ''' above, defaults to 5 within 1 to 15.
        ''' </summary>
        ID_TMR_OF_CRANK_REST = 327
        ''' <summary>
        ''' Array rows 328 and 329 share a default of 5 within 0 to 300.
        ''' </summary>
        ID_TMR_MANUAL_MODE_START = 328
        ID_TMR_AUTO_MODE_START = 329
        ''' <summary>
        ''' Array row 330 defaults to 10, which equals its min, within 10 to 60.
        ''' </summary>
        ID_TMR_OF_MON_ON = 330
        ''' <summary>
        ''' Array row 331 defaults to 2 within 1 to 300. Array row 332 defaults to 3 within a
        ''' narrower 1 to 30.
        ''' </summary>
        ID_MON_COUNT_MAINS = 331
        ID_MON_COUNT_DG = 332
        ''' <summary>
        ''' Array row 333 defaults to 5 within 0 to 60.
        ''' </summary>
        ID_TMR_OF_WARM_UP = 333
        ''' <summary>
        ''' Array row 334 defaults to 5 within 0 to 600.
        ''' </summary>
        ID_TMR_OF_RETURN = 334
        ID_TMR_OF_COOLING = 335
        ''' <summary>
        ''' Array row 336 defaults to 10, which equals its min, within 10 to 120.
        ''' </summary>
        ID_TMR_OF_FAIL_TO_STOP = 336
        ID_TMR_OF_STOP_HOLD = 337
        ID_TMR_OF_TRANSFER = 338
        ''' <summary>
        ''' Array row 339 defaults to 30 within 5 to 1800.
        ''' </summary>
        ID_TMR_OF_POWER_SAVE = 339
        ID_TMR_OF_PAGE = 340
        ''' <summary>
        ''' Array row 341 defaults to 5, which equals its min, within 5 to 1800.
        ''' </summary>
        ID_TMR_OF_DEEP_SLEEP = 341
        ''' <summary>
        ''' Array row 342 defaults to 60 within 1 to 300.
        ''' </summary>
        ID_TMR_OF_AUDIBLE_ALARM = 342
        ''' <summary>
        ''' Array row 343 defaults to 600 within 1 to 720.
        ''' </summary>
        ID_TMR_OF_TEST_MODE = 343
        ''' <summary>
        ''' Array row 344 defaults to 100 within 10 to 1800. It is the last of the timer run that
        ''' starts at 326.
        ''' </summary>
        ID_TMR_OF_AUTO_CNFG_EXIT = 344

        ''' <summary>
        ''' Array row 345 stores 1 but has 0 for min, max and column 4, so the table gives no range.
        ''' </summary>
        ID_ALT_TYPE = 345
        ''' <summary>
        ''' Array row 346 defaults to 1 within 0 to 3.
        ''' </summary>
        ID_ALT_POLES = 346
        ID_ALT_SYS = 347
        ''' <summary>
        ''' Array row 348 defaults to 100, which equals its max, within 0 to 100. Array row 349
        ''' defaults to 50 within the same range.
        ''' </summary>
        ID_ALT_LOADING_VOLT = 348
        ID_ALT_LOADING_FREQ = 349
        ID_DG_PHASE_ROT_EN = 350
        ''' <summary>
        ''' Array row 351 allows codes 0 to 4, while the mains phase rotation action at array row
        ''' 394 allows only 0 to 1.
        ''' </summary>
        ID_DG_PHASE_ROT_ACTION = 351

        ID_AUTO_LOAD_TRANSFER = 352
        ID_ALT_WAVE_DETECTION_EN = 353

        ''' <summary>
        ''' The generator UV, OV, UF and OF blocks each hold shut enable, shut threshold, warn
        ''' enable and warn threshold at base, base + 1, base + 2 and base + 3, with bases 354, 358,
        ''' 362 and 366. Each shut enable defaults to 1 and each warn enable to 0.
        ''' </summary>
        ID_UV_SHUT_EN = 354
        ''' <summary>
        ''' Array row 355 defaults to 180 within 50 to 295. The warning row 357 defaults to 180
        ''' within 55 to 300, a range shifted 5 upward.
        ''' </summary>
        ID_UV_SHUT_THRESHOLD = 355
        ID_UV_WARN_EN = 356
        ID_UV_WARN_THRESHOLD = 357

        ID_OV_SHUT_EN = 358
        ''' <summary>
        ''' Array row 359 defaults to 260 within 105 to 350. The warning row 361 defaults to 260
        ''' within 100 to 345, a range shifted 5 downward.
        ''' </summary>
        ID_OV_SHUT_THRESHOLD = 359
        ID_OV_WARN_EN = 360
        ID_OV_WARN_THRESHOLD = 361

        ID_UF_SHUT_EN = 362
        ''' <summary>
        ''' Array row 363 has divisor 10: stored 450 within 100 to 590 reads 45.0 within 10.0 to
        ''' 59.0. The warning row 365 reads 45.0 within 11.0 to 60.0.
        ''' </summary>
        ID_UF_SHUT_THRESHOLD = 363
        ID_UF_WARN_EN = 364
        ID_UF_WARN_THRESHOLD = 365

        ID_OF_SHUT_EN = 366
        ''' <summary>
        ''' Array row 367 has divisor 10: stored 550 within 260 to 750 reads 55.0 within 26.0 to
        ''' 75.0. The warning row 369 reads 55.0 within 25.0 to 74.0.
        ''' </summary>
        ID_OF_SHUT_THRESHOLD = 367
        ID_OF_WARN_EN = 368
        ID_OF_WARN_THRESHOLD = 369

        ''' <summary>
        ''' Array row 370 defaults to 200 within 0 to 8000, the same maximum as the earth CT ratio
        ''' and LM rating rows.
        ''' </summary>
        ID_LOAD_CT_RATIO = 370
        ID_CM_OC_ACTION = 371
        ''' <summary>
        ''' Array row 372 defaults to 120 within 5 to 10000. Array row 371, just above it, defaults
        ''' to 4 within 0 to 4.
        ''' </summary>
        ID_CM_OC_THRESHOLD = 372
        ''' <summary>
        ''' Array row 373 defaults to 10 within 1 to 600.
        ''' </summary>
        ID_CM_OC_DELAY = 373

        ID_CT_LOCATION = 374
        ID_CURR_MONITOR = 375
        ''' <summary>
        ''' Array row 376 defaults to 40 within 0 to 8000.
        ''' </summary>
        ID_EARTH_CT_RATIO = 376
        ID_HIGH_CURR_ACTION = 377
        ''' <summary>
        ''' Array row 378 has divisor 10: stored 100 within 1 to 100 reads 10.0 within 0.1 to 10.0,
        ''' so the default is the maximum.
        ''' </summary>
        ID_HIGH_CURR_THRESHOLD = 378
        ID_CURR_DELAY = 379
        ID_LOW_CURR_ACTION = 380
        ''' <summary>
        ''' Array row 381 has divisor 10: stored 99 within 0 to 99 reads 9.9, again at the top of
        ''' the range.
        ''' </summary>
        ID_LOW_CURR_THRESHOLD = 381

        ''' <summary>
        ''' Array row 382 defaults to 40 within 0 to 8000.
        ''' </summary>
        ID_LM_RATING = 382
        ID_LM_ACTION = 383
        ''' <summary>
        ''' Array row 384 defaults to 110 within 50 to 150.
        ''' </summary>
        ID_LM_THRESHOLD = 384
        ID_LM_DELAY = 385
        ID_LM_UNBALANCE_ACTION = 386
        ''' <summary>
        ''' Array row 387 defaults to 10 within 5 to 200. The delay row 388 defaults to 10 within 1
        ''' to 600.
        ''' </summary>
        ID_LM_UNBALANCE_TH = 387
        ID_LM_UNBALANCE_DELAY = 388
        ID_LM_EXT_OVLD_TRIP_EN = 389
        ''' <summary>
        ''' Array row 390 defaults to 50, which equals its min, within 50 to 150.
        ''' </summary>
        ID_LM_EXT_OVLD_TRIP_THRESH = 390

        ID_MAINS_MON_ON = 391
        ''' <summary>
        ''' Array row 392 defaults to 1, while the generator's array row 347 defaults to 0; both use
        ''' a 0 to 1 range.
        ''' </summary>
        ID_MAINS_SYSTEM = 392
        ID_MAINS_PHASE_ROT_EN = 393
        ID_MAINS_PHASE_ROT_ACTION = 394
        ID_MAINS_PARTIAL_HEALTHY = 395

        ''' <summary>
        ''' Mains limits come as enable, trip and return triples at 396, 399, 402 and 405, each base
        ''' three above the last. Every enable row defaults to 1.
        ''' </summary>
        ID_MAINS_UV_EN = 396
        ''' <summary>
        ''' Array row 397 defaults to 150 within 50 to 298. The return row 398 defaults to 180
        ''' within 52 to 300, a range 2 higher at both ends.
        ''' </summary>
        ID_MAINS_UV_TRIP_THRESH = 397
        ID_MAINS_UV_RETURN_THRESH = 398

        ID_MAINS_OV_EN = 399
        ''' <summary>
        ''' Array row 400 defaults to 250 within 102 to 350. The return row 401 defaults to 280
        ''' within 100 to 348, a range 2 lower at both ends.
        ''' </summary>
        ID_MAINS_OV_TRIP_THRESH = 400
        ID_MAINS_OV_RETURN_THRESH = 401

        ID_MAINS_UF_EN = 402
        ''' <summary>
        ''' Array row 403 has divisor 10: stored 200 reads 20.0 within 10.0 to 59.0. The return row
        ''' 404 reads 30.0 within 11.0 to 60.0.
        ''' </summary>
        ID_MAINS_UF_TRIP_THRESH = 403
        ID_MAINS_UF_RETURN_THRESH = 404

        ID_MAINS_OF_EN = 405
        ''' <summary>
        ''' Array row 406 has divisor 10: stored 600 reads 60.0 within 26.0 to 75.0. The return row
        ''' 407 reads 65.0 within 25.0 to 74.0.
        ''' </summary>
        ID_MAINS_OF_TRIP_THRESH = 406
        ID_MAINS_OF_RETURN_THRESH = 407

        'STARTING
        ID_START_ATTEMPTS = 408
        ''' <summary>
        ''' Array row 409 is an on/off row. Array row 408, just above it, defaults to 3 within 1 to
        ''' 9.
        ''' </summary>
        ID_START_USE_LOP = 409
        ''' <summary>
        ''' Array row 410 has divisor 10: stored 40 within 5 to 100 reads 4.0 within 0.5 to 10.0.
        ''' </summary>
        ID_START_LOP_THRESHOLD = 410
        ID_MON_LLOP_BEFORE_CRANK = 411
        ID_MON_LOP_BEFORE_CRANK = 412
        ID_START_USE_LLOP = 413
        ''' <summary>
        ''' Array row 414 has divisor 10: stored 30 within 0 to 30 reads 3.0, the maximum.
        ''' </summary>
        ID_START_LLOP_DELAY = 414
        ''' <summary>
        ''' Array row 415 defaults to 20 within 10 to 70, with divisor 1.
        ''' </summary>
        ID_START_DISCONN_FREQ = 415
        ''' <summary>
        ''' Array row 416 defaults to 600 within 150 to 4000.
        ''' </summary>
        ID_START_DISCONN_RPM = 416
        ID_START_USE_CA_VOLT = 417
        ''' <summary>
        ''' Array row 418 has divisor 10: stored 50 within 50 to 300 reads 5.0, the minimum, within
        ''' 5.0 to 30.0.
        ''' </summary>
        ID_START_CA_THRESHOLD = 418

        ''' <summary>
        ''' Array row 419 defaults to 1 within four codes, 0 to 3.
        ''' </summary>
        ID_USE_MPU = 419
        ''' <summary>
        ''' Array row 420 defaults to 110 within 1 to 300.
        ''' </summary>
        ID_MPU_TEETH = 420
        ID_US_EN = 421
        ''' <summary>
        ''' Array row 422 defaults to 700 within 0 to 3600. Its delay row 423 defaults to 3 within 1
        ''' to 60.
        ''' </summary>
        ID_US_THRESHOLD = 422
        ID_US_DELAY = 423
        ''' <summary>
        ''' Array row 424 defaults to 1600 within 700 to 4000. Its delay row 425 defaults to 3
        ''' within 1 to 20.
        ''' </summary>
        ID_OS_L1_THRESHOLD = 424
        ID_OS_L1_DELAY = 425
        ''' <summary>
        ''' Array row 426 defaults to 100, which equals its min, within 100 to 200.
        ''' </summary>
        ID_OS_L2_THRESHOLD = 426

        'BATT DC
        ID_LOW_VBAT_ACTION = 427
        ''' <summary>
        ''' Array row 428 has divisor 10: stored 90 within 80 to 310 reads 9.0 within 8.0 to 31.0.
        ''' The action row 427 above it defaults to 2 within 0 to 4.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD = 428
        ID_LOW_VBAT_DELAY = 429
        ID_HIGH_VBAT_ACTION = 430
        ''' <summary>
        ''' Array row 431 has divisor 10: stored 180 within 90 to 320 reads 18.0 within 9.0 to 32.0.
        ''' Both battery delay rows default to 30 within 5 to 1800.
        ''' </summary>
        ID_HIGH_VBAT_THRESHOLD = 431
        ID_HIGH_VBAT_DELAY = 432

        'BATT CHARGER Alt
        ID_CA_ACTION = 433
        ''' <summary>
        ''' Array row 434 has divisor 10: stored 100 within 0 to 350 reads 10.0. The action row 433
        ''' defaults to 4, its maximum.
        ''' </summary>
        ID_CA_THRESHOLD = 434
        ''' <summary>
        ''' Array row 435 defaults to 30 within 5 to 60.
        ''' </summary>
        ID_CA_DELAY = 435

        'PREHEATING TIMER
        ID_PH_TIMER = 436
        ''' <summary>
        ''' Array row 437 is an off-by-default on/off row. The timer row 436 above it defaults to 1
        ''' within 1 to 900.
        ''' </summary>
        ID_PH_TEMP_EN = 437
        ''' <summary>
        ''' Array row 438 defaults to 60 within 10 to 300.
        ''' </summary>
        ID_PH_TEMP_VALUE = 438

        'MAINTENANCE REQ ALARM
        ID_FILT_MAINT_ACTION = 439
        ''' <summary>
        ''' Array row 440 defaults to 100 within 10 to 65000, the largest maximum anywhere in the
        ''' table, and it has 10 in column 4.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD = 440
        ''' <summary>
        ''' Array rows 441 to 443 hold 0 in their value, min, max and column 4, so the table gives
        ''' these three no default and no range.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_DAY = 441
        ID_FILT_MAINT_THRESHOLD_MONTH = 442
        ID_FILT_MAINT_THRESHOLD_YEAR = 443


        ''' <summary>
        ''' Array row 444 is a 0 to 1 selector defaulting to 0, the first of the governor settings
        ''' that run to the end of the enum.
        ''' </summary>
        ID_EGOV_ACT_APPLICATION = 444
        ''' <summary>
        ''' Array row 445 defaults to 4 within 1 to 10.
        ''' </summary>
        ID_EGOV_ACT_SPEED = 445
        ID_EGOV_DIR = 446
        ID_EGOV_GOV_MODE = 447
        ''' <summary>
        ''' Array row 448 defaults to 600, which equals its min, within 600 to 3000, and has 10 in
        ''' column 4.
        ''' </summary>
        ID_EGOV_RPM_RECOVERY = 448
        ID_EGOV_VLT_LOW_RECOVERY = 449
        ''' <summary>
        ''' Array rows 450 and 451 share a 0 to 100 range with 10 in column 4. Entry defaults to 0
        ''' and exit to 100, the two ends of that range.
        ''' </summary>
        ID_EGOV_LOW_LOAD_LIMIT_ENTRY = 450
        ID_EGOV_LOW_LOAD_LIMIT_EXIT = 451
        ''' <summary>
        ''' Array row 452 defaults to 25 within 10 to 300. It is the only row with 15 in column 4.
        ''' </summary>
        ID_EGOV_RECOVERY_TIME = 452
        ''' <summary>
        ''' Array row 453 defaults to 100 within 0 to 300. The recovery row 449 above it shares the
        ''' range but defaults to 0.
        ''' </summary>
        ID_EGOV_VLT_LOW_SATURATION = 453
        ''' <summary>
        ''' Array rows 454 and 455 both default to 50, which equals their max, within 1 to 50.
        ''' </summary>
        ID_EGOV_RPM_LIMIT_UP = 454
        ID_EGOV_RPM_LIMIT_DOWN = 455
        ''' <summary>
        ''' Eleven RPM/LOAD pairs alternate here. R k is at 456 + 2(k - 1) and L k is one higher, so
        ''' R11 is 476 and L11 is 477.
        ''' </summary>
        ID_EGOV_RPM_R1 = 456
        ''' <summary>
        ''' The RPM and load point rows, 456 to 477, all have 0 for min, max and column 4, so only
        ''' default values are stored. Point 1 holds R 1 and L 100, and point 2 holds R 100 and L
        ''' 1500.
        ''' </summary>
        ID_EGOV_LOAD_L1 = 457
        ID_EGOV_RPM_R2 = 458
        ID_EGOV_LOAD_L2 = 459
        ID_EGOV_RPM_R3 = 460
        ID_EGOV_LOAD_L3 = 461
        ID_EGOV_RPM_R4 = 462
        ID_EGOV_LOAD_L4 = 463
        ID_EGOV_RPM_R5 = 464
        ID_EGOV_LOAD_L5 = 465
        ID_EGOV_RPM_R6 = 466
        ID_EGOV_LOAD_L6 = 467
        ''' <summary>
        ''' Point 7 holds R 0 and L 1. Point 8 holds 1600 for both R and L, and R9 also holds 1600.
        ''' </summary>
        ID_EGOV_RPM_R7 = 468
        ID_EGOV_LOAD_L7 = 469
        ID_EGOV_RPM_R8 = 470
        ID_EGOV_LOAD_L8 = 471
        ID_EGOV_RPM_R9 = 472
        ID_EGOV_LOAD_L9 = 473
        ''' <summary>
        ''' Points 10 and 11, at 474 to 477, default to 0 in every column except column 5.
        ''' </summary>
        ID_EGOV_RPM_R10 = 474
        ID_EGOV_LOAD_L10 = 475
        ID_EGOV_RPM_R11 = 476
        ID_EGOV_LOAD_L11 = 477
        ''' <summary>
        ''' Array row 478 offers four codes, 0 to 3. Array row 479, just below it, offers five
        ''' codes, 0 to 4.
        ''' </summary>
        ID_EGOV_SET_POINT_SELECTION = 478
        ID_EGOV_PERCENT_DROOP = 479
        ''' <summary>
        ''' Array row 480 defaults to 500, which equals its min, within 500 to 4000, and has 10 in
        ''' column 4.
        ''' </summary>
        ID_EGOV_SET_SPEED = 480
        ''' <summary>
        ''' The GEN block at 480 to 487 and the ENG block at 488 to 495 line up member for member,
        ''' eight apart. ENG_KP is 481 + 8 = 489, and each pair of rows holds identical defaults and
        ''' ranges.
        ''' </summary>
        ID_EGOV_GEN_KP = 481
        ''' <summary>
        ''' Array row 482 allows 0 to 2000, twice the 0 to 1000 of the KP, KD and dither rows beside
        ''' it. The ENG copy at array row 490 does the same.
        ''' </summary>
        ID_EGOV_GEN_KI = 482
        ID_EGOV_GEN_KD = 483
        ID_EGOV_GEN_DITHER = 484
        ''' <summary>
        ''' Array row 485 has divisor 10, so its 0 to 1000 range reads 0 to 100.0. Array row 493
        ''' matches it.
        ''' </summary>
        ID_EGOV_GEN_GAIN_SCHEDULE = 485
        ID_EGOV_GEN_LOADING_FAC = 486
        ID_EGOV_GEN_UNLOADING_FAC = 487
        ''' <summary>
        ''' Array row 488 copies row 480: 500 within 500 to 4000, with 10 in column 4.
        ''' </summary>
        ID_EGOV_ENG_SET_SPEED = 488
        ID_EGOV_ENG_KP = 489
        ID_EGOV_ENG_KI = 490
        ID_EGOV_ENG_KD = 491
        ID_EGOV_ENG_DITHER = 492
        ID_EGOV_ENG_GAIN_SCHEDULE = 493
        ID_EGOV_ENG_LOADING_FAC = 494
        ID_EGOV_ENG_UNLOADING_FAC = 495
        ''' <summary>
        ''' Array row 496 defaults to 50, which equals its min, within 50 to 5000, and has 10 in
        ''' column 4.
        ''' </summary>
        ID_EGOV_CRANK_BOOST = 496
        ''' <summary>
        ''' Array row 497 defaults to 0 within 0 to 180.
        ''' </summary>
        ID_EGOV_INIT_LOW_SPEED_DELAY = 497
        ''' <summary>
        ''' Array row 498 defaults to 500, which equals its min, within 500 to 1800.
        ''' </summary>
        ID_EGOV_INIT_LOW_SPEED = 498
        ''' <summary>
        ''' Array row 499 defaults to 20, which equals its min, within 20 to 2800.
        ''' </summary>
        ID_EGOV_RPM_PID_ON = 499
        ''' <summary>
        ''' Array rows 500 and 501 share default 1 within 1 to 180. The final row, 502, defaults to
        ''' 0 within 0 to 500.
        ''' </summary>
        ID_EGOV_RAMP_UP_TIME = 500
        ID_EGOV_PID_ON_TIME = 501
        ''' <summary>
        ''' This is the highest value. A setting added after it takes 503 to keep the range
        ''' contiguous.
        ''' </summary>
        ID_EGOV_RUNNING_STEPS = 502


    End Enum



End Module
