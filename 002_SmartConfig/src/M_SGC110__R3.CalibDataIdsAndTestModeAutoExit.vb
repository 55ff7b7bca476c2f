Partial Module M_SGC110__R3
    ''' <summary>
    ''' Members number the rows of Parameter_array_SGC110_R3, so their order is the row order. The
    ''' ranges, units and tooltips in the trailing comments are notes only. The code reads its
    ''' limits from the array, so editing a note changes nothing on screen.
    ''' </summary>
    Enum ID_CALIB_DATA_SGC110_R3   'FORMAT:   hex value , * Parameter name # caliberation range, tool tip   &   *is used on ECU interaction and #is used on SG interaction"
        ''' <summary>
        ''' The explicit 0 makes this the first row. Each following member without its own value is
        ''' one more than the member before it.
        ''' </summary>
        ID_POWER_ON_MODE = 0                    '****4****	Power On Mode * Parameter Range	0	3	-	-	Setting the range of value that can be adjusted
        ID_POWER_ON_LAMP_TEST					'****1****	Power ON Lamp Perform Lamp Test 
        ID_DEEP_SLEEP_ENABLE                    '********	Deep Sleep Enable * Boolean	        -
        ID_WARNING_AUTOCLEAR_LATCH				'****1****	Warning Auto Clear
        ID_LANGUAGE                             '****3****	Language	0	1
        ID_CONTRAST					            '****4****	Contrast Value	16	54	%
        ID_POWER_SAVE_MODE                      '****4****	Power Save Mode * Parameter Range	0	1
        ID_COMM_MODE                            '****4****	Communication Mode * Parameter Range	0	1
        ID_MODBUS_SLAVE_ID                      '****1****	ModBus Slave Address No	2	255
        ID_MODBUS_BAUDRATE						'****3****	ModBus Baudrate
        ID_MODBUS_PARITYBIT					    '****3****	ModBus Parity Bit
        ID_SCHEDULER_EN_1                       '****2****	Scheduler-1 Enable	        0	1
        ID_SCHEDULER_OCCR_1                     '****2****	Scheduler-1 Occurence	        0	4
        ID_SCHEDULER_START_DAY_1                '****2****	Scheduler-1 Start Day       	0	6	Mentioning the range above
        ID_SCHEDULER_START_TIME_1               '****4****	Scheduler-1 Start Time * Parameter Range	0	5939	Setting the range of value which can be configured by the user
        ID_SCHEDULER_DG_ON_TIME_1               '****1****	Scheduler-1 Generator On Time	        0	1440
        ID_SCHEDULER_LOAD_EN_1                  '****3****	Scheduler-1 Load Transfer Enable	0	1
        ID_SCHEDULER_EN_2                       '****1****	Scheduler-2 Enable	        0	1
        ID_SCHEDULER_OCCR_2                     '****1****	Scheduler-2 Occurence	        0	4
        ID_SCHEDULER_START_DAY_2                '****3****	Scheduler-2 Start Day	    0	6
        ID_SCHEDULER_START_TIME_2               '****2****	Scheduler-2 Start Time	0	5939
        ID_SCHEDULER_DG_ON_TIME_2               '****4****	Scheduler-2 Generator On Time	        0	1440
        ID_SCHEDULER_LOAD_EN_2                  '****4****	Scheduler-2 Load Transfer Enable	0	1
        ID_DIG_IN_A_SOURCE		                '****3**** DISPLAY PARAMETER NAME : Digital Input A Source    #
        ID_DIG_IN_A_POLARITY                    '****4****DISPLAY PARAMETER NAME : Digital Input A Polarity  # * Parameter Range	0	1
        ID_DIG_IN_A_ACTION                      '****2****DISPLAY PARAMETER NAME : Digital Input A Action	Parameter Range	0	2
        ID_DIG_IN_A_ACTIVATION					'****4****DISPLAY PARAMETER NAME : Digital Input A Activation	Parameter Range	0	1
        ''' <summary>
        ''' The note continues on the next line as a separate comment line. That line adds no
        ''' member, so the numbering of the next source entry is unaffected.
        ''' </summary>
        ID_DIG_IN_A_DELAY						'****2**** DISPLAY PARAMETER NAME : Digital Input A Activation Delay * Tool Tip The duration for 
        '                                              which digital input status needs to be valid so as to carry out the configured action
        ID_DIG_IN_B_SOURCE                      '****4****DISPLAY PARAMETER NAME : Digital Input B Source
        ID_DIG_IN_B_POLARITY                    '****2****DISPLAY PARAMETER NAME : Digital Input B Polarity  * Parameter Range	0	1
        ID_DIG_IN_B_ACTION                      '****1****DISPLAY PARAMETER NAME : Digital Input B Action	Parameter Range	0	2
        ID_DIG_IN_B_ACTIVATION					'****3****DISPLAY PARAMETER NAME : Digital Input B Activation	Parameter Range	0	1
        ID_DIG_IN_B_DELAY						'****4**** DISPLAY PARAMETER NAME : Digital Input B Activation Delay * Tool Tip The duration for 
        '                                               which digital input status needs to be valid so as to carry out the configured action
        ID_DIG_IN_C_SOURCE                      '****4****DISPLAY PARAMETER NAME : Digital Input C Source
        ID_DIG_IN_C_POLARITY                    '****1****DISPLAY PARAMETER NAME : Digital Input C Polarity  * Parameter Range	0	1
        ID_DIG_IN_C_ACTION                      '****2****DISPLAY PARAMETER NAME : Digital Input C Action	Parameter Range	0	2
        ID_DIG_IN_C_ACTIVATION					'****1****DISPLAY PARAMETER NAME : Digital Input C Activation	Parameter Range	0	1
        ID_DIG_IN_C_DELAY						'****4**** DISPLAY PARAMETER NAME : Digital Input C Activation Delay * Tool Tip The duration for 
        '                                              which digital input status needs to be valid so as to carry out the configured action
        ID_DIG_IN_D_SOURCE                      '****4****DISPLAY PARAMETER NAME : Digital Input D Source
        ID_DIG_IN_D_POLARITY                    '****3****DISPLAY PARAMETER NAME : Digital Input D Polarity  * Parameter Range	0	1
        ID_DIG_IN_D_ACTION                      '****1****DISPLAY PARAMETER NAME : Digital Input D Action	Parameter Range	0	2
        ID_DIG_IN_D_ACTIVATION					'****4****DISPLAY PARAMETER NAME : Digital Input D Activation	Parameter Range	0	1
        ID_DIG_IN_D_DELAY						'****2**** DISPLAY PARAMETER NAME : Digital Input D Activation Delay * Tool Tip The duration for 
        '                                               which digital input status needs to be valid so as to carry out the configured action
        ID_DIG_IN_E_SOURCE                      '****4****DISPLAY PARAMETER NAME : Digital Input E Source
        ID_DIG_IN_E_POLARITY                    '****3****DISPLAY PARAMETER NAME : Digital Input E Polarity  * Parameter Range	0	1
        ID_DIG_IN_E_ACTION                      '****2****DISPLAY PARAMETER NAME : Digital Input E Action	Parameter Range	0	2
        ID_DIG_IN_E_ACTIVATION					'****2****DISPLAY PARAMETER NAME : Digital Input E Activation	Parameter Range	0	1
        ID_DIG_IN_E_DELAY						'****3**** DISPLAY PARAMETER NAME : Digital Input E Activation Delay * Tool Tip The duration for 
        '                                                which digital input status needs to be valid so as to carry out the configured action
        ID_AN_IN_G_SENSOR						'****1****	Analog Input G Sensor Type  #
        ID_DIG_IN_G_SOURCE                      '****4****DISPLAY PARAMETER NAME : Digital Input G Source
        ID_DIG_IN_G_POLARITY                    '****1****DISPLAY PARAMETER NAME : Digital Input G Polarity  * Parameter Range	0	1
        ID_DIG_IN_G_ACTION                      '****1****DISPLAY PARAMETER NAME : Digital Input G Action	Parameter Range	0	2
        ID_DIG_IN_G_ACTIVATION					'****3****DISPLAY PARAMETER NAME : Digital Input G Activation	Parameter Range	0	1
        ID_DIG_IN_G_DELAY						'****3**** DISPLAY PARAMETER NAME : Digital Input G Activation Delay * Tool Tip The duration for 
        '                                                which digital input status needs to be valid so as to carry out the configured action
        ID_ENG_TEMP_OC_EN						'****4****	Oil Consumption- Engine Temperature Enable * Parameter Range	0	1
        ID_CUST_SENS_2_R1					    '****2****Custom Sensor Resistance Value R1  

        ID_CUST_SENS_2_V1                       '****3****Custom Sensor Temperature Value T1
        ID_CUST_SENS_2_R2					    '****4****Custom Sensor Resistance Value R2  
        ID_CUST_SENS_2_V2                       '****3****Custom Sensor Temperature Value T2
        ID_CUST_SENS_2_R3					    '****3****Custom Sensor Resistance Value R3  * Parameter Range	0	3000	None	None
        ID_CUST_SENS_2_V3                       '****3****Custom Sensor Temperature Value T3                                        
        ID_CUST_SENS_2_R4					    '****4****Custom Sensor Resistance Value R4  * Parameter Range	0	3000	None	None
        ID_CUST_SENS_2_V4                       '****3****Custom Sensor Temperature Value T4
        ID_CUST_SENS_2_R5					    '****3****Custom Sensor Resistance Value R5  * Parameter Range	0	3000	None	None
        ID_CUST_SENS_2_V5                       '****1****Custom Sensor Temperature Value T5
        ID_CUST_SENS_2_R6					    '****4****Custom Sensor Resistance Value R6  * Parameter Range	0	3000	None	None
        ID_CUST_SENS_2_V6                       '****4****Custom Sensor Temperature Value T6
        ID_CUST_SENS_2_R7					    '****3****Custom Sensor Resistance Value R7  * Parameter Range	0	3000	None	None
        ID_CUST_SENS_2_V7                       '****3****Custom Sensor Temperature Value T7
        ID_CUST_SENS_2_R8					    '****1****Custom Sensor Resistance Value R8  * Parameter Range	0	3000	None	None
        ID_CUST_SENS_2_V8                       '****2****Custom Sensor Temperature Value T8
        ID_CUST_SENS_2_R9					    '****2****Custom Sensor Resistance Value R9  * Parameter Range	0	3000	None	None
        ID_CUST_SENS_2_V9                       '****2****Custom Sensor Temperature Value T9
        ID_CUST_SENS_2_R10					    '****3****Custom Sensor Resistance Value R10 * Parameter Range	0	3000	None	None
        ID_CUST_SENS_2_V10                      '****3****Custom Sensor Temperature Value T10 *
        ID_AN_IN_H_SENSOR						'	1	Analog Input H Sensor 
        ID_DIG_IN_H_SOURCE                      '	4	DISPLAY PARAMETER NAME : Digital Input H Source *
        ID_DIG_IN_H_POLARITY					'	2	DISPLAY PARAMETER NAME : Digital Input H Polarity * Parameter Range	0	1
        ID_DIG_IN_H_ACTION					    '	3	DISPLAY PARAMETER NAME : Digital Input H Action * Parameter Range	0	2
        ID_DIG_IN_H_ACTIVATION				    '	2	DISPLAY PARAMETER NAME : Digital Input H Activation * Parameter Range	0	1
        ID_DIG_IN_H_DELAY						'	3	DISPLAY PARAMETER NAME : Digital Input H Activation Delay * Tool Tip The duration for 
        ID_LFL_SHUTDOWN_EN						'	3	LFL_SHUTDOWN_EN  * Parameter Range	0	1
        ID_LFL_SHUTDOWN_THRESHOLD				'	4	LFL_SHUTDOWN_THRESHOLD 
        ID_LFL_NOTIFICATION_EN				    '	2	Level Fuel Low - Notification Enable * Parameter Range	0	1
        ID_LFL_NOTIFICATION_THRESHOLD			'	1	LFL_NOTIFICATION_THRESHOLD
        ID_LFL_FUEL_TANK_CAPACITY				'	2	<html>LFL_FUEL_TANK_CAPACITY <BR><font color=blue>Effective in ECU controller only</font> </html>
        ID_FUEL_THEFT_ALARM_EN                  '	1	FUEL_THEFT_ALARM_EN * Parameter Range	0	1
        ID_FUEL_THEFT_THRESHOLD                 '	2	FUEL_THEFT_THRESHOLD
        ID_LFL_OC_EN							'	4	Oil Consumption- Level Fuel Low Enable * Parameter Range	0	1
        ID_FUEL_SENS_REFERENCE					'	1	FUEL_SENS_REFERENCE  * Parameter Range	0	1
        ID_CUST_SENS_3_R1					    '	1	Custom Sensor Resistance Value R1
        ID_CUST_SENS_3_V1						'	3	Custom Sensor Tank Level Value L1
        ID_CUST_SENS_3_R2					    '	4	Custom Sensor Resistance Value R2
        ID_CUST_SENS_3_V2						'	3	Custom Sensor Tank Level Value L2
        ID_CUST_SENS_3_R3					    '	3	Custom Sensor Resistance Value R3 
        ID_CUST_SENS_3_V3						'	2	Custom Sensor Tank Level Value L3
        ID_CUST_SENS_3_R4					    '	3	Custom Sensor Resistance Value R4 
        ID_CUST_SENS_3_V4						'	1	Custom Sensor Tank Level Value L4 *
        ID_CUST_SENS_3_R5					    '	4	Custom Sensor Resistance Value R5 
        ID_CUST_SENS_3_V5                       '	2	Custom Sensor Tank Level Value L5 *
        ID_CUST_SENS_3_R6					    '	2	Custom Sensor Resistance Value R6 
        ID_CUST_SENS_3_V6                       '	2	Custom Sensor Tank Level Value L6 *
        ID_CUST_SENS_3_R7					    '	2	Custom Sensor Resistance Value R7 
        ID_CUST_SENS_3_V7                       '	4	Custom Sensor Tank Level Value L7 *
        ID_CUST_SENS_3_R8					    '	2	Custom Sensor Resistance Value R8 
        ID_CUST_SENS_3_V8                       '	3	Custom Sensor Tank Level Value L8 *
        ID_CUST_SENS_3_R9					    '	3	Custom Sensor Resistance Value R9 
        ID_CUST_SENS_3_V9                       '	3	Custom Sensor Tank Level Value L9 *
        ID_CUST_SENS_3_R10				        '	1	Custom Sensor Resistance Value R10 
        ID_CUST_SENS_3_V10					    '	1	Custom Sensor Tank Level Value L10 *
        ID_AN_IN_F_SENSOR						'	2	Analog Input F Sensor *
        ID_DIG_IN_F_SOURCE                      '	1	DISPLAY PARAMETER NAME : Digital Input F Source 
        ID_DIG_IN_F_POLARITY                    '	1	DISPLAY PARAMETER NAME : Digital Input F Polarity * Parameter Range	0	1
        ID_DIG_IN_F_ACTION                      '	3	DISPLAY PARAMETER NAME : Digital Input F Action * Parameter Range	0	2
        ID_DIG_IN_F_ACTIVATION					'	2	DISPLAY PARAMETER NAME : Digital Input F Activation * Parameter Range	0	1
        ID_DIG_IN_F_DELAY						'	4	DISPLAY PARAMETER NAME : Digital Input F Activation Delay * Tool Tip
        '                                               The duration for which digital input status needs to be valid so as to carry out the configured action
        ID_LOP_RES_OC_EN						'	2	Oil Consumption- Lop Restriction Enable
        ID_CUST_SENS_4_R1					    '	2	Custom Sensor Resistance Value R1 
        ID_CUST_SENS_4_V1						'	1	Custom Sensor Pressure Value P1 *
        ID_CUST_SENS_4_R2					    '	2	Custom Sensor Resistance Value R2 
        ID_CUST_SENS_4_V2						'	3	Custom Sensor Pressure Value P2 *
        ID_CUST_SENS_4_R3					    '	1	Custom Sensor Resistance Value R3 
        ID_CUST_SENS_4_V3						'	1	Custom Sensor Pressure Value P3 *
        ID_CUST_SENS_4_R4					    '	1	Custom Sensor Resistance Value R4 
        ID_CUST_SENS_4_V4						'	1	Custom Sensor Pressure Value P4 *
        ID_CUST_SENS_4_R5					    '	4	Custom Sensor Resistance Value R5 
        ID_CUST_SENS_4_V5						'	4	Custom Sensor Pressure Value P5 *
        ID_CUST_SENS_4_R6					    '	2	Custom Sensor Resistance Value R6 
        ID_CUST_SENS_4_V6						'	1	Custom Sensor Pressure Value P6 *
        ID_CUST_SENS_4_R7					    '	3	Custom Sensor Resistance Value R7 
        ID_CUST_SENS_4_V7						'	1	Custom Sensor Pressure Value P7 *
        ID_CUST_SENS_4_R8					    '	2	Custom Sensor Resistance Value R8 
        ID_CUST_SENS_4_V8						'	2	Custom Sensor Pressure Value P8 *
        ID_CUST_SENS_4_R9					    '	1	Custom Sensor Resistance Value R9 
        ID_CUST_SENS_4_V9						'	4	Custom Sensor Pressure Value P9 *
        ID_CUST_SENS_4_R10					    '	1	Custom Sensor Resistance Value R10 
        ID_CUST_SENS_4_V10					    '	1	Custom Sensor Pressure Value P10 *
        ID_AN_IN_I_SENSOR						'	3	Analog Input I Sensor *
        ID_DIG_IN_I_SOURCE                      '	3	DISPLAY PARAMETER NAME : Digital Input I Source *
        ID_DIG_IN_I_POLARITY					'	4	DISPLAY PARAMETER NAME : Digital Input I Polarity * Parameter Range	0	1
        ID_DIG_IN_I_ACTION					    '	1	DISPLAY PARAMETER NAME : Digital Input I Action * Parameter Range	0	2
        ID_DIG_IN_I_ACTIVATION				    '	2	DISPLAY PARAMETER NAME : Digital Input I Activation * Parameter Range	0	1
        ID_DIG_IN_I_DELAY						'	1	DISPLAY PARAMETER NAME : Digital Input I Activation Delay * Tool Tip
        '                                              The duration for which digital input status needs to be valid so as to carry out the configured action
        ID_SENS4_SHUTDOWN_EN					'	3	Sens4 Shutdown Enable * Parameter Range	0	1
        ID_SENS4_SHUTDOWN_THRESHOLD				'	1	Sens4 Shutdown Threshold
        ID_SENS4_WARNING_EN					    '	2	Sens4 Warning Enable * Parameter Range	0	1
        ID_SENS4_WARNING_THRESHOLD				'	4	Sens4 Warning Threshold
        ID_SENS4_OC_EN						    '	4	Oil Consumption- Sensor4 Enable * Parameter Range	0	1
        ID_CUST_SENS_1_I1					    '	2	Custom Sensor Input I1
        ID_CUST_SENS_1_O1						'	1	Custom Sensor Output O1 *
        ID_CUST_SENS_1_I2					    '	4	Custom Sensor Input I2
        ID_CUST_SENS_1_O2						'	4	Custom Sensor Output O2 *
        ID_CUST_SENS_1_I3					    '	4	Custom Sensor Input I3
        ID_CUST_SENS_1_O3						'	1	Custom Sensor Output O3 *
        ID_CUST_SENS_1_I4					    '	1	Custom Sensor Input I4
        ID_CUST_SENS_1_O4						'	2	Custom Sensor Output O4 *
        ID_CUST_SENS_1_I5					    '	1	Custom Sensor Input I5
        ID_CUST_SENS_1_O5						'	2	Custom Sensor Output O5 *
        ID_CUST_SENS_1_I6					    '	2	Custom Sensor Input I6
        ID_CUST_SENS_1_O6						'	1	Custom Sensor Output O6 *
        ID_CUST_SENS_1_I7					    '	3	Custom Sensor Input I7
        ID_CUST_SENS_1_O7						'	4	Custom Sensor Output O7 *
        ID_CUST_SENS_1_I8					    '	1	Custom Sensor Input I8
        ID_CUST_SENS_1_O8						'	3	Custom Sensor Output O8 *
        ID_CUST_SENS_1_I9					    '	2	Custom Sensor Input I9
        ID_CUST_SENS_1_O9						'	1	Custom Sensor Output O9 *
        ID_CUST_SENS_1_I10					    '	2	Custom Sensor Input I10
        ''' <summary>
        ''' The second apostrophe sits inside the comment. "Total = 20" counts this sensor's entries
        ''' from I1 to O10: ten inputs and ten outputs.
        ''' </summary>
        ID_CUST_SENS_1_O10	'Total = 20			    '	4	Custom Sensor Output O10 *
        ID_DIG_OUT_A_SOURCE					    '	3	DISPLAY PARAMETER NAME : Digital Output A Source *
        ID_DIG_OUT_A_POLARITY					'	2	DISPLAY PARAMETER NAME : Digital Output A Polarity * Parameter Range	0	1
        ID_DIG_OUT_B_SOURCE					    '	2	DISPLAY PARAMETER NAME : Digital Output B Source *
        ID_DIG_OUT_B_POLARITY					'	4	DISPLAY PARAMETER NAME : Digital Output B Polarity * Parameter Range	0	1
        ID_DIG_OUT_C_SOURCE					    '	2	DISPLAY PARAMETER NAME : Digital Output C Source *
        ID_DIG_OUT_C_POLARITY					'	4	DISPLAY PARAMETER NAME : Digital Output C Polarity * Parameter Range	0	1
        ID_DIG_OUT_D_SOURCE					    '	2	DISPLAY PARAMETER NAME : Digital Output D Source *
        ID_DIG_OUT_D_POLARITY					'	4	DISPLAY PARAMETER NAME : Digital Output D Polarity * Parameter Range	0	1
        ID_DIG_OUT_E_SOURCE					    '	2	DISPLAY PARAMETER NAME : Digital Output E Source *
        ID_DIG_OUT_E_POLARITY					'	1	DISPLAY PARAMETER NAME : Digital Output E Polarity * Parameter Range	0	1
        ID_DIG_OUT_F_SOURCE					    '	1	DISPLAY PARAMETER NAME : Digital Output F Source *
        ID_DIG_OUT_F_POLARITY					'	1	DISPLAY PARAMETER NAME : Digital Output F Polarity * Parameter Range	0	1
        ID_TMR_OF_CRANKING				        '	1	Timer Generator Cranking Time * Parameter Range	0	300	s	Unit
        ID_TMR_OF_CRANK_REST				    '	1	Timer Crank Rest Time * Parameter Range	5	120	s	Unit
        ID_TMR_MANUAL_MODE_START				'	1	Timer Manual Mode Start Delay
        ID_TMR_AUTO_MODE_START				    '	1	Timer Auto Mode Start Delay *
        ID_TMR_OF_MON_ON						'	2	Timer Monitoring On Time (Mains & DG)(In AUTO) : 999 does not count includes multiple parametrs * Parameter Range	5	999	s	unit
        ID_MON_COUNT_MAINS				        '	2	Mains Monitoring *
        ID_MON_COUNT_DG				         	'	2	DG Monitoring *
        ID_TMR_OF_WARMUP					    '	3	Timer Warmup Time * Parameter Range	0	600	s	unit
        ID_TMR_OF_RETURN					    '	1	Timer Return Time * Parameter Range	5	999	s	unit
        ID_TMR_OF_COOLING						'	3	Timer Gen Cooling Time * Parameter Range	1	600	s	Unit
        ID_TMR_OF_FAIL_TO_STOP			    	'	1	Timer Fail to Stop Time * Parameter Range	10	120	s	Unit
        ID_TMR_OF_STOP_HOLD					    '	2	Timer Gen Stop Hold Time * Parameter Range	0	300	s	unit
        ID_TMR_OF_TRANSFER					    '	1	Timer Transfer Pause Time * Parameter Range	1	20	s	unit
        ID_TMR_OF_POWER_SAVE					'	1	Timer Power Save time
        ID_TMR_OF_PAGE						    '	3	Timer Page Time * Parameter Range	0	600	s	Unit
        ID_TMR_OF_DEEP_SLEEP					'	1	Timer Deep Sleep time *
        ID_TMR_OF_AUDIBLE_ALARM				    '	1	Timer Enable Audible Alarm *
        ''' <summary>
        ''' This is the row SGC110_R3_TestMode_to_AutoExit reads for its limits. Its tooltip text is
        ''' repeated as a literal in that function, and neither copy updates the other.
        ''' </summary>
        ID_TMR_OF_AUTO_EXIT					    '	3	Timer Auto Exit * Tool Tip	Time duration for which if the controller is idle, it saves the changes and automatically exits the configuration mode
        ID_ALT_TYPE							    '	3	Alternator - No. of Phases * Parameter Range	1	3	phase
        ID_ALT_POLES							'	2	Alternator - No. of Poles *
        ID_ALT_SYS								'	4	Mains Voltage system * Parameter Range	0	1
        ID_ALT_LOADING_VOLT					    '	3	Loading Voltage * Parameter Range	0	1
        ID_ALT_LOADING_FREQ					    '	3	Loading Frequency * Parameter Range	0	1
        ID_DG_PHASE_ROT_EN                      '	2	Phase Rotation Enable * Parameter Range	0	1
        ID_DG_PHASE_ROT_ACTION                  '	2	Phase Rotation Action * Parameter Range	0	1
        ID_AUTO_LOAD_TRANSFER                   '	3	Auto mains failure * Parameter Range	0	1
        'UV
        ID_UV_SHUT_EN							'	2	UV Shutdonw Enable * Parameter Range	0	1
        ID_UV_SHUT_THRESHOLD					'	1	UV Shutdown Threshold * Parameter Range	70	88	%	%
        ID_UV_WARN_EN							'	1	UV Warning Enable * Parameter Range	0	1
        ID_UV_WARN_THRESHOLD					'	2	UV Warning Threshold * Parameter Range	90	92	%	%
        'OV
        ID_OV_SHUT_EN							'	1	OV Shutdonw Enable * Parameter Range	0	1
        ID_OV_SHUT_THRESHOLD					'	4	OV Shutdown Threshold * Parameter Range	108	135	%	%
        ID_OV_WARN_EN							'	3	OV Warning Enable * Parameter Range	0	1
        ID_OV_WARN_THRESHOLD					'	3	OV Warning Threshold * Parameter Range	102	104	%	%
        'UF
        ID_UF_SHUT_EN							'	3	UF Shutdonw Enable * Parameter Range	0	1
        ID_UF_SHUT_THRESHOLD					'	1	UF Shutdown Threshold * Parameter Range	80	97	%	%
        ID_UF_WARN_EN							'	3	UF Warning Enable * Parameter Range	0	1
        ID_UF_WARN_THRESHOLD					'	1	UF Warning Threshold * Parameter Range	90	100	%	%
        'OF
        ID_OF_SHUT_EN							'	3	OF Shutdonw Enable * Parameter Range	0	1
        ID_OF_SHUT_THRESHOLD					'	2	OF Shutdown Threshold * Parameter Range	103	120	%	%
        ID_OF_WARN_EN							'	1	OF Warning Enable * Parameter Range	0	1
        ID_OF_WARN_THRESHOLD				    '	3	OF Warning Threshold * Parameter Range	97	102	%	%
        'region Current Management
        ID_CM_CR_PRIM							'	2	Current Transformer Primary current *  Parameter Range	5	2500	A	A
        ID_CM_OC_ACTION						    '	4	Over Current Action *  Parameter Range	0	1
        ID_CM_OC_THRESHOLD					    '	2	Over Current Threshold * Parameter Range	5	300	%	%
        ID_CM_OC_DELAY						    '	3	Over Current Delay *  Parameter Range	1	20	s	s
        ID_CM_CT_CORRECTION					    '	3	Current Transformer Location * Parameter Range	0	1
        ID_CT_LOCATION                          '    3  CT Direction Phase rotation    
        ID_LM_RATING							'	2	Generator Rating * Parameter Range 30 3000
        ID_LM_ACTION							'	1	Load Monitoring Action *  Parameter Range	0	4
        ID_LM_THRESHOLD						    '	2	Load Monitoring Threshold *  Parameter Range	40	110	%	%
        ID_LM_DELAY							    '	4	Load Monitoring Delay * Parameter Range	10	255	s	s
        ID_LM_UNBALANCE_ACTION				    '	3	Load Unbalance Action Enable *  Parameter Range	0	2
        ID_LM_UNBALANCE_TH					    '	1	Load Unbalance Action Threshold *
        ID_LM_UNBALANCE_DELAY				    '	4	Load Unbalance Action Delay * Parameter Range	1	255	Second	Second
        ID_MAINS_MON_ON						    '	3	Mains Monitoring On *  Parameter Range	0	3
        ID_MAINS_SYSTEM						    '	3	mains system * Parameter Range	0	5
        ID_MAINS_PHASE_ROT_EN					'	3	Mains Phase Rotation Enable *  Parameter Range	0	1
        ID_MAINS_PHASE_ROT_ACTION				'	2	Mains Phase Rotation Action * Parameter Range	0	2
        ID_MAINS_PARTIAL_HEALTHY_EN			    '	1	Mains Partial Healthy Enable *  Parameter Range	0	1
        'UV
        ID_MAINS_UV_EN						    '	1	Mains UV Shutdonw Enable *  Parameter Range	0	1
        ID_MAINS_UV_TRIP_THRESH				    '	3	Mains UV Shutdown Threshold * Parameter Range	15	102	%	%
        ID_MAINS_UV_RETURN_THRESH				'	3	Mains UV Reset Threshold *  Parameter Range	76	98	%	%
        'OV
        ID_MAINS_OV_EN						    '	3	Mains OV Shutdonw Enable *  Parameter Range	0	1
        ID_MAINS_OV_TRIP_THRESH				    '	3	Mains OV Shutdown Threshold *  Parameter Range	104	120	%	%
        ID_MAINS_OV_RETURN_THRESH				'	3	Mains OV Reset Threshold *  Parameter Range	81	113	%	%
        'UF
        ID_MAINS_UF_EN						    '	3	Mains UF Shutdonw Enable *  Parameter Range	0	1
        ID_MAINS_UF_TRIP_THRESH				    '	2	Mains UF Shutdown Threshold *  Parameter Range	29	95	%	%
        ID_MAINS_UF_RETURN_THRESH				'	2	Mains UF Reset Threshold *  Parameter Range	31	97	%	%
        'OF
        ID_MAINS_OF_EN						    '	1	Mains OF Shutdonw Enable *  Parameter Range	0	1
        ID_MAINS_OF_TRIP_THRESH				    '	1	Mains OF Shutdown Threshold *  Parameter Range	103	171	%	%
        ID_MAINS_OF_RETURN_THRESH				'	2	Mains OF Reset Threshold *  Parameter Range	101	169	%	%
        ID_START_ATTEMPTS						'	1	Starting Attempt *  Parameter Range	1	5
        ID_START_USE_LOP						'	4	Starting - LOP Enable *  Parameter Range	0	1
        ID_START_LOP_THRESHOLD				    '	3	Starting - LOP Threshold *  Parameter Range	20	480	kPa	kPa
        ID_MON_LLOP_BEFORE_CRANK				'	3	Starting - LLOP Monitoring HotStart Condition *  Parameter Range	0	1
        ID_MON_LOP_BEFORE_CRANK				    '	3	Starting - LOP Monitoring HotStart Condition *  Parameter Range	0	1
        ID_START_USE_LLOP						'	2	Starting - LLOP Enable *  Parameter Range	0	1
        ID_START_LLOP_DELAY					    '	3	Cooking Timer *  Parameter Range	0	120	s	s
        ID_START_DISCONN_FREQ				    '	3	Starter Disconnect (Freq) *  Parameter Range	10	120	%	%
        ID_START_DISCONN_RPM					'	1	RPM Threshold *  Parameter Range	200	2000	rpm	rpm
        ID_START_USE_CA_VOLT					'	3	Starting CA Volage Use *  Parameter Range	0	1
        ID_START_CA_THRESHOLD					'	1	CA Volage Threshold *  Parameter Range	10	60	%	%
        'FREQ SELECTION
        ID_USE_MPU							    '	4	Pick up sensor Frequency Source *  Parameter Range	0	1
        ID_MPU_TEETH							'	1	Number of teeth on MPU Wheel *  Parameter Range	30	300	Teeth	Teeth
        ID_WPOINT_FACTOR						'	4	Warm Up RPM factor *  Parameter Range	5	40	%	%
        'Under Speed
        ID_US_EN							    '	2	Under Speed Enable *  Parameter Range	0	1
        ID_US_THRESHOLD						    '	2	Under Speed Threshold *  Parameter Range	60	90	%	%
        ID_US_DELAY						    	'	3	Under Speed Delay *  Parameter Range	1	10	s	s
        'Over Speed
        ID_OS_L1_THRESHOLD					    '	1	Level 1 Overspeed Trip level *  Parameter Range	101	125	%	%
        ID_OS_L1_DELAY						    '	2	Over speed Delay *  Parameter Range	1	10	s	s
        'not considered in IOM
        ID_OS_L2_THRESHOLD					    '	2	Level 2 Overspeed Trip level *  Parameter Range	101	135	%	%
        'battery
        ID_LOW_VBAT_ACTION					    '	3	Low Battery Action *  Parameter Range	0	1
        ID_LOW_VBAT_THRESHOLD				    '	2	Low Battery Threshold *  Parameter Range	80	110	%	%
        ID_LOW_VBAT_DELAY					    '	1	Low Battery Delay *  Parameter Range	1	10	s	s
        'battery
        ID_HIGH_VBAT_ACTION					    '	4	High Battery Action *  Parameter Range	0	1
        ID_HIGH_VBAT_THRESHOLD				    '	2	High Battery Threshold *  Parameter Range	105	135	%	%
        ID_HIGH_VBAT_DELAY					    '	3	High Battery Delay *  Parameter Range	1	100	s	s
        ID_CA_ACTION							'	2	Canbus Action *  Parameter Range	0	1
        ID_CA_THRESHOLD						    '	3	Canbus Threshold *  Parameter Range	10	60	%	%
        ID_CA_DELAY							    '	4	Canbus Delay *  Parameter Range	1	200	s	s
        'PH Temp
        ID_PH_TIMER							    '	3	Preheat Time *  Parameter Range	1	30	s	s
        ID_PH_TEMP_EN							'	2	Preheat Temp Enable *  Parameter Range	0	1
        ID_PH_TEMP_VALUE					    '	2	Preheat Temp Threshold *  Parameter Range	5	25	degC	degC
        ID_ENGINE_TYPE							'	4	ECU Engine Type *  Parameter Range	0	
        ID_OIL_PRESS_ECU_EN                     '   3
        ID_COOLENT_TEMP_ECU_EN                  '   3
        ID_ENGINE_SPEED_ECU_EN                  '   3
        ''' <summary>
        ''' From here the values are written out. Every member above without an explicit value
        ''' counts up from ID_POWER_ON_MODE = 0, but this one stays 288. Adding or removing an entry
        ''' above shifts all the implicit members and leaves these fixed. VB accepts the resulting
        ''' duplicate or skipped numbers without error, and rows of Parameter_array_SGC110_R3 would
        ''' then be read under the wrong name.
        ''' </summary>
        ID_ENGINE_RUN_HOURS_FROM_ECU  = 288     '   3
        ID_BATT_VTG_FROM_ECU        = 289       '   3
        ID_SPEED_TO_ECU             = 290       '   2
        ID_REQ_SPEED                = 291       '   1
        ID_START_ENG_CMD_ECU        = 292       '   3  
        ID_PREHEAT_CMD_ECU          = 293       '   5   
        ID_SGC_SOURCE_ADDRESS		= 294		'	5	source address *  Parameter Range	
        ID_ECU_SOURCE_ADDRESS       = 295       '	3	source address *  Parameter Range	
        ''' <summary>
        ''' Implicit numbering resumes after ID_ECU_SOURCE_ADDRESS = 295, so this member is 296. The
        ''' fifteen entries down to ID_CAN_PROTECT_LAMP_ACTIVATION_DELAY take 296 to 310, which is
        ''' why the next written value is 311. Adding a lamp entry here without raising the written
        ''' values below would give it the same number as ID_LOP_RES_SHUTDOWN_EN.
        ''' </summary>
        ID_COMM_FAILURE_ALARM_ACTION                       '	2	ECU Communication Failure Action * Parameter Range	0	2
        ID_COMM_FAILURE_ACTIVATION                         '	5	ECU Communication Failure Activation * Parameter Range	0	1
        ID_COMM_FAILURE_ACTIVATION_DELAY                   '	2	ECU Communication Failure Activation Delay * Parameter Range 1	120	s	s	
        ID_CAN_AMBER_LAMP_ACTION                           '	5	CAN Amber Lamp Action * Parameter Range	0	4
        ID_CAN_AMBER_LAMP_ACTIVATION                       '	4	CAN Amber Lamp Activation * Parameter Range	0	1
        ID_CAN_AMBER_LAMP_ACTIVATION_DELAY                 '	2	CAN Amber Lamp Activation Delay * Parameter Range 1	20	s	s
        ID_CAN_RED_LAMP_ACTION                             '	4	CAN Red Lamp Action *
        ID_CAN_RED_LAMP_ACTIVATION                         '	5	CAN Red Lamp Activation *
        ID_CAN_RED_LAMP_ACTIVATION_DELAY                   '	5	CAN Red Lamp Activation Delay * Parameter Range 1	20	s	s
        ID_CAN_MIL_LAMP_ACTION                             '	2	CAN MIL Lamp Action *
        ID_CAN_MIL_LAMP_ACTIVATION                         '	1	CAN MIL Lamp Activation *
        ID_CAN_MIL_LAMP_ACTIVATION_DELAY                   '	2	CAN MIL Lamp Activation Delay * Parameter Range 1	20	s	s
        ID_CAN_PROTECT_LAMP_ACTION                         '	3	CAN PROTECT Lamp Action *
        ID_CAN_PROTECT_LAMP_ACTIVATION                     '	4	CAN Protect Lamp Activation *
        ID_CAN_PROTECT_LAMP_ACTIVATION_DELAY               '	2	CAN Protect Lamp Activation Delay *   Parameter Range 1	20	s	s
        ''' <summary>
        ''' Values 311 to 318 are written out to continue the implicit count that ends at 310. They
        ''' must move together with any change to the lamp block above.
        ''' </summary>
        ID_LOP_RES_SHUTDOWN_EN = 311                       '	2	Lop Res Shutdown enable 
        ID_LOP_RES_SHUTDOWN_THRESHOLD = 312                '	1	Lop Res Shutdown threshold
        ID_LOP_RES_WARNING_EN = 313                        '	3	Lop Res Warning enable
        ID_LOP_RES_WARNING_THRESHOLD = 314                 '	4	Lop Res Warning thresholdss
        ID_ENG_TEMP_SHUTDOWN_EN = 315                      '	2	Eng.Temp Shutdown enable 
        ID_ENG_TEMP_SHUTDOWN_THRESHOLD = 316               '	1	Eng.Temp Shutdown threshold
        ID_ENG_TEMP_WARNING_EN = 317                       '	3	Eng.Temp Warning enable
        ID_ENG_TEMP_WARNING_THRESHOLD = 318                '	4	Eng.Temp Warning thresholds
        ''' <summary>
        ''' Numbering resumes after 318. The five filter entries take 319 to 323, and the two EGOV
        ''' entries below them take 324 and 325, meeting ID_EGOV_DIR = 326 with no gap. Any entry
        ''' added in this run must be matched by raising every written value after it.
        ''' </summary>
        ID_FILT_MAINT_ACTION					    '	4	Filter Maintenance Action * Parameter Range	0	2
        'filter maintenance duration
        ID_FILT_MAINT_THRESHOLD				        '	1	Type of maintenance * Parameter Range	0	2
        ID_FILT_MAINT_THRESHOLD_DAY				    '	1	Filter maintenance duration in days	* Parameter Range	1	30	Day	Day
        ID_FILT_MAINT_THRESHOLD_MONTH				'	2	Filter maintenance duration in months	* Parameter Range	1	12	Months	Months
        ID_FILT_MAINT_THRESHOLD_YEAR				'	4	Filter maintenance duration in months	* Parameter Range	1	5	Year	Year
        'EGOV
        ID_EGOV_ACT_APPLICATION                            '    2
        ID_EGOV_ACT_SPEED                                  '    1
        ID_EGOV_DIR = 326                                  '    2
        ID_EGOV_CRANK_BOOST = 327                          '    5
        ID_EGOV_INIT_LOW_SPEED_DELAY = 328                 '    1
        ID_EGOV_INIT_LOW_SPEED = 329                       '    3
        ID_EGOV_RPM_PID_ON = 330                           '    1
        ID_EGOV_RAMP_UP_TIME = 331                         '    3
        ID_EGOV_PID_ON_TIME = 332                          '    4
        ID_EGOV_SET_POINT_SELECTION = 333                  '    5
        ID_EGOV_PERCENT_DROOP = 334                        '    2
        ID_EGOV_GEN_SET_SPEED = 335                        '    4
        ID_EGOV_GEN_KP = 336                               '    2
        ID_EGOV_GEN_KI = 337                               '    1
        ID_EGOV_GEN_KD = 338                               '    3
        ID_EGOV_GEN_DITHER = 339                           '    4
        ID_EGOV_GEN_GAIN_SCHEDULE = 340                    '    1
        ID_EGOV_GEN_LOADING_FAC = 341                      '    2
        ID_EGOV_GEN_UNLOADING_FAC = 342                    '    3
        'Engine running steps
        ID_EGOV_RUNNING_STEPS = 343                        ' 3
    End Enum

    ''' <summary>
    ''' Points the test-mode label, unit, tooltip and both range controls on frmTimers at the
    ''' auto-exit row. Only these properties change; the controls keep their TestMode names, and no
    ''' value is set here. Without an As clause the function returns Object, so True comes back
    ''' boxed; this form compiles only with Option Strict Off.
    ''' </summary>
    Function SGC110_R3_TestMode_to_AutoExit()
        ' The label and unit are fixed strings, not taken from the table. Since the unit reads
        ' seconds, the limits stored in row ID_TMR_OF_AUTO_EXIT must be in seconds for the label
        ' to hold.
        frmTimers.lblTestMode.Text = "Auto Exit Config Mode"
        frmTimers.lblTestModeUnit.Text = "sec"
        ' The tooltip is bound to lblTestMode, so it shows on the label, not on the input
        ' controls. Its wording matches the note on ID_TMR_OF_AUTO_EXIT, but the two are kept by
        ' hand.
        frmTimers.ttTimer.SetToolTip(frmTimers.lblTestMode, "Time duration for which if the controller is idle, it saves the changes and automatically exits the configuration mode")
        ' The row index is the numeric value of ID_TMR_OF_AUTO_EXIT. Column 3 is read as the upper
        ' limit and column 2 as the lower, so the array's second dimension needs at least four
        ' columns or this throws IndexOutOfRangeException.
        frmTimers.udTestMode.Maximum = Parameter_array_SGC110_R3(ID_CALIB_DATA_SGC110_R3.ID_TMR_OF_AUTO_EXIT, 3)
        frmTimers.udTestMode.Minimum = Parameter_array_SGC110_R3(ID_CALIB_DATA_SGC110_R3.ID_TMR_OF_AUTO_EXIT, 2)
        ' The second control reads the same two cells as the first, so both show the same limits.
        ' Changing the row or column in one pair and not the other lets the two controls disagree.
        frmTimers.trTestMode.Maximum = Parameter_array_SGC110_R3(ID_CALIB_DATA_SGC110_R3.ID_TMR_OF_AUTO_EXIT, 3)
        frmTimers.trTestMode.Minimum = Parameter_array_SGC110_R3(ID_CALIB_DATA_SGC110_R3.ID_TMR_OF_AUTO_EXIT, 2)
        ' Always True. Every step either completes or throws, so a caller never gets False from
        ' here.
        Return True
    End Function
End Module
