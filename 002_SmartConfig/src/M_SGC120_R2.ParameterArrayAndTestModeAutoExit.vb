Partial Module M_SGC120_R2
    ''' <summary>
    ''' Factory set copied into Parameter_array_SGC120_R2 by the voltage-source choice: one row per
    ''' ID_CALIB_DATA_SGC120_R2 member (343), 12 columns. The values are not held here yet.
    ''' </summary>
    Friend Parameter_array_SGC120_R2_Non_Voltage_source(,) As Integer = {
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '0. ID_POWER_ON_MODE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '1. ID_POWER_ON_LAMP_TEST
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '2. ID_DEEP_SLEEP_ENABLE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '3. ID_WARNING_AUTOCLEAR_LATCH
        {0, 0, 0, 5, 1, 1, 0, 0, 0, 0, 0, 0}, '4. ID_LANGUAGE
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '5. ID_CONTRAST
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '6. ID_POWER_SAVE_MODE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '7. ID_COMM_MODE
        {2, 2, 1, 247, 1, 1, 0, 0, 0, 0, 0, 0}, '8. ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 0, 0, 0, 0, 0}, '9. ID_MODBUS_BAUDRATE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '10. ID_MODBUS_PARITYBIT
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '11. ID_SCHEDULER_EN_1
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '12. ID_SCHEDULER_OCCR_1
        {1, 1, 1, 31, 1, 1, 0, 0, 0, 0, 0, 0}, '13. ID_SCHEDULER_START_DAY_1
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '14. ID_SCHEDULER_START_TIME_1
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '15. ID_SCHEDULER_DG_ON_TIME_1
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '16. ID_SCHEDULER_LOAD_EN_1
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '17. ID_SCHEDULER_EN_2
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '18. ID_SCHEDULER_OCCR_2
        {1, 1, 1, 31, 1, 1, 0, 0, 0, 0, 0, 0}, '19. ID_SCHEDULER_START_DAY_2
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '20. ID_SCHEDULER_START_TIME_2
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '21. ID_SCHEDULER_DG_ON_TIME_2
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '22. ID_SCHEDULER_LOAD_EN_2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '23. ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '24. ID_DIG_IN_A_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '25. ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '26. ID_DIG_IN_A_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '27. ID_DIG_IN_A_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '28. ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '29. ID_DIG_IN_B_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '30. ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '31. ID_DIG_IN_B_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '32. ID_DIG_IN_B_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '33. ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '34. ID_DIG_IN_C_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '35. ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '36. ID_DIG_IN_C_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '37. ID_DIG_IN_C_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '38. ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '39. ID_DIG_IN_D_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '40. ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '41. ID_DIG_IN_D_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '42. ID_DIG_IN_D_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '43. ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '44. ID_DIG_IN_E_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '45. ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '46. ID_DIG_IN_E_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '47. ID_DIG_IN_E_DELAY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '48. ID_AN_IN_G_SENSOR
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '49. ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '50. ID_DIG_IN_G_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '51. ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '52. ID_DIG_IN_G_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '53. ID_DIG_IN_G_DELAY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '54. ID_ENG_TEMP_OC_EN
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '55. ID_CUST_SENS_2_R1
        {125, 125, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '56. ID_CUST_SENS_2_V1
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '57. ID_CUST_SENS_2_R2
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '58. ID_CUST_SENS_2_V2
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '59. ID_CUST_SENS_2_R3
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '60. ID_CUST_SENS_2_V3
        {93, 93, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '61. ID_CUST_SENS_2_R4
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '62. ID_CUST_SENS_2_V4
        {120, 120, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '63. ID_CUST_SENS_2_R5
        {85, 85, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '64. ID_CUST_SENS_2_V5
        {220, 220, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '65. ID_CUST_SENS_2_R6
        {65, 65, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '66. ID_CUST_SENS_2_V6
        {458, 458, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '67. ID_CUST_SENS_2_R7
        {45, 45, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '68. ID_CUST_SENS_2_V7
        {700, 700, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '69. ID_CUST_SENS_2_R8
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '70. ID_CUST_SENS_2_V8
        {850, 850, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '71. ID_CUST_SENS_2_R9
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '72. ID_CUST_SENS_2_V9
        {1000, 1000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '73. ID_CUST_SENS_2_R10
        {25, 25, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '74. ID_CUST_SENS_2_V10
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '75. ID_AN_IN_H_SENSOR
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '76. ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '77. ID_DIG_IN_H_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '78. ID_DIG_IN_H_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '79. ID_DIG_IN_H_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '80. ID_DIG_IN_H_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '81. ID_LFL_SHUTDOWN_EN
        {10, 10, 0, 78, 1, 1, 0, 0, 0, 0, 0, 0}, '82. ID_LFL_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '83. ID_LFL_NOTIFICATION_EN
        {15, 15, 2, 80, 1, 1, 0, 0, 0, 0, 0, 0}, '84. ID_LFL_NOTIFICATION_THRESHOLD
        {50, 50, 2, 1000, 10, 1, 0, 0, 0, 0, 0, 0}, '85. ID_LFL_FUEL_TANK_CAPACITY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '86. ID_FUEL_THEFT_ALARM_EN
        {50, 50, 1, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '87. ID_FUEL_THEFT_THRESHOLD
        {1, 1, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '88. ID_LFL_OC_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '89. ID_FUEL_SENS_REFERENCE
        {14, 14, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '90. ID_CUST_SENS_3_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '91. ID_CUST_SENS_3_V1
        {22, 22, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '92. ID_CUST_SENS_3_R2
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '93. ID_CUST_SENS_3_V2
        {37, 37, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '94. ID_CUST_SENS_3_R3
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '95. ID_CUST_SENS_3_V3
        {74, 74, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '96. ID_CUST_SENS_3_R4
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '97. ID_CUST_SENS_3_V4
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '98. ID_CUST_SENS_3_R5
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '99. ID_CUST_SENS_3_V5
        {139, 139, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '100. ID_CUST_SENS_3_R6
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '101. ID_CUST_SENS_3_V6
        {159, 159, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '102. ID_CUST_SENS_3_R7
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '103. ID_CUST_SENS_3_V7
        {171, 171, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '104. ID_CUST_SENS_3_R8
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '105. ID_CUST_SENS_3_V8
        {174, 174, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '106. ID_CUST_SENS_3_R9
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '107. ID_CUST_SENS_3_V9
        {184, 184, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '108. ID_CUST_SENS_3_R10
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '109. ID_CUST_SENS_3_V10
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '110. ID_AN_IN_F_SENSOR
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '111. ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '112. ID_DIG_IN_F_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '113. ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '114. ID_DIG_IN_F_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '115. ID_DIG_IN_F_DELAY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '116. ID_LOP_RES_OC_EN
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '117. ID_CUST_SENS_4_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '118. ID_CUST_SENS_4_V1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '119. ID_CUST_SENS_4_R2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '120. ID_CUST_SENS_4_V2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '121. ID_CUST_SENS_4_R3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '122. ID_CUST_SENS_4_V3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '123. ID_CUST_SENS_4_R4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '124. ID_CUST_SENS_4_V4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '125. ID_CUST_SENS_4_R5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '126. ID_CUST_SENS_4_V5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '127. ID_CUST_SENS_4_R6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '128. ID_CUST_SENS_4_V6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '129. ID_CUST_SENS_4_R7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '130. ID_CUST_SENS_4_V7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '131. ID_CUST_SENS_4_R8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '132. ID_CUST_SENS_4_V8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '133. ID_CUST_SENS_4_R9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '134. ID_CUST_SENS_4_V9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '135. ID_CUST_SENS_4_R10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '136. ID_CUST_SENS_4_V10
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '137. ID_AN_IN_I_SENSOR
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '138. ID_DIG_IN_I_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '139. ID_DIG_IN_I_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '140. ID_DIG_IN_I_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '141. ID_DIG_IN_I_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '142. ID_DIG_IN_I_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '143. ID_SENS4_SHUTDOWN_EN
        {10, 10, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '144. ID_SENS4_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '145. ID_SENS4_WARNING_EN
        {20, 20, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '146. ID_SENS4_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '147. ID_SENS4_OC_EN
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '148. ID_CUST_SENS_1_I1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '149. ID_CUST_SENS_1_O1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '150. ID_CUST_SENS_1_I2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '151. ID_CUST_SENS_1_O2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '152. ID_CUST_SENS_1_I3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '153. ID_CUST_SENS_1_O3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '154. ID_CUST_SENS_1_I4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '155. ID_CUST_SENS_1_O4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '156. ID_CUST_SENS_1_I5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '157. ID_CUST_SENS_1_O5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '158. ID_CUST_SENS_1_I6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '159. ID_CUST_SENS_1_O6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '160. ID_CUST_SENS_1_I7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '161. ID_CUST_SENS_1_O7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '162. ID_CUST_SENS_1_I8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '163. ID_CUST_SENS_1_O8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '164. ID_CUST_SENS_1_I9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '165. ID_CUST_SENS_1_O9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '166. ID_CUST_SENS_1_I10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '167. ID_CUST_SENS_1_O10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '168. ID_DIG_OUT_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '169. ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '170. ID_DIG_OUT_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '171. ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '172. ID_DIG_OUT_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '173. ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '174. ID_DIG_OUT_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '175. ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '176. ID_DIG_OUT_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '177. ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '178. ID_DIG_OUT_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '179. ID_DIG_OUT_F_POLARITY
        {5, 5, 1, 15, 1, 1, 0, 0, 0, 0, 0, 0}, '180. ID_TMR_OF_CRANKING
        {5, 5, 2, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '181. ID_TMR_OF_CRANK_REST
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '182. ID_TMR_MANUAL_MODE_START
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '183. ID_TMR_AUTO_MODE_START
        {10, 10, 10, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '184. ID_TMR_OF_MON_ON
        {2, 2, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '185. ID_MON_COUNT_MAINS
        {3, 3, 1, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '186. ID_MON_COUNT_DG
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '187. ID_TMR_OF_WARMUP
        {5, 5, 0, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '188. ID_TMR_OF_RETURN
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '189. ID_TMR_OF_COOLING
        {10, 10, 10, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '190. ID_TMR_OF_FAIL_TO_STOP
        {5, 5, 0, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '191. ID_TMR_OF_STOP_HOLD
        {5, 5, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '192. ID_TMR_OF_TRANSFER
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '193. ID_TMR_OF_POWER_SAVE
        {5, 5, 0, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '194. ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '195. ID_TMR_OF_DEEP_SLEEP
        {60, 60, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '196. ID_TMR_OF_AUDIBLE_ALARM
        {60, 60, 1, 720, 1, 1, 0, 0, 0, 0, 0, 0}, '197. ID_TMR_OF_AUTO_EXIT
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '198. ID_ALT_TYPE
        {1, 1, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '199. ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '200. ID_ALT_SYS
        {100, 100, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '201. ID_ALT_LOADING_VOLT
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '202. ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '203. ID_DG_PHASE_ROT_EN
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '204. ID_DG_PHASE_ROT_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '205. ID_AUTO_LOAD_TRANSFER
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '206. ID_UV_SHUT_EN
        {180, 180, 50, 295, 1, 1, 0, 0, 0, 0, 0, 0}, '207. ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '208. ID_UV_WARN_EN
        {180, 180, 55, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '209. ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '210. ID_OV_SHUT_EN
        {260, 260, 105, 350, 1, 1, 0, 0, 0, 0, 0, 0}, '211. ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '212. ID_OV_WARN_EN
        {260, 260, 100, 345, 1, 1, 0, 0, 0, 0, 0, 0}, '213. ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '214. ID_UF_SHUT_EN
        {450, 450, 100, 590, 1, 10, 0, 0, 0, 0, 0, 0}, '215. ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '216. ID_UF_WARN_EN
        {450, 450, 110, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '217. ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '218. ID_OF_SHUT_EN
        {550, 550, 260, 750, 1, 10, 0, 0, 0, 0, 0, 0}, '219. ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '220. ID_OF_WARN_EN
        {550, 550, 250, 740, 1, 10, 0, 0, 0, 0, 0, 0}, '221. ID_OF_WARN_THRESHOLD
        {200, 200, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '222. ID_CM_CR_PRIM
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '223. ID_CM_OC_ACTION
        {120, 120, 5, 10000, 1, 1, 0, 0, 0, 0, 0, 0}, '224. ID_CM_OC_THRESHOLD
        {10, 10, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '225. ID_CM_OC_DELAY
        {900, 900, 900, 1100, 1, 1000, 0, 0, 0, 0, 0, 0}, '226. ID_CM_CT_CORRECTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '227. ID_CT_LOCATION
        {40, 40, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '228. ID_LM_RATING
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '229. ID_LM_ACTION
        {110, 110, 50, 150, 1, 1, 0, 0, 0, 0, 0, 0}, '230. ID_LM_THRESHOLD
        {30, 30, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '231. ID_LM_DELAY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '232. ID_LM_UNBALANCE_ACTION
        {10, 10, 5, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '233. ID_LM_UNBALANCE_TH
        {10, 10, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '234. ID_LM_UNBALANCE_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '235. ID_MAINS_MON_ON
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '236. ID_MAINS_SYSTEM
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '237. ID_MAINS_PHASE_ROT_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '238. ID_MAINS_PHASE_ROT_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '239. ID_MAINS_PARTIAL_HEALTHY_EN
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '240. ID_MAINS_UV_EN
        {150, 150, 50, 298, 1, 1, 0, 0, 0, 0, 0, 0}, '241. ID_MAINS_UV_TRIP_THRESH
        {180, 180, 52, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '242. ID_MAINS_UV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '243. ID_MAINS_OV_EN
        {250, 250, 102, 350, 1, 1, 0, 0, 0, 0, 0, 0}, '244. ID_MAINS_OV_TRIP_THRESH
        {280, 280, 100, 348, 1, 1, 0, 0, 0, 0, 0, 0}, '245. ID_MAINS_OV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '246. ID_MAINS_UF_EN
        {200, 200, 100, 590, 1, 10, 0, 0, 0, 0, 0, 0}, '247. ID_MAINS_UF_TRIP_THRESH
        {300, 300, 110, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '248. ID_MAINS_UF_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '249. ID_MAINS_OF_EN
        {600, 600, 260, 750, 1, 10, 0, 0, 0, 0, 0, 0}, '250. ID_MAINS_OF_TRIP_THRESH
        {650, 650, 250, 740, 1, 10, 0, 0, 0, 0, 0, 0}, '251. ID_MAINS_OF_RETURN_THRESH
        {3, 3, 1, 9, 1, 1, 0, 0, 0, 0, 0, 0}, '252. ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '253. ID_START_USE_LOP
        {40, 40, 5, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '254. ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '255. ID_MON_LLOP_BEFORE_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '256. ID_MON_LOP_BEFORE_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '257. ID_START_USE_LLOP
        {30, 30, 0, 30, 1, 10, 0, 0, 0, 0, 0, 0}, '258. ID_START_LLOP_DELAY
        {20, 20, 10, 70, 1, 1, 0, 0, 0, 0, 0, 0}, '259. ID_START_DISCONN_FREQ
        {600, 600, 150, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '260. ID_START_DISCONN_RPM
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '261. ID_START_USE_CA_VOLT
        {50, 50, 50, 300, 1, 10, 0, 0, 0, 0, 0, 0}, '262. ID_START_CA_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '263. ID_USE_MPU
        {110, 110, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '264. ID_MPU_TEETH
        {110, 110, 0, 500, 1, 1, 0, 0, 0, 0, 0, 0}, '265. ID_WPOINT_FACTOR
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '266. ID_US_EN
        {700, 700, 0, 3600, 1, 1, 0, 0, 0, 0, 0, 0}, '267. ID_US_THRESHOLD
        {3, 3, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '268. ID_US_DELAY
        {1600, 1600, 700, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '269. ID_OS_L1_THRESHOLD
        {3, 3, 1, 20, 1, 1, 0, 0, 0, 0, 0, 0}, '270. ID_OS_L1_DELAY
        {100, 100, 100, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '271. ID_OS_L2_THRESHOLD
        {2, 2, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '272. ID_LOW_VBAT_ACTION
        {90, 90, 80, 310, 1, 10, 0, 0, 0, 0, 0, 0}, '273. ID_LOW_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '274. ID_LOW_VBAT_DELAY
        {2, 2, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '275. ID_HIGH_VBAT_ACTION
        {180, 180, 90, 320, 1, 10, 0, 0, 0, 0, 0, 0}, '276. ID_HIGH_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '277. ID_HIGH_VBAT_DELAY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '278. ID_CA_ACTION
        {100, 100, 0, 350, 1, 10, 0, 0, 0, 0, 0, 0}, '279. ID_CA_THRESHOLD
        {30, 30, 5, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '280. ID_CA_DELAY
        {1, 1, 1, 900, 1, 1, 0, 0, 0, 0, 0, 0}, '281. ID_PH_TIMER
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '282. ID_PH_TEMP_EN
        {60, 60, 10, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '283. ID_PH_TEMP_VALUE
        {0, 0, 0, 7, 1, 1, 0, 0, 0, 0, 0, 0}, '284. ID_ENGINE_TYPE
        {1, 1, 0, 253, 1, 1, 0, 0, 0, 0, 0, 0}, '285. ID_SOURCE_ADDRESS
        {500, 500, 500, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '286. ID_TARGET_SPEED
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '287. ID_OIL_PRESS_ECU_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '288. ID_COOLENT_TEMP_ECU_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '289. ID_ENGINE_SPEED_ECU_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '290. ID_ENGINE_RUN_HOURS_FROM_ECU
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '291. ID_BATT_VTG_FROM_ECU
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '292. ID_PREHEAT_CMD_ECU
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '293. ID_START_ENG_CMD_ECU
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '294. ID_STOP_ENG_CMD_ECU
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '295. ID_COMM_FAILURE_ALARM_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '296. ID_COMM_FAILURE_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '297. ID_COMM_FAILURE_ACTIVATION_DELAY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '298. ID_CAN_AMBER_LAMP_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '299. ID_CAN_AMBER_LAMP_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '300. ID_CAN_AMBER_LAMP_ACTIVATION_DELAY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '301. ID_CAN_RED_LAMP_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '302. ID_CAN_RED_LAMP_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '303. ID_CAN_RED_LAMP_ACTIVATION_DELAY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '304. ID_CAN_MIL_LAMP_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '305. ID_CAN_MIL_LAMP_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '306. ID_CAN_MIL_LAMP_ACTIVATION_DELAY
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '307. ID_CAN_PROTECT_LAMP_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '308. ID_CAN_PROTECT_LAMP_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '309. ID_CAN_PROTECT_LAMP_ACTIVATION_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '310. ID_LOP_RES_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '311. ID_LOP_RES_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '312. ID_LOP_RES_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '313. ID_LOP_RES_WARNING_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '314. ID_ENG_TEMP_SHUTDOWN_EN
        {27, 27, 27, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '315. ID_ENG_TEMP_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '316. ID_ENG_TEMP_WARNING_EN
        {25, 25, 25, 298, 1, 1, 0, 0, 0, 0, 0, 0}, '317. ID_ENG_TEMP_WARNING_THRESHOLD
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '318. ID_FILT_MAINT_ACTION
        {100, 100, 10, 65000, 10, 1, 0, 0, 0, 0, 0, 0}, '319. ID_FILT_MAINT_THRESHOLD
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '320. ID_FILT_MAINT_THRESHOLD_DAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '321. ID_FILT_MAINT_THRESHOLD_MONTH
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '322. ID_FILT_MAINT_THRESHOLD_YEAR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '323. ID_EGOV_ACT_APPLICATION
        {4, 4, 1, 10, 1, 1, 0, 0, 0, 0, 0, 0}, '324. ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '325. ID_EGOV_DIR
        {50, 50, 50, 5000, 10, 1, 0, 0, 0, 0, 0, 0}, '326. ID_EGOV_CRANK_BOOST
        {0, 0, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '327. ID_EGOV_INIT_LOW_SPEED_DELAY
        {500, 500, 500, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '328. ID_EGOV_INIT_LOW_SPEED
        {1600, 1600, 20, 2800, 1, 1, 0, 0, 0, 0, 0, 0}, '329. ID_EGOV_RPM_PID_ON
        {180, 180, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '330. ID_EGOV_RAMP_UP_TIME
        {60, 60, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '331. ID_EGOV_PID_ON_TIME
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '332. ID_EGOV_SET_POINT_SELECTION
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '333. ID_EGOV_PERCENT_DROOP
        {1500, 1500, 500, 4000, 10, 1, 0, 0, 0, 0, 0, 0}, '334. ID_EGOV_GEN_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '335. ID_EGOV_GEN_KP
        {100, 100, 0, 2000, 1, 1, 0, 0, 0, 0, 0, 0}, '336. ID_EGOV_GEN_KI
        {50, 50, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '337. ID_EGOV_GEN_KD
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '338. ID_EGOV_GEN_DITHER
        {10, 10, 0, 1000, 1, 10, 0, 0, 0, 0, 0, 0}, '339. ID_EGOV_GEN_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '340. ID_EGOV_GEN_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '341. ID_EGOV_GEN_UNLOADING_FAC
        {100, 100, 0, 500, 1, 1, 0, 0, 0, 0, 0, 0} '342. ID_EGOV_RUNNING_STEPS
    }

    ''' <summary>
    ''' Factory set copied into Parameter_array_SGC120_R2 by the voltage-source choice: one row per
    ''' ID_CALIB_DATA_SGC120_R2 member (343), 12 columns. The values are not held here yet.
    ''' </summary>
    Friend Parameter_array_SGC120_R2_Voltage_source(,) As Integer = CType(Parameter_array_SGC120_R2_Non_Voltage_source.Clone, Integer(,))

    ''' <summary>
    ''' Members take implicit values counting up from 0 in declaration order, and each value is a
    ''' row index into Parameter_array_SGC120_R2. Inserting, removing or reordering a member moves
    ''' every later member to another row, so this order must stay in step with the limits table.
    ''' For example, ID_POWER_ON_MODE is 0, ID_TMR_OF_AUTO_EXIT is 197 and ID_EGOV_RUNNING_STEPS is
    ''' 342.
    ''' </summary>
    Public Enum ID_CALIB_DATA_SGC120_R2
        ''' <summary>
        ''' Value 0, so this member indexes the first row. No member has an explicit value, so each
        ''' value is its position in this list. The enum's underlying type is Integer and widens to
        ''' Integer, which lets Gc1X_TestMode_to_AutoExit pass a member straight in as an array
        ''' index. In the Non_Voltage_source table, row 0 holds 0 in column 2 and 2 in column 3.
        ''' </summary>
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_DEEP_SLEEP_ENABLE
        ID_WARNING_AUTOCLEAR_LATCH
        ID_LANGUAGE
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ''' <summary>
        ''' Rows 7 to 10. Row 8, ID_MODBUS_SLAVE_ID, holds 1 and 247 in columns 2 and 3, and it is
        ''' the only row in this block whose column 2 is above 0. Row 9 holds 0 and 7.
        ''' </summary>
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE
        ID_MODBUS_PARITYBIT
        ''' <summary>
        ''' Rows 11 to 16 are the first scheduler block and rows 17 to 22 the second. Both blocks
        ''' list the same six suffixes in the same order, so each block-2 member sits six rows after
        ''' its block-1 twin. For example, ID_SCHEDULER_START_DAY_1 is 13 and
        ''' ID_SCHEDULER_START_DAY_2 is 19. In the Non_Voltage_source table the twins hold identical
        ''' rows, such as 1 and 31 in columns 2 and 3 for both start days.
        ''' </summary>
        ID_SCHEDULER_EN_1
        ID_SCHEDULER_OCCR_1
        ID_SCHEDULER_START_DAY_1
        ''' <summary>
        ''' Rows 14 and 15, like their block-2 twins at 20 and 21, hold 0 in both column 2 and
        ''' column 3. A control bounded from one of these rows the way Gc1X_TestMode_to_AutoExit
        ''' bounds its own would therefore accept only 0, whatever column 0 holds.
        ''' </summary>
        ID_SCHEDULER_START_TIME_1
        ID_SCHEDULER_DG_ON_TIME_1
        ID_SCHEDULER_LOAD_EN_1
        ID_SCHEDULER_EN_2
        ID_SCHEDULER_OCCR_2
        ID_SCHEDULER_START_DAY_2
        ID_SCHEDULER_START_TIME_2
        ID_SCHEDULER_DG_ON_TIME_2
        ID_SCHEDULER_LOAD_EN_2
        ''' <summary>
        ''' Inputs A to E each take five consecutive rows starting at 23, always in the order
        ''' SOURCE, POLARITY, ACTION, ACTIVATION, DELAY. A member's row is 23 + 5 × letter index +
        ''' suffix index. For example, ID_DIG_IN_C_ACTION is 23 + 10 + 2 = 35. Each DELAY row holds
        ''' 0 and 60 in columns 2 and 3, and each SOURCE row holds 0 in both.
        ''' </summary>
        ID_DIG_IN_A_SOURCE
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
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
        ID_AN_IN_G_SENSOR
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY
        ''' <summary>
        ''' Row 54 ends the G group. In the table it holds 0 to 4 in columns 2 and 3, the same range
        ''' as rows 116 and 147 that end the F group and the SENS4 group.
        ''' </summary>
        ID_ENG_TEMP_OC_EN
        ''' <summary>
        ''' Ten R/V pairs fill rows 55 to 74, with R before V, so R_n is 55 + 2 × (n − 1) and V_n is
        ''' the next row. ID_CUST_SENS_2_R7 is 55 + 12 = 67 and ID_CUST_SENS_2_V7 is 68. Every row
        ''' here holds 0 in both columns 2 and 3, and the pairs differ only in columns 0 and 1, such
        ''' as 458 for R7 and 45 for V7.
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
        ID_CUST_SENS_2_V10
        ''' <summary>
        ''' Row 75, followed by the five H digital members at rows 76 to 80 in the same suffix order
        ''' as the other inputs.
        ''' </summary>
        ID_AN_IN_H_SENSOR
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        ''' <summary>
        ''' Rows 81 to 89. Row 85, ID_LFL_FUEL_TANK_CAPACITY, is the only row in this block with 10
        ''' in column 4, and its columns 2 and 3 are 2 and 1000. The other rows in the block hold 1
        ''' in column 4.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_NOTIFICATION_EN
        ID_LFL_NOTIFICATION_THRESHOLD
        ID_LFL_FUEL_TANK_CAPACITY
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_LFL_OC_EN
        ID_FUEL_SENS_REFERENCE
        ''' <summary>
        ''' Rows 90 to 109 repeat the R/V pair layout of the CUST_SENS_2 block, starting at 90, so
        ''' R_n is 90 + 2 × (n − 1). R10 is 108 and holds 184 in columns 0 and 1, and V10 is 109 and
        ''' holds 100. As in that block, columns 2 and 3 are 0 throughout.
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
        ID_CUST_SENS_3_V10
        ''' <summary>
        ''' Row 110. The F input comes after H and after the fuel block, so the letter order does
        ''' not predict row numbers. Its digital members are rows 111 to 115, and row 116 follows
        ''' them.
        ''' </summary>
        ID_AN_IN_F_SENSOR
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY
        ID_LOP_RES_OC_EN
        ''' <summary>
        ''' Rows 117 to 136 use the same R/V pair layout starting at 117. From R6 at row 127 through
        ''' V10 at row 136, every R row holds 96 and every V row holds 5 in columns 0 and 1.
        ''' </summary>
        ID_CUST_SENS_4_R1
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
        ID_CUST_SENS_4_V10
        ID_AN_IN_I_SENSOR
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY
        ''' <summary>
        ''' Rows 143 to 147. Rows 144 and 146, the two thresholds, hold 0 and 100 in columns 2 and
        ''' 3. The enable rows 143 and 145 hold 0 and 1.
        ''' </summary>
        ID_SENS4_SHUTDOWN_EN
        ID_SENS4_SHUTDOWN_THRESHOLD
        ID_SENS4_WARNING_EN
        ID_SENS4_WARNING_THRESHOLD
        ID_SENS4_OC_EN
        ID_CUST_SENS_1_I1
        ID_CUST_SENS_1_O1
        ID_CUST_SENS_1_I2
        ID_CUST_SENS_1_O2
        ID_CUST_SENS_1_I3
        ID_CUST_SENS_1_O3
        ID_CUST_SENS_1_I4
        ID_CUST_SENS_1_O4
        ID_CUST_SENS_1_I5
        ID_CUST_SENS_1_O5
        ID_CUST_SENS_1_I6
        ID_CUST_SENS_1_O6
        ID_CUST_SENS_1_I7
        ID_CUST_SENS_1_O7
        ID_CUST_SENS_1_I8
        ID_CUST_SENS_1_O8
        ID_CUST_SENS_1_I9
        ID_CUST_SENS_1_O9
        ID_CUST_SENS_1_I10
        ID_CUST_SENS_1_O10
        ''' <summary>
        ''' Outputs A to F take two rows each from 168 to 179, SOURCE then POLARITY, so SOURCE is
        ''' 168 + 2 × letter index. ID_DIG_OUT_D_SOURCE is 174. SOURCE rows hold 0 and 0 in columns
        ''' 2 and 3, and POLARITY rows hold 0 and 1.
        ''' </summary>
        ID_DIG_OUT_A_SOURCE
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
        ''' <summary>
        ''' Timer rows run from 180 to 196, and ID_TMR_OF_AUTO_EXIT at 197 ends the run. Rows 184
        ''' and 190 hold 10 in column 2, equal to their column 0, so in the factory set their
        ''' default is also their lowest value. Row 193 spans 5 to 1800.
        ''' </summary>
        ID_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST
        ID_TMR_MANUAL_MODE_START
        ID_TMR_AUTO_MODE_START
        ID_TMR_OF_MON_ON
        ID_MON_COUNT_MAINS
        ID_MON_COUNT_DG
        ID_TMR_OF_WARMUP
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP
        ''' <summary>
        ''' Row 196, the last row before ID_TMR_OF_AUTO_EXIT. Adding or removing any member above
        ''' this point moves ID_TMR_OF_AUTO_EXIT off row 197. Gc1X_TestMode_to_AutoExit would then
        ''' read another parameter's limits with no error raised.
        ''' </summary>
        ID_TMR_OF_AUDIBLE_ALARM
        ''' <summary>
        ''' Row 197 holds the limits for the idle timeout shown on the timers screen by
        ''' Gc1X_TestMode_to_AutoExit.
        ''' </summary>
        ID_TMR_OF_AUTO_EXIT
        ''' <summary>
        ''' Value 198: numbering resumes at 197 + 1 after the auto-exit member. Rows 198 to 205
        ''' follow. Row 198 holds 0 in both columns 2 and 3, and row 199 holds 0 and 3.
        ''' </summary>
        ID_ALT_TYPE
        ID_ALT_POLES
        ID_ALT_SYS
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION
        ID_AUTO_LOAD_TRANSFER
        ''' <summary>
        ''' Rows 206 to 221 form four blocks of EN, SHUT threshold, WARN EN and WARN threshold, so
        ''' the UV, OV, UF and OF blocks start at 206, 210, 214 and 218. The four UF and OF
        ''' threshold rows (215, 217, 219, 221) hold 10 in column 5, and the UV and OV threshold
        ''' rows hold 1. Row 215 spans 100 to 590.
        ''' </summary>
        ID_UV_SHUT_EN
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        ID_UV_WARN_THRESHOLD
        ID_OV_SHUT_EN
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        ID_OV_WARN_THRESHOLD
        ID_UF_SHUT_EN
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        ID_UF_WARN_THRESHOLD
        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        ID_OF_WARN_THRESHOLD
        ''' <summary>
        ''' Rows 222 to 234. Row 226, ID_CM_CT_CORRECTION, spans 900 to 1100 in columns 2 and 3 and
        ''' holds 1000 in column 5, the only 1000 in that column in the table. Row 224 spans 5 to
        ''' 10000.
        ''' </summary>
        ID_CM_CR_PRIM
        ID_CM_OC_ACTION
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_CT_CORRECTION
        ID_CT_LOCATION
        ID_LM_RATING
        ID_LM_ACTION
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_UNBALANCE_ACTION
        ID_LM_UNBALANCE_TH
        ID_LM_UNBALANCE_DELAY
        ''' <summary>
        ''' Rows 235 to 251. After five single members, each of UV, OV, UF and OF takes EN, TRIP and
        ''' RETURN rows, so the EN rows are 240, 243, 246 and 249. Trip and return ranges are offset
        ''' by 2. For example, row 241 spans 50 to 298 and row 242 spans 52 to 300.
        ''' </summary>
        ID_MAINS_MON_ON
        ID_MAINS_SYSTEM
        ID_MAINS_PHASE_ROT_EN
        ID_MAINS_PHASE_ROT_ACTION
        ID_MAINS_PARTIAL_HEALTHY_EN
        ID_MAINS_UV_EN
        ID_MAINS_UV_TRIP_THRESH
        ID_MAINS_UV_RETURN_THRESH
        ID_MAINS_OV_EN
        ID_MAINS_OV_TRIP_THRESH
        ID_MAINS_OV_RETURN_THRESH
        ID_MAINS_UF_EN
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH
        ID_MAINS_OF_EN
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH
        ''' <summary>
        ''' Rows 252 to 265. Row 252 spans 1 to 9, and row 260 spans 150 to 4000. The rows for 254,
        ''' 258 and 262 hold 10 in column 5.
        ''' </summary>
        ID_START_ATTEMPTS
        ID_START_USE_LOP
        ID_START_LOP_THRESHOLD
        ID_MON_LLOP_BEFORE_CRANK
        ID_MON_LOP_BEFORE_CRANK
        ID_START_USE_LLOP
        ID_START_LLOP_DELAY
        ID_START_DISCONN_FREQ
        ID_START_DISCONN_RPM
        ID_START_USE_CA_VOLT
        ID_START_CA_THRESHOLD
        ID_USE_MPU
        ID_MPU_TEETH
        ID_WPOINT_FACTOR
        ''' <summary>
        ''' Rows 266 to 271. Row 267 spans 0 to 3600, row 269 spans 700 to 4000, and row 271 spans
        ''' 100 to 200.
        ''' </summary>
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OS_L1_THRESHOLD
        ID_OS_L1_DELAY
        ID_OS_L2_THRESHOLD
        ''' <summary>
        ''' Rows 272 to 280 form three ACTION, THRESHOLD, DELAY triples starting at 272, 275 and
        ''' 278. Each THRESHOLD row (273, 276, 279) holds 10 in column 5. Each ACTION row spans 0 to
        ''' 4.
        ''' </summary>
        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY
        ''' <summary>
        ''' Rows 281 to 283. Row 281 spans 1 to 900, and row 283 spans 10 to 300.
        ''' </summary>
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE
        ''' <summary>
        ''' Rows 284 to 309. The ECU flag rows 287 to 294 each span 0 to 1. From 295, four triples
        ''' of ACTION, ACTIVATION and delay follow the comm-failure triple, at 298, 301, 304 and
        ''' 307. Row 297 has a minimum of 1, while the lamp delay rows 300, 303, 306 and 309 have a
        ''' minimum of 0.
        ''' </summary>
        ID_ENGINE_TYPE
        ID_SOURCE_ADDRESS
        ID_TARGET_SPEED
        ID_OIL_PRESS_ECU_EN
        ID_COOLENT_TEMP_ECU_EN
        ID_ENGINE_SPEED_ECU_EN
        ID_ENGINE_RUN_HOURS_FROM_ECU
        ID_BATT_VTG_FROM_ECU
        ID_PREHEAT_CMD_ECU
        ID_START_ENG_CMD_ECU
        ID_STOP_ENG_CMD_ECU
        ID_COMM_FAILURE_ALARM_ACTION
        ID_COMM_FAILURE_ACTIVATION
        ID_COMM_FAILURE_ACTIVATION_DELAY
        ID_CAN_AMBER_LAMP_ACTION
        ID_CAN_AMBER_LAMP_ACTIVATION
        ID_CAN_AMBER_LAMP_ACTIVATION_DELAY
        ID_CAN_RED_LAMP_ACTION
        ID_CAN_RED_LAMP_ACTIVATION
        ID_CAN_RED_LAMP_ACTIVATION_DELAY
        ID_CAN_MIL_LAMP_ACTION
        ID_CAN_MIL_LAMP_ACTIVATION
        ID_CAN_MIL_LAMP_ACTIVATION_DELAY
        ID_CAN_PROTECT_LAMP_ACTION
        ID_CAN_PROTECT_LAMP_ACTIVATION
        ID_CAN_PROTECT_LAMP_ACTIVATION_DELAY
        ''' <summary>
        ''' Rows 310 to 317 alternate EN and THRESHOLD. Row 311 spans 0 to 98, with column 0 at its
        ''' maximum. Row 315 spans 27 to 300, with column 0 at its minimum.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_EN
        ID_LOP_RES_SHUTDOWN_THRESHOLD
        ID_LOP_RES_WARNING_EN
        ID_LOP_RES_WARNING_THRESHOLD
        ID_ENG_TEMP_SHUTDOWN_EN
        ID_ENG_TEMP_SHUTDOWN_THRESHOLD
        ID_ENG_TEMP_WARNING_EN
        ID_ENG_TEMP_WARNING_THRESHOLD
        ''' <summary>
        ''' Rows 318 to 322. Row 319 spans 10 to 65000 and holds 10 in column 4. The DAY, MONTH and
        ''' YEAR rows hold 0 in both columns 2 and 3.
        ''' </summary>
        ID_FILT_MAINT_ACTION
        ID_FILT_MAINT_THRESHOLD
        ID_FILT_MAINT_THRESHOLD_DAY
        ID_FILT_MAINT_THRESHOLD_MONTH
        ID_FILT_MAINT_THRESHOLD_YEAR
        ''' <summary>
        ''' Rows 323 to 342 complete the enum. Row 326 spans 50 to 5000 and row 334 spans 500 to
        ''' 4000; both hold 10 in column 4. Row 339 holds 10 in column 5.
        ''' </summary>
        ID_EGOV_ACT_APPLICATION
        ID_EGOV_ACT_SPEED
        ID_EGOV_DIR
        ID_EGOV_CRANK_BOOST
        ID_EGOV_INIT_LOW_SPEED_DELAY
        ID_EGOV_INIT_LOW_SPEED
        ID_EGOV_RPM_PID_ON
        ID_EGOV_RAMP_UP_TIME
        ID_EGOV_PID_ON_TIME
        ID_EGOV_SET_POINT_SELECTION
        ID_EGOV_PERCENT_DROOP
        ID_EGOV_GEN_SET_SPEED
        ID_EGOV_GEN_KP
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC
        ''' <summary>
        ''' Value 342, the last member, so the enum spans 343 values and each table needs rows 0 to
        ''' 342. The Non_Voltage_source table ends at row 342. A member appended after this one has
        ''' no row, and looking it up throws IndexOutOfRangeException until a row is added at the
        ''' matching position in each table.
        ''' </summary>
        ID_EGOV_RUNNING_STEPS
    End Enum

    ''' <summary>
    ''' Limits table, indexed as (parameter ID, column). In the shown code, column 2 is a
    ''' parameter's minimum and column 3 its maximum. The array has no bounds until it is assigned,
    ''' so indexing it before then throws NullReferenceException. Its first dimension must reach
    ''' every enum value that is looked up.
    ''' </summary>
    Public Parameter_array_SGC120_R2(,) As Integer = CType(Parameter_array_SGC120_R2_Non_Voltage_source.Clone, Integer(,))

    ''' <summary>
    ''' Sets up the timers screen's test-mode label, unit, tooltip, up-down and slider for the idle
    ''' timeout that ends configuration mode. Requires Parameter_array_SGC120_R2 to be filled first.
    ''' No return type is declared, so the True it returns comes back as an Object.
    ''' </summary>
    Public Function Gc1X_TestMode_to_AutoExit()
        ' My.Forms.frmTimers is the default form instance, which is created on first access if
        ' none exists.
        My.Forms.frmTimers.lblTestMode.Text = "Auto Exit Config Mode"
        ' Setting Text replaces any earlier text rather than adding to it, so calling the function
        ' again leaves the same labels. As long as row 197 still holds the values cloned from the
        ' Non_Voltage_source table, the range set below is 1 to 720, so the screen offers 1 to 720
        ' next to this unit.
        My.Forms.frmTimers.lblTestModeUnit.Text = "sec"
        ' The tooltip is attached to the label only, so hovering the up-down or the slider shows
        ' nothing.
        My.Forms.frmTimers.ttTimer.SetToolTip(My.Forms.frmTimers.lblTestMode, "Time duration for which if the controller is idle, it saves the changes and automatically exits the configuration mode")
        ' Both controls keep Minimum <= Maximum on their own, and they pull Value into the new
        ' range, so a value loaded before this call can change. The range ends as the table's pair
        ' only when column 2 <= column 3 in row 197. Otherwise, setting Minimum last raises
        ' Maximum and collapses the range to a single value.
        My.Forms.frmTimers.udTestMode.Maximum = Parameter_array_SGC120_R2(ID_CALIB_DATA_SGC120_R2.ID_TMR_OF_AUTO_EXIT, 3)
        ' Row 197 cloned from the Non_Voltage_source table has 720 in column 3 and 1 in column 2,
        ' so the up-down ends with Maximum 720 and Minimum 1. A Value of 0 becomes 1, and a Value
        ' of 900 becomes 720. Parameter_array_SGC120_R2's initializer clones that table, which is
        ' declared earlier in this module, so the rows exist before this line first reads them.
        My.Forms.frmTimers.udTestMode.Minimum = Parameter_array_SGC120_R2(ID_CALIB_DATA_SGC120_R2.ID_TMR_OF_AUTO_EXIT, 2)
        ' The slider gets the same limits as the up-down, so both controls accept the same values.
        My.Forms.frmTimers.trTestMode.Maximum = Parameter_array_SGC120_R2(ID_CALIB_DATA_SGC120_R2.ID_TMR_OF_AUTO_EXIT, 3)
        ' The slider ends with the same 1 to 720 range for the cloned row, and its Value is pulled
        ' into range just like the up-down's. Nothing in this function copies Value from one
        ' control to the other, so each control keeps its own clamped value.
        My.Forms.frmTimers.trTestMode.Minimum = Parameter_array_SGC120_R2(ID_CALIB_DATA_SGC120_R2.ID_TMR_OF_AUTO_EXIT, 2)
        ' The function returns only here, after every step above has succeeded. An exception
        ' raised while creating the form or while indexing the table passes straight to the
        ' caller, which then gets no return value.
        Return True
    End Function

End Module
