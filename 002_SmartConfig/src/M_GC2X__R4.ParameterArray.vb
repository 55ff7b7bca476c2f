Imports SmartConfig.M_U_GC2X_Burner
Imports SmartConfig.M_U_GC2X_BurnerR4

Partial Module M_GC2X__R4

    ''' <summary>
    ''' One row per ID_CALIB_DATA_GC2X_R4 member (503 rows) and 12 columns: value, second value, min, max, ...,
    ''' scale divisor in column 5. The factory values are not held here yet.
    ''' </summary>
    Friend Parameter_array_GC2X_R4(,) As Integer = {
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '0. ID_POWER_ON_MODE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '1. ID_POWER_ON_LAMP_TEST
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '2. ID_DEEP_SLEEP_ENABLE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '3. ID_LOAD_HISTOGRAM_ENABLE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '4. ID_AUTO_CLEAR_WARNINGS
        {0, 0, 0, 5, 1, 1, 0, 0, 0, 0, 0, 0}, '5. ID_LANGUAGE_SUPPORT
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '6. ID_CONTRAST
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '7. ID_POWER_SAVE_MODE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '8. ID_COMM_MODE
        {2, 2, 1, 247, 1, 1, 0, 0, 0, 0, 0, 0}, '9. ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 0, 0, 0, 0, 0}, '10. ID_MODBUS_BAUDRATE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '11. ID_MODBUS_PARITYBIT
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '12. ID_BTS_FUEL_SAVER_EN
        {600, 600, 120, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '13. ID_BTS_VOLT_THRESH
        {20, 20, 0, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '14. ID_TMR_BTS_MON_ON
        {270, 270, 0, 999, 1, 1, 0, 0, 0, 0, 0, 0}, '15. ID_TMR_BTS_BATT_CHARG
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '16. ID_CYCLIC_TIMER_EN
        {15, 15, 0, 9999, 1, 1, 0, 0, 0, 0, 0, 0}, '17. ID_CYCLIC_DG_OFF_TIME
        {15, 15, 0, 9999, 1, 1, 0, 0, 0, 0, 0, 0}, '18. ID_CYCLIC_DG_ON_TIME
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '19. ID_SCHEDULER_EN_1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '20. ID_SCHEDULER_OCCR_1
        {1, 1, 1, 31, 1, 1, 0, 0, 0, 0, 0, 0}, '21. ID_SCHEDULER_START_DAY_1
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '22. ID_SCHEDULER_START_TIME_1
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '23. ID_SCHEDULER_DG_ON_TIME_1
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '24. ID_SCHEDULER_LOAD_EN_1
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '25. ID_SCHEDULER_EN_2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '26. ID_SCHEDULER_OCCR_2
        {1, 1, 1, 31, 1, 1, 0, 0, 0, 0, 0, 0}, '27. ID_SCHEDULER_START_DAY_2
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '28. ID_SCHEDULER_START_TIME_2
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '29. ID_SCHEDULER_DG_ON_TIME_2
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '30. ID_SCHEDULER_LOAD_EN_2
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '31. ID_NIGHT_MODE
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '32. ID_NIGHT_MODE_START_TIME
        {10, 10, 0, 720, 1, 1, 0, 0, 0, 0, 0, 0}, '33. ID_NIGHT_MODE_OFF_DURATION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '34. ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '35. ID_DIG_IN_A_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '36. ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '37. ID_DIG_IN_A_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '38. ID_DIG_IN_A_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '39. ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '40. ID_DIG_IN_B_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '41. ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '42. ID_DIG_IN_B_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '43. ID_DIG_IN_B_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '44. ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '45. ID_DIG_IN_C_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '46. ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '47. ID_DIG_IN_C_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '48. ID_DIG_IN_C_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '49. ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '50. ID_DIG_IN_D_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '51. ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '52. ID_DIG_IN_D_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '53. ID_DIG_IN_D_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '54. ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '55. ID_DIG_IN_E_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '56. ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '57. ID_DIG_IN_E_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '58. ID_DIG_IN_E_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '59. ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '60. ID_DIG_IN_F_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '61. ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '62. ID_DIG_IN_F_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '63. ID_DIG_IN_F_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '64. ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '65. ID_DIG_IN_G_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '66. ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '67. ID_DIG_IN_G_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '68. ID_DIG_IN_G_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '69. ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '70. ID_DIG_IN_H_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '71. ID_DIG_IN_H_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '72. ID_DIG_IN_H_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '73. ID_DIG_IN_H_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '74. ID_DIG_IN_I_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '75. ID_DIG_IN_I_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '76. ID_DIG_IN_I_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '77. ID_DIG_IN_I_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '78. ID_DIG_IN_I_DELAY
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '79. ID_AN_LOP_RES_SENS
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '80. ID_DIG_IN_J_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '81. ID_DIG_IN_J_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '82. ID_DIG_IN_J_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '83. ID_DIG_IN_J_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '84. ID_DIG_IN_J_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '85. ID_LOP_RES_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '86. ID_LOP_RES_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '87. ID_LOP_RES_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '88. ID_LOP_RES_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '89. ID_LOP_RES_OC_EN
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '90. ID_CUST_SENS_4_R1
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '91. ID_CUST_SENS_4_V1
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '92. ID_CUST_SENS_4_R2
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '93. ID_CUST_SENS_4_V2
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '94. ID_CUST_SENS_4_R3
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '95. ID_CUST_SENS_4_V3
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '96. ID_CUST_SENS_4_R4
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '97. ID_CUST_SENS_4_V4
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '98. ID_CUST_SENS_4_R5
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '99. ID_CUST_SENS_4_V5
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '100. ID_CUST_SENS_4_R6
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '101. ID_CUST_SENS_4_V6
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '102. ID_CUST_SENS_4_R7
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '103. ID_CUST_SENS_4_V7
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '104. ID_CUST_SENS_4_R8
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '105. ID_CUST_SENS_4_V8
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '106. ID_CUST_SENS_4_R9
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '107. ID_CUST_SENS_4_V9
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '108. ID_CUST_SENS_4_R10
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '109. ID_CUST_SENS_4_V10
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '110. ID_AN_FUEL_LVL_SENS
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '111. ID_DIG_IN_K_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '112. ID_DIG_IN_K_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '113. ID_DIG_IN_K_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '114. ID_DIG_IN_K_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '115. ID_DIG_IN_K_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '116. ID_LFL_SHUTDOWN_EN
        {10, 10, 0, 78, 1, 1, 0, 0, 0, 0, 0, 0}, '117. ID_LFL_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '118. ID_LFL_WARNING_EN
        {12, 12, 2, 80, 1, 1, 0, 0, 0, 0, 0, 0}, '119. ID_LFL_WARNING_THRESHOLD
        {100, 100, 2, 1000, 10, 1, 0, 0, 0, 0, 0, 0}, '120. ID_GEN_TANK_SIZE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '121. ID_FUEL_THEFT_ALARM_EN
        {50, 50, 1, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '122. ID_FUEL_THEFT_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '123. ID_LFL_OC_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '124. ID_FUEL_LEVEL_REFERENCE
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '125. ID_CUST_SENS_3_R1
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '126. ID_CUST_SENS_3_V1
        {200, 200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '127. ID_CUST_SENS_3_R2
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '128. ID_CUST_SENS_3_V2
        {300, 300, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '129. ID_CUST_SENS_3_R3
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '130. ID_CUST_SENS_3_V3
        {400, 400, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '131. ID_CUST_SENS_3_R4
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '132. ID_CUST_SENS_3_V4
        {500, 500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '133. ID_CUST_SENS_3_R5
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '134. ID_CUST_SENS_3_V5
        {600, 600, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '135. ID_CUST_SENS_3_R6
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '136. ID_CUST_SENS_3_V6
        {700, 700, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '137. ID_CUST_SENS_3_R7
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '138. ID_CUST_SENS_3_V7
        {800, 800, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '139. ID_CUST_SENS_3_R8
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '140. ID_CUST_SENS_3_V8
        {900, 900, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '141. ID_CUST_SENS_3_R9
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '142. ID_CUST_SENS_3_V9
        {1000, 1000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '143. ID_CUST_SENS_3_R10
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '144. ID_CUST_SENS_3_V10
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '145. ID_AN_ENG_TEMP_SENS
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '146. ID_DIG_IN_L_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '147. ID_DIG_IN_L_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '148. ID_DIG_IN_L_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '149. ID_DIG_IN_L_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '150. ID_DIG_IN_L_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '151. ID_ENG_TEMP_SHUTDOWN_EN
        {27, 27, 27, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '152. ID_ENG_TEMP_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '153. ID_ENG_TEMP_WARNING_EN
        {25, 25, 25, 298, 1, 1, 0, 0, 0, 0, 0, 0}, '154. ID_ENG_TEMP_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '155. ID_ENG_TEMP_OC_EN
        {400, 400, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '156. ID_CUST_SENS_2_R1
        {85, 85, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '157. ID_CUST_SENS_2_V1
        {800, 800, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '158. ID_CUST_SENS_2_R2
        {75, 75, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '159. ID_CUST_SENS_2_V2
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '160. ID_CUST_SENS_2_R3
        {65, 65, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '161. ID_CUST_SENS_2_V3
        {1600, 1600, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '162. ID_CUST_SENS_2_R4
        {55, 55, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '163. ID_CUST_SENS_2_V4
        {2000, 2000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '164. ID_CUST_SENS_2_R5
        {45, 45, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '165. ID_CUST_SENS_2_V5
        {2400, 2400, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '166. ID_CUST_SENS_2_R6
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '167. ID_CUST_SENS_2_V6
        {2800, 2800, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '168. ID_CUST_SENS_2_R7
        {25, 25, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '169. ID_CUST_SENS_2_V7
        {3200, 3200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '170. ID_CUST_SENS_2_R8
        {15, 15, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '171. ID_CUST_SENS_2_V8
        {3600, 3600, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '172. ID_CUST_SENS_2_R9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '173. ID_CUST_SENS_2_V9
        {4000, 4000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '174. ID_CUST_SENS_2_R10
        {-5, -5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '175. ID_CUST_SENS_2_V10
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '176. ID_ANLG_S1_SELECTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '177. ID_DIG_IN_M_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '178. ID_DIG_IN_M_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '179. ID_DIG_IN_M_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '180. ID_DIG_IN_M_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '181. ID_DIG_IN_M_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '182. ID_ANLG_S1_THRESHOLD_TYPE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '183. ID_ANLG_S1_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '184. ID_ANLG_S1_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '185. ID_ANLG_S1_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '186. ID_ANLG_S1_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '187. ID_ANLG_S1_OC_EN
        {60, 60, 25, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '188. ID_ANLG_SHELT_TEMP_THRESHOLD
        {5, 5, 1, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '189. ID_ANLG_SHELT_TEMP_HYSTERESIS
        {10, 10, 5, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '190. ID_ANLG_SHELT_TEMP_DELAY
        {60, 60, 1, 720, 1, 1, 0, 0, 0, 0, 0, 0}, '191. ID_ANLG_SHELT_TEMP_RUN_DURATION
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '192. ID_SENS_S1_R1
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '193. ID_SENS_S1_V1
        {200, 200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '194. ID_SENS_S1_R2
        {200, 200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '195. ID_SENS_S1_V2
        {300, 300, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '196. ID_SENS_S1_R3
        {300, 300, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '197. ID_SENS_S1_V3
        {400, 400, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '198. ID_SENS_S1_R4
        {400, 400, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '199. ID_SENS_S1_V4
        {500, 500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '200. ID_SENS_S1_R5
        {500, 500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '201. ID_SENS_S1_V5
        {600, 600, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '202. ID_SENS_S1_R6
        {600, 600, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '203. ID_SENS_S1_V6
        {700, 700, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '204. ID_SENS_S1_R7
        {700, 700, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '205. ID_SENS_S1_V7
        {800, 800, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '206. ID_SENS_S1_R8
        {800, 800, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '207. ID_SENS_S1_V8
        {900, 900, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '208. ID_SENS_S1_R9
        {900, 900, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '209. ID_SENS_S1_V9
        {1000, 1000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '210. ID_SENS_S1_R10
        {1000, 1000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '211. ID_SENS_S1_V10
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '212. ID_ANLG_S2_SELECTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '213. ID_DIG_IN_N_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '214. ID_DIG_IN_N_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '215. ID_DIG_IN_N_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '216. ID_DIG_IN_N_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '217. ID_DIG_IN_N_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '218. ID_ANLG_S2_THRESHOLD_TYPE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '219. ID_ANLG_S2_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '220. ID_ANLG_S2_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '221. ID_ANLG_S2_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '222. ID_ANLG_S2_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '223. ID_ANLG_S2_OC_EN
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '224. ID_SENS_S2_R1
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '225. ID_SENS_S2_V1
        {200, 200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '226. ID_SENS_S2_R2
        {200, 200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '227. ID_SENS_S2_V2
        {300, 300, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '228. ID_SENS_S2_R3
        {300, 300, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '229. ID_SENS_S2_V3
        {400, 400, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '230. ID_SENS_S2_R4
        {400, 400, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '231. ID_SENS_S2_V4
        {500, 500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '232. ID_SENS_S2_R5
        {500, 500, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '233. ID_SENS_S2_V5
        {600, 600, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '234. ID_SENS_S2_R6
        {600, 600, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '235. ID_SENS_S2_V6
        {700, 700, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '236. ID_SENS_S2_R7
        {700, 700, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '237. ID_SENS_S2_V7
        {800, 800, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '238. ID_SENS_S2_R8
        {800, 800, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '239. ID_SENS_S2_V8
        {900, 900, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '240. ID_SENS_S2_R9
        {900, 900, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '241. ID_SENS_S2_V9
        {1000, 1000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '242. ID_SENS_S2_R10
        {1000, 1000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '243. ID_SENS_S2_V10
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '244. ID_ANLG_S3_CURR_SELECTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '245. ID_DIG_IN_O_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '246. ID_DIG_IN_O_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '247. ID_DIG_IN_O_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '248. ID_DIG_IN_O_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '249. ID_DIG_IN_O_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '250. ID_ANLG_S3_THRESHOLD_TYPE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '251. ID_ANLG_S3_CURR_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '252. ID_ANLG_S3_CURR_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '253. ID_ANLG_S3_CURR_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '254. ID_ANLG_S3_CURR_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '255. ID_ANLG_S3_CURR_OC_EN
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '256. ID_SENS_S3_I1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '257. ID_SENS_S3_V1
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '258. ID_SENS_S3_I2
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '259. ID_SENS_S3_V2
        {6, 6, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '260. ID_SENS_S3_I3
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '261. ID_SENS_S3_V3
        {8, 8, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '262. ID_SENS_S3_I4
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '263. ID_SENS_S3_V4
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '264. ID_SENS_S3_I5
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '265. ID_SENS_S3_V5
        {12, 12, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '266. ID_SENS_S3_I6
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '267. ID_SENS_S3_V6
        {14, 14, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '268. ID_SENS_S3_I7
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '269. ID_SENS_S3_V7
        {16, 16, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '270. ID_SENS_S3_I8
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '271. ID_SENS_S3_V8
        {18, 18, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '272. ID_SENS_S3_I9
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '273. ID_SENS_S3_V9
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '274. ID_SENS_S3_I10
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '275. ID_SENS_S3_V10
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '276. ID_ANLG_S4_CURR_SELECTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '277. ID_DIG_IN_P_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '278. ID_DIG_IN_P_POLARITY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '279. ID_DIG_IN_P_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '280. ID_DIG_IN_P_ACTIVATION
        {1, 1, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '281. ID_DIG_IN_P_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '282. ID_ANLG_S4_THRESHOLD_TYPE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '283. ID_ANLG_S4_CURR_SHUTDOWN_EN
        {20, 20, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '284. ID_ANLG_S4_CURR_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '285. ID_ANLG_S4_CURR_WARNING_EN
        {30, 30, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '286. ID_ANLG_S4_CURR_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '287. ID_ANLG_S4_CURR_OC_EN
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '288. ID_SENS_S4_I1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '289. ID_SENS_S4_V1
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '290. ID_SENS_S4_I2
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '291. ID_SENS_S4_V2
        {6, 6, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '292. ID_SENS_S4_I3
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '293. ID_SENS_S4_V3
        {8, 8, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '294. ID_SENS_S4_I4
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '295. ID_SENS_S4_V4
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '296. ID_SENS_S4_I5
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '297. ID_SENS_S4_V5
        {12, 12, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '298. ID_SENS_S4_I6
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '299. ID_SENS_S4_V6
        {14, 14, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '300. ID_SENS_S4_I7
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '301. ID_SENS_S4_V7
        {16, 16, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '302. ID_SENS_S4_I8
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '303. ID_SENS_S4_V8
        {18, 18, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '304. ID_SENS_S4_I9
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '305. ID_SENS_S4_V9
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '306. ID_SENS_S4_I10
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '307. ID_SENS_S4_V10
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
        {3, 3, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '328. ID_TMR_MANUAL_MODE_START
        {3, 3, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '329. ID_TMR_AUTO_MODE_START
        {10, 10, 10, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '330. ID_TMR_OF_MON_ON
        {2, 2, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '331. ID_MON_COUNT_MAINS
        {3, 3, 1, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '332. ID_MON_COUNT_DG
        {3, 3, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '333. ID_TMR_OF_WARM_UP
        {5, 5, 0, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '334. ID_TMR_OF_RETURN
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '335. ID_TMR_OF_COOLING
        {30, 30, 10, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '336. ID_TMR_OF_FAIL_TO_STOP
        {10, 10, 0, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '337. ID_TMR_OF_STOP_HOLD
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '338. ID_TMR_OF_TRANSFER
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '339. ID_TMR_OF_POWER_SAVE
        {3, 3, 1, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '340. ID_TMR_OF_PAGE
        {10, 10, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '341. ID_TMR_OF_DEEP_SLEEP
        {5, 5, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '342. ID_TMR_OF_AUDIBLE_ALARM
        {3, 3, 1, 720, 1, 1, 0, 0, 0, 0, 0, 0}, '343. ID_TMR_OF_TEST_MODE
        {10, 10, 10, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '344. ID_TMR_OF_AUTO_CNFG_EXIT
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '345. ID_ALT_TYPE
        {1, 1, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '346. ID_ALT_POLES
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '347. ID_ALT_SYS
        {55, 55, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '348. ID_ALT_LOADING_VOLT
        {45, 45, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '349. ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '350. ID_DG_PHASE_ROT_EN
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '351. ID_DG_PHASE_ROT_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '352. ID_AUTO_LOAD_TRANSFER
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '353. ID_ALT_WAVE_DETECTION_EN
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '354. ID_UV_SHUT_EN
        {55, 55, 50, 295, 1, 1, 0, 0, 0, 0, 0, 0}, '355. ID_UV_SHUT_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '356. ID_UV_WARN_EN
        {90, 90, 55, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '357. ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '358. ID_OV_SHUT_EN
        {280, 280, 105, 350, 1, 1, 0, 0, 0, 0, 0, 0}, '359. ID_OV_SHUT_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '360. ID_OV_WARN_EN
        {270, 270, 100, 345, 1, 1, 0, 0, 0, 0, 0, 0}, '361. ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '362. ID_UF_SHUT_EN
        {450, 450, 100, 590, 1, 10, 0, 0, 0, 0, 0, 0}, '363. ID_UF_SHUT_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '364. ID_UF_WARN_EN
        {470, 470, 110, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '365. ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '366. ID_OF_SHUT_EN
        {550, 550, 260, 750, 1, 10, 0, 0, 0, 0, 0, 0}, '367. ID_OF_SHUT_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '368. ID_OF_WARN_EN
        {520, 520, 250, 740, 1, 10, 0, 0, 0, 0, 0, 0}, '369. ID_OF_WARN_THRESHOLD
        {150, 150, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '370. ID_LOAD_CT_RATIO
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '371. ID_CM_OC_ACTION
        {5, 5, 5, 10000, 1, 1, 0, 0, 0, 0, 0, 0}, '372. ID_CM_OC_THRESHOLD
        {1, 1, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '373. ID_CM_OC_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '374. ID_CT_LOCATION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '375. ID_CURR_MONITOR
        {0, 0, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '376. ID_EARTH_CT_RATIO
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '377. ID_HIGH_CURR_ACTION
        {10, 10, 1, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '378. ID_HIGH_CURR_THRESHOLD
        {0, 0, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '379. ID_CURR_DELAY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '380. ID_LOW_CURR_ACTION
        {0, 0, 0, 99, 1, 10, 0, 0, 0, 0, 0, 0}, '381. ID_LOW_CURR_THRESHOLD
        {15, 15, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '382. ID_LM_RATING
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '383. ID_LM_ACTION
        {90, 90, 50, 150, 1, 1, 0, 0, 0, 0, 0, 0}, '384. ID_LM_THRESHOLD
        {1, 1, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '385. ID_LM_DELAY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '386. ID_LM_UNBALANCE_ACTION
        {5, 5, 5, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '387. ID_LM_UNBALANCE_TH
        {1, 1, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '388. ID_LM_UNBALANCE_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '389. ID_LM_EXT_OVLD_TRIP_EN
        {50, 50, 50, 150, 1, 1, 0, 0, 0, 0, 0, 0}, '390. ID_LM_EXT_OVLD_TRIP_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '391. ID_MAINS_MON_ON
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '392. ID_MAINS_SYSTEM
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '393. ID_MAINS_PHASE_ROT_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '394. ID_MAINS_PHASE_ROT_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '395. ID_MAINS_PARTIAL_HEALTHY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '396. ID_MAINS_UV_EN
        {55, 55, 50, 298, 1, 1, 0, 0, 0, 0, 0, 0}, '397. ID_MAINS_UV_TRIP_THRESH
        {57, 57, 52, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '398. ID_MAINS_UV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '399. ID_MAINS_OV_EN
        {280, 280, 102, 350, 1, 1, 0, 0, 0, 0, 0, 0}, '400. ID_MAINS_OV_TRIP_THRESH
        {270, 270, 100, 348, 1, 1, 0, 0, 0, 0, 0, 0}, '401. ID_MAINS_OV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '402. ID_MAINS_UF_EN
        {450, 450, 100, 590, 1, 10, 0, 0, 0, 0, 0, 0}, '403. ID_MAINS_UF_TRIP_THRESH
        {470, 470, 110, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '404. ID_MAINS_UF_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '405. ID_MAINS_OF_EN
        {550, 550, 260, 750, 1, 10, 0, 0, 0, 0, 0, 0}, '406. ID_MAINS_OF_TRIP_THRESH
        {520, 520, 250, 740, 1, 10, 0, 0, 0, 0, 0, 0}, '407. ID_MAINS_OF_RETURN_THRESH
        {3, 3, 1, 9, 1, 1, 0, 0, 0, 0, 0, 0}, '408. ID_START_ATTEMPTS
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '409. ID_START_USE_LOP
        {40, 40, 5, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '410. ID_START_LOP_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '411. ID_MON_LLOP_BEFORE_CRANK
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '412. ID_MON_LOP_BEFORE_CRANK
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '413. ID_START_USE_LLOP
        {15, 15, 0, 30, 1, 10, 0, 0, 0, 0, 0, 0}, '414. ID_START_LLOP_DELAY
        {20, 20, 10, 70, 1, 1, 0, 0, 0, 0, 0, 0}, '415. ID_START_DISCONN_FREQ
        {600, 600, 150, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '416. ID_START_DISCONN_RPM
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '417. ID_START_USE_CA_VOLT
        {300, 300, 50, 300, 1, 10, 0, 0, 0, 0, 0, 0}, '418. ID_START_CA_THRESHOLD
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '419. ID_USE_MPU
        {110, 110, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '420. ID_MPU_TEETH
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '421. ID_US_EN
        {1400, 1400, 0, 3600, 1, 1, 0, 0, 0, 0, 0, 0}, '422. ID_US_THRESHOLD
        {3, 3, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '423. ID_US_DELAY
        {1600, 1600, 700, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '424. ID_OS_L1_THRESHOLD
        {3, 3, 1, 20, 1, 1, 0, 0, 0, 0, 0, 0}, '425. ID_OS_L1_DELAY
        {120, 120, 100, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '426. ID_OS_L2_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '427. ID_LOW_VBAT_ACTION
        {80, 80, 80, 310, 1, 10, 0, 0, 0, 0, 0, 0}, '428. ID_LOW_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '429. ID_LOW_VBAT_DELAY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '430. ID_HIGH_VBAT_ACTION
        {150, 150, 90, 320, 1, 10, 0, 0, 0, 0, 0, 0}, '431. ID_HIGH_VBAT_THRESHOLD
        {10, 10, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '432. ID_HIGH_VBAT_DELAY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '433. ID_CA_ACTION
        {100, 100, 0, 350, 1, 10, 0, 0, 0, 0, 0, 0}, '434. ID_CA_THRESHOLD
        {20, 20, 5, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '435. ID_CA_DELAY
        {10, 10, 1, 900, 1, 1, 0, 0, 0, 0, 0, 0}, '436. ID_PH_TIMER
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '437. ID_PH_TEMP_EN
        {25, 25, 10, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '438. ID_PH_TEMP_VALUE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '439. ID_FILT_MAINT_ACTION
        {250, 250, 10, 65000, 10, 1, 0, 0, 0, 0, 0, 0}, '440. ID_FILT_MAINT_THRESHOLD
        {15, 15, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '441. ID_FILT_MAINT_THRESHOLD_DAY
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '442. ID_FILT_MAINT_THRESHOLD_MONTH
        {2020, 2020, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '443. ID_FILT_MAINT_THRESHOLD_YEAR
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '444. ID_EGOV_ACT_APPLICATION
        {4, 4, 1, 10, 1, 1, 0, 0, 0, 0, 0, 0}, '445. ID_EGOV_ACT_SPEED
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '446. ID_EGOV_DIR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '447. ID_EGOV_GOV_MODE
        {600, 600, 600, 3000, 10, 1, 0, 0, 0, 0, 0, 0}, '448. ID_EGOV_RPM_RECOVERY
        {0, 0, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '449. ID_EGOV_VLT_LOW_RECOVERY
        {0, 0, 0, 100, 10, 1, 0, 0, 0, 0, 0, 0}, '450. ID_EGOV_LOW_LOAD_LIMIT_ENTRY
        {0, 0, 0, 100, 10, 1, 0, 0, 0, 0, 0, 0}, '451. ID_EGOV_LOW_LOAD_LIMIT_EXIT
        {10, 10, 10, 300, 15, 1, 0, 0, 0, 0, 0, 0}, '452. ID_EGOV_RECOVERY_TIME
        {0, 0, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '453. ID_EGOV_VLT_LOW_SATURATION
        {1, 1, 1, 50, 1, 1, 0, 0, 0, 0, 0, 0}, '454. ID_EGOV_RPM_LIMIT_UP
        {1, 1, 1, 50, 1, 1, 0, 0, 0, 0, 0, 0}, '455. ID_EGOV_RPM_LIMIT_DOWN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '456. ID_EGOV_RPM_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '457. ID_EGOV_LOAD_L1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '458. ID_EGOV_RPM_R2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '459. ID_EGOV_LOAD_L2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '460. ID_EGOV_RPM_R3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '461. ID_EGOV_LOAD_L3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '462. ID_EGOV_RPM_R4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '463. ID_EGOV_LOAD_L4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '464. ID_EGOV_RPM_R5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '465. ID_EGOV_LOAD_L5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '466. ID_EGOV_RPM_R6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '467. ID_EGOV_LOAD_L6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '468. ID_EGOV_RPM_R7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '469. ID_EGOV_LOAD_L7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '470. ID_EGOV_RPM_R8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '471. ID_EGOV_LOAD_L8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '472. ID_EGOV_RPM_R9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '473. ID_EGOV_LOAD_L9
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
        {2, 2, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '497. ID_EGOV_INIT_LOW_SPEED_DELAY
        {1100, 1100, 500, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '498. ID_EGOV_INIT_LOW_SPEED
        {100, 100, 20, 2800, 1, 1, 0, 0, 0, 0, 0, 0}, '499. ID_EGOV_RPM_PID_ON
        {3, 3, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '500. ID_EGOV_RAMP_UP_TIME
        {3, 3, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '501. ID_EGOV_PID_ON_TIME
        {100, 100, 0, 500, 1, 1, 0, 0, 0, 0, 0, 0} '502. ID_EGOV_RUNNING_STEPS
    }

    ''' <summary>
    ''' Members have no explicit values, so each takes its position counted from 0 as an Integer.
    ''' Inserting, removing or reordering a member renumbers every member after it, so any saved or
    ''' exchanged number taken from this enum would then refer to a different setting. Add new
    ''' members at the end unless every such number is renumbered too. The sections differ in
    ''' length, so one section's offsets cannot be worked out from another's.
    ''' </summary>
    Public Enum ID_CALIB_DATA_GC2X_R4
        ''' <summary>
        ''' ID_POWER_ON_MODE is 0. The 34 start-up, communication and scheduling members take 0 to
        ''' 33, which puts ID_DIG_IN_A_SOURCE at 34.
        ''' </summary>
        ID_POWER_ON_MODE
        ''' <summary>
        ''' Value 1, matched by array row 1. Its row gives default 0 with a range of 0 to 1, the
        ''' two-state pattern used by many of the flags below.
        ''' </summary>
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_LOAD_HISTOGRAM_ENABLE
        ID_AUTO_CLEAR_WARNINGS
        ''' <summary>
        ''' Value 5. Row 5 allows 0 to 5, so the stored number picks one of six entries rather than
        ''' holding a quantity.
        ''' </summary>
        ID_LANGUAGE_SUPPORT
        ''' <summary>
        ''' Value 6. Row 6 sets default 50, the midpoint of its 0 to 100 range.
        ''' </summary>
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ''' <summary>
        ''' Value 9. Row 9 bounds it to 1 to 247 with default 2. That excludes 0 and matches the
        ''' individual-device address span of the Modbus protocol.
        ''' </summary>
        ID_MODBUS_SLAVE_ID
        ''' <summary>
        ''' Value 10. Row 10 allows only 0 to 7 with default 3, so the stored number cannot be a
        ''' rate in bits per second itself; it selects one of eight entries.
        ''' </summary>
        ID_MODBUS_BAUDRATE
        ''' <summary>
        ''' Value 11. Row 11 allows 0 to 2, three choices, with default 0.
        ''' </summary>
        ID_MODBUS_PARITYBIT
        ID_BTS_FUEL_SAVER_EN
        ''' <summary>
        ''' Value 13. Row 13 has 10 in column 5, the column the array's summary names as the scale
        ''' divisor. Divided that way, the default 600 reads as 60.0 and the range 120 to 600 as
        ''' 12.0 to 60.0. The default sits at the maximum, so it can only be lowered.
        ''' </summary>
        ID_BTS_VOLT_THRESH
        ID_TMR_BTS_MON_ON
        ''' <summary>
        ''' Value 15. Row 15 allows 0 to 999 with default 270, a wider bound than the 0 to 600 of
        ''' the monitor timer at 14.
        ''' </summary>
        ID_TMR_BTS_BATT_CHARG
        ID_CYCLIC_TIMER_EN
        ID_CYCLIC_DG_OFF_TIME
        ''' <summary>
        ''' Value 18. It shares its row shape with 17: default 15 and range 0 to 9999, the largest
        ''' bound among the rows before the digital inputs.
        ''' </summary>
        ID_CYCLIC_DG_ON_TIME
        ''' <summary>
        ''' Value 19 opens the first scheduler group of six members, 19 to 24. The second group
        ''' repeats the same order at 25 to 30, so each schedule 2 member equals its schedule 1
        ''' counterpart plus 6.
        ''' </summary>
        ID_SCHEDULER_EN_1
        ''' <summary>
        ''' Value 20. Row 20 holds 0 in the default, min, max and column 4. Start times, input
        ''' sources, output sources and curve points use the same all-zero bound pattern, which sets
        ''' them apart from rows with a real range.
        ''' </summary>
        ID_SCHEDULER_OCCR_1
        ''' <summary>
        ''' Value 21. Row 21 limits the start day to 1 to 31 with default 1, so 0 lies outside its
        ''' range.
        ''' </summary>
        ID_SCHEDULER_START_DAY_1
        ''' <summary>
        ''' Value 22. Row 22 stores default 1200 with 0 in min, max and column 4, so unlike the
        ''' bounded row 21 it carries no usable range in the table.
        ''' </summary>
        ID_SCHEDULER_START_TIME_1
        ID_SCHEDULER_DG_ON_TIME_1
        ''' <summary>
        ''' Value 24, the last of schedule 1. Its row allows 0 to 1.
        ''' </summary>
        ID_SCHEDULER_LOAD_EN_1
        ID_SCHEDULER_EN_2
        ID_SCHEDULER_OCCR_2
        ID_SCHEDULER_START_DAY_2
        ''' <summary>
        ''' Value 28, that is 22 + 6, the schedule 2 start time. Row 28 repeats row 22: default 1200
        ''' with zero bounds.
        ''' </summary>
        ID_SCHEDULER_START_TIME_2
        ID_SCHEDULER_DG_ON_TIME_2
        ID_SCHEDULER_LOAD_EN_2
        ID_NIGHT_MODE
        ''' <summary>
        ''' Value 32. Like the scheduler start times, row 32 has zero min, max and column 4, but its
        ''' default is 0 rather than 1200.
        ''' </summary>
        ID_NIGHT_MODE_START_TIME
        ''' <summary>
        ''' Value 33, the last of the opening block. Row 33 gives default 10 within 0 to 720.
        ''' </summary>
        ID_NIGHT_MODE_OFF_DURATION
        '-------------------------
        ID_DIG_IN_A_SOURCE
        ID_DIG_IN_A_POLARITY
        ''' <summary>
        ''' Value 36. Each digital input's ACTION row allows 0 to 4 with default 0, the same 0 to 4
        ''' range as many ACTION and OC members further down.
        ''' </summary>
        ID_DIG_IN_A_ACTION
        ''' <summary>
        ''' Value 37. ACTIVATION rows default to 2 within 0 to 3, so the default is not the first
        ''' choice.
        ''' </summary>
        ID_DIG_IN_A_ACTIVATION
        ''' <summary>
        ''' Value 38. DELAY rows default to 1 within 0 to 180.
        ''' </summary>
        ID_DIG_IN_A_DELAY
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY
        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY
        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY
        '----------------------------- LOP ANALOG (Idx=10)
        ID_AN_LOP_RES_SENS
        ID_DIG_IN_J_SOURCE
        ID_DIG_IN_J_POLARITY
        ID_DIG_IN_J_ACTION
        ID_DIG_IN_J_ACTIVATION
        ID_DIG_IN_J_DELAY
        ''' <summary>
        ''' Value 85. After the J input come shutdown enable, shutdown threshold, warning enable,
        ''' warning threshold and an OC member. LFL, ECT and S1 to S4 repeat that order, though LFL
        ''' inserts tank and theft members before its OC member and S1 to S4 put a threshold type
        ''' member first.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_EN
        ''' <summary>
        ''' Value 86. Row 86 defaults to 98 at the top of 0 to 98 and has 10 in column 5, so with
        ''' that column as the divisor the range reads 0.0 to 9.8.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_THRESHOLD
        ID_LOP_RES_WARNING_EN
        ''' <summary>
        ''' Value 88. Row 88 allows 2 to 100 against 0 to 98 for the shutdown threshold at 86, both
        ''' ends shifted up by 2, with default 100 at the top.
        ''' </summary>
        ID_LOP_RES_WARNING_THRESHOLD
        ''' <summary>
        ''' Value 89. Unlike the 0/1 enable flags beside it, row 89 allows 0 to 4. It closes the LOP
        ''' settings just before the curve starts at 90.
        ''' </summary>
        ID_LOP_RES_OC_EN
        ''' <summary>
        ''' Each custom curve holds ten points stored as alternating pairs (R1, V1, R2, V2 and so
        ''' on), so a curve spans 20 consecutive values. The curve number runs 4, 3, 2 for LOP, LFL
        ''' and ECT, the reverse of their order here.
        ''' </summary>
        ID_CUST_SENS_4_R1
        ''' <summary>
        ''' Value 91. Curve 4 defaults pair each R with an equal V, from 10/10 at R1, V1 up to
        ''' 100/100 at R10, V10. Point k has R at 90 + 2(k − 1) and V one above it, so R5 is 98 and
        ''' V5 is 99.
        ''' </summary>
        ID_CUST_SENS_4_V1
        ID_CUST_SENS_4_R2
        ID_CUST_SENS_4_V2
        ID_CUST_SENS_4_R3
        ID_CUST_SENS_4_V3
        ID_CUST_SENS_4_R4
        ID_CUST_SENS_4_V4
        ID_CUST_SENS_4_R5
        ID_CUST_SENS_4_V5
        ID_CUST_SENS_4_R6
        ID_CUST_SENS_4_V6
        ID_CUST_SENS_4_R7
        ID_CUST_SENS_4_V7
        ID_CUST_SENS_4_R8
        ID_CUST_SENS_4_V8
        ID_CUST_SENS_4_R9
        ID_CUST_SENS_4_V9
        ID_CUST_SENS_4_R10
        ''' <summary>
        ''' Value 109, the twentieth curve value (90 + 19). Every curve row carries zero bounds, so
        ''' the table holds only their defaults.
        ''' </summary>
        ID_CUST_SENS_4_V10
        '---------------------- LFL ANALOG (Idx=11)
        ID_AN_FUEL_LVL_SENS
        ''' <summary>
        ''' K is the eleventh letter, which matches the index in the heading above. The LFL section
        ''' holds 35 members against 31 for LOP, so it runs from 110 to 144 and the ECT section
        ''' starts at 145.
        ''' </summary>
        ID_DIG_IN_K_SOURCE
        ''' <summary>
        ''' Value 112. Input K keeps the five-member order of A to I, starting at 111 right after
        ''' the fuel level sensor selection at 110.
        ''' </summary>
        ID_DIG_IN_K_POLARITY
        ID_DIG_IN_K_ACTION
        ID_DIG_IN_K_ACTIVATION
        ID_DIG_IN_K_DELAY
        ID_LFL_SHUTDOWN_EN
        ''' <summary>
        ''' Value 117. Row 117 holds 10 within 0 to 78 with 1 in column 5, so unlike the LOP
        ''' thresholds it has no scale by 10.
        ''' </summary>
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ''' <summary>
        ''' Value 119. Row 119 allows 2 to 80 with default 12; both bounds and the default are 2
        ''' above those of the shutdown threshold at 117.
        ''' </summary>
        ID_LFL_WARNING_THRESHOLD
        ''' <summary>
        ''' Value 120. Row 120 is one of the few rows with 10 in column 4 rather than 1; its default
        ''' is 100 within 2 to 1000.
        ''' </summary>
        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ''' <summary>
        ''' Value 122. Row 122 allows 1 to 100 with default 50, so 0 is outside the range, while its
        ''' enable at 121 defaults to 1.
        ''' </summary>
        ID_FUEL_THEFT_THRESHOLD
        ''' <summary>
        ''' Value 123. Tank size, the two theft members and the reference flag at 124 are the four
        ''' LFL members that the LOP section has no counterpart for.
        ''' </summary>
        ID_LFL_OC_ACTION
        ''' <summary>
        ''' Value 124, range 0 to 1, the last member before curve 3 begins at 125.
        ''' </summary>
        ID_FUEL_LEVEL_REFERENCE
        ''' <summary>
        ''' Value 125. Curve 3 defaults give R ten times V: R1 100 with V1 10, rising by 100 and by
        ''' 10 to R10 1000 with V10 100. Point k has R at 125 + 2(k − 1).
        ''' </summary>
        ID_CUST_SENS_3_R1
        ID_CUST_SENS_3_V1
        ID_CUST_SENS_3_R2
        ID_CUST_SENS_3_V2
        ID_CUST_SENS_3_R3
        ID_CUST_SENS_3_V3
        ID_CUST_SENS_3_R4
        ID_CUST_SENS_3_V4
        ID_CUST_SENS_3_R5
        ID_CUST_SENS_3_V5
        ID_CUST_SENS_3_R6
        ID_CUST_SENS_3_V6
        ID_CUST_SENS_3_R7
        ID_CUST_SENS_3_V7
        ID_CUST_SENS_3_R8
        ID_CUST_SENS_3_V8
        ID_CUST_SENS_3_R9
        ID_CUST_SENS_3_V9
        ID_CUST_SENS_3_R10
        ''' <summary>
        ''' Value 144, that is 125 + 19, the last value of curve 3 and of the LFL section.
        ''' </summary>
        ID_CUST_SENS_3_V10
        '----------------------- ECT ANALOG
        ID_AN_ENG_TEMP_SENS
        ''' <summary>
        ''' Value 146. The ECT section runs from 145 to 175, 31 members, the same size as the LOP
        ''' section because it has no tank or theft members.
        ''' </summary>
        ID_DIG_IN_L_SOURCE
        ID_DIG_IN_L_POLARITY
        ID_DIG_IN_L_ACTION
        ID_DIG_IN_L_ACTIVATION
        ID_DIG_IN_L_DELAY
        ID_ENG_TEMP_SHUTDOWN_EN
        ''' <summary>
        ''' Value 152. Row 152 sets default 27, equal to its minimum, within 27 to 300.
        ''' </summary>
        ID_ENG_TEMP_SHUTDOWN_THRESHOLD
        ID_ENG_TEMP_WARNING_EN
        ''' <summary>
        ''' Value 154. Row 154 runs 25 to 298 with default 25. Here the warning bounds sit 2 below
        ''' the shutdown bounds at 152, whereas for LOP and LFL the warning bounds sit 2 above.
        ''' </summary>
        ID_ENG_TEMP_WARNING_THRESHOLD
        ''' <summary>
        ''' Value 155. An OC member with range 0 to 4, the last ECT setting before curve 2.
        ''' </summary>
        ID_ENG_TEMP_OC_EN
        ''' <summary>
        ''' Value 156. Curve 2 defaults pair rising R with falling V. R goes 400, 800 and on to 4000
        ''' in steps of 400, while V drops 85, 75 and on to −5 in steps of 10.
        ''' </summary>
        ID_CUST_SENS_2_R1
        ID_CUST_SENS_2_V1
        ID_CUST_SENS_2_R2
        ID_CUST_SENS_2_V2
        ID_CUST_SENS_2_R3
        ID_CUST_SENS_2_V3
        ID_CUST_SENS_2_R4
        ID_CUST_SENS_2_V4
        ID_CUST_SENS_2_R5
        ID_CUST_SENS_2_V5
        ID_CUST_SENS_2_R6
        ID_CUST_SENS_2_V6
        ID_CUST_SENS_2_R7
        ID_CUST_SENS_2_V7
        ID_CUST_SENS_2_R8
        ID_CUST_SENS_2_V8
        ID_CUST_SENS_2_R9
        ID_CUST_SENS_2_V9
        ID_CUST_SENS_2_R10
        ''' <summary>
        ''' Value 175, that is 156 + 19. Row 175 holds −5, the one negative default in the array, so
        ''' values here cannot be assumed non-negative.
        ''' </summary>
        ID_CUST_SENS_2_V10
        '--------------------- ANA_IN_S1
        ID_ANLG_S1_SELECTION
        ''' <summary>
        ''' Inputs M to P keep the same five-member digital input pattern, nested inside the S1 to
        ''' S4 sections.
        ''' </summary>
        ID_DIG_IN_M_SOURCE
        ''' <summary>
        ''' Value 178. Input M starts at 177, directly after S1's selection at 176.
        ''' </summary>
        ID_DIG_IN_M_POLARITY
        ID_DIG_IN_M_ACTION
        ID_DIG_IN_M_ACTIVATION
        ID_DIG_IN_M_DELAY
        ''' <summary>
        ''' Value 182. S1 to S4 each carry a 0/1 threshold type member ahead of their shutdown and
        ''' warning members, which LOP, LFL and ECT lack.
        ''' </summary>
        ID_ANLG_S1_THRESHOLD_TYPE
        ID_ANLG_S1_SHUTDOWN_EN
        ''' <summary>
        ''' Value 184. Row 184 repeats the LOP shutdown row 86: default 98, range 0 to 98, 10 in
        ''' column 5.
        ''' </summary>
        ID_ANLG_S1_SHUTDOWN_THRESHOLD
        ID_ANLG_S1_WARNING_EN
        ''' <summary>
        ''' Value 186. It mirrors row 88: range 2 to 100, default 100, 10 in column 5.
        ''' </summary>
        ID_ANLG_S1_WARNING_THRESHOLD
        ID_ANLG_S1_OC_EN
        ''' <summary>
        ''' Only S1 carries these four shelter-temperature members, while S2 to S4 have none, so the
        ''' S sections are not the same length.
        ''' </summary>
        ID_ANLG_SHELT_TEMP_THRESHOLD
        ''' <summary>
        ''' Value 189. Row 189 holds default 5 within 1 to 100.
        ''' </summary>
        ID_ANLG_SHELT_TEMP_HYSTERESIS
        ''' <summary>
        ''' Value 190. Default 10 within 5 to 300.
        ''' </summary>
        ID_ANLG_SHELT_TEMP_DELAY
        ''' <summary>
        ''' Value 191. Default 60 within 1 to 720. The shelter members end here, so the S1 curve
        ''' starts at 192 and S1 spans 36 members, 176 to 211.
        ''' </summary>
        ID_ANLG_SHELT_TEMP_RUN_DURATION
        '------------------- CUST_S1
        ID_SENS_S1_R1
        ''' <summary>
        ''' Value 193. S1 curve defaults pair equal R and V values from 100 to 1000 in steps of 100.
        ''' Point k has R at 192 + 2(k − 1).
        ''' </summary>
        ID_SENS_S1_V1
        ID_SENS_S1_R2
        ID_SENS_S1_V2
        ID_SENS_S1_R3
        ID_SENS_S1_V3
        ID_SENS_S1_R4
        ID_SENS_S1_V4
        ID_SENS_S1_R5
        ID_SENS_S1_V5
        ID_SENS_S1_R6
        ID_SENS_S1_V6
        ID_SENS_S1_R7
        ID_SENS_S1_V7
        ID_SENS_S1_R8
        ID_SENS_S1_V8
        ID_SENS_S1_R9
        ID_SENS_S1_V9
        ID_SENS_S1_R10
        ''' <summary>
        ''' Value 211, the last of S1. The S2 section after it runs 212 to 243, 32 members, four
        ''' fewer than S1.
        ''' </summary>
        ID_SENS_S1_V10
        '--------------------- ANA_IN_S2
        ID_ANLG_S2_SELECTION
        ''' <summary>
        ''' Value 213. Input N starts right after S2's selection at 212. Each of the seven analog
        ''' sections places its digital input at its selection value + 1.
        ''' </summary>
        ID_DIG_IN_N_SOURCE
        ID_DIG_IN_N_POLARITY
        ID_DIG_IN_N_ACTION
        ID_DIG_IN_N_ACTIVATION
        ID_DIG_IN_N_DELAY
        ID_ANLG_S2_THRESHOLD_TYPE
        ID_ANLG_S2_SHUTDOWN_EN
        ''' <summary>
        ''' Value 220. Row 220 repeats rows 86 and 184.
        ''' </summary>
        ID_ANLG_S2_SHUTDOWN_THRESHOLD
        ID_ANLG_S2_WARNING_EN
        ''' <summary>
        ''' Value 222. Its row has the same values as rows 88 and 186.
        ''' </summary>
        ID_ANLG_S2_WARNING_THRESHOLD
        ID_ANLG_S2_OC_EN
        '------------------- CUST_S2
        ID_SENS_S2_R1
        ''' <summary>
        ''' Value 225. S2 curve defaults repeat those of S1, with equal R and V from 100 to 1000.
        ''' </summary>
        ID_SENS_S2_V1
        ID_SENS_S2_R2
        ID_SENS_S2_V2
        ID_SENS_S2_R3
        ID_SENS_S2_V3
        ID_SENS_S2_R4
        ID_SENS_S2_V4
        ID_SENS_S2_R5
        ID_SENS_S2_V5
        ID_SENS_S2_R6
        ID_SENS_S2_V6
        ID_SENS_S2_R7
        ID_SENS_S2_V7
        ID_SENS_S2_R8
        ID_SENS_S2_V8
        ID_SENS_S2_R9
        ID_SENS_S2_V9
        ID_SENS_S2_R10
        ''' <summary>
        ''' Value 243, that is 224 + 19, the last of S2.
        ''' </summary>
        ID_SENS_S2_V10
        '-------------------------- ANA_IN_S3
        ID_ANLG_S3_CURR_SELECTION
        ''' <summary>
        ''' Value 245. S3's selection at 244 allows 0 to 3, one more choice than the 0 to 2 of S1
        ''' and S2.
        ''' </summary>
        ID_DIG_IN_O_SOURCE
        ID_DIG_IN_O_POLARITY
        ID_DIG_IN_O_ACTION
        ID_DIG_IN_O_ACTIVATION
        ID_DIG_IN_O_DELAY
        ID_ANLG_S3_THRESHOLD_TYPE
        ID_ANLG_S3_CURR_SHUTDOWN_EN
        ''' <summary>
        ''' Value 252. Row 252 repeats the shutdown rows of S1 and S2: range 0 to 98 with 10 in
        ''' column 5.
        ''' </summary>
        ID_ANLG_S3_CURR_SHUTDOWN_THRESHOLD
        ID_ANLG_S3_CURR_WARNING_EN
        ID_ANLG_S3_CURR_WARNING_THRESHOLD
        ID_ANLG_S3_CURR_OC_EN
        '-------------------- CUST_S3
        ID_SENS_S3_I1
        ID_SENS_S3_V1
        ID_SENS_S3_I2
        ID_SENS_S3_V2
        ID_SENS_S3_I3
        ID_SENS_S3_V3
        ID_SENS_S3_I4
        ID_SENS_S3_V4
        ID_SENS_S3_I5
        ID_SENS_S3_V5
        ID_SENS_S3_I6
        ID_SENS_S3_V6
        ID_SENS_S3_I7
        ID_SENS_S3_V7
        ID_SENS_S3_I8
        ID_SENS_S3_V8
        ID_SENS_S3_I9
        ID_SENS_S3_V9
        ID_SENS_S3_I10
        ''' <summary>
        ''' Value 275, the last of S3, which spans 244 to 275.
        ''' </summary>
        ID_SENS_S3_V10
        '-------------------------- ANA_IN_S4
        ID_ANLG_S4_CURR_SELECTION
        ''' <summary>
        ''' Value 277. S4 follows S3's layout, starting with a 0 to 3 selection at 276.
        ''' </summary>
        ID_DIG_IN_P_SOURCE
        ID_DIG_IN_P_POLARITY
        ID_DIG_IN_P_ACTION
        ID_DIG_IN_P_ACTIVATION
        ID_DIG_IN_P_DELAY
        ID_ANLG_S4_THRESHOLD_TYPE
        ID_ANLG_S4_CURR_SHUTDOWN_EN
        ''' <summary>
        ''' Value 284. Row 284 differs from the matching S1 to S3 rows: default 20 within 0 to 100
        ''' with 1 in column 5, instead of 98 within 0 to 98 with 10.
        ''' </summary>
        ID_ANLG_S4_CURR_SHUTDOWN_THRESHOLD
        ID_ANLG_S4_CURR_WARNING_EN
        ''' <summary>
        ''' Value 286. Default 30 within 0 to 100 with 1 in column 5, whereas S3's warning row 254
        ''' holds 100 within 2 to 100 with 10.
        ''' </summary>
        ID_ANLG_S4_CURR_WARNING_THRESHOLD
        ID_ANLG_S4_CURR_OC_EN
        '-------------------- CUST_S4
        ID_SENS_S4_I1
        ID_SENS_S4_V1
        ID_SENS_S4_I2
        ID_SENS_S4_V2
        ID_SENS_S4_I3
        ID_SENS_S4_V3
        ID_SENS_S4_I4
        ID_SENS_S4_V4
        ID_SENS_S4_I5
        ID_SENS_S4_V5
        ID_SENS_S4_I6
        ID_SENS_S4_V6
        ID_SENS_S4_I7
        ID_SENS_S4_V7
        ID_SENS_S4_I8
        ID_SENS_S4_V8
        ID_SENS_S4_I9
        ID_SENS_S4_V9
        ID_SENS_S4_I10
        ''' <summary>
        ''' Value 307, the last sensor member. Everything from 308 onward lies outside the analog
        ''' and digital input sections.
        ''' </summary>
        ID_SENS_S4_V10
        '--------------------------  DIG_OUT
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Value 309. Outputs A to G each take two values, SOURCE then POLARITY, so the SOURCE of
        ''' the output at position n from A is 308 + 2n; G, n = 6, is 320.
        ''' </summary>
        ID_DIG_OUT_A_POLARITY
        ID_DIG_OUT_B_SOURCE
        ID_DIG_OUT_B_POLARITY
        ID_DIG_OUT_C_SOURCE
        ID_DIG_OUT_C_POLARITY
        ID_DIG_OUT_D_SOURCE
        ID_DIG_OUT_D_POLARITY
        ID_DIG_OUT_E_SOURCE
        ID_DIG_OUT_E_POLARITY
        ID_DIG_OUT_F_SOURCE
        ID_DIG_OUT_F_POLARITY
        ID_DIG_OUT_G_SOURCE
        ''' <summary>
        ''' Value 321, the last of the seven outputs: 308 + 2 × 7 − 1.
        ''' </summary>
        ID_DIG_OUT_G_POLARITY
        '-------------------------- PFC_DIG_OUT
        ID_DIG_OUT_PFC_A_SOURCE
        ''' <summary>
        ''' Value 323. The two PFC outputs keep the same two-member order and follow straight on at
        ''' 322 to 325.
        ''' </summary>
        ID_DIG_OUT_PFC_A_POLARITY
        ID_DIG_OUT_PFC_B_SOURCE
        ''' <summary>
        ''' Value 325, the last output member; the timer block starts at 326.
        ''' </summary>
        ID_DIG_OUT_PFC_B_POLARITY
        '-------------------- TIMERS
        ID_TMR_OF_CRANKING
        ''' <summary>
        ''' Value 327. Row 327 allows 2 to 60 with default 5, while cranking at 326 allows 1 to 15.
        ''' </summary>
        ID_TMR_OF_CRANK_REST
        ''' <summary>
        ''' Value 328. The manual and auto start timers at 328 and 329 share row values: default 3
        ''' within 0 to 300.
        ''' </summary>
        ID_TMR_MANUAL_MODE_START
        ID_TMR_AUTO_MODE_START
        ''' <summary>
        ''' Value 330. Row 330 defaults to its minimum, 10, within 10 to 60.
        ''' </summary>
        ID_TMR_OF_MON_ON
        ''' <summary>
        ''' Value 331. Row 331 allows 1 to 300 with default 2 and row 332 allows 1 to 30 with
        ''' default 3, so neither range admits 0.
        ''' </summary>
        ID_MON_COUNT_MAINS
        ID_MON_COUNT_DG
        ID_TMR_OF_WARM_UP
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ''' <summary>
        ''' Value 336. Default 30 within 10 to 120.
        ''' </summary>
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_TRANSFER
        ''' <summary>
        ''' Value 339. Rows 339 to 341 all top out at 1800, with minima of 5, 1 and 5.
        ''' </summary>
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP
        ID_TMR_OF_AUDIBLE_ALARM
        ID_TMR_OF_TEST_MODE
        ''' <summary>
        ''' Value 344, the last timer. Row 344 defaults to its minimum 10 within 10 to 1800, so the
        ''' timer block spans 326 to 344, 19 members.
        ''' </summary>
        ID_TMR_OF_AUTO_CNFG_EXIT
        '--------------------- AC_SYS
        ID_ALT_TYPE
        ''' <summary>
        ''' Value 346. Row 346 allows 0 to 3 with default 1; the type member before it at 345 stores
        ''' default 1 with zero bounds.
        ''' </summary>
        ID_ALT_POLES
        ''' <summary>
        ''' Value 347, range 0 to 1, default 1.
        ''' </summary>
        ID_ALT_SYS
        ''' <summary>
        ''' Value 348. Default 55 within 0 to 100; the frequency member at 349 uses the same range
        ''' with default 45.
        ''' </summary>
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ''' <summary>
        ''' Value 351. Row 351 allows 0 to 4, whereas the mains phase rotation action at 394 allows
        ''' only 0 to 1.
        ''' </summary>
        ID_DG_PHASE_ROT_ACTION
        ID_AUTO_LOAD_TRANSFER
        ''' <summary>
        ''' Value 353, the last of the AC system block, 345 to 353.
        ''' </summary>
        ID_ALT_WAVE_DETECTION_EN
        '--------------------- OP_SET
        ID_UV_SHUT_EN
        ''' <summary>
        ''' Value 355. The generator limits form four protections, each with a shutdown and a
        ''' warning, and each of those with an enable and a threshold. The block therefore runs 354
        ''' to 369, 16 values, and each of its enables defaults to 1.
        ''' </summary>
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        ''' <summary>
        ''' Value 357. Warning row 357 spans 55 to 300 with default 90, bounds 5 above the 50 to 295
        ''' of the shutdown row at 355.
        ''' </summary>
        ID_UV_WARN_THRESHOLD
        ID_OV_SHUT_EN
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        ''' <summary>
        ''' Value 361. Overvoltage warning bounds 100 to 345 sit 5 below the shutdown bounds 105 to
        ''' 350 at 359; the defaults are 270 against 280.
        ''' </summary>
        ID_OV_WARN_THRESHOLD
        ID_UF_SHUT_EN
        ''' <summary>
        ''' Value 363. Threshold rows 363, 365, 367 and 369 carry 10 in column 5, so under that
        ''' divisor default 450 reads as 45.0 within 10.0 to 59.0.
        ''' </summary>
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        ''' <summary>
        ''' Value 365. Underfrequency warning bounds 110 to 600 sit 10 above the shutdown bounds 100
        ''' to 590.
        ''' </summary>
        ID_UF_WARN_THRESHOLD
        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        ''' <summary>
        ''' Value 369, the last of the block. Overfrequency warning bounds 250 to 740 sit 10 below
        ''' the shutdown bounds 260 to 750.
        ''' </summary>
        ID_OF_WARN_THRESHOLD
        '--------------------- CUR_MON
        ID_LOAD_CT_RATIO
        ''' <summary>
        ''' Value 371. The CT ratio at 370 defaults to 150 within 0 to 8000; this action member
        ''' allows 0 to 4.
        ''' </summary>
        ID_CM_OC_ACTION
        ''' <summary>
        ''' Value 372. Its default equals the minimum, 5, within 5 to 10000, the highest upper bound
        ''' in the current block.
        ''' </summary>
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CT_LOCATION
        ID_CURR_MONITOR
        ''' <summary>
        ''' Value 376. Same 0 to 8000 range as the load CT ratio at 370, but with default 0.
        ''' </summary>
        ID_EARTH_CT_RATIO
        ID_HIGH_CURR_ACTION
        ''' <summary>
        ''' Value 378. Row 378 has 10 in column 5 with default 10 within 1 to 100, so read through
        ''' that divisor it is 1.0 within 0.1 to 10.0.
        ''' </summary>
        ID_HIGH_CURR_THRESHOLD
        ID_CURR_DELAY
        ID_LOW_CURR_ACTION
        ''' <summary>
        ''' Value 381. Row 381 allows 0 to 99 with 10 in column 5 and default 0; it closes the
        ''' current block at 381.
        ''' </summary>
        ID_LOW_CURR_THRESHOLD
        '--------------------- LM_PROT
        ID_LM_RATING
        ID_LM_ACTION
        ''' <summary>
        ''' Value 384. Default 90 within 50 to 150.
        ''' </summary>
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ''' <summary>
        ''' Value 387. Its default equals the minimum, 5, within 5 to 200.
        ''' </summary>
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        ID_LM_EXT_OVLD_TRIP_EN
        ''' <summary>
        ''' Value 390, the last of the block 382 to 390. Its default 50 equals the minimum within 50
        ''' to 150.
        ''' </summary>
        ID_LM_EXT_OVLD_TRIP_THRESH
        '--------------------- MAINS_OP
        ID_MAINS_MON_ON
        ''' <summary>
        ''' Value 392. Mains monitoring at 391 and this system member both default to 1.
        ''' </summary>
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_PARTIAL_HEALTHY
        ID_MAINS_UV_EN
        ''' <summary>
        ''' Value 397. Trip default 55 within 50 to 298.
        ''' </summary>
        ID_MAINS_UV_TRIP_THRESH
        ''' <summary>
        ''' Value 398. Return row 398 sits 2 above the trip row at 397 in default, minimum and
        ''' maximum: 57, 52 and 300.
        ''' </summary>
        ID_MAINS_UV_RETURN_THRESH
        ID_MAINS_OV_EN
        ''' <summary>
        ''' Value 400. Trip default 280 within 102 to 350.
        ''' </summary>
        ID_MAINS_OV_TRIP_THRESH
        ''' <summary>
        ''' Value 401. Bounds 100 to 348 sit 2 below the trip bounds, but the default 270 is 10
        ''' below the trip default 280.
        ''' </summary>
        ID_MAINS_OV_RETURN_THRESH
        ID_MAINS_UF_EN
        ''' <summary>
        ''' Value 403. Rows 403 and 404 repeat the generator underfrequency rows 363 and 365
        ''' exactly.
        ''' </summary>
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH
        ID_MAINS_OF_EN
        ''' <summary>
        ''' Value 406. Rows 406 and 407 repeat the generator overfrequency rows 367 and 369 exactly;
        ''' the mains block ends at 407.
        ''' </summary>
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH
        '--------------------- ENG_CNTRL
        ID_START_ATTEMPTS
        ''' <summary>
        ''' Value 409. Start attempts at 408 allow 1 to 9 with default 3; this flag allows 0 to 1.
        ''' </summary>
        ID_START_USE_LOP
        ''' <summary>
        ''' Value 410. Default 40 within 5 to 100 with 10 in column 5, read through that divisor as
        ''' 4.0 within 0.5 to 10.0.
        ''' </summary>
        ID_START_LOP_THRESHOLD
        ID_MON_LLOP_BEFORE_CRANK
        ID_MON_LOP_BEFORE_CRANK
        ID_START_USE_LLOP
        ''' <summary>
        ''' Value 414. Default 15 within 0 to 30, also with 10 in column 5.
        ''' </summary>
        ID_START_LLOP_DELAY
        ''' <summary>
        ''' Value 415. Default 20 within 10 to 70.
        ''' </summary>
        ID_START_DISCONN_FREQ
        ''' <summary>
        ''' Value 416. Default 600 within 150 to 4000.
        ''' </summary>
        ID_START_DISCONN_RPM
        ID_START_USE_CA_VOLT
        ''' <summary>
        ''' Value 418. Default 300 at the top of 50 to 300, with 10 in column 5.
        ''' </summary>
        ID_START_CA_THRESHOLD
        ''' <summary>
        ''' Value 419, range 0 to 3.
        ''' </summary>
        ID_USE_MPU
        ''' <summary>
        ''' Value 420. Default 110 within 1 to 300.
        ''' </summary>
        ID_MPU_TEETH
        ID_US_EN
        ''' <summary>
        ''' Value 422. Default 1400 within 0 to 3600.
        ''' </summary>
        ID_US_THRESHOLD
        ID_US_DELAY
        ''' <summary>
        ''' Value 424. Default 1600 within 700 to 4000.
        ''' </summary>
        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY
        ''' <summary>
        ''' Value 426, the last of the engine control block 408 to 426. Default 120 within 100 to
        ''' 200.
        ''' </summary>
        ID_OS_L2_THRESHOLD
        '--------------------- BAT_CHRG
        ID_LOW_VBAT_ACTION
        ''' <summary>
        ''' Value 428. Its default 80 sits at the minimum of 80 to 310, with 10 in column 5.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ''' <summary>
        ''' Value 431. Default 150 within 90 to 320; the low and high battery ranges overlap from 90
        ''' to 310.
        ''' </summary>
        ID_HIGH_VBAT_THRESHOLD
        ''' <summary>
        ''' Value 432. Default 10 within 5 to 1800, shorter than the default 30 of the low delay at
        ''' 429.
        ''' </summary>
        ID_HIGH_VBAT_DELAY
        '--------------------- CHRG_ALT
        ID_CA_ACTION
        ''' <summary>
        ''' Value 434. Default 100 within 0 to 350, with 10 in column 5.
        ''' </summary>
        ID_CA_THRESHOLD
        ''' <summary>
        ''' Value 435. Default 20 within 5 to 60.
        ''' </summary>
        ID_CA_DELAY
        '--------------------- PH_CTRL
        ID_PH_TIMER
        ''' <summary>
        ''' Value 437. The timer at 436 defaults to 10 within 1 to 900; this flag allows 0 to 1.
        ''' </summary>
        ID_PH_TEMP_EN
        ''' <summary>
        ''' Value 438. Default 25 within 10 to 300.
        ''' </summary>
        ID_PH_TEMP_VALUE
        '---------------------FILTER MAINTANANCE
        ID_FILT_MAINT_ACTION
        ''' <summary>
        ''' Value 440. Row 440 has the largest maximum in the array, 65000, with default 250,
        ''' minimum 10 and 10 in column 4.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD
        ''' <summary>
        ''' Value 441. This member and the two after it keep the day, month and year parts named by
        ''' the members as three separate integers, each row with zero bounds.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ''' <summary>
        ''' Value 443, the last of the maintenance block 439 to 443.
        ''' </summary>
        ID_FILT_MAINT_THRESHOLD_YEAR
        '--------------------- EGOV
        ID_EGOV_ACT_APPLICATION
        ''' <summary>
        ''' Value 445. Default 4 within 1 to 10.
        ''' </summary>
        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR
        ID_EGOV_GOV_MODE
        ''' <summary>
        ''' Value 448. Its default 600 equals the minimum within 600 to 3000, with 10 in column 4.
        ''' </summary>
        ID_EGOV_RPM_RECOVERY
        ID_EGOV_VLT_LOW_RECOVERY
        ''' <summary>
        ''' Value 450. Entry and exit at 450 and 451 share one row shape: default 0, range 0 to 100,
        ''' 10 in column 4.
        ''' </summary>
        ID_EGOV_LOW_LOAD_LIMIT_ENTRY
        ID_EGOV_LOW_LOAD_LIMIT_EXIT
        ''' <summary>
        ''' Value 452. Row 452 is the only one with 15 in column 4; its default 10 sits at the
        ''' minimum within 10 to 300.
        ''' </summary>
        ID_EGOV_RECOVERY_TIME
        ID_EGOV_VLT_LOW_SATURATION
        ID_EGOV_RPM_LIMIT_UP
        ''' <summary>
        ''' Value 455. The up and down limits share default 1 within 1 to 50.
        ''' </summary>
        ID_EGOV_RPM_LIMIT_DOWN
        ''' <summary>
        ''' The governor table holds eleven RPM/LOAD pairs, one more than the sensor curves, so it
        ''' spans 22 values.
        ''' </summary>
        ID_EGOV_RPM_R1
        ''' <summary>
        ''' Value 457. RPM point k is 456 + 2(k − 1) and its LOAD partner is one above it, so R11 is
        ''' 476 and L11 is 477. Each row of this table is zero in default and bounds.
        ''' </summary>
        ID_EGOV_LOAD_L1
        ID_EGOV_RPM_R2
        ID_EGOV_LOAD_L2
        ID_EGOV_RPM_R3
        ID_EGOV_LOAD_L3
        ID_EGOV_RPM_R4
        ID_EGOV_LOAD_L4
        ID_EGOV_RPM_R5
        ID_EGOV_LOAD_L5
        ID_EGOV_RPM_R6
        ID_EGOV_LOAD_L6
        ID_EGOV_RPM_R7
        ID_EGOV_LOAD_L7
        ID_EGOV_RPM_R8
        ID_EGOV_LOAD_L8
        ID_EGOV_RPM_R9
        ID_EGOV_LOAD_L9
        ID_EGOV_RPM_R10
        ID_EGOV_LOAD_L10
        ID_EGOV_RPM_R11
        ''' <summary>
        ''' Value 477, the last table value (456 + 21).
        ''' </summary>
        ID_EGOV_LOAD_L11
        ''' <summary>
        ''' Value 478, range 0 to 3.
        ''' </summary>
        ID_EGOV_SET_POINT_SELECTION
        ''' <summary>
        ''' Value 479, range 0 to 4.
        ''' </summary>
        ID_EGOV_PERCENT_DROOP
        ''' <summary>
        ''' Value 480. The GEN block 480 to 487 and the ENG block 488 to 495 list the same eight
        ''' settings in the same order, so each ENG member is its GEN counterpart plus 8. Both set
        ''' speeds default to 500, their minimum, within 500 to 4000, with 10 in column 4.
        ''' </summary>
        ID_EGOV_SET_SPEED
        ID_EGOV_GEN_KP
        ''' <summary>
        ''' Value 482. The KI rows allow up to 2000, twice the 1000 of the other gain and factor
        ''' rows in each block.
        ''' </summary>
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ''' <summary>
        ''' Value 485. Gain schedule rows 485 and 493 are the only rows in the GEN and ENG blocks
        ''' with 10 in column 5.
        ''' </summary>
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC
        ''' <summary>
        ''' Value 488, that is 480 + 8, matching row 480 in every column.
        ''' </summary>
        ID_EGOV_ENG_SET_SPEED
        ID_EGOV_ENG_KP
        ID_EGOV_ENG_KI
        ID_EGOV_ENG_KD
        ID_EGOV_ENG_DITHER
        ID_EGOV_ENG_GAIN_SCHEDULE
        ID_EGOV_ENG_LOADING_FAC
        ID_EGOV_ENG_UNLOADING_FAC
        ''' <summary>
        ''' Value 496. Its default 50 sits at the minimum within 50 to 5000, with 10 in column 4.
        ''' </summary>
        ID_EGOV_CRANK_BOOST
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ''' <summary>
        ''' Value 498. Default 1100 within 500 to 1800; the delay at 497 before it defaults to 2
        ''' within 0 to 180.
        ''' </summary>
        ID_EGOV_INIT_LOW_SPEED
        ''' <summary>
        ''' Value 499. Default 100 within 20 to 2800.
        ''' </summary>
        ID_EGOV_RPM_PID_ON
        ''' <summary>
        ''' Value 500. The ramp up and PID on times at 500 and 501 share default 3 within 1 to 180.
        ''' </summary>
        ID_EGOV_RAMP_UP_TIME
        ''' <summary>
        ''' Value 501, the second to last member. Row 502 after it, default 100 within 0 to 500, is
        ''' the array's last row.
        ''' </summary>
        ID_EGOV_PID_ON_TIME
        ''' <summary>
        ''' This last member has the value 502, one less than the 503 members in the enum. A member
        ''' appended after it would take the value 503.
        ''' </summary>
        ID_EGOV_RUNNING_STEPS
    End Enum

End Module
