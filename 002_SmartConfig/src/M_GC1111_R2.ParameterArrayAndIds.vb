Imports System.Runtime.CompilerServices
Imports PRIRIDOR_Smart_Config.Base_Template

Partial Module M_GC1111_R2

#Region "Properties"
#Region "Enums"
#End Region '"Enums"
#End Region 'Properties

    ''' <summary>
    ''' One row per CalibDataGC1111R2 member (287 rows) and 12 columns: value, second value, min, max, ...,
    ''' scale divisor in column 5. The factory values are not held here yet.
    ''' </summary>
    Friend ParameterArray_GC1111_R2(,) As Integer = {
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
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0, 0}, '59. ID_AN_IN_A_SENSOR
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
        {14, 14, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '123. ID_CUST_SENS_3_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '124. ID_CUST_SENS_3_V1
        {22, 22, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '125. ID_CUST_SENS_3_R2
        {10, 10, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '126. ID_CUST_SENS_3_V2
        {37, 37, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '127. ID_CUST_SENS_3_R3
        {20, 20, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '128. ID_CUST_SENS_3_V3
        {74, 74, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '129. ID_CUST_SENS_3_R4
        {30, 30, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '130. ID_CUST_SENS_3_V4
        {110, 110, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '131. ID_CUST_SENS_3_R5
        {40, 40, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '132. ID_CUST_SENS_3_V5
        {139, 139, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '133. ID_CUST_SENS_3_R6
        {50, 50, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '134. ID_CUST_SENS_3_V6
        {159, 159, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '135. ID_CUST_SENS_3_R7
        {60, 60, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '136. ID_CUST_SENS_3_V7
        {171, 171, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '137. ID_CUST_SENS_3_R8
        {70, 70, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '138. ID_CUST_SENS_3_V8
        {174, 174, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '139. ID_CUST_SENS_3_R9
        {80, 80, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '140. ID_CUST_SENS_3_V9
        {184, 184, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '141. ID_CUST_SENS_3_R10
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
        {10, 10, 10, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '177. ID_TMR_OF_MON_ON
        {2, 2, 1, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '178. ID_MON_COUNT_MAINS
        {3, 3, 1, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '179. ID_MON_COUNT_DG
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0, 0}, '180. ID_TMR_OF_WARMUP
        {5, 5, 0, 30, 1, 1, 0, 0, 0, 0, 0, 0}, '181. ID_TMR_OF_START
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
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '275. ID_ENG_CH0
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '276. ID_ENG_CH1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '277. ID_ENG_CH2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '278. ID_ENG_CH3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '279. ID_ENG_CH4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '280. ID_ENG_CH5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '281. ID_ENG_CH6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '282. ID_ENG_CH7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '283. ID_ENG_CH8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '284. ID_ENG_CH9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0}, '285. ID_ENG_CH10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0} '286. ID_ENG_CH11
    }

    ''' <summary>
    ''' Positions of the device calibration values. Only the first member has an explicit value, so
    ''' each value is its position. Inserting, removing or reordering a member renumbers every
    ''' member after it. ID_ENG_CH11 is 286, so the enum spans 287 positions, 0 to 286.
    ''' </summary>
    Public Enum CalibDataGC1111R2
        ''' <summary>
        ''' Numbering starts at 0 here, but the same name is 1 in ConfigFileDataGC1111R2, so a value
        ''' of one enum cannot index the other. For example, ID_LOP_ACTION is 10 here and 49 there.
        ''' </summary>
        ID_LANGUAGE = 0
        ''' <summary>
        ''' ID_POWER_ON_MODE is 1 and labels row 1 of ParameterArray_GC1111_R2, which holds 0 and 1
        ''' as its min and max. The "0.", "1." labels beside the array rows are only comments.
        ''' Nothing ties a row to a member except its position.
        ''' </summary>
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_EXT_EVENT_LOG
        ''' <summary>
        ''' ID_DEEP_SLEEP_ENABLE is 4 here and 5 in ConfigFileDataGC1111R2. The config file enum
        ''' inserts ID_ENGINE_ID right after it, so from ID_CONTRAST onward the gap between the two
        ''' enums grows from one to two.
        ''' </summary>
        ID_DEEP_SLEEP_ENABLE

        ''' <summary>
        ''' ID_CONTRAST is 5 here and 7 in the config file enum. Its row starts at 50 within 0 to
        ''' 100.
        ''' </summary>
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ''' <summary>
        ''' ID_COMM_MODE at 7 has a row range of 0 to 2. The stored value is therefore a choice
        ''' among three, not a raw setting.
        ''' </summary>
        ID_COMM_MODE
        ''' <summary>
        ''' The row for ID_MODBUS_SLAVE_ID allows 1 to 247, the slave address range of the Modbus
        ''' protocol, and starts at 2. A value of 0 lies outside the row's range.
        ''' </summary>
        ID_MODBUS_SLAVE_ID
        ''' <summary>
        ''' ID_MODBUS_BAUDRATE ranges 0 to 7 and starts at 3, so it holds a list position rather
        ''' than a rate in bits per second. It is the last setting in the same relative order in
        ''' both enums: 9 here, 11 in the config file enum.
        ''' </summary>
        ID_MODBUS_BAUDRATE
        ''' <summary>
        ''' ID_LOP_ACTION starts 24 protection, fuel and tank entries, 10 to 33, that come before
        ''' the digital inputs here. The config file enum scatters them among its analog input
        ''' groups. For example, ID_LOP_OC_EN is 12 here and 51 there.
        ''' </summary>
        ID_LOP_ACTION
        ''' <summary>
        ''' The ID_LOP_THRESHOLD row holds 20 within 0 to 50 and has 10 in column 5, where most rows
        ''' have 1. Rows 32, 243, 246, 258, 261 and 264 also have 10 there, and rows 23 and 24 have
        ''' 100.
        ''' </summary>
        ID_LOP_THRESHOLD
        ID_LOP_OC_EN
        ''' <summary>
        ''' ID_HWT_ACTION at 13 has the same row as ID_LOP_ACTION and ID_LOP_4_20_ACTION, {2, 2, 0,
        ''' 2}, so it starts at its maximum. In the config file enum it is 79.
        ''' </summary>
        ID_HWT_ACTION
        ''' <summary>
        ''' The ID_HWT_THRESHOLD row starts at 110 within 10 to 250 and has 1 in column 5, unlike
        ''' the LOP threshold rows.
        ''' </summary>
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN
        ''' <summary>
        ''' ID_LFL_SHUTDOWN_EN at 16 begins fifteen fuel and tank entries, 16 to 30. All of them
        ''' move up by 93 in the config file enum. For example, ID_TANK_HEIGHT_2 is 30 here and 123
        ''' there.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN
        ''' <summary>
        ''' The shutdown threshold row allows 0 to 78 and starts at 10. The warning threshold row at
        ''' 19 allows 2 to 80 and starts at 15, so its range is the shutdown range moved up by two.
        ''' </summary>
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
        ''' <summary>
        ''' The ID_GEN_TANK_SIZE row allows 2 to 500, starts at 100 and has 10 in column 4. The
        ''' three maintenance threshold rows (270, 272, 274) are the only others with 10 in that
        ''' column.
        ''' </summary>
        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ''' <summary>
        ''' ID_FUEL_LOW_VTG (23) and ID_FUEL_HIGH_VTG (24) share the range 0 to 500 with 100 in
        ''' column 5. Low starts at 0 and high at 500, the two ends of that range.
        ''' </summary>
        ID_FUEL_LOW_VTG
        ID_FUEL_HIGH_VTG
        ''' <summary>
        ''' ID_TANK_WITH_STEP_EN at 25 is a 0/1 switch. It is followed by a width and two
        ''' length/height pairs, 26 to 30, and each of those rows allows 0 to 3000.
        ''' </summary>
        ID_TANK_WITH_STEP_EN
        ID_TANK_WIDTH
        ID_TANK_LENGTH_1
        ID_TANK_HEIGHT_1
        ID_TANK_LENGTH_2
        ID_TANK_HEIGHT_2

        ''' <summary>
        ''' Rows 31 to 33 match the LOP rows 10 to 12 in action and threshold. The one difference is
        ''' that ID_LOP_4_20_OC_EN starts at 1 where ID_LOP_OC_EN starts at 0. In the config file
        ''' enum these three are 151 to 153, after input I.
        ''' </summary>
        ID_LOP_4_20_ACTION
        ID_LOP_4_20_THRESHOLD
        ID_LOP_4_20_OC_EN


        ''' <summary>
        ''' Each of inputs A to E takes five entries, SOURCE through DELAY, filling 34 to 58. The
        ''' config file enum adds a NAME entry, so its inputs take six.
        ''' </summary>
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' Inputs A to H share one row pattern: SOURCE and POLARITY 0 to 1, ACTION 4 within 0 to 4,
        ''' ACTIVATION 2 within 0 to 3, and DELAY 1 within 1 to 60. Changing one input's limits
        ''' means changing five rows.
        ''' </summary>
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ''' <summary>
        ''' ID_DIG_IN_A_DELAY is 38. With the five-entry stride, any input's DELAY is its SOURCE
        ''' plus 4 here, but plus 5 in the config file enum, where NAME sits between them.
        ''' </summary>
        ID_DIG_IN_A_DELAY
        ''' <summary>
        ''' ID_DIG_IN_B_SOURCE is 39 here and 18 in the config file enum. The calibration value is
        ''' ahead by 22 for A (34 against 12), 21 for B, 20 for C, 19 for D and 18 for E, because
        ''' each input is one entry shorter here.
        ''' </summary>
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
        ''' <summary>
        ''' ID_DIG_IN_E_SOURCE is 54 here and 36 in the config file enum. After ID_DIG_IN_E_DELAY at
        ''' 58, both enums switch to the alternating analog/digital layout.
        ''' </summary>
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY

        ''' <summary>
        ''' From input F on, each digital input follows the analog sensor entry listed with it.
        ''' ID_AN_IN_A_SENSOR is 59 and ID_DIG_IN_F_SOURCE is 60.
        ''' </summary>
        ID_AN_IN_A_SENSOR
        ''' <summary>
        ''' ID_DIG_IN_F_SOURCE is 60 here and 43 in the config file enum. The LOP settings sit
        ''' between input F and the next analog entry only there.
        ''' </summary>
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        ''' <summary>
        ''' ID_AN_IN_B_SENSOR is 65 and its row allows 0 to 2, starting at 2. ID_AN_IN_A_SENSOR also
        ''' allows 0 to 2 but starts at 0, so the two analog inputs begin on different choices.
        ''' </summary>
        ID_AN_IN_B_SENSOR
        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        ''' <summary>
        ''' ID_AN_IN_C_SENSOR at 71 allows 0 to 3, one more choice than inputs A and B. It starts at
        ''' 2.
        ''' </summary>
        ID_AN_IN_C_SENSOR
        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY

        ''' <summary>
        ''' ID_AN_IN_D_SENSOR is 77 here and 144 in the config file enum. Its row allows 0 to 3 and
        ''' starts at 0.
        ''' </summary>
        ID_AN_IN_D_SENSOR
        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ''' <summary>
        ''' ID_DIG_IN_I_DELAY at 82 is the one input delay whose row allows 0 to 100 instead of 1 to
        ''' 60. A zero delay is in range only for this input.
        ''' </summary>
        ID_DIG_IN_I_DELAY

        ''' <summary>
        ''' Each custom table holds ten pairs with the two members of a pair adjacent, 20 entries
        ''' per table. Adding a point to one table shifts all later tables and settings by two.
        ''' </summary>
        ID_CUST_SENS_1_R1
        ''' <summary>
        ''' Every custom table row has 0 as both min and max and 0 in column 4, unlike the option
        ''' rows. Only the first two columns carry data, and they hold the table's starting point
        ''' values.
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
        ''' In table 1, points 1 to 5 step through 10, 30, 48, 64, 80 paired with 0 to 4. Points 6
        ''' to 10 all repeat 96 with 5, so the starting curve is flat after point 6.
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

        ''' <summary>
        ''' Table 2 starts with R rising from 35 to 1000 while V falls from 125 to 25. It is the
        ''' only table whose second member falls as the first rises. It is 103 to 122 here and 82 to
        ''' 101 in the config file enum.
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
        ''' Table 3 rises in both members: R from 14 to 184 and V from 0 to 100 in steps of 10,
        ''' except a jump from 80 to 100 at point 10. It is 123 to 142 here but 124 to 143 in the
        ''' config file enum, only one position apart.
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
        ''' Table 4 uses I/P names, but its starting rows repeat table 1 value for value (10/0,
        ''' 30/1, ... then 96/5). It is 143 to 162 here and 154 to 173 in the config file enum.
        ''' </summary>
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

        ''' <summary>
        ''' Each ID_DIG_OUT_x_SOURCE row has 0 as both min and max with 1 in column 4, while the
        ''' POLARITY rows allow 0 to 1. From this member to the end, every calibration value is
        ''' exactly 11 below the config file value for the same setting. For example, 163 here is
        ''' 174 there.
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
        ''' The ID_TMR_OF_CRANKING row allows 1 to 15 and starts at 5. ID_TMR_OF_CRANK_REST allows 2
        ''' to 60, so a rest period can be longer than the longest crank.
        ''' </summary>
        ID_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST
        ''' <summary>
        ''' ID_TMR_OF_MON_ON starts at 10, which is also its minimum. ID_TMR_OF_FAIL_TO_STOP at 185
        ''' likewise starts at its minimum of 10.
        ''' </summary>
        ID_TMR_OF_MON_ON
        ''' <summary>
        ''' ID_MON_COUNT_MAINS (178) and ID_MON_COUNT_DG (179) sit inside the timer block but are
        ''' counts. Both allow 1 to 30 and start at 2 and 3.
        ''' </summary>
        ID_MON_COUNT_MAINS
        ID_MON_COUNT_DG
        ID_TMR_OF_WARMUP
        ID_TMR_OF_START
        ''' <summary>
        ''' ID_TMR_OF_RETURN allows 0 to 600 and ID_TMR_OF_COOLING 0 to 300, both starting at 5.
        ''' These are the widest ranges among the engine sequence timers before the power-save
        ''' group.
        ''' </summary>
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_TRANSFER
        ''' <summary>
        ''' ID_TMR_OF_POWER_SAVE, ID_TMR_OF_PAGE and ID_TMR_OF_DEEP_SLEEP all top out at 1800. They
        ''' start at 30, 5 and 60, with minimums of 5, 1 and 5.
        ''' </summary>
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP

        ''' <summary>
        ''' ID_ALT_TYPE and ID_ALT_POLES rows have 0 as both min and max and 0 in column 4, the same
        ''' shape as the custom table points. They start at 1 and 4.
        ''' </summary>
        ID_ALT_TYPE
        ID_ALT_POLES
        ''' <summary>
        ''' The config file enum calls this ID_ALT_SYSTEM. ID_CM_CR_PRIM_1 and ID_MAINS_MON_ON_1
        ''' likewise drop the suffix there, so matching members of the two enums by name does not
        ''' pair these entries.
        ''' </summary>
        ID_ALT_SYS_1
        ''' <summary>
        ''' ID_ALT_LOADING_VOLT allows 90 to 450 and starts at 200. ID_ALT_LOADING_FREQ allows 40 to
        ''' 65 and starts at 50.
        ''' </summary>
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ


        ''' <summary>
        ''' The config file enum has ID_DG_PHASE_ROT_EN at this spot instead of
        ''' ID_DG_PHASE_SEQUENCE.
        ''' </summary>
        ID_DG_PHASE_SEQUENCE
        ''' <summary>
        ''' ID_DG_PHASE_ROT_ACTION allows 0 to 2. Its mains counterpart at 228 allows only 0 to 1.
        ''' </summary>
        ID_DG_PHASE_ROT_ACTION

        ''' <summary>
        ''' In the UV, OV, UF and OF groups (197 to 212), each SHUT_EN row starts at 1 and each
        ''' WARN_EN row starts at 0.
        ''' </summary>
        ID_UV_SHUT_EN
        ''' <summary>
        ''' ID_UV_SHUT_THRESHOLD allows 0 to 395 and the warning row 5 to 400, both starting at 180.
        ''' The shutdown range is the warning range moved down by five.
        ''' </summary>
        ID_UV_SHUT_THRESHOLD
        ID_UV_WARN_EN
        ID_UV_WARN_THRESHOLD
        ID_OV_SHUT_EN
        ''' <summary>
        ''' ID_OV_SHUT_THRESHOLD allows 105 to 800 and the warning row 100 to 795, both starting at
        ''' 260. Here the shutdown range is moved up by five.
        ''' </summary>
        ID_OV_SHUT_THRESHOLD
        ID_OV_WARN_EN
        ID_OV_WARN_THRESHOLD
        ID_UF_SHUT_EN
        ''' <summary>
        ''' ID_UF_SHUT_THRESHOLD allows 10 to 59 against 11 to 60 for the warning, a shift of one,
        ''' and both start at 45. The OF pair at 210 and 212 is shifted the other way: shutdown 26
        ''' to 75, warning 25 to 74, both starting at 55.
        ''' </summary>
        ID_UF_SHUT_THRESHOLD
        ID_UF_WARN_EN
        ID_UF_WARN_THRESHOLD
        ID_OF_SHUT_EN
        ID_OF_SHUT_THRESHOLD
        ID_OF_WARN_EN
        ID_OF_WARN_THRESHOLD

        ''' <summary>
        ''' The ID_CM_CR_PRIM_1 row allows 0 to 8000 and starts at 200. The config file value is
        ''' 224, eleven higher.
        ''' </summary>
        ID_CM_CR_PRIM_1

        ''' <summary>
        ''' ID_CM_OC_RATING shares the 0 to 8000 range and starts at 66. ID_CM_OC_THRESHOLD allows
        ''' 50 to 130 and starts at 120, the same range ID_LM_THRESHOLD uses with a start of 110.
        ''' </summary>
        ID_CM_OC_RATING
        ID_CM_OC_THRESHOLD
        ''' <summary>
        ''' ID_CM_OC_DELAY and ID_LM_DELAY both allow 1 to 7200, starting at 10 and 30.
        ''' </summary>
        ID_CM_OC_DELAY
        ''' <summary>
        ''' ID_CM_OC_ACTION and ID_CM_UNBALANCE_ACTION allow 0 to 3 and start at 3. ID_LM_ACTION
        ''' allows only 0 to 2 and starts at 2.
        ''' </summary>
        ID_CM_OC_ACTION
        ID_CM_UNBALANCE_ACTION
        ''' <summary>
        ''' ID_CM_UNBALANCE_TH allows 5 to 200 and ID_CM_UNBALANCE_DELAY 1 to 600, both starting at
        ''' 10.
        ''' </summary>
        ID_CM_UNBALANCE_TH
        ID_CM_UNBALANCE_DELAY

        ID_LM_RATING
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_ACTION

        ID_MAINS_SYSTEM
        ID_MAINS_MON_ON_1

        ''' <summary>
        ''' ID_MAINS_PHASE_SEQUENCE starts at 1 where ID_DG_PHASE_SEQUENCE starts at 0. Unlike the
        ''' DG entry, it keeps the same name in the config file enum, at 238.
        ''' </summary>
        ID_MAINS_PHASE_SEQUENCE
        ID_MAINS_PHASE_ROT_ACTION

        ''' <summary>
        ''' Each mains trip/return pair has overlapping ranges offset by two. UV trip allows 0 to
        ''' 398 (starting at 150) and UV return allows 2 to 400 (starting at 180).
        ''' </summary>
        ID_MAINS_UV_EN
        ID_MAINS_UV_TRIP_THRESH
        ID_MAINS_UV_RETURN_THRESH
        ''' <summary>
        ''' OV trip allows 102 to 800 and OV return 100 to 798, so here the return range sits two
        ''' below the trip range. They start at 250 and 280.
        ''' </summary>
        ID_MAINS_OV_EN
        ID_MAINS_OV_TRIP_THRESH
        ID_MAINS_OV_RETURN_THRESH
        ''' <summary>
        ''' UF trip allows 0 to 67 and return 1 to 68, starting at 20 and 30. The OF pair that
        ''' follows allows 3 to 70 for trip and 2 to 69 for return.
        ''' </summary>
        ID_MAINS_UF_EN
        ID_MAINS_UF_TRIP_THRESH
        ID_MAINS_UF_RETURN_THRESH
        ID_MAINS_OF_EN
        ID_MAINS_OF_TRIP_THRESH
        ID_MAINS_OF_RETURN_THRESH

        ''' <summary>
        ''' ID_START_ATTEMPTS allows 1 to 9 and starts at 3.
        ''' </summary>
        ID_START_ATTEMPTS
        ID_START_USE_LOP
        ''' <summary>
        ''' ID_START_LOP_THRESHOLD allows 5 to 100 with 10 in column 5. ID_START_LLOP_DELAY at 246
        ''' also has 10 there, and it starts at 30, which is its maximum.
        ''' </summary>
        ID_START_LOP_THRESHOLD
        ID_START_LOP_AT_CRANK
        ID_START_USE_LLOP
        ID_START_LLOP_DELAY
        ''' <summary>
        ''' ID_START_DISCONN_FREQ allows 10 to 70 and starts at 20. ID_START_DISCONN_RPM allows 150
        ''' to 4000 and starts at 600.
        ''' </summary>
        ID_START_DISCONN_FREQ
        ID_START_DISCONN_RPM

        ''' <summary>
        ''' ID_USE_MPU starts at 1. ID_MPU_TEETH allows 1 to 300 and starts at 110, so a tooth count
        ''' of 0 is outside its range. ID_WPOINT_FACTOR allows 0 to 500 and starts at 0.
        ''' </summary>
        ID_USE_MPU
        ID_MPU_TEETH
        ID_WPOINT_FACTOR

        ''' <summary>
        ''' The ID_US_THRESHOLD row allows 0 to 3600 and starts at 700, the same number that is the
        ''' minimum of ID_OS_THRESHOLD (700 to 4000, starting at 1600). ID_US_DELAY allows 1 to 60,
        ''' while ID_OS_DELAY allows 1 to 20.
        ''' </summary>
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OS_THRESHOLD
        ID_OS_DELAY

        ''' <summary>
        ''' Both battery action rows allow 0 to 2 and start at 1. The thresholds carry 10 in column
        ''' 5: low allows 80 to 310 and starts at 90, high allows 90 to 320 and starts at 180. Both
        ''' delays allow 5 to 1800.
        ''' </summary>
        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY


        ''' <summary>
        ''' ID_CA_ACTION starts at 2 within 0 to 2. ID_CA_THRESHOLD allows 0 to 3600 with 10 in
        ''' column 5. ID_CA_DELAY allows 5 to 60.
        ''' </summary>
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY
        ''' <summary>
        ''' ID_PH_TIMER allows 1 to 900. ID_PH_TEMP_VALUE at 268 allows 10 to 60 and starts at 60,
        ''' its maximum.
        ''' </summary>
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE
        ''' <summary>
        ''' The three maintenance pairs share one pattern. The action allows 0 to 1 and starts at 0.
        ''' The threshold allows 100 to 65000, starts at 100 (its minimum) and has 10 in column 4.
        ''' </summary>
        ID_MAINT_OIL_ACTION
        ID_MAINT_OIL_THRESHOLD
        ID_MAINT_AIR_ACTION
        ID_MAINT_AIR_THRESHOLD
        ID_MAINT_FUEL_ACTION
        ID_MAINT_FUEL_THRESHOLD
        ''' <summary>
        ''' Twelve channel entries, 275 to 286, close the enum.
        ''' </summary>
        ID_ENG_CH0
        ''' <summary>
        ''' The twelve ID_ENG_CH rows are all zero except for 1 in column 5, the same shape as the
        ''' ID_LANGUAGE and ID_EXT_EVENT_LOG rows.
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
        ''' ID_ENG_CH11 at 286 is the upper bound of the first dimension of
        ''' ParameterArray_GC1111_R2. A member added after it has no row, and indexing the array
        ''' with its value would fall outside the array.
        ''' </summary>
        ID_ENG_CH11

    End Enum

    ''' <summary>
    ''' Positions of the values in a saved configuration file. The order and content differ from
    ''' CalibDataGC1111R2: it adds file-only entries and groups each input with its sensor settings,
    ''' so file positions must come from this enum. ID_ENG_CH11 is 297, giving 298 positions, 11
    ''' more than the calibration enum.
    ''' </summary>
    Public Enum ConfigFileDataGC1111R2
        ''' <summary>
        ''' ID_PROFILE_ID has no calibration counterpart, so every shared setting sits at least one
        ''' position later here. ID_LANGUAGE is 1.
        ''' </summary>
        ID_PROFILE_ID = 0
        ID_LANGUAGE
        ID_POWER_ON_MODE
        ID_POWER_ON_LAMP_TEST
        ID_EXT_EVENT_LOG
        ''' <summary>
        ''' ID_DEEP_SLEEP_ENABLE is 5 here and 4 in the calibration enum. The one-position gap from
        ''' ID_PROFILE_ID becomes two once ID_ENGINE_ID follows.
        ''' </summary>
        ID_DEEP_SLEEP_ENABLE
        ''' <summary>
        ''' ID_ENGINE_ID also exists only here, between the power settings and the display settings.
        ''' </summary>
        ID_ENGINE_ID
        ''' <summary>
        ''' ID_CONTRAST at 7 through ID_MODBUS_BAUDRATE at 11 sit two above their calibration
        ''' values, 5 through 9.
        ''' </summary>
        ID_CONTRAST
        ID_POWER_SAVE_MODE
        ID_COMM_MODE
        ID_MODBUS_SLAVE_ID
        ID_MODBUS_BAUDRATE

        ''' <summary>
        ''' ID_DIG_IN_A_SOURCE comes right after the baud rate at 12. In the calibration enum the 24
        ''' protection, fuel and tank entries come first, so the same input is 34 there.
        ''' </summary>
        ID_DIG_IN_A_SOURCE
        ''' <summary>
        ''' NAME follows SOURCE for each digital input, giving six entries per input; the
        ''' calibration enum has no names. The nine inputs, A to I, account for nine of the eleven
        ''' extra positions.
        ''' </summary>
        ID_DIG_IN_A_NAME
        ''' <summary>
        ''' POLARITY is SOURCE plus 2 here (14) but SOURCE plus 1 in the calibration enum (35).
        ''' Every entry after NAME in an input is one step further from its SOURCE.
        ''' </summary>
        ID_DIG_IN_A_POLARITY
        ID_DIG_IN_A_ACTION
        ID_DIG_IN_A_ACTIVATION
        ID_DIG_IN_A_DELAY
        ''' <summary>
        ''' ID_DIG_IN_B_SOURCE is 18, which is 12 plus the six-entry stride. Input C starts at 24, D
        ''' at 30 and E at 36.
        ''' </summary>
        ID_DIG_IN_B_SOURCE
        ID_DIG_IN_B_NAME
        ID_DIG_IN_B_POLARITY
        ID_DIG_IN_B_ACTION
        ID_DIG_IN_B_ACTIVATION
        ID_DIG_IN_B_DELAY
        ID_DIG_IN_C_SOURCE
        ID_DIG_IN_C_NAME
        ID_DIG_IN_C_POLARITY
        ID_DIG_IN_C_ACTION
        ID_DIG_IN_C_ACTIVATION
        ID_DIG_IN_C_DELAY
        ID_DIG_IN_D_SOURCE
        ID_DIG_IN_D_NAME
        ID_DIG_IN_D_POLARITY
        ID_DIG_IN_D_ACTION
        ID_DIG_IN_D_ACTIVATION
        ID_DIG_IN_D_DELAY
        ''' <summary>
        ''' ID_DIG_IN_E_SOURCE is 36 and ID_DIG_IN_E_DELAY is 41, so ID_AN_IN_A_SENSOR lands at 42,
        ''' against 59 in the calibration enum.
        ''' </summary>
        ID_DIG_IN_E_SOURCE
        ID_DIG_IN_E_NAME
        ID_DIG_IN_E_POLARITY
        ID_DIG_IN_E_ACTION
        ID_DIG_IN_E_ACTIVATION
        ID_DIG_IN_E_DELAY

        ''' <summary>
        ''' From here on, each analog input is followed by its digital input, its protection
        ''' settings and its custom table. The calibration enum keeps those settings in separate
        ''' blocks. For example, ID_LOP_ACTION comes right after the input F group, at 49.
        ''' </summary>
        ID_AN_IN_A_SENSOR

        ''' <summary>
        ''' ID_DIG_IN_F_SOURCE is 43 and ID_DIG_IN_F_NAME is 44. Input F ends at 48, just before the
        ''' LOP entries.
        ''' </summary>
        ID_DIG_IN_F_SOURCE
        ID_DIG_IN_F_NAME
        ID_DIG_IN_F_POLARITY
        ID_DIG_IN_F_ACTION
        ID_DIG_IN_F_ACTIVATION
        ID_DIG_IN_F_DELAY

        ID_LOP_ACTION
        ID_LOP_THRESHOLD
        ID_LOP_OC_EN


        ''' <summary>
        ''' The first custom table fills 52 to 71 here and 83 to 102 in the calibration enum, a
        ''' difference of 31.
        ''' </summary>
        ID_CUST_SENS_1_R1
        ID_CUST_SENS_1_V1
        ID_CUST_SENS_1_R2
        ID_CUST_SENS_1_V2
        ID_CUST_SENS_1_R3
        ID_CUST_SENS_1_V3
        ID_CUST_SENS_1_R4
        ID_CUST_SENS_1_V4
        ID_CUST_SENS_1_R5
        ID_CUST_SENS_1_V5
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

        ''' <summary>
        ''' ID_AN_IN_B_SENSOR is 72 here and 65 in the calibration enum. Input G follows at 73 to
        ''' 78.
        ''' </summary>
        ID_AN_IN_B_SENSOR

        ID_DIG_IN_G_SOURCE
        ID_DIG_IN_G_NAME
        ID_DIG_IN_G_POLARITY
        ID_DIG_IN_G_ACTION
        ID_DIG_IN_G_ACTIVATION
        ID_DIG_IN_G_DELAY

        ''' <summary>
        ''' ID_HWT_ACTION is 79 here and 13 in the calibration enum. The three HWT entries are 79 to
        ''' 81.
        ''' </summary>
        ID_HWT_ACTION
        ID_HWT_THRESHOLD
        ID_HWT_OC_EN


        ''' <summary>
        ''' The second custom table fills 82 to 101 here, directly after the HWT entries.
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
        ''' ID_AN_IN_C_SENSOR is 102. Input H takes 103 to 108, so the fuel and tank block starts at
        ''' 109.
        ''' </summary>
        ID_AN_IN_C_SENSOR

        ID_DIG_IN_H_SOURCE
        ID_DIG_IN_H_NAME
        ID_DIG_IN_H_POLARITY
        ID_DIG_IN_H_ACTION
        ID_DIG_IN_H_ACTIVATION
        ID_DIG_IN_H_DELAY
        ''' <summary>
        ''' The fuel and tank settings sit with input H here, at 109 to 123. In the calibration enum
        ''' they come directly after the HWT settings.
        ''' </summary>
        ID_LFL_SHUTDOWN_EN
        ID_LFL_SHUTDOWN_THRESHOLD
        ID_LFL_WARNING_EN
        ID_LFL_WARNING_THRESHOLD
        ID_GEN_TANK_SIZE
        ID_FUEL_THEFT_ALARM_EN
        ID_FUEL_THEFT_THRESHOLD
        ID_FUEL_LOW_VTG
        ID_FUEL_HIGH_VTG
        ID_TANK_WITH_STEP_EN
        ID_TANK_WIDTH
        ID_TANK_LENGTH_1
        ID_TANK_HEIGHT_1
        ID_TANK_LENGTH_2
        ID_TANK_HEIGHT_2


        ''' <summary>
        ''' The third custom table fills 124 to 143, only one above its calibration positions, 123
        ''' to 142.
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

        ID_AN_IN_D_SENSOR

        ID_DIG_IN_I_SOURCE
        ID_DIG_IN_I_NAME
        ID_DIG_IN_I_POLARITY
        ID_DIG_IN_I_ACTION
        ID_DIG_IN_I_ACTIVATION
        ID_DIG_IN_I_DELAY

        ''' <summary>
        ''' The LOP_4_20 entries are 151 to 153 here and 31 to 33 in the calibration enum.
        ''' </summary>
        ID_LOP_4_20_ACTION
        ID_LOP_4_20_THRESHOLD
        ID_LOP_4_20_OC_EN


        ''' <summary>
        ''' The fourth custom table fills 154 to 173, which ends the interleaved section.
        ''' </summary>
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

        ''' <summary>
        ''' ID_DIG_OUT_A_SOURCE is 174, which is 163 plus 11. The 11 counts ID_PROFILE_ID,
        ''' ID_ENGINE_ID and the nine NAME entries. From here to ID_ENG_CH11, subtracting 11 gives
        ''' the calibration position of the entry at the same spot.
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
        ''' ID_TMR_OF_CRANKING is 186 here and 175 in the calibration enum.
        ''' </summary>
        ID_TMR_OF_CRANKING
        ID_TMR_OF_CRANK_REST
        ID_TMR_OF_MON_ON
        ID_MON_COUNT_MAINS
        ID_MON_COUNT_DG
        ID_TMR_OF_WARMUP
        ID_TMR_OF_START
        ID_TMR_OF_RETURN
        ID_TMR_OF_COOLING
        ID_TMR_OF_STOP_HOLD
        ID_TMR_OF_FAIL_TO_STOP
        ID_TMR_OF_TRANSFER
        ID_TMR_OF_POWER_SAVE
        ID_TMR_OF_PAGE
        ID_TMR_OF_DEEP_SLEEP

        ID_ALT_TYPE
        ID_ALT_POLES
        ''' <summary>
        ''' ID_ALT_SYSTEM is 203, and 203 minus 11 gives 192, the value of ID_ALT_SYS_1.
        ''' </summary>
        ID_ALT_SYSTEM
        ID_ALT_LOADING_VOLT
        ID_ALT_LOADING_FREQ

        ''' <summary>
        ''' ID_DG_PHASE_ROT_EN is 206. Subtracting 11 gives 195, ID_DG_PHASE_SEQUENCE. Pairing the
        ''' two enums by position links these entries, while pairing by name does not.
        ''' </summary>
        ID_DG_PHASE_ROT_EN
        ID_DG_PHASE_ROT_ACTION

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
        ''' ID_CM_CR_PRIM is 224, and 224 minus 11 gives 213, ID_CM_CR_PRIM_1.
        ''' </summary>
        ID_CM_CR_PRIM
        ID_CM_OC_RATING
        ID_CM_OC_THRESHOLD
        ID_CM_OC_DELAY
        ID_CM_OC_ACTION
        ID_CM_UNBALANCE_ACTION
        ID_CM_UNBALANCE_TH
        ID_CM_UNBALANCE_DELAY

        ID_LM_RATING
        ID_LM_THRESHOLD
        ID_LM_DELAY
        ID_LM_ACTION

        ID_MAINS_SYSTEM
        ''' <summary>
        ''' ID_MAINS_MON_ON is 237 and pairs by position with ID_MAINS_MON_ON_1 at 226.
        ''' </summary>
        ID_MAINS_MON_ON

        ''' <summary>
        ''' ID_MAINS_PHASE_SEQUENCE is 238 here and 227 in the calibration enum. The name is the
        ''' same in both.
        ''' </summary>
        ID_MAINS_PHASE_SEQUENCE
        ID_MAINS_PHASE_ROT_ACTION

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
        ''' ID_START_ATTEMPTS is 252 here and 241 in the calibration enum.
        ''' </summary>
        ID_START_ATTEMPTS
        ID_START_USE_LOP
        ID_START_LOP_THRESHOLD
        ID_START_LOP_AT_CRANK
        ID_START_USE_LLOP
        ID_START_LLOP_DELAY
        ID_START_DISCONN_FREQ
        ID_START_DISCONN_RPM

        ID_USE_MPU
        ID_MPU_TEETH
        ID_WPOINT_FACTOR

        ''' <summary>
        ''' ID_US_EN is 263 here and 252 in the calibration enum.
        ''' </summary>
        ID_US_EN
        ID_US_THRESHOLD
        ID_US_DELAY
        ID_OS_THRESHOLD
        ID_OS_DELAY

        ID_LOW_VBAT_ACTION
        ID_LOW_VBAT_THRESHOLD
        ID_LOW_VBAT_DELAY
        ID_HIGH_VBAT_ACTION
        ID_HIGH_VBAT_THRESHOLD
        ID_HIGH_VBAT_DELAY


        ''' <summary>
        ''' ID_CA_ACTION is 274 here and 263 in the calibration enum. The PH entries follow at 277
        ''' to 279.
        ''' </summary>
        ID_CA_ACTION
        ID_CA_THRESHOLD
        ID_CA_DELAY
        ID_PH_TIMER
        ID_PH_TEMP_EN
        ID_PH_TEMP_VALUE

        ''' <summary>
        ''' ID_MAINT_OIL_ACTION is 280. The six maintenance entries fill 280 to 285, just before the
        ''' engine channels.
        ''' </summary>
        ID_MAINT_OIL_ACTION
        ID_MAINT_OIL_THRESHOLD
        ID_MAINT_AIR_ACTION
        ID_MAINT_AIR_THRESHOLD
        ID_MAINT_FUEL_ACTION
        ID_MAINT_FUEL_THRESHOLD
        ''' <summary>
        ''' ID_ENG_CH0 is 286 here and 275 in the calibration enum.
        ''' </summary>
        ID_ENG_CH0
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
        ''' ID_ENG_CH11 is 297, so a buffer covering every file position needs 298 entries.
        ''' ParameterArray_GC1111_R2 has 287 rows, so any value here from 287 to 297 falls outside
        ''' it.
        ''' </summary>
        ID_ENG_CH11

    End Enum

End Module
