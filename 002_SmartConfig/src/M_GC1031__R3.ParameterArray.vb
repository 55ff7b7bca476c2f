Partial Module M_GC1031__R3

    ''' <summary>
    ''' One row per ID_CALIB_DATA_GC1031_R3 member (309 rows) and 12 columns: value, second value, min, max, ...,
    ''' scale divisor in column 5. The factory values are not held here yet.
    ''' </summary>
    Friend Parameter_array_GC1031_R3(,) As Integer = {
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '0. ID_POWER_ON_MODE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '1. ID_POWER_ON_LAMP_TEST
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '2. ID_DEEP_SLEEP_ENABLE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '3. ID_LOAD_HISTOGRAM_ENABLE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '4. ID_WARNING_AUTOCLEAR_LATCH
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '5. ID_LANGUAGE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '6. ID_DAYLIGHT_SAVING
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '7. ID_CONTRAST
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '8. ID_POWER_SAVE_MODE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '9. ID_COMM_MODE
        {2, 2, 1, 247, 1, 1, 0, 0, 0, 0, 0, 0}, '10. ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 0, 0, 0, 0, 0}, '11. ID_MODBUS_BAUDRATE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '12. ID_MODBUS_PARITYBIT
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '13. ID_EXERCISE_OPTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '14. ID_STD_CYCLE
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '15. ID_EVENT_OCCR
        {1, 1, 1, 31, 1, 1, 0, 0, 0, 0, 0, 0}, '16. ID_EVENT_DAY
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '17. ID_START_TIME
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '18. ID_ECO_CISE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '19. ID_45MIN_BURN_OFF
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '20. ID_45MIN_EVENT1_MONTH
        {1, 1, 1, 31, 1, 1, 0, 0, 0, 0, 0, 0}, '21. ID_45MIN_EVENT1_DAY
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '22. ID_45MIN_EVENT1_START_TIME
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '23. ID_45MIN_EVENT2_MONTH
        {1, 1, 1, 31, 1, 1, 0, 0, 0, 0, 0, 0}, '24. ID_45MIN_EVENT2_DAY
        {1200, 1200, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '25. ID_45MIN_EVENT2_START_TIME
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '26. ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '27. ID_DIG_IN_A_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '28. ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '29. ID_DIG_IN_A_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '30. ID_DIG_IN_A_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '31. ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '32. ID_DIG_IN_B_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '33. ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '34. ID_DIG_IN_B_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '35. ID_DIG_IN_B_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '36. ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '37. ID_DIG_IN_C_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '38. ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '39. ID_DIG_IN_C_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '40. ID_DIG_IN_C_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '41. ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '42. ID_DIG_IN_D_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '43. ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '44. ID_DIG_IN_D_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '45. ID_DIG_IN_D_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '46. ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '47. ID_DIG_IN_E_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '48. ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '49. ID_DIG_IN_E_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '50. ID_DIG_IN_E_DELAY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '51. ID_AN_IN_G_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '52. ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '53. ID_DIG_IN_G_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '54. ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '55. ID_DIG_IN_G_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '56. ID_DIG_IN_G_DELAY
        {1, 1, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '57. ID_HWT_OC_EN
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '58. ID_CUST_SENS_2_R1
        {125, 125, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '59. ID_CUST_SENS_2_V1
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '60. ID_CUST_SENS_2_R2
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '61. ID_CUST_SENS_2_V2
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '62. ID_CUST_SENS_2_R3
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '63. ID_CUST_SENS_2_V3
        {93, 93, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '64. ID_CUST_SENS_2_R4
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '65. ID_CUST_SENS_2_V4
        {120, 120, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '66. ID_CUST_SENS_2_R5
        {85, 85, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '67. ID_CUST_SENS_2_V5
        {220, 220, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '68. ID_CUST_SENS_2_R6
        {65, 65, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '69. ID_CUST_SENS_2_V6
        {458, 458, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '70. ID_CUST_SENS_2_R7
        {45, 45, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '71. ID_CUST_SENS_2_V7
        {700, 700, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '72. ID_CUST_SENS_2_R8
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '73. ID_CUST_SENS_2_V8
        {850, 850, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '74. ID_CUST_SENS_2_R9
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '75. ID_CUST_SENS_2_V9
        {1000, 1000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '76. ID_CUST_SENS_2_R10
        {25, 25, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '77. ID_CUST_SENS_2_V10
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '78. ID_AN_IN_H_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '79. ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '80. ID_DIG_IN_H_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '81. ID_DIG_IN_H_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '82. ID_DIG_IN_H_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '83. ID_DIG_IN_H_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '84. ID_LFL_SHUTDOWN_EN
        {10, 10, 0, 78, 1, 1, 0, 0, 0, 0, 0, 0}, '85. ID_LFL_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '86. ID_LFL_NOTIFICATION_EN
        {15, 15, 2, 80, 1, 1, 0, 0, 0, 0, 0, 0}, '87. ID_LFL_NOTIFICATION_THRESHOLD
        {50, 50, 2, 1000, 10, 1, 0, 0, 0, 0, 0, 0}, '88. ID_LFL_FUEL_TANK_CAPACITY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '89. ID_FUEL_THEFT_ALARM_EN
        {50, 50, 1, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '90. ID_FUEL_THEFT_THRESHOLD
        {1, 1, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '91. ID_LFL_OC_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '92. ID_FUEL_SENS_REFERENCE
        {14, 14, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '93. ID_CUST_SENS_3_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '94. ID_CUST_SENS_3_V1
        {22, 22, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '95. ID_CUST_SENS_3_R2
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '96. ID_CUST_SENS_3_V2
        {37, 37, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '97. ID_CUST_SENS_3_R3
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '98. ID_CUST_SENS_3_V3
        {74, 74, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '99. ID_CUST_SENS_3_R4
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '100. ID_CUST_SENS_3_V4
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '101. ID_CUST_SENS_3_R5
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '102. ID_CUST_SENS_3_V5
        {139, 139, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '103. ID_CUST_SENS_3_R6
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '104. ID_CUST_SENS_3_V6
        {159, 159, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '105. ID_CUST_SENS_3_R7
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '106. ID_CUST_SENS_3_V7
        {171, 171, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '107. ID_CUST_SENS_3_R8
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '108. ID_CUST_SENS_3_V8
        {174, 174, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '109. ID_CUST_SENS_3_R9
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '110. ID_CUST_SENS_3_V9
        {184, 184, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '111. ID_CUST_SENS_3_R10
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '112. ID_CUST_SENS_3_V10
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '113. ID_AN_IN_F_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '114. ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '115. ID_DIG_IN_F_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '116. ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '117. ID_DIG_IN_F_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '118. ID_DIG_IN_F_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '119. ID_LOP_SHUTDOWN_EN
        {98, 98, 0, 98, 1, 10, 0, 0, 0, 0, 0, 0}, '120. ID_LOP_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '121. ID_LOP_WARNING_EN
        {100, 100, 2, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '122. ID_LOP_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '123. ID_LOP_OC_EN
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '124. ID_CUST_SENS_4_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '125. ID_CUST_SENS_4_V1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '126. ID_CUST_SENS_4_R2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '127. ID_CUST_SENS_4_V2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '128. ID_CUST_SENS_4_R3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '129. ID_CUST_SENS_4_V3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '130. ID_CUST_SENS_4_R4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '131. ID_CUST_SENS_4_V4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '132. ID_CUST_SENS_4_R5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '133. ID_CUST_SENS_4_V5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '134. ID_CUST_SENS_4_R6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '135. ID_CUST_SENS_4_V6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '136. ID_CUST_SENS_4_R7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '137. ID_CUST_SENS_4_V7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '138. ID_CUST_SENS_4_R8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '139. ID_CUST_SENS_4_V8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '140. ID_CUST_SENS_4_R9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '141. ID_CUST_SENS_4_V9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '142. ID_CUST_SENS_4_R10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '143. ID_CUST_SENS_4_V10
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '144. ID_AN_IN_I_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '145. ID_DIG_IN_I_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '146. ID_DIG_IN_I_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '147. ID_DIG_IN_I_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '148. ID_DIG_IN_I_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '149. ID_DIG_IN_I_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '150. ID_LOP_I_SHUTDOWN_EN
        {10, 10, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '151. ID_LOP_I_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '152. ID_LOP_I_WARNING_EN
        {20, 20, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '153. ID_LOP_I_WARNING_THRESHOLD
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '154. ID_LOP_I_OC_EN
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '155. ID_CUST_SENS_1_I1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '156. ID_CUST_SENS_1_O1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '157. ID_CUST_SENS_1_I2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '158. ID_CUST_SENS_1_O2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '159. ID_CUST_SENS_1_I3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '160. ID_CUST_SENS_1_O3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '161. ID_CUST_SENS_1_I4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '162. ID_CUST_SENS_1_O4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '163. ID_CUST_SENS_1_I5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '164. ID_CUST_SENS_1_O5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '165. ID_CUST_SENS_1_I6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '166. ID_CUST_SENS_1_O6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '167. ID_CUST_SENS_1_I7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '168. ID_CUST_SENS_1_O7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '169. ID_CUST_SENS_1_I8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '170. ID_CUST_SENS_1_O8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '171. ID_CUST_SENS_1_I9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '172. ID_CUST_SENS_1_O9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '173. ID_CUST_SENS_1_I10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '174. ID_CUST_SENS_1_O10
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '175. ID_DIG_OUT_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '176. ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '177. ID_DIG_OUT_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '178. ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '179. ID_DIG_OUT_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '180. ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '181. ID_DIG_OUT_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '182. ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '183. ID_DIG_OUT_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '184. ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '185. ID_DIG_OUT_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '186. ID_DIG_OUT_F_POLARITY
        {5, 5, 1, 15, 1, 1, 0, 0, 0, 0, 0, 0}, '187. ID_TMR_OF_CRANKING
        {5, 5, 2, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '188. ID_TMR_OF_CRANK_REST
        {5, 5, 0, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '189. ID_TMR_MANUAL_MODE_START
        {5, 5, 0, 43200, 1, 1, 0, 0, 0, 0, 0, 0}, '190. ID_TMR_AUTO_MODE_START
        {10, 10, 10, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '191. ID_TMR_OF_MON_ON
        {2, 2, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '192. ID_MON_COUNT_MAINS
        {3, 3, 1, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '193. ID_MON_COUNT_DG
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '194. ID_TMR_OF_WARMUP
        {5, 5, 0, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '195. ID_TMR_OF_RETURN
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '196. ID_TMR_OF_COOLING
        {10, 10, 10, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '197. ID_TMR_OF_FAIL_TO_STOP
        {5, 5, 0, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '198. ID_TMR_OF_STOP_HOLD
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '199. ID_TMR_OF_TRANSFER
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '200. ID_TMR_OF_POWER_SAVE
        {5, 5, 1, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '201. ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '202. ID_TMR_OF_DEEP_SLEEP
        {60, 60, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '203. ID_TMR_OF_AUDIBLE_ALARM
        {60, 60, 1, 720, 1, 1, 0, 0, 0, 0, 0, 0}, '204. ID_TMR_OF_AUTO_EXIT
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '205. ID_ALT_TYPE
        {1, 1, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '206. ID_ALT_POLES
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '207. ID_ALT_SYS
        {100, 100, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '208. ID_ALT_LOADING_VOLT
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '209. ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '210. ID_PHASE_REVERSE_ENABLE
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '211. ID_DG_PHASE_ROT_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '212. ID_AUTO_LOAD_TRANSFER
        {100, 100, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '213. ID_GENSET_NOMINAL_VOLTAGE
        {100, 100, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '214. ID_GENSET_NOMINAL_FREQUENCY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '215. ID_UV_SHUT_EN
        {180, 180, 50, 295, 1, 1, 0, 0, 0, 0, 0, 0}, '216. ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '217. ID_UV_WARN_EN
        {180, 180, 55, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '218. ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '219. ID_OV_SHUT_EN
        {260, 260, 105, 350, 1, 1, 0, 0, 0, 0, 0, 0}, '220. ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '221. ID_OV_WARN_EN
        {260, 260, 100, 345, 1, 1, 0, 0, 0, 0, 0, 0}, '222. ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '223. ID_UF_SHUT_EN
        {450, 450, 100, 590, 1, 10, 0, 0, 0, 0, 0, 0}, '224. ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '225. ID_UF_WARN_EN
        {450, 450, 110, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '226. ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '227. ID_OF_SHUT_EN
        {550, 550, 260, 750, 1, 10, 0, 0, 0, 0, 0, 0}, '228. ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '229. ID_OF_WARN_EN
        {550, 550, 250, 740, 1, 10, 0, 0, 0, 0, 0, 0}, '230. ID_OF_WARN_THRESHOLD
        {200, 200, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '231. ID_CM_CR_PRIM
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '232. ID_CM_OC_ACTION
        {120, 120, 5, 10000, 1, 1, 0, 0, 0, 0, 0, 0}, '233. ID_CM_OC_THRESHOLD
        {10, 10, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '234. ID_CM_OC_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '235. ID_CT_LOCATION
        {40, 40, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '236. ID_LM_RATING
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '237. ID_LM_ACTION
        {110, 110, 50, 150, 1, 1, 0, 0, 0, 0, 0, 0}, '238. ID_LM_THRESHOLD
        {30, 30, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '239. ID_LM_DELAY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '240. ID_LM_UNBALANCE_ACTION
        {10, 10, 5, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '241. ID_LM_UNBALANCE_TH
        {10, 10, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '242. ID_LM_UNBALANCE_DELAY
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '243. ID_LM_EXT_OVLD_TRIP_EN
        {50, 50, 50, 150, 1, 1, 0, 0, 0, 0, 0, 0}, '244. ID_LM_EXT_OVLD_TRIP_THRESH
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '245. ID_MAINS_MON_ON
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '246. ID_MAINS_SYSTEM
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '247. ID_MAINS_PHASE_REVERSE_ENABLE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '248. ID_MAINS_PHASE_ROT_ACTION
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '249. ID_MAINS_UV_EN
        {150, 150, 50, 298, 1, 1, 0, 0, 0, 0, 0, 0}, '250. ID_MAINS_UV_TRIP_THRESH
        {180, 180, 52, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '251. ID_MAINS_UV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '252. ID_MAINS_OV_EN
        {250, 250, 102, 350, 1, 1, 0, 0, 0, 0, 0, 0}, '253. ID_MAINS_OV_TRIP_THRESH
        {280, 280, 100, 348, 1, 1, 0, 0, 0, 0, 0, 0}, '254. ID_MAINS_OV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '255. ID_MAINS_UF_EN
        {200, 200, 100, 590, 1, 10, 0, 0, 0, 0, 0, 0}, '256. ID_MAINS_UF_TRIP_THRESH
        {300, 300, 110, 600, 1, 10, 0, 0, 0, 0, 0, 0}, '257. ID_MAINS_UF_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '258. ID_MAINS_OF_EN
        {600, 600, 260, 750, 1, 10, 0, 0, 0, 0, 0, 0}, '259. ID_MAINS_OF_TRIP_THRESH
        {650, 650, 250, 740, 1, 10, 0, 0, 0, 0, 0, 0}, '260. ID_MAINS_OF_RETURN_THRESH
        {3, 3, 1, 9, 1, 1, 0, 0, 0, 0, 0, 0}, '261. ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '262. ID_START_USE_LOP
        {40, 40, 5, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '263. ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '264. ID_MON_LLOP_BEFORE_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '265. ID_MON_LOP_BEFORE_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '266. ID_START_USE_LLOP
        {30, 30, 0, 30, 1, 10, 0, 0, 0, 0, 0, 0}, '267. ID_START_LLOP_DELAY
        {20, 20, 10, 70, 1, 1, 0, 0, 0, 0, 0, 0}, '268. ID_START_DISCONN_FREQ
        {600, 600, 150, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '269. ID_START_DISCONN_RPM
        {1, 1, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '270. ID_USE_MPU
        {110, 110, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '271. ID_MPU_TEETH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '272. ID_US_EN
        {700, 700, 0, 3600, 1, 1, 0, 0, 0, 0, 0, 0}, '273. ID_US_THRESHOLD
        {3, 3, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '274. ID_US_DELAY
        {1600, 1600, 700, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '275. ID_OS_L1_THRESHOLD
        {3, 3, 1, 20, 1, 1, 0, 0, 0, 0, 0, 0}, '276. ID_OS_L1_DELAY
        {100, 100, 100, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '277. ID_OS_L2_THRESHOLD
        {2, 2, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '278. ID_LOW_VBAT_ACTION
        {90, 90, 80, 310, 1, 10, 0, 0, 0, 0, 0, 0}, '279. ID_LOW_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '280. ID_LOW_VBAT_DELAY
        {2, 2, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '281. ID_HIGH_VBAT_ACTION
        {180, 180, 90, 320, 1, 10, 0, 0, 0, 0, 0, 0}, '282. ID_HIGH_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '283. ID_HIGH_VBAT_DELAY
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '284. ID_FILT_MAINT_ACTION
        {100, 100, 10, 65000, 10, 1, 0, 0, 0, 0, 0, 0}, '285. ID_FILT_MAINT_THRESHOLD
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '286. ID_FILT_MAINT_THRESHOLD_DAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '287. ID_FILT_MAINT_THRESHOLD_MONTH
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '288. ID_FILT_MAINT_THRESHOLD_YEAR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '289. ID_EGOV_ACT_APPLICATION
        {4, 4, 1, 10, 1, 1, 0, 0, 0, 0, 0, 0}, '290. ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '291. ID_EGOV_DIR
        {50, 50, 50, 5000, 10, 1, 0, 0, 0, 0, 0, 0}, '292. ID_EGOV_CRANK_BOOST
        {0, 0, 0, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '293. ID_EGOV_INIT_LOW_SPEED_DELAY
        {500, 500, 500, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '294. ID_EGOV_INIT_LOW_SPEED
        {1600, 1600, 20, 2800, 1, 1, 0, 0, 0, 0, 0, 0}, '295. ID_EGOV_RPM_PID_ON
        {180, 180, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '296. ID_EGOV_RAMP_UP_TIME
        {60, 60, 1, 180, 1, 1, 0, 0, 0, 0, 0, 0}, '297. ID_EGOV_PID_ON_TIME
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '298. ID_EGOV_SET_POINT_SELECTION
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '299. ID_EGOV_PERCENT_DROOP
        {1500, 1500, 500, 4000, 10, 1, 0, 0, 0, 0, 0, 0}, '300. ID_EGOV_GEN_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '301. ID_EGOV_GEN_KP
        {100, 100, 0, 2000, 1, 1, 0, 0, 0, 0, 0, 0}, '302. ID_EGOV_GEN_KI
        {50, 50, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '303. ID_EGOV_GEN_KD
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '304. ID_EGOV_GEN_DITHER
        {10, 10, 0, 1000, 1, 10, 0, 0, 0, 0, 0, 0}, '305. ID_EGOV_GEN_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '306. ID_EGOV_GEN_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '307. ID_EGOV_GEN_UNLOADING_FAC
        {100, 100, 0, 500, 1, 1, 0, 0, 0, 0, 0, 0} '308. ID_EGOV_RUNNING_STEPS
    }

    ''' <summary>
    ''' Named indexes into Parameter_array_GC1031_R3. Every member has an explicit value, and the
    ''' values run without gaps from 0 to 308, matching the 309 rows in the order their row comments
    ''' number them. Because each value is written out rather than implied by position, inserting a
    ''' member means renumbering every later member and inserting a row at the same position in the
    ''' array. Visual Basic accepts duplicate enum values without error, so a skipped renumbering
    ''' would silently give two names the same row and point each later name at its neighbour's row.
    ''' </summary>
    Enum ID_CALIB_DATA_GC1031_R3
        ''' <summary>
        ''' Rows 0 to 12 are mostly choice settings: columns 2 and 3 hold small bounds such as 0 to
        ''' 1 or 0 to 2, and columns 4 and 5 both hold 1. ID_CONTRAST (7) and ID_MODBUS_SLAVE_ID
        ''' (10) are the wider ones, bounded 0 to 100 and 1 to 247 and defaulting to 50 and 2.
        ''' </summary>
        ID_POWER_ON_MODE = 0        '     CBHMI_Settings.asp Page
        ID_POWER_ON_LAMP_TEST = 1
        ID_DEEP_SLEEP_ENABLE = 2
        ''' <summary>
        ''' Across the whole table, column 0 equals column 1 in every row, and columns 6 to 11 hold
        ''' 0 in every row.
        ''' </summary>
        ID_LOAD_HISTOGRAM_ENABLE = 3
        ID_WARNING_AUTOCLEAR_LATCH = 4
        ID_LANGUAGE = 5
        ID_DAYLIGHT_SAVING = 6
        ID_CONTRAST = 7
        ID_POWER_SAVE_MODE = 8
        ID_COMM_MODE = 9
        ID_MODBUS_SLAVE_ID = 10
        ID_MODBUS_BAUDRATE = 11
        ID_MODBUS_PARITYBIT = 12
        ''' <summary>
        ''' In the exercise schedule, ID_START_TIME (17) and the two ID_45MIN_EVENTn_START_TIME rows
        ''' (22, 25) hold 1200 in columns 0 and 1 but 0 in columns 2, 3 and 4. The two month rows
        ''' (20, 23) hold 0 in the same columns, so these rows carry no nonzero bounds, while the
        ''' day rows (16, 21, 24) are bounded 1 to 31.
        ''' </summary>
        ID_EXERCISE_OPTION = 13        'CBHMI_GenCtrl_Pheripheral.asp Page
        ID_STD_CYCLE = 14
        ID_EVENT_OCCR = 15          'CBHMI_GenCtrl_Pheripheral.asp
        ID_EVENT_DAY = 16
        ID_START_TIME = 17
        ID_ECO_CISE = 18
        ID_45MIN_BURN_OFF = 19
        ''' <summary>
        ''' The two 45-minute events repeat the same month, day and start-time triple three members
        ''' apart, event 1 at 20 to 22 and event 2 at 23 to 25, so event n's month member is 17 +
        ''' 3n.
        ''' </summary>
        ID_45MIN_EVENT1_MONTH = 20
        ID_45MIN_EVENT1_DAY = 21
        ID_45MIN_EVENT1_START_TIME = 22
        ID_45MIN_EVENT2_MONTH = 23
        ID_45MIN_EVENT2_DAY = 24
        ID_45MIN_EVENT2_START_TIME = 25
        ID_DIG_IN_A_SOURCE = 26     'CBHMI_Itepage_SettingsAnninCustomsensor.asp
        ID_DIG_IN_A_POLARITY = 27
        ID_DIG_IN_A_ACTION = 28
        ID_DIG_IN_A_ACTIVATION = 29
        ID_DIG_IN_A_DELAY = 30
        ID_DIG_IN_B_SOURCE = 31
        ID_DIG_IN_B_POLARITY = 32
        ID_DIG_IN_B_ACTION = 33
        ID_DIG_IN_B_ACTIVATION = 34
        ID_DIG_IN_B_DELAY = 35
        ID_DIG_IN_C_SOURCE = 36
        ID_DIG_IN_C_POLARITY = 37
        ID_DIG_IN_C_ACTION = 38
        ID_DIG_IN_C_ACTIVATION = 39
        ID_DIG_IN_C_DELAY = 40
        ID_DIG_IN_D_SOURCE = 41
        ID_DIG_IN_D_POLARITY = 42
        ID_DIG_IN_D_ACTION = 43
        ID_DIG_IN_D_ACTIVATION = 44
        ID_DIG_IN_D_DELAY = 45
        ID_DIG_IN_E_SOURCE = 46
        ID_DIG_IN_E_POLARITY = 47
        ID_DIG_IN_E_ACTION = 48
        ID_DIG_IN_E_ACTIVATION = 49
        ID_DIG_IN_E_DELAY = 50
        ID_AN_IN_G_SENSOR = 51     'CBHMI_SettingsFuelcustom.asp
        ID_DIG_IN_G_SOURCE = 52
        ID_DIG_IN_G_POLARITY = 53
        ID_DIG_IN_G_ACTION = 54
        ID_DIG_IN_G_ACTIVATION = 55
        ID_DIG_IN_G_DELAY = 56
        ''' <summary>
        ''' Each sensor group has one OC_EN member (57, 91, 123, 154), each bounded 0 to 4. The
        ''' first two default to 1 and the last two to 0.
        ''' </summary>
        ID_HWT_OC_EN = 57
        ''' <summary>
        ''' Custom sensor table 2 holds ten points as alternating R and V members, so point n's R is
        ''' 56 + 2n and its V is 57 + 2n; point 10, for example, is 76 and 77. Its defaults rise in
        ''' R from 35 to 1000 while V falls from 125 to 25. All twenty rows have columns 2 to 4 at 0
        ''' and column 5 at 1.
        ''' </summary>
        ID_CUST_SENS_2_R1 = 58
        ID_CUST_SENS_2_V1 = 59
        ID_CUST_SENS_2_R2 = 60
        ID_CUST_SENS_2_V2 = 61
        ID_CUST_SENS_2_R3 = 62
        ID_CUST_SENS_2_V3 = 63
        ID_CUST_SENS_2_R4 = 64
        ID_CUST_SENS_2_V4 = 65
        ID_CUST_SENS_2_R5 = 66
        ID_CUST_SENS_2_V5 = 67
        ID_CUST_SENS_2_R6 = 68
        ID_CUST_SENS_2_V6 = 69
        ID_CUST_SENS_2_R7 = 70
        ID_CUST_SENS_2_V7 = 71
        ID_CUST_SENS_2_R8 = 72
        ID_CUST_SENS_2_V8 = 73
        ID_CUST_SENS_2_R9 = 74
        ID_CUST_SENS_2_V9 = 75
        ID_CUST_SENS_2_R10 = 76
        ID_CUST_SENS_2_V10 = 77
        ''' <summary>
        ''' Input H's selector defaults to 2 within 0 to 2, the same as input G's selector at 51.
        ''' </summary>
        ID_AN_IN_H_SENSOR = 78     ' CBHMI_SettingsHwtcustom.asp
        ID_DIG_IN_H_SOURCE = 79
        ID_DIG_IN_H_POLARITY = 80
        ID_DIG_IN_H_ACTION = 81
        ID_DIG_IN_H_ACTIVATION = 82
        ID_DIG_IN_H_DELAY = 83
        ''' <summary>
        ''' In the fuel level settings, the shutdown threshold (85) defaults to 10 within 0 to 78,
        ''' and the notification threshold (87) defaults to 15 within 2 to 80.
        ''' ID_LFL_FUEL_TANK_CAPACITY (88) is one of only four rows whose column 4 holds 10, the
        ''' others being 285, 292 and 300; every other row holds 1 or 0 there.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN = 84    'CBHMI_Itepage_SettingsLFL.asp
        ID_LFL_SHUTDOWN_THRESHOLD = 85
        ID_LFL_NOTIFICATION_EN = 86
        ID_LFL_NOTIFICATION_THRESHOLD = 87
        ID_LFL_FUEL_TANK_CAPACITY = 88
        ID_FUEL_THEFT_ALARM_EN = 89
        ID_FUEL_THEFT_THRESHOLD = 90
        ID_LFL_OC_EN = 91
        ID_FUEL_SENS_REFERENCE = 92
        ''' <summary>
        ''' Custom sensor table 3 uses the same alternating layout, with point n's R at 91 + 2n and
        ''' its V at 92 + 2n, so point 1 is 93 and 94. Here both halves rise: R goes from 14 to 184
        ''' and V from 0 to 100, stepping V by 10 up to point 9 (80) and then jumping to 100 at
        ''' point 10.
        ''' </summary>
        ID_CUST_SENS_3_R1 = 93
        ID_CUST_SENS_3_V1 = 94
        ID_CUST_SENS_3_R2 = 95
        ID_CUST_SENS_3_V2 = 96
        ID_CUST_SENS_3_R3 = 97
        ID_CUST_SENS_3_V3 = 98
        ID_CUST_SENS_3_R4 = 99
        ID_CUST_SENS_3_V4 = 100
        ID_CUST_SENS_3_R5 = 101
        ID_CUST_SENS_3_V5 = 102
        ID_CUST_SENS_3_R6 = 103
        ID_CUST_SENS_3_V6 = 104
        ID_CUST_SENS_3_R7 = 105
        ID_CUST_SENS_3_V7 = 106
        ID_CUST_SENS_3_R8 = 107
        ID_CUST_SENS_3_V8 = 108
        ID_CUST_SENS_3_R9 = 109
        ID_CUST_SENS_3_V9 = 110
        ID_CUST_SENS_3_R10 = 111
        ID_CUST_SENS_3_V10 = 112
        ''' <summary>
        ''' Input F's selector and digital block (113 to 118) sit after custom table 3 rather than
        ''' beside inputs A to E. Its selector defaults to 0, whereas the G and H selectors default
        ''' to 2.
        ''' </summary>
        ID_AN_IN_F_SENSOR = 113
        ID_DIG_IN_F_SOURCE = 114
        ID_DIG_IN_F_POLARITY = 115
        ID_DIG_IN_F_ACTION = 116
        ID_DIG_IN_F_ACTIVATION = 117
        ID_DIG_IN_F_DELAY = 118
        ''' <summary>
        ''' The oil pressure thresholds at 120 and 122 carry 10 in column 5, the divisor column, so
        ''' their defaults 98 and 100 would read as 9.8 and 10.0. The shutdown threshold is bounded
        ''' 0 to 98 and the warning threshold 2 to 100, and both enables default to 1.
        ''' </summary>
        ID_LOP_SHUTDOWN_EN = 119      'CBHMI_Itepage_SettingsLOP.asp
        ID_LOP_SHUTDOWN_THRESHOLD = 120
        ID_LOP_WARNING_EN = 121
        ID_LOP_WARNING_THRESHOLD = 122
        ID_LOP_OC_EN = 123
        ''' <summary>
        ''' Custom sensor table 4 puts point n's R at 122 + 2n and its V at 122 + 2n + 1. Points 6
        ''' to 10 all repeat R 96 and V 5, and the table's twenty defaults are identical, point for
        ''' point, to those of custom table 1 at 155 to 174.
        ''' </summary>
        ID_CUST_SENS_4_R1 = 124
        ID_CUST_SENS_4_V1 = 125
        ID_CUST_SENS_4_R2 = 126
        ID_CUST_SENS_4_V2 = 127
        ID_CUST_SENS_4_R3 = 128
        ID_CUST_SENS_4_V3 = 129
        ID_CUST_SENS_4_R4 = 130
        ID_CUST_SENS_4_V4 = 131
        ID_CUST_SENS_4_R5 = 132
        ID_CUST_SENS_4_V5 = 133
        ID_CUST_SENS_4_R6 = 134
        ID_CUST_SENS_4_V6 = 135
        ID_CUST_SENS_4_R7 = 136
        ID_CUST_SENS_4_V7 = 137
        ID_CUST_SENS_4_R8 = 138
        ID_CUST_SENS_4_V8 = 139
        ID_CUST_SENS_4_R9 = 140
        ID_CUST_SENS_4_V9 = 141
        ID_CUST_SENS_4_R10 = 142
        ID_CUST_SENS_4_V10 = 143

        ''' <summary>
        ''' Input I's selector (144) allows 0 to 4, where the G, H and F selectors allow 0 to 2. The
        ''' ID_LOP_I_* thresholds (151, 153) are bounded 0 to 100 with 1 in column 5, unlike the
        ''' thresholds at 120 and 122, which carry 10 there. ID_LOP_I_WARNING_EN defaults to 0,
        ''' while ID_LOP_WARNING_EN defaults to 1.
        ''' </summary>
        ID_AN_IN_I_SENSOR = 144      'CBHMI_SettingsLOPCustomsensor.asp
        ID_DIG_IN_I_SOURCE = 145     ' Dropdown Menu Pop UP options
        ID_DIG_IN_I_POLARITY = 146
        ID_DIG_IN_I_ACTION = 147
        ID_DIG_IN_I_ACTIVATION = 148
        ID_DIG_IN_I_DELAY = 149
        ID_LOP_I_SHUTDOWN_EN = 150
        ID_LOP_I_SHUTDOWN_THRESHOLD = 151
        ID_LOP_I_WARNING_EN = 152
        ID_LOP_I_WARNING_THRESHOLD = 153
        ID_LOP_I_OC_EN = 154

        ID_CUST_SENS_1_I1 = 155     'CBHMI_Itepage_SettingsCoolantcustomsens.asp
        ID_CUST_SENS_1_O1 = 156
        ID_CUST_SENS_1_I2 = 157
        ID_CUST_SENS_1_O2 = 158
        ID_CUST_SENS_1_I3 = 159
        ID_CUST_SENS_1_O3 = 160
        ID_CUST_SENS_1_I4 = 161
        ID_CUST_SENS_1_O4 = 162
        ID_CUST_SENS_1_I5 = 163
        ID_CUST_SENS_1_O5 = 164
        ID_CUST_SENS_1_I6 = 165
        ID_CUST_SENS_1_O6 = 166
        ID_CUST_SENS_1_I7 = 167
        ID_CUST_SENS_1_O7 = 168
        ID_CUST_SENS_1_I8 = 169
        ID_CUST_SENS_1_O8 = 170
        ID_CUST_SENS_1_I9 = 171
        ID_CUST_SENS_1_O9 = 172
        ID_CUST_SENS_1_I10 = 173
        ID_CUST_SENS_1_O10 = 174

        '        DigitalOUT SOURC polarity
        ID_DIG_OUT_A_SOURCE = 175
        ''' <summary>
        ''' Outputs A to F take a SOURCE and POLARITY pair each, so output k (A = 0) has SOURCE at
        ''' 175 + 2k and POLARITY at 176 + 2k, and F ends the group at 186. Every SOURCE row has
        ''' columns 2 and 3 at 0 while column 4 is 1, and every POLARITY row is bounded 0 to 1.
        ''' </summary>
        ID_DIG_OUT_A_POLARITY = 176
        ID_DIG_OUT_B_SOURCE = 177
        ID_DIG_OUT_B_POLARITY = 178
        ID_DIG_OUT_C_SOURCE = 179
        ID_DIG_OUT_C_POLARITY = 180
        ID_DIG_OUT_D_SOURCE = 181
        ID_DIG_OUT_D_POLARITY = 182
        ID_DIG_OUT_E_SOURCE = 183
        ID_DIG_OUT_E_POLARITY = 184
        ID_DIG_OUT_F_SOURCE = 185
        ID_DIG_OUT_F_POLARITY = 186

        ''' <summary>
        ''' The timer and count rows 187 to 204 all have 1 in both column 4 and column 5. Cranking
        ''' defaults to 5 within 1 to 15, and ID_TMR_AUTO_MODE_START reaches as high as 43200.
        ''' ID_TMR_OF_MON_ON (191) and ID_TMR_OF_FAIL_TO_STOP (197) default to their own minimum of
        ''' 10.
        ''' </summary>
        ID_TMR_OF_CRANKING = 187             'CBHMI_SettingstimeDComments.asp
        ID_TMR_OF_CRANK_REST = 188
        ID_TMR_MANUAL_MODE_START = 189
        ID_TMR_AUTO_MODE_START = 190
        ID_TMR_OF_MON_ON = 191
        ''' <summary>
        ''' The two monitor counts are bounded differently: mains allows 1 to 300 with default 2,
        ''' and DG allows 1 to 30 with default 3.
        ''' </summary>
        ID_MON_COUNT_MAINS = 192
        ID_MON_COUNT_DG = 193
        ID_TMR_OF_WARMUP = 194
        ID_TMR_OF_RETURN = 195
        ID_TMR_OF_COOLING = 196
        ID_TMR_OF_FAIL_TO_STOP = 197
        ID_TMR_OF_STOP_HOLD = 198
        ID_TMR_OF_TRANSFER = 199
        ID_TMR_OF_POWER_SAVE = 200
        ID_TMR_OF_PAGE = 201
        ID_TMR_OF_DEEP_SLEEP = 202
        ID_TMR_OF_AUDIBLE_ALARM = 203
        ID_TMR_OF_AUTO_EXIT = 204

        ''' <summary>
        ''' ID_ALT_TYPE (205) defaults to 1 but has 0 in columns 2 to 4, like the custom sensor
        ''' rows. The other alternator rows have ordinary bounds, with poles 0 to 3 and system 0 to
        ''' 2. ID_DG_PHASE_ROT_ACTION (211) allows 0 to 4, whereas the mains counterpart at 248
        ''' allows only 0 to 1.
        ''' </summary>
        ID_ALT_TYPE = 205    ' CBHMI_SettingsGencontrolDAlternator.asp
        ID_ALT_POLES = 206
        ID_ALT_SYS = 207
        ID_ALT_LOADING_VOLT = 208
        ID_ALT_LOADING_FREQ = 209
        ID_PHASE_REVERSE_ENABLE = 210
        ID_DG_PHASE_ROT_ACTION = 211
        ID_AUTO_LOAD_TRANSFER = 212

        ''' <summary>
        ''' Each generator protection is an EN member followed by its THRESHOLD, shutdown before
        ''' warning, in the order UV, OV, UF, OF. For protection p (UV = 0), the shutdown enable is
        ''' 215 + 4p and the warning threshold is 218 + 4p. Shutdown enables default to 1 and
        ''' warning enables to 0. Within each pair the warning bounds are offset from the shutdown
        ''' bounds: UV 50–295 against 55–300, OV 105–350 against 100–345.
        ''' </summary>
        ID_GENSET_NOMINAL_VOLTAGE = 213  ' CBHMI_SettingsRatingNomialvoltage.asp
        ID_GENSET_NOMINAL_FREQUENCY = 214
        ID_UV_SHUT_EN = 215
        ID_UV_SHUT_THRESHOLD = 216
        ID_UV_WARN_EN = 217
        ID_UV_WARN_THRESHOLD = 218
        ID_OV_SHUT_EN = 219
        ID_OV_SHUT_THRESHOLD = 220
        ID_OV_WARN_EN = 221
        ID_OV_WARN_THRESHOLD = 222
        ID_UF_SHUT_EN = 223
        ''' <summary>
        ''' The frequency thresholds (224, 226, 228, 230) carry 10 in column 5 and offset their
        ''' pairs by 10: UF shutdown 100–590 against warning 110–600, OF shutdown 260–750 against
        ''' warning 250–740. The UF default of 450 would therefore read as 45.0.
        ''' </summary>
        ID_UF_SHUT_THRESHOLD = 224
        ID_UF_WARN_EN = 225
        ID_UF_WARN_THRESHOLD = 226
        ID_OF_SHUT_EN = 227
        ID_OF_SHUT_THRESHOLD = 228
        ID_OF_WARN_EN = 229
        ID_OF_WARN_THRESHOLD = 230

        ''' <summary>
        ''' In the current and load settings, each ACTION row (232, 237, 240) defaults to 4 within 0
        ''' to 4, like the digital input actions. Each DELAY row (234, 239, 242) is bounded 1 to
        ''' 600. ID_CM_CR_PRIM and ID_LM_RATING both span 0 to 8000.
        ''' </summary>
        ID_CM_CR_PRIM = 231       'CBHMI_SettingsRatingCurrentDcomments.asp
        ID_CM_OC_ACTION = 232
        ID_CM_OC_THRESHOLD = 233
        ID_CM_OC_DELAY = 234
        ID_CT_LOCATION = 235
        ID_LM_RATING = 236
        ID_LM_ACTION = 237
        ID_LM_THRESHOLD = 238
        ID_LM_DELAY = 239
        ID_LM_UNBALANCE_ACTION = 240
        ID_LM_UNBALANCE_TH = 241
        ID_LM_UNBALANCE_DELAY = 242
        ID_LM_EXT_OVLD_TRIP_EN = 243

        ''' <summary>
        ''' ID_LM_EXT_OVLD_TRIP_THRESH defaults to 50, its own minimum, within 50 to 150.
        ''' </summary>
        ID_LM_EXT_OVLD_TRIP_THRESH = 244

        'mains setting
        ID_MAINS_MON_ON = 245         'cbhmi_comments.html
        ID_MAINS_SYSTEM = 246
        ID_MAINS_PHASE_REVERSE_ENABLE = 247
        ID_MAINS_PHASE_ROT_ACTION = 248
        ''' <summary>
        ''' Mains limits come as EN, TRIP_THRESH, RETURN_THRESH triples in the order UV, OV, UF, OF,
        ''' so limit p (UV = 0) has its enable at 249 + 3p, and OF's return threshold is 260. Each
        ''' return range is the trip range shifted by 2 for voltage or by 10 for frequency: UV trip
        ''' 50–298 against return 52–300, and OV trip 102–350 against return 100–348. The default
        ''' trip/return pairs are UV 150/180, OV 250/280, UF 200/300 and OF 600/650.
        ''' </summary>
        ID_MAINS_UV_EN = 249
        ID_MAINS_UV_TRIP_THRESH = 250
        ID_MAINS_UV_RETURN_THRESH = 251
        ID_MAINS_OV_EN = 252
        ID_MAINS_OV_TRIP_THRESH = 253
        ID_MAINS_OV_RETURN_THRESH = 254
        ID_MAINS_UF_EN = 255
        ID_MAINS_UF_TRIP_THRESH = 256
        ID_MAINS_UF_RETURN_THRESH = 257
        ID_MAINS_OF_EN = 258
        ID_MAINS_OF_TRIP_THRESH = 259
        ID_MAINS_OF_RETURN_THRESH = 260

        '         cbHMI_GenCtrl_EngineStartActions.asp page

        ID_START_ATTEMPTS = 261
        ''' <summary>
        ''' Start attempts default to 3 within 1 to 9. ID_START_LOP_THRESHOLD (263) and
        ''' ID_START_LLOP_DELAY (267) carry 10 in column 5, while the disconnect frequency and RPM
        ''' rows (268, 269) carry 1.
        ''' </summary>
        ID_START_USE_LOP = 262
        ID_START_LOP_THRESHOLD = 263
        ID_MON_LLOP_BEFORE_CRANK = 264
        ID_MON_LOP_BEFORE_CRANK = 265
        ID_START_USE_LLOP = 266
        ID_START_LLOP_DELAY = 267
        ID_START_DISCONN_FREQ = 268
        ID_START_DISCONN_RPM = 269

        ' CBHMI_GenCtrl_Action.asp
        ID_USE_MPU = 270
        ''' <summary>
        ''' ID_MPU_TEETH defaults to 110 within 1 to 300. Underspeed (272 to 274) has an enable, a
        ''' threshold and a delay. Overspeed level 1 (275, 276) has only a threshold and a delay,
        ''' and level 2 (277) has only a threshold, defaulting to its minimum of 100 within 100 to
        ''' 200.
        ''' </summary>
        ID_MPU_TEETH = 271
        ID_US_EN = 272
        ID_US_THRESHOLD = 273
        ID_US_DELAY = 274
        ID_OS_L1_THRESHOLD = 275
        ID_OS_L1_DELAY = 276
        ID_OS_L2_THRESHOLD = 277
        ''' <summary>
        ''' Low and high battery voltage each take ACTION, THRESHOLD and DELAY in that order,
        ''' starting three members apart at 278 and 281. Both thresholds carry 10 in column 5, so
        ''' the defaults 90 and 180 read as 9.0 and 18.0. Both delays span 5 to 1800.
        ''' </summary>
        ID_LOW_VBAT_ACTION = 278
        ID_LOW_VBAT_THRESHOLD = 279
        ID_LOW_VBAT_DELAY = 280
        ID_HIGH_VBAT_ACTION = 281
        ID_HIGH_VBAT_THRESHOLD = 282
        ID_HIGH_VBAT_DELAY = 283
        ''' <summary>
        ''' The filter maintenance threshold (285) spans 10 to 65000 with 10 in column 4. The DAY,
        ''' MONTH and YEAR rows that follow it (286 to 288) hold 0 in every column except column 5.
        ''' </summary>
        ID_FILT_MAINT_ACTION = 284
        ID_FILT_MAINT_THRESHOLD = 285
        ID_FILT_MAINT_THRESHOLD_DAY = 286
        ID_FILT_MAINT_THRESHOLD_MONTH = 287
        ID_FILT_MAINT_THRESHOLD_YEAR = 288

        ' EGOV Config
        ID_EGOV_ACT_APPLICATION = 289
        ''' <summary>
        ''' ID_EGOV_CRANK_BOOST (292) spans 50 to 5000 with 10 in column 4 and defaults to its
        ''' minimum. ID_EGOV_INIT_LOW_SPEED (294) likewise defaults to its minimum of 500.
        ''' </summary>
        ID_EGOV_ACT_SPEED = 290
        ID_EGOV_DIR = 291
        ID_EGOV_CRANK_BOOST = 292
        ID_EGOV_INIT_LOW_SPEED_DELAY = 293
        ID_EGOV_INIT_LOW_SPEED = 294

        ''' <summary>
        ''' ID_EGOV_RAMP_UP_TIME defaults to its maximum, 180, within 1 to 180. ID_EGOV_RPM_PID_ON
        ''' spans 20 to 2800 with a default of 1600.
        ''' </summary>
        ID_EGOV_RPM_PID_ON = 295
        ID_EGOV_RAMP_UP_TIME = 296
        ID_EGOV_PID_ON_TIME = 297
        ID_EGOV_SET_POINT_SELECTION = 298    'cbhmi_gencontrol
        ID_EGOV_PERCENT_DROOP = 299

        'pid
        ID_EGOV_GEN_SET_SPEED = 300
        ''' <summary>
        ''' The gains KP, KI and KD (301 to 303) default to 25, 100 and 50, with upper bounds of
        ''' 1000, 2000 and 1000. ID_EGOV_GEN_SET_SPEED (300) defaults to 1500 within 500 to 4000 and
        ''' has 10 in column 4. ID_EGOV_GEN_GAIN_SCHEDULE (305) is the only row from 300 to 308 with
        ''' 10 in column 5.
        ''' </summary>
        ID_EGOV_GEN_KP = 301
        ID_EGOV_GEN_KI = 302
        ID_EGOV_GEN_KD = 303
        ID_EGOV_GEN_DITHER = 304
        ID_EGOV_GEN_GAIN_SCHEDULE = 305
        ID_EGOV_GEN_LOADING_FAC = 306
        ID_EGOV_GEN_UNLOADING_FAC = 307
        ''' <summary>
        ''' This is the last member, and its value 308 equals
        ''' Parameter_array_GC1031_R3.GetUpperBound(0). A member added after it needs the value 309
        ''' and a matching new final row in the array.
        ''' </summary>
        ID_EGOV_RUNNING_STEPS = 308


    End Enum

End Module
