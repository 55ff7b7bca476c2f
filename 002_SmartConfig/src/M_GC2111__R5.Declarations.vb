Partial Module M_GC2111__R5

#Region "ParametersArray"
    ''' <summary>
    ''' This is a Private module field, so there is one copy per process, shared by every part of
    ''' Partial Module M_GC2111__R5, and no code outside the module can reach it. It reads 0 until
    ''' code in the module assigns it.
    ''' </summary>
    Private NightModeStartHour As Integer = 0
	''' <summary>
	''' Same scope and lifetime as NightModeStartHour. It also starts at 0, so a reader sees 0 until
	''' something in this module sets it.
	''' </summary>
	Private NightModeStartMin As Integer = 0
	''' <summary>
	''' Same scope and lifetime as the two fields above. It starts at 0 independently of them, and
	''' nothing in this declaration ties its value to NightModeStartHour or NightModeStartMin.
	''' </summary>
	Private NightModeStartTime As Integer = 0

	Public ParameterArray_GC2111_R5(,) As Integer = {
        {1, 1, 1, 1, 1, 1, 0, 0, 0, 0, 8, 0}, '1. Trap.1.Enable 0
		{0, 0, 0, 1, 1, 1, 0, 0, 0, 1, 8, 13}, '2. Trap.1.Source 1
		{0, 0, 0, 1, 1, 1, 0, 0, 0, 2, 8, 1}, '3. Trap.1.Counter 2
		{0, 0, 0, 1, 1, 1, 0, 0, 0, 3, 8, 1}, '4. Trap.1.Counter preset 3
		{50, 50, 0, 100, 1, 1, 1, 0, 1, 0, 8, 0}, '5. Trap.1.Timer 4
		{0, 0, 0, 1, 1, 1, 0, 0, 1, 1, 8, 1}, '6. Trap.1.List write access 5
		{1, 1, 0, 1, 1, 1, 0, 0, 2, 0, 2, 16}, '7. Trap.2.Enable 6
		{26, 26, 1, 247, 1, 1, 0, 0, 2, 1, 2, 0}, '8. Trap.2.Source 7
		{3, 3, 0, 7, 1, 1, 0, 0, 2, 2, 2, 17}, '9. Trap.2.Counter 8
		{0, 0, 0, 2, 1, 1, 0, 0, 2, 3, 2, 33}, '10. Trap.2.Counter preset 9
		{0, 0, 0, 1, 1, 1, 0, 0, 3, 0, 7, 1}, '11. Trap.3.Enable 10
		{0, 0, 0, 4, 1, 1, 0, 0, 3, 1, 7, 8}, '12. Trap.3.Source 11
		{0, 0, 0, 3, 1, 1, 0, 0, 3, 2, 7, 2}, '13. Trap.3.Counter 12
		{1, 1, 1, 60, 1, 1, 6, 0, 3, 3, 7, 0}, '14. Trap.3.Timer 13
		{0, 0, 0, 4, 1, 1, 0, 0, 3, 4, 7, 8}, '15. Trap.4.Source 14
		{0, 0, 0, 3, 1, 1, 0, 0, 3, 5, 7, 2}, '16. Trap.4.Counter 15
		{1, 1, 1, 60, 1, 1, 6, 0, 3, 6, 7, 0}, '17. Trap.4.Timer 16
		{0, 0, 0, 4, 1, 1, 0, 0, 3, 7, 7, 8}, '18. Trap.5.Source 17
		{0, 0, 0, 3, 1, 1, 0, 0, 3, 8, 7, 2}, '19. Trap.5.Counter 18
		{1, 1, 1, 60, 1, 1, 6, 0, 3, 9, 7, 0}, '20. Trap.5.Timer 19
		{0, 0, 0, 4, 1, 1, 0, 0, 3, 10, 7, 8}, '21. Trap.6.Source 20
		{0, 0, 0, 3, 1, 1, 0, 0, 3, 11, 7, 2}, '22. Trap.6.Counter 21
        {1, 1, 1, 60, 1, 1, 6, 0, 3, 12, 7, 0}, '23. Trap.6.Timer 22
        {1, 1, 0, 1, 1, 1, 0, 0, 4, 0, 2, 11}, '24. Trap.7.Enable 23
		{465, 465, 400, 550, 1, 10, 2, 0, 4, 1, 1, 0}, '25. Trap.7.Trip (high level) value (timer?) 24
		{10, 10, 5, 300, 1, 1, 6, 0, 4, 2, 1, 0}, '26. Trap.7.Trip (high level) time, condition lasts for Parameter 25
		{270, 270, 1, 720, 1, 1, 23, 0, 4, 3, 1, 0}, '27. Trap.7.Trip (high level) Latch release time parameter this time 26
		{0, 0, 0, 1, 1, 1, 0, 0, 5, 0, 2, 11}, '28. Trap.8.Enable 27
		{240, 240, 1, 720, 1, 1, 23, 0, 5, 1, 2, 0}, '29. Trap.8.Trip (high level) Latch release time parameter this time 28
		{240, 240, 1, 720, 1, 1, 23, 0, 5, 2, 2, 0}, '30. Trap.8.Trip (high level) Latch release time parameter this time 29
		{0, 0, 0, 1, 1, 1, 0, 0, 6, 0, 2, 1}, '31. Trap.9.Enable 30
		{110, 110, 0, 2359, 1, 100, 23, 0, 6, 1, 2, 0}, '32. Trap.9.Trip (high level) Time parameter this time 31
		{240, 240, 1, 1440, 1, 1, 23, 0, 6, 2, 2, 0}, '33. Trap.9.Trip (high level) Latch release time parameter this time 32
		{2, 2, 0, 20, 1, 1, 0, 1, 0, 0, 8, 20}, '34. Prot.1.Enable 0
		{0, 0, 0, 1, 1, 1, 0, 1, 0, 1, 8, 9}, '35. Prot.1.Source 1
		{3, 3, 0, 4, 1, 1, 0, 1, 0, 2, 8, 8}, '36. Prot.1.Counter 2
		{2, 2, 0, 3, 1, 1, 0, 1, 0, 3, 8, 2}, '37. Prot.1.Counter preset 3
		{10, 10, 1, 180, 1, 1, 6, 1, 0, 4, 8, 0}, '38. Prot.1.Timer 4
		{6, 6, 0, 20, 1, 1, 0, 1, 1, 0, 2, 20}, '39. Prot.2.Enable 5
		{0, 0, 0, 1, 1, 1, 0, 1, 1, 1, 2, 9}, '40. Prot.2.Source 6
		{3, 3, 0, 4, 1, 1, 0, 1, 1, 2, 2, 8}, '41. Prot.2.Counter 7
		{1, 1, 0, 3, 1, 1, 0, 1, 1, 3, 2, 2}, '42. Prot.2.Counter preset 8
		{1, 1, 1, 180, 1, 1, 6, 1, 1, 4, 2, 0}, '43. Prot.2.Timer 9
		{5, 5, 0, 20, 1, 1, 0, 1, 2, 0, 8, 20}, '44. Prot.3.Enable 10
		{0, 0, 0, 1, 1, 1, 0, 1, 2, 1, 8, 9}, '45. Prot.3.Source 11
		{3, 3, 0, 4, 1, 1, 0, 1, 2, 2, 8, 8}, '46. Prot.3.Counter 12
		{2, 2, 0, 3, 1, 1, 0, 1, 2, 3, 8, 2}, '47. Prot.3.Counter preset 13
		{10, 10, 1, 180, 1, 1, 6, 1, 2, 4, 8, 0}, '48. Prot.3.Timer 14
		{4, 4, 0, 20, 1, 1, 0, 1, 3, 0, 2, 20}, '49. Prot.4.Enable 15
		{0, 0, 0, 1, 1, 1, 0, 1, 3, 1, 2, 9}, '50. Prot.4.Source 16
		{3, 3, 0, 4, 1, 1, 0, 1, 3, 2, 2, 8}, '51. Prot.4.Counter 17
		{2, 2, 0, 3, 1, 1, 0, 1, 3, 3, 2, 2}, '52. Prot.4.Counter preset 18
		{10, 10, 1, 180, 1, 1, 6, 1, 3, 4, 2, 0}, '53. Prot.4.Timer 19
		{3, 3, 0, 20, 1, 1, 0, 1, 4, 0, 2, 20}, '54. Prot.5.Enable 20
		{0, 0, 0, 1, 1, 1, 0, 1, 4, 1, 2, 9}, '55. Prot.5.Source 21
		{3, 3, 0, 4, 1, 1, 0, 1, 4, 2, 2, 8}, '56. Prot.5.Counter 22
		{2, 2, 0, 3, 1, 1, 0, 1, 4, 3, 2, 2}, '57. Prot.5.Counter preset 23
		{10, 10, 1, 180, 1, 1, 6, 1, 4, 4, 2, 0}, '58. Prot.5.Timer 24
		{1, 1, 0, 20, 1, 1, 0, 1, 5, 0, 8, 20}, '59. Prot.6.Enable 25
		{0, 0, 0, 1, 1, 1, 0, 1, 5, 1, 8, 9}, '60. Prot.6.Source 26
		{4, 4, 0, 4, 1, 1, 0, 1, 5, 2, 8, 8}, '61. Prot.6.Counter 27
		{2, 2, 0, 3, 1, 1, 0, 1, 5, 3, 8, 2}, '62. Prot.6.Counter preset 28
		{10, 10, 1, 180, 1, 1, 6, 1, 5, 4, 8, 0}, '63. Prot.6.Timer 29
		{1, 1, 0, 20, 1, 1, 0, 1, 6, 0, 2, 20}, '64. Prot.7.Enable 30
		{0, 0, 0, 1, 1, 1, 0, 1, 6, 1, 2, 9}, '65. Prot.7.Source 31
		{3, 3, 0, 4, 1, 1, 0, 1, 6, 2, 2, 8}, '66. Prot.7.Counter 32
		{2, 2, 0, 3, 1, 1, 0, 1, 6, 3, 2, 2}, '67. Prot.7.Counter preset 33
		{10, 10, 1, 180, 1, 1, 6, 1, 6, 4, 2, 0}, '68. Prot.7.Timer 34
		{1, 1, 0, 20, 1, 1, 0, 1, 7, 0, 2, 20}, '69. Prot.8.Enable 35
		{1, 1, 0, 1, 1, 1, 0, 1, 7, 1, 2, 9}, '70. Prot.8.Source 36
		{4, 4, 0, 4, 1, 1, 0, 1, 7, 2, 2, 8}, '71. Prot.8.Counter 37
		{3, 3, 0, 3, 1, 1, 0, 1, 7, 3, 2, 2}, '72. Prot.8.Counter preset 38
		{1, 1, 1, 180, 1, 1, 6, 1, 7, 4, 2, 0}, '73. Prot.8.Timer 39
		{17, 17, 0, 20, 1, 1, 0, 1, 8, 0, 2, 20}, '74. Prot.9.Enable 40
		{1, 1, 0, 1, 1, 1, 0, 1, 8, 1, 2, 9}, '75. Prot.9.Source 41
		{4, 4, 0, 4, 1, 1, 0, 1, 8, 2, 2, 8}, '76. Prot.9.Counter 42
		{3, 3, 0, 3, 1, 1, 0, 1, 8, 3, 2, 2}, '77. Prot.9.Counter preset 43
		{120, 120, 1, 180, 1, 1, 6, 1, 8, 4, 2, 0}, '78. Prot.9.Timer 44
		{2, 2, 0, 3, 1, 1, 0, 1, 9, 0, 8, 24}, '79. Prot.10.Enable 45
		{0, 0, 0, 20, 1, 1, 0, 1, 9, 1, 8, 20}, '80. Prot.10.Source 46
		{0, 0, 0, 1, 1, 1, 0, 1, 9, 2, 8, 9}, '81. Prot.10.Counter 47
		{0, 0, 0, 4, 1, 1, 0, 1, 9, 3, 8, 8}, '82. Prot.10.Counter preset 48
		{0, 0, 0, 3, 1, 1, 0, 1, 9, 4, 8, 2}, '83. Prot.10.Timer 49
		{1, 1, 1, 180, 1, 1, 6, 1, 9, 5, 8, 0}, '84. Prot.11.Enable 50
		{0, 0, 0, 1, 1, 1, 0, 1, 9, 6, 2, 1}, '85. Prot.11.Source 51
		{20, 20, 0, 98, 1, 10, 4, 1, 9, 7, 8, 0}, '86. Prot.11.Trip (high level) Parameter this value 52
		{0, 0, 0, 1, 1, 1, 0, 1, 9, 8, 8, 1}, '87. Prot.11.Counter 53
		{30, 30, 2, 100, 1, 10, 4, 1, 9, 9, 8, 0}, '88. Prot.11.Trip (high level) Parameter this value 54
		{1, 1, 0, 2, 1, 1, 0, 1, 9, 10, 8, 6}, '89. Prot.11.Genset delta/star connection 55
		{10, 10, 0, 1000, 1, 1, 7, 1, 9, 11, 8, 0}, '90. Prot.12.Trip (high level) Time value 56
		{0, 0, 0, 100, 1, 10, 4, 1, 9, 12, 8, 0}, '91. Prot.12.Trip (high level) Latch release time 57
		{30, 30, 0, 1000, 1, 1, 7, 1, 9, 13, 8, 0}, '92. Prot.13.Trip (high level) Time 58
		{10, 10, 0, 100, 1, 10, 4, 1, 9, 14, 8, 0}, '93. Prot.13.Trip (high level) Latch release time 59
		{48, 48, 0, 1000, 1, 1, 7, 1, 9, 15, 8, 0}, '94. Prot.14.Trip (high level) value 60
		{20, 20, 0, 100, 1, 10, 4, 1, 9, 16, 8, 0}, '95. Prot.14.Trip (high level) time 61
		{64, 64, 0, 1000, 1, 1, 7, 1, 9, 17, 8, 0}, '96. Prot.15.Trip (high level) value 62
		{30, 30, 0, 100, 1, 10, 4, 1, 9, 18, 8, 0}, '97. Prot.15.Trip (high level) time 63
		{80, 80, 0, 1000, 1, 1, 7, 1, 9, 19, 8, 0}, '98. Prot.16.Trip (high level) value 64
		{40, 40, 0, 100, 1, 10, 4, 1, 9, 20, 8, 0}, '99. Prot.16.Trip (high level) time 65
		{97, 97, 0, 1000, 1, 1, 7, 1, 9, 21, 8, 0}, '100. Prot.17.Trip (high level) Value 66
		{50, 50, 0, 100, 1, 10, 4, 1, 9, 22, 8, 0}, '101. Prot.17.Trip (high level) Time 67
		{97, 97, 0, 1000, 1, 1, 7, 1, 9, 23, 8, 0}, '102. Prot.18.Trip (high level) Value 68
		{50, 50, 0, 100, 1, 10, 4, 1, 9, 24, 8, 0}, '103. Prot.18.Trip (high level) Time 69
		{97, 97, 0, 1000, 1, 1, 7, 1, 9, 25, 8, 0}, '104. Prot.19.Trip (high level) Value 70
		{50, 50, 0, 100, 1, 10, 4, 1, 9, 26, 8, 0}, '105. Prot.19.Trip (high level) Time 71
		{97, 97, 0, 1000, 1, 1, 7, 1, 9, 27, 8, 0}, '106. Prot.20.Trip (high level) Value 72
		{50, 50, 0, 100, 1, 10, 4, 1, 9, 28, 8, 0}, '107. Prot.20.Trip (high level) Time 73
		{97, 97, 0, 1000, 1, 1, 7, 1, 9, 29, 8, 0}, '108. Prot.21.Trip (high level) Value 74
		{50, 50, 0, 100, 1, 10, 4, 1, 9, 30, 8, 0}, '109. Prot.21.Trip (high level) Time 75
		{2, 2, 0, 2, 1, 1, 0, 1, 10, 0, 8, 5}, '110. Prot.22.Enable 76
		{0, 0, 0, 20, 1, 1, 0, 1, 10, 1, 8, 20}, '111. Prot.22.Source 77
		{0, 0, 0, 1, 1, 1, 0, 1, 10, 2, 8, 9}, '112. Prot.22.Counter 78
		{0, 0, 0, 4, 1, 1, 0, 1, 10, 3, 8, 8}, '113. Prot.22.Counter preset 79
		{0, 0, 0, 3, 1, 1, 0, 1, 10, 4, 8, 2}, '114. Prot.22.Timer 80
		{1, 1, 1, 180, 1, 1, 6, 1, 10, 5, 8, 0}, '115. Prot.23.Enable 81
		{0, 0, 0, 1, 1, 1, 0, 1, 10, 6, 8, 1}, '116. Prot.23.Source 82
		{10, 10, 0, 78, 1, 1, 1, 1, 10, 7, 8, 0}, '117. Prot.23.Trip (high level) Value 83
		{0, 0, 0, 1, 1, 1, 0, 1, 10, 8, 8, 1}, '118. Prot.23.Counter 84
		{12, 12, 2, 80, 1, 1, 1, 1, 10, 9, 8, 0}, '119. Prot.23.Trip (high level) Time 85
		{250, 250, 2, 1000, 1, 1, 10, 1, 10, 10, 8, 0}, '120. Prot.24.Trip (high level) Value 86
		{0, 0, 0, 1, 1, 1, 0, 1, 10, 11, 8, 1}, '121. Prot.24.Counter 87
		{50, 50, 1, 100, 1, 1, 13, 1, 10, 12, 8, 0}, '122. Prot.24.Trip (high level) Time 88
		{22, 22, 0, 1000, 1, 10, 22, 1, 10, 13, 8, 0}, '123. Prot.25.Trip (high level) Value 89
		{1, 1, 0, 1, 1, 1, 0, 1, 10, 14, 8, 1}, '124. Prot.25.Counter 90
		{10, 10, 0, 1000, 1, 1, 7, 1, 10, 15, 8, 0}, '125. Prot.25.Trip (high level) Latch release time 91
		{0, 0, 0, 100, 1, 1, 1, 1, 10, 16, 8, 0}, '126. Prot.26.Trip (high level) Value 92
		{27, 27, 0, 1000, 1, 1, 7, 1, 10, 17, 8, 0}, '127. Prot.26.Trip (high level) Time 93
		{10, 10, 0, 100, 1, 1, 1, 1, 10, 18, 8, 0}, '128. Prot.27.Trip (high level) Value 94
		{44, 44, 0, 1000, 1, 1, 7, 1, 10, 19, 8, 0}, '129. Prot.27.Trip (high level) Time 95
		{20, 20, 0, 100, 1, 1, 1, 1, 10, 20, 8, 0}, '130. Prot.28.Trip (high level) Value 96
		{61, 61, 0, 1000, 1, 1, 7, 1, 10, 21, 8, 0}, '131. Prot.28.Trip (high level) Time 97
		{30, 30, 0, 100, 1, 1, 1, 1, 10, 22, 8, 0}, '132. Prot.29.Trip (high level) Value 98
		{78, 78, 0, 1000, 1, 1, 7, 1, 10, 23, 8, 0}, '133. Prot.29.Trip (high level) Time 99
		{40, 40, 0, 100, 1, 1, 1, 1, 10, 24, 8, 0}, '134. Prot.30.Trip (high level) Value 100
		{95, 95, 0, 1000, 1, 1, 7, 1, 10, 25, 8, 0}, '135. Prot.30.Trip (high level) Time 101
		{50, 50, 0, 100, 1, 1, 1, 1, 10, 26, 8, 0}, '136. Prot.31.Trip (high level) Value 102
		{112, 112, 0, 1000, 1, 1, 7, 1, 10, 27, 8, 0}, '137. Prot.31.Trip (high level) Time 103
		{60, 60, 0, 100, 1, 1, 1, 1, 10, 28, 8, 0}, '138. Prot.32.Trip (high level) Value 104
		{129, 129, 0, 1000, 1, 1, 7, 1, 10, 29, 8, 0}, '139. Prot.32.Trip (high level) Time 105
		{70, 70, 0, 100, 1, 1, 1, 1, 10, 30, 8, 0}, '140. Prot.33.Trip (high level) Value 106
		{146, 146, 0, 1000, 1, 1, 7, 1, 10, 31, 8, 0}, '141. Prot.33.Trip (high level) Time 107
		{80, 80, 0, 100, 1, 1, 1, 1, 10, 32, 8, 0}, '142. Prot.34.Trip (high level) Value 108
		{180, 180, 0, 1000, 1, 1, 7, 1, 10, 33, 8, 0}, '143. Prot.34.Trip (high level) Time 109
		{100, 100, 0, 100, 1, 1, 1, 1, 10, 34, 8, 0}, '144. Prot.35.Trip (high level) Value 110
		{2, 2, 0, 3, 1, 1, 0, 1, 11, 0, 8, 4}, '145. Prot.36.Enable 111
		{0, 0, 0, 20, 1, 1, 0, 1, 11, 1, 8, 20}, '146. Prot.36.Source 112
		{0, 0, 0, 1, 1, 1, 0, 1, 11, 2, 8, 9}, '147. Prot.36.Counter 113
		{0, 0, 0, 4, 1, 1, 0, 1, 11, 3, 8, 8}, '148. Prot.36.Counter preset 114
		{1, 1, 0, 3, 1, 1, 0, 1, 11, 4, 8, 2}, '149. Prot.36.Timer 115
		{1, 1, 1, 180, 1, 1, 6, 1, 11, 5, 8, 0}, '150. Prot.37.Enable 116
		{0, 0, 0, 2, 1, 1, 0, 1, 11, 6, 8, 6}, '151. Prot.37.Source 117
		{110, 110, 25, 300, 1, 1, 5, 1, 11, 7, 8, 0}, '152. Prot.37.Trip (high level) Value 118
		{0, 0, 0, 1, 1, 1, 0, 1, 11, 8, 8, 1}, '153. Prot.37.Counter 119
		{46, 46, 0, 5000, 1, 1, 7, 1, 11, 9, 8, 0}, '154. Prot.37.Trip (high level) Value 120
		{388, 388, 268, 573, 1, 1, 5, 1, 11, 10, 8, 0}, '155. Prot.37.Trip (high level) Time 121
		{53, 53, 0, 5000, 1, 1, 7, 1, 11, 11, 8, 0}, '156. Prot.38.Trip (high level) Value 122
		{383, 383, 268, 573, 1, 1, 5, 1, 11, 12, 8, 0}, '157. Prot.38.Trip (high level) Time 123
		{60, 60, 0, 5000, 1, 1, 7, 1, 11, 13, 8, 0}, '158. Prot.39.Trip (high level) Value 124
		{378, 378, 268, 573, 1, 1, 5, 1, 11, 14, 8, 0}, '159. Prot.39.Trip (high level) Time 125
		{70, 70, 0, 5000, 1, 1, 7, 1, 11, 15, 8, 0}, '160. Prot.40.Trip (high level) Value 126
		{373, 373, 268, 573, 1, 1, 5, 1, 11, 16, 8, 0}, '161. Prot.40.Trip (high level) Time 127
		{80, 80, 0, 5000, 1, 1, 7, 1, 11, 17, 8, 0}, '162. Prot.41.Trip (high level) Value 128
		{368, 368, 268, 573, 1, 1, 5, 1, 11, 18, 8, 0}, '163. Prot.41.Trip (high level) Time 129
		{93, 93, 0, 5000, 1, 1, 7, 1, 11, 19, 8, 0}, '164. Prot.42.Trip (high level) Value 130
		{363, 363, 268, 573, 1, 1, 5, 1, 11, 20, 8, 0}, '165. Prot.42.Trip (high level) Time 131
		{120, 120, 0, 5000, 1, 1, 7, 1, 11, 21, 8, 0}, '166. Prot.43.Trip (high level) Value 132
		{358, 358, 268, 573, 1, 1, 5, 1, 11, 22, 8, 0}, '167. Prot.43.Trip (high level) Time 133
		{222, 222, 0, 5000, 1, 1, 7, 1, 11, 23, 8, 0}, '168. Prot.44.Trip (high level) Value 134
		{338, 338, 268, 573, 1, 1, 5, 1, 11, 24, 8, 0}, '169. Prot.44.Trip (high level) Time 135
		{458, 458, 0, 5000, 1, 1, 7, 1, 11, 25, 8, 0}, '170. Prot.45.Trip (high level) Value 136
		{318, 318, 268, 573, 1, 1, 5, 1, 11, 26, 8, 0}, '171. Prot.45.Trip (high level) Time 137
		{458, 458, 0, 5000, 1, 1, 7, 1, 11, 27, 8, 0}, '172. Prot.46.Trip (high level) Value 138
		{318, 318, 268, 573, 1, 1, 5, 1, 11, 28, 8, 0}, '173. Prot.46.Trip (high level) Time 139
		{1, 1, 0, 2, 1, 1, 0, 1, 12, 0, 8, 27}, '174. Prot.47.Enable 140
		{16, 16, 0, 20, 1, 1, 0, 1, 12, 1, 8, 20}, '175. Prot.47.Source 141
		{0, 0, 0, 1, 1, 1, 0, 1, 12, 2, 8, 9}, '176. Prot.47.Counter 142
		{0, 0, 0, 4, 1, 1, 0, 1, 12, 3, 8, 8}, '177. Prot.47.Counter preset 143
		{0, 0, 0, 3, 1, 1, 0, 1, 12, 4, 8, 2}, '178. Prot.47.Timer 144
		{1, 1, 1, 180, 1, 1, 6, 1, 12, 5, 8, 0}, '179. Prot.48.Enable 145
		{50, 50, 20, 60, 1, 1, 5, 1, 12, 6, 2, 0}, '180. Prot.48.Source 146
		{30, 30, 18, 55, 1, 1, 5, 1, 12, 7, 2, 0}, '181. Prot.48.Timer 147
		{10, 10, 5, 300, 1, 1, 6, 1, 12, 8, 2, 0}, '182. Prot.48.Timer 148
		{10, 10, 1, 720, 1, 1, 23, 1, 12, 9, 2, 0}, '183. Prot.48.Timer 149
		{1, 1, 0, 1, 1, 1, 0, 1, 12, 10, 2, 1}, '184. Prot.48.Timer 150
		{35, 35, 0, 1000, 1, 1, 7, 1, 12, 11, 2, 0}, '185. Prot.49.Trip (high level) Time 151
		{318, 318, 268, 573, 1, 1, 5, 1, 12, 12, 2, 0}, '186. Prot.49.Trip (high level) Value 152
		{50, 50, 0, 1000, 1, 1, 7, 1, 12, 13, 2, 0}, '187. Prot.50.Trip (high level) Time 153
		{318, 318, 268, 573, 1, 1, 5, 1, 12, 14, 2, 0}, '188. Prot.50.Trip (high level) Value 154
		{70, 70, 0, 1000, 1, 1, 7, 1, 12, 15, 2, 0}, '189. Prot.51.Trip (high level) Time 155
		{318, 318, 268, 573, 1, 1, 5, 1, 12, 16, 2, 0}, '190. Prot.51.Trip (high level) Value 156
		{90, 90, 0, 1000, 1, 1, 7, 1, 12, 17, 2, 0}, '191. Prot.52.Trip (high level) Time 157
		{318, 318, 268, 573, 1, 1, 5, 1, 12, 18, 2, 0}, '192. Prot.52.Trip (high level) Value 158
		{100, 100, 0, 1000, 1, 1, 7, 1, 12, 19, 2, 0}, '193. Prot.53.Trip (high level) Time 159
		{318, 318, 268, 573, 1, 1, 5, 1, 12, 20, 2, 0}, '194. Prot.53.Trip (high level) Value 160
		{200, 200, 0, 1000, 1, 1, 7, 1, 12, 21, 2, 0}, '195. Prot.54.Trip (high level) Time 161
		{318, 318, 268, 573, 1, 1, 5, 1, 12, 22, 2, 0}, '196. Prot.54.Trip (high level) Value 162
		{500, 500, 0, 1000, 1, 1, 7, 1, 12, 23, 2, 0}, '197. Prot.55.Trip (high level) Time 163
		{318, 318, 268, 573, 1, 1, 5, 1, 12, 24, 2, 0}, '198. Prot.55.Trip (high level) Value 164
		{800, 800, 0, 1000, 1, 1, 7, 1, 12, 25, 2, 0}, '199. Prot.56.Trip (high level) Time 165
		{318, 318, 268, 573, 1, 1, 5, 1, 12, 26, 2, 0}, '200. Prot.56.Trip (high level) Value 166
		{1000, 1000, 0, 1000, 1, 1, 7, 1, 12, 27, 2, 0}, '201. Prot.57.Trip (high level) Time 167
		{318, 318, 268, 573, 1, 1, 5, 1, 12, 28, 2, 0}, '202. Prot.57.Trip (high level) Time 168
		{1000, 1000, 0, 1000, 1, 1, 7, 1, 12, 29, 2, 0}, '203. Prot.57.Trip (high level) Time 169
		{318, 318, 268, 573, 1, 1, 5, 1, 12, 30, 2, 0}, '204. Prot.57.Trip (high level) Time 170
		{1, 1, 0, 2, 1, 1, 0, 1, 13, 0, 8, 28}, '205. Prot.58.Enable 171
		{15, 15, 0, 20, 1, 1, 0, 1, 13, 1, 8, 20}, '206. Prot.58.Source 172
		{0, 0, 0, 1, 1, 1, 0, 1, 13, 2, 8, 9}, '207. Prot.58.Counter 173
		{0, 0, 0, 4, 1, 1, 0, 1, 13, 3, 8, 8}, '208. Prot.58.Counter preset 174
		{0, 0, 0, 3, 1, 1, 0, 1, 13, 4, 8, 2}, '209. Prot.58.Timer 175
		{1, 1, 1, 180, 1, 1, 6, 1, 13, 5, 8, 0}, '210. Prot.59.Trip (high level) Enable 176
		{0, 0, 0, 3, 1, 1, 0, 1, 13, 6, 8, 8}, '211. Prot.59.Trip (high level) Time 177
		{100, 100, 0, 10000, 1, 10, 0, 1, 13, 7, 8, 0}, '212. Prot.59.Trip (high level) Time 178
		{1, 1, 0, 1, 1, 1, 5, 1, 13, 8, 8, 32}, '213. Prot.59.Counter 179
		{0, 0, 0, 1, 1, 1, 0, 1, 13, 9, 8, 1}, '214. Prot.59.Trip (high level) Value 180
		{35, 35, 0, 1000, 1, 1, 7, 1, 13, 10, 8, 0}, '215. Prot.60.Trip (high level) latch release Value 181
		{10, 10, 0, 10000, 1, 10, 0, 1, 13, 11, 8, 0}, '216. Prot.60.Trip (high level) latch release Time 182
		{50, 50, 0, 1000, 1, 1, 7, 1, 13, 12, 8, 0}, '217. Prot.61.Trip (high level) latch release Value 183
		{20, 20, 0, 10000, 1, 10, 0, 1, 13, 13, 8, 0}, '218. Prot.61.Trip (high level) latch release Time 184
		{70, 70, 0, 1000, 1, 1, 7, 1, 13, 14, 8, 0}, '219. Prot.62.Trip (high level) latch release Value 185
		{40, 40, 0, 10000, 1, 10, 0, 1, 13, 15, 8, 0}, '220. Prot.62.Trip (high level) latch release Time 186
		{90, 90, 0, 1000, 1, 1, 7, 1, 13, 16, 8, 0}, '221. Prot.63.Trip (high level) latch release Value 187
		{50, 50, 0, 10000, 1, 10, 0, 1, 13, 17, 8, 0}, '222. Prot.63.Trip (high level) latch release Time 188
		{100, 100, 0, 1000, 1, 1, 7, 1, 13, 18, 8, 0}, '223. Prot.64.Trip (high level) latch release Value 189
		{60, 60, 0, 10000, 1, 10, 0, 1, 13, 19, 8, 0}, '224. Prot.64.Trip (high level) latch release Time 190
		{200, 200, 0, 1000, 1, 1, 7, 1, 13, 20, 8, 0}, '225. Prot.65.Trip (high level) latch release Value 191
		{70, 70, 0, 10000, 1, 10, 0, 1, 13, 21, 8, 0}, '226. Prot.65.Trip (high level) latch release Time 192
		{300, 300, 0, 1000, 1, 1, 7, 1, 13, 22, 8, 0}, '227. Prot.66.Trip (high level) latch release Value 193
		{80, 80, 0, 10000, 1, 10, 0, 1, 13, 23, 8, 0}, '228. Prot.66.Trip (high level) latch release Time 194
		{400, 400, 0, 1000, 1, 1, 7, 1, 13, 24, 8, 0}, '229. Prot.67.Trip (high level) latch release Value 195
		{90, 90, 0, 10000, 1, 10, 0, 1, 13, 25, 8, 0}, '230. Prot.67.Trip (high level) latch release Time 196
		{500, 500, 0, 1000, 1, 1, 7, 1, 13, 26, 8, 0}, '231. Prot.68.Trip (high level) latch release Value 197
		{100, 100, 0, 10000, 1, 10, 0, 1, 13, 27, 8, 0}, '232. Prot.68.Trip (high level) latch release Time 198
		{600, 600, 0, 1000, 1, 1, 7, 1, 13, 28, 8, 0}, '233. Prot.69.Trip (high level) latch release Value 199
		{120, 120, 0, 10000, 1, 10, 0, 1, 13, 29, 8, 0}, '234. Prot.69.Trip (high level) latch release Time 200
		{1, 1, 0, 3, 1, 1, 0, 1, 14, 0, 2, 31}, '235. Prot.70.Enable 201
		{15, 15, 0, 20, 1, 1, 0, 1, 14, 1, 8, 20}, '236. Prot.70.Source 202
		{0, 0, 0, 1, 1, 1, 0, 1, 14, 2, 8, 9}, '237. Prot.70.Counter 203
		{0, 0, 0, 4, 1, 1, 0, 1, 14, 3, 8, 8}, '238. Prot.70.Counter preset 204
		{0, 0, 0, 3, 1, 1, 0, 1, 14, 4, 8, 2}, '239. Prot.70.Timer 205
		{1, 1, 1, 180, 1, 1, 6, 1, 14, 5, 8, 0}, '240. Prot.71.Stop Enable 206
		{0, 0, 0, 1, 1, 1, 0, 1, 14, 6, 2, 1}, '241. Prot.71.Latch release Source 207
		{12, 12, 0, 98, 1, 10, 4, 1, 14, 7, 2, 0}, '242. Prot.71.Latch release Value 208
		{0, 0, 0, 1, 1, 1, 0, 1, 14, 8, 2, 1}, '243. Prot.71.Latch release Porter 209
		{12, 12, 0, 100, 1, 10, 4, 1, 14, 9, 2, 0}, '244. Prot.71.Latch release Time 210
		{0, 0, 0, 2, 1, 1, 0, 1, 14, 10, 2, 6}, '245. Prot.72.Stop Genset delta/star connection 211
		{400, 400, 400, 2000, 1, 100, 21, 1, 14, 11, 2, 0}, '246. Prot.72.Stop Value 212
		{0, 0, 0, 100, 1, 10, 4, 1, 14, 12, 2, 0}, '247. Prot.72.Stop time 213
		{600, 600, 400, 2000, 1, 100, 21, 1, 14, 13, 2, 0}, '248. Prot.73.Stop Value 214
		{10, 10, 0, 100, 1, 10, 4, 1, 14, 14, 2, 0}, '249. Prot.73.Stop time 215
		{700, 700, 400, 2000, 1, 100, 21, 1, 14, 15, 2, 0}, '250. Prot.74.Stop Value 216
		{20, 20, 0, 100, 1, 10, 4, 1, 14, 16, 2, 0}, '251. Prot.74.Stop time 217
		{900, 900, 400, 2000, 1, 100, 21, 1, 14, 17, 2, 0}, '252. Prot.75.Stop Value 218
		{30, 30, 0, 100, 1, 10, 4, 1, 14, 18, 2, 0}, '253. Prot.75.Stop time 219
		{1000, 1000, 400, 2000, 1, 100, 21, 1, 14, 19, 2, 0}, '254. Prot.76.Stop Value 220
		{40, 40, 0, 100, 1, 10, 4, 1, 14, 20, 2, 0}, '255. Prot.76.Stop time 221
		{1200, 1200, 400, 2000, 1, 100, 21, 1, 14, 21, 2, 0}, '256. Prot.77.Stop Value 222
		{50, 50, 0, 100, 1, 10, 4, 1, 14, 22, 2, 0}, '257. Prot.77.Stop time 223
		{1400, 1400, 400, 2000, 1, 100, 21, 1, 14, 23, 2, 0}, '258. Prot.78.Stop Value 224
		{60, 60, 0, 100, 1, 10, 4, 1, 14, 24, 2, 0}, '259. Prot.78.Stop time 225
		{1500, 1500, 400, 2000, 1, 100, 21, 1, 14, 25, 2, 0}, '260. Prot.79.Stop Value 226
		{70, 70, 0, 100, 1, 10, 4, 1, 14, 26, 2, 0}, '261. Prot.79.Stop time 227
		{1700, 1700, 400, 2000, 1, 100, 21, 1, 14, 27, 2, 0}, '262. Prot.80.Stop Value 228
		{80, 80, 0, 100, 1, 10, 4, 1, 14, 28, 2, 0}, '263. Prot.80.Stop time 229
		{2000, 2000, 400, 2000, 1, 100, 21, 1, 14, 29, 2, 0}, '264. Prot.81.Stop Value 230
		{90, 90, 0, 100, 1, 10, 4, 1, 14, 30, 2, 0}, '265. Prot.81.Stop time 231
		{1, 1, 0, 2, 1, 1, 0, 1, 15, 0, 2, 36}, '266. Prot.82.Enable 232
		{15, 15, 0, 20, 1, 1, 0, 1, 15, 1, 8, 20}, '267. Prot.82.Source 233
		{0, 0, 0, 1, 1, 1, 0, 1, 15, 2, 8, 9}, '268. Prot.82.Counter 234
		{0, 0, 0, 4, 1, 1, 0, 1, 15, 3, 8, 8}, '269. Prot.82.Counter preset 235
		{0, 0, 0, 3, 1, 1, 0, 1, 15, 4, 8, 2}, '270. Prot.82.Timer 236
		{1, 1, 1, 180, 1, 1, 6, 1, 15, 5, 8, 0}, '271. Prot.83.Enable 237
		{1, 1, 0, 1, 1, 1, 0, 1, 15, 6, 8, 1}, '272. Prot.83.Source 238
		{10, 10, 0, 78, 1, 1, 1, 1, 15, 7, 8, 0}, '273. Prot.83.Trip (high level) value 239
		{0, 0, 0, 1, 1, 1, 0, 1, 15, 8, 8, 1}, '274. Prot.83.Counter 240
		{20, 20, 2, 80, 1, 1, 1, 1, 15, 9, 8, 0}, '275. Prot.83.Trip (high level) Time 241
		{0, 0, 0, 1, 1, 1, 0, 1, 15, 10, 8, 1}, '276. Prot.84.Enable 242
		{10, 10, 1, 100, 1, 1, 13, 1, 15, 11, 8, 0}, '277. Prot.84.Source 243
		{50, 50, 0, 1000, 1, 10, 22, 1, 15, 12, 8, 0}, '278. Prot.84.Trip (high level) value 244
		{1, 1, 0, 1, 1, 1, 0, 1, 15, 13, 8, 1}, '279. Prot.84.Counter 245
		{0, 0, 0, 500, 1, 100, 2, 1, 15, 14, 8, 0}, '280.  Prot.85.Disable level 246
		{500, 500, 0, 500, 1, 100, 2, 1, 15, 15, 8, 0}, '281. Prot.85.Enable Level 247
		{0, 0, 0, 1, 1, 1, 0, 1, 15, 16, 8, 1}, '282. Prot.85.Counter 248
        {600, 600, 0, 3000, 1, 1, 24, 1, 15, 17, 8, 0}, '283. Prot.86.Trip (high level) Level 249
		{1000, 1000, 0, 3000, 1, 1, 24, 1, 15, 18, 8, 0}, '284. Prot.87.Trip (high level) Level 250
		{200, 200, 0, 3000, 1, 1, 24, 1, 15, 19, 8, 0}, '285. Prot.88.Trip (high level) Level 251
		{600, 600, 0, 3000, 1, 1, 24, 1, 15, 20, 8, 0}, '286. Prot.89.Trip (high level) Level 252
		{150, 150, 0, 3000, 1, 1, 24, 1, 15, 21, 8, 0}, '287. Prot.90.Trip (high level) Level 253
		{52, 52, 0, 66, 1, 1, 0, 2, 0, 0, 8, 21}, '288. Timer.1.Timer 0
		{1, 1, 0, 1, 1, 1, 0, 2, 0, 1, 8, 10}, '289. Timer.1.Enable 1
		{29, 29, 0, 66, 1, 1, 0, 2, 1, 0, 8, 21}, '290. Timer.2.Timer 2
		{1, 1, 0, 1, 1, 1, 0, 2, 1, 1, 8, 10}, '291. Timer.2.Enable 3
		{61, 61, 0, 66, 1, 1, 0, 2, 2, 0, 8, 21}, '292. Timer.3.Timer 4
		{1, 1, 0, 1, 1, 1, 0, 2, 2, 1, 8, 10}, '293. Timer.3.Enable 5
		{9, 9, 0, 66, 1, 1, 0, 2, 3, 0, 8, 21}, '294. Timer.4.Timer 6
		{1, 1, 0, 1, 1, 1, 0, 2, 3, 1, 8, 10}, '295. Timer.4.Enable 7
		{30, 30, 0, 66, 1, 1, 0, 2, 4, 0, 8, 21}, '296. Timer.5.Timer 8
		{1, 1, 0, 1, 1, 1, 0, 2, 4, 1, 8, 10}, '297. Timer.5.Enable 9
		{6, 6, 0, 66, 1, 1, 0, 2, 5, 0, 8, 21}, '298. Timer.6.Timer 10
		{1, 1, 0, 1, 1, 1, 0, 2, 5, 1, 8, 10}, '299. Timer.6.Enable 11
		{7, 7, 0, 66, 1, 1, 0, 2, 6, 0, 8, 21}, '300. Timer.7.Timer 12
		{1, 1, 0, 1, 1, 1, 0, 2, 6, 1, 8, 10}, '301. Timer.7.Enable 13
		{4, 4, 1, 10, 1, 1, 6, 3, 0, 0, 2, 0}, '302. InpSettings.1.Hysteresis time 0
		{10, 10, 2, 60, 1, 1, 6, 3, 0, 1, 8, 0}, '303. InpSettings.1.Hysteresis 1
		{3, 3, 1, 10, 1, 1, 6, 3, 0, 2, 8, 0}, '304. InpSettings.1.Filter length 2
		{5, 5, 1, 10, 1, 1, 6, 3, 0, 3, 8, 0}, '305. InpSettings.1.Time setting purpose 3
		{10, 10, 10, 60, 1, 1, 6, 3, 1, 0, 8, 0}, '306. InpSettings.2.Hysteresis time 4
		{5, 5, 1, 30, 1, 1, 6, 3, 1, 1, 2, 0}, '307. InpSettings.2.Hysteresis time 5
		{5, 5, 1, 30, 1, 1, 6, 3, 1, 2, 8, 0}, '308. InpSettings.2.Hysteresis time 6
		{30, 30, 10, 60, 1, 1, 6, 3, 1, 3, 2, 0}, '309. InpSettings.2.Filter Length 7
		{60, 60, 59, 600, 1, 1, 6, 3, 1, 4, 2, 0}, '310. InpSettings.2.Time setting purpose 8
		{60, 60, 59, 300, 1, 1, 6, 3, 1, 5, 8, 0}, '311. InpSettings.3.Hysteresis Time 9
		{30, 30, 10, 120, 1, 1, 6, 3, 1, 6, 8, 0}, '312. InpSettings.3.Hysteresis Time 10
		{10, 10, 0, 120, 1, 1, 6, 3, 1, 7, 8, 0}, '313. InpSettings.3.Filter Length (s) 11
		{5, 5, 1, 60, 1, 1, 6, 3, 1, 8, 8, 0}, '314. InpSettings.3.Time setting purpose 12
		{60, 60, 0, 120, 1, 1, 6, 3, 1, 9, 2, 0}, '315. InpSettings.4.Hysteresis time 13
		{30, 30, 0, 60, 1, 1, 6, 3, 1, 10, 2, 0}, '316. InpSettings.4.Hysteresis Time 14
		{59, 59, 5, 1800, 1, 1, 6, 3, 1, 11, 8, 0}, '317. InpSettings.4.Filter Length 15
		{60, 60, 1, 300, 1, 1, 6, 3, 1, 12, 8, 0}, '318. InpSettings.4.Time setting purpose  16
		{1, 1, 1, 720, 1, 1, 23, 3, 1, 13, 8, 0}, '319. InpSettings.4.Time setting purpose  17
		{1, 1, 0, 1, 1, 1, 0, 4, 0, 0, 8, 11}, '320. GenSet 21.4.1.1 Generator Rated Power 0
		{1, 1, 0, 3, 1, 1, 0, 4, 0, 1, 8, 22}, '321. GenSet 21.4.1.2 Connection Type 1
		{0, 0, 0, 1, 1, 1, 0, 4, 0, 2, 8, 19}, '322. GenSet 21.4.1.2 Genset Application Type 2
		{185, 185, 180, 270, 1, 1, 20, 4, 0, 3, 2, 0}, '323. GenSet 21.4.1.3 Rated Frequency 3
		{47, 47, 44, 56, 1, 1, 8, 4, 0, 4, 2, 0}, '324. GenSet 21.4.1.4 Rated Power 4
		{0, 0, 0, 1, 1, 1, 0, 4, 0, 5, 8, 1}, '325. GenSet 21.4.1.5 Stop Time [sec] 5
		{0, 0, 0, 3, 1, 1, 0, 4, 0, 6, 8, 8}, '326. GenSet 21.4.1.6 Start Mode 6
		{0, 0, 0, 1, 1, 1, 0, 4, 0, 7, 8, 1}, '327. GenSet 21.4.1.7 Treat as Mains CB 7
		{0, 0, 0, 1, 1, 1, 0, 4, 0, 8, 8, 1}, '328. GenSet 21.4.1.8 Treat as Mains CB 8
		{1, 1, 0, 1, 1, 1, 0, 4, 1, 0, 8, 1}, '329. GenSet 21.4.2.1 Treat as Mains CB 9
		{184, 184, 180, 225, 1, 1, 20, 4, 1, 1, 2, 0}, '330. GenSet 21.4.2.2 Planning:Rated Frequency 10
		{1, 1, 0, 1, 1, 1, 0, 4, 1, 2, 8, 1}, '331. GenSet 21.4.2.2 Planning:Treat as Mains CB 11
		{189, 189, 185, 230, 1, 1, 20, 4, 1, 3, 2, 0}, '332. GenSet 21.4.2.4 Planning:Rated Frequency 12
		{1, 1, 0, 1, 1, 1, 0, 4, 1, 4, 8, 1}, '333. GenSet 21.4.2.5 Planning:Treat as Mains CB 13
		{264, 264, 235, 270, 1, 1, 20, 4, 1, 5, 2, 0}, '334. GenSet 21.4.2.6 Planning:Rated Frequency 14
		{1, 1, 0, 1, 1, 1, 0, 4, 1, 6, 8, 1}, '335. GenSet 21.4.2.7 Planning:Treat as Mains CB 15
		{260, 260, 230, 265, 1, 1, 20, 4, 1, 7, 2, 0}, '336. GenSet 21.4.2.8 Planning:Rated Frequency 16
		{1, 1, 0, 1, 1, 1, 0, 4, 2, 0, 8, 1}, '337. GenSet 21.4.3.1 Planning:Treat as Mains CB 17
		{470, 470, 440, 490, 1, 10, 8, 4, 2, 1, 2, 0}, '338. GenSet 21.4.3.2 Start Voltage R 18
		{1, 1, 0, 1, 1, 1, 0, 4, 2, 2, 8, 1}, '339. GenSet 21.4.3.3 Start Voltage S 19
		{480, 480, 450, 500, 1, 10, 8, 4, 2, 3, 2, 0}, '340. GenSet 21.4.3.4 Start Voltage S 20
		{1, 1, 0, 1, 1, 1, 0, 4, 2, 4, 8, 1}, '341. GenSet 21.4.3.5 Start Voltage R 21
		{530, 530, 520, 560, 1, 10, 8, 4, 2, 5, 2, 0}, '342. GenSet 21.4.3.6 Start Voltage T 22
		{1, 1, 0, 1, 1, 1, 0, 4, 2, 6, 8, 1}, '343. GenSet 21.4.3.7 Treat as Mains CB 23
		{520, 520, 510, 550, 1, 10, 8, 4, 2, 7, 2, 0}, '344. GenSet 21.4.3.8 Start Voltage S 24
		{100, 100, 0, 8000, 1, 1, 18, 4, 3, 0, 8, 0}, '345. GenSet 21.4.4.1 Accept Load Dly 25
		{3, 3, 0, 3, 1, 1, 0, 4, 3, 1, 8, 8}, '346. GenSet 21.4.4.2 Rated Power 26
		{44, 44, 5, 10000, 1, 1, 3, 4, 3, 2, 8, 0}, '347. GenSet 21.4.4.3 Genset cool down time [%FW]  27
		{3, 3, 1, 600, 1, 1, 6, 4, 3, 3, 8, 0}, '348. GenSet 21.4.4.4 Min time after stop [sek]  28
		{1000, 1000, 900, 1100, 100, 1000, 0, 4, 3, 4, 8, 0}, '349. GenSet 21.4.4.5 Rated Power kW  29
		{1, 1, 0, 1, 1, 1, 0, 4, 3, 5, 8, 29}, '350. GenSet 21.4.4.6 Min time after stop [sek]  30
		{0, 0, 0, 1, 1, 1, 0, 4, 4, 0, 8, 1}, '351. GenSet 21.4.5.1 use Gencutoff show 31
		{0, 0, 0, 8000, 1, 1, 18, 4, 4, 1, 8, 0}, '352. GenSet 21.4.5.2 Gen_Cutoff [kW]  32
		{15, 15, 2, 100, 1, 10, 3, 4, 4, 2, 8, 0}, '353. GenSet 21.4.5.3 Hysteresis % [PnCfg1]  33
		{0, 0, 0, 4, 1, 1, 0, 4, 4, 3, 8, 8}, '354. GenSet 21.4.5.3 Hysteresis % [PnCfg1] 34
		{0, 0, 0, 99, 1, 10, 3, 4, 4, 4, 8, 0}, '355. GenSet 21.4.5.4 Macro Act. Delay[sec] 35
		{0, 0, 0, 4, 1, 1, 0, 4, 4, 5, 8, 8}, '356. GenSet 21.4.5.5 Min time after stop [sek]  36
		{5, 5, 1, 180, 1, 1, 6, 4, 4, 6, 8, 0}, '357. GenSet 21.4.5.6 37
		{8, 8, 0, 800, 1, 1, 11, 4, 5, 0, 8, 0}, '21.4.6.1 Gen_Cutoff [kW] 38
		{1, 1, 1, 800, 1, 1, 15, 4, 5, 1, 8, 0}, '21.4.6.1 Gen_Cutoff [kW] 39
		{3, 3, 0, 3, 1, 1, 0, 4, 5, 1, 8, 8}, '21.4.6.1 Gen_Cutoff [kW] 40
		{111, 111, 100, 150, 1, 1, 1, 4, 5, 2, 8, 0}, '21.4.6.2 Hysteresis% Base type        [PnCfg1] 41
		{3, 3, 1, 60, 1, 1, 6, 4, 5, 3, 8, 0}, '21.4.6.3 Macro Act. Delay[sec] 42
		{3, 3, 0, 3, 1, 1, 0, 4, 5, 4, 8, 8}, '21.4.6.4 Min time after stop [sek] 43
		{25, 25, 5, 100, 1, 1, 1, 4, 5, 5, 8, 0}, '21.4.6.4 Min time after stop [sek] 44
		{10, 10, 1, 600, 1, 1, 6, 4, 5, 6, 8, 0}, '21.4.6.4 Min time after stop [sek] 45
		{60, 60, 50, 100, 1, 1, 1, 4, 5, 7, 8, 0}, '21.4.6.4 Min time after stop [sek] 46
		{1, 1, 0, 1, 1, 1, 0, 5, 0, 0, 2, 1}, '358. Mains1.1.CB Supervision 0
		{1, 1, 0, 1, 1, 1, 0, 5, 0, 1, 2, 19}, '359. Mains1.1.Phase rotation [c] 1
		{0, 0, 0, 1, 1, 1, 0, 5, 0, 2, 8, 1}, '360. Mains1.1.Treat as Mains CB 2
		{0, 0, 0, 1, 1, 1, 0, 5, 0, 3, 8, 3}, '361. Mains1.1.Treat as Mains CB 3
		{0, 0, 0, 1, 1, 1, 0, 5, 0, 4, 8, 1}, '362. Mains1.1.Treat as Mains CB 4
		{1, 1, 0, 1, 1, 1, 0, 5, 1, 0, 8, 11}, '363. Mains1.2.Treat as Mains CB 5
		{100, 100, 99, 228, 1, 1, 20, 5, 1, 1, 1, 0}, '364. Mains1.2.Mains V fail lower [%FR]  6
		{130, 130, 124, 230, 1, 1, 20, 5, 1, 2, 1, 0}, '365. Mains1.2.Mains V fail lower [%FR]  7
		{1, 1, 0, 1, 1, 1, 0, 5, 2, 0, 8, 11}, '366. Mains1.3.Treat as Mains CB 8
		{280, 280, 250, 285, 1, 1, 20, 5, 2, 1, 1, 0}, '367. Mains1.3.Mains V fail lower [%FR]  9
		{278, 278, 248, 283, 1, 1, 20, 5, 2, 2, 1, 0}, '368. Mains1.3.Mains V fail lower [%FR]  10
		{1, 1, 0, 1, 1, 1, 0, 5, 3, 0, 8, 11}, '369. Mains1.3.Treat as Mains CB 11
		{450, 450, 400, 480, 1, 10, 8, 5, 3, 1, 2, 0}, '370. Mains1.4.Mains V fail lower [%FR]  12
		{460, 460, 410, 490, 1, 10, 8, 5, 3, 2, 2, 0}, '371. Mains1.4.Mains V fail lower [%FR]  13
		{1, 1, 0, 1, 1, 1, 0, 5, 4, 0, 8, 11}, '372. Mains1.5.Treat as Mains CB 14
		{540, 540, 520, 600, 1, 10, 8, 5, 4, 1, 2, 0}, '373. Mains1.5.Mains V fail lower [%FR]  15
		{530, 530, 510, 590, 1, 10, 8, 5, 4, 2, 2, 0}, '374. Mains1.5.Mains V fail lower [%FR]  16
		{3, 3, 1, 10, 1, 1, 0, 6, 0, 0, 8, 0}, '375. Options 21.7.1.1 Enable log of start/stop 0
		{0, 0, 0, 1, 1, 1, 0, 6, 0, 1, 8, 1}, '376. Options 21.7.1.2 CANbus Filter 1
		{40, 40, 5, 100, 1, 10, 4, 6, 0, 2, 8, 0}, '377. Options 21.7.1.3[70] filter time 2
		{0, 0, 0, 1, 1, 1, 0, 6, 0, 3, 8, 1}, '378. Options 21.7.2.1 Engine type 3
		{0, 0, 0, 1, 1, 1, 0, 6, 0, 4, 8, 1}, '379. Options 21.7.3.1 Engine ID-Bosch-Archive add. 4
		{0, 0, 0, 1, 1, 1, 0, 6, 0, 5, 8, 1}, '380. Options 21.7.3.2 scaling extern analog sensor 5
		{1, 1, 0, 30, 1, 10, 6, 6, 0, 6, 8, 0}, '381. Options 21.7.3.2 scaling extern analog sensor 6
		{20, 20, 10, 25, 1, 1, 8, 6, 0, 7, 8, 0}, '382. Options 21.7.3.3 number of extern analog sensors   7
		{600, 600, 150, 800, 1, 1, 9, 6, 0, 8, 8, 0}, '383. Options 21.7.4.1 Engine Spn-Delay 8
		{0, 0, 0, 1, 1, 1, 0, 6, 0, 9, 8, 1}, '384. Options 21.7.4.2 J1939 Spn+Fmic other spconfig.1 9
		{80, 80, 50, 300, 1, 10, 2, 6, 0, 10, 8, 0}, '385. Options 21.7.4.3 Spn-Hold time 10
		{1, 1, 0, 1, 1, 1, 0, 6, 1, 0, 8, 15}, '386. Options 21.7.5.1 Mains Freq-Out-of-Range 11
		{110, 110, 1, 300, 1, 1, 0, 6, 1, 1, 8, 0}, '387. Options 21.7.5.2 VW SS (+) Sincro Source 12
		{1, 1, 0, 1, 1, 1, 0, 6, 1, 2, 8, 1}, '388. Options 21.7.5.3 FordFhmi-Sett./Fault display  13
		{1380, 1380, 1300, 1500, 1, 1, 9, 6, 1, 3, 8, 0}, '389. Options 21.7.5.4 Fault log scrollbar ms 14
		{10, 10, 1, 60, 1, 1, 6, 6, 1, 4, 8, 0}, '390. Options 21.7.5.5 scroll time sec  15
		{1650, 1650, 1500, 1680, 1, 1, 9, 6, 1, 5, 8, 0}, '391. Options 21.7.5.6 scrolltxt key scroll 16
		{10, 10, 1, 20, 1, 1, 6, 6, 1, 6, 8, 0}, '392. Options 21.7.5.7 Txt scroll key pressed ms 17
		{120, 120, 100, 200, 1, 1, 1, 6, 1, 7, 8, 0}, '393. Options 21.7.5.8 Touch--->negative hold 18
		{4, 4, 0, 4, 1, 1, 0, 6, 2, 0, 8, 8}, '394. ControllerSettingsHA 21.8.1.1 Ctrl Type [CF50] 0
		{100, 100, 80, 120, 1, 10, 2, 6, 2, 1, 8, 0}, '395. ControllerSettingsHA 21.8.1.2 Brightness% [CF50]  1
		{60, 60, 5, 1800, 1, 1, 6, 6, 2, 2, 8, 0}, '396. ControllerSettingsHA 21.8.1.3 Low Bright Tim[CF50] 2
		{1, 1, 0, 4, 1, 1, 0, 6, 2, 3, 8, 8}, '397. Options 2.1.8.1.4 Low bright hours [CF50] 3
		{140, 140, 120, 150, 1, 10, 2, 6, 2, 4, 8, 0}, '398. ControllerSettingsHA 21.8.1.5 Low bright% [CF50] 4
		{30, 30, 5, 1800, 1, 1, 6, 6, 2, 5, 8, 0}, '399. ControllerSettingsHA 21.8.1.6 Low Bright Tim[CF50] 5
		{0, 0, 0, 1, 1, 1, 0, 6, 2, 6, 8, 1}, '400. ControllerSettingsHA 21.8.1.7 Screensaver [CF50] 6
		{4, 4, 0, 4, 1, 1, 0, 6, 3, 0, 8, 8}, '401. ControllerSettingsHA 21.8.2.1 Ctrl Type [OP05] 7
		{40, 40, 0, 350, 1, 10, 2, 6, 3, 1, 8, 0}, '402. ControllerSettingsHA 21.8.2.2 Brightness% [OP05] 8
		{60, 60, 5, 60, 1, 1, 6, 6, 3, 2, 8, 0}, '403. ControllerSettingsHA 21.8.2.3 Low Bright Tim[OP05] 9
		{0, 0, 0, 1, 1, 1, 0, 6, 3, 3, 8, 1}, '404. ControllerSettingsHA 21.8.2.4 Low Bright bout[OP05]  10
		{3, 3, 1, 900, 1, 1, 6, 6, 4, 0, 2, 0}, '405. Expert 21.9.1.1 HTTPS Certificates 0
		{0, 0, 0, 1, 1, 1, 0, 6, 4, 1, 2, 1}, '406. Expert 21.9.1.2 Enable web API 1
		{25, 25, 10, 300, 1, 1, 5, 6, 4, 2, 2, 0}, '407. Expert 21.9.1.3 Web API timeout [s] 2
		{0, 0, 0, 1, 1, 1, 0, 6, 4, 3, 2, 1}, '408. Expert 21.9.1.4 DMS Config  point export 3
		{0, 0, 0, 1, 1, 1, 0, 7, 0, 0, 2, 12}, '409. Date/Time 21.10.1.1 dayofweek 0
		{500, 500, 10, 65000, 10, 1, 12, 7, 0, 1, 2, 0}, '410. Date/Time 21.10.1.2[25] Day 1
		{1, 1, 1, 31, 1, 1, 0, 7, 1, 0, 2, 0}, '411. Date/Time 21.10.2.1 Month 2
		{1, 1, 1, 12, 1, 1, 0, 7, 1, 1, 2, 0}, '412. Date/Time 21.10.2.2 Year 3
		{2030, 2030, 2015, 2075, 1, 1, 0, 7, 1, 2, 2, 0} '413. Date/Time 21.10.2.3 Year 4
	 }
#End Region

    ''' <summary>
    ''' A choice maps to its text only by position. Index 0 is "Not Used" and the last index is 20,
    ''' which is the upper limit of the rows in ParameterArray_GC2111_R5 whose last column is 20.
    ''' Inserting a name anywhere but the end shifts every later name by one, so an existing value
    ''' would then show a different function. Adding a name at the end leaves it above those upper
    ''' limits until they are raised as well. Friend keeps the list visible to this assembly only.
    ''' </summary>
    Friend DigitalInputSources_GC2111_R5() As String = {"Not Used", "User Configured", "Low Fuel LVL Switch",
		"Low Lube Oil Press Switch", "High Engine Temp Switch", "Low Water LVL Switch", "Emergency Stop",
		"Remote Start / Stop", "Simulate Start", "Simulate Stop", "Simulate Auto",
		"Close Gen/Open Mains Switch", "Close Mains/Open Gen Switch", "Simulate Mains",
		"V-Belt Broken Switch", "Mains Contactor Latched", "Genset Contactor Latched",
		"Battery Charger Fail", "Smoke Fire", "Mode Select Switch", "Ambient Temp. Switch"}

    ''' <summary>
    ''' There are 67 texts, so the indexes run from 0 ("Disable") to 66 ("Malfunction Indicator
    ''' Lamp"). The Timer rows of ParameterArray_GC2111_R5, whose last column is 21, allow exactly 0
    ''' to 66. The "Reserved" entry at index 63 holds a place, so "Preheat Output", "ECU Start" and
    ''' "Malfunction Indicator Lamp" stay at 64, 65 and 66. Removing it or inserting before it moves
    ''' those three. Several texts, such as "Dig In G " and "Gen Over Current ", end with a space
    ''' that is part of the string.
    ''' </summary>
    Friend DigitalOutputSources_GC2111_R5() As String = {"Disable", "Sounder Alarm",
		"Battery Over Volt", "Battery Under Volt", "Charge Alt Shutdown",
		"Charge Alt Warning", "Close Gen Contactor", "Close Mains Contactor",
		"Mains Failure", "Common Alarm", "Common Electric Trip",
		"Common Shutdown", "Common Warning", "Cooling Down",
		"Dig In A", "Dig In B", "Dig In C", "Dig In D", "Dig In E", "Dig In F",
		"Dig In G ", "Dig In H ", "Dig In I ",
		"Dig In J (LOP Resistive) ", "Dig In K (Anlg In Fuel LVL)",
		"Dig In L (Anlg In Eng Temp)", "Dig In M (Auxiliary Sensor 1)",
		"Dig In N (Auxiliary Sensor 2)", "Dig In O (Auxiliary Sensor 3)",
		"Dig In P (Auxiliary Sensor 4)", "Emergency Stop", "Stop Solenoid",
		"Fail To Start", "Fail To Stop", "Fuel Relay", "Gen Available",
		"R Phase OV Shutdown", "R Phase UV Shutdown", "Y Phase OV Shutdown",
		"Y Phase UV Shutdown", "B Phase OV Shutdown", "B Phase UV Shutdown",
		"Gen Over Current ", "High Engine Temp", "Low Fuel LVL",
		"LFL Sensor Notification", "Low LOP", "Mains High Volt", "Mains Low Volt",
		"Pressure Open Circuit", "Open Gen Contactor", "Open Mains Contactor",
		"Over Freq Shutdown", "Over Speed Shutdown", "Gross Over Speed Shutdown", "Start Relay",
		"Temp Sensor Open Circuit", "Under Freq Shutdown", "Under Speed Shutdown",
		"Maintenance Due", "Stop Mode", "Auto Mode", "Manual Mode", "Reserved",
		"Preheat Output", "ECU Start", "Malfunction Indicator Lamp"}

    ''' <summary>
    ''' An event maps to its text only by position, starting at index 0 with "No Alarm". Reordering
    ''' or inserting entries changes which text every later index shows. The engine fault texts join
    ''' a description, a fault code, an SPN and an FMI (the J1939 suspect parameter number and
    ''' failure mode identifier) with double underscores. Splitting "HO2S heater cntrl unit Lo
    ''' B1S1__P0031__SPN=3223__FMI=4" on "__" gives four parts. "Throt ACT zero pos not
    ''' match__P1517" has no SPN or FMI part and gives only two, so anything that splits these texts
    ''' must accept fewer parts. The auxiliary texts such as "Aux_A" use a single underscore, so
    ''' splitting on "__" leaves them whole.
    ''' </summary>
    Friend EventLogArray_GC2111_R5() As String = {"No Alarm", "Low Oil Pressure", "Low Fuel level",
		"High Eng Temp", "Low Water Level Switch", "Over Speed", "Gross Over Speed",
		"Under Speed",
		"R Phase Over Voltage", "R Phase Under Voltage", "Y Phase Over Voltage",
		"Y Phase Under Voltage",
		"B Phase Over Voltage", "B Phase Under Voltage",
		"Over Frequency", "Under Frequency", "Emergency Stop", "Charge Fail",
		"Battery Over Voltage", "Battery Under Voltage", "Over Current", "Maintenance Due",
		"Over Load",
		"Aux_A", "Aux_B", "Aux_C", "Aux_D", "Aux_E", "Aux_F", "Aux_G", "Aux_H", "Aux_I",
		"Aux_J", "Aux_K", "Aux_L", "Aux_M", "Aux_N", "Aux_O", "Aux_P",
        "Fail To Stop", "Fuel Theft", "Unbalanced Load", "No Speed Signal",
        "Fail To Start", "LOP Sensor - Ckt Open/Gnd", "LOP Sensor - Ckt Open",
        "Eng Temp - Ckt Opn", "DG Phase Reversed",
        "Mains Phase Reversed", "V Belt Broken", "LOP Sensor - Over Value",
        "Shelter Temp - Ckt Open", "Aux S2- Ckt Open", "Aux_S2",
        "High Oil Pressure Detected", "Battery Charger Fail", "Smoke Fire",
        "Engine Start", "Engine Stop", "Config Modified By Master",
        "Config Modified By User", "High Shelter Temp",
        "High Canopy Fan Current", "Low Canopy Fan Current", "Invalid DG Run",
        "LOP Sensor - Short to battery", "Amber Lamp", "Red Lamp",
        "MIL Lamp", "Protect Lamp", "HO2S heater cntrl unit Lo B1S1__P0031__SPN=3223__FMI=4",
        "HO2S heater cntrl unit HI B1S1__P0032__SPN=3223__FMI=3",
        "Manifold abs press ckt Lo I/P__P0107__SPN=3563__FMI=4",
        "Manifold abs press ckt Hi I/P__P0108__SPN=3563__FMI=3",
        "Intake air temp ckt low I/P__P0112__SPN=105__FMI=4",
        "Intake air temp ckt Hi I/P__P0113__SPN=105__FMI=3",
        "Eng coolant Temp ckt Lo I/P__P0117__SPN=110__FMI=4",
        "Eng coolant Temp ckt Hi I/P__P0118__SPN=110__FMI=3",
        "Pedal pos s/w A ckt range prob__P0121__SPN=51__FMI=13",
        "Pedal pos s/W A ckt low__P0122__SPN=51__FMI=4",
        "Pedal pos s/W A ckt High__P0123__SPN=51__FMI=3",
        "O2 sens ckt low voltage(B1S1)__P0131__SPN=3217__FMI=4",
        "O2 sens ckt high Vtg(B1S1)__P0132__SPN=3217__FMI=3",
        "O2 sens ckt slow response__P0133__SPN=3217__FMI=13",
        "O2 sens ckt low vtg (B1S1)__P0134__SPN=3217__FMI=31",
        "Eng coolant OV temp condition__P0217__SPN=110__FMI=16",
        "Turb charg sensA ckt rng__P0236__SPN=1127__FMI=31",
        "Turb charg sensA ckt Lo__P0237__SPN=1127__FMI=4",
        "Turb charg sensA ckt Hi__P0238__SPN=1127__FMI=3",
        "Crank shft oil press s/w Lo vtg__P0335__SPN=636__FMI=31",
        "Crank shft oil press s/w Hi vtg__P0340__SPN=637__FMI=4",
        "Eng oil press s/w low vtg__P0522__SPN=100__FMI=4",
        "Eng oil press s/w high vtg__P0523__SPN=100__FMI=3",
        "Eng oil press too low__P0524__SPN=100__FMI=18",
        "System voltage low__P0562__SPN=167__FMI=4",
        "System voltage high__P0563__SPN=167__FMI=3",
        "Throt ACT cont range__P0638__SPN=3464__FMI=7",
        "ACT supply vtg A ckt open__P0657__SPN=650__FMI=5",
        "ACT supply vtg A ckt low__P0658__SPN=650__FMI=4",
        "ACT supply vtg A ckt high__P0659__SPN=650__FMI=3",
        "Throt ACT zero pos not match__P1517",
        "Throt ACT zero cycle incmplt__P1518__SPN=3464__FMI=13",
        "Throt driver temp pre warn__P1630__SPN=3464__FMI=0",
        "Throt driver temp warning__P1631__SPN=3464__FMI=0",
        "Throt driver temp shutdown__P1632__SPN=3464__FMI=14",
        "Throt driver OV vtg shut dn__P1633__SPN=3464__FMI=14",
        "Throt ACT cntrl motr ckt open__P2100__SPN=3464__FMI=5",
        "Throt ACT cntrl motor ckt Lo__P2102__SPN=3464__FMI=4",
        "Throt ACT cntrl motor ckt Hi__P2103__SPN=3464__FMI=3",
        "Throt ACT cntrl sysstuck opn__P2111__SPN=3464__FMI=7",
        "Throt ACT cntrl sysstuck clos__P2112__SPN=3464__FMI=7",
        "System too lean off Idle__P2177__SPN=1695__FMI=18",
        "System too reach off Idle__P2178__SPN=1695__FMI=16",
        "System too lean at high load__P2191__SPN=1695__FMI=18",
        "System too reach at high load__P2192__SPN=1695__FMI=16",
        "O2sens sig ckt shrt heat ckt__P2231__SPN=3217__FMI=14",
        "Ign coil A prim cntrl ckt Lo__P2300__SPN=1268__FMI=5",
        "Ign coil A prim cntrl ckt Hi__P2301__SPN=1268__FMI=6",
        "Ign coil A second cntrl ckt__P2302__SPN=1393__FMI=31",
        "Ign coil B prim cntrl ckt Lo__P2303__SPN=1269__FMI=5",
        "Ign coil B prim cntrl ckt Hi__P2304__SPN=1269__FMI=6",
        "Ign coil B secondary ckt__P2305__SPN=1394__FMI=31",
        "Ign coil C prim cntrl ckt Lo__P2306__SPN=1270__FMI=5",
        "Ign coil C prim cntrl ckt Hi__P2307__SPN=1270__FMI=6",
        "Ign coil C secondary ckt__P2308__SPN=1395__FMI=31",
        "Ign coil D secondary ckt Lo__P2309__SPN=1271__FMI=5",
        "Ign coil D secondary ckt Hi__P2310__SPN=1271__FMI=6",
        "Ign coil D second cntrl ckt__P2311__SPN=1396__FMI=31",
        "Ign coil E secondary ckt Lo__P2312__SPN=1272__FMI=5",
        "Ign coil E secondary ckt Hi__P2313__SPN=1272__FMI=6",
        "Ign coil E second cntrl ckt__P2314__SPN=1397__FMI=31",
        "Ign coil F secondary ckt Lo__P2315__SPN=1273__FMI=5",
        "Ign coil F secondary ckt Hi__P2316__SPN=1273__FMI=6",
        "Ign coil F second cntrl ckt__P2317__SPN=1398__FMI=31"}

End Module
