' Holds a 316-by-12 Integer table of parameters and an enum that names its rows. The enum's
' implicit values run from 0 to 315, and a caller reads a cell by passing a member as the row and
' a column number. Because of that, the enum order and the row order must stay aligned; the
' trailing comment on each array row repeats the index and name of its member. Columns 0 and 1
' hold the same number on every row, columns 2 and 3 hold the lower and upper limits, and column 5
' holds the scale divisor. Column 4 holds 1, 10 or 0, and columns 6 to 11 are zero on every row.
Option Explicit On
Option Strict On


Partial Module M_GC1211__R7
    ''' <summary>
    ''' One row per CalibDataGC1211R7 member (316 rows) and 12 columns: value, second value, min, max, ...,
    ''' scale divisor in column 5. The factory values are not held here yet.
    ''' </summary>
    Friend ParameterArray_GC1211_R7(,) As Integer = {
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '0. ID_LANGUAGE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '1. ID_POWER_ON_MODE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '2. ID_POWER_ON_LAMP_TEST
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '3. ID_EXT_EVENT_LOG
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '4. ID_DEEP_SLEEP_ENABLE
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '5. ID_CONTRAST
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '6. ID_POWER_SAVE_MODE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '7. ID_COMM_MODE
        {2, 2, 1, 247, 1, 1, 0, 0, 0, 0, 0, 0}, '8. ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 0, 0, 0, 0, 0}, '9. ID_MODBUS_BAUDRATE
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '10. ID_LOP_ACTION
        {20, 20, 0, 50, 1, 10, 0, 0, 0, 0, 0, 0}, '11. ID_LOP_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '12. ID_LOP_OC_EN
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '13. ID_HWT_ACTION
        {110, 110, 10, 250, 1, 1, 0, 0, 0, 0, 0, 0}, '14. ID_HWT_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '15. ID_HWT_OC_EN
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '16. ID_LFL_SHUTDOWN_EN
        {10, 10, 0, 78, 1, 1, 0, 0, 0, 0, 0, 0}, '17. ID_LFL_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '18. ID_LFL_WARNING_EN
        {15, 15, 2, 80, 1, 1, 0, 0, 0, 0, 0, 0}, '19. ID_LFL_WARNING_THRESHOLD
        {100, 100, 2, 500, 10, 1, 0, 0, 0, 0, 0, 0}, '20. ID_GEN_TANK_SIZE
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '21. ID_FUEL_THEFT_ALARM_EN
        {50, 50, 1, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '22. ID_FUEL_THEFT_THRESHOLD
        {0, 0, 0, 500, 1, 100, 0, 0, 0, 0, 0, 0}, '23. ID_FUEL_LOW_VTG
        {500, 500, 0, 500, 1, 100, 0, 0, 0, 0, 0, 0}, '24. ID_FUEL_HIGH_VTG
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '25. ID_TANK_WITH_STEP_EN
        {600, 600, 0, 3000, 1, 1, 0, 0, 0, 0, 0, 0}, '26. ID_TANK_WIDTH
        {1000, 1000, 0, 3000, 1, 1, 0, 0, 0, 0, 0, 0}, '27. ID_TANK_LENGTH_1
        {200, 200, 0, 3000, 1, 1, 0, 0, 0, 0, 0, 0}, '28. ID_TANK_HEIGHT_1
        {600, 600, 0, 3000, 1, 1, 0, 0, 0, 0, 0, 0}, '29. ID_TANK_LENGTH_2
        {150, 150, 0, 3000, 1, 1, 0, 0, 0, 0, 0, 0}, '30. ID_TANK_HEIGHT_2
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '31. ID_LOP_4_20_ACTION
        {20, 20, 0, 50, 1, 10, 0, 0, 0, 0, 0, 0}, '32. ID_LOP_4_20_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '33. ID_LOP_4_20_OC_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '34. ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '35. ID_DIG_IN_A_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '36. ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '37. ID_DIG_IN_A_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '38. ID_DIG_IN_A_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '39. ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '40. ID_DIG_IN_B_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '41. ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '42. ID_DIG_IN_B_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '43. ID_DIG_IN_B_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '44. ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '45. ID_DIG_IN_C_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '46. ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '47. ID_DIG_IN_C_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '48. ID_DIG_IN_C_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '49. ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '50. ID_DIG_IN_D_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '51. ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '52. ID_DIG_IN_D_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '53. ID_DIG_IN_D_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '54. ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '55. ID_DIG_IN_E_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '56. ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '57. ID_DIG_IN_E_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '58. ID_DIG_IN_E_DELAY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '59. ID_AN_IN_A_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '60. ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '61. ID_DIG_IN_F_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '62. ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '63. ID_DIG_IN_F_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '64. ID_DIG_IN_F_DELAY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '65. ID_AN_IN_B_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '66. ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '67. ID_DIG_IN_G_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '68. ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '69. ID_DIG_IN_G_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '70. ID_DIG_IN_G_DELAY
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '71. ID_AN_IN_C_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '72. ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '73. ID_DIG_IN_H_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '74. ID_DIG_IN_H_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '75. ID_DIG_IN_H_ACTIVATION
        {1, 1, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '76. ID_DIG_IN_H_DELAY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '77. ID_AN_IN_D_SENSOR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '78. ID_DIG_IN_I_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '79. ID_DIG_IN_I_POLARITY
        {4, 4, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '80. ID_DIG_IN_I_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '81. ID_DIG_IN_I_ACTIVATION
        {1, 1, 0, 100, 1, 1, 0, 0, 0, 0, 0, 0}, '82. ID_DIG_IN_I_DELAY
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '83. ID_CUST_SENS_1_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '84. ID_CUST_SENS_1_V1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '85. ID_CUST_SENS_1_R2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '86. ID_CUST_SENS_1_V2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '87. ID_CUST_SENS_1_R3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '88. ID_CUST_SENS_1_V3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '89. ID_CUST_SENS_1_R4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '90. ID_CUST_SENS_1_V4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '91. ID_CUST_SENS_1_R5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '92. ID_CUST_SENS_1_V5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '93. ID_CUST_SENS_1_R6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '94. ID_CUST_SENS_1_V6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '95. ID_CUST_SENS_1_R7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '96. ID_CUST_SENS_1_V7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '97. ID_CUST_SENS_1_R8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '98. ID_CUST_SENS_1_V8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '99. ID_CUST_SENS_1_R9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '100. ID_CUST_SENS_1_V9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '101. ID_CUST_SENS_1_R10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '102. ID_CUST_SENS_1_V10
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '103. ID_CUST_SENS_2_R1
        {125, 125, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '104. ID_CUST_SENS_2_V1
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '105. ID_CUST_SENS_2_R2
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '106. ID_CUST_SENS_2_V2
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '107. ID_CUST_SENS_2_R3
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '108. ID_CUST_SENS_2_V3
        {93, 93, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '109. ID_CUST_SENS_2_R4
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '110. ID_CUST_SENS_2_V4
        {120, 120, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '111. ID_CUST_SENS_2_R5
        {85, 85, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '112. ID_CUST_SENS_2_V5
        {220, 220, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '113. ID_CUST_SENS_2_R6
        {65, 65, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '114. ID_CUST_SENS_2_V6
        {458, 458, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '115. ID_CUST_SENS_2_R7
        {45, 45, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '116. ID_CUST_SENS_2_V7
        {700, 700, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '117. ID_CUST_SENS_2_R8
        {35, 35, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '118. ID_CUST_SENS_2_V8
        {850, 850, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '119. ID_CUST_SENS_2_R9
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '120. ID_CUST_SENS_2_V9
        {1000, 1000, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '121. ID_CUST_SENS_2_R10
        {25, 25, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '122. ID_CUST_SENS_2_V10
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '123. ID_CUST_SENS_3_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '124. ID_CUST_SENS_3_V1
        {27, 27, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '125. ID_CUST_SENS_3_R2
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '126. ID_CUST_SENS_3_V2
        {44, 44, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '127. ID_CUST_SENS_3_R3
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '128. ID_CUST_SENS_3_V3
        {61, 61, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '129. ID_CUST_SENS_3_R4
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '130. ID_CUST_SENS_3_V4
        {78, 78, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '131. ID_CUST_SENS_3_R5
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '132. ID_CUST_SENS_3_V5
        {95, 95, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '133. ID_CUST_SENS_3_R6
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '134. ID_CUST_SENS_3_V6
        {112, 112, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '135. ID_CUST_SENS_3_R7
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '136. ID_CUST_SENS_3_V7
        {129, 129, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '137. ID_CUST_SENS_3_R8
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '138. ID_CUST_SENS_3_V8
        {146, 146, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '139. ID_CUST_SENS_3_R9
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '140. ID_CUST_SENS_3_V9
        {180, 180, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '141. ID_CUST_SENS_3_R10
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '142. ID_CUST_SENS_3_V10
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '143. ID_CUST_SENS_4_I1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '144. ID_CUST_SENS_4_P1
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '145. ID_CUST_SENS_4_I2
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '146. ID_CUST_SENS_4_P2
        {48, 48, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '147. ID_CUST_SENS_4_I3
        {2, 2, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '148. ID_CUST_SENS_4_P3
        {64, 64, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '149. ID_CUST_SENS_4_I4
        {3, 3, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '150. ID_CUST_SENS_4_P4
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '151. ID_CUST_SENS_4_I5
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '152. ID_CUST_SENS_4_P5
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '153. ID_CUST_SENS_4_I6
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '154. ID_CUST_SENS_4_P6
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '155. ID_CUST_SENS_4_I7
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '156. ID_CUST_SENS_4_P7
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '157. ID_CUST_SENS_4_I8
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '158. ID_CUST_SENS_4_P8
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '159. ID_CUST_SENS_4_I9
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '160. ID_CUST_SENS_4_P9
        {96, 96, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '161. ID_CUST_SENS_4_I10
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '162. ID_CUST_SENS_4_P10
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '163. ID_DIG_OUT_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '164. ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '165. ID_DIG_OUT_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '166. ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '167. ID_DIG_OUT_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '168. ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '169. ID_DIG_OUT_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '170. ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '171. ID_DIG_OUT_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '172. ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0}, '173. ID_DIG_OUT_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '174. ID_DIG_OUT_F_POLARITY
        {5, 5, 1, 15, 1, 1, 0, 0, 0, 0, 0, 0}, '175. ID_TMR_OF_CRANKING
        {5, 5, 2, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '176. ID_TMR_OF_CRANK_REST
        {5, 5, 0, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '177. ID_TMR_CRANK_START
        {10, 10, 10, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '178. ID_TMR_OF_MON_ON
        {2, 2, 1, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '179. ID_MON_COUNT_MAINS
        {3, 3, 1, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '180. ID_MON_COUNT_DG
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '181. ID_TMR_OF_WARMUP
        {5, 5, 0, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '182. ID_TMR_OF_RETURN
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '183. ID_TMR_OF_COOLING
        {5, 5, 0, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '184. ID_TMR_OF_STOP_HOLD
        {10, 10, 10, 120, 1, 1, 0, 0, 0, 0, 0, 0}, '185. ID_TMR_OF_FAIL_TO_STOP
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '186. ID_TMR_OF_TRANSFER
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '187. ID_TMR_OF_POWER_SAVE
        {5, 5, 1, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '188. ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '189. ID_TMR_OF_DEEP_SLEEP
        {1, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '190. ID_ALT_TYPE
        {4, 4, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '191. ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '192. ID_ALT_SYS_1
        {200, 200, 90, 450, 1, 1, 0, 0, 0, 0, 0, 0}, '193. ID_ALT_LOADING_VOLT
        {50, 50, 40, 65, 1, 1, 0, 0, 0, 0, 0, 0}, '194. ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '195. ID_DG_PHASE_SEQUENCE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '196. ID_DG_PHASE_ROT_ACTION
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '197. ID_UV_SHUT_EN
        {180, 180, 0, 395, 1, 1, 0, 0, 0, 0, 0, 0}, '198. ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '199. ID_UV_WARN_EN
        {180, 180, 5, 400, 1, 1, 0, 0, 0, 0, 0, 0}, '200. ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '201. ID_OV_SHUT_EN
        {260, 260, 105, 800, 1, 1, 0, 0, 0, 0, 0, 0}, '202. ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '203. ID_OV_WARN_EN
        {260, 260, 100, 795, 1, 1, 0, 0, 0, 0, 0, 0}, '204. ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '205. ID_UF_SHUT_EN
        {45, 45, 10, 59, 1, 1, 0, 0, 0, 0, 0, 0}, '206. ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '207. ID_UF_WARN_EN
        {45, 45, 11, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '208. ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '209. ID_OF_SHUT_EN
        {55, 55, 26, 75, 1, 1, 0, 0, 0, 0, 0, 0}, '210. ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '211. ID_OF_WARN_EN
        {55, 55, 25, 74, 1, 1, 0, 0, 0, 0, 0, 0}, '212. ID_OF_WARN_THRESHOLD
        {200, 200, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '213. ID_CM_CR_PRIM_1
        {66, 66, 0, 8000, 1, 1, 0, 0, 0, 0, 0, 0}, '214. ID_CM_OC_RATING
        {120, 120, 50, 130, 1, 1, 0, 0, 0, 0, 0, 0}, '215. ID_CM_OC_THRESHOLD
        {10, 10, 1, 7200, 1, 1, 0, 0, 0, 0, 0, 0}, '216. ID_CM_OC_DELAY
        {3, 3, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '217. ID_CM_OC_ACTION
        {3, 3, 0, 3, 1, 1, 0, 0, 0, 0, 0, 0}, '218. ID_CM_UNBALANCE_ACTION
        {10, 10, 5, 200, 1, 1, 0, 0, 0, 0, 0, 0}, '219. ID_CM_UNBALANCE_TH
        {10, 10, 1, 600, 1, 1, 0, 0, 0, 0, 0, 0}, '220. ID_CM_UNBALANCE_DELAY
        {40, 40, 0, 800, 1, 1, 0, 0, 0, 0, 0, 0}, '221. ID_LM_RATING
        {110, 110, 50, 130, 1, 1, 0, 0, 0, 0, 0, 0}, '222. ID_LM_THRESHOLD
        {30, 30, 1, 7200, 1, 1, 0, 0, 0, 0, 0, 0}, '223. ID_LM_DELAY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '224. ID_LM_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '225. ID_MAINS_SYSTEM
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '226. ID_MAINS_MON_ON_1
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '227. ID_MAINS_PHASE_SEQUENCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '228. ID_MAINS_PHASE_ROT_ACTION
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '229. ID_MAINS_UV_EN
        {150, 150, 0, 398, 1, 1, 0, 0, 0, 0, 0, 0}, '230. ID_MAINS_UV_TRIP_THRESH
        {180, 180, 2, 400, 1, 1, 0, 0, 0, 0, 0, 0}, '231. ID_MAINS_UV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '232. ID_MAINS_OV_EN
        {250, 250, 102, 800, 1, 1, 0, 0, 0, 0, 0, 0}, '233. ID_MAINS_OV_TRIP_THRESH
        {280, 280, 100, 798, 1, 1, 0, 0, 0, 0, 0, 0}, '234. ID_MAINS_OV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '235. ID_MAINS_UF_EN
        {20, 20, 0, 67, 1, 1, 0, 0, 0, 0, 0, 0}, '236. ID_MAINS_UF_TRIP_THRESH
        {30, 30, 1, 68, 1, 1, 0, 0, 0, 0, 0, 0}, '237. ID_MAINS_UF_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '238. ID_MAINS_OF_EN
        {60, 60, 3, 70, 1, 1, 0, 0, 0, 0, 0, 0}, '239. ID_MAINS_OF_TRIP_THRESH
        {65, 65, 2, 69, 1, 1, 0, 0, 0, 0, 0, 0}, '240. ID_MAINS_OF_RETURN_THRESH
        {3, 3, 1, 9, 1, 1, 0, 0, 0, 0, 0, 0}, '241. ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '242. ID_START_USE_LOP
        {40, 40, 5, 100, 1, 10, 0, 0, 0, 0, 0, 0}, '243. ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '244. ID_START_LOP_AT_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '245. ID_START_USE_LLOP
        {30, 30, 0, 30, 1, 10, 0, 0, 0, 0, 0, 0}, '246. ID_START_LLOP_DELAY
        {20, 20, 10, 70, 1, 1, 0, 0, 0, 0, 0, 0}, '247. ID_START_DISCONN_FREQ
        {600, 600, 150, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '248. ID_START_DISCONN_RPM
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '249. ID_USE_MPU
        {110, 110, 1, 300, 1, 1, 0, 0, 0, 0, 0, 0}, '250. ID_MPU_TEETH
        {0, 0, 0, 500, 1, 1, 0, 0, 0, 0, 0, 0}, '251. ID_WPOINT_FACTOR
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '252. ID_US_EN
        {700, 700, 0, 3600, 1, 1, 0, 0, 0, 0, 0, 0}, '253. ID_US_THRESHOLD
        {3, 3, 1, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '254. ID_US_DELAY
        {1600, 1600, 700, 4000, 1, 1, 0, 0, 0, 0, 0, 0}, '255. ID_OS_THRESHOLD
        {3, 3, 1, 20, 1, 1, 0, 0, 0, 0, 0, 0}, '256. ID_OS_DELAY
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '257. ID_LOW_VBAT_ACTION
        {90, 90, 80, 310, 1, 10, 0, 0, 0, 0, 0, 0}, '258. ID_LOW_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '259. ID_LOW_VBAT_DELAY
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '260. ID_HIGH_VBAT_ACTION
        {180, 180, 90, 320, 1, 10, 0, 0, 0, 0, 0, 0}, '261. ID_HIGH_VBAT_THRESHOLD
        {30, 30, 5, 1800, 1, 1, 0, 0, 0, 0, 0, 0}, '262. ID_HIGH_VBAT_DELAY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '263. ID_CA_ACTION
        {100, 100, 0, 3600, 1, 10, 0, 0, 0, 0, 0, 0}, '264. ID_CA_THRESHOLD
        {30, 30, 5, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '265. ID_CA_DELAY
        {1, 1, 1, 900, 1, 1, 0, 0, 0, 0, 0, 0}, '266. ID_PH_TIMER
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '267. ID_PH_TEMP_EN
        {60, 60, 10, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '268. ID_PH_TEMP_VALUE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '269. ID_MAINT_OIL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 0, 0, 0, 0, 0}, '270. ID_MAINT_OIL_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '271. ID_MAINT_AIR_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 0, 0, 0, 0, 0}, '272. ID_MAINT_AIR_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '273. ID_MAINT_FUEL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 0, 0, 0, 0, 0}, '274. ID_MAINT_FUEL_THRESHOLD
        {4, 4, 1, 10, 1, 1, 0, 0, 0, 0, 0, 0}, '275. ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0}, '276. ID_EGOV_DIR
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '277. ID_EGOV_GOV_MODE
        {1400, 1400, 500, 4000, 10, 1, 0, 0, 0, 0, 0, 0}, '278. ID_EGOV_GOV_LIMIT_LOW
        {1600, 1600, 500, 4000, 10, 1, 0, 0, 0, 0, 0, 0}, '279. ID_EGOV_GOV_LIMIT_HIGH
        {50, 50, 50, 5000, 1, 1, 0, 0, 0, 0, 0, 0}, '280. ID_EGOV_CRANK_BOOST
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0, 0}, '281. ID_EGOV_PERCENT_DROOP
        {1500, 1500, 500, 4000, 10, 1, 0, 0, 0, 0, 0, 0}, '282. ID_EGOV_GEN_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '283. ID_EGOV_GEN_KP
        {100, 100, 0, 2000, 1, 1, 0, 0, 0, 0, 0, 0}, '284. ID_EGOV_GEN_KI
        {50, 50, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '285. ID_EGOV_GEN_KD
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '286. ID_EGOV_GEN_DITHER
        {10, 10, 0, 1000, 1, 10, 0, 0, 0, 0, 0, 0}, '287. ID_EGOV_GEN_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '288. ID_EGOV_GEN_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '289. ID_EGOV_GEN_UNLOADING_FAC
        {1500, 1500, 500, 4000, 10, 1, 0, 0, 0, 0, 0, 0}, '290. ID_EGOV_ENG_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '291. ID_EGOV_ENG_KP
        {100, 100, 0, 2000, 1, 1, 0, 0, 0, 0, 0, 0}, '292. ID_EGOV_ENG_KI
        {50, 50, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '293. ID_EGOV_ENG_KD
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '294. ID_EGOV_ENG_DITHER
        {10, 10, 0, 1000, 1, 10, 0, 0, 0, 0, 0, 0}, '295. ID_EGOV_ENG_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '296. ID_EGOV_ENG_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 0, 0, 0, 0, 0}, '297. ID_EGOV_ENG_UNLOADING_FAC
        {180, 180, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '298. ID_EGR_INIT_OFF_TIME
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '299. ID_EGR_TRANSIENT_RATE
        {5, 5, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '300. ID_EGR_TRANSIENT_OFF_TIME
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '301. ID_EGR_LOAD_CUTOFF_LOW
        {90, 90, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '302. ID_EGR_LOAD_CUTOFF_HIGH
        {100, 100, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '303. ID_EGR_TEMP_CUTOFF
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '304. ID_ENG_CH0
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '305. ID_ENG_CH1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '306. ID_ENG_CH2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '307. ID_ENG_CH3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '308. ID_ENG_CH4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '309. ID_ENG_CH5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '310. ID_ENG_CH6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '311. ID_ENG_CH7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '312. ID_ENG_CH8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '313. ID_ENG_CH9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '314. ID_ENG_CH10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0} '315. ID_ENG_CH11
    }

    ''' <summary>
    ''' Only the first member has an explicit value, so each later member equals the previous one
    ''' plus one and is also its row index in ParameterArray_GC1211_R7. Adding, removing or
    ''' reordering a member shifts every later index. The array must then get a matching row at the
    ''' same position, or lookups for all later members read the wrong row. ID_ENG_CH11 ends at 315,
    ''' which equals the array's GetUpperBound(0).
    ''' </summary>
    Enum CalibDataGC1211R7
        ID_LANGUAGE = 0 ' Parámetro 0 en toda la familia
        ''' <summary>
        ''' ID_POWER_ON_MODE defaults to 0 and ID_POWER_ON_LAMP_TEST to 1, both with limits 0..1 and
        ''' divisor 1.
        ''' </summary>
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ''' <summary>
        ''' Like ID_LANGUAGE, this row has both limits at 0 and 0 in column 4 while its divisor is
        ''' 1, so its limit columns give no span.
        ''' </summary>
        ID_EXT_EVENT_LOG
        ID_DEEP_SLEEP_ENABLE
        ''' <summary>
        ''' Defaults to 50 within 0..100 with divisor 1, so the stored number is used unscaled.
        ''' ID_POWER_SAVE_MODE below defaults to 1 within 0..1.
        ''' </summary>
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        '---------C_MODBUS_000---------
        ID_COMM_MODE
        ''' <summary>
        ''' Defaults to 2 within 1..247, the address span a Modbus slave may use, so 0 lies outside
        ''' the limits. The baud rate row that follows defaults to 3 within 0..7.
        ''' </summary>
        ID_MODBUS_SLAVE_ID
        '---------C_MODBUS_001
        ID_MODBUS_BAUDRATE
        '---------C_LOP
        ID_LOP_ACTION
        ''' <summary>
        ''' Column 5 is 10 here, so the stored default 20 divides to 2.0 and the limits 0..50 span
        ''' 0.0 to 5.0. ID_LOP_4_20_THRESHOLD, ID_START_LOP_THRESHOLD, ID_START_LLOP_DELAY, both
        ''' battery thresholds, ID_CA_THRESHOLD and both gain schedule rows use the same divisor.
        ''' </summary>
        ID_LOP_THRESHOLD
        '---------C_HWT
        ID_LOP_OC_EN
        ''' <summary>
        ''' ID_HWT_ACTION defaults to 2, its upper limit in 0..2, the same as ID_LOP_ACTION. The
        ''' threshold that follows defaults to 110 within 10..250.
        ''' </summary>
        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        '---------C_LFL
        ID_HWT_OC_EN
        ID_LFL_SHUTDOWN_EN
        ''' <summary>
        ''' The shutdown threshold defaults to 10 within 0..78 and the warning threshold to 15
        ''' within 2..80. The two limit pairs sit two apart at each end, and both enables default to
        ''' 1.
        ''' </summary>
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
        '---------C_FUEL
        ID_GEN_TANK_SIZE
        ''' <summary>
        ''' ID_GEN_TANK_SIZE just above defaults to 100 within 2..500 and has 10 in column 4. The
        ''' theft alarm enable defaults to 1, and its threshold to 50 within 1..100.
        ''' </summary>
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ''' <summary>
        ''' Column 5 is 100 on this row and on ID_FUEL_HIGH_VTG, and on no other row. Their limits
        ''' 0..500 therefore span 0.00 to 5.00, and the defaults read 0.00 here and 5.00 for the
        ''' high row, each at one end of its range.
        ''' </summary>
        ID_FUEL_LOW_VTG
        ID_FUEL_HIGH_VTG
        ID_TANK_WITH_STEP_EN
        ''' <summary>
        ''' The five tank dimension rows share limits 0..3000 and divisor 1. Defaults are 600 for
        ''' width, 1000 and 200 for the first length and height, and 600 and 150 for the second
        ''' pair.
        ''' </summary>
        ID_TANK_WIDTH
        ID_TANK_LENGTH_1
        ID_TANK_HEIGHT_1
        ID_TANK_LENGTH_2
        ID_TANK_HEIGHT_2
        '---------C_LOP_4_20---------
        ID_LOP_4_20_ACTION
        ''' <summary>
        ''' Repeats ID_LOP_THRESHOLD's default 20, limits 0..50 and divisor 10. The action above
        ''' defaults to 2 within 0..2 and the enable below defaults to 1.
        ''' </summary>
        ID_LOP_4_20_THRESHOLD
        ID_LOP_4_20_OC_EN
        '---------C_DIG_INPUT_A---------
        ID_DIG_IN_A_SOURCE
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ''' <summary>
        ''' Input A's block starts at row 34, so its delay is row 38 and input B's block follows
        ''' directly at 39. C starts at 44, D at 49 and E at 54, a stride of five.
        ''' </summary>
        ID_DIG_IN_A_DELAY
        '---------C_DIG_INPUT_B---------
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY
        '---------C_DIG_INPUT_C---------
        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY
        '---------C_DIG_INPUT_D---------
        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY
        '---------C_DIG_INPUT_E---------
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY
        '---------C_AN_INPUT_1---------
        ID_AN_IN_A_SENSOR
        '---------C_DIG_INPUT_F---------
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY
        '---------C_AN_INPUT_2---------
        ID_AN_IN_B_SENSOR
        '---------C_DIG_INPUT_G---------
        ID_DIG_IN_G_SOURCE
        ''' <summary>
        ''' ID_AN_IN_B_SENSOR above defaults to 2 at its upper limit within 0..2. The other analog
        ''' sensor rows allow 0..3, with defaults 0 for A and D and 2 for C.
        ''' </summary>
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY
        '---------C_AN_INPUT_3---------
        ID_AN_IN_C_SENSOR
        '---------C_DIG_INPUT_H---------
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        '---------C_AN_INPUT_4---------
        ID_AN_IN_D_SENSOR
        '---------C_DIG_INPUT_I---------
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ''' <summary>
        ''' Input I's delay allows 0..100 instead of the 1..60 used by inputs A to H, though its
        ''' default is still 1.
        ''' </summary>
        ID_DIG_IN_I_DELAY
        '---------C_CUST_SENS_1 Mapeo R-Vp
        ID_CUST_SENS_1_R1
        ''' <summary>
        ''' Each of the four custom sensor tables takes 20 rows as ten alternating pairs, first
        ''' member then second. Pair k of sensor 1 therefore sits at rows 83+2(k-1) and 84+2(k-1);
        ''' for k = 5 that gives rows 91 and 92. On all 80 of these rows both limits and column 4
        ''' are 0, with divisor 1.
        ''' </summary>
        ID_CUST_SENS_1_V1
        ID_CUST_SENS_1_R2
        ID_CUST_SENS_1_V2
        ID_CUST_SENS_1_R3
        ID_CUST_SENS_1_V3
        ID_CUST_SENS_1_R4
        ID_CUST_SENS_1_V4
        ID_CUST_SENS_1_R5
        ID_CUST_SENS_1_V5
        ''' <summary>
        ''' Pairs 1 to 5 of sensor 1 rise from 10/0 to 80/4. Pair 6 reaches 96/5, and pairs 7 to 10
        ''' repeat exactly that 96/5 pair.
        ''' </summary>
        ID_CUST_SENS_1_R6
        ID_CUST_SENS_1_V6
        ID_CUST_SENS_1_R7
        ID_CUST_SENS_1_V7
        ID_CUST_SENS_1_R8
        ID_CUST_SENS_1_V8
        ID_CUST_SENS_1_R9
        ID_CUST_SENS_1_V9
        ID_CUST_SENS_1_R10
        ID_CUST_SENS_1_V10
        '---------C_CUST_SENS_2 Mapeo R-Vp
        ID_CUST_SENS_2_R1
        ''' <summary>
        ''' Sensor 2's first members climb from 35 to 1000 while its second members fall from 125 to
        ''' 25. In sensors 1, 3 and 4 both members of each pair rise or stay level from pair to
        ''' pair.
        ''' </summary>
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
        '---------C_CUST_SENS_3 Mapeo R-Vp
        ID_CUST_SENS_3_R1
        ''' <summary>
        ''' Sensor 3 holds ten distinct pairs from 10/0 to 180/100. The first members step by 17 up
        ''' to 146 and then jump to 180; the second members step by 10 up to 80 and then jump to
        ''' 100.
        ''' </summary>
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
        '---------C_CUST_SENS_4 Mapeo I-Vp
        ID_CUST_SENS_4_I1
        ID_CUST_SENS_4_P1
        ID_CUST_SENS_4_I2
        ID_CUST_SENS_4_P2
        ID_CUST_SENS_4_I3
        ID_CUST_SENS_4_P3
        ID_CUST_SENS_4_I4
        ID_CUST_SENS_4_P4
        ID_CUST_SENS_4_I5
        ID_CUST_SENS_4_P5
        ID_CUST_SENS_4_I6
        ID_CUST_SENS_4_P6
        ID_CUST_SENS_4_I7
        ID_CUST_SENS_4_P7
        ID_CUST_SENS_4_I8
        ID_CUST_SENS_4_P8
        ID_CUST_SENS_4_I9
        ID_CUST_SENS_4_P9
        ID_CUST_SENS_4_I10
        ID_CUST_SENS_4_P10
        '---------C_DIG_OUT_A---------
        ID_DIG_OUT_A_SOURCE
        ''' <summary>
        ''' Outputs A to F each take a source row with both limits 0 and 1 in column 4, followed by
        ''' a polarity row with limits 0..1. All twelve rows, 163 to 174, default to 0.
        ''' </summary>
        ID_DIG_OUT_A_POLARITY
        '---------C_DIG_OUT_B ---------
        ID_DIG_OUT_B_SOURCE
        ID_DIG_OUT_B_POLARITY
        '---------C_DIG_OUT_C ---------
        ID_DIG_OUT_C_SOURCE
        ID_DIG_OUT_C_POLARITY
        '--------- C_DIG_OUT_D ---------
        ID_DIG_OUT_D_SOURCE
        ID_DIG_OUT_D_POLARITY
        '--------- C_DIG_OUT_E ---------
        ID_DIG_OUT_E_SOURCE
        ID_DIG_OUT_E_POLARITY
        '--------- C_DIG_OUT_F ---------
        ID_DIG_OUT_F_SOURCE
        ID_DIG_OUT_F_POLARITY
        ' ----------------------------------
        ' LEVEL 3 - Group 2: C_DG_TIME_SET
        ID_TMR_OF_CRANKING '       C_TMR_OF_CRANKING
        ''' <summary>
        ''' The cranking timer above defaults to 5 within 1..15, and crank rest defaults to 5 within
        ''' 2..60. Every row in this timer group, 175 to 189, uses divisor 1.
        ''' </summary>
        ID_TMR_OF_CRANK_REST '     C_TMR_OF_CRANK_REST
        ID_TMR_CRANK_START '       C_TMR_CRANK_START
        ''' <summary>
        ''' Defaults to 10, equal to its lower limit, with 60 as the upper limit.
        ''' ID_TMR_OF_FAIL_TO_STOP likewise defaults to its lower limit 10, with an upper limit of
        ''' 120.
        ''' </summary>
        ID_TMR_OF_MON_ON '         C_TMR_OF_MON_ON
        ''' <summary>
        ''' The mains and DG counts default to 2 and 3 and share the limits 1..30.
        ''' </summary>
        ID_MON_COUNT_MAINS '       C_MON_COUNT_MAINS
        ID_MON_COUNT_DG '          C_MON_COUNT_DG
        ID_TMR_OF_WARMUP '         C_TMR_OF_WARMUP
        ID_TMR_OF_RETURN '         C_TMR_OF_RETURN 
        ''' <summary>
        ''' Cooling defaults to 5 within 0..300. Return above allows 0..600, stop hold below 0..120
        ''' and transfer 0..60, all defaulting to 5.
        ''' </summary>
        ID_TMR_OF_COOLING '        C_TMR_OF_COOLING
        ID_TMR_OF_STOP_HOLD '      C_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP '   C_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_TRANSFER '       C_TMR_OF_TRANSFER
        ''' <summary>
        ''' Power save defaults to 30 within 5..1800. The page timer defaults to 5 within 1..1800,
        ''' and deep sleep to 60 within 5..1800.
        ''' </summary>
        ID_TMR_OF_POWER_SAVE '     C_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE '           C_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP '     C_TMR_OF_DEEP_SLEEP
        '------------------------------------
        ' NIVEL 3 - Grupo 3: C_GENERATOR
        ID_ALT_TYPE
        ''' <summary>
        ''' ID_ALT_TYPE above defaults to 1 and ID_ALT_POLES to 4, both with limits and column 4 at
        ''' 0. The row after them defaults to 0 within 0..1.
        ''' </summary>
        ID_ALT_POLES
        ID_ALT_SYS_1
        ''' <summary>
        ''' Loading voltage defaults to 200 within 90..450 and loading frequency to 50 within
        ''' 40..65.
        ''' </summary>
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ
        ID_DG_PHASE_SEQUENCE
        ID_DG_PHASE_ROT_ACTION
        '---------C_GEN_VOLTAGE---------
        ID_UV_SHUT_EN
        ''' <summary>
        ''' Shutdown and warning limits are offset by 5: undervoltage shutdown 0..395 against
        ''' warning 5..400, and overvoltage shutdown 105..800 against warning 100..795. For both,
        ''' shutdown is enabled and warning disabled by default, with shared thresholds of 180 and
        ''' 260.
        ''' </summary>
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        ID_UV_WARN_THRESHOLD
        ID_OV_SHUT_EN
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        ID_OV_WARN_THRESHOLD
        '---------C_GEN_FREQUENCY---------
        ID_UF_SHUT_EN
        ''' <summary>
        ''' Frequency follows the same pattern with an offset of 1: underfrequency shutdown 10..59
        ''' against warning 11..60, and overfrequency shutdown 26..75 against warning 25..74.
        ''' Defaults are 45 and 55, with shutdown enabled and warning disabled.
        ''' </summary>
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        ID_UF_WARN_THRESHOLD
        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        ID_OF_WARN_THRESHOLD
        '---------C_GEN. CURRENT---------
        ID_CM_CR_PRIM_1
        ''' <summary>
        ''' ID_CM_CR_PRIM_1 above defaults to 200 and this rating row to 66, both limited to
        ''' 0..8000.
        ''' </summary>
        ID_CM_OC_RATING
        ''' <summary>
        ''' Defaults to 120 within 50..130. ID_LM_THRESHOLD uses the same limits with a default of
        ''' 110.
        ''' </summary>
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ''' <summary>
        ''' The overcurrent and unbalance actions both default to 3, their upper limit in 0..3.
        ''' </summary>
        ID_CM_OC_ACTION
        ID_CM_UNBALANCE_ACTION
        ''' <summary>
        ''' The unbalance threshold defaults to 10 within 5..200 and its delay to 10 within 1..600.
        ''' The overcurrent delay above defaults to 10 within 1..7200.
        ''' </summary>
        ID_CM_UNBALANCE_TH
        ID_CM_UNBALANCE_DELAY
        '---------C_LOAD_MONITORING---------
        ID_LM_RATING
        ID_LM_THRESHOLD
        ''' <summary>
        ''' Defaults to 30 within the same 1..7200 span as ID_CM_OC_DELAY. The action below defaults
        ''' to 2 at its upper limit.
        ''' </summary>
        ID_LM_DELAY
        ID_LM_ACTION
        '---------C_MAINS---------
        'GRUPO C_MAINS_MONITORING---------
        ID_MAINS_SYSTEM
        ''' <summary>
        ''' All four mains monitoring rows are limited to 0..1. Only ID_MAINS_PHASE_SEQUENCE
        ''' defaults to 1; the rest default to 0.
        ''' </summary>
        ID_MAINS_MON_ON_1
        ID_MAINS_PHASE_SEQUENCE
        ID_MAINS_PHASE_ROT_ACTION
        'GRUPO C_MAINS_UV ---------
        ID_MAINS_UV_EN
        ''' <summary>
        ''' Trip and return limits are offset by 2 for voltage: undervoltage trip 0..398 against
        ''' return 2..400, and overvoltage trip 102..800 against return 100..798. Defaults are
        ''' 150/180 and 250/280, and every mains enable defaults to 1.
        ''' </summary>
        ID_MAINS_UV_TRIP_THRESH
        ID_MAINS_UV_RETURN_THRESH
        'GRUPO C_MAINS_OV ------------------------------
        ID_MAINS_OV_EN
        ID_MAINS_OV_TRIP_THRESH
        ID_MAINS_OV_RETURN_THRESH
        'GRUPO C_MAINS_UF ------------------------------
        ID_MAINS_UF_EN
        ''' <summary>
        ''' Frequency limits are offset by 1: underfrequency trip 0..67 against return 1..68 with
        ''' defaults 20/30, and overfrequency trip 3..70 against return 2..69 with defaults 60/65.
        ''' </summary>
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH
        'GRUPO C_MAINS_OF ------------------------------
        ID_MAINS_OF_EN
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH
        ' -------------------------------------------
        ' LEVEL 4 - Group 2: C_ENGINE_START_SET
        ID_START_ATTEMPTS '           C_START_ATTEMPTS
        ''' <summary>
        ''' ID_START_ATTEMPTS above defaults to 3 within 1..9. This flag, ID_START_LOP_AT_CRANK and
        ''' ID_START_USE_LLOP all default to 1 within 0..1.
        ''' </summary>
        ID_START_USE_LOP '            C_START_USE_LOP
        ''' <summary>
        ''' With divisor 10, the default 40 reads 4.0 and the limits 5..100 read 0.5 to 10.0.
        ''' </summary>
        ID_START_LOP_THRESHOLD '      C_START_LOP_THRESHOLD
        ID_START_LOP_AT_CRANK '       C_START_LOP_AT_CRANK
        ID_START_USE_LLOP '           C_START_USE_LLOP
        ''' <summary>
        ''' With divisor 10, the default 30 equals the upper limit, so 3.0 is both the default and
        ''' the largest value, and 0.0 is the smallest.
        ''' </summary>
        ID_START_LLOP_DELAY '         C_START_LLOP_DELAY
        ''' <summary>
        ''' Disconnect frequency defaults to 20 within 10..70, and disconnect speed to 600 within
        ''' 150..4000.
        ''' </summary>
        ID_START_DISCONN_FREQ '       C_START_DISCONN_FREQ
        ID_START_DISCONN_RPM '        C_START_DISCONN_RPM
        '------------------------------------
        ' NIVEL 4 - Grupo 3 : C_OVER_SPEED
        ID_USE_MPU
        ''' <summary>
        ''' ID_USE_MPU above defaults to 1. Teeth default to 110 within 1..300, and ID_WPOINT_FACTOR
        ''' to 0 within 0..500.
        ''' </summary>
        ID_MPU_TEETH
        ID_WPOINT_FACTOR
        ID_US_EN
        ''' <summary>
        ''' The underspeed threshold defaults to 700 within 0..3600 and the overspeed threshold to
        ''' 1600 within 700..4000. Both delays default to 3, limited to 1..60 for underspeed and
        ''' 1..20 for overspeed.
        ''' </summary>
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OS_THRESHOLD
        ID_OS_DELAY
        ' -------------------------------------------
        ' LEVEL 5 - Group 2: C_BATTERY
        ID_LOW_VBAT_ACTION       '         C_LOW_VBAT_ACTION
        ''' <summary>
        ''' Both battery thresholds use divisor 10: low 90 reads 9.0 within 8.0..31.0, and high 180
        ''' reads 18.0 within 9.0..32.0. Both actions default to 1 within 0..2, and both delays to
        ''' 30 within 5..1800.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD    '         C_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY        '         C_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION      '         C_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD   '         C_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY       '         C_HIGH_VBAT_DELAY
        '--------------------
        ' LEVEL 5 - Group 3: C_CHG_ALTERNATOR
        ID_CA_ACTION
        ''' <summary>
        ''' With divisor 10, the default 100 reads 10.0 and the limits 0..3600 read 0.0 to 360.0.
        ''' The action above defaults to 2 at its upper limit, and the delay below to 30 within
        ''' 5..60.
        ''' </summary>
        ID_CA_THRESHOLD '           NO_DATA
        ID_CA_DELAY
        '--------------------
        ' LEVEL 5 - Group 4: C_PRE_HEAT
        ID_PH_TIMER
        ''' <summary>
        ''' The timer above defaults to 1 within 1..900 and this enable to 0 within 0..1. The
        ''' temperature value below defaults to 60, the top of its 10..60 range.
        ''' </summary>
        ID_PH_TEMP_EN '             NO_DATA
        ID_PH_TEMP_VALUE
        '--------------------
        ' LEVEL 5 - Group 5: Maint. Counters (For g2) C_MAINT_COUNTER  Contador Mantenimiento
        ID_MAINT_OIL_ACTION
        ''' <summary>
        ''' Each of the three maintenance counters has an action row (0..1, default 0) followed by a
        ''' threshold row. The threshold defaults to 100, equal to its lower limit, with an upper
        ''' limit of 65000 and 10 in column 4. Column 4 also holds 10 only on ID_GEN_TANK_SIZE and
        ''' the four governor speed rows.
        ''' </summary>
        ID_MAINT_OIL_THRESHOLD '    NO_DATA
        ID_MAINT_AIR_ACTION
        ID_MAINT_AIR_THRESHOLD '    NO_DATA
        ID_MAINT_FUEL_ACTION
        ID_MAINT_FUEL_THRESHOLD '   NO_DATA
        ' -------------------------------------------
        ' LEVEL 4 - Group 4: C_EGOV
        ID_EGOV_ACT_SPEED
        ''' <summary>
        ''' The actuator speed above defaults to 4 within 1..10 and this direction row to 0 within
        ''' 0..1. ID_EGOV_GOV_MODE below has limits and column 4 at 0.
        ''' </summary>
        ID_EGOV_DIR
        ID_EGOV_GOV_MODE
        ''' <summary>
        ''' The low and high limits default to 1400 and 1600 within the shared range 500..4000. The
        ''' generator and engine set speeds default to 1500, between them, and all four rows have 10
        ''' in column 4.
        ''' </summary>
        ID_EGOV_GOV_LIMIT_LOW
        ID_EGOV_GOV_LIMIT_HIGH
        ''' <summary>
        ''' Crank boost defaults to 50, its lower limit, within 50..5000. Droop below defaults to 0
        ''' within 0..4.
        ''' </summary>
        ID_EGOV_CRANK_BOOST
        ID_EGOV_PERCENT_DROOP
        ID_EGOV_GEN_SET_SPEED
        ''' <summary>
        ''' The generator tuning rows 282 to 289 and the engine rows 290 to 297 hold identical
        ''' defaults, limits and divisors in the same order. Each member is therefore eight rows
        ''' from its partner; for example, ID_EGOV_GEN_KI at 284 pairs with ID_EGOV_ENG_KI at 292.
        ''' </summary>
        ID_EGOV_GEN_KP
        ''' <summary>
        ''' KI defaults to 100 within 0..2000. KP and KD use 0..1000 with defaults 25 and 50.
        ''' </summary>
        ID_EGOV_GEN_KI
        ID_EGOV_GEN_KD
        ID_EGOV_GEN_DITHER
        ''' <summary>
        ''' With divisor 10, the default 10 reads 1.0 and the limits 0..1000 read 0.0 to 100.0. The
        ''' engine gain schedule row is the same.
        ''' </summary>
        ID_EGOV_GEN_GAIN_SCHEDULE
        ID_EGOV_GEN_LOADING_FAC
        ID_EGOV_GEN_UNLOADING_FAC
        ID_EGOV_ENG_SET_SPEED
        ID_EGOV_ENG_KP
        ID_EGOV_ENG_KI
        ID_EGOV_ENG_KD
        ID_EGOV_ENG_DITHER
        ID_EGOV_ENG_GAIN_SCHEDULE
        ID_EGOV_ENG_LOADING_FAC
        ID_EGOV_ENG_UNLOADING_FAC
        ''' <summary>
        ''' The six EGR rows default to 180, 50, 5, 10, 90 and 100 in order, with both limits and
        ''' column 4 at 0 and divisor 1.
        ''' </summary>
        ID_EGR_INIT_OFF_TIME
        ID_EGR_TRANSIENT_RATE
        ID_EGR_TRANSIENT_OFF_TIME
        ID_EGR_LOAD_CUTOFF_LOW
        ID_EGR_LOAD_CUTOFF_HIGH
        ID_EGR_TEMP_CUTOFF
        ' -------------------------------------------
        ' LEVEL 6 - Group 2: C_ENG_CALIBRATION
        ID_ENG_CH0
        ''' <summary>
        ''' The twelve ID_ENG_CH rows, 304 to 315, are zero in every column except the divisor 1 in
        ''' column 5.
        ''' </summary>
        ID_ENG_CH1
        ID_ENG_CH2
        ID_ENG_CH3
        ID_ENG_CH4
        ID_ENG_CH5
        ID_ENG_CH6
        ID_ENG_CH7
        ID_ENG_CH8
        ID_ENG_CH9
        ID_ENG_CH10
        ''' <summary>
        ''' This is the final member, equal to 315. A row appended to the array can only be reached
        ''' by name through a new member added after this one.
        ''' </summary>
        ID_ENG_CH11
    End Enum

End Module
